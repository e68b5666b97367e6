Imports graphics_browser

Public Class GraphicsBrowserTests
    ''' <summary>
    ''' This is the program's own settings file beside the application. Tests that build a Form1
    ''' change it, so they run inside WithConfig.
    ''' </summary>
    Private Shared ReadOnly Config As String = IO.Path.Combine(AppPath(), "data", "config.xml")

    ''' <summary>
    ''' Crc formats the checksum as eight upper-case hex digits, so it can be written into a crc
    ''' attribute and compared with what the form shows.
    ''' </summary>
    Private Shared Function Crc(path As String) As String
        Using s As IO.Stream = File.OpenRead(path)
            Return String.Format("{0:X8}", New CRC32().GetCrc32(s))
        End Using
    End Function

    ''' <summary>
    ''' Png writes a blank image with the given width and height; the tests only use its size and
    ''' its bytes.
    ''' </summary>
    Private Shared Sub Png(path As String, w As Integer, h As Integer)
        Using b As New Bitmap(w, h)
            b.Save(path, Imaging.ImageFormat.Png)
        End Using
    End Sub

    ' E001.png under menu\icons, stored CRC right; E002.png with no path attribute, stored CRC wrong.
    Private Shared Function Catalogue() As String
        Dim dir = Ui.TempDir()
        Png(IO.Path.Combine(dir, "E001.png"), 16, 16)
        Png(IO.Path.Combine(dir, "E002.png"), 8, 4)
        Dim list = IO.Path.Combine(dir, "list.xml")
        ' The firmware and contributors elements feed the header and the About box. E001's crc is
        ' taken from the file just written, so it matches. E002's stored 00000000 differs from its
        ' file's checksum, as the "Original: No" result shows.
        File.WriteAllText(list, "<graphics><firmware name=""R1HA035""/><version name=""2""/><contributors name=""me""/>" &
            "<graphic name=""E001.png"" path=""menu\icons"" description=""Menu icon"" crc=""" & Crc(IO.Path.Combine(dir, "E001.png")) & """/>" &
            "<graphic name=""E002.png"" description=""Clock face"" crc=""00000000""/></graphics>")
        Return list
    End Function

    ' Runs a job with the shipped config and puts it back after.
    Private Shared Sub WithConfig(job As Action, Optional text As String = Nothing)
        Dim shipped = File.ReadAllText(Config)
        Try
            If text IsNot Nothing Then File.WriteAllText(Config, text)
            job()
        Finally
            ' The Finally puts the shipped text back even when an assertion inside the job fails,
            ' so later tests start from the same settings.
            File.WriteAllText(Config, shipped)
        End Try
    End Sub

    Private Shared Function Open(list As String) As Form1
        Dim f As New Form1()
        f.Show()
        ' The file dialog that butOpenFolder opens is answered with the catalogue's path.
        Ui.Answer(Ui.PickFile(list))
        f.butOpenFolder.PerformClick()
        Return f
    End Function

    Private Shared Function Leaves(nodes As TreeNodeCollection) As List(Of String)
        ' Leaves walks the tree depth-first and returns the FullPath of every childless node in
        ' tree order. For example, menu, then icons, then E001.png gives "menu" & sep & "icons" &
        ' sep & "E001.png".
        Return nodes.Cast(Of TreeNode)().SelectMany(Function(n) If(n.Nodes.Count = 0, {n.FullPath}, Leaves(n.Nodes).AsEnumerable())).ToList()
    End Function

    Private Shared Sub SelectImage(f As Form1, name As String)
        f.TView.ExpandAll()
        ' Find with True searches every level by node key, so image nodes are keyed by file name.
        ' First throws if no node has that key.
        f.TView.SelectedNode = f.TView.Nodes.Find(name, True).First()
    End Sub

    <Fact>
    Sub OpenedCatalogueFillsTheTreeAndIsReopenedAtStart()
        WithConfig(Sub()
                       Dim list = Catalogue()
                       Dim f = Open(list)
                       Dim sep = f.TView.PathSeparator
                       ' E001 sits under its path attribute split into folders, while E002, which
                       ' has no path, is placed under "unknown".
                       Assert.Equal({"menu" & sep & "icons" & sep & "E001.png", "unknown" & sep & "E002.png"}, Leaves(f.TView.Nodes))
                       Assert.Equal("Firmware: R1HA035", f.KryptonHeader3.Text)
                       Assert.Equal("Images: 2", f.KryptonHeader3.Values.Description)
                       f.Close()
                       ' A new form starts from the settings the closed one wrote, so it reopens
                       ' the same catalogue, shows its path and fills the tree with both images.
                       Dim g As New Form1()
                       g.Show()
                       Assert.Equal(list, g.SSlblPath.Text)
                       Assert.Equal(2, Leaves(g.TView.Nodes).Count)
                       ' Opening a second catalogue replaces the tree; it does not add to it.
                       Dim second = IO.Path.Combine(Ui.TempDir(), "list.xml")
                       File.WriteAllText(second, "<graphics><graphic name=""F001.png"" path=""clock"" crc=""0""/></graphics>")
                       Ui.Answer(Ui.PickFile(second))
                       g.butOpenFolder.PerformClick()
                       Assert.Equal({"clock" & sep & "F001.png"}, Leaves(g.TView.Nodes))
                       g.Close()
                   End Sub)
    End Sub

    <Fact>
    Sub SelectedImageShowsItsDetailsAndWhetherItIsOriginal()
        WithConfig(Sub()
                       Dim list = Catalogue()
                       Dim f = Open(list)
                       SelectImage(f, "E001.png")
                       ' The stored crc equals E001's file checksum, hence "Original: Yes".
                       Assert.Equal("Dimensions: 16 x 16 Original: Yes", f.lblDimentions.Text)
                       Assert.Equal({"E001.png", "menu\icons", "Menu icon"}, {f.txtName.Text, f.txtPath.Text, f.txtDescription.Text})
                       Dim stored = Crc(IO.Path.Combine(IO.Path.GetDirectoryName(list), "E001.png"))
                       ' The box shows two checksums joined by " - "; for an unchanged image both
                       ' are the same.
                       Assert.Equal(stored & " - " & stored, f.txtcrc.Text)
                       SelectImage(f, "E002.png")
                       ' E002 was made 8 wide and 4 high and shows "4 x 8", so the label gives
                       ' height before width.
                       Assert.Equal("Dimensions: 4 x 8 Original: No", f.lblDimentions.Text)
                       f.Close()
                   End Sub)
    End Sub

    <Fact>
    Sub ChangedViewAndSearches()
        WithConfig(Sub()
                       Dim f = Open(Catalogue())
                       ' The changed-images view keeps only E002, the one whose stored crc does
                       ' not match its file.
                       f.ButViewHex.PerformClick()
                       f.butViewChangedImages.PerformClick()
                       Assert.Equal({"E002.png"}, Leaves(f.TView.Nodes))
                       ' The lower-case "e00" still finds both E001.png and E002.png, so this
                       ' search ignores case.
                       f.butSearchModeHex.PerformClick()
                       f.txtSearch.Text = "e00"
                       f.butSearchGo.PerformClick()
                       Assert.Equal(2, Leaves(f.TView.Nodes).Count)
                       ' "CLOCK" finds only E002, described as "Clock face", so the description
                       ' search also ignores case.
                       f.butSearchModeDescription.PerformClick()
                       f.txtSearch.Text = "CLOCK"
                       f.butSearchGo.PerformClick()
                       Assert.Equal({"E002.png"}, Leaves(f.TView.Nodes))
                       f.Close()
                   End Sub)
    End Sub

    <Fact>
    Sub EditedPathAndDescriptionAreSaved()
        WithConfig(Sub()
                       Dim list = Catalogue()
                       Dim f = Open(list)
                       SelectImage(f, "E002.png")
                       f.txtPath.Text = "clock"
                       f.txtDescription.Text = "Analog clock"
                       Dim said As String = Nothing
                       ' Look reads the message box text and closes the box; the save must report
                       ' "saved".
                       Ui.Answer(Ui.Look(Sub(m) said = Ui.Message(m)))
                       f.butSave.PerformClick()
                       Assert.Equal("saved", said)
                       ' The last graphic element is E002, and the edited path and description are
                       ' written back into list.xml as its attributes.
                       Dim saved = XDocument.Load(list).Root.Elements("graphic").Last()
                       Assert.Equal("clock", saved.Attribute("path").Value)
                       Assert.Equal("Analog clock", saved.Attribute("description").Value)
                       f.Close()
                   End Sub)
    End Sub

    <Fact>
    Sub ReplacedImageIsExportedAsChanged()
        WithConfig(Sub()
                       Dim list = Catalogue()
                       Dim f = Open(list)
                       SelectImage(f, "E001.png")
                       Dim other = IO.Path.Combine(Ui.TempDir(), "new.png")
                       Png(other, 20, 10)
                       Ui.Answer(Ui.PickFile(other))
                       ' The picked file is copied over E001.png in the catalogue folder, as the
                       ' byte comparison below confirms.
                       f.butChangeImage.PerformClick()
                       Assert.Equal(File.ReadAllBytes(other), File.ReadAllBytes(IO.Path.Combine(IO.Path.GetDirectoryName(list), "E001.png")))
                       Assert.Equal("Dimensions: 10 x 20", f.lblDimentions.Text)
                       Dim target = Ui.TempDir()
                       f.FBrowser.SelectedPath = target
                       Dim said As String = Nothing
                       ' OK answers the folder browser, and Look then captures the result message.
                       Ui.Answer(Ui.Press("OK"), Ui.Look(Sub(m) said = Ui.Message(m)))
                       f.ButExportTo.PerformClick()
                       ' Both images count as changed: E001's file now differs from its stored
                       ' crc, and E002 never matched.
                       Assert.Equal("Copied 2 changed images", said)
                       Assert.Equal({"E001.png", "E002.png"}, Directory.GetFiles(target).Select(Function(p) IO.Path.GetFileName(p)).OrderBy(Function(n) n))
                       f.Close()
                   End Sub)
    End Sub

    <Fact>
    Sub CheckedImageLocksTheDescriptionAfterARefresh()
        WithConfig(Sub()
                       Dim f = Open(Catalogue())
                       ' Ticking an image's box disables the description field.
                       f.TView.Nodes.Find("E001.png", True).First().Checked = True
                       Assert.False(f.txtDescription.Enabled)
                       ' Refresh rebuilds the tree, so the node is found and ticked again to show
                       ' that the lock still applies to the new node.
                       f.butRefresh.PerformClick()
                       f.TView.Nodes.Find("E001.png", True).First().Checked = True
                       Assert.False(f.txtDescription.Enabled)
                       f.Close()
                   End Sub)
    End Sub

    <Fact>
    Sub TestButtonShowsTheImagesOfTheSelectedFolder()
        WithConfig(Sub()
                       Dim f = Open(Catalogue())
                       ' With no node selected, the list stays empty.
                       f.TView.SelectedNode = Nothing
                       f.butTest.PerformClick()
                       Assert.Empty(f.ListView1.Items)
                       Dim menu = f.TView.Nodes.Cast(Of TreeNode)().First(Function(n) n.Text = "menu")
                       f.TView.SelectedNode = menu
                       f.butTest.PerformClick()
                       ' The "menu" folder holds only a subfolder and no images, so the image list
                       ' stays empty.
                       Assert.Empty(f.ImageList1.Images)
                       f.TView.SelectedNode = menu.Nodes(0)
                       f.butTest.PerformClick()
                       Assert.Equal({"E001.png"}, f.ListView1.Items.Cast(Of ListViewItem)().Select(Function(i) i.Text))
                       f.Close()
                   End Sub)
    End Sub

    <Fact>
    Sub KeysAddedAreRenamedAndRemoved()
        Dim path = IO.Path.Combine(Ui.TempDir(), "keys.xml")
        File.WriteAllText(path, "<settings><set key=""path"" value=""x""/></settings>")
        ' ConfigManager works on its own file, so this test needs neither the form nor WithConfig.
        Dim c As New ConfigManager(path)
        c.Open("settings")
        ' Adding, renaming and removing a key leaves the existing path key and its value alone, as
        ' the last assertion checks.
        c.AddKey("", "E001.png")
        Assert.True(c.ChangeKey("", "E001.png", "E002.png"))
        Assert.Equal({"E002.png"}, c.ListKeys("", New List(Of String)))
        Assert.True(c.RemoveKey("", "E002.png"))
        Assert.Equal(0, c.NumKeys(""))
        Assert.Equal("x", c.GetValue("", "path"))
    End Sub

    <Fact>
    Sub BackgroundColourIsKeptAndAboutNamesTheCatalogue()
        WithConfig(Sub()
                       Dim f = Open(Catalogue())
                       ' The colour is preset on the dialog, and OK accepts it; the form copies it
                       ' to the picture box.
                       f.CDialog.Color = Color.Red
                       Ui.Answer(Ui.Press("OK"))
                       f.butChangePictureBackground.PerformClick()
                       Assert.Equal(Color.Red.ToArgb(), f.PBox.BackColor.ToArgb())
                       Dim said As String = Nothing
                       Ui.Answer(Ui.Look(Sub(m) said = Ui.Message(m)))
                       f.butAbout.PerformClick()
                       ' The About text names attributes read from the catalogue's header
                       ' elements.
                       Assert.Contains("xml.firmware: R1HA035", said)
                       Assert.Contains("xml.contributors: me", said)
                       f.Close()
                       ' WithConfig started from an empty settings element, so the red colour of
                       ' this new form can only come from what the previous form saved.
                       Dim g As New Form1()
                       g.Show()
                       Assert.Equal(Color.Red.ToArgb(), g.PBox.BackColor.ToArgb())
                       g.Close()
                   End Sub, "<settings></settings>")
    End Sub
End Class
