// Stands in for the COM classes of the signature control library (FLSIGCTLLib: SigCtl and the
// captured signature SigObj), which are not to be had here. SigObj keeps what the pad captured and
// renders it as an image; SigText is the capture as one encoded string.
using System;
using System.Collections.Generic;
using System.Drawing;
using System.Drawing.Drawing2D;
using System.Drawing.Imaging;
using System.Globalization;
using System.IO;
using System.Linq;
using System.Text;

namespace FLSIGCTLLib
{
    public class SigCtl : ISigCtl2
    {
        public string Licence { get; set; }

        /// <summary>The last captured signature (a SigObj), set by the capture.</summary>
        public object Signature { get; set; }
    }

    public class SigObj
    {
        private readonly Point[][] strokes;
        private readonly Size area;
        private readonly DateTime when;

        internal SigObj(Point[][] strokes, Size area, string who, string why, string what, DateTime when)
        {
            this.strokes = strokes;
            this.area = area;
            this.when = when;
            Who = who;
            Why = why;
            What = what;
        }

        public string Who { get; private set; }

        public string Why { get; private set; }

        internal string What { get; private set; }

        /// <summary>
        /// The capture in one string: who, why, what, time and the strokes, base64 of UTF-8 text.
        /// </summary>
        public string SigText
        {
            get
            {
                StringBuilder text = new StringBuilder();
                text.AppendLine(Who).AppendLine(Why).AppendLine(What);
                text.AppendLine(when.ToString("o", CultureInfo.InvariantCulture));
                text.Append(area.Width).Append(' ').Append(area.Height).AppendLine();
                foreach (Point[] stroke in strokes)
                    text.AppendLine(string.Join(" ", stroke.Select(p => p.X + "," + p.Y)));
                return Convert.ToBase64String(Encoding.UTF8.GetBytes(text.ToString()));
            }
        }

        /// <summary>
        /// Draws the strokes fitted into DimensionX x DimensionY pixels (keeping their proportions)
        /// with the ink width in mm at 96 dpi and OLE colours (0x00BBGGRR); a negative padding
        /// leaves a twentieth of the side free. The result is the image as base64 text
        /// (RenderOutputBase64), as bytes (RenderOutputBinary), or the file written to
        /// OutputFilename.
        /// </summary>
        public object RenderBitmap(string OutputFilename, int DimensionX, int DimensionY, string MimeType, float InkWidth,
            uint InkColor, uint BackgroundColor, float PaddingX, float PaddingY, RBFlags Flags)
        {
            ImageCodecInfo codec = ImageCodecInfo.GetImageEncoders().FirstOrDefault(c => c.MimeType == MimeType);
            if (codec == null)
                throw new ArgumentException("Unknown image type: " + MimeType, nameof(MimeType));
            if (DimensionX <= 0 || DimensionY <= 0)
                throw new ArgumentException("The image size must be positive.");
            float padX = PaddingX < 0 ? DimensionX / 20f : PaddingX;
            float padY = PaddingY < 0 ? DimensionY / 20f : PaddingY;

            PixelFormat format = (Flags & RBFlags.RenderColor24BPP) != 0 ? PixelFormat.Format24bppRgb : PixelFormat.Format32bppArgb;
            bool transparent = (Flags & RBFlags.RenderBackgroundTransparent) != 0 && format == PixelFormat.Format32bppArgb;
            byte[] image;
            using (Bitmap bitmap = new Bitmap(DimensionX, DimensionY, format))
            {
                using (Graphics g = Graphics.FromImage(bitmap))
                {
                    g.Clear(transparent ? Color.Transparent : OleColor(BackgroundColor));
                    if ((Flags & RBFlags.RenderColorAntiAlias) != 0)
                        g.SmoothingMode = SmoothingMode.AntiAlias;
                    float scale = Math.Min((DimensionX - 2 * padX) / area.Width, (DimensionY - 2 * padY) / area.Height);
                    float offsetX = (DimensionX - area.Width * scale) / 2, offsetY = (DimensionY - area.Height * scale) / 2;
                    using (Pen pen = new Pen(OleColor(InkColor), Math.Max(1f, InkWidth * 96f / 25.4f)))
                    {
                        pen.StartCap = pen.EndCap = LineCap.Round;
                        pen.LineJoin = LineJoin.Round;
                        foreach (Point[] stroke in strokes.Where(s => s.Length > 0))
                        {
                            PointF[] points = stroke.Select(p => new PointF(offsetX + p.X * scale, offsetY + p.Y * scale)).ToArray();
                            if (points.Length == 1)
                                g.FillEllipse(new SolidBrush(pen.Color), points[0].X - pen.Width / 2, points[0].Y - pen.Width / 2, pen.Width, pen.Width);
                            else
                                g.DrawLines(pen, points);
                        }
                    }
                }
                using (MemoryStream stream = new MemoryStream())
                {
                    bitmap.Save(stream, codec, null);
                    image = stream.ToArray();
                }
            }

            if ((Flags & RBFlags.RenderOutputBase64) != 0)
                return Convert.ToBase64String(image);
            if ((Flags & RBFlags.RenderOutputBinary) != 0)
                return image;
            File.WriteAllBytes(OutputFilename, image);
            return OutputFilename;
        }

        private static Color OleColor(uint ole)
        {
            return Color.FromArgb((int)(ole & 0xFF), (int)((ole >> 8) & 0xFF), (int)((ole >> 16) & 0xFF));
        }
    }
}
