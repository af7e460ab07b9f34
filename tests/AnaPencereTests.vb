' The main window (Form1) as the program starts it: Form1_Load, otomatik_sms_uygunmu through the real web8 page,
' the automatic-SMS switch and the quick student search.
Imports BeldaZa.smsdataDataSetTableAdapters

Public Class AnaPencereTests
    Inherits ProgramTesti

    ''' <summary>
    ''' Returns the project's default Form1 instance after showing it, so Form1_Load has run before
    ''' a test reads any control. Every test here works on that same instance, which is the one the
    ''' program itself uses.
    ''' </summary>
    Private Function AnaPencere() As BeldaZa.Form1
        Dim f = BeldaZa.My.MyProject.Forms.Form1
        f.Show()
        Return f
    End Function

    ''' <summary>
    ''' Clears the user-info table first so that exactly one account row exists, then adds one
    ''' sender name. OtomatikSmsUygunlukCevaplari shows that both rows are needed before the check
    ''' gets past its SMS-account answer.
    ''' </summary>
    Private Shared Sub SmsHesabiKaydet()
        Dim k As New kullanici_bilgileriTableAdapter
        k.TumunuSil()
        k.Insert("smsokul", "sms1234", "5001", "", "ilk_giris", "ilk_giris")
        Call New gonderen_adlariTableAdapter().Insert("OKULUM")
    End Sub

    Private Shared Sub YoklamaHesabiKaydet(ByVal kurum As String, ByVal sifre As String)
        Dim y As New yoklama_bilgiTableAdapter
        y.TumunuSil()
        y.Insert(kurum, "Ornek Ortaokulu", "ornekokul", sifre)
    End Sub

    <Fact>
    Public Sub AcilisSayfayaKurumuYazar()
        YoklamaHesabiKaydet("1001", "yoklama1001")
        SaveSetting("MyCol", "Datas", "Sis2", "H")
        Dim f = AnaPencere()
        ' Load copies the saved institution id into the page's kurum_id element and enables
        ' Timer2. With Sis2 at "H", the automatic-SMS flag stays off.
        Assert.Equal("1001", f.WebBrowser3.Document.GetElementById("kurum_id").InnerText)
        Assert.True(f.Timer2.Enabled)
        Assert.False(f.Otomatik_Sms)
    End Sub

    <Fact>
    Public Sub OtomatikSmsUygunlukCevaplari()
        SaveSetting("MyCol", "Datas", "Sis2", "H")
        Dim f = AnaPencere()
        ' The checks come in a fixed order, and each later answer needs the earlier requirement
        ' met: an SMS account, then a sender name, then an attendance account, then a correct
        ' password, then the subscription.
        Assert.StartsWith("Sms Kullanici Bilgileriniz Sistemde Kayitli Olmadigi", f.otomatik_sms_uygunmu())
        Dim k As New kullanici_bilgileriTableAdapter
        k.TumunuSil()
        k.Insert("smsokul", "sms1234", "5001", "", "ilk_giris", "ilk_giris")
        ' A user row alone is not enough; the answer does not change until a sender name also
        ' exists.
        Assert.StartsWith("Sms Kullanici Bilgileriniz Sistemde Kayitli Olmadigi", f.otomatik_sms_uygunmu())
        Call New gonderen_adlariTableAdapter().Insert("OKULUM")
        Assert.StartsWith("Henuz Online Yoklama Sistemi Kullanici Bilgilerinizi", f.otomatik_sms_uygunmu())
        YoklamaHesabiKaydet("1001", "yanlis")
        Assert.StartsWith("Online Yoklama Sistemi Kullanici Adiniz ve(veya) Sifreniz Hatalidir", f.otomatik_sms_uygunmu())
        YoklamaHesabiKaydet("1001", "yoklama1001")
        ' Even correct credentials stop at the expired subscription, so no test here reaches the
        ' "eligible" answer.
        Assert.StartsWith("Online Yoklama Sistemi Kullanim Sureniz Dolmustur", f.otomatik_sms_uygunmu())
    End Sub

    ' Switching on goes through otomatik_sms_uygunmu, which the expired subscription refuses; switching off always works.
    ' The switch (AutoSize) is as large as the designer draws it, so it can be hit.
    <Fact>
    Public Sub OtomatikSmsDugmesi()
        SmsHesabiKaydet()
        YoklamaHesabiKaydet("1001", "yoklama1001")
        SaveSetting("MyCol", "Datas", "Sis2", "H")
        Dim f = AnaPencere()
        ' Tikla clicks PictureBox1, so the control must be laid out at the designer's 260x50 size.
        Assert.Equal(New Drawing.Size(260, 50), f.PictureBox1.Size)
        ' The refused switch-on raises a message box; Diyalog records its text, which is the same
        ' answer otomatik_sms_uygunmu gives.
        Using d As New Diyalog
            Tikla(f.PictureBox1)
            Assert.StartsWith("Online Yoklama Sistemi Kullanim Sureniz Dolmustur", d.SonMesaj)
        End Using
        ' A refusal leaves both the flag and the saved setting as they were.
        Assert.False(f.Otomatik_Sms)
        Assert.Equal("H", GetSetting("MyCol", "Datas", "Sis2", ""))

        ' The on state cannot be reached by clicking, so the flag, Timer1 and Sis2 = "E" are set
        ' directly. The next click can then be seen clearing all three.
        f.Otomatik_Sms = True
        f.Timer1.Start()
        SaveSetting("MyCol", "Datas", "Sis2", "E")
        Tikla(f.PictureBox1)
        Assert.False(f.Otomatik_Sms)
        Assert.False(f.Timer1.Enabled)
        Assert.Equal("H", GetSetting("MyCol", "Datas", "Sis2", ""))
    End Sub

    <Fact>
    Public Sub HizliOgrenciArama()
        Dim ogr As New OgrencilerTableAdapter
        ogr.Insert("1203", "Zeynep Sahin", "9-A", Today, "", "Ali Sahin", "Babasi", Today, "5321112233")
        ogr.Insert("1511", "Mert Can", "10-B", Today, "", "Ayse Can", "Annesi", Today, "5334445566")
        SaveSetting("MyCol", "Datas", "Sis2", "H")
        Dim f = AnaPencere()
        ' The grid stays hidden until text is typed into TextBox1.
        Assert.False(f.DataGridView1.Visible)
        f.TextBox1.Text = "zeynep"
        Assert.True(f.DataGridView1.Visible)
        ' Matching ignores case: "zeynep" finds "Zeynep Sahin". Cell 1 holds the student number
        ' and cell 0 holds the name.
        Assert.Equal({"1203"}, f.DataGridView1.Rows.Cast(Of DataGridViewRow).Select(Function(r) CStr(r.Cells(1).Value)))
        ' Text that is part of a number, "151", finds only 1511.
        f.TextBox1.Text = "151"
        Assert.Equal({"Mert Can"}, f.DataGridView1.Rows.Cast(Of DataGridViewRow).Select(Function(r) CStr(r.Cells(0).Value)))
        ' Clicking the form hides the grid even while the search text remains. Clearing the text
        ' afterwards keeps it hidden.
        Tikla(f)
        Assert.False(f.DataGridView1.Visible)
        f.TextBox1.Text = ""
        Assert.False(f.DataGridView1.Visible)
    End Sub
End Class
