' Stand-in server: the TLS certificate it ends tunnels with. At first start it makes, with openssl, a
' CA of its own and a server certificate signed by it naming every host of the dispatch table, and
' keeps both under state/cert/. The CA is trusted for Mono with `cert-sync --user state/cert/standin-ca.pem`,
' which this also runs at every start. A changed host list only remakes the server certificate. Each CA's name is
' its own, so that the trust store (which files CAs by name) keeps the CAs of several servers side by side.
Imports System.Security.Cryptography.X509Certificates

Module Certificates
    Private Const Password As String = "standin"

    Function Prepare(hosts As List(Of String)) As X509Certificate2
        Dim dir = Path.Combine(StateDir, "cert")
        Directory.CreateDirectory(dir)
        Dim ca = Path.Combine(dir, "standin-ca.pem"), caKey = Path.Combine(dir, "standin-ca.key")
        Dim key = Path.Combine(dir, "server.key"), csr = Path.Combine(dir, "server.csr"), pem = Path.Combine(dir, "server.pem")
        Dim ext = Path.Combine(dir, "server.ext"), pfx = Path.Combine(dir, "server.pfx"), made = Path.Combine(dir, "server.hosts")
        If Not File.Exists(ca) OrElse Not File.Exists(caKey) Then
            Run("openssl", $"req -x509 -newkey rsa:2048 -nodes -sha256 -days 3650 -subj ""/CN=Stand-in Server CA {Guid.NewGuid():N}"" -keyout ""{caKey}"" -out ""{ca}"" " &
                "-addext basicConstraints=critical,CA:TRUE -addext keyUsage=critical,keyCertSign,cRLSign")
            If File.Exists(made) Then File.Delete(made)
        End If
        Dim names = String.Join(",", hosts.Select(Function(h) "DNS:" & h))
        If Not File.Exists(pfx) OrElse Not File.Exists(made) OrElse File.ReadAllText(made) <> names Then
            Run("openssl", $"req -newkey rsa:2048 -nodes -sha256 -subj ""/CN={hosts(0)}"" -keyout ""{key}"" -out ""{csr}""")
            File.WriteAllText(ext, "subjectAltName=" & names & vbLf & "basicConstraints=CA:FALSE" & vbLf &
                              "keyUsage=digitalSignature,keyEncipherment" & vbLf & "extendedKeyUsage=serverAuth" & vbLf)
            Run("openssl", $"x509 -req -sha256 -days 825 -in ""{csr}"" -CA ""{ca}"" -CAkey ""{caKey}"" -CAcreateserial -extfile ""{ext}"" -out ""{pem}""")
            ' Mono reads PKCS#12 files made with the older algorithms only.
            Run("openssl", $"pkcs12 -export -in ""{pem}"" -inkey ""{key}"" -out ""{pfx}"" -passout pass:{Password} " &
                "-certpbe PBE-SHA1-3DES -keypbe PBE-SHA1-3DES -macalg sha1")
            File.WriteAllText(made, names)
            Console.WriteLine("made certificate for " & names)
        End If
        Run("cert-sync", $"--user ""{ca}""")
        Console.WriteLine("trusted " & ca & " (cert-sync --user)")
        Return New X509Certificate2(pfx, Password, X509KeyStorageFlags.Exportable)
    End Function

    Private Sub Run(program As String, args As String)
        Dim psi As New ProcessStartInfo(program, args) With {.UseShellExecute = False, .RedirectStandardOutput = True, .RedirectStandardError = True}
        Using p = Process.Start(psi)
            Dim err = p.StandardError.ReadToEndAsync()
            p.StandardOutput.ReadToEnd()
            p.WaitForExit()
            If p.ExitCode <> 0 Then Throw New Exception(program & " " & args & " failed: " & err.Result)
        End Using
    End Sub
End Module
