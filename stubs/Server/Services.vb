' Stand-in server: the dispatch table saying which handler answers which host and path.
' Adding a service is one line in Routes (its handler goes in its own file).
Module Services
    ''' <summary>Every host the program names; the certificate covers all of them. Other hosts get 404.</summary>
    Public ReadOnly Hosts As String() = {"yoklama.example", "api2.ekomesaj.com", "online-yoklama.evrivex.example",
        "cloud-backup.example", "e-okul.meb.gov.tr", "mebbis.meb.gov.tr", "lisans.example", "panel.vatansms.com"}

    ''' <summary>Host, path (a path ending in * matches every path starting with the rest), handler.</summary>
    Private ReadOnly Routes As New List(Of Route) From {
        New Route("lisans.example", "/lisans_kontrol.php", AddressOf Lisans.Kontrol),
        New Route("yoklama.example", "/sorgu_otomatik.php", AddressOf Yoklama.Otomatik),
        New Route("yoklama.example", "/sms_atilacak.php", AddressOf Yoklama.SmsAtilacak),
        New Route("yoklama.example", "/sorgu_yoklama.php", AddressOf YoklamaKayit.Sayfa),
        New Route("api2.ekomesaj.com", "/json/syncreply/GetCredit", AddressOf Sms.GetCredit),
        New Route("api2.ekomesaj.com", "/json/syncreply/GetSenders", AddressOf Sms.GetSenders),
        New Route("api2.ekomesaj.com", "/json/syncreply/SendInstantSms", AddressOf Sms.SendInstantSms),
        New Route("panel.vatansms.com", "/webservis/service.asmx", AddressOf Sms.Panel),
        New Route("mebbis.meb.gov.tr", "/", AddressOf EOkul.Mebbis),
        New Route("e-okul.meb.gov.tr", "/logineokul.aspx", AddressOf EOkul.Giris),
        New Route("e-okul.meb.gov.tr", "/main.aspx", AddressOf EOkul.Ana),
        New Route("e-okul.meb.gov.tr", "/IlkOgretim/DEV/IOD01001.aspx", AddressOf EOkul.DevamsizlikIlk),
        New Route("e-okul.meb.gov.tr", "/OrtaOgretim/DEV/OOD01001.aspx", AddressOf EOkul.DevamsizlikOrta),
        New Route("e-okul.meb.gov.tr", "/IlkOgretim/OGR/IOG01001.aspx", AddressOf EOkul.OgrenciAraIlk),
        New Route("e-okul.meb.gov.tr", "/OrtaOgretim/OGR/OOG01001.aspx", AddressOf EOkul.OgrenciAraOrta),
        New Route("e-okul.meb.gov.tr", "/IlkOgretim/OGR/IOG01002.aspx", AddressOf EOkul.Veli),
        New Route("e-okul.meb.gov.tr", "/OrtaOgretim/OGR/OOG01002.aspx", AddressOf EOkul.Veli),
        New Route("yoklama.example", "/sorgu_ogretmen_senk.php", AddressOf YoklamaDers.OgretmenSenk),
        New Route("yoklama.example", "/sorgu_sinif_atama.php", AddressOf YoklamaDers.SinifAtama),
        New Route("yoklama.example", "/sorgu_ders_saatleri.php", AddressOf YoklamaDers.DersSaatleri),
        New Route("yoklama.example", "/sorgu_dp.php", AddressOf YoklamaDers.DersProgrami),
        New Route("yoklama.example", "/sorgu_kurum_adlari.php", AddressOf YoklamaOgrenci.KurumAdlari),
        New Route("yoklama.example", "/sorgu_ogrenci_senk.php", AddressOf YoklamaOgrenci.OgrenciSenk),
        New Route("yoklama.example", "/sorgu_sms.php", AddressOf YoklamaOgrenci.SmsSorgu),
        New Route("online-yoklama.evrivex.example", "/yukle_logo.php", AddressOf Logo.Yukle)
    }

    Public Class Route
        Public Host, Path As String
        Public Handler As Func(Of Request, Response)
        Sub New(host As String, path As String, handler As Func(Of Request, Response))
            Me.Host = host : Me.Path = path : Me.Handler = handler
        End Sub
        Function Matches(req As Request) As Boolean
            If Not String.Equals(Host, req.Host, StringComparison.OrdinalIgnoreCase) Then Return False
            If Path.EndsWith("*") Then Return req.Path.StartsWith(Path.TrimEnd("*"c), StringComparison.OrdinalIgnoreCase)
            Return String.Equals(Path, req.Path, StringComparison.OrdinalIgnoreCase)
        End Function
    End Class

    Function AllHosts() As List(Of String)
        Return Hosts.Concat(Routes.Select(Function(r) r.Host.ToLowerInvariant())).Distinct().ToList()
    End Function

    Function KnowsHost(host As String) As Boolean
        Return AllHosts().Contains(host.ToLowerInvariant())
    End Function

    ''' <summary>The answer of the first matching route; 404 when none matches.</summary>
    Function Dispatch(req As Request) As Response
        Dim r = Routes.FirstOrDefault(Function(x) x.Matches(req))
        If r Is Nothing Then Return Response.NotFound()
        Return r.Handler(req)
    End Function
End Module
