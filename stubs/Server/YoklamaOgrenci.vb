' Stand-in for the online attendance service's pages (host yoklama.example) that Form1.web1, web3 and
' web10 name: the institution list and account check (sorgu_kurum_adlari.php, Form2), the student
' synchronisation page (sorgu_ogrenci_senk.php: Form47, Form62, Form64, Form65) and the SMS report
' page (sorgu_sms.php, Form30, from the SMS gateway's records: Sms.Mesajlari). Its state tables:
' yoklama_eoy (eoy) the school years, yoklama_sinir (kurum_id, sinir) the student limits,
' yoklama_ogrenci (ogrenci_id, kurum_id, eoy, numara, adi_soyadi, sinif, kullanici_adi, sifre) the
' students Form47 pushes, yoklama_eski_toplam (kurum_id, eoy, ogrenci_no, tarih, ozurlu, ozursuz,
' toplam) the old absence totals Form64/Form65 push. It reads the lesson hours of YoklamaDers
' (yoklama_ders_saati) and the attendance records of YoklamaKayit (yoklama_kayit). Where the program
' asks for the subscription (web3 tikla1) the answer is Yoklama.Durum: BITTI for a valid account.
Module YoklamaOgrenci
    Private ReadOnly KurumPage As New FormPage("Kurum Adlari", "",
        "adlar idler kontrol_kurum_id kontrol_kullanici_adi kontrol_sifresi kontrol_sonuc", "tikla")

    Private ReadOnly SenkPage As New FormPage("Ogrenci Senkronizasyon", "",
        "kurum_id kullanici_adi sifresi eoyler sinir durum bak_eoy ogrenci_id adi_soyadi numarasi sinifi kadisi ogr_sif " &
        "aktif_eoy yeni_varmi yeni_numaralar yeni_adlar yeni_siniflar yeni_kadiler guncel_varmi guncel_numaralar guncel_adlar " &
        "guncel_siniflar guncel_kadiler yeni_guncel_sonuc kadi_cakismasi silinecek_id sil_cevap tumunu_sil_kod tumunu_sil_eoy " &
        "tumunu_sil_cevap kid ka yok_ogridler yok_gelen_cevap yok_gelen_ogridler yok_gelen_ogrdersnolar yok_gelen_ogrozurdurumlar " &
        "yok_gelen_tarihler miktar ogretim grb gri gru grd son_ders_no yok_eski_miktar yok_eski_nolar yok_eski_ozurluler " &
        "yok_eski_ozursuzler yok_eski_tarihler detaybak_ogrid detaybak_cevap detaybak_tarihler detaybak_saatler detaybak_ozurler " &
        "detaybak_adet eski_gun eski_ay eski_yil eski_eoy eski_ogrnolar eski_ogrnolar_parantez eski_ozurlu eski_ozursuz eski_toplam eski_cevap",
        "tikla tikla1 tikla2 tikla3 tikla4 tikla5 tikla6 tikla7 tikla8")

    Private ReadOnly SmsPage As New FormPage("SMS Sorgulama", "",
        "kontrol_kullanici_adi kontrol_sifresi kontrol_smsid kontrol_sonuc bulunan_kayit_sayisi msgler errorler creditler targetler deliveryDateler", "tikla")

    ''' <summary>The code Form47 Button2 sends to confirm deleting every student of a year.</summary>
    Private Const TumunuSilKodu As String = "TUMUNU_SIL_KODU"

    ' ---- web1: institution names and ids on every load; tikla checks an account: VAR, YOK, HATALI ----
    Function KurumAdlari(req As Request) As Response
        Dim fill As Action(Of Dictionary(Of String, String)) =
            Sub(v)
                Dim kurumlar = Store.Rows("yoklama_kurum")
                v("adlar") = If(kurumlar.Count = 0, "HATA OLUSTU", Liste(kurumlar, "kurum_adi"))
                v("idler") = Liste(kurumlar, "kurum_id")
                If Not req.Form.ContainsKey("tikla") Then Return
                If Not kurumlar.Any(Function(r) Store.Value(r, "kurum_id") = v("kontrol_kurum_id").Trim()) Then
                    v("kontrol_sonuc") = "HATALI"
                Else
                    v("kontrol_sonuc") = If(Yoklama.Kurum(v("kontrol_kurum_id"), v("kontrol_kullanici_adi"), v("kontrol_sifresi")) Is Nothing, "YOK", "VAR")
                End If
            End Sub
        If req.Method = "POST" Then Return KurumPage.Answer(req, fill)
        Dim bos = KurumPage.TextAreas.ToDictionary(Function(id) id, Function(id) "")
        fill(bos)
        Return Response.Html(KurumPage.Render(bos))
    End Function

    ' ---- web3: one page, one button per action ----
    Function OgrenciSenk(req As Request) As Response
        Return SenkPage.Answer(req, Sub(v)
                                        Dim kurumId = v("kurum_id").Trim()
                                        Dim hesap = Yoklama.Kurum(kurumId, v("kullanici_adi"), v("sifresi")) IsNot Nothing
                                        If req.Form.ContainsKey("tikla") Then Yillar(v, kurumId)
                                        If req.Form.ContainsKey("tikla1") Then v("durum") = Yoklama.Durum(kurumId, v("kullanici_adi"), v("sifresi"))
                                        If req.Form.ContainsKey("tikla2") Then v("yeni_guncel_sonuc") = If(hesap, Aktar(v, kurumId), "HATA")
                                        If req.Form.ContainsKey("tikla3") Then v("sil_cevap") = If(hesap, Sil(kurumId, v("silinecek_id")), "HATA")
                                        If req.Form.ContainsKey("tikla4") Then v("tumunu_sil_cevap") = If(hesap, TumunuSil(kurumId, v("tumunu_sil_kod"), v("tumunu_sil_eoy")), "HATA")
                                        If req.Form.ContainsKey("tikla5") Then v("durum") = If(hesap, SifreSifirla(kurumId, v("kid"), v("ka")), "HATA")
                                        If req.Form.ContainsKey("tikla6") Then v("yok_gelen_cevap") = If(hesap, Ozet(v, kurumId), "HATA")
                                        If req.Form.ContainsKey("tikla7") Then v("detaybak_cevap") = If(hesap, Detay(v, kurumId), "HATA")
                                        If req.Form.ContainsKey("tikla8") Then v("eski_cevap") = If(hesap, EskiKaydet(v, kurumId), "HATA")
                                    End Sub)
    End Function

    ' ---- web10: tikla gives the delivery detail of one sent SMS from what the SMS gateway recorded ----
    Function SmsSorgu(req As Request) As Response
        Return SmsPage.Answer(req, Sub(v)
                                       If Not req.Form.ContainsKey("tikla") Then Return
                                       Dim mesajlar = Sms.Mesajlari(v("kontrol_kullanici_adi"), v("kontrol_sifresi"), v("kontrol_smsid"))
                                       If mesajlar Is Nothing Then
                                           v("kontrol_sonuc") = "Kullanici adi veya sifre hatali"
                                       ElseIf mesajlar.Count = 0 Then
                                           v("kontrol_sonuc") = v("kontrol_smsid").Trim() & " numarali gonderim bulunamadi"
                                       Else
                                           v("kontrol_sonuc") = "BASARI"
                                           v("bulunan_kayit_sayisi") = CStr(mesajlar.Count)
                                           v("msgler") = Liste(mesajlar, "metin")
                                           v("errorler") = Liste(mesajlar, "hata")
                                           v("creditler") = Liste(mesajlar, "kredi")
                                           v("targetler") = Liste(mesajlar, "numara")
                                           v("deliveryDateler") = Liste(mesajlar, "teslim_zamani")
                                       End If
                                   End Sub)
    End Function

    ''' <summary>tikla: the school years and the institution's student limit; HATA for an unknown institution.</summary>
    Private Sub Yillar(v As Dictionary(Of String, String), kurumId As String)
        If Not Store.Rows("yoklama_kurum").Any(Function(r) Store.Value(r, "kurum_id") = kurumId) OrElse Store.Rows("yoklama_eoy").Count = 0 Then
            v("eoyler") = "HATA"
            Return
        End If
        v("eoyler") = Liste(Store.Rows("yoklama_eoy"), "eoy")
        Dim s = Store.Rows("yoklama_sinir").FirstOrDefault(Function(r) Store.Value(r, "kurum_id") = kurumId)
        v("sinir") = If(s Is Nothing, "0", Store.Value(s, "sinir"))
    End Sub

    Private Function Ogrenciler(kurumId As String, eoy As String) As List(Of Dictionary(Of String, String))
        Return Store.Rows("yoklama_ogrenci").Where(Function(r) Store.Value(r, "kurum_id") = kurumId AndAlso Store.Value(r, "eoy") = eoy.Trim()).ToList()
    End Function

    Private Function Ogrenci(kurumId As String, id As String) As Dictionary(Of String, String)
        Return Store.Rows("yoklama_ogrenci").FirstOrDefault(Function(r) Store.Value(r, "kurum_id") = kurumId AndAlso Store.Value(r, "ogrenci_id") = id.Trim())
    End Function

    ''' <summary>
    ''' tikla2: new students of the year are added (within the limit; a user name another student of
    ''' that year already has, in any institution, is refused and the student's name listed in
    ''' kadi_cakismasi), students already there get the name and class sent.
    ''' </summary>
    Private Function Aktar(v As Dictionary(Of String, String), kurumId As String) As String
        Dim eoy = v("aktif_eoy").Trim()
        If eoy = "" OrElse Not Store.Rows("yoklama_eoy").Any(Function(r) Store.Value(r, "eoy") = eoy) Then Return "HATA"
        Dim yeni = If(v("yeni_varmi") = "E", Parcalar(v, "yeni_numaralar", "yeni_adlar", "yeni_siniflar", "yeni_kadiler"), New List(Of String()))
        Dim guncel = If(v("guncel_varmi") = "E", Parcalar(v, "guncel_numaralar", "guncel_adlar", "guncel_siniflar", "guncel_kadiler"), New List(Of String()))
        If yeni Is Nothing OrElse guncel Is Nothing Then Return "HATA"
        Dim kayitli = Ogrenciler(kurumId, eoy)
        Dim sinir = Store.Rows("yoklama_sinir").FirstOrDefault(Function(r) Store.Value(r, "kurum_id") = kurumId)
        Dim yeniSayi = yeni.Where(Function(o) Not kayitli.Any(Function(r) Store.Value(r, "numara") = o(0))).Count()
        If kayitli.Count + yeniSayi > CInt(Val(Store.Value(sinir, "sinir"))) Then Return "HATA"

        Dim cakisanlar As New List(Of String)
        Dim zar As New Random()
        For Each o In yeni.Concat(guncel)
            Dim r = kayitli.FirstOrDefault(Function(x) Store.Value(x, "numara") = o(0))
            If r IsNot Nothing Then
                r("adi_soyadi") = o(1) : r("sinif") = o(2)
            ElseIf Store.Rows("yoklama_ogrenci").Any(Function(x) Store.Value(x, "eoy") = eoy AndAlso Store.Value(x, "kullanici_adi").Equals(o(3), StringComparison.OrdinalIgnoreCase)) Then
                cakisanlar.Add(o(1))
            Else
                Dim id = Store.Rows("yoklama_ogrenci").Select(Function(x) CInt(Val(Store.Value(x, "ogrenci_id")))).DefaultIfEmpty(5000).Max() + 1
                kayitli.Add(Store.Add("yoklama_ogrenci", "ogrenci_id", CStr(id), "kurum_id", kurumId, "eoy", eoy, "numara", o(0),
                                      "adi_soyadi", o(1), "sinif", o(2), "kullanici_adi", o(3), "sifre", CStr(zar.Next(100000, 1000000))))
            End If
        Next
        Store.Save()
        v("kadi_cakismasi") = String.Join(", ", cakisanlar)
        Return "TAMAM"
    End Function

    ''' <summary>Parallel "|" lists as rows (number, name, class, user name) trimmed; Nothing when their lengths differ or a number is empty.</summary>
    Private Function Parcalar(v As Dictionary(Of String, String), ParamArray ids As String()) As List(Of String())
        Dim listeler = ids.Select(Function(id) v(id).Split("|"c)).ToArray()
        If listeler.Any(Function(l) l.Length <> listeler(0).Length) Then Return Nothing
        Dim satirlar = Enumerable.Range(0, listeler(0).Length).Select(Function(i) listeler.Select(Function(l) l(i).Trim()).ToArray()).ToList()
        If satirlar.Any(Function(s) s(0) = "") Then Return Nothing
        Return satirlar
    End Function

    ''' <summary>tikla3: deletes one student of the institution and the student's attendance records.</summary>
    Private Function Sil(kurumId As String, id As String) As String
        Dim r = Ogrenci(kurumId, id)
        If r Is Nothing Then Return "HATA"
        Store.Rows("yoklama_ogrenci").Remove(r)
        Store.Save()
        YoklamaKayit.OgrenciKayitlariniSil(kurumId, Store.Value(r, "ogrenci_id"))
        Return "TAMAM"
    End Function

    ''' <summary>tikla4: deletes every student of the institution in one year (and their records), when the confirmation code is right.</summary>
    Private Function TumunuSil(kurumId As String, kod As String, eoy As String) As String
        If kod.Trim() <> TumunuSilKodu OrElse eoy.Trim() = "" Then Return "HATA"
        Dim silinecek = Ogrenciler(kurumId, eoy)
        Store.Rows("yoklama_ogrenci").RemoveAll(Function(r) silinecek.Contains(r))
        Store.Save()
        For Each r In silinecek
            YoklamaKayit.OgrenciKayitlariniSil(kurumId, Store.Value(r, "ogrenci_id"))
        Next
        Return "TAMAM"
    End Function

    ''' <summary>tikla5: the parent's password becomes the user name sent (the student's own).</summary>
    Private Function SifreSifirla(kurumId As String, id As String, kadi As String) As String
        Dim r = Ogrenci(kurumId, id)
        If r Is Nothing OrElse kadi.Trim() = "" OrElse Not Store.Value(r, "kullanici_adi").Equals(kadi.Trim(), StringComparison.OrdinalIgnoreCase) Then Return "HATA"
        r("sifre") = Store.Value(r, "kullanici_adi")
        Store.Save()
        Return "TAMAM"
    End Function

    ''' <summary>The institution's lesson hours and shift settings (YoklamaDers), or Nothing.</summary>
    Private Function DersSaati(kurumId As String) As Dictionary(Of String, String)
        Return Store.Rows("yoklama_ders_saati").FirstOrDefault(Function(r) Store.Value(r, "kurum_id") = kurumId)
    End Function

    ''' <summary>The student's old totals row (same institution, year and number), or Nothing.</summary>
    Private Function Eski(o As Dictionary(Of String, String)) As Dictionary(Of String, String)
        Return Store.Rows("yoklama_eski_toplam").FirstOrDefault(Function(r) Store.Value(r, "kurum_id") = Store.Value(o, "kurum_id") AndAlso
            Store.Value(r, "eoy") = Store.Value(o, "eoy") AndAlso Store.Value(r, "ogrenci_no") = Store.Value(o, "numara"))
    End Function

    ''' <summary>
    ''' The student's lesson records (absent excused or not, late), by date and lesson, dated after
    ''' the student's old totals when there are some: those are already counted in them.
    ''' </summary>
    Private Function Kayitlar(o As Dictionary(Of String, String)) As List(Of Dictionary(Of String, String))
        Dim onceki = Eski(o)
        Dim sonra = If(onceki Is Nothing, Date.MinValue, Tarih(Store.Value(onceki, "tarih"), "dd.MM.yyyy"))
        Return Store.Rows("yoklama_kayit").Where(Function(r) Store.Value(r, "kurum_id") = Store.Value(o, "kurum_id") AndAlso
            Store.Value(r, "ogrenci_id") = Store.Value(o, "ogrenci_id") AndAlso {"OZURLU", "OZURSUZ", "GEC"}.Contains(Store.Value(r, "durum")) AndAlso
            Tarih(Store.Value(r, "tarih"), "yyyy-MM-dd") > sonra).
            OrderBy(Function(r) Store.Value(r, "tarih")).ThenBy(Function(r) Val(Store.Value(r, "ders_no"))).ToList()
    End Function

    Private Function Tarih(metin As String, bicim As String) As Date
        Dim d As Date
        If Date.TryParseExact(metin, bicim, Globalization.CultureInfo.InvariantCulture, Globalization.DateTimeStyles.None, d) Then Return d
        Return Date.MinValue
    End Function

    Private Function GunAyYil(yyyyMMdd As String) As String
        Return Tarih(yyyyMMdd, "yyyy-MM-dd").ToString("dd.MM.yyyy", Globalization.CultureInfo.InvariantCulture)
    End Function

    ''' <summary>
    ''' tikla6 (Form62 Button1): the lesson records of the students whose ids are sent, the shift
    ''' settings that turn lessons into half days, and the students' old totals. YOK2 when the
    ''' institution has saved no lesson hours.
    ''' </summary>
    Private Function Ozet(v As Dictionary(Of String, String), kurumId As String) As String
        Dim saat = DersSaati(kurumId)
        If saat Is Nothing Then Return "YOK2"
        Dim secilen = v("yok_ogridler").Split("|"c).Select(Function(id) Ogrenci(kurumId, id)).Where(Function(o) o IsNot Nothing).ToList()
        Dim kayit = secilen.SelectMany(Function(o) Kayitlar(o)).ToList()
        v("yok_gelen_ogridler") = Liste(kayit, "ogrenci_id")
        v("yok_gelen_ogrdersnolar") = Liste(kayit, "ders_no")
        v("yok_gelen_ogrozurdurumlar") = Liste(kayit, "durum")
        v("yok_gelen_tarihler") = String.Join("|", kayit.Select(Function(r) GunAyYil(Store.Value(r, "tarih"))))
        v("miktar") = CStr(kayit.Count)
        For Each alan In {"ogretim", "grb", "gri", "gru", "grd", "son_ders_no"}
            v(alan) = CStr(Val(Store.Value(saat, alan)))
        Next
        Dim eskiler = secilen.Select(Function(o) Eski(o)).Where(Function(r) r IsNot Nothing).ToList()
        v("yok_eski_miktar") = CStr(eskiler.Count)
        v("yok_eski_nolar") = Liste(eskiler, "ogrenci_no")
        v("yok_eski_ozurluler") = Liste(eskiler, "ozurlu")
        v("yok_eski_ozursuzler") = Liste(eskiler, "ozursuz")
        v("yok_eski_tarihler") = Liste(eskiler, "tarih")
        Return "TAMAM"
    End Function

    ''' <summary>tikla7 (Form62 detail): one student's records as date, lesson number and status.</summary>
    Private Function Detay(v As Dictionary(Of String, String), kurumId As String) As String
        Dim o = Ogrenci(kurumId, v("detaybak_ogrid"))
        If o Is Nothing Then Return "HATA"
        Dim kayit = Kayitlar(o)
        v("detaybak_tarihler") = String.Join("|", kayit.Select(Function(r) GunAyYil(Store.Value(r, "tarih"))))
        v("detaybak_saatler") = Liste(kayit, "ders_no")
        v("detaybak_ozurler") = Liste(kayit, "durum")
        v("detaybak_adet") = CStr(kayit.Count)
        Return "TAMAM"
    End Function

    ''' <summary>tikla8 (Form64/Form65): old totals per school number as of the date sent; a number's earlier totals of that year are replaced.</summary>
    Private Function EskiKaydet(v As Dictionary(Of String, String), kurumId As String) As String
        Dim eoy = v("eski_eoy").Trim()
        Dim gun As Date
        If Not Date.TryParseExact(v("eski_gun").Trim() & "." & v("eski_ay").Trim() & "." & v("eski_yil").Trim(), "dd.MM.yyyy",
                                  Globalization.CultureInfo.InvariantCulture, Globalization.DateTimeStyles.None, gun) Then Return "HATA"
        If Not Store.Rows("yoklama_eoy").Any(Function(r) Store.Value(r, "eoy") = eoy) Then Return "HATA"
        Dim satirlar = Parcalar(v, "eski_ogrnolar", "eski_ozurlu", "eski_ozursuz", "eski_toplam")
        If satirlar Is Nothing Then Return "HATA"
        For Each s In satirlar
            Store.Rows("yoklama_eski_toplam").RemoveAll(Function(r) Store.Value(r, "kurum_id") = kurumId AndAlso Store.Value(r, "eoy") = eoy AndAlso Store.Value(r, "ogrenci_no") = s(0))
            Store.Add("yoklama_eski_toplam", "kurum_id", kurumId, "eoy", eoy, "ogrenci_no", s(0), "tarih", gun.ToString("dd.MM.yyyy", Globalization.CultureInfo.InvariantCulture),
                      "ozurlu", Sayi(s(1)), "ozursuz", Sayi(s(2)), "toplam", Sayi(s(3)))
        Next
        Return "TAMAM"
    End Function

    ''' <summary>A number as the service keeps it ("350.0" is 350).</summary>
    Private Function Sayi(metin As String) As String
        Return Val(metin).ToString(Globalization.CultureInfo.InvariantCulture)
    End Function

    ''' <summary>A field of every row, joined with "|".</summary>
    Private Function Liste(rows As IEnumerable(Of Dictionary(Of String, String)), field As String) As String
        Return String.Join("|", rows.Select(Function(r) Store.Value(r, field)))
    End Function
End Module
