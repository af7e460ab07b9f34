''' <summary>
''' Excelden Diger Kisi Kaydi (Grup Bazinda). Button1 picks the workbook, Button2 lists its rows in
''' DataGridView1 and Button3 saves them as contacts of the group chosen in ComboBox1. The sheet: a
''' header row, then one row per contact: name, birth date, phone.
''' </summary>
Public Class Form16

    Private Sub Form16_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.GruplarTableAdapter.Fill(Me.SmsdataDataSet.gruplar)
        DataGridView1.Rows.Clear()
        ExcelBekle.Visible = False
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        OpenFD.InitialDirectory = Environment.GetFolderPath(Environment.SpecialFolder.Desktop)
        OpenFD.Title = "Excel Dosyanizi Seciniz"
        OpenFD.RestoreDirectory = True
        OpenFD.Filter = "Dosya Formati (*.xlsx;*.xls)|*.xlsx;*.xls"
        Dim Sonuc As DialogResult = OpenFD.ShowDialog()
        If Sonuc = Windows.Forms.DialogResult.OK Then
            If OpenFD.CheckFileExists = True And OpenFD.CheckPathExists = True Then
                TextBox1.Text = OpenFD.FileName
            End If
        End If
    End Sub

    ''' <summary>
    ''' Reads from row 2 down to the first row whose name and birth date are both empty.
    ''' </summary>
    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        If Trim(TextBox1.Text) = "" Then
            MsgBox("Lutfen Bilgilerin Alinacagi Excel Dosyasini Seciniz. (Yukaridaki 'Gozat' Butonuna Basarak Excel Dosyanizi Bulunuz)", , "Excel Dosyasi Secilmemis")
            Exit Sub
        End If

        ExcelBekle.Visible = True
        ExcelBekle.Refresh()

        Dim Excel As Object = CreateObject("Excel.Application")
        Try
        Excel.Visible = False
        Excel.Workbooks.Open(Trim(TextBox1.Text))

        DataGridView1.Rows.Clear()
        Dim Satir As Integer = 2
        Do While Len(HucreYazi(Excel.Cells(Satir, 1).Value)) > 0 Or Len(HucreYazi(Excel.Cells(Satir, 2).Value)) > 0
            DataGridView1.Rows.Add(HucreYazi(Excel.Cells(Satir, 1).Value), HucreYazi(Excel.Cells(Satir, 2).Value), HucreYazi(Excel.Cells(Satir, 3).Value))
            Satir = Satir + 1
        Loop

        Finally
        Excel.Workbooks.Close()
        Excel.Quit()
        End Try
        ExcelBekle.Visible = False
        Label4.Text = DataGridView1.Rows.Count
    End Sub

    ''' <summary>
    ''' Saves every listed contact into the chosen group with a new code; a row without a name is not
    ''' saved.
    ''' </summary>
    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        If DataGridView1.Rows.Count = 0 Then
            MsgBox("          Excel Dosyanizdan Henuz Hicbir Kisi Alinmamis.", , "Kisi Yok")
            Exit Sub
        End If

        If Len(Trim(ComboBox1.Text)) = 0 Then
            MsgBox("          Kisiler Icin Hicbir Grup Secmemissiniz!. Kisi Kaydetmeye Baslamadan Once Programin Ana Menusundeki (Siniflar - Branslar - Gruplar) Bolumune Girip, Gruplarinizin Bir Listesini Sisteme Eklemeniz Gerekmektedir. Bu Islemi Tamamladiktan Sonra, Listeden Kisilerin Grubunu Secmeniz Yeterli Olacaktir.", , "Grup Secilmemis")
            Exit Sub
        End If

        If MsgBox("          Listelenen " & DataGridView1.Rows.Count & " Kisi " & Trim(ComboBox1.Text) & " Grubuna Kaydedilecektir. Devam Etmek Istediginizden Emin Misiniz?", MsgBoxStyle.YesNo, "Onay Alma") = MsgBoxResult.No Then Exit Sub

        ExcelBekle.Visible = True
        ExcelBekle.Refresh()

        Dim Kaydedilen As Integer = 0
        For Each Satir As DataGridViewRow In DataGridView1.Rows
            If Len(Trim(Satir.Cells(0).Value)) > 0 Then
                Diger_kisilerTableAdapter.Insert(YeniKod(Satir.Index), Trim(Satir.Cells(0).Value), KayitTarihi(Satir.Cells(1).Value), CepNo(Satir.Cells(2).Value), Trim(ComboBox1.Text))
                Kaydedilen = Kaydedilen + 1
            End If
        Next

        DataGridView1.Rows.Clear()
        Label4.Text = "0"
        ExcelBekle.Visible = False
        MsgBox("          " & Kaydedilen & " Kisi Sisteme Basariyla Kaydedildi.!", , "Islem Basarili")
    End Sub
End Class
