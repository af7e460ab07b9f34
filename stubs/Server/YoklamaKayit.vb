' Stand-in for the online attendance service's attendance page (web6, sorgu_yoklama.php), which Form50
' (the attendance dashboard) and Form57 (manual attendance) drive, and for the attendance records it
' keeps. State tables owned here (definitions in the notes shared by the attendance stand-in's files):
'   yoklama_kayit  one row per absent or late student per lesson, or one "-- SINIF TAM --" row when a
'                  lesson's attendance was sent with nobody absent;
'   yoklama_sms    the absence messages queued for the parents, which web9 (Yoklama.vb) hands out.
' The subscription and e-Okul licence answers stay refused (BITTI, eokul "H"); every other action is
' answered from the state, for a valid account (HATA otherwise).
Module YoklamaKayit
    Private ReadOnly Page As New FormPage("Yoklama Islemleri", "",
        "kurum_id kullanici_adi sifresi eoyler bak_eoy durum gun ay yil " &
        "sinif_adlari sinif_kasifler ders_miktari bos_sonuc bos_miktar siniflar_bos pazartesi sali carsamba persembe cuma cumartesi pazar " &
        "gecerli_dersno yok_idler ogr_idler siniflar ders_nolar ogr_nolar ogrenciler ogretmenler saatler ozurler vekiller ders_adlari " &
        "yoklama_idler guncel_idler guncel_haller eokul ogretim grb gri gru grd " &
        "saat_sayisi sinif_adi gelen_ogr gelen_num gelen_id gelen_id_y gelen_yoklama_y son_bulunan_dersno saat_no_y geriye_git " &
        "man_idler man_adlar man_numaralar man_durumlar man_sinif man_saat man_kod man_dersno man_fulmu",
        "tikla tikla2 tikla3 tikla4 tikla5 tikla6 tikla7 tikla8 tikla9 tikla10 tikla11 tikla12")

    Public ReadOnly Gunler As String() = {"pazartesi", "sali", "carsamba", "persembe", "cuma", "cumartesi", "pazar"}

    Function Sayfa(req As Request) As Response
        Return Page.Answer(req, Sub(v) Doldur(req, v))
    End Function

    Private Sub Doldur(req As Request, v As Dictionary(Of String, String))
        Dim tik = Function(b As String) req.Form.ContainsKey(b)
        ' The sign-in steps: the subscription answer (BITTI for a valid account).
        If tik("tikla") Then v("eoyler") = Yoklama.Durum(v("kurum_id"), v("kullanici_adi"), v("sifresi")) : Return
        If tik("tikla8") Then v("durum") = Yoklama.Durum(v("kurum_id"), v("kullanici_adi"), v("sifresi")) : Return
        Dim kurum = If(Yoklama.Kurum(v("kurum_id"), v("kullanici_adi"), v("sifresi")) Is Nothing, "", v("kurum_id").Trim())
        Dim eoy = v("bak_eoy").Trim()
        Dim tarih = v("yil").Trim() & "-" & v("ay").Trim() & "-" & v("gun").Trim()
        If tik("tikla3") Then
            If kurum = "" Then v("sinif_adlari") = "HATA" : Return
            Dim siniflar = YoklamaVeri.Siniflar(kurum, eoy)
            v("ders_miktari") = YoklamaVeri.DersSaatleri(kurum).Count.ToString()
            v("sinif_kasifler") = String.Join("|", siniflar.Select(Function(s) YoklamaVeri.ProgramAdi(kurum, eoy, s)))
            v("sinif_adlari") = If(siniflar.Count = 0, "----", String.Join("|", siniflar))
        ElseIf tik("tikla12") Then
            If kurum = "" Then v("bos_sonuc") = "HATA" : Return
            Dim programlar = YoklamaVeri.SinifProgramlari(kurum)
            v("siniflar_bos") = String.Join("@", programlar.Select(Function(p) Store.Value(p, "sinif_adi")))
            For g = 0 To 6
                Dim gun = Gunler(g)
                v(gun) = String.Join("@", programlar.Select(Function(p) YoklamaVeri.BosDersler(p, g)))
            Next
            v("bos_miktar") = programlar.Count.ToString()
            v("bos_sonuc") = If(programlar.Count = 0, "YOK", "BASARI")
        ElseIf tik("tikla2") Then
            If kurum = "" Then v("durum") = "HATA" : Return
            Dim gunun = Kayitlar(kurum).Where(Function(r) Store.Value(r, "eoy") = eoy AndAlso Store.Value(r, "tarih") = tarih).
                OrderBy(Function(r) Store.Value(r, "sinif")).ThenBy(Function(r) Val(Store.Value(r, "ders_no"))).ThenBy(Function(r) Val(Store.Value(r, "ogrenci_no"))).ToList()
            v("gecerli_dersno") = GecerliDers(kurum, tarih).ToString()
            Dim liste = Sub(id As String, alan As String) v(id) = If(gunun.Count = 0, "-", String.Join("|", gunun.Select(Function(r) Store.Value(r, alan))))
            liste("yok_idler", "kayit_id") : liste("ogr_idler", "ogrenci_id") : liste("siniflar", "sinif") : liste("ders_nolar", "ders_no")
            liste("ogr_nolar", "ogrenci_no") : liste("ogrenciler", "ogrenci_adi") : liste("ogretmenler", "ogretmen") : liste("vekiller", "alan")
            liste("saatler", "saat") : liste("ozurler", "durum") : liste("ders_adlari", "ders_adi")
            v("durum") = If(gunun.Count = 0, "YOK", "VAR")
        ElseIf tik("tikla4") Then
            If kurum = "" Then v("durum") = "HATA" : Return
            Dim idler = v("yoklama_idler").Split("|"c).Select(Function(s) s.Trim()).ToList()
            Sil(Kayitlar(kurum).Where(Function(r) idler.Contains(Store.Value(r, "kayit_id"))).ToList())
            v("durum") = "TAMAM"
        ElseIf tik("tikla5") Then
            If kurum = "" Then v("durum") = "HATA" : Return
            Dim idler = v("guncel_idler").Split("|"c), haller = v("guncel_haller").Split("|"c)
            For i = 0 To Math.Min(idler.Length, haller.Length) - 1
                Dim id = idler(i).Trim()
                Dim r = Kayitlar(kurum).FirstOrDefault(Function(x) Store.Value(x, "kayit_id") = id)
                If r IsNot Nothing Then r("durum") = haller(i).Trim()
            Next
            Store.Save()
            v("durum") = "TAMAM"
        ElseIf tik("tikla7") Then
            ' The e-Okul licence: none of the institutions has one.
            v("durum") = If(kurum = "", Yoklama.Durum(v("kurum_id"), v("kullanici_adi"), v("sifresi")), "VAR")
            v("eokul") = "H"
        ElseIf tik("tikla6") Then
            If kurum = "" Then v("durum") = "HATA" : Return
            Dim ayar = YoklamaVeri.OgretimAyari(kurum)
            If ayar Is Nothing Then v("durum") = "YOK" : Return
            For Each alan In {"ogretim", "grb", "gri", "gru", "grd"}
                v(alan) = Store.Value(ayar, alan)
            Next
            v("durum") = "VAR"
        ElseIf tik("tikla9") Then
            If kurum = "" Then v("durum") = "HATA" : Return
            Dim ogr = YoklamaVeri.Ogrenciler(kurum, eoy).Where(Function(o) Store.Value(o, "sinif") = v("sinif_adi").Trim()).
                OrderBy(Function(o) Val(Store.Value(o, "numara"))).ToList()
            v("gelen_ogr") = String.Join("|", ogr.Select(Function(o) Store.Value(o, "adi_soyadi")))
            v("gelen_num") = String.Join("|", ogr.Select(Function(o) Store.Value(o, "numara")))
            v("gelen_id") = String.Join("|", ogr.Select(Function(o) Store.Value(o, "ogrenci_id")))
            v("durum") = If(ogr.Count = 0, "YOK", "VAR")
        ElseIf tik("tikla10") Then
            If kurum = "" Then v("durum") = "HATA" : Return
            Dim ders = CInt(Val(v("saat_no_y")))
            Dim bulunan = "-"
            Dim dersin = DersKayitlari(kurum, eoy, v("sinif_adi").Trim(), tarih, ders)
            If dersin.Count = 0 AndAlso v("geriye_git").Trim() = "E" Then
                ' The latest earlier lesson of the day with attendance sent for this class.
                For d = ders - 1 To 1 Step -1
                    dersin = DersKayitlari(kurum, eoy, v("sinif_adi").Trim(), tarih, d)
                    If dersin.Count > 0 Then bulunan = d.ToString() : Exit For
                Next
            End If
            Dim yoklar = dersin.Where(Function(r) Store.Value(r, "ogrenci_id") <> "-").ToList()
            v("gelen_id_y") = String.Join("|", yoklar.Select(Function(r) Store.Value(r, "ogrenci_id")))
            v("gelen_yoklama_y") = String.Join("|", yoklar.Select(Function(r) Store.Value(r, "durum")))
            v("son_bulunan_dersno") = bulunan
            v("durum") = "TAMAM"
        ElseIf tik("tikla11") Then
            If kurum = "" Then v("durum") = "HATA" : Return
            Kaydet(kurum, eoy, tarih, v)
            v("durum") = "TAMAM"
        End If
    End Sub

    Function Kayitlar(kurum As String) As IEnumerable(Of Dictionary(Of String, String))
        Return Store.Rows("yoklama_kayit").Where(Function(r) Store.Value(r, "kurum_id") = kurum)
    End Function

    ''' <summary>The rows of one lesson's attendance: its absences, or its class-full row.</summary>
    Private Function DersKayitlari(kurum As String, eoy As String, sinif As String, tarih As String, ders As Integer) As List(Of Dictionary(Of String, String))
        Return Kayitlar(kurum).Where(Function(r) Store.Value(r, "eoy") = eoy AndAlso Store.Value(r, "sinif") = sinif AndAlso
            Store.Value(r, "tarih") = tarih AndAlso Store.Value(r, "ders_no") = ders.ToString()).ToList()
    End Function

    ''' <summary>Drops a deleted student's records (web3 calls it when Form47 deletes students).</summary>
    Sub OgrenciKayitlariniSil(kurumId As String, ogrenciId As String)
        Sil(Kayitlar(kurumId.Trim()).Where(Function(r) Store.Value(r, "ogrenci_id") = ogrenciId.Trim()).ToList())
    End Sub

    ''' <summary>Deletes records and the messages still queued for them.</summary>
    Private Sub Sil(kayitlar As List(Of Dictionary(Of String, String)))
        Dim idler = kayitlar.Select(Function(r) Store.Value(r, "kayit_id")).ToList()
        Store.Rows("yoklama_kayit").RemoveAll(Function(r) kayitlar.Contains(r))
        Store.Rows("yoklama_sms").RemoveAll(Function(m) idler.Contains(Store.Value(m, "kayit_id")) AndAlso Store.Value(m, "gonderildi") = "H")
        Store.Save()
    End Sub

    ''' <summary>
    ''' Form57's save (tikla11): the lesson's attendance replaces what was recorded for that class,
    ''' date and lesson; each absent or late student queues a message to the parent.
    ''' </summary>
    Private Sub Kaydet(kurum As String, eoy As String, tarih As String, v As Dictionary(Of String, String))
        Dim sinif = v("man_sinif").Trim(), ders = CInt(Val(v("man_dersno")))
        Sil(DersKayitlari(kurum, eoy, sinif, tarih, ders))
        Dim gun = Weekday(tarih)
        Dim ogretmen = YoklamaVeri.DersOgretmeni(kurum, eoy, sinif, gun, ders)
        Dim dersAdi = YoklamaVeri.DersAdi(kurum, eoy, sinif, gun, ders)
        Dim ortak = {"kurum_id", kurum, "eoy", eoy, "tarih", tarih, "sinif", sinif, "ders_no", ders.ToString(),
                     "ogretmen", ogretmen, "alan", "YONETICI", "saat", v("man_saat").Trim(), "ders_adi", dersAdi}
        If v("man_fulmu").Trim() = "E" OrElse v("man_idler").Trim() = "-" Then
            Store.Add("yoklama_kayit", ortak.Concat({"kayit_id", YeniId("yoklama_kayit", "kayit_id"), "ogrenci_id", "-",
                      "ogrenci_no", "-", "ogrenci_adi", "-- SINIF TAM --", "durum", "-"}).ToArray())
            Return
        End If
        Dim idler = v("man_idler").Split("|"c), adlar = v("man_adlar").Split("|"c)
        Dim nolar = v("man_numaralar").Split("|"c), durumlar = v("man_durumlar").Split("|"c)
        For i = 0 To idler.Length - 1
            Dim id = YeniId("yoklama_kayit", "kayit_id"), durum = durumlar(i).Trim()
            Store.Add("yoklama_kayit", ortak.Concat({"kayit_id", id, "ogrenci_id", idler(i).Trim(), "ogrenci_no", nolar(i).Trim(),
                      "ogrenci_adi", adlar(i).Trim(), "durum", durum}).ToArray())
            Dim neden = If(durum = "GEC", "Gec Kalmistir.", If(durum = "OZURLU" OrElse durum = "OZURSUZ", "Gelmemistir.", ""))
            If neden = "" Then Continue For
            Dim mesaj = "Degerli Velimiz, Ogrencimiz " & adlar(i).Trim() & " " & DateTime.Parse(tarih).ToString("dd.MM.yyyy") & " Tarihinde " &
                        ders & ".Ders" & If(dersAdi = "-", "", "(" & dersAdi & ")") & " " & neden
            Store.Add("yoklama_sms", "mesaj_id", YeniId("yoklama_sms", "mesaj_id"), "kurum_id", kurum, "kayit_id", id,
                      "ogrenci_no", nolar(i).Trim(), "mesaj", mesaj, "gonderildi", "H")
        Next
    End Sub

    ''' <summary>Weekday of a "yyyy-MM-dd" date: 0 Monday .. 6 Sunday (the order of Gunler).</summary>
    Function Weekday(tarih As String) As Integer
        Return (CInt(DateTime.Parse(tarih).DayOfWeek) + 6) Mod 7
    End Function

    Function YeniId(table As String, field As String) As String
        Return (Store.Rows(table).Select(Function(r) CLng(Val(Store.Value(r, field)))).DefaultIfEmpty(0).Max() + 1).ToString()
    End Function

    ''' <summary>
    ''' The lesson going on (or last begun) on that date: all lessons for a past date, none for a
    ''' future one, and for today the number of lessons whose start time has passed.
    ''' </summary>
    Function GecerliDers(kurum As String, tarih As String) As Integer
        Dim saatler = YoklamaVeri.DersSaatleri(kurum)
        Dim gun = DateTime.Parse(tarih)
        If gun < Today Then Return saatler.Count
        If gun > Today Then Return 0
        Return saatler.Where(Function(s) s <= Now.ToString("HH:mm")).Count()
    End Function
End Module

' What the attendance page reads of the tables the other attendance pages keep: students
' (YoklamaOgrenci.vb: yoklama_ogrenci), lesson hours, class-name mapping and class timetables
' (YoklamaDers.vb: yoklama_ders_saati, yoklama_sinif_esleme, yoklama_sinif_programi).
Module YoklamaVeri
    Function Ogrenciler(kurum As String, eoy As String) As IEnumerable(Of Dictionary(Of String, String))
        Return Store.Rows("yoklama_ogrenci").Where(Function(r) Store.Value(r, "kurum_id") = kurum AndAlso Store.Value(r, "eoy") = eoy)
    End Function

    ''' <summary>The classes of the year's students, in order.</summary>
    Function Siniflar(kurum As String, eoy As String) As List(Of String)
        Return Ogrenciler(kurum, eoy).Select(Function(r) Store.Value(r, "sinif").Trim()).Where(Function(s) s <> "").
            Distinct().OrderBy(Function(s) s, StringComparer.Ordinal).ToList()
    End Function

    Function OgretimAyari(kurum As String) As Dictionary(Of String, String)
        Return Store.Rows("yoklama_ders_saati").FirstOrDefault(Function(r) Store.Value(r, "kurum_id") = kurum)
    End Function

    ''' <summary>The start times ("HH:mm") of lessons 1 .. the last lesson; none before Form49 saves them.</summary>
    Function DersSaatleri(kurum As String) As List(Of String)
        Dim r = OgretimAyari(kurum)
        If r Is Nothing Then Return New List(Of String)
        Return Store.Value(r, "saatler").Split("|"c).Take(CInt(Val(Store.Value(r, "son_ders_no")))).ToList()
    End Function

    ''' <summary>The timetable name of an online class (Form48's mapping, else its own name when a timetable has it), or "-".</summary>
    Function ProgramAdi(kurum As String, eoy As String, sinif As String) As String
        Dim e = Store.Rows("yoklama_sinif_esleme").FirstOrDefault(Function(r) Store.Value(r, "kurum_id") = kurum AndAlso
            Store.Value(r, "eoy") = eoy AndAlso Store.Value(r, "eokul_sinif") = sinif)
        If e IsNot Nothing Then Return Store.Value(e, "program_sinif")
        Return If(SinifProgramlari(kurum).Any(Function(p) Store.Value(p, "sinif_adi") = sinif), sinif, "-")
    End Function

    Function SinifProgramlari(kurum As String) As List(Of Dictionary(Of String, String))
        Return Store.Rows("yoklama_sinif_programi").Where(Function(r) Store.Value(r, "kurum_id") = kurum).ToList()
    End Function

    ''' <summary>A class timetable's free lessons on a weekday (0 Monday), "|"-joined.</summary>
    Function BosDersler(program As Dictionary(Of String, String), gun As Integer) As String
        Return Store.Value(program, YoklamaKayit.Gunler(gun) & "_bos")
    End Function

    ''' <summary>The class timetable's entry for a lesson ("MAT-Hasan KARA": lesson, then teacher), or "".</summary>
    Private Function Ders(kurum As String, eoy As String, sinif As String, gun As Integer, dersNo As Integer) As String
        Dim adi = ProgramAdi(kurum, eoy, sinif)
        Dim p = SinifProgramlari(kurum).FirstOrDefault(Function(r) Store.Value(r, "sinif_adi") = adi)
        Dim dersler = Store.Value(p, YoklamaKayit.Gunler(gun)).Split("|"c)
        Return If(dersNo >= 1 AndAlso dersNo <= dersler.Length AndAlso dersler(dersNo - 1).Trim() <> "-", dersler(dersNo - 1).Trim(), "")
    End Function

    Function DersAdi(kurum As String, eoy As String, sinif As String, gun As Integer, dersNo As Integer) As String
        Dim d = Ders(kurum, eoy, sinif, gun, dersNo)
        Return If(d = "", "-", d.Split("-"c)(0).Trim())
    End Function

    Function DersOgretmeni(kurum As String, eoy As String, sinif As String, gun As Integer, dersNo As Integer) As String
        Dim d = Ders(kurum, eoy, sinif, gun, dersNo)
        Return If(d.Contains("-"), d.Substring(d.IndexOf("-"c) + 1).Trim(), "-")
    End Function
End Module
