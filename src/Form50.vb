''' <summary>
''' Uses a hidden WebBrowser page as the bridge to the online attendance service. Every server call
''' writes inputs into page elements by id, clicks one of the page's "tikla" elements, then polls an
''' output element until it holds text. Replies come back either as sentinel words or as "|"-joined
''' parallel lists, which are split and laid out row by row. DataGridView1 holds the fetched
''' records, DataGridView2 the per-class lesson chart, and BOSDERSLER the free-lesson timetable that
''' colors the chart.
''' </summary>
Public Class Form50
    ''' <summary>
    ''' Institution id, user name and password are read from the first yoklama_bilgi row when the
    ''' form is shown; eoy_getir writes them into the page to sign in.
    ''' </summary>
    Public kurumid, kullaniciadi, sifre, secili_ogretmen_kod As String
    ''' <summary>
    ''' Current lesson number, reported by the service on every getir call. bos_ders_isle paints
    ''' chart cells 1 through this number pink unless they are already green or yellow.
    ''' </summary>
    Dim gecerli_ders_no As Integer
    ''' <summary>
    ''' Selection colors: the checkbox cell gets SecAnaRenk and cells 1 to 9 get SecAltRenk. Cell 10
    ''' is never touched, so it keeps its excuse-status color.
    ''' </summary>
    Dim SecAnaRenk As Color = Color.FromArgb(28, 113, 170)
    Dim SecAltRenk As Color = Color.FromArgb(140, 198, 236)
    Dim Renk_Beyaz As Color = Color.FromArgb(255, 255, 255)
    ''' <summary>
    ''' Status and chart colors. bos_ders_isle compares BackColor against these exact values, so
    ''' changing one changes which cells count as already marked.
    ''' </summary>
    Dim Renk_Yesil As Color = Color.FromArgb(40, 167, 69)
    Dim Renk_Kirmizi As Color = Color.FromArgb(220, 53, 69)
    Dim Renk_Mavi As Color = Color.FromArgb(0, 123, 255)
    Dim Renk_Sari As Color = Color.FromArgb(255, 193, 7)
    Dim Renk_Pembe As Color = Color.FromArgb(255, 165, 164)
    ''' <summary>
    ''' Blocks until WebBrowser1_DocumentCompleted marks the page loaded, pumping the message loop
    ''' so that handler can run. Tag is the handshake: set to "Loading" here, set to "Loaded" by the
    ''' handler, then cleared. Must be called right after Navigate and before any element of the
    ''' page is touched.
    ''' </summary>
    Public Function BEKLE()
        WebBrowser1.Tag = "Loading"
        Do
            ' The loop ends only when the handler sets the Tag; until then the UI keeps responding
            ' but this call does not return.
            Application.DoEvents()
        Loop While WebBrowser1.Tag IsNot "Loaded"
        ' Cleared so a later wait does not see a stale "Loaded".
        WebBrowser1.Tag = ""
        Return 1
    End Function
    Private Sub WebBrowser1_DocumentCompleted(ByVal sender As Object, ByVal e As System.Windows.Forms.WebBrowserDocumentCompletedEventArgs) Handles WebBrowser1.DocumentCompleted
        ' Releases BEKLE, which is spinning on this Tag value.
        WebBrowser1.Tag = "Loaded"
        Application.DoEvents()
    End Sub
    ''' <summary>
    ''' Loads the service page, signs in with the stored credentials and fetches the school years.
    ''' The reply in "eoyler" is either a sentinel or the "|"-separated years: HATA means a service
    ''' error, YOK means wrong credentials, BITTI means an expired license, and each of these shows
    ''' a message and disposes the form. On success the last year is selected and puantaj_hazirla
    ''' builds the chart, which in turn fetches the day's records, so this one call drives the whole
    ''' first load.
    ''' </summary>
    Public Function eoy_getir()
        Dim i As Integer
        Dim eoy_dizi(200) As String
        Dim eoylar As String
        ComboBox1.Items.Clear()
        WebBrowser1.Navigate(Form1.web6)
        BEKLE()
        ' Emptied first so the poll below stops only on a fresh reply, not on text left from an
        ' earlier call.
        WebBrowser1.Document.GetElementById("eoyler").InnerText = ""
        WebBrowser1.Document.GetElementById("kurum_id").InnerText = kurumid
        WebBrowser1.Document.GetElementById("kullanici_adi").InnerText = kullaniciadi
        WebBrowser1.Document.GetElementById("sifresi").InnerText = sifre
        ' Clicking "tikla" makes the page send the request; its reply is written into "eoyler".
        WebBrowser1.Document.All("tikla").InvokeMember("click")
        eoylar = ""
        ' Polls until the page writes any text; DoEvents lets the browser run its script between
        ' checks.
        While Len(eoylar) <= 0
            eoylar = WebBrowser1.Document.GetElementById("eoyler").InnerText
            Application.DoEvents()
        End While
        If eoylar = "HATA" Then
            ExcelBekle.Visible = False
            MsgBox("          Online Sisteme Ait Egitim-Ogretim Yillari Alinmaya Calisirken Hata Olustu. Lutfen Daha Sonra Tekrar Deneyiniz. Sorun Devam Ederse Musteri Hizmetlerimizi Arayiniz.", MsgBoxStyle.OkOnly, "HATA")
            ' Disposing closes the form; Form50_Shown checks IsDisposed before starting the timer,
            ' so no refresh follows.
            Me.Dispose()
            Return 1
        End If
        If eoylar = "YOK" Then
            MsgBox("          Kullanici Adi ve Sifre Bilgileriniz Hatali. Lutfen, Ana Sayfadaki Kullanici Servis Bilgileri Bolumunden Dogru Bilgilerinizi Programa Giriniz.", MsgBoxStyle.OkOnly, "HATALI BILGI")
            ExcelBekle.Visible = False
            Me.Dispose()
            Return 1
        End If
        If eoylar = "BITTI" Then
            MsgBox("          Online Yoklama Kullanimi Lisans Sureniz Dolmustur. Detayli Bilgi ve Lisans Suresi Uzatma Islemleri Icin Lutfen Musteri Hizmetlerimizi Arayiniz.", MsgBoxStyle.OkOnly, "LISANS SURENIZ DOLMUS!")
            ExcelBekle.Visible = False
            Me.Dispose()
            Return 1
        End If
        ' Split replaces the pre-sized array, so its length equals the number of years; "A|B|C"
        ' adds three items.
        eoy_dizi = eoylar.Split("|")
        If eoy_dizi.Length > 0 Then
            For i = 0 To eoy_dizi.Length - 1
                ComboBox1.Items.Add(eoy_dizi(i))
            Next
            ' Selects the last year. This raises ComboBox1_SelectedIndexChanged, which clears the
            ' record grid before the chart is built.
            ComboBox1.SelectedIndex = ComboBox1.Items.Count - 1
        End If
        puantaj_hazirla()
        ExcelBekle.Visible = False
        Return 1
    End Function

    ''' <summary>
    ''' Resets every chart cell from column 1 onward to white, including the hidden last column;
    ''' column 0 with the class name is left alone. Called before each repaint so colors from an
    ''' earlier day, year or deletion do not linger.
    ''' </summary>
    Public Function puantaj_temizle()
        If DataGridView2.Rows.Count > 0 And DataGridView2.Columns.Count > 0 Then
            Dim a, b As Integer
            For a = 0 To DataGridView2.Rows.Count - 1
                For b = 1 To DataGridView2.Columns.Count - 1
                    DataGridView2.Rows(a).Cells(b).Style.BackColor = Renk_Beyaz
                Next
            Next
        End If
        Return 1
    End Function

    ''' <summary>
    ''' Paints the chart. For each class row it scans every fetched record whose class name (cell 3,
    ''' trimmed) matches, and colors green the column equal to that record's lesson number. Column 0
    ''' holds the name, so lesson 3 lands in column 3, and several records for one lesson give the
    ''' same single green cell. It always ends by calling bos_ders_isle, even when a grid is empty,
    ''' so free and missing lessons get painted and the wait label is hidden.
    ''' </summary>
    Public Function puantaj_doldur()
        If DataGridView2.Rows.Count > 0 And DataGridView2.Columns.Count > 0 And DataGridView1.Rows.Count > 0 Then
            Dim sinadi As String
            Dim i, j As Integer
            Dim dersno As Integer
            For i = 0 To DataGridView2.Rows.Count - 1
                sinadi = Trim(DataGridView2.Rows(i).Cells(0).Value)
                For j = 0 To DataGridView1.Rows.Count - 1
                    If Trim(DataGridView1.Rows(j).Cells(3).Value) = sinadi Then
                        ' Used directly as a column index, so it must lie between 1 and the number
                        ' of lesson columns.
                        dersno = DataGridView1.Rows(j).Cells(4).Value
                        DataGridView2.Rows(i).Cells(dersno).Style.BackColor = Renk_Yesil
                    End If
                Next
            Next
        End If
        bos_ders_isle()
        Return 1
    End Function

    ''' <summary>
    ''' Rebuilds the chart for the year in ComboBox1 using two requests. The first (tikla3) returns
    ''' the class names, a parallel list in "sinif_kasifler" and the lesson count. The second
    ''' (tikla12) returns the free-lesson timetable, which is loaded into BOSDERSLER. HATA, or
    ''' "----" (no classes online), shows a message and disposes the form. Ends with getir, so the
    ''' records for the picked date are painted on the fresh chart.
    ''' </summary>
    Public Function puantaj_hazirla()
        DataGridView2.Rows.Clear()
        DataGridView2.Columns.Clear()
        Dim ders_miktari, i, j As Integer
        Dim sinif_adi, sinif_nordazo, secili_ogretmen_ad As String
        Dim sinif_adi_dizi(10000), sinif_nordazo_dizi(10000) As String
        WebBrowser1.Document.GetElementById("sinif_adlari").InnerText = ""
        WebBrowser1.Document.GetElementById("bak_eoy").InnerText = ComboBox1.Text
        ' tikla3 reads the year from "bak_eoy", so ComboBox1 must already hold a selection.
        WebBrowser1.Document.All("tikla3").InvokeMember("click")
        sinif_adi = ""
        While Len(sinif_adi) <= 0
            sinif_adi = WebBrowser1.Document.GetElementById("sinif_adlari").InnerText
            Application.DoEvents()
        End While
        If sinif_adi = "HATA" Then
            MsgBox("          Sinif Bilgileriniz Alinmaya Calisirken Bir Hata Olustu. Lutfen Daha Sonra Tekrar Deneyiniz. Sorun Devam Ederse Musteri Hizmetlerimizi Arayiniz.", MsgBoxStyle.OkOnly, "OGRETMENLER ALINAMADI")
            ExcelBekle.Visible = False
            Me.Dispose()
            Return 1
        End If
        If sinif_adi = "----" Then
            MsgBox("          Henuz Online Sisteme Kayitli Hicbir Sinifiniz (Ogrenciniz) Bulunmamaktadir. Lutfen Oncelikle Ana Sayfadaki Ogrenci Senkronizasyon Bolumune Girip, Ogrencilerinizi Online Sisteme Yukleyin.", MsgBoxStyle.OkOnly, "KAYITLI SINIF YOK")
            ExcelBekle.Visible = False
            Me.Dispose()
            Return 1
        End If
        If Len(sinif_adi) > 0 Then
            ' Assigned from text, so the page must write a whole number here.
            ders_miktari = WebBrowser1.Document.GetElementById("ders_miktari").InnerText
            ' One column for the class name, one per lesson and one extra at the end. With 8
            ' lessons there are 10 columns: lessons in 1 to 8 and the extra in 9.
            DataGridView2.ColumnCount = ders_miktari + 2
            DataGridView2.Columns(0).HeaderText = "Siniflar"
            DataGridView2.Columns(0).Width = 200
            For i = 1 To ders_miktari
                DataGridView2.Columns(i).HeaderText = "Ders " & i
                DataGridView2.Columns(i).Width = 50
            Next
            ' Each class becomes one row. Piece i of sinif_adlari and piece i of sinif_kasifler
            ' describe the same class, so both lists must share length and order.
            sinif_adi_dizi = sinif_adi.Split("|")
            Dim sinif_adedi As Integer
            sinif_adedi = sinif_adi_dizi.Length
            ' Adds this many empty rows at once; the loop below fills them.
            DataGridView2.Rows.Add(sinif_adedi)
            sinif_nordazo = WebBrowser1.Document.GetElementById("sinif_kasifler").InnerText
            sinif_nordazo_dizi = sinif_nordazo.Split("|")
            For i = 0 To sinif_adedi - 1
                DataGridView2.Rows(i).Cells(0).Value = sinif_adi_dizi(i)
                ' The last column stores the class's sinif_kasifler value and is hidden below.
                ' bos_ders_isle matches BOSDERSLER rows against this value, not against the
                ' visible name.
                DataGridView2.Rows(i).Cells(DataGridView2.Columns.Count - 1).Value = sinif_nordazo_dizi(i)
            Next
            DataGridView2.Columns(DataGridView2.Columns.Count - 1).Visible = False
            Dim bos_ders_miktari As Integer
            Dim pazartesi, sali, carsamba, persembe, cuma, cumartesi, pazar, bos_gun_sinifi As String
            Dim pazartesi_dizi(10000), sali_dizi(10000), carsamba_dizi(10000), persembe_dizi(10000), cuma_dizi(10000), cumartesi_dizi(10000), pazar_dizi(10000), bos_gun_sinif_dizi(10000) As String
            WebBrowser1.Document.GetElementById("bos_sonuc").InnerText = ""
            ' Second request, for free lessons per class; sinif_adi is reused to hold this reply's
            ' status.
            WebBrowser1.Document.All("tikla12").InvokeMember("click")
            sinif_adi = ""
            While Len(sinif_adi) <= 0
                sinif_adi = WebBrowser1.Document.GetElementById("bos_sonuc").InnerText
                Application.DoEvents()
            End While

            ' The timetable is read only on BASARI; any other reply leaves BOSDERSLER untouched.
            If sinif_adi = "BASARI" Then
                bos_gun_sinifi = WebBrowser1.Document.GetElementById("siniflar_bos").InnerText
                pazartesi = WebBrowser1.Document.GetElementById("pazartesi").InnerText
                sali = WebBrowser1.Document.GetElementById("sali").InnerText
                carsamba = WebBrowser1.Document.GetElementById("carsamba").InnerText
                persembe = WebBrowser1.Document.GetElementById("persembe").InnerText
                cuma = WebBrowser1.Document.GetElementById("cuma").InnerText
                cumartesi = WebBrowser1.Document.GetElementById("cumartesi").InnerText
                pazar = WebBrowser1.Document.GetElementById("pazar").InnerText
                ' All these lists are "@"-separated and parallel. Piece i of siniflar_bos names a
                ' class, and piece i of each day list holds that class's free lessons for that day
                ' as a "|"-joined string. This gives BOSDERSLER columns 1 to 7 in Monday-to-Sunday
                ' order.
                bos_gun_sinif_dizi = bos_gun_sinifi.Split("@")
                pazartesi_dizi = pazartesi.Split("@")
                sali_dizi = sali.Split("@")
                carsamba_dizi = carsamba.Split("@")
                persembe_dizi = persembe.Split("@")
                cuma_dizi = cuma.Split("@")
                cumartesi_dizi = cumartesi.Split("@")
                pazar_dizi = pazar.Split("@")
                ' Row count for the loop below, which indexes every day array up to this count, so
                ' each list needs at least that many pieces.
                bos_ders_miktari = WebBrowser1.Document.GetElementById("bos_miktar").InnerText
                BOSDERSLER.Rows.Clear()
                If bos_ders_miktari > 0 Then
                    For i = 0 To bos_ders_miktari - 1
                        BOSDERSLER.Rows.Add(bos_gun_sinif_dizi(i), pazartesi_dizi(i), sali_dizi(i), carsamba_dizi(i), persembe_dizi(i), cuma_dizi(i), cumartesi_dizi(i), pazar_dizi(i))
                    Next
                End If
            End If
        End If
        ' Fetches the day's records now that the chart has its rows and columns.
        getir()
        Return 1
    End Function

    ''' <summary>
    ''' Runs after Form50_Load. Reads the online-service credentials from the local yoklama_bilgi
    ''' table and starts the full load through eoy_getir. An institution id of "-" means none were
    ''' entered; that case, like a missing network, closes the form. The refresh timer starts only
    ''' if none of these paths, nor any error inside eoy_getir, disposed the form.
    ''' </summary>
    Private Sub Form50_Shown(sender As Object, e As EventArgs) Handles MyBase.Shown
        If My.Computer.Network.IsAvailable Then
            Yoklama_bilgiTableAdapter.Fill(Me.SmsdataDataSet.yoklama_bilgi)
            ' Only row 0 is read: cell 0 is kurum_id, cell 2 is kullanici_adi and cell 3 is
            ' sifresi, as bound in the designer columns.
            kurumid = Yoklama_bilgiDataGridView.Rows(0).Cells(0).Value
            kullaniciadi = Yoklama_bilgiDataGridView.Rows(0).Cells(2).Value
            sifre = Yoklama_bilgiDataGridView.Rows(0).Cells(3).Value
            If kurumid = "-" Then
                MsgBox("          Henuz Online Sistem Kullanici Bilgilerinizi Programa Tanitmamissiniz. Lutfen, Ana Sayfadaki Kullanici Servis Bilgileri Bolumunden Bilgilerinizi Programa Giriniz.", MsgBoxStyle.OkOnly, "Bilgi Girilmemis")
                ExcelBekle.Visible = False
                Me.Dispose()
                Exit Sub
            Else
                eoy_getir()
            End If
        Else
            MsgBox("          Internet Baglantiniz Olmadigindan Ogretmen Bilgileri Alinamiyor.", MsgBoxStyle.OkOnly, "UYARI")
            ExcelBekle.Visible = False
            Me.Dispose()
        End If
        ' Timer1 fires every 600000 ms, which is ten minutes, and each tick re-runs getir.
        If Not Me.IsDisposed Then Timer1.Start()
    End Sub

    ''' <summary>
    ''' Fetches the records for the date in DateTimePicker1 and the year in ComboBox1, and rebuilds
    ''' DataGridView1. The status in "durum" is HATA (message only), YOK (no records, so only free
    ''' and missing lessons are painted), or anything else. In that last case the page holds one
    ''' "|"-joined list per column, and piece i of every list forms row i. The current lesson number
    ''' is read before the YOK test, so pink marking uses it either way. The wait label shown here
    ''' is hidden again by bos_ders_isle.
    ''' </summary>
    Public Function getir()
        ExcelBekle.Visible = True
        ExcelBekle.Refresh()
        Dim ders_adi, ogretmen_adi As String
        Dim i As Integer
        Dim sonuc, secili_gun, secili_ay, secili_yil As String
        Dim yoklama_idler, ogrenci_idler, ogrenci_dizi, ogrno_dizi, sinif_dizi, dersno_dizi, saat_dizi, ozur_dizi, vekil_dizi As String
        Dim yoklama_id_dizi_dizi(10000), ogrenci_id_dizi_dizi(10000), sinif_dizi_dizi(10000), dersno_dizi_dizi(10000), ogrno_dizi_dizi(10000), ogrenci_dizi_dizi(10000), ogretmen_dizi_dizi(10000) As String
        Dim saat_dizi_dizi(10000), ozur_dizi_dizi(10000), vekil_dizi_dizi(10000), ders_adi_dizi_dizi(10000) As String
        DataGridView1.Rows.Clear()
        ' Colors are cleared up front so the repaint starts from white.
        puantaj_temizle()
        secili_gun = DateTimePicker1.Value.Day
        secili_ay = DateTimePicker1.Value.Month
        secili_yil = DateTimePicker1.Value.Year
        ' Day and month are zero-padded to two digits: day 5 becomes "05" and day 12 stays "12".
        ' The year is sent as is.
        If Len(secili_gun) = 1 Then
            secili_gun = "0" & secili_gun
        End If
        If Len(secili_ay) = 1 Then
            secili_ay = "0" & secili_ay
        End If
        WebBrowser1.Document.GetElementById("durum").InnerText = ""
        WebBrowser1.Document.GetElementById("gun").InnerText = secili_gun
        WebBrowser1.Document.GetElementById("ay").InnerText = secili_ay
        WebBrowser1.Document.GetElementById("yil").InnerText = secili_yil
        WebBrowser1.Document.GetElementById("bak_eoy").InnerText = ComboBox1.Text
        WebBrowser1.Document.All("tikla2").InvokeMember("click")
        sonuc = ""
        While Len(sonuc) <= 0
            sonuc = WebBrowser1.Document.GetElementById("durum").InnerText
            Application.DoEvents()
        End While
        If sonuc = "HATA" Then
            MsgBox("          Yoklama Alinmaya Calisirken Bir Hata Olustu. Lutfen Daha Sonra Tekrar Deneyiniz. Sorun Devam Ederse Musteri Hizmetlerimizi Arayiniz.", MsgBoxStyle.OkOnly, "BILGILER ALINAMADI")
            ExcelBekle.Visible = False
            Return 1
        End If
        ' Assigned from text, so the page must write a whole number here.
        gecerli_ders_no = WebBrowser1.Document.GetElementById("gecerli_dersno").InnerText
        Label12.Text = gecerli_ders_no
        If sonuc = "YOK" Then
            bos_ders_isle()
        Else
            yoklama_idler = WebBrowser1.Document.GetElementById("yok_idler").InnerText
            ogrenci_idler = WebBrowser1.Document.GetElementById("ogr_idler").InnerText
            sinif_dizi = WebBrowser1.Document.GetElementById("siniflar").InnerText
            dersno_dizi = WebBrowser1.Document.GetElementById("ders_nolar").InnerText
            ogrno_dizi = WebBrowser1.Document.GetElementById("ogr_nolar").InnerText
            ogrenci_dizi = WebBrowser1.Document.GetElementById("ogrenciler").InnerText
            ogretmen_adi = WebBrowser1.Document.GetElementById("ogretmenler").InnerText
            saat_dizi = WebBrowser1.Document.GetElementById("saatler").InnerText
            ozur_dizi = WebBrowser1.Document.GetElementById("ozurler").InnerText
            vekil_dizi = WebBrowser1.Document.GetElementById("vekiller").InnerText
            ders_adi = WebBrowser1.Document.GetElementById("ders_adlari").InnerText
            ' "-" in yok_idler means there are no records; then the grid stays empty and only free
            ' and missing lessons are painted.
            If yoklama_idler <> "-" Then
                yoklama_id_dizi_dizi = yoklama_idler.Split("|")
                ogrenci_id_dizi_dizi = ogrenci_idler.Split("|")
                sinif_dizi_dizi = sinif_dizi.Split("|")
                dersno_dizi_dizi = dersno_dizi.Split("|")
                ogrno_dizi_dizi = ogrno_dizi.Split("|")
                ogrenci_dizi_dizi = ogrenci_dizi.Split("|")
                ogretmen_dizi_dizi = ogretmen_adi.Split("|")
                saat_dizi_dizi = saat_dizi.Split("|")
                ozur_dizi_dizi = ozur_dizi.Split("|")
                vekil_dizi_dizi = vekil_dizi.Split("|")
                ders_adi_dizi_dizi = ders_adi.Split("|")

                If yoklama_id_dizi_dizi.Length > 0 Then
                    For i = 0 To yoklama_id_dizi_dizi.Length - 1
                        ' Column order is: checkbox (unchecked), record id, student id, class,
                        ' lesson number, student number, student name, teacher, taker, send time,
                        ' excuse status, lesson name. Other methods read cells by these positions.
                        DataGridView1.Rows.Add(False, yoklama_id_dizi_dizi(i), ogrenci_id_dizi_dizi(i), sinif_dizi_dizi(i), dersno_dizi_dizi(i), ogrno_dizi_dizi(i), ogrenci_dizi_dizi(i), ogretmen_dizi_dizi(i), vekil_dizi_dizi(i), saat_dizi_dizi(i), ozur_dizi_dizi(i), ders_adi_dizi_dizi(i))
                        ' Only the status cell is colored: red for OZURSUZ, green for OZURLU, blue
                        ' for GEC, yellow for NOBETCI. Any other text stays uncolored.
                        If ozur_dizi_dizi(i) = "OZURSUZ" Then
                            DataGridView1.Rows(DataGridView1.Rows.Count - 1).Cells(10).Style.BackColor = Renk_Kirmizi
                        End If
                        If ozur_dizi_dizi(i) = "OZURLU" Then
                            DataGridView1.Rows(DataGridView1.Rows.Count - 1).Cells(10).Style.BackColor = Renk_Yesil
                        End If
                        If ozur_dizi_dizi(i) = "GEC" Then
                            DataGridView1.Rows(DataGridView1.Rows.Count - 1).Cells(10).Style.BackColor = Renk_Mavi
                        End If
                        If ozur_dizi_dizi(i) = "NOBETCI" Then
                            DataGridView1.Rows(DataGridView1.Rows.Count - 1).Cells(10).Style.BackColor = Renk_Sari
                        End If
                    Next
                End If
                puantaj_doldur()
            Else
                bos_ders_isle()
            End If
        End If
        Return 1
    End Function

    ''' <summary>
    ''' Paints the chart's yellow and pink cells, then hides the wait label; both exits hide it, and
    ''' callers rely on this. The weekday of the picked date selects the BOSDERSLER day column, and
    ''' each class's free lessons for that day turn yellow. Then every lesson from 1 to
    ''' gecerli_ders_no that is neither green nor yellow turns pink. Green must already be painted,
    ''' which is why puantaj_doldur calls this last.
    ''' </summary>
    Public Function bos_ders_isle()
        If DataGridView2.Rows.Count = 0 Then
            ExcelBekle.Visible = False
            Return 1
        End If
        Dim ders_miktari, bos_ders_miktari As Integer
        Dim bos_gun_sinifi_dizi(200), ders_dizi, gun_sinifi As String
        Dim wd, bos_ders_gun_no As Integer
        ' Weekday with vbSunday returns 1 for Sunday through 7 for Saturday. The lines below shift
        ' this to BOSDERSLER's Monday-first columns, so Wednesday (4) reads column 3 and Sunday
        ' (1) reads column 7.
        wd = Weekday(DateTimePicker1.Text, vbSunday)
        If wd = 1 Then bos_ders_gun_no = 7
        If wd = 2 Then bos_ders_gun_no = 1
        If wd = 3 Then bos_ders_gun_no = 2
        If wd = 4 Then bos_ders_gun_no = 3
        If wd = 5 Then bos_ders_gun_no = 4
        If wd = 6 Then bos_ders_gun_no = 5
        If wd = 7 Then bos_ders_gun_no = 6
        Dim i, j, k, x As Integer
        For i = 0 To DataGridView2.Rows.Count - 1
            ' Matched by the hidden last-column value stored by puantaj_hazirla, which is the same
            ' kind of value BOSDERSLER column 0 holds.
            gun_sinifi = DataGridView2.Rows(i).Cells(DataGridView2.Columns.Count - 1).Value
            For j = 0 To BOSDERSLER.Rows.Count - 1
                If BOSDERSLER.Rows(j).Cells(0).Value = gun_sinifi Then
                    ders_dizi = BOSDERSLER.Rows(j).Cells(bos_ders_gun_no).Value
                    If Len(ders_dizi) > 0 Then
                        ' A day string such as "3|5|" splits into "3", "5" and an empty piece. The
                        ' count is pieces minus one and the loop runs from 0 to it inclusive, so
                        ' every piece is visited and the non-numeric empty one is skipped. Lessons
                        ' 3 and 5 turn yellow.
                        bos_ders_miktari = ders_dizi.Split("|").Length - 1
                        bos_gun_sinifi_dizi = ders_dizi.Split("|")
                        For k = 0 To bos_ders_miktari
                            If IsNumeric(bos_gun_sinifi_dizi(k)) Then
                                x = bos_gun_sinifi_dizi(k)
                                DataGridView2.Rows(i).Cells(x).Style.BackColor = Renk_Sari
                            End If
                        Next
                    End If
                End If
            Next
        Next
        For i = 0 To DataGridView2.Rows.Count - 1
            ' Pink is applied only when the current lesson number is below the column count;
            ' otherwise this pass skips every row.
            If gecerli_ders_no < DataGridView2.Columns.Count Then
                For j = 1 To gecerli_ders_no
                    If DataGridView2.Rows(i).Cells(j).Style.BackColor <> Renk_Yesil And DataGridView2.Rows(i).Cells(j).Style.BackColor <> Renk_Sari Then
                        DataGridView2.Rows(i).Cells(j).Style.BackColor = Renk_Pembe
                    End If
                Next
            End If
        Next
        ExcelBekle.Visible = False
        Return 1
    End Function

    ''' <summary>
    ''' Shows the wait label before the slow work in Form50_Shown. Hides the record id, student id
    ''' and lesson name columns, and loads kullanici_bilgileri, whose first row supplies the
    ''' credentials Button6 needs.
    ''' </summary>
    Private Sub Form50_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ExcelBekle.Visible = True
        ExcelBekle.Refresh()
        CheckBox1.Checked = False
        DataGridView1.Columns(1).Visible = False
        DataGridView1.Columns(2).Visible = False
        DataGridView1.Columns(11).Visible = False
        DataGridView1.Rows.Clear()
        Me.Kullanici_bilgileriTableAdapter.Fill(Me.SmsdataDataSet.kullanici_bilgileri)
    End Sub

    Private Sub Button7_Click(sender As Object, e As EventArgs) Handles Button7.Click
        ' Re-fetches for the current date and year. Changing the year only clears the list, so
        ' this is how a new year's records are loaded.
        getir()
    End Sub

    ''' <summary>
    ''' Clears the list and chart colors but fetches nothing; the chart's rows and columns are not
    ''' rebuilt for the new year either.
    ''' </summary>
    Private Sub ComboBox1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBox1.SelectedIndexChanged
        DataGridView1.Rows.Clear()
        puantaj_temizle()
    End Sub

    ''' <summary>
    ''' Changing the date fetches immediately.
    ''' </summary>
    Private Sub DateTimePicker1_ValueChanged(sender As Object, e As EventArgs) Handles DateTimePicker1.ValueChanged
        DataGridView1.Rows.Clear()
        getir()
    End Sub

    ''' <summary>
    ''' The grid is read-only, so any click on a row toggles its checkbox in cell 0. Cells 0 to 9
    ''' get the selection colors or are reset to Color.Empty. Cell 10 is skipped so its status color
    ''' survives, and cell 11 is hidden.
    ''' </summary>
    Private Sub DataGridView1_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridView1.CellClick
        If DataGridView1.Rows.Count = 0 OrElse e.RowIndex < 0 Then
            Exit Sub
        End If
        If DataGridView1.CurrentRow.Cells(0).Value = False Then
            DataGridView1.CurrentRow.Cells(0).Value = True
            DataGridView1.CurrentRow.Cells(0).Style.BackColor = SecAnaRenk
            DataGridView1.CurrentRow.Cells(1).Style.BackColor = SecAltRenk
            DataGridView1.CurrentRow.Cells(2).Style.BackColor = SecAltRenk
            DataGridView1.CurrentRow.Cells(3).Style.BackColor = SecAltRenk
            DataGridView1.CurrentRow.Cells(4).Style.BackColor = SecAltRenk
            DataGridView1.CurrentRow.Cells(5).Style.BackColor = SecAltRenk
            DataGridView1.CurrentRow.Cells(6).Style.BackColor = SecAltRenk
            DataGridView1.CurrentRow.Cells(7).Style.BackColor = SecAltRenk
            DataGridView1.CurrentRow.Cells(8).Style.BackColor = SecAltRenk
            DataGridView1.CurrentRow.Cells(9).Style.BackColor = SecAltRenk
        Else
            DataGridView1.CurrentRow.Cells(0).Value = False
            DataGridView1.CurrentRow.Cells(0).Style.BackColor = Color.Empty
            DataGridView1.CurrentRow.Cells(1).Style.BackColor = Color.Empty
            DataGridView1.CurrentRow.Cells(2).Style.BackColor = Color.Empty
            DataGridView1.CurrentRow.Cells(3).Style.BackColor = Color.Empty
            DataGridView1.CurrentRow.Cells(4).Style.BackColor = Color.Empty
            DataGridView1.CurrentRow.Cells(5).Style.BackColor = Color.Empty
            DataGridView1.CurrentRow.Cells(6).Style.BackColor = Color.Empty
            DataGridView1.CurrentRow.Cells(7).Style.BackColor = Color.Empty
            DataGridView1.CurrentRow.Cells(8).Style.BackColor = Color.Empty
            DataGridView1.CurrentRow.Cells(9).Style.BackColor = Color.Empty
        End If
        ' Together with DataGridView1_SelectionChanged, this removes the grid's own highlight, so
        ' only the painted colors show which rows are checked.
        DataGridView1.CurrentCell.Selected = False
    End Sub

    Private Sub DataGridView1_SelectionChanged(sender As Object, e As EventArgs) Handles DataGridView1.SelectionChanged
        DataGridView1.ClearSelection()
    End Sub

    ''' <summary>
    ''' Checks every row and paints cells 0 to 9 as a single click would, leaving the status cell as
    ''' it is.
    ''' </summary>
    Private Sub Button5_Click(sender As Object, e As EventArgs) Handles Button5.Click
        If DataGridView1.Rows.Count > 0 Then
            Dim nordazo_ders As Integer
            For nordazo_ders = 0 To DataGridView1.Rows.Count - 1
                DataGridView1.Rows(nordazo_ders).Cells(0).Value = True
                DataGridView1.Rows(nordazo_ders).Cells(0).Style.BackColor = SecAnaRenk
                DataGridView1.Rows(nordazo_ders).Cells(1).Style.BackColor = SecAltRenk
                DataGridView1.Rows(nordazo_ders).Cells(2).Style.BackColor = SecAltRenk
                DataGridView1.Rows(nordazo_ders).Cells(3).Style.BackColor = SecAltRenk
                DataGridView1.Rows(nordazo_ders).Cells(4).Style.BackColor = SecAltRenk
                DataGridView1.Rows(nordazo_ders).Cells(5).Style.BackColor = SecAltRenk
                DataGridView1.Rows(nordazo_ders).Cells(6).Style.BackColor = SecAltRenk
                DataGridView1.Rows(nordazo_ders).Cells(7).Style.BackColor = SecAltRenk
                DataGridView1.Rows(nordazo_ders).Cells(8).Style.BackColor = SecAltRenk
                DataGridView1.Rows(nordazo_ders).Cells(9).Style.BackColor = SecAltRenk
            Next
        End If
    End Sub

    ''' <summary>
    ''' Unchecks every row and resets cells 0 to 9 to Color.Empty, so the default cell style shows
    ''' again.
    ''' </summary>
    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click
        If DataGridView1.Rows.Count > 0 Then
            Dim nordazo_ders As Integer
            For nordazo_ders = 0 To DataGridView1.Rows.Count - 1
                DataGridView1.Rows(nordazo_ders).Cells(0).Value = False
                DataGridView1.Rows(nordazo_ders).Cells(0).Style.BackColor = Color.Empty
                DataGridView1.Rows(nordazo_ders).Cells(1).Style.BackColor = Color.Empty
                DataGridView1.Rows(nordazo_ders).Cells(2).Style.BackColor = Color.Empty
                DataGridView1.Rows(nordazo_ders).Cells(3).Style.BackColor = Color.Empty
                DataGridView1.Rows(nordazo_ders).Cells(4).Style.BackColor = Color.Empty
                DataGridView1.Rows(nordazo_ders).Cells(5).Style.BackColor = Color.Empty
                DataGridView1.Rows(nordazo_ders).Cells(6).Style.BackColor = Color.Empty
                DataGridView1.Rows(nordazo_ders).Cells(7).Style.BackColor = Color.Empty
                DataGridView1.Rows(nordazo_ders).Cells(8).Style.BackColor = Color.Empty
                DataGridView1.Rows(nordazo_ders).Cells(9).Style.BackColor = Color.Empty
            Next
        End If
    End Sub

    ''' <summary>
    ''' Replaces the listed Turkish letters with plain Latin ones; any letter not listed passes
    ''' through unchanged. cumlekur applies it to the student name before the name enters an SMS
    ''' text.
    ''' </summary>
    Function TRKarakterTemizle(ByVal GelenStr As String) As String
        Dim TRTemiz As String = Replace(GelenStr, "İ", "I")
        TRTemiz = Replace(TRTemiz, "Ö", "O")
        TRTemiz = Replace(TRTemiz, "ö", "o")
        TRTemiz = Replace(TRTemiz, "ı", "i")
        TRTemiz = Replace(TRTemiz, "Ğ", "G")
        TRTemiz = Replace(TRTemiz, "ğ", "g")
        TRTemiz = Replace(TRTemiz, "Ş", "S")
        TRTemiz = Replace(TRTemiz, "ş", "s")
        TRTemiz = Replace(TRTemiz, "Ç", "C")
        TRTemiz = Replace(TRTemiz, "ç", "c")
        TRTemiz = Replace(TRTemiz, "Ü", "U")
        TRTemiz = Replace(TRTemiz, "ü", "u")
        Return TRTemiz
    End Function
    ''' <summary>
    ''' Replaces &amp;, &lt; and &gt; with pipe-wrapped numeric tokens, and double quotes with
    ''' single quotes. cumlekur applies it to the name after TRKarakterTemizle.
    ''' </summary>
    Public Function OzelKarakterTemizle(ByVal Gelen As String) As String
        Dim Yeni As String
        Yeni = Replace(Gelen, "&", "|31|")
        Yeni = Replace(Yeni, "<", "|42|")
        Yeni = Replace(Yeni, ">", "|44|")
        Yeni = Replace(Yeni, """", "'")
        Return Yeni
    End Function

    ''' <summary>
    ''' Returns True when ogrno is already in the first column of smsolusturulanlar. Button1_Click
    ''' uses this so each student gets one message, however many of their rows are checked.
    ''' </summary>
    Public Function olusturulmusmu(ByVal ogrno As String)
        Dim i As Integer
        Dim sonuc As Boolean = False
        If smsolusturulanlar.Rows.Count > 0 Then
            For i = 0 To smsolusturulanlar.Rows.Count - 1
                If smsolusturulanlar.Rows(i).Cells(0).Value = ogrno Then
                    sonuc = True
                    Exit For
                End If
            Next
        End If
        Return sonuc
    End Function
    ''' <summary>
    ''' Builds the parent's text for one student from every checked row with that student number
    ''' (cell 5). OZURLU and OZURSUZ rows both go to the absent list; GEC rows go to the late list
    ''' only while CheckBox1 is ticked. Each entry reads "lesson.Ders(lesson name)", joined with ",
    ''' ". Absent only, late only, or both selects one of three sentences; with neither it returns
    ''' an empty string. For example, absent in lesson 2 named X and late in lesson 1 named Y gives
    ''' "... 2.Ders(X) Gelmemis, 1.Ders(Y) Ise Gec Kalmistir."
    ''' </summary>
    Public Function cumlekur(ByVal ogrno As String, ByVal ograd As String, ByVal tarih As String)
        Dim mesaj As String = ""
        Dim ozurlu_olan, ozurlu_dersler As String
        Dim ozursuz_olan, ozursuz_dersler As String
        ozurlu_dersler = ""
        ozursuz_dersler = ""
        Dim ozurlusayisi, ozursuzsayisi As Integer
        ozursuzsayisi = 0
        ozurlusayisi = 0
        Dim i As Integer
        ' Rows are read in grid order, which is the order Button1_Click sorted them by the lesson
        ' column.
        For i = 0 To DataGridView1.Rows.Count - 1
            If DataGridView1.Rows(i).Cells(0).Value = True Then
                If DataGridView1.Rows(i).Cells(5).Value = ogrno Then
                    If (DataGridView1.Rows(i).Cells(10).Value = "GEC" And CheckBox1.Checked = True) Then
                        If ozurlu_dersler = "" Then
                            ozurlu_dersler = DataGridView1.Rows(i).Cells(4).Value & ".Ders" & "(" & DataGridView1.Rows(i).Cells(11).Value & ")"
                        Else
                            ozurlu_dersler = ozurlu_dersler & ", " & DataGridView1.Rows(i).Cells(4).Value & ".Ders" & "(" & DataGridView1.Rows(i).Cells(11).Value & ")"
                        End If
                        ozurlusayisi = ozurlusayisi + 1
                    End If
                    If (DataGridView1.Rows(i).Cells(10).Value = "OZURLU" Or DataGridView1.Rows(i).Cells(10).Value = "OZURSUZ") Then
                        If ozursuz_dersler = "" Then
                            ozursuz_dersler = DataGridView1.Rows(i).Cells(4).Value & ".Ders" & "(" & DataGridView1.Rows(i).Cells(11).Value & ")"
                        Else
                            ozursuz_dersler = ozursuz_dersler & ", " & DataGridView1.Rows(i).Cells(4).Value & ".Ders" & "(" & DataGridView1.Rows(i).Cells(11).Value & ")"
                        End If
                        ozursuzsayisi = ozursuzsayisi + 1
                    End If
                End If
            End If
        Next
        ' Only the name is cleaned; the date and lesson names go in unchanged.
        ograd = TRKarakterTemizle(ograd)
        ograd = OzelKarakterTemizle(ograd)
        If ozurlusayisi = 0 And ozursuzsayisi > 0 Then
            mesaj = "Degerli Velimiz, Ogrencimiz " & ograd & " " & tarih & " Tarihinde " & ozursuz_dersler & " Gelmemistir."
        End If
        If ozurlusayisi > 0 And ozursuzsayisi = 0 Then
            mesaj = "Degerli Velimiz, Ogrencimiz " & ograd & " " & tarih & " Tarihinde " & ozurlu_dersler & " Gec Kalmistir."
        End If
        If ozurlusayisi > 0 And ozursuzsayisi > 0 Then
            mesaj = "Degerli Velimiz, Ogrencimiz " & ograd & " " & tarih & " Tarihinde " & ozursuz_dersler & " Gelmemis, " & ozurlu_dersler & " Ise Gec Kalmistir."
        End If
        Return mesaj
    End Function

    ''' <summary>
    ''' Prepares parent texts for Form51 and shows it modally. A row qualifies when it is checked,
    ''' its name cell is not "-- SINIF TAM --", and its status is OZURLU, OZURSUZ, or GEC while
    ''' CheckBox1 is ticked; NOBETCI never qualifies. Each student is handled once, with the
    ''' parent's phone taken from the local Ogrenciler table by student number. The student goes to
    ''' Form51.DataGridView2 with the text from cumlekur, or to Form51.DataGridView1 with a reason
    ''' when the student or the phone is missing.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        If DataGridView1.Rows.Count = 0 Then
            Exit Sub
        End If
        ExcelBekle.Visible = True
        ExcelBekle.Refresh()
        Form51.DataGridView1.Rows.Clear()
        Form51.DataGridView2.Rows.Clear()
        ' Emptied so olusturulmusmu starts with no students handled.
        smsolusturulanlar.Rows.Clear()
        Dim ogrno, mesaj, adsoyad As String
        Dim a, cep As String
        Dim secilen_sayisi As Integer = 0
        ' Sorting by the lesson column first sets the order in which cumlekur lists a student's
        ' lessons.
        DataGridView1.Sort(DataGridView1.Columns(4), System.ComponentModel.ListSortDirection.Ascending)
        Dim i As Integer
        For i = 0 To DataGridView1.Rows.Count - 1
            ' Holds the status from cell 10 at first; it is replaced by the student number once
            ' the row qualifies.
            ogrno = DataGridView1.Rows(i).Cells(10).Value
            If DataGridView1.Rows(i).Cells(0).Value = True And DataGridView1.Rows(i).Cells(6).Value <> "-- SINIF TAM --" And ogrno <> "NOBETCI" Then
                If ogrno = "OZURLU" Or ogrno = "OZURSUZ" Or (ogrno = "GEC" And CheckBox1.Checked = True) Then
                    ogrno = DataGridView1.Rows(i).Cells(5).Value
                    ' Counts qualifying rows, not students. It only decides whether the "nothing
                    ' selected" warning appears.
                    secilen_sayisi = secilen_sayisi + 1
                    If olusturulmusmu(ogrno) = False Then
                        smsolusturulanlar.Rows.Add(ogrno)
                        ' cep receives the student name from cell 6 and mesaj the class name from
                        ' cell 3; these fill the Form51 rows.
                        cep = DataGridView1.Rows(i).Cells(6).Value
                        adsoyad = DataGridView1.Rows(i).Cells(4).Value
                        a = Trim(DateTimePicker1.Value.ToShortDateString)
                        mesaj = DataGridView1.Rows(i).Cells(3).Value
                        ' Fills Ogrenciler with the matches for this number.
                        ' OgrencilerDataGridView is bound to it, so its cell 4 is the veli_cep of
                        ' the first match.
                        OgrencilerTableAdapter.NumarayaGoreBul(Me.SmsdataDataSet.Ogrenciler, ogrno)
                        If OgrencilerDataGridView.Rows.Count > 0 Then
                            Dim sonuc As String = OgrencilerDataGridView.Rows(0).Cells(4).Value
                            If Len(Trim(sonuc)) = 0 Then
                                Form51.DataGridView1.Rows.Add(cep, mesaj, "Ogrenci Velisine Ait Cep Telefonu Numarasi Sisteme Kayitli Degildir.")
                            Else
                                Dim yenimesaj As String
                                ' cumlekur receives the student name as ograd and the short date
                                ' string as tarih.
                                yenimesaj = cumlekur(ogrno, cep, a)
                                Form51.DataGridView2.Rows.Add(cep, sonuc, yenimesaj)
                            End If
                        Else
                            Form51.DataGridView1.Rows.Add(cep, mesaj, "Ogrenci Bilgileri Sms Programi Veritabaninda Bulunamadi.")
                        End If
                    End If
                End If
            End If
        Next
        ' Also shown when only non-qualifying rows, such as NOBETCI ones, are checked.
        If secilen_sayisi = 0 Then
            ExcelBekle.Visible = False
            MsgBox("          Sms Gondermek Amaciyla Listeden Hicbir Yoklama Secmemissiniz.", MsgBoxStyle.OkOnly, "UYARI")
            Exit Sub
        End If
        ' Form51's Panel1 appears only when some students could not be messaged.
        If Form51.DataGridView1.Rows.Count > 0 Then
            Form51.Panel1.Visible = True
        Else
            Form51.Panel1.Visible = False
        End If
        ' Shows the number of ready messages.
        Form51.Label12.Text = Form51.DataGridView2.Rows.Count
        Form51.SMSTuru.SelectedIndex = 0
        ExcelBekle.Visible = False
        ' Restores class order after the lesson-order pass, before Form51 opens.
        DataGridView1.Sort(DataGridView1.Columns(3), System.ComponentModel.ListSortDirection.Ascending)
        Form51.ShowDialog()
    End Sub

    Private Sub DataGridView2_SelectionChanged(sender As Object, e As EventArgs) Handles DataGridView2.SelectionChanged
        DataGridView2.ClearSelection()
    End Sub

    ''' <summary>
    ''' Deletes the checked records from the online service after confirmation. The record ids (cell
    ''' 1) are sent through tikla4 as one "|"-joined list; checking ids 15 and 22 sends "15|22". On
    ''' any reply except HATA the checked rows are removed locally and the chart is repainted from
    ''' the remaining rows, without a fresh fetch.
    ''' </summary>
    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        If DataGridView1.Rows.Count = 0 Then
            Exit Sub
        End If
        ExcelBekle.Visible = True
        ExcelBekle.Refresh()
        Dim cevap As Integer = MsgBox("          Ogretmenleriniz Tarafindan Sisteme Gonderilmis ve Secmis Oldugunuz Yoklama Bilgileri Online Sistemden Kalici Olarak Silinecektir. Devam Edip Silme Islemini Tamamlamak Istediginizden Emin Misiniz?", MsgBoxStyle.YesNo, "Onay Alma")
        If cevap = MsgBoxResult.No Then
            ExcelBekle.Visible = False
            Exit Sub
        End If
        Dim i As Integer
        Dim yoklama_idler As String = ""
        For i = 0 To DataGridView1.Rows.Count - 1
            If DataGridView1.Rows(i).Cells(0).Value = True Then
                If yoklama_idler = "" Then
                    yoklama_idler = DataGridView1.Rows(i).Cells(1).Value
                Else
                    yoklama_idler = yoklama_idler & "|" & DataGridView1.Rows(i).Cells(1).Value
                End If
            End If
        Next
        If yoklama_idler = "" Then
            ExcelBekle.Visible = False
            MsgBox("          Silmek Uzere Hicbir Yoklama Secmemissiniz.", MsgBoxStyle.OkOnly, "Yoklama Secilmemis")
            Exit Sub
        End If
        ' Cleared first so the poll below waits for this request's own reply.
        WebBrowser1.Document.GetElementById("durum").InnerText = ""
        WebBrowser1.Document.GetElementById("yoklama_idler").InnerText = yoklama_idler
        WebBrowser1.Document.All("tikla4").InvokeMember("click")
        Dim sonuc As String = ""
        While Len(sonuc) <= 0
            sonuc = WebBrowser1.Document.GetElementById("durum").InnerText
            Application.DoEvents()
        End While
        If sonuc = "HATA" Then
            ExcelBekle.Visible = False
            MsgBox("          Yoklamalariniz Online Sistemden Silinmeye Calisirken Hata Olustu. Lutfen Daha Sonra Tekrar Deneyiniz. Sorun Devam Ederse Musteri Hizmetlerimizi Arayiniz.", MsgBoxStyle.OkOnly, "HATA")
            Exit Sub
        End If
        Dim j As Integer
        ' Walks from the bottom so removing a row does not shift the rows still to be visited.
        For j = DataGridView1.Rows.Count - 1 To 0 Step -1
            If DataGridView1.Rows(j).Cells(0).Value = True Then
                DataGridView1.Rows.RemoveAt(j)
            End If
        Next
        ' Clears before repainting, because puantaj_doldur only adds green and would otherwise
        ' leave deleted lessons green.
        puantaj_temizle()
        puantaj_doldur()
        ExcelBekle.Visible = False
        MsgBox("          Secilen Yoklamalar Online Sistemden Basariyla Silindi.", MsgBoxStyle.OkOnly, "Islem Basarili")
    End Sub

    ''' <summary>
    ''' Moves each checked record one step along the cycle OZURLU, OZURSUZ, GEC, NOBETCI and back to
    ''' OZURLU, skipping "-- SINIF TAM --" rows. Ids and new states are sent as two "|"-joined lists
    ''' whose i-th pieces pair up: id 15 OZURLU and id 22 GEC send "15|22" and "OZURSUZ|NOBETCI".
    ''' After a non-HATA reply getir reloads, so the grid shows the stored states and all checks are
    ''' cleared.
    ''' </summary>
    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        If DataGridView1.Rows.Count = 0 Then
            Exit Sub
        End If
        Dim cevap As Integer = MsgBox("          Secmis Oldugunuz Yoklamalarin Ozur Durumlari Degistirilecektir. (Ozurlu-->Ozursuz-->Gec-->Nobetci) Devam Edip Bu Degistirme Isleminin Tamamlanmasini Onayliyor Musunuz?", MsgBoxStyle.YesNo, "Onay Alma")
        If cevap = MsgBoxResult.No Then
            Exit Sub
        End If
        ExcelBekle.Visible = True
        ExcelBekle.Refresh()
        Dim i As Integer
        Dim tum_idler As String = ""
        Dim tum_haller As String = ""
        For i = 0 To DataGridView1.Rows.Count - 1
            ' Both lists take a piece only for rows kept here, which keeps their positions
            ' aligned.
            If DataGridView1.Rows(i).Cells(0).Value = True And DataGridView1.Rows(i).Cells(6).Value <> "-- SINIF TAM --" Then
                If tum_idler = "" Then
                    tum_idler = DataGridView1.Rows(i).Cells(1).Value
                    If DataGridView1.Rows(i).Cells(10).Value = "OZURLU" Then
                        tum_haller = "OZURSUZ"
                    End If
                    If DataGridView1.Rows(i).Cells(10).Value = "OZURSUZ" Then
                        tum_haller = "GEC"
                    End If
                    If DataGridView1.Rows(i).Cells(10).Value = "GEC" Then
                        tum_haller = "NOBETCI"
                    End If
                    If DataGridView1.Rows(i).Cells(10).Value = "NOBETCI" Then
                        tum_haller = "OZURLU"
                    End If
                Else
                    tum_idler = tum_idler & "|" & DataGridView1.Rows(i).Cells(1).Value
                    If DataGridView1.Rows(i).Cells(10).Value = "OZURLU" Then
                        tum_haller = tum_haller & "|" & "OZURSUZ"
                    End If
                    If DataGridView1.Rows(i).Cells(10).Value = "OZURSUZ" Then
                        tum_haller = tum_haller & "|" & "GEC"
                    End If
                    If DataGridView1.Rows(i).Cells(10).Value = "GEC" Then
                        tum_haller = tum_haller & "|" & "NOBETCI"
                    End If
                    If DataGridView1.Rows(i).Cells(10).Value = "NOBETCI" Then
                        tum_haller = tum_haller & "|" & "OZURLU"
                    End If
                End If
            End If
        Next
        If tum_idler = "" Then
            ExcelBekle.Visible = False
            MsgBox("          Guncellemek Uzere Hicbir Yoklama Secmemissiniz.", MsgBoxStyle.OkOnly, "Yoklama Secilmemis")
            Exit Sub
        End If
        ' guncel_idler and guncel_haller carry the paired lists to tikla5.
        WebBrowser1.Document.GetElementById("durum").InnerText = ""
        WebBrowser1.Document.GetElementById("guncel_idler").InnerText = tum_idler
        WebBrowser1.Document.GetElementById("guncel_haller").InnerText = tum_haller
        WebBrowser1.Document.All("tikla5").InvokeMember("click")
        Dim sonuc As String = ""
        While Len(sonuc) <= 0
            sonuc = WebBrowser1.Document.GetElementById("durum").InnerText
            Application.DoEvents()
        End While
        If sonuc = "HATA" Then
            ExcelBekle.Visible = False
            MsgBox("          Yoklamalariniz Online Sistemden Guncellenmeye Calisirken Hata Olustu. Lutfen Daha Sonra Tekrar Deneyiniz. Sorun Devam Ederse Musteri Hizmetlerimizi Arayiniz.", MsgBoxStyle.OkOnly, "HATA")
            Exit Sub
        End If
        getir()
        ExcelBekle.Visible = False
        MsgBox("          Secilen Yoklamalar Online Sistemde Basariyla Guncellendi.", MsgBoxStyle.OkOnly, "Islem Basarili")
    End Sub

    ''' <summary>
    ''' Reduces the day's records to one absence type per student and hands them to Form56, shown
    ''' modally, along with the class list, the date and the e-okul credentials. The credentials
    ''' come from kullanici_bilgileri row 0, where "ilk_giris" means not entered. Two requests run
    ''' first: tikla7 checks the license (YOK is bad credentials; VAR with "eokul" set to H means no
    ''' e-okul license). Then tikla6 fetches the school's lesson-time settings, which split lessons
    ''' into bands.
    ''' </summary>
    Private Sub Button6_Click(sender As Object, e As EventArgs) Handles Button6.Click
        If DataGridView1.Rows.Count = 0 Then
            MsgBox("          Yoklama Listeniz Bos. Lutfen Oncelikle E-Okula Gondermek Istediginiz Yoklamalari Getirin.", MsgBoxStyle.OkOnly, "UYARI")
            Exit Sub
        End If
        If My.Computer.Network.IsAvailable = False Then
            MsgBox("          Bilgisayarinizda Internet Baglantisi Yok. Bu Sebeple E-Okuldan Bilgi Alinamiyor.", MsgBoxStyle.OkOnly, "Internet Baglantisi Yok")
            Exit Sub
        End If
        Dim e_okulkadi, e_okulsifre As String
        ' Cells 4 and 5 are e_okul_kullanici_adi and e_okul_sifre, as bound in the designer.
        e_okulkadi = Trim(Kullanici_bilgileriDataGridView.Rows(0).Cells(4).Value)
        e_okulsifre = Trim(Kullanici_bilgileriDataGridView.Rows(0).Cells(5).Value)
        If e_okulkadi = "ilk_giris" Or e_okulsifre = "ilk_giris" Then
            MsgBox("          Programa E-Okul Yoneticisine (Mudur veya Mudur Yrd.) Ait Kullanici Adi veya Sifresi Girilmemis. Lutfen Ana Sayfadaki (Kullanici Servis Bilgileri) Bolumune Girip, Kurumunuzun Mudur veya Mudur Yardimcisina Ait E-Okul Bilgilerini Kaydediniz.", MsgBoxStyle.OkOnly, "Bilgi Bulunamadi")
            Exit Sub
        End If
        ExcelBekle.Visible = True
        ExcelBekle.Refresh()
        Dim sonuc As String
        WebBrowser1.Document.GetElementById("durum").InnerText = ""
        WebBrowser1.Document.All("tikla7").InvokeMember("click")
        sonuc = ""
        While Len(sonuc) <= 0
            sonuc = WebBrowser1.Document.GetElementById("durum").InnerText
            Application.DoEvents()
        End While
        If sonuc = "HATA" Then
            ExcelBekle.Visible = False
            MsgBox("          E-Okul Sistemine Giris Lisans Kontrolleriniz Sirasinda Bir Hata Olustu. Lutfen Daha Sonra Tekrar Deneyiniz. Sorun Devam Ederse Musteri Hizmetlerimizi Arayiniz.", MsgBoxStyle.OkOnly, "HATA")
            Exit Sub
        End If
        If sonuc = "YOK" Then
            ExcelBekle.Visible = False
            MsgBox("          Kullanici Adi ve Sifre Bilgileriniz Hatali. Lutfen, Ana Sayfadaki Kullanici Servis Bilgileri Bolumunden Dogru Bilgilerinizi Programa Giriniz.", MsgBoxStyle.OkOnly, "HATALI BILGI")
            Exit Sub
        End If
        If sonuc = "VAR" Then
            sonuc = WebBrowser1.Document.GetElementById("eokul").InnerText
            If sonuc = "H" Then
                ExcelBekle.Visible = False
                MsgBox("          E Okula Yoklama Gonderme Lisansiniz Yoktur. Detayli Bilgi ve Lisans Islemleri Icin Lutfen Musteri Hizmetlerimizi Arayiniz.", MsgBoxStyle.OkOnly, "EKSIK LISANS")
                Exit Sub
            End If
        End If
        ' Second request; "durum" is emptied again because the license reply is still in it.
        WebBrowser1.Document.GetElementById("durum").InnerText = ""
        WebBrowser1.Document.All("tikla6").InvokeMember("click")
        sonuc = ""
        While Len(sonuc) <= 0
            sonuc = WebBrowser1.Document.GetElementById("durum").InnerText
            Application.DoEvents()
        End While
        If sonuc = "HATA" Then
            MsgBox("          Okulunuza Ait Ogretim Bilgileri Internetten Alinirken Hata Olustu. Lutfen Daha Sonra Tekrar Deneyiniz.", MsgBoxStyle.OkOnly, "HATA")
            ExcelBekle.Visible = False
            Exit Sub
        End If
        If sonuc = "YOK" Then
            MsgBox("          Okulunuza Ait Ders Saati Bilgilerini Henuz Online Sisteme Girmemissiniz. Lutfen Ana Sayfadaki (Ders Saatleri Duzenleme) Bolumune Girerek Ders Saatlerinizi ve Ogretim Turunuzu Online Sisteme Yukleyiniz.", MsgBoxStyle.OkOnly, "UYARI")
            ExcelBekle.Visible = False
            Exit Sub
        End If
        Dim ogretim, ogok1, ogok2, ogok3, ogok4 As Integer
        ' ogretim selects the schedule kind; grb, gri, gru and grd are the lesson numbers where
        ' bands one to four begin. Band one is [grb, gri), band two [gri, gru), band three [gru,
        ' grd), and band four runs from grd onward.
        ogretim = WebBrowser1.Document.GetElementById("ogretim").InnerText
        ogok1 = WebBrowser1.Document.GetElementById("grb").InnerText
        ogok2 = WebBrowser1.Document.GetElementById("gri").InnerText
        ogok3 = WebBrowser1.Document.GetElementById("gru").InnerText
        ogok4 = WebBrowser1.Document.GetElementById("grd").InnerText
        ' With ogretim 1 only bands one and two count. The later starts are pushed to 1000 and
        ' 2000, so band two runs from gri up to 999, and bands three and four stay empty for
        ' lesson numbers below 1000.
        If ogretim = 1 Then
            ogok3 = 1000
            ogok4 = 2000
        End If
        Dim wogrno, wogr, wsinif, wozur, tarih, tarih0, tarih1, wogrtur As String
        Dim wdersno, sira, sayac1, sayac2, sayac3, sayac4, sayac5 As Integer
        OgrtutDgv.Rows.Clear()

        Form56.IslenecekdevamsizliklarDgv.Rows.Clear()
        Form56.IsleneceksiniflarDgv.Rows.Clear()
        Dim i As Integer
        For i = 0 To DataGridView1.Rows.Count - 1
            ' Scratch copy of each row (student number, name, class, lesson, status), consumed by
            ' the loop below.
            OgrtutDgv.Rows.Add(DataGridView1.Rows(i).Cells(5).Value, DataGridView1.Rows(i).Cells(6).Value, DataGridView1.Rows(i).Cells(3).Value, DataGridView1.Rows(i).Cells(4).Value, DataGridView1.Rows(i).Cells(10).Value)
        Next
        ' Each pass takes the student in row 0 and tallies and deletes all of that student's rows.
        ' The loop therefore runs once per distinct student and ends when the copy is empty.
        While OgrtutDgv.Rows.Count > 0
            wogrno = OgrtutDgv.Rows(0).Cells(0).Value
            wogr = OgrtutDgv.Rows(0).Cells(1).Value
            wsinif = OgrtutDgv.Rows(0).Cells(2).Value
            sayac1 = 0
            sayac2 = 0
            sayac3 = 0
            sayac4 = 0
            sira = 0
            sayac5 = 0
            wogrtur = ""
            ' Walks backwards so RemoveAt does not shift rows not yet visited; row 0 itself is
            ' removed last.
            For i = OgrtutDgv.Rows.Count - 1 To 0 Step -1
                If OgrtutDgv.Rows(i).Cells(0).Value = wogrno Then
                    wdersno = OgrtutDgv.Rows(i).Cells(3).Value
                    wozur = OgrtutDgv.Rows(i).Cells(4).Value
                    If wozur = "GEC" Then
                        sayac5 = sayac5 + 1
                    End If
                    If wozur = "NOBETCI" Then
                        sira = sira + 1
                    End If
                    If wozur = "OZURLU" Or wozur = "OZURSUZ" Then
                        If ((wdersno >= ogok1) And (wdersno < ogok2)) Then
                            sayac1 = sayac1 + 1
                        End If
                        If ((wdersno >= ogok2) And (wdersno < ogok3)) Then
                            sayac2 = sayac2 + 1
                        End If
                        If ((wdersno >= ogok3) And (wdersno < ogok4)) Then
                            sayac3 = sayac3 + 1
                        End If
                        If wdersno >= ogok4 Then
                            sayac4 = sayac4 + 1
                        End If
                    End If
                    OgrtutDgv.Rows.RemoveAt(i)
                End If
            Next
            ' Without absences the type is GEC when the student was late, NOBETCI overrides that
            ' when any NOBETCI row exists, and with neither it stays empty. With absences, band
            ' one alone gives SABAHTAN YARIM, band two alone OGLEDEN SONRA YARIM, and both give
            ' TAM GUN; for ogretim 2, absences in bands three or four replace that result by the
            ' same rules. Example with ogretim 1, grb 1 and gri 5: absent in lessons 2 and 6 gives
            ' TAM GUN, while lesson 6 alone gives OGLEDEN SONRA YARIM.
            If sayac1 = 0 And sayac2 = 0 And sayac3 = 0 And sayac4 = 0 Then
                If sayac5 > 0 Then
                    wogrtur = "GEC"
                End If
                If sira > 0 Then
                    wogrtur = "NOBETCI"
                End If
            Else
                If sayac1 = 0 And sayac2 > 0 Then
                    wogrtur = "OGLEDEN SONRA YARIM"
                End If
                If sayac1 > 0 And sayac2 = 0 Then
                    wogrtur = "SABAHTAN YARIM"
                End If
                If sayac1 > 0 And sayac2 > 0 Then
                    wogrtur = "TAM GUN"
                End If
                If ogretim = 2 Then
                    If sayac3 = 0 And sayac4 > 0 Then
                        wogrtur = "OGLEDEN SONRA YARIM"
                    End If
                    If sayac3 > 0 And sayac4 = 0 Then
                        wogrtur = "SABAHTAN YARIM"
                    End If
                    If sayac3 > 0 And sayac4 > 0 Then
                        wogrtur = "TAM GUN"
                    End If
                End If
            End If
            Form56.IslenecekdevamsizliklarDgv.Rows.Add(wogrno, wogr, wsinif, wogrtur)
            ' Builds a distinct list of classes for Form56 by linear search.
            If Form56.IsleneceksiniflarDgv.Rows.Count = 0 Then
                Form56.IsleneceksiniflarDgv.Rows.Add(wsinif)
            Else
                Dim sinifvarmi As Boolean = False
                For i = 0 To Form56.IsleneceksiniflarDgv.Rows.Count - 1
                    If Form56.IsleneceksiniflarDgv.Rows(i).Cells(0).Value = wsinif Then
                        sinifvarmi = True
                        Exit For
                    End If
                Next
                If sinifvarmi = False Then
                    Form56.IsleneceksiniflarDgv.Rows.Add(wsinif)
                End If
            End If
        End While

        tarih0 = DateTimePicker1.Value.Day
        tarih1 = DateTimePicker1.Value.Month
        Dim tarih2 As String
        tarih2 = DateTimePicker1.Value.Year
        If Len(tarih0) = 1 Then
            tarih0 = "0" & tarih0
        End If
        If Len(tarih1) = 1 Then
            tarih1 = "0" & tarih1
        End If
        ' Day and month are zero-padded and joined with slashes, so day 5 of month 3 gives
        ' "05/03/" followed by the year.
        Form56.tarih = tarih0 & "/" & tarih1 & "/" & tarih2
        Form56.Kadi = e_okulkadi
        Form56.Sifre = e_okulsifre
        ' Modal, so the wait label is hidden only after Form56 closes.
        Form56.ShowDialog()
        ExcelBekle.Visible = False
    End Sub

    Private Sub Button8_Click(sender As Object, e As EventArgs) Handles Button8.Click
        ' Opens manual attendance entry modally; this form's lists are not refreshed when it
        ' closes.
        Form57.ShowDialog()
    End Sub

    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        ' Ten-minute refresh of the record list and chart, started in Form50_Shown. Skipped while
        ' the wait label shows, since another request may still be waiting on the page.
        If ExcelBekle.Visible Then Exit Sub
        getir()
    End Sub
End Class
