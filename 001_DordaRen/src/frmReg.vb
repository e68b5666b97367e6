Public Class frmReg
    Private emailfromfile As String
    Private keyfromfile As String

    Public Function Restart1() As String
        Application.Restart()
        Return 1
    End Function
    Private Sub strttmr_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles strttmr.Tick

        Dim fInfo As New IO.FileInfo(Application.ExecutablePath)
        If Not fInfo.Length = 2367488 Then
            Me.Close()
        End If


    End Sub

    Private Sub Remember(name As String, serial As String)
        Try

            My.Computer.FileSystem.WriteAllText(My.Application.Info.DirectoryPath & "\key.txt", "E-mail=" & TextBox1.Text & vbNewLine & "Key=" & TextBox2.Text, False)
            If My.Computer.FileSystem.FileExists(My.Application.Info.DirectoryPath & "\key.txt") Then
                Dim lines() As String = IO.File.ReadAllLines(My.Application.Info.DirectoryPath & "\key.txt")
                If lines.Length >= 1 Then
                    If Not lines(0) = "" Then
                        emailfromfile = lines(0)
                        If emailfromfile.StartsWith("E-mail=") Then
                            emailfromfile = emailfromfile.Replace("E-mail=", "")
                        Else : emailfromfile = ""
                        End If
                    End If
                End If
                If lines.Length >= 2 Then
                    If Not lines(1) = "" Then
                        keyfromfile = lines(1)
                        If keyfromfile.StartsWith("Key=") Then
                            keyfromfile = keyfromfile.Replace("Key=", "")
                        Else : keyfromfile = ""
                        End If
                    End If
                End If
            Else
                My.Computer.FileSystem.WriteAllText(My.Application.Info.DirectoryPath & "\key.txt", "E-mail=" & vbNewLine & "Key=", False)
                Dim lines() As String = IO.File.ReadAllLines(My.Application.Info.DirectoryPath & "\key.txt")
                If lines.Length >= 1 Then
                    If Not lines(0) = "" Then
                        emailfromfile = lines(0)
                        If emailfromfile.StartsWith("E-mail=") Then
                            emailfromfile = emailfromfile.Replace("E-mail=", "")
                        Else : emailfromfile = ""
                        End If
                    End If
                End If
                If lines.Length >= 2 Then
                    If Not lines(1) = "" Then
                        keyfromfile = lines(1)
                        If keyfromfile.StartsWith("Key=") Then
                            keyfromfile = keyfromfile.Replace("Key=", "")
                        Else : keyfromfile = ""
                        End If
                    End If
                End If
            End If
        Catch ex As Exception
        End Try
    End Sub
    Private Sub frmReg_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        If My.Computer.FileSystem.FileExists(My.Application.Info.DirectoryPath & "\key.txt") Then
            Dim lines() As String = IO.File.ReadAllLines(My.Application.Info.DirectoryPath & "\key.txt")
            If lines.Length >= 1 Then
                If Not lines(0) = "" Then
                    emailfromfile = lines(0)
                    If emailfromfile.StartsWith("E-mail=") Then
                        emailfromfile = emailfromfile.Replace("E-mail=", "")
                    Else : emailfromfile = ""
                    End If
                End If
            End If
            If lines.Length >= 2 Then
                If Not lines(1) = "" Then
                    keyfromfile = lines(1)
                    If keyfromfile.StartsWith("Key=") Then
                        keyfromfile = keyfromfile.Replace("Key=", "")
                    Else : keyfromfile = ""
                    End If
                End If
            End If
        Else
            My.Computer.FileSystem.WriteAllText(My.Application.Info.DirectoryPath & "\key.txt", "E-mail=" & vbNewLine & "Key=", False)
            Dim lines() As String = IO.File.ReadAllLines(My.Application.Info.DirectoryPath & "\key.txt")
            If lines.Length >= 1 Then
                If Not lines(0) = "" Then
                    emailfromfile = lines(0)
                    If emailfromfile.StartsWith("E-mail=") Then
                        emailfromfile = emailfromfile.Replace("E-mail=", "")
                    Else : emailfromfile = ""
                    End If
                End If
            End If
            If lines.Length >= 2 Then
                If Not lines(1) = "" Then
                    keyfromfile = lines(1)
                    If keyfromfile.StartsWith("Key=") Then
                        keyfromfile = keyfromfile.Replace("Key=", "")
                    Else : keyfromfile = ""
                    End If
                End If
            End If
        End If
        Try
            If Not keyfromfile = "" Then
                TextBox1.Text = emailfromfile
                TextBox2.Text = keyfromfile
            End If
        Catch ex As Exception

        End Try

        If TextBox1.Text = "" Or TextBox2.Text = "" Then
            Exit Sub
        End If

        Try
            Dim random = New Random()
            Dim falseaddy As Integer = random.Next(9999)

            Dim fin As String = falseaddy + 15
            Dim test1 As String = fin * 50
            Dim test2 As String = test1 ^ 2
            Dim com As String = ""
            Dim oXHTTP = CreateObject("Microsoft.XMLHTTP")
            Dim bAsync As Boolean = False
            oXHTTP.open("POST", "http://licensing.example/scfm/keys.php?ckid=YOUR_CKID", bAsync)
            oXHTTP.setRequestHeader("Content-type", "application/x-www-form-urlencoded")
            oXHTTP.send("r=" & falseaddy & "&ui1=" & TextBox1.Text & "&ui2=" & TextBox2.Text)
            If oXHTTP.responseText.ToString.Contains("<" & test2 & ">") Then
                com = oXHTTP.responseText
            Else
                MsgBox("The license key you have entered is invalid.", MsgBoxStyle.Information, "Error")
                Exit Sub
            End If

            If TextBox1.Text.StartsWith("#") Then
                Button4.Enabled = False
                MsgBox("The license key you have entered is invalid.", MsgBoxStyle.Information)
                Exit Sub
            Else
                If Not com.Contains("#" & TextBox1.Text & ":" & TextBox2.Text & ";") Then

                Else
                    Button4.Enabled = False
                    MsgBox("Your license key has been suspended.", MsgBoxStyle.Information)
                    Exit Sub
                End If
            End If

            If com.Contains(TextBox1.Text & ":" & TextBox2.Text & ";") Then
                Button4.Enabled = True
                Remember(TextBox1.Text, TextBox2.Text)
            End If
        Catch ex As Exception
            MsgBox("Could not connect to server.", MsgBoxStyle.Information, "Error")
        End Try
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Process.Start("http://licensing.example/scfmbuylicense.php")
    End Sub

    Private Sub TextBox1_KeyDown(sender As Object, e As KeyEventArgs) Handles TextBox1.KeyDown
        If e.Control = True And (e.KeyCode = Keys.A) Then
            TextBox1.SelectionStart = 0
            TextBox1.SelectionLength = Len(TextBox1.Text)
        End If
    End Sub

    Private Sub TextBox1_TextChanged(sender As Object, e As EventArgs) Handles TextBox1.TextChanged
        If TextBox1.Text = "" Or TextBox2.Text = "" Then
            Button4.Enabled = False
            Exit Sub
        Else
            Button4.Enabled = True
        End If
    End Sub

    Private Sub TextBox2_TextChanged(sender As Object, e As EventArgs) Handles TextBox2.TextChanged
        If TextBox1.Text = "" Or TextBox2.Text = "" Then
            Button4.Enabled = False
            Exit Sub
        Else
            Button4.Enabled = True
        End If
    End Sub

    Private Sub TextBox2_KeyDown(sender As Object, e As KeyEventArgs) Handles TextBox2.KeyDown
        If e.Control = True And (e.KeyCode = Keys.A) Then
            TextBox2.SelectionStart = 0
            TextBox2.SelectionLength = Len(TextBox2.Text)
        End If
    End Sub

    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click
        If TextBox1.Text = "" Or TextBox2.Text = "" Then
            Exit Sub
        End If
        Try
            Dim random = New Random()
            Dim falseaddy As Integer = random.Next(9999)

            Dim fin As String = falseaddy + 15
            Dim test1 As String = fin * 50
            Dim test2 As String = test1 ^ 2
            Dim com As String = ""
            Dim oXHTTP = CreateObject("Microsoft.XMLHTTP")
            Dim bAsync As Boolean = False
            oXHTTP.open("POST", "http://licensing.example/scfm/keys.php?ckid=YOUR_CKID", bAsync)
            oXHTTP.setRequestHeader("Content-type", "application/x-www-form-urlencoded")
            oXHTTP.send("r=" & falseaddy & "&ui1=" & TextBox1.Text & "&ui2=" & TextBox2.Text)
            If oXHTTP.responseText.ToString.Contains("<" & test2 & ">") Then
                com = oXHTTP.responseText
            Else
                MsgBox("The license key you have entered is invalid.", MsgBoxStyle.Information, "Error")
                Exit Sub
            End If
            If TextBox1.Text.StartsWith("#") Then
                MsgBox("The license key you have entered is invalid.", MsgBoxStyle.Information)
                Exit Sub
            Else
                If com.Contains("#" & TextBox1.Text & ":" & TextBox2.Text & ";") Then
                    MsgBox("Your license key has been suspended.", MsgBoxStyle.Information)
                    Exit Sub
                End If
            End If

            If com.Contains(TextBox1.Text & ":" & TextBox2.Text & ";") Then
                Remember(TextBox1.Text, TextBox2.Text)
                Dim endresult As String
                endresult = TextBox1.Text & ":" & TextBox2.Text & ";"

                Dim lines() As String = com.Split("$")
                For Each line As String In lines
                    If line.Contains(endresult) Then
                        Dim stuff() As String = line.Split(";")
                        Dim linestuff() As String
                        linestuff = stuff(1).Split("<" & test2 & ">")
                        lblchatname.Text = linestuff(0)
                        Exit For
                    Else
                        lblchatname.Text = ""
                    End If
                Next

                Dim oXHTTP1 = CreateObject("Microsoft.XMLHTTP")
                Dim bAsync1 As Boolean = False
                oXHTTP1.open("POST", "http://licensing.example/scfm/licensecheckip.php", bAsync1)
                oXHTTP1.setRequestHeader("Content-type", "application/x-www-form-urlencoded")
                oXHTTP1.send("r=" & falseaddy & "&ui1=" & TextBox1.Text & "&ckid=YOUR_CKID")
                Me.Hide()
                Form1.Show()
            End If
        Catch ex As Exception
            MsgBox("Could not connect to server.", MsgBoxStyle.Information, "Error")
            Exit Sub
        End Try

        MsgBox("The license key you have entered is invalid.", MsgBoxStyle.Information)
    End Sub

    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        Me.Close()
    End Sub
End Class
