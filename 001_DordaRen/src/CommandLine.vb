''' <summary>
''' Follows the usual sender-and-arguments event signature used across Windows Forms.
''' </summary>
Public Delegate Sub CmdProcessorEvenHandler(ByVal sender As Object, ByVal e As CmdProcesserEventArgs)

''' <summary>
''' The arguments of a CmdProcessorEvenHandler event; it carries no data.
''' </summary>
Public Class CmdProcesserEventArgs
    Inherits EventArgs
End Class
