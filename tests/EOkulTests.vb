' e-Okul against the stand-in e-Okul / MEBBIS pages: student import for middle schools (Form3 Button15 -> Form36) and
' high schools (Form3 Button14 -> Form35), and a day's absences sent to e-Okul (Form56, as Form50 opens it).
Imports BeldaZa.smsdataDataSetTableAdapters

Public Class EOkulTests
    Inherits ProgramTesti

    ' The e-Okul account typed in Form2 (the stand-in's seed schools), and the blank page Form36 shows the code image in.
    Private Shared Sub EOkulHesabi(ByVal kadi As String, ByVal sifre As String)
        ' Keeps "ilk_giris" in the first four columns and the e-Okul name and password in the last
        ' two. The table is cleared first so that only this account can be read.
        Dim k As New kullanici_bilgileriTableAdapter
        k.TumunuSil()
        k.Insert("ilk_giris", "ilk_giris", "ilk_giris", "ilk_giris", kadi, sifre)
        IO.Directory.CreateDirectory("Tampon")
        ' File.Copy without overwrite throws if Tampon\bos.html already exists in the current
        ' directory, so each test must start without that file.
        IO.File.Copy(IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Tampon", "bos.html"), IO.Path.Combine("Tampon", "bos.html"))
    End Sub

    ' Runs the steps once the dialog's Load has ended (its waiting label hidden): Load waits for the sign-in page
    ' in a message loop, in which the dialog already shows.
    Private Shared Sub Yuklenince(ByVal f As Form, ByVal bekleme As Label, ByVal adimlar As Action)
        ' Polls every 50 ms while the waiting label is visible. Once it is hidden, the timer is
        ' disposed before the steps run, so the steps run only once even though they pump messages
        ' in which another tick could otherwise fire.
        Dim saat As New Timer With {.Interval = 50}
        AddHandler saat.Tick, Sub()
                                  If bekleme.Visible Then Return
                                  saat.Dispose()
                                  adimlar()
                              End Sub
        saat.Start()
    End Sub

    <Fact>
    Public Sub OrtaokulOgrencileriVelileriyleKaydedilir()
        EOkulHesabi("ornekmudur", "eokul1001")
        ' A student already present before the import: the final count of 5 is this row plus the 4
        ' the import reports as saved.
        Call New OgrencilerTableAdapter().Insert("102", "Mehmet Kaya", "6-A", Today, "", "", "", Today, "")
        Dim form3 = BeldaZa.My.MyProject.Forms.Form3
        form3.Show()
        Using d As New Diyalog
            ' The steps run inside the modal Form36 once its Load has ended. The clicks go in this
            ' fixed order, and Diyalog answers each message they raise; the second message is the
            ' check's "completed, but" notice.
            d.Acilinca(Of BeldaZa.Form36)(Sub(f) Yuklenince(f, f.ExcelBekle, Sub()
                                                                          f.TextBox1.Text = "1234"
                                                                          f.Button1.PerformClick()
                                                                          f.Button5.PerformClick()
                                                                          f.Button3.PerformClick()
                                                                          f.Button7.PerformClick()
                                                                          f.Button6.PerformClick()
                                                                          f.Button8.PerformClick()
                                                                          f.Button2.PerformClick()
                                                                      End Sub))
            form3.Button15.PerformClick()
            ' When Form36 closes, Form3 is enabled again.
            Assert.True(form3.Enabled)
            Assert.Equal(4, d.Mesajlar.Count)
            Assert.StartsWith("Kontrol Isleminiz Tamamlandi, Ancak", d.Mesajlar(1))
            Assert.Equal("4 Ogrenci Sisteme Basariyla Kaydedildi.!", d.SonMesaj)
        End Using
        Assert.Equal(5L, Sorgula("SELECT COUNT(*) FROM Ogrenciler"))
        ' The parent's name, relationship, mobile number and class are taken from e-Okul. Student
        ' 103 gets "Diğer" with an empty number.
        Assert.Equal("Fatma Yılmaz|Anne|5321010101|5. Sınıf / A Şubesi", Sorgula("SELECT veli_adi_soyadi || '|' || yakinlik || '|' || veli_cep || '|' || sinif_adi FROM Ogrenciler WHERE ogrenci_kodu = '101'"))
        Assert.Equal("Hasan Çelik|Baba|5352010101", Sorgula("SELECT veli_adi_soyadi || '|' || yakinlik || '|' || veli_cep FROM Ogrenciler WHERE ogrenci_kodu = '201'"))
        Assert.Equal("Diğer|", Sorgula("SELECT yakinlik || '|' || veli_cep FROM Ogrenciler WHERE ogrenci_kodu = '103'"))
    End Sub

    <Fact>
    Public Sub LiseOgrencileriVelileriyleKaydedilir()
        EOkulHesabi("denememudur", "eokul1002")
        Call New OgrencilerTableAdapter().Insert("902", "Selin Aydin", "9-A", Today, "", "", "", Today, "")
        Dim form3 = BeldaZa.My.MyProject.Forms.Form3
        form3.Show()
        Using d As New Diyalog
            d.Acilinca(Of BeldaZa.Form35)(Sub(f) Yuklenince(f, f.ExcelBekle, Sub()
                                                                          f.TextBox1.Text = "7"
                                                                          f.Button1.PerformClick()
                                                                          f.Button5.PerformClick()
                                                                          f.Button3.PerformClick()
                                                                          f.Button7.PerformClick()
                                                                          f.Button6.PerformClick()
                                                                          f.Button8.PerformClick()
                                                                          f.Button2.PerformClick()
                                                                      End Sub))
            form3.Button14.PerformClick()
            Assert.True(form3.Enabled)
            Assert.Equal(4, d.Mesajlar.Count)
            Assert.StartsWith("Kontrol Isleminiz Tamamlandi, Ancak", d.Mesajlar(1))
            Assert.Equal("4 Ogrenci Sisteme Basariyla Kaydedildi.!", d.SonMesaj)
        End Using
        Assert.Equal(5L, Sorgula("SELECT COUNT(*) FROM Ogrenciler"))
        Assert.Equal("Mustafa Öztürk|Baba|5429010101|9. Sınıf / A Şubesi", Sorgula("SELECT veli_adi_soyadi || '|' || yakinlik || '|' || veli_cep || '|' || sinif_adi FROM Ogrenciler WHERE ogrenci_kodu = '901'"))
        Assert.Equal("Leyla Koç|Anne|5441001001|10. Sınıf / C Şubesi", Sorgula("SELECT veli_adi_soyadi || '|' || yakinlik || '|' || veli_cep || '|' || sinif_adi FROM Ogrenciler WHERE ogrenci_kodu = '1001'"))
        ' The high-school import leaves 903 with "--" as the relationship and no number, unlike
        ' the middle-school "Diğer".
        Assert.Equal("--|", Sorgula("SELECT yakinlik || '|' || veli_cep FROM Ogrenciler WHERE ogrenci_kodu = '903'"))
    End Sub

    ' The stand-in's sign-in: a code of 1-4 digits and the stored user name and password; each refusal reloads the page.
    <Fact>
    Public Sub GirisKoduVeSifreDenetlenir()
        EOkulHesabi("ornekmudur", "eokul1001")
        Dim f = BeldaZa.My.MyProject.Forms.Form36
        ' The account is set before Show. The four attempts bring three refusals in turn (a code
        ' with a letter, the account, a five-digit code), and the last attempt signs in, filling
        ' DataGridView3 with the school's two classes.
        f.Kadi = "ornekmudur"
        f.Sifre = "yanlis"
        Using d As New Diyalog
            f.Show()
            For Each adim In {"12a", "99", "12345", "99"}
                f.TextBox1.Text = adim
                f.Button1.PerformClick()
                f.Sifre = "eokul1001"
                ' Each attempt pumps messages for one second so the page reload, and Diyalog's
                ' answer to any message box, happen before the next code is typed.
                Dim bitis = Now.AddSeconds(1)
                Do Until Now > bitis
                    Application.DoEvents()
                Loop
            Next
            Assert.Equal(3, d.Mesajlar.Count)
            Assert.StartsWith("Guvenlik Kodunu Yanlis Girdiniz", d.Mesajlar(0))
            Assert.StartsWith("E-Okul Kullanici Adiniz veya Sifreniz Hatalidir", d.Mesajlar(1))
            Assert.StartsWith("Guvenlik Kodu 9999 Sayisindan", d.Mesajlar(2))
        End Using
        Assert.Equal({"5. Sınıf / A Şubesi", "6. Sınıf / B Şubesi"}, f.DataGridView3.Rows.Cast(Of DataGridViewRow)().Select(Function(r) CStr(r.Cells(1).Value)))
    End Sub

    ' Form56 as Form50 fills it: its two grids, the date and the e-Okul account; the user signs in on the MEBBIS page
    ' (its module box: Button1 with box 1, T.C. 1) and goes on with Button11.
    Private Shared Function Form56Ac(ByVal kadi As String, ByVal sifre As String, ByVal ParamArray devamsizliklar()() As String) As BeldaZa.Form56
        ' Each row (number, name, class, kind) goes into IslenecekdevamsizliklarDgv as given. Its
        ' class, satir(2), is added to IsleneceksiniflarDgv only once, so two rows of "10. Sınıf /
        ' C Şubesi" give one class row.
        Dim f = BeldaZa.My.MyProject.Forms.Form56
        For Each satir In devamsizliklar
            f.IslenecekdevamsizliklarDgv.Rows.Add(satir)
            If Not f.IsleneceksiniflarDgv.Rows.Cast(Of DataGridViewRow)().Any(Function(r) CStr(r.Cells(0).Value) = satir(2)) Then f.IsleneceksiniflarDgv.Rows.Add(satir(2))
        Next
        ' Fixed to the same date EOkuldakiDevamsizliklar filters on.
        f.tarih = "05/03/2025"
        f.Kadi = kadi
        f.Sifre = sifre
        Return f
    End Function

    Private Shared Sub ModuleGir(ByVal f As BeldaZa.Form56)
        f.NumericUpDown1.Value = 1
        f.NumericUpDown2.Value = 1
        f.Button1.PerformClick()
        Dim bitis = Now.AddSeconds(20)
        ' Waits up to 20 s for the page to contain mdlOOK, then clicks Button11 either way. On
        ' timeout, Button11 meets whatever page is showing.
        Do Until f.WebBrowser1.Document.GetElementById("mdlOOK") IsNot Nothing OrElse Now > bitis
            Application.DoEvents()
        Loop
        f.Button11.PerformClick()
    End Sub

    ' The absences the stand-in e-Okul keeps for a school on 05/03/2025, as "number:box".
    Private Shared Function EOkuldakiDevamsizliklar(ByVal kurum As String) As String()
        ' Keeps one school's rows on the fixed date and builds "no:tur" strings. Sorting is by
        ' string, so "1001:Nobet" and "1002:YarimGunSabah" come before "901:TamGun".
        Return Satirlar("eokul_devamsizlik").Where(Function(x) x("kurum_kodu") = kurum AndAlso x("tarih") = "05/03/2025").
            Select(Function(x) x("no") & ":" & x("tur")).OrderBy(Function(x) x).ToArray()
    End Function

    <Fact>
    Public Sub LiseDevamsizliklariEOkulaIslenir()
        Using d As New Diyalog
            ' The three kinds arrive in e-Okul as Nobet (NOBETCI), YarimGunSabah (SABAHTAN YARIM)
            ' and TamGun (TAM GUN).
            Dim f = Form56Ac("denememudur", "eokul1002", {"901", "Burak Öztürk", "9. Sınıf / A Şubesi", "TAM GUN"},
                             {"1002", "Can Yıldız", "10. Sınıf / C Şubesi", "SABAHTAN YARIM"}, {"1001", "Deniz Koç", "10. Sınıf / C Şubesi", "NOBETCI"})
            ' Diyalog is created before Show so that message boxes raised during loading are
            ' answered and recorded too.
            f.Show()
            ModuleGir(f)
            Assert.Equal("Tum Yoklamalariniz Basariyla E-Okula Islendi.!", d.SonMesaj)
        End Using
        Assert.Equal({"1001:Nobet", "1002:YarimGunSabah", "901:TamGun"}, EOkuldakiDevamsizliklar("700102"))
    End Sub

    ' The middle-school branch (ddlSinifiSube, dgListe, the Kaydet image); a class e-Okul does not have is named. Form56
    ' is shown modally over the main window, as Form50 shows it, and gives the window back when its result closes it.
    <Fact>
    Public Sub OrtaokulDevamsizliklariIslenirBilinmeyenSinifBildirilir()
        SaveSetting("MyCol", "Datas", "Sis2", "H")
        Dim ana = BeldaZa.My.MyProject.Forms.Form1
        ana.Show()
        Using d As New Diyalog
            Dim f = Form56Ac("ornekmudur", "eokul1001", {"102", "Mehmet Kaya", "5. Sınıf / A Şubesi", "GEC"},
                             {"101", "Ayşe Yılmaz", "5. Sınıf / A Şubesi", "OGLEDEN SONRA YARIM"}, {"301", "Veli Can", "7/C", "TAM GUN"})
            ' The handler runs on a Diyalog tick after ShowDialog has opened the form. Yuklenince
            ' then waits for ExcelBekle to hide before checking RadioButton2 and signing in.
            d.Acilinca(Of BeldaZa.Form56)(Sub(x) Yuklenince(x, x.ExcelBekle, Sub()
                                                                          x.RadioButton2.Checked = True
                                                                          ModuleGir(x)
                                                                      End Sub))
            ' ShowDialog returns only when Form56 closes, so the asserts that follow see it
            ' disposed and the main window enabled again.
            f.ShowDialog()
            Assert.True(f.IsDisposed)
            Assert.True(ana.Enabled)
            ' The rows span two classes, "5. Sınıf / A Şubesi" and "7/C". Only the first is known,
            ' hence 1 of 2, with the unknown class named after vbCr at the end of the message.
            Assert.StartsWith("Yoklamasi Islenecek Olan 2 Adet Siniftan 1 Adetinin Yoklamasi Basariyla Islendi.", d.SonMesaj)
            Assert.EndsWith(vbCr & "7/C", d.SonMesaj)
        End Using
        ' GEC is stored as Gec and OGLEDEN SONRA YARIM as YarimGun. Student 301 of the unknown
        ' class is not stored.
        Assert.Equal({"101:YarimGun", "102:Gec"}, EOkuldakiDevamsizliklar("700101"))
    End Sub

    ' Without a signed-in session the module is not on the page: Form56 says so and closes.
    <Fact>
    Public Sub MebbisSifresiYanlissaGirisYapilmamis()
        Using d As New Diyalog
            Dim f = Form56Ac("denememudur", "yanlis", {"901", "Burak Öztürk", "9. Sınıf / A Şubesi", "TAM GUN"})
            f.Show()
            f.Button1.PerformClick()
            ' Waits a fixed 3 s instead of polling, because the module element never appears after
            ' a refused sign-in.
            Dim bitis = Now.AddSeconds(3)
            Do Until Now > bitis
                Application.DoEvents()
            Loop
            Assert.Equal("Kullanıcı adı veya şifre hatalı!", f.WebBrowser1.Document.GetElementById("lblSorun").InnerText)
            ' Button11 reports that no sign-in took place and disposes the form.
            f.Button11.PerformClick()
            Assert.StartsWith("GİRİŞİNİZ YAPILMAMIŞ", d.SonMesaj)
            Assert.True(f.IsDisposed)
        End Using
    End Sub
End Class
