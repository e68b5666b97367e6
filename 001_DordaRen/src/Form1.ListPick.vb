' Fills the form's entry fields from whichever ListBox1 line the user picks. Each selected line is
' read as space-separated tokens: token 0 is an identifier, token 1 is an R-prefixed revision tag,
' and the remaining tokens form a name. ComboBox1's text decides the layout: token 0 goes whole
' into CDAOther, or it is split at a hyphen into CDA1 and CDA2. The tag is split into a revision
' number for RevisionN and a trailing letter for Label9, and the name tokens are rejoined into
' ComboBox2. The shared picking flag stays True while these controls are written, and a line that
' cannot be parsed blanks the text fields.
Imports Microsoft.Win32
Imports System.ComponentModel.Design
Imports System.ComponentModel.Design.Serialization
Imports System.Diagnostics.Process
Imports System.windows.Forms.Control

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs on every selection change. With several items selected, the loop writes each item in
    ''' turn to the same controls, so the last selected item is what stays shown. With no selection
    ''' the loop body never runs and the fields keep their previous values.
    ''' </summary>
    Private Sub ListBox1_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles ListBox1.SelectedIndexChanged
        ' picking is True only while this handler writes to the controls, so any code that reads
        ' it during those writes sees the flag set.
        picking = True

        ' An exact match on "Other" or one of the listed codes selects the single-identifier
        ' layout. Any other ComboBox1 text, including an empty one, takes the hyphenated layout in
        ' the Else branch. Or evaluates every comparison, which does no harm because they have no
        ' side effects.
        If ComboBox1.Text = "Other" Or ComboBox1.Text = "D750" Or ComboBox1.Text = "J300" Or ComboBox1.Text = "K300" Or ComboBox1.Text = "K310" Or ComboBox1.Text = "K320" Or ComboBox1.Text = "K500" Or ComboBox1.Text = "K510" Or ComboBox1.Text = "K530" Or ComboBox1.Text = "K550" Or ComboBox1.Text = "K610" Or ComboBox1.Text = "K618" Or ComboBox1.Text = "K700" Or ComboBox1.Text = "K750" Or ComboBox1.Text = "K770" Or ComboBox1.Text = "K790" Or ComboBox1.Text = "K800" Or ComboBox1.Text = "K810" Or ComboBox1.Text = "S500" Or ComboBox1.Text = "S700" Or ComboBox1.Text = "T650" Or ComboBox1.Text = "V630" Or ComboBox1.Text = "W200" Or ComboBox1.Text = "W300" Or ComboBox1.Text = "W350" Or ComboBox1.Text = "W380" Or ComboBox1.Text = "W550" Or ComboBox1.Text = "W580" Or ComboBox1.Text = "W600" Or ComboBox1.Text = "W610" Or ComboBox1.Text = "W660" Or ComboBox1.Text = "W700" Or ComboBox1.Text = "W710" Or ComboBox1.Text = "W800" Or ComboBox1.Text = "W810" Or ComboBox1.Text = "W830" Or ComboBox1.Text = "W850" Or ComboBox1.Text = "W880" Or ComboBox1.Text = "Z310" Or ComboBox1.Text = "Z520" Or ComboBox1.Text = "Z525" Or ComboBox1.Text = "Z530" Or ComboBox1.Text = "Z550" Or ComboBox1.Text = "Z555" Or ComboBox1.Text = "Z610" Or ComboBox1.Text = "Z710" Or ComboBox1.Text = "F305" Or ComboBox1.Text = "S302" Or ComboBox1.Text = "S312" Or ComboBox1.Text = "W205" Or ComboBox1.Text = "W302" Or ComboBox1.Text = "W395" Then

            Try
                Dim i As Integer = 0
                For i = 0 To ListBox1.SelectedItems.Count - 1

                    ' RevisionB starts empty for each item, and the letter checks below assign it
                    ' on every path.
                    Dim RevisionB As String
                    RevisionB = ""

                    Dim LB1String As String
                    ' The appended space guarantees an empty last token after the split. "X1 R2A
                    ' Foo" becomes "X1", "R2A", "Foo", "", and the length checks below count that
                    ' empty token.
                    LB1String = ListBox1.SelectedItems.Item(i).ToString + " "

                    Dim LBstringArray1() As String
                    LBstringArray1 = LB1String.Split(" ")

                    Dim LBstringArray1item0 As String
                    ' Token 1 is taken as the revision tag. A one-word line leaves token 1 empty,
                    ' and the R split below then throws, sending control to the Catch.
                    LBstringArray1item0 = LBstringArray1.GetValue(1)

                    Dim LBstringArray2() As String
                    ' Token 1 contains no spaces after the split above, so this second split
                    ' returns it as the only element.
                    LBstringArray2 = LBstringArray1item0.Split(" ")

                    Dim LBstringArray2item0 As String
                    LBstringArray2item0 = LBstringArray2.GetValue(0)

                    Dim LBstringArray3() As String
                    ' Splitting on R keeps the text after the first R, so "R2A" gives "" and "2A".
                    ' A tag without an R yields a one-element array, GetValue(1) throws
                    ' IndexOutOfRangeException, and the Catch clears the fields.
                    LBstringArray3 = LBstringArray2item0.Split("R")

                    Dim LBstringArray3item1 As String
                    LBstringArray3item1 = LBstringArray3.GetValue(1)

                    'Fix for revisions of A that get chopped off due to tag length and parsing
                    If LBstringArray3item1.EndsWith("A") Then
                        ' A trailing letter from A to E is moved into Label9, and the text before
                        ' its first occurrence becomes the revision. "2A" splits into "2" and "",
                        ' giving RevisionB "2" and Label9 "A".
                        Dim LBnotfixed() As String
                        LBnotfixed = LBstringArray3item1.Split("A")
                        RevisionB = LBnotfixed.GetValue(0)
                        Label9.Text = "A"
                    ElseIf LBstringArray3item1.EndsWith("B") Then
                        Dim LBnotfixed() As String
                        LBnotfixed = LBstringArray3item1.Split("B")
                        RevisionB = LBnotfixed.GetValue(0)
                        Label9.Text = "B"
                    ElseIf LBstringArray3item1.EndsWith("C") Then
                        Dim LBnotfixed() As String
                        LBnotfixed = LBstringArray3item1.Split("C")
                        RevisionB = LBnotfixed.GetValue(0)
                        Label9.Text = "C"
                    ElseIf LBstringArray3item1.EndsWith("D") Then
                        Dim LBnotfixed() As String
                        LBnotfixed = LBstringArray3item1.Split("D")
                        RevisionB = LBnotfixed.GetValue(0)
                        Label9.Text = "D"
                    ElseIf LBstringArray3item1.EndsWith("E") Then
                        Dim LBnotfixed() As String
                        LBnotfixed = LBstringArray3item1.Split("E")
                        RevisionB = LBnotfixed.GetValue(0)
                        Label9.Text = "E"
                    ElseIf LBstringArray3item1.EndsWith("") Then
                        Dim LBnotfixed() As String
                        LBnotfixed = LBstringArray3item1.Split("")
                        RevisionB = LBnotfixed.GetValue(0)
                        Label9.Text = "A"
                    End If

                    ' In this layout token 0 goes whole into CDAOther without being checked or
                    ' split.
                    CDAOther.Text = LBstringArray1.GetValue(0)
                    RevisionN.Text = RevisionB
                    ' Tokens from index 2 up to, but not including, the empty last one are
                    ' rejoined with single spaces. Four tokens "X1","R2A","Foo","" give "Foo", and
                    ' five tokens give "Foo Bar". With exactly three tokens, index 2 is the empty
                    ' last token, so ComboBox2 is blanked. Lines with more than twelve tokens
                    ' match no case and leave ComboBox2 unchanged.
                    If LBstringArray1.Length = 3 Or LBstringArray1.Length = 4 Then
                        ComboBox2.Text = LBstringArray1.GetValue(2)
                    End If
                    If LBstringArray1.Length = 5 Then
                        ComboBox2.Text = LBstringArray1.GetValue(2) + " " + LBstringArray1.GetValue(3)
                    End If
                    If LBstringArray1.Length = 6 Then
                        ComboBox2.Text = LBstringArray1.GetValue(2) + " " + LBstringArray1.GetValue(3) + " " + LBstringArray1.GetValue(4)
                    End If
                    If LBstringArray1.Length = 7 Then
                        ComboBox2.Text = LBstringArray1.GetValue(2) + " " + LBstringArray1.GetValue(3) + " " + LBstringArray1.GetValue(4) + " " + LBstringArray1.GetValue(5)
                    End If
                    If LBstringArray1.Length = 8 Then
                        ComboBox2.Text = LBstringArray1.GetValue(2) + " " + LBstringArray1.GetValue(3) + " " + LBstringArray1.GetValue(4) + " " + LBstringArray1.GetValue(5) + " " + LBstringArray1.GetValue(6)
                    End If
                    If LBstringArray1.Length = 9 Then
                        ComboBox2.Text = LBstringArray1.GetValue(2) + " " + LBstringArray1.GetValue(3) + " " + LBstringArray1.GetValue(4) + " " + LBstringArray1.GetValue(5) + " " + LBstringArray1.GetValue(6) + " " + LBstringArray1.GetValue(7)
                    End If
                    If LBstringArray1.Length = 10 Then
                        ComboBox2.Text = LBstringArray1.GetValue(2) + " " + LBstringArray1.GetValue(3) + " " + LBstringArray1.GetValue(4) + " " + LBstringArray1.GetValue(5) + " " + LBstringArray1.GetValue(6) + " " + LBstringArray1.GetValue(7) + " " + LBstringArray1.GetValue(8)
                    End If
                    If LBstringArray1.Length = 11 Then
                        ComboBox2.Text = LBstringArray1.GetValue(2) + " " + LBstringArray1.GetValue(3) + " " + LBstringArray1.GetValue(4) + " " + LBstringArray1.GetValue(5) + " " + LBstringArray1.GetValue(6) + " " + LBstringArray1.GetValue(7) + " " + LBstringArray1.GetValue(8) + " " + LBstringArray1.GetValue(9)
                    End If
                    If LBstringArray1.Length = 12 Then
                        ComboBox2.Text = LBstringArray1.GetValue(2) + " " + LBstringArray1.GetValue(3) + " " + LBstringArray1.GetValue(4) + " " + LBstringArray1.GetValue(5) + " " + LBstringArray1.GetValue(6) + " " + LBstringArray1.GetValue(7) + " " + LBstringArray1.GetValue(8) + " " + LBstringArray1.GetValue(9) + " " + LBstringArray1.GetValue(10)
                    End If
                Next

            Catch ex As Exception
                ' Reached when a selected line lacks a second token or an R in it. Only the text
                ' fields are cleared, so Label9 keeps what it last showed. Selected items after
                ' the failing one are not processed.
                CDAOther.Text = ""
                RevisionN.Text = ""
                ComboBox2.Text = ""
            End Try

        Else
            ' Hyphenated layout. Token 0 is split into two parts; the revision and name parsing
            ' repeat the steps of the branch above.
            Try
                Dim i As Integer = 0
                For i = 0 To ListBox1.SelectedItems.Count - 1

                    Dim RevisionB As String
                    RevisionB = ""

                    Dim LB1String As String
                    LB1String = ListBox1.SelectedItems.Item(i).ToString + " "

                    Dim LBstringArray1() As String
                    LBstringArray1 = LB1String.Split(" ")

                    Dim LBstringArray1item0 As String
                    LBstringArray1item0 = LBstringArray1.GetValue(0)

                    Dim LBstringArray2() As String
                    ' Splitting at the hyphen turns "ab-cd" into "ab" and "cd". Any text after a
                    ' second hyphen is ignored.
                    LBstringArray2 = LBstringArray1item0.Split("-")

                    Dim LBstringArray1item1 As String
                    LBstringArray1item1 = LBstringArray1.GetValue(1)

                    Dim LBstringArray3() As String
                    LBstringArray3 = LBstringArray1item1.Split(" ")

                    Dim LBstringArray3item0 As String
                    LBstringArray3item0 = LBstringArray3.GetValue(0)

                    Dim LBstringArray4() As String
                    ' Same R split as in the other branch. A tag without an R throws here, before
                    ' any field is written for this item.
                    LBstringArray4 = LBstringArray3item0.Split("R")

                    Dim LBstringArray4item1 As String
                    LBstringArray4item1 = LBstringArray4.GetValue(1)

                    'Fix for revisions of A that get chopped off due to tag length and parsing
                    If LBstringArray4item1.EndsWith("A") Then
                        ' A tag "3B" yields RevisionB "3" and Label9 "B".
                        Dim LBnotfixed() As String
                        LBnotfixed = LBstringArray4item1.Split("A")
                        RevisionB = LBnotfixed.GetValue(0)
                        Label9.Text = "A"
                    ElseIf LBstringArray4item1.EndsWith("B") Then
                        Dim LBnotfixed() As String
                        LBnotfixed = LBstringArray4item1.Split("B")
                        RevisionB = LBnotfixed.GetValue(0)
                        Label9.Text = "B"
                    ElseIf LBstringArray4item1.EndsWith("C") Then
                        Dim LBnotfixed() As String
                        LBnotfixed = LBstringArray4item1.Split("C")
                        RevisionB = LBnotfixed.GetValue(0)
                        Label9.Text = "C"
                    ElseIf LBstringArray4item1.EndsWith("D") Then
                        Dim LBnotfixed() As String
                        LBnotfixed = LBstringArray4item1.Split("D")
                        RevisionB = LBnotfixed.GetValue(0)
                        Label9.Text = "D"
                    ElseIf LBstringArray4item1.EndsWith("E") Then
                        Dim LBnotfixed() As String
                        LBnotfixed = LBstringArray4item1.Split("E")
                        RevisionB = LBnotfixed.GetValue(0)
                        Label9.Text = "E"
                    ElseIf LBstringArray4item1.EndsWith("") Then
                        Dim LBnotfixed() As String
                        LBnotfixed = LBstringArray4item1.Split("")
                        RevisionB = LBnotfixed.GetValue(0)
                        Label9.Text = "A"
                    End If

                    ' CDA1 is written before CDA2. If token 0 has no hyphen, CDA1 is set, then
                    ' GetValue(1) throws and the Catch blanks CDA1 again along with RevisionN and
                    ' ComboBox2. Label9 has already been updated for this item by then.
                    CDA1.Text = LBstringArray2.GetValue(0)
                    CDA2.Text = LBstringArray2.GetValue(1)
                    RevisionN.Text = RevisionB
                    ' Same rejoin as above: tokens 2 through Length-2 become ComboBox2's text.
                    ' "ab-cd R3B Some Name" gives "Some Name", with CDA1 "ab", CDA2 "cd" and
                    ' RevisionN "3".
                    If LBstringArray1.Length = 3 Or LBstringArray1.Length = 4 Then
                        ComboBox2.Text = LBstringArray1.GetValue(2)
                    End If
                    If LBstringArray1.Length = 5 Then
                        ComboBox2.Text = LBstringArray1.GetValue(2) + " " + LBstringArray1.GetValue(3)
                    End If
                    If LBstringArray1.Length = 6 Then
                        ComboBox2.Text = LBstringArray1.GetValue(2) + " " + LBstringArray1.GetValue(3) + " " + LBstringArray1.GetValue(4)
                    End If
                    If LBstringArray1.Length = 7 Then
                        ComboBox2.Text = LBstringArray1.GetValue(2) + " " + LBstringArray1.GetValue(3) + " " + LBstringArray1.GetValue(4) + " " + LBstringArray1.GetValue(5)
                    End If
                    If LBstringArray1.Length = 8 Then
                        ComboBox2.Text = LBstringArray1.GetValue(2) + " " + LBstringArray1.GetValue(3) + " " + LBstringArray1.GetValue(4) + " " + LBstringArray1.GetValue(5) + " " + LBstringArray1.GetValue(6)
                    End If
                    If LBstringArray1.Length = 9 Then
                        ComboBox2.Text = LBstringArray1.GetValue(2) + " " + LBstringArray1.GetValue(3) + " " + LBstringArray1.GetValue(4) + " " + LBstringArray1.GetValue(5) + " " + LBstringArray1.GetValue(6) + " " + LBstringArray1.GetValue(7)
                    End If
                    If LBstringArray1.Length = 10 Then
                        ComboBox2.Text = LBstringArray1.GetValue(2) + " " + LBstringArray1.GetValue(3) + " " + LBstringArray1.GetValue(4) + " " + LBstringArray1.GetValue(5) + " " + LBstringArray1.GetValue(6) + " " + LBstringArray1.GetValue(7) + " " + LBstringArray1.GetValue(8)
                    End If
                    If LBstringArray1.Length = 11 Then
                        ComboBox2.Text = LBstringArray1.GetValue(2) + " " + LBstringArray1.GetValue(3) + " " + LBstringArray1.GetValue(4) + " " + LBstringArray1.GetValue(5) + " " + LBstringArray1.GetValue(6) + " " + LBstringArray1.GetValue(7) + " " + LBstringArray1.GetValue(8) + " " + LBstringArray1.GetValue(9)
                    End If
                    If LBstringArray1.Length = 12 Then
                        ComboBox2.Text = LBstringArray1.GetValue(2) + " " + LBstringArray1.GetValue(3) + " " + LBstringArray1.GetValue(4) + " " + LBstringArray1.GetValue(5) + " " + LBstringArray1.GetValue(6) + " " + LBstringArray1.GetValue(7) + " " + LBstringArray1.GetValue(8) + " " + LBstringArray1.GetValue(9) + " " + LBstringArray1.GetValue(10)
                    End If
                Next

            Catch ex As Exception
                ' Both identifier parts are cleared together, so a failed parse never leaves half
                ' of a hyphenated identifier on screen.
                CDA1.Text = ""
                CDA2.Text = ""
                RevisionN.Text = ""
                ComboBox2.Text = ""
            End Try

        End If
        ' Runs after either branch. Parse failures are caught inside the branches, so the flag is
        ' lowered even when a line cannot be parsed.
        picking = False
    End Sub

End Class
