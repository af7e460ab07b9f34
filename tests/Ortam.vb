' What the tests share: a fresh copy of the program's database (made from src/smsdata.sql) in a folder of its own,
' which becomes the current directory, as the program runs with its output folder as current directory.
Imports Mono.Data.Sqlite

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

' The base of the tests: a fresh database before each test; after it, the program's default form instances
' (My.Forms) are disposed on the test's thread, as the program disposes them when it ends.
Public MustInherit Class ProgramTesti
    Implements IDisposable

    Protected ReadOnly Klasor As String = YeniVeritabani()

    Public Overridable Sub Dispose() Implements IDisposable.Dispose
        Dim formlar As Object = BeldaZa.My.MyProject.Forms
        For Each alan As Reflection.FieldInfo In formlar.GetType().GetFields(Reflection.BindingFlags.Instance Or Reflection.BindingFlags.Public Or Reflection.BindingFlags.NonPublic)
            Dim f As Form = TryCast(alan.GetValue(formlar), Form)
            If f IsNot Nothing Then
                f.Dispose()
                alan.SetValue(formlar, Nothing)
            End If
        Next
    End Sub
End Class

Public Module Ortam

    Public Function YeniVeritabani() As String
        Dim klasor As String = IO.Path.Combine(IO.Path.GetTempPath(), "beldaza-test-" & Guid.NewGuid().ToString("N"))
        IO.Directory.CreateDirectory(klasor)
        Dim sema As String = IO.File.ReadAllText(IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "smsdata.sql"))
        Using baglanti As New SqliteConnection("Data Source=" & IO.Path.Combine(klasor, "smsdata.MDB"))
            baglanti.Open()
            Using komut As New SqliteCommand(sema, baglanti)
                komut.ExecuteNonQuery()
            End Using
        End Using
        Environment.CurrentDirectory = klasor
        Return klasor
    End Function

    ' Raises a control's Click as a user's click does (labels and pictures have no PerformClick).
    Public Sub Tikla(ByVal kontrol As Control)
        GetType(Control).GetMethod("OnClick", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(kontrol, {EventArgs.Empty})
    End Sub

    ' Runs a form's private handler (a timer's Tick, a grid's event) with the arguments given.
    Public Sub Calistir(ByVal nesne As Object, ByVal ad As String, ByVal ParamArray argumanlar() As Object)
        nesne.GetType().GetMethod(ad, Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Public).Invoke(nesne, argumanlar)
    End Sub

    ' The rows of one table of the stand-in server's state (stubs/Server/state/data.xml, written after every
    ' change), to check what its pages and services stored.
    Public Function Satirlar(ByVal tablo As String) As List(Of Dictionary(Of String, String))
        Dim yol = IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "..", "..", "..", "..", "stubs", "Server", "state", "data.xml")
        Return Xml.Linq.XDocument.Load(yol).Root.Elements(tablo).Select(Function(e) e.Attributes().ToDictionary(Function(a) a.Name.LocalName, Function(a) a.Value)).ToList()
    End Function

    ' Runs islem with every request sent to a proxy that refuses the connection, as when the servers cannot be reached.
    Public Sub SunucusuzCalistir(ByVal islem As Action)
        Dim vekil = Net.WebRequest.DefaultWebProxy
        Net.WebRequest.DefaultWebProxy = New Net.WebProxy("http://127.0.0.1:9")
        Try
            islem()
        Finally
            Net.WebRequest.DefaultWebProxy = vekil
        End Try
    End Sub

    ' One value read straight from the database file, to check what a form or adapter wrote.
    Public Function Sorgula(ByVal sql As String) As Object
        Using baglanti As New SqliteConnection("Data Source=smsdata.MDB")
            baglanti.Open()
            Using komut As New SqliteCommand(sql, baglanti)
                Return komut.ExecuteScalar()
            End Using
        End Using
    End Function
End Module
