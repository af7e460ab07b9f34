''' <summary>
''' Fills the account table, queries the web service with the first stored account and the ID in
''' Label9, then shows the reply.
''' </summary>
Public Class Form31
    Dim ws As New com.vatansms.panel.OztekSmsWebService

    Private Sub Form31_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ExcelBekle.Visible = True
        TextBox1.Text = ""
        Me.Kullanici_bilgileriTableAdapter.Fill(Me.SmsdataDataSet.kullanici_bilgileri)
        ' Row 0's cells go in as customer code (2), user name (0) and password (1); an empty
        ' account table throws here.
        Dim rapor As String = ws.RaporSorgula(Trim(Kullanici_bilgileriDataGridView.Rows(0).Cells(2).Value), Trim(Kullanici_bilgileriDataGridView.Rows(0).Cells(0).Value), Trim(Kullanici_bilgileriDataGridView.Rows(0).Cells(1).Value), Trim(Label9.Text), "")
        TextBox1.Text = rapor.Replace("<br>", Environment.NewLine)
        ExcelBekle.Visible = False
    End Sub

End Class
