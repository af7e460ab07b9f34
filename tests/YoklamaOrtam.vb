' What the tests of the attendance page (web6) and of the main window's attendance SMS share: the stored online account,
' Form50 and Form57 started behind their subscription checks, and attendance taken through Form57.
Imports BeldaZa.smsdataDataSetTableAdapters

Public Module YoklamaOrtam

    ' The tests work in institution 1002 and year 2025-2026, which no other test uses, so the service's students, lesson
    ' hours, timetables, records and queued messages they see are their own.
    Public Const Yil As String = "2025-2026"

    Public Sub HesapKaydet(ByVal sifre As String)
        OnlineHesapKaydet("1002", "denemelise", sifre)
    End Sub

    ' The form after its Load, with the windows of all its controls made as showing makes them, but without its Shown
    ' (which asks for the subscription).
    Public Sub Yuklu(ByVal f As Form)
        Pencereler(f)
        Calistir(f, f.GetType().Name & "_Load", f, EventArgs.Empty)
    End Sub

    Public Sub Pencereler(ByVal c As Control)
        Dim h As IntPtr = c.Handle
        For Each x As Control In c.Controls
            Pencereler(x)
        Next
    End Sub

    ' The web6 page loaded and signed in as the forms do before their subscription question.
    Public Sub SayfaAc(ByVal tarayici As WebBrowser, ByVal bekle As Action)
        tarayici.Navigate(BeldaZa.My.MyProject.Forms.Form1.web6)
        bekle()
        tarayici.Document.GetElementById("kurum_id").InnerText = "1002"
        tarayici.Document.GetElementById("kullanici_adi").InnerText = "denemelise"
        tarayici.Document.GetElementById("sifresi").InnerText = "yoklama1002"
    End Sub

    ' Form50 behind its check: what Form50_Shown and eoy_getir do around the subscription answer, with the service's
    ' years (the last selected), then the chart and the day's records for the date.
    Public Function PanoAc(ByVal tarih As Date) As BeldaZa.Form50
        DersBilgileri()
        Dim f = BeldaZa.My.MyProject.Forms.Form50
        Yuklu(f)
        f.kurumid = "1002" : f.kullaniciadi = "denemelise" : f.sifre = "yoklama1002"
        SayfaAc(f.WebBrowser1, Sub() f.BEKLE())
        f.ComboBox1.Items.AddRange(New Object() {"2025-2026", "2026-2027"})
        f.ComboBox1.SelectedItem = Yil
        f.DateTimePicker1.Value = tarih
        f.puantaj_hazirla()
        Return f
    End Function

    ' Form57 behind its check, opened over the dashboard: the page signed in, the classes and lessons the chart shows.
    Public Function ElleYoklama(ByVal pano As BeldaZa.Form50, ByVal sinif As String, ByVal ders As Integer) As BeldaZa.Form57
        Dim f = BeldaZa.My.MyProject.Forms.Form57
        Yuklu(f)
        SayfaAc(f.WebBrowser1, Sub() f.BEKLE())
        For Each satir As DataGridViewRow In pano.DataGridView2.Rows
            f.ComboBox3.Items.Add(satir.Cells(0).Value)
        Next
        For i = 1 To pano.DataGridView2.Columns.Count - 2
            f.ComboBox2.Items.Add(i)
        Next
        f.ComboBox3.Text = sinif
        f.ComboBox2.SelectedItem = ders
        Tikla(f.Button7)
        Return f
    End Function

    ' Double-clicks a student's status cell n times (GELDİ -> OZURSUZ -> OZURLU -> GEC -> NOBETCI).
    Public Sub Degistir(ByVal f As BeldaZa.Form57, ByVal satir As Integer, ByVal kez As Integer)
        For i = 1 To kez
            Calistir(f, "DataGridView1_CellDoubleClick", f.DataGridView1, New DataGridViewCellEventArgs(3, satir))
        Next
    End Sub

    Public Function Hucreler(ByVal grid As DataGridView, ByVal no As Integer) As String()
        Return grid.Rows.Cast(Of DataGridViewRow).Select(Function(r) CStr(r.Cells(no).Value)).ToArray()
    End Function

    ' Attendance taken in Form57 over the dashboard and saved: per student row (in number order) how many times its
    ' status is double-clicked (0 present, 1 OZURSUZ, 2 OZURLU, 3 GEC, 4 NOBETCI).
    Public Sub YoklamaGir(ByVal pano As BeldaZa.Form50, ByVal sinif As String, ByVal ders As Integer, ByVal ParamArray kez() As Integer)
        Dim f = ElleYoklama(pano, sinif, ders)
        For i = 0 To kez.Length - 1
            Degistir(f, i, kez(i))
        Next
        Using d As New Diyalog
            Tikla(f.Button1)
            Assert.StartsWith("Yoklama Bilgileriniz Sisteme Basariyla Islendi.", d.SonMesaj)
        End Using
        f.Dispose()
    End Sub
    ' What the service must know of the school before attendance is taken, entered through the program as the tests of
    ' those pages do: the lesson hours of the sample timetable (Form49: six lessons from 08:30, single shift, the second
    ' group from lesson 5) and the class timetables of the sample workbooks (Form52 behind its subscription check).
    Public Sub DersBilgileri()
        SinifAktar()
        HesapKaydet("yoklama1002")
        Dim saat = BeldaZa.My.MyProject.Forms.Form49
        Yuklu(saat)
        Calistir(saat, "Form49_Shown", saat, EventArgs.Empty)
        Dim saatler = {"08:30", "09:20", "10:10", "11:00", "11:50", "13:10"}
        For i = 1 To 30
            saat.Controls.Find("DateTimePicker" & i, True)(0).Text = If(i <= 6, saatler(i - 1), "00:00")
        Next
        saat.RadioButton1.Checked = True
        saat.NumericUpDown1.Value = 1
        saat.NumericUpDown2.Value = 5
        Using d As New Diyalog
            Tikla(saat.Button2)
            Assert.Equal("Ders Saatleri Kayit Isleminiz Basariyla Gerceklestirildi.", d.SonMesaj)
        End Using
        saat.Dispose()

        IO.Directory.CreateDirectory("Guncel")
        For Each v In {"sinif_carsaf_ortaogretim.xlsx|guncel_ort.xlsx", "sinif_carsaf_ilkogretim.xlsx|guncel_ilk.xlsx"}
            IO.File.Copy(IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "..", "..", "..", "Veri", v.Split("|"c)(0)), IO.Path.Combine("Guncel", v.Split("|"c)(1)), True)
        Next
        Dim program = BeldaZa.My.MyProject.Forms.Form52
        Yuklu(program)
        program.WebBrowser1.Navigate(BeldaZa.My.MyProject.Forms.Form1.web7)
        program.BEKLE()
        program.WebBrowser1.Document.GetElementById("kurum_id").InnerText = "1002"
        program.WebBrowser1.Document.GetElementById("kullanici_adi").InnerText = "denemelise"
        program.WebBrowser1.Document.GetElementById("sifresi").InnerText = "yoklama1002"
        Tikla(program.Button1)
        Tikla(program.Button6)
        Using d As New Diyalog
            Tikla(program.Button8)
            Assert.StartsWith("Secili Siniflara Ait Ders Programlari Basariyla Online Sisteme Gonderildi.", d.SonMesaj)
        End Using
        program.Dispose()
    End Sub
    ' Class 5-A on the service: three local students (the second without a parent phone) pushed for the year as Form47
    ' pushes them, behind its subscription check (with the user names Form47 makes).
    Public Sub SinifAktar()
        Dim ogr As New OgrencilerTableAdapter
        ogr.Insert("101", "Ayse Yilmaz", "5-A", Today, "", "Ali Yilmaz", "Babasi", Today, "5321000101")
        ogr.Insert("102", "Mehmet Demir", "5-A", Today, "", "Can Demir", "Babasi", Today, "")
        ogr.Insert("103", "Elif Kaya", "5-A", Today, "", "Ece Kaya", "Annesi", Today, "5321000103")
        HesapKaydet("yoklama1002")
        Dim f = BeldaZa.My.MyProject.Forms.Form47
        BittiSonrasiAc(f, "Form47_Shown")
        f.ComboBox1.SelectedItem = Yil
        For Each o In Ogrenciler("1002", Yil)
            f.DataGridView3.Rows.Add(o("ogrenci_id"), o("numara"), o("adi_soyadi"), o("sinif"), o("kullanici_adi"), o("sifre"))
            f.kadi_bul_yaz(o("numara"), o("kullanici_adi"))
        Next
        f.Label9.Text = f.DataGridView3.Rows.Count
        Tikla(f.Button5)
        Using d As New Diyalog
            Tikla(f.Button3)
            Tikla(f.Button1)
            Assert.StartsWith("Isleminiz Basariyla Tamamlandi.", d.SonMesaj)
        End Using
        f.Dispose()
    End Sub
End Module
