' What the tests of the attendance page (web6) and of the main window's attendance SMS share: the stored online account,
' Form50 and Form57 started behind their subscription checks, and attendance taken through Form57.
Imports BeldaZa.smsdataDataSetTableAdapters

Public Module YoklamaOrtam

    Public Sub HesapKaydet(ByVal sifre As String)
        Dim y As New yoklama_bilgiTableAdapter
        y.TumunuSil()
        y.Insert("1001", "Ornek Ortaokulu", "ornekokul", sifre)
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
        tarayici.Document.GetElementById("kurum_id").InnerText = "1001"
        tarayici.Document.GetElementById("kullanici_adi").InnerText = "ornekokul"
        tarayici.Document.GetElementById("sifresi").InnerText = "yoklama1001"
    End Sub

    ' Form50 behind its check: what Form50_Shown and eoy_getir do around the subscription answer, with the service's
    ' years (the last selected), then the chart and the day's records for the date.
    Public Function PanoAc(ByVal tarih As Date) As BeldaZa.Form50
        HesapKaydet("yoklama1001")
        Dim f = BeldaZa.My.MyProject.Forms.Form50
        Yuklu(f)
        f.kurumid = "1001" : f.kullaniciadi = "ornekokul" : f.sifre = "yoklama1001"
        SayfaAc(f.WebBrowser1, Sub() f.BEKLE())
        f.ComboBox1.Items.AddRange(New Object() {"2025-2026", "2026-2027"})
        f.ComboBox1.SelectedIndex = 1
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
End Module
