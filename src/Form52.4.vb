Partial Public Class Form52
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Declared without an As clause, so the return type is Object and callers get a boxed Boolean.
    ''' It is False only when the page's status text is exactly "HATA", and True for any other
    ''' non-empty status.
    ''' </summary>
    Function program_gonder_ort(ByVal sinif As String)
        ' Each day has a pair of strings: the lesson-name list and the free-period list.
        Dim pazartesi, pazartesi_bos As String

        Dim salis, sali_bos As String

        Dim carsamba, carsamba_bos As String

        Dim persembe, persembe_bos As String

        Dim cuma, cuma_bos As String


        Dim cumartesi, cumartesi_bos As String

        Dim pazar, pazar_bos As String

        ' "*" marks a list that has had nothing added yet. The loops use it to tell the first
        ' cell, which replaces it, from later cells, which are appended after "|". A free-period
        ' list that never gets a value is sent as "*".
        pazartesi = "*"
        pazartesi_bos = "*"

        salis = "*"
        sali_bos = "*"

        carsamba = "*"
        carsamba_bos = "*"

        persembe = "*"
        persembe_bos = "*"

        cuma = "*"
        cuma_bos = "*"

        cumartesi = "*"
        cumartesi_bos = "*"

        pazar = "*"
        pazar_bos = "*"

        ' --------------------------------Pazartesi Veri Al-------------------------------
        Dim ders_adi As String
        Dim ders_bos As String

        ' Worked example for one row: names "Math", empty, "Art" become "Math|-|Art", so the list
        ' keeps one slot per column.
        For i = 0 To ders_sayisi_orta - 1
            ' Value is an Object converted to String on assignment. A cell holding Nothing gives
            ' Len 0 and is handled as an empty lesson.
            ders_adi = DataGridView6.Rows(0).Cells(i).Value
            ders_bos = DataGridView5.Rows(0).Cells(i).Value

            If pazartesi = "*" Then
                ' An empty name is written as "-" rather than skipped, so each position in the
                ' pipe-separated list still matches its column.
                If Len(ders_adi) = 0 Then
                    pazartesi = "-"
                Else
                    pazartesi = ders_adi
                End If
            Else
                If Len(ders_adi) = 0 Then
                    pazartesi = pazartesi & "|" & "-"
                Else
                    pazartesi = pazartesi & "|" & ders_adi
                End If

            End If
            ' Empty free-period cells are dropped, so this list has no placeholders. Cells "",
            ' "3", "5" give "3|5", and its positions do not line up with columns.
            If Len(ders_bos) > 0 Then

                If pazartesi_bos = "*" Then
                    pazartesi_bos = ders_bos
                Else
                    pazartesi_bos = pazartesi_bos & "|" & ders_bos
                End If
            End If
        Next i
        ' Each day's strings are written only after its whole row has been read. Both pairs of
        ' loops use the same element ids, so these fields hold whatever the most recent call
        ' wrote.
        WebBrowser1.Document.GetElementById("pazartesis").InnerText = pazartesi
        WebBrowser1.Document.GetElementById("pazartesibos").InnerText = pazartesi_bos

        ' -------------------------------------Salı veri göndər----------------------------
        For i = 0 To ders_sayisi_orta - 1
            ' Same row-building as the first day, applied to row 1. Each later block moves down
            ' one row and writes to its own pair of ids.
            ders_adi = DataGridView6.Rows(1).Cells(i).Value
            ders_bos = DataGridView5.Rows(1).Cells(i).Value

            If salis = "*" Then
                If Len(ders_adi) = 0 Then
                    salis = "-"
                Else
                    salis = ders_adi
                End If

            Else
                If Len(ders_adi) = 0 Then
                    salis = salis & "|" & "-"
                Else
                    salis = salis & "|" & ders_adi
                End If

            End If
            If Len(ders_bos) > 0 Then

                If sali_bos = "*" Then
                    sali_bos = ders_bos
                Else
                    sali_bos = sali_bos & "|" & ders_bos
                End If
            End If
        Next i
        WebBrowser1.Document.GetElementById("salis").InnerText = salis
        WebBrowser1.Document.GetElementById("salibos").InnerText = sali_bos
        ' ------------------------------------------------Çarşamba veri göndər-------------
        For i = 0 To ders_sayisi_orta - 1
            ders_adi = DataGridView6.Rows(2).Cells(i).Value
            ders_bos = DataGridView5.Rows(2).Cells(i).Value

            If carsamba = "*" Then
                If Len(ders_adi) = 0 Then
                    carsamba = "-"
                Else
                    carsamba = ders_adi
                End If
            Else
                If Len(ders_adi) = 0 Then
                    carsamba = carsamba & "|" & "-"
                Else
                    carsamba = carsamba & "|" & ders_adi
                End If

            End If
            If Len(ders_bos) > 0 Then

                If carsamba_bos = "*" Then
                    carsamba_bos = ders_bos
                Else
                    carsamba_bos = carsamba_bos & "|" & ders_bos
                End If
            End If
        Next i
        WebBrowser1.Document.GetElementById("carsambas").InnerText = carsamba
        WebBrowser1.Document.GetElementById("carsambabos").InnerText = carsamba_bos
        ' ---------------------------------------Perşembe veri göndər----------------------
        For i = 0 To ders_sayisi_orta - 1
            ders_adi = DataGridView6.Rows(3).Cells(i).Value
            ders_bos = DataGridView5.Rows(3).Cells(i).Value

            If persembe = "*" Then
                If Len(ders_adi) = 0 Then
                    persembe = "-"
                Else
                    persembe = ders_adi
                End If
            Else
                If Len(ders_adi) = 0 Then
                    persembe = persembe & "|" & "-"
                Else
                    persembe = persembe & "|" & ders_adi
                End If

            End If
            If Len(ders_bos) > 0 Then

                If persembe_bos = "*" Then
                    persembe_bos = ders_bos
                Else
                    persembe_bos = persembe_bos & "|" & ders_bos
                End If
            End If
        Next i
        WebBrowser1.Document.GetElementById("persembes").InnerText = persembe
        WebBrowser1.Document.GetElementById("persembebos").InnerText = persembe_bos
        ' ------------------------------------Cuma veri Göndərilir---------------------------
        For i = 0 To ders_sayisi_orta - 1
            ders_adi = DataGridView6.Rows(4).Cells(i).Value
            ders_bos = DataGridView5.Rows(4).Cells(i).Value

            If cuma = "*" Then
                If Len(ders_adi) = 0 Then
                    cuma = "-"
                Else
                    cuma = ders_adi
                End If
            Else
                If Len(ders_adi) = 0 Then
                    cuma = cuma & "|" & "-"
                Else
                    cuma = cuma & "|" & ders_adi
                End If

            End If
            If Len(ders_bos) > 0 Then

                If cuma_bos = "*" Then
                    cuma_bos = ders_bos
                Else
                    cuma_bos = cuma_bos & "|" & ders_bos
                End If
            End If
        Next i
        WebBrowser1.Document.GetElementById("cumas").InnerText = cuma
        WebBrowser1.Document.GetElementById("cumabos").InnerText = cuma_bos
        '----------------------------------------Cumartesi veri göndər--------------------------
        For i = 0 To ders_sayisi_orta - 1
            ders_adi = DataGridView6.Rows(5).Cells(i).Value
            ders_bos = DataGridView5.Rows(5).Cells(i).Value

            If cumartesi = "*" Then
                If Len(ders_adi) = 0 Then
                    cumartesi = "-"
                Else
                    cumartesi = ders_adi
                End If
            Else
                If Len(ders_adi) = 0 Then
                    cumartesi = cumartesi & "|" & "-"
                Else
                    cumartesi = cumartesi & "|" & ders_adi
                End If

            End If
            If Len(ders_bos) > 0 Then

                If cumartesi_bos = "*" Then
                    cumartesi_bos = ders_bos
                Else
                    cumartesi_bos = cumartesi_bos & "|" & ders_bos
                End If
            End If
        Next i
        WebBrowser1.Document.GetElementById("cumartesis").InnerText = cumartesi
        WebBrowser1.Document.GetElementById("cumartesibos").InnerText = cumartesi_bos
        '---------------------------------------Pazar veri göndər------------------------------
        For i = 0 To ders_sayisi_orta - 1
            ' Row 6 is the last row read, so both grids need at least seven rows or Rows(6)
            ' throws.
            ders_adi = DataGridView6.Rows(6).Cells(i).Value
            ders_bos = DataGridView5.Rows(6).Cells(i).Value

            If pazar = "*" Then
                If Len(ders_adi) = 0 Then
                    pazar = "-"
                Else
                    pazar = ders_adi
                End If
            Else
                If Len(ders_adi) = 0 Then
                    pazar = pazar & "|" & "-"
                Else
                    pazar = pazar & "|" & ders_adi
                End If

            End If
            If Len(ders_bos) > 0 Then

                If pazar_bos = "*" Then
                    pazar_bos = ders_bos
                Else
                    pazar_bos = pazar_bos & "|" & ders_bos
                End If
            End If
        Next i
        ' By this point all fourteen day fields on the page have been filled before the id and
        ' class are set.
        WebBrowser1.Document.GetElementById("pazars").InnerText = pazar
        WebBrowser1.Document.GetElementById("pazarbos").InnerText = pazar_bos
        Dim sonuc As String
        Dim program_adi As String
        ' dizi(7) has eight slots, indexes 0 to 7: seven time parts plus the counter.
        Dim dizi(7) As String
        ' Each Integer part is turned into its decimal text when stored in the String array, with
        ' no leading zeros.
        dizi(0) = Now.Year
        dizi(1) = Now.Month
        dizi(2) = Now.Day
        dizi(3) = Now.Hour
        dizi(4) = Now.Minute
        dizi(5) = Now.Second
        dizi(6) = Now.Millisecond
        dizi(7) = saydir
        ' The parts are joined with no separators or padding. For example, month 3 adds "3" and
        ' millisecond 45 adds "45", so the id is the digit runs in order followed by the counter.
        program_adi = String.Concat(dizi)
        ' Incremented only after the id is built, so the next call from either function uses the
        ' next value.
        saydir = saydir + 1
        WebBrowser1.Document.GetElementById("program_id_s").InnerText = program_adi
        ' The class name is written as passed in, with no check for an empty value.
        WebBrowser1.Document.GetElementById("sinif_adi").InnerText = sinif
        ' Clearing the status before the click lets the wait loop detect the new answer. Text left
        ' over from an earlier submission would end the loop at once.
        WebBrowser1.Document.GetElementById("durum").InnerText = ""
        ' Document.All finds the element by name or id, and InvokeMember raises its click inside
        ' the page. The outcome is expected to show up as text in "durum".
        WebBrowser1.Document.All("tikla3").InvokeMember("click")
        sonuc = ""
        ' Polling loop that ends when "durum" gains text or after a minute. DoEvents lets the browser control
        ' and the form process messages, so page scripts can update the element. Other UI events,
        ' including ones that call these functions, can also run during the wait.
        Dim Bekleme_Sonu As Date = Now.AddMinutes(1)
        Do
            sonuc = WebBrowser1.Document.GetElementById("durum").InnerText
            Application.DoEvents()
        Loop Until Len(sonuc) > 0 Or Now > Bekleme_Sonu
        ' A page that gives no answer within a minute counts as a failed request.
        If Len(sonuc) = 0 Then sonuc = "HATA"

        ' Only the exact text "HATA" counts as failure. Any other non-empty status, even
        ' whitespace, returns True.
        If sonuc = "HATA" Then
            Return False
        Else
            Return True
        End If
    End Function
    ''' <summary>
    ''' Same steps as program_gonder_ort, but lesson names come from DataGridView7 and free periods
    ''' from DataGridView8, over ders_sayisi_ilk columns. It writes the same element ids and clicks
    ''' the same control.
    ''' </summary>
    Function program_gonder_ilk(ByVal sinif As String)
        Dim pazartesi, pazartesi_bos As String

        Dim salis, sali_bos As String

        Dim carsamba, carsamba_bos As String

        Dim persembe, persembe_bos As String

        Dim cuma, cuma_bos As String


        Dim cumartesi, cumartesi_bos As String

        Dim pazar, pazar_bos As String

        ' The locals start from "*" on every call, so lists never carry over from an earlier
        ' submission.
        pazartesi = "*"
        pazartesi_bos = "*"

        salis = "*"
        sali_bos = "*"

        carsamba = "*"
        carsamba_bos = "*"

        persembe = "*"
        persembe_bos = "*"

        cuma = "*"
        cuma_bos = "*"

        cumartesi = "*"
        cumartesi_bos = "*"

        pazar = "*"
        pazar_bos = "*"

        ' --------------------------------Pazartesi Veri Al-------------------------------
        Dim ders_adi As String
        Dim ders_bos As String

        ' Every row 0 to 6 of both grids must have cells up to index ders_sayisi_ilk - 1.
        For i = 0 To ders_sayisi_ilk - 1
            ' Here DataGridView7 supplies the names and DataGridView8 the free periods. Swapping
            ' them would send free-period values as lesson names with "-" placeholders.
            ders_adi = DataGridView7.Rows(0).Cells(i).Value
            ders_bos = DataGridView8.Rows(0).Cells(i).Value

            If pazartesi = "*" Then
                ' An empty name becomes "-", so the list keeps one slot per column, as in
                ' program_gonder_ort.
                If Len(ders_adi) = 0 Then
                    pazartesi = "-"
                Else
                    pazartesi = ders_adi
                End If
            Else
                If Len(ders_adi) = 0 Then
                    pazartesi = pazartesi & "|" & "-"
                Else
                    pazartesi = pazartesi & "|" & ders_adi
                End If

            End If
            ' Only non-empty free-period cells are kept, so this list can be shorter than the
            ' column count.
            If Len(ders_bos) > 0 Then

                If pazartesi_bos = "*" Then
                    pazartesi_bos = ders_bos
                Else
                    pazartesi_bos = pazartesi_bos & "|" & ders_bos
                End If
            End If
        Next i
        ' Written to the same ids as program_gonder_ort. The page keeps only the latest values.
        WebBrowser1.Document.GetElementById("pazartesis").InnerText = pazartesi
        WebBrowser1.Document.GetElementById("pazartesibos").InnerText = pazartesi_bos

        ' -------------------------------------Salı veri göndər----------------------------
        For i = 0 To ders_sayisi_ilk - 1
            ' Row 1 is the second day. The following blocks step through rows 2 to 6 the same way.
            ders_adi = DataGridView7.Rows(1).Cells(i).Value
            ders_bos = DataGridView8.Rows(1).Cells(i).Value

            If salis = "*" Then
                If Len(ders_adi) = 0 Then
                    salis = "-"
                Else
                    salis = ders_adi
                End If
            Else
                If Len(ders_adi) = 0 Then
                    salis = salis & "|" & "-"
                Else
                    salis = salis & "|" & ders_adi
                End If

            End If
            If Len(ders_bos) > 0 Then

                If sali_bos = "*" Then
                    sali_bos = ders_bos
                Else
                    sali_bos = sali_bos & "|" & ders_bos
                End If
            End If
        Next i
        WebBrowser1.Document.GetElementById("salis").InnerText = salis
        WebBrowser1.Document.GetElementById("salibos").InnerText = sali_bos
        ' ------------------------------------------------Çarşamba veri göndər-------------
        For i = 0 To ders_sayisi_ilk - 1
            ders_adi = DataGridView7.Rows(2).Cells(i).Value
            ders_bos = DataGridView8.Rows(2).Cells(i).Value

            If carsamba = "*" Then
                If Len(ders_adi) = 0 Then
                    carsamba = "-"
                Else
                    carsamba = ders_adi
                End If
            Else
                If Len(ders_adi) = 0 Then
                    carsamba = carsamba & "|" & "-"
                Else
                    carsamba = carsamba & "|" & ders_adi
                End If

            End If
            If Len(ders_bos) > 0 Then

                If carsamba_bos = "*" Then
                    carsamba_bos = ders_bos
                Else
                    carsamba_bos = carsamba_bos & "|" & ders_bos
                End If
            End If
        Next i
        WebBrowser1.Document.GetElementById("carsambas").InnerText = carsamba
        WebBrowser1.Document.GetElementById("carsambabos").InnerText = carsamba_bos
        ' ---------------------------------------Perşembe veri göndər----------------------
        For i = 0 To ders_sayisi_ilk - 1
            ders_adi = DataGridView7.Rows(3).Cells(i).Value
            ders_bos = DataGridView8.Rows(3).Cells(i).Value

            If persembe = "*" Then
                If Len(ders_adi) = 0 Then
                    persembe = "-"
                Else
                    persembe = ders_adi
                End If
            Else
                If Len(ders_adi) = 0 Then
                    persembe = persembe & "|" & "-"
                Else
                    persembe = persembe & "|" & ders_adi
                End If

            End If
            If Len(ders_bos) > 0 Then

                If persembe_bos = "*" Then
                    persembe_bos = ders_bos
                Else
                    persembe_bos = persembe_bos & "|" & ders_bos
                End If
            End If
        Next i
        WebBrowser1.Document.GetElementById("persembes").InnerText = persembe
        WebBrowser1.Document.GetElementById("persembebos").InnerText = persembe_bos
        ' ------------------------------------Cuma veri Göndərilir---------------------------
        For i = 0 To ders_sayisi_ilk - 1
            ders_adi = DataGridView7.Rows(4).Cells(i).Value
            ders_bos = DataGridView8.Rows(4).Cells(i).Value

            If cuma = "*" Then
                If Len(ders_adi) = 0 Then
                    cuma = "-"
                Else
                    cuma = ders_adi
                End If
            Else
                If Len(ders_adi) = 0 Then
                    cuma = cuma & "|" & "-"
                Else
                    cuma = cuma & "|" & ders_adi
                End If

            End If
            If Len(ders_bos) > 0 Then

                If cuma_bos = "*" Then
                    cuma_bos = ders_bos
                Else
                    cuma_bos = cuma_bos & "|" & ders_bos
                End If
            End If
        Next i
        WebBrowser1.Document.GetElementById("cumas").InnerText = cuma
        WebBrowser1.Document.GetElementById("cumabos").InnerText = cuma_bos
        '----------------------------------------Cumartesi veri göndər--------------------------
        For i = 0 To ders_sayisi_ilk - 1
            ders_adi = DataGridView7.Rows(5).Cells(i).Value
            ders_bos = DataGridView8.Rows(5).Cells(i).Value

            If cumartesi = "*" Then
                If Len(ders_adi) = 0 Then
                    cumartesi = "-"
                Else
                    cumartesi = ders_adi
                End If
            Else
                If Len(ders_adi) = 0 Then
                    cumartesi = cumartesi & "|" & "-"
                Else
                    cumartesi = cumartesi & "|" & ders_adi
                End If

            End If
            If Len(ders_bos) > 0 Then

                If cumartesi_bos = "*" Then
                    cumartesi_bos = ders_bos
                Else
                    cumartesi_bos = cumartesi_bos & "|" & ders_bos
                End If
            End If
        Next i

        WebBrowser1.Document.GetElementById("cumartesis").InnerText = cumartesi
        WebBrowser1.Document.GetElementById("cumartesibos").InnerText = cumartesi_bos
        '---------------------------------------Pazar veri göndər------------------------------
        For i = 0 To ders_sayisi_ilk - 1
            ' Last row read; both grids need at least seven rows.
            ders_adi = DataGridView7.Rows(6).Cells(i).Value
            ders_bos = DataGridView8.Rows(6).Cells(i).Value

            If pazar = "*" Then
                If Len(ders_adi) = 0 Then
                    pazar = "-"
                Else
                    pazar = ders_adi
                End If
            Else
                If Len(ders_adi) = 0 Then
                    pazar = pazar & "|" & "-"
                Else
                    pazar = pazar & "|" & ders_adi
                End If

            End If
            If Len(ders_bos) > 0 Then

                If pazar_bos = "*" Then
                    pazar_bos = ders_bos
                Else
                    pazar_bos = pazar_bos & "|" & ders_bos
                End If
            End If
        Next i
        ' After this the fourteen day fields on the page are complete.
        WebBrowser1.Document.GetElementById("pazars").InnerText = pazar
        WebBrowser1.Document.GetElementById("pazarbos").InnerText = pazar_bos
        Dim sonuc As String
        Dim program_adi As String
        Dim dizi(7) As String
        dizi(0) = Now.Year
        dizi(1) = Now.Month
        dizi(2) = Now.Day
        dizi(3) = Now.Hour
        dizi(4) = Now.Minute
        dizi(5) = Now.Second
        dizi(6) = Now.Millisecond
        ' Uses the counter shared with program_gonder_ort, so ids from both functions keep
        ' increasing across calls.
        dizi(7) = saydir
        ' Joined without separators or padding, in the same digit order as program_gonder_ort.
        program_adi = String.Concat(dizi)
        saydir = saydir + 1
        WebBrowser1.Document.GetElementById("program_id_s").InnerText = program_adi
        WebBrowser1.Document.GetElementById("sinif_adi").InnerText = sinif
        ' Cleared so the loop below waits for a fresh status instead of reading the previous one.
        WebBrowser1.Document.GetElementById("durum").InnerText = ""
        ' Raises the click on the element named or identified as "tikla3" inside the loaded page.
        WebBrowser1.Document.All("tikla3").InvokeMember("click")
        sonuc = ""
        ' Repeats until "durum" holds any text, for at most a minute. DoEvents keeps the message pump running so the
        ' page can write it.
        Dim Bekleme_Sonu As Date = Now.AddMinutes(1)
        Do
            sonuc = WebBrowser1.Document.GetElementById("durum").InnerText
            Application.DoEvents()
        Loop Until Len(sonuc) > 0 Or Now > Bekleme_Sonu
        ' A page that gives no answer within a minute counts as a failed request.
        If Len(sonuc) = 0 Then sonuc = "HATA"

        ' Any status other than the exact text "HATA" returns True.
        If sonuc = "HATA" Then
            Return False
        Else
            Return True
        End If
    End Function
End Class
