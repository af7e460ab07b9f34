''' <summary>
''' Loads a contact from the grid into editable fields and saves the edited record back under the same contact
''' code, as Form13 does for teachers. Button1_Click copies the grid's current row into the fields and keeps the
''' code in kisino; Button2_Click checks the fields, deletes the old row by that code and inserts the new one.
''' temizle empties kisino after each save, so a contact must be loaded again before the next save.
''' </summary>
Public Class Form18
    ''' <summary>
    ''' Code of the loaded contact (grid column 0); empty while nothing is loaded.
    ''' </summary>
    Public kisino As String

    Function temizle()
        TextBox1.Text = ""
        TextBox3.Text = ""
        kisino = ""
        Return 1
    End Function

    Private Sub Form18_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ExcelBekle.Visible = False
        GruplarTableAdapter.Fill(SmsdataDataSet.gruplar)
        Diger_kisilerTableAdapter.Fill(SmsdataDataSet.diger_kisiler)

        ' Sorts the contacts by group (column 4, grubu).
        Diger_kisilerDataGridView.Sort(Diger_kisilerDataGridView.Columns(4), System.ComponentModel.ListSortDirection.Ascending)

        temizle()

        ComboBox1.Items.Clear()
        For Each satir As DataRow In SmsdataDataSet.gruplar.Select("", "grup_adi")
            ComboBox1.Items.Add(Trim(satir("grup_adi")))
        Next
        If ComboBox1.Items.Count > 0 Then ComboBox1.SelectedIndex = 0
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click

        If Diger_kisilerDataGridView.CurrentRow Is Nothing Then
            Exit Sub
        End If

        ' Cell indexes follow the table's column order: 0 code, 1 name, 2 birth date, 3 mobile number, 4 group.
        Dim satir As DataGridViewRow = Diger_kisilerDataGridView.CurrentRow
        kisino = Trim(satir.Cells(0).Value)
        TextBox1.Text = Trim(satir.Cells(1).Value & "")
        If IsDate(satir.Cells(2).Value) Then DateTimePicker1.Value = CDate(satir.Cells(2).Value)
        TextBox3.Text = Trim(satir.Cells(3).Value & "")

        ' A group that is no longer in the list is added to the drop-down for this record, so the contact keeps it
        ' unless another group is chosen.
        Dim grup As String = Trim(satir.Cells(4).Value & "")
        Dim i As Integer = ComboBox1.FindStringExact(grup)
        If i < 0 Then i = ComboBox1.Items.Add(grup)
        ComboBox1.SelectedIndex = i

    End Sub

    Private Sub TextBox3_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox3.KeyPress
        ' Lets through only the digits 0 to 9 and backspace.
        If Asc(e.KeyChar) >= 48 And Asc(e.KeyChar) <= 57 Or Asc(e.KeyChar) = 8 Then
            e.Handled = False
        Else
            e.Handled = True
        End If
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click

        If kisino = "" Then
            MsgBox("         Hicbir Kisi Secmemissiniz.", MsgBoxStyle.OkOnly, "Kisi Secilmemis")
            Exit Sub
        End If

        If Len(Trim(TextBox1.Text)) = 0 Then
            MsgBox("          Kisinin Ad ve Soyad Bilgisini Girmemissiniz", MsgBoxStyle.OkOnly, "Ad Soyad Eksik")
            TextBox1.Focus()
            Exit Sub
        End If

        If Len(Trim(ComboBox1.Text)) = 0 Then
            MsgBox("          Kisiniz Icin Hicbir Grup Secmemissiniz!. Programin Ana Menusundeki (Siniflar - Branslar - Gruplar) Bolumune Girip, Grup Adlarini Sisteme Ekledikten Sonra, Kisinizin Grubunu Listeden Seciniz.", MsgBoxStyle.OkOnly, "Grup Secilmemis")
            Exit Sub
        End If

        If Len(Trim(TextBox3.Text)) > 0 And Not Trim(TextBox3.Text) Like "##########" Then
            MsgBox("          Cep Telefonu Numarasini EKSIK Girdiniz. Lutfen Kisinin Cep Telefonu Numarasini 10 Haneli Olarak Giriniz veya Sonra Girmek Isterseniz, Bu Kutuyu Tamamen Bos Birakiniz", MsgBoxStyle.OkOnly, "Cep Telefonu Hatali")
            TextBox3.Focus()
            Exit Sub
        End If

        If MsgBox("          Sectiginiz Kisinin Bilgileri Duzenlediginiz Sekliyle Guncellenecektir. Devam Edip Guncelleme Islemini Gerceklestirmek Istediginizden Emin Misiniz?", MsgBoxStyle.YesNo, "Onay Alma") = MsgBoxResult.No Then
            Exit Sub
        End If

        ExcelBekle.Visible = True
        ExcelBekle.Refresh()

        ' The old row goes and the edited one takes its place under the same code.
        Diger_kisilerTableAdapter.Sil(kisino)
        Diger_kisilerTableAdapter.Insert(kisino, Trim(TextBox1.Text), DateTimePicker1.Value.Date, Trim(TextBox3.Text), Trim(ComboBox1.Text))

        Diger_kisilerTableAdapter.Fill(SmsdataDataSet.diger_kisiler)
        Diger_kisilerDataGridView.Sort(Diger_kisilerDataGridView.Columns(4), System.ComponentModel.ListSortDirection.Ascending)

        temizle()
        ExcelBekle.Visible = False

        MsgBox("          Kisi Bilgileriniz Basariyla Guncellendi.", MsgBoxStyle.OkOnly, "Guncelleme Basarili")

    End Sub

End Class
