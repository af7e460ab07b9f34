Public Class Form22

    ''' <summary>
    ''' Highlight colours for a checked row: this one fills the checkbox cell, and SecAltRenk fills
    ''' the other five cells. Unchecking a row resets both to Color.Empty.
    ''' </summary>
    Dim SecAnaRenk As Color = Color.FromArgb(28, 113, 170)
    Dim SecAltRenk As Color = Color.FromArgb(140, 198, 236)
    ''' <summary>
    ''' Segment count of the current draft, set only by HesaplaGenel and hesaplaTR. The confirmation
    ''' dialog multiplies it by the recipient count to show the credit total.
    ''' </summary>
    Dim KacMesaj As Integer

    ''' <summary>
    ''' Send buffers shared with Mesaj_Gonder. Button5_Click fills indexes 0 to Mesaj_Adeti-1 of
    ''' Numaralar and Mesajlar, so at most 10000 recipients fit per send. Slots past Mesaj_Adeti may
    ''' still hold earlier sends but are never read. Mesaj_ID is filled from the send response and
    ''' later written to the history log.
    ''' </summary>
    Public Numaralar(9999) As String, Mesajlar(9999) As String, Mesaj_Adeti As Integer, Kullanici_Adi As String, Sifresi As String, Gonderen_Adi As String, Mesaj_ID As String

    ''' <summary>
    ''' Called only when SMSTuru index 0 (NORMAL SMS) is chosen. It maps the listed Turkish letters
    ''' to ASCII look-alikes so the text is sent without them. Letters not listed pass through
    ''' unchanged.
    ''' </summary>
    Function TRKarakterTemizle(ByVal GelenStr As String) As String

        Dim geciciStr As String

        geciciStr = Replace(GelenStr, "İ", "I")
        geciciStr = Replace(geciciStr, "Ö", "O")
        geciciStr = Replace(geciciStr, "ö", "o")
        geciciStr = Replace(geciciStr, "ı", "i")
        geciciStr = Replace(geciciStr, "Ğ", "G")
        geciciStr = Replace(geciciStr, "ğ", "g")
        geciciStr = Replace(geciciStr, "Ş", "S")
        geciciStr = Replace(geciciStr, "ş", "s")
        geciciStr = Replace(geciciStr, "Ç", "C")
        geciciStr = Replace(geciciStr, "ç", "c")
        geciciStr = Replace(geciciStr, "Ü", "U")
        geciciStr = Replace(geciciStr, "ü", "u")

        TRKarakterTemizle = geciciStr

    End Function

    Private Function JsonMetin(ByVal Deger As String) As String
        Dim sb As New System.Text.StringBuilder()
        ' A Nothing input is treated as empty and yields an empty string. Each result is spliced
        ' between quotes inside hand-built JSON.
        For Each c As Char In If(Deger, "")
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
    ''' Applied only on the send path, after placeholder substitution, so preview text can differ
    ''' from what is sent. The &amp;, &lt; and &gt; characters become fixed tokens, and a double
    ''' quote becomes an apostrophe.
    ''' </summary>
    Function OzelKarakterTemizle(ByVal Gelen As String) As String

        Dim gecici As String

        gecici = Replace(Gelen, "&", "|31|")
        gecici = Replace(gecici, "<", "|42|")
        gecici = Replace(gecici, ">", "|44|")
        gecici = Replace(gecici, Chr(34), "'")

        OzelKarakterTemizle = gecici

    End Function

    ''' <summary>
    ''' Counting rule for TURKCE SMS mode. The count starts at 6. The listed symbols and the Turkish
    ''' letters ç ş ğ ı Ş İ Ğ cost 2 each, and every other character of the trimmed text costs 1.
    ''' </summary>
    Function hesaplaTR()
        Dim i, Toplam As Integer
        Dim str As String
        Dim c As Char

        Toplam = 6

        str = Trim(TextBox1.Text)
        For i = 0 To str.Length - 1
            c = str.Chars(i)
            If c = "€" Or c = "{" Or c = "}" Or c = "[" Or c = "~" Or c = "]" Or c = "^" Or c = "|" Or c = "ç" Or c = "ş" Or c = "ğ" Or c = "ı" Or c = "Ş" Or c = "İ" Or c = "Ğ" Then
                Toplam = Toplam + 2
            Else
                Toplam = Toplam + 1
            End If
        Next

        ' The bands are 1-160, 161-306, 307-459, 460-612, 613-765 and 766-918, giving 1 to 6
        ' segments. For example, 154 plain characters gives 160, which is 1 segment with 0 left,
        ' and 155 characters gives 161, which is 2 segments. Above 918 the segments go on in steps
        ' of 153. The return value is always 1, and callers ignore it.
        If Toplam > 0 And Toplam < 161 Then
            Label4.Text = Toplam & "/160"
            Label5.Text = "1 Mesaj icin " & 160 - Toplam & " karakter daha yazabilirsiniz."
            KacMesaj = 1
            hesaplaTR = 1
            Exit Function
        ElseIf Toplam > 160 And Toplam < 307 Then
            Label4.Text = Toplam & "/306"
            Label5.Text = "2 Mesaj icin " & 306 - Toplam & " karakter daha yazabilirsiniz."
            KacMesaj = 2
            hesaplaTR = 1
            Exit Function
        ElseIf Toplam > 306 And Toplam < 460 Then
            Label4.Text = Toplam & "/459"
            Label5.Text = "3 Mesaj icin " & 459 - Toplam & " karakter daha yazabilirsiniz."
            KacMesaj = 3
            hesaplaTR = 1
            Exit Function
        ElseIf Toplam > 459 And Toplam < 613 Then
            Label4.Text = Toplam & "/612"
            Label5.Text = "4 Mesaj icin " & 612 - Toplam & " karakter daha yazabilirsiniz."
            KacMesaj = 4
            hesaplaTR = 1
            Exit Function
        ElseIf Toplam > 612 And Toplam < 766 Then
            Label4.Text = Toplam & "/765"
            Label5.Text = "5 Mesaj icin " & 765 - Toplam & " karakter daha yazabilirsiniz."
            KacMesaj = 5
            hesaplaTR = 1
            Exit Function
        ElseIf Toplam > 765 And Toplam < 919 Then
            Label4.Text = Toplam & "/918"
            Label5.Text = "6 Mesaj icin " & 918 - Toplam & " karakter daha yazabilirsiniz."
            KacMesaj = 6
        ElseIf Toplam > 918 Then
            KacMesaj = CInt(Math.Ceiling(Toplam / 153))
            Label4.Text = Toplam & "/" & KacMesaj * 153
            Label5.Text = KacMesaj & " Mesaj icin " & KacMesaj * 153 - Toplam & " karakter daha yazabilirsiniz."
        End If

        hesaplaTR = 1

    End Function

    ''' <summary>
    ''' Same banding as hesaplaTR, but only the listed symbols cost 2, so Turkish letters count as
    ''' 1. Used for NORMAL SMS, where those letters are stripped before sending.
    ''' </summary>
    Function HesaplaGenel()
        Dim i, Toplam As Integer
        Dim str As String
        Dim c As Char

        Toplam = 6

        str = Trim(TextBox1.Text)
        For i = 0 To str.Length - 1
            c = str.Chars(i)
            If c = "€" Or c = "{" Or c = "}" Or c = "[" Or c = "~" Or c = "]" Or c = "^" Or c = "|" Then
                Toplam = Toplam + 2
            Else
                Toplam = Toplam + 1
            End If
        Next

        If Toplam > 0 And Toplam < 161 Then
            Label4.Text = Toplam & "/160"
            Label5.Text = "1 Mesaj icin " & 160 - Toplam & " karakter daha yazabilirsiniz."
            KacMesaj = 1
            HesaplaGenel = 1
            Exit Function
        ElseIf Toplam > 160 And Toplam < 307 Then
            Label4.Text = Toplam & "/306"
            Label5.Text = "2 Mesaj icin " & 306 - Toplam & " karakter daha yazabilirsiniz."
            KacMesaj = 2
            HesaplaGenel = 1
            Exit Function
        ElseIf Toplam > 306 And Toplam < 460 Then
            Label4.Text = Toplam & "/459"
            Label5.Text = "3 Mesaj icin " & 459 - Toplam & " karakter daha yazabilirsiniz."
            KacMesaj = 3
            HesaplaGenel = 1
            Exit Function
        ElseIf Toplam > 459 And Toplam < 613 Then
            Label4.Text = Toplam & "/612"
            Label5.Text = "4 Mesaj icin " & 612 - Toplam & " karakter daha yazabilirsiniz."
            KacMesaj = 4
            HesaplaGenel = 1
            Exit Function
        ElseIf Toplam > 612 And Toplam < 766 Then
            Label4.Text = Toplam & "/765"
            Label5.Text = "5 Mesaj icin " & 765 - Toplam & " karakter daha yazabilirsiniz."
            KacMesaj = 5
            HesaplaGenel = 1
            Exit Function
        ElseIf Toplam > 765 And Toplam < 919 Then
            Label4.Text = Toplam & "/918"
            Label5.Text = "6 Mesaj icin " & 918 - Toplam & " karakter daha yazabilirsiniz."
            KacMesaj = 6
        ElseIf Toplam > 918 Then
            KacMesaj = CInt(Math.Ceiling(Toplam / 153))
            Label4.Text = Toplam & "/" & KacMesaj * 153
            Label5.Text = KacMesaj & " Mesaj icin " & KacMesaj * 153 - Toplam & " karakter daha yazabilirsiniz."
        End If

        HesaplaGenel = 1

    End Function

    ''' <summary>
    ''' Sends all Mesaj_Adeti messages in a single request and returns the three-character status
    ''' code read from the reply. Kullanici_Adi, Sifresi, Gonderen_Adi and the two arrays must
    ''' already be set, as Button5_Click does.
    ''' </summary>
    Function Mesaj_Gonder()
        Dim Cevap As String, Cevap_Kodu As String
        Dim kodBaslangic As Integer
        Dim GonderimParca1 As String = "", GonderimParca2 As String = "", GonderimParca3 As String
        Dim i, indisKomaBir As Integer

        ' Credential object. User text goes through JsonMetin, while ResellerID is a fixed numeric
        ' literal.
        GonderimParca1 = "{""Credential"":{""Username"":""" + JsonMetin(Kullanici_Adi) + """,""Password"":""" + JsonMetin(Sifresi) + """,""ResellerID"":2" + "},"

        For i = 0 To Mesaj_Adeti - 1
            ' One recipient object per message. Msisdn is written as a quoted, escaped string, so an
            ' empty or spaced number is refused on its own. Each personalised text travels in
            ' CustomField1 behind the "[Mesaj1]:" prefix, and Name and Surname are sent empty.
            GonderimParca2 = GonderimParca2 & "{""Msisdn"":""" & JsonMetin(Numaralar(i)) & """,""Name"":""" & """" & ",""Surname"":""" & """" & ",""CustomField1"":""" & "[Mesaj1]:" & JsonMetin(Mesajlar(i)) & """},"
        Next

        ' Drops the trailing comma after the last recipient object. With Mesaj_Adeti 0 the string
        ' is empty, and Remove(-1) throws ArgumentOutOfRangeException, so at least one recipient
        ' is required.
        GonderimParca2 = GonderimParca2.Remove(GonderimParca2.Length - 1)
        GonderimParca2 = """Sms"":{""ToMsisdns"":[" + GonderimParca2 + "],"
        ' SmsContent is the bare "[Mesaj1]" template with IsCreateFromTeplate true, so the message
        ' text comes from each recipient's CustomField1. The chosen sender name is used for both
        ' SmsTitle and SenderName.
        GonderimParca3 = """ToGroups"":[],""IsCreateFromTeplate"":true,""SmsTitle"":""" & JsonMetin(Gonderen_Adi) & """,""SmsContent"":""[Mesaj1]"",""RequestGuid"":"""",""CanSendSmsToDuplicateMsisdn"":false,""SmsSendingType"":""ByNumber"",""SmsCoding"":""String""," + """SenderName"":""" & JsonMetin(Gonderen_Adi) & """,""Route"":0,""ValidityPeriod"":0,""DataCoding"":""Default""}}"

        Dim gonder As Object
        ' The late-bound COM object needs the MSXML2 ServerXMLHTTP class to be registered on the
        ' machine. Open with False makes the call synchronous, so the UI thread blocks until the
        ' reply arrives.
        gonder = CreateObject("MSXML2.ServerXMLHTTP")
        With gonder
            .Open("POST", "https://api2.ekomesaj.com/json/syncreply/SendInstantSms", False)
            .setRequestHeader("Content-Type", "application/json")
            .send(GonderimParca1 + GonderimParca2 + GonderimParca3)
            Cevap = .ResponseText
            indisKomaBir = Cevap.IndexOf(",")
            ' Mesaj_ID is the reply text from index 13 up to the first comma. A reply shorter than
            ' that, or one with its first comma before index 13, leaves Mesaj_ID empty.
            If indisKomaBir >= 13 Then
                Mesaj_ID = Cevap.Substring(13, indisKomaBir - 13)
            Else
                Mesaj_ID = ""
            End If
            ' The code is read from six characters after the start of "Code". For example, in a
            ' reply containing "Code":200, the offset skips the word, its closing quote and the
            ' colon, then takes 200. If "Code" is absent, IndexOf returns -1 and the read starts
            ' at index 5.
            kodBaslangic = Cevap.IndexOf("Code") + 6
            Cevap_Kodu = Mid(Cevap, kodBaslangic + 1, 3)
        End With

        Mesaj_Gonder = Cevap_Kodu

    End Function

    ''' <summary>
    ''' Same code extraction as the end of Mesaj_Gonder, applied to any reply text. Button5_Click
    ''' uses it for the credit check.
    ''' </summary>
    Function Kod_Bul(ByVal Yazi As String)

        Dim kodBaslangic As Integer
        Dim Cevap_Kodu As String

        kodBaslangic = Yazi.IndexOf("Code") + 6
        Cevap_Kodu = Mid(Yazi, kodBaslangic + 1, 3)
        Kod_Bul = Cevap_Kodu

    End Function

    Private Sub Form22_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Loads the account rows and sender names into the typed DataSet. Button5_Click reads
        ' credentials from the first account grid row and validates the sender-name combo count.
        Me.Kullanici_bilgileriTableAdapter.Fill(Me.SmsdataDataSet.kullanici_bilgileri)
        Me.Gonderen_adlariTableAdapter.Fill(Me.SmsdataDataSet.gonderen_adlari)
        If Gonderen_adlariComboBox.Items.Count > 0 Then Gonderen_adlariComboBox.SelectedIndex = 0

        ' Label13 is the running selected-recipient count. The row handlers adjust it, and preview
        ' and send compare it to "0". It starts here at the grid's current row count.
        Label13.Text = DataGridView1.Rows.Count

        ' Setting the index raises SelectedIndexChanged, and clearing the text may raise
        ' TextChanged. The explicit HesaplaGenel call guarantees Label4, Label5 and KacMesaj are
        ' filled for the empty draft.
        SMSTuru.SelectedIndex = 0
        TextBox1.Text = ""
        RadioButton1.Checked = True

        HesaplaGenel()
        ExcelBekle.Visible = False

    End Sub

    ''' <summary>
    ''' The grid is read-only, so clicking a checkbox does not toggle it. This handler toggles
    ''' column 0 of the current row for a content click in any column, recolours all six cells and
    ''' moves the Label13 counter by one.
    ''' </summary>
    Private Sub DataGridView1_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView1.CellContentClick
        If e.RowIndex < 0 Then Exit Sub

        Dim SecilenSayi As Integer

        ' An unset checkbox cell holds Nothing, which under late-bound comparison is not True, so
        ' the first click on a fresh row selects it.
        If DataGridView1.CurrentRow.Cells.Item(0).Value = True Then
            DataGridView1.CurrentRow.Cells.Item(0).Value = False
            DataGridView1.CurrentRow.Cells.Item(0).Style.BackColor = System.Drawing.Color.Empty
            DataGridView1.CurrentRow.Cells.Item(1).Style.BackColor = System.Drawing.Color.Empty
            DataGridView1.CurrentRow.Cells.Item(2).Style.BackColor = System.Drawing.Color.Empty
            DataGridView1.CurrentRow.Cells.Item(3).Style.BackColor = System.Drawing.Color.Empty
            DataGridView1.CurrentRow.Cells.Item(4).Style.BackColor = System.Drawing.Color.Empty
            DataGridView1.CurrentRow.Cells.Item(5).Style.BackColor = System.Drawing.Color.Empty
            SecilenSayi = Int(Label13.Text)
            SecilenSayi = SecilenSayi - 1
            Label13.Text = SecilenSayi
        Else
            DataGridView1.CurrentRow.Cells.Item(0).Value = True
            DataGridView1.CurrentRow.Cells.Item(0).Style.BackColor = SecAnaRenk
            DataGridView1.CurrentRow.Cells.Item(1).Style.BackColor = SecAltRenk
            DataGridView1.CurrentRow.Cells.Item(2).Style.BackColor = SecAltRenk
            DataGridView1.CurrentRow.Cells.Item(3).Style.BackColor = SecAltRenk
            DataGridView1.CurrentRow.Cells.Item(4).Style.BackColor = SecAltRenk
            DataGridView1.CurrentRow.Cells.Item(5).Style.BackColor = SecAltRenk
            SecilenSayi = Int(Label13.Text)
            SecilenSayi = SecilenSayi + 1
            Label13.Text = SecilenSayi
        End If


    End Sub

    Private Sub DataGridView1_SelectionChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DataGridView1.SelectionChanged
        ' Clearing every selection keeps the grid's own selection highlight from covering the
        ' checked-row colours.
        DataGridView1.ClearSelection()
    End Sub

    ''' <summary>
    ''' Checks every row and sets the counter to the row count. Rows that were already checked are
    ''' not counted twice.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        If DataGridView1.Rows.Count > 0 Then
            For Deg As Integer = 0 To DataGridView1.Rows.Count - 1
                DataGridView1.Rows(Deg).Cells.Item(0).Value = True
                DataGridView1.Rows(Deg).Cells.Item(0).Style.BackColor = SecAnaRenk
                DataGridView1.Rows(Deg).Cells.Item(1).Style.BackColor = SecAltRenk
                DataGridView1.Rows(Deg).Cells.Item(2).Style.BackColor = SecAltRenk
                DataGridView1.Rows(Deg).Cells.Item(3).Style.BackColor = SecAltRenk
                DataGridView1.Rows(Deg).Cells.Item(4).Style.BackColor = SecAltRenk
                DataGridView1.Rows(Deg).Cells.Item(5).Style.BackColor = SecAltRenk
            Next
            Label13.Text = DataGridView1.Rows.Count
        End If
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        If DataGridView1.Rows.Count > 0 Then
            For Deg As Integer = 0 To DataGridView1.Rows.Count - 1
                DataGridView1.Rows(Deg).Cells.Item(0).Value = False
                DataGridView1.Rows(Deg).Cells.Item(0).Style.BackColor = System.Drawing.Color.Empty
                DataGridView1.Rows(Deg).Cells.Item(1).Style.BackColor = System.Drawing.Color.Empty
                DataGridView1.Rows(Deg).Cells.Item(2).Style.BackColor = System.Drawing.Color.Empty
                DataGridView1.Rows(Deg).Cells.Item(3).Style.BackColor = System.Drawing.Color.Empty
                DataGridView1.Rows(Deg).Cells.Item(4).Style.BackColor = System.Drawing.Color.Empty
                DataGridView1.Rows(Deg).Cells.Item(5).Style.BackColor = System.Drawing.Color.Empty
            Next
            Label13.Text = "0"
        End If
    End Sub

    Private Sub TextBox1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox1.TextChanged
        ' Index 0 is NORMAL SMS and uses the general count. Any other index uses the Turkish
        ' count, so the segment display always follows the chosen type.
        If SMSTuru.SelectedIndex = 0 Then
            HesaplaGenel()
        Else
            hesaplaTR()
        End If
    End Sub

    Private Sub SMSTuru_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SMSTuru.SelectedIndexChanged
        If SMSTuru.SelectedIndex = 0 Then
            HesaplaGenel()
        Else
            hesaplaTR()
        End If
    End Sub

    Private Sub Button6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button6.Click
        ' Appends a placeholder that preview and send replace per row with the column 3 value. The
        ' Focus call triggers the GotFocus handler, which moves the caret to the end.
        TextBox1.Text &= "[AdSoyadV] "
        TextBox1.Focus()
    End Sub

    Private Sub Button7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button7.Click
        ' Appends a placeholder that preview and send replace per row with the column 1 value.
        TextBox1.Text &= "[AdSoyadO] "
        TextBox1.Focus()
    End Sub

    Private Sub TextBox1_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox1.GotFocus
        ' A start one past the end is clamped by the TextBox, placing the caret after the last
        ' character.
        TextBox1.SelectionStart = TextBox1.Text.Length + 1
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        ' Form23 is used through its default instance, and its Label1 is set to "1" before the
        ' modal dialog opens.
        Form23.Label1.Text = "1"
        Form23.ShowDialog()
    End Sub

    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        ' Builds the same per-recipient texts as the send path, minus OzelKarakterTemizle, and
        ' lists them in Form24 without sending anything.
        Dim MesajMetni As String, Kisi As String, Yer As String, Sinif As String

        If Len(Trim(TextBox1.Text)) = 0 Then
            MsgBox("          Mesaj Metni Bos. Lutfen Bir Mesaj Yaziniz.", MsgBoxStyle.OkOnly, "Mesaj Yok")
            Exit Sub
        End If

        If Label13.Text = "0" Then
            MsgBox("          Mesaj Gondermek Icin Hicbir Ogrenciyi Secmemissiniz. Lutfen Oncelikle Yandaki Listeden Mesaj Gondermek Istediginiz Kisileri Seciniz.", MsgBoxStyle.OkOnly, "Kisiler Secilmemis")
            Exit Sub
        End If

        ExcelBekle.Visible = True
        ExcelBekle.Refresh()

        Form24.DataGridView1.Rows.Clear()
        For Dongu As Integer = 0 To DataGridView1.Rows.Count - 1
            If DataGridView1.Rows(Dongu).Cells.Item(0).Value = True Then
                If RadioButton1.Checked = True Then
                    ' Option 1 takes the phone from column 4 (headed Veli Cep), and otherwise
                    ' column 2 (headed Ogrenci Cep) is used.
                    Yer = Trim(DataGridView1.Rows(Dongu).Cells.Item(4).Value)
                Else
                    Yer = Trim(DataGridView1.Rows(Dongu).Cells.Item(2).Value)
                End If
                Kisi = Trim(DataGridView1.Rows(Dongu).Cells.Item(1).Value)
                Sinif = Trim(DataGridView1.Rows(Dongu).Cells.Item(3).Value)
                ' [AdSoyadV] is replaced by column 3 (headed Veli), which is held in the variable
                ' Sinif. [AdSoyadO] is replaced by column 1.
                MesajMetni = Replace(Trim(TextBox1.Text), "[AdSoyadV]", Sinif)
                MesajMetni = Replace(MesajMetni, "[AdSoyadO]", Kisi)
                If SMSTuru.SelectedIndex = 0 Then
                    MesajMetni = TRKarakterTemizle(MesajMetni)
                End If
                Form24.DataGridView1.Rows.Add(Yer, MesajMetni)
            End If
        Next

        ExcelBekle.Visible = False
        Form24.ShowDialog()

    End Sub

    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click

        Dim MesajMetni As String, Kisi As String, Yer As String, Sinif As String

        Dim Cevap_Kodu As String, SonucMesaji As String

        ' The wait label is shown before validation, so every early exit below must hide it again.
        ExcelBekle.Visible = True
        ExcelBekle.Refresh()

        If Len(Trim(TextBox1.Text)) = 0 Then
            MsgBox("          Mesaj Metni Bos. Lutfen Bir Mesaj Yaziniz.", MsgBoxStyle.OkOnly, "Mesaj Yok")
            ExcelBekle.Visible = False
            Exit Sub
        End If

        If Label13.Text = "0" Then
            MsgBox("          Mesaj Gondermek Icin Hicbir Ogrenciyi Secmemissiniz. Lutfen Oncelikle Yandaki Listeden Mesaj Gondermek Istediginiz Kisileri Seciniz.", MsgBoxStyle.OkOnly, "Kisiler Secilmemis")
            ExcelBekle.Visible = False
            Exit Sub
        End If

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

        ' Credentials come from the first row of the account grid, cells 0 and 1. The sender name
        ' is the combo's displayed text.
        Kullanici_Adi = Trim(Kullanici_bilgileriDataGridView.Rows(0).Cells(0).Value)
        Sifresi = Trim(Kullanici_bilgileriDataGridView.Rows(0).Cells(1).Value)
        Gonderen_Adi = Trim(Gonderen_adlariComboBox.Text)

        Dim Tekrar As Object

        ' A synchronous GetCredit call made only to check the credentials. A 200 reply continues,
        ' 401 reports wrong account details, and any other code shows the raw reply and stops.
        Tekrar = CreateObject("MSXML2.ServerXMLHTTP")
        Try
            With Tekrar
                .Open("POST", "https://api2.ekomesaj.com/json/syncreply/GetCredit", False)
                .setRequestHeader("Content-Type", "application/json")
                .send("{""Credential"":{""Username"":""" + JsonMetin(Kullanici_Adi) + """,""Password"":""" + JsonMetin(Sifresi) + """,""ResellerID"":2}}")
            End With
            Cevap_Kodu = Kod_Bul(Tekrar.ResponseText)
        Catch ex As Exception
            MsgBox("          Gecici Olarak Bir Sorun Olustu. Lutfen Daha Sonra Tekrar Deneyin.", MsgBoxStyle.OkOnly, "Hata Olustu")
            ExcelBekle.Visible = False
            Exit Sub
        End Try

        If Cevap_Kodu <> "200" Then
            If Cevap_Kodu = "401" Then
                MsgBox("          Programa Tanitmis Oldugunuz Uyelik Bilgileriniz Hatalidir. Lutfen Programin Ana Sayfasindaki (Kullanici Servis Bilgileri) Bolumunden Sms Uyelik Bilgilerinizi Duzeltiniz.", MsgBoxStyle.OkOnly, "Hatali Uyelik Bilgisi")
                ExcelBekle.Visible = False
                Exit Sub
            End If
            MsgBox("          Gecici Olarak Bir Sorun Olustu. Lutfen Daha Sonra Tekrar Deneyin." & Tekrar.ResponseText, MsgBoxStyle.OkOnly, "Hata Olustu")
            ExcelBekle.Visible = False
            Exit Sub
        End If

        If RadioButton1.Checked = True Then
            Yer = "VELI Cep Telefonu"
        Else
            Yer = "OGRENCI Cep Telefonu"
        End If

        Dim Onay As String, SecilenKisi As Integer

        ' Credits are shown as recipients times KacMesaj, for example 25 recipients at 2 segments
        ' gives 50. KacMesaj comes from the template text, not from each substituted message,
        ' which is why the dialog warns the real deduction may vary.
        Onay = "- HER BIR MESAJIN BOYUTU : " & KacMesaj & " SMS" & Chr(13) & "- GONDERILECEK KISI SAYISI : " & Label13.Text & Chr(13) & "- TOPLAM KONTOR SAYISI : " & CStr(Val(Label13.Text) * KacMesaj) & Chr(13) & "- GONDEREN ADINIZ : " & Gonderen_adlariComboBox.Text & Chr(13) & "- MESAJLARIN GIDECEGI YER : " & Yer & Chr(13) & Chr(13) & Chr(13) & "          Yukarida Verilen Bilgiler Dahilinde Mesajlariniz Gonderilecektir. (Mesajlarinizin icinde Ad Soyad ozellestirmeleri kullandiysaniz, gonderilecek kisinin ad ve soyadinin uzun veya kisa olmasina bagli olarak bazi mesajlarinizin boyutu degisebilir ve buna bagli olarak hesabinizdan kesilecek kontor sayisi kucuk degisiklikler gosterebilir)." & Chr(13) & Chr(13) & "          Devam Edip Mesajlarin Gonderilmesi Islemini Onayliyor Musunuz?"

        If MsgBox(Onay, MsgBoxStyle.YesNo, "GONDERIM ONAYI ALMA!") = MsgBoxResult.No Then
            ExcelBekle.Visible = False
            Exit Sub
        End If

        ' SecilenKisi is both the write index into the buffers and, after the loop, the message
        ' count. Only checked rows are copied, in grid order.
        SecilenKisi = 0
        For Dongu As Integer = 0 To DataGridView1.Rows.Count - 1
            If DataGridView1.Rows(Dongu).Cells.Item(0).Value = True Then

                If RadioButton1.Checked = True Then
                    Yer = Trim(DataGridView1.Rows(Dongu).Cells.Item(4).Value)
                Else
                    Yer = Trim(DataGridView1.Rows(Dongu).Cells.Item(2).Value)
                End If

                Kisi = Trim(DataGridView1.Rows(Dongu).Cells.Item(1).Value)
                Sinif = Trim(DataGridView1.Rows(Dongu).Cells.Item(3).Value)
                MesajMetni = Replace(Trim(TextBox1.Text), "[AdSoyadV]", Sinif)
                MesajMetni = Replace(MesajMetni, "[AdSoyadO]", Kisi)

                ' NORMAL SMS strips Turkish letters before special-character replacement. Both
                ' steps run after placeholder substitution, so names are treated the same as typed
                ' text.
                If SMSTuru.SelectedIndex = 0 Then
                    MesajMetni = TRKarakterTemizle(MesajMetni)
                End If

                MesajMetni = OzelKarakterTemizle(MesajMetni)

                Numaralar(SecilenKisi) = Yer
                Mesajlar(SecilenKisi) = MesajMetni

                SecilenKisi = SecilenKisi + 1
            End If
        Next
        Mesaj_Adeti = SecilenKisi

        ' One request carries every buffered message. The reply code decides the outcome: 400
        ' points to the sender name, 402 to low credit, and anything else except 200 is a general
        ' failure.
        Cevap_Kodu = Mesaj_Gonder()

        If Cevap_Kodu = "400" Then
            MsgBox("          Mesajlariniz Gonderilmeye Calisilirken Hata Olustu. 'Gonderen Adi' Bilginizin Dogru Oldugundan Emin Olun.  Lutfen Programin Ana Sayfasindaki (Kullanici Servis Bilgileri) Bolumunden Sms Uyelik Bilgilerinizi Kontrol Ediniz.", MsgBoxStyle.OkOnly, "Mesaj Gonderilemedi")
            ExcelBekle.Visible = False
            Exit Sub
        ElseIf Cevap_Kodu = "402" Then
            MsgBox("          Krediniz Mesajlarinizi Gondermek Icin Yeterli Degildir. Lutfen Kredi Yukleyin veya Daha Az Kisiye Mesaj Gondermeyi Deneyin.", MsgBoxStyle.OkOnly, "Yetersiz Kredi")
            ExcelBekle.Visible = False
            Exit Sub
        ElseIf Cevap_Kodu <> "200" Then
            MsgBox("          Mesajlariniz Gonderilmeye Calisilirken Bir Hata Olustu. Lutfen Mesajlarinizi Kontrol Ediniz. Mesajlarinizin Icinde Yazi Karakterleri Disinda Farkli Karakterler Varsa Siliniz. Daha Sonra Tekrar Deneyiniz.", MsgBoxStyle.OkOnly, "Mesaj Gonderilemedi")
            ExcelBekle.Visible = False
            Exit Sub
        End If

        If Cevap_Kodu = "200" Then

            ' A log key built by joining the time parts without padding, so its length varies.
            SonucMesaji = Now.Year & Now.Month & Now.Day & Now.Hour & Now.Minute & Now.Second & Now.Millisecond

            If RadioButton1.Checked = True Then
                Yer = "Velinin Cebine"
            Else
                Yer = "Ogrencinin Cebine"
            End If

            ' The logged recipient count comes from Label13 through implicit string-to-Integer
            ' conversion, not from Mesaj_Adeti.
            SecilenKisi = Label13.Text
            Dim GonderimZamani As String, Dakika As String, Saat As String
            ' Hour and minute are zero-padded to two digits, so 9:05 is stored as "09:05".
            Saat = Now.Hour
            If Len(Trim(Saat)) = 1 Then
                Saat = "0" & Saat
            End If
            Dakika = Now.Minute
            If Len(Trim(Dakika)) = 1 Then
                Dakika = "0" & Dakika
            End If
            GonderimZamani = Saat & ":" & Dakika
            ' Writes one history row per batch straight to the database through the table adapter.
            ' The row holds the key, date, time, target description, provider Mesaj_ID and
            ' recipient count.
            Me.Gonderim_gecmisiTableAdapter.Insert(Trim(SonucMesaji), Today.Date, GonderimZamani, Yer, Mesaj_ID, SecilenKisi)

            ExcelBekle.Visible = False
            MsgBox("BASARILI : MESAJ(LAR)INIZ BASARIYLA GONDERILDI!" & Chr(13) & Chr(13) & "          SMS SORGULAMA NO : " & Mesaj_ID & Chr(13) & Chr(13) & "(Mesaj gonderim detaylariniz, gonderim gecmisinize kaydedildi. Ana Sayfadaki (Gonderim Gecmisi ve Sorgulama) bolumunden mesajlarinizin gonderilim detaylarini inceleyebilirsiniz.)", MsgBoxStyle.OkOnly, "GONDERIM BASARILI")
        End If

    End Sub

End Class
