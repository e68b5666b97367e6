''' <summary>
''' Follows the usual sender-and-arguments event signature used across Windows Forms.
''' </summary>
Public Delegate Sub CmdProcessorEvenHandler(ByVal sender As Object, ByVal e As CmdProcesserEventArgs)
