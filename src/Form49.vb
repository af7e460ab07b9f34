''' <summary>
''' Dialog that drives a hidden web page in WebBrowser1 for all server traffic: it writes values
''' into the page's elements, clicks its buttons, then polls a status element until the page's
''' script fills it in. Form49_Shown loads the page and reads the stored times, and Button2_Click
''' later reuses that same loaded document to save, so the page must stay loaded while the form is
''' open.
''' </summary>
Public Class Form49

    ''' <summary>
    ''' Institution id, user name and password are read from the first yoklama_bilgi row in
    ''' Form49_Shown and copied into the page by Sayfa_Ac_Kontrol_Et.
    ''' </summary>
    Dim kurumid As String
    Dim kullaniciadi As String
    Dim sifre As String

    ''' <summary>
    ''' Blocks the caller until the current navigation finishes by pumping messages until
    ''' WebBrowser1_DocumentCompleted sets Tag to "Loaded". Tag is then cleared so the next call
    ''' starts from a known state. DocumentCompleted arrives through the message loop, so it cannot
    ''' fire before Tag is set to "Loading" here.
    ''' </summary>
    Function BEKLE()
        WebBrowser1.Tag = "Loading"
        Do
            Application.DoEvents()
        Loop Until WebBrowser1.Tag Is "Loaded" 'KULLANIYORUM
        WebBrowser1.Tag = ""
        Return 1
    End Function
    ''' <summary>
    ''' Signals BEKLE that the document is ready, using WebBrowser1.Tag as the shared flag between
    ''' the two.
    ''' </summary>
    Private Sub WebBrowser1_DocumentCompleted(ByVal sender As Object, ByVal e As System.Windows.Forms.WebBrowserDocumentCompletedEventArgs) Handles WebBrowser1.DocumentCompleted
        WebBrowser1.Tag = "Loaded" 'KULLANIYORUM
        Application.DoEvents()
    End Sub

    ''' <summary>
    ''' Loads the service page and checks the stored credentials against it. On "HATA" or "YOK" it
    ''' shows a message, hides the wait label and disposes the form, yet still returns 1. Callers
    ''' must therefore test IsDisposed before touching the page again.
    ''' </summary>
    Function Sayfa_Ac_Kontrol_Et()

        WebBrowser1.Navigate(Form1.web5)
        BEKLE()

        ' The page must be fully loaded here, which is why BEKLE runs first; otherwise
        ' GetElementById would find nothing.
        WebBrowser1.Document.GetElementById("kurum_id").InnerText = kurumid
        WebBrowser1.Document.GetElementById("kullanici_adi").InnerText = kullaniciadi
        WebBrowser1.Document.GetElementById("sifresi").InnerText = sifre

        Dim sonuc As String

        ' The status element is emptied before the click so that the loop below waits for a fresh
        ' answer from the page script, not a value left from an earlier call.
        WebBrowser1.Document.GetElementById("durum").InnerText = ""
        WebBrowser1.Document.All.Item("tikla").InvokeMember("click")

        sonuc = ""
        ' Keeps pumping messages so the page script can run, until it writes any non-empty text.
        ' "HATA" and "YOK" are failures and any other text counts as success.
        Dim Bekleme_Sonu As Date = Now.AddMinutes(1)
        Do
            sonuc = WebBrowser1.Document.GetElementById("durum").InnerText
            Application.DoEvents()
        Loop Until Len(sonuc) > 0 Or Now > Bekleme_Sonu
        ' A page that gives no answer within a minute counts as a failed request.
        If Len(sonuc) = 0 Then sonuc = "HATA"

        If sonuc = "HATA" Then
            MsgBox("          Bilgileriniz Alinmaya Calisirken Bir Hata Olustu. Lutfen Daha Sonra Tekrar Deneyiniz. Sorun Devam Ederse Musteri Hizmetlerimizi Arayiniz.", _
            MsgBoxStyle.OkOnly, "BILGILER ALINAMADI")
            ExcelBekle.Visible = False
            Dispose()
        End If
        If sonuc = "YOK" Then
            MsgBox("          Kullanici Adi ve Sifre Bilgileriniz Hatali. Lutfen, Ana Sayfadaki Kullanici Servis Bilgileri Bolumunden Dogru Bilgilerinizi Programa Giriniz.", _
            MsgBoxStyle.OkOnly, "HATALI BILGI")
            ExcelBekle.Visible = False
            Dispose()
        End If

        Return 1
    End Function

    ''' <summary>
    ''' Asks the page for the saved schedule and spreads it over the controls. It assumes
    ''' Sayfa_Ac_Kontrol_Et has already loaded and logged in the page. "YOK" means nothing is stored
    ''' yet, so the pickers stay at the 00:00 set by Form49_Load and single shift is preselected.
    ''' </summary>
    Function Saat_Getir()

        Dim sonuc As String

        Dim bolucu() As String = New String(50) {}
        Dim gelen_saatler As String
        Dim gelen_ogretim As Integer
        Dim gelen_grb As String
        Dim gelen_gri As String
        Dim gelen_gru As String
        Dim gelen_grd As String

        ' Same clear-click-poll pattern as the credential check, but using the getir_durum element
        ' and the tikla2 button.
        WebBrowser1.Document.GetElementById("getir_durum").InnerText = ""
        WebBrowser1.Document.All.Item("tikla2").InvokeMember("click")

        sonuc = ""
        Dim Bekleme_Sonu As Date = Now.AddMinutes(1)
        Do
            sonuc = WebBrowser1.Document.GetElementById("getir_durum").InnerText
            Application.DoEvents()
        Loop Until Len(sonuc) > 0 Or Now > Bekleme_Sonu
        ' A page that gives no answer within a minute counts as a failed request.
        If Len(sonuc) = 0 Then sonuc = "HATA"

        If sonuc = "HATA" Then
            MsgBox("          Saatler Alinmaya Calisirken Bir Hata Olustu. Lutfen Daha Sonra Tekrar Deneyiniz. Sorun Devam Ederse Musteri Hizmetlerimizi Arayiniz.", _
            MsgBoxStyle.OkOnly, "BILGILER ALINAMADI")
            ExcelBekle.Visible = False
            Dispose()
            Return 1
        End If
        If sonuc = "YOK" Then
            RadioButton1.Checked = True
            ExcelBekle.Visible = False
            Return 1
        End If

        ' The page returns the times as one pipe-separated string, "-" when empty, plus the shift
        ' mode and up to four group start numbers as text. The numbers are converted implicitly on
        ' assignment.
        gelen_saatler = WebBrowser1.Document.GetElementById("gelen_saatler").InnerText
        gelen_ogretim = WebBrowser1.Document.GetElementById("gelen_ogretim").InnerText
        gelen_grb = WebBrowser1.Document.GetElementById("gelen_grb").InnerText
        gelen_gri = WebBrowser1.Document.GetElementById("gelen_gri").InnerText
        gelen_gru = WebBrowser1.Document.GetElementById("gelen_gru").InnerText
        gelen_grd = WebBrowser1.Document.GetElementById("gelen_grd").InnerText

        If Not gelen_saatler = "-" Then
            ' The string uses the format Button2_Click builds, 30 HH:mm values each followed by
            ' "|". For example, "08:30|09:20|...|00:00|" splits into 31 pieces, the last one
            ' empty, and pieces 0 to 29 fill pickers 1 to 30 in order.
            bolucu = gelen_saatler.Split("|")

            If bolucu.Length > 0 Then
                DateTimePicker1.Text = bolucu(0)
                DateTimePicker2.Text = bolucu(1)
                DateTimePicker3.Text = bolucu(2)
                DateTimePicker4.Text = bolucu(3)
                DateTimePicker5.Text = bolucu(4)
                DateTimePicker6.Text = bolucu(5)
                DateTimePicker7.Text = bolucu(6)
                DateTimePicker8.Text = bolucu(7)
                DateTimePicker9.Text = bolucu(8)
                DateTimePicker10.Text = bolucu(9)
                DateTimePicker11.Text = bolucu(10)
                DateTimePicker12.Text = bolucu(11)
                DateTimePicker13.Text = bolucu(12)
                DateTimePicker14.Text = bolucu(13)
                DateTimePicker15.Text = bolucu(14)
                DateTimePicker16.Text = bolucu(15)
                DateTimePicker17.Text = bolucu(16)
                DateTimePicker18.Text = bolucu(17)
                DateTimePicker19.Text = bolucu(18)
                DateTimePicker20.Text = bolucu(19)
                DateTimePicker21.Text = bolucu(20)
                DateTimePicker22.Text = bolucu(21)
                DateTimePicker23.Text = bolucu(22)
                DateTimePicker24.Text = bolucu(23)
                DateTimePicker25.Text = bolucu(24)
                DateTimePicker26.Text = bolucu(25)
                DateTimePicker27.Text = bolucu(26)
                DateTimePicker28.Text = bolucu(27)
                DateTimePicker29.Text = bolucu(28)
                DateTimePicker30.Text = bolucu(29)
            End If

            ' Mode 1 fills only the two single-shift group fields. Mode 2 fills the four
            ' double-shift fields, and any other value leaves the radio buttons unchanged. The
            ' NumericUpDown controls accept only 1 to 30.
            If gelen_ogretim = 1 Then
                RadioButton1.Checked = True
                NumericUpDown1.Value = gelen_grb
                NumericUpDown2.Value = gelen_gri
            End If

            If gelen_ogretim = 2 Then
                RadioButton2.Checked = True
                NumericUpDown3.Value = gelen_grb
                NumericUpDown4.Value = gelen_gri
                NumericUpDown5.Value = gelen_gru
                NumericUpDown6.Value = gelen_grd
            End If

        End If

        ExcelBekle.Visible = False

        Return 1
    End Function

    ''' <summary>
    ''' Resets all 30 pickers to "00:00", the value the save logic treats as an unused lesson slot.
    ''' Both the form load and the reset button (Button7) use it.
    ''' </summary>
    Function Saat_Sifirla()

        DateTimePicker1.Text = "00" + ":" + "00"
        DateTimePicker2.Text = "00" + ":" + "00"
        DateTimePicker3.Text = "00" + ":" + "00"
        DateTimePicker4.Text = "00" + ":" + "00"
        DateTimePicker5.Text = "00" + ":" + "00"
        DateTimePicker6.Text = "00" + ":" + "00"
        DateTimePicker7.Text = "00" + ":" + "00"
        DateTimePicker8.Text = "00" + ":" + "00"
        DateTimePicker9.Text = "00" + ":" + "00"
        DateTimePicker10.Text = "00" + ":" + "00"
        DateTimePicker11.Text = "00" + ":" + "00"
        DateTimePicker12.Text = "00" + ":" + "00"
        DateTimePicker13.Text = "00" + ":" + "00"
        DateTimePicker14.Text = "00" + ":" + "00"
        DateTimePicker15.Text = "00" + ":" + "00"
        DateTimePicker16.Text = "00" + ":" + "00"
        DateTimePicker17.Text = "00" + ":" + "00"
        DateTimePicker18.Text = "00" + ":" + "00"
        DateTimePicker19.Text = "00" + ":" + "00"
        DateTimePicker20.Text = "00" + ":" + "00"
        DateTimePicker21.Text = "00" + ":" + "00"
        DateTimePicker22.Text = "00" + ":" + "00"
        DateTimePicker23.Text = "00" + ":" + "00"
        DateTimePicker24.Text = "00" + ":" + "00"
        DateTimePicker25.Text = "00" + ":" + "00"
        DateTimePicker26.Text = "00" + ":" + "00"
        DateTimePicker27.Text = "00" + ":" + "00"
        DateTimePicker28.Text = "00" + ":" + "00"
        DateTimePicker29.Text = "00" + ":" + "00"
        DateTimePicker30.Text = "00" + ":" + "00"

        Return 1
    End Function

    ''' <summary>
    ''' Shows the wait label and forces an immediate repaint, because Shown then does its blocking
    ''' network work before the message loop would draw it.
    ''' </summary>
    Private Sub Form49_Load(sender As Object, e As System.EventArgs) Handles MyBase.Load

        ExcelBekle.Visible = True
        ExcelBekle.Refresh()
        Saat_Sifirla()

    End Sub

    ''' <summary>
    ''' Runs after the form is visible so the wait label stays on screen during the network round
    ''' trips. It always disposes the form when no network is available.
    ''' </summary>
    Private Sub Form49_Shown(sender As Object, e As System.EventArgs) Handles MyBase.Shown

        If My.Computer.Network.IsAvailable Then

            ' The local yoklama_bilgi table holds the service credentials. Cells 0, 2 and 3 follow
            ' the grid's column order kurum_id, kurumadi, kullanici_adi, sifresi, so reordering
            ' those columns would change what is read.
            Yoklama_bilgiTableAdapter.Fill(SmsdataDataSet.yoklama_bilgi)
            kurumid = Yoklama_bilgiDataGridView.Rows(0).Cells(0).Value
            kullaniciadi = Yoklama_bilgiDataGridView.Rows(0).Cells(2).Value
            sifre = Yoklama_bilgiDataGridView.Rows(0).Cells(3).Value

            ' "-" in kurum_id marks credentials that were never entered, so the dialog closes
            ' without contacting the service.
            If kurumid = "-" Then
                MsgBox("          Henuz Online Sistem Kullanici Bilgilerinizi Programa Tanitmamissiniz. Lutfen, Ana Sayfadaki Kullanici Servis Bilgileri Bolumunden Bilgilerinizi Programa Giriniz.", MsgBoxStyle.OkOnly, "Bilgi Girilmemis")
                ExcelBekle.Visible = False
                Dispose()
                Exit Sub
            End If

            Sayfa_Ac_Kontrol_Et()
            ' Sayfa_Ac_Kontrol_Et may have disposed the form on a failed login. Without this
            ' check, Saat_Getir would run against a disposed WebBrowser.
            If IsDisposed OrElse Not Visible Then Exit Sub
            Saat_Getir()

        Else

            MsgBox("          Internet Baglantiniz Olmadigindan Ogretmen Bilgileri Alinamiyor.", MsgBoxStyle.OkOnly, "UYARI")
            ExcelBekle.Visible = False
            Dispose()

        End If

    End Sub

    Private Sub Button7_Click(sender As System.Object, e As System.EventArgs) Handles Button7.Click

        Saat_Sifirla()

    End Sub

    ''' <summary>
    ''' Validates the edited schedule, derives the last lesson, and posts everything through the
    ''' page that Form49_Shown left loaded. Every early exit hides the wait label before showing its
    ''' message.
    ''' </summary>
    Private Sub Button2_Click(sender As System.Object, e As System.EventArgs) Handles Button2.Click

        If MsgBox("          Girmis Oldugunuz Saatler Online Sisteme Kaydedilecektir. Devam Edip Islemin Tamamlanmasini Onayliyor Musunuz?", MsgBoxStyle.YesNo, "ONAY ALMA") = vbNo Then Exit Sub

        ExcelBekle.Visible = True
        ExcelBekle.Refresh()

        ' Group start lesson numbers must not decrease from one group to the next, though equal
        ' values pass. For example, groups 1 and 5 are accepted, while 5 and 1 are rejected.
        If RadioButton1.Checked Then

            If NumericUpDown1.Value > NumericUpDown2.Value Then
                ExcelBekle.Visible = False
                MsgBox("          1. Grup Ders Baslangic Degeri, 2. Grup Ders Baslangic Degerinden Buyuk Olamaz.", MsgBoxStyle.OkOnly, "HATALI SECIM")
                Exit Sub
            End If

        End If

        If RadioButton2.Checked Then

            If NumericUpDown3.Value > NumericUpDown4.Value Then
                ExcelBekle.Visible = False
                MsgBox("          1. Grup Ders Baslangic Degeri, 2. Grup Ders Baslangic Degerinden Buyuk Olamaz.", MsgBoxStyle.OkOnly, "HATALI SECIM")
                Exit Sub
            End If

            If NumericUpDown4.Value > NumericUpDown5.Value Then
                ExcelBekle.Visible = False
                MsgBox("          2. Grup Ders Baslangic Degeri, 3. Grup Ders Baslangic Degerinden Buyuk Olamaz.", MsgBoxStyle.OkOnly, "HATALI SECIM")
                Exit Sub
            End If

            If NumericUpDown5.Value > NumericUpDown6.Value Then
                ExcelBekle.Visible = False
                MsgBox("          3. Grup Ders Baslangic Degeri, 4. Grup Ders Baslangic Degerinden Buyuk Olamaz.", MsgBoxStyle.OkOnly, "HATALI SECIM")
                Exit Sub
            End If

        End If

        ' Lesson 1 at 00:00 would mean no lessons at all, because 00:00 marks the end of the used
        ' slots.
        If DateTimePicker1.Text = "00:00" Then
            ExcelBekle.Visible = False
            MsgBox("          1.Ders Saatini 00:00 Olarak Girmissiniz. Program 00:00 Ibaresine Kadar Olan Saatleri Hesaplar, Kalan Saatleri Bos Olarak Gorur. Lutfen Saatlerinizi Duzeltin.", MsgBoxStyle.OkOnly, "HATA")
            Exit Sub
        End If

        Dim kurum_id2 As String
        Dim kayit_id2 As String
        Dim saatler_kayit As String
        Dim ogretim As Integer
        Dim grb2 As Integer
        Dim gri2 As Integer
        Dim gru2 As Integer
        Dim grd2 As Integer

        '------------YENI EKLENENLER-------------

        Dim son_ders_no As Integer = 0
        Dim son_ders_saati As String = ""

        ' Finds the first picker from 2 onward that reads "00:00" and records the lesson before it
        ' as the last one. For example, if pickers 1 to 7 are set and picker 8 is 00:00,
        ' son_ders_no is 7 and son_ders_saati is picker 7's text. Slots after that first 00:00 are
        ' ignored here but are still sent in the full list.
        If DateTimePicker2.Text = "00:00" Then
            son_ders_no = 1
            son_ders_saati = DateTimePicker1.Text
        ElseIf DateTimePicker3.Text = "00:00" Then
            son_ders_no = 2
            son_ders_saati = DateTimePicker2.Text
        ElseIf DateTimePicker4.Text = "00:00" Then
            son_ders_no = 3
            son_ders_saati = DateTimePicker3.Text
        ElseIf DateTimePicker5.Text = "00:00" Then
            son_ders_no = 4
            son_ders_saati = DateTimePicker4.Text
        ElseIf DateTimePicker6.Text = "00:00" Then
            son_ders_no = 5
            son_ders_saati = DateTimePicker5.Text
        ElseIf DateTimePicker7.Text = "00:00" Then
            son_ders_no = 6
            son_ders_saati = DateTimePicker6.Text
        ElseIf DateTimePicker8.Text = "00:00" Then
            son_ders_no = 7
            son_ders_saati = DateTimePicker7.Text
        ElseIf DateTimePicker9.Text = "00:00" Then
            son_ders_no = 8
            son_ders_saati = DateTimePicker8.Text
        ElseIf DateTimePicker10.Text = "00:00" Then
            son_ders_no = 9
            son_ders_saati = DateTimePicker9.Text
        ElseIf DateTimePicker11.Text = "00:00" Then
            son_ders_no = 10
            son_ders_saati = DateTimePicker10.Text
        ElseIf DateTimePicker12.Text = "00:00" Then
            son_ders_no = 11
            son_ders_saati = DateTimePicker11.Text
        ElseIf DateTimePicker13.Text = "00:00" Then
            son_ders_no = 12
            son_ders_saati = DateTimePicker12.Text
        ElseIf DateTimePicker14.Text = "00:00" Then
            son_ders_no = 13
            son_ders_saati = DateTimePicker13.Text
        ElseIf DateTimePicker15.Text = "00:00" Then
            son_ders_no = 14
            son_ders_saati = DateTimePicker14.Text
        ElseIf DateTimePicker16.Text = "00:00" Then
            son_ders_no = 15
            son_ders_saati = DateTimePicker15.Text
        ElseIf DateTimePicker17.Text = "00:00" Then
            son_ders_no = 16
            son_ders_saati = DateTimePicker16.Text
        ElseIf DateTimePicker18.Text = "00:00" Then
            son_ders_no = 17
            son_ders_saati = DateTimePicker17.Text
        ElseIf DateTimePicker19.Text = "00:00" Then
            son_ders_no = 18
            son_ders_saati = DateTimePicker18.Text
        ElseIf DateTimePicker20.Text = "00:00" Then
            son_ders_no = 19
            son_ders_saati = DateTimePicker19.Text
        ElseIf DateTimePicker21.Text = "00:00" Then
            son_ders_no = 20
            son_ders_saati = DateTimePicker20.Text
        ElseIf DateTimePicker22.Text = "00:00" Then
            son_ders_no = 21
            son_ders_saati = DateTimePicker21.Text
        ElseIf DateTimePicker23.Text = "00:00" Then
            son_ders_no = 22
            son_ders_saati = DateTimePicker22.Text
        ElseIf DateTimePicker24.Text = "00:00" Then
            son_ders_no = 23
            son_ders_saati = DateTimePicker23.Text
        ElseIf DateTimePicker25.Text = "00:00" Then
            son_ders_no = 24
            son_ders_saati = DateTimePicker24.Text
        ElseIf DateTimePicker26.Text = "00:00" Then
            son_ders_no = 25
            son_ders_saati = DateTimePicker25.Text
        ElseIf DateTimePicker27.Text = "00:00" Then
            son_ders_no = 26
            son_ders_saati = DateTimePicker26.Text
        ElseIf DateTimePicker28.Text = "00:00" Then
            son_ders_no = 27
            son_ders_saati = DateTimePicker27.Text
        ElseIf DateTimePicker29.Text = "00:00" Then
            son_ders_no = 28
            son_ders_saati = DateTimePicker28.Text
        ElseIf DateTimePicker30.Text = "00:00" Then
            son_ders_no = 29
            son_ders_saati = DateTimePicker29.Text
        ElseIf son_ders_no = 0 Then
            son_ders_no = 30
            son_ders_saati = DateTimePicker30.Text
        End If

        '-----------------------------------------

        saatler_kayit = DateTimePicker1.Text + "|" + DateTimePicker2.Text + "|" + DateTimePicker3.Text + "|" + DateTimePicker4.Text + "|" + DateTimePicker5.Text + "|" + _
        DateTimePicker6.Text + "|" + DateTimePicker7.Text + "|" + DateTimePicker8.Text + "|" + DateTimePicker9.Text + "|" + DateTimePicker10.Text + "|" + DateTimePicker11.Text + "|" + _
        DateTimePicker12.Text + "|" + DateTimePicker13.Text + "|" + DateTimePicker14.Text + "|" + DateTimePicker15.Text + "|" + DateTimePicker16.Text + "|" + DateTimePicker17.Text + "|" + _
        DateTimePicker18.Text + "|" + DateTimePicker19.Text + "|" + DateTimePicker20.Text + "|" + DateTimePicker21.Text + "|" + DateTimePicker22.Text + "|" + DateTimePicker23.Text + "|" + _
        DateTimePicker24.Text + "|" + DateTimePicker25.Text + "|" + DateTimePicker26.Text + "|" + DateTimePicker27.Text + "|" + DateTimePicker28.Text + "|" + DateTimePicker29.Text + "|" + _
        DateTimePicker30.Text + "|"

        ' In single shift, the third and fourth group numbers are sent as 0. If neither radio
        ' button is checked, ogretim and the group values keep their Integer default of 0.
        If RadioButton1.Checked Then
            ogretim = 1
            grb2 = NumericUpDown1.Value
            gri2 = NumericUpDown2.Value
            gru2 = 0
            grd2 = 0
        End If
        If RadioButton2.Checked Then
            ogretim = 2
            grb2 = NumericUpDown3.Value
            gri2 = NumericUpDown4.Value
            gru2 = NumericUpDown5.Value
            grd2 = NumericUpDown6.Value
        End If

        ' date1 is a String array, so each time part is stored as text without zero padding. For
        ' example, month 3 and day 7 become "3" and "7".
        Dim date1 As String() = New String(6) {}
        date1(0) = Now.Year
        date1(1) = Now.Month
        date1(2) = Now.Day
        date1(3) = Now.Hour
        date1(4) = Now.Minute
        date1(5) = Now.Second
        date1(6) = Now.Millisecond

        ' Because every operand is a String, + concatenates rather than adds. The record id is the
        ' timestamp parts joined with no separator.
        kayit_id2 = date1(0) + date1(1) + date1(2) + date1(3) + date1(4) + date1(5) + date1(6)

        WebBrowser1.Document.GetElementById("kayit_id").InnerText = kayit_id2
        WebBrowser1.Document.GetElementById("saatler").InnerText = saatler_kayit
        ' The integers are converted to text implicitly when written into the page elements.
        WebBrowser1.Document.GetElementById("ogretim").InnerText = ogretim
        WebBrowser1.Document.GetElementById("grb").InnerText = grb2
        WebBrowser1.Document.GetElementById("gri").InnerText = gri2
        WebBrowser1.Document.GetElementById("gru").InnerText = gru2
        WebBrowser1.Document.GetElementById("grd").InnerText = grd2

        '-----------YENI EKLENENLER-------------

        WebBrowser1.Document.GetElementById("son_ders_no").InnerText = son_ders_no
        WebBrowser1.Document.GetElementById("son_ders_saati").InnerText = son_ders_saati

        '---------------------------------------

        Dim sonuc As String

        ' Same clear-click-poll pattern as the other calls, using kayit_durum and the tikla1
        ' button. Only "HATA" is treated as a failure, and any other non-empty text is reported as
        ' a successful save.
        WebBrowser1.Document.GetElementById("kayit_durum").InnerText = ""
        WebBrowser1.Document.All.Item("tikla1").InvokeMember("click")

        sonuc = ""
        Dim Bekleme_Sonu As Date = Now.AddMinutes(1)
        Do
            sonuc = WebBrowser1.Document.GetElementById("kayit_durum").InnerText
            Application.DoEvents()
        Loop Until Len(sonuc) > 0 Or Now > Bekleme_Sonu
        ' A page that gives no answer within a minute counts as a failed request.
        If Len(sonuc) = 0 Then sonuc = "HATA"

        If sonuc = "HATA" Then
            ExcelBekle.Visible = False
            MsgBox("          Online Sisteme Kayit Esnasinda Sistemden Kaynakli Bir Sorun Olustu. Bu Sorun Gecici Olabilir. Lutfen Daha Sonra Tekrar Deneyiniz. Eger Sorun Devam Edecek Olursa Lutfen Musteri Hizmetlerimizi Arayiniz.", _
            MsgBoxStyle.OkOnly, "HATA")
            Exit Sub
        End If

        ExcelBekle.Visible = False
        MsgBox("          Ders Saatleri Kayit Isleminiz Basariyla Gerceklestirildi.", MsgBoxStyle.OkOnly, "SONUC")

    End Sub

End Class
