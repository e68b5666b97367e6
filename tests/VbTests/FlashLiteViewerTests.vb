Imports Flash_Lite_Menu_Viewer_for_Sony_Calvalin_handsets

Public Class FlashLiteViewerTests
    ''' <summary>
    ''' On a non-Windows system this is a relative path under a folder named "C:", which is why that
    ''' folder is created before the device is saved.
    ''' </summary>
    Private Const DeviceFile As String = "C:/FLMV_device.txt"

    Private Shared Function Open() As Form1
        Dim f As New Form1()
        f.Show()
        Return f
    End Function

    Private Shared Function Movie() As String
        Dim path = IO.Path.Combine(Ui.TempDir(), "menu.swf")
        ' The player only keeps the movie's path, so three bytes are enough for a file to load.
        File.WriteAllText(path, "FWS")
        Return path
    End Function

    <Fact>
    Sub OpenLoadsTheMenuIntoThePlayer()
        Dim f = Open()
        Dim path = Movie()
        Ui.Answer(Ui.PickFile(path))
        f.OpenFlashLiteMenuToolStripMenuItem.PerformClick()
        Assert.Equal(path, f.AxShockwaveFlash1.Movie)
        Assert.True(f.AxShockwaveFlash1.Visible)
        Assert.Equal("Active Flash Lite menu:" & vbNewLine & "menu.swf", f.Label2.Text)
        f.Close()
    End Sub

    <Fact>
    Sub DroppedFileIsLoaded()
        Dim f = Open()
        Dim path = Movie()
        Dim data As New DataObject(DataFormats.FileDrop, New String() {path})
        ' Allowed effect Copy with current effect None. OnDragEnter must set Copy for the drop to
        ' be accepted.
        Dim drop As New DragEventArgs(data, 0, 0, 0, DragDropEffects.Copy, DragDropEffects.None)
        Ui.Raise(f, "OnDragEnter", drop)
        Assert.Equal(DragDropEffects.Copy, drop.Effect)
        Ui.Raise(f, "OnDragDrop", drop)
        Assert.Equal(path, f.AxShockwaveFlash1.Movie)
        Assert.True(f.AxShockwaveFlash1.Visible)
        f.Close()
    End Sub

    <Fact>
    Sub PickingADeviceResizesThePlayer()
        Dim f = Open()
        Dim before = f.PictureBox.BackgroundImage
        ' The player is shrunk to 1×1 first, so 176×220 proves that picking the W810 set its size.
        f.AxShockwaveFlash1.Size = New Size(1, 1)
        f.SonyCalvalinW810ToolStripMenuItem.PerformClick()
        Assert.Equal(New Size(176, 220), f.AxShockwaveFlash1.Size)
        Assert.NotSame(before, f.PictureBox.BackgroundImage)
        Assert.StartsWith("You have currently selected the Sony Calvalin W810", f.Label1.Text)
        f.Close()
    End Sub

    <Fact>
    Sub DefaultDeviceIsPickedAtTheNextStart()
        Directory.CreateDirectory("C:")
        Try
            Dim s As New SelectDevice()
            s.Show()
            Assert.Equal(14, s.ComboBox1.Items.Count)
            s.ComboBox1.SelectedItem = "Sony Calvalin K850"
            s.Button1.PerformClick()
            ' Choosing K850 saves "14" to the device file, and a new Form1 reads that back at
            ' start.
            Assert.Equal("14", File.ReadAllText(DeviceFile))
            Dim f = Open()
            Assert.StartsWith("You have currently selected the Sony Calvalin K850", f.Label1.Text)
            f.Close()
        Finally
            File.Delete(DeviceFile)
        End Try
    End Sub

    <Fact>
    Sub DemoNeedsAMovieThenRunsItsKeyTimer()
        Dim f = Open()
        Dim said As String = Nothing
        Ui.Answer(Ui.Look(Sub(m) said = Ui.Message(m)))
        f.PerformDemoToolStripMenuItem.PerformClick()
        Assert.Equal("You can't perform a demo of the Flash Lite file before you load one.", said)
        ' Without a loaded movie the demo only shows the message and the timer stays off.
        Assert.False(f.Timer1.Enabled)
        Ui.Answer(Ui.PickFile(Movie()))
        f.OpenFlashLiteMenuToolStripMenuItem.PerformClick()
        f.PerformDemoToolStripMenuItem.PerformClick()
        Assert.True(f.Timer1.Enabled)
        ' 13 ticks of 250 ms, then the timer stops itself.
        Assert.True(Ui.WaitFor(Function() Not f.Timer1.Enabled))
        f.Close()
    End Sub
End Class
