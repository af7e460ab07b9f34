' Form29 sends one SMS text to each person checked in DataGridView4, after checking that the form
' holds a message, a selection, user credentials and a sender name, and that a network is
' available. It first posts the credentials as JSON to the SMS service's GetCredit endpoint and
' goes on only if Kod_Bul reads "200" from the reply. After a Yes/No confirmation it fills the
' shared Numaralar and Mesajlar arrays and Mesaj_Adeti, then calls Mesaj_Gonder. On "200" it saves
' a row to the sending history through Gonderim_gecmisiTableAdapter. The ExcelBekle waiting
' indicator is shown at the start and hidden on every exit path.
Partial Public Class Form29
    Inherits System.Windows.Forms.Form

    Private Sub Button22_Click(sender As Object, e As EventArgs) Handles Button22.Click
        ExcelBekle.Visible = True
        ' Refresh paints the indicator at once, because the synchronous HTTP calls below block the
        ' UI thread and a plain Visible change would not show until the handler returns.
        ExcelBekle.Refresh()

        'MESAJ METNI KONTROLÜ ****************************************************************
        If Len(Trim(TextBox4.Text)) = 0 Then
            MsgBox("          Mesaj Metni Bos. Lutfen Bir Mesaj Yaziniz.", MsgBoxStyle.OkOnly, "Mesaj Yok")
            ExcelBekle.Visible = False
            Exit Sub
        End If

        ' Label25 holds the selected-person count as text, so the string "0" means nobody is
        ' checked.
        If Label25.Text = "0" Then
            MsgBox("          Mesaj Gondermek Icin Hicbir Kisiyi Secmemissiniz. Lutfen Oncelikle Yukaridaki Listeden Mesaj Gondermek Istediginiz Kisileri Seciniz.", MsgBoxStyle.OkOnly, "Kisiler Secilmemis")
            ExcelBekle.Visible = False
            Exit Sub
        End If

        'KULLANICI BİLGİLERİ KONTROLÜ ********************************************************
        If Kullanici_bilgileriDataGridView.Rows.Count = 0 Then
            MsgBox("          Kullanici Bilgilerinizi Programa Tanitmamissiniz. Lutfen Programin Ana Sayfasindaki (Kullanici Servis Bilgileri) Bolumunden Sms Kullanici Bilgilerinizi Programa Tanitiniz.", MsgBoxStyle.OkOnly, "Kullanici Bilgileri Girilmemis")
            ExcelBekle.Visible = False
            Exit Sub
        End If


        'GÖNDEREN ADI BİLGİSİ KONTROLÜ ********************************************************
        If Gonderen_adlariComboBox.Items.Count = 0 Then
            MsgBox("          Gonderen Adi Bilginizi Programa Tanitmamissiniz. Lutfen Programin Ana Sayfasindaki (Kullanici Servis Bilgileri) Bolumunden Sms Gonderen Adi Bilginizi Programa Tanitiniz.", MsgBoxStyle.OkOnly, "Gonderen Adi Bilgisi Girilmemis")
            ExcelBekle.Visible = False
            Exit Sub
        End If

        ' INTERNET BAĞLANTISI KONTROLÜ **************************************************
        If My.Computer.Network.IsAvailable = False Then
            MsgBox("          Bilgisayarinizda Internet Baglantisi Yok. Bu Sebeple Mesajlariniz Gonderilemiyor.", MsgBoxStyle.OkOnly, "Internet Baglantisi Yok")
            ExcelBekle.Visible = False
            Exit Sub
        End If

        'KULLANICI VE GÖNDEREN BİLGİLERİ ATAMASI ********************************************************

        Kullanici_Adi = Trim(Kullanici_bilgileriDataGridView.Rows(0).Cells(0).Value)
        Sifresi = Trim(Kullanici_bilgileriDataGridView.Rows(0).Cells(1).Value)
        Gonderen_Adi = Trim(Gonderen_adlariComboBox.Text)


        Dim i, Kacinci_Guncelmesaj As Integer
        Dim Oturum, Gonderim_Sonucu, Mesaj_Metni, Standart_Metin As String
        'KAÇ MESAJ SMS SORGULAMA

        Dim Xmlhttp = CreateObject("MSXML2.ServerXMLHTTP")
        Try
            ' The third argument False makes the request synchronous, so ResponseText is complete
            ' when it is read after send returns.
            Xmlhttp.Open("POST", "https://api2.ekomesaj.com/json/syncreply/GetCredit", False)
            Xmlhttp.setRequestHeader("Content-Type", "application/json")
            ' Backslashes are escaped before quotes so the backslash added for a quote is not
            ' doubled. For example, a password a"b becomes a\"b inside the JSON.
            Xmlhttp.send("{""Credential"":{""Username"":""" & Replace(Replace(Kullanici_Adi, "\", "\\"), """", "\""") & """,""Password"":""" & Replace(Replace(Sifresi, "\", "\\"), """", "\""") & """,""ResellerID"":2}}")
            Oturum = Kod_Bul(Xmlhttp.ResponseText)
        Catch ex As Exception
            MsgBox("          Gecici Olarak Bir Sorun Olustu. Lutfen Daha Sonra Tekrar Deneyin.", MsgBoxStyle.OkOnly, "Hata Olustu")
            ExcelBekle.Visible = False
            Exit Sub
        End Try
        ' Only "401" gets its own credential message, and any code other than "200" or "401" falls
        ' through to the generic error.
        If Oturum <> "200" Then
            If Oturum = "401" Then
                MsgBox("          Programa Tanitmis Oldugunuz Uyelik Bilgileriniz Hatalidir. Lutfen Programin Ana Sayfasindaki (Kullanici Servis Bilgileri) Bolumunden Sms Uyelik Bilgilerinizi Duzeltiniz.", MsgBoxStyle.OkOnly, "Hatali Uyelik Bilgisi")
                ExcelBekle.Visible = False
                Exit Sub
            Else
                MsgBox("          Gecici Olarak Bir Sorun Olustu. Lutfen Daha Sonra Tekrar Deneyin.", MsgBoxStyle.OkOnly, "Hata Olustu")
                ExcelBekle.Visible = False
                Exit Sub
            End If
        End If

        'KONTROL İŞLEMİ 
        If MsgBox("- HER BIR MESAJIN BOYUTU : " & KacMesaj_DIGER & " SMS" & vbCr & "- GONDERILECEK KISI SAYISI : " & Label25.Text & _
                  vbCr & "- TOPLAM KONTOR SAYISI : " & Val(Label25.Text) * KacMesaj_DIGER & _
                   vbCr & "- GONDEREN ADINIZ : " & Gonderen_adlariComboBox.Text & _
                   vbCr + vbCr + vbCr + "          " + "Yukarida Verilen Bilgiler Dahilinde Mesajlariniz Gonderilecektir. " + _
                   "(Mesajlarinizin icinde Ad Soyad ozellestirmeleri kullandiysaniz, gonderilecek kisinin ad ve soyadinin uzun veya kisa olmasina bagli olarak bazi mesajlarinizin boyutu degisebilir ve buna bagli olarak hesabinizdan kesilecek kontor sayisi kucuk degisiklikler gosterebilir)." + vbCr + vbCr + "          " + "Devam Edip Mesajlarin Gonderilmesi Islemini Onayliyor Musunuz?", MsgBoxStyle.YesNo, "GONDERIM ONAYI ALMA!") = MsgBoxResult.No Then
            ExcelBekle.Visible = False
            Exit Sub
        Else
            Kacinci_Guncelmesaj = 0
            ' Checked rows are packed from index 0 with no gaps, so after the loop
            ' Kacinci_Guncelmesaj equals the number of checked rows. For example, rows 0, 3 and 4
            ' checked fill slots 0, 1 and 2.
            For i = 0 To DataGridView4.Rows.Count - 1
                If DataGridView4.Rows(i).Cells(0).Value = True Then
                    ' Cell 2 of the row goes into Numaralar, and cell 1 is substituted for the
                    ' [AdSoyad] placeholder in the message text.
                    Mesaj_Metni = Trim(DataGridView4.Rows(i).Cells(2).Value)
                    Standart_Metin = Trim(DataGridView4.Rows(i).Cells(1).Value)
                    Standart_Metin = Replace(Trim(TextBox4.Text), "[AdSoyad]", Standart_Metin)
                    ' TRKarakterTemizle runs only when the first SMSTuru option is selected, while
                    ' OzelKarakterTemizle runs for every message.
                    If SMSTuru.SelectedIndex = 0 Then
                        Standart_Metin = TRKarakterTemizle(Standart_Metin)
                    End If
                    Standart_Metin = OzelKarakterTemizle(Standart_Metin)
                    Numaralar(Kacinci_Guncelmesaj) = Mesaj_Metni
                    Mesajlar(Kacinci_Guncelmesaj) = Standart_Metin
                    Kacinci_Guncelmesaj = Kacinci_Guncelmesaj + 1
                End If
            Next

            ' Mesaj_Adeti and the two arrays are set before Mesaj_Gonder is called, which reads
            ' this shared state.
            Mesaj_Adeti = Kacinci_Guncelmesaj
            Gonderim_Sonucu = Mesaj_Gonder()

            If Gonderim_Sonucu = "400" Then
                MsgBox("          Mesajlariniz Gonderilmeye Calisilirken Hata Olustu. 'Gonderen Adi' Bilginizin Dogru Oldugundan Emin Olun.  Lutfen Programin Ana Sayfasindaki (Kullanici Servis Bilgileri) Bolumunden Sms Uyelik Bilgilerinizi Kontrol Ediniz.", MsgBoxStyle.OkOnly, "Mesaj Gonderilemedi")
                ExcelBekle.Visible = False
                Exit Sub
            End If

            If Gonderim_Sonucu = "402" Then
                MsgBox("          Krediniz Mesajlarinizi Gondermek Icin Yeterli Degildir. Lutfen Kredi Yukleyin veya Daha Az Kisiye Mesaj Gondermeyi Deneyin.", MsgBoxStyle.OkOnly, "Yetersiz Kredi")
                ExcelBekle.Visible = False
                Exit Sub
            End If

            ' "400" and "402" have already returned above, so this catches every other non-"200"
            ' result. The If below is therefore always true when reached.
            If Gonderim_Sonucu <> "200" Then
                MsgBox("          Mesajlariniz Gonderilmeye Calisilirken Bir Hata Olustu. Lutfen Mesajlarinizi Kontrol Ediniz. Mesajlarinizin Icinde Yazi Karakterleri Disinda Farkli Karakterler Varsa Siliniz. Daha Sonra Tekrar Deneyiniz.", MsgBoxStyle.OkOnly, "Mesaj Gonderilemedi")
                ExcelBekle.Visible = False
                Exit Sub
            End If

            If Gonderim_Sonucu = "200" Then
                Dim Mesaj_ID_new, Gonderilim_Metni As String
                Dim Mesaj_Gonderilen_Numara_Adeti As Integer

                'GUNCELMESAJ SAATI OLUSTURANLARI AYARLATMA

                Dim Mesaj_Saatleri() As String
                ReDim Mesaj_Saatleri(6)
                Mesaj_Saatleri(0) = Now.Year
                Mesaj_Saatleri(1) = Now.Month
                Mesaj_Saatleri(2) = Now.Day
                Mesaj_Saatleri(3) = Now.Hour
                Mesaj_Saatleri(4) = Now.Minute
                Mesaj_Saatleri(5) = Now.Second
                Mesaj_Saatleri(6) = Now.Millisecond
                ' All the parts are strings, so + concatenates them without padding. For example,
                ' month 1 with day 12 and month 11 with day 2 both contribute "112".
                Mesaj_ID_new = Mesaj_Saatleri(0) + Mesaj_Saatleri(1) + Mesaj_Saatleri(2) + _
                            Mesaj_Saatleri(3) + Mesaj_Saatleri(4) + Mesaj_Saatleri(5) + Mesaj_Saatleri(6)
                'ID SAATİ
                Dim Gonderim_Saati As String
                Mesaj_Gonderilen_Numara_Adeti = Label25.Text
                Gonderim_Saati = Now.Hour
                ' Single-digit hours get a leading zero, so hour 7 with minute 5 forms "07:05".
                If Len(Trim(Gonderim_Saati)) = 1 Then
                    Gonderim_Saati = "0" + Gonderim_Saati
                End If

                Dim Gonderim_dakikasi As String
                Gonderim_dakikasi = Now.Minute
                If Len(Trim(Gonderim_dakikasi)) = 1 Then
                    Gonderim_dakikasi = "0" + Gonderim_dakikasi
                End If
                Gonderilim_Metni = Gonderim_Saati + ":" + Gonderim_dakikasi
                ' The history row stores the built ID, today's date, the HH:mm text, a fixed
                ' category label, Mesaj_ID and the count from Label25. The success message then
                ' shows the same Mesaj_ID as the query number.
                Me.Gonderim_gecmisiTableAdapter.Insert(Trim(Mesaj_ID_new), Today.Date, Gonderilim_Metni, "Diger Kisiler Cebine", Mesaj_ID, Mesaj_Gonderilen_Numara_Adeti)
                MsgBox("BASARILI : MESAJ(LAR)INIZ BASARIYLA GONDERILDI!" & vbCr & vbCr + "          SMS SORGULAMA NO : " + Mesaj_ID + vbCr & vbCr + _
                       "(Mesaj gonderim detaylariniz, gonderim gecmisinize kaydedildi. Ana Sayfadaki (Gonderim Gecmisi ve Sorgulama) bolumunden mesajlarinizin gonderilim detaylarini inceleyebilirsiniz.)", MsgBoxStyle.OkOnly, "GONDERIM BASARILI")
                ExcelBekle.Visible = False
            End If
        End If
    End Sub
End Class
