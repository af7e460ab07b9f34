' Stand-in for Microsoft DAO (the Jet database engine's COM library), which does not exist here. It opens the
' program's database file - a SQLite file with the Access tables and columns (see src/smsdata.sql) - and offers
' the members the program calls: DBEngine.OpenDatabase, Database.Execute / OpenRecordset / Close,
' Recordset.Fields / AddNew / Update / Close and Field.Value. Windows paths are normalised here.
Imports System.Text.RegularExpressions
Imports Mono.Data.Sqlite

Public Class DBEngine

    Public Function OpenDatabase(ByVal Name As String, Optional ByVal Options As Object = Nothing, Optional ByVal [ReadOnly] As Object = Nothing, Optional ByVal Connect As Object = Nothing) As Database
        Return New Database(DosyaYolu(Name))
    End Function

    ' "C:\x\smsdata.MDB" style paths: backslashes become the system's separator, and a file that exists under
    ' another letter case (smsdata.mdb) is found, as Windows finds it.
    Private Shared Function DosyaYolu(ByVal yol As String) As String
        yol = yol.Replace("\"c, IO.Path.DirectorySeparatorChar)
        If IO.File.Exists(yol) Then Return yol
        Dim klasor As String = IO.Path.GetDirectoryName(IO.Path.GetFullPath(yol))
        For Each dosya As String In IO.Directory.GetFiles(klasor)
            If String.Equals(IO.Path.GetFileName(dosya), IO.Path.GetFileName(yol), StringComparison.OrdinalIgnoreCase) Then Return dosya
        Next
        Throw New IO.FileNotFoundException("Veritabani bulunamadi: " & yol, yol)
    End Function
End Class

Public Class Database
    Friend ReadOnly Baglanti As SqliteConnection

    Friend Sub New(ByVal yol As String)
        Baglanti = New SqliteConnection("Data Source=" & yol)
        Baglanti.Open()
    End Sub

    ' Jet's ALTER COLUMN only changes a text length, which SQLite does not keep: the column must exist, nothing
    ' else changes. Every other statement runs as written.
    Public Sub Execute(ByVal Query As String, Optional ByVal Options As Object = Nothing)
        Dim m As Match = Regex.Match(Query, "^\s*ALTER\s+TABLE\s+(\w+)\s+ALTER\s+COLUMN\s+(\w+)\s", RegexOptions.IgnoreCase)
        If m.Success Then
            Dim tablodakiler As List(Of String()) = Kolonlar(m.Groups(1).Value)
            If Not tablodakiler.Exists(Function(k) String.Equals(k(0), m.Groups(2).Value, StringComparison.OrdinalIgnoreCase)) Then
                Throw New InvalidOperationException("Alan bulunamadi: " & m.Groups(1).Value & "." & m.Groups(2).Value)
            End If
            Return
        End If
        Using komut As New SqliteCommand(Query, Baglanti)
            komut.ExecuteNonQuery()
        End Using
    End Sub

    Public Function OpenRecordset(ByVal Name As String, Optional ByVal Type As Object = Nothing) As Recordset
        Return New Recordset(Me, Name)
    End Function

    ' Name and declared type of each column of a table, in table order.
    Friend Function Kolonlar(ByVal tablo As String) As List(Of String())
        Dim liste As New List(Of String())
        Using komut As New SqliteCommand("PRAGMA table_info(" & tablo & ")", Baglanti), okuyucu As SqliteDataReader = komut.ExecuteReader()
            While okuyucu.Read()
                liste.Add(New String() {CStr(okuyucu("name")), CStr(okuyucu("type"))})
            End While
        End Using
        If liste.Count = 0 Then Throw New InvalidOperationException("Tablo bulunamadi: " & tablo)
        Return liste
    End Function

    Public Sub Close()
        Baglanti.Close()
    End Sub
End Class

' A table opened for adding rows: AddNew empties the fields, Update writes them as a new row.
Public Class Recordset
    Private ReadOnly vt As Database
    Private ReadOnly tablo As String
    Private ReadOnly alanlar As New List(Of Field)

    Friend Sub New(ByVal veritabani As Database, ByVal ad As String)
        vt = veritabani
        tablo = ad
        For Each kolon As String() In vt.Kolonlar(ad)
            alanlar.Add(New Field(kolon(0), kolon(1)))
        Next
    End Sub

    Public ReadOnly Property Fields(ByVal Name As String) As Field
        Get
            Dim alan As Field = alanlar.Find(Function(a) String.Equals(a.Name, Name, StringComparison.OrdinalIgnoreCase))
            If alan Is Nothing Then Throw New ArgumentException("Alan bulunamadi: " & tablo & "." & Name)
            Return alan
        End Get
    End Property

    Public Sub AddNew()
        For Each alan As Field In alanlar
            alan.Value = Nothing
        Next
    End Sub

    Public Sub Update(Optional ByVal UpdateType As Object = Nothing, Optional ByVal Force As Object = Nothing)
        Dim adlar As New List(Of String), yerler As New List(Of String)
        Using komut As New SqliteCommand("", vt.Baglanti)
            For i As Integer = 0 To alanlar.Count - 1
                adlar.Add(alanlar(i).Name)
                yerler.Add("@p" & i)
                komut.Parameters.AddWithValue("@p" & i, alanlar(i).Deger())
            Next
            komut.CommandText = "INSERT INTO " & tablo & " (" & String.Join(", ", adlar) & ") VALUES (" & String.Join(", ", yerler) & ")"
            komut.ExecuteNonQuery()
        End Using
    End Sub

    Public Sub Close()
    End Sub
End Class

Public Class Field
    Public ReadOnly Property Name As String
    Private ReadOnly tip As String
    Public Property Value As Object

    Friend Sub New(ByVal ad As String, ByVal kolonTipi As String)
        Name = ad
        tip = kolonTipi
    End Sub

    ' The value as the column keeps it: a date column takes text as a date, as Jet does.
    Friend Function Deger() As Object
        If Value Is Nothing OrElse Value Is DBNull.Value Then Return DBNull.Value
        If tip.ToUpperInvariant() = "DATETIME" AndAlso TypeOf Value Is String Then
            If CStr(Value).Trim() = "" Then Return DBNull.Value
            Return CDate(Value)
        End If
        Return Value
    End Function
End Class
