Imports System
Imports System.Data.OleDb
Partial Public Class Form52
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Reads whichever of the two timetable workbooks exist through one hidden Excel instance,
    ''' secondary (ORT) first and then primary (ILK). Each pass fills DataGridView4 with class names
    ''' tagged by school level and fills one grid per weekday with lesson labels. It then sizes a
    ''' pair of lesson grids to the busiest day. Either file alone is enough, and the handler stops
    ''' before touching any grid only when both are absent.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' Holds the most recent non-empty day name from row 4, so the columns under one day
        ' heading inherit it. It is shared by both passes, so the primary pass starts with the
        ' last day seen by the secondary pass until its own row 4 sets a new one.
        Dim gun_yatayi As String
        Dim control As Boolean = My.Computer.FileSystem.FileExists(My.Computer.FileSystem.CurrentDirectory & "\Guncel\guncel_ort.xlsx")
        Dim control2 As Boolean = My.Computer.FileSystem.FileExists(My.Computer.FileSystem.CurrentDirectory & "\Guncel\guncel_ilk.xlsx")
        If control = False And control2 = False Then
            MsgBox("          Lutfen Oncelikle Ana Sayfadaki (KULLANICI SERVIS BILGILERI) Bolumune Girip, Nordazo Programindan Alacaginiz Sinifa Gore Carsaf Liste Excel Dosyanizi Bulup Ice Aktarma Islemini Yapiniz.", MsgBoxStyle.OkOnly, "UYARI")
            Return
        End If
        ' The wait indicator is shown and repainted at once because the Excel work below blocks
        ' the UI thread until the handler ends.
        ExcelBekle.Visible = True
        ExcelBekle.Refresh()


        ' Every grid this handler fills is emptied first, so a repeated click rebuilds from the
        ' files instead of appending. DataGridView4 keeps its columns (selection flag, class name,
        ' level tag), while the lesson grids also lose theirs because their column count is
        ' recomputed below.
        DataGridView4.Rows.Clear()
        DataGridView5.Rows.Clear()
        DataGridView5.Columns.Clear()
        DataGridView6.Rows.Clear()
        DataGridView6.Columns.Clear()

        DataGridView7.Rows.Clear()
        DataGridView7.Columns.Clear()
        DataGridView8.Rows.Clear()
        DataGridView8.Columns.Clear()
        secilen_sinif_sayisi = 0

        ' The per-day grids must start empty because their row counts become the lesson counts for
        ' each day. The 2 set belongs to the secondary file and the 3 set to the primary file.
        PAZARTESI2.Rows.Clear()
        SALI2.Rows.Clear()
        CARSAMBA2.Rows.Clear()
        PERSEMBE2.Rows.Clear()
        CUMA2.Rows.Clear()
        CUMARTESI2.Rows.Clear()
        PAZAR2.Rows.Clear()

        PAZARTESI3.Rows.Clear()
        SALI3.Rows.Clear()
        CARSAMBA3.Rows.Clear()
        PERSEMBE3.Rows.Clear()
        CUMA3.Rows.Clear()
        CUMARTESI3.Rows.Clear()
        PAZAR3.Rows.Clear()


        ' Late-bound Excel instance, kept hidden. Cells below refers to the active sheet of the
        ' most recently opened workbook.
        Dim excel As Object = CreateObject("Excel.Application")
        Try
        excel.Visible = False
        ' Slots 1 to 7 hold the Monday to Sunday lesson counts as text. Slots 0 and 8 are not
        ' used.
        Dim userRange(8) As String
        If control = True Then
            excel.Workbooks.Open(My.Computer.FileSystem.CurrentDirectory & "\Guncel\guncel_ort.xlsx")
            ' Cell C6 must hold the first class name. If it is empty, the file is treated as not
            ' having the expected layout and nothing from it is read.
            If Len(Trim(excel.Cells(6, 3).Value)) = 0 Then
                ExcelBekle.Visible = False
                MsgBox("          Ice Aktarmis Oldugunuz, ORTAOGRETIM Siniflarina Gore Carsaf Liste Excel Dosyasi Hatali veya Nordazo Programi Tarafindan Olusturulmus Bir Dosya Degil.", MsgBoxStyle.OkOnly, "Hata")
                excel.Workbooks.Close()
                excel.Quit()
                excel = Nothing
                Return
            Else
                ' Class names run down column C from row 6. Each row gets an unticked checkbox and
                ' a level tag, so classes from both files can share one grid.
                DataGridView4.Rows.Add(False, Trim(excel.Cells(6, 3).Value), "ORT")
                Dim i As Integer = 7

                ' The loop tests the row just added, so it stops one row past the list and that
                ' trailing empty row is removed next. For names in C6 to C8 and an empty C9, rows
                ' for C6 to C9 are added and C9's row is removed, leaving three.
                While Len(Trim(DataGridView4.Rows(DataGridView4.Rows.Count - 1).Cells(1).Value)) > 0
                    DataGridView4.Rows.Add(False, Trim(excel.Cells(i, 3).Value), "ORT")
                    i = i + 1

                End While
                If DataGridView4.Rows.Count > 0 Then
                    DataGridView4.Rows.RemoveAt(DataGridView4.Rows.Count - 1)
                End If


                Dim temp_gunleri As String
                Dim temp_gun As String
                Dim j As Integer = 5
                ' Lesson columns start at column E and end at the first column where both row 4
                ' and row 5 are empty. Row 4 carries a day name only at the start of each day's
                ' block, and row 5 carries a lesson heading in every column.
                While Len(Trim(excel.Cells(4, j).Value)) > 0 Or Len(Trim(excel.Cells(5, j).Value)) > 0
                    temp_gunleri = Trim(excel.Cells(4, j).Value)
                    If Len(temp_gunleri) > 0 Then
                        gun_yatayi = temp_gunleri
                    End If
                    ' Day names are matched exactly after trimming, using Turkish dotted capitals.
                    ' A column under an unrecognised day adds to no grid but still advances j.
                    ' Each row-5 heading under a known day must have at least two characters,
                    ' because its first two characters, trimmed, become the lesson label.
                    If Trim(gun_yatayi) = "PAZARTESİ" Then
                        temp_gun = excel.Cells(5, j).Value
                        PAZARTESI2.Rows.Add(Trim(temp_gun.Substring(0, 2)))
                    End If
                    If Trim(gun_yatayi) = "SALI" Then
                        temp_gun = excel.Cells(5, j).Value
                        SALI2.Rows.Add(Trim(temp_gun.Substring(0, 2)))
                    End If
                    If Trim(gun_yatayi) = "ÇARŞAMBA" Then
                        temp_gun = excel.Cells(5, j).Value
                        CARSAMBA2.Rows.Add(Trim(temp_gun.Substring(0, 2)))
                    End If
                    If Trim(gun_yatayi) = "PERŞEMBE" Then
                        temp_gun = excel.Cells(5, j).Value
                        PERSEMBE2.Rows.Add(Trim(temp_gun.Substring(0, 2)))
                    End If
                    If Trim(gun_yatayi) = "CUMA" Then
                        temp_gun = excel.Cells(5, j).Value
                        CUMA2.Rows.Add(Trim(temp_gun.Substring(0, 2)))
                    End If
                    If Trim(gun_yatayi) = "CUMARTESİ" Then
                        temp_gun = excel.Cells(5, j).Value
                        CUMARTESI2.Rows.Add(Trim(temp_gun.Substring(0, 2)))
                    End If
                    If Trim(gun_yatayi) = "PAZAR" Then
                        temp_gun = excel.Cells(5, j).Value
                        PAZAR2.Rows.Add(Trim(temp_gun.Substring(0, 2)))
                    End If

                    j = j + 1
                End While

                ' If j is still 5, column E had neither a day name nor a lesson heading, so the
                ' sheet holds no timetable.
                If j = 5 Then
                    ExcelBekle.Visible = False
                    MsgBox("          ORTAOGRETIM Sinif Carsaf Excel Tablonuzda Haftanin Gunlerine Ait Ders Bulunamadi.", MsgBoxStyle.OkOnly, "Hata")
                    excel.Workbooks.Close()
                    excel.Quit()
                    excel = Nothing
                    Return
                Else
                    ' The busiest day decides the grid width: counts 8, 8, 7, 8, 6, 0, 0 give
                    ' ders_sayisi 8. The counts are stored as text, and comparing them with the
                    ' Integer converts them back to numbers, so 10 ranks above 9.
                    Dim ders_sayisi As Integer
                    userRange(1) = CStr(PAZARTESI2.Rows.Count)
                    userRange(2) = CStr(SALI2.Rows.Count)
                    userRange(3) = CStr(CARSAMBA2.Rows.Count)
                    userRange(4) = CStr(PERSEMBE2.Rows.Count)
                    userRange(5) = CStr(CUMA2.Rows.Count)
                    userRange(6) = CStr(CUMARTESI2.Rows.Count)
                    userRange(7) = CStr(PAZAR2.Rows.Count)
                    ders_sayisi = userRange(1)
                    If userRange(2) > ders_sayisi Then
                        ders_sayisi = userRange(2)
                    End If
                    If userRange(3) > ders_sayisi Then
                        ders_sayisi = userRange(3)
                    End If
                    If userRange(4) > ders_sayisi Then
                        ders_sayisi = userRange(4)
                    End If
                    If userRange(5) > ders_sayisi Then
                        ders_sayisi = userRange(5)
                    End If
                    If userRange(6) > ders_sayisi Then
                        ders_sayisi = userRange(6)
                    End If
                    If userRange(7) > ders_sayisi Then
                        ders_sayisi = userRange(7)
                    End If
                    ' Both grids of a level share the same column count, at 90 pixels per column
                    ' plus 4, so 8 lessons give a width of 724. Each grid gets seven rows, one per
                    ' weekday.
                    DataGridView5.ColumnCount = ders_sayisi
                    DataGridView6.ColumnCount = ders_sayisi
                    ' The lesson count is kept in ders_sayisi_orta after this handler returns.
                    ders_sayisi_orta = ders_sayisi

                    For i = 0 To DataGridView6.Columns.Count - 1
                        DataGridView5.Columns(i).Width = 90
                        DataGridView6.Columns(i).Width = 90
                    Next

                    DataGridView5.Width = DataGridView5.Columns.Count * 90 + 4
                    DataGridView5.Rows.Add(7)
                    DataGridView6.Width = DataGridView6.Columns.Count * 90 + 4
                    DataGridView6.Rows.Add(7)
                End If
            End If

        End If

        ' The primary pass mirrors the secondary one, using the 3 day grids, DataGridView7 and
        ' DataGridView8. Here each failure hides the indicator, quits Excel and returns at once.
        If control2 = True Then
            ' Opening this workbook makes it the active one, so the Cells reads below come from
            ' the primary file even when the secondary file was read first.
            excel.Workbooks.Open(My.Computer.FileSystem.CurrentDirectory & "\Guncel\guncel_ilk.xlsx")
            If Len(Trim(excel.Cells(6, 3).Value)) = 0 Then
                ExcelBekle.Visible = False
                MsgBox("          Ice Aktarmis Oldugunuz, ILKOGRETIM Siniflarina Gore Carsaf Liste Excel Dosyasi Hatali veya Nordazo Programi Tarafindan Olusturulmus Bir Dosya Degil.", MsgBoxStyle.OkOnly, "Hata")
                excel.Workbooks.Close()
                excel.Quit()
                excel = Nothing
                Return
            End If
            ' Primary classes are appended after any secondary classes in the same grid and tagged
            ' ILK.
            DataGridView4.Rows.Add(False, Trim(excel.Cells(6, 3).Value), "ILK")
            Dim i As Integer = 7

            While Len(Trim(DataGridView4.Rows(DataGridView4.Rows.Count - 1).Cells(1).Value)) > 0
                DataGridView4.Rows.Add(False, Trim(excel.Cells(i, 3).Value), "ILK")
                i = i + 1

            End While
            If DataGridView4.Rows.Count > 0 Then
                DataGridView4.Rows.RemoveAt(DataGridView4.Rows.Count - 1)
            End If


            Dim temp_gunleri As String
            Dim temp_gun As String
            Dim j As Integer = 5
            While Len(Trim(excel.Cells(4, j).Value)) > 0 Or Len(Trim(excel.Cells(5, j).Value)) > 0
                temp_gunleri = Trim(excel.Cells(4, j).Value)
                If Len(temp_gunleri) > 0 Then
                    gun_yatayi = temp_gunleri
                End If
                If Trim(gun_yatayi) = "PAZARTESİ" Then
                    temp_gun = excel.Cells(5, j).Value
                    PAZARTESI3.Rows.Add(Trim(temp_gun.Substring(0, 2)))
                End If
                If Trim(gun_yatayi) = "SALI" Then
                    temp_gun = excel.Cells(5, j).Value
                    SALI3.Rows.Add(Trim(temp_gun.Substring(0, 2)))
                End If
                If Trim(gun_yatayi) = "ÇARŞAMBA" Then
                    temp_gun = excel.Cells(5, j).Value
                    CARSAMBA3.Rows.Add(Trim(temp_gun.Substring(0, 2)))
                End If
                If Trim(gun_yatayi) = "PERŞEMBE" Then
                    temp_gun = excel.Cells(5, j).Value
                    PERSEMBE3.Rows.Add(Trim(temp_gun.Substring(0, 2)))
                End If
                If Trim(gun_yatayi) = "CUMA" Then
                    temp_gun = excel.Cells(5, j).Value
                    CUMA3.Rows.Add(Trim(temp_gun.Substring(0, 2)))
                End If
                If Trim(gun_yatayi) = "CUMARTESİ" Then
                    temp_gun = excel.Cells(5, j).Value
                    CUMARTESI3.Rows.Add(Trim(temp_gun.Substring(0, 2)))
                End If
                If Trim(gun_yatayi) = "PAZAR" Then
                    temp_gun = excel.Cells(5, j).Value
                    PAZAR3.Rows.Add(Trim(temp_gun.Substring(0, 2)))
                End If

                j = j + 1
            End While

            ' As in the secondary pass, a j of 5 means column E held no day name or lesson
            ' heading.
            If j = 5 Then
                ExcelBekle.Visible = False
                MsgBox("          ILKOGRETIM Sinif Carsaf Excel Tablonuzda Haftanin Gunlerine Ait Ders Bulunamadi.", MsgBoxStyle.OkOnly, "Hata")
                excel.Workbooks.Close()
                excel.Quit()
                excel = Nothing
                Return
            End If

            ' The same busiest-day rule is applied to the primary day grids, and the result is
            ' kept in ders_sayisi_ilk.
            Dim ders_sayisi As Integer
            userRange(1) = CStr(PAZARTESI3.Rows.Count)
            userRange(2) = CStr(SALI3.Rows.Count)
            userRange(3) = CStr(CARSAMBA3.Rows.Count)
            userRange(4) = CStr(PERSEMBE3.Rows.Count)
            userRange(5) = CStr(CUMA3.Rows.Count)
            userRange(6) = CStr(CUMARTESI3.Rows.Count)
            userRange(7) = CStr(PAZAR3.Rows.Count)
            ders_sayisi = userRange(1)
            If userRange(2) > ders_sayisi Then
                ders_sayisi = userRange(2)
            End If
            If userRange(3) > ders_sayisi Then
                ders_sayisi = userRange(3)
            End If
            If userRange(4) > ders_sayisi Then
                ders_sayisi = userRange(4)
            End If
            If userRange(5) > ders_sayisi Then
                ders_sayisi = userRange(5)
            End If
            If userRange(6) > ders_sayisi Then
                ders_sayisi = userRange(6)
            End If
            If userRange(7) > ders_sayisi Then
                ders_sayisi = userRange(7)
            End If

            DataGridView7.ColumnCount = ders_sayisi
            DataGridView8.ColumnCount = ders_sayisi
            ders_sayisi_ilk = ders_sayisi

            For i = 0 To DataGridView7.Columns.Count - 1
                DataGridView7.Columns(i).Width = 90
                DataGridView8.Columns(i).Width = 90
            Next

            DataGridView7.Width = DataGridView7.Columns.Count * 90 + 4
            DataGridView7.Rows.Add(7)
            DataGridView8.Width = DataGridView8.Columns.Count * 90 + 4
            DataGridView8.Rows.Add(7)



        End If
        Finally
        ' Workbooks.Close closes every workbook the instance opened, so this one call releases
        ' both files before Excel is quit.
        If excel IsNot Nothing Then
            excel.Workbooks.Close()
            excel.Quit()
        End If
        ExcelBekle.Visible = False
        End Try

    End Sub

End Class
