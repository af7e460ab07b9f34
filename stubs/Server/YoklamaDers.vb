' Stand-in for the online attendance service's lesson pages (host yoklama.example) that Form1.web2,
' web4, web5 and web7 name: the teacher list (sorgu_ogretmen_senk.php, the main window's Label21 for
' Form60), class assignment and class-name mapping (sorgu_sinif_atama.php, Form48), lesson hours
' (sorgu_ders_saatleri.php, Form49) and timetable upload (sorgu_dp.php, Form52). Its state tables:
' yoklama_ogretmen (kurum_id, ogretmen_id, adi_soyadi, bransi, kullanici_adi, sifre) the teachers
' (seed data), yoklama_ogretmen_sinif (kurum_id, eoy, ogretmen_id, sinif_adi) the assignments,
' yoklama_sinif_esleme (kurum_id, eoy, eokul_sinif, program_sinif) the class-name mapping,
' yoklama_ders_saati (kurum_id, saatler, ogretim, grb, gri, gru, grd, son_ders_no, son_ders_saati,
' kayit_id) the lesson hours, yoklama_ogretmen_programi and yoklama_sinif_programi the uploaded
' timetables (one text per weekday, lessons joined with "|"). It reads the school years and the
' students' classes of YoklamaOgrenci (yoklama_eoy, yoklama_ogrenci). Where the program asks for the
' subscription (web2 tikla1, web4 tikla2, web7 tikla) the answer is Yoklama.Durum: BITTI for a valid
' account. Every other action needs a valid account and answers HATA otherwise.
Module YoklamaDers
    Private ReadOnly Gunler As String() = {"pazartesi", "sali", "carsamba", "persembe", "cuma", "cumartesi", "pazar"}

    Private ReadOnly SenkPage As New FormPage("Ogretmen Senkronizasyon", "",
        "kurum_id kullanici_adi sifresi durum kullanici_id adi_soyadi bransi kadisi sifreleri", "tikla1 tikla2")

    Private ReadOnly AtamaPage As New FormPage("Sinif Atama", "",
        "kurum_id kullanici_adi sifresi eoyler durum kullanici_id adi_soyadi bransi siniflar bak_eoy sinif_adlari ogrt_getir_cevap " &
        "ogretmen_id kay_ogretmen_id kay_sinif_adlari kayit_kodu kayit_cevap sil_ogretmen_id sil_cevap oto_sinif_adlari oto_ogretmen_id " &
        "oto_kayit_kodu oto_kayit_cevap es_kasifler es_eokullar gidecek_kasifler gidecek_eokullar esleme_kayit_kodu esleme_kayit_cevap",
        "tikla tikla2 tikla3 tikla4 tikla5 tikla6 tikla7 tikla8 tikla9")

    Private ReadOnly SaatPage As New FormPage("Ders Saatleri", "",
        "kurum_id kullanici_adi sifresi durum getir_durum gelen_saatler gelen_ogretim gelen_grb gelen_gri gelen_gru gelen_grd " &
        "kayit_id saatler ogretim grb gri gru grd son_ders_no son_ders_saati kayit_durum", "tikla tikla1 tikla2")

    Private ReadOnly ProgramPage As New FormPage("Ders Programi", "",
        "kurum_id kullanici_adi sifresi durum kullanici_id adi_soyadi bransi ders_sayisi " & String.Join(" ", Gunler) &
        " program_id ogretmen_id ders_sayisi_s " & String.Join(" ", Gunler.Select(Function(g) g & "s " & g & "bos")) & " program_id_s sinif_adi",
        "tikla tikla2 tikla3")

    ' ---- web2: tikla1 the subscription; tikla2 the teachers with their sign-in ----
    Function OgretmenSenk(req As Request) As Response
        Return SenkPage.Answer(req, Sub(v)
                                        Dim kurumId = v("kurum_id").Trim()
                                        If req.Form.ContainsKey("tikla1") Then v("durum") = Yoklama.Durum(kurumId, v("kullanici_adi"), v("sifresi"))
                                        If Not req.Form.ContainsKey("tikla2") Then Return
                                        If Yoklama.Kurum(kurumId, v("kullanici_adi"), v("sifresi")) Is Nothing Then
                                            v("kullanici_id") = "HATA"
                                            Return
                                        End If
                                        Dim hepsi = Ogretmenler(kurumId)
                                        v("kullanici_id") = If(hepsi.Count = 0, "-", Liste(hepsi, "ogretmen_id"))
                                        v("adi_soyadi") = Liste(hepsi, "adi_soyadi")
                                        v("bransi") = Liste(hepsi, "bransi")
                                        v("kadisi") = Liste(hepsi, "kullanici_adi")
                                        v("sifreleri") = Liste(hepsi, "sifre")
                                    End Sub)
    End Function

    ' ---- web4: one page, one button per action ----
    Function SinifAtama(req As Request) As Response
        Return AtamaPage.Answer(req, Sub(v)
                                         Dim kurumId = v("kurum_id").Trim(), eoy = v("bak_eoy").Trim()
                                         Dim hesap = Yoklama.Kurum(kurumId, v("kullanici_adi"), v("sifresi")) IsNot Nothing
                                         If req.Form.ContainsKey("tikla") Then v("eoyler") = Yillar(kurumId)
                                         If req.Form.ContainsKey("tikla2") Then v("durum") = Yoklama.Durum(kurumId, v("kullanici_adi"), v("sifresi"))
                                         If req.Form.ContainsKey("tikla3") Then v("siniflar") = If(hesap, Siniflar(kurumId, eoy), "HATA")
                                         If req.Form.ContainsKey("tikla4") Then v("ogrt_getir_cevap") = If(hesap, AtananSiniflar(v, kurumId, eoy), "HATA")
                                         If req.Form.ContainsKey("tikla5") Then v("kayit_cevap") = If(hesap, Ata(kurumId, eoy, {v("kay_ogretmen_id")}, v("kay_sinif_adlari")), "HATA")
                                         If req.Form.ContainsKey("tikla6") Then v("sil_cevap") = If(hesap, Ata(kurumId, eoy, {v("sil_ogretmen_id")}, ""), "HATA")
                                         If req.Form.ContainsKey("tikla7") Then v("oto_kayit_cevap") = If(hesap, Ata(kurumId, eoy, v("oto_ogretmen_id").Split("|"c), v("oto_sinif_adlari")), "HATA")
                                         If req.Form.ContainsKey("tikla8") Then
                                             If hesap Then Eslesmeler(v, kurumId, eoy) Else v("es_kasifler") = "HATA"
                                         End If
                                         If req.Form.ContainsKey("tikla9") Then v("esleme_kayit_cevap") = If(hesap, Esle(v, kurumId, eoy), "HATA")
                                     End Sub)
    End Function

    ''' <summary>tikla: the service's school years; HATA for an unknown institution.</summary>
    Private Function Yillar(kurumId As String) As String
        If Not Store.Rows("yoklama_kurum").Any(Function(r) Store.Value(r, "kurum_id") = kurumId) OrElse Store.Rows("yoklama_eoy").Count = 0 Then Return "HATA"
        Return Liste(Store.Rows("yoklama_eoy"), "eoy")
    End Function

    ''' <summary>tikla3: the classes of the students pushed for the year, in order; "----" when there are none.</summary>
    Private Function Siniflar(kurumId As String, eoy As String) As String
        Dim adlar = Store.Rows("yoklama_ogrenci").Where(Function(r) Store.Value(r, "kurum_id") = kurumId AndAlso Store.Value(r, "eoy") = eoy).
            Select(Function(r) Store.Value(r, "sinif").Trim()).Where(Function(s) s <> "").Distinct().OrderBy(Function(s) s, StringComparer.Ordinal).ToList()
        Return If(adlar.Count = 0, "----", String.Join("|", adlar))
    End Function

    ''' <summary>tikla4: the classes assigned to one teacher in the year, in sinif_adlari.</summary>
    Private Function AtananSiniflar(v As Dictionary(Of String, String), kurumId As String, eoy As String) As String
        Dim id = v("ogretmen_id").Trim()
        If Ogretmen(kurumId, id) Is Nothing Then Return "HATA"
        v("sinif_adlari") = Liste(Store.Rows("yoklama_ogretmen_sinif").Where(Function(r) Store.Value(r, "kurum_id") = kurumId AndAlso
            Store.Value(r, "eoy") = eoy AndAlso Store.Value(r, "ogretmen_id") = id), "sinif_adi")
        Return "TAMAM"
    End Function

    ''' <summary>
    ''' tikla5, tikla6, tikla7: each teacher's classes in the year become the classes sent (none
    ''' clears them). HATA when a teacher is not the institution's or the year is unknown.
    ''' </summary>
    Private Function Ata(kurumId As String, eoy As String, idler As IEnumerable(Of String), siniflar As String) As String
        Dim ogretmenIdleri = idler.Select(Function(i) i.Trim()).ToList()
        If Not Store.Rows("yoklama_eoy").Any(Function(r) Store.Value(r, "eoy") = eoy) OrElse ogretmenIdleri.Any(Function(i) Ogretmen(kurumId, i) Is Nothing) Then Return "HATA"
        Dim adlar = siniflar.Split("|"c).Select(Function(s) s.Trim()).Where(Function(s) s <> "").Distinct().ToList()
        Store.Rows("yoklama_ogretmen_sinif").RemoveAll(Function(r) Store.Value(r, "kurum_id") = kurumId AndAlso Store.Value(r, "eoy") = eoy AndAlso
            ogretmenIdleri.Contains(Store.Value(r, "ogretmen_id")))
        For Each id In ogretmenIdleri
            For Each s In adlar
                Store.Add("yoklama_ogretmen_sinif", "kurum_id", kurumId, "eoy", eoy, "ogretmen_id", id, "sinif_adi", s)
            Next
        Next
        Store.Save()
        Return "TAMAM"
    End Function

    ''' <summary>tikla8: the year's mapping as parallel lists (timetable names, e-Okul names); "----" in both when there is none.</summary>
    Private Sub Eslesmeler(v As Dictionary(Of String, String), kurumId As String, eoy As String)
        Dim satirlar = Store.Rows("yoklama_sinif_esleme").Where(Function(r) Store.Value(r, "kurum_id") = kurumId AndAlso Store.Value(r, "eoy") = eoy).ToList()
        v("es_kasifler") = If(satirlar.Count = 0, "----", Liste(satirlar, "program_sinif"))
        v("es_eokullar") = If(satirlar.Count = 0, "----", Liste(satirlar, "eokul_sinif"))
    End Sub

    ''' <summary>tikla9: the year's mapping becomes the pairs sent; a class with no timetable name ("" or "-") is left unmapped.</summary>
    Private Function Esle(v As Dictionary(Of String, String), kurumId As String, eoy As String) As String
        Dim programlar = v("gidecek_kasifler").Split("|"c), eokullar = v("gidecek_eokullar").Split("|"c)
        If programlar.Length <> eokullar.Length OrElse Not Store.Rows("yoklama_eoy").Any(Function(r) Store.Value(r, "eoy") = eoy) Then Return "HATA"
        Store.Rows("yoklama_sinif_esleme").RemoveAll(Function(r) Store.Value(r, "kurum_id") = kurumId AndAlso Store.Value(r, "eoy") = eoy)
        For i = 0 To programlar.Length - 1
            Dim p = programlar(i).Trim(), e = eokullar(i).Trim()
            If p <> "" AndAlso p <> "-" AndAlso e <> "" Then Store.Add("yoklama_sinif_esleme", "kurum_id", kurumId, "eoy", eoy, "eokul_sinif", e, "program_sinif", p)
        Next
        Store.Save()
        Return "TAMAM"
    End Function

    ' ---- web5: tikla checks the account, tikla2 reads the hours, tikla1 saves them ----
    Function DersSaatleri(req As Request) As Response
        Return SaatPage.Answer(req, Sub(v)
                                        Dim kurumId = v("kurum_id").Trim()
                                        Dim hesap = Yoklama.Kurum(kurumId, v("kullanici_adi"), v("sifresi")) IsNot Nothing
                                        If req.Form.ContainsKey("tikla") Then v("durum") = If(kurumId = "", "HATA", If(hesap, "TAMAM", "YOK"))
                                        If req.Form.ContainsKey("tikla2") Then v("getir_durum") = If(hesap, SaatleriGetir(v, kurumId), "HATA")
                                        If req.Form.ContainsKey("tikla1") Then v("kayit_durum") = If(hesap, SaatleriKaydet(v, kurumId), "HATA")
                                    End Sub)
    End Function

    Private Function SaatleriGetir(v As Dictionary(Of String, String), kurumId As String) As String
        Dim r = Store.Rows("yoklama_ders_saati").FirstOrDefault(Function(x) Store.Value(x, "kurum_id") = kurumId)
        If r Is Nothing Then Return "YOK"
        v("gelen_saatler") = Store.Value(r, "saatler")
        For Each alan In {"ogretim", "grb", "gri", "gru", "grd"}
            v("gelen_" & alan) = Store.Value(r, alan)
        Next
        Return "TAMAM"
    End Function

    ''' <summary>
    ''' tikla1: the 30 start times ("HH:mm", each followed by "|"), the shift (1 or 2) with its
    ''' group start lessons (1 to 30, not decreasing; 0 for the groups a single shift lacks) and the
    ''' last lesson replace the institution's hours. HATA when any of them is malformed.
    ''' </summary>
    Private Function SaatleriKaydet(v As Dictionary(Of String, String), kurumId As String) As String
        Dim saatler = v("saatler").Trim()
        Dim parcalar = saatler.Split("|"c)
        Dim t As Date
        If parcalar.Length <> 31 OrElse parcalar(30) <> "" OrElse parcalar.Take(30).Any(Function(p) Not Date.TryParseExact(p, "HH:mm",
            Globalization.CultureInfo.InvariantCulture, Globalization.DateTimeStyles.None, t)) OrElse parcalar(0) = "00:00" Then Return "HATA"
        Dim ogretim = v("ogretim").Trim()
        Dim gruplar = {"grb", "gri", "gru", "grd"}.Select(Function(g) CInt(Val(v(g)))).ToArray()
        Dim kullanilan = If(ogretim = "1", 2, If(ogretim = "2", 4, 0))
        If kullanilan = 0 Then Return "HATA"
        For i = 0 To 3
            If i < kullanilan AndAlso (gruplar(i) < 1 OrElse gruplar(i) > 30 OrElse (i > 0 AndAlso gruplar(i) < gruplar(i - 1))) Then Return "HATA"
            If i >= kullanilan AndAlso gruplar(i) <> 0 Then Return "HATA"
        Next
        Dim sonDers = CInt(Val(v("son_ders_no")))
        If sonDers < 1 OrElse sonDers > 30 OrElse v("son_ders_saati").Trim() <> parcalar(sonDers - 1) Then Return "HATA"
        Store.Rows("yoklama_ders_saati").RemoveAll(Function(r) Store.Value(r, "kurum_id") = kurumId)
        Store.Add("yoklama_ders_saati", "kurum_id", kurumId, "saatler", saatler, "ogretim", ogretim, "grb", CStr(gruplar(0)), "gri", CStr(gruplar(1)),
            "gru", CStr(gruplar(2)), "grd", CStr(gruplar(3)), "son_ders_no", CStr(sonDers), "son_ders_saati", parcalar(sonDers - 1), "kayit_id", v("kayit_id").Trim())
        Return "TAMAM"
    End Function

    ' ---- web7: tikla the subscription; tikla2 a teacher's timetable, tikla3 a class's timetable ----
    Function DersProgrami(req As Request) As Response
        Return ProgramPage.Answer(req, Sub(v)
                                           Dim kurumId = v("kurum_id").Trim()
                                           If req.Form.ContainsKey("tikla") Then
                                               v("durum") = Yoklama.Durum(kurumId, v("kullanici_adi"), v("sifresi"))
                                               Return
                                           End If
                                           If Yoklama.Kurum(kurumId, v("kullanici_adi"), v("sifresi")) Is Nothing Then
                                               v("durum") = "HATA"
                                           ElseIf req.Form.ContainsKey("tikla2") Then
                                               v("durum") = ProgramKaydet(v, kurumId, "yoklama_ogretmen_programi", "ogretmen_id", v("ogretmen_id").Trim(), "ders_sayisi", "program_id", "", "")
                                           ElseIf req.Form.ContainsKey("tikla3") Then
                                               v("durum") = ProgramKaydet(v, kurumId, "yoklama_sinif_programi", "sinif_adi", v("sinif_adi").Trim(), "ders_sayisi_s", "program_id_s", "s", "bos")
                                           End If
                                       End Sub)
    End Function

    ''' <summary>
    ''' Replaces the timetable of one teacher (who must be the institution's) or class: the lesson
    ''' count and one text per weekday whose pieces are the lessons 1..count ("-" for none); a class
    ''' also has each day's free lesson numbers. HATA when the count or a day does not fit.
    ''' </summary>
    Private Function ProgramKaydet(v As Dictionary(Of String, String), kurumId As String, tablo As String, anahtar As String, deger As String,
                                   sayiAlani As String, idAlani As String, gunEki As String, bosEki As String) As String
        Dim sayi = CInt(Val(v(sayiAlani)))
        If deger = "" OrElse sayi < 1 OrElse (anahtar = "ogretmen_id" AndAlso Ogretmen(kurumId, deger) Is Nothing) Then Return "HATA"
        If Gunler.Any(Function(g) v(g & gunEki).Trim() = "" OrElse v(g & gunEki).Split("|"c).Length > sayi) Then Return "HATA"
        Dim alanlar As New List(Of String) From {"kurum_id", kurumId, anahtar, deger, "program_id", v(idAlani).Trim(), "ders_sayisi", CStr(sayi)}
        For Each g In Gunler
            alanlar.AddRange({g, v(g & gunEki).Trim()})
        Next
        If bosEki <> "" Then
            For Each g In Gunler
                alanlar.AddRange({g & "_bos", If(v(g & bosEki).Trim() = "*", "", v(g & bosEki).Trim())})
            Next
        End If
        Store.Rows(tablo).RemoveAll(Function(r) Store.Value(r, "kurum_id") = kurumId AndAlso Store.Value(r, anahtar) = deger)
        Store.Add(tablo, alanlar.ToArray())
        Return "TAMAM"
    End Function

    Private Function Ogretmenler(kurumId As String) As List(Of Dictionary(Of String, String))
        Return Store.Rows("yoklama_ogretmen").Where(Function(r) Store.Value(r, "kurum_id") = kurumId).ToList()
    End Function

    Private Function Ogretmen(kurumId As String, id As String) As Dictionary(Of String, String)
        Return Store.Rows("yoklama_ogretmen").FirstOrDefault(Function(r) Store.Value(r, "kurum_id") = kurumId AndAlso Store.Value(r, "ogretmen_id") = id.Trim())
    End Function


    ''' <summary>A field of every row, joined with "|".</summary>
    Private Function Liste(rows As IEnumerable(Of Dictionary(Of String, String)), field As String) As String
        Return String.Join("|", rows.Select(Function(r) Store.Value(r, field)))
    End Function
End Module
