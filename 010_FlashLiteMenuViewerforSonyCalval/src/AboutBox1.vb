''' <summary>
''' Help › About: the viewer's picture, name and version, and an OK button.
''' </summary>
Public Class AboutBox1
    Inherits System.Windows.Forms.Form

    Friend WithEvents PictureBox1 As New PictureBox With {.Image = My.Resources.about, .Location = New Point(12, 12), .Size = New Size(100, 100), .SizeMode = PictureBoxSizeMode.Zoom}
    ''' <summary>
    ''' The version comes from Application.ProductVersion and is read once, when the form is built.
    ''' </summary>
    Friend WithEvents Label1 As New Label With {.Text = "Flash Lite Menu Viewer for Sony Calvalin handsets" & vbNewLine & "Version " & Application.ProductVersion, .Location = New Point(124, 12), .Size = New Size(240, 60)}
    Friend WithEvents OKButton As New Button With {.Text = "OK", .Location = New Point(289, 89)}

    Public Sub New()
        Text = "About Flash Lite Menu Viewer"
        ClientSize = New Size(376, 124)
        FormBorderStyle = FormBorderStyle.FixedDialog
        Controls.AddRange({PictureBox1, Label1, OKButton})
    End Sub

    ''' <summary>
    ''' The OK button has no DialogResult set, so this handler closes the form itself.
    ''' </summary>
    Private Sub OKButton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles OKButton.Click
        Close()
    End Sub
End Class
