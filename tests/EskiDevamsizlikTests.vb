' Eski Yoklamalar (Form53) -> Form64 (high schools) and Form65 (middle schools): the year's absence totals of an e-Okul
' report (tests/Veri) go to the online attendance service (web3 tikla8) as of the validity date. These forms ask only
' for the years, not for the subscription, so they run from the main window.

' Sends the absence totals of a tests/Veri report through Eski Yoklamalar (Form53) and Form64 or Form65.
Public Module EskiRapor
    Private Function Veri(ByVal ad As String) As String
        Return IO.Path.GetFullPath(IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "..", "..", "..", "Veri", ad))
    End Function

    ' Runs islem on a dialog once its Shown has fetched the years (Diyalog may hand it over while Shown still waits).
    Private Sub YillarGelince(ByVal f As Form, ByVal yillar As ComboBox, ByVal islem As Action)
        Dim saat As New Timer With {.Interval = 50}
        AddHandler saat.Tick, Sub()
                                  If yillar.Items.Count = 0 Then Return
                                  saat.Dispose()
                                  islem()
                              End Sub
        saat.Start()
    End Sub

    ' Eski Yoklamalar -> the menu button -> the form: the report read, every row chosen, sent as of the date.
    ' Gives the rows read (number, unexcused, excused, total) and the messages.
    Public Function EskiAktar(Of T As Form)(ByVal menuDugmesi As String, ByVal rapor As String, ByVal tarih As Date, ByRef mesajlar As List(Of String)) As List(Of String())
        Dim okunan As New List(Of String())
        Using d As New Diyalog
            d.Acilinca(Of BeldaZa.Form53)(Sub(menu)
                                              d.Acilinca(Of T)(Sub(f)
                                                                   YillarGelince(f, CType(f.Controls.Find("ComboBox1", True)(0), ComboBox),
                                                                       Sub()
                                                                           CType(f.Controls.Find("TextBox1", True)(0), TextBox).Text = Veri(rapor)
                                                                           CType(f.Controls.Find("DateTimePicker1", True)(0), DateTimePicker).Value = tarih
                                                                           CType(f.Controls.Find("Button2", True)(0), Button).PerformClick()
                                                                           CType(f.Controls.Find("Button6", True)(0), Button).PerformClick()
                                                                           CType(f.Controls.Find("Button5", True)(0), Button).PerformClick()
                                                                           For Each r As DataGridViewRow In CType(f.Controls.Find("DataGridView1", True)(0), DataGridView).Rows
                                                                               okunan.Add({CStr(r.Cells(1).Value), CStr(r.Cells(3).Value), CStr(r.Cells(4).Value), CStr(r.Cells(5).Value)})
                                                                           Next
                                                                           f.Close()
                                                                       End Sub)
                                                               End Sub)
                                              CType(menu.Controls.Find(menuDugmesi, True)(0), Button).PerformClick()
                                              menu.Close()
                                          End Sub)
            Tikla(BeldaZa.My.MyProject.Forms.Form1.Label1)
            mesajlar = d.Mesajlar
        End Using
        Return okunan
    End Function
End Module

Public Class EskiDevamsizlikTests
    Inherits ProgramTesti

    Private Shared Function Yuz(ByVal gun As String) As String
        Return (CDec(gun) * 100).ToString("0.##", Globalization.CultureInfo.InvariantCulture)
    End Function

    ' The service keeps, per school number, the days times 100 and the validity date.
    Private Shared Sub Kayitli(ByVal kurum As String, ByVal okunan As List(Of String()))
        Dim kayit = Satirlar("yoklama_eski_toplam").Where(Function(r) r("kurum_id") = kurum AndAlso r("eoy") = "2026-2027").ToList()
        For Each o In okunan
            Dim r = kayit.Single(Function(x) x("ogrenci_no") = o(0))
            Assert.Equal({Yuz(o(1)), Yuz(o(2)), Yuz(o(3)), "15.11.2026"}, {r("ozursuz"), r("ozurlu"), r("toplam"), r("tarih")})
        Next
    End Sub

    <Fact>
    Public Sub LiseRaporuAktarilir()
        OnlineHesapKaydet("1002", "denemelise", "yoklama1002")
        Dim mesajlar As List(Of String) = Nothing
        Dim okunan = EskiAktar(Of BeldaZa.Form64)("Button3", "eokul_lise_toplamlar.xlsx", #11/15/2026#, mesajlar)
        Assert.Equal({"101", "102", "103", "104", "201", "202", "203", "204"}, okunan.Select(Function(o) o(0)))
        Assert.Contains(okunan, Function(o) CDec(o(1)) Mod 1 <> 0)
        Assert.Equal("YOKLAMALARINIZ SISTEME BASARIYLA AKTARILDI.!", mesajlar.Last())
        Kayitli("1002", okunan)
    End Sub

    <Fact>
    Public Sub OrtaokulRaporuAktarilir()
        OnlineHesapKaydet("1001", "ornekokul", "yoklama1001")
        Dim mesajlar As List(Of String) = Nothing
        Dim okunan = EskiAktar(Of BeldaZa.Form65)("Button4", "eokul_ortaokul_devamsizlik.xls", #11/15/2026#, mesajlar)
        Assert.Equal({"501", "502", "503", "601", "602", "603"}, okunan.Select(Function(o) o(0)))
        Assert.Equal("YOKLAMALARINIZ SISTEME BASARIYLA AKTARILDI.!", mesajlar.Last())
        Kayitli("1001", okunan)
    End Sub

    ' Without a saved account each form says so once and closes.
    <Fact>
    Public Sub HesapKaydiYokken()
        Using d As New Diyalog
            d.Acilinca(Of BeldaZa.Form53)(Sub(menu)
                                              menu.Button3.PerformClick()
                                              menu.Button4.PerformClick()
                                              menu.Close()
                                          End Sub)
            Tikla(BeldaZa.My.MyProject.Forms.Form1.Label1)
            Assert.Equal(2, d.Mesajlar.Count)
            Assert.All(d.Mesajlar, Sub(m) Assert.StartsWith("Henuz Online Sistem Kullanici Bilgilerinizi Programa Tanitmamissiniz", m))
            Assert.Equal({GetType(BeldaZa.Form53), GetType(BeldaZa.Form64), GetType(BeldaZa.Form65)}, d.Acilanlar)
        End Using
    End Sub

    ' A wrong password: the years still come, the send is refused (HATA) and nothing is kept.
    <Fact>
    Public Sub YanlisHesapHataVerir()
        OnlineHesapKaydet("1002", "denemelise", "yanlis")
        Dim once = Satirlar("yoklama_eski_toplam").Count
        Dim mesajlar As List(Of String) = Nothing
        EskiAktar(Of BeldaZa.Form64)("Button3", "eokul_lise_toplamlar.xlsx", #11/15/2026#, mesajlar)
        Assert.StartsWith("Verilerin Gonderilmesi Sirasinda Bir Hata Olustu.", mesajlar.Last())
        Assert.Equal(once, Satirlar("yoklama_eski_toplam").Count)
    End Sub
End Class
