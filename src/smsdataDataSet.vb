' Defines the in-memory DataSet that mirrors the local SQLite database's tables, and one table
' adapter per table that moves rows between that file and the DataSet. The DataSet builds each
' DataTable in its constructor from a list of column names, and a suffix on a name sets the
' column's type. All adapters derive from TabloAdaptoru, which builds each SQL statement from the
' table name given to its constructor plus, for the narrower queries, a WHERE fragment supplied by
' the subclass. Values go in as numbered parameters @p0, @p1… in argument order, so each
' fragment's placeholder numbers must follow the order of the values passed. Each adapter creates
' its connection on first use; Calistir and Say open and close it around each statement, and Fill
' leaves that to the data adapter.
Imports Mono.Data.Sqlite

''' <summary>
''' The local database's typed DataSet: one DataTable for each table of smsdata.MDB (see smsdata.sql), with the
''' columns in table order. The forms bind their grids to these tables and fill them through the adapters below.
''' </summary>
Partial Public Class smsdataDataSet
    Inherits DataSet

    ''' <summary>
    ''' This parameterless form always includes the two yoklama tables.
    ''' </summary>
    Public Sub New()
        Me.New("smsdataDataSet", True)
    End Sub

    ''' <summary>
    ''' Tables are built in the order listed. With yoklamaTablolari False the last two tables are
    ''' never added, so their properties below return Nothing.
    ''' </summary>
    Protected Sub New(ByVal ad As String, ByVal yoklamaTablolari As Boolean)
        DataSetName = ad
        ' Column order here must match the database's column order, because TabloAdaptoru.Insert
        ' writes values by position with no column list. Fill matches columns by name, and it adds
        ' any database column missing here at the end, through the data adapter's default schema
        ' handling.
        Tablo("branslar", "brans_kodu", "brans_adi")
        Tablo("diger_kisiler", "kisi_kodu", "kisi_adi", "dogum_tarihi:T", "cep_telefonu", "grubu")
        Tablo("gonderen_adlari", "gonderen_adi")
        ' kisi_sayisi:S becomes an Integer column. gonderim_saati has no suffix, so the time is
        ' kept as text, while gonderim_tarihi is a Date.
        Tablo("gonderim_gecmisi", "gecmis_kodu", "gonderim_tarihi:T", "gonderim_saati", "gonderim_grubu", "sms_id", "kisi_sayisi:S")
        Tablo("gruplar", "grup_kodu", "grup_adi")
        Tablo("kullanici_bilgileri", "kullanici_adi", "sifre", "musteri_kodu", "gonderen_adi", "e_okul_kullanici_adi", "e_okul_sifre")
        Tablo("kurum", "kod", "bilgi", "sifre")
        Tablo("Ogrenciler", "ogrenci_kodu", "adi_soyadi", "sinif_adi", "dogum_tarihi:T", "ogrenci_cep", "veli_adi_soyadi", "yakinlik", "veli_dogum_tarihi:T", "veli_cep")
        Tablo("ogretmenler", "ogretmen_kodu", "adi_soyadi", "bransi", "dogum_tarihi:T", "cep_telefonu", "tc_kimlik_no")
        Tablo("sablonlar", "sablon_kodu", "sablon_adi", "icerik")
        Tablo("Siniflar", "sinif_kodu", "sinif_adi")
        If yoklamaTablolari Then
            Tablo("yoklama_bilgi", "kurum_id", "kurum_adi", "kullanici_adi", "sifresi")
            Tablo("yoklama_eski", "eoy", "ogrenci_no", "adi_soyadi", "ozursuz", "ozurlu", "toplam")
        End If
    End Sub

    ' A column written "ad:T" holds a date, "ad:S" a number; the others hold text.
    Private Sub Tablo(ByVal ad As String, ByVal ParamArray kolonlar() As String)
        ' Worked example: "dogum_tarihi:T" splits into {"dogum_tarihi", "T"} and becomes a Date
        ' column. "kisi_sayisi:S" becomes Integer, as would any suffix other than T, and
        ' "adi_soyadi" stays String. Only the first two parts of a split are read, so a column
        ' name cannot itself contain a colon.
        Dim dt As New DataTable(ad)
        For Each kolon As String In kolonlar
            Dim parca() As String = kolon.Split(":"c)
            Dim tip As Type = GetType(String)
            If parca.Length > 1 Then tip = If(parca(1) = "T", GetType(Date), GetType(Integer))
            dt.Columns.Add(parca(0), tip)
        Next
        ' Tables.Add throws if a table with the same name is already in the DataSet, so each name
        ' may appear only once in the constructor.
        Tables.Add(dt)
    End Sub

    ''' <summary>
    ''' Each property looks its table up by name on every call rather than keeping a reference, so
    ''' it returns whatever table of that name the DataSet holds at the time.
    ''' </summary>
    Public ReadOnly Property branslar() As DataTable
        Get
            Return Tables("branslar")
        End Get
    End Property

    Public ReadOnly Property diger_kisiler() As DataTable
        Get
            Return Tables("diger_kisiler")
        End Get
    End Property

    Public ReadOnly Property gonderen_adlari() As DataTable
        Get
            Return Tables("gonderen_adlari")
        End Get
    End Property

    Public ReadOnly Property gonderim_gecmisi() As DataTable
        Get
            Return Tables("gonderim_gecmisi")
        End Get
    End Property

    Public ReadOnly Property gruplar() As DataTable
        Get
            Return Tables("gruplar")
        End Get
    End Property

    Public ReadOnly Property kullanici_bilgileri() As DataTable
        Get
            Return Tables("kullanici_bilgileri")
        End Get
    End Property

    Public ReadOnly Property kurum() As DataTable
        Get
            Return Tables("kurum")
        End Get
    End Property

    Public ReadOnly Property Ogrenciler() As DataTable
        Get
            Return Tables("Ogrenciler")
        End Get
    End Property

    Public ReadOnly Property ogretmenler() As DataTable
        Get
            Return Tables("ogretmenler")
        End Get
    End Property

    Public ReadOnly Property sablonlar() As DataTable
        Get
            Return Tables("sablonlar")
        End Get
    End Property

    Public ReadOnly Property Siniflar() As DataTable
        Get
            Return Tables("Siniflar")
        End Get
    End Property

    ''' <summary>
    ''' Returns Nothing when the DataSet was built with yoklamaTablolari False, because the table
    ''' was never added; yoklama_eski behaves the same way.
    ''' </summary>
    Public ReadOnly Property yoklama_bilgi() As DataTable
        Get
            Return Tables("yoklama_bilgi")
        End Get
    End Property

    Public ReadOnly Property yoklama_eski() As DataTable
        Get
            Return Tables("yoklama_eski")
        End Get
    End Property
End Class

Namespace smsdataDataSetTableAdapters

    ''' <summary>
    ''' What every table adapter shares: the connection to the database file its settings name, Fill, Insert (the
    ''' values in table column order), TumunuSil, and the parameterised commands behind the adapters' own queries.
    ''' </summary>
    Public MustInherit Class TabloAdaptoru
        Inherits System.ComponentModel.Component

        ''' <summary>
        ''' SQLite cannot take a table name as a parameter, so this name is pasted into each
        ''' statement's text. It comes only from the subclass constructors below.
        ''' </summary>
        Private ReadOnly tabloAdi As String
        ''' <summary>
        ''' Created the first time Connection is read and reused by every later call on this
        ''' adapter; the setter can replace it with another connection.
        ''' </summary>
        Private _connection As SqliteConnection

        ''' <summary>
        ''' True makes each fill empty the DataTable first; False appends the fetched rows to the
        ''' ones already there.
        ''' </summary>
        Public Property ClearBeforeFill As Boolean = True

        Protected Sub New(ByVal tablo As String)
            tabloAdi = tablo
        End Sub

        ''' <summary>
        ''' Overridable, so a subclass can take its connection string from elsewhere; the default
        ''' reads the application setting.
        ''' </summary>
        Protected Overridable ReadOnly Property BaglantiCumlesi() As String
            Get
                Return My.Settings.smsdataConnectionString
            End Get
        End Property

        Public Property Connection() As SqliteConnection
            Get
                If _connection Is Nothing Then
                    ' Every backslash in the whole connection string becomes the system's
                    ' separator, so a Windows-style path also opens where the separator is '/'.
                    ' The string is read only while no connection is held.
                    _connection = New SqliteConnection(BaglantiCumlesi.Replace("\"c, IO.Path.DirectorySeparatorChar))
                End If
                Return _connection
            End Get
            Set(ByVal value As SqliteConnection)
                _connection = value
            End Set
        End Property

        ''' <summary>
        ''' Fills the given table with every row of this adapter's table and returns the number of
        ''' rows added. It is Overridable, so an adapter can narrow it.
        ''' </summary>
        Public Overridable Function Fill(ByVal dataTable As DataTable) As Integer
            Return Doldur(dataTable, "SELECT * FROM " & tabloAdi)
        End Function

        Public Function Insert(ByVal ParamArray degerler() As Object) As Integer
            Dim yerler(degerler.Length - 1) As String
            For i As Integer = 0 To degerler.Length - 1
                yerler(i) = "@p" & i
            Next
            Return Calistir("INSERT INTO " & tabloAdi & " VALUES (" & String.Join(", ", yerler) & ")", degerler)
        End Function

        ''' <summary>
        ''' Empties the whole table in one statement and returns how many rows were deleted.
        ''' </summary>
        Public Function TumunuSil() As Integer
            Return Calistir("DELETE FROM " & tabloAdi)
        End Function

        ''' <summary>
        ''' Shared by Fill and Bul. The data adapter opens a closed connection itself and closes it
        ''' again after reading, so no Open is needed here. The command and adapter are disposed on
        ''' return.
        ''' </summary>
        Protected Function Doldur(ByVal dataTable As DataTable, ByVal sql As String, ByVal ParamArray degerler() As Object) As Integer
            If ClearBeforeFill Then dataTable.Clear()
            Using komut As SqliteCommand = KomutHazirla(sql, degerler), adaptor As New SqliteDataAdapter(komut)
                Return adaptor.Fill(dataTable)
            End Using
        End Function

        Protected Function Calistir(ByVal sql As String, ByVal ParamArray degerler() As Object) As Integer
            Using komut As SqliteCommand = KomutHazirla(sql, degerler)
                ' The connection is opened just for this statement and closed in Finally even when
                ' the statement fails, so each call starts from a closed connection.
                Connection.Open()
                Try
                    Return komut.ExecuteNonQuery()
                Finally
                    Connection.Close()
                End Try
            End Using
        End Function

        ' The *_Say queries: how many rows match.
        Protected Function Say(ByVal kosul As String, ByVal ParamArray degerler() As Object) As Integer
            ' Example: Brans_Say("Fizik") runs SELECT COUNT(*) FROM branslar WHERE brans_adi = @p0
            ' with @p0 = "Fizik"; 0 means no row has that name.
            Using komut As SqliteCommand = KomutHazirla("SELECT COUNT(*) FROM " & tabloAdi & " WHERE " & kosul, degerler)
                Connection.Open()
                Try
                    ' SQLite gives COUNT(*) as a 64-bit integer, which CInt narrows to Integer.
                    Return CInt(komut.ExecuteScalar())
                Finally
                    Connection.Close()
                End Try
            End Using
        End Function

        ''' <summary>
        ''' Works like Fill but keeps only the rows that match the subclass's WHERE fragment;
        ''' ClearBeforeFill still decides whether earlier rows stay.
        ''' </summary>
        Protected Function Bul(ByVal dataTable As DataTable, ByVal kosul As String, ByVal ParamArray degerler() As Object) As Integer
            Return Doldur(dataTable, "SELECT * FROM " & tabloAdi & " WHERE " & kosul, degerler)
        End Function

        ''' <summary>
        ''' Deletes only the rows that match the fragment and returns how many there were, 0 when
        ''' none matched.
        ''' </summary>
        Protected Function SatirSil(ByVal kosul As String, ByVal ParamArray degerler() As Object) As Integer
            Return Calistir("DELETE FROM " & tabloAdi & " WHERE " & kosul, degerler)
        End Function

        Private Function KomutHazirla(ByVal sql As String, ByVal degerler() As Object) As SqliteCommand
            Dim komut As New SqliteCommand(sql, Connection)
            For i As Integer = 0 To degerler.Length - 1
                ' Placeholder names follow argument position, so the Nth value is @pN, and each
                ' WHERE fragment must number its placeholders in the order its values are passed.
                ' Nothing becomes DBNull, which is SQL NULL, and a comparison such as col = NULL
                ' matches no row, so a lookup with Nothing finds nothing.
                komut.Parameters.AddWithValue("@p" & i, If(degerler(i), DBNull.Value))
            Next
            Return komut
        End Function
    End Class

    Public Class branslarTableAdapter
        Inherits TabloAdaptoru
        Public Sub New()
            MyBase.New("branslar")
        End Sub
        Public Function Brans_Sil(ByVal brans_kodu As String) As Integer
            Return SatirSil("brans_kodu = @p0", brans_kodu)
        End Function
        Public Function Brans_Say(ByVal brans_adi As String) As Integer
            Return Say("brans_adi = @p0", brans_adi)
        End Function
    End Class

    Public Class diger_kisilerTableAdapter
        Inherits TabloAdaptoru
        Public Sub New()
            MyBase.New("diger_kisiler")
        End Sub
        Public Overloads Function Sil(ByVal kisi_kodu As String) As Integer
            Return SatirSil("kisi_kodu = @p0", kisi_kodu)
        End Function
        ''' <summary>
        ''' Finds every person in one group by exact comparison of the group text.
        ''' </summary>
        Public Function GrubaGoreBul(ByVal dataTable As DataTable, ByVal grubu As String) As Integer
            Return Bul(dataTable, "grubu = @p0", grubu)
        End Function
        Public Function GrubaGoreSil(ByVal grubu As String) As Integer
            Return SatirSil("grubu = @p0", grubu)
        End Function
        ''' <summary>
        ''' Moves every person whose grubu is the second argument into the first; the new value
        ''' comes first. Returns how many rows changed, 0 for an unknown group.
        ''' </summary>
        Public Function GrupGuncelle(ByVal yeni_grubu As String, ByVal grubu As String) As Integer
            Return Calistir("UPDATE diger_kisiler SET grubu = @p0 WHERE grubu = @p1", yeni_grubu, grubu)
        End Function
    End Class

    Public Class gonderen_adlariTableAdapter
        Inherits TabloAdaptoru
        Public Sub New()
            MyBase.New("gonderen_adlari")
        End Sub
    End Class

    Public Class gonderim_gecmisiTableAdapter
        Inherits TabloAdaptoru
        Public Sub New()
            MyBase.New("gonderim_gecmisi")
        End Sub
        Public Overloads Function Sil(ByVal gecmis_kodu As String) As Integer
            Return SatirSil("gecmis_kodu = @p0", gecmis_kodu)
        End Function
    End Class

    Public Class gruplarTableAdapter
        Inherits TabloAdaptoru
        Public Sub New()
            MyBase.New("gruplar")
        End Sub
        Public Overloads Function Sil(ByVal grup_kodu As String) As Integer
            Return SatirSil("grup_kodu = @p0", grup_kodu)
        End Function
        Public Function Grup_Say(ByVal grup_adi As String) As Integer
            Return Say("grup_adi = @p0", grup_adi)
        End Function
        ''' <summary>
        ''' Changes only the name, on the rows with that code; returns how many rows matched, 0 for
        ''' an unknown code.
        ''' </summary>
        Public Function GrupAdiGuncelle(ByVal grup_adi As String, ByVal grup_kodu As String) As Integer
            Return Calistir("UPDATE gruplar SET grup_adi = @p0 WHERE grup_kodu = @p1", grup_adi, grup_kodu)
        End Function
    End Class

    Public Class kullanici_bilgileriTableAdapter
        Inherits TabloAdaptoru
        Public Sub New()
            MyBase.New("kullanici_bilgileri")
        End Sub
    End Class

    Public Class kurumTableAdapter
        Inherits TabloAdaptoru
        Public Sub New()
            MyBase.New("kurum")
        End Sub
    End Class

    Public Class OgrencilerTableAdapter
        Inherits TabloAdaptoru
        Public Sub New()
            MyBase.New("Ogrenciler")
        End Sub
        Public Overloads Function Sil(ByVal ogrenci_kodu As String) As Integer
            Return SatirSil("ogrenci_kodu = @p0", ogrenci_kodu)
        End Function
        Public Function NumarayaGoreBul(ByVal dataTable As DataTable, ByVal ogrenci_kodu As String) As Integer
            Return Bul(dataTable, "ogrenci_kodu = @p0", ogrenci_kodu)
        End Function
        Public Function Sbul(ByVal dataTable As DataTable, ByVal sinif_adi As String) As Integer
            Return Bul(dataTable, "sinif_adi = @p0", sinif_adi)
        End Function
        ''' <summary>
        ''' A result above 0 means the student number is already in the table.
        ''' </summary>
        Public Function OgrNumaraSay(ByVal ogrenci_kodu As String) As Integer
            Return Say("ogrenci_kodu = @p0", ogrenci_kodu)
        End Function
        Public Function Cebegorebulveli(ByVal dataTable As DataTable, ByVal veli_cep As String) As Integer
            ' IFNULL turns a NULL phone into '', so passing "" finds the students whose parent
            ' phone is empty or NULL. Passing Nothing finds none.
            Return Bul(dataTable, "IFNULL(veli_cep, '') = @p0", veli_cep)
        End Function
        Public Function Cebegorebulogr(ByVal dataTable As DataTable, ByVal ogrenci_cep As String) As Integer
            ' The same IFNULL rule, applied to the student's own phone.
            Return Bul(dataTable, "IFNULL(ogrenci_cep, '') = @p0", ogrenci_cep)
        End Function
        Public Function cepguncelle(ByVal veli_cep As String, ByVal ogrenci_cep As String, ByVal veli_adi_soyadi As String, ByVal yakinlik As String, ByVal ogrenci_kodu As String) As Integer
            ' Overwrites all four contact fields of one student at once; a Nothing argument stores
            ' NULL rather than keeping the old value.
            Return Calistir("UPDATE Ogrenciler SET veli_cep = @p0, ogrenci_cep = @p1, veli_adi_soyadi = @p2, yakinlik = @p3 WHERE ogrenci_kodu = @p4", veli_cep, ogrenci_cep, veli_adi_soyadi, yakinlik, ogrenci_kodu)
        End Function
        Public Function sinif_guncelle(ByVal sinif_adi As String, ByVal ogrenci_kodu As String) As Integer
            Return Calistir("UPDATE Ogrenciler SET sinif_adi = @p0 WHERE ogrenci_kodu = @p1", sinif_adi, ogrenci_kodu)
        End Function
    End Class

    Public Class ogretmenlerTableAdapter
        Inherits TabloAdaptoru
        Public Sub New()
            MyBase.New("ogretmenler")
        End Sub
        Public Overloads Function Sil(ByVal ogretmen_kodu As String) As Integer
            Return SatirSil("ogretmen_kodu = @p0", ogretmen_kodu)
        End Function
        Public Function TC_Say(ByVal tc_kimlik_no As String) As Integer
            Return Say("tc_kimlik_no = @p0", tc_kimlik_no)
        End Function
        Public Function BransaGoreBul(ByVal dataTable As DataTable, ByVal bransi As String) As Integer
            Return Bul(dataTable, "bransi = @p0", bransi)
        End Function
    End Class

    Public Class sablonlarTableAdapter
        Inherits TabloAdaptoru
        Public Sub New()
            MyBase.New("sablonlar")
        End Sub
    End Class

    Public Class SiniflarTableAdapter
        Inherits TabloAdaptoru
        Public Sub New()
            MyBase.New("Siniflar")
        End Sub
        Public Function Sinif_Sil(ByVal sinif_kodu As String) As Integer
            Return SatirSil("sinif_kodu = @p0", sinif_kodu)
        End Function
        Public Function Sinif_Say(ByVal sinif_adi As String) As Integer
            Return Say("sinif_adi = @p0", sinif_adi)
        End Function
    End Class

    Public Class yoklama_bilgiTableAdapter
        Inherits TabloAdaptoru
        Public Sub New()
            MyBase.New("yoklama_bilgi")
        End Sub
    End Class

    Public Class yoklama_eskiTableAdapter
        Inherits TabloAdaptoru
        Public Sub New()
            MyBase.New("yoklama_eski")
        End Sub
        Public Overloads Function Sil(ByVal eoy As String, ByVal ogrenci_no As String) As Integer
            ' Both parts must match, so only the rows with this eoy and this student number are
            ' deleted.
            Return SatirSil("eoy = @p0 AND ogrenci_no = @p1", eoy, ogrenci_no)
        End Function
    End Class

    ''' <summary>
    ''' Holds the form's adapters as the designers set them. Nothing calls UpdateAll, so it keeps no more than that.
    ''' </summary>
    Public Class TableAdapterManager
        Inherits System.ComponentModel.Component

        Public Enum UpdateOrderOption
            InsertUpdateDelete = 0
            UpdateInsertDelete = 1
        End Enum

        Public Property UpdateOrder As UpdateOrderOption
        Public Property BackupDataSetBeforeUpdate As Boolean
        ''' <summary>
        ''' Set only by the designers. Nothing here passes it on, and each adapter keeps using its
        ''' own Connection.
        ''' </summary>
        Public Property Connection As IDbConnection
        Public Property branslarTableAdapter As branslarTableAdapter
        Public Property diger_kisilerTableAdapter As diger_kisilerTableAdapter
        Public Property gonderen_adlariTableAdapter As gonderen_adlariTableAdapter
        Public Property gonderim_gecmisiTableAdapter As gonderim_gecmisiTableAdapter
        Public Property gruplarTableAdapter As gruplarTableAdapter
        Public Property kullanici_bilgileriTableAdapter As kullanici_bilgileriTableAdapter
        Public Property kurumTableAdapter As kurumTableAdapter
        Public Property OgrencilerTableAdapter As OgrencilerTableAdapter
        Public Property ogretmenlerTableAdapter As ogretmenlerTableAdapter
        Public Property sablonlarTableAdapter As sablonlarTableAdapter
        Public Property SiniflarTableAdapter As SiniflarTableAdapter
        Public Property yoklama_bilgiTableAdapter As yoklama_bilgiTableAdapter
        Public Property yoklama_eskiTableAdapter As yoklama_eskiTableAdapter
    End Class
End Namespace
