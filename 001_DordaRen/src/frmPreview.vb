' Builds a preview of a customization XML document from the fields on Form1, colors its markup,
' and lets the user copy it. The load handler and the TextChanged handler build the same text: the
' model chosen in Form1.ComboBox1 picks between a two-part CDA number and the single CDAOther
' field, and a cda-revision element is added only when RevisionN is filled in. Highlight runs
' after each rebuild. Button3, the copy button, is disabled whenever the placeholder message is
' shown instead of XML.
Imports System.Text.RegularExpressions
Public Class frmPreview
    Public keyWordsBlue As New Regex("<|>|/|\?xml version=""1.0"" encoding=""utf-8"" \?")
    Public keyWordsMaroon As New Regex("customization|info|cda-number|cda-revision|created-by")
    Dim Othermodels As String = "Other"
    Dim DB2010models As String = "D750, J300, K300, K310, K320, K500, K510, K700, K750, S700, W300, W550, W600, W700, W800, W810, Z520, Z525, Z530, Z550"
    Dim DB2012models As String = "K320, W200"
    Dim PNX5230models As String = "W350, W380, Z310, Z555"
    Dim DB2020models As String = "K530, K550, K610, K618, K770, K790, K800, K810, S500, T650, V630, W580, W610, W660, W710, W830, W850, W880, W888, Z610, Z710"
    Dim DB3150models As String = "C702, C902, G502, K630, K660, K850, T700, TM506, V640, W595, W760, W890, W902, W910, W980, Z750, Z770, Z780"
    Dim DB3210models As String = "C510 ,C901, C903, C905, G705, T707, W508, W518, W705, W715, W995"
    Private Declare Function LockWindowUpdate Lib "user32" (ByVal hWnd As Integer) As Integer
    ''' <summary>
    ''' Colors the blue matches (angle brackets, slashes and the XML declaration text) and then the
    ''' maroon element names by selecting each match in turn, then puts the caret back with an empty
    ''' selection. The callers here ignore the return value.
    ''' </summary>
    Public Function Highlight() As String
        Dim cursorPos = RichTextBox1.SelectionStart
        For Each txtMatch As Match In keyWordsBlue.Matches(RichTextBox1.Text)
            RichTextBox1.Select(txtMatch.Index, txtMatch.Length)
            RichTextBox1.SelectionColor = Color.Blue
        Next
        For Each txtMatch As Match In keyWordsMaroon.Matches(RichTextBox1.Text)
            RichTextBox1.Select(txtMatch.Index, txtMatch.Length)
            RichTextBox1.SelectionColor = Color.Maroon
        Next
        ' The selection is restored because each Select call above moved the caret to the last
        ' match.
        RichTextBox1.Select(cursorPos, 0)
        Return 1
    End Function

    ''' <summary>
    ''' Runs the window animation, closes this form and then gives focus back to Form1.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        animateWin(Me, True)
        Me.Close()
        Form1.Focus()
    End Sub

    ''' <summary>
    ''' Re-enables Form1.Button16 on every close, whether through Button2 or any other route.
    ''' </summary>
    Private Sub frmPreview_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Form1.Button16.Enabled = True
    End Sub

    Private Sub frmPreview_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        animateWin(Me, True)
        ' Assigning a new Text raises TextChanged, and that handler rebuilds the XML and sets
        ' Button3 on its own, so the assignments in this method also pass through it.
        RichTextBox1.Text = ""
        ' Matching is by substring on a comma-separated list, so "K850" selects the two-part CDA
        ' branch and "K800" falls through to CDAOther.
        If DB3150models.Contains(Form1.ComboBox1.Text) Or DB3210models.Contains(Form1.ComboBox1.Text) Then
            If Form1.CDA1.Text <> "" And Form1.CDA2.Text <> "" Then
                RichTextBox1.Text = "<?xml version=""1.0"" encoding=""utf-8"" ?>" & vbNewLine & "<customization>" & vbNewLine & "  <info>" & vbNewLine & "    <cda-number>" & Form1.CDA1.Text & "-" & Form1.CDA2.Text & "</cda-number>" & vbNewLine & "    <created-by>dortanex</created-by>" & vbNewLine & "  </info>" & vbNewLine & "</customization>"
            End If
            If Form1.CDA1.Text <> "" And Form1.CDA2.Text <> "" And Form1.RevisionN.Text <> "" Then
                RichTextBox1.Text = "<?xml version=""1.0"" encoding=""utf-8"" ?>" & vbNewLine & "<customization>" & vbNewLine & "  <info>" & vbNewLine & "    <cda-number>" & Form1.CDA1.Text & "-" & Form1.CDA2.Text & "</cda-number>" & vbNewLine & "    <cda-revision>" & Form1.Label3.Text & Form1.RevisionN.Text & Form1.Label9.Text & "</cda-revision>" & vbNewLine & "    <created-by>dortanex</created-by>" & vbNewLine & "  </info>" & vbNewLine & "</customization>"
            End If
        Else
            If Form1.CDAOther.Text <> "" Then
                RichTextBox1.Text = "<?xml version=""1.0"" encoding=""utf-8"" ?>" & vbNewLine & "<customization>" & vbNewLine & "  <info>" & vbNewLine & "    <cda-number>" & Form1.CDAOther.Text & "</cda-number>" & vbNewLine & "    <created-by>dortanex</created-by>" & vbNewLine & "  </info>" & vbNewLine & "</customization>"
            End If
            If Form1.CDAOther.Text <> "" And Form1.RevisionN.Text <> "" Then
                RichTextBox1.Text = "<?xml version=""1.0"" encoding=""utf-8"" ?>" & vbNewLine & "<customization>" & vbNewLine & "  <info>" & vbNewLine & "    <cda-number>" & Form1.CDAOther.Text & "</cda-number>" & vbNewLine & "    <cda-revision>" & Form1.Label3.Text & Form1.RevisionN.Text & Form1.Label9.Text & "</cda-revision>" & vbNewLine & "    <created-by>dortanex</created-by>" & vbNewLine & "  </info>" & vbNewLine & "</customization>"
            End If
        End If
        ' Highlight runs before the placeholder is set, so the placeholder message is never
        ' colored.
        Highlight()
        If RichTextBox1.Text = "" Then
            RichTextBox1.Text = "Please enter a valid CDA Article"
        End If
    End Sub

    ''' <summary>
    ''' Is True while the TextChanged handler is rewriting the box, so the events that its own
    ''' assignments raise are ignored.
    ''' </summary>
    Dim rebuilding As Boolean
    Private Sub RichTextBox1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RichTextBox1.TextChanged
        ' Setting the text below raises this event again; that inner call does nothing.
        If rebuilding Then Return
        rebuilding = True
        ' Any change to the box, including typing by the user, discards the edit and regenerates
        ' the XML from Form1's fields. The box therefore always mirrors those fields.
        If Form1.RevisionN.Text <> "" Then
            RichTextBox1.Text = ""
            ' When the model is in one of these lists but CDA1 or CDA2 is empty, the text stays
            ' empty. It does not fall back to CDAOther here, because the ElseIf is only reached
            ' for models outside the lists.
            If DB3150models.Contains(Form1.ComboBox1.Text) Or DB3210models.Contains(Form1.ComboBox1.Text) Then
                If Form1.CDA1.Text <> "" And Form1.CDA2.Text <> "" And Form1.RevisionN.Text <> "" Then
                    ' The revision value is RevisionN wrapped between the texts of Label3 and
                    ' Label9. For example, with those labels holding "R" and "A" and RevisionN
                    ' holding "1", the result is "R1A".
                    RichTextBox1.Text = "<?xml version=""1.0"" encoding=""utf-8"" ?>" & vbNewLine & "<customization>" & vbNewLine & "  <info>" & vbNewLine & "    <cda-number>" & Form1.CDA1.Text & "-" & Form1.CDA2.Text & "</cda-number>" & vbNewLine & "    <cda-revision>" & Form1.Label3.Text & Form1.RevisionN.Text & Form1.Label9.Text & "</cda-revision>" & vbNewLine & "    <created-by>dortanex</created-by>" & vbNewLine & "  </info>" & vbNewLine & "</customization>"
                End If
            ElseIf Form1.CDAOther.Text <> "" And Form1.RevisionN.Text <> "" Then
                RichTextBox1.Text = "<?xml version=""1.0"" encoding=""utf-8"" ?>" & vbNewLine & "<customization>" & vbNewLine & "  <info>" & vbNewLine & "    <cda-number>" & Form1.CDAOther.Text & "</cda-number>" & vbNewLine & "    <cda-revision>" & Form1.Label3.Text & Form1.RevisionN.Text & Form1.Label9.Text & "</cda-revision>" & vbNewLine & "    <created-by>dortanex</created-by>" & vbNewLine & "  </info>" & vbNewLine & "</customization>"
            End If
            Highlight()
        Else
            RichTextBox1.Text = ""
            If DB3150models.Contains(Form1.ComboBox1.Text) Or DB3210models.Contains(Form1.ComboBox1.Text) Then
                If Form1.CDA1.Text <> "" And Form1.CDA2.Text <> "" Then
                    RichTextBox1.Text = "<?xml version=""1.0"" encoding=""utf-8"" ?>" & vbNewLine & "<customization>" & vbNewLine & "  <info>" & vbNewLine & "    <cda-number>" & Form1.CDA1.Text & "-" & Form1.CDA2.Text & "</cda-number>" & vbNewLine & "    <created-by>dortanex</created-by>" & vbNewLine & "  </info>" & vbNewLine & "</customization>"
                End If
            ElseIf Form1.CDAOther.Text <> "" Then
                RichTextBox1.Text = "<?xml version=""1.0"" encoding=""utf-8"" ?>" & vbNewLine & "<customization>" & vbNewLine & "  <info>" & vbNewLine & "    <cda-number>" & Form1.CDAOther.Text & "</cda-number>" & vbNewLine & "    <created-by>dortanex</created-by>" & vbNewLine & "  </info>" & vbNewLine & "</customization>"
            End If
            Highlight()
        End If

        ' An empty result means the required CDA fields were missing, so the message takes the
        ' place of the XML.
        If RichTextBox1.Text = "" Then
            RichTextBox1.Text = "Please enter a valid CDA Article"
        End If

        ' Compares against the exact placeholder string, so this text must stay identical to the
        ' one set just above.
        If RichTextBox1.Text = "Please enter a valid CDA Article" Then
            Button3.Enabled = False
        Else
            Button3.Enabled = True
        End If
        rebuilding = False
    End Sub

    ''' <summary>
    ''' Focuses the box and selects all of its text so the user can see what is being copied, then
    ''' puts the whole text on the clipboard and reports the copy in Form1's status label.
    ''' </summary>
    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        RichTextBox1.Focus()
        RichTextBox1.SelectAll()
        Clipboard.SetText(RichTextBox1.Text)
        Form1.lblStatus.Text = "Preview copied"
    End Sub
End Class
