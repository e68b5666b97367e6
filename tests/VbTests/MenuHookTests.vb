
Imports SE_Menu_Hook_Generator

Public Class MenuHookTests
    ''' <summary>
    ''' Generate picks a mode with its button, fills the fields, then clicks Button4, which writes
    ''' the generated hook into ShowCode.
    ''' </summary>
    Private Shared Function Generate(mode As Func(Of Form1, Button), fill As Action(Of Form1)) As Form1
        Dim f As New Form1()
        f.Show()
        mode(f).PerformClick()
        fill(f)
        f.Button4.PerformClick()
        Return f
    End Function

    <Fact>
    Sub TextHookIsOneMenuItem()
        ' In Button5's mode, EditLabel1 supplies the item's TEXT str attribute and editlabel2
        ' supplies the ACTION str attribute.
        Dim f = Generate(Function(x) x.Button5, Sub(x)
                                                    x.EditLabel1.Text = "Music"
                                                    x.editlabel2.Text = "MediaPlayer"
                                                End Sub)
        Dim doc = XDocument.Parse(f.ShowCode.Text)
        Assert.Equal("MenuItem", doc.Root.Name.LocalName)
        Assert.Equal("Music", doc.Root.Element("item_text").Element("TEXT").Attribute("str").Value)
        Assert.Equal("MediaPlayer", doc.Root.Element("item_action").Element("ACTION").Attribute("str").Value)
        f.Close()
    End Sub

    <Fact>
    Sub PngHookNamesTheIcon()
        Dim f = Generate(Function(x) x.Button3, Sub(x)
                                                    x.TextBox1.Text = "walkman.png"
                                                    x.editlabel2.Text = "FMRadio"
                                                End Sub)
        ' In Button3's mode, the icon file name from TextBox1 goes into the LEFT str attribute,
        ' and item_icon carries no text of its own.
        Dim doc = XDocument.Parse(f.ShowCode.Text)
        Assert.Equal("walkman.png", doc.Root.Element("item_icon").Element("LEFT").Attribute("str").Value)
        Assert.Equal("", doc.Root.Element("item_icon").Value.Trim())
        f.Close()
    End Sub

    <Fact>
    Sub TextHookWithoutNameIsRefused()
        Dim said As String = Nothing
        ' The warning box is read and closed. ShowCode still holds its "Please select" prompt, so
        ' no XML was produced.
        Ui.Answer(Ui.Look(Sub(m) said = Ui.Message(m)))
        Dim f = Generate(Function(x) x.Button5, Sub(x) x.editlabel2.Text = "FMRadio")
        Assert.StartsWith("Please enter a name", said)
        Assert.StartsWith("Please select", f.ShowCode.Text)
        f.Close()
    End Sub

    <Fact>
    Sub SaveWritesTheHookToTheChosenFile()
        Dim f = Generate(Function(x) x.Button5, Sub(x)
                                                    x.EditLabel1.Text = "Radio"
                                                    x.editlabel2.Text = "FMRadio"
                                                End Sub)
        Dim path = IO.Path.Combine(Ui.TempDir(), "hook.itm")
        ' Button1 saves through a file dialog, and the file's content must equal ShowCode exactly.
        Ui.Answer(Ui.PickFile(path))
        f.Button1.PerformClick()
        Assert.Equal(f.ShowCode.Text, File.ReadAllText(path))
        f.Close()
    End Sub
End Class
