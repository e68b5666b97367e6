''' <summary>
''' The chat window that Button18 opens beside Form1.
''' </summary>
Public Class frmChat
    Inherits System.Windows.Forms.Form

    Public Sub New()
        Text = "Chat"
        ClientSize = New Size(360, 200)
        StartPosition = FormStartPosition.Manual
    End Sub
End Class
