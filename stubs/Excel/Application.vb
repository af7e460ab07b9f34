' Stand-in for Microsoft Excel's automation object Excel.Application (with its Workbooks collection and Workbook), which
' does not exist here. CreateObject("Excel.Application") finds this class by its ProgId. Workbooks are read and written
' through NPOI (.xls and .xlsx). Only the members the program calls are here: Visible, Workbooks.Open / Add / Close,
' Cells / Columns / Range on the active sheet, Quit, Workbook.Worksheets(n). A new workbook that the program makes
' visible is saved as Excel_<date_time>.xlsx in the current directory and its path is shown, standing for Excel showing it.
Imports System.IO
Imports NPOI.SS.UserModel
Imports NPOI.XSSF.UserModel

<System.Runtime.InteropServices.ProgId("Excel.Application")>
Public Class Application
    Friend ReadOnly Acik As New List(Of Workbook)
    Private _Gorunur As Boolean

    Public Sub New()
        Workbooks = New Workbooks(Me)
    End Sub

    Public ReadOnly Property Workbooks As Workbooks

    ' Showing Excel shows its new workbooks: each one not yet saved is written beside the program and its path shown.
    Public Property Visible As Boolean
        Get
            Return _Gorunur
        End Get
        Set(value As Boolean)
            _Gorunur = value
            If Not value Then Return
            For Each kitap As Workbook In Acik
                If kitap.Yeni AndAlso kitap.Yol Is Nothing Then kitap.Goster()
            Next
        End Set
    End Property

    ' Cells, Columns and Range without a sheet mean the active sheet of the active (last opened or added) workbook.
    Public ReadOnly Property Cells(RowIndex As Integer, ColumnIndex As Integer) As Range
        Get
            Return AktifSayfa().Cells(RowIndex, ColumnIndex)
        End Get
    End Property

    Public ReadOnly Property Columns(Index As Object) As Range
        Get
            Return AktifSayfa().Columns(Index)
        End Get
    End Property

    Public ReadOnly Property Range(Cell1 As Object, Optional Cell2 As Object = Nothing) As Range
        Get
            Return AktifSayfa().Range(Cell1, Cell2)
        End Get
    End Property

    ' Closes every workbook without saving, as the program's hidden instances only read.
    Public Sub Quit()
        Acik.Clear()
    End Sub

    Private Function AktifSayfa() As Worksheet
        If Acik.Count = 0 Then Throw New InvalidOperationException("Excel: acik calisma kitabi yok")
        Dim kitap As Workbook = Acik(Acik.Count - 1)
        Return New Worksheet(kitap, kitap.Kitap.GetSheetAt(kitap.Kitap.ActiveSheetIndex))
    End Function
End Class

Public Class Workbooks
    Private ReadOnly Uygulama As Application

    Friend Sub New(uygulama As Application)
        Me.Uygulama = uygulama
    End Sub

    ' A "C:\x\y.xlsx" or "..\y.xls" style path: backslashes become the system's separator, a relative path is taken
    ' from the current directory, and a file that exists under another letter case is found, as Windows finds it.
    ' The file is read into memory and released at once.
    Public Function Open(Filename As String) As Workbook
        Dim yol As String = Path.GetFullPath(Filename.Replace("\"c, Path.DirectorySeparatorChar))
        If Not File.Exists(yol) AndAlso Directory.Exists(Path.GetDirectoryName(yol)) Then
            For Each dosya As String In Directory.GetFiles(Path.GetDirectoryName(yol))
                If String.Equals(Path.GetFileName(dosya), Path.GetFileName(yol), StringComparison.OrdinalIgnoreCase) Then yol = dosya
            Next
        End If
        Dim npoi As IWorkbook = Nothing
        SaglayicisizCalistir(Sub() npoi = WorkbookFactory.Create(New MemoryStream(File.ReadAllBytes(yol))))
        Dim kitap As New Workbook(npoi, False)
        kitap.Yol = yol
        Uygulama.Acik.Add(kitap)
        Return kitap
    End Function

    ' A new workbook with one empty sheet.
    Public Function Add(Optional Template As Object = Nothing) As Workbook
        Dim npoi As New XSSFWorkbook()
        npoi.CreateSheet("Sheet1")
        Dim kitap As New Workbook(npoi, True)
        Uygulama.Acik.Add(kitap)
        Return kitap
    End Function

    ' Closes every open workbook; nothing is saved.
    Public Sub Close()
        Uygulama.Acik.Clear()
    End Sub
End Class

Public Class Workbook
    Friend ReadOnly Kitap As IWorkbook
    Friend ReadOnly Yeni As Boolean
    Friend Yol As String
    ' Cell styles made from another style by one change (bold, border colour, date format), so each pair is made once.
    Private ReadOnly Bicimler As New Dictionary(Of String, ICellStyle)

    Friend Sub New(kitap As IWorkbook, yeni As Boolean)
        Me.Kitap = kitap
        Me.Yeni = yeni
    End Sub

    ' Worksheets(1) is the first sheet.
    Public ReadOnly Property Worksheets(Index As Integer) As Worksheet
        Get
            Return New Worksheet(Me, Kitap.GetSheetAt(Index - 1))
        End Get
    End Property

    Friend Sub Bicimle(hucre As ICell, anahtar As String, degistir As Action(Of ICellStyle))
        Dim eski As ICellStyle = hucre.CellStyle
        Dim yeni As ICellStyle = Nothing
        If Not Bicimler.TryGetValue(eski.Index & "|" & anahtar, yeni) Then
            yeni = Kitap.CreateCellStyle()
            yeni.CloneStyleFrom(eski)
            degistir(yeni)
            Bicimler(eski.Index & "|" & anahtar) = yeni
        End If
        hucre.CellStyle = yeni
    End Sub

    ' Saves the new workbook as Excel_<yyyyMMdd_HHmmss>.xlsx in the current directory and shows where it is.
    Friend Sub Goster()
        Dim ad As String = "Excel_" & DateTime.Now.ToString("yyyyMMdd_HHmmss")
        Dim yol As String = Path.Combine(Environment.CurrentDirectory, ad & ".xlsx")
        Dim n As Integer = 2
        While File.Exists(yol)
            yol = Path.Combine(Environment.CurrentDirectory, ad & "_" & n & ".xlsx")
            n += 1
        End While
        Using akis As New FileStream(yol, FileMode.CreateNew)
            SaglayicisizCalistir(Sub() Kitap.Write(akis))
        End Using
        Yol = yol
        MsgBox("Excel kitabi su dosyaya kaydedildi:" & vbCrLf & yol, MsgBoxStyle.OkOnly Or MsgBoxStyle.Information, "Excel")
    End Sub
End Class

' Mono asks the registered encoding providers first. The browser stand-in's HTML parser (AngleSharp) registers the
' Windows build of CodePagesEncodingProvider, whose answer for code page 0 calls a Windows API that Mono lacks; SharpZipLib
' asks for code page 0 each time NPOI reads or writes an .xlsx. So that work runs with the providers set aside.
Friend Module Kodlamalar
    Private ReadOnly Saglayicilar As Reflection.FieldInfo = GetType(Text.EncodingProvider).GetField("s_providers", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Static)

    Friend Sub SaglayicisizCalistir(ByVal islem As Action)
        Dim eski As Object = Saglayicilar?.GetValue(Nothing)
        Saglayicilar?.SetValue(Nothing, Nothing)
        Try
            islem()
        Finally
            Saglayicilar?.SetValue(Nothing, eski)
        End Try
    End Sub
End Module
