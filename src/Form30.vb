' Shows the SMS send history stored in the local database and lets the user check credit, delete a
' history entry or load per-number delivery details for the selected entry. On load it reads the
' stored credentials, checks them with a credit request to the service's JSON endpoint, and closes
' the form if the check fails. Once the form is shown, a helper page is loaded into WebBrowser1
' and BEKLE waits for it. The detail button then fills that page's fields, clicks its button and
' reads the answer back from named elements. The form-level credential fields link these steps.
Imports Microsoft.VisualBasic
Public Class Form30
    ''' <summary>
    ''' Filled once in Form30_Load from the first row of the user table, trimmed; every request in
    ''' the form sends these values.
    ''' </summary>
    Public Kullanici_Adi As String
    Public Sifresi As String
    ''' <summary>
    ''' Blocks the caller until the page finishes loading while still pumping messages: the tag is
    ''' marked "Loading" and the loop only ends after DocumentCompleted sets it to "Loaded", after
    ''' which the tag is cleared for the next call.
    ''' </summary>
    Public Function BEKLE() 'islem bitene kadar bekle
        WebBrowser1.Tag = "Loading"
        Do : Application.DoEvents() : Loop Until WebBrowser1.Tag Is "Loaded"
        WebBrowser1.Tag = ""
        Return 1
    End Function
    Private Sub WebBrowser1_DocumentCompleted(ByVal sender As Object, ByVal e As System.Windows.Forms.WebBrowserDocumentCompletedEventArgs) Handles WebBrowser1.DocumentCompleted
        WebBrowser1.Tag = "Loaded"
        Application.DoEvents()
    End Sub
    ''' <summary>
    ''' Builds the request text by hand. Backslashes are escaped before quotes so the backslashes
    ''' added for quotes are not doubled. The id is inserted without quotes, so it must already be
    ''' numeric text. Paging is fixed at the first 20 entries, and the POST runs synchronously.
    ''' </summary>
    Public Function Rapor_Sorgula(ByVal Mesaj_Id_No)
        Dim Mesaj As String
        Mesaj = "{" & Chr(34) & "Credential" & Chr(34) & ":{" & Chr(34) & "Username" & Chr(34) & ":" & Chr(34) & Replace(Replace(Kullanici_Adi, "\", "\\"), """", "\""") & Chr(34) & "," & Chr(34) & "Password" & Chr(34) & ":" & Chr(34) & Replace(Replace(Sifresi, "\", "\\"), """", "\""") & Chr(34) & "," & Chr(34) & "ResellerID" & Chr(34) & ":2}," & Chr(34) & "SmsHistoryID" & Chr(34) & ":" & Mesaj_Id_No & "," & Chr(34) & "StartPage" & Chr(34) & ":0," & Chr(34) & "PageSize" & Chr(34) & ":20}"
        Dim objWinHttp = CreateObject("MSXML2.ServerXMLHTTP")
        objWinHttp.Open("POST", "https://api2.ekomesaj.com/json/syncreply/GetSmsHistoryDetails", False)
        objWinHttp.setRequestHeader("Content-Type", "application/json")
        objWinHttp.send(Mesaj)
        Return objWinHttp.ResponseText
    End Function
    ''' <summary>
    ''' Takes the text from offset 10 up to the first comma. For a response beginning
    ''' {"Credit":123.5, the ten characters {"Credit": are skipped and "123.5" is returned. A
    ''' response whose first comma falls before offset 10 makes Substring throw.
    ''' </summary>
    Public Function Kredi_Bul(ByVal Yazi As String)
        Dim Birinci_Virgul As Integer
        Birinci_Virgul = Yazi.IndexOf(",")
        Dim Sonuc As String
        Sonuc = Yazi.Substring(10, Birinci_Virgul - 10)

        Return Sonuc
    End Function
    ''' <summary>
    ''' IndexOf is zero-based but Mid is one-based, hence the extra 1. If "Code" starts at index p,
    ''' the digits of "Code":200 start at index p+6, which is Mid position p+7, so three characters
    ''' give "200". If "Code" is absent, IndexOf gives -1 and the read starts at Mid position 6.
    ''' </summary>
    Public Function Kod_Bul(ByVal Yazi As String)
        Dim Baslangic As Integer
        Baslangic = Yazi.IndexOf("Code") + 6
        Dim Sonuc As String
        Sonuc = Mid(Yazi, Baslangic + 1, 3)
        Return Sonuc
    End Function
    Private Sub Form30_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Kullanici_bilgileriTableAdapter.Fill(Me.SmsdataDataSet.kullanici_bilgileri)


        ' Only the first row of the user table is used, so the table is expected to hold a single
        ' credential row.
        Kullanici_Adi = Trim(Kullanici_bilgileriDataGridView.Rows(0).Cells(0).Value)
        Sifresi = Trim(Kullanici_bilgileriDataGridView.Rows(0).Cells(1).Value)

        Dim Kod As String

        ' Without a network connection no request is tried; the form closes straight away with a
        ' message.
        If Not My.Computer.Network.IsAvailable Then
            MsgBox("          Bilgisayarinizda Internet Baglantisi Yok. Bu Sebeple Gonderim Gecmisiniz Alinamiyor.", , "Internet Baglantisi Yok")
            ExcelBekle.Visible = False
            Me.Close()
            Exit Sub
        End If

        Dim objWinHttp = CreateObject("MSXML2.ServerXMLHTTP")
        Try
            ' GetCredit serves here only to check the credentials: the reply code is read, and the
            ' credit value is ignored.
            objWinHttp.Open("POST", "https://api2.ekomesaj.com/json/syncreply/GetCredit", False)
            objWinHttp.setRequestHeader("Content-Type", "application/json")
            objWinHttp.send("{" & Chr(34) & "Credential" & Chr(34) & ":{" & Chr(34) & "Username" & Chr(34) & ":" & Chr(34) & Replace(Replace(Kullanici_Adi, "\", "\\"), """", "\""") & Chr(34) & "," & Chr(34) & "Password" & Chr(34) & ":" & Chr(34) & Replace(Replace(Sifresi, "\", "\\"), """", "\""") & Chr(34) & "," & Chr(34) & "ResellerID" & Chr(34) & ":2}}")

            Kod = Kod_Bul(objWinHttp.ResponseText)
        Catch ex As Exception
            MsgBox("          Gecici Olarak Bir Sorun Olustu. Lutfen Daha Sonra Tekrar Deneyin.", , "Hata Olustu")
            ExcelBekle.Visible = False
            Me.Close()
            Exit Sub
        End Try
        If Not Kod = "200" Then
            ' A 401 code means the stored username or password was rejected; any other non-200
            ' code is shown as a temporary failure.
            If Kod = "401" Then
                MsgBox("          Programa Tanitmis Oldugunuz Uyelik Bilgileriniz Hatalidir. Lutfen Programin Ana Sayfasindaki (Kullanici Servis Bilgileri) Bolumunden Sms Uyelik Bilgilerinizi Duzeltiniz.", , "Hatali Uyelik Bilgisi")
                ExcelBekle.Visible = False
                Me.Close()
            Else
                MsgBox("          Gecici Olarak Bir Sorun Olustu. Lutfen Daha Sonra Tekrar Deneyin.", , "Hata Olustu")
                ExcelBekle.Visible = False
                Me.Close()
            End If
        End If

        ' Newest entries come first, assuming column 1 holds the send date. Column 0 is hidden but
        ' still read by the delete button as the entry's key.
        Me.Gonderim_gecmisiTableAdapter.Fill(Me.SmsdataDataSet.gonderim_gecmisi)
        Gonderim_gecmisiDataGridView.Sort(Gonderim_gecmisiDataGridView.Columns(1), System.ComponentModel.ListSortDirection.Descending)
        Gonderim_gecmisiDataGridView.Columns(0).Visible = False
        DataGridView1.Rows.Clear()
        ExcelBekle.Visible = False
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        If Gonderim_gecmisiDataGridView.Rows.Count = 0 Then
            Exit Sub
        End If

        ExcelBekle.Visible = True
        ExcelBekle.Refresh()

        Dim Sonuc As String, Bulunan_Kayit_Sayisi As Integer, i As Integer, Mesaj_Dizisi(300), Hata_Kodu_Dizisi(300), Kredi_Dizisi(300) As String
        Dim Numara_Dizisi(300), Teslim_Zamani_Dizisi(300) As String
        ' The result field is cleared first so that the polling loop below only sees an answer
        ' from this click.
        WebBrowser1.Document.GetElementById("kontrol_sonuc").InnerText = ""
        WebBrowser1.Document.GetElementById("kontrol_kullanici_adi").InnerText = Kullanici_Adi
        WebBrowser1.Document.GetElementById("kontrol_sifresi").InnerText = Sifresi
        ' Column 4 of the history grid holds the message id that the page sends to the service.
        WebBrowser1.Document.GetElementById("kontrol_smsid").InnerText = Trim(Gonderim_gecmisiDataGridView.CurrentRow.Cells(4).Value)
        WebBrowser1.Document.All.Item("tikla").InvokeMember("click")
        Sonuc = ""
        ' Polls the page's result field with DoEvents so the page script can run, giving up after
        ' one minute.
        Dim Bekleme_Sonu As Date = Now.AddMinutes(1)
        Do
            Sonuc = WebBrowser1.Document.GetElementById("kontrol_sonuc").InnerText
            Application.DoEvents()
        Loop Until Len(Sonuc) > 0 Or Now > Bekleme_Sonu
        ' A page that gives no answer within a minute counts as a failed request.
        If Len(Sonuc) = 0 Then Sonuc = "HATA"
        If Not Sonuc = "BASARI" Then
            ExcelBekle.Visible = False
            MsgBox("          Detaylariniz Alinirken Hata Olustu. SMS Servis Saglayicinizdan Gelen Aciklama: " & Chr(13) & Chr(13) & Sonuc, , "HATA")
            Me.Dispose()
            Exit Sub
        End If
        ' The page reports its lists as pipe-separated strings, one per field. Each Split result
        ' replaces the pre-sized array, and index i lines up the same record across all five
        ' lists.
        Bulunan_Kayit_Sayisi = WebBrowser1.Document.GetElementById("bulunan_kayit_sayisi").InnerText

        DataGridView1.Rows.Clear()
        If Bulunan_Kayit_Sayisi > 0 Then
            Sonuc = WebBrowser1.Document.GetElementById("msgler").InnerText
            Mesaj_Dizisi = Sonuc.Split("|")

            Sonuc = WebBrowser1.Document.GetElementById("errorler").InnerText
            Hata_Kodu_Dizisi = Sonuc.Split("|")

            Sonuc = WebBrowser1.Document.GetElementById("creditler").InnerText
            Kredi_Dizisi = Sonuc.Split("|")

            Sonuc = WebBrowser1.Document.GetElementById("targetler").InnerText
            Numara_Dizisi = Sonuc.Split("|")

            Sonuc = WebBrowser1.Document.GetElementById("deliveryDateler").InnerText
            Teslim_Zamani_Dizisi = Sonuc.Split("|")

            ' Bulunan_Kayit_Sayisi controls the row count, so each list must hold at least that
            ' many items or the indexing throws.
            For i = 0 To Bulunan_Kayit_Sayisi - 1
                DataGridView1.Rows.Add(Mesaj_Dizisi(i), Numara_Dizisi(i), Hata_Kodu_Dizisi(i), Teslim_Zamani_Dizisi(i), Kredi_Dizisi(i))
            Next
        End If
        ExcelBekle.Visible = False
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        If Gonderim_gecmisiDataGridView.Rows.Count = 0 Then
            Exit Sub
        End If
        If MsgBox("          Sectiginiz Gonderim Gecmisi Sistemden Kalici Olarak Silinecektir. Devam Edip Silme Islemini Onayliyor Musunuz?", MsgBoxStyle.YesNo, "Silme Onayi") = MsgBoxResult.No Then
            Exit Sub
        End If
        ' Deletes by the hidden key in column 0, then reloads and re-sorts the grid just as on
        ' load, so the display matches the database.
        Me.Gonderim_gecmisiTableAdapter.Sil(Trim(Gonderim_gecmisiDataGridView.CurrentRow.Cells(0).Value))
        Me.Gonderim_gecmisiTableAdapter.Fill(Me.SmsdataDataSet.gonderim_gecmisi)
        Gonderim_gecmisiDataGridView.Sort(Gonderim_gecmisiDataGridView.Columns(1), System.ComponentModel.ListSortDirection.Descending)
        Gonderim_gecmisiDataGridView.Columns(0).Visible = False
    End Sub


    Private Sub Gonderim_gecmisiDataGridView_SelectionChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Gonderim_gecmisiDataGridView.SelectionChanged
        ' Clears the details so they are never shown beside a history row they don't belong to.
        DataGridView1.Rows.Clear()
    End Sub
    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        Dim Kredi_Mesaji As String
        Dim objWinHttp = CreateObject("MSXML2.ServerXMLHTTP")
        Try
            objWinHttp.Open("POST", "https://api2.ekomesaj.com/json/syncreply/GetCredit", False)
            objWinHttp.setRequestHeader("Content-Type", "application/json")
            ' Same credit request as on load, but here the full reply goes to Kredi_Bul to extract
            ' the remaining credit.
            objWinHttp.send("{" & Chr(34) & "Credential" & Chr(34) & ":{" & Chr(34) & "Username" & Chr(34) & ":" & Chr(34) & Replace(Replace(Kullanici_Adi, "\", "\\"), """", "\""") & Chr(34) & "," & Chr(34) & "Password" & Chr(34) & ":" & Chr(34) & Replace(Replace(Sifresi, "\", "\\"), """", "\""") & Chr(34) & "," & Chr(34) & "ResellerID" & Chr(34) & ":2}}")
            Kredi_Mesaji = objWinHttp.ResponseText
        Catch ex As Exception
            MsgBox("          Gecici Olarak Bir Sorun Olustu. Lutfen Daha Sonra Tekrar Deneyin.", , "Hata Olustu")
            Exit Sub
        End Try
        MsgBox("          Kalan Krediniz : " & Kredi_Bul(Kredi_Mesaji), MsgBoxStyle.OkOnly, "Kredi Sorgulama")
    End Sub

    Private Sub Form30_Shown(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Shown
        If My.Computer.Network.IsAvailable Then
            ' The helper page address comes from Form1. The detail button needs this page loaded,
            ' since it reads and writes its elements.
            WebBrowser1.Navigate(Form1.web10)
            BEKLE()
        End If
    End Sub

    ' A double-click on a history row opens its delivery report (Form31 reads the message id from Label9).
    Private Sub Gonderim_gecmisiDataGridView_CellDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles Gonderim_gecmisiDataGridView.CellDoubleClick
        ' A double-click on the header row gives RowIndex -1 and is ignored.
        If e.RowIndex < 0 Then Exit Sub
        Form31.Label7.Text = Format(Gonderim_gecmisiDataGridView.Rows(e.RowIndex).Cells(1).Value, "dd.MM.yyyy")
        Form31.Label8.Text = Gonderim_gecmisiDataGridView.Rows(e.RowIndex).Cells(2).Value
        Form31.Label9.Text = Gonderim_gecmisiDataGridView.Rows(e.RowIndex).Cells(4).Value
        Form31.ShowDialog()
    End Sub
End Class
