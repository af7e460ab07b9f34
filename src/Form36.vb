Imports System.Runtime.InteropServices
Imports System.Text
Imports System.Text.RegularExpressions
Imports System.Windows.Forms

''' <summary>
''' Form36 drives the records site through the hidden WebBrowser1 and runs as a chain of buttons.
''' Load shows the login page. Button1 logs in and fills DataGridView3 with class names through
''' Process. Button3 collects the students of the checked classes into DataGridView1. Button7
''' optionally adds parent data, Button6 marks numbers already in the database, and Button8 writes
''' the unmarked rows. Each step assumes WebBrowser1 is still on the page the previous step left it
''' on.
''' </summary>
Public Class Form36

    ''' <summary>
    ''' Must be set before the form loads, because Load calls EOkulAc, which copies both values into
    ''' the site's login fields.
    ''' </summary>
    Public Kadi As String
    Public Sifre As String

    ''' <summary>
    ''' Button7 sets this to True as soon as the user confirms, and Button3 resets it. Button8 reads
    ''' it only to choose which confirmation to show.
    ''' </summary>
    Public VeliBilgileriAlindimi As Boolean
    ''' <summary>
    ''' Only the end of Button6 sets this to True, and Button3 resets it. Button8 refuses to save
    ''' while it is False, so the duplicate check always runs on the current list.
    ''' </summary>
    Public KontrolYapildimi As Boolean

    Dim SecAnaRenk As Color = Color.FromArgb(28, 113, 170)
    Dim SecAltRenk As Color = Color.FromArgb(140, 198, 236)
    ''' <summary>
    ''' This colour is also the duplicate marker: Button6 paints matched rows with it, and Button8
    ''' skips any row whose first cell has this exact back colour.
    ''' </summary>
    Dim Uyari As Color = Color.FromArgb(243, 105, 113)
    ''' <summary>
    ''' Holds the not-yet-parsed markup of the class dropdown, which Process shrinks one option at a
    ''' time. text2 holds the last option cut out of it.
    ''' </summary>
    Dim text1 As String = ""
    Dim text2 As String = ""
    ''' <summary>
    ''' Holds the label Process added last. Process stops when the next label it extracts equals
    ''' this value.
    ''' </summary>
    Dim text3 As String = "</option>"
    ''' <summary>
    ''' Button1 uses this id to cut the class dropdown out of the page; Button3 refers to the same
    ''' select by the literal id.
    ''' </summary>
    Dim SelectId As String = "ddlSinifiSube"

    ''' <summary>
    ''' Reads one option per call and recurses, so every class ends up as an unchecked row. For
    ''' example, text2 = &lt;OPTION value="7"&gt;5-A&lt;/OPTION&gt; gives the first "&gt;…&lt;"
    ''' match "&gt;5-A&lt;", which is stripped to 5-A.
    ''' </summary>
    Public Sub Process()
        Dim myRegex As Regex
        Dim myRegex2 As Regex
        Dim myMatch As Match
        Dim myMatch2 As Match

        Dim strToSearch As String = text1

        ' The lazy .*? stops at the first closing tag. Singleline lets an option span line breaks,
        ' and IgnoreCase accepts the upper-case tags the browser's OuterHtml gives.
        Dim RegDesign As String = "(<OPTION)" + ".*?" + "(<\/OPTION>)"

        myRegex = New Regex(RegDesign, System.Text.RegularExpressions.RegexOptions.IgnoreCase Or System.Text.RegularExpressions.RegexOptions.Singleline)
        myMatch = myRegex.Match(strToSearch)

        If myMatch.Success Then
            text2 = myMatch.ToString
            ' Replace removes every identical copy of the matched option, so duplicate options
            ' yield only one row.
            text1 = text1.Replace(myMatch.ToString, "")
        End If

        Dim strtosearchmetin2 As String = text2

        ' The first ">" ends the opening tag and the next "<" starts the closing tag, so the match
        ' is the option label wrapped in brackets.
        Dim RegDesign2 As String = "(>)" + ".*?" + "(<)"

        myRegex2 = New Regex(RegDesign2, System.Text.RegularExpressions.RegexOptions.IgnoreCase Or System.Text.RegularExpressions.RegexOptions.Singleline)
        myMatch2 = myRegex2.Match(strtosearchmetin2)

        If myMatch2.Success Then
            Dim yenim As String = myMatch2.ToString
            yenim = yenim.Replace(">", "")
            yenim = yenim.Replace("<", "")

            ' When no option is left, text2 still holds the previous option. Its label then equals
            ' text3 and the recursion ends; two consecutive equal labels end it the same way.
            If yenim = text3 Then
                Exit Sub
            End If
            text3 = yenim

            DataGridView3.Rows.Add(False, yenim)
            Process()
        End If

    End Sub


    ''' <summary>
    ''' Marks WebBrowser1 as loading and pumps messages until the DocumentCompleted handler sets the
    ''' tag to Loaded, then clears the tag. It returns only after that handler has run, so every
    ''' caller issues it right after a navigation or click and can then read the new document.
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
    ''' Opens the login page and waits only on WebBrowser1. It then shows the security-code image in
    ''' WebBrowser2 by putting the image's src into the local page's resim element, and pre-fills
    ''' the user name and password so the user only types the code.
    ''' </summary>
    Public Function EOkulAc()
        WebBrowser1.Navigate("https://e-okul.meb.gov.tr/logineokul.aspx")
        WebBrowser2.Navigate(My.Computer.FileSystem.CurrentDirectory & "\Tampon\bos.html")

        BEKLE()

        Dim resimurl As String = WebBrowser1.Document.GetElementById("image1").GetAttribute("src")
        Dim resimhtml As String = "<img src='" & resimurl & " '> "
        WebBrowser2.Document.GetElementById("resim").InnerHtml = resimhtml

        WebBrowser1.Document.GetElementById("txtKullaniciAd").SetAttribute("value", Kadi)
        WebBrowser1.Document.GetElementById("txtSifre").SetAttribute("value", Sifre)

        ExcelBekle.Visible = False
        TextBox1.Focus()
        Return 1
    End Function

    ''' <summary>
    ''' Clicks every input whose name attribute equals butonadi exactly, with a case-sensitive
    ''' match. It does not wait; callers follow it with BEKLE.
    ''' </summary>
    Public Function ButonaTikla(ByVal butonadi As String)


        'inputlardaki tum elementlari taradi ve butonadi ile uygun olan nesneyi buldu
        Dim inputs As HtmlElementCollection = WebBrowser1.Document.GetElementsByTagName("input")
        Dim ElementInput As HtmlElement


        For Each ElementInput In inputs
            If ElementInput.GetAttribute("name").Equals(butonadi) Then
                ElementInput.InvokeMember("click")
            End If
        Next

        Return 1
    End Function

    ''' <summary>
    ''' Works like ButonaTikla, but for td cells matched by their title attribute, which is how the
    ''' site's side menu entries are reached. Titles must match exactly, including the Turkish
    ''' characters.
    ''' </summary>
    Public Function YandakiButonlaraTikla(ByVal basligi As String)

        Dim tds As HtmlElementCollection = WebBrowser1.Document.GetElementsByTagName("td")
        Dim tdelement As HtmlElement

        For Each tdelement In tds
            If tdelement.GetAttribute("title").Equals(basligi) Then
                tdelement.InvokeMember("click")
            End If
        Next
        Return 1
    End Function
    ''' <summary>
    ''' Returns an empty string for blank input. Otherwise it removes all whitespace and keeps only
    ''' the last 10 characters. Example: "0 532 123 45 67" becomes "05321234567" (11 characters),
    ''' and Mid from position 11-9=2 gives "5321234567". Other characters such as dashes are kept.
    ''' </summary>
    Public Function CepTemizle(ByVal Cepno As String)
        Dim res As String = ""
        If Len(Trim(Cepno)) = 0 Then
            Return res
        End If
        res = New String(Cepno.Where(Function(x) Not Char.IsWhiteSpace(x)).ToArray())
        If Len(Trim(res)) > 10 Then
            res = Mid(res, Len(Trim(res)) - 9, 10)
        End If
        Return res
    End Function

    ''' <summary>
    ''' Hides the class and student panels until login succeeds. The waiting label stays visible
    ''' until EOkulAc finishes, because EOkulAc runs inside Load and blocks there until the login
    ''' page completes.
    ''' </summary>
    Private Sub Form36_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load

        ExcelBekle.Visible = True
        ExcelBekle.Refresh()

        Label2.Visible = False
        Panel2.Visible = False

        Label4.Visible = False
        Panel3.Visible = False

        Button1.Visible = True

        DataGridView3.Rows.Clear()
        DataGridView3.Rows.Clear()

        EOkulAc()

    End Sub

    ''' <summary>
    ''' Blanks both browsers before disposing the form.
    ''' </summary>
    Private Sub Button2_Click(sender As System.Object, e As System.EventArgs) Handles Button2.Click
        WebBrowser1.Navigate("about:blank")
        WebBrowser2.Navigate("about:blank")
        Me.Dispose()
    End Sub

    ''' <summary>
    ''' Fills in the typed code and submits the login. An empty code is rejected; a numeric code
    ''' above 9999 is rejected, and a non-numeric code is sent as typed.
    ''' </summary>
    Private Sub Button1_Click(sender As System.Object, e As System.EventArgs) Handles Button1.Click

        If Len(Trim(TextBox1.Text)) = 0 Then
            MsgBox("          Guvenlik Kodunu Girmemissiniz. Guvenlik Kodunu Goremiyorsaniz Lutfen Yukaridaki (Guvenlik Kodunu Goster) Butonuna Tiklayin ve Ardindan Gelen Guvenlik Kodunu Kutucuga Yazin.", MsgBoxStyle.OkOnly, "UYARI")
            Exit Sub
        End If

        If IsNumeric(TextBox1.Text) = True Then
            If Val(TextBox1.Text) > 9999 Then
                MsgBox("          Guvenlik Kodu 9999 Sayisindan Daha Buyuk Olamaz. Lutfen Girdiginiz Guvenlik Kodunu Duzeltin.", MsgBoxStyle.OkOnly, "UYARI")
                Exit Sub
            End If
        End If

        ExcelBekle.Visible = True
        ExcelBekle.Refresh()

        WebBrowser1.Document.GetElementById("guvenlikKontrol").SetAttribute("value", Trim(TextBox1.Text))

        ButonaTikla("btnGiris")
        BEKLE()

        Try

            ' After a successful login the page has no lblSorun element, so this access throws and
            ' the empty Catch lets execution continue to the menus.
            Dim sorun As String = Trim(WebBrowser1.Document.GetElementById("lblSorun").InnerText)

            If Len(sorun) > 0 Then

                ' Only this exact site message counts as a wrong code; any other non-empty message
                ' is treated as a bad user name or password. Both paths reload the login page
                ' through EOkulAc to get a fresh image.
                If sorun = "Girdiğiniz giriş kodu yanlış!" Then
                    MsgBox("          Guvenlik Kodunu Yanlis Girdiniz. Lutfen Yeni Guvenlik Kodunu Giriniz.", MsgBoxStyle.OkOnly, "UYARI")
                    TextBox1.Text = ""
                    TextBox1.Focus()
                    ExcelBekle.Visible = False
                    EOkulAc()

                Else
                    MsgBox("          E-Okul Kullanici Adiniz veya Sifreniz Hatalidir. Lutfen Ana Sayfadaki (Kullanici Servis Bilgileri) Menusunden E-Okul Kullanici Adi ve Sifre Bilgilerinizi Guncelleyin.", MsgBoxStyle.OkOnly, "UYARI")
                    ExcelBekle.Visible = False
                    EOkulAc()
                End If

                Exit Sub
            End If
        Catch ex As Exception

        End Try

        ' These two menu clicks, each followed by a wait, reach the page that holds the class
        ' dropdown that Button3 also needs.
        YandakiButonlaraTikla("İlkokul-Ortaokul Kurum İşlemleri")
        BEKLE()

        YandakiButonlaraTikla("Günlük Devamsızlık Girişi")
        BEKLE()

        Label2.Visible = True
        Panel2.Visible = True
        Button1.Visible = False

        Dim STR1 As String = WebBrowser1.Document.Body.OuterHtml

        ' Matches from id=ddlSinifiSube up to the first closing select tag. If nothing matches,
        ' text1 keeps its earlier value.
        Dim RegDesign As String = "(id)" + "(=)" + "(" + SelectId + ")" + ".*?" + "(<\/SELECT>)"
        Dim myRegex As Regex
        Dim myMatch As Match
        myRegex = New Regex(RegDesign, System.Text.RegularExpressions.RegexOptions.IgnoreCase Or System.Text.RegularExpressions.RegexOptions.Singleline)
        myMatch = myRegex.Match(STR1)

        If myMatch.Success Then
            text1 = myMatch.ToString
        End If

        Process()
        ExcelBekle.Visible = False

    End Sub

    ''' <summary>
    ''' Clearing the selection keeps the selection highlight from hiding the check colours.
    ''' </summary>
    Private Sub DataGridView3_SelectionChanged(sender As System.Object, e As System.EventArgs) Handles DataGridView3.SelectionChanged
        DataGridView3.ClearSelection()
    End Sub

    ''' <summary>
    ''' A click on the content of any cell toggles the check of the current row. Because the column
    ''' is read-only, the value is changed here in code, and the two colours are the only visible
    ''' sign of the check.
    ''' </summary>
    Private Sub DataGridView3_CellContentClick(sender As System.Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView3.CellContentClick

        If DataGridView3.Rows.Count = 0 OrElse e.RowIndex < 0 Then
            Exit Sub
        End If

        'tiklama olayi
        If DataGridView3.CurrentRow.Cells(0).Value = False Then
            DataGridView3.CurrentRow.Cells(0).Value = True
            DataGridView3.CurrentRow.Cells(0).Style.BackColor = SecAnaRenk
            DataGridView3.CurrentRow.Cells(1).Style.BackColor = SecAltRenk
        Else
            DataGridView3.CurrentRow.Cells(0).Value = False
            DataGridView3.CurrentRow.Cells(0).Style.BackColor = Color.Empty
            DataGridView3.CurrentRow.Cells(1).Style.BackColor = Color.Empty

        End If

        DataGridView3.CurrentCell.Selected = False

    End Sub

    ''' <summary>
    ''' Checks every class with the same colours as a single click. Button3 reads only the value of
    ''' Cells(0).
    ''' </summary>
    Private Sub Button5_Click(sender As System.Object, e As System.EventArgs) Handles Button5.Click

        If DataGridView3.Rows.Count > 0 Then
            For i As Integer = 0 To DataGridView3.Rows.Count - 1
                DataGridView3.Rows(i).Cells(0).Value = True
                DataGridView3.Rows(i).Cells(0).Style.BackColor = SecAnaRenk
                DataGridView3.Rows(i).Cells(1).Style.BackColor = SecAltRenk
            Next
        End If

    End Sub

    ''' <summary>
    ''' Unchecks every class and clears the colours.
    ''' </summary>
    Private Sub Button4_Click(sender As System.Object, e As System.EventArgs) Handles Button4.Click
        If DataGridView3.Rows.Count > 0 Then
            For i As Integer = 0 To DataGridView3.Rows.Count - 1
                DataGridView3.Rows(i).Cells(0).Value = False
                DataGridView3.Rows(i).Cells(0).Style.BackColor = Color.Empty
                DataGridView3.Rows(i).Cells(1).Style.BackColor = Color.Empty
            Next
        End If
    End Sub

    ''' <summary>
    ''' Flips the tag only while BEKLE is waiting, so completions that arrive outside a wait are
    ''' ignored.
    ''' </summary>
    Private Sub WebBrowser1_DocumentCompleted(sender As System.Object, e As System.Windows.Forms.WebBrowserDocumentCompletedEventArgs) Handles WebBrowser1.DocumentCompleted
        If WebBrowser1.Tag Is "Loading" Then
            WebBrowser1.Tag = "Loaded"
        End If
        Application.DoEvents()
    End Sub

    ''' <summary>
    ''' Collects the students of every checked class into DataGridView1. The grid and both flags are
    ''' reset first, because a new list invalidates any earlier check and parent data.
    ''' </summary>
    Private Sub Button3_Click(sender As System.Object, e As System.EventArgs) Handles Button3.Click

        Dim Ogrencilerible As Boolean = False

        If DataGridView3.Rows.Count = 0 Then
            MsgBox("          Sinif Listeniz Bos. Lutfen (Siniflari Getir) Butonuna Basarak E-Okul Sisteminize Kayitli Siniflarin Getirilmesini Saglayin", MsgBoxStyle.OkOnly, "Sinif Bulunamadi")
            Exit Sub
        End If

        For a As Integer = 0 To DataGridView3.Rows.Count - 1
            If DataGridView3.Rows(a).Cells(0).Value = True Then
                Ogrencilerible = True
            End If
        Next

        If Ogrencilerible = False Then
            MsgBox("          Listenizden Hicbir Sinif Secmemissiniz.", MsgBoxStyle.OkOnly, "Sinif Secilmemis")
            Exit Sub
        End If

        DataGridView1.Rows.Clear()

        VeliBilgileriAlindimi = False
        KontrolYapildimi = False

        ExcelBekle.Visible = True
        ExcelBekle.Refresh()

        For a As Integer = 0 To DataGridView3.Rows.Count - 1
            If DataGridView3.Rows(a).Cells(0).Value = True Then

                ' The first input with class submitButton is the list button on the class page
                ' that Button1 or Button8 left open.
                Dim myElementColl As HtmlElement = (From el As HtmlElement In WebBrowser1.Document.GetElementsByTagName("input") Where el.GetAttribute("className") = "submitButton").First()

                Dim _Doc As HtmlDocument = WebBrowser1.Document
                Dim optionz As HtmlElement = _Doc.All("ddlSinifiSube")
                ' Marks the option whose text equals the trimmed class name, so that clicking the
                ' list button lists that class.
                For Each child As HtmlElement In optionz.Children
                    If child.InnerText = Trim(DataGridView3.Rows(a).Cells(1).Value) Then
                        'burasi secildi
                        child.SetAttribute("selected", True)
                    End If
                Next

                myElementColl.InvokeMember("click")
                BEKLE()

                Dim ogrsayisi As Integer
                Try
                    ' The first space-separated word of the record-count label is taken as the
                    ' number of students. Text that is not a number throws, which lands in the
                    ' Catch below.
                    ogrsayisi = (Split(WebBrowser1.Document.GetElementById("lblKayitSayisi").InnerText, " ")(0))

                    For c As Integer = 0 To ogrsayisi - 1
                        ' Row 0 of dgListe is the header, hence c+1. Cells 3, 4, 1 and 2 fill
                        ' Numarasi, Adi Soyadi, Sinifi and the hidden TC column; the parent
                        ' columns stay empty for Button7.
                        DataGridView1.Rows.Add(WebBrowser1.Document.GetElementById("dgListe").GetElementsByTagName("tr")(c + 1).GetElementsByTagName("td")(3).InnerText, WebBrowser1.Document.GetElementById("dgListe").GetElementsByTagName("tr")(c + 1).GetElementsByTagName("td")(4).InnerText, WebBrowser1.Document.GetElementById("dgListe").GetElementsByTagName("tr")(c + 1).GetElementsByTagName("td")(1).InnerText, "", "", WebBrowser1.Document.GetElementById("dgListe").GetElementsByTagName("tr")(c + 1).GetElementsByTagName("td")(2).InnerText, "")
                    Next
                Catch ex As Exception
                    ' Any failure while reading a class skips the rest of that class. Rows already
                    ' added for it stay in the grid.
                    MsgBox("         E-Okul Veritabaninizda " & DataGridView3.Rows(a).Cells(1).Value & " Adli Sinifa Kayitli Hicbir Ogrenci Bulunamadigindan Bu Sinif Atlanacaktir.!", MsgBoxStyle.OkOnly, "UYARI")
                End Try

            End If
        Next

        Panel3.Visible = True
        Label4.Visible = True
        ExcelBekle.Visible = False
    End Sub

    ''' <summary>
    ''' For each listed student, this searches the student page, reads the guardian relation, and
    ''' for Anne or Baba opens that parent's page to read the name and mobile number.
    ''' </summary>
    Private Sub Button7_Click(sender As System.Object, e As System.EventArgs) Handles Button7.Click

        If DataGridView1.Rows.Count = 0 Then
            MsgBox("          Henuz Hicbir Ogrenci Almamissiniz.", MsgBoxStyle.OkOnly, "Ogrenci Alinmamis")
            Exit Sub
        End If

        If MsgBox("          Listede Bulunan " & DataGridView1.Rows.Count & " Ogrenciye Ait Veli Bilgileri E-Okuldan Alinacaktir. Ogrenci Sayinizin Cokluguna, Internet Baglanti Hiziniza ve E-Okul Sisteminin Yogunluguna Bagli Olarak Bu Islem Uzun Surebilir." + vbCr + vbCr + "          Devam Edip Veli Bilgilerini de Getirmek Istiyor Musunuz?", MsgBoxStyle.YesNo, "Onay Alma") = MsgBoxResult.No Then
            Exit Sub
        End If

        ExcelBekle.Visible = True
        ExcelBekle.Refresh()

        VeliBilgileriAlindimi = True

        WebBrowser1.Navigate("https://e-okul.meb.gov.tr/IlkOgretim/OGR/IOG01001.aspx")

        BEKLE()
        ExcelBekle.Text = "VELI BILGILERI ALINIYOR" + vbCr + "0 / " & DataGridView1.Rows.Count
        ExcelBekle.Refresh()

        For i As Integer = 0 To DataGridView1.Rows.Count - 1
            ' The value in the first grid column is written into the search field OGRMenu1_txtTC.
            Dim ogrno As String = Trim(DataGridView1.Rows(i).Cells(0).Value)
            WebBrowser1.Document.GetElementById("OGRMenu1_txtTC").SetAttribute("value", ogrno)

            ButonaTikla("OGRMenu1$btnAra")
            BEKLE()

            Dim yakinlik As String = ""
            Dim element = WebBrowser1.Document.GetElementById("ddlVelisi")
            For Each child In element.Children
                If child.GetAttribute("tagName") = "OPTION" Then
                    ' The option that is currently selected in ddlVelisi reports its selected
                    ' attribute as the string True. A value of -1 is stored as "--".
                    If child.GetAttribute("selected") = "True" Then
                        If child.GetAttribute("value") = "-1" Then
                            yakinlik = "--"
                        Else
                            yakinlik = child.GetAttribute("text")
                        End If
                        DataGridView1.Rows(i).Cells(3).Value = yakinlik
                    End If
                End If
            Next

            If Trim(yakinlik) = "Baba" Then
                YandakiButonlaraTikla("Öğrenci Baba Bilgileri")
            End If

            If Trim(yakinlik) = "Anne" Then
                YandakiButonlaraTikla("Öğrenci Anne Bilgileri")
            End If

            ' Any relation other than Anne or Baba needs one GoBack to return to the search page.
            ' The parent branch needs two, because it opened one more page. Each loop pass must
            ' end on the search page.
            If Trim(yakinlik) <> "Baba" And Trim(yakinlik) <> "Anne" Then
                WebBrowser1.GoBack()
                BEKLE()
            Else
                BEKLE()
                Dim cepel As HtmlElement = WebBrowser1.Document.GetElementById("txtTelCep")
                DataGridView1.Rows(i).Cells(4).Value = cepel.GetAttribute("Value")

                Dim adibul As HtmlElement = WebBrowser1.Document.GetElementById("txtAdi")
                Dim soyadibul As HtmlElement = WebBrowser1.Document.GetElementById("txtSoyadi")
                DataGridView1.Rows(i).Cells(6).Value = adibul.GetAttribute("Value") & " " & soyadibul.GetAttribute("Value")

                WebBrowser1.GoBack()
                BEKLE()
                WebBrowser1.GoBack()
                BEKLE()
            End If

            ' Progress is shown as students done out of the total, for example 3 / 40.
            ExcelBekle.Text = "VELI BILGILERI ALINIYOR" + vbCr & i + 1 & " / " & DataGridView1.Rows.Count
            ExcelBekle.Refresh()

        Next

        ' Restores the default text because every step shares the ExcelBekle label.
        ExcelBekle.Text = "BAGLANTI KURULUYOR" + vbCr + "LUTFEN BEKLEYINIZ..."
        ExcelBekle.Visible = False

    End Sub

    ''' <summary>
    ''' Writes the unmarked rows into the Ogrenciler table of smsdata.MDB in the current directory
    ''' through DAO, then returns the site to the class page so Button3 can run again.
    ''' </summary>
    Private Sub Button8_Click(sender As System.Object, e As System.EventArgs) Handles Button8.Click

        If KontrolYapildimi = False Then
            MsgBox("          Ogrencileri Uygunluk Kontrolu Yapilmamis. Lutfen Kayit Isleminden Once (Alinan Bilgileri Kontrol Et) Butonuna Basarak Kontrol Islemini Baslatin.", MsgBoxStyle.OkOnly, "UYARI")
            Exit Sub
        End If

        If VeliBilgileriAlindimi = False Then
            If MsgBox("          Ogrencilerinizin Sadece Numara, Ad, Soyad ve Sinif Bilgilerini Almissiniz. Veli Bilgileri Alinmamis. Veli Bilgilerini de Almak Istiyorsaniz Lutfen (Veli Bilgilerini Getir) Butonuna Basiniz." + vbCr + vbCr + "          Eger Veli Bilgilerini Almadan Kayit Islemini Gerceklestirirseniz, Ogrencilerinizin Veli Bilgilerini Sonradan Kendinizin Manuel Olarak Girmesi Gerekir." + vbCr + vbCr + "          Veli Bilgileri Olmadan Kayit Islemini Gerceklestirmek Istediginizden Emin Misiniz?", MsgBoxStyle.YesNo, "Veli Bilgileri Alinmamis") = MsgBoxResult.No Then
                Exit Sub
            End If
        Else
            If MsgBox("          E-Okuldan Alinmis Olan Bilgiler, Programa Kaydedilecektir. Devam Edip Kayit Islemini Tamamlamak Istiyor Musunuz?", MsgBoxStyle.YesNo, "Kayit Onayi") = MsgBoxResult.No Then
                Exit Sub
            End If
        End If

        Dim SorunVarmi As String = ""

        ExcelBekle.Text = "OGRENCILERINIZ PROGRAMA KAYDEDILIYOR." & vbCr & "LUTFEN BEKLEYINIZ.."
        ExcelBekle.Visible = True
        ExcelBekle.Refresh()

        Dim sayi As Integer = 0
        Dim xad As String
        Dim xsinif As String
        Dim xveliad As String
        Dim xyakinlik As String
        Dim xverlicep As String
        Dim xogrcep As String

        Dim veritabani As String = My.Computer.FileSystem.CurrentDirectory & "\smsdata.MDB"
        Dim engine As New DAO.DBEngine
        Dim dbs As DAO.Database
        dbs = engine.OpenDatabase(veritabani, , , )

        Dim dbfieldsx(10) As DAO.Field

        Dim recx As DAO.Recordset
        recx = dbs.OpenRecordset("Ogrenciler")
        ' Fields are bound by name once; each AddNew below then fills the same Field objects.
        dbfieldsx(0) = recx.Fields("ogrenci_kodu")
        dbfieldsx(1) = recx.Fields("adi_soyadi")
        dbfieldsx(2) = recx.Fields("sinif_adi")
        dbfieldsx(3) = recx.Fields("dogum_tarihi")
        dbfieldsx(4) = recx.Fields("ogrenci_cep")
        dbfieldsx(5) = recx.Fields("veli_adi_soyadi")
        dbfieldsx(6) = recx.Fields("yakinlik")
        dbfieldsx(7) = recx.Fields("veli_dogum_tarihi")
        dbfieldsx(8) = recx.Fields("veli_cep")

        For ogr As Integer = 0 To DataGridView1.Rows.Count - 1
            ' Rows that Button6 painted with Uyari are skipped, so a number already on file is not
            ' added again.
            If DataGridView1.Rows(ogr).Cells(0).Style.BackColor <> Uyari Then

                xogrcep = Trim(DataGridView1.Rows(ogr).Cells(0).Value)
                ' Each text value is trimmed and cut to a fixed length; for example, a
                ' 55-character name keeps its first 50 characters.
                If len(xogrcep)>40 then xogrcep =mid(trim(xogrcep),1,40)
                xad = Trim(DataGridView1.Rows(ogr).Cells(1).Value)
                If len(xad)>50 then xad =mid(trim(xad),1,50)
                xsinif = Trim(DataGridView1.Rows(ogr).Cells(2).Value)
                If len(xsinif)>120 then xsinif =mid(trim(xsinif),1,120)
                xyakinlik = Trim(DataGridView1.Rows(ogr).Cells(3).Value)
                If len(xyakinlik)>20 then xyakinlik =mid(trim(xyakinlik),1,20)
                xverlicep = Trim(DataGridView1.Rows(ogr).Cells(4).Value)
                ' The parent's mobile number passes through CepTemizle, so at most its last 10
                ' non-space characters are stored.
                xverlicep = CepTemizle(xverlicep)
                xveliad = Trim(DataGridView1.Rows(ogr).Cells(6).Value)
                If len(xveliad)>50 then xveliad =mid(trim(xveliad),1,50)


                recx.AddNew()

                dbfieldsx(0).Value = xogrcep
                dbfieldsx(1).Value = xad
                dbfieldsx(2).Value = xsinif
                ' Both birth-date fields receive today's date, and the student mobile field is
                ' left empty.
                dbfieldsx(3).Value = Today.Date
                dbfieldsx(4).Value = ""
                dbfieldsx(5).Value = xveliad
                dbfieldsx(6).Value = xyakinlik
                dbfieldsx(7).Value = Today.Date
                dbfieldsx(8).Value = xverlicep
                recx.Update(1)


                sayi = sayi + 1
            End If
        Next

        dbs.Close()

        ' Repeats Button1's menu path, because Button7 may have left the browser on the student
        ' search page.
        WebBrowser1.Navigate("https://e-okul.meb.gov.tr/main.aspx")
        BEKLE()

        YandakiButonlaraTikla("İlkokul-Ortaokul Kurum İşlemleri")
        BEKLE()

        YandakiButonlaraTikla("Günlük Devamsızlık Girişi")
        BEKLE()

        DataGridView1.Rows.Clear()
        ExcelBekle.Visible = False
        ExcelBekle.Text = "BAGLANTI KURULUYOR" + vbCr + "LUTFEN BEKLEYINIZ..."
        MsgBox("          " & sayi & " Ogrenci Sisteme Basariyla Kaydedildi.!", MsgBoxStyle.OkOnly, "Islem Basarili")

    End Sub

    ''' <summary>
    ''' Asks the local database how many students have each listed number, and paints every row with
    ''' a count above zero in Uyari.
    ''' </summary>
    Private Sub Button6_Click(sender As System.Object, e As System.EventArgs) Handles Button6.Click

        If DataGridView1.Rows.Count = 0 Then
            MsgBox("          Hicbir Ogrenci Listelenmemis.!!", MsgBoxStyle.OkOnly, "Ogrenci Yok")
            Exit Sub
        End If

        Dim ayninum As Boolean = False

        ExcelBekle.Text = "KONTROLLER YAPILIYOR." & vbCr & "LUTFEN BEKLEYINIZ..."
        ExcelBekle.Visible = True
        ExcelBekle.Refresh()

        ' Marks are only added, never removed, so a row painted in an earlier run stays marked.
        For s As Integer = 0 To DataGridView1.Rows.Count - 1

            If OgrencilerTableAdapter.OgrNumaraSay(Trim(DataGridView1.Rows(s).Cells(0).Value)) > 0 Then
                DataGridView1.Rows(s).Cells(0).Style.BackColor = Uyari
                DataGridView1.Rows(s).Cells(1).Style.BackColor = Uyari
                DataGridView1.Rows(s).Cells(2).Style.BackColor = Uyari
                DataGridView1.Rows(s).Cells(3).Style.BackColor = Uyari
                DataGridView1.Rows(s).Cells(4).Style.BackColor = Uyari
                DataGridView1.Rows(s).Cells(5).Style.BackColor = Uyari
                DataGridView1.Rows(s).Cells(6).Style.BackColor = Uyari
                ayninum = True
            End If
        Next

        ExcelBekle.Visible = False
        ExcelBekle.Text = "BAGLANTI KURULUYOR" + vbCr + "LUTFEN BEKLEYINIZ..."

        If ayninum = True Then
            MsgBox("          Kontrol Isleminiz Tamamlandi, Ancak E-Okul dan Alinan Bazi Ogrencilerin Numaralari Ile Ayni Numaraya Sahip Ogrenciler Programinizin Veritabaninda Kayitlidir. Bu Ogrencilerin Bulundugu Satirlar Kirmizi Renk Ile Isaretlenmistir. SMS Gonderiminde Herhangi Bir Karisikliga Sebebiyet Vermemek Icin Programda Ayni Numaraya Sahip 1 den Cok Ogrenci Olmamalidir. Bu Nedenle Kirmizi Renk Ile Isaretlenmis Ogrenciler Disinda Kalan Ogrenciler Programa Kaydedilecektir.", MsgBoxStyle.OkOnly, "UYARI")
        Else
            MsgBox("          Kontrol Isleminiz Tamamlandi ve E-Okul dan Alinan Tum Ogrenciler Programa Kaydedilmeye Hazirdir. Simdi Lutfen (Alinan Bilgileri Kaydet) Butonuna Basarak Ogrenci Bilgilerinizin Programa Kaydedilmesini Saglayin.", MsgBoxStyle.OkOnly, "Kontrol Basarili")
        End If

        ' This is set whether or not duplicates were found; Button8 then saves only the rows left
        ' unmarked.
        KontrolYapildimi = True

    End Sub
End Class
