Public Class Form56
    ''' <summary>
    ''' Kadi and Sifre must be set before the form loads, because Form56_Load calls EOkulAc, which
    ''' copies them into the page's "txtKullaniciAd" and "txtSifre" inputs.
    ''' </summary>
    Public Kadi As String
    Public Sifre As String
    ''' <summary>
    ''' Must be set before Button11 is pressed; giris_yapildi_devamet writes it unchanged as the
    ''' inner text of the level's date box before any class is processed.
    ''' </summary>
    Public tarih As String


    ''' <summary>
    ''' Blocking wait used after every navigation or form submit. It sets the browser Tag to
    ''' "Loading", pumps the message queue until the DocumentCompleted handler changes it to
    ''' "Loaded", then clears it. The UI stays responsive while it waits. The return value is the
    ''' constant 1 and no caller reads it.
    ''' </summary>
    Public Function BEKLE()
        WebBrowser1.Tag = "Loading"
        Do
            Application.DoEvents()
        Loop Until WebBrowser1.Tag Is "Loaded"
        ' Resetting the Tag means a later DocumentCompleted does nothing until the next BEKLE call
        ' sets "Loading" again.
        WebBrowser1.Tag = ""
        Return 1
    End Function

    Private Sub WebBrowser1_DocumentCompleted(ByVal sender As Object, ByVal e As _
    System.Windows.Forms.WebBrowserDocumentCompletedEventArgs) Handles WebBrowser1.DocumentCompleted
        ' The handler only advances a wait that BEKLE has set up. Load events that arrive while no
        ' wait is pending leave the Tag unchanged.
        If WebBrowser1.Tag Is "Loading" Then
            WebBrowser1.Tag = "Loaded"
        End If
        Application.DoEvents()
    End Sub

    ''' <summary>
    ''' Runs once from Form56_Load. It opens the login page, waits, fills in both credential inputs,
    ''' and hides the waiting label so the user can type the security code into TextBox1. It then
    ''' hides three page links by script and zooms the page out.
    ''' </summary>
    Public Function EOkulAc()

        WebBrowser1.Navigate("https://mebbis.meb.gov.tr/")
        ' The GetElementById calls below need the loaded login document. Without this wait the
        ' document could still be the previous one, and the lookups would miss.
        BEKLE()
        'kullanici adi giriyor
        WebBrowser1.Document.GetElementById("txtKullaniciAd").SetAttribute("value", Kadi)
        'kullanici sifre giriyor
        WebBrowser1.Document.GetElementById("txtSifre").SetAttribute("value", Sifre)
        'tuslari goster dive geri ver.
        ExcelBekle.Visible = False

        '---------guvenlik kodunun guvenli girilmesi icin-------------------
        TextBox1.Focus()
        '-------butonlar gorünmesin diye-------
        Dim str As String
        ' The three links are hidden with the visibility style, so they keep their space on the
        ' page instead of shifting the layout.
        str = "document.getElementById('edevletlink').style.visibility = 'hidden';" & _
          "document.getElementById('lnkQrcode').style.visibility = 'hidden';" & _
        "document.getElementById('sifrehatirlatlink').style.visibility = 'hidden';"
        CallJS(str)
        '-----------yazıyı kucult---------
        WebBrowser1.Select()
        ' Ctrl+minus goes to whichever control has focus. That is why WebBrowser1.Select comes
        ' first, so the page zoom shrinks and not some other control.
        SendKeys.Send("^-")
        Return 1

    End Function

    ''' <summary>
    ''' Clicks every input whose name attribute equals butonadi and keeps scanning after a match. If
    ''' nothing matches, nothing is clicked.
    ''' </summary>
    Public Function ButonaTikla(ByVal butonadi As String)
        Dim ell As HtmlElement
        Dim els As HtmlElementCollection = WebBrowser1.Document.GetElementsByTagName("input")
        For Each ell In els
            If ell.GetAttribute("name").Equals(butonadi) Then
                ell.InvokeMember("click")

            End If
        Next
        Return 1
    End Function


    ''' <summary>
    ''' Clicks every td whose title equals basligi. The primary-level path uses it to open the daily
    ''' absence page.
    ''' </summary>
    Public Function YandakiButonlaraTikla(ByVal basligi As String)
        Dim ell As HtmlElement
        Dim els As HtmlElementCollection = WebBrowser1.Document.GetElementsByTagName("td")
        For Each ell In els
            If ell.GetAttribute("title").Equals(basligi) Then
                ell.InvokeMember("click")

            End If
        Next
        Return 1
    End Function

    ''' <summary>
    ''' Clicks only the first link whose trimmed inner text equals basligi, then stops. Links
    ''' without inner text are skipped by the Nothing check before Trim is called.
    ''' </summary>
    Public Function LinkeTikla(ByVal basligi As String)
        Dim hElement As HtmlElement = Nothing
        For Each hElement In Me.WebBrowser1.Document.Links
            If (Not hElement.InnerText Is Nothing) AndAlso hElement.InnerText.ToString().Trim() = basligi Then
                hElement.InvokeMember("click")
                Exit For
            End If
        Next
        Return 1
    End Function
    ''' <summary>
    ''' Shows the waiting label, defaults to the secondary level, and starts the login page while
    ''' the form is loading.
    ''' </summary>
    Private Sub Form56_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        'excel bekle gor
        ExcelBekle.Text = "BAGLANTI KURULUYOR" & Chr(13) & "LUTFEN BEKLEYINIZ"
        ExcelBekle.Visible = True
        ' Refresh paints the label at once, before EOkulAc enters BEKLE's wait loop.
        ExcelBekle.Refresh()
        RadioButton1.Checked = True
        Button1.Visible = True
        WebBrowser1.Visible = True
        EOkulAc()
    End Sub

    ''' <summary>
    ''' Both browsers are sent to a blank page before the form is disposed, which also closes it.
    ''' </summary>
    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        WebBrowser1.Navigate("about:blank")
        WebBrowser2.Navigate("about:blank")
        Dispose()
    End Sub

    ''' <summary>
    ''' Builds a page postback call from two spinners. Each value n maps to the zero-based control
    ''' index n-1, written with two digits. Example: NumericUpDown1 = 2 and NumericUpDown2 = 1 give
    ''' "__doPostBack('rptProjeler$ctl01$rptKullanicilar$ctl00$LinkButton1','')". The designer
    ''' limits both spinners to 1 through 15, so every value reaches a case.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click

        Dim sNumber1 As String
        Dim sNumber2 As String

        Select Case NumericUpDown1.Value
            Case 1
                sNumber1 = "__doPostBack('rptProjeler$ctl00"
            Case 2
                sNumber1 = "__doPostBack('rptProjeler$ctl01"
            Case 3
                sNumber1 = "__doPostBack('rptProjeler$ctl02"
            Case 4
                sNumber1 = "__doPostBack('rptProjeler$ctl03"
            Case 5
                sNumber1 = "__doPostBack('rptProjeler$ctl04"
            Case 6
                sNumber1 = "__doPostBack('rptProjeler$ctl05"
            Case 7
                sNumber1 = "__doPostBack('rptProjeler$ctl06"
            Case 8
                sNumber1 = "__doPostBack('rptProjeler$ctl07"
            Case 9
                sNumber1 = "__doPostBack('rptProjeler$ctl08"
            Case 10
                sNumber1 = "__doPostBack('rptProjeler$ctl09"
            Case 11
                sNumber1 = "__doPostBack('rptProjeler$ctl10"
            Case 12
                sNumber1 = "__doPostBack('rptProjeler$ctl11"
            Case 13
                sNumber1 = "__doPostBack('rptProjeler$ctl12"
            Case 14
                sNumber1 = "__doPostBack('rptProjeler$ctl13"
            Case 15
                sNumber1 = "__doPostBack('rptProjeler$ctl14"
        End Select

        Select Case NumericUpDown2.Value
            Case 1
                sNumber2 = "$rptKullanicilar$ctl00$LinkButton1','')"
            Case 2
                sNumber2 = "$rptKullanicilar$ctl01$LinkButton1','')"
            Case 3
                sNumber2 = "$rptKullanicilar$ctl02$LinkButton1','')"
            Case 4
                sNumber2 = "$rptKullanicilar$ctl03$LinkButton1','')"
            Case 5
                sNumber2 = "$rptKullanicilar$ctl04$LinkButton1','')"
            Case 6
                sNumber2 = "$rptKullanicilar$ctl05$LinkButton1','')"
            Case 7
                sNumber2 = "$rptKullanicilar$ctl06$LinkButton1','')"
            Case 8
                sNumber2 = "$rptKullanicilar$ctl07$LinkButton1','')"
            Case 9
                sNumber2 = "$rptKullanicilar$ctl08$LinkButton1','')"
            Case 10
                sNumber2 = "$rptKullanicilar$ctl09$LinkButton1','')"
            Case 11
                sNumber2 = "$rptKullanicilar$ctl10$LinkButton1','')"
            Case 12
                sNumber2 = "$rptKullanicilar$ctl11$LinkButton1','')"
            Case 13
                sNumber2 = "$rptKullanicilar$ctl12$LinkButton1','')"
            Case 14
                sNumber2 = "$rptKullanicilar$ctl13$LinkButton1','')"
            Case 15
                sNumber2 = "$rptKullanicilar$ctl14$LinkButton1','')"

        End Select

        CallJS("document.forms[0].target = '_self';")
        ' No BEKLE follows this call. The user watches the page and presses Button11 once the
        ' portal's home page is showing.
        CallJS(sNumber1 + sNumber2)

    End Sub

    Private Sub Button10_Click(sender As Object, e As EventArgs) Handles Button10.Click

    End Sub

    ''' <summary>
    ''' Hiding the browser reveals the absence grid panel behind it. The hidden browser is still
    ''' driven by script for the rest of the process.
    ''' </summary>
    Private Sub Button11_Click(sender As Object, e As EventArgs) Handles Button11.Click

        WebBrowser1.Visible = False
        giris_yapildi_devamet()

    End Sub

    ''' <summary>
    ''' Continues after the manual login. It opens the module chosen by the level radio buttons and
    ''' waits, then opens the daily absence entry page and waits again. It then writes the date and
    ''' hands off to the processing routine for that level. If any step in the Try block fails, for
    ''' example because a module element is missing when login is not complete, the user is warned
    ''' and the form is disposed.
    ''' </summary>
    Public Function giris_yapildi_devamet()
        ' "E" lets the second half run. The Catch block sets "H", so a failed login never touches
        ' the page again.
        Dim Variable As Char = "E"c
        Try
            If RadioButton1.Checked = True Then
                WebBrowser1.Document.All("mdlOOK").InvokeMember("click")
            Else
                WebBrowser1.Document.All("mdlIOK").InvokeMember("click")
            End If

            BEKLE()
        Catch ex As Exception
            Variable = "H"c
            MsgBox("GİRİŞİNİZ YAPILMAMIŞ, LÜTFEN GİRİŞ İŞLEMLERİNİZ TAMAMLANDIKTAN SONRA BU BUTONA BASINIZ", , "UYARI")
            ' Me.Dispose does not leave the function. The Variable check below is what stops the
            ' processing after this point.
            Me.Dispose()
        End Try
        If Variable = "E" Then
            If RadioButton1.Checked = True Then
                ' The secondary level opens the entry page through a link matched by its text. The
                ' primary level uses a table cell matched by its title.
                LinkeTikla("Günlük Devamsızlık Girişi")
            Else
                YandakiButonlaraTikla("Günlük Devamsızlık Girişi")
            End If
            BEKLE()
            If RadioButton1.Checked = True Then
                ' The date input has a different id on each level's page. That is why it is set
                ' inside the same branch that picks the routine.
                WebBrowser1.Document.GetElementById("Us_tarih1_txtTarihGiris").InnerText = tarih
                OrtaOgretim_Isle()
            Else
                WebBrowser1.Document.GetElementById("txtTarih").InnerText = tarih
                IlkOgretim_Isle()
            End If
            ExcelBekle.Visible = False
        End If

        Return 1
    End Function

    ''' <summary>
    ''' Selects the secondary-level class option whose text equals isim once spaces and "&amp;nbsp;"
    ''' sequences are removed from both sides. Example: option text " 9 / A " and isim "9/A" both
    ''' become "9/A" and match. Every matching option is marked selected. The result is True if at
    ''' least one matched, otherwise False.
    ''' </summary>
    Public Function listedensec_orta(ByVal isim As String) As Object
        Dim ddList1, el As HtmlElement
        listedensec_orta = False
        ddList1 = WebBrowser1.Document.All.Item("Us_SinifSube1_ddlSinifSube")
        Dim str As String
        isim = isim.Replace(" ", "")
        For Each el In ddList1.Children
            str = el.InnerText
            ' "&nbsp;" is removed before "&nbsp" so the semicolon goes with it instead of being
            ' left behind.
            str = str.Replace("&nbsp;", "")
            str = str.Replace("&nbsp", "")
            str = str.Replace(" ", "")
            If str = isim Then
                el.SetAttribute("selected", True)
                listedensec_orta = True
            End If
        Next
    End Function

    ''' <summary>
    ''' Same matching as listedensec_orta, but against the primary-level dropdown "ddlSinifiSube".
    ''' </summary>
    Public Function listedensec_ilk(ByVal isim As String) As Object
        Dim ddList1, el As HtmlElement
        listedensec_ilk = False
        ddList1 = WebBrowser1.Document.All.Item("ddlSinifiSube")
        Dim str As String
        isim = isim.Replace(" ", "")
        For Each el In ddList1.Children
            str = el.InnerText
            str = str.Replace("&nbsp;", "")
            str = str.Replace("&nbsp", "")
            str = str.Replace(" ", "")
            If str = isim Then

                el.SetAttribute("selected", True)
                listedensec_ilk = True
            End If
        Next
    End Function

    ''' <summary>
    ''' Primary-level transfer. For each class name in IsleneceksiniflarDgv column 0, it selects the
    ''' class on the page, submits in "Listele" mode and waits. It then ticks a box for each absence
    ''' row of that class whose student number and name both match a row on the page, and saves.
    ''' Classes that cannot be selected are collected for the final message. The form is disposed at
    ''' the end.
    ''' </summary>
    Public Function IlkOgretim_Isle()
        Dim tc, adsoyad, sinif, yokdurum, s2ad As String
        ' First throws if no input has the className "submitButton". In that case the routine
        ' stops before any class is processed.
        Dim TCno2 As HtmlElement = (From el As HtmlElement In WebBrowser1.Document.GetElementsByTagName("input") Where el.GetAttribute("className") = "submitButton").First 'Tc Yalnizca 1 Ekrandadir
        Dim tagname As String
        Dim i, adet, islenen As Integer
        islenen = 0
        Dim b1, b2, b3 As Integer
        Dim tagName1 As String = "dgListe_chkTamGun_"
        Dim tagname2 As String = "dgListe_chkYarimGun_"
        tagname = "dgListe_chkGec_"
        Dim hatalisiniflar As String
        ' "-" marks an empty list. The first failed class replaces it, and later ones are appended
        ' after a comma.
        hatalisiniflar = "-"

        Dim ilce2 As HtmlElementCollection
        Dim ilce22 As HtmlElement

        For i = 0 To IsleneceksiniflarDgv.Rows.Count - 1
            s2ad = Trim(IsleneceksiniflarDgv.Rows(i).Cells(0).Value)
            If listedensec_ilk(s2ad) = True Then
                ExcelBekle.Text = "YOKLAMA ISLENIYOR" & Chr(13) & "ISLENEN SINIF" & Chr(13) & s2ad
                ExcelBekle.Refresh()
                CallJS("var frm; frm = document.getElementById(""Form1""); frm.pageMode.value = ""Listele""; frm.submit();")
                BEKLE()
                islenen = islenen + 1
                ' The record count is the first space-separated word of the label. Example: a
                ' label reading "32 ..." gives b3 = 32, so page rows 0 through 31 are scanned. A
                ' non-numeric first word makes the implicit conversion throw.
                b3 = Split(WebBrowser1.Document.GetElementById("lblKayitSayisi").InnerText, " ")(0)
                For b1 = 0 To IslenecekdevamsizliklarDgv.Rows.Count - 1
                    If Trim(IslenecekdevamsizliklarDgv.Rows(b1).Cells(2).Value) = s2ad Then
                        adsoyad = IslenecekdevamsizliklarDgv.Rows(b1).Cells(1).Value
                        ' Names are cut to their first 30 characters, and the page side below gets
                        ' the same cut, so a 35-character name is compared by its first 30
                        ' characters only.
                        If Len(adsoyad) > 30 Then adsoyad = Mid(Trim(adsoyad), 1, 30)
                        tc = IslenecekdevamsizliklarDgv.Rows(b1).Cells(0).Value
                        yokdurum = IslenecekdevamsizliklarDgv.Rows(b1).Cells(3).Value
                        For b2 = 0 To b3 - 1
                            ' Row b2 + 1 is read because row 0 of dgListe is its header. Cell 4
                            ' holds the name and cell 3 the number compared below. The checkbox
                            ' ids use the zero-based b2 itself.
                            sinif = Trim(WebBrowser1.Document.GetElementById("dgListe").GetElementsByTagName("tr")(b2 + 1).GetElementsByTagName("td")(4).InnerText)
                            If Len(sinif) > 30 Then sinif = Mid(Trim(sinif), 1, 30)
                            ' A tick happens only when both the student number from grid column 0
                            ' and the trimmed, truncated name agree with the page row.
                            If Trim(WebBrowser1.Document.GetElementById("dgListe").GetElementsByTagName("tr")(b2 + 1).GetElementsByTagName("td")(3).InnerText) = tc And sinif = adsoyad Then
                                ' "GEC" maps to chkGec, "TAM GUN" to chkTamGun, and both half-day
                                ' values to the single chkYarimGun box. Any other value leaves the
                                ' row unticked. Each tick also sets that row's hidden
                                ' dgListe_hdnSecim_ field to 1.
                                If yokdurum = "GEC" Then
                                    WebBrowser1.Document.GetElementById(tagname & b2).SetAttribute("checked", "1")
                                    WebBrowser1.Document.GetElementById("dgListe_hdnSecim_" & b2).InnerText = 1
                                End If

                                If yokdurum = "TAM GUN" Then
                                    WebBrowser1.Document.GetElementById(tagName1 & b2).SetAttribute("checked", "1")
                                    WebBrowser1.Document.GetElementById("dgListe_hdnSecim_" & b2).InnerText = 1
                                End If

                                If yokdurum = "OGLEDEN SONRA YARIM" Or yokdurum = "SABAHTAN YARIM" Then
                                    WebBrowser1.Document.GetElementById(tagname2 & b2).SetAttribute("checked", "1")
                                    WebBrowser1.Document.GetElementById("dgListe_hdnSecim_" & b2).InnerText = 1
                                End If
                            End If
                        Next
                    End If
                Next
                ' Saving clicks every image whose alt text is "Kaydet", then waits for the
                ' resulting page load before the next class is selected.
                ilce2 = WebBrowser1.Document.GetElementsByTagName("img")
                For Each ilce22 In ilce2
                    If ilce22.GetAttribute("alt").Equals("Kaydet") Then
                        ilce22.InvokeMember("click")
                    End If
                Next
                BEKLE()

            Else
                If hatalisiniflar = "-" Then
                    hatalisiniflar = s2ad
                Else
                    hatalisiniflar = hatalisiniflar & ", " & s2ad
                End If
            End If
        Next
        ' islenen counts classes that were found in the dropdown, not students. Example: 5 classes
        ' with 3 found gives the partial message "3 of 5", followed by the 2 unfound names. Every
        ' outcome blanks both browsers and disposes the form.
        adet = IsleneceksiniflarDgv.Rows.Count
        ExcelBekle.Visible = False
        If islenen = 0 Then
            MsgBox("          Hicbir Yoklama Bilgisi Islenmedi. Yoklamalarinizin Tamami Ortaogretim Olabilir. Lutfen Giris Yapmadan Once Ortaogretim(9-10-11-12) Secenegini Secip Tekrar Deneyin.", , "SONUC")
            WebBrowser1.Navigate("about:blank")
            WebBrowser2.Navigate("about:blank")
            Me.Dispose()
        ElseIf islenen < adet Then
            MsgBox("          Yoklamasi Islenecek Olan " & adet & " Adet Siniftan " & islenen & " Adetinin Yoklamasi Basariyla Islendi. Geriye Kalan " & adet - islenen & " Adet Sinifiniz Ortaogretim Bolununuze Ait Olabilir. Eger Daha Once Ortaogretim Yoklamalarinizi Islemediyseniz Lutfen Giris Yapmadan Once Ortaogretim(9-10-11-12) Secenegini Secip Ortaogretim Yoklamalarinizi da Isleyiniz. Yoklamasi Islenemeyen Siniflariniz:" & Chr(13) & hatalisiniflar, , "SONUC")
            WebBrowser1.Navigate("about:blank")
            WebBrowser2.Navigate("about:blank")
            Me.Dispose()
        ElseIf islenen = adet Then
            MsgBox("          Tum Yoklamalariniz Basariyla E-Okula Islendi.!", , "SONUC")
            WebBrowser1.Navigate("about:blank")
            WebBrowser2.Navigate("about:blank")
            Me.Dispose()
        End If

        Return 1
    End Function

    ''' <summary>
    ''' Secondary-level transfer, following the same steps as IlkOgretim_Isle. It differs in three
    ''' ways: the grid ids use the "dgListem" prefix, "NOBETCI" has its own box, and morning and
    ''' afternoon half days tick separate boxes. Saving is done by script rather than by clicking an
    ''' image.
    ''' </summary>
    Public Function OrtaOgretim_Isle()
        Dim tc, adsoyad, sinif, yokdurum, s2ad As String
        Dim TCno2 As HtmlElement = (From el As HtmlElement In WebBrowser1.Document.GetElementsByTagName("input") Where el.GetAttribute("className") = "submitButton").First 'Tc Yalnizca 1 Ekrandadir
        Dim tagname As String
        Dim i, adet, islenen As Integer
        islenen = 0
        Dim b1, b2, b3 As Integer
        Dim tagName1 As String = "dgListem_chkTamGun_"
        Dim tagname2 As String = "dgListem_chkYarimGunSabah_"
        Dim tagname3 As String = "dgListem_chkYarimGunOglen_"
        tagname = "dgListem_chkGec_"
        Dim tagname4 As String = "dgListem_chkNobet_"
        Dim hatalisiniflar As String
        hatalisiniflar = "-"

        For i = 0 To IsleneceksiniflarDgv.Rows.Count - 1
            s2ad = Trim(IsleneceksiniflarDgv.Rows(i).Cells(0).Value)
            If listedensec_orta(s2ad) = True Then
                ExcelBekle.Text = "YOKLAMA ISLENIYOR" & Chr(13) & "ISLENEN SINIF" & Chr(13) & s2ad
                ExcelBekle.Refresh()
                CallJS("var frm; frm = document.getElementById(""Form1""); frm.pageMode.value = ""Listele""; frm.submit();")
                BEKLE()
                islenen = islenen + 1
                b3 = Split(WebBrowser1.Document.GetElementById("lblKayitSayisi").InnerText, " ")(0)
                For b1 = 0 To IslenecekdevamsizliklarDgv.Rows.Count - 1
                    If Trim(IslenecekdevamsizliklarDgv.Rows(b1).Cells(2).Value) = s2ad Then
                        adsoyad = IslenecekdevamsizliklarDgv.Rows(b1).Cells(1).Value
                        If Len(adsoyad) > 30 Then adsoyad = Mid(Trim(adsoyad), 1, 30)
                        tc = IslenecekdevamsizliklarDgv.Rows(b1).Cells(0).Value
                        yokdurum = IslenecekdevamsizliklarDgv.Rows(b1).Cells(3).Value
                        For b2 = 0 To b3 - 1
                            sinif = Trim(WebBrowser1.Document.GetElementById("dgListem").GetElementsByTagName("tr")(b2 + 1).GetElementsByTagName("td")(4).InnerText)
                            If Len(sinif) > 30 Then sinif = Mid(Trim(sinif), 1, 30)
                            If Trim(WebBrowser1.Document.GetElementById("dgListem").GetElementsByTagName("tr")(b2 + 1).GetElementsByTagName("td")(3).InnerText) = tc And sinif = adsoyad Then
                                If yokdurum = "GEC" Then
                                    WebBrowser1.Document.GetElementById(tagname & b2).SetAttribute("checked", "1")
                                    WebBrowser1.Document.GetElementById("dgListem_hdnSecim_" & b2).InnerText = 1
                                End If
                                If yokdurum = "NOBETCI" Then
                                    WebBrowser1.Document.GetElementById(tagname4 & b2).SetAttribute("checked", "1")
                                    WebBrowser1.Document.GetElementById("dgListem_hdnSecim_" & b2).InnerText = 1
                                End If

                                If yokdurum = "TAM GUN" Then
                                    WebBrowser1.Document.GetElementById(tagName1 & b2).SetAttribute("checked", "1")
                                    WebBrowser1.Document.GetElementById("dgListem_hdnSecim_" & b2).InnerText = 1
                                End If
                                If yokdurum = "SABAHTAN YARIM" Then
                                    WebBrowser1.Document.GetElementById(tagname2 & b2).SetAttribute("checked", "1")
                                    WebBrowser1.Document.GetElementById("dgListem_hdnSecim_" & b2).InnerText = 1
                                End If
                                If yokdurum = "OGLEDEN SONRA YARIM" Then
                                    WebBrowser1.Document.GetElementById(tagname3 & b2).SetAttribute("checked", "1")
                                    WebBrowser1.Document.GetElementById("dgListem_hdnSecim_" & b2).InnerText = 1
                                End If

                            End If
                        Next
                    End If
                Next

                ' Saving sets hiddenKaydet to "Kaydet" and submits the form, but only when the
                ' page's own Beklet(13) call returns a truthy value.
                CallJS("var frm; frm = document.getElementById(""Form1""); if (Beklet(13)) {frm.hiddenKaydet.value= ""Kaydet""; frm.submit();}")
                BEKLE()
            Else
                ' A class that no dropdown option matched is recorded here and no listing or save
                ' is done for it.
                If hatalisiniflar = "-" Then
                    hatalisiniflar = s2ad
                Else
                    hatalisiniflar = hatalisiniflar & ", " & s2ad
                End If
            End If
        Next
        adet = IsleneceksiniflarDgv.Rows.Count
        ExcelBekle.Visible = False
        If islenen = 0 Then
            MsgBox("          Hicbir Yoklama Bilgisi Islenmedi. Yoklamalarinizin Tamami Ilkokul-Ortaokul Olabilir. Lutfen Giris Yapmadan Once Ilkokul-Ortaokul(5-6-7-8) Secenegini Secip Tekrar Deneyin.", , "SONUC")
            WebBrowser1.Navigate("about:blank")
            WebBrowser2.Navigate("about:blank")
            Me.Dispose()
        ElseIf islenen < adet Then
            MsgBox("          Yoklamasi Islenecek Olan " & adet & " Adet Siniftan " & islenen & " Adetinin Yoklamasi Basariyla Islendi. Geriye Kalan " & adet - islenen & " Adet Sinifiniz Ilkokul-Ortaokul Bolununuze Ait Olabilir. Eger Daha Once Ilkokul-Ortaokul Yoklamalarinizi Islemediyseniz Lutfen Giris Yapmadan Once Ilkokul-Ortaokul(5-6-7-8) Secenegini Secip Ilkokul-Ortaokul Yoklamalarinizi da Isleyiniz. Yoklamasi Islenemeyen Siniflariniz:" & Chr(13) & hatalisiniflar, , "SONUC")
            WebBrowser1.Navigate("about:blank")
            WebBrowser2.Navigate("about:blank")
            Me.Dispose()
        ElseIf islenen = adet Then
            MsgBox("          Tum Yoklamalariniz Basariyla E-Okula Islendi.!", , "SONUC")
            WebBrowser1.Navigate("about:blank")
            WebBrowser2.Navigate("about:blank")
            Me.Dispose()
        End If
        Return 1
    End Function

    'Function to execute a command via JavaScript
    Private Function CallJS(ByVal script As String)
        ' Runs the script through the page's eval by way of InvokeScript and returns whatever eval
        ' yields as an Object. It needs a document to be loaded in WebBrowser1.
        Return WebBrowser1.Document.InvokeScript("eval", New String() {script})
    End Function

    Private Sub Label15_Click(sender As Object, e As EventArgs) Handles Label15.Click
        ' The help text explains to the user how to count the two spinner values that Button1
        ' turns into its postback indexes.
        MsgBox("KAÇINCI KUTU NE DEMEK?" & Chr(13) & "          Mebbis ana sayfasında üzerine mouse ile geldiğinizde arkası dönen sıra sıra kutucuklar vardır. Mebbis hesabının içeriğine göre E-Okul kutucuğu bazen 2. kutucuk olarak, bazen 3. kutucuk olarak veya farklı konumlarda karşımıza çıkabilir. Siz ilk kutucuktan itibaren sağa doğru sayarak E-Okul kutucuğunun kaçıncı kutu olduğunu bulup 'KAÇINCI KUTU' bilgisi olarak yazın." & Chr(13) & Chr(13) & "KAÇINCI T.C. NE DEMEK?" & Chr(13) & "          E-Okul kutucuğunun üzerine mouse ile gelince arkası döner ve hesabınıza tanımlanmış T.C. Kimlik numaralarına bağlı olarak 1 veya daha fazla sayıda T.C. kimlik numarası görünür. Bu T.C. kimlik numaralarından kaçıncısı ile işlem yapacaksanız onun sırasını 'KAÇINCI T.C.' bilgisi olarak yazın. (Sadece 1 adet T.C. Kimlik numarası yazıyorsa kutucuğa 1 yazın, eğer mesela 3 adet T.C. numarası varsa ve siz ikinci sıradaki T.C. numarası ile işlem yapacaksanız kutucuğa 2 yazın)" & Chr(13) & Chr(13) & "NOT: E-OKUL KUTUCUĞUNUN ÜZERİNE MOUSE İLE GELDİĞİNİZDE KUTUCUK TERS DÖNÜNCE GÖRÜNEN T.C. KİMLİK NUMARALARINA MOUSE İLE TIKLAMAYIN! AŞAĞIDAKİ 'GİT' BUTONUNA TIKLAYIN.!")
    End Sub
End Class
