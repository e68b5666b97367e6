''' <summary>
''' Fills a three-column list view from a text file named after the main form's combo box text,
''' found in a cdalists folder beside the application, and shows a grey italic placeholder in the
''' search box. On load, the form sets the placeholder and then loads the list. The focus handlers
''' swap the placeholder out and back in.
''' </summary>
Public Class frmList
    Dim PreSearchMessage As String = "Search..."
    Dim cdaitems() As String
    Public Function LoadCDAList() As String
        ' If the file is missing, the list is left untouched and the function still returns.
        If My.Computer.FileSystem.FileExists(My.Application.Info.DirectoryPath & "\cdalists\" & Form1.ComboBox1.Text & ".txt") Then
            ' Fixes duplicating when clicking Load CDA List multiple times
            While Me.ListView1.Items.Count > 0
                Me.ListView1.Items.Remove(Me.ListView1.Items.Item(0))
            End While
            ' Populate CDA/Revision Panel From External File
            Dim cdaArray() As String = IO.File.ReadAllLines(My.Application.Info.DirectoryPath & "\cdalists\" & Form1.ComboBox1.Text & ".txt")
            ' Keeps the raw lines in the class field, separate from the parsed rows.
            cdaitems = IO.File.ReadAllLines(My.Application.Info.DirectoryPath & "\cdalists\" & Form1.ComboBox1.Text & ".txt")
            Dim cda As String
            Dim revision As String
            Dim region As String
            Try
                For Each item In cdaArray
                    ' Each line is split on single spaces, so "A1 2 EU" gives cda A1, revision 2,
                    ' region EU. A line with fewer than three fields throws, which ends the loop;
                    ' rows already added stay, and the error is logged.
                    Dim items() As String = item.Split(" ")
                    cda = items(0)
                    revision = items(1)
                    region = items(2)
                    Dim listItem = Me.ListView1.Items.Add(cda)
                    listItem.SubItems.Add(revision)
                    listItem.SubItems.Add(region)
                Next
            Catch ex As Exception
                Form1.log("Error: CDA List invalid")
            End Try
        End If
        ' Returns the string "1" whether or not anything was loaded.
        Return 1
    End Function

    Private Sub frmList_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Me.SearchBox.Font = New Font("Trebuchet MS", 8.25, FontStyle.Italic)
        Me.SearchBox.ForeColor = Color.DarkGray
        Me.SearchBox.Text = PreSearchMessage
        LoadCDAList()
    End Sub
    Private Sub SearchBox_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles SearchBox.GotFocus
        ' Clears the box only while the placeholder is shown, so typed text survives refocus;
        ' typing exactly the placeholder text also gets cleared.
        If SearchBox.Text = PreSearchMessage Then
            Me.SearchBox.Font = New Font("Trebuchet MS", 8.25, FontStyle.Regular)
            Me.SearchBox.ForeColor = Color.Black
            Me.SearchBox.Text = ""
        End If
    End Sub
    Private Sub SearchBox_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles SearchBox.LostFocus
        ' Puts the placeholder back only when the box is left empty.
        If SearchBox.Text = "" Then
            Me.SearchBox.Font = New Font("Trebuchet MS", 8.25, FontStyle.Italic)
            Me.SearchBox.ForeColor = Color.DarkGray
            Me.SearchBox.Text = PreSearchMessage
        End If
    End Sub
End Class
