' Stand-in for the SMS gateway's JSON API (host api2.ekomesaj.com, POST /json/syncreply/<Method>,
' over http and https): GetCredit, GetSenders and SendInstantSms, as the program's forms call them.
' Accounts are the rows of the state table "sms_hesap" (kullanici_adi, sifre, musteri_no, kredi),
' their sender names the rows of "sms_gonderen" (kullanici_adi, gonderen_adi). Every message sent is
' one row of "sms_mesaj" (mesaj_id, kullanici_adi, gonderen_adi, numara, metin, zaman, kredi, hata,
' teslim_zamani). Each reply starts with the field the program cuts out by position ({"Credit":N,
' {"MessageId":N,) and holds "Code":NNN (200, 401 wrong account, 400 sender name not owned, 402
' credit short).
' It also stands for the same provider's SOAP web service (https://panel.vatansms.com/webservis/service.asmx,
' namespace http://panel.vatansms.com/): UyeBilgisiSorgula, OrjinatorSorgula and RaporSorgula over the
' same accounts (musteri_no, kullanici_adi, sifre) and sent messages.
Module Sms
    ''' <summary>The account with this user name and password, or Nothing.</summary>
    Function Hesap(kullanici As String, sifre As String) As Dictionary(Of String, String)
        Return Store.Rows("sms_hesap").FirstOrDefault(Function(r) Store.Value(r, "kullanici_adi") = If(kullanici, "").Trim() AndAlso
            Store.Value(r, "sifre") = If(sifre, "").Trim())
    End Function

    Function Gondericiler(kullanici As String) As List(Of String)
        Return Store.Rows("sms_gonderen").Where(Function(r) Store.Value(r, "kullanici_adi") = kullanici).
            Select(Function(r) Store.Value(r, "gonderen_adi")).ToList()
    End Function

    ''' <summary>
    ''' For the attendance service's SMS report page (web10): the recorded messages of one message
    ''' id, if that send belongs to this account; Nothing for a wrong account. Each row has numara,
    ''' metin, hata ("0" delivered, else the error), teslim_zamani ("" when not delivered), kredi.
    ''' </summary>
    Function Mesajlari(kullanici As String, sifre As String, mesajId As String) As List(Of Dictionary(Of String, String))
        Dim h = Hesap(kullanici, sifre)
        If h Is Nothing Then Return Nothing
        Return Store.Rows("sms_mesaj").Where(Function(r) Store.Value(r, "mesaj_id") = If(mesajId, "").Trim() AndAlso
            Store.Value(r, "kullanici_adi") = Store.Value(h, "kullanici_adi")).ToList()
    End Function

    Private Function Cevap(ilkAlan As String, ilkDeger As String, kod As Integer, aciklama As String) As Response
        Return Response.Json("{""" & ilkAlan & """:" & ilkDeger & ",""Status"":{""Code"":" & kod & ",""Description"":""" & aciklama & """}}", kod)
    End Function

    Private Function Oku(req As Request) As Dictionary(Of String, Object)
        Return TryCast(New JsonOkuyucu(req.Body).Deger(), Dictionary(Of String, Object))
    End Function

    Private Function Alan(nesne As Object, ad As String) As Object
        Dim d = TryCast(nesne, Dictionary(Of String, Object))
        If d Is Nothing OrElse Not d.ContainsKey(ad) Then Return Nothing
        Return d(ad)
    End Function

    ''' <summary>The account the request's Credential names, or Nothing.</summary>
    Private Function Kimlik(istek As Dictionary(Of String, Object)) As Dictionary(Of String, String)
        Dim c = Alan(istek, "Credential")
        Return Hesap(CStr(If(Alan(c, "Username"), "")), CStr(If(Alan(c, "Password"), "")))
    End Function

    Function GetCredit(req As Request) As Response
        Dim h = Kimlik(Oku(req))
        If h Is Nothing Then Return Cevap("Credit", "0", 401, "Kullanici adi veya sifre hatali")
        Return Cevap("Credit", Store.Value(h, "kredi"), 200, "OK")
    End Function

    Function GetSenders(req As Request) As Response
        Dim h = Kimlik(Oku(req))
        If h Is Nothing Then Return Cevap("Senders", "[]", 401, "Kullanici adi veya sifre hatali")
        Dim adlar = Gondericiler(Store.Value(h, "kullanici_adi")).Select(Function(a) "{""SenderName"":""" & a & """}")
        Return Cevap("Senders", "[" & String.Join(",", adlar) & "]", 200, "OK")
    End Function

    Function SendInstantSms(req As Request) As Response
        Dim istek = Oku(req)
        Dim h = Kimlik(istek)
        If h Is Nothing Then Return Cevap("MessageId", "0", 401, "Kullanici adi veya sifre hatali")
        Dim sms = Alan(istek, "Sms")
        Dim gonderen = CStr(If(Alan(sms, "SenderName"), "")).Trim()
        If Not Gondericiler(Store.Value(h, "kullanici_adi")).Contains(gonderen) Then Return Cevap("MessageId", "0", 400, "Gonderen adi hesaba ait degil")

        ' One message per recipient: the content with each [Field] replaced by the recipient's
        ' "[Field]:value" custom fields when the content is a template, and the program's |31| |42|
        ' |44| tokens back to & < >.
        Dim icerik = CStr(If(Alan(sms, "SmsContent"), ""))
        Dim sablon = CStr(If(Alan(sms, "IsCreateFromTeplate"), "")).ToLowerInvariant() = "true"
        Dim mesajlar As New List(Of String())
        For Each alici In If(TryCast(Alan(sms, "ToMsisdns"), List(Of Object)), New List(Of Object))
            Dim metin = icerik
            If sablon Then
                For Each a In TryCast(alici, Dictionary(Of String, Object))
                    Dim v = TryCast(a.Value, String)
                    If a.Key.StartsWith("CustomField", StringComparison.OrdinalIgnoreCase) AndAlso v IsNot Nothing AndAlso v.StartsWith("[") AndAlso v.Contains("]:") Then
                        Dim i = v.IndexOf("]:")
                        metin = metin.Replace(v.Substring(0, i + 1), v.Substring(i + 2))
                    End If
                Next
            End If
            metin = metin.Replace("|31|", "&").Replace("|42|", "<").Replace("|44|", ">")
            Dim numara = CStr(If(Alan(alici, "Msisdn"), "")).Trim()
            mesajlar.Add({numara, metin, If(GecerliNumara(numara), CStr(Parca(metin)), "0")})
        Next

        Dim gereken = mesajlar.Sum(Function(m) CInt(m(2)))
        Dim kredi = CInt(Store.Value(h, "kredi"))
        If gereken > kredi Then Return Cevap("MessageId", "0", 402, "Yetersiz kredi: " & gereken & " gerekli, " & kredi & " var")

        Dim id = Store.Rows("sms_mesaj").Select(Function(r) CLng(Store.Value(r, "mesaj_id"))).DefaultIfEmpty(100000).Max() + 1
        Dim zaman = Now.ToString("dd.MM.yyyy HH:mm:ss")
        For Each m In mesajlar
            Dim teslim = m(2) <> "0"
            Store.Rows("sms_mesaj").Add(New Dictionary(Of String, String)(StringComparer.OrdinalIgnoreCase) From {
                {"mesaj_id", CStr(id)}, {"kullanici_adi", Store.Value(h, "kullanici_adi")}, {"gonderen_adi", gonderen},
                {"numara", m(0)}, {"metin", m(1)}, {"zaman", zaman}, {"kredi", m(2)},
                {"hata", If(teslim, "0", "Gecersiz numara")}, {"teslim_zamani", If(teslim, zaman, "")}})
        Next
        h("kredi") = CStr(kredi - gereken)
        Store.Save()
        Return Cevap("MessageId", CStr(id), 200, "OK")
    End Function

    ''' <summary>The SOAP service: the method is the Body's element, its parameters that element's children.</summary>
    Function Panel(req As Request) As Response
        Dim ns As XNamespace = "http://panel.vatansms.com/"
        Dim cagri = XDocument.Parse(req.Body).Descendants().First(Function(e) e.Name.LocalName = "Body").Elements().First()
        Dim p = Function(ad As String) If(cagri.Elements().FirstOrDefault(Function(e) e.Name.LocalName = ad)?.Value, "").Trim()
        ' The program keeps the customer number in a box off Form2's visible area, so it often comes empty: the
        ' account is then found by user name and password alone; a number given must be the account's.
        Dim h = Hesap(p("kullaniciAdi"), p("sifre"))
        If h IsNot Nothing AndAlso p("musteriNo") <> "" AndAlso p("musteriNo") <> Store.Value(h, "musteri_no") Then h = Nothing
        Dim sonuc As String
        If h Is Nothing Then
            sonuc = "HATA:Kullanici bulunamadi"
        ElseIf cagri.Name.LocalName = "UyeBilgisiSorgula" Then
            sonuc = "Musteri No: " & Store.Value(h, "musteri_no") & "<br>Kullanici Adi: " & Store.Value(h, "kullanici_adi") & "<br>Kalan Kredi: " & Store.Value(h, "kredi")
        ElseIf cagri.Name.LocalName = "OrjinatorSorgula" Then
            sonuc = If(Gondericiler(Store.Value(h, "kullanici_adi")).Contains(p("orjinator")), "OK:" & p("orjinator"), "HATA:Orjinator yok !")
        ElseIf cagri.Name.LocalName = "RaporSorgula" Then
            Dim satirlar = Mesajlari(p("kullaniciAdi"), p("sifre"), p("mesajId")).Where(Function(r) p("numara") = "" OrElse Store.Value(r, "numara") = p("numara")).ToList()
            If satirlar.Count = 0 Then
                sonuc = "HATA:Mesaj bulunamadi"
            Else
                sonuc = "Mesaj ID: " & p("mesajId") & "<br>Gonderen Adi: " & Store.Value(satirlar(0), "gonderen_adi") & "<br>Gonderim Zamani: " & Store.Value(satirlar(0), "zaman") &
                    "<br>Numara: " & satirlar.Count & ", iletilen: " & satirlar.Where(Function(r) Store.Value(r, "hata") = "0").Count() & ", kredi: " & satirlar.Sum(Function(r) CInt(Store.Value(r, "kredi"))) &
                    String.Concat(satirlar.Select(Function(r) "<br>" & Store.Value(r, "numara") & " - " & If(Store.Value(r, "hata") = "0", "Iletildi " & Store.Value(r, "teslim_zamani"), Store.Value(r, "hata")) & " - " & Store.Value(r, "metin")))
            End If
        Else
            Return Response.Xml("<?xml version=""1.0"" encoding=""utf-8""?><soap:Envelope xmlns:soap=""http://schemas.xmlsoap.org/soap/envelope/""><soap:Body><soap:Fault><faultcode>soap:Client</faultcode><faultstring>Bilinmeyen islem</faultstring></soap:Fault></soap:Body></soap:Envelope>", 500)
        End If
        Dim soap As XNamespace = "http://schemas.xmlsoap.org/soap/envelope/"
        Dim zarf As New XElement(soap + "Envelope", New XAttribute(XNamespace.Xmlns + "soap", soap.NamespaceName),
            New XElement(soap + "Body", New XElement(ns + (cagri.Name.LocalName & "Response"), New XElement(ns + (cagri.Name.LocalName & "Result"), sonuc))))
        Return Response.Xml("<?xml version=""1.0"" encoding=""utf-8""?>" & zarf.ToString(SaveOptions.DisableFormatting))
    End Function

    ''' <summary>A Turkish mobile number: 5xxxxxxxxx, with or without a leading 0 or 90.</summary>
    Function GecerliNumara(numara As String) As Boolean
        Return RegularExpressions.Regex.IsMatch(numara, "^(90|0)?5[0-9]{9}$")
    End Function

    ''' <summary>
    ''' SMS parts of a text, counted as the program's forms count them: 6, plus 2 for each of
    ''' € { } [ ~ ] ^ | ç ş ğ ı Ş İ Ğ and 1 for every other character of the trimmed text; up to 160
    ''' is one part, then 306, 459, 612, 765, 918, and 153 more for each part after.
    ''' </summary>
    Function Parca(metin As String) As Integer
        Dim toplam = 6
        For Each c In metin.Trim()
            toplam += If("€{}[~]^|çşğıŞİĞ".IndexOf(c) >= 0, 2, 1)
        Next
        If toplam <= 160 Then Return 1
        If toplam <= 306 Then Return 2
        Return 3 + CInt(Math.Ceiling((toplam - 459) / 153.0))
    End Function

    ''' <summary>A JSON reader: objects, arrays, strings; a bare value (number, true) is kept as its text.</summary>
    Private Class JsonOkuyucu
        Private ReadOnly s As String
        Private i As Integer

        Sub New(metin As String)
            s = If(metin, "")
        End Sub

        Function Deger() As Object
            Bosluk()
            If i >= s.Length Then Return ""
            Select Case s(i)
                Case "{"c
                    Dim d As New Dictionary(Of String, Object)(StringComparer.OrdinalIgnoreCase)
                    i += 1
                    Do
                        Bosluk()
                        If i >= s.Length OrElse s(i) = "}"c Then Exit Do
                        Dim ad = CStr(Deger())
                        Bosluk()
                        If i < s.Length AndAlso s(i) = ":"c Then i += 1
                        d(ad) = Deger()
                        Bosluk()
                        If i < s.Length AndAlso s(i) = ","c Then i += 1
                    Loop
                    i += 1
                    Return d
                Case "["c
                    Dim l As New List(Of Object)
                    i += 1
                    Do
                        Bosluk()
                        If i >= s.Length OrElse s(i) = "]"c Then Exit Do
                        l.Add(Deger())
                        Bosluk()
                        If i < s.Length AndAlso s(i) = ","c Then i += 1
                    Loop
                    i += 1
                    Return l
                Case """"c
                    Dim sb As New StringBuilder()
                    i += 1
                    Do While i < s.Length AndAlso s(i) <> """"c
                        If s(i) = "\"c AndAlso i + 1 < s.Length Then
                            i += 1
                            Select Case s(i)
                                Case "n"c : sb.Append(vbLf)
                                Case "r"c : sb.Append(vbCr)
                                Case "t"c : sb.Append(vbTab)
                                Case "b"c : sb.Append(ChrW(8))
                                Case "f"c : sb.Append(ChrW(12))
                                Case "u"c
                                    sb.Append(ChrW(Convert.ToInt32(s.Substring(i + 1, 4), 16)))
                                    i += 4
                                Case Else : sb.Append(s(i))
                            End Select
                        Else
                            sb.Append(s(i))
                        End If
                        i += 1
                    Loop
                    i += 1
                    Return sb.ToString()
                Case Else
                    Dim basla = i
                    Do While i < s.Length AndAlso ",}]".IndexOf(s(i)) < 0
                        i += 1
                    Loop
                    Dim yazi = s.Substring(basla, i - basla).Trim()
                    ' Outside quotes only a JSON number or literal may stand: "Msisdn":0532... or "Msisdn":, is refused.
                    If Not RegularExpressions.Regex.IsMatch(yazi, "^(-?(0|[1-9][0-9]*)(\.[0-9]+)?([eE][+-]?[0-9]+)?|true|false|null)$") Then Throw New FormatException("Gecersiz JSON degeri: " & yazi)
                    Return yazi
            End Select
        End Function

        Private Sub Bosluk()
            Do While i < s.Length AndAlso Char.IsWhiteSpace(s(i))
                i += 1
            Loop
        End Sub
    End Class
End Module
