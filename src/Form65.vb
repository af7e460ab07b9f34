Imports System.Data.OleDb

Imports System.Data.SqlClient
Imports System
Imports System.Drawing.Drawing2D
Imports System.Runtime.InteropServices.Marshal
Imports System.IO.Compression
Public Class Form65
    ''' <summary>
    ''' Background colour for the check cell of a chosen row; the select-all, clear-all and click
    ''' handlers all switch between this pair and Color.Empty.
    ''' </summary>
    Dim SecAnaRenk As Color = System.Drawing.Color.FromArgb(28, 113, 170)
    ''' <summary>
    ''' Background colour for the other five cells of a chosen row.
    ''' </summary>
    Dim SecAltRenk As Color = System.Drawing.Color.FromArgb(140, 198, 236)
    ''' <summary>
    ''' Institution id, user name and password, read in Form65_Load from the first row of the
    ''' yoklama_bilgi table and written into the web page by eoy_getir.
    ''' </summary>
    Dim kurumid, kullaniciadi, sifre As String
    ''' <summary>
    ''' Set to False while eoy_getir runs and back to True afterwards.
    ''' </summary>
    Dim islemyap As Boolean
    ''' <summary>
    ''' Blocks until the WebBrowser finishes loading. It marks the Tag as "Loading" and pumps the
    ''' message loop until DocumentCompleted changes it to "Loaded", then clears the Tag. It must be
    ''' called right after Navigate, because the page's elements cannot be read before the document
    ''' has loaded.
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
    ''' Ends the wait in BEKLE; without this handler BEKLE would loop forever.
    ''' </summary>
    Private Sub WebBrowser1_DocumentCompleted(ByVal sender As System.Object, ByVal e As System.Windows.Forms.WebBrowserDocumentCompletedEventArgs) Handles WebBrowser1.DocumentCompleted
        WebBrowser1.Tag = "Loaded" 'Tag özelliğine belge tamamlandığında bildiriyoruz.
        Application.DoEvents()
    End Sub

    Private Sub Button7_Click(sender As System.Object, e As System.EventArgs) Handles Button7.Click
        MsgBox("          BELDAZA PROGRAMINI DUZENLI OLARAK KULLANMAYA BASLADIGINZ TARIHTEN ONCE ALINMIS YOKLAMALARINIZI BU BOLUM SAYESINDE ONLINE SISTEMDEKI VERITABANINIZA ISLEYEBILIRSINIZ. BOYLECE YILIN BELIRLI BIR ZAMANI BELDAZA PROGRAMINI KULLANMAYA BASLASANIZ BILE TUM YILIN YOKLAMALARINI ONLINE SISTEMDEN TAKIP EDIP VELILERINIZI BILGILENDIREBILIRSINIZ." & Chr(13) & Chr(13) & "          'GECERLILIK TARIHI' DEDIGIMIZ TARIH, EXCEL DOSYANIZI E OKULDAN ALMIS OLDUGUNUZ TARIHI IFADE EDER. BELDAZA PROGRAMININ HERHANGI BIR BOLUMUNDE BIR DEVAMSIZLIK SORGULAMASI YAPTIGINIZ ZAMAN; 'GECERLILIK TARIHI' ONCESI ICIN EXCELDEN ALDIGINIZ YOKLAMA BILGILERI, 'GECERLILIK TARIHI' SONRASI ICIN ISE ONLINE SISTEME ISLEDIGINIZ YOKLAMA BILGILERI ALINIP BIRLESTIREREK SIZE TEK BIR SONUC OLARAK SUNULUR. BU SEBEPLE 'GECERLILIK TARIHI' ONEMLIDIR!", MsgBoxStyle.OkOnly, "BILGILENDIRME")
    End Sub
    ''' <summary>
    ''' Loads the online page, fills its hidden fields with the stored credentials and clicks its
    ''' "tikla" element. It then waits for the page to write the academic years into "eoyler" as a
    ''' list joined by "|". For example, "2022-2023|2023-2024" gives two combo items, and the last
    ''' one is selected.
    ''' </summary>
    Function eoy_getir()

        Dim eoy_dizi(200), eoy_yazi As String
        Dim i As Integer
        ComboBox1.Items.Clear()
        ' The page loaded here stays in WebBrowser1 and is used again by Button5_Click, which
        ' fills its "eski_*" fields and clicks "tikla8".
        WebBrowser1.Navigate(Form1.web3)
        BEKLE()
        ' Emptied first so that the polling loop below only stops on a fresh reply from the page
        ' script.
        WebBrowser1.Document.GetElementById("eoyler").InnerText = ""
        WebBrowser1.Document.GetElementById("sinir").InnerText = "0"
        WebBrowser1.Document.GetElementById("kurum_id").InnerText = kurumid
        WebBrowser1.Document.GetElementById("kullanici_adi").InnerText = kullaniciadi
        WebBrowser1.Document.GetElementById("sifresi").InnerText = sifre
        ' The request runs inside the page; the reply comes back by changing the text of the
        ' "eoyler" element.
        WebBrowser1.Document.All("tikla").InvokeMember("click")
        ' Polls with DoEvents so the page script can run, for at most a minute.
        Dim Bekleme_Sonu As Date = Now.AddMinutes(1)
        Do
            eoy_yazi = WebBrowser1.Document.GetElementById("eoyler").InnerText
            Application.DoEvents()
        Loop Until Len(eoy_yazi) > 0 Or Now > Bekleme_Sonu
        ' A page that gives no answer within a minute counts as a failed request.
        If Len(eoy_yazi) = 0 Then eoy_yazi = "HATA"
        ' The page signals failure by writing the literal text "HATA".
        If eoy_yazi = "HATA" Then
            ExcelBekle.Visible = False
            MsgBox("          Online Sisteme Ait Egitim-Ogretim Yillari Alinmaya Calisirken Hata Olustu. Lutfen Daha Sonra Tekrar Deneyiniz. Sorun Devam Ederse Musteri Hizmetlerimizi Arayiniz.", , "HATA")
            Me.Dispose()
            Return 1
        End If
        eoy_dizi = eoy_yazi.Split("|")
        If eoy_dizi.Length > 0 Then
            For i = 0 To eoy_dizi.Length - 1
                ComboBox1.Items.Add(eoy_dizi(i))
            Next
            ' The last item in the server list becomes the default academic year.
            ComboBox1.SelectedIndex = ComboBox1.Items.Count - 1 'sonuncu öğreyi seçiyor
        End If

        Return 1

    End Function
    ''' <summary>
    ''' Lets the user choose the .xls or .xlsx report and shows its path in the read-only TextBox1,
    ''' which Button2_Click reads.
    ''' </summary>
    Private Sub Button1_Click(sender As System.Object, e As System.EventArgs) Handles Button1.Click

        OpenFD.InitialDirectory = 0
        OpenFD.Title = "Excel Dosyanizi Seciniz"
        OpenFD.RestoreDirectory = True
        OpenFD.Filter = "Dosya Formati (*.xlsx;*.xls)|*.xlsx;*.xls"
        Dim dosya As DialogResult
        dosya = OpenFD.ShowDialog
        ' CheckFileExists and CheckPathExists are dialog settings that make the dialog itself
        ' reject missing paths, so in practice this test depends on the user pressing OK.
        If dosya = Windows.Forms.DialogResult.OK And OpenFD.CheckFileExists And OpenFD.CheckPathExists Then
            TextBox1.Text = OpenFD.FileName
        End If
    End Sub

    ''' <summary>
    ''' Reads the e-school report through Excel COM automation and rebuilds DataGridView1 with one
    ''' unselected row for each student row, then resets the selection count in Label9 to 0.
    ''' </summary>
    Private Sub Button2_Click(sender As System.Object, e As System.EventArgs) Handles Button2.Click
        ' Row 1 holds the headers, so the data starts at row 2.
        Dim satirid As Integer = 2
        Dim soyisimadi As String
        Dim numarasi As String
        Dim devam As Boolean = True
        Dim verilen_ders_sayisi As Object
        Dim toplam_yokluk, ozursuz_yok, ozurlu_yok As Decimal

        If Trim(TextBox1.Text) = "" Then
            MsgBox("Lutfen Bilgilerin Alinacagi Excel Dosyasini Seciniz. (Yukaridaki 'Gozat' Butonuna Basarak Excel Dosyanizi Bulunuz)", , "Excel Dosyasi Secilmemis")
        Else 'excel dosyası seçilmiş
            ExcelBekle.Visible = True
            ExcelBekle.Refresh()
            ' Late-bound Excel instance, hidden while it works; it is closed and quit at the end
            ' of this handler.
            Dim ExcelApp As Object = CreateObject("Excel.Application", "")
            Try
            ExcelApp.Visible = False
            Dim ExcelWs As Object
            ExcelWs = ExcelApp.Workbooks.Add
            verilen_ders_sayisi = ExcelWs.Worksheets(1)
            ' The opened report becomes the active workbook, so the ExcelApp.Cells calls below
            ' read its active sheet and not the blank workbook added above.
            ExcelApp.Workbooks.Open(Trim(TextBox1.Text))
            DataGridView1.Rows.Clear()
            Label9.Text = "0"

            Do While devam

                ' Column 3 is read as the number and column 4 as the name, as the grid's Numarasi
                ' and Adi Soyadi headers show them. Trim of an empty cell gives "".
                numarasi = Trim(ExcelApp.Cells(satirid, 3).Value)
                soyisimadi = Trim(ExcelApp.Cells(satirid, 4).Value)
                ' Column 10 is read as the unexcused absence count and column 13 as the excused
                ' count. An empty cell converts to 0.
                ozursuz_yok = CType(ExcelApp.Cells(satirid, 10).Value, Decimal)
                ozurlu_yok = CType(ExcelApp.Cells(satirid, 13).Value, Decimal)
                ' For example, 3.5 unexcused and 1 excused give a total of 4.5.
                toplam_yokluk = ozursuz_yok + ozurlu_yok
                ' Cell order in the grid: check box, then the value from column 3, the value from
                ' column 4, unexcused, excused and total. Button5_Click takes cell 1, which is the
                ' value from Excel column 3, as the student number.
                DataGridView1.Rows.Add(False, numarasi, soyisimadi, ozursuz_yok, ozurlu_yok, toplam_yokluk)
                ' Looks ahead at column 3 of the next three rows.
                Dim soy As String = CType(ExcelApp.Cells(satirid + 1, 3).Value, String)
                Dim sayi As String = CType(ExcelApp.Cells(satirid + 2, 3).Value, String)
                Dim ekok As String = CType(ExcelApp.Cells(satirid + 3, 3).Value, String)
                ' Reading stops only when three rows in a row are blank. For data in rows 2 to 30,
                ' rows 31 to 33 are empty, so the loop ends after row 30. A gap of one or two
                ' blank rows is read through and added as rows with zero values.
                If Len(Trim(soy)) = 0 And Len(Trim(sayi)) = 0 And Len(Trim(ekok)) = 0 Then
                    devam = False
                Else
                    satirid = satirid + 1
                End If

            Loop
            Finally
            ' Closes every open workbook, the blank one included, before quitting Excel.
            ExcelApp.Workbooks.Close()
            ExcelApp.Quit()
            End Try
            ExcelBekle.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Loads the stored online-service credentials through the bound yoklama_bilgi grid. If none
    ''' have been entered, the form closes.
    ''' </summary>
    Private Sub Form65_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load

        ExcelBekle.Visible = False
        Label9.Text = "0"

        ' The values are read from Yoklama_bilgiDataGridView, so the table must be filled before
        ' the grid rows below are read.
        Me.Yoklama_bilgiTableAdapter.Fill(Me.SmsdataDataSet.yoklama_bilgi)
        ' Cell 0 is kurum_id, cell 2 is kullanici_adi and cell 3 is sifresi, following the
        ' designer column order.
        kurumid = Yoklama_bilgiDataGridView.Rows(0).Cells(0).Value
        kullaniciadi = Yoklama_bilgiDataGridView.Rows(0).Cells(2).Value
        sifre = Yoklama_bilgiDataGridView.Rows(0).Cells(3).Value
        ' A kurum_id of "-" marks credentials that have not been entered yet.
        If kurumid = "-" Then
            MsgBox("          Henuz Online Sistem Kullanici Bilgilerinizi Programa Tanitmamissiniz. Lutfen, Ana Sayfadaki Kullanici Servis Bilgileri Bolumunden Bilgilerinizi Programa Giriniz.", , "Bilgi Girilmemis")
            ExcelBekle.Visible = False
            Me.Dispose()
        End If


    End Sub

    ''' <summary>
    ''' Fetches the academic years only after the form is shown and only when a network is
    ''' available; otherwise the form is closed.
    ''' </summary>
    Private Sub Form65_Shown(sender As Object, e As System.EventArgs) Handles MyBase.Shown
        If kurumid = "-" Then Dispose() : Exit Sub
        If My.Computer.Network.IsAvailable = True Then
            islemyap = False
            eoy_getir()
            islemyap = True
        Else
            MsgBox("          Internet Baglantiniz Olmadigindan Ogretmen Bilgileri Alinamiyor.", , "UYARI")
            ExcelBekle.Visible = False
            Me.Dispose()
        End If
    End Sub

    ''' <summary>
    ''' Marks every row as chosen and sets the Label9 count to the number of rows.
    ''' </summary>
    Private Sub Button6_Click(sender As System.Object, e As System.EventArgs) Handles Button6.Click
        If DataGridView1.Rows.Count > 0 Then
            Dim i As Integer
            For i = 0 To DataGridView1.Rows.Count - 1
                DataGridView1.Rows(i).Cells(0).Value = True
                DataGridView1.Rows(i).Cells(0).Style.BackColor = SecAnaRenk
                DataGridView1.Rows(i).Cells(1).Style.BackColor = SecAltRenk
                DataGridView1.Rows(i).Cells(2).Style.BackColor = SecAltRenk
                DataGridView1.Rows(i).Cells(3).Style.BackColor = SecAltRenk
                DataGridView1.Rows(i).Cells(4).Style.BackColor = SecAltRenk
                DataGridView1.Rows(i).Cells(5).Style.BackColor = SecAltRenk

            Next
            ' Label9 holds the count of chosen rows. Button5_Click checks it against "0" before
            ' sending.
            Label9.Text = DataGridView1.Rows.Count
        End If
    End Sub

    ''' <summary>
    ''' Clears every row's check box and colours and resets the Label9 count to "0".
    ''' </summary>
    Private Sub Button4_Click(sender As System.Object, e As System.EventArgs) Handles Button4.Click
        If DataGridView1.Rows.Count > 0 Then
            Dim i As Integer
            For i = 0 To DataGridView1.Rows.Count - 1
                DataGridView1.Rows(i).Cells(0).Value = False
                DataGridView1.Rows(i).Cells(0).Style.BackColor = Drawing.Color.Empty
                DataGridView1.Rows(i).Cells(1).Style.BackColor = Drawing.Color.Empty
                DataGridView1.Rows(i).Cells(2).Style.BackColor = Drawing.Color.Empty
                DataGridView1.Rows(i).Cells(3).Style.BackColor = Drawing.Color.Empty
                DataGridView1.Rows(i).Cells(4).Style.BackColor = Drawing.Color.Empty
                DataGridView1.Rows(i).Cells(5).Style.BackColor = Drawing.Color.Empty
            Next
            Label9.Text = "0"
        End If
    End Sub

    ''' <summary>
    ''' Toggles the chosen state of the current row and keeps the Label9 count in step by parsing
    ''' its text, adding or subtracting one, and writing it back.
    ''' </summary>
    Private Sub DataGridView1_CellContentClick(sender As System.Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView1.CellContentClick
        If e.RowIndex < 0 Then Exit Sub
        Dim medya As Integer
        ' Cell 0 holds the chosen flag that Button5_Click tests; the colours only show that flag.
        If DataGridView1.CurrentRow.Cells(0).Value = True Then
            DataGridView1.CurrentRow.Cells(0).Value = False
            DataGridView1.CurrentRow.Cells(0).Style.BackColor = Drawing.Color.Empty
            DataGridView1.CurrentRow.Cells(1).Style.BackColor = Drawing.Color.Empty
            DataGridView1.CurrentRow.Cells(2).Style.BackColor = Drawing.Color.Empty
            DataGridView1.CurrentRow.Cells(3).Style.BackColor = Drawing.Color.Empty
            DataGridView1.CurrentRow.Cells(4).Style.BackColor = Drawing.Color.Empty
            DataGridView1.CurrentRow.Cells(5).Style.BackColor = Drawing.Color.Empty
            medya = Label9.Text
            medya = medya - 1
            Label9.Text = medya
        Else
            DataGridView1.CurrentRow.Cells(0).Value = True
            DataGridView1.CurrentRow.Cells(0).Style.BackColor = SecAnaRenk
            DataGridView1.CurrentRow.Cells(1).Style.BackColor = SecAltRenk
            DataGridView1.CurrentRow.Cells(2).Style.BackColor = SecAltRenk
            DataGridView1.CurrentRow.Cells(3).Style.BackColor = SecAltRenk
            DataGridView1.CurrentRow.Cells(4).Style.BackColor = SecAltRenk
            DataGridView1.CurrentRow.Cells(5).Style.BackColor = SecAltRenk
            medya = Label9.Text
            medya = medya + 1
            Label9.Text = medya
        End If

    End Sub

    ''' <summary>
    ''' Clearing every selection keeps the grid's selection highlight from covering the per-cell
    ''' colours that mark chosen rows.
    ''' </summary>
    Private Sub DataGridView1_SelectionChanged(sender As System.Object, e As System.EventArgs) Handles DataGridView1.SelectionChanged
        DataGridView1.ClearSelection()
    End Sub

    ''' <summary>
    ''' Builds parallel "|"-joined lists from the chosen rows and hands them, together with the
    ''' effective date and the academic year, to the page already loaded by eoy_getir. The page
    ''' sends them and writes its answer into "eski_cevap".
    ''' </summary>
    Private Sub Button5_Click(sender As System.Object, e As System.EventArgs) Handles Button5.Click
        Dim i As Integer
        Dim toplam_yoklama_yazi, ozurlu_yoklama_yazi, ozursuz_yoklama_yazi, toplam_yoklama_yazi2, ogrnolar_html_parantez As String
        Dim ilk, cevap, gun, ay, yil As String
        Dim gecici As Decimal
        Dim numaraeksik As Boolean
        If DataGridView1.Rows.Count = 0 Then
            MsgBox("          Henuz Excel Dosyasindan Hicbir Ogrenci Almamissiniz.", , "UYARI")
        Else
            ' Relies on Label9 being kept in step by the select, clear and cell-click handlers.
            If Label9.Text = "0" Then
                MsgBox("          Yoklamasini Online Sisteme Aktarmak Amaciyla Hicbir Ogrenci Secmemissiniz.", , "UYARI")
            Else
                If MsgBox("          Excel Dosyasindan Aldiginiz " & Label9.Text & " Adet Devamsizlik Bilgisi " & ComboBox1.Text & " Egitim-Ogretim Yili " & DateTimePicker1.Text & " Tarihi Itibariyle Online Sisteme Islenecektir. Devam Edip Yoklama Bilgilerini Gondermek Istediginizden Emin Misiniz?", vbYesNo, "Gonderim Onayi Alma") <> vbNo Then
                    ExcelBekle.Visible = True
                    ExcelBekle.Refresh()
                    ' Day and month are padded to two digits below; for example, 5 March gives gun
                    ' "05" and ay "03".
                    gun = DateTimePicker1.Value.Day
                    ay = DateTimePicker1.Value.Month
                    yil = DateTimePicker1.Value.Year
                    If Len(gun) = 1 Then gun = "0" & gun
                    If Len(ay) = 1 Then ay = "0" & ay

                    toplam_yoklama_yazi = ""
                    ozurlu_yoklama_yazi = ""
                    ozursuz_yoklama_yazi = ""
                    toplam_yoklama_yazi2 = ""
                    ogrnolar_html_parantez = ""
                    numaraeksik = False
                    ' Goes through the rows in grid order, so position k in every list refers to
                    ' the same student.
                    For i = 0 To DataGridView1.Rows.Count - 1 'tüm satirlari kontrol et
                        If DataGridView1.Rows(i).Cells(0).Value = True Then
                            'secilmisse...

                            cevap = Trim(DataGridView1.Rows(i).Cells(1).Value)
                            ' One empty number stops the whole send, because the records are
                            ' matched by student number.
                            If Len(cevap) = 0 Then
                                numaraeksik = True
                                Exit For
                            End If
                            ' The first chosen row starts each list; later rows are appended with
                            ' a "|" separator.
                            If toplam_yoklama_yazi = "" Then
                                ogrnolar_html_parantez = "'" & cevap & "'"
                                toplam_yoklama_yazi = cevap
                                gecici = DataGridView1.Rows(i).Cells(3).Value
                                ' Counts are sent multiplied by 100; for example, 2.5 becomes 250.
                                gecici = (gecici) * 100
                                ozursuz_yoklama_yazi = gecici
                                gecici = DataGridView1.Rows(i).Cells(4).Value
                                gecici = (gecici) * 100
                                ozurlu_yoklama_yazi = gecici

                                gecici = DataGridView1.Rows(i).Cells(5).Value
                                gecici = (gecici) * 100
                                toplam_yoklama_yazi2 = gecici
                            Else
                                ' Gives a quoted, comma-separated list; two students a and b give
                                ' "'a','b'", wrapped later as "('a','b')".
                                ogrnolar_html_parantez = ogrnolar_html_parantez & ",'" & cevap & "'"
                                toplam_yoklama_yazi = toplam_yoklama_yazi & "|" & cevap

                                gecici = DataGridView1.Rows(i).Cells(3).Value
                                gecici = (gecici) * 100
                                ozursuz_yoklama_yazi = ozursuz_yoklama_yazi & "|" & gecici

                                gecici = DataGridView1.Rows(i).Cells(4).Value
                                gecici = (gecici) * 100
                                ozurlu_yoklama_yazi = ozurlu_yoklama_yazi & "|" & gecici


                                gecici = DataGridView1.Rows(i).Cells(5).Value
                                gecici = (gecici) * 100
                                toplam_yoklama_yazi2 = toplam_yoklama_yazi2 & "|" & gecici
                            End If
                        End If
                    Next

                    ' Nothing has been written to the page yet, so leaving here sends nothing.
                    If numaraeksik = True Then
                        MsgBox("          Secili Ogrenciler Arasinda Numarasi Olmayan Ogrenci(ler) Var. Sisteme Ogrenci Numarasi Uzerinden Kayit Islemi Saglandigindan Numarasiz Ogrenci Icin Islem Yapilamaz. Lutfen Excel Dosyanizda Ogrencinizin Numarasini Yazin ve Islemlerinizi Tekrar Yapin.", , "UYARI")
                        ExcelBekle.Visible = False
                        Exit Sub
                    End If

                    ' Adds the parentheses only when at least one number was collected.
                    If ogrnolar_html_parantez <> "" Then
                        ogrnolar_html_parantez = "(" & ogrnolar_html_parantez & ")"
                    End If

                    ' These elements exist only on the page loaded by eoy_getir, which this
                    ' handler depends on.
                    WebBrowser1.Document.GetElementById("eski_gun").InnerText = gun
                    WebBrowser1.Document.GetElementById("eski_ay").InnerText = ay
                    WebBrowser1.Document.GetElementById("eski_yil").InnerText = yil
                    WebBrowser1.Document.GetElementById("eski_eoy").InnerText = ComboBox1.Text
                    WebBrowser1.Document.GetElementById("eski_ogrnolar").InnerText = toplam_yoklama_yazi
                    WebBrowser1.Document.GetElementById("eski_ogrnolar_parantez").InnerText = ogrnolar_html_parantez

                    WebBrowser1.Document.GetElementById("eski_ozurlu").InnerText = ozurlu_yoklama_yazi
                    WebBrowser1.Document.GetElementById("eski_ozursuz").InnerText = ozursuz_yoklama_yazi

                    WebBrowser1.Document.GetElementById("eski_toplam").InnerText = toplam_yoklama_yazi2
                    ' Emptied before the click so the polling loop waits for this request's reply
                    ' and not an older one.
                    WebBrowser1.Document.GetElementById("eski_cevap").InnerText = ""

                    ilk = ""
                    ' Clicking "tikla8" makes the page script send the fields and fill
                    ' "eski_cevap".
                    WebBrowser1.Document.All("tikla8").InvokeMember("click")
                    ' Waits until the page writes any reply, for at most a minute.
                    Dim Bekleme_Sonu As Date = Now.AddMinutes(1)
                    Do
                        ilk = WebBrowser1.Document.GetElementById("eski_cevap").InnerText
                        Application.DoEvents()
                    Loop Until Len(ilk) > 0 Or Now > Bekleme_Sonu
                    ' A page that gives no answer within a minute counts as a failed request.
                    If Len(ilk) = 0 Then ilk = "HATA"
                    ExcelBekle.Visible = False
                    ' "HATA" means failure; any other non-empty reply is treated as success.
                    If ilk = "HATA" Then
                        MsgBox("          Verilerin Gonderilmesi Sirasinda Bir Hata Olustu. lutfen Daha Sonra Tekrar Deneyiniz.", , "HATA")
                        Exit Sub
                    Else
                        MsgBox("          YOKLAMALARINIZ SISTEME BASARIYLA AKTARILDI.!", , "BASARILI")
                    End If

                End If

            End If
        End If
    End Sub

End Class
