/*
 * Cuts an embedded image out of a larger byte array or file, given its offset and length as
 * strings that BaseToDecimal parses with base 16. It returns the bytes as a new stream or, for
 * zlibpng, as a decoded Image. The png, jpeg and gif methods all start copying 24 bytes past the
 * offset. Every read is clamped by Available, so a length that runs past the end gives a shorter
 * result instead of reading beyond the data.
 */
using System;
using System.Drawing; 
using System.IO;



namespace jock
{
    class image_control
    {
        /// <summary>
        /// Clamps a requested count to the bytes left after the current position. With length 100
        /// and position 90, a request of 20 gives 10, and a position past the end gives 0.
        /// </summary>
        private static int Available(Stream s, int count)
        {
            long remaining = Math.Max(0L, s.Length - s.Position);
            return count > remaining ? (int)remaining : count;
        }
        public Stream png(string offset, string length, byte[] pngimg)
        {
            MemoryStream outMemoryStream = new MemoryStream();
            outMemoryStream.Write(pngimg, 0, pngimg.Length); //contents of file to stream
            int position = DalnoNo.Converters.BaseToDecimal(offset, 16);
            int newlength = DalnoNo.Converters.BaseToDecimal(length, 16);

            BinaryReader reader = new BinaryReader(outMemoryStream);
            // The copy starts 24 bytes after the given offset, so bytes offset through offset+23
            // are not in the result.
            reader.BaseStream.Position = position + 24;
            byte[] newpng = reader.ReadBytes(Available(reader.BaseStream, newlength));
            reader.Close();

            MemoryStream inMemoryStream = new MemoryStream();
            inMemoryStream.Write(newpng, 0, newpng.Length);
            // Write leaves the returned stream's position at its end, so a caller must seek to 0
            // before reading it.
            return inMemoryStream;
        }

        public Stream gif(string offset, string length, string path)
        {
            int position = DalnoNo.Converters.BaseToDecimal(offset, 16);
            int newlength = DalnoNo.Converters.BaseToDecimal(length, 16);
            // Closing the reader below also closes the file opened here.
            BinaryReader reader = new BinaryReader(File.OpenRead(path));
            reader.BaseStream.Position = position + 24;
            byte[] newgif = reader.ReadBytes(Available(reader.BaseStream, newlength));
            reader.Close();

            MemoryStream inMemoryStream = new MemoryStream();
            inMemoryStream.Write(newgif, 0, newgif.Length);
            return inMemoryStream;
        }

        public Stream jpeg(string offset, string length, byte[] jpgimg)
        {
            MemoryStream outMemoryStream = new MemoryStream();
            outMemoryStream.Write(jpgimg, 0, jpgimg.Length); //contents of file to stream
            int position = DalnoNo.Converters.BaseToDecimal(offset, 16);
            int newlength = DalnoNo.Converters.BaseToDecimal(length, 16);

            BinaryReader reader = new BinaryReader(outMemoryStream);
            reader.BaseStream.Position = position + 24;
            byte[] newjpg = reader.ReadBytes(Available(reader.BaseStream, newlength));
            reader.Close();

            MemoryStream inMemoryStream = new MemoryStream();
            inMemoryStream.Write(newjpg, 0, newjpg.Length);
            return inMemoryStream;
        }

        public Image zlibpng(string offset, string length, byte[] zp)
        {
            MemoryStream outStream = new MemoryStream();
            outStream.Write(zp, 0, zp.Length);
            int pos = DalnoNo.Converters.BaseToDecimal(offset, 16);
            int l = DalnoNo.Converters.BaseToDecimal(length, 16);
            BinaryReader reader = new BinaryReader(outStream);
            // Unlike the other methods, there is no 24-byte skip: the copy starts at the offset
            // itself and takes 28 bytes more than the given length.
            reader.BaseStream.Position = pos;
            int count = Available(reader.BaseStream, l + 28);
            byte[] newzp = new byte[count];
            reader.Read(newzp, 0, count);
            MemoryStream inStream = new MemoryStream();
            inStream.Write(newzp, 0, newzp.Length);
            // get the system cache storage location
            string dl = System.Environment.GetFolderPath(System.Environment.SpecialFolder.InternetCache) + "\\";
            DalnoNo.Zlib z = new DalnoNo.Zlib(); int img_w = 0; int img_h = 0;
            // The three Zlib calls pass data through fixed-name files in the cache folder. header
            // fills in the width and height and writes tmp.hdr, uncompressFile reads tmp.hdr to
            // produce tmp.dec, and argb_to_png turns tmp.dec into the Image.
            z.header(inStream, out img_w, out img_h, dl + "tmp.hdr");
            z.uncompressFile(dl + "tmp.hdr", dl + "tmp.dec", img_w, img_h);
            return z.argb_to_png(dl + "tmp.dec", img_w, img_h);
        }
    }
}
