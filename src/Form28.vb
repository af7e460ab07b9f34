''' <summary>
''' Runs a send-to-contacts screen. The grid's first column marks recipients, Label13 keeps a
''' running count of marked rows, and the text box holds a template whose [AdSoyad] token is
''' replaced with each recipient's name. Every text or SMSTuru change reruns HesaplaGenel or
''' hesaplaTR, which set Label4, Label5 and KacMesaj. Button4 builds the per-recipient texts into
''' Form24 for preview. Button5 validates the input, checks the credentials with a GetCredit call
''' and asks for confirmation. It then fills Numaralar, Mesajlar and Mesaj_Adeti and calls
''' Mesaj_Gonder, which posts everything in one request and leaves the returned id in Mesaj_ID for
''' the history row.
''' </summary>
Public Class Form28

    Dim ws As New com.vatansms.panel.OztekSmsWebService
    ''' <summary>
    ''' Checked rows get SecAnaRenk on the checkbox cell and SecAltRenk on the other three cells.
    ''' Unchecking resets all four cells to Color.Empty.
    ''' </summary>
    Dim SecAnaRenk As System.Drawing.Color = Color.FromArgb(28, 113, 170)
    Dim SecAltRenk As System.Drawing.Color = Color.FromArgb(140, 198, 236)
    ''' <summary>
    ''' The number of SMS parts the current text needs, usually from 1 to 6. HesaplaGenel or hesaplaTR sets
    ''' it, and Button5 multiplies it by the recipient count in the confirmation.
    ''' </summary>
    Dim KacMesaj As Integer
    ''' <summary>
    ''' Numaralar and Mesajlar are parallel arrays with indices 0 to 9999. Button5 fills them from
    ''' index 0, and Mesaj_Gonder reads only the first Mesaj_Adeti entries. A 10001st checked row
    ''' would overflow them.
    ''' </summary>
    Public Numaralar(9999) As String
    Public Mesajlar(9999) As String
    Public Mesaj_Adeti As Integer
    ''' <summary>
    ''' Button5 fills these from the first credentials row and the sender combo before any request.
    ''' Mesaj_Gonder sets Mesaj_ID from the send response.
    ''' </summary>
    Public Kullanici_Adi, Sifresi, Gonderen_Adi, Mesaj_ID As String

    ''' <summary>
    ''' Posts all queued messages in one synchronous JSON request and returns the three-character
    ''' status code from the reply. It also sets Mesaj_ID as a side effect. Numaralar, Mesajlar,
    ''' Mesaj_Adeti, Kullanici_Adi, Sifresi and Gonderen_Adi must already be set.
    ''' </summary>
    Function Mesaj_Gonder()
        Dim XML, strPageSource, kod As String
        Dim text As String
        ' The body is built by string concatenation in three pieces: Credential, the ToMsisdns
        ' list, and the remaining Sms settings. These values pass through JsonMetin before they
        ' become part of the JSON text.
        XML = "{""Credential"":{""Username"":""" & JsonMetin(Kullanici_Adi) & """,""Password"":""" & JsonMetin(Sifresi) & """,""ResellerID"":2},"
        text = ""
        Dim j1 As Integer


        For j1 = 0 To Mesaj_Adeti - 1
            ' Each recipient becomes one object. The number is inserted as a quoted, escaped
            ' string. The personalised text is carried in CustomField1 behind the
            ' "[Mesaj1]:" prefix, while SmsContent below is just "[Mesaj1]".
            text = text & "{""Msisdn"":""" & JsonMetin(Numaralar(j1)) & """,""Name"":"""",""Surname"":"""",""CustomField1"":""[Mesaj1]:" & JsonMetin(Mesajlar(j1)) & """},"
        Next
        ' Drops the comma left after the last object. With Mesaj_Adeti = 0 the text is empty,
        ' Length - 1 is -1, and Remove throws.
        text = text.Remove(text.Length - 1)

        text = """Sms"":{""ToMsisdns"":[" & text & "],"
        Dim mesajStr As String
        mesajStr = """ToGroups"":[],""IsCreateFromTeplate"":true,""SmsTitle"":""" & JsonMetin(Gonderen_Adi) & """,""SmsContent"":""[Mesaj1]"",""RequestGuid"":"""",""CanSendSmsToDuplicateMsisdn"":false,""SmsSendingType"":""ByNumber"",""SmsCoding"":""String"",""SenderName"":""" & JsonMetin(Gonderen_Adi) & """,""Route"":0,""ValidityPeriod"":0,""DataCoding"":""Default""}}"

        Dim pos1 As Integer
        Dim objHTTP2  ' MSXML.XMLHTTP

        objHTTP2 = CreateObject("MSXML2.ServerXMLHTTP")


        ' The False argument makes the call synchronous, so the UI thread waits here until the
        ' reply arrives.
        objHTTP2.Open("POST", "https://api2.ekomesaj.com/json/syncreply/SendInstantSms", False)
        objHTTP2.setRequestHeader("Content-Type", "application/json")
        objHTTP2.send(XML & text & mesajStr)
        strPageSource = objHTTP2.ResponseText

        pos1 = strPageSource.IndexOf(",")
        ' Mesaj_ID is the response text from index 13 up to, but not including, the first comma. A
        ' reply with no comma at or after index 13 leaves Mesaj_ID empty.
        If pos1 >= 13 Then
            Mesaj_ID = strPageSource.Substring(13, pos1 - 13)
        Else
            Mesaj_ID = ""
        End If
        ' Same parsing as Kod_Bul. The +6 skips the four letters of Code and the two characters
        ' after it, so for "Code":200 the Mid reads 200.
        pos1 = strPageSource.IndexOf("Code") + 6
        kod = Mid(strPageSource, pos1 + 1, 3)
        Return kod

    End Function

    ''' <summary>
    ''' Escapes quotes, backslashes and control characters so the value can sit inside a JSON string.
    ''' </summary>
    Private Function JsonMetin(ByVal Deger As String) As String
        Dim sb As New System.Text.StringBuilder()
        For Each c As Char In Deger
            If c = """"c Or c = "\"c Then
                sb.Append("\"c).Append(c)
            ElseIf AscW(c) < 32 Then
                sb.Append("\u").Append(AscW(c).ToString("x4"))
            Else
                sb.Append(c)
            End If
        Next
        Return sb.ToString()
    End Function

    ''' <summary>
    ''' Returns the three characters that start six positions after the first "Code" in the reply.
    ''' If "Code" is missing, IndexOf returns -1 and the read starts at index 5.
    ''' </summary>
    Function Kod_Bul(ByVal Yazi As String)
        Dim Konum As Integer
        Dim Kod As String
        Konum = Yazi.IndexOf("Code") + 6
        Kod = Mid(Yazi, Konum + 1, 3)
        Return Kod
    End Function

    ''' <summary>
    ''' Replaces Turkish letters with ASCII look-alikes, for example "Çiğdem Işık" becomes "Cigdem
    ''' Isik". Callers apply it only in NORMAL SMS mode, index 0, in both the preview and the send.
    ''' </summary>
    Function TRKarakterTemizle(ByVal GelenStr As String) As String
        Dim Temp As String

        Temp = Replace(GelenStr, "İ", "I")
        Temp = Replace(Temp, "Ö", "O")
        Temp = Replace(Temp, "ö", "o")
        Temp = Replace(Temp, "ı", "i")
        Temp = Replace(Temp, "Ğ", "G")
        Temp = Replace(Temp, "ğ", "g")
        Temp = Replace(Temp, "Ş", "S")
        Temp = Replace(Temp, "ş", "s")
        Temp = Replace(Temp, "Ç", "C")
        Temp = Replace(Temp, "ç", "c")
        Temp = Replace(Temp, "Ü", "U")
        Temp = Replace(Temp, "ü", "u")

        TRKarakterTemizle = Temp
    End Function

    ''' <summary>
    ''' Rewrites &amp;, &lt; and &gt; as pipe-delimited tokens and turns double quotes into single
    ''' quotes. The quote replacement stops message text from closing the JSON string it is placed
    ''' in by Mesaj_Gonder. The preview skips this step, so it shows these characters as typed.
    ''' </summary>
    Function OzelKarakterTemizle(ByVal Gelen As String) As String
        Dim Deger As String
        Deger = Replace(Gelen, "&", "|31|")
        Deger = Replace(Deger, "<", "|42|")
        Deger = Replace(Deger, ">", "|44|")
        Deger = Replace(Deger, """", "'")
        OzelKarakterTemizle = Deger
    End Function

    ''' <summary>
    ''' Counts TURKCE SMS length, where the listed symbols and the Turkish letters ç ş ğ ı Ş İ Ğ
    ''' cost two units each. It then maps the total onto part limits 160, 306, 459, 612, 765 and
    ''' 918. The return value is always 1, and callers ignore it.
    ''' </summary>
    Function hesaplaTR()
        Dim sonuc As Integer
        Dim karakter As Char
        ' The count starts at 6 rather than 0, so an empty box shows "6/160". Because of this the
        ' sonuc > 0 test below always holds.
        sonuc = 6
        ' Trim drops leading and trailing spaces, so they never count.
        For Each karakter In Trim(TextBox1.Text)
            ' Example: "Şeker" gives 6 + 2 + 1 + 1 + 1 + 1 = 12, which shows "12/160" with 148
            ' characters left and sets KacMesaj = 1.
            If karakter = "€" Or karakter = "{" Or karakter = "}" Or karakter = "[" Or karakter = "~" Or karakter = "]" Or karakter = "^" Or karakter = "|" Or karakter = "ç" Or karakter = "ş" Or karakter = "ğ" Or karakter = "ı" Or karakter = "Ş" Or karakter = "İ" Or karakter = "Ğ" Then
                sonuc = sonuc + 2
            Else
                sonuc = sonuc + 1
            End If
        Next

        If sonuc > 0 And sonuc < 161 Then
            Label4.Text = sonuc & "/160"
            Label5.Text = "1 Mesaj icin " & 160 - sonuc & " karakter daha yazabilirsiniz."
            KacMesaj = 1
            hesaplaTR = 1
            Exit Function
        End If


        If sonuc > 160 And sonuc < 307 Then
            Label4.Text = sonuc & "/306"
            Label5.Text = "2 Mesaj icin " & 306 - sonuc & " karakter daha yazabilirsiniz."
            KacMesaj = 2
            hesaplaTR = 1
            Exit Function
        End If


        If sonuc > 306 And sonuc < 460 Then
            Label4.Text = sonuc & "/459"
            Label5.Text = "3 Mesaj icin " & 459 - sonuc & " karakter daha yazabilirsiniz."
            KacMesaj = 3
            hesaplaTR = 1
            Exit Function
        End If


        If sonuc > 459 And sonuc < 613 Then
            Label4.Text = sonuc & "/612"
            Label5.Text = "4 Mesaj icin " & 612 - sonuc & " karakter daha yazabilirsiniz."
            KacMesaj = 4
            hesaplaTR = 1
            Exit Function
        End If


        If sonuc > 612 And sonuc < 766 Then
            Label4.Text = sonuc & "/765"
            Label5.Text = "5 Mesaj icin " & 765 - sonuc & " karakter daha yazabilirsiniz."
            KacMesaj = 5
            hesaplaTR = 1
            Exit Function
        End If


        ' This branch has no Exit Function but falls through to the same return. Above 918, which
        ' two-unit characters can reach within the 918-character MaxLength, the next branch
        ' continues the 153-unit part steps.
        If sonuc > 765 And sonuc < 919 Then
            Label4.Text = sonuc & "/918"
            Label5.Text = "6 Mesaj icin " & 918 - sonuc & " karakter daha yazabilirsiniz."
            KacMesaj = 6
        End If

        If sonuc > 918 Then
            KacMesaj = CInt(Math.Ceiling(sonuc / 153))
            Label4.Text = sonuc & "/" & KacMesaj * 153
            Label5.Text = KacMesaj & " Mesaj icin " & KacMesaj * 153 - sonuc & " karakter daha yazabilirsiniz."
        End If


        hesaplaTR = 1
    End Function


    ''' <summary>
    ''' Counts NORMAL SMS length. The logic is the same as hesaplaTR, except only € { } [ ~ ] ^ |
    ''' cost two units, since Turkish letters are stripped by TRKarakterTemizle before sending.
    ''' Example: "Merhaba [AdSoyad]" has 17 characters, two of them brackets, giving 6 + 15 + 4 =
    ''' 25, which shows "25/160". The count runs on the template, before the name is substituted, so
    ''' the real size per recipient can differ.
    ''' </summary>
    Function HesaplaGenel()
        Dim sonuc As Integer
        Dim karakter As Char
        sonuc = 6
        For Each karakter In Trim(TextBox1.Text)
            If karakter = "€" Or karakter = "{" Or karakter = "}" Or karakter = "[" Or karakter = "~" Or karakter = "]" Or karakter = "^" Or karakter = "|" Then
                sonuc = sonuc + 2
            Else
                sonuc = sonuc + 1
            End If
        Next

        If sonuc > 0 And sonuc < 161 Then
            Label4.Text = sonuc & "/160"
            Label5.Text = "1 Mesaj icin " & 160 - sonuc & " karakter daha yazabilirsiniz."
            KacMesaj = 1
            HesaplaGenel = 1
            Exit Function
        End If


        If sonuc > 160 And sonuc < 307 Then
            Label4.Text = sonuc & "/306"
            Label5.Text = "2 Mesaj icin " & 306 - sonuc & " karakter daha yazabilirsiniz."
            KacMesaj = 2
            HesaplaGenel = 1
            Exit Function
        End If


        If sonuc > 306 And sonuc < 460 Then
            Label4.Text = sonuc & "/459"
            Label5.Text = "3 Mesaj icin " & 459 - sonuc & " karakter daha yazabilirsiniz."
            KacMesaj = 3
            HesaplaGenel = 1
            Exit Function
        End If


        If sonuc > 459 And sonuc < 613 Then
            Label4.Text = sonuc & "/612"
            Label5.Text = "4 Mesaj icin " & 612 - sonuc & " karakter daha yazabilirsiniz."
            KacMesaj = 4
            HesaplaGenel = 1
            Exit Function
        End If


        If sonuc > 612 And sonuc < 766 Then
            Label4.Text = sonuc & "/765"
            Label5.Text = "5 Mesaj icin " & 765 - sonuc & " karakter daha yazabilirsiniz."
            KacMesaj = 5
            HesaplaGenel = 1
            Exit Function
        End If


        If sonuc > 765 And sonuc < 919 Then
            Label4.Text = sonuc & "/918"
            Label5.Text = "6 Mesaj icin " & 918 - sonuc & " karakter daha yazabilirsiniz."
            KacMesaj = 6
        End If

        If sonuc > 918 Then
            KacMesaj = CInt(Math.Ceiling(sonuc / 153))
            Label4.Text = sonuc & "/" & KacMesaj * 153
            Label5.Text = KacMesaj & " Mesaj icin " & KacMesaj * 153 - sonuc & " karakter daha yazabilirsiniz."
        End If


        HesaplaGenel = 1
    End Function

    ''' <summary>
    ''' Loads the credentials and sender names that the hidden credentials grid and the sender combo
    ''' bind to. Button5 later reads both controls.
    ''' </summary>
    Private Sub Form28_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Kullanici_bilgileriTableAdapter.Fill(SmsdataDataSet.kullanici_bilgileri)
        Gonderen_adlariTableAdapter.Fill(SmsdataDataSet.gonderen_adlari)
        If Gonderen_adlariComboBox.Items.Count > 0 Then Gonderen_adlariComboBox.SelectedIndex = 0

        ' Sorts the recipient grid by column 1, the name column.
        Me.DataGridView1.Sort(Me.DataGridView1.Columns(1), System.ComponentModel.ListSortDirection.Ascending)

        ' Label13 starts at the grid's row count. After this, the click and select handlers keep
        ' it in step with the checkbox column.
        Label13.Text = DataGridView1.Rows.Count
        ' Setting SelectedIndex raises SMSTuru_SelectedIndexChanged. Clearing the text and the
        ' explicit HesaplaGenel call then leave the counters at "6/160".
        SMSTuru.SelectedIndex = 0
        TextBox1.Text = ""
        HesaplaGenel()
        ExcelBekle.Visible = False
    End Sub

    ''' <summary>
    ''' Toggles the checkbox of the current row, recolours its four cells and moves Label13 by one.
    ''' The grid is read-only, so this handler is the only way a single row's check changes. It acts
    ''' on CurrentRow, not e.RowIndex.
    ''' </summary>
    Private Sub DataGridView1_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView1.CellContentClick
        If e.RowIndex < 0 Then Exit Sub


        Dim i As Integer


        ' A never-set cell holds Nothing, which compares as not True, so the first click checks
        ' the row.
        If DataGridView1.CurrentRow.Cells(0).Value = True Then ' eger secili ise
            DataGridView1.CurrentRow.Cells(0).Value = False
            DataGridView1.CurrentRow.Cells(0).Style.BackColor = Color.Empty
            DataGridView1.CurrentRow.Cells(1).Style.BackColor = Color.Empty
            DataGridView1.CurrentRow.Cells(2).Style.BackColor = Color.Empty
            DataGridView1.CurrentRow.Cells(3).Style.BackColor = Color.Empty

            ' Int of the label text recovers the count. Label13 is the only store of the running
            ' total.
            i = Int(Label13.Text)
            i = i - 1
            Label13.Text = i

        Else
            DataGridView1.CurrentRow.Cells(0).Value = True
            DataGridView1.CurrentRow.Cells(0).Style.BackColor = SecAnaRenk
            DataGridView1.CurrentRow.Cells(1).Style.BackColor = SecAltRenk
            DataGridView1.CurrentRow.Cells(2).Style.BackColor = SecAltRenk
            DataGridView1.CurrentRow.Cells(3).Style.BackColor = SecAltRenk

            i = Int(Label13.Text)
            i = i + 1
            Label13.Text = i

        End If

    End Sub

    ''' <summary>
    ''' Clearing the selection on every change hides the grid's own highlight, so the checked-row
    ''' colours are the only visible marker.
    ''' </summary>
    Private Sub DataGridView1_SelectionChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles DataGridView1.SelectionChanged
        DataGridView1.ClearSelection()
    End Sub

    ''' <summary>
    ''' Checks every row and sets Label13 to the full row count in one step instead of counting.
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
            Next i

            Label13.Text = DataGridView1.Rows.Count
        End If



    End Sub

    ''' <summary>
    ''' Unchecks every row and resets Label13 to "0", which the preview and send guards test for.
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
            Next i

            Label13.Text = "0"
        End If

    End Sub

    ''' <summary>
    ''' Picks the counter by mode: index 0 is NORMAL SMS, anything else is TURKCE SMS.
    ''' </summary>
    Private Sub TextBox1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox1.TextChanged
        If SMSTuru.SelectedIndex = 0 Then
            HesaplaGenel()
        Else
            hesaplaTR()
        End If

    End Sub

    ''' <summary>
    ''' Switching modes recounts the existing text, because the two-unit character sets differ.
    ''' </summary>
    Private Sub SMSTuru_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SMSTuru.SelectedIndexChanged
        If SMSTuru.SelectedIndex = 0 Then
            HesaplaGenel()
        Else
            hesaplaTR()
        End If

    End Sub

    ''' <summary>
    ''' Appends the placeholder that Button4 and Button5 replace with each recipient's trimmed name.
    ''' Focus raises GotFocus, which moves the caret to the end.
    ''' </summary>
    Private Sub Button6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button6.Click
        TextBox1.Text = TextBox1.Text & "[AdSoyad] "
        TextBox1.Focus()
    End Sub

    Private Sub TextBox1_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox1.GotFocus
        ' A SelectionStart past the text length is clamped, so the caret lands after the last
        ' character.
        TextBox1.SelectionStart = TextBox1.Text.Length + 1
    End Sub

    ''' <summary>
    ''' Sets Form23's Label1 to "3" and then opens Form23 modally.
    ''' </summary>
    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click

        Form23.Label1.Text = "3"
        Form23.ShowDialog()
    End Sub

    ''' <summary>
    ''' Builds the preview rows in Form24 with the same per-row logic as Button5, minus
    ''' OzelKarakterTemizle, and nothing is sent. The checks rely on Label13, not on the checkbox
    ''' cells.
    ''' </summary>
    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        Dim i As Integer
        Dim Mesaj, Ad_Soyad, Numara As String

        If Len(Trim(TextBox1.Text)) = 0 Then
            MsgBox("          Mesaj Metni Bos. Lutfen Bir Mesaj Yaziniz.", MsgBoxStyle.OkOnly, "Mesaj Yok")
            Exit Sub
        End If


        If Label13.Text = "0" Then
            MsgBox("          Mesaj Gondermek Icin Hicbir Kisiyi Secmemissiniz. Lutfen Oncelikle Yandaki Listeden Mesaj Gondermek Istediginiz Kisileri Seciniz.", MsgBoxStyle.OkOnly, "Kisiler Secilmemis")
            Exit Sub
        End If

        ' Refresh paints the wait label at once, because the loop below runs on the UI thread and
        ' would block the paint.
        ExcelBekle.Visible = True
        ExcelBekle.Refresh()

        ' Clearing first stops a previous preview's rows from mixing with this one.
        Form24.DataGridView1.Rows.Clear()

        For i = 0 To DataGridView1.Rows.Count - 1
            If DataGridView1.Rows(i).Cells(0).Value = True Then 'eger bu satir secilmisse
                Numara = Trim(DataGridView1.Rows(i).Cells(2).Value) 'seciligi kisinin numarasini almak icin
                Ad_Soyad = Trim(DataGridView1.Rows(i).Cells(1).Value) 'seciligi kisinin ismini almak icin

                Mesaj = Replace(Trim(TextBox1.Text), "[AdSoyad]", Ad_Soyad)
                If SMSTuru.SelectedIndex = 0 Then
                    Mesaj = TRKarakterTemizle(Mesaj)
                End If

                'mesajlarin bu gruba giden ogelerini goruntulemesi icin kullanilan print raporu veri set  tablosu
                Form24.DataGridView1.Rows.Add(Numara, Mesaj)

            End If

        Next i

        ExcelBekle.Visible = False
        Form24.ShowDialog()
    End Sub

    ''' <summary>
    ''' Runs the whole send. The order is input checks, a network check, a credential check through
    ''' GetCredit, user confirmation, collecting the texts, one Mesaj_Gonder call, and a history row
    ''' on success. Every exit path hides ExcelBekle again.
    ''' </summary>
    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        Dim i, adet As Integer
        Dim Mesaj, Ad_Soyad, Numara, durum As String

        ExcelBekle.Visible = True
        ExcelBekle.Refresh()


        If Len(Trim(TextBox1.Text)) = 0 Then
            MsgBox("          Mesaj Metni Bos. Lutfen Bir Mesaj Yaziniz.", MsgBoxStyle.OkOnly, "Mesaj Yok")
            ExcelBekle.Visible = False
            Exit Sub
        End If


        If Label13.Text = "0" Then
            MsgBox("          Mesaj Gondermek Icin Hicbir Kisiyi Secmemissiniz. Lutfen Oncelikle Yandaki Listeden Mesaj Gondermek Istediginiz Kisileri Seciniz.", MsgBoxStyle.OkOnly, "Kisiler Secilmemis")
            ExcelBekle.Visible = False
            Exit Sub
        End If

        ' Credentials come from row 0 of the hidden grid, so an empty table stops here rather than
        ' failing on Rows(0) below.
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

        Kullanici_Adi = Trim(Kullanici_bilgileriDataGridView.Rows(0).Cells(0).Value)
        Sifresi = Trim(Kullanici_bilgileriDataGridView.Rows(0).Cells(1).Value)
        Gonderen_Adi = Trim(Gonderen_adlariComboBox.Text)

        Dim prob, cevap As String
        Dim objHTTP  ' MSXML.XMLHTTP


        objHTTP = CreateObject("MSXML2.ServerXMLHTTP")
        ' The credit call only confirms that the credentials work. Only the returned Code is read,
        ' not the balance.
        Try
            objHTTP.Open("POST", "https://api2.ekomesaj.com/json/syncreply/GetCredit", False)
            objHTTP.setRequestHeader("Content-Type", "application/json")

            ''''' KREDI KONTROL KISMI BASLIYOR---------------------------------------------------------------------------

            objHTTP.send("{""Credential"":{""Username"":""" & JsonMetin(Kullanici_Adi) & """,""Password"":""" & JsonMetin(Sifresi) & """,""ResellerID"":2}}")
            prob = objHTTP.ResponseText
        Catch ex As Exception
            MsgBox("          Gecici Olarak Bir Sorun Olustu. Lutfen Daha Sonra Tekrar Deneyin.", MsgBoxStyle.OkOnly, "Hata Olustu")
            ExcelBekle.Visible = False
            Exit Sub
        End Try
        cevap = Kod_Bul(prob)

        ' 401 means the stored credentials were rejected. Any other non-200 code gets a generic
        ' retry message.
        If cevap <> "200" Then
            If cevap = "401" Then
                MsgBox("          Programa Tanitmis Oldugunuz Uyelik Bilgileriniz Hatalidir. Lutfen Programin Ana Sayfasindaki (Kullanici Servis Bilgileri) Bolumunden Sms Uyelik Bilgilerinizi Duzeltiniz.", MsgBoxStyle.OkOnly, "Hatali Uyelik Bilgisi")
                ExcelBekle.Visible = False
                Exit Sub
            Else
                MsgBox("          Gecici Olarak Bir Sorun Olustu. Lutfen Daha Sonra Tekrar Deneyin.", MsgBoxStyle.OkOnly, "Hata Olustu")
                ExcelBekle.Visible = False
                Exit Sub
            End If
        End If

        ''''' KREDI KONTROL KISMI BITIYOR---------------------------------------------------------------------------


        Dim Mesajx As String
        ' The total is the recipient count times KacMesaj. For example, 25 recipients at 2 parts
        ' gives 50. KacMesaj comes from the template, which is why the text warns that name
        ' lengths can change the real number.
        Mesajx = "- HER BIR MESAJIN BOYUTU : " & KacMesaj & " SMS" & vbCr & "- GONDERILECEK KISI SAYISI : " & Label13.Text & vbCr & "- TOPLAM KONTOR SAYISI : " & Val(Label13.Text) * KacMesaj & vbCr & "- GONDEREN ADINIZ : " & Gonderen_adlariComboBox.Text & vbCr & vbCr & vbCr & "          Yukarida Verilen Bilgiler Dahilinde Mesajlariniz Gonderilecektir. (Mesajlarinizin icinde Ad Soyad ozellestirmeleri kullandiysaniz, gonderilecek kisinin ad ve soyadinin uzun veya kisa olmasina bagli olarak bazi mesajlarinizin boyutu degisebilir ve buna bagli olarak hesabinizdan kesilecek kontor sayisi kucuk degisiklikler gosterebilir)." & vbCr & vbCr & "          Devam Edip Mesajlarin Gonderilmesi Islemini Onayliyor Musunuz?"

        If MsgBox(Mesajx, MsgBoxStyle.YesNo, "GONDERIM ONAYI ALMA!") = MsgBoxResult.No Then
            ExcelBekle.Visible = False
            Exit Sub
        End If

        ' adet doubles as the next free index in Numaralar and Mesajlar, so checked rows are
        ' packed from 0 in grid order.
        adet = 0 ' yazilacak sms sayisi
        For i = 0 To DataGridView1.Rows.Count - 1
            If DataGridView1.Rows(i).Cells(0).Value = True Then 'eger bu satir secilmisse
                Numara = Trim(DataGridView1.Rows(i).Cells(2).Value) 'seciligi kisinin numarasini almak icin
                Ad_Soyad = Trim(DataGridView1.Rows(i).Cells(1).Value) 'seciligi kisinin ismini almak icin

                Mesaj = Replace(Trim(TextBox1.Text), "[AdSoyad]", Ad_Soyad)
                If SMSTuru.SelectedIndex = 0 Then
                    Mesaj = TRKarakterTemizle(Mesaj)
                End If
                ' TRKarakterTemizle, when applied, runs before OzelKarakterTemizle, so the JSON
                ' escaping is the last change made to the text.
                Mesaj = OzelKarakterTemizle(Mesaj)

                Numaralar(adet) = Numara
                Mesajlar(adet) = Mesaj

                adet = adet + 1

            End If
        Next i

        ' Mesaj_Gonder sends only the first Mesaj_Adeti entries. Entries left from an earlier,
        ' longer send stay in the arrays but are ignored.
        Mesaj_Adeti = adet

        durum = Mesaj_Gonder() 'mesajlari gonder


        ' 400 and 402 get specific messages, and any other non-200 code falls to the general error
        ' below. Only 200 reaches the history insert.
        If durum = "400" Then
            MsgBox("          Mesajlariniz Gonderilmeye Calisilirken Hata Olustu. 'Gonderen Adi' Bilginizin Dogru Oldugundan Emin Olun.  Lutfen Programin Ana Sayfasindaki (Kullanici Servis Bilgileri) Bolumunden Sms Uyelik Bilgilerinizi Kontrol Ediniz.", MsgBoxStyle.OkOnly, "Mesaj Gonderilemedi")
            ExcelBekle.Visible = False
            Exit Sub
        End If


        If durum = "402" Then
            MsgBox("          Krediniz Mesajlarinizi Gondermek Icin Yeterli Degildir. Lutfen Kredi Yukleyin veya Daha Az Kisiye Mesaj Gondermeyi Deneyin.", MsgBoxStyle.OkOnly, "Yetersiz Kredi")
            ExcelBekle.Visible = False
            Exit Sub
        End If


        If durum <> "200" Then
            MsgBox("          Mesajlariniz Gonderilmeye Calisilirken Bir Hata Olustu. Lutfen Mesajlarinizi Kontrol Ediniz. Mesajlarinizin Icinde Yazi Karakterleri Disinda Farkli Karakterler Varsa Siliniz. Daha Sonra Tekrar Deneyiniz.", MsgBoxStyle.OkOnly, "Mesaj Gonderilemedi")
            ExcelBekle.Visible = False
            Exit Sub
        End If

        If durum = "200" Then

            Dim el As String
            Dim saat, dakika As String

            ' The history key joins the raw date and time parts without padding, so its length
            ' varies from call to call.
            el = Now.Year & Now.Month & Now.Day & Now.Hour & Now.Minute & Now.Second & Now.Millisecond


            ' The history count is taken from Label13, not from the number of texts just sent.
            adet = Label13.Text


            saat = Now.Hour
            ' Pads to two digits, so 9 becomes "09" and the stored time reads like "09:05".
            If Len(Trim(saat)) = 1 Then saat = "0" & saat
            dakika = Now.Minute
            If Len(Trim(dakika)) = 1 Then dakika = "0" & dakika

            ' The typed TableAdapter's Insert writes the row straight to the database. The fields
            ' are the key, the date, the HH:mm time, a fixed source label, the gateway's Mesaj_ID
            ' and the recipient count.
            Gonderim_gecmisiTableAdapter.Insert(Trim(el), Today.Date, saat & ":" & dakika, "Diger Kisiler Cebine", Mesaj_ID, adet)
            MsgBox("BASARILI : MESAJ(LAR)INIZ BASARIYLA GONDERILDI!" & vbCr & vbCr & "          SMS SORGULAMA NO : " & Mesaj_ID & vbCr & vbCr & "(Mesaj gonderim detaylariniz, gonderim gecmisinize kaydedildi. Ana Sayfadaki (Gonderim Gecmisi ve Sorgulama) bolumunden mesajlarinizin gonderilim detaylarini inceleyebilirsiniz.)", MsgBoxStyle.OkOnly, "GONDERIM BASARILI")
            ExcelBekle.Visible = False
            Exit Sub
        End If

    End Sub

End Class
