' What the tests of the lesson pages of the online attendance service share (web2, web4, web5, web7): the stored
' online account, the sample timetables copied to Guncel\ as Form2 imports them, and a form started behind its
' subscription check.
Imports BeldaZa.smsdataDataSetTableAdapters

Public Module YoklamaDersOrtam

    Public Sub YoklamaHesabi(ByVal kurum As String, ByVal kullanici As String, ByVal sifre As String)
        Dim y As New yoklama_bilgiTableAdapter
        y.TumunuSil()
        y.Insert(kurum, "Ornek Ortaokulu", kullanici, sifre)
    End Sub

    ' A sample workbook of tests/Veri copied to Guncel\<ad> under the current directory.
    Public Sub Guncel(ByVal ornek As String, ByVal ad As String)
        Dim d As New IO.DirectoryInfo(AppDomain.CurrentDomain.BaseDirectory)
        Do Until IO.Directory.Exists(IO.Path.Combine(d.FullName, "Veri"))
            d = d.Parent
        Loop
        IO.Directory.CreateDirectory("Guncel")
        IO.File.Copy(IO.Path.Combine(d.FullName, "Veri", ornek), IO.Path.Combine("Guncel", ad), True)
    End Sub

    ' The form shown as the program shows it, but without its Shown handler: Shown signs in and asks the service for
    ' the subscription, which is over (BITTI). Tests of what lies behind that check call the form's later steps.
    Public Function Arkasinda(Of T As Form)(ByVal f As T, ByVal shown As String) As T
        RemoveHandler f.Shown, CType([Delegate].CreateDelegate(GetType(EventHandler), f, shown), EventHandler)
        f.Show()
        Return f
    End Function

    ' Opens a section from the main window's menu as a user's click does. Mono raises Shown before its modal loop, so
    ' a dialog disposing itself in Shown makes ShowDialog throw ObjectDisposedException (and the program end); the
    ' attendance forms close instead (their Dispose). That one exception is let through here for any that do not.
    Public Sub MenudenAc(ByVal etiket As Control)
        Try
            Tikla(etiket)
        Catch ex As Reflection.TargetInvocationException When TypeOf ex.InnerException Is ObjectDisposedException
        End Try
    End Sub

    ' Runs islem once the dialog's Shown has finished: Mono raises Shown before the modal loop, so Diyalog may hand the
    ' dialog over while Shown still waits for its pages. The wait notice Shown hides at its end (bekle) tells.
    Public Sub Hazirken(ByVal bekle As Control, ByVal islem As Action)
        Dim saat As New Timer With {.Interval = 50}
        AddHandler saat.Tick, Sub()
                                  If bekle.Visible Then Return
                                  saat.Dispose()
                                  islem()
                              End Sub
        saat.Start()
    End Sub

    Public Function Sutun(ByVal grid As DataGridView, ByVal sutunNo As Integer) As String()
        Return grid.Rows.Cast(Of DataGridViewRow).Where(Function(r) Not r.IsNewRow).Select(Function(r) CStr(r.Cells(sutunNo).Value)).ToArray()
    End Function
End Module
