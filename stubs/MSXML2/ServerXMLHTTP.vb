' Stand-in for the MSXML2.ServerXMLHTTP COM object (Windows' HTTP client), which does not exist here. The program
' makes it with CreateObject("MSXML2.ServerXMLHTTP") and calls open, setRequestHeader, send and responseText; this
' class, found by its ProgId, does the request with HttpWebRequest (through the proxy the environment names).
Imports System.Net
Imports System.Runtime.InteropServices

<ProgId("MSXML2.ServerXMLHTTP")>
Public Class ServerXMLHTTP
    Private istek As HttpWebRequest
    Private _status As Integer
    Private _responseText As String = ""

    Public Sub open(ByVal bstrMethod As String, ByVal bstrUrl As String, Optional ByVal varAsync As Object = Nothing, Optional ByVal bstrUser As Object = Nothing, Optional ByVal bstrPassword As Object = Nothing)
        istek = CType(WebRequest.Create(bstrUrl), HttpWebRequest)
        istek.Method = bstrMethod
    End Sub

    Public Sub setRequestHeader(ByVal bstrHeader As String, ByVal bstrValue As String)
        If String.Equals(bstrHeader, "Content-Type", StringComparison.OrdinalIgnoreCase) Then
            istek.ContentType = bstrValue
        Else
            istek.Headers(bstrHeader) = bstrValue
        End If
    End Sub

    ' Synchronous, as the program opens it: the answer (an error status's too) is read before send returns.
    Public Sub send(Optional ByVal varBody As Object = Nothing)
        If varBody IsNot Nothing AndAlso CStr(varBody) <> "" Then
            Dim govde As Byte() = Text.Encoding.UTF8.GetBytes(CStr(varBody))
            istek.ContentLength = govde.Length
            Using akis As IO.Stream = istek.GetRequestStream()
                akis.Write(govde, 0, govde.Length)
            End Using
        End If
        Dim cevap As HttpWebResponse
        Try
            cevap = CType(istek.GetResponse(), HttpWebResponse)
        Catch ex As WebException When ex.Response IsNot Nothing
            cevap = CType(ex.Response, HttpWebResponse)
        End Try
        Using cevap
            _status = CInt(cevap.StatusCode)
            _responseText = New IO.StreamReader(cevap.GetResponseStream(), Text.Encoding.UTF8).ReadToEnd()
        End Using
    End Sub

    Public ReadOnly Property responseText As String
        Get
            Return _responseText
        End Get
    End Property

    Public ReadOnly Property status As Integer
        Get
            Return _status
        End Get
    End Property
End Class
