' Main menu handlers: most hotspot labels open another form modally, and the web-based parts drive
' hidden pages in WebBrowser controls by writing element text, clicking page buttons and waiting
' for a reply. For the teachers' login SMS, Ogretmen_Senk_Giris must succeed before
' Ogretmen_Listesi_Doldur runs, because the second clicks "tikla2" on the web2 page the first
' loaded and signed in on. Every exchange with a page clears its status element, clicks, then
' loops with DoEvents until the page writes a non-empty answer. Timer2 repeats the same pattern on
' WebBrowser3, sending queued absence messages through Mesaj_Gonder and reporting the sent ids
' back. The quick search filters OgrencilerBindingSource, and the automatic SMS toggle stores its
' state in the registry and drives Timer1.
Partial Public Class Form1
    Inherits Form

    ' The menu: each hotspot label over the menu art opens its section.
    Private Sub Label2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label2.Click
        Form2.ShowDialog()
    End Sub

    Private Sub Label3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label3.Click
        Form3.ShowDialog()
    End Sub

    Private Sub Label5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label5.Click
        Form4.ShowDialog()
    End Sub

    Private Sub Label9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label9.Click
        Form30.ShowDialog()
    End Sub

    Private Sub Label10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label10.Click
        ' "1" is the class choice for SMS to students and parents: Form21 then opens Form22.
        Form21.Label2.Text = "1"
        Form21.ShowDialog()
    End Sub

    Private Sub Label11_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label11.Click
        Form25.ShowDialog()
    End Sub

    Private Sub Label12_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label12.Click
        Form27.ShowDialog()
    End Sub

    Private Sub Label13_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label13.Click
        Form29.ShowDialog()
    End Sub

    Private Sub Label14_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label14.Click
        Form37.ShowDialog()
    End Sub

    Private Sub Label15_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label15.Click
        Form42.ShowDialog()
    End Sub

    Private Sub Label8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label8.Click
        Form50.ShowDialog()
    End Sub

    Private Sub Label16_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label16.Click
        Form47.ShowDialog()
    End Sub

    Private Sub Label17_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label17.Click
        Form48.ShowDialog()
    End Sub

    Private Sub Label18_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label18.Click
        Form49.ShowDialog()
    End Sub

    Private Sub Label19_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label19.Click
        Form52.ShowDialog()
    End Sub

    Private Sub Label20_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label20.Click
        Form62.ShowDialog()
    End Sub

    ' Teachers' login SMS: Form60 gets the online teacher list of the web2 page, as Form47 Button8 fills Form61.
    Private Sub Label21_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label21.Click
        ' AndAlso keeps the list request from running after a failed sign-in, and Form60 opens
        ' only when both steps return True.
        If Ogretmen_Senk_Giris() AndAlso Ogretmen_Listesi_Doldur() Then Form60.ShowDialog()
    End Sub

    ' Signs in on the web2 page (WebBrowser1) with the stored online account and asks for the subscription, as
    ' Form47 does; False, after saying why, when the service refuses.
    Public Function Ogretmen_Senk_Giris() As Boolean
        ' Refilled on every call so account details changed elsewhere are used; cell 0 of the
        ' first row is the institution id, cells 2 and 3 the user name and password.
        Me.Yoklama_bilgiTableAdapter.Fill(Me.SmsdataDataSet.yoklama_bilgi)
        If CStr(Yoklama_bilgiDataGridView.Rows(0).Cells(0).Value) = "-" Then
            MsgBox("          Henuz Online Sistem Kullanici Bilgilerinizi Programa Tanitmamissiniz. Lutfen, Ana Sayfadaki Kullanici Servis Bilgileri Bolumunden Bilgilerinizi Programa Giriniz.", , "Bilgi Girilmemis")
            Return False
        End If
        ' Refresh paints the wait panel now, since the navigation and polling below keep the form
        ' busy.
        ExcelBekle.Visible = True
        ExcelBekle.Refresh()
        WebBrowser1.Navigate(web2)
        ' Elements are looked up right after BEKLE returns, so it must leave WebBrowser1.Document
        ' loaded.
        BEKLE()
        ' Clearing durum before the click makes the loop below wait for the answer to this request
        ' rather than stop on an earlier one.
        WebBrowser1.Document.GetElementById("durum").InnerText = ""
        WebBrowser1.Document.GetElementById("kurum_id").InnerText = CStr(Yoklama_bilgiDataGridView.Rows(0).Cells(0).Value)
        WebBrowser1.Document.GetElementById("kullanici_adi").InnerText = CStr(Yoklama_bilgiDataGridView.Rows(0).Cells(2).Value)
        WebBrowser1.Document.GetElementById("sifresi").InnerText = CStr(Yoklama_bilgiDataGridView.Rows(0).Cells(3).Value)
        WebBrowser1.Document.All.Item("tikla1").InvokeMember("click")
        Dim durum As String = ""
        ' Ends only once the page writes into durum; DoEvents lets the browser run its script and
        ' update the element meanwhile.
        Do
            durum = WebBrowser1.Document.GetElementById("durum").InnerText
            System.Windows.Forms.Application.DoEvents()
        Loop Until Len(durum) > 0
        ExcelBekle.Visible = False
        ' Three known answers each give a message and False; any other non-empty answer counts as
        ' a successful sign-in.
        If durum = "HATA" Then
            MsgBox("          Ogretmen Bilgileriniz Alinmaya Calisirken Bir Hata Olustu. Lutfen Daha Sonra Tekrar Deneyiniz. Sorun Devam Ederse Musteri Hizmetlerimizi Arayiniz.", , "OGRETMENLER ALINAMADI")
        ElseIf durum = "YOK" Then
            MsgBox("          Kullanici Adi ve Sifre Bilgileriniz Hatali. Lutfen, Ana Sayfadaki Kullanici Servis Bilgileri Bolumunden Dogru Bilgilerinizi Programa Giriniz.", , "HATALI BILGI")
        ElseIf durum = "BITTI" Then
            MsgBox("          Online Yoklama Kullanimi Lisans Sureniz Dolmustur. Detayli Bilgi ve Lisans Suresi Uzatma Islemleri Icin Lutfen Musteri Hizmetlerimizi Arayiniz.", , "LISANS SURENIZ DOLMUS!")
        Else
            Return True
        End If
        Return False
    End Function

    ' After the sign-in: the web2 page's teachers (parallel "|" lists of ids, names, branches, user names and
    ' passwords; "-" when none) become Form60's rows, each with its login text and the app-address text; the
    ' phone column stays empty for Form60 to fill from the local teachers when it loads.
    Public Function Ogretmen_Listesi_Doldur() As Boolean
        ' Cleared for the same reason as durum: the loop must see only the reply to this click.
        WebBrowser1.Document.GetElementById("kullanici_id").InnerText = ""
        WebBrowser1.Document.All.Item("tikla2").InvokeMember("click")
        Dim idler As String = ""
        Do
            idler = WebBrowser1.Document.GetElementById("kullanici_id").InnerText
            System.Windows.Forms.Application.DoEvents()
        Loop Until Len(idler) > 0
        If idler = "HATA" Then
            MsgBox("          Ogretmen Bilgileriniz Alinmaya Calisirken Bir Hata Olustu. Lutfen Daha Sonra Tekrar Deneyiniz. Sorun Devam Ederse Musteri Hizmetlerimizi Arayiniz.", , "OGRETMENLER ALINAMADI")
            Return False
        End If
        ' "-" is the page's answer for no teachers; "HATA" above is its error answer.
        If idler = "-" Then
            MsgBox("          Online Sisteme Kayitli Hicbir Ogretmeniniz Yoktur.", , "UYARI")
            Return False
        End If
        ' The five lists are parallel: part i of each belongs to the same teacher, so "12|15" with
        ' "Ali|Ayse" gives two rows, and all five must split into the same number of parts.
        Dim id() As String = idler.Split("|"c)
        Dim ad() As String = WebBrowser1.Document.GetElementById("adi_soyadi").InnerText.Split("|"c)
        Dim brans() As String = WebBrowser1.Document.GetElementById("bransi").InnerText.Split("|"c)
        Dim kadi() As String = WebBrowser1.Document.GetElementById("kadisi").InnerText.Split("|"c)
        Dim sifre() As String = WebBrowser1.Document.GetElementById("sifreleri").InnerText.Split("|"c)
        Dim Bilgilendirme As String = "Online yoklama sistemine online-yoklama.example/giris.php baglantisindan veya cep telefonu uygulamasindan girerek ogrencilerinizin yoklamasini alabilirsiniz. "
        Dim BilgMes As String = "Android Uygulamasi: https://play.google.com/store/apps/details?id=com.example.onlineyoklama IOS Uygulamasi: https://apps.apple.com/us/app/online-yoklama/id0000000000"
        ' The default Form60 instance keeps its rows between openings, so earlier teachers are
        ' removed first.
        Form60.DataGridView1.Rows.Clear()
        For i As Integer = 0 To id.Length - 1
            ' The row starts unticked with an empty phone; a teacher with user name "ali" and
            ' password "123" gets the login text ending in "(Kullanici Adiniz:ali Sifreniz:123) ".
            Form60.DataGridView1.Rows.Add(False, id(i), ad(i), brans(i), "", Bilgilendirme & "(Kullanici Adiniz:" & kadi(i) & " Sifreniz:" & sifre(i) & ") ", BilgMes)
        Next
        ' These Form60 settings are reset on every refill, before ShowDialog, so a second opening
        ' starts from the same state.
        Form60.Label12.Text = "0"
        Form60.SMSTuru.SelectedIndex = 0
        Form60.CheckBox1.Checked = True
        Form60.CheckBox2.Checked = True
        Return True
    End Function

    Private Sub Label22_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label22.Click
        Form40.ShowDialog()
    End Sub

    Private Sub Label23_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label23.Click
        Form45.ShowDialog()
    End Sub

    ' Button4 and Button22 sit outside the client area; these labels stand for them.
    Private Sub Label6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label6.Click
        ' The label passes itself as sender, so Button4_Click and Button22_Click must not rely on
        ' sender being their button.
        Button4_Click(sender, e)
    End Sub

    Private Sub Label1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label1.Click
        Button22_Click(sender, e)
    End Sub

    ' Reloads what Form1_Load fills.
    Private Sub Label24_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label24.Click
        Me.KurumTableAdapter.Fill(Me.SmsdataDataSet.kurum)
        Me.OgrencilerTableAdapter.Fill(Me.SmsdataDataSet.Ogrenciler)
        ' Sorting is applied again after the refill, descending on the grid's second column.
        Me.OgrencilerDataGridView.Sort(OgrencilerDataGridView.Columns(1), System.ComponentModel.ListSortDirection.Descending)
        Me.Kullanici_bilgileriTableAdapter.Fill(Me.SmsdataDataSet.kullanici_bilgileri)
        Me.Gonderen_adlariTableAdapter.Fill(Me.SmsdataDataSet.gonderen_adlari)
        Me.Yoklama_bilgiTableAdapter.Fill(Me.SmsdataDataSet.yoklama_bilgi)
    End Sub

    Private Sub Label25_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label25.Click
        Me.Close()
    End Sub

    ' Switches the automatic SMS to teachers who have not sent their attendance, as Form1_Load reads Sis2.
    Private Sub PictureBox1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox1.Click
        ' Turning on is allowed only when otomatik_sms_uygunmu returns "BASARI"; any other text is
        ' shown as the reason and nothing changes.
        If Otomatik_Sms = False Then
            ExcelBekle.Visible = True
            ExcelBekle.Refresh()
            Dim oto_mesaj As String = CStr(otomatik_sms_uygunmu())
            ExcelBekle.Visible = False
            If oto_mesaj = "BASARI" Then
                ' "E" or "H" under MyCol/Datas/Sis2 survives a restart, and Timer1 is started or
                ' stopped together with the flag.
                SaveSetting("MyCol", "Datas", "Sis2", "E")
                PictureBox1.Image = My.Resources.ototmatik_aktif
                Otomatik_Sms = True
                Timer1.Start()
            Else
                MsgBox(oto_mesaj, vbOKOnly, "UYARI")
            End If
        Else
            SaveSetting("MyCol", "Datas", "Sis2", "H")
            PictureBox1.Image = My.Resources.ototmatik_pasif
            Otomatik_Sms = False
            Timer1.Stop()
        End If
    End Sub

    ' Quick student search: the list shows the students whose name or number holds the text.
    Private Sub TextBox1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox1.TextChanged
        ' The text is escaped for a DataView LIKE filter: a quote is doubled and "[", "%" and "*"
        ' are bracketed to match literally, as "50%" becomes "50[%]"; "[" is replaced before the
        ' others so the brackets they add are not escaped again.
        Dim aranan As String = Trim(TextBox1.Text).Replace("'", "''").Replace("[", "[[]").Replace("%", "[%]").Replace("*", "[*]")
        If aranan = "" Then
            OgrencilerBindingSource.RemoveFilter()
            DataGridView1.Visible = False
        Else
            ' Matches the text anywhere in the name or the student number; DataGridView1 is the
            ' pop-up that shows the matches.
            OgrencilerBindingSource.Filter = "adi_soyadi LIKE '%" & aranan & "%' OR ogrenci_kodu LIKE '%" & aranan & "%'"
            DataGridView1.Visible = True
        End If
    End Sub

    Private Sub TextBox1_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox1.GotFocus
        TextBox1.BackColor = Color.PaleGoldenrod
    End Sub

    Private Sub TextBox1_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox1.LostFocus
        TextBox1.BackColor = Color.White
    End Sub

    Private Sub Form1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Click
        ' A click on the form's background hides the search pop-up without clearing the filter.
        DataGridView1.Visible = False
    End Sub

    ' Sends the absence messages the online service has queued for the institution on the web9 page (WebBrowser3,
    ' loaded with kurum_id in Form1_Load): parallel lists of message ids, student numbers and texts, separated by
    ' "|". Each parent's phone is found locally; the sent messages are recorded and reported back to the page.
    Private Sub Timer2_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer2.Tick
        ' WebBrowser3 has no document until the web9 page has loaded, and ticks before that do
        ' nothing.
        If WebBrowser3.Document Is Nothing Then Exit Sub
        Me.Kullanici_bilgileriTableAdapter.Fill(Me.SmsdataDataSet.kullanici_bilgileri)
        Me.Gonderen_adlariTableAdapter.Fill(Me.SmsdataDataSet.gonderen_adlari)
        ' No sending while the account still holds the "ilk_giris" placeholder or no sender name
        ' exists.
        If Kullanici_bilgileriDataGridView.Rows(0).Cells(0).Value = "ilk_giris" Or Gonderen_adlariDataGridView.Rows.Count = 0 Then Exit Sub

        WebBrowser3.Document.GetElementById("durum").InnerText = ""
        WebBrowser3.Document.All("tikla").InvokeMember("click")
        Dim durum As String = ""
        Do
            durum = WebBrowser3.Document.GetElementById("durum").InnerText
            System.Windows.Forms.Application.DoEvents()
        Loop Until Len(durum) > 0
        If durum <> "VAR" Then Exit Sub

        ' Parallel lists again: message id, student number and text share the same index.
        Dim idler() As String = WebBrowser3.Document.GetElementById("mesaj_idleri").InnerText.Split("|"c)
        Dim nolar() As String = WebBrowser3.Document.GetElementById("ogrenci_nolari").InnerText.Split("|"c)
        Dim metinler() As String = WebBrowser3.Document.GetElementById("mesajlar").InnerText.Split("|"c)
        Dim gonderilenler As New List(Of String)
        ' A separate set holds the lookups, so the form's own Ogrenciler table and the grids bound
        ' to it are left untouched.
        Dim bulunan As New smsdataDataSet
        gelmedi_mesajlari.Rows.Clear()
        For i As Integer = 0 To idler.Length - 1
            OgrencilerTableAdapter.NumarayaGoreBul(bulunan.Ogrenciler, Trim(nolar(i)))
            ' Only a found student whose trimmed parent phone is exactly 10 characters is sent to;
            ' the others are left out of gonderilenler and so are not reported back.
            If bulunan.Ogrenciler.Rows.Count > 0 AndAlso Len(Trim(CStr(If(bulunan.Ogrenciler.Rows(0)("veli_cep"), "")))) = 10 Then
                ' Slots are indexed by gonderilenler.Count, so sent messages are packed from 0
                ' without gaps: with ids 7, 8 and 9 and no phone for 8, slots 0 and 1 hold 7 and
                ' 9.
                Numaralar(gonderilenler.Count) = Trim(bulunan.Ogrenciler.Rows(0)("veli_cep"))
                Mesajlar(gonderilenler.Count) = OzelKarakterTemizle(TRKarakterTemizle(Trim(metinler(i))))
                gelmedi_mesajlari.Rows.Add(Numaralar(gonderilenler.Count), Mesajlar(gonderilenler.Count))
                gonderilenler.Add(Trim(idler(i)))
            End If
        Next
        If gonderilenler.Count = 0 Then Exit Sub

        ' Mesaj_Gonder takes no arguments, so account, sender name and count go into these shared
        ' fields just before the call; Mesaj_Adeti is the number of filled slots.
        Kullanici_Adi = Trim(Kullanici_bilgileriDataGridView.Rows(0).Cells(0).Value)
        Sifresi = Trim(Kullanici_bilgileriDataGridView.Rows(0).Cells(1).Value)
        Gonderen_Adi = Trim(Gonderen_adlariDataGridView.Rows(0).Cells(0).Value)
        Mesaj_Adeti = gonderilenler.Count
        ' Anything but "200" stops here: no history row is written and nothing is reported to the
        ' page.
        If Mesaj_Gonder() <> "200" Then Exit Sub

        ' The key is built like Form4's codes, from the time's parts joined without padding; one
        ' history row covers the whole batch with its message count.
        Dim Benzersiz As String = Now.Year & Now.Month & Now.Day & Now.Hour & Now.Minute & Now.Second & Now.Millisecond
        Gonderim_gecmisiTableAdapter.Insert(Benzersiz, Today.Date, Format(Now, "HH:mm"), "Velinin Cebine", Mesaj_ID, Mesaj_Adeti)

        WebBrowser3.Document.GetElementById("durum").InnerText = ""
        ' The sent message ids go back "|"-joined in the order they were sent.
        WebBrowser3.Document.GetElementById("gonderilenler").InnerText = String.Join("|", gonderilenler)
        WebBrowser3.Document.All("tikla2").InvokeMember("click")
        ' Waits for the page's reply to the report; its content is not checked.
        Do
            durum = WebBrowser3.Document.GetElementById("durum").InnerText
            System.Windows.Forms.Application.DoEvents()
        Loop Until Len(durum) > 0
    End Sub

End Class
