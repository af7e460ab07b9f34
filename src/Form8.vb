''' <summary>
''' Excelden Ogrenci Kaydi (Toplu). Button1 picks the workbook, Button2 lists its rows in DataGridView1
''' and Button3 saves them. The sheet: a header row, then one row per student: number, name, class,
''' birth date, student phone, parent name, relation, parent birth date, parent phone. A class name not
''' yet in the class list is added to it.
''' </summary>
Public Class Form8

    Private Sub Form8_Load(sender As Object, e As EventArgs) Handles MyBase.Load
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
    ''' Reads from row 2 down to the first row whose number and name are both empty.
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
                                   HucreYazi(Excel.Cells(Satir, 4).Value), HucreYazi(Excel.Cells(Satir, 5).Value), HucreYazi(Excel.Cells(Satir, 6).Value), _
                                   HucreYazi(Excel.Cells(Satir, 7).Value), HucreYazi(Excel.Cells(Satir, 8).Value), HucreYazi(Excel.Cells(Satir, 9).Value))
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
    ''' Saves every listed student. A row without a number or class, or with a number already saved
    ''' (or saved earlier in this list), is not saved and is named in the last message.
    ''' </summary>
    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        If DataGridView1.Rows.Count = 0 Then
            MsgBox("          Excel Dosyanizdan Henuz Hicbir Ogrenci Alinmamis.", , "Ogrenci Yok")
            Exit Sub
        End If

        If MsgBox("          Listelenen " & DataGridView1.Rows.Count & " Ogrenci Sinif Bilgileriyle Birlikte Sisteme Kaydedilecektir. Devam Etmek Istediginizden Emin Misiniz?", MsgBoxStyle.YesNo, "Onay Alma") = MsgBoxResult.No Then Exit Sub

        ExcelBekle.Visible = True
        ExcelBekle.Refresh()

        Dim Kaydedilen As Integer = 0
        Dim Kaydedilmeyen As String = ""
        For Each Satir As DataGridViewRow In DataGridView1.Rows
            Dim Numara As String = Trim(Satir.Cells(0).Value)
            Dim Sinif As String = Trim(Satir.Cells(2).Value)
            If Len(Numara) = 0 OrElse Len(Sinif) = 0 OrElse OgrencilerTableAdapter.OgrNumaraSay(Numara) > 0 Then
                Kaydedilmeyen = Kaydedilmeyen & Numara & " " & Trim(Satir.Cells(1).Value) & vbCr
            Else
                If SiniflarTableAdapter.Sinif_Say(Sinif) = 0 Then SiniflarTableAdapter.Insert(YeniKod(Satir.Index), Sinif)
                OgrencilerTableAdapter.Insert(Numara, Trim(Satir.Cells(1).Value), Sinif, KayitTarihi(Satir.Cells(3).Value), CepNo(Satir.Cells(4).Value), _
                                              Trim(Satir.Cells(5).Value), Trim(Satir.Cells(6).Value), KayitTarihi(Satir.Cells(7).Value), CepNo(Satir.Cells(8).Value))
                Kaydedilen = Kaydedilen + 1
            End If
        Next

        DataGridView1.Rows.Clear()
        Label4.Text = "0"
        ExcelBekle.Visible = False
        If Kaydedilmeyen = "" Then
            MsgBox("          " & Kaydedilen & " Ogrenci Sisteme Basariyla Kaydedildi.!", , "Islem Basarili")
        Else
            MsgBox("          " & Kaydedilen & " Ogrenci Sisteme Basariyla Kaydedildi. Asagidaki Ogrencilerin Numarasi veya Sinifi Bos ya da Bu Numarayla Kayitli Bir Ogrenci Zaten Oldugu Icin Kaydedilmediler:" & vbCr & vbCr & Kaydedilmeyen, , "Kaydedilmeyen Ogrenciler Var")
        End If
    End Sub
End Class
