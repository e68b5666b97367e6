''' <summary>
''' Fades a window in as it opens, or out as it closes.
''' </summary>
Module Animate
    Public Sub animateWin(ByVal frm As Form, ByVal show As Boolean)
        For fadeStep As Integer = 1 To 10
            frm.Opacity = If(show, fadeStep / 10, 1 - fadeStep / 10)
            Threading.Thread.Sleep(10)
        Next
    End Sub
End Module
