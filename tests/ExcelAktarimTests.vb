' The jobs that go through Excel and the local database only, on the workbooks of tests/Veri: the directory imports
' of Rehber Islemleri (Form7, Form8, Form11, Form12, Form16, Form17), the timetable imports of Form2 and the old
' absences of Form54 and Form55. The path goes into the box the form reads it from, as its file dialog leaves it.
Imports BeldaZa.smsdataDataSetTableAdapters

Public Class ExcelAktarimTests
    Inherits ProgramTesti

    Private Shared Function Veri(ByVal ad As String) As String
        Return IO.Path.GetFullPath(IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "..", "..", "..", "Veri", ad))
    End Function

    ' Lists the workbook (Button2) and saves the list (Button3), answering the confirmation with Yes; gives the messages.
    Private Shared Function ListeleKaydet(ByVal f As Form, ByVal dosya As String) As List(Of String)
        f.Show()
        Using d As New Diyalog
            CType(f.Controls.Find("TextBox1", True)(0), TextBox).Text = Veri(dosya)
            CType(f.Controls.Find("Button2", True)(0), Button).PerformClick()
            CType(f.Controls.Find("Button3", True)(0), Button).PerformClick()
            Return d.Mesajlar
        End Using
    End Function

    Private Shared Function Sayi(ByVal sql As String) As Integer
        Return CInt(Sorgula(sql))
    End Function

    ' Form7: the class is chosen in the form; a number already saved is refused and named.
    <Fact>
    Public Sub OgrencilerSinifBazinda()
        Call New SiniflarTableAdapter().Insert("s1", "9-A")
        Call New OgrencilerTableAdapter().Insert("102", "Ayse Kaya", "9-B", Today, "", "", "", Today, "")
        Dim m = ListeleKaydet(BeldaZa.My.MyProject.Forms.Form7, "ogrenci_sinif_9A.xlsx")
        Assert.StartsWith("Listelenen 4 Ogrenci 9-A Sinifina", m(0))
        Assert.StartsWith("3 Ogrenci Sisteme Basariyla Kaydedildi. Asagidaki", m(1))
        Assert.EndsWith("102 Ayşe KAYA", m(1))
        Assert.Equal(4, Sayi("SELECT COUNT(*) FROM Ogrenciler"))
        Assert.Equal("Mert DEMİR|9-A|5301000103|Osman DEMİR|BABASI|5321000103", Sorgula("SELECT adi_soyadi || '|' || sinif_adi || '|' || ogrenci_cep || '|' || veli_adi_soyadi || '|' || yakinlik || '|' || veli_cep FROM Ogrenciler WHERE ogrenci_kodu = '103'"))
        Assert.Equal(#11/30/2008#, CDate(Sorgula("SELECT dogum_tarihi FROM Ogrenciler WHERE ogrenci_kodu = '103'")))
        Assert.Equal(#9/9/1975#, CDate(Sorgula("SELECT veli_dogum_tarihi FROM Ogrenciler WHERE ogrenci_kodu = '103'")))
    End Sub

    ' Form8: the class is a column; classes not yet listed are added to the class list once.
    <Fact>
    Public Sub OgrencilerToplu()
        Call New SiniflarTableAdapter().Insert("s1", "9-A")
        Dim m = ListeleKaydet(BeldaZa.My.MyProject.Forms.Form8, "ogrenci_toplu.xlsx")
        Assert.Equal("14 Ogrenci Sisteme Basariyla Kaydedildi.!", m(1))
        Assert.Equal("6-A", Sorgula("SELECT sinif_adi FROM Ogrenciler WHERE ogrenci_kodu = '602'"))
        Assert.Equal(4, Sayi("SELECT COUNT(*) FROM Siniflar"))
        Assert.Equal(1, Sayi("SELECT COUNT(*) FROM Siniflar WHERE sinif_adi = '5-A'"))
    End Sub

    ' Form11: the branch is chosen in the form; a user name already saved is refused; each teacher gets its own code.
    <Fact>
    Public Sub OgretmenlerBransBazinda()
        Call New branslarTableAdapter().Insert("b1", "MATEMATİK")
        Call New ogretmenlerTableAdapter().Insert("o1", "Derya Gul", "FEN", Today, "", "10000000066")
        Dim m = ListeleKaydet(BeldaZa.My.MyProject.Forms.Form11, "ogretmen_brans_matematik.xlsx")
        Assert.EndsWith("Derya GÜL 10000000066", m(1))
        Assert.Equal("MATEMATİK|5331000001|10000000011", Sorgula("SELECT bransi || '|' || cep_telefonu || '|' || tc_kimlik_no FROM ogretmenler WHERE adi_soyadi = 'Hasan KARA'"))
        Assert.Equal(#4/12/1975#, CDate(Sorgula("SELECT dogum_tarihi FROM ogretmenler WHERE adi_soyadi = 'Hasan KARA'")))
        Assert.Equal(2, Sayi("SELECT COUNT(DISTINCT ogretmen_kodu) FROM ogretmenler"))
    End Sub

    ' Form12: the branch is a column; branches not yet listed are added once.
    <Fact>
    Public Sub OgretmenlerToplu()
        Dim m = ListeleKaydet(BeldaZa.My.MyProject.Forms.Form12, "ogretmen_toplu.xlsx")
        Assert.Equal("6 Ogretmen Sisteme Basariyla Kaydedildi.!", m(1))
        Assert.Equal(6, Sayi("SELECT COUNT(DISTINCT ogretmen_kodu) FROM ogretmenler"))
        Assert.Equal("FEN BİLİMLERİ", Sorgula("SELECT bransi FROM ogretmenler WHERE tc_kimlik_no = '10000000033'"))
        Assert.Equal(5, Sayi("SELECT COUNT(*) FROM branslar"))
    End Sub

    ' Form16: the group is chosen in the form.
    <Fact>
    Public Sub DigerKisilerGrupBazinda()
        Call New gruplarTableAdapter().Insert("g1", "OKUL AİLE BİRLİĞİ")
        Dim m = ListeleKaydet(BeldaZa.My.MyProject.Forms.Form16, "diger_grup_oab.xlsx")
        Assert.Equal("2 Kisi Sisteme Basariyla Kaydedildi.!", m(1))
        Assert.Equal("OKUL AİLE BİRLİĞİ|5341000002", Sorgula("SELECT grubu || '|' || cep_telefonu FROM diger_kisiler WHERE kisi_adi = 'Leyla ACAR'"))
        Assert.Equal(#3/5/1979#, CDate(Sorgula("SELECT dogum_tarihi FROM diger_kisiler WHERE kisi_adi = 'Leyla ACAR'")))
    End Sub

    ' Form17: the group is a column; groups not yet listed are added once.
    <Fact>
    Public Sub DigerKisilerToplu()
        Dim m = ListeleKaydet(BeldaZa.My.MyProject.Forms.Form17, "diger_toplu.xlsx")
        Assert.Equal("4 Kisi Sisteme Basariyla Kaydedildi.!", m(1))
        Assert.Equal("SERVİS ŞOFÖRLERİ", Sorgula("SELECT grubu FROM diger_kisiler WHERE kisi_adi = 'Rıza BULUT'"))
        Assert.Equal(2, Sayi("SELECT COUNT(*) FROM gruplar"))
    End Sub

    ' Form2: each timetable passes its header check and is copied under Guncel\ with the name the other forms open.
    <Fact>
    Public Sub DersProgramlariIceAktarilir()
        Dim f = BeldaZa.My.MyProject.Forms.Form2
        f.Show()
        Using d As New Diyalog
            f.TextBox8.Text = Veri("ogretmen_carsaf.xlsx")
            f.Button7.PerformClick()
            f.TextBox10.Text = Veri("sinif_carsaf_ortaogretim.xlsx")
            f.Button5.PerformClick()
            f.TextBox11.Text = Veri("sinif_carsaf_ilkogretim.xlsx")
            f.Button9.PerformClick()
            Assert.Equal({"Ogretmen Ders Programi Basariyla Ice Aktarildi.!", "Program Basariyla Ice Aktarildi.!", "Program Basariyla Ice Aktarildi.!"}, d.Mesajlar)
        End Using
        Assert.Equal(IO.File.ReadAllBytes(Veri("ogretmen_carsaf.xlsx")), IO.File.ReadAllBytes(IO.Path.Combine(Klasor, "Guncel", "guncel.xlsx")))
        Assert.Equal(IO.File.ReadAllBytes(Veri("sinif_carsaf_ortaogretim.xlsx")), IO.File.ReadAllBytes(IO.Path.Combine(Klasor, "Guncel", "guncel_ort.xlsx")))
        Assert.Equal(IO.File.ReadAllBytes(Veri("sinif_carsaf_ilkogretim.xlsx")), IO.File.ReadAllBytes(IO.Path.Combine(Klasor, "Guncel", "guncel_ilk.xlsx")))
    End Sub

    ' Form2: a class timetable given as the teachers' one (and the other way round) is refused and nothing is copied.
    <Fact>
    Public Sub YanlisBaslikliProgramReddedilir()
        Dim f = BeldaZa.My.MyProject.Forms.Form2
        f.Show()
        Using d As New Diyalog
            f.TextBox8.Text = Veri("sinif_carsaf_ortaogretim.xlsx")
            f.Button7.PerformClick()
            Assert.StartsWith("Secmis Oldugunuz Excel Dosyasi Hatali. Lutfen Nordazo Programindan Almis Oldugunuz (Ogretmene Gore", d.SonMesaj)
            f.TextBox10.Text = Veri("ogretmen_carsaf.xlsx")
            f.Button5.PerformClick()
            Assert.StartsWith("Secmis Oldugunuz Excel Dosyasi Hatali. Lutfen Nordazo Programindan Almis Oldugunuz (Sinifa Gore", d.SonMesaj)
        End Using
        Assert.False(IO.File.Exists(IO.Path.Combine(Klasor, "Guncel", "guncel.xlsx")))
        Assert.False(IO.File.Exists(IO.Path.Combine(Klasor, "Guncel", "guncel_ort.xlsx")))
    End Sub

    ' Form54: blocks of two (term I only) and three rows (both terms) give the year's totals; saving replaces the
    ' student's earlier rows for that year.
    <Fact>
    Public Sub EskiYoklamalarLise()
        Dim f = BeldaZa.My.MyProject.Forms.Form54
        f.Show()
        Call New yoklama_eskiTableAdapter().Insert(f.ComboBox1.Text, "103", "Mert DEMİR", "1", "1", "2")
        Using d As New Diyalog
            f.TextBox1.Text = Veri("eokul_lise_devamsizlik_1donem.xls")
            f.Button2.PerformClick()
            Assert.Equal(7.5D, f.DataGridView1.Rows(2).Cells(4).Value)
            f.TextBox1.Text = Veri("eokul_lise_devamsizlik.xls")
            f.Button2.PerformClick()
            Assert.Equal(8, f.DataGridView1.Rows.Count)
            f.Button3.PerformClick()
            Assert.Equal("Ogrencilerinizin Devamsizlik Bilgileri Sisteme Basariyla Islendi.", d.SonMesaj)
        End Using
        Assert.Equal(8, Sayi("SELECT COUNT(*) FROM yoklama_eski"))
        Assert.Equal(String.Join("|", f.ComboBox1.Text, "Mert DEMİR", 7.5D, 4D, 11.5D), Sorgula("SELECT eoy || '|' || adi_soyadi || '|' || ozursuz || '|' || ozurlu || '|' || toplam FROM yoklama_eski WHERE ogrenci_no = '103'"))
    End Sub

    ' Form55: one row per student, unexcused from column J and excused from column M.
    <Fact>
    Public Sub EskiYoklamalarOrtaokul()
        Dim f = BeldaZa.My.MyProject.Forms.Form55
        f.Show()
        Using d As New Diyalog
            f.TextBox1.Text = Veri("eokul_ortaokul_devamsizlik.xls")
            f.Button2.PerformClick()
            f.Button3.PerformClick()
            Assert.Equal("Ogrencilerinizin Devamsizlik Bilgileri Sisteme Basariyla Islendi.", d.SonMesaj)
        End Using
        Assert.Equal(6, Sayi("SELECT COUNT(*) FROM yoklama_eski"))
        Assert.Equal(String.Join("|", "Naz ERDOĞAN", 7D, 3D, 10D), Sorgula("SELECT adi_soyadi || '|' || ozursuz || '|' || ozurlu || '|' || toplam FROM yoklama_eski WHERE ogrenci_no = '602'"))
    End Sub
End Class
