Partial Class Form52
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Waits until the page in WebBrowser1 has finished loading. Navigate returns before the page
    ''' exists, so its elements must not be read until then. It marks Tag as "Loading" and runs
    ''' DoEvents so the DocumentCompleted handler can fire and set "Loaded". It then empties Tag so
    ''' the next call starts fresh. It always returns 1.
    ''' </summary>
    Function BEKLE()
        WebBrowser1.Tag = "Loading"
        Do
            Application.DoEvents()
        Loop Until WebBrowser1.Tag Is "Loaded"
        WebBrowser1.Tag = ""
        Return 1
    End Function


    ''' <summary>
    ''' Ends the wait in BEKLE by setting the Tag value that its loop checks.
    ''' </summary>
    Private Sub WebBrowser1_DocumentCompleted(ByVal sender As System.Object, ByVal e As System.Windows.Forms.WebBrowserDocumentCompletedEventArgs) Handles WebBrowser1.DocumentCompleted
        WebBrowser1.Tag = "Loaded"
        Application.DoEvents()
    End Sub

    ''' <summary>
    ''' Signs in through the service page and fills DataGridView3 with the school's teachers. It
    ''' loads Form1.web7, fills the page's three credential fields and clicks its "tikla" element.
    ''' It then waits for the page to write a status into "durum". The reply lists come back in
    ''' three page elements as pipe-separated text.
    ''' </summary>
    Function Ogretmen_Getir()
        Dim adi_soyadi As String
        Dim kisiadi1(20000) As String
        Dim bransi As String
        Dim BRANS(20000) As String
        Dim ids As String
        Dim KisiId(20000) As String
        DataGridView3.Rows.Clear()
        WebBrowser1.Navigate(Form1.web7)
        BEKLE()
        ' The status field is emptied before the click, so the polling loop below waits for this
        ' request's answer and not for text already on the page.
        WebBrowser1.Document.GetElementById("durum").InnerText = ""
        WebBrowser1.Document.GetElementById("kurum_id").InnerText = kurumid
        WebBrowser1.Document.GetElementById("kullanici_adi").InnerText = kullaniciadi
        WebBrowser1.Document.GetElementById("sifresi").InnerText = sifre

        WebBrowser1.Document.All.Item("tikla").InvokeMember("click")
        Dim durum As String = ""
        ' Pumps messages until the page writes any non-empty status. The status text alone decides
        ' which branch runs next.
        Dim Bekleme_Sonu As Date = Now.AddMinutes(1)
        Do
            durum = WebBrowser1.Document.GetElementById("durum").InnerText
            Application.DoEvents()
        Loop Until Len(durum) > 0 Or Now > Bekleme_Sonu
        ' A page that gives no answer within a minute counts as a failed request.
        If Len(durum) = 0 Then durum = "HATA"
        ' Each failure status (HATA, YOK, BITTI) shows its message, hides the wait label and
        ' closes the form with Dispose.
        If durum = "HATA" Then
            MsgBox("          Ogretmen Bilgileriniz Alinmaya Calisirken Bir Hata Olustu. Lutfen Daha Sonra Tekrar Deneyiniz. Sorun Devam Ederse Musteri Hizmetlerimizi Arayiniz.", MsgBoxStyle.OkOnly, "OGRETMENLER ALINAMADI")
            ExcelBekle.Visible = False
            Me.Dispose()
            Return 1
        End If
        If durum = "YOK" Then
            MsgBox("          Kullanici Adi ve Sifre Bilgileriniz Hatali. Lutfen, Ana Sayfadaki Kullanici Servis Bilgileri Bolumunden Dogru Bilgilerinizi Programa Giriniz.", MsgBoxStyle.OkOnly, "EKSIK BILGI")

            ExcelBekle.Visible = False
            Me.Dispose()
            Return 1
        End If
        If durum = "BITTI" Then
            MsgBox("          Online Yoklama Kullanimi Lisans Sureniz Dolmustur. Detayli Bilgi ve Lisans Suresi Uzatma Islemleri Icin Lutfen Musteri Hizmetlerimizi Arayiniz.", MsgBoxStyle.OkOnly, "LISANS SURENIZ DOLMUS!")
            ExcelBekle.Visible = False
            Me.Dispose()
            Return 1
        End If
        Dim st As Integer

        ' Any other status counts as success. The ids, names and branches are read as parallel
        ' lists.
        ids = (WebBrowser1.Document.GetElementById("kullanici_id").InnerText)
        adi_soyadi = (WebBrowser1.Document.GetElementById("adi_soyadi").InnerText)
        bransi = (WebBrowser1.Document.GetElementById("bransi").InnerText)

        ' "-" in the id list means there are no teachers to show, so the grid stays empty.
        If ids <> "-" Then
            ' Split replaces the pre-sized arrays with arrays exactly as long as each list. Rows
            ' are built by shared index, so the name and branch lists need at least as many
            ' entries as the id list. Example: ids "3|7", names "Ali|Ece", branches "Mat|Fen" give
            ' two rows, (3, Ali, Mat) and (7, Ece, Fen).
            kisiadi1 = adi_soyadi.Split("|")
            KisiId = ids.Split("|")
            BRANS = bransi.Split("|")

            If KisiId.Length > 0 Then
                For st = 0 To KisiId.Length - 1
                    DataGridView3.Rows.Add(KisiId(st), kisiadi1(st), BRANS(st))
                Next
            End If
        End If


        ExcelBekle.Visible = False
        Return 1

    End Function

    ''' <summary>
    ''' Shows the wait label and clears the selection grids. It hides column 2 in the two selection
    ''' grids and the id column in DataGridView3. It then loads the stored service credentials from
    ''' the first row of yoklama_bilgi.
    ''' </summary>
    Private Sub Form52_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ExcelBekle.Visible = True
        ' Refresh paints the label now, before the table fill blocks the UI thread.
        ExcelBekle.Refresh()

        DataGridView1.Rows.Clear()
        DataGridView4.Rows.Clear()
        DataGridView1.Columns(2).Visible = False
        DataGridView4.Columns(2).Visible = False
        DataGridView3.Columns(0).Visible = False
        saydir = 0
        Me.Yoklama_bilgiTableAdapter.Fill(Me.SmsdataDataSet.yoklama_bilgi)
        kurumid = Yoklama_bilgiDataGridView.Rows(0).Cells(0).Value
        kullaniciadi = Yoklama_bilgiDataGridView.Rows(0).Cells(2).Value
        sifre = Yoklama_bilgiDataGridView.Rows(0).Cells(3).Value

        ' A kurum id of "-" means no credentials have been entered yet, so the form closes without
        ' contacting the service.
        If kurumid = "-" Then
            MsgBox("          Henuz Online Sistem Kullanici Bilgilerinizi Programa Tanitmamissiniz. Lutfen, Ana Sayfadaki Kullanici Servis Bilgileri Bolumunden Bilgilerinizi Programa Giriniz.", MsgBoxStyle.OkOnly, "Bilgi Girilmemis")
            ExcelBekle.Visible = False
            Me.Dispose()
        End If
        secilen_ogretmen_sayisi = 0
        secilen_sinif_sayisi = 0

    End Sub

    ''' <summary>
    ''' The fetch runs in Shown rather than Load, so the form and its wait label are already on
    ''' screen while the page loads. The network check lets a missing connection get its own
    ''' message.
    ''' </summary>
    Private Sub Form52_Shown(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Shown
        If My.Computer.Network.IsAvailable = True Then
            Ogretmen_Getir()
        Else

            MsgBox("          Internet Baglantiniz Olmadigindan Ogretmen Bilgileri Alinamiyor.", MsgBoxStyle.OkOnly, "UYARI")
            ExcelBekle.Visible = False
            Me.Dispose()
        End If
    End Sub

    ''' <summary>
    ''' Toggles the clicked row of DataGridView1 between ticked and unticked. The tick flag in
    ''' column 0, the two cell colours and the counter change together.
    ''' </summary>
    Private Sub DataGridView1_CellClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView1.CellClick
        If DataGridView1.Rows.Count = 0 OrElse e.RowIndex < 0 Then
            Exit Sub
        Else
            If DataGridView1.CurrentRow.Cells(0).Value = False Then
                DataGridView1.CurrentRow.Cells(0).Value = True
                DataGridView1.CurrentRow.Cells(0).Style.BackColor = SecAnaRenk
                DataGridView1.CurrentRow.Cells(1).Style.BackColor = SecAltRenk
                secilen_ogretmen_sayisi = secilen_ogretmen_sayisi + 1
            Else
                DataGridView1.CurrentRow.Cells(0).Value = False
                DataGridView1.CurrentRow.Cells(0).Style.BackColor = Nothing
                DataGridView1.CurrentRow.Cells(1).Style.BackColor = Nothing
                secilen_ogretmen_sayisi = secilen_ogretmen_sayisi - 1
            End If
            ' Deselecting the clicked cell keeps the grid's selection highlight from hiding the
            ' tick colours.
            DataGridView1.CurrentCell.Selected = False
        End If
    End Sub

    ''' <summary>
    ''' With every selection cleared, only the tick colours show which rows are chosen.
    ''' </summary>
    Private Sub DataGridView1_SelectionChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles DataGridView1.SelectionChanged
        DataGridView1.ClearSelection()
    End Sub

    ''' <summary>
    ''' Same toggle as for DataGridView1, applied to DataGridView4 and secilen_sinif_sayisi.
    ''' </summary>
    Private Sub DataGridView4_CellClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView4.CellClick
        If DataGridView4.Rows.Count = 0 OrElse e.RowIndex < 0 Then
            Exit Sub
        Else
            If DataGridView4.CurrentRow.Cells(0).Value = False Then
                DataGridView4.CurrentRow.Cells(0).Value = True
                DataGridView4.CurrentRow.Cells(0).Style.BackColor = SecAnaRenk
                DataGridView4.CurrentRow.Cells(1).Style.BackColor = SecAltRenk
                secilen_sinif_sayisi = secilen_sinif_sayisi + 1
            Else
                DataGridView4.CurrentRow.Cells(0).Value = False
                DataGridView4.CurrentRow.Cells(0).Style.BackColor = Nothing
                DataGridView4.CurrentRow.Cells(1).Style.BackColor = Nothing
                secilen_sinif_sayisi = secilen_sinif_sayisi - 1
            End If
            DataGridView4.CurrentCell.Selected = False
        End If
    End Sub

    Private Sub DataGridView4_SelectionChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles DataGridView4.SelectionChanged
        DataGridView4.ClearSelection()
    End Sub

    ''' <summary>
    ''' Ticks every row in DataGridView1. The counter is set to the row count rather than increased.
    ''' Example: with 3 of 10 rows already ticked, it becomes 10, not 13.
    ''' </summary>
    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        If DataGridView1.Rows.Count > 0 Then
            For i = 0 To DataGridView1.Rows.Count - 1
                DataGridView1.Rows(i).Cells(0).Value = True
                DataGridView1.Rows(i).Cells(0).Style.BackColor = SecAnaRenk
                DataGridView1.Rows(i).Cells(1).Style.BackColor = SecAltRenk
            Next
            secilen_ogretmen_sayisi = DataGridView1.Rows.Count
        End If
    End Sub

    ''' <summary>
    ''' Unticks and uncolours every row in DataGridView1 and sets the counter to zero. Nothing
    ''' changes when the grid is empty.
    ''' </summary>
    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        If DataGridView1.Rows.Count > 0 Then
            For i = 0 To DataGridView1.Rows.Count - 1
                DataGridView1.Rows(i).Cells(0).Value = False
                DataGridView1.Rows(i).Cells(0).Style.BackColor = Nothing
                DataGridView1.Rows(i).Cells(1).Style.BackColor = Nothing
            Next
            secilen_ogretmen_sayisi = 0
        End If
    End Sub

    ''' <summary>
    ''' Ticks every row in DataGridView4 and sets secilen_sinif_sayisi to the row count, in the same
    ''' way as Button5.
    ''' </summary>
    Private Sub Button6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button6.Click
        If DataGridView4.Rows.Count > 0 Then
            For i = 0 To DataGridView4.Rows.Count - 1
                DataGridView4.Rows(i).Cells(0).Value = True
                DataGridView4.Rows(i).Cells(0).Style.BackColor = SecAnaRenk
                DataGridView4.Rows(i).Cells(1).Style.BackColor = SecAltRenk
            Next
            secilen_sinif_sayisi = DataGridView4.Rows.Count
        End If
    End Sub

    ''' <summary>
    ''' Unticks every row in DataGridView4 and sets secilen_sinif_sayisi to zero.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        If DataGridView4.Rows.Count > 0 Then
            For i = 0 To DataGridView4.Rows.Count - 1
                DataGridView4.Rows(i).Cells(0).Value = False
                DataGridView4.Rows(i).Cells(0).Style.BackColor = Nothing
                DataGridView4.Rows(i).Cells(1).Style.BackColor = Nothing
            Next
            secilen_sinif_sayisi = 0
        End If
    End Sub
End Class
