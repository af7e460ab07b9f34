' Stand-in server: the request handlers get and the response they give back.
Imports System.Net

''' <summary>One request: method, host, path, query, posted form fields, body, headers, cookies.</summary>
Public Class Request
    Public Method As String
    Public Host As String
    Public Path As String
    Public RawQuery As String = ""
    Public Secure As Boolean
    Public Version As String = "HTTP/1.1"
    Public Query As New Dictionary(Of String, String)(StringComparer.Ordinal)
    Public Form As New Dictionary(Of String, String)(StringComparer.Ordinal)
    Public Headers As New Dictionary(Of String, String)(StringComparer.OrdinalIgnoreCase)
    Public Cookies As New Dictionary(Of String, String)(StringComparer.Ordinal)
    Public BodyBytes As Byte() = {}
    Public Body As String = ""

    ''' <summary>A posted form field, else a query field, else "".</summary>
    Function Field(name As String) As String
        If Form.ContainsKey(name) Then Return Form(name)
        If Query.ContainsKey(name) Then Return Query(name)
        Return ""
    End Function

    Function Header(name As String) As String
        Return If(Headers.ContainsKey(name), Headers(name), "")
    End Function

    ''' <summary>Fills a table from "a=1&amp;b=2" (urlencoded, UTF-8); a repeated name keeps its last value.</summary>
    Shared Sub ParseUrlEncoded(text As String, into As Dictionary(Of String, String))
        For Each pair In text.Split("&"c)
            If pair = "" Then Continue For
            Dim i = pair.IndexOf("="c)
            Dim k = If(i < 0, pair, pair.Substring(0, i)), v = If(i < 0, "", pair.Substring(i + 1))
            into(Decode(k)) = Decode(v)
        Next
    End Sub

    Shared Function Decode(s As String) As String
        Return Uri.UnescapeDataString(s.Replace("+", " "))
    End Function

    Shared Function EncodingOf(contentType As String) As Encoding
        Dim i = contentType.IndexOf("charset=", StringComparison.OrdinalIgnoreCase)
        If i >= 0 Then
            Try
                Return Encoding.GetEncoding(contentType.Substring(i + 8).Split(";"c)(0).Trim(""""c, " "c))
            Catch ex As ArgumentException
            End Try
        End If
        Return New UTF8Encoding(False)
    End Function
End Class

''' <summary>One answer: status, content type, body, extra headers (Set-Cookie, Location, ...).</summary>
Public Class Response
    Public Status As Integer = 200
    Public ContentType As String = "text/html; charset=utf-8"
    Public Body As Byte() = {}
    Public Headers As New List(Of KeyValuePair(Of String, String))

    Shared Function Make(text As String, contentType As String, status As Integer) As Response
        Return New Response With {.Status = status, .ContentType = contentType, .Body = New UTF8Encoding(False).GetBytes(text)}
    End Function
    Shared Function Html(text As String, Optional status As Integer = 200) As Response
        Return Make(text, "text/html; charset=utf-8", status)
    End Function
    Shared Function Json(text As String, Optional status As Integer = 200) As Response
        Return Make(text, "application/json; charset=utf-8", status)
    End Function
    Shared Function Xml(text As String, Optional status As Integer = 200) As Response
        Return Make(text, "text/xml; charset=utf-8", status)
    End Function
    Shared Function Text(content As String, Optional status As Integer = 200) As Response
        Return Make(content, "text/plain; charset=utf-8", status)
    End Function
    Shared Function NotFound() As Response
        Return Text("Not Found", 404)
    End Function

    Function AddHeader(name As String, value As String) As Response
        Headers.Add(New KeyValuePair(Of String, String)(name, value))
        Return Me
    End Function
    Function SetCookie(name As String, value As String) As Response
        Return AddHeader("Set-Cookie", name & "=" & Uri.EscapeDataString(value) & "; Path=/")
    End Function

    ''' <summary>Reason phrase for the status line, e.g. 404 gives "Not Found".</summary>
    Function Reason() As String
        ' For a status the HttpStatusCode enum names twice, such as 302 (Found and Redirect),
        ' which name ToString returns is not fixed, so the phrase may not match the standard one;
        ' a status the enum does not name at all, such as 299, gives just its digits.
        Return RegularExpressions.Regex.Replace(CType(Status, HttpStatusCode).ToString(), "(?<=[a-z])(?=[A-Z])", " ")
    End Function
End Class
