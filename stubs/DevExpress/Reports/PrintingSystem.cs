// Stands in for the suite's printing system (DevExpress.XtraPrinting): a document is a list of pages of
// bricks (text, lines, pictures, panels) laid out in hundredths of an inch; it is drawn on any Graphics
// (preview, printer, picture export) and written to PDF, HTML, RTF and XLSX files by the writers beside it.
using System;
using System.Collections.Generic;
using System.Drawing;
using System.Drawing.Drawing2D;
using System.Drawing.Imaging;
using System.Drawing.Printing;
using System.IO;
using System.Linq;

namespace DevExpress.XtraPrinting
{
    public enum TextAlignment { TopLeft, TopCenter, TopRight, MiddleLeft, MiddleCenter, MiddleRight, BottomLeft, BottomCenter, BottomRight, TopJustify, MiddleJustify, BottomJustify }
    public enum ImageSizeMode { Normal, StretchImage, AutoSize, ZoomImage, CenterImage, Squeeze, Cover, Tile }
    public enum ImageAlignment { Default, TopLeft, TopCenter, TopRight, MiddleLeft, MiddleCenter, MiddleRight, BottomLeft, BottomCenter, BottomRight }
    public enum BrickModifier { None, ReportHeader, ReportFooter, MarginalHeader, MarginalFooter, InnerPageHeader, InnerPageFooter, DetailHeader, Detail, DetailFooter }
    public enum BrickBorderStyle { Inset, Center, Outset }
    public enum BorderDashStyle { Solid, Dash, Dot, DashDot, DashDotDot, Double }
    public enum ColumnLayout { DownThenAcross, AcrossThenDown }

    /// <summary>Padding of a control's content, in the control's dpi.</summary>
    public partial struct PaddingInfo
    {
        public PaddingInfo(int left, int right, int top, int bottom) : this(left, right, top, bottom, 100f) { }
        public PaddingInfo(float left, float right, float top, float bottom, float dpi) { Left = (int)left; Right = (int)right; Top = (int)top; Bottom = (int)bottom; Dpi = dpi; }
        public int Left { get; set; }
        public int Right { get; set; }
        public int Top { get; set; }
        public int Bottom { get; set; }
        public float Dpi { get; set; }
        public int All { get => Left; set { Left = Right = Top = Bottom = value; } }
    }

    /// <summary>One drawable element of a page. Rect is in hundredths of an inch.</summary>
    public partial class Brick
    {
        public RectangleF Rect { get; set; }
        public Color BackColor { get; set; } = Color.Transparent;
        public Color ForeColor { get; set; } = Color.Black;
        public Color BorderColor { get; set; } = Color.Black;
        public BorderSide Sides { get; set; }
        public float BorderWidth { get; set; } = 1f;
        public BorderDashStyle BorderDashStyle { get; set; }
        public BrickBorderStyle BorderStyle { get; set; }
        public object Value { get; set; }
        public string Url { get; set; }
        public Brick Offset(float dx, float dy) { var b = (Brick)MemberwiseClone(); b.Rect = new RectangleF(Rect.X + dx, Rect.Y + dy, Rect.Width, Rect.Height); return b; }
    }
    public partial class VisualBrick : Brick { }
    public partial class TextBrick : VisualBrick
    {
        public TextBrick() { }
        public string Text { get; set; } = "";
        public Font Font { get; set; }
        public TextAlignment Alignment { get; set; } = TextAlignment.TopLeft;
        public bool WordWrap { get; set; } = true;
    }
    public partial class ImageBrick : VisualBrick
    {
        public Image Image { get; set; }
        public ImageSizeMode SizeMode { get; set; }
    }
    public partial class LineBrick : VisualBrick
    {
        public DevExpress.XtraReports.UI.LineDirection LineDirection { get; set; }
        public Drawing.DXDashStyle LineStyle { get; set; }
        public float LineWidth { get; set; } = 1f;
    }
    public partial class BrickCollection : List<Brick> { }
    public partial class PanelBrick : VisualBrick
    {
        public PanelBrick() { }
        public BrickCollection Bricks { get; } = new BrickCollection();
        public SizeF Size { get => Rect.Size; set => Rect = new RectangleF(Rect.Location, value); }
    }

    /// <summary>A page of the document.</summary>
    public partial class Page
    {
        public Page() { }
        public Page(SizeF pageSize) { PageSize = pageSize; }
        /// <summary>Size in hundredths of an inch.</summary>
        public SizeF PageSize { get; set; } = new SizeF(827, 1169);
        public List<Brick> Bricks { get; } = new List<Brick>();
        public int Index { get; internal set; }
        /// <summary>All bricks, the contents of panels flattened and placed on the page.</summary>
        public IEnumerable<Brick> AllBricks()
        {
            foreach (var b in Bricks)
            {
                yield return b;
                if (b is PanelBrick p) foreach (var c in Flatten(p, p.Rect.X, p.Rect.Y)) yield return c;
            }
        }
        static IEnumerable<Brick> Flatten(PanelBrick p, float x, float y)
        {
            foreach (var c in p.Bricks)
            {
                var o = c.Offset(x, y);
                yield return o;
                if (c is PanelBrick pp) foreach (var cc in Flatten(pp, x + pp.Rect.X, y + pp.Rect.Y)) yield return cc;
            }
        }
        /// <summary>The text of the page, bricks in reading order, one line per row of bricks.</summary>
        public string GetText()
        {
            var texts = AllBricks().OfType<TextBrick>().Where(t => !string.IsNullOrEmpty(t.Text)).OrderBy(t => Math.Round(t.Rect.Y)).ThenBy(t => t.Rect.X).ToList();
            var sb = new System.Text.StringBuilder(); float? row = null;
            foreach (var t in texts)
            {
                if (row.HasValue) sb.Append(Math.Abs(t.Rect.Y - row.Value) < 1 ? "\t" : "\n");
                row = t.Rect.Y; sb.Append(t.Text);
            }
            return sb.ToString();
        }
    }
    public partial class PageList : List<Page>
    {
        public new void Add(Page p) { p.Index = Count; base.Add(p); }
    }

    public partial class PrintDocumentEventArgs : EventArgs
    {
        public PrintDocumentEventArgs(PrintDocument document) { PrintDocument = document; }
        public PrintDocument PrintDocument { get; }
    }
    public delegate void PrintDocumentEventHandler(object sender, PrintDocumentEventArgs e);

    /// <summary>Receives progress of document building.</summary>
    public partial class ProgressReflector
    {
        public virtual int Position { get; set; }
        public virtual int Maximum { get; set; } = 100;
        public virtual void InitializeRange(int maximum) { Maximum = maximum; Position = 0; }
        public virtual void RangeValue(int value) { Position = value; }
        public virtual void MaximizeRange() { Position = Maximum; }
    }
    /// <summary>A reflector that moves a bar edit item's progress value.</summary>
    public partial class ReflectorBar : ProgressReflector
    {
        readonly DevExpress.XtraBars.BarEditItem item;
        readonly System.Windows.Forms.ProgressBar bar;
        public ReflectorBar(DevExpress.XtraBars.BarEditItem item) { this.item = item; }
        public ReflectorBar(System.Windows.Forms.ProgressBar bar) { this.bar = bar; }
        public override int Position
        {
            get => base.Position;
            set
            {
                base.Position = value;
                if (item != null) item.EditValue = value;
                if (bar != null) { bar.Maximum = Math.Max(1, Maximum); bar.Value = Math.Max(0, Math.Min(bar.Maximum, value)); }
            }
        }
    }

    public interface IPrintControl { PrintingSystemBase PrintingSystem { get; } }
    public interface ICommandHandler
    {
        void HandleCommand(PrintingSystemCommand command, object[] args, IPrintControl printControl, ref bool handled);
        bool CanHandleCommand(PrintingSystemCommand command, IPrintControl printControl);
    }

    public partial class ExportOptions
    {
        public ImageExportOptions Image { get; } = new ImageExportOptions();
        public PdfExportOptions Pdf { get; } = new PdfExportOptions();
        public HtmlExportOptions Html { get; } = new HtmlExportOptions();
        public RtfExportOptions Rtf { get; } = new RtfExportOptions();
        public XlsxExportOptions Xlsx { get; } = new XlsxExportOptions();
    }

    /// <summary>The document and what is done with it: preview, print, export.</summary>
    public partial class PrintingSystemBase : System.ComponentModel.Component
    {
        readonly List<ICommandHandler> handlers = new List<ICommandHandler>();
        public PageList Pages { get; } = new PageList();
        public ExportOptions ExportOptions { get; } = new ExportOptions();
        public ProgressReflector ProgressReflector { get; set; }
        /// <summary>
        /// Both flags are only stored and never read here. In the suite, ShowPrintStatusDialog
        /// shows a status window while printing and ShowMarginsWarning warns when the margins fall
        /// outside the printable area.
        /// </summary>
        public bool ShowPrintStatusDialog { get; set; }
        public bool ShowMarginsWarning { get; set; } = true;
        public bool ContinuousPageNumbering { get; set; }
        public bool Landscape { get; set; }
        public PrinterSettings PrinterSettings { get; set; } = new PrinterSettings();
        public string DocumentName { get; set; } = "";
        public event PrintDocumentEventHandler StartPrint;
        public event EventHandler EndPrint;
        public event EventHandler DocumentChanged;
        public void AddCommandHandler(ICommandHandler handler) { if (handler != null && !handlers.Contains(handler)) handlers.Add(handler); }
        public void RemoveCommandHandler(ICommandHandler handler) { handlers.Remove(handler); }

        /// <summary>Replaces the pages and tells the viewers.</summary>
        public void SetPages(IEnumerable<Page> pages)
        {
            Pages.Clear();
            foreach (var p in pages) Pages.Add(p);
            OnDocumentChanged();
        }
        public void ClearContent() { Pages.Clear(); OnDocumentChanged(); }
        /// <summary>Pages not built yet are built by the links made over this system.</summary>
        public void EnsurePages()
        {
            if (Pages.Count == 0 && this is PrintingSystem ps)
                foreach (var l in ps.Links.OfType<LinkBase>().ToList()) l.CreateDocument(true);
        }
        protected internal void OnDocumentChanged() => DocumentChanged?.Invoke(this, EventArgs.Empty);

        /// <summary>Runs a command: handlers first (a handler may take it over), then the system itself.</summary>
        public void ExecCommand(PrintingSystemCommand command) => ExecCommand(command, new object[0], null);
        public void ExecCommand(PrintingSystemCommand command, object[] args) => ExecCommand(command, args, null);
        public void ExecCommand(PrintingSystemCommand command, object[] args, IPrintControl control)
        {
            foreach (var h in handlers.ToArray())
                if (h.CanHandleCommand(command, control))
                {
                    bool handled = false;
                    h.HandleCommand(command, args, control, ref handled);
                    if (handled) return;
                }
            switch (command)
            {
                case PrintingSystemCommand.Print: Print(null, true); break;
                case PrintingSystemCommand.PrintDirect: Print(null, false); break;
                case PrintingSystemCommand.ExportPdf:
                case PrintingSystemCommand.ExportFile:
                case PrintingSystemCommand.ExportHtm:
                case PrintingSystemCommand.ExportRtf:
                case PrintingSystemCommand.ExportXlsx:
                case PrintingSystemCommand.ExportGraphic:
                    ExportWithDialog(command, args); break;
            }
        }

        void ExportWithDialog(PrintingSystemCommand command, object[] args)
        {
            string path = args != null && args.Length > 0 ? args[0] as string : null;
            string ext = command == PrintingSystemCommand.ExportHtm ? "html" : command == PrintingSystemCommand.ExportRtf ? "rtf" : command == PrintingSystemCommand.ExportXlsx ? "xlsx" : command == PrintingSystemCommand.ExportGraphic ? "png" : "pdf";
            if (path == null)
                using (var d = new System.Windows.Forms.SaveFileDialog { DefaultExt = ext, Filter = ext.ToUpper() + "|*." + ext, FileName = DocumentName })
                {
                    if (d.ShowDialog() != System.Windows.Forms.DialogResult.OK) return;
                    path = d.FileName;
                }
            switch (ext)
            {
                case "html": ExportToHtml(path); break;
                case "rtf": ExportToRtf(path); break;
                case "xlsx": ExportToXlsx(path); break;
                case "png": ExportToImage(path, ImageFormat.Png); break;
                default: ExportToPdf(path); break;
            }
        }

        /// <summary>Pages chosen by a range such as "1-3,5" (1-based); all pages when empty.</summary>
        public List<Page> PagesInRange(string range)
        {
            EnsurePages();
            if (string.IsNullOrWhiteSpace(range)) return Pages.ToList();
            var set = new SortedSet<int>();
            foreach (var part in range.Split(',', ';'))
            {
                var p = part.Trim(); if (p.Length == 0) continue;
                var ab = p.Split('-');
                int a = int.Parse(ab[0].Trim()), b = ab.Length > 1 && ab[1].Trim().Length > 0 ? int.Parse(ab[1].Trim()) : a;
                for (int i = Math.Max(1, a); i <= Math.Min(b, Pages.Count); i++) set.Add(i);
            }
            return set.Select(i => Pages[i - 1]).ToList();
        }

        public void ExportToPdf(string path) => ExportToPdf(path, null);
        public void ExportToPdf(string path, PdfExportOptions options) { using (var fs = File.Create(path)) ExportToPdf(fs, options); }
        public void ExportToPdf(Stream stream) => ExportToPdf(stream, null);
        public void ExportToPdf(Stream stream, PdfExportOptions options) { options = options ?? ExportOptions.Pdf; Export.PdfWriter.Write(stream, PagesInRange(options.PageRange), options); }
        public void ExportToHtml(string path) => ExportToHtml(path, null);
        public void ExportToHtml(string path, HtmlExportOptions options) => File.WriteAllText(path, Export.HtmlWriter.Write(PagesInRange(options?.PageRange), DocumentName), System.Text.Encoding.UTF8);
        public void ExportToRtf(string path) => ExportToRtf(path, null);
        public void ExportToRtf(string path, RtfExportOptions options) => File.WriteAllText(path, Export.RtfWriter.Write(PagesInRange(options?.PageRange)), System.Text.Encoding.ASCII);
        public void ExportToXlsx(string path) => ExportToXlsx(path, null);
        public void ExportToXlsx(string path, XlsxExportOptions options) { using (var fs = File.Create(path)) Export.XlsxWriter.Write(fs, PagesInRange(options?.PageRange), options?.SheetName); }
        public void ExportToImage(string path) => ExportToImage(path, ExportOptions.Image);
        public void ExportToImage(string path, ImageFormat format) { var o = ExportOptions.Image; o.Format = format; ExportToImage(path, o); }
        /// <summary>Draws the chosen pages (one below another) into one picture at the options' resolution.</summary>
        public void ExportToImage(string path, ImageExportOptions options)
        {
            options = options ?? ExportOptions.Image;
            var pages = PagesInRange(options.PageRange);
            if (pages.Count == 0) pages = Pages.Take(1).ToList();
            float k = options.Resolution / 100f;
            int w = (int)Math.Ceiling(pages.Max(p => p.PageSize.Width) * k), h = (int)Math.Ceiling(pages.Sum(p => p.PageSize.Height) * k);
            using (var bmp = new Bitmap(Math.Max(1, w), Math.Max(1, h)))
            {
                bmp.SetResolution(options.Resolution, options.Resolution);
                using (var g = Graphics.FromImage(bmp))
                {
                    g.Clear(Color.White);
                    float y = 0;
                    foreach (var p in pages) { g.ResetTransform(); g.TranslateTransform(0, y * k); PageRenderer.Draw(g, p, k); y += p.PageSize.Height; }
                }
                bmp.Save(path, options.Format ?? ImageFormat.Png);
            }
        }

        /// <summary>A PrintDocument that prints the pages; StartPrint runs before, EndPrint after.</summary>
        public PrintDocument CreatePrintDocument()
        {
            EnsurePages();
            var doc = new PrintDocument { DocumentName = DocumentName };
            doc.PrinterSettings = PrinterSettings;
            doc.DefaultPageSettings.Landscape = Landscape;
            doc.DefaultPageSettings.Margins = new Margins(0, 0, 0, 0);
            int i = 0; List<Page> pages = null;
            doc.BeginPrint += (s, e) =>
            {
                i = 0;
                var ps = doc.PrinterSettings;
                pages = ps.PrintRange == PrintRange.SomePages ? Pages.Skip(ps.FromPage - 1).Take(ps.ToPage - ps.FromPage + 1).ToList() : Pages.ToList();
            };
            doc.PrintPage += (s, e) =>
            {
                if (pages.Count > 0) PageRenderer.Draw(e.Graphics, pages[i], e.Graphics.PageUnit == GraphicsUnit.Display ? 1f : e.Graphics.DpiX / 100f);
                i++;
                e.HasMorePages = i < pages.Count;
            };
            return doc;
        }

        /// <summary>Prints the document (through the print dialog when asked); false when the dialog was cancelled.</summary>
        public bool Print(string printerName, bool withDialog)
        {
            var doc = CreatePrintDocument();
            if (!string.IsNullOrEmpty(printerName)) doc.PrinterSettings.PrinterName = printerName;
            if (withDialog)
                using (var d = new System.Windows.Forms.PrintDialog { Document = doc, AllowSomePages = true, UseEXDialog = true })
                    if (d.ShowDialog() != System.Windows.Forms.DialogResult.OK) return false;
            StartPrint?.Invoke(this, new PrintDocumentEventArgs(doc));
            doc.Print();
            EndPrint?.Invoke(this, EventArgs.Empty);
            return true;
        }
        public void Print() => Print(null, false);
        public void Print(string printerName) => Print(printerName, false);
        public void PrintDlg() => Print(null, true);
        public void ShowPreview() => ShowPreviewDialog();
        public System.Windows.Forms.DialogResult ShowPreviewDialog()
        {
            using (var f = new Preview.PrintPreviewFormEx { PrintingSystem = this }) return f.ShowDialog();
        }
    }

    public partial class PrintingSystem : PrintingSystemBase
    {
        public PrintingSystem() { }
        public PrintingSystem(System.ComponentModel.IContainer container) { container?.Add(this); }
    }

    /// <summary>Draws pages on a Graphics; scale = output units per hundredth of an inch.</summary>
    public static partial class PageRenderer
    {
        public static void Draw(Graphics g, Page page, float scale)
        {
            foreach (var b in page.AllBricks()) DrawBrick(g, b, scale);
        }
        static RectangleF Sc(RectangleF r, float k) => new RectangleF(r.X * k, r.Y * k, r.Width * k, r.Height * k);
        public static void DrawBrick(Graphics g, Brick b, float k)
        {
            var r = Sc(b.Rect, k);
            if (b.BackColor.A > 0 && !(b is PanelBrick && b.BackColor == Color.Transparent)) using (var br = new SolidBrush(b.BackColor)) g.FillRectangle(br, r);
            switch (b)
            {
                case TextBrick t when !string.IsNullOrEmpty(t.Text):
                    var font = t.Font ?? SystemFonts.DefaultFont;
                    using (var f = new Font(font.FontFamily, font.SizeInPoints * k * 100f / 72f, font.Style, GraphicsUnit.Pixel))
                    using (var br = new SolidBrush(t.ForeColor))
                    using (var sf = Format(t.Alignment, t.WordWrap))
                        g.DrawString(t.Text, f, br, r, sf);
                    break;
                case ImageBrick im when im.Image != null:
                    g.DrawImage(im.Image, Fit(im.Image, r, im.SizeMode));
                    break;
                case LineBrick l:
                    using (var p = new Pen(l.ForeColor, Math.Max(1f, l.LineWidth * k)) { DashStyle = DevExpress.Drawing.DXDash.ToDashStyle(l.LineStyle) })
                    {
                        switch (l.LineDirection)
                        {
                            case XtraReports.UI.LineDirection.Vertical: g.DrawLine(p, r.X + r.Width / 2, r.Top, r.X + r.Width / 2, r.Bottom); break;
                            case XtraReports.UI.LineDirection.Slant: g.DrawLine(p, r.Left, r.Bottom, r.Right, r.Top); break;
                            case XtraReports.UI.LineDirection.BackSlant: g.DrawLine(p, r.Left, r.Top, r.Right, r.Bottom); break;
                            default: g.DrawLine(p, r.Left, r.Y + r.Height / 2, r.Right, r.Y + r.Height / 2); break;
                        }
                    }
                    break;
            }
            // Borders are always drawn as solid lines on the brick's edge, because BorderDashStyle
            // and BorderStyle are never read. The suite draws dashed, dotted and double borders
            // and places them inside, centered on or outside the edge.
            if (b.Sides != BorderSide.None && b.BorderWidth > 0)
                using (var p = new Pen(b.BorderColor, Math.Max(1f, b.BorderWidth * k)))
                {
                    if ((b.Sides & BorderSide.Left) != 0) g.DrawLine(p, r.Left, r.Top, r.Left, r.Bottom);
                    if ((b.Sides & BorderSide.Top) != 0) g.DrawLine(p, r.Left, r.Top, r.Right, r.Top);
                    if ((b.Sides & BorderSide.Right) != 0) g.DrawLine(p, r.Right, r.Top, r.Right, r.Bottom);
                    if ((b.Sides & BorderSide.Bottom) != 0) g.DrawLine(p, r.Left, r.Bottom, r.Right, r.Bottom);
                }
        }
        /// <summary>
        /// Every mode except StretchImage scales the picture to fit inside r, keeps its aspect
        /// ratio and centers it, and Normal only ever shrinks it. The suite draws three modes
        /// differently: Normal puts the image unscaled at the top-left and clips it, CenterImage
        /// centers it unscaled, and Tile repeats it. Example: a 200×100 image in a 100×100 rect in
        /// Normal mode gets kk = 0.5, so it is drawn 100×50 and sits 25 units down.
        /// </summary>
        public static RectangleF Fit(Image img, RectangleF r, ImageSizeMode mode)
        {
            if (mode == ImageSizeMode.StretchImage || img.Width == 0 || img.Height == 0) return r;
            float kx = r.Width / img.Width, ky = r.Height / img.Height, kk = Math.Min(kx, ky);
            if (mode == ImageSizeMode.Normal) kk = Math.Min(1f, kk);
            float w = img.Width * kk, h = img.Height * kk;
            return new RectangleF(r.X + (r.Width - w) / 2, r.Y + (r.Height - h) / 2, w, h);
        }
        public static StringFormat Format(TextAlignment a, bool wrap)
        {
            var sf = new StringFormat();
            if (!wrap) sf.FormatFlags |= StringFormatFlags.NoWrap;
            string n = a.ToString();
            // Names ending in Justify fall through to Near, so justified text is drawn
            // left-aligned here, while the suite spreads it to both edges. The vertical alignment
            // still comes from the Top, Middle or Bottom prefix.
            sf.Alignment = n.EndsWith("Center") ? StringAlignment.Center : n.EndsWith("Right") ? StringAlignment.Far : StringAlignment.Near;
            sf.LineAlignment = n.StartsWith("Middle") ? StringAlignment.Center : n.StartsWith("Bottom") ? StringAlignment.Far : StringAlignment.Near;
            return sf;
        }
    }
}

namespace DevExpress.XtraPrinting.Native
{
    /// <summary>A page of a built document.</summary>
    public partial class PSPage : Page { public PSPage() { } public PSPage(SizeF size) : base(size) { } }
    public static partial class ExportOptionsPropertiesNames { }
}
