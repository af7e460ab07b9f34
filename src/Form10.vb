''' <summary>
''' Enters one teacher by hand. Load lists the branch names in ComboBox1. Button1_Click checks the fields (name,
''' branch, mobile number), refuses a user name another teacher already has (the online attendance user name, kept
''' in tc_kimlik_no as Form13 shows it), makes the teacher's code from the time as Form4 makes its codes, and saves.
''' </summary>
Public Class Form10

    Private Sub Form10_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ExcelBekle.Visible = False
        BranslarTableAdapter.Fill(SmsdataDataSet.branslar)

        ' Cleared first, because the default instance keeps its items when the form is opened again.
        ComboBox1.Items.Clear()
        For Each satir As DataRow In SmsdataDataSet.branslar.Select("", "brans_adi")
            ComboBox1.Items.Add(Trim(satir("brans_adi")))
        Next
        If ComboBox1.Items.Count > 0 Then ComboBox1.SelectedIndex = 0

        temizle()
    End Sub

    ''' <summary>
    ''' Empties the text boxes and sets the birth date to today; the branch stays as chosen.
    ''' </summary>
    Function temizle()
        TextBox1.Text = ""
        TextBox2.Text = ""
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
            MsgBox("          Ogretmenin Ad ve Soyad Bilgisini Girmemissiniz", MsgBoxStyle.OkOnly, "Ad Soyad Eksik")
            TextBox1.Focus()
            Exit Sub
        End If

        If Len(Trim(ComboBox1.Text)) = 0 Then
            MsgBox("          Ogretmeniniz Icin Hicbir Brans Secmemissiniz!. Ogretmen Kaydetmeye Baslamadan Once Programin Ana Menusundeki (Siniflar - Branslar - Gruplar) Bolumune Girip, Kurumunuza Ait Tum Branslarin Bir Listesini Sisteme Eklemeniz Gerekmektedir. Bu Islemi Tamamladiktan Sonra, Ogretmen Kaydinizi Yaparken, Ogretmeninizin Brans Adini Listeden Secmeniz Yeterli Olacaktir.", MsgBoxStyle.OkOnly, "Brans Secilmemis")
            Exit Sub
        End If

        ' An empty mobile number is accepted; otherwise it must be 10 digits, for example "5051234567".
        If Len(Trim(TextBox3.Text)) > 0 And Not Trim(TextBox3.Text) Like "##########" Then
            MsgBox("          Cep Telefonu Numarasini EKSIK Girdiniz. Lutfen Ogretmeninizin Cep Telefonu Numarasini 10 Haneli Olarak Giriniz veya Sonra Girmek Isterseniz, Bu Kutuyu Tamamen Bos Birakiniz", MsgBoxStyle.OkOnly, "Cep Telefonu Hatali")
            TextBox3.Focus()
            Exit Sub
        End If

        ' An empty user name is not checked, as in Form13.
        If Len(Trim(TextBox2.Text)) > 0 Then
            If OgretmenlerTableAdapter.TC_Say(Trim(TextBox2.Text)) > 0 Then
                MsgBox("          Sisteminizde " & Trim(TextBox2.Text) & " Kullanici Adiyla Ayni Kullanici Adi Bilgisine Sahip Ogretmenler Var. Eger Online Yoklama Sistemini Kullaniyorsaniz, Lutfen Her Ogretmen Icin Farkli Bir Kullanici Adi Seciniz.", MsgBoxStyle.OkOnly, "UYARI")
                TextBox2.Focus()
                Exit Sub
            End If
        End If

        ExcelBekle.Visible = True
        ExcelBekle.Refresh()

        OgretmenlerTableAdapter.Insert(YeniKod(), Trim(TextBox1.Text), Trim(ComboBox1.Text), DateTimePicker1.Value.Date, Trim(TextBox3.Text), Trim(TextBox2.Text))

        ExcelBekle.Visible = False
        MsgBox("          " & Trim(TextBox1.Text) & " Adli Ogretmeniniz Basariyla Kaydedildi.", MsgBoxStyle.OkOnly, "Kayit Basarili")

        temizle()
        TextBox1.Focus()

    End Sub

End Class
