' Stand-in for the e-Okul and MEBBIS sites (hosts e-okul.meb.gov.tr, mebbis.meb.gov.tr) as Form35, Form36 and
' Form56 drive them through a hidden WebBrowser: the e-Okul sign-in page, the MEBBIS sign-in page with its module
' box, the main page with the two school-level modules (mdlIOK, mdlOOK), the daily absence pages of both levels
' (class list, list button, absence boxes, Kaydet) and the student search with the parent pages.
' Seed tables: eokul_kurum (kurum_kodu, kurum_adi, kademe: IOK or OOK, kullanici_adi, sifre), eokul_sinif
' (kurum_kodu, sinif_id, sinif_adi), eokul_ogrenci (sinif_id, no, tc, adi, soyadi, velisi: Anne, Baba, Diğer or
' empty), eokul_veli (tc: the student's, yakinlik: Anne or Baba, adi, soyadi, cep). Absences saved on the absence
' pages are rows of eokul_devamsizlik (kurum_kodu, tarih as typed on the page, sinif_adi, no, adi_soyadi, tur:
' the ticked box, e.g. TamGun). Signing in checks the stored user name and password; the security code is any
' 1-4 digits (no code image is made). The session is a cookie for .meb.gov.tr, so a MEBBIS sign-in reaches e-Okul.
Imports System.Net
Imports System.Text.RegularExpressions

Module EOkul
    Private Const KodYanlis As String = "Girdiğiniz giriş kodu yanlış!"
    Private Const BilgiYanlis As String = "Kullanıcı adı veya şifre hatalı!"
    ''' <summary>The postback target of the one module box (e-Okul, first user) on the MEBBIS page.</summary>
    Private Const MebbisKutu As String = "rptProjeler$ctl00$rptKullanicilar$ctl00$LinkButton1"

    ''' <summary>A signed-in session: its school and the student last found by the student search.</summary>
    Private Class Oturum
        Public Kurum, Ogrenci As Dictionary(Of String, String)
    End Class
    Private ReadOnly Oturumlar As New Dictionary(Of String, Oturum)

    ''' <summary>logineokul.aspx: user name, password, security code; a wrong one is named in lblSorun.</summary>
    Function Giris(req As Request) As Response
        Dim sorun = ""
        If req.Method = "POST" Then
            Dim kurum = Hesap(req)
            If Not Regex.IsMatch(req.Field("guvenlikKontrol").Trim(), "^[0-9]{1,4}$") Then
                sorun = KodYanlis
            ElseIf kurum Is Nothing Then
                sorun = BilgiYanlis
            Else
                Return OturumAc(kurum)
            End If
        End If
        Return Sayfa("e-Okul Giriş", "<form method=""post"" id=""Form1"">" &
            "Kullanıcı Adı <input type=""text"" name=""txtKullaniciAd"" id=""txtKullaniciAd""><br>" &
            "Şifre <input type=""password"" name=""txtSifre"" id=""txtSifre""><br>" &
            "<img id=""image1"" src=""https://e-okul.meb.gov.tr/GuvenlikKodu.aspx"" alt=""Güvenlik Kodu""><br>" &
            "Güvenlik Kodu <input type=""text"" name=""guvenlikKontrol"" id=""guvenlikKontrol"" maxlength=""4"">" &
            "<input type=""submit"" name=""btnGiris"" id=""btnGiris"" value=""Giriş""><br>" &
            $"<span id=""lblSorun"">{Enc(sorun)}</span></form>")
    End Function

    ''' <summary>
    ''' mebbis.meb.gov.tr/: the sign-in fields and the module box, whose link posts back with the fields; the
    ''' right user name and password go on to the e-Okul main page.
    ''' </summary>
    Function Mebbis(req As Request) As Response
        Dim sorun = ""
        If req.Method = "POST" Then
            Dim kurum = Hesap(req)
            If kurum Is Nothing Then
                sorun = BilgiYanlis
            ElseIf req.Field("__EVENTTARGET") <> MebbisKutu Then
                sorun = "Seçilen kutu bu hesapta bulunmuyor."
            Else
                Return OturumAc(kurum)
            End If
        End If
        Return Sayfa("MEBBİS", "<form method=""post"" id=""Form1"">" &
            "<input type=""hidden"" name=""__EVENTTARGET"" id=""__EVENTTARGET""><input type=""hidden"" name=""__EVENTARGUMENT"" id=""__EVENTARGUMENT"">" &
            "<script>function __doPostBack(t, a) { document.getElementById('__EVENTTARGET').value = t; " &
            "document.getElementById('__EVENTARGUMENT').value = a; document.forms[0].submit(); }</script>" &
            "Kullanıcı Adı <input type=""text"" name=""txtKullaniciAd"" id=""txtKullaniciAd""><br>" &
            "Şifre <input type=""password"" name=""txtSifre"" id=""txtSifre""><br>" &
            "<a id=""edevletlink"" href=""#"">e-Devlet ile Giriş</a> <a id=""lnkQrcode"" href=""#"">Karekod ile Giriş</a> " &
            "<a id=""sifrehatirlatlink"" href=""#"">Şifremi Unuttum</a><br>" &
            $"<span id=""lblSorun"">{Enc(sorun)}</span><div id=""rptProjeler"">e-Okul Yönetim Bilgi Sistemi: " &
            $"<a id=""{MebbisKutu.Replace("$", "_")}"" href=""javascript:__doPostBack('{MebbisKutu}','')"">1. T.C. ile giriş</a></div></form>")
    End Function

    ''' <summary>main.aspx: the school's name and the two level modules; ?modul=IOK or OOK adds that module's menu.</summary>
    Function Ana(req As Request) As Response
        Dim o = OturumOf(req)
        If o Is Nothing Then Return GiriseGonder()
        Dim s = $"<p>{Enc(Store.Value(o.Kurum, "kurum_adi"))}</p><table><tr>" &
            "<td id=""mdlIOK"" title=""İlkokul-Ortaokul Kurum İşlemleri"" onclick=""location.href='/main.aspx?modul=IOK'"">İlkokul-Ortaokul Kurum İşlemleri</td>" &
            "<td id=""mdlOOK"" title=""Ortaöğretim Kurum İşlemleri"" onclick=""location.href='/main.aspx?modul=OOK'"">Ortaöğretim Kurum İşlemleri</td></tr></table>"
        If req.Field("modul") = "IOK" Then s &= "<table><tr><td title=""Günlük Devamsızlık Girişi"" onclick=""location.href='/IlkOgretim/DEV/IOD01001.aspx'"">Günlük Devamsızlık Girişi</td></tr></table>"
        If req.Field("modul") = "OOK" Then s &= "<a href=""/OrtaOgretim/DEV/OOD01001.aspx"">Günlük Devamsızlık Girişi</a>"
        Return Sayfa("e-Okul", s)
    End Function

    Function DevamsizlikIlk(req As Request) As Response
        Return Devamsizlik(req, False)
    End Function

    Function DevamsizlikOrta(req As Request) As Response
        Return Devamsizlik(req, True)
    End Function

    ''' <summary>
    ''' The daily absence page of one level: date, class list, list button (the first submitButton), Kaydet. A post
    ''' lists the chosen class (the school's classes if it is of this level); with hiddenKaydet = Kaydet it first saves
    ''' every row whose hdnSecim is 1: the row's absence that day is replaced by its ticked box (or dropped).
    ''' </summary>
    Private Function Devamsizlik(req As Request, orta As Boolean) As Response
        Dim o = OturumOf(req)
        If o Is Nothing Then Return GiriseGonder()
        Dim kodu = Store.Value(o.Kurum, "kurum_kodu")
        Dim ddl = If(orta, "Us_SinifSube1_ddlSinifSube", "ddlSinifiSube"), grid = If(orta, "dgListem", "dgListe")
        Dim tarihId = If(orta, "Us_tarih1_txtTarihGiris", "txtTarih")
        Dim kutular = If(orta, {"Gec", "Nobet", "TamGun", "YarimGunSabah", "YarimGunOglen"}, {"Gec", "TamGun", "YarimGun"})
        Dim siniflar = Store.Rows("eokul_sinif").Where(Function(r) Store.Value(r, "kurum_kodu") = kodu AndAlso
            Store.Value(o.Kurum, "kademe") = If(orta, "OOK", "IOK")).ToList()
        Dim tarih = req.Field(tarihId).Trim()
        If tarih = "" Then tarih = Today.ToString("dd/MM/yyyy", Globalization.CultureInfo.InvariantCulture)
        Dim sinif = If(req.Method = "POST", siniflar.FirstOrDefault(Function(r) Store.Value(r, "sinif_id") = req.Field(ddl)), Nothing)
        Dim ogrenciler = Ogrencileri(sinif)
        Dim kayitlar = Store.Rows("eokul_devamsizlik")

        If sinif IsNot Nothing AndAlso req.Field("hiddenKaydet") = "Kaydet" Then
            For i = 0 To ogrenciler.Count - 1
                If req.Field($"{grid}_hdnSecim_{i}") <> "1" Then Continue For
                Dim no = Store.Value(ogrenciler(i), "no")
                kayitlar.RemoveAll(Function(r) Store.Value(r, "kurum_kodu") = kodu AndAlso Store.Value(r, "tarih") = tarih AndAlso Store.Value(r, "no") = no)
                Dim tur = kutular.FirstOrDefault(Function(k) req.Field($"{grid}_chk{k}_{i}") <> "")
                If tur IsNot Nothing Then kayitlar.Add(New Dictionary(Of String, String)(StringComparer.OrdinalIgnoreCase) From {
                    {"kurum_kodu", kodu}, {"tarih", tarih}, {"sinif_adi", Store.Value(sinif, "sinif_adi")}, {"no", no},
                    {"adi_soyadi", AdiSoyadi(ogrenciler(i))}, {"tur", tur}})
            Next
            Store.Save()
        End If

        Dim s As New StringBuilder("<form method=""post"" id=""Form1"">" &
            "<input type=""hidden"" name=""pageMode"" id=""pageMode""><input type=""hidden"" name=""hiddenKaydet"" id=""hiddenKaydet"">" &
            "<script>function Beklet(n) { return true; } function Kaydet() { document.getElementById('hiddenKaydet').value = 'Kaydet'; " &
            "document.getElementById('Form1').submit(); }</script>" &
            $"Tarih <input type=""text"" name=""{tarihId}"" id=""{tarihId}"" value=""{Enc(tarih)}""> Sınıf/Şube <select name=""{ddl}"" id=""{ddl}"">")
        For Each r In siniflar
            s.Append($"<option value=""{Enc(Store.Value(r, "sinif_id"))}""{If(r Is sinif, " selected", "")}>{Enc(Store.Value(r, "sinif_adi"))}</option>")
        Next
        s.Append("</select> <input type=""submit"" name=""btnListele"" id=""btnListele"" class=""submitButton"" value=""Listele""> " &
                 "<img src=""/images/kaydet.gif"" alt=""Kaydet"" onclick=""Kaydet()""><br>")
        If sinif IsNot Nothing Then
            s.Append($"<span id=""lblKayitSayisi"">{ogrenciler.Count} kayıt listelendi.</span>")
            s.Append($"<table id=""{grid}""><tr><th>Sıra</th><th>Sınıfı</th><th>T.C. Kimlik No</th><th>Numarası</th><th>Adı Soyadı</th>")
            For Each k In kutular
                s.Append($"<th>{k}</th>")
            Next
            s.Append("<th></th></tr>")
            For i = 0 To ogrenciler.Count - 1
                Dim no = Store.Value(ogrenciler(i), "no")
                Dim kayit = kayitlar.FirstOrDefault(Function(r) Store.Value(r, "kurum_kodu") = kodu AndAlso Store.Value(r, "tarih") = tarih AndAlso Store.Value(r, "no") = no)
                s.Append($"<tr><td>{i + 1}</td><td>{Enc(Store.Value(sinif, "sinif_adi"))}</td><td>{Enc(Store.Value(ogrenciler(i), "tc"))}</td>" &
                         $"<td>{Enc(no)}</td><td>{Enc(AdiSoyadi(ogrenciler(i)))}</td>")
                For Each k In kutular
                    s.Append($"<td><input type=""checkbox"" name=""{grid}_chk{k}_{i}"" id=""{grid}_chk{k}_{i}""{If(Store.Value(kayit, "tur") = k, " checked", "")}></td>")
                Next
                s.Append($"<td><input type=""hidden"" name=""{grid}_hdnSecim_{i}"" id=""{grid}_hdnSecim_{i}"" value=""0""></td></tr>")
            Next
            s.Append("</table>")
        End If
        Return Sayfa("Günlük Devamsızlık Girişi", s.Append("</form>").ToString())
    End Function

    Function OgrenciAraIlk(req As Request) As Response
        Return OgrenciAra(req, False)
    End Function

    Function OgrenciAraOrta(req As Request) As Response
        Return OgrenciAra(req, True)
    End Function

    ''' <summary>
    ''' The student page of a level: a post finds the school's student of that level by number or T.C. number and
    ''' shows the guardian (ddlVelisi) and the menu cells that open the mother's and father's pages.
    ''' </summary>
    Private Function OgrenciAra(req As Request, orta As Boolean) As Response
        Dim o = OturumOf(req)
        If o Is Nothing Then Return GiriseGonder()
        Dim s = "<form method=""post"" id=""Form1"">Numara / T.C. <input type=""text"" name=""OGRMenu1$txtTC"" id=""OGRMenu1_txtTC"">" &
            "<input type=""submit"" name=""OGRMenu1$btnAra"" id=""OGRMenu1_btnAra"" value=""Ara""><br>"
        If req.Method = "POST" Then
            Dim aranan = req.Field("OGRMenu1$txtTC").Trim()
            o.Ogrenci = If(Store.Value(o.Kurum, "kademe") <> If(orta, "OOK", "IOK"), Nothing,
                Store.Rows("eokul_sinif").Where(Function(r) Store.Value(r, "kurum_kodu") = Store.Value(o.Kurum, "kurum_kodu")).
                SelectMany(AddressOf Ogrencileri).FirstOrDefault(Function(r) aranan <> "" AndAlso (Store.Value(r, "no") = aranan OrElse Store.Value(r, "tc") = aranan)))
            If o.Ogrenci Is Nothing Then
                s &= "<span id=""lblSorun"">Öğrenci bulunamadı.</span>"
            Else
                Dim velisi = Store.Value(o.Ogrenci, "velisi"), sayfa = If(orta, "/OrtaOgretim/OGR/OOG01002.aspx", "/IlkOgretim/OGR/IOG01002.aspx")
                s &= $"<p>{Enc(Store.Value(o.Ogrenci, "no"))} {Enc(AdiSoyadi(o.Ogrenci))}</p>Velisi <select name=""ddlVelisi"" id=""ddlVelisi"">" &
                    $"<option value=""-1""{If(velisi = "", " selected", "")}>Seçiniz</option>"
                For Each v In {"Anne", "Baba", "Diğer"}
                    s &= $"<option value=""{v}""{If(velisi = v, " selected", "")}>{v}</option>"
                Next
                s &= $"</select><table><tr><td title=""Öğrenci Anne Bilgileri"" onclick=""location.href='{sayfa}?yakinlik=Anne'"">Anne Bilgileri</td>" &
                    $"<td title=""Öğrenci Baba Bilgileri"" onclick=""location.href='{sayfa}?yakinlik=Baba'"">Baba Bilgileri</td></tr></table>"
            End If
        End If
        Return Sayfa("Öğrenci Bilgileri", s & "</form>")
    End Function

    ''' <summary>IOG01002.aspx / OOG01002.aspx?yakinlik=Anne|Baba: that parent of the student last found.</summary>
    Function Veli(req As Request) As Response
        Dim o = OturumOf(req)
        If o Is Nothing Then Return GiriseGonder()
        Dim v = Store.Rows("eokul_veli").FirstOrDefault(Function(r) o.Ogrenci IsNot Nothing AndAlso
            Store.Value(r, "tc") = Store.Value(o.Ogrenci, "tc") AndAlso Store.Value(r, "yakinlik") = req.Field("yakinlik"))
        Return Sayfa("Veli Bilgileri", $"<form method=""post"" id=""Form1""><p>{Enc(req.Field("yakinlik"))}</p>" &
            $"Adı <input type=""text"" name=""txtAdi"" id=""txtAdi"" value=""{Enc(Store.Value(v, "adi"))}""><br>" &
            $"Soyadı <input type=""text"" name=""txtSoyadi"" id=""txtSoyadi"" value=""{Enc(Store.Value(v, "soyadi"))}""><br>" &
            $"Cep Telefonu <input type=""text"" name=""txtTelCep"" id=""txtTelCep"" value=""{Enc(Store.Value(v, "cep"))}""></form>")
    End Function

    ''' <summary>The school whose user name and password were posted, or Nothing.</summary>
    Private Function Hesap(req As Request) As Dictionary(Of String, String)
        Return Store.Rows("eokul_kurum").FirstOrDefault(Function(r) Store.Value(r, "kullanici_adi") = req.Field("txtKullaniciAd").Trim() AndAlso
            Store.Value(r, "sifre") = req.Field("txtSifre"))
    End Function

    ''' <summary>Starts a session for the school and sends the browser to the e-Okul main page.</summary>
    Private Function OturumAc(kurum As Dictionary(Of String, String)) As Response
        Dim anahtar = Guid.NewGuid().ToString("N")
        Oturumlar(anahtar) = New Oturum With {.Kurum = kurum}
        Return New Response With {.Status = 302}.AddHeader("Location", "https://e-okul.meb.gov.tr/main.aspx").
            AddHeader("Set-Cookie", "EOkulOturum=" & anahtar & "; Path=/; Domain=.meb.gov.tr")
    End Function

    Private Function OturumOf(req As Request) As Oturum
        Dim anahtar = "", o As Oturum = Nothing
        If req.Cookies.TryGetValue("EOkulOturum", anahtar) AndAlso Oturumlar.TryGetValue(anahtar, o) Then Return o
        Return Nothing
    End Function

    Private Function GiriseGonder() As Response
        Return New Response With {.Status = 302}.AddHeader("Location", "https://e-okul.meb.gov.tr/logineokul.aspx")
    End Function

    ''' <summary>The students of a class (none for Nothing), by number.</summary>
    Private Function Ogrencileri(sinif As Dictionary(Of String, String)) As List(Of Dictionary(Of String, String))
        If sinif Is Nothing Then Return New List(Of Dictionary(Of String, String))
        Return Store.Rows("eokul_ogrenci").Where(Function(r) Store.Value(r, "sinif_id") = Store.Value(sinif, "sinif_id")).
            OrderBy(Function(r) Val(Store.Value(r, "no"))).ToList()
    End Function

    Private Function AdiSoyadi(ogrenci As Dictionary(Of String, String)) As String
        Return Store.Value(ogrenci, "adi") & " " & Store.Value(ogrenci, "soyadi")
    End Function

    Private Function Sayfa(baslik As String, govde As String) As Response
        Return Response.Html("<!DOCTYPE html>" & vbLf & "<html><head><meta charset=""utf-8""><title>" & Enc(baslik) & "</title></head><body>" & vbLf &
                             govde & vbLf & "</body></html>" & vbLf)
    End Function

    Private Function Enc(s As String) As String
        Return WebUtility.HtmlEncode(s)
    End Function
End Module
