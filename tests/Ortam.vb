' What the tests share: a fresh copy of the program's database (made from src/smsdata.sql) in a folder of its own,
' which becomes the current directory, as the program runs with its output folder as current directory.
Imports Mono.Data.Sqlite

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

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
