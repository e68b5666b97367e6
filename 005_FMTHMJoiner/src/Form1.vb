''' <summary>
''' Joins an .swf menu into a .thm theme archive: the pick handlers set flags and show the chosen
''' paths in labels, and the join runs only when both flags are set. It copies the theme as a tar
''' into a fresh folder, extracts Theme.xml with 7za and adds a Desktop_style element naming the
''' SWF. It then updates the tar with that XML and the SWF, copies it back over the theme, and
''' resets the form.
''' </summary>
Public Class Form1
    Private Property ThemeSel As Boolean
    Private Property FMSel As Boolean

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        'Theme Opening
        OpenTheme.InitialDirectory = "C:\"
        OpenTheme.Title = "Select your theme"
        OpenTheme.Filter = "Sony Calvalin Theme File|*.thm"
        If OpenTheme.ShowDialog() = Windows.Forms.DialogResult.OK Then
            ThemeSel = True
        End If
        ' FileName is shown even after a cancel, while the flag keeps its old value.
        ThemeL.Text = OpenTheme.FileName

    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        'Flash Menu Opening
        OpenFM.InitialDirectory = "C:\"
        OpenFM.Title = "Select your flash menu"
        OpenFM.Filter = "SWF Menu file|*.swf"
        If OpenFM.ShowDialog() = Windows.Forms.DialogResult.OK Then
            FMSel = True
        End If

        FlashML.Text = OpenFM.FileName
    End Sub

    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        'Joining Stuff
        If ThemeSel = True And FMSel = True Then


            Dim FM As String
            Dim t As String
            Dim tname() As String

            Dim wsh = CreateObject("WScript.Shell")
            ' Both slash kinds are split on, so "C:/a\b.thm" yields "b.thm".
            tname = Split(ThemeL.Text.Replace("/", "\"), "\")
            Dim theme As String = tname(UBound(tname))
            Dim final() As String
            final = Split(FlashML.Text.Replace("/", "\"), "\")
            FM = final(UBound(final))
            ' A folder of the join's own, new each time, so that no folder of the user's is deleted.
            Dim tmp As String = IO.Path.GetRandomFileName()
            My.Computer.FileSystem.CopyFile(ThemeL.Text, tmp & "\temp.tar", True)
            ' Style 0 and wait 1 hide 7za and return its exit code; a nonzero code or no Theme.xml
            ' removes the folder and leaves the theme untouched.
            If wsh.Run("7za.exe e " & tmp & "\temp.tar Theme.xml -o" & tmp & " -y", 0, 1) <> 0 Or Not My.Computer.FileSystem.FileExists(IO.Path.Combine(tmp, "Theme.xml")) Then
                My.Computer.FileSystem.DeleteDirectory(tmp, FileIO.DeleteDirectoryOption.DeleteAllContents)
                CurrentText.Text = "No Theme.xml in " & theme
                Exit Sub
            End If
            t = My.Computer.FileSystem.ReadAllText(tmp & "\Theme.xml")
            ' Escaping keeps quotes or ampersands in the name from breaking the attribute.
            t = Replace(t, "</Sony_Calvalin_theme>", "<Desktop_style Source='" & Security.SecurityElement.Escape(FM) & "' Type='File'/>" & vbNewLine & "</Sony_Calvalin_theme>")
            My.Computer.FileSystem.WriteAllText(tmp & "\Theme.xml", t, False)
            wsh.Run("7za.exe u " & tmp & "\temp.tar " & tmp & "\.\Theme.xml """ & FlashML.Text & """", 0, 1)
            My.Computer.FileSystem.CopyFile(tmp & "\temp.tar", ThemeL.Text, True)
            My.Computer.FileSystem.DeleteDirectory(tmp, FileIO.DeleteDirectoryOption.DeleteAllContents)
            CurrentText.Text = FM & " has been joined to " & theme
            ThemeSel = False
            FMSel = False
            ThemeL.Text = "C:\"
            FlashML.Text = "C:\"
        End If
    End Sub
End Class
