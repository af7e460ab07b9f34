' Stand-in for the licence server's check page (Form1.Sayfa_Adresi,
' https://lisans.example/lisans_kontrol.php), which LisansKontrol fills and clicks. This licence
' server always refuses: whatever is posted, the answer is an account with 0 days left and no error,
' so LisansKontrol shows "LISANS SURENIZ DOLMUSTUR" and ends the program. No input changes that.
Module Lisans
    Private ReadOnly Page As New FormPage("Lisans Kontrol", "kodu program aktifmi hata kalan_gun", "", "tikla_kontrol_ekrani")

    Function Kontrol(req As Request) As Response
        Return Page.Answer(req, Sub(v)
                                    v("aktifmi") = "E"
                                    v("kalan_gun") = "0"
                                    v("hata") = ""
                                End Sub)
    End Function
End Module
