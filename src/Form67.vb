Imports System.data.sqlclient

''' <summary>
''' Staff pick a filter, load matching students into an unbound grid, edit guardian and phone cells,
''' then write every row back through the table adapter.
''' </summary>
Public Class Form67

    ''' <summary>
    ''' All three radio handlers empty the grid, so switching filters discards any unsaved edits and
    ''' the list on screen always matches the chosen filter.
    ''' </summary>
    Private Sub RadioButton1_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButton1.CheckedChanged
        DataGridView1.Rows.Clear()
    End Sub

    Private Sub RadioButton2_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButton2.CheckedChanged
        DataGridView1.Rows.Clear()
    End Sub

    Private Sub RadioButton3_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButton3.CheckedChanged
        DataGridView1.Rows.Clear()
    End Sub

    Private Sub Form67_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Only the guardian name, relationship and the two mobile-number columns stay editable.
        ' The hidden column 6 keeps the student key that the save step needs.
        RadioButton1.Checked = True
        DataGridView1.Columns(0).ReadOnly = True
        DataGridView1.Columns(1).ReadOnly = True

        DataGridView1.Columns(2).ReadOnly = False
        DataGridView1.Columns(3).ReadOnly = False
        DataGridView1.Columns(4).ReadOnly = False
        DataGridView1.Columns(5).ReadOnly = False

        ExcelBekle.Visible = False
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        ' Refresh repaints the wait label straight away, because the query below runs on the UI
        ' thread and blocks painting until it finishes.
        ExcelBekle.Visible = True
        ExcelBekle.Refresh()

        If RadioButton1.Checked Then OgrencilerTableAdapter.Cebegorebulveli(SmsdataDataSet.Ogrenciler, "")
        If RadioButton2.Checked Then OgrencilerTableAdapter.Cebegorebulogr(SmsdataDataSet.Ogrenciler, "")
        If RadioButton3.Checked Then OgrencilerTableAdapter.Fill(SmsdataDataSet.Ogrenciler)
        ' The Rows.Count check reads the bound grid. Since it does not allow new rows, zero means
        ' the query returned no students.
        DataGridView1.Rows.Clear()
        If OgrencilerDataGridView.Rows.Count = 0 Then
            ExcelBekle.Visible = False
            Exit Sub
        End If

        Dim i As Integer = 0
        For i = 0 To OgrencilerDataGridView.Rows.Count - 1 Step 1
            Dim ogrenci, sinifi, ogrid, ogrencikodu, veliadisoyadi, yakinlik, veli_cep As String
            ' The bound grid's cells map into the editable grid as follows: 0 to 6 (key), 1 to 0,
            ' 2 to 1, 5 to 2, 6 to 3, 4 to 4 (student mobile), and 8 to 5 (guardian mobile).
            ogrencikodu = OgrencilerDataGridView.Rows(i).Cells(0).Value
            sinifi = OgrencilerDataGridView.Rows(i).Cells(2).Value
            ogrenci = OgrencilerDataGridView.Rows(i).Cells(1).Value

            veliadisoyadi = If(IsDBNull(OgrencilerDataGridView.Rows(i).Cells(5).Value), Nothing, OgrencilerDataGridView.Rows(i).Cells(5).Value)
            yakinlik = If(IsDBNull(OgrencilerDataGridView.Rows(i).Cells(6).Value), Nothing, OgrencilerDataGridView.Rows(i).Cells(6).Value)

            veli_cep = If(IsDBNull(OgrencilerDataGridView.Rows(i).Cells(8).Value), Nothing, OgrencilerDataGridView.Rows(i).Cells(8).Value)
            ogrid = If(IsDBNull(OgrencilerDataGridView.Rows(i).Cells(4).Value), Nothing, OgrencilerDataGridView.Rows(i).Cells(4).Value)
            DataGridView1.Rows.Add(ogrenci, sinifi, veliadisoyadi, yakinlik, ogrid, veli_cep, ogrencikodu)
        Next

        ExcelBekle.Visible = False
    End Sub
    Private Sub dataGridView1_EditingControlShowing(ByVal sender As Object, ByVal e As DataGridViewEditingControlShowingEventArgs) Handles DataGridView1.EditingControlShowing
        ' The cast holds only while every column is a text box column.
        Dim txt As TextBox = CType(e.Control, TextBox)
        ' disabling Keypress event and again enabling it to avoid multiple fireing of event 
        RemoveHandler txt.KeyPress, New KeyPressEventHandler(AddressOf txtEdit_Keypress)
        AddHandler txt.KeyPress, New KeyPressEventHandler(AddressOf txtEdit_Keypress)
    End Sub


    Private Sub txtEdit_Keypress(ByVal sender As Object, ByVal e As KeyPressEventArgs)
        Console.WriteLine("KeyPress " & e.KeyChar.ToString())
        Dim column As Integer = DataGridView1.CurrentCell.ColumnIndex
        ' Columns 4 and 5 accept only digits and Backspace, and MaxInputLength caps them at 10
        ' characters. Other columns take any key.
        If column = 4 Or column = 5 Then
            If IsNumeric(e.KeyChar.ToString()) Or e.KeyChar = ChrW(Keys.Back) Then
                Console.WriteLine("KeyPress number")
                e.Handled = False
            Else
                Console.WriteLine("Enter Numbers Only")
                e.Handled = True
            End If
        End If
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        If DataGridView1.Rows.Count = 0 Then Exit Sub
        ExcelBekle.Visible = True
        ExcelBekle.Refresh()

        Dim satirsayisi As Integer = DataGridView1.Rows.Count
        Dim i As Integer
        For i = 0 To satirsayisi - 1 Step 1
            ' Every row is written, edited or not, keyed by the hidden column 6. The arguments are
            ' guardian mobile, student mobile, guardian name, relationship and key.
            OgrencilerTableAdapter.cepguncelle(DataGridView1.Rows(i).Cells(5).Value, DataGridView1.Rows(i).Cells(4).Value, DataGridView1.Rows(i).Cells(2).Value, DataGridView1.Rows(i).Cells(3).Value, DataGridView1.Rows(i).Cells(6).Value)

            ' Shows progress after each row, for example "3/40" once the third of 40 rows is
            ' written.
            ExcelBekle.Text = "GUNCELLENIYOR..." + Chr(13) & (i + 1) & "/" & satirsayisi
            ExcelBekle.Refresh()
        Next
        ExcelBekle.Visible = False
        ExcelBekle.Text = "Isleminiz Gerceklestiriliyor..." + Chr(13) + "Lutfen Bekleyiniz..."

        ' Shown once every row has been sent.
        MsgBox("          Girdiginiz Bilgiler Basariyla Guncellendi.", , "BASARILI")
    End Sub
End Class
