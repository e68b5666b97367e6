' Adds a replacement image to the end of an archive file whose path comes from the command line.
' It then redirects the archive's existing 3-byte reference from the old image's offset to the new
' image. DoCommands handles each dropped image path in turn. It pads the archive with AddNulls,
' appends a 24-byte header from GetPngHeader followed by the image bytes, and reloads the whole
' file into icArchive. FixJump then needs that freshly loaded icArchive, because it searches it,
' patches it and writes it back over the file.
Imports System
Module Module1

    ''' <summary>
    ''' Command() gives the whole command-line tail as one string, normally the dropped archive
    ''' path.
    ''' </summary>
    Dim filename As String = Command()
    Dim exitApp As Boolean = False
    Dim icArchive() As Byte

    Sub Main()
        Console.Title = "icPatcher 0.1"
        Console.WriteLine("::icPatcher 0.1 by Garderen::")
        Console.WriteLine("--")
        If filename = "" Then
            Console.WriteLine("No ic archive chosen...")
            Dim response As String = Console.ReadLine()
            If response = "lol" Then
            Else
                End
            End If
        End If
        ' Dropped paths with spaces arrive wrapped in quotes, which must be removed before the
        ' file system calls.
        filename = RemoveQuotes(filename)
        WriteHelp()
        While exitApp = False
            Try
                ' An IOException from the file calls, or FixJump's not-found error, is printed and
                ' the loop waits for the next command. Other exceptions are not caught here.
                DoCommands(Console.ReadLine())
            Catch ex As IO.IOException
                Console.WriteLine(ex.Message)
            End Try
        End While
    End Sub
    Sub WriteHelp()
        Console.WriteLine("Commands:")
        Console.WriteLine("1. Replace an image: Drop the new image onto the program")
        Console.WriteLine(" The filename must be the same as the offset")
        Console.WriteLine("2. Exit: exit")
    End Sub
    Function RemoveQuotes(ByVal text As String) As String
        ' A quote anywhere in the text strips the first and last character, so this assumes the
        ' quotes wrap the whole text. For example, "C:\a b.png" in quotes becomes C:\a b.png.
        If text.Contains(Chr(34)) Then
            text = text.Substring(1, text.Length - 2)
        End If
        Return text
    End Function
    Function GetPngHeader(ByVal size As Integer, ByVal format As String) As Byte()
        Dim temp As String = GetAsHex(size)

        ' Bytes 8 to 11 take the size as eight hex digits. For example, 500 gives "000001F4",
        ' which becomes 0x00, 0x00, 0x01 and 0xF4.
        temp = temp.PadLeft(8, "0"c)
        'Convert filetype to byte array
        Dim filetype() As Byte = StrToByteArray(format)

        ' The 24 bytes are: "IC", a zero, a newline, four zeros, the 4-byte big-endian size,
        ' "image/", three extension bytes and three zeros. DoCommands subtracts this same 24 from
        ' offsets.
        Dim headerarray(23) As Byte
        headerarray(0) = 73 ' I
        headerarray(1) = 67 ' C
        headerarray(2) = 0 ' NULL
        headerarray(3) = 10 ' NEW LINE
        headerarray(4) = 0
        headerarray(5) = 0
        headerarray(6) = 0
        headerarray(7) = 0
        headerarray(8) = GetAsDec(temp.Substring(0, 2))
        headerarray(9) = GetAsDec(temp.Substring(2, 2))

        headerarray(10) = GetAsDec(temp.Substring(4, 2))
        headerarray(11) = GetAsDec(temp.Substring(6, 2))
        headerarray(12) = 105 ' i
        headerarray(13) = 109 ' m
        headerarray(14) = 97 ' a
        headerarray(15) = 103 ' g
        headerarray(16) = 101 ' e
        headerarray(17) = 47 ' /
        ' Only the first three extension characters are used, so "jpeg" is written as "jpe". An
        ' extension shorter than three characters fails here.
        headerarray(18) = filetype(0)
        headerarray(19) = filetype(1)
        headerarray(20) = filetype(2)
        headerarray(21) = 0
        headerarray(22) = 0
        headerarray(23) = 0
        Return headerarray
    End Function
    ''' <summary>
    ''' With no return type declared, the result is an Object. It converts implicitly when assigned
    ''' to Byte or Integer.
    ''' </summary>
    Function GetAsDec(ByVal hex As String)
        Return Convert.ToInt32(hex, 16)
    End Function
    Function GetAsHex(ByVal dec As Integer)
        Return Convert.ToString(dec, 16).ToUpper
    End Function
    Function StrToByteArray(ByVal str As String) As Byte()
        Dim encoding As System.Text.ASCIIEncoding = New System.Text.ASCIIEncoding()
        Return encoding.GetBytes(str)
    End Function

    Sub AddNulls()

        Dim nullarray() As Byte = {0}
        Dim nostop As Boolean = False
        Dim temp As String
        ' Hex digits are upper-case, so a length ending in 0, 4, 8 or C is a multiple of 4. For
        ' example, a length of 0x1F6 gets two zero bytes and becomes 0x1F8.
        temp = GetAsHex(My.Computer.FileSystem.GetFileInfo(filename).Length)
        While nostop = False
            If temp.Last = "8" Or temp.Last = "C" Or temp.Last = "0" Or temp.Last = "4" Then
                nostop = True
            Else
                My.Computer.FileSystem.WriteAllBytes(filename, nullarray, True)
                temp = GetAsHex(My.Computer.FileSystem.GetFileInfo(filename).Length)
            End If
        End While
    End Sub

    Sub FixJump(ByVal oldOffset As String, ByVal newOffset As String)
        Dim nostop As Boolean = False
        Dim counter As Integer = 0
        Dim pos1 As Integer = 0
        Dim pos2 As Integer = 0
        Dim pos3 As Integer = 0

        Dim oldOffset2 As String
        Dim newOffset2 As String

        oldOffset2 = oldOffset
        newOffset2 = newOffset
        ' Offsets of three to five hex digits are left-padded to six, giving three bytes. For
        ' example, "1A2B" becomes "001A2B", which is 00 1A 2B.
        If oldOffset2.Length = 3 Then
            oldOffset2 = "000" + oldOffset2
        End If
        If oldOffset2.Length = 4 Then
            oldOffset2 = "00" + oldOffset2
        End If
        If oldOffset2.Length = 5 Then
            oldOffset2 = "0" + oldOffset2
        End If
        If newOffset2.Length = 3 Then
            newOffset2 = "000" + newOffset2
        End If
        If newOffset2.Length = 4 Then
            newOffset2 = "00" + newOffset2
        End If
        If newOffset2.Length = 5 Then
            newOffset2 = "0" + newOffset2
        End If
        ' The scan starts at byte 0 and stops at the first match. The counter+2 bound keeps all
        ' three reads inside the array.
        While nostop = False And counter + 2 < icArchive.Length
            pos1 = icArchive.GetValue(counter)
            pos2 = icArchive.GetValue(counter + 1)
            pos3 = icArchive.GetValue(counter + 2)
            If pos1 = GetAsDec(oldOffset2.Substring(0, 2)) AndAlso pos2 = GetAsDec(oldOffset2.Substring(2, 2)) AndAlso pos3 = GetAsDec(oldOffset2.Substring(4, 2)) Then
                nostop = True
                Exit While
            End If
            counter += 1
        End While
        If nostop = False Then
            ' Thrown as an IOException so that Main's loop reports it and keeps running.
            Throw New IO.IOException("Offset " & oldOffset & " not found in the ic archive!")
        End If

        Dim pos1b As String = newOffset2.Substring(0, 2)
        Dim pos2b As String = newOffset2.Substring(2, 2)
        Dim pos3b As String = newOffset2.Substring(4, 2)
        Dim pos1c As Byte = GetAsDec(pos1b)
        Dim pos2c As Byte = GetAsDec(pos2b)
        Dim pos3c As Byte = GetAsDec(pos3b)

        'Add changes to ic archive in memory
        icArchive.SetValue(pos1c, counter)
        ' The three big-endian bytes of the new offset overwrite the match in place, then the
        ' whole array replaces the file on disk.
        icArchive.SetValue(pos2c, counter + 1)
        icArchive.SetValue(pos3c, counter + 2)
        'Update ic archive on disk
        My.Computer.FileSystem.WriteAllBytes(filename, icArchive, False)

    End Sub
    Function GetOffset(ByVal filepath As String) As String
        ' The name is taken after the last slash or backslash, then its last four characters are
        ' dropped. For example, C:\img\1A2B.png gives "1A2B".
        Dim imageName As String = filepath.Substring(filepath.LastIndexOfAny("\/".ToCharArray) + 1)
        Return imageName.Substring(0, imageName.Length - 4)
    End Function
    Sub DoCommands(ByVal command As String)
        If command = "exit" Then
            exitApp = True
        Else
            command = RemoveQuotes(command)
            ' Each call strips one outer pair of quotes.
            command = RemoveQuotes(command)
            Dim imgdata() As Byte = My.Computer.FileSystem.ReadAllBytes(command)
            Dim imgsize As Integer = My.Computer.FileSystem.GetFileInfo(command).Length
            AddNulls()
            ' After padding, the file length is exactly where the new header will begin. That
            ' becomes the new offset, for example 0x1F8 written as "1F8".
            Dim realOffset As Integer = My.Computer.FileSystem.GetFileInfo(filename).Length
            Dim newOffset As String = GetAsHex(realOffset)
            My.Computer.FileSystem.WriteAllBytes(filename, GetPngHeader(imgsize, command.Substring(command.LastIndexOf(".") + 1)), True)
            My.Computer.FileSystem.WriteAllBytes(filename, imgdata, True)
            My.Computer.FileSystem.WriteAllBytes(filename, {0, 0}, True)

            ' This reloads the archive so that FixJump searches and rewrites the file with the
            ' appended header and image included.
            icArchive = My.Computer.FileSystem.ReadAllBytes(filename)
            Dim offset As String
            Dim offsetInt As Integer
            offset = GetOffset(command)
            'Offset calculation if the image comes from the PNG extractor
            offsetInt = GetAsDec(offset)
            Console.WriteLine("Is the image offset from Marlow PNG extractor? y/n")
            Dim response As String = Console.ReadLine()
            If response = "y" Then
                ' Such names point past the 24-byte header to the image data. Subtracting 24 gives
                ' the header start, for example 0x1A2B - 0x18 = 0x1A13.
                offsetInt = offsetInt - 24 'Minus added header length
                offset = GetAsHex(offsetInt)
            End If
            FixJump(offset, newOffset)

            Console.WriteLine("Image replaced!")
        End If
    End Sub
End Module
