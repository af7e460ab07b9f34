''' <summary>
''' Preview of the messages about to be sent: the SMS forms fill DataGridView1 with one row per message (phone number,
''' text) and open it with ShowDialog. It only shows them.
''' </summary>
Public Class Form24

End Class
