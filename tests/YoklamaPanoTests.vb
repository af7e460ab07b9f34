' The attendance dashboard (Form50) and manual attendance (Form57) on the web6 page (sorgu_yoklama.php): from the main
' window both stop at the subscription check (BITTI); behind it, attendance taken in Form57 is what Form50 lists and
' charts, and the list's delete, excuse-status cycle, parent SMS and e-Okul transfer act on it.
Imports BeldaZa.smsdataDataSetTableAdapters

Public Class YoklamaPanoTests
    Inherits ProgramTesti

    Private Const Bitti As String = "Online Yoklama Kullanimi Lisans Sureniz Dolmustur. Detayli Bilgi ve Lisans Suresi Uzatma Islemleri Icin Lutfen Musteri Hizmetlerimizi Arayiniz."
    Private Shared ReadOnly Yesil As Integer = Drawing.Color.FromArgb(40, 167, 69).ToArgb()
    Private Shared ReadOnly Pembe As Integer = Drawing.Color.FromArgb(255, 165, 164).ToArgb()

    ' From the main window: the dashboard asks for the subscription (BITTI) and closes; a wrong password gets YOK.
    <Fact>
    Public Sub AnaPenceredenAbonelikDenetimindeDurur()
        SaveSetting("MyCol", "Datas", "Sis2", "H")
        Dim ana = BeldaZa.My.MyProject.Forms.Form1
        ana.Show()
        For Each hesap In {New String() {"yoklama1002", Bitti}, New String() {"yanlis", "Kullanici Adi ve Sifre Bilgileriniz Hatali. Lutfen, Ana Sayfadaki Kullanici Servis Bilgileri Bolumunden Dogru Bilgilerinizi Programa Giriniz."}}
            HesapKaydet(hesap(0))
            Using d As New Diyalog
                d.Acilinca(Of BeldaZa.Form50)(Sub(f) f.Text = f.Text)
                Tikla(ana.Label8)
                Assert.Equal({hesap(1)}, d.Mesajlar)
                Assert.Equal({GetType(BeldaZa.Form50)}, d.Acilanlar)
            End Using
        Next
    End Sub

    ' Behind the dashboard's check, manual attendance asks the service for the subscription itself: BITTI, it closes.
    <Fact>
    Public Sub ElleYoklamaAbonelikDenetimindeDurur()
        Dim pano = PanoAc(New Date(2026, 11, 5))
        Using d As New Diyalog
            d.Acilinca(Of BeldaZa.Form57)(Sub(f) f.Text = f.Text)
            Tikla(pano.Button8)
            Assert.Equal({Bitti}, d.Mesajlar)
            Assert.Equal({GetType(BeldaZa.Form57)}, d.Acilanlar)
        End Using
        Assert.True(BeldaZa.My.MyProject.Forms.Form57.Visible = False)
    End Sub

    ' Attendance taken in Form57 is listed and charted by Form50: the lesson turns green, the past day's other
    ' lessons pink; taking it again replaces it, and an all-present lesson is listed as "-- SINIF TAM --".
    <Fact>
    Public Sub ElleAlinanYoklamaPanodaGorunur()
        Dim pano = PanoAc(New Date(2026, 11, 2))
        Assert.Equal({"5-A"}, Hucreler(pano.DataGridView2, 0))
        Assert.Equal(8, pano.DataGridView2.Columns.Count)
        Assert.Equal(0, pano.DataGridView1.Rows.Count)
        Assert.Equal("6", pano.Label12.Text)

        Dim f = ElleYoklama(pano, "5-A", 2)
        Assert.Equal({"Ayse Yilmaz", "Mehmet Demir", "Elif Kaya"}, Hucreler(f.DataGridView1, 2))
        Assert.Equal({"GELDİ", "GELDİ", "GELDİ"}, Hucreler(f.DataGridView1, 3))
        Degistir(f, 0, 1)
        Degistir(f, 2, 3)
        Assert.Equal({"OZURSUZ", "GELDİ", "GEC"}, Hucreler(f.DataGridView1, 3))
        Using d As New Diyalog
            Tikla(f.Button1)
            Assert.StartsWith("Yoklama Bilgileriniz Sisteme Basariyla Islendi.", d.SonMesaj)
        End Using
        f.Dispose()

        Tikla(pano.Button7)
        Assert.Equal({"5-A", "5-A"}, Hucreler(pano.DataGridView1, 3))
        Assert.Equal({"2", "2"}, Hucreler(pano.DataGridView1, 4))
        Assert.Equal({"101", "103"}, Hucreler(pano.DataGridView1, 5))
        Assert.Equal({"OZURSUZ", "GEC"}, Hucreler(pano.DataGridView1, 10))
        Assert.Equal({"YONETICI", "YONETICI"}, Hucreler(pano.DataGridView1, 8))
        Dim renkler = Function(satir As Integer) Enumerable.Range(1, 6).Select(Function(c) pano.DataGridView2.Rows(satir).Cells(c).Style.BackColor.ToArgb()).ToArray()
        Assert.Equal({Pembe, Yesil, Pembe, Pembe, Pembe, Pembe}, renkler(0))

        ' The same lesson again: the list the form brings back is what was saved; now only Elif is late.
        f = ElleYoklama(pano, "5-A", 2)
        Assert.Equal({"OZURSUZ", "GELDİ", "GEC"}, Hucreler(f.DataGridView1, 3))
        Degistir(f, 0, 4)
        Using d As New Diyalog
            Tikla(f.Button1)
        End Using
        f.Dispose()
        YoklamaGir(pano, "5-A", 1)
        Tikla(pano.Button7)
        Assert.Equal({"-", "103"}, Hucreler(pano.DataGridView1, 5))
        Assert.Equal({"-", "GEC"}, Hucreler(pano.DataGridView1, 10))
        Assert.Equal({"-- SINIF TAM --", "Elif Kaya"}, Hucreler(pano.DataGridView1, 6))
        Assert.Equal({Yesil, Yesil, Pembe, Pembe, Pembe, Pembe}, renkler(0))
    End Sub

    ' The list's actions on the day's records: the excuse status moves one step for the ticked rows (OZURSUZ -> GEC,
    ' GEC -> NOBETCI); the parent SMS (Form51) goes for the ticked absences (late ones too when asked) to the parents'
    ' phones of the local students; deleting removes the ticked records; the e-Okul transfer stops at the licence.
    <Fact>
    Public Sub PanoKayitlariIsler()
        SmsHesabi()
        Dim pano = PanoAc(New Date(2026, 11, 4))
        Dim f = ElleYoklama(pano, "5-A", 3)
        Degistir(f, 0, 1)
        Degistir(f, 1, 2)
        Degistir(f, 2, 3)
        Using d As New Diyalog
            Tikla(f.Button1)
        End Using
        f.Dispose()
        Tikla(pano.Button7)
        Assert.Equal({"OZURSUZ", "OZURLU", "GEC"}, Hucreler(pano.DataGridView1, 10))
        Dim sec = Sub(satir As Integer)
                      pano.DataGridView1.CurrentCell = pano.DataGridView1.Rows(satir).Cells(3)
                      Calistir(pano, "DataGridView1_CellClick", pano.DataGridView1, New DataGridViewCellEventArgs(3, satir))
                  End Sub
        sec(0)
        sec(2)
        Using d As New Diyalog
            Tikla(pano.Button3)
            Assert.Equal("Secilen Yoklamalar Online Sistemde Basariyla Guncellendi.", d.SonMesaj)
        End Using
        Assert.Equal({"GEC", "OZURLU", "NOBETCI"}, Hucreler(pano.DataGridView1, 10))

        Tikla(pano.Button5)
        pano.CheckBox1.Checked = True
        Dim hazir As String()() = Nothing, olmayan As String()() = Nothing
        Using d As New Diyalog
            d.Acilinca(Of BeldaZa.Form51)(Sub(s)
                                              hazir = s.DataGridView2.Rows.Cast(Of DataGridViewRow).Select(Function(r) {CStr(r.Cells(0).Value), CStr(r.Cells(1).Value), CStr(r.Cells(2).Value)}).ToArray()
                                              olmayan = s.DataGridView1.Rows.Cast(Of DataGridViewRow).Select(Function(r) {CStr(r.Cells(0).Value), CStr(r.Cells(2).Value)}).ToArray()
                                              Tikla(s.Button5)
                                              s.Close()
                                          End Sub)
            Tikla(pano.Button1)
            Assert.StartsWith("BASARILI : MESAJ(LAR)INIZ BASARIYLA GONDERILDI!", d.SonMesaj)
        End Using
        Dim tarih = Trim(New Date(2026, 11, 4).ToShortDateString)
        Assert.Equal(1, hazir.Length)
        Assert.Equal({"Ayse Yilmaz", "5321000101"}, hazir(0).Take(2))
        Assert.Matches("^Degerli Velimiz, Ogrencimiz Ayse Yilmaz " & Text.RegularExpressions.Regex.Escape(tarih) & " Tarihinde 3\.Ders\(.*\) Gec Kalmistir\.$", hazir(0)(2))
        Assert.Equal({New String() {"Mehmet Demir", "Ogrenci Velisine Ait Cep Telefonu Numarasi Sisteme Kayitli Degildir."}}, olmayan)
        Assert.Equal({"5321000101|ORNEKOKUL|" & hazir(0)(2)}, Gelenler(SonMesajId()))
        Assert.Equal("Velinin Cebine|" & SonMesajId() & "|1", SonGecmis())

        Tikla(pano.Button4)
        sec(2)
        Using d As New Diyalog
            Tikla(pano.Button2)
            Assert.Equal("Secilen Yoklamalar Online Sistemden Basariyla Silindi.", d.SonMesaj)
        End Using
        Tikla(pano.Button7)
        Assert.Equal({"101", "102"}, Hucreler(pano.DataGridView1, 5))

        Dim k As New kullanici_bilgileriTableAdapter
        k.TumunuSil()
        k.Insert("okulsms", "sms2468", "50001", "", "mudur", "eokul1")
        pano.Kullanici_bilgileriTableAdapter.Fill(pano.SmsdataDataSet.kullanici_bilgileri)
        Using d As New Diyalog
            Tikla(pano.Button6)
            Assert.Equal("E Okula Yoklama Gonderme Lisansiniz Yoktur. Detayli Bilgi ve Lisans Islemleri Icin Lutfen Musteri Hizmetlerimizi Arayiniz.", d.SonMesaj)
            Assert.Empty(d.Acilanlar)
        End Using
    End Sub

    ' With "fall back" ticked, a lesson not yet taken starts from the day's latest earlier lesson of the class.
    <Fact>
    Public Sub GeriyeDonukYoklamaBulunur()
        Dim pano = PanoAc(New Date(2026, 11, 3))
        Dim f = ElleYoklama(pano, "5-A", 2)
        Degistir(f, 1, 2)
        Using d As New Diyalog
            Tikla(f.Button1)
        End Using
        f.CheckBox1.Checked = True
        Using d As New Diyalog
            f.ComboBox2.SelectedItem = 4
            Tikla(f.Button7)
            Assert.StartsWith("Bu Sinif Icin 2. Ders Alinmis Bir Yoklama Bulundu", d.SonMesaj)
        End Using
        Assert.Equal({"GELDİ", "OZURLU", "GELDİ"}, Hucreler(f.DataGridView1, 3))
        Using d As New Diyalog
            f.DateTimePicker1.Value = New Date(2026, 11, 6)
            Tikla(f.Button7)
            Assert.Equal("Bu Sinif Icin Gun Icinde Alinmis Geriye Donuk Herhangi Bir Yoklama Bulunamadi", d.SonMesaj)
        End Using
    End Sub
End Class
