/*
 * Command-line tool that copies one entry out of an ic archive. The type argument picks a
 * jock.image_control method. For png, gif and jpeg the stream it returns is written to OUTFILE,
 * and for zlib the returned image is saved as PNG. Offset and length are passed on as the hex text
 * typed.
 */
using System;
using System.Drawing.Imaging;
using System.IO;

namespace DalnoNo
{
    /// <summary>
    /// Takes one picture out of an ic archive: DalnoNo ARCHIVE png|gif|jpeg|zlib HEXOFFSET HEXLENGTH OUTFILE
    /// </summary>
    static class Program
    {
        internal static void Main(string[] args)
        {
            // Any other argument count only prints the usage, and Main returns normally.
            if (args.Length != 5)
            {
                Console.WriteLine("Usage: DalnoNo ARCHIVE png|gif|jpeg|zlib HEXOFFSET HEXLENGTH OUTFILE");
                return;
            }
            jock.image_control ic = new jock.image_control();
            string archive = args[0], offset = args[2], length = args[3], output = args[4];
            MemoryStream picture;
            switch (args[1])
            {
                case "png": picture = (MemoryStream)ic.png(offset, length, File.ReadAllBytes(archive)); break;
                // gif is handed the archive path, while the others get its bytes.
                case "gif": picture = (MemoryStream)ic.gif(offset, length, archive); break;
                case "jpeg": picture = (MemoryStream)ic.jpeg(offset, length, File.ReadAllBytes(archive)); break;
                case "zlib":
                    ic.zlibpng(offset, length, File.ReadAllBytes(archive)).Save(output, ImageFormat.Png);
                    Console.WriteLine("Wrote " + output);
                    return;
                default:
                    Console.WriteLine("Unknown entry type: " + args[1]);
                    return;
            }
            File.WriteAllBytes(output, picture.ToArray());
            Console.WriteLine("Wrote " + output);
        }
    }
}
