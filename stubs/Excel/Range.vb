' Stand-in for Excel's Worksheet, PageSetup, Range, Font and Borders automation objects, over an NPOI sheet. Only the
' members the program calls: Worksheet.Cells / Columns / Range / PageSetup (LeftMargin, RightMargin), Range.Value
' (1-based cells; an empty cell reads as Nothing, a number as Double, text as String, a date-formatted number as Date),
' Range.ColumnWidth, Range.Font.Bold and Range.Borders.Color.
Imports System.Globalization
Imports NPOI.SS.UserModel
Imports NPOI.SS.Util
Imports NPOI.XSSF.UserModel
Imports NPOI.HSSF.UserModel

Public Class Worksheet
    Friend ReadOnly Kitap As Workbook
    Friend ReadOnly Sayfa As ISheet

    Friend Sub New(kitap As Workbook, sayfa As ISheet)
        Me.Kitap = kitap
        Me.Sayfa = sayfa
    End Sub

    Public ReadOnly Property Cells(RowIndex As Integer, ColumnIndex As Integer) As Range
        Get
            Return New Range(Me, RowIndex - 1, ColumnIndex - 1, RowIndex - 1, ColumnIndex - 1)
        End Get
    End Property

    ' Columns(3), Columns("C") or Columns("B:D"): whole columns.
    Public ReadOnly Property Columns(Index As Object) As Range
        Get
            Dim ilk, son As Integer
            If TypeOf Index Is String Then
                Dim parca() As String = CStr(Index).Split(":"c)
                ilk = CellReference.ConvertColStringToIndex(parca(0).Trim())
                son = CellReference.ConvertColStringToIndex(parca(parca.Length - 1).Trim())
            Else
                ilk = CInt(Index) - 1
                son = ilk
            End If
            Return New Range(Me, 0, ilk, Kitap.Kitap.SpreadsheetVersion.LastRowIndex, son)
        End Get
    End Property

    ' Range(Cells(..), Cells(..)) or Range("A1:G5"): the block spanning both corners.
    Public ReadOnly Property Range(Cell1 As Object, Optional Cell2 As Object = Nothing) As Range
        Get
            Dim a As Range = Kose(Cell1)
            Dim b As Range = If(Cell2 Is Nothing, a, Kose(Cell2))
            Return New Range(Me, Math.Min(a.R1, b.R1), Math.Min(a.C1, b.C1), Math.Max(a.R2, b.R2), Math.Max(a.C2, b.C2))
        End Get
    End Property

    Public ReadOnly Property PageSetup As PageSetup
        Get
            Return New PageSetup(Sayfa)
        End Get
    End Property

    Private Function Kose(x As Object) As Range
        If TypeOf x Is Range Then Return x
        Dim adres As CellRangeAddress = CellRangeAddress.ValueOf(CStr(x))
        Return New Range(Me, adres.FirstRow, adres.FirstColumn, adres.LastRow, adres.LastColumn)
    End Function

    Friend Function Hucre(satir As Integer, sutun As Integer, olustur As Boolean) As ICell
        Dim r As IRow = Sayfa.GetRow(satir)
        If r Is Nothing Then
            If Not olustur Then Return Nothing
            r = Sayfa.CreateRow(satir)
        End If
        Dim h As ICell = r.GetCell(sutun)
        If h Is Nothing AndAlso olustur Then h = r.CreateCell(sutun)
        Return h
    End Function
End Class

' Margins are in points, as Excel gives them (NPOI keeps inches).
Public Class PageSetup
    Private ReadOnly Sayfa As ISheet

    Friend Sub New(sayfa As ISheet)
        Me.Sayfa = sayfa
    End Sub

    Public Property LeftMargin As Double
        Get
            Return Sayfa.GetMargin(MarginType.LeftMargin) * 72
        End Get
        Set(value As Double)
            Sayfa.SetMargin(MarginType.LeftMargin, value / 72)
        End Set
    End Property

    Public Property RightMargin As Double
        Get
            Return Sayfa.GetMargin(MarginType.RightMargin) * 72
        End Get
        Set(value As Double)
            Sayfa.SetMargin(MarginType.RightMargin, value / 72)
        End Set
    End Property
End Class

' A block of cells, rows R1..R2 and columns C1..C2 (0-based inside).
Public Class Range
    Friend ReadOnly Sayfa As Worksheet
    Friend ReadOnly R1, C1, R2, C2 As Integer

    Friend Sub New(sayfa As Worksheet, r1 As Integer, c1 As Integer, r2 As Integer, c2 As Integer)
        Me.Sayfa = sayfa
        Me.R1 = r1 : Me.C1 = c1 : Me.R2 = r2 : Me.C2 = c2
    End Sub

    ' Reads the first cell of the block; writing sets every cell. Text that reads as a number in the current culture is
    ' stored as a number, as Excel does with typed-in text; a Date gets a date format.
    Public Property Value As Object
        Get
            ' Only the first cell of the block is read, so a multi-cell Range gives a single value
            ' here, whereas Excel's Range.Value on several cells gives a two-dimensional array.
            Dim h As ICell = Sayfa.Hucre(R1, C1, False)
            If h Is Nothing Then Return Nothing
            Dim tur As CellType = h.CellType
            If tur = CellType.Formula Then tur = h.CachedFormulaResultType
            Select Case tur
                Case CellType.Numeric
                    If DateUtil.IsCellDateFormatted(h) Then Return h.DateCellValue
                    Return h.NumericCellValue
                Case CellType.String
                    Return h.StringCellValue
                Case CellType.Boolean
                    Return h.BooleanCellValue
                Case Else
                    Return Nothing
            End Select
        End Get
        Set(deger As Object)
            For Each h As ICell In Hucreler()
                Yaz(h, deger)
            Next
        End Set
    End Property

    ' In characters of the standard font, as Excel counts (NPOI keeps 1/256 of a character with the cell padding).
    Public WriteOnly Property ColumnWidth As Double
        Set(value As Double)
            ' ColumnWidth can only be set in this stub; Excel's Range.ColumnWidth can also be
            ' read.
            For c As Integer = C1 To C2
                Sayfa.Sayfa.SetColumnWidth(c, Math.Truncate((value * 7 + 5) / 7 * 256))
            Next
        End Set
    End Property

    Public ReadOnly Property Font As Font
        Get
            Return New Font(Me)
        End Get
    End Property

    Public ReadOnly Property Borders As Borders
        Get
            Return New Borders(Me)
        End Get
    End Property

    Friend Iterator Function Hucreler() As IEnumerable(Of ICell)
        For r As Integer = R1 To R2
            For c As Integer = C1 To C2
                Yield Sayfa.Hucre(r, c, True)
            Next
        Next
    End Function

    Private Sub Yaz(h As ICell, deger As Object)
        If deger Is Nothing OrElse TypeOf deger Is DBNull Then
            h.SetCellType(CellType.Blank)
            Return
        End If
        Select Case Type.GetTypeCode(deger.GetType())
            Case TypeCode.String, TypeCode.Char
                Dim s As String = deger.ToString()
                Dim d As Double
                If Double.TryParse(s, NumberStyles.Float, CultureInfo.CurrentCulture, d) AndAlso Not Double.IsNaN(d) AndAlso Not Double.IsInfinity(d) Then
                    h.SetCellValue(d)
                Else
                    h.SetCellValue(s)
                End If
            Case TypeCode.Boolean
                h.SetCellValue(CBool(deger))
            Case TypeCode.DateTime
                h.SetCellValue(CDate(deger))
                If Not DateUtil.IsCellDateFormatted(h) Then Sayfa.Kitap.Bicimle(h, "tarih", Sub(s) s.DataFormat = 14)
            Case TypeCode.Byte, TypeCode.SByte, TypeCode.Int16, TypeCode.UInt16, TypeCode.Int32, TypeCode.UInt32,
                 TypeCode.Int64, TypeCode.UInt64, TypeCode.Single, TypeCode.Double, TypeCode.Decimal
                h.SetCellValue(CDbl(deger))
            Case Else
                h.SetCellValue(deger.ToString())
        End Select
    End Sub
End Class

Public Class Font
    Private ReadOnly Alan As Range

    Friend Sub New(alan As Range)
        Me.Alan = alan
    End Sub

    ''' <summary>
    ''' Bold can only be set in this stub; Excel's Font.Bold also reads back the current setting.
    ''' </summary>
    Public WriteOnly Property Bold As Boolean
        Set(value As Boolean)
            Dim kitap As IWorkbook = Alan.Sayfa.Kitap.Kitap
            For Each h As ICell In Alan.Hucreler()
                Alan.Sayfa.Kitap.Bicimle(h, "kalin" & value,
                    Sub(s)
                        Dim f As IFont = kitap.CreateFont()
                        f.CloneStyleFrom(s.GetFont(kitap))
                        f.IsBold = value
                        s.SetFont(f)
                    End Sub)
            Next
        End Set
    End Property
End Class

' Setting Color draws every edge of every cell of the block in that colour (a thin line where there was none), as Excel
' does. The colour is Excel's number: red + green * 256 + blue * 65536.
Public Class Borders
    Private ReadOnly Alan As Range

    Friend Sub New(alan As Range)
        Me.Alan = alan
    End Sub

    Public WriteOnly Property Color As Long
        Set(value As Long)
            Dim rgb() As Byte = {CByte(value And 255), CByte((value >> 8) And 255), CByte((value >> 16) And 255)}
            Dim kitap As IWorkbook = Alan.Sayfa.Kitap.Kitap
            For Each h As ICell In Alan.Hucreler()
                Alan.Sayfa.Kitap.Bicimle(h, "kenar" & value,
                    Sub(s)
                        If s.BorderTop = BorderStyle.None Then s.BorderTop = BorderStyle.Thin
                        If s.BorderBottom = BorderStyle.None Then s.BorderBottom = BorderStyle.Thin
                        If s.BorderLeft = BorderStyle.None Then s.BorderLeft = BorderStyle.Thin
                        If s.BorderRight = BorderStyle.None Then s.BorderRight = BorderStyle.Thin
                        If TypeOf s Is XSSFCellStyle Then
                            Dim xs As XSSFCellStyle = s
                            xs.SetTopBorderColor(New XSSFColor(rgb))
                            xs.SetBottomBorderColor(New XSSFColor(rgb))
                            xs.SetLeftBorderColor(New XSSFColor(rgb))
                            xs.SetRightBorderColor(New XSSFColor(rgb))
                        Else
                            Dim renk As Short = CType(kitap, HSSFWorkbook).GetCustomPalette().FindSimilarColor(rgb(0), rgb(1), rgb(2)).Indexed
                            s.TopBorderColor = renk : s.BottomBorderColor = renk : s.LeftBorderColor = renk : s.RightBorderColor = renk
                        End If
                    End Sub)
            Next
        End Set
    End Property
End Class
