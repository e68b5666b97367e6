''' <summary>
''' Computes the standard reflected CRC-32 of a stream from its current position to the end. The
''' constructor builds a 256-entry table from polynomial &amp;HEDB88320 once, and GetCrc32 folds
''' each byte through it in reads of up to 1024 bytes.
''' </summary>
Public Class CRC32

    Private crc32Table() As Integer
    Private Const BUFFER_SIZE As Integer = 1024I

    Public Function GetCrc32(ByRef stream As IO.Stream) As Integer

        Dim count As Integer

        Dim crc32Result As Integer = &HFFFFFFFF

        Dim buffer(BUFFER_SIZE) As Byte
        Dim i As Integer
        Dim tmp As Integer

        Dim readSize As Integer = BUFFER_SIZE
        count = stream.Read(buffer, 0I, readSize)
        Dim j As Integer = 0I

        While (count > 0I)

            For i = 0 To count - 1
                tmp = ((crc32Result And &HFF) Xor buffer(i))
                ' Clearing the low byte makes the division exact, and the mask drops the sign bits
                ' carried in from a negative value, so this acts as a logical shift.
                crc32Result = ((crc32Result And &HFFFFFF00) \ &H100) And &HFFFFFF  ' nasty shr 8 with vb :/
                crc32Result = crc32Result Xor crc32Table(tmp)
            Next i

            count = stream.Read(buffer, 0I, readSize)
        End While

        Return Not (crc32Result)

    End Function

    Public Sub New()

        Dim i As Integer, j As Integer
        Dim crc32 As Integer
        Dim dwPolynomial As Integer = &HEDB88320
        ReDim crc32Table(256I)

        For i = 0 To 255

            crc32 = i

            For j = 8 To 1 Step -1
                If (crc32 And 1I) Then
                    ' Same idea for one bit: bit 0 is cleared so \ 2 is exact, then &H7FFFFFFF
                    ' drops the copied sign bit.
                    crc32 = ((crc32 And &HFFFFFFFE) \ 2I) And &H7FFFFFFF
                    crc32 = crc32 Xor dwPolynomial
                Else
                    crc32 = ((crc32 And &HFFFFFFFE) \ 2I) And &H7FFFFFFF
                End If
            Next j

            crc32Table(i) = crc32

        Next i

    End Sub

End Class
