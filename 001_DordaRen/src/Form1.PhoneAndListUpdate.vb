' Searches the serial ports for a phone, reads its identity over AT commands and logs it, and
' downloads per-model CDA lists, using two BackgroundWorkers so the form stays responsive. Each
' Click handler disables most controls and starts a worker; the worker records its outcome in the
' shared string status1 and leaves its data in shared fields (modelfound, firmwarefound,
' imeifound, langcurrent, devicefound). The matching RunWorkerCompleted handler runs back on the
' UI thread, re-enables the controls and turns that status into log lines and a status label. The
' cancel button signals both workers, which only stop at their own CancellationPending checks.
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    'Models supported

    'Phone Details
    Private Sub Button13_Click(sender As System.Object, e As System.EventArgs) Handles Button13.Click
        'Reload log
        frmLog.RichTextBox1.Text = logoutput

        ' Button15 opens this same log window, so it is turned off while the search shows it here.
        Button15.Enabled = False

        Dim mLocationX As String = Location.X.ToString
        Dim mLocationY As String = Location.Y.ToString
        ' The coordinates are strings, but with late binding the + adds numbers, so the log window
        ' opens 217 pixels below the form's top-left corner at the same X.
        frmLog.Location = New System.Drawing.Point(mLocationX, mLocationY + 217)
        ' If the log window cannot be shown, the failure is swallowed so the search still starts.
        Try
            frmLog.Show(Me)
        Catch ex As Exception
            'never mind
        End Try
        ' Focus goes back to the main form so the log window does not keep it.
        Me.Focus()

        ' Search is disabled and Cancel (Button14) enabled for the length of the run; completion
        ' reverses this.
        Button13.Enabled = False
        lblStatus.Text = "Searching..."

        Button14.Enabled = True
        ' These controls stay locked until bwSearchPhone_RunWorkerCompleted or the cancel button
        ' turns them back on.
        ComboBox1.Enabled = False
        ComboBox2.Enabled = False
        CDAOther.Enabled = False
        CDA1.Enabled = False
        CDA2.Enabled = False
        RevisionN.Enabled = False
        Button1.Enabled = False
        Button11.Enabled = False
        Button12.Enabled = False
        Button4.Enabled = False
        Button2.Enabled = False
        Button3.Enabled = False
        Button6.Enabled = False
        Button7.Enabled = False
        TextBox1.Enabled = False
        ListBox1.Enabled = False
        ListBox2.Enabled = False
        CDAEditor.Enabled = False

        ' The worker starts before these log lines are written, so its own first log entry can
        ' land between or before them.
        bwSearchPhone.RunWorkerAsync()
        log("~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~")
        log("Searching for phone...")
    End Sub

    'Auto detection


    Private Sub bwSearchPhone_DoWork(sender As System.Object, e As System.ComponentModel.DoWorkEventArgs) Handles bwSearchPhone.DoWork
        ' Each pass clears the previous result fields so a rescan never reports stale model,
        ' firmware, IMEI or language data. The loop only repeats when the automatic scan found no
        ' phone, so it keeps scanning until a phone answers or Cancel is pressed.
        Do
            status1 = ""
            modelfound = ""
            firmwarefound = ""
            imeifound = ""
            langfound = ""
            langcurrent = ""

            ' Cancellation is checked at the start of every pass and again inside each port loop,
            ' because the worker can only stop at these checks.
            If bwSearchPhone.CancellationPending Then
                status1 = "Stopped"
                Exit Sub
            End If

            Try
                ' Port names are re-read on every pass, so a port that appears after the first
                ' scan is tried on the next one.
                Dim portNames = IO.Ports.SerialPort.GetPortNames
                Dim currentPort As String
                Dim phoneResult As String

                phoneResult = ""
                ' comport1 holds the configured port; without "COM" in it every port is probed in
                ' turn, otherwise only the configured one is tried.
                If Not comport1.Contains("COM") Then 'port setting in ini is not specified
                    For Each currentPort In portNames
                        If bwSearchPhone.CancellationPending Then
                            status1 = "Stopped"
                            Exit Sub
                        End If

                        ' Only a closed port can be retargeted, since PortName cannot change while
                        ' the port is open.
                        If Not comPort.IsOpen Then
                            comPort.PortName = currentPort
                            Try
                                'open port
                                comPort.Open()
                                'check if correct port and phone is connected
                                comPort.WriteLine("AT+GMM" + vbCr)
                                ' scanwait is taken as milliseconds when numeric; otherwise the
                                ' wait is 150 ms here and 300 ms for a configured port.
                                If IsNumeric(scanwait) Then
                                    Threading.Thread.Sleep(scanwait)
                                Else
                                    Threading.Thread.Sleep(150)
                                End If
                                ' The phone counts as found only if its reply to AT+GMM contains
                                ' "Sony Calvalin". The reply is read once after the fixed wait, so
                                ' a slow phone needs a larger scanwait.
                                If comPort.ReadExisting.Contains("Sony Calvalin") Then
                                    'phone found
                                    phoneResult = currentPort
                                    ' issony is the flag that decides after the loop whether a
                                    ' rescan is needed, and it is also read later to set Success
                                    ' or Fail.
                                    issony = True
                                    log("Phone found at " + phoneResult)
                                    ' Exit For skips the Close below, so the matching port stays
                                    ' open for the identification commands.
                                    Exit For
                                Else 'Query was not successful
                                    issony = False
                                End If
                            Catch ec As Exception
                                'Query was not successful
                            End Try
                        End If
                        ' A port that did not answer is closed before the next name is assigned;
                        ' an exception during Open or the query also ends up here.
                        comPort.Close()
                    Next
                    ' When the last probed port was not the phone, the whole scan restarts from
                    ' the top of the outer loop.
                    If issony = False Then 'Phone not found
                        Continue Do 'Repeat loop
                    End If
                Else 'port setting in ini is specified
                    ' The configured name is used as given, so a wrong port keeps the inner loop
                    ' retrying until the phone answers or Cancel is pressed.
                    comPort.PortName = comport1
                    log("~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~")
                    log("Using port: " + comPort.PortName)

                    ' This loop retries the same port until the model query matches; each failed
                    ' try closes the port so Open can succeed on the next attempt.
                    Do
                        Try
                            If bwSearchPhone.CancellationPending Then
                                status1 = "Stopped"
                                Exit Sub
                            End If
                            'open port
                            comPort.Open()
                            'check if correct port and phone is connected
                            comPort.WriteLine("AT+GMM" + vbCr)
                            If IsNumeric(scanwait) Then
                                Threading.Thread.Sleep(scanwait)
                            Else
                                Threading.Thread.Sleep(300)
                            End If
                            If comPort.ReadExisting.Contains("Sony Calvalin") Then
                                'Phone found
                                phoneResult = comport1
                                issony = True
                                log("Phone found at " + phoneResult)
                                ' Leaving the Try here skips the Close, so the port remains open
                                ' for identification.
                                Exit Try
                            End If
                            ' A failed try records phonenotfoundcustom and loops again; the value
                            ' only survives if nothing later overwrites it.
                            status1 = "phonenotfoundcustom" 'Exit with error
                            issony = False 'Phone not found
                            comPort.Close()
                        Catch ex As Exception
                            'Connection to specified port failed
                            status1 = "phonenotfoundcustom" 'Exit with error
                        End Try
                    Loop Until issony = True
                End If

                ' A cancel that arrives during the last probe is caught here, before any
                ' identification command is sent.
                If bwSearchPhone.CancellationPending Then
                    status1 = "Stopped"
                    Exit Sub
                End If

                ' The port is reopened only if it is not already open, which covers both the
                ' automatic and the configured path.
                If comPort.PortName <> "" Then
                    log("Identifying phone...")
                    If Not comPort.IsOpen Then
                        comPort.Open()
                    End If
                    Try
                        comPort.WriteLine("ATI3" + vbCr) 'get device name
                        If IsNumeric(scanwait) Then
                            Threading.Thread.Sleep(scanwait)
                        Else
                            Threading.Thread.Sleep(150)
                        End If
                        ' Each reply is read once after the wait and stripped of the command echo,
                        ' OK and line breaks, so only the answer text remains.
                        devicefound = comPort.ReadExisting
                        devicefound = devicefound.Replace("ATI3", "")
                        devicefound = devicefound.Replace("OK", "")
                        devicefound = devicefound.Replace(vbLf, "")
                        devicefound = devicefound.Replace(vbCr, "")

                        comPort.WriteLine("AT+GMM" + vbCr) 'request model
                        If IsNumeric(scanwait) Then
                            Threading.Thread.Sleep(scanwait)
                        Else
                            Threading.Thread.Sleep(150)
                        End If
                        ' The model reply loses its echo, OK, line breaks, the banner text and all
                        ' spaces; a reply made of the echo, the banner, a space, the model name
                        ' and OK reduces to the bare model name, which is later matched against
                        ' ComboBox1 and the platform lists.
                        modelfound = comPort.ReadExisting
                        modelfound = modelfound.Replace("AT+GMM", "")
                        modelfound = modelfound.Replace("OK", "")
                        modelfound = modelfound.Replace(vbLf, "")
                        modelfound = modelfound.Replace(vbCr, "")
                        modelfound = modelfound.Replace("Sony Calvalin", "")
                        modelfound = modelfound.Replace(" ", "")

                        comPort.WriteLine("AT+GMR" + vbCr) 'request current firmware
                        If IsNumeric(scanwait) Then
                            Threading.Thread.Sleep(scanwait)
                        Else
                            Threading.Thread.Sleep(150)
                        End If
                        ' The firmware string is cleaned the same way as the model, spaces
                        ' included, so it is logged as one token.
                        firmwarefound = comPort.ReadExisting
                        firmwarefound = firmwarefound.Replace("AT+GMR", "")
                        firmwarefound = firmwarefound.Replace("OK", "")
                        firmwarefound = firmwarefound.Replace(vbLf, "")
                        firmwarefound = firmwarefound.Replace(vbCr, "")
                        firmwarefound = firmwarefound.Replace("Sony Calvalin", "")
                        firmwarefound = firmwarefound.Replace(" ", "")

                        comPort.WriteLine("AT+CGSN" + vbCr) 'request imei
                        If IsNumeric(scanwait) Then
                            Threading.Thread.Sleep(scanwait)
                        Else
                            Threading.Thread.Sleep(150)
                        End If
                        ' Spaces are removed as well, so the IMEI is a plain digit string before
                        ' masking.
                        imeifound = comPort.ReadExisting
                        imeifound = imeifound.Replace("AT+CGSN", "")
                        imeifound = imeifound.Replace("OK", "")
                        imeifound = imeifound.Replace(vbLf, "")
                        imeifound = imeifound.Replace(vbCr, "")
                        imeifound = imeifound.Replace(" ", "")
                        ' The last seven characters are replaced with x before logging; a 15-digit
                        ' 123456789012345 becomes 12345678xxxxxxx, so only the first eight digits
                        ' are shown.
                        imeifound = imeifound.Remove(imeifound.Length - 7, 7) + "xxxxxxx"

                        ' langcurrent is rebuilt from empty for each query because the checks
                        ' below append to it.
                        langcurrent = ""
                        comPort.WriteLine("AT+CLAN=?" + vbCr) 'request language
                        If IsNumeric(scanwait) Then
                            Threading.Thread.Sleep(scanwait)
                        Else
                            Threading.Thread.Sleep(150)
                        End If
                        ' The language reply loses its echo, the +CLAN: prefix, OK, line breaks
                        ' and spaces, leaving the list of two-letter codes the phone offers.
                        langfound = comPort.ReadExisting
                        langfound = langfound.Replace("AT+CLAN=?", "")
                        langfound = langfound.Replace("+CLAN:", "")
                        langfound = langfound.Replace("OK", "")
                        langfound = langfound.Replace(vbLf, "")
                        langfound = langfound.Replace(vbCr, "")
                        langfound = langfound.Replace(" ", "")

                        ' Each code is tested by substring and every match appends a name followed
                        ' by ", ", so the order of these checks sets the order of names in the
                        ' log. A reply of en,de gives English, German, before trimming.
                        If langfound.Contains("sq") Then 'Albanian
                            langcurrent = "Albanian, "
                        End If
                        If langfound.Contains("ae") Then 'English US
                            langcurrent = langcurrent + "American English, "
                        End If
                        If langfound.Contains("ar") Then 'Arabic
                            langcurrent = langcurrent + "Arabic, "
                        End If
                        If langfound.Contains("pb") Then 'Brazilian Portuguese
                            langcurrent = langcurrent + "Brazilian Portuguese, "
                        End If
                        If langfound.Contains("bg") Then 'Bulgarian
                            langcurrent = langcurrent + "Bulgarian, "
                        End If
                        If langfound.Contains("cf") Then 'French Canadian
                            langcurrent = langcurrent + "Canadian French, "
                        End If
                        If langfound.Contains("zc") Then 'Chinese Traditional
                            langcurrent = langcurrent + "Chinese Traditional, "
                        End If
                        If langfound.Contains("zh") Then 'Chinese Traditional (Hong Kong)
                            langcurrent = langcurrent + "Chinese Traditional Hong Kong, "
                        End If
                        If langfound.Contains("zt") Then 'Chinese Traditional (Taiwan)
                            langcurrent = langcurrent + "Chinese Traditional Taiwan, "
                        End If
                        If langfound.Contains("zs") Then 'Chinese Simplified
                            langcurrent = langcurrent + "Chinese Simplified, "
                        End If
                        If langfound.Contains("hr") Then 'Croatian
                            langcurrent = langcurrent + "Croatian, "
                        End If
                        If langfound.Contains("cs") Then 'Czech
                            langcurrent = langcurrent + "Czech, "
                        End If
                        If langfound.Contains("da") Then 'Danish 
                            langcurrent = langcurrent + "Danish, "
                        End If
                        If langfound.Contains("nl") Then 'Dutch
                            langcurrent = langcurrent + "Dutch, "
                        End If
                        If langfound.Contains("en") Then 'English 
                            langcurrent = langcurrent + "English, "
                        End If
                        If langfound.Contains("et") Then 'Estonian
                            langcurrent = langcurrent + "Estonian, "
                        End If
                        If langfound.Contains("fi") Then 'Finnish
                            langcurrent = langcurrent + "Finnish, "
                        End If
                        If langfound.Contains("fr") Then 'French
                            langcurrent = langcurrent + "French, "
                        End If
                        If langfound.Contains("de") Then 'German
                            langcurrent = langcurrent + "German, "
                        End If
                        If langfound.Contains("el") Then 'Greek
                            langcurrent = langcurrent + "Greek, "
                        End If
                        If langfound.Contains("iw") Then 'Hebrew
                            langcurrent = langcurrent + "Hebrew, "
                        End If
                        If langfound.Contains("hi") Then 'Hindi
                            langcurrent = langcurrent + "Hindi, "
                        End If
                        If langfound.Contains("hu") Then 'Hungarian
                            langcurrent = langcurrent + "Hungarian, "
                        End If
                        If langfound.Contains("ic") Then 'Icelandic
                            langcurrent = langcurrent + "Icelandic, "
                        End If
                        If langfound.Contains("id") Then 'Indonesian-Bahasar
                            langcurrent = langcurrent + "Indonesian-Bahasar, "
                        End If
                        If langfound.Contains("it") Then 'Italian
                            langcurrent = langcurrent + "Italian, "
                        End If
                        If langfound.Contains("ja") Then 'Japanese
                            langcurrent = langcurrent + "Japanese, "
                        End If
                        If langfound.Contains("xl") Then 'Latin American Spanish
                            langcurrent = langcurrent + "Latin American Spanish, "
                        End If
                        If langfound.Contains("lv") Then 'Latvian
                            langcurrent = langcurrent + "Latvian, "
                        End If
                        If langfound.Contains("lt") Then 'Lithuanian
                            langcurrent = langcurrent + "Lithuanian, "
                        End If
                        If langfound.Contains("mk") Then 'Macedonian
                            langcurrent = langcurrent + "Macedonian, "
                        End If
                        If langfound.Contains("ms") Then 'Malay
                            langcurrent = langcurrent + "Malay, "
                        End If
                        If langfound.Contains("no") Then 'Norwegian 
                            langcurrent = langcurrent + "Norwegian, "
                        End If
                        If langfound.Contains("fa") Then 'Persian-Farsi
                            langcurrent = langcurrent + "Persian-Farsi, "
                        End If
                        If langfound.Contains("tl") Then 'PhilippineTagalog
                            langcurrent = langcurrent + "Philippine-Tagalog, "
                        End If
                        If langfound.Contains("pl") Then 'Polish
                            langcurrent = langcurrent + "Polish, "
                        End If
                        If langfound.Contains("pt") Then 'Portuguese
                            langcurrent = langcurrent + "Portuguese, "
                        End If
                        If langfound.Contains("ro") Then 'Romanian
                            langcurrent = langcurrent + "Romanian, "
                        End If
                        If langfound.Contains("ru") Then 'Russian
                            langcurrent = langcurrent + "Russian, "
                        End If
                        If langfound.Contains("sr") Then 'Serbian
                            langcurrent = langcurrent + "Serbian, "
                        End If
                        If langfound.Contains("st") Then 'Sesotho
                            langcurrent = langcurrent + "Sesotho, "
                        End If
                        If langfound.Contains("sk") Then 'Slovakian 
                            langcurrent = langcurrent + "Slovakian, "
                        End If
                        If langfound.Contains("sl") Then 'Slovenian
                            langcurrent = langcurrent + "Slovenian, "
                        End If
                        If langfound.Contains("es") Then 'Spanish
                            langcurrent = langcurrent + "Spanish, "
                        End If
                        If langfound.Contains("sv") Then 'Swedish
                            langcurrent = langcurrent + "Swedish, "
                        End If
                        If langfound.Contains("th") Then 'Thai
                            langcurrent = langcurrent + "Thai, "
                        End If
                        If langfound.Contains("tr") Then 'Turkish
                            langcurrent = langcurrent + "Turkish, "
                        End If
                        If langfound.Contains("uk") Then 'Ukrainian
                            langcurrent = langcurrent + "Ukrainian, "
                        End If
                        If langfound.Contains("vi") Then 'Vietnamese
                            langcurrent = langcurrent + "Vietnamese, "
                        End If
                        If langfound.Contains("zu") Then 'Zulu
                            langcurrent = langcurrent + "Zulu, "
                        End If
                        ' The final two characters, the trailing comma and space, are cut off, so
                        ' English, German, becomes English, German.
                        langcurrent = langcurrent.Remove(langcurrent.Length - 2, 2) ' Remove last ","

                    Catch ex As Exception
                        ' Any exception during identification lands here, which includes Remove
                        ' calls on strings shorter than the part they remove.
                        log("Error: Data recieved is invalid or phone not found. Try setting search speed slower or use a different COM port.")
                    End Try

                    ' The outcome rests only on issony, so a phone that answered the model query
                    ' counts as Success even if a later command threw.
                    If issony = True Then
                        status1 = "Success"
                    Else
                        status1 = "Fail"
                    End If
                Else
                    status1 = "Fail"
                End If
                ' One identification attempt ends the loop whether or not it succeeded.
                Exit Do
            Catch ex As Exception
                ' An exception outside the inner Try blocks, such as opening the found port, ends
                ' the search as Fail rather than rescanning.
                status1 = "Fail"
                Exit Do
            End Try
        Loop
        ' A cancel noticed at the very end still overrides Success or Fail, so the completion
        ' handler reports Stopped.
        If bwSearchPhone.CancellationPending Then
            status1 = "Stopped"
        End If
    End Sub

    Private Sub bwSearchPhone_RunWorkerCompleted(sender As Object, e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles bwSearchPhone.RunWorkerCompleted
        ' The port is closed here on the UI thread whatever the outcome, since the worker leaves
        ' it open after a successful identification.
        comPort.Close()
        Button14.Enabled = False
        ComboBox1.Enabled = True
        ComboBox2.Enabled = True
        CDAOther.Enabled = True
        CDA1.Enabled = True
        CDA2.Enabled = True
        RevisionN.Enabled = True
        Button1.Enabled = True
        Button11.Enabled = True
        Button12.Enabled = True
        Button4.Enabled = True
        Button2.Enabled = True
        Button3.Enabled = True
        Button6.Enabled = True
        Button7.Enabled = True
        TextBox1.Enabled = True
        ListBox1.Enabled = True
        ListBox2.Enabled = True
        CDAEditor.Enabled = True

        ' status1 is matched against the four values the worker can set; any other value leaves
        ' the search button disabled.
        If status1 = "Success" Then
            log("Device Name: " + devicefound)
            ' The setting must equal the full text detectmodelbyimei=true; any other value selects
            ' the model by the name the phone reported.
            If imeidetectmodel = "detectmodelbyimei=true" Then
                DetectModelByIMEI()
            Else
                ' If the reported model is already selected, only a log line is written; otherwise
                ' the combo box selection is changed to it.
                If ComboBox1.SelectedItem = modelfound Then
                    log("Model selected: " + modelfound)
                Else
                    ComboBox1.SelectedItem = modelfound
                End If
            End If

            ' The platform lists are checked independently, so a model listed in more than one of
            ' them logs one line for each.
            If Not modelfound = "" Then
                If DB2010models.Contains(modelfound) = True Then
                    log("Platform: DB2010")
                End If
                If DB2012models.Contains(modelfound) = True Then
                    log("Platform: DB2012")
                End If
                If DB2020models.Contains(modelfound) = True Then
                    log("Platform: DB2020")
                End If
                If PNX5230models.Contains(modelfound) = True Then
                    log("Platform: PNX5230")
                End If
                If DB3150models.Contains(modelfound) = True Then
                    log("Platform: DB3150")
                End If
            End If
            log("Firmware: " + firmwarefound)
            log("IMEI: " + imeifound)

            'will log region
            DetermineRegion()

            ' langcurrent is empty here when the language query failed.
            log("Languages: " + langcurrent)
            Button13.Enabled = True
            lblStatus.Text = "Phone found"
        End If
        ' Each outcome re-enables the search button and sets the label text that matches it.
        If status1 = "Fail" Then
            log("Error: Phone not found")
            Button13.Enabled = True
            lblStatus.Text = "Phone not found"
        End If
        If status1 = "Stopped" Then
            log("~Aborted")
            Button13.Enabled = True
            lblStatus.Text = "Stopped"
        End If
        If status1 = "phonenotfoundcustom" Then
            log("Error: Phone not found at specified port.")
            Button13.Enabled = True
            lblStatus.Text = "Phone not found"
        End If
    End Sub

    'Cancel searching
    Private Sub Button14_Click(sender As System.Object, e As System.EventArgs) Handles Button14.Click
        ' Controls are re-enabled at once, before the workers stop, all but Search, which the
        ' workers' completion turns back on. A worker notices cancellation only at its checks, so a
        ' running Sleep or a blocking HTTP request finishes first.
        Button14.Enabled = False
        ComboBox1.Enabled = True
        ComboBox2.Enabled = True
        CDAOther.Enabled = True
        CDA1.Enabled = True
        CDA2.Enabled = True
        RevisionN.Enabled = True
        Button1.Enabled = True
        Button11.Enabled = True
        Button12.Enabled = True
        Button13.Enabled = False
        Button4.Enabled = True
        Button2.Enabled = True
        Button3.Enabled = True
        Button6.Enabled = True
        Button7.Enabled = True
        TextBox1.Enabled = True
        ListBox1.Enabled = True
        ListBox2.Enabled = True
        CDAEditor.Enabled = True
        ' Both workers are signalled because this button serves as Cancel for the phone search and
        ' for the list update.
        bwSearchPhone.CancelAsync()
        bwUpdateCDAListCustom.CancelAsync()
    End Sub

    ''' <summary>
    ''' Opens the log window beside the form the same way the search does, disabling itself while
    ''' the window is shown.
    ''' </summary>
    Private Sub Button15_Click(sender As System.Object, e As System.EventArgs) Handles Button15.Click
        Button15.Text = "Loading..."

        'Reload log
        frmLog.RichTextBox1.Text = logoutput

        Button15.Enabled = False

        Dim mLocationX As String = Location.X.ToString
        Dim mLocationY As String = Location.Y.ToString
        ' The log window is placed 217 pixels below the form's top-left corner; unlike the search,
        ' a failure to show it is not caught here.
        frmLog.Location = New System.Drawing.Point(mLocationX, mLocationY + 217)
        frmLog.Show(Me)
        Me.Focus()

    End Sub

    Private Sub bwUpdateCDAListCustom_DoWork(sender As System.Object, e As System.ComponentModel.DoWorkEventArgs) Handles bwUpdateCDAListCustom.DoWork
        ' Downloads the CDA list of each model named in updatelists.ini, or of every model in
        ' ComboBox1 when the file's first line is all. The result goes to status1 for the
        ' completion handler, and a pending cancel wins over the result at the end.
        If bwUpdateCDAListCustom.CancellationPending Then
            status1 = "Stopped"
            Exit Sub
        End If
        Try
            ' A missing or unreadable updatelists.ini throws, which the Catch below turns into
            ' Fail with the exception message logged.
            Dim updatecdamodels = IO.File.ReadAllLines(My.Application.Info.DirectoryPath + "\updatelists.ini")

            ' The first line selects the mode, compared without regard to case; an empty file
            ' throws on index 0 and ends as Fail.
            If updatecdamodels(0).ToLower <> "all" Then
                For Each mline As String In updatecdamodels
                    If bwUpdateCDAListCustom.CancellationPending Then
                        status1 = "Stopped"
                        Exit Sub
                    End If

                    If updatecdamodels(0) <> Nothing Then
                        ' Only names that exist as ComboBox1 items are downloaded; any other line
                        ' gets a message box and a skip entry in the log.
                        If ComboBox1.Items.Contains(mline) Then
                            log("Updating " + (mline) + ".txt")

                            ' The late-bound XMLHTTP object is opened with bAsync False, so send
                            ' blocks until the whole response has arrived and status and
                            ' responseText can be read right away. A line reading W1 fetches
                            ' URLCDALISTS + "W1.txt".
                            Dim xmlhttp As Object
                            xmlhttp = CreateObject("Microsoft.XMLHTTP")
                            Dim bAsync As Boolean = False
                            xmlhttp.open("GET", URLCDALISTS + (mline) + ".txt", bAsync)
                            xmlhttp.send()
                            Dim sResponse As String = xmlhttp.responseText
                            ' In Visual Basic a string equals Nothing when it is empty, so an
                            ' empty body is skipped rather than written, as is an error status.
                            If xmlhttp.status = 200 And sResponse <> Nothing Then
                                ' The third argument False overwrites any existing cdalists file
                                ' for the model instead of appending to it.
                                My.Computer.FileSystem.WriteAllText(My.Application.Info.DirectoryPath + "\cdalists\" + (mline) + ".txt", sResponse, False)
                            Else
                                MsgBox("The cda list recieved for model """ + (mline) + """ is empty. This model will be skipped.", MsgBoxStyle.Information, "CDA list empty")
                                log("Skipped " + (mline) + ".txt (Empty)")
                            End If

                        Else
                            ' The message box is shown from the worker thread and waits for the
                            ' user before the next model is processed.
                            MsgBox("The model """ + (mline) + """ is not supported and will be skipped", MsgBoxStyle.Information, "Model not supported")
                            log("Skipped " + (mline) + ".txt (Model not supported)")
                        End If
                    Else
                        MsgBox("No models have been updated because ""updatelists.ini"" does not have any models listed", MsgBoxStyle.Information, "Model not listed")
                    End If
                Next
                status1 = "Success"
            Else
                'to get models supported by csv file
                Dim supportedmodels As String = ""
                ' Every ComboBox1 item is joined with ";" and split again, which leaves one empty
                ' element after the last separator; the Contains check below decides whether that
                ' element is fetched.
                For Each item In ComboBox1.Items
                    supportedmodels = (supportedmodels + item.ToString + ";")
                Next
                Dim updatecdamodels2 = supportedmodels.Split(";")

                For Each mline As String In updatecdamodels2
                    If bwUpdateCDAListCustom.CancellationPending Then
                        status1 = "Stopped"
                        Exit Sub
                    End If

                    ' This branch skips unknown names silently, unlike the file-driven branch,
                    ' which reports them.
                    If ComboBox1.Items.Contains(mline) Then
                        log("Updating " + (mline) + ".txt")

                        Dim xmlhttp As Object
                        xmlhttp = CreateObject("Microsoft.XMLHTTP")
                        Dim bAsync As Boolean = False
                        xmlhttp.open("GET", URLCDALISTS + (mline) + ".txt", bAsync)
                        xmlhttp.send()
                        Dim sResponse As String = xmlhttp.responseText
                        If xmlhttp.status = 200 And sResponse <> Nothing Then
                            My.Computer.FileSystem.WriteAllText(My.Application.Info.DirectoryPath + "\cdalists\" + (mline) + ".txt", sResponse, False)
                        Else
                            MsgBox("The cda list recieved for model """ + (mline) + """ is empty. This model will be skipped.", MsgBoxStyle.Information, "CDA list empty")
                            log("Skipped " + (mline) + ".txt (Empty)")
                        End If

                    End If
                Next
            End If

            ' Success is set whenever the loops finish without an exception, even if every model
            ' was skipped.
            status1 = "Success"
        Catch ex As Exception
            ' Network, file or COM errors end the whole update at once; files already written for
            ' earlier models remain.
            status1 = "Fail"
            log("Error: " + ex.Message)
        End Try

        ' This final check turns any earlier result into Stopped if Cancel was pressed during the
        ' last download.
        If bwUpdateCDAListCustom.CancellationPending Then
            status1 = "Stopped"
            Exit Sub
        End If


    End Sub

    Private Sub bwUpdateCDAListCustom_RunWorkerCompleted(sender As Object, e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles bwUpdateCDAListCustom.RunWorkerCompleted
        ' Search is re-enabled here as well, because the cancel button leaves it off until a
        ' worker completes.
        Button14.Enabled = False
        ComboBox1.Enabled = True
        ComboBox2.Enabled = True
        CDAOther.Enabled = True
        CDA1.Enabled = True
        CDA2.Enabled = True
        RevisionN.Enabled = True
        Button1.Enabled = True
        Button11.Enabled = True
        Button12.Enabled = True
        Button13.Enabled = True
        Button4.Enabled = True
        Button2.Enabled = True
        Button3.Enabled = True
        Button6.Enabled = True
        Button7.Enabled = True
        TextBox1.Enabled = True
        ListBox1.Enabled = True
        ListBox2.Enabled = True
        CDAEditor.Enabled = True

        ' On Success the progress bar is set to full and LoadCDAList is called so the newly
        ' written files are used.
        If status1 = "Success" Then
            log("Lists updated")
            lblStatus.Text = "Lists updated"
            ProgressBar1.Value = 100
            LoadCDAList()
        End If
        If status1 = "Fail" Then
            lblStatus.Text = "Error"
            ProgressBar1.Value = 0
        End If
        If status1 = "Stopped" Then
            log("~Aborted")
            lblStatus.Text = "Stopped"
            ProgressBar1.Value = 0
        End If
    End Sub

    'Button to preview cda
    Private Sub Button16_Click(sender As System.Object, e As System.EventArgs) Handles Button16.Click
        ' Opens the preview window to the right of the log window position, 465 pixels across and
        ' 217 down from the form's top-left corner, with the button disabled while it is shown.
        Button16.Enabled = False
        Dim mLocationX As String = Location.X.ToString
        Dim mLocationY As String = Location.Y.ToString
        frmPreview.Location = New System.Drawing.Point(mLocationX + 465, mLocationY + 217)
        frmPreview.Show(Me)
        Me.Focus()
    End Sub
End Class
