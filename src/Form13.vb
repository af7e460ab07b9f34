''' <summary>
''' Lets staff load a teacher from the grid into editable fields and save the edited record back
''' under the same teacher code. Load fills the subject and teacher tables and builds the subject
''' drop-down from the hidden subject grid. Button1_Click copies the grid's current row into the
''' fields, keeping the code in ogrno and the loaded user name in eski_kullaniciadi. Button2_Click
''' validates the fields, deletes the old row by that code and inserts the new one. temizle empties
''' ogrno after each save, so a teacher must be loaded again before the next save.
''' </summary>
Public Class Form13
    ''' <summary>
    ''' Teacher code of the loaded row, taken from grid column 0; an empty value means nothing is
    ''' loaded, and Button2_Click then refuses to save.
    ''' </summary>
    Public ogrno As String
    ''' <summary>
    ''' User name as it was loaded, so the duplicate check runs only when the user name has been
    ''' changed.
    ''' </summary>
    Public eski_kullaniciadi As String

    ''' <summary>
    ''' Resets the three text boxes and ogrno, while the subject drop-down and date picker keep
    ''' their values. Always returns 1, which no caller uses.
    ''' </summary>
    Function temizle()
        TextBox1.Text = ""
        TextBox2.Text = ""
        TextBox3.Text = ""
        ogrno = ""
        Return 1
    End Function

    Private Sub Form13_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        BranslarTableAdapter.Fill(SmsdataDataSet.branslar)
        OgretmenlerTableAdapter.Fill(SmsdataDataSet.ogretmenler)

        ' Sorts the teachers by subject (column 2, bransi).
        OgretmenlerDataGridView.Sort(Me.OgretmenlerDataGridView.Columns(2), System.ComponentModel.ListSortDirection.Ascending)

        temizle()

        ' Subject names come from column 1 (brans_adi) of the hidden subject grid and are trimmed,
        ' so they compare equal to the trimmed subject read in Button1_Click.
        ComboBox1.Items.Clear()
        If BranslarDataGridView.Rows.Count > 0 Then

            For i = 0 To BranslarDataGridView.Rows.Count - 1
                ComboBox1.Items.Add(Trim(BranslarDataGridView.Rows(i).Cells(1).Value))
            Next
            ComboBox1.SelectedIndex = 0

        Else

            ComboBox1.Items.Clear()

        End If

    End Sub

    Private Sub Form13_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        ' Hides the code, birth date, mobile number and user name columns, so only the name and
        ' subject are shown.
        OgretmenlerDataGridView.Columns(0).Visible = False
        OgretmenlerDataGridView.Columns(3).Visible = False
        OgretmenlerDataGridView.Columns(4).Visible = False
        OgretmenlerDataGridView.Columns(5).Visible = False
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click

        Dim brans As String
        Dim i As Integer
        Dim p As Boolean

        If OgretmenlerDataGridView.Rows.Count = 0 Then
            Exit Sub
        End If

        ' Cell indexes follow the designer's column order: 0 code, 1 name, 2 subject, 3 birth
        ' date, 4 mobile number, and 5 the tc_kimlik_no column, which fills the user name box.
        ogrno = Trim(OgretmenlerDataGridView.CurrentRow.Cells(0).Value)
        TextBox1.Text = Trim(OgretmenlerDataGridView.CurrentRow.Cells(1).Value)
        DateTimePicker1.Value = CDate(OgretmenlerDataGridView.CurrentRow.Cells(3).Value)
        TextBox3.Text = Trim(OgretmenlerDataGridView.CurrentRow.Cells(4).Value)
        brans = Trim(OgretmenlerDataGridView.CurrentRow.Cells(2).Value)
        TextBox2.Text = Trim(OgretmenlerDataGridView.CurrentRow.Cells(5).Value)
        eski_kullaniciadi = TextBox2.Text

        If ComboBox1.Items.Count = 0 Then

            '1. senaryo : Kullanicinin bransi henuz sisteme kayit edilmemisse

            ComboBox1.Items.Add(brans)
            ComboBox1.SelectedIndex = 0

        Else

            '1. Adim: kullanicinin bransi sistemde varsa ya da sonradan eklenmisse:
            '2. Adim: kullanicinin bransi sistemden silinmisse (ya da bans adini guncellemisseniz)

            p = False

            ' Every item is compared, so if the same subject name appears twice, the later one
            ' ends up selected.
            For i = 0 To ComboBox1.Items.Count - 1
                If Trim(ComboBox1.Items.Item(i)) = brans Then
                    '1. Adim
                    ComboBox1.SelectedIndex = i
                    p = True
                End If
            Next

            ' An item added here is never removed by this form, so it stays in the drop-down until
            ' the form is loaded again.
            If p = False Then
                '2. Adim

                'Once Kayit islemine devam edebilmeniz icin, ogretmen bilgilerinin altindaki Brans adlarinin oldugu kutucukta (Cobobox'ta) ilgili ogretmen icin secilecek hicbir brans adi bulunmadiginden oturu kutucuga gecici olarak ilgili ogretmenin bransinin duzenlendigi seklyle ekleniyor. 
                'Kayit tamamlandiktan sonra, sol listedeki branslara goz gezdiginiz zaman degisiklik oldugunu gorebilirsinz.
                'Bunun nedeni, Kayit devam ederken, ogretmenin branisi (onceki ismiyle) sistemde yoksa otomatik olarak (gecici) oarak ekleniyor ve kayit sonlanirken bu gecici sistem de normale donuyor.
                'Yalnizca bunu dikkate alarak, sistemi birebir kullanmanizda fayda umuyoruz. Zorunlu kalmadikca da, ogretmen kayitlarini silmemenizi oneriyoruz.
                'Ogretmeninizin emekliye ayrilmasi veya okul degistirmesi gibi haller, kayit silmek icin birer neden degildir. Yeterki, o ogretmenin dersini hicbir sinif icin eklemeyin.

                ComboBox1.Items.Add(brans)
                ComboBox1.SelectedIndex = ComboBox1.Items.Count - 1

            End If

        End If

    End Sub

    Private Sub TextBox3_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox3.KeyPress

        ' Lets through only the digits 0 to 9 (codes 48 to 57) and backspace (8); every other key
        ' press is discarded.
        If Asc(e.KeyChar) >= 48 And Asc(e.KeyChar) <= 57 Or Asc(e.KeyChar) = 8 Then
            e.Handled = False
        Else
            e.Handled = True
        End If

    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click

        If ogrno = "" Then
            MsgBox("         Hicbir Ogretmen Secmemissiniz.", MsgBoxStyle.OkOnly, "Ogretmen Secilmemis")
            Exit Sub
        End If

        If Len(Trim(TextBox1.Text)) = 0 Then
            MsgBox("          Ogretmenin Ad ve Soyad Bilgisini Girmemissiniz", MsgBoxStyle.OkOnly, "Ad Soyad Eksik")
            Exit Sub
        End If

        If Len(Trim(ComboBox1.Text)) = 0 Then
            MsgBox("          Ogretmeniniz Icin Hicbir Brans Secmemissiniz!. Ogretmen Kaydetmeye Baslamadan Once Programin Ana Menusundeki (Siniflar - Branslar - Gruplar) Bolumune Girip, Kurumunuza Ait Tum Branslarin Bir Listesini Sisteme Eklemeniz Gerekmektedir. Bu Islemi Tamamladiktan Sonra, Ogretmen Kaydinizi Yaparken, Ogretmeninizin Brans Adini Listeden Secmeniz Yeterli Olacaktir.", MsgBoxStyle.OkOnly, "Brans Secilmemis")
            Exit Sub
        End If

        ' An empty mobile number is accepted; otherwise it must have exactly 10 characters, the
        ' text box's MaxLength. For example, "505123" (6 characters) is rejected and "5051234567"
        ' passes.
        If Len(Trim(TextBox3.Text)) > 0 And Len(Trim(TextBox3.Text)) < 10 Then
            MsgBox("          Cep Telefonu Numarasini EKSIK Girdiniz. Lutfen Ogretmeninizin Cep Telefonu Numarasini 10 Haneli Olarak Giriniz veya Sonra Girmek Isterseniz, Bu Kutuyu Tamamen Bos Birakiniz", MsgBoxStyle.OkOnly, "Cep Telefonu Hatali")
            TextBox3.Focus()
            Exit Sub
        End If

        ' Keeping the same user name skips the check, so the teacher's own row is never counted as
        ' a duplicate; an empty user name is not checked either.
        If eski_kullaniciadi <> Trim(TextBox2.Text) Then

            If Len(Trim(TextBox2.Text)) > 0 Then

                If OgretmenlerTableAdapter.TC_Say(Trim(TextBox2.Text)) > 0 Then
                    MsgBox("          Sisteminizde " & TextBox2.Text & " Kullanici Adiyla Ayni Kullanici Adi Bilgisine Sahip Ogretmenler Var. Eger Online Yoklama Sistemini Kullaniyorsaniz, Lutfen Her Ogretmen Icin Farkli Bir Kullanici Adi Seciniz.", MsgBoxStyle.OkOnly, "UYARI")
                    TextBox2.Focus()
                    Exit Sub
                End If

            End If

        End If

        If MsgBox("          Sectiginiz Ogretmenin Bilgileri Duzenlediginiz Sekliyle Guncellenecektir. Devam Edip Guncelleme Islemini Gerceklestirmek Istediginizden Emin Misiniz?", MsgBoxStyle.YesNo, "Onay Alma") = MsgBoxResult.No Then
            Exit Sub
        End If

        ' Reusing ogrno for the insert keeps the teacher's code unchanged. The name and subject
        ' are trimmed, but the mobile number and user name are saved as typed.
        Dim eskiSatir As System.Data.DataRow = Nothing
        For Each satir As System.Data.DataRow In SmsdataDataSet.ogretmenler.Rows
            If Trim(satir(0).ToString()) = ogrno Then eskiSatir = satir
        Next
        OgretmenlerTableAdapter.Sil(ogrno) ' Once Eski kayit siliniyor
        Try
            OgretmenlerTableAdapter.Insert(ogrno, Trim(TextBox1.Text), Trim(ComboBox1.Text), CDate(DateTimePicker1.Text), TextBox3.Text, TextBox2.Text) 'Sonra da, yeni kaydi ile yerine konuyor
        Catch
            ' The new row could not be written, so the old row is put back before the error is passed on.
            If eskiSatir IsNot Nothing Then
                OgretmenlerTableAdapter.Insert(ogrno, eskiSatir(1), eskiSatir(2), eskiSatir(3), IIf(IsDBNull(eskiSatir(4)), Nothing, eskiSatir(4)), IIf(IsDBNull(eskiSatir(5)), Nothing, eskiSatir(5)))
            End If
            Throw
        End Try

        ' Reloads and re-sorts the grid so it shows the saved row. temizle then clears ogrno, so a
        ' second save is refused until a teacher is loaded again.
        OgretmenlerTableAdapter.Fill(SmsdataDataSet.ogretmenler)

        OgretmenlerDataGridView.Sort(Me.OgretmenlerDataGridView.Columns(2), System.ComponentModel.ListSortDirection.Ascending)

        temizle()

        MsgBox("          Ogretmen Bilgileriniz Basariyla Guncellendi.", MsgBoxStyle.OkOnly, "Guncelleme Basarili")

    End Sub

End Class
