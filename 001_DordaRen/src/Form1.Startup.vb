' Sets up the main form at startup and keeps its companion windows in place. On load it reads
' settings.ini beside the executable, writing a six-line default first if the file is missing, and
' takes values from it by line position. When the form is shown it reads the file again for the
' custom list URL and the sort setting, runs UpdateCDAListCodeCustom and then LoadCDAList. Moving
' the form moves four companion forms with it, and closing it closes frmReg. DetermineRegion fills
' ComboBox2 with a region name chosen from langcurrent and the model family of modelfound.
Imports System.IO
Imports System.Security.Cryptography
Imports System.Media
Imports System.Drawing.Imaging
Imports System.IO.Ports

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

#Region "Variable Definitions"

#Region "Winmo Model Variables"
#End Region
#End Region
#Region "Winmo Write Code"

    ''' <summary>
    ''' The result is written to ComboBox2 and the return value is always "1". A region is set only
    ''' when langcurrent exactly equals one of the fixed lists, with the same order, spelling and ",
    ''' " separators. For example, "English, Russian" gives RUSSIA for either family, and an
    ''' unmatched string leaves ComboBox2 empty.
    ''' </summary>
    Function DetermineRegion() As String
        ' Clearing first means a region left over from an earlier call cannot survive when nothing
        ' matches now.
        If Not ComboBox2.Text = "" Then ComboBox2.Text = ""
        ' Or, unlike OrElse, evaluates both Contains calls, so both model lists must exist even
        ' when the first one already matches.
        If DB3150models.Contains(modelfound) = True Or DB3210models.Contains(modelfound) = True Then
            If langcurrent = "Albanian, Bulgarian, Croatian, English, French, German, Greek, Italian, Romanian, Russian" Then ComboBox2.Text = "ADRIATIC"
            If langcurrent = "American English, Brazilian Portuguese, Canadian French, Dutch, French, Latin American Spanish, Spanish" Then ComboBox2.Text = "AMERICA"
            If langcurrent = "Chinese Simplified, Dutch, English, French, German, Indonesian-Bahasar, Malay, Philippine-Tagalog, Thai, Vietnamese" Then ComboBox2.Text = "APAC-ANZ"
            If langcurrent = "English, Estonian, Latvian, Lithuanian, Russian" Then ComboBox2.Text = "BALTIC"
            If langcurrent = "Arabic, English, Persian-Farsi, Russian, Turkish, Ukrainian" Then ComboBox2.Text = "C-ASIA"
            If langcurrent = "Croatian, Czech, English, German, Hungarian, Polish, Serbian, Slovakian, Slovenian" Then ComboBox2.Text = "CENTRAL-EUROPE"
            If langcurrent = "English, French" Then ComboBox2.Text = "FRANCE"
            If langcurrent = "Chinese Traditional Hong Kong, English" Then ComboBox2.Text = "HONG-KONG"
            If langcurrent = "English, Hebrew, Russian" Then ComboBox2.Text = "ISRAEL"
            If langcurrent = "Albanian, Arabic, Croatian, Danish, English, Finnish, Icelandic, Norwegian, Swedish, Turkish" Then ComboBox2.Text = "NORDIC"
            If langcurrent = "English, Russian" Then ComboBox2.Text = "RUSSIA"
            If langcurrent = "English, Filipino, French, Hebrew, Hindi, Persian-Farsi, Russian" Then ComboBox2.Text = "S-ASIA-LEVAN"
            If langcurrent = "Dutch, English, German, Persian-Farsi, Portuguese, Sesotho, Zulu" Then ComboBox2.Text = "S-CENTR-AFR"
            If langcurrent = "Albanian, Bulgarian, Croatian, English, Greek, Hungarian, Macedonian, Romanian, Russian, Serbian" Then ComboBox2.Text = "S-E-EUROPE"
            If langcurrent = "Chinese Traditional Taiwan, English" Then ComboBox2.Text = "TAIWAN"
        End If
        ' This family uses underscore-style names and its own language sets. It runs after the
        ' first block, so a model that is in both lists ends with this block's value whenever a
        ' string here matches.
        If DB2020models.Contains(modelfound) = True Or PNX5230models.Contains(modelfound) = True Then
            If langcurrent = "American English, Canadian French, Latin American Spanish" Then ComboBox2.Text = "AMERICA_1"
            If langcurrent = "American English, Brazilian Portuguese, Latin American Spanish" Then ComboBox2.Text = "AMERICA_2"
            If langcurrent = "Chinese Simplified, Dutch, English, French, German" Then ComboBox2.Text = "ANZ"
            If langcurrent = "Chinese Simplified, English, Indonesian-Bahasar, Malay, Philippine-Tagalog, Vietnamese" Then ComboBox2.Text = "APAC"
            If langcurrent = "English, Estonian, Latvian, Lithuanian, Russian" Then ComboBox2.Text = "BALTIC"
            If langcurrent = "Arabic, English, Russian, Turkish, Ukrainian" Then ComboBox2.Text = "C_ASIA"
            If langcurrent = "Czech, English, Hungarian, Polish, Slovakian" Then ComboBox2.Text = "CENT_EUROPE"
            If langcurrent = "Chinese Simplified, English" Then ComboBox2.Text = "CHINA"
            If langcurrent = "English, French, Portuguese, Spanish" Then ComboBox2.Text = "EUROPE_1"
            If langcurrent = "English, French, German, Sesotho, Turkish, Zulu" Then ComboBox2.Text = "EUROPE_2"
            If langcurrent = "Danish, Dutch, English, French, German" Then ComboBox2.Text = "EUROPE_3"
            If langcurrent = "Danish, English, Finnish, Icelandic, Norwegian, Swedish" Then ComboBox2.Text = "EUROPE_4"
            If langcurrent = "English, French, German, Italian" Then ComboBox2.Text = "EUROPE_5"
            ' Here FRANCE requires "American English, French", whereas the first family maps
            ' "English, French" to FRANCE.
            If langcurrent = "American English, French" Then ComboBox2.Text = "FRANCE"
            If langcurrent = "Chinese Traditional Hong Kong, English" Then ComboBox2.Text = "HONG_KONG"
            If langcurrent = "Arabic, English, French, Hindi, Persian-Farsi, Russian" Then ComboBox2.Text = "INDIA"
            If langcurrent = "Arabic, English, French, Persian-Farsi" Then ComboBox2.Text = "M_EAST_N_AFR"
            If langcurrent = "Albanian, Bulgarian, English, Greek, Macedonian, Romanian" Then ComboBox2.Text = "MEDITERR"
            If langcurrent = "English, Russian" Then ComboBox2.Text = "RUSSIA"
            If langcurrent = "Arabic, English, French, Hebrew, Persian-Farsi, Russian" Then ComboBox2.Text = "S_ASIA_LEVAN"
            If langcurrent = "Albanian, Croatian, English, Hungarian, Serbian, Slovenian" Then ComboBox2.Text = "S_E_EUROPE"
            If langcurrent = "Chinese Traditional Taiwan, English" Then ComboBox2.Text = "TAIWAN"
            If langcurrent = "English, Thai" Then ComboBox2.Text = "THAI"
        End If
        ' Callers get no status from this value, because it is the same on every path.
        Return "1"
    End Function

#End Region
#Region "Security Code Generator System"
    ''' <summary>
    ''' Closing frmReg here ties its lifetime to the main form.
    ''' </summary>
    Private Sub Form1_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        frmReg.Close()
    End Sub
#End Region

#Region "Form Movement"
    ''' <summary>
    ''' The positions are held as strings and turned back into numbers by implicit conversion when
    ''' added. With the form at (100,50), frmLog goes to (100,267), frmPreview to (565,267), frmLang
    ''' to (-268,50) and frmChat to (-268,267).
    ''' </summary>
    Private Sub Form1_Move(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Move
        Dim xloc As String = MyBase.Location.X.ToString
        Dim yloc As String = MyBase.Location.Y.ToString
        frmLog.Location = New Point(xloc, yloc + 217)
        frmPreview.Location = New Point(xloc + 465, yloc + 217)
        frmLang.Location = New Point(xloc - 368, yloc)
        frmChat.Location = New Point(xloc - 368, yloc + 217)
    End Sub
#End Region
#Region "Form Initiation"
    ''' <summary>
    ''' Shown fires after Load, so FormShown sees the settings file that Load has already created or
    ''' parsed.
    ''' </summary>
    Private Sub Form1_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        FormShown()
    End Sub

    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ComboBox1.Text = "C510"
        If My.Computer.FileSystem.FileExists(My.Application.Info.DirectoryPath & "\settings.ini") = True Then
            Dim settings() As String = System.IO.File.ReadAllLines(My.Application.Info.DirectoryPath & "\settings.ini")
            If settings.Length >= 1 Then If Not settings(0) = "" Then URLCDALISTS = settings(0)
            ' The whole line is stored, for example "detectmodelbyimei=false", and no key or value
            ' is split out.
            If settings.Length >= 4 Then If Not settings(3) = "" Then imeidetectmodel = settings(3)
            If settings.Length >= 5 Then
                If Not settings(4) = "" Then
                    If settings(4) = "autosearch=true" Then
                        If settings.Length >= 6 Then
                            If Not settings(5) = "" Then
                                ' The prefix test omits "=", but Replace removes "scanwait=". So
                                ' "scanwait=150" leaves scanwait as "150".
                                If settings(5).StartsWith("scanwait") Then scanwait = settings(5).Replace("scanwait=", "")
                            End If
                        End If
                    Else
                        If settings.Length >= 6 Then
                            If Not settings(5) = "" Then
                                If settings(5).StartsWith("comport=") Then comport1 = settings(5).Replace("comport=", "")
                            End If
                        End If
                    End If
                End If
            End If
        Else
            My.Computer.FileSystem.WriteAllText(My.Application.Info.DirectoryPath & "\settings.ini", "http://cdahost.example/cdalists/" & vbCrLf & "autoupdate=true" & vbCrLf & "sortbycda=false" & vbCrLf & "detectmodelbyimei=false" & vbCrLf & "autosearch=true" & vbCrLf & "scanwait=150", False)
            Dim settings() As String = System.IO.File.ReadAllLines(My.Application.Info.DirectoryPath & "\settings.ini")
            If settings.Length >= 1 Then If Not settings(0) = "" Then URLCDALISTS = settings(0)
            If settings.Length >= 4 Then If Not settings(3) = "" Then imeidetectmodel = settings(3)
            If settings.Length >= 5 Then
                If Not settings(4) = "" Then
                    If settings(4) = "autosearch=true" Then
                        If settings.Length >= 6 Then
                            If Not settings(5) = "" Then
                                If settings(5).StartsWith("scanwait") Then scanwait = settings(5).Replace("scanwait=", "")
                            End If
                        End If
                    Else
                        If settings.Length >= 6 Then
                            If Not settings(5) = "" Then
                                If settings(5).StartsWith("comport=") Then comport1 = settings(5).Replace("comport=", "")
                            End If
                        End If
                    End If
                End If
            End If
        End If
        ' The cdalists folder and an updatelists.ini containing "All" are created only when they
        ' are missing, so existing contents are kept.
        If Not My.Computer.FileSystem.DirectoryExists(My.Application.Info.DirectoryPath & "\cdalists\") = True Then My.Computer.FileSystem.CreateDirectory(My.Application.Info.DirectoryPath & "\cdalists\")
        If Not My.Computer.FileSystem.FileExists(My.Application.Info.DirectoryPath & "\updatelists.ini") Then My.Computer.FileSystem.WriteAllText(My.Application.Info.DirectoryPath & "\updatelists.ini", "All", False)
    End Sub

    Public Function FormShown() As String
        If My.Computer.FileSystem.FileExists(My.Application.Info.DirectoryPath & "\settings.ini") = True Then
            Dim settings() As String = System.IO.File.ReadAllLines(My.Application.Info.DirectoryPath & "\settings.ini")
            ' The second test adds nothing, so the condition holds whenever the file has at least
            ' two lines.
            If settings.Length >= 2 Or settings.Length >= 3 Then
                If Not settings(1) = "" Then
                    URLCDALISTSCUSTOM = settings(1)
                    UpdateCDAListCodeCustom()
                End If
            End If
            If settings.Length >= 3 Then If Not settings(2) = "" Then sortset = settings(2)
        Else
            ' This path runs only if settings.ini is absent when the form is shown. Its first line
            ' differs from the default written in Form1_Load.
            My.Computer.FileSystem.WriteAllText(My.Application.Info.DirectoryPath & "\settings.ini", "http://cdamirror.example/cdalists/" & vbCrLf & "autoupdate=true" & vbCrLf & "sortbycda=false" & vbCrLf & "detectmodelbyimei=false" & vbCrLf & "autosearch=true" & vbCrLf & "scanwait=150", False)
            Dim settings() As String = System.IO.File.ReadAllLines(My.Application.Info.DirectoryPath & "\settings.ini")
            If settings.Length >= 2 Then
                If Not settings(1) = "" Then
                    URLCDALISTSCUSTOM = settings(1)
                    UpdateCDAListCodeCustom()
                End If
            End If
            If settings.Length >= 3 Then If Not settings(2) = "" Then sortset = settings(2)
        End If
        ' LoadCDAList runs on every path, after any custom list update.
        LoadCDAList()
        ' The returned "1" carries no status.
        Return "1"
    End Function

#End Region
End Class
