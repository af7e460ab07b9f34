' Form52 on the web7 page (sorgu_dp.php): from the main window it stops at the subscription check (BITTI); behind it,
' the teachers' and the classes' timetables are read from the timetable workbooks (Guncel\) and uploaded.
Public Class DersProgramiTests
    Inherits ProgramTesti

    ' The service's teachers (seed data), as its teacher list gives them when the subscription is valid.
    Private Shared ReadOnly Ogretmenler As String()() = {
        New String() {"2001", "Hasan KARA", "MATEMATİK"}, New String() {"2002", "Fatma ŞEN", "TÜRKÇE"},
        New String() {"2003", "Murat ÖZ", "FEN BİLİMLERİ"}, New String() {"2004", "Sevgi TAŞ", "İNGİLİZCE"},
        New String() {"2006", "Derya GÜL", "MATEMATİK"}}

    <Fact>
    Public Sub AnaPenceredenAbonelikDenetimindeDurur()
        SaveSetting("MyCol", "Datas", "Sis2", "H")
        Dim ana = BeldaZa.My.MyProject.Forms.Form1
        ana.Show()
        For Each hesap In {New String() {"yoklama1001", "Online Yoklama Kullanimi Lisans Sureniz Dolmustur."}, New String() {"yanlis", "Kullanici Adi ve Sifre Bilgileriniz Hatali."}}
            YoklamaHesabi("1001", "ornekokul", hesap(0))
            Using d As New Diyalog
                d.Acilinca(Of BeldaZa.Form52)(Sub(f) f.Tag = Nothing)
                MenudenAc(ana.Label19)
                Assert.Single(d.Mesajlar)
                Assert.StartsWith(hesap(1), d.SonMesaj)
            End Using
        Next
    End Sub

    ' Behind the check: the page loaded and signed in as Ogretmen_Getir does it, the teacher grid holding the teachers
    ' the service lists (ids kaldir are missing online; ids as given).
    Private Function Form52(ByVal ogretmenler As IEnumerable(Of String())) As BeldaZa.Form52
        YoklamaHesabi("1001", "ornekokul", "yoklama1001")
        Dim f = Arkasinda(BeldaZa.My.MyProject.Forms.Form52, "Form52_Shown")
        f.WebBrowser1.Navigate(BeldaZa.My.MyProject.Forms.Form1.web7)
        f.BEKLE()
        f.WebBrowser1.Document.GetElementById("kurum_id").InnerText = "1001"
        f.WebBrowser1.Document.GetElementById("kullanici_adi").InnerText = "ornekokul"
        f.WebBrowser1.Document.GetElementById("sifresi").InnerText = "yoklama1001"
        For Each o In ogretmenler
            f.DataGridView3.Rows.Add(o(0), o(1), o(2))
        Next
        Return f
    End Function

    Private Shared Function Alan(ByVal f As BeldaZa.Form52, ByVal id As String) As String
        Return f.WebBrowser1.Document.GetElementById(id).InnerText
    End Function

    ' The teacher workbook's teachers are matched to the online ones by name; one without an online account is named
    ' and left out, the others' weeks are uploaded lesson by lesson ("-" for a free lesson).
    <Fact>
    Public Sub OgretmenProgramlariYuklenir()
        Guncel("ogretmen_carsaf.xlsx", "guncel.xlsx")
        Dim f = Form52(Ogretmenler)
        Tikla(f.Button7)
        Assert.Equal({"Hasan KARA", "Fatma ŞEN", "Murat ÖZ", "Sevgi TAŞ", "Okan UÇAR", "Derya GÜL"}, Sutun(f.DataGridView1, 1))
        Assert.Equal(6, f.DataGridView2.Columns.Count)
        Tikla(f.Button5)
        Using d As New Diyalog
            Tikla(f.Button3)
            Assert.Equal(2, d.Mesajlar.Count)
            Assert.Contains("Asagida Ad(lar)i Verilen 1 Ogretmen, Online Sisteminizde Bulunamadi.", d.Mesajlar(0))
            Assert.Contains("Okan UÇAR", d.Mesajlar(0))
            Assert.Equal("Ogretmenlerinize Ait Ders Programlari Basariyla Online Sisteme Gonderildi.", d.Mesajlar(1))
        End Using
        Assert.Equal({"2001", "2002", "2003", "2004", "", "2006"}, Sutun(f.DataGridView1, 2))
        ' The last upload, Derya GÜL's, as the page sent it and the service took it.
        Assert.Equal({"TAMAM", "2006", "6", "-|-|6-A-MAT|5-A-MAT|9-B-MAT|9-A-MAT", "-|-|6-A-MAT|5-A-MAT|9-B-MAT|9-A-MAT", "-|-|-|-|-|-"},
                     {Alan(f, "durum"), Alan(f, "ogretmen_id"), Alan(f, "ders_sayisi"), Alan(f, "pazartesi"), Alan(f, "cuma"), Alan(f, "cumartesi")})
    End Sub

    ' An upload the service refuses (a teacher it does not have) stops the run with the error, and no success follows.
    <Fact>
    Public Sub ReddedilenYuklemedeBasariMesajiYok()
        Guncel("ogretmen_carsaf.xlsx", "guncel.xlsx")
        Dim f = Form52({New String() {"9999", "Hasan KARA", "MATEMATİK"}})
        Tikla(f.Button7)
        f.DataGridView1.CurrentCell = f.DataGridView1.Rows(0).Cells(1)
        Calistir(f, "DataGridView1_CellClick", f.DataGridView1, New DataGridViewCellEventArgs(1, 0))
        Using d As New Diyalog
            Tikla(f.Button3)
            Assert.Equal(2, d.Mesajlar.Count)
            Assert.StartsWith("Secmis Oldugunuz 1 Ogretmenin Ders Programi, Online Sisteme Aktarilmaya Hazirdir.", d.Mesajlar(0))
            Assert.StartsWith("Ogretmen Programlariniz Gonderilmeye Calisirken Bir Hata Olustu.", d.Mesajlar(1))
        End Using
        Assert.Equal("HATA", Alan(f, "durum"))
    End Sub

    ' The classes of both class workbooks (middle ORT, primary ILK) are uploaded with their lessons and free lessons.
    <Fact>
    Public Sub SinifProgramlariYuklenir()
        Guncel("sinif_carsaf_ortaogretim.xlsx", "guncel_ort.xlsx")
        Guncel("sinif_carsaf_ilkogretim.xlsx", "guncel_ilk.xlsx")
        Dim f = Form52(Ogretmenler)
        Tikla(f.Button1)
        Assert.Equal({"9-A", "9-B", "5-A", "6-A"}, Sutun(f.DataGridView4, 1))
        Assert.Equal({"ORT", "ORT", "ILK", "ILK"}, Sutun(f.DataGridView4, 2))
        Tikla(f.Button6)
        Using d As New Diyalog
            Tikla(f.Button8)
            Assert.Equal({"Secmis Oldugunuz 4 Sinifin Ders Programi, Online Sisteme Aktarilmaya Hazirdir.", "Secili Siniflara Ait Ders Programlari Basariyla Online Sisteme Gonderildi."},
                         d.Mesajlar.Select(Function(m) m.Split({" Bu "}, StringSplitOptions.None)(0)))
        End Using
        ' The last upload, 6-A's: Friday's 6th lesson and the empty weekend are free.
        Assert.Equal({"TAMAM", "6-A", "İNG-Sevgi TAŞ|BED-Okan UÇAR|MAT-Derya GÜL|MAT-Hasan KARA|TÜR-Fatma ŞEN|FEN-Murat ÖZ", "*", "6", "1|2"},
                     {Alan(f, "durum"), Alan(f, "sinif_adi"), Alan(f, "pazartesis"), Alan(f, "pazartesibos"), Alan(f, "cumabos"), Alan(f, "cumartesibos")})
    End Sub
End Class
