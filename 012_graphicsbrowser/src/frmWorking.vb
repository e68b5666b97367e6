''' <summary>
''' The "working…" window shown while the tree fills or images are exported.
''' </summary>
Public Class frmWorking
    Inherits System.Windows.Forms.Form

    Public Sub New()
        Text = "Working"
        ClientSize = New Size(220, 60)
        FormBorderStyle = FormBorderStyle.FixedToolWindow
        StartPosition = FormStartPosition.CenterScreen
        Controls.Add(New Label With {.Text = "Working…", .Dock = DockStyle.Fill, .TextAlign = ContentAlignment.MiddleCenter})
    End Sub
End Class
