Imports System.ComponentModel

''' <summary>
''' Loads classes and students from the smsdata dataset into hidden bound grids, then copies student
''' rows into the unbound grid ogr, where column 0 is the tick and column 3 the hidden student code.
''' Because ogr is read-only, ticks are set only by code, and each tick also recolours cells 0 to 2.
''' Button2 counts the ticks, asks for confirmation, calls sinif_guncelle once per ticked row with
''' the chosen class name, then rebuilds the list through ogrenci_doldur.
''' </summary>
Public Class Form68
    ''' <summary>
    ''' SecAnaRenk colours the tick cell and SecAltRenk the name and class cells of a ticked row;
    ''' unticking resets them to Color.Empty.
    ''' </summary>
    Dim SecAnaRenk As Color = Color.FromArgb(28, 113, 170)
    Dim SecAltRenk As Color = Color.FromArgb(140, 198, 236)
    Private Sub Form68_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.SiniflarTableAdapter1.Fill(Me.SmsdataDataSet.Siniflar)

        ' Rows are read by display index below, so sorting by sinif_adi first puts the class names
        ' in the combo in ascending order.
        SiniflarDataGridView.Sort(SiniflarDataGridView.Columns(1), ListSortDirection.Ascending)


        ComboBox1.Items.Clear()
        If SiniflarDataGridView.Rows.Count > 0 Then

            For i As Integer = 0 To SiniflarDataGridView.Rows.Count - 1
                ' This trimmed name is the exact text Button2 later writes to each ticked student.
                ComboBox1.Items.Add(Trim(SiniflarDataGridView.Rows(i).Cells(1).Value))

            Next
            ' Runs only when at least one class exists, so the combo starts on the first class.
            ComboBox1.SelectedIndex = 0
        End If


        ogrenci_doldur()
        ExcelBekle.Visible = False
    End Sub

    Public Function ogrenci_doldur()
        Me.OgrencilerTableAdapter1.Fill(Me.SmsdataDataSet.Ogrenciler)

        ' Cleared before the empty check, so an empty table leaves an empty list rather than stale
        ' rows.
        ogr.Rows.Clear()

        Dim i As Integer
        If OgrencilerDataGridView.Rows.Count = 0 Then Exit Function

        ' Sorting by sinif_adi groups students by class, and the copy loop follows this display
        ' order.
        OgrencilerDataGridView.Sort(OgrencilerDataGridView.Columns(2), ListSortDirection.Ascending)


        For i = 0 To OgrencilerDataGridView.Rows.Count - 1
            ' Data columns 1, 2 and 0 (name, class, code) map to ogr columns 1 to 3, and every
            ' tick starts False, so a reload drops all earlier ticks and colours.
            ogr.Rows.Add(False, OgrencilerDataGridView.Rows(i).Cells(1).Value, OgrencilerDataGridView.Rows(i).Cells(2).Value, OgrencilerDataGridView.Rows(i).Cells(0).Value)
        Next

        Return 1
    End Function

    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        'tümünü seç
        If ogr.Rows.Count > 0 Then
            For indr As Integer = 0 To ogr.Rows.Count - 1

                ogr.Rows(indr).Cells(0).Value = True
                ogr.Rows(indr).Cells(0).Style.BackColor = SecAnaRenk
                ogr.Rows(indr).Cells(1).Style.BackColor = SecAltRenk
                ogr.Rows(indr).Cells(2).Style.BackColor = SecAltRenk


            Next
        End If
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        'seciliyi kaldir
        'tümünü kaldır 
        If ogr.Rows.Count > 0 Then
            For indr As Integer = 0 To ogr.Rows.Count - 1

                ogr.Rows(indr).Cells(0).Value = False
                ogr.Rows(indr).Cells(0).Style.BackColor = System.Drawing.Color.Empty
                ogr.Rows(indr).Cells(1).Style.BackColor = System.Drawing.Color.Empty
                ogr.Rows(indr).Cells(2).Style.BackColor = System.Drawing.Color.Empty


            Next
        End If
    End Sub


    Private Sub ogr_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles ogr.CellContentClick
        If ogr.Rows.Count = 0 OrElse e.RowIndex < 0 Then
            Exit Sub
        End If
        ' Reads CurrentRow, not e.ColumnIndex, so clicking the content of any cell in a row
        ' toggles that row's tick.
        If ogr.CurrentRow.Cells(0).Value = False Then
            ogr.CurrentRow.Cells(0).Value = True
            ogr.CurrentRow.Cells(0).Style.BackColor = SecAnaRenk
            ogr.CurrentRow.Cells(1).Style.BackColor = SecAltRenk
            ogr.CurrentRow.Cells(2).Style.BackColor = SecAltRenk
        Else
            ogr.CurrentRow.Cells(0).Value = False
            ogr.CurrentRow.Cells(0).Style.BackColor = System.Drawing.Color.Empty
            ogr.CurrentRow.Cells(1).Style.BackColor = System.Drawing.Color.Empty
            ogr.CurrentRow.Cells(2).Style.BackColor = System.Drawing.Color.Empty
        End If
        ogr.CurrentCell.Selected = False

    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click

        If ogr.Rows.Count = 0 Then Exit Sub

        Dim s As Integer
        Dim sayac As Integer = 0
        For s = 0 To ogr.Rows.Count - 1
            If ogr.Rows(s).Cells(0).Value = True Then
                sayac = sayac + 1
            End If
        Next

        If sayac = 0 Then
            MsgBox("SINIFINI GÜNCELLEMEK AMACIYLA HİÇBİR ÖĞRENCİ SEÇMEMİŞSİNİZ.", , "UYARI")
            Exit Sub
        End If
        ExcelBekle.Visible = True
        ' Refresh paints the wait label at once, because the work that follows runs on the UI
        ' thread.
        ExcelBekle.Refresh()
        Dim yenisiniflar As String = ComboBox1.Text

        If MsgBox("SEÇİLEN ÖĞRENCİLERİN SINIFLARI " & yenisiniflar & " OLACAK ŞEKİLDE GÜNCELLENECEKTİR. DEVAM EDİP GÜNCELLEME İŞLEMİNİ TAMAMLAMAK İSTEDİĞİNİZDEN EMİN MİSİNİZ?", MsgBoxStyle.YesNo, "ONAY ALMA") = MsgBoxResult.No Then
            ' Answering No hides the label again, and nothing is written.
            ExcelBekle.Visible = False
            Exit Sub
        End If


        For s = 0 To ogr.Rows.Count - 1
            If ogr.Rows(s).Cells(0).Value = True Then
                ' Makes one database call per ticked row, keyed by hidden column 3; for example,
                ' three ticked rows give three calls with the same class name.
                OgrencilerTableAdapter1.sinif_guncelle(yenisiniflar, ogr.Rows(s).Cells(3).Value)
            End If
        Next

        ' Reloading from the database shows the new classes and clears every tick.
        ogrenci_doldur()
        ExcelBekle.Visible = False


        MsgBox("SEÇİLEN ÖĞRENCİLERİN SINIFLARI " & yenisiniflar & " OLACAK ŞEKİLDE BAŞARIYLA GÜNCELLENMİŞTİR.", , "BAŞARI")

    End Sub



End Class
