' Form48 on the web4 page (sorgu_sinif_atama.php): from the main window it stops at the subscription check (BITTI);
' behind it, the years, the classes of the pushed students, a teacher's classes, assign / clear / assign to all,
' and the class-name mapping with the timetable workbooks per year.
Imports BeldaZa.smsdataDataSetTableAdapters

Public Class SinifAtamaTests
    Inherits ProgramTesti

    Private Const Bitti As String = "Online Yoklama Kullanimi Lisans Sureniz Dolmustur. Detayli Bilgi ve Lisans Suresi Uzatma Islemleri Icin Lutfen Musteri Hizmetlerimizi Arayiniz."
    Private Const Basarili As String = "Sinif Atama Isleminiz Basariyla Gerceklestirildi."

    ' The main window's menu opens Form48; the service lists the years, then answers the teacher list with the
    ' subscription state: BITTI for the valid account, YOK for a wrong password; an institution it does not know gets
    ' no years (HATA). Each way the form closes after its one message.
    <Fact>
    Public Sub AnaPenceredenAbonelikDenetimindeDurur()
        SaveSetting("MyCol", "Datas", "Sis2", "H")
        Dim ana = BeldaZa.My.MyProject.Forms.Form1
        ana.Show()
        For Each hesap In {New String() {"yoklama1001", Bitti, "1001"}, New String() {"yanlis", "Kullanici Adi ve Sifre Bilgileriniz Hatali. Lutfen, Ana Sayfadaki Kullanici Servis Bilgileri Bolumunden Dogru Bilgilerinizi Programa Giriniz.", "1001"},
                               New String() {"yoklama1001", "Online Sisteme Ait Egitim-Ogretim Yillari Alinmaya Calisirken Hata Olustu. Lutfen Daha Sonra Tekrar Deneyiniz. Sorun Devam Ederse Musteri Hizmetlerimizi Arayiniz.", "9999"}}
            YoklamaHesabi(hesap(2), "ornekokul", hesap(0))
            Using d As New Diyalog
                ' Left open: the form closes itself.
                d.Acilinca(Of BeldaZa.Form48)(Sub(f) f.Tag = Nothing)
                Tikla(ana.Label17)
                Assert.Equal({hesap(1)}, d.Mesajlar)
                Assert.Equal({GetType(BeldaZa.Form48)}, d.Acilanlar)
            End Using
        Next
    End Sub

    Private Function Form48() As BeldaZa.Form48
        YoklamaHesabi("1001", "ornekokul", "yoklama1001")
        Dim f = BeldaZa.My.MyProject.Forms.Form48
        Arkasinda(f, "Form48_Shown")
        f.eoy_getir()
        Return f
    End Function

    ' Behind the check: the service's teachers stand in the teacher grid as its teacher list gives them.
    <Fact>
    Public Sub OgretmeneSinifAtanirTemizlenirTumuneAtanir()
        Dim f = Form48()
        Assert.Equal({"2025-2026", "2026-2027"}, f.ComboBox1.Items.Cast(Of String))
        Assert.Equal("2026-2027", f.ComboBox1.Text)
        f.sinif_getir()
        Assert.Equal({"5-A"}, Sutun(f.DataGridView3, 1))
        f.DataGridView1.Rows.Add("2001", "Hasan KARA", "MATEMATİK")
        f.DataGridView1.Rows.Add("2002", "Fatma ŞEN", "TÜRKÇE")

        Using d As New Diyalog
            Tikla(f.Button2)
            Assert.Equal("Lutfen Once Bir Ogretmen Secip (SECILI OGRETMENIN SINIFLARINI BUL) Butonuna Basiniz.", d.SonMesaj)
            f.DataGridView1.CurrentCell = f.DataGridView1.Rows(0).Cells(1)
            Tikla(f.Button1)
            Assert.Equal("Hasan KARA", f.Label5.Text)
            Assert.False(CBool(f.DataGridView3.Rows(0).Cells(0).Value))
            f.DataGridView3.Rows(0).Cells(0).Value = True
            Tikla(f.Button2)
            Assert.Equal(Basarili, d.SonMesaj)
            f.DataGridView3.Rows(0).Cells(0).Value = False
            Tikla(f.Button1)
            Assert.True(CBool(f.DataGridView3.Rows(0).Cells(0).Value))

            ' Nothing ticked clears the teacher's classes.
            Tikla(f.Button4)
            Tikla(f.Button2)
            Assert.Equal(Basarili, d.SonMesaj)
            Tikla(f.Button1)
            Assert.False(CBool(f.DataGridView3.Rows(0).Cells(0).Value))

            Tikla(f.Button3)
            Assert.Equal(Basarili, d.SonMesaj)
            For Each satir In {0, 1}
                f.DataGridView1.CurrentCell = f.DataGridView1.Rows(satir).Cells(1)
                Tikla(f.Button1)
                Assert.True(CBool(f.DataGridView3.Rows(0).Cells(0).Value))
            Next
        End Using

        ' A year without pushed students has no classes: the form says so and closes.
        Using d As New Diyalog
            f.ComboBox1.SelectedIndex = 0
            f.sinif_getir()
            Assert.StartsWith("Henuz Online Sisteme Kayitli Hicbir Sinifiniz (Ogrenciniz) Bulunmamaktadir.", d.SonMesaj)
        End Using
        Assert.True(f.IsDisposed)
    End Sub

    ' The local classes (from the students, one row per trimmed name) are mapped to the timetable workbooks' class
    ' names per year: a year with no saved mapping gives every class the first timetable name; a saved mapping comes
    ' back for its year.
    <Fact>
    Public Sub SinifAdlariEslesir()
        Dim ogr As New OgrencilerTableAdapter
        ogr.Insert("101", "Ayse Yilmaz", "5. Sinif / A Subesi", Today, "", "Ali Yilmaz", "Babasi", Today, "5321000101")
        ogr.Insert("901", "Ece Ak", "9. Sinif / A Subesi", Today, "", "Ilker Ak", "Babasi", Today, "5321000901")
        ogr.Insert("902", "Can Ak", "9. Sinif / A Subesi ", Today, "", "Ilker Ak", "Babasi", Today, "5321000902")
        Guncel("sinif_carsaf_ortaogretim.xlsx", "guncel_ort.xlsx")
        Guncel("sinif_carsaf_ilkogretim.xlsx", "guncel_ilk.xlsx")
        Dim f = Form48()
        Assert.False(f.Label7.Visible)
        Assert.Equal({"9-A", "9-B", "5-A", "6-A"}, f.cmb.Items.Cast(Of String))
        Assert.Equal({"5. Sinif / A Subesi", "9. Sinif / A Subesi"}, Sutun(f.DataGridView2, 0))
        f.eslesme_getir()
        Assert.Equal({"9-A", "9-A"}, Sutun(f.DataGridView2, 1))

        f.DataGridView2.Rows(0).Cells(1).Value = "5-A"
        Using d As New Diyalog
            Tikla(f.Button6)
            Assert.Equal("Sinif Eslestirmeleriniz Online Sisteme Basariyla Kaydedildi.!", d.SonMesaj)
        End Using
        f.DataGridView2.Rows(0).Cells(1).Value = "6-A"
        f.DataGridView2.Rows(1).Cells(1).Value = "9-B"
        f.eslesme_getir()
        Assert.Equal({"5-A", "9-A"}, Sutun(f.DataGridView2, 1))
        f.ComboBox2.SelectedIndex = 0
        f.eslesme_getir()
        Assert.Equal({"9-A", "9-A"}, Sutun(f.DataGridView2, 1))

        ' A class with no timetable name yet (one the saved mapping does not name) is sent empty, in its place.
        f.DataGridView2.Rows(0).Cells(1).Value = Nothing
        f.DataGridView2.Rows(1).Cells(1).Value = "9-B"
        Using d As New Diyalog
            Tikla(f.Button6)
            Assert.Equal("Sinif Eslestirmeleriniz Online Sisteme Basariyla Kaydedildi.!", d.SonMesaj)
        End Using
        Assert.Equal({"9. Sinif / A Subesi=9-B"}, Satirlar("yoklama_sinif_esleme").Where(Function(r) r("eoy") = f.ComboBox2.Text).
                     Select(Function(r) r("eokul_sinif") & "=" & r("program_sinif")))
    End Sub
End Class
