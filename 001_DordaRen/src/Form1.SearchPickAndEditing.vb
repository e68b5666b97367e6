' Lets the user pick entries from the list, edit and search the list files, and type into
' digit-only input boxes on Form1. Choosing entries in ListBox2 parses each entry's text into a
' number field, a revision number in RevisionN, a letter in Label9 and a description in ComboBox2.
' The number field is CDAOther or the CDA1/CDA2 pair, and the picking flag stays raised while the
' parse runs. The edit handlers keep one text file per ComboBox1 name under a cdalists folder
' beside the executable, and create the folder and an empty file before CDAEditRead, CDAEditWrite
' or the shell touches it. The other buttons toggle visibility and Enabled on groups of controls
' and switch the form between a narrow and a wide layout, while the search box reruns
' DoSearchCDAlist on every change.
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Each selected entry is read as space-separated words: a number field, then a revision token
    ''' such as R3A, then an optional description. All selected entries are parsed in turn into the
    ''' same controls, so the last one selected wins.
    ''' </summary>
    Private Sub ListBox2_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListBox2.SelectedIndexChanged
        Dim i As Integer
        ' picking is True for the whole parse and reset at the end; both Try blocks catch every
        ' Exception, so that reset is reached even when an entry fails to parse.
        picking = True
        ' The listed names and Other use the single-number layout that fills CDAOther; any other
        ' ComboBox1 text takes the Else branch, whose first word is a dash-separated pair.
        If ComboBox1.Text = "Other" Or ComboBox1.Text = "D750" Or ComboBox1.Text = "J300" Or ComboBox1.Text = "K300" Or ComboBox1.Text = "K310" Or ComboBox1.Text = "K320" Or ComboBox1.Text = "K500" Or ComboBox1.Text = "K510" Or ComboBox1.Text = "K530" Or ComboBox1.Text = "K550" Or ComboBox1.Text = "K610" Or ComboBox1.Text = "K618" Or ComboBox1.Text = "K700" Or ComboBox1.Text = "K750" Or ComboBox1.Text = "K770" Or ComboBox1.Text = "K790" Or ComboBox1.Text = "K800" Or ComboBox1.Text = "K810" Or ComboBox1.Text = "S500" Or ComboBox1.Text = "S700" Or ComboBox1.Text = "T650" Or ComboBox1.Text = "V630" Or ComboBox1.Text = "W200" Or ComboBox1.Text = "W300" Or ComboBox1.Text = "W350" Or ComboBox1.Text = "W380" Or ComboBox1.Text = "W550" Or ComboBox1.Text = "W580" Or ComboBox1.Text = "W600" Or ComboBox1.Text = "W610" Or ComboBox1.Text = "W660" Or ComboBox1.Text = "W700" Or ComboBox1.Text = "W710" Or ComboBox1.Text = "W800" Or ComboBox1.Text = "W810" Or ComboBox1.Text = "W830" Or ComboBox1.Text = "W850" Or ComboBox1.Text = "W880" Or ComboBox1.Text = "Z310" Or ComboBox1.Text = "Z520" Or ComboBox1.Text = "Z525" Or ComboBox1.Text = "Z530" Or ComboBox1.Text = "Z550" Or ComboBox1.Text = "Z555" Or ComboBox1.Text = "Z610" Or ComboBox1.Text = "Z710" Or ComboBox1.Text = "F305" Or ComboBox1.Text = "S302" Or ComboBox1.Text = "S312" Or ComboBox1.Text = "W205" Or ComboBox1.Text = "W302" Or ComboBox1.Text = "W395" Then
            Try
                For i = 0 To ListBox2.SelectedItems.Count - 1
                    Dim RevNumber As String
                    Dim CDA1B As String
                    Dim CDAMain As String
                    Dim RevSplit As String
                    Dim CDA1A() As String
                    Dim CDA1Split1() As String
                    Dim CDA1Split2() As String
                    Dim CDARevision As String
                    RevNumber = ""
                    ' A trailing space is appended, so the split always ends with one empty
                    ' element: 1234 R3A Main board gives 1234, R3A, Main, board and an empty
                    ' string, five elements.
                    CDA1B = ListBox2.SelectedItems(i).ToString & " "
                    CDA1Split1 = CDA1B.Split(New Char() {" "c})
                    CDAMain = CDA1Split1(1)
                    ' CDAMain came from a space split and holds no space, so CDA1Split2(0) is
                    ' CDAMain itself.
                    CDA1Split2 = CDAMain.Split(New Char() {" "c})
                    RevSplit = CDA1Split2(0)
                    ' Takes the text after the first R, so R3A gives 3A. An entry with no second
                    ' word, or with no R in it, throws IndexOutOfRangeException here, and the
                    ' Catch then clears the fields.
                    CDARevision = RevSplit.Split(New Char() {"R"c})(1)
                    ' A trailing letter A to E is moved into Label9 and the text before it becomes
                    ' RevNumber, so 3A gives 3 and A. Only the last character is tested, and the
                    ' split keeps the text before the first occurrence of that letter.
                    If CDARevision.EndsWith("A") Then
                        CDA1A = CDARevision.Split("A")
                        RevNumber = CDA1A(0)
                        Label9.Text = "A"
                    ElseIf CDARevision.EndsWith("B") Then
                        CDA1A = CDARevision.Split("B")
                        RevNumber = CDA1A(0)
                        Label9.Text = "B"
                    ElseIf CDARevision.EndsWith("C") Then
                        CDA1A = CDARevision.Split("C")
                        RevNumber = CDA1A(0)
                        Label9.Text = "C"
                    ElseIf CDARevision.EndsWith("D") Then
                        CDA1A = CDARevision.Split("D")
                        RevNumber = CDA1A(0)
                        Label9.Text = "D"
                    ElseIf CDARevision.EndsWith("E") Then
                        CDA1A = CDARevision.Split("E")
                        RevNumber = CDA1A(0)
                        Label9.Text = "E"
                    ElseIf CDARevision.EndsWith("") Then
                        CDA1A = CDARevision.Split(New Char() {ChrW(0)})
                        RevNumber = CDA1A(0)
                        Label9.Text = "A"
                    End If

                    CDAOther.Text = CDA1Split1(0)
                    RevisionN.Text = RevNumber
                    ' Because of the appended space, Length is the word count plus one. Length 3
                    ' means no description and sets ComboBox2 to the empty last element, Length 4
                    ' gives one word, and each step adds a word up to Length 12, nine words.
                    ' Longer entries leave ComboBox2 unchanged, and consecutive spaces count as
                    ' extra empty words.
                    If CDA1Split1.Length = 3 Or CDA1Split1.Length = 4 Then
                        ComboBox2.Text = CDA1Split1(2)
                    End If
                    If CDA1Split1.Length = 5 Then
                        ComboBox2.Text = CDA1Split1(2) & " " & CDA1Split1(3)
                    End If
                    If CDA1Split1.Length = 6 Then
                        ComboBox2.Text = CDA1Split1(2) & " " & CDA1Split1(3) & " " & CDA1Split1(4)
                    End If
                    If CDA1Split1.Length = 7 Then
                        ComboBox2.Text = CDA1Split1(2) & " " & CDA1Split1(3) & " " & CDA1Split1(4) & " " & CDA1Split1(5)
                    End If
                    If CDA1Split1.Length = 8 Then
                        ComboBox2.Text = CDA1Split1(2) & " " & CDA1Split1(3) & " " & CDA1Split1(4) & " " & CDA1Split1(5) & " " & CDA1Split1(6)
                    End If
                    If CDA1Split1.Length = 9 Then
                        ComboBox2.Text = CDA1Split1(2) & " " & CDA1Split1(3) & " " & CDA1Split1(4) & " " & CDA1Split1(5) & " " & CDA1Split1(6) & " " & CDA1Split1(7)
                    End If
                    If CDA1Split1.Length = 10 Then
                        ComboBox2.Text = CDA1Split1(2) & " " & CDA1Split1(3) & " " & CDA1Split1(4) & " " & CDA1Split1(5) & " " & CDA1Split1(6) & " " & CDA1Split1(7) & " " & CDA1Split1(8)
                    End If
                    If CDA1Split1.Length = 11 Then
                        ComboBox2.Text = CDA1Split1(2) & " " & CDA1Split1(3) & " " & CDA1Split1(4) & " " & CDA1Split1(5) & " " & CDA1Split1(6) & " " & CDA1Split1(7) & " " & CDA1Split1(8) & " " & CDA1Split1(9)
                    End If
                    If CDA1Split1.Length = 12 Then
                        ComboBox2.Text = CDA1Split1(2) & " " & CDA1Split1(3) & " " & CDA1Split1(4) & " " & CDA1Split1(5) & " " & CDA1Split1(6) & " " & CDA1Split1(7) & " " & CDA1Split1(8) & " " & CDA1Split1(9) & " " & CDA1Split1(10)
                    End If
                Next
            Catch ex As Exception
                ' Only the parsed text fields are cleared here; Label9 keeps the letter it last
                ' received.
                CDAOther.Text = ""
                RevisionN.Text = ""
                ComboBox2.Text = ""
            End Try
        Else
            Try
                For i = 0 To ListBox2.SelectedItems.Count - 1
                    Dim Cda1A As String
                    Dim CDA1B As String
                    Dim Cda2A As String
                    Dim Cda2B As String
                    Dim RevSplitOS As String
                    Dim CDA1Split2OS() As String
                    Dim CDA1Split1OS() As String
                    Dim CDA1OS() As String
                    Dim CDARevSplitOS() As String
                    Dim CDARevisionOS As String
                    Cda1A = ""
                    ' This uses the same trailing-space split as the other branch; the first word,
                    ' such as 123-456, is then split on the dash.
                    CDA1B = ListBox2.SelectedItems(i).ToString & " "
                    CDA1OS = CDA1B.Split(New Char() {" "c})
                    Cda2A = CDA1OS(0)
                    CDA1Split1OS = Cda2A.Split(New Char() {"-"c})
                    Cda2B = CDA1OS(1)
                    CDA1Split2OS = Cda2B.Split(New Char() {" "c})
                    RevSplitOS = CDA1Split2OS(0)
                    ' This is the text after the first R of the second word; a missing word or a
                    ' missing R throws and is caught below.
                    CDARevisionOS = RevSplitOS.Split(New Char() {"R"c})(1)
                    If CDARevisionOS.EndsWith("A") Then
                        CDARevSplitOS = CDARevisionOS.Split("A")
                        Cda1A = CDARevSplitOS(0)
                        Label9.Text = "A"
                    ElseIf CDARevisionOS.EndsWith("B") Then
                        CDARevSplitOS = CDARevisionOS.Split("B")
                        Cda1A = CDARevSplitOS(0)
                        Label9.Text = "B"
                    ElseIf CDARevisionOS.EndsWith("C") Then
                        CDARevSplitOS = CDARevisionOS.Split("C")
                        Cda1A = CDARevSplitOS(0)
                        Label9.Text = "C"
                    ElseIf CDARevisionOS.EndsWith("D") Then
                        CDARevSplitOS = CDARevisionOS.Split("D")
                        Cda1A = CDARevSplitOS(0)
                        Label9.Text = "D"
                    ElseIf CDARevisionOS.EndsWith("E") Then
                        CDARevSplitOS = CDARevisionOS.Split("E")
                        Cda1A = CDARevSplitOS(0)
                        Label9.Text = "E"
                    ElseIf CDARevisionOS.EndsWith("") Then
                        CDARevSplitOS = CDARevisionOS.Split(New Char() {ChrW(0)})
                        Cda1A = CDARevSplitOS(0)
                        Label9.Text = "A"
                    End If
                    ' 123-456 puts 123 in CDA1 and 456 in CDA2, and any dash parts after the
                    ' second are ignored. A first word without a dash throws on the index 1 read
                    ' after CDA1 was already set, and the Catch then clears both boxes.
                    CDA1.Text = CDA1Split1OS(0)
                    CDA2.Text = CDA1Split1OS(1)

                    RevisionN.Text = Cda1A
                    ' The description is rebuilt from word 2 onward with the same Length rules as
                    ' the other branch, so at most nine words are copied.
                    If CDA1OS.Length = 3 Or CDA1OS.Length = 4 Then
                        ComboBox2.Text = CDA1OS(2)
                    End If
                    If CDA1OS.Length = 5 Then
                        ComboBox2.Text = CDA1OS(2) & " " & CDA1OS(3)
                    End If
                    If CDA1OS.Length = 6 Then
                        ComboBox2.Text = CDA1OS(2) & " " & CDA1OS(3) & " " & CDA1OS(4)
                    End If
                    If CDA1OS.Length = 7 Then
                        ComboBox2.Text = CDA1OS(2) & " " & CDA1OS(3) & " " & CDA1OS(4) & " " & CDA1OS(5)
                    End If
                    If CDA1OS.Length = 8 Then
                        ComboBox2.Text = CDA1OS(2) & " " & CDA1OS(3) & " " & CDA1OS(4) & " " & CDA1OS(5) & " " & CDA1OS(6)
                    End If
                    If CDA1OS.Length = 9 Then
                        ComboBox2.Text = CDA1OS(2) & " " & CDA1OS(3) & " " & CDA1OS(4) & " " & CDA1OS(5) & " " & CDA1OS(6) & " " & CDA1OS(7)
                    End If
                    If CDA1OS.Length = 10 Then
                        ComboBox2.Text = CDA1OS(2) & " " & CDA1OS(3) & " " & CDA1OS(4) & " " & CDA1OS(5) & " " & CDA1OS(6) & " " & CDA1OS(7) & " " & CDA1OS(8)
                    End If
                    If CDA1OS.Length = 11 Then
                        ComboBox2.Text = CDA1OS(2) & " " & CDA1OS(3) & " " & CDA1OS(4) & " " & CDA1OS(5) & " " & CDA1OS(6) & " " & CDA1OS(7) & " " & CDA1OS(8) & " " & CDA1OS(9)
                    End If
                    If CDA1OS.Length = 12 Then
                        ComboBox2.Text = CDA1OS(2) & " " & CDA1OS(3) & " " & CDA1OS(4) & " " & CDA1OS(5) & " " & CDA1OS(6) & " " & CDA1OS(7) & " " & CDA1OS(8) & " " & CDA1OS(9) & " " & CDA1OS(10)
                    End If
                Next
            Catch ex As Exception
                ' Label9 is not cleared, so after a failure it may show the letter parsed from the
                ' failing entry itself, since that letter is set before the dash split is read.
                CDA1.Text = ""
                CDA2.Text = ""
                RevisionN.Text = ""
                ComboBox2.Text = ""
            End Try
        End If
        picking = False
    End Sub
#Region "Edit cancel buttons"
    ''' <summary>
    ''' Opens editing on cdalists\&lt;ComboBox1 text&gt;.txt under the application folder. The
    ''' folder and an empty file are created first so that CDAEditRead has a file to read; every
    ''' branch ends in CDAEditRead, and the nesting only decides what has to be created.
    ''' </summary>
    Private Sub Button6_Click(sender As Object, e As System.EventArgs) Handles Button6.Click
        log("~Editing Mode: Opened")
        If Not TextBox1.Text = "" Then
            ' ListBox2 is hidden for editing only when a search term is present; Button9 and
            ' Button10 show it again under the same test.
            ListBox2.Visible = False
        End If
        If Not My.Computer.FileSystem.DirectoryExists(My.Application.Info.DirectoryPath + "\cdalists\") Then
            My.Computer.FileSystem.CreateDirectory(My.Application.Info.DirectoryPath + "\cdalists\")
            If Not My.Computer.FileSystem.FileExists(My.Application.Info.DirectoryPath + "\cdalists\" & ComboBox1.Text + ".txt") Then
                ' WriteAllText with an empty string and append False creates a zero-length file.
                My.Computer.FileSystem.WriteAllText(My.Application.Info.DirectoryPath + "\cdalists\" & ComboBox1.Text + ".txt", "", False)
                CDAEditRead()
            Else
                CDAEditRead()
            End If
        Else
            If Not My.Computer.FileSystem.FileExists(My.Application.Info.DirectoryPath + "\cdalists\" & ComboBox1.Text + ".txt") Then
                My.Computer.FileSystem.WriteAllText(My.Application.Info.DirectoryPath + "\cdalists\" & ComboBox1.Text + ".txt", "", False)
                CDAEditRead()
            Else
                CDAEditRead()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Saves the edit: after making sure the folder and file exist, each branch calls CDAEditWrite
    ''' and then LoadCDAList, always in that order.
    ''' </summary>
    Private Sub Button9_Click(sender As Object, e As System.EventArgs) Handles Button9.Click
        If Not TextBox1.Text = "" Then
            ListBox2.Visible = True
        End If
        If Not My.Computer.FileSystem.DirectoryExists(My.Application.Info.DirectoryPath + "\cdalists\") Then
            My.Computer.FileSystem.CreateDirectory(My.Application.Info.DirectoryPath + "\cdalists\")
            If Not My.Computer.FileSystem.FileExists(My.Application.Info.DirectoryPath + "\cdalists\" & ComboBox1.Text + ".txt") Then
                My.Computer.FileSystem.WriteAllText(My.Application.Info.DirectoryPath + "\cdalists\" & ComboBox1.Text + ".txt", "", False)
                CDAEditWrite()
                LoadCDAList()
            Else
                CDAEditWrite()
                LoadCDAList()
            End If
        Else
            If Not My.Computer.FileSystem.FileExists(My.Application.Info.DirectoryPath + "\cdalists\" & ComboBox1.Text + ".txt") Then
                My.Computer.FileSystem.WriteAllText(My.Application.Info.DirectoryPath + "\cdalists\" & ComboBox1.Text + ".txt", "", False)
                CDAEditWrite()
                LoadCDAList()
            Else
                CDAEditWrite()
                LoadCDAList()
            End If
        End If
    End Sub

    Private Sub Button7_Click(sender As Object, e As System.EventArgs) Handles Button7.Click
        UpdateCDAListCode()
    End Sub

    ''' <summary>
    ''' Switches to the wide 747 by 217 layout, showing GroupBox5 and its buttons. When the search
    ''' box is open, the edit start, save and cancel buttons are hidden, so editing is not offered
    ''' alongside searching.
    ''' </summary>
    Private Sub Button5_Click(sender As Object, e As System.EventArgs) Handles Button5.Click
        Button5.Visible = False
        GroupBox5.Visible = True
        Button8.Visible = True
        Button2.Visible = True
        Button6.Visible = True
        Button7.Visible = True
        If TextBox1.Visible Then
            Button6.Visible = False
            Button9.Visible = False
            Button10.Visible = False
        End If
        Me.Size = New Size(747, 217)
    End Sub

    ''' <summary>
    ''' Returns to the narrow 465 by 217 layout. Only the panel and the buttons that Button5 showed
    ''' are toggled, so Button9 and Button10 keep their current visibility.
    ''' </summary>
    Private Sub Button8_Click(sender As Object, e As System.EventArgs) Handles Button8.Click
        GroupBox5.Visible = False
        Button8.Visible = False
        Button2.Visible = False
        Button6.Visible = False
        Button7.Visible = False
        Button5.Visible = True
        Me.Size = New Size(465, 217)
    End Sub

    ''' <summary>
    ''' Cancels editing without calling CDAEditWrite. It hides CDAEditor, puts Button6 back as the
    ''' only visible edit button, and sets Enabled True on the top, right, bottom and display
    ''' controls.
    ''' </summary>
    Private Sub Button10_Click(sender As Object, e As System.EventArgs) Handles Button10.Click
        log("~Editing Mode: Cancelled")
        If Not TextBox1.Text = "" Then
            ListBox2.Visible = True
        End If
        Button6.Visible = True
        Button9.Visible = False
        Button10.Visible = False
        CDAEditor.Visible = False
        lblStatus.Text = "Awaiting command..."
        'Top Section Controls
        ComboBox1.Enabled = True
        ComboBox2.Enabled = True
        CDA1.Enabled = True
        CDA2.Enabled = True
        CDAOther.Enabled = True
        RevisionN.Enabled = True
        'Right Top Buttons
        Button3.Enabled = True
        Button4.Enabled = True
        Button1.Enabled = True
        'Bottom Buttons
        Button7.Enabled = True
        Button8.Enabled = True
        Button2.Enabled = True
        'Display Buttons
        Button13.Enabled = True
        Button12.Enabled = True
    End Sub
    ''' <summary>
    ''' A right-click on the edit button opens the list file with its default shell handler through
    ''' Process.Start. The folder and an empty file are created first so the file exists when
    ''' opened. MouseButtons here is the current mouse state read from the form, not e.Button.
    ''' </summary>
    Private Sub Button6_MouseDown(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles Button6.MouseDown
        If MouseButtons = Windows.Forms.MouseButtons.Right Then
            If Not My.Computer.FileSystem.DirectoryExists(My.Application.Info.DirectoryPath + "\cdalists\") Then
                My.Computer.FileSystem.CreateDirectory(My.Application.Info.DirectoryPath + "\cdalists\")
                If Not My.Computer.FileSystem.FileExists(My.Application.Info.DirectoryPath + "\cdalists\" & ComboBox1.Text + ".txt") Then
                    My.Computer.FileSystem.WriteAllText(My.Application.Info.DirectoryPath + "\cdalists\" & ComboBox1.Text + ".txt", "", False)
                    Process.Start(My.Application.Info.DirectoryPath + "\cdalists\" & ComboBox1.Text + ".txt")
                Else
                    Process.Start(My.Application.Info.DirectoryPath + "\cdalists\" & ComboBox1.Text + ".txt")
                End If
            Else
                If Not My.Computer.FileSystem.FileExists(My.Application.Info.DirectoryPath + "\cdalists\" & ComboBox1.Text + ".txt") Then
                    My.Computer.FileSystem.WriteAllText(My.Application.Info.DirectoryPath + "\cdalists\" & ComboBox1.Text + ".txt", "", False)
                    Process.Start(My.Application.Info.DirectoryPath + "\cdalists\" & ComboBox1.Text + ".txt")
                Else
                    Process.Start(My.Application.Info.DirectoryPath + "\cdalists\" & ComboBox1.Text + ".txt")
                End If
            End If
        End If

    End Sub

#End Region

#Region "Force Revision and CDA Controls to be Numbers Only"

    Private Sub Button1_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles Button1.KeyDown

    End Sub
    ''' <summary>
    ''' Ctrl+A selects all the text by hand: the selection starts at 0 and spans Len of the text,
    ''' which is 0 for an empty box.
    ''' </summary>
    Private Sub RevisionN_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles RevisionN.KeyDown
        If e.Control And e.KeyCode = Keys.A Then
            RevisionN.SelectionStart = 0
            RevisionN.SelectionLength = Len(RevisionN.Text)
        End If
    End Sub
    ''' <summary>
    ''' Allows digits only: every non-digit character is swallowed by setting Handled, then
    ''' backspace is let through again so deletion still works. Typing 3a leaves 3.
    ''' </summary>
    Private Sub RevisionN_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles RevisionN.KeyPress
        If Not Char.IsDigit(e.KeyChar) Then
            e.Handled = True
        End If

        If e.KeyChar = Convert.ToChar(Keys.Back) Then
            e.Handled = False
        End If
    End Sub
    Private Sub CDA1_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles CDA1.KeyDown
        If e.Control And e.KeyCode = Keys.A Then
            CDA1.SelectionStart = 0
            CDA1.SelectionLength = Len(CDA1.Text)
        End If
    End Sub
    ''' <summary>
    ''' Applies the same digit-only filter to the first half of the dash pair.
    ''' </summary>
    Private Sub CDA1_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles CDA1.KeyPress
        If Not Char.IsDigit(e.KeyChar) Then
            e.Handled = True
        End If

        If e.KeyChar = Convert.ToChar(Keys.Back) Then
            e.Handled = False
        End If
    End Sub
    Private Sub CDA2_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles CDA2.KeyDown
        If e.Control And e.KeyCode = Keys.A Then
            CDA2.SelectionStart = 0
            CDA2.SelectionLength = Len(CDA2.Text)
        End If
    End Sub
    ''' <summary>
    ''' Applies the same digit-only filter to the second half of the dash pair.
    ''' </summary>
    Private Sub CDA2_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles CDA2.KeyPress
        If Not Char.IsDigit(e.KeyChar) Then
            e.Handled = True
        End If

        If e.KeyChar = Convert.ToChar(Keys.Back) Then
            e.Handled = False
        End If
    End Sub
    ''' <summary>
    ''' Gives the single-number box the same Ctrl+A select-all as RevisionN.
    ''' </summary>
    Private Sub CDAOther_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles CDAOther.KeyDown
        If e.Control And e.KeyCode = Keys.A Then
            CDAOther.SelectionStart = 0
            CDAOther.SelectionLength = Len(CDAOther.Text)
        End If
    End Sub
    ''' <summary>
    ''' Applies the same select-all to the search box.
    ''' </summary>
    Private Sub TextBox1_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles TextBox1.KeyDown
        If e.Control And e.KeyCode = Keys.A Then
            TextBox1.SelectionStart = 0
            TextBox1.SelectionLength = Len(TextBox1.Text)
        End If
    End Sub
#End Region

    ''' <summary>
    ''' Opens the search: shows TextBox1 and its close button, and hides the edit start, save and
    ''' cancel buttons.
    ''' </summary>
    Private Sub Button2_Click_1(sender As Object, e As System.EventArgs) Handles Button2.Click
        TextBox1.Visible = True
        Button11.Visible = True
        Button9.Visible = False
        Button10.Visible = False
        Button6.Visible = False
        log("~Search CDA/CDF List")
    End Sub

    ''' <summary>
    ''' Closes the search box and brings back the edit start button. The search text is kept, so the
    ''' ListBox2 visibility tests in the edit handlers still see it.
    ''' </summary>
    Private Sub Button11_Click(sender As Object, e As System.EventArgs) Handles Button11.Click
        TextBox1.Visible = False
        Button11.Visible = False
        Button6.Visible = True
        log("~Search closed")
    End Sub

    ''' <summary>
    ''' Every change to the search text, including each keystroke and the clear from a right-click
    ''' on Button2, reruns DoSearchCDAlist.
    ''' </summary>
    Private Sub TextBox1_TextChanged(sender As Object, e As System.EventArgs) Handles TextBox1.TextChanged
        DoSearchCDAlist()
    End Sub
    ''' <summary>
    ''' A right-click clears the search text; this fires TextChanged, and so reruns the search, only
    ''' when the box was not already empty.
    ''' </summary>
    Private Sub Button2_MouseDown(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles Button2.MouseDown
        If MouseButtons = Windows.Forms.MouseButtons.Right Then
            TextBox1.Text = ""
        End If
    End Sub

    ''' <summary>
    ''' ShowDialog blocks this form until the settings form closes.
    ''' </summary>
    Private Sub Button12_Click(sender As Object, e As System.EventArgs) Handles Button12.Click
        Call My.Forms.frmsettings.ShowDialog()
    End Sub
End Class
