' Turns form input into a small customize_upgrade.xml file and manages the local text lists under
' the cdalists folder. RegionCodeOlderModels fills CDAOther and RevisionN from the region chosen
' in ComboBox2, and the writers then read CDAOther or CDA1 and CDA2, plus RevisionN and the label
' text around it, to build cda-number and an optional cda-revision element. The list routines all
' work on the file named after ComboBox1 in cdalists: UpdateCDAListCode downloads it and then
' calls LoadCDAList, CDAEditRead and CDAEditWrite open and save it as a pair, and DoSearchCDAlist
' filters what LoadCDAList put into ListBox1. All of them share state only through the form's
' controls and the fields URLCDALISTS, URLCDALISTSCUSTOM, sortset and cdaitems.
Imports System.IO
Imports System.ComponentModel

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

#Region "Region Perm"
    ''' <summary>
    ''' Compares ComboBox2.Text against each region key in a chain of independent Ifs. The keys are
    ''' distinct, so at most one block runs. For example, "EUROPE_3" sets CDAOther to CDA102568/12
    ''' and RevisionN to 8. Keys with a trailing underscore are separate entries with their own
    ''' numbers. A value not listed leaves both boxes as they were. The result is the string "1"
    ''' whatever happens.
    ''' </summary>
    Public Function RegionCodeOlderModels() As String
        If ComboBox2.Text = "AMERICA_1" Then
            CDAOther.Text = "CDA102568/15"
            RevisionN.Text = "8"
        End If
        If ComboBox2.Text = "AMERICA_1_" Then
            CDAOther.Text = "CDA102568/106"
            RevisionN.Text = "8"
        End If
        If ComboBox2.Text = "AMERICA_2" Then
            CDAOther.Text = "CDA102568/16"
            RevisionN.Text = "8"
        End If
        If ComboBox2.Text = "AMERICA_2_" Then
            CDAOther.Text = "CDA102568/107"
            RevisionN.Text = "8"
        End If
        If ComboBox2.Text = "ANZ" Then
            CDAOther.Text = "CDA102568/9"
            RevisionN.Text = "8"
        End If
        If ComboBox2.Text = "APAC" Then
            CDAOther.Text = "CDA102568/101"
            RevisionN.Text = "8"
        End If
        If ComboBox2.Text = "BALTIC" Then
            CDAOther.Text = "CDA102568/1"
            RevisionN.Text = "8"
        End If
        If ComboBox2.Text = "C_ASIA" Then
            CDAOther.Text = "CDA102568/7"
            RevisionN.Text = "8"
        End If
        If ComboBox2.Text = "CENT_EUROPE" Then
            CDAOther.Text = "CDA102568/2"
            RevisionN.Text = "8"
        End If
        If ComboBox2.Text = "CHINA" Then
            CDAOther.Text = "CDA102568/108"
            RevisionN.Text = "8"
        End If
        If ComboBox2.Text = "EUROPE_1" Then
            CDAOther.Text = "CDA102568/10"
            RevisionN.Text = "8"
        End If
        If ComboBox2.Text = "EUROPE_2" Then
            CDAOther.Text = "CDA102568/11"
            RevisionN.Text = "8"
        End If
        If ComboBox2.Text = "EUROPE_3" Then
            CDAOther.Text = "CDA102568/12"
            RevisionN.Text = "8"
        End If
        If ComboBox2.Text = "EUROPE_4" Then
            CDAOther.Text = "CDA102568/13"
            RevisionN.Text = "8"
        End If
        If ComboBox2.Text = "EUROPE_5" Then
            CDAOther.Text = "CDA102568/14"
            RevisionN.Text = "8"
        End If
        If ComboBox2.Text = "FRANCE" Then
            CDAOther.Text = "CDA102568/17"
            RevisionN.Text = "8"
        End If
        If ComboBox2.Text = "HONG_KONG" Then
            CDAOther.Text = "CDA102568/104"
            RevisionN.Text = "8"
        End If
        If ComboBox2.Text = "INDIA" Then
            CDAOther.Text = "CDA102568/103"
            RevisionN.Text = "8"
        End If
        If ComboBox2.Text = "M_EAST_N_AFR" Then
            CDAOther.Text = "CDA102568/6"
            RevisionN.Text = "8"
        End If
        If ComboBox2.Text = "M_EAST_N_AFR_" Then
            CDAOther.Text = "CDA102568/109"
            RevisionN.Text = "8"
        End If
        If ComboBox2.Text = "MEDITERR" Then
            CDAOther.Text = "CDA102568/4"
            RevisionN.Text = "8"
        End If
        If ComboBox2.Text = "RUSSIA" Then
            CDAOther.Text = "CDA102568/8"
            RevisionN.Text = "8"
        End If
        If ComboBox2.Text = "S_ASIA_LEVAN" Then
            CDAOther.Text = "CDA102568/5"
            RevisionN.Text = "8"
        End If
        If ComboBox2.Text = "S_ASIA_LEVAN_" Then
            CDAOther.Text = "CDA102568/110"
            RevisionN.Text = "8"
        End If
        ' This is the only key that sets revision 9 instead of 8.
        If ComboBox2.Text = "S_E_EUROPE" Then
            CDAOther.Text = "CDA102568/3"
            RevisionN.Text = "9"
        End If
        If ComboBox2.Text = "TAIWAN" Then
            CDAOther.Text = "CDA102568/105"
            RevisionN.Text = "8"
        End If
        If ComboBox2.Text = "THAI" Then
            CDAOther.Text = "CDA102568/102"
            RevisionN.Text = "8"
        End If
        Return 1
    End Function
#End Region

#Region "Write XML Codes"
    ''' <summary>
    ''' Writes customize_upgrade.xml next to the executable and replaces any earlier copy, because
    ''' the append flag is False. The number joins CDA1 and CDA2 with a hyphen, so "123" and "45"
    ''' become 123-45. An empty RevisionN takes the first branch, which leaves out the cda-revision
    ''' element entirely. Both branches finish with "Generated!" and a full progress bar.
    ''' </summary>
    Public Function WriteCode() As String
        If RevisionN.Text = "" Then
            My.Computer.FileSystem.WriteAllText(My.Application.Info.DirectoryPath & "\customize_upgrade.xml", "<?xml version=""1.0"" encoding=""utf-8""?>" & vbNewLine & "<customization>" & vbNewLine & "  <info>" & vbNewLine & "    <cda-number>" & CDA1.Text & "-" & CDA2.Text & "</cda-number>" & vbNewLine & "    <created-by>dortanex</created-by>" & vbNewLine & "  </info>" & vbNewLine & "</customization>", False)
            lblStatus.Text = "Generated!"
            ProgressBar1.Value = 100
        Else
            ' The revision is built from Label3, RevisionN and Label9 in that order. If the labels
            ' read R and A, revision 8 becomes R8A; the Save As variants write a literal R before
            ' RevisionN and Label9.
            My.Computer.FileSystem.WriteAllText(My.Application.Info.DirectoryPath & "\customize_upgrade.xml", "<?xml version=""1.0"" encoding=""utf-8""?>" & vbNewLine & "<customization>" & vbNewLine & "  <info>" & vbNewLine & "    <cda-number>" & CDA1.Text & "-" & CDA2.Text & "</cda-number>" & vbNewLine & "    <cda-revision>" & Label3.Text & RevisionN.Text & Label9.Text & "</cda-revision>" & vbNewLine & "    <created-by>dortanex</created-by>" & vbNewLine & "  </info>" & vbNewLine & "</customization>", False)
            lblStatus.Text = "Generated!"
            ProgressBar1.Value = 100
        End If
        Return 1
    End Function
    ''' <summary>
    ''' Same output file and branching as WriteCode, but cda-number is CDAOther taken whole, with no
    ''' hyphen join. After RegionCodeOlderModels has run with "FRANCE", the file holds CDA102568/17
    ''' and a revision made of Label3, 8 and Label9.
    ''' </summary>
    Public Function WriteCodeOther() As String
        If RevisionN.Text = "" Then
            My.Computer.FileSystem.WriteAllText(My.Application.Info.DirectoryPath & "\customize_upgrade.xml", "<?xml version=""1.0"" encoding=""utf-8""?>" & vbNewLine & "<customization>" & vbNewLine & "  <info>" & vbNewLine & "    <cda-number>" & CDAOther.Text & "</cda-number>" & vbNewLine & "    <created-by>dortanex</created-by>" & vbNewLine & "  </info>" & vbNewLine & "</customization>", False)
            lblStatus.Text = "Generated!"
            ProgressBar1.Value = 100
        Else
            My.Computer.FileSystem.WriteAllText(My.Application.Info.DirectoryPath & "\customize_upgrade.xml", "<?xml version=""1.0"" encoding=""utf-8""?>" & vbNewLine & "<customization>" & vbNewLine & "  <info>" & vbNewLine & "    <cda-number>" & CDAOther.Text & "</cda-number>" & vbNewLine & "    <cda-revision>" & Label3.Text & RevisionN.Text & Label9.Text & "</cda-revision>" & vbNewLine & "    <created-by>dortanex</created-by>" & vbNewLine & "  </info>" & vbNewLine & "</customization>", False)
            lblStatus.Text = "Generated!"
            ProgressBar1.Value = 100
        End If
        Return 1
    End Function
    ''' <summary>
    ''' Writes the same content as WriteCode, but to a path the user picks. Each branch builds an
    ''' identical dialog that starts in the program folder with customize_upgrade.xml suggested.
    ''' CheckFileExists is False so a new name is accepted, and OverwritePrompt asks before an
    ''' existing file is replaced. Only a cancelled dialog touches the status label and progress
    ''' bar.
    ''' </summary>
    Public Function WriteCodeSaveAs() As String
        If RevisionN.Text = "" Then
            Dim dialog As New SaveFileDialog()
            With dialog
                .InitialDirectory = My.Application.Info.DirectoryPath
                .Filter = "XML File (*.xml)|*.xml|All Files (*.*)|*.*"
                .FileName = "customize_upgrade.xml"
                .FilterIndex = 1
                .CheckFileExists = False
                .Title = "Save As..."
                .OverwritePrompt = True
            End With
            ' Any result other than OK, such as closing the dialog, counts as an abort, and
            ' nothing is written.
            If (dialog.ShowDialog() = DialogResult.OK) Then
                Dim result As String = dialog.FileName
                ' The check is case-sensitive, so "out" and "out.XML" both get ".xml" appended,
                ' giving out.xml and out.XML.xml, while "out.xml" is used as is.
                If result.EndsWith(".xml") Then
                    Dim sw As StreamWriter
                    ' The False argument makes the writer truncate an existing file rather than
                    ' append. The writer's default encoding is UTF-8, which matches the
                    ' declaration in the text.
                    sw = New StreamWriter(result, False)
                    With sw
                        .Write("<?xml version=""1.0"" encoding=""utf-8""?>" & vbNewLine & "<customization>" & vbNewLine & "  <info>" & vbNewLine & "    <cda-number>" & CDA1.Text & "-" & CDA2.Text & "</cda-number>" & vbNewLine & "    <created-by>dortanex</created-by>" & vbNewLine & "  </info>" & vbNewLine & "</customization>")
                    End With
                    ' Close flushes the buffered text to disk and releases the file. Until then
                    ' the content may not have been written.
                    sw.Close()
                    sw = Nothing
                Else
                    Dim sw As StreamWriter
                    sw = New StreamWriter(result & ".xml", False)
                    With sw
                        .Write("<?xml version=""1.0"" encoding=""utf-8""?>" & vbNewLine & "<customization>" & vbNewLine & "  <info>" & vbNewLine & "    <cda-number>" & CDA1.Text & "-" & CDA2.Text & "</cda-number>" & vbNewLine & "    <created-by>dortanex</created-by>" & vbNewLine & "  </info>" & vbNewLine & "</customization>")
                    End With
                    sw.Close()
                    sw = Nothing
                End If
            Else
                lblStatus.Text = "Aborted!"
                ProgressBar1.Value = 0
            End If
            dialog = Nothing
        Else
            ' Revision branch. It shows the same dialog and applies the same extension rule as the
            ' branch above, and differs only in the extra cda-revision line.
            Dim dialog As New SaveFileDialog()
            With dialog
                .InitialDirectory = My.Application.Info.DirectoryPath
                .Filter = "XML File (*.xml)|*.xml|All Files (*.*)|*.*"
                .FileName = "customize_upgrade.xml"
                .FilterIndex = 1
                .CheckFileExists = False
                .Title = "Save As..."
                .OverwritePrompt = True
            End With
            If (dialog.ShowDialog() = DialogResult.OK) Then
                Dim result As String = dialog.FileName
                If result.EndsWith(".xml") Then
                    Dim sw As StreamWriter
                    sw = New StreamWriter(result, False)
                    With sw
                        ' The revision is a literal R, RevisionN and its letter from Label9.
                        .Write("<?xml version=""1.0"" encoding=""utf-8""?>" & vbNewLine & "<customization>" & vbNewLine & "  <info>" & vbNewLine & "    <cda-number>" & CDA1.Text & "-" & CDA2.Text & "</cda-number>" & vbNewLine & _
                               "    <cda-revision>R" & RevisionN.Text & Label9.Text & "</cda-revision>" & vbNewLine & _
                               "    <created-by>dortanex</created-by>" & vbNewLine & "  </info>" & vbNewLine & "</customization>")
                    End With
                    sw.Close()
                    sw = Nothing
                Else
                    Dim sw As StreamWriter
                    sw = New StreamWriter(result & ".xml", False)
                    With sw
                        .Write("<?xml version=""1.0"" encoding=""utf-8""?>" & vbNewLine & "<customization>" & vbNewLine & "  <info>" & vbNewLine & "    <cda-number>" & CDA1.Text & "-" & CDA2.Text & "</cda-number>" & vbNewLine & _
                               "    <cda-revision>R" & RevisionN.Text & Label9.Text & "</cda-revision>" & vbNewLine & _
                               "    <created-by>dortanex</created-by>" & vbNewLine & "  </info>" & vbNewLine & "</customization>")
                    End With
                    sw.Close()
                    sw = Nothing
                End If
            Else
                lblStatus.Text = "Aborted!"
                ProgressBar1.Value = 0
            End If
            dialog = Nothing
        End If
        Return 1
    End Function
    ''' <summary>
    ''' Save As counterpart of WriteCodeOther: the number comes from CDAOther unchanged, and the
    ''' revision is a literal R, then RevisionN and Label9.
    ''' </summary>
    Public Function WriteCodeOtherSaveAs() As String
        ' An empty RevisionN again leaves out cda-revision. Otherwise the flow matches
        ' WriteCodeSaveAs, including appending ".xml" to names that lack it.
        If RevisionN.Text = "" Then
            Dim dialog As New SaveFileDialog()
            With dialog
                .InitialDirectory = My.Application.Info.DirectoryPath
                .Filter = "XML File (*.xml)|*.xml|All Files (*.*)|*.*"
                .FileName = "customize_upgrade.xml"
                .FilterIndex = 1
                .CheckFileExists = False
                .Title = "Save As..."
                .OverwritePrompt = True
            End With
            If (dialog.ShowDialog() = DialogResult.OK) Then
                Dim result As String = dialog.FileName
                If result.EndsWith(".xml") Then
                    Dim sw As StreamWriter
                    sw = New StreamWriter(result, False)
                    sw.Write("<?xml version=""1.0"" encoding=""utf-8""?>" & vbNewLine & "<customization>" & vbNewLine & "  <info>" & vbNewLine & "    <cda-number>" & CDAOther.Text & "</cda-number>" & vbNewLine & "    <created-by>dortanex</created-by>" & vbNewLine & "  </info>" & vbNewLine & "</customization>")
                    sw.Close()
                    sw = Nothing
                Else
                    Dim sw As StreamWriter
                    sw = New StreamWriter(result & ".xml", False)
                    sw.Write("<?xml version=""1.0"" encoding=""utf-8""?>" & vbNewLine & "<customization>" & vbNewLine & "  <info>" & vbNewLine & "    <cda-number>" & CDAOther.Text & "</cda-number>" & vbNewLine & "    <created-by>dortanex</created-by>" & vbNewLine & "  </info>" & vbNewLine & "</customization>")
                    sw.Close()
                    sw = Nothing
                End If
            Else
                lblStatus.Text = "Aborted!"
                ProgressBar1.Value = 0
            End If
            dialog = Nothing
        Else
            Dim dialog As New SaveFileDialog()
            With dialog
                .InitialDirectory = My.Application.Info.DirectoryPath
                .Filter = "XML File (*.xml)|*.xml|All Files (*.*)|*.*"
                .FileName = "customize_upgrade.xml"
                .FilterIndex = 1
                .CheckFileExists = False
                .Title = "Save As..."
                .OverwritePrompt = True
            End With
            If (dialog.ShowDialog() = DialogResult.OK) Then
                Dim result As String = dialog.FileName
                If result.EndsWith(".xml") Then
                    Dim sw As StreamWriter
                    sw = New StreamWriter(result, False)
                    sw.Write("<?xml version=""1.0"" encoding=""utf-8""?>" & vbNewLine & "<customization>" & vbNewLine & "  <info>" & vbNewLine & "    <cda-number>" & CDAOther.Text & "</cda-number>" & vbNewLine & _
                               "    <cda-revision>R" & RevisionN.Text & Label9.Text & "</cda-revision>" & vbNewLine & _
                               "    <created-by>dortanex</created-by>" & vbNewLine & "  </info>" & vbNewLine & "</customization>")
                    sw.Close()
                    sw = Nothing
                Else
                    Dim sw As StreamWriter
                    sw = New StreamWriter(result & ".xml", False)
                    sw.Write("<?xml version=""1.0"" encoding=""utf-8""?>" & vbNewLine & "<customization>" & vbNewLine & "  <info>" & vbNewLine & "    <cda-number>" & CDAOther.Text & "</cda-number>" & vbNewLine & _
                               "    <cda-revision>R" & RevisionN.Text & Label9.Text & "</cda-revision>" & vbNewLine & _
                               "    <created-by>dortanex</created-by>" & vbNewLine & "  </info>" & vbNewLine & "</customization>")
                    sw.Close()
                    sw = Nothing
                End If
            Else
                lblStatus.Text = "Aborted!"
                ProgressBar1.Value = 0
            End If
            dialog = Nothing
        End If
        Return 1
    End Function
#End Region

#Region "CDAList Code"
    ''' <summary>
    ''' URLCDALISTS acts as a prefix. The request address is that prefix, then ComboBox1.Text, then
    ''' ".txt", so prefix P with selection "X" fetches PX.txt. An empty prefix fails at once,
    ''' without any request. A good response overwrites the local copy of the same name. A rejected
    ''' response keeps the old file, and the list is reloaded from disk either way. An exception
    ''' skips the reload and shows "Update failed".
    ''' </summary>
    Public Function UpdateCDAListCode() As String
        If URLCDALISTS = "" Then
            lblStatus.Text = "Update failed"
            ProgressBar1.Value = 0
        Else
            lblStatus.Text = "Updating List..."
            Try
                ProgressBar1.Value = 50
                log("Updating " & ComboBox1.Text & ".txt")
                ' The object is created late-bound by its COM name, so open, send, responseText
                ' and status are resolved only at run time.
                Dim doc As Object = CreateObject("Microsoft.XMLHTTP")
                ' Because the request is synchronous, send blocks the form's thread until the
                ' response arrives or fails.
                Dim bAsync As Boolean = False
                doc.open("GET", URLCDALISTS & ComboBox1.Text & ".txt", bAsync)
                doc.send()
                Dim text As String = doc.responseText
                ' VB treats Nothing and "" as equal here, so an empty response body is also
                ' rejected, as is an error status, and the existing local file is kept.
                If doc.status = 200 And Not text = Nothing Then
                    ' The whole response body replaces the file, with no merging of existing
                    ' lines.
                    My.Computer.FileSystem.WriteAllText(My.Application.Info.DirectoryPath & "\cdalists\" & ComboBox1.Text & ".txt", text, False)
                    log("List updated")
                    lblStatus.Text = "List Updated!"
                    ProgressBar1.Value = 100
                Else
                    MsgBox("The cda list recieved is empty", MsgBoxStyle.Information, "Update failed")
                    lblStatus.Text = "Update failed"
                    ProgressBar1.Value = 0
                End If
                LoadCDAList()
            Catch ex As Exception
                lblStatus.Text = "Update failed"
                ProgressBar1.Value = 0
            End Try
        End If
        Return 1
    End Function
    Public Function UpdateCDAListCodeCustom() As String
        ' Only the exact string "autoupdate=true" starts the background update. Any other value,
        ' including empty, just reloads the current list from disk with the progress bar at 0.
        If URLCDALISTSCUSTOM = "autoupdate=true" Then
            log("~Updating lists")
            lblStatus.Text = "Updating List(s)..."
            ProgressBar1.Value = 50
            ' Button14 is enabled while nearly every other input control is disabled, so the
            ' selection cannot change while the worker runs. Nothing in this method enables them
            ' again.
            Button14.Enabled = True
            ComboBox1.Enabled = False
            ComboBox2.Enabled = False
            CDAOther.Enabled = False
            CDA1.Enabled = False
            CDA2.Enabled = False
            RevisionN.Enabled = False
            Button1.Enabled = False
            Button11.Enabled = False
            Button12.Enabled = False
            Button13.Enabled = False
            Button4.Enabled = False
            Button2.Enabled = False
            Button3.Enabled = False
            Button6.Enabled = False
            Button7.Enabled = False
            TextBox1.Enabled = False
            ListBox1.Enabled = False
            ListBox2.Enabled = False
            CDAEditor.Enabled = False
            ' RunWorkerAsync returns at once and the work runs on the BackgroundWorker. Calling it
            ' while that worker is still busy raises InvalidOperationException.
            bwUpdateCDAListCustom.RunWorkerAsync()
        Else
            ProgressBar1.Value = 0
            LoadCDAList()
        End If
        Return 1
    End Function
    ''' <summary>
    ''' Enters editing mode. Button6 is swapped for Button9 and Button10, the editor is shown, and
    ''' the controls that pick a list or build a code are disabled. CDAEditWrite enables exactly the
    ''' same set again. Because ComboBox1 stays disabled, the save writes back to the same file that
    ''' was read.
    ''' </summary>
    Public Function CDAEditRead() As String
        Button6.Visible = False
        Button9.Visible = True
        Button10.Visible = True
        CDAEditor.Visible = True
        lblStatus.Text = "Editing Mode"
        ComboBox1.Enabled = False
        ComboBox2.Enabled = False
        CDA1.Enabled = False
        CDA2.Enabled = False
        CDAOther.Enabled = False
        RevisionN.Enabled = False
        Button3.Enabled = False
        Button4.Enabled = False
        Button1.Enabled = False
        Button7.Enabled = False
        Button8.Enabled = False
        Button2.Enabled = False
        Button13.Enabled = False
        Button12.Enabled = False
        ' A missing or unreadable file is ignored, and the editor is left empty.
        CDAEditor.Text = ""
        Try
            ' The path comes from ComboBox1.Text, matching the file that LoadCDAList and
            ' UpdateCDAListCode use.
            Dim readed As String = My.Computer.FileSystem.ReadAllText(My.Application.Info.DirectoryPath & "\cdalists\" & ComboBox1.Text & ".txt")
            CDAEditor.Text = readed
        Catch ex As Exception
        End Try
        Return 1
    End Function
    ''' <summary>
    ''' Saves the editor text over the whole list file, then leaves editing mode by reversing every
    ''' visibility and enabled change that CDAEditRead made. If the write throws, the lines after it
    ''' do not run and the form stays in editing mode. ListBox1 is not reloaded here.
    ''' </summary>
    Public Function CDAEditWrite() As String
        My.Computer.FileSystem.WriteAllText(My.Application.Info.DirectoryPath & "\cdalists\" & ComboBox1.Text & ".txt", CDAEditor.Text, False)
        Button6.Visible = True
        Button9.Visible = False
        Button10.Visible = False
        CDAEditor.Visible = False
        log("~Editing Mode: """ & ComboBox1.Text & ".txt"" Saved")
        lblStatus.Text = "Saved!"
        ComboBox1.Enabled = True
        ComboBox2.Enabled = True
        CDA1.Enabled = True
        CDA2.Enabled = True
        CDAOther.Enabled = True
        RevisionN.Enabled = True
        Button3.Enabled = True
        Button4.Enabled = True
        Button1.Enabled = True
        Button7.Enabled = True
        Button8.Enabled = True
        Button2.Enabled = True
        Button13.Enabled = True
        Button12.Enabled = True
        Return 1
    End Function
    ''' <summary>
    ''' Copies every ListBox1 entry that contains the search text, ignoring case, into ListBox2 and
    ''' colours TextBox1 by the outcome. For example, "ab" matches "xAbc". No match turns it red and
    ''' some matches turn it green. An empty search matches every entry, because every string
    ''' contains "", but the final check then hides ListBox2 and resets the colour to white.
    ''' </summary>
    Public Function DoSearchCDAlist() As String
        Dim guess As String = TextBox1.Text
        Dim sel_index As Integer
        Dim found_index As Integer = 0
        ListBox2.Visible = True
        ListBox2.Items.Clear()
        ' Both sides are lowercased before the comparison, which makes the match case-insensitive.
        ' An empty ListBox1 skips the loop and gives the red result.
        For sel_index = 0 To ListBox1.Items.Count - 1
            If ListBox1.Items(sel_index).ToString.ToLower.Contains(guess.ToLower) Then
                ListBox2.Items.Add(ListBox1.Items(sel_index).ToString)
            End If
        Next sel_index
        If ListBox2.Items.Count = 0 Then
            TextBox1.BackColor = Color.Red
        End If
        If ListBox2.Items.Count > 0 Then
            TextBox1.BackColor = Color.SpringGreen
            If TextBox1.Text = "" Then
                TextBox1.BackColor = Color.White
            End If
        End If
        If TextBox1.Text = "" Then
            ListBox2.Visible = False
            TextBox1.BackColor = Color.White
        End If
        Return 1
    End Function
    ''' <summary>
    ''' Fills ListBox1 with one item per line of the selected list file and stores the same lines in
    ''' cdaitems in file order. Sorting affects only the list box, not cdaitems. A missing file
    ''' empties ListBox1 but leaves cdaitems holding the previous list.
    ''' </summary>
    Public Function LoadCDAList() As String
        If My.Computer.FileSystem.FileExists(My.Application.Info.DirectoryPath & "\cdalists\" & ComboBox1.Text & ".txt") Then
            ListBox1.Items.Clear()
            Dim lines As String() = File.ReadAllLines(My.Application.Info.DirectoryPath & "\cdalists\" & ComboBox1.Text & ".txt")
            cdaitems = File.ReadAllLines(My.Application.Info.DirectoryPath & "\cdalists\" & ComboBox1.Text & ".txt")
            For Each line As String In lines
                ListBox1.Items.Add(line)
            Next line
            ' Sorted is only ever switched on here, never back off, so once sortset has enabled it
            ' the list stays sorted on later loads.
            If sortset = "sortbycda=true" Then
                ListBox1.Sorted = True
            End If
            For Each item As String In ListBox1.Items
            Next item
        Else
            ListBox1.Items.Clear()
        End If
        Return 1
    End Function
#End Region

End Class
