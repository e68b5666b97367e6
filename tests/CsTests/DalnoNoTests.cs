/*
 * Runs DalnoNo's command line and its image_control and Zlib classes on small files built in
 * temporary folders. It checks the bytes, pixels and sizes they give back. The archives are made
 * by hand around known entries, so each expected result can be traced from the offsets passed in.
 */
using System;
using System.Drawing;
using System.IO;
using System.Linq;
using Xunit;

public class DalnoNoTests
{
    // icPatcher's layout: 0x100 bytes of other data, then a 24-byte IC header and the picture.
    static string Archive(string dir, byte[] entry)
    {
        var path = Path.Combine(dir, "archive.ic");
        // Bytes 0x100 to 0x117 are the header, so the picture starts at 0x118, with 8 bytes after
        // it.
        File.WriteAllBytes(path, new byte[0x100].Concat(new byte[] { 73, 67, 0, 10 }).Concat(new byte[20]).Concat(entry).Concat(new byte[8]).ToArray());
        return path;
    }

    [Theory]
    [InlineData("png")]
    [InlineData("gif")]
    [InlineData("jpeg")]
    public void TakesThePictureOutOfTheArchive(string type)
    {
        var dir = Ui.TempDir();
        var picture = Enumerable.Range(1, 0x30).Select(i => (byte)i).ToArray();
        var output = Path.Combine(dir, "out." + type);
        // Offset 100 is hex 0x100, which is the header rather than the picture, and length 30
        // covers the 0x30 picture bytes. The test expects exactly those picture bytes out.
        DalnoNo.Program.Main(new[] { Archive(dir, picture), type, "100", "30", output });
        Assert.Equal(picture, File.ReadAllBytes(output));
    }

    // A zlib entry: 28 bytes before the 0x5A marker, big-endian width and height, 3 more bytes,
    // then the zlib data of the pixels (each ARGB value stored low byte first).
    static byte[] ZlibEntry(byte marker, int[] argb, int w, int h)
    {
        var dir = Ui.TempDir();
        var raw = Path.Combine(dir, "raw");
        // BitConverter writes each int in the machine's byte order, which is low byte first on
        // little-endian hosts.
        File.WriteAllBytes(raw, argb.SelectMany(BitConverter.GetBytes).ToArray());
        new DalnoNo.Zlib().compressFile(raw, raw + ".z");
        var packed = File.ReadAllBytes(raw + ".z");
        // Width 3 becomes the bytes 00 03, big-endian.
        return new byte[28].Concat(new byte[] { marker, (byte)(w >> 8), (byte)w, (byte)(h >> 8), (byte)h, 0, 0, 0 }).Concat(packed).ToArray();
    }

    [Fact]
    public void DecodesAZlibArgbEntry()
    {
        // A half-transparent pixel and a fully transparent one check that alpha survives into the
        // PNG.
        var pixels = new[] { unchecked((int)0xFF112233), unchecked((int)0x80FF0000), 0x00000000, unchecked((int)0xFFFFFFFF), unchecked((int)0xFF00FF00), unchecked((int)0xFF0000FF) };
        var entry = ZlibEntry(0x5A, pixels, 3, 2);
        var dir = Ui.TempDir();
        var archive = Path.Combine(dir, "archive.ic");
        File.WriteAllBytes(archive, new byte[0x40].Concat(entry).ToArray());
        var output = Path.Combine(dir, "out.png");
        // Offset 0x40 is the entry's start, 28 bytes before the marker, and the length given
        // leaves those 28 bytes out.
        DalnoNo.Program.Main(new[] { archive, "zlib", "40", (entry.Length - 28).ToString("X"), output });
        using (var img = new Bitmap(output))
        {
            Assert.Equal(new Size(3, 2), img.Size);
            // Pixels are compared row by row: (0,0), (1,0), (2,0), then the second row.
            Assert.Equal(pixels, new[] { img.GetPixel(0, 0), img.GetPixel(1, 0), img.GetPixel(2, 0), img.GetPixel(0, 1), img.GetPixel(1, 1), img.GetPixel(2, 1) }.Select(c => c.ToArgb()));
        }
    }

    [Fact]
    public void WrongZlibMarkerIsRefused()
    {
        var entry = ZlibEntry(0x5B, new[] { 0 }, 1, 1);
        // The length is given in lower-case hex, and the marker is 0x5B instead of 0x5A.
        var e = Assert.Throws<Exception>(() => new jock.image_control().zlibpng("0", (entry.Length - 28).ToString("x"), entry));
        Assert.Equal("Couldn't identify zlib header.", e.Message);
    }

    // The descriptors this process holds open on the file.
    static int OpenHandles(string path)
    {
        // Lists /proc/PID/fd, so this runs only on Linux. Each open descriptor on the file shows
        // as a line ending in its path.
        var ls = System.Diagnostics.Process.Start(new System.Diagnostics.ProcessStartInfo("ls", "-l /proc/" + System.Diagnostics.Process.GetCurrentProcess().Id + "/fd") { UseShellExecute = false, RedirectStandardOutput = true });
        return ls.StandardOutput.ReadToEnd().Split('\n').Count(l => l.EndsWith(" " + path));
    }

    [Fact]
    public void DecryptReadsTheSizeAndLetsTheFileGo()
    {
        var dir = Ui.TempDir();
        var good = Path.Combine(dir, "good");
        // Here the marker sits at offset 16. The big-endian pairs 01 40 and 00 F0 give 320 and
        // 240.
        File.WriteAllBytes(good, new byte[16].Concat(new byte[] { 0x5A, 1, 0x40, 0, 0xF0, 0, 0, 0 }).ToArray());
        int x, y;
        new DalnoNo.Zlib().decrypt(good, out x, out y);
        Assert.Equal(new[] { 320, 240 }, new[] { x, y });
        // No descriptor is left open, whether decrypt returns or throws.
        Assert.Equal(0, OpenHandles(good));
        var bad = Path.Combine(dir, "bad");
        File.WriteAllBytes(bad, new byte[24]);
        Assert.Throws<Exception>(() => new DalnoNo.Zlib().decrypt(bad, out x, out y));
        Assert.Equal(0, OpenHandles(bad));
    }

    [Fact]
    public void CompressedFileUncompressesBack()
    {
        var dir = Ui.TempDir();
        var data = Enumerable.Range(0, 4 * 50).Select(i => (byte)(i % 7)).ToArray();
        File.WriteAllBytes(Path.Combine(dir, "a"), data);
        var z = new DalnoNo.Zlib();
        z.compressFile(Path.Combine(dir, "a"), Path.Combine(dir, "a.z"));
        // 0x78 is the usual first byte of a zlib header, meaning deflate with a 32K window.
        Assert.Equal(0x78, File.ReadAllBytes(Path.Combine(dir, "a.z"))[0]);
        z.uncompressFile(Path.Combine(dir, "a.z"), Path.Combine(dir, "b"), 10, 5);
        Assert.Equal(data, File.ReadAllBytes(Path.Combine(dir, "b")));
    }
}
