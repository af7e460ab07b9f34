' Form30 (send history: list, remaining credit, delete) and Form31 (the SOAP report of one sent SMS).
Imports BeldaZa.smsdataDataSetTableAdapters

''' <summary>
''' Tests two Form30 flows over history rows whose message ids come from real gateway sends. The
''' first test checks the list, the remaining-credit message and deleting a row. The second
''' double-clicks a row and checks the Form31 report that the open hook captures.
''' </summary>
Public Class SmsGecmisTests
    Inherits ProgramTesti

    <Fact>
    Public Sub GecmisKrediVeSilme()
        SmsHesabi()
        Dim g As New gonderim_gecmisiTableAdapter
        ' g1 is dated a day before g2, and the grid is expected to list the newer row first.
        g.Insert("g1", Today.AddDays(-1), "09:15", "Velinin Cebine", GatewayaGonder("5321112233", "Yarin veli toplantisi var."), 1)
        g.Insert("g2", Today, "10:30", "Ogretmen Cebine", GatewayaGonder("5051112233", "Kurul saat 15:00'te."), 1)
        Dim f = BeldaZa.My.MyProject.Forms.Form30
        Using d As New Diyalog
            f.Show()
            Assert.Equal({"Ogretmen Cebine", "Velinin Cebine"}, f.Gonderim_gecmisiDataGridView.Rows.Cast(Of DataGridViewRow).Select(Function(r) CStr(r.Cells(3).Value)))
            f.Button3.PerformClick()
            ' The expected credit is read back from the gateway account, so no fixed number is
            ' assumed.
            Assert.Equal("Kalan Krediniz : " & Kredi("okulsms"), d.SonMesaj)
            ' Row 1 is the older parent row, so deleting it should leave only the teacher row in
            ' both the grid and the table.
            f.Gonderim_gecmisiDataGridView.CurrentCell = f.Gonderim_gecmisiDataGridView.Rows(1).Cells(1)
            f.Button2.PerformClick()
        End Using
        Assert.Equal({"Ogretmen Cebine"}, f.Gonderim_gecmisiDataGridView.Rows.Cast(Of DataGridViewRow).Select(Function(r) CStr(r.Cells(3).Value)))
        Assert.Equal(1L, Sorgula("SELECT COUNT(*) FROM gonderim_gecmisi"))
    End Sub

    ' A double-click on a history row opens Form31, which asks the SOAP service for that message's report.
    <Fact>
    Public Sub GonderimRaporu()
        SmsHesabi()
        Dim id = GatewayaGonder("5321112233", "Yarın veli toplantısı var.")
        Call New gonderim_gecmisiTableAdapter().Insert("g1", Today, "09:15", "Velinin Cebine", id, 1)
        Dim rapor As String = ""
        Using d As New Diyalog
            ' The hook reads Form31's report text and closes the form, so the double-click returns
            ' to the test.
            d.Acilinca(Of BeldaZa.Form31)(Sub(r)
                                              rapor = r.TextBox1.Text
                                              r.Close()
                                          End Sub)
            Dim f = BeldaZa.My.MyProject.Forms.Form30
            f.Show()
            ' Row 0 is the only history row.
            Calistir(f, "Gonderim_gecmisiDataGridView_CellDoubleClick", f.Gonderim_gecmisiDataGridView, New DataGridViewCellEventArgs(1, 0))
        End Using
        Assert.StartsWith("Mesaj ID: " & id & Environment.NewLine & "Gonderen Adi: ORNEKOKUL" & Environment.NewLine, rapor)
        Assert.Contains("5321112233 - Iletildi", rapor)
        ' The report keeps the Turkish letters as sent.
        Assert.EndsWith(" - Yarın veli toplantısı var.", rapor)
    End Sub
End Class
