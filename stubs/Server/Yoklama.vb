' Stand-in for the online attendance service (host yoklama.example): the pages Form1.web1..web10
' name, driven by the program through hidden WebBrowsers. Institutions and their sign-in are the
' rows of the state table "yoklama_kurum" (kurum_id, kurum_adi, kullanici_adi, sifre). The
' service's subscription has ended for every institution and stays so: where the program asks for
' it, a valid account is answered BITTI.
Module Yoklama
    Private ReadOnly OtomatikPage As New FormPage("Otomatik SMS", "", "durum saatler kurum_id kullanici_adi sifresi", "tikla")
    Private ReadOnly SmsAtilacakPage As New FormPage("SMS Atilacak", "", "kurum_id", "")

    ''' <summary>web8, read by otomatik_sms_uygunmu: the subscription state in durum.</summary>
    Function Otomatik(req As Request) As Response
        Return OtomatikPage.Answer(req, Sub(v) v("durum") = Durum(v("kurum_id"), v("kullanici_adi"), v("sifresi")))
    End Function

    ''' <summary>web9, loaded by Form1_Load, which writes kurum_id into it.</summary>
    Function SmsAtilacak(req As Request) As Response
        Return SmsAtilacakPage.Answer(req)
    End Function

    ''' <summary>
    ''' HATA for a malformed request (no institution id), YOK for an unknown institution or a wrong
    ''' user name or password, otherwise BITTI: the subscription has ended.
    ''' </summary>
    Function Durum(kurumId As String, kullanici As String, sifre As String) As String
        If kurumId.Trim() = "" Then Return "HATA"
        If Kurum(kurumId, kullanici, sifre) Is Nothing Then Return "YOK"
        Return "BITTI"
    End Function

    ''' <summary>The institution with this id whose user name and password match, or Nothing.</summary>
    Function Kurum(kurumId As String, kullanici As String, sifre As String) As Dictionary(Of String, String)
        Return Store.Rows("yoklama_kurum").FirstOrDefault(Function(r) Store.Value(r, "kurum_id") = kurumId.Trim() AndAlso
            Store.Value(r, "kullanici_adi") = kullanici.Trim() AndAlso Store.Value(r, "sifre") = sifre.Trim())
    End Function
End Module
