' Form62 (absence summary of the online attendance service, web3): from the main window it asks for the subscription
' (tikla1) and stops at BITTI; the other tests start behind it, with the year's online students in DataGridView3 as
' the login step puts them there, and run the form's own handlers: the summary (tikla6), the detail in Form63
' (tikla7), the Excel export and the parent SMS.
Imports BeldaZa.smsdataDataSetTableAdapters

Public Class DevamsizlikOzetiTests
    Inherits ProgramTesti

    Private Function Ozet(Optional ByVal sifre As String = "yoklama1001", Optional ByVal kurum As String = "1001", Optional ByVal kullanici As String = "ornekokul") As BeldaZa.Form62
        OnlineHesapKaydet(kurum, kullanici, sifre)
        Dim f = BeldaZa.My.MyProject.Forms.Form62
        BittiSonrasiAc(f, "Form62_Shown")
        For Each o In Ogrenciler(kurum, f.ComboBox1.Text)
            f.DataGridView3.Rows.Add(False, o("ogrenci_id"), o("numara"), o("adi_soyadi"), o("sinif"))
        Next
        f.Label4.Text = f.DataGridView3.Rows.Count
        Return f
    End Function

    Private Shared Sub Sec(ByVal f As BeldaZa.Form62, ByVal ParamArray nolar() As String)
        For Each r As DataGridViewRow In f.DataGridView3.Rows
            r.Cells(0).Value = nolar.Contains(CStr(r.Cells(2).Value))
        Next
    End Sub

    ' From the main window: no account saved ("-"), a wrong password (YOK) and a valid account (BITTI) each stop the form.
    <Fact>
    Public Sub AcilistaHesapVeAbonelikDurumu()
        Dim ana = BeldaZa.My.MyProject.Forms.Form1
        Using d As New Diyalog
            ' Left open: the form closes itself.
            d.Acilinca(Of BeldaZa.Form62)(Sub(f) f.Tag = Nothing)
            Tikla(ana.Label20)
            Assert.Equal(1, d.Mesajlar.Count)
            Assert.StartsWith("Henuz Online Sistem Kullanici Bilgilerinizi Programa Tanitmamissiniz", d.SonMesaj)
            OnlineHesapKaydet("1001", "ornekokul", "yanlis")
            Tikla(ana.Label20)
            Assert.StartsWith("Kullanici Adi ve Sifre Bilgileriniz Hatali", d.SonMesaj)
            OnlineHesapKaydet("1001", "ornekokul", "yoklama1001")
            Tikla(ana.Label20)
            Assert.StartsWith("Online Yoklama Kullanimi Lisans Sureniz Dolmustur", d.SonMesaj)
            OnlineHesapKaydet("9999", "ornekokul", "yoklama1001")
            Tikla(ana.Label20)
            Assert.StartsWith("Online Sisteme Ait Egitim-Ogretim Yillari Alinmaya Calisirken Hata Olustu", d.SonMesaj)
            Assert.Equal(4, d.Mesajlar.Count)
        End Using
    End Sub

    ' The answers Button1 branches on before any summary: no student chosen, a wrong account on the page (HATA); an
    ' empty list has nothing to export.
    <Fact>
    Public Sub OzetCevaplari()
        Dim f = Ozet("yoklama1003", "1003", "yeniokul")
        Using d As New Diyalog
            f.Button1.PerformClick()
            Assert.Equal("Incelemek Amaciyla Hicbir Ogrenci Secilmemis", d.SonMesaj)
            Tikla(f.Label6)
            Assert.Equal("Listede Hicbir Ogrenci Yoktur.", d.SonMesaj)
        End Using
        f.Dispose()
        f = Ozet("yanlis", "1003", "yeniokul")
        Using d As New Diyalog
            Sec(f, "101")
            f.Button1.PerformClick()
            Assert.Equal("Yoklama Bilgileriniz Alinirken Hata Olustu.", d.SonMesaj)
        End Using
    End Sub
    ' The student's old totals as the service keeps them: excused and unexcused days, validity date.
    Private Shared Function Eski(ByVal no As String) As Object()
        Dim r = Satirlar("yoklama_eski_toplam").Single(Function(x) x("kurum_id") = "1003" AndAlso x("eoy") = "2026-2027" AndAlso x("ogrenci_no") = no)
        Return {CDec(r("ozurlu")) / 100, CDec(r("ozursuz")) / 100, r("tarih")}
    End Function

    ' The web6 page signed in as the third institution, as Form50 and Form57 sign in before their subscription question.
    Private Shared Sub Web6(ByVal tarayici As WebBrowser, ByVal bekle As Action)
        tarayici.Navigate(BeldaZa.My.MyProject.Forms.Form1.web6)
        bekle()
        tarayici.Document.GetElementById("kurum_id").InnerText = "1003"
        tarayici.Document.GetElementById("kullanici_adi").InnerText = "yeniokul"
        tarayici.Document.GetElementById("sifresi").InnerText = "yoklama1003"
    End Sub

    ' Attendance of class 1-A taken in Form57 over Form50 (both behind their checks, as YoklamaOrtam opens them for the
    ' first institution): per student row, in number order, how many times its status is double-clicked.
    Private Shared Sub YoklamaAl(ByVal tarih As Date, ByVal ders As Integer, ByVal ParamArray kez() As Integer)
        Dim pano = BeldaZa.My.MyProject.Forms.Form50
        Yuklu(pano)
        pano.kurumid = "1003" : pano.kullaniciadi = "yeniokul" : pano.sifre = "yoklama1003"
        Web6(pano.WebBrowser1, Sub() pano.BEKLE())
        pano.ComboBox1.Items.AddRange(New Object() {"2025-2026", "2026-2027"})
        pano.ComboBox1.SelectedIndex = 1
        pano.DateTimePicker1.Value = tarih
        pano.puantaj_hazirla()
        Dim f = BeldaZa.My.MyProject.Forms.Form57
        Yuklu(f)
        Web6(f.WebBrowser1, Sub() f.BEKLE())
        f.ComboBox3.Items.Add("1-A")
        For i = 1 To pano.DataGridView2.Columns.Count - 2
            f.ComboBox2.Items.Add(i)
        Next
        f.ComboBox3.Text = "1-A"
        f.ComboBox2.SelectedItem = ders
        Tikla(f.Button7)
        For i = 0 To kez.Length - 1
            Degistir(f, i, kez(i))
        Next
        Using d As New Diyalog
            Tikla(f.Button1)
            Assert.StartsWith("Yoklama Bilgileriniz Sisteme Basariyla Islendi.", d.SonMesaj)
        End Using
        f.Dispose()
        pano.Dispose()
    End Sub

    ' Behind BITTI, on the third institution and on what was put in through the program: before any lesson hours the
    ' service answers YOK2; then lesson hours saved in Form49 (single shift, the afternoon half from lesson 4), the old
    ' totals of an e-Okul report sent by Form64 as of 30.11.2026, absences taken in Form57. The summary adds the report's
    ' totals to the half days of the lessons recorded after that date; the detail (Form63) lists those lessons; the list
    ' goes to Excel and to the parents by SMS.
    <Fact>
    Public Sub OzetDetayExcelVeVeliSms()
        Dim f = Ozet("yoklama1003", "1003", "yeniokul")
        Using d As New Diyalog
            Sec(f, "102")
            f.Button1.PerformClick()
            Assert.StartsWith("Okulunuza Ait Ders Saati Bilgilerini Henuz Online Sisteme Girmemissiniz.", d.SonMesaj)
        End Using
        f.Dispose()

        SaveSetting("MyCol", "Datas", "Sis2", "H")
        Dim ana = BeldaZa.My.MyProject.Forms.Form1
        ana.Show()
        Using d As New Diyalog
            d.Acilinca(Of BeldaZa.Form49)(Sub(s) Hazirken(s.ExcelBekle, Sub()
                                              Dim saatler = {"08:30", "09:20", "10:10", "13:00", "13:50", "14:40", "00:00"}
                                              For i = 0 To saatler.Length - 1
                                                  CType(s.Controls.Find("DateTimePicker" & (i + 1), True)(0), DateTimePicker).Text = saatler(i)
                                              Next
                                              s.RadioButton1.Checked = True
                                              s.NumericUpDown1.Value = 1
                                              s.NumericUpDown2.Value = 4
                                              Tikla(s.Button2)
                                              s.Close()
                                          End Sub))
            MenudenAc(ana.Label18)
            Assert.Equal("Ders Saatleri Kayit Isleminiz Basariyla Gerceklestirildi.", d.SonMesaj)
        End Using
        Dim mesajlar As List(Of String) = Nothing
        EskiAktar(Of BeldaZa.Form64)("Button3", "eokul_lise_toplamlar.xlsx", #11/30/2026#, mesajlar)
        ' Can: excused in lesson 1 on 30.11 (in the report), in a morning lesson on 01.12 and an afternoon one on 02.12;
        ' Ece: late on 01.12, unexcused in both halves of 02.12.
        YoklamaAl(#11/30/2026#, 1, 0, 2, 0)
        YoklamaAl(#12/1/2026#, 1, 0, 2, 3)
        YoklamaAl(#12/2/2026#, 1, 0, 0, 1)
        YoklamaAl(#12/2/2026#, 4, 0, 2, 1)

        SmsHesabi()
        Call New OgrencilerTableAdapter().Insert("102", "Can Yildiz", "1-A", Today, "", "Veli Yildiz", "Babasi", Today, "5321000102")
        Call New OgrencilerTableAdapter().Insert("103", "Ece Kurt", "1-A", Today, "", "Veli Kurt", "Annesi", Today, "5321000103")
        f = Ozet("yoklama1003", "1003", "yeniokul")
        Sec(f, "102", "103")
        Using d As New Diyalog
            f.Button1.PerformClick()
            Assert.Empty(d.Mesajlar)
        End Using
        Dim can = Eski("102"), ece = Eski("103")
        Dim satir = Function(no As String) f.DataGridView1.Rows.Cast(Of DataGridViewRow).Single(Function(r) CStr(r.Cells(2).Value) = no)
        Dim gunler = Function(no As String) Enumerable.Range(5, 6).Select(Function(i) CDec(satir(no).Cells(i).Value)).ToArray()
        Assert.Equal({1 + can(0), can(1), 0D, 1 + can(0) + can(1), can(0), can(1)}, gunler("102"))
        Assert.Equal({ece(0), 1 + ece(1), 1D, ece(0) + 1 + ece(1), ece(0), ece(1)}, gunler("103"))
        Assert.Equal({"30.11.2026", "30.11.2026"}, {CStr(satir("102").Cells(11).Value), CStr(satir("103").Cells(11).Value)})

        Dim detay As String() = Nothing
        Dim baslik As String = ""
        Using d As New Diyalog
            d.Acilinca(Of BeldaZa.Form63)(Sub(g)
                                              detay = g.DataGridView1.Rows.Cast(Of DataGridViewRow).Select(Function(r) String.Join("|", Enumerable.Range(0, g.DataGridView1.ColumnCount).Select(Function(i) CStr(r.Cells(i).Value)))).ToArray()
                                              baslik = g.Label11.Text
                                              g.Close()
                                          End Sub)
            f.DataGridView1.CurrentCell = satir("103").Cells(2)
            Calistir(f, "DataGridView1_CellDoubleClick", f.DataGridView1, New DataGridViewCellEventArgs(2, satir("103").Index))
        End Using
        Assert.Equal({"01.12.2026|GEC|||||", "02.12.2026|OZURSUZ|||OZURSUZ||"}, detay)
        Assert.StartsWith("30.11.2026 Tarihi ve Oncesi", baslik)

        Dim kitap As String = ""
        Using d As New Diyalog
            Tikla(f.Label6)
            kitap = d.SonMesaj.Split({vbCrLf}, StringSplitOptions.None)(1)
        End Using
        Dim xl As Object = CreateObject("Excel.Application")
        xl.Workbooks.Open(kitap)
        Assert.Equal("NO", CStr(xl.Cells(3, 1).Value))
        Assert.Equal({"102", "103"}, {CStr(xl.Cells(4, 1).Value), CStr(xl.Cells(5, 1).Value)})
        Assert.Equal(CDec(satir("103").Cells(8).Value), CDec(xl.Cells(5, 7).Value))
        xl.Quit()

        Using d As New Diyalog
            f.Button3.PerformClick()
            f.Button6.PerformClick()
            Assert.Equal("2", f.Label12.Text)
            f.Button7.PerformClick()
            Assert.StartsWith("BASARILI : MESAJ(LAR)INIZ BASARIYLA GONDERILDI!", d.SonMesaj)
        End Using
        Dim giden = Gelenler(SonMesajId())
        Assert.Equal(2, giden.Length)
        Assert.StartsWith("5321000102|ORNEKOKUL|Degerli velimiz, ", giden(0))
        Assert.Contains("Can Yildiz", giden(0))
        Assert.Contains(" TOPLAM:" & CStr(satir("102").Cells(8).Value) & " gun", giden(0))
        Assert.StartsWith("5321000103|ORNEKOKUL|", giden(1))
    End Sub
End Class
