''' <summary>
''' Builds a FONTS.xml file from four font paths typed into text boxes and saves it to a folder the
''' user picks. Default and Reset only change the text boxes, and Save reads them as they are at the
''' moment of the click, so whatever they hold then is what gets written.
''' </summary>
Public Class Form1

    Private Sub Btn_Save_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Save.Click
        Dim SkipSave As Boolean = False
        ' A cancelled dialog ends the save, as does an empty SelectedPath.
        If FolderBrowserDialog.ShowDialog() <> Windows.Forms.DialogResult.OK Then Exit Sub
        If FolderBrowserDialog.SelectedPath = "" Then Exit Sub
        ' The path is joined with a forward slash, which Windows file APIs accept as a separator.
        If System.IO.File.Exists(FolderBrowserDialog.SelectedPath & "/FONTS.xml") Then
            Dim Answer As MsgBoxResult = MessageBox.Show("FONTS.xml already exists in the selected directory. Overwrite?", "Overwrite Confirmation", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
            ' Only an explicit No skips the write.
            If Answer = MsgBoxResult.No Then SkipSave = True
        End If
        If SkipSave = True Then Exit Sub
        ' This StreamWriter constructor creates the file, or truncates an existing one, so a Yes
        ' answer above replaces the old contents entirely.
        Dim objWriter As New System.IO.StreamWriter(FolderBrowserDialog.SelectedPath & "/FONTS.xml")
        ' The normal font sits alone in the first engine (cache 131072, default yes), while bold,
        ' italic and bold-italic share the second (cache 262144); only the italic pair carries
        ' s01="20".
        objWriter.Write("<xml>" & vbCrLf & "  <engine cache_size=""131072"" default=""yes"">" & vbCrLf & "    <font style=""sans-serif"" weight=""normal"">" & Tbx_Normal.Text & "</font>" & vbCrLf & "  </engine>" & vbCrLf & "  <engine cache_size=""262144"" default=""no"">" & vbCrLf & _
                        "    <font style=""sans-serif"" weight=""bold"">" & Tbx_Bold.Text & "</font>" & vbCrLf & "    <font style=""sans-serif"" weight=""italic"" s01=""20"">" & Tbx_Italic.Text & "</font>" & vbCrLf & "    <font style=""sans-serif"" weight=""bold-italic"" s01=""20"">" & Tbx_BoldItalic.Text & "</font>" & vbCrLf & "  </engine>" & vbCrLf & "</xml>")
        ' Close flushes the buffered text, so without it the file could be left empty or partly
        ' written.
        objWriter.Close()
        MessageBox.Show("Save complete", "", MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub

    ''' <summary>
    ''' After a reset, saving writes empty font elements rather than skipping them.
    ''' </summary>
    Private Sub Btn_Reset_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Reset.Click
        Tbx_Normal.Text = ""
        Tbx_Bold.Text = ""
        Tbx_Italic.Text = ""
        Tbx_BoldItalic.Text = ""
    End Sub

    Private Sub Btn_Default_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Default.Click
        ' These are paths on the target device that get written into the XML; nothing checks that
        ' they exist on this machine.
        Tbx_Normal.Text = "/tpa/user/other/system/fonts/font_normal.ttf"
        Tbx_Bold.Text = "/tpa/user/other/system/fonts/font_bold.ttf"
        Tbx_Italic.Text = "/tpa/user/other/system/fonts/font_italic.ttf"
        Tbx_BoldItalic.Text = "/tpa/user/other/system/fonts/font_bolditalic.ttf"
    End Sub

    Private Sub Btn_About_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_About.Click
        MessageBox.Show("Sony Calvalin FONTS.xml Creator" & vbCrLf & "Version BETA 1" & vbCrLf & vbCrLf & "A DrariVio Program" & vbCrLf & "http://drarivio.example" & vbCrLf & vbCrLf & "USE AT YOUR OWN RISK!", "About", MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub
End Class
