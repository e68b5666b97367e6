' Builds a live XML preview of the customization info from the CDA fields and the revision, and
' chooses writers and region fillers by which model list holds ComboBox1's text. It also opens the
' language and chat side windows. Each preview handler clears frmPreview.RichTextBox1 and then
' rebuilds it from the current field values, so the preview follows the latest edit. The DB3150
' and DB3210 families take a two-part number joined by a hyphen, and every other model takes the
' single CDAOther field. The same split chooses WriteCode or WriteCodeOther and their Save As
' variants, while the shared picking flag keeps ComboBox2's handler from overwriting fields during
' a list pick.
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

#Region "CDA TEXT COMBO ITEMS"
#End Region
    ''' <summary>
    ''' Runs for edits to both CDAOther and RevisionN. Its body is the same as the CDA1 and CDA2
    ''' handlers, so an edit to any of the four fields rebuilds the preview the same way, and a
    ''' change to one body must be copied to the other two.
    ''' </summary>
    Private Sub CDAOther_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CDAOther.TextChanged, RevisionN.TextChanged
        ' Clearing first means the preview goes blank, rather than keeping stale XML, whenever the
        ' fields needed for the current model family are empty.
        frmPreview.RichTextBox1.Text = ""
        ' VB's Or evaluates both Contains calls. Any model text found in neither list, including
        ' an empty ComboBox1, falls to the Else branch.
        If DB3150models.Contains(ComboBox1.Text) Or DB3210models.Contains(ComboBox1.Text) Then
            If CDA1.Text <> "" And CDA2.Text <> "" Then
                ' Joins the two parts with a hyphen, so CDA1 "123" and CDA2 "45" give
                ' <cda-number>123-45</cda-number>. With only one part filled, nothing is written
                ' and the preview stays blank.
                frmPreview.RichTextBox1.Text = "<?xml version=" & Chr(34) & "1.0" & Chr(34) & " encoding=" & Chr(34) & "utf-8" & Chr(34) & " ?>" & ControlChars.NewLine & "<customization>" & ControlChars.NewLine & "  <info>" & ControlChars.NewLine & "    <cda-number>" & CDA1.Text & "-" & CDA2.Text & "</cda-number>" & ControlChars.NewLine & "    <created-by>dortanex</created-by>" & ControlChars.NewLine & "  </info>" & ControlChars.NewLine & "</customization>"
            End If
            ' Runs after the plain block and overwrites its result when a revision is present, so
            ' the version with the revision wins. RevisionN "7" yields <cda-revision> holding
            ' Label3.Text, then "7", then Label9.Text.
            If CDA1.Text <> "" And CDA2.Text <> "" And RevisionN.Text <> "" Then
                frmPreview.RichTextBox1.Text = "<?xml version=" & Chr(34) & "1.0" & Chr(34) & " encoding=" & Chr(34) & "utf-8" & Chr(34) & " ?>" & ControlChars.NewLine & "<customization>" & ControlChars.NewLine & "  <info>" & ControlChars.NewLine & "    <cda-number>" & CDA1.Text & "-" & CDA2.Text & "</cda-number>" & ControlChars.NewLine & "    <cda-revision>" & Label3.Text & RevisionN.Text & Label9.Text & "</cda-revision>" & ControlChars.NewLine & "    <created-by>dortanex</created-by>" & ControlChars.NewLine & "  </info>" & ControlChars.NewLine & "</customization>"
            End If
        Else
            ' In this branch CDA1 and CDA2 are ignored, and only the single CDAOther value goes
            ' into cda-number.
            If CDAOther.Text <> "" Then
                frmPreview.RichTextBox1.Text = "<?xml version=" & Chr(34) & "1.0" & Chr(34) & " encoding=" & Chr(34) & "utf-8" & Chr(34) & " ?>" & ControlChars.NewLine & "<customization>" & ControlChars.NewLine & "  <info>" & ControlChars.NewLine & "    <cda-number>" & CDAOther.Text & "</cda-number>" & ControlChars.NewLine & "    <created-by>dortanex</created-by>" & ControlChars.NewLine & "  </info>" & ControlChars.NewLine & "</customization>"
            End If
            ' Same overwrite order as the two-part branch: the revision form replaces the plain
            ' one only when both fields are non-empty.
            If CDAOther.Text <> "" And RevisionN.Text <> "" Then
                frmPreview.RichTextBox1.Text = "<?xml version=" & Chr(34) & "1.0" & Chr(34) & " encoding=" & Chr(34) & "utf-8" & Chr(34) & " ?>" & ControlChars.NewLine & "<customization>" & ControlChars.NewLine & "  <info>" & ControlChars.NewLine & "    <cda-number>" & CDAOther.Text & "</cda-number>" & ControlChars.NewLine & "    <cda-revision>" & Label3.Text & RevisionN.Text & Label9.Text & "</cda-revision>" & ControlChars.NewLine & "    <created-by>dortanex</created-by>" & ControlChars.NewLine & "  </info>" & ControlChars.NewLine & "</customization>"
            End If
        End If
    End Sub
    ''' <summary>
    ''' Edits to the first number part rebuild the preview with the same rules as the CDAOther and
    ''' RevisionN handler.
    ''' </summary>
    Private Sub CDA1_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CDA1.TextChanged
        frmPreview.RichTextBox1.Text = ""
        If DB3150models.Contains(ComboBox1.Text) Or DB3210models.Contains(ComboBox1.Text) Then
            ' Both parts must be non-empty. A half-typed number leaves the preview cleared.
            If CDA1.Text <> "" And CDA2.Text <> "" Then
                frmPreview.RichTextBox1.Text = "<?xml version=" & Chr(34) & "1.0" & Chr(34) & " encoding=" & Chr(34) & "utf-8" & Chr(34) & " ?>" & ControlChars.NewLine & "<customization>" & ControlChars.NewLine & "  <info>" & ControlChars.NewLine & "    <cda-number>" & CDA1.Text & "-" & CDA2.Text & "</cda-number>" & ControlChars.NewLine & "    <created-by>dortanex</created-by>" & ControlChars.NewLine & "  </info>" & ControlChars.NewLine & "</customization>"
            End If
            If CDA1.Text <> "" And CDA2.Text <> "" And RevisionN.Text <> "" Then
                frmPreview.RichTextBox1.Text = "<?xml version=" & Chr(34) & "1.0" & Chr(34) & " encoding=" & Chr(34) & "utf-8" & Chr(34) & " ?>" & ControlChars.NewLine & "<customization>" & ControlChars.NewLine & "  <info>" & ControlChars.NewLine & "    <cda-number>" & CDA1.Text & "-" & CDA2.Text & "</cda-number>" & ControlChars.NewLine & "    <cda-revision>" & Label3.Text & RevisionN.Text & Label9.Text & "</cda-revision>" & ControlChars.NewLine & "    <created-by>dortanex</created-by>" & ControlChars.NewLine & "  </info>" & ControlChars.NewLine & "</customization>"
            End If
        Else
            If CDAOther.Text <> "" Then
                frmPreview.RichTextBox1.Text = "<?xml version=" & Chr(34) & "1.0" & Chr(34) & " encoding=" & Chr(34) & "utf-8" & Chr(34) & " ?>" & ControlChars.NewLine & "<customization>" & ControlChars.NewLine & "  <info>" & ControlChars.NewLine & "    <cda-number>" & CDAOther.Text & "</cda-number>" & ControlChars.NewLine & "    <created-by>dortanex</created-by>" & ControlChars.NewLine & "  </info>" & ControlChars.NewLine & "</customization>"
            End If
            If CDAOther.Text <> "" And RevisionN.Text <> "" Then
                frmPreview.RichTextBox1.Text = "<?xml version=" & Chr(34) & "1.0" & Chr(34) & " encoding=" & Chr(34) & "utf-8" & Chr(34) & " ?>" & ControlChars.NewLine & "<customization>" & ControlChars.NewLine & "  <info>" & ControlChars.NewLine & "    <cda-number>" & CDAOther.Text & "</cda-number>" & ControlChars.NewLine & "    <cda-revision>" & Label3.Text & RevisionN.Text & Label9.Text & "</cda-revision>" & ControlChars.NewLine & "    <created-by>dortanex</created-by>" & ControlChars.NewLine & "  </info>" & ControlChars.NewLine & "</customization>"
            End If
        End If
    End Sub

    ''' <summary>
    ''' Edits to the second number part rebuild the preview with the same rules, so typing in either
    ''' part refreshes the whole XML.
    ''' </summary>
    Private Sub CDA2_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CDA2.TextChanged
        frmPreview.RichTextBox1.Text = ""
        If DB3150models.Contains(ComboBox1.Text) Or DB3210models.Contains(ComboBox1.Text) Then
            If CDA1.Text <> "" And CDA2.Text <> "" Then
                frmPreview.RichTextBox1.Text = "<?xml version=" & Chr(34) & "1.0" & Chr(34) & " encoding=" & Chr(34) & "utf-8" & Chr(34) & " ?>" & ControlChars.NewLine & "<customization>" & ControlChars.NewLine & "  <info>" & ControlChars.NewLine & "    <cda-number>" & CDA1.Text & "-" & CDA2.Text & "</cda-number>" & ControlChars.NewLine & "    <created-by>dortanex</created-by>" & ControlChars.NewLine & "  </info>" & ControlChars.NewLine & "</customization>"
            End If
            If CDA1.Text <> "" And CDA2.Text <> "" And RevisionN.Text <> "" Then
                frmPreview.RichTextBox1.Text = "<?xml version=" & Chr(34) & "1.0" & Chr(34) & " encoding=" & Chr(34) & "utf-8" & Chr(34) & " ?>" & ControlChars.NewLine & "<customization>" & ControlChars.NewLine & "  <info>" & ControlChars.NewLine & "    <cda-number>" & CDA1.Text & "-" & CDA2.Text & "</cda-number>" & ControlChars.NewLine & "    <cda-revision>" & Label3.Text & RevisionN.Text & Label9.Text & "</cda-revision>" & ControlChars.NewLine & "    <created-by>dortanex</created-by>" & ControlChars.NewLine & "  </info>" & ControlChars.NewLine & "</customization>"
            End If
        Else
            If CDAOther.Text <> "" Then
                frmPreview.RichTextBox1.Text = "<?xml version=" & Chr(34) & "1.0" & Chr(34) & " encoding=" & Chr(34) & "utf-8" & Chr(34) & " ?>" & ControlChars.NewLine & "<customization>" & ControlChars.NewLine & "  <info>" & ControlChars.NewLine & "    <cda-number>" & CDAOther.Text & "</cda-number>" & ControlChars.NewLine & "    <created-by>dortanex</created-by>" & ControlChars.NewLine & "  </info>" & ControlChars.NewLine & "</customization>"
            End If
            If CDAOther.Text <> "" And RevisionN.Text <> "" Then
                frmPreview.RichTextBox1.Text = "<?xml version=" & Chr(34) & "1.0" & Chr(34) & " encoding=" & Chr(34) & "utf-8" & Chr(34) & " ?>" & ControlChars.NewLine & "<customization>" & ControlChars.NewLine & "  <info>" & ControlChars.NewLine & "    <cda-number>" & CDAOther.Text & "</cda-number>" & ControlChars.NewLine & "    <cda-revision>" & Label3.Text & RevisionN.Text & Label9.Text & "</cda-revision>" & ControlChars.NewLine & "    <created-by>dortanex</created-by>" & ControlChars.NewLine & "  </info>" & ControlChars.NewLine & "</customization>"
            End If
        End If
    End Sub

    ''' <summary>
    ''' Shows the language window beside the main form and fills its list with the region packs that
    ''' match the selected model family.
    ''' </summary>
    Private Sub Button17_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button17.Click
        ' Disabled on click, so the button cannot show the window a second time while it stays
        ' disabled.
        Button17.Enabled = False
        ' The coordinates are held as strings and turned back into numbers by implicit conversion
        ' in the subtraction below. A form at (500, 100) puts frmLang at (132, 100), 368 pixels to
        ' the left.
        Dim X As String = Me.Location.X.ToString
        Dim Y As String = Me.Location.Y.ToString
        frmLang.Location = New System.Drawing.Point(X - 368, Y)
        ' Show with an owner keeps frmLang above the main form and lets it minimize with it.
        frmLang.Show(Me)
        ' Gives focus back to the main form after the side window appears.
        Focus()
        ' Clearing before the fill keeps entries from repeating if the list is filled again.
        frmLang.ListBox1.Items.Clear()
        ' This family's list uses hyphenated region names.
        If DB3150models.Contains(ComboBox1.Text) Or DB3210models.Contains(ComboBox1.Text) Then
            frmLang.ListBox1.Items.Add("ADRIATIC - Albanian, Bulgarian, Croatian, English, French, German, Greek, Italian, Romanian, Russian")
            frmLang.ListBox1.Items.Add("AMERICA - American English, Brazilian Portuguese, Canadian French, Dutch, French, Latin American Spanish, Spanish")
            frmLang.ListBox1.Items.Add("APAC-ANZ - Chinese Simplified, Dutch, English, French, German, Indonesian-Bahasar, Malay, Philippine-Tagalog, Thai, Vietnamese")
            frmLang.ListBox1.Items.Add("BALTIC - English, Estonian, Latvian, Lithuanian, Russian")
            frmLang.ListBox1.Items.Add("C-ASIA - Arabic, English, Persian-Farsi, Russian, Turkish, Ukrainian")
            frmLang.ListBox1.Items.Add("CENTRAL-EUROPE - Croatian, Czech, English, German, Hungarian, Polish, Serbian, Slovak, Slovenian")
            frmLang.ListBox1.Items.Add("FRANCE - English, French")
            frmLang.ListBox1.Items.Add("HONG-KONG - Chinese Traditional Hong Kong, English")
            frmLang.ListBox1.Items.Add("ISRAEL - English, Hebrew, Russian")
            frmLang.ListBox1.Items.Add("NORDIC - Albanian, Arabic, Croatian, Danish, English, Finnish, Icelandic, Norwegian, Swedish, Turkish")
            frmLang.ListBox1.Items.Add("RUSSIA - English, Russian")
            frmLang.ListBox1.Items.Add("S-ASIA-LEVAN - English, Filipino, French, Hebrew, Hindi, Persian-Farsi, Russian")
            frmLang.ListBox1.Items.Add("S-CENTR-AFR - Dutch, English, German, Persian-Farsi, Portuguese, Sesotho, Zulu")
            frmLang.ListBox1.Items.Add("S-E-EUROPE - Albanian, Bulgarian, Croatian, English, Greek, Hungarian, Macedonian, Romanian, Russian, Serbian")
            frmLang.ListBox1.Items.Add("TAIWAN - Chinese Traditional Taiwan, English")
            frmLang.ListBox1.Items.Add("WESTERN-EUROPE - Dutch, English, French, Polish, Portuguese, Spanish, Turkish")
        End If
        ' This is a separate If, not an ElseIf. A model in neither this list nor the one above,
        ' such as one only in Othermodels, leaves the list empty.
        If DB2020models.Contains(ComboBox1.Text) Or PNX5230models.Contains(ComboBox1.Text) Then
            frmLang.ListBox1.Items.Add("AMERICA_1 - American English, Canadian French, Latin American Spanish")
            frmLang.ListBox1.Items.Add("AMERICA_2 - American English, Brazilian Portuguese, Latin American Spanish")
            frmLang.ListBox1.Items.Add("ANZ - Chinese Simplified, Dutch, English, French, German")
            frmLang.ListBox1.Items.Add("APAC - Chinese Simplified, English, Indonesian-Bahasar, Malay, Philippine-Tagalog, Vietnamese")
            frmLang.ListBox1.Items.Add("BALTIC - English, Estonian, Latvian, Lithuanian, Russian")
            frmLang.ListBox1.Items.Add("C_ASIA - Arabic, English, Russian, Turkish, Ukrainian")
            frmLang.ListBox1.Items.Add("CENT_EUROPE - Czech, English, Hungarian, Polish, Slovakian")
            frmLang.ListBox1.Items.Add("CHINA - Chinese Simplified, English")
            frmLang.ListBox1.Items.Add("EUROPE_1 - English, French, Portuguese, Spanish")
            frmLang.ListBox1.Items.Add("EUROPE_2 - English, French, German, Sesotho, Turkish, Zulu")
            frmLang.ListBox1.Items.Add("EUROPE_3 - Danish, Dutch, English, French, German")
            frmLang.ListBox1.Items.Add("EUROPE_4 - Danish, English, Finnish, Icelandic, Norwegian, Swedish")
            frmLang.ListBox1.Items.Add("EUROPE_5 - English, French, German, Italian")
            frmLang.ListBox1.Items.Add("FRANCE - American English, French")
            frmLang.ListBox1.Items.Add("HONG_KONG - Chinese Traditional Hong Kong, English")
            frmLang.ListBox1.Items.Add("INDIA - Arabic, English, French, Hindi, Persian-Farsi, Russian")
            frmLang.ListBox1.Items.Add("M_EAST_N_AFR - Arabic, English, French, Persian-Farsi")
            frmLang.ListBox1.Items.Add("MEDITERR - Albanian, Bulgarian, English, Greek, Macedonian, Romanian")
            frmLang.ListBox1.Items.Add("RUSSIA - English, Russian")
            frmLang.ListBox1.Items.Add("S_ASIA_LEVAN - Arabic, English, French, Hebrew, Persian-Farsi, Russian")
            frmLang.ListBox1.Items.Add("S_E_EUROPE - Albanian, Croatian, English, Hungarian, Serbian, Slovenian")
            frmLang.ListBox1.Items.Add("TAIWAN - Chinese Traditional Taiwan, English")
            frmLang.ListBox1.Items.Add("THAI - English, Thai")
        End If

    End Sub
    Private Sub ToolStripButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton1.Click
        ' Starts the web address through the shell's default handler, normally a browser. A
        ' failure to launch is not caught here and raises from the click.
        Diagnostics.Process.Start("https://www.paypal.com/cgi-bin/webscr?cmd=_s-xclick&hosted_button_id=YOUR_BUTTON_ID")
    End Sub
    ''' <summary>
    ''' Shows the chat window beside the main form and disables the button in the same way as the
    ''' language button.
    ''' </summary>
    Private Sub Button18_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button18.Click
        Button18.Enabled = False
        Dim X As String = Me.Location.X.ToString
        Dim Y As String = Me.Location.Y.ToString
        ' Uses the same 368-pixel left offset as the language window but 217 pixels lower. A form
        ' at (500, 100) puts frmChat at (132, 317).
        frmChat.Location = New System.Drawing.Point(X - 368, Y + 217)
        frmChat.Show(Me)
        Focus()
    End Sub

#Region "Buttons and region"
    ''' <summary>
    ''' True while a pick from the CDA list fills the fields, so that the region it sets last does
    ''' not replace the picked number and revision with the region's own.
    ''' </summary>
    Dim picking As Boolean

    ''' <summary>
    ''' Writes the code by the model family. DB3150 and DB3210 go to WriteCode, and every other
    ''' model text, including empty, goes to WriteCodeOther.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        If DB3150models.Contains(ComboBox1.Text) Or DB3210models.Contains(ComboBox1.Text) Then
            WriteCode()
        Else
            WriteCodeOther()
        End If
    End Sub

    ''' <summary>
    ''' Each assignment fires the TextChanged handlers above. Because the number fields become
    ''' empty, every rebuild leaves the preview blank.
    ''' </summary>
    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        CDA1.Text = ""
        CDA2.Text = ""
        CDAOther.Text = ""
        RevisionN.Text = ""
        ComboBox2.Text = ""
        ' Resets the status line to its idle message after the fields are cleared.
        lblStatus.Text = "Awaiting command..."
    End Sub

    ''' <summary>
    ''' Same family split as the write button, but routed to the Save As writers.
    ''' </summary>
    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        If DB3150models.Contains(ComboBox1.Text) Or DB3210models.Contains(ComboBox1.Text) Then
            WriteCodeSaveAs()
        Else
            WriteCodeOtherSaveAs()
        End If
    End Sub

    ''' <summary>
    ''' The region fills the CDA number and revision, by the model's family as ComboBox1's handler
    ''' branches.
    ''' </summary>
    Private Sub ComboBox2_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox2.SelectedIndexChanged
        ' The check comes before any family test, so during a pick nothing is rewritten, whatever
        ' the model.
        If picking Then Return
        ' Uses the same family test as the preview handlers, so the region fill matches the field
        ' layout that is in use.
        If DB3150models.Contains(ComboBox1.Text) Or DB3210models.Contains(ComboBox1.Text) Then
            RegionCode()
        ElseIf DB2020models.Contains(ComboBox1.Text) Or PNX5230models.Contains(ComboBox1.Text) Or Othermodels.Contains(ComboBox1.Text) Then
            RegionCodeOlderModels()
        End If
    End Sub

    Private Sub ComboBox2_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles ComboBox2.KeyDown
        ' In VB the = binds tighter than And, so this reads as Control held and the key being A.
        If e.Control And e.KeyCode = Keys.A Then
            ComboBox2.SelectionStart = 0
            ' Selects the whole text. Len of an empty string is 0, so an empty box selects
            ' nothing.
            ComboBox2.SelectionLength = Len(ComboBox2.Text)
        End If
    End Sub
#End Region
End Class
