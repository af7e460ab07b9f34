' Form2 Button3: the online attendance account is checked against the service's institution list and
' account check (web1) and saved into yoklama_bilgi only when the service says VAR.
Public Class KurumHesabiTests
    Inherits ProgramTesti

    Private Function Ayarlar(ByVal kurum As String, ByVal kullanici As String, ByVal sifre As String) As BeldaZa.Form2
        Dim f = BeldaZa.My.MyProject.Forms.Form2
        f.Show()
        f.TextBox9.Text = kurum
        f.TextBox3.Text = kullanici
        f.TextBox7.Text = sifre
        Return f
    End Function

    <Fact>
    Public Sub HesapKontrolEdilipKaydedilir()
        Dim f = Ayarlar("Deneme Anadolu Lisesi", "denemelise", "yoklama1002")
        Using d As New Diyalog
            f.Button3.PerformClick()
            Assert.StartsWith("Kullanici Adiniz ve Sifreniz Kontrol Edilip Onaylandi", d.SonMesaj)
        End Using
        Assert.Equal({"1001", "1002", "1003"}, f.kurumlardgv.Rows.Cast(Of DataGridViewRow).Select(Function(r) CStr(r.Cells(0).Value)))
        Assert.Equal(1L, Sorgula("SELECT COUNT(*) FROM yoklama_bilgi"))
        Assert.Equal("1002|Deneme Anadolu Lisesi|denemelise|yoklama1002", Sorgula("SELECT kurum_id || '|' || kurum_adi || '|' || kullanici_adi || '|' || sifresi FROM yoklama_bilgi"))
    End Sub

    ' A name the service does not list and a wrong password (YOK) both leave the first-run row in place.
    <Fact>
    Public Sub YanlisKurumVeSifreKaydedilmez()
        Dim f = Ayarlar("Olmayan Okul", "ornekokul", "yoklama1001")
        Using d As New Diyalog
            f.Button3.PerformClick()
            Assert.StartsWith("Girmis Oldugunuz Kurum Adi, Online Sistemimizde Kayitli Bir Kurum Adi Degildir", d.SonMesaj)
            f.TextBox9.Text = "Ornek Ortaokulu"
            f.TextBox7.Text = "yanlis"
            f.Button3.PerformClick()
            Assert.StartsWith("Girmis Oldugunuz Kullanici Adi veya Sifreniz Hatalidir", d.SonMesaj)
        End Using
        Assert.Equal("-", Sorgula("SELECT kurum_id FROM yoklama_bilgi"))
    End Sub
End Class
