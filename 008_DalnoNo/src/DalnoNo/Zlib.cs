/*
 * Converts images between a headered, zlib-compressed file and a Bitmap. header checks a marker
 * byte, reads the width and height, and writes everything after the 36-byte header to a separate
 * file. uncompressFile inflates that payload up to width × height × 4 bytes, and argb_to_png turns
 * those raw 4-byte pixels into a Bitmap. compressFile deflates a file in the other direction
 * through CopyStream. decrypt reads the width and height at smaller offsets without extracting
 * anything.
 */
using System;
using System.Linq;
using System.IO;
using System.Drawing;
using ComponentAce.Compression.Libs.zlib;

namespace DalnoNo
{
    class Zlib
    {
        /// <summary>
        /// Reads the file as consecutive 4-byte groups and fills an x by y Bitmap row by row, top
        /// row first and left to right within each row.
        /// </summary>
        public Image argb_to_png(string zlib, int x, int y)
        {

            FileStream fs = File.OpenRead(zlib);
            BinaryReader br = new BinaryReader(fs);
            int position = 0;
            string output = "";

            foreach (byte fuck in br.ReadBytes((int)fs.Length))
            {
                // Each pass seeks to its own offset, so the cursor moves 4 bytes per pass whatever
                // the foreach is iterating. The loop ends at the first read shorter than 4 bytes.
                br.BaseStream.Position = position;
                position += 4;

                byte[] bytes = br.ReadBytes(4);
                // File bytes 10 20 30 FF become FF302010, which parses to alpha FF, red 30, green
                // 20 and blue 10.
                Array.Reverse(bytes);

                string as_str = BitConverter.ToString(bytes);
                as_str = as_str.Replace("-", "");

                output = output + as_str + "|";

                if (bytes.Length < 4)
                {
                    break;
                    // end of the image.
                }
            }

            fs.Close();
            br.Close();

            Bitmap img = new Bitmap(x, y);

            // Tokens are taken strictly in order, so the file needs at least x × y whole groups.
            string[] split = output.Split('|');
            int a = 0;

            for (int b = 0; b < y; b++)
                for (int c = 0; c < x; c++)
                {
                    img.SetPixel(c, b, Color.FromArgb(int.Parse(split[a++], System.Globalization.NumberStyles.HexNumber)));

                }

            return img;
        }
        public void decrypt(string path, out int x, out int y)
        {
            using (FileStream fs = File.OpenRead(path))
            using (BinaryReader br = new BinaryReader(fs))
            {
                // The marker sits at offset 16. The width follows as 2 bytes at 17 and the height
                // as 2 bytes at 19.
                br.BaseStream.Position = 16;
                byte b = br.ReadByte();

                if (Converters.DecimalToBase(b, 16) == "5A")
                {
                    br.BaseStream.Position = 17;
                    byte[] x_arry = br.ReadBytes(2);
                    br.BaseStream.Position = 19;
                    byte[] y_arry = br.ReadBytes(2);

                    // The bytes are joined as hex text in file order, so bytes 01 40 become
                    // "0140", with the first byte most significant, before going to
                    // Converters.BaseToDecimal in base 16.
                    x = Converters.BaseToDecimal(BitConverter.ToString(x_arry).Replace("-", ""), 16);
                    y = Converters.BaseToDecimal(BitConverter.ToString(y_arry).Replace("-", ""), 16);

                    br.BaseStream.Position = 23;
                }
                else
                    throw new Exception("Couldn't identify zlib header.");
            }
        }
        public void header(Stream fs, out int x, out int y, string fileout)
        {
            BinaryReader br = new BinaryReader(fs);


            // Uses the same layout as decrypt, shifted 12 bytes: the marker is at 28, the width at
            // 29, the height at 31, and the payload starts at 36.
            br.BaseStream.Position = 28;
            byte b = br.ReadByte();

            if (Converters.DecimalToBase(b, 16) == "5A")
            {
                br.BaseStream.Position = 29;
                byte[] x_arry = br.ReadBytes(2);
                br.BaseStream.Position = 31;
                byte[] y_arry = br.ReadBytes(2);

                x = Converters.BaseToDecimal(BitConverter.ToString(x_arry).Replace("-", ""), 16);
                y = Converters.BaseToDecimal(BitConverter.ToString(y_arry).Replace("-", ""), 16);

                br.BaseStream.Position = 36;

                byte[] data = br.ReadBytes((int)fs.Length - 36);
                FileStream outFile = File.OpenWrite(fileout);
                outFile.Write(data, 0, data.Length);

                outFile.Close();
                // The caller's stream is closed here only when the marker matches. On a mismatch
                // the exception leaves it open.
                fs.Close();
                br.Close();
            }
            else
                throw new Exception("Couldn't identify zlib header.");
        }

        public static void CopyStream(System.IO.Stream input, System.IO.Stream output)
        {
            byte[] buffer = new byte[2000];
            int len;
            // Copies in 2000-byte chunks until Read returns 0.
            while ((len = input.Read(buffer, 0, 2000)) > 0)
            {
                output.Write(buffer, 0, len);
            }
            output.Flush();
        }
        public void compressFile(string inFile, string outFile)
        {
            // The input is opened first, so a missing input leaves no output stream open.
            FileStream fs = new System.IO.FileStream(inFile, FileMode.Open);
            System.IO.FileStream writer = new System.IO.FileStream(outFile, FileMode.Create);
            // Level -1 selects zlib's default compression level.
            ZOutputStream outZStream = new ZOutputStream(writer, -1);
            try
            {
                CopyStream(fs, outZStream);
            }
            finally
            {
                // The zlib stream is closed before the writer so that its final compressed data
                // reaches the file first.
                outZStream.Close();
                writer.Close();
                fs.Close();
            }
        }
        public void uncompressFile(string inFile, string outFile, int x, int y)
        {
            // Four bytes per pixel, so a 320 × 240 image stops after 307200 bytes.
            int length = x * y * 4;
            int position = 0;
            int integer = 0;
            int eof = -1;

            FileStream writer = new System.IO.FileStream(outFile, FileMode.Create);
            ZInputStream inZStream =
                new ZInputStream(System.IO.File.Open(inFile, FileMode.Open, System.IO.FileAccess.Read));



            try
            {
                // Read returns -1 at the end of the data, so copying stops at whichever comes
                // first, the end of the stream or length bytes.
                while (eof != (integer = inZStream.Read()))
                {
                    position++;
                    byte b = (byte)integer;
                    writer.WriteByte(b);

                    if (position >= length)
                        break;
                }
            }
            finally
            {
                inZStream.Close();
                writer.Close();
            }
        }
    }
}
