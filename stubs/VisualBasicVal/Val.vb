' Stand-in for one member of the Visual Basic runtime, Microsoft.VisualBasic.Conversion.Val(String),
' compiled into SEPatchTool. Mono's Val ignores the Long type character of a "&H...&" literal: it
' reads eight hex digits as an Integer and throws on nine or more. This module sits in the part's
' root namespace, so the part's own Val(...) calls bind to it; every other string is handed on to
' the runtime's Val.
Module ConversionVal
    ''' <summary>
    ''' Reads "&amp;H" followed by up to 16 hex digits and the type character "&amp;" as a Long, as
    ''' the literal means: "&amp;HFFFFFFFF&amp;" gives 4294967295. Spaces are skipped, as Val does.
    ''' </summary>
    Public Function Val(InputStr As String) As Double
        Dim text = If(InputStr, "").Replace(" ", "").Replace(vbTab, "")
        Dim value As Long
        If text.StartsWith("&H", StringComparison.OrdinalIgnoreCase) AndAlso text.EndsWith("&") AndAlso
            Long.TryParse(text.Substring(2, text.Length - 3), Globalization.NumberStyles.AllowHexSpecifier, Globalization.CultureInfo.InvariantCulture, value) Then
            Return value
        End If
        Return Microsoft.VisualBasic.Conversion.Val(InputStr)
    End Function
End Module
