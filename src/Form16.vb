' Excelden Diger kisi Kaydi (Grup Bazinda): joins the build as a form with only what its callers use; the Excel issue writes it in full.
Public Class Form16
    Inherits System.Windows.Forms.Form
End Class
