' Shows the session log in a rich text box and colours known phrases using four regexes: lime,
' blue, red and orange. The four are applied in that order when the form loads, on every text
' change, and in MarkText, which builds coloured RTF in a throwaway box. While the main form's
' status reads "Updating List(s)...", the timer runs, and each tick replaces the box's RTF with a
' freshly marked copy of the owner's log output. Buttons save the plain text as a .txt file, copy
' it to the clipboard, or close the window. Closing re-enables the main form's Button15.
Imports System.Text.RegularExpressions

Public Class frmLog

  ''' <summary>
  ''' Patterns are unescaped, so each "." matches any character; for example, "Searching for
  ''' phone..." also matches "Searching for phoneXYZ". Matching is case-sensitive.
  ''' </summary>
  Public keyWordsGreen As Regex = New Regex("Searching for phone...|Identifying phone...|Lists updated|List updated|~Search CDA/CDF List|~Updating lists|Temporary FTP script deleted|~FTP upload started|~FTP upload successful|Using port:")
  Public keyWordsBlue As Regex = New Regex("Model selected:|Platform:|Firmware:|IMEI:|Region/Branding selected:|Languages:|~Editing Mode:|Resolving host:")
  Public keyWordsRed As Regex = New Regex("Error:|~Aborted|Possible reasons:")
  ''' <summary>
  ''' Orange runs last, so where its matches overlap an earlier colour, orange wins; "Using port:"
  ''' stays green because "PORT" is case-sensitive.
  ''' </summary>
  Public keyWordsOrange As Regex = New Regex("USER|PASS|CWD|COPY|PORT|STOR|QUIT|Device Name:")

  ''' <summary>
  ''' A window handle freezes redrawing of that window and 0 releases it, so each lock must be
  ''' followed by LockWindowUpdate(0).
  ''' </summary>
  Private Declare Function LockWindowUpdate Lib "user32" (ByVal hWnd As Integer) As Integer

  Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
    Dim filepath As String
    Dim curTime As Date
    Dim curTimeString As String
    '---
    curTime = Now()
    curTimeString = CStr(curTime)
    ' Slashes and colons are not allowed in Windows file names, so the timestamp from CStr is made
    ' safe for the suggested name; other separators are left as they are.
    curTimeString = curTimeString.Replace("/", "-")
    curTimeString = curTimeString.Replace(":", ".")
    '---
    Dim saveDialog As New SaveFileDialog
    With saveDialog
      .InitialDirectory = My.Application.Info.DirectoryPath
      .Filter = "Log Files (*.txt, *.log)|*.txt;*.log|All Files (*.*)|*.*"
      .FileName = "Session[" & curTimeString & "].txt"
      .FilterIndex = 1
      .CheckFileExists = False
      .Title = "Save As..."
      .OverwritePrompt = True
      If saveDialog.ShowDialog() = DialogResult.OK Then
        filepath = saveDialog.FileName
        ' The check is case-sensitive: "a.log" or "a.TXT" gets ".txt" appended, so "a.log" is
        ' saved as "a.log.txt". Only plain text is written, so colours are lost, and False
        ' overwrites an existing file.
        If filepath.EndsWith(".txt") Then
          Dim writeFile As New System.IO.StreamWriter(filepath, False)
          writeFile.Write(RichTextBox1.Text)
          writeFile.Close()
          writeFile = Nothing
          Form1.lblStatus.Text = "Log saved"
        Else
          Dim writeFile As New System.IO.StreamWriter(filepath & ".txt", False)
          writeFile.Write(RichTextBox1.Text)
          writeFile.Close()
          writeFile = Nothing
          Form1.lblStatus.Text = "Log saved"
        End If
      Else
        ' Save results are reported on the main form's status label, not on this form.
        Form1.lblStatus.Text = "Save cancelled"
      End If
    End With
  End Sub

  Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
    Me.Close()
    Form1.Focus()
  End Sub

  Private Sub frmLog_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
    ' Re-enabled here so the main form can open the log again after this window closes, however it
    ' is closed.
    Form1.Button15.Enabled = True
  End Sub

  Private Sub frmLog_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
    Animate.animateWin(Me, True)
    '---
    Dim txtMatch As Match
    Dim txtMatch2 As Match
    Dim txtMatch3 As Match
    Dim txtMatch4 As Match

    Dim flickerFix As New IntPtr
    flickerFix = Me.Handle
    ' Redraw stays frozen during the many Select/SelectionColor calls below, which would otherwise
    ' repaint the box once per match.
    LockWindowUpdate(flickerFix.ToInt32)

    '//IF YOU MAKE ANY CHANGES TO THIS SUB, PLEASE DO ALSO CHANGE THIS IN THE RICHTEXTBOX1_TEXTCHANGED SUB

    Dim SavePosition As Integer = RichTextBox1.SelectionStart

    ' Select moves the caret with each match, so after all four passes the caret is moved to the
    ' end of the text and scrolled into view.
    For Each txtMatch In keyWordsGreen.Matches(RichTextBox1.Text)
      RichTextBox1.Select(txtMatch.Index, txtMatch.Length)     'Select the text found.
      RichTextBox1.SelectionColor = Color.Lime
    Next

    For Each txtMatch2 In keyWordsBlue.Matches(RichTextBox1.Text)
      RichTextBox1.Select(txtMatch2.Index, txtMatch2.Length)     'Select the text found.
      RichTextBox1.SelectionColor = Color.Blue
    Next

    For Each txtMatch3 In keyWordsRed.Matches(RichTextBox1.Text)
      RichTextBox1.Select(txtMatch3.Index, txtMatch3.Length)     'Select the text found.
      RichTextBox1.SelectionColor = Color.Red
    Next

    For Each txtMatch4 In keyWordsOrange.Matches(RichTextBox1.Text)
      RichTextBox1.Select(txtMatch4.Index, txtMatch4.Length)     'Select the text found.
      RichTextBox1.SelectionColor = Color.Orange
    Next

    LockWindowUpdate(0)

    ' Sets the main form's button caption each time this form loads.
    Form1.Button15.Text = "Show Log"

    RichTextBox1.SelectionStart = RichTextBox1.Text.Length
    RichTextBox1.ScrollToCaret()

    RichTextBox1.ScrollToCaret()
  End Sub

  Private Sub RichTextBox1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RichTextBox1.TextChanged
    Dim txtMatch As Match
    Dim txtMatch2 As Match
    Dim txtMatch3 As Match
    Dim txtMatch4 As Match

    '//IF YOU MAKE ANY CHANGES TO THIS SUB, PLEASE DO ALSO CHANGE THIS IN THE FRMLOG_LOAD SUB

    Dim SavePosition As Integer = RichTextBox1.SelectionStart
    ' The status is re-checked on every text change: the timer runs only while the status shows
    ' exactly this string, and any other status stops it.
    If Form1.lblStatus.Text = "Updating List(s)..." Then
      Timer1.Enabled = True
    Else
      Timer1.Enabled = False
    End If

    For Each txtMatch In keyWordsGreen.Matches(RichTextBox1.Text)
      RichTextBox1.Select(txtMatch.Index, txtMatch.Length)     'Select the text found.
      RichTextBox1.SelectionColor = Color.Lime
    Next

    For Each txtMatch2 In keyWordsBlue.Matches(RichTextBox1.Text)
      RichTextBox1.Select(txtMatch2.Index, txtMatch2.Length)     'Select the text found.
      RichTextBox1.SelectionColor = Color.Blue
    Next

    For Each txtMatch3 In keyWordsRed.Matches(RichTextBox1.Text)
      RichTextBox1.Select(txtMatch3.Index, txtMatch3.Length)     'Select the text found.
      RichTextBox1.SelectionColor = Color.Red
    Next

    For Each txtMatch4 In keyWordsOrange.Matches(RichTextBox1.Text)
      RichTextBox1.Select(txtMatch4.Index, txtMatch4.Length)     'Select the text found.
      RichTextBox1.SelectionColor = Color.Orange
    Next

    RichTextBox1.SelectionStart = RichTextBox1.Text.Length
    RichTextBox1.ScrollToCaret()

    RichTextBox1.ScrollToCaret()
  End Sub

  ''' <summary>
  ''' Builds coloured RTF off-screen. The font is copied so the result matches the visible box, the
  ''' same four passes colour the matches, and Rtf is read before the temporary box is disposed.
  ''' Timer1_Tick uses the result to replace the visible content.
  ''' </summary>
  Public Function MarkText(ByVal text As String) As String
    Dim tmpRtf As New RichTextBox

    tmpRtf.Font = RichTextBox1.Font
    tmpRtf.Text = text

    Dim txtMatch As Match
    Dim txtMatch2 As Match
    Dim txtMatch3 As Match
    Dim txtMatch4 As Match

    For Each txtMatch In keyWordsGreen.Matches(tmpRtf.Text)
      tmpRtf.Select(txtMatch.Index, txtMatch.Length)     'Select the text found.
      tmpRtf.SelectionColor = Color.Lime
    Next

    For Each txtMatch2 In keyWordsBlue.Matches(tmpRtf.Text)
      tmpRtf.Select(txtMatch2.Index, txtMatch2.Length)     'Select the text found.
      tmpRtf.SelectionColor = Color.Blue
    Next

    For Each txtMatch3 In keyWordsRed.Matches(tmpRtf.Text)
      tmpRtf.Select(txtMatch3.Index, txtMatch3.Length)     'Select the text found.
      tmpRtf.SelectionColor = Color.Red
    Next

    For Each txtMatch4 In keyWordsOrange.Matches(tmpRtf.Text)
      tmpRtf.Select(txtMatch4.Index, txtMatch4.Length)     'Select the text found.
      tmpRtf.SelectionColor = Color.Orange
    Next

    MarkText = tmpRtf.Rtf
    tmpRtf.Dispose()
  End Function

  Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
    RichTextBox1.SelectAll()
    ' Clipboard.SetText throws on an empty string, so copying is skipped when the log is empty,
    ' although the status still reports "Log copied".
    If RichTextBox1.Text <> "" Then Clipboard.SetText(RichTextBox1.Text)
    Form1.lblStatus.Text = "Log copied"
  End Sub

  Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
    ' Yes updates this form's label and writes a "~Log cleared" entry through the main form's log
    ' routine; No does nothing.
    Select Case MsgBox("Are you sure?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Clear log")
      Case MsgBoxResult.Yes
        Label1.Text = "Log cleared"
        Form1.log("~Log cleared")
      Case MsgBoxResult.No
    End Select
  End Sub

  Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
    ' Owner must be a Form1, otherwise DirectCast throws.
    RichTextBox1.Text = DirectCast(Me.Owner, Form1).logoutput
  End Sub

  Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
    Try
      ' Replaces the whole content, so every colour is recomputed from the owner's current log.
      ' Any failure, such as Owner being Nothing or not a Form1, is ignored so the timer keeps
      ' ticking.
      RichTextBox1.Rtf = MarkText(DirectCast(Me.Owner, Form1).logoutput)
    Catch ex As Exception
    End Try
  End Sub
End Class
