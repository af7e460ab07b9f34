''' <summary>
''' Runs the attendance-notice workflow in three stages. Button2 reads an exported report through
''' Excel automation into DataGridView1, and fills each row's parent phone by looking up the student
''' number in the Ogrenciler table. The selection buttons and grid clicks mark rows and keep the
''' Label9 count in step. Button3 turns the marked rows whose chosen absence count is within the
''' active limits into message rows in DataGridView2. Button5 checks the account with the service,
''' copies those rows into the shared Numaralar and Mesajlar arrays, calls Mesaj_Gonder and logs a
''' successful send. Any change to the selection, the count type or the limits clears DataGridView2
''' and resets Label12, so prepared messages always match the current settings.
''' </summary>
Public Class Form37
    Private ws As New BeldaZa.com.vatansms.panel.LorrarioSmsWebService
    ''' <summary>
    ''' Selection colours: SecAnaRenk for the check cell of a marked row, SecAltRenk for its other
    ''' six cells; unmarking sets the styles back to Nothing.
    ''' </summary>
    Private SecAnaRenk As Color = Color.FromArgb(28, 113, 170)
    Private SecAltRenk As Color = Color.FromArgb(140, 198, 236)
    ''' <summary>
    ''' Each array has slots 0 to 9999. Button5 fills them from index 0 in the order of
    ''' DataGridView2, and Mesaj_Gonder reads only the first Mesaj_Adeti entries.
    ''' </summary>
    Public Numaralar(9999) As String
    Public Mesajlar(9999) As String
    Public Mesaj_Adeti As Integer
    ''' <summary>
    ''' Kullanici_Adi, Sifresi and Gonderen_Adi are set by Button5 before Mesaj_Gonder runs, and
    ''' Mesaj_Gonder reads them from here.
    ''' </summary>
    Public Kullanici_Adi As String
    Public Sifresi As String
    Public Gonderen_Adi As String
    ''' <summary>
    ''' Set by Mesaj_Gonder from the send response; Button5 shows it and stores it in the send log.
    ''' </summary>
    Public Mesaj_ID As String

    ''' <summary>
    ''' Sends every queued message in one synchronous JSON request and returns the three-character
    ''' status code found in the response. The shared fields must already be filled, because the
    ''' request is built entirely from them.
    ''' </summary>
    Public Function Mesaj_Gonder()
        Dim Donen_Kod As String
        Dim Baglanti As Object
        Dim Gelen As String
        Dim iStart As Integer
        Dim Ust As String
        Dim Ust_Ekle As String
        Dim Orta As String
        Dim Alt As String
        Dim kacinci As Integer

        ' Opening of the JSON body with the credentials, their backslashes and double quotes
        ' escaped.
        Ust = "{""Credential"":{""Username"":""" & Replace(Replace(Kullanici_Adi, "\", "\\"), """", "\""") & """,""Password"":""" & Replace(Replace(Sifresi, "\", "\\"), """", "\""") & """,""ResellerID"":2},"

        Ust_Ekle = ""
        ' One recipient object per message. The number is written as a quoted, escaped string,
        ' and the text goes into CustomField1 after the "[Mesaj1]:" tag.
        For kacinci = 0 To Mesaj_Adeti - 1
            Ust_Ekle = Ust_Ekle & "{""Msisdn"":""" & Replace(Replace(Numaralar(kacinci), "\", "\\"), """", "\""") & """,""Name"":"""",""Surname"":"""",""CustomField1"":""[Mesaj1]:" & Replace(Replace(Replace(Replace(Mesajlar(kacinci), "\", "\\"), vbCr, "\r"), vbLf, "\n"), vbTab, "\t") & """},"
        Next
        ' Drops the comma that follows the last recipient object, so the array closes as valid
        ' JSON.
        Ust_Ekle = Ust_Ekle.Remove(Ust_Ekle.Length - 1)

        Ust_Ekle = """Sms"":{""ToMsisdns"":[" & Ust_Ekle & "],"

        ' SmsContent is only the "[Mesaj1]" placeholder, with IsCreateFromTeplate set to true, so
        ' each number receives the text from its own CustomField1. The same Gonderen_Adi is used
        ' as both the title and the sender name.
        Alt = """ToGroups"":[],""IsCreateFromTeplate"":true,""SmsTitle"":""" & Replace(Replace(Gonderen_Adi, "\", "\\"), """", "\""") & """,""SmsContent"":""[Mesaj1]"",""RequestGuid"":"""","
        Alt = Alt & """CanSendSmsToDuplicateMsisdn"":false,""SmsSendingType"":""ByNumber"",""SmsCoding"":""String"","
        Alt = Alt & """SenderName"":""" & Replace(Replace(Gonderen_Adi, "\", "\\"), """", "\""") & """,""Route"":0,""ValidityPeriod"":0,""DataCoding"":""Default""}}"

        Orta = Ust & Ust_Ekle & Alt

        ' The third argument False makes the call blocking, so the form does not respond until the
        ' service replies.
        Baglanti = CreateObject("MSXML2.ServerXMLHTTP")
        Baglanti.Open("POST", "https://api2.ekomesaj.com/json/syncreply/SendInstantSms", False)
        Baglanti.setRequestHeader("Content-Type", "application/json")
        Baglanti.send(Orta)

        Gelen = Baglanti.ResponseText
        ' The message identifier is taken from a fixed start at character 13 up to the first
        ' comma, so it depends on the reply always starting with the identifier field.
        iStart = Gelen.IndexOf(",")
        If iStart >= 13 Then
            Mesaj_ID = Gelen.Substring(13, iStart - 13)
        Else
            Mesaj_ID = ""
        End If

        ' Same code parsing as Kod_Bul. The offset of 6 skips the four letters of Code plus the
        ' closing quote and colon, so a reply containing "Code":402 yields "402".
        iStart = Gelen.IndexOf("Code") + 6
        Donen_Kod = Mid(Gelen, iStart + 1, 3)

        Return Donen_Kod
    End Function

    ''' <summary>
    ''' Takes the three characters that follow the first "Code" key. If the key is missing, IndexOf
    ''' returns -1 and the read starts at index 5 of the text.
    ''' </summary>
    Public Function Kod_Bul(ByVal Yazi As String)
        Dim iStart As Integer
        Dim Donen_Kod As String

        iStart = Yazi.IndexOf("Code") + 6
        Donen_Kod = Mid(Yazi, iStart + 1, 3)

        Return Donen_Kod
    End Function

    ''' <summary>
    ''' Maps the Turkish letters listed below to plain Latin letters. Button5 applies it only when
    ''' NORMAL SMS (index 0) is selected; all other characters stay unchanged.
    ''' </summary>
    Public Function TRKarakterTemizle(ByVal GelenStr As String) As String
        Dim TRKarakterTemiz As String

        TRKarakterTemiz = Replace(GelenStr, "İ", "I")
        TRKarakterTemiz = Replace(TRKarakterTemiz, "Ö", "O")
        TRKarakterTemiz = Replace(TRKarakterTemiz, "ö", "o")
        TRKarakterTemiz = Replace(TRKarakterTemiz, "ı", "i")
        TRKarakterTemiz = Replace(TRKarakterTemiz, "Ğ", "G")
        TRKarakterTemiz = Replace(TRKarakterTemiz, "ğ", "g")
        TRKarakterTemiz = Replace(TRKarakterTemiz, "Ş", "S")
        TRKarakterTemiz = Replace(TRKarakterTemiz, "ş", "s")
        TRKarakterTemiz = Replace(TRKarakterTemiz, "Ç", "C")
        TRKarakterTemiz = Replace(TRKarakterTemiz, "ç", "c")
        TRKarakterTemiz = Replace(TRKarakterTemiz, "Ü", "U")
        TRKarakterTemiz = Replace(TRKarakterTemiz, "ü", "u")

        Return TRKarakterTemiz
    End Function

    ''' <summary>
    ''' Prepares a message for the JSON body. The &amp;, &lt; and &gt; characters become the marker
    ''' strings shown, and double quotes become apostrophes so a quote in a name cannot end the
    ''' CustomField1 string early.
    ''' </summary>
    Public Function OzelKarakterTemizle(ByVal Gelen As String) As String
        Dim Temizlenmis As String

        Temizlenmis = Replace(Gelen, "&", "|31|")
        Temizlenmis = Replace(Temizlenmis, "<", "|42|")
        Temizlenmis = Replace(Temizlenmis, ">", "|44|")
        Temizlenmis = Replace(Temizlenmis, """", "'")

        Return Temizlenmis
    End Function

    ''' <summary>
    ''' Sets the default mode to count by total, with its limits panel visible, and turns on all
    ''' three count types for the message text.
    ''' </summary>
    Private Sub Form37_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        RadioButton3.Checked = True

        Panel5.Visible = False
        Panel6.Visible = False
        Panel7.Visible = True

        CheckBox1.Checked = True
        CheckBox2.Checked = True
        CheckBox3.Checked = True

        Label9.Text = "0"
        Label12.Text = "0"
        DataGridView1.Rows.Clear()
        DataGridView2.Rows.Clear()

        ' These fills feed the hidden Kullanici_bilgileriDataGridView and the sender combo box,
        ' which Button5 later reads for the credentials and the sender name.
        Me.Kullanici_bilgileriTableAdapter.Fill(Me.SmsdataDataSet.kullanici_bilgileri)
        Me.Gonderen_adlariTableAdapter.Fill(Me.SmsdataDataSet.gonderen_adlari)
        If Gonderen_adlariComboBox.Items.Count > 0 Then Gonderen_adlariComboBox.SelectedIndex = 0
        ' Index 0 is NORMAL SMS, so by default Turkish letters are replaced before sending.
        SMSTuru.SelectedIndex = 0

        ExcelBekle.Visible = False
    End Sub

    ''' <summary>
    ''' Lets the user pick the Excel report. TextBox1 is read-only, so this dialog is the only way
    ''' to set the path that Button2 opens.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click

        OpenFD.InitialDirectory = Environment.GetFolderPath(Environment.SpecialFolder.Desktop)
        OpenFD.Title = "Excel Dosyanizi Seciniz"
        OpenFD.RestoreDirectory = True
        OpenFD.Filter = "Dosya Formati (*.xlsx;*.xls)|*.xlsx;*.xls"
        Dim Sonuc As DialogResult = OpenFD.ShowDialog()

        If Sonuc = Windows.Forms.DialogResult.OK Then
            If OpenFD.CheckFileExists = True And OpenFD.CheckPathExists = True Then
                TextBox1.Text = OpenFD.FileName
            End If
        End If

    End Sub

    ''' <summary>
    ''' Reads the report row by row until it reaches two consecutive empty term cells. Each student
    ''' becomes an unmarked row in DataGridView1, which replaces any earlier import.
    ''' </summary>
    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click

        Dim Devam As Boolean
        Dim Ilk_Donem As String
        Dim Excel As Object
        Dim Workbook As Object
        Dim Numara As String
        Dim Kisi_Adi As String
        Dim Sinif As String
        Dim OzursuzDev As Decimal
        Dim OzurluDev As Decimal
        Dim ToplamDev As Decimal
        Dim Satir As Integer

        ' Data starts at sheet row 2, below the header row.
        Satir = 2
        Devam = True
        If Trim(TextBox1.Text) = "" Then
            MsgBox("Lutfen Bilgilerin Alinacagi Excel Dosyasini Seciniz. (Yukaridaki 'Gozat' Butonuna Basarak Excel Dosyanizi Bulunuz)", , "Excel Dosyasi Secilmemis")
            Exit Sub
        End If

        ExcelBekle.Visible = True
        ' Refresh paints the wait label right away, because the loop below keeps the UI thread
        ' busy until it finishes.
        ExcelBekle.Refresh()

        Excel = CreateObject("Excel.Application")
        Try
        Excel.Visible = False
        Workbook = Excel.Workbooks.Add
        Dim Bir = Workbook.Worksheets(1)
        ' Excel.Cells refers to the active sheet of the application, which after Open is the sheet
        ' that is active in the opened report.
        Excel.Workbooks.Open(Trim(TextBox1.Text))

        DataGridView1.Rows.Clear()
        Do While Devam = True

            ' Column 1 holds the student number and column 3 the name; column 8 holds the term
            ' label that decides where the counts are.
            Numara = Trim(Excel.Cells(Satir, 1).Value)
            Kisi_Adi = Trim(Excel.Cells(Satir, 3).Value)

            ' A first-term row followed by a second-term row means the counts sit two rows below
            ' the student row; a first-term row followed by a blank term cell means they sit on
            ' the next row. If no pattern matches, Ilk_Donem keeps the value from the previous
            ' student; before the first match it is empty and the row is skipped.
            If Trim(Excel.Cells(Satir, 8).Value) = "I.Dönem" And Trim(Excel.Cells(Satir + 1, 8).Value) = "II.Dönem" Then Ilk_Donem = "II"
            If Trim(Excel.Cells(Satir, 8).Value) = "I.Dönem" And Len(Trim(Excel.Cells(Satir + 1, 8).Value)) = 0 Then Ilk_Donem = "I"

            ' Two blank term cells in a row end the loop after this pass, and no row is added for
            ' them.
            If Len(Trim(Excel.Cells(Satir, 8).Value)) = 0 And Len(Trim(Excel.Cells(Satir + 1, 8).Value)) = 0 Then Ilk_Donem = "BITTI"

            ' Columns 9, 10 and 11 hold the unexcused, excused and total counts. For example, with
            ' the student on row 2 and the II.Dönem label on row 3, the counts are read from row
            ' 4.
            If Ilk_Donem = "I" Then
                OzursuzDev = Excel.Cells(Satir + 1, 9).Value
                OzurluDev = Excel.Cells(Satir + 1, 10).Value
                ToplamDev = Excel.Cells(Satir + 1, 11).Value
            End If

            If Ilk_Donem = "II" Then
                OzursuzDev = Excel.Cells(Satir + 2, 9).Value
                OzurluDev = Excel.Cells(Satir + 2, 10).Value
                ToplamDev = Excel.Cells(Satir + 2, 11).Value
            End If

            If Ilk_Donem <> "BITTI" And Ilk_Donem <> "" Then
                ' Refills the Ogrenciler table with matches for this number. The hidden
                ' OgrencilerDataGridView is bound to it, so its rows show the lookup result.
                OgrencilerTableAdapter.NumarayaGoreBul(SmsdataDataSet.Ogrenciler, Numara)
                If OgrencilerDataGridView.Rows.Count > 0 Then
                    ' Cell 6 of the hidden grid is the veli_cep column, so Sinif actually holds
                    ' the parent's phone number, or an empty string when the student is not in the
                    ' table.
                    Sinif = OgrencilerDataGridView.Rows(0).Cells(6).Value
                Else
                    Sinif = ""
                End If

                ' Row layout used by every other handler: 0 marked, 1 number, 2 name, 3 parent
                ' phone, 4 unexcused, 5 excused, 6 total.
                DataGridView1.Rows.Add(False, Numara, Kisi_Adi, Sinif, OzursuzDev, OzurluDev, ToplamDev)
            End If

            ' The step size matches the block read above: two rows for a one-term block and three
            ' for a two-term block, so the next pass starts on the next student row.
            If Ilk_Donem = "I" Then Satir = Satir + 2
            If Ilk_Donem = "II" Then Satir = Satir + 3
            If Ilk_Donem = "BITTI" Then Devam = False
            If Ilk_Donem = "" Then Satir = Satir + 1

        Loop

        Finally
        ' Closes all workbooks and quits the hidden Excel instance started above.
        Excel.Workbooks.Close()
        Excel.Quit()
        End Try
        ExcelBekle.Visible = False
    End Sub

    ''' <summary>
    ''' RadioButton3 has no handler of its own. Choosing it unchecks button 1 or 2, which raises
    ''' this handler or the next one, and the RadioButton3 branch then shows Panel7.
    ''' </summary>
    Private Sub RadioButton1_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButton1.CheckedChanged

        If RadioButton1.Checked Then
            Panel5.Visible = True
            Panel6.Visible = False
            Panel7.Visible = False
        ElseIf RadioButton2.Checked Then
            Panel5.Visible = False
            Panel6.Visible = True
            Panel7.Visible = False
        ElseIf RadioButton3.Checked Then
            Panel5.Visible = False
            Panel6.Visible = False
            Panel7.Visible = True
        End If
        ' Prepared messages were built for the previous count type, so they are discarded.
        DataGridView2.Rows.Clear()
        Label12.Text = "0"

    End Sub

    ''' <summary>
    ''' Same logic as RadioButton1_CheckedChanged, so either event leaves the panels set for
    ''' whichever button is now checked.
    ''' </summary>
    Private Sub RadioButton2_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButton2.CheckedChanged

        If RadioButton1.Checked Then
            Panel5.Visible = True
            Panel6.Visible = False
            Panel7.Visible = False
        ElseIf RadioButton2.Checked Then
            Panel5.Visible = False
            Panel6.Visible = True
            Panel7.Visible = False
        ElseIf RadioButton3.Checked Then
            Panel5.Visible = False
            Panel6.Visible = False
            Panel7.Visible = True
        End If
        DataGridView2.Rows.Clear()
        Label12.Text = "0"

    End Sub

    ''' <summary>
    ''' Each limit control clears the prepared messages on change, so Button5 can never send text
    ''' built with old limits.
    ''' </summary>
    Private Sub NumericUpDown1_ValueChanged(sender As Object, e As EventArgs) Handles NumericUpDown1.ValueChanged
        DataGridView2.Rows.Clear()
        Label12.Text = "0"
    End Sub

    Private Sub NumericUpDown2_ValueChanged(sender As Object, e As EventArgs) Handles NumericUpDown2.ValueChanged
        DataGridView2.Rows.Clear()
        Label12.Text = "0"
    End Sub

    Private Sub NumericUpDown4_ValueChanged(sender As Object, e As EventArgs) Handles NumericUpDown4.ValueChanged
        DataGridView2.Rows.Clear()
        Label12.Text = "0"
    End Sub

    Private Sub NumericUpDown3_ValueChanged(sender As Object, e As EventArgs) Handles NumericUpDown3.ValueChanged
        DataGridView2.Rows.Clear()
        Label12.Text = "0"
    End Sub

    Private Sub NumericUpDown6_ValueChanged(sender As Object, e As EventArgs) Handles NumericUpDown6.ValueChanged
        DataGridView2.Rows.Clear()
        Label12.Text = "0"
    End Sub

    Private Sub NumericUpDown5_ValueChanged(sender As Object, e As EventArgs) Handles NumericUpDown5.ValueChanged
        DataGridView2.Rows.Clear()
        Label12.Text = "0"
    End Sub

    ''' <summary>
    ''' The grid is read-only, so the check cell does not toggle by itself. A click on the content
    ''' of any cell toggles the mark on CurrentRow and changes the Label9 count by one.
    ''' </summary>
    Private Sub DataGridView1_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridView1.CellContentClick

        Dim Mevcut As Integer

        If e.RowIndex < 0 Then Exit Sub

        ' The cell Value is compared with True directly, so new rows must start with a Boolean
        ' False, as Button2 adds them.
        If DataGridView1.CurrentRow.Cells(0).Value = True Then
            DataGridView1.CurrentRow.Cells(0).Value = False
            DataGridView1.CurrentRow.Cells(0).Style.BackColor = Nothing
            DataGridView1.CurrentRow.Cells(1).Style.BackColor = Nothing
            DataGridView1.CurrentRow.Cells(2).Style.BackColor = Nothing
            DataGridView1.CurrentRow.Cells(3).Style.BackColor = Nothing
            DataGridView1.CurrentRow.Cells(4).Style.BackColor = Nothing
            DataGridView1.CurrentRow.Cells(5).Style.BackColor = Nothing
            DataGridView1.CurrentRow.Cells(6).Style.BackColor = Nothing
            ' Label9 is the only store of the selection count: it is parsed, changed by one and
            ' written back. Button3 tests it for "0" to refuse an empty selection.
            Mevcut = CInt(Label9.Text)
            Mevcut = Mevcut - 1
            Label9.Text = Mevcut
        Else
            DataGridView1.CurrentRow.Cells(0).Value = True
            DataGridView1.CurrentRow.Cells(0).Style.BackColor = SecAnaRenk
            DataGridView1.CurrentRow.Cells(1).Style.BackColor = SecAltRenk
            DataGridView1.CurrentRow.Cells(2).Style.BackColor = SecAltRenk
            DataGridView1.CurrentRow.Cells(3).Style.BackColor = SecAltRenk
            DataGridView1.CurrentRow.Cells(4).Style.BackColor = SecAltRenk
            DataGridView1.CurrentRow.Cells(5).Style.BackColor = SecAltRenk
            DataGridView1.CurrentRow.Cells(6).Style.BackColor = SecAltRenk
            Mevcut = CInt(Label9.Text)
            Mevcut = Mevcut + 1
            Label9.Text = Mevcut
        End If
        DataGridView2.Rows.Clear()
        Label12.Text = "0"

    End Sub

    ''' <summary>
    ''' Clearing the selection hides the grid's own highlight, so only the selection colours show
    ''' which rows are marked.
    ''' </summary>
    Private Sub DataGridView1_SelectionChanged(sender As Object, e As EventArgs) Handles DataGridView1.SelectionChanged
        DataGridView1.ClearSelection()
    End Sub

    ''' <summary>
    ''' Marks exactly the rows that have a parent phone and unmarks the rest, then recounts Label9
    ''' from scratch.
    ''' </summary>
    Private Sub Button7_Click(sender As Object, e As EventArgs) Handles Button7.Click

        Dim sayac As Integer
        Dim secilen As Integer

        secilen = 0
        If DataGridView1.Rows.Count > 0 Then
            For sayac = 0 To DataGridView1.Rows.Count - 1
                ' Column 3 is the parent phone taken from the Ogrenciler lookup; an empty value
                ' means no number was found.
                If Len(Trim(DataGridView1.Rows(sayac).Cells(3).Value)) > 0 Then
                    DataGridView1.Rows(sayac).Cells(0).Value = True
                    DataGridView1.Rows(sayac).Cells(0).Style.BackColor = SecAnaRenk
                    DataGridView1.Rows(sayac).Cells(1).Style.BackColor = SecAltRenk
                    DataGridView1.Rows(sayac).Cells(2).Style.BackColor = SecAltRenk
                    DataGridView1.Rows(sayac).Cells(3).Style.BackColor = SecAltRenk
                    DataGridView1.Rows(sayac).Cells(4).Style.BackColor = SecAltRenk
                    DataGridView1.Rows(sayac).Cells(5).Style.BackColor = SecAltRenk
                    DataGridView1.Rows(sayac).Cells(6).Style.BackColor = SecAltRenk
                    secilen = secilen + 1
                Else
                    DataGridView1.Rows(sayac).Cells(0).Value = False
                    DataGridView1.Rows(sayac).Cells(0).Style.BackColor = Nothing
                    DataGridView1.Rows(sayac).Cells(1).Style.BackColor = Nothing
                    DataGridView1.Rows(sayac).Cells(2).Style.BackColor = Nothing
                    DataGridView1.Rows(sayac).Cells(3).Style.BackColor = Nothing
                    DataGridView1.Rows(sayac).Cells(4).Style.BackColor = Nothing
                    DataGridView1.Rows(sayac).Cells(5).Style.BackColor = Nothing
                    DataGridView1.Rows(sayac).Cells(6).Style.BackColor = Nothing
                End If
            Next
            Label9.Text = secilen
            DataGridView2.Rows.Clear()
            Label12.Text = "0"
        End If

    End Sub

    ''' <summary>
    ''' Marks every row; the count then equals the number of rows.
    ''' </summary>
    Private Sub Button6_Click(sender As Object, e As EventArgs) Handles Button6.Click

        Dim sayac As Integer

        If DataGridView1.Rows.Count > 0 Then
            For sayac = 0 To DataGridView1.Rows.Count - 1
                DataGridView1.Rows(sayac).Cells(0).Value = True
                DataGridView1.Rows(sayac).Cells(0).Style.BackColor = SecAnaRenk
                DataGridView1.Rows(sayac).Cells(1).Style.BackColor = SecAltRenk
                DataGridView1.Rows(sayac).Cells(2).Style.BackColor = SecAltRenk
                DataGridView1.Rows(sayac).Cells(3).Style.BackColor = SecAltRenk
                DataGridView1.Rows(sayac).Cells(4).Style.BackColor = SecAltRenk
                DataGridView1.Rows(sayac).Cells(5).Style.BackColor = SecAltRenk
                DataGridView1.Rows(sayac).Cells(6).Style.BackColor = SecAltRenk
            Next
            Label9.Text = DataGridView1.Rows.Count
            DataGridView2.Rows.Clear()
            Label12.Text = "0"
        End If

    End Sub

    ''' <summary>
    ''' Unmarks every row and sets the count to zero.
    ''' </summary>
    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click

        Dim sayac As Integer

        If DataGridView1.Rows.Count > 0 Then
            For sayac = 0 To DataGridView1.Rows.Count - 1
                DataGridView1.Rows(sayac).Cells(0).Value = False
                DataGridView1.Rows(sayac).Cells(0).Style.BackColor = Nothing
                DataGridView1.Rows(sayac).Cells(1).Style.BackColor = Nothing
                DataGridView1.Rows(sayac).Cells(2).Style.BackColor = Nothing
                DataGridView1.Rows(sayac).Cells(3).Style.BackColor = Nothing
                DataGridView1.Rows(sayac).Cells(4).Style.BackColor = Nothing
                DataGridView1.Rows(sayac).Cells(5).Style.BackColor = Nothing
                DataGridView1.Rows(sayac).Cells(6).Style.BackColor = Nothing
            Next
            Label9.Text = "0"
            DataGridView2.Rows.Clear()
            Label12.Text = "0"
        End If

    End Sub

    ''' <summary>
    ''' Builds one message row in DataGridView2 for each marked student whose count of the chosen
    ''' type lies within the active limits and who has a parent phone.
    ''' </summary>
    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click

        Dim sayac As Integer
        Dim Sec_OgrOzurlu As Decimal
        Dim Sec_OgrOzursuz As Decimal
        Dim Kardes As Decimal
        Dim Uygun_Ogr As String
        Dim Sablon_Metin As String

        If DataGridView1.Rows.Count = 0 Then
            MsgBox("          Mesaj Gonderilecek Hicbir Ogrenci Bulunamadi.", , "Ogrenci Bulunamadi")
            Exit Sub
        End If

        ' Relies on Label9 being kept in step by the selection handlers rather than counting the
        ' marked cells.
        If Label9.Text = "0" Then
            MsgBox("          Mesaj Gondermek Icin Hicbir Ogrenci Secmemissiniz.", , "Secim Yok")
            Exit Sub
        End If

        If CheckBox1.Checked = False And CheckBox2.Checked = False And CheckBox3.Checked = False Then
            MsgBox("          Mesajlarda Hangi Devamsizliklarin Yazilacagini Belirtmemissiniz. Lutfen, Ozurlu, Ozursuz veya Toplam Devamsizlik Bilgilerinden Hangilerinin Mesajda Gonderilecegini Seciniz.", , "Devamsizlik Bilgileri Secilmemis.")
            Exit Sub
        End If

        DataGridView2.Rows.Clear()
        ExcelBekle.Visible = True
        ExcelBekle.Refresh()

        ' Despite their names, Sec_OgrOzursuz holds the lower limit (ALT SINIR) and Sec_OgrOzurlu
        ' the upper limit (UST SINIR) of the panel for the checked button.
        If RadioButton1.Checked = True Then
            Sec_OgrOzursuz = NumericUpDown1.Value
            Sec_OgrOzurlu = NumericUpDown2.Value
        End If
        If RadioButton2.Checked = True Then
            Sec_OgrOzursuz = NumericUpDown4.Value
            Sec_OgrOzurlu = NumericUpDown3.Value
        End If
        If RadioButton3.Checked = True Then
            Sec_OgrOzursuz = NumericUpDown6.Value
            Sec_OgrOzurlu = NumericUpDown5.Value
        End If

        For sayac = 0 To DataGridView1.Rows.Count - 1

            If DataGridView1.Rows(sayac).Cells(0).Value = True Then

                ' Kardes takes the count that matches the checked button: column 4 unexcused, 5
                ' excused, 6 total.
                If RadioButton1.Checked = True Then
                    Kardes = DataGridView1.Rows(sayac).Cells(4).Value
                End If

                If RadioButton2.Checked = True Then
                    Kardes = DataGridView1.Rows(sayac).Cells(5).Value
                End If

                If RadioButton3.Checked = True Then
                    Kardes = DataGridView1.Rows(sayac).Cells(6).Value
                End If

                Uygun_Ogr = Trim(DataGridView1.Rows(sayac).Cells(3).Value)

                ' Both limits are inclusive. With limits 5 and 10, a total of 10 is included, 10.5
                ' is skipped, and a student with no phone is always skipped.
                If Kardes >= Sec_OgrOzursuz And Kardes <= Sec_OgrOzurlu And Len(Uygun_Ogr) > 0 Then

                    ' Only the checked count types are added. With all three checked, the text
                    ' ends "... TOPLAM:7 gün" and the suffix below makes it "gündür. Bilginize
                    ' sunarız."
                    Sablon_Metin = "Değerli velimiz, Öğrencimiz " & Trim(DataGridView1.Rows(sayac).Cells(2).Value) & " için devamsızlık bilgisi,"
                    If CheckBox1.Checked = True Then Sablon_Metin = Sablon_Metin & " ÖZÜRSÜZ:" & DataGridView1.Rows(sayac).Cells(4).Value & " gün"
                    If CheckBox2.Checked = True Then Sablon_Metin = Sablon_Metin & " ÖZÜRLÜ:" & DataGridView1.Rows(sayac).Cells(5).Value & " gün"
                    If CheckBox3.Checked = True Then Sablon_Metin = Sablon_Metin & " TOPLAM:" & DataGridView1.Rows(sayac).Cells(6).Value & " gün"
                    Sablon_Metin = Sablon_Metin & "dür. Bilginize sunarız."
                    DataGridView2.Rows.Add(Trim(DataGridView1.Rows(sayac).Cells(2).Value), Uygun_Ogr, Sablon_Metin)
                End If

            End If

        Next
        Label12.Text = DataGridView2.Rows.Count
        ExcelBekle.Visible = False
    End Sub

    ''' <summary>
    ''' Validates the prerequisites, checks the credentials against the service, asks for
    ''' confirmation, sends all prepared messages in one request and logs the send on success.
    ''' </summary>
    Private Sub Button5_Click(sender As Object, e As EventArgs) Handles Button5.Click

        Dim sayac As Integer
        Dim Paket_Bilgi As String
        Dim Paket1 As String
        Dim durum As String
        Dim Gonderme_Saati As String
        Dim Gonderme_Dakikasi As String
        Dim Gecmise_Kay_Gonderim_Grubu As String
        Dim SMS_Length As Integer
        Dim SMS_Telefon As String
        Dim SMS_Metin As String

        If DataGridView2.Rows.Count = 0 Then
            MsgBox("          Henuz Hicbir Sms Metni Olusturulmamis.", , "Sms Metinleri Yok")
            Exit Sub
        End If

        ExcelBekle.Visible = True
        ExcelBekle.Refresh()

        ' The hidden grid mirrors the kullanici_bilgileri table filled in Form37_Load; its first
        ' row supplies the credentials.
        If Kullanici_bilgileriDataGridView.Rows.Count = 0 Then
            MsgBox("          Kullanici Bilgilerinizi Programa Tanitmamissiniz. Lutfen Programin Ana Sayfasindaki (Kullanici Servis Bilgileri) Bolumunden Sms Kullanici Bilgilerinizi Programa Tanitiniz.", , "Kullanici Bilgileri Girilmemis")
            ExcelBekle.Visible = False
            Exit Sub
        End If

        If Gonderen_adlariComboBox.Items.Count = 0 Then
            MsgBox("          Gonderen Adi Bilginizi Programa Tanitmamissiniz. Lutfen Programin Ana Sayfasindaki (Kullanici Servis Bilgileri) Bolumunden Sms Gonderen Adi Bilginizi Programa Tanitiniz.", , "Gonderen Adi Bilgisi Girilmemis")
            ExcelBekle.Visible = False
            Exit Sub
        End If

        If My.Computer.Network.IsAvailable = False Then
            MsgBox("          Bilgisayarinizda Internet Baglantisi Yok. Bu Sebeple Mesajlariniz Gonderilemiyor.", , "Internet Baglantisi Yok")
            ExcelBekle.Visible = False
            Exit Sub
        End If

        ' Cells 0 and 1 are the kullanici_adi and sifre columns of the hidden grid.
        Kullanici_Adi = Trim(Kullanici_bilgileriDataGridView.Rows(0).Cells(0).Value)
        Sifresi = Trim(Kullanici_bilgileriDataGridView.Rows(0).Cells(1).Value)
        Gonderen_Adi = Trim(Gonderen_adlariComboBox.Text)

        ' A credentials-only request to the credit endpoint is used to test the account before
        ' anything is sent.
        Paket1 = "{""Credential"":{""Username"":""" & Replace(Replace(Kullanici_Adi, "\", "\\"), """", "\""") & """,""Password"":""" & Replace(Replace(Sifresi, "\", "\\"), """", "\""") & """,""ResellerID"":2}}"

        Dim Baglanti As Object

        Baglanti = CreateObject("MSXML2.ServerXMLHTTP")
        Try
            Baglanti.Open("POST", "https://api2.ekomesaj.com/json/syncreply/GetCredit", False)
            Baglanti.setRequestHeader("Content-Type", "application/json")
            Baglanti.send(Paket1)

            durum = Kod_Bul(Baglanti.ResponseText)
        Catch ex As Exception
            MsgBox("          Gecici Olarak Bir Sorun Olustu. Lutfen Daha Sonra Tekrar Deneyin.", , "Hata Olustu")
            ExcelBekle.Visible = False
            Exit Sub
        End Try

        ' 200 means the account was accepted and 401 means the credentials were refused; any other
        ' code stops with a general error.
        If durum <> "200" Then
            If durum = "401" Then
                MsgBox("          Programa Tanitmis Oldugunuz Uyelik Bilgileriniz Hatalidir. Lutfen Programin Ana Sayfasindaki (Kullanici Servis Bilgileri) Bolumunden Sms Uyelik Bilgilerinizi Duzeltiniz.", , "Hatali Uyelik Bilgisi")
                ExcelBekle.Visible = False
                Exit Sub
            Else
                MsgBox("          Gecici Olarak Bir Sorun Olustu. Lutfen Daha Sonra Tekrar Deneyin.", , "Hata Olustu")
                ExcelBekle.Visible = False
                Exit Sub
            End If
        End If

        If MsgBox("          " & DataGridView2.Rows.Count & " Adet Devamsizlik Bilgilendirme SMS i Veli Cep Telefonlarina Gonderilmeye Hazirdir. Mesajlari Kontrol Ettiginizden ve Cep Telefonlarina Gondermek Istediginizden Emin Misiniz?", vbYesNo, "Gonderim Onayi Alma") = vbNo Then
            ExcelBekle.Visible = False
            Exit Sub
        End If

        SMS_Telefon = ""
        SMS_Metin = ""
        sayac = 0


        ' Copies each prepared row into the shared arrays in grid order, cleaning the text first.
        ' The phone is column 1 and the text is column 2.
        For Dongu = 0 To DataGridView2.Rows.Count - 1

            SMS_Telefon = Trim(DataGridView2.Rows(Dongu).Cells(1).Value)
            SMS_Metin = Trim(DataGridView2.Rows(Dongu).Cells(2).Value)

            ' Turkish letters are replaced before special characters, and only for NORMAL SMS;
            ' TURKCE SMS keeps them.
            If SMSTuru.SelectedIndex = 0 Then SMS_Metin = TRKarakterTemizle(SMS_Metin)
            SMS_Metin = OzelKarakterTemizle(SMS_Metin)

            Numaralar(sayac) = SMS_Telefon
            Mesajlar(sayac) = SMS_Metin
            sayac = sayac + 1
        Next
        ' Mesaj_Gonder loops only up to this count, so the arrays' unused slots are never read.
        Mesaj_Adeti = sayac

        ' Sends every message in one request, so the outcome applies to the whole batch.
        durum = Mesaj_Gonder()

        ' 400 is reported as a sender-name problem and 402 as insufficient credit; any other code
        ' except 200 gets the general message.
        If durum = "400" Then
            MsgBox("          Mesajlariniz Gonderilmeye Calisilirken Hata Olustu. 'Gonderen Adi' Bilginizin Dogru Oldugundan Emin Olun.  Lutfen Programin Ana Sayfasindaki (Kullanici Servis Bilgileri) Bolumunden Sms Uyelik Bilgilerinizi Kontrol Ediniz.", , "Mesaj Gonderilemedi")
            ExcelBekle.Visible = False
            Exit Sub
        End If

        If durum = "402" Then
            MsgBox("          Krediniz Mesajlarinizi Gondermek Icin Yeterli Degildir. Lutfen Kredi Yukleyin veya Daha Az Kisiye Mesaj Gondermeyi Deneyin.", , "Yetersiz Kredi")
            ExcelBekle.Visible = False
            Exit Sub
        End If

        If durum <> "200" Then
            MsgBox("          Mesajlariniz Gonderilmeye Calisilirken Bir Hata Olustu. Lutfen Mesajlarinizi Kontrol Ediniz. Mesajlarinizin Icinde Yazi Karakterleri Disinda Farkli Karakterler Varsa Siliniz. Daha Sonra Tekrar Deneyiniz.", , "Mesaj Gonderilemedi")
            ExcelBekle.Visible = False
            Exit Sub
        End If

        If durum = "200" Then

            ' The log key joins the time parts without padding, so the parts are not separated
            ' within the key.
            Paket_Bilgi = Now.Year & Now.Month & Now.Day & Now.Hour & Now.Minute & Now.Second & Now.Millisecond
            SMS_Length = DataGridView2.Rows.Count
            ' Hour and minute are padded to two digits, so 9 and 5 give "09:05".
            Gonderme_Saati = Now.Hour
            If Len(Trim(Gonderme_Saati)) = 1 Then Gonderme_Saati = "0" & Gonderme_Saati
            Gonderme_Dakikasi = Now.Minute
            If Len(Trim(Gonderme_Dakikasi)) = 1 Then Gonderme_Dakikasi = "0" & Gonderme_Dakikasi
            Gecmise_Kay_Gonderim_Grubu = Gonderme_Saati & ":" & Gonderme_Dakikasi

            ' Stores the key, today's date, the send time, the fixed group label, the service's
            ' message identifier and the number of messages.
            Gonderim_gecmisiTableAdapter.Insert(Trim(Paket_Bilgi), Today.Date, Gecmise_Kay_Gonderim_Grubu, "Velinin Cebine", Mesaj_ID, SMS_Length)

            MsgBox("BASARILI : MESAJ(LAR)INIZ BASARIYLA GONDERILDI!" & Chr(13) & Chr(13) & "          SMS SORGULAMA NO : " & Mesaj_ID & Chr(13) & Chr(13) & "(Mesaj gonderim detaylariniz, gonderim gecmisinize kaydedildi. Ana Sayfadaki (Gonderim Gecmisi ve Sorgulama) bolumunden mesajlarinizin gonderilim detaylarini inceleyebilirsiniz.)", , "GONDERIM BASARILI")
            ExcelBekle.Visible = False
        End If

    End Sub

    ''' <summary>
    ''' Opens the help PDF in the Tampon folder under the current directory, using the program
    ''' associated with PDF files.
    ''' </summary>
    Private Sub Button8_Click(sender As Object, e As EventArgs) Handles Button8.Click
        Call Process.Start(My.Computer.FileSystem.CurrentDirectory & "\Tampon\EOkulYoklamaAlma.pdf")
    End Sub
End Class
