' Windows form that loads a list of years and then a student list from a web page opened in an
' embedded browser, lets the user tick rows in two grids, and sends batches of text messages to an
' SMS web service as a hand-built JSON request. Load fills the local data tables and reads the
' online credentials from the first settings row. Shown then calls eoy_getir and ogrenci_getir in
' that order; both drive the page through BEKLE and WebBrowser1_DocumentCompleted, which talk only
' through WebBrowser1.Tag. islemyap keeps a year change from reloading students until the first
' load has finished. Mesaj_Gonder reads the public number and message arrays, Mesaj_Adeti and the
' sender credentials, which a caller must fill first, and leaves the service's reply id in
' Mesaj_ID.
Partial Public Class Form62
    Inherits System.Windows.Forms.Form

    Friend WithEvents ExcelBekle As System.Windows.Forms.Label
    Friend WithEvents SmsdataDataSet As BeldaZa.smsdataDataSet
    Friend WithEvents Yoklama_bilgiTableAdapter As BeldaZa.smsdataDataSetTableAdapters.yoklama_bilgiTableAdapter
    Friend WithEvents Yoklama_bilgiDataGridView As System.Windows.Forms.DataGridView
    Friend WithEvents Kullanici_bilgileriTableAdapter As BeldaZa.smsdataDataSetTableAdapters.kullanici_bilgileriTableAdapter
    Friend WithEvents ComboBox1 As System.Windows.Forms.ComboBox
    Friend WithEvents WebBrowser1 As System.Windows.Forms.WebBrowser
    Friend WithEvents DataGridView3 As System.Windows.Forms.DataGridView
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents DataGridView1 As System.Windows.Forms.DataGridView
    Friend WithEvents CheckBox3 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox2 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox1 As System.Windows.Forms.CheckBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents SMSTuru As System.Windows.Forms.ComboBox
    Friend WithEvents DataGridView5 As System.Windows.Forms.DataGridView
    Friend WithEvents Gonderen_adlariTableAdapter As BeldaZa.smsdataDataSetTableAdapters.gonderen_adlariTableAdapter
    Friend WithEvents OgrencilerBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents OgrencilerTableAdapter As BeldaZa.smsdataDataSetTableAdapters.OgrencilerTableAdapter
    Friend WithEvents OgrencilerDataGridView As System.Windows.Forms.DataGridView
    Friend WithEvents DataGridViewTextBoxColumn19 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn27 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Gonderim_gecmisiBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents Gonderim_gecmisiTableAdapter As BeldaZa.smsdataDataSetTableAdapters.gonderim_gecmisiTableAdapter

    ''' <summary>
    ''' Back colours for ticked rows: SecAnaRenk goes on the first cell of a row and SecAltRenk on
    ''' the rest; unticking resets cells to Color.Empty.
    ''' </summary>
    Dim SecAnaRenk As Color = Color.FromArgb(28, 113, 170), SecAltRenk As Color = Color.FromArgb(140, 198, 236)
    ''' <summary>
    ''' Credentials copied from the first settings row in Load and written into the web page's
    ''' fields before each request.
    ''' </summary>
    Dim kurumid, kullaniciadi, sifre As String
    ''' <summary>
    ''' False until the first student load in Shown is done, so the SelectedIndexChanged fired while
    ''' eoy_getir fills ComboBox1 does not start a second, overlapping load.
    ''' </summary>
    Dim islemyap As Boolean
    ''' <summary>
    ''' Parallel arrays with slots 0 to 9999: the number at an index receives the message at the
    ''' same index; only the first Mesaj_Adeti entries are sent.
    ''' </summary>
    Public Numaralar(9999), Mesajlar(9999) As String
    Public Mesaj_Adeti As Integer
    Public Kullanici_Adi, Sifresi, Gonderen_Adi As String
    Public Mesaj_ID As String

    'Gönderilecek mesajların gönderileceği yer
    Function Mesaj_Gonder()
        ' Builds the whole request body by string concatenation, passing every user value through
        ' JsonMetni so quotes, backslashes and control characters cannot break the JSON.
        Dim mesajlar_icin As String

        mesajlar_icin = "{""Credential"":{""Username"":""" & JsonMetni(Kullanici_Adi) & """,""Password"":""" & JsonMetni(Sifresi) & """,""ResellerID"":2},"
        Dim Turk_Karakterli As String = ""
        ' Each recipient object carries its own text in CustomField1 behind the "[Mesaj1]"
        ' placeholder, and SmsContent below is that placeholder alone, so one request holds a
        ' different text for each number.
        For MK = 0 To Mesaj_Adeti - 1
            Turk_Karakterli = Turk_Karakterli & "{""Msisdn"":""" & JsonMetni(Numaralar(MK)) & """,""Name"":"""",""Surname"":"""",""CustomField1"":""[Mesaj1]:" & JsonMetni(Mesajlar(MK)) & """},"
        Next
        ' Drops the comma left after the last recipient object; for two recipients "{…},{…},"
        ' becomes "{…},{…}". Mesaj_Adeti must be at least one, or there is no comma to remove and
        ' Remove is called with -1.
        Turk_Karakterli = Turk_Karakterli.Remove(Turk_Karakterli.Length - 1)
        Turk_Karakterli = """Sms"":{""ToMsisdns"":[" & Turk_Karakterli & "],"

        mesajlar_icin = mesajlar_icin & Turk_Karakterli
        mesajlar_icin = mesajlar_icin & """ToGroups"":[],""IsCreateFromTeplate"":true,""SmsTitle"":""" & JsonMetni(Gonderen_Adi) & """,""SmsContent"":""[Mesaj1]"","
        mesajlar_icin = mesajlar_icin & """RequestGuid"":"""",""CanSendSmsToDuplicateMsisdn"":false,""SmsSendingType"":""ByNumber"",""SmsCoding"":""String"","

        mesajlar_icin = mesajlar_icin & """SenderName"":""" & JsonMetni(Gonderen_Adi) & """,""Route"":0,""ValidityPeriod"":0,""DataCoding"":""Default""}}"

        Dim sonuc_yazi As String
        Dim sunucunun_cevabı As String
        Dim id_bas, id_son As Integer
        Dim Objhttp = CreateObject("MSXML2.ServerXMLHTTP")
        ' The third argument False makes the call synchronous, so ResponseText is ready as soon as
        ' send returns and the UI thread waits for the reply.
        Objhttp.Open("POST", "https://api2.ekomesaj.com/json/syncreply/SendInstantSms", False)
        Objhttp.setRequestHeader("Content-Type", "application/json")
        Objhttp.send(mesajlar_icin)
        sonuc_yazi = Objhttp.ResponseText
        'sistemden cevap geldi, geri gelen cevap içinden gereken bilgiler kelimeler alınıp değerlendiriliyor
        id_son = sonuc_yazi.IndexOf(",")
        ' Positions are read by fixed offsets rather than by a JSON parser: the id is taken from
        ' index 13 up to the first comma, and the three-character code starts 6 characters after
        ' the start of "Code". If "Code" begins at index 40, the code is read from indexes 46 to
        ' 48.
        id_bas = sonuc_yazi.IndexOf("Code") + 6
        ' IndexOf returns -1 when text is missing, which makes id_bas 5 or id_son -1; any such
        ' case, or a reply too short for the code, returns an empty string and leaves Mesaj_ID
        ' unchanged.
        If id_son < 13 OrElse id_bas < 6 OrElse id_bas + 3 > sonuc_yazi.Length Then Return ""
        Mesaj_ID = sonuc_yazi.Substring(13, id_son - 13)
        sunucunun_cevabı = sonuc_yazi.Substring(id_bas, 3)
        Return sunucunun_cevabı

    End Function
    Private Function JsonMetni(ByVal deger As String) As String
        If deger Is Nothing Then Return ""
        Dim sb As New System.Text.StringBuilder(deger.Length)
        For Each c As Char In deger
            Select Case c
                Case """"c
                    sb.Append("\""")
                Case "\"c
                    sb.Append("\\")
                Case Else
                    If AscW(c) < 32 Then
                        sb.Append("\u").Append(AscW(c).ToString("x4"))
                    Else
                        sb.Append(c)
                    End If
            End Select
        Next
        Return sb.ToString()
    End Function
    ''' <summary>
    ''' Takes the three characters found after the "Code" marker in a reply text; Mid is 1-based,
    ''' hence the +1 on a zero-based IndexOf position.
    ''' </summary>
    Function Kod_Bul(Yazi As String)
        'ÇIKAN YAZI @@@@@ Status:c7e18fe4-259a-4933-ae6d-7d6cbfe5ffcd,Code:001,Data:
        Dim id_bas As Integer = Yazi.IndexOf("Code") + 6
        Dim sonuc As String = Mid(Yazi, id_bas + 1, 3)
        Return sonuc

    End Function
    ''' <summary>
    ''' Maps the Turkish letters İ, Ö, ö, ı, Ğ, ğ, Ş, ş, Ç, ç, Ü and ü to plain ASCII, so "Öğrenci"
    ''' becomes "Ogrenci"; every other character is left as it is.
    ''' </summary>
    Function TRKarakterTemizle(ByVal GelenStr As String) As String
        Dim Str_ As String
        Str_ = Replace(GelenStr, "İ", "I")
        Str_ = Replace(Str_, "Ö", "O")
        Str_ = Replace(Str_, "ö", "o")
        Str_ = Replace(Str_, "ı", "i")
        Str_ = Replace(Str_, "Ğ", "G")
        Str_ = Replace(Str_, "ğ", "g")
        Str_ = Replace(Str_, "Ş", "S")
        Str_ = Replace(Str_, "ş", "s")
        Str_ = Replace(Str_, "Ç", "C")
        Str_ = Replace(Str_, "ç", "c")
        Str_ = Replace(Str_, "Ü", "U")
        Str_ = Replace(Str_, "ü", "u")
        TRKarakterTemizle = Str_
    End Function
    ''' <summary>
    ''' Replaces &amp;, &lt; and &gt; with the tokens |31|, |42| and |44| and turns double quotes
    ''' into single quotes, so "a&lt;b" becomes "a|42|b". The tokens contain none of the replaced
    ''' characters, so no later step rewrites an earlier one.
    ''' </summary>
    Function OzelKarakterTemizle(ByVal Gelen As String) As String
        Dim Str_ As String
        Str_ = Replace(Gelen, "&", "|31|")
        Str_ = Replace(Str_, "<", "|42|")
        Str_ = Replace(Str_, ">", "|44|")
        Str_ = Replace(Str_, """", "'")
        OzelKarakterTemizle = Str_
    End Function
    ''' <summary>
    ''' Blocks until the page finishes loading: it marks the browser "Loading" and pumps UI messages
    ''' until DocumentCompleted sets the tag to "Loaded". There is no timeout; the loop ends only
    ''' when that event fires. The tag is cleared afterwards so the next call starts clean.
    ''' </summary>
    Function BEKLE()
        WebBrowser1.Tag = "Loading"
        Do
            Application.DoEvents()
        Loop While WebBrowser1.Tag IsNot "Loaded"
        WebBrowser1.Tag = ""
        Return 1
    End Function
    Private Sub WebBrowser1_DocumentCompleted(ByVal sender As Object, ByVal e As WebBrowserDocumentCompletedEventArgs) Handles WebBrowser1.DocumentCompleted
        ' Signals BEKLE, which is polling this tag from its message loop.
        WebBrowser1.Tag = "Loaded"
        Application.DoEvents()
    End Sub

    ''' <summary>
    ''' Fills ComboBox1 with the years returned by the web page, then selects the last one.
    ''' </summary>
    Function eoy_getir()
        Dim with_eoy(), icerik_eoy As String
        Dim i As Integer
        ComboBox1.Items.Clear()
        '******************* EOY BİLGİSİ *********************
        WebBrowser1.Navigate(Form1.web3)
        ' The page must be fully loaded before its elements are looked up, or GetElementById can
        ' return Nothing.
        BEKLE()
        ' Clears the result field first, so the polling loop below waits for a new answer instead
        ' of reading an old one.
        WebBrowser1.Document.GetElementById("eoyler").InnerText = ""
        WebBrowser1.Document.GetElementById("sinir").InnerText = "0"
        WebBrowser1.Document.GetElementById("kurum_id").InnerText = kurumid
        WebBrowser1.Document.GetElementById("kullanici_adi").InnerText = kullaniciadi
        WebBrowser1.Document.GetElementById("sifresi").InnerText = sifre

        ' The page's own click handler sends the request and writes the answer into "eoyler"; the
        ' loop below polls that field for up to one minute while keeping the UI responsive.
        WebBrowser1.Document.All("tikla").InvokeMember("click")
        icerik_eoy = ""
        Dim Bekleme_Sonu As Date = Now.AddMinutes(1)
        Do
            icerik_eoy = WebBrowser1.Document.GetElementById("eoyler").InnerText
            Application.DoEvents()
        Loop While Len(icerik_eoy) <= 0 And Now <= Bekleme_Sonu
        ' A page that gives no answer within a minute counts as a failed request.
        If Len(icerik_eoy) = 0 Then icerik_eoy = "HATA"
        ' On failure the form disposes itself; Shown checks IsDisposed after this call and stops
        ' before loading students.
        If icerik_eoy = "HATA" Then
            ExcelBekle.Visible = False
            MsgBox("          Online Sisteme Ait Egitim-Ogretim Yillari Alinmaya Calisirken Hata Olustu. Lutfen Daha Sonra Tekrar Deneyiniz. Sorun Devam Ederse Musteri Hizmetlerimizi Arayiniz.", 0, "HATA")
            Me.Dispose()
            Return 1
        End If
        ' The answer is a pipe-separated list, so "a|b|c" gives three items and index 2 is
        ' selected. Selecting raises SelectedIndexChanged, which islemyap holds back during the
        ' first load.
        with_eoy = icerik_eoy.Split(("|"))
        If with_eoy.Length > 0 Then
            For i = 0 To with_eoy.Length - 1
                ComboBox1.Items.Add(with_eoy(i))
            Next
            ComboBox1.SelectedIndex = ComboBox1.Items.Count - 1
        End If
        Return 1
    End Function
    ''' <summary>
    ''' Loads the students for the year in ComboBox1.Text into DataGridView3, one row per student,
    ''' each starting unticked.
    ''' </summary>
    Function ogrenci_getir()
        Dim cikti_adi, with_adi(30000), with_ogrenci(30000), cikti_ogrenci, cikti_numara, with_numara(30000), icerik_numara, with_sinif(30000), cikti_sinifi As String
        Dim i As Integer
        DataGridView3.Rows.Clear()
        WebBrowser1.Navigate(Form1.web3)
        BEKLE()
        ' Cleared so that polling only ends on a fresh status from this request.
        WebBrowser1.Document.GetElementById("durum").InnerText = ""
        WebBrowser1.Document.GetElementById("kurum_id").InnerText = kurumid
        WebBrowser1.Document.GetElementById("kullanici_adi").InnerText = kullaniciadi
        WebBrowser1.Document.GetElementById("bak_eoy").InnerText = ComboBox1.Text
        WebBrowser1.Document.GetElementById("sifresi").InnerText = sifre
        WebBrowser1.Document.All("tikla1").InvokeMember("click")

        icerik_numara = ""
        Dim Bekleme_Sonu As Date = Now.AddMinutes(1)
        Do
            icerik_numara = WebBrowser1.Document.GetElementById("durum").InnerText
            Application.DoEvents()
        Loop While Len(icerik_numara) <= 0 And Now <= Bekleme_Sonu
        ' A page that gives no answer within a minute counts as a failed request.
        If Len(icerik_numara) = 0 Then icerik_numara = "HATA"
        ' The status field doubles as an error channel: HATA (failure or no answer), YOK (wrong
        ' user name or password) and BITTI (licence expired) each show a message and close the
        ' form.
        If icerik_numara = "HATA" Then
            MsgBox("          Ogrenci Bilgileriniz Alinmaya Calisirken Bir Hata Olustu. Lutfen Daha Sonra Tekrar Deneyiniz. Sorun Devam Ederse Musteri Hizmetlerimizi Arayiniz.", 0, "OGRENCILER ALINAMADI")
            ExcelBekle.Visible = False
            Me.Dispose()
            Return 1
        End If

        If icerik_numara = "YOK" Then
            MsgBox("          Kullanici Adi ve Sifre Bilgileriniz Hatali. Lutfen, Ana Sayfadaki Kullanici Servis Bilgileri Bolumunden Dogru Bilgilerinizi Programa Giriniz.", 0, "HATALI BILGI")
            ExcelBekle.Visible = False
            Me.Dispose()
            Return 1
        End If
        If icerik_numara = "BITTI" Then
            MsgBox("          Online Yoklama Kullanimi Lisans Sureniz Dolmustur. Detayli Bilgi ve Lisans Suresi Uzatma Islemleri Icin Lutfen Musteri Hizmetlerimizi Arayiniz.", 0, "LISANS SURENIZ DOLMUS!")
            ExcelBekle.Visible = False
            Me.Dispose()
            Return 1
        End If

        ' The four fields are pipe-separated lists aligned by position: the student at index i has
        ' the id, number, name and class at index i of each list. A "-" in the id field means
        ' there are no students. The other lists must have at least as many entries as the id
        ' list, or indexing them throws.
        cikti_ogrenci = WebBrowser1.Document.GetElementById("ogrenci_id").InnerText
        cikti_adi = WebBrowser1.Document.GetElementById("adi_soyadi").InnerText
        cikti_numara = WebBrowser1.Document.GetElementById("numarasi").InnerText
        cikti_sinifi = WebBrowser1.Document.GetElementById("sinifi").InnerText
        If cikti_ogrenci <> "-" Then
            with_adi = cikti_adi.Split(("|"))
            with_ogrenci = cikti_ogrenci.Split(("|"))
            with_numara = cikti_numara.Split(("|"))
            with_sinif = cikti_sinifi.Split(("|"))
            If with_ogrenci.Length > 0 Then
                For i = 0 To with_ogrenci.Length - 1
                    DataGridView3.Rows.Add(False, with_ogrenci(i), with_numara(i), with_adi(i), with_sinif(i))
                Next
            End If
        End If
        ' Shows how many students were loaded.
        Label4.Text = DataGridView3.Rows.Count
        ExcelBekle.Visible = False
        Return 1
    End Function
    ''' <summary>
    ''' Fills the local tables, shows the wait label and ticks all three check boxes before the
    ''' remote loads begin.
    ''' </summary>
    Private Sub Form62_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.OgrencilerTableAdapter.Fill(Me.SmsdataDataSet.Ogrenciler)

        ExcelBekle.Visible = True
        ExcelBekle.Refresh()
        CheckBox1.Checked = True
        CheckBox2.Checked = True
        CheckBox3.Checked = True
        Label12.Text = "0"

        DataGridView5.Rows.Clear()

        Me.Yoklama_bilgiTableAdapter.Fill(Me.SmsdataDataSet.yoklama_bilgi)
        Me.Kullanici_bilgileriTableAdapter.Fill(Me.SmsdataDataSet.kullanici_bilgileri)
        Me.Gonderen_adlariTableAdapter.Fill(Me.SmsdataDataSet.gonderen_adlari)
        If Gonderen_adlariComboBox.Items.Count > 0 Then Gonderen_adlariComboBox.SelectedIndex = 0
        SMSTuru.SelectedIndex = 0

        ' Credentials come from cells 0, 2 and 3 of the first settings row, so that grid must hold
        ' at least one row when Load runs. A "-" in the first cell means the online account has
        ' not been set up yet.
        kurumid = Yoklama_bilgiDataGridView.Rows(0).Cells(0).Value
        kullaniciadi = Yoklama_bilgiDataGridView.Rows(0).Cells(2).Value
        sifre = Yoklama_bilgiDataGridView.Rows(0).Cells(3).Value
        If kurumid = "-" Then
            MsgBox("          Henuz Online Sistem Kullanici Bilgilerinizi Programa Tanitmamissiniz. Lutfen, Ana Sayfadaki Kullanici Servis Bilgileri Bolumunden Bilgilerinizi Programa Giriniz.", 0, "Bilgi Girilmemis")
            ExcelBekle.Visible = False
            Me.Dispose()
        End If

    End Sub
    Private Sub Form62_Shown(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Shown
        ' Load may already have disposed the form for missing credentials; this stops Shown from
        ' going on with a dead form.
        If kurumid = "-" Then Dispose() : Exit Sub
        If My.Computer.Network.IsAvailable = True Then
            islemyap = False
            eoy_getir()
            ' eoy_getir disposes the form on error, so the student load must not run then.
            If IsDisposed OrElse Not Visible Then Exit Sub
            ogrenci_getir()
            islemyap = True
            ' Hides columns 0 and 9 to 11 of DataGridView1 and the id column of DataGridView3 once
            ' the data is in place.
            DataGridView1.Columns(0).Visible = False
            DataGridView1.Columns(9).Visible = False
            DataGridView1.Columns(10).Visible = False
            DataGridView1.Columns(11).Visible = False
            DataGridView3.Columns(1).Visible = False
        Else
            MsgBox("          Internet Baglantiniz Olmadigindan Ogretmen Bilgileri Alinamiyor.", 0, "UYARI")
            ExcelBekle.Visible = False
            Me.Dispose()
        End If
    End Sub
    Private Sub ComboBox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox1.SelectedIndexChanged
        ' Ignores changes until the first load in Shown has finished.
        If islemyap = True Then
            ogrenci_getir()
        End If
    End Sub

    ''' <summary>
    ''' Toggles the tick in cell 0 of the clicked row and colours cells 0 to 4 to match; header
    ''' clicks (row index below 0) are ignored.
    ''' </summary>
    Private Sub DataGridView3_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView3.CellClick
        If DataGridView3.Rows.Count = 0 OrElse e.RowIndex < 0 Then
            Exit Sub
        End If
        If DataGridView3.CurrentRow.Cells(0).Value = False Then
            DataGridView3.CurrentRow.Cells(0).Value = True
            DataGridView3.CurrentRow.Cells(0).Style.BackColor = SecAnaRenk
            DataGridView3.CurrentRow.Cells(1).Style.BackColor = SecAltRenk
            DataGridView3.CurrentRow.Cells(2).Style.BackColor = SecAltRenk
            DataGridView3.CurrentRow.Cells(3).Style.BackColor = SecAltRenk
            DataGridView3.CurrentRow.Cells(4).Style.BackColor = SecAltRenk
        Else
            DataGridView3.CurrentRow.Cells(0).Value = False
            DataGridView3.CurrentRow.Cells(0).Style.BackColor = Color.Empty
            DataGridView3.CurrentRow.Cells(1).Style.BackColor = Color.Empty
            DataGridView3.CurrentRow.Cells(2).Style.BackColor = Color.Empty
            DataGridView3.CurrentRow.Cells(3).Style.BackColor = Color.Empty
            DataGridView3.CurrentRow.Cells(4).Style.BackColor = Color.Empty
        End If
        ' With the selection removed, the highlight does not cover the tick colours.
        DataGridView3.CurrentCell.Selected = False
    End Sub

    Private Sub DataGridView3_SelectionChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles DataGridView3.SelectionChanged
        ' Keeps the grid with nothing selected, so tick colours stay visible.
        DataGridView3.ClearSelection()
    End Sub

    ''' <summary>
    ''' Ticks every row of DataGridView3 and applies the ticked colours.
    ''' </summary>
    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        Dim i As Integer
        If DataGridView3.Rows.Count > 0 Then
            For i = 0 To DataGridView3.Rows.Count - 1
                DataGridView3.Rows(i).Cells(0).Value = True
                DataGridView3.Rows(i).Cells(0).Style.BackColor = SecAnaRenk
                DataGridView3.Rows(i).Cells(1).Style.BackColor = SecAltRenk
                DataGridView3.Rows(i).Cells(2).Style.BackColor = SecAltRenk
                DataGridView3.Rows(i).Cells(3).Style.BackColor = SecAltRenk
                DataGridView3.Rows(i).Cells(4).Style.BackColor = SecAltRenk
            Next i
        End If
    End Sub

    ''' <summary>
    ''' Unticks every row of DataGridView3 and resets its colours.
    ''' </summary>
    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        Dim i As Integer
        If DataGridView3.Rows.Count > 0 Then
            For i = 0 To DataGridView3.Rows.Count - 1
                DataGridView3.Rows(i).Cells(0).Value = False
                DataGridView3.Rows(i).Cells(0).Style.BackColor = Color.Empty
                DataGridView3.Rows(i).Cells(1).Style.BackColor = Color.Empty
                DataGridView3.Rows(i).Cells(2).Style.BackColor = Color.Empty
                DataGridView3.Rows(i).Cells(3).Style.BackColor = Color.Empty
                DataGridView3.Rows(i).Cells(4).Style.BackColor = Color.Empty
            Next i
        End If
    End Sub

    ''' <summary>
    ''' Same toggle as in DataGridView3, but the tick is kept in cell 1 and cells 0 to 8 are
    ''' coloured.
    ''' </summary>
    Private Sub DataGridView1_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView1.CellClick
        If DataGridView1.Rows.Count = 0 OrElse e.RowIndex < 0 Then
            Exit Sub
        End If
        If DataGridView1.CurrentRow.Cells(1).Value = False Then
            DataGridView1.CurrentRow.Cells(1).Value = True
            DataGridView1.CurrentRow.Cells(0).Style.BackColor = SecAnaRenk
            DataGridView1.CurrentRow.Cells(1).Style.BackColor = SecAltRenk
            DataGridView1.CurrentRow.Cells(2).Style.BackColor = SecAltRenk
            DataGridView1.CurrentRow.Cells(3).Style.BackColor = SecAltRenk
            DataGridView1.CurrentRow.Cells(4).Style.BackColor = SecAltRenk
            DataGridView1.CurrentRow.Cells(5).Style.BackColor = SecAltRenk
            DataGridView1.CurrentRow.Cells(6).Style.BackColor = SecAltRenk
            DataGridView1.CurrentRow.Cells(7).Style.BackColor = SecAltRenk
            DataGridView1.CurrentRow.Cells(8).Style.BackColor = SecAltRenk
        Else
            DataGridView1.CurrentRow.Cells(1).Value = False
            DataGridView1.CurrentRow.Cells(0).Style.BackColor = Color.Empty
            DataGridView1.CurrentRow.Cells(1).Style.BackColor = Color.Empty
            DataGridView1.CurrentRow.Cells(2).Style.BackColor = Color.Empty
            DataGridView1.CurrentRow.Cells(3).Style.BackColor = Color.Empty
            DataGridView1.CurrentRow.Cells(4).Style.BackColor = Color.Empty
            DataGridView1.CurrentRow.Cells(5).Style.BackColor = Color.Empty
            DataGridView1.CurrentRow.Cells(6).Style.BackColor = Color.Empty
            DataGridView1.CurrentRow.Cells(7).Style.BackColor = Color.Empty
            DataGridView1.CurrentRow.Cells(8).Style.BackColor = Color.Empty
        End If
        DataGridView1.CurrentCell.Selected = False
    End Sub

    Private Sub DataGridView1_SelectionChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles DataGridView1.SelectionChanged
        DataGridView1.ClearSelection()
    End Sub

    ''' <summary>
    ''' Ticks every row of DataGridView1 (cell 1) and colours cells 0 to 8.
    ''' </summary>
    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        Dim i As Integer
        If DataGridView1.Rows.Count > 0 Then
            For i = 0 To DataGridView1.Rows.Count - 1
                DataGridView1.Rows(i).Cells(1).Value = True
                DataGridView1.Rows(i).Cells(0).Style.BackColor = SecAnaRenk
                DataGridView1.Rows(i).Cells(1).Style.BackColor = SecAltRenk
                DataGridView1.Rows(i).Cells(2).Style.BackColor = SecAltRenk
                DataGridView1.Rows(i).Cells(3).Style.BackColor = SecAltRenk
                DataGridView1.Rows(i).Cells(4).Style.BackColor = SecAltRenk
                DataGridView1.Rows(i).Cells(5).Style.BackColor = SecAltRenk
                DataGridView1.Rows(i).Cells(6).Style.BackColor = SecAltRenk
                DataGridView1.Rows(i).Cells(7).Style.BackColor = SecAltRenk
                DataGridView1.Rows(i).Cells(8).Style.BackColor = SecAltRenk
            Next i
        End If
    End Sub

    ''' <summary>
    ''' Unticks every row of DataGridView1 and resets cells 0 to 8 to Color.Empty.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Dim i As Integer
        If DataGridView1.Rows.Count > 0 Then
            For i = 0 To DataGridView1.Rows.Count - 1
                DataGridView1.Rows(i).Cells(1).Value = False
                DataGridView1.Rows(i).Cells(0).Style.BackColor = Color.Empty
                DataGridView1.Rows(i).Cells(1).Style.BackColor = Color.Empty
                DataGridView1.Rows(i).Cells(2).Style.BackColor = Color.Empty
                DataGridView1.Rows(i).Cells(3).Style.BackColor = Color.Empty
                DataGridView1.Rows(i).Cells(4).Style.BackColor = Color.Empty
                DataGridView1.Rows(i).Cells(5).Style.BackColor = Color.Empty
                DataGridView1.Rows(i).Cells(6).Style.BackColor = Color.Empty
                DataGridView1.Rows(i).Cells(7).Style.BackColor = Color.Empty
                DataGridView1.Rows(i).Cells(8).Style.BackColor = Color.Empty
            Next i
        End If
    End Sub
End Class
