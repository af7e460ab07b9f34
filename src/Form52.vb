Imports System.Data.OleDb
Imports System.Drawing.Text
Imports System.Drawing
Imports System.Drawing.Drawing2D
Imports System.ComponentModel
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Form52
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The control fields below have no initializers and hold Nothing until assigned, so
    ''' InitializeComponent must run first here; any handler or code that touches a grid, dialog or
    ''' adapter before this call would hit a null reference.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If Kapatildi(Me, disposing) Then Return
        ' Try/Finally makes sure the base class still disposes the form, even if releasing the
        ' component container throws.
        Try
            ' When disposing is False the call comes from finalization, and managed objects must
            ' not be touched then, so the container is released only on an explicit Dispose; it is
            ' also skipped when no component was ever placed in it.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' Base disposal runs last, after the container, and is what releases the window handle
            ' and the child controls.
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents DataGridViewTextBoxColumn6 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridView5 As System.Windows.Forms.DataGridView
    Friend WithEvents DataGridView8 As System.Windows.Forms.DataGridView

    ''' <summary>
    ''' FromArgb with three arguments sets alpha to 255, so both colours are fully opaque. The
    ''' second colour is lighter in every channel: 140 against 28, 198 against 113 and 236 against
    ''' 170.
    ''' </summary>
    Dim SecAnaRenk As Color = Color.FromArgb(28, 113, 170)
    Dim SecAltRenk As Color = Color.FromArgb(140, 198, 236)

    ''' <summary>
    ''' Class-level Dim fields are Private to each Form52 instance, and these strings hold Nothing
    ''' until code assigns them, so a freshly created form carries none of the previous instance's
    ''' values.
    ''' </summary>
    Dim kurumid As String
    Dim kullaniciadi As String
    Dim sifre As String
    ''' <summary>
    ''' These Integer counters start at 0 on every new instance. Any code that divides by one of
    ''' them, or uses one as a loop bound, sees 0 until it has been assigned.
    ''' </summary>
    Dim secilen_ogretmen_sayisi As Integer
    Dim ders_sayisi As Integer
    Dim secilen_sinif_sayisi As Integer
    Dim ders_sayisi_ilk As Integer
    Dim ders_sayisi_orta As Integer
    ''' <summary>
    ''' saydir likewise starts at 0 and belongs to each form instance, not to the class.
    ''' </summary>
    Dim saydir As Integer

End Class
