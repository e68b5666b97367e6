''' <summary>
''' What Form1 and ConfigManager share: the open catalogue and the two config files.
''' </summary>
Module Globals
    ''' <summary>The catalogue that is open: firmware, version, contributors and the graphics.</summary>
    Public xg As New xGraphicsList
    ''' <summary>The program's settings, data\config.xml beside the exe.</summary>
    Public configS As ConfigManager
    ''' <summary>The catalogue's XML file.</summary>
    Public configF As ConfigManager

    ''' <summary>The folder of the exe, without a trailing separator.</summary>
    Public Function AppPath() As String
        Return AppDomain.CurrentDomain.BaseDirectory.TrimEnd(IO.Path.DirectorySeparatorChar)
    End Function
End Module
