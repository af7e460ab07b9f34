' Stand-in server: one console program standing in for every outside web service the program
' talks to (licence page, online attendance service, SMS gateway, e-Okul / MEBBIS, backup). It is an
' HTTP proxy on 127.0.0.1 that answers every request itself. Start: mono StandInServer.exe [--reset]
Module Program
    ''' <summary>The stubs/Server folder (holds seed.xml); state is kept in its state/ folder.</summary>
    Public BaseDir As String
    Public StateDir As String

    Sub Main(args As String())
        BaseDir = FindBaseDir()
        StateDir = Path.Combine(BaseDir, "state")
        Directory.CreateDirectory(StateDir)
        If args.Contains("--reset") Then Store.Reset()
        Store.Load()
        Dim cert = Certificates.Prepare(Services.AllHosts())
        Dim port = CInt(If(Environment.GetEnvironmentVariable("STANDIN_PORT"), "3128"))
        Proxy.Run(port, cert)
    End Sub

    ''' <summary>Walks up from the program's folder to the folder holding seed.xml.</summary>
    Private Function FindBaseDir() As String
        Dim d = New DirectoryInfo(AppDomain.CurrentDomain.BaseDirectory)
        Do While d IsNot Nothing
            If File.Exists(Path.Combine(d.FullName, "seed.xml")) Then Return d.FullName
            d = d.Parent
        Loop
        Return Directory.GetCurrentDirectory()
    End Function
End Module
