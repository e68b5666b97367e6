''' <summary>
''' The About window that Button2 shows: the tool's name and a close button.
''' </summary>
Public Class About
    Inherits System.Windows.Forms.Form

    Friend WithEvents Label1 As New Label With {.Text = "SE Menu Hook Generator by velsavio", .AutoSize = True, .Location = New Point(12, 15)}
    Friend WithEvents Button1 As New Button With {.Text = "Close", .Location = New Point(80, 45)}

    Public Sub New()
        Text = "About"
        ClientSize = New Size(240, 80)
        FormBorderStyle = FormBorderStyle.FixedDialog
        Controls.Add(Label1)
        Controls.Add(Button1)
    End Sub

    Private Sub Button1_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Button1.Click
        Close()
    End Sub
End Class
