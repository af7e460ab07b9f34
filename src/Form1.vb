Imports System.Data.OleDb
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents WebBrowser3 As System.Windows.Forms.WebBrowser
    Friend WithEvents Timer2 As System.Windows.Forms.Timer
    Friend WithEvents OgrencilerBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents OgrencilerTableAdapter As BeldaZa.smsdataDataSetTableAdapters.OgrencilerTableAdapter
    Friend WithEvents OgrencilerDataGridView As System.Windows.Forms.DataGridView
    Friend WithEvents DataGridViewTextBoxColumn20 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn21 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn22 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn23 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn24 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn25 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn26 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn27 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn28 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents gelmedi_mesajlari As System.Windows.Forms.DataGridView
    Friend WithEvents Column7 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column8 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents Label26 As System.Windows.Forms.Label
    ''' <summary>
    ''' DataGridView1 and the Adisoyadi to Yakinlik columns are WithEvents fields like the rest, so
    ''' any Handles clause elsewhere in the class binds to them by these exact names.
    ''' </summary>
    Friend WithEvents DataGridView1 As System.Windows.Forms.DataGridView
    Friend WithEvents TextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents AdisoyadiDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents OgrencikoduDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents SinifadiDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents OgrencicepDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents VelicepDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DogumtarihiDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents VeliadisoyadiDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents YakinlikDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents SiniflarBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents SiniflarTableAdapter As BeldaZa.smsdataDataSetTableAdapters.SiniflarTableAdapter

    ''' <summary>
    ''' Sayfa_Adresi is the licence check page that LisansKontrol fills. HardDiskNo starts as Nothing
    ''' and Otomatik_Sms as False, until other code assigns them.
    ''' </summary>
    Public HardDiskNo As String
    Public Sayfa_Adresi As String = "https://lisans.example/lisans_kontrol.php"
    Public Program_Adi As String = "BeldaZa"
    Public Otomatik_Sms As Boolean

    ''' <summary>
    ''' Dim at class level declares a Private field, so ws and KacMesaj are visible only inside
    ''' Form1, unlike the Public fields around them. The SMS web service proxy is created once for
    ''' each form instance and reused for every call made through ws.
    ''' </summary>
    Dim ws As New com.vatansms.panel.OztekSmsWebService
    Dim KacMesaj As Integer
    ''' <summary>
    ''' New String(9999) sets the upper bound to 9999, so the array has 10,000 slots indexed 0 to
    ''' 9999, each Nothing until assigned. Any index of 10,000 or more throws
    ''' IndexOutOfRangeException.
    ''' </summary>
    Public Numaralar As String() = New String(9999) {}
    ''' <summary>
    ''' Mesajlar has the same bounds as Numaralar, so one index fits both arrays.
    ''' </summary>
    Public Mesajlar As String() = New String(9999) {}
    Public Mesaj_Adeti As Integer
    ''' <summary>
    ''' The user name, password and sender name are Public fields, so any code holding a reference
    ''' to the form can read or replace them before a web service call.
    ''' </summary>
    Public Kullanici_Adi As String
    Public Sifresi As String
    Public Gonderen_Adi As String
    Public Mesaj_ID As String
    ''' <summary>
    ''' The ten web addresses are Public fields set in their initializers, so other code can change
    ''' any of them before a request. Each is a fixed string, and nothing here validates or builds
    ''' them.
    ''' </summary>
    Public web1 As String = "https://yoklama.example/sorgu_kurum_adlari.php"
    Public web2 As String = "https://yoklama.example/sorgu_ogretmen_senk.php"
    Public web3 As String = "https://yoklama.example/sorgu_ogrenci_senk.php"
    Public web4 As String = "https://yoklama.example/sorgu_sinif_atama.php"
    Public web5 As String = "https://yoklama.example/sorgu_ders_saatleri.php"
    Public web6 As String = "https://yoklama.example/sorgu_yoklama.php"
    Public web7 As String = "https://yoklama.example/sorgu_dp.php"
    Public web8 As String = "https://yoklama.example/sorgu_otomatik.php"
    Public web9 As String = "https://yoklama.example/sms_atilacak.php"
    Public web10 As String = "https://yoklama.example/sorgu_sms.php"

    ''' <summary>
    ''' Visual Basic runs field initializers after the implicit base constructor and before the rest
    ''' of this body, so ws, the arrays and the web addresses already exist when InitializeComponent
    ''' builds the controls and wires the WithEvents handlers.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form1 overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Finally makes the base Dispose run even when disposing the component container throws,
        ' so the form's own resources are still released.
        Try
            ' disposing is False on the finalizer path, where other managed objects must not be
            ' touched, and the Nothing check avoids a NullReferenceException when no container was
            ' created.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' Form.Dispose releases the window handle and the child controls, so it must run on
            ' both the disposing and the finalizer paths.
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
