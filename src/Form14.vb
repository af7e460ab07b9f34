''' <summary>
''' Renames a group. Form4 puts the group's name in TextBox3 and Label1 and its code in Label2 before ShowDialog.
''' Button1 saves the new name for the group code and for every contact in that group, then refreshes Form4's list.
''' </summary>
Public Class Form14

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        If Trim(TextBox3.Text) = "" Then MsgBox("     Lutfen 'Yeni Grup Adi' Kutusuna Grubun Yeni Adini Yaziniz.", vbOKOnly, "Grup Adini Yazmadiniz.!") : TextBox3.Select() : Exit Sub
        If Trim(TextBox3.Text) = Trim(Label1.Text) Then Me.Close() : Exit Sub

        ' The new name must not be taken by another group, as Form4 checks when it adds one.
        If GruplarTableAdapter.Grup_Say(Trim(TextBox3.Text)) > 0 Then MsgBox("     " & Trim(TextBox3.Text) & " Adli Grubu Daha Once Kaydetmissiniz. Lutfen Farkli Bir Grup Adi Girin", vbOKOnly, "Grup Daha Once Kaydedilmis.!") : TextBox3.Select() : Exit Sub

        GruplarTableAdapter.GrupAdiGuncelle(Trim(TextBox3.Text), Trim(Label2.Text))
        Diger_kisilerTableAdapter.GrupGuncelle(Trim(TextBox3.Text), Trim(Label1.Text))
        Form4.GruplarTableAdapter.Fill(Form4.SmsdataDataSet.gruplar)
        MsgBox("          " & Trim(Label1.Text) & " Adli Grubun Adi " & Trim(TextBox3.Text) & " Olarak Degistirildi.", vbOKOnly, "Islem Basarili")
        Me.Close()
    End Sub

End Class
