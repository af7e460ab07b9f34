' Excelden Diger kisi Kaydi (Toplu): joins the build as a form with only what its callers use; the Excel issue writes it in full.
Public Class Form17
    Inherits System.Windows.Forms.Form
End Class
