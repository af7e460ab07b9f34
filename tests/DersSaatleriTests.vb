' Form49 on the web5 page (sorgu_ders_saatleri.php), from the main window: the account is checked, the saved lesson
' hours and shift settings are read (none yet: single shift), edited and saved, and read back when it opens again.
Public Class DersSaatleriTests
    Inherits ProgramTesti

    Private Shared Function AnaPencere() As BeldaZa.Form1
        SaveSetting("MyCol", "Datas", "Sis2", "H")
        Dim f = BeldaZa.My.MyProject.Forms.Form1
        f.Show()
        Return f
    End Function

    <Fact>
    Public Sub SaatlerKaydedilirVeGeriOkunur()
        YoklamaHesabi("1001", "ornekokul", "yoklama1001")
        Dim ana = AnaPencere()
        Dim ilkAcilis As Boolean = False
        Using d As New Diyalog
            d.Acilinca(Of BeldaZa.Form49)(Sub(f) Hazirken(f.ExcelBekle, Sub()
                                              ilkAcilis = f.RadioButton1.Checked AndAlso f.DateTimePicker1.Text = "00:00"
                                              f.DateTimePicker1.Text = "08:30"
                                              f.DateTimePicker2.Text = "09:20"
                                              f.DateTimePicker3.Text = "10:10"
                                              f.DateTimePicker4.Text = "13:00"
                                              f.RadioButton2.Checked = True
                                              f.NumericUpDown3.Value = 1
                                              f.NumericUpDown4.Value = 2
                                              f.NumericUpDown5.Value = 3
                                              f.NumericUpDown6.Value = 4
                                              Tikla(f.Button2)
                                              f.Close()
                                          End Sub))
            MenudenAc(ana.Label18)
            Assert.True(ilkAcilis)
            Assert.Equal({"Girmis Oldugunuz Saatler Online Sisteme Kaydedilecektir. Devam Edip Islemin Tamamlanmasini Onayliyor Musunuz?",
                          "Ders Saatleri Kayit Isleminiz Basariyla Gerceklestirildi."}, d.Mesajlar)
        End Using

        Dim okunan As Object() = Nothing
        Using d As New Diyalog
            d.Acilinca(Of BeldaZa.Form49)(Sub(f) Hazirken(f.ExcelBekle, Sub()
                                              okunan = {f.DateTimePicker1.Text, f.DateTimePicker4.Text, f.DateTimePicker5.Text, f.RadioButton2.Checked,
                                                        f.NumericUpDown3.Value, f.NumericUpDown4.Value, f.NumericUpDown5.Value, f.NumericUpDown6.Value}
                                              f.Close()
                                          End Sub))
            MenudenAc(ana.Label18)
            Assert.Empty(d.Mesajlar)
        End Using
        Assert.Equal(New Object() {"08:30", "13:00", "00:00", True, 1D, 2D, 3D, 4D}, okunan)
    End Sub

    ' A wrong password: the service answers YOK to the sign-in and the form closes before reading the hours.
    <Fact>
    Public Sub YanlisSifreyleKapanir()
        YoklamaHesabi("1001", "ornekokul", "yanlis")
        Dim ana = AnaPencere()
        Using d As New Diyalog
            d.Acilinca(Of BeldaZa.Form49)(Sub(f) f.Tag = Nothing)
            MenudenAc(ana.Label18)
            Assert.Equal({"Kullanici Adi ve Sifre Bilgileriniz Hatali. Lutfen, Ana Sayfadaki Kullanici Servis Bilgileri Bolumunden Dogru Bilgilerinizi Programa Giriniz."}, d.Mesajlar)
        End Using
    End Sub
End Class
