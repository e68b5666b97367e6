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
            images ath = new images();
            // The file at args[0] is read twice, once here for the size.
            ath.newSize(args[0]);
            Image image = Image.FromFile(args[0]);
            // Arguments go in height, width order; the output name only changes where the path
            // contains lowercase ".png".
            ath.ImageResize(image, ath.h, ath.w).Save(args[0].Replace(".png","2.png"));
            Console.WriteLine("Image resized into " + ath.w + "x" + ath.h);
            Console.ReadLine();
        }
    }
}
