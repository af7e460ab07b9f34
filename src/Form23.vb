''' <summary>
''' Template picker whose behaviour is chosen by Label1.Text, a mode string from "1" to "7" that
''' only this class reads. Label1 sits at x=468, beyond the 457-pixel client width, so the user
''' never sees it. Each mode names one target text box on another form's default instance, and the
''' personalisation codes that screen rejects.
''' </summary>
Public Class Form23
    Private Sub Form23_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Loads every row of the sablonlar table. The adapter's ClearBeforeFill setting empties
        ' the table first, so reopening the form does not duplicate rows. The grid shows
        ' sablon_adi as column 0 and icerik as column 1.
        Me.SablonlarTableAdapter.Fill(Me.SmsdataDataSet.sablonlar)

    End Sub

    Private Sub Button5_Click(sender As Object, e As EventArgs) Handles Button5.Click
        ' Cancel closes the form and leaves every target text box unchanged.
        Me.Close()
    End Sub

    ''' <summary>
    ''' Validates the current row's template text (cell 1, the icerik column) against the mode,
    ''' copies it trimmed into the target box, then closes. A rejected template returns early with
    ''' the form still open, so the user can choose another row and press the button again.
    ''' </summary>
    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click
        ' The grid does not let the user add rows, so a count of zero means the sablonlar table
        ' itself is empty. Stopping here also keeps CurrentRow from being read when there is no
        ' row.
        If SablonlarDataGridView.Rows.Count = 0 Then
            MsgBox("          Sisteme Kayitli Hicbir Hazir Sablon Bulunamadi. Hazir Sablonlar Olusturmak Icin Ana Menudeki (Hazir Sablonlar Duzenleme) Bolumune Gidiniz.", MsgBoxStyle.OkOnly, "Sablon Yok")

        Else
            ' Mode 1 rejects only the exact code [AdSoyad]. IndexOf is case-sensitive and needs
            ' the closing bracket, so for "Sayin [AdSoyadV]" it gives -1. After "[AdSoyad" comes
            ' "V", not "]", so that template is accepted here.
            If Label1.Text = "1" Then
                ' Trimming strips leading and trailing spaces before the search, so they never
                ' affect the result.
                Dim sorgumesaj As String = LTrim(RTrim(SablonlarDataGridView.CurrentRow.Cells(1).Value))
                Dim sorgumesaj_parcala1 As Integer = sorgumesaj.IndexOf("[AdSoyad]")
                If sorgumesaj_parcala1 > -1 Then
                    MsgBox("          Iceriginde [AdSoyad] Ozellestirici Kodu Bulunan Mesajlar, Ogrenci ve Velileriniz Disindaki Diger Kisilerinize ve Ogretmenlerinize Gonderilebilir. Lutfen Baska Bir Sablon Seciniz.", MsgBoxStyle.OkOnly, "Hatali Sablon Secimi")
                    Return
                Else
                    ' Writes to Form22's default instance. The value is re-read from the cell and
                    ' trimmed the same way, so it equals sorgumesaj.
                    Form22.TextBox1.Text = LTrim(RTrim(SablonlarDataGridView.CurrentRow.Cells(1).Value))
                End If
            End If
            ' The blocks are separate Ifs, not ElseIf. Because Label1.Text holds one value, at
            ' most one block runs, and a value outside "1" to "7" skips them all yet still reaches
            ' Dispose. Modes 2 and 3 reject [AdSoyadO] and [AdSoyadV] but let [AdSoyad] through.
            ' For example, "Merhaba [AdSoyad]" gives -1 for both searches and is copied into
            ' Form26.
            If Label1.Text = "2" Then
                Dim sorgumesaj As String = LTrim(RTrim(SablonlarDataGridView.CurrentRow.Cells(1).Value))
                Dim sorgumesaj_parcala1 As Integer = sorgumesaj.IndexOf("[AdSoyadO]")
                If sorgumesaj_parcala1 > -1 Then
                    MsgBox("          Iceriginde [AdSoyadO] Ozellestirici Kodu Bulunan Mesajlar, Sadece Ogrenci veya Velilerin Cep Telefonlarina Gonderilebilirler. Lutfen Baska Bir Sablon Seciniz.", MsgBoxStyle.OkOnly, "Hatali Sablon Secimi")
                    Return
                Else
                    ' Searched only after [AdSoyadO] was not found, so a text holding both codes
                    ' is reported under [AdSoyadO].
                    Dim sorgumesaj_parcala2 As Integer = sorgumesaj.IndexOf("[AdSoyadV]")
                    If sorgumesaj_parcala2 > -1 Then
                        MsgBox("          Iceriginde [AdSoyadV] Ozellestirici Kodu Bulunan Mesajlar, Sadece Ogrenci veya Velilerin Cep Telefonlarina Gonderilebilirler. Lutfen Baska Bir Sablon Seciniz.", MsgBoxStyle.OkOnly, "Hatali Sablon Secimi")
                        Return
                    Else
                        ' Reached only when neither student nor parent code is present; the text
                        ' is trimmed again from the cell.
                        Form26.TextBox1.Text = LTrim(RTrim(SablonlarDataGridView.CurrentRow.Cells(1).Value))
                    End If
                End If
            End If
            ' Same two checks and messages as mode 2; only the target differs, Form28's TextBox1.
            If Label1.Text = "3" Then
                Dim sorgumesaj As String = LTrim(RTrim(SablonlarDataGridView.CurrentRow.Cells(1).Value))
                Dim sorgumesaj_parcala1 As Integer = sorgumesaj.IndexOf("[AdSoyadO]")
                If sorgumesaj_parcala1 > -1 Then
                    MsgBox("          Iceriginde [AdSoyadO] Ozellestirici Kodu Bulunan Mesajlar, Sadece Ogrenci veya Velilerin Cep Telefonlarina Gonderilebilirler. Lutfen Baska Bir Sablon Seciniz.", MsgBoxStyle.OkOnly, "Hatali Sablon Secimi")
                    Return
                Else
                    Dim sorgumesaj_parcala2 As Integer = sorgumesaj.IndexOf("[AdSoyadV]")
                    If sorgumesaj_parcala2 > -1 Then
                        MsgBox("          Iceriginde [AdSoyadV] Ozellestirici Kodu Bulunan Mesajlar, Sadece Ogrenci veya Velilerin Cep Telefonlarina Gonderilebilirler. Lutfen Baska Bir Sablon Seciniz.", MsgBoxStyle.OkOnly, "Hatali Sablon Secimi")
                        Return
                    Else
                        Form28.TextBox1.Text = LTrim(RTrim(SablonlarDataGridView.CurrentRow.Cells(1).Value))
                    End If
                End If
            End If
            ' Modes 4 to 7 apply the same two checks and all fill Form29, each in a different box:
            ' 4 goes to TextBox1, 5 to TextBox2, 6 to TextBox3 and 7 to TextBox4. Their messages
            ' add that only [AdSoyad] may be used.
            If Label1.Text = "4" Then
                Dim sorgumesaj As String = LTrim(RTrim(SablonlarDataGridView.CurrentRow.Cells(1).Value))
                Dim sorgumesaj_parcala1 As Integer = sorgumesaj.IndexOf("[AdSoyadO]")
                If sorgumesaj_parcala1 > -1 Then
                    MsgBox("          Iceriginde [AdSoyadO] Ozellestirici Kodu Bulunan Mesajlar, Sadece Ogrenci veya Velilerin Cep Telefonlarina Gonderilebilirler. (Dogum Gunu Mesajlari Icin Sadece [AdSoyad] Ozellestirici Kodu Kullanilabilir). Lutfen Baska Bir Sablon Seciniz.", MsgBoxStyle.OkOnly, "Hatali Sablon Secimi")
                    Return
                Else
                    Dim sorgumesaj_parcala2 As Integer = sorgumesaj.IndexOf("[AdSoyadV]")
                    If sorgumesaj_parcala2 > -1 Then
                        MsgBox("          Iceriginde [AdSoyadV] Ozellestirici Kodu Bulunan Mesajlar, Sadece Ogrenci veya Velilerin Cep Telefonlarina Gonderilebilirler. (Dogum Gunu Mesajlari Icin Sadece [AdSoyad] Ozellestirici Kodu Kullanilabilir). Lutfen Baska Bir Sablon Seciniz.", MsgBoxStyle.OkOnly, "Hatali Sablon Secimi")
                        Return
                    Else
                        Form29.TextBox1.Text = LTrim(RTrim(SablonlarDataGridView.CurrentRow.Cells(1).Value))
                    End If
                End If
            End If
            ' Mode 5 targets Form29.TextBox2. A mistyped box here would silently overwrite another
            ' mode's message.
            If Label1.Text = "5" Then
                Dim sorgumesaj As String = LTrim(RTrim(SablonlarDataGridView.CurrentRow.Cells(1).Value))
                Dim sorgumesaj_parcala1 As Integer = sorgumesaj.IndexOf("[AdSoyadO]")
                If sorgumesaj_parcala1 > -1 Then
                    MsgBox("          Iceriginde [AdSoyadO] Ozellestirici Kodu Bulunan Mesajlar, Sadece Ogrenci veya Velilerin Cep Telefonlarina Gonderilebilirler. (Dogum Gunu Mesajlari Icin Sadece [AdSoyad] Ozellestirici Kodu Kullanilabilir). Lutfen Baska Bir Sablon Seciniz.", MsgBoxStyle.OkOnly, "Hatali Sablon Secimi")
                    Return
                Else
                    Dim sorgumesaj_parcala2 As Integer = sorgumesaj.IndexOf("[AdSoyadV]")
                    If sorgumesaj_parcala2 > -1 Then
                        MsgBox("          Iceriginde [AdSoyadV] Ozellestirici Kodu Bulunan Mesajlar, Sadece Ogrenci veya Velilerin Cep Telefonlarina Gonderilebilirler. (Dogum Gunu Mesajlari Icin Sadece [AdSoyad] Ozellestirici Kodu Kullanilabilir). Lutfen Baska Bir Sablon Seciniz.", MsgBoxStyle.OkOnly, "Hatali Sablon Secimi")
                        Return
                    Else
                        Form29.TextBox2.Text = LTrim(RTrim(SablonlarDataGridView.CurrentRow.Cells(1).Value))
                    End If
                End If
            End If
            ' Mode 6 targets Form29.TextBox3, with the same rejection rules as modes 4 and 5.
            If Label1.Text = "6" Then
                Dim sorgumesaj As String = LTrim(RTrim(SablonlarDataGridView.CurrentRow.Cells(1).Value))
                Dim sorgumesaj_parcala1 As Integer = sorgumesaj.IndexOf("[AdSoyadO]")
                If sorgumesaj_parcala1 > -1 Then
                    MsgBox("          Iceriginde [AdSoyadO] Ozellestirici Kodu Bulunan Mesajlar, Sadece Ogrenci veya Velilerin Cep Telefonlarina Gonderilebilirler. (Dogum Gunu Mesajlari Icin Sadece [AdSoyad] Ozellestirici Kodu Kullanilabilir). Lutfen Baska Bir Sablon Seciniz.", MsgBoxStyle.OkOnly, "Hatali Sablon Secimi")
                    Return
                Else
                    Dim sorgumesaj_parcala2 As Integer = sorgumesaj.IndexOf("[AdSoyadV]")
                    If sorgumesaj_parcala2 > -1 Then
                        MsgBox("          Iceriginde [AdSoyadV] Ozellestirici Kodu Bulunan Mesajlar, Sadece Ogrenci veya Velilerin Cep Telefonlarina Gonderilebilirler. (Dogum Gunu Mesajlari Icin Sadece [AdSoyad] Ozellestirici Kodu Kullanilabilir). Lutfen Baska Bir Sablon Seciniz.", MsgBoxStyle.OkOnly, "Hatali Sablon Secimi")
                        Return
                    Else
                        Form29.TextBox3.Text = LTrim(RTrim(SablonlarDataGridView.CurrentRow.Cells(1).Value))
                    End If
                End If
            End If
            ' Mode 7 targets Form29.TextBox4, again with the same checks.
            If Label1.Text = "7" Then
                Dim sorgumesaj As String = LTrim(RTrim(SablonlarDataGridView.CurrentRow.Cells(1).Value))
                Dim sorgumesaj_parcala1 As Integer = sorgumesaj.IndexOf("[AdSoyadO]")
                If sorgumesaj_parcala1 > -1 Then
                    MsgBox("          Iceriginde [AdSoyadO] Ozellestirici Kodu Bulunan Mesajlar, Sadece Ogrenci veya Velilerin Cep Telefonlarina Gonderilebilirler. (Dogum Gunu Mesajlari Icin Sadece [AdSoyad] Ozellestirici Kodu Kullanilabilir). Lutfen Baska Bir Sablon Seciniz.", MsgBoxStyle.OkOnly, "Hatali Sablon Secimi")
                    Return
                Else
                    Dim sorgumesaj_parcala2 As Integer = sorgumesaj.IndexOf("[AdSoyadV]")
                    If sorgumesaj_parcala2 > -1 Then
                        MsgBox("          Iceriginde [AdSoyadV] Ozellestirici Kodu Bulunan Mesajlar, Sadece Ogrenci veya Velilerin Cep Telefonlarina Gonderilebilirler. (Dogum Gunu Mesajlari Icin Sadece [AdSoyad] Ozellestirici Kodu Kullanilabilir). Lutfen Baska Bir Sablon Seciniz.", MsgBoxStyle.OkOnly, "Hatali Sablon Secimi")
                        Return
                    Else
                        Form29.TextBox4.Text = LTrim(RTrim(SablonlarDataGridView.CurrentRow.Cells(1).Value))
                    End If
                End If
            End If
            ' Reached only after a successful copy or when no mode matched, because every
            ' rejection returned earlier with the form still open.
            Me.Close()
        End If
    End Sub
End Class
