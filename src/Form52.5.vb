Partial Public Class Form52
    Inherits System.Windows.Forms.Form

    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        ' Checks run in this order, so a missing Excel list is reported before an empty selection
        ' or an empty online list.
        If DataGridView1.Rows.Count = 0 Then
            MsgBox("          Ogretmen Carsaf Excel Listenizden Henuz Hicbir Ogretmen Almamissiniz. Lutfen Once (OGRETMENLERI ve PROGRAMLARI GETIR) Butonuna Basarak Ogretmen ve Programlarinin Alinmasini Saglayiniz.", MsgBoxStyle.OkOnly, "Ogretmenler Alinmamis")
        ElseIf secilen_ogretmen_sayisi = 0 Then
            MsgBox("          Henuz Programini Online Sisteme Aktarmak Amaciyla Hicbir Ogretmen Secmemissiniz.", MsgBoxStyle.OkOnly, "Ogretmen Secilmemis")
        ElseIf DataGridView3.Rows.Count = 0 Then
            MsgBox("          Henuz Online Sisteme Kayitli Hicbir Ogretmeniniz Yoktur. Lutfen Oncelikle Ana Sayfadaki (Ogretmen Senkronizasyon) Bolumune Giderek Ogretmenlerinizi Online Sisteme Aktarin.", MsgBoxStyle.OkOnly, "Ogretmen Yok")
        Else
            ExcelBekle.Visible = True
            ExcelBekle.Refresh()
            Dim ogretmen As String
            Dim guncel_personel_adi_ogretmenler As String = ""
            Dim atılabilir_ogretmen_sayisi As Integer = 0
            Dim ogrt_uyg_sayı As Integer
            For i = 0 To DataGridView1.Rows.Count - 1
                ' Only ticked rows are matched; unticked rows keep whatever column 2 already holds
                ' and are skipped later by the same tick test.
                If DataGridView1.Rows(i).Cells(0).Value = True Then
                    ogretmen = DataGridView1.Rows(i).Cells(1).Value
                    ogrt_uyg_sayı = 0
                    For j = 0 To DataGridView3.Rows.Count - 1
                        ' The first online row with an equal name wins, so duplicate names online
                        ' always map to the earliest one.
                        If DataGridView3.Rows(j).Cells(1).Value = ogretmen Then
                            ogrt_uyg_sayı = 1
                            DataGridView1.Rows(i).Cells(2).Value = DataGridView3.Rows(j).Cells(0).Value
                            Exit For
                        End If
                    Next
                    ' Unmatched names are collected for the warning and counted so the progress
                    ' total excludes them.
                    If ogrt_uyg_sayı = 0 Then
                        ' Each name is followed by ", ", which the TrimEnd in the second message
                        ' strips from the end of the list.
                        guncel_personel_adi_ogretmenler = guncel_personel_adi_ogretmenler & ogretmen & ", "
                        atılabilir_ogretmen_sayisi = atılabilir_ogretmen_sayisi + 1
                    End If
                End If
            Next
            ' An empty list means every ticked teacher was matched, so the shorter confirmation is
            ' shown.
            If guncel_personel_adi_ogretmenler = "" Then
                If MsgBox("          Secmis Oldugunuz " & secilen_ogretmen_sayisi & " Ogretmenin Ders Programi, Online Sisteme Aktarilmaya Hazirdir. Bu Ogretmenlerin Online Sistemde Eskiden Kayitli Ders Programlari Varsa, Bu Ders Programlari Yenisi Ile Guncellenecektir." & vbCr & vbCr & _
                          "          Devam Edip Aktarma Islemini Tamamlamak Istediginizden Emin Misiniz?", MsgBoxStyle.YesNo, "Onay Alma") = MsgBoxResult.No Then
                    ExcelBekle.Visible = False
                    Exit Sub
                End If
            Else
                If MsgBox("          Secmis Oldugunuz " & secilen_ogretmen_sayisi & " Ogretmen Icinden Asagida Ad(lar)i Verilen " & atılabilir_ogretmen_sayisi & " Ogretmen, Online Sisteminizde Bulunamadi. Bu Sebeple Adi Gecen Ogretmen(ler)in Ders Programi Online Sisteme Yuklenemeyecektir. Kalan Ogretmenlerin Ders Programi, Online Sisteme Aktarilmaya Hazirdir. Bu Ogretmenlerin Online Sistemde Eskiden Kayitli Ders Programlari Varsa, Bu Ders Programlari Yenisi Ile Guncellenecektir." & vbCr & vbCr & _
                          guncel_personel_adi_ogretmenler.TrimEnd(","c, " "c) & vbCr & vbCr & _
                          "          Devam Edip Aktarma Islemini Tamamlamak Istediginizden Emin Misiniz?", MsgBoxStyle.YesNo, "Onay Alma") = MsgBoxResult.No Then
                    ExcelBekle.Visible = False
                    Exit Sub
                End If
            End If

            Dim ExcelObj
            Dim SayfaAdi As String
            Dim icerik As String
            Dim satır_sayisi As Integer
            Dim eklenecek_kayit_sayisi As Integer
            Dim eklenecek_sira_no As Integer
            ' Excel is driven late-bound through COM, and Cells below refers to the active sheet
            ' of the workbook opened next.
            ExcelObj = CreateObject("Excel.Application")
            Try
            ExcelObj.Visible = False
            ' The workbook path is built from the process's current directory, so starting the
            ' tool from another folder changes which file is read.
            ExcelObj.Workbooks.Open(My.Computer.FileSystem.CurrentDirectory & "\Guncel\" & "guncel.xlsx")
            WebBrowser1.Document.GetElementById("ders_sayisi").InnerText = ders_sayisi
            Dim ogrt_sayisi As Integer = 1
            Dim gonderildi As Boolean = True
            ' Example: 10 ticked and 2 unmatched gives 8, shown as "1/8" up to "8/8".
            eklenecek_kayit_sayisi = secilen_ogretmen_sayisi - atılabilir_ogretmen_sayisi
            For i = 0 To DataGridView1.Rows.Count - 1
                ' Sends only ticked rows that received an online value; an unmatched row's column
                ' 2 must be empty for it to be skipped.
                If DataGridView1.Rows(i).Cells(0).Value = True And DataGridView1.Rows(i).Cells(2).Value <> "" Then
                    SayfaAdi = DataGridView1.Rows(i).Cells(2).Value
                    ' Despite its name, this counts sheet columns; lessons start at column 4 and
                    ' the counter runs on through all seven days without resetting.
                    satır_sayisi = 4
                    DataGridView2.Rows.Clear()
                    ' After clearing, exactly seven rows are added so row indexes 0 to 6 always
                    ' exist for the days.
                    DataGridView2.Rows.Add(7)
                    If PAZARTESI.Rows.Count > 0 Then
                        For k = 0 To PAZARTESI.Rows.Count - 1
                            ' Example: with 8 Monday rows, Monday reads columns 4 to 11 of row i +
                            ' 6 and Tuesday starts at column 12; an empty cell trims to an empty
                            ' string and is skipped, but the column still advances.
                            icerik = Trim(ExcelObj.Cells(i + 6, satır_sayisi).Value)
                            If Len(icerik) > 0 Then
                                eklenecek_sira_no = PAZARTESI.Rows(k).Cells(0).Value
                                ' A Monday row whose column 0 is 3 writes into cell index 2;
                                ' sixteen consecutive spaces inside the text are replaced by a
                                ' dash.
                                DataGridView2.Rows(0).Cells(eklenecek_sira_no - 1).Value = icerik.Replace("                ", "-")
                            End If
                            satır_sayisi = satır_sayisi + 1
                        Next
                    End If
                    ' Each following day repeats the Monday pattern on its own DataGridView2 row,
                    ' continuing from the column where the previous day stopped.
                    If SALI.Rows.Count > 0 Then
                        For k = 0 To SALI.Rows.Count - 1
                            icerik = Trim(ExcelObj.Cells(i + 6, satır_sayisi).Value)
                            If Len(icerik) > 0 Then
                                eklenecek_sira_no = SALI.Rows(k).Cells(0).Value
                                DataGridView2.Rows(1).Cells(eklenecek_sira_no - 1).Value = icerik.Replace("                ", "-")
                            End If
                            satır_sayisi = satır_sayisi + 1
                        Next
                    End If
                    If CARSAMBA.Rows.Count > 0 Then
                        For k = 0 To CARSAMBA.Rows.Count - 1
                            icerik = Trim(ExcelObj.Cells(i + 6, satır_sayisi).Value)
                            If Len(icerik) > 0 Then
                                eklenecek_sira_no = CARSAMBA.Rows(k).Cells(0).Value
                                DataGridView2.Rows(2).Cells(eklenecek_sira_no - 1).Value = icerik.Replace("                ", "-")
                            End If
                            satır_sayisi = satır_sayisi + 1
                        Next
                    End If
                    If PERSEMBE.Rows.Count > 0 Then
                        For k = 0 To PERSEMBE.Rows.Count - 1
                            icerik = Trim(ExcelObj.Cells(i + 6, satır_sayisi).Value)
                            If Len(icerik) > 0 Then
                                eklenecek_sira_no = PERSEMBE.Rows(k).Cells(0).Value
                                DataGridView2.Rows(3).Cells(eklenecek_sira_no - 1).Value = icerik.Replace("                ", "-")
                            End If
                            satır_sayisi = satır_sayisi + 1
                        Next
                    End If
                    If CUMA.Rows.Count > 0 Then
                        For k = 0 To CUMA.Rows.Count - 1
                            icerik = Trim(ExcelObj.Cells(i + 6, satır_sayisi).Value)
                            If Len(icerik) > 0 Then
                                eklenecek_sira_no = CUMA.Rows(k).Cells(0).Value
                                DataGridView2.Rows(4).Cells(eklenecek_sira_no - 1).Value = icerik.Replace("                ", "-")
                            End If
                            satır_sayisi = satır_sayisi + 1
                        Next
                    End If
                    If CUMARTESI.Rows.Count > 0 Then
                        For k = 0 To CUMARTESI.Rows.Count - 1
                            icerik = Trim(ExcelObj.Cells(i + 6, satır_sayisi).Value)
                            If Len(icerik) > 0 Then
                                eklenecek_sira_no = CUMARTESI.Rows(k).Cells(0).Value
                                DataGridView2.Rows(5).Cells(eklenecek_sira_no - 1).Value = icerik.Replace("                ", "-")
                            End If
                            satır_sayisi = satır_sayisi + 1
                        Next
                    End If
                    If PAZAR.Rows.Count > 0 Then
                        For k = 0 To PAZAR.Rows.Count - 1
                            icerik = Trim(ExcelObj.Cells(i + 6, satır_sayisi).Value)
                            If Len(icerik) > 0 Then
                                eklenecek_sira_no = PAZAR.Rows(k).Cells(0).Value
                                DataGridView2.Rows(6).Cells(eklenecek_sira_no - 1).Value = icerik.Replace("                ", "-")
                            End If
                            satır_sayisi = satır_sayisi + 1
                        Next
                    End If
                    ' Progress is shown as the 1-based number of the teacher being sent over the
                    ' total computed above.
                    ExcelBekle.Text = "Gonderiliyor..." & vbCr & ogrt_sayisi & "/" & eklenecek_kayit_sayisi
                    ' A False result stops the loop, so teachers after the failing one are not
                    ' sent; the counter only advances on success.
                    If program_gonder(SayfaAdi) = False Then
                        MsgBox("          Ogretmen Programlariniz Gonderilmeye Calisirken Bir Hata Olustu. Lutfen Daha Sonra Tekrar Deneyiniz. Sorun Devam Ederse Musteri Hizmetlerimizi Arayiniz.", MsgBoxStyle.OkOnly, "PROGRAM GONDERILEMEDI")
                        gonderildi = False
                        Exit For
                    Else
                        ogrt_sayisi = ogrt_sayisi + 1
                    End If
                End If
            Next
            If gonderildi Then MsgBox("          Ogretmenlerinize Ait Ders Programlari Basariyla Online Sisteme Gonderildi.", MsgBoxStyle.OkOnly, "Islem Basarili")
            ExcelBekle.Text = "Lutfen Bekleyiniz..."
            ExcelBekle.Visible = False
            Finally
            ' Excel is closed only at this point; the earlier exits return before the workbook was
            ' opened.
            ExcelObj.Workbooks.Close()
            ExcelObj.Quit()
            End Try
        End If
    End Sub
End Class
