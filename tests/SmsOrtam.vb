' What the SMS tests share: the stand-in gateway's account saved as Form2 saves it, and what the gateway recorded
' (the stand-in server's state file, stubs/Server/state/data.xml, written after every change).
Imports BeldaZa.smsdataDataSetTableAdapters

Public Module SmsOrtam
    ' The seed account of stubs/Server/seed.xml; gonderen lists the sender names saved, separated by commas.
    Public Sub SmsHesabi(Optional ByVal kullanici As String = "okulsms", Optional ByVal sifre As String = "sms2468", Optional ByVal gonderen As String = "ORNEKOKUL,OKULIDARE", Optional ByVal musteriNo As String = "50001")
        Dim k As New kullanici_bilgileriTableAdapter
        k.TumunuSil()
        k.Insert(kullanici, sifre, musteriNo, "", "ilk_giris", "ilk_giris")
        Dim g As New gonderen_adlariTableAdapter
        g.TumunuSil()
        For Each ad In gonderen.Split(","c)
            g.Insert(ad)
        Next
    End Sub

    ' The messages that reached the gateway under one message id, as "number|sender|text".
    Public Function Gelenler(ByVal mesajId As Object) As String()
        Return Satirlar("sms_mesaj").Where(Function(m) m("mesaj_id") = CStr(mesajId)).
            Select(Function(m) m("numara") & "|" & m("gonderen_adi") & "|" & m("metin")).ToArray()
    End Function

    ' A message sent straight to the stand-in gateway (for tests that start from a sent message); its message id.
    Public Function GatewayaGonder(ByVal numara As String, ByVal metin As String) As String
        Using w As New Net.WebClient
            w.Encoding = Text.Encoding.UTF8
            Dim cevap = w.UploadString("https://api2.ekomesaj.com/json/syncreply/SendInstantSms", "{""Credential"":{""Username"":""okulsms"",""Password"":""sms2468""},""Sms"":{""ToMsisdns"":[{""Msisdn"":" & numara &
                ",""CustomField1"":""[Mesaj1]:" & metin & """}],""IsCreateFromTeplate"":true,""SmsContent"":""[Mesaj1]"",""SenderName"":""ORNEKOKUL""}}")
            Return cevap.Substring(13, cevap.IndexOf(",") - 13)
        End Using
    End Function

    Public Function Kredi(ByVal kullanici As String) As Integer
        Return CInt(Satirlar("sms_hesap").First(Function(h) h("kullanici_adi") = kullanici)("kredi"))
    End Function

    ' The newest send-history row: group, message id, count.
    Public Function SonGecmis() As String
        Return CStr(Sorgula("SELECT gonderim_grubu || '|' || sms_id || '|' || kisi_sayisi FROM gonderim_gecmisi ORDER BY rowid DESC LIMIT 1"))
    End Function

    Public Function SonMesajId() As String
        Return CStr(Sorgula("SELECT sms_id FROM gonderim_gecmisi ORDER BY rowid DESC LIMIT 1"))
    End Function
End Module
