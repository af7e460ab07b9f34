' The local database's custom queries, through the adapters the forms use, and the DAO stand-in as Form1_Load uses it.
Imports BeldaZa.smsdataDataSetTableAdapters

''' <summary>
''' Each test calls the adapters directly against the local database, and uses Sorgula to read raw
''' values for what the adapters do not return.
''' </summary>
Public Class VeriKatmaniTests
    Inherits ProgramTesti

    <Fact>
    Public Sub IlkKurulumSatirlariVar()
        Dim ds As New BeldaZa.smsdataDataSet
        ' Before any test writes, the database already holds one account row whose first column is
        ' "ilk_giris", and one attendance-account row holding "-".
        Assert.Equal(1, New kullanici_bilgileriTableAdapter().Fill(ds.kullanici_bilgileri))
        Assert.Equal("ilk_giris", ds.kullanici_bilgileri.Rows(0)(0))
        Assert.Equal(1, New yoklama_bilgiTableAdapter().Fill(ds.yoklama_bilgi))
        Assert.Equal("-", ds.yoklama_bilgi.Rows(0)(0))
    End Sub

    <Fact>
    Public Sub OgrenciSorgulari()
        Dim ogr As New OgrencilerTableAdapter
        ogr.Insert("101", "Ali Veli", "9-A", #1/2/2010#, "", "Ayse Veli", "Annesi", #3/4/1980#, "5321112233")
        ' This student's parent phone is saved as Nothing (NULL), while the first student's phone
        ' is saved as empty; the queries at 297 and 299 use both cases.
        ogr.Insert("102", "Can Kaya", "9-B", #5/6/2010#, "5339998877", "Omer Kaya", "Babasi", #7/8/1975#, Nothing)
        Dim ds As New BeldaZa.smsdataDataSet

        Assert.Equal(1, ogr.OgrNumaraSay("101"))
        Assert.Equal(0, ogr.OgrNumaraSay("103"))
        Assert.Equal(1, ogr.NumarayaGoreBul(ds.Ogrenciler, "102"))
        Assert.Equal("Can Kaya", ds.Ogrenciler.Rows(0)("adi_soyadi"))
        Assert.Equal(#5/6/2010#, ds.Ogrenciler.Rows(0)("dogum_tarihi"))
        Assert.Equal(1, ogr.Sbul(ds.Ogrenciler, "9-A"))
        Assert.Equal("101", ds.Ogrenciler.Rows(0)("ogrenci_kodu"))
        ' A missing phone is found whether it was saved empty or never saved.
        Assert.Equal(1, ogr.Cebegorebulveli(ds.Ogrenciler, ""))
        Assert.Equal("102", ds.Ogrenciler.Rows(0)("ogrenci_kodu"))
        Assert.Equal(1, ogr.Cebegorebulogr(ds.Ogrenciler, ""))
        Assert.Equal("101", ds.Ogrenciler.Rows(0)("ogrenci_kodu"))

        ' The arguments are parent phone, student phone, parent name, relation and student code,
        ' in the order the assertion at 305 reads them back.
        ogr.cepguncelle("5440001122", "5440003344", "Ayse Kaya", "Annesi", "102")
        ogr.sinif_guncelle("10-B", "102")
        ogr.NumarayaGoreBul(ds.Ogrenciler, "102")
        Assert.Equal({"5440001122", "5440003344", "Ayse Kaya", "10-B"}, {ds.Ogrenciler.Rows(0)("veli_cep"), ds.Ogrenciler.Rows(0)("ogrenci_cep"), ds.Ogrenciler.Rows(0)("veli_adi_soyadi"), ds.Ogrenciler.Rows(0)("sinif_adi")})
        ' Only the row with the given code changes; the other student's name is unchanged.
        Assert.Equal("Ali Veli", Sorgula("SELECT adi_soyadi FROM Ogrenciler WHERE ogrenci_kodu = '101'"))

        ' Deleting by code leaves one of the two rows.
        ogr.Sil("101")
        Assert.Equal(1, ogr.Fill(ds.Ogrenciler))
    End Sub

    <Fact>
    Public Sub OgretmenVeKisiSorgulari()
        Dim ogt As New ogretmenlerTableAdapter
        ogt.Insert("1", "Ayse Yilmaz", "Matematik", #1/1/1980#, "5321234567", "ayilmaz")
        ogt.Insert("2", "Mehmet Oz", "Fizik", #1/1/1981#, "5327654321", "moz")
        Dim ds As New BeldaZa.smsdataDataSet
        ' TC_Say counts matches on the last Insert field; "moz" belongs only to the second
        ' teacher.
        Assert.Equal(1, ogt.TC_Say("moz"))
        Assert.Equal(1, ogt.BransaGoreBul(ds.ogretmenler, "Matematik"))
        Assert.Equal("Ayse Yilmaz", ds.ogretmenler.Rows(0)("adi_soyadi"))

        Dim kisi As New diger_kisilerTableAdapter
        kisi.Insert("k1", "Hasan Usta", #1/1/1970#, "5301112233", "Servis")
        kisi.Insert("k2", "Fatma Hanim", #1/1/1971#, "5302223344", "Kantin")
        Assert.Equal(1, kisi.GrubaGoreBul(ds.diger_kisiler, "Servis"))
        ' The new group name comes first and the old one second; the contact is then found only
        ' under the new name.
        kisi.GrupGuncelle("Servis Soforleri", "Servis")
        Assert.Equal(1, kisi.GrubaGoreBul(ds.diger_kisiler, "Servis Soforleri"))
        ' Deleting by group removes Kantin's contact and leaves one.
        kisi.GrubaGoreSil("Kantin")
        Assert.Equal(1, kisi.Fill(ds.diger_kisiler))
    End Sub

    <Fact>
    Public Sub SinifBransGrupSayVeSil()
        Dim sinif As New SiniflarTableAdapter, brans As New branslarTableAdapter, grup As New gruplarTableAdapter
        sinif.Insert("s1", "9-A")
        brans.Insert("b1", "Kimya")
        grup.Insert("g1", "Veliler")
        Assert.Equal({1, 1, 1}, {sinif.Sinif_Say("9-A"), brans.Brans_Say("Kimya"), grup.Grup_Say("Veliler")})
        ' The new name comes first and the id second; afterwards the old name counts 0.
        grup.GrupAdiGuncelle("Aile Birligi", "g1")
        Assert.Equal({0, 1}, {grup.Grup_Say("Veliler"), grup.Grup_Say("Aile Birligi")})
        sinif.Sinif_Sil("s1")
        brans.Brans_Sil("b1")
        grup.Sil("g1")
        Assert.Equal({0, 0, 0}, {sinif.Sinif_Say("9-A"), brans.Brans_Say("Kimya"), grup.Grup_Say("Aile Birligi")})
    End Sub

    <Fact>
    Public Sub GecmisVeEskiYoklamaSilme()
        Dim gecmis As New gonderim_gecmisiTableAdapter
        ' The arguments are id, date, time, group, message id and person count.
        gecmis.Insert("g1", Today, "10:15", "Velinin Cebine", "555", 3)
        gecmis.Insert("g2", Today, "10:16", "Velinin Cebine", "556", 1)
        gecmis.Sil("g1")
        ' COUNT(*) comes back as Long, hence 1L rather than 1.
        Assert.Equal(1L, Sorgula("SELECT COUNT(*) FROM gonderim_gecmisi"))
        gecmis.TumunuSil()
        Assert.Equal(0L, Sorgula("SELECT COUNT(*) FROM gonderim_gecmisi"))

        Dim eski As New yoklama_eskiTableAdapter
        eski.Insert("2023-2024", "101", "Ali Veli", "2", "1", "3")
        eski.Insert("2024-2025", "101", "Ali Veli", "4", "0", "4")
        ' Deleting matches both year and code, so the other year's row for the same student stays.
        eski.Sil("2023-2024", "101")
        Assert.Equal("2024-2025", Sorgula("SELECT eoy FROM yoklama_eski"))
    End Sub

    ' Form45 reads an old database through EskiVTDataSet from Tampon2\EskiVT.MDB.
    <Fact>
    Public Sub EskiVeritabaniOkunur()
        Dim klasor As String = Environment.CurrentDirectory
        ' The row is inserted before the copy, so the copied database contains it.
        Call New OgrencilerTableAdapter().Insert("7", "Eski Ogrenci", "8-C", Today, "", "", "", Today, "")
        IO.Directory.CreateDirectory(IO.Path.Combine(klasor, "Tampon2"))
        ' File.Copy without overwrite throws if EskiVT.MDB already exists in this directory.
        IO.File.Copy(IO.Path.Combine(klasor, "smsdata.MDB"), IO.Path.Combine(klasor, "Tampon2", "EskiVT.MDB"))
        Dim ds As New BeldaZa.EskiVTDataSet
        Assert.Equal(1, New BeldaZa.EskiVTDataSetTableAdapters.OgrencilerTableAdapter().Fill(ds.Ogrenciler))
        Assert.Equal("Eski Ogrenci", ds.Ogrenciler.Rows(0)("adi_soyadi"))
    End Sub

    ' Form1_Load's DAO path: a Windows-style path, the two ALTER COLUMN statements, and rows added as Form36 adds them.
    <Fact>
    Public Sub DaoYolu()
        ' The path is built with a backslash, as Form1_Load builds it, and opened through DAO
        ' rather than the table adapters.
        Dim vt As DAO.Database = New DAO.DBEngine().OpenDatabase(Environment.CurrentDirectory & "\smsdata.mdb", False, False, "MS Access;")
        ' Widening sinif_adi to TEXT(250) works on both tables, while a column that does not exist
        ' throws.
        vt.Execute("ALTER TABLE Siniflar ALTER COLUMN sinif_adi TEXT(250)")
        vt.Execute("ALTER TABLE Ogrenciler ALTER COLUMN sinif_adi TEXT(250)")
        Assert.ThrowsAny(Of Exception)(Sub() vt.Execute("ALTER TABLE Ogrenciler ALTER COLUMN yok_boyle TEXT(250)"))

        Dim rs As DAO.Recordset = vt.OpenRecordset("Ogrenciler")
        ' The field objects are taken before AddNew, and their values are set on the new record.
        Dim kod As DAO.Field = rs.Fields("ogrenci_kodu"), tarih As DAO.Field = rs.Fields("dogum_tarihi")
        rs.AddNew()
        kod.Value = "55"
        tarih.Value = Today.Date
        rs.Update(1)
        ' The DAO database is closed before the adapter reads the file back.
        vt.Close()

        Dim ds As New BeldaZa.smsdataDataSet
        Call New OgrencilerTableAdapter().NumarayaGoreBul(ds.Ogrenciler, "55")
        ' The date written through DAO reads back unchanged through the adapter.
        Assert.Equal(Today.Date, ds.Ogrenciler.Rows(0)("dogum_tarihi"))
    End Sub
End Class
