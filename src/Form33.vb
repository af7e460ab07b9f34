' A plain form the main window only hides at start (Form1_Load sets Form33.Visible = False); it has no job of its own.
Public Class Form33
    Inherits System.Windows.Forms.Form
End Class
