' The gateway's answers the send forms branch on, each reaching its message: 401 wrong account, 400 a sender name
' the account does not own, 402 credit short (parts counted per SMS type); and the SOAP service's HATA answers
' Form44 checks before sending.
Public Class SmsCevapTests
    Inherits ProgramTesti

    ' Form22 with one class's rows as Form21 gives them, the text typed, sent; the last message box.
    Private Shared Function Form22Gonder(ByVal turu As Integer, ByVal metin As String) As String
        Dim f = BeldaZa.My.MyProject.Forms.Form22
        f.DataGridView1.Rows.Add(True, "Zeynep Şahin", "5301112233", "Ali Şahin", "5321112233", "9-A")
        f.DataGridView1.Rows.Add(True, "Mert Çelik", "5301112234", "Ayşe Çelik", "5321112234", "9-A")
        Using d As New Diyalog
            f.Show()
            f.SMSTuru.SelectedIndex = turu
            f.TextBox1.Text = metin
            f.Button5.PerformClick()
            f.Close()
            Return d.SonMesaj
        End Using
    End Function

    <Fact>
    Public Sub GatewayCevaplariMesajlara()
        SmsHesabi(sifre:="yanlis")
        Assert.StartsWith("Programa Tanitmis Oldugunuz Uyelik Bilgileriniz Hatalidir.", Form22Gonder(0, "Yarin okul tatil."))
        SmsHesabi(gonderen:="BASKAOKUL")
        Assert.StartsWith("Mesajlariniz Gonderilmeye Calisilirken Hata Olustu. 'Gonderen Adi' Bilginizin", Form22Gonder(0, "Yarin okul tatil."))

        ' 118 characters, 50 of them Turkish letters: 2 parts as TURKCE SMS (4 for two parents, the account has 3),
        ' 1 part as NORMAL SMS, where those letters go as plain ones.
        Dim metin = "Sayın [AdSoyadV], " & String.Concat(Enumerable.Repeat("Işığı açık şişe. ", 6))
        SmsHesabi("azkredi", "az1357", "DENEMELISE", "50002")
        Assert.StartsWith("Krediniz Mesajlarinizi Gondermek Icin Yeterli Degildir.", Form22Gonder(1, metin))
        Assert.Equal(3, Kredi("azkredi"))
        Assert.StartsWith("BASARILI : MESAJ(LAR)INIZ BASARIYLA GONDERILDI!", Form22Gonder(0, metin))
        Assert.Equal(1, Kredi("azkredi"))
        Assert.Equal("5321112233|DENEMELISE|Sayin Ali Sahin, Isigi acik sise. Isigi acik sise. Isigi acik sise. Isigi acik sise. Isigi acik sise. Isigi acik sise.", Gelenler(SonMesajId())(0))
    End Sub

    ' Form44 (behind LisansKontrol) asks the SOAP service about the account and the sender name before sending.
    <Fact>
    Public Sub WebServisiHatalari()
        Dim mesajlar As New List(Of String)
        For Each hesap In {"50009|ORNEKOKUL", "50001|BASKAOKUL"}
            SmsHesabi(gonderen:=hesap.Split("|"c)(1), musteriNo:=hesap.Split("|"c)(0))
            Dim f = BeldaZa.My.MyProject.Forms.Form44
            f.DataGridView1.Rows.Add(True, "9-A", "1203", "Zeynep Şahin", "Ali Şahin", "5321112233", "Devamsızlık bildirimi", "")
            Using d As New Diyalog
                f.Show()
                f.Button5.PerformClick()
                f.Close()
                mesajlar.Add(d.SonMesaj)
            End Using
        Next
        Assert.StartsWith("Programa Tanitmis Oldugunuz Uyelik Bilgileriniz Hatalidir.", mesajlar(0))
        Assert.StartsWith("BASKAOKUL Adli Gonderen Adiniz Hatali veya Onaysizdir.", mesajlar(1))
    End Sub
End Class
