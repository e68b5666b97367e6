/*
 * Computes a size 28 pixels tall whose width shrinks by as many pixels as the height does, then
 * redraws an image at that size. newSize must run first to fill w and h for ImageResize.
 */
using System.Drawing;

namespace DalnoNo
{
    class images
    {
        public int w;
        public int h;
        public Image ImageResize(Image SourceImage, int NewHeight, int NewWidth)
        {
            // The copy keeps the source pixel format so transparency survives; an indexed one,
            // which cannot be drawn on, becomes 32-bit ARGB.
            Bitmap tmpImage = new Bitmap(NewWidth, NewHeight, (SourceImage.PixelFormat & System.Drawing.Imaging.PixelFormat.Indexed) != 0 ? System.Drawing.Imaging.PixelFormat.Format32bppArgb : SourceImage.PixelFormat);
            Graphics grp = Graphics.FromImage(tmpImage);
            grp.SmoothingMode = System.Drawing.Drawing2D.SmoothingMode.HighQuality;
            grp.InterpolationMode = System.Drawing.Drawing2D.InterpolationMode.HighQualityBicubic;
            // Stretches the source over the whole target, so the aspect ratio is not kept.
            grp.DrawImage(SourceImage, 0, 0, tmpImage.Width, tmpImage.Height);
            grp.Dispose();
            return tmpImage;
        }

        public void newSize(string image)
        {
            Image img = Image.FromFile(image);
            // For 100x60, th is 32, giving w 68 and h 28; a non-positive width leaves w unchanged.
            var th = img.Height-28;
            if(img.Width-th > 0)
            {
                this.w = img.Width - th;
            }
            if (img.Height - th > 0)
            {
                this.h = img.Height - th;
            }
            img.Dispose();
        }
    }
}
