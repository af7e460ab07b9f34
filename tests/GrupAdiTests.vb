' Form4 -> Form14: renaming a group renames it for its contacts too.
Imports BeldaZa.smsdataDataSetTableAdapters

''' <summary>
''' Renames a group through Form4 and its Form14 dialog, checking that a name already in use is
''' refused and that an accepted name reaches both the group row and the contact filed under the old
''' name.
''' </summary>
Public Class GrupAdiTests
    Inherits ProgramTesti

    <Fact>
    Public Sub GrupAdiDegisir()
        Call New gruplarTableAdapter().Insert("g1", "Servis")
        Call New gruplarTableAdapter().Insert("g2", "Kantin")
        ' The contact holds its group by name, not by code, so it follows the rename only if the
        ' change also reaches diger_kisiler.
        Call New diger_kisilerTableAdapter().Insert("k1", "Hasan Usta", Today, "5301112233", "Servis")
        Using d As New Diyalog
            Dim form4 = BeldaZa.My.MyProject.Forms.Form4
            form4.Show()
            ' The selected row picks the group Form14 edits; the expected messages assume this
            ' first row is Servis.
            form4.GruplarDataGridView.CurrentCell = form4.GruplarDataGridView.Rows(0).Cells(1)
            ' Registered before Button7 opens Form14; the first try reuses Kantin and must be
            ' refused before the second name is accepted.
            d.Acilinca(Of BeldaZa.Form14)(Sub(f)
                                              f.TextBox3.Text = "Kantin"
                                              f.Button1.PerformClick()
                                              f.TextBox3.Text = "Servis Soforleri"
                                              f.Button1.PerformClick()
                                          End Sub)
            form4.Button7.PerformClick()
            Assert.Equal({"Kantin Adli Grubu Daha Once Kaydetmissiniz. Lutfen Farkli Bir Grup Adi Girin", "Servis Adli Grubun Adi Servis Soforleri Olarak Degistirildi."}, d.Mesajlar)
        End Using
        Assert.Equal("Servis Soforleri", Sorgula("SELECT grup_adi FROM gruplar WHERE grup_kodu = 'g1'"))
        Assert.Equal("Servis Soforleri", Sorgula("SELECT grubu FROM diger_kisiler WHERE kisi_kodu = 'k1'"))
    End Sub
End Class
