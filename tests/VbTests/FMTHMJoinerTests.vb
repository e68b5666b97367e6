Imports FMTHMJoiner

Public Class FMTHMJoinerTests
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
        File.Delete(IO.Path.Combine(dir, "Theme.xml"))
        File.WriteAllText(IO.Path.Combine(dir, "menu.swf"), "swf")
        Dim f As New Form1()
        f.Show()
        Ui.Answer(Ui.PickFile(IO.Path.Combine(dir, "theme.thm")))
        f.Button1.PerformClick()
        Ui.Answer(Ui.PickFile(IO.Path.Combine(dir, "menu.swf")))
        f.Button2.PerformClick()
        f.Button3.PerformClick()
        Assert.Equal("menu.swf has been joined to theme.thm", f.CurrentText.Text)
        Dim p = Process.Start(New ProcessStartInfo("tar", "xf theme.thm") With {.WorkingDirectory = dir, .UseShellExecute = False})
        p.WaitForExit()
        Assert.Contains("<Desktop_style Source='menu.swf' Type='File'/>" & vbNewLine & "</Sony_Calvalin_theme>", File.ReadAllText(IO.Path.Combine(dir, "Theme.xml")))
        Assert.True(File.Exists(IO.Path.Combine(dir, "bg.png")))
        f.Close()
    End Sub

    <Fact>
    Sub JoinWithoutBothFilesDoesNothing()
        Dim f As New Form1()
        f.Show()
        Dim before = f.CurrentText.Text
        f.Button3.PerformClick()
        Assert.Equal(before, f.CurrentText.Text)
        f.Close()
    End Sub
End Class
