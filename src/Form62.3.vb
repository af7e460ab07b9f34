Partial Public Class Form62
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Builds a new Excel workbook from DataGridView1, with the title on row 1, headers on row 3
    ''' and one sheet row per grid row from row 4, then borders the header and data; it stops with a
    ''' message when the grid is empty.
    ''' </summary>
    Private Sub Label6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label6.Click
        If DataGridView1.Rows.Count = 0 Then MsgBox("          Listede Hicbir Ogrenci Yoktur.", MsgBoxStyle.OkOnly, "Liste Bos") : Exit Sub

        ' say is the next sheet row to write; tiksay keeps the header row so the border range can
        ' start there.
        Dim i, tiksay As Integer, say As Integer = 1

        ' Refresh paints the label at once, because the UI thread stays busy until the export
        ' ends.
        ExcelBekle.Visible = True : ExcelBekle.Refresh()


        Dim xlWBook, xlSheet, xlApp As Object
        ' Late binding through CreateObject needs Excel installed but no reference to its interop
        ' assembly.
        xlApp = CreateObject("Excel.Application")
        xlWBook = xlApp.Workbooks.Add
        xlSheet = xlWBook.Worksheets(1)

        xlSheet.PageSetup.LeftMargin = 94
        xlSheet.PageSetup.RightMargin = 15

        xlApp.Columns("A").columnwidth = 6
        xlApp.Columns("B").columnwidth = 20
        xlApp.Columns("C").columnwidth = 50
        xlApp.Columns("D").columnwidth = 10
        xlApp.Columns("E").columnwidth = 10
        xlApp.Columns("F").columnwidth = 10
        xlApp.Columns("G").columnwidth = 10


        xlApp.Cells(say, 1).Value = Today.Date & " TARİHLİ ÖĞRENCİ DEVAMSIZLIK RAPORU"
        xlApp.Cells(say, 1).Font.Bold = True
        say = say + 2
        xlApp.Cells(say, 1).Value = "NO"
        xlApp.Cells(say, 2).Value = "ADI SOYADI"
        xlApp.Cells(say, 3).Value = "SINIFI"
        xlApp.Cells(say, 4).Value = "OZURLU"
        xlApp.Cells(say, 5).Value = "OZURSUZ"
        xlApp.Cells(say, 6).Value = "GEC"
        xlApp.Cells(say, 7).Value = "TOPLAM"


        xlApp.Range(xlApp.Cells(say, 1), xlApp.Cells(say, 7)).Font.Bold = True
        tiksay = say
        say = say + 1

        ' Grid cells 2 to 8 map to sheet columns A to G, so cells 0 and 1 are never exported; with
        ' two grid rows, sheet rows 4 and 5 are filled and say ends at 6.
        For i = 0 To DataGridView1.Rows.Count - 1
            xlApp.Cells(say, 1).Value = DataGridView1.Rows(i).Cells(2).Value
            xlApp.Cells(say, 2).Value = DataGridView1.Rows(i).Cells(3).Value
            xlApp.Cells(say, 3).Value = DataGridView1.Rows(i).Cells(4).Value
            xlApp.Cells(say, 4).Value = DataGridView1.Rows(i).Cells(5).Value
            xlApp.Cells(say, 5).Value = DataGridView1.Rows(i).Cells(6).Value
            xlApp.Cells(say, 6).Value = DataGridView1.Rows(i).Cells(7).Value
            xlApp.Cells(say, 7).Value = DataGridView1.Rows(i).Cells(8).Value

            say = say + 1
        Next

        ' say - 1 is the last data row, so with two students the border covers A3:G5.
        xlApp.Range(xlApp.Cells(tiksay, 1), xlApp.Cells(say - 1, 7)).Borders.Color = 0L


        ' Excel appears only after filling, leaving the unsaved workbook open for the user.
        xlApp.Visible = True : ExcelBekle.Visible = False
        GC.Collect()


    End Sub

    ''' <summary>
    ''' Only CellValue1 picks the comparison; if CellValue2 cannot convert, the cast throws, Handled
    ''' stays False and the grid's default comparison is used.
    ''' </summary>
    Private Sub DataGridView1_SortCompare(ByVal sender As Object, _
           ByVal e As System.Windows.Forms.DataGridViewSortCompareEventArgs) _
           Handles DataGridView1.SortCompare

        ' Try to sort based on the cell value.
        If IsNumeric(e.CellValue1) Then
            Try
                Dim s1 As Decimal = e.CellValue1
                Dim s2 As Decimal = e.CellValue2

                If s1 = s2 Then
                    e.SortResult = 0
                ElseIf s1 < s2 Then
                    e.SortResult = -1
                Else
                    e.SortResult = 1
                End If

                e.Handled = True
            Catch ex As Exception
            End Try
        End If

        ' A value passing both tests is compared again as a date, and when those casts succeed the
        ' date result replaces the numeric one.
        If IsDate(e.CellValue1) Then
            Try
                Dim d1 As DateTime = e.CellValue1
                Dim d2 As DateTime = e.CellValue2

                If d1 = d2 Then
                    e.SortResult = 0
                ElseIf d1 < d2 Then
                    e.SortResult = -1
                Else
                    e.SortResult = 1
                End If

                e.Handled = True
            Catch ex As Exception
            End Try
        End If

    End Sub

    ''' <summary>
    ''' Returns cell 1 of the first row whose cell 0 equals ogrno, or an empty string when the grid
    ''' is empty or no row matches.
    ''' </summary>
    Public Function cepbul(ByVal ogrno As String)
        Dim cepno = ""
        If OgrencilerDataGridView.Rows.Count > 0 Then
            Dim i As Integer = 0
            For i = 0 To OgrencilerDataGridView.Rows.Count - 1
                If OgrencilerDataGridView.Rows(i).Cells(0).Value = ogrno Then
                    cepno = OgrencilerDataGridView.Rows(i).Cells(1).Value
                    Exit For
                End If
            Next
        End If

        Return cepno
    End Function

End Class
