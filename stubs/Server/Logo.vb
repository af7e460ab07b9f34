' Stand-in for the online attendance service's logo upload (online-yoklama.evrivex.example/yukle_logo.php), which
' Form2 sends the school's logo to with My.Computer.Network.UploadFile (a multipart/form-data POST). The file is kept
' as a row of table "kurum_logo" (dosya = its name, e.g. 1001.jpg, boyut, icerik = base64); a new upload of the same
' name replaces the old one.
Module Logo
    Function Yukle(req As Request) As Response
        If req.Method <> "POST" Then Return Response.Text("Dosya gonderilmedi.", 400)
        ' Latin-1 keeps one character per byte, so the file's bytes come back unchanged.
        Dim latin = Encoding.GetEncoding(28591)
        Dim govde = latin.GetString(req.BodyBytes)
        Dim sinir = "--" & req.Header("Content-Type").Split({"boundary="}, StringSplitOptions.None).Last().Trim(""""c)
        For Each bolum In govde.Split({sinir}, StringSplitOptions.None)
            Dim ad = Text.RegularExpressions.Regex.Match(bolum, "filename=""([^""]*)""")
            Dim bas = bolum.IndexOf(vbCrLf & vbCrLf)
            If Not ad.Success OrElse bas < 0 Then Continue For
            Dim icerik = latin.GetBytes(bolum.Substring(bas + 4, bolum.Length - bas - 6))
            Dim dosya = IO.Path.GetFileName(ad.Groups(1).Value.Replace("\"c, "/"c))
            Store.Rows("kurum_logo").RemoveAll(Function(r) Store.Value(r, "dosya") = dosya)
            Store.Add("kurum_logo", "dosya", dosya, "boyut", icerik.Length.ToString(), "icerik", Convert.ToBase64String(icerik))
            Return Response.Text("OK")
        Next
        Return Response.Text("Dosya gonderilmedi.", 400)
    End Function
End Module
