' Form47 (student sync with the online attendance service, web3). From the main window the form asks for the
' subscription (tikla1) and stops at BITTI; the other tests start behind it: the form is shown without its Shown
' step, eoy_getir fetches the years and the student limit, and the online list the login step would have put in
' DataGridView3 is taken from the stand-in's state (OgrenciServisi.Satirlar), then the form's own buttons run.
Imports BeldaZa.smsdataDataSetTableAdapters

' The students the stand-in service keeps, and the account and login steps the tests share.
Public Module OgrenciServisi
    Public Function Ogrenciler(ByVal kurum As String, ByVal eoy As String) As List(Of Dictionary(Of String, String))
        Return Satirlar("yoklama_ogrenci").Where(Function(r) r("kurum_id") = kurum AndAlso r("eoy") = eoy).ToList()
    End Function

    Public Sub OnlineHesapKaydet(ByVal kurum As String, ByVal kullanici As String, ByVal sifre As String)
        Dim y As New yoklama_bilgiTableAdapter
        y.TumunuSil()
        y.Insert(kurum, "Okul " & kurum, kullanici, sifre)
    End Sub

    ' Shows the form without its Shown handler (the step that asks for the subscription) and runs its year step.
    Public Sub BittiSonrasiAc(ByVal f As Form, ByVal shown As String)
        RemoveHandler f.Shown, CType([Delegate].CreateDelegate(GetType(EventHandler), f, shown), EventHandler)
        f.Show()
        CallByName(f, "eoy_getir", CallType.Method)
    End Sub
End Module

Public Class OgrenciSenkronTests
    Inherits ProgramTesti

    Private Const Yil As String = "2026-2027"

    ' Behind BITTI with the online list of the year (the current one unless given) in DataGridView3, as ogrenci_getir
    ' fills it.
    Private Function Senkron(Optional ByVal sifre As String = "yoklama1001", Optional ByVal kurum As String = "1001", Optional ByVal kullanici As String = "ornekokul", Optional ByVal yil As String = Nothing) As BeldaZa.Form47
        OnlineHesapKaydet(kurum, kullanici, sifre)
        Dim f = BeldaZa.My.MyProject.Forms.Form47
        BittiSonrasiAc(f, "Form47_Shown")
        If yil IsNot Nothing Then f.ComboBox1.SelectedItem = yil
        For Each o In Ogrenciler(kurum, f.ComboBox1.Text)
            f.DataGridView3.Rows.Add(o("ogrenci_id"), o("numara"), o("adi_soyadi"), o("sinif"), o("kullanici_adi"), o("sifre"))
            f.kadi_bul_yaz(o("numara"), o("kullanici_adi"))
        Next
        f.Label9.Text = f.DataGridView3.Rows.Count
        Return f
    End Function

    Private Shared Sub OgrenciEkle(ByVal no As String, ByVal ad As String, ByVal sinif As String, Optional ByVal veliCep As String = "")
        Call New OgrencilerTableAdapter().Insert(no, ad, sinif, Today, "", "Veli " & ad, "Annesi", Today, veliCep)
    End Sub

    Private Shared Sub Sec(ByVal f As BeldaZa.Form47, ByVal ParamArray nolar() As String)
        For Each r As DataGridViewRow In f.DataGridView1.Rows
            r.Cells(0).Value = nolar.Contains(CStr(r.Cells(1).Value))
        Next
    End Sub

    ' From the main window: no account saved ("-"), a wrong password (YOK) and a valid account (BITTI) each stop the form.
    <Fact>
    Public Sub AcilistaHesapVeAbonelikDurumu()
        Dim ana = BeldaZa.My.MyProject.Forms.Form1
        Using d As New Diyalog
            ' Left open: the form closes itself.
            d.Acilinca(Of BeldaZa.Form47)(Sub(f) f.Tag = Nothing)
            Tikla(ana.Label16)
            Assert.Equal(1, d.Mesajlar.Count)
            Assert.StartsWith("Henuz Online Sistem Kullanici Bilgilerinizi Programa Tanitmamissiniz", d.Mesajlar(0))
            OnlineHesapKaydet("1001", "ornekokul", "yanlis")
            Tikla(ana.Label16)
            Assert.StartsWith("Kullanici Adi ve Sifre Bilgileriniz Hatali", d.SonMesaj)
            OnlineHesapKaydet("1001", "ornekokul", "yoklama1001")
            Tikla(ana.Label16)
            Assert.StartsWith("Online Yoklama Kullanimi Lisans Sureniz Dolmustur", d.SonMesaj)
            ' An institution the service does not know: no years (HATA), and the form stops there.
            OnlineHesapKaydet("9999", "ornekokul", "yoklama1001")
            Tikla(ana.Label16)
            Assert.StartsWith("Online Sisteme Ait Egitim-Ogretim Yillari Alinmaya Calisirken Hata Olustu", d.SonMesaj)
            Assert.Equal(4, d.Mesajlar.Count)
        End Using
    End Sub

    <Fact>
    Public Sub YillarVeSinir()
        Dim f = Senkron()
        Assert.Equal({"2025-2026", "2026-2027"}, f.ComboBox1.Items.Cast(Of String))
        Assert.Equal(Yil, f.ComboBox1.Text)
        Assert.Equal("10", f.Label8.Text)
    End Sub

    ' On the third institution's past year (2025-2026): new students are added with their user names; then a student
    ' already online gets the new class, and a user name another student of the year already has is refused and named.
    <Fact>
    Public Sub SeciliOgrencileriAktarir()
        Const Gecen As String = "2025-2026"
        OgrenciEkle("301", "Zeynep Sahin", "6-A")
        OgrenciEkle("302", "Mert Can", "6-A")
        Dim f = Senkron("yoklama1003", "1003", "yeniokul", Gecen)
        Using d As New Diyalog
            Sec(f, "301", "302")
            f.Button1.PerformClick()
            Assert.StartsWith("Online Sisteme Aktarmak Istediginiz Ogrenciler Arasinda Kullanici Adi Olmayan", d.SonMesaj)
            f.Button3.PerformClick()
            f.Button1.PerformClick()
            Assert.Contains(d.Mesajlar, Function(m) m.Contains(Gecen & " EGITIM OGRETIM YILI") AndAlso m.Contains("YENI KAYIT : 2" & vbCr & "GUNCELLENECEK KAYIT : 0"))
            Assert.Equal("Isleminiz Basariyla Tamamlandi.", d.SonMesaj)
        End Using
        Dim online = Ogrenciler("1003", Gecen)
        Assert.Equal({"301|Zeynep Sahin|6-A", "302|Mert Can|6-A"}, online.Select(Function(o) o("numara") & "|" & o("adi_soyadi") & "|" & o("sinif")).OrderBy(Function(s) s))
        Assert.All(online, Sub(o) Assert.Matches("^[a-z]+[0-9]*$", o("kullanici_adi")))

        Sorgula("UPDATE Ogrenciler SET sinif_adi = '6-B' WHERE ogrenci_kodu = '301'")
        OgrenciEkle("303", "Ali Veli", "6-A")
        f = Senkron("yoklama1003", "1003", "yeniokul", Gecen)
        Using d As New Diyalog
            Sec(f, "301", "303")
            f.DataGridView1.Rows.Cast(Of DataGridViewRow).First(Function(r) CStr(r.Cells(1).Value) = "303").Cells(4).Value = online.First(Function(o) o("numara") = "302")("kullanici_adi")
            f.Button1.PerformClick()
            Assert.Contains(d.Mesajlar, Function(m) m.Contains("YENI KAYIT : 1" & vbCr & "GUNCELLENECEK KAYIT : 1"))
            Assert.StartsWith("Isleminiz Basariyla Tamamlandi. Ancak", d.SonMesaj)
            Assert.EndsWith("Ali Veli", d.SonMesaj)
        End Using
        online = Ogrenciler("1003", Gecen)
        Assert.Equal("6-B", online.Single(Function(o) o("numara") = "301")("sinif"))
        Assert.DoesNotContain(online, Function(o) o("numara") = "303")
    End Sub

    ' The limit counts the year's online students and the new ones; nothing is sent when it would be passed.
    <Fact>
    Public Sub OgrenciSiniriAsilmaz()
        For i = 1 To 8
            OgrenciEkle(CStr(400 + i), "Ogrenci " & i, "7-A")
        Next
        Dim f = Senkron()
        Dim once = Ogrenciler("1001", Yil).Count
        Using d As New Diyalog
            f.Button5.PerformClick()
            f.Button3.PerformClick()
            f.Button1.PerformClick()
            Assert.StartsWith("OGRENCI SINIRINIZ : 10" & vbCr & "KAYITLI OGRENCI SAYINIZ : " & once & vbCr & "YENI KAYDEDILECEK OGRENCI SAYISI : 8", d.SonMesaj)
        End Using
        Assert.Equal(once, Ogrenciler("1001", Yil).Count)
    End Sub

    ' On the second institution: two students pushed, one deleted, then all of the year.
    <Fact>
    Public Sub OgrenciVeYilinTumOgrencileriSilinir()
        OgrenciEkle("801", "Can Ak", "9-A")
        OgrenciEkle("802", "Ece Su", "9-A")
        Dim f = Senkron("yoklama1002", "1002", "denemelise")
        Using d As New Diyalog
            f.DataGridView1.Rows(0).Cells(4).Value = "canak801"
            f.DataGridView1.Rows(1).Cells(4).Value = "ecesu802"
            f.Button5.PerformClick()
            f.Button1.PerformClick()
        End Using
        Assert.Equal(2, Ogrenciler("1002", Yil).Count)

        f = Senkron("yoklama1002", "1002", "denemelise")
        Dim silinecek = CStr(f.DataGridView3.Rows(0).Cells(0).Value)
        Using d As New Diyalog
            f.DataGridView3.CurrentCell = f.DataGridView3.Rows(0).Cells(1)
            f.Button7.PerformClick()
            Assert.Equal("Ogrenciniz ve Ogrencinize Ait Tum Yoklama Bilgileri, Online Sistemden Basariyla Silindi.", d.SonMesaj)
        End Using
        Assert.Equal({"802"}, Ogrenciler("1002", Yil).Select(Function(o) o("numara")))

        f = Senkron("yoklama1002", "1002", "denemelise")
        Using d As New Diyalog
            f.Button2.PerformClick()
            Assert.Equal("Tum Ogrencileriniz ve Bu Ogrencilere Ait Yoklama Bilgileri Online Sistemden Basariyla Silindi.", d.SonMesaj)
        End Using
        Assert.Empty(Ogrenciler("1002", Yil))
    End Sub

    ' The page's actions check the account the page carries: a wrong password gives HATA and changes nothing.
    <Fact>
    Public Sub YanlisHesaplaIslemHataVerir()
        Dim f = Senkron("yanlis")
        Dim once = Ogrenciler("1001", Yil).Count
        Using d As New Diyalog
            f.DataGridView3.CurrentCell = f.DataGridView3.Rows(0).Cells(1)
            f.Button7.PerformClick()
            Assert.StartsWith("Online Sistemeden Ogrenci Silme Esnasinda, Sistemden Kaynakli Bir Sorun Olustu", d.SonMesaj)
        End Using
        Assert.Equal(once, Ogrenciler("1001", Yil).Count)
    End Sub
    ' Behind BITTI: the parent's password becomes the user name, and the parent is told by SMS through the gateway.
    <Fact>
    Public Sub SifreSifirlanirVeliyeSmsGider()
        SmsHesabi()
        OgrenciEkle("103", "Elif Kaya", "5-A", "5321000103")
        Dim f = Senkron()
        Dim satir = f.DataGridView3.Rows.Cast(Of DataGridViewRow).First(Function(r) CStr(r.Cells(1).Value) = "103")
        Using d As New Diyalog
            f.DataGridView3.CurrentCell = satir.Cells(1)
            f.Button9.PerformClick()
            Assert.StartsWith("BASARILI : SMS MESAJINIZ BASARIYLA GONDERILDI!", d.SonMesaj)
        End Using
        Assert.Equal("elifkaya", Ogrenciler("1001", Yil).Single(Function(o) o("numara") = "103")("sifre"))
        Assert.Equal("Velinin Cebine|" & SonMesajId() & "|1", SonGecmis())
        Assert.Equal({"5321000103|ORNEKOKUL|Sayin Veli Elif Kaya. Ogrenciniz Elif Kaya Icin E-Yoklama Sifresi Sifirlanmistir. Kullanici Adiniz:elifkaya Yeni Sifreniz:elifkaya Olarak Guncellenmistir."},
                     Gelenler(SonMesajId()))
    End Sub

    ' Behind BITTI: Button8 lists the online students in Form61 with their login texts; the parents with a phone in the
    ' program get both texts (a student without one is named and skipped).
    <Fact>
    Public Sub GirisBilgileriVelilereGider()
        SmsHesabi()
        OgrenciEkle("102", "Mehmet Demir", "5-A")
        OgrenciEkle("103", "Elif Kaya", "5-A", "5321000103")
        Dim f = Senkron()
        Dim elif = Ogrenciler("1001", Yil).Single(Function(o) o("numara") = "103")
        Dim ilkId As String = ""
        Using d As New Diyalog
            d.Acilinca(Of BeldaZa.Form61)(Sub(f61)
                                              Assert.Equal(f.DataGridView3.Rows.Count, f61.DataGridView1.Rows.Count)
                                              f61.Button1.PerformClick()
                                              f61.Button5.PerformClick()
                                              f61.Close()
                                          End Sub)
            f.Button8.PerformClick()
            Assert.Contains(d.Mesajlar, Function(m) m.Contains("Telefon Numaralari Yoktur") AndAlso m.Contains("Mehmet Demir"))
            Assert.StartsWith("CEP TELEFONU UYGULAMASI ADRESLERI MESAJLARINIZ BASARIYLA GONDERILDI!", d.SonMesaj)
            ilkId = d.Mesajlar.First(Function(m) m.StartsWith("KULLANICI ADI / SIFRE")).Split({"SMS SORGULAMA NO : "}, StringSplitOptions.None)(1).Split(CChar(vbCr))(0)
        End Using
        Assert.Equal({"5321000103|ORNEKOKUL|Nordazo e-yoklama sistemine online-yoklama.example/giris.php baglantisindan veya cep telefonu uygulamasindan girerek ogrencinize ait bilgilere ulasabilirsiniz. (Kullanici Adiniz:elifkaya Sifreniz:" & elif("sifre") & ")"},
                     Gelenler(ilkId))
        Assert.Single(Gelenler(SonMesajId()))
        Assert.StartsWith("5321000103|ORNEKOKUL|Android Uygulamasi: ", Gelenler(SonMesajId())(0))
        Assert.Equal(2L, Sorgula("SELECT COUNT(*) FROM gonderim_gecmisi WHERE gonderim_grubu = 'Velinin Cebine'"))
    End Sub
End Class
