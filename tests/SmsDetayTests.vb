' Form30 Button1: the delivery detail of a sent SMS, from the attendance service's SMS report page (web10), which
' answers from what the SMS gateway recorded under that message id.
Imports BeldaZa.smsdataDataSetTableAdapters

Public Class SmsDetayTests
    Inherits ProgramTesti

    Private Shared Function Detay(ByVal f As BeldaZa.Form30, ByVal satir As Integer) As String()
        f.Gonderim_gecmisiDataGridView.CurrentCell = f.Gonderim_gecmisiDataGridView.Rows(satir).Cells(1)
        f.Button1.PerformClick()
        Return f.DataGridView1.Rows.Cast(Of DataGridViewRow).Select(Function(r) String.Join("|", Enumerable.Range(0, 5).Select(Function(i) CStr(r.Cells(i).Value)))).ToArray()
    End Function

    <Fact>
    Public Sub TeslimBilgisi()
        SmsHesabi()
        Dim g As New gonderim_gecmisiTableAdapter
        g.Insert("g1", Today, "09:15", "Velinin Cebine", GatewayaGonder("5321112233", "Yarin veli toplantisi var."), 1)
        g.Insert("g2", Today.AddDays(-1), "10:30", "Velinin Cebine", GatewayaGonder("12345", "Karne gunu cuma."), 1)
        Dim f = BeldaZa.My.MyProject.Forms.Form30
        f.Show()
        Dim teslim = Detay(f, 0)
        Assert.Single(teslim)
        Assert.Matches("^Yarin veli toplantisi var\.\|5321112233\|0\|\d\d\.\d\d\.\d{4} \d\d:\d\d:\d\d\|1$", teslim(0))
        Assert.Equal({"Karne gunu cuma.|12345|Gecersiz numara||0"}, Detay(f, 1))
    End Sub

    ' A message id the gateway does not know: the page's explanation is shown and the form closes.
    <Fact>
    Public Sub BilinmeyenGonderim()
        SmsHesabi()
        Call New gonderim_gecmisiTableAdapter().Insert("g1", Today, "09:15", "Velinin Cebine", "999", 1)
        Dim f = BeldaZa.My.MyProject.Forms.Form30
        Using d As New Diyalog
            f.Show()
            Detay(f, 0)
            Assert.Equal("Detaylariniz Alinirken Hata Olustu. SMS Servis Saglayicinizdan Gelen Aciklama: " & vbCr & vbCr & "999 numarali gonderim bulunamadi", d.SonMesaj)
        End Using
        Assert.True(f.IsDisposed)
    End Sub
End Class
