''' <summary>
''' Moves data from an older database the user picks into the program's own smsdata.MDB, in three
''' user steps. Button3 fills the path box, Button9 fills the EskiVTDataSet tables and lists the
''' students in DataGridView1, and Button1 writes every table's rows into the new database. The
''' grids bound to each table sit at x positions past the form's 601-pixel client width, so they are
''' off screen but still hold every filled row. Button1 reads its values from those grid cells by
''' column index, so it depends on Button9 having run first in the same form instance. The
''' ExcelBekle label is the shared busy indicator, shown before each long step and hidden after it.
''' </summary>
Public Class Form45

    ''' <summary>
    ''' Lets the user pick the old .mdb file; the only result is the text in VeriyoluTextBox, which
    ''' Button9 validates later.
    ''' </summary>
    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        ' Personal maps to the user's Documents folder, so the dialog opens there.
        OpenFD2.InitialDirectory = Environment.GetFolderPath(Environment.SpecialFolder.Personal)
        OpenFD2.Title = "Eski Versiyon Veritabani (smsdata.mdb) Dosyanizi Seciniz"
        OpenFD2.RestoreDirectory = True
        OpenFD2.Filter = "Dosya Formati (*.mdb)|*.mdb"
        Dim result As DialogResult = OpenFD2.ShowDialog
        If result = Windows.Forms.DialogResult.OK Then
            ' This reads the dialog's CheckFileExists and CheckPathExists settings, which keep
            ' their default True because the designer leaves them unset, so any OK result copies
            ' the chosen name into the box.
            If OpenFD2.CheckFileExists And OpenFD2.CheckPathExists Then
                VeriyoluTextBox.Text = OpenFD2.FileName
            End If
        Else
            ' On Cancel the previous path text is left as it was.
            Exit Sub
        End If
    End Sub

    Private Sub Form45_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' DataGridView1 has no data source; its rows are added by hand in Button9, so this starts
        ' the list empty.
        DataGridView1.Rows.Clear()
        ExcelBekle.Visible = False
    End Sub

    ''' <summary>
    ''' Reads every table of the chosen old database into EskiVTDataSet and builds the visible
    ''' student list from the hidden student grid.
    ''' </summary>
    Private Sub Button9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button9.Click
        ' Trim makes a path of only spaces count as empty.
        If Len(Trim(VeriyoluTextBox.Text)) = 0 Then
            MsgBox("          Eski veritabaninizin Yolunu Secmemissiniz. lutfen Once (Gozat) Butonuna Tiklayarak Eski Versiyonunuza Ait Veritabanini Seciniz.", , "UYARI")
            Exit Sub
        End If
        Dim kontrol_edilecek As String
        ' smsdata.mdb is 11 characters long, so this takes the file-name tail; for
        ' "D:\Yedek\smsdata.mdb" it yields "smsdata.mdb".
        kontrol_edilecek = Microsoft.VisualBasic.Right(Me.VeriyoluTextBox.Text, 11)
        ' The comparison is exact, so only these two casings pass; "SmsData.mdb" is rejected,
        ' while any path ending in one of them, such as "xsmsdata.mdb", is accepted.
        If kontrol_edilecek <> "smsdata.MDB" And kontrol_edilecek <> "smsdata.mdb" Then
            MsgBox("          Sectiginiz Veritabani, Bu Programina Ait Bir Veritabani Degil. Lutfen Programinizin Eski Versiyonuna Ait (smsdata.mdb) Dosyasini Seciniz.", , "HATALI VERITABANI SECIMI")
            Exit Sub
        End If
        ExcelBekle.Visible = True
        ' The handler runs on the UI thread, so Refresh forces the label to paint before the
        ' blocking work below starts.
        ExcelBekle.Refresh()
        ' Clearing here stops a second click from appending a duplicate copy of the student list.
        DataGridView1.Rows.Clear()
        Dim veritabaniyeri As String
        Dim veritabaniyeri2 As String

        veritabaniyeri = Trim(Me.VeriyoluTextBox.Text)
        ' This path depends on the process's current directory at the time of the click.
        veritabaniyeri2 = My.Computer.FileSystem.CurrentDirectory & "\Tampon2\EskiVT.MDB"
        ' Both this delete and the copy below swallow any exception, so a failure here only
        ' surfaces if the fills below fail.
        Try
            My.Computer.FileSystem.DeleteDirectory(veritabaniyeri2, Microsoft.VisualBasic.FileIO.DeleteDirectoryOption.DeleteAllContents)
        Catch ex As Exception
        End Try
        Try
            My.Computer.FileSystem.CopyFile(veritabaniyeri, veritabaniyeri2, True)
        Catch ex As Exception
        End Try
        ' Every adapter has ClearBeforeFill set to True, so refilling replaces rows instead of
        ' appending them. If any Fill throws, the tables filled before it keep their rows while
        ' the message is shown.
        Try
            SiniflarTableAdapter.Fill(Me.EskiVTDataSet.Siniflar)
            SablonlarTableAdapter.Fill(Me.EskiVTDataSet.sablonlar)
            OgretmenlerTableAdapter.Fill(Me.EskiVTDataSet.ogretmenler)
            OgrencilerTableAdapter.Fill(Me.EskiVTDataSet.Ogrenciler)
            KurumTableAdapter.Fill(Me.EskiVTDataSet.kurum)
            Kullanici_bilgileriTableAdapter.Fill(Me.EskiVTDataSet.kullanici_bilgileri)
            GruplarTableAdapter.Fill(Me.EskiVTDataSet.gruplar)
            Gonderim_gecmisiTableAdapter.Fill(Me.EskiVTDataSet.gonderim_gecmisi)
            Gonderen_adlariTableAdapter.Fill(Me.EskiVTDataSet.gonderen_adlari)
            Diger_kisilerTableAdapter.Fill(Me.EskiVTDataSet.diger_kisiler)
            BranslarTableAdapter.Fill(Me.EskiVTDataSet.branslar)
        Catch ex As Exception
            MsgBox("          Sectiginiz Veritabani Hatali, Lutfen Eski Versiyonunuza Ait Bir Veritabani Sectiginizden Emin Olun.", , "Okuma Hatasi")
            ExcelBekle.Visible = False
            Exit Sub
        End Try

        Dim x As Integer
        ' The student grid columns are, in order, code, name, class, birth date, student phone,
        ' parent name, relation, parent birth date and parent phone.
        If OgrencilerDataGridView.Rows.Count > 0 Then
            For x = 0 To OgrencilerDataGridView.Rows.Count - 1
                ' Cells 1, 2, 5, 4 and 8 map to the OGRENCI, SINIFI, VELISI, OGR. CEP and VELI CEP
                ' columns, so index 3 (birth date) is skipped and the two phone columns swap
                ' order.
                DataGridView1.Rows.Add(OgrencilerDataGridView.Rows(x).Cells(1).Value, _
                                       OgrencilerDataGridView.Rows(x).Cells(2).Value, _
                                       OgrencilerDataGridView.Rows(x).Cells(5).Value, _
                                       OgrencilerDataGridView.Rows(x).Cells(4).Value, _
                                       OgrencilerDataGridView.Rows(x).Cells(8).Value)
            Next
        End If

        ExcelBekle.Visible = False
    End Sub

    ''' <summary>
    ''' Writes the rows held in the hidden grids into smsdata.MDB in the current directory, one
    ''' table at a time, through DAO.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' Only No stops here. Once Yes is chosen, nothing below asks again or rolls back.
        If MsgBox("          Listede Gorulen ve Eski Veritabaninizdan Alinan Ogrenciler, Ogretmenler ve Diger Tum Verileriniz, Yeni Versiyonunuza Kaydedilecektir." & Chr(13) & "" & Chr(13) & "DIKKAT : Eski Versiyonunuzdaki Bilgiler Alinmadan Once (Varsa) Yeni Versiyonunuza Kayitli Tum Bilgiler Silinecektir.!" & Chr(13) & "" & Chr(13) & "          Devam Edip Aktarma Islemini Tamamlamak Istiyor Musunuz?", MsgBoxStyle.YesNo, "Onay Alma") = MsgBoxResult.No Then Exit Sub
        ExcelBekle.Visible = True
        ExcelBekle.Refresh()
        'kopya kisim tum tablolari olusturmak surekli silmekderler bosalmis olarak tekrar yukleniyor bu yuzden yeniden ekliyoruz.

        BranslarTableAdapter1.TumunuSil()
        ' All the TumunuSil calls on the new-database adapters run before any row is added, so the
        ' inserts below start from whatever state those calls leave.
        Diger_kisilerTableAdapter1.TumunuSil()
        Gonderen_adlariTableAdapter1.TumunuSil()
        Gonderim_gecmisiTableAdapter1.TumunuSil()
        GruplarTableAdapter1.TumunuSil()
        Kullanici_bilgileriTableAdapter1.TumunuSil()
        OgrencilerTableAdapter1.TumunuSil()
        OgretmenlerTableAdapter1.TumunuSil()
        SablonlarTableAdapter1.TumunuSil()
        SiniflarTableAdapter1.TumunuSil()

        ' f holds DAO Field handles that are rebound for each table, so index 0 means a different
        ' column in each block; at most nine slots (0 to 8, for Ogrenciler) are filled.
        Dim f(60) As DAO.Field
        Dim vtyeri As DAO.Database
        Dim DAO1 As DAO.DBEngine
        Dim xxx As Integer
        Dim rs As DAO.Recordset
        Dim DoguSay As Integer
        Dim dd, ddd As Date

        Dim veritabani As String
        veritabani = My.Computer.FileSystem.CurrentDirectory & "\smsdata.MDB"

        DAO1 = New DAO.DBEngine
        ' No Try surrounds the DAO work, so an open or insert failure leaves the handler with the
        ' busy label still visible and earlier tables already written.
        vtyeri = DAO1.OpenDatabase(veritabani)

        '** Branslari ekliyoruz
        If BranslarDataGridView.Rows.Count > 0 Then
            ' Every table block uses the same pattern: open a recordset on the table, bind the
            ' fields once, then run AddNew, set the values and Update for each grid row.
            rs = vtyeri.OpenRecordset("branslar")
            f(0) = rs.Fields("brans_kodu")
            f(1) = rs.Fields("brans_adi")
            For xxx = 0 To BranslarDataGridView.Rows.Count - 1
                rs.AddNew()
                f(0).Value = Trim(BranslarDataGridView.Rows(xxx).Cells(0).Value)
                f(1).Value = Trim(BranslarDataGridView.Rows(xxx).Cells(1).Value)
                rs.Update()
            Next
            ' DoEvents lets pending paint messages run between tables, so the busy label stays
            ' drawn.
            Application.DoEvents()
        End If

        '** Diger Kisileri ekliyoruz
        If Diger_kisilerDataGridView.Rows.Count > 0 Then
            rs = vtyeri.OpenRecordset("diger_kisiler")
            f(0) = rs.Fields("kisi_kodu")
            f(1) = rs.Fields("kisi_adi")
            f(2) = rs.Fields("dogum_tarihi")
            f(3) = rs.Fields("cep_telefonu")
            f(4) = rs.Fields("grubu")
            For xxx = 0 To Diger_kisilerDataGridView.Rows.Count - 1
                rs.AddNew()
                ' Assigning the trimmed text to a Date parses it with the current culture; a value
                ' that does not parse throws at this line. An empty date is copied empty.
                If Not IsDBNull(Diger_kisilerDataGridView.Rows(xxx).Cells(2).Value) Then dd = Trim(Diger_kisilerDataGridView.Rows(xxx).Cells(2).Value)
                f(0).Value = Trim(Diger_kisilerDataGridView.Rows(xxx).Cells(0).Value)
                f(1).Value = Trim(Diger_kisilerDataGridView.Rows(xxx).Cells(1).Value)
                f(2).Value = IIf(IsDBNull(Diger_kisilerDataGridView.Rows(xxx).Cells(2).Value), DBNull.Value, dd)
                f(3).Value = Trim(Diger_kisilerDataGridView.Rows(xxx).Cells(3).Value)
                f(4).Value = Trim(Diger_kisilerDataGridView.Rows(xxx).Cells(4).Value)
                rs.Update()
            Next
            Application.DoEvents()
        End If

        '** Gonderen_adlari ekliyoruz
        If Gonderen_adlariDataGridView.Rows.Count > 0 Then
            rs = vtyeri.OpenRecordset("gonderen_adlari")
            f(0) = rs.Fields("gonderen_adi")
            For xxx = 0 To Gonderen_adlariDataGridView.Rows.Count - 1
                rs.AddNew()
                f(0).Value = Trim(Gonderen_adlariDataGridView.Rows(xxx).Cells(0).Value)
                rs.Update()
            Next
            Application.DoEvents()
        End If

        '** gonderim_gecmisi ekliyoruz
        If Gonderim_gecmisiDataGridView.Rows.Count > 0 Then
            rs = vtyeri.OpenRecordset("gonderim_gecmisi")
            f(0) = rs.Fields("gecmis_kodu")
            f(1) = rs.Fields("gonderim_tarihi")
            f(2) = rs.Fields("gonderim_saati")
            f(3) = rs.Fields("gonderim_grubu")
            f(4) = rs.Fields("sms_id")
            f(5) = rs.Fields("kisi_sayisi")
            For xxx = 0 To Gonderim_gecmisiDataGridView.Rows.Count - 1
                rs.AddNew()
                dd = Trim(Gonderim_gecmisiDataGridView.Rows(xxx).Cells(1).Value)
                ' The trimmed text of kisi_sayisi is converted to Integer, so " 25 " becomes 25;
                ' non-numeric text throws.
                DoguSay = Trim(Gonderim_gecmisiDataGridView.Rows(xxx).Cells(5).Value)
                f(0).Value = Trim(Gonderim_gecmisiDataGridView.Rows(xxx).Cells(0).Value)
                f(1).Value = dd
                f(2).Value = Trim(Gonderim_gecmisiDataGridView.Rows(xxx).Cells(2).Value)
                f(3).Value = Trim(Gonderim_gecmisiDataGridView.Rows(xxx).Cells(3).Value)
                f(4).Value = Trim(Gonderim_gecmisiDataGridView.Rows(xxx).Cells(4).Value)
                f(5).Value = DoguSay
                rs.Update()
            Next
            Application.DoEvents()
        End If

        '** Gruplari ekliyoruz
        If GruplarDataGridView.Rows.Count > 0 Then
            rs = vtyeri.OpenRecordset("gruplar")
            f(0) = rs.Fields("grup_kodu")
            f(1) = rs.Fields("grup_adi")
            For xxx = 0 To GruplarDataGridView.Rows.Count - 1
                rs.AddNew()
                f(0).Value = Trim(GruplarDataGridView.Rows(xxx).Cells(0).Value)
                f(1).Value = Trim(GruplarDataGridView.Rows(xxx).Cells(1).Value)
                rs.Update()
            Next
            Application.DoEvents()
        End If

        '** Kullanici_bilgileri ekliyoruz
        If Kullanici_bilgileriDataGridView.Rows.Count > 0 Then
            rs = vtyeri.OpenRecordset("kullanici_bilgileri")
            f(0) = rs.Fields("kullanici_adi")
            f(1) = rs.Fields("sifre")
            f(2) = rs.Fields("musteri_kodu")
            f(3) = rs.Fields("gonderen_adi")
            f(4) = rs.Fields("e_okul_kullanici_adi")
            f(5) = rs.Fields("e_okul_sifre")
            For xxx = 0 To Kullanici_bilgileriDataGridView.Rows.Count - 1
                rs.AddNew()
                f(0).Value = Trim(Kullanici_bilgileriDataGridView.Rows(xxx).Cells(0).Value)
                f(1).Value = Trim(Kullanici_bilgileriDataGridView.Rows(xxx).Cells(1).Value)
                f(2).Value = Trim(Kullanici_bilgileriDataGridView.Rows(xxx).Cells(2).Value)
                f(3).Value = Trim(Kullanici_bilgileriDataGridView.Rows(xxx).Cells(3).Value)
                f(4).Value = Trim(Kullanici_bilgileriDataGridView.Rows(xxx).Cells(4).Value)
                f(5).Value = Trim(Kullanici_bilgileriDataGridView.Rows(xxx).Cells(5).Value)
                rs.Update()
            Next
            Application.DoEvents()
        End If

        '** Ogrencileri ekliyoruz
        If OgrencilerDataGridView.Rows.Count > 0 Then
            ' The grid lists all nine columns in table order, so here cell index equals field
            ' index.
            rs = vtyeri.OpenRecordset("Ogrenciler")
            f(0) = rs.Fields("ogrenci_kodu")
            f(1) = rs.Fields("adi_soyadi")
            f(2) = rs.Fields("sinif_adi")
            f(3) = rs.Fields("dogum_tarihi")
            f(4) = rs.Fields("ogrenci_cep")
            f(5) = rs.Fields("veli_adi_soyadi")
            f(6) = rs.Fields("yakinlik")
            f(7) = rs.Fields("veli_dogum_tarihi")
            f(8) = rs.Fields("veli_cep")
            For xxx = 0 To OgrencilerDataGridView.Rows.Count - 1
                rs.AddNew()
                ' Both dates are parsed before any field is set, so a bad parent birth date throws
                ' before this row's other values are assigned. An empty date is copied empty.
                If Not IsDBNull(OgrencilerDataGridView.Rows(xxx).Cells(3).Value) Then dd = Trim(OgrencilerDataGridView.Rows(xxx).Cells(3).Value)
                If Not IsDBNull(OgrencilerDataGridView.Rows(xxx).Cells(7).Value) Then ddd = Trim(OgrencilerDataGridView.Rows(xxx).Cells(7).Value)
                f(0).Value = Trim(OgrencilerDataGridView.Rows(xxx).Cells(0).Value)
                f(1).Value = Trim(OgrencilerDataGridView.Rows(xxx).Cells(1).Value)
                f(2).Value = Trim(OgrencilerDataGridView.Rows(xxx).Cells(2).Value)
                f(3).Value = IIf(IsDBNull(OgrencilerDataGridView.Rows(xxx).Cells(3).Value), DBNull.Value, dd)
                f(4).Value = Trim(OgrencilerDataGridView.Rows(xxx).Cells(4).Value)
                f(5).Value = Trim(OgrencilerDataGridView.Rows(xxx).Cells(5).Value)
                f(6).Value = Trim(OgrencilerDataGridView.Rows(xxx).Cells(6).Value)
                f(7).Value = IIf(IsDBNull(OgrencilerDataGridView.Rows(xxx).Cells(7).Value), DBNull.Value, ddd)
                f(8).Value = Trim(OgrencilerDataGridView.Rows(xxx).Cells(8).Value)
                rs.Update()
            Next
            Application.DoEvents()
        End If
        '** Ogretmenleri ekliyoruz
        If OgretmenlerDataGridView.Rows.Count > 0 Then
            rs = vtyeri.OpenRecordset("ogretmenler")
            f(0) = rs.Fields("ogretmen_kodu")
            f(1) = rs.Fields("adi_soyadi")
            f(2) = rs.Fields("bransi")
            f(3) = rs.Fields("dogum_tarihi")
            f(4) = rs.Fields("cep_telefonu")
            ' tc_kimlik_no has no column in the teacher grid, so every copied teacher gets the
            ' fixed value set below.
            f(5) = rs.Fields("tc_kimlik_no")

            For xxx = 0 To OgretmenlerDataGridView.Rows.Count - 1
                rs.AddNew()
                If Not IsDBNull(OgretmenlerDataGridView.Rows(xxx).Cells(3).Value) Then dd = Trim(OgretmenlerDataGridView.Rows(xxx).Cells(3).Value)
                f(0).Value = Trim(OgretmenlerDataGridView.Rows(xxx).Cells(0).Value)
                f(1).Value = Trim(OgretmenlerDataGridView.Rows(xxx).Cells(1).Value)
                f(2).Value = Trim(OgretmenlerDataGridView.Rows(xxx).Cells(2).Value)
                f(3).Value = IIf(IsDBNull(OgretmenlerDataGridView.Rows(xxx).Cells(3).Value), DBNull.Value, dd)
                f(4).Value = Trim(OgretmenlerDataGridView.Rows(xxx).Cells(4).Value)
                f(5).Value = ""
                rs.Update()
            Next
            Application.DoEvents()
        End If

        '**  Sablonlari ekliyoruz
        If SablonlarDataGridView.Rows.Count > 0 Then
            rs = vtyeri.OpenRecordset("sablonlar")
            f(0) = rs.Fields("sablon_kodu")
            f(1) = rs.Fields("sablon_adi")
            f(2) = rs.Fields("icerik")

            For xxx = 0 To SablonlarDataGridView.Rows.Count - 1
                rs.AddNew()
                f(0).Value = Trim(SablonlarDataGridView.Rows(xxx).Cells(0).Value)
                f(1).Value = Trim(SablonlarDataGridView.Rows(xxx).Cells(1).Value)
                f(2).Value = Trim(SablonlarDataGridView.Rows(xxx).Cells(2).Value)
                rs.Update()
            Next
            Application.DoEvents()
        End If

        '**  Siniflari ekliyoruz
        If SiniflarDataGridView.Rows.Count > 0 Then
            rs = vtyeri.OpenRecordset("Siniflar")
            f(0) = rs.Fields("sinif_kodu")
            f(1) = rs.Fields("sinif_adi")
            For xxx = 0 To SiniflarDataGridView.Rows.Count - 1
                rs.AddNew()
                f(0).Value = Trim(SiniflarDataGridView.Rows(xxx).Cells(0).Value)
                f(1).Value = Trim(SiniflarDataGridView.Rows(xxx).Cells(1).Value)
                rs.Update()
            Next
            Application.DoEvents()
        End If


        ' Each Update above has already written its row; Close releases the database file.
        vtyeri.Close()
        ExcelBekle.Visible = False

        MsgBox("          Eski Veritabaninizdaki Veriler, Basariyla Alindi.!", , "Islem Basarili")
        ' Close ends the dialog (Mono's ShowDialog never returns for a form disposed inside it, which
        ' left the main window disabled).
        Close()

    End Sub

End Class
