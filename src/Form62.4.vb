' Builds SMS texts that tell parents about their child's absences, then sends them through an SMS
' web service. Button6 reads the ticked rows of DataGridView1, looks up a phone number for each
' and fills DataGridView5 with name, number and text. Button7 reads only DataGridView5, so Button6
' must run first. Button7 checks the stored account, the sender name and the network, then checks
' the account with a credit request and asks for confirmation. It fills the shared Numaralar,
' Mesajlar and Mesaj_Adeti before the parameterless Mesaj_Gonder call, and logs a successful send
' to the history table.
Imports System.Web.Services
Partial Public Class Form62
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Row 0 supplies the SMS account: column 0 is the username and column 1 the password. An empty
    ''' grid stops Button7 before any request is made.
    ''' </summary>
    Friend WithEvents Kullanici_bilgileriDataGridView As System.Windows.Forms.DataGridView
    ''' <summary>
    ''' The current text becomes the sender name, but Button7 refuses to send when the list has no
    ''' items at all.
    ''' </summary>
    Friend WithEvents Gonderen_adlariComboBox As System.Windows.Forms.ComboBox

    ''' <summary>
    ''' Rebuilds DataGridView5 from scratch, so running it again discards earlier texts rather than
    ''' adding duplicates.
    ''' </summary>
    Private Sub Button6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button6.Click
        'Mesajları oluştur

        Dim sira_says As Integer
        Dim secim_var_mi As Boolean
        Dim mesaj_metni, ogr_cepno As String

        If DataGridView1.Rows.Count = 0 Then
            MsgBox("          Mesaj Gonderilecek Hicbir Ogrenci Bulunamadi.", , "Ogrenci Bulunamadi")
            Exit Sub
        End If
        ' At least one absence figure must be chosen, otherwise every text would carry only the
        ' greeting and closing.
        If CheckBox1.Checked = False And CheckBox2.Checked = False And CheckBox3.Checked = False Then
            MsgBox("          Mesajlarda Hangi Devamsizliklarin Yazilacagini Belirtmemissiniz. Lutfen, Ozurlu, Ozursuz veya Toplam Devamsizlik Bilgilerinden Hangilerinin Mesajda Gonderilecegini Seciniz.", , "Devamsizlik Bilgileri Secilmemis.")
            Exit Sub
        End If

        DataGridView5.Rows.Clear()
        ' Refresh repaints the wait panel at once, because the loops below block the UI thread
        ' until they finish.
        ExcelBekle.Visible = True
        ExcelBekle.Refresh()

        ' A first pass only checks whether any row is ticked, so the user gets a clear message
        ' instead of an empty result.
        secim_var_mi = False
        For sira_says = 0 To DataGridView1.Rows.Count - 1
            If DataGridView1.Rows(sira_says).Cells(1).Value = True Then
                secim_var_mi = True
                Exit For
            End If
        Next
        If secim_var_mi = False Then
            ExcelBekle.Visible = False
            MsgBox("          Mesaj Gondermek Icin Hicbir Ogrenci Secmemissiniz.", , "Secim Yok")
            Exit Sub
        End If
        For sira_says = 0 To DataGridView1.Rows.Count - 1

            If DataGridView1.Rows(sira_says).Cells(1).Value = True Then
                ' Column 2 is the key passed to cepbul. A result of length 0 or 1 counts as no
                ' number, and the student is skipped silently.
                ogr_cepno = cepbul(Trim(DataGridView1.Rows(sira_says).Cells(2).Value))
                If Len(ogr_cepno) > 1 Then
                    mesaj_metni = "Değerli velimiz, Öğrencimiz " + Trim(DataGridView1.Rows(sira_says).Cells(3).Value) + " için devamsızlık bilgisi,"


                    ' Figures are appended in a fixed order: unexcused from column 6, excused from
                    ' column 5, total from column 8, each with a leading space.
                    If CheckBox1.Checked = True Then
                        mesaj_metni = mesaj_metni & (" ÖZÜRSÜZ:" & DataGridView1.Rows(sira_says).Cells(6).Value & " gün")
                    End If
                    If CheckBox2.Checked = True Then
                        mesaj_metni = mesaj_metni & (" ÖZÜRLÜ:" & DataGridView1.Rows(sira_says).Cells(5).Value & " gün")
                    End If
                    If CheckBox3.Checked = True Then
                        mesaj_metni = mesaj_metni & (" TOPLAM:" & DataGridView1.Rows(sira_says).Cells(8).Value & " gün")
                    End If
                    ' The suffix attaches directly to the last "gün", so with unexcused 3 and
                    ' total 5 ticked the text ends "ÖZÜRSÜZ:3 gün TOPLAM:5 gündür. Bilginize
                    ' sunarız."
                    mesaj_metni = mesaj_metni + "dür. Bilginize sunarız."


                    ' Columns are name, phone, text; Button7 reads phone and text by index 1 and
                    ' 2.
                    DataGridView5.Rows.Add(Trim(DataGridView1.Rows(sira_says).Cells(3).Value), ogr_cepno, mesaj_metni)
                End If
            End If
        Next
        ' Shows how many texts were built, which may be fewer than the ticked rows when phone
        ' numbers are missing.
        Label12.Text = DataGridView5.Rows.Count
        ExcelBekle.Visible = False
    End Sub

    ''' <summary>
    ''' Each early exit hides ExcelBekle again before returning, so the wait panel never stays on
    ''' screen after a refusal or error.
    ''' </summary>
    Private Sub Button7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button7.Click
        Dim i As Integer
        Dim alici_tel_no, gonderilecek_mesaj As String
        Dim mesaj_sayi As Integer
        Dim gonderilme_tarihi, gonderilme_saati As String

        If DataGridView5.Rows.Count = 0 Then
            MsgBox("          Henuz Hicbir Sms Metni Olusturulmamis.", , "Sms Metinleri Yok")
            Exit Sub
        End If
        ExcelBekle.Visible = True
        ExcelBekle.Refresh()
        'Gereken Kontrolleri Yap
        If Kullanici_bilgileriDataGridView.Rows.Count = 0 Then
            MsgBox("          Kullanici Bilgilerinizi Programa Tanitmamissiniz. Lutfen Programin Ana Sayfasindaki (Kullanici Servis Bilgileri) Bolumunden Sms Kullanici Bilgilerinizi Programa Tanitiniz.", , "Kullanici Bilgileri Girilmemis")
            ExcelBekle.Visible = False
            Exit Sub
        Else
            Kullanici_Adi = Trim(Kullanici_bilgileriDataGridView.Rows(0).Cells(0).Value)
            Sifresi = Trim(Kullanici_bilgileriDataGridView.Rows(0).Cells(1).Value)
        End If

        If Gonderen_adlariComboBox.Items.Count = 0 Then
            MsgBox("          Gonderen Adi Bilginizi Programa Tanitmamissiniz. Lutfen Programin Ana Sayfasindaki (Kullanici Servis Bilgileri) Bolumunden Sms Gonderen Adi Bilginizi Programa Tanitiniz.", , "Gonderen Adi Bilgisi Girilmemis")
            ExcelBekle.Visible = False
            Exit Sub
        Else
            Gonderen_Adi = Trim(Gonderen_adlariComboBox.Text)
        End If

        ' Credentials are read again here, so the credit request below uses the grid's current row
        ' 0.
        If My.Computer.Network.IsAvailable = False Then
            MsgBox("          Bilgisayarinizda Internet Baglantisi Yok. Bu Sebeple Mesajlariniz Gonderilemiyor.", , "Internet Baglantisi Yok")
            ExcelBekle.Visible = False
            Exit Sub
        Else
            Kullanici_Adi = Trim(Kullanici_bilgileriDataGridView.Rows(0).Cells(0).Value)
            Sifresi = Trim(Kullanici_bilgileriDataGridView.Rows(0).Cells(1).Value)
        End If
        ' The request is synchronous (third Open argument False), so the form waits for the
        ' service's reply.
        Dim r As Object = CreateObject("MSXML2.ServerXMLHTTP")
        Dim Kod As String
        Try
            r.Open("POST", "https://api2.ekomesaj.com/json/syncreply/GetCredit", False)
            r.setRequestHeader("Content-Type", "application/json")
            ' Backslashes are doubled before quotes are escaped; reversing the order would double
            ' the backslash added for each quote. For example, a"b becomes a\"b.
            r.send("{""Credential"":{""Username"":""" & Replace(Replace(Kullanici_Adi, "\", "\\"), """", "\""") & """,""Password"":""" & Replace(Replace(Sifresi, "\", "\\"), """", "\""") & """,""ResellerID"":2}}")

            ' Any exception in building, sending or parsing lands in the catch, so Kod is only
            ' compared when the request completed.
            Kod = Kod_Bul(r.ResponseText)
        Catch ex As Exception
            MsgBox("          Gecici Olarak Bir Sorun Olustu. Lutfen Daha Sonra Tekrar Deneyin.", MsgBoxStyle.OkOnly, "Hata Olustu")
            ExcelBekle.Visible = False
            Exit Sub
        End Try

        ' 200 means the account was accepted; 401 is reported as wrong credentials, and any other
        ' code as a temporary problem.
        If Kod <> "200" Then
            If Kod = "401" Then
                MsgBox("          Programa Tanitmis Oldugunuz Uyelik Bilgileriniz Hatalidir. Lutfen Programin Ana Sayfasindaki (Kullanici Servis Bilgileri) Bolumunden Sms Uyelik Bilgilerinizi Duzeltiniz.", , "Hatali Uyelik Bilgisi")
                ExcelBekle.Visible = False
                Exit Sub
            Else
                MsgBox("          Gecici Olarak Bir Sorun Olustu. Lutfen Daha Sonra Tekrar Deneyin.", , "Hata Olustu")
                ExcelBekle.Visible = False
                Exit Sub
            End If
        End If


        ' Nothing has been sent up to this point, so answering No leaves the account and history
        ' untouched.
        If MsgBox("          " & DataGridView5.Rows.Count & " Adet Devamsizlik Bilgilendirme SMS i Veli Cep Telefonlarina Gonderilmeye Hazirdir. Mesajlari Kontrol Ettiginizden ve Cep Telefonlarina Gondermek Istediginizden Emin Misiniz?", MsgBoxStyle.YesNo, "Gonderim Onayi Alma") = MsgBoxResult.No Then
            ExcelBekle.Visible = False
            Exit Sub
        End If

        mesaj_sayi = 0

        For i = 0 To DataGridView5.Rows.Count - 1
            alici_tel_no = Trim(DataGridView5.Rows(i).Cells(1).Value)
            gonderilecek_mesaj = Trim(DataGridView5.Rows(i).Cells(2).Value)
            ' TRKarakterTemizle runs only when the first SMS type is selected; OzelKarakterTemizle
            ' runs on every text.
            If SMSTuru.SelectedIndex = 0 Then
                gonderilecek_mesaj = TRKarakterTemizle(gonderilecek_mesaj)
            End If

            gonderilecek_mesaj = OzelKarakterTemizle(gonderilecek_mesaj)
            ' Numbers and texts are stored at the same index, so Numaralar(k) and Mesajlar(k)
            ' always form one pair.
            Numaralar(mesaj_sayi) = alici_tel_no
            Mesajlar(mesaj_sayi) = gonderilecek_mesaj
            mesaj_sayi = mesaj_sayi + 1
        Next

        Mesaj_Adeti = mesaj_sayi

        ' Mesaj_Gonder takes no arguments and works from the shared values set above. Its string
        ' result is checked as 400 for the sender name, 402 for credit, and anything but 200 as a
        ' general failure.
        Dim sonuc As String = Mesaj_Gonder()
        If sonuc = "400" Then
            MsgBox("          Mesajlariniz Gonderilmeye Calisilirken Hata Olustu. 'Gonderen Adi' Bilginizin Dogru Oldugundan Emin Olun.  Lutfen Programin Ana Sayfasindaki (Kullanici Servis Bilgileri) Bolumunden Sms Uyelik Bilgilerinizi Kontrol Ediniz.", , "Mesaj Gonderilemedi")
            ExcelBekle.Visible = False
            Exit Sub
        End If

        If sonuc = "402" Then
            MsgBox("          Krediniz Mesajlarinizi Gondermek Icin Yeterli Degildir. Lutfen Kredi Yukleyin veya Daha Az Kisiye Mesaj Gondermeyi Deneyin.", , "Yetersiz Kredi")
            ExcelBekle.Visible = False
            Exit Sub
        End If

        If sonuc <> "200" Then
            MsgBox("          Mesajlariniz Gonderilmeye Calisilirken Bir Hata Olustu. Lutfen Mesajlarinizi Kontrol Ediniz. Mesajlarinizin Icinde Yazi Karakterleri Disinda Farkli Karakterler Varsa Siliniz. Daha Sonra Tekrar Deneyiniz.", , "Mesaj Gonderilemedi")
            ExcelBekle.Visible = False

            Exit Sub
        End If

        If sonuc = "200" Then
            ' The parts are joined without zero padding, so the length of this key changes with
            ' the time of sending.
            gonderilme_tarihi = DateAndTime.Now.Year & DateAndTime.Now.Month & DateAndTime.Now.Day & DateAndTime.Now.Hour & DateAndTime.Now.Minute & DateAndTime.Now.Second & DateAndTime.Now.Millisecond
            mesaj_sayi = DataGridView5.Rows.Count
            ' Hour and minute are padded to two digits, so 9 and 5 give "09:05".
            gonderilme_saati = DateAndTime.Now.Hour
            If Len(Trim(gonderilme_saati)) = 1 Then gonderilme_saati = "0" & gonderilme_saati

            Dim gonderilme_dkika As String = DateAndTime.Now.Minute
            If Len(Trim(gonderilme_dkika)) = 1 Then gonderilme_dkika = "0" & gonderilme_dkika
            gonderilme_saati = gonderilme_saati + ":" + gonderilme_dkika

            ' The record stores the key, today's date, the time, a fixed recipient label, Mesaj_ID
            ' (not set in this method) and the row count of DataGridView5.
            Gonderim_gecmisiTableAdapter.Insert(Trim(gonderilme_tarihi), Date.Today.Date, gonderilme_saati, "Velinin Cebine", Mesaj_ID, mesaj_sayi)
            MsgBox("BASARILI : MESAJ(LAR)INIZ BASARIYLA GONDERILDI!" + Chr(13) & Chr(13) + "          SMS SORGULAMA NO : " + Mesaj_ID + Chr(13) & Chr(13) + "(Mesaj gonderim detaylariniz, gonderim gecmisinize kaydedildi. Ana Sayfadaki (Gonderim Gecmisi ve Sorgulama) bolumunden mesajlarinizin gonderilim detaylarini inceleyebilirsiniz.)", , "GONDERIM BASARILI")
            ExcelBekle.Visible = False
        End If


    End Sub
End Class
