// Stands in for the suite's drawing into an existing PDF (DevExpress.Pdf.PdfGraphics, PdfPage, PdfRectangle,
// PdfDocumentProcessor.CreateGraphics): images drawn at a position in pixels and added to a page's foreground at a
// given dpi are placed on that page when the processor saves; the pages are copied and the images added by the PdfPig
// package's document builder.
using System;
using System.Collections.Generic;
using System.Drawing;
using System.Drawing.Imaging;
using System.IO;

namespace DevExpress.Pdf
{
    /// <summary>A page's box in points (PDF user space: origin bottom left).</summary>
    public struct PdfRectangle
    {
        public PdfRectangle(double left, double bottom, double right, double top) { Left = left; Bottom = bottom; Right = right; Top = top; }
        public double Left { get; }
        public double Bottom { get; }
        public double Right { get; }
        public double Top { get; }
        public double Width => Right - Left;
        public double Height => Top - Bottom;
    }

    /// <summary>One page of the loaded document (its index in the processor's document).</summary>
    public class PdfPage
    {
        readonly PdfDocumentProcessor owner;
        internal PdfPage(PdfDocumentProcessor owner, int index) { this.owner = owner; Index = index; }
        internal int Index { get; }
        public PdfRectangle CropBox
        {
            get
            {
                using (var d = UglyToad.PdfPig.PdfDocument.Open(owner.Merged()))
                {
                    var b = d.GetPage(Index + 1).CropBox.Bounds;
                    return new PdfRectangle(b.Left, b.Bottom, b.Right, b.Top);
                }
            }
        }
    }

    public partial class PdfDocument
    {
        internal PdfDocument(int pages, PdfDocumentProcessor owner) : this(0) { this.owner = owner; for (int i = 0; i < pages; i++) Pages.Add(new PdfPage(owner, i)); }
    }

    /// <summary>Collects images drawn at pixel positions (top left origin); AddToPageForeground hands them to a page.</summary>
    public class PdfGraphics : IDisposable
    {
        readonly PdfDocumentProcessor owner;
        readonly List<KeyValuePair<Image, PointF>> drawn = new List<KeyValuePair<Image, PointF>>();
        internal PdfGraphics(PdfDocumentProcessor owner) { this.owner = owner; }
        public void DrawImage(Image image, PointF location) => drawn.Add(new KeyValuePair<Image, PointF>(image, location));
        public void AddToPageForeground(PdfPage page, float dpiX, float dpiY)
        {
            foreach (var d in drawn)
            {
                byte[] png;
                using (var ms = new MemoryStream()) { d.Key.Save(ms, ImageFormat.Png); png = ms.ToArray(); }
                owner.stamps.Add(new PdfDocumentProcessor.Stamp
                {
                    Page = page.Index, Png = png,
                    X = d.Value.X * 72.0 / dpiX, Y = d.Value.Y * 72.0 / dpiY,
                    Width = d.Key.Width * 72.0 / dpiX, Height = d.Key.Height * 72.0 / dpiY
                });
            }
            drawn.Clear();
        }
        public void Dispose() => drawn.Clear();
    }

    public partial class PdfDocumentProcessor
    {
        internal class Stamp { public int Page; public byte[] Png; public double X, Y, Width, Height; }
        internal readonly List<Stamp> stamps = new List<Stamp>();
        public PdfGraphics CreateGraphics() => new PdfGraphics(this);

        /// <summary>The document with the stamped images placed on their pages (top left offsets from the crop box).</summary>
        internal byte[] Stamped(byte[] pdf)
        {
            if (stamps.Count == 0) return pdf;
            using (var src = UglyToad.PdfPig.PdfDocument.Open(pdf))
            using (var builder = new UglyToad.PdfPig.Writer.PdfDocumentBuilder())
            {
                for (int i = 1; i <= src.NumberOfPages; i++)
                {
                    var pb = builder.AddPage(src, i);
                    var box = src.GetPage(i).CropBox.Bounds;
                    foreach (var s in stamps)
                    {
                        if (s.Page != i - 1) continue;
                        double left = box.Left + s.X, top = box.Top - s.Y;
                        pb.AddPng(s.Png, new UglyToad.PdfPig.Core.PdfRectangle(left, top - s.Height, left + s.Width, top));
                    }
                }
                return builder.Build();
            }
        }
    }
}
