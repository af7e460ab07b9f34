' Lists this machine's cloud backups and lets the user restore or delete one. All server traffic
' goes through a hidden WebBrowser page: the code fills its inputs, clicks its buttons and polls
' hidden result fields. Load computes the machine identity with HDNBUL, and Shown then fills the
' grid through yedekleri_getir. Restore downloads the chosen zip, copies its file over smsdata.mdb
' and widens two columns. Delete reuses the page last loaded by yedekleri_getir, then calls
' yedekleri_getir again to refresh the grid.
Imports System.Data.OleDb
Imports System.Management
Imports System.Web
Public Class Form40

    ''' <summary>
    ''' Set to "47" at load and compared with grid column 2 of the chosen backup; restore is refused
    ''' on any mismatch.
    ''' </summary>
    Dim Surum As String
    ''' <summary>
    ''' Identity sent to the listing page's "hdno" input; set once at load (HDNBUL's local of the
    ''' same name does not touch this field).
    ''' </summary>
    Dim HardDiskNo As String

    ''' <summary>
    ''' Captured when the form is built, with a trailing backslash; the blttampon and blttampon2
    ''' folders and smsdata.mdb are resolved under it.
    ''' </summary>
    Dim Kaynak_Yolu As String = My.Computer.FileSystem.CurrentDirectory & "\"
    Dim Hedef_Yolu As String = "https://cloud-backup.example/yukle_sms.php"
    ''' <summary>
    ''' Navigated to for listing, and its inputs are reused afterwards by delete.
    ''' </summary>
    Dim Eski_Yedek_Bul_Adres As String = "https://cloud-backup.example/yedek_al_sms.php"
    ''' <summary>
    ''' Base for downloads; the hidden path in grid column 1 is appended to it.
    ''' </summary>
    Dim Yedekler_Adres As String = "https://cloud-backup.example/yedekler/sms/"
    Public Declare Sub SetLicenseKey Lib "GetDiskSerial.dll" (ByVal RegCode As String)
    Public Declare Function GetSerialNumber Lib "GetDiskSerial.dll" (ByVal DriveIndex As Byte) As String
    ''' <summary>
    ''' Gathers WMI disk serials into satir(1..i) and picks one: the first whose serial, with "_"
    ''' and "." stripped, contains the native serial; else the first longer than the native serial;
    ''' else the native serial itself. Example: native "ABC123" and WMI "__ABC.123" strip to
    ''' "ABC123", a match, so "__ABC.123" is returned.
    ''' </summary>
    Public Function HDNBUL()
        Dim query As ManagementObjectSearcher = New ManagementObjectSearcher("SELECT * FROM Win32_PhysicalMedia")
        Dim hardDisk As ManagementObject
        ' Slot 0 stays unused because filling starts at index 1; up to 50 disks fit.
        Dim satir(50) As String
        Dim dizin, HardDiskNo, HD_No_Islenmis As String
        Dim ValueFile As String
        Dim i, p As Integer
        Dim ebb As Boolean
        ' Always overwritten by one of the three branches below, so "YOK" is never returned.
        HardDiskNo = "YOK"
        SetLicenseKey("XXXXX-XXXXX-XXXXX-XXXXX-XXXXX")
        dizin = GetSerialNumber(0)
        i = 0
        For Each hardDisk In query.Get()
            i = i + 1
            ValueFile = hardDisk("SerialNumber")
            ' Disks with no serial store "" so that satir indexes stay aligned with the count i.
            If Len(ValueFile) > 0 Then
                satir(i) = hardDisk("SerialNumber")
            Else
                satir(i) = ""
            End If

        Next 'Systemdeki bütün HD SERI NO LARINI TOPLUYOR

        ebb = False
        For p = 1 To i

            HD_No_Islenmis = satir(p).Replace("_", "")
            HD_No_Islenmis = HD_No_Islenmis.Replace(".", "")

            If HD_No_Islenmis.IndexOf(dizin) > -1 Then
                ebb = True
                HardDiskNo = satir(p)
                Exit For
            End If
        Next
        If ebb = False Then
            For p = 1 To i
                ' Fallback when no serial contains the native one: take the first serial that is
                ' longer.
                If Len(satir(p)) > Len(dizin) Then
                    ebb = True
                    HardDiskNo = satir(p)
                    Exit For
                End If
            Next
            If ebb = False Then
                HardDiskNo = dizin
            End If
        End If
        Return Trim(HardDiskNo)
    End Function
    ''' <summary>
    ''' Pumps messages until DocumentCompleted flips Tag from "Loading" to "Loaded", then clears
    ''' Tag; it has no timeout and must follow a Navigate call.
    ''' </summary>
    Public Function BEKLE()
        WebBrowser1.Tag = "Loading"
        Do
            Application.DoEvents()
        Loop Until WebBrowser1.Tag Is "Loaded"
        WebBrowser1.Tag = ""


        Return 1
    End Function
    Private Sub WebBrowser1_DocumentCompleted(ByVal sender As Object, ByVal e As System.Windows.Forms.WebBrowserDocumentCompletedEventArgs) Handles WebBrowser1.DocumentCompleted
        ' Only a pending BEKLE wait is advanced; completions at other times leave Tag alone.
        If WebBrowser1.Tag Is "Loading" Then
            WebBrowser1.Tag = "Loaded"
        End If

        Application.DoEvents()
    End Sub


    ''' <summary>
    ''' Empties both staging folders at top level only; ExtractToDirectory throws if a target file
    ''' already exists, so leftovers must go first.
    ''' </summary>
    Public Function Tamponlari_Temizle()
        For Each tampon_dosya In My.Computer.FileSystem.GetFiles(Kaynak_Yolu & "blttampon")
            My.Computer.FileSystem.DeleteFile(tampon_dosya)
        Next
        For Each tampon_dosya In My.Computer.FileSystem.GetFiles(Kaynak_Yolu & "blttampon2")
            My.Computer.FileSystem.DeleteFile(tampon_dosya)
        Next

        Return 1
    End Function
    ''' <summary>
    ''' Runs before Shown, so HardDiskNo is ready when the listing is requested.
    ''' </summary>
    Private Sub Form40_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        HardDiskNo = HDNBUL()

        ExcelBekle.Visible = True

        Surum = "47"


    End Sub

    Private Sub Form40_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        ' Loading after the form is visible lets the ExcelBekle overlay show during the wait.
        Call yedekleri_getir()
    End Sub

    Public Function yedekleri_getir()
        If My.Computer.Network.IsAvailable = False Then
            MsgBox("          Bilgisayarinizda Internet Baglantisi Yok. Bu Sebeple Buluta Yedekleme/Geri Yukleme Islemlerini Gerceklestiremezsiniz.", MsgBoxStyle.OkOnly, "Internet Baglantisi Yok")
            End
        End If

        ' The path and version columns are hidden but still read by the buttons.
        DataGridView1.Columns.Item(1).Visible = False
        DataGridView1.Columns.Item(2).Visible = False
        DataGridView1.Rows.Clear()

        Dim bolunmus(), yedek, yedek2, yapici, yapici2, yapici3, guncel_yedek_isim, yeni_yedek_kodu As String
        Dim biitesi(), biitesi2() As String


        yapici = ""
        yapici2 = ""
        yapici3 = ""

        WebBrowser1.Navigate(Eski_Yedek_Bul_Adres)

        Call BEKLE()

        WebBrowser1.Document.GetElementById("hdno").SetAttribute("value", HardDiskNo)
        ' Read before the click; if the page already holds two or more characters, the wait loop
        ' is skipped.
        yeni_yedek_kodu = WebBrowser1.Document.GetElementById("sonuc").GetAttribute("value")
        WebBrowser1.Document.All("liste_getir_buton").InvokeMember("click")
        Dim liste_bekleme As Diagnostics.Stopwatch = Diagnostics.Stopwatch.StartNew()
        ' Polls up to 30 seconds; an answer shorter than 2 characters is treated as no reply and
        ' becomes "HATA".
        Do Until Len(yeni_yedek_kodu) >= 2 Or liste_bekleme.Elapsed.TotalSeconds > 30
            yeni_yedek_kodu = WebBrowser1.Document.GetElementById("sonuc").GetAttribute("value")
            Application.DoEvents()
        Loop
        If Len(yeni_yedek_kodu) < 2 Then
            yeni_yedek_kodu = "HATA"
        End If
        If yeni_yedek_kodu = "HATA" Then
            ExcelBekle.Visible = False
            MsgBox("          Daha Once Alinmis Bulut Yedekleriniz Incelenirken Bir Hata Olustu. Bulut Sunucusundan Kaynakli Gecici Bir Sorun Olabilir. Lutfen Daha Sonra Tekrar Deneyiniz.", MsgBoxStyle.OkOnly, "HATA OLUSTU")
            Me.Dispose()
        Else

            ' The server reports that no backups exist: the grid stays empty and Label2 is shown.
            If yeni_yedek_kodu = "DOSYAYOK" Then
                ExcelBekle.Visible = False
                Label2.Visible = True
            Else
                If yeni_yedek_kodu = "BASARILI" Then
                    ' Two parallel pipe-separated lists: display names from "dosyalar" and paths
                    ' from "dosyalar_full", matched by index i.
                    yapici = WebBrowser1.Document.GetElementById("dosyalar").GetAttribute("value")
                    yapici2 = WebBrowser1.Document.GetElementById("dosyalar_full").GetAttribute("value")
                    If yapici.Length > 0 Then
                        yedek = yapici
                        yedek2 = yapici2
                        bolunmus = yedek.Split("|")
                        biitesi2 = yedek2.Split("|")

                        For i = 0 To bolunmus.Length - 1
                            If bolunmus(i).Length > 0 Then
                                ' Only the text before the first dot is kept. Example:
                                ' "AÄBžC°DŠ47.zip" becomes "A/B  |  C:DŠ47", then splits at Š into
                                ' the display "A/B  |  C:D" and version "47".
                                biitesi = Split(bolunmus(i), ".")
                                guncel_yedek_isim = biitesi(0)
                                yapici3 = ""
                                If guncel_yedek_isim.Contains("Ä") Then

                                    guncel_yedek_isim = Replace(guncel_yedek_isim, "Ä", "/")
                                    guncel_yedek_isim = Replace(guncel_yedek_isim, "ž", "  |  ")
                                    guncel_yedek_isim = Replace(guncel_yedek_isim, "°", ":")
                                Else
                                    ' Names without Ä get a blank date/time prefix so the column
                                    ' layout matches.
                                    guncel_yedek_isim = "____/__/__  |  __:__:__  |  " & guncel_yedek_isim
                                End If

                                ' Without Š the version cell stays "", so Button3 will refuse that
                                ' backup.
                                If guncel_yedek_isim.Contains("Š") Then
                                    Dim ayryt() As String
                                    ayryt = Split(guncel_yedek_isim, "Š")
                                    guncel_yedek_isim = ayryt(0)
                                    yapici3 = ayryt(1)
                                End If
                                ' Column order: 0 display name, 1 server path, 2 version.
                                DataGridView1.Rows().Add(guncel_yedek_isim, biitesi2(i), yapici3)


                            End If
                        Next
                        Label2.Visible = False
                    Else
                        ExcelBekle.Visible = False
                        Label2.Visible = True

                    End If
                End If
            End If
        End If
        ' Reached on every branch, so the overlay is always hidden at the end.
        ExcelBekle.Visible = False
        Return 1
    End Function

    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        Dim sonuncu As String
        If DataGridView1.Rows.Count = 0 Then
            MsgBox("          Daha Onceden Alinmis Hicbir Yedeginiz Yoktur.", MsgBoxStyle.OkOnly, "Yedek Yok")
            Exit Sub

        End If

        ' Values come from the selected row, including the hidden columns.
        Dim Sunucu_Yedek_Surum As String = DataGridView1.CurrentRow.Cells(2).Value
        Dim Sunucu_Yedek_Yol As String = DataGridView1.CurrentRow.Cells(1).Value
        Dim Sunucu_Yedek_Tarih As String = DataGridView1.CurrentRow.Cells(0).Value
        If Sunucu_Yedek_Surum <> Surum Then
            MsgBox("          Yuklemek Istediginiz Yedek, Programin Eski Bir Surumu Tarafindan Alinmistir ( Surum." & Sunucu_Yedek_Surum & ") ve Programinizin Yeni Surumu Ile Uyumsuzdur. Lutfen Ana Sayfadaki, Eski Versiyondan Veri Cekme Islemini Deneyiniz.", MsgBoxStyle.OkOnly, "UYARI")
            Exit Sub
        End If


        If MsgBox("          Su Anki Veritabaninizdaki Bilgilerin Yerine " & Sunucu_Yedek_Tarih & " Adli Yedeginizdeki Bilgiler Yuklenecektir. Su Anki Veritabaninizda Bulunan Bilgilere Ihtiyac Duymaniz Halinde Ulasabilmeniz Icin Yedegini Almaniz Onerilir." & vbCr & vbCr & "          Devam Edip " & Sunucu_Yedek_Tarih & " Adli Yedegi Buluttan Yuklemek Istediginize Emin Misiniz?", MsgBoxStyle.YesNo, "Onay Alma") = MsgBoxResult.No Then

            Exit Sub
        End If

        Call Tamponlari_Temizle()
        ' No credentials, progress UI shown, 1000 ms timeout, and an existing file is overwritten.
        My.Computer.Network.DownloadFile(Yedekler_Adres & Sunucu_Yedek_Yol, Kaynak_Yolu & "blttampon\" & "dvc.zip", "", "", True, 1000, True)
        IO.Compression.ZipFile.ExtractToDirectory(Kaynak_Yolu & "blttampon\" & "dvc.zip", Kaynak_Yolu & "blttampon2")
        ' Keeps the last file GetFiles yields, so only one extracted file is used.
        For Each dosya As String In My.Computer.FileSystem.GetFiles(Kaynak_Yolu & "blttampon2")
            sonuncu = dosya
        Next

        Dim db As DAO.Database
        ' Replaces the live database before the staging folders are cleared again.
        My.Computer.FileSystem.CopyFile(sonuncu, Kaynak_Yolu & "smsdata.mdb", True)
        Call Tamponlari_Temizle()
        Dim oDAEng As New DAO.DBEngine

        ' Opens non-exclusive and read-write through DAO to patch the schema.
        db = oDAEng.OpenDatabase(My.Computer.FileSystem.CurrentDirectory & "\" & "smsdata.MDB", False, False, "MS Access;")

        ' Widens sinif_adi to TEXT(250) in both tables so the restored file matches the width the
        ' program expects.
        db.Execute("ALTER TABLE Siniflar ALTER COLUMN sinif_adi TEXT(250)")
        db.Execute("ALTER TABLE Ogrenciler ALTER COLUMN sinif_adi TEXT(250)")
        db.Close()
        MsgBox("          " & Sunucu_Yedek_Tarih & " Adli Yedeginiz Buluttan Basariyla Yuklendi.!")

        Me.Dispose()

    End Sub

    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click
        If DataGridView1.Rows.Count = 0 Then
            MsgBox("          Daha Onceden Alinmis Hicbir Yedeginiz Yoktur.", MsgBoxStyle.OkOnly, "Yedek Yok")
            Exit Sub

        End If

        Dim silinecek_yol, silinecek_tarih, silinme_sonucu As String
        ' Server path and display name of the selected row, used for the request and the prompt.
        silinecek_yol = DataGridView1.CurrentRow.Cells(1).Value
        silinecek_tarih = DataGridView1.CurrentRow.Cells(0).Value
        If MsgBox(silinecek_tarih & " Adli Yedeginiz Buluttan KALICI OLARAK Silinecektir." & vbCr & vbCr & "          Devam Edip " & silinecek_tarih & " Adli Yedegi Buluttan Silmek Istediginize Emin Misiniz?", MsgBoxStyle.YesNo, "Onay Alma") = MsgBoxResult.No Then

            Exit Sub
        End If
        ExcelBekle.Visible = True
        ' Uses the page left loaded by the last yedekleri_getir; no navigation happens here.
        WebBrowser1.Document.GetElementById("silinecek_yol").SetAttribute("value", silinecek_yol)
        ' Clearing the result first keeps the poll from seeing an earlier delete's answer.
        WebBrowser1.Document.GetElementById("sonuc_silme").SetAttribute("value", "")
        silinme_sonucu = ""
        WebBrowser1.Document.All("sil_buton").InvokeMember("click")
        Dim silme_bekleme As Diagnostics.Stopwatch = Diagnostics.Stopwatch.StartNew()
        ' Same 30-second poll; on timeout the short value falls into the error branch and is shown
        ' as is.
        Do Until Len(silinme_sonucu) >= 2 Or silme_bekleme.Elapsed.TotalSeconds > 30
            silinme_sonucu = WebBrowser1.Document.GetElementById("sonuc_silme").GetAttribute("value")
            Application.DoEvents()
        Loop
        If silinme_sonucu = "BASARILI" Then
            ' Reloads the list page and grid so the deleted entry disappears.
            Call yedekleri_getir()
            ExcelBekle.Visible = False
            MsgBox("          Yedeginiz Basariyla Silinmistir.", MsgBoxStyle.OkOnly, "ISLEM BASARILI")


        Else
            ExcelBekle.Visible = False
            MsgBox("          Yedeginiz Silinirken Bir Hata Olustu : " & silinme_sonucu, MsgBoxStyle.OkOnly, "HATA OLUSTU")
        End If


    End Sub
End Class
