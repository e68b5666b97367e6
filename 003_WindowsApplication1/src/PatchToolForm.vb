Imports System.IO
Public Class PatchToolForm
    ''' <summary>
    ''' Set to 1 once the status strip's eight items have been added, so later clicks on the
    ''' show-status item only refresh them instead of adding a second set.
    ''' </summary>
    Dim pokaz1 As Long = 0
    ''' <summary>
    ''' Status strip built in code and attached to the form only by the show-status handler;
    ''' AktualnaPozycja writes into its items by index.
    ''' </summary>
    Dim ss As New StatusStrip
    ''' <summary>
    ''' Runs every enabled cleaning step on t1 in a fixed order, each step reading the text left by
    ''' the one before. Empty lines are removed first and comments later, so lines that komenty
    ''' empties stay until the next click of Clean. Steps whose check box is off are skipped, and a
    ''' step whose pattern is absent changes nothing.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        'Czyszczenie skryptów
        If CheckBox23.Checked = True Then
            pustelinie()
        End If
        ' Copies t1 into TextBox1 and TextBox2 after only the empty-line step, so those boxes
        ' never receive the replacements made further down in this click.
        If CheckBox29.Checked = True Then
            TextBox1.Text = t1.Text
            TextBox2.Text = Me.t1.Text
        End If
        ' Stack-slot names become hex offsets: '[SP,#0x10+var_4]' turns into '[SP,#0x10-0x4]'. The
        ' digits after the underscore are kept as they are.
        If CheckBox27.Checked = True Then
            If t1.Text.Contains("+var_") Then
                t1.Text = t1.Text.Replace("+var_", "-0x")
            End If
        End If
        ' Same idea with a plus sign: '+arg_8' becomes '+0x8'.
        If CheckBox28.Checked = True Then
            If t1.Text.Contains("+arg_") Then
                t1.Text = t1.Text.Replace("+arg_", "+0x")
            End If
        End If
        ' Each pair runs in order and the second replace sees the first's output. A run of 28
        ' spaces becomes one colon, then a colon followed by 12 spaces is deleted along with them.
        ' Four tabs likewise become a colon, and a colon followed by a tab is deleted. Example:
        ' 'loc_1' followed by exactly 28 spaces ends as 'loc_1:'.
        If CheckBox26.Checked = True Then
            'Wstawianie :
            If t1.Text.Contains("                            ") Then
                t1.Text = t1.Text.Replace("                            ", ":")
            End If
            If t1.Text.Contains(":            ") Then
                t1.Text = t1.Text.Replace(":            ", "")
            End If
            If t1.Text.Contains(vbTab & vbTab & vbTab & vbTab) Then
                t1.Text = t1.Text.Replace(vbTab & vbTab & vbTab & vbTab, ":")
            End If
            If t1.Text.Contains(":" & vbTab) Then
                t1.Text = t1.Text.Replace(":" & vbTab, "")
            End If
        End If
        ' Plain substring replace, so every occurrence of the three letters SVC is renamed,
        ' wherever it stands in the text.
        If CheckBox25.Checked = True Then
            If t1.Text.Contains("SVC") Then
                Me.t1.Text = t1.Text.Replace("SVC", "SWI")
            End If
        End If
        If CheckBox16.Checked = True Then
            If t1.Text.Contains("MVNS") Then
                Me.t1.Text = t1.Text.Replace("MVNS", "MVN")
            End If
        End If
        ' Comment removal runs after the colon and rename steps and before the suffix strips, '#'
        ' removal and the unicode fix, so text after ';' is already gone when those later steps
        ' run.
        If CheckBox24.Checked = True Then
            Call komenty()
        End If
        ' The suffix strips are plain substring replaces over the whole text, so any text
        ' containing ADDS is changed, labels included.
        If CheckBox1.Checked = True Then
            If t1.Text.Contains("ADDS") Then
                Me.t1.Text = t1.Text.Replace("ADDS", "ADD")
            End If
        End If
        If CheckBox2.Checked = True Then
            If t1.Text.Contains("MOVS") Then
                Me.t1.Text = t1.Text.Replace("MOVS", "MOV")
            End If
        End If
        If CheckBox3.Checked = True Then
            If t1.Text.Contains("LSLS") Then
                Me.t1.Text = t1.Text.Replace("LSLS", "LSL")
            End If
        End If
        If CheckBox4.Checked = True Then
            If t1.Text.Contains("ANDS") Then
                Me.t1.Text = t1.Text.Replace("ANDS", "AND")
            End If
        End If
            ' Removes every '#' in the text, so an immediate such as '#0x10' becomes '0x10'.
            If CheckBox5.Checked = True Then
                If t1.Text.Contains("#") Then
                    Me.t1.Text = t1.Text.Replace("#", "")
                End If
            End If
            ' MOVLS needs its own step: the MOVS step above leaves it alone because 'MOVLS' does
            ' not contain 'MOVS'.
            If CheckBox6.Checked = True Then
                If t1.Text.Contains("MOVLS") Then
                    Me.t1.Text = t1.Text.Replace("MOVLS", "MOVL")
                End If
            End If
            If CheckBox7.Checked = True Then
                If t1.Text.Contains("LSRS") Then
                    Me.t1.Text = t1.Text.Replace("LSRS", "LSR")
                End If
            End If
            If CheckBox8.Checked = True Then
                If t1.Text.Contains("ASRS") Then
                    Me.t1.Text = t1.Text.Replace("ASRS", "ASR")
                End If
            End If
            If CheckBox9.Checked = True Then
                If t1.Text.Contains("SUBS") Then
                    Me.t1.Text = t1.Text.Replace("SUBS", "SUB")
                End If
            End If
            If CheckBox10.Checked = True Then
                If t1.Text.Contains("MULS") Then
                    Me.t1.Text = t1.Text.Replace("MULS", "MUL")
                End If
            End If
            ' Unicode fix in three replaces: 'unicode' becomes 'du', then '0, <' becomes a quote,
            ' then every remaining '>' becomes a quote. Example: 'unicode 0, <Hi>' ends as 'du
            ' "Hi"'. The third replace acts on all of t1, not only on unicode lines.
            If CheckBox11.Checked = True Then
                If t1.Text.Contains("unicode") Then
                    Me.t1.Text = t1.Text.Replace("unicode", "du")
                End If
                If t1.Text.Contains("0, <") Then
                    Me.t1.Text = t1.Text.Replace("0, <", """")
                End If
                If t1.Text.Contains(">") Then
                    Me.t1.Text = t1.Text.Replace(">", """")
                End If
            End If
            ' Two consecutive 'DCB 0xFF' lines collapse into 'align 4'. They match only when the
            ' line break is CR LF and the second line is indented by zero, one or two tabs.
            ' Replace does not overlap, so four such lines give two aligns and three give one
            ' align plus a leftover DCB line.
            If CheckBox12.Checked = True Then
                If t1.Text.Contains("DCB 0xFF" & vbCrLf & "DCB 0xFF") Then
                    Me.t1.Text = t1.Text.Replace("DCB 0xFF" & vbCrLf & "DCB 0xFF", "align 4")
                End If
                If t1.Text.Contains("DCB 0xFF" & vbCrLf & vbTab & vbTab & "DCB 0xFF") Then
                    Me.t1.Text = t1.Text.Replace("DCB 0xFF" & vbCrLf & vbTab & vbTab & "DCB 0xFF", "align 4")
                End If
                If t1.Text.Contains("DCB 0xFF" & vbCrLf & vbTab & "DCB 0xFF") Then
                    Me.t1.Text = t1.Text.Replace("DCB 0xFF" & vbCrLf & vbTab & "DCB 0xFF", "align 4")
                End If
            End If
            ' A 'DCB 0xC0' line followed by a 'DCB 0x46' line becomes one NOP, with the same
            ' indent variants as the align step. Both steps run before the DCB-to-db rename below,
            ' which would stop their patterns from matching.
            If CheckBox13.Checked = True Then
                If t1.Text.Contains("DCB 0xC0" & vbCrLf & "DCB 0x46") Then
                    Me.t1.Text = t1.Text.Replace("DCB 0xC0" & vbCrLf & "DCB 0x46", "NOP")
                End If
                If t1.Text.Contains("DCB 0xC0" & vbCrLf & vbTab & vbTab & "DCB 0x46") Then
                    Me.t1.Text = t1.Text.Replace("DCB 0xC0" & vbCrLf & vbTab & vbTab & "DCB 0x46", "NOP")
                End If
                If t1.Text.Contains("DCB 0xC0" & vbCrLf & vbTab & "DCB 0x46") Then
                    Me.t1.Text = t1.Text.Replace("DCB 0xC0" & vbCrLf & vbTab & "DCB 0x46", "NOP")
                End If
            End If
            If CheckBox15.Checked = True Then
                If t1.Text.Contains("ORRS") Then
                    Me.t1.Text = t1.Text.Replace("ORRS", "ORR")
                End If
            End If
            If CheckBox20.Checked = True Then
                If t1.Text.Contains("SBCS") Then
                    Me.t1.Text = t1.Text.Replace("SBCS", "SBC")
                End If
            End If
            ' The directive renames come last among the data steps because the align and NOP
            ' patterns above look for the DCB spelling.
            If CheckBox21.Checked = True Then
                If t1.Text.Contains("DCD") Then
                    Me.t1.Text = t1.Text.Replace("DCD", "dw")
                End If
            End If
            If CheckBox22.Checked = True Then
                If t1.Text.Contains("DCB") Then
                    Me.t1.Text = t1.Text.Replace("DCB", "db")
                End If
            End If
            If CheckBox14.Checked = True Then
                If t1.Text.Contains("NEGS") Then
                    Me.t1.Text = t1.Text.Replace("NEGS", "NEG")
                End If
            End If
            If CheckBox17.Checked = True Then
                If t1.Text.Contains("ADCS") Then
                    Me.t1.Text = t1.Text.Replace("ADCS", "ADC")
                End If
            End If

    End Sub

    ''' <summary>
    ''' The single-step buttons from here on repeat one step of Clean by itself, whatever the check
    ''' boxes say.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        'Tylko ADDS
        If t1.Text.Contains("ADDS") Then
            Me.t1.Text = t1.Text.Replace("ADDS", "ADD")
        End If
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        'Tylko MOVS
        If t1.Text.Contains("MOVS") Then
            Me.t1.Text = t1.Text.Replace("MOVS", "MOV")
        End If
    End Sub

    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        'Tylko LSLS
        If t1.Text.Contains("LSLS") Then
            Me.t1.Text = t1.Text.Replace("LSLS", "LSL")
        End If
    End Sub

    ''' <summary>
    ''' Overwrites the chosen file with t1. A cancelled dialog leaves FileName empty, so the
    ''' resulting exception is not shown.
    ''' </summary>
    Private Sub ZapiszJakoToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim sfd1 As SaveFileDialog = New SaveFileDialog
        sfd1.Title = "Save"
        sfd1.Filter = "Skrypty ASM (*.asm)|*.asm"
        sfd1.CheckPathExists = True
        sfd1.ShowDialog(Me)
        Try
            My.Computer.FileSystem.WriteAllText(sfd1.FileName, t1.Text, False)
        Catch ex As Exception
            If sfd1.FileName <> "" Then MsgBox(ex.Message, MsgBoxStyle.Critical)

        End Try
    End Sub

    ''' <summary>
    ''' Hands the home-page address to the shell, which opens it with the default handler.
    ''' </summary>
    Private Sub StronaDomowaToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles StronaDomowaToolStripMenuItem1.Click
        System.Diagnostics.Process.Start("www.phonemods.example")
    End Sub

    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        ' Tylko ANDS
        If t1.Text.Contains("ANDS") Then
            Me.t1.Text = t1.Text.Replace("ANDS", "AND")
        End If
    End Sub

    ''' <summary>
    ''' Copies the whole script to the clipboard before opening the forum page, so the user can
    ''' paste it there.
    ''' </summary>
    Private Sub WrzućASMNaForumToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        'Wrzucanie na forum
        t1.SelectAll()
        t1.Copy()
        System.Diagnostics.Process.Start("http://phonemods.example/Forum-kody-%C5%BAr%C3%B3d%C5%82owe-patchy-source-code-of-patches--32")
    End Sub

    ''' <summary>
    ''' Unlike Clean, this runs whether or not comments were removed first, so a '#' inside a
    ''' comment is removed as well.
    ''' </summary>
    Private Sub Button6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button6.Click
        'Tylko #
        If t1.Text.Contains("#") Then
            Me.t1.Text = t1.Text.Replace("#", "")
        End If
    End Sub

    Private Sub Button7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button7.Click
        'Tylko MOVLS
        If t1.Text.Contains("MOVLS") Then
            Me.t1.Text = t1.Text.Replace("MOVLS", "MOVL")
        End If
    End Sub

    Private Sub Button8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button8.Click
        'Tylko LSRS
        If t1.Text.Contains("LSRS") Then
            Me.t1.Text = t1.Text.Replace("LSRS", "LSR")
        End If
    End Sub

    Private Sub Button9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button9.Click
        'Tylko ASRS
        If t1.Text.Contains("ASRS") Then
            Me.t1.Text = t1.Text.Replace("ASRS", "ASR")
        End If
    End Sub

    Private Sub Button10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button10.Click
        'Tylko SUBS
        If t1.Text.Contains("SUBS") Then
            Me.t1.Text = t1.Text.Replace("SUBS", "SUB")
        End If
    End Sub

    Private Sub Button11_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button11.Click
        'Tylko MULS
        If t1.Text.Contains("MULS") Then
            Me.t1.Text = t1.Text.Replace("MULS", "MUL")
        End If
    End Sub

    ''' <summary>
    ''' Only '0, &lt;' opens a quote, so a '&lt;' preceded by anything else stays in place while its
    ''' matching '&gt;' still turns into a quote.
    ''' </summary>
    Private Sub Button12_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button12.Click
        'Tylko unicode
        If t1.Text.Contains("unicode") Then
            Me.t1.Text = t1.Text.Replace("unicode", "du")
        End If
        If t1.Text.Contains("0, <") Then
            Me.t1.Text = t1.Text.Replace("0, <", """")
        End If
        If t1.Text.Contains(">") Then
            Me.t1.Text = t1.Text.Replace(">", """")
        End If
    End Sub

    ''' <summary>
    ''' The line break must be CR LF; text with bare LF breaks is left unchanged by all three
    ''' patterns.
    ''' </summary>
    Private Sub Button13_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button13.Click
        'Tylko aligny
        If t1.Text.Contains("DCB 0xFF" & vbCrLf & "DCB 0xFF") Then
            Me.t1.Text = t1.Text.Replace("DCB 0xFF" & vbCrLf & "DCB 0xFF", "align 4")
        End If
        'rozpoznawanie tabulatorów
        If t1.Text.Contains("DCB 0xFF" & vbCrLf & vbTab & vbTab & "DCB 0xFF") Then
            Me.t1.Text = t1.Text.Replace("DCB 0xFF" & vbCrLf & vbTab & vbTab & "DCB 0xFF", "align 4")
        End If
        If t1.Text.Contains("DCB 0xFF" & vbCrLf & vbTab & "DCB 0xFF") Then
            Me.t1.Text = t1.Text.Replace("DCB 0xFF" & vbCrLf & vbTab & "DCB 0xFF", "align 4")
        End If
    End Sub

    ''' <summary>
    ''' Same three indent variants as Button13, producing NOP instead of align.
    ''' </summary>
    Private Sub Button14_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button14.Click
        'Tylko NOP
        If t1.Text.Contains("DCB 0xC0" & vbCrLf & "DCB 0x46") Then
            Me.t1.Text = t1.Text.Replace("DCB 0xC0" & vbCrLf & "DCB 0x46", "NOP")
        End If
        'rozpoznawanie tabulatorów
        If t1.Text.Contains("DCB 0xC0" & vbCrLf & vbTab & vbTab & "DCB 0x46") Then
            Me.t1.Text = t1.Text.Replace("DCB 0xC0" & vbCrLf & vbTab & vbTab & "DCB 0x46", "NOP")
        End If
        If t1.Text.Contains("DCB 0xC0" & vbCrLf & vbTab & "DCB 0x46") Then
            Me.t1.Text = t1.Text.Replace("DCB 0xC0" & vbCrLf & vbTab & "DCB 0x46", "NOP")
        End If
    End Sub

    Private Sub Button15_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button15.Click
        'Tylko NEGS
        If t1.Text.Contains("NEGS") Then
            Me.t1.Text = t1.Text.Replace("NEGS", "NEG")
        End If
    End Sub

    Private Sub Button16_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button16.Click
        'Tylko ORRS
        If t1.Text.Contains("ORRS") Then
            Me.t1.Text = t1.Text.Replace("ORRS", "ORR")
        End If
    End Sub

    Private Sub Button17_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button17.Click
        'Tylko MVNS
        If t1.Text.Contains("MVNS") Then
            Me.t1.Text = t1.Text.Replace("MVNS", "MVN")
        End If
    End Sub

    Private Sub Button18_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button18.Click
        'Tylko ADCS
        If t1.Text.Contains("ADCS") Then
            Me.t1.Text = t1.Text.Replace("ADCS", "ADC")
        End If
    End Sub

    Private Sub Button19_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button19.Click
        'Tylko SBCS
        If t1.Text.Contains("SBCS") Then
            Me.t1.Text = t1.Text.Replace("SBCS", "SBC")
        End If
    End Sub

    Private Sub Button28_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button28.Click
        'Tylko DCD
        If t1.Text.Contains("DCD") Then
            Me.t1.Text = t1.Text.Replace("DCD", "dw")
        End If
    End Sub

    ''' <summary>
    ''' Reverses the byte order of an eight-digit hex address from adres1 into adres2. It can also
    ''' set the low bit and paste the result into the library text in t2.
    ''' </summary>
    Private Sub Button20_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button20.Click
        'Byte Reverser

        Dim a As String = Strings.Mid(adres1.Text, 1, 2)
        ' Mid is 1-based, so the parts start at characters 1, 3, 5 and 7. '12345678' splits into
        ' '12', '34', '56' and '78' and is written as '78563412'.
        Dim b As String = Strings.Mid(adres1.Text, 3, 2)
        Dim c As String = Strings.Mid(adres1.Text, 5, 2)
        Dim d As String = Strings.Mid(adres1.Text, 7, 2)
        ' This is the result without +1; the checks below overwrite adres2 only when they match.
        adres2.Text = d + c + b + a
        If CheckBox18.Checked = True Then
            'a
            Dim g As String

            ' With CheckBox18 on, the second digit of d, which becomes the first byte of the
            ' output, is raised from an even value to the next odd one: "12345678" gives
            ' "79563412". Odd digits are left as they are, so the first digit is never
            ' changed. A, C and E are raised in either case, keeping it.
            ' All checks test the same d, so at most one of them matches.
            Dim nibble As String = Strings.Mid(d, 2, 1)
            ' Case is kept because Chr(Asc(nibble) + 1) steps the typed character itself: 'a'
            ' gives 'b' and 'C' gives 'D'.
            If nibble.ToLower = "a" Then
                g = Strings.Mid(d, 1, 1)
                adres2.Text = g + Chr(Asc(nibble) + 1) + c + b + a
            End If
            'c
            nibble = Strings.Mid(d, 2, 1)
            If nibble.ToLower = "c" Then
                g = Strings.Mid(d, 1, 1)
                Dim f As String = Chr(Asc(nibble) + 1)
                adres2.Text = g + f + c + b + a
            End If
            'e
            nibble = Strings.Mid(d, 2, 1)
            If nibble.ToLower = "e" Then
                g = Strings.Mid(d, 1, 1)
                Dim f As String = Chr(Asc(nibble) + 1)
                adres2.Text = g + f + c + b + a
            End If
            'A
            nibble = Strings.Mid(d, 2, 1)
            If nibble = "0" Then
                g = Strings.Mid(d, 1, 1)
                ' The number is converted implicitly, so f holds the string '1'.
                Dim f As String = 1
                adres2.Text = g + f + c + b + a
            End If
            'b
            nibble = Strings.Mid(d, 2, 1)
            If nibble = "2" Then
                g = Strings.Mid(d, 1, 1)
                Dim f As String = 3
                adres2.Text = g + f + c + b + a
            End If
            'd
            nibble = Strings.Mid(d, 2, 1)
            If nibble = "4" Then
                g = Strings.Mid(d, 1, 1)
                Dim f As String = 5
                adres2.Text = g + f + c + b + a
            End If
            'f
            nibble = Strings.Mid(d, 2, 1)
            If nibble = "6" Then
                g = Strings.Mid(d, 1, 1)
                Dim f As String = 7
                adres2.Text = g + f + c + b + a
            End If
            'B
            nibble = Strings.Mid(d, 2, 1)
            If nibble = "8" Then
                g = Strings.Mid(d, 1, 1)
                Dim f As String = 9
                adres2.Text = g + f + c + b + a
            End If
        End If
        ' Copies adres2 to the clipboard, then pastes it at t2's caret, replacing any selection
        ' there. The clipboard still holds the reversed address afterwards.
        If CheckBox19.Checked = True Then
            adres2.SelectAll()
            adres2.Copy()
            t2.Paste()
        End If
    End Sub

    ''' <summary>
    ''' Loads a script into t1 with two include lines placed above its content; libbox supplies the
    ''' first include's name.
    ''' </summary>
    Private Sub OtwórzToolStripMenuItem_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OtwórzToolStripMenuItem.Click
        'Otwieranie skryptu
        Dim lib_bottom, lib_top As String
        Dim ofd1 As OpenFileDialog = New OpenFileDialog
        ' Built from libbox when the file is opened, so editing libbox later does not change
        ' text already loaded.
        lib_top = "include""" & libbox.Text & """"
        lib_bottom = "include ""x.inc"""
        ofd1.Title = "Otwórz"
        ofd1.Filter = "Skrypty ASM (*.asm)|*.asm"
        ofd1.CheckPathExists = True
        ofd1.ShowDialog(Me)
        Dim sw1 As System.IO.StreamReader
        ' Under On Error Resume Next, a cancelled dialog or unreadable file makes the StreamReader
        ' constructor fail. The assignment to t1 then fails on the empty reader and is skipped
        ' too, so t1 keeps its previous text.
        On Error Resume Next
        sw1 = New StreamReader(ofd1.FileName)
        On Error Resume Next
        ' The result is include"<libbox text>", then include "x.inc", each on its own CR LF line,
        ' followed by the file's content.
        t1.Text = lib_top & vbCrLf & lib_bottom & vbCrLf & sw1.ReadToEnd()
        sw1.Close()
    End Sub

    ''' <summary>
    ''' Writes t1 exactly as shown, including the two include lines added when the file was opened.
    ''' </summary>
    Private Sub ZapiszToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ZapiszToolStripMenuItem.Click
        'Zapisywanie skryptu
        Dim sfd1 As SaveFileDialog = New SaveFileDialog
        sfd1.Title = "Save"
        sfd1.Filter = "Skrypty ASM (*.asm)|*.asm"
        sfd1.CheckPathExists = True
        sfd1.ShowDialog(Me)
        Try
            ' Append is False, so an existing file is replaced. A cancelled dialog leaves
            ' FileName empty, the write throws and the Catch swallows it, so nothing is
            ' written; any other failure is shown.
            My.Computer.FileSystem.WriteAllText(sfd1.FileName, t1.Text, False)
        Catch ex As Exception
            If sfd1.FileName <> "" Then MsgBox(ex.Message, MsgBoxStyle.Critical)

        End Try
    End Sub

    Private Sub ZakończToolStripMenuItem_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ZakończToolStripMenuItem.Click
        Me.Close()
    End Sub


    Private Sub CofnijToolStripMenuItem_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs)
        t1.Undo()
    End Sub

    Private Sub WytnijToolStripMenuItem_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs)
        t1.Cut()
    End Sub

    Private Sub ZaznaczWszystkoToolStripMenuItem_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs)
        t1.SelectAll()
    End Sub

    Private Sub KopiujToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        t1.Copy()
    End Sub

    Private Sub WklejToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        t1.Paste()
    End Sub

    Private Sub WyczyśćToolStripMenuItem_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs)
        t1.Clear()
    End Sub

    Private Sub OProgramieToolStripMenuItem_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OProgramieToolStripMenuItem.Click
        MessageBox.Show("Developer Patch tool v0.2 beta by Obrevan" & vbNewLine & vbNewLine & "ASM Cleaner:" & vbNewLine & "Pomoc: Helper01" & vbNewLine & "ASM Cleaner z narzędzia Developer Patch Tool stanowi rozszerzenie aplikacji ASM Cleaner napisanej przez Coder02. Czyści skrypty dokładniej i szybciej niż jego poprzednik. Umożliwia:" & vbNewLine & "*Usuwać ""s"" z końca instrukcji" & vbNewLine & "*Usuwać komentarze" & vbNewLine & "*Usuwać #" & vbNewLine & "*Twórzyć ciągi unicode" & vbNewLine & "*itp" & vbNewLine & vbNewLine & "Changelog:" & vbNewLine & vbNewLine & "v0.1" & vbNewLine & "*Pierwsza publiczna beta" & vbNewLine & vbNewLine & "v0.2" & vbNewLine & "*Poprawione wstawianie dwukropków" & vbNewLine & "*Poprawione czyszczenie ORRS" & vbNewLine & vbNewLine & "v0.3" & vbNewLine & "*Dodana opcja Drag & Drog")
    End Sub

    Private Sub StronaDomowaToolStripMenuItem_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles StronaDomowaToolStripMenuItem.Click
        System.Diagnostics.Process.Start("www.phonemods.example")
    End Sub

    ''' <summary>
    ''' Same as the handler above, but wired to the menu item's Click event.
    ''' </summary>
    Private Sub WrzućASMNaForumToolStripMenuItem_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles WrzućASMNaForumToolStripMenuItem.Click
        'Wrzucanie na forum
        t1.SelectAll()
        t1.Copy()
        System.Diagnostics.Process.Start("http://phonemods.example/Forum-kody-%C5%BAr%C3%B3d%C5%82owe-patchy-source-code-of-patches--32")
    End Sub


    Private Sub ZakończToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.Close()

    End Sub

    ''' <summary>
    ''' Loads a library file into t2, replacing its text. Failures behave as in the script open
    ''' above and leave t2 unchanged.
    ''' </summary>
    Private Sub OtwórzToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OtwórzToolStripMenuItem1.Click
        'Otwieranie lib
        Dim ofd1 As OpenFileDialog = New OpenFileDialog
        ofd1.Title = "Otwórz"
        ofd1.Filter = "Library (*.lib.vkp)|*.lib.vkp"
        ofd1.CheckPathExists = True
        ofd1.ShowDialog(Me)
        Dim sw1 As System.IO.StreamReader
        On Error Resume Next
        sw1 = New StreamReader(ofd1.FileName)
        On Error Resume Next
        t2.Text = sw1.ReadToEnd()
        sw1.Close()
    End Sub

    ''' <summary>
    ''' Overwrites the chosen file with t2; Button23 does the same.
    ''' </summary>
    Private Sub ZapiszToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ZapiszToolStripMenuItem1.Click
        'Zapisywanie lib
        Dim sfd1 As SaveFileDialog = New SaveFileDialog
        sfd1.Title = "Save"
        sfd1.Filter = "Library (*.lib.vkp)|*.lib.vkp"
        sfd1.CheckPathExists = True
        sfd1.ShowDialog(Me)
        Try
            My.Computer.FileSystem.WriteAllText(sfd1.FileName, t2.Text, False)
        Catch ex As Exception
            If sfd1.FileName <> "" Then MsgBox(ex.Message, MsgBoxStyle.Critical)

        End Try
    End Sub


    ''' <summary>
    ''' Same steps as the library open in the menu.
    ''' </summary>
    Private Sub Button21_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button21.Click
        'otwarcie LIBa
        Dim ofd1 As OpenFileDialog = New OpenFileDialog
        ofd1.Title = "Otwórz"
        ofd1.Filter = "Library (*.lib.vkp)|*.lib.vkp"
        ofd1.CheckPathExists = True
        ofd1.ShowDialog(Me)
        Dim sw1 As System.IO.StreamReader
        On Error Resume Next
        sw1 = New StreamReader(ofd1.FileName)
        On Error Resume Next
        t2.Text = sw1.ReadToEnd()
        sw1.Close()
    End Sub

    ''' <summary>
    ''' Same reversal and +1 rule as Button20, but the result goes only to adres2 and, with
    ''' CheckBox19, to the clipboard; t2 is not touched.
    ''' </summary>
    Private Sub Button22_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button22.Click
        Dim a As String = Strings.Mid(adres1.Text, 1, 2)
        Dim b As String = Strings.Mid(adres1.Text, 3, 2)
        Dim c As String = Strings.Mid(adres1.Text, 5, 2)
        ' Mid returns an empty string past the end, so '1234' leaves c and d empty and yields
        ' '3412'. With d empty, no +1 branch matches.
        Dim d As String = Strings.Mid(adres1.Text, 7, 2)
        adres2.Text = d + c + b + a
        If CheckBox18.Checked = True Then
            'a
            Dim g As String

            Dim nibble As String = Strings.Mid(d, 2, 1)
            If nibble.ToLower = "a" Then
                g = Strings.Mid(d, 1, 1)
                adres2.Text = g + Chr(Asc(nibble) + 1) + c + b + a
            End If
            'c
            nibble = Strings.Mid(d, 2, 1)
            If nibble.ToLower = "c" Then
                g = Strings.Mid(d, 1, 1)
                Dim f As String = Chr(Asc(nibble) + 1)
                adres2.Text = g + f + c + b + a
            End If
            'e
            nibble = Strings.Mid(d, 2, 1)
            If nibble.ToLower = "e" Then
                g = Strings.Mid(d, 1, 1)
                Dim f As String = Chr(Asc(nibble) + 1)
                adres2.Text = g + f + c + b + a
            End If
            'A
            nibble = Strings.Mid(d, 2, 1)
            If nibble = "0" Then
                g = Strings.Mid(d, 1, 1)
                Dim f As String = 1
                adres2.Text = g + f + c + b + a
            End If
            'b
            nibble = Strings.Mid(d, 2, 1)
            If nibble = "2" Then
                g = Strings.Mid(d, 1, 1)
                Dim f As String = 3
                adres2.Text = g + f + c + b + a
            End If
            'd
            nibble = Strings.Mid(d, 2, 1)
            If nibble = "4" Then
                g = Strings.Mid(d, 1, 1)
                Dim f As String = 5
                adres2.Text = g + f + c + b + a
            End If
            'f
            nibble = Strings.Mid(d, 2, 1)
            If nibble = "6" Then
                g = Strings.Mid(d, 1, 1)
                Dim f As String = 7
                adres2.Text = g + f + c + b + a
            End If
            'B
            nibble = Strings.Mid(d, 2, 1)
            If nibble = "8" Then
                g = Strings.Mid(d, 1, 1)
                Dim f As String = 9
                adres2.Text = g + f + c + b + a
            End If
        End If

        If CheckBox19.Checked = True Then
            adres2.SelectAll()
            adres2.Copy()
        End If
    End Sub

    Private Sub KopiujToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        t2.Copy()
    End Sub

    Private Sub WklejToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        adres1.Paste()
    End Sub

    Private Sub WytnijToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        t2.Cut()

    End Sub

    Private Sub ZaznaczWszystkoToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        t2.SelectAll()

    End Sub

    Private Sub Button23_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button23.Click
        'Zapisywanie lib
        Dim sfd1 As SaveFileDialog = New SaveFileDialog
        sfd1.Title = "Save"
        sfd1.Filter = "Library (*.lib.vkp)|*.lib.vkp"
        sfd1.CheckPathExists = True
        sfd1.ShowDialog(Me)
        Try
            My.Computer.FileSystem.WriteAllText(sfd1.FileName, t2.Text, False)
        Catch ex As Exception
            If sfd1.FileName <> "" Then MsgBox(ex.Message, MsgBoxStyle.Critical)

        End Try
    End Sub

    Private Sub ZakończToolStripMenuItem1_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ZakończToolStripMenuItem1.Click, ZakończToolStripMenuItem2.Click
        Me.Close()

    End Sub


    ''' <summary>
    ''' Each click grows the form by 10 pixels in width and in height; the shrink handler below
    ''' undoes one step.
    ''' </summary>
    Private Sub ZwiększToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ZwiększToolStripMenuItem.Click, ZwiększToolStripMenuItem1.Click
        Me.Width = Me.Width + 10
        Me.Height = Me.Height + 10
    End Sub

    Private Sub ZmniejszToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ZmniejszToolStripMenuItem.Click, ZmniejszToolStripMenuItem1.Click
        Me.Width = Me.Width - 10
        Me.Height = Me.Height - 10

    End Sub

    ''' <summary>
    ''' Adds each file under pathbox, subfolders included, whose last four characters are '.asm'.
    ''' Mid starts at Length - 3: for 'C:\a\b.asm' (length 10) it takes characters 7 to 10. Entries
    ''' are appended to whatever ListBox1 already holds.
    ''' </summary>
    Private Sub Button27_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button27.Click
        For Each filePath As String In My.Computer.FileSystem.GetFiles(pathbox.Text, FileIO.SearchOption.SearchAllSubDirectories, New String() {})
            If Mid(filePath, filePath.Length - 3, 4) = ".asm" Then
                ListBox1.Items.Add(filePath)
            End If
        Next
    End Sub

    Private Sub Button29_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button29.Click
        'Tylko DCB
        If t1.Text.Contains("DCB") Then
            Me.t1.Text = t1.Text.Replace("DCB", "db")
        End If
    End Sub

    ''' <summary>
    ''' Loads one forum section in the embedded browser according to the radio selection; with none
    ''' of the five checked, nothing is loaded.
    ''' </summary>
    Private Sub Button30_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button30.Click
        'Szybki dostep do gier
        If RadioButton1.Checked = True Then
            WebBrowser1.Navigate("http://phonemods.example/Forum-db2010-db2012--33")
        End If
        If RadioButton2.Checked = True Then
            WebBrowser1.Navigate("http://phonemods.example/Forum-db2020--34")
        End If
        If RadioButton3.Checked = True Then
            WebBrowser1.Navigate("http://phonemods.example/Forum-db3150--35")
        End If
        If RadioButton4.Checked = True Then
            WebBrowser1.Navigate("http://phonemods.example/Forum-db3200-db3210--36")
        End If
        If RadioButton5.Checked = True Then
            WebBrowser1.Navigate("http://phonemods.example/Forum-db3350--37")
        End If
    End Sub

    ''' <summary>
    ''' Runs the comment removal alone, whatever CheckBox24 says.
    ''' </summary>
    Private Sub Button24_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button24.Click
        komenty()
    End Sub

    Private Sub Button25_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button25.Click
        'Tylko SVC
        If t1.Text.Contains("SVC") Then
            Me.t1.Text = t1.Text.Replace("SVC", "SWI")
        End If
    End Sub

    ''' <summary>
    ''' Same two pairs, in the same order, as the colon step of Clean.
    ''' </summary>
    Private Sub Button26_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button26.Click
        'tylko dwukropki
        If t1.Text.Contains("                            ") Then
            Me.t1.Text = t1.Text.Replace("                            ", ":")
        End If
        If t1.Text.Contains(":            ") Then
            Me.t1.Text = t1.Text.Replace(":            ", "")
        End If
        If t1.Text.Contains(vbTab & vbTab & vbTab & vbTab) Then
            Me.t1.Text = t1.Text.Replace(vbTab & vbTab & vbTab & vbTab, ":")
        End If
        If t1.Text.Contains(":" & vbTab) Then
            Me.t1.Text = t1.Text.Replace(":" & vbTab, "")
        End If
    End Sub

    Private Sub Button32_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button32.Click
        'Define: var
        If t1.Text.Contains("+var_") Then
            Me.t1.Text = t1.Text.Replace("+var_", "-0x")
        End If
    End Sub

    Private Sub Button31_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button31.Click
        ' Define: arg
        If t1.Text.Contains("+arg_") Then
            Me.t1.Text = t1.Text.Replace("+arg_", "+0x")
        End If
    End Sub

    ''' <summary>
    ''' About text for the byte reverser, which lives in the same form as the cleaner.
    ''' </summary>
    Private Sub OProgramieToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OProgramieToolStripMenuItem1.Click
        MessageBox.Show("Developer Patch tool v0.3 beta by Obrevan" & vbNewLine & vbNewLine & "Bytes Reverser:" & vbNewLine & "Aplikacja ułatwiająca portowanie biblioteki elfpacka. Po wczytaniu liba umożliwia szybkie odwracanie bajtami adresów. Możliwy jest wybór, czy do adresu ma być dodawana wartość 1 (funkcje pisane w CODE16) lub nie ma dodawać wartości 1 (funkcje pisane w CODE32). Po wklejeniu adresu i kliknięciu przycisku odwróć, automatycznie wklei nowy adres do liba" & vbNewLine & vbNewLine & "Changelog:" & vbNewLine & "v0.1:" & vbNewLine & "*Pierwsza publiczna beta" & vbNewLine & vbNewLine & "v0.3:" & vbNewLine & "*Poprawki w algorytmie odwracania bajtów")
    End Sub


    ''' <summary>
    ''' Sets English captions on the listed controls, and any control not listed keeps its current
    ''' text. Paired items such as ZapiszToolStripMenuItem and ZapiszToolStripMenuItem1 are both
    ''' set.
    ''' </summary>
    Private Sub AngielskiToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AngielskiToolStripMenuItem.Click, AngielskiToolStripMenuItem1.Click
        ' JĘZYK ANGIELSKI
        GroupBox1.Text = "Comments options"
        Button1.Text = "Clean"
        Button24.Text = "Clean comments"
        PlikToolStripMenuItem1.Text = "File"
        PlikToolStripMenuItem.Text = "File"
        OtwórzToolStripMenuItem1.Text = "Open"
        OtwórzToolStripMenuItem.Text = "Open"
        ZapiszToolStripMenuItem.Text = "Save"
        ZapiszToolStripMenuItem1.Text = "Save"
        ZakończToolStripMenuItem.Text = "Close"
        ZakończToolStripMenuItem1.Text = "Close"
        Label3.Text = "Lib path"
        OknoToolStripMenuItem.Text = "Window"
        OknoToolStripMenuItem1.Text = "Window"
        CheckBox23.Text = "With empty lines" & vbNewLine & "after second click"
        CheckBox24.Text = "Delete comments after" & vbNewLine & "pressing the button ""Clear"""
        Button2.Text = "Clean only ADDS"
        Button3.Text = "Clean only MOVS"
        Button4.Text = "Clean only LSLS"
        Button5.Text = "Clean only ANDS"
        Button6.Text = "Delete only #"
        Button7.Text = "Clean only MOVLS"
        Button8.Text = "Clean only LSRS"
        Button9.Text = "Clean only ASRS"
        Button10.Text = "Clean only SUBS"
        Button11.Text = "Clean only MULS"
        Button12.Text = "Only unicode fix"
        Button13.Text = "Create only align"
        Button14.Text = "Define only NOP"
        Button15.Text = "Clean only NEGS"
        Button16.Text = "Clean only ORRS"
        Button17.Text = "Clean only MVNS"
        Button18.Text = "Clean only ADCS"
        Button19.Text = "Clean only SBCS"
        Button28.Text = "Change only DCD"
        Button29.Text = "Change only DCB"
        Button25.Text = "Change only SVC"
        CheckBox29.Text = "Send to EasyPorter"
        CheckBox5.Text = "Delete #"
        Button26.Text = "Insert only "":"""
        CheckBox26.Text = "Insert colons"
        Label5.Text = "Define:"
        Label6.Text = "When you click ""Clean"" define:"
        ZwiększToolStripMenuItem.Text = "Increase"
        ZwiększToolStripMenuItem1.Text = "Increase"
        ZmniejszToolStripMenuItem.Text = "Decrease"
        ZmniejszToolStripMenuItem1.Text = "Decrease"
        PokażStatusToolStripMenuItem.Text = "View Status"
        JęzykToolStripMenuItem.Text = "Language"
        InformacjeToolStripMenuItem.Text = "Info"
        InformacjeToolStripMenuItem1.Text = "Info"
        OProgramieToolStripMenuItem.Text = "About"
        OProgramieToolStripMenuItem1.Text = "About"
        StronaDomowaToolStripMenuItem.Text = "Home page"
        StronaDomowaToolStripMenuItem1.Text = "Home page"
        CheckBox18.Text = "Add +1"
        Button22.Text = "Reverse"
        Button20.Text = "Reverse and add to LIB"
        Label1.Text = "Enter adress"
        Label2.Text = "Reversed adress"
        JęzykToolStripMenuItem1.Text = "Language"
        CheckBox19.Text = "Copy to clipboard after reverse"
        Button21.Text = "Load LIB"
        Button23.Text = "Save LIB"
    End Sub

    ''' <summary>
    ''' Polish counterpart that sets the same controls as the English handler, so switching back
    ''' restores every caption the English handler changed.
    ''' </summary>
    Private Sub PolskiToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PolskiToolStripMenuItem.Click, PolskiToolStripMenuItem1.Click
        ' JĘZYK POLSKI
        GroupBox1.Text = "Opcje komentarzy"
        Button1.Text = "Czyść"
        Button24.Text = "Usuń komentarze"
        PlikToolStripMenuItem.Text = "Plik"
        PlikToolStripMenuItem1.Text = "Plik"
        OtwórzToolStripMenuItem.Text = "Otwórz"
        OtwórzToolStripMenuItem1.Text = "Otwórz"
        ZapiszToolStripMenuItem.Text = "Zapisz"
        ZapiszToolStripMenuItem1.Text = "Zapisz"
        ZakończToolStripMenuItem.Text = "Zakończ"
        ZakończToolStripMenuItem1.Text = "Zakończ"
        Label3.Text = "Podaj ścieżkę do liba"
        OknoToolStripMenuItem.Text = "Okno"
        OknoToolStripMenuItem1.Text = "Okno"
        CheckBox23.Text = "Razem z pustymi liniami" & vbNewLine & "po drugim kliknięciu"
        CheckBox24.Text = "Usuń komentarze po" & vbNewLine & "wciśnięciu przycisku ""Czyść"""
        Button2.Text = "Czyść same ADDS"
        Button3.Text = "Czyść same MOVS"
        Button4.Text = "Czyść same LSLS"
        Button5.Text = "Czyść same ANDS"
        Button6.Text = "Usuń tylko #"
        Button7.Text = "Czyść same MOVLS"
        Button8.Text = "Czyść same LSRS"
        Button9.Text = "Czyść same ASRS"
        Button10.Text = "Czyść same SUBS"
        Button11.Text = "Czyść same MULS"
        Button12.Text = "Tylko unicode fix"
        Button13.Text = "Utwórz tylko aligny"
        Button14.Text = "Zdefiniuj tylko NOP"
        Button15.Text = "Czyść same NEGS"
        Button16.Text = "Czyść same ORRS"
        Button17.Text = "Czyść same MVNS"
        Button18.Text = "Czyść same ADCS"
        Button19.Text = "Czyść same SBCS"
        Button28.Text = "Zmień tylko DCD"
        Button29.Text = "Zmień tylko DCB"
        Button25.Text = "Zmień tylko SVC"
        CheckBox29.Text = "Wyślij do EasyPortera"
        CheckBox5.Text = "Usuń #"
        Button26.Text = "Wstaw tylko "":"""
        CheckBox26.Text = "Wstaw dwukropki"
        Label5.Text = "Zdefiniuj:"
        Label6.Text = "Po kliknięciu ""Czyść"" zdefiniuj:"
        ZwiększToolStripMenuItem.Text = "Zwiększ"
        ZwiększToolStripMenuItem1.Text = "Zwiększ"
        ZmniejszToolStripMenuItem.Text = "Zmniejsz"
        ZmniejszToolStripMenuItem1.Text = "Zmniejsz"
        PokażStatusToolStripMenuItem.Text = "Pokaż status"
        JęzykToolStripMenuItem.Text = "Język"
        InformacjeToolStripMenuItem.Text = "Informacje"
        InformacjeToolStripMenuItem1.Text = "Informacje"
        OProgramieToolStripMenuItem.Text = "O programie"
        OProgramieToolStripMenuItem1.Text = "O programie"
        StronaDomowaToolStripMenuItem.Text = "Strona domowa"
        StronaDomowaToolStripMenuItem1.Text = "Strona domowa"
        CheckBox18.Text = "Dodaj +1"
        Button22.Text = "Odwróć"
        Button20.Text = "Odwróć i dodaj do LIBa"
        Label1.Text = "Podaj adres"
        Label2.Text = "Odwrócony adres"
        JęzykToolStripMenuItem1.Text = "Język"
        CheckBox19.Text = "Kopiuj do schowka po odwróceniu"
        Button21.Text = "Wczytaj LIB"
        Button23.Text = "Zapisz LIB"
    End Sub

    ''' <summary>
    ''' Loads a script into TextBox2 and mirrors it into TextBox1, with no include lines added. On a
    ''' cancelled dialog TextBox2 keeps its text, and that text is still copied into TextBox1.
    ''' </summary>
    Private Sub OtwórzToolStripMenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OtwórzToolStripMenuItem2.Click, Button33.Click
        'Zapisz i otwórz
        Dim ofd1 As OpenFileDialog = New OpenFileDialog
        ofd1.Title = "Otwórz"
        ofd1.Filter = "Skrypty ASM (*.asm)|*.asm"
        ofd1.CheckPathExists = True
        ofd1.ShowDialog(Me)
        Dim sw1 As System.IO.StreamReader
        On Error Resume Next
        sw1 = New StreamReader(ofd1.FileName)
        On Error Resume Next
        TextBox2.Text = sw1.ReadToEnd
        sw1.Close()
        TextBox1.Text = TextBox2.Text
    End Sub

    ''' <summary>
    ''' Saves TextBox2 rather than t1, overwriting an existing file.
    ''' </summary>
    Private Sub ZapiszToolStripMenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ZapiszToolStripMenuItem2.Click, Button34.Click
        ' Zapisywanie i otwieranie
        Dim sfd1 As SaveFileDialog = New SaveFileDialog
        sfd1.Title = "Save"
        sfd1.Filter = "Skrypty ASM (*.asm)|*.asm"
        sfd1.CheckPathExists = True
        sfd1.ShowDialog(Me)
        Try
            My.Computer.FileSystem.WriteAllText(sfd1.FileName, TextBox2.Text, False)
        Catch ex As Exception
            If sfd1.FileName <> "" Then MsgBox(ex.Message, MsgBoxStyle.Critical)

        End Try
    End Sub

    ''' <summary>
    ''' Accepts only file drops; any other data gets the no-drop effect.
    ''' </summary>
    Private Sub t1_DragEnter(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles t1.DragEnter
        ' Efekty po najechaniu plikiem
        If e.Data.GetDataPresent(DataFormats.FileDrop) Then
            e.Effect = DragDropEffects.All
        Else
            e.Effect = DragDropEffects.None
        End If
    End Sub

    ''' <summary>
    ''' Each dropped file replaces t1 with the two include lines plus its content, so after several
    ''' files t1 shows the last one read.
    ''' </summary>
    Private Sub t1_DragDrop(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles t1.DragDrop
        ' Drag & Drop
        Dim lib_bottom As String = "include ""x.inc"""
        Dim lib_top As String
        lib_top = "include""" & libbox.Text & """"
        Dim files As String() = e.Data.GetData(DataFormats.FileDrop, False)
        Dim tmp1 As String


        For Each tmp1 In files

            Dim sw1 As System.IO.StreamReader
            sw1 = New StreamReader(tmp1)
            ' Resume Next takes effect from here, so it covers the read and close but not the
            ' first New StreamReader.
            On Error Resume Next
            t1.Text = lib_top & vbCrLf & lib_bottom & vbCrLf & sw1.ReadToEnd()
            sw1.Close()
        Next
    End Sub
    ''' <summary>
    ''' Removes zero-length lines by round-tripping t1 through temp.t1 in the temporary
    ''' folder, which is overwritten each time and left in place. Lines holding only spaces or
    ''' tabs are kept. Every kept line ends with CR LF, the last included, and an empty t1 stays
    ''' empty. A failure writing the file is not caught here and ends the calling handler.
    ''' </summary>
    Private Sub pustelinie()
        ' Usuwanie pustych linii
        Dim kompilacja01 As String = IO.Path.Combine(IO.Path.GetTempPath(), "temp.t1")
        My.Computer.FileSystem.WriteAllText(kompilacja01, t1.Text, False)
        Dim dlugosc1 As Long, nazwa1 As String
        dlugosc1 = 0
        nazwa1 = ""
        If System.IO.File.Exists(kompilacja01) Then
            Dim instr1 As String
            Dim sw1 As System.IO.StreamReader
            sw1 = New System.IO.StreamReader(kompilacja01)
            ' ReadLine accepts CR, LF or CR LF, so mixed line endings all come out as CR LF.
            Do While sw1.Peek <> -1
                instr1 = sw1.ReadLine()
                If Len(instr1) <> 0 Then
                    nazwa1 = nazwa1 + instr1 + vbCrLf
                End If
            Loop
            sw1.Close()
        End If
        t1.Text = nazwa1

    End Sub
    ''' <summary>
    ''' Cuts each line of t1 at its first ';', using the same temp file as pustelinie, and keeps the
    ''' text before it, trailing spaces included. A line that starts with ';' becomes empty but
    ''' stays. Example: 'MOV R0, R1 ; copy' gives 'MOV R0, R1 '.
    ''' </summary>
    Private Sub komenty()
        'Usuwanie komentarzy
        Dim kompilacja01 As String = IO.Path.Combine(IO.Path.GetTempPath(), "temp.t1")
        My.Computer.FileSystem.WriteAllText(kompilacja01, t1.Text, False)
        Dim dlugosc1 As Long, nazwa1 As String
        dlugosc1 = 0
        nazwa1 = ""
        If System.IO.File.Exists(kompilacja01) Then
            Dim instr1 As String
            Dim sw1 As System.IO.StreamReader
            sw1 = New System.IO.StreamReader(kompilacja01)
            Do While sw1.Peek <> -1
                instr1 = sw1.ReadLine()
                ' InStr is 1-based and returns 0 when there is no ';', so Left keeps position
                ' minus one characters: a ';' at 12 keeps the first 11.
                dlugosc1 = InStr(instr1, ";")
                If dlugosc1 = 0 Then
                    nazwa1 = nazwa1 + instr1 + vbCrLf
                Else
                    nazwa1 = nazwa1 + Strings.Left(instr1, CInt(dlugosc1 - 1)) + vbCrLf
                End If

            Loop
            sw1.Close()
        End If
        ' Every output line ends in CR LF, the last included, and an empty t1 stays empty.
        t1.Text = nazwa1
    End Sub

    ''' <summary>
    ''' Refreshes the strip's value slots 1, 3, 5 and 7 with the selected character count, line
    ''' count, line and column. Before the show-status handler has added the items, the indexing
    ''' throws and the empty Catch ignores it, so the calling events show nothing.
    ''' </summary>
    Private Sub AktualnaPozycja()

        Dim pozycja As Integer = t1.SelectionStart
        Dim iloscLinii As Integer = t1.GetLineFromCharIndex(pozycja) 'pierwsza zaznaczona linia 
        Dim zaznaczono As Integer = t1.SelectionLength - (t1.GetLineFromCharIndex(pozycja + t1.SelectionLength) - iloscLinii) * 2

        Try
            ' Items are addressed by index, so the order in which the show-status handler adds
            ' them must be kept.
            ss.Items.Item(1).Text = zaznaczono & " znaków"
            ss.Items.Item(3).Text = t1.Lines.Length.ToString
            ' An Integer used as a condition is True for any nonzero value, so this branch handles
            ' a non-empty selection.
            If zaznaczono Then
                Dim koniec As Integer = t1.SelectionStart + t1.SelectionLength
                ' Line and column are 1-based and taken at the selection end. With the end at
                ' index 12 on a line starting at 10, the column is 12 - 10 + 1 = 3.
                ss.Items.Item(5).Text = t1.GetLineFromCharIndex(koniec) + 1
                ss.Items.Item(7).Text = (koniec - t1.GetFirstCharIndexOfCurrentLine() + 1)
            Else
                ss.Items.Item(5).Text = (t1.GetLineFromCharIndex(pozycja) + 1)
                ss.Items.Item(7).Text = t1.SelectionStart - t1.GetFirstCharIndexOfCurrentLine() + 1
            End If

        Catch ex As Exception

        End Try

    End Sub
    ''' <summary>
    ''' Many events route here, so the status follows clicks, typing, caret moves and mouse capture
    ''' changes.
    ''' </summary>
    Private Sub t1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles t1.Click, t1.TextChanged, t1.CursorChanged, t1.MouseCaptureChanged, t1.DoubleClick
        AktualnaPozycja()
    End Sub

    Private Sub t1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles t1.KeyDown, t1.KeyUp
        AktualnaPozycja()
    End Sub

    ''' <summary>
    ''' The first click attaches ss to the form and adds eight items: captions at even indices and
    ''' empty value slots at odd indices, which AktualnaPozycja fills. Later clicks only refresh.
    ''' </summary>
    Private Sub PokażStatusToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PokażStatusToolStripMenuItem.Click
        If pokaz1 = 0 Then
            ss.Parent = Me
            ss.Visible = True
            ss.Items.Add("Zaznaczono: ")
            ss.Items.Add("")
            ss.Items.Add("  Ilość linii:")
            ss.Items.Add("")
            ss.Items.Add("  Pozycja:")
            ss.Items.Add("")
            ss.Items.Add("  x")
            ss.Items.Add("")
        End If
        AktualnaPozycja()
        pokaz1 = 1
    End Sub
End Class
