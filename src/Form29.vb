Partial Public Class Form29
    Inherits System.Windows.Forms.Form

    Friend WithEvents DataGridViewTextBoxColumn19 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents OgretmenlerTableAdapter As BeldaZa.smsdataDataSetTableAdapters.ogretmenlerTableAdapter
    Friend WithEvents OgretmenlerBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents OgretmenlerDataGridView As System.Windows.Forms.DataGridView
    Friend WithEvents DataGridViewTextBoxColumn20 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn21 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn22 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn23 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn24 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Diger_kisilerTableAdapter As BeldaZa.smsdataDataSetTableAdapters.diger_kisilerTableAdapter
    Friend WithEvents Diger_kisilerBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents Diger_kisilerDataGridView As System.Windows.Forms.DataGridView
    Friend WithEvents DataGridViewTextBoxColumn25 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn26 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn27 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn28 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn29 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Button10 As System.Windows.Forms.Button
    Friend WithEvents Button11 As System.Windows.Forms.Button
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents RadioButton2 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton1 As System.Windows.Forms.RadioButton
    Friend WithEvents Button12 As System.Windows.Forms.Button
    Friend WithEvents Button13 As System.Windows.Forms.Button
    Friend WithEvents Button16 As System.Windows.Forms.Button
    Friend WithEvents Button17 As System.Windows.Forms.Button
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents TextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents Button14 As System.Windows.Forms.Button
    Friend WithEvents Button15 As System.Windows.Forms.Button
    Friend WithEvents Button18 As System.Windows.Forms.Button
    Friend WithEvents Button19 As System.Windows.Forms.Button
    Friend WithEvents Button20 As System.Windows.Forms.Button
    Friend WithEvents Button21 As System.Windows.Forms.Button
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents TextBox3 As System.Windows.Forms.TextBox
    Friend WithEvents Button22 As System.Windows.Forms.Button
    Friend WithEvents Button23 As System.Windows.Forms.Button
    Friend WithEvents Button24 As System.Windows.Forms.Button
    Friend WithEvents Button25 As System.Windows.Forms.Button
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents Label37 As System.Windows.Forms.Label
    Friend WithEvents TextBox4 As System.Windows.Forms.TextBox
    Friend WithEvents ExcelBekle As System.Windows.Forms.Label
    Friend WithEvents Gonderim_gecmisiBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents Gonderim_gecmisiTableAdapter As BeldaZa.smsdataDataSetTableAdapters.gonderim_gecmisiTableAdapter

    ''' <summary>
    ''' Builds the provider's JSON request by hand from Kullanici_Adi, Sifresi, Gonderen_Adi and the
    ''' first Mesaj_Adeti entries of Numaralar and Mesajlar, posts it, stores the id part of the
    ''' reply in Mesaj_ID and returns the three-character result code. It has no As clause, so it
    ''' returns Object holding that string.
    ''' </summary>
    Function Mesaj_Gonder()
        Dim baslik, gonder, cevir, gelen As String
        Dim i As Integer
        Dim istek As Object

        gonder = "{""Credential"":{""Username"":""" & JsonMetni(Kullanici_Adi) & """,""Password"":""" & JsonMetni(Sifresi) & """,""ResellerID"":2},"
        cevir = ""
        For i = 0 To Mesaj_Adeti - 1
            cevir = cevir + "{""Msisdn"":""" & JsonMetni(Numaralar(i)) & """,""Name"":"""",""Surname"":"""",""CustomField1"":""[Mesaj1]:" & JsonMetni(Mesajlar(i)) & """},"
        Next
        ' With Mesaj_Adeti of zero, cevir is empty and Remove(-1) throws, so callers must pass at
        ' least one recipient.
        cevir = cevir.Remove(cevir.Length - 1) ' Son virguleyi sil
        ' Leaves the Sms object open with a trailing comma so the fields in baslik continue it.
        cevir = """Sms"":{""ToMsisdns"":[" & cevir & "],"
        ' The closing "}}" ends both the Sms object and the root object. The final body is
        ' therefore gonder, then cevir, then these fields, joined on the next line.
        baslik = """ToGroups"":[],""IsCreateFromTeplate"":true,""SmsTitle"":""" & JsonMetni(Gonderen_Adi) & """,""SmsContent"":""[Mesaj1]"",""RequestGuid"":"""",""CanSendSmsToDuplicateMsisdn"":false,""SmsSendingType"":""ByNumber"",""SmsCoding"":""String"",""SenderName"":""" & JsonMetni(Gonderen_Adi) & """,""Route"":0,""ValidityPeriod"":0,""DataCoding"":""Default""}}"
        baslik = gonder & cevir & baslik

        istek = CreateObject("MSXML2.ServerXMLHTTP")
        ' The False argument makes the call synchronous, so send blocks the UI thread until the
        ' reply or a failure arrives.
        istek.Open("POST", "https://api2.ekomesaj.com/json/syncreply/SendInstantSms", False)

        istek.setRequestHeader("Content-Type", "application/json")
        istek.send(baslik)
        gelen = istek.ResponseText
        Dim code As String
        i = gelen.IndexOf(",")
        ' The id is read as raw text from index 13 up to the first comma. If there is no comma
        ' (IndexOf returns -1) or the comma sits before index 13, the id is left empty.
        If i >= 13 Then
            Mesaj_ID = gelen.Substring(13, i - 13)
        Else
            Mesaj_ID = ""
        End If

        Dim kod_yazisi As Integer
        ' The offset 6 skips the four letters of "Code" plus the two characters after them. If
        ' "Code" is absent, IndexOf gives -1, so the start becomes 5 and three unrelated
        ' characters are returned without error.
        kod_yazisi = gelen.IndexOf("Code") + 6
        code = Mid(gelen, kod_yazisi + 1, 3)

        Return code

    End Function

    Private Function JsonMetni(deger As String) As String
        If deger Is Nothing Then Return ""
        Dim sb As New System.Text.StringBuilder()
        For Each c As Char In deger
            Select Case c
                Case """"c : sb.Append("\""")
                Case "\"c : sb.Append("\\")
                Case Else
                    If AscW(c) < 32 Then
                        sb.Append("\u" & AscW(c).ToString("x4"))
                    Else
                        sb.Append(c)
                    End If
            End Select
        Next
        Return sb.ToString()
    End Function

    Function Kod_Bul(Yazi As String)
        Dim kod_yazisi As Integer
        Dim code As String
        kod_yazisi = Yazi.IndexOf("Code") + 6
        code = Mid(Yazi, kod_yazisi + 1, 3)
        Return code
    End Function

    ''' <summary>
    ''' Scans the three source grids and copies every row whose date matches the chosen day and
    ''' month into DataGridView1 to DataGridView4, each row with a ticked first column. It then
    ''' writes the per-grid counts to the labels and always returns 1.
    ''' </summary>
    Function ListeleriDoldur()
        ExcelBekle.Visible = True
        ' Refresh paints the label right away, because the loops below run on the UI thread and
        ' nothing repaints until they finish.
        ExcelBekle.Refresh()
        Dim i, bugun_gun, bugun_ay, doldurulan_sayisi, satir_sayisi As Integer
        ' The combo text is converted implicitly to Integer, so text that is not a number throws
        ' InvalidCastException.
        bugun_gun = ComboBox1.Text
        ' SelectedIndex 0 means month 1. With nothing selected, -1 + 1 gives 0, which matches no
        ' date.
        bugun_ay = ComboBox2.SelectedIndex + 1
        ' Clearing first makes each counter equal the index of the row just added, which the
        ' colouring lines rely on.
        DataGridView1.Rows.Clear()
        DataGridView2.Rows.Clear()
        DataGridView3.Rows.Clear()
        DataGridView4.Rows.Clear()
        doldurulan_sayisi = 0
        satir_sayisi = 0

        Dim tarih As Date
        If OgrencilerDataGridView.Rows.Count > 0 Then
            For i = 0 To OgrencilerDataGridView.Rows.Count - 1

                ' A cell that is empty or DBNull cannot convert to Date and throws. Only month and
                ' day are compared and the year is ignored, so 15 March of any year matches day 15
                ' with March selected.
                tarih = OgrencilerDataGridView.Rows(i).Cells(3).Value
                If (tarih.Month = bugun_ay And tarih.Day = bugun_gun) Then
                    DataGridView1.Rows.Add(True, Trim(OgrencilerDataGridView.Rows(i).Cells(1).Value), Trim(OgrencilerDataGridView.Rows(i).Cells(4).Value), Trim(OgrencilerDataGridView.Rows(i).Cells(8).Value))
                    DataGridView1.Rows(doldurulan_sayisi).Cells(0).Style.BackColor = SecAnaRenk
                    DataGridView1.Rows(doldurulan_sayisi).Cells(1).Style.BackColor = SecAltRenk
                    DataGridView1.Rows(doldurulan_sayisi).Cells(2).Style.BackColor = SecAltRenk
                    DataGridView1.Rows(doldurulan_sayisi).Cells(3).Style.BackColor = SecAltRenk
                    doldurulan_sayisi = doldurulan_sayisi + 1
                End If

                ' A second date column in the same student row drives DataGridView2, so one source
                ' row can add a row to both grids. Each grid keeps its own counter.
                tarih = OgrencilerDataGridView.Rows(i).Cells(7).Value
                If (tarih.Month = bugun_ay And tarih.Day = bugun_gun) Then
                    ' Cell 8 is copied here as well as into the DataGridView1 row, so both rows
                    ' built from one source row share that value.
                    DataGridView2.Rows.Add(True, Trim(OgrencilerDataGridView.Rows(i).Cells(5).Value), Trim(OgrencilerDataGridView.Rows(i).Cells(8).Value))
                    DataGridView2.Rows(satir_sayisi).Cells(0).Style.BackColor = SecAnaRenk
                    DataGridView2.Rows(satir_sayisi).Cells(1).Style.BackColor = SecAltRenk
                    DataGridView2.Rows(satir_sayisi).Cells(2).Style.BackColor = SecAltRenk
                    satir_sayisi = satir_sayisi + 1
                End If

            Next
        End If
        ' The Integer counts are converted implicitly to label text.
        Label19.Text = doldurulan_sayisi
        Label21.Text = satir_sayisi

        '**********************************************
        '***************   OGRETMENLER   **************
        '**********************************************
        doldurulan_sayisi = 0
        If OgretmenlerDataGridView.Rows.Count > 0 Then
            For i = 0 To OgretmenlerDataGridView.Rows.Count - 1

                tarih = OgretmenlerDataGridView.Rows(i).Cells(3).Value
                If (tarih.Month = bugun_ay And tarih.Day = bugun_gun) Then
                    DataGridView3.Rows.Add(True, Trim(OgretmenlerDataGridView.Rows(i).Cells(1).Value), Trim(OgretmenlerDataGridView.Rows(i).Cells(4).Value))
                    DataGridView3.Rows(doldurulan_sayisi).Cells(0).Style.BackColor = SecAnaRenk
                    DataGridView3.Rows(doldurulan_sayisi).Cells(1).Style.BackColor = SecAltRenk
                    DataGridView3.Rows(doldurulan_sayisi).Cells(2).Style.BackColor = SecAltRenk
                    doldurulan_sayisi = doldurulan_sayisi + 1
                End If

            Next

        End If
        Label23.Text = doldurulan_sayisi

        '**********************************************
        '**************   DIGER KISILER  **************
        '**********************************************

        doldurulan_sayisi = 0
        If Diger_kisilerDataGridView.Rows.Count > 0 Then
            For i = 0 To Diger_kisilerDataGridView.Rows.Count - 1

                ' In this grid the date is in cell 2, not cell 3 as in the student and teacher
                ' grids.
                tarih = Diger_kisilerDataGridView.Rows(i).Cells(2).Value
                If (tarih.Month = bugun_ay And tarih.Day = bugun_gun) Then
                    DataGridView4.Rows.Add(True, Trim(Diger_kisilerDataGridView.Rows(i).Cells(1).Value), Trim(Diger_kisilerDataGridView.Rows(i).Cells(3).Value))
                    DataGridView4.Rows(doldurulan_sayisi).Cells(0).Style.BackColor = SecAnaRenk
                    DataGridView4.Rows(doldurulan_sayisi).Cells(1).Style.BackColor = SecAltRenk
                    DataGridView4.Rows(doldurulan_sayisi).Cells(2).Style.BackColor = SecAltRenk
                    doldurulan_sayisi = doldurulan_sayisi + 1
                End If

            Next

        End If
        Label25.Text = doldurulan_sayisi


        ExcelBekle.Visible = False
        Return (1)

    End Function

End Class
