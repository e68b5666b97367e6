''' <summary>
''' Builds a small XML menu-item document in the ShowCode text box and lets the user save it to a
''' file. Label3's text serves as the mode flag shared by the handlers: Button5 sets "1" for an item
''' with a text label, and Button3 sets "2" for an item with an icon file. Button4 reads that flag
''' and runs the matching check. Only when the check's inputs are filled in does it call run, which
''' regenerates the XML. Button1 then writes whatever ShowCode holds to the chosen file.
''' </summary>
Public Class Form1
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        OpenItm.ShowDialog()
        ShowCode.Text = My.Computer.FileSystem.ReadAllText(OpenItm.FileName)

    End Sub

    ''' <summary>
    ''' Both mode-specific input groups start hidden, so a mode button must be clicked before either
    ''' set of fields appears.
    ''' </summary>
    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        AlwaysOn.Start()
        Label2.Visible = False
        TextBox1.Visible = False
        Label1.Visible = False
        EditLabel1.Visible = False
    End Sub

    Private Sub Button1_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' Writes only when the dialog returns OK, and the False argument overwrites an existing
        ' file instead of appending to it.
        If SaveFileDialog1.ShowDialog() = DialogResult.OK Then
            My.Computer.FileSystem.WriteAllText(SaveFileDialog1.FileName, ShowCode.Text, False)
        End If
    End Sub

    Private Sub Button2_Click_2(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        About.Show()
    End Sub

    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        ' Any Label3 text other than "1", "2" or "Label3" makes this click do nothing.
        If (Label3.Text = "1") Then
            chanceone()
        ElseIf (Label3.Text = "2") Then
            chancetwo()
        ElseIf (Label3.Text = "Label3") Then
            MsgBox("Please select either .png file or a text file", MsgBoxStyle.Information)
        End If
    End Sub

    Private Const nLine As String = vbCrLf
    Private Sub chanceone()
        ' "Button text" is compared as a placeholder, so leaving it unchanged counts as missing
        ' input just like an empty action field.
        If (EditLabel1.Text = "Button text") Or editlabel2.Text = "" Then
            MsgBox("Please enter a name for the button on your phone and/or give it an operation", MsgBoxStyle.Information)
        Else
            run()
        End If
    End Sub
    Private Sub chancetwo()
        If editlabel2.Text = "" Or TextBox1.Text = "For example walkman.png" Then
            MsgBox("Please enter a file name for the .png file and/or give it an operation", MsgBoxStyle.Information)
        Else
            run()
        End If

    End Sub
    ''' <summary>
    ''' Rebuilds ShowCode from the header every time, so any hand edits in the box are replaced.
    ''' SecurityElement.Escape turns characters such as &amp; and quotes into entities, so a label
    ''' "A&amp;B" is written as str="A&amp;amp;B".
    ''' </summary>
    Private Sub run()

        ShowCode.Text = "<?xml version=""1.0"" encoding=""UTF-8""?>" + nLine + "<MenuItem version=""1.0"">"
        If (Label3.Text = "1") Then
            ShowCode.Text = ShowCode.Text + nLine + "<item_text>" + nLine + "<TEXT default_lang=""en"" str=""" + Security.SecurityElement.Escape(EditLabel1.Text) + """/>" + nLine + "</item_text>"
        ElseIf (Label3.Text = "2") Then
            ShowCode.Text = ShowCode.Text + nLine + "<item_icon>" + nLine + "<LEFT str=""" + Security.SecurityElement.Escape(TextBox1.Text) + """ />" + nLine + "</item_icon>"
        End If

        ShowCode.Text = ShowCode.Text + nLine + "<item_help />" + nLine + "<item_action>" + nLine + "<ACTION type=""Internal"" str=""" + Security.SecurityElement.Escape(editlabel2.Text) + """ />*" + nLine + "</item_action>" + nLine + "</MenuItem>"

    End Sub

    Private Sub number1()

    End Sub

    Private Sub number2()

    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        OpenPNG.ShowDialog()
    End Sub

    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        Label2.Visible = False
        TextBox1.Visible = False
        Label1.Visible = True
        EditLabel1.Visible = True
        ' Text mode: run will emit an item_text element from EditLabel1.
        Label3.Text = "1"
    End Sub

    Private Sub Button3_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        Label1.Visible = False
        EditLabel1.Visible = False
        Label2.Visible = True
        TextBox1.Visible = True
        ' Icon mode: run will emit an item_icon element from TextBox1.
        Label3.Text = "2"

    End Sub

    Private Sub AlwaysOn_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AlwaysOn.Tick

    End Sub
End Class
