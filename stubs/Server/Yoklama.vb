' Stand-in for the online attendance service (host yoklama.example): the pages Form1.web1..web10
' name, driven by the program through hidden WebBrowsers. Institutions and their sign-in are the
' rows of the state table "yoklama_kurum" (kurum_id, kurum_adi, kullanici_adi, sifre). The
' service's subscription has ended for every institution and stays so: where the program asks for
' it, a valid account is answered BITTI. This file holds the main window's pages: web8 (automatic
' SMS to teachers, Timer1) and web9 (the absence messages queued for the parents, Timer2); both
' answer from the attendance records of YoklamaKayit.vb.
Module Yoklama
    Private ReadOnly OtomatikPage As New FormPage("Otomatik SMS", "", "durum saatler kurum_id kullanici_adi sifresi gun ay yil ders_no ogretmenler", "tikla tikla2")
    Private ReadOnly SmsAtilacakPage As New FormPage("SMS Atilacak", "", "kurum_id durum mesaj_idleri ogrenci_nolari mesajlar gonderilenler", "tikla tikla2")

    ''' <summary>
    ''' web8. tikla (otomatik_sms_uygunmu): the subscription state in durum. tikla2 (Timer1): the
    ''' teachers whose lesson ders_no of that day has its attendance recorded, "-" when none.
    ''' </summary>
    Function Otomatik(req As Request) As Response
        Return OtomatikPage.Answer(req, Sub(v)
                                            If req.Form.ContainsKey("tikla") Then v("durum") = Durum(v("kurum_id"), v("kullanici_adi"), v("sifresi")) : Return
                                            If Not req.Form.ContainsKey("tikla2") Then Return
                                            If Kurum(v("kurum_id"), v("kullanici_adi"), v("sifresi")) Is Nothing Then v("durum") = "HATA" : Return
                                            Dim tarih = v("yil").Trim() & "-" & v("ay").Trim() & "-" & v("gun").Trim()
                                            Dim adlar = YoklamaKayit.Kayitlar(v("kurum_id").Trim()).Where(Function(r) Store.Value(r, "tarih") = tarih AndAlso
                                                Store.Value(r, "ders_no") = v("ders_no").Trim()).Select(Function(r) Store.Value(r, "ogretmen")).
                                                Where(Function(o) o <> "-").Distinct().ToList()
                                            v("ogretmenler") = If(adlar.Count = 0, "-", String.Join("|", adlar))
                                            v("durum") = If(adlar.Count = 0, "YOK", "VAR")
                                        End Sub)
    End Function

    ''' <summary>
    ''' web9, loaded by Form1_Load, which writes kurum_id into it. tikla lists the institution's
    ''' queued messages (durum VAR, parallel lists) or answers YOK; tikla2 marks the message ids in
    ''' gonderilenler as sent (TAMAM).
    ''' </summary>
    Function SmsAtilacak(req As Request) As Response
        Return SmsAtilacakPage.Answer(req, Sub(v)
                                               Dim kurumId = v("kurum_id").Trim()
                                               Dim bekleyen = Store.Rows("yoklama_sms").Where(Function(m) Store.Value(m, "kurum_id") = kurumId AndAlso
                                                   Store.Value(m, "gonderildi") = "H").ToList()
                                               If req.Form.ContainsKey("tikla") Then
                                                   v("mesaj_idleri") = String.Join("|", bekleyen.Select(Function(m) Store.Value(m, "mesaj_id")))
                                                   v("ogrenci_nolari") = String.Join("|", bekleyen.Select(Function(m) Store.Value(m, "ogrenci_no")))
                                                   v("mesajlar") = String.Join("|", bekleyen.Select(Function(m) Store.Value(m, "mesaj")))
                                                   v("durum") = If(bekleyen.Count = 0, "YOK", "VAR")
                                               ElseIf req.Form.ContainsKey("tikla2") Then
                                                   Dim idler = v("gonderilenler").Split("|"c).Select(Function(s) s.Trim()).ToList()
                                                   For Each m In bekleyen.Where(Function(x) idler.Contains(Store.Value(x, "mesaj_id")))
                                                       m("gonderildi") = "E"
                                                   Next
                                                   Store.Save()
                                                   v("durum") = "TAMAM"
                                               End If
                                           End Sub)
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
