''' <summary>
''' E-Okuldan Ogrenci Alma (Liseler Icin): the high-school sibling of Form36. It drives the e-Okul site through the
''' hidden WebBrowser1 as a chain of buttons. Load shows the sign-in page; Button1 signs in with the typed security
''' code and opens the high-school daily absence page (module mdlOOK, then the "Günlük Devamsızlık Girişi" link),
''' whose class list fills DataGridView3. Button3 lists the checked classes' students into DataGridView1, Button7 adds
''' their parents, Button6 marks numbers already in the database and Button8 saves the unmarked rows.
''' </summary>
Public Class Form35

    ''' <summary>The e-Okul user name and password (kullanici_bilgileri), set before the form loads.</summary>
    Public Kadi As String
    Public Sifre As String
    ''' <summary>Set by Button7, reset by Button3; Button8 asks differently without parent data.</summary>
    Public VeliBilgileriAlindimi As Boolean
    ''' <summary>Set by Button6, reset by Button3; Button8 saves only after the check.</summary>
    Public KontrolYapildimi As Boolean

    Dim SecAnaRenk As Color = Color.FromArgb(28, 113, 170)
    Dim SecAltRenk As Color = Color.FromArgb(140, 198, 236)
    ''' <summary>Marks a row whose number is already in the database; Button8 skips such rows.</summary>
    Dim Uyari As Color = Color.FromArgb(243, 105, 113)
    ''' <summary>The ids of the high-school absence page's class list and student table.</summary>
    Const SinifListesi As String = "Us_SinifSube1_ddlSinifSube"
    Const OgrenciListesi As String = "dgListem"
    Const Bekleniyor As String = "BAGLANTI KURULUYOR" & vbCr & "LUTFEN BEKLEYINIZ..."

    ''' <summary>Pumps messages until WebBrowser1's DocumentCompleted handler has seen the awaited page.</summary>
    Public Function BEKLE()
        WebBrowser1.Tag = "Loading"
        Do
            Application.DoEvents()
        Loop Until WebBrowser1.Tag Is "Loaded"
        WebBrowser1.Tag = ""
        Return 1
    End Function

    Private Sub WebBrowser1_DocumentCompleted(sender As Object, e As WebBrowserDocumentCompletedEventArgs) Handles WebBrowser1.DocumentCompleted
        If WebBrowser1.Tag Is "Loading" Then WebBrowser1.Tag = "Loaded"
        Application.DoEvents()
    End Sub

    ''' <summary>Clicks an element of the page and waits for the page it opens.</summary>
    Private Sub Tikla(element As HtmlElement)
        element.InvokeMember("click")
        BEKLE()
    End Sub

    ''' <summary>
    ''' Opens the sign-in page, shows its security-code image in WebBrowser2 and fills in the user name and password,
    ''' so the user only types the code.
    ''' </summary>
    Public Function EOkulAc()
        WebBrowser1.Navigate("https://e-okul.meb.gov.tr/logineokul.aspx")
        BEKLE()
        WebBrowser2.Navigate(WebBrowser1.Document.GetElementById("image1").GetAttribute("src"))
        WebBrowser1.Document.GetElementById("txtKullaniciAd").SetAttribute("value", Kadi)
        WebBrowser1.Document.GetElementById("txtSifre").SetAttribute("value", Sifre)
        ExcelBekle.Visible = False
        TextBox1.Focus()
        Return 1
    End Function

    ''' <summary>From the main page: the high-school module, then its daily absence page, which holds the class list.</summary>
    Private Sub SinifSayfasiniAc()
        Tikla(WebBrowser1.Document.All("mdlOOK"))
        Tikla(WebBrowser1.Document.Links.Cast(Of HtmlElement)().First(Function(a) Trim(a.InnerText) = "Günlük Devamsızlık Girişi"))
    End Sub

    ''' <summary>Blank input gives ""; otherwise whitespace is removed and the last 10 characters kept.</summary>
    Public Function CepTemizle(ByVal Cepno As String) As String
        Dim res As String = New String(If(Cepno, "").Where(Function(x) Not Char.IsWhiteSpace(x)).ToArray())
        If Len(res) > 10 Then res = Mid(res, Len(res) - 9, 10)
        Return res
    End Function

    Private Sub Form35_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ExcelBekle.Visible = True
        ExcelBekle.Refresh()
        Label2.Visible = False
        Panel2.Visible = False
        Label4.Visible = False
        Panel3.Visible = False
        Button1.Visible = True
        DataGridView3.Rows.Clear()
        EOkulAc()
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        WebBrowser1.Navigate("about:blank")
        WebBrowser2.Navigate("about:blank")
        Me.Dispose()
    End Sub

    ''' <summary>
    ''' Signs in with the typed code (1-4 digits on the site). A wrong code or a wrong user name or password is told
    ''' and the sign-in page opened again; otherwise the classes of the high-school absence page fill DataGridView3.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        If Len(Trim(TextBox1.Text)) = 0 Then
            MsgBox("          Guvenlik Kodunu Girmemissiniz. Lutfen Yukaridaki Guvenlik Kodunu Kutucuga Yazin.", MsgBoxStyle.OkOnly, "UYARI")
            Exit Sub
        End If
        If IsNumeric(TextBox1.Text) AndAlso Val(TextBox1.Text) > 9999 Then
            MsgBox("          Guvenlik Kodu 9999 Sayisindan Daha Buyuk Olamaz. Lutfen Girdiginiz Guvenlik Kodunu Duzeltin.", MsgBoxStyle.OkOnly, "UYARI")
            Exit Sub
        End If
        ExcelBekle.Visible = True
        ExcelBekle.Refresh()

        WebBrowser1.Document.GetElementById("guvenlikKontrol").SetAttribute("value", Trim(TextBox1.Text))
        Tikla(WebBrowser1.Document.GetElementById("btnGiris"))

        ' The sign-in page names what was wrong in lblSorun; the main page has no lblSorun.
        Dim sorun As HtmlElement = WebBrowser1.Document.GetElementById("lblSorun")
        If sorun IsNot Nothing AndAlso Trim(sorun.InnerText) <> "" Then
            ExcelBekle.Visible = False
            If Trim(sorun.InnerText) = "Girdiğiniz giriş kodu yanlış!" Then
                MsgBox("          Guvenlik Kodunu Yanlis Girdiniz. Lutfen Yeni Guvenlik Kodunu Giriniz.", MsgBoxStyle.OkOnly, "UYARI")
                TextBox1.Text = ""
            Else
                MsgBox("          E-Okul Kullanici Adiniz veya Sifreniz Hatalidir. Lutfen Ana Sayfadaki (Kullanici Servis Bilgileri) Menusunden E-Okul Kullanici Adi ve Sifre Bilgilerinizi Guncelleyin.", MsgBoxStyle.OkOnly, "UYARI")
            End If
            EOkulAc()
            Exit Sub
        End If

        SinifSayfasiniAc()
        Label2.Visible = True
        Panel2.Visible = True
        Button1.Visible = False
        DataGridView3.Rows.Clear()
        For Each secenek As HtmlElement In WebBrowser1.Document.GetElementById(SinifListesi).Children
            DataGridView3.Rows.Add(False, Trim(secenek.InnerText))
        Next
        ExcelBekle.Visible = False
    End Sub

    Private Sub DataGridView3_SelectionChanged(sender As Object, e As EventArgs) Handles DataGridView3.SelectionChanged
        DataGridView3.ClearSelection()
    End Sub

    ''' <summary>A click in a row toggles its check, shown by the row's colours.</summary>
    Private Sub DataGridView3_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridView3.CellContentClick
        If DataGridView3.Rows.Count = 0 OrElse e.RowIndex < 0 Then Exit Sub
        Isaretle(DataGridView3.CurrentRow, Not DataGridView3.CurrentRow.Cells(0).Value)
        DataGridView3.CurrentCell.Selected = False
    End Sub

    Private Sub Isaretle(satir As DataGridViewRow, secili As Boolean)
        satir.Cells(0).Value = secili
        satir.Cells(0).Style.BackColor = If(secili, SecAnaRenk, Color.Empty)
        satir.Cells(1).Style.BackColor = If(secili, SecAltRenk, Color.Empty)
    End Sub

    Private Sub Button5_Click(sender As Object, e As EventArgs) Handles Button5.Click
        For Each satir As DataGridViewRow In DataGridView3.Rows
            Isaretle(satir, True)
        Next
    End Sub

    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click
        For Each satir As DataGridViewRow In DataGridView3.Rows
            Isaretle(satir, False)
        Next
    End Sub

    ''' <summary>
    ''' For each checked class: chooses it on the absence page, clicks the list button (the first submitButton) and
    ''' copies the listed students (dgListem row 0 is the header; cells 1-4: class, T.C. number, number, name).
    ''' </summary>
    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        If DataGridView3.Rows.Count = 0 Then
            MsgBox("          Sinif Listeniz Bos. E-Okul Sisteminizde Kayitli Lise Sinifi Bulunamadi.", MsgBoxStyle.OkOnly, "Sinif Bulunamadi")
            Exit Sub
        End If
        Dim secilenler = DataGridView3.Rows.Cast(Of DataGridViewRow)().Where(Function(r) r.Cells(0).Value = True).ToList()
        If secilenler.Count = 0 Then
            MsgBox("          Listenizden Hicbir Sinif Secmemissiniz.", MsgBoxStyle.OkOnly, "Sinif Secilmemis")
            Exit Sub
        End If

        DataGridView1.Rows.Clear()
        VeliBilgileriAlindimi = False
        KontrolYapildimi = False
        ExcelBekle.Visible = True
        ExcelBekle.Refresh()

        For Each sinif In secilenler
            For Each secenek As HtmlElement In WebBrowser1.Document.GetElementById(SinifListesi).Children
                If Trim(secenek.InnerText) = sinif.Cells(1).Value Then secenek.SetAttribute("selected", "True")
            Next
            Tikla((From el As HtmlElement In WebBrowser1.Document.GetElementsByTagName("input") Where el.GetAttribute("className") = "submitButton").First())
            Try
                Dim sayi As Integer = Split(WebBrowser1.Document.GetElementById("lblKayitSayisi").InnerText, " ")(0)
                Dim satirlar = WebBrowser1.Document.GetElementById(OgrenciListesi).GetElementsByTagName("tr")
                For c As Integer = 1 To sayi
                    Dim td = satirlar(c).GetElementsByTagName("td")
                    DataGridView1.Rows.Add(Trim(td(3).InnerText), Trim(td(4).InnerText), Trim(td(1).InnerText), "", "", Trim(td(2).InnerText), "")
                Next
            Catch ex As Exception
                MsgBox("         E-Okul Veritabaninizda " & sinif.Cells(1).Value & " Adli Sinifa Kayitli Hicbir Ogrenci Bulunamadigindan Bu Sinif Atlanacaktir.!", MsgBoxStyle.OkOnly, "UYARI")
            End Try
        Next

        Panel3.Visible = True
        Label4.Visible = True
        ExcelBekle.Visible = False
    End Sub

    ''' <summary>
    ''' For each listed student: searches the student page by number, reads the guardian (ddlVelisi) and, for Anne
    ''' or Baba, that parent's name and mobile number from the parent page; each pass ends on the search page.
    ''' </summary>
    Private Sub Button7_Click(sender As Object, e As EventArgs) Handles Button7.Click
        If DataGridView1.Rows.Count = 0 Then
            MsgBox("          Henuz Hicbir Ogrenci Almamissiniz.", MsgBoxStyle.OkOnly, "Ogrenci Alinmamis")
            Exit Sub
        End If
        If MsgBox("          Listede Bulunan " & DataGridView1.Rows.Count & " Ogrenciye Ait Veli Bilgileri E-Okuldan Alinacaktir. Ogrenci Sayinizin Cokluguna, Internet Baglanti Hiziniza ve E-Okul Sisteminin Yogunluguna Bagli Olarak Bu Islem Uzun Surebilir." + vbCr + vbCr + "          Devam Edip Veli Bilgilerini de Getirmek Istiyor Musunuz?", MsgBoxStyle.YesNo, "Onay Alma") = MsgBoxResult.No Then
            Exit Sub
        End If
        ExcelBekle.Visible = True
        ExcelBekle.Refresh()
        VeliBilgileriAlindimi = True

        WebBrowser1.Navigate("https://e-okul.meb.gov.tr/OrtaOgretim/OGR/OOG01001.aspx")
        BEKLE()
        For i As Integer = 0 To DataGridView1.Rows.Count - 1
            ExcelBekle.Text = "VELI BILGILERI ALINIYOR" & vbCr & i & " / " & DataGridView1.Rows.Count
            ExcelBekle.Refresh()
            WebBrowser1.Document.GetElementById("OGRMenu1_txtTC").SetAttribute("value", Trim(DataGridView1.Rows(i).Cells(0).Value))
            Tikla(WebBrowser1.Document.GetElementById("OGRMenu1_btnAra"))

            Dim yakinlik As String = ""
            Dim velisi As HtmlElement = WebBrowser1.Document.GetElementById("ddlVelisi")
            If velisi IsNot Nothing Then
                For Each secenek As HtmlElement In velisi.Children
                    If secenek.GetAttribute("selected") = "True" Then yakinlik = If(secenek.GetAttribute("value") = "-1", "--", secenek.GetAttribute("text"))
                Next
            End If
            DataGridView1.Rows(i).Cells(3).Value = yakinlik

            If yakinlik = "Anne" Or yakinlik = "Baba" Then
                For Each td As HtmlElement In WebBrowser1.Document.GetElementsByTagName("td")
                    If td.GetAttribute("title") = "Öğrenci " & yakinlik & " Bilgileri" Then td.InvokeMember("click")
                Next
                BEKLE()
                Dim sayfa = WebBrowser1.Document
                DataGridView1.Rows(i).Cells(4).Value = sayfa.GetElementById("txtTelCep").GetAttribute("value")
                DataGridView1.Rows(i).Cells(6).Value = sayfa.GetElementById("txtAdi").GetAttribute("value") & " " & sayfa.GetElementById("txtSoyadi").GetAttribute("value")
                WebBrowser1.GoBack()
                BEKLE()
            End If
            WebBrowser1.GoBack()
            BEKLE()
        Next
        ExcelBekle.Text = Bekleniyor
        ExcelBekle.Visible = False
    End Sub

    ''' <summary>Paints every row whose number the database already holds (OgrNumaraSay) with Uyari.</summary>
    Private Sub Button6_Click(sender As Object, e As EventArgs) Handles Button6.Click
        If DataGridView1.Rows.Count = 0 Then
            MsgBox("          Hicbir Ogrenci Listelenmemis.!!", MsgBoxStyle.OkOnly, "Ogrenci Yok")
            Exit Sub
        End If
        Dim ayninum As Boolean = False
        For Each satir As DataGridViewRow In DataGridView1.Rows
            If OgrencilerTableAdapter.OgrNumaraSay(Trim(satir.Cells(0).Value)) > 0 Then
                For Each hucre As DataGridViewCell In satir.Cells
                    hucre.Style.BackColor = Uyari
                Next
                ayninum = True
            End If
        Next
        If ayninum Then
            MsgBox("          Kontrol Isleminiz Tamamlandi, Ancak E-Okul dan Alinan Bazi Ogrencilerin Numaralari Ile Ayni Numaraya Sahip Ogrenciler Programinizin Veritabaninda Kayitlidir. Bu Ogrencilerin Bulundugu Satirlar Kirmizi Renk Ile Isaretlenmistir. Kirmizi Renk Ile Isaretlenmis Ogrenciler Disinda Kalan Ogrenciler Programa Kaydedilecektir.", MsgBoxStyle.OkOnly, "UYARI")
        Else
            MsgBox("          Kontrol Isleminiz Tamamlandi ve E-Okul dan Alinan Tum Ogrenciler Programa Kaydedilmeye Hazirdir. Simdi Lutfen (Alinan Bilgileri Kaydet) Butonuna Basarak Ogrenci Bilgilerinizin Programa Kaydedilmesini Saglayin.", MsgBoxStyle.OkOnly, "Kontrol Basarili")
        End If
        KontrolYapildimi = True
    End Sub

    ''' <summary>
    ''' Saves the unmarked rows into Ogrenciler (birth dates today, no student mobile, the parent's mobile through
    ''' CepTemizle), then opens the class page again so Button3 can run again.
    ''' </summary>
    Private Sub Button8_Click(sender As Object, e As EventArgs) Handles Button8.Click
        If KontrolYapildimi = False Then
            MsgBox("          Ogrencileri Uygunluk Kontrolu Yapilmamis. Lutfen Kayit Isleminden Once (Alinan Bilgileri Kontrol Et) Butonuna Basarak Kontrol Islemini Baslatin.", MsgBoxStyle.OkOnly, "UYARI")
            Exit Sub
        End If
        Dim soru As String = If(VeliBilgileriAlindimi,
            "          E-Okuldan Alinmis Olan Bilgiler, Programa Kaydedilecektir. Devam Edip Kayit Islemini Tamamlamak Istiyor Musunuz?",
            "          Ogrencilerinizin Sadece Numara, Ad, Soyad ve Sinif Bilgilerini Almissiniz. Veli Bilgileri Alinmamis. Veli Bilgileri Olmadan Kayit Islemini Gerceklestirmek Istediginizden Emin Misiniz?")
        If MsgBox(soru, MsgBoxStyle.YesNo, "Kayit Onayi") = MsgBoxResult.No Then Exit Sub

        ExcelBekle.Text = "OGRENCILERINIZ PROGRAMA KAYDEDILIYOR." & vbCr & "LUTFEN BEKLEYINIZ.."
        ExcelBekle.Visible = True
        ExcelBekle.Refresh()
        Dim sayi As Integer = 0
        For Each satir As DataGridViewRow In DataGridView1.Rows
            If satir.Cells(0).Style.BackColor = Uyari Then Continue For
            OgrencilerTableAdapter.Insert(Kes(satir.Cells(0).Value, 40), Kes(satir.Cells(1).Value, 50), Kes(satir.Cells(2).Value, 120), Today,
                "", Kes(satir.Cells(6).Value, 50), Kes(satir.Cells(3).Value, 20), Today, CepTemizle(Trim(satir.Cells(4).Value)))
            sayi = sayi + 1
        Next

        WebBrowser1.Navigate("https://e-okul.meb.gov.tr/main.aspx")
        BEKLE()
        SinifSayfasiniAc()
        DataGridView1.Rows.Clear()
        ExcelBekle.Visible = False
        ExcelBekle.Text = Bekleniyor
        MsgBox("          " & sayi & " Ogrenci Sisteme Basariyla Kaydedildi.!", MsgBoxStyle.OkOnly, "Islem Basarili")
    End Sub

    ''' <summary>A cell's text, trimmed and cut to the column's length.</summary>
    Private Shared Function Kes(deger As Object, uzunluk As Integer) As String
        Dim s As String = Trim(If(deger, "").ToString())
        Return If(Len(s) > uzunluk, Mid(s, 1, uzunluk), s)
    End Function
End Class
