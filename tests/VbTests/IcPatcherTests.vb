Imports System.Reflection

Public Class IcPatcherTests
    ''' <summary>
    ''' The patcher keeps its archive path in a private shared field; setting that field by
    ''' reflection points the patcher at the test archive without its prompt.
    ''' </summary>
    Private Shared Sub SetArchive(path As String)
        GetType(icPatcher.Module1).GetField("filename", BindingFlags.NonPublic Or BindingFlags.Static).SetValue(Nothing, path)
    End Sub

    ' Archive: 0x101 bytes (so padding adds 3), with a 3-byte pointer 00 01 20 at offset 8.
    Private Shared Function MakeArchive(dir As String) As String
        ' In VB the bound is inclusive, so this array has 0x101 bytes, all zero apart from the
        ' pointer.
        Dim arc(&H100) As Byte
        arc(8) = 0 : arc(9) = 1 : arc(10) = &H20
        Dim path = IO.Path.Combine(dir, "archive.ic")
        File.WriteAllBytes(path, arc)
        Return path
    End Function

    ''' <summary>
    ''' Replace names the image after an offset, fills it with bytes 1, 2, 3 and so on (wrapping at
    ''' 256), feeds the answer line to the patcher's question and returns the patched archive bytes.
    ''' </summary>
    Private Shared Function Replace(answer As String, imageName As String, Optional imageSize As Integer = &H20) As Byte()
        Dim dir = Ui.TempDir()
        Dim arc = MakeArchive(dir)
        Dim img = IO.Path.Combine(dir, imageName)
        File.WriteAllBytes(img, Enumerable.Range(1, imageSize).Select(Function(i) CByte(i Mod 256)).ToArray())
        SetArchive(arc)
        ' The single answer line is the only input DoCommands reads from the console.
        Console.SetIn(New StringReader(answer & vbLf))
        icPatcher.Module1.DoCommands(img)
        Return File.ReadAllBytes(arc)
    End Function

    <Fact>
    Sub ReplaceAppendsPaddedEntryAndRepointsOffset()
        Dim result = Replace("n", "120.png")
        ' 0x101 padded to 0x104; header (24) + image (0x20) + two zeros follow.
        Assert.Equal(&H104 + 24 + &H20 + 2, result.Length)
        ' The three padding bytes that bring 0x101 up to 0x104 are zero, and the new entry starts
        ' at 0x104 with 73, 67, 0, 10.
        Assert.Equal(New Byte() {0, 0, 0}, result.Skip(&H101).Take(3).ToArray())
        Assert.Equal(New Byte() {73, 67, 0, 10}, result.Skip(&H104).Take(4).ToArray())
        Assert.Equal(New Byte() {0, &H20}, result.Skip(&H104 + 10).Take(2).ToArray())
        ' The MIME type of the image sits 12 bytes into the entry header.
        Assert.Equal("image/png", Text.Encoding.ASCII.GetString(result, &H104 + 12, 9))
        Assert.Equal(CByte(1), result(&H104 + 24))
        Assert.Equal(CByte(&H20), result(&H104 + 24 + &H1F))
        Assert.Equal(New Byte() {0, 0}, result.Skip(&H104 + 24 + &H20).ToArray())
        ' The pointer held 0x000120, the number in the image's name; it now holds 0x000104, the
        ' new entry's start.
        Assert.Equal(New Byte() {0, 1, 4}, result.Skip(8).Take(3).ToArray())
    End Sub

    <Fact>
    Sub ExtractorOffsetSubtractsHeaderLength()
        ' 0x138 - 24 = 0x120, the pointer in the archive.
        Dim result = Replace("y", "138.png")
        Assert.Equal(New Byte() {0, 1, 4}, result.Skip(8).Take(3).ToArray())
    End Sub

    <Fact>
    Sub HeaderHoldsASizeOf64KiBOrMore()
        Dim result = Replace("n", "120.png", &H10020)
        ' The size field, 8 bytes into the header, is four bytes big-endian: 0x10020 is stored as
        ' 00 01 00 20.
        Assert.Equal(New Byte() {0, 1, 0, &H20}, result.Skip(&H104 + 8).Take(4).ToArray())
    End Sub

    <Fact>
    Sub MissingImageOrOffsetIsReportedAndTheSessionGoesOn()
        Dim dir = Ui.TempDir()
        Dim arc = MakeArchive(dir)
        Dim img = IO.Path.Combine(dir, "999.png")
        File.WriteAllBytes(img, {1, 2, 3})
        SetArchive(arc)
        Dim output As New StringWriter
        Console.SetOut(output)
        ' The input lines are: a path that does not exist, an image named after an offset the
        ' archive lacks, the "n" answer, and "exit" to leave the loop.
        Console.SetIn(New StringReader(IO.Path.Combine(dir, "none.png") & vbLf & img & vbLf & "n" & vbLf & "exit" & vbLf))
        Try
            icPatcher.Module1.Main()
        Finally
            ' Real console output is restored so that later tests do not write into the discarded
            ' StringWriter.
            Console.SetOut(New StreamWriter(Console.OpenStandardOutput()) With {.AutoFlush = True})
        End Try
        Assert.Contains("none.png", output.ToString())
        Assert.Contains("Offset 999 not found in the ic archive!", output.ToString())
        Assert.DoesNotContain("Image replaced!", output.ToString())
        ' The pointer at offset 8 still holds 0x000120, so neither failure wrote to the archive.
        Assert.Equal(New Byte() {0, 1, &H20}, File.ReadAllBytes(arc).Skip(8).Take(3).ToArray())
    End Sub
End Class
