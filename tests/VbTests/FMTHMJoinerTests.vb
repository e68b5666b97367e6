Imports FMTHMJoiner

Public Class FMTHMJoinerTests
    ''' <summary>
    ''' Packs the given files into dir\theme.thm with the system tar and returns tar's exit code.
    ''' </summary>
    Private Shared Function Tar(dir As String, ParamArray files() As String) As Integer
        Dim p = Process.Start(New ProcessStartInfo("tar", "cf theme.thm " & String.Join(" ", files)) With {.WorkingDirectory = dir, .UseShellExecute = False})
        p.WaitForExit()
        Return p.ExitCode
    End Function

    <Fact>
    Sub JoinAddsTheMenuToTheThemeInPlace()
        Dim dir = Ui.TempDir()
        File.WriteAllText(IO.Path.Combine(dir, "Theme.xml"), "<Sony_Calvalin_theme>" & vbNewLine & "</Sony_Calvalin_theme>")
        File.WriteAllText(IO.Path.Combine(dir, "bg.png"), "png")
        Assert.Equal(0, Tar(dir, "Theme.xml", "bg.png"))
        ' Theme.xml is deleted after packing, so the copy extracted later can only come from the
        ' archive.
        File.Delete(IO.Path.Combine(dir, "Theme.xml"))
        ' A folder name with a space, so the menu path must survive quoting.
        Dim menus = IO.Directory.CreateDirectory(IO.Path.Combine(dir, "my menus")).FullName
        Dim swf = New Byte() {70, 87, 83, 8, 0, 255, 13, 10}
        File.WriteAllBytes(IO.Path.Combine(menus, "menu.swf"), swf)
        Dim f As New Form1()
        f.Show()
        Ui.Answer(Ui.PickFile(IO.Path.Combine(dir, "theme.thm")))
        f.Button1.PerformClick()
        Ui.Answer(Ui.PickFile(IO.Path.Combine(menus, "menu.swf")))
        f.Button2.PerformClick()
        Dim own = IO.Directory.CreateDirectory("temp").FullName
        ' A folder named temp in the current directory, holding a file that the join must leave
        ' untouched.
        File.WriteAllText(IO.Path.Combine(own, "keep.txt"), "mine")
        f.Button3.PerformClick()
        Assert.Equal("menu.swf has been joined to theme.thm", f.CurrentText.Text)
        Assert.Equal("mine", File.ReadAllText(IO.Path.Combine(own, "keep.txt")))
        IO.Directory.Delete(own, True)
        Dim out = IO.Directory.CreateDirectory(IO.Path.Combine(dir, "out")).FullName
        Dim p = Process.Start(New ProcessStartInfo("tar", "xf ../theme.thm") With {.WorkingDirectory = out, .UseShellExecute = False})
        p.WaitForExit()
        ' The menu entry is inserted on its own line just before the closing root tag.
        Assert.Contains("<Desktop_style Source='menu.swf' Type='File'/>" & vbNewLine & "</Sony_Calvalin_theme>", File.ReadAllText(IO.Path.Combine(out, "Theme.xml")))
        Assert.Equal("png", File.ReadAllText(IO.Path.Combine(out, "bg.png")))
        ' The menu must come back from the archive byte for byte.
        Assert.Equal(swf, File.ReadAllBytes(IO.Path.Combine(out, "menu.swf")))
        f.Close()
    End Sub

    <Fact>
    Sub JoinWithoutBothFilesDoesNothing()
        Dim f As New Form1()
        f.Show()
        Dim before = f.CurrentText.Text
        f.Button3.PerformClick()
        ' With no theme and no menu picked, Button3 changes nothing on the form.
        Assert.Equal(before, f.CurrentText.Text)
        f.Close()
    End Sub
End Class
