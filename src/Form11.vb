' Excelden Ogretmen Kaydi (Brans Bazinda): joins the build as a form with only what its callers use; the Excel issue writes it in full.
Public Class Form11
    Inherits System.Windows.Forms.Form
End Class
