' Stand-in server: pages in the style of the online attendance service, which the program drives
' through a hidden WebBrowser. A page is one HTML form (method post) holding every id the program
' touches: ids it reads or writes as "value" are inputs, ids it reads or writes as InnerText (or
' innerHTML) are textareas, and each button it clicks is a submit button. The answer to a post is
' the same page with every posted field echoed and the outputs filled in by the service.
Imports System.Net

Public Class FormPage
    Public Title As String
    Public Inputs, TextAreas, Buttons As String()

    ''' <summary>The three lists are ids separated by spaces.</summary>
    Sub New(title As String, inputs As String, textAreas As String, buttons As String)
        Me.Title = title
        Me.Inputs = Ids(inputs) : Me.TextAreas = Ids(textAreas) : Me.Buttons = Ids(buttons)
    End Sub

    Private Shared Function Ids(list As String) As String()
        Return list.Split(New Char() {" "c}, StringSplitOptions.RemoveEmptyEntries)
    End Function

    ''' <summary>
    ''' The page with the posted fields echoed. On a POST, fill then sets the outputs in the values
    ''' (it can tell the clicked button by req.Form.ContainsKey("tiklaN")).
    ''' </summary>
    Function Answer(req As Request, Optional fill As Action(Of Dictionary(Of String, String)) = Nothing) As Response
        Dim values As New Dictionary(Of String, String)(StringComparer.Ordinal)
        For Each id In Inputs.Concat(TextAreas)
            values(id) = req.Field(id)
        Next
        If req.Method = "POST" AndAlso fill IsNot Nothing Then fill(values)
        Return Response.Html(Render(values))
    End Function

    Function Render(values As Dictionary(Of String, String)) As String
        Dim sb As New StringBuilder()
        sb.Append("<!DOCTYPE html>" & vbLf & "<html><head><meta charset=""utf-8""><title>" & WebUtility.HtmlEncode(Title) & "</title></head><body>" & vbLf)
        sb.Append("<form method=""post"" accept-charset=""utf-8"">" & vbLf)
        For Each id In Inputs
            sb.Append($"<input type=""text"" name=""{id}"" id=""{id}"" value=""{Enc(values, id)}"">" & vbLf)
        Next
        For Each id In TextAreas
            ' The parser drops one newline straight after <textarea>, so a value starting with one keeps it.
            sb.Append($"<textarea name=""{id}"" id=""{id}"">" & vbLf & Enc(values, id) & "</textarea>" & vbLf)
        Next
        For Each id In Buttons
            sb.Append($"<input type=""submit"" name=""{id}"" id=""{id}"" value=""{id}"">" & vbLf)
        Next
        sb.Append("</form></body></html>" & vbLf)
        Return sb.ToString()
    End Function

    Private Shared Function Enc(values As Dictionary(Of String, String), id As String) As String
        Return WebUtility.HtmlEncode(If(values.ContainsKey(id), values(id), ""))
    End Function
End Class
