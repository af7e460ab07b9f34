Imports System.IO.Path
Imports System.Data.OleDb
Public Class Form26
    Dim ws As New com.vatansms.panel.LorrarioSmsWebService

    ''' <summary>
    ''' SecAnaRenk colours the check cell of a selected row and SecAltRenk its other three cells.
    ''' Color.Empty restores the default look when a row is unselected.
    ''' </summary>
    Dim SecAnaRenk As Color = Color.FromArgb(28, 113, 170)
    Dim SecAltRenk As Color = Color.FromArgb(140, 198, 236)
    ''' <summary>
    ''' KacMesaj is the SMS part count (1 to 6) set by HesaplaGenel or hesaplaTR. The send
    ''' confirmation multiplies it by the number of selected teachers.
    ''' </summary>
    Dim KacMesaj As Integer

    ''' <summary>
    ''' Numaralar and Mesajlar are parallel buffers filled by Button5_Click: index k holds one
    ''' selected teacher's phone number and that teacher's finished message. Only indices 0 to
    ''' Mesaj_Adeti - 1 are read by Mesaj_Gonder, so entries from earlier sends beyond that count
    ''' are ignored.
    ''' </summary>
    Public Numaralar(9999) As String
    Public Mesajlar(9999) As String
    ''' <summary>
    ''' Mesaj_Adeti and the credential fields below are set by Button5_Click before it calls
    ''' Mesaj_Gonder, which reads them instead of taking parameters, so they must be filled first.
    ''' </summary>
    Public Mesaj_Adeti As Integer
    Public Kullanici_Adi As String
    Public Sifresi As String
    Public Gonderen_Adi As String
    ''' <summary>
    ''' Mesaj_ID is written by Mesaj_Gonder from the gateway reply and then stored in the history
    ''' row and shown to the user.
    ''' </summary>
    Public Mesaj_ID As String


    ''' <summary>
    ''' Builds one JSON request that sends every buffered message, posts it synchronously and
    ''' returns the three-character result code. The body has the credential block, then a recipient
    ''' list in which each entry carries its own text in CustomField1, and then an Sms block whose
    ''' SmsContent is only the [Mesaj1] template marker. Values are concatenated straight into the
    ''' JSON, so message text reaches here only after OzelKarakterTemizle has turned double quotes
    ''' into single quotes.
    ''' </summary>
    Public Function Mesaj_Gonder()

        Dim Method As String
        Dim XML, JSONcevap, IDsonucu As String
        Dim Mesaj_kabul_Kodu As String
        Dim Baslangic_Yeri As Integer
        Dim i As Integer
        Dim Numara_Listesi As String
        Dim IDBulunacakYer As Integer


        '==============================================================================================================================

        Method = "{""Credential"":{""Username"":""" & Kullanici_Adi & """,""Password"":""" & Sifresi & """,""ResellerID"":2}," ' Kullanicinin Girdigi Bilgilerle Deðiþtirildi

        ' The list must start empty because it is rebuilt by appending one recipient object per
        ' message.
        Numara_Listesi = ""

        ' Msisdn is written as a quoted, escaped string. For two
        ' teachers the loop yields two objects, each followed by a comma.
        For i = 0 To Mesaj_Adeti - 1
            Numara_Listesi = Numara_Listesi & "{""Msisdn"":""" & JsonMetin(Numaralar(i)) & """,""Name"":"""",""Surname"":"""",""CustomField1"":""[Mesaj1]:" & JsonMetin(Mesajlar(i)) & """},"
        Next i
        ' Drops the final comma left by the loop. This needs Mesaj_Adeti of at least 1, because on
        ' an empty string Remove(-1) throws ArgumentOutOfRangeException.
        Numara_Listesi = Numara_Listesi.Remove(Numara_Listesi.Length - 1) ' Sondaki Virgulu Silmek Icin...
        ' Wraps the recipient objects in the ToMsisdns array. The open Sms object is continued and
        ' closed by the lines that follow.
        Numara_Listesi = """Sms"":{""ToMsisdns"":[" & Numara_Listesi & "],"


        ' Gonderen_Adi is used both as SmsTitle and, two lines below, as SenderName.
        XML = Method & Numara_Listesi & """ToGroups"":[],""IsCreateFromTeplate"":true,""SmsTitle"":""" & Gonderen_Adi & """,""SmsContent"":""[Mesaj1]"","
        XML = XML & """RequestGuid"":"""",""CanSendSmsToDuplicateMsisdn"":false,""SmsSendingType"":""ByNumber"",""SmsCoding"":""String"","
        XML = XML & """SenderName"":""" & Gonderen_Adi & """,""Route"":0,""ValidityPeriod"":0,""DataCoding"":""Default""}}"

        ' ServerXMLHTTP is created late-bound through COM. The False passed to Open makes send
        ' block until the whole reply has arrived, so ResponseText is complete when it is read.
        Dim objHTTP = CreateObject("MSXML2.ServerXMLHTTP")
        objHTTP.Open("POST", "https://api2.ekomesaj.com/json/syncreply/SendInstantSms", False)
        objHTTP.setRequestHeader("Content-Type", "application/json")
        objHTTP.send(XML)  ' Komut Ekomesaj Sunucularina Gonderiliyor.
        JSONcevap = objHTTP.ResponseText  ' Ekomesajdan Gonderilen Geri Bildirimin Metine Aktarilmasi...

        ' The message ID is read by position, not by parsing the JSON. It runs from fixed offset
        ' 13 up to the first comma in the reply.
        IDBulunacakYer = JSONcevap.IndexOf(",")
        ' If the first comma comes before offset 13 or is missing, Mesaj_ID is left empty.
        If IDBulunacakYer >= 13 Then
            Mesaj_ID = JSONcevap.Substring(13, IDBulunacakYer - 13)
        Else
            Mesaj_ID = ""
        End If

        '================================================================================================================================

        '================================================================================================================================

        Baslangic_Yeri = JSONcevap.IndexOf("Code") + 6  ' "Code": yazisi bulunarak giden kod daki clear alanin yeri bulunuyor. 6 hane ekleniyor bir sonraki karaktere gecmek icin
        ' Same technique as Kod_Bul: IndexOf("Code") plus 6 skips the four letters, the closing
        ' quote and the colon. For ..."Code":402,... this reads "402".
        Mesaj_kabul_Kodu = Mid(JSONcevap, Baslangic_Yeri + 1, 3) ' "Code": yazisindan hemen sonra gelen clear alan yazdiriliyor.

        '================================================================================================================================
        Return Mesaj_kabul_Kodu ' Mesaj Kabul Kodu Fonksiyona gondariliyor.
    End Function

    Private Function JsonMetin(ByVal Metin As String) As String
        Dim Yeni As String
        Yeni = Replace(Metin, "\", "\\")
        Yeni = Replace(Yeni, vbCr, "\r")
        Yeni = Replace(Yeni, vbLf, "\n")
        Yeni = Replace(Yeni, vbTab, "\t")
        Return Yeni
    End Function

    ''' <summary>
    ''' Returns the three characters that follow "Code": in a gateway reply. Button5_Click compares
    ''' the result with "200" and "401" after the credit query.
    ''' </summary>
    Public Function Kod_Bul(ByVal Yazi As String)
        Dim Baslangic_Yeri, Kredi As Integer
        Dim Kredi_String As String

        '================================================================================================================================

        Baslangic_Yeri = Yazi.IndexOf("Code") + 6  ' "Code": yazisi bulunarak giden kredisorgula sms inin sonucundaki kod yazisinin yeri bulunuyor. 6 hane ekleniyor bir sonraki karaktere gecmek icin
        ' A fixed width of three assumes a three-digit code; fewer than three remaining
        ' characters give a shorter text, which no caller takes for a known code.
        Kredi_String = Mid(Yazi, Baslangic_Yeri + 1, 3)


        '================================================================================================================================
        Return Kredi_String
    End Function

    ''' <summary>
    ''' Maps the Turkish letters listed here to plain Latin letters. It is applied only when the
    ''' normal SMS type (index 0) is chosen, both in the preview and before sending.
    ''' </summary>
    Function TRKarakterTemizle(ByVal GelenStr As String) As String ' Turkce Karakterler Normal Karaktere Cevrilir
        Dim YeniStr As String

        YeniStr = Replace(GelenStr, "İ", "I")
        YeniStr = Replace(YeniStr, "Ö", "O")
        YeniStr = Replace(YeniStr, "ö", "o")
        YeniStr = Replace(YeniStr, "ı", "i")
        YeniStr = Replace(YeniStr, "Ğ", "G")
        YeniStr = Replace(YeniStr, "ğ", "g")
        YeniStr = Replace(YeniStr, "Ş", "S")
        YeniStr = Replace(YeniStr, "ş", "s")
        YeniStr = Replace(YeniStr, "Ç", "C")
        YeniStr = Replace(YeniStr, "ç", "c")
        YeniStr = Replace(YeniStr, "Ü", "U")
        YeniStr = Replace(YeniStr, "ü", "u")

        Return YeniStr ' Islemi Bittiginde Normal Karakterli String Geriye Doner
    End Function

    ''' <summary>
    ''' Rewrites characters that would break the request body. &amp;, &lt; and &gt; become
    ''' pipe-wrapped tokens, and a double quote becomes a single quote so it cannot end the JSON
    ''' string in Mesaj_Gonder early. Only Button5_Click applies this, so the preview shows the text
    ''' without it.
    ''' </summary>
    Function OzelKarakterTemizle(ByVal Gelen As String) As String ' SMS Kabul Etmeyen Karakterler Temizlenir.
        Dim Yeni As String

        Yeni = Replace(Gelen, "&", "|31|") ' "&" isaretini temizlenen kismin yerine koyduk cunku o karakter isi bozuyor.
        Yeni = Replace(Yeni, "<", "|42|")
        Yeni = Replace(Yeni, ">", "|44|")
        Yeni = Replace(Yeni, """", "'") ' cift tirnak isareti tek tirnak isaretine cevrildi.


        Return Yeni
    End Function


    ''' <summary>
    ''' Counts the weighted length of TextBox1 for Turkish SMS, writes the used/limit text to Label4
    ''' and the remaining room to Label5, and sets KacMesaj. The raw box text is measured, so
    ''' [AdSoyad] counts as typed and not as the substituted name. The return value is always 1.
    ''' </summary>
    Public Function hesaplaTR() '  TURKCE Harfli Karakter Sayiyor (Text boxdaki karaktere gore karakter sayar)
        Dim TempText As String, TempChar As Char
        Dim i, ToSay As Integer
        ' Counting starts at 6, so an empty box shows 6/160 and 154 characters left.
        ToSay = 6

        TempText = Trim(TextBox1.Text)
        For i = 0 To TempText.Length - 1
            TempChar = TempText(i)
            ' These symbols and Turkish letters cost two units each and every other character
            ' costs one. For example, "çay" gives 6 + 2 + 1 + 1 = 10.
            If TempChar = "€" Or TempChar = "{" Or TempChar = "}" Or TempChar = "[" Or TempChar = "~" Or TempChar = "]" Or TempChar = "^" Or TempChar = "|" Or TempChar = "ç" Or TempChar = "ş" Or TempChar = "ğ" Or TempChar = "ı" Or TempChar = "Ş" Or TempChar = "İ" Or TempChar = "Ğ" Then
                ToSay = ToSay + 2
            Else : ToSay = ToSay + 1
            End If
        Next

        ' The bands are 1 to 160, 161 to 306, 307 to 459, 460 to 612, 613 to 765 and 766 to 918
        ' units, for 1 to 6 parts. A total of exactly 160 is still one part and 161 becomes two.
        ' The lower test is always true because counting starts at 6.
        If ToSay > 0 And ToSay < 161 Then
            Label4.Text = ToSay & "/160"
            Label5.Text = "1 Mesaj icin " & (160 - ToSay) & " karakter daha yazabilirsiniz."
            KacMesaj = 1
            Return 1
        End If

        ' Example: 200 units fall in this band, so Label4 shows 200/306, Label5 says 106 more, and
        ' KacMesaj is 2.
        If ToSay > 160 And ToSay < 307 Then
            Label4.Text = ToSay & "/306"
            Label5.Text = "2 Mesaj icin " & (306 - ToSay) & " karakter daha yazabilirsiniz."
            KacMesaj = 2
            Return 1
        End If

        If ToSay > 306 And ToSay < 460 Then
            Label4.Text = ToSay & "/459"
            Label5.Text = "3 Mesaj icin " & (459 - ToSay) & " karakter daha yazabilirsiniz."
            KacMesaj = 3
            Return 1
        End If

        If ToSay > 459 And ToSay < 613 Then
            Label4.Text = ToSay & "/612"
            Label5.Text = "4 Mesaj icin " & (612 - ToSay) & " karakter daha yazabilirsiniz."
            KacMesaj = 4
            Return 1
        End If

        If ToSay > 612 And ToSay < 766 Then
            Label4.Text = ToSay & "/765"
            Label5.Text = "5 Mesaj icin " & (765 - ToSay) & " karakter daha yazabilirsiniz."
            KacMesaj = 5
            Return 1
        End If

        ' Above 918 the next branch goes on in steps of 153.
        If ToSay > 765 And ToSay < 919 Then
            Label4.Text = ToSay & "/918"
            Label5.Text = "6 Mesaj icin " & (918 - ToSay) & " karakter daha yazabilirsiniz."
            KacMesaj = 6
        End If

        If ToSay > 918 Then
            KacMesaj = CInt(Math.Ceiling(ToSay / 153))
            Label4.Text = ToSay & "/" & KacMesaj * 153
            Label5.Text = KacMesaj & " Mesaj icin " & KacMesaj * 153 - ToSay & " karakter daha yazabilirsiniz."
        End If
        ' The last band has no Return of its own and reaches this shared one.
        Return 1

    End Function

    ''' <summary>
    ''' Same counting and bands as hesaplaTR, but for normal SMS, where only the eight symbols below
    ''' cost two units. Turkish letters count as one here because TRKarakterTemizle replaces them
    ''' before sending.
    ''' </summary>
    Public Function HesaplaGenel() ' NORMAL Harfli Karakter Sayiyor (Text boxdaki karaktere gore karakter sayar)
        Dim TempText As String, TempChar As Char
        Dim i, ToSay As Integer
        ToSay = 6

        ' Trim drops leading and trailing spaces, so they add nothing to the count even though
        ' they are in the box.
        TempText = Trim(TextBox1.Text)

        For i = 0 To TempText.Length - 1
            TempChar = TempText(i)
            ' Example: "a{b" gives 6 + 1 + 2 + 1 = 10, shown as 10/160.
            If TempChar = "€" Or TempChar = "{" Or TempChar = "}" Or TempChar = "[" Or TempChar = "~" Or TempChar = "]" Or TempChar = "^" Or TempChar = "|" Then
                ToSay = ToSay + 2
            Else : ToSay = ToSay + 1
            End If
        Next

        If ToSay > 0 And ToSay < 161 Then
            Label4.Text = ToSay & "/160"
            Label5.Text = "1 Mesaj icin " & (160 - ToSay) & " karakter daha yazabilirsiniz."
            KacMesaj = 1
            Return 1
        End If

        If ToSay > 160 And ToSay < 307 Then
            Label4.Text = ToSay & "/306"
            Label5.Text = "2 Mesaj icin " & (306 - ToSay) & " karakter daha yazabilirsiniz."
            KacMesaj = 2
            Return 1
        End If

        If ToSay > 306 And ToSay < 460 Then
            Label4.Text = ToSay & "/459"
            Label5.Text = "3 Mesaj icin " & (459 - ToSay) & " karakter daha yazabilirsiniz."
            KacMesaj = 3
            Return 1
        End If

        If ToSay > 459 And ToSay < 613 Then
            Label4.Text = ToSay & "/612"
            Label5.Text = "4 Mesaj icin " & (612 - ToSay) & " karakter daha yazabilirsiniz."
            KacMesaj = 4
            Return 1
        End If

        If ToSay > 612 And ToSay < 766 Then
            Label4.Text = ToSay & "/765"
            Label5.Text = "5 Mesaj icin " & (765 - ToSay) & " karakter daha yazabilirsiniz."
            KacMesaj = 5
            Return 1
        End If

        If ToSay > 765 And ToSay < 919 Then
            Label4.Text = ToSay & "/918"
            Label5.Text = "6 Mesaj icin " & (918 - ToSay) & " karakter daha yazabilirsiniz."
            KacMesaj = 6
        End If

        If ToSay > 918 Then
            KacMesaj = CInt(Math.Ceiling(ToSay / 153))
            Label4.Text = ToSay & "/" & KacMesaj * 153
            Label5.Text = KacMesaj & " Mesaj icin " & KacMesaj * 153 - ToSay & " karakter daha yazabilirsiniz."
        End If
        Return 1

    End Function

    ''' <summary>
    ''' Fills the user and sender-name tables that the hidden credential grid and the sender combo
    ''' are bound to, then resets the message area. Setting SelectedIndex raises
    ''' SMSTuru_SelectedIndexChanged, which runs a count before the explicit HesaplaGenel call.
    ''' </summary>
    Private Sub Form26_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Me.Kullanici_bilgileriTableAdapter.Fill(Me.SmsdataDataSet.kullanici_bilgileri)
        Me.Gonderen_adlariTableAdapter.Fill(Me.SmsdataDataSet.gonderen_adlari)
        If Gonderen_adlariComboBox.Items.Count > 0 Then Gonderen_adlariComboBox.SelectedIndex = 0

        ' Label13 is the running count of selected teachers. It is seeded with the grid's current
        ' row count, and the row handlers below then keep it in step.
        Label13.Text = DataGridView1.Rows.Count
        SMSTuru.SelectedIndex = 0
        TextBox1.Text = ""
        HesaplaGenel()


        ExcelBekle.Visible = False
    End Sub

    ''' <summary>
    ''' Toggles the check of the row under the cursor, recolours its four cells, and moves Label13
    ''' up or down by one. Each toggle must change both the checkbox and the count, because later
    ''' code tests Label13 for "0" instead of recounting rows.
    ''' </summary>
    Private Sub DataGridView1_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView1.CellContentClick
        If e.RowIndex < 0 Then Exit Sub
        Dim kactane As Integer

        ' The row used is CurrentRow, not e.RowIndex. A checkbox holding Nothing compares as not
        ' True, so the first click on a fresh row selects it.
        If DataGridView1.CurrentRow.Cells(0).Value = True Then
            DataGridView1.CurrentRow.Cells(0).Value = False
            DataGridView1.CurrentRow.Cells(0).Style.BackColor = Color.Empty
            DataGridView1.CurrentRow.Cells(1).Style.BackColor = Color.Empty
            DataGridView1.CurrentRow.Cells(2).Style.BackColor = Color.Empty
            DataGridView1.CurrentRow.Cells(3).Style.BackColor = Color.Empty
            ' Int parses the label text back to a number, so Label13 must always hold a plain
            ' integer.
            kactane = Int(Label13.Text)
            kactane = kactane - 1
            Label13.Text = kactane
        Else
            DataGridView1.CurrentRow.Cells(0).Value = True
            DataGridView1.CurrentRow.Cells(0).Style.BackColor = SecAnaRenk
            DataGridView1.CurrentRow.Cells(1).Style.BackColor = SecAltRenk
            DataGridView1.CurrentRow.Cells(2).Style.BackColor = SecAltRenk
            DataGridView1.CurrentRow.Cells(3).Style.BackColor = SecAltRenk
            kactane = Int(Label13.Text)
            kactane = kactane + 1
            Label13.Text = kactane
        End If

    End Sub

    ''' <summary>
    ''' Clearing the selection hides the grid's own highlight, so only the check colours show which
    ''' rows are picked.
    ''' </summary>
    Private Sub DataGridView1_SelectionChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles DataGridView1.SelectionChanged
        DataGridView1.ClearSelection()
    End Sub

    ''' <summary>
    ''' Checks and colours every row and sets the counter to the full row count. With no rows
    ''' nothing changes.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Dim i As Integer

        If DataGridView1.Rows.Count > 0 Then
            For i = 0 To DataGridView1.Rows.Count - 1
                DataGridView1.Rows(i).Cells(0).Value = True
                DataGridView1.Rows(i).Cells(0).Style.BackColor = SecAnaRenk
                DataGridView1.Rows(i).Cells(1).Style.BackColor = SecAltRenk
                DataGridView1.Rows(i).Cells(2).Style.BackColor = SecAltRenk
                DataGridView1.Rows(i).Cells(3).Style.BackColor = SecAltRenk
            Next
            ' The count is assigned directly rather than incremented, so rows that were already
            ' checked are not counted twice.
            Label13.Text = DataGridView1.Rows.Count
        End If
    End Sub

    ''' <summary>
    ''' Unchecks every row, clears the colours and sets the counter to 0. Send and preview then
    ''' refuse to run until a row is picked again.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Dim i As Integer
        If DataGridView1.Rows.Count > 0 Then
            For i = 0 To DataGridView1.Rows.Count - 1
                DataGridView1.Rows(i).Cells(0).Value = False
                DataGridView1.Rows(i).Cells(0).Style.BackColor = Color.Empty
                DataGridView1.Rows(i).Cells(1).Style.BackColor = Color.Empty
                DataGridView1.Rows(i).Cells(2).Style.BackColor = Color.Empty
                DataGridView1.Rows(i).Cells(3).Style.BackColor = Color.Empty
            Next
            Label13.Text = 0
        End If

    End Sub

    ''' <summary>
    ''' The count is recomputed on each edit with the rules of the chosen SMS type. Index 0 means
    ''' normal SMS.
    ''' </summary>
    Private Sub TextBox1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox1.TextChanged
        If SMSTuru.SelectedIndex = 0 Then
            HesaplaGenel()
        Else
            hesaplaTR()
        End If
    End Sub

    ''' <summary>
    ''' Switching the type recounts the same text at once, because Turkish letters cost two units
    ''' only in Turkish mode.
    ''' </summary>
    Private Sub SMSTuru_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SMSTuru.SelectedIndexChanged
        If SMSTuru.SelectedIndex = 0 Then
            HesaplaGenel()
        Else
            hesaplaTR()
        End If
    End Sub

    ''' <summary>
    ''' Appends the [AdSoyad] placeholder, which preview and send replace with each teacher's
    ''' trimmed name. Focus then triggers TextBox1_GotFocus, which moves the caret to the end.
    ''' </summary>
    Private Sub Button6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button6.Click

        TextBox1.Text = TextBox1.Text & "[AdSoyad] "
        TextBox1.Focus()
    End Sub

    ''' <summary>
    ''' Puts the caret after the last character so typing continues after text added by Button6.
    ''' </summary>
    Private Sub TextBox1_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox1.GotFocus
        TextBox1.SelectionStart = TextBox1.Text.Length + 1
    End Sub

    ''' <summary>
    ''' Form23 is shown modally after its Label1 is set to "2". Only Form23 reads that value.
    ''' </summary>
    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        Form23.Label1.Text = "2"
        Form23.ShowDialog()
    End Sub

    ''' <summary>
    ''' Builds the preview list in Form24 with one row per checked teacher: phone number and the
    ''' personalised text. It repeats the send path's guards and substitution but skips
    ''' OzelKarakterTemizle.
    ''' </summary>
    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        Dim i As Integer
        Dim gelenAdi, gelentelefon, gidecekmesaj As String

        If Len(Trim(TextBox1.Text)) = 0 Then
            MsgBox("          Mesaj Metni Bos. Lutfen Bir Mesaj Yaziniz.", MsgBoxStyle.OkOnly, "Mesaj Yok")
            Exit Sub
        End If

        If Label13.Text = "0" Then
            MsgBox("          Mesaj Gondermek Icin Hicbir Ogretmeni Secmemissiniz. Lutfen Oncelikle Yandaki Listeden Mesaj Gondermek Istediginiz Kisileri Seciniz.", MsgBoxStyle.OkOnly, "Kisiler Secilmemis")
            Exit Sub
        End If

        ExcelBekle.Visible = True
        ExcelBekle.Refresh()

        ' The rows are cleared first so a repeated preview does not keep rows from an earlier run.
        Form24.DataGridView1.Rows.Clear()

        For i = 0 To DataGridView1.Rows.Count - 1
            If DataGridView1.Rows(i).Cells(0).Value = True Then
                gelentelefon = Trim(DataGridView1.Rows(i).Cells(2).Value)
                gelenAdi = Trim(DataGridView1.Rows(i).Cells(1).Value)
                ' Every occurrence of [AdSoyad] is replaced. Names come from grid column 1 and
                ' numbers from column 2.
                gidecekmesaj = Replace(Trim(TextBox1.Text), "[AdSoyad]", gelenAdi)

                ' Turkish letters are flattened only for normal SMS. The substituted name is
                ' cleaned too, because the replacement runs first.
                If SMSTuru.SelectedIndex = 0 Then
                    gidecekmesaj = TRKarakterTemizle(gidecekmesaj)
                End If
                Form24.DataGridView1.Rows.Add(gelentelefon, gidecekmesaj)
            End If
        Next

        ExcelBekle.Visible = False
        Form24.ShowDialog()


    End Sub

    ''' <summary>
    ''' Runs the full send: input guards, network check, credit and login query, user confirmation,
    ''' then building the buffers and calling Mesaj_Gonder, and finally storing a history row on
    ''' success. Every exit path hides the ExcelBekle wait label that is shown here.
    ''' </summary>
    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        ExcelBekle.Visible = True
        ExcelBekle.Refresh()


        Dim Kalan_Kredi As Integer
        Dim i As Integer
        Dim sonGiden, baslikGiden, rawtext, baslikDevam As String
        Dim Kredi_Sorgu_JSON, Kredi_Mesaj As String
        Dim Mesaj_Sonucu As String
        Dim Gonderim_Tarihi, Gonderim_Saati, Saat_cevap, Dakika_cevap As String
        Dim ToplamSayi As Integer
        Dim gelenAdi, gelentelefon, gidecekmesaj As String


        If Len(Trim(TextBox1.Text)) = 0 Then
            MsgBox("          Mesaj Metni Bos. Lutfen Bir Mesaj Yaziniz.", MsgBoxStyle.OkOnly, "Mesaj Yok")
            ExcelBekle.Visible = False
            Exit Sub
        End If

        If Label13.Text = "0" Then
            MsgBox("          Mesaj Gondermek Icin Hicbir Ogretmeni Secmemissiniz. Lutfen Oncelikle Yandaki Listeden Mesaj Gondermek Istediginiz Kisileri Seciniz.", MsgBoxStyle.OkOnly, "Kisiler Secilmemis")
            ExcelBekle.Visible = False
            Exit Sub
        End If

        ' The first row of the hidden credential grid supplies the user name (cell 0) and the
        ' password (cell 1), so at least one row is required.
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


        ' IsAvailable only reports whether some network connection exists. Gateway failures are
        ' caught later through the returned codes.
        If My.Computer.Network.IsAvailable = False Then

            '----------------------------------------- INTERNET YOK ise -----------------------------
            ' Bilgi mesaji 
            '----------------------------------------------------------------------------------------
            MsgBox("          Bilgisayarinizda Internet Baglantisi Yok. Bu Sebeple Mesajlariniz Gonderilemiyor.", MsgBoxStyle.OkOnly, "Internet Baglantisi Yok")
            ExcelBekle.Visible = False
            Exit Sub


        End If


        ' ----------------------------------------- INTERNET VAR ise ------------------------------------------------
        '  Girdigi Kullanici Bilgileri Kontrol Ediliyor. Yanlissa Uyari Veriyor.
        ' ---------------------------------------------------------------------------------------------------------------
        Kullanici_Adi = Trim(Kullanici_bilgileriDataGridView.Rows(0).Cells(0).Value)
        Sifresi = Trim(Kullanici_bilgileriDataGridView.Rows(0).Cells(1).Value)
        ' The sender name is the combo box's current display text, which is bound to gonderen_adi.
        Gonderen_Adi = Trim(Gonderen_adlariComboBox.Text)

        Dim XML As String
        Dim Kod As String
        Dim Baslangic_Yeri As Integer
        Dim Kredi_String As String
        Dim Kredi_Sorgu_Kodu As String
        Dim i_do As Integer


        '==================================================================================================================================

        Dim objHTTP = CreateObject("MSXML2.ServerXMLHTTP")

        ' A GetCredit request with the same credential block checks the stored login before
        ' anything is sent. Only its code is used here.
        Try
            objHTTP.Open("POST", "https://api2.ekomesaj.com/json/syncreply/GetCredit", False)
            objHTTP.setRequestHeader("Content-Type", "application/json")
            objHTTP.send("{""Credential"":{""Username"":""" & Replace(Replace(Kullanici_Adi, "\", "\\"), """", "\""") & """,""Password"":""" & Replace(Replace(Sifresi, "\", "\\"), """", "\""") & """,""ResellerID"":2}}") ' Kullanicinin Girdigi Bilgilerle Deðiþtirildi
        Catch ex As Exception
            MsgBox("          Gecici Olarak Bir Sorun Olustu. Lutfen Daha Sonra Tekrar Deneyin.", MsgBoxStyle.OkOnly, "Hata Olustu")
            ExcelBekle.Visible = False
            Exit Sub
        End Try
        ' Kod_Bul takes the three characters after "Code":. "200" lets the send continue, "401" is
        ' reported as wrong credentials, and any other code is a general failure.
        Kredi_Sorgu_Kodu = Kod_Bul(objHTTP.ResponseText)

        '-------------------------------- SIFRE HATALI ise -----------------------------------------
        '  O Bilgilerle Kredi Sorgulatmak istediginde Kullanicinin Girdigi Sifresi Yanlis ise Yapilacaklar
        '-------------------------------------------------------------------------------------------
        If Kredi_Sorgu_Kodu <> "200" Then
            If Kredi_Sorgu_Kodu = "401" Then
                MsgBox("          Programa Tanitmis Oldugunuz Uyelik Bilgileriniz Hatalidir. Lutfen Programin Ana Sayfasindaki (Kullanici Servis Bilgileri) Bolumunden Sms Uyelik Bilgilerinizi Duzeltiniz.", MsgBoxStyle.OkOnly, "Hatali Uyelik Bilgisi")
                ExcelBekle.Visible = False
                Exit Sub
            End If
            MsgBox("          Gecici Olarak Bir Sorun Olustu. Lutfen Daha Sonra Tekrar Deneyin.", MsgBoxStyle.OkOnly, "Hata Olustu")
            ExcelBekle.Visible = False
            Exit Sub

        End If

        ' The cost shown is the selected count times KacMesaj. For example, 25 teachers at 2 parts
        ' each gives 50. KacMesaj reflects the raw template, so personalised messages may cost
        ' more or less, as the dialog text itself warns.
        If MsgBox("- HER BIR MESAJIN BOYUTU : " & KacMesaj & " SMS" & vbCr & "- GONDERILECEK KISI SAYISI : " & Label13.Text & vbCr & "- TOPLAM KONTOR SAYISI : " & Val(Label13.Text) * KacMesaj & vbCr & "- GONDEREN ADINIZ : " & Gonderen_adlariComboBox.Text & vbCr & vbCr & vbCr & "          Yukarida Verilen Bilgiler Dahilinde Mesajlariniz Gonderilecektir. (Mesajlarinizin icinde Ad Soyad ozellestirmeleri kullandiysaniz, gonderilecek kisinin ad ve soyadinin uzun veya kisa olmasina bagli olarak bazi mesajlarinizin boyutu degisebilir ve buna bagli olarak hesabinizdan kesilecek kontor sayisi kucuk degisiklikler gosterebilir)." & vbCr & vbCr & "          Devam Edip Mesajlarin Gonderilmesi Islemini Onayliyor Musunuz?", MsgBoxStyle.YesNo, "GONDERIM ONAYI ALMA!") = MsgBoxResult.No Then
            ExcelBekle.Visible = False
            Exit Sub

        End If

        ' ToplamSayi is the next free buffer index here. After a successful send it is reused for
        ' the recipient count saved in history.
        ToplamSayi = 0


        ' Rows are visited in grid order, and only checked ones take a buffer slot, so slots stay
        ' contiguous from 0.
        For i = 0 To DataGridView1.Rows.Count - 1
            If DataGridView1.Rows(i).Cells(0).Value = True Then
                gelentelefon = Trim(DataGridView1.Rows(i).Cells(2).Value)
                gelenAdi = Trim(DataGridView1.Rows(i).Cells(1).Value)
                gidecekmesaj = Replace(Trim(TextBox1.Text), "[AdSoyad]", gelenAdi)

                If SMSTuru.SelectedIndex = 0 Then
                    gidecekmesaj = TRKarakterTemizle(gidecekmesaj)
                End If
                ' Special-character cleanup runs after substitution and Turkish flattening, so
                ' characters in names are cleaned too.
                gidecekmesaj = OzelKarakterTemizle(gidecekmesaj)

                ' The phone and the message for one recipient always share the same index.
                Numaralar(ToplamSayi) = gelentelefon
                Mesajlar(ToplamSayi) = gidecekmesaj
                ToplamSayi = ToplamSayi + 1
            End If
        Next
        ' Mesaj_Adeti limits how far Mesaj_Gonder reads, so it must be set before the call on the
        ' next line.
        Mesaj_Adeti = ToplamSayi

        ' The result code is checked in order: "400" suggests a sender-name problem, "402" means
        ' too little credit, any other non-200 code is a general failure, and only "200" is saved.
        Mesaj_Sonucu = Mesaj_Gonder()

        '---------------------------------------------------------------SMS Gonderimini Gerceklestirince Gelen Kod Kontrolleri----------------------


        If Mesaj_Sonucu = "400" Then
            MsgBox("          Mesajlariniz Gonderilmeye Calisilirken Hata Olustu. 'Gonderen Adi' Bilginizin Dogru Oldugundan Emin Olun.  Lutfen Programin Ana Sayfasindaki (Kullanici Servis Bilgileri) Bolumunden Sms Uyelik Bilgilerinizi Kontrol Ediniz.", MsgBoxStyle.OkOnly, "Mesaj Gonderilemedi")
            ExcelBekle.Visible = False
            Exit Sub

        End If

        '------------------------------ YETERSIZ KREDI ise ------------------------------------------------
        '  SMS Gonderim Olaninin Sonucu Yetersiz Kredi olarak Gelir ise Gosterilecek Uyari Mesaji
        '--------------------------------------------------------------------------------------------------

        If Mesaj_Sonucu = "402" Then
            MsgBox("          Krediniz Mesajlarinizi Gondermek Icin Yeterli Degildir. Lutfen Kredi Yukleyin veya Daha Az Kisiye Mesaj Gondermeyi Deneyin.", MsgBoxStyle.OkOnly, "Yetersiz Kredi")
            ExcelBekle.Visible = False
            Exit Sub


        End If

        '-------------------------------------  Mesaj Gonderilemedi ise -------------------------------------------------

        If Mesaj_Sonucu <> "200" Then
            MsgBox("          Mesajlariniz Gonderilmeye Calisilirken Bir Hata Olustu. Lutfen Mesajlarinizi Kontrol Ediniz. Mesajlarinizin Icinde Yazi Karakterleri Disinda Farkli Karakterler Varsa Siliniz. Daha Sonra Tekrar Deneyiniz.", MsgBoxStyle.OkOnly, "Mesaj Gonderilemedi")
            ExcelBekle.Visible = False
            Exit Sub

        End If

        '--------------------------------------  Mesaj Gitti ise ------------------------------------------------

        If Mesaj_Sonucu = "200" Then
            '-------------- GONDERIM TARIHI ------------------------------------------
            Gonderim_Tarihi = Now.Year & Now.Month & Now.Day & Now.Hour & Now.Minute & Now.Second & Now.Millisecond
            ' The saved count is taken again from Label13 rather than from the number of buffered
            ' messages, so the two must agree.
            ToplamSayi = Label13.Text
            '-------------- GONDERIM SAATI -------------------------------------------
            Saat_cevap = Now.Hour  ' Kisa gonderim tarihini gostermek icin dakika ve saat bilgisi aliniyor.
            ' Pads a single-digit hour and minute to two digits. Hour 9 and minute 7 become
            ' "09:07".
            If Len(Trim(Saat_cevap)) = 1 Then
                Saat_cevap = "0" & Saat_cevap
            End If
            Dakika_cevap = Now.Minute
            If Len(Trim(Dakika_cevap)) = 1 Then
                Dakika_cevap = "0" & Dakika_cevap
            End If
            Gonderim_Saati = Saat_cevap & ":" & Dakika_cevap

            ' Gonderim_Tarihi concatenates date and time parts without padding and serves as a
            ' text key. Month 3 and day 5 contribute "35". The row also stores today's date, the
            ' HH:MM time, a fixed target label, the gateway message ID and the recipient count.
            Gonderim_gecmisiTableAdapter.Insert(Trim(Gonderim_Tarihi), Today.Date, Gonderim_Saati, "Ogretmen Cebine", Mesaj_ID, ToplamSayi)

            MsgBox("BASARILI : MESAJ(LAR)INIZ BASARIYLA GONDERILDI!" & vbCr & vbCr & "          SMS SORGULAMA NO : " & Mesaj_ID & vbCr & vbCr & "(Mesaj gonderim detaylariniz, gonderim gecmisinize kaydedildi. Ana Sayfadaki (Gonderim Gecmisi ve Sorgulama) bolumunden mesajlarinizin gonderilim detaylarini inceleyebilirsiniz.)", MsgBoxStyle.OkOnly, "GONDERIM BASARILI")

            ExcelBekle.Visible = False
            '-----------------------------------------
        End If
    End Sub

End Class
