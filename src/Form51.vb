''' <summary>
''' Form for sending absence SMS messages. The Numaralar and Mesajlar arrays, Mesaj_Adeti and the
''' account fields are filled by Button5_Click before Mesaj_Gonder reads them, and Mesaj_Gonder sets
''' Mesaj_ID for the caller to log.
''' </summary>
Public Class Form51
    Dim ws As New com.vatansms.panel.OztekSmsWebService
    ''' <summary>
    ''' Indices 0 to 9999; entry i of Numaralar pairs with entry i of Mesajlar.
    ''' </summary>
    Public Numaralar(9999) As String
    Public Mesajlar(9999) As String
    Public Mesaj_Adeti As Integer
    Public Kullanici_Adi, Sifresi, Gonderen_Adi, Mesaj_ID As String


    ''' <summary>
    ''' Builds one JSON request in three parts: credential, the recipient array, then the shared SMS
    ''' settings. It posts this synchronously, sets Mesaj_ID from the reply and returns the
    ''' three-character status code. It needs Mesaj_Adeti of at least one; Button5_Click ensures
    ''' this by leaving early when the grid is empty.
    ''' </summary>
    Function Mesaj_Gonder()

        Dim i, n As Integer
        Dim Sonuc, Kullanici1, Mesaj, Numaralar1 As String
        Dim Numara As String
        Dim http As Object

        Dim s(4) As String
        s(0) = "{""Credential"":{""Username"":"""
        s(1) = JsonMetin(Kullanici_Adi)
        s(2) = """,""Password"":"""
        s(3) = JsonMetin(Sifresi)
        s(4) = """,""ResellerID"":2},"
        Kullanici1 = String.Concat(s)

        Numara = ""
        'Numaraları ayırarak hepsini numaralar string'ine koyuyor

        For i = 0 To Mesaj_Adeti - 1
            ' Each recipient object ends in "}," and is appended to the running string. The phone
            ' number goes in quoted and escaped, and the text is escaped after the "[Mesaj1]:" prefix in
            ' CustomField1.
            Dim y(5) As String
            y(0) = Numara
            y(1) = "{""Msisdn"":"""
            y(2) = JsonMetin(Numaralar(i))
            y(3) = """,""Name"":"""",""Surname"":"""",""CustomField1"":""[Mesaj1]:"
            y(4) = JsonMetin(Mesajlar(i))
            y(5) = """},"
            Numara = String.Concat(y)
        Next
        ' Son karakteri siliyor fazladan virgülü siliyor
        Numara = Numara.Remove(Numara.Length - 1)
        'Numaraları oluşturuyor
        Numara = """Sms"":{""ToMsisdns"":[" + Numara + "],"

        ' SmsContent is the "[Mesaj1]" placeholder with IsCreateFromTeplate true, so each
        ' recipient's own text is carried in its CustomField1. Gonderen_Adi is used as both title
        ' and sender name.
        Dim z(4) As String
        z(0) = """ToGroups"":[],""IsCreateFromTeplate"":true,""SmsTitle"":"""
        z(1) = JsonMetin(Gonderen_Adi)
        z(2) = """,""SmsContent"":""[Mesaj1]"",""RequestGuid"":"""",""CanSendSmsToDuplicateMsisdn"":false,""SmsSendingType"":""ByNumber"",""SmsCoding"":""String"",""SenderName"":"""
        z(3) = JsonMetin(Gonderen_Adi)
        z(4) = """,""Route"":0,""ValidityPeriod"":0,""DataCoding"":""Default""}}"
        Numaralar1 = String.Concat(z)

        'İstenen verileri http post ile gönderiyoruz.
        http = CreateObject("MSXML2.ServerXMLHTTP")
        http.Open("POST", "https://api2.ekomesaj.com/json/syncreply/SendInstantSms", False)
        http.setRequestHeader("Content-Type", "application/json")
        http.send(Kullanici1 + Numara + Numaralar1)
        ' Mesaj_ID is the text from index 13 up to the first comma. For example, if the first
        ' comma is at index 20, the ID is the 7 characters at indices 13 to 19.
        Sonuc = http.ResponseText
        i = Sonuc.IndexOf(",")
        If i >= 13 Then
            Mesaj_ID = Sonuc.Substring(13, i - 13)
        Else
            Mesaj_ID = ""
        End If
        ' Reads the status code the same way Kod_Bul does.
        n = Sonuc.IndexOf("Code") + 6
        Mesaj = Mid(Sonuc, n + 1, 3)

        Return Mesaj

    End Function

    Private Shared Function JsonMetin(ByVal Deger As String) As String
        If Deger Is Nothing Then Return ""
        Dim sb As New System.Text.StringBuilder(Deger.Length)
        For Each c As Char In Deger
            Select Case c
                Case """"c
                    sb.Append("\""")
                Case "\"c
                    sb.Append("\\")
                Case Else
                    If AscW(c) < 32 Then
                        sb.Append("\u").Append(AscW(c).ToString("x4"))
                    Else
                        sb.Append(c)
                    End If
            End Select
        Next
        Return sb.ToString()
    End Function

    ''' <summary>
    ''' Returns the 3 characters that start 6 after the first "Code", which skips the word and two
    ''' more characters. If "Code" starts at 40, characters 46 to 48 are returned.
    ''' </summary>
    Function Kod_Bul(ByVal Yazi As String)

        Dim n As Integer
        Dim Kod As String

        n = Yazi.IndexOf("Code") + 6
        Kod = Mid(Yazi, n + 1, 3)
        Return Kod
    End Function

    ''' <summary>
    ''' Both tables must be loaded here, because Button5_Click reads the credentials from the
    ''' account grid's first row and the sender name from the combo box.
    ''' </summary>
    Private Sub Form51_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Kullanici_bilgileriTableAdapter.Fill(SmsdataDataSet.kullanici_bilgileri)
        Gonderen_adlariTableAdapter.Fill(SmsdataDataSet.gonderen_adlari)
        If Gonderen_adlariComboBox.Items.Count > 0 Then Gonderen_adlariComboBox.SelectedIndex = 0

        ExcelBekle.Visible = False
    End Sub



    ''' <summary>
    ''' Order matters: the cheap local checks come first, then the credit query, then the user's
    ''' confirmation, and the send happens last. Every early exit hides the wait label again.
    ''' </summary>
    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        If DataGridView2.Rows.Count = 0 Then
            MsgBox("          Gonderilecek Hicbir Sms Yok.", MsgBoxStyle.OkOnly, "Sms Metinleri Yok")
            Exit Sub
        End If

        ExcelBekle.Visible = True
        ' Forces the label to paint now, since the synchronous HTTP calls below block the UI
        ' thread.
        ExcelBekle.Refresh()

        If Kullanici_bilgileriDataGridView.Rows.Count = 0 Then
            MsgBox("          Kullanici Bilgilerinizi Programa Tanitmamissiniz. Lutfen Programin Ana Sayfasindaki (Kullanici Servis Bilgileri) Bolumunden Sms Kullanici Bilgilerinizi Programa Tanitiniz.", MsgBoxStyle.OkOnly, "Kullanici Bilgileri Girilmemis")
            ExcelBekle.Visible = False
            Exit Sub
        ElseIf Gonderen_adlariComboBox.Items.Count = 0 Then
            MsgBox("          Gonderen Adi Bilginizi Programa Tanitmamissiniz. Lutfen Programin Ana Sayfasindaki (Kullanici Servis Bilgileri) Bolumunden Sms Gonderen Adi Bilginizi Programa Tanitiniz.", MsgBoxStyle.OkOnly, "Gonderen Adi Bilgisi Girilmemis")
            ExcelBekle.Visible = False
            Exit Sub
        ElseIf Not My.Computer.Network.IsAvailable Then
            MsgBox("          Bilgisayarinizda Internet Baglantisi Yok. Bu Sebeple Mesajlariniz Gonderilemiyor.", MsgBoxStyle.OkOnly, "Internet Baglantisi Yok")
            ExcelBekle.Visible = False
            Exit Sub
        End If

        ' Cells 0 and 1 of the account grid are bound to kullanici_adi and sifre. That grid is
        ' placed below the form's client area, so it holds data without being seen.
        Kullanici_Adi = Trim(Kullanici_bilgileriDataGridView.Rows(0).Cells(0).Value)
        Sifresi = Trim(Kullanici_bilgileriDataGridView.Rows(0).Cells(1).Value)
        Gonderen_Adi = Trim(Gonderen_adlariComboBox.Text)

        Dim Sonuc, Kod, Sonuc1, Sonuc2, Tarih, Saat01, Numara, Mesaj As String
        Dim i, n, Gidecek_Mesaj_Sayisi As Integer
        Dim http As Object

        'Kullanıcınızın kredisini bir öğrenelim bakalım
        http = CreateObject("MSXML2.ServerXMLHTTP")
        Try
            http.Open("POST", "https://api2.ekomesaj.com/json/syncreply/GetCredit", False)
            http.setRequestHeader("Content-Type", "application/json")
            ' Only the response code is used here; the credit amount itself is not read.
            http.send("{""Credential"":{""Username"":""" + JsonMetin(Kullanici_Adi) + """,""Password"":""" + JsonMetin(Sifresi) + """,""ResellerID"":2}}")
            Kod = Kod_Bul(http.ResponseText)
        Catch ex As Exception
            MsgBox("          Gecici Olarak Bir Sorun Olustu. Lutfen Daha Sonra Tekrar Deneyin.", MsgBoxStyle.OkOnly, "Hata Olustu")
            ExcelBekle.Visible = False
            Exit Sub
        End Try

        ' 200 lets sending go on; 401 shows the membership-details message, and any other code
        ' shows the temporary-error message.
        If Kod <> "200" Then
            If Kod = "401" Then
                MsgBox("          Programa Tanitmis Oldugunuz Uyelik Bilgileriniz Hatalidir. Lutfen Programin Ana Sayfasindaki (Kullanici Servis Bilgileri) Bolumunden Sms Uyelik Bilgilerinizi Duzeltiniz.", MsgBoxStyle.OkOnly, "Hatali Uyelik Bilgisi")
                ExcelBekle.Visible = False
                Exit Sub
            Else
                MsgBox("          Gecici Olarak Bir Sorun Olustu. Lutfen Daha Sonra Tekrar Deneyin.", MsgBoxStyle.OkOnly, "Hata Olustu")
                ExcelBekle.Visible = False
                Exit Sub
            End If
        End If

        If MsgBox("          " + CStr(DataGridView2.Rows.Count) + " Adet Devamsizlik Bilgilendirme SMS i Veli Cep Telefonlarina Gonderilmeye Hazirdir. Mesajlari Cep Telefonlarina Gondermek Istediginizden Emin Misiniz?", MsgBoxStyle.YesNo, "Gonderim Onayi Alma") = MsgBoxResult.No Then
            ExcelBekle.Visible = False
            Exit Sub
        End If

        n = 0
        'Gidecek Mesajların Bir Listesini oluşturup sayısını öyle gönderelim
        For i = 0 To DataGridView2.Rows.Count - 1
            ' Column 1 of DataGridView2 is the parent's phone and column 2 the SMS text. Every row
            ' is copied, so Mesaj_Adeti equals the row count.
            Numara = Trim(DataGridView2.Rows(i).Cells(1).Value)
            Mesaj = Trim(DataGridView2.Rows(i).Cells(2).Value)
            Numaralar(n) = Numara
            Mesajlar(n) = Mesaj
            n = n + 1
        Next
        Mesaj_Adeti = n
        'Mesajları göndermeye başlayalım
        Sonuc = Mesaj_Gonder()

        If Sonuc = "400" Then
            MsgBox("          Mesajlariniz Gonderilmeye Calisilirken Hata Olustu. 'Gonderen Adi' Bilginizin Dogru Oldugundan Emin Olun.  Lutfen Programin Ana Sayfasindaki (Kullanici Servis Bilgileri) Bolumunden Sms Uyelik Bilgilerinizi Kontrol Ediniz.", MsgBoxStyle.OkOnly, "Mesaj Gonderilemedi")
            ExcelBekle.Visible = False
            Exit Sub
        ElseIf Sonuc = "402" Then
            MsgBox("          Krediniz Mesajlarinizi Gondermek Icin Yeterli Degildir. Lutfen Kredi Yukleyin veya Daha Az Kisiye Mesaj Gondermeyi Deneyin.", MsgBoxStyle.OkOnly, "Yetersiz Kredi")
            ExcelBekle.Visible = False
            Exit Sub
        ElseIf Sonuc <> "200" Then
            MsgBox("          Mesajlariniz Gonderilmeye Calisilirken Bir Hata Olustu. Lutfen Mesajlarinizi Kontrol Ediniz. Mesajlarinizin Icinde Yazi Karakterleri Disinda Farkli Karakterler Varsa Siliniz. Daha Sonra Tekrar Deneyiniz.", MsgBoxStyle.OkOnly, "Mesaj Gonderilemedi")
            ExcelBekle.Visible = False
            Exit Sub

        ElseIf Sonuc = "200" Then
            ' Date and time parts are joined without padding. For example, hour 9, minute 5 and
            ' second 2 add "952".
            Dim s(6) As String
            s(0) = Now.Year
            s(1) = Now.Month
            s(2) = Now.Day
            s(3) = Now.Hour
            s(4) = Now.Minute
            s(5) = Now.Second
            s(6) = Now.Millisecond
            Tarih = String.Concat(s)

            Gidecek_Mesaj_Sayisi = DataGridView2.Rows.Count

            ' Hour and minute are padded to two digits, so 9 and 5 give "09:05".
            Sonuc1 = Now.Hour
            If Len(Trim(Sonuc1)) = 1 Then
                Sonuc1 = "0" & Sonuc1
            End If

            Sonuc2 = Now.Minute
            If Len(Trim(Sonuc2)) = 1 Then
                Sonuc2 = "0" & Sonuc2
            End If
            Saat01 = String.Concat(Sonuc1, ":", Sonuc2)

            ' The history row stores the unpadded stamp, today's date, the time, the target text,
            ' the query number set by Mesaj_Gonder, and the message count.
            Gonderim_gecmisiTableAdapter.Insert(Trim(Tarih), Today.Date, Saat01, "Velinin Cebine", Mesaj_ID, Gidecek_Mesaj_Sayisi)

            MsgBox("BASARILI : MESAJ(LAR)INIZ BASARIYLA GONDERILDI!" + vbCr + vbCr + "          SMS SORGULAMA NO : " + Mesaj_ID + vbCr + vbCr + "(Mesaj gonderim detaylariniz, gonderim gecmisinize kaydedildi. Ana Sayfadaki (Gonderim Gecmisi ve Sorgulama) bolumunden mesajlarinizin gonderilim detaylarini inceleyebilirsiniz.)", MsgBoxStyle.OkOnly, "GONDERIM BASARILI")
            ExcelBekle.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Panel1 lies on top of Label16 and Panel8 in the form's z-order, so hiding it reveals the
    ''' ready-to-send list and the send controls.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Panel1.Visible = False
    End Sub
End Class
