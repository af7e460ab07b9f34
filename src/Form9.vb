''' <summary>
''' Loads a student from the grid into editable fields and saves the edited record back under the same student
''' number, as Form13 does for teachers. Button1_Click copies the grid's current row into the fields and keeps the
''' number in ogrno; Button2_Click checks the fields, deletes the old row by that number and inserts the new one.
''' temizle empties ogrno after each save, so a student must be loaded again before the next save.
''' </summary>
Public Class Form9
    ''' <summary>
    ''' Number of the loaded student (grid column 0); empty while nothing is loaded.
    ''' </summary>
    Public ogrno As String

    Function temizle()
        TextBox1.Text = ""
        TextBox2.Text = ""
        TextBox3.Text = ""
        TextBox4.Text = ""
        TextBox5.Text = ""
        TextBox6.Text = ""
        ogrno = ""
        Return 1
    End Function

    Private Sub Form9_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ExcelBekle.Visible = False
        SiniflarTableAdapter.Fill(SmsdataDataSet.Siniflar)
        OgrencilerTableAdapter.Fill(SmsdataDataSet.Ogrenciler)

        ' Sorts the students by class (column 2, sinif_adi).
        OgrencilerDataGridView.Sort(OgrencilerDataGridView.Columns(2), System.ComponentModel.ListSortDirection.Ascending)

        temizle()

        ComboBox1.Items.Clear()
        For Each satir As DataRow In SmsdataDataSet.Siniflar.Select("", "sinif_adi")
            ComboBox1.Items.Add(Trim(satir("sinif_adi")))
        Next
        If ComboBox1.Items.Count > 0 Then ComboBox1.SelectedIndex = 0
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click

        If OgrencilerDataGridView.CurrentRow Is Nothing Then
            Exit Sub
        End If

        ' Cell indexes follow the table's column order: 0 number, 1 name, 2 class, 3 birth date, 4 student mobile,
        ' 5 parent name, 6 relation, 7 parent birth date, 8 parent mobile.
        Dim satir As DataGridViewRow = OgrencilerDataGridView.CurrentRow
        ogrno = Trim(satir.Cells(0).Value)
        TextBox1.Text = ogrno
        TextBox2.Text = Trim(satir.Cells(1).Value & "")
        If IsDate(satir.Cells(3).Value) Then DateTimePicker1.Value = CDate(satir.Cells(3).Value)
        TextBox3.Text = Trim(satir.Cells(4).Value & "")
        TextBox4.Text = Trim(satir.Cells(5).Value & "")
        TextBox5.Text = Trim(satir.Cells(6).Value & "")
        If IsDate(satir.Cells(7).Value) Then DateTimePicker2.Value = CDate(satir.Cells(7).Value)
        TextBox6.Text = Trim(satir.Cells(8).Value & "")

        ' A class that is no longer in the list (deleted or renamed in Form4) is added to the drop-down for this
        ' record, so the student keeps it unless another class is chosen.
        Dim sinif As String = Trim(satir.Cells(2).Value & "")
        Dim i As Integer = ComboBox1.FindStringExact(sinif)
        If i < 0 Then i = ComboBox1.Items.Add(sinif)
        ComboBox1.SelectedIndex = i

    End Sub

    ' The two mobile number boxes take only the digits 0 to 9 and backspace.
    Private Sub Rakam_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox3.KeyPress, TextBox6.KeyPress
        If Asc(e.KeyChar) >= 48 And Asc(e.KeyChar) <= 57 Or Asc(e.KeyChar) = 8 Then
            e.Handled = False
        Else
            e.Handled = True
        End If
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click

        If ogrno = "" Then
            MsgBox("         Hicbir Ogrenci Secmemissiniz.", MsgBoxStyle.OkOnly, "Ogrenci Secilmemis")
            Exit Sub
        End If

        If Len(Trim(TextBox2.Text)) = 0 Then
            MsgBox("          Ogrencinin Ad ve Soyad Bilgisini Girmemissiniz", MsgBoxStyle.OkOnly, "Ad Soyad Eksik")
            TextBox2.Focus()
            Exit Sub
        End If

        If Len(Trim(ComboBox1.Text)) = 0 Then
            MsgBox("          Ogrenciniz Icin Hicbir Sinif Secmemissiniz!. Programin Ana Menusundeki (Siniflar - Branslar - Gruplar) Bolumune Girip, Kurumunuza Ait Tum Siniflarin Bir Listesini Sisteme Ekledikten Sonra, Ogrencinizin Sinif Adini Listeden Seciniz.", MsgBoxStyle.OkOnly, "Sinif Secilmemis")
            Exit Sub
        End If

        If Len(Trim(TextBox3.Text)) > 0 And Not Trim(TextBox3.Text) Like "##########" Then
            MsgBox("          Ogrencinin Cep Telefonu Numarasini EKSIK Girdiniz. Lutfen Cep Telefonu Numarasini 10 Haneli Olarak Giriniz veya Sonra Girmek Isterseniz, Bu Kutuyu Tamamen Bos Birakiniz", MsgBoxStyle.OkOnly, "Cep Telefonu Hatali")
            TextBox3.Focus()
            Exit Sub
        End If

        If Len(Trim(TextBox6.Text)) > 0 And Not Trim(TextBox6.Text) Like "##########" Then
            MsgBox("          Velinin Cep Telefonu Numarasini EKSIK Girdiniz. Lutfen Cep Telefonu Numarasini 10 Haneli Olarak Giriniz veya Sonra Girmek Isterseniz, Bu Kutuyu Tamamen Bos Birakiniz", MsgBoxStyle.OkOnly, "Cep Telefonu Hatali")
            TextBox6.Focus()
            Exit Sub
        End If

        If MsgBox("          Sectiginiz Ogrencinin Bilgileri Duzenlediginiz Sekliyle Guncellenecektir. Devam Edip Guncelleme Islemini Gerceklestirmek Istediginizden Emin Misiniz?", MsgBoxStyle.YesNo, "Onay Alma") = MsgBoxResult.No Then
            Exit Sub
        End If

        ExcelBekle.Visible = True
        ExcelBekle.Refresh()

        ' The old row goes and the edited one takes its place under the same number.
        OgrencilerTableAdapter.Sil(ogrno)
        OgrencilerTableAdapter.Insert(ogrno, Trim(TextBox2.Text), Trim(ComboBox1.Text), DateTimePicker1.Value.Date, Trim(TextBox3.Text), Trim(TextBox4.Text), Trim(TextBox5.Text), DateTimePicker2.Value.Date, Trim(TextBox6.Text))

        OgrencilerTableAdapter.Fill(SmsdataDataSet.Ogrenciler)
        OgrencilerDataGridView.Sort(OgrencilerDataGridView.Columns(2), System.ComponentModel.ListSortDirection.Ascending)

        temizle()
        ExcelBekle.Visible = False

        MsgBox("          Ogrenci Bilgileriniz Basariyla Guncellendi.", MsgBoxStyle.OkOnly, "Guncelleme Basarili")

    End Sub

End Class
