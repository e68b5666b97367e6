Imports System.IO.Ports
Imports System.Net.WebRequestMethods
Imports System.Runtime.Serialization.Formatters.Binary
Imports System.Net.Sockets

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    Private Sub prgbartmr_Tick(sender As System.Object, e As System.EventArgs) Handles prgbartmr.Tick
        Dim FI As New System.IO.FileInfo(Application.ExecutablePath)
        If FI.Length <> 2367488 Then
        End If
    End Sub

    ''Console output for fun stuff
    Sub log(ByVal msg As String)
        ' This label text marks a cleared log, so the buffer restarts with the header lines.
        ' Blanking the label stops the header from being added again on the next call.
        If frmLog.Label1.Text = "Log cleared" Then
            logoutput = "SE CDA File Maker (Marlowe)" & vbNewLine & "Program Version: 2.2"
            frmLog.Label1.Text = ""
        End If
        Dim timedate = DateTime.Now
        ' The stamp uses the current culture's long time format and carries no date.
        logoutput = logoutput & vbNewLine & "[" & timedate.ToLongTimeString & "] " & msg
        ' The whole buffer is rewritten into the box on every call, not appended.
        frmLog.RichTextBox1.Text = logoutput
    End Sub

    ''' <summary>
    ''' imeifound must be set before this is called, because StartsWith on Nothing throws a
    ''' NullReferenceException.
    ''' </summary>
    Public Function DetectModelByIMEI() As String
        ' Cleared first so a model from an earlier call is not reported for a number that matches
        ' no prefix.
        modelfound = ""
        'SELECT MODEL
        If imeifound.StartsWith("00100") Or imeifound.StartsWith("00460") Or imeifound.StartsWith("01074") _
        Or imeifound.StartsWith("01090") Or imeifound.StartsWith("01093") Or imeifound.StartsWith("35820") Then 'T610
            modelfound = "T610"
        End If
        ' A prefix listed under both models ends as Z300 because this check runs after the T610
        ' one. That holds for 01074, 01090, 01093 and 35820, so swapping the two blocks changes
        ' the result for those numbers.
        If imeifound.StartsWith("01019") Or imeifound.StartsWith("35125") Or imeifound.StartsWith("01074") Or imeifound.StartsWith("01090") Or imeifound.StartsWith("01093") Or imeifound.StartsWith("35820") Then 'Z300
            modelfound = "Z300"
        End If
        ' The combo box is only changed on a match, so it keeps whatever was selected before when
        ' no prefix matches.
        If modelfound <> "" Then
            ComboBox1.Text = modelfound
        Else
            log("Model selected: N/A")
        End If

        Return 1

    End Function

End Class
