Imports System.IO.Ports
Imports System.Management
Imports System.Net.Mail

Partial Public Class Form29
    Inherits System.Windows.Forms.Form

    'Mesaj Parcala Degiskenleri

    'Mesaj Gonderimi Degiskenleri

    ''' <summary>
    ''' The checks run in a fixed order: text, selection, stored account, sender name, network, then
    ''' the online credential check. Only after all of them pass and the user confirms are messages
    ''' built and sent. Each failure shows its own message, hides ExcelBekle and leaves without
    ''' sending anything.
    ''' </summary>
    Private Sub Button14_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button14.Click
        'Buton Basildiktan Sonra Sunacak Mesaj
        ExcelBekle.Visible = True
        ' Refresh paints the label at once, because the rest of the handler, including the
        ' blocking HTTP calls, runs on the UI thread before the form could repaint on its own.
        ExcelBekle.Refresh()


        'Girilecek Mesaj Metnini Boş Geçtiyse Uyarı Ver
        If Len(Trim(TextBox2.Text)) = 0 Then
            MsgBox("          Mesaj Metni Bos. Lutfen Bir Mesaj Yaziniz.", 0 + 0, "Mesaj Yok")
            ExcelBekle.Visible = False
            Exit Sub
        End If


        'Mesaj Göndereceği Kimse Seçmediyse Uyarı Ver
        If Label21.Text = "0" Then
            MsgBox("          Mesaj Gondermek Icin Hicbir Veliyi Secmemissiniz. Lutfen Oncelikle Yukaridaki Listeden Mesaj Gondermek Istediginiz Kisileri Seciniz.", 0 + 0, "Kisiler Secilmemis")
            ExcelBekle.Visible = False
            Exit Sub
        End If


        'Kullanıcı Adı ve Şifre Bilgisi Girilmemişse Uyarı Ver
        If Kullanici_bilgileriDataGridView.Rows.Count = 0 Then
            MsgBox("          Kullanici Bilgilerinizi Programa Tanitmamissiniz. Lutfen Programin Ana Sayfasindaki (Kullanici Servis Bilgileri) Bolumunden Sms Kullanici Bilgilerinizi Programa Tanitiniz.", 0 + 0, "Kullanici Bilgileri Girilmemis")
            ExcelBekle.Visible = False
            Exit Sub
        End If


        'Gönderen Adı Girilmemişse Uyarı Ver
        If Gonderen_adlariComboBox.Items.Count = 0 Then
            MsgBox("          Gonderen Adi Bilginizi Programa Tanitmamissiniz. Lutfen Programin Ana Sayfasindaki (Kullanici Servis Bilgileri) Bolumunden Sms Gonderen Adi Bilginizi Programa Tanitiniz.", 0 + 0, "Gonderen Adi Bilgisi Girilmemis")
            ExcelBekle.Visible = False
            Exit Sub
        End If


        'Internet Yoksa Uyarı Ver
        If Not My.Computer.Network.IsAvailable Then
            MsgBox("          Bilgisayarinizda Internet Baglantisi Yok. Bu Sebeple Mesajlariniz Gonderilemiyor.", 0 + 0, "Internet Baglantisi Yok")
            ExcelBekle.Visible = False
            Exit Sub
        End If

        'Mesaj Gönderimi İçin Hazırlık (Gerekli Bilgileri Depoluyoruz)
        Kullanici_Adi = Trim(Kullanici_bilgileriDataGridView.Rows.Item(0).Cells(0).Value)
        Sifresi = Trim(Kullanici_bilgileriDataGridView.Rows.Item(0).Cells(1).Value)
        Gonderen_Adi = Trim(Gonderen_adlariComboBox.Text)


        'Kullanıcı Adı  Ve Sifre Uyumu Kontrol Ediliyor
        Dim Kod As String
        ' A synchronous POST, since the third Open argument is False, to the provider's GetCredit
        ' endpoint; the reply serves here only as a credential test, its code taken out by
        ' Kod_Bul.
        Dim shell As Object = CreateObject("MSXML2.ServerXMLHTTP")
        Try
            shell.Open("POST", "https://api2.ekomesaj.com/json/syncreply/GetCredit", False)
            shell.setRequestHeader("Content-Type", "application/json")
            ' The JSON body is assembled by concatenation, with backslashes and double quotes in the
            ' user name and password escaped.
            shell.send("{""Credential"":{""Username"":""" + Replace(Replace(Kullanici_Adi, "\", "\\"), """", "\""") + """,""Password"":""" + Replace(Replace(Sifresi, "\", "\\"), """", "\""") + """,""ResellerID"":2}}")
            Kod = Kod_Bul(shell.ResponseText)
        Catch ex As Exception
            MsgBox("          Gecici Olarak Bir Sorun Olustu. Lutfen Daha Sonra Tekrar Deneyin.", MsgBoxStyle.OkOnly, "Hata Olustu")
            ExcelBekle.Visible = False
            Exit Sub
        End Try

        'Kodlara Göre Mesaj Veriliyor
        If Kod <> "200" Then
            If Kod = "401" Then
                MsgBox("          Programa Tanitmis Oldugunuz Uyelik Bilgileriniz Hatalidir. Lutfen Programin Ana Sayfasindaki (Kullanici Servis Bilgileri) Bolumunden Sms Uyelik Bilgilerinizi Duzeltiniz.", 0 + 0, "Hatali Uyelik Bilgisi")
                ExcelBekle.Visible = False
                Exit Sub
            Else
                MsgBox("          Gecici Olarak Bir Sorun Olustu. Lutfen Daha Sonra Tekrar Deneyin.", 0 + 0, "Hata Olustu")
                ExcelBekle.Visible = False
                Exit Sub
            End If
        End If

        'Eger Yukaridaki Kontroller Geçildiyse Gerekli Bilgileri Veriyoruz
        If MsgBox("- HER BIR MESAJIN BOYUTU : " & KacMesaj_VELI & " SMS" & Chr(13) & "- GONDERILECEK KISI SAYISI : " & Label21.Text & Chr(13) & "- TOPLAM KONTOR SAYISI : " & Val(Label21.Text) * KacMesaj_VELI & Chr(13) & "- GONDEREN ADINIZ : " & Gonderen_adlariComboBox.Text & Chr(13) & Chr(13) & Chr(13) & "          Yukarida Verilen Bilgiler Dahilinde Mesajlariniz Gonderilecektir. (Mesajlarinizin icinde Ad Soyad ozellestirmeleri kullandiysaniz, gonderilecek kisinin ad ve soyadinin uzun veya kisa olmasina bagli olarak bazi mesajlarinizin boyutu degisebilir ve buna bagli olarak hesabinizdan kesilecek kontor sayisi kucuk degisiklikler gosterebilir)." & Chr(13) & Chr(13) & "          Devam Edip Mesajlarin Gonderilmesi Islemini Onayliyor Musunuz?", 4 + 0, "GONDERIM ONAYI ALMA!") = MsgBoxResult.No Then
            ExcelBekle.Visible = False
            Exit Sub
        End If

        'Mesaj Göndermek İçin Gereken Numara Array'ini ve Mesaj Arrayi'ini Dolduruyoruz
        Dim Sayi As Integer
        Dim Foo As Integer
        Dim Tel_NO, Mesaj, Isim As String
        Dim KontorHesaplama As Integer
        Dim Tarih, BasitSaat, Dakika, Saat As String

        ' Sayi is the next free slot in the arrays; unticked rows are skipped, so ticked rows 0, 3
        ' and 4 land in slots 0, 1 and 2.
        Sayi = 0
        For Foo = 0 To DataGridView2.Rows.Count - 1
            If DataGridView2.Rows.Item(Foo).Cells(0).Value = True Then

                Tel_NO = Trim(DataGridView2.Rows.Item(Foo).Cells(2).Value)
                Isim = Trim(DataGridView2.Rows.Item(Foo).Cells(1).Value)
                ' Personalisation happens before cleaning, so the inserted name passes through the
                ' same character filters as the rest of the text.
                Mesaj = Replace(Trim(TextBox2.Text), "[AdSoyad]", Isim)

                ' With type index 0 the Turkish-character filter also runs; every message goes
                ' through OzelKarakterTemizle whatever the type.
                If SMSTuru.SelectedIndex = 0 Then
                    Mesaj = TRKarakterTemizle(Mesaj)
                End If
                Mesaj = OzelKarakterTemizle(Mesaj)

                Numaralar(Sayi) = Tel_NO
                Mesajlar(Sayi) = Mesaj

                Sayi = Sayi + 1
            End If
        Next

        ' Mesaj_Gonder depends on this count to know how many slots belong to this send.
        Mesaj_Adeti = Sayi

        'Mesaj Gönderimi Sağlanıyor (Göndereceğimiz Mesajları Array Halinde Mesaj_Gonder Fonksiyonuna Yolluyoruz.)
        Dim Sonuc As String

        ' "400" points the user at the sender name, "402" at insufficient credit, and every other
        ' code except "200" at the message content; only "200" reaches the history write.
        Sonuc = Mesaj_Gonder()
        If Sonuc = "400" Then
            MsgBox("          Mesajlariniz Gonderilmeye Calisilirken Hata Olustu. 'Gonderen Adi' Bilginizin Dogru Oldugundan Emin Olun.  Lutfen Programin Ana Sayfasindaki (Kullanici Servis Bilgileri) Bolumunden Sms Uyelik Bilgilerinizi Kontrol Ediniz.", 0 + 0, "Mesaj Gonderilemedi")
            ExcelBekle.Visible = False
            Exit Sub
        End If

        If Sonuc = "402" Then
            MsgBox("          Krediniz Mesajlarinizi Gondermek Icin Yeterli Degildir. Lutfen Kredi Yukleyin veya Daha Az Kisiye Mesaj Gondermeyi Deneyin.", 0 + 0, "Yetersiz Kredi")
            ExcelBekle.Visible = False
            Exit Sub
        End If

        If Sonuc <> "200" Then
            MsgBox("          Mesajlariniz Gonderilmeye Calisilirken Bir Hata Olustu. Lutfen Mesajlarinizi Kontrol Ediniz. Mesajlarinizin Icinde Yazi Karakterleri Disinda Farkli Karakterler Varsa Siliniz. Daha Sonra Tekrar Deneyiniz.", 0 + 0, "Mesaj Gonderilemedi")
            ExcelBekle.Visible = False
            Exit Sub
        End If

        'Mesaj Gönderdikten Sonra Yapılması Gerekenler 
        If Sonuc = "200" Then
            'Gerekli Bilgileri Değişkenlere Depoluyoruz ve Databaseye Yazıyoruz
            Tarih = Now.Year & Now.Month & Now.Day & Now.Hour & Now.Minute & Now.Second & Now.Millisecond
            ' The credit figure recorded is the recipient count from Label21, not that count times
            ' KacMesaj_VELI as shown in the confirmation.
            KontorHesaplama = CInt(Label21.Text)

            ' Hour and minute are zero-padded to two digits each, so 9 and 5 become "09:05".
            BasitSaat = CStr(Now.Hour)
            If Len(Trim(BasitSaat)) = 1 Then
                BasitSaat = "0" & BasitSaat
            End If

            Dakika = CStr(Now.Minute)
            If Len(Trim(Dakika)) = 1 Then
                Dakika = "0" & Dakika
            End If

            Saat = BasitSaat + ":" + Dakika

            ' The row records the Tarih string, today's date, the HH:mm time, the target group
            ' text "Velinin Cebine", Mesaj_ID and the recipient count.
            Gonderim_gecmisiTableAdapter.Insert(Trim(Tarih), Today.Date, Saat, "Velinin Cebine", Mesaj_ID, KontorHesaplama)

            'Mesajı Gönderdikten Sonra Başarılı Bir Şekilde Gönderildiğine Dair Bilgi Veriliyor
            MsgBox("BASARILI : MESAJ(LAR)INIZ BASARIYLA GONDERILDI!" & Chr(13) & Chr(13) & "          SMS SORGULAMA NO : " & Mesaj_ID & Chr(13) & Chr(13) & "(Mesaj gonderim detaylariniz, gonderim gecmisinize kaydedildi. Ana Sayfadaki (Gonderim Gecmisi ve Sorgulama) bolumunden mesajlarinizin gonderilim detaylarini inceleyebilirsiniz.)", 0 + 0, "GONDERIM BASARILI")
            ExcelBekle.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Same flow as the parent handler, but reads TextBox3, Label23, DataGridView3 and
    ''' KacMesaj_OGRETMEN and records the target as "Ogretmenin Cebine"; both handlers share the
    ''' stored account, sender name, SMS type and the public send arrays.
    ''' </summary>
    Private Sub Button18_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button18.Click
        'Buton Basildiktan Sonra Sunacak Mesaj
        ExcelBekle.Visible = True
        ExcelBekle.Refresh()


        'Girilecek Mesaj Metnini Boş Geçtiyse Uyarı Ver
        If Len(Trim(TextBox3.Text)) = 0 Then
            MsgBox("          Mesaj Metni Bos. Lutfen Bir Mesaj Yaziniz.", 0 + 0, "Mesaj Yok")
            ExcelBekle.Visible = False
            Exit Sub
        End If


        'Mesaj Göndereceği Kimse Seçmediyse Uyarı Ver
        If Label23.Text = "0" Then
            MsgBox("          Mesaj Gondermek Icin Hicbir Ogretmeni Secmemissiniz. Lutfen Oncelikle Yukaridaki Listeden Mesaj Gondermek Istediginiz Kisileri Seciniz.", 0 + 0, "Kisiler Secilmemis")
            ExcelBekle.Visible = False
            Exit Sub
        End If


        'Kullanıcı Adı ve Şifre Bilgisi Girilmemişse Uyarı Ver
        If Kullanici_bilgileriDataGridView.Rows.Count = 0 Then
            MsgBox("          Kullanici Bilgilerinizi Programa Tanitmamissiniz. Lutfen Programin Ana Sayfasindaki (Kullanici Servis Bilgileri) Bolumunden Sms Kullanici Bilgilerinizi Programa Tanitiniz.", 0 + 0, "Kullanici Bilgileri Girilmemis")
            ExcelBekle.Visible = False
            Exit Sub
        End If


        'Gönderen Adı Girilmemişse Uyarı Ver
        If Gonderen_adlariComboBox.Items.Count = 0 Then
            MsgBox("          Gonderen Adi Bilginizi Programa Tanitmamissiniz. Lutfen Programin Ana Sayfasindaki (Kullanici Servis Bilgileri) Bolumunden Sms Gonderen Adi Bilginizi Programa Tanitiniz.", 0 + 0, "Gonderen Adi Bilgisi Girilmemis")
            ExcelBekle.Visible = False
            Exit Sub
        End If


        'Internet Yoksa Uyarı Ver
        If Not My.Computer.Network.IsAvailable Then
            MsgBox("          Bilgisayarinizda Internet Baglantisi Yok. Bu Sebeple Mesajlariniz Gonderilemiyor.", 0 + 0, "Internet Baglantisi Yok")
            ExcelBekle.Visible = False
            Exit Sub
        End If


        'Mesaj Gönderimi İçin Hazırlık (Gerekli Bilgileri Depoluyoruz)
        Kullanici_Adi = Trim(Kullanici_bilgileriDataGridView.Rows.Item(0).Cells(0).Value)
        Sifresi = Trim(Kullanici_bilgileriDataGridView.Rows.Item(0).Cells(1).Value)
        Gonderen_Adi = Trim(Gonderen_adlariComboBox.Text)


        'Kullanıcı Adı  Ve Sifre Uyumu Kontrol Ediliyor
        Dim Kod As String
        ' The same synchronous credit request as the parent path, repeated on each click, used
        ' only to test the account before confirmation.
        Dim shell As Object = CreateObject("MSXML2.ServerXMLHTTP")
        Try
            shell.Open("POST", "https://api2.ekomesaj.com/json/syncreply/GetCredit", False)
            shell.setRequestHeader("Content-Type", "application/json")
            shell.send("{""Credential"":{""Username"":""" + Replace(Replace(Kullanici_Adi, "\", "\\"), """", "\""") + """,""Password"":""" + Replace(Replace(Sifresi, "\", "\\"), """", "\""") + """,""ResellerID"":2}}")
            Kod = Kod_Bul(shell.ResponseText)
        Catch ex As Exception
            MsgBox("          Gecici Olarak Bir Sorun Olustu. Lutfen Daha Sonra Tekrar Deneyin.", MsgBoxStyle.OkOnly, "Hata Olustu")
            ExcelBekle.Visible = False
            Exit Sub
        End Try

        'Kodlara Göre Mesaj Veriliyor
        If Kod <> "200" Then
            If Kod = "401" Then
                MsgBox("          Programa Tanitmis Oldugunuz Uyelik Bilgileriniz Hatalidir. Lutfen Programin Ana Sayfasindaki (Kullanici Servis Bilgileri) Bolumunden Sms Uyelik Bilgilerinizi Duzeltiniz.", 0 + 0, "Hatali Uyelik Bilgisi")
                ExcelBekle.Visible = False
                Exit Sub
            Else
                MsgBox("          Gecici Olarak Bir Sorun Olustu. Lutfen Daha Sonra Tekrar Deneyin.", 0 + 0, "Hata Olustu")
                ExcelBekle.Visible = False
                Exit Sub
            End If
        End If

        'Eger Yukaridaki Kontroller Geçildiyse Gerekli Bilgileri Veriyoruz
        If MsgBox("- HER BIR MESAJIN BOYUTU : " & KacMesaj_OGRETMEN & " SMS" & Chr(13) & "- GONDERILECEK KISI SAYISI : " & Label23.Text & Chr(13) & "- TOPLAM KONTOR SAYISI : " & Val(Label23.Text) * KacMesaj_OGRETMEN & Chr(13) & "- GONDEREN ADINIZ : " & Gonderen_adlariComboBox.Text & Chr(13) & Chr(13) & Chr(13) & "          Yukarida Verilen Bilgiler Dahilinde Mesajlariniz Gonderilecektir. (Mesajlarinizin icinde Ad Soyad ozellestirmeleri kullandiysaniz, gonderilecek kisinin ad ve soyadinin uzun veya kisa olmasina bagli olarak bazi mesajlarinizin boyutu degisebilir ve buna bagli olarak hesabinizdan kesilecek kontor sayisi kucuk degisiklikler gosterebilir)." & Chr(13) & Chr(13) & "          Devam Edip Mesajlarin Gonderilmesi Islemini Onayliyor Musunuz?", 4 + 0, "GONDERIM ONAYI ALMA!") = MsgBoxResult.No Then
            ExcelBekle.Visible = False
            Exit Sub
        End If


        'Mesaj Göndermek İçin Gereken Numara Array'ini ve Mesaj Arrayi'ini Dolduruyoruz
        Dim Sayi As Integer
        Dim Foo As Integer
        Dim Tel_NO, Mesaj, Isim As String
        Dim KontorHesaplama As Integer
        Dim Tarih, BasitSaat, Dakika, Saat As String

        ' Fills the shared arrays from ticked teacher rows, overwriting whatever the parent path
        ' left in the same slots.
        Sayi = 0
        For Foo = 0 To DataGridView3.Rows.Count - 1
            If DataGridView3.Rows.Item(Foo).Cells(0).Value = True Then

                Tel_NO = Trim(DataGridView3.Rows.Item(Foo).Cells(2).Value)
                Isim = Trim(DataGridView3.Rows.Item(Foo).Cells(1).Value)
                Mesaj = Replace(Trim(TextBox3.Text), "[AdSoyad]", Isim)

                If SMSTuru.SelectedIndex = 0 Then
                    Mesaj = TRKarakterTemizle(Mesaj)
                End If
                Mesaj = OzelKarakterTemizle(Mesaj)

                Numaralar(Sayi) = Tel_NO
                Mesajlar(Sayi) = Mesaj

                Sayi = Sayi + 1
            End If
        Next

        Mesaj_Adeti = Sayi

        'Mesaj Gönderimi Sağlanıyor (Göndereceğimiz Mesajları Array Halinde Mesaj_Gonder Fonksiyonuna Yolluyoruz.)
        Dim Sonuc As String

        ' The status handling matches the parent path: "400" sender name, "402" credit, anything
        ' else but "200" a content error.
        Sonuc = Mesaj_Gonder()
        If Sonuc = "400" Then
            MsgBox("          Mesajlariniz Gonderilmeye Calisilirken Hata Olustu. 'Gonderen Adi' Bilginizin Dogru Oldugundan Emin Olun.  Lutfen Programin Ana Sayfasindaki (Kullanici Servis Bilgileri) Bolumunden Sms Uyelik Bilgilerinizi Kontrol Ediniz.", 0 + 0, "Mesaj Gonderilemedi")
            ExcelBekle.Visible = False
            Exit Sub
        End If

        If Sonuc = "402" Then
            MsgBox("          Krediniz Mesajlarinizi Gondermek Icin Yeterli Degildir. Lutfen Kredi Yukleyin veya Daha Az Kisiye Mesaj Gondermeyi Deneyin.", 0 + 0, "Yetersiz Kredi")
            ExcelBekle.Visible = False
            Exit Sub
        End If

        If Sonuc <> "200" Then
            MsgBox("          Mesajlariniz Gonderilmeye Calisilirken Bir Hata Olustu. Lutfen Mesajlarinizi Kontrol Ediniz. Mesajlarinizin Icinde Yazi Karakterleri Disinda Farkli Karakterler Varsa Siliniz. Daha Sonra Tekrar Deneyiniz.", 0 + 0, "Mesaj Gonderilemedi")
            ExcelBekle.Visible = False
            Exit Sub
        End If

        'Mesaj Gönderdikten Sonra Yapılması Gerekenler 
        If Sonuc = "200" Then
            'Gerekli Bilgileri Değişkenlere Depoluyoruz ve Databaseye Yazıyoruz
            Tarih = Now.Year & Now.Month & Now.Day & Now.Hour & Now.Minute & Now.Second & Now.Millisecond
            ' The recorded credits are the teacher count from Label23, not multiplied by the
            ' message size.
            KontorHesaplama = CInt(Label23.Text)

            BasitSaat = CStr(Now.Hour)
            If Len(Trim(BasitSaat)) = 1 Then
                BasitSaat = "0" & BasitSaat
            End If

            Dakika = CStr(Now.Minute)
            If Len(Trim(Dakika)) = 1 Then
                Dakika = "0" & Dakika
            End If

            Saat = BasitSaat + ":" + Dakika

            ' The same history row as the parent path, with "Ogretmenin Cebine" as the target
            ' text.
            Gonderim_gecmisiTableAdapter.Insert(Trim(Tarih), Today.Date, Saat, "Ogretmenin Cebine", Mesaj_ID, KontorHesaplama)


            'Mesajı Gönderdikten Sonra Başarılı Bir Şekilde Gönderildiğine Dair Bilgi Veriliyor
            MsgBox("BASARILI : MESAJ(LAR)INIZ BASARIYLA GONDERILDI!" & Chr(13) & Chr(13) & "          SMS SORGULAMA NO : " & Mesaj_ID & Chr(13) & Chr(13) & "(Mesaj gonderim detaylariniz, gonderim gecmisinize kaydedildi. Ana Sayfadaki (Gonderim Gecmisi ve Sorgulama) bolumunden mesajlarinizin gonderilim detaylarini inceleyebilirsiniz.)", 0 + 0, "GONDERIM BASARILI")
            ExcelBekle.Visible = False
        End If
    End Sub

End Class
