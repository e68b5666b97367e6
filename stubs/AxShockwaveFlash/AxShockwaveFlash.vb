' Stand-in for the Flash ActiveX player (a renderer that is not to be had here): a plain control
' with the members the viewer uses. It plays nothing; it keeps the loaded movie's path.
Namespace AxShockwaveFlashObjects
    Public Class AxShockwaveFlash
        Inherits Control
        Implements System.ComponentModel.ISupportInitialize

        ''' <summary>The designer's saved player state.</summary>
        Public Property OcxState As AxHost.State

        ''' <summary>The path of the loaded .swf.</summary>
        Public Property Movie As String

        Public Sub BeginInit() Implements System.ComponentModel.ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements System.ComponentModel.ISupportInitialize.EndInit
        End Sub
    End Class
End Namespace
