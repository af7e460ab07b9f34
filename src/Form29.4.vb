' Collects the SMS text and recipients that the user has ticked, then either previews the
' personalised messages or sends them. The three preview handlers copy checked rows from a grid
' into Form24's grid and show it modally. Button12_Click runs checks, asks a remote JSON service
' for the credit, gets the user's confirmation and fills the public Numaralar/Mesajlar arrays and
' Mesaj_Adeti. It then calls Mesaj_Gonder, which uses those fields together with Kullanici_Adi,
' Sifresi and Gonderen_Adi, so they must be set first. A successful send is logged through
' Gonderim_gecmisiTableAdapter.
Partial Public Class Form29
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Declared with 10000 slots each, but Button12_Click empties both before filling them, so only
    ''' the first Mesaj_Adeti entries are ever meaningful; index k of Numaralar pairs with index k
    ''' of Mesajlar.
    ''' </summary>
    Public Numaralar(9999), Mesajlar(9999) As String
    Public Mesaj_Adeti As Integer
    Public Kullanici_Adi As String
    Public Sifresi As String
    Public Gonderen_Adi, Mesaj_ID As String

    ''' <summary>
    ''' Its current Text is used as the sender name, and an empty item list blocks sending.
    ''' </summary>
    Friend WithEvents Gonderen_adlariComboBox As System.Windows.Forms.ComboBox
    ''' <summary>
    ''' Only row 0 is read: cell 0 gives the username and cell 1 the password; a grid with no rows
    ''' blocks sending.
    ''' </summary>
    Friend WithEvents Kullanici_bilgileriDataGridView As System.Windows.Forms.DataGridView


    Private Sub Button15_Click(sender As System.Object, e As System.EventArgs) Handles Button15.Click
        ' Whitespace-only text counts as empty because it is trimmed before the length test.
        If Len(Trim(TextBox2.Text)) = 0 Then
            MsgBox("          Mesaj Metni Bos. Lutfen Bir Mesaj Yaziniz.", MsgBoxStyle.OkOnly, "Mesaj Yok")
            Exit Sub
        End If
        ' The label text is compared literally with "0", so this check depends on the label
        ' holding the selected-recipient count.
        If Label21.Text = "0" Then
            MsgBox("          Mesaj Gondermek Icin Hicbir Veliyi Secmemissiniz. Lutfen Oncelikle Yukaridaki Listeden Mesaj Gondermek Istediginiz Kisileri Seciniz.", MsgBoxStyle.OkOnly, "Kisiler Secilmemis")
            Exit Sub
        End If
        ExcelBekle.Visible = True
        ExcelBekle.Refresh()

        Dim isim, numara, mesaj As String
        ' Clearing first keeps Form24 from showing rows left over from an earlier preview.
        Form24.DataGridView1.Rows.Clear()

        For i = 0 To DataGridView2.Rows.Count - 1
            ' Column 0 is the tick box, column 1 the name and column 2 the phone number; only
            ' ticked rows are previewed.
            If DataGridView2.Rows(i).Cells(0).Value = True Then
                numara = Trim(DataGridView2.Rows(i).Cells(2).Value)
                isim = Trim(DataGridView2.Rows(i).Cells(1).Value)
                ' Each "[AdSoyad]" placeholder becomes that row's trimmed name, so the lengths of
                ' the previews can differ per person.
                mesaj = Replace(Trim(TextBox2.Text), "[AdSoyad]", isim)
                ' Index 0 of SMSTuru is the only type that passes the text through
                ' TRKarakterTemizle; unlike the send path, OzelKarakterTemizle is not applied
                ' here.
                If SMSTuru.SelectedIndex = 0 Then
                    mesaj = TRKarakterTemizle(mesaj)
                End If
                Form24.DataGridView1.Rows.Add(numara, mesaj)
            End If
        Next
        ExcelBekle.Visible = False
        ' Modal, so this handler waits until the preview window is closed.
        Form24.ShowDialog()
    End Sub
    ''' <summary>
    ''' Works the same way as Button15_Click, but takes its text from TextBox3, its rows from
    ''' DataGridView3 and its count from Label23.
    ''' </summary>
    Private Sub Button19_Click(sender As System.Object, e As System.EventArgs) Handles Button19.Click
        If Len(Trim(TextBox3.Text)) = 0 Then
            MsgBox("          Mesaj Metni Bos. Lutfen Bir Mesaj Yaziniz.", MsgBoxStyle.OkOnly, "Mesaj Yok")
            Exit Sub
        End If
        If Label23.Text = "0" Then
            MsgBox("          Mesaj Gondermek Icin Hicbir Ogretmeni Secmemissiniz. Lutfen Oncelikle Yukaridaki Listeden Mesaj Gondermek Istediginiz Kisileri Seciniz.", MsgBoxStyle.OkOnly, "Kisiler Secilmemis")
            Exit Sub
        End If
        ExcelBekle.Visible = True
        ExcelBekle.Refresh()

        Dim isim, numara, mesaj As String
        Form24.DataGridView1.Rows.Clear()

        For i = 0 To DataGridView3.Rows.Count - 1
            If DataGridView3.Rows(i).Cells(0).Value = True Then
                numara = Trim(DataGridView3.Rows(i).Cells(2).Value)
                isim = Trim(DataGridView3.Rows(i).Cells(1).Value)
                mesaj = Replace(Trim(TextBox3.Text), "[AdSoyad]", isim)
                If SMSTuru.SelectedIndex = 0 Then
                    mesaj = TRKarakterTemizle(mesaj)
                End If
                Form24.DataGridView1.Rows.Add(numara, mesaj)
            End If
        Next
        ExcelBekle.Visible = False
        Form24.ShowDialog()
    End Sub
    ''' <summary>
    ''' Works the same way as Button15_Click, but takes its text from TextBox4, its rows from
    ''' DataGridView4 and its count from Label25.
    ''' </summary>
    Private Sub Button23_Click(sender As System.Object, e As System.EventArgs) Handles Button23.Click
        If Len(Trim(TextBox4.Text)) = 0 Then
            MsgBox("          Mesaj Metni Bos. Lutfen Bir Mesaj Yaziniz.", MsgBoxStyle.OkOnly, "Mesaj Yok")
            Exit Sub
        End If
        If Label25.Text = "0" Then
            MsgBox("          Mesaj Gondermek Icin Hicbir Kisiyi Secmemissiniz. Lutfen Oncelikle Yukaridaki Listeden Mesaj Gondermek Istediginiz Kisileri Seciniz.", MsgBoxStyle.OkOnly, "Kisiler Secilmemis")
            Exit Sub
        End If
        ExcelBekle.Visible = True
        ExcelBekle.Refresh()

        Dim isim, numara, mesaj As String
        Form24.DataGridView1.Rows.Clear()

        For i = 0 To DataGridView4.Rows.Count - 1
            If DataGridView4.Rows(i).Cells(0).Value = True Then
                numara = Trim(DataGridView4.Rows(i).Cells(2).Value)
                isim = Trim(DataGridView4.Rows(i).Cells(1).Value)
                mesaj = Replace(Trim(TextBox4.Text), "[AdSoyad]", isim)
                If SMSTuru.SelectedIndex = 0 Then
                    mesaj = TRKarakterTemizle(mesaj)
                End If
                Form24.DataGridView1.Rows.Add(numara, mesaj)
            End If
        Next
        ExcelBekle.Visible = False
        Form24.ShowDialog()
    End Sub
    ''' <summary>
    ''' Each check below hides ExcelBekle again before it exits, so the wait indicator never stays
    ''' on after a refusal.
    ''' </summary>
    Private Sub Button12_Click(sender As System.Object, e As System.EventArgs) Handles Button12.Click
        ExcelBekle.Visible = True
        ExcelBekle.Refresh()
        If Len(Trim(TextBox1.Text)) = 0 Then
            MsgBox("          Mesaj Metni Bos. Lutfen Bir Mesaj Yaziniz.", MsgBoxStyle.OkOnly, "Mesaj Yok")
            ExcelBekle.Visible = False
            Exit Sub
        End If
        If Label19.Text = "0" Then
            MsgBox("          Mesaj Gondermek Icin Hicbir Ogrenciyi Secmemissiniz. Lutfen Oncelikle Yukaridaki Listeden Mesaj Gondermek Istediginiz Kisileri Seciniz.", MsgBoxStyle.OkOnly, "Kisiler Secilmemis")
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
        ' Checking the network early avoids a slow failure inside the HTTP call.
        If My.Computer.Network.IsAvailable = False Then
            MsgBox("          Bilgisayarinizda Internet Baglantisi Yok. Bu Sebeple Mesajlariniz Gonderilemiyor.", MsgBoxStyle.OkOnly, "Internet Baglantisi Yok")
            ExcelBekle.Visible = False
            Exit Sub
        End If

        Kullanici_Adi = Trim(Kullanici_bilgileriDataGridView.Rows(0).Cells(0).Value)
        Sifresi = Trim(Kullanici_bilgileriDataGridView.Rows(0).Cells(1).Value)
        Gonderen_Adi = Trim(Gonderen_adlariComboBox.Text)

        'Kullanici Bakiye Sorgulama

        Dim request_BakiyeSorgulama As Object
        Dim baglanti As String
        Try
            ' Late-bound COM request, run synchronously (third argument False), so the UI thread
            ' blocks until the reply arrives.
            request_BakiyeSorgulama = CreateObject("MSXML2.ServerXMLHTTP")
            request_BakiyeSorgulama.Open("POST", "https://api2.ekomesaj.com/json/syncreply/GetCredit", False)
            request_BakiyeSorgulama.setRequestHeader("Content-Type", "application/json")
            ' Backslashes are escaped before quotes; in the reverse order the backslash added for
            ' a quote would itself be doubled. Example: the password a"b is sent as a\"b.
            request_BakiyeSorgulama.send("{""Credential"":{""Username"":""" & Replace(Replace(Kullanici_Adi, "\", "\\"), """", "\""") & """,""" & "Password" & """:""" & Replace(Replace(Sifresi, "\", "\\"), """", "\""") & """,""ResellerID"":2}}")
            ' Kod_Bul turns the reply text into a status string that is compared with "200" and
            ' "401" below.
            baglanti = Kod_Bul(request_BakiyeSorgulama.ResponseText)
        Catch ex As Exception
            MsgBox("          Gecici Olarak Bir Sorun Olustu. Lutfen Daha Sonra Tekrar Deneyin.", MsgBoxStyle.OkOnly, "Hata Olustu")
            ExcelBekle.Visible = False
            Exit Sub
        End Try

        If baglanti <> "200" Then

            ' "401" is reported as bad credentials; every other non-"200" code gets the generic
            ' message.
            If baglanti = "401" Then
                MsgBox("          Programa Tanitmis Oldugunuz Uyelik Bilgileriniz Hatalidir. Lutfen Programin Ana Sayfasindaki (Kullanici Servis Bilgileri) Bolumunden Sms Uyelik Bilgilerinizi Duzeltiniz.", MsgBoxStyle.OkOnly, "Hatali Uyelik Bilgisi")
            Else
                MsgBox("          Gecici Olarak Bir Sorun Olustu. Lutfen Daha Sonra Tekrar Deneyin.", MsgBoxStyle.OkOnly, "Hata Olustu")
            End If

            ExcelBekle.Visible = False
            Exit Sub
        End If


        Dim durum, ozel, ad, alici, mesaj, mesaj_gonderen As String
        Dim VeliOgretmen As String


        If RadioButton1.Checked Then
            ozel = "VELI Cep Telefonu"
        Else
            ozel = "OGRENCI Cep Telefonu"
        End If

        ' Total credits are the count label times the per-message SMS size, e.g. 25 recipients × 2
        ' SMS = 50. Answering No cancels before any array is touched.
        If MsgBox("- HER BIR MESAJIN BOYUTU : " & KacMesaj_OGR & " SMS" & vbCr & "- GONDERILECEK KISI SAYISI : " & Label19.Text & vbCr & "- TOPLAM KONTOR SAYISI : " & (Val(Label19.Text) * KacMesaj_OGR) & vbCr & "- GONDEREN ADINIZ : " & Gonderen_adlariComboBox.Text & vbCr & "- MESAJLARIN GIDECEGI YER : " & ozel & vbCr & vbCr & vbCr & "          Yukarida Verilen Bilgiler Dahilinde Mesajlariniz Gonderilecektir. (Mesajlarinizin icinde Ad Soyad ozellestirmeleri kullandiysaniz, gonderilecek kisinin ad ve soyadinin uzun veya kisa olmasina bagli olarak bazi mesajlarinizin boyutu degisebilir ve buna bagli olarak hesabinizdan kesilecek kontor sayisi kucuk degisiklikler gosterebilir)." & vbCr & vbCr & "          Devam Edip Mesajlarin Gonderilmesi Islemini Onayliyor Musunuz?", MsgBoxStyle.YesNo, "GONDERIM ONAYI ALMA!") = vbNo Then
            ExcelBekle.Visible = False
            Exit Sub
        End If


        ' Resizing to -1 gives empty arrays, so each later ReDim grows them by exactly one slot.
        ReDim Preserve Numaralar(-1)
        ReDim Preserve Mesajlar(-1)

        Mesaj_Adeti = 0

        For i = 0 To DataGridView1.Rows.Count - 1
            If DataGridView1.Rows(i).Cells(0).Value = True Then

                If RadioButton1.Checked Then
                    ' With RadioButton1 checked, column 3 is used as the number; otherwise column
                    ' 2 is used.
                    alici = Trim(DataGridView1.Rows(i).Cells(3).Value)
                Else
                    alici = Trim(DataGridView1.Rows(i).Cells(2).Value)
                End If

                ad = Trim(DataGridView1.Rows(i).Cells(1).Value)
                mesaj = Replace(Trim(TextBox1.Text), "[AdSoyad]", ad)

                If SMSTuru.SelectedIndex = 0 Then
                    mesaj = TRKarakterTemizle(mesaj)
                End If

                ' Unlike the preview handlers, this path always runs OzelKarakterTemizle, whatever
                ' the SMS type.
                mesaj = OzelKarakterTemizle(mesaj)

                ' Length is the next free index: an empty array becomes size 1, then 2, and so on,
                ' so Mesaj_Adeti always equals the new last index.
                ReDim Preserve Numaralar(Numaralar.Length)
                ReDim Preserve Mesajlar(Mesajlar.Length)

                Numaralar(Mesaj_Adeti) = alici
                Mesajlar(Mesaj_Adeti) = mesaj

                Mesaj_Adeti += 1
            End If
        Next

        'Mesajlari Gonderiyoruz.

        durum = Mesaj_Gonder()

        ' "400", "402" and any unknown code each exit; "200" falls through with no action.
        If durum = "400" Then
            MsgBox("          Mesajlariniz Gonderilmeye Calisilirken Hata Olustu. 'Gonderen Adi' Bilginizin Dogru Oldugundan Emin Olun.  Lutfen Programin Ana Sayfasindaki (Kullanici Servis Bilgileri) Bolumunden Sms Uyelik Bilgilerinizi Kontrol Ediniz.", MsgBoxStyle.OkOnly, "Mesaj Gonderilemedi")
            ExcelBekle.Visible = False
            Exit Sub
        ElseIf durum = "402" Then
            MsgBox("          Krediniz Mesajlarinizi Gondermek Icin Yeterli Degildir. Lutfen Kredi Yukleyin veya Daha Az Kisiye Mesaj Gondermeyi Deneyin.", MsgBoxStyle.OkOnly, "Yetersiz Kredi")
            ExcelBekle.Visible = False
            Exit Sub
        ElseIf durum = "200" Then
        Else
            MsgBox("          Mesajlariniz Gonderilmeye Calisilirken Bir Hata Olustu. Lutfen Mesajlarinizi Kontrol Ediniz. Mesajlarinizin Icinde Yazi Karakterleri Disinda Farkli Karakterler Varsa Siliniz. Daha Sonra Tekrar Deneyiniz.", MsgBoxStyle.OkOnly, "Mesaj Gonderilemedi")
            ExcelBekle.Visible = False
            Exit Sub
        End If

        ' Only "200" reaches this point, because every other status has already exited.
        If durum = "200" Then

            'Mesajin Gidis Detaylarini Ve Saatini Aliyoruz. Veritabanina Kaydederek Gecmis Sms Sorgulamasinda Gosteriyoruz.

            mesaj_gonderen = Now.Year & Now.Month & Now.Day & Now.Hour & Now.Minute & Now.Second & Now.Millisecond

            If RadioButton1.Checked Then
                VeliOgretmen = "Velinin Cebine"
            Else
                VeliOgretmen = "Ogrencinin Cebine"
            End If

            Dim KisiSayisi As Integer
            ' Implicit String-to-Integer conversion, which needs the label to hold a number.
            KisiSayisi = Label19.Text

            Dim saat, dakika As String

            saat = Now.Hour
            ' Pads to two digits, e.g. hour 7 and minute 5 give "07:05".
            If Len(Trim(saat)) = 1 Then
                saat = ("0" & saat)
            End If
            dakika = Now.Minute
            If Len(Trim(dakika)) = 1 Then
                dakika = ("0" & dakika)
            End If

            Dim clock As String
            clock = (saat & ":" & dakika)

            ' Mesaj_ID is read here but is not assigned in this class; whatever value it holds
            ' after Mesaj_Gonder is stored and also shown to the user as the query number.
            Gonderim_gecmisiTableAdapter.Insert(Trim(mesaj_gonderen), Today.Date, clock, VeliOgretmen, Mesaj_ID, KisiSayisi)
            ExcelBekle.Visible = False
            MsgBox("BASARILI : MESAJ(LAR)INIZ BASARIYLA GONDERILDI!" & vbCr & vbCr & "          SMS SORGULAMA NO : " & Mesaj_ID & vbCr & vbCr & "(Mesaj gonderim detaylariniz, gonderim gecmisinize kaydedildi. Ana Sayfadaki (Gonderim Gecmisi ve Sorgulama) bolumunden mesajlarinizin gonderilim detaylarini inceleyebilirsiniz.)", MsgBoxStyle.OkOnly, "GONDERIM BASARILI")
        End If
    End Sub
End Class
