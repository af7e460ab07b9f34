Partial Public Class Form62
    Inherits System.Windows.Forms.Form

    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents DataGridView2 As System.Windows.Forms.DataGridView
    Friend WithEvents DataGridView4 As System.Windows.Forms.DataGridView
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label

    ''' <summary>
    ''' Parallel arrays filled by Button1_Click from the page's response. Entry x of each array
    ''' describes the same attendance record, and dgv2yerlestir reads them by that shared index.
    ''' </summary>
    Dim idler_array As String()
    Dim dersnolar_array As String()
    Dim durumlar_array As String()
    Dim tarihler_array As String()
    ''' <summary>
    ''' Number of records in the response. dgv2yerlestir loops up to it, so it must be set before
    ''' that method is called.
    ''' </summary>
    Dim miktar As Integer
    ''' <summary>
    ''' Highest lesson number of the day as reported by the page. The detail view uses it to size
    ''' its lesson columns.
    ''' </summary>
    Dim son_ders_no As Integer

    ''' <summary>
    ''' Builds one summary row per ticked student in DataGridView1. It asks the page for attendance
    ''' records, groups each student's records by date, and turns each date's lessons into half or
    ''' whole days. It then adds any imported totals on top. The page exchange runs only after the
    ''' selection check passes, so nothing is sent when no student is ticked.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        If DataGridView3.Rows.Count = 0 Then Exit Sub


        Dim ogrno As String
        Dim gri As Integer
        Dim gru As Integer
        Dim grb As Integer
        Dim grd As Integer
        Dim alis As Integer
        Dim ozursuz_varsa As Decimal

        Dim grb_toplam_gelen As Integer
        Dim gri_toplam_gelen As Integer
        Dim gru_toplam_gelen As Integer
        Dim grd_toplam_gelen As Integer

        Dim grb_ozursuz_gelen As Integer
        Dim gri_ozursuz_gelen As Integer
        Dim gru_ozursuz_gelen As Integer
        Dim grd_ozursuz_gelen As Integer


        Dim dgv2nolar(30000) As String
        Dim dgv2durumlar(30000) As String
        Dim dgv2saatadet As Integer

        Dim miktar_eskiler As Integer
        Dim tarihler_eskiler As String
        Dim ozurlu_eskiler As String
        Dim ozursuz_eskiler As String
        Dim nolar_eskiler As String


        Dim alinan_ogrid As String
        Dim alinan_cevap1 As String
        Dim alinan_durumlar As String
        Dim alinan_tarihler As String
        Dim ogrid_string2 As String

        Dim ozurlu_saati As Decimal
        Dim ozursuz_saati As Decimal
        Dim dgv4satiryerlestir As String

        Dim ders_toplam As Decimal

        Dim ogrgrubu As String = ""

        Dim toplam_gelis As Decimal
        Dim ozurlu_gelis As Decimal

        Dim ogretimturu As Integer

        Dim id As String
        Dim adi As String
        Dim numara As String
        Dim gri_grup As String

        Dim secilen_ogrsayi As Integer = 0

        DataGridView1.Rows.Clear()
        ExcelBekle.Visible = True
        ExcelBekle.Refresh()

     
        ' Column 0 is the tick box and column 1 the student id. Ticked ids are joined with "|", so
        ' ids 12, 40 and 7 become "12|40|7" for the page.
        For i = 0 To DataGridView3.Rows.Count - 1
            If DataGridView3.Rows(i).Cells(0).Value = True Then
                secilen_ogrsayi = secilen_ogrsayi + 1
                If ogrgrubu = "" Then
                    ogrgrubu = DataGridView3.Rows(i).Cells(1).Value
                Else
                    ogrgrubu = ogrgrubu & "|" & DataGridView3.Rows(i).Cells(1).Value
                End If
            End If
        Next

        If secilen_ogrsayi = 0 Then
            MsgBox("Incelemek Amaciyla Hicbir Ogrenci Secilmemis", MsgBoxStyle.OkOnly, "Ogrenci Secilmemis")
            ExcelBekle.Visible = False
            Exit Sub
        End If

        ' The result fields are blanked before the click. The polling loop waits for the answer
        ' field to become non-empty, and a leftover answer from an earlier call would end the wait
        ' at once.
        WebBrowser1.Document.GetElementById("yok_ogridler").InnerText = ogrgrubu
        WebBrowser1.Document.GetElementById("yok_gelen_ogridler").InnerText = ""
        WebBrowser1.Document.GetElementById("yok_gelen_ogrdersnolar").InnerText = ""
        WebBrowser1.Document.GetElementById("yok_gelen_ogrozurdurumlar").InnerText = ""
        WebBrowser1.Document.GetElementById("yok_gelen_tarihler").InnerText = ""
        WebBrowser1.Document.GetElementById("yok_gelen_cevap").InnerText = ""

        ' Clicking this element makes the page's own script send the request and fill the result
        ' fields.
        WebBrowser1.Document.All("tikla6").InvokeMember("click")

        alinan_cevap1 = ""

        ' Pumps the message loop so the page can run while this handler waits, until the page
        ' writes some answer or a minute has passed.
        Dim Bekleme_Sonu As Date = Now.AddMinutes(1)
        Do
            alinan_cevap1 = WebBrowser1.Document.GetElementById("yok_gelen_cevap").InnerText
            Application.DoEvents()
        Loop Until Len(alinan_cevap1) > 0 Or Now > Bekleme_Sonu
        ' A page that gives no answer within a minute counts as a failed request.
        If Len(alinan_cevap1) = 0 Then alinan_cevap1 = "HATA"

        ' "HATA" and "YOK2" are the only answers handled as errors. Any other non-empty text is
        ' taken as success.
        If alinan_cevap1 = "HATA" Then
            ExcelBekle.Visible = False
            MsgBox("Yoklama Bilgileriniz Alinirken Hata Olustu.", MsgBoxStyle.OkOnly, "UYARI")
            Exit Sub
        End If

        If alinan_cevap1 = "YOK2" Then
            ExcelBekle.Visible = False
            MsgBox("          Okulunuza Ait Ders Saati Bilgilerini Henuz Online Sisteme Girmemissiniz. Lutfen Ana Sayfadaki (Ders Saatleri Duzenleme) Bolumune Girerek Ders Saatlerinizi ve Ogretim Turunuzu Online Sisteme Yukleyiniz.", MsgBoxStyle.OkOnly, "UYARI")
            Exit Sub
        End If

        alinan_ogrid = WebBrowser1.Document.GetElementById("yok_gelen_ogridler").InnerText
        ogrid_string2 = WebBrowser1.Document.GetElementById("yok_gelen_ogrdersnolar").InnerText
        alinan_durumlar = WebBrowser1.Document.GetElementById("yok_gelen_ogrozurdurumlar").InnerText
        alinan_tarihler = WebBrowser1.Document.GetElementById("yok_gelen_tarihler").InnerText

        ' InnerText is converted to Integer implicitly, so a non-numeric value in any of these
        ' fields throws here.
        miktar = WebBrowser1.Document.GetElementById("miktar").InnerText
        ogretimturu = WebBrowser1.Document.GetElementById("ogretim").InnerText
        ' The block tests below use these as rising lesson-number bounds. A lesson n falls in the
        ' first block when grb <= n < gri, in the second when gri <= n < gru, in the third when
        ' gru <= n < grd, and in the fourth when n >= grd.
        grb = WebBrowser1.Document.GetElementById("grb").InnerText
        gri = WebBrowser1.Document.GetElementById("gri").InnerText
        gru = WebBrowser1.Document.GetElementById("gru").InnerText
        grd = WebBrowser1.Document.GetElementById("grd").InnerText
        son_ders_no = WebBrowser1.Document.GetElementById("son_ders_no").InnerText

        ' With these bounds the second block runs from gri up to 999. Blocks three and four are
        ' only counted when ogretimturu is 2.
        If ogretimturu = 1 Then 'uzaktan ogretim ise
            gru = 1000 ' yaz okulu icin uzanobir gruplarken operator 4 e gore bir buyuk veriyor 
            grd = 2000 'yaz okulu icin uzaniki gruplarken operator 4 e gore bir buyuk veriyor 
        End If

        'STRING2 DE GRUPLAR NASIL KARAKTERLE AYRILİYORSA O KARAKTER .SPLİT İLE AYRILIR


        If miktar = 0 Then


            ' No records came back, so every ticked student gets a row of zeros and the
            ' "../../...." date text.
            For i = 0 To DataGridView3.Rows.Count - 1

                If DataGridView3.Rows(i).Cells(0).Value = True Then
                    id = DataGridView3.Rows(i).Cells(1).Value
                    numara = DataGridView3.Rows(i).Cells(2).Value
                    adi = DataGridView3.Rows(i).Cells(3).Value
                    gri_grup = DataGridView3.Rows(i).Cells(4).Value
                    DataGridView1.Rows.Add(id, False, numara, adi, gri_grup, "0", "0", "0", "0", "0", "0", "../../....")

                End If

            Next


        Else

            ' All four strings are split on "|". The arrays must hold at least miktar entries
            ' each, or dgv2yerlestir indexes past the end.
            idler_array = alinan_ogrid.Split("|")
            dersnolar_array = ogrid_string2.Split("|")
            durumlar_array = alinan_durumlar.Split("|")
            tarihler_array = alinan_tarihler.Split("|")




            For i = 0 To DataGridView3.Rows.Count - 1

                If DataGridView3.Rows(i).Cells(0).Value = True Then
                    id = DataGridView3.Rows(i).Cells(1).Value
                    numara = DataGridView3.Rows(i).Cells(2).Value
                    adi = DataGridView3.Rows(i).Cells(3).Value
                    gri_grup = DataGridView3.Rows(i).Cells(4).Value
                    ' Rebuilds DataGridView2 so that it holds one row per date for this student
                    ' only.
                    dgv2yerlestir(id)

                    alis = 0
                    toplam_gelis = 0
                    ozurlu_gelis = 0

                    If DataGridView2.Rows.Count > 0 Then

                        ' Each DataGridView2 row is one date. Its lesson numbers and statuses were
                        ' joined in the same order, so position k in both lists refers to the same
                        ' lesson.
                        For x = 0 To DataGridView2.Rows.Count - 1
                            dgv2nolar = DataGridView2.Rows(x).Cells(1).Value.Split("|")
                            dgv2durumlar = DataGridView2.Rows(x).Cells(2).Value.Split("|")
                            dgv2saatadet = DataGridView2.Rows(x).Cells(3).Value
                            'gelen dgv2 algoritmasi
                            grb_toplam_gelen = 0
                            gri_toplam_gelen = 0
                            gru_toplam_gelen = 0
                            grd_toplam_gelen = 0

                            grb_ozursuz_gelen = 0
                            gri_ozursuz_gelen = 0
                            gru_ozursuz_gelen = 0
                            grd_ozursuz_gelen = 0

                            For k = 0 To dgv2saatadet - 1
                                ' Late marks ("GEC") are counted across all dates without any
                                ' block rule.
                                If dgv2durumlar(k) = "GEC" Then
                                    alis = alis + 1
                                End If

                                If dgv2durumlar(k) = "OZURLU" Then
                                    ' A String lesson number compared with an Integer bound is
                                    ' compared numerically.
                                    If dgv2nolar(k) >= grb And dgv2nolar(k) < gri Then
                                        grb_toplam_gelen = grb_toplam_gelen + 1
                                    End If
                                    If dgv2nolar(k) >= gri And dgv2nolar(k) < gru Then
                                        gri_toplam_gelen = gri_toplam_gelen + 1
                                    End If
                                    If dgv2nolar(k) >= gru And dgv2nolar(k) < grd Then
                                        gru_toplam_gelen = gru_toplam_gelen + 1
                                    End If
                                    If dgv2nolar(k) >= grd Then
                                        grd_toplam_gelen = grd_toplam_gelen + 1
                                    End If
                                End If
                                If dgv2durumlar(k) = "OZURSUZ" Then
                                    If dgv2nolar(k) >= grb And dgv2nolar(k) < gri Then
                                        grb_ozursuz_gelen = grb_ozursuz_gelen + 1
                                    End If
                                    If dgv2nolar(k) >= gri And dgv2nolar(k) < gru Then
                                        gri_ozursuz_gelen = gri_ozursuz_gelen + 1
                                    End If
                                    If dgv2nolar(k) >= gru And dgv2nolar(k) < grd Then
                                        gru_ozursuz_gelen = gru_ozursuz_gelen + 1
                                    End If
                                    If dgv2nolar(k) >= grd Then
                                        grd_ozursuz_gelen = grd_ozursuz_gelen + 1
                                    End If
                                End If
                            Next

                            ' Per date, lessons in one block of the pair give 0.5 and lessons in
                            ' both give 1. For example, with grb=1 and gri=5, OZURLU lessons 3 and
                            ' 4 fill only the first block, so the date adds 0.5.
                            If grb_toplam_gelen = 0 And gri_toplam_gelen > 0 Then
                                toplam_gelis = toplam_gelis + 0.5
                            End If
                            If grb_toplam_gelen > 0 And gri_toplam_gelen = 0 Then
                                toplam_gelis = toplam_gelis + 0.5
                            End If
                            If grb_toplam_gelen > 0 And gri_toplam_gelen > 0 Then
                                toplam_gelis = toplam_gelis + 1
                            End If


                            ' Blocks three and four form a second pair that can add up to another
                            ' whole day. It is counted only when ogretimturu is 2.
                            If ogretimturu = 2 Then
                                If gru_toplam_gelen = 0 And grd_toplam_gelen > 0 Then
                                    toplam_gelis = toplam_gelis + 0.5
                                End If
                                If gru_toplam_gelen > 0 And grd_toplam_gelen = 0 Then
                                    toplam_gelis = toplam_gelis + 0.5
                                End If
                                If gru_toplam_gelen > 0 And grd_toplam_gelen > 0 Then
                                    toplam_gelis = toplam_gelis + 1
                                End If
                            End If


                            ' The same half-day rule applies to OZURSUZ lessons, which accumulate
                            ' in ozurlu_gelis. Lessons 2 and 6 with grb=1, gri=5 and gru=9 hit
                            ' both blocks and add 1.
                            If grb_ozursuz_gelen = 0 And gri_ozursuz_gelen > 0 Then
                                ozurlu_gelis = ozurlu_gelis + 0.5
                            End If
                            If grb_ozursuz_gelen > 0 And gri_ozursuz_gelen = 0 Then
                                ozurlu_gelis = ozurlu_gelis + 0.5
                            End If
                            If grb_ozursuz_gelen > 0 And gri_ozursuz_gelen > 0 Then
                                ozurlu_gelis = ozurlu_gelis + 1
                            End If


                            If ogretimturu = 2 Then
                                If gru_ozursuz_gelen = 0 And grd_ozursuz_gelen > 0 Then
                                    ozurlu_gelis = ozurlu_gelis + 0.5
                                End If
                                If gru_ozursuz_gelen > 0 And grd_ozursuz_gelen = 0 Then
                                    ozurlu_gelis = ozurlu_gelis + 0.5
                                End If
                                If gru_ozursuz_gelen > 0 And grd_ozursuz_gelen > 0 Then
                                    ozurlu_gelis = ozurlu_gelis + 1
                                End If
                            End If
                        Next

                        ' Column 8 is the sum of the two day counts; the late count is not part of
                        ' it.
                        ozursuz_varsa = toplam_gelis + ozurlu_gelis

                        ' Column layout: 5 holds days from OZURLU lessons, 6 days from OZURSUZ
                        ' lessons, 7 the late count and 8 their sum. Columns 9 to 11 are later
                        ' overwritten when imported totals match this row.
                        DataGridView1.Rows.Add(id, False, numara, adi, gri_grup, toplam_gelis, ozurlu_gelis, alis, ozursuz_varsa, "0", "0", "../../....")

                    Else
                        ' A ticked student with no records in the response still gets a zero row,
                        ' so every ticked student appears.
                        DataGridView1.Rows.Add(id, False, numara, adi, gri_grup, "0", "0", "0", "0", "0", "0", "../../....")
                    End If

                End If

            Next
        End If

        Dim nolar_eskiler_array(30000) As String
        Dim tarihler_eskiler_array(30000) As String
        Dim ozurlu_eskiler_array(30000) As String
        Dim ozursuz_eskiler_array(30000) As String


        ' Imported totals are read even when miktar is 0. They can therefore add to the zero rows
        ' built above.
        miktar_eskiler = WebBrowser1.Document.GetElementById("yok_eski_miktar").InnerText

        If miktar_eskiler <> 0 Then


            nolar_eskiler = WebBrowser1.Document.GetElementById("yok_eski_nolar").InnerText
            ozurlu_eskiler = WebBrowser1.Document.GetElementById("yok_eski_ozurluler").InnerText
            ozursuz_eskiler = WebBrowser1.Document.GetElementById("yok_eski_ozursuzler").InnerText
            tarihler_eskiler = WebBrowser1.Document.GetElementById("yok_eski_tarihler").InnerText

            nolar_eskiler_array = nolar_eskiler.Split("|")
            ozurlu_eskiler_array = ozurlu_eskiler.Split("|")
            ozursuz_eskiler_array = ozursuz_eskiler.Split("|")
            tarihler_eskiler_array = tarihler_eskiler.Split("|")

            DataGridView4.Rows.Clear()

            ' Imported values arrive as whole numbers in hundredths. A stored 250 becomes 2.5 days
            ' after the division.
            For i = 0 To miktar_eskiler - 1
                dgv4satiryerlestir = ozurlu_eskiler_array(i)
                ozurlu_saati = dgv4satiryerlestir / 100
                dgv4satiryerlestir = ozursuz_eskiler_array(i)
                ozursuz_saati = dgv4satiryerlestir / 100

                DataGridView4.Rows.Add(nolar_eskiler_array(i), ozurlu_saati, ozursuz_saati, tarihler_eskiler_array(i))
            Next

            If DataGridView1.Rows.Count > 0 Then


                ' Each summary row is matched against the imported rows using its third cell
                ' (column 2).
                For i = 0 To DataGridView1.Rows.Count - 1

                    ogrno = DataGridView1.Rows(i).Cells(2).Value
                    For x = 0 To DataGridView4.Rows.Count - 1
                        ' Only the first matching imported row is used, because of the Exit For
                        ' below. Later duplicates for the same key are ignored.
                        If DataGridView4.Rows(x).Cells(0).Value = ogrno Then

                            ' The imported amounts are added to the online day counts in columns 5
                            ' and 6. Column 8 is then recomputed from the new values.
                            ders_toplam = DataGridView1.Rows(i).Cells(5).Value
                            ders_toplam = ders_toplam + DataGridView4.Rows(x).Cells(1).Value
                            DataGridView1.Rows(i).Cells(5).Value = ders_toplam

                            ders_toplam = DataGridView1.Rows(i).Cells(6).Value
                            ders_toplam = ders_toplam + DataGridView4.Rows(x).Cells(2).Value
                            DataGridView1.Rows(i).Cells(6).Value = ders_toplam

                            ders_toplam = DataGridView1.Rows(i).Cells(5).Value + DataGridView1.Rows(i).Cells(6).Value
                            DataGridView1.Rows(i).Cells(8).Value = ders_toplam

                            ' Columns 9 and 10 keep the imported amounts on their own, and column
                            ' 11 their date. The detail view subtracts 9 and 10 from 5 and 6 to
                            ' recover the online part.
                            DataGridView1.Rows(i).Cells(9).Value = DataGridView4.Rows(x).Cells(1).Value
                            DataGridView1.Rows(i).Cells(10).Value = DataGridView4.Rows(x).Cells(2).Value
                            DataGridView1.Rows(i).Cells(11).Value = DataGridView4.Rows(x).Cells(3).Value
                            Exit For
                        End If

                    Next


                Next

            End If


        End If



        ExcelBekle.Visible = False

    End Sub

    ''' <summary>
    ''' Groups the current student's records from the shared arrays into DataGridView2. Each row
    ''' holds a date, the lesson numbers joined with "|", the statuses joined with "|" and the
    ''' lesson count. It relies on miktar and the arrays set by Button1_Click, and it always returns
    ''' 1.
    ''' </summary>
    Public Function dgv2yerlestir(ByVal idno As String)
        Dim durum As String
        Dim cevap As Integer
        Dim tarih As String
        Dim bulundu As Boolean
        Dim ders_saati As String
        DataGridView2.Rows.Clear()

        ' Scans every record because the response is not grouped by student. Only entries whose id
        ' equals idno are kept.
        For x = 0 To miktar - 1

            If idno = idler_array(x) Then

                tarih = tarihler_array(x)
                ders_saati = dersnolar_array(x)
                durum = durumlar_array(x)

                'dgv2 analiz yerleştir başı
                If DataGridView2.Rows.Count = 0 Then
                    DataGridView2.Rows.Add(tarih, ders_saati, durum, "1")
                Else
                    bulundu = False
                    ' Dates are matched by exact text, so two spellings of the same day give two
                    ' separate rows.
                    For i = 0 To DataGridView2.Rows.Count - 1
                        If DataGridView2.Rows(i).Cells(0).Value = tarih Then
                            DataGridView2.Rows(i).Cells(1).Value = DataGridView2.Rows(i).Cells(1).Value & "|" & ders_saati
                            DataGridView2.Rows(i).Cells(2).Value = DataGridView2.Rows(i).Cells(2).Value & "|" & durum
                            cevap = DataGridView2.Rows(i).Cells(3).Value
                            cevap = cevap + 1
                            DataGridView2.Rows(i).Cells(3).Value = cevap
                            bulundu = True
                            Exit For
                        End If


                    Next
                    ' A date not seen yet for this student gets its own row.
                    If bulundu = False Then
                        DataGridView2.Rows.Add(tarih, ders_saati, durum, "1")
                    End If


                End If
            End If
        Next


        'analiz yerleştir sonu
        Return 1


    End Function

    'detay
    Private Sub DataGridView1_CellDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView1.CellDoubleClick

        ' Fills Form63 for the selected row and then fetches that student's per-lesson details.
        ' The handler reads CurrentRow rather than the clicked cell's row index.
        If DataGridView1.Rows.Count = 0 OrElse e.RowIndex < 0 Then
            Exit Sub
        End If

        ExcelBekle.Visible = True
        ExcelBekle.Refresh()


        Dim index As Integer
        Dim ders_saati As String
        Dim tarih As String
        Dim bulundu As Boolean

        Dim alinan_cevap As String
        Dim alinan_tarihler As String
        Dim alinan_saatler As String
        Dim alinan_ozurler As String
        Dim alinan_miktar As Integer

        Dim tarihler_array As String()
        Dim saatler_array As String()
        Dim ozurler_array As String()

        Dim deger1 As String

        Dim arcisang As Integer
        Dim grno As String

        'form62 1.DETAY BUTON OLAYI

        grno = DataGridView1.CurrentRow.Cells(0).Value

        ' Copies name and group text from the summary row into Form63's labels.
        Form63.Label8.Text = DataGridView1.CurrentRow.Cells(3).Value
        Form63.Label9.Text = DataGridView1.CurrentRow.Cells(2).Value
        Form63.Label10.Text = DataGridView1.CurrentRow.Cells(4).Value


        Form63.DataGridView1.Rows.Clear()
        Form63.DataGridView1.Columns.Clear()


        ' Column 0 holds the date and columns 1 to son_ders_no hold one lesson each. If
        ' son_ders_no is 8, the grid gets 9 columns headed "TARIH" and "1.DERS" through "8.DERS".
        arcisang = son_ders_no + 1


        Form63.DataGridView1.ColumnCount = arcisang

        Form63.DataGridView1.Columns.Item(0).Width = 80
        Form63.DataGridView1.Columns.Item(0).HeaderText = "TARIH"

        Dim dersno As String

        For i = 0 To son_ders_no - 1
            dersno = i + 1 & ".DERS"
            Form63.DataGridView1.Columns.Item(i + 1).Width = 80
            Form63.DataGridView1.Columns.Item(i + 1).HeaderText = dersno
        Next


        Dim online_tarih As String

        ' Column 11 holds the imported date, or "../../...." when no imported row matched.
        online_tarih = DataGridView1.CurrentRow.Cells(11).Value

        Form63.Label11.Text = online_tarih & " Tarihi ve Oncesi Icin Excelden Aktarilan Devamsizliklar"
        Form63.Label12.Text = online_tarih & " Tarihi Sonrasinda Online Sistemden Alinan Devamsizliklar"

        Dim gelis As Decimal
        Dim alis As Decimal
        Dim ders_toplam_dec As Decimal

        Dim total_ozurso As Decimal
        Dim total_alinangelen As Decimal

        ' Columns 9 and 10 hold the imported amounts, while 5 and 6 hold the totals that include
        ' them. Subtracting gives the online part: a column 5 value of 4.5 with 2.5 imported
        ' leaves 2.
        gelis = DataGridView1.CurrentRow.Cells(9).Value
        total_ozurso = DataGridView1.CurrentRow.Cells(10).Value
        alis = DataGridView1.CurrentRow.Cells(5).Value
        total_alinangelen = DataGridView1.CurrentRow.Cells(6).Value

        Form63.Label19.Text = total_ozurso
        Form63.Label20.Text = gelis

        ders_toplam_dec = total_ozurso + gelis

        Form63.Label21.Text = ders_toplam_dec

        ' Label24 and Label23 show the online part of each column. Label22 shows their sum, and
        ' Label33, Label32 and Label31 show the full totals.
        ders_toplam_dec = total_alinangelen - total_ozurso
        Form63.Label24.Text = ders_toplam_dec
        ders_toplam_dec = alis - gelis
        Form63.Label23.Text = ders_toplam_dec
        ders_toplam_dec = alis - gelis + total_alinangelen - total_ozurso
        Form63.Label22.Text = ders_toplam_dec
        Form63.Label33.Text = total_alinangelen
        Form63.Label32.Text = alis
        ders_toplam_dec = total_alinangelen + alis
        Form63.Label31.Text = ders_toplam_dec

        ' Uses the same clear, click and poll sequence as Button1_Click, here with the detail
        ' fields and the "tikla7" element.
        WebBrowser1.Document.GetElementById("detaybak_ogrid").InnerText = grno
        WebBrowser1.Document.GetElementById("detaybak_cevap").InnerText = ""
        WebBrowser1.Document.GetElementById("detaybak_tarihler").InnerText = ""
        WebBrowser1.Document.GetElementById("detaybak_saatler").InnerText = ""
        WebBrowser1.Document.GetElementById("detaybak_ozurler").InnerText = ""
        WebBrowser1.Document.GetElementById("detaybak_adet").InnerText = ""

        WebBrowser1.Document.All("tikla7").InvokeMember("click")


        alinan_cevap = ""

        ' Waits without a timeout until the page writes an answer, keeping the form responsive
        ' through DoEvents.
        Dim Bekleme_Sonu As Date = Now.AddMinutes(1)
        Do
            alinan_cevap = WebBrowser1.Document.GetElementById("detaybak_cevap").InnerText
            Application.DoEvents()
        Loop Until Len(alinan_cevap) > 0 Or Now > Bekleme_Sonu
        ' A page that gives no answer within a minute counts as a failed request.
        If Len(alinan_cevap) = 0 Then alinan_cevap = "HATA"

        If alinan_cevap = "HATA" Then
            ExcelBekle.Visible = False
            MsgBox("Detayli Yoklama Bilgileriniz Alinirken Hata Olustu.", MsgBoxStyle.OkOnly, "UYARI")
            Exit Sub
        End If

        alinan_tarihler = WebBrowser1.Document.GetElementById("detaybak_tarihler").InnerText
        alinan_saatler = WebBrowser1.Document.GetElementById("detaybak_saatler").InnerText
        alinan_ozurler = WebBrowser1.Document.GetElementById("detaybak_ozurler").InnerText
        alinan_miktar = WebBrowser1.Document.GetElementById("detaybak_adet").InnerText

        ' When the count is 0 the grid keeps only its headers before the form opens.
        If alinan_miktar <> 0 Then

            ReDim tarihler_array(10000)
            ReDim saatler_array(10000)
            ReDim ozurler_array(10000)

            tarihler_array = alinan_tarihler.Split("|")
            saatler_array = alinan_saatler.Split("|")
            ozurler_array = alinan_ozurler.Split("|")


            ' Entry i of the three split lists forms one cell. The first list gives the row key in
            ' column 0, the second the column index, and the third the text to place.
            For i = 0 To alinan_miktar - 1

                ders_saati = tarihler_array(i)
                tarih = saatler_array(i)
                deger1 = ozurler_array(i)

                ' The second list's value becomes the column index. It must lie between 0 and
                ' son_ders_no, or the Cells indexer throws.
                If Form63.DataGridView1.Rows.Count = 0 Then

                    Form63.DataGridView1.Rows.Add()
                    Form63.DataGridView1.Rows(0).Cells(0).Value = ders_saati
                    index = tarih
                    Form63.DataGridView1.Rows(0).Cells(index).Value = deger1
                Else

                    bulundu = False

                    ' Every row with the same key gets the value, with no early exit. Rows are
                    ' only added for keys not found, so each key has a single row.
                    For x = 0 To Form63.DataGridView1.Rows.Count - 1
                        If Form63.DataGridView1.Rows(x).Cells(0).Value = ders_saati Then
                            bulundu = True
                            index = tarih
                            Form63.DataGridView1.Rows(x).Cells(index).Value = deger1
                        End If
                    Next
                    If bulundu = False Then
                        Form63.DataGridView1.Rows.Add()
                        Form63.DataGridView1.Rows(Form63.DataGridView1.Rows.Count - 1).Cells(0).Value = ders_saati
                        index = tarih
                        Form63.DataGridView1.Rows(Form63.DataGridView1.Rows.Count - 1).Cells(index).Value = deger1
                    End If
                End If
            Next

        End If


        ' The busy notice is hidden before the modal dialog opens, because ShowDialog blocks until
        ' Form63 is closed.
        ExcelBekle.Visible = False

        Form63.ShowDialog()


    End Sub

End Class
