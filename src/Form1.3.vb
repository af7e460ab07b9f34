' Checks on each timer tick whether the clock is inside the reminder window of a lesson listed in
' saatlerdgv. For a lesson not yet handled today, it reads that day's lesson column from
' guncel.xlsx through Excel automation, asks the page in WebBrowser2 which names have already
' reported, and sends an SMS reminder to the rest through the ekomesaj gateway. Timer1_Tick drives
' the whole flow. Mesaj_Gonder, Kod_Bul and the two cleaning functions serve its SMS step and
' share the Numaralar, Mesajlar, Mesaj_Adeti and credential fields with it. The registry values
' Sis3 and Sis4 hold the date and lesson number last finished, so that lesson is skipped on later
' ticks while it stays the one recorded.
Partial Public Class Form1
    Inherits Form


    Private Sub Timer1_Tick(sender As System.Object, e As System.EventArgs) Handles Timer1.Tick


        ' The clock becomes an HHmm integer so times compare as plain numbers; for example, 10:35
        ' becomes 1035.
        Dim Saat_String As String = Format(Now, "HH:mm")
        Saat_String = Replace(Saat_String, ":", "", 1, , CompareMethod.Binary)
        Dim Saat_Integer As Integer = Saat_String
        If saatlerdgv.Rows.Count = 0 Then Exit Sub
        Dim j As Integer = -1
        Dim Oncesaat, Sonrasaat As Integer
        ' Each row's start time in cell 0 defines a lesson numbered i+1, and only the first row
        ' whose window holds the current time and is not already recorded is taken.
        For i As Integer = 0 To saatlerdgv.Rows.Count - 1
            Dim Ders_Basla As Date = saatlerdgv.Rows(i).Cells(0).Value
            Dim Ders_Bit As Date
            ' The last row has no following start time, so its lesson is taken to last 50 minutes.
            If i = saatlerdgv.Rows.Count - 1 Then Ders_Bit = Ders_Basla.AddMinutes(50) Else Ders_Bit = saatlerdgv.Rows(i + 1).Cells(0).Value
            Dim Ders_Basla_20 As Date = Ders_Basla.AddMinutes(20)

            Saat_String = Format(Ders_Basla_20, "HH:mm")
            Saat_String = Replace(Saat_String, ":", "", 1, , CompareMethod.Binary)
            Oncesaat = Saat_String

            Saat_String = Format(Ders_Bit, "HH:mm")
            Saat_String = Replace(Saat_String, ":", "", 1, , CompareMethod.Binary)
            Sonrasaat = Saat_String
            ' The window is strictly between start+20 minutes and the next start. With a 10:00
            ' start and a 10:50 next row, the bounds are 1020 and 1050, so 1035 matches but 1020
            ' and 1050 do not.
            If Saat_Integer > Oncesaat And Saat_Integer < Sonrasaat Then
                Dim Ders_No As Integer = i + 1
                Dim Tarih As String = Today.Date
                Dim Daha_Once_Alinan As String = GetSetting("MyCol", "Datas", "Sis3", "")
                Dim Ders_No2 As Integer = GetSetting("MyCol", "Datas", "Sis4", "0")
                ' A match on both today's date and this lesson number means the lesson was
                ' finished earlier today, so the loop moves on to later rows instead.
                If Tarih = Daha_Once_Alinan And Ders_No = Ders_No2 Then
                Else
                    j = Ders_No
                    Exit For
                End If

            End If

        Next

        ' j stays -1 when no lesson is due, and nothing else runs on this tick.
        If j = -1 Then Exit Sub

        ' DayOfWeek gives 0 for Sunday through 6 for Saturday; the names must equal the upper-case
        ' day headings in row 4 of the sheet.
        Dim Gun_No As Integer = Today.DayOfWeek
        Dim Okul_Gunu As String = ""
        If Gun_No = 0 Then Okul_Gunu = "PAZAR"
        If Gun_No = 1 Then Okul_Gunu = "PAZARTESİ"
        If Gun_No = 2 Then Okul_Gunu = "SALI"
        If Gun_No = 3 Then Okul_Gunu = "ÇARŞAMBA"
        If Gun_No = 4 Then Okul_Gunu = "PERŞEMBE"
        If Gun_No = 5 Then Okul_Gunu = "CUMA"
        If Gun_No = 6 Then Okul_Gunu = "CUMARTESİ"

        Dim Excelisi2 = CreateObject("Excel.Application")
        Try
        Excelisi2.Visible = False
        ' The workbook path is relative to the process's current directory, not to the
        ' executable's folder.
        Excelisi2.Workbooks.Open(My.Computer.FileSystem.CurrentDirectory & "\Guncel\guncel.xlsx")
        ExcelogretmenleriDgv.Rows.Clear()
        Dim Deger1, Deger1t, Ogretmen As String

        ' An empty cell at row 6, column 2 is taken to mean the file does not have the expected
        ' layout.
        If Len(Trim(Excelisi2.Cells(6, 2).Value)) = 0 Then
            ' The timer waits while the message is open, so ticks that fall due meanwhile stack no more messages.
            Timer1.Stop()
            MsgBox("          Ice Aktarmis Oldugunuz, Ogretmene Gore Carsaf Liste Excel Dosyasi Hatali veya Nordazo Programi Tarafindan Olusturulmus Bir Dosya Degil. Bu Sebeple Yoklamasini Henuz Gondermemis Olan Ogretmenlere Uyari Mesaji Gonderilemiyor.", vbOKOnly, "UYARI")
            Timer1.Start()
            Excelisi2.Workbooks.Close()
            Excelisi2.Quit()
            ' Setting the object to Nothing keeps the Finally block from closing and quitting
            ' Excel a second time.
            Excelisi2 = Nothing
            Exit Sub

        End If

        Dim z As Integer = 4
        Deger1t = ""
        Dim z1 As Integer

        z1 = -1
        ' Columns are scanned from column 4 while either header row still has text; a column that
        ' is blank in both rows ends the scan.
        While Len(Trim(Excelisi2.Cells(4, z).Value)) > 0 Or Len(Trim(Excelisi2.Cells(5, z).Value)) > 0


            Deger1 = Excelisi2.Cells(4, z).Value
            Deger1 = Trim(Deger1)

            ' A day name appears only in the first column of its day, so the last non-empty name
            ' is carried across the blank cells that follow it.
            If Len(Deger1) > 0 Then Deger1t = Deger1


            If Trim(Deger1t) = Okul_Gunu Then

                ' Val reads the lesson number from the first two characters of the row-5 label;
                ' for example, "3. Ders" gives "3.", which is 3, and "10. Ders" gives 10.
                If Val(Excelisi2.Cells(5, z).Value.Substring(0, 2)) = j Then
                    z1 = z
                    GoTo buraya
                End If

            End If


            z = z + 1
        End While

buraya:

        ' When today's day has no column for lesson j, Excel is shut down and the tick ends
        ' without recording anything.
        If z1 = -1 Then
            Excelisi2.Workbooks.Close()
            Excelisi2.Quit()
            Excelisi2 = Nothing
            Exit Sub
        End If

        Dim j1 As Integer = 6
        Dim Sinifi_Veren As String

        ' Rows are read from row 6 until column 2 is blank, with a hard stop after row 2000.
        Do
            Sinifi_Veren = Excelisi2.Cells(j1, 2).Value
            Sinifi_Veren = Trim(Sinifi_Veren)

            Ogretmen = Excelisi2.Cells(j1, z1).Value
            Ogretmen = Trim(Ogretmen)

            If Len(Sinifi_Veren) = 0 Then ' Yani liste bitti ise
                Exit Do
            End If
            ' Entries of three characters or fewer are skipped, as are those marked ETÜT or
            ' starting with ÖĞLE or DENE. This also keeps Substring(0, 4) from failing on short
            ' text.
            If Len(Ogretmen) > 3 Then
                If Ogretmen <> "ETÜT" And Ogretmen.Substring(0, 4) <> "ÖĞLE" And Ogretmen.Substring(0, 4) <> "DENE" Then

                    ' Column 2 text goes to grid column 0, which is later matched against the web
                    ' names and the phone list. The lesson cell goes to column 1, and "H" marks
                    ' the entry as not yet reported.
                    ExcelogretmenleriDgv.Rows.Add(Sinifi_Veren, Ogretmen, "H")

                End If
            End If

            j1 = j1 + 1
        Loop While j1 <= 2000

        Finally
        ' This runs on every exit from the Try, and it also releases Excel when a cell read
        ' throws.
        If Excelisi2 IsNot Nothing Then
        Excelisi2.Workbooks.Close()
        Excelisi2.Quit()
        End If
        End Try


        ' Leaving here, before Sis3/Sis4 are written, lets a later tick within the window try the
        ' same lesson again.
        If My.Computer.Network.IsAvailable Then
        Else
            MsgBox("          Bilgisayarinizda Internet Baglantisi Yok. Bu Sebeple Yoklamasini Henuz Gondermemis Olan Ogretmenlere Uyari Mesaji Gonderilemiyor.", vbOKOnly, "UYARI")
            Exit Sub
        End If

        Dim Veri_2(10000), Ögr As String
        Dim Gun, Ay, Yil As String
        Gun = Today.Day
        Ay = Today.Month
        Yil = Today.Year


        ' Day and month are padded to two digits; for example, 7 becomes "07".
        If Len(Gun) = 1 Then Gun = "0" & Gun
        If Len(Ay) = 1 Then Ay = "0" & Ay

        ' durum is cleared first, so the polling loop below only sees the answer to this request.
        WebBrowser2.Document.GetElementById("durum").InnerText = ""
        WebBrowser2.Document.GetElementById("gun").InnerText = Gun
        WebBrowser2.Document.GetElementById("ay").InnerText = Ay
        WebBrowser2.Document.GetElementById("yil").InnerText = Yil
        WebBrowser2.Document.GetElementById("ders_no").InnerText = j
        ' The page's tikla2 element is clicked to start the lookup with the values just filled in.
        WebBrowser2.Document.All.Item("tikla2").InvokeMember("click")

        Dim Son_Deger_1, Son_Deger_2 As String
        Son_Deger_1 = ""
        Dim Bekleme_Sonu As Date = Now.AddMinutes(1)
        Do
            Son_Deger_1 = WebBrowser2.Document.GetElementById("durum").InnerText

            ' DoEvents lets the browser control run its scripts and update durum while this loop
            ' waits.
            Application.DoEvents()
        Loop Until Len(Son_Deger_1) > 0 Or Now > Bekleme_Sonu
        ' A page that gives no answer within a minute counts as a failed request.
        If Len(Son_Deger_1) = 0 Then Son_Deger_1 = "HATA"

        If Son_Deger_1 = "HATA" Then
            MsgBox("          Yoklama Gonderen Ogretmen Bilgileri Alinmaya Calisirken Bir Hata Olustu. Bu Sebeple Yoklamasini Henuz Gondermemis Olan Ogretmenlere Uyari Mesaji Gonderilemiyor.", vbOKOnly, "UYARI")
            Exit Sub
        Else
            Son_Deger_2 = WebBrowser2.Document.GetElementById("ogretmenler").InnerText
        End If


        ' A reply of "-" means no names were returned, so every row keeps its "H" flag.
        If Son_Deger_2 <> "-" Then

            Veri_2 = Son_Deger_2.Split("|")
            If Veri_2.Length > 0 Then
                For i = 0 To Veri_2.Length - 1
                    Dim O_Adi = Trim(Veri_2(i))
                    For k = 0 To ExcelogretmenleriDgv.Rows.Count - 1
                        ' Only the first grid row with that name is marked "E"; a second row with
                        ' the same name keeps "H".
                        If ExcelogretmenleriDgv.Rows(k).Cells(0).Value = O_Adi Then
                            ExcelogretmenleriDgv.Rows(k).Cells(2).Value = "E"
                            Exit For
                        End If
                    Next
                Next
            End If
        End If

        smslerdgv.Rows.Clear()

        Dim Mesaj1, Mesaj0 As String
        Dim Sinif_Adi As String

        Mesaj0 = ""
        Dim gönder1 As Boolean = False
        Dim Numara As String

        ' The teacher table is reloaded on each run, so phone numbers added since the last run are
        ' used.
        OgretmenlerTableAdapter.Fill(SmsdataDataSet.ogretmenler)

        If ExcelogretmenleriDgv.Rows.Count > 0 Then

            For i = 0 To ExcelogretmenleriDgv.Rows.Count - 1
                If ExcelogretmenleriDgv.Rows(i).Cells(2).Value = "H" Then ' yoklamayı göndermemişse
                    gönder1 = True
                    Ögr = Trim(ExcelogretmenleriDgv.Rows(i).Cells(0).Value)
                    Sinif_Adi = Trim(ExcelogretmenleriDgv.Rows(i).Cells(1).Value)
                    Numara = "-"

                    If OgretmenlerDataGridView.Rows.Count > 0 Then
                        For k = 0 To OgretmenlerDataGridView.Rows.Count - 1
                            ' The name is matched against column 1 and the number is taken from
                            ' column 4; a match with an empty number still ends the search.
                            If Trim(OgretmenlerDataGridView.Rows(k).Cells(1).Value) = Ögr Then
                                If Len(OgretmenlerDataGridView.Rows(k).Cells(4).Value) > 0 Then
                                    Numara = OgretmenlerDataGridView.Rows(k).Cells(4).Value
                                End If
                                Exit For
                            End If
                        Next
                    End If

                    ' "-" is the placeholder for no number found; those names are joined with "-"
                    ' into Mesaj0 for the warning below.
                    If Numara = "-" Then

                        Mesaj0 = Mesaj0 & Ögr & "-" ' Ögretmenin telefonu olmadığı için mesaj gönderilmeyenler

                    Else
                        ' For example, lesson 3 with class text 9A yields "Degerli Ogretmenimiz
                        ' <name>, 3. Ders 9A Sinifina Ait Yoklamayi Henuz Gondermemissiniz."
                        Mesaj1 = "Degerli Ogretmenimiz " & Ögr & ", " & j & ". Ders " & Sinif_Adi & " Sinifina Ait Yoklamayi Henuz Gondermemissiniz."

                        smslerdgv.Rows.Add(Numara, Mesaj1)
                    End If
                End If
            Next

            If gönder1 = True And Mesaj0 <> "" Then
                ' As above; a tick run meanwhile would also send these reminders a second time.
                Timer1.Stop()
                MsgBox("          Asagida Adi Gecen Ogretmenleriniz " & j & ". Ders Yoklamalarini Henuz Gondermediler. Ancak Bu Ogretmenlere Ait Cep Telefonu Bilgisi Programda Kayitli Olmadigi Icin Hatirlatma SMS i Gonderilemiyor. (Ogretmenlerin Online Sistemdeki Ismi Ile Programinizdaki Isimlerinin Ayni Oldugundan ve Programinizda Bu Ogretmenlerinizin Cep Telefonu Numaralarinin Kayitli Oldugundan Emin Olun)" & vbCr & vbCr & Mesaj0, vbOKOnly, "UYARI")
                Timer1.Start()
            End If

        End If

        Dim bsdat As Object


        ' If no row had a number, the Else branch below records the lesson as done without
        ' contacting the gateway.
        If smslerdgv.Rows.Count > 0 Then ' yoklamayı göndermemişlere sms gönderilecek anlamında
            ' Credentials and the sender name are taken from the first row of their grids, which
            ' must exist here.
            Kullanici_Adi = Trim(Kullanici_bilgileriDataGridView.Rows(0).Cells(0).Value)
            Sifresi = Trim(Kullanici_bilgileriDataGridView.Rows(0).Cells(1).Value)
            Gonderen_Adi = Trim(Gonderen_adlariDataGridView.Rows(0).Cells(0).Value)


            bsdat = CreateObject("MSXML2.ServerXMLHTTP")
            ' The GetCredit call is used only to test the credentials through the returned code;
            ' the credit amount itself is not read.
            bsdat.Open("POST", "https://api2.ekomesaj.com/json/syncreply/GetCredit", False)
            bsdat.setRequestHeader("Content-Type", "application/json")
            ' Backslashes are escaped before quotes; the reverse order would double the
            ' backslashes just added for the quotes.
            bsdat.send("{""Credential"":{""Username"":""" & Replace(Replace(Kullanici_Adi, "\", "\\"), """", "\""") & """,""Password"":""" & Replace(Replace(Sifresi, "\", "\\"), """", "\""") & """,""ResellerID"":2}}")
            Dim Gelen_Durum As String = Kod_Bul(bsdat.ResponseText) ' 200 ise bir sorun yok
            ' Every failure exit leaves Sis3/Sis4 unchanged, so the reminder is tried again on a
            ' later tick.
            If Gelen_Durum <> "200" Then
                If Gelen_Durum = "401" Then
                    MsgBox("          Programa Tanitmis Oldugunuz SMS Gonderme Uyelik Bilgileriniz Hatalidir. Bu Sebeple Yoklamasini Henuz Gondermemis Olan Ogretmenlere Uyari Mesaji Gonderilemiyor. Lutfen Programin Ana Sayfasindaki (Kullanici Servis Bilgileri) Bolumunden Sms Uyelik Bilgilerinizi Duzeltiniz.", vbOKOnly, "Hatali Uyelik Bilgisi")
                Else
                    MsgBox("          Gecici Olarak Bir Sorun Olustu. Bu Sebeple Yoklamasini Henuz Gondermemis Olan Ogretmenlere Uyari Mesaji Gonderilemiyor. Tekrar Deneyecegiz.", vbOKOnly, "Hata Olustu")
                End If
                Exit Sub
            End If

            Dim gönder As Integer
            gönder = 0
            ' The arrays are filled from index 0 in grid order, and Mesaj_Adeti tells Mesaj_Gonder
            ' how many entries are valid.
            For i = 0 To smslerdgv.Rows.Count - 1
                Numara = Trim(smslerdgv.Rows(i).Cells(0).Value)
                Mesaj1 = Trim(smslerdgv.Rows(i).Cells(1).Value)
                ' Turkish letters are transliterated first; after that, &, < and > become
                ' pipe-delimited tokens and double quotes become apostrophes.
                Mesaj1 = TRKarakterTemizle(Mesaj1)
                Mesaj1 = OzelKarakterTemizle(Mesaj1)
                Numaralar(gönder) = Numara
                Mesajlar(gönder) = Mesaj1
                gönder = gönder + 1
            Next

            Mesaj_Adeti = gönder

            Dim sMesaj_ID_Geliyor As String

            sMesaj_ID_Geliyor = Mesaj_Gonder()

            ' The gateway codes handled are 400 for a bad sender name, 402 for too little credit,
            ' and 200 for success; any other code counts as a general failure.
            If sMesaj_ID_Geliyor = "400" Then
                MsgBox("          Sms 'Gonderen Adi' Bilginiz Hatalidir. Bu Sebeple Yoklamasini Henuz Gondermemis Olan Ogretmenlere Uyari Mesaji Gonderilemiyor. Lutfen Programin Ana Sayfasindaki (Kullanici Servis Bilgileri) Bolumunden Sms Uyelik Bilgilerinizi Kontrol Ediniz.", vbOKOnly, "UYARI")
                Exit Sub
            ElseIf sMesaj_ID_Geliyor = "402" Then
                MsgBox("          Sms Kalan Krediniz Mesajlarinizi Gondermek Icin Yeterli Degildir. Bu Sebeple Yoklamasini Henuz Gondermemis Olan Ogretmenlere Uyari Mesaji Gonderilemiyor.", vbOKOnly, "Yetersiz Kredi")
                ExcelBekle.Visible = False

                Exit Sub
            ElseIf sMesaj_ID_Geliyor <> "200" Then
                MsgBox("          Yoklamasini Henuz Gondermemis Olan Ogretmenlere Uyari Mesaji Gonderilmeye Calisilirken Bir Hata Olustu. Tekrar Deneyecegiz.", vbOKOnly, "Mesaj Gonderilemedi")
                ExcelBekle.Visible = False
                Exit Sub


            ElseIf sMesaj_ID_Geliyor = "200" Then

                Dim Msg_String, S_Saat, S_Dakika, S_MiliSaniye As String
                Dim Toplam_Mesaj As Integer


                Dim S_Yil As String = DateAndTime.Now.Year
                Dim S_Ay As String = DateAndTime.Now.Month
                Dim S_Gun As String = DateAndTime.Now.Day
                Dim B_Saat As String = DateAndTime.Now.Hour
                Dim B_Dakika As String = DateAndTime.Now.Minute
                Dim B_Saniye As String = DateAndTime.Now.Second
                Dim B_MiliSaniye As String = DateAndTime.Now.Millisecond
                ' The history key joins year, month, day, hour, minute, second and millisecond as
                ' unpadded numbers.
                Dim Benzersiz As String = S_Yil & S_Ay & S_Gun & B_Saat & B_Dakika & B_Saniye & B_MiliSaniye
                Msg_String = Benzersiz
                Toplam_Mesaj = smslerdgv.Rows.Count

                ' The send time is stored as HH:mm; for example, 9 hours and 5 minutes give
                ' "09:05".
                S_Saat = DateAndTime.Now.Hour
                If Len(Trim(S_Saat)) = 1 Then S_Saat = "0" & S_Saat
                S_Dakika = DateAndTime.Now.Minute
                If Len(Trim(S_Dakika)) = 1 Then S_Dakika = "0" & S_Dakika
                S_MiliSaniye = S_Saat & ":" & S_Dakika
                ' Mesaj_ID was set by the Mesaj_Gonder call above and is stored with the number of
                ' messages sent.
                Gonderim_gecmisiTableAdapter.Insert(Trim(Msg_String), Today.Date, S_MiliSaniye, "Ogretmen Cebine", Mesaj_ID, Toplam_Mesaj)

                Dim Daha_Once_Alinan_String As String = Today.Date
                ' Recording today's date and lesson j here is what makes the loop above skip this
                ' lesson on later ticks.
                SaveSetting("MyCol", "Datas", "Sis3", Daha_Once_Alinan_String)
                SaveSetting("MyCol", "Datas", "Sis4", j)

            End If
        Else


            ' With nothing to send, the lesson is still recorded, so its window is not checked
            ' again today.
            Dim Daha_Once_Alinan_String As String = Today.Date
            SaveSetting("MyCol", "Datas", "Sis3", Daha_Once_Alinan_String)
            SaveSetting("MyCol", "Datas", "Sis4", j)


        End If

    End Sub

    ' Sends Mesajlar(0 .. Mesaj_Adeti - 1) to Numaralar from Gonderen_Adi's account, as the SMS forms do; returns the
    ' gateway's code and sets Mesaj_ID.
    Public Function Mesaj_Gonder()
        Dim XML, JSONcevap As String
        Dim Numara_Listesi As String = ""
        Dim i As Integer

        ' Each recipient entry carries its own text in CustomField1 after the "[Mesaj1]:" prefix.
        ' Quotes need no escaping because OzelKarakterTemizle already turned them into
        ' apostrophes.
        For i = 0 To Mesaj_Adeti - 1
            Numara_Listesi = Numara_Listesi & "{""Msisdn"":""" & Replace(Replace(Numaralar(i), "\", "\\"), """", "\""") & """,""Name"":"""",""Surname"":"""",""CustomField1"":""[Mesaj1]:" & Replace(Replace(Replace(Replace(Mesajlar(i), "\", "\\"), vbCr, "\r"), vbLf, "\n"), vbTab, "\t") & """},"
        Next i
        ' This drops the trailing comma, which requires Mesaj_Adeti to be at least 1; with no
        ' entries, Remove gets -1 and throws.
        Numara_Listesi = Numara_Listesi.Remove(Numara_Listesi.Length - 1)
        Numara_Listesi = """Sms"":{""ToMsisdns"":[" & Numara_Listesi & "],"

        ' The credential object uses the same escaping as the GetCredit request in Timer1_Tick.
        XML = "{""Credential"":{""Username"":""" & Replace(Replace(Kullanici_Adi, "\", "\\"), """", "\""") & """,""Password"":""" & Replace(Replace(Sifresi, "\", "\\"), """", "\""") & """,""ResellerID"":2},"
        ' SmsContent holds only the [Mesaj1] placeholder, and the per-recipient CustomField1
        ' values carry the actual texts.
        XML = XML & Numara_Listesi & """ToGroups"":[],""IsCreateFromTeplate"":true,""SmsTitle"":""" & Replace(Replace(Gonderen_Adi, "\", "\\"), """", "\""") & """,""SmsContent"":""[Mesaj1]"","
        XML = XML & """RequestGuid"":"""",""CanSendSmsToDuplicateMsisdn"":false,""SmsSendingType"":""ByNumber"",""SmsCoding"":""String"","
        XML = XML & """SenderName"":""" & Replace(Replace(Gonderen_Adi, "\", "\\"), """", "\""") & """,""Route"":0,""ValidityPeriod"":0,""DataCoding"":""Default""}}"

        Dim objHTTP = CreateObject("MSXML2.ServerXMLHTTP")
        objHTTP.Open("POST", "https://api2.ekomesaj.com/json/syncreply/SendInstantSms", False)
        objHTTP.setRequestHeader("Content-Type", "application/json")
        objHTTP.send(XML)
        JSONcevap = objHTTP.ResponseText

        ' Mesaj_ID is the text from index 13 up to the first comma of the reply; it is empty when
        ' the first comma comes before index 13 or is missing.
        If JSONcevap.IndexOf(",") >= 13 Then
            Mesaj_ID = JSONcevap.Substring(13, JSONcevap.IndexOf(",") - 13)
        Else
            Mesaj_ID = ""
        End If
        Return Kod_Bul(JSONcevap)
    End Function

    ''' <summary>
    ''' Returns the three characters that begin six places after the start of the first "Code" in
    ''' Yazi. In {"Code":200,...}, "Code" starts at 0-based index 2, so Mid starts at 1-based
    ''' position 9 and yields "200".
    ''' </summary>
    Public Function Kod_Bul(ByVal Yazi As String)
        Dim Baslangic_Yeri As Integer = Yazi.IndexOf("Code") + 6
        Return Mid(Yazi, Baslangic_Yeri + 1, 3)
    End Function

    ''' <summary>
    ''' Maps the twelve Turkish-specific letters to plain Latin ones; for example, "Öğretmen"
    ''' becomes "Ogretmen". Other characters pass through unchanged.
    ''' </summary>
    Function TRKarakterTemizle(ByVal GelenStr As String) As String
        Dim YeniStr As String

        YeniStr = Replace(GelenStr, "İ", "I")
        YeniStr = Replace(YeniStr, "ı", "i")
        YeniStr = Replace(YeniStr, "Ğ", "G")
        YeniStr = Replace(YeniStr, "ğ", "g")
        YeniStr = Replace(YeniStr, "Ş", "S")
        YeniStr = Replace(YeniStr, "ş", "s")
        YeniStr = Replace(YeniStr, "Ç", "C")
        YeniStr = Replace(YeniStr, "ç", "c")
        YeniStr = Replace(YeniStr, "Ü", "U")
        YeniStr = Replace(YeniStr, "ü", "u")
        YeniStr = Replace(YeniStr, "Ö", "O")
        YeniStr = Replace(YeniStr, "ö", "o")

        Return YeniStr
    End Function

    ''' <summary>
    ''' &amp; must be replaced before &lt; and &gt;, so the ampersand inside no token could be
    ''' altered later; the tokens themselves contain no characters replaced afterwards.
    ''' </summary>
    Function OzelKarakterTemizle(ByVal Gelen As String) As String
        Dim Yeni As String

        Yeni = Replace(Gelen, "&", "|31|")
        Yeni = Replace(Yeni, "<", "|42|")
        Yeni = Replace(Yeni, ">", "|44|")
        Yeni = Replace(Yeni, """", "'")

        Return Yeni
    End Function

End Class
