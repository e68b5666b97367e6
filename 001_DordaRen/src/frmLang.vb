' Lets the user filter a list of region entries and send the chosen entry's region name to the
' main form's ComboBox2. Each change to TextBox1 runs DoSearchLang, which copies the matching
' ListBox1 entries into ListBox2 and colours the search box. Picking an item in either list runs
' the same table of prefix tests, which writes a fixed region name into Form1.ComboBox2. Form1 is
' reached through its default instance. Closing this form re-enables Form1.Button17.
Imports DordaRen.Animate

Public Class frmLang

    ''' <summary>
    ''' Rebuilds ListBox2 from scratch on every call from the current TextBox1 text, so ListBox2
    ''' only ever holds the results of the latest search. TextBox1's background shows the outcome:
    ''' red for no match, spring green for at least one match, white for empty text.
    ''' </summary>
    Public Function DoSearchLang() As String
        Dim SearchString As String = TextBox1.Text
        Dim i As Integer
        Dim iCount As Integer = 0
        ListBox2.Visible = True
        ListBox2.Items.Clear()
        ' Both the item text and the search text are lowercased, so the substring test ignores
        ' case. For example, typing "pe_2" matches an entry "EUROPE_2 ..." because "europe_2 ..."
        ' contains "pe_2".
        For i = 0 To ListBox1.Items.Count - 1
            If ListBox1.Items(i).ToString.ToLower.Contains(SearchString.ToLower) Then
                ListBox2.Items.Add(ListBox1.Items(i).ToString)
            End If
        Next
        ' No entry contains the typed text, so red flags an empty result while ListBox2 stays
        ' visible but empty.
        If ListBox2.Items.Count = 0 Then
            TextBox1.BackColor = Color.Red
        End If
        If ListBox2.Items.Count > 0 Then
            TextBox1.BackColor = Color.SpringGreen
            ' For empty text, Contains("") is true for every item, so ListBox2 has just been
            ' filled with all entries. This branch and the next turn the box white instead of
            ' green.
            If TextBox1.Text = "" Then
                TextBox1.BackColor = Color.White
            End If
        End If
        ' An empty search hides the result list entirely, whatever it was filled with, and leaves
        ' ListBox1 as the only list to pick from.
        If TextBox1.Text = "" Then
            ListBox2.Visible = False
            TextBox1.BackColor = Color.White
        End If
        ' The Integer converts to the String "1". The only caller, TextBox1_TextChanged, ignores
        ' the result.
        Return 1
    End Function

    Private Sub frmLang_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Runs on every close, whether from Button3 or the window's close box, so the main form's
        ' button is re-enabled in both cases.
        Form1.Button17.Enabled = True
    End Sub

    Private Sub frmLang_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Passes this form to animateWin from the imported DordaRen.Animate module, with True,
        ' while the form loads.
        animateWin(Me, True)
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        ' Closes this form first and then moves focus back to the main form.
        Me.Close()
        Form1.Focus()
    End Sub

    Private Sub ListBox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListBox1.SelectedIndexChanged
        ' When the selection becomes empty, SelectedItem is Nothing and ToString throws. The empty
        ' Catch swallows that exception, so ComboBox2 keeps its previous text.
        Try
            ' Each test is a separate If, not an ElseIf, so an item that starts with several
            ' prefixes is written once per match and the last matching test wins. For example,
            ' "AMERICA_1" first sets "AMERICA" and is then overwritten with "AMERICA_1" further
            ' down. Keep longer prefixes after the shorter prefixes they extend, or the general
            ' name will win.
            If ListBox1.SelectedItem.ToString.StartsWith("ADRIATIC") Then
                Form1.ComboBox2.Text = "ADRIATIC"
            End If
            If ListBox1.SelectedItem.ToString.StartsWith("AMERICA") Then
                Form1.ComboBox2.Text = "AMERICA"
            End If
            ' "APAC-ANZ" entries also satisfy the later "APAC" test, which is why that test
            ' excludes them explicitly.
            If ListBox1.SelectedItem.ToString.StartsWith("APAC-ANZ") Then
                Form1.ComboBox2.Text = "APAC-ANZ"
            End If
            If ListBox1.SelectedItem.ToString.StartsWith("BALTIC") Then
                Form1.ComboBox2.Text = "BALTIC"
            End If
            ' Hyphenated prefixes here and underscore prefixes such as "C_ASIA" below are
            ' different strings, so each item only matches the spelling it actually starts with.
            If ListBox1.SelectedItem.ToString.StartsWith("C-ASIA") Then
                Form1.ComboBox2.Text = "C-ASIA"
            End If
            If ListBox1.SelectedItem.ToString.StartsWith("CENTRAL-EUROPE") Then
                Form1.ComboBox2.Text = "CENTRAL-EUROPE"
            End If
            If ListBox1.SelectedItem.ToString.StartsWith("HONG-KONG") Then
                Form1.ComboBox2.Text = "HONG-KONG"
            End If
            If ListBox1.SelectedItem.ToString.StartsWith("ISRAEL") Then
                Form1.ComboBox2.Text = "ISRAEL"
            End If
            If ListBox1.SelectedItem.ToString.StartsWith("JAMAICA") Then
                Form1.ComboBox2.Text = "JAMAICA"
            End If
            If ListBox1.SelectedItem.ToString.StartsWith("NORDIC") Then
                Form1.ComboBox2.Text = "NORDIC"
            End If
            If ListBox1.SelectedItem.ToString.StartsWith("RUSSIA") Then
                Form1.ComboBox2.Text = "RUSSIA"
            End If
            If ListBox1.SelectedItem.ToString.StartsWith("S-ASIA-LEVAN") Then
                Form1.ComboBox2.Text = "S-ASIA-LEVAN"
            End If
            If ListBox1.SelectedItem.ToString.StartsWith("S-CENTR-AFR") Then
                Form1.ComboBox2.Text = "S-CENTR-AFR"
            End If
            If ListBox1.SelectedItem.ToString.StartsWith("S-E-EUROPE") Then
                Form1.ComboBox2.Text = "S-E-EUROPE"
            End If
            If ListBox1.SelectedItem.ToString.StartsWith("S-E-EUROPE") Then
                Form1.ComboBox2.Text = "S-E-EUROPE"
            End If
            If ListBox1.SelectedItem.ToString.StartsWith("TAIWAN") Then
                Form1.ComboBox2.Text = "TAIWAN"
            End If
            If ListBox1.SelectedItem.ToString.StartsWith("WESTERN-EUROPE") Then
                Form1.ComboBox2.Text = "WESTERN-EUROPE"
            End If
            ' This comes after the plain "AMERICA" test, so "AMERICA_1" and "AMERICA_2" items end
            ' with their numbered name rather than "AMERICA".
            If ListBox1.SelectedItem.ToString.StartsWith("AMERICA_1") Then
                Form1.ComboBox2.Text = "AMERICA_1"
            End If
            If ListBox1.SelectedItem.ToString.StartsWith("AMERICA_2") Then
                Form1.ComboBox2.Text = "AMERICA_2"
            End If
            ' StartsWith only matches at the beginning, so "APAC-ANZ" items are not caught by this
            ' test.
            If ListBox1.SelectedItem.ToString.StartsWith("ANZ") Then
                Form1.ComboBox2.Text = "ANZ"
            End If
            ' Without the Not clause, an "APAC-ANZ" item would have its earlier "APAC-ANZ" value
            ' overwritten by "APAC".
            If ListBox1.SelectedItem.ToString.StartsWith("APAC") AndAlso Not ListBox1.SelectedItem.ToString.StartsWith("APAC-ANZ") Then
                Form1.ComboBox2.Text = "APAC"
            End If
            If ListBox1.SelectedItem.ToString.StartsWith("BALTIC") Then
                Form1.ComboBox2.Text = "BALTIC"
            End If
            If ListBox1.SelectedItem.ToString.StartsWith("C_ASIA") Then
                Form1.ComboBox2.Text = "C_ASIA"
            End If
            If ListBox1.SelectedItem.ToString.StartsWith("CENT_EUROPE") Then
                Form1.ComboBox2.Text = "CENT_EUROPE"
            End If
            If ListBox1.SelectedItem.ToString.StartsWith("CHINA") Then
                Form1.ComboBox2.Text = "CHINA"
            End If
            ' Each "EUROPE_n" prefix includes its digit, so the five tests never overlap with each
            ' other.
            If ListBox1.SelectedItem.ToString.StartsWith("EUROPE_1") Then
                Form1.ComboBox2.Text = "EUROPE_1"
            End If
            If ListBox1.SelectedItem.ToString.StartsWith("EUROPE_2") Then
                Form1.ComboBox2.Text = "EUROPE_2"
            End If
            If ListBox1.SelectedItem.ToString.StartsWith("EUROPE_3") Then
                Form1.ComboBox2.Text = "EUROPE_3"
            End If
            If ListBox1.SelectedItem.ToString.StartsWith("EUROPE_4") Then
                Form1.ComboBox2.Text = "EUROPE_4"
            End If
            If ListBox1.SelectedItem.ToString.StartsWith("EUROPE_5") Then
                Form1.ComboBox2.Text = "EUROPE_5"
            End If
            If ListBox1.SelectedItem.ToString.StartsWith("FRANCE") Then
                Form1.ComboBox2.Text = "FRANCE"
            End If
            If ListBox1.SelectedItem.ToString.StartsWith("HONG_KONG") Then
                Form1.ComboBox2.Text = "HONG_KONG"
            End If
            If ListBox1.SelectedItem.ToString.StartsWith("INDIA") Then
                Form1.ComboBox2.Text = "INDIA"
            End If
            If ListBox1.SelectedItem.ToString.StartsWith("M_EAST_N_AFR") Then
                Form1.ComboBox2.Text = "M_EAST_N_AFR"
            End If
            If ListBox1.SelectedItem.ToString.StartsWith("MEDITERR") Then
                Form1.ComboBox2.Text = "MEDITERR"
            End If
            If ListBox1.SelectedItem.ToString.StartsWith("RUSSIA") Then
                Form1.ComboBox2.Text = "RUSSIA"
            End If
            If ListBox1.SelectedItem.ToString.StartsWith("S_ASIA_LEVAN") Then
                Form1.ComboBox2.Text = "S_ASIA_LEVAN"
            End If
            If ListBox1.SelectedItem.ToString.StartsWith("S_E_EUROPE") Then
                Form1.ComboBox2.Text = "S_E_EUROPE"
            End If
            If ListBox1.SelectedItem.ToString.StartsWith("TAIWAN") Then
                Form1.ComboBox2.Text = "TAIWAN"
            End If
            If ListBox1.SelectedItem.ToString.StartsWith("THAI") Then
                Form1.ComboBox2.Text = "THAI"
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Applies the same prefix table to the filtered results in ListBox2, so a pick from the search
    ''' list gives the same ComboBox2 text as picking the same entry in ListBox1. Any change to the
    ''' table needs making in both handlers.
    ''' </summary>
    Private Sub ListBox2_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListBox2.SelectedIndexChanged
        ' When ListBox2 has no selection, SelectedItem is Nothing. The resulting exception is
        ' caught and ignored, as in the ListBox1 handler.
        Try
            If ListBox2.SelectedItem.ToString.StartsWith("ADRIATIC") Then
                Form1.ComboBox2.Text = "ADRIATIC"
            End If
            If ListBox2.SelectedItem.ToString.StartsWith("AMERICA") Then
                Form1.ComboBox2.Text = "AMERICA"
            End If
            If ListBox2.SelectedItem.ToString.StartsWith("APAC-ANZ") Then
                Form1.ComboBox2.Text = "APAC-ANZ"
            End If
            If ListBox2.SelectedItem.ToString.StartsWith("BALTIC") Then
                Form1.ComboBox2.Text = "BALTIC"
            End If
            If ListBox2.SelectedItem.ToString.StartsWith("C-ASIA") Then
                Form1.ComboBox2.Text = "C-ASIA"
            End If
            If ListBox2.SelectedItem.ToString.StartsWith("CENTRAL-EUROPE") Then
                Form1.ComboBox2.Text = "CENTRAL-EUROPE"
            End If
            If ListBox2.SelectedItem.ToString.StartsWith("HONG-KONG") Then
                Form1.ComboBox2.Text = "HONG-KONG"
            End If
            If ListBox2.SelectedItem.ToString.StartsWith("ISRAEL") Then
                Form1.ComboBox2.Text = "ISRAEL"
            End If
            If ListBox2.SelectedItem.ToString.StartsWith("JAMAICA") Then
                Form1.ComboBox2.Text = "JAMAICA"
            End If
            If ListBox2.SelectedItem.ToString.StartsWith("NORDIC") Then
                Form1.ComboBox2.Text = "NORDIC"
            End If
            If ListBox2.SelectedItem.ToString.StartsWith("RUSSIA") Then
                Form1.ComboBox2.Text = "RUSSIA"
            End If
            If ListBox2.SelectedItem.ToString.StartsWith("S-ASIA-LEVAN") Then
                Form1.ComboBox2.Text = "S-ASIA-LEVAN"
            End If
            If ListBox2.SelectedItem.ToString.StartsWith("S-CENTR-AFR") Then
                Form1.ComboBox2.Text = "S-CENTR-AFR"
            End If
            If ListBox2.SelectedItem.ToString.StartsWith("S-E-EUROPE") Then
                Form1.ComboBox2.Text = "S-E-EUROPE"
            End If
            If ListBox2.SelectedItem.ToString.StartsWith("S-E-EUROPE") Then
                Form1.ComboBox2.Text = "S-E-EUROPE"
            End If
            If ListBox2.SelectedItem.ToString.StartsWith("TAIWAN") Then
                Form1.ComboBox2.Text = "TAIWAN"
            End If
            If ListBox2.SelectedItem.ToString.StartsWith("WESTERN-EUROPE") Then
                Form1.ComboBox2.Text = "WESTERN-EUROPE"
            End If
            If ListBox2.SelectedItem.ToString.StartsWith("AMERICA_1") Then
                Form1.ComboBox2.Text = "AMERICA_1"
            End If
            If ListBox2.SelectedItem.ToString.StartsWith("AMERICA_2") Then
                Form1.ComboBox2.Text = "AMERICA_2"
            End If
            If ListBox2.SelectedItem.ToString.StartsWith("ANZ") Then
                Form1.ComboBox2.Text = "ANZ"
            End If
            ' The Not clause keeps "APAC-ANZ" results from being overwritten with "APAC".
            If ListBox2.SelectedItem.ToString.StartsWith("APAC") AndAlso Not ListBox2.SelectedItem.ToString.StartsWith("APAC-ANZ") Then
                Form1.ComboBox2.Text = "APAC"
            End If
            If ListBox2.SelectedItem.ToString.StartsWith("BALTIC") Then
                Form1.ComboBox2.Text = "BALTIC"
            End If
            If ListBox2.SelectedItem.ToString.StartsWith("C_ASIA") Then
                Form1.ComboBox2.Text = "C_ASIA"
            End If
            If ListBox2.SelectedItem.ToString.StartsWith("CENT_EUROPE") Then
                Form1.ComboBox2.Text = "CENT_EUROPE"
            End If
            If ListBox2.SelectedItem.ToString.StartsWith("CHINA") Then
                Form1.ComboBox2.Text = "CHINA"
            End If
            If ListBox2.SelectedItem.ToString.StartsWith("EUROPE_1") Then
                Form1.ComboBox2.Text = "EUROPE_1"
            End If
            If ListBox2.SelectedItem.ToString.StartsWith("EUROPE_2") Then
                Form1.ComboBox2.Text = "EUROPE_2"
            End If
            If ListBox2.SelectedItem.ToString.StartsWith("EUROPE_3") Then
                Form1.ComboBox2.Text = "EUROPE_3"
            End If
            If ListBox2.SelectedItem.ToString.StartsWith("EUROPE_4") Then
                Form1.ComboBox2.Text = "EUROPE_4"
            End If
            If ListBox2.SelectedItem.ToString.StartsWith("EUROPE_5") Then
                Form1.ComboBox2.Text = "EUROPE_5"
            End If
            If ListBox2.SelectedItem.ToString.StartsWith("FRANCE") Then
                Form1.ComboBox2.Text = "FRANCE"
            End If
            If ListBox2.SelectedItem.ToString.StartsWith("HONG_KONG") Then
                Form1.ComboBox2.Text = "HONG_KONG"
            End If
            If ListBox2.SelectedItem.ToString.StartsWith("INDIA") Then
                Form1.ComboBox2.Text = "INDIA"
            End If
            If ListBox2.SelectedItem.ToString.StartsWith("M_EAST_N_AFR") Then
                Form1.ComboBox2.Text = "M_EAST_N_AFR"
            End If
            If ListBox2.SelectedItem.ToString.StartsWith("MEDITERR") Then
                Form1.ComboBox2.Text = "MEDITERR"
            End If
            If ListBox2.SelectedItem.ToString.StartsWith("RUSSIA") Then
                Form1.ComboBox2.Text = "RUSSIA"
            End If
            If ListBox2.SelectedItem.ToString.StartsWith("S_ASIA_LEVAN") Then
                Form1.ComboBox2.Text = "S_ASIA_LEVAN"
            End If
            If ListBox2.SelectedItem.ToString.StartsWith("S_E_EUROPE") Then
                Form1.ComboBox2.Text = "S_E_EUROPE"
            End If
            If ListBox2.SelectedItem.ToString.StartsWith("TAIWAN") Then
                Form1.ComboBox2.Text = "TAIWAN"
            End If
            If ListBox2.SelectedItem.ToString.StartsWith("THAI") Then
                Form1.ComboBox2.Text = "THAI"
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub TextBox1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox1.KeyDown
        ' Comparison binds tighter than And, so this combines two Booleans: Ctrl is held and the
        ' key is A.
        If e.Control And e.KeyCode = Keys.A Then
            ' Selecting from position 0 for the full text length highlights the whole search text,
            ' so the next keystroke replaces it.
            TextBox1.SelectionStart = 0
            TextBox1.SelectionLength = Len(TextBox1.Text)
            Exit Sub
        End If
    End Sub

    Private Sub TextBox1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox1.TextChanged
        ' Searches on every text change, whether typed or set in code, so ListBox2 and the box
        ' colour always follow the current text.
        DoSearchLang()
    End Sub
End Class
