''' <summary>
''' Drives a hidden web page to read and write the online attendance service's teachers, class
''' lists, teacher-class assignments and class-name mappings, and shows them in grids. Every remote
''' call follows one pattern: clear a result element on the page, write inputs into other elements,
''' click a hidden button by id, then pump messages until the result element is non-empty, with
''' "HATA" meaning failure. Load reads credentials and local class names from the typed DataSet and
''' combo names from up to two Excel files. Shown then loads the page and years, then teachers and
''' classes, then saved mappings, in that order, since every later request writes into the page the
''' first one navigated to. The islemyap flag stays False during that start-up so the year combos'
''' change handlers don't send requests early, and ExcelBekle is shown as a wait notice around slow
''' work.
''' </summary>
Public Class Form48
    ''' <summary>
    ''' SecAnaRenk colors the check cell and SecAltRenk the name cell of a checked DataGridView3
    ''' row; Color.Empty restores the default when a row is unchecked.
    ''' </summary>
    Dim SecAnaRenk As System.Drawing.Color = Color.FromArgb(&H1C, &H71, &HAA)
    Dim SecAltRenk As System.Drawing.Color = Color.FromArgb(&H8C, &HC6, &HEC)
    ''' <summary>
    ''' Credentials from the first yoklama_bilgi row, read in Load and written into the page by
    ''' eoy_getir before any other request.
    ''' </summary>
    Dim kurumid, kullaniciadi, sifre As String
    ''' <summary>
    ''' Service id of the teacher whose classes are shown; empty means no teacher is picked, which
    ''' Button2 refuses, and a year change in ComboBox1 resets it.
    ''' </summary>
    Dim secili_ogretmen_kod As String
    ''' <summary>
    ''' False while Shown runs its start-up requests, so setting SelectedIndex in eoy_getir doesn't
    ''' trigger the combo handlers' own requests.
    ''' </summary>
    Dim islemyap As Boolean
    ''' <summary>
    ''' Combo column of DataGridView2; its item order matches the index stored in DataGridView4
    ''' column 1, which eslesme_getir uses to pick items by position.
    ''' </summary>
    Public cmb As New DataGridViewComboBoxColumn
    ''' <summary>
    ''' Blocks until the WebBrowser raises DocumentCompleted, pumping messages so that event can
    ''' run.
    ''' </summary>
    Public Function BEKLE()
        WebBrowser1.Tag = "Loading"
        ' Tag is an Object, so IsNot compares references; the loop ends because the handler
        ' assigns the same interned "Loaded" literal, so both sides must keep using that literal.
        Do
            Application.DoEvents()
        Loop While WebBrowser1.Tag IsNot "Loaded"
        WebBrowser1.Tag = ""
        Return 1
    End Function
    Private Sub WebBrowser1_DocumentCompleted(ByVal sender As System.Object, ByVal e As System.Windows.Forms.WebBrowserDocumentCompletedEventArgs) Handles WebBrowser1.DocumentCompleted
        WebBrowser1.Tag = "Loaded"
        Application.DoEvents()
    End Sub
    ''' <summary>
    ''' Loads the service page, signs in with the stored credentials and fills both year combos. It
    ''' must run before every other request, because they all write into the page it navigates to.
    ''' </summary>
    Public Function eoy_getir()
        Dim dizi(200) As String
        ComboBox1.Items.Clear()
        ComboBox2.Items.Clear()
        WebBrowser1.Navigate(Form1.web4)
        BEKLE()
        ' Clearing the result element first makes the polling loop below wait for this request's
        ' answer rather than an earlier value; every request in this form does the same with its
        ' own element.
        WebBrowser1.Document.GetElementById("eoyler").InnerText = ""
        WebBrowser1.Document.GetElementById("kurum_id").InnerText = kurumid
        WebBrowser1.Document.GetElementById("kullanici_adi").InnerText = kullaniciadi
        WebBrowser1.Document.GetElementById("sifresi").InnerText = sifre
        WebBrowser1.Document.All.Item("tikla").InvokeMember("click")
        Dim deger As String = ""
        Dim Bekleme_Sonu As Date = Now.AddMinutes(1)
        Do
            deger = WebBrowser1.Document.GetElementById("eoyler").InnerText
            Application.DoEvents()
        Loop While Len(deger) <= 0 And Now <= Bekleme_Sonu
        ' A page that gives no answer within a minute counts as a failed request.
        If Len(deger) = 0 Then deger = "HATA"
        If deger = "HATA" Then
            ExcelBekle.Visible = False
            MsgBox("          Online Sisteme Ait Egitim-Ogretim Yillari Alinmaya Calisirken Hata Olustu. Lutfen Daha Sonra Tekrar Deneyiniz. Sorun Devam Ederse Musteri Hizmetlerimizi Arayiniz.", , "HATA")
            Me.Dispose()
            Return 1
        End If
        ' The reply is a "|"-separated list of years; Split always returns at least one element,
        ' so the Length check always passes. Example: "A|B|C" gives three items in each combo and
        ' index 2, C, is selected.
        dizi = deger.Split("|"c)
        If dizi.Length > 0 Then
            For i = 0 To dizi.Length - 1
                ComboBox1.Items.Add(dizi(i))
                ComboBox2.Items.Add(dizi(i))
            Next
            ' Setting SelectedIndex raises SelectedIndexChanged, which does nothing here because
            ' islemyap is still False during Shown.
            ComboBox1.SelectedIndex = ComboBox1.Items.Count - 1
            ComboBox2.SelectedIndex = ComboBox2.Items.Count - 1
        End If
        Return 1
    End Function
    ''' <summary>
    ''' Reads the teacher list into DataGridView1 and then the class list for the selected year. It
    ''' uses the page loaded by eoy_getir, so it must run after it.
    ''' </summary>
    Public Function Ogretmen_Getir()
        ' The preset array sizes don't limit anything, since each Split below replaces the array.
        Dim kullanici_id_dizi(20000) As String
        Dim kullanici_id, adi_soyadi, bransi As String
        Dim bransi_dizi(20000) As String
        Dim dizi(20000) As String
        Dim deger As String = ""
        DataGridView1.Rows.Clear()
        WebBrowser1.Document.GetElementById("durum").InnerText = ""
        WebBrowser1.Document.All.Item("tikla2").InvokeMember("click")
        Dim Bekleme_Sonu As Date = Now.AddMinutes(1)
        Do
            deger = WebBrowser1.Document.GetElementById("durum").InnerText
            Application.DoEvents()
        Loop While Len(deger) <= 0 And Now <= Bekleme_Sonu
        ' A page that gives no answer within a minute counts as a failed request.
        If Len(deger) = 0 Then deger = "HATA"
        ' Reply codes: "HATA" for a failure, "YOK" for wrong credentials, "BITTI" for an expired
        ' licence; each shows a message and disposes the form. Any other non-empty value means the
        ' teacher lists are ready in separate elements.
        If deger = "HATA" Then
            MsgBox("          Ogretmen Bilgileriniz Alinmaya Calisirken Bir Hata Olustu. Lutfen Daha Sonra Tekrar Deneyiniz. Sorun Devam Ederse Musteri Hizmetlerimizi Arayiniz.", , "BILGILER ALINAMADI")
            ExcelBekle.Visible = False
            Me.Dispose()
            Return 1
        End If
        If deger = "YOK" Then
            MsgBox("          Kullanici Adi ve Sifre Bilgileriniz Hatali. Lutfen, Ana Sayfadaki Kullanici Servis Bilgileri Bolumunden Dogru Bilgilerinizi Programa Giriniz.", , "HATALI BILGI")
            ExcelBekle.Visible = False
            Me.Dispose()
            Return 1
        End If
        If deger = "BITTI" Then
            MsgBox("          Online Yoklama Kullanimi Lisans Sureniz Dolmustur. Detayli Bilgi ve Lisans Suresi Uzatma Islemleri Icin Lutfen Musteri Hizmetlerimizi Arayiniz.", , "LISANS SURENIZ DOLMUS!")
            ExcelBekle.Visible = False
            Me.Dispose()
            Return 1
        End If
        ' Three parallel "|"-separated lists: position i in each describes one teacher, so they
        ' must have the same count; "-" in the id list means there are no teachers.
        kullanici_id = WebBrowser1.Document.GetElementById("kullanici_id").InnerText
        adi_soyadi = WebBrowser1.Document.GetElementById("adi_soyadi").InnerText
        bransi = WebBrowser1.Document.GetElementById("bransi").InnerText
        If kullanici_id <> "-" Then
            dizi = adi_soyadi.Split("|"c)
            kullanici_id_dizi = kullanici_id.Split("|"c)
            bransi_dizi = bransi.Split("|"c)
            If kullanici_id_dizi.Length > 0 Then
                For i = 0 To kullanici_id_dizi.Length - 1
                    ' Column 0 receives the id and stays hidden; Button1 and Button3 read ids from
                    ' it.
                    DataGridView1.Rows.Add(kullanici_id_dizi(i), dizi(i), bransi_dizi(i))
                Next
            End If
        End If
        ' The teacher label is cleared because the class grid is about to be reloaded with nothing
        ' checked.
        Label5.Text = ""
        sinif_getir()
        ExcelBekle.Visible = False
        Return 1
    End Function
    ''' <summary>
    ''' Removes rows whose class name repeats an earlier row, keeping the first. Walking from the
    ''' bottom keeps the indices of rows not yet visited valid after RemoveAt. Example: names A, B,
    ''' A: at i = 2, A matches row 0, so row 2 is removed; at i = 1, B has no earlier match.
    ''' </summary>
    Public Function sinif_temizle()
        'Ayni adla tekrar eden siniflari sil
        If DataGridView3.Rows.Count > 1 Then
            Dim sinifadi As String
            For i = (DataGridView3.Rows.Count - 1) To 1 Step -1
                sinifadi = DataGridView3.Rows(i).Cells(1).Value
                Dim bul As Boolean = False
                For j = 0 To i - 1
                    If sinifadi = DataGridView3.Rows(j).Cells(1).Value Then
                        bul = True
                        Exit For
                    End If
                Next
                If bul Then
                    DataGridView3.Rows.RemoveAt(i)
                End If
            Next
        End If
        Return 1
    End Function
    ''' <summary>
    ''' Reloads DataGridView3 with the service's classes for the year in ComboBox1, all unchecked,
    ''' deduplicated and sorted by name.
    ''' </summary>
    Public Function sinif_getir()
        Dim eleman As Integer
        Dim dizi(10000) As String
        DataGridView3.Rows.Clear()
        WebBrowser1.Document.GetElementById("siniflar").InnerText = ""
        ' bak_eoy is a shared page element carrying the year; each request that needs a year sets
        ' it right before its click.
        WebBrowser1.Document.GetElementById("bak_eoy").InnerText = ComboBox1.Text
        WebBrowser1.Document.All.Item("tikla3").InvokeMember("click")
        Dim deger As String = ""
        Dim Bekleme_Sonu As Date = Now.AddMinutes(1)
        Do
            deger = WebBrowser1.Document.GetElementById("siniflar").InnerText
            Application.DoEvents()
        Loop While Len(deger) <= 0 And Now <= Bekleme_Sonu
        ' A page that gives no answer within a minute counts as a failed request.
        If Len(deger) = 0 Then deger = "HATA"
        If deger = "HATA" Then
            MsgBox("          Sinif Bilgileriniz Alinmaya Calisirken Bir Hata Olustu. Lutfen Daha Sonra Tekrar Deneyiniz. Sorun Devam Ederse Musteri Hizmetlerimizi Arayiniz.", , "OGRETMENLER ALINAMADI")
            ExcelBekle.Visible = False
            Me.Dispose()
            Return 1
        End If
        ' "----" means the service has no classes for the institution, so nothing can be assigned
        ' and the form closes.
        If deger = "----" Then
            MsgBox("          Henuz Online Sisteme Kayitli Hicbir Sinifiniz (Ogrenciniz) Bulunmamaktadir. Lutfen Oncelikle Ana Sayfadaki Ogrenci Senkronizasyon Bolumune Girip, Ogrencilerinizi Online Sisteme Yukleyin.", , "KAYITLI SINIF YOK")
            ExcelBekle.Visible = False
            Me.Dispose()
            Return 1
        End If
        ' After the polling loop deger is never empty, so this check always passes.
        If Len(deger) > 0 Then
            dizi = deger.Split("|"c)
            If dizi.Length > 0 Then
                For eleman = 0 To dizi.Length - 1
                    DataGridView3.Rows.Add(False, dizi(eleman))
                Next
            End If
        End If
        ' Deduplication runs before sorting; sinif_sec relies on each name appearing once, since
        ' it stops at the first match.
        sinif_temizle()
        DataGridView3.Sort(DataGridView3.Columns(1), System.ComponentModel.ListSortDirection.Ascending)
        Return 1
    End Function
    ''' <summary>
    ''' Checks in DataGridView3 the classes already assigned on the service to secili_ogretmen_kod
    ''' for the ComboBox1 year. All checks and colors are cleared first, so the grid shows only that
    ''' teacher's assignments.
    ''' </summary>
    Public Function ogretmen_sinif_getir()
        Dim eleman As Integer
        Dim dizi(2000) As String
        Dim tmp As String
        If DataGridView3.Rows.Count > 0 Then
            For i = 0 To DataGridView3.Rows.Count - 1
                DataGridView3.Rows(i).Cells(0).Value = False
                DataGridView3.Rows(i).Cells(0).Style.BackColor = Color.Empty
                DataGridView3.Rows(i).Cells(1).Style.BackColor = Color.Empty
            Next
        End If
        WebBrowser1.Document.GetElementById("sinif_adlari").InnerText = ""
        WebBrowser1.Document.GetElementById("ogrt_getir_cevap").InnerText = ""
        WebBrowser1.Document.GetElementById("ogretmen_id").InnerText = secili_ogretmen_kod
        WebBrowser1.Document.GetElementById("bak_eoy").InnerText = ComboBox1.Text
        WebBrowser1.Document.All.Item("tikla4").InvokeMember("click")
        tmp = ""
        Do
            ' ogrt_getir_cevap only signals completion or "HATA"; the class names come from
            ' sinif_adlari, read after the wait.
            tmp = WebBrowser1.Document.GetElementById("ogrt_getir_cevap").InnerText
            Application.DoEvents()
        Loop While Len(tmp) <= 0
        If tmp = "HATA" Then
            MsgBox("          Ogretmeninize Ait Sinif Atama Bilgileri Alinmaya Calisirken Bir Hata Olustu. Lutfen Daha Sonra Tekrar Deneyiniz. Sorun Devam Ederse Musteri Hizmetlerimizi Arayiniz.", , "OGRETMENLER ALINAMADI")
            ExcelBekle.Visible = False
            Me.Dispose()
            Return 1
        End If
        tmp = WebBrowser1.Document.GetElementById("sinif_adlari").InnerText
        If Len(tmp) > 0 Then
            dizi = tmp.Split("|"c)
            If dizi.Length > 0 Then
                For eleman = 0 To dizi.Length - 1
                    ' Names the service returns that are not in DataGridView3 are ignored by
                    ' sinif_sec.
                    sinif_sec(dizi(eleman))
                Next
            End If
        End If
        ' Hides the wait notice that Button1 showed.
        ExcelBekle.Visible = False
        Return 1
    End Function
    ''' <summary>
    ''' Checks and colors the first row whose name equals adi exactly, with no trimming.
    ''' </summary>
    Public Function sinif_sec(ByVal adi As String)
        For i = 0 To DataGridView3.Rows.Count - 1
            If DataGridView3.Rows(i).Cells(1).Value = adi Then
                DataGridView3.Rows(i).Cells(0).Value = True
                DataGridView3.Rows(i).Cells(0).Style.BackColor = SecAnaRenk
                DataGridView3.Rows(i).Cells(1).Style.BackColor = SecAltRenk
                Exit For
            End If
        Next
        Return 1
    End Function
    ''' <summary>
    ''' Tells whether DataGridView2 already has a row with this name; row text is trimmed before
    ''' comparing, while the argument is compared as given.
    ''' </summary>
    Public Function sinif_varmi(ByVal isim As String)
        Dim bulundu As Boolean = False
        If DataGridView2.Rows.Count > 0 Then
            For i = 0 To DataGridView2.Rows.Count - 1
                If Trim(DataGridView2.Rows(i).Cells(0).Value) = isim Then
                    bulundu = True
                    Exit For
                End If
            Next
        End If
        Return bulundu
    End Function
    ''' <summary>
    ''' Applies the mapping saved on the service for the ComboBox2 year to the combo cells of
    ''' DataGridView2. Rows not named in the reply keep their current combo value, so after a year
    ''' change they may still show the previous year's choice.
    ''' </summary>
    Public Function eslesme_getir()
        Dim eleman As String
        Dim eleman2 As String
        Dim dizi(10000) As String
        Dim dizi2(10000) As String
        Dim eslesen_eokullar As String
        Dim secim As String
        'Burda online sistemde esleme bilgilerini al.
        WebBrowser1.Document.GetElementById("es_kasifler").InnerText = ""
        WebBrowser1.Document.GetElementById("es_eokullar").InnerText = ""
        WebBrowser1.Document.GetElementById("bak_eoy").InnerText = ComboBox2.Text
        WebBrowser1.Document.All.Item("tikla8").InvokeMember("click")
        Dim deger As String = ""
        Dim Bekleme_Sonu As Date = Now.AddMinutes(1)
        Do
            deger = WebBrowser1.Document.GetElementById("es_kasifler").InnerText
            Application.DoEvents()
        Loop While Len(deger) <= 0 And Now <= Bekleme_Sonu
        ' A page that gives no answer within a minute counts as a failed request.
        If Len(deger) = 0 Then deger = "HATA"
        If deger = "HATA" Then
            MsgBox("          Sinif Eslestirme Bilgileriniz Alinmaya Calisirken Bir Hata Olustu. Lutfen Daha Sonra Tekrar Deneyiniz. Sorun Devam Ederse Musteri Hizmetlerimizi Arayiniz.", , "ESLESMELER ALINAMADI")
            ExcelBekle.Visible = False
            Me.Dispose()
            Return 1
        End If
        ' "----" means no mapping is saved for that year: every row gets cmb.Items(0), which is
        ' the first Excel class name, or "-" when neither Excel file was found.
        If deger = "----" Then
            For i = 0 To DataGridView2.Rows.Count - 1
                DataGridView2.Rows(i).Cells(1).Value = cmb.Items(0)
            Next
            Return 1
        End If
        eslesen_eokullar = WebBrowser1.Document.GetElementById("es_eokullar").InnerText
        ' es_kasifler and es_eokullar are parallel: position i pairs a name from the Excel list
        ' (dizi) with a DataGridView2 row name (dizi2), so both lists must have the same length.
        dizi = deger.Split("|"c)
        dizi2 = eslesen_eokullar.Split("|"c)
        'Eslesmeleri datagridview'e yaz
        If dizi.Length > 0 Then
            If DataGridView2.Rows.Count > 0 Then
                If DataGridView4.Rows.Count > 0 Then
                    For i = 0 To dizi.Length - 1
                        eleman = Trim(dizi(i))
                        eleman2 = Trim(dizi2(i))
                        For j = 0 To DataGridView2.Rows.Count - 1
                            If Trim(DataGridView2.Rows(j).Cells(0).Value) = eleman2 Then
                                ' secim is the position of the Excel name in DataGridView4, which
                                ' mirrors cmb's item order; it stays 0 when the name is not found,
                                ' so that row gets the first item. If the name appears more than
                                ' once, the last match wins.
                                secim = 0
                                For k = 0 To DataGridView4.Rows.Count - 1
                                    If Trim(DataGridView4.Rows(k).Cells(0).Value) = Trim(dizi(i)) Then
                                        secim = DataGridView4.Rows(k).Cells(1).Value
                                    End If
                                Next
                                ' The value is taken from cmb.Items itself, so the combo cell
                                ' always holds one of its own items. Example: DataGridView4 holds
                                ' (X, 0), (Y, 1); a reply pairing Y with row P sets P's combo to
                                ' cmb.Items(1), which is Y.
                                DataGridView2.Rows(j).Cells(1).Value = cmb.Items.Item(secim)
                            End If
                        Next
                    Next
                End If
            End If
        End If
        Return 1
    End Function
    ''' <summary>
    ''' Reads the stored credentials, then builds the mapping grid: column 0 lists each distinct
    ''' class name from the local Ogrenciler table, and the combo column offers the class names read
    ''' from the Excel files. Network requests wait for Shown, which runs after this.
    ''' </summary>
    Private Sub Form48_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Yoklama_bilgiTableAdapter.Fill(SmsdataDataSet.yoklama_bilgi)
        ' Cells 0, 2 and 3 of the first row are kurum_id, kullanici_adi and sifresi, by the column
        ' order the designer gives Yoklama_bilgiDataGridView.
        kurumid = Yoklama_bilgiDataGridView.Rows(0).Cells(0).Value
        kullaniciadi = Yoklama_bilgiDataGridView.Rows(0).Cells(2).Value
        sifre = Yoklama_bilgiDataGridView.Rows(0).Cells(3).Value
        ' "-" as the institution id means no credentials were entered; Load stops here without
        ' building DataGridView2.
        If kurumid = "-" Then
            MsgBox("          Henuz Online Sistem Kullanici Bilgilerinizi Programa Tanitmamissiniz. Lutfen, Ana Sayfadaki Kullanici Servis Bilgileri Bolumunden Bilgilerinizi Programa Giriniz.", , "Bilgi Girilmemis")
            ExcelBekle.Visible = False
            Exit Sub
        End If
        OgrencilerTableAdapter.Fill(SmsdataDataSet.Ogrenciler)
        ExcelBekle.Visible = True
        ' Refresh paints the notice now, because the Excel work below keeps the UI thread busy
        ' until Load ends.
        ExcelBekle.Refresh()
        secili_ogretmen_kod = ""
        DataGridView1.Columns(0).Visible = False
        DataGridView2.Rows.Clear()
        ' The designer's columns are replaced: a read-only text column for the names and, after
        ' the Excel read, cmb.
        DataGridView2.Columns.Clear()
        Dim cevap As Boolean
        Dim cevap2 As Boolean
        Dim kolon As New DataGridViewTextBoxColumn
        kolon.HeaderText = "E-OKULDAN GELEN SINIF ADLARINIZ"
        kolon.Name = "kolon"
        kolon.Width = 400
        kolon.ReadOnly = True
        DataGridView2.Columns.Add(kolon)
        'GUNCEL DOSYAYI BUL VE ICINDEKILERI EXCEL'DE GEZ.
        cevap = My.Computer.FileSystem.FileExists(My.Computer.FileSystem.CurrentDirectory & "\Guncel\guncel_ort.xlsx")
        cevap2 = My.Computer.FileSystem.FileExists(My.Computer.FileSystem.CurrentDirectory & "\Guncel\guncel_ilk.xlsx")
        cmb.HeaderText = "NORDAZO VERITABANINDA KAYITLI SINIF ADLARINIZ"
        cmb.Name = "cmb"
        cmb.MaxDropDownItems = 12
        cmb.Width = 300
        cmb.Items.Clear()
        DataGridView4.Rows.Clear()
        ' With neither file, Label7 is shown and "-" becomes the only combo choice; Shown then
        ' skips eslesme_getir because Label7 is visible.
        If cevap = False And cevap2 = False Then
            Label7.Visible = True
            cmb.Items.Add("-")
        Else
            Label7.Visible = False
        End If
        Dim ws As Object
        ' Late-bound COM automation starts a hidden Excel instance; Quit is called after the last
        ' file, directly when neither file exists, or on an error.
        ws = CreateObject("Excel.Application")
        Try
        ws.Visible = False
        Dim satir As Integer
        Dim tmp As String
        Dim i As Integer
        ' satir counts across both files, so each name's index in DataGridView4 equals its
        ' position in cmb.Items. Example: three names in guncel_ort.xlsx get 0, 1, 2, and the
        ' first name from guncel_ilk.xlsx gets 3.
        satir = 0
        If cevap = True Then
            ws.Workbooks.Open(My.Computer.FileSystem.CurrentDirectory & "\Guncel\guncel_ort.xlsx")
            ' Names are read from column 3 starting at row 6, down to the first empty cell; a
            ' blank cell in the middle ends the list.
            i = 6
            tmp = Trim(ws.Cells(i, 3).Value)
            Do While Len(tmp) > 0
                cmb.Items.Add(tmp)
                DataGridView4.Rows.Add(tmp, satir)
                i = i + 1
                satir = satir + 1
                tmp = Trim(ws.Cells(i, 3).Value)
            Loop
            ws.Workbooks.Close()
            If cevap2 = False Then ws.Quit()
        End If
        If cevap2 = True Then
            ws.Workbooks.Open(My.Computer.FileSystem.CurrentDirectory & "\Guncel\guncel_ilk.xlsx")
            i = 6
            tmp = Trim(ws.Cells(i, 3).Value)
            Do While Len(tmp) > 0
                cmb.Items.Add(tmp)
                DataGridView4.Rows.Add(tmp, satir)
                i = i + 1
                satir = satir + 1
                tmp = Trim(ws.Cells(i, 3).Value)
            Loop
            ws.Workbooks.Close()
            ws.Quit()
        End If
        If cevap = False And cevap2 = False Then
            ws.Quit()
        End If
        Catch
            ws.Workbooks.Close()
            ws.Quit()
            Throw
        End Try
        DataGridView2.Columns.Add(cmb)
        ' Each Ogrenciler row carries a class name, so sinif_varmi keeps one row per name; names
        ' are trimmed before the check and when added.
        If OgrencilerDataGridView.Rows.Count > 0 Then
            For i = 0 To OgrencilerDataGridView.Rows.Count - 1
                If sinif_varmi(Trim(OgrencilerDataGridView.Rows(i).Cells(0).Value)) = False Then
                    DataGridView2.Rows.Add(Trim(OgrencilerDataGridView.Rows(i).Cells(0).Value))
                End If
            Next
        End If
        ExcelBekle.Visible = False
    End Sub
    ''' <summary>
    ''' Runs the start-up requests in the order they depend on: eoy_getir loads the page and years,
    ''' Ogretmen_Getir fills teachers and classes, and eslesme_getir runs only when at least one
    ''' Excel file supplied combo names. islemyap is turned on only after them.
    ''' </summary>
    Private Sub Form48_Shown(sender As Object, e As System.EventArgs) Handles Me.Shown
        If My.Computer.Network.IsAvailable Then
            islemyap = False
            eoy_getir()
            If IsDisposed OrElse Not Visible Then Exit Sub
            Ogretmen_Getir()
            If Not Visible Then Exit Sub
            If Label7.Visible = False Then
                eslesme_getir()
            End If
            islemyap = True
        Else
            MsgBox("          Internet Baglantiniz Olmadigindan Ogretmen Bilgileri Alinamiyor.", , "UYARI")
            ExcelBekle.Visible = False
            Me.Dispose()
        End If
    End Sub
    ''' <summary>
    ''' DataGridView3 is read-only, so its check column is toggled here on any cell click and the
    ''' row colors follow the check state.
    ''' </summary>
    Private Sub DataGridView3_CellClick(sender As Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView3.CellClick
        If DataGridView3.Rows.Count = 0 OrElse e.RowIndex < 0 Then Exit Sub
        If DataGridView3.CurrentRow.Cells(0).Value = False Then
            DataGridView3.CurrentRow.Cells(0).Value = True
            DataGridView3.CurrentRow.Cells(0).Style.BackColor = SecAnaRenk
            DataGridView3.CurrentRow.Cells(1).Style.BackColor = SecAltRenk
        Else
            DataGridView3.CurrentRow.Cells(0).Value = False
            DataGridView3.CurrentRow.Cells(0).Style.BackColor = Color.Empty
            DataGridView3.CurrentRow.Cells(1).Style.BackColor = Color.Empty
        End If
        ' Selection is dropped so the selection colors don't hide the check colors;
        ' SelectionChanged below does the same for any other selection change.
        DataGridView3.CurrentCell.Selected = False
    End Sub
    Private Sub DataGridView3_SelectionChanged(sender As Object, e As System.EventArgs) Handles DataGridView3.SelectionChanged
        DataGridView3.ClearSelection()
    End Sub
    Private Sub Button5_Click(sender As System.Object, e As System.EventArgs) Handles Button5.Click
        If DataGridView3.Rows.Count > 0 Then
            For i = 0 To DataGridView3.Rows.Count - 1
                DataGridView3.Rows(i).Cells(0).Value = True
                DataGridView3.Rows(i).Cells(0).Style.BackColor = SecAnaRenk
                DataGridView3.Rows(i).Cells(1).Style.BackColor = SecAltRenk
            Next
        End If
    End Sub
    Private Sub Button4_Click(sender As System.Object, e As System.EventArgs) Handles Button4.Click
        If DataGridView3.Rows.Count > 0 Then
            For i = 0 To DataGridView3.Rows.Count - 1
                DataGridView3.Rows(i).Cells(0).Value = False
                DataGridView3.Rows(i).Cells(0).Style.BackColor = Color.Empty
                DataGridView3.Rows(i).Cells(1).Style.BackColor = Color.Empty
            Next
        End If
    End Sub
    ''' <summary>
    ''' A new year reloads the class list with nothing checked, so the chosen teacher is forgotten
    ''' and must be picked again with Button1 before Button2 will save.
    ''' </summary>
    Private Sub ComboBox1_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles ComboBox1.SelectedIndexChanged
        If islemyap = True Then
            Label5.Text = ""
            secili_ogretmen_kod = ""
            sinif_getir()
        End If
    End Sub
    Private Sub ComboBox2_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles ComboBox2.SelectedIndexChanged
        ' Muted during start-up; afterwards each year change re-applies that year's saved mapping
        ' over the current combo values.
        If islemyap = True Then
            'Eslesmeleri getir.
            eslesme_getir()
        End If
    End Sub
    Private Sub Button1_Click(sender As System.Object, e As System.EventArgs) Handles Button1.Click
        If DataGridView1.Rows.Count = 0 Then Exit Sub
        Dim indeks As Integer
        ' CurrentRow is Nothing when no row is current, which throws here and shows the
        ' pick-a-teacher message.
        Try
            indeks = DataGridView1.CurrentRow.Index
        Catch ex As Exception
            MsgBox("          Lutfen Once Listeden Bir Ogretmen Seciniz.", , "UYARI")
            Exit Sub
        End Try
        ExcelBekle.Visible = True
        ExcelBekle.Refresh()
        Label5.Text = DataGridView1.Rows(indeks).Cells(1).Value

        ' Hidden column 0 holds the service id of the teacher.
        secili_ogretmen_kod = DataGridView1.Rows(indeks).Cells(0).Value
        ogretmen_sinif_getir()
    End Sub
    ''' <summary>
    ''' Saves the checked classes for the chosen teacher, or, when none is checked, sends a separate
    ''' tikla6 request carrying only the teacher id.
    ''' </summary>
    Private Sub Button2_Click(sender As System.Object, e As System.EventArgs) Handles Button2.Click
        If secili_ogretmen_kod = "" Then
            MsgBox("          Lutfen Once Bir Ogretmen Secip (SECILI OGRETMENIN SINIFLARINI BUL) Butonuna Basiniz.", , "UYARI")
            Exit Sub
        End If
        If DataGridView3.Rows.Count = 0 Then
            Exit Sub
        End If
        Dim eleman As Integer
        Dim tmp, kayit_kodu, sinif_adlari As String
        Dim dizi(6) As String
        dizi(0) = Now.Year
        dizi(1) = Now.Month
        dizi(2) = Now.Day
        dizi(3) = Now.Hour
        dizi(4) = Now.Minute
        dizi(5) = Now.Second
        dizi(6) = Now.Millisecond
        ' The time parts are Strings, so + joins them as text with no padding: minute 5 and second
        ' 7 contribute "57". The resulting code goes with each save request.
        kayit_kodu = dizi(0) + dizi(1) + dizi(2) + dizi(3) + dizi(4) + dizi(5) + dizi(6)
        sinif_adlari = ""
        ' Checked class names are joined with "|" in grid order, which is the sorted order from
        ' sinif_getir.
        For eleman = 0 To DataGridView3.Rows.Count - 1
            If DataGridView3.Rows(eleman).Cells(0).Value = True Then
                If sinif_adlari = "" Then
                    sinif_adlari = DataGridView3.Rows(eleman).Cells(1).Value
                Else
                    sinif_adlari = sinif_adlari & "|" & DataGridView3.Rows(eleman).Cells(1).Value
                End If
            End If
        Next
        If sinif_adlari <> "" Then
            WebBrowser1.Document.GetElementById("kay_ogretmen_id").InnerText = secili_ogretmen_kod
            WebBrowser1.Document.GetElementById("kay_sinif_adlari").InnerText = sinif_adlari
            WebBrowser1.Document.GetElementById("kayit_kodu").InnerText = kayit_kodu
            WebBrowser1.Document.GetElementById("kayit_cevap").InnerText = ""
            WebBrowser1.Document.All.Item("tikla5").InvokeMember("click")
            tmp = ""
            Dim Bekleme_Sonu As Date = Now.AddMinutes(1)
            Do
                tmp = WebBrowser1.Document.GetElementById("kayit_cevap").InnerText
                Application.DoEvents()
            Loop While Len(tmp) <= 0 And Now <= Bekleme_Sonu
            ' A page that gives no answer within a minute counts as a failed request.
            If Len(tmp) = 0 Then tmp = "HATA"
            If tmp = "HATA" Then
                ExcelBekle.Visible = False
                MsgBox("          Online Sisteme Kayit Esnasinda Sistemden Kaynakli Bir Sorun Olustu. Bu Sorun Gecici Olabilir. Lutfen Daha Sonra Tekrar Deneyiniz. Eger Sorun Devam Edecek Olursa Lutfen Musteri Hizmetlerimizi Arayiniz.", , "HATA")
                Exit Sub
            End If
            ExcelBekle.Visible = False
            MsgBox("          Sinif Atama Isleminiz Basariyla Gerceklestirildi.", , "SONUC")
        Else
            WebBrowser1.Document.GetElementById("sil_ogretmen_id").InnerText = secili_ogretmen_kod
            WebBrowser1.Document.GetElementById("sil_cevap").InnerText = ""
            WebBrowser1.Document.All.Item("tikla6").InvokeMember("click")
            tmp = ""
            Dim Bekleme_Sonu As Date = Now.AddMinutes(1)
            Do
                tmp = WebBrowser1.Document.GetElementById("sil_cevap").InnerText
                Application.DoEvents()
            Loop While Len(tmp) <= 0 And Now <= Bekleme_Sonu
            ' A page that gives no answer within a minute counts as a failed request.
            If Len(tmp) = 0 Then tmp = "HATA"
            If tmp = "HATA" Then
                ExcelBekle.Visible = False
                MsgBox("          Online Sisteme Kayit Esnasinda Sistemden Kaynakli Bir Sorun Olustu. Bu Sorun Gecici Olabilir. Lutfen Daha Sonra Tekrar Deneyiniz. Eger Sorun Devam Edecek Olursa Lutfen Musteri Hizmetlerimizi Arayiniz.", , "HATA")
                Exit Sub
            End If
            ExcelBekle.Visible = False
            MsgBox("          Sinif Atama Isleminiz Basariyla Gerceklestirildi.", , "SONUC")
        End If
    End Sub
    ''' <summary>
    ''' Sends every class in DataGridView3, checked or not, together with every teacher id, as one
    ''' tikla7 request; both lists are "|"-joined in grid order.
    ''' </summary>
    Private Sub Button3_Click(sender As System.Object, e As System.EventArgs) Handles Button3.Click
        Dim eleman As Integer
        Dim tmp, sinif_adlari, totalid, kayit_kodu As String
        Dim dizi(6) As String
        If DataGridView1.Rows.Count = 0 Then
            MsgBox("Programiniza Kayitli Hicbir Ogretmen Yoktur", , "UYARI")
            Exit Sub
        End If
        If DataGridView3.Rows.Count = 0 Then
            MsgBox("Programiniza Kayitli Hicbir Ogrenci (Sinif) Yoktur", , "UYARI")
            Exit Sub
        End If
        If MsgBox("Bu Islem, Siniflari Tum Ogretmenlere Otomatik Olarak Atayacaktir. Devam Edip Isleminizi Tamamamak Istediginizden Emin Misiniz?", vbYesNo, "Onay") = vbNo Then
            Exit Sub
        End If
        ExcelBekle.Visible = True
        ExcelBekle.Refresh()
        dizi(0) = Now.Year
        dizi(1) = Now.Month
        dizi(2) = Now.Day
        dizi(3) = Now.Hour
        dizi(4) = Now.Minute
        dizi(5) = Now.Second
        dizi(6) = Now.Millisecond
        kayit_kodu = dizi(0) + dizi(1) + dizi(2) + dizi(3) + dizi(4) + dizi(5) + dizi(6)
        sinif_adlari = ""
        For eleman = 0 To DataGridView3.Rows.Count - 1
            If sinif_adlari = "" Then
                sinif_adlari = DataGridView3.Rows(eleman).Cells(1).Value
            Else
                sinif_adlari = sinif_adlari & "|" & DataGridView3.Rows(eleman).Cells(1).Value
            End If
        Next
        totalid = ""
        For eleman = 0 To DataGridView1.Rows.Count - 1
            If totalid = "" Then
                totalid = DataGridView1.Rows(eleman).Cells(0).Value
            Else
                totalid = totalid & "|" & DataGridView1.Rows(eleman).Cells(0).Value
            End If
        Next
        WebBrowser1.Document.GetElementById("oto_sinif_adlari").InnerText = sinif_adlari
        WebBrowser1.Document.GetElementById("oto_ogretmen_id").InnerText = totalid
        WebBrowser1.Document.GetElementById("oto_kayit_kodu").InnerText = kayit_kodu
        WebBrowser1.Document.GetElementById("oto_kayit_cevap").InnerText = ""
        tmp = ""
        WebBrowser1.Document.All.Item("tikla7").InvokeMember("click")
        Dim Bekleme_Sonu As Date = Now.AddMinutes(1)
        Do
            tmp = WebBrowser1.Document.GetElementById("oto_kayit_cevap").InnerText
            Application.DoEvents()
        Loop While Len(tmp) <= 0 And Now <= Bekleme_Sonu
        ' A page that gives no answer within a minute counts as a failed request.
        If Len(tmp) = 0 Then tmp = "HATA"
        If tmp = "HATA" Then
            ExcelBekle.Visible = False
            MsgBox("          Online Sisteme Kayit Esnasinda Sistemden Kaynakli Bir Sorun Olustu. Bu Sorun Gecici Olabilir. Lutfen Daha Sonra Tekrar Deneyiniz. Eger Sorun Devam Edecek Olursa Lutfen Musteri Hizmetlerimizi Arayiniz.", , "HATA")
            Exit Sub
        End If
        ExcelBekle.Visible = False
        MsgBox("          Sinif Atama Isleminiz Basariyla Gerceklestirildi.", , "SONUC")
    End Sub
    ''' <summary>
    ''' Saves the whole mapping for the ComboBox2 year as two parallel "|"-joined lists, one entry
    ''' per DataGridView2 row.
    ''' </summary>
    Private Sub Button6_Click(sender As System.Object, e As System.EventArgs) Handles Button6.Click
        If DataGridView2.Rows.Count = 0 Then Exit Sub
        ExcelBekle.Visible = True
        ExcelBekle.Refresh()
        Dim eleman As Integer
        Dim tmp, tmp2, kasifler, ekler, kayit_kodu As String
        Dim dizi(6) As String
        kasifler = ""
        ekler = ""
        dizi(0) = Now.Year
        dizi(1) = Now.Month
        dizi(2) = Now.Day
        dizi(3) = Now.Hour
        dizi(4) = Now.Minute
        dizi(5) = Now.Second
        dizi(6) = Now.Millisecond
        kayit_kodu = dizi(0) + dizi(1) + dizi(2) + dizi(3) + dizi(4) + dizi(5) + dizi(6)
        ' kasifler collects column 0 names and ekler the combo values; they go to gidecek_eokullar
        ' and gidecek_kasifler respectively, the same pairing eslesme_getir reads back from
        ' es_eokullar and es_kasifler.
        For eleman = 0 To DataGridView2.Rows.Count - 1
            tmp = DataGridView2.Rows(eleman).Cells(0).Value
            tmp2 = DataGridView2.Rows(eleman).Cells(1).Value
            If eleman = 0 Then
                kasifler = tmp
            Else
                kasifler = kasifler + "|" + tmp
            End If
            If eleman = 0 Then
                ekler = tmp2
            Else
                ekler = ekler + "|" + tmp2
            End If
        Next
        If Replace(ekler, "|", "") <> "" Then
            WebBrowser1.Document.GetElementById("gidecek_kasifler").InnerText = ekler
            WebBrowser1.Document.GetElementById("gidecek_eokullar").InnerText = kasifler
            WebBrowser1.Document.GetElementById("esleme_kayit_kodu").InnerText = kayit_kodu
            WebBrowser1.Document.GetElementById("esleme_kayit_cevap").InnerText = ""
            WebBrowser1.Document.GetElementById("bak_eoy").InnerText = ComboBox2.Text
            WebBrowser1.Document.All.Item("tikla9").InvokeMember("click")
            tmp2 = ""
            ' Any non-empty reply ends the wait.
            Do
                tmp2 = WebBrowser1.Document.GetElementById("esleme_kayit_cevap").InnerText
                Application.DoEvents()
            Loop While Len(tmp2) <= 0
            If tmp2 = "HATA" Then
                ExcelBekle.Visible = False
                MsgBox("          Online Sisteme Kayit Esnasinda Sistemden Kaynakli Bir Sorun Olustu. Bu Sorun Gecici Olabilir. Lutfen Daha Sonra Tekrar Deneyiniz. Eger Sorun Devam Edecek Olursa Lutfen Musteri Hizmetlerimizi Arayiniz.", , "HATA")
                Exit Sub
            End If
            ExcelBekle.Visible = False
            MsgBox("          Sinif Eslestirmeleriniz Online Sisteme Basariyla Kaydedildi.!", , "ISLEM BASARILI")
        End If
        ExcelBekle.Visible = False
    End Sub
End Class
