' Form2's SMS account part: the sender names fetched from the gateway for the typed account, and the account saved.
Public Class SmsAyarTests
    Inherits ProgramTesti

    <Fact>
    Public Sub GonderenAdlariGetirilipKaydedilir()
        Dim f = BeldaZa.My.MyProject.Forms.Form2
        Using d As New Diyalog
            f.Show()
            f.TextBox1.Text = "okulsms"
            f.TextBox2.Text = "yanlis"
            ' The gateway cannot be reached: the provider-not-answering message, and the wait label goes.
            SunucusuzCalistir(Sub() f.Button1.PerformClick())
            Assert.Equal("Sms Servis Saglayiciniz Su An Cevap Veremiyor, Lutfen Tekrar Deneyin.", d.SonMesaj)
            Assert.False(f.ExcelBekle.Visible)
            f.Button1.PerformClick()
            Assert.Equal("Kullanici Adi veya Sifrenizi Hatali Girmissiniz.", d.SonMesaj)
            f.TextBox2.Text = "sms2468"
            f.TextBox4.Text = "50001"
            f.Button1.PerformClick()
            Assert.StartsWith("Bilgileriniz Basariyla Dogrulandi", d.SonMesaj)
            Assert.Equal({"ORNEKOKUL", "OKULIDARE"}, f.DataGridView1.Rows.Cast(Of DataGridViewRow).Where(Function(r) Not r.IsNewRow).Select(Function(r) CStr(r.Cells(0).Value)))
            f.Button2.PerformClick()
            Assert.StartsWith("Bilgileriniz Programa Basariyla Kaydedildi.", d.SonMesaj)
        End Using
        Assert.Equal("okulsms|sms2468|50001", Sorgula("SELECT kullanici_adi || '|' || sifre || '|' || musteri_kodu FROM kullanici_bilgileri"))
        Assert.Equal("ORNEKOKUL,OKULIDARE", Sorgula("SELECT group_concat(gonderen_adi) FROM gonderen_adlari"))
    End Sub
End Class
