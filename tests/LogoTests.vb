' Form2's logo upload (Button11): the chosen picture goes to the online service as <institution id>.jpg.
Public Class LogoTests
    Inherits ProgramTesti

    <Fact>
    Public Sub LogoYuklenir()
        OnlineHesapKaydet("1001", "ornekokul", "yoklama1001")
        Dim resim As Byte() = {&HFF, &HD8, &HFF, &HE0, 0, 16, 74, 70, 73, 70, 0, 1, &HFF, &HD9}
        IO.File.WriteAllBytes("okul logosu.jpg", resim)
        Dim f = BeldaZa.My.MyProject.Forms.Form2
        f.Show()
        Using d As New Diyalog
            f.Button11.PerformClick()
            Assert.StartsWith("Lutfen Once (Gozat) Butonuna Tiklayip", d.SonMesaj)
            f.TextBox12.Text = IO.Path.GetFullPath("okul logosu.jpg")
            f.Button11.PerformClick()
            Assert.Equal("Logonuz Sisteme Basariyla Yuklenmistir.", d.SonMesaj)
        End Using
        Dim logo = Satirlar("kurum_logo").Single(Function(r) r("dosya") = "1001.jpg")
        Assert.Equal(resim, Convert.FromBase64String(logo("icerik")))

        ' Another institution verified and saved (Button3) in the same window: its logo goes under its own id.
        Using d As New Diyalog
            f.TextBox9.Text = "Deneme Anadolu Lisesi"
            f.TextBox3.Text = "denemelise"
            f.TextBox7.Text = "yoklama1002"
            f.Button3.PerformClick()
            f.Button11.PerformClick()
            Assert.Equal("Logonuz Sisteme Basariyla Yuklenmistir.", d.SonMesaj)
        End Using
        Assert.Single(Satirlar("kurum_logo"), Function(r) r("dosya") = "1002.jpg")

        ' A server that cannot be reached: the upload stops with a message and the wait label goes.
        Using d As New Diyalog
            SunucusuzCalistir(Sub() f.Button11.PerformClick())
            Assert.Equal("Gecici Olarak Bir Sorun Olustu. Lutfen Daha Sonra Tekrar Deneyin.", d.SonMesaj)
            Assert.False(f.ExcelBekle.Visible)
        End Using
    End Sub
End Class
