''' <summary>
''' Form57 drives a hidden web page in WebBrowser1 to exchange data with the online service. Each
''' request follows the same pattern: fill named page elements, click a page button such as tikla8,
''' then poll the "durum" element until it is non-empty. The page is loaded only once, in
''' saat_sinif_doldur. Button7_Click and Button1_Click reuse that loaded document, so they depend on
''' saat_sinif_doldur having completed first.
''' </summary>
Public Class Form57
    ''' <summary>
    ''' Form57_Shown copies these three values from Form50, and saat_sinif_doldur writes them into
    ''' the page before the first request.
    ''' </summary>
    Dim kurumid As String
    Dim kullaniciadi As String
    Dim sifre As String
    Dim secili_ogretmen_kod As String
    ''' <summary>
    ''' These colours mark attendance states in the status column: green for GELDİ, red for OZURSUZ
    ''' and OZURLU, blue for GEC and yellow for NOBETCI.
    ''' </summary>
    Dim Renk_Beyaz As Color = Color.FromArgb(255, 255, 255)
    Dim Renk_Yesil As Color = Color.FromArgb(40, 167, 69)
    Dim Renk_Kirmizi As Color = Color.FromArgb(220, 53, 69)
    Dim Renk_Mavi As Color = Color.FromArgb(0, 123, 255)
    Dim Renk_Sari As Color = Color.FromArgb(255, 193, 7)
    ''' <summary>
    ''' Blocks the caller while still pumping the message loop. It sets the Tag to "Loading" and
    ''' spins until WebBrowser1_DocumentCompleted sets the Tag to "Loaded", then clears the Tag. The
    ''' returned 1 is constant, and callers ignore it.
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
    ''' Setting the Tag here is the only thing that ends the wait loop in BEKLE.
    ''' </summary>
    Private Sub WebBrowser1_DocumentCompleted(ByVal sender As System.Object, ByVal e As System.Windows.Forms.WebBrowserDocumentCompletedEventArgs) Handles WebBrowser1.DocumentCompleted
        WebBrowser1.Tag = "Loaded"
        Application.DoEvents()
    End Sub

    ''' <summary>
    ''' Loads the service page and waits for it. It then sends the credentials and the school year
    ''' from Label5 through tikla8. The reply fills ComboBox3 with the pipe-separated class names
    ''' and ComboBox2 with hours 1 to saat_sayisi. The reply codes HATA, YOK and BITTI each show a
    ''' message and dispose the form; any other non-empty durum counts as success.
    ''' </summary>
    Function saat_sinif_doldur()
        Dim i As Integer
        Dim kontrol As String
        Dim ds As Integer
        Dim siniflar As String
        ' The Split result below replaces this array, so its declared size of 700 never limits the
        ' number of classes.
        Dim ayir(700) As String
        ComboBox2.Items.Clear()
        ComboBox3.Items.Clear()
        WebBrowser1.Navigate(Form1.web6)
        BEKLE()
        ' The output elements are emptied before the click so that the polling loop below cannot
        ' read a leftover value from an earlier reply.
        WebBrowser1.Document.GetElementById("durum").InnerText = ""
        WebBrowser1.Document.GetElementById("saat_sayisi").InnerText = ""
        WebBrowser1.Document.GetElementById("siniflar").InnerText = ""
        WebBrowser1.Document.GetElementById("kurum_id").InnerText = kurumid
        WebBrowser1.Document.GetElementById("kullanici_adi").InnerText = kullaniciadi
        WebBrowser1.Document.GetElementById("sifresi").InnerText = sifre
        WebBrowser1.Document.GetElementById("bak_eoy").InnerText = Label5.Text
        WebBrowser1.Document.All.Item("tikla8").InvokeMember("click")
        kontrol = ""
        ' The loop exits only when the page writes a non-empty durum. Until then, DoEvents keeps
        ' the form responsive and lets the page's script run.
        Dim Bekleme_Sonu As Date = Now.AddMinutes(1)
        Do
            kontrol = WebBrowser1.Document.GetElementById("durum").InnerText
            Application.DoEvents()
        Loop Until Len(kontrol) > 0 Or Now > Bekleme_Sonu
        ' A page that gives no answer within a minute counts as a failed request.
        If Len(kontrol) = 0 Then kontrol = "HATA"

        If kontrol = "HATA" Then
            ExcelBekle.Visible = False
            MsgBox("          Online Sisteme Ait Yoklama Bilgileri Alinmaya Calisirken Hata Olustu. Lutfen Daha Sonra Tekrar Deneyiniz. Sorun Devam Ederse Musteri Hizmetlerimizi Arayiniz.", MsgBoxStyle.OkOnly, "HATA")
            ' The form is disposed and the function returns at once, so no later line touches the
            ' page.
            Me.Dispose()
            Return 1
        End If
        If kontrol = "YOK" Then
            MsgBox("          Kullanici Adi ve Sifre Bilgileriniz Hatali. Lutfen, Ana Sayfadaki Kullanici Servis Bilgileri Bolumunden Dogru Bilgilerinizi Programa Giriniz.", MsgBoxStyle.OkOnly, "HATALI BILGI")
            ExcelBekle.Visible = False
            Me.Dispose()
            Return 1
        End If
        If kontrol = "BITTI" Then
            MsgBox("          Online Yoklama Kullanimi Lisans Sureniz Dolmustur. Detayli Bilgi ve Lisans Suresi Uzatma Islemleri Icin Lutfen Musteri Hizmetlerimizi Arayiniz.", MsgBoxStyle.OkOnly, "LISANS SURENIZ DOLMUS!")
            ExcelBekle.Visible = False
            Me.Dispose()
            Return 1
        End If

        siniflar = WebBrowser1.Document.GetElementById("siniflar").InnerText

        ' Split always returns at least one element, so the Length check is always true. For
        ' example, "9-A|9-B" gives two items. An empty reply gives one blank item, which becomes
        ' the selected class.
        ayir = siniflar.Split("|")
        If ayir.Length > 0 Then
            For i = 0 To ayir.Length - 1
                ComboBox3.Items.Add(ayir(i))
            Next
            ComboBox3.SelectedIndex = 0
        End If

        ' The page text is converted implicitly to Integer, so it must be a whole number. For
        ' example, "8" fills ComboBox2 with 1 through 8 and selects 1.
        ds = WebBrowser1.Document.GetElementById("saat_sayisi").InnerText
        If ds > 0 Then
            For i = 0 To ds - 1
                ComboBox2.Items.Add(i + 1)
            Next
            ComboBox2.SelectedIndex = 0
        End If
        ExcelBekle.Visible = False
        Return 1
    End Function


    ''' <summary>
    ''' Shows the wait label and takes the school year and date from Form50. Loading data is left to
    ''' Form57_Shown.
    ''' </summary>
    Private Sub Form57_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ExcelBekle.Visible = True
        ExcelBekle.Refresh()
        ' Label5 carries the school year that is sent as bak_eoy with every request.
        Label5.Text = Form50.ComboBox1.Text
        DateTimePicker1.Text = Form50.DateTimePicker1.Text
        DataGridView1.Rows.Clear()
    End Sub


    ''' <summary>
    ''' Runs after the form is first displayed, so the wait label shown in Load is on screen while
    ''' saat_sinif_doldur blocks.
    ''' </summary>
    Private Sub Form57_Shown(sender As Object, e As EventArgs) Handles MyBase.Shown
        If My.Computer.Network.IsAvailable Then
            kurumid = Form50.kurumid
            kullaniciadi = Form50.kullaniciadi
            sifre = Form50.sifre
            ' A kurumid of "-" means no service credentials have been entered, so the form closes
            ' before any request is made.
            If kurumid = "-" Then
                MsgBox("          Henuz Online Sistem Kullanici Bilgilerinizi Programa Tanitmamissiniz. Lutfen, Ana Sayfadaki Kullanici Servis Bilgileri Bolumunden Bilgilerinizi Programa Giriniz.", MsgBoxStyle.OkOnly, "Bilgi Girilmemis")
                ExcelBekle.Visible = False
                Me.Dispose()
                Exit Sub
            End If
            saat_sinif_doldur()
        Else
            MsgBox("          Internet Baglantiniz Olmadigindan Ogretmen Bilgileri Alinamiyor.", MsgBoxStyle.OkOnly, "UYARI")
            ExcelBekle.Visible = False
            Me.Dispose()
        End If

    End Sub

    ''' <summary>
    ''' Changing the date, hour or class empties the grid. A list loaded for one selection therefore
    ''' cannot be saved under another, because Button1_Click refuses an empty grid.
    ''' </summary>
    Private Sub DateTimePicker1_ValueChanged(sender As Object, e As EventArgs) Handles DateTimePicker1.ValueChanged
        DataGridView1.Rows.Clear()
    End Sub

    Private Sub ComboBox2_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBox2.SelectedIndexChanged
        DataGridView1.Rows.Clear()
    End Sub

    Private Sub ComboBox3_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBox3.SelectedIndexChanged
        DataGridView1.Rows.Clear()
    End Sub

    ''' <summary>
    ''' Makes two requests. First, tikla9 returns three parallel pipe lists for the class: gelen_ogr
    ''' names, gelen_num numbers and gelen_id ids. Every student is added as GELDİ. Second, tikla10
    ''' returns the ids and statuses already recorded for the chosen date and hour. Those statuses
    ''' overwrite the matching rows.
    ''' </summary>
    Private Sub Button7_Click(sender As Object, e As EventArgs) Handles Button7.Click
        If ComboBox2.Items.Count = 0 Or ComboBox3.Items.Count = 0 Then
            Exit Sub
        End If
        ExcelBekle.Visible = True
        ExcelBekle.Refresh()
        DataGridView1.Rows.Clear()
        Dim kontrol, id, gelen_durum, aybul, gun, yil As String
        Dim yoklamalar, idler, saat_no, son_bulunan_dersno As String
        Dim i, j As Integer
        ' These sizes do not matter, because each array is replaced by a Split result.
        Dim siniflar_dizi(300) As String
        Dim idler_dizi(300) As String
        Dim yoklamalar_dizi(300) As String
        Dim iseni_dizi(300) As String

        ' The page loaded by saat_sinif_doldur is reused here, so that document and its elements
        ' must still be present.
        WebBrowser1.Document.GetElementById("durum").InnerText = ""
        WebBrowser1.Document.GetElementById("bak_eoy").InnerText = Label5.Text
        WebBrowser1.Document.GetElementById("gelen_ogr").InnerText = ""
        WebBrowser1.Document.GetElementById("gelen_num").InnerText = ""
        WebBrowser1.Document.GetElementById("gelen_id").InnerText = ""
        WebBrowser1.Document.GetElementById("sinif_adi").InnerText = ComboBox3.Text
        WebBrowser1.Document.All.Item("tikla9").InvokeMember("click")
        kontrol = ""
        Dim Bekleme_Sonu As Date = Now.AddMinutes(1)
        Do
            kontrol = WebBrowser1.Document.GetElementById("durum").InnerText
            Application.DoEvents()
        Loop Until Len(kontrol) > 0 Or Now > Bekleme_Sonu
        ' A page that gives no answer within a minute counts as a failed request.
        If Len(kontrol) = 0 Then kontrol = "HATA"

        If kontrol = "HATA" Then
            ExcelBekle.Visible = False
            MsgBox("          Online Sisteme Ait Yoklama Bilgileri Alinmaya Calisirken Hata Olustu. Lutfen Daha Sonra Tekrar Deneyiniz. Sorun Devam Ederse Musteri Hizmetlerimizi Arayiniz.", MsgBoxStyle.OkOnly, "HATA")
            Me.Dispose()
            Exit Sub
        End If
        gelen_durum = WebBrowser1.Document.GetElementById("gelen_ogr").InnerText & ""

        idler = WebBrowser1.Document.GetElementById("gelen_num").InnerText & ""
        son_bulunan_dersno = WebBrowser1.Document.GetElementById("gelen_id").InnerText & ""


        siniflar_dizi = gelen_durum.Split("|")

        idler_dizi = idler.Split("|")

        iseni_dizi = son_bulunan_dersno.Split("|")

        ' Element i of the three lists belongs to the same student. The loop count comes from the
        ' id list, so the name and number lists need at least as many elements. For example, ids
        ' "11|12", numbers "5|7" and names "A|B" give two rows.
        If Len(son_bulunan_dersno) > 0 Then
            For i = 0 To iseni_dizi.Length - 1
                ' The cells go in grid column order: hidden id, number, name, status.
                ' Button1_Click and the matching loop below read the cells by these indices.
                DataGridView1.Rows.Add(iseni_dizi(i), idler_dizi(i), siniflar_dizi(i), "GELDİ")
                DataGridView1.Rows(i).Cells(3).Style.BackColor = Renk_Yesil
            Next
        End If

        ' Day and month are padded to two digits. For example, day 5 of month 3 is sent as "05"
        ' and "03".
        gun = DateTimePicker1.Value.Day
        aybul = DateTimePicker1.Value.Month
        yil = DateTimePicker1.Value.Year

        If Len(gun) = 1 Then
            gun = "0" & gun
        End If

        If Len(aybul) = 1 Then
            aybul = "0" & aybul
        End If

        WebBrowser1.Document.GetElementById("durum").InnerText = ""
        WebBrowser1.Document.GetElementById("gelen_id_y").InnerText = ""
        WebBrowser1.Document.GetElementById("gelen_yoklama_y").InnerText = ""
        WebBrowser1.Document.GetElementById("son_bulunan_dersno").InnerText = ""
        WebBrowser1.Document.GetElementById("gun").InnerText = gun
        WebBrowser1.Document.GetElementById("ay").InnerText = aybul
        WebBrowser1.Document.GetElementById("yil").InnerText = yil
        WebBrowser1.Document.GetElementById("saat_no_y").InnerText = ComboBox2.Text
        ' CheckBox1 is sent as "E" or "H" in geriye_git, which asks the page to fall back to an
        ' earlier lesson of the same day.
        If CheckBox1.Checked Then
            WebBrowser1.Document.GetElementById("geriye_git").InnerText = "E"
        Else
            WebBrowser1.Document.GetElementById("geriye_git").InnerText = "H"
        End If

        WebBrowser1.Document.All.Item("tikla10").InvokeMember("click")
        kontrol = ""
        Bekleme_Sonu = Now.AddMinutes(1)
        Do
            kontrol = WebBrowser1.Document.GetElementById("durum").InnerText
            Application.DoEvents()
        Loop Until Len(kontrol) > 0 Or Now > Bekleme_Sonu
        ' A page that gives no answer within a minute counts as a failed request.
        If Len(kontrol) = 0 Then kontrol = "HATA"

        If kontrol = "HATA" Then
            ExcelBekle.Visible = False
            MsgBox("          Online Sisteme Ait Yoklama Bilgileri Alinmaya Calisirken Hata Olustu. Lutfen Daha Sonra Tekrar Deneyiniz. Sorun Devam Ederse Musteri Hizmetlerimizi Arayiniz.", MsgBoxStyle.OkOnly, "HATA")
            Me.Dispose()
            Exit Sub
        End If

        son_bulunan_dersno = WebBrowser1.Document.GetElementById("gelen_id_y").InnerText
        yoklamalar = WebBrowser1.Document.GetElementById("gelen_yoklama_y").InnerText


        ' An empty gelen_id_y means nothing is recorded for the request, so every row stays GELDİ.
        If Len(son_bulunan_dersno) > 0 Then
            iseni_dizi = son_bulunan_dersno.Split("|")
            yoklamalar_dizi = yoklamalar.Split("|")

            For i = 0 To iseni_dizi.Length - 1
                gelen_durum = yoklamalar_dizi(i)
                id = iseni_dizi(i)
                ' Rows are matched on the hidden id cell. A status other than the four below
                ' leaves that row green and GELDİ.
                For j = 0 To DataGridView1.Rows.Count - 1
                    If DataGridView1.Rows(j).Cells(0).Value = id Then
                        If gelen_durum = "OZURSUZ" Then
                            DataGridView1.Rows(j).Cells(3).Style.BackColor = Renk_Kirmizi
                            DataGridView1.Rows(j).Cells(3).Value = "OZURSUZ"
                        End If
                        If gelen_durum = "OZURLU" Then
                            DataGridView1.Rows(j).Cells(3).Style.BackColor = Renk_Kirmizi
                            DataGridView1.Rows(j).Cells(3).Value = "OZURLU"
                        End If
                        If gelen_durum = "GEC" Then
                            DataGridView1.Rows(j).Cells(3).Value = "GEC"
                            DataGridView1.Rows(j).Cells(3).Style.BackColor = Renk_Mavi
                        End If
                        If gelen_durum = "NOBETCI" Then
                            DataGridView1.Rows(j).Cells(3).Value = "NOBETCI"
                            DataGridView1.Rows(j).Cells(3).Style.BackColor = Renk_Sari
                        End If
                    End If
                Next
            Next
        End If


        ' The report is made only when CheckBox1 is ticked and the chosen hour is after the first.
        ' The page writes "-" in son_bulunan_dersno when no earlier lesson was found, or the
        ' lesson number otherwise. For example, choosing hour 3 with "2" returned shows a message
        ' that lesson 2's attendance was applied.
        If CheckBox1.Checked And Val(ComboBox2.Text) > 1 Then
            saat_no = WebBrowser1.Document.GetElementById("son_bulunan_dersno").InnerText
            ' At this point son_bulunan_dersno holds the gelen_id_y list, so the "nothing found"
            ' message also requires that no recorded ids came back.
            If saat_no = "-" And Len(son_bulunan_dersno) = 0 Then
                MsgBox("Bu Sinif Icin Gun Icinde Alinmis Geriye Donuk Herhangi Bir Yoklama Bulunamadi", MsgBoxStyle.OkOnly, "BILGI")
            End If
            If saat_no <> "-" Then
                MsgBox("Bu Sinif Icin " & saat_no & ". Ders Alinmis Bir Yoklama Bulundu ve Yoklama Listenize Islendi. Bilgileri Kontrol Edin ve Herhangi Bir Duzenleme Varsa Yaptiktan Sonra (Guncel Yoklamayi Kaydet) Butonuna Basarak Yoklamayi Sisteme Kaydedin.", MsgBoxStyle.OkOnly, "BILGI")
            End If
        End If

        ExcelBekle.Visible = False
    End Sub

    ''' <summary>
    ''' Each double-click moves the row one step through GELDİ, OZURSUZ, OZURLU, GEC, NOBETCI and
    ''' back to GELDİ. Every If tests drm, which was read before any change, so only one step
    ''' happens per double-click even though the Ifs run in sequence.
    ''' </summary>
    Private Sub DataGridView1_CellDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridView1.CellDoubleClick
        If DataGridView1.Rows.Count > 0 AndAlso e.RowIndex >= 0 Then
            Dim satirno As Integer
            Dim drm As String
            satirno = e.RowIndex
            drm = DataGridView1.Rows(satirno).Cells(3).Value
            If drm = "GELDİ" Then
                DataGridView1.Rows(satirno).Cells(3).Value = "OZURSUZ"
                DataGridView1.Rows(satirno).Cells(3).Style.BackColor = Renk_Kirmizi
            End If

            If drm = "OZURSUZ" Then
                DataGridView1.Rows(satirno).Cells(3).Value = "OZURLU"
                DataGridView1.Rows(satirno).Cells(3).Style.BackColor = Renk_Kirmizi
            End If

            If drm = "OZURLU" Then
                DataGridView1.Rows(satirno).Cells(3).Value = "GEC"
                DataGridView1.Rows(satirno).Cells(3).Style.BackColor = Renk_Mavi
            End If

            If drm = "GEC" Then
                DataGridView1.Rows(satirno).Cells(3).Value = "NOBETCI"
                DataGridView1.Rows(satirno).Cells(3).Style.BackColor = Renk_Sari
            End If

            If drm = "NOBETCI" Then
                DataGridView1.Rows(satirno).Cells(3).Value = "GELDİ"
                DataGridView1.Rows(satirno).Cells(3).Style.BackColor = Renk_Yesil
            End If

        End If
    End Sub

    ''' <summary>
    ''' Clearing the selection on every change keeps rows unhighlighted, so the status colour always
    ''' shows. The double-click handler gets its row from the event, not from the selection.
    ''' </summary>
    Private Sub DataGridView1_SelectionChanged(sender As Object, e As EventArgs) Handles DataGridView1.SelectionChanged
        DataGridView1.ClearSelection()
    End Sub

    ''' <summary>
    ''' Sends only the rows that are not GELDİ, as four parallel pipe lists. It also sends the
    ''' class, the lesson hour, the current clock time, a time-based code and a flag in man_fulmu:
    ''' "E" when every student is GELDİ and "H" otherwise.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        If DataGridView1.Rows.Count = 0 Then
            MsgBox("          Lütfen Once Yoklamasini Guncelleyeceginiz Sinifi, Saati ve Tarihi Secip Ardindan (Listeyi Getir) Butonuna Basiniz.", MsgBoxStyle.OkOnly, "UYARI")
            Exit Sub
        End If

        If MsgBox("          " & ComboBox3.Text & " Adli Sinifa Ait Duzenlemis Oldugunuz Yoklama Sisteme Gonderilecektir. Devam Edip Gonderim Islemini Tamamlamak Istediginizden Emin Misiniz?", MsgBoxStyle.YesNo, "Onay Alma") = MsgBoxResult.No Then
            Exit Sub
        End If
        ExcelBekle.Visible = True
        ExcelBekle.Refresh()

        Dim aybul, gun, gayy, tadi, kontrol, saat, yil, idler, adlar, numaralar, durumlar, farkli As String
        Dim i, m As Integer
        Dim taray, tsaat As String
        Dim tarih(6) As String
        ' The parts are concatenated without padding. For example, month 3 adds "3" and
        ' millisecond 45 adds "45", so the code's length varies.
        tarih(0) = Now.Year
        tarih(1) = Now.Month
        tarih(2) = Now.Day
        tarih(3) = Now.Hour
        tarih(4) = Now.Minute
        tarih(5) = Now.Second
        tarih(6) = Now.Millisecond
        tadi = String.Concat(tarih)

        gun = DateTimePicker1.Value.Day
        aybul = DateTimePicker1.Value.Month
        yil = DateTimePicker1.Value.Year
        If Len(gun) = 1 Then
            gun = "0" & gun
        End If

        If Len(aybul) = 1 Then
            aybul = "0" & aybul
        End If
        ' saat is the current clock time as hh:mm, so 9:05 becomes "09:05". The lesson hour is
        ' sent separately, as man_dersno.
        tsaat = Now.Hour
        taray = Now.Minute
        If Len(tsaat) = 1 Then
            tsaat = "0" & tsaat
        End If
        If Len(taray) = 1 Then
            taray = "0" & taray
        End If
        saat = tsaat & ":" & taray
        ' "-" stands for an empty list. The first non-GELDİ row replaces it, and later rows are
        ' appended after "|". For example, if rows 2 and 5 are OZURSUZ and GEC, durumlar becomes
        ' "OZURSUZ|GEC". If every row is GELDİ, the lists stay "-".
        idler = "-"
        adlar = "-"
        numaralar = "-"
        durumlar = "-"
        m = 0
        For i = 0 To DataGridView1.Rows.Count - 1
            kontrol = DataGridView1.Rows(i).Cells(3).Value
            If kontrol <> "GELDİ" Then
                If idler = "-" Then
                    idler = DataGridView1.Rows(i).Cells(0).Value
                    numaralar = DataGridView1.Rows(i).Cells(1).Value
                    adlar = DataGridView1.Rows(i).Cells(2).Value
                    durumlar = DataGridView1.Rows(i).Cells(3).Value
                Else
                    idler = idler & "|" & DataGridView1.Rows(i).Cells(0).Value
                    numaralar = numaralar & "|" & DataGridView1.Rows(i).Cells(1).Value
                    adlar = adlar & "|" & DataGridView1.Rows(i).Cells(2).Value
                    durumlar = durumlar & "|" & DataGridView1.Rows(i).Cells(3).Value
                End If
                m = m + 1
            End If

        Next
        If m = 0 Then
            farkli = "E"
        Else
            farkli = "H"
        End If

        gun = DateTimePicker1.Value.Day
        aybul = DateTimePicker1.Value.Month
        yil = DateTimePicker1.Value.Year

        If Len(gun) = 1 Then
            gun = "0" & gun
        End If

        If Len(aybul) = 1 Then
            aybul = "0" & aybul
        End If

        WebBrowser1.Document.GetElementById("durum").InnerText = ""
        WebBrowser1.Document.GetElementById("gun").InnerText = gun
        WebBrowser1.Document.GetElementById("ay").InnerText = aybul
        WebBrowser1.Document.GetElementById("yil").InnerText = yil
        WebBrowser1.Document.GetElementById("man_idler").InnerText = idler
        WebBrowser1.Document.GetElementById("man_adlar").InnerText = adlar
        WebBrowser1.Document.GetElementById("man_numaralar").InnerText = numaralar
        WebBrowser1.Document.GetElementById("man_durumlar").InnerText = durumlar
        WebBrowser1.Document.GetElementById("man_sinif").InnerText = ComboBox3.Text
        WebBrowser1.Document.GetElementById("man_saat").InnerText = saat
        WebBrowser1.Document.GetElementById("man_kod").InnerText = tadi
        WebBrowser1.Document.GetElementById("man_dersno").InnerText = ComboBox2.Text
        WebBrowser1.Document.GetElementById("man_fulmu").InnerText = farkli
        ' The reply is polled in the same way as the other requests. Only HATA is treated as a
        ' failure; any other non-empty durum is reported as success.
        WebBrowser1.Document.All.Item("tikla11").InvokeMember("click")
        gayy = ""
        Dim Bekleme_Sonu As Date = Now.AddMinutes(1)
        Do
            gayy = WebBrowser1.Document.GetElementById("durum").InnerText
            Application.DoEvents()
        Loop Until Len(gayy) > 0 Or Now > Bekleme_Sonu
        ' A page that gives no answer within a minute counts as a failed request.
        If Len(gayy) = 0 Then gayy = "HATA"

        If gayy = "HATA" Then
            ExcelBekle.Visible = False
            MsgBox("          Online Sisteme Ait Yoklama Bilgileri Gonderilmeye Calisirken Hata Olustu. Lutfen Daha Sonra Tekrar Deneyiniz. Sorun Devam Ederse Musteri Hizmetlerimizi Arayiniz.", MsgBoxStyle.OkOnly, "HATA")
            Me.Dispose()
            Exit Sub
        End If

        ExcelBekle.Visible = False
        MsgBox("          Yoklama Bilgileriniz Sisteme Basariyla Islendi. Yoklama Islemleri Sayfasindaki (Alinmis Yoklamalari Bul) Butonuna Basarak Gondermis Oldugunuz Yoklamalarin Sisteme Islendiginden Emin Olunuz.", MsgBoxStyle.OkOnly, "ISLEM BASARILI")
    End Sub
End Class
