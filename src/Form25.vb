''' <summary>
''' Lists the staff's distinct subjects for ticking, then hands the teachers of the ticked subjects
''' to Form26 as recipients.
''' </summary>
Public Class Form25

    ''' <summary>
    ''' Tick colours: SecAnaRenk goes on the check cell and SecAltRenk on the other cells; unticking
    ''' sets Color.Empty so the grid's default style shows again.
    ''' </summary>
    Dim SecAnaRenk As Color = Color.FromArgb(28, 113, 170)
    Dim SecAltRenk As Color = Color.FromArgb(140, 198, 236)

    ''' <summary>
    ''' Adds a subject row only when the trimmed subject differs from the one before it, so it
    ''' relies on Form25_Load sorting by subject first; e.g. sorted Fen, Fen, Matematik gives two
    ''' rows. It always returns 1.
    ''' </summary>
    Function BranslariDoldur()

        DataGridView3.Rows.Clear()
        ' With no teachers the list stays empty, and the row-count checks in the button handlers
        ' then make them do nothing.
        If OgretmenlerDataGridView.Rows.Count = 0 Then
            Return 1
        End If
        Dim BransIlk As String = CStr(OgretmenlerDataGridView.Rows(0).Cells(2).Value)
        DataGridView3.Rows.Add(False, Trim(BransIlk))
        Dim BransSat As String

        For I As Integer = 1 To OgretmenlerDataGridView.Rows.Count - 1
            BransSat = Trim(OgretmenlerDataGridView.Rows(I).Cells(2).Value)
            If Trim(BransSat) <> Trim(BransIlk) Then DataGridView3.Rows.Add(False, Trim(BransSat))
            BransIlk = BransSat
        Next I
        Return 1

    End Function

    Private Sub Form25_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Order matters: fill the table, sort on column 2 (bransi), then build the subject list
        ' from the sorted rows.
        Me.OgretmenlerTableAdapter.Fill(Me.SmsdataDataSet.ogretmenler)
        OgretmenlerDataGridView.Sort(OgretmenlerDataGridView.Columns(2), System.ComponentModel.ListSortDirection.Ascending)
        BranslariDoldur()
        ExcelBekle.Visible = False

    End Sub


    Private Sub DataGridView3_SelectionChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles DataGridView3.SelectionChanged

        ' Clearing every new selection keeps the selection highlight from covering the tick
        ' colours.
        DataGridView3.ClearSelection()

    End Sub

    ''' <summary>
    ''' The grid is ReadOnly, so the tick is toggled here in code on CurrentRow, the row just
    ''' clicked.
    ''' </summary>
    Private Sub DataGridView3_CellContentClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView3.CellContentClick

        If DataGridView3.Rows.Count = 0 OrElse e.RowIndex < 0 Then Exit Sub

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
            For K As Integer = 0 To DataGridView3.Rows.Count - 1
                DataGridView3.Rows(K).Cells(0).Value = True
                DataGridView3.Rows(K).Cells(0).Style.BackColor = SecAnaRenk
                DataGridView3.Rows(K).Cells(1).Style.BackColor = SecAltRenk
            Next K
        End If

    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click

        If DataGridView3.Rows.Count > 0 Then
            For K As Integer = 0 To DataGridView3.Rows.Count - 1
                DataGridView3.Rows(K).Cells(0).Value = False
                DataGridView3.Rows(K).Cells(0).Style.BackColor = Color.Empty
                DataGridView3.Rows(K).Cells(1).Style.BackColor = Color.Empty
            Next K
        End If

    End Sub

    Private Sub Button7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button7.Click

        If DataGridView3.Rows.Count = 0 Then Exit Sub

        Dim Yazdir As Boolean = True
        ' Yazdir stays True only when no row is ticked.
        For J As Integer = 0 To DataGridView3.Rows.Count - 1
            If DataGridView3.Rows(J).Cells(0).Value = True Then Yazdir = False
        Next

        If Yazdir Then
            MsgBox("          Listeden Hicbir Brans Secmemissiniz.", MsgBoxStyle.OkOnly, "Brans Secilmemis")
            Exit Sub
        End If
        ExcelBekle.Visible = True
        ' Refresh paints the wait label now, since the loop below runs on the UI thread and
        ' nothing repaints until it ends.
        ExcelBekle.Refresh()

        ' Say is the next row index in Form26's grid, because rows from every ticked subject are
        ' appended to one list.
        Dim Say As Integer
        Form26.DataGridView1.Rows.Clear()
        Say = 0
        For I As Integer = 0 To DataGridView3.Rows.Count - 1

            If DataGridView3.Rows(I).Cells(0).Value = True Then
                ' BransaGoreBul refills the teachers table with this subject only, so the bound
                ' grid below lists just its teachers, and the full list loaded at start is gone.
                Me.OgretmenlerTableAdapter.BransaGoreBul(Me.SmsdataDataSet.ogretmenler, Trim(DataGridView3.Rows(I).Cells(1).Value))
                If OgretmenlerDataGridView.Rows.Count > 0 Then
                    For J As Integer = 0 To OgretmenlerDataGridView.Rows.Count - 1
                        ' Each teacher is added ticked, as name, mobile number (cell 4) and
                        ' subject (cell 2).
                        Form26.DataGridView1.Rows.Add(True, Trim(OgretmenlerDataGridView.Rows(J).Cells(1).Value), Trim(OgretmenlerDataGridView.Rows(J).Cells(4).Value), Trim(OgretmenlerDataGridView.Rows(J).Cells(2).Value))
                        Form26.DataGridView1.Rows(Say).Cells(0).Style.BackColor = SecAnaRenk
                        Form26.DataGridView1.Rows(Say).Cells(1).Style.BackColor = SecAltRenk
                        Form26.DataGridView1.Rows(Say).Cells(2).Style.BackColor = SecAltRenk
                        Form26.DataGridView1.Rows(Say).Cells(3).Style.BackColor = SecAltRenk
                        Say += 1
                    Next J
                End If
            End If
        Next I
        ExcelBekle.Visible = False
        ' Form26 opens modally, with its grid already filled.
        Form26.ShowDialog()

    End Sub


End Class
