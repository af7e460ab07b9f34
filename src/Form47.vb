''' <summary>
''' Windows form that keeps the locally stored student list in step with an online attendance system
''' and sends SMS messages to parents. The online side runs through a WebBrowser page: each
''' operation writes values into elements of that page, clicks a hidden element, and polls a result
''' element for up to a minute, treating an empty or "HATA" answer as failure. When the form is
''' shown, it first loads the year list into ComboBox1 and the student limit into Label8, then loads
''' the online students into DataGridView3, copying their usernames into the local grid
''' DataGridView1. Every upload, delete or reset afterwards reloads DataGridView3 through
''' ogrenci_getir, and the islemyap flag keeps the year combo box from reloading during startup. SMS
''' goes straight to a JSON web service over MSXML2.ServerXMLHTTP: a credit query checks the
''' account, then the message is posted, and the three-digit Code in each reply picks the outcome.
''' </summary>
Public Class Form47
#Region "Global Degiskeler ve Nesneler"
    ''' <summary>
    ''' Selection colours for DataGridView1. SecAnaRenk paints the checkbox cell of a checked row
    ''' and SecAltRenk paints its other four cells. Unchecking sets all five cells back to
    ''' Color.Empty, which restores the grid's default style.
    ''' </summary>
    Dim SecAnaRenk As Color = Color.FromArgb(28, 113, 170)
    Dim SecAltRenk As Color = Color.FromArgb(140, 198, 236)
    ''' <summary>
    ''' Index-aligned outgoing batch for Mesaj_Gonder: entry i of Numaralar is sent with entry i of
    ''' Mesajlar. Only the first Mesaj_Adeti entries are read. The upper bound 9999 gives 10000
    ''' slots.
    ''' </summary>
    Public Numaralar(9999) As String
    Public Mesajlar(9999) As String
    ''' <summary>
    ''' Number of entries in Numaralar and Mesajlar to send. It must be at least one, because
    ''' Mesaj_Gonder removes the trailing comma of the last recipient entry it builds.
    ''' </summary>
    Public Mesaj_Adeti As Integer
    ''' <summary>
    ''' SMS account name, password and sender name. Button9_Click fills these from the first rows of
    ''' the kullanici_bilgileri and gonderen_adlari grids just before calling Mesaj_Gonder, which
    ''' reads them.
    ''' </summary>
    Public Kullanici_Adi As String
    Public Sifresi As String
    Public Gonderen_Adi As String
    ''' <summary>
    ''' Online-system login. Form47_Load reads it from the first yoklama_bilgi row, and every page
    ''' request copies it into the page's login fields. A kurumid of "-" means no login has been
    ''' entered yet, and the form closes itself.
    ''' </summary>
    Dim kurumid As String
    Dim kullaniciadi As String
    Dim sifre As String
    ''' <summary>
    ''' Gate for ComboBox1_SelectedIndexChanged. It stays False during the startup loads, so that
    ''' eoy_getir selecting the last year does not start an extra ogrenci_getir. It becomes True
    ''' afterwards, so that later year changes reload the online list.
    ''' </summary>
    Dim islemyap As Boolean
    ''' <summary>
    ''' Message ID parsed from the last Mesaj_Gonder reply, or empty when the reply had no usable
    ''' comma position. Button9_Click stores it in the send history and shows it to the user.
    ''' </summary>
    Public Mesaj_ID As String
#End Region
#Region "Genel Fonksiyonlar"
    ''' <summary>
    ''' Builds one JSON body in three pieces and returns the three-character Code from the reply.
    ''' The pieces are credentials, the recipient list and the message settings. Each recipient
    ''' carries its own text in CustomField1 behind a "[Mesaj1]:" prefix, while SmsContent is the
    ''' bare "[Mesaj1]" and IsCreateFromTeplate is true. The body is posted synchronously, and
    ''' Mesaj_ID is set as a side effect.
    ''' </summary>
    Function Mesaj_Gonder()
        Dim JsonCredentials As String
        ' Backslashes are doubled before quotes are escaped. In the other order, the backslash
        ' added in front of each quote would itself be doubled. Example: a"b becomes a\"b, and a\b
        ' becomes a\\b.
        JsonCredentials = "{""Credential"":{""Username"":""" & Replace(Replace(Kullanici_Adi, "\", "\\"), """", "\""") & """,""Password"":""" & Replace(Replace(Sifresi, "\", "\\"), """", "\""") & """,""ResellerID"":2},"
        Dim Telefonlar As String
        Telefonlar = ""
        ' Message text also has CR, LF and tab turned into \r, \n and \t, but phone numbers only
        ' get backslash and quote escaping. Every entry is closed with "}," so the list always
        ' ends in a spare comma.
        For i As Integer = 0 To Mesaj_Adeti - 1
            Telefonlar = Telefonlar & "{""Msisdn"":""" & Replace(Replace(Numaralar(i), "\", "\\"), """", "\""") & """,""Name"":"""",""Surname"":"""",""CustomField1"":""[Mesaj1]:" & Replace(Replace(Replace(Replace(Replace(Mesajlar(i), "\", "\\"), """", "\"""), vbCr, "\r"), vbLf, "\n"), vbTab, "\t") & """},"
        Next
        ' Drops the comma after the last entry, leaving {..},{..} for two recipients. This step is
        ' why Mesaj_Adeti must be at least one.
        Telefonlar = Telefonlar.Remove(Telefonlar.Length - 1)
        Telefonlar = """Sms"":{""ToMsisdns"":[" & Telefonlar & "],"
        Dim Mesaj As String
        Mesaj = """ToGroups"":[],""IsCreateFromTeplate"":true,""SmsTitle"":""" & Replace(Replace(Gonderen_Adi, "\", "\\"), """", "\""") & """,""SmsContent"":""[Mesaj1]"",""RequestGuid"":"""",""CanSendSmsToDuplicateMsisdn"":false,""SmsSendingType"":""ByNumber"",""SmsCoding"":""String"",""SenderName"":""" & Replace(Replace(Gonderen_Adi, "\", "\\"), """", "\""") & """,""Route"":0,""ValidityPeriod"":0,""DataCoding"":""Default""}}"
        Dim xmlhttp As Object
        xmlhttp = CreateObject("MSXML2.ServerXMLHTTP")
        ' The False argument makes the request synchronous, so send returns only after the reply
        ' has arrived and ResponseText can be read at once.
        xmlhttp.Open("POST", "https://api2.ekomesaj.com/json/syncreply/SendInstantSms", False)
        xmlhttp.setRequestHeader("Content-Type", "application/json")
        xmlhttp.send(JsonCredentials & Telefonlar & Mesaj)
        Dim Yanittext As String
        Dim VirguleKadar As Integer
        Dim Kod As String
        Dim KodBulunduguYer As Integer
        Yanittext = xmlhttp.ResponseText
        ' The message ID is the text from index 13 up to the first comma. For example, a first
        ' comma at index 20 yields the 7 characters at indices 13 to 19. If the first comma comes
        ' before index 13, or there is none (IndexOf gives -1), Mesaj_ID is set empty.
        VirguleKadar = Yanittext.IndexOf(",")
        If VirguleKadar >= 13 Then
            Mesaj_ID = Yanittext.Substring(13, VirguleKadar - 13)
        Else
            Mesaj_ID = ""
        End If
        ' Same Code extraction as Kod_Bul, repeated inline.
        KodBulunduguYer = Yanittext.IndexOf("Code") + 6
        Kod = Mid(Yanittext, KodBulunduguYer + 1, 3)
        Return Kod
    End Function
    ''' <summary>
    ''' Returns the three characters that start six positions after the first "Code" in Yazi,
    ''' skipping the four letters, the closing quote and the colon. For text containing "Code":200
    ''' the result is 200. Mid is 1-based, hence the +1 on the 0-based IndexOf result. If "Code" is
    ''' absent, IndexOf gives -1 and the characters at indices 5 to 7 come back instead. Callers
    ''' compare the result with "200", "400", "401" or "402".
    ''' </summary>
    Function Kod_Bul(ByVal Yazi As String)
        Dim KodBulunduguYer As Integer
        Dim Kod As String
        KodBulunduguYer = Yazi.IndexOf("Code") + 6
        Kod = Mid(Yazi, KodBulunduguYer + 1, 3)
        Return Kod
    End Function
    Function TRKarakterTemizle(ByVal GelenStr As String) As String
        Dim TRHarfsiz As String
        TRHarfsiz = Replace(GelenStr, "İ", "I")
        TRHarfsiz = Replace(TRHarfsiz, "Ö", "O")
        TRHarfsiz = Replace(TRHarfsiz, "ö", "o")
        TRHarfsiz = Replace(TRHarfsiz, "ı", "i")
        TRHarfsiz = Replace(TRHarfsiz, "Ğ", "G")
        TRHarfsiz = Replace(TRHarfsiz, "ğ", "g")
        TRHarfsiz = Replace(TRHarfsiz, "Ş", "S")
        TRHarfsiz = Replace(TRHarfsiz, "ş", "s")
        TRHarfsiz = Replace(TRHarfsiz, "Ç", "C")
        TRHarfsiz = Replace(TRHarfsiz, "ç", "c")
        TRHarfsiz = Replace(TRHarfsiz, "Ü", "U")
        TRHarfsiz = Replace(TRHarfsiz, "ü", "u")
        Return TRHarfsiz
    End Function
    ''' <summary>
    ''' Waits while still pumping UI messages, until WebBrowser1_DocumentCompleted sets the Tag to
    ''' "Loaded", then clears the Tag. Call it right after Navigate and before touching
    ''' WebBrowser1.Document, so the elements looked up by id exist. There is no time limit on this
    ''' wait.
    ''' </summary>
    Function BEKLE()
        WebBrowser1.Tag = "Loading"
        Do
            Application.DoEvents()
        Loop While WebBrowser1.Tag IsNot "Loaded"
        WebBrowser1.Tag = ""
        Return 1
    End Function

    ''' <summary>
    ''' Tells BEKLE through WebBrowser1.Tag that the page has finished loading.
    ''' </summary>
    Private Sub WebBrowser1_DocumentCompleted(ByVal sender As System.Object, ByVal e As System.Windows.Forms.WebBrowserDocumentCompletedEventArgs) Handles WebBrowser1.DocumentCompleted
        WebBrowser1.Tag = "Loaded"
        Application.DoEvents()
    End Sub
    ''' <summary>
    ''' Reloads DataGridView3 with the students held online for the year shown in ComboBox1. It
    ''' navigates afresh, fills the login fields and the year, clicks tikla1 and polls the durum
    ''' element. The answers HATA, YOK and BITTI show a message and dispose the form. Any other
    ''' non-empty answer means the page has filled six pipe-separated fields whose entries line up
    ''' by index. Label9 ends up holding the row count, which Button1_Click uses as the number of
    ''' students already online.
    ''' </summary>
    Function ogrenci_getir()
        Dim adisoyadi As String
        Dim adisoyadlari(30000) As String
        Dim ogrenciid As String
        Dim ogrenciids(30000) As String
        Dim i As Integer
        Dim kadi As String
        Dim kadis(30000) As String
        Dim numara As String
        Dim numaralar(30000) As String
        Dim ACEVAP As String
        Dim sinif As String
        Dim siniflar(30000) As String
        Dim sifreggg As String
        Dim sifreleri(30000) As String
        ' Cleared first, so that an error exit or an empty result leaves no rows from the previous
        ' year.
        DataGridView3.Rows.Clear()
        ' ekran ayarlaniyor
        WebBrowser1.Navigate(Form1.web3)
        BEKLE()
        WebBrowser1.Document.GetElementById("durum").InnerText = ""
        WebBrowser1.Document.GetElementById("kurum_id").InnerText = kurumid
        WebBrowser1.Document.GetElementById("kullanici_adi").InnerText = kullaniciadi
        WebBrowser1.Document.GetElementById("bak_eoy").InnerText = ComboBox1.Text
        WebBrowser1.Document.GetElementById("sifresi").InnerText = sifre
        WebBrowser1.Document.All.Item("tikla1").InvokeMember("click")
        ACEVAP = ""
        ' Polls until the page writes a non-empty answer into durum or one minute has passed.
        ' DoEvents lets the page's script and its reply run in the meantime.
        Dim Bekleme_Sonu As Date = Now.AddMinutes(1)
        Do
            ACEVAP = WebBrowser1.Document.GetElementById("durum").InnerText
            Application.DoEvents()
        Loop Until Len(ACEVAP) > 0 Or Now > Bekleme_Sonu
        ' A page that gives no answer within a minute counts as a failed request.
        If Len(ACEVAP) = 0 Then ACEVAP = "HATA"
        If ACEVAP = "HATA" Then
            MsgBox("          Ogrenci Bilgileriniz Alinmaya Calisirken Bir Hata Olustu. Lutfen Daha Sonra Tekrar Deneyiniz. Sorun Devam Ederse Musteri Hizmetlerimizi Arayiniz.", , "OGRENCILER ALINAMADI")
            ExcelBekle.Visible = False
            ' Disposing closes this form. Form47_Shown checks IsDisposed after eoy_getir so it
            ' does not go on working on a closed form.
            Me.Dispose()
            Return 1
        End If
        If ACEVAP = "YOK" Then
            MsgBox("          Kullanici Adi ve Sifre Bilgileriniz Hatali. Lutfen, Ana Sayfadaki Kullanici Servis Bilgileri Bolumunden Dogru Bilgilerinizi Programa Giriniz.", , "HATALI BILGI")
            ExcelBekle.Visible = False
            Me.Dispose()
            Return 1
        End If
        If ACEVAP = "BITTI" Then
            MsgBox("          Online Yoklama Kullanimi Lisans Sureniz Dolmustur. Detayli Bilgi ve Lisans Suresi Uzatma Islemleri Icin Lutfen Musteri Hizmetlerimizi Arayiniz.", , "LISANS SURENIZ DOLMUS!")
            ExcelBekle.Visible = False
            Me.Dispose()
            Return 1
        End If
        ogrenciid = WebBrowser1.Document.GetElementById("ogrenci_id").InnerText
        adisoyadi = WebBrowser1.Document.GetElementById("adi_soyadi").InnerText
        numara = WebBrowser1.Document.GetElementById("numarasi").InnerText
        sinif = WebBrowser1.Document.GetElementById("sinifi").InnerText
        kadi = WebBrowser1.Document.GetElementById("kadisi").InnerText
        sifreggg = WebBrowser1.Document.GetElementById("ogr_sif").InnerText
        ' "-" in ogrenci_id means no students are online for this year. In that case the grid
        ' stays empty and Label9 becomes 0.
        If ogrenciid <> "-" Then
            ' The six Split results replace the presized arrays and are read with one shared
            ' index, so each field has to hold the same number of entries. Example: ogrenci_id
            ' "5|7" with adi_soyadi "X|Y" gives a first row with id 5 and name X, and a second row
            ' with id 7 and name Y.
            adisoyadlari = adisoyadi.Split("|")
            ogrenciids = ogrenciid.Split("|")
            numaralar = numara.Split("|")
            siniflar = sinif.Split("|")
            kadis = kadi.Split("|")
            sifreleri = sifreggg.Split("|")
            If (ogrenciids.Length > 0) Then
                For i = 0 To ogrenciids.Length - 1
                    DataGridView3.Rows.Add(ogrenciids(i), numaralar(i), adisoyadlari(i), siniflar(i), kadis(i), sifreleri(i))
                    ' Copies each online username onto the local DataGridView1 row that has the
                    ' same student number. This lets Button1_Click see which local students
                    ' already have a username.
                    kadi_bul_yaz(numaralar(i), kadis(i))
                Next
            End If
        End If
        ' Rows.Count here is the online student count. The limit check in Button1_Click relies on
        ' it.
        Label9.Text = DataGridView3.Rows.Count
        ExcelBekle.Visible = False
        Return 1
    End Function
    ''' <summary>
    ''' Writes kadi into column 4 of the first DataGridView1 row whose trimmed column 1 equals
    ''' numara, then stops. If no row matches, nothing changes. It returns 1 in every case.
    ''' </summary>
    Function kadi_bul_yaz(ByVal numara As String, ByVal kadi As String)
        If DataGridView1.Rows.Count > 0 Then
            For i = 0 To DataGridView1.Rows.Count - 1
                If Trim(DataGridView1.Rows(i).Cells(1).Value) = numara Then
                    DataGridView1.Rows(i).Cells(4).Value = kadi
                    Return 1
                End If
            Next
        End If
        Return 1
    End Function
    ''' <summary>
    ''' Fills ComboBox1 with the years the online system reports and selects the last one. It then
    ''' copies the page's sinir element into Label8. sinir is reset to "0" before the click, so if
    ''' the page leaves it unchanged the limit read here is 0. The function returns 1 in every case,
    ''' including after disposing the form on failure.
    ''' </summary>
    Function eoy_getir()
        Dim EoYs(200) As String
        Dim i As Integer
        Dim ACEVAP As String
        ' ekran ayarlaniyor
        ComboBox1.Items.Clear()
        WebBrowser1.Navigate(Form1.web3)
        BEKLE()
        WebBrowser1.Document.GetElementById("eoyler").InnerText = ""
        WebBrowser1.Document.GetElementById("sinir").InnerText = "0"
        WebBrowser1.Document.GetElementById("kurum_id").InnerText = kurumid
        WebBrowser1.Document.GetElementById("kullanici_adi").InnerText = kullaniciadi
        WebBrowser1.Document.GetElementById("sifresi").InnerText = sifre
        WebBrowser1.Document.All.Item("tikla").InvokeMember("click")
        ACEVAP = ""
        Dim Bekleme_Sonu As Date = Now.AddMinutes(1)
        Do
            ACEVAP = WebBrowser1.Document.GetElementById("eoyler").InnerText
            Application.DoEvents()
        Loop Until Len(ACEVAP) > 0 Or Now > Bekleme_Sonu
        ' A page that gives no answer within a minute counts as a failed request.
        If Len(ACEVAP) = 0 Then ACEVAP = "HATA"
        If ACEVAP = "HATA" Then
            ExcelBekle.Visible = False
            MsgBox("          Online Sisteme Ait Egitim-Ogretim Yillari Alinmaya Calisirken Hata Olustu. Lutfen Daha Sonra Tekrar Deneyiniz. Sorun Devam Ederse Musteri Hizmetlerimizi Arayiniz.", , "HATA")
            Me.Dispose()
            Return 1
        End If
        ' EoY listeleri aliniyor
        EoYs = ACEVAP.Split("|")
        If (EoYs.Length > 0) Then
            For i = 0 To EoYs.Length - 1
                ComboBox1.Items.Add(EoYs(i))
            Next
            ComboBox1.SelectedIndex = ComboBox1.Items.Count - 1
        End If
        ' Label8 holds the student limit that Button1_Click compares new uploads against.
        Label8.Text = WebBrowser1.Document.GetElementById("sinir").InnerText
        Return 1
    End Function
#End Region
#Region "Asil Form Fonksiyonlari ve Butonlari"
    ''' <summary>
    ''' Loads the four local tables, then copies each student into DataGridView1 as an unchecked
    ''' row. Columns 0 to 2 of the Ogrenciler grid go into columns 1 to 3, and column 4 is left
    ''' empty for the online username. The online login is taken from the first yoklama_bilgi row,
    ''' which must exist.
    ''' </summary>
    Private Sub Form47_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        ExcelBekle.Visible = True
        ExcelBekle.Refresh()
        Label9.Text = "0"
        DataGridView3.Columns(0).Visible = False
        Me.OgrencilerTableAdapter.Fill(Me.SmsdataDataSet.Ogrenciler)
        Me.Yoklama_bilgiTableAdapter.Fill(Me.SmsdataDataSet.yoklama_bilgi)
        Me.Kullanici_bilgileriTableAdapter.Fill(Me.SmsdataDataSet.kullanici_bilgileri)
        Me.Gonderen_adlariTableAdapter.Fill(Me.SmsdataDataSet.gonderen_adlari)
        DataGridView1.Rows.Clear()
        If OgrencilerDataGridView.Rows.Count > 0 Then
            For i = 0 To OgrencilerDataGridView.Rows.Count - 1
                DataGridView1.Rows.Add(False, OgrencilerDataGridView.Rows(i).Cells(0).Value, OgrencilerDataGridView.Rows(i).Cells(1).Value, OgrencilerDataGridView.Rows(i).Cells(2).Value)
            Next
            ' The sort runs after the copy, so DataGridView1 keeps the table's order. Later
            ' lookups in OgrencilerDataGridView, such as those in Telno_Bul and Button9_Click, see
            ' the rows sorted by column 3.
            OgrencilerDataGridView.Sort(OgrencilerDataGridView.Columns(3), System.ComponentModel.ListSortDirection.Ascending)
        End If
        kurumid = Yoklama_bilgiDataGridView.Rows(0).Cells(0).Value
        kullaniciadi = Yoklama_bilgiDataGridView.Rows(0).Cells(2).Value
        sifre = Yoklama_bilgiDataGridView.Rows(0).Cells(3).Value
        ' When kurumid is "-", the form disposes itself here. Form47_Shown tests the same value
        ' again and exits at once.
        If kurumid = "-" Then
            MsgBox("          Henuz Online Sistem Kullanici Bilgilerinizi Programa Tanitmamissiniz. Lutfen, Ana Sayfadaki Kullanici Servis Bilgileri Bolumunden Bilgilerinizi Programa Giriniz.", , "Bilgi Girilmemis")
            ExcelBekle.Visible = False
            Me.Dispose()
        End If
    End Sub

    ''' <summary>
    ''' Runs the two online loads once the form is on screen, with ExcelBekle already made visible
    ''' by Form47_Load. It stops after eoy_getir if that call has disposed the form. islemyap is
    ''' False across both loads and set True only after them, so only later year changes reload the
    ''' list through the combo box handler.
    ''' </summary>
    Private Sub Form47_Shown(sender As Object, e As System.EventArgs) Handles Me.Shown
        If kurumid = "-" Then Dispose() : Exit Sub
        If My.Computer.Network.IsAvailable = True Then
            islemyap = False
            eoy_getir()
            If IsDisposed OrElse Not Visible Then Exit Sub
            ogrenci_getir()
            islemyap = True
        Else
            MsgBox("          Internet Baglantiniz Olmadigindan Ogretmen Bilgileri Alinamiyor.", , "UYARI")
            ExcelBekle.Visible = False
            Me.Dispose()
        End If
    End Sub

    ''' <summary>
    ''' A click on any data cell toggles the check value in column 0 and recolours all five cells of
    ''' that row. Clicks on the header (row index below 0) are ignored. The clicked cell's selection
    ''' is cleared, so only the colours show which rows are checked.
    ''' </summary>
    Private Sub DataGridView1_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView1.CellClick
        If DataGridView1.Rows.Count = 0 OrElse e.RowIndex < 0 Then
            Exit Sub
        End If
        If DataGridView1.CurrentRow.Cells(0).Value = False Then
            DataGridView1.CurrentRow.Cells(0).Value = True
            DataGridView1.CurrentRow.Cells(0).Style.BackColor = SecAnaRenk
            DataGridView1.CurrentRow.Cells(1).Style.BackColor = SecAltRenk
            DataGridView1.CurrentRow.Cells(2).Style.BackColor = SecAltRenk
            DataGridView1.CurrentRow.Cells(3).Style.BackColor = SecAltRenk
            DataGridView1.CurrentRow.Cells(4).Style.BackColor = SecAltRenk
        Else
            DataGridView1.CurrentRow.Cells(0).Value = False
            DataGridView1.CurrentRow.Cells(0).Style.BackColor = Color.Empty
            DataGridView1.CurrentRow.Cells(1).Style.BackColor = Color.Empty
            DataGridView1.CurrentRow.Cells(2).Style.BackColor = Color.Empty
            DataGridView1.CurrentRow.Cells(3).Style.BackColor = Color.Empty
            DataGridView1.CurrentRow.Cells(4).Style.BackColor = Color.Empty
        End If
        DataGridView1.CurrentCell.Selected = False
    End Sub

    ''' <summary>
    ''' Clearing every selection keeps the grid's selection highlight from covering the check
    ''' colours.
    ''' </summary>
    Private Sub DataGridView1_SelectionChanged(sender As Object, e As System.EventArgs) Handles DataGridView1.SelectionChanged
        DataGridView1.ClearSelection()
    End Sub

    ''' <summary>
    ''' Checks every local row and paints it with the same colours a single click uses.
    ''' </summary>
    Private Sub Button5_Click(sender As System.Object, e As System.EventArgs) Handles Button5.Click
        If DataGridView1.Rows.Count > 0 Then
            For i = 0 To DataGridView1.Rows.Count - 1
                DataGridView1.Rows(i).Cells(0).Value = True
                DataGridView1.Rows(i).Cells(0).Style.BackColor = SecAnaRenk
                DataGridView1.Rows(i).Cells(1).Style.BackColor = SecAltRenk
                DataGridView1.Rows(i).Cells(2).Style.BackColor = SecAltRenk
                DataGridView1.Rows(i).Cells(3).Style.BackColor = SecAltRenk
                DataGridView1.Rows(i).Cells(4).Style.BackColor = SecAltRenk
            Next
        End If
    End Sub

    ''' <summary>
    ''' Unchecks every local row and restores the default cell colours.
    ''' </summary>
    Private Sub Button4_Click(sender As System.Object, e As System.EventArgs) Handles Button4.Click
        If DataGridView1.Rows.Count > 0 Then
            For i = 0 To DataGridView1.Rows.Count - 1
                DataGridView1.Rows(i).Cells(0).Value = False
                DataGridView1.Rows(i).Cells(0).Style.BackColor = Color.Empty
                DataGridView1.Rows(i).Cells(1).Style.BackColor = Color.Empty
                DataGridView1.Rows(i).Cells(2).Style.BackColor = Color.Empty
                DataGridView1.Rows(i).Cells(3).Style.BackColor = Color.Empty
                DataGridView1.Rows(i).Cells(4).Style.BackColor = Color.Empty
            Next
        End If
    End Sub
    ''' <summary>
    ''' Returns True when any DataGridView3 row, that is any online student, has column 1 equal to
    ''' Numara. The comparison is not trimmed, unlike kadi_bul_yaz. Button1_Click uses the result to
    ''' decide between a new record and an update.
    ''' </summary>
    Function Numara_Varmi(ByVal Numara As String)
        Dim Varmi As Boolean
        Dim i As Integer
        Varmi = False
        If DataGridView3.Rows.Count > 0 Then
            For i = 0 To DataGridView3.Rows.Count - 1
                If DataGridView3.Rows(i).Cells(1).Value = Numara Then
                    Varmi = True
                    Exit For
                End If
            Next
        End If
        Return Varmi
    End Function
    ''' <summary>
    ''' Uploads the checked local students for the chosen year. It needs at least one checked row,
    ''' and a non-blank number and username on every checked row. The rows are split into new
    ''' records (number not online) and updates (number already online). Each group gets four
    ''' pipe-joined lists whose entries line up by position. Only new records count against the
    ''' limit.
    ''' </summary>
    Private Sub Button1_Click(sender As System.Object, e As System.EventArgs) Handles Button1.Click
        If DataGridView1.Rows.Count = 0 Then
            Exit Sub
        End If
        Dim Sayi As Integer
        Dim i As Integer
        Dim Numara As String
        Dim NumaralarListesi As String
        Dim AdlarListesi As String
        Dim SiniflarListesi As String
        Dim KadilarListesi As String
        Dim GuncelNumaralar As String
        Dim GuncelAdlar As String
        Dim GuncelSiniflar As String
        Dim GuncelKadiler As String
        Dim YeniKayit As Integer
        Dim GuncellenecekKayit As Integer
        Dim ToplamKayit As Integer
        Dim NumaraTamam As Boolean
        Dim KadiTamam As Boolean
        Sayi = 0
        NumaraTamam = True
        KadiTamam = True
        ' First pass only counts checked rows and notes whether any of them lacks a number or a
        ' username, so nothing is sent unless all checked rows are complete.
        For i = 0 To DataGridView1.Rows.Count - 1
            If DataGridView1.Rows(i).Cells(0).Value = True Then
                Sayi = Sayi + 1
                If Len(Trim(DataGridView1.Rows(i).Cells(1).Value)) = 0 Then
                    NumaraTamam = False
                End If
                If Len(Trim(DataGridView1.Rows(i).Cells(4).Value)) = 0 Then
                    KadiTamam = False
                End If
            End If
        Next
        MsgBox(DataGridView1.Rows.Count)
        MsgBox(DataGridView3.Rows.Count)
        If Sayi = 0 Then
            MsgBox("          Online Sisteme Aktarmak Amaciyla Hicbir Ogrenci Secmemissiniz.", , "UYARI")
            Exit Sub
        End If
        If NumaraTamam = False Then
            MsgBox("          Online Sisteme Aktarmak Istediginiz Ogrenciler Arasinda Numarasi Olmayan Ogrenciler Var. Mutlaka Her Ogrencinin Numarasinin Sisteme Kaydedilmesi Gerekmektedir. Lutfen Numara Bilgisi Eksik Olan Ogrencilerin Bilgilerini Kayit Duzenleme Bolumunden Ekleyin.", , "EKSIK BILGI")
            Exit Sub
        End If
        If KadiTamam = False Then
            MsgBox("          Online Sisteme Aktarmak Istediginiz Ogrenciler Arasinda Kullanici Adi Olmayan Ogrenciler Var. Velinin Online Yoklama Sistemine Girebilmesi Icin Mutlaka Her Ogrencinin Kendine Ozgu Bir Kullanici Adinin Sisteme Kaydedilmesi Gerekmektedir. (Otomatik Kullanici Adi Tanimla) Butonuna Basarak Her Ogrencinize Ozgu Bir Kullanici Adi Tanimlayabilirsiniz.", , "EKSIK BILGI")
            Exit Sub
        End If
        ExcelBekle.Visible = True
        ExcelBekle.Refresh()
        Numara = ""
        AdlarListesi = ""
        NumaralarListesi = ""
        SiniflarListesi = ""
        GuncelAdlar = ""
        GuncelNumaralar = ""
        GuncelSiniflar = ""
        YeniKayit = 0
        GuncellenecekKayit = 0
        ' Second pass builds the lists. The first entry of a group is assigned directly, and later
        ' entries are appended after a "|".
        For i = 0 To DataGridView1.Rows.Count - 1
            If DataGridView1.Rows(i).Cells(0).Value = True Then
                Numara = DataGridView1.Rows(i).Cells(1).Value
                If Numara_Varmi(Numara) = False Then
                    If NumaralarListesi = "" Then
                        NumaralarListesi = DataGridView1.Rows(i).Cells(1).Value
                        AdlarListesi = DataGridView1.Rows(i).Cells(2).Value
                        SiniflarListesi = DataGridView1.Rows(i).Cells(3).Value
                        KadilarListesi = DataGridView1.Rows(i).Cells(4).Value
                    Else
                        NumaralarListesi = NumaralarListesi & "|" & DataGridView1.Rows(i).Cells(1).Value
                        AdlarListesi = AdlarListesi & "|" & DataGridView1.Rows(i).Cells(2).Value
                        SiniflarListesi = SiniflarListesi & "|" & DataGridView1.Rows(i).Cells(3).Value
                        KadilarListesi = KadilarListesi & "|" & DataGridView1.Rows(i).Cells(4).Value
                    End If
                    YeniKayit = YeniKayit + 1
                Else
                    If GuncelNumaralar = "" Then
                        GuncelNumaralar = DataGridView1.Rows(i).Cells(1).Value
                        GuncelAdlar = DataGridView1.Rows(i).Cells(2).Value
                        GuncelSiniflar = DataGridView1.Rows(i).Cells(3).Value
                        GuncelKadiler = DataGridView1.Rows(i).Cells(4).Value
                    Else
                        GuncelNumaralar = GuncelNumaralar & "|" & DataGridView1.Rows(i).Cells(1).Value
                        GuncelAdlar = GuncelAdlar & "|" & DataGridView1.Rows(i).Cells(2).Value
                        GuncelSiniflar = GuncelSiniflar & "|" & DataGridView1.Rows(i).Cells(3).Value
                        GuncelKadiler = GuncelKadiler & "|" & DataGridView1.Rows(i).Cells(4).Value
                    End If
                    GuncellenecekKayit = GuncellenecekKayit + 1
                End If
            End If
        Next
        ' Limit check: Label9 is the number already online and Label8 is the limit. Example: with
        ' a limit of 500, 490 online and 15 new, the total is 505 and the upload is refused. Any
        ' number of updates passes, because updates add no students.
        ToplamKayit = CInt(Val(Label9.Text) + YeniKayit)
        If ToplamKayit > Val(Label8.Text) Then
            ExcelBekle.Visible = False
            MsgBox("OGRENCI SINIRINIZ : " & Label8.Text & Chr(13) & "KAYITLI OGRENCI SAYINIZ : " & Label9.Text & Chr(13) & "YENI KAYDEDILECEK OGRENCI SAYISI : " & YeniKayit & Chr(13) & Chr(13) & "          Yeni Kaydedilecek Ogrenciler Sisteme Kaydedilirse Ogrenci Siniriniz Asilacaktir. Bu Sebeple Yeni Ogenciler Online Sisteme Aktarilamiyor. Ogrenci Sinirinizi Arttirmayi veya Aktarilacak Ogrenci Sayinizi Azaltmayi Deneyiniz.", , "SINIR ASILIYOR!")
            Exit Sub
        End If
        If YeniKayit = 0 And GuncellenecekKayit = 0 Then
            ExcelBekle.Visible = False
            MsgBox("          Gerekli Incelemeler Yapildi. Online Sisteme Aktarilacak veya Online Sistemde Bilgileri Guncellenecek Hicbir Ogrenci Yoktur.", , "BILGI")
            Exit Sub
        End If
        ' Final confirmation, showing the chosen year and both counts. Answering No hides the wait
        ' panel and sends nothing.
        If MsgBox("          Secmis Oldugunuz " & Sayi & " Ogrenci Uzerinde Gerekli Kontroller Yapildi. Bu Ogrenciler, " & Chr(13) & Chr(13) & ComboBox1.Text & " EGITIM OGRETIM YILI OGRENCISI" & Chr(13) & Chr(13) & "          Olarak Online Sisteme Islenecektir." & Chr(13) & Chr(13) & "YENI KAYIT : " & YeniKayit & Chr(13) & "GUNCELLENECEK KAYIT : " & GuncellenecekKayit & Chr(13) & Chr(13) & "          (Online Sistemde Daha Onceden Kayitli Olan Ogrenciler Icin Ad Soyad ve Sinif Bilgileri Guncellenecektir, Digerleri Yeni Kayit Olarak Islenecektir.)" & Chr(13) & Chr(13) & "          Devam Edip Bu Aktarma-Guncelleme Islemini Tamamlamak Istediginizden Emin Misiniz?", vbYesNo, "KAYIT ONAYI") = vbNo Then
            ExcelBekle.Visible = False
            Exit Sub
        End If
        If Len(NumaralarListesi) > 0 Or Len(GuncelNumaralar) > 0 Then
            ' Uses the page left loaded by the last ogrenci_getir, since no navigation happens
            ' here. The page gets the year, the eight lists and E/H flags saying whether each
            ' group is present. Both result fields are blanked before the click, so the poll only
            ' sees the new answer.
            WebBrowser1.Document.GetElementById("aktif_eoy").InnerText = ComboBox1.Text
            WebBrowser1.Document.GetElementById("yeni_numaralar").InnerText = NumaralarListesi
            WebBrowser1.Document.GetElementById("yeni_adlar").InnerText = AdlarListesi
            WebBrowser1.Document.GetElementById("yeni_siniflar").InnerText = SiniflarListesi
            WebBrowser1.Document.GetElementById("yeni_kadiler").InnerText = KadilarListesi
            WebBrowser1.Document.GetElementById("guncel_numaralar").InnerText = GuncelNumaralar
            WebBrowser1.Document.GetElementById("guncel_adlar").InnerText = GuncelAdlar
            WebBrowser1.Document.GetElementById("guncel_siniflar").InnerText = GuncelSiniflar
            WebBrowser1.Document.GetElementById("guncel_kadiler").InnerText = GuncelKadiler
            WebBrowser1.Document.GetElementById("yeni_guncel_sonuc").InnerText = ""
            WebBrowser1.Document.GetElementById("kadi_cakismasi").InnerText = ""
            If Len(NumaralarListesi) > 0 Then
                WebBrowser1.Document.GetElementById("yeni_varmi").InnerText = "E"
            Else
                WebBrowser1.Document.GetElementById("yeni_varmi").InnerText = "H"
            End If
            If Len(GuncelNumaralar) > 0 Then
                WebBrowser1.Document.GetElementById("guncel_varmi").InnerText = "E"
            Else
                WebBrowser1.Document.GetElementById("guncel_varmi").InnerText = "H"
            End If
            WebBrowser1.Document.All.Item("tikla2").InvokeMember("click")
            Dim ACEVAP As String
            Dim KadiCakismasi As String
            ACEVAP = ""
            Dim Bekleme_Sonu As Date = Now.AddMinutes(1)
            Do
                ACEVAP = WebBrowser1.Document.GetElementById("yeni_guncel_sonuc").InnerText
                Application.DoEvents()
            Loop Until Len(ACEVAP) > 0 Or Now > Bekleme_Sonu
            ' A page that gives no answer within a minute counts as a failed request.
            If Len(ACEVAP) = 0 Then ACEVAP = "HATA"
            If ACEVAP = "HATA" Then
                ExcelBekle.Visible = False
                MsgBox("          Online Sisteme Kayit Esnasinda Sistemden Kaynakli Bir Sorun Olustu. Bu Sorun Gecici Olabilir. Lutfen Daha Sonra Tekrar Deneyiniz. Eger Sorun Devam Edecek Olursa Lutfen Musteri Hizmetlerimizi Arayiniz.", , "HATA")
                Exit Sub
            End If
            ' kadi_cakismasi lists students whose username clashed with another online student;
            ' those students were not uploaded. It is read before ogrenci_getir, because that call
            ' navigates and replaces the page.
            KadiCakismasi = WebBrowser1.Document.GetElementById("kadi_cakismasi").InnerText
            ogrenci_getir()
            ExcelBekle.Visible = False
            If Len(KadiCakismasi) = 0 Then
                MsgBox("          Isleminiz Basariyla Tamamlandi.", , "SONUC")
            Else
                MsgBox("          Isleminiz Basariyla Tamamlandi. Ancak Asagida Adlari Verilen Ogrenciler Ile Ayni Kullanici Adina Sahip Baska Ogrenciler Online Sistemde Bulundugu Icin Bu Ogrenciler Online Sisteme Aktarilmadi. Lutfen Bu Ogrencilerin Kullanici Adlarini Degistirip Tekrar Aktarin." & Chr(13) & Chr(13) & KadiCakismasi, , "SONUC")
            End If
        End If
    End Sub

    ''' <summary>
    ''' Reloads the online list for the newly chosen year, but only once the startup loads have
    ''' finished.
    ''' </summary>
    Private Sub ComboBox1_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles ComboBox1.SelectedIndexChanged
        If islemyap = True Then
            ogrenci_getir()
        End If
    End Sub

    ''' <summary>
    ''' Deletes the current DataGridView3 student online, after confirmation. The student is
    ''' identified by the online id in column 0, which Form47_Load hid. It reuses the page already
    ''' loaded, clicks tikla3 and polls sil_cevap for up to a minute. On success the online list is
    ''' reloaded.
    ''' </summary>
    Private Sub Button7_Click(sender As System.Object, e As System.EventArgs) Handles Button7.Click
        If DataGridView3.Rows.Count = 0 Then
            Exit Sub
        End If
        Dim OnlineID As String
        Dim Adi As String
        OnlineID = DataGridView3.CurrentRow.Cells(0).Value
        Adi = DataGridView3.CurrentRow.Cells(2).Value
        If MsgBox("          DIKKAT : " & Adi & " Adli Ogrenci ve Bu Ogrenciye Ait TUM YOKLAMA BILGILERI Online Yoklama Sisteminden KALICI OLARAK Silinecektir. (Ogrenci Sms Programinizda Kalmaya Devam Edecektir.)" & Chr(13) & Chr(13) & "          Silme Islemine Devam Etmek Istediginizden Emin Misiniz?", vbYesNo, "ONAY ALMA") = vbNo Then
            Exit Sub
        End If
        ExcelBekle.Visible = True
        ExcelBekle.Refresh()
        WebBrowser1.Document.GetElementById("silinecek_id").InnerText = OnlineID
        WebBrowser1.Document.GetElementById("sil_cevap").InnerText = ""
        WebBrowser1.Document.All.Item("tikla3").InvokeMember("click")
        Dim ACEVAP As String
        ACEVAP = ""
        Dim Bekleme_Sonu As Date = Now.AddMinutes(1)
        Do
            ACEVAP = WebBrowser1.Document.GetElementById("sil_cevap").InnerText
            Application.DoEvents()
        Loop Until Len(ACEVAP) > 0 Or Now > Bekleme_Sonu
        ' A page that gives no answer within a minute counts as a failed request.
        If Len(ACEVAP) = 0 Then ACEVAP = "HATA"
        If ACEVAP = "HATA" Then
            ExcelBekle.Visible = False
            MsgBox("          Online Sistemeden Ogrenci Silme Esnasinda, Sistemden Kaynakli Bir Sorun Olustu. Bu Sorun Gecici Olabilir. Lutfen Daha Sonra Tekrar Deneyiniz. Eger Sorun Devam Edecek Olursa Lutfen Musteri Hizmetlerimizi Arayiniz.", , "HATA")
            Exit Sub
        End If
        ogrenci_getir()
        ExcelBekle.Visible = False
        MsgBox("          Ogrenciniz ve Ogrencinize Ait Tum Yoklama Bilgileri, Online Sistemden Basariyla Silindi.", , "BASARILI")
    End Sub

    ''' <summary>
    ''' Deletes every online student of the year shown in ComboBox1. Before tikla4 is clicked, the
    ''' page gets a fixed confirmation string in tumunu_sil_kod, the year, and a blanked answer
    ''' field. Success reloads DataGridView3, which then shows what remains online for that year.
    ''' </summary>
    Private Sub Button2_Click(sender As System.Object, e As System.EventArgs) Handles Button2.Click
        If DataGridView3.Rows.Count = 0 Then
            Exit Sub
        End If
        If MsgBox("           Online Sisteminize Kayitli " & DataGridView3.Rows.Count & " Ogrenci ve BU OGRENCILERE AIT TUM YOKLAMA BILGILERI Online Sistemden KALICI OLARAK Silinecektir. (Ogrencileriniz Sms Programinizda Kalmaya Devam Edecektir.)" & Chr(13) & Chr(13) & "          Devam Edip Silme Islemini Onayliyor Musunuz?", vbYesNo, "ONAY ALMA") = vbNo Then
            Exit Sub
        End If
        ExcelBekle.Visible = True
        ExcelBekle.Refresh()
        WebBrowser1.Document.GetElementById("tumunu_sil_kod").InnerText = "TUMUNU_SIL_KODU"
        WebBrowser1.Document.GetElementById("tumunu_sil_eoy").InnerText = ComboBox1.Text
        WebBrowser1.Document.GetElementById("tumunu_sil_cevap").InnerText = ""
        WebBrowser1.Document.All.Item("tikla4").InvokeMember("click")
        Dim ACEVAP As String
        ACEVAP = ""
        Dim Bekleme_Sonu As Date = Now.AddMinutes(1)
        Do
            ACEVAP = WebBrowser1.Document.GetElementById("tumunu_sil_cevap").InnerText
            Application.DoEvents()
        Loop Until Len(ACEVAP) > 0 Or Now > Bekleme_Sonu
        ' A page that gives no answer within a minute counts as a failed request.
        If Len(ACEVAP) = 0 Then ACEVAP = "HATA"
        If ACEVAP = "HATA" Then
            ExcelBekle.Visible = False
            MsgBox("          Online Sistemeden Tum Ogrencilerinizi Silme Esnasinda, Sistemden Kaynakli Bir Sorun Olustu. Bu Sorun Gecici Olabilir. Lutfen Daha Sonra Tekrar Deneyiniz. Eger Sorun Devam Edecek Olursa Lutfen Musteri Hizmetlerimizi Arayiniz.", , "HATA")
            Exit Sub
        End If
        ogrenci_getir()
        ExcelBekle.Visible = False
        MsgBox("          Tum Ogrencileriniz ve Bu Ogrencilere Ait Yoklama Bilgileri Online Sistemden Basariyla Silindi.", , "BASARILI")
    End Sub

    ''' <summary>
    ''' Creates usernames only for local rows whose column 4 is blank; existing usernames are kept.
    ''' The names are only written into the grid, and they reach the online system through
    ''' Button1_Click.
    ''' </summary>
    Private Sub Button3_Click(sender As System.Object, e As System.EventArgs) Handles Button3.Click
        If DataGridView1.Rows.Count = 0 Then
            Exit Sub
        End If
        If MsgBox("          Bu Islem, Ogrenciler Tablonuzda Kullanici Adi Bulunmayan Ogrencileriniz Icin Otomatik Olarak Kullanici Adi Tanimlayacaktir. Daha Onceden Tanimli Kullanici Adi Olanlar Aynen Kalacaktir. Devam Edip Bu Islemi Baslatmak Istediginizden Emin Misiniz?" & Chr(13) & Chr(13) & "(Kullanici Adlari Tanimlandiktan Sonra SECILI OGRENCILERI ONLINE SISTEME AKTAR Butonuna Basarak Bu Kullanici Adlarini Online Sisteme Aktarmayi Unutmayiniz)", vbYesNo, "Onay Alma") = vbNo Then
            Exit Sub
        End If
        ExcelBekle.Visible = True
        ExcelBekle.Refresh()
        Randomize()
        Dim KAD As String
        Dim i As Integer
        Dim KAd1 As String
        Dim KAd2 As String
        Dim AF As String
        For i = 0 To DataGridView1.Rows.Count - 1
            If Len(Trim(DataGridView1.Rows(i).Cells(4).Value)) = 0 Then
                ' Example: "Ayşe Yılmaz" is lowercased and has its space removed, then becomes
                ' "ayseyilmaz" once ş and ı are mapped. That is 10 characters, so the first four
                ' and last four letters give "ayselmaz".
                KAD = Trim(DataGridView1.Rows(i).Cells(2).Value)
                KAD = LCase(KAD)
                KAD = KAD.Replace(" ", "")
                KAD = KAD.Replace("ı", "i")
                KAD = KAD.Replace("ğ", "g")
                KAD = KAD.Replace("ü", "u")
                KAD = KAD.Replace("ş", "s")
                KAD = KAD.Replace("ö", "o")
                KAD = KAD.Replace("ç", "c")
                KAD = KAD.Replace(".", "")
                KAD = KAD.Replace(",", "")
                KAD = KAD.Replace(":", "")
                AF = ""
                If Len(KAD) <= 8 Then
                    AF = KAD
                Else
                    KAd1 = KAD.Substring(0, 4)
                    KAd2 = KAD.Substring(KAD.Length - 4, 4)
                    AF = KAd1 & KAd2
                End If
                ' Rnd returns a value from 0 up to but not including 1, so the numeric suffix runs
                ' from 0 to 99. Randomize above seeds the generator from the system timer.
                DataGridView1.Rows(i).Cells(4).Value = AF & CInt(Math.Floor(100 * Rnd()))
            End If
        Next
        ExcelBekle.Visible = False
    End Sub

    ''' <summary>
    ''' Asks for a username for each checked row in turn and writes the answer into column 4. A
    ''' cancelled InputBox returns an empty string, and that blank then stops Button1_Click until it
    ''' is filled.
    ''' </summary>
    Private Sub Button6_Click(sender As System.Object, e As System.EventArgs) Handles Button6.Click
        If DataGridView1.Rows.Count = 0 Then
            Exit Sub
        End If
        Dim YeniKadi As String
        For i = 0 To DataGridView1.Rows.Count - 1
            If DataGridView1.Rows(i).Cells(0).Value = True Then
                YeniKadi = InputBox(DataGridView1.Rows(i).Cells(2).Value & " Isimli Ogrenciniz Icin En Fazla 10 Karakter Uzunlugunda ve Turkce Karakter, Ozel Karakter (nokta, virgul kesme isareti vb) ICERMEYECEK Sekilde Bir Kullanici Adi Belirleyin.", "Kullanici Adini Yazin")
                DataGridView1.Rows(i).Cells(4).Value = YeniKadi
            End If
        Next

    End Sub

    ''' <summary>
    ''' Works in two stages. First the page resets the online password of the current DataGridView3
    ''' student via tikla5; the confirmation text says the new password equals the username. Then,
    ''' if the user agrees, an SMS tells the parent. The parent's phone (column 8) and name (column
    ''' 5) come from the first Ogrenciler row matching both the number and the trimmed name. If that
    ''' row's phone is blank, the search stops and no SMS is sent.
    ''' </summary>
    Private Sub Button9_Click(sender As System.Object, e As System.EventArgs) Handles Button9.Click
        If DataGridView3.Rows.Count = 0 Then
            Exit Sub
        End If
        Dim Adisoyadi As String
        Dim onlineid As String
        Dim numara As String
        Dim Kadi As String
        Dim Varmi As Boolean
        Dim velino As String
        Dim mesajad As String
        Dim toplammesaj As String
        Dim i As Integer
        Dim DakikaYazi As String
        Dim xmlhttp As Object
        Dim Gonderimsaati As String
        Dim Dakika As String
        Dim GMesajID As Integer

        Adisoyadi = Trim(DataGridView3.CurrentRow.Cells(2).Value)
        numara = DataGridView3.CurrentRow.Cells(1).Value
        onlineid = DataGridView3.CurrentRow.Cells(0).Value
        Kadi = DataGridView3.CurrentRow.Cells(4).Value
        mesajad = ""
        Dim ACEVAP As String
        If MsgBox("          Ogrencinizin Online Yoklama Sistemine Giris Sifresi Sifirlanacaktir. Bu Islem Tamamlandiktan Sonra Ogrencinizin;" & Chr(13) & Chr(13) & "KULLANICI ADI : " & Kadi & Chr(13) & "SIFRESI : " & Kadi & Chr(13) & Chr(13) & "          Olacak ve Sisteme Ilk Girisinde, Kendisinden Yeni Bir Sifre Belirlemesi Istenecektir." & Chr(13) & "          Devam Edip Sifirlama Islemini Tamamlamak Istediginizden Emin Misiniz?", vbYesNo, "Onay Alma") = vbNo Then
            Exit Sub
        End If
        ExcelBekle.Visible = True
        ExcelBekle.Refresh()
        'ayarlar yapiliyor
        WebBrowser1.Document.GetElementById("kid").InnerText = onlineid
        WebBrowser1.Document.GetElementById("ka").InnerText = Kadi
        WebBrowser1.Document.GetElementById("durum").InnerText = ""
        WebBrowser1.Document.All.Item("tikla5").InvokeMember("click")
        ' sonucu bekleniyor
        ACEVAP = ""
        Dim Bekleme_Sonu As Date = Now.AddMinutes(1)
        Do
            ACEVAP = WebBrowser1.Document.GetElementById("durum").InnerText
            Application.DoEvents()
        Loop Until Len(ACEVAP) > 0 Or Now > Bekleme_Sonu
        ' A page that gives no answer within a minute counts as a failed request.
        If Len(ACEVAP) = 0 Then ACEVAP = "HATA"
        If ACEVAP = "HATA" Then
            ExcelBekle.Visible = False
            MsgBox("          Ogrencinizin Sifre Sifirlamasi Esnasinda, Sistemden Kaynakli Bir Sorun Olustu. Bu Sorun Gecici Olabilir. Lutfen Daha Sonra Tekrar Deneyiniz. Eger Sorun Devam Edecek Olursa Lutfen Musteri Hizmetlerimizi Arayiniz.", , "HATA")
            Exit Sub
        End If
        ExcelBekle.Visible = False
        If MsgBox("          Ogrencinizin Sifresi Basariyla Sifirlandi. Velinize Bilgilendirme Amacli SMS Gondermek Ister Misiniz?", vbYesNo, "BASARILI") = vbNo Then
            Exit Sub
        End If
        ExcelBekle.Visible = True
        ExcelBekle.Refresh()
        Varmi = False
        For i = 0 To OgrencilerDataGridView.Rows.Count - 1
            If Trim(OgrencilerDataGridView.Rows(i).Cells(0).Value) = numara And Trim(OgrencilerDataGridView.Rows(i).Cells(1).Value) = Adisoyadi Then
                If Len(Trim(OgrencilerDataGridView.Rows(i).Cells(8).Value)) > 0 Then
                    velino = OgrencilerDataGridView.Rows(i).Cells(8).Value
                    mesajad = OgrencilerDataGridView.Rows(i).Cells(5).Value
                    Varmi = True
                    Exit For
                Else
                    Varmi = False
                    Exit For
                End If
            End If
        Next
        If Varmi = False Then
            ExcelBekle.Visible = False
            MsgBox("          Ogrenci Velisinin Programa Kayitli Bir Cep Telefon Numarasi Bulunmamaktadir. Bu Sebeple Sms Gonderilemiyor.", , "TELEFON NO YOK")
            Exit Sub
        End If
        ' Names are passed through TRKarakterTemizle so that the SMS text stays in ASCII letters.
        toplammesaj = "Sayin " & TRKarakterTemizle(mesajad) & ". Ogrenciniz " & TRKarakterTemizle(Adisoyadi) & " Icin E-Yoklama Sifresi Sifirlanmistir. Kullanici Adiniz:" & Kadi & " Yeni Sifreniz:" & Kadi & " Olarak Guncellenmistir."
        If MsgBox("TELEFON NUMARASI : " & velino & Chr(13) & "MESAJ : " & toplammesaj & Chr(13) & Chr(13) & "Gonderim Islemini Onayliyor Musunuz?", vbYesNo, "ONAY ALMA") = vbNo Then
            ExcelBekle.Visible = False
            Exit Sub
        End If
        ' The SMS account, the sender name and a network connection are all checked before any
        ' request is made.
        If Kullanici_bilgileriDataGridView.Rows.Count = 0 Then
            MsgBox("          Kullanici Bilgilerinizi Programa Tanitmamissiniz. Lutfen Programin Ana Sayfasindaki (Kullanici Servis Bilgileri) Bolumunden Sms Kullanici Bilgilerinizi Programa Tanitiniz.", , "Kullanici Bilgileri Girilmemis")
            ExcelBekle.Visible = False
            Exit Sub
        End If
        If Gonderen_adlariDataGridView.Rows.Count = 0 Then
            MsgBox("          Gonderen Adi Bilginizi Programa Tanitmamissiniz. Lutfen Programin Ana Sayfasindaki (Kullanici Servis Bilgileri) Bolumunden Sms Gonderen Adi Bilginizi Programa Tanitiniz.", , "Gonderen Adi Bilgisi Girilmemis")
            ExcelBekle.Visible = False
            Exit Sub

        End If
        If My.Computer.Network.IsAvailable = False Then
            MsgBox("          Bilgisayarinizda Internet Baglantisi Yok. Bu Sebeple Mesajlariniz Gonderilemiyor.", , "Internet Baglantisi Yok")
            ExcelBekle.Visible = False
            Exit Sub
        End If
        Kullanici_Adi = Trim(Kullanici_bilgileriDataGridView.Rows(0).Cells(0).Value)
        Sifresi = Trim(Kullanici_bilgileriDataGridView.Rows(0).Cells(1).Value)
        Gonderen_Adi = Trim(Gonderen_adlariDataGridView.Rows(0).Cells(0).Value)
        ' The GetCredit request serves as a credential check before sending. Only Code 200
        ' continues; 401 is reported as wrong account data, and anything else as a temporary
        ' problem. The Try covers only the request, not reading or parsing the reply.
        xmlhttp = CreateObject("MSXML2.ServerXMLHTTP")
        Try
            xmlhttp.Open("POST", "https://api2.ekomesaj.com/json/syncreply/GetCredit", False)
            xmlhttp.setRequestHeader("Content-Type", "application/json")
            xmlhttp.send("{""Credential"":{""Username"":""" & Replace(Replace(Kullanici_Adi, "\", "\\"), """", "\""") & """,""Password"":""" & Replace(Replace(Sifresi, "\", "\\"), """", "\""") & """,""ResellerID"":2}}")
        Catch ex As Exception
            MsgBox("          Gecici Olarak Bir Sorun Olustu. Lutfen Daha Sonra Tekrar Deneyin.", , "Hata Olustu")
            ExcelBekle.Visible = False
            Exit Sub
        End Try
        Dim JSonKod As String
        JSonKod = Kod_Bul(xmlhttp.ResponseText)
        If JSonKod <> "200" Then
            If JSonKod = "401" Then
                MsgBox("          Programa Tanitmis Oldugunuz Uyelik Bilgileriniz Hatalidir. Lutfen Programin Ana Sayfasindaki (Kullanici Servis Bilgileri) Bolumunden Sms Uyelik Bilgilerinizi Duzeltiniz.", , "Hatali Uyelik Bilgisi")
                ExcelBekle.Visible = False
                Exit Sub
            Else
                MsgBox("          Gecici Olarak Bir Sorun Olustu. Lutfen Daha Sonra Tekrar Deneyin.", , "Hata Olustu")
                ExcelBekle.Visible = False
                Exit Sub
            End If
        End If
        ' Sends a batch of exactly one recipient through the shared arrays.
        Numaralar(0) = velino
        Mesajlar(0) = toplammesaj
        Mesaj_Adeti = 1
        Dim Yanit As String
        Yanit = Mesaj_Gonder()
        ' 400 is reported as a sender-name problem and 402 as insufficient credit. Any other code
        ' except 200 asks the user to check the message text.
        If Yanit = "400" Then
            MsgBox("          SMS Mesajiniz Gonderilmeye Calisilirken Hata Olustu. 'Gonderen Adi' Bilginizin Dogru Oldugundan Emin Olun.  Lutfen Programin Ana Sayfasindaki (Kullanici Servis Bilgileri) Bolumunden Sms Uyelik Bilgilerinizi Kontrol Ediniz.", , "Mesaj Gonderilemedi")
            ExcelBekle.Visible = False
            Exit Sub
        ElseIf Yanit = "402" Then
            MsgBox("          SMS Krediniz Mesajinizi Gondermek Icin Yeterli Degildir. Lutfen Kredi Yukleyin veya Daha Az Kisiye Mesaj Gondermeyi Deneyin.", , "Yetersiz Kredi")
            ExcelBekle.Visible = False
            Exit Sub
        ElseIf Yanit <> "200" Then
            MsgBox("          SMS Mesajiniz Gonderilmeye Calisilirken Bir Hata Olustu. Lutfen Mesajlarinizi Kontrol Ediniz. Mesajlarinizin Icinde Yazi Karakterleri Disinda Farkli Karakterler Varsa Siliniz. Daha Sonra Tekrar Deneyiniz.", , "Mesaj Gonderilemedi")
            ExcelBekle.Visible = False
            Exit Sub
        ElseIf Yanit = "200" Then
            ' toplammesaj is reused as a key made from the current time parts without padding, so
            ' hour 9 and minute 5 contribute "95". Now is read separately for each part.
            toplammesaj = Year(Now) & Month(Now) & Now.Day & Hour(Now) & Minute(Now) & Second(Now) & Now.Millisecond
            GMesajID = 1
            ' Dakika holds the hour and DakikaYazi the minute, each padded to two digits, so hour
            ' 9 and minute 5 give "09:05".
            Dakika = Hour(Now)
            If Len(Trim(Dakika)) = 1 Then
                Dakika = "0" & Dakika
            End If
            DakikaYazi = Minute(Now)
            If Len(Trim(DakikaYazi)) = 1 Then
                DakikaYazi = "0" & DakikaYazi
            End If
            Gonderimsaati = Dakika & ":" & DakikaYazi
            ' Records the send in the history table with the parsed Mesaj_ID and a fixed GMesajID
            ' of 1.
            Gonderim_gecmisiTableAdapter.Insert(Trim(toplammesaj), Today.Date, Gonderimsaati, "Velinin Cebine", Mesaj_ID, GMesajID)
            MsgBox("BASARILI : SMS MESAJINIZ BASARIYLA GONDERILDI!" & Chr(13) & Chr(13) & "          SMS SORGULAMA NO : " & Mesaj_ID & Chr(13) & Chr(13) & "(Mesaj gonderim detaylariniz, gonderim gecmisinize kaydedildi. Ana Sayfadaki (Gonderim Gecmisi ve Sorgulama) bolumunden mesajlarinizin gonderilim detaylarini inceleyebilirsiniz.)", , "GONDERIM BASARILI")
            ExcelBekle.Visible = False
        End If
    End Sub
    ''' <summary>
    ''' Returns column 8 of the first Ogrenciler row whose trimmed number and name both match. It
    ''' returns an empty string when no row matches, or when the matching row's phone is blank,
    ''' because the search stops at the first match.
    ''' </summary>
    Function Telno_Bul(ByVal adsoyad As String, ByVal ogrno As String)
        Dim i As Integer
        Dim numara As String
        numara = ""
        For i = 0 To OgrencilerDataGridView.Rows.Count - 1
            If Trim(OgrencilerDataGridView.Rows(i).Cells(0).Value) = ogrno And Trim(OgrencilerDataGridView.Rows(i).Cells(1).Value) = adsoyad Then
                If Len(Trim(OgrencilerDataGridView.Rows(i).Cells(8).Value)) > 0 Then
                    numara = OgrencilerDataGridView.Rows(i).Cells(8).Value
                End If
                Exit For
            End If
        Next
        Return numara
    End Function
    ''' <summary>
    ''' Fills Form61's grid with one unchecked row per online student. Each row holds the online id,
    ''' name and class, and the parent phone from Telno_Bul (empty when none). It also holds an info
    ''' text with the username and password from DataGridView3 columns 4 and 5, and a second fixed
    ''' text. Form61's counter, SMS type and both checkboxes are then reset before it is shown
    ''' modally.
    ''' </summary>
    Private Sub Button8_Click(sender As System.Object, e As System.EventArgs) Handles Button8.Click
        If DataGridView3.Rows.Count = 0 Then
            MsgBox("          Online Sisteme Kayitli Hicbir Ogrenciniz Yoktur.", , "UYARI")
            Exit Sub
        End If
        ExcelBekle.Visible = True
        ExcelBekle.Refresh()
        Form61.DataGridView1.Rows.Clear()
        Dim i As Integer
        Dim toplammesaj As String
        Dim Bilgilendirme As String
        Dim velino As String
        Bilgilendirme = "Nordazo e-yoklama sistemine online-yoklama.example/giris.php baglantisindan veya cep telefonu uygulamasindan girerek ogrencinize ait bilgilere ulasabilirsiniz. "
        Dim BilgMes As String
        BilgMes = "Android Uygulamasi: https://play.google.com/store/apps/details?id=com.example.onlineyoklama IOS Uygulamasi: https://apps.apple.com/us/app/online-yoklama/id0000000000"
        Dim kadi As String
        Dim sifre As String
        toplammesaj = ""
        For i = 0 To DataGridView3.Rows.Count - 1
            kadi = DataGridView3.Rows(i).Cells(4).Value
            sifre = DataGridView3.Rows(i).Cells(5).Value
            toplammesaj = Bilgilendirme & "(Kullanici Adiniz:" & kadi & " Sifreniz:" & sifre & ") "
            ' Telno_Bul takes the name first and the number second, which is the reverse of their
            ' column order here.
            velino = Telno_Bul(DataGridView3.Rows(i).Cells(2).Value, DataGridView3.Rows(i).Cells(1).Value)
            Form61.DataGridView1.Rows.Add(False, DataGridView3.Rows(i).Cells(0).Value, DataGridView3.Rows(i).Cells(2).Value, DataGridView3.Rows(i).Cells(3).Value, velino, toplammesaj, BilgMes)
        Next
        Form61.Label12.Text = "0"
        Form61.SMSTuru.SelectedIndex = 0
        Form61.CheckBox1.Checked = True
        Form61.CheckBox2.Checked = True
        ExcelBekle.Visible = False
        Form61.ShowDialog()
    End Sub
#End Region
#Region "Tablolari Siralama"

    ''' <summary>
    ''' Compares numerically when the first cell is numeric, so "9" sorts before "10", which a text
    ''' comparison would reverse. If the second value cannot be converted, CDec throws and the
    ''' exception is swallowed. Handled then stays False, so the grid's default comparison is used.
    ''' </summary>
    Private Sub DataGridView1_SortCompare(sender As Object, e As System.Windows.Forms.DataGridViewSortCompareEventArgs) Handles DataGridView1.SortCompare
        If IsNumeric(e.CellValue1) Then
            Try
                Dim value1 As Decimal = CDec(e.CellValue1)
                Dim value2 As Decimal = CDec(e.CellValue2)
                If value1 = value2 Then
                    e.SortResult = 0
                ElseIf value2 > value1 Then
                    e.SortResult = -1
                Else
                    e.SortResult = 1
                End If
                e.Handled = True
            Catch ex As Exception
            End Try
        End If
    End Sub
    ''' <summary>
    ''' Same numeric comparison as for DataGridView1, applied to the online student grid.
    ''' </summary>
    Private Sub DataGridView3_SortCompare(sender As Object, e As System.Windows.Forms.DataGridViewSortCompareEventArgs) Handles DataGridView3.SortCompare
        If IsNumeric(e.CellValue1) Then
            Try
                Dim value1 As Decimal = CDec(e.CellValue1)
                Dim value2 As Decimal = CDec(e.CellValue2)
                If value1 = value2 Then
                    e.SortResult = 0
                ElseIf value2 > value1 Then
                    e.SortResult = -1
                Else
                    e.SortResult = 1
                End If
                e.Handled = True
            Catch ex As Exception
            End Try
        End If
    End Sub
#End Region
End Class
