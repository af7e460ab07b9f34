' Manuel Ogretmen Kaydi: joins the build as a form with only what its callers use; the directory issue writes it in full.
Public Class Form10
    Inherits System.Windows.Forms.Form
End Class
