''' <summary>
''' Enters one student by hand. Load lists the class names in ComboBox1. Button1_Click checks the fields (number,
''' name, class, the two mobile numbers), refuses a number already saved, and saves the student with both birth
''' dates, then empties the fields but keeps the class for the next student of the same class.
''' </summary>
Public Class Form5

    Private Sub Form5_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ExcelBekle.Visible = False
        SiniflarTableAdapter.Fill(SmsdataDataSet.Siniflar)

        ' Cleared first, because the default instance keeps its items when the form is opened again.
        ComboBox1.Items.Clear()
        For Each satir As DataRow In SmsdataDataSet.Siniflar.Select("", "sinif_adi")
            ComboBox1.Items.Add(Trim(satir("sinif_adi")))
        Next
        If ComboBox1.Items.Count > 0 Then ComboBox1.SelectedIndex = 0

        temizle()
    End Sub

    ''' <summary>
    ''' Empties the text boxes and sets both birth dates to today; the class stays as chosen.
    ''' </summary>
    Function temizle()
        TextBox1.Text = ""
        TextBox2.Text = ""
        TextBox3.Text = ""
        TextBox4.Text = ""
        TextBox5.Text = ""
        TextBox6.Text = ""
        DateTimePicker1.Value = Today
        DateTimePicker2.Value = Today
        Return 1
    End Function

    ' The number and the two mobile number boxes take only the digits 0 to 9 and backspace.
    Private Sub Rakam_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox1.KeyPress, TextBox3.KeyPress, TextBox6.KeyPress
        If Asc(e.KeyChar) >= 48 And Asc(e.KeyChar) <= 57 Or Asc(e.KeyChar) = 8 Then
            e.Handled = False
        Else
            e.Handled = True
        End If
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click

        If Len(Trim(TextBox1.Text)) = 0 Then
            MsgBox("          Ogrencinin Numarasini Girmemissiniz", MsgBoxStyle.OkOnly, "Numara Eksik")
            TextBox1.Focus()
            Exit Sub
        End If

        If Len(Trim(TextBox2.Text)) = 0 Then
            MsgBox("          Ogrencinin Ad ve Soyad Bilgisini Girmemissiniz", MsgBoxStyle.OkOnly, "Ad Soyad Eksik")
            TextBox2.Focus()
            Exit Sub
        End If

        If Len(Trim(ComboBox1.Text)) = 0 Then
            MsgBox("          Ogrenciniz Icin Hicbir Sinif Secmemissiniz!. Ogrenci Kaydetmeye Baslamadan Once Programin Ana Menusundeki (Siniflar - Branslar - Gruplar) Bolumune Girip, Kurumunuza Ait Tum Siniflarin Bir Listesini Sisteme Eklemeniz Gerekmektedir. Bu Islemi Tamamladiktan Sonra, Ogrenci Kaydinizi Yaparken, Ogrencinizin Sinif Adini Listeden Secmeniz Yeterli Olacaktir.", MsgBoxStyle.OkOnly, "Sinif Secilmemis")
            Exit Sub
        End If

        ' A mobile number may be left empty; otherwise it must be 10 digits, for example "5051234567".
        If Len(Trim(TextBox3.Text)) > 0 And Not Trim(TextBox3.Text) Like "##########" Then
            MsgBox("          Ogrencinin Cep Telefonu Numarasini EKSIK Girdiniz. Lutfen Cep Telefonu Numarasini 10 Haneli Olarak Giriniz veya Sonra Girmek Isterseniz, Bu Kutuyu Tamamen Bos Birakiniz", MsgBoxStyle.OkOnly, "Cep Telefonu Hatali")
            TextBox3.Focus()
            Exit Sub
        End If

        If Len(Trim(TextBox6.Text)) > 0 And Not Trim(TextBox6.Text) Like "##########" Then
            MsgBox("          Velinin Cep Telefonu Numarasini EKSIK Girdiniz. Lutfen Cep Telefonu Numarasini 10 Haneli Olarak Giriniz veya Sonra Girmek Isterseniz, Bu Kutuyu Tamamen Bos Birakiniz", MsgBoxStyle.OkOnly, "Cep Telefonu Hatali")
            TextBox6.Focus()
            Exit Sub
        End If

        If OgrencilerTableAdapter.OgrNumaraSay(Trim(TextBox1.Text)) > 0 Then
            MsgBox("          Sisteminizde " & Trim(TextBox1.Text) & " Numarali Bir Ogrenci Zaten Kayitli. Lutfen Ogrencinizin Numarasini Kontrol Ediniz.", MsgBoxStyle.OkOnly, "Numara Daha Once Kaydedilmis")
            TextBox1.Focus()
            Exit Sub
        End If

        ExcelBekle.Visible = True
        ExcelBekle.Refresh()

        ' Both birth dates are always saved (the birthday SMS reads every one of them as a date).
        OgrencilerTableAdapter.Insert(Trim(TextBox1.Text), Trim(TextBox2.Text), Trim(ComboBox1.Text), DateTimePicker1.Value.Date, Trim(TextBox3.Text), Trim(TextBox4.Text), Trim(TextBox5.Text), DateTimePicker2.Value.Date, Trim(TextBox6.Text))

        ExcelBekle.Visible = False
        MsgBox("          " & Trim(TextBox2.Text) & " Adli Ogrenciniz Basariyla Kaydedildi.", MsgBoxStyle.OkOnly, "Kayit Basarili")

        temizle()
        TextBox1.Focus()

    End Sub

End Class
