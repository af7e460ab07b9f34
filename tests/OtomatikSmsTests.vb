' The main window's attendance SMS: Timer2 sends the absence messages the service queued (web9, sms_atilacak.php) to
' the parents; Timer1 (behind the subscription check) reminds the teachers who have not sent the current lesson's
' attendance (web8 tikla2, sorgu_otomatik.php), as the timetable workbook and the recorded attendance say.
Imports BeldaZa.smsdataDataSetTableAdapters

Public Class OtomatikSmsTests
    Inherits ProgramTesti

    Private Shared Function AnaPencere() As BeldaZa.Form1
        SaveSetting("MyCol", "Datas", "Sis2", "H")
        Dim f = BeldaZa.My.MyProject.Forms.Form1
        f.Show()
        Return f
    End Function

    ' The teacher timetable workbook of tests/Veri as Form2 imports it (Guncel\guncel.xlsx under the current directory).
    Private Shared Sub OgretmenProgrami()
        IO.Directory.CreateDirectory("Guncel")
        IO.File.Copy(IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "..", "..", "..", "Veri", "ogretmen_carsaf.xlsx"), IO.Path.Combine("Guncel", "guncel.xlsx"))
    End Sub

    ' Attendance taken in Form57 queues a message per absent or late student; Timer2 sends those whose parent has a
    ' phone in the local students, records the send, and tells the page, so the next tick sends nothing again.
    <Fact>
    Public Sub DevamsizlikMesajlariVelilereGider()
        SmsHesabi()
        YoklamaGir(PanoAc(New Date(2026, 11, 9)), "5-A", 2, 1, 2, 3)
        Dim ana = AnaPencere()

        Calistir(ana, "Timer2_Tick", ana, EventArgs.Empty)
        Dim id = SonMesajId()
        Dim gunun = Gelenler(id).Where(Function(m) m.Contains(" 09.11.2026 ")).ToArray()
        Assert.Equal(2, gunun.Length)
        Assert.Matches("^5321000101\|ORNEKOKUL\|Degerli Velimiz, Ogrencimiz Ayse Yilmaz 09\.11\.2026 Tarihinde 2\.Ders.* Gelmemistir\.$", gunun(0))
        Assert.Matches("^5321000103\|ORNEKOKUL\|Degerli Velimiz, Ogrencimiz Elif Kaya 09\.11\.2026 Tarihinde 2\.Ders.* Gec Kalmistir\.$", gunun(1))
        Assert.StartsWith("Velinin Cebine|" & id & "|", SonGecmis())
        Assert.Equal(Gelenler(id).Length, ana.gelmedi_mesajlari.Rows.Count)
        Assert.Equal("TAMAM", ana.WebBrowser3.Document.GetElementById("durum").InnerText)

        ' Sent once: Mehmet's message waits for a phone, the others are not sent again.
        Calistir(ana, "Timer2_Tick", ana, EventArgs.Empty)
        Assert.Equal(id, SonMesajId())
    End Sub

    ' Timer1 at lesson 1 of today (the lesson hours filled as otomatik_sms_uygunmu fills them from the service): every
    ' teacher the timetable workbook gives a lesson-1 class today gets a reminder, except the teacher of 5-A, whose
    ' attendance was taken in Form57.
    <Fact>
    Public Sub YoklamaGondermeyenOgretmeneHatirlatmaGider()
        Dim ogretmenler As New OgretmenlerTableAdapter
        For Each o In {"Hasan KARA|5321000201", "Fatma ŞEN|5321000202", "Murat ÖZ|5321000203", "Sevgi TAŞ|5321000204", "Okan UÇAR|5321000205", "Derya GÜL|5321000206"}
            ogretmenler.Insert(o.Substring(o.Length - 3), o.Split("|"c)(0), "", Today, o.Split("|"c)(1), "")
        Next
        OgretmenProgrami()
        SmsHesabi()
        YoklamaGir(PanoAc(Today), "5-A", 1)
        Dim ana = AnaPencere()
        ana.saatlerdgv.Rows.Clear()
        ana.saatlerdgv.Rows.Add(Format(Now.AddMinutes(-21), "HH:mm"))
        ana.saatlerdgv.Rows.Add(Format(Now.AddMinutes(2), "HH:mm"))
        SaveSetting("MyCol", "Datas", "Sis3", "")

        Using d As New Diyalog
            Calistir(ana, "Timer1_Tick", ana, EventArgs.Empty)
            Assert.Empty(d.Mesajlar)
        End Using
        Dim satirlar = ana.ExcelogretmenleriDgv.Rows.Cast(Of DataGridViewRow).Select(Function(r) {CStr(r.Cells(0).Value), CStr(r.Cells(1).Value), CStr(r.Cells(2).Value)}).ToList()
        Assert.NotEmpty(satirlar)
        For Each s In satirlar
            Assert.Equal(If(s(1).StartsWith("5-A "), "E", "H"), s(2))
        Next
        Dim hatirlatilan = satirlar.Where(Function(s) s(2) = "H").ToList()
        Dim numara = Function(ad As String) CStr(Sorgula("SELECT cep_telefonu FROM ogretmenler WHERE adi_soyadi = '" & ad & "'"))
        Dim id = SonMesajId()
        Assert.Equal(hatirlatilan.Select(Function(s) numara(s(0)) & "|ORNEKOKUL|" &
                     ana.OzelKarakterTemizle(ana.TRKarakterTemizle("Degerli Ogretmenimiz " & s(0) & ", 1. Ders " & s(1) & " Sinifina Ait Yoklamayi Henuz Gondermemissiniz."))),
                     Gelenler(id))
        Assert.Equal("Ogretmen Cebine|" & id & "|" & hatirlatilan.Count, SonGecmis())
        Assert.Equal("1", GetSetting("MyCol", "Datas", "Sis4", ""))

        ' While a warning is open the timer waits, so a tick that falls due meanwhile neither stacks a second warning nor
        ' sends the reminders twice; it runs again after. First a reminded teacher with no phone in the program, then a
        ' workbook that is not the teacher timetable (the class one).
        For Each uyari In {"Asagida Adi Gecen Ogretmenleriniz 1. Ders", "Ice Aktarmis Oldugunuz, Ogretmene Gore Carsaf Liste"}
            If uyari.StartsWith("Asagida") Then
                ogretmenler.Sil(numara(hatirlatilan(0)(0)).Substring(7))
            Else
                IO.File.Copy(IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "..", "..", "..", "Veri", "sinif_carsaf_ortaogretim.xlsx"), IO.Path.Combine("Guncel", "guncel.xlsx"), True)
            End If
            SaveSetting("MyCol", "Datas", "Sis3", CStr(Today.AddDays(-1)))
            ana.Timer1.Start()
            Using d As New Diyalog
                Dim acikken As Boolean = True
                d.MesajGelince = Sub() acikken = ana.Timer1.Enabled
                Calistir(ana, "Timer1_Tick", ana, EventArgs.Empty)
                Assert.StartsWith(uyari, d.Mesajlar.Single())
                Assert.False(acikken)
            End Using
            Assert.True(ana.Timer1.Enabled)
            ana.Timer1.Stop()
        Next
    End Sub
End Class
