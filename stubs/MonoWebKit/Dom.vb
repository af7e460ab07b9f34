' Stands for the DOM side of the browser engine that Mono's WebBrowser loads with
' MONO_BROWSER_ENGINE=webkit: the members of Mono.WebBrowser.DOM.IDocument / IElement / INode that
' System.Windows.Forms' HtmlDocument, HtmlElement and HtmlElementCollection call, over an
' AngleSharp node. Host (WebBrowser.vb) sends each call here by name and wraps what comes back
' (a Node, or a List of wrapped elements for IElementCollection). GetAttribute/SetAttribute
' follow Internet Explorer: "value", "selected", "checked", "className", "innerHTML" etc. are
' the element's current state, and OuterHtml/InnerHtml print upper-case tags with bare
' attribute values as IE does.
Imports System.Text.RegularExpressions
Imports AngleSharp
Imports AngleSharp.Dom
Imports AngleSharp.Html
Imports AngleSharp.Html.Dom
Imports D = Mono.WebBrowser.DOM

Namespace Mono.WebKit

    Friend Class Node
        Friend ReadOnly B As Engine, N As INode
        ''' <summary>Set on the document that an element's Owner returns: SWF's HtmlElement.InvokeMember(name)
        ''' calls Owner.InvokeScript("eval ('name()');"), so the call is for this element.</summary>
        Friend ReadOnly Target As IElement

        Sub New(b As Engine, n As INode, Optional target As IElement = Nothing)
            Me.B = b
            Me.N = n
            Me.Target = target
        End Sub

        ReadOnly Property E As IElement
            Get
                Return TryCast(N, IElement)
            End Get
        End Property

        ReadOnly Property Doc As IDocument
            Get
                Return If(TryCast(N, IDocument), N.Owner)
            End Get
        End Property

        Function Wrap(x As INode) As Node
            Return If(x Is Nothing, Nothing, New Node(B, x))
        End Function

        Function List(xs As IEnumerable(Of IElement)) As List(Of Object)
            Return xs.Select(Function(x) Host.Wrap(GetType(D.IElement), New Node(B, x))).ToList()
        End Function

        ' ---- INode ----
        Public Overrides Function Equals(o As Object) As Boolean
            Dim other = TryCast(Host.Unwrap(o), Node)
            Return other IsNot Nothing AndAlso other.N Is N
        End Function

        Public Overrides Function GetHashCode() As Integer
            Return N.GetHashCode()
        End Function

        Public ReadOnly Property Owner As Node
            Get
                Return New Node(B, Doc, E)
            End Get
        End Property

        Public ReadOnly Property Parent As Node
            Get
                ' Parent is read from ParentElement, so the root html element answers Nothing
                ' here, while the DOM's parentNode gives the document.
                Return Wrap(N.ParentElement)
            End Get
        End Property

        Public ReadOnly Property FirstChild As Node
            Get
                ' FirstChild gives the first child element and skips text and comment nodes,
                ' unlike the DOM's firstChild, which returns whatever node comes first.
                Return Wrap(E?.FirstElementChild)
            End Get
        End Property

        Public ReadOnly Property [Next] As Node
            Get
                ' Next moves only to the next element sibling, while the DOM's nextSibling also
                ' returns text and comment nodes.
                Return Wrap(E?.NextElementSibling)
            End Get
        End Property

        Public ReadOnly Property LocalName As String
            Get
                ' NodeName is the upper-case tag for HTML elements (for example "DIV"), whereas
                ' the DOM's localName is lower-case ("div").
                Return N.NodeName
            End Get
        End Property

        Public Function AppendChild(child As Object) As Object
            N.AppendChild(DirectCast(child, Node).N)
            Return child
        End Function

        Public Function RemoveChild(child As Object) As Object
            N.RemoveChild(DirectCast(child, Node).N)
            Return child
        End Function

        Public Function InsertBefore(child As Object, ref As Object) As Object
            N.InsertBefore(DirectCast(child, Node).N, TryCast(ref, Node)?.N)
            Return child
        End Function

        Public Sub FireEvent(name As String)
            Dim ev = Doc.CreateEvent("Event")
            ev.Init(Regex.Replace(name, "^on", ""), True, True)
            N.Dispatch(ev)
        End Sub

        ' ---- IElement ----
        Public ReadOnly Property TagName As String
            Get
                Return E.TagName
            End Get
        End Property

        Public ReadOnly Property Children As List(Of Object)
            Get
                Return List(E.Children)
            End Get
        End Property

        Public ReadOnly Property All As List(Of Object)
            Get
                Return List(E.QuerySelectorAll("*"))
            End Get
        End Property

        Public Function GetElementsByTagName(name As String) As List(Of Object)
            Return List(If(E Is Nothing, Doc.GetElementsByTagName(name), E.GetElementsByTagName(name)))
        End Function

        Public Function HasAttribute(name As String) As Boolean
            Return E.HasAttribute(name)
        End Function

        Public Function GetAttribute(name As String) As String
            Dim v As String = Nothing
            Select Case name.ToLowerInvariant()
                Case "value" : v = ValueOf(E)
                Case "selected" : If TypeOf E Is IHtmlOptionElement Then v = DirectCast(E, IHtmlOptionElement).IsSelected.ToString()
                Case "checked" : If TypeOf E Is IHtmlInputElement Then v = DirectCast(E, IHtmlInputElement).IsChecked.ToString()
                Case "text" : If TypeOf E Is IHtmlOptionElement Then v = DirectCast(E, IHtmlOptionElement).Text
                Case "classname" : v = E.ClassName
                Case "tagname" : v = E.TagName
                Case "innerhtml" : v = InnerHtml
                Case "innertext" : v = InnerText
                ' SWF's HtmlElementCollection.Item(name) (Document.All("x")) compares HtmlElement.Id
                ' only; IE's All also finds elements by name, so an element without id answers its name.
                Case "id" : v = If(E.GetAttribute("id"), E.GetAttribute("name"))
            End Select
            Return If(v, If(E.GetAttribute(name), ""))
        End Function

        Public Sub SetAttribute(name As String, value As String)
            Select Case name.ToLowerInvariant()
                Case "value"
                    If TypeOf E Is IHtmlInputElement Then DirectCast(E, IHtmlInputElement).Value = value : Return
                    If TypeOf E Is IHtmlTextAreaElement Then DirectCast(E, IHtmlTextAreaElement).Value = value : Return
                    If TypeOf E Is IHtmlSelectElement Then DirectCast(E, IHtmlSelectElement).Value = value : Return
                Case "selected"
                    Dim o = TryCast(E, IHtmlOptionElement)
                    If o IsNot Nothing Then
                        Dim sel = TryCast(o.Closest("select"), IHtmlSelectElement)
                        If IsOn(value) AndAlso sel IsNot Nothing AndAlso Not sel.IsMultiple Then
                            For Each x As IHtmlOptionElement In sel.Options
                                x.IsSelected = False
                            Next
                        End If
                        o.IsSelected = IsOn(value)
                        Return
                    End If
                Case "checked"
                    If TypeOf E Is IHtmlInputElement Then DirectCast(E, IHtmlInputElement).IsChecked = IsOn(value) : Return
                Case "classname" : E.ClassName = value : Return
                Case "innerhtml" : E.InnerHtml = value : Return
                Case "innertext" : InnerText = value : Return
            End Select
            E.SetAttribute(name, value)
        End Sub

        Shared Function IsOn(v As String) As Boolean
            Return Not (String.IsNullOrEmpty(v) OrElse v = "0" OrElse v.Equals("false", StringComparison.OrdinalIgnoreCase))
        End Function

        Shared Function ValueOf(x As IElement) As String
            If TypeOf x Is IHtmlInputElement Then Return DirectCast(x, IHtmlInputElement).Value
            If TypeOf x Is IHtmlTextAreaElement Then Return DirectCast(x, IHtmlTextAreaElement).Value
            If TypeOf x Is IHtmlSelectElement Then Return DirectCast(x, IHtmlSelectElement).Value
            If TypeOf x Is IHtmlOptionElement Then Return DirectCast(x, IHtmlOptionElement).Value
            If TypeOf x Is IHtmlButtonElement Then Return DirectCast(x, IHtmlButtonElement).Value
            Return Nothing
        End Function

        ''' <summary>A textarea's text is its current value (an input's is empty; setting it sets the value);
        ''' other elements give their rendered text.</summary>
        Public Property InnerText As String
            Get
                If TypeOf E Is IHtmlTextAreaElement Then Return DirectCast(E, IHtmlTextAreaElement).Value
                If TypeOf E Is IHtmlInputElement Then Return ""
                Return Regex.Replace(Rendered(N), "^[ \r\n]+|[ \r\n]+$", "")
            End Get
            Set(value As String)
                If TypeOf E Is IHtmlTextAreaElement Then
                    DirectCast(E, IHtmlTextAreaElement).Value = value
                ElseIf TypeOf E Is IHtmlInputElement Then
                    DirectCast(E, IHtmlInputElement).Value = value
                Else
                    N.TextContent = value
                End If
            End Set
        End Property

        Shared Function Rendered(n As INode) As String
            If n.NodeType = NodeType.Text Then Return Regex.Replace(n.TextContent, "[ \t\r\n]+", " ")
            Select Case n.NodeName
                Case "BR" : Return vbCrLf
                Case "SCRIPT", "STYLE", "#comment" : Return ""
            End Select
            Dim s = String.Concat(n.ChildNodes.Select(AddressOf Rendered))
            If Regex.IsMatch(n.NodeName, "^(P|DIV|TR|LI|TABLE|H[1-6]|UL|OL|FORM)$") Then s &= vbCrLf
            Return s
        End Function

        Public Property InnerHtml As String
            Get
                Return String.Concat(N.ChildNodes.Select(Function(c) c.ToHtml(IeMarkup.Ie)))
            End Get
            Set(value As String)
                E.InnerHtml = value
            End Set
        End Property

        Public Property OuterHtml As String
            Get
                Return E.ToHtml(IeMarkup.Ie)
            End Get
            Set(value As String)
                E.OuterHtml = value
            End Set
        End Property

        Public ReadOnly Property OuterText As String
            Get
                Return InnerText
            End Get
        End Property

        Public Property Style As String
            Get
                Return If(E.GetAttribute("style"), "")
            End Get
            Set(value As String)
                E.SetAttribute("style", value)
            End Set
        End Property

        Public ReadOnly Property Disabled As Boolean
            Get
                Return E.HasAttribute("disabled")
            End Get
        End Property

        ' ---- IDocument ----
        ''' <summary>SWF sends HtmlDocument.InvokeScript(f, args) as "eval ('f(args)');" and
        ''' HtmlElement.InvokeMember(m) as Owner.InvokeScript("eval ('m()');").</summary>
        Public Function InvokeScript(script As String) As String
            Dim m = Regex.Match(script, "^eval \('(\w+)\((.*)\)'\);$", RegexOptions.Singleline)
            If Target IsNot Nothing AndAlso m.Success Then
                Select Case m.Groups(1).Value.ToLowerInvariant()
                    Case "click" : B.Click(Target) : Return Nothing
                    Case "submit" : If TypeOf Target Is IHtmlFormElement Then B.Start(DirectCast(Target, IHtmlFormElement).GetSubmission(), True)
                        Return Nothing
                    ' Focus and blur are accepted but do nothing, while a browser would move the
                    ' focus to or from the element.
                    Case "focus", "blur" : Return Nothing
                End Select
            End If
            If m.Success Then
                Dim f = m.Groups(1).Value, a = m.Groups(2).Value
                ' eval("code") arrives with the code's own quotes unescaped: take it as it stands.
                script = If(f = "eval" AndAlso a.Length >= 2 AndAlso a.StartsWith("""") AndAlso a.EndsWith(""""), a.Substring(1, a.Length - 2), f & "(" & a & ")")
            End If
            Return B.RunJs(Doc, script)
        End Function

        Public Function GetElementById(id As String) As Node
            Return Wrap(Doc.GetElementById(id))
        End Function

        Public Function CreateElement(name As String) As Node
            Return Wrap(Doc.CreateElement(name))
        End Function

        Public Sub Write(text As String)
            Doc.Write(text)
        End Sub

        Public ReadOnly Property Body As Node
            Get
                Return Wrap(Doc.Body)
            End Get
        End Property

        Public ReadOnly Property DocumentElement As Node
            Get
                Return Wrap(Doc.DocumentElement)
            End Get
        End Property

        Public ReadOnly Property Links As List(Of Object)
            Get
                Return List(Doc.Links)
            End Get
        End Property

        Public ReadOnly Property Forms As List(Of Object)
            Get
                Return List(Doc.Forms)
            End Get
        End Property

        Public ReadOnly Property Images As List(Of Object)
            Get
                Return List(Doc.Images)
            End Get
        End Property

        Public ReadOnly Property Anchors As List(Of Object)
            Get
                Return List(Doc.Anchors)
            End Get
        End Property

        Public Property Title As String
            Get
                Return Doc.Title
            End Get
            Set(value As String)
                Doc.Title = value
            End Set
        End Property

        Public ReadOnly Property Url As String
            Get
                Return Doc.Url
            End Get
        End Property

        Public ReadOnly Property Domain As String
            Get
                Return New Uri(Doc.Url).Host
            End Get
        End Property

        Public ReadOnly Property Charset As String
            Get
                Return Doc.CharacterSet
            End Get
        End Property
    End Class

    ''' <summary>Prints markup as IE's outerHTML does: upper-case tags, simple attribute values unquoted.</summary>
    Friend Class IeMarkup
        Inherits HtmlMarkupFormatter
        Friend Shared ReadOnly Ie As New IeMarkup

        Public Overrides Function OpenTag(e As IElement, selfClosing As Boolean) As String
            Dim s = "<" & e.TagName
            For Each a In e.Attributes
                s &= " " & a.Name
                If a.Value <> "" Then s &= "=" & If(Regex.IsMatch(a.Value, "^[\w.:-]+$"), a.Value, """" & a.Value.Replace("&", "&amp;").Replace("""", "&quot;") & """")
            Next
            Return s & ">"
        End Function

        Public Overrides Function CloseTag(e As IElement, selfClosing As Boolean) As String
            Return If(MyBase.CloseTag(e, selfClosing) = "", "", "</" & e.TagName & ">")
        End Function
    End Class

End Namespace
