''' <summary>
''' Each add and delete handler below writes straight to the database through a table adapter and
''' then refills the matching table in SmsdataDataSet. Because ClearBeforeFill is True, the refill
''' replaces the rows instead of appending them, so the grids show the stored state.
''' </summary>
Public Class Form4
    ''' <summary>
    ''' Only the three list tables are loaded. The diger_kisiler adapter is used here only to delete
    ''' a group's contacts, so its table is never filled.
    ''' </summary>
    Private Sub Form4_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.GruplarTableAdapter.Fill(Me.SmsdataDataSet.gruplar)
        Me.BranslarTableAdapter.Fill(Me.SmsdataDataSet.branslar)
        Me.SiniflarTableAdapter.Fill(Me.SmsdataDataSet.Siniflar)

        ' Column 0 of each grid holds the code column. It stays bound but hidden because the
        ' delete and rename handlers read the key from CurrentRow.Cells(0).
        Me.SiniflarDataGridView.Columns(0).Visible = False
        Me.BranslarDataGridView.Columns(0).Visible = False
        Me.GruplarDataGridView.Columns(0).Visible = False

    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' AllowUserToAddRows is False, so a count of zero means the list is empty. CurrentCell
        ' would be Nothing then, and reading its Value would throw.
        If SiniflarDataGridView.Rows.Count = 0 Then Exit Sub

        ' A grid's current cell cannot be in a hidden column, so CurrentCell is always in the name
        ' column here. That is why the prompt shows the class name.
        If MsgBox("          " & Trim(SiniflarDataGridView.CurrentCell.Value) & " Adli Sinif Adini Silmek Uzeresiniz. (Sinif Adini Silmeniz, Bu Sinif Adiyla Sisteme Kayitli Ogrencileri Etkilemez. Sadece Bundan Sonra Sinif Adlari Listesinde Silmis Oldugunuz Sinif Adi Gorunmez." & Chr(13) & Chr(13) & "          Bu Sinif Adini Silmek Istediginizden Emin Misiniz?", MsgBoxStyle.YesNo, "Silme Onayi") = MsgBoxResult.No Then Exit Sub
        SiniflarTableAdapter.Sinif_Sil(Trim(SiniflarDataGridView.CurrentRow.Cells(0).Value))

        ' The refill comes after the delete call so the deleted row leaves the grid.
        Me.SiniflarTableAdapter.Fill(Me.SmsdataDataSet.Siniflar)
        TextBox1.Text = ""
        TextBox1.Select()

    End Sub
   
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        ' A name made only of spaces trims to an empty string and is rejected, just like an empty
        ' box.
        If Trim(TextBox1.Text) = "" Then MsgBox("     Lutfen 'Yeni Sinif Adi' Kutusuna Eklemek Istediginiz Sinif Adini Yazdiktan Sonra 'Listeye Ekle' Butonuna Basiniz", vbOKOnly, "Sinif Adini Yazmadiniz.!") : Exit Sub

        Dim Say As Integer
        ' Sinif_Say gets the trimmed name. Only a count of exactly 1 is treated as a duplicate and
        ' stops the insert.
        Say = SiniflarTableAdapter.Sinif_Say(Trim(TextBox1.Text))
        If Say = 1 Then MsgBox("     " & Trim(TextBox1.Text) & " Adli Sinifi Daha Once Kaydetmissiniz. Lutfen Farkli Bir Sinif Adi Girin", vbOKOnly, "Sinif Daha Once Kaydedilmis.!") : TextBox1.Text = "" : TextBox1.Select() : Exit Sub

        Dim SiniflarKodu As String
        ' The new key is the time parts joined as text with no padding. For example, month 3, day
        ' 7, hour 9, minute 5, second 2 and millisecond 40 add "3", "7", "9", "5", "2" and "40"
        ' after the year digits.
        Dim SaatKodu(6) As String
        SaatKodu(0) = Now.Year
        SaatKodu(1) = Now.Month
        SaatKodu(2) = Now.Day
        SaatKodu(3) = Now.Hour
        SaatKodu(4) = Now.Minute
        SaatKodu(5) = Now.Second
        SaatKodu(6) = Now.Millisecond
        For i As Integer = 0 To 6
            ' SiniflarKodu starts as Nothing, and & treats it as an empty string, so the first
            ' pass gives just the year.
            SiniflarKodu = SiniflarKodu & SaatKodu(i)
        Next

        ' Both the generated code and the name are trimmed before the insert. The box is then
        ' cleared and focused so the next name can be typed.
        SiniflarTableAdapter.Insert(Trim(SiniflarKodu), Trim(TextBox1.Text))
        Me.SiniflarTableAdapter.Fill(Me.SmsdataDataSet.Siniflar)
        TextBox1.Text = ""
        TextBox1.Select()

    End Sub
    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        ' This guard has the same purpose as the one for classes: an empty branch list has no
        ' current cell.
        If BranslarDataGridView.Rows.Count = 0 Then Exit Sub

        If MsgBox("          " & Trim(BranslarDataGridView.CurrentCell.Value) & " Adli Brans Adini Silmek Uzeresiniz. (Brans Adini Silmeniz, Bu Brans Adiyla Sisteme Kayitli Ogretmenleri Etkilemez. Sadece Bundan Sonra Brans Adlari Listesinde Silmis Oldugunuz Brans Adi Gorunmez." & Chr(13) & Chr(13) & "          Bu Brans Adini Silmek Istediginizden Emin Misiniz?", MsgBoxStyle.YesNo, "Silme Onayi") = MsgBoxResult.No Then Exit Sub
        BranslarTableAdapter.Brans_Sil(Trim(BranslarDataGridView.CurrentRow.Cells(0).Value))

        Me.BranslarTableAdapter.Fill(Me.SmsdataDataSet.branslar)
        TextBox2.Text = ""
        TextBox2.Select()
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        If Trim(TextBox2.Text) = "" Then MsgBox("     Lutfen 'Yeni Brans Adi' Kutusuna Eklemek Istediginiz Brans Adini Yazdiktan Sonra 'Listeye Ekle' Butonuna Basiniz", vbOKOnly, "Brans Adini Yazmadiniz.!") : Exit Sub

        Dim Say As Integer
        ' The same duplicate rule applies to branches: only a count of 1 from Brans_Say blocks the
        ' insert.
        Say = BranslarTableAdapter.Brans_Say(Trim(TextBox2.Text))
        If Say = 1 Then MsgBox("     " & Trim(TextBox2.Text) & " Adli Bransi Daha Once Kaydetmissiniz. Lutfen Farkli Bir Brans Adi Girin", vbOKOnly, "Brans Daha Once Kaydedilmis.!") : TextBox2.Text = "" : TextBox2.Select() : Exit Sub

        Dim BranslarKodu As String
        ' The branch key is built from the time in the same unpadded way as the class key.
        Dim SaatKodu(6) As String
        SaatKodu(0) = Now.Year
        SaatKodu(1) = Now.Month
        SaatKodu(2) = Now.Day
        SaatKodu(3) = Now.Hour
        SaatKodu(4) = Now.Minute
        SaatKodu(5) = Now.Second
        SaatKodu(6) = Now.Millisecond
        For i As Integer = 0 To 6
            BranslarKodu = BranslarKodu & SaatKodu(i)
        Next

        BranslarTableAdapter.Insert(Trim(BranslarKodu), Trim(TextBox2.Text))
        Me.BranslarTableAdapter.Fill(Me.SmsdataDataSet.branslar)
        TextBox2.Text = ""
        TextBox2.Select()
    End Sub

    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        If Trim(TextBox3.Text) = "" Then MsgBox("     Lutfen 'Yeni Grup Adi' Kutusuna Eklemek Istediginiz Grup Adini Yazdiktan Sonra 'Listeye Ekle' Butonuna Basiniz", vbOKOnly, "Grup Adini Yazmadiniz.!") : Exit Sub

        Dim Say As Integer
        ' Group names are checked for duplicates the same way before a key is made.
        Say = GruplarTableAdapter.Grup_Say(Trim(TextBox3.Text))
        If Say = 1 Then MsgBox("     " & Trim(TextBox3.Text) & " Adli Grubu Daha Once Kaydetmissiniz. Lutfen Farkli Bir Grup Adi Girin", vbOKOnly, "Grup Daha Once Kaydedilmis.!") : TextBox3.Text = "" : TextBox3.Select() : Exit Sub

        Dim GruplarKodu As String
        Dim SaatKodu(6) As String
        SaatKodu(0) = Now.Year
        SaatKodu(1) = Now.Month
        SaatKodu(2) = Now.Day
        SaatKodu(3) = Now.Hour
        SaatKodu(4) = Now.Minute
        SaatKodu(5) = Now.Second
        SaatKodu(6) = Now.Millisecond
        For i As Integer = 0 To 6
            GruplarKodu = GruplarKodu & SaatKodu(i)
        Next

        GruplarTableAdapter.Insert(Trim(GruplarKodu), Trim(TextBox3.Text))
        Me.GruplarTableAdapter.Fill(Me.SmsdataDataSet.gruplar)
        TextBox3.Text = ""
        TextBox3.Select()
    End Sub

    Private Sub Button6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button6.Click
        If GruplarDataGridView.Rows.Count = 0 Then Exit Sub

        ' The prompt warns that every contact in the group will be deleted, because the handler
        ' removes them next.
        If MsgBox("          " & Trim(GruplarDataGridView.CurrentCell.Value) & " Adli Grubu Silmek Uzeresiniz. BU GRUBA DAHIL TUM KISILER REHBERINIZDEN SILINECEKTIR!!" & Chr(13) & Chr(13) & "          Devam Edip Grubunuzu Silmek Istediginizden Emin Misiniz?", MsgBoxStyle.YesNo, "Silme Onayi") = MsgBoxResult.No Then Exit Sub

        ' Both deletes read the grid before the refill on the following lines. Fill reloads the
        ' rows and can move the current row. The group row is removed by its code, and the
        ' contacts are removed by the group's name.
        GruplarTableAdapter.Sil(Trim(GruplarDataGridView.CurrentRow.Cells(0).Value))
        Diger_kisilerTableAdapter.GrubaGoreSil(Trim(GruplarDataGridView.CurrentCell.Value))
        GruplarTableAdapter.Fill(Me.SmsdataDataSet.gruplar)
        TextBox3.Text = ""
        TextBox3.Select()
    End Sub

    Private Sub Button7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button7.Click
        ' Rename needs a selected group, so it stops on an empty list.
        If GruplarDataGridView.Rows.Count = 0 Then Exit Sub

        ' Form14 gets the current name twice and the group code once, then opens as a modal
        ' dialog. This handler resumes only after that dialog closes.
        Form14.TextBox3.Text = Trim(GruplarDataGridView.CurrentCell.Value)
        Form14.Label1.Text = Trim(GruplarDataGridView.CurrentCell.Value)
        Form14.Label2.Text = Trim(GruplarDataGridView.CurrentRow.Cells(0).Value)

        Form14.ShowDialog()
    End Sub

End Class
