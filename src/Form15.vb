''' <summary>
''' Enters one contact who is neither a student nor a teacher. Load lists the group names in ComboBox1.
''' Button1_Click checks the fields (name, group, mobile number), makes the contact's code from the time as Form4
''' makes its codes, and saves.
''' </summary>
Public Class Form15

    Private Sub Form15_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ExcelBekle.Visible = False
        GruplarTableAdapter.Fill(SmsdataDataSet.gruplar)

        ' Cleared first, because the default instance keeps its items when the form is opened again.
        ComboBox1.Items.Clear()
        For Each satir As DataRow In SmsdataDataSet.gruplar.Select("", "grup_adi")
            ComboBox1.Items.Add(Trim(satir("grup_adi")))
        Next
        If ComboBox1.Items.Count > 0 Then ComboBox1.SelectedIndex = 0

        temizle()
    End Sub

    ''' <summary>
    ''' Empties the text boxes and sets the birth date to today; the group stays as chosen.
    ''' </summary>
    Function temizle()
        TextBox1.Text = ""
        TextBox3.Text = ""
        DateTimePicker1.Value = Today
        Return 1
    End Function

    ''' <summary>
    ''' The time parts joined as text with no padding, as Form4 makes the class, branch and group codes.
    ''' </summary>
    Function YeniKod() As String
        Dim an As Date = Now
        Return an.Year & an.Month & an.Day & an.Hour & an.Minute & an.Second & an.Millisecond
    End Function

    Private Sub TextBox3_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox3.KeyPress
        ' Lets through only the digits 0 to 9 and backspace.
        If Asc(e.KeyChar) >= 48 And Asc(e.KeyChar) <= 57 Or Asc(e.KeyChar) = 8 Then
            e.Handled = False
        Else
            e.Handled = True
        End If
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click

        If Len(Trim(TextBox1.Text)) = 0 Then
            MsgBox("          Kisinin Ad ve Soyad Bilgisini Girmemissiniz", MsgBoxStyle.OkOnly, "Ad Soyad Eksik")
            TextBox1.Focus()
            Exit Sub
        End If

        If Len(Trim(ComboBox1.Text)) = 0 Then
            MsgBox("          Kisiniz Icin Hicbir Grup Secmemissiniz!. Kisi Kaydetmeye Baslamadan Once Programin Ana Menusundeki (Siniflar - Branslar - Gruplar) Bolumune Girip, Kisilerinizi Gruplayacaginiz Grup Adlarini Sisteme Eklemeniz Gerekmektedir. Bu Islemi Tamamladiktan Sonra, Kisi Kaydinizi Yaparken, Grup Adini Listeden Secmeniz Yeterli Olacaktir.", MsgBoxStyle.OkOnly, "Grup Secilmemis")
            Exit Sub
        End If

        ' An empty mobile number is accepted; otherwise it must be 10 digits, for example "5051234567".
        If Len(Trim(TextBox3.Text)) > 0 And Not Trim(TextBox3.Text) Like "##########" Then
            MsgBox("          Cep Telefonu Numarasini EKSIK Girdiniz. Lutfen Kisinin Cep Telefonu Numarasini 10 Haneli Olarak Giriniz veya Sonra Girmek Isterseniz, Bu Kutuyu Tamamen Bos Birakiniz", MsgBoxStyle.OkOnly, "Cep Telefonu Hatali")
            TextBox3.Focus()
            Exit Sub
        End If

        ExcelBekle.Visible = True
        ExcelBekle.Refresh()

        Diger_kisilerTableAdapter.Insert(YeniKod(), Trim(TextBox1.Text), DateTimePicker1.Value.Date, Trim(TextBox3.Text), Trim(ComboBox1.Text))

        ExcelBekle.Visible = False
        MsgBox("          " & Trim(TextBox1.Text) & " Adli Kisi Basariyla Kaydedildi.", MsgBoxStyle.OkOnly, "Kayit Basarili")

        temizle()
        TextBox1.Focus()

    End Sub

End Class
