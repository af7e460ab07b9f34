''' <summary>
''' Menu form for the contact directory. Each button handler opens another form modally through its
''' default instance and waits until that form closes. The grid is bound to the kullanici_bilgileri
''' table, which Form3_Load fills, and the two import handlers read its first row.
''' </summary>
Public Class Form3

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' ShowDialog blocks this handler until the opened form closes, so the menu cannot be used
        ' meanwhile.
        Form5.ShowDialog()
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Form7.ShowDialog()
    End Sub

    Private Sub Button7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button7.Click
        Form8.ShowDialog()
    End Sub

    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        Form9.ShowDialog()
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        Form10.ShowDialog()
    End Sub

    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        Form11.ShowDialog()
    End Sub

    Private Sub Button8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button8.Click
        Form12.ShowDialog()
    End Sub

    Private Sub Button6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button6.Click
        Form13.ShowDialog()
    End Sub

    Private Sub Button9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button9.Click
        Form15.ShowDialog()
    End Sub

    Private Sub Button12_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button12.Click
        Form16.ShowDialog()
    End Sub

    Private Sub Button13_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button13.Click
        Form17.ShowDialog()
    End Sub

    Private Sub Button10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button10.Click
        Form18.ShowDialog()
    End Sub

    Private Sub Button11_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button11.Click
        Form19.ShowDialog()
    End Sub

    Private Sub Button14_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button14.Click

        ' This only shows whether any network connection exists, so the opened form may still fail
        ' to reach the remote site.
        If My.Computer.Network.IsAvailable = False Then
            MsgBox("          Bilgisayarinizda Internet Baglantisi Yok. Bu Sebeple E-Okuldan Bilgi Alinamiyor.", MsgBoxStyle.OkOnly, "Internet Baglantisi Yok")
            Exit Sub
        End If

        ' Cells 4 and 5 are e_okul_kullanici_adi and e_okul_sifre, following the designer's column
        ' order, so reordering the grid columns changes what is read. Rows(0) needs the table
        ' filled in Form3_Load to hold at least one row; an empty table throws here.
        Dim Kadi As String = Trim(Me.Kullanici_bilgileriDataGridView.Rows(0).Cells(4).Value)
        Dim Sifre As String = Trim(Me.Kullanici_bilgileriDataGridView.Rows(0).Cells(5).Value)

        ' "ilk_giris" is the stored value while no login has been saved, and either field still
        ' holding it stops the import.
        If Kadi = "ilk_giris" Or Sifre = "ilk_giris" Then
            MsgBox("          Programa Mebbis Yoneticisine (Mudur veya Mudur Yrd.) Ait Kullanici Adi veya Sifresi Girilmemis. Lutfen Ana Sayfadaki (Kullanici Servis Bilgileri) Bolumune Girip, Kurumunuzun Mudur veya Mudur Yardimcisina Ait Mebbis Bilgilerini Kaydediniz.", MsgBoxStyle.OkOnly, "Bilgi Bulunamadi")
            Exit Sub
        End If

        ' Refresh paints the waiting label at once, before the next form starts loading, instead
        ' of waiting for a later paint message.
        ExcelBekle.Visible = True
        ExcelBekle.Refresh()

        ' The credentials must be set on the default instance before ShowDialog, because that same
        ' instance is the one shown.
        Form35.Kadi = Kadi
        Form35.Sifre = Sifre
        Form35.ShowDialog()
        ' The label is hidden again after the dialog closes, whatever the dialog did.
        ExcelBekle.Visible = False
    End Sub

    Private Sub Form3_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The designer leaves the waiting label visible, so it is hidden here until an import
        ' starts.
        ExcelBekle.Visible = False
        ' Fills the dataset behind the binding source, which gives the grid the row the import
        ' handlers read.
        Me.Kullanici_bilgileriTableAdapter.Fill(Me.SmsdataDataSet.kullanici_bilgileri)

    End Sub

   
    ''' <summary>
    ''' Same steps as Button14_Click, but it opens Form36 and its message names E-Okul instead of
    ''' Mebbis.
    ''' </summary>
    Private Sub Button15_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button15.Click
        If My.Computer.Network.IsAvailable = False Then
            MsgBox("          Bilgisayarinizda Internet Baglantisi Yok. Bu Sebeple E-Okuldan Bilgi Alinamiyor.", MsgBoxStyle.OkOnly, "Internet Baglantisi Yok")
            Exit Sub
        End If

        Dim Kadi As String = Trim(Me.Kullanici_bilgileriDataGridView.Rows(0).Cells(4).Value)
        Dim Sifre As String = Trim(Me.Kullanici_bilgileriDataGridView.Rows(0).Cells(5).Value)


        If Kadi = "ilk_giris" Or Sifre = "ilk_giris" Then
            MsgBox("          Programa E-Okul Yoneticisine (Mudur veya Mudur Yrd.) Ait Kullanici Adi veya Sifresi Girilmemis. Lutfen Ana Sayfadaki (Kullanici Servis Bilgileri) Bolumune Girip, Kurumunuzun Mudur veya Mudur Yardimcisina Ait E-Okul Bilgilerini Kaydediniz.", MsgBoxStyle.OkOnly, "Bilgi Bulunamadi")
            Exit Sub
        End If

        ExcelBekle.Visible = True
        ExcelBekle.Refresh()
        Form36.Kadi = Kadi
        Form36.Sifre = Sifre
        Form36.ShowDialog()
        ExcelBekle.Visible = False
    End Sub

    Private Sub Button16_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button16.Click
        ' Modal like the other menu buttons.
        Form67.ShowDialog()
    End Sub

    Private Sub Button17_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button17.Click
        Form68.ShowDialog()
    End Sub
End Class
