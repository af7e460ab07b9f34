Partial Public Class Form29
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The four tick lists. In each one, column 0 is the tick that the click handlers flip by hand.
    ''' DataGridView1 rows also carry a name in column 1 and two number columns, 2 and 3, and
    ''' Button13 reads one of those two depending on RadioButton1. Grids 2 to 4 colour only three
    ''' cells per row.
    ''' </summary>
    Friend WithEvents DataGridView1 As System.Windows.Forms.DataGridView
    Friend WithEvents DataGridView2 As System.Windows.Forms.DataGridView
    Friend WithEvents DataGridView3 As System.Windows.Forms.DataGridView
    Friend WithEvents DataGridView4 As System.Windows.Forms.DataGridView
    ''' <summary>
    ''' Label19, Label21, Label23 and Label25 hold the tick counts of grids 1 to 4 as text. The
    ''' click handlers parse the text with Int, add or subtract one and write it back, so each label
    ''' must always show a whole number.
    ''' </summary>
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents SmsdataDataSet As BeldaZa.smsdataDataSet
    Friend WithEvents Gonderen_adlariTableAdapter As BeldaZa.smsdataDataSetTableAdapters.gonderen_adlariTableAdapter
    Friend WithEvents SMSTuru As System.Windows.Forms.ComboBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents ComboBox2 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox1 As System.Windows.Forms.ComboBox
    Friend WithEvents Kullanici_bilgileriTableAdapter As BeldaZa.smsdataDataSetTableAdapters.kullanici_bilgileriTableAdapter
    Friend WithEvents OgrencilerTableAdapter As BeldaZa.smsdataDataSetTableAdapters.OgrencilerTableAdapter

    ''' <summary>
    ''' Colours a ticked row: column 0 gets SecAnaRenk, the other coloured cells get SecAltRenk.
    ''' Unticking resets every cell to Color.Empty.
    ''' </summary>
    Dim SecAnaRenk As Color = Color.FromArgb(28, 113, 170)
    Dim SecAltRenk As Color = Color.FromArgb(140, 198, 236)
    ''' <summary>
    ''' Number of SMS parts, 1 to 6, for TextBox4's text. The two DIGER counters set it on each
    ''' recount, and it only changes when the total falls into one of their six bands.
    ''' </summary>
    Dim KacMesaj_DIGER As Integer

    ' VERİ EKLEME METNİNİN KARAKTERLERİNİ SAYAR ve SMS SAYISINI HESAPLAR
    Function hesaplaTR_DIGER()
        ' The count starts at 6, so an empty box already reports 6 and each character adds on top.
        ' For example, "Merhaba" gives 6 + 7 = 13.
        Dim Sayac As Integer = 6
        Dim S1 As Integer
        Dim S2 As Char
        Dim CevrilenMesaj As String = Trim(TextBox4.Text)

        ' Characters in the listed set count 2 and all others count 1. Unlike HesaplaGenel_DIGER,
        ' this set also includes ç ş ğ ı Ş İ Ğ, so "çay" totals 6 + 2 + 1 + 1 = 10 here but 9 in
        ' the general counter. Trim removes leading and trailing spaces before counting.
        For S1 = 0 To CevrilenMesaj.Length - 1
            S2 = CevrilenMesaj(S1)
            If S2 = "€" Or S2 = "{" Or S2 = "}" Or S2 = "[" Or S2 = "~" Or S2 = "]" Or S2 = "^" Or S2 = "|" Or
               S2 = "ç" Or S2 = "ş" Or S2 = "ğ" Or S2 = "ı" Or S2 = "Ş" Or S2 = "İ" Or S2 = "Ğ" Then
                Sayac = Sayac + 2
            Else
                Sayac = Sayac + 1
            End If
        Next

        ' The bands are 1-160, 161-306, 307-459, 460-612, 613-765 and 766-918. Label37 shows the
        ' total over the band's ceiling, and Label36 shows the room left. For a total of 200, the
        ' labels read "200/306" and "2 Mesaj icin 106 karakter daha yazabilirsiniz.", and
        ' KacMesaj_DIGER becomes 2. The "> 0" test always passes because the count starts at 6.
        If Sayac > 0 And Sayac < 161 Then
            Label37.Text = Sayac & "/160"
            Label36.Text = "1 Mesaj icin " & 160 - Sayac & " karakter daha yazabilirsiniz."
            KacMesaj_DIGER = 1
            Return 1
        End If

        If Sayac > 160 And Sayac < 307 Then
            Label37.Text = Sayac & "/306"
            Label36.Text = "2 Mesaj icin " & 306 - Sayac & " karakter daha yazabilirsiniz."
            KacMesaj_DIGER = 2
            Return 1
        End If

        If Sayac > 306 And Sayac < 460 Then
            Label37.Text = Sayac & "/459"
            Label36.Text = "3 Mesaj icin " & 459 - Sayac & " karakter daha yazabilirsiniz."
            KacMesaj_DIGER = 3
            Return 1
        End If

        If Sayac > 459 And Sayac < 613 Then
            Label37.Text = Sayac & "/612"
            Label36.Text = "4 Mesaj icin " & 612 - Sayac & " karakter daha yazabilirsiniz."
            KacMesaj_DIGER = 4
            Return 1
        End If

        If Sayac > 612 And Sayac < 766 Then
            Label37.Text = Sayac & "/765"
            Label36.Text = "5 Mesaj icin " & 765 - Sayac & " karakter daha yazabilirsiniz."
            KacMesaj_DIGER = 5
            Return 1
        End If

        ' The sixth band has no Return of its own and falls through to the final Return 1. Above
        ' 918 the next branch continues the 153-unit part steps.
        If Sayac > 765 And Sayac < 919 Then
            Label37.Text = Sayac & "/918"
            Label36.Text = "6 Mesaj icin " & 918 - Sayac & " karakter daha yazabilirsiniz."
            KacMesaj_DIGER = 6
        End If

        If Sayac > 918 Then
            KacMesaj_DIGER = CInt(Math.Ceiling(Sayac / 153))
            Label37.Text = Sayac & "/" & KacMesaj_DIGER * 153
            Label36.Text = KacMesaj_DIGER & " Mesaj icin " & KacMesaj_DIGER * 153 - Sayac & " karakter daha yazabilirsiniz."
        End If

        ' Every path returns 1, so callers learn nothing from the result. The part count reaches
        ' the rest of the form only through KacMesaj_DIGER and the two labels.
        Return 1

    End Function

    ''' <summary>
    ''' Same band logic as hesaplaTR_DIGER, but only the eight symbols € { } [ ~ ] ^ | count double.
    ''' Turkish letters count 1 here. This counter runs when SMSTuru index 0 is selected, the same
    ''' mode in which Button13 passes each message through TRKarakterTemizle.
    ''' </summary>
    Public Function HesaplaGenel_DIGER()
        Dim Sayac As Integer = 6
        Dim S1 As Integer
        Dim S2 As Char
        Dim CevrilenMesaj As String = Trim(TextBox4.Text)

        For S1 = 0 To CevrilenMesaj.Length - 1
            S2 = CevrilenMesaj(S1)
            If S2 = "€" Or S2 = "{" Or S2 = "}" Or S2 = "[" Or S2 = "~" Or S2 = "]" Or S2 = "^" Or S2 = "|" Then
                Sayac = Sayac + 2
            Else
                Sayac = Sayac + 1
            End If
        Next

        ' Worked example: "Toplanti yarin saat 14te" is 24 characters. That gives 6 + 24 = 30, so
        ' Label37 reads "30/160", 130 characters remain, and KacMesaj_DIGER is 1.
        If Sayac > 0 And Sayac < 161 Then
            Label37.Text = Sayac & "/160"
            Label36.Text = "1 Mesaj icin " & 160 - Sayac & " karakter daha yazabilirsiniz."
            KacMesaj_DIGER = 1
            Return 1
        End If

        If Sayac > 160 And Sayac < 307 Then
            Label37.Text = Sayac & "/306"
            Label36.Text = "2 Mesaj icin " & 306 - Sayac & " karakter daha yazabilirsiniz."
            KacMesaj_DIGER = 2
            Return 1
        End If

        If Sayac > 306 And Sayac < 460 Then
            Label37.Text = Sayac & "/459"
            Label36.Text = "3 Mesaj icin " & 459 - Sayac & " karakter daha yazabilirsiniz."
            KacMesaj_DIGER = 3
            Return 1
        End If

        If Sayac > 459 And Sayac < 613 Then
            Label37.Text = Sayac & "/612"
            Label36.Text = "4 Mesaj icin " & 612 - Sayac & " karakter daha yazabilirsiniz."
            KacMesaj_DIGER = 4
            Return 1
        End If

        If Sayac > 612 And Sayac < 766 Then
            Label37.Text = Sayac & "/765"
            Label36.Text = "5 Mesaj icin " & 765 - Sayac & " karakter daha yazabilirsiniz."
            KacMesaj_DIGER = 5
            Return 1
        End If

        If Sayac > 765 And Sayac < 919 Then
            Label37.Text = Sayac & "/918"
            Label36.Text = "6 Mesaj icin " & 918 - Sayac & " karakter daha yazabilirsiniz."
            KacMesaj_DIGER = 6
        End If

        If Sayac > 918 Then
            KacMesaj_DIGER = CInt(Math.Ceiling(Sayac / 153))
            Label37.Text = Sayac & "/" & KacMesaj_DIGER * 153
            Label36.Text = KacMesaj_DIGER & " Mesaj icin " & KacMesaj_DIGER * 153 - Sayac & " karakter daha yazabilirsiniz."
        End If

        Return 1
    End Function

    ''' <summary>
    ''' The five tables are filled before ListeleriDoldur runs at the end, so it works against
    ''' loaded data.
    ''' </summary>
    Private Sub Form29_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Kullanici_bilgileriTableAdapter.Fill(SmsdataDataSet.kullanici_bilgileri)
        Gonderen_adlariTableAdapter.Fill(SmsdataDataSet.gonderen_adlari)
        If Gonderen_adlariComboBox.Items.Count > 0 Then Gonderen_adlariComboBox.SelectedIndex = 0
        OgrencilerTableAdapter.Fill(SmsdataDataSet.Ogrenciler)
        OgretmenlerTableAdapter.Fill(SmsdataDataSet.ogretmenler)
        Diger_kisilerTableAdapter.Fill(SmsdataDataSet.diger_kisiler)
        ' The index is today's day or month minus one. This needs ComboBox1 to hold at least 31
        ' items and ComboBox2 at least 12, or the assignment throws ArgumentOutOfRangeException on
        ' late days or months.
        ComboBox1.SelectedIndex = Now.Day - 1
        ComboBox2.SelectedIndex = Now.Month - 1
        ' Setting the index raises SMSTuru_SelectedIndexChanged when it changes, which runs the
        ' four general counters and refreshes their labels.
        SMSTuru.SelectedIndex = 0
        TextBox1.Text = ""
        TextBox2.Text = ""
        TextBox3.Text = ""
        TextBox4.Text = ""
        ' Starts with RadioButton1 ticked, so Button13 reads numbers from column 3 of
        ' DataGridView1 unless the user switches.
        RadioButton1.Checked = True
        ListeleriDoldur()
        ExcelBekle.Visible = False
    End Sub


    ''' <summary>
    ''' Rebuilds the lists on demand through the same ListeleriDoldur call used at load.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        ListeleriDoldur()
    End Sub

    ''' <summary>
    ''' Toggles the tick of the clicked row, recolours it and moves Label19 by one. The handler
    ''' ignores e.ColumnIndex, so a content click in any column of the row toggles it.
    ''' </summary>
    Private Sub DataGridView1_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView1.CellContentClick
        Dim SecilenKisiSayisi As Integer
        If e.RowIndex < 0 Then
            Exit Sub
        End If
        ' An unset cell value (Nothing) compares as not True, so the first click on a fresh row
        ' takes the Else branch and ticks it.
        If DataGridView1.CurrentRow.Cells(0).Value = True Then
            DataGridView1.CurrentRow.Cells(0).Value = False
            DataGridView1.CurrentRow.Cells(0).Style.BackColor = Color.Empty
            DataGridView1.CurrentRow.Cells(1).Style.BackColor = Color.Empty
            DataGridView1.CurrentRow.Cells(2).Style.BackColor = Color.Empty
            DataGridView1.CurrentRow.Cells(3).Style.BackColor = Color.Empty
            ' The count is read from the label text, changed by one and written back, so the label
            ' is the only record of how many rows are ticked.
            SecilenKisiSayisi = Int(Label19.Text)
            SecilenKisiSayisi = SecilenKisiSayisi - 1
            Label19.Text = SecilenKisiSayisi
        Else
            DataGridView1.CurrentRow.Cells(0).Value = True
            DataGridView1.CurrentRow.Cells(0).Style.BackColor = SecAnaRenk
            DataGridView1.CurrentRow.Cells(1).Style.BackColor = SecAltRenk
            DataGridView1.CurrentRow.Cells(2).Style.BackColor = SecAltRenk
            DataGridView1.CurrentRow.Cells(3).Style.BackColor = SecAltRenk
            SecilenKisiSayisi = Int(Label19.Text)
            SecilenKisiSayisi = SecilenKisiSayisi + 1
            Label19.Text = SecilenKisiSayisi
        End If
    End Sub

    ''' <summary>
    ''' Clearing the selection on every change stops the selection highlight from covering the tick
    ''' colours.
    ''' </summary>
    Private Sub DataGridView1_SelectionChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DataGridView1.SelectionChanged
        DataGridView1.ClearSelection()
    End Sub

    ''' <summary>
    ''' Same toggle as DataGridView1, but rows here colour only three cells and the count lives in
    ''' Label21.
    ''' </summary>
    Private Sub DataGridView2_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView2.CellContentClick
        Dim SecilenKisiSayisi As Integer
        If e.RowIndex < 0 Then Exit Sub
        If DataGridView2.CurrentRow.Cells(0).Value = True Then
            DataGridView2.CurrentRow.Cells(0).Value = False
            DataGridView2.CurrentRow.Cells(0).Style.BackColor = Color.Empty
            DataGridView2.CurrentRow.Cells(1).Style.BackColor = Color.Empty
            DataGridView2.CurrentRow.Cells(2).Style.BackColor = Color.Empty
            SecilenKisiSayisi = Int(Label21.Text)
            SecilenKisiSayisi = SecilenKisiSayisi - 1
            Label21.Text = SecilenKisiSayisi
        Else
            DataGridView2.CurrentRow.Cells(0).Value = True
            DataGridView2.CurrentRow.Cells(0).Style.BackColor = SecAnaRenk
            DataGridView2.CurrentRow.Cells(1).Style.BackColor = SecAltRenk
            DataGridView2.CurrentRow.Cells(2).Style.BackColor = SecAltRenk
            SecilenKisiSayisi = Int(Label21.Text)
            SecilenKisiSayisi = SecilenKisiSayisi + 1
            Label21.Text = SecilenKisiSayisi
        End If
    End Sub

    Private Sub DataGridView2_SelectionChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DataGridView2.SelectionChanged
        DataGridView2.ClearSelection()
    End Sub

    ''' <summary>
    ''' Same toggle for DataGridView3, with its count in Label23.
    ''' </summary>
    Private Sub DataGridView3_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView3.CellContentClick
        Dim SecilenKisiSayisi As Integer
        If e.RowIndex < 0 Then Exit Sub
        If DataGridView3.CurrentRow.Cells(0).Value = True Then
            DataGridView3.CurrentRow.Cells(0).Value = False
            DataGridView3.CurrentRow.Cells(0).Style.BackColor = Color.Empty
            DataGridView3.CurrentRow.Cells(1).Style.BackColor = Color.Empty
            DataGridView3.CurrentRow.Cells(2).Style.BackColor = Color.Empty
            SecilenKisiSayisi = Int(Label23.Text)
            SecilenKisiSayisi = SecilenKisiSayisi - 1
            Label23.Text = SecilenKisiSayisi
        Else
            DataGridView3.CurrentRow.Cells(0).Value = True
            DataGridView3.CurrentRow.Cells(0).Style.BackColor = SecAnaRenk
            DataGridView3.CurrentRow.Cells(1).Style.BackColor = SecAltRenk
            DataGridView3.CurrentRow.Cells(2).Style.BackColor = SecAltRenk
            SecilenKisiSayisi = Int(Label23.Text)
            SecilenKisiSayisi = SecilenKisiSayisi + 1
            Label23.Text = SecilenKisiSayisi
        End If
    End Sub

    Private Sub DataGridView3_SelectionChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DataGridView3.SelectionChanged
        DataGridView3.ClearSelection()
    End Sub

    ''' <summary>
    ''' Same toggle for DataGridView4, with its count in Label25.
    ''' </summary>
    Private Sub DataGridView4_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView4.CellContentClick
        Dim SecilenKisiSayisi As Integer
        If e.RowIndex < 0 Then Exit Sub
        If DataGridView4.CurrentRow.Cells(0).Value = True Then
            DataGridView4.CurrentRow.Cells(0).Value = False
            DataGridView4.CurrentRow.Cells(0).Style.BackColor = Color.Empty
            DataGridView4.CurrentRow.Cells(1).Style.BackColor = Color.Empty
            DataGridView4.CurrentRow.Cells(2).Style.BackColor = Color.Empty
            SecilenKisiSayisi = Int(Label25.Text)
            SecilenKisiSayisi = SecilenKisiSayisi - 1
            Label25.Text = SecilenKisiSayisi
        Else
            DataGridView4.CurrentRow.Cells(0).Value = True
            DataGridView4.CurrentRow.Cells(0).Style.BackColor = SecAnaRenk
            DataGridView4.CurrentRow.Cells(1).Style.BackColor = SecAltRenk
            DataGridView4.CurrentRow.Cells(2).Style.BackColor = SecAltRenk
            SecilenKisiSayisi = Int(Label25.Text)
            SecilenKisiSayisi = SecilenKisiSayisi + 1
            Label25.Text = SecilenKisiSayisi
        End If
    End Sub

    Private Sub DataGridView4_SelectionChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DataGridView4.SelectionChanged
        DataGridView4.ClearSelection()
    End Sub

    ''' <summary>
    ''' Ticks and colours every row of DataGridView1 and sets Label19 to the row count rather than
    ''' adding to it. An empty grid exits early and leaves the label as it was.
    ''' </summary>
    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        If DataGridView1.Rows.Count <= 0 Then
            Exit Sub
        End If

        Dim c As Integer

        For c = 0 To DataGridView1.Rows.Count - 1 Step 1
            DataGridView1.Rows(c).Cells(0).Value = True
            DataGridView1.Rows(c).Cells(0).Style.BackColor = SecAnaRenk
            DataGridView1.Rows(c).Cells(1).Style.BackColor = SecAltRenk
            DataGridView1.Rows(c).Cells(2).Style.BackColor = SecAltRenk
            DataGridView1.Rows(c).Cells(3).Style.BackColor = SecAltRenk
        Next
        Label19.Text = DataGridView1.Rows.Count
    End Sub

    ''' <summary>
    ''' Unticks every row of DataGridView1, clears the colours and resets Label19 to "0", which
    ''' keeps the label in step with the ticks.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        If DataGridView1.Rows.Count <= 0 Then
            Exit Sub
        End If

        Dim c As Integer

        For c = 0 To DataGridView1.Rows.Count - 1 Step 1
            DataGridView1.Rows(c).Cells(0).Value = False
            DataGridView1.Rows(c).Cells(0).Style.BackColor = Color.Empty
            DataGridView1.Rows(c).Cells(1).Style.BackColor = Color.Empty
            DataGridView1.Rows(c).Cells(2).Style.BackColor = Color.Empty
            DataGridView1.Rows(c).Cells(3).Style.BackColor = Color.Empty
        Next
        Label19.Text = "0"
    End Sub

    ''' <summary>
    ''' Select-all for DataGridView2, setting Label21 to its row count.
    ''' </summary>
    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        If DataGridView2.Rows.Count <= 0 Then
            Exit Sub
        End If

        Dim c As Integer

        For c = 0 To DataGridView2.Rows.Count - 1 Step 1
            DataGridView2.Rows(c).Cells(0).Value = True
            DataGridView2.Rows(c).Cells(0).Style.BackColor = SecAnaRenk
            DataGridView2.Rows(c).Cells(1).Style.BackColor = SecAltRenk
            DataGridView2.Rows(c).Cells(2).Style.BackColor = SecAltRenk
        Next
        Label21.Text = DataGridView2.Rows.Count
    End Sub

    ''' <summary>
    ''' Clear-all for DataGridView2, resetting Label21 to "0".
    ''' </summary>
    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        If DataGridView2.Rows.Count <= 0 Then
            Exit Sub
        End If

        Dim c As Integer

        For c = 0 To DataGridView2.Rows.Count - 1 Step 1
            DataGridView2.Rows(c).Cells(0).Value = False
            DataGridView2.Rows(c).Cells(0).Style.BackColor = Color.Empty
            DataGridView2.Rows(c).Cells(1).Style.BackColor = Color.Empty
            DataGridView2.Rows(c).Cells(2).Style.BackColor = Color.Empty
        Next
        Label21.Text = "0"
    End Sub


    ''' <summary>
    ''' Select-all for DataGridView3, setting Label23 to its row count.
    ''' </summary>
    Private Sub Button7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button7.Click
        If DataGridView3.Rows.Count <= 0 Then
            Exit Sub
        End If

        Dim c As Integer

        For c = 0 To DataGridView3.Rows.Count - 1 Step 1
            DataGridView3.Rows(c).Cells(0).Value = True
            DataGridView3.Rows(c).Cells(0).Style.BackColor = SecAnaRenk
            DataGridView3.Rows(c).Cells(1).Style.BackColor = SecAltRenk
            DataGridView3.Rows(c).Cells(2).Style.BackColor = SecAltRenk
        Next
        Label23.Text = DataGridView3.Rows.Count
    End Sub

    ''' <summary>
    ''' Clear-all for DataGridView3, resetting Label23 to "0".
    ''' </summary>
    Private Sub Button6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button6.Click
        If DataGridView3.Rows.Count <= 0 Then
            Exit Sub
        End If

        Dim c As Integer

        For c = 0 To DataGridView3.Rows.Count - 1 Step 1
            DataGridView3.Rows(c).Cells(0).Value = False
            DataGridView3.Rows(c).Cells(0).Style.BackColor = Color.Empty
            DataGridView3.Rows(c).Cells(1).Style.BackColor = Color.Empty
            DataGridView3.Rows(c).Cells(2).Style.BackColor = Color.Empty
        Next
        Label23.Text = "0"
    End Sub

    ''' <summary>
    ''' Select-all for DataGridView4, setting Label25 to its row count.
    ''' </summary>
    Private Sub Button9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button9.Click
        If DataGridView4.Rows.Count <= 0 Then
            Exit Sub
        End If

        Dim c As Integer

        For c = 0 To DataGridView4.Rows.Count - 1 Step 1
            DataGridView4.Rows(c).Cells(0).Value = True
            DataGridView4.Rows(c).Cells(0).Style.BackColor = SecAnaRenk
            DataGridView4.Rows(c).Cells(1).Style.BackColor = SecAltRenk
            DataGridView4.Rows(c).Cells(2).Style.BackColor = SecAltRenk
        Next
        Label25.Text = DataGridView4.Rows.Count
    End Sub

    ''' <summary>
    ''' Clear-all for DataGridView4, resetting Label25 to "0".
    ''' </summary>
    Private Sub Button8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button8.Click
        If DataGridView4.Rows.Count <= 0 Then
            Exit Sub
        End If

        Dim c As Integer

        For c = 0 To DataGridView4.Rows.Count - 1 Step 1
            DataGridView4.Rows(c).Cells(0).Value = False
            DataGridView4.Rows(c).Cells(0).Style.BackColor = Color.Empty
            DataGridView4.Rows(c).Cells(1).Style.BackColor = Color.Empty
            DataGridView4.Rows(c).Cells(2).Style.BackColor = Color.Empty
        Next
        Label25.Text = "0"
    End Sub

    ''' <summary>
    ''' Index 0 of SMSTuru picks the general counter and any other index picks the TR counter. Each
    ''' text box has its own pair: OGR for TextBox1, VELI for TextBox2, OGRETMEN for TextBox3 and
    ''' DIGER for TextBox4.
    ''' </summary>
    Private Sub TextBox1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox1.TextChanged
        If SMSTuru.SelectedIndex = 0 Then
            HesaplaGenel_OGR()
        Else
            hesaplaTR_OGR()
        End If
    End Sub

    Private Sub TextBox2_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox2.TextChanged
        If SMSTuru.SelectedIndex = 0 Then
            HesaplaGenel_VELI()
        Else
            hesaplaTR_VELI()
        End If
    End Sub

    Private Sub TextBox3_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox3.TextChanged
        If SMSTuru.SelectedIndex = 0 Then
            HesaplaGenel_OGRETMEN()
        Else
            hesaplaTR_OGRETMEN()
        End If
    End Sub

    Private Sub TextBox4_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox4.TextChanged
        If SMSTuru.SelectedIndex = 0 Then
            HesaplaGenel_DIGER()
        Else
            hesaplaTR_DIGER()
        End If
    End Sub

    ''' <summary>
    ''' Changing the mode recounts all four boxes at once, so every label switches to the new
    ''' counting rule without waiting for an edit.
    ''' </summary>
    Private Sub SMSTuru_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SMSTuru.SelectedIndexChanged
        If SMSTuru.SelectedIndex = 0 Then
            HesaplaGenel_OGR()
            HesaplaGenel_VELI()
            HesaplaGenel_OGRETMEN()
            HesaplaGenel_DIGER()
        Else
            hesaplaTR_OGR()
            hesaplaTR_VELI()
            hesaplaTR_OGRETMEN()
            hesaplaTR_DIGER()
        End If
    End Sub

    ''' <summary>
    ''' Appends the placeholder with a trailing space, which Button13 later replaces with each
    ''' recipient's name. Focus raises GotFocus, which moves the caret past the inserted text. The
    ''' same pattern repeats for TextBox2 to TextBox4 below.
    ''' </summary>
    Private Sub Button11_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button11.Click
        TextBox1.Text = TextBox1.Text + "[AdSoyad] "
        TextBox1.Focus()
    End Sub

    Private Sub Button17_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button17.Click
        TextBox2.Text = TextBox2.Text + "[AdSoyad] "
        TextBox2.Focus()
    End Sub

    Private Sub Button21_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button21.Click
        TextBox3.Text = TextBox3.Text + "[AdSoyad] "
        TextBox3.Focus()
    End Sub

    Private Sub Button25_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button25.Click
        TextBox4.Text = TextBox4.Text + "[AdSoyad] "
        TextBox4.Focus()
    End Sub

    ''' <summary>
    ''' A start one past the text length leaves the caret after the last character, so typing
    ''' continues after the inserted placeholder.
    ''' </summary>
    Private Sub TextBox1_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox1.GotFocus
        TextBox1.SelectionStart = TextBox1.Text.Length + 1
    End Sub

    Private Sub TextBox2_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox2.GotFocus
        TextBox2.SelectionStart = TextBox2.Text.Length + 1
    End Sub

    Private Sub TextBox3_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox3.GotFocus
        TextBox3.SelectionStart = TextBox3.Text.Length + 1
    End Sub

    Private Sub TextBox4_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox4.GotFocus
        TextBox4.SelectionStart = TextBox4.Text.Length + 1
    End Sub

    ''' <summary>
    ''' Each of the four buttons writes a different value, "4" to "7", into Form23.Label1 before
    ''' opening Form23 modally, so Form23 can tell which caller opened it.
    ''' </summary>
    Private Sub Button10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button10.Click
        Form23.Label1.Text = "4"
        Form23.ShowDialog()
    End Sub

    Private Sub Button16_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button16.Click
        Form23.Label1.Text = "5"
        Form23.ShowDialog()
    End Sub

    Private Sub Button20_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button20.Click
        Form23.Label1.Text = "6"
        Form23.ShowDialog()
    End Sub

    Private Sub Button24_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button24.Click
        Form23.Label1.Text = "7"
        Form23.ShowDialog()
    End Sub

    ''' <summary>
    ''' Builds one row per ticked student in Form24.DataGridView1, each holding a number and a
    ''' personalised message, then opens Form24 for review.
    ''' </summary>
    Private Sub Button13_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button13.Click
        ' Len(Trim(...)) = 0 treats a box holding only spaces as empty.
        If Len(Trim(TextBox1.Text)) = 0 Then
            MsgBox("          Mesaj Metni Bos. Lutfen Bir Mesaj Yaziniz.", MsgBoxStyle.OkOnly, "Mesaj Yok")
            Exit Sub
        End If
        ' The check trusts Label19's count instead of scanning the ticks, so it depends on the
        ' click and select buttons keeping that label correct.
        If Label19.Text = "0" Then
            MsgBox("          Mesaj Gondermek Icin Hicbir Ogrenciyi Secmemissiniz. Lutfen Oncelikle Yukaridaki Listeden Mesaj Gondermek Istediginiz Kisileri Seciniz.", MsgBoxStyle.OkOnly, "Kisiler Secilmemis")
            Exit Sub
        End If
        ' Refresh paints the wait label immediately, because the loop below runs on the UI thread
        ' and would otherwise block painting until it ends.
        ExcelBekle.Visible = True
        ExcelBekle.Refresh()
        Dim BalikNo, AdSoyad, KisiNumarasi As String
        Dim R As Integer
        ' Clearing first stops rows from an earlier build from staying in the review list.
        Form24.DataGridView1.Rows.Clear()
        For R = 0 To DataGridView1.Rows.Count - 1 Step 1
            If DataGridView1.Rows(R).Cells(0).Value = True Then
                ' RadioButton1 chooses which number column is used: column 3 when checked, column
                ' 2 otherwise.
                If RadioButton1.Checked Then
                    KisiNumarasi = Trim(DataGridView1.Rows(R).Cells(3).Value)
                Else
                    KisiNumarasi = Trim(DataGridView1.Rows(R).Cells(2).Value)
                End If
                AdSoyad = Trim(DataGridView1.Rows(R).Cells(1).Value)
                ' Every "[AdSoyad]" is replaced by the row's trimmed name. Binary comparison makes
                ' this case-sensitive, so "[adsoyad]" stays as typed. For example, "Sayin
                ' [AdSoyad] toplanti var" with name "Ali Kaya" becomes "Sayin Ali Kaya toplanti
                ' var". Despite its name, BalikNo holds this message text.
                BalikNo = Replace(Trim(TextBox1.Text), "[AdSoyad]", AdSoyad, , , CompareMethod.Binary)
                ' The cleanup runs after the substitution, so characters in the inserted names are
                ' converted too. It happens only in general mode (SMSTuru index 0).
                If SMSTuru.SelectedIndex = 0 Then
                    BalikNo = TRKarakterTemizle(BalikNo)
                End If
                ' Each review row holds the number first and the message second, and rows follow
                ' the order of DataGridView1.
                Form24.DataGridView1.Rows.Add(KisiNumarasi, BalikNo)
            End If
        Next
        ExcelBekle.Visible = False
        ' ShowDialog is modal, so this handler waits until Form24 is closed.
        Form24.ShowDialog()
    End Sub

End Class
