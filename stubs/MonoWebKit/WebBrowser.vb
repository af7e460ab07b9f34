' Stands for the browser engine that Mono's System.Windows.Forms.WebBrowser loads when
' MONO_BROWSER_ENGINE=webkit: Mono.WebBrowser.Manager loads the assembly "mono-webkit" and creates
' Mono.WebKit.WebBrowser as its Mono.WebBrowser.IWebBrowser. It paints nothing: pages are fetched
' with HttpWebRequest (cookies kept per browser), files are read from disk, and AngleSharp (with
' AngleSharp.Js for the pages' scripts) holds the document that HtmlDocument/HtmlElement work on.
'
' IWebBrowser has an event whose delegate returns a value (CreateNewWindow), which Visual Basic
' cannot declare, so the interfaces are served through a RealProxy: WebBrowser is a
' ContextBoundObject whose ProxyAttribute hands Mono a transparent proxy, and Host answers each
' interface call with the member of the same name on Engine or Node (Dom.vb). Members not written
' here answer with their type's default.
Imports System.Net
Imports System.Reflection
Imports System.Runtime.ExceptionServices
Imports System.Runtime.Remoting
Imports System.Runtime.Remoting.Messaging
Imports System.Runtime.Remoting.Activation
Imports System.Runtime.Remoting.Proxies
Imports System.Runtime.Remoting.Services
Imports System.Text.RegularExpressions
Imports System.Threading
Imports System.Threading.Tasks
Imports AngleSharp
Imports AngleSharp.Browser
Imports AngleSharp.Dom
Imports AngleSharp.Html.Dom
Imports AngleSharp.Io
Imports W = Mono.WebBrowser

Namespace Mono.WebKit

    ''' <summary>The type Mono's Manager creates; creating it yields a Host proxy over a new Engine.</summary>
    <ViaHost>
    Public Class WebBrowser
        Inherits ContextBoundObject
    End Class

    <AttributeUsage(AttributeTargets.Class)>
    Friend Class ViaHostAttribute
        Inherits ProxyAttribute
        Public Overrides Function CreateInstance(t As Type) As MarshalByRefObject
            Dim h As New Host(t, Nothing)
            ' Mono calls a context-bound proxy's methods directly (and fails) when the proxy's context
            ' equals the caller's; the finalizer thread has none and neither has a new proxy, so the
            ' proxy gets a context of its own.
            GetType(RealProxy).GetField("_targetContext", BindingFlags.NonPublic Or BindingFlags.Instance).SetValue(h, New Contexts.Context())
            Return DirectCast(h.GetTransparentProxy(), MarshalByRefObject)
        End Function
    End Class

    ''' <summary>Answers calls on Mono.WebBrowser interfaces with the same-named member of Target.</summary>
    Friend Class Host
        Inherits RealProxy
        Implements IRemotingTypeInfo

        Friend Target As Object
        Private ReadOnly Handlers As New Dictionary(Of String, [Delegate])

        Sub New(t As Type, target As Object)
            MyBase.New(t)
            Me.Target = target
        End Sub

        Shared Function Wrap(t As Type, o As Object) As Object
            Return If(o Is Nothing, Nothing, New Host(t, o).GetTransparentProxy())
        End Function

        Shared Function Unwrap(o As Object) As Object
            If o IsNot Nothing AndAlso RemotingServices.IsTransparentProxy(o) Then Return DirectCast(RemotingServices.GetRealProxy(o), Host).Target
            Return o
        End Function

        Public Property TypeName As String Implements IRemotingTypeInfo.TypeName

        Public Function CanCastTo(t As Type, o As Object) As Boolean Implements IRemotingTypeInfo.CanCastTo
            Return True
        End Function

        ''' <summary>Raises an event that SWF subscribed to through add_Name.</summary>
        Sub Fire(name As String, e As EventArgs)
            Dim d As [Delegate] = Nothing
            If Not Handlers.TryGetValue(name, d) OrElse d Is Nothing Then Return
            Try
                d.DynamicInvoke(GetTransparentProxy(), e)
            Catch ex As TargetInvocationException
                ExceptionDispatchInfo.Capture(ex.InnerException).Throw()
            End Try
        End Sub

        Public Overrides Function Invoke(msg As IMessage) As IMessage
            Dim cc = TryCast(msg, IConstructionCallMessage)
            If cc IsNot Nothing Then
                Target = New Engine(Me)
                Return EnterpriseServicesHelper.CreateConstructionReturnMessage(cc, DirectCast(GetTransparentProxy(), MarshalByRefObject))
            End If
            Dim m = DirectCast(msg, IMethodCallMessage)
            Dim name = m.MethodName, args = m.Args.Select(AddressOf Unwrap).ToArray()
            Dim rt = DirectCast(m.MethodBase, MethodInfo).ReturnType, r As Object = Nothing
            Try
                If name.StartsWith("add_") OrElse name.StartsWith("remove_") Then
                    Dim key = name.Substring(name.IndexOf("_"c) + 1), d As [Delegate] = Nothing
                    Handlers.TryGetValue(key, d)
                    Handlers(key) = If(name.StartsWith("add_"), [Delegate].Combine(d, m.Args(0)), [Delegate].Remove(d, m.Args(0)))
                Else
                    Dim mi = Target.GetType().GetMethods().FirstOrDefault(Function(x) String.Equals(x.Name, name, StringComparison.OrdinalIgnoreCase) AndAlso x.GetParameters().Length = args.Length)
                    If mi IsNot Nothing Then
                        r = mi.Invoke(Target, args)
                    ElseIf rt.IsValueType AndAlso rt IsNot GetType(Void) Then
                        r = Activator.CreateInstance(rt)
                    End If
                    If r IsNot Nothing AndAlso rt.IsInterface AndAlso rt.Assembly Is GetType(W.IWebBrowser).Assembly AndAlso Not RemotingServices.IsTransparentProxy(r) Then r = Wrap(rt, r)
                End If
                Return New ReturnMessage(r, Nothing, 0, m.LogicalCallContext, m)
            Catch ex As TargetInvocationException
                Return New ReturnMessage(ex.InnerException, m)
            Catch ex As Exception
                Return New ReturnMessage(ex, m)
            End Try
        End Function
    End Class

    ''' <summary>
    ''' Serves IWebBrowser and INavigation. Loads run on a worker thread; the load events (which SWF
    ''' turns into Navigating, Navigated and DocumentCompleted) are posted to the UI thread, so a
    ''' DoEvents loop sees them. AngleSharp's own navigations (form.submit(), location.href) come in
    ''' through INavigationHandler and load the same way.
    ''' </summary>
    Friend Class Engine
        Implements INavigationHandler

        Private ReadOnly Host As Host
        Friend ReadOnly Ctx As IBrowsingContext
        Private ReadOnly Cookies As New CookieContainer
        Private ReadOnly History As New List(Of IDocument)
        Private Pos As Integer = -1, Seq As Integer, Closed As Boolean
        Private Ui As SynchronizationContext
        Private Current As IDocument

        Sub New(h As Host)
            Host = h
            Ctx = BrowsingContext.[New](Configuration.Default.WithOnly(Of INavigationHandler)(Me).WithJs())
        End Sub

        ' ---- IWebBrowser ----
        Public Function Load(handle As IntPtr, width As Integer, height As Integer) As Boolean
            Ui = If(SynchronizationContext.Current, New SynchronizationContext())
            Return True
        End Function

        Public Sub Shutdown()
            Closed = True
        End Sub

        Public ReadOnly Property Initialized As Boolean
            Get
                Return True
            End Get
        End Property

        Public ReadOnly Property Document As Object
            Get
                Return If(Current Is Nothing, Nothing, New Node(Me, Current))
            End Get
        End Property

        Public ReadOnly Property Navigation As Object
            Get
                Return Me
            End Get
        End Property

        Public Sub ExecuteScript(script As String)
            If Current IsNot Nothing Then RunJs(Current, script)
        End Sub

        ' ---- INavigation ----
        Public Sub Go(url As String)
            Start(DocumentRequest.Get(New Url(Fix(url))), True)
        End Sub

        Public Function Back() As Boolean
            Return Move(-1)
        End Function

        Public Function Forward() As Boolean
            Return Move(1)
        End Function

        Public ReadOnly Property CanGoBack As Boolean
            Get
                Return Pos > 0
            End Get
        End Property

        Public ReadOnly Property CanGoForward As Boolean
            Get
                Return Pos + 1 < History.Count
            End Get
        End Property

        Public ReadOnly Property HistoryCount As Integer
            Get
                Return History.Count
            End Get
        End Property

        ''' <summary>Mono's Control.OnEnabledChanged calls WebBrowser.Refresh, so every modal message box reloads: the
        ''' page is shown again as it stands (filled fields kept), not fetched again, and at once: Refresh empties
        ''' WebBrowser.Document until the load events come, and the program reads it right after the box.</summary>
        Public Sub Reload(opt As Object)
            If Current IsNot Nothing Then Show(Current, Seq, False)
        End Sub

        Public Sub [Stop]()
            Interlocked.Increment(Seq)
        End Sub

        ' ---- AngleSharp navigations ----
        Public Function SupportsProtocol(protocol As String) As Boolean Implements INavigationHandler.SupportsProtocol
            Return protocol = "http" OrElse protocol = "https" OrElse protocol = "file" OrElse protocol = "about"
        End Function

        Public Function NavigateAsync(request As DocumentRequest, cancel As CancellationToken) As Task(Of IDocument) Implements INavigationHandler.NavigateAsync
            Start(request, True)
            Return Task.FromResult(Of IDocument)(Nothing)
        End Function

        ''' <summary>Windows paths (C:\x\a.html, dir\a.html) become file: URLs; URLs stay.</summary>
        Shared Function Fix(url As String) As String
            url = If(url, "").Trim()
            If url = "" Then Return "about:blank"
            If Regex.IsMatch(url, "^(https?|file|about):", RegexOptions.IgnoreCase) Then Return url
            Dim p = Regex.Replace(url.Replace("\", "/"), "^[A-Za-z]:", "")
            Return New Uri(System.IO.Path.GetFullPath(p)).AbsoluteUri
        End Function

        Sub Start(request As DocumentRequest, push As Boolean)
            Dim id = Interlocked.Increment(Seq)
            ThreadPool.QueueUserWorkItem(
                Sub(state)
                    Dim d As IDocument
                    Try
                        d = Fetch(request)
                    Catch ex As Exception
                        Dim text = "<html><head><title>Error</title></head><body>" & WebUtility.HtmlEncode(ex.GetBaseException().Message) & "</body></html>"
                        d = Ctx.OpenAsync(Sub(v) v.Content(text).Address(request.Target.Href)).Result
                    End Try
                    Post(Sub() Show(d, id, push))
                End Sub)
        End Sub

        Function Fetch(request As DocumentRequest) As IDocument
            Dim url = request.Target.Href, type = "text/html", body As Byte() = {}
            If request.Target.Scheme = "file" Then
                body = System.IO.File.ReadAllBytes(New Uri(url).LocalPath)
            ElseIf request.Target.Scheme <> "about" Then
                Dim q = DirectCast(WebRequest.Create(url), HttpWebRequest)
                q.CookieContainer = Cookies
                q.Method = request.Method.ToString().ToUpperInvariant()
                q.UserAgent = "Mozilla/4.0 (compatible; MSIE 7.0; Windows NT 6.1)"
                If Not String.IsNullOrEmpty(request.Referer) Then q.Referer = request.Referer
                If request.Body IsNot Nothing AndAlso q.Method <> "GET" Then
                    q.ContentType = request.MimeType
                    If request.Body.CanSeek Then request.Body.Position = 0
                    Using s = q.GetRequestStream()
                        request.Body.CopyTo(s)
                    End Using
                End If
                Dim resp As WebResponse
                Try
                    resp = q.GetResponse()
                Catch ex As WebException When ex.Response IsNot Nothing
                    resp = ex.Response
                End Try
                Using resp
                    Dim ms As New System.IO.MemoryStream
                    resp.GetResponseStream().CopyTo(ms)
                    body = ms.ToArray()
                    If resp.ContentType <> "" Then type = resp.ContentType
                    url = resp.ResponseUri.AbsoluteUri
                End Using
            End If
            Return Ctx.OpenAsync(Sub(v) v.Content(New System.IO.MemoryStream(body), True).Address(url).Header("Content-Type", type)).Result
        End Function

        Sub Post(a As Action)
            Try
                Ui.Post(Sub(state) a(), Nothing)
            Catch
            End Try
        End Sub

        ''' <summary>On the UI thread: makes d the page and raises the load events, unless a later load or Stop came first.</summary>
        Sub Show(d As IDocument, id As Integer, push As Boolean)
            If Closed OrElse id <> Seq Then Return
            If push Then
                If Pos + 1 < History.Count Then History.RemoveRange(Pos + 1, History.Count - Pos - 1)
                History.Add(d)
                Pos = History.Count - 1
            ElseIf Pos >= 0 Then
                History(Pos) = d
            End If
            Current = d
            Host.Fire("LoadStarted", New W.LoadStartedEventArgs(d.Url, ""))
            Host.Fire("LoadCommited", New W.LoadCommitedEventArgs(d.Url))
            Host.Fire("LoadFinished", New W.LoadFinishedEventArgs(d.Url))
        End Sub

        Function Move(k As Integer) As Boolean
            If Pos + k < 0 OrElse Pos + k >= History.Count Then Return False
            Pos += k
            Dim id = Interlocked.Increment(Seq), d = History(Pos)
            Post(Sub() Show(d, id, False))
            Return True
        End Function

        Function RunJs(d As IDocument, code As String) As String
            Try
                Dim r = Ctx.GetService(Of AngleSharp.Scripting.JsScriptingService)().EvaluateScript(d, code, "text/javascript", Nothing)
                Return If(r Is Nothing, Nothing, Convert.ToString(r, Globalization.CultureInfo.InvariantCulture))
            Catch
                Return Nothing
            End Try
        End Function

        ''' <summary>A click: the page's onclick runs first; then a submit button submits its form, a link is followed.</summary>
        Sub Click(e As IElement)
            Dim ev = e.Owner.CreateEvent("MouseEvent")
            ev.Init("click", True, True)
            If Not e.Dispatch(ev) Then Return
            Dim type = If(e.GetAttribute("type"), If(e.LocalName = "button", "submit", "")).ToLowerInvariant()
            Dim input = TryCast(e, IHtmlInputElement)
            Dim form = If(input?.Form, TryCast(e, IHtmlButtonElement)?.Form)
            If form IsNot Nothing AndAlso (type = "submit" OrElse type = "image") Then
                Start(form.GetSubmission(DirectCast(e, IHtmlElement)), True)
                Return
            End If
            If input IsNot Nothing AndAlso type = "checkbox" Then input.IsChecked = Not input.IsChecked
            If input IsNot Nothing AndAlso type = "radio" Then input.IsChecked = True
            Dim a = e.Closest("a[href]")
            If a Is Nothing Then Return
            Dim href = a.GetAttribute("href")
            If href.StartsWith("javascript:", StringComparison.OrdinalIgnoreCase) Then
                RunJs(e.Owner, href.Substring(11))
            Else
                Start(DocumentRequest.Get(New Url(DirectCast(a, IHtmlAnchorElement).Href), a, e.Owner.Url), True)
            End If
        End Sub
    End Class

End Namespace
