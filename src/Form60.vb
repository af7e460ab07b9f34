' Lets the user pick teachers in a grid, fills in each teacher's mobile number from a second grid,
' and sends up to two kinds of SMS to the picked ones through a JSON HTTP service. Form load fills
' the table adapters and runs Cep_Tel_Bul. Cell clicks and the two bulk buttons toggle column 0
' and keep the picked count as text in Label12. Button5_Click reads that count, checks settings
' and credentials, copies picked rows into the shared public arrays, then calls Mesaj_Gonder
' and/or Mesaj_Gonder2. Both senders read Kullanici_Adi, Sifresi, Gonderen_Adi, Numaralar and
' Mesaj_Adeti, which must be set first, and both write Mesaj_ID, which the history insert uses.
Imports System.Security.Cryptography
Imports System.Math
Imports System.Data.OleDb
Imports System.Web

Public Class Form60

    ''' <summary>
    ''' Highlight colours: SecAnaRenk paints the selection cell (column 0) of a picked row and
    ''' SecAltRenk paints its columns 1 to 6; unpicking a row resets them to Nothing.
    ''' </summary>
    Dim SecAnaRenk As System.Drawing.Color = System.Drawing.Color.FromArgb(28, 113, 170)
    Dim SecAltRenk As System.Drawing.Color = System.Drawing.Color.FromArgb(140, 198, 236)
    Dim ws As New com.vatansms.panel.OztekSmsWebService

    ''' <summary>
    ''' Parallel arrays indexed by send position, each with indices 0 to 9999; entry II of each
    ''' array belongs to the same recipient, and the senders read only indices below Mesaj_Adeti.
    ''' </summary>
    Public Numaralar(9999) As String
    Public Mesajlar(9999) As String
    Public Mesajlar2(9999) As String
    ''' <summary>
    ''' Number of filled entries in the arrays; Button5_Click sets it after copying the picked rows.
    ''' </summary>
    Public Mesaj_Adeti As Integer
    Public Kullanici_Adi As String
    Public Sifresi As String
    Public Gonderen_Adi As String
    ''' <summary>
    ''' Set by the latest Mesaj_Gonder or Mesaj_Gonder2 call from the response text, and stored with
    ''' the send history.
    ''' </summary>
    Public Mesaj_ID As String

    Private Shared Function Json_Metin(ByVal Deger As String) As String

        Dim Sonuc As New System.Text.StringBuilder()

        For Each C As Char In If(Deger, "")
            Select Case C
                Case """"c
                    Sonuc.Append("\""")
                Case "\"c
                    Sonuc.Append("\\")
                Case Else
                    If AscW(C) < 32 Then
                        Sonuc.Append("\u" & AscW(C).ToString("x4"))
                    Else
                        Sonuc.Append(C)
                    End If
            End Select
        Next

        Return Sonuc.ToString()

    End Function

    ''' <summary>
    ''' Sends one request carrying every recipient in Numaralar/Mesajlar below Mesaj_Adeti. It sets
    ''' Mesaj_ID and returns three characters taken after "Code" in the response. The body joins
    ''' three fragments: the credentials, the recipient array, and the remaining Sms fields that
    ''' close both open braces.
    ''' </summary>
    Public Function Mesaj_Gonder()

        Dim SmsIcerik As String
        Dim PostString As String, Ara As String, Ara2 As String, Ara3 As String
        Dim I As Integer, II As Integer, IV As Integer, III As Integer
        Dim Gonderilecekler As String

        PostString = "{""Credential"":{""Username"":""" & Json_Metin(Kullanici_Adi) & """,""Password"":""" & Json_Metin(Sifresi) & """,""ResellerID"":2},"

        Gonderilecekler = ""
        For I = 0 To Mesaj_Adeti - 1
            ' Each recipient's text goes into CustomField1, prefixed with "[Mesaj1]:", while
            ' SmsContent below is the template "[Mesaj1]", so each number carries its own text in
            ' the request.
            Gonderilecekler = Gonderilecekler & "{""Msisdn"":""" & Json_Metin(Numaralar(I)) & """,""Name"":"""",""Surname"":"""",""CustomField1"":""[Mesaj1]:" & Json_Metin(Mesajlar(I)) & """},"
        Next
        ' Drops the comma left after the last recipient object so the array is valid JSON.
        Gonderilecekler = Gonderilecekler.Remove(Gonderilecekler.Length - 1)

        Gonderilecekler = """Sms"":{""ToMsisdns"":[" & Gonderilecekler & "],"

        ' Closes the Sms object and then the outer object with the final "}}"; the sender name
        ' fills both SmsTitle and SenderName.
        SmsIcerik = """ToGroups"":[],""IsCreateFromTeplate"":true,""SmsTitle"":""" & Json_Metin(Gonderen_Adi) & """,""SmsContent"":""[Mesaj1]"",""RequestGuid"":"""",""CanSendSmsToDuplicateMsisdn"":false,""SmsSendingType"":""ByNumber"",""SmsCoding"":""String"",""SenderName"":""" & Json_Metin(Gonderen_Adi) & """,""Route"":0,""ValidityPeriod"":0,""DataCoding"":""Default""}}"

        ' Late-bound COM request object; passing False to Open makes send block until the reply
        ' arrives, so ResponseText is complete on the next line.
        Dim httprequest = CreateObject("MSXML2.ServerXMLHTTP")
        httprequest.Open("POST", "https://api2.ekomesaj.com/json/syncreply/SendInstantSms", False)
        httprequest.setRequestHeader("Content-Type", "application/json")
        httprequest.send(PostString & Gonderilecekler & SmsIcerik)

        Ara = httprequest.ResponseText

        ' Mesaj_ID is the text from zero-based index 13 up to the first comma. For example, if the
        ' first comma is at index 20, it is the 7 characters at indices 13 to 19. A comma before
        ' index 13, or no comma at all, leaves it empty.
        III = Ara.IndexOf(",")
        If III >= 13 Then
            Mesaj_ID = Ara.Substring(13, III - 13)
        Else
            Mesaj_ID = ""
        End If

        ' IndexOf gives the zero-based start of "Code", and adding 6 skips the four letters plus
        ' the next two characters. Mid is one-based, so it needs II + 1. Kod_Bul uses the same
        ' arithmetic.
        II = Ara.IndexOf("Code") + 6
        Ara2 = Mid(Ara, II + 1, 3)

        Return Ara2

    End Function

    ''' <summary>
    ''' Same request as Mesaj_Gonder, except that each recipient's text comes from Mesajlar2. It
    ''' overwrites Mesaj_ID, so after both sends run, Mesaj_ID holds the second send's value.
    ''' </summary>
    Public Function Mesaj_Gonder2()

        Dim SmsIcerik As String
        Dim PostString As String, Ara As String, Ara2 As String, Ara3 As String
        Dim I As Integer, II As Integer, IV As Integer, III As Integer
        Dim Gonderilecekler As String

        PostString = "{""Credential"":{""Username"":""" & Json_Metin(Kullanici_Adi) & """,""Password"":""" & Json_Metin(Sifresi) & """,""ResellerID"":2},"

        Gonderilecekler = ""
        For I = 0 To Mesaj_Adeti - 1
            Gonderilecekler = Gonderilecekler & "{""Msisdn"":""" & Json_Metin(Numaralar(I)) & """,""Name"":"""",""Surname"":"""",""CustomField1"":""[Mesaj1]:" & Json_Metin(Mesajlar2(I)) & """},"
        Next
        Gonderilecekler = Gonderilecekler.Remove(Gonderilecekler.Length - 1)

        Gonderilecekler = """Sms"":{""ToMsisdns"":[" & Gonderilecekler & "],"

        SmsIcerik = """ToGroups"":[],""IsCreateFromTeplate"":true,""SmsTitle"":""" & Json_Metin(Gonderen_Adi) & """,""SmsContent"":""[Mesaj1]"",""RequestGuid"":"""",""CanSendSmsToDuplicateMsisdn"":false,""SmsSendingType"":""ByNumber"",""SmsCoding"":""String"",""SenderName"":""" & Json_Metin(Gonderen_Adi) & """,""Route"":0,""ValidityPeriod"":0,""DataCoding"":""Default""}}"

        Dim httprequest = CreateObject("MSXML2.ServerXMLHTTP")
        httprequest.Open("POST", "https://api2.ekomesaj.com/json/syncreply/SendInstantSms", False)
        httprequest.setRequestHeader("Content-Type", "application/json")
        httprequest.send(PostString & Gonderilecekler & SmsIcerik)

        Ara = httprequest.ResponseText

        III = Ara.IndexOf(",")
        If III >= 13 Then
            Mesaj_ID = Ara.Substring(13, III - 13)
        Else
            Mesaj_ID = ""
        End If

        II = Ara.IndexOf("Code") + 6
        Ara2 = Mid(Ara, II + 1, 3)

        Return Ara2

    End Function

    ''' <summary>
    ''' Returns the three characters that start six characters after the first "Code" in Yazi; for
    ''' "Code":401, this yields "401". If "Code" is absent, IndexOf returns -1, II becomes 5, and
    ''' the result is the characters at zero-based indices 5 to 7.
    ''' </summary>
    Public Function Kod_Bul(ByVal Yazi As String)

        Dim Ara2 As String, II As Integer

        II = Yazi.IndexOf("Code") + 6
        Ara2 = Mid(Yazi, II + 1, 3)

        Return Ara2

    End Function

    ''' <summary>
    ''' Fills column 4 of DataGridView1 with a phone number by matching each row's trimmed column 2
    ''' against the trimmed column 1 of OgretmenlerDataGridView and copying that teacher row's
    ''' column 4. The first match wins, and a row with no match gets an empty string. ExcelBekle is
    ''' shown and refreshed first so it paints before the nested loop blocks the UI thread.
    ''' </summary>
    Public Function Cep_Tel_Bul()

        ExcelBekle.Visible = True
        ExcelBekle.Refresh()

        Dim Tarayici_Kisi As String, Tarayici_Cep_Tel As String
        Dim I As Integer, II As Integer

        For I = 0 To DataGridView1.Rows.Count - 1

            Tarayici_Kisi = Trim(DataGridView1.Rows(I).Cells(2).Value)
            Tarayici_Cep_Tel = ""

            For II = 0 To OgretmenlerDataGridView.Rows.Count - 1
                If Trim(OgretmenlerDataGridView.Rows(II).Cells(1).Value) = Tarayici_Kisi Then
                    Tarayici_Cep_Tel = OgretmenlerDataGridView.Rows(II).Cells(4).Value
                    Exit For
                End If
            Next

            DataGridView1.Rows(I).Cells(4).Value = Tarayici_Cep_Tel

        Next

        ExcelBekle.Visible = False

        Return 1

    End Function

    Private Sub Form60_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load

        ' Sender names load before the combo's index is set, since SelectedIndex 0 needs at least
        ' one item.
        Me.Gonderen_adlariTableAdapter.Fill(Me.SmsdataDataSet.gonderen_adlari)
        If Gonderen_adlariComboBox.Items.Count > 0 Then Gonderen_adlariComboBox.SelectedIndex = 0

        Me.Kullanici_bilgileriTableAdapter.Fill(Me.SmsdataDataSet.kullanici_bilgileri)

        Me.OgretmenlerTableAdapter.Fill(Me.SmsdataDataSet.ogretmenler)

        ' The phone lookup runs only after the teacher table is filled, since Cep_Tel_Bul reads
        ' that grid.
        If OgretmenlerDataGridView.Rows.Count > 0 Then
            Cep_Tel_Bul()
        End If

    End Sub

    Private Sub Form60_Shown(sender As System.Object, e As System.EventArgs) Handles MyBase.Shown

        ' Column 1 is hidden once the form is displayed; the highlight loops still colour it.
        DataGridView1.Columns(1).Visible = False

    End Sub

    ''' <summary>
    ''' Toggles the picked state in column 0, recolours columns 0 to 6, and moves the count in
    ''' Label12 up or down by one. It acts on CurrentRow rather than e.RowIndex, and header clicks
    ''' (row index -1) are ignored.
    ''' </summary>
    Private Sub DataGridView1_CellClick(sender As System.Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView1.CellClick

        If DataGridView1.Rows.Count = 0 OrElse e.RowIndex < 0 Then Exit Sub

        Dim Kontrol As Integer

        ' Label12 is the only store of the picked count; its text is converted to Integer here,
        ' and Button5_Click reads it the same way.
        Kontrol = Label12.Text

        If DataGridView1.CurrentRow.Cells(0).Value = False Then

            DataGridView1.CurrentRow.Cells(0).Value = True

            DataGridView1.CurrentRow.Cells(0).Style.BackColor = SecAnaRenk
            DataGridView1.CurrentRow.Cells(1).Style.BackColor = SecAltRenk
            DataGridView1.CurrentRow.Cells(2).Style.BackColor = SecAltRenk
            DataGridView1.CurrentRow.Cells(3).Style.BackColor = SecAltRenk
            DataGridView1.CurrentRow.Cells(4).Style.BackColor = SecAltRenk
            DataGridView1.CurrentRow.Cells(5).Style.BackColor = SecAltRenk
            DataGridView1.CurrentRow.Cells(6).Style.BackColor = SecAltRenk

            Kontrol = Kontrol + 1
            Label12.Text = Kontrol

        Else

            DataGridView1.CurrentRow.Cells(0).Value = False

            DataGridView1.CurrentRow.Cells(0).Style.BackColor = Nothing
            DataGridView1.CurrentRow.Cells(1).Style.BackColor = Nothing
            DataGridView1.CurrentRow.Cells(2).Style.BackColor = Nothing
            DataGridView1.CurrentRow.Cells(3).Style.BackColor = Nothing
            DataGridView1.CurrentRow.Cells(4).Style.BackColor = Nothing
            DataGridView1.CurrentRow.Cells(5).Style.BackColor = Nothing
            DataGridView1.CurrentRow.Cells(6).Style.BackColor = Nothing

            Kontrol = Kontrol - 1
            Label12.Text = Kontrol

        End If

        ' Together with SelectionChanged clearing every selection, this keeps the grid's own
        ' selection colour from covering the pick colours.
        DataGridView1.CurrentCell.Selected = False

    End Sub

    Private Sub DataGridView1_SelectionChanged(sender As System.Object, e As System.EventArgs) Handles DataGridView1.SelectionChanged

        DataGridView1.ClearSelection()

    End Sub

    ''' <summary>
    ''' Marks every row as picked and sets the count to the row count, whatever the previous state
    ''' was.
    ''' </summary>
    Private Sub Button1_Click(sender As System.Object, e As System.EventArgs) Handles Button1.Click

        If DataGridView1.Rows.Count > 0 Then

            Dim I As Integer

            For I = 0 To DataGridView1.Rows.Count - 1

                DataGridView1.Rows(I).Cells(0).Value = True

                DataGridView1.Rows(I).Cells(0).Style.BackColor = SecAnaRenk
                DataGridView1.Rows(I).Cells(1).Style.BackColor = SecAltRenk
                DataGridView1.Rows(I).Cells(2).Style.BackColor = SecAltRenk
                DataGridView1.Rows(I).Cells(3).Style.BackColor = SecAltRenk
                DataGridView1.Rows(I).Cells(4).Style.BackColor = SecAltRenk
                DataGridView1.Rows(I).Cells(5).Style.BackColor = SecAltRenk
                DataGridView1.Rows(I).Cells(6).Style.BackColor = SecAltRenk

            Next

            Label12.Text = DataGridView1.Rows.Count

        End If

    End Sub

    ''' <summary>
    ''' Unmarks every row and resets the count to "0".
    ''' </summary>
    Private Sub Button4_Click(sender As System.Object, e As System.EventArgs) Handles Button4.Click

        If DataGridView1.Rows.Count > 0 Then

            Dim I As Integer

            For I = 0 To DataGridView1.Rows.Count - 1

                DataGridView1.Rows(I).Cells(0).Value = False

                DataGridView1.Rows(I).Cells(0).Style.BackColor = Nothing
                DataGridView1.Rows(I).Cells(1).Style.BackColor = Nothing
                DataGridView1.Rows(I).Cells(2).Style.BackColor = Nothing
                DataGridView1.Rows(I).Cells(3).Style.BackColor = Nothing
                DataGridView1.Rows(I).Cells(4).Style.BackColor = Nothing
                DataGridView1.Rows(I).Cells(5).Style.BackColor = Nothing
                DataGridView1.Rows(I).Cells(6).Style.BackColor = Nothing

            Next

            Label12.Text = "0"

        End If

    End Sub
    ''' <summary>
    ''' Runs the whole send. It validates the count, the options and the phone numbers with
    ''' confirmation dialogs, then checks the stored user data, the sender name and the network, and
    ''' verifies credentials with a GetCredit call. Next it copies picked rows that have phones into
    ''' the shared arrays. It sends the first message set if CheckBox1 is ticked and the second if
    ''' CheckBox2 is ticked, logging a history row after each success. Each failure shows a message,
    ''' hides ExcelBekle and returns.
    ''' </summary>
    Private Sub Button5_Click(sender As System.Object, e As System.EventArgs) Handles Button5.Click

        If DataGridView1.Rows.Count = 0 Then Exit Sub

        Dim I As Integer, II As Integer
        Dim Tarayici_Kisi As String
        Dim Tarayici_Cep_Tel As String
        Dim Tarayici_Mesaj As String
        Dim Tarayici_Mesaj2 As String
        Dim Tarayici_ID As String
        Dim Gonderilen_Sms_Sonuc As Integer
        Dim Gonderim_Tarihi As String
        Dim I2 As String
        Dim Saat As String
        Dim Dakika As String
        Dim Tarayici_Mesaj_Sms_Metni_1 As String

        Dim Tarayici_Bilgilendirme_2 As String

        Dim Kisi_Sayisi As Integer
        Kisi_Sayisi = Label12.Text

        Dim Bul_Cep_Tel As Integer
        Dim Bulunamadi_Kisiler As String
        Dim Bulunamadi_Saysi As Integer

        ' Kisi_Sayisi comes from Label12, so it is only right if the click handlers have kept that
        ' label in step with column 0.
        If Kisi_Sayisi = 0 Then
            MsgBox("          Mesaj Gondermek Amaciyla Hicbir Ogretmen Secmemissiniz. Lutfen Once Listeden Mesaj Gondermek Istediginiz Ogretmenleri Seciniz.", MsgBoxStyle.OkOnly, "UYARI")
            Exit Sub
        End If

        If CheckBox1.Checked = False And CheckBox2.Checked = False Then
            MsgBox("          Lutfen (Kullanici Adi / Sifre Bilgilendirme Smsi Gonder) veya (Telefonda Kisayol Olusturma Bilgisi Smsi Gonder) Seceneklerinden En Az Birinin Secildiginden Emin Olun.", MsgBoxStyle.OkOnly, "UYARI")
            Exit Sub
        End If

        ExcelBekle.Visible = True
        ExcelBekle.Refresh()


        Bul_Cep_Tel = 0
        Bulunamadi_Kisiler = "-"

        ' Counts picked rows whose column 4 phone is blank or only spaces and joins their names
        ' with ", "; the "-" value marks that no name has been added yet.
        For I = 0 To DataGridView1.Rows.Count - 1
            If DataGridView1.Rows(I).Cells(0).Value = True AndAlso Len(Trim(DataGridView1.Rows(I).Cells(4).Value)) = 0 Then
                If Bulunamadi_Kisiler = "-" Then
                    Bulunamadi_Kisiler = DataGridView1.Rows(I).Cells(2).Value
                Else
                    Bulunamadi_Kisiler = Bulunamadi_Kisiler & ", " & DataGridView1.Rows(I).Cells(2).Value
                End If
                Bul_Cep_Tel = Bul_Cep_Tel + 1
            End If
        Next

        ' If every picked row lacks a phone (for example 3 picked, 3 missing), the send stops. If
        ' only some lack one, the user confirms sending to the rest; otherwise the user confirms
        ' the plain count.
        If Bul_Cep_Tel > 0 Then
            If Bul_Cep_Tel = Kisi_Sayisi Then
                ExcelBekle.Visible = False
                MsgBox("          Sectiginiz Ogretmenlerin Hicbirinin Programa Kayitli Cep Telefon Numarasi Bulunmadigi Icin Sms Gonderilemiyor!", MsgBoxStyle.OkOnly, "UYARI")
                Exit Sub
            Else
                ExcelBekle.Visible = False
                If MsgBox("          Sms Gondermek Amaciyla Secmis Oldugunuz ve Asagida Adi Verilen Ogretmenlerin Programa Kayitli Cep Telefon Numaralari Yoktur. Bu Sebeple Adi Gecen Ogretmenlere SMS Gonderilemeyecektir." & Chr(13) & Chr(13) & Bulunamadi_Kisiler & Chr(13) & Chr(13) & "          Secmis Oldugunuz Ogretmenlerden, Yukarida Adi Gecen Ogretmenler Disinda Kalanlara SMS Gonderebilirsiniz. Devam Edip Cep Telefon Numarasi Programda Kayitli Olan Ogretmenlere SMS Gondermek Istediginizden Emin Misiniz?", MsgBoxStyle.YesNo, "ONAY ALMA") = MsgBoxResult.No Then
                    Exit Sub
                End If
            End If
        Else
            ExcelBekle.Visible = False
            If MsgBox("          " & Kisi_Sayisi & " Ogretmeninize SMS Gonderilecektir. Gonderme Islemini Onayliyor Musunuz?", MsgBoxStyle.YesNo, "ONAY ALMA") = MsgBoxResult.No Then
                Exit Sub
            End If
        End If

        ' The confirmation branches hid the wait indicator, so it is shown again before the checks
        ' and network calls.
        ExcelBekle.Visible = True
        ExcelBekle.Refresh()

        If Kullanici_bilgileriDataGridView.Rows.Count = 0 Then
            MsgBox("          Kullanici Bilgilerinizi Programa Tanitmamissiniz. Lutfen Programin Ana Sayfasindaki (Kullanici Servis Bilgileri) Bolumunden Sms Kullanici Bilgilerinizi Programa Tanitiniz.", MsgBoxStyle.OkOnly, "Kullanici Bilgileri Girilmemis")
            ExcelBekle.Visible = False
            Exit Sub
        End If

        If Gonderen_adlariComboBox.Items.Count = 0 Then
            MsgBox("          Gonderen Adi Bilginizi Programa Tanitmamissiniz. Lutfen Programin Ana Sayfasindaki (Kullanici Servis Bilgileri) Bolumunden Sms Gonderen Adi Bilginizi Programa Tanitiniz.", MsgBoxStyle.OkOnly, "Gonderen Adi Bilgisi Girilmemis")
            ExcelBekle.Visible = False
            Exit Sub
        End If

        If My.Computer.Network.IsAvailable = False Then
            MsgBox("          Bilgisayarinizda Internet Baglantisi Yok. Bu Sebeple Mesajlariniz Gonderilemiyor.", MsgBoxStyle.OkOnly, "Internet Baglantisi Yok")
            ExcelBekle.Visible = False
            Exit Sub
        End If

        Kullanici_Adi = Trim(Kullanici_bilgileriDataGridView.Rows(0).Cells(0).Value)
        Sifresi = Trim(Kullanici_bilgileriDataGridView.Rows(0).Cells(1).Value)
        Gonderen_Adi = Trim(Gonderen_adlariComboBox.Text)

        Dim Yaz2 As String
        Dim Yaz3 As Object

        ' Credentials are checked with a separate GetCredit request, using only the
        ' three-character code from Kod_Bul. "200" continues, "401" reports bad membership data,
        ' and any other code or an exception stops with a general error.
        Dim httprequest = CreateObject("MSXML2.ServerXMLHTTP")
        Try
            httprequest.Open("POST", "https://api2.ekomesaj.com/json/syncreply/GetCredit", False)
            httprequest.setRequestHeader("Content-Type", "application/json")
            httprequest.send("{""Credential"":{""Username"":""" & Json_Metin(Kullanici_Adi) & """,""Password"":""" & Json_Metin(Sifresi) & """,""ResellerID"":2}}")

            Yaz2 = Kod_Bul(httprequest.ResponseText)
        Catch ex As Exception
            MsgBox("          Gecici Olarak Bir Sorun Olustu. Lutfen Daha Sonra Tekrar Deneyin.", MsgBoxStyle.OkOnly, "Hata Olustu")
            ExcelBekle.Visible = False
            Exit Sub
        End Try

        If Yaz2 <> "200" Then
            If Yaz2 = "401" Then
                MsgBox("          Programa Tanitmis Oldugunuz Uyelik Bilgileriniz Hatalidir. Lutfen Programin Ana Sayfasindaki (Kullanici Servis Bilgileri) Bolumunden Sms Uyelik Bilgilerinizi Duzeltiniz.", MsgBoxStyle.OkOnly, "Hatali Uyelik Bilgisi")
                ExcelBekle.Visible = False
                Exit Sub
            Else
                MsgBox("          Gecici Olarak Bir Sorun Olustu. Lutfen Daha Sonra Tekrar Deneyin.", MsgBoxStyle.OkOnly, "Hata Olustu")
                ExcelBekle.Visible = False
                Exit Sub
            End If
        End If

        ' II counts only picked rows that have a phone, so the arrays fill from index 0 with no
        ' gaps. If rows 0, 2 and 5 are picked and row 2 has no phone, rows 0 and 5 land at indices
        ' 0 and 1 and Mesaj_Adeti becomes 2.
        II = 0
        For I = 0 To DataGridView1.Rows.Count - 1
            If DataGridView1.Rows(I).Cells(0).Value = True Then
                If Len(Trim(DataGridView1.Rows(I).Cells(4).Value)) > 0 Then
                    Tarayici_Kisi = Trim(DataGridView1.Rows(I).Cells(4).Value)
                    Tarayici_Mesaj = Trim(DataGridView1.Rows(I).Cells(5).Value)
                    Tarayici_Mesaj2 = Trim(DataGridView1.Rows(I).Cells(6).Value)
                    Numaralar(II) = Tarayici_Kisi
                    Mesajlar(II) = Tarayici_Mesaj
                    Mesajlar2(II) = Tarayici_Mesaj2
                    II = II + 1
                End If
            End If
        Next

        Mesaj_Adeti = II

        Dim Yaz As String

        ' The reply code decides the outcome: "400" and "402" get their own messages and any other
        ' non-200 value gets a general one. Each of these returns before CheckBox2's send.
        If CheckBox1.Checked = True Then

            Yaz = Mesaj_Gonder()

            If Yaz = "400" Then
                MsgBox("          Kullanici Adi/ Sifresi Mesajlariniz Gonderilmeye Calisilirken Hata Olustu. 'Gonderen Adi' Bilginizin Dogru Oldugundan Emin Olun.  Lutfen Programin Ana Sayfasindaki (Kullanici Servis Bilgileri) Bolumunden Sms Uyelik Bilgilerinizi Kontrol Ediniz.", MsgBoxStyle.OkOnly, "Mesaj Gonderilemedi")
                ExcelBekle.Visible = False
                Exit Sub
            End If

            If Yaz = "402" Then
                MsgBox("          Krediniz Mesajlarinizi Gondermek Icin Yeterli Degildir. Lutfen Kredi Yukleyin veya Daha Az Kisiye Mesaj Gondermeyi Deneyin.", MsgBoxStyle.OkOnly, "Yetersiz Kredi")
                ExcelBekle.Visible = False
                Exit Sub
            End If

            If Yaz <> "200" Then
                MsgBox("          Kullanici Adi/ Sifresi Mesajlariniz Gonderilmeye Calisilirken Bir Hata Olustu. Lutfen Mesajlarinizi Kontrol Ediniz. Mesajlarinizin Icinde Yazi Karakterleri Disinda Farkli Karakterler Varsa Siliniz. Daha Sonra Tekrar Deneyiniz.", MsgBoxStyle.OkOnly, "Mesaj Gonderilemedi")
                ExcelBekle.Visible = False
                Exit Sub
            End If

            If Yaz = "200" Then

                ' The record ID joins year, month, day, hour, minute, second and millisecond as
                ' unpadded numbers.
                Tarayici_ID = Now.Year & Now.Month & Now.Day & Now.Hour & Now.Minute & Now.Second & Now.Millisecond

                ' The logged count is picked teachers minus those without a phone, so 10 picked
                ' with 2 missing logs 8.
                Gonderilen_Sms_Sonuc = Kisi_Sayisi - Bul_Cep_Tel

                ' Hour and minute are zero-padded to two digits, so 9 and 5 give "09:05".
                I2 = Now.Hour
                If Len(Trim(I2)) = 1 Then I2 = "0" & I2

                Dakika = Now.Minute
                If Len(Trim(Dakika)) = 1 Then Dakika = "0" & Dakika

                Saat = I2 & ":" & Dakika

                ' The history row takes the Mesaj_ID that Mesaj_Gonder set just above.
                Gonderim_gecmisiTableAdapter.Insert(Trim(Tarayici_ID), Today.Date, Saat, "Ogretmenin Cebine", Mesaj_ID, Gonderilen_Sms_Sonuc)

            End If

            ' The success message depends on whether the second send follows; if it does, the user
            ' is told it starts after pressing OK.
            If CheckBox2.Checked = False Then

                ExcelBekle.Visible = False
                MsgBox("KULLANICI ADI / SIFRE MESAJ(LAR)INIZ BASARIYLA GONDERILDI!" & Chr(13) & Chr(13) & "          SMS SORGULAMA NO : " & Mesaj_ID & Chr(13) & Chr(13) & "(Mesaj gonderim detaylariniz, gonderim gecmisinize kaydedildi. Ana Sayfadaki (Gonderim Gecmisi ve Sorgulama) bolumunden mesajlarinizin gonderilim detaylarini inceleyebilirsiniz.)", MsgBoxStyle.OkOnly, "GONDERIM BASARILI")

            Else

                ExcelBekle.Visible = False
                MsgBox("KULLANICI ADI / SIFRE MESAJ(LAR)INIZ BASARIYLA GONDERILDI!" & Chr(13) & Chr(13) & "          SMS SORGULAMA NO : " & Mesaj_ID & Chr(13) & Chr(13) & "TAMAM BUTONUNA BASMANIZIN ARDINDAN KISAYOL OLUSTURMA METNI MESAJLARINIZ GONDERILECEK.", MsgBoxStyle.OkOnly, "GONDERIM BASARILI")

            End If

        End If


        ' Runs independently of the first block, so with only CheckBox2 ticked it is the sole
        ' send; its history row uses the Mesaj_ID written by Mesaj_Gonder2.
        If CheckBox2.Checked = True Then

            ExcelBekle.Visible = True
            ExcelBekle.Refresh()

            Yaz = Mesaj_Gonder2()

            If Yaz = "400" Then
                MsgBox("          KISAYOL OLUSTURMA METNI MESAJLARINIZ Gonderilmeye Calisilirken Hata Olustu. 'Gonderen Adi' Bilginizin Dogru Oldugundan Emin Olun.  Lutfen Programin Ana Sayfasindaki (Kullanici Servis Bilgileri) Bolumunden Sms Uyelik Bilgilerinizi Kontrol Ediniz.", MsgBoxStyle.OkOnly, "Mesaj Gonderilemedi")
                ExcelBekle.Visible = False
                Exit Sub
            End If

            If Yaz = "402" Then
                MsgBox("          Krediniz Mesajlarinizi Gondermek Icin Yeterli Degildir. Lutfen Kredi Yukleyin veya Daha Az Kisiye Mesaj Gondermeyi Deneyin.", MsgBoxStyle.OkOnly, "Yetersiz Kredi")
                ExcelBekle.Visible = False
                Exit Sub
            End If

            If Yaz <> "200" Then
                MsgBox("          KISAYOL OLUSTURMA METNI MESAJLARINIZ Gonderilmeye Calisilirken Bir Hata Olustu. Lutfen Mesajlarinizi Kontrol Ediniz. Mesajlarinizin Icinde Yazi Karakterleri Disinda Farkli Karakterler Varsa Siliniz. Daha Sonra Tekrar Deneyiniz.", MsgBoxStyle.OkOnly, "Mesaj Gonderilemedi")
                ExcelBekle.Visible = False
                Exit Sub
            End If

            If Yaz = "200" Then

                ' Same ID, count and time formatting as the first send's history row.
                Tarayici_ID = Now.Year & Now.Month & Now.Day & Now.Hour & Now.Minute & Now.Second & Now.Millisecond

                Gonderilen_Sms_Sonuc = Kisi_Sayisi - Bul_Cep_Tel

                I2 = Now.Hour
                If Len(Trim(I2)) = 1 Then I2 = "0" & I2

                Dakika = Now.Minute
                If Len(Trim(Dakika)) = 1 Then Dakika = "0" & Dakika

                Saat = I2 & ":" & Dakika

                Gonderim_gecmisiTableAdapter.Insert(Trim(Tarayici_ID), Today.Date, Saat, "Ogretmenin Cebine", Mesaj_ID, Gonderilen_Sms_Sonuc)

                MsgBox("KISAYOL OLUSTURMA METNI MESAJLARINIZ BASARIYLA GONDERILDI!" & Chr(13) & Chr(13) & "          SMS SORGULAMA NO : " & Mesaj_ID & Chr(13) & Chr(13) & "(Mesaj gonderim detaylariniz, gonderim gecmisinize kaydedildi. Ana Sayfadaki (Gonderim Gecmisi ve Sorgulama) bolumunden mesajlarinizin gonderilim detaylarini inceleyebilirsiniz.)", MsgBoxStyle.OkOnly, "GONDERIM BASARILI")

                ExcelBekle.Visible = False

            End If

        End If


    End Sub

End Class
