' E-Okuldan Ogrenci Aktarma (Liseler Icin): joins the build as a form with only what its callers use; the e-Okul issue writes it in full.
Public Class Form35
    Inherits System.Windows.Forms.Form
    Public Kadi As String
    Public Sifre As String
End Class
