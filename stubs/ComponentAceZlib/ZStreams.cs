// Stand-in for the zlib streams of ComponentAce's zlib library (not served here): the members
// DalnoNo calls, handing the work on to SharpZipLib's zlib deflater and inflater.
using System;
using System.IO;
using ICSharpCode.SharpZipLib.Zip.Compression;
using ICSharpCode.SharpZipLib.Zip.Compression.Streams;

namespace ComponentAce.Compression.Libs.zlib
{
    /// <summary>Writes a zlib stream (header, deflate data, Adler-32) to the given stream.</summary>
    public class ZOutputStream : Stream
    {
        private readonly DeflaterOutputStream deflater;

        /// <summary>level is 0 to 9, or -1 for zlib's default.</summary>
        public ZOutputStream(Stream output, int level)
        {
            deflater = new DeflaterOutputStream(output, new Deflater(level, false)) { IsStreamOwner = false };
        }

        public override void Write(byte[] buffer, int offset, int count) { deflater.Write(buffer, offset, count); }
        public override void Flush() { deflater.Flush(); }
        public override void Close() { deflater.Close(); base.Close(); }

        public override bool CanRead { get { return false; } }
        public override bool CanSeek { get { return false; } }
        public override bool CanWrite { get { return true; } }
        public override long Length { get { throw new NotSupportedException(); } }
        public override long Position { get { throw new NotSupportedException(); } set { throw new NotSupportedException(); } }
        public override int Read(byte[] buffer, int offset, int count) { throw new NotSupportedException(); }
        public override long Seek(long offset, SeekOrigin origin) { throw new NotSupportedException(); }
        public override void SetLength(long value) { throw new NotSupportedException(); }
    }

    /// <summary>Reads the bytes a zlib stream holds.</summary>
    public class ZInputStream
    {
        private readonly InflaterInputStream inflater;

        public ZInputStream(Stream input)
        {
            inflater = new InflaterInputStream(input);
        }

        /// <summary>The next byte, or -1 at the end.</summary>
        public int Read() { return inflater.ReadByte(); }

        public void Close() { inflater.Close(); }
    }
}
