Partial Public Class Form1
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Blocks the caller until WebBrowser1 raises DocumentCompleted. It pumps messages with
    ''' DoEvents so the event can be delivered while it waits. The Tag is the flag shared with the
    ''' handler below, so call this straight after Navigate and before touching Document. It always
    ''' returns 1.
    ''' </summary>
    Public Function BEKLE()
        WebBrowser1.Tag = "Loading"
        Do
            System.Windows.Forms.Application.DoEvents()
        Loop Until WebBrowser1.Tag Is "Loaded"
        ' Clearing the flag means it no longer reads "Loaded", so only the next completed page can
        ' end a later wait.
        WebBrowser1.Tag = ""
        Return 1
    End Function

    Private Sub WebBrowser1_DocumentCompleted(ByVal sender As System.Object, ByVal e As System.Windows.Forms.WebBrowserDocumentCompletedEventArgs) Handles WebBrowser1.DocumentCompleted
        ' Setting this value ends the DoEvents loop in BEKLE.
        Me.WebBrowser1.Tag = "Loaded"
        System.Windows.Forms.Application.DoEvents()
    End Sub


    ''' <summary>
    ''' Same wait as BEKLE, but for WebBrowser2, which otomatik_sms_uygunmu uses.
    ''' </summary>
    Public Function BEKLE2()
        WebBrowser2.Tag = "Loading"
        Do
            System.Windows.Forms.Application.DoEvents()
        Loop Until WebBrowser2.Tag Is "Loaded"
        WebBrowser2.Tag = ""
        Return 1
    End Function

    Private Sub WebBrowser2_DocumentCompleted(ByVal sender As System.Object, ByVal e As System.Windows.Forms.WebBrowserDocumentCompletedEventArgs) Handles WebBrowser2.DocumentCompleted
        ' Ends the wait loop in BEKLE2.
        Me.WebBrowser2.Tag = "Loaded"
        System.Windows.Forms.Application.DoEvents()
    End Sub


    ''' <summary>
    ''' Same wait as BEKLE, but for WebBrowser3, which Form1_Load uses for the web9 page.
    ''' </summary>
    Public Function BEKLE3()
        WebBrowser3.Tag = "Loading"
        Do
            System.Windows.Forms.Application.DoEvents()
        Loop Until WebBrowser3.Tag Is "Loaded"
        WebBrowser3.Tag = ""
        Return 1
    End Function

    Private Sub WebBrowser3_DocumentCompleted(ByVal sender As System.Object, ByVal e As System.Windows.Forms.WebBrowserDocumentCompletedEventArgs) Handles WebBrowser3.DocumentCompleted
        ' Ends the wait loop in BEKLE3.
        Me.WebBrowser3.Tag = "Loaded"
        System.Windows.Forms.Application.DoEvents()
    End Sub

    ''' <summary>
    ''' Runs the licence check through a web page form and returns "E"c when the licence is valid.
    ''' Every failing path shows a message and then stops the whole program with End, so a caller
    ''' that gets a value back only ever gets "E".
    ''' </summary>
    Public Function LisansKontrol()
        Dim cevap As String
        Dim sonuc As Char = "H"c
        ' ExcelBekle is shown as a busy indicator and hidden again on every path before a message
        ' box or the final return.
        ExcelBekle.Visible = True
        If My.Computer.Network.IsAvailable = False Then
            ExcelBekle.Visible = False
            MsgBox("          Bilgisayarinizda Internet Baglantisi Yok. Lisans Kontrolunuz Icin Bilgisayarinizda Internet Baglantisi Bulunmalidir. Lutfen Internet Baglantinizi Saglayip Programi Tekrar Calistiriniz.", vbOKOnly, "Internet Baglantisi Yok")
            End
            Return sonuc
        End If

        ' The form fields only exist after the page has loaded, so BEKLE must finish before the
        ' fields are filled and the check button is clicked.
        WebBrowser1.Navigate(Sayfa_Adresi)
        BEKLE()
        WebBrowser1.Document.GetElementById("kodu").SetAttribute("value", HardDiskNo)
        WebBrowser1.Document.GetElementById("program").SetAttribute("value", Program_Adi)
        WebBrowser1.Document.All("tikla_kontrol_ekrani").InvokeMember("click")

        ' The page fills aktifmi after the click, so this polls until it is non-empty. There is no
        ' timeout, so the loop never exits if the page never answers.
        Do
            cevap = WebBrowser1.Document.GetElementById("aktifmi").GetAttribute("value")
            System.Windows.Forms.Application.DoEvents()
        Loop Until Len(cevap) > 0

        Dim hatami As String = WebBrowser1.Document.GetElementById("hata").GetAttribute("value")
        ' CInt throws if kalan_gun is empty or not numeric.
        Dim kalan_gun As Integer = CInt(WebBrowser1.Document.GetElementById("kalan_gun").GetAttribute("value"))

        ' A non-empty error field wins over every other answer.
        If Len(hatami) > 0 Then
            ExcelBekle.Visible = False
            MsgBox("          BAGLANTI KURULMAYA CALISILIRKEN HATA OLUSTU. HATA DETAYLARI:" & vbCr & vbCr & hatami & vbCr & vbCr & "BİLGİSAYAR KODUNUZ : " & HardDiskNo, vbOKOnly, "Hata Olustu")
            End
            Return sonuc
        End If

        ' The suspension check runs before the day count. For example, cevap "H" with 30 days left
        ' still ends the program. Any other cevap with 0 days left ends it as expired, and with 5
        ' days left the check passes.
        If cevap = "H" Then
            ExcelBekle.Visible = False
            MsgBox("-- HESABINIZ GECICI OLARAK DURDURULMUSTUR --" & vbCr & "0 850 000 00 00" & vbCr & "Numarali Musteri Hizmetlerimizi Arayiniz." & vbCr & vbCr & "BİLGİSAYAR KODUNUZ : " & HardDiskNo, vbOKOnly, "UYARI")
            End
            Return sonuc
        ElseIf kalan_gun <= 0 Then
            ExcelBekle.Visible = False
            MsgBox("-- LISANS SURENIZ DOLMUSTUR --" & vbCr & "0 850 000 00 00" & vbCr & "Numarali Musteri Hizmetlerimizi Arayarak Lisans Satin Alabilirsiniz." & vbCr & vbCr & "BİLGİSAYAR KODUNUZ : " & HardDiskNo, vbOKOnly, "UYARI")
            End
            Return sonuc
        End If

        ExcelBekle.Visible = False
        sonuc = "E"c
        Return sonuc
    End Function


    ''' <summary>
    ''' Checks in a fixed order whether automatic SMS can be sent to teachers who skipped online
    ''' attendance. The order is: SMS user data, sender names, attendance credentials, network,
    ''' online login, lesson hours, then the schedule file. It returns "BASARI" or the message for
    ''' the first check that fails. As a side effect, it reloads saatlerdgv with the lesson hours.
    ''' </summary>
    Public Function otomatik_sms_uygunmu()

        Dim sonuc_otomatik_sms As String = "BASARI"
        Me.Kullanici_bilgileriTableAdapter.Fill(Me.SmsdataDataSet.kullanici_bilgileri)
        Me.Gonderen_adlariTableAdapter.Fill(Me.SmsdataDataSet.gonderen_adlari)

        ' "ilk_giris" in the first cell means the user data was never saved.
        If Kullanici_bilgileriDataGridView.Rows(0).Cells(0).Value = "ilk_giris" Then
            sonuc_otomatik_sms = "Sms Kullanici Bilgileriniz Sistemde Kayitli Olmadigi Icin Yoklamasini Gondermeyen Ogretmene Otomatik SMS Atma Ozelliginiz Aktif Hale Getirilemiyor."
            Return sonuc_otomatik_sms
        End If

        If Gonderen_adlariDataGridView.Rows.Count = 0 Then
            sonuc_otomatik_sms = "Sms Kullanici Bilgileriniz Sistemde Kayitli Olmadigi Icin Yoklamasini Gondermeyen Ogretmene Otomatik SMS Atma Ozelliginiz Aktif Hale Getirilemiyor."
            Return sonuc_otomatik_sms
        End If


        Dim Kurum_id, kullanici_adi, sifresi As String

        ' The institution id, user name and password come from columns 0, 2 and 3 of the first
        ' attendance-info row.
        Me.Yoklama_bilgiTableAdapter.Fill(Me.SmsdataDataSet.yoklama_bilgi)
        Kurum_id = CStr(Yoklama_bilgiDataGridView.Rows(0).Cells(0).Value)
        kullanici_adi = CStr(Yoklama_bilgiDataGridView.Rows(0).Cells(2).Value)
        sifresi = CStr(Yoklama_bilgiDataGridView.Rows(0).Cells(3).Value)
        Me.Yoklama_bilgiTableAdapter.Fill(Me.SmsdataDataSet.yoklama_bilgi)

        ' "-" is the stored marker for credentials that have not been entered.
        If Kurum_id = "-" Then
            sonuc_otomatik_sms = "Henuz Online Yoklama Sistemi Kullanici Bilgilerinizi Sisteme Kaydetmediginiz Icin Yoklamasini Gondermeyen Ogretmene Otomatik SMS Atma Ozelliginiz Aktif Hale Getirilemiyor."
            Return sonuc_otomatik_sms
        End If

        If My.Computer.Network.IsAvailable = False Then
            sonuc_otomatik_sms = "Bilgisayarinizda Internet Baglantisi Olmadigi Icin Yoklamasini Gondermeyen Ogretmene Otomatik SMS Atma Ozelliginiz Aktif Hale Getirilemiyor."
            Return sonuc_otomatik_sms
        End If

        WebBrowser2.Navigate(web8)
        BEKLE2()

        ' Both output fields are cleared first, so the polling loop below only sees text written
        ' after this click and not text left from a previous call.
        WebBrowser2.Document.GetElementById("durum").InnerText = ""
        WebBrowser2.Document.GetElementById("saatler").InnerText = ""
        WebBrowser2.Document.GetElementById("kurum_id").InnerText = Kurum_id
        WebBrowser2.Document.GetElementById("kullanici_adi").InnerText = kullanici_adi
        WebBrowser2.Document.GetElementById("sifresi").InnerText = sifresi
        WebBrowser2.Document.All("tikla").InvokeMember("click")
        Dim durum As String = ""
        ' Polls without a timeout until the page writes a status.
        Do
            durum = WebBrowser2.Document.GetElementById("durum").InnerText
            System.Windows.Forms.Application.DoEvents()
        Loop Until Len(durum) > 0

        ' HATA, YOK and BITTI each reject. Any other non-empty status goes on to the hours check.
        If durum = "HATA" Then
            sonuc_otomatik_sms = "Online Yoklama Sistemine Yapilan Baglanti Girisimi Sonucunda Bir Hata Olustu. Bu Sebeple Yoklamasini Gondermeyen Ogretmene Otomatik SMS Atma Ozelliginiz Aktif Hale Getirilemiyor."
            Return sonuc_otomatik_sms
        End If

        If durum = "YOK" Then
            sonuc_otomatik_sms = "Online Yoklama Sistemi Kullanici Adiniz ve(veya) Sifreniz Hatalidir. Bu Sebeple Yoklamasini Gondermeyen Ogretmene Otomatik SMS Atma Ozelliginiz Aktif Hale Getirilemiyor."
            Return sonuc_otomatik_sms
        End If

        If durum = "BITTI" Then
            sonuc_otomatik_sms = "Online Yoklama Sistemi Kullanim Sureniz Dolmustur. Bu Sebeple Yoklamasini Gondermeyen Ogretmene Otomatik SMS Atma Ozelliginiz Aktif Hale Getirilemiyor."
            Return sonuc_otomatik_sms
        End If

        Dim saatler As String = WebBrowser2.Document.GetElementById("saatler").InnerText
        ' "-" means no lesson hours have been entered online.
        If saatler = "-" Then
            sonuc_otomatik_sms = "Ders Saatleriniz Online Yoklama Sistemine Girilmemistir. Bu Sebeple Yoklamasini Gondermeyen Ogretmene Otomatik SMS Atma Ozelliginiz Aktif Hale Getirilemiyor."
            Return sonuc_otomatik_sms
        End If

        Dim saatler2(50) As String
        ' Split replaces the 51-element array. For example, "08:30|09:20|00:00||10:10" gives five
        ' parts, and only 08:30, 09:20 and 10:10 are added below.
        saatler2 = saatler.Split("|"c)
        ' Clearing first stops repeated calls from adding the same hours twice.
        saatlerdgv.Rows.Clear()

        Dim saat As Integer
        For saat = 0 To saatler2.Length - 1
            If saatler2(saat) <> "00:00" And Len(saatler2(saat)) > 0 Then
                saatlerdgv.Rows.Add(saatler2(saat))
            End If
        Next

        ' The path is built from the current directory, not from the executable's folder.
        If My.Computer.FileSystem.FileExists(My.Computer.FileSystem.CurrentDirectory & "\Guncel\guncel.xlsx") = False Then
            sonuc_otomatik_sms = "Ogretmen Ders Programiniz Sisteme Yuklenmedigi Icin Yoklamasini Gondermeyen Ogretmene Otomatik SMS Atma Ozelliginiz Aktif Hale Getirilemiyor."
            Return sonuc_otomatik_sms
        End If

        ' This is reached only when every check has passed, so the value is still "BASARI".
        Return sonuc_otomatik_sms

    End Function

    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Refresh paints the busy indicator at once, because the loading below blocks the UI
        ' thread.
        ExcelBekle.Visible = True
        ExcelBekle.Refresh()
        Me.KurumTableAdapter.Fill(Me.SmsdataDataSet.kurum)
        Me.OgrencilerTableAdapter.Fill(Me.SmsdataDataSet.Ogrenciler)
        Me.OgrencilerDataGridView.Sort(OgrencilerDataGridView.Columns(1), System.ComponentModel.ListSortDirection.Descending)
        DataGridView1.Visible = False
        Form33.Visible = False

        ' A date 100 days before today serves as the default for Sis3.
        Dim saat_t As Date = Today.Date.AddDays(-100)
        Dim chro_kodu As String = "900"
        ' Sis2 holds the user's automatic-SMS choice; "E" turns it on.
        Dim oto_sms As String = GetSetting("MyCol", "Datas", "Sis2", "H")
        Dim dbdate As String = GetSetting("MyCol", "Datas", "Sis3", CStr(saat_t))
        Dim dbkey As String = GetSetting("MyCol", "Datas", "Sis4", chro_kodu)

        ' When Sis3 is missing, GetSetting returns CStr(saat_t), CDate gives back saat_t, and both
        ' default values are stored.
        If CDate(dbdate) = saat_t Then
            SaveSetting("MyCol", "Datas", "Sis3", CStr(saat_t))
            SaveSetting("MyCol", "Datas", "Sis4", chro_kodu)
        End If

        ' The check runs even when the setting is off, so WebBrowser2 navigates and saatlerdgv is
        ' refilled on every start.
        Dim oto_mesaj As String = CStr(otomatik_sms_uygunmu())
        ' On and passing starts Timer1. On but failing shows the reason and stores "H", so the
        ' feature stays off on the next start. Off just stops Timer1.
        If oto_sms = "E" Then
            'otomatik sms ekranı
            If oto_mesaj = "BASARI" Then
                PictureBox1.Image = My.Resources.ototmatik_aktif
                Otomatik_Sms = True
                Timer1.Start()
                ExcelBekle.Visible = False
            Else
                ExcelBekle.Visible = False
                MsgBox(oto_mesaj, vbOKOnly, "UYARI")
                PictureBox1.Image = My.Resources.ototmatik_pasif
                SaveSetting("MyCol", "Datas", "Sis2", "H")
                Otomatik_Sms = False
                Timer1.Stop()
            End If
        Else
            PictureBox1.Image = My.Resources.ototmatik_pasif
            Otomatik_Sms = False
            Timer1.Stop()
            ExcelBekle.Visible = False
        End If

        ' The table is refilled before its first row supplies the institution id for the web9
        ' page.
        Me.Yoklama_bilgiTableAdapter.Fill(Me.SmsdataDataSet.yoklama_bilgi)
        Me.WebBrowser3.Navigate(web9)
        BEKLE3()
        ' The id is written as the element's innerHTML, after BEKLE3 has made the document
        ' available.
        Me.WebBrowser3.Document.GetElementById("kurum_id").SetAttribute("innerHTML", CStr(Yoklama_bilgiDataGridView.Rows(0).Cells(0).Value))

        ' Timer2 starts only once WebBrowser3 has finished loading.
        Timer2.Start()
        'webbrowser3 son

        Dim ADOX As DAO.DBEngine = New DAO.DBEngine
        ' Opens smsdata.MDB in the current directory as non-exclusive and writable. This throws if
        ' the file is missing.
        Dim vt As DAO.Database = ADOX.OpenDatabase(My.Computer.FileSystem.CurrentDirectory & "\smsdata.MDB", False, False, "MS Access;")
        ' Runs on every load and gives sinif_adi the same 250-character text size in both tables.
        vt.Execute("ALTER TABLE Siniflar ALTER COLUMN sinif_adi TEXT(250)")
        vt.Execute("ALTER TABLE Ogrenciler ALTER COLUMN sinif_adi TEXT(250)")
        vt.Close()

    End Sub

    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        ' LisansKontrol returns only when the licence is valid, so Form21 opens only then, with
        ' Label2 set to "2".
        If LisansKontrol() = "E" Then
            Form21.Label2.Text = "2"
            Form21.ShowDialog()
        End If
    End Sub

    Private Sub Button22_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button22.Click
        ' Form53 opens modally without a licence check.
        Form53.ShowDialog()
    End Sub

End Class
