' Reads attendance totals from an Excel workbook into DataGridView1, lets the user tick students,
' and sends the ticked totals through a web page hosted in WebBrowser1. Form64_Load reads kurumid,
' kullaniciadi and sifre from the first row of the yoklama_bilgi table. Form64_Shown then calls
' eoy_getir, which loads Form1.web3, writes those values into page elements, clicks "tikla" and
' fills ComboBox1 from the answer. Button2 imports the workbook, and the tick handlers keep Label9
' equal to the number of ticked rows. Button5 packs the ticked rows into "|"-separated strings,
' writes them into the "eski_" elements of the same page, clicks "tikla8" and polls "eski_cevap",
' so it needs the page that eoy_getir loaded to still be in the browser.
Imports System.Management
Imports System.Net.Mail
Imports System.Data.OleDb
Imports System.Drawing.Drawing2D
Public Class Form64
    ''' <summary>
    ''' SecAnaRenk colours the tick cell of a ticked row and SecAltRenk colours its other five
    ''' cells; unticking sets all six back to Nothing.
    ''' </summary>
    Dim SecAnaRenk As Color = Color.FromArgb(28, 113, 170)
    Dim SecAltRenk As Color = Color.FromArgb(140, 198, 236)
    ''' <summary>
    ''' kurumid is set in Form64_Load, and the value "-" makes both Load and Shown close the form
    ''' before any web call.
    ''' </summary>
    Dim kurumid As String
    Dim kullaniciadi As String
    Dim sifre As String
    ''' <summary>
    ''' islemyap is False while eoy_getir runs from Form64_Shown and True afterwards; no other code
    ''' in this form reads it.
    ''' </summary>
    Dim islemyap As Boolean
    ''' <summary>
    ''' Marks the browser Tag as "Loading" and pumps messages until WebBrowser1_DocumentCompleted
    ''' sets it to "Loaded", then clears the Tag and returns 1. It must be called right after
    ''' Navigate so that the following lines reach the new document. The loop has no time limit, so
    ''' it returns only after a DocumentCompleted event arrives.
    ''' </summary>
    Function BEKLE()
        WebBrowser1.Tag = "Loading"
        Do
            Application.DoEvents()
        Loop While WebBrowser1.Tag IsNot "Loaded"
        WebBrowser1.Tag = ""
        Return 1
    End Function
    Private Sub WebBrowser1_DocumentCompleted(ByVal sender As System.Object, ByVal e As System.Windows.Forms.WebBrowserDocumentCompletedEventArgs) Handles WebBrowser1.DocumentCompleted
        ' Setting the Tag is what ends the waiting loop in BEKLE.
        WebBrowser1.Tag = "Loaded"
        Application.DoEvents()
    End Sub
    Private Sub Button7_Click(sender As System.Object, e As System.EventArgs) Handles Button7.Click
        MsgBox("          BELDAZA PROGRAMINI DUZENLI OLARAK KULLANMAYA BASLADIGINZ TARIHTEN ONCE " + _
               "ALINMIS YOKLAMALARINIZI BU BOLUM SAYESINDE ONLINE SISTEMDEKI VERITABANINIZA " + _
               "ISLEYEBILIRSINIZ. BOYLECE YILIN BELIRLI BIR ZAMANI BELDAZA PROGRAMINI " + _
               "KULLANMAYA BASLASANIZ BILE TUM YILIN YOKLAMALARINI ONLINE SISTEMDEN TAKIP EDIP " + _
               "VELILERINIZI BILGILENDIREBILIRSINIZ." + Chr(13) + Chr(13) + _
               "          'GECERLILIK TARIHI' DEDIGIMIZ TARIH, EXCEL DOSYANIZI E OKULDAN ALMIS OLDUGUNUZ " + _
               "TARIHI IFADE EDER. BELDAZA PROGRAMININ HERHANGI BIR BOLUMUNDE BIR DEVAMSIZLIK " + _
               "SORGULAMASI YAPTIGINIZ ZAMAN; 'GECERLILIK TARIHI' ONCESI ICIN EXCELDEN " + _
               "ALDIGINIZ YOKLAMA BILGILERI, 'GECERLILIK TARIHI' SONRASI ICIN ISE ONLINE " + _
               "SISTEME ISLEDIGINIZ YOKLAMA BILGILERI ALINIP BIRLESTIREREK SIZE TEK BIR SONUC OLARAK " + _
               "SUNULUR. BU SEBEPLE 'GECERLILIK TARIHI' ONEMLIDIR!", MsgBoxStyle.OkOnly, "BILGILENDIRME")
    End Sub
    ''' <summary>
    ''' Loads the page, fills in the login fields, clicks "tikla" and polls the "eoyler" element for
    ''' up to one minute for a "|"-separated list. For example, "A|B|C" gives three ComboBox1 items
    ''' with C selected. An answer of "HATA", or no answer at all, shows a message, disposes the
    ''' form and returns 0; otherwise the function returns 1.
    ''' </summary>
    Function eoy_getir()
        Dim eoyliste(200) As String
        Dim icerik As String
        ComboBox1.Items.Clear()
        WebBrowser1.Navigate(Form1.web3)
        BEKLE()
        ' "eoyler" is emptied before the click so that the polling loop below waits for a new
        ' answer and cannot pick up old text.
        WebBrowser1.Document.GetElementById("eoyler").InnerText = ""
        WebBrowser1.Document.GetElementById("sinir").InnerText = "0"
        WebBrowser1.Document.GetElementById("kurum_id").InnerText = kurumid
        WebBrowser1.Document.GetElementById("kullanici_adi").InnerText = kullaniciadi
        WebBrowser1.Document.GetElementById("sifresi").InnerText = sifre
        WebBrowser1.Document.All("tikla").InvokeMember("click")
        ' Application.DoEvents inside the loop lets the page's script run and write its answer
        ' while the loop waits.
        Dim Bekleme_Sonu As Date = Now.AddMinutes(1)
        Do
            icerik = WebBrowser1.Document.GetElementById("eoyler").InnerText
            Application.DoEvents()
        Loop While Len(icerik) <= 0 And Now <= Bekleme_Sonu
        ' A page that gives no answer within a minute counts as a failed request.
        If Len(icerik) = 0 Then icerik = "HATA"
        If icerik = "HATA" Then
            ExcelBekle.Visible = False
            MsgBox("          Online Sisteme Ait Egitim-Ogretim Yillari Alinmaya Calisirken " + _
                   "Hata Olustu. Lutfen Daha Sonra Tekrar Deneyiniz. Sorun Devam Ederse " + _
                   "Musteri Hizmetlerimizi Arayiniz.", MsgBoxStyle.OkOnly, "HATA")
            Dispose()
            Return 0
        End If
        ' Split always returns at least one element, so text without a "|" becomes a single item.
        eoyliste = icerik.Split("|")
        If eoyliste.Length > 0 Then
            For i As Integer = 0 To eoyliste.Length - 1
                ComboBox1.Items.Add(eoyliste(i))
            Next
            ' The last item of the list is chosen as the default school year.
            ComboBox1.SelectedIndex = ComboBox1.Items.Count - 1
        End If
        Return 1
    End Function
    ''' <summary>
    ''' Only stores the chosen path in TextBox1; Button2 reads the file from there.
    ''' </summary>
    Private Sub Button1_Click(sender As System.Object, e As System.EventArgs) Handles Button1.Click
        'sadece exceller
        OpenFD.InitialDirectory = Environment.GetFolderPath(Environment.SpecialFolder.Desktop)
        OpenFD.Title = "Excel Dosyanizi Seciniz"
        OpenFD.RestoreDirectory = True
        OpenFD.Filter = "Dosya Formati (*.xlsx;*.xls)|*.xlsx;*.xls"

        Dim cevap As DialogResult = OpenFD.ShowDialog
        If (cevap = Windows.Forms.DialogResult.OK) AndAlso (OpenFD.CheckFileExists And OpenFD.CheckPathExists) Then
            TextBox1.Text = OpenFD.FileName
        End If
    End Sub

    ''' <summary>
    ''' Imports student blocks through late-bound Excel automation, starting at row 2. The first row
    ''' of each block gives the number from column 1 and the name from column 3. The block ends at a
    ''' row one or two rows below it whose column 6 reads "Toplamlar:". That row supplies ozursuz,
    ''' ozurlu and toplam from columns 12, 14 and 15. The grid is cleared first and every new row
    ''' starts unticked, which matches Label9 being reset to "0".
    ''' </summary>
    Private Sub Button2_Click(sender As System.Object, e As System.EventArgs) Handles Button2.Click
        Dim devam As Boolean
        Dim ilksatir As Integer = 2
        Dim sinir As Integer
        Dim no As String
        Dim adisoyadi As String
        Dim sayfa As Object
        Dim range As Object
        Dim excel As Object
        Dim ozursuz As Decimal
        Dim ozurlu As Decimal
        Dim toplam As Decimal
        devam = True
        If Trim(TextBox1.Text) = "" Then
            MsgBox("Lutfen Bilgilerin Alinacagi Excel Dosyasini Seciniz. (Yukaridaki 'Gozat' Butonuna Basarak " + _
                   "Excel Dosyanizi Bulunuz)", vbOKOnly, "Excel Dosyasi Secilmemis")
            Exit Sub
        End If

        ExcelBekle.Visible = True
        ExcelBekle.Refresh()
        'exceli actiriyoruz
        excel = CreateObject("Excel.Application")
        Try
        excel.Visible = False
        'kitap aciyoruz
        sayfa = excel.Workbooks.Add()
        'aktif sayfayi aliyoruz
        range = sayfa.Worksheets(1)
        'secili dosyayi aciyoruz
        excel.Workbooks.Open(Trim(TextBox1.Text))
        DataGridView1.Rows.Clear()
        Label9.Text = "0"
        Do While devam
            ' excel.Cells refers to the active sheet. After Workbooks.Open that sheet belongs to
            ' the opened file, not to the blank book added above.
            no = Trim(excel.Cells(ilksatir, 1).Value)
            adisoyadi = Trim(excel.Cells(ilksatir, 3).Value)
            sinir = 0
            ' A totals row directly below means a two-row block, so the next student starts two
            ' rows further down.
            If Trim(excel.Cells(ilksatir + 1, 6).Value) = "Toplamlar:" Then
                ozursuz = excel.Cells(ilksatir + 1, 12).Value
                ozurlu = excel.Cells(ilksatir + 1, 14).Value
                toplam = excel.Cells(ilksatir + 1, 15).Value
                sinir = 2
            End If

            ' This check runs after the first one, so if both rows below read "Toplamlar:", the
            ' second row's values and the step of 3 win.
            If Trim(excel.Cells(ilksatir + 2, 6).Value) = "Toplamlar:" Then
                ozursuz = excel.Cells(ilksatir + 2, 12).Value
                ozurlu = excel.Cells(ilksatir + 2, 14).Value
                toplam = excel.Cells(ilksatir + 2, 15).Value
                sinir = 3
            End If

            ' Example: a student on row 2 with "Toplamlar:" on row 4 gives sinir = 3, so the next
            ' block starts on row 5.
            ilksatir = ilksatir + sinir
            ' The first block without a totals row one or two rows below ends the import, and that
            ' block's values are not added.
            If sinir = 0 Then
                devam = False
            Else
                DataGridView1.Rows.Add(False, no, adisoyadi, ozursuz, ozurlu, toplam)
            End If

        Loop
        Finally
            ' Closes the workbooks and quits Excel even when reading a cell throws.
            excel.Workbooks.Close()
            excel.Quit()
        End Try
        ExcelBekle.Visible = False
    End Sub

    ''' <summary>
    ''' Fills the dataset and takes cells 0, 2 and 3 of the first grid row as kurumid, kullaniciadi
    ''' and sifre, so the table needs at least one row.
    ''' </summary>
    Private Sub Form64_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        ExcelBekle.Visible = False
        Label9.Text = "0"
        Yoklama_bilgiTableAdapter.Fill(SmsdataDataSet.yoklama_bilgi)
        kurumid = Yoklama_bilgiDataGridView.Rows(0).Cells(0).Value
        kullaniciadi = Yoklama_bilgiDataGridView.Rows(0).Cells(2).Value
        sifre = Yoklama_bilgiDataGridView.Rows(0).Cells(3).Value

        ' "-" in the first column means no online account details have been entered yet.
        If kurumid = "-" Then
            MsgBox("          Henuz Online Sistem Kullanici Bilgilerinizi Programa Tanitmamissiniz. " + _
                  "Lutfen, Ana Sayfadaki Kullanici Servis Bilgileri Bolumunden " + _
                  "Bilgilerinizi Programa Giriniz.", _
                  vbOKOnly, "Bilgi Girilmemis")
            ExcelBekle.Visible = False
            ' Disposing here is not enough to stop Form64_Shown, which is why Shown checks the
            ' same "-" value again.
            Dispose()
        End If
    End Sub

    ''' <summary>
    ''' Shown runs after Load, so the year list is fetched only once the form is on screen.
    ''' My.Computer.Network.IsAvailable only reports whether any network connection exists.
    ''' </summary>
    Private Sub Form64_Shown(sender As Object, e As System.EventArgs) Handles Me.Shown
        If kurumid = "-" Then Dispose() : Exit Sub
        If My.Computer.Network.IsAvailable Then
            islemyap = False
            eoy_getir()
            islemyap = True
        Else
            MsgBox("          Internet Baglantiniz Olmadigindan Ogretmen Bilgileri Alinamiyor.", _
                   vbOKOnly, "UYARI")
            ExcelBekle.Visible = False
            Dispose()
        End If
    End Sub



    ''' <summary>
    ''' Ticks and colours every row and sets Label9 to the row count, which Button5 later reads as
    ''' the number of selected students.
    ''' </summary>
    Private Sub Button6_Click(sender As System.Object, e As System.EventArgs) Handles Button6.Click
        If DataGridView1.Rows.Count > 0 Then
            For s As Integer = 0 To DataGridView1.Rows.Count - 1
                DataGridView1.Rows(s).Cells(0).Value = True
                DataGridView1.Rows(s).Cells(0).Style.BackColor = SecAnaRenk
                DataGridView1.Rows(s).Cells(1).Style.BackColor = SecAltRenk
                DataGridView1.Rows(s).Cells(2).Style.BackColor = SecAltRenk
                DataGridView1.Rows(s).Cells(3).Style.BackColor = SecAltRenk
                DataGridView1.Rows(s).Cells(4).Style.BackColor = SecAltRenk
                DataGridView1.Rows(s).Cells(5).Style.BackColor = SecAltRenk
            Next
            Label9.Text = DataGridView1.Rows.Count
        End If
    End Sub

    ''' <summary>
    ''' Unticks every row, clears its colours and sets Label9 back to "0", the value Button5 treats
    ''' as "nothing selected".
    ''' </summary>
    Private Sub Button4_Click(sender As System.Object, e As System.EventArgs) Handles Button4.Click
        If DataGridView1.Rows.Count > 0 Then
            For s As Integer = 0 To DataGridView1.Rows.Count - 1
                DataGridView1.Rows(s).Cells(0).Value = False
                DataGridView1.Rows(s).Cells(0).Style.BackColor = Nothing
                DataGridView1.Rows(s).Cells(1).Style.BackColor = Nothing
                DataGridView1.Rows(s).Cells(2).Style.BackColor = Nothing
                DataGridView1.Rows(s).Cells(3).Style.BackColor = Nothing
                DataGridView1.Rows(s).Cells(4).Style.BackColor = Nothing
                DataGridView1.Rows(s).Cells(5).Style.BackColor = Nothing
            Next
            Label9.Text = "0"
        End If
    End Sub

    ''' <summary>
    ''' Toggles the ticked state of CurrentRow and moves Label9 up or down by one, so Label9 stays
    ''' equal to the number of ticked rows when all ticking goes through this handler, Button4 and
    ''' Button6. A header click has RowIndex -1 and is ignored.
    ''' </summary>
    Private Sub DataGridView1_CellContentClick(sender As System.Object, _
                                               e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView1.CellContentClick
        If e.RowIndex < 0 Then Exit Sub
        If DataGridView1.CurrentRow.Cells(0).Value = True Then
            DataGridView1.CurrentRow.Cells(0).Value = False
            DataGridView1.CurrentRow.Cells(0).Style.BackColor = Nothing
            DataGridView1.CurrentRow.Cells(1).Style.BackColor = Nothing
            DataGridView1.CurrentRow.Cells(2).Style.BackColor = Nothing
            DataGridView1.CurrentRow.Cells(3).Style.BackColor = Nothing
            DataGridView1.CurrentRow.Cells(4).Style.BackColor = Nothing
            DataGridView1.CurrentRow.Cells(5).Style.BackColor = Nothing

            Dim kacadet As Integer = CInt(Label9.Text)
            kacadet = kacadet - 1
            Label9.Text = kacadet
        Else
            DataGridView1.CurrentRow.Cells(0).Value = True
            DataGridView1.CurrentRow.Cells(0).Style.BackColor = SecAnaRenk
            DataGridView1.CurrentRow.Cells(1).Style.BackColor = SecAltRenk
            DataGridView1.CurrentRow.Cells(2).Style.BackColor = SecAltRenk
            DataGridView1.CurrentRow.Cells(3).Style.BackColor = SecAltRenk
            DataGridView1.CurrentRow.Cells(4).Style.BackColor = SecAltRenk
            DataGridView1.CurrentRow.Cells(5).Style.BackColor = SecAltRenk

            Dim kacadet As Integer = CInt(Label9.Text)
            kacadet = kacadet + 1
            Label9.Text = kacadet
        End If
    End Sub

    ''' <summary>
    ''' Removing the built-in selection highlight leaves the SecAnaRenk and SecAltRenk colours as
    ''' the only marking of ticked rows.
    ''' </summary>
    Private Sub DataGridView1_SelectionChanged(sender As System.Object, e As System.EventArgs) Handles DataGridView1.SelectionChanged
        DataGridView1.ClearSelection()
    End Sub

    ''' <summary>
    ''' Checks that rows exist and that Label9 is not "0", asks for confirmation, and builds the
    ''' payload from the ticked rows. It then fills the "eski_" elements, clicks "tikla8" and waits
    ''' up to one minute for "eski_cevap".
    ''' </summary>
    Private Sub Button5_Click(sender As System.Object, e As System.EventArgs) Handles Button5.Click
        If DataGridView1.Rows.Count = 0 Then
            MsgBox("          Henuz Excel Dosyasindan Hicbir Ogrenci Almamissiniz.", _
                  vbOKOnly, "UYARI")
        ElseIf Label9.Text = "0" Then
            MsgBox("          Yoklamasini Online Sisteme Aktarmak Amaciyla Hicbir Ogrenci Secmemissiniz.", _
                   vbOKOnly, "UYARI")
        Else
            If MsgBox("          Excel Dosyasindan Aldiginiz " + Label9.Text + _
                      " Adet Devamsizlik Bilgisi " + ComboBox1.Text + _
                      " Egitim-Ogretim Yili " + DateTimePicker1.Text + " Tarihi Itibariyle " + _
                      "Online Sisteme Islenecektir. Devam Edip Yoklama Bilgilerini Gondermek " + _
                      "Istediginizden Emin Misiniz?", vbYesNo, "Gonderim Onayi Alma") = vbNo Then Exit Sub

            Dim i As Integer
            Dim donus As String
            Dim ilk_gun As String
            Dim ilk_ay As String
            Dim ilk_yil As String
            Dim ogrnolar As String
            Dim ogrnolar_parantez As String
            Dim ozurlu, ozursuz, toplam As String
            Dim noyok As Boolean
            Dim toplamdevamsizlik As Decimal
            ExcelBekle.Visible = True
            ExcelBekle.Refresh()
            ' Day and month are padded to two digits, so 5 becomes "05". The year is used as it
            ' is.
            ilk_gun = DateTimePicker1.Value.Day
            ilk_ay = DateTimePicker1.Value.Month
            ilk_yil = DateTimePicker1.Value.Year

            If Len(ilk_gun) = 1 Then
                ilk_gun = "0" & ilk_gun
            End If

            If Len(ilk_ay) = 1 Then
                ilk_ay = "0" & ilk_ay
            End If

            ogrnolar = ""
            ozurlu = ""
            ozursuz = ""
            toplam = ""
            ogrnolar_parantez = ""
            noyok = False

            ' For ticked rows numbered 12 and 34, ogrnolar becomes "12|34" and ogrnolar_parantez
            ' becomes "'12','34'". ozursuz, ozurlu and toplam list each row's grid value
            ' multiplied by 100, in the same order.
            For i = 0 To DataGridView1.Rows.Count - 1
                If DataGridView1.Rows(i).Cells(0).Value = True Then
                    Dim no As String = Trim(DataGridView1.Rows(i).Cells(1).Value)
                    ' One ticked row with an empty number stops the loop, and the message below
                    ' then cancels the whole send.
                    If Len(no) = 0 Then
                        noyok = True
                        Exit For
                    Else
                        ' The first ticked row starts each list, so no string begins with a
                        ' separator.
                        If ogrnolar = "" Then
                            ogrnolar_parantez = "'" & no & "'"
                            ogrnolar = no
                            toplamdevamsizlik = DataGridView1.Rows(i).Cells(3).Value
                            toplamdevamsizlik = toplamdevamsizlik * 100
                            ozursuz = toplamdevamsizlik
                            toplamdevamsizlik = DataGridView1.Rows(i).Cells(4).Value
                            toplamdevamsizlik = toplamdevamsizlik * 100
                            ozurlu = toplamdevamsizlik
                            toplamdevamsizlik = DataGridView1.Rows(i).Cells(5).Value
                            toplamdevamsizlik = toplamdevamsizlik * 100
                            toplam = toplamdevamsizlik
                        Else
                            ogrnolar_parantez = ogrnolar_parantez & ",'" & no & "'"
                            ogrnolar = ogrnolar & "|" & no
                            toplamdevamsizlik = DataGridView1.Rows(i).Cells(3).Value
                            toplamdevamsizlik = toplamdevamsizlik * 100
                            ozursuz = ozursuz & "|" & toplamdevamsizlik
                            toplamdevamsizlik = DataGridView1.Rows(i).Cells(4).Value
                            toplamdevamsizlik = toplamdevamsizlik * 100
                            ozurlu = ozurlu & "|" & toplamdevamsizlik
                            toplamdevamsizlik = DataGridView1.Rows(i).Cells(5).Value
                            toplamdevamsizlik = toplamdevamsizlik * 100
                            toplam = toplam & "|" & toplamdevamsizlik
                        End If
                    End If
                End If
            Next

            If noyok = True Then
                MsgBox("          Secili Ogrenciler Arasinda Numarasi Olmayan Ogrenci(ler) Var. Sisteme " + _
                       "Ogrenci Numarasi Uzerinden Kayit Islemi Saglandigindan Numarasiz Ogrenci Icin " + _
                       "Islem Yapilamaz. Lutfen Excel Dosyanizda Ogrencinizin Numarasini Yazin ve " + _
                       "Islemlerinizi Tekrar Yapin.", vbOKOnly, "UYARI")
                ExcelBekle.Visible = False
                Exit Sub
            End If

            ' After the loop the quoted list is wrapped in parentheses, giving "('12','34')".
            If ogrnolar_parantez <> "" Then
                ogrnolar_parantez = "(" & ogrnolar_parantez & ")"
            End If

            ' These elements live on the page loaded by eoy_getir; the date fields carry the
            ' DateTimePicker1 date shown in the confirmation message.
            WebBrowser1.Document.GetElementById("eski_gun").InnerText = ilk_gun
            WebBrowser1.Document.GetElementById("eski_ay").InnerText = ilk_ay
            WebBrowser1.Document.GetElementById("eski_yil").InnerText = ilk_yil
            WebBrowser1.Document.GetElementById("eski_eoy").InnerText = ComboBox1.Text
            WebBrowser1.Document.GetElementById("eski_ogrnolar").InnerText = ogrnolar
            WebBrowser1.Document.GetElementById("eski_ogrnolar_parantez").InnerText = ogrnolar_parantez
            WebBrowser1.Document.GetElementById("eski_ozurlu").InnerText = ozurlu
            WebBrowser1.Document.GetElementById("eski_ozursuz").InnerText = ozursuz
            WebBrowser1.Document.GetElementById("eski_toplam").InnerText = toplam
            ' "eski_cevap" is emptied before the click so that only the new answer ends the
            ' polling loop.
            WebBrowser1.Document.GetElementById("eski_cevap").InnerText = ""
            donus = ""
            WebBrowser1.Document.All("tikla8").InvokeMember("click")

            Dim Bekleme_Sonu As Date = Now.AddMinutes(1)
            Do
                donus = WebBrowser1.Document.GetElementById("eski_cevap").InnerText
                Application.DoEvents()
            Loop While Len(donus) <= 0 And Now <= Bekleme_Sonu
            ' A page that gives no answer within a minute counts as a failed request.
            If Len(donus) = 0 Then donus = "HATA"
            ExcelBekle.Visible = False
            ' Any non-empty answer other than "HATA" is reported as a successful transfer.
            If donus = "HATA" Then
                MsgBox("          Verilerin Gonderilmesi Sirasinda Bir Hata Olustu. lutfen " + _
                       "Daha Sonra Tekrar Deneyiniz.", vbOKOnly, "HATA")
            Else
                MsgBox("          YOKLAMALARINIZ SISTEME BASARIYLA AKTARILDI.!", vbOKOnly, "BASARILI")
            End If
        End If
    End Sub
End Class
