/*
 * Saves a picture as PNG, runs the resizer's private Main on it by reflection, and checks the file
 * written beside it.
 */
using System;
using System.Drawing;
using System.IO;
using System.Reflection;
using Xunit;

public class PngSoftkeyResizerTests
{
    static void Resize(string src, Bitmap bmp)
    {
        using (bmp) bmp.Save(src, System.Drawing.Imaging.ImageFormat.Png);
        // Main gets one empty line on standard input.
        Console.SetIn(new StringReader("\n"));
        var main = typeof(Png_softkey_resizer.Program).GetMethod("Main", BindingFlags.NonPublic | BindingFlags.Static);
        main.Invoke(null, new object[] { new[] { src } });
    }

    [Fact]
    public void ResizesToSoftkeyHeightAndSavesBeside()
    {
        var dir = Ui.TempDir();
        Resize(Path.Combine(dir, "key.png"), new Bitmap(100, 40));
        // An 8-bit indexed source and an upper-case name are tried as well. On a case-sensitive
        // file system the two results are separate files.
        Resize(Path.Combine(dir, "KEY.PNG"), new Bitmap(100, 40, System.Drawing.Imaging.PixelFormat.Format8bppIndexed));
        foreach (var name in new[] { "key2.png", "KEY2.PNG" })
            using (var result = Image.FromFile(Path.Combine(dir, name)))
            {
                // Both sources are 100 by 40, and each result is expected at 88 by 28.
                Assert.Equal(88, result.Width);
                Assert.Equal(28, result.Height);
            }
    }
}
