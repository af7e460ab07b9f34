Partial Public Class Form52
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Opens the imported workbook in a hidden Excel instance, refills the number list and the
    ''' seven weekday grids from the sheet, then sizes DataGridView2 by the busiest day; every exit
    ''' after Excel starts closes the workbooks and quits Excel.
    ''' </summary>
    Private Sub Button7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button7.Click

        Dim gun As String

        ' The path is built from the process's current directory, so the import only finds the
        ' file if that directory is where Guncel lives.
        If My.Computer.FileSystem.FileExists(My.Computer.FileSystem.CurrentDirectory & "\Guncel\guncel.xlsx") = False Then
            MsgBox("          Lutfen Oncelikle Ana Sayfadaki (KULLANICI SERVIS BILGILERI) Bolumune Girip, Nordazo Programindan Alacaginiz Ogretmene Gore Carsaf Liste Excel Dosyanizi Bulup Ice Aktarma Islemini Yapiniz.", MsgBoxStyle.OkOnly, "UYARI")
        Else
            ExcelBekle.Visible = True
            ' Refresh paints the waiting label now, because the Excel work that follows runs on
            ' the UI thread and would otherwise block the repaint.
            ExcelBekle.Refresh()

            Dim ex, bilgi, x, y As Integer
            Dim gun_aciklama, excel_deger As String
            ' Late-bound COM, so exapp.Cells below addresses the active sheet of the workbook just
            ' opened.
            Dim exapp As Object = CreateObject("Excel.Application")
            Try
            exapp.Visible = False
            exapp.Workbooks.Open(My.Computer.FileSystem.CurrentDirectory & "\Guncel\guncel.xlsx")

            'Datagridviewleri temizleme
            PAZARTESI.Rows.Clear()
            SALI.Rows.Clear()
            CARSAMBA.Rows.Clear()
            PERSEMBE.Rows.Clear()
            CUMA.Rows.Clear()
            CUMARTESI.Rows.Clear()
            PAZAR.Rows.Clear()

            ' Clearing the grids, and DataGridView2's columns too, keeps a repeated import from
            ' adding to the previous one, since the columns are rebuilt from the new busiest-day
            ' count.
            DataGridView1.Rows.Clear()
            DataGridView2.Rows.Clear()
            DataGridView2.Columns.Clear()

            secilen_ogretmen_sayisi = 0

            'Numara kolonuna gelecek numaraları öteliyor
            If Len(Trim(exapp.Cells(6, 2).Value)) = 0 Then
                ' An empty B6 means the first number is missing, so the sheet is rejected before
                ' any grid is filled.
                MsgBox("          Ice Aktarmis Oldugunuz, Ogretmene Gore Carsaf Liste Excel Dosyasi Hatali veya Nordazo Programi Tarafindan Olusturulmus Bir Dosya Degil.", MsgBoxStyle.OkOnly, "Hata")
                ExcelBekle.Visible = False
                exapp.Workbooks.Close()
                exapp.Quit()
                Exit Sub
            Else
                DataGridView1.Rows.Add(False, Trim(exapp.Cells(6, 2).Value), "")
            End If

            'Excelde numara kolonuna denk gelenini datagridview de numara kolonun altına sırayla atıyor
            ex = 0
            y = 7
            ' The loop tests the row it added last, so it stops only after adding the first blank
            ' cell below the list; with B6 to B8 filled and B9 empty it adds B6, B7, B8 and a
            ' blank B9 row.
            While Len(Trim(DataGridView1.Rows(ex).Cells(1).Value)) > 0
                ex = ex + 1
                DataGridView1.Rows.Add(False, Trim(exapp.Cells(y, 2).Value), "")
                y = y + 1
            End While

            ' Drops that trailing blank row, leaving exactly the non-empty numbers.
            If DataGridView1.Rows.Count > 0 Then DataGridView1.Rows.RemoveAt(DataGridView1.Rows.Count - 1) 'sonuncu satır siliniyor

            ex = 4
            'Ders Tarihlerini alıyor
            Do While (Len(Trim(exapp.Cells(4, ex).Value)) > 0 Or Len(Trim(exapp.Cells(5, ex).Value)) > 0)
                excel_deger = Trim(exapp.Cells(4, ex).Value)

                ' gun keeps the last day name seen, so with D4 = "PAZARTESİ", E4 empty and E5
                ' filled, column E also counts as Monday; columns before any day name match none
                ' of the checks below.
                If Len(excel_deger) > 0 Then gun = excel_deger

                '5. Satırdaki ders tarihlerine karşılık olan kolonu belirliyor
                If (Trim(gun) = "PAZARTESİ") Then
                    ' Day names must match exactly, including the Turkish letters. Only the first
                    ' two characters of the row-5 text, trimmed, are kept; shorter or empty text
                    ' is kept as it is.
                    gun_aciklama = exapp.Cells(5, ex).Value
                    PAZARTESI.Rows.Add(Trim(Strings.Left(gun_aciklama, 2)))
                End If
                If (Trim(gun) = "SALI") Then
                    gun_aciklama = exapp.Cells(5, ex).Value
                    SALI.Rows.Add(Trim(Strings.Left(gun_aciklama, 2)))
                End If
                If (Trim(gun) = "ÇARŞAMBA") Then
                    gun_aciklama = exapp.Cells(5, ex).Value
                    CARSAMBA.Rows.Add(Trim(Strings.Left(gun_aciklama, 2)))
                End If
                If (Trim(gun) = "PERŞEMBE") Then
                    gun_aciklama = exapp.Cells(5, ex).Value
                    PERSEMBE.Rows.Add(Trim(Strings.Left(gun_aciklama, 2)))
                End If
                If (Trim(gun) = "CUMA") Then
                    gun_aciklama = exapp.Cells(5, ex).Value
                    CUMA.Rows.Add(Trim(Strings.Left(gun_aciklama, 2)))
                End If
                If (Trim(gun) = "CUMARTESİ") Then
                    gun_aciklama = exapp.Cells(5, ex).Value
                    CUMARTESI.Rows.Add(Trim(Strings.Left(gun_aciklama, 2)))
                End If
                If (Trim(gun) = "PAZAR") Then
                    gun_aciklama = exapp.Cells(5, ex).Value
                    PAZAR.Rows.Add(Trim(Strings.Left(gun_aciklama, 2)))
                End If

                ex = ex + 1
            Loop

            ' ex is still 4 only when column D had neither a day name nor row-5 text.
            If ex = 4 Then
                MsgBox("          Excel Tablonuzda Haftanin Gunlerine Ait Ders Bulunamadi.", MsgBoxStyle.OkOnly, "Hata")
                ExcelBekle.Visible = False
                exapp.Workbooks.Close()
                exapp.Quit()
                Exit Sub
            End If

            Dim gun_sayisi(8) As String
            ' Counts are stored as text; comparing them with the Integer bilgi below converts them
            ' back to numbers, so the comparison is numeric.
            gun_sayisi(1) = (PAZARTESI.Rows.Count)
            gun_sayisi(2) = (SALI.Rows.Count)
            gun_sayisi(3) = (CARSAMBA.Rows.Count)
            gun_sayisi(4) = (PERSEMBE.Rows.Count)
            gun_sayisi(5) = (CUMA.Rows.Count)
            gun_sayisi(6) = (CUMARTESI.Rows.Count)
            gun_sayisi(7) = (PAZAR.Rows.Count)

            'En fazla ders yapan gün sayısını buluyor
            bilgi = gun_sayisi(1)
            ' Keeps the largest count: with rows 6, 8, 5, 6, 4, 0, 0, bilgi ends as 8.
            If (gun_sayisi(2) > bilgi) Then bilgi = gun_sayisi(2)
            If (gun_sayisi(3) > bilgi) Then bilgi = gun_sayisi(3)
            If (gun_sayisi(4) > bilgi) Then bilgi = gun_sayisi(4)
            If (gun_sayisi(5) > bilgi) Then bilgi = gun_sayisi(5)
            If (gun_sayisi(6) > bilgi) Then bilgi = gun_sayisi(6)
            If (gun_sayisi(7) > bilgi) Then bilgi = gun_sayisi(7)

            'Datagridview'in geniş olan gün sayısı kadar kolonu oluşturulur, genişliği ayarlanır ve toplam 7 satır daha eklenir 7 gün için.
            DataGridView2.ColumnCount = bilgi
            ders_sayisi = bilgi
            For x = 0 To DataGridView2.Columns.Count - 1
                DataGridView2.Columns(x).Width = 90
            Next

            ' Adds 4 pixels to the column widths for the border, so 8 columns make the grid 724
            ' wide.
            DataGridView2.Width = (DataGridView2.Columns.Count * 90) + 4
            DataGridView2.Rows.Add(7)

            ExcelBekle.Visible = False

            exapp.Workbooks.Close()
            exapp.Quit()
            Catch hata As Exception
                ExcelBekle.Visible = False
                exapp.Workbooks.Close()
                exapp.Quit()
                Throw
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Writes one pipe-separated line per weekday from DataGridView2 into the page's fields, adds a
    ''' program id, clicks the page's button and blocks until the page sets its status; it returns
    ''' False only for the status "HATA" and True for anything else.
    ''' </summary>
    Function program_gonder(ByVal idno As String)
        Dim veri, program, gun_program_yaz As String
        Dim i As Integer

        'Nordazo programındaki pazartesi gününe ait yazıyı oluşturuyor
        gun_program_yaz = "*"

        ' "*" means nothing has been added yet: the first cell replaces it and later cells are
        ' appended after "|", and an empty cell becomes "-". Cells "MAT", empty and "FEN" give
        ' "MAT|-|FEN".
        For i = 0 To ders_sayisi - 1
            veri = DataGridView2.Rows(0).Cells(i).Value
            If gun_program_yaz = "*" Then
                If (Len(veri) = 0) Then gun_program_yaz = "-" Else gun_program_yaz = veri
            Else
                If (Len(veri) = 0) Then gun_program_yaz += "|" & "-" Else gun_program_yaz = gun_program_yaz & "|" & veri
            End If
        Next

        ' The page must already contain an element with each id used here, so Button7_Click must
        ' have run and the page must be loaded before this is called.
        WebBrowser1.Document.GetElementById("pazartesi").InnerText = gun_program_yaz

        'Nordazo programındaki sali gününe ait yazıyı oluşturuyor
        gun_program_yaz = "*"

        For i = 0 To ders_sayisi - 1
            ' Row 1 is Tuesday; the same joining rule as for Monday applies.
            veri = DataGridView2.Rows(1).Cells(i).Value
            If gun_program_yaz = "*" Then
                If (Len(veri) = 0) Then gun_program_yaz = "-" Else gun_program_yaz = veri
            Else
                If (Len(veri) = 0) Then gun_program_yaz += "|" & "-" Else gun_program_yaz = gun_program_yaz & "|" & veri
            End If
        Next

        WebBrowser1.Document.GetElementById("sali").InnerText = gun_program_yaz

        'Nordazo programındaki carsamba gününe ait yazıyı oluşturuyor
        gun_program_yaz = "*"

        For i = 0 To ders_sayisi - 1
            ' Row 2 is Wednesday.
            veri = DataGridView2.Rows(2).Cells(i).Value
            If gun_program_yaz = "*" Then
                If (Len(veri) = 0) Then gun_program_yaz = "-" Else gun_program_yaz = veri
            Else
                If (Len(veri) = 0) Then gun_program_yaz += "|" & "-" Else gun_program_yaz = gun_program_yaz & "|" & veri
            End If
        Next

        WebBrowser1.Document.GetElementById("carsamba").InnerText = gun_program_yaz

        'Nordazo programındaki persembe gününe ait yazıyı oluşturuyor
        gun_program_yaz = "*"

        For i = 0 To ders_sayisi - 1
            ' Row 3 is Thursday.
            veri = DataGridView2.Rows(3).Cells(i).Value
            If gun_program_yaz = "*" Then
                If (Len(veri) = 0) Then gun_program_yaz = "-" Else gun_program_yaz = veri
            Else
                If (Len(veri) = 0) Then gun_program_yaz += "|" & "-" Else gun_program_yaz = gun_program_yaz & "|" & veri
            End If
        Next

        WebBrowser1.Document.GetElementById("persembe").InnerText = gun_program_yaz

        'Nordazo programındaki cuma gününe ait yazıyı oluşturuyor
        gun_program_yaz = "*"

        For i = 0 To ders_sayisi - 1
            ' Row 4 is Friday.
            veri = DataGridView2.Rows(4).Cells(i).Value
            If gun_program_yaz = "*" Then
                If (Len(veri) = 0) Then gun_program_yaz = "-" Else gun_program_yaz = veri
            Else
                If (Len(veri) = 0) Then gun_program_yaz += "|" & "-" Else gun_program_yaz = gun_program_yaz & "|" & veri
            End If
        Next

        WebBrowser1.Document.GetElementById("cuma").InnerText = gun_program_yaz

        'Nordazo programındaki cumartesi gününe ait yazıyı oluşturuyor
        gun_program_yaz = "*"

        For i = 0 To ders_sayisi - 1
            ' Row 5 is Saturday.
            veri = DataGridView2.Rows(5).Cells(i).Value
            If gun_program_yaz = "*" Then
                If (Len(veri) = 0) Then gun_program_yaz = "-" Else gun_program_yaz = veri
            Else
                If (Len(veri) = 0) Then gun_program_yaz += "|" & "-" Else gun_program_yaz = gun_program_yaz & "|" & veri
            End If
        Next

        WebBrowser1.Document.GetElementById("cumartesi").InnerText = gun_program_yaz

        'Nordazo programındaki pazar gününe ait yazıyı oluşturuyor
        gun_program_yaz = "*"

        For i = 0 To ders_sayisi - 1
            ' Row 6 is Sunday.
            veri = DataGridView2.Rows(6).Cells(i).Value
            If gun_program_yaz = "*" Then
                If (Len(veri) = 0) Then gun_program_yaz = "-" Else gun_program_yaz = veri
            Else
                If (Len(veri) = 0) Then gun_program_yaz += "|" & "-" Else gun_program_yaz = gun_program_yaz & "|" & veri
            End If
        Next

        WebBrowser1.Document.GetElementById("pazar").InnerText = gun_program_yaz

        Dim gun_saat(7) As String
        gun_saat(0) = Now().Year
        gun_saat(1) = Now().Month
        gun_saat(2) = Now().Day
        gun_saat(3) = Now().Hour
        gun_saat(4) = Now().Minute
        gun_saat(5) = Now().Second
        gun_saat(6) = Now().Millisecond
        gun_saat(7) = idno

        ' The parts are joined without padding or separators: after the year, month 3, day 5, hour
        ' 9, minute 7, second 4, millisecond 12 and idno "42" give "359741242".
        program = gun_saat(0) & gun_saat(1) & gun_saat(2) & gun_saat(3) & gun_saat(4) & gun_saat(5) & gun_saat(6) & gun_saat(7)

        WebBrowser1.Document.GetElementById("program_id").InnerText = program
        WebBrowser1.Document.GetElementById("ogretmen_id").InnerText = idno
        ' Clearing the status first makes the wait loop below see only the status written after
        ' this click.
        WebBrowser1.Document.GetElementById("durum").InnerText = ""
        WebBrowser1.Document.All("tikla2").InvokeMember("click")

        Dim fr As String = ""
        ' DoEvents lets the browser run the page's handler while this loops, until the page writes
        ' any non-empty status.
        Dim Bekleme_Sonu As Date = Now.AddMinutes(1)
        Do
            fr = WebBrowser1.Document.GetElementById("durum").InnerText
            Application.DoEvents()
        Loop Until Len(fr) > 0 Or Now > Bekleme_Sonu
        ' A page that gives no answer within a minute counts as a failed request.
        If Len(fr) = 0 Then fr = "HATA"

        ' Only the exact text "HATA" counts as failure.
        If fr = "HATA" Then Return False
        Return True
    End Function
End Class
