Imports DordaRen

' Behind the licence form: the tests start Form1 and its side windows directly, through the
' default instances, as the forms reach one another that way.
Public Class DordaRenTests
    ''' <summary>
    ''' The folder of the test assembly. settings.ini, the cdalists folder and customize_upgrade.xml
    ''' are all written and read here, because the tests expect the program under test to use files
    ''' beside its own exe.
    ''' </summary>
    Private Shared ReadOnly Dir As String = AppDomain.CurrentDomain.BaseDirectory
    Private Shared ReadOnly Settings As String = IO.Path.Combine(Dir, "settings.ini")

    ''' <summary>
    ''' Typed Object, so calls such as Forms.Form1 or Forms.frmLog are resolved late-bound at run
    ''' time.
    ''' </summary>
    Private Shared ReadOnly Property Forms As Object
        Get
            Return Global.DordaRen.My.MyProject.Forms
        End Get
    End Property

    ' settings.ini with no list server to reach and the list sorted; a C510 list of three lines.
    Private Shared Function Open(Optional url As String = "http://127.0.0.1:9/cdalists/", Optional autoupdate As String = "false", Optional port As String = "COM9") As Form1
        ' The first line is the bare list URL and the rest are key=value lines.
        ' SettingsShowTheFileAndSaveItInItsFormat later checks the saved file against this same
        ' shape.
        File.WriteAllText(Settings, url & vbCrLf & "autoupdate=" & autoupdate & vbCrLf & "sortbycda=true" & vbCrLf & "detectmodelbyimei=false" & vbCrLf & "autosearch=false" & vbCrLf & "comport=" & port)
        Directory.CreateDirectory(IO.Path.Combine(Dir, "cdalists"))
        ' The two good lines are out of order, so the sorted load can be seen. The line "bad" has
        ' too few fields and is what ListLineWithTooFewFieldsIsLoggedInvalid relies on.
        File.WriteAllLines(IO.Path.Combine(Dir, "cdalists", "C510.txt"), {"1201-0083 R7B ADRIATIC", "1200-1234 R1A NORDIC", "bad"})
        ' A My.Forms default instance is created anew on first use after the previous one was
        ' disposed, so each test gets a fresh Form1 built from the files written above.
        Dim f As Form1 = Forms.Form1
        f.Show()
        Return f
    End Function

    ''' <summary>
    ''' Disposes every open form from the program's assembly, side windows included, so the next
    ''' test's default instances start fresh. Forms from other assemblies are left alone. ToList
    ''' copies the collection first because disposing forms changes Application.OpenForms during the
    ''' loop.
    ''' </summary>
    Private Shared Sub Done()
        For Each f In Application.OpenForms.Cast(Of Form)().ToList()
            If f.GetType().Assembly Is GetType(Form1).Assembly Then f.Dispose()
        Next
    End Sub

    <Fact>
    Sub PickingAModelFillsRegionsAndLanguages()
        Try
            Dim f = Open()
            ' The image is cleared first, so the NotNull check proves that picking the model
            ' loaded an image rather than leaving the startup one in place.
            f.PictureBox1.Image = Nothing
            f.ComboBox1.SelectedItem = "K850"
            Assert.NotNull(f.PictureBox1.Image)
            Assert.True(f.ComboBox2.Items.Count > 0)
            ' frmLang's list is read through its default instance without the window ever being
            ' shown.
            Assert.True(Global.DordaRen.My.MyProject.Forms.frmLang.ListBox1.Items.Count > 0)
            Assert.Contains("Model selected: K850", f.logoutput)
        Finally
            Done()
        End Try
    End Sub

    <Fact>
    Sub ListLoadsSortedAndAPickFillsTheFields()
        Try
            Dim f = Open()
            ' sortbycda=true puts the file's second line first and "bad" last: "1200…" sorts
            ' before "1201…", and both sort before "bad".
            Assert.Equal({"1200-1234 R1A NORDIC", "1201-0083 R7B ADRIATIC", "bad"}, f.ListBox1.Items.Cast(Of String)())
            f.ListBox1.SelectedIndex = 1
            ' Picking "1201-0083 R7B ADRIATIC" fills CDA1 with "1201", CDA2 with "0083" and
            ' ComboBox2 with "ADRIATIC". The revision is split across Label3, RevisionN and
            ' Label9, whose joined text reads "R7B".
            Assert.Equal({"1201", "0083", "R7B", "ADRIATIC"}, {f.CDA1.Text, f.CDA2.Text, f.Label3.Text & f.RevisionN.Text & f.Label9.Text, f.ComboBox2.Text})
            f.Button2.PerformClick()
            ' The search matches regardless of case: "nordic" finds the NORDIC line only.
            f.TextBox1.Text = "nordic"
            Assert.Equal({"1200-1234 R1A NORDIC"}, f.ListBox2.Items.Cast(Of String)())
            Assert.Equal(Color.SpringGreen, f.TextBox1.BackColor)
            f.ListBox2.SelectedIndex = 0
            Assert.Equal({"1200", "1234", "NORDIC"}, {f.CDA1.Text, f.CDA2.Text, f.ComboBox2.Text})
            f.TextBox1.Text = "zzz"
            ' A search with no hit turns the box red, where a hit had turned it SpringGreen.
            Assert.Equal(Color.Red, f.TextBox1.BackColor)
        Finally
            Done()
        End Try
    End Sub

    <Fact>
    Sub EditorSavesOrCancelsTheList()
        Try
            Dim f = Open()
            ' Button5 is clicked before Button6 here, as it is before Button7 in the update test.
            f.Button5.PerformClick()
            f.Button6.PerformClick()
            Assert.StartsWith("1201-0083 R7B ADRIATIC", f.CDAEditor.Text)
            f.CDAEditor.Text = "1300-0001 R2C RUSSIA"
            f.Button9.PerformClick()
            ' Saving writes the editor text to C510.txt exactly, with nothing added, and the list
            ' box is reloaded from it.
            Assert.Equal("1300-0001 R2C RUSSIA", File.ReadAllText(IO.Path.Combine(Dir, "cdalists", "C510.txt")))
            Assert.Equal({"1300-0001 R2C RUSSIA"}, f.ListBox1.Items.Cast(Of String)())
            f.Button6.PerformClick()
            f.CDAEditor.Text = "lost"
            f.Button10.PerformClick()
            ' Cancelling leaves the file as last saved, and ComboBox1 is usable again afterwards.
            Assert.Equal("1300-0001 R2C RUSSIA", File.ReadAllText(IO.Path.Combine(Dir, "cdalists", "C510.txt")))
            Assert.True(f.ComboBox1.Enabled)
        Finally
            Done()
        End Try
    End Sub

    <Fact>
    Sub SettingsShowTheFileAndSaveItInItsFormat()
        Try
            Dim f = Open()
            Ui.Answer(Sub(w)
                          Dim s = DirectCast(w, frmsettings)
                          Assert.Equal("http://127.0.0.1:9/cdalists/", s.txtURL.Text)
                          Assert.True(s.chkSortByCDA.Checked)
                          Assert.False(s.chkAutoSearch.Checked)
                          Assert.Equal("COM9", s.txtComPort.Text)
                          s.chkAutoSearch.Checked = True
                          s.txtScanWait.Text = "300"
                          s.btnSave.PerformClick()
                      End Sub)
            f.Button12.PerformClick()
            Assert.True(Ui.Done())
            ' The saved file keeps the bare URL first and key=value lines after it, in this order.
            ' comport=COM9 from the file that was read is gone and scanwait=300 is added, so the
            ' save writes its own set of fields rather than echoing the file.
            Assert.Equal({"http://127.0.0.1:9/cdalists/", "autoupdate=false", "sortbycda=true", "detectmodelbyimei=false", "autosearch=true", "scanwait=300"}, File.ReadAllLines(Settings))
        Finally
            Done()
        End Try
    End Sub

    <Fact>
    Sub LogWindowSavesCopiesAndClears()
        Try
            Dim f = Open()
            f.Button15.PerformClick()
            Dim log As frmLog = Forms.frmLog
            ' The log window already holds the start-up entry for the default model C510.
            Assert.Contains("Model selected: C510", log.RichTextBox1.Text)
            Dim path = IO.Path.Combine(Ui.TempDir(), "session.txt")
            Ui.Answer(Ui.PickFile(path))
            log.Button1.PerformClick()
            ' The saved file matches the window's text exactly.
            Assert.Equal(log.RichTextBox1.Text, File.ReadAllText(path))
            log.Button3.PerformClick()
            Assert.Equal("Log copied", f.lblStatus.Text)
            ' MarkText returns RTF. Loading it into a throwaway RichTextBox lets the colour of the
            ' first character be read back: lime for a "Searching for phone..." line.
            Using box As New RichTextBox With {.Rtf = log.MarkText("Searching for phone...")}
                box.Select(0, 1)
                Assert.Equal(Color.Lime.ToArgb(), box.SelectionColor.ToArgb())
            End Using
            log.RichTextBox1.Text = ""
            ' Copying from an emptied box is only checked for not throwing.
            log.Button3.PerformClick()
            Ui.Answer(Ui.Press("No"))
            ' Button4 is clicked twice. After the first click the log survives; after the second
            ' it is emptied and the window is left showing "~Log cleared".
            log.Button4.PerformClick()
            Assert.Contains("Model selected: C510", f.logoutput)
            Ui.Answer(Ui.Press("Yes"))
            log.Button4.PerformClick()
            Assert.DoesNotContain("Model selected", f.logoutput)
            Assert.Contains("~Log cleared", log.RichTextBox1.Text)
        Finally
            Done()
        End Try
    End Sub

    <Fact>
    Sub LanguageSearchSetsTheRegion()
        Try
            Dim f = Open()
            f.Button17.PerformClick()
            Dim lang As frmLang = Forms.frmLang
            lang.TextBox1.Text = "nordic"
            Assert.True(lang.ListBox2.Items.Count > 0)
            ' Typing into frmLang's own search box filters its ListBox2. A hit turns the box
            ' SpringGreen, and picking a result writes the region into Form1's ComboBox2.
            Assert.Equal(Color.SpringGreen, lang.TextBox1.BackColor)
            lang.ListBox2.SelectedIndex = 0
            Assert.Equal("NORDIC", f.ComboBox2.Text)
            lang.TextBox1.Text = "no such language"
            Assert.Equal(Color.Red, lang.TextBox1.BackColor)
        Finally
            Done()
        End Try
    End Sub

    <Fact>
    Sub PreviewShowsTheXmlOfTheFields()
        Try
            Dim f = Open()
            f.ListBox1.SelectedIndex = 1
            f.Button16.PerformClick()
            Dim preview As frmPreview = Forms.frmPreview
            Assert.Contains("<cda-number>1201-0083</cda-number>", preview.RichTextBox1.Text)
            Assert.Contains("<cda-revision>R7B</cda-revision>", preview.RichTextBox1.Text)
            f.CDA2.Text = "0099"
            ' The box is emptied before the check, so the new number in it shows the preview is
            ' rebuilt when CDA2 changes rather than kept from the first render.
            preview.RichTextBox1.Text = ""
            Assert.Contains("<cda-number>1201-0099</cda-number>", preview.RichTextBox1.Text)
            f.RevisionN.Text = ""
            Assert.Contains("<cda-number>1201-0099</cda-number>", preview.RichTextBox1.Text)
            ' With RevisionN blank, the cda-revision element is left out entirely instead of being
            ' written empty.
            Assert.DoesNotContain("<cda-revision>", preview.RichTextBox1.Text)
            preview.Button3.PerformClick()
            Assert.Equal("Preview copied", f.lblStatus.Text)
        Finally
            Done()
        End Try
    End Sub

    <Fact>
    Sub ListLineWithTooFewFieldsIsLoggedInvalid()
        Try
            Dim f = Open()
            Dim list As frmList = Forms.frmList
            ' Showing frmList loads the C510 list, and its "bad" line produces the logged error.
            list.Show()
            Assert.Contains("Error: CDA List invalid", f.logoutput)
        Finally
            Done()
        End Try
    End Sub

    <Fact>
    Sub CreateXmlWritesThePickedEntryBesideTheExe()
        Try
            Dim f = Open()
            f.ListBox1.SelectedIndex = 1
            ' The revision "R7B" is split: "7" goes to RevisionN and "B" to Label9; the "R" is not
            ' held in either.
            Assert.Equal({"1201", "0083", "7", "B"}, {f.CDA1.Text, f.CDA2.Text, f.RevisionN.Text, f.Label9.Text})
            f.Button1.PerformClick()
            ' Button1 always writes to customize_upgrade.xml in the exe's folder, overwriting the
            ' previous file, which is why the second click can be checked on the same path.
            Dim xml = File.ReadAllText(IO.Path.Combine(Dir, "customize_upgrade.xml"))
            Assert.Contains("<cda-number>1201-0083</cda-number>", xml)
            Assert.Contains("<cda-revision>R7B</cda-revision>", xml)
            f.RevisionN.Text = ""
            f.Button1.PerformClick()
            Assert.DoesNotContain("cda-revision", File.ReadAllText(IO.Path.Combine(Dir, "customize_upgrade.xml")))
        Finally
            Done()
        End Try
    End Sub

    <Fact>
    Sub UploadSavesWhereTheUserPicksWithTheRevisionLetter()
        Try
            Dim f = Open()
            f.ListBox1.SelectedIndex = 1
            Dim path = IO.Path.Combine(Ui.TempDir(), "cda.xml")
            Ui.Answer(Ui.PickFile(path))
            f.Button4.PerformClick()
            Assert.Contains("<cda-revision>R7B</cda-revision>", File.ReadAllText(path))
            ' K800 uses CDAOther in place of CDA1 and CDA2. RevisionN "8" and Label9 "C" join into
            ' the written revision R8C.
            f.ComboBox1.SelectedItem = "K800"
            f.CDAOther.Text = "CDA102568/15"
            f.RevisionN.Text = "8"
            f.Label9.Text = "C"
            Dim other = IO.Path.Combine(Ui.TempDir(), "other.xml")
            Ui.Answer(Ui.PickFile(other))
            f.Button4.PerformClick()
            Assert.Contains("<cda-number>CDA102568/15</cda-number>", File.ReadAllText(other))
            Assert.Contains("<cda-revision>R8C</cda-revision>", File.ReadAllText(other))
        Finally
            Done()
        End Try
    End Sub

    <Fact>
    Sub ClearEmptiesTheCdaFields()
        Try
            Dim f = Open()
            f.ListBox1.SelectedIndex = 1
            f.Button3.PerformClick()
            Assert.Equal("", f.CDA1.Text & f.CDA2.Text & f.CDAOther.Text & f.RevisionN.Text & f.ComboBox2.Text)
            ' Clearing also resets the status line to its idle text.
            Assert.Equal("Awaiting command...", f.lblStatus.Text)
        Finally
            Done()
        End Try
    End Sub

    <Fact>
    Sub RegionFillsNumberAndRevisionByFamily()
        Try
            Dim f = Open()
            f.ComboBox1.SelectedItem = "C702"
            f.ComboBox2.Text = "ADRIATIC"
            ' The region fills the fields from a table per model family. C702 with ADRIATIC gives
            ' 1201/0083 and revision 6, not the R7B of the C510 list.
            Assert.Equal({"1201", "0083", "6", ""}, {f.CDA1.Text, f.CDA2.Text, f.RevisionN.Text, f.CDAOther.Text})
            f.ComboBox1.SelectedItem = "K800"
            f.ComboBox2.Text = "AMERICA_1"
            ' For K800 the number goes to CDAOther and CDA1 stays empty.
            Assert.Equal({"CDA102568/15", "8", ""}, {f.CDAOther.Text, f.RevisionN.Text, f.CDA1.Text})
            f.ComboBox1.SelectedItem = "Other"
            f.ComboBox2.Text = "EUROPE_3"
            Assert.Equal({"CDA102568/12", "8"}, {f.CDAOther.Text, f.RevisionN.Text})
            f.Button1.PerformClick()
            Dim xml = File.ReadAllText(IO.Path.Combine(Dir, "customize_upgrade.xml"))
            Assert.Contains("<cda-number>CDA102568/12</cda-number>", xml)
            ' With "Other" and EUROPE_3, RevisionN "8" is written as R8A.
            Assert.Contains("<cda-revision>R8A</cda-revision>", xml)
        Finally
            Done()
        End Try
    End Sub

    <Fact>
    Sub CtrlASelectsTheRegion()
        Try
            Dim f = Open()
            f.ComboBox2.Text = "NORDIC"
            f.ComboBox2.Select(0, 0)
            Ui.Raise(f.ComboBox2, "OnKeyDown", New KeyEventArgs(Keys.Control Or Keys.A))
            ' From a caret at 0 with nothing selected, Ctrl+A selects all six letters of "NORDIC".
            Assert.Equal(6, f.ComboBox2.SelectionLength)
        Finally
            Done()
        End Try
    End Sub

    ' Python's own static file server on a free port of this machine, as the README starts it.
    Private Shared Function Serve(folder As String, ByRef port As Integer) As Process
        ' Listening on port 0 lets the system pick a free port. The listener is stopped straight
        ' away so python3 can bind the same port.
        Dim probe As New Net.Sockets.TcpListener(Net.IPAddress.Loopback, 0)
        probe.Start()
        port = CType(probe.LocalEndpoint, Net.IPEndPoint).Port
        probe.Stop()
        Dim server = Process.Start(New ProcessStartInfo("python3", "-m http.server " & port & " --bind 127.0.0.1 --directory """ & folder & """") With {.UseShellExecute = False})
        ' Tries to connect up to 100 times, 100 ms apart (about 10 s), until the server accepts.
        ' The process is returned either way.
        For attempt = 1 To 100
            Try
                Using c As New Net.Sockets.TcpClient("127.0.0.1", port)
                End Using
                Exit For
            Catch ex As Net.Sockets.SocketException
                Threading.Thread.Sleep(100)
            End Try
        Next
        Return server
    End Function

    ''' <summary>
    ''' Five levels up from the test output folder to stubs/cdahost, which holds the cdalists served
    ''' to the update tests. This path depends on how deep the build output sits.
    ''' </summary>
    Private Shared ReadOnly ListHost As String = IO.Path.GetFullPath(IO.Path.Combine(Dir, "..", "..", "..", "..", "..", "stubs", "cdahost"))

    <Fact>
    Sub UpdateFetchesTheModelsListOrFailsKeepingIt()
        Dim port As Integer
        Dim server = Serve(ListHost, port)
        Dim emptyHost = Ui.TempDir()
        Directory.CreateDirectory(IO.Path.Combine(emptyHost, "cdalists"))
        ' The second host serves an empty C510.txt, used to check that an empty download is
        ' refused.
        File.WriteAllText(IO.Path.Combine(emptyHost, "cdalists", "C510.txt"), "")
        Dim emptyPort As Integer
        Dim emptyServer = Serve(emptyHost, emptyPort)
        Try
            Dim f = Open("http://127.0.0.1:" & port & "/cdalists/")
            f.Button5.PerformClick()
            f.Button7.PerformClick()
            Dim served = File.ReadAllText(IO.Path.Combine(ListHost, "cdalists", "C510.txt"))
            Assert.Equal(served, File.ReadAllText(IO.Path.Combine(Dir, "cdalists", "C510.txt")))
            ' After a successful update the local file equals the served one, and the list shows
            ' its three lines sorted.
            Assert.Equal({"1200-1234 R1A NORDIC", "1201-0083 R7B ADRIATIC", "1201-0095 R6A AMERICA"}, f.ListBox1.Items.Cast(Of String)())
            Assert.Equal("List Updated!", f.lblStatus.Text)
            Done()
            f = Open("http://127.0.0.1:" & emptyPort & "/cdalists/")
            f.Button5.PerformClick()
            Dim said As String = Nothing
            Ui.Answer(Ui.Look(Sub(m) said = Ui.Message(m)))
            f.Button7.PerformClick()
            Assert.Equal("The cda list recieved is empty", said)
            Assert.Equal("Update failed", f.lblStatus.Text)
            Assert.StartsWith("1201-0083 R7B ADRIATIC", File.ReadAllText(IO.Path.Combine(Dir, "cdalists", "C510.txt")))
            ' With the served file deleted, the request fails on the server side, and the update
            ' again fails while keeping the local list.
            File.Delete(IO.Path.Combine(emptyHost, "cdalists", "C510.txt"))
            f.Button7.PerformClick()
            Assert.Equal("Update failed", f.lblStatus.Text)
            Assert.StartsWith("1201-0083 R7B ADRIATIC", File.ReadAllText(IO.Path.Combine(Dir, "cdalists", "C510.txt")))
            Done()
            ' The default URL points at loopback port 9, which neither server uses, so the
            ' connection itself fails and the three local lines stay.
            f = Open()
            f.Button5.PerformClick()
            f.Button7.PerformClick()
            Assert.Equal("Update failed", f.lblStatus.Text)
            Assert.Equal(3, f.ListBox1.Items.Count)
        Finally
            ' Both servers are killed even when an assertion fails, so no python process outlives
            ' the test.
            Done()
            server.Kill()
            emptyServer.Kill()
        End Try
    End Sub

    <Fact>
    Sub ListsNamedInUpdatelistsAreUpdatedAtStart()
        Dim port As Integer
        Dim server = Serve(ListHost, port)
        Try
            ' C510 and K850 are named for update at start; K850 has no local file beforehand; W910
            ' is given local content to compare against afterwards.
            File.WriteAllLines(IO.Path.Combine(Dir, "updatelists.ini"), {"C510", "K850", "W910"})
            File.Delete(IO.Path.Combine(Dir, "cdalists", "K850.txt"))
            File.WriteAllText(IO.Path.Combine(Dir, "cdalists", "W910.txt"), "1200-0001 R1A NORDIC")
            Dim f = Open("http://127.0.0.1:" & port & "/cdalists/", "true")
            ' With autoupdate=true the start-up update runs while the form is already shown, so
            ' the test waits for ComboBox1 to be enabled before checking the files.
            Assert.True(Ui.WaitFor(Function() f.ComboBox1.Enabled))
            For Each model In {"C510", "K850"}
                Assert.Equal(File.ReadAllText(IO.Path.Combine(ListHost, "cdalists", model & ".txt")), File.ReadAllText(IO.Path.Combine(Dir, "cdalists", model & ".txt")))
                Assert.Contains("Updating " & model & ".txt", f.logoutput)
            Next
            Assert.DoesNotContain("Updating K800.txt", f.logoutput)
            ' W910's local file is left as it was, even though W910 is named in updatelists.ini.
            Assert.Equal("1200-0001 R1A NORDIC", File.ReadAllText(IO.Path.Combine(Dir, "cdalists", "W910.txt")))
        Finally
            Done()
            server.Kill()
            ' Restores updatelists.ini to "All" so later starts do not keep this test's model
            ' list.
            File.WriteAllText(IO.Path.Combine(Dir, "updatelists.ini"), "All")
        End Try
    End Sub

    <Fact>
    Sub IdentifyReadsThePhoneOnTheSerialPort()
        Dim phone = Process.Start(New ProcessStartInfo("python3", """" & IO.Path.Combine(ListHost, "..", "phone", "fakephone.py") & """ --link COM9 --model C510 --firmware R1HA035 --imei 351234567890123 --langs en,ru") With {.UseShellExecute = False, .RedirectStandardOutput = True, .WorkingDirectory = Environment.CurrentDirectory})
        ' Reading one line of the fake phone's output waits until it is ready on COM9.
        phone.StandardOutput.ReadLine()
        Try
            Dim f = Open()
            ' K850 is picked first, so the switch to C510 shows that identification set the model.
            f.ComboBox1.SelectedItem = "K850"
            ' SIGSTOP freezes the fake phone, so the search starts and goes unanswered for 700 ms.
            ' SIGCONT then resumes it, and the search must still find the phone.
            Process.Start("kill", "-STOP " & phone.Id).WaitForExit()
            f.Button13.PerformClick()
            Threading.Thread.Sleep(700)
            Process.Start("kill", "-CONT " & phone.Id).WaitForExit()
            Assert.True(Ui.WaitFor(Function() f.lblStatus.Text = "Phone found"))
            Assert.Equal("C510", f.ComboBox1.Text)
            Assert.Equal("RUSSIA", f.ComboBox2.Text)
            ' The IMEI is masked after its first eight digits: 351234567890123 is logged as
            ' 35123456xxxxxxx. The language codes en,ru are logged as names.
            For Each line In {"Using port: COM9", "Device Name: Sony Calvalin C510", "Firmware: R1HA035", "IMEI: 35123456xxxxxxx", "Languages: English, Russian"}
                Assert.Contains(line, f.logoutput)
            Next
        Finally
            Done()
            phone.Kill()
        End Try
    End Sub

    <Fact>
    Sub StopEndsASearchThatFindsNoPhone()
        Try
            Dim f = Open(port:="COM7")
            f.Button13.PerformClick()
            Threading.Thread.Sleep(300)
            f.Button14.PerformClick()
            ' Button13 is clicked again after Button14, yet the status still settles on "Stopped"
            ' and the log records the abort.
            f.Button13.PerformClick()
            Assert.True(Ui.WaitFor(Function() f.lblStatus.Text = "Stopped"))
            Assert.Contains("~Aborted", f.logoutput)
        Finally
            Done()
        End Try
    End Sub
End Class
