using System;
using System.Drawing;
using System.IO;
using System.Reflection;
using Xunit;

public class PngSoftkeyResizerTests
{
    [Fact]
    public void ResizesToSoftkeyHeightAndSavesBeside()
    {
        var dir = Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), "psr" + Guid.NewGuid().ToString("N"))).FullName;
        var src = Path.Combine(dir, "key.png");
        using (var bmp = new Bitmap(100, 40)) bmp.Save(src);
        Console.SetIn(new StringReader("\n"));
        var main = typeof(Png_softkey_resizer.Program).GetMethod("Main", BindingFlags.NonPublic | BindingFlags.Static);
        main.Invoke(null, new object[] { new[] { src } });
        using (var result = Image.FromFile(Path.Combine(dir, "key2.png")))
        {
            Assert.Equal(88, result.Width);
            Assert.Equal(28, result.Height);
        }
    }
}
