/*
 * Resizes the image file named by the first argument to the size images.newSize computes, and
 * saves it beside the original.
 */
using System;
using System.Drawing;
using DalnoNo;

namespace Png_softkey_resizer
{
    class Program
    {
        static void Main(string[] args)
        {

            Console.WriteLine("Softkey PNG Resizer v0.1 by Sam Carter");
            images resizer = new images();
            // Needs a path in args[0]; with no arguments, this index throws.
            resizer.newSize(args[0]);
            // w stays 0 when width minus height plus 28 is not positive.
            if (resizer.w == 0)
            {
                Console.WriteLine("Image too narrow to resize");
                return;
            }
            Image image = Image.FromFile(args[0]);
            // Arguments go in height, width order; the output takes the name with "2" added
            // before the extension.
            resizer.ImageResize(image, resizer.h, resizer.w).Save(System.IO.Path.Combine(System.IO.Path.GetDirectoryName(args[0]), System.IO.Path.GetFileNameWithoutExtension(args[0]) + "2" + System.IO.Path.GetExtension(args[0])));
            Console.WriteLine("Image resized into " + resizer.w + "x" + resizer.h);
            // Waits for Enter before exiting.
            Console.ReadLine();
        }
    }
}
