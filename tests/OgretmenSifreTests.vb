' The main window's Label21 (teachers' login SMS): the web2 page (sorgu_ogretmen_senk.php) is signed in and asked for
' the subscription, which stops it at BITTI; behind that check the online teacher list fills Form60, which finds the
' phones among the local teachers and sends each teacher the login text and the app addresses through the gateway.
Imports BeldaZa.smsdataDataSetTableAdapters

Public Class OgretmenSifreTests
    Inherits ProgramTesti

    Private Shared Function AnaPencere() As BeldaZa.Form1
        SaveSetting("MyCol", "Datas", "Sis2", "H")
        Dim f = BeldaZa.My.MyProject.Forms.Form1
        f.Show()
        Return f
    End Function

    ' No account saved, a wrong password (YOK) and the valid account (BITTI) each stop before Form60 opens.
    <Fact>
    Public Sub AnaPenceredenAbonelikDenetimindeDurur()
        Dim ana = AnaPencere()
        Using d As New Diyalog
            Tikla(ana.Label21)
            YoklamaHesabi("1001", "ornekokul", "yanlis")
            Tikla(ana.Label21)
            YoklamaHesabi("1001", "ornekokul", "yoklama1001")
            Tikla(ana.Label21)
            Assert.Equal(3, d.Mesajlar.Count)
            Assert.StartsWith("Henuz Online Sistem Kullanici Bilgilerinizi Programa Tanitmamissiniz.", d.Mesajlar(0))
            Assert.StartsWith("Kullanici Adi ve Sifre Bilgileriniz Hatali.", d.Mesajlar(1))
            Assert.StartsWith("Online Yoklama Kullanimi Lisans Sureniz Dolmustur.", d.Mesajlar(2))
            Assert.Empty(d.Acilanlar)
        End Using
    End Sub

    ' Behind the check: the sign-in step answers BITTI; the teacher list step that Label21 runs after a passed check
    ' fills Form60, which is then opened as Label21 opens it. Two teachers have a phone in the local teachers' table.
    <Fact>
    Public Sub OgretmenListesiForm60aDolarVeSmsGider()
        SmsHesabi()
        Dim ogr As New ogretmenlerTableAdapter
        ogr.Insert("t1", "Hasan KARA", "MATEMATİK", Today, "5331000001", "")
        ogr.Insert("t2", "Fatma ŞEN", "TÜRKÇE", Today, "5331000002", "")
        YoklamaHesabi("1001", "ornekokul", "yoklama1001")
        Dim ana = AnaPencere()

        Dim satirlar As String()() = Nothing
        Dim durum As Object() = Nothing
        Using d As New Diyalog
            Assert.False(ana.Ogretmen_Senk_Giris())
            Assert.StartsWith("Online Yoklama Kullanimi Lisans Sureniz Dolmustur.", d.SonMesaj)
            Assert.True(ana.Ogretmen_Listesi_Doldur())
            d.Acilinca(Of BeldaZa.Form60)(Sub(f)
                                              satirlar = f.DataGridView1.Rows.Cast(Of DataGridViewRow).Select(Function(r) Enumerable.Range(0, 7).Select(Function(i) CStr(r.Cells(i).Value)).ToArray()).ToArray()
                                              durum = {f.Label12.Text, f.SMSTuru.SelectedIndex, f.CheckBox1.Checked, f.CheckBox2.Checked, f.DataGridView1.Columns(1).Visible}
                                              Tikla(f.Button1)
                                              Tikla(f.Button5)
                                              f.Close()
                                          End Sub)
            BeldaZa.My.MyProject.Forms.Form60.ShowDialog()
            Assert.Equal(6, satirlar.Length)
            Assert.Equal({"False", "2001", "Hasan KARA", "MATEMATİK", "5331000001"}, satirlar(0).Take(5))
            Assert.Equal({"2002", "Fatma ŞEN", "5331000002"}, {satirlar(1)(1), satirlar(1)(2), satirlar(1)(4)})
            Assert.Equal("", satirlar(2)(4))
            Assert.Equal("Online yoklama sistemine online-yoklama.example/giris.php baglantisindan veya cep telefonu uygulamasindan girerek ogrencilerinizin yoklamasini alabilirsiniz. (Kullanici Adiniz:hasankara Sifreniz:318204) ", satirlar(0)(5))
            Assert.StartsWith("Android Uygulamasi: ", satirlar(0)(6))
            Assert.Equal(New Object() {"0", 0, True, True, False}, durum)
            ' The four teachers without a phone are named and left out; the other two get both messages.
            Assert.Equal(4, d.Mesajlar.Count)
            Assert.Contains("Murat ÖZ, Sevgi TAŞ, Okan UÇAR, Derya GÜL", d.Mesajlar(1))
            Assert.StartsWith("KULLANICI ADI / SIFRE MESAJ(LAR)INIZ BASARIYLA GONDERILDI!", d.Mesajlar(2))
            Assert.StartsWith("KISAYOL OLUSTURMA METNI MESAJLARINIZ BASARIYLA GONDERILDI!", d.Mesajlar(3))
        End Using
        Assert.Equal(2L, Sorgula("SELECT COUNT(*) FROM gonderim_gecmisi WHERE kisi_sayisi = 2"))
    End Sub
End Class
