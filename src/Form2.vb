Public Class Form2

    ''' <summary>
    ''' Institution id read from the first yoklama_bilgi row in Form2_Shown, and set again when
    ''' Button3 saves a verified institution. Button11 uses it as the logo's file name.
    ''' </summary>
    Private kurumidd As String
    ''' <summary>
    ''' Endpoint that Button11 sends the logo file to through My.Computer.Network.UploadFile.
    ''' </summary>
    Dim Hedef_Yolu As String = "https://online-yoklama.evrivex.example/yukle_logo.php"


    ''' <summary>
    ''' Blocks the caller but keeps pumping the message queue. It marks the browser Tag as loading,
    ''' spins on Application.DoEvents until WebBrowser1_DocumentCompleted swaps the Tag, then clears
    ''' the Tag. Call it right after Navigate; if no DocumentCompleted arrives, the loop does not
    ''' end. Because DoEvents runs other events, the user can click other buttons while it waits.
    ''' The return value is always 1.
    ''' </summary>
    Public Function BEKLE()
        WebBrowser1.Tag = "Loading"
        Do
            Application.DoEvents()
        Loop Until WebBrowser1.Tag Is "Loaded"
        WebBrowser1.Tag = ""
        Return 1
    End Function

    ''' <summary>
    ''' Ends the wait in BEKLE. The first completed document is enough to release it.
    ''' </summary>
    Private Sub WebBrowser1_DocumentCompleted(ByVal sender As System.Object, ByVal e As System.Windows.Forms.WebBrowserDocumentCompletedEventArgs) Handles WebBrowser1.DocumentCompleted
        WebBrowser1.Tag = "Loaded"
        Application.DoEvents()
    End Sub

    ''' <summary>
    ''' Returns the three characters that start six positions after the first "Code" in the
    ''' response. For a body holding "Code":200, the match sits at index i, i+4 is the closing
    ''' quote, i+5 the colon, so i+6 to i+8 gives "200". If "Code" is absent, IndexOf returns -1 and
    ''' the read starts at index 5. A text too short for the span gives fewer characters. Button1
    ''' compares the result as a string with "200" and "401".
    ''' </summary>
    Public Function Kod_Al(ByVal Yazi As String)

        Dim kod As Integer
        Dim Kodd As String

        kod = Yazi.IndexOf("Code") + 6
        Kodd = Mid(Yazi, kod + 1, 3)

        Return Kodd

    End Function


    Private Function JsonMetni(ByVal Deger As String) As String
        Dim sb As New System.Text.StringBuilder()
        For Each c As Char In Deger
            Select Case c
                Case """"c
                    sb.Append("\""")
                Case "\"c
                    sb.Append("\\")
                Case Else
                    If AscW(c) < 32 Then
                        sb.Append("\u" & AscW(c).ToString("x4"))
                    Else
                        sb.Append(c)
                    End If
            End Select
        Next
        Return sb.ToString()
    End Function

    ''' <summary>
    ''' Counts occurrences of SenderName using a case-insensitive InStr. Each search restarts one
    ''' character past the previous hit, until InStr returns 0. Example: hits at 40 and 95, then 0,
    ''' give a result of 2. Button1 uses this count as the number of names to cut out of the
    ''' response.
    ''' </summary>
    Public Function Gonderen_Adi_Say(ByVal Okunacak As String)
        Dim Gonderen_adi_sayisi As Long
        Dim BulunursaDegeri As Long
        Dim Onceki_bulunan As Long = 0

        Do
            BulunursaDegeri = InStr(Onceki_bulunan + 1, Okunacak, "SenderName", CompareMethod.Text)
            If BulunursaDegeri <> 0 Then Gonderen_adi_sayisi += 1
            Onceki_bulunan = BulunursaDegeri
        Loop Until BulunursaDegeri = 0

        Return Gonderen_adi_sayisi

    End Function

    Private Sub Form2_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Both fills replace the table contents because ClearBeforeFill is on. They feed the
        ' hidden bound grids that the rest of this method reads from.
        Gonderen_adlariTableAdapter.Fill(SmsdataDataSet.gonderen_adlari)
        Kullanici_bilgileriTableAdapter.Fill(SmsdataDataSet.kullanici_bilgileri)

        ' The first row of kullanici_bilgileri holds all settings. Its grid columns are, in order:
        ' SMS user name, SMS password, customer code, sender name, MEBBIS user name and MEBBIS
        ' password. The table must hold at least one row, since Rows(0) throws on an empty grid.
        ' The value "ilk_giris" marks a field never filled and is shown as an empty box.
        If Kullanici_bilgileriDataGridView.Rows(0).Cells(0).Value = "ilk_giris" Then
            TextBox1.Text = ""
        Else
            TextBox1.Text = Kullanici_bilgileriDataGridView.Rows(0).Cells(0).Value
        End If

        If Kullanici_bilgileriDataGridView.Rows(0).Cells(1).Value = "ilk_giris" Then
            TextBox2.Text = ""
        Else
            TextBox2.Text = Kullanici_bilgileriDataGridView.Rows(0).Cells(1).Value
        End If

        If Kullanici_bilgileriDataGridView.Rows(0).Cells(2).Value = "ilk_giris" Then
            TextBox4.Text = ""
        Else
            TextBox4.Text = Kullanici_bilgileriDataGridView.Rows(0).Cells(2).Value
        End If


        ' Cell 3, the stored sender name, is skipped. Sender names come from the gonderen_adlari
        ' table below instead.
        If Kullanici_bilgileriDataGridView.Rows(0).Cells(4).Value = "ilk_giris" Then
            TextBox5.Text = ""
        Else
            TextBox5.Text = Kullanici_bilgileriDataGridView.Rows(0).Cells(4).Value
        End If

        If Kullanici_bilgileriDataGridView.Rows(0).Cells(5).Value = "ilk_giris" Then
            TextBox6.Text = ""
        Else
            TextBox6.Text = Kullanici_bilgileriDataGridView.Rows(0).Cells(5).Value
        End If

        ' Copies the saved sender names, trimmed, into the editable grid that Button1 refills and
        ' Button2 saves from.
        DataGridView1.Rows.Clear()
        If Gonderen_adlariDataGridView.Rows.Count > 0 Then
            For k = 0 To Gonderen_adlariDataGridView.Rows.Count - 1
                DataGridView1.Rows.Add(Trim(Gonderen_adlariDataGridView.Rows(k).Cells(0).Value))
            Next

        End If

        ' The institution list stays empty until Button3 downloads it.
        kurumlardgv.Rows.Clear()

    End Sub

    Private Sub Form2_Shown(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Shown


        ' yoklama_bilgi columns are institution id, institution name, user name and password. Its
        ' row 0 must exist for the reads below.
        Me.Yoklama_bilgiTableAdapter.Fill(Me.SmsdataDataSet.yoklama_bilgi)


        TextBox3.Text = ""
        TextBox7.Text = ""
        TextBox9.Text = ""
        Dim k_adi, k_sifre, m_kodu As String

        ' Cell 1 (institution name) goes to TextBox9, cell 2 (user name) to TextBox3 and cell 3
        ' (password) to TextBox7, whatever the local variable names suggest. A value of "-" marks
        ' an unset field and leaves the box empty.
        k_adi = Yoklama_bilgiDataGridView.Rows(0).Cells(1).Value
        k_sifre = Yoklama_bilgiDataGridView.Rows(0).Cells(2).Value
        m_kodu = Yoklama_bilgiDataGridView.Rows(0).Cells(3).Value
        ' Column 0 is the institution id. It is kept in kurumidd for naming the uploaded logo.
        kurumidd = Yoklama_bilgiDataGridView.Rows(0).Cells(0).Value

        If k_adi <> "-" Then
            TextBox9.Text = k_adi
        End If

        If k_sifre <> "-" Then
            TextBox3.Text = k_sifre
        End If

        If m_kodu <> "-" Then
            TextBox7.Text = m_kodu
        End If

        ' The designer leaves the wait label visible, so it covers the form until loading finishes
        ' here.
        ExcelBekle.Visible = False


    End Sub


    ''' <summary>
    ''' Each GotFocus/LostFocus pair below highlights its box and shows the two arrow labels beside
    ''' it. LostFocus restores white and hides the labels again. TextBox3 and TextBox7 have no such
    ''' handlers.
    ''' </summary>
    Private Sub TextBox1_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox1.GotFocus
        TextBox1.BackColor = Color.PaleGoldenrod
        Label4.Visible = True
        Label14.Visible = True
    End Sub

    Private Sub TextBox1_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox1.LostFocus
        TextBox1.BackColor = Color.White
        Label4.Visible = False
        Label14.Visible = False
    End Sub

    Private Sub TextBox2_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox2.GotFocus
        TextBox2.BackColor = Color.PaleGoldenrod
        Label5.Visible = True
        Label6.Visible = True
    End Sub

    Private Sub TextBox2_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox2.LostFocus
        TextBox2.BackColor = Color.White
        Label5.Visible = False
        Label6.Visible = False
    End Sub

    Private Sub TextBox4_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox4.GotFocus
        TextBox4.BackColor = Color.PaleGoldenrod
        Label9.Visible = True
        Label10.Visible = True
    End Sub

    Private Sub TextBox4_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox4.LostFocus
        TextBox4.BackColor = Color.White
        Label9.Visible = False
        Label10.Visible = False
    End Sub

    Private Sub TextBox5_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox5.GotFocus
        TextBox5.BackColor = Color.PaleGoldenrod
        Label22.Visible = True
        Label23.Visible = True
    End Sub

    Private Sub TextBox5_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox5.LostFocus
        TextBox5.BackColor = Color.White
        Label22.Visible = False
        Label23.Visible = False
    End Sub

    Private Sub TextBox6_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox6.GotFocus
        TextBox6.BackColor = Color.PaleGoldenrod
        Label20.Visible = True
        Label21.Visible = True
    End Sub

    Private Sub TextBox6_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox6.LostFocus
        TextBox6.BackColor = Color.White
        Label20.Visible = False
        Label21.Visible = False
    End Sub

    Private Sub TextBox9_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox9.GotFocus
        TextBox9.BackColor = Color.PaleGoldenrod
        Label31.Visible = True
        Label32.Visible = True
    End Sub

    Private Sub TextBox9_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox9.LostFocus
        TextBox9.BackColor = Color.White
        Label31.Visible = False
        Label32.Visible = False
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click

        ' Both SMS credentials must be non-blank after trimming before any request is made.
        If Trim(TextBox1.Text) = "" Then
            MsgBox("          Kullanici Adi Bilgisi Bos Birakilamaz. Lutfen Kullanici Adinizi Giriniz.", MsgBoxStyle.OkOnly, "Kullanici Adi Girilmemis")
            TextBox1.Focus()
            Exit Sub
        End If

        If Trim(TextBox2.Text) = "" Then
            MsgBox("          Sifre Bilgisi Bos Birakilamaz. Lutfen Sifrenizi Giriniz.", MsgBoxStyle.OkOnly, "Sifre Girilmemis")
            TextBox2.Focus()
            Exit Sub
        End If

        ' IsAvailable only reports whether a network connection exists, not whether the provider
        ' answers. A provider that does not answer shows up later as a short or non-200 reply.
        If My.Computer.Network.IsAvailable = False Then
            MsgBox("          Bilgisayarinizda Internet Baglantisi Yok. Bu Sebeple Girdiginiz Bilgilerin Dogrulugu Kontrol Edilemiyor.", MsgBoxStyle.OkOnly, "Internet Baglantisi Yok")
            Exit Sub
        End If

        ' Refresh paints the label immediately, because the synchronous request below blocks the
        ' UI thread until the reply arrives.
        ExcelBekle.Visible = True
        ExcelBekle.Refresh()

        Dim HTTP As String
        Dim ilkpozisyon, sonpozisyon As Integer
        Dim bDateSerial As Integer

        Dim y As Object
        ' The object is late-bound. Open with False as the third argument makes the request
        ' synchronous, so send returns only after the full reply is in ResponseText.
        y = CreateObject("MSXML2.ServerXMLHTTP")

        y.Open("POST", "https://api2.ekomesaj.com/json/syncreply/GetSenders", False)
        y.setRequestHeader("Content-Type", "application/json")
        ' Builds the body {"Credential":{"Username":"...","Password":"...","ResellerID":2}} by
        ' hand. The trimmed user name and password pass through JsonMetni, so quotes or
        ' backslashes in them cannot end the string early.
        ' A provider that cannot be reached throws here; it is then treated as an empty reply.
        Try
            y.send("{" & Chr(34) & "Credential" & Chr(34) & ":{" & Chr(34) & "Username" & Chr(34) & ":" & Chr(34) & JsonMetni(Trim(TextBox1.Text)) & Chr(34) & "," & Chr(34) & "Password" & Chr(34) & ":" & Chr(34) & JsonMetni(Trim(TextBox2.Text)) & Chr(34) & "," & Chr(34) & "ResellerID" & Chr(34) & ":2}}")
            HTTP = y.ResponseText
        Catch ex As Exception
            HTTP = ""
        End Try

        ' A reply under three characters cannot hold a status code, so it is reported as the
        ' provider not answering.
        If HTTP.Length < 3 Then

            MsgBox("          Sms Servis Saglayiciniz Su An Cevap Veremiyor, Lutfen Tekrar Deneyin.", MsgBoxStyle.OkOnly, "UYARI")
            ExcelBekle.Visible = False
            Exit Sub

        End If

        ' Kod_Al reads the status: 200 fills the grid, 401 means wrong credentials, and anything
        ' else is a generic failure. Each branch hides the wait label before its message.
        If Kod_Al(HTTP) = "200" Then ' KODU KONTROL ET.

            ' The fetched names replace whatever was in the grid. Nothing is written to the
            ' database until Button2 is pressed.
            DataGridView1.Rows.Clear()

            ilkpozisyon = 0
            For bDateSerial = 1 To Gonderen_Adi_Say(HTTP)
                ' Each pass searches from just past the previous value. The offset 13 is the
                ' length of SenderName (10) plus the three characters ":" before the value. So for
                ' "SenderName":"OKUL" found at p, the value starts at p+13 and runs to the next
                ' double quote, giving OKUL.
                ilkpozisyon = HTTP.IndexOf("SenderName", ilkpozisyon) + 13
                sonpozisyon = HTTP.IndexOf(Chr(34), ilkpozisyon)
                DataGridView1.Rows.Add(HTTP.Substring(ilkpozisyon, sonpozisyon - ilkpozisyon))
            Next
            ExcelBekle.Visible = False
            MsgBox("          Bilgileriniz Basariyla Dogrulandi ve Gonderen Ad(lar)iniz Basariyla Getirildi. Asagidaki KAYDET Butonuna Basarak Bilgileri Programa Kaydedip Sms Gondermeye Baslayabiliriniz.")
        Else
            If Kod_Al(HTTP) = "401" Then
                ExcelBekle.Visible = False
                MsgBox("Kullanici Adi veya Sifrenizi Hatali Girmissiniz.")
                Exit Sub
            Else
                ExcelBekle.Visible = False
                MsgBox("Sistemden Kaynakli Bir Sorun Olustu. Lutfen Daha Sonra Tekrar Deneyiniz.")
                Exit Sub
            End If
        End If


    End Sub


    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click

        ' Saving needs the SMS credentials and at least one non-blank sender name. The grid is
        ' filled by Form2_Load or Button1.
        If Trim(TextBox1.Text) = "" Then
            MsgBox("          Kullanici Adi Bilgisi Bos Birakilamaz. Lutfen Kullanici Adinizi Giriniz.", MsgBoxStyle.OkOnly, "Kullanici Adi Girilmemis")
            TextBox1.Focus()
            Exit Sub
        End If

        If Trim(TextBox2.Text) = "" Then
            MsgBox("          Sifre Bilgisi Bos Birakilamaz. Lutfen Sifrenizi Giriniz.", MsgBoxStyle.OkOnly, "Sifre Girilmemis")
            TextBox2.Focus()
            Exit Sub
        End If

        Dim GonderenAdiSayisi As Integer = 0
        Dim ug As Integer

        ' Only rows whose trimmed text is non-empty count, so a grid of blank rows counts as no
        ' sender names.
        For ug = 0 To DataGridView1.Rows.Count - 1
            Dim kontrol As String = Trim(DataGridView1.Rows(ug).Cells(0).Value)

            If Len(kontrol) > 0 Then GonderenAdiSayisi += 1

        Next ug

        If GonderenAdiSayisi = 0 Then
            MsgBox("          Gonderen Adi Bilgisi Bos Birakilamaz. Lutfen Gonderen Ad(lar)inizi Cekiniz.", MsgBoxStyle.OkOnly, "Gonderen Adi Cekilmemis")
            Exit Sub
        End If


        If MsgBox("          Bilgileriniz Sisteme Kaydedilecektir." & Chr(13) & Chr(13) & "          Devam Edip Kayit Islemini Tamamlamak Istediginizden Emin Misiniz?", MsgBoxStyle.YesNo, "Kayit Onayi") = MsgBoxResult.No Then
            Exit Sub
        End If


        ' The MEBBIS fields share the single settings row, so they are rewritten here too. A blank
        ' field is stored as "ilk_giris", which Form2_Load turns back into an empty box.
        Dim keyad As String

        If Len(Trim(TextBox5.Text)) = 0 Then
            keyad = "ilk_giris"
        Else
            keyad = Trim(TextBox5.Text)
        End If


        Dim keysif As String

        If Len(Trim(TextBox6.Text)) = 0 Then
            keysif = "ilk_giris"
        Else
            keysif = Trim(TextBox6.Text)
        End If


        ' TumunuSil followed by Insert keeps kullanici_bilgileri at exactly one row, the row
        ' Form2_Load reads. Values follow the grid's column order. The sender name field is empty
        ' because the names live in gonderen_adlari.
        Kullanici_bilgileriTableAdapter.TumunuSil()
        Kullanici_bilgileriTableAdapter.Insert(Trim(TextBox1.Text), Trim(TextBox2.Text), Trim(TextBox4.Text), "", keyad, keysif)

        ' Sender names are replaced wholesale. The table is emptied, then each non-blank trimmed
        ' grid value is inserted, so duplicates in the grid are stored as duplicates.
        Gonderen_adlariTableAdapter.TumunuSil()

        Dim i As Integer
        Dim gonderen2 As String

        For i = 0 To DataGridView1.Rows.Count - 1
            gonderen2 = Trim(DataGridView1.Rows(i).Cells(0).Value)
            If Len(gonderen2) > 0 Then
                Gonderen_adlariTableAdapter.Insert(gonderen2)
            End If
        Next

        MsgBox("          Bilgileriniz Programa Basariyla Kaydedildi. Bilgilerinizde Hata Yoksa ve Yeterli Kontorunuz Varsa SMS Gondermeye Baslayabilirsiniz.", MsgBoxStyle.OkOnly, "Kayit Basarili")

    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click

        ' Checks run in this order: network, institution name, user name, password. Each failure
        ' stops before the wait label appears.
        If My.Computer.Network.IsAvailable = False Then
            MsgBox("          Internet Baglantiniz Yok. Bu Sebeple Girdiginiz Bilgilerinin Kontrolu Yapilip Kayit Islemi Yapilamiyor.", MsgBoxStyle.OkOnly, "HATA")
            Exit Sub
        End If

        ' These length checks are not trimmed, so a box holding only spaces passes.
        If Len(TextBox9.Text) = 0 Then
            MsgBox("          Kurum Adi Bilgisini Bos Birakmissiniz.", MsgBoxStyle.OkOnly, "HATA")
            Exit Sub
        End If

        If Len(TextBox3.Text) = 0 Then
            MsgBox("          Kullanici Adi Bilgisini Bos Birakmissiniz.", MsgBoxStyle.OkOnly, "HATA")
            Exit Sub
        End If


        If Len(TextBox7.Text) = 0 Then
            MsgBox("          Kullanici Sifresi Bilgisini Bos Birakmissiniz.", MsgBoxStyle.OkOnly, "HATA")
            Exit Sub

        End If

        ExcelBekle.Visible = True
        ExcelBekle.Refresh()


        kurumlardgv.Rows.Clear()
        Dim adlar_txt, idler_txt As String
        Dim adlar(20000) As String
        Dim kurum_sayisi As Integer
        Dim ek_kursayi As Integer
        Dim idler(20000) As String


        ' Loads the Form1.web1 page into the hidden browser, and BEKLE waits for
        ' DocumentCompleted. The loop below then keeps pumping messages until the element with id
        ' adlar has text, which the page fills after loading. If that element never gets text, the
        ' loop does not end.
        WebBrowser1.Navigate(Form1.web1)
        BEKLE()
        Dim yazilacak As String = ""
        Do
            yazilacak = WebBrowser1.Document.GetElementById("adlar").InnerText
            Application.DoEvents()
        Loop Until Len(yazilacak) > 0

        ' adlar holds institution names and idler their ids, both separated by "|" and in matching
        ' order. The text "HATA OLUSTU" in adlar is the page's error signal.
        adlar_txt = WebBrowser1.Document.GetElementById("adlar").InnerText
        idler_txt = WebBrowser1.Document.GetElementById("idler").InnerText

        If adlar_txt = "HATA OLUSTU" Then
            MsgBox("          Online Yoklama Sisteminden Kurum Isimleri Alinirken Bir Hata Olustu. Lutfen Sayfayi Kapatip Tekrar Deneyiniz. Eger Sorun Devam Ederse Musteri Hizmetlerini Arayiniz.")
            Exit Sub
        End If

        ' Names and ids are paired by index, so adlar "A|B" with idler "7|9" yields rows (7, A)
        ' and (9, B). idler needs at least as many parts as adlar, or the index runs past its end.
        adlar = adlar_txt.Split("|")
        idler = idler_txt.Split("|")

        If adlar.Length > 0 Then
            For ek_kursayi = 0 To adlar.Length - 1
                kurumlardgv.Rows.Add(idler(ek_kursayi), adlar(ek_kursayi))
            Next
        End If

        If kurumlardgv.Rows.Count = 0 Then
            MsgBox("          Hicbir Kurum Adi Bilgisi Alinamamis. Lutfen Cikip Tekrar Girmeyi Deneyin. Sorun Devam Ederse Musteri Hizmetlerimizi Arayiniz.", MsgBoxStyle.OkOnly, "HATA")
            Exit Sub
        End If

        Dim KurumVarmi As Boolean = False
        Dim KurumID As String
        ' The first row whose trimmed name equals the trimmed TextBox9 text supplies the id. The
        ' comparison is exact, so the name must be spelled as in the online list.
        For kurum_sayisi = 0 To kurumlardgv.Rows.Count - 1
            If Trim(kurumlardgv.Rows(kurum_sayisi).Cells(1).Value) = Trim(TextBox9.Text) Then
                KurumVarmi = True
                KurumID = kurumlardgv.Rows(kurum_sayisi).Cells(0).Value
                Exit For
            End If
        Next

        If KurumVarmi = False Then
            ExcelBekle.Visible = False
            MsgBox("          Girmis Oldugunuz Kurum Adi, Online Sistemimizde Kayitli Bir Kurum Adi Degildir. Lutfen Kontrol Edin veya Hesabiniz Yeni Acildiysa Bu Sayfayi Kapatip Yeniden Acin ve Tekrar Girmeyi Deneyin.", MsgBoxStyle.OkOnly, "UYARI")
            Exit Sub
        End If


        ' Writes the id and credentials into hidden page fields, then clicks the page's tikla
        ' element. kontrol_sonuc is set to "bekle" first, so the polling loop below waits until
        ' the page script replaces it with its verdict.
        WebBrowser1.Document.GetElementById("kontrol_kurum_id").InnerText = KurumID
        WebBrowser1.Document.GetElementById("kontrol_kullanici_adi").InnerText = TextBox3.Text
        WebBrowser1.Document.GetElementById("kontrol_sifresi").InnerText = TextBox7.Text
        WebBrowser1.Document.GetElementById("kontrol_sonuc").InnerText = "bekle"
        WebBrowser1.Document.All("tikla").InvokeMember("click")


        Dim Sonuc As String

        Do
            Sonuc = WebBrowser1.Document.GetElementById("kontrol_sonuc").InnerText
            Application.DoEvents()
        Loop Until Sonuc <> "bekle"

        ' HATALI means the check itself failed, and YOK means wrong credentials. Any value other
        ' than these and VAR ends the method with no message and the wait label still showing.
        If Sonuc = "HATALI" Then
            MsgBox("          Kontrol Islemi Esnasinda Bir Hata Olustu. Lutfen Tekrar Deneyiniz. Eger Sorun Devam Ederse Musteri Hizmetlerimizi Arayiniz.", MsgBoxStyle.OkOnly, "HATA")
            ExcelBekle.Visible = False
            Exit Sub

        ElseIf Sonuc = "YOK" Then
            MsgBox("          Girmis Oldugunuz Kullanici Adi veya Sifreniz Hatalidir. Lutfen Kurum Adini, Kullanici Adinizi ve Sifrenizi Kontrol Ediniz.", MsgBoxStyle.OkOnly, "HATALI BILGI")
            ExcelBekle.Visible = False
            Exit Sub

        ElseIf Sonuc = "VAR" Then

            ' Like the settings row, yoklama_bilgi is kept at one row. The institution name is
            ' stored trimmed, but the user name and password are stored as typed.
            Yoklama_bilgiTableAdapter.TumunuSil()
            Yoklama_bilgiTableAdapter.Insert(KurumID, Trim(TextBox9.Text), TextBox3.Text, TextBox7.Text)
            kurumidd = KurumID
            ExcelBekle.Visible = False
            MsgBox("          Kullanici Adiniz ve Sifreniz Kontrol Edilip Onaylandi ve Programiniza Basariyla Kaydedildi.", MsgBoxStyle.OkOnly, "ISLEM BASARILI")


        End If


    End Sub


    Private Sub Button8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button8.Click

        OpenFD2.InitialDirectory = 0
        OpenFD2.Title = "OGRETMEN CARSAF Excel Dosyanizi Seciniz"
        OpenFD2.RestoreDirectory = True
        OpenFD2.Filter = "Dosya Formati (*.xlsx;*.xls)|*.xlsx;*.xls"
        Dim DR As DialogResult = OpenFD2.ShowDialog()
        If DR = Windows.Forms.DialogResult.OK Then
            ' CheckFileExists and CheckPathExists are dialog settings, not tests of the chosen
            ' file. When both are on, the dialog only accepts existing paths. A cancelled dialog
            ' leaves the box unchanged.
            If OpenFD2.CheckFileExists And OpenFD2.CheckPathExists Then
                TextBox8.Text = OpenFD2.FileName
            Else
                Exit Sub
            End If
        End If

    End Sub

    Private Sub Button7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button7.Click

        If Len(Trim(TextBox8.Text)) = 0 Then
            MsgBox("          Lutfen Once (Gozat) Butonuna Tiklayip, Ogretmene Gore Carsaf Liste Excel Dosyasi Yolunu Bulunuz ve Ardindan (Ice Aktar) Butonuna Basiniz.", MsgBoxStyle.OkOnly, "Yol Secilmemis")
            Exit Sub
        End If

        ExcelBekle.Visible = True
        ExcelBekle.Refresh()
        Dim HEDEF, KAYNAK As String
        Dim XL
        ' Excel is started through late-bound COM only to read cell A1 of the active sheet. The
        ' exact trimmed title marks a teacher timetable export, and anything else is rejected.
        ' Excel is closed before the copy so this instance no longer holds the workbook.
        XL = CreateObject("Excel.Application")
        Try
        XL.Visible = False
        XL.Workbooks.Open(Trim(TextBox8.Text))

        If Trim(XL.Cells(1, 1).Value) <> "ÖĞRETMEN GENEL DERS PROGRAMI" Then
            MsgBox("          Secmis Oldugunuz Excel Dosyasi Hatali. Lutfen Nordazo Programindan Almis Oldugunuz (Ogretmene Gore Carsaf Liste) Excel Dosyasini Seciniz", MsgBoxStyle.OkOnly, "HATALI DOSYA")
            ExcelBekle.Visible = False
            XL.Workbooks.Close()
            XL.Quit()
            XL = Nothing
            Exit Sub
        End If

        Finally
        If XL IsNot Nothing Then
        XL.Workbooks.Close()
        XL.Quit()
        End If
        End Try

        KAYNAK = Trim(TextBox8.Text)


        ' The target path is relative to the process's current directory at the moment of the
        ' click.
        HEDEF = My.Computer.FileSystem.CurrentDirectory & "\"

        Try
            ' Any exception from this delete is swallowed apart from hiding the wait label. The
            ' copy below passes True to overwrite an existing file anyway.
            My.Computer.FileSystem.DeleteDirectory((HEDEF & "Guncel\guncel.xlsx"), FileIO.DeleteDirectoryOption.DeleteAllContents)
        Catch ex As Exception
            ExcelBekle.Visible = False

        End Try

        Try
            ' If the copy fails, for example because the source is locked, the import stops with
            ' advice to close open Excel files.
            My.Computer.FileSystem.CopyFile((KAYNAK), (HEDEF & "Guncel\guncel.xlsx"), True)
        Catch ex As Exception
            MsgBox("          Sectiginiz Ogretmene Gore Carsaf Liste Excel Dosyasi Ile Baglanti Kurulamadi. Su an Bilgisayarinizda Acik Olan Herhangi Bir Excel Dosyaniz Varsa Lutfen Kapatin.", MsgBoxStyle.OkOnly, "Okuma Hatasi")
            ExcelBekle.Visible = False
            Exit Sub
        End Try

        MsgBox("          Ogretmen Ders Programi Basariyla Ice Aktarildi.!", MsgBoxStyle.OkOnly, "Islem Basarili")

    End Sub


    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click

        ' Saves only the MEBBIS pair, with no online check and, unlike Button2, no confirmation
        ' prompt.
        If Len(Trim(TextBox5.Text)) = 0 Then
            MsgBox("          Kullanici Adi Bilgisini Bos Birakmissiniz", MsgBoxStyle.OkOnly, "UYARI")
            Exit Sub
        End If

        If Len(Trim(TextBox6.Text)) = 0 Then
            MsgBox("          Sifre Bilgisini Bos Birakmissiniz", MsgBoxStyle.OkOnly, "UYARI")
            Exit Sub
        End If

        ' The SMS credentials share the same single row, so they are carried over from TextBox1
        ' and TextBox2, with "ilk_giris" for blanks. The sender name field is written empty, and
        ' gonderen_adlari is left untouched.
        Dim keyad As String

        If Len(Trim(TextBox1.Text)) = 0 Then
            keyad = "ilk_giris"
        Else
            keyad = Trim(TextBox1.Text)
        End If


        Dim keysif As String

        If Len(Trim(TextBox2.Text)) = 0 Then
            keysif = "ilk_giris"
        Else
            keysif = Trim(TextBox2.Text)
        End If


        Kullanici_bilgileriTableAdapter.TumunuSil()
        Kullanici_bilgileriTableAdapter.Insert(keyad, keysif, Trim(TextBox4.Text), "", Trim(TextBox5.Text), Trim(TextBox6.Text))

        MsgBox("MEBBİS Bilgileriniz Sisteme Başarıyla Kaydedildi.", MsgBoxStyle.OkOnly, "Islem Basarili")

    End Sub


    Private Sub Button6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button6.Click

        ' Same browse steps as Button8, but the path goes to TextBox10 for the secondary-school
        ' class timetable.
        OpenFD2.InitialDirectory = 0
        OpenFD2.Title = "SINIF CARSAF Excel Dosyanizi Seciniz"
        OpenFD2.RestoreDirectory = True
        OpenFD2.Filter = "Dosya Formati (*.xlsx;*.xls)|*.xlsx;*.xls"
        Dim DR As DialogResult = OpenFD2.ShowDialog()
        If DR = Windows.Forms.DialogResult.OK Then
            If OpenFD2.CheckFileExists And OpenFD2.CheckPathExists Then
                TextBox10.Text = OpenFD2.FileName
            Else
                Exit Sub
            End If
        End If


    End Sub

    Private Sub Button10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button10.Click

        ' Same browse steps again, filling TextBox11 for the primary-school class timetable.
        OpenFD2.InitialDirectory = 0
        OpenFD2.Title = "SINIF CARSAF Excel Dosyanizi Seciniz"
        OpenFD2.RestoreDirectory = True
        OpenFD2.Filter = "Dosya Formati (*.xlsx;*.xls)|*.xlsx;*.xls"
        Dim DR As DialogResult = OpenFD2.ShowDialog()
        If DR = Windows.Forms.DialogResult.OK Then
            If OpenFD2.CheckFileExists And OpenFD2.CheckPathExists Then
                TextBox11.Text = OpenFD2.FileName
            Else
                Exit Sub
            End If
        End If


    End Sub

    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click

        If Len(Trim(TextBox10.Text)) = 0 Then
            MsgBox("          Lutfen Once (Gozat) Butonuna Tiklayip, Sinifa Gore Carsaf Liste Excel Dosyasi Yolunu Bulunuz ve Ardindan (Ice Aktar) Butonuna Basiniz.", MsgBoxStyle.OkOnly, "Yol Secilmemis")
            Exit Sub
        End If

        ExcelBekle.Visible = True
        ExcelBekle.Refresh()
        Dim HEDEF, KAYNAK As String
        Dim XL
        XL = CreateObject("Excel.Application")
        Try
        XL.Visible = False
        XL.Workbooks.Open(Trim(TextBox10.Text))

        ' Same flow as Button7, but the A1 title must be the class timetable header and the copy
        ' is stored as guncel_ort.xlsx.
        If Trim(XL.Cells(1, 1).Value) <> "SINIFLAR ICIN GENEL DERS PROGRAMI" Then
            MsgBox("          Secmis Oldugunuz Excel Dosyasi Hatali. Lutfen Nordazo Programindan Almis Oldugunuz (Sinifa Gore Carsaf Liste) Excel Dosyasini Seciniz", MsgBoxStyle.OkOnly, "HATALI DOSYA")
            ExcelBekle.Visible = False
            XL.Workbooks.Close()
            XL.Quit()
            XL = Nothing
            Exit Sub
        End If

        Finally
        If XL IsNot Nothing Then
        XL.Workbooks.Close()
        XL.Quit()
        End If
        End Try

        KAYNAK = Trim(TextBox10.Text)


        HEDEF = My.Computer.FileSystem.CurrentDirectory & "\"

        Try
            My.Computer.FileSystem.DeleteDirectory((HEDEF & "Guncel\guncel_ort.xlsx"), FileIO.DeleteDirectoryOption.DeleteAllContents)
        Catch ex As Exception
            ExcelBekle.Visible = False

        End Try

        Try
            My.Computer.FileSystem.CopyFile((KAYNAK), (HEDEF & "Guncel\guncel_ort.xlsx"), True)
        Catch ex As Exception
            MsgBox("          Sectiginiz Sinifa Gore Carsaf Liste Excel Dosyasi Ile Baglanti Kurulamadi. Su an Bilgisayarinizda Acik Olan Herhangi Bir Excel Dosyaniz Varsa Lutfen Kapatin.", MsgBoxStyle.OkOnly, "Okuma Hatasi")
            ExcelBekle.Visible = False
            Exit Sub
        End Try

        MsgBox("          Program Basariyla Ice Aktarildi.!", MsgBoxStyle.OkOnly, "Islem Basarili")


    End Sub


    Private Sub Button9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button9.Click

        If Len(Trim(TextBox11.Text)) = 0 Then
            MsgBox("          Lutfen Once (Gozat) Butonuna Tiklayip, Sinifa Gore Carsaf Liste Excel Dosyasi Yolunu Bulunuz ve Ardindan (Ice Aktar) Butonuna Basiniz.", MsgBoxStyle.OkOnly, "Yol Secilmemis")
            Exit Sub
        End If

        ExcelBekle.Visible = True
        ExcelBekle.Refresh()
        Dim HEDEF, KAYNAK As String
        Dim XL
        XL = CreateObject("Excel.Application")
        Try
        XL.Visible = False
        XL.Workbooks.Open(Trim(TextBox11.Text))

        ' Same header check as Button5; only the source box and the target name guncel_ilk.xlsx
        ' differ.
        If Trim(XL.Cells(1, 1).Value) <> "SINIFLAR ICIN GENEL DERS PROGRAMI" Then
            MsgBox("          Secmis Oldugunuz Excel Dosyasi Hatali. Lutfen Nordazo Programindan Almis Oldugunuz (Sinifa Gore Carsaf Liste) Excel Dosyasini Seciniz", MsgBoxStyle.OkOnly, "HATALI DOSYA")
            ExcelBekle.Visible = False
            XL.Workbooks.Close()
            XL.Quit()
            XL = Nothing
            Exit Sub
        End If

        Finally
        If XL IsNot Nothing Then
        XL.Workbooks.Close()
        XL.Quit()
        End If
        End Try

        KAYNAK = Trim(TextBox11.Text)


        HEDEF = My.Computer.FileSystem.CurrentDirectory & "\"

        Try
            My.Computer.FileSystem.DeleteDirectory((HEDEF & "Guncel\guncel_ilk.xlsx"), FileIO.DeleteDirectoryOption.DeleteAllContents)
        Catch ex As Exception
            ExcelBekle.Visible = False

        End Try

        Try
            My.Computer.FileSystem.CopyFile((KAYNAK), (HEDEF & "Guncel\guncel_ilk.xlsx"), True)
        Catch ex As Exception
            MsgBox("          Sectiginiz Sinifa Gore Carsaf Liste Excel Dosyasi Ile Baglanti Kurulamadi. Su an Bilgisayarinizda Acik Olan Herhangi Bir Excel Dosyaniz Varsa Lutfen Kapatin.", MsgBoxStyle.OkOnly, "Okuma Hatasi")
            ExcelBekle.Visible = False
            Exit Sub
        End Try

        MsgBox("          Program Basariyla Ice Aktarildi.!", MsgBoxStyle.OkOnly, "Islem Basarili")

    End Sub



    Private Sub Button11_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button11.Click

        If Len(Trim(TextBox12.Text)) = 0 Then
            MsgBox("          Lutfen Once (Gozat) Butonuna Tiklayip, Kurum Logonuzu Bilgisayarinizdan Bulup Ardindan (Logoyu Sisteme Aktar) Butonuna Basiniz.", MsgBoxStyle.OkOnly, "Logo Secilmemis")
            Exit Sub
        End If

        If My.Computer.Network.IsAvailable = False Then
            MsgBox("          Internet Baglantiniz Yok. Bu Sebeple Kayit Islemi Yapilamiyor.", MsgBoxStyle.OkOnly, "HATA")
            Exit Sub
        End If

        ' The upload replaces any logo sent earlier, so the user confirms before anything is
        ' copied.
        If MsgBox("          Secmis Oldugunuz Logo Online Sisteme Yuklenecek ve Ogrenci-Ogretmen Sistem Sayfalarinda Goruntulenecektir. Daha Once Yuklemis Oldugunuz Baska Bir Logo Varsa Bu Yeni Logonuz Ile Guncellenecektir. Devam Edip Secilen Logoyu Online Sisteme Gondermek Istediginizden Emin Misiniz?", MsgBoxStyle.YesNo, "Onay Alma") = MsgBoxResult.No Then
            Exit Sub
        End If


        ExcelBekle.Visible = True
        ExcelBekle.Refresh()

        ' The copy is named by kurumidd, so with an id of 123 it becomes 123.jpg in the current
        ' directory.
        Dim KopyalanacakLogo As String = My.Computer.FileSystem.CurrentDirectory & "\" & kurumidd & ".jpg"

        Try

            ' An existing copy is deleted first. A missing source file or a file in use lands in
            ' the Catch and stops the upload.
            If System.IO.File.Exists(KopyalanacakLogo) = True Then My.Computer.FileSystem.DeleteFile(KopyalanacakLogo)

            My.Computer.FileSystem.CopyFile(Trim(TextBox12.Text), (KopyalanacakLogo), True)
        Catch ex As Exception
            ExcelBekle.Visible = False
            MsgBox("          Logonuz Bulunamadi veya Dosya Kullanimda.", MsgBoxStyle.OkOnly, "UYARI")
            Exit Sub

        End Try

        ' Sends the copy with an empty user name and password, without the upload dialog: Mono's progress dialog
        ' fails in its constructor (it never builds its controls). The connection timeout is 1000 milliseconds; a
        ' server that does not answer in time, or refuses the file, stops the upload with a message.
        Try
            My.Computer.Network.UploadFile(KopyalanacakLogo, Hedef_Yolu, "", "", False, 1000)
        Catch ex As Exception
            ExcelBekle.Visible = False
            MsgBox("          Gecici Olarak Bir Sorun Olustu. Lutfen Daha Sonra Tekrar Deneyin.", MsgBoxStyle.OkOnly, "Hata Olustu")
            Exit Sub
        End Try

        ExcelBekle.Visible = False
        MsgBox("          Logonuz Sisteme Basariyla Yuklenmistir.", MsgBoxStyle.OkOnly, "Islem Basarili")


    End Sub

    Private Sub Button12_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button12.Click

        OpenFD2.InitialDirectory = 0
        ' Only .jpg and .jpeg files are offered. The chosen path goes to TextBox12 for Button11.
        OpenFD2.Title = "KURUM LOGONUZU Seciniz (LOGONUZ jpg veya jpeg FORMATINDA OLMALIDIR)"
        OpenFD2.RestoreDirectory = True
        OpenFD2.Filter = "Dosya Formati (*.jpg;*.jpeg)|*.jpg;*.jpeg"
        Dim DR As DialogResult = OpenFD2.ShowDialog()
        If DR = Windows.Forms.DialogResult.OK Then
            If OpenFD2.CheckFileExists And OpenFD2.CheckPathExists Then
                TextBox12.Text = OpenFD2.FileName
            Else
                Exit Sub
            End If
        End If

    End Sub
End Class
