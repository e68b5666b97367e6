' Stand-in for the Krypton Toolkit controls (the library is not served here): the members the
' graphics browser's designer and Form1 touch, built on the plain Windows Forms controls.
Namespace ComponentFactory.Krypton.Toolkit
    Public Enum SeparatorStyle
        LowProfile
        HighProfile
    End Enum

    Public Enum HeaderStyle
        Primary
        Secondary
    End Enum

    ''' <summary>One side of a KryptonSplitContainer.</summary>
    Public Class KryptonSplitterPanel
        Inherits Panel
        Implements ISupportInitialize

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    ''' <summary>A SplitContainer whose two sides are KryptonSplitterPanels.</summary>
    Public Class KryptonSplitContainer
        Inherits SplitContainer

        Public Shadows ReadOnly Property Panel1 As New KryptonSplitterPanel With {.Dock = DockStyle.Fill}
        Public Shadows ReadOnly Property Panel2 As New KryptonSplitterPanel With {.Dock = DockStyle.Fill}
        ''' <summary>
        ''' Only stored; unlike Krypton, nothing here draws by it.
        ''' </summary>
        Public Property SeparatorStyle As SeparatorStyle

        Public Sub New()
            MyBase.Panel1.Controls.Add(Panel1)
            MyBase.Panel2.Controls.Add(Panel2)
        End Sub
    End Class

    ''' <summary>A header's heading and description.</summary>
    Public Class HeaderValues
        Private ReadOnly owner As KryptonHeader
        Private m_Heading As String = ""
        Private m_Description As String = ""

        Friend Sub New(owner As KryptonHeader)
            Me.owner = owner
        End Sub

        Public Property Heading As String
            Get
                Return m_Heading
            End Get
            Set(value As String)
                m_Heading = value
                owner.ShowValues()
            End Set
        End Property

        Public Property Description As String
            Get
                Return m_Description
            End Get
            Set(value As String)
                m_Description = value
                owner.ShowValues()
            End Set
        End Property
    End Class

    ''' <summary>A one-line header: its heading, then its description. Text is the heading.</summary>
    Public Class KryptonHeader
        Inherits Label
        Implements ISupportInitialize

        Public ReadOnly Property Values As HeaderValues
        ''' <summary>
        ''' Only stored; unlike Krypton, it does not change the header's look.
        ''' </summary>
        Public Property HeaderStyle As HeaderStyle

        Public Sub New()
            Values = New HeaderValues(Me)
            Font = New Drawing.Font(Font, Drawing.FontStyle.Bold)
        End Sub

        Public Overrides Property Text As String
            Get
                If Values Is Nothing Then Return MyBase.Text
                Return Values.Heading
            End Get
            Set(value As String)
                If Values Is Nothing Then MyBase.Text = value Else Values.Heading = value
            End Set
        End Property

        Friend Sub ShowValues()
            ' Both values share one label line joined by three spaces, where Krypton draws heading
            ' and description as separate parts.
            MyBase.Text = (Values.Heading & "   " & Values.Description).Trim()
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class
End Namespace
