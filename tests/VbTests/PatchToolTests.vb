Imports WindowsApplication1

Public Class PatchToolTests
    ''' <summary>
    ''' Showing the form creates its controls and runs layout before any button is clicked.
    ''' </summary>
    Private Shared Function Open() As PatchToolForm
        Dim f As New PatchToolForm()
        f.Show()
        Return f
    End Function

    ' Ticks exactly these options of the clean (and none of the file-based ones).
    Private Shared Sub Options(f As PatchToolForm, ParamArray ticked() As CheckBox)
        ' Every nested checkbox is visited, so each box not listed ends up unticked.
        For Each c In Ui.All(f).OfType(Of CheckBox)()
            c.Checked = ticked.Contains(c)
        Next
    End Sub

    <Fact>
    Sub CleanDoesEveryTickedStepAndSingleButtonsDoOne()
        Dim f = Open()
        Options(f, f.CheckBox25, f.CheckBox1, f.CheckBox9, f.CheckBox14, f.CheckBox17, f.CheckBox22, f.CheckBox5)
        ' There are nine lines, one for each kind of rewrite; the last three test steps whose
        ' boxes stay unticked.
        f.t1.Text = "ADDS R0, #1" & vbCrLf & "SUBS R1, R2" & vbCrLf & "NEGS R3" & vbCrLf & "ADCS R4" & vbCrLf & "SVC 5" & vbCrLf & "DCB 1" & vbCrLf & "DCD 2" & vbCrLf & "ANDS R5" & vbCrLf & "MOVS R6"
        f.Button1.PerformClick()
        ' ADDS, SUBS, NEGS and ADCS lose the S, the "#" is dropped from the immediate, SVC becomes
        ' SWI and DCB becomes db. DCD, ANDS and MOVS stay as they were.
        Assert.Equal("ADD R0, 1" & vbCrLf & "SUB R1, R2" & vbCrLf & "NEG R3" & vbCrLf & "ADC R4" & vbCrLf & "SWI 5" & vbCrLf & "db 1" & vbCrLf & "DCD 2" & vbCrLf & "ANDS R5" & vbCrLf & "MOVS R6", f.t1.Text)
        ' Button3 runs a single rewrite by itself: MOVS R6, which the clean left alone, becomes
        ' MOV R6, while ANDS R5 is untouched.
        f.Button3.PerformClick()
        Assert.EndsWith("ANDS R5" & vbCrLf & "MOV R6", f.t1.Text)
        f.Close()
    End Sub

    <Fact>
    Sub ScriptIsOpenedBelowTheIncludesAndSaved()
        Dim f = Open()
        Dim dir = Ui.TempDir()
        File.WriteAllText(IO.Path.Combine(dir, "a.asm"), "MOV R0, R1")
        f.libbox.Text = "db2020.lib"
        Ui.Answer(Ui.PickFile(IO.Path.Combine(dir, "a.asm")))
        f.OtwórzToolStripMenuItem.PerformClick()
        ' The opened script is placed below an include of libbox's name (written with no space
        ' before the quote) and a fixed include of x.inc.
        Dim expected = "include""db2020.lib""" & vbCrLf & "include ""x.inc""" & vbCrLf & "MOV R0, R1"
        Assert.Equal(expected, f.t1.Text)
        f.t1.Text = "B 0x10"
        Dim data As New DataObject(DataFormats.FileDrop, New String() {IO.Path.Combine(dir, "a.asm")})
        ' Dropping the file on t1 through its protected OnDragDrop replaces the text just as
        ' opening from the menu does.
        Ui.Raise(f.t1, "OnDragDrop", New DragEventArgs(data, 0, 0, 0, DragDropEffects.All, DragDropEffects.All))
        Assert.Equal(expected, f.t1.Text)
        Ui.Answer(Ui.PickFile(IO.Path.Combine(dir, "b.asm")))
        f.ZapiszToolStripMenuItem.PerformClick()
        Assert.Equal(expected, File.ReadAllText(IO.Path.Combine(dir, "b.asm")))
        f.Close()
    End Sub

    <Fact>
    Sub ReverseAddsOneInEitherCaseAndLibIsOpenedAndSaved()
        Dim f = Open()
        f.TabControl1.SelectedTab = f.TabPage2
        f.CheckBox18.Checked = True
        f.CheckBox19.Checked = False
        ' 4414ABCC reversed byte by byte gives CCAB1444. With CheckBox18 ticked, one is added to
        ' the first byte, giving CDAB1444. Lower-case input keeps lower case.
        f.adres1.Text = "4414ABCC"
        f.Button22.PerformClick()
        Assert.Equal("CDAB1444", f.adres2.Text)
        f.adres1.Text = "4414abcc"
        f.Button22.PerformClick()
        Assert.Equal("cdab1444", f.adres2.Text)
        f.CheckBox18.Checked = False
        f.Button22.PerformClick()
        Assert.Equal("ccab1444", f.adres2.Text)
        f.t2.Text = "[]"
        ' The caret is placed between the brackets, and Button20 inserts the reversed address
        ' there.
        f.t2.Select(1, 0)
        f.CheckBox19.Checked = True
        f.Button20.PerformClick()
        Assert.Equal("[ccab1444]", f.t2.Text)
        Dim dir = Ui.TempDir()
        File.WriteAllText(IO.Path.Combine(dir, "db.lib.vkp"), "0: 00 01")
        Ui.Answer(Ui.PickFile(IO.Path.Combine(dir, "db.lib.vkp")))
        ' Button21 loads a lib file into t2, and Button23 saves t2 to the picked file.
        f.Button21.PerformClick()
        Assert.Equal("0: 00 01", f.t2.Text)
        f.t2.Text = "4: 02 03"
        Ui.Answer(Ui.PickFile(IO.Path.Combine(dir, "new.lib.vkp")))
        f.Button23.PerformClick()
        Assert.Equal("4: 02 03", File.ReadAllText(IO.Path.Combine(dir, "new.lib.vkp")))
        f.Close()
    End Sub

    <Fact>
    Sub EasyPorterOpensIntoBothBoxesAndSavesTheSecond()
        Dim f = Open()
        f.TabControl1.SelectedTab = f.TabPage5
        Dim dir = Ui.TempDir()
        File.WriteAllText(IO.Path.Combine(dir, "p.asm"), "BL 0x100")
        Ui.Answer(Ui.PickFile(IO.Path.Combine(dir, "p.asm")))
        ' Opening on this tab puts the same text into both boxes; Button34 saves only the second
        ' box.
        f.Button33.PerformClick()
        Assert.Equal({"BL 0x100", "BL 0x100"}, {f.TextBox1.Text, f.TextBox2.Text})
        f.TextBox2.Text = "BL 0x200"
        Ui.Answer(Ui.PickFile(IO.Path.Combine(dir, "q.asm")))
        f.Button34.PerformClick()
        Assert.Equal("BL 0x200", File.ReadAllText(IO.Path.Combine(dir, "q.asm")))
        f.Close()
    End Sub

    <Fact>
    Sub FinderListsAsmFilesUnderTheFolder()
        Dim f = Open()
        f.TabControl1.SelectedTab = f.TabPage3
        Dim dir = Ui.TempDir()
        Directory.CreateDirectory(IO.Path.Combine(dir, "sub"))
        File.WriteAllText(IO.Path.Combine(dir, "sub", "x.asm"), "")
        File.WriteAllText(IO.Path.Combine(dir, "y.txt"), "")
        f.pathbox.Text = dir
        ' Button27 searches pathbox's folder and its subfolders and lists the full paths of .asm
        ' files only, so y.txt is left out.
        f.Button27.PerformClick()
        Assert.Equal({IO.Path.Combine(dir, "sub", "x.asm")}, f.ListBox1.Items.Cast(Of String)())
        f.Close()
    End Sub

    <Fact>
    Sub LanguageSwitchAndStatusStrip()
        Dim f = Open()
        ' The language items swap captions between English and Polish.
        f.AngielskiToolStripMenuItem.PerformClick()
        Assert.Equal("Clean", f.Button1.Text)
        f.PolskiToolStripMenuItem.PerformClick()
        Assert.Equal("Czyść", f.Button1.Text)
        f.t1.Text = "AB" & vbCrLf & "CD" & vbCrLf & "EF"
        f.PokażStatusToolStripMenuItem.PerformClick()
        Dim strip = f.Controls.OfType(Of StatusStrip)().Single()
        ' With the status strip shown, Button1 still fits inside TabPage1's client area.
        Assert.InRange(f.Button1.Bottom, 0, f.TabPage1.ClientSize.Height)
        ' The selection covers "CD", the two characters after "AB" and CRLF. Item 1 gives the
        ' selected length, and item 3 gives 3, the number of lines in t1.
        f.t1.Select(4, 2)
        f.PokażStatusToolStripMenuItem.PerformClick()
        Assert.Equal("2 znaków", strip.Items(1).Text)
        Assert.Equal("3", strip.Items(3).Text)
        f.t1.Text = "MOVS R0, R1" & vbCrLf & "ADDS R0, #1" & vbCrLf & "BX LR"
        ' Offset 0 selects "MOVS"; offset 13 (11 characters plus CRLF) selects "ADDS". Both
        ' selections give 5 in item 7.
        For Each start In {0, 13}
            f.t1.Select(start, 4)
            f.PokażStatusToolStripMenuItem.PerformClick()
            Assert.Equal("5", strip.Items(7).Text)
        Next
        f.Close()
    End Sub
End Class
