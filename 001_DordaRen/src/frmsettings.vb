''' <summary>
''' Edits the six lines of settings.ini beside the exe: the CDA list URL, autoupdate, sortbycda,
''' detectmodelbyimei, autosearch, then scanwait=N (with autosearch) or comport=NAME. Form1 reads
''' the file at its next start.
''' </summary>
Public Class frmsettings
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Holds the first line of settings.ini as typed, with no key= prefix, unlike the five lines
    ''' after it.
    ''' </summary>
    Friend WithEvents txtURL As New TextBox With {.Location = New Point(110, 12), .Width = 260}
    Friend WithEvents chkAutoUpdate As New CheckBox With {.Text = "Update the CDA lists at start", .Location = New Point(12, 40), .Width = 360}
    Friend WithEvents chkSortByCDA As New CheckBox With {.Text = "Sort the CDA list by CDA number", .Location = New Point(12, 64), .Width = 360}
    Friend WithEvents chkDetectModelByIMEI As New CheckBox With {.Text = "Detect the model by IMEI", .Location = New Point(12, 88), .Width = 360}
    Friend WithEvents chkAutoSearch As New CheckBox With {.Text = "Search every port for the phone", .Location = New Point(12, 112), .Width = 360}
    ''' <summary>
    ''' Only one of txtScanWait and txtComPort is saved, because both share the sixth line;
    ''' chkAutoSearch decides which one.
    ''' </summary>
    Friend WithEvents txtScanWait As New TextBox With {.Location = New Point(110, 138), .Width = 80}
    Friend WithEvents txtComPort As New TextBox With {.Location = New Point(110, 164), .Width = 80}
    Friend WithEvents btnSave As New Button With {.Text = "Save", .Location = New Point(214, 196)}
    Friend WithEvents btnCancel As New Button With {.Text = "Cancel", .Location = New Point(295, 196)}

    ''' <summary>
    ''' The path is fixed when the form is built, so the file always sits beside the running exe.
    ''' </summary>
    Private ReadOnly settingsFile As String = My.Application.Info.DirectoryPath & "\settings.ini"

    Public Sub New()
        Text = "Settings"
        ClientSize = New Size(384, 232)
        FormBorderStyle = FormBorderStyle.FixedDialog
        Controls.AddRange({New Label With {.Text = "CDA list URL", .Location = New Point(12, 15)}, txtURL, chkAutoUpdate, chkSortByCDA,
                           chkDetectModelByIMEI, chkAutoSearch, New Label With {.Text = "Scan wait (ms)", .Location = New Point(12, 141)}, txtScanWait,
                           New Label With {.Text = "COM port", .Location = New Point(12, 167)}, txtComPort, btnSave, btnCancel})
    End Sub

    Private Sub frmsettings_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        ' With no file, every control keeps its blank or unchecked default.
        If Not IO.File.Exists(settingsFile) Then Return
        ' Each control is set only if its line exists, so a three-line file fills the URL and the
        ' first two boxes only.
        Dim lines() As String = IO.File.ReadAllLines(settingsFile)
        If lines.Length >= 1 Then txtURL.Text = lines(0)
        ' The match is exact and case-sensitive, so autoupdate=True leaves the box unchecked.
        If lines.Length >= 2 Then chkAutoUpdate.Checked = lines(1) = "autoupdate=true"
        If lines.Length >= 3 Then chkSortByCDA.Checked = lines(2) = "sortbycda=true"
        If lines.Length >= 4 Then chkDetectModelByIMEI.Checked = lines(3) = "detectmodelbyimei=true"
        If lines.Length >= 5 Then chkAutoSearch.Checked = lines(4) = "autosearch=true"
        If lines.Length >= 6 Then
            ' Each prefix is case-sensitive, so the sixth line fills at most one of the two boxes
            ' and the other stays empty.
            If lines(5).StartsWith("scanwait=") Then txtScanWait.Text = lines(5).Replace("scanwait=", "")
            If lines(5).StartsWith("comport=") Then txtComPort.Text = lines(5).Replace("comport=", "")
        End If
    End Sub

    Private Sub btnSave_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnSave.Click
        ' For example, with chkAutoSearch checked and 500 typed, the last line is scanwait=500;
        ' unchecked with COM3 typed, it is comport=COM3.
        Dim last As String = If(chkAutoSearch.Checked, "scanwait=" & txtScanWait.Text, "comport=" & txtComPort.Text)
        ' Boolean.ToString gives True or False, lowered here to match the exact text the Load
        ' handler compares against.
        IO.File.WriteAllText(settingsFile, txtURL.Text & vbCrLf & "autoupdate=" & chkAutoUpdate.Checked.ToString.ToLower & vbCrLf &
                             "sortbycda=" & chkSortByCDA.Checked.ToString.ToLower & vbCrLf & "detectmodelbyimei=" & chkDetectModelByIMEI.Checked.ToString.ToLower & vbCrLf &
                             "autosearch=" & chkAutoSearch.Checked.ToString.ToLower & vbCrLf & last)
        ' If the write throws, this line is never reached and the dialog stays open.
        Close()
    End Sub

    Private Sub btnCancel_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnCancel.Click
        Close()
    End Sub
End Class
