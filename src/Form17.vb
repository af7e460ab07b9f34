''' <summary>
''' Excelden Diger Kisi Kaydi (Toplu). Button1 picks the workbook, Button2 lists its rows in
''' DataGridView1 and Button3 saves them. The sheet: a header row, then one row per contact: name,
''' birth date, phone, group. A group not yet in the group list is added to it.
''' </summary>
Public Class Form17

    Private Sub Form17_Load(sender As Object, e As EventArgs) Handles MyBase.Load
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
            DataGridView1.Rows.Add(HucreYazi(Excel.Cells(Satir, 1).Value), HucreYazi(Excel.Cells(Satir, 2).Value), HucreYazi(Excel.Cells(Satir, 3).Value), _
                                   HucreYazi(Excel.Cells(Satir, 4).Value))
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
    ''' Saves every listed contact with a new code. A row without a name or group is not saved and is
    ''' named in the last message.
    ''' </summary>
    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        If DataGridView1.Rows.Count = 0 Then
            MsgBox("          Excel Dosyanizdan Henuz Hicbir Kisi Alinmamis.", , "Kisi Yok")
            Exit Sub
        End If

        If MsgBox("          Listelenen " & DataGridView1.Rows.Count & " Kisi Grup Bilgileriyle Birlikte Sisteme Kaydedilecektir. Devam Etmek Istediginizden Emin Misiniz?", MsgBoxStyle.YesNo, "Onay Alma") = MsgBoxResult.No Then Exit Sub

        ExcelBekle.Visible = True
        ExcelBekle.Refresh()

        Dim Kaydedilen As Integer = 0
        Dim Kaydedilmeyen As String = ""
        For Each Satir As DataGridViewRow In DataGridView1.Rows
            Dim Adi As String = Trim(Satir.Cells(0).Value)
            Dim Grup As String = Trim(Satir.Cells(3).Value)
            If Len(Adi) = 0 OrElse Len(Grup) = 0 Then
                Kaydedilmeyen = Kaydedilmeyen & Adi & " " & Trim(Satir.Cells(2).Value) & vbCr
            Else
                If GruplarTableAdapter.Grup_Say(Grup) = 0 Then GruplarTableAdapter.Insert(YeniKod(Satir.Index), Grup)
                Diger_kisilerTableAdapter.Insert(YeniKod(Satir.Index), Adi, KayitTarihi(Satir.Cells(1).Value), CepNo(Satir.Cells(2).Value), Grup)
                Kaydedilen = Kaydedilen + 1
            End If
        Next

        DataGridView1.Rows.Clear()
        Label4.Text = "0"
        ExcelBekle.Visible = False
        If Kaydedilmeyen = "" Then
            MsgBox("          " & Kaydedilen & " Kisi Sisteme Basariyla Kaydedildi.!", , "Islem Basarili")
        Else
            MsgBox("          " & Kaydedilen & " Kisi Sisteme Basariyla Kaydedildi. Asagidaki Kisilerin Adi veya Grubu Bos Oldugu Icin Kaydedilmediler:" & vbCr & vbCr & Kaydedilmeyen, , "Kaydedilmeyen Kisiler Var")
        End If
    End Sub
End Class
