' The SMS sections' sends, each through its forms' own handlers to the stand-in gateway: what arrived there
' (placeholders filled, Turkish letters as the SMS type says) and the send-history row.
Imports BeldaZa.smsdataDataSetTableAdapters

''' <summary>
''' Each test first calls SmsHesabi so the account and sender names the forms read are reset. It
''' then drives the forms and reads back the messages the gateway recorded (Gelenler) and the newest
''' send-history row (SonGecmis), both keyed by SonMesajId.
''' </summary>
Public Class SmsGonderimTests
    Inherits ProgramTesti

    ' Form21 (classes) -> Form22: parents of the ticked class, TURKCE SMS, the text from a template (Form23), previewed
    ' (Form24) and sent.
    <Fact>
    Public Sub VelilereSinifSms()
        SmsHesabi()
        ' The doubled quote is SQL escaping, so the stored template holds one apostrophe
        ' ("17:00'de"), as the expected lines show. In those lines [AdSoyadV] becomes the parent's
        ' name and [AdSoyadO] the student's, and the ampersand passes through unchanged.
        Sorgula("INSERT INTO sablonlar VALUES ('s1', 'Gezi', 'Sayın [AdSoyadV], öğrenciniz [AdSoyadO] yarın gezide & dönüş 17:00''de.')")
        Dim ogr As New OgrencilerTableAdapter
        ' The arguments are code, name, class, birth date, student phone, parent name, relation,
        ' parent birth date and parent phone; only the last phone is used for parent messages.
        ogr.Insert("1203", "Zeynep Şahin", "9-A", Today, "5301112233", "Ali Şahin", "Babasi", Today, "5321112233")
        ogr.Insert("1204", "Mert Çelik", "9-A", Today, "5301112234", "Ayşe Çelik", "Annesi", Today, "5321112234")
        ' The 10-B student is the one the expected lists leave out, so the send covers only the
        ' ticked class.
        ogr.Insert("1511", "Can Ak", "10-B", Today, "5301112235", "Veli Ak", "Babasi", Today, "5321112235")
        ' A parent phone typed with its leading zero.
        ogr.Insert("1205", "Ece Kaya", "9-A", Today, "", "Can Kaya", "Babasi", Today, "05321112236")
        ' Starting empty means the assert comparing against it fails with a visible mismatch if
        ' the preview form never opens.
        Dim onizleme As String() = {}
        ' Acilinca handlers are registered before the click that opens each dialog, because the
        ' dialogs open modally inside PerformClick and are handled as they appear; Form23 and
        ' Form24 open from within Form22's handler.
        Using d As New Diyalog
            ' With one template saved, Button4 here puts that template's text into every message.
            d.Acilinca(Of BeldaZa.Form23)(Sub(s) s.Button4.PerformClick())
            d.Acilinca(Of BeldaZa.Form24)(Sub(o)
                                              ' Column 0 and column 1 of each real row are joined
                                              ' as "number|text", the same shape Gelenler gives
                                              ' once the sender is removed.
                                              onizleme = o.DataGridView1.Rows.Cast(Of DataGridViewRow).Where(Function(r) Not r.IsNewRow).Select(Function(r) CStr(r.Cells(0).Value & "|" & r.Cells(1).Value)).ToArray()
                                              o.Close()
                                          End Sub)
            d.Acilinca(Of BeldaZa.Form22)(Sub(f)
                                              ' Index 1 is TURKCE, so the expected texts keep
                                              ' their Turkish letters.
                                              f.SMSTuru.SelectedIndex = 1
                                              ' The order matters: Button3 loads the template,
                                              ' Button4 previews the filled texts, and Button5
                                              ' sends.
                                              f.Button3.PerformClick()
                                              f.Button4.PerformClick()
                                              f.Button5.PerformClick()
                                              ' Closing returns control from the modal Form22, so
                                              ' Form21's Button7 click can finish.
                                              f.Close()
                                          End Sub)
            Dim f21 = BeldaZa.My.MyProject.Forms.Form21
            ' Label2 selects Form21's mode: "1" leads to Form22, while "2" (DevamsizlikMektubuSms)
            ' leads to Form44.
            f21.Label2.Text = "1"
            f21.Show()
            ' The current cell and the event args both point at row 1, column 1, as a real click
            ' on the tick cell leaves them; the handler is invoked through Calistir.
            f21.DataGridView3.CurrentCell = f21.DataGridView3.Rows(1).Cells(1)
            Calistir(f21, "DataGridView3_CellContentClick", f21.DataGridView3, New DataGridViewCellEventArgs(1, 1))
            f21.Button7.PerformClick()
            Assert.StartsWith("BASARILI : MESAJ(LAR)INIZ BASARIYLA GONDERILDI!", d.SonMesaj)
        End Using
        ' The parent phone saved with a leading zero is sent exactly as typed, as "05321112236".
        Dim beklenen = {"5321112233|Sayın Ali Şahin, öğrenciniz Zeynep Şahin yarın gezide & dönüş 17:00'de.",
                        "5321112234|Sayın Ayşe Çelik, öğrenciniz Mert Çelik yarın gezide & dönüş 17:00'de.",
                        "05321112236|Sayın Can Kaya, öğrenciniz Ece Kaya yarın gezide & dönüş 17:00'de."}
        Assert.Equal(beklenen, onizleme)
        ' Gelenler returns "number|sender|text"; removing the default first sender name makes it
        ' comparable to the preview.
        Assert.Equal(beklenen, Gelenler(SonMesajId()).Select(Function(m) m.Replace("|ORNEKOKUL|", "|")))
        ' The history row is "group|message id|count", and the count of 3 matches the three
        ' parents of the class.
        Assert.Equal("Velinin Cebine|" & SonMesajId() & "|3", SonGecmis())
    End Sub

    ' Form25 (branches) -> Form26: teachers of the ticked branch, NORMAL SMS (Turkish letters sent as plain ones).
    <Fact>
    Public Sub OgretmenlereBransSms()
        SmsHesabi()
        Dim ogt As New ogretmenlerTableAdapter
        ' The arguments are code, name, branch, birth date, phone, and an 11-character value that
        ' TC_Say counts in VeriKatmaniTests.
        ogt.Insert("t1", "Gül Işık", "Matematik", Today, "5051112233", "11111111111")
        ogt.Insert("t2", "Hakan Öz", "Türkçe", Today, "5051112234", "22222222222")
        Using d As New Diyalog
            ' SMSTuru is left as the form starts; the expected text, with its letters flattened,
            ' shows that start is NORMAL.
            d.Acilinca(Of BeldaZa.Form26)(Sub(f)
                                              ' Under NORMAL, "Sayın Gül Işık, öğretmenler"
                                              ' arrives as "Sayin Gul Isik, ogretmenler", while
                                              ' the apostrophe, the ampersand and the backslash
                                              ' reach the gateway untouched.
                                              f.TextBox1.Text = "Sayın [AdSoyad], öğretmenler kurulu yarın saat 15:00'te & 2\B salonunda."
                                              f.Button5.PerformClick()
                                              f.Close()
                                          End Sub)
            Dim f25 = BeldaZa.My.MyProject.Forms.Form25
            f25.Show()
            ' Only the first teacher's phone reaches the gateway, so row 0 of the branch list is
            ' the branch holding only that teacher.
            f25.DataGridView3.CurrentCell = f25.DataGridView3.Rows(0).Cells(1)
            Calistir(f25, "DataGridView3_CellContentClick", f25.DataGridView3, New DataGridViewCellEventArgs(1, 0))
            f25.Button7.PerformClick()
            Assert.StartsWith("BASARILI : MESAJ(LAR)INIZ BASARIYLA GONDERILDI!", d.SonMesaj)
        End Using
        Assert.Equal({"5051112233|ORNEKOKUL|Sayin Gul Isik, ogretmenler kurulu yarin saat 15:00'te & 2\B salonunda."}, Gelenler(SonMesajId()))
        Assert.Equal("Ogretmen Cebine|" & SonMesajId() & "|1", SonGecmis())
    End Sub

    ' Form27 (groups) -> Form28: contacts of the ticked group, TURKCE SMS, the second sender name chosen.
    <Fact>
    Public Sub DigerKisilereGrupSms()
        SmsHesabi()
        Dim dk As New diger_kisilerTableAdapter
        dk.Insert("k1", "Hüseyin Usta", Today, "5301112233", "Servis")
        dk.Insert("k2", "Şule Hanım", Today, "5301112234", "Kantin")
        Using d As New Diyalog
            d.Acilinca(Of BeldaZa.Form28)(Sub(f)
                                              ' Index 1 is the second name SmsHesabi saved
                                              ' ("ORNEKOKUL,OKULIDARE"), so the message arrives
                                              ' from OKULIDARE.
                                              f.Gonderen_adlariComboBox.SelectedIndex = 1
                                              f.SMSTuru.SelectedIndex = 1
                                              f.TextBox1.Text = "Sayın [AdSoyad], yarınki servis saati 07:30'dur."
                                              f.Button5.PerformClick()
                                              f.Close()
                                          End Sub)
            Dim f27 = BeldaZa.My.MyProject.Forms.Form27
            f27.Show()
            ' Only the first contact receives the message, so row 1 of the group list is the group
            ' holding that contact alone.
            f27.DataGridView3.CurrentCell = f27.DataGridView3.Rows(1).Cells(1)
            Calistir(f27, "DataGridView3_CellContentClick", f27.DataGridView3, New DataGridViewCellEventArgs(1, 1))
            f27.Button7.PerformClick()
            Assert.StartsWith("BASARILI : MESAJ(LAR)INIZ BASARIYLA GONDERILDI!", d.SonMesaj)
        End Using
        Assert.Equal({"5301112233|OKULIDARE|Sayın Hüseyin Usta, yarınki servis saati 07:30'dur."}, Gelenler(SonMesajId()))
        Assert.Equal("Diger Kisiler Cebine|" & SonMesajId() & "|1", SonGecmis())
    End Sub

    ' Form29 (birthdays of the chosen day): the four lists and their four sends.
    <Fact>
    Public Sub DogumGunuSmsleri()
        SmsHesabi()
        Dim ogr As New OgrencilerTableAdapter
        ' The student's own birthday is today and the parent's was three days ago, so only the
        ' student list gets this row.
        ogr.Insert("1203", "Zeynep Şahin", "9-A", Today, "5301112233", "Ali Şahin", "Babasi", Today.AddDays(-3), "5321112233")
        ' Here the reverse holds: the parent's birth date falls 40 years before today and the
        ' student's is two days ahead. The day and month decide, not the year.
        ogr.Insert("1204", "Mert Çelik", "9-A", Today.AddDays(2), "5301112234", "Ayşe Çelik", "Annesi", Today.AddYears(-40), "5321112234")
        Call New ogretmenlerTableAdapter().Insert("t1", "Gül Işık", "Matematik", Today.AddYears(-30), "5051112233", "11111111111")
        Call New diger_kisilerTableAdapter().Insert("k1", "Hüseyin Usta", Today.AddYears(-50), "5301112239", "Servis")
        Dim f = BeldaZa.My.MyProject.Forms.Form29
        f.Show()
        ' Each of the four counts (students, parents, teachers, other contacts) is 1, one match
        ' per list.
        Assert.Equal({"1", "1", "1", "1"}, {f.Label19.Text, f.Label21.Text, f.Label23.Text, f.Label25.Text})
        Assert.Equal(System.Drawing.Color.FromArgb(28, 113, 170), f.DataGridView1.Rows(0).Cells(0).Style.BackColor)
        f.SMSTuru.SelectedIndex = 1
        f.RadioButton2.Checked = True
        ' TextBox1 to TextBox4 are the texts for the student, parent, teacher and contact lists,
        ' in the same order as beklenen and dugmeler.
        f.TextBox1.Text = "Sevgili [AdSoyad], doğum günün kutlu olsun!"
        f.TextBox2.Text = "Sayın [AdSoyad], doğum gününüzü kutlarız."
        f.TextBox3.Text = "Değerli öğretmenimiz [AdSoyad], iyi ki doğdunuz."
        f.TextBox4.Text = "Sayın [AdSoyad], doğum gününüz kutlu olsun."
        Dim beklenen = {"5301112233|ORNEKOKUL|Sevgili Zeynep Şahin, doğum günün kutlu olsun!|Ogrencinin Cebine",
                        "5321112234|ORNEKOKUL|Sayın Ayşe Çelik, doğum gününüzü kutlarız.|Velinin Cebine",
                        "5051112233|ORNEKOKUL|Değerli öğretmenimiz Gül Işık, iyi ki doğdunuz.|Ogretmenin Cebine",
                        "5301112239|ORNEKOKUL|Sayın Hüseyin Usta, doğum gününüz kutlu olsun.|Diger Kisiler Cebine"}
        ' Each button is paired by index with its expected line, so each click is checked before
        ' the next send.
        Dim dugmeler = {f.Button12, f.Button14, f.Button18, f.Button22}
        Using d As New Diyalog
            For i = 0 To 3
                dugmeler(i).PerformClick()
                Assert.StartsWith("BASARILI : MESAJ(LAR)INIZ BASARIYLA GONDERILDI!", d.SonMesaj)
                ' The first gateway message is joined to the group field (field 0) of the newest
                ' history row.
                Assert.Equal(beklenen(i), Gelenler(SonMesajId())(0) & "|" & SonGecmis().Split("|"c)(0))
                ' Each send reaches exactly one number.
                Assert.Equal(1, Gelenler(SonMesajId()).Length)
            Next
        End Using
    End Sub

    ' Behind LisansKontrol: Form21 mode "2" -> Form44, absence letters to the ticked students' parents (NORMAL SMS),
    ' the account and sender name checked on the SOAP service first; then the same letters to the students' own phones.
    <Fact>
    Public Sub DevamsizlikMektubuSms()
        SmsHesabi()
        Dim ogr As New OgrencilerTableAdapter
        ogr.Insert("1203", "Zeynep Şahin", "9-A", Today, "5301112233", "Ali Şahin", "Babasi", Today, "5321112233")
        ogr.Insert("1204", "Mert Çelik", "9-A", Today, "5301112234", "Ayşe Çelik", "Annesi", Today, "5321112234")
        ' Both values are captured inside the handler, because the second send replaces the newest
        ' history row and its id.
        Dim veliyeId As String = Nothing, veliyeGecmis As String = Nothing
        Using d As New Diyalog
            d.Acilinca(Of BeldaZa.Form44)(Sub(f)
                                              ' The letter text ends with column 7 of the row, so
                                              ' this note arrives at the end of the message,
                                              ' flattened to "Devamsiz gunler".
                                              f.DataGridView1.Rows(0).Cells(7).Value = "Devamsız günler: 11.03, 12.03"
                                              f.DataGridView1.CurrentCell = f.DataGridView1.Rows(1).Cells(1)
                                              ' Clicking row 1's tick cell leaves only the first
                                              ' student's letter to be sent, as the single gateway
                                              ' message confirms.
                                              Calistir(f, "DataGridView1_CellContentClick", f.DataGridView1, New DataGridViewCellEventArgs(1, 1))
                                              f.Button5.PerformClick()
                                              veliyeId = SonMesajId()
                                              veliyeGecmis = SonGecmis()
                                              ' RadioButton2 moves the next send to the students'
                                              ' own phones, which the history row records as
                                              ' "Ogrencinin Cebine".
                                              f.RadioButton2.Checked = True
                                              f.Button5.PerformClick()
                                              f.Close()
                                          End Sub)
            Dim f21 = BeldaZa.My.MyProject.Forms.Form21
            f21.Label2.Text = "2"
            f21.Show()
            f21.Button2.PerformClick()
            f21.Button7.PerformClick()
            ' SonMesaj holds only the last message box, so both sends are counted over all of the
            ' messages.
            Assert.Equal(2, d.Mesajlar.Where(Function(m) m.StartsWith("BASARILI : MESAJ(LAR)INIZ BASARIYLA GONDERILDI!")).Count())
        End Using
        Dim gelen = Gelenler(veliyeId)
        Assert.Equal(1, gelen.Length)
        Assert.StartsWith("5321112233|ORNEKOKUL|Sayin Ali Sahin Velisi oldugunuz okulumuzun 9-A ogrencilerinden 1203 numarali Zeynep Sahin asagida", gelen(0))
        Assert.EndsWith("rica ederim. Devamsiz gunler: 11.03, 12.03", gelen(0))
        Assert.Equal("Velinin Cebine|" & veliyeId & "|1", veliyeGecmis)
        ' Substring(10) drops the 10-digit parent number, so the student's phone is checked to
        ' receive the identical "|sender|text".
        Assert.Equal({"5301112233" & gelen(0).Substring(10)}, Gelenler(SonMesajId()))
        Assert.Equal("Ogrencinin Cebine|" & SonMesajId() & "|1", SonGecmis())
    End Sub

    ' An e-Okul absence report (tests/Veri) read into the form, the rows with a parent phone ticked (Button7), the
    ' texts made for a total between the limits (Button3) and sent (Button5).
    Private Shared Function DevamsizlikSms(ByVal f As Form, ByVal rapor As String, ByVal turu As Integer, ByVal alt As Decimal, ByVal ust As Decimal) As String
        f.Show()
        ' Controls are found by name with a recursive search, so one helper serves both Form37 and
        ' Form42; a name that is absent throws on (0).
        Dim bul = Function(ad As String) f.Controls.Find(ad, True)(0)
        ' The report path goes three parent directories up from the base directory into Veri.
        CType(bul("TextBox1"), TextBox).Text = IO.Path.GetFullPath(IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "..", "..", "..", "Veri", rapor))
        CType(bul("SMSTuru"), ComboBox).SelectedIndex = turu
        Using d As New Diyalog
            CType(bul("Button2"), Button).PerformClick()
            CType(bul("Button7"), Button).PerformClick()
            ' NumericUpDown6 takes the lower limit and NumericUpDown5 the upper one; both are set
            ' before Button3, which builds the texts.
            CType(bul("NumericUpDown6"), NumericUpDown).Value = alt
            CType(bul("NumericUpDown5"), NumericUpDown).Value = ust
            CType(bul("Button3"), Button).PerformClick()
            CType(bul("Button5"), Button).PerformClick()
            Return d.SonMesaj
        End Using
    End Function

    ' Form37: high-school report (three-row blocks), TURKCE SMS; 102's total (2) is below the limits, 104 has no phone.
    <Fact>
    Public Sub LiseDevamsizlikSms()
        SmsHesabi()
        Dim ogr As New OgrencilerTableAdapter
        For Each no In {"101", "102", "103"}
            ' The parent phones are "5321000" plus the number, for example 5321000101; the student
            ' phones are empty.
            ogr.Insert(no, "Ogrenci " & no, "9-A", Today, "", "Veli " & no, "Babasi", Today, "5321000" & no)
        Next
        ' With no parent phone this row is not ticked by Button7, so no letter goes out for it.
        ogr.Insert("104", "Zeynep ÇELİK", "9-A", Today, "", "Veli 104", "Annesi", Today, "")
        ' Index 1 is TURKCE, and the limits are 4 to 12. Totals 4.5 and 11.5 fall inside, while 2
        ' falls below and is dropped.
        Assert.StartsWith("BASARILI : MESAJ(LAR)INIZ BASARIYLA GONDERILDI!", DevamsizlikSms(BeldaZa.My.MyProject.Forms.Form37, "eokul_lise_devamsizlik.xls", 1, 4, 12))
        ' The names come from the report, not from the local "Ogrenci 101" rows; the local rows
        ' supply only the phone, matched by number.
        Assert.Equal({"5321000101|ORNEKOKUL|Değerli velimiz, Öğrencimiz Ali YILMAZ için devamsızlık bilgisi, ÖZÜRSÜZ:3.5 gün ÖZÜRLÜ:1 gün TOPLAM:4.5 gündür. Bilginize sunarız.",
                      "5321000103|ORNEKOKUL|Değerli velimiz, Öğrencimiz Mert DEMİR için devamsızlık bilgisi, ÖZÜRSÜZ:7.5 gün ÖZÜRLÜ:4 gün TOPLAM:11.5 gündür. Bilginize sunarız."}, Gelenler(SonMesajId()))
        Assert.Equal("Velinin Cebine|" & SonMesajId() & "|2", SonGecmis())
    End Sub

    ' Form42: middle-school report (a row per student), NORMAL SMS.
    <Fact>
    Public Sub OrtaokulDevamsizlikSms()
        SmsHesabi()
        Dim ogr As New OgrencilerTableAdapter
        For Each no In {"501", "602", "603"}
            ogr.Insert(no, "Ogrenci " & no, "6-A", Today, "", "Veli " & no, "Annesi", Today, "5321000" & no)
        Next
        ' Index 0 is NORMAL, and the limits are 3 to 10. Totals of exactly 3 and exactly 10 are
        ' both sent, so each limit is inclusive.
        Assert.StartsWith("BASARILI : MESAJ(LAR)INIZ BASARIYLA GONDERILDI!", DevamsizlikSms(BeldaZa.My.MyProject.Forms.Form42, "eokul_ortaokul_devamsizlik.xls", 0, 3, 10))
        ' Under NORMAL the report's Turkish letters arrive flattened, as in "KOC" and "OZURSUZ".
        Assert.Equal({"5321000501|ORNEKOKUL|Degerli velimiz, Ogrencimiz Can KOC icin devamsizlik bilgisi, OZURSUZ:1 gun OZURLU:2 gun TOPLAM:3 gundur. Bilginize sunariz.",
                      "5321000602|ORNEKOKUL|Degerli velimiz, Ogrencimiz Naz ERDOGAN icin devamsizlik bilgisi, OZURSUZ:7 gun OZURLU:3 gun TOPLAM:10 gundur. Bilginize sunariz."}, Gelenler(SonMesajId()))
        Assert.Equal("Velinin Cebine|" & SonMesajId() & "|2", SonGecmis())
    End Sub
End Class
