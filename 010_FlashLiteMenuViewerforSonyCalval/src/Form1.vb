''' <summary>
''' Shows a chosen .swf menu inside an embedded player control, set against a phone picture and
''' sized to the selected device's screen. A file reaches the player either through the open dialog
''' or by being dropped on the form. Both paths make the control visible, and that visibility is
''' what later lets the demo start. Each device menu handler sets the control size, the background
''' image and the description label. Form1_Load reuses those handlers by calling PerformClick on the
''' item whose number is stored in the saved device file. The demo runs on Timer1, whose tick
''' handler shares the counter i and sends arrow keystrokes until it switches itself off.
''' </summary>
Public Class Form1
    ''' <summary>
    ''' Only the first path in the dropped file list is used, and it is handed to the player without
    ''' checking its extension. Any failure in the cast or the load shows the generic error box
    ''' instead of propagating. Unlike the open dialog, this path leaves Label2 unchanged.
    ''' </summary>
    Private Sub Form1_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles Me.DragDrop
        Try
            AxShockwaveFlash1.Movie = CType(e.Data.GetData(DataFormats.FileDrop), Array).GetValue(0).ToString
            AxShockwaveFlash1.Visible = True
        Catch ex As Exception
            MessageBox.Show("Error trying to open the file")
        End Try
    End Sub

    ''' <summary>
    ''' DragDrop only fires when this handler accepts the drag, and it accepts with Copy only when
    ''' file paths are offered. For any other data the effect stays None and the drop is refused.
    ''' </summary>
    Private Sub Form1_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles Me.DragEnter
        If e.Data.GetDataPresent(DataFormats.FileDrop) = True Then e.Effect = DragDropEffects.Copy
    End Sub
    ''' <summary>
    ''' The startup text in Label1 is the same as what the first device handler writes, so the form
    ''' describes that device even when no device file exists.
    ''' </summary>
    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Label1.Text = "You have currently selected the Sony Calvalin C903" + vbNewLine + vbNewLine + "Screen resolution: 240 x 320 pixels" + vbNewLine + "Flash Lite version: 2.1"
        ' Without AllowDrop the form never raises DragEnter or DragDrop.
        Me.AllowDrop = True
        ' SendWait sends a right-arrow keystroke to whichever window has focus and waits until it
        ' has been processed.
        SendKeys.SendWait("{RIGHT}")
        ' Dir returns an empty string when the file is missing, so this block only runs if the
        ' file exists.
        If Dir("C:/FLMV_device.txt") <> "" Then
            Dim FILE_NAME As String = "C:/FLMV_device.txt"
            ' The whole file text is compared, so only the exact strings "1" to "14" select a
            ' device. A trailing newline or any other content matches nothing and leaves the
            ' startup description in place. PerformClick runs the matching Click handler; for
            ' example, "9" resizes the player to 176 x 220. Each ElseIf reads the file again.
            If My.Computer.FileSystem.ReadAllText(FILE_NAME) = "1" Then
                SonyCalvalinC903ToolStripMenuItem1.PerformClick()
            ElseIf My.Computer.FileSystem.ReadAllText(FILE_NAME) = "2" Then
                SonyCalvalinC905ToolStripMenuItem1.PerformClick()
            ElseIf My.Computer.FileSystem.ReadAllText(FILE_NAME) = "3" Then
                SonyCalvalinC702ToolStripMenuItem.PerformClick()
            ElseIf My.Computer.FileSystem.ReadAllText(FILE_NAME) = "4" Then
                SonyCalvalinC510ToolStripMenuItem.PerformClick()
            ElseIf My.Computer.FileSystem.ReadAllText(FILE_NAME) = "5" Then
                SonyCalvalinC902ToolStripMenuItem.PerformClick()
            ElseIf My.Computer.FileSystem.ReadAllText(FILE_NAME) = "6" Then
                SonyCalvalinW980ToolStripMenuItem.PerformClick()
            ElseIf My.Computer.FileSystem.ReadAllText(FILE_NAME) = "7" Then
                SonyCalvalinW902ToolStripMenuItem.PerformClick()
            ElseIf My.Computer.FileSystem.ReadAllText(FILE_NAME) = "8" Then
                SonyCalvalinW595ToolStripMenuItem.PerformClick()
            ElseIf My.Computer.FileSystem.ReadAllText(FILE_NAME) = "9" Then
                SonyCalvalinW810ToolStripMenuItem.PerformClick()
            ElseIf My.Computer.FileSystem.ReadAllText(FILE_NAME) = "10" Then
                T700ToolStripMenuItem.PerformClick()
            ElseIf My.Computer.FileSystem.ReadAllText(FILE_NAME) = "11" Then
                SonyCalvalinW995ToolStripMenuItem.PerformClick()
            ElseIf My.Computer.FileSystem.ReadAllText(FILE_NAME) = "12" Then
                SonyCalvalinT650ToolStripMenuItem.PerformClick()
            ElseIf My.Computer.FileSystem.ReadAllText(FILE_NAME) = "13" Then
                SonyCalvalinW910ToolStripMenuItem.PerformClick()
            ElseIf My.Computer.FileSystem.ReadAllText(FILE_NAME) = "14" Then
                SonyCalvalinK850ToolStripMenuItem.PerformClick()
            End If
        End If
    End Sub

    ''' <summary>
    ''' The filter limits the dialog to .swf files. Cancelling leaves the current movie, its
    ''' visibility and Label2 as they were. SafeFileName drops the folder, so Label2 shows only the
    ''' file name.
    ''' </summary>
    Private Sub OpenFlashLiteMenuToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OpenFlashLiteMenuToolStripMenuItem.Click
        Dim flashfile As OpenFileDialog = New OpenFileDialog
        flashfile.Filter = "Flash Lite files (*.swf)|*.swf"
        flashfile.Title = "Select Flash Lite file to open"
        If flashfile.ShowDialog() = Windows.Forms.DialogResult.OK Then
            AxShockwaveFlash1.Movie = flashfile.FileName
            AxShockwaveFlash1.Visible = True
            Label2.Text = "Active Flash Lite menu:" + vbNewLine + flashfile.SafeFileName
        End If
    End Sub

    Private Sub ExitToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExitToolStripMenuItem.Click
        Me.Close()
    End Sub

    Private Sub LinkLabel1_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked
        System.Diagnostics.Process.Start("http://www.developer.example")
    End Sub

    ''' <summary>
    ''' Show opens the about box without blocking this form.
    ''' </summary>
    Private Sub AboutFLMViewerToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AboutFLMViewerToolStripMenuItem.Click
        AboutBox1.Show()
    End Sub

    ''' <summary>
    ''' The player's Visible property doubles as the loaded flag, because only a successful open or
    ''' drop sets it to True. Once enabled, the timer drives the demo until Timer1_Tick disables it.
    ''' Clicking again during a run only re-enables the timer and does not reset the count.
    ''' </summary>
    Private Sub PerformDemoToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PerformDemoToolStripMenuItem.Click
        If AxShockwaveFlash1.Visible = True Then
            Timer1.Enabled = True
        Else
            MsgBox("You can't perform a demo of the Flash Lite file before you load one.", , "No Flash Lite file loaded")
        End If
    End Sub

    ''' <summary>
    ''' Every device handler follows the same pattern. It sets the player's height and width to the
    ''' screen's pixel size, shows the matching resource image as the backdrop, and writes the
    ''' description into Label1. Form1_Load selects this one for the stored code "1".
    ''' </summary>
    Private Sub SonyCalvalinC903ToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SonyCalvalinC903ToolStripMenuItem1.Click
        AxShockwaveFlash1.Height = 320
        AxShockwaveFlash1.Width = 240
        PictureBox.BackgroundImage = My.Resources.C903
        Label1.Text = "You have currently selected the Sony Calvalin C903" + vbNewLine + vbNewLine + "Screen resolution: 240 x 320 pixels" + vbNewLine + "Flash Lite version: 2.1"
    End Sub

    ''' <summary>
    ''' Selected at startup for the code "2". Its size and version text match the first handler;
    ''' only the image and model text differ.
    ''' </summary>
    Private Sub SonyCalvalinC905ToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SonyCalvalinC905ToolStripMenuItem1.Click
        AxShockwaveFlash1.Height = 320
        AxShockwaveFlash1.Width = 240
        PictureBox.BackgroundImage = My.Resources.C905
        Label1.Text = "You have currently selected the Sony Calvalin C905" + vbNewLine + vbNewLine + "Screen resolution: 240 x 320 pixels" + vbNewLine + "Flash Lite version: 2.1"
    End Sub
    ''' <summary>
    ''' Counts demo keystrokes across ticks. It is reset to 0 when a run ends so the next demo sends
    ''' the full sequence again.
    ''' </summary>
    Dim i As Integer = 0
    ''' <summary>
    ''' Each tick sends one right-arrow key before counting, so a run sends 13 keys in total. On the
    ''' 13th tick i becomes 13, which exceeds 12, and the timer is switched off. The spacing between
    ''' ticks comes from Timer1's interval.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        SendKeys.SendWait("{RIGHT}")
        i = i + 1
        If i > 12 Then
            Timer1.Enabled = False
            i = 0
            Exit Sub
        End If
    End Sub
    ''' <summary>
    ''' Selected at startup for the code "3". The size stays 240 x 320; only the image, model text
    ''' and stated player version 2.0 change.
    ''' </summary>
    Private Sub SonyCalvalinC702ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SonyCalvalinC702ToolStripMenuItem.Click
        AxShockwaveFlash1.Height = 320
        AxShockwaveFlash1.Width = 240
        PictureBox.BackgroundImage = My.Resources.C702
        Label1.Text = "You have currently selected the Sony Calvalin C702" + vbNewLine + vbNewLine + "Screen resolution: 240 x 320 pixels" + vbNewLine + "Flash Lite version: 2.0"
    End Sub

    ''' <summary>
    ''' Selected at startup for the code "4".
    ''' </summary>
    Private Sub SonyCalvalinC510ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SonyCalvalinC510ToolStripMenuItem.Click
        AxShockwaveFlash1.Height = 320
        AxShockwaveFlash1.Width = 240
        PictureBox.BackgroundImage = My.Resources.C510
        Label1.Text = "You have currently selected the Sony Calvalin C510" + vbNewLine + vbNewLine + "Screen resolution: 240 x 320 pixels" + vbNewLine + "Flash Lite version: 2.1"
    End Sub

    ''' <summary>
    ''' Selected at startup for the code "5".
    ''' </summary>
    Private Sub SonyCalvalinC902ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SonyCalvalinC902ToolStripMenuItem.Click
        AxShockwaveFlash1.Height = 320
        AxShockwaveFlash1.Width = 240
        PictureBox.BackgroundImage = My.Resources.C902
        Label1.Text = "You have currently selected the Sony Calvalin C902" + vbNewLine + vbNewLine + "Screen resolution: 240 x 320 pixels" + vbNewLine + "Flash Lite version: 2.0"
    End Sub

    ''' <summary>
    ''' Selected at startup for the code "6".
    ''' </summary>
    Private Sub SonyCalvalinW980ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SonyCalvalinW980ToolStripMenuItem.Click
        AxShockwaveFlash1.Height = 320
        AxShockwaveFlash1.Width = 240
        PictureBox.BackgroundImage = My.Resources.W980
        Label1.Text = "You have currently selected the Sony Calvalin W980" + vbNewLine + vbNewLine + "Screen resolution: 240 x 320 pixels" + vbNewLine + "Flash Lite version: 2.0"
    End Sub

    ''' <summary>
    ''' Selected at startup for the code "7".
    ''' </summary>
    Private Sub SonyCalvalinW902ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SonyCalvalinW902ToolStripMenuItem.Click
        AxShockwaveFlash1.Height = 320
        AxShockwaveFlash1.Width = 240
        PictureBox.BackgroundImage = My.Resources.W902
        Label1.Text = "You have currently selected the Sony Calvalin W902" + vbNewLine + vbNewLine + "Screen resolution: 240 x 320 pixels" + vbNewLine + "Flash Lite version: 2.0"
    End Sub

    ''' <summary>
    ''' Selected at startup for the code "8".
    ''' </summary>
    Private Sub SonyCalvalinW595ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SonyCalvalinW595ToolStripMenuItem.Click
        AxShockwaveFlash1.Height = 320
        AxShockwaveFlash1.Width = 240
        PictureBox.BackgroundImage = My.Resources.W595
        Label1.Text = "You have currently selected the Sony Calvalin W595" + vbNewLine + vbNewLine + "Screen resolution: 240 x 320 pixels" + vbNewLine + "Flash Lite version: 2.1"
    End Sub

    ''' <summary>
    ''' Selected at startup for the code "9". This is the only handler that shrinks the player to
    ''' 176 x 220. Switching away works because every other handler sets both dimensions back
    ''' explicitly.
    ''' </summary>
    Private Sub SonyCalvalinW810ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SonyCalvalinW810ToolStripMenuItem.Click
        AxShockwaveFlash1.Height = 220
        AxShockwaveFlash1.Width = 176
        PictureBox.BackgroundImage = My.Resources.W810
        Label1.Text = "You have currently selected the Sony Calvalin W810" + vbNewLine + vbNewLine + "Screen resolution: 176 x 220 pixels" + vbNewLine + "Flash Lite version: 1.1"
    End Sub

    ''' <summary>
    ''' Selected at startup for the code "10", even though this item's name lacks the prefix the
    ''' other items carry.
    ''' </summary>
    Private Sub T700ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles T700ToolStripMenuItem.Click
        AxShockwaveFlash1.Height = 320
        AxShockwaveFlash1.Width = 240
        PictureBox.BackgroundImage = My.Resources.T700
        Label1.Text = "You have currently selected the Sony Calvalin T700" + vbNewLine + vbNewLine + "Screen resolution: 240 x 320 pixels" + vbNewLine + "Flash Lite version: 2.0"
    End Sub

    ''' <summary>
    ''' Selected at startup for the code "11".
    ''' </summary>
    Private Sub SonyCalvalinW995ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SonyCalvalinW995ToolStripMenuItem.Click
        AxShockwaveFlash1.Height = 320
        AxShockwaveFlash1.Width = 240
        PictureBox.BackgroundImage = My.Resources.W995
        Label1.Text = "You have currently selected the Sony Calvalin W995" + vbNewLine + vbNewLine + "Screen resolution: 240 x 320 pixels" + vbNewLine + "Flash Lite version: 2.1"
    End Sub

    ''' <summary>
    ''' Selected at startup for the code "12". It keeps the 240 x 320 size while stating player
    ''' version 1.1, the same version text as the 176 x 220 device.
    ''' </summary>
    Private Sub SonyCalvalinT650ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SonyCalvalinT650ToolStripMenuItem.Click
        AxShockwaveFlash1.Height = 320
        AxShockwaveFlash1.Width = 240
        PictureBox.BackgroundImage = My.Resources.T650
        Label1.Text = "You have currently selected the Sony Calvalin T650" + vbNewLine + vbNewLine + "Screen resolution: 240 x 320 pixels" + vbNewLine + "Flash Lite version: 1.1"
    End Sub

    ''' <summary>
    ''' Form1_Load reads the device file only once, at startup, so anything written to it later
    ''' takes effect on the next launch rather than in the open form.
    ''' </summary>
    Private Sub SelectDefaultPreviewDeviceToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SelectDefaultPreviewDeviceToolStripMenuItem.Click
        SelectDevice.Show()
    End Sub

    ''' <summary>
    ''' Selected at startup for the code "13".
    ''' </summary>
    Private Sub SonyCalvalinW910ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SonyCalvalinW910ToolStripMenuItem.Click
        AxShockwaveFlash1.Height = 320
        AxShockwaveFlash1.Width = 240
        PictureBox.BackgroundImage = My.Resources.W910
        Label1.Text = "You have currently selected the Sony Calvalin W910" + vbNewLine + vbNewLine + "Screen resolution: 240 x 320 pixels" + vbNewLine + "Flash Lite version: 2.0"
    End Sub

    ''' <summary>
    ''' Selected at startup for the code "14", the last value Form1_Load checks.
    ''' </summary>
    Private Sub SonyCalvalinK850ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SonyCalvalinK850ToolStripMenuItem.Click
        AxShockwaveFlash1.Height = 320
        AxShockwaveFlash1.Width = 240
        PictureBox.BackgroundImage = My.Resources.K850
        Label1.Text = "You have currently selected the Sony Calvalin K850" + vbNewLine + vbNewLine + "Screen resolution: 240 x 320 pixels" + vbNewLine + "Flash Lite version: 2.0"
    End Sub
End Class
