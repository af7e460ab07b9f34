Partial Public Class Form29
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' These hold the number of SMS parts last worked out for the student, parent and teacher
    ''' texts. Only the counting methods below set them, and they start at 0. Past 918 the parts go
    ''' on in steps of 153.
    ''' </summary>
    Dim KacMesaj_OGR As Integer, KacMesaj_VELI As Integer, KacMesaj_OGRETMEN As Integer
    ''' <summary>
    ''' Maps Turkish letters to plain ASCII by chaining Replace calls, each one working on the
    ''' result of the one before. Characters not listed here pass through unchanged.
    ''' </summary>
    Public Function TRKarakterTemizle(ByVal GelenStr As String) As String
        Dim tmp As String
        tmp = Replace(GelenStr, "İ", "I")
        tmp = Replace(tmp, "Ö", "O")
        tmp = Replace(tmp, "ö", "o")
        tmp = Replace(tmp, "ı", "i")
        tmp = Replace(tmp, "Ğ", "G")
        tmp = Replace(tmp, "ğ", "g")
        tmp = Replace(tmp, "Ş", "S")
        tmp = Replace(tmp, "ş", "s")
        tmp = Replace(tmp, "Ç", "C")
        tmp = Replace(tmp, "ç", "c")
        tmp = Replace(tmp, "Ü", "U")
        tmp = Replace(tmp, "ü", "u")
        Return tmp
    End Function
    ''' <summary>
    ''' Rewrites ampersand, angle brackets and double quotes. The first three become pipe-delimited
    ''' codes, and a double quote becomes a single quote. The replacement is longer than what it
    ''' replaces. If the cleaned text is then counted by the methods below, one "&amp;" becomes
    ''' "|31|", which weighs 2 + 1 + 1 + 2 = 6 instead of 1.
    ''' </summary>
    Public Function OzelKarakterTemizle(ByVal Gelen As String) As String
        Dim tmp As String
        tmp = Replace(Gelen, "&", "|31|")
        tmp = Replace(tmp, "<", "|42|")
        tmp = Replace(tmp, ">", "|44|")
        tmp = Replace(tmp, """", "'")
        Return tmp
    End Function

    ''' <summary>
    ''' Counts the trimmed TextBox1 text with Turkish weighting and writes the result to Label31,
    ''' Label30 and KacMesaj_OGR. The return value is always 1, so callers learn nothing from it.
    ''' The real output is the labels and the field.
    ''' </summary>
    Function hesaplaTR_OGR()

        ' The count starts at 6, so an empty box still shows "6/160" with 154 characters
        ' remaining.
        Dim c As Integer = 6
        Dim ch As Char
        ' Trim drops leading and trailing spaces, so they never add to the count, while spaces
        ' inside the text each count 1.
        Dim S As String = Trim(TextBox1.Text)
        Dim L As Integer = S.Length
        Dim t As Integer

        For t = 0 To L - 1
            ch = S.Chars(t)
            ' The listed symbols and the listed Turkish letters add 2 each, and every other
            ' character adds 1. For example, "ağaç" gives 1 + 2 + 1 + 2 = 6, plus the starting 6,
            ' for 12.
            If ch = "€" Or ch = "{" Or ch = "}" Or ch = "[" Or ch = "~" Or ch = "]" Or ch = "^" Or ch = "|" Or ch = "ç" Or ch = "ş" Or ch = "ğ" Or ch = "ı" Or ch = "Ş" Or ch = "İ" Or ch = "Ğ" Then
                c = c + 2
            Else
                c = c + 1
            End If
        Next
        ' The part limits are 160 for one part and then 153 per part: 306, 459, 612, 765 and 918.
        ' The test c > 0 always holds because c starts at 6. For example, c = 200 falls in the
        ' second branch, giving "200/306", 106 characters remaining and KacMesaj_OGR = 2.
        If c > 0 And c < 161 Then
            Label31.Text = c & "/160"
            Label30.Text = "1 Mesaj icin " & 160 - c & " karakter daha yazabilirsiniz."
            KacMesaj_OGR = 1
            Return 1
        ElseIf c > 160 And c < 307 Then
            Label31.Text = c & "/306"
            Label30.Text = "2 Mesaj icin " & 306 - c & " karakter daha yazabilirsiniz."
            KacMesaj_OGR = 2
            Return 1
        ElseIf c > 306 And c < 460 Then
            Label31.Text = c & "/459"
            Label30.Text = "3 Mesaj icin " & 459 - c & " karakter daha yazabilirsiniz."
            KacMesaj_OGR = 3
            Return 1
        ElseIf c > 459 And c < 613 Then
            Label31.Text = c & "/612"
            Label30.Text = "4 Mesaj icin " & 612 - c & " karakter daha yazabilirsiniz."
            KacMesaj_OGR = 4
            Return 1
        ElseIf c > 612 And c < 766 Then
            Label31.Text = c & "/765"
            Label30.Text = "5 Mesaj icin " & 765 - c & " karakter daha yazabilirsiniz."
            KacMesaj_OGR = 5
            Return 1
        ElseIf c > 765 And c < 919 Then
            Label31.Text = c & "/918"
            Label30.Text = "6 Mesaj icin " & 918 - c & " karakter daha yazabilirsiniz."
            KacMesaj_OGR = 6
            Return 1
        ElseIf c > 918 Then
            KacMesaj_OGR = CInt(Math.Ceiling(c / 153))
            Label31.Text = c & "/" & KacMesaj_OGR * 153
            Label30.Text = KacMesaj_OGR & " Mesaj icin " & KacMesaj_OGR * 153 - c & " karakter daha yazabilirsiniz."
            Return 1
        End If
        ' This is reached only when c is 0. Nothing on screen changes, and the method still
        ' returns 1.
        Return 1
    End Function
    ''' <summary>
    ''' Same counting as hesaplaTR_OGR, except only the symbols in the list below count double, and
    ''' Turkish letters count 1. The same text can therefore give a lower count here. Both methods
    ''' write the same labels and KacMesaj_OGR, so whichever ran last decides what is shown.
    ''' </summary>
    Function HesaplaGenel_OGR()

        Dim c As Integer = 6
        Dim ch As Char
        Dim S As String = Trim(TextBox1.Text)
        Dim L As Integer = S.Length
        Dim t As Integer

        For t = 0 To L - 1
            ch = S.Chars(t)
            ' Only these eight symbols add 2. For example, "a{b}" gives 1 + 2 + 1 + 2 = 6, plus 6,
            ' for 12.
            If ch = "€" Or ch = "{" Or ch = "}" Or ch = "[" Or ch = "~" Or ch = "]" Or ch = "^" Or ch = "|" Then
                c = c + 2
            Else
                c = c + 1
            End If
        Next
        If c > 0 And c < 161 Then
            Label31.Text = c & "/160"
            Label30.Text = "1 Mesaj icin " & 160 - c & " karakter daha yazabilirsiniz."
            KacMesaj_OGR = 1
            Return 1
        ElseIf c > 160 And c < 307 Then
            Label31.Text = c & "/306"
            Label30.Text = "2 Mesaj icin " & 306 - c & " karakter daha yazabilirsiniz."
            KacMesaj_OGR = 2
            Return 1
        ElseIf c > 306 And c < 460 Then
            Label31.Text = c & "/459"
            Label30.Text = "3 Mesaj icin " & 459 - c & " karakter daha yazabilirsiniz."
            KacMesaj_OGR = 3
            Return 1
        ElseIf c > 459 And c < 613 Then
            Label31.Text = c & "/612"
            Label30.Text = "4 Mesaj icin " & 612 - c & " karakter daha yazabilirsiniz."
            KacMesaj_OGR = 4
            Return 1
        ElseIf c > 612 And c < 766 Then
            Label31.Text = c & "/765"
            Label30.Text = "5 Mesaj icin " & 765 - c & " karakter daha yazabilirsiniz."
            KacMesaj_OGR = 5
            Return 1
        ElseIf c > 765 And c < 919 Then
            Label31.Text = c & "/918"
            Label30.Text = "6 Mesaj icin " & 918 - c & " karakter daha yazabilirsiniz."
            KacMesaj_OGR = 6
            Return 1
        ElseIf c > 918 Then
            KacMesaj_OGR = CInt(Math.Ceiling(c / 153))
            Label31.Text = c & "/" & KacMesaj_OGR * 153
            Label30.Text = KacMesaj_OGR & " Mesaj icin " & KacMesaj_OGR * 153 - c & " karakter daha yazabilirsiniz."
            Return 1
        End If
        Return 1
    End Function
    ''' <summary>
    ''' Counts the trimmed TextBox2 text with Turkish weighting, the same way hesaplaTR_OGR does. It
    ''' reports to Label33 and Label32 and sets KacMesaj_VELI, and it always returns 1.
    ''' </summary>
    Function hesaplaTR_VELI()
        'VELI
        Dim c As Integer = 6
        Dim ch As Char
        Dim S As String = Trim(TextBox2.Text)
        Dim L As Integer = S.Length
        Dim t As Integer

        For t = 0 To L - 1
            ch = S.Chars(t)
            If ch = "€" Or ch = "{" Or ch = "}" Or ch = "[" Or ch = "~" Or ch = "]" Or ch = "^" Or ch = "|" Or ch = "ç" Or ch = "ş" Or ch = "ğ" Or ch = "ı" Or ch = "Ş" Or ch = "İ" Or ch = "Ğ" Then
                c = c + 2
            Else
                c = c + 1
            End If
        Next
        ' At the boundary, c = 160 stays at one part with 0 remaining. c = 161 moves to two parts,
        ' shown as "161/306" with 145 remaining.
        If c > 0 And c < 161 Then
            Label33.Text = c & "/160"
            Label32.Text = "1 Mesaj icin " & 160 - c & " karakter daha yazabilirsiniz."
            KacMesaj_VELI = 1
            Return 1
        ElseIf c > 160 And c < 307 Then
            Label33.Text = c & "/306"
            Label32.Text = "2 Mesaj icin " & 306 - c & " karakter daha yazabilirsiniz."
            KacMesaj_VELI = 2
            Return 1
        ElseIf c > 306 And c < 460 Then
            Label33.Text = c & "/459"
            Label32.Text = "3 Mesaj icin " & 459 - c & " karakter daha yazabilirsiniz."
            KacMesaj_VELI = 3
            Return 1
        ElseIf c > 459 And c < 613 Then
            Label33.Text = c & "/612"
            Label32.Text = "4 Mesaj icin " & 612 - c & " karakter daha yazabilirsiniz."
            KacMesaj_VELI = 4
            Return 1
        ElseIf c > 612 And c < 766 Then
            Label33.Text = c & "/765"
            Label32.Text = "5 Mesaj icin " & 765 - c & " karakter daha yazabilirsiniz."
            KacMesaj_VELI = 5
            Return 1
        ElseIf c > 765 And c < 919 Then
            Label33.Text = c & "/918"
            Label32.Text = "6 Mesaj icin " & 918 - c & " karakter daha yazabilirsiniz."
            KacMesaj_VELI = 6
            Return 1
        ElseIf c > 918 Then
            KacMesaj_VELI = CInt(Math.Ceiling(c / 153))
            Label33.Text = c & "/" & KacMesaj_VELI * 153
            Label32.Text = KacMesaj_VELI & " Mesaj icin " & KacMesaj_VELI * 153 - c & " karakter daha yazabilirsiniz."
            Return 1
        End If
        Return 1
    End Function
    ''' <summary>
    ''' Counts the TextBox2 text weighting only the symbol set, like HesaplaGenel_OGR. It shares
    ''' Label32, Label33 and KacMesaj_VELI with hesaplaTR_VELI.
    ''' </summary>
    Function HesaplaGenel_VELI()
        'VELI
        Dim c As Integer = 6
        Dim ch As Char
        Dim S As String = Trim(TextBox2.Text)
        Dim L As Integer = S.Length
        Dim t As Integer

        For t = 0 To L - 1
            ch = S.Chars(t)
            If ch = "€" Or ch = "{" Or ch = "}" Or ch = "[" Or ch = "~" Or ch = "]" Or ch = "^" Or ch = "|" Then
                c = c + 2
            Else
                c = c + 1
            End If
        Next
        ' From 919 on, the parts go on in steps of 153.
        If c > 0 And c < 161 Then
            Label33.Text = c & "/160"
            Label32.Text = "1 Mesaj icin " & 160 - c & " karakter daha yazabilirsiniz."
            KacMesaj_VELI = 1
            Return 1
        ElseIf c > 160 And c < 307 Then
            Label33.Text = c & "/306"
            Label32.Text = "2 Mesaj icin " & 306 - c & " karakter daha yazabilirsiniz."
            KacMesaj_VELI = 2
            Return 1
        ElseIf c > 306 And c < 460 Then
            Label33.Text = c & "/459"
            Label32.Text = "3 Mesaj icin " & 459 - c & " karakter daha yazabilirsiniz."
            KacMesaj_VELI = 3
            Return 1
        ElseIf c > 459 And c < 613 Then
            Label33.Text = c & "/612"
            Label32.Text = "4 Mesaj icin " & 612 - c & " karakter daha yazabilirsiniz."
            KacMesaj_VELI = 4
            Return 1
        ElseIf c > 612 And c < 766 Then
            Label33.Text = c & "/765"
            Label32.Text = "5 Mesaj icin " & 765 - c & " karakter daha yazabilirsiniz."
            KacMesaj_VELI = 5
            Return 1
        ElseIf c > 765 And c < 919 Then
            Label33.Text = c & "/918"
            Label32.Text = "6 Mesaj icin " & 918 - c & " karakter daha yazabilirsiniz."
            KacMesaj_VELI = 6
            Return 1
        ElseIf c > 918 Then
            KacMesaj_VELI = CInt(Math.Ceiling(c / 153))
            Label33.Text = c & "/" & KacMesaj_VELI * 153
            Label32.Text = KacMesaj_VELI & " Mesaj icin " & KacMesaj_VELI * 153 - c & " karakter daha yazabilirsiniz."
            Return 1
        End If
        Return 1
    End Function
    ''' <summary>
    ''' Counts the trimmed TextBox3 text with Turkish weighting. It reports to Label35 and Label34
    ''' and sets KacMesaj_OGRETMEN, and it always returns 1.
    ''' </summary>
    Function hesaplaTR_OGRETMEN()
        Dim c As Integer = 6
        Dim ch As Char
        Dim S As String = Trim(TextBox3.Text)
        Dim L As Integer = S.Length
        Dim t As Integer

        For t = 0 To L - 1
            ch = S.Chars(t)
            ' For example, "şişe" gives 2 + 1 + 2 + 1 = 6, plus 6, for 12, so Label35 shows
            ' "12/160" and Label34 reports 148 remaining.
            If ch = "€" Or ch = "{" Or ch = "}" Or ch = "[" Or ch = "~" Or ch = "]" Or ch = "^" Or ch = "|" Or ch = "ç" Or ch = "ş" Or ch = "ğ" Or ch = "ı" Or ch = "Ş" Or ch = "İ" Or ch = "Ğ" Then
                c = c + 2
            Else
                c = c + 1
            End If
        Next
        ' Each branch compares with exclusive bounds on both sides. A value equal to a limit, such
        ' as 459, stays in the lower part, here three parts with 0 remaining.
        If c > 0 And c < 161 Then
            Label35.Text = c & "/160"
            Label34.Text = "1 Mesaj icin " & 160 - c & " karakter daha yazabilirsiniz."
            KacMesaj_OGRETMEN = 1
            Return 1
        ElseIf c > 160 And c < 307 Then
            Label35.Text = c & "/306"
            Label34.Text = "2 Mesaj icin " & 306 - c & " karakter daha yazabilirsiniz."
            KacMesaj_OGRETMEN = 2
            Return 1
        ElseIf c > 306 And c < 460 Then
            Label35.Text = c & "/459"
            Label34.Text = "3 Mesaj icin " & 459 - c & " karakter daha yazabilirsiniz."
            KacMesaj_OGRETMEN = 3
            Return 1
        ElseIf c > 459 And c < 613 Then
            Label35.Text = c & "/612"
            Label34.Text = "4 Mesaj icin " & 612 - c & " karakter daha yazabilirsiniz."
            KacMesaj_OGRETMEN = 4
            Return 1
        ElseIf c > 612 And c < 766 Then
            Label35.Text = c & "/765"
            Label34.Text = "5 Mesaj icin " & 765 - c & " karakter daha yazabilirsiniz."
            KacMesaj_OGRETMEN = 5
            Return 1
        ElseIf c > 765 And c < 919 Then
            Label35.Text = c & "/918"
            Label34.Text = "6 Mesaj icin " & 918 - c & " karakter daha yazabilirsiniz."
            KacMesaj_OGRETMEN = 6
            Return 1
        ElseIf c > 918 Then
            KacMesaj_OGRETMEN = CInt(Math.Ceiling(c / 153))
            Label35.Text = c & "/" & KacMesaj_OGRETMEN * 153
            Label34.Text = KacMesaj_OGRETMEN & " Mesaj icin " & KacMesaj_OGRETMEN * 153 - c & " karakter daha yazabilirsiniz."
            Return 1
        End If
        Return 1
    End Function
   
    ''' <summary>
    ''' Counts the TextBox3 text weighting only the symbol set. It writes to the same Label34,
    ''' Label35 and KacMesaj_OGRETMEN as hesaplaTR_OGRETMEN.
    ''' </summary>
    Function HesaplaGenel_OGRETMEN()
        Dim c As Integer = 6
        Dim ch As Char
        Dim S As String = Trim(TextBox3.Text)
        Dim L As Integer = S.Length
        Dim t As Integer

        For t = 0 To L - 1
            ch = S.Chars(t)
            ' Here Turkish letters count 1, so "şişe" gives 4 + 6 = 10, that is "10/160" with 150
            ' remaining, against 12 in hesaplaTR_OGRETMEN.
            If ch = "€" Or ch = "{" Or ch = "}" Or ch = "[" Or ch = "~" Or ch = "]" Or ch = "^" Or ch = "|" Then
                c = c + 2
            Else
                c = c + 1
            End If
        Next
        ' For example, c = 700 lands in the fifth branch, giving "700/765", 65 remaining and
        ' KacMesaj_OGRETMEN = 5.
        If c > 0 And c < 161 Then
            Label35.Text = c & "/160"
            Label34.Text = "1 Mesaj icin " & 160 - c & " karakter daha yazabilirsiniz."
            KacMesaj_OGRETMEN = 1
            Return 1
        ElseIf c > 160 And c < 307 Then
            Label35.Text = c & "/306"
            Label34.Text = "2 Mesaj icin " & 306 - c & " karakter daha yazabilirsiniz."
            KacMesaj_OGRETMEN = 2
            Return 1
        ElseIf c > 306 And c < 460 Then
            Label35.Text = c & "/459"
            Label34.Text = "3 Mesaj icin " & 459 - c & " karakter daha yazabilirsiniz."
            KacMesaj_OGRETMEN = 3
            Return 1
        ElseIf c > 459 And c < 613 Then
            Label35.Text = c & "/612"
            Label34.Text = "4 Mesaj icin " & 612 - c & " karakter daha yazabilirsiniz."
            KacMesaj_OGRETMEN = 4
            Return 1
        ElseIf c > 612 And c < 766 Then
            Label35.Text = c & "/765"
            Label34.Text = "5 Mesaj icin " & 765 - c & " karakter daha yazabilirsiniz."
            KacMesaj_OGRETMEN = 5
            Return 1
        ElseIf c > 765 And c < 919 Then
            Label35.Text = c & "/918"
            Label34.Text = "6 Mesaj icin " & 918 - c & " karakter daha yazabilirsiniz."
            KacMesaj_OGRETMEN = 6
            Return 1
        ElseIf c > 918 Then
            KacMesaj_OGRETMEN = CInt(Math.Ceiling(c / 153))
            Label35.Text = c & "/" & KacMesaj_OGRETMEN * 153
            Label34.Text = KacMesaj_OGRETMEN & " Mesaj icin " & KacMesaj_OGRETMEN * 153 - c & " karakter daha yazabilirsiniz."
            Return 1
        End If
        Return 1
    End Function
End Class
