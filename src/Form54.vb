Imports System.Data.OleDb
''' <summary>
''' Button1 puts the chosen file path in TextBox1, Button2 reads that workbook into DataGridView1,
''' and Button3 writes the grid's rows to the yoklama_eski table under the year picked in ComboBox1.
''' The grid is the only link between reading and saving, so Button3 saves whatever the last Button2
''' run left there.
''' </summary>
Public Class Form54

    Private Sub Button1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button1.Click
        OpenFD.InitialDirectory = 0
        OpenFD.Title = "Excel Dosyanizi Seciniz"
        OpenFD.RestoreDirectory = True
        OpenFD.Filter = "Dosya Formati (*.xlsx;*.xls)|*.xlsx;*.xls"
        Dim res2 = OpenFD.ShowDialog()

        If res2 = Windows.Forms.DialogResult.OK Then
            If OpenFD.CheckFileExists = True And OpenFD.CheckPathExists = True Then
                TextBox1.Text = OpenFD.FileName
            End If
        End If

    End Sub

    ''' <summary>
    ''' Each student's block starts on a row with "I.Dönem" in column 8. If the row below reads
    ''' "II.Dönem", the block is three rows long and the totals sit on its third row. If the row
    ''' below is blank, the block is two rows long and the totals sit on its second row. The loop
    ''' stops when column 8 is blank on both the current row and the next one.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Dim satir As Integer = 2
        Dim devam As Boolean = True
        Dim yonetmelik_donemi As String

        If Trim(TextBox1.Text) = "" Then
            MsgBox("Lutfen Bilgilerin Alinacagi Excel Dosyasini Seciniz. (Yukaridaki 'Gozat' Butonuna Basarak Excel Dosyanizi Bulunuz)", 0, "Excel Dosyasi Secilmemis")
            Exit Sub
        End If

        ExcelBekle.Visible = True
        ExcelBekle.Refresh()

        Dim xlapp As Object
        Dim xlwb As Object
        Dim xlsht As Object
        Dim kurum As String
        Dim isim As String

        Dim ozursuz As Decimal
        Dim ozurlu As Decimal
        Dim toplam As Decimal

        xlapp = CreateObject("Excel.Application")
        Try
        xlapp.Visible = False
        ' The Cells calls below read from Excel's active sheet. After Open, that is the sheet
        ' active in the opened file, not the blank workbook added here.
        xlwb = xlapp.Workbooks.Add
        xlsht = xlwb.Worksheets(1)
        xlapp.Workbooks.Open(Trim(TextBox1.Text))
        DataGridView1.Rows.Clear()

        While devam = True
            ' Column 1 holds the value shown as the student number. Column 3 holds the name.
            kurum = Trim(xlapp.Cells(satir, 1).Value)
            isim = Trim(xlapp.Cells(satir, 3).Value)
            If (Trim(xlapp.Cells(satir, 8).Value)) = "I.Dönem" And (Trim(xlapp.Cells(satir + 1, 8).Value)) = "II.Dönem" Then
                yonetmelik_donemi = "II"
            End If

            If Trim(xlapp.Cells(satir, 8).Value) = "I.Dönem" And Len(Trim(xlapp.Cells(satir + 1, 8).Value)) = 0 Then
                yonetmelik_donemi = "I"
            End If

            If Len(Trim(xlapp.Cells(satir, 8).Value)) = 0 And Len(Trim(xlapp.Cells(satir + 1, 8).Value)) = 0 Then
                yonetmelik_donemi = "BITTI"
            End If

            ' For example, a block at row 2 with "I.Dönem" in H2 and a blank H3 takes its totals
            ' from I3:K3, and the next block starts at row 4.
            If yonetmelik_donemi = "I" Then
                ozursuz = xlapp.Cells(satir + 1, 9).Value
                ozurlu = xlapp.Cells(satir + 1, 10).Value
                toplam = xlapp.Cells(satir + 1, 11).Value
            End If

            ' For example, a block at row 2 with "I.Dönem" in H2 and "II.Dönem" in H3 takes its
            ' totals from I4:K4, and the next block starts at row 5.
            If yonetmelik_donemi = "II" Then
                ozursuz = xlapp.Cells(satir + 2, 9).Value
                ozurlu = xlapp.Cells(satir + 2, 10).Value
                toplam = xlapp.Cells(satir + 2, 11).Value
            End If

            If yonetmelik_donemi <> "BITTI" And yonetmelik_donemi <> "" Then
                DataGridView1.Rows.Add(kurum, isim, ozursuz, ozurlu, toplam)
            End If

            If yonetmelik_donemi = "I" Then
                satir = satir + 2

            End If
            If yonetmelik_donemi = "II" Then
                satir = satir + 3

            End If
            If yonetmelik_donemi = "BITTI" Then
                devam = False
            End If
            If yonetmelik_donemi = "" Then satir = satir + 1

        End While

        Finally
        ' Workbooks.Close closes every open workbook, including the blank one added above. Quit
        ' then ends the hidden Excel instance.
        xlapp.Workbooks.Close()
        xlapp.Quit()
        End Try
        ExcelBekle.Visible = False

    End Sub

    ''' <summary>
    ''' Offers the previous-to-current and current-to-next school years, with the first one
    ''' selected. In 2024, for example, these are "2023-2024" and "2024-2025".
    ''' </summary>
    Private Sub Form54_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        DataGridView1.Rows.Clear()

        Dim ilk As String = Today.Year - 1
        Dim strcizgi As String = "-"
        Dim baslangic As String = Today.Year
        Dim bitis As String = Today.Year + 1
        Dim deneme1 As String = ilk & strcizgi & baslangic
        Dim deneme2 As String = baslangic & "-" & bitis

        ComboBox1.Items.Add(deneme1)
        ComboBox1.Items.Add(deneme2)
        ComboBox1.SelectedIndex = 0

        ExcelBekle.Visible = False
    End Sub

    ''' <summary>
    ''' Replaces data one student at a time, not the whole table. For each grid row, Sil runs for
    ''' that year and student number through the table adapter, and then a new record is added
    ''' through a DAO recordset on smsdata.MDB in the current directory.
    ''' </summary>
    Private Sub Button3_Click(sender As System.Object, e As System.EventArgs) Handles Button3.Click
        If DataGridView1.Rows.Count = 0 Then
            MsgBox("          Henuz Excel Dosyanizdan Hcbir Yoklama Alinmamis.", MsgBoxStyle.OkOnly, "Eksik Bilgi")
            Exit Sub
        End If

        If MsgBox("          Daha Once Kaydetmis Oldugunuz Eski Yoklama (Excelden Alinip Kaydedilen) Varsa O Yoklamalar Silinip, Su Anda Aldiginiz Yeni Yoklamalar Sisteme Kaydedilecektir." & Chr(13) & Chr(13) & "EGITIM OGRETIM YILININ DOGRU SECILDIGINDEN EMIN OLUN" & Chr(13) & Chr(13) & "          Devam Edip Kayit Islemini Tamamlamak Istediginizden Emin Misiniz?", MsgBoxStyle.YesNo, "ONAY") = vbNo Then
            Exit Sub
        End If

        ExcelBekle.Visible = True
        ExcelBekle.Refresh()

        Dim i As Integer
        Dim sno As String
        Dim nom As String
        Dim sob As String
        Dim sdo As String
        Dim stp As String

        Dim eog As String
        eog = ComboBox1.Text

        Dim dPath As String = My.Computer.FileSystem.CurrentDirectory + "\smsdata.MDB"

        Dim dbEngine As New DAO.DBEngine()
        Dim myDb As DAO.Database = dbEngine.OpenDatabase(dPath)
        Try

        Dim flds() As DAO.Field
        ReDim flds(10)

        Dim myRecordset1 As DAO.Recordset = myDb.OpenRecordset("yoklama_eski")

        flds(0) = myRecordset1.Fields("eoy")
        flds(1) = myRecordset1.Fields("ogrenci_no")
        flds(2) = myRecordset1.Fields("adi_soyadi")
        flds(3) = myRecordset1.Fields("ozursuz")
        flds(4) = myRecordset1.Fields("ozurlu")
        flds(5) = myRecordset1.Fields("toplam")

        For i = 0 To DataGridView1.Rows.Count - 1
            ' Cells 2 and 3 hold the unexcused and excused counts, in the order of the grid
            ' columns.
            sno = DataGridView1.Rows.Item(i).Cells(0).Value
            nom = DataGridView1.Rows.Item(i).Cells(1).Value
            sob = DataGridView1.Rows.Item(i).Cells(3).Value
            sdo = DataGridView1.Rows.Item(i).Cells(2).Value
            stp = DataGridView1.Rows.Item(i).Cells(4).Value

            Yoklama_eskiTableAdapter.Sil(eog, sno)

            myRecordset1.AddNew()
            flds(0).Value = eog
            flds(1).Value = sno
            flds(2).Value = nom
            ' sdo comes from grid cell 2 (Ozursuz) and sob from cell 3 (Ozurlu), so each count
            ' lands in the field of the same meaning.
            flds(3).Value = sdo
            flds(4).Value = sob
            flds(5).Value = stp

            myRecordset1.Update(1, 0)

        Next

        Finally
        myDb.Close()
        End Try


        ExcelBekle.Visible = False
        MsgBox("          Ogrencilerinizin Devamsizlik Bilgileri Sisteme Basariyla Islendi.", MsgBoxStyle.OkOnly, "Islem Basarili")

    End Sub
End Class
