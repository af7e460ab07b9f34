' Form62 (absence summary of the online attendance service, web3): from the main window it asks for the subscription
' (tikla1) and stops at BITTI; the other tests start behind it, with the year's online students in DataGridView3 as
' the login step puts them there, and run the form's own handlers: the summary (tikla6), the detail in Form63
' (tikla7), the Excel export and the parent SMS.
Public Class DevamsizlikOzetiTests
    Inherits ProgramTesti

    Private Function Ozet(Optional ByVal sifre As String = "yoklama1001") As BeldaZa.Form62
        OnlineHesapKaydet("1001", "ornekokul", sifre)
        Dim f = BeldaZa.My.MyProject.Forms.Form62
        BittiSonrasiAc(f, "Form62_Shown")
        For Each o In Ogrenciler("1001", f.ComboBox1.Text)
            f.DataGridView3.Rows.Add(False, o("ogrenci_id"), o("numara"), o("adi_soyadi"), o("sinif"))
        Next
        f.Label4.Text = f.DataGridView3.Rows.Count
        Return f
    End Function

    Private Shared Sub Sec(ByVal f As BeldaZa.Form62, ByVal ParamArray nolar() As String)
        For Each r As DataGridViewRow In f.DataGridView3.Rows
            r.Cells(0).Value = nolar.Contains(CStr(r.Cells(2).Value))
        Next
    End Sub

    ' From the main window: no account saved ("-"), a wrong password (YOK) and a valid account (BITTI) each stop the form.
    <Fact>
    Public Sub AcilistaHesapVeAbonelikDurumu()
        Dim ana = BeldaZa.My.MyProject.Forms.Form1
        Using d As New Diyalog
            Tikla(ana.Label20)
            Assert.Equal(1, d.Mesajlar.Count)
            Assert.StartsWith("Henuz Online Sistem Kullanici Bilgilerinizi Programa Tanitmamissiniz", d.SonMesaj)
            OnlineHesapKaydet("1001", "ornekokul", "yanlis")
            Tikla(ana.Label20)
            Assert.StartsWith("Kullanici Adi ve Sifre Bilgileriniz Hatali", d.SonMesaj)
            OnlineHesapKaydet("1001", "ornekokul", "yoklama1001")
            Tikla(ana.Label20)
            Assert.StartsWith("Online Yoklama Kullanimi Lisans Sureniz Dolmustur", d.SonMesaj)
            Assert.Equal(3, d.Mesajlar.Count)
        End Using
    End Sub

    ' The answers Button1 branches on before any summary: no student chosen, no lesson hours saved online (YOK2), a wrong
    ' account on the page (HATA); an empty list has nothing to export.
    <Fact>
    Public Sub OzetCevaplari()
        Dim f = Ozet()
        Using d As New Diyalog
            f.Button1.PerformClick()
            Assert.Equal("Incelemek Amaciyla Hicbir Ogrenci Secilmemis", d.SonMesaj)
            Sec(f, "102", "103")
            f.Button1.PerformClick()
            Assert.StartsWith("Okulunuza Ait Ders Saati Bilgilerini Henuz Online Sisteme Girmemissiniz.", d.SonMesaj)
            Tikla(f.Label6)
            Assert.Equal("Listede Hicbir Ogrenci Yoktur.", d.SonMesaj)
        End Using
        f.Dispose()
        f = Ozet("yanlis")
        Using d As New Diyalog
            Sec(f, "102")
            f.Button1.PerformClick()
            Assert.Equal("Yoklama Bilgileriniz Alinirken Hata Olustu.", d.SonMesaj)
        End Using
    End Sub
End Class
