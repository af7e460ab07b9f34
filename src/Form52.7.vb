Partial Public Class Form52
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Sends the timetables of the ticked classes to the online system, one class at a time. The
    ''' middle school workbook is read first, then the primary school one. For each class, the slots
    ''' of the seven day grids are read from one Excel row into two seven-row grids: one holds the
    ''' free lesson numbers and the other holds the lesson texts. program_gonder_ort or
    ''' program_gonder_ilk then submits them. The progress text shows the running count against
    ''' secilen_sinif_sayisi. The first failed send stops the whole run, and classes already sent
    ''' stay sent.
    ''' </summary>
    Private Sub Button8_Click(sender As Object, e As EventArgs) Handles Button8.Click
        ' An empty class list means the class-and-programme fetch has not run yet. The handler
        ' stops here, before Excel is started.
        If DataGridView4.Rows.Count = 0 Then
            MsgBox("          Sinif Carsaf Excel Listenizden Henuz Hicbir Sinif Almamissiniz. Lutfen Once (SINIFLAR ve PROGRAMLARINI GETIR) Butonuna Basarak Sinif ve Programlarinin Alinmasini Saglayiniz.", MsgBoxStyle.OkOnly, "Siniflar Alinmamis")
            Exit Sub
        End If
        ' secilen_sinif_sayisi is kept elsewhere. It is the total shown in the confirmation and
        ' used as the denominator of the progress counter, so it should match the number of ticked
        ' rows.
        If secilen_sinif_sayisi = 0 Then
            MsgBox("          Henuz Programini Online Sisteme Aktarmak Amaciyla Hicbir Sinif Secmemissiniz.", MsgBoxStyle.OkOnly, "Sinif Secilmemis")
            Exit Sub
        End If
        ' The wait panel is shown before the confirmation box. The No branch below therefore has
        ' to hide it again.
        ExcelBekle.Visible = True
        ExcelBekle.Refresh()
        Dim deger As String
        Dim sayac_excel As Integer
        Dim ilk_var As Boolean
        Dim indis_satir As Integer
        Dim Excel_Application As Object
        Dim orta_var As Boolean
        ' Only initialised here and never read afterwards in this handler.
        Dim sayac_top As Integer = 0
        Dim sayac_ek As Integer
        Dim deger_bul As Integer
        Dim sinif_adi As String
        ' Answering No is the last point where the handler can stop without having started an
        ' Excel process.
        If MsgBox("          Secmis Oldugunuz " & secilen_sinif_sayisi & " Sinifin Ders Programi, Online Sisteme Aktarilmaya Hazirdir. Bu Siniflarin Online Sistemde Eskiden Kayitli Ders Programlari Varsa, Bu Ders Programlari Yenisi Ile Guncellenecektir." & vbCr & vbCr & "          Devam Edip Aktarma Islemini Tamamlamak Istediginizden Emin Misiniz?", MsgBoxStyle.YesNo, "Onay Alma") = MsgBoxResult.No Then
            ExcelBekle.Visible = False
            Exit Sub
        End If
        ' The two workbooks are looked up under the Guncel folder of the current directory. A
        ' level whose file is missing is skipped entirely, and the other level is still processed.
        orta_var = My.Computer.FileSystem.FileExists(My.Computer.FileSystem.CurrentDirectory & "\Guncel\guncel_ort.xlsx")
        ilk_var = My.Computer.FileSystem.FileExists(My.Computer.FileSystem.CurrentDirectory & "\Guncel\guncel_ilk.xlsx")
        ' Excel is driven through late-bound COM, so every call below is resolved at run time. A
        ' misspelt member would only fail when that line runs.
        Excel_Application = CreateObject("Excel.Application")
        Try
        Excel_Application.Visible = False
        ' The progress counter starts at 1 and is shared by both passes. Primary classes therefore
        ' continue the count after the middle school ones, for example 4/6 after three middle
        ' school classes.
        sayac_excel = 1
        If orta_var = True Then
            ' Opening the workbook makes it the active one. The unqualified
            ' Excel_Application.Cells calls below read its active sheet.
            Excel_Application.Workbooks.Open(My.Computer.FileSystem.CurrentDirectory & "\Guncel\guncel_ort.xlsx")
            ' The page in WebBrowser1 must already be loaded and must contain an element with this
            ' id. The middle school lesson count is written into it before any middle school class
            ' is sent.
            WebBrowser1.Document.GetElementById("ders_sayisi_s").InnerText = ders_sayisi_orta
            ' sayac_ek picks the Excel row, and in this pass it advances for every ORT row of
            ' DataGridView4, whether ticked or not. The third ORT class in grid order is therefore
            ' read from Excel row 8.
            sayac_ek = 0
            For i = 0 To DataGridView4.Rows.Count - 1
                ' Column 0 is the tick box and column 2 the school level. Rows of the other level
                ' or unticked rows are skipped here. Unticked ORT rows still advance sayac_ek.
                If DataGridView4.Rows(i).Cells(0).Value = True And DataGridView4.Rows(i).Cells(2).Value = "ORT" Then
                    sinif_adi = DataGridView4.Rows(i).Cells(1).Value
                    ' Reading starts at column 5 (E). The index keeps increasing across all seven
                    ' days instead of restarting per day, so the days sit side by side along one
                    ' row.
                    indis_satir = 5
                    'DATAGRIDVIEW 5 VE DATAGRIDVIEW 6 SINIF BILGISI SIFIRLANIR.
                    DataGridView5.Rows.Clear()
                    ' One row per day, Monday at index 0 through Sunday at index 6. Each day loop
                    ' below writes only to its own row index.
                    DataGridView5.Rows.Add(7)
                    DataGridView6.Rows.Clear()
                    DataGridView6.Rows.Add(7)
                    ' gun bazinda onlara özel veritabanina göre donguye sokuluyor.
                    If PAZARTESI2.Rows.Count > 0 Then
                        For k = 0 To PAZARTESI2.Rows.Count - 1
                            ' The row is 6 plus the class offset and the column is the running
                            ' indis_satir.
                            Dim rnd2 = Excel_Application.Cells((sayac_ek) + 6, indis_satir)
                            deger = Trim(rnd2.Value)
                            ' The lesson number picks the target column as deger_bul minus 1, so
                            ' lesson 1 lands in column 0. The grids need at least as many columns
                            ' as the highest lesson number.
                            deger_bul = PAZARTESI2.Rows(k).Cells(0).Value
                            ' An empty cell counts as a free slot. Its lesson number goes into the
                            ' free-slot grid.
                            If Len(deger) = 0 Then
                                DataGridView5.Rows(0).Cells(deger_bul - 1).Value = deger_bul
                            ElseIf Len(deger) > 3 Then
                                ' Len greater than 3 guarantees that Substring(0, 4) cannot go out
                                ' of range. ETÜT must match exactly, while the other two are
                                ' matched as prefixes. A value of 1 to 3 characters falls through
                                ' both branches and leaves the slot blank in both grids.
                                If deger = "ETÜT" Or deger.Substring(0, 4) = "ÖĞLE" Or deger.Substring(0, 4) = "DENE" Then
                                    DataGridView5.Rows(0).Cells(deger_bul - 1).Value = deger_bul
                                Else
                                    ' A run of exactly nine spaces becomes a dash, so a value made
                                    ' of two parts separated by nine spaces is stored as
                                    ' part1-part2. Other runs of spaces are kept.
                                    DataGridView6.Rows(0).Cells(deger_bul - 1).Value = deger.Replace("         ", "-")
                                End If
                            End If
                            ' The column always advances, even when nothing was written, so later
                            ' slots and days stay aligned with their columns.
                            indis_satir = indis_satir + 1
                        Next
                    End If
                    ' The Tuesday to Sunday blocks repeat the Monday logic, each on its own day
                    ' grid and its own row of the two output grids.
                    If SALI2.Rows.Count > 0 Then
                        For k = 0 To SALI2.Rows.Count - 1
                            Dim rnd2 = Excel_Application.Cells((sayac_ek) + 6, indis_satir)
                            deger = Trim(rnd2.Value)
                            deger_bul = SALI2.Rows(k).Cells(0).Value
                            If Len(deger) = 0 Then
                                DataGridView5.Rows(1).Cells(deger_bul - 1).Value = deger_bul
                            ElseIf Len(deger) > 3 Then
                                If deger = "ETÜT" Or deger.Substring(0, 4) = "ÖĞLE" Or deger.Substring(0, 4) = "DENE" Then
                                    DataGridView5.Rows(1).Cells(deger_bul - 1).Value = deger_bul
                                Else
                                    DataGridView6.Rows(1).Cells(deger_bul - 1).Value = deger.Replace("         ", "-")
                                End If
                            End If
                            indis_satir = indis_satir + 1
                        Next
                    End If
                    If CARSAMBA2.Rows.Count > 0 Then
                        For k = 0 To CARSAMBA2.Rows.Count - 1
                            Dim rnd2 = Excel_Application.Cells((sayac_ek) + 6, indis_satir)
                            deger = Trim(rnd2.Value)
                            deger_bul = CARSAMBA2.Rows(k).Cells(0).Value
                            If Len(deger) = 0 Then
                                DataGridView5.Rows(2).Cells(deger_bul - 1).Value = deger_bul
                            ElseIf Len(deger) > 3 Then
                                If deger = "ETÜT" Or deger.Substring(0, 4) = "ÖĞLE" Or deger.Substring(0, 4) = "DENE" Then
                                    DataGridView5.Rows(2).Cells(deger_bul - 1).Value = deger_bul
                                Else
                                    DataGridView6.Rows(2).Cells(deger_bul - 1).Value = deger.Replace("         ", "-")
                                End If
                            End If
                            indis_satir = indis_satir + 1
                        Next
                    End If
                    If PERSEMBE2.Rows.Count > 0 Then
                        For k = 0 To PERSEMBE2.Rows.Count - 1
                            Dim rnd2 = Excel_Application.Cells((sayac_ek) + 6, indis_satir)
                            deger = Trim(rnd2.Value)
                            deger_bul = PERSEMBE2.Rows(k).Cells(0).Value
                            If Len(deger) = 0 Then
                                DataGridView5.Rows(3).Cells(deger_bul - 1).Value = deger_bul
                            ElseIf Len(deger) > 3 Then
                                If deger = "ETÜT" Or deger.Substring(0, 4) = "ÖĞLE" Or deger.Substring(0, 4) = "DENE" Then
                                    DataGridView5.Rows(3).Cells(deger_bul - 1).Value = deger_bul
                                Else
                                    DataGridView6.Rows(3).Cells(deger_bul - 1).Value = deger.Replace("         ", "-")
                                End If
                            End If
                            indis_satir = indis_satir + 1
                        Next
                    End If
                    If CUMA2.Rows.Count > 0 Then
                        For k = 0 To CUMA2.Rows.Count - 1
                            Dim rnd2 = Excel_Application.Cells((sayac_ek) + 6, indis_satir)
                            deger = Trim(rnd2.Value)
                            deger_bul = CUMA2.Rows(k).Cells(0).Value
                            If Len(deger) = 0 Then
                                DataGridView5.Rows(4).Cells(deger_bul - 1).Value = deger_bul
                            ElseIf Len(deger) > 3 Then
                                If deger = "ETÜT" Or deger.Substring(0, 4) = "ÖĞLE" Or deger.Substring(0, 4) = "DENE" Then
                                    DataGridView5.Rows(4).Cells(deger_bul - 1).Value = deger_bul
                                Else
                                    DataGridView6.Rows(4).Cells(deger_bul - 1).Value = deger.Replace("         ", "-")
                                End If
                            End If
                            indis_satir = indis_satir + 1
                        Next
                    End If
                    If CUMARTESI2.Rows.Count > 0 Then
                        For k = 0 To CUMARTESI2.Rows.Count - 1
                            Dim rnd2 = Excel_Application.Cells((sayac_ek) + 6, indis_satir)
                            deger = Trim(rnd2.Value)
                            deger_bul = CUMARTESI2.Rows(k).Cells(0).Value
                            If Len(deger) = 0 Then
                                DataGridView5.Rows(5).Cells(deger_bul - 1).Value = deger_bul
                            ElseIf Len(deger) > 3 Then
                                If deger = "ETÜT" Or deger.Substring(0, 4) = "ÖĞLE" Or deger.Substring(0, 4) = "DENE" Then
                                    DataGridView5.Rows(5).Cells(deger_bul - 1).Value = deger_bul
                                Else
                                    DataGridView6.Rows(5).Cells(deger_bul - 1).Value = deger.Replace("         ", "-")
                                End If
                            End If
                            indis_satir = indis_satir + 1
                        Next
                    End If
                    If PAZAR2.Rows.Count > 0 Then
                        For k = 0 To PAZAR2.Rows.Count - 1
                            Dim rnd2 = Excel_Application.Cells((sayac_ek) + 6, indis_satir)
                            deger = Trim(rnd2.Value)
                            deger_bul = PAZAR2.Rows(k).Cells(0).Value
                            If Len(deger) = 0 Then
                                DataGridView5.Rows(6).Cells(deger_bul - 1).Value = deger_bul
                            ElseIf Len(deger) > 3 Then
                                If deger = "ETÜT" Or deger.Substring(0, 4) = "ÖĞLE" Or deger.Substring(0, 4) = "DENE" Then
                                    DataGridView5.Rows(6).Cells(deger_bul - 1).Value = deger_bul
                                Else
                                    DataGridView6.Rows(6).Cells(deger_bul - 1).Value = deger.Replace("         ", "-")
                                End If
                            End If
                            indis_satir = indis_satir + 1
                        Next
                    End If
                    ' The progress text is updated before the send, so it shows the class
                    ' currently being sent.
                    ExcelBekle.Text = "Gonderiliyor..." & vbCr & sayac_excel & "/" & secilen_sinif_sayisi
                    ' program_gonder_ort is expected to send DataGridView5 and DataGridView6 under
                    ' this class name. Those grids were just refilled and are overwritten again
                    ' for the next class.
                    If program_gonder_ort(sinif_adi) = False Then
                        MsgBox("          ORTAOKUL Sinif Programlariniz Gonderilmeye Calisirken Bir Hata Olustu. Lutfen Daha Sonra Tekrar Deneyiniz. Sorun Devam Ederse Musteri Hizmetlerimizi Arayiniz.", MsgBoxStyle.OkOnly, "PROGRAM GONDERILEMEDI")
                        ExcelBekle.Text = "Lutfen Bekleyiniz..."
                        ExcelBekle.Visible = False
                        ' On failure all open workbooks are closed and Excel is quit before
                        ' leaving. Without this, a hidden Excel process would stay running.
                        Excel_Application.Workbooks.Close()
                        Excel_Application.Quit()
                        Exit Sub
                    Else
                        sayac_excel = sayac_excel + 1
                    End If
                End If
                ' This sits outside the ticked-and-ORT check, so every ORT grid row moves the
                ' middle school row offset.
                If DataGridView4.Rows(i).Cells(2).Value = "ORT" Then
                    sayac_ek = sayac_ek + 1
                End If
            Next
        End If
        ' If the middle school pass ran, its workbook is still open here. Opening the primary
        ' workbook makes it the active one for the reads below.
        If ilk_var = True Then
            Excel_Application.Workbooks.Open(My.Computer.FileSystem.CurrentDirectory & "\Guncel\guncel_ilk.xlsx")
            ' The same page element is overwritten with the primary lesson count before any
            ' primary class is sent.
            WebBrowser1.Document.GetElementById("ders_sayisi_s").InnerText = ders_sayisi_ilk
            ' The row offset restarts for the primary workbook, whose first class row is again row
            ' 6.
            sayac_ek = 0
            For i = 0 To DataGridView4.Rows.Count - 1
                ' The primary pass uses the same tick and level columns, but it reads the separate
                ' day grids ending in 3.
                If DataGridView4.Rows(i).Cells(0).Value = True And DataGridView4.Rows(i).Cells(2).Value = "ILK" Then
                    sinif_adi = DataGridView4.Rows(i).Cells(1).Value
                    indis_satir = 5
                    ' The grid roles are reversed compared with the middle school pass.
                    ' DataGridView7 receives the lesson texts and DataGridView8 receives the free
                    ' lesson numbers.
                    DataGridView7.Rows.Clear()
                    DataGridView7.Rows.Add(7)
                    DataGridView8.Rows.Clear()
                    DataGridView8.Rows.Add(7)
                    ' gun bazinda onlara özel veritabanina göre donguye sokuluyor.
                    If PAZARTESI3.Rows.Count > 0 Then
                        For k = 0 To PAZARTESI3.Rows.Count - 1
                            Dim rnd2 = Excel_Application.Cells((sayac_ek) + 6, indis_satir)
                            deger = Trim(rnd2.Value)
                            deger_bul = PAZARTESI3.Rows(k).Cells(0).Value
                            ' Free slots go to DataGridView8 here, not to the first grid that was
                            ' cleared.
                            If Len(deger) = 0 Then
                                DataGridView8.Rows(0).Cells(deger_bul - 1).Value = deger_bul
                            ElseIf Len(deger) > 3 Then
                                If deger = "ETÜT" Or deger.Substring(0, 4) = "ÖĞLE" Or deger.Substring(0, 4) = "DENE" Then
                                    DataGridView8.Rows(0).Cells(deger_bul - 1).Value = deger_bul
                                Else
                                    ' Lesson texts go to DataGridView7, again with nine-space runs
                                    ' replaced by a dash.
                                    DataGridView7.Rows(0).Cells(deger_bul - 1).Value = deger.Replace("         ", "-")
                                End If
                            End If
                            indis_satir = indis_satir + 1
                        Next
                    End If
                    If SALI3.Rows.Count > 0 Then
                        For k = 0 To SALI3.Rows.Count - 1
                            Dim rnd2 = Excel_Application.Cells((sayac_ek) + 6, indis_satir)
                            deger = Trim(rnd2.Value)
                            deger_bul = SALI3.Rows(k).Cells(0).Value
                            If Len(deger) = 0 Then
                                DataGridView8.Rows(1).Cells(deger_bul - 1).Value = deger_bul
                            ElseIf Len(deger) > 3 Then
                                If deger = "ETÜT" Or deger.Substring(0, 4) = "ÖĞLE" Or deger.Substring(0, 4) = "DENE" Then
                                    DataGridView8.Rows(1).Cells(deger_bul - 1).Value = deger_bul
                                Else
                                    DataGridView7.Rows(1).Cells(deger_bul - 1).Value = deger.Replace("         ", "-")
                                End If
                            End If
                            indis_satir = indis_satir + 1
                        Next
                    End If
                    If CARSAMBA3.Rows.Count > 0 Then
                        For k = 0 To CARSAMBA3.Rows.Count - 1
                            Dim rnd2 = Excel_Application.Cells((sayac_ek) + 6, indis_satir)
                            deger = Trim(rnd2.Value)
                            deger_bul = CARSAMBA3.Rows(k).Cells(0).Value
                            If Len(deger) = 0 Then
                                DataGridView8.Rows(2).Cells(deger_bul - 1).Value = deger_bul
                            ElseIf Len(deger) > 3 Then
                                If deger = "ETÜT" Or deger.Substring(0, 4) = "ÖĞLE" Or deger.Substring(0, 4) = "DENE" Then
                                    DataGridView8.Rows(2).Cells(deger_bul - 1).Value = deger_bul
                                Else
                                    DataGridView7.Rows(2).Cells(deger_bul - 1).Value = deger.Replace("         ", "-")
                                End If
                            End If
                            indis_satir = indis_satir + 1
                        Next
                    End If
                    If PERSEMBE3.Rows.Count > 0 Then
                        For k = 0 To PERSEMBE3.Rows.Count - 1
                            Dim rnd2 = Excel_Application.Cells((sayac_ek) + 6, indis_satir)
                            deger = Trim(rnd2.Value)
                            deger_bul = PERSEMBE3.Rows(k).Cells(0).Value
                            If Len(deger) = 0 Then
                                DataGridView8.Rows(3).Cells(deger_bul - 1).Value = deger_bul
                            ElseIf Len(deger) > 3 Then
                                If deger = "ETÜT" Or deger.Substring(0, 4) = "ÖĞLE" Or deger.Substring(0, 4) = "DENE" Then
                                    DataGridView8.Rows(3).Cells(deger_bul - 1).Value = deger_bul
                                Else
                                    DataGridView7.Rows(3).Cells(deger_bul - 1).Value = deger.Replace("         ", "-")
                                End If
                            End If
                            indis_satir = indis_satir + 1
                        Next
                    End If
                    If CUMA3.Rows.Count > 0 Then
                        For k = 0 To CUMA3.Rows.Count - 1
                            Dim rnd2 = Excel_Application.Cells((sayac_ek) + 6, indis_satir)
                            deger = Trim(rnd2.Value)
                            deger_bul = CUMA3.Rows(k).Cells(0).Value
                            If Len(deger) = 0 Then
                                DataGridView8.Rows(4).Cells(deger_bul - 1).Value = deger_bul
                            ElseIf Len(deger) > 3 Then
                                If deger = "ETÜT" Or deger.Substring(0, 4) = "ÖĞLE" Or deger.Substring(0, 4) = "DENE" Then
                                    DataGridView8.Rows(4).Cells(deger_bul - 1).Value = deger_bul
                                Else
                                    DataGridView7.Rows(4).Cells(deger_bul - 1).Value = deger.Replace("         ", "-")
                                End If
                            End If
                            indis_satir = indis_satir + 1
                        Next
                    End If
                    If CUMARTESI3.Rows.Count > 0 Then
                        For k = 0 To CUMARTESI3.Rows.Count - 1
                            Dim rnd2 = Excel_Application.Cells((sayac_ek) + 6, indis_satir)
                            deger = Trim(rnd2.Value)
                            deger_bul = CUMARTESI3.Rows(k).Cells(0).Value
                            If Len(deger) = 0 Then
                                DataGridView8.Rows(5).Cells(deger_bul - 1).Value = deger_bul
                            ElseIf Len(deger) > 3 Then
                                If deger = "ETÜT" Or deger.Substring(0, 4) = "ÖĞLE" Or deger.Substring(0, 4) = "DENE" Then
                                    DataGridView8.Rows(5).Cells(deger_bul - 1).Value = deger_bul
                                Else
                                    DataGridView7.Rows(5).Cells(deger_bul - 1).Value = deger.Replace("         ", "-")
                                End If
                            End If
                            indis_satir = indis_satir + 1
                        Next
                    End If
                    If PAZAR3.Rows.Count > 0 Then
                        For k = 0 To PAZAR3.Rows.Count - 1
                            Dim rnd2 = Excel_Application.Cells((sayac_ek) + 6, indis_satir)
                            deger = Trim(rnd2.Value)
                            deger_bul = PAZAR3.Rows(k).Cells(0).Value
                            If Len(deger) = 0 Then
                                DataGridView8.Rows(6).Cells(deger_bul - 1).Value = deger_bul
                            ElseIf Len(deger) > 3 Then
                                If deger = "ETÜT" Or deger.Substring(0, 4) = "ÖĞLE" Or deger.Substring(0, 4) = "DENE" Then
                                    DataGridView8.Rows(6).Cells(deger_bul - 1).Value = deger_bul
                                Else
                                    DataGridView7.Rows(6).Cells(deger_bul - 1).Value = deger.Replace("         ", "-")
                                End If
                            End If
                            indis_satir = indis_satir + 1
                        Next
                    End If
                    ExcelBekle.Text = "Gonderiliyor..." & vbCr & sayac_excel & "/" & secilen_sinif_sayisi

                    ' program_gonder_ilk is expected to send the DataGridView7 and DataGridView8
                    ' contents for this class. A False result ends the run just as in the middle
                    ' school pass.
                    If program_gonder_ilk(sinif_adi) = False Then
                        MsgBox("          ILKOKUL Sinif Programlariniz Gonderilmeye Calisirken Bir Hata Olustu. Lutfen Daha Sonra Tekrar Deneyiniz. Sorun Devam Ederse Musteri Hizmetlerimizi Arayiniz.", MsgBoxStyle.OkOnly, "PROGRAM GONDERILEMEDI")
                        ExcelBekle.Text = "Lutfen Bekleyiniz..."
                        ExcelBekle.Visible = False
                        Excel_Application.Workbooks.Close()
                        Excel_Application.Quit()
                        Exit Sub
                    Else
                        sayac_excel = sayac_excel + 1
                    End If
                End If
                ' As in the middle school pass, only ILK rows advance the offset. The Excel row
                ' therefore counts primary classes in grid order, whether ticked or not, and
                ' middle school rows in between do not shift it.
                If DataGridView4.Rows(i).Cells(2).Value = "ILK" Then
                    sayac_ek = sayac_ek + 1
                End If
            Next
        End If
        ' This point is reached whenever no send failed, including when neither workbook existed
        ' and nothing was sent. The success message is shown only when a workbook was read.
        ExcelBekle.Visible = False
        If orta_var = True Or ilk_var = True Then
            MsgBox("          Secili Siniflara Ait Ders Programlari Basariyla Online Sisteme Gonderildi.", MsgBoxStyle.OkOnly, "Islem Basarili")
        End If
        ExcelBekle.Text = "Lutfen Bekleyiniz..."
        ' Workbooks.Close closes every workbook opened above before Excel is quit, leaving no
        ' hidden Excel instance behind.
        Excel_Application.Workbooks.Close()
        Excel_Application.Quit()
        Catch
            Excel_Application.Workbooks.Close()
            Excel_Application.Quit()
            Throw
        End Try

    End Sub
End Class
