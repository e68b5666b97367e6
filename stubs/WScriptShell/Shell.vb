' Stand-in for the COM object WScript.Shell (there is no COM here): CreateObject("WScript.Shell")
' finds this class by its ProgId. Only Run, the member the programs call, is here.
Imports System.Runtime.InteropServices

<ProgId("WScript.Shell")>
Public Class Shell
    ''' <summary>
    ''' Runs a command line (program, then its arguments) with its window hidden when windowStyle
    ''' is 0, and waits for it to end when waitOnReturn is true. Returns the exit code, or 0 when
    ''' it does not wait. Mono reads "\" in the arguments as an escape, so each is doubled to reach
    ''' the program as Windows passes it.
    ''' </summary>
    Public Function Run(command As String, Optional windowStyle As Integer = 1, Optional waitOnReturn As Boolean = False) As Integer
        command = command.Trim()
        Dim split As Integer
        If command.StartsWith("""") Then
            split = command.IndexOf(""""c, 1) + 1
        Else
            split = command.IndexOf(" "c)
            If split < 0 Then split = command.Length
        End If
        Dim info As New Diagnostics.ProcessStartInfo(command.Substring(0, split).Trim(""""c), command.Substring(split).Trim().Replace("\", "\\")) With {
            .UseShellExecute = False,
            .CreateNoWindow = windowStyle = 0
        }
        Using p = Diagnostics.Process.Start(info)
            If Not waitOnReturn Then Return 0
            p.WaitForExit()
            Return p.ExitCode
        End Using
    End Function
End Class
