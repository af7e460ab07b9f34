' Stand-in server: the HTTP proxy on 127.0.0.1. It answers plain "GET http://host/path" proxy
' requests and ends "CONNECT host:443" tunnels itself with TLS, then hands each request to the
' dispatch table. Connections stay open for further requests unless the client asks to close.
Imports System.Net
Imports System.Net.Sockets
Imports System.Net.Security
Imports System.Security.Authentication
Imports System.Security.Cryptography.X509Certificates
Imports System.Threading

Module Proxy
    ''' <summary>Handlers and the state run one request at a time.</summary>
    Private ReadOnly Gate As New Object
    Private Cert As X509Certificate2

    Sub Run(port As Integer, certificate As X509Certificate2)
        Cert = certificate
        Dim listener As New TcpListener(IPAddress.Loopback, port)
        listener.Start()
        Console.WriteLine("Stand-in server listening on 127.0.0.1:" & port)
        Do
            Dim client = listener.AcceptTcpClient()
            Dim t As New Thread(Sub() Serve(client)) With {.IsBackground = True}
            t.Start()
        Loop
    End Sub

    Private Sub Serve(client As TcpClient)
        Using client
            Try
                Dim stream As Stream = client.GetStream()
                Dim head = ReadHead(stream)
                If head Is Nothing Then Return
                Dim first = head(0).Split(" "c)
                If first(0).ToUpperInvariant() <> "CONNECT" Then
                    Exchange(stream, head, False, "")
                    Return
                End If
                Dim host = first(1).Split(":"c)(0).ToLowerInvariant()
                ' A real proxy would try to reach any host it is asked for; here a host outside
                ' Services.AllHosts is refused with 404 and the connection closes.
                If Not Services.KnowsHost(host) Then
                    WriteText(stream, "HTTP/1.1 404 Not Found" & vbCrLf & "Content-Length: 0" & vbCrLf & "Connection: close" & vbCrLf & vbCrLf)
                    Console.WriteLine("CONNECT " & first(1) & " -> 404 (unknown host)")
                    Return
                End If
                WriteText(stream, "HTTP/1.1 200 Connection established" & vbCrLf & vbCrLf)
                Dim ssl As New SslStream(stream, False)
                ssl.AuthenticateAsServer(Cert, False, SslProtocols.Tls12 Or SslProtocols.Tls11 Or SslProtocols.Tls, False)
                head = ReadHead(ssl)
                If head IsNot Nothing Then Exchange(ssl, head, True, host)
            Catch ex As IOException
                ' The client went away.
            Catch ex As Exception
                Console.WriteLine("connection error: " & ex.Message)
            End Try
        End Using
    End Sub

    ''' <summary>Answers requests on one connection until the client closes it or asks to.</summary>
    Private Sub Exchange(stream As Stream, head As List(Of String), secure As Boolean, tunnelHost As String)
        Do While head IsNot Nothing
            Dim req = Parse(stream, head, secure, tunnelHost)
            Dim res As Response
            Try
                SyncLock Gate
                    res = Services.Dispatch(req)
                End SyncLock
            Catch ex As Exception
                Console.WriteLine("handler error: " & ex.ToString())
                res = Response.Text(ex.Message, 500)
            End Try
            Dim conn = (req.Header("Connection") & " " & req.Header("Proxy-Connection")).ToLowerInvariant()
            Dim close = conn.Contains("close") OrElse (req.Version = "HTTP/1.0" AndAlso Not conn.Contains("keep-alive"))
            WriteResponse(stream, req, res, close)
            Console.WriteLine(Now.ToString("HH:mm:ss") & " " & req.Method & " " & If(secure, "https://", "http://") & req.Host & req.Path &
                              If(req.RawQuery = "", "", "?" & req.RawQuery) & " -> " & res.Status & " (" & res.Body.Length & " bytes)")
            If close Then Return
            head = ReadHead(stream)
        Loop
    End Sub

    ''' <summary>Builds the request from its head lines and reads its body.</summary>
    Private Function Parse(stream As Stream, head As List(Of String), secure As Boolean, tunnelHost As String) As Request
        Dim first = head(0).Split(" "c)
        Dim req As New Request With {.Method = first(0).ToUpperInvariant(), .Secure = secure}
        If first.Length > 2 Then req.Version = first(2).ToUpperInvariant()
        For Each line In head.Skip(1)
            Dim i = line.IndexOf(":"c)
            If i > 0 Then req.Headers(line.Substring(0, i).Trim()) = line.Substring(i + 1).Trim()
        Next
        Dim target = If(first.Length > 1, first(1), "/")
        If target.StartsWith("http://", StringComparison.OrdinalIgnoreCase) OrElse target.StartsWith("https://", StringComparison.OrdinalIgnoreCase) Then
            Dim u As New Uri(target)
            req.Host = u.Host
            target = u.PathAndQuery
        Else
            req.Host = If(tunnelHost <> "", tunnelHost, req.Header("Host").Split(":"c)(0))
        End If
        req.Host = req.Host.ToLowerInvariant()
        Dim q = target.IndexOf("?"c)
        req.Path = Request.Decode(If(q < 0, target, target.Substring(0, q)))
        If q >= 0 Then
            req.RawQuery = target.Substring(q + 1)
            Request.ParseUrlEncoded(req.RawQuery, req.Query)
        End If
        For Each c In req.Header("Cookie").Split(";"c)
            Dim i = c.IndexOf("="c)
            If i > 0 Then req.Cookies(c.Substring(0, i).Trim()) = Request.Decode(c.Substring(i + 1).Trim())
        Next

        If req.Header("Expect").ToLowerInvariant().Contains("100-continue") Then WriteText(stream, "HTTP/1.1 100 Continue" & vbCrLf & vbCrLf)
        If req.Header("Transfer-Encoding").ToLowerInvariant().Contains("chunked") Then
            Dim body As New MemoryStream()
            Do
                Dim size = Convert.ToInt32(ReadLine(stream).Split(";"c)(0).Trim(), 16)
                If size = 0 Then Exit Do
                body.Write(ReadExactly(stream, size), 0, size)
                ReadLine(stream)
            Loop
            Do While ReadLine(stream) <> ""   ' trailers
            Loop
            req.BodyBytes = body.ToArray()
        ElseIf req.Header("Content-Length") <> "" Then
            req.BodyBytes = ReadExactly(stream, CInt(req.Header("Content-Length")))
        End If
        Dim contentType = req.Header("Content-Type")
        req.Body = Request.EncodingOf(contentType).GetString(req.BodyBytes)
        If contentType.ToLowerInvariant().Contains("application/x-www-form-urlencoded") Then Request.ParseUrlEncoded(req.Body, req.Form)
        Return req
    End Function

    Private Sub WriteResponse(stream As Stream, req As Request, res As Response, close As Boolean)
        Dim sb As New StringBuilder()
        sb.Append("HTTP/1.1 " & res.Status & " " & res.Reason() & vbCrLf)
        sb.Append("Content-Type: " & res.ContentType & vbCrLf)
        sb.Append("Content-Length: " & res.Body.Length & vbCrLf)
        For Each h In res.Headers
            sb.Append(h.Key & ": " & h.Value & vbCrLf)
        Next
        sb.Append("Connection: " & If(close, "close", "keep-alive") & vbCrLf & vbCrLf)
        WriteText(stream, sb.ToString())
        If req.Method <> "HEAD" Then stream.Write(res.Body, 0, res.Body.Length)
        stream.Flush()
    End Sub

    Private Sub WriteText(stream As Stream, text As String)
        Dim b = Encoding.UTF8.GetBytes(text)
        stream.Write(b, 0, b.Length)
        stream.Flush()
    End Sub

    ''' <summary>The request line and header lines up to the blank line; Nothing at end of stream.</summary>
    Private Function ReadHead(stream As Stream) As List(Of String)
        Dim lines As New List(Of String)
        Do
            Dim line = ReadLine(stream)
            If line Is Nothing Then Return Nothing
            If line = "" Then
                If lines.Count > 0 Then Return lines
            Else
                lines.Add(line)
            End If
        Loop
    End Function

    ''' <summary>One line without its line end; Nothing at end of stream.</summary>
    Private Function ReadLine(stream As Stream) As String
        Dim bytes As New List(Of Byte)
        Do
            Dim b = stream.ReadByte()
            If b < 0 Then Return If(bytes.Count = 0, Nothing, Encoding.UTF8.GetString(bytes.ToArray()))
            If b = 10 Then Exit Do
            bytes.Add(CByte(b))
        Loop
        Return Encoding.UTF8.GetString(bytes.ToArray()).TrimEnd(ChrW(13))
    End Function

    Private Function ReadExactly(stream As Stream, count As Integer) As Byte()
        Dim buf(count - 1) As Byte
        Dim done = 0
        Do While done < count
            Dim n = stream.Read(buf, done, count - done)
            If n <= 0 Then Throw New IOException("body cut short")
            done += n
        Loop
        Return buf
    End Function
End Module
