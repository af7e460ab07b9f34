' Answers the program's message boxes and the dialogs it opens while a test runs its handlers on the test's thread:
' each message box's text is kept in Mesajlar and answered (OK, or Cevap to a question); a dialog opened with
' ShowDialog is handed to the action registered for its type, or closed and noted in Acilanlar.
Public Class Diyalog
    Implements IDisposable

    Private WithEvents saat As New Timer With {.Interval = 30}
    Private ReadOnly islemler As New Dictionary(Of Type, Action(Of Form))
    Private ReadOnly gorulenler As New HashSet(Of Form)
    Public ReadOnly Mesajlar As New List(Of String)
    Public ReadOnly Acilanlar As New List(Of Type)
    Public Cevap As DialogResult = DialogResult.Yes
    ' Run when a message box is seen, while it is still open.
    Public MesajGelince As Action

    Public Sub New()
        saat.Start()
    End Sub

    Public Sub Acilinca(Of T As Form)(ByVal islem As Action(Of T))
        islemler(GetType(T)) = Sub(f) islem(CType(f, T))
    End Sub

    ' The last message box's text, or "" when none was shown.
    Public ReadOnly Property SonMesaj As String
        Get
            Return If(Mesajlar.Count = 0, "", Mesajlar(Mesajlar.Count - 1))
        End Get
    End Property

    Private Sub saat_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles saat.Tick
        For Each f As Form In Application.OpenForms.Cast(Of Form)().ToList()
            If Not f.Visible OrElse gorulenler.Contains(f) Then Continue For
            If f.GetType().Name = "MessageBoxForm" Then
                gorulenler.Add(f)
                Mesajlar.Add(CStr(Alan(f, "msgbox_text")).Trim())
                If MesajGelince IsNot Nothing Then MesajGelince()
                Dim butonlar As MessageBoxButtons = CType(Alan(f, "msgbox_buttons"), MessageBoxButtons)
                f.DialogResult = If(butonlar = MessageBoxButtons.OK, DialogResult.OK, Cevap)
            ElseIf f.Modal Then
                gorulenler.Add(f)
                Acilanlar.Add(f.GetType())
                If islemler.ContainsKey(f.GetType()) Then
                    ' Run after this tick, so that the message boxes the action opens are answered by later ticks.
                    Dim islem As Action(Of Form) = islemler(f.GetType())
                    f.BeginInvoke(Sub() islem(f))
                Else
                    f.Close()
                End If
            End If
        Next
    End Sub

    Private Shared Function Alan(ByVal f As Form, ByVal ad As String) As Object
        Return f.GetType().GetField(ad, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(f)
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        saat.Stop()
        saat.Dispose()
    End Sub
End Class
