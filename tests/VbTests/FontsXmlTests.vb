
Imports Sony_Calvalin_FONTS.xml_Creator

Public Class FontsXmlTests
    ''' <summary>
    ''' Save answers the folder dialog with OK, then presses each given caption on the boxes that
    ''' follow, and clicks save. It returns True only if every queued step was used, which means
    ''' each expected window did come up.
    ''' </summary>
    Private Shared Function Save(f As Form1, dir As String, ParamArray answers() As String) As Boolean
        f.FolderBrowserDialog.SelectedPath = dir
        Ui.Answer({Ui.Press("OK")}.Concat(answers.Select(Function(a) Ui.Press(a))).ToArray())
        f.Btn_Save.PerformClick()
        Return Ui.Done()
    End Function

    <Fact>
    Sub DefaultThenSaveWritesTheFourPaths()
        Dim f As New Form1()
        f.Show()
        f.Btn_Default.PerformClick()
        Dim dir = Ui.TempDir()
        Assert.True(Save(f, dir, "OK"))
        ' Engine elements are read in document order. The first holds the single normal font; the
        ' second holds the bold, italic and bold-italic fonts, each marked by its weight
        ' attribute.
        Dim fonts = XDocument.Load(IO.Path.Combine(dir, "FONTS.xml")).Root.Elements("engine").ToList()
        Assert.Equal("/tpa/user/other/system/fonts/font_normal.ttf", fonts(0).Element("font").Value)
        Assert.Equal({"bold", "italic", "bold-italic"}, fonts(1).Elements("font").Select(Function(x) x.Attribute("weight").Value))
        Assert.Equal("/tpa/user/other/system/fonts/font_bolditalic.ttf", fonts(1).Elements("font").Last().Value)
        f.Close()
    End Sub

    <Fact>
    Sub ResetClears()
        Dim f As New Form1()
        f.Show()
        f.Btn_Default.PerformClick()
        f.Btn_Reset.PerformClick()
        Assert.Equal("", f.Tbx_Normal.Text & f.Tbx_Bold.Text & f.Tbx_Italic.Text & f.Tbx_BoldItalic.Text)
        f.Close()
    End Sub

    <Fact>
    Sub ExistingFileIsKeptWhenOverwriteIsRefused()
        Dim f As New Form1()
        f.Show()
        f.Btn_Default.PerformClick()
        Dim dir = Ui.TempDir()
        ' This placeholder makes the save meet an existing FONTS.xml, and the "No" answer refuses
        ' the overwrite.
        File.WriteAllText(IO.Path.Combine(dir, "FONTS.xml"), "old")
        Assert.True(Save(f, dir, "No"))
        Assert.Equal("old", File.ReadAllText(IO.Path.Combine(dir, "FONTS.xml")))
        f.Close()
    End Sub
End Class
