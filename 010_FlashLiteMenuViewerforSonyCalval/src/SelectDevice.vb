''' <summary>
''' Lets the user pick a phone model and records the choice as a numeric code in a text file on the
''' C: drive. On load, the form fills a combo box with fourteen model names. When the button is
''' clicked, it maps the selected name to its code, writes that code to the file and closes the
''' form. The model names are written out separately in the load and click handlers, and the two
''' lists must match for a selection to be found. The button's text turns black while the pointer is
''' over it and white again when it leaves.
''' </summary>
Public Class SelectDevice

    Private Sub Button1_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button1.MouseEnter
        Button1.ForeColor = Color.Black
    End Sub

    Private Sub Button1_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button1.MouseLeave
        Button1.ForeColor = Color.White
    End Sub

    Private Sub SelectDevice_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim i As Integer = 0
        ' The array has 101 slots and only the first 14 are filled, so every later slot is
        ' Nothing.
        Dim device(100) As String
        device(0) = "Sony Calvalin C510"
        device(1) = "Sony Calvalin C702"
        device(2) = "Sony Calvalin C902"
        device(3) = "Sony Calvalin C903"
        device(4) = "Sony Calvalin C905"
        device(5) = "Sony Calvalin T650"
        device(6) = "Sony Calvalin T700"
        device(7) = "Sony Calvalin W595"
        device(8) = "Sony Calvalin W810"
        device(9) = "Sony Calvalin W902"
        device(10) = "Sony Calvalin W980"
        device(11) = "Sony Calvalin W995"
        device(12) = "Sony Calvalin W910"
        device(13) = "Sony Calvalin K850"

        ' The loop ends at the first Nothing slot, so exactly indexes 0 to 13 are added. An entry
        ' added after a gap would never appear.
        Do Until device(i) Is Nothing
            ComboBox1.Items.Add(device(i))
            i = i + 1
        Loop
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Dim i As Integer = 0
        ' The list is rebuilt here because the click handler compares the selection against these
        ' strings by value. Any change to the names must be made in both handlers.
        Dim device(100) As String
        device(0) = "Sony Calvalin C510"
        device(1) = "Sony Calvalin C702"
        device(2) = "Sony Calvalin C902"
        device(3) = "Sony Calvalin C903"
        device(4) = "Sony Calvalin C905"
        device(5) = "Sony Calvalin T650"
        device(6) = "Sony Calvalin T700"
        device(7) = "Sony Calvalin W595"
        device(8) = "Sony Calvalin W810"
        device(9) = "Sony Calvalin W902"
        device(10) = "Sony Calvalin W980"
        device(11) = "Sony Calvalin W995"
        device(12) = "Sony Calvalin W910"
        device(13) = "Sony Calvalin K850"
        ' With nothing selected, the handler returns before the file is created, so an existing
        ' file is left as it was.
        If ComboBox1.SelectedItem Is Nothing Then
            Return
        End If
        ' CreateText replaces any existing file, leaving only the code written below.
        Dim objWriter = IO.File.CreateText("C:/FLMV_device.txt")
        ' The codes do not follow list order. For example, index 0 (C510) writes "4", and index 5
        ' (T650) writes "12".
        If ComboBox1.SelectedItem.Equals(device(0)) Then
            objWriter.Write("4")
        ElseIf ComboBox1.SelectedItem.Equals(device(1)) Then
            objWriter.Write("3")
        ElseIf ComboBox1.SelectedItem.Equals(device(2)) Then
            objWriter.Write("5")
        ElseIf ComboBox1.SelectedItem.Equals(device(3)) Then
            objWriter.Write("1")
        ElseIf ComboBox1.SelectedItem.Equals(device(4)) Then
            objWriter.Write("2")
        ElseIf ComboBox1.SelectedItem.Equals(device(5)) Then
            objWriter.Write("12")
        ElseIf ComboBox1.SelectedItem.Equals(device(6)) Then
            objWriter.Write("10")
        ElseIf ComboBox1.SelectedItem.Equals(device(7)) Then
            objWriter.Write("8")
        ElseIf ComboBox1.SelectedItem.Equals(device(8)) Then
            objWriter.Write("9")
        ElseIf ComboBox1.SelectedItem.Equals(device(9)) Then
            objWriter.Write("7")
        ElseIf ComboBox1.SelectedItem.Equals(device(10)) Then
            objWriter.Write("6")
        ElseIf ComboBox1.SelectedItem.Equals(device(11)) Then
            objWriter.Write("11")
        ElseIf ComboBox1.SelectedItem.Equals(device(12)) Then
            objWriter.Write("13")
        ElseIf ComboBox1.SelectedItem.Equals(device(13)) Then
            objWriter.Write("14")
        End If
        
        ' Closing the writer flushes the code to disk before the form closes.
        objWriter.Close()
        Me.Close()
    End Sub
End Class
