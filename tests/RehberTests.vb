' The directory (Rehber Islemleri, Form3) and what it opens: manual entry and update of students, teachers and other
' contacts, bulk delete, quick phone update, bulk class change; Form4's lists and Form45's import of an old database.
Imports BeldaZa.smsdataDataSetTableAdapters
Imports Mono.Data.Sqlite

''' <summary>
''' Each test gets its own database from the Klasor field, since xUnit builds a new instance per
''' test. Rows are seeded through the typed adapters, forms are driven inside Diyalog.Acilinca
''' callbacks, and results are read back with Sorgula. The base Dispose clears My.Forms, so every
''' default instance used here is new to the test.
''' </summary>
Public Class RehberTests
    Inherits ProgramTesti

    ''' <summary>
    ''' Returns Form3's default instance shown modeless. Within one test, My.Forms hands back the
    ''' same object on each call, so repeated calls reuse one window.
    ''' </summary>
    Private Function RehberPenceresi() As BeldaZa.Form3
        Dim f = BeldaZa.My.MyProject.Forms.Form3
        f.Show()
        Return f
    End Function

    ' Form3's button opens Form5; the empty name, a short phone and a number already saved are refused, then the student is saved.
    <Fact>
    Public Sub OgrenciManuelKayit()
        ' The class 9-A exists, and it is the class the saved student ends up with in the row
        ' checked at the end.
        Call New SiniflarTableAdapter().Insert("s1", "9-A")
        ' Number 1203 is saved before Form5 opens, so the third click in the callback hits the
        ' duplicate-number refusal.
        Call New OgrencilerTableAdapter().Insert("1203", "Zeynep Sahin", "9-A", Today, "", "", "", Today, "")
        Dim rehber = RehberPenceresi()
        ' Checks that Button15 lies fully inside Form3's client area, so it can be reached without
        ' resizing the window.
        Assert.True(rehber.ClientRectangle.Contains(rehber.Button15.Bounds))
        Using d As New Diyalog
            ' Each click meets one rule in turn. The first has a number but no name, giving
            ' message 0. The second has a name and the five-digit phone 53212, giving message 1.
            ' The third has the full ten-digit phone but number 1203, giving message 2. The fourth
            ' uses the new number 1250 and saves, giving message 3.
            d.Acilinca(Of BeldaZa.Form5)(Sub(f)
                                             f.TextBox1.Text = "1203"
                                             f.Button1.PerformClick()
                                             f.TextBox2.Text = "Ayse Yilmaz"
                                             f.TextBox6.Text = "53212"
                                             f.Button1.PerformClick()
                                             f.TextBox6.Text = "5321234567"
                                             f.Button1.PerformClick()
                                             f.TextBox1.Text = "1250"
                                             f.DateTimePicker1.Value = #3/14/2011#
                                             f.TextBox4.Text = "Ali Yilmaz"
                                             f.TextBox5.Text = "Babasi"
                                             f.Button1.PerformClick()
                                             f.Close()
                                         End Sub)
            ' Form3's Button1 opens Form5, and the callback runs once Form5 appears.
            rehber.Button1.PerformClick()
            ' Exactly four messages, one per click, in the order the checks fire.
            Assert.Equal(4, d.Mesajlar.Count)
            Assert.StartsWith("Ogrencinin Ad ve Soyad Bilgisini Girmemissiniz", d.Mesajlar(0))
            Assert.StartsWith("Velinin Cep Telefonu Numarasini EKSIK Girdiniz", d.Mesajlar(1))
            Assert.StartsWith("Sisteminizde 1203 Numarali Bir Ogrenci Zaten Kayitli", d.Mesajlar(2))
            Assert.Equal("Ayse Yilmaz Adli Ogrenciniz Basariyla Kaydedildi.", d.Mesajlar(3))
        End Using
        ' A letter key is sent to Form5's Rakam_KeyPress handler with no sender, and the test
        ' expects it to be marked handled, so the digit-only fields drop it.
        Dim tus As New KeyPressEventArgs("a"c)
        Calistir(BeldaZa.My.MyProject.Forms.Form5, "Rakam_KeyPress", Nothing, tus)
        Assert.True(tus.Handled)
        ' The saved row is read back by number with the typed adapter, so the column values come
        ' back with their typed values.
        Dim ds As New BeldaZa.smsdataDataSet
        Call New OgrencilerTableAdapter().NumarayaGoreBul(ds.Ogrenciler, "1250")
        ' The column order matches the Insert calls in this file. The row holds number, name,
        ' class, the picker's birth date, an empty student phone, the parent's name, the relation,
        ' today as the parent's date, and the parent's phone.
        Assert.Equal({"1250", "Ayse Yilmaz", "9-A", #3/14/2011#, "", "Ali Yilmaz", "Babasi", Today, "5321234567"}, ds.Ogrenciler.Rows(0).ItemArray)
    End Sub

    ' Form9 loads the chosen student and saves the edits under the same number.
    <Fact>
    Public Sub OgrenciGuncelleme()
        ' Two classes exist so Form9's class combo can move the student from 9-A to 10-B.
        Call New SiniflarTableAdapter().Insert("s1", "9-A")
        Call New SiniflarTableAdapter().Insert("s2", "10-B")
        ' Fixed birth dates are stored here, and the update must not disturb them.
        Call New OgrencilerTableAdapter().Insert("1203", "Zeynep Sahin", "9-A", #5/1/2010#, "", "Ali Sahin", "Babasi", #2/2/1980#, "")
        Using d As New Diyalog
            ' Button1 loads the only student. The name, the class and TextBox6 change, and
            ' TextBox6 lands in veli_cep per the query below. Button2 saves.
            d.Acilinca(Of BeldaZa.Form9)(Sub(f)
                                             f.Button1.PerformClick()
                                             f.TextBox2.Text = "Zeynep Sahin Kaya"
                                             f.ComboBox1.SelectedItem = "10-B"
                                             f.TextBox6.Text = "5334445566"
                                             f.Button2.PerformClick()
                                             f.Close()
                                         End Sub)
            RehberPenceresi().Button5.PerformClick()
            Assert.Equal("Ogrenci Bilgileriniz Basariyla Guncellendi.", d.SonMesaj)
        End Using
        ' One row after the save shows the edit replaced the record instead of adding a second
        ' one. The parent's name Ali Sahin is kept.
        Assert.Equal(1L, Sorgula("SELECT COUNT(*) FROM Ogrenciler"))
        Assert.Equal("Zeynep Sahin Kaya|10-B|Ali Sahin|5334445566", Sorgula("SELECT adi_soyadi || '|' || sinif_adi || '|' || veli_adi_soyadi || '|' || veli_cep FROM Ogrenciler WHERE ogrenci_kodu = '1203'"))
    End Sub

    ' Form10 refuses a user name another teacher has, then saves the teacher under a code made from the time.
    <Fact>
    Public Sub OgretmenManuelKayit()
        Call New branslarTableAdapter().Insert("b1", "Matematik")
        ' The teacher's user name akaya sits in the tc_kimlik_no column, which is where Form10
        ' looks for duplicates.
        Call New ogretmenlerTableAdapter().Insert("t1", "Ahmet Kaya", "Matematik", Today, "", "akaya")
        Using d As New Diyalog
            ' The first click reuses akaya and is refused. The second click has a free user name
            ' and a phone, and saves.
            d.Acilinca(Of BeldaZa.Form10)(Sub(f)
                                              f.TextBox1.Text = "Elif Demir"
                                              f.TextBox2.Text = "akaya"
                                              f.Button1.PerformClick()
                                              f.TextBox2.Text = "edemir"
                                              f.TextBox3.Text = "5051234567"
                                              f.Button1.PerformClick()
                                              f.Close()
                                          End Sub)
            RehberPenceresi().Button3.PerformClick()
            Assert.StartsWith("Sisteminizde akaya Kullanici Adiyla Ayni", d.Mesajlar(0))
            Assert.Equal("Elif Demir Adli Ogretmeniniz Basariyla Kaydedildi.", d.SonMesaj)
        End Using
        ' The branch comes out as Matematik although the test never picks one; it is the only
        ' branch inserted.
        Assert.Equal("Elif Demir|Matematik|5051234567", Sorgula("SELECT adi_soyadi || '|' || bransi || '|' || cep_telefonu FROM ogretmenler WHERE tc_kimlik_no = 'edemir'"))
        ' Only the shape is checked, "20" followed by digits, because the exact code depends on
        ' when the test runs.
        Assert.Matches("^20\d+$", CStr(Sorgula("SELECT ogretmen_kodu FROM ogretmenler WHERE tc_kimlik_no = 'edemir'")))
        ' A birth date is stored even though the test never sets one on Form10.
        Assert.NotNull(Sorgula("SELECT dogum_tarihi FROM ogretmenler WHERE tc_kimlik_no = 'edemir'"))
    End Sub

    ' Form13 opened twice lists each branch once; the teacher is saved with the new branch and phone.
    <Fact>
    Public Sub OgretmenGuncelleme()
        Call New branslarTableAdapter().Insert("b1", "Matematik")
        Call New branslarTableAdapter().Insert("b2", "Fizik")
        ' The fixed birth date lets the last assert show the update keeps it.
        Call New ogretmenlerTableAdapter().Insert("t1", "Ahmet Kaya", "Matematik", #5/6/1975#, "", "akaya")
        Dim rehber = RehberPenceresi()
        Using d As New Diyalog
            ' The first opening only loads and closes the form, so the second opening can show
            ' whether loading twice duplicates the branches.
            d.Acilinca(Of BeldaZa.Form13)(Sub(f) f.Close())
            rehber.Button6.PerformClick()
        End Using
        ' A new Diyalog, as the one before has seen this default instance.
        Using d As New Diyalog
            ' Button1 loads teacher t1; the branch becomes Fizik and the phone is set, then
            ' Button2 saves.
            d.Acilinca(Of BeldaZa.Form13)(Sub(f)
                                              f.Button1.PerformClick()
                                              f.ComboBox1.SelectedItem = "Fizik"
                                              f.TextBox3.Text = "5051234567"
                                              f.Button2.PerformClick()
                                              f.Close()
                                          End Sub)
            rehber.Button6.PerformClick()
            Assert.Equal("Ogretmen Bilgileriniz Basariyla Guncellendi.", d.SonMesaj)
        End Using
        ' Two items after two loads means each of the two branches is listed once.
        Assert.Equal(2, BeldaZa.My.MyProject.Forms.Form13.ComboBox1.Items.Count)
        ' The user name akaya in tc_kimlik_no survives the edit of branch and phone.
        Assert.Equal("Ahmet Kaya|Fizik|5051234567|akaya", Sorgula("SELECT adi_soyadi || '|' || bransi || '|' || cep_telefonu || '|' || tc_kimlik_no FROM ogretmenler WHERE ogretmen_kodu = 't1'"))
        Dim ds As New BeldaZa.smsdataDataSet
        ' The typed adapter is used to read the date back as a Date, rather than its raw text, and
        ' to compare it with the inserted value.
        Call New ogretmenlerTableAdapter().Fill(ds.ogretmenler)
        Assert.Equal(#5/6/1975#, ds.ogretmenler.Rows(0)("dogum_tarihi"))
    End Sub

    ' Form15 refuses an empty name, then saves the contact in the chosen group; Form18 edits it under the same code.
    <Fact>
    Public Sub DigerKisiKaydiVeGuncelleme()
        ' Two groups are added so Form18 can move the contact from Servis to Kantin.
        Call New gruplarTableAdapter().Insert("g1", "Servis")
        Call New gruplarTableAdapter().Insert("g2", "Kantin")
        Dim rehber = RehberPenceresi()
        Using d As New Diyalog
            ' The first click has a group but no name and is refused. The second adds the name and
            ' phone, then saves.
            d.Acilinca(Of BeldaZa.Form15)(Sub(f)
                                              f.ComboBox1.SelectedItem = "Servis"
                                              f.Button1.PerformClick()
                                              f.TextBox1.Text = "Hasan Usta"
                                              f.TextBox3.Text = "5301112233"
                                              f.Button1.PerformClick()
                                              f.Close()
                                          End Sub)
            rehber.Button9.PerformClick()
            ' Exactly these two messages, in this order, so no other check fired.
            Assert.Equal({"Kisinin Ad ve Soyad Bilgisini Girmemissiniz", "Hasan Usta Adli Kisi Basariyla Kaydedildi."}, d.Mesajlar)
            ' The contact's code is made by Form15, so it is read back here and used below to show
            ' Form18 kept the same code.
            Dim kod As String = CStr(Sorgula("SELECT kisi_kodu FROM diger_kisiler WHERE kisi_adi = 'Hasan Usta' AND grubu = 'Servis'"))
            ' Button1 loads the contact, the group is changed to Kantin, and Button2 saves.
            d.Acilinca(Of BeldaZa.Form18)(Sub(f)
                                              f.Button1.PerformClick()
                                              f.ComboBox1.SelectedItem = "Kantin"
                                              f.Button2.PerformClick()
                                              f.Close()
                                          End Sub)
            rehber.Button10.PerformClick()
            Assert.Equal("Kisi Bilgileriniz Basariyla Guncellendi.", d.SonMesaj)
            Assert.Equal("Hasan Usta|5301112233|Kantin", Sorgula("SELECT kisi_adi || '|' || cep_telefonu || '|' || grubu FROM diger_kisiler WHERE kisi_kodu = '" & kod & "'"))
        End Using
        ' Still one contact, so the edit updated the record in place.
        Assert.Equal(1L, Sorgula("SELECT COUNT(*) FROM diger_kisiler"))
    End Sub

    ' Form19 deletes the ticked student (a click on the column header after it ticks nothing) and every teacher; with no
    ' contact ticked it deletes none.
    <Fact>
    Public Sub TopluSilme()
        Call New OgrencilerTableAdapter().Insert("1203", "Zeynep Sahin", "9-A", Today, "", "", "", Today, "")
        Call New OgrencilerTableAdapter().Insert("1511", "Mert Can", "10-B", Today, "", "", "", Today, "")
        Call New ogretmenlerTableAdapter().Insert("t1", "Ahmet Kaya", "Matematik", Today, "", "")
        ' One row in each of the three tables lets each delete step be counted separately.
        Call New diger_kisilerTableAdapter().Insert("k1", "Hasan Usta", Today, "5301112233", "Servis")
        Using d As New Diyalog
            d.Acilinca(Of BeldaZa.Form19)(Sub(f)
                                              Dim ogr = f.OgrencilerDataGridView
                                              ' The student row is found by number in column 1,
                                              ' since the grid order is not fixed by the test.
                                              Dim satir = ogr.Rows.Cast(Of DataGridViewRow).First(Function(r) CStr(r.Cells(1).Value) = "1511")
                                              ogr.CurrentCell = satir.Cells(2)
                                              ' A content click on column 0 of row 1511 ticks it.
                                              Calistir(f, "OgrencilerDataGridView_CellContentClick", ogr, New DataGridViewCellEventArgs(0, satir.Index))
                                              ' Row index -1 is the column header, and this click
                                              ' must leave the tick as it is.
                                              Calistir(f, "OgrencilerDataGridView_CellContentClick", ogr, New DataGridViewCellEventArgs(0, -1))
                                              ' Across these four buttons, one student and one
                                              ' teacher are deleted, and the contact step finds
                                              ' nothing ticked.
                                              f.Button11.PerformClick()
                                              f.Button4.PerformClick()
                                              f.Button7.PerformClick()
                                              f.Button8.PerformClick()
                                              f.Close()
                                          End Sub)
            RehberPenceresi().Button11.PerformClick()
            ' Confirmation prompts contain "Onayliyor" and are dropped, so only the three result
            ' messages are compared, in order.
            Assert.Equal({"1 Adet Ogrenci Basariyla Silindi", "1 Adet Ogretmen Basariyla Silindi", "Listede Silinmek Amaciyla Secilmis Hicbir Kisi Bulunamadi."}, d.Mesajlar.Where(Function(m) Not m.Contains("Onayliyor")))
        End Using
        ' group_concat over the remaining codes gives just 1203, so only the ticked student went.
        Assert.Equal("1203", Sorgula("SELECT group_concat(ogrenci_kodu) FROM Ogrenciler"))
        Assert.Equal(0L, Sorgula("SELECT COUNT(*) FROM ogretmenler"))
        ' The contact stays, since none was ticked.
        Assert.Equal(1L, Sorgula("SELECT COUNT(*) FROM diger_kisiler"))
    End Sub

    ' Form67 lists the students without a parent's number (also one with no parent's name) and saves the numbers typed
    ' into the list.
    <Fact>
    Public Sub HizliTelefonGuncelleme()
        ' Zeynep has no parent's phone and is listed. Mert has one and is not.
        Call New OgrencilerTableAdapter().Insert("1203", "Zeynep Sahin", "9-A", Today, "", "Ali Sahin", "Babasi", Today, "")
        Call New OgrencilerTableAdapter().Insert("1511", "Mert Can", "10-B", Today, "", "Ayse Can", "Annesi", Today, "5334445566")
        Using d As New Diyalog
            d.Acilinca(Of BeldaZa.Form67)(Sub(f)
                                              ' Button2 fills the list. Cell 5 is the parent's
                                              ' phone and cell 4 the student's phone, as the query
                                              ' at 700 confirms.
                                              f.Button2.PerformClick()
                                              f.DataGridView1.Rows(0).Cells(5).Value = "5321112233"
                                              f.DataGridView1.Rows(0).Cells(4).Value = "5309998877"
                                              f.Button1.PerformClick()
                                              f.Close()
                                          End Sub)
            RehberPenceresi().Button16.PerformClick()
            Assert.Equal("Girdiginiz Bilgiler Basariyla Guncellendi.", d.SonMesaj)
        End Using
        ' After the save, the grid holds only Zeynep Sahin; student 1511 never appears.
        Assert.Equal({"Zeynep Sahin"}, BeldaZa.My.MyProject.Forms.Form67.DataGridView1.Rows.Cast(Of DataGridViewRow).Select(Function(r) CStr(r.Cells(0).Value)))
        Assert.Equal("5321112233|5309998877|Ali Sahin", Sorgula("SELECT veli_cep || '|' || ogrenci_cep || '|' || veli_adi_soyadi FROM Ogrenciler WHERE ogrenci_kodu = '1203'"))
        ' The student who already had a number keeps it.
        Assert.Equal("5334445566", Sorgula("SELECT veli_cep FROM Ogrenciler WHERE ogrenci_kodu = '1511'"))
        ' A student with no parent's name or relation (Nothing) and no parent's phone is added
        ' after Form67 has closed.
        Call New OgrencilerTableAdapter().Insert("1620", "Ece Ak", "11-C", Today, "", Nothing, Nothing, Today, "")
        Dim f67 = BeldaZa.My.MyProject.Forms.Form67
        ' The handler is called directly on the closed form to relist. Zeynep now has a number, so
        ' only Ece Ak shows.
        Calistir(f67, "Button2_Click", f67.Button2, EventArgs.Empty)
        Assert.Equal({"Ece Ak"}, f67.DataGridView1.Rows.Cast(Of DataGridViewRow).Select(Function(r) CStr(r.Cells(0).Value)))
    End Sub

    ' Form68 moves the ticked students to the chosen class.
    <Fact>
    Public Sub TopluSinifGuncelleme()
        Call New SiniflarTableAdapter().Insert("s1", "9-A")
        Call New SiniflarTableAdapter().Insert("s2", "10-A")
        ' Both students start in 9-A, and only 1511 is ticked.
        Call New OgrencilerTableAdapter().Insert("1203", "Zeynep Sahin", "9-A", Today, "", "", "", Today, "")
        Call New OgrencilerTableAdapter().Insert("1511", "Mert Can", "9-A", Today, "", "", "", Today, "")
        Using d As New Diyalog
            d.Acilinca(Of BeldaZa.Form68)(Sub(f)
                                              ' Form68's grid keeps the student number in column
                                              ' 3.
                                              Dim satir = f.ogr.Rows.Cast(Of DataGridViewRow).First(Function(r) CStr(r.Cells(3).Value) = "1511")
                                              f.ogr.CurrentCell = satir.Cells(1)
                                              ' A content click on column 0 ticks the row.
                                              Calistir(f, "ogr_CellContentClick", f.ogr, New DataGridViewCellEventArgs(0, satir.Index))
                                              f.ComboBox1.SelectedItem = "10-A"
                                              f.Button2.PerformClick()
                                              f.Close()
                                          End Sub)
            RehberPenceresi().Button17.PerformClick()
            Assert.StartsWith("SEÇİLEN ÖĞRENCİLERİN SINIFLARI 10-A OLACAK ŞEKİLDE BAŞARIYLA", d.SonMesaj)
        End Using
        Assert.Equal("10-A", Sorgula("SELECT sinif_adi FROM Ogrenciler WHERE ogrenci_kodu = '1511'"))
        ' The unticked student stays in 9-A.
        Assert.Equal("9-A", Sorgula("SELECT sinif_adi FROM Ogrenciler WHERE ogrenci_kodu = '1203'"))
    End Sub

    ' Form4 adds a class, branch and group (refusing a name already there), deletes a class, and a group with its contacts.
    <Fact>
    Public Sub SinifBransGrupEkleSil()
        ' The contact belongs to Servis, so deleting that group must also remove the contact.
        Call New diger_kisilerTableAdapter().Insert("k1", "Hasan Usta", Today, "5301112233", "Servis")
        Dim f = BeldaZa.My.MyProject.Forms.Form4
        f.Show()
        Using d As New Diyalog
            ' The duplicate 9-A is refused. The other adds pass, including Servis, because the
            ' group table was empty and only the contact named it.
            f.TextBox1.Text = "9-A" : f.Button2.PerformClick()
            f.TextBox1.Text = "9-A" : f.Button2.PerformClick()
            f.TextBox1.Text = "10-A" : f.Button2.PerformClick()
            f.TextBox2.Text = "Fizik" : f.Button3.PerformClick()
            f.TextBox3.Text = "Servis" : f.Button5.PerformClick()
            Assert.Equal({"9-A Adli Sinifi Daha Once Kaydetmissiniz. Lutfen Farkli Bir Sinif Adi Girin"}, d.Mesajlar)

            ' The 9-A row is found by its name in column 1 and made current; Button1 deletes it,
            ' leaving 10-A.
            f.SiniflarDataGridView.CurrentCell = f.SiniflarDataGridView.Rows.Cast(Of DataGridViewRow).First(Function(r) CStr(r.Cells(1).Value) = "9-A").Cells(1)
            f.Button1.PerformClick()
            ' Row 0 is Servis, the only group, and Button6 deletes it together with its contacts.
            f.GruplarDataGridView.CurrentCell = f.GruplarDataGridView.Rows(0).Cells(1)
            f.Button6.PerformClick()
        End Using
        Assert.Equal("10-A", Sorgula("SELECT group_concat(sinif_adi) FROM Siniflar"))
        Assert.Equal("Fizik", Sorgula("SELECT brans_adi FROM branslar"))
        Assert.Equal(0L, Sorgula("SELECT COUNT(*) FROM gruplar"))
        Assert.Equal(0L, Sorgula("SELECT COUNT(*) FROM diger_kisiler"))
    End Sub

    ' Form45 reads an old version's smsdata.mdb (here a SQLite file of the same tables) and replaces the data with it.
    <Fact>
    Public Sub EskiVersiyondanAktarma()
        ' The old database is built in Klasor\Yedek from the same schema file as the current one.
        Dim eski As String = IO.Path.Combine(Klasor, "Yedek", "smsdata.mdb")
        IO.Directory.CreateDirectory(IO.Path.GetDirectoryName(eski))
        Using baglanti As New SqliteConnection("Data Source=" & eski)
            baglanti.Open()
            Using komut As New SqliteCommand(IO.File.ReadAllText(IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "smsdata.sql")), baglanti)
                komut.ExecuteNonQuery()
            End Using
        End Using
        Dim eskiBaglanti As String = "Data Source=" & eski
        ' Each adapter is pointed at the old file through its Connection property, so the rows go
        ' there and not into smsdata.MDB.
        Call New OgrencilerTableAdapter With {.Connection = New SqliteConnection(eskiBaglanti)}.Insert("7", "Eski Ogrenci", "8-C", #1/2/2012#, "5301234567", "Eski Veli", "Annesi", #3/4/1985#, "5327654321")
        ' An old record may have no birth dates: it is copied with them empty.
        Call New OgrencilerTableAdapter With {.Connection = New SqliteConnection(eskiBaglanti)}.Insert("8", "Tarihsiz Ogrenci", "8-C", DBNull.Value, "", "Tarihsiz Veli", "Babasi", DBNull.Value, "5320001122")
        Call New ogretmenlerTableAdapter With {.Connection = New SqliteConnection(eskiBaglanti)}.Insert("t9", "Eski Ogretmen", "Tarih", #5/6/1975#, "5051112233", "")
        Call New diger_kisilerTableAdapter With {.Connection = New SqliteConnection(eskiBaglanti)}.Insert("k9", "Eski Kisi", #7/8/1990#, "5061112233", "Veliler")
        Call New SiniflarTableAdapter With {.Connection = New SqliteConnection(eskiBaglanti)}.Insert("s9", "8-C")
        Call New gonderim_gecmisiTableAdapter With {.Connection = New SqliteConnection(eskiBaglanti)}.Insert("g9", #9/1/2020#, "10:15", "8-C", "123", 25)
        ' A student in the current database must be gone after the import, because the data is
        ' replaced, not merged.
        Call New OgrencilerTableAdapter().Insert("1", "Yeni Ogrenci", "9-A", Today, "", "", "", Today, "")

        ' Opened as the main window opens it (Label23, ShowDialog): the import must end the dialog.
        SaveSetting("MyCol", "Datas", "Sis2", "H")
        Dim ana = BeldaZa.My.MyProject.Forms.Form1
        ana.Show()
        Using d As New Diyalog
            d.Acilinca(Of BeldaZa.Form45)(Sub(f)
                                              f.VeriyoluTextBox.Text = eski
                                              f.Button9.PerformClick()
                                              f.Button1.PerformClick()
                                          End Sub)
            ' The handler is called with no sender. The callback sets the old file's path, then
            ' presses Button9 and Button1.
            Calistir(ana, "Label23_Click", Nothing, EventArgs.Empty)
            Assert.Equal("Eski Veritabaninizdaki Veriler, Basariyla Alindi.!", d.SonMesaj)
        End Using
        ' Only the two old students remain, 7 then 8, with their parents' phones.
        Assert.Equal("7|Eski Ogrenci|8-C|5327654321,8|Tarihsiz Ogrenci|8-C|5320001122", Sorgula("SELECT group_concat(ogrenci_kodu || '|' || adi_soyadi || '|' || sinif_adi || '|' || veli_cep) FROM Ogrenciler"))
        ' Exactly one student has both dates null, and that is the undated record.
        Assert.Equal(1L, Sorgula("SELECT COUNT(*) FROM Ogrenciler WHERE dogum_tarihi IS NULL AND veli_dogum_tarihi IS NULL"))
        Dim ds As New BeldaZa.smsdataDataSet
        ' The typed adapter reads the dated record's two dates back as Dates equal to the inserted
        ' ones.
        Call New OgrencilerTableAdapter().Fill(ds.Ogrenciler)
        Assert.Equal(#1/2/2012#, ds.Ogrenciler.Rows(0)("dogum_tarihi"))
        Assert.Equal(#3/4/1985#, ds.Ogrenciler.Rows(0)("veli_dogum_tarihi"))
        Assert.Equal("Eski Ogretmen|Tarih", Sorgula("SELECT adi_soyadi || '|' || bransi FROM ogretmenler"))
        Assert.Equal("Eski Kisi|Veliler", Sorgula("SELECT kisi_adi || '|' || grubu FROM diger_kisiler"))
        Assert.Equal("8-C", Sorgula("SELECT sinif_adi FROM Siniflar"))
        ' The send history is copied with its count of 25.
        Assert.Equal(25L, Sorgula("SELECT kisi_sayisi FROM gonderim_gecmisi"))
        ' After the import, the user table holds ilk_giris.
        Assert.Equal("ilk_giris", Sorgula("SELECT kullanici_adi FROM kullanici_bilgileri"))
    End Sub
End Class
