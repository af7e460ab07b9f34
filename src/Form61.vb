''' <summary>
''' Lets the user tick students in DataGridView1 and send their parents one or two batches of texts.
''' Button5_Click validates the choice, checks the account with a credit request, fills the shared
''' arrays from the ticked rows and calls Mesaj_Gonder and/or Mesaj_Gonder2, writing a history row
''' after each accepted batch. Label12 holds the running count of ticked rows, and every handler
''' that ticks or unticks rows keeps it in step.
''' </summary>
Public Class Form61

    ''' <summary>
    ''' SecAnaRenk paints the check cell of a ticked row and SecAltRenk paints its other six cells.
    ''' Color.Empty restores the default look when a row is unticked.
    ''' </summary>
    Dim SecAnaRenk As Color = Color.FromArgb(28, 113, 170)
    Dim SecAltRenk As Color = Color.FromArgb(140, 198, 236)

    Dim ws As New com.vatansms.panel.OztekSmsWebService

    ''' <summary>
    ''' Parallel arrays with indexes 0 to 9999 (10,000 slots), where entry i of Numaralar, Mesajlar
    ''' and Mesajlar2 all belong to the same recipient. The send functions read only the first
    ''' Mesaj_Adeti entries. Button5_Click overwrites the arrays on each run without clearing them,
    ''' so older entries past Mesaj_Adeti are ignored rather than removed.
    ''' </summary>
    Public Numaralar(9999) As String
    Public Mesajlar(9999) As String
    Public Mesajlar2(9999) As String
    Public Mesaj_Adeti As Integer

    ''' <summary>
    ''' Read from the stored account row and the sender combo in Button5_Click just before the
    ''' credit check. Both send functions put these values into every request body, so they must be
    ''' set before either function is called.
    ''' </summary>
    Public Kullanici_Adi As String
    Public Sifresi As String
    Public Gonderen_Adi As String

    ''' <summary>
    ''' Set as a side effect by each send function from the service reply. Button5_Click reads it
    ''' right after a send, to show it and to store it in the history row, so the second send
    ''' replaces the first batch's value.
    ''' </summary>
    Public Mesaj_ID As String

    ''' <summary>
    ''' Sends the Mesajlar texts to the first Mesaj_Adeti numbers in one synchronous JSON POST and
    ''' returns the three-character result code, such as "200", as an Object. Mesaj_Adeti must be at
    ''' least 1, because the trailing comma is cut off with Remove(Length - 1).
    ''' </summary>
    Public Function Mesaj_Gonder()

        Dim i As Integer

        Dim thepost As String
        Dim SMSS As String
        Dim Result As String
        Dim post As Object

        Dim Mesaj As String

        Dim Mesajlar_Yazisi As String = ""

        For i = 0 To Mesaj_Adeti - 1

            ' Builds one recipient object per number. The number goes in quoted as Msisdn, and
            ' Name and Surname are empty strings. The recipient's own text goes in CustomField1
            ' after a "[Mesaj1]:" prefix that matches the SmsContent placeholder set in SMSS.
            Mesajlar_Yazisi = Mesajlar_Yazisi & "{" & Chr(34) & "Msisdn" & Chr(34) & ":" & Chr(34) & Replace(Replace(Numaralar(i), "\", "\\"), """", "\""") & Chr(34) & "," & Chr(34) & "Name" & Chr(34) & ":" & Chr(34) & Chr(34) & "," & Chr(34) & "Surname" & Chr(34) & ":" & Chr(34) & Chr(34) & "," & Chr(34) & "CustomField1" & Chr(34) & ":" & Chr(34) & "[Mesaj1]:" & Mesajlar(i).Replace("\", "\\").Replace(Chr(34), "\" & Chr(34)) & Chr(34) & "}" & ","

        Next

        ' Drops the comma left after the last recipient object, so "{..},{..}," becomes
        ' "{..},{..}".
        Mesajlar_Yazisi = Mesajlar_Yazisi.Remove(Mesajlar_Yazisi.Length - 1)

        ' Opens the Sms object and wraps the recipients in its ToMsisdns array. The trailing comma
        ' expects the remaining Sms fields from SMSS to follow.
        Mesajlar_Yazisi = Chr(34) & "Sms" & Chr(34) & ":{" & Chr(34) & "ToMsisdns" & Chr(34) & ":[" & Mesajlar_Yazisi & "],"

        ' The Credential object opens the request body. The body is sent as thepost, then
        ' Mesajlar_Yazisi, then SMSS, and SMSS closes both the Sms object and the outer object, so
        ' the three parts form valid JSON only in that order.
        thepost = "{" & Chr(34) & "Credential" & Chr(34) & ":{" & Chr(34) & "Username" & Chr(34) & ":" & Chr(34) & Replace(Replace(Kullanici_Adi, "\", "\\"), """", "\""") & Chr(34) & "," & Chr(34) & "Password" & Chr(34) & ":" & Chr(34) & Replace(Replace(Sifresi, "\", "\\"), """", "\""") & Chr(34) & "," & Chr(34) & "ResellerID" & Chr(34) & ":2},"

        ' Holds the rest of the Sms object. Template mode is on and SmsContent is only the
        ' "[Mesaj1]" placeholder, so each number's text travels in its CustomField1. The selected
        ' sender name fills both SmsTitle and SenderName, and duplicate numbers are refused in one
        ' request.
        SMSS = Chr(34) & "ToGroups" & Chr(34) & ":[]," & Chr(34) & "IsCreateFromTeplate" & Chr(34) & ":true," & Chr(34) & "SmsTitle" & Chr(34) & ":" & Chr(34) & Gonderen_Adi & Chr(34) & "," & Chr(34) & "SmsContent" & Chr(34) & ":" & Chr(34) & "[Mesaj1]" & Chr(34) & "," & Chr(34) & "RequestGuid" & Chr(34) & ":" & Chr(34) & Chr(34) & "," & Chr(34) & "CanSendSmsToDuplicateMsisdn" & Chr(34) & ":false," & Chr(34) & "SmsSendingType" & Chr(34) & ":" & Chr(34) & "ByNumber" & Chr(34) & "," & Chr(34) & "SmsCoding" & Chr(34) & ":" & Chr(34) & "String" & Chr(34) & "," & Chr(34) & "SenderName" & Chr(34) & ":" & Chr(34) & Gonderen_Adi & Chr(34) & "," & Chr(34) & "Route" & Chr(34) & ":0," & Chr(34) & "ValidityPeriod" & Chr(34) & ":0," & Chr(34) & "DataCoding" & Chr(34) & ":" & Chr(34) & "Default" & Chr(34) & "}}"

        ' Passing False to Open makes the call synchronous, so the UI thread waits here until the
        ' reply arrives. This is why Button5_Click repaints the wait label before calling.
        post = CreateObject("MSXML2.ServerXMLHTTP")
        post.Open("POST", "https://api2.ekomesaj.com/json/syncreply/SendInstantSms", False)
        post.setRequestHeader("Content-Type", "application/json")
        post.send(thepost & Mesajlar_Yazisi & SMSS)
        Result = post.ResponseText
        ' Mesaj_ID is read by position: the text from index 13 up to, but not including, the first
        ' comma in the reply. If that comma is at index 20, the seven characters at indexes 13 to
        ' 19 become Mesaj_ID.
        Dim nn As Integer = Result.IndexOf(",")
        If nn >= 13 Then
            Mesaj_ID = Result.Substring(13, nn - 13)
        Else
            Mesaj_ID = ""
        End If

        ' The result code is the three characters starting six places after the first "Code" in
        ' the reply, which is two characters past the word. With "Code" at index 40, this reads
        ' indexes 46 to 48.
        Dim len As Integer = Result.IndexOf("Code") + 6
        Mesaj = Mid(Result, len + 1, 3)

        Return Mesaj

    End Function

    ''' <summary>
    ''' Builds the same request and parses the reply the same way as Mesaj_Gonder, except that each
    ''' CustomField1 carries the app address text from Mesajlar2.
    ''' </summary>
    Public Function Mesaj_Gonder2()

        Dim i As Integer

        Dim thepost As String
        Dim SMSS As String
        Dim Result As String
        Dim post As Object

        Dim Mesaj As String

        Dim Mesajlar_Yazisi As String = ""

        For i = 0 To Mesaj_Adeti - 1

            Mesajlar_Yazisi = Mesajlar_Yazisi & "{" & Chr(34) & "Msisdn" & Chr(34) & ":" & Chr(34) & Replace(Replace(Numaralar(i), "\", "\\"), """", "\""") & Chr(34) & "," & Chr(34) & "Name" & Chr(34) & ":" & Chr(34) & Chr(34) & "," & Chr(34) & "Surname" & Chr(34) & ":" & Chr(34) & Chr(34) & "," & Chr(34) & "CustomField1" & Chr(34) & ":" & Chr(34) & "[Mesaj1]:" & Mesajlar2(i).Replace("\", "\\").Replace(Chr(34), "\" & Chr(34)) & Chr(34) & "}" & ","

        Next

        Mesajlar_Yazisi = Mesajlar_Yazisi.Remove(Mesajlar_Yazisi.Length - 1)

        Mesajlar_Yazisi = Chr(34) & "Sms" & Chr(34) & ":{" & Chr(34) & "ToMsisdns" & Chr(34) & ":[" & Mesajlar_Yazisi & "],"

        thepost = "{" & Chr(34) & "Credential" & Chr(34) & ":{" & Chr(34) & "Username" & Chr(34) & ":" & Chr(34) & Replace(Replace(Kullanici_Adi, "\", "\\"), """", "\""") & Chr(34) & "," & Chr(34) & "Password" & Chr(34) & ":" & Chr(34) & Replace(Replace(Sifresi, "\", "\\"), """", "\""") & Chr(34) & "," & Chr(34) & "ResellerID" & Chr(34) & ":2},"

        SMSS = Chr(34) & "ToGroups" & Chr(34) & ":[]," & Chr(34) & "IsCreateFromTeplate" & Chr(34) & ":true," & Chr(34) & "SmsTitle" & Chr(34) & ":" & Chr(34) & Gonderen_Adi & Chr(34) & "," & Chr(34) & "SmsContent" & Chr(34) & ":" & Chr(34) & "[Mesaj1]" & Chr(34) & "," & Chr(34) & "RequestGuid" & Chr(34) & ":" & Chr(34) & Chr(34) & "," & Chr(34) & "CanSendSmsToDuplicateMsisdn" & Chr(34) & ":false," & Chr(34) & "SmsSendingType" & Chr(34) & ":" & Chr(34) & "ByNumber" & Chr(34) & "," & Chr(34) & "SmsCoding" & Chr(34) & ":" & Chr(34) & "String" & Chr(34) & "," & Chr(34) & "SenderName" & Chr(34) & ":" & Chr(34) & Gonderen_Adi & Chr(34) & "," & Chr(34) & "Route" & Chr(34) & ":0," & Chr(34) & "ValidityPeriod" & Chr(34) & ":0," & Chr(34) & "DataCoding" & Chr(34) & ":" & Chr(34) & "Default" & Chr(34) & "}}"

        post = CreateObject("MSXML2.ServerXMLHTTP")
        post.Open("POST", "https://api2.ekomesaj.com/json/syncreply/SendInstantSms", False)
        post.setRequestHeader("Content-Type", "application/json")
        post.send(thepost & Mesajlar_Yazisi & SMSS)
        Result = post.ResponseText
        Dim nn As Integer = Result.IndexOf(",")
        If nn >= 13 Then
            Mesaj_ID = Result.Substring(13, nn - 13)
        Else
            Mesaj_ID = ""
        End If

        Dim len As Integer = Result.IndexOf("Code") + 6
        Mesaj = Mid(Result, len + 1, 3)

        Return Mesaj

    End Function

    ''' <summary>
    ''' Extracts the three-character code from any reply using the same offset rule as the send
    ''' functions. Button5_Click uses it on the credit check reply and compares the result with
    ''' "200" and "401".
    ''' </summary>
    Public Function Kod_Bul(Yazi As String)
        Dim len As Integer = Yazi.IndexOf("Code") + 6
        Dim Mesaj As String = Mid(Yazi, len + 1, 3)
        Return Mesaj
    End Function


    ''' <summary>
    ''' Loads the sender names, which reach Gonderen_adlariComboBox through its binding source. Also
    ''' loads the account rows, whose first row supplies Kullanici_Adi and Sifresi when sending.
    ''' </summary>
    Private Sub Form61_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load

        Gonderen_adlariTableAdapter.Fill(SmsdataDataSet.gonderen_adlari)
        If Gonderen_adlariComboBox.Items.Count > 0 Then Gonderen_adlariComboBox.SelectedIndex = 0
        Kullanici_bilgileriTableAdapter.Fill(SmsdataDataSet.kullanici_bilgileri)

    End Sub

    ''' <summary>
    ''' Hides the id column again and hides the wait label once the form is on screen, so the user
    ''' sees only the student columns and no leftover wait box.
    ''' </summary>
    Private Sub Form61_Shown(sender As System.Object, e As System.EventArgs) Handles MyBase.Shown

        DataGridView1.Columns(1).Visible = False

        ExcelBekle.Visible = False

    End Sub

    ''' <summary>
    ''' Toggles the clicked row between ticked and unticked, repaints its seven cells, and moves the
    ''' Label12 counter by one, for example from 3 to 4 on ticking. A check cell that is still empty
    ''' compares equal to False, so the first click on such a row ticks it.
    ''' </summary>
    Private Sub DataGridView1_CellClick(sender As Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView1.CellClick

        If DataGridView1.Rows.Count = 0 Or e.RowIndex < 0 Then
            Exit Sub
        End If

        Dim Simdiki_Sayi As Integer

        ' Label12 is the only store of the selected count, and its text is converted to Integer
        ' here, so it must always hold a number.
        Simdiki_Sayi = Label12.Text

        If DataGridView1.CurrentRow.Cells(0).Value = False Then

            DataGridView1.CurrentRow.Cells(0).Value = True

            DataGridView1.CurrentRow.Cells(0).Style.BackColor = SecAnaRenk
            DataGridView1.CurrentRow.Cells(1).Style.BackColor = SecAltRenk
            DataGridView1.CurrentRow.Cells(2).Style.BackColor = SecAltRenk
            DataGridView1.CurrentRow.Cells(3).Style.BackColor = SecAltRenk
            DataGridView1.CurrentRow.Cells(4).Style.BackColor = SecAltRenk
            DataGridView1.CurrentRow.Cells(5).Style.BackColor = SecAltRenk
            DataGridView1.CurrentRow.Cells(6).Style.BackColor = SecAltRenk

            Simdiki_Sayi = Simdiki_Sayi + 1
            Label12.Text = Simdiki_Sayi

        Else

            DataGridView1.CurrentRow.Cells(0).Value = False

            DataGridView1.CurrentRow.Cells(0).Style.BackColor = Color.Empty
            DataGridView1.CurrentRow.Cells(1).Style.BackColor = Color.Empty
            DataGridView1.CurrentRow.Cells(2).Style.BackColor = Color.Empty
            DataGridView1.CurrentRow.Cells(3).Style.BackColor = Color.Empty
            DataGridView1.CurrentRow.Cells(4).Style.BackColor = Color.Empty
            DataGridView1.CurrentRow.Cells(5).Style.BackColor = Color.Empty
            DataGridView1.CurrentRow.Cells(6).Style.BackColor = Color.Empty

            Simdiki_Sayi = Simdiki_Sayi - 1
            Label12.Text = Simdiki_Sayi

        End If

        ' Clears the highlight left by the click, so the tick colours are the only visible sign of
        ' a ticked row.
        DataGridView1.CurrentCell.Selected = False

    End Sub

    ''' <summary>
    ''' Removes any selection as soon as it appears, so the grid's own selection colour never hides
    ''' the tick colours.
    ''' </summary>
    Private Sub DataGridView1_SelectionChanged(sender As Object, e As System.EventArgs) Handles DataGridView1.SelectionChanged

        DataGridView1.ClearSelection()

    End Sub

    ''' <summary>
    ''' Ticks and paints every row, then sets Label12 to the row count so the counter stays correct
    ''' however many rows were already ticked. Does nothing on an empty grid.
    ''' </summary>
    Private Sub Button1_Click(sender As System.Object, e As System.EventArgs) Handles Button1.Click

        If DataGridView1.Rows.Count > 0 Then

            For i = 0 To DataGridView1.Rows.Count - 1

                DataGridView1.Rows(i).Cells(0).Value = True

                DataGridView1.Rows(i).Cells(0).Style.BackColor = SecAnaRenk
                DataGridView1.Rows(i).Cells(1).Style.BackColor = SecAltRenk
                DataGridView1.Rows(i).Cells(2).Style.BackColor = SecAltRenk
                DataGridView1.Rows(i).Cells(3).Style.BackColor = SecAltRenk
                DataGridView1.Rows(i).Cells(4).Style.BackColor = SecAltRenk
                DataGridView1.Rows(i).Cells(5).Style.BackColor = SecAltRenk
                DataGridView1.Rows(i).Cells(6).Style.BackColor = SecAltRenk

            Next

            Label12.Text = DataGridView1.Rows.Count

        End If

    End Sub

    ''' <summary>
    ''' Unticks every row, restores the default colours and resets Label12 to "0". Does nothing on
    ''' an empty grid.
    ''' </summary>
    Private Sub Button4_Click(sender As System.Object, e As System.EventArgs) Handles Button4.Click

        If DataGridView1.Rows.Count > 0 Then

            For i = 0 To DataGridView1.Rows.Count - 1

                DataGridView1.Rows(i).Cells(0).Value = False

                DataGridView1.Rows(i).Cells(0).Style.BackColor = Color.Empty
                DataGridView1.Rows(i).Cells(1).Style.BackColor = Color.Empty
                DataGridView1.Rows(i).Cells(2).Style.BackColor = Color.Empty
                DataGridView1.Rows(i).Cells(3).Style.BackColor = Color.Empty
                DataGridView1.Rows(i).Cells(4).Style.BackColor = Color.Empty
                DataGridView1.Rows(i).Cells(5).Style.BackColor = Color.Empty
                DataGridView1.Rows(i).Cells(6).Style.BackColor = Color.Empty

            Next

            Label12.Text = "0"

        End If

    End Sub

    ''' <summary>
    ''' Only a "200" reply from the credit request leads to building the recipient arrays and
    ''' sending the chosen batches.
    ''' </summary>
    Private Sub Button5_Click(sender As System.Object, e As System.EventArgs) Handles Button5.Click

        If DataGridView1.Rows.Count = 0 Then
            Exit Sub
        End If

        Dim Toplam_Secilen As Integer

        ' The total comes from Label12, not from a scan of the grid, so it relies on the click and
        ' button handlers having kept the counter correct.
        Toplam_Secilen = Label12.Text

        If Toplam_Secilen = 0 Then

            MsgBox("          Mesaj Gondermek Amaciyla Hicbir Ogrenci Secmemissiniz. Lutfen Once Listeden Velisine Mesaj Gondermek Istediginiz Ogrencileri Seciniz.", vbOKOnly, "UYARI")
            Exit Sub

        End If

        If CheckBox1.Checked = False And CheckBox2.Checked = False Then
            MsgBox("          Lutfen (Kullanici Adi / Sifre Bilgilendirme Smsi Gonder) veya (Cep Telefonu Uygulamasi Adresleri Bilgisi Smsi Gonder) Seceneklerinden En Az Birinin Secildiginden Emin Olun.", MsgBoxStyle.OkOnly, "UYARI")
            Exit Sub
        End If

        ExcelBekle.Visible = True
        ExcelBekle.Refresh()


        Dim i As Integer

        Dim Mesajini_Gonderecegimiz_Sayi As Integer = 0

        ' "-" marks that no name has been added yet. The first name replaces it, and later names
        ' are appended after ", ".
        Dim Telefonu_Olmayan_Isımler = "-"

        ' Counts ticked rows whose phone cell (column 4) is empty or blank and collects their
        ' names from column 2. Mesajini_Gonderecegimiz_Sayi therefore ends as the number of ticked
        ' rows without a phone.
        For i = 0 To DataGridView1.Rows.Count - 1

            If DataGridView1.Rows(i).Cells(0).Value = True Then

                If Len(Trim(DataGridView1.Rows(i).Cells(4).Value)) = 0 Then

                    If Telefonu_Olmayan_Isımler = "-" Then
                        Telefonu_Olmayan_Isımler = DataGridView1.Rows(i).Cells(2).Value
                    Else
                        Telefonu_Olmayan_Isımler = Telefonu_Olmayan_Isımler & ", " & DataGridView1.Rows(i).Cells(2).Value
                    End If

                    Mesajini_Gonderecegimiz_Sayi = Mesajini_Gonderecegimiz_Sayi + 1

                End If

            End If

        Next

        If Mesajini_Gonderecegimiz_Sayi > 0 Then

            ' If every ticked row lacks a phone there is nobody to text, so the send stops, for
            ' example when 4 rows are ticked and all 4 have no phone.
            If Mesajini_Gonderecegimiz_Sayi = Toplam_Secilen Then

                ExcelBekle.Visible = False
                MsgBox("          Sectiginiz Ogrenci Velilerinin Hicbirinin Programa Kayitli Cep Telefon Numarasi Bulunmadigi Icin Sms Gonderilemiyor!", MsgBoxStyle.OkOnly, "UYARI")
                Exit Sub

            End If

            ExcelBekle.Visible = False

            ' When only some ticked rows lack a phone, the user sees their names and must answer
            ' Yes to go on with the remaining rows.
            If MsgBox("          Sms Gondermek Amaciyla Secmis Oldugunuz ve Asagida Adi Verilen Ogrenci Velilerinin Programa Kayitli Cep Telefon Numaralari Yoktur. Bu Sebeple Adi Gecen Ogrenci Velilerine SMS Gonderilemeyecektir." & vbCr & vbCr & Telefonu_Olmayan_Isımler & vbCr & vbCr & "          Secmis Oldugunuz Ogrencilerden, Yukarida Adi Gecen Ogrenciler Disinda Kalanlarin Velilerine SMS Gonderebilirsiniz. Devam Edip Cep Telefon Numarasi Programda Kayitli Olan Ogrenci Velilerine SMS Gondermek Istediginizden Emin Misiniz?", MsgBoxStyle.YesNo, "ONAY ALMA") = MsgBoxResult.No Then
                Exit Sub
            End If

        Else

            ExcelBekle.Visible = False

            ' Every ticked row has a phone, so the user only confirms the total.
            If MsgBox("          " & Toplam_Secilen & " Ogrenci Velilerine SMS Gonderilecektir. Gonderme Islemini Onayliyor Musunuz?", MsgBoxStyle.YesNo, "ONAY ALMA") = MsgBoxResult.No Then
                Exit Sub
            End If

        End If


        ' Shown and repainted before the checks and the blocking HTTP calls, so the wait box is on
        ' screen while the UI thread is busy. Each message-box exit below hides it again.
        ExcelBekle.Visible = True
        ExcelBekle.Refresh()

        ' Credentials come from the first row of Kullanici_bilgileriDataGridView, so an empty
        ' table leaves nothing to log in with.
        If Kullanici_bilgileriDataGridView.Rows.Count = 0 Then

            MsgBox("          Kullanici Bilgilerinizi Programa Tanitmamissiniz. Lutfen Programin Ana Sayfasindaki (Kullanici Servis Bilgileri) Bolumunden Sms Kullanici Bilgilerinizi Programa Tanitiniz.", vbOKOnly, "Kullanici Bilgileri Girilmemis")
            ExcelBekle.Visible = False
            Exit Sub

        End If

        If Gonderen_adlariComboBox.Items.Count = 0 Then

            MsgBox("          Gonderen Adi Bilginizi Programa Tanitmamissiniz. Lutfen Programin Ana Sayfasindaki (Kullanici Servis Bilgileri) Bolumunden Sms Gonderen Adi Bilginizi Programa Tanitiniz.", vbOKOnly, "Gonderen Adi Bilgisi Girilmemis")
            ExcelBekle.Visible = False
            Exit Sub

        End If

        If My.Computer.Network.IsAvailable = False Then
            MsgBox("          Bilgisayarinizda Internet Baglantisi Yok. Bu Sebeple Mesajlariniz Gonderilemiyor.", MsgBoxStyle.OkOnly, "Internet Baglantisi Yok")
            ExcelBekle.Visible = False
            Exit Sub
        End If

        Dim post As Object
        Dim SaatVeDakika As String

        ' In the bound account grid, column 0 is kullanici_adi and column 1 is sifre, and only the
        ' first row is used.
        Kullanici_Adi = Trim(Kullanici_bilgileriDataGridView.Rows(0).Cells(0).Value)
        Sifresi = Trim(Kullanici_bilgileriDataGridView.Rows(0).Cells(1).Value)
        Gonderen_Adi = Trim(Gonderen_adlariComboBox.Text)

        ' This credit request serves only to check the account. Its reply code decides the path:
        ' "200" goes on to send, "401" is reported as wrong account details, and any other code is
        ' reported as a temporary problem.
        post = CreateObject("MSXML2.ServerXMLHTTP")
        Dim Sonuc_Kodu As String
        Try
            post.Open("POST", "https://api2.ekomesaj.com/json/syncreply/GetCredit", False)
            post.setRequestHeader("Content-Type", "application/json")
            post.send("{" & Chr(34) & "Credential" & Chr(34) & ":{" & Chr(34) & "Username" & Chr(34) & ":" & Chr(34) & Replace(Replace(Kullanici_Adi, "\", "\\"), """", "\""") & Chr(34) & "," & Chr(34) & "Password" & Chr(34) & ":" & Chr(34) & Replace(Replace(Sifresi, "\", "\\"), """", "\""") & Chr(34) & "," & Chr(34) & "ResellerID" & Chr(34) & ":2}}")
            Sonuc_Kodu = Kod_Bul(post.ResponseText)
        Catch ex As Exception
            MsgBox("          Gecici Olarak Bir Sorun Olustu. Lutfen Daha Sonra Tekrar Deneyin.", MsgBoxStyle.OkOnly, "Hata Olustu")
            ExcelBekle.Visible = False
            Exit Sub
        End Try

        If Sonuc_Kodu = "200" Then

            ' Copies the ticked rows that have a phone into the parallel arrays in grid order:
            ' column 4 into Numaralar, column 5 into Mesajlar and column 6 into Mesajlar2. With
            ' Label12 correct, 10 ticked rows with 3 missing phones leave sayac at 7.
            Dim sayac = 0

            For i = 0 To DataGridView1.Rows.Count - 1

                If DataGridView1.Rows(i).Cells(0).Value = True Then

                    If Len(Trim(DataGridView1.Rows(i).Cells(4).Value)) > 0 Then

                        Mesajlar(sayac) = Trim(DataGridView1.Rows(i).Cells(5).Value)
                        Mesajlar2(sayac) = Trim(DataGridView1.Rows(i).Cells(6).Value)

                        Numaralar(sayac) = Trim(DataGridView1.Rows(i).Cells(4).Value)

                        sayac = sayac + 1

                    End If

                End If

            Next

            ' Tells both send functions how many array entries to use.
            Mesaj_Adeti = sayac

            Dim Hazirlanan_Mesaj As String
            Dim Hazirlanan_Mesaj3 As String


            If CheckBox1.Checked = True Then

                ' Codes "400" and "402" get their own messages, and any code other than "200" gets
                ' a general one. Each failure ends the whole handler, so a failed first batch also
                ' cancels the second.
                Hazirlanan_Mesaj = Mesaj_Gonder()

                If Hazirlanan_Mesaj = "400" Then

                    MsgBox("          Kullanici Adi/ Sifresi Mesajlariniz Gonderilmeye Calisilirken Hata Olustu. 'Gonderen Adi' Bilginizin Dogru Oldugundan Emin Olun.  Lutfen Programin Ana Sayfasindaki (Kullanici Servis Bilgileri) Bolumunden Sms Uyelik Bilgilerinizi Kontrol Ediniz.", vbOKOnly, "Mesaj Gonderilemedi")
                    ExcelBekle.Visible = False
                    Exit Sub

                End If

                If Hazirlanan_Mesaj = "402" Then

                    MsgBox("          Krediniz Mesajlarinizi Gondermek Icin Yeterli Degildir. Lutfen Kredi Yukleyin veya Daha Az Kisiye Mesaj Gondermeyi Deneyin.", vbOKOnly, "Yetersiz Kredi")
                    ExcelBekle.Visible = False
                    Exit Sub

                End If

                If Hazirlanan_Mesaj <> "200" Then

                    MsgBox("          Kullanici Adi/ Sifresi Mesajlariniz Gonderilmeye Calisilirken Bir Hata Olustu. Lutfen Mesajlarinizi Kontrol Ediniz. Mesajlarinizin Icinde Yazi Karakterleri Disinda Farkli Karakterler Varsa Siliniz. Daha Sonra Tekrar Deneyiniz.", vbOKOnly, "Mesaj Gonderilemedi")
                    ExcelBekle.Visible = False
                    Exit Sub

                End If

                If Hazirlanan_Mesaj = "200" Then

                    Dim Islem_Kodu, Tarih, Saat, Dakika As String

                    ' Joins the date and time parts without zero padding, so the code's length
                    ' varies; for example, hour 9, minute 5 and second 7 contribute "957".
                    Tarih = Year(Now()) & Month(Now()) & Now.Day & Hour(Now()) & Minute(Now()) & Second(Now()) & Now.Millisecond
                    Islem_Kodu = Tarih

                    ' The credit stored for the batch is the number of ticked rows that have a
                    ' phone, for example 10 ticked minus 3 without phones gives 7.
                    Dim Kullanilan_Kredi As Integer = Toplam_Secilen - Mesajini_Gonderecegimiz_Sayi

                    ' Pads the hour and minute to two digits for the stored time, so 9 and 5 give
                    ' "09:05".
                    Saat = Hour(Now())
                    If Len(Trim(Saat)) = 1 Then
                        Saat = "0" & Saat
                    End If

                    Dakika = Minute(Now())
                    If Len(Trim(Dakika)) = 1 Then
                        Dakika = "0" & Dakika
                    End If

                    SaatVeDakika = Saat & ":" & Dakika

                    ' Writes one history row per accepted batch: the generated code, today's date,
                    ' the time, the fixed target text, the service's Mesaj_ID and the credit
                    ' count.
                    Gonderim_gecmisiTableAdapter.Insert(Trim(Islem_Kodu), Today.Date, SaatVeDakika, "Velinin Cebine", Mesaj_ID, Kullanilan_Kredi)

                    ' With only the first option ticked, the handler ends here. Otherwise the
                    ' message tells the user that the second batch follows once OK is pressed.
                    If CheckBox2.Checked = False Then
                        ExcelBekle.Visible = False
                        MsgBox("KULLANICI ADI / SIFRE MESAJ(LAR)INIZ BASARIYLA GONDERILDI!" & vbCr & vbCr & "          SMS SORGULAMA NO : " & Mesaj_ID & vbCr & vbCr & "(Mesaj gonderim detaylariniz, gonderim gecmisinize kaydedildi. Ana Sayfadaki (Gonderim Gecmisi ve Sorgulama) bolumunden mesajlarinizin gonderilim detaylarini inceleyebilirsiniz.)", vbOKOnly, "GONDERIM BASARILI")
                        Exit Sub
                    Else
                        ExcelBekle.Visible = False
                        MsgBox("KULLANICI ADI / SIFRE MESAJ(LAR)INIZ BASARIYLA GONDERILDI!" & vbCr & vbCr & "          SMS SORGULAMA NO : " & Mesaj_ID & vbCr & vbCr & "TAMAM BUTONUNA BASMANIZIN ARDINDAN CEP TELEFONU UYGULAMASI ADRESLERI MESAJLARINIZ GONDERILECEK.", vbOKOnly, "GONDERIM BASARILI")
                    End If

                End If

            End If

            ' Runs whether or not the first batch was sent, since CheckBox1 guards only the block
            ' above. It reuses the arrays and Mesaj_Adeti filled earlier.
            If CheckBox2.Checked = True Then

                ExcelBekle.Visible = True
                ExcelBekle.Refresh()

                ' Handles the codes the same way as the first batch. On "200" it writes a second
                ' history row with this batch's Mesaj_ID.
                Hazirlanan_Mesaj3 = Mesaj_Gonder2()

                If Hazirlanan_Mesaj3 = "400" Then

                    MsgBox("          CEP TELEFONU UYGULAMASI ADRESLERI MESAJLARINIZ Gonderilmeye Calisilirken Hata Olustu. 'Gonderen Adi' Bilginizin Dogru Oldugundan Emin Olun.  Lutfen Programin Ana Sayfasindaki (Kullanici Servis Bilgileri) Bolumunden Sms Uyelik Bilgilerinizi Kontrol Ediniz.", vbOKOnly, "Mesaj Gonderilemedi")
                    ExcelBekle.Visible = False
                    Exit Sub

                End If

                If Hazirlanan_Mesaj3 = "402" Then

                    MsgBox("          Krediniz Mesajlarinizi Gondermek Icin Yeterli Degildir. Lutfen Kredi Yukleyin veya Daha Az Kisiye Mesaj Gondermeyi Deneyin.", vbOKOnly, "Yetersiz Kredi")
                    ExcelBekle.Visible = False
                    Exit Sub

                End If

                If Hazirlanan_Mesaj3 <> "200" Then

                    MsgBox("          CEP TELEFONU UYGULAMASI ADRESLERI MESAJLARINIZ Gonderilmeye Calisilirken Bir Hata Olustu. Lutfen Mesajlarinizi Kontrol Ediniz. Mesajlarinizin Icinde Yazi Karakterleri Disinda Farkli Karakterler Varsa Siliniz. Daha Sonra Tekrar Deneyiniz.", vbOKOnly, "Mesaj Gonderilemedi")
                    ExcelBekle.Visible = False
                    Exit Sub

                End If

                If Hazirlanan_Mesaj3 = "200" Then

                    Dim Islem_Kodu, Tarih, Saat, Dakika As String

                    Tarih = Year(Now()) & Month(Now()) & Now.Day & Hour(Now()) & Minute(Now()) & Second(Now()) & Now.Millisecond
                    Islem_Kodu = Tarih

                    Dim Kullanilan_Kredi As Integer = Toplam_Secilen - Mesajini_Gonderecegimiz_Sayi

                    Saat = Hour(Now())
                    If Len(Trim(Saat)) = 1 Then
                        Saat = "0" & Saat
                    End If

                    Dakika = Minute(Now())
                    If Len(Trim(Dakika)) = 1 Then
                        Dakika = "0" & Dakika
                    End If

                    SaatVeDakika = Saat & ":" & Dakika

                    Gonderim_gecmisiTableAdapter.Insert(Trim(Islem_Kodu), Today.Date, SaatVeDakika, "Velinin Cebine", Mesaj_ID, Kullanilan_Kredi)

                    MsgBox("CEP TELEFONU UYGULAMASI ADRESLERI MESAJLARINIZ BASARIYLA GONDERILDI!" & vbCr & vbCr & "          SMS SORGULAMA NO : " & Mesaj_ID & vbCr & vbCr & "(Mesaj gonderim detaylariniz, gonderim gecmisinize kaydedildi. Ana Sayfadaki (Gonderim Gecmisi ve Sorgulama) bolumunden mesajlarinizin gonderilim detaylarini inceleyebilirsiniz.)", vbOKOnly, "GONDERIM BASARILI")
                    ExcelBekle.Visible = False

                End If

            End If

        Else

            ' Any credit reply other than "200" or "401" falls through to the general message.
            If Sonuc_Kodu = "401" Then

                MsgBox("          Programa Tanitmis Oldugunuz Uyelik Bilgileriniz Hatalidir. Lutfen Programin Ana Sayfasindaki (Kullanici Servis Bilgileri) Bolumunden Sms Uyelik Bilgilerinizi Duzeltiniz.", vbOKOnly, "Hatali Uyelik Bilgisi")
                ExcelBekle.Visible = False
                Exit Sub

            End If
            MsgBox("          Gecici Olarak Bir Sorun Olustu. Lutfen Daha Sonra Tekrar Deneyin.", vbOKOnly, "Hata Olustu")
            ExcelBekle.Visible = False
            Exit Sub

        End If

    End Sub

End Class
