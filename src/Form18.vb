' Diger kisiler Kayit Guncelleme: joins the build as a form with only what its callers use; the directory issue writes it in full.
Public Class Form18
    Inherits System.Windows.Forms.Form
End Class
