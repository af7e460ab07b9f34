''' <summary>
''' Lets staff tick school classes and copies the students of those classes into another form's
''' grid. On load the hidden student grid is filled and sorted by class, and each distinct class
''' name becomes an unchecked row of DataGridView3. Clicking a row's content, or the select-all and
''' clear-all buttons, sets the check box and paints the row's cells in the same step, so the check
''' value and the colors always change together. Button7 then queries the student table once per
''' checked class and copies each result row into Form22 or Form44, chosen by Label2's text, before
''' showing that form modally.
''' </summary>
Public Class Form21

    ''' <summary>
    ''' Back color for the check cell of a ticked row. SecAltRenk colors the other cells, and
    ''' Color.Empty restores the grid default when a row is unticked.
    ''' </summary>
    Dim SecAnaRenk As Color = Color.FromArgb(28, 113, 170)
    Dim SecAltRenk As Color = Color.FromArgb(140, 198, 236)

    ''' <summary>
    ''' Builds one row per distinct class name by comparing each trimmed name with the one before
    ''' it. This removes duplicates only because Form21_Load sorted the hidden grid by class first.
    ''' For sorted names A, A, B, the first A is added, the second A matches and is skipped, and B
    ''' differs and is added. Always returns 1.
    ''' </summary>
    Function SiniflariDoldur()
        Dim SinifAdi1, SinifAdi2 As String

        DataGridView3.Rows.Clear()

        ' With no students the class list stays empty, and the click handlers and Button7 then
        ' stop early on their row-count checks.
        If OgrencilerDataGridView.Rows.Count = 0 Then
            Return 1
        End If

        SinifAdi1 = OgrencilerDataGridView.Rows(0).Cells(0).Value
        DataGridView3.Rows.Add(False, Trim(SinifAdi1))

        For O As Integer = 1 To OgrencilerDataGridView.Rows.Count - 1
            SinifAdi2 = Trim(OgrencilerDataGridView.Rows(O).Cells(0).Value)
            If Trim(SinifAdi2) <> Trim(SinifAdi1) Then
                DataGridView3.Rows.Add(False, Trim(SinifAdi2))
            End If
            SinifAdi1 = SinifAdi2
        Next

        Return 1
    End Function

    Private Sub Form21_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Order matters: fill the table, then sort by the class column, then build the class list
        ' from the sorted rows.
        Me.OgrencilerTableAdapter.Fill(Me.SmsdataDataSet.Ogrenciler)
        OgrencilerDataGridView.Sort(OgrencilerDataGridView.Columns(0), System.ComponentModel.ListSortDirection.Ascending)
        SiniflariDoldur()

        ExcelBekle.Visible = False
    End Sub

    Private Sub DataGridView3_SelectionChanged(sender As Object, e As EventArgs) Handles DataGridView3.SelectionChanged
        ' Clearing every selection keeps the row highlight off, so only the painted cells show
        ' which classes are ticked.
        DataGridView3.ClearSelection()
    End Sub

    Private Sub DataGridView3_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridView3.CellContentClick
        If DataGridView3.Rows.Count = 0 OrElse e.RowIndex < 0 Then Exit Sub

        ' Toggles the row that holds the current cell rather than e.RowIndex. The column is
        ' read-only, so this code flips the value, not the grid.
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

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        If DataGridView3.Rows.Count > 0 Then
            For O As Integer = 0 To DataGridView3.Rows.Count - 1
                DataGridView3.Rows(O).Cells(0).Value = True
                DataGridView3.Rows(O).Cells(0).Style.BackColor = SecAnaRenk
                DataGridView3.Rows(O).Cells(1).Style.BackColor = SecAltRenk
            Next
        End If
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        If DataGridView3.Rows.Count > 0 Then
            For O As Integer = 0 To DataGridView3.Rows.Count - 1
                DataGridView3.Rows(O).Cells(0).Value = False
                DataGridView3.Rows(O).Cells(0).Style.BackColor = Color.Empty
                DataGridView3.Rows(O).Cells(1).Style.BackColor = Color.Empty
            Next
        End If
    End Sub

    Private Sub Button7_Click(sender As Object, e As EventArgs) Handles Button7.Click
        If DataGridView3.Rows.Count = 0 Then Exit Sub

        ' Stays True only while no ticked row has been found, so True after the loop means nothing
        ' was ticked.
        Dim Secilen As Boolean = True

        Dim O, K As Integer

        For O = 0 To DataGridView3.Rows.Count - 1
            If DataGridView3.Rows(O).Cells(0).Value = True Then Secilen = False
        Next

        If Secilen = True Then
            MsgBox("          Listeden Hicbir Sinif Secmemissiniz.", MsgBoxStyle.OkOnly, "Sinif Secilmemis")
            Exit Sub
        End If

        ExcelBekle.Visible = True
        ' Refresh paints the wait label now, because the copying loop below runs on the UI thread
        ' and blocks repainting until it ends.
        ExcelBekle.Refresh()

        Dim Sayac As Integer
        ' Label2's text picks the target: "1" fills Form22 for sending and "2" fills Form44 for
        ' absence notices.
        If Label2.Text = "1" Then
            ' Sayac indexes the destination row just added. It stays correct because that grid is
            ' cleared first and rows from all classes are appended in order.
            Sayac = 0

            Form22.DataGridView1.Rows.Clear()
            For O = 0 To DataGridView3.Rows.Count - 1
                If DataGridView3.Rows(O).Cells(0).Value = True Then
                    ' The hidden grid is read right after this call, so its rows are whatever this
                    ' query for the ticked class name left in the bound Ogrenciler table.
                    OgrencilerTableAdapter.Sbul(Me.SmsdataDataSet.Ogrenciler, Trim(DataGridView3.Rows(O).Cells(1).Value))
                    If OgrencilerDataGridView.Rows.Count > 0 Then
                        For K = 0 To OgrencilerDataGridView.Rows.Count - 1
                            ' Column order here is tick, student name, student phone, parent name,
                            ' parent phone and class name, taken from hidden columns 1 to 4 plus
                            ' the class row's text.
                            Form22.DataGridView1.Rows.Add(True, Trim(OgrencilerDataGridView.Rows(K).Cells(1).Value), Trim(OgrencilerDataGridView.Rows(K).Cells(2).Value), Trim(OgrencilerDataGridView.Rows(K).Cells(3).Value), Trim(OgrencilerDataGridView.Rows(K).Cells(4).Value), Trim(DataGridView3.Rows(O).Cells(1).Value))

                            Form22.DataGridView1.Rows(Sayac).Cells(0).Style.BackColor = SecAnaRenk
                            Form22.DataGridView1.Rows(Sayac).Cells(1).Style.BackColor = SecAltRenk
                            Form22.DataGridView1.Rows(Sayac).Cells(2).Style.BackColor = SecAltRenk
                            Form22.DataGridView1.Rows(Sayac).Cells(3).Style.BackColor = SecAltRenk
                            Form22.DataGridView1.Rows(Sayac).Cells(4).Style.BackColor = SecAltRenk
                            Form22.DataGridView1.Rows(Sayac).Cells(5).Style.BackColor = SecAltRenk

                            Sayac += 1
                        Next
                    End If
                End If
            Next
            ExcelBekle.Visible = False
            Form22.ShowDialog()
        End If

        If Label2.Text = "2" Then
            Sayac = 0

            Form44.DataGridView1.Rows.Clear()
            For O = 0 To DataGridView3.Rows.Count - 1
                If DataGridView3.Rows(O).Cells(0).Value = True Then
                    OgrencilerTableAdapter.Sbul(Me.SmsdataDataSet.Ogrenciler, Trim(DataGridView3.Rows(O).Cells(1).Value))
                    If OgrencilerDataGridView.Rows.Count > 0 Then
                        For K = 0 To OgrencilerDataGridView.Rows.Count - 1

                            ' Form44 gets a different order: tick, class name, student code,
                            ' student name, parent name, parent phone, then two empty cells.
                            Form44.DataGridView1.Rows.Add(True, Trim(OgrencilerDataGridView.Rows(K).Cells(0).Value), Trim(OgrencilerDataGridView.Rows(K).Cells(5).Value), Trim(OgrencilerDataGridView.Rows(K).Cells(1).Value), Trim(OgrencilerDataGridView.Rows(K).Cells(3).Value), Trim(OgrencilerDataGridView.Rows(K).Cells(4).Value), "", "")
                            Form44.DataGridView1.Rows(Sayac).Cells(0).Style.BackColor = SecAnaRenk
                            Form44.DataGridView1.Rows(Sayac).Cells(1).Style.BackColor = SecAltRenk
                            Form44.DataGridView1.Rows(Sayac).Cells(2).Style.BackColor = SecAltRenk
                            Form44.DataGridView1.Rows(Sayac).Cells(3).Style.BackColor = SecAltRenk
                            Form44.DataGridView1.Rows(Sayac).Cells(4).Style.BackColor = SecAltRenk
                            Form44.DataGridView1.Rows(Sayac).Cells(5).Style.BackColor = SecAltRenk
                            Form44.DataGridView1.Rows(Sayac).Cells(6).Style.BackColor = SecAltRenk
                            Form44.DataGridView1.Rows(Sayac).Cells(7).Style.BackColor = SecAltRenk

                            Sayac += 1
                        Next
                    End If
                End If
            Next

            ' The bracketed tokens are placeholders. The template is set before Metin_Olustur is
            ' called, so that call sees this text.
            Form44.TextBox1.Text = "Sayın [AdSoyadV] Velisi olduğunuz okulumuzun [SinifAdi] öğrencilerinden [OgrNo] numaralı [AdSoyadO] aşağıda belirtilen günlerde okula devam etmemiştir. Yönetmelik gereğince, öğrenci, bir ders yılında 10 gün(**) özürsüz devamsızlık yaptığı takdirde başarısız sayılacaktır. Bu hususta görüşmek üzere ilgili müdür yardımcısına başvurmanızı önemle rica ederim."

            Form44.Metin_Olustur()
            ExcelBekle.Visible = False
            Form44.ShowDialog()
        End If

    End Sub
End Class
