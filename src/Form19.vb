Imports System.Windows.Forms.DataGridView
Imports System.ComponentModel

''' <summary>
''' Lets the user tick rows in three grids bound to the Ogrenciler, ogretmenler and diger_kisiler
''' tables of one shared typed DataSet, then deletes the ticked records through each table's
''' adapter. Tick state lives only in the unbound check box column 0 and in cell back colours. The
''' grids are read-only and their own selection is cleared at every change, so the colours are the
''' only visible mark. Load fills and sorts all three lists, and the select buttons only change
''' ticks. Each delete button reads the ticks, calls the adapter's Sil once per ticked row, then
''' refills and re-sorts that one table.
''' </summary>
Public Class Form19
    ''' <summary>
    ''' Back colour of the check box cell of a ticked row. The click handlers and select-all buttons
    ''' set it, and Color.Empty restores the default when a row is unticked.
    ''' </summary>
    Dim SecAnaRenk As Color = Color.FromArgb(28, 113, 170)
    ''' <summary>
    ''' Back colour of cells 2 and 3 of a ticked row. Cell 1 holds the hidden code, so it is never
    ''' coloured.
    ''' </summary>
    Dim SecAltRenk As Color = Color.FromArgb(140, 198, 236)

    ''' <summary>
    ''' Fills each table, then hides column 1 and sorts by column 3, the same steps each delete
    ''' handler repeats for its own table after refilling. ExcelBekle is hidden last, so the wait
    ''' notice shows only while a delete runs.
    ''' </summary>
    Private Sub Form19_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Diger_kisilerTableAdapter.Fill(Me.SmsdataDataSet.diger_kisiler)
        ' Column 1 is the code column that the delete handlers read through Cells(1). It stays
        ' hidden, but its value is still there to read.
        Me.Diger_kisilerDataGridView.Columns(1).Visible() = False
        ' Column 3 is the class, branch or group column, so each list is ordered by it ascending.
        Me.Diger_kisilerDataGridView.Sort(Diger_kisilerDataGridView.Columns(3), ListSortDirection.Ascending)

        Me.OgretmenlerTableAdapter.Fill(Me.SmsdataDataSet.ogretmenler)
        Me.OgretmenlerDataGridView.Columns(1).Visible() = False
        Me.OgretmenlerDataGridView.Sort(OgretmenlerDataGridView.Columns(3), ListSortDirection.Ascending)

        Me.OgrencilerTableAdapter.Fill(Me.SmsdataDataSet.Ogrenciler)
        Me.OgrencilerDataGridView.Columns(1).Visible() = False
        Me.OgrencilerDataGridView.Sort(OgrencilerDataGridView.Columns(3), ListSortDirection.Ascending)

        ExcelBekle.Visible = False

    End Sub

    ''' <summary>
    ''' The check box column is read-only, so a click never changes its value by itself. This
    ''' handler flips the tick in code and recolours cells 0, 2 and 3 to match.
    ''' </summary>
    Private Sub OgrencilerDataGridView_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles OgrencilerDataGridView.CellContentClick
        If e.RowIndex < 0 Then Exit Sub
        ' A row never ticked holds no value, which does not compare equal to True, so its first
        ' click takes the Else branch and ticks it.
        If OgrencilerDataGridView.CurrentRow.Cells(0).Value = True Then
            OgrencilerDataGridView.CurrentRow.Cells(0).Value = False
            OgrencilerDataGridView.CurrentRow.Cells(0).Style.BackColor = Color.Empty
            OgrencilerDataGridView.CurrentRow.Cells(2).Style.BackColor = Color.Empty
            OgrencilerDataGridView.CurrentRow.Cells(3).Style.BackColor = Color.Empty
          Else
            OgrencilerDataGridView.CurrentRow.Cells(0).Value = True
            OgrencilerDataGridView.CurrentRow.Cells(0).Style.BackColor = SecAnaRenk
            OgrencilerDataGridView.CurrentRow.Cells(2).Style.BackColor = SecAltRenk
            OgrencilerDataGridView.CurrentRow.Cells(3).Style.BackColor = SecAltRenk
        End If
        ' Deselecting the clicked cell keeps the selection highlight from hiding the tick colours.
        OgrencilerDataGridView.CurrentCell.Selected = False
    End Sub
    ''' <summary>
    ''' Clearing the selection on every change keeps row highlighting off entirely, so a row looks
    ''' marked only when it is ticked.
    ''' </summary>
    Private Sub OgrencilerDataGridView_SelectionChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles OgrencilerDataGridView.SelectionChanged
        OgrencilerDataGridView.ClearSelection()
    End Sub

    ''' <summary>
    ''' Same toggle as the student grid, applied to the teacher grid.
    ''' </summary>
    Private Sub OgretmenlerDataGridView_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles OgretmenlerDataGridView.CellContentClick
        If e.RowIndex < 0 Then Exit Sub
        If OgretmenlerDataGridView.CurrentRow.Cells(0).Value = True Then
            OgretmenlerDataGridView.CurrentRow.Cells(0).Value = False
            OgretmenlerDataGridView.CurrentRow.Cells(0).Style.BackColor = Color.Empty
            OgretmenlerDataGridView.CurrentRow.Cells(2).Style.BackColor = Color.Empty
            OgretmenlerDataGridView.CurrentRow.Cells(3).Style.BackColor = Color.Empty
        Else
            OgretmenlerDataGridView.CurrentRow.Cells(0).Value = True
            OgretmenlerDataGridView.CurrentRow.Cells(0).Style.BackColor = SecAnaRenk
            OgretmenlerDataGridView.CurrentRow.Cells(2).Style.BackColor = SecAltRenk
            OgretmenlerDataGridView.CurrentRow.Cells(3).Style.BackColor = SecAltRenk
        End If
        OgretmenlerDataGridView.CurrentCell.Selected = False
    End Sub

    Private Sub OgretmenlerDataGridView_SelectionChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles OgretmenlerDataGridView.SelectionChanged
        OgretmenlerDataGridView.ClearSelection()
    End Sub

    ''' <summary>
    ''' Same toggle, applied to the other-contacts grid.
    ''' </summary>
    Private Sub Diger_kisilerDataGridView_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles Diger_kisilerDataGridView.CellContentClick
        If e.RowIndex < 0 Then Exit Sub
        If Diger_kisilerDataGridView.CurrentRow.Cells(0).Value = True Then
            Diger_kisilerDataGridView.CurrentRow.Cells(0).Value = False
            Diger_kisilerDataGridView.CurrentRow.Cells(0).Style.BackColor = Color.Empty
            Diger_kisilerDataGridView.CurrentRow.Cells(2).Style.BackColor = Color.Empty
            Diger_kisilerDataGridView.CurrentRow.Cells(3).Style.BackColor = Color.Empty
        Else
            Diger_kisilerDataGridView.CurrentRow.Cells(0).Value = True
            Diger_kisilerDataGridView.CurrentRow.Cells(0).Style.BackColor = SecAnaRenk
            Diger_kisilerDataGridView.CurrentRow.Cells(2).Style.BackColor = SecAltRenk
            Diger_kisilerDataGridView.CurrentRow.Cells(3).Style.BackColor = SecAltRenk
        End If
        Diger_kisilerDataGridView.CurrentCell.Selected = False
    End Sub
    Private Sub Diger_kisilerDataGridView_SelectionChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Diger_kisilerDataGridView.SelectionChanged
        Diger_kisilerDataGridView.ClearSelection()
    End Sub

    ''' <summary>
    ''' Ticks every student row and colours it as a click would. The row-count check makes an empty
    ''' list a no-op.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        If OgrencilerDataGridView.Rows.Count > 0 Then
            For i As Integer = 0 To OgrencilerDataGridView.Rows.Count - 1
                OgrencilerDataGridView.Rows(i).Cells(0).Value = True
                OgrencilerDataGridView.Rows(i).Cells(0).Style.BackColor = SecAnaRenk
                OgrencilerDataGridView.Rows(i).Cells(2).Style.BackColor = SecAltRenk
                OgrencilerDataGridView.Rows(i).Cells(3).Style.BackColor = SecAltRenk
            Next
        End If
    End Sub

    ''' <summary>
    ''' Unticks every student row and resets its colours to the grid default.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        If OgrencilerDataGridView.Rows.Count > 0 Then
            For i As Integer = 0 To OgrencilerDataGridView.Rows.Count - 1
                OgrencilerDataGridView.Rows(i).Cells(0).Value = False
                OgrencilerDataGridView.Rows(i).Cells(0).Style.BackColor = Color.Empty
                OgrencilerDataGridView.Rows(i).Cells(2).Style.BackColor = Color.Empty
                OgrencilerDataGridView.Rows(i).Cells(3).Style.BackColor = Color.Empty
            Next
        End If
    End Sub

    ''' <summary>
    ''' Select all for the teacher grid.
    ''' </summary>
    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        If OgretmenlerDataGridView.Rows.Count > 0 Then
            For i As Integer = 0 To OgretmenlerDataGridView.Rows.Count - 1
                OgretmenlerDataGridView.Rows(i).Cells(0).Value = True
                OgretmenlerDataGridView.Rows(i).Cells(0).Style.BackColor = SecAnaRenk
                OgretmenlerDataGridView.Rows(i).Cells(2).Style.BackColor = SecAltRenk
                OgretmenlerDataGridView.Rows(i).Cells(3).Style.BackColor = SecAltRenk
            Next
        End If
    End Sub

    ''' <summary>
    ''' Clear all for the teacher grid.
    ''' </summary>
    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        If OgretmenlerDataGridView.Rows.Count > 0 Then
            For i As Integer = 0 To OgretmenlerDataGridView.Rows.Count - 1
                OgretmenlerDataGridView.Rows(i).Cells(0).Value = False
                OgretmenlerDataGridView.Rows(i).Cells(0).Style.BackColor = Color.Empty
                OgretmenlerDataGridView.Rows(i).Cells(2).Style.BackColor = Color.Empty
                OgretmenlerDataGridView.Rows(i).Cells(3).Style.BackColor = Color.Empty
            Next
        End If
    End Sub

    ''' <summary>
    ''' Select all for the other-contacts grid.
    ''' </summary>
    Private Sub Button6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button6.Click
        If Diger_kisilerDataGridView.Rows.Count > 0 Then
            For i As Integer = 0 To Diger_kisilerDataGridView.Rows.Count - 1
                Diger_kisilerDataGridView.Rows(i).Cells(0).Value = True
                Diger_kisilerDataGridView.Rows(i).Cells(0).Style.BackColor = SecAnaRenk
                Diger_kisilerDataGridView.Rows(i).Cells(2).Style.BackColor = SecAltRenk
                Diger_kisilerDataGridView.Rows(i).Cells(3).Style.BackColor = SecAltRenk
            Next
        End If
    End Sub

    ''' <summary>
    ''' Clear all for the other-contacts grid.
    ''' </summary>
    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        If Diger_kisilerDataGridView.Rows.Count > 0 Then
            For i As Integer = 0 To Diger_kisilerDataGridView.Rows.Count - 1
                Diger_kisilerDataGridView.Rows(i).Cells(0).Value = False
                Diger_kisilerDataGridView.Rows(i).Cells(0).Style.BackColor = Color.Empty
                Diger_kisilerDataGridView.Rows(i).Cells(2).Style.BackColor = Color.Empty
                Diger_kisilerDataGridView.Rows(i).Cells(3).Style.BackColor = Color.Empty
            Next
        End If
    End Sub

    ''' <summary>
    ''' Deletes every ticked student. After confirmation it passes each ticked row's trimmed code
    ''' from hidden column 1 (ogrenci_kodu) to the adapter's Sil and counts the calls. It then
    ''' refills the table so the grid shows what remains.
    ''' </summary>
    Private Sub Button11_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button11.Click
        ' An empty list returns before the confirmation box is shown.
        If OgrencilerDataGridView.Rows.Count = 0 Then
            Exit Sub
        End If
        ' The confirmation appears even when nothing is ticked. In that case the handler refills
        ' an unchanged table and ends with the Secim Yok message.
        If MsgBox("          Listeden Sectiginiz Ogrencilere Ait Bilgiler Sistemden Kalici Olarak Silinecektir. Devam Edip Silme Islemini Onayliyor Musunuz?", MsgBoxStyle.YesNo, "Silme Onayi") = MsgBoxResult.No Then
            Exit Sub
        End If
        ' Refresh paints the notice at once. The loop below runs on the UI thread, so no other
        ' repaint happens until the handler returns.
        ExcelBekle.Visible = True : ExcelBekle.Refresh()

        Dim i As Integer
        Dim sil As String
        Dim adeti As Integer = 0
        ' The loop only reads the grid, and nothing changes the DataSet until the refill.
        ' Rows.Count and the row indices therefore stay fixed throughout.
        For i = 0 To OgrencilerDataGridView.Rows.Count - 1
            ' For example, with five rows and rows 0 and 3 ticked, Sil is called twice and adeti
            ' ends at 2, giving "2 Adet Ogrenci Basariyla Silindi".
            If OgrencilerDataGridView.Rows(i).Cells(0).Value = True Then
                sil = Trim(CStr(OgrencilerDataGridView.Rows(i).Cells(1).Value))
                ' adeti counts the calls made, not the rows the query reports as affected, because
                ' Sil's return value is not read. There is no handler here: if Sil throws, the
                ' loop stops, the refill is skipped and the wait notice stays visible.
                Me.OgrencilerTableAdapter.Sil(sil)
                adeti = adeti + 1
            End If
        Next

        ' The refilled rows come back unticked, so no tick or colour survives a delete. The hidden
        ' column and the sort are reapplied as in Load.
        Me.OgrencilerTableAdapter.Fill(Me.SmsdataDataSet.Ogrenciler)
        Me.OgrencilerDataGridView.Columns(1).Visible() = False
        Me.OgrencilerDataGridView.Sort(OgrencilerDataGridView.Columns(3), ListSortDirection.Ascending)
        ExcelBekle.Visible = False

        If adeti = 0 Then
            MsgBox("          Listede Silinmek Amaciyla Secilmis Hicbir Ogrenci Bulunamadi.", MsgBoxStyle.OkOnly, "Secim Yok")
          Else
            MsgBox("          " & adeti & " Adet Ogrenci Basariyla Silindi", MsgBoxStyle.OkOnly, "Silme Islemi Basarili")
        End If
    End Sub

    ''' <summary>
    ''' Same delete flow as the student button, for ogretmenler, through OgretmenlerTableAdapter.Sil
    ''' and its own refill.
    ''' </summary>
    Private Sub Button7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button7.Click
        If OgretmenlerDataGridView.Rows.Count = 0 Then
            Exit Sub
        End If
        If MsgBox("          Listeden Sectiginiz Ogretmenlere Ait Bilgiler Sistemden Kalici Olarak Silinecektir. Devam Edip Silme Islemini Onayliyor Musunuz?", MsgBoxStyle.YesNo, "Silme Onayi") = MsgBoxResult.No Then
            Exit Sub
        End If
        ExcelBekle.Visible = True : ExcelBekle.Refresh()

        Dim i As Integer
        Dim sil As String
        Dim adeti As Integer = 0
        For i = 0 To OgretmenlerDataGridView.Rows.Count - 1
            If OgretmenlerDataGridView.Rows(i).Cells(0).Value = True Then
                sil = Trim(CStr(OgretmenlerDataGridView.Rows(i).Cells(1).Value))
                Me.OgretmenlerTableAdapter.Sil(sil)
                adeti = adeti + 1
            End If
        Next

        Me.OgretmenlerTableAdapter.Fill(Me.SmsdataDataSet.ogretmenler)
        Me.OgretmenlerDataGridView.Columns(1).Visible() = False
        Me.OgretmenlerDataGridView.Sort(OgretmenlerDataGridView.Columns(3), ListSortDirection.Ascending)
        ExcelBekle.Visible = False

        If adeti = 0 Then
            MsgBox("          Listede Silinmek Amaciyla Secilmis Hicbir Ogretmen Bulunamadi.", MsgBoxStyle.OkOnly, "Secim Yok")
        Else
            MsgBox("          " & adeti & " Adet Ogretmen Basariyla Silindi", MsgBoxStyle.OkOnly, "Silme Islemi Basarili")
        End If
    End Sub

    ''' <summary>
    ''' Same delete flow for diger_kisiler, keyed by the kisi_kodu value in hidden column 1.
    ''' </summary>
    Private Sub Button8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button8.Click
        If Diger_kisilerDataGridView.Rows.Count = 0 Then
            Exit Sub
        End If
        If MsgBox("          Listeden Sectiginiz Kisilere Ait Bilgiler Sistemden Kalici Olarak Silinecektir. Devam Edip Silme Islemini Onayliyor Musunuz?", MsgBoxStyle.YesNo, "Silme Onayi") = MsgBoxResult.No Then
            Exit Sub
        End If
        ExcelBekle.Visible = True : ExcelBekle.Refresh()

        Dim i As Integer
        Dim sil As String
        Dim adeti As Integer = 0
        For i = 0 To Diger_kisilerDataGridView.Rows.Count - 1
            If Diger_kisilerDataGridView.Rows(i).Cells(0).Value = True Then
                sil = Trim(CStr(Diger_kisilerDataGridView.Rows(i).Cells(1).Value))
                Me.Diger_kisilerTableAdapter.Sil(sil)
                adeti = adeti + 1
            End If
        Next

        Me.Diger_kisilerTableAdapter.Fill(Me.SmsdataDataSet.diger_kisiler)
        Me.Diger_kisilerDataGridView.Columns(1).Visible() = False
        Me.Diger_kisilerDataGridView.Sort(Diger_kisilerDataGridView.Columns(3), ListSortDirection.Ascending)
        ExcelBekle.Visible = False

        If adeti = 0 Then
            MsgBox("          Listede Silinmek Amaciyla Secilmis Hicbir Kisi Bulunamadi.", MsgBoxStyle.OkOnly, "Secim Yok")
        Else
            MsgBox("          " & adeti & " Adet Kisi Basariyla Silindi", MsgBoxStyle.OkOnly, "Silme Islemi Basarili")
        End If
    End Sub
End Class
