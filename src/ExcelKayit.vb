''' <summary>
''' What the Excel import forms of the directory (Form7, Form8, Form11, Form12, Form16, Form17) share:
''' turning a cell's value into the text listed in their grids, and the grid's text back into what is
''' saved (a date, a 10-digit phone, a new record code).
''' </summary>
Module ExcelKayit

    ''' <summary>
    ''' An empty cell gives "", a date cell "dd.MM.yyyy", a number its digits (101, 5321000101).
    ''' </summary>
    Public Function HucreYazi(ByVal Deger As Object) As String
        If Deger Is Nothing Then Return ""
        If TypeOf Deger Is Date Then Return CDate(Deger).ToString("dd.MM.yyyy")
        Return Trim(CStr(Deger))
    End Function

    ''' <summary>
    ''' A date written as day.month.year (or any date the system reads); an empty or unreadable one
    ''' becomes today's date, so a birth date is always saved.
    ''' </summary>
    Public Function KayitTarihi(ByVal Yazi As String) As Date
        Dim Tarih As Date
        If Date.TryParseExact(Trim(Yazi), "d.M.yyyy", Globalization.CultureInfo.InvariantCulture, Globalization.DateTimeStyles.None, Tarih) Then Return Tarih
        If IsDate(Yazi) Then Return CDate(Yazi).Date
        Return Today.Date
    End Function

    ''' <summary>
    ''' Spaces are removed and at most the last 10 characters kept: "0532 100 01 01" gives "5321000101".
    ''' </summary>
    Public Function CepNo(ByVal Yazi As String) As String
        Dim Temiz As String = New String((Yazi & "").Where(Function(x) Not Char.IsWhiteSpace(x)).ToArray())
        If Len(Temiz) > 10 Then Temiz = Mid(Temiz, Len(Temiz) - 9, 10)
        Return Temiz
    End Function

    ''' <summary>
    ''' The key made as Form4 makes it (the time's parts joined without padding), followed by the row's
    ''' order in the save, so rows saved in the same millisecond get different keys.
    ''' </summary>
    Public Function YeniKod(ByVal Sira As Integer) As String
        Dim Simdi As Date = Now
        Return Simdi.Year & Simdi.Month & Simdi.Day & Simdi.Hour & Simdi.Minute & Simdi.Second & Simdi.Millisecond & Sira
    End Function
End Module
