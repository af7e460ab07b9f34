Imports System.IO.Path
Imports System.Environment
Imports System.Net.Mail

Public Class Form44

    ''' <summary>
    ''' Web service proxy created with the form; Button5_Click uses it to query the account and the
    ''' sender name on the provider before anything else happens.
    ''' </summary>
    Private ws As New com.vatansms.panel.OztekSmsWebService
    ''' <summary>
    ''' Colour for the checkbox cell of a selected row; the other seven cells of that row get
    ''' SecAltRenk, and Color.Empty restores both on deselect.
    ''' </summary>
    Dim SecAnaRenk As Color = Color.FromArgb(28, 113, 170)
    Dim SecAltRenk As Color = Color.FromArgb(140, 198, 236)
    ''' <summary>
    ''' Number of SMS parts the current template needs, from 1 to 6, set only by HesaplaGenel and
    ''' hesaplaTR; it keeps its old value when the count falls outside every range.
    ''' </summary>
    Dim KacMesaj As Integer

    ''' <summary>
    ''' Replaces the listed Turkish letters with plain Latin ones, one Replace per letter, so text
    ''' sent as NORMAL SMS avoids those characters; Metin_Olustur and the double-click preview call
    ''' it only when SMSTuru index 0 is chosen.
    ''' </summary>
    Public Function TRKarakterTemizle(ByVal GelenStr As String) As String
        Dim GuncelStr As String
        GuncelStr = Replace(GelenStr, "İ", "I")
        GuncelStr = Replace(GuncelStr, "Ö", "O")
        GuncelStr = Replace(GuncelStr, "ö", "o")
        GuncelStr = Replace(GuncelStr, "ı", "i")
        GuncelStr = Replace(GuncelStr, "Ğ", "G")
        GuncelStr = Replace(GuncelStr, "ğ", "g")
        GuncelStr = Replace(GuncelStr, "Ş", "S")
        GuncelStr = Replace(GuncelStr, "ş", "s")
        GuncelStr = Replace(GuncelStr, "Ç", "C")
        GuncelStr = Replace(GuncelStr, "ç", "c")
        GuncelStr = Replace(GuncelStr, "Ü", "U")
        GuncelStr = Replace(GuncelStr, "ü", "u")
        Return GuncelStr

    End Function

    ''' <summary>
    ''' Rewrites &amp;, &lt; and &gt; into bar-delimited tokens and double quotes into single
    ''' quotes; only the double-click preview applies it, so the grid keeps the unconverted text.
    ''' </summary>
    Public Function OzelKarakterTemizle(ByVal Gelen As String) As String
        Dim GuncelStr As String
        GuncelStr = Replace(Gelen, "&", "|31|")
        GuncelStr = Replace(GuncelStr, "<", "|42|")
        GuncelStr = Replace(GuncelStr, ">", "|44|")
        GuncelStr = Replace(GuncelStr, """", "'")

        Return GuncelStr
    End Function

    ''' <summary>
    ''' Character counter for TURKCE SMS: like HesaplaGenel, but the Turkish letters in the list
    ''' also cost two units, so the same text can need more parts here than in normal mode.
    ''' </summary>
    Public Function hesaplaTR()
        Dim i As Integer
        Dim Karakter As Char
        ' Starts at 6, so an empty template already shows 6/160 and "154 karakter daha"; because
        ' of this the toplam > 0 test in the first branch always passes.
        Dim toplam As Integer = 6
        Dim yeni_Metin As String
        yeni_Metin = Trim(TextBox1.Text)

        For i = 0 To yeni_Metin.Length - 1

            Karakter = yeni_Metin(i)

            ' Each of these characters adds two units instead of one; for example "ş" alone gives
            ' 6 + 2 = 8.
            If (Karakter = "€") Or (Karakter = "{") Or (Karakter = "}") Or (Karakter = "[") Or (Karakter = "~") Or (Karakter = "]") Or (Karakter = "^") Or (Karakter = "|") Or (Karakter = "ç") Or (Karakter = "ş") Or (Karakter = "ğ") Or (Karakter = "ı") Or (Karakter = "Ş") Or (Karakter = "İ") Or (Karakter = "Ğ") Then
                toplam = toplam + 2


            Else
                toplam = toplam + 1
            End If
        Next i

        ' Part limits are 160, 306, 459, 612, 765 and 918; Label4 shows the count against the
        ' current limit and Label5 the room left, e.g. toplam 161 falls in the second range, shows
        ' 161/306 and 145 more, and sets KacMesaj to 2.
        If toplam > 0 And toplam < 161 Then
            Label4.Text = toplam & "/160"
            Label5.Text = "1 Mesaj icin " & (160 - toplam) & " karakter daha yazabilirsiniz."
            KacMesaj = 1
            Return 1

        ElseIf toplam > 160 And toplam < 307 Then
            Label4.Text = toplam & "/306"
            Label5.Text = "2 Mesaj icin " & (306 - toplam) & " karakter daha yazabilirsiniz."
            KacMesaj = 2
            Return 1

        ElseIf toplam > 306 And toplam < 460 Then
            Label4.Text = toplam & "/459"
            Label5.Text = "3 Mesaj icin " & (459 - toplam) & " karakter daha yazabilirsiniz."
            KacMesaj = 3
            Return 1

        ElseIf toplam > 459 And toplam < 613 Then
            Label4.Text = toplam & "/612"
            Label5.Text = "4 Mesaj icin " & (612 - toplam) & " karakter daha yazabilirsiniz."
            KacMesaj = 4
            Return 1

        ElseIf toplam > 612 And toplam < 766 Then
            Label4.Text = toplam & "/765"
            Label5.Text = "5 Mesaj icin " & (765 - toplam) & " karakter daha yazabilirsiniz."
            KacMesaj = 5
            Return 1

        ElseIf toplam > 765 And toplam < 919 Then
            Label4.Text = toplam & "/918"
            Label5.Text = "6 Mesaj icin " & (918 - toplam) & " karakter daha yazabilirsiniz."
            KacMesaj = 6
            Return 1
        ElseIf toplam > 918 Then
            KacMesaj = CInt(Math.Ceiling(toplam / 153))
            Label4.Text = toplam & "/" & KacMesaj * 153
            Label5.Text = KacMesaj & " Mesaj icin " & KacMesaj * 153 - toplam & " karakter daha yazabilirsiniz."
            Return 1
        End If

        ' Every path returns 1, so callers get no information from the result and rely on the
        ' label and KacMesaj side effects.
        Return 1
    End Function

    ''' <summary>
    ''' Character counter for NORMAL SMS: walks the trimmed template once, charging two units for
    ''' the listed symbols and one for everything else, then picks the part range the same way
    ''' hesaplaTR does.
    ''' </summary>
    Public Function HesaplaGenel()

        Dim i As Integer
        Dim Karakter As Char
        Dim toplam As Integer = 6
        Dim yeni_Metin As String
        ' Counts the template as typed, placeholders included, so "[AdSoyadO]" costs 10 units here
        ' whatever name later replaces it.
        yeni_Metin = Trim(TextBox1.Text)

        For i = 0 To yeni_Metin.Length - 1

            Karakter = yeni_Metin(i)

            If (Karakter = "€") Or (Karakter = "{") Or (Karakter = "}") Or (Karakter = "[") Or (Karakter = "~") Or (Karakter = "]") Or (Karakter = "^") Or (Karakter = "|") Then
                toplam = toplam + 2


            Else
                toplam = toplam + 1
            End If
        Next i

        If toplam > 0 And toplam < 161 Then
            Label4.Text = toplam & "/160"
            Label5.Text = "1 Mesaj icin " & (160 - toplam) & " karakter daha yazabilirsiniz."
            KacMesaj = 1
            Return 1

        ElseIf toplam > 160 And toplam < 307 Then
            Label4.Text = toplam & "/306"
            Label5.Text = "2 Mesaj icin " & (306 - toplam) & " karakter daha yazabilirsiniz."
            KacMesaj = 2
            Return 1

        ElseIf toplam > 306 And toplam < 460 Then
            Label4.Text = toplam & "/459"
            Label5.Text = "3 Mesaj icin " & (459 - toplam) & " karakter daha yazabilirsiniz."
            KacMesaj = 3
            Return 1

        ElseIf toplam > 459 And toplam < 613 Then
            Label4.Text = toplam & "/612"
            Label5.Text = "4 Mesaj icin " & (612 - toplam) & " karakter daha yazabilirsiniz."
            KacMesaj = 4
            Return 1

        ElseIf toplam > 612 And toplam < 766 Then
            Label4.Text = toplam & "/765"
            Label5.Text = "5 Mesaj icin " & (765 - toplam) & " karakter daha yazabilirsiniz."
            KacMesaj = 5
            Return 1

        ElseIf toplam > 765 And toplam < 919 Then
            Label4.Text = toplam & "/918"
            Label5.Text = "6 Mesaj icin " & (918 - toplam) & " karakter daha yazabilirsiniz."
            KacMesaj = 6
            Return 1
        ElseIf toplam > 918 Then
            KacMesaj = CInt(Math.Ceiling(toplam / 153))
            Label4.Text = toplam & "/" & KacMesaj * 153
            Label5.Text = KacMesaj & " Mesaj icin " & KacMesaj * 153 - toplam & " karakter daha yazabilirsiniz."
            Return 1
        End If

        Return 1
    End Function
    Private Sub Form44_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Fills the account table first; the bound Kullanici_bilgileriDataGridView, placed beyond
        ' the form's client width, is where Button5_Click later reads the credentials from row 0.
        Me.Kullanici_bilgileriTableAdapter.Fill(Me.SmsdataDataSet.kullanici_bilgileri)
        Me.Gonderen_adlariTableAdapter.Fill(Me.SmsdataDataSet.gonderen_adlari)
        If Gonderen_adlariComboBox.Items.Count > 0 Then Gonderen_adlariComboBox.SelectedIndex = 0
        ' The selected counter starts at the grid's row count, and the click handlers then add or
        ' subtract one from this label text.
        Label13.Text = DataGridView1.Rows.Count
        ' Setting index 0 raises SMSTuru_SelectedIndexChanged, which already runs HesaplaGenel;
        ' the explicit call below repeats it.
        SMSTuru.SelectedIndex = 0
        RadioButton1.Checked = True
        HesaplaGenel()
        ExcelBekle.Visible = False
    End Sub

    ''' <summary>
    ''' Toggles the checkbox of the current row whichever cell was clicked, recolours all eight
    ''' cells, and moves Label13 up or down by one.
    ''' </summary>
    Private Sub DataGridView1_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView1.CellContentClick
        If e.RowIndex < 0 Then Exit Sub
        Dim Sayac As Integer
        ' An unset checkbox value does not compare as True, so a row never touched yet takes the
        ' Else branch and becomes selected.
        If DataGridView1.CurrentRow.Cells(0).Value = True Then
            DataGridView1.CurrentRow.Cells(0).Value = False
            DataGridView1.CurrentRow.Cells(0).Style.BackColor = Color.Empty
            DataGridView1.CurrentRow.Cells(1).Style.BackColor = Color.Empty
            DataGridView1.CurrentRow.Cells(2).Style.BackColor = Color.Empty
            DataGridView1.CurrentRow.Cells(3).Style.BackColor = Color.Empty
            DataGridView1.CurrentRow.Cells(4).Style.BackColor = Color.Empty
            DataGridView1.CurrentRow.Cells(5).Style.BackColor = Color.Empty
            DataGridView1.CurrentRow.Cells(6).Style.BackColor = Color.Empty
            DataGridView1.CurrentRow.Cells(7).Style.BackColor = Color.Empty
            ' Int parses the label text, so the counter depends on Label13 holding only a number.
            Sayac = Int(Label13.Text)
            Sayac = Sayac - 1
            Label13.Text = Sayac
        Else
            DataGridView1.CurrentRow.Cells(0).Value = True
            DataGridView1.CurrentRow.Cells(0).Style.BackColor = SecAnaRenk
            DataGridView1.CurrentRow.Cells(1).Style.BackColor = SecAltRenk
            DataGridView1.CurrentRow.Cells(2).Style.BackColor = SecAltRenk
            DataGridView1.CurrentRow.Cells(3).Style.BackColor = SecAltRenk
            DataGridView1.CurrentRow.Cells(4).Style.BackColor = SecAltRenk
            DataGridView1.CurrentRow.Cells(5).Style.BackColor = SecAltRenk
            DataGridView1.CurrentRow.Cells(6).Style.BackColor = SecAltRenk
            DataGridView1.CurrentRow.Cells(7).Style.BackColor = SecAltRenk
            Sayac = Int(Label13.Text)
            Sayac = Sayac + 1
            Label13.Text = Sayac
        End If

    End Sub

    Private Sub DataGridView1_SelectionChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles DataGridView1.SelectionChanged
        ' Clearing every selection keeps the default highlight off the grid, so only the
        ' SecAnaRenk and SecAltRenk cell colours show which rows are chosen.
        DataGridView1.ClearSelection()
    End Sub

    ''' <summary>
    ''' Marks every row selected and sets the counter to the row count; an empty grid leaves
    ''' everything, the counter included, unchanged.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click

        If DataGridView1.Rows.Count > 0 Then
            For i = 0 To DataGridView1.Rows.Count - 1
                DataGridView1.Rows(i).Cells(0).Value = True
                DataGridView1.Rows(i).Cells(0).Style.BackColor = SecAnaRenk
                DataGridView1.Rows(i).Cells(1).Style.BackColor = SecAltRenk
                DataGridView1.Rows(i).Cells(2).Style.BackColor = SecAltRenk
                DataGridView1.Rows(i).Cells(3).Style.BackColor = SecAltRenk
                DataGridView1.Rows(i).Cells(4).Style.BackColor = SecAltRenk
                DataGridView1.Rows(i).Cells(5).Style.BackColor = SecAltRenk
                DataGridView1.Rows(i).Cells(6).Style.BackColor = SecAltRenk
                DataGridView1.Rows(i).Cells(7).Style.BackColor = SecAltRenk
            Next
            Label13.Text = DataGridView1.Rows.Count

        End If
    End Sub

    ''' <summary>
    ''' Clears every checkbox and colour and resets the counter to 0; with no rows the counter is
    ''' left as it was.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        If DataGridView1.Rows.Count > 0 Then
            For i = 0 To DataGridView1.Rows.Count - 1
                DataGridView1.Rows(i).Cells(0).Value = False
                DataGridView1.Rows(i).Cells(0).Style.BackColor = Color.Empty
                DataGridView1.Rows(i).Cells(1).Style.BackColor = Color.Empty
                DataGridView1.Rows(i).Cells(2).Style.BackColor = Color.Empty
                DataGridView1.Rows(i).Cells(3).Style.BackColor = Color.Empty
                DataGridView1.Rows(i).Cells(4).Style.BackColor = Color.Empty
                DataGridView1.Rows(i).Cells(5).Style.BackColor = Color.Empty
                DataGridView1.Rows(i).Cells(6).Style.BackColor = Color.Empty
                DataGridView1.Rows(i).Cells(7).Style.BackColor = Color.Empty
            Next
            Label13.Text = "0"
        End If

    End Sub

    ''' <summary>
    ''' Builds the main message for every grid row, selected or not, by filling the template in
    ''' TextBox1 with that row's values and writing the result into column 6 (Ana Mesaj).
    ''' </summary>
    Public Function Metin_Olustur()

        Dim Dogru_Metin, Ogrenci_Adi, Ogrenci_Numara, Sinifi, Veli_Adi As String
        For i = 0 To DataGridView1.Rows.Count - 1

            ' Column indexes follow the grid's column order: 1 class, 2 number, 3 student, 4
            ' parent, 5 parent phone, 6 main message, 7 extra text.
            Ogrenci_Adi = Trim(DataGridView1.Rows(i).Cells(3).Value)
            Veli_Adi = Trim(DataGridView1.Rows(i).Cells(4).Value)
            Sinifi = Trim(DataGridView1.Rows(i).Cells(1).Value)
            Ogrenci_Numara = Trim(DataGridView1.Rows(i).Cells(2).Value)

            ' Case-sensitive replacement of every occurrence from the first character, so
            ' "[adsoyadv]" written in lower case stays in the text literally.
            Dogru_Metin = Replace(Trim(TextBox1.Text), "[AdSoyadV]", Veli_Adi, 1, -1, CompareMethod.Binary)
            Dogru_Metin = Replace(Dogru_Metin, "[AdSoyadO]", Ogrenci_Adi, 1, -1, CompareMethod.Binary)
            Dogru_Metin = Replace(Dogru_Metin, "[SinifAdi]", Sinifi, 1, -1, CompareMethod.Binary)
            Dogru_Metin = Replace(Dogru_Metin, "[OgrNo]", Ogrenci_Numara, 1, -1, CompareMethod.Binary)
            ' In NORMAL SMS mode the filled text, names included, is stripped of the Turkish
            ' letters, so those letters coming from row data are converted too.
            If SMSTuru.SelectedIndex = 0 Then
                Dogru_Metin = TRKarakterTemizle(Dogru_Metin)
            End If

            DataGridView1.Rows(i).Cells(6).Value = Dogru_Metin

        Next

        Return 1

    End Function

    ''' <summary>
    ''' Refresh paints the wait label at once, because Metin_Olustur runs on the UI thread and the
    ''' form would not repaint until it returns.
    ''' </summary>
    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        ExcelBekle.Visible = True
        ExcelBekle.Refresh()
        Metin_Olustur()
        ExcelBekle.Visible = False
    End Sub

    ''' <summary>
    ''' Recounts on every keystroke using the counter that matches the chosen SMS type.
    ''' </summary>
    Private Sub TextBox1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox1.TextChanged
        If SMSTuru.SelectedIndex = 0 Then
            HesaplaGenel()
        Else
            hesaplaTR()
        End If
    End Sub

    ''' <summary>
    ''' Switching type recounts straight away, since hesaplaTR charges Turkish letters double and
    ''' the part count can change without any edit.
    ''' </summary>
    Private Sub SMSTuru_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SMSTuru.SelectedIndexChanged
        If SMSTuru.SelectedIndex = 0 Then
            HesaplaGenel()
        Else
            hesaplaTR()
        End If
    End Sub

    ''' <summary>
    ''' Each placeholder button appends its token plus a space at the end of the template and
    ''' refocuses the box; the focus handler then moves the caret to the end.
    ''' </summary>
    Private Sub Button6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button6.Click
        TextBox1.Text = TextBox1.Text & "[AdSoyadV] "
        TextBox1.Focus()
    End Sub

    Private Sub Button7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button7.Click
        TextBox1.Text = TextBox1.Text & "[AdSoyadO] "
        TextBox1.Focus()
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        TextBox1.Text = TextBox1.Text & "[SinifAdi] "
        TextBox1.Focus()
    End Sub

    Private Sub Button8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button8.Click
        TextBox1.Text = TextBox1.Text & "[OgrNo] "
        TextBox1.Focus()
    End Sub

    Private Sub TextBox1_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox1.GotFocus
        ' A start past the text length is clamped by the TextBox, leaving the caret after the last
        ' character so typing continues after the inserted token.
        TextBox1.SelectionStart = TextBox1.Text.Length + 1
    End Sub

    ''' <summary>
    ''' Shows the full text for the row: main message and extra text joined by a space, with the
    ''' same letter cleanup as the chosen SMS type plus the special-character rewrite.
    ''' </summary>
    Private Sub DataGridView1_CellDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView1.CellDoubleClick
        If DataGridView1.Rows.Count = 0 OrElse e.RowIndex < 0 Then Exit Sub
        Dim Gelen As String
        ' Column 6 holds only what Metin_Olustur last wrote; before SMS Guncelle has been pressed
        ' it is empty and the preview shows just the extra text.
        Gelen = DataGridView1.CurrentRow.Cells(6).Value & " " & DataGridView1.CurrentRow.Cells(7).Value
        If SMSTuru.SelectedIndex = 0 Then
            Gelen = TRKarakterTemizle(Gelen)
        End If
        Gelen = OzelKarakterTemizle(Gelen)
        MsgBox(Gelen, MsgBoxStyle.OkOnly, "Mesaj Metni")

    End Sub

    ''' <summary>
    ''' Runs a chain of checks in order (something selected, account row present, sender name
    ''' present, network up, account accepted, sender name accepted); each failing check shows its
    ''' message, hides the wait label and leaves.
    ''' </summary>
    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        ExcelBekle.Visible = True
        ExcelBekle.Refresh()

        ' Relies on the counter label rather than the checkboxes, so it is only as accurate as the
        ' increments and resets done by the selection handlers.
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

        ' Credentials come from the first row of the account grid: cell 0 kullanici_adi, cell 1
        ' sifre, cell 2 musteri_kodu, trimmed before use.
        Dim uyelikkodu As String = Trim(Kullanici_bilgileriDataGridView.Rows(0).Cells(0).Value)
        Dim uyelikadi As String = Trim(Kullanici_bilgileriDataGridView.Rows(0).Cells(1).Value)
        Dim musterikodu As String = Trim(Kullanici_bilgileriDataGridView.Rows(0).Cells(2).Value)

        Dim gonderenadi As String = Trim(Gonderen_adlariComboBox.Text)
        ' The reply is matched against an exact error text, so any other reply, including a
        ' different error wording, counts as a valid account.
        Dim cevap As String = ws.UyeBilgisiSorgula(musterikodu, uyelikkodu, uyelikadi).Trim
        If Trim(cevap) = "HATA:Kullanici bulunamadi" Then
            MsgBox("          Programa Tanitmis Oldugunuz Uyelik Bilgileriniz Hatalidir. Lutfen Programin Ana Sayfasindaki (Kullanici Servis Bilgileri) Bolumunden Sms Uyelik Bilgilerinizi Duzeltiniz.", MsgBoxStyle.OkOnly, "Hatali Uyelik Bilgisi")
            ExcelBekle.Visible = False
            Exit Sub

        End If

        ' The sender name chosen in the combo box is checked the same way; only these two exact
        ' replies stop the flow.
        Dim cevap2 As String = ws.OrjinatorSorgula(musterikodu, uyelikkodu, uyelikadi, gonderenadi).Trim
        If Trim(cevap2) = "HATA:Orjinator yok !" Or Trim(cevap2) = "HATA:Orjinator hatali veya onaysiz" Then
            MsgBox("          " & gonderenadi & " Adli Gonderen Adiniz Hatali veya Onaysizdir. Lutfen Programin Ana Sayfasindaki (Kullanici Servis Bilgileri) Bolumunden Gonderen Adi Bilgilerinizi Duzeltiniz.", MsgBoxStyle.OkOnly, "Hatali Gonderen Adi Bilgisi")
            ExcelBekle.Visible = False
            Exit Sub
        End If
        ' After the checks the send ends as Form22's does: each ticked row's parent phone (or, with RadioButton2, the
        ' student's own phone) gets its Ana Mesaj and Ek Metin, one request carries them all, and a sent batch is kept
        ' in the history.
        If MsgBox("- HER BIR MESAJIN BOYUTU : " & KacMesaj & " SMS" & Chr(13) & "- GONDERILECEK KISI SAYISI : " & Label13.Text & Chr(13) & "- GONDEREN ADINIZ : " & gonderenadi & Chr(13) & Chr(13) & "          Devam Edip Mesajlarin Gonderilmesi Islemini Onayliyor Musunuz?", MsgBoxStyle.YesNo, "GONDERIM ONAYI ALMA!") = MsgBoxResult.No Then
            ExcelBekle.Visible = False
            Exit Sub
        End If
        Kullanici_Adi = uyelikkodu
        Sifresi = uyelikadi
        Gonderen_Adi = gonderenadi
        Mesaj_Adeti = 0
        Dim Ogrenci As New smsdataDataSet
        For i = 0 To DataGridView1.Rows.Count - 1
            If DataGridView1.Rows(i).Cells(0).Value = True Then
                Dim Metin As String = Trim(DataGridView1.Rows(i).Cells(6).Value & " " & DataGridView1.Rows(i).Cells(7).Value)
                If SMSTuru.SelectedIndex = 0 Then Metin = TRKarakterTemizle(Metin)
                If RadioButton2.Checked Then
                    Form21.OgrencilerTableAdapter.NumarayaGoreBul(Ogrenci.Ogrenciler, Trim(DataGridView1.Rows(i).Cells(2).Value))
                    Numaralar(Mesaj_Adeti) = Trim(Ogrenci.Ogrenciler.Rows(0)("ogrenci_cep").ToString)
                Else
                    Numaralar(Mesaj_Adeti) = Trim(DataGridView1.Rows(i).Cells(5).Value)
                End If
                Mesajlar(Mesaj_Adeti) = OzelKarakterTemizle(Metin)
                Mesaj_Adeti += 1
            End If
        Next
        Dim Cevap_Kodu As String = Mesaj_Gonder()
        ExcelBekle.Visible = False
        If Cevap_Kodu = "400" Then
            MsgBox("          Mesajlariniz Gonderilmeye Calisilirken Hata Olustu. 'Gonderen Adi' Bilginizin Dogru Oldugundan Emin Olun.  Lutfen Programin Ana Sayfasindaki (Kullanici Servis Bilgileri) Bolumunden Sms Uyelik Bilgilerinizi Kontrol Ediniz.", MsgBoxStyle.OkOnly, "Mesaj Gonderilemedi")
        ElseIf Cevap_Kodu = "402" Then
            MsgBox("          Krediniz Mesajlarinizi Gondermek Icin Yeterli Degildir. Lutfen Kredi Yukleyin veya Daha Az Kisiye Mesaj Gondermeyi Deneyin.", MsgBoxStyle.OkOnly, "Yetersiz Kredi")
        ElseIf Cevap_Kodu <> "200" Then
            MsgBox("          Mesajlariniz Gonderilmeye Calisilirken Bir Hata Olustu. Lutfen Mesajlarinizi Kontrol Ediniz. Mesajlarinizin Icinde Yazi Karakterleri Disinda Farkli Karakterler Varsa Siliniz. Daha Sonra Tekrar Deneyiniz.", MsgBoxStyle.OkOnly, "Mesaj Gonderilemedi")
        Else
            Me.Gonderim_gecmisiTableAdapter.Insert(Now.Year & Now.Month & Now.Day & Now.Hour & Now.Minute & Now.Second & Now.Millisecond, Today.Date, Now.ToString("HH:mm"), If(RadioButton2.Checked, "Ogrencinin Cebine", "Velinin Cebine"), Mesaj_ID, Mesaj_Adeti)
            MsgBox("BASARILI : MESAJ(LAR)INIZ BASARIYLA GONDERILDI!" & Chr(13) & Chr(13) & "          SMS SORGULAMA NO : " & Mesaj_ID & Chr(13) & Chr(13) & "(Mesaj gonderim detaylariniz, gonderim gecmisinize kaydedildi. Ana Sayfadaki (Gonderim Gecmisi ve Sorgulama) bolumunden mesajlarinizin gonderilim detaylarini inceleyebilirsiniz.)", MsgBoxStyle.OkOnly, "GONDERIM BASARILI")
        End If
    End Sub

    Public Numaralar(9999), Mesajlar(9999) As String, Mesaj_Adeti As Integer, Kullanici_Adi, Sifresi, Gonderen_Adi, Mesaj_ID As String

    ' Sends Mesajlar(0 .. Mesaj_Adeti - 1) to Numaralar in one request, as Form22's Mesaj_Gonder does; returns the
    ' gateway's code and sets Mesaj_ID.
    Public Function Mesaj_Gonder()
        Dim Alicilar As String = ""
        For i = 0 To Mesaj_Adeti - 1
            Alicilar &= "{""Msisdn"":""" & Replace(Replace(Numaralar(i), "\", "\\"), """", "\""") & """,""Name"":"""",""Surname"":"""",""CustomField1"":""[Mesaj1]:" & Replace(Replace(Replace(Replace(Mesajlar(i), "\", "\\"), vbCr, "\r"), vbLf, "\n"), vbTab, "\t") & """},"
        Next
        Dim Govde As String = "{""Credential"":{""Username"":""" & Replace(Replace(Kullanici_Adi, "\", "\\"), """", "\""") & """,""Password"":""" & Replace(Replace(Sifresi, "\", "\\"), """", "\""") & """,""ResellerID"":2},""Sms"":{""ToMsisdns"":[" & Alicilar.TrimEnd(","c) & "],""ToGroups"":[],""IsCreateFromTeplate"":true,""SmsTitle"":""" & Replace(Replace(Gonderen_Adi, "\", "\\"), """", "\""") & """,""SmsContent"":""[Mesaj1]"",""RequestGuid"":"""",""CanSendSmsToDuplicateMsisdn"":false,""SmsSendingType"":""ByNumber"",""SmsCoding"":""String"",""SenderName"":""" & Replace(Replace(Gonderen_Adi, "\", "\\"), """", "\""") & """,""Route"":0,""ValidityPeriod"":0,""DataCoding"":""Default""}}"
        Dim objHTTP = CreateObject("MSXML2.ServerXMLHTTP")
        objHTTP.Open("POST", "https://api2.ekomesaj.com/json/syncreply/SendInstantSms", False)
        objHTTP.setRequestHeader("Content-Type", "application/json")
        objHTTP.send(Govde)
        Dim Cevap As String = objHTTP.ResponseText
        If Cevap.IndexOf(",") >= 13 Then
            Mesaj_ID = Cevap.Substring(13, Cevap.IndexOf(",") - 13)
        Else
            Mesaj_ID = ""
        End If
        Return Mid(Cevap, Cevap.IndexOf("Code") + 7, 3)
    End Function
End Class
