''' <summary>
''' Turns an absence report workbook into parent SMS notices in three user-driven stages. Button2
''' reads the workbook through Excel automation into DataGridView1 and looks up each student's
''' parent phone. Button3 builds one message per selected, in-range student into DataGridView2, and
''' Label9 and Label12 hold the selected and built counts. Any change to the selection, mode or
''' limits clears DataGridView2 and resets Label12, so Button5 only ever sends a freshly built list.
''' Button5 validates the account with a credit query, copies the messages into the shared Numaralar
''' and Mesajlar arrays for Mesaj_Gonder, sends them in one request, and logs the send.
''' </summary>
Public Class Form42
    Dim ws As New BeldaZa.com.vatansms.panel.OztekSmsWebService
    ''' <summary>
    ''' Selection colours: SecAnaRenk paints the check cell of a selected row and SecAltRenk paints
    ''' its other six cells.
    ''' </summary>
    Dim SecAnaRenk As Color = Color.FromArgb(28, 113, 170)
    Dim SecAltRenk As Color = Color.FromArgb(140, 198, 236)
    ''' <summary>
    ''' Parallel arrays of phone numbers and message texts with indexes 0 to 9999. Button5 fills
    ''' them and Mesaj_Gonder reads only the first Mesaj_Adeti entries.
    ''' </summary>
    Public Numaralar(9999) As String
    Public Mesajlar(9999) As String
    Public Mesaj_Adeti As Integer
    ''' <summary>
    ''' Account name, password and sender name, set by Button5 just before Mesaj_Gonder reads them.
    ''' </summary>
    Public Kullanici_Adi As String
    Public Sifresi As String
    Public Gonderen_Adi As String
    ''' <summary>
    ''' Written by Mesaj_Gonder from the gateway reply and read afterwards by Button5 for the
    ''' success message and the history row.
    ''' </summary>
    Public Mesaj_ID As String
    ''' <summary>
    ''' Sends every queued message in one synchronous JSON request and returns the three-character
    ''' status code from the reply. It needs Mesaj_Adeti to be at least 1, because the
    ''' trailing-comma removal assumes the loop added at least one entry; Button5 guarantees this.
    ''' </summary>
    Public Function Mesaj_Gonder()
        Dim Sorgu_Metni As String, Sorgu_Metninin_Bir_Kismi As String, Alinan_Cevap As String, Gonderilen_Kod As String, Kod_Baslangic As Integer, Alinan_Kod As String, Virgul As Integer, Sayac As Integer
        Sorgu_Metni = "{""Credential"":{""Username"":""" & Replace(Replace(Kullanici_Adi, "\", "\\"), """", "\""") & """,""Password"":""" & Replace(Replace(Sifresi, "\", "\\"), """", "\""") & """,""ResellerID"":2},"
        Sorgu_Metninin_Bir_Kismi = ""
        For Sayac = 0 To Mesaj_Adeti - 1
            ' Each recipient gets its own entry. The number goes in as a quoted, escaped string,
            ' so any text forms valid JSON. The text goes into CustomField1 after the prefix
            ' "[Mesaj1]:", and double quotes were already turned into single quotes by
            ' OzelKarakterTemizle; backslashes and line breaks are escaped here.
            Sorgu_Metninin_Bir_Kismi = Sorgu_Metninin_Bir_Kismi & "{""Msisdn"":""" & Replace(Replace(Numaralar(Sayac), "\", "\\"), """", "\""") & """,""Name"":"""",""Surname"":"""",""CustomField1"":""[Mesaj1]:" & Replace(Replace(Replace(Replace(Mesajlar(Sayac), "\", "\\"), vbCr, "\r"), vbLf, "\n"), vbTab, "\t") & """},"
        Next
        ' Drops the comma left after the last recipient entry.
        Sorgu_Metninin_Bir_Kismi = Sorgu_Metninin_Bir_Kismi.Remove(Sorgu_Metninin_Bir_Kismi.Length - 1)
        Sorgu_Metninin_Bir_Kismi = """Sms"":{""ToMsisdns"":[" & Sorgu_Metninin_Bir_Kismi & "],"
        ' The shared SmsContent is only the placeholder [Mesaj1], with template creation switched
        ' on, so each recipient's text comes from its own CustomField1. Gonderen_Adi is used as
        ' both SmsTitle and SenderName.
        Sorgu_Metni = Sorgu_Metni & Sorgu_Metninin_Bir_Kismi & """ToGroups"":[],""IsCreateFromTeplate"":true,""SmsTitle"":""" & Replace(Replace(Gonderen_Adi, "\", "\\"), """", "\""") & """,""SmsContent"":""[Mesaj1]"",""RequestGuid"":"""",""CanSendSmsToDuplicateMsisdn"":false,""SmsSendingType"":""ByNumber"",""SmsCoding"":""String"",""SenderName"":""" & Replace(Replace(Gonderen_Adi, "\", "\\"), """", "\""") & """,""Route"":0,""ValidityPeriod"":0,""DataCoding"":""Default""}}"
        Dim istek
        istek = CreateObject("MSXML2.ServerXMLHTTP")
        ' The final False makes the call synchronous, so the UI thread waits here until the
        ' gateway answers.
        istek.Open("POST", "https://api2.ekomesaj.com/json/syncreply/SendInstantSms", False)
        istek.setRequestHeader("Content-Type", "application/json")
        istek.send(Sorgu_Metni)
        Alinan_Cevap = istek.ResponseText
        Virgul = Alinan_Cevap.IndexOf(",")
        ' The message ID is taken as the text from character 13 up to the first comma in the
        ' reply. This relies on the reply's fixed layout.
        If Virgul >= 13 Then
            Mesaj_ID = Alinan_Cevap.Substring(13, Virgul - 13)
        Else
            Mesaj_ID = ""
        End If
        ' Skips the four letters of "Code" plus two more characters, then reads three characters.
        ' For example, if "Code" starts at index 40, the code is read from indexes 46 to 48.
        Kod_Baslangic = Alinan_Cevap.IndexOf("Code") + 6
        Gonderilen_Kod = Mid(Alinan_Cevap, Kod_Baslangic + 1, 3)
        Alinan_Kod = Gonderilen_Kod
        Return Alinan_Kod
    End Function
    ''' <summary>
    ''' Uses the same "Code" offset rule as Mesaj_Gonder on any reply text. Button5 uses it on the
    ''' credit query reply.
    ''' </summary>
    Public Function Kod_Bul(ByVal Yazi As String)
        Dim Kod_Baslangic As Integer, Gonderilen_Kod As String, Alinan_Kod As String
        Kod_Baslangic = Yazi.IndexOf("Code") + 6
        Gonderilen_Kod = Mid(Yazi, Kod_Baslangic + 1, 3)
        Alinan_Kod = Gonderilen_Kod
        Return Alinan_Kod
    End Function


    ''' <summary>
    ''' Maps Turkish letters to their closest ASCII letters. Button5 calls it only when SMSTuru is
    ''' on its first entry.
    ''' </summary>
    Public Function TRKarakterTemizle(ByVal GelenStr As String) As String
        Dim DonenStr As String
        DonenStr = Replace(GelenStr, "İ", "I")
        DonenStr = Replace(DonenStr, "Ö", "O")
        DonenStr = Replace(DonenStr, "ö", "o")
        DonenStr = Replace(DonenStr, "ı", "i")
        DonenStr = Replace(DonenStr, "Ğ", "G")
        DonenStr = Replace(DonenStr, "ğ", "g")
        DonenStr = Replace(DonenStr, "Ş", "S")
        DonenStr = Replace(DonenStr, "ş", "s")
        DonenStr = Replace(DonenStr, "Ç", "C")
        DonenStr = Replace(DonenStr, "ç", "c")
        DonenStr = Replace(DonenStr, "Ü", "U")
        DonenStr = Replace(DonenStr, "ü", "u")

        TRKarakterTemizle = DonenStr
    End Function
    ''' <summary>
    ''' Replaces &amp;, &lt; and &gt; with bar-delimited tokens, and double quotes with single
    ''' quotes, so message text cannot end the JSON string it is placed in. Button5 applies it to
    ''' every message whatever the SMS type.
    ''' </summary>
    Public Function OzelKarakterTemizle(ByVal Gelen As String) As String
        Dim Geri As String
        Geri = Replace(Gelen, "&", "|31|")
        Geri = Replace(Geri, "<", "|42|")
        Geri = Replace(Geri, ">", "|44|")
        Geri = Replace(Geri, """", "'")
        OzelKarakterTemizle = Geri

    End Function
    ''' <summary>
    ''' Starts in total-absence mode with all three counts included in messages, and loads the
    ''' account and sender-name tables into the hidden grids and the sender combo box.
    ''' </summary>
    Private Sub Form42_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        ' Checking RadioButton3 does not fire the RadioButton1 or RadioButton2 handlers here,
        ' because neither was checked before; that is why the panels are set explicitly below.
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
        ' Kullanici_bilgileriDataGridView lies outside the form's client area; Button5 reads the
        ' credentials from its first row.
        Me.Kullanici_bilgileriTableAdapter.Fill(Me.SmsdataDataSet.kullanici_bilgileri)
        Me.Gonderen_adlariTableAdapter.Fill(Me.SmsdataDataSet.gonderen_adlari)
        If Gonderen_adlariComboBox.Items.Count > 0 Then Gonderen_adlariComboBox.SelectedIndex = 0
        SMSTuru.SelectedIndex = 0
        ExcelBekle.Visible = False
    End Sub
    ''' <summary>
    ''' Lets the user choose an .xlsx or .xls file. Its path is kept only in the read-only TextBox1,
    ''' which Button2 reads.
    ''' </summary>
    Private Sub Button1_Click(sender As System.Object, e As System.EventArgs) Handles Button1.Click
        Dim Sonuc As DialogResult
        OpenFD.InitialDirectory = 0
        OpenFD.Title = "Excel Dosyanizi Seciniz"
        OpenFD.RestoreDirectory = True
        OpenFD.Filter = "Dosya Formati (*.xlsx;*.xls)|*.xlsx;*.xls"
        Sonuc = OpenFD.ShowDialog
        If Sonuc = DialogResult.OK Then
            If OpenFD.CheckFileExists And OpenFD.CheckPathExists Then
                TextBox1.Text = OpenFD.FileName
            End If
        End If
    End Sub
    ''' <summary>
    ''' Reads the workbook row by row from row 2 into DataGridView1 with columns check, number,
    ''' name, parent phone, unexcused, excused and total. All rows start unselected. Label9 and the
    ''' built messages are reset here.
    ''' </summary>
    Private Sub Button2_Click(sender As System.Object, e As System.EventArgs) Handles Button2.Click
        Dim Baslamis As String, Girdi As Boolean, Xuyg, Xact, Check_Sheet As Object, VeriSatiri As Integer, Taranan_Ogrenci_Adi_Soyadi As String
        Dim Taranan_No1, Taranan_No2, Taranan_No3, Taranan_Ogrenci_No As String
        Dim Ozurlu, Ozursuz, Toplam As Decimal
        VeriSatiri = 2
        Girdi = True
        If Trim(TextBox1.Text) = "" Then
            MsgBox("Lutfen Bilgilerin Alinacagi Excel Dosyasini Seciniz. (Yukaridaki 'Gozat' Butonuna Basarak Excel Dosyanizi Bulunuz)", MsgBoxStyle.OkOnly, "Excel Dosyasi Secilmemis")
        Else
            ExcelBekle.Visible = True
            ExcelBekle.Refresh()
            ' A hidden Excel instance is started. The opened report becomes the active sheet,
            ' which is the sheet Xact.Cells reads.
            Xact = CreateObject("Excel.Application")
            Try
            Xact.Visible = False
            Xuyg = Xact.Workbooks.Add
            Check_Sheet = Xuyg.Worksheets(1)
            Xact.Workbooks.Open(Trim(TextBox1.Text))
            DataGridView1.Rows.Clear()
            Label9.Text = "0"
            DataGridView2.Rows.Clear()
            Label12.Text = "0"
            Do While Girdi = True
                ' Report columns are fixed: 3 is the student number, 4 the name, 10 the unexcused
                ' days and 13 the excused days. An empty absence cell becomes 0.
                Taranan_Ogrenci_No = Trim(Xact.Cells(VeriSatiri, 3).Value)
                Taranan_Ogrenci_Adi_Soyadi = Trim(Xact.Cells(VeriSatiri, 4).Value)
                Ozursuz = Xact.Cells(VeriSatiri, 10).Value
                Ozurlu = Xact.Cells(VeriSatiri, 13).Value
                Toplam = Ozursuz + Ozurlu
                ' Queries the Ogrenciler table by student number. ClearBeforeFill is set, so the
                ' hidden OgrencilerDataGridView shows only this student's rows. Its column 6 is
                ' veli_cep.
                OgrencilerTableAdapter.NumarayaGoreBul(Me.SmsdataDataSet.Ogrenciler, Taranan_Ogrenci_No)
                If OgrencilerDataGridView.Rows.Count > 0 Then
                    Baslamis = OgrencilerDataGridView.Rows(0).Cells(6).Value
                Else
                    ' A student not found in the database gets an empty phone. Button7 and Button3
                    ' then skip that student.
                    Baslamis = ""
                End If
                DataGridView1.Rows.Add(False, Taranan_Ogrenci_No, Taranan_Ogrenci_Adi_Soyadi, Baslamis, Ozursuz, Ozurlu, Toplam)
                Taranan_No1 = Xact.Cells(VeriSatiri + 1, 3).Value
                Taranan_No2 = Xact.Cells(VeriSatiri + 2, 3).Value
                Taranan_No3 = Xact.Cells(VeriSatiri + 3, 3).Value
                ' Stops only when the next three rows all have an empty number column, so gaps of
                ' up to two blank rows are crossed. For example, with data in rows 2 to 30, the
                ' check at row 30 sees rows 31 to 33 empty and stops. If row 32 held a number, row
                ' 31 would be added as a row with empty values.
                If Len(Trim(Taranan_No1)) = 0 And Len(Trim(Taranan_No2)) = 0 And Len(Trim(Taranan_No3)) = 0 Then
                    Girdi = False
                Else
                    VeriSatiri = VeriSatiri + 1
                End If
            Loop
            Finally
            ' Closes every workbook this instance opened, including the blank one from
            ' Workbooks.Add, then ends Excel.
            Xact.Workbooks.Close()
            Xact.Quit()
            End Try
            ExcelBekle.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Shows only the limit panel of the checked mode: Panel5 for unexcused, Panel6 for excused,
    ''' Panel7 for total. RadioButton3 has no handler of its own; switching to or from it fires this
    ''' handler or RadioButton2's on the button being unchecked, and the ElseIf chain then shows
    ''' Panel7.
    ''' </summary>
    Private Sub RadioButton1_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles RadioButton1.CheckedChanged
        If RadioButton1.Checked = True Then
            Panel5.Visible = True
            Panel6.Visible = False
            Panel7.Visible = False
        ElseIf RadioButton2.Checked = True Then
            Panel5.Visible = False
            Panel6.Visible = True
            Panel7.Visible = False
        ElseIf RadioButton3.Checked = True Then
            Panel5.Visible = False
            Panel6.Visible = False
            Panel7.Visible = True
        End If
        ' Built messages depend on the mode, so they are discarded and must be rebuilt with
        ' Button3.
        DataGridView2.Rows.Clear()
        Label12.Text = "0"
    End Sub
    ''' <summary>
    ''' Same body as RadioButton1's handler, so the result is the same whichever of the two fires.
    ''' </summary>
    Private Sub RadioButton2_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles RadioButton2.CheckedChanged
        If RadioButton1.Checked = True Then
            Panel5.Visible = True
            Panel6.Visible = False
            Panel7.Visible = False
        ElseIf RadioButton2.Checked = True Then
            Panel5.Visible = False
            Panel6.Visible = True
            Panel7.Visible = False
        ElseIf RadioButton3.Checked = True Then
            Panel5.Visible = False
            Panel6.Visible = False
            Panel7.Visible = True
        End If
        DataGridView2.Rows.Clear()
        Label12.Text = "0"
    End Sub
    ''' <summary>
    ''' Each limit change invalidates the built messages in the same way as a mode change.
    ''' </summary>
    Private Sub NumericUpDown1_ValueChanged(sender As System.Object, e As System.EventArgs) Handles NumericUpDown1.ValueChanged
        DataGridView2.Rows.Clear()
        Label12.Text = "0"
    End Sub
    Private Sub NumericUpDown2_ValueChanged(sender As System.Object, e As System.EventArgs) Handles NumericUpDown2.ValueChanged
        DataGridView2.Rows.Clear()
        Label12.Text = "0"
    End Sub
    Private Sub NumericUpDown4_ValueChanged(sender As System.Object, e As System.EventArgs) Handles NumericUpDown4.ValueChanged
        DataGridView2.Rows.Clear()
        Label12.Text = "0"
    End Sub
    Private Sub NumericUpDown3_ValueChanged(sender As System.Object, e As System.EventArgs) Handles NumericUpDown3.ValueChanged
        DataGridView2.Rows.Clear()
        Label12.Text = "0"
    End Sub
    Private Sub NumericUpDown6_ValueChanged(sender As System.Object, e As System.EventArgs) Handles NumericUpDown6.ValueChanged
        DataGridView2.Rows.Clear()
        Label12.Text = "0"
    End Sub
    Private Sub NumericUpDown5_ValueChanged(sender As System.Object, e As System.EventArgs) Handles NumericUpDown5.ValueChanged
        DataGridView2.Rows.Clear()
        Label12.Text = "0"
    End Sub

    ''' <summary>
    ''' DataGridView1 is read-only, so selection is toggled in code for a click on any cell's
    ''' content in the current row. The row is recoloured and Label9's count is changed by one,
    ''' using implicit conversion between the label text and an Integer.
    ''' </summary>
    Private Sub DataGridView1_CellContentClick(sender As System.Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView1.CellContentClick
        If e.RowIndex < 0 Then Exit Sub
        Dim SecilenSayisi As Integer
        ' Rows are always added with False, so this cell never starts empty.
        If DataGridView1.CurrentRow.Cells(0).Value = True Then
            DataGridView1.CurrentRow.Cells(0).Value = False
            DataGridView1.CurrentRow.Cells(0).Style.BackColor = Color.Empty
            DataGridView1.CurrentRow.Cells(1).Style.BackColor = Color.Empty
            DataGridView1.CurrentRow.Cells(2).Style.BackColor = Color.Empty
            DataGridView1.CurrentRow.Cells(3).Style.BackColor = Color.Empty
            DataGridView1.CurrentRow.Cells(4).Style.BackColor = Color.Empty
            DataGridView1.CurrentRow.Cells(5).Style.BackColor = Color.Empty
            DataGridView1.CurrentRow.Cells(6).Style.BackColor = Color.Empty
            SecilenSayisi = Label9.Text
            SecilenSayisi = SecilenSayisi - 1
            Label9.Text = SecilenSayisi
        Else
            DataGridView1.CurrentRow.Cells(0).Value = True
            DataGridView1.CurrentRow.Cells(0).Style.BackColor = SecAnaRenk
            DataGridView1.CurrentRow.Cells(1).Style.BackColor = SecAltRenk
            DataGridView1.CurrentRow.Cells(2).Style.BackColor = SecAltRenk
            DataGridView1.CurrentRow.Cells(3).Style.BackColor = SecAltRenk
            DataGridView1.CurrentRow.Cells(4).Style.BackColor = SecAltRenk
            DataGridView1.CurrentRow.Cells(5).Style.BackColor = SecAltRenk
            DataGridView1.CurrentRow.Cells(6).Style.BackColor = SecAltRenk
            SecilenSayisi = Label9.Text
            SecilenSayisi = SecilenSayisi + 1
            Label9.Text = SecilenSayisi
        End If
        DataGridView2.Rows.Clear()
        Label12.Text = "0"
    End Sub

    ''' <summary>
    ''' Keeps the grid's own selection highlight from covering the per-cell selection colours.
    ''' </summary>
    Private Sub DataGridView1_SelectionChanged(sender As System.Object, e As System.EventArgs) Handles DataGridView1.SelectionChanged
        DataGridView1.ClearSelection()
    End Sub

    ''' <summary>
    ''' Selects exactly the rows whose parent phone is non-empty and unselects all others. Label9 is
    ''' set to the number selected rather than adjusted.
    ''' </summary>
    Private Sub Button7_Click(sender As System.Object, e As System.EventArgs) Handles Button7.Click
        Dim Sayac, SecilenSayisi As Integer
        SecilenSayisi = 0
        If DataGridView1.Rows.Count > 0 Then
            For Sayac = 0 To DataGridView1.Rows.Count - 1
                If Len(Trim(DataGridView1.Rows(Sayac).Cells(3).Value)) > 0 Then
                    DataGridView1.Rows(Sayac).Cells(0).Value = True
                    DataGridView1.Rows(Sayac).Cells(0).Style.BackColor = SecAnaRenk
                    DataGridView1.Rows(Sayac).Cells(1).Style.BackColor = SecAltRenk
                    DataGridView1.Rows(Sayac).Cells(2).Style.BackColor = SecAltRenk
                    DataGridView1.Rows(Sayac).Cells(3).Style.BackColor = SecAltRenk
                    DataGridView1.Rows(Sayac).Cells(4).Style.BackColor = SecAltRenk
                    DataGridView1.Rows(Sayac).Cells(5).Style.BackColor = SecAltRenk
                    DataGridView1.Rows(Sayac).Cells(6).Style.BackColor = SecAltRenk
                    SecilenSayisi = SecilenSayisi + 1
                Else
                    DataGridView1.Rows(Sayac).Cells(0).Value = False
                    DataGridView1.Rows(Sayac).Cells(0).Style.BackColor = Color.Empty
                    DataGridView1.Rows(Sayac).Cells(1).Style.BackColor = Color.Empty
                    DataGridView1.Rows(Sayac).Cells(2).Style.BackColor = Color.Empty
                    DataGridView1.Rows(Sayac).Cells(3).Style.BackColor = Color.Empty
                    DataGridView1.Rows(Sayac).Cells(4).Style.BackColor = Color.Empty
                    DataGridView1.Rows(Sayac).Cells(5).Style.BackColor = Color.Empty
                    DataGridView1.Rows(Sayac).Cells(6).Style.BackColor = Color.Empty
                End If
            Next
            Label9.Text = SecilenSayisi
            DataGridView2.Rows.Clear()
            Label12.Text = "0"
        End If
    End Sub

    ''' <summary>
    ''' Selects every row, including rows with no phone. Button3 skips those later.
    ''' </summary>
    Private Sub Button6_Click(sender As System.Object, e As System.EventArgs) Handles Button6.Click
        Dim Sayac As Integer
        If DataGridView1.Rows.Count > 0 Then
            For Sayac = 0 To DataGridView1.Rows.Count - 1
                DataGridView1.Rows(Sayac).Cells(0).Value = True
                DataGridView1.Rows(Sayac).Cells(0).Style.BackColor = SecAnaRenk
                DataGridView1.Rows(Sayac).Cells(1).Style.BackColor = SecAltRenk
                DataGridView1.Rows(Sayac).Cells(2).Style.BackColor = SecAltRenk
                DataGridView1.Rows(Sayac).Cells(3).Style.BackColor = SecAltRenk
                DataGridView1.Rows(Sayac).Cells(4).Style.BackColor = SecAltRenk
                DataGridView1.Rows(Sayac).Cells(5).Style.BackColor = SecAltRenk
                DataGridView1.Rows(Sayac).Cells(6).Style.BackColor = SecAltRenk
            Next
            Label9.Text = DataGridView1.Rows.Count
            DataGridView2.Rows.Clear()
            Label12.Text = "0"
        End If
    End Sub

    ''' <summary>
    ''' Unselects every row and resets both counters. Like the other bulk buttons, it does nothing
    ''' on an empty grid.
    ''' </summary>
    Private Sub Button4_Click(sender As System.Object, e As System.EventArgs) Handles Button4.Click
        Dim Sayac As Integer
        If DataGridView1.Rows.Count > 0 Then
            For Sayac = 0 To DataGridView1.Rows.Count - 1
                DataGridView1.Rows(Sayac).Cells(0).Value = False
                DataGridView1.Rows(Sayac).Cells(0).Style.BackColor = Color.Empty
                DataGridView1.Rows(Sayac).Cells(1).Style.BackColor = Color.Empty
                DataGridView1.Rows(Sayac).Cells(2).Style.BackColor = Color.Empty
                DataGridView1.Rows(Sayac).Cells(3).Style.BackColor = Color.Empty
                DataGridView1.Rows(Sayac).Cells(4).Style.BackColor = Color.Empty
                DataGridView1.Rows(Sayac).Cells(5).Style.BackColor = Color.Empty
                DataGridView1.Rows(Sayac).Cells(6).Style.BackColor = Color.Empty
            Next
            Label9.Text = "0"
            DataGridView2.Rows.Clear()
            Label12.Text = "0"
        End If
    End Sub

    ''' <summary>
    ''' Rebuilds DataGridView2 from the selected rows whose chosen absence count lies within the
    ''' active mode's limits and whose phone is non-empty. It refuses to run with no rows, no
    ''' selection or no count chosen for the text.
    ''' </summary>
    Private Sub Button3_Click(sender As System.Object, e As System.EventArgs) Handles Button3.Click
        Dim Sayac As Integer, Secilen_Numara, Mesaj_Metni As String, Ozur_Durumu As Decimal, Ozur_Alt_Siniri, Ozur_Ust_Siniri As Decimal
        If DataGridView1.Rows.Count = 0 Then
            MsgBox("          Mesaj Gonderilecek Hicbir Ogrenci Bulunamadi.", MsgBoxStyle.OkOnly, "Ogrenci Bulunamadi")
            Exit Sub
        End If
        If Label9.Text = "0" Then
            MsgBox("          Mesaj Gondermek Icin Hicbir Ogrenci Secmemissiniz.", MsgBoxStyle.OkOnly, "Secim Yok")
            Exit Sub
        End If
        If CheckBox1.Checked = False And CheckBox2.Checked = False And CheckBox3.Checked = False Then
            MsgBox("          Mesajlarda Hangi Devamsizliklarin Yazilacagini Belirtmemissiniz. Lutfen, Ozurlu, Ozursuz veya Toplam Devamsizlik Bilgilerinden Hangilerinin Mesajda Gonderilecegini Seciniz.", MsgBoxStyle.OkOnly, "Devamsizlik Bilgileri Secilmemis.")
            Exit Sub
        End If
        DataGridView2.Rows.Clear()
        ExcelBekle.Visible = True
        ExcelBekle.Refresh()
        ' Each mode has its own lower and upper control; in the excused and total modes the lower
        ' limit comes from the control placed higher in its panel. The limits have one decimal
        ' place.
        If RadioButton1.Checked = True Then
            Ozur_Alt_Siniri = NumericUpDown1.Value
            Ozur_Ust_Siniri = NumericUpDown2.Value
        End If
        If RadioButton2.Checked = True Then
            Ozur_Alt_Siniri = NumericUpDown4.Value
            Ozur_Ust_Siniri = NumericUpDown3.Value
        End If
        If RadioButton3.Checked = True Then
            Ozur_Alt_Siniri = NumericUpDown6.Value
            Ozur_Ust_Siniri = NumericUpDown5.Value
        End If
        For Sayac = 0 To DataGridView1.Rows.Count - 1
            ' Unselected rows are skipped, and a selected row is checked against the limits using
            ' the count of the active mode.
            If DataGridView1.Rows(Sayac).Cells(0).Value = True Then
                If RadioButton1.Checked = True Then
                    Ozur_Durumu = DataGridView1.Rows(Sayac).Cells(4).Value
                End If
                If RadioButton2.Checked = True Then
                    Ozur_Durumu = DataGridView1.Rows(Sayac).Cells(5).Value
                End If
                If RadioButton3.Checked = True Then
                    Ozur_Durumu = DataGridView1.Rows(Sayac).Cells(6).Value
                End If
                Secilen_Numara = Trim(DataGridView1.Rows(Sayac).Cells(3).Value)
                ' Both limits are inclusive. For example, in total mode with limits 3.0 and 10.0,
                ' a student with 4 unexcused and 2.5 excused days has a total of 6.5 and gets a
                ' message. If the lower limit is above the upper one, no row qualifies.
                If Ozur_Durumu >= Ozur_Alt_Siniri And Ozur_Durumu <= Ozur_Ust_Siniri And Len(Secilen_Numara) > 0 Then
                    ' The text keeps Turkish letters here; they are only converted at send time,
                    ' depending on SMSTuru.
                    Mesaj_Metni = "Değerli velimiz, Öğrencimiz " & Trim(DataGridView1.Rows(Sayac).Cells(2).Value) & " için devamsızlık bilgisi,"
                    If CheckBox1.Checked = True Then
                        ' Decimal counts are turned into text using the current culture, so 2.5
                        ' may appear as "2,5".
                        Mesaj_Metni = Mesaj_Metni & " ÖZÜRSÜZ:" & DataGridView1.Rows(Sayac).Cells(4).Value & " gün"
                    End If
                    If CheckBox2.Checked = True Then
                        Mesaj_Metni = Mesaj_Metni & " ÖZÜRLÜ:" & DataGridView1.Rows(Sayac).Cells(5).Value & " gün"
                    End If
                    If CheckBox3.Checked = True Then
                        Mesaj_Metni = Mesaj_Metni & " TOPLAM:" & DataGridView1.Rows(Sayac).Cells(6).Value & " gün"
                    End If
                    ' The suffix attaches to the last count written. For example, with only TOPLAM
                    ' checked and a total of 6.5, the text ends "TOPLAM:6.5 gündür. Bilginize
                    ' sunarız."
                    Mesaj_Metni = Mesaj_Metni & "dür. Bilginize sunarız."
                    DataGridView2.Rows.Add(Trim(DataGridView1.Rows(Sayac).Cells(2).Value), Secilen_Numara, Mesaj_Metni)
                End If
            End If
        Next
        Label12.Text = DataGridView2.Rows.Count
        ExcelBekle.Visible = False
    End Sub

    ''' <summary>
    ''' Sends the built messages. The order is: local checks, a credential check with the gateway,
    ''' user confirmation, copying into the shared arrays, one batch send, then a history row on
    ''' success. Every exit path hides the wait label again.
    ''' </summary>
    Private Sub Button5_Click(sender As System.Object, e As System.EventArgs) Handles Button5.Click
        Dim Sayac As Integer, Sayac2 As Integer, Sayi As String, Sayi2 As String
        If DataGridView2.Rows.Count = 0 Then
            MsgBox("          Henuz Hicbir Sms Metni Olusturulmamis.", MsgBoxStyle.OkOnly, "Sms Metinleri Yok")
            Exit Sub
        End If
        ExcelBekle.Visible = True
        ExcelBekle.Refresh()
        If Kullanici_bilgileriDataGridView.Rows.Count = 0 Then
            MsgBox("          Kullanici Bilgilerinizi Programa Tanitmamissiniz. Lutfen Programin Ana Sayfasindaki (Kullanici Servis Bilgileri) Bolumunden Sms Kullanici Bilgilerinizi Programa Tanitiniz.", MsgBoxStyle.OkOnly, "Kullanici Bilgileri Girilmemis")
            ExcelBekle.Visible = False
            Exit Sub
        End If
        If Gonderen_adlariComboBox.Items.Count = 0 Then
            MsgBox("          Gonderen Adi Bilginizi Programa Tanitmamissiniz. Lutfen Programin Ana Sayfasindaki (Kullanici Servis Bilgileri) Bolumunden Sms Gonderen Adi Bilginizi Programa Tanitiniz.", MsgBoxStyle.OkOnly, "Gonderen Adi Bilgisi Girilmemis")
            ExcelBekle.Visible = False
            Exit Sub
        End If
        If My.Computer.Network.IsAvailable = False Then
            MsgBox("          Bilgisayarinizda Internet Baglantisi Yok. Bu Sebeple Mesajlariniz Gonderilemiyor.", MsgBoxStyle.OkOnly, "Internet Baglantisi Yok")
            ExcelBekle.Visible = False
            Exit Sub
        End If
        ' Cells 0 and 1 of the hidden grid are kullanici_adi and sifre.
        Kullanici_Adi = Trim(Kullanici_bilgileriDataGridView.Rows(0).Cells(0).Value)
        Sifresi = Trim(Kullanici_bilgileriDataGridView.Rows(0).Cells(1).Value)
        Gonderen_Adi = Trim(Gonderen_adlariComboBox.Text)
        Dim Alinan_Kod As String, Kayit_Sayisi As Integer, GonderimSaati As String
        Dim istek
        istek = CreateObject("MSXML2.ServerXMLHTTP")
        ' This credit request is used only for its status code. The credit amount is never read;
        ' 200 lets sending go on and 401 means wrong credentials.
        Try
            istek.Open("POST", "https://api2.ekomesaj.com/json/syncreply/GetCredit", False)
            istek.setRequestHeader("Content-Type", "application/json")
            istek.send(("{""Credential"":{""Username"":""" & Replace(Replace(Kullanici_Adi, "\", "\\"), """", "\""") & """,""Password"":""" & Replace(Replace(Sifresi, "\", "\\"), """", "\""") & """,""ResellerID"":2}}"))
            Alinan_Kod = Kod_Bul(istek.ResponseText)
        Catch ex As Exception
            MsgBox("          Gecici Olarak Bir Sorun Olustu. Lutfen Daha Sonra Tekrar Deneyin.", MsgBoxStyle.OkOnly, "Hata Olustu")
            ExcelBekle.Visible = False
            Exit Sub
        End Try
        If Alinan_Kod <> "200" Then
            If Alinan_Kod = "401" Then
                MsgBox("          Programa Tanitmis Oldugunuz Uyelik Bilgileriniz Hatalidir. Lutfen Programin Ana Sayfasindaki (Kullanici Servis Bilgileri) Bolumunden Sms Uyelik Bilgilerinizi Duzeltiniz.", MsgBoxStyle.OkOnly, "Hatali Uyelik Bilgisi")
                ExcelBekle.Visible = False
                Exit Sub
            Else
                MsgBox("          Gecici Olarak Bir Sorun Olustu. Lutfen Daha Sonra Tekrar Deneyin.", MsgBoxStyle.OkOnly, "Hata Olustu")
                ExcelBekle.Visible = False
                Exit Sub
            End If
        End If
        ' Answering No leaves the built messages in place, so sending can be retried without
        ' rebuilding them.
        If MsgBox("          " & DataGridView2.Rows.Count & " Adet Devamsizlik Bilgilendirme SMS i Veli Cep Telefonlarina Gonderilmeye Hazirdir. Mesajlari Kontrol Ettiginizden ve Cep Telefonlarina Gondermek Istediginizden Emin Misiniz?", MsgBoxStyle.YesNo, "Gonderim Onayi Alma") = MsgBoxResult.No Then
            ExcelBekle.Visible = False
            Exit Sub
        End If
        Sayac2 = 0
        ' Copies each row's phone and text into Numaralar and Mesajlar at the same index. More
        ' than 10,000 rows would run past the arrays' last index of 9999.
        For Sayac = 0 To DataGridView2.Rows.Count - 1
            Sayi = Trim(DataGridView2.Rows(Sayac).Cells(1).Value)
            Sayi2 = Trim(DataGridView2.Rows(Sayac).Cells(2).Value)
            ' SMSTuru index 0 is "NORMAL SMS"; only then are Turkish letters replaced.
            If SMSTuru.SelectedIndex = 0 Then
                Sayi2 = TRKarakterTemizle(Sayi2)
            End If
            Sayi2 = OzelKarakterTemizle(Sayi2)

            Numaralar(Sayac2) = Sayi
            Mesajlar(Sayac2) = Sayi2
            Sayac2 = Sayac2 + 1
        Next
        Mesaj_Adeti = Sayac2

        ' Mesaj_Gonder also sets Mesaj_ID, which the success branch below reads.
        Alinan_Kod = Mesaj_Gonder()
        ' The reply code decides the message: 400 points to the sender name, 402 to credit, and
        ' any other code other than 200 to the message content.
        If Alinan_Kod = "400" Then
            MsgBox("          Mesajlariniz Gonderilmeye Calisilirken Hata Olustu. 'Gonderen Adi' Bilginizin Dogru Oldugundan Emin Olun.  Lutfen Programin Ana Sayfasindaki (Kullanici Servis Bilgileri) Bolumunden Sms Uyelik Bilgilerinizi Kontrol Ediniz.", MsgBoxStyle.OkOnly, "Mesaj Gonderilemedi")
            ExcelBekle.Visible = False
            Exit Sub
        End If
        If Alinan_Kod = "402" Then
            MsgBox("          Krediniz Mesajlarinizi Gondermek Icin Yeterli Degildir. Lutfen Kredi Yukleyin veya Daha Az Kisiye Mesaj Gondermeyi Deneyin.", MsgBoxStyle.OkOnly, "Yetersiz Kredi")
            ExcelBekle.Visible = False
            Exit Sub
        End If
        If Alinan_Kod <> "200" Then
            MsgBox("          Mesajlariniz Gonderilmeye Calisilirken Bir Hata Olustu. Lutfen Mesajlarinizi Kontrol Ediniz. Mesajlarinizin Icinde Yazi Karakterleri Disinda Farkli Karakterler Varsa Siliniz. Daha Sonra Tekrar Deneyiniz.", MsgBoxStyle.OkOnly, "Mesaj Gonderilemedi")
            ExcelBekle.Visible = False
            Exit Sub
        End If
        If Alinan_Kod = "200" Then
            Dim BirlesikTarih As String, Sifir As String, Dakika As String
            ' Date and time parts are joined without padding, so the length of this history key
            ' varies with the values.
            BirlesikTarih = Now.Year & Now.Month & Now.Day & Now.Hour & Now.Minute & Now.Second & Now.Millisecond

            Kayit_Sayisi = DataGridView2.Rows.Count

            ' The hour and minute are zero-padded to two digits; for example, hour 9 and minute 5
            ' give "09:05".
            Sifir = Now.Hour
            If Len(Trim(Sifir)) = 1 Then
                Sifir = "0" & Sifir
            End If
            Dakika = Now.Minute
            If Len(Trim(Dakika)) = 1 Then
                Dakika = "0" & Dakika
            End If
            GonderimSaati = Sifir & ":" & Dakika

            ' One history row covers the whole batch, with the gateway's message ID and the number
            ' of messages sent.
            Gonderim_gecmisiTableAdapter.Insert(Trim(BirlesikTarih), Today.Date, GonderimSaati, "Velinin Cebine", Mesaj_ID, Kayit_Sayisi)
            MsgBox("BASARILI : MESAJ(LAR)INIZ BASARIYLA GONDERILDI!" & Chr(13) & Chr(13) & "          SMS SORGULAMA NO : " & Mesaj_ID & Chr(13) & Chr(13) & "(Mesaj gonderim detaylariniz, gonderim gecmisinize kaydedildi. Ana Sayfadaki (Gonderim Gecmisi ve Sorgulama) bolumunden mesajlarinizin gonderilim detaylarini inceleyebilirsiniz.)", MsgBoxStyle.OkOnly, "GONDERIM BASARILI")
            ExcelBekle.Visible = False
        End If
    End Sub
    ''' <summary>
    ''' Opens the help PDF in the Tampon folder under the current directory with its associated
    ''' program.
    ''' </summary>
    Private Sub Button8_Click(sender As System.Object, e As System.EventArgs) Handles Button8.Click
        System.Diagnostics.Process.Start(My.Computer.FileSystem.CurrentDirectory & "\Tampon\EOkulYoklamaAlma.pdf")
    End Sub
End Class
