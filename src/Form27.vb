Public Class Form27

    ''' <summary>
    ''' Two colours mark a ticked group: the darker one paints the tick cell and the lighter one
    ''' paints the name cell, here and on the rows copied into Form28.
    ''' </summary>
    Dim SecAnaRenk As Color = Color.FromArgb(28, 113, 170)
    Dim SecAltRenk As Color = Color.FromArgb(140, 198, 236)

    ''' <summary>
    ''' Builds the group list by merging adjacent equal group names (cell 4 is the bound "grubu"
    ''' column), so it needs the contact grid already sorted by group; unsorted input would list a
    ''' group once per run. Example: "A", "A ", "B" gives two rows, A and B, because names are
    ''' compared after Trim.
    ''' </summary>
    Function GruplariDoldur()
        DataGridView3.Rows.Clear()

        ' With no contacts the group list stays empty, and the buttons then do nothing.
        If Diger_kisilerDataGridView.Rows.Count = 0 Then
            Return 1
        End If

        Dim oncekiGrup As String = Diger_kisilerDataGridView.Rows(0).Cells(4).Value
        Dim mevcutGrup As String
        DataGridView3.Rows.Add(False, Trim(oncekiGrup))
        For i = 1 To Diger_kisilerDataGridView.Rows.Count - 1
            mevcutGrup = Trim(Diger_kisilerDataGridView.Rows(i).Cells(4).Value)
            If Trim(mevcutGrup) <> Trim(oncekiGrup) Then
                DataGridView3.Rows.Add(False, Trim(mevcutGrup))
            End If
            oncekiGrup = mevcutGrup
        Next
        Return 1
    End Function


    Private Sub Form27_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Diger_kisilerTableAdapter.Fill(Me.SmsdataDataSet.diger_kisiler)
        ' Sorting must come before GruplariDoldur, because only neighbouring duplicates are
        ' merged.
        Diger_kisilerDataGridView.Sort(Diger_kisilerDataGridView.Columns(4), System.ComponentModel.ListSortDirection.Ascending)
        GruplariDoldur()
        ExcelBekle.Visible = False
    End Sub

    Private Sub DataGridView3_SelectionChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles DataGridView3.SelectionChanged
        ' No row ever stays highlighted; the tick colours alone show which groups are chosen.
        DataGridView3.ClearSelection()
    End Sub

    ''' <summary>
    ''' The tick column is read-only, so a click never changes the box itself; this handler flips
    ''' the current row's value and its colours instead.
    ''' </summary>
    Private Sub DataGridView3_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView3.CellContentClick
        If DataGridView3.Rows.Count = 0 OrElse e.RowIndex < 0 Then Exit Sub
        ' Every group row starts with False from GruplariDoldur, so the first click ticks it.
        If DataGridView3.CurrentRow.Cells(0).Value = False Then
            DataGridView3.CurrentRow.Cells(0).Value = True
            DataGridView3.CurrentRow.Cells(0).Style.BackColor = SecAnaRenk
            DataGridView3.CurrentRow.Cells(1).Style.BackColor = SecAltRenk
        Else
            DataGridView3.CurrentRow.Cells(0).Value = False
            DataGridView3.CurrentRow.Cells(0).Style.BackColor = Color.Empty
            DataGridView3.CurrentRow.Cells(1).Style.BackColor = Color.Empty
        End If
        DataGridView3.CurrentCell.Selected = False
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        If DataGridView3.Rows.Count > 0 Then
            For i = 0 To DataGridView3.Rows.Count - 1
                DataGridView3.Rows(i).Cells(0).Value = True
                DataGridView3.Rows(i).Cells(0).Style.BackColor = SecAnaRenk
                DataGridView3.Rows(i).Cells(1).Style.BackColor = SecAltRenk
            Next
        End If
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        If DataGridView3.Rows.Count > 0 Then
            For i = 0 To DataGridView3.Rows.Count - 1
                DataGridView3.Rows(i).Cells(0).Value = False
                DataGridView3.Rows(i).Cells(0).Style.BackColor = Color.Empty
                DataGridView3.Rows(i).Cells(1).Style.BackColor = Color.Empty
            Next
        End If
    End Sub

    Private Sub Button7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button7.Click
        If DataGridView3.Rows.Count = 0 Then Exit Sub

        Dim gr_no As Integer
        Dim i As Integer
        Dim j As Integer
        ' True means no group is ticked; any ticked row sets it to False.
        Dim kayit_var As Boolean = True

        For i = 0 To DataGridView3.Rows.Count - 1
            If DataGridView3.Rows(i).Cells(0).Value = True Then
                kayit_var = False
            End If
        Next

        If kayit_var = True Then
            MsgBox("          Listeden Hicbir Grup Secmemissiniz.", , "Grup Secilmemis")
            Exit Sub
        End If

        ExcelBekle.Visible = True
        ' Refresh paints the wait label at once, because the loop below keeps the window from
        ' repainting until it ends.
        ExcelBekle.Refresh()

        Form28.DataGridView1.Rows.Clear()
        gr_no = 0
        For i = 0 To DataGridView3.Rows.Count - 1
            If DataGridView3.Rows(i).Cells(0).Value = True Then
                ' Reloads the contact table with only this group's contacts; the hidden grid reads
                ' them through its binding, so the loop below sees just this group.
                Me.Diger_kisilerTableAdapter.GrubaGoreBul(Me.SmsdataDataSet.diger_kisiler, Trim(DataGridView3.Rows(i).Cells(1).Value))
                If Diger_kisilerDataGridView.Rows.Count > 0 Then
                    For j = 0 To Diger_kisilerDataGridView.Rows.Count - 1
                        ' Each row is added ticked, with cells 1, 3 and 4 of the contact grid,
                        ' which are name, mobile phone and group.
                        Form28.DataGridView1.Rows.Add(True, Trim(Diger_kisilerDataGridView.Rows(j).Cells(1).Value), Trim(Diger_kisilerDataGridView.Rows(j).Cells(3).Value), Trim(Diger_kisilerDataGridView.Rows(j).Cells(4).Value))
                        ' gr_no is the index of the row just added and runs on across groups:
                        ' three contacts in the first group fill rows 0 to 2, and the next group
                        ' starts at 3.
                        Form28.DataGridView1.Rows(gr_no).Cells(0).Style.BackColor = SecAnaRenk
                        Form28.DataGridView1.Rows(gr_no).Cells(1).Style.BackColor = SecAltRenk
                        Form28.DataGridView1.Rows(gr_no).Cells(2).Style.BackColor = SecAltRenk
                        Form28.DataGridView1.Rows(gr_no).Cells(3).Style.BackColor = SecAltRenk
                        gr_no = gr_no + 1
                    Next
                End If
            End If
        Next

        ExcelBekle.Visible = False
        ' The SMS window opens modally, so this form waits until it is closed.
        Form28.ShowDialog()

    End Sub

End Class
