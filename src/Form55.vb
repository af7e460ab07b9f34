Public Class Form55

    Private Sub Form55_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Start from an empty grid, so the save button finds no rows until an import has run.
        DataGridView1.Rows.Clear()
        ' For the current year Y this offers "(Y-1)-Y" and "Y-(Y+1)". Index 0 selects the earlier
        ' pair, the year that has just ended.
        Dim vYear As String = Today.Year - 1
        Dim seperator As String = "-"
        Dim Year1 As String
        Dim Year2 As String
        Year1 = vYear & seperator & Today.Year
        Year2 = Today.Year & "-" & Today.Year + 1
        ComboBox1.Items.Add(Year1)
        ComboBox1.Items.Add(Year2)
        ComboBox1.SelectedIndex = 0
        ExcelBekle.Visible = False
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        OpenFD.InitialDirectory = 0
        OpenFD.Title = "Excel Dosyanizi Seciniz"
        OpenFD.RestoreDirectory = True
        OpenFD.Filter = "Dosya Formati (*.xlsx;*.xls)|*.xlsx;*.xls"
        Dim DialogGO As New DialogResult
        DialogGO = OpenFD.ShowDialog()
        If DialogGO = Windows.Forms.DialogResult.OK Then
            If OpenFD.CheckFileExists = True And OpenFD.CheckPathExists = True Then
                TextBox1.Text = OpenFD.FileName
            End If
        End If
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        Dim ExcelVeri1, ExcelVeri2 As String
        ' Worksheet row numbers start at 1. Starting at row 2 skips the header row.
        Dim Donguleri As Integer = 2
        Dim Devam As Boolean = True
        Dim objexcel As Object
        Dim objwb As Object
        Dim objws As Object
        Dim Ozursuz, Ozurlu, Toplam As Decimal
        Dim Adi As String
        If Microsoft.VisualBasic.Trim(TextBox1.Text) = "" Then
            MsgBox("Lutfen Bilgilerin Alinacagi Excel Dosyasini Seciniz. (Yukaridaki 'Gozat' Butonuna Basarak Excel Dosyanizi Bulunuz)", 0, "Excel Dosyasi Secilmemis")
            Exit Sub
        End If

        ExcelBekle.Visible = True
        ' Refresh paints the wait label before the long synchronous Excel work blocks the UI
        ' thread.
        ExcelBekle.Refresh()
        objexcel = CreateObject("Excel.Application") 'Yeni bir Excel uygulamasi olutur.
        Try
        objexcel.Visible = False 'Excel nesnesi diyalog penceresini görünür yapma 
        objwb = objexcel.Workbooks.Add 'Yeni bir Workbook nesnesine atama yap 
        objws = objwb.Worksheets(1) 'WorkSheet nesnesine atama yap
        ' objexcel.Cells reads the application's active sheet. After Open, that is the opened
        ' file's sheet, not the blank workbook added above.
        objexcel.Workbooks.Open(Microsoft.VisualBasic.Trim(TextBox1.Text)) 'Ýstediðimiz Excel dosyasýný açma
        'Öðrenci bilgilerinin düzenlenmesi baþlýyor
        DataGridView1.Rows.Clear()
        Do While Devam = True
            ' VB Trim turns an empty cell's Nothing into "". Column 3 goes into the grid's first
            ' column and column 4 into its second; Button3 reads them back in that order.
            Adi = Microsoft.VisualBasic.Trim(objexcel.Cells(Donguleri, 3).Value)
            ExcelVeri1 = Microsoft.VisualBasic.Trim(objexcel.Cells(Donguleri, 4).Value)
            ' An empty cell converts to 0. Text that is not numeric throws here.
            Ozursuz = objexcel.Cells(Donguleri, 10).Value
            Ozurlu = objexcel.Cells(Donguleri, 13).Value
            Toplam = Ozursuz + Ozurlu
            DataGridView1.Rows.Add(Adi, ExcelVeri1, Ozursuz, Ozurlu, Toplam)
            ExcelVeri1 = objexcel.Cells(Donguleri + 1, 3).Value
            ExcelVeri2 = objexcel.Cells(Donguleri + 2, 3).Value
            Dim ExcelVeri3 As String = objexcel.Cells(Donguleri + 3, 3).Value
            ' Reading stops only when the next three rows all have a blank column 3. Gaps of up to
            ' two blank rows are read through. If rows 5, 6 and 7 are blank, row 4 is the last row
            ' added.
            If Len(Trim(ExcelVeri1)) = 0 And Len(Trim(ExcelVeri2)) = 0 And Len(Trim(ExcelVeri3)) = 0 Then
                Devam = False
            Else
                Donguleri = Donguleri + 1
            End If
        Loop
        'Öðrenci bilgilerinin düzenlenmesi bitiyor
        Finally
        objexcel.Workbooks.Close
        objexcel.Quit
        ExcelBekle.Visible = False
        End Try
    End Sub

    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        ' AllowUserToAddRows is False, so no placeholder row is counted. Zero means no import has
        ' filled the grid.
        If DataGridView1.Rows.Count = 0 Then
            MsgBox("          Henuz Excel Dosyanizdan Hcbir Yoklama Alinmamis.", 0, "Eksik Bilgi")
            Exit Sub
        End If
        Dim Cevap As New DialogResult
        Cevap = MsgBox("          Daha Once Kaydetmis Oldugunuz Eski Yoklama (Excelden Alinip Kaydedilen) Varsa O Yoklamalar Silinip, Su Anda Aldiginiz Yeni Yoklamalar Sisteme Kaydedilecektir." _
              & Chr(13) & Chr(13) & "EGITIM OGRETIM YILININ DOGRU SECILDIGINDEN EMIN OLUN" & Chr(13) & Chr(13) & "          Devam Edip Kayit Islemini Tamamlamak Istediginizden Emin Misiniz?", 4, "ONAY")
        ' Style 4 shows Yes/No. Only No cancels; its value is 7 in both enums being compared.
        If Cevap = Windows.Forms.DialogResult.No Then Exit Sub
        ExcelBekle.Visible = True
        ExcelBekle.Refresh()

        ' EOY is one of the two year strings built in Form55_Load. Every saved row is stamped with
        ' it.
        Dim EOY As String = ComboBox1.Text
        ' The database path is resolved against the process's current directory.
        Dim ticari_yere As String = My.Computer.FileSystem.CurrentDirectory & "\smsdata.MDB"
        Dim TypeCODE As New Guid("00000100-0000-0010-8000-00AA006D2EA4")
        Dim DB2 As DAO.DBEngine
        ' DAO's DBEngine is created as Form54 creates it (no COM class lookup here).
        DB2 = New DAO.DBEngine()
        Dim MYDB1 As DAO.Database = DB2.OpenDatabase(ticari_yere)
        Dim MyField(10) As DAO.Field
        Dim ADI As String
        Dim Numara As String
        Dim OZRSZ As String
        Dim OZRLU As String
        Dim TOPLAM As String

        Dim MYDBRS As DAO.Recordset = MYDB1.OpenRecordset("yoklama_eski")
        ' The fields are fetched once and reused for every AddNew below.
        MyField(0) = MYDBRS.Fields("eoy")
        MyField(1) = MYDBRS.Fields("ogrenci_no")
        MyField(2) = MYDBRS.Fields("adi_soyadi")
        MyField(3) = MYDBRS.Fields("ozursuz")
        MyField(4) = MYDBRS.Fields("ozurlu")
        MyField(5) = MYDBRS.Fields("toplam")
        For I = 0 To DataGridView1.Rows.Count - 1
            Numara = DataGridView1.Rows(I).Cells(0).Value
            ADI = DataGridView1.Rows(I).Cells(1).Value
            ' Grid cell 2 holds the unexcused count. Through OZRLU and MyField(3), it ends up in
            ' the ozursuz field; cell 3 likewise reaches ozurlu.
            OZRSZ = DataGridView1.Rows(I).Cells(3).Value
            OZRLU = DataGridView1.Rows(I).Cells(2).Value
            TOPLAM = DataGridView1.Rows(I).Cells(4).Value

            ' Earlier rows for this year and student number are removed through the table adapter.
            ' The insert goes through the separate DAO recordset.
            Yoklama_eskiTableAdapter.Sil(EOY, Numara)
            MYDBRS.AddNew()
            MyField(0).Value = EOY
            MyField(1).Value = Numara
            MyField(2).Value = ADI
            MyField(3).Value = OZRLU
            MyField(4).Value = OZRSZ
            MyField(5).Value = TOPLAM
            ' Update commits the row that AddNew started. Each student is written on its own, so
            ' an error partway through keeps the rows already written.
            MYDBRS.Update(1)
        Next

        MYDB1.Close()
        ExcelBekle.Visible = False
        MsgBox("          Ogrencilerinizin Devamsizlik Bilgileri Sisteme Basariyla Islendi.", 0, "Islem Basarili")
    End Sub

End Class
