''' <summary>
''' Answers the modal windows that a job opens, as a user would: each step acts on the next
''' window that comes up (a message box, a file or folder dialog, a form of the program).
''' </summary>
Friend Module Ui
    Private ReadOnly Steps As New Queue(Of Action(Of Form))
    Private ReadOnly Seen As New HashSet(Of Form)
    Private WithEvents Ticker As New Timer With {.Interval = 50}

    ''' <summary>Queues the steps for the windows that the next call opens.</summary>
    Sub Answer(ParamArray handlers() As Action(Of Form))
        Steps.Clear()
        For Each h In handlers
            Steps.Enqueue(h)
        Next
        Seen.Clear()
        For Each f As Form In Application.OpenForms
            If f.Visible Then Seen.Add(f)
        Next
        Ticker.Stop() ' a timer ticks on the thread that starts it: this test's
        Ticker.Start()
    End Sub

    ' A window that no step waits for is closed, so that a test fails instead of hanging.
    ' Dialogs are shown again by the same form, so a hidden one counts as new next time.
    Private Sub Ticker_Tick(sender As Object, e As EventArgs) Handles Ticker.Tick
        Seen.RemoveWhere(Function(f) Not f.Visible)
        For Each f In Application.OpenForms.Cast(Of Form)().ToList()
            If f.Modal AndAlso f.Visible AndAlso Seen.Add(f) Then
                If Steps.Count > 0 Then
                    Steps.Dequeue()(f)
                Else
                    f.Close()
                End If
                Return
            End If
        Next
    End Sub

    ''' <summary>All steps were taken: a window the test waited for came up.</summary>
    Function Done() As Boolean
        Return Steps.Count = 0
    End Function

    ''' <summary>Clicks the button with this caption.</summary>
    Function Press(caption As String) As Action(Of Form)
        Return Sub(f) All(f).OfType(Of Button)().First(Function(b) b.Text.Replace("&", "") = caption AndAlso b.Visible).PerformClick()
    End Function

    ''' <summary>Types a path into a file dialog and confirms it.</summary>
    Function PickFile(path As String) As Action(Of Form)
        Return Sub(f)
                   All(f).OfType(Of ComboBox)().First(Function(c) c.DropDownStyle = ComboBoxStyle.DropDown).Text = path
                   All(f).OfType(Of Button)().First(Function(b) b.Text = "Save" OrElse b.Text = "Open").PerformClick()
               End Sub
    End Function

    ''' <summary>Hands the window to the test and closes it after.</summary>
    Function Look(act As Action(Of Form)) As Action(Of Form)
        Return Sub(f)
                   act(f)
                   f.Close()
               End Sub
    End Function

    ''' <summary>The text of a message box (Mono draws it, no label holds it).</summary>
    Function Message(f As Form) As String
        Return CStr(f.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(f))
    End Function

    ''' <summary>Raises a control's event as Windows would, through its protected On... method.</summary>
    Sub Raise(target As Control, method As String, e As EventArgs)
        GetType(Control).GetMethod(method, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(target, {e})
    End Sub

    Function All(c As Control) As IEnumerable(Of Control)
        Return c.Controls.Cast(Of Control)().SelectMany(Function(k) {k}.Concat(All(k)))
    End Function

    ''' <summary>Keeps the window's messages flowing until the condition holds (10 s at most).</summary>
    Function WaitFor(condition As Func(Of Boolean)) As Boolean
        Dim until = Date.Now.AddSeconds(10)
        While Not condition() AndAlso Date.Now < until
            Application.DoEvents()
            Threading.Thread.Sleep(10)
        End While
        Return condition()
    End Function

    Function TempDir() As String
        Return Directory.CreateDirectory(IO.Path.Combine(IO.Path.GetTempPath(), "vbt" & Guid.NewGuid().ToString("N"))).FullName
    End Function
End Module
