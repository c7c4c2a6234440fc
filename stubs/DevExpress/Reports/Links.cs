// Stands in for the suite's printing links and print tools (DevExpress.XtraPrinting): a link builds the
// pages of its printing system (a grid as a table of its visible rows, any other control as a picture,
// or what the CreateDetailArea handler draws), with the page header/footer texts; a print tool prints them.
using System;
using System.Collections.Generic;
using System.Drawing;
using System.Drawing.Printing;
using System.Linq;
using System.Windows.Forms;

namespace DevExpress.XtraPrinting
{
    public partial class PageArea
    {
        public List<string> Content { get; } = new List<string>();
        public Font Font { get; set; }
        public BrickAlignment LineAlignment { get; set; }
    }
    public partial class PageHeaderFooter
    {
        public PageHeaderFooter() { }
        public PageHeaderFooter(PageHeaderArea header, PageFooterArea footer) { if (header != null) Header = header; if (footer != null) Footer = footer; }
        public PageHeaderArea Header { get; set; } = new PageHeaderArea();
        public PageFooterArea Footer { get; set; } = new PageFooterArea();
        /// <summary>
        /// Nothing in this stub reads this flag, so the margins never grow to fit the header and
        /// footer content as they do in the suite when it is set.
        /// </summary>
        public bool IncreaseMarginsByContent { get; set; }
    }
    public partial class PageHeaderArea : PageArea { }
    public partial class PageFooterArea : PageArea { }

    public partial class BrickGraphics
    {
        public SizeF ClientPageSize { get; set; } = new SizeF(627, 969);
        public BrickModifier Modifier { get; set; }
        public Color BackColor { get; set; } = Color.Transparent;
        public Color ForeColor { get; set; } = Color.Black;
        public Font Font { get; set; }
        internal readonly List<(Brick brick, BrickModifier area)> Drawn = new List<(Brick, BrickModifier)>();
        public Brick DrawBrick(Brick brick) { Drawn.Add((brick, Modifier)); return brick; }
        public Brick DrawBrick(Brick brick, RectangleF rect) { brick.Rect = rect; return DrawBrick(brick); }
        public TextBrick DrawString(string text, Color foreColor, RectangleF rect, BorderSide sides)
        {
            var t = new TextBrick { Text = text, ForeColor = foreColor, Rect = rect, Sides = sides, Font = Font };
            DrawBrick(t); return t;
        }
    }

    /// <summary>The common part of links: page settings and the printing system the pages go to.</summary>
    public partial class LinkBase : System.ComponentModel.Component
    {
        Margins margins = new Margins(100, 100, 100, 100);
        Drawing.Printing.DXPaperKind paperKind = Drawing.Printing.DXPaperKind.A4;
        bool landscape;
        public LinkBase() { }
        public LinkBase(PrintingSystemBase ps) { PrintingSystemBase = ps; (ps as PrintingSystem)?.Links.Add(this); }
        public PrintingSystemBase PrintingSystemBase { get; set; }
        public PrintingSystem PrintingSystem { get => PrintingSystemBase as PrintingSystem; set => PrintingSystemBase = value; }
        // A PrintableComponentLink keeps its own page settings (declared with it); these reach them.
        public Margins Margins
        {
            get => this is PrintableComponentLink p ? p.Margins : margins;
            set { if (this is PrintableComponentLink p) p.Margins = value; else margins = value; }
        }
        public Drawing.Printing.DXPaperKind PaperKind
        {
            get => this is PrintableComponentLink p ? p.PaperKind : paperKind;
            set { if (this is PrintableComponentLink p) p.PaperKind = value; else paperKind = value; }
        }
        public bool Landscape
        {
            get => this is PrintableComponentLink p ? p.Landscape : landscape;
            set { if (this is PrintableComponentLink p) p.Landscape = value; else landscape = value; }
        }
        public Size CustomPaperSize { get; set; }
        public object PageHeaderFooter { get; set; } = new PageHeaderFooter();
        public event CreateAreaEventHandler CreateDetailArea;
        public event CreateAreaEventHandler CreateReportHeaderArea;

        /// <summary>Page size in hundredths of an inch.</summary>
        protected SizeF PageSize()
        {
            SizeF s;
            if (PaperKind == Drawing.Printing.DXPaperKind.Custom && !CustomPaperSize.IsEmpty) s = CustomPaperSize;
            else if (PaperKind == Drawing.Printing.DXPaperKind.Letter) s = new SizeF(850, 1100);
            else if (PaperKind == Drawing.Printing.DXPaperKind.A3) s = new SizeF(1169, 1654);
            else if (PaperKind == Drawing.Printing.DXPaperKind.A5) s = new SizeF(583, 827);
            else s = new SizeF(827, 1169);
            return Landscape ? new SizeF(s.Height, s.Width) : s;
        }

        /// <summary>Bricks drawn by the area handlers and by the link itself (detail area).</summary>
        protected virtual void CreateDetail(BrickGraphics g) { CreateDetailArea?.Invoke(this, new CreateAreaEventArgs(g)); }

        /// <summary>Builds the pages: detail bricks flow down the pages; header/footer texts on each page.</summary>
        public void CreateDocument() => CreateDocument(false);
        /// <summary>
        /// The instant-preview flag is ignored, and all pages are always built before returning.
        /// </summary>
        public void CreateDocument(bool buildForInstantPreview) => BuildPages();
        public void CreateDocument(PrintingSystem ps) { PrintingSystem = ps; BuildPages(); }
        protected void BuildPages()
        {
            if (PrintingSystemBase == null) PrintingSystemBase = new PrintingSystem();
            var size = PageSize(); var m = Margins;
            var g = new BrickGraphics { ClientPageSize = new SizeF(size.Width - m.Left - m.Right, size.Height - m.Top - m.Bottom) };
            CreateReportHeaderArea?.Invoke(this, new CreateAreaEventArgs(g));
            g.Modifier = BrickModifier.Detail;
            CreateDetail(g);
            var pages = new List<Page>();
            Page page = null; float offset = 0;
            float usable = g.ClientPageSize.Height;
            foreach (var (b, area) in g.Drawn)
            {
                if (area == BrickModifier.MarginalHeader || area == BrickModifier.MarginalFooter)
                {
                    // one block per page, in the order drawn
                    page = new Page(size); pages.Add(page); offset = 0;
                    page.Bricks.Add(b.Offset(m.Left, m.Top));
                    continue;
                }
                if (page == null || b.Rect.Bottom - offset > usable && b.Rect.Y - offset > 0)
                {
                    page = new Page(size); pages.Add(page); offset = b.Rect.Y;
                }
                page.Bricks.Add(b.Offset(m.Left, m.Top - offset));
            }
            if (pages.Count == 0) pages.Add(new Page(size));
            var hf = PageHeaderFooter as PageHeaderFooter;
            for (int i = 0; i < pages.Count; i++)
            {
                if (hf == null) break;
                AddArea(pages[i], hf.Header.Content, new RectangleF(m.Left, Math.Max(0, m.Top - 60), size.Width - m.Left - m.Right, 55), i + 1, pages.Count, hf.Header.Font);
                AddArea(pages[i], hf.Footer.Content, new RectangleF(m.Left, size.Height - m.Bottom + 5, size.Width - m.Left - m.Right, 40), i + 1, pages.Count, hf.Footer.Font);
            }
            PrintingSystemBase.Landscape = Landscape;
            PrintingSystemBase.SetPages(pages);
        }

        static void AddArea(Page p, List<string> content, RectangleF r, int page, int pages, Font font)
        {
            var aligns = new[] { TextAlignment.TopLeft, TextAlignment.TopCenter, TextAlignment.TopRight };
            for (int i = 0; i < content.Count && i < 3; i++)
            {
                if (string.IsNullOrEmpty(content[i])) continue;
                // Only these four placeholders are filled in. Others that the suite also fills in,
                // such as [User Name] and [Page # of Pages #], stay in the text as written.
                var text = content[i].Replace("[Page #]", page.ToString()).Replace("[Pages #]", pages.ToString()).Replace("[Date Printed]", DateTime.Now.ToShortDateString()).Replace("[Time Printed]", DateTime.Now.ToShortTimeString());
                if (text.Contains("{0}")) try { text = string.Format(text, page, pages); } catch (FormatException) { }
                p.Bricks.Add(new TextBrick { Text = text, Rect = r, Alignment = aligns[i], Font = font ?? new Font(FontFamily.GenericSansSerif, 8f) });
            }
        }

        public void ClearDocument() => PrintingSystemBase?.ClearContent();
        /// <summary>
        /// In this stub, ShowPreview opens the same modal dialog as ShowPreviewDialog, whereas the
        /// suite's ShowPreview opens a non-modal preview window.
        /// </summary>
        public void ShowPreview() => ShowPreviewDialog();
        public DialogResult ShowPreviewDialog() { if (PrintingSystemBase == null || PrintingSystemBase.Pages.Count == 0) BuildPages(); return PrintingSystemBase.ShowPreviewDialog(); }
        public void Print(string printerName) { if (PrintingSystemBase.Pages.Count == 0) BuildPages(); PrintingSystemBase.Print(printerName); }
        public void PrintDlg() { if (PrintingSystemBase.Pages.Count == 0) BuildPages(); PrintingSystemBase.PrintDlg(); }
        public void ExportToPdf(string path) { if (PrintingSystemBase == null || PrintingSystemBase.Pages.Count == 0) BuildPages(); PrintingSystemBase.ExportToPdf(path); }
        public void ExportToXlsx(string path) { if (PrintingSystemBase == null || PrintingSystemBase.Pages.Count == 0) BuildPages(); PrintingSystemBase.ExportToXlsx(path); }
    }

    public partial class Link : LinkBase
    {
        public Link() { }
        public Link(PrintingSystemBase ps) : base(ps) { }
    }

    public partial class PrintableComponentLink : LinkBase
    {
        public PrintableComponentLink(PrintingSystem ps) : base(ps) { }
        public PrintableComponentLink() { }

        /// <summary>A grid goes in as a table of the rows and columns it shows; another control as its picture.</summary>
        protected override void CreateDetail(BrickGraphics g)
        {
            // A grid is drawn as a plain table with 20-unit rows, and any other control as a
            // screenshot. The suite's link prints only IPrintable components, through their own
            // printing output.
            var dgv = Component is XtraGrid.GridControl gc ? gc.InnerGrid : Component as DataGridView;
            if (dgv != null) DrawGrid(g, dgv);
            else if (Component is System.Windows.Forms.Control c && c.Width > 0 && c.Height > 0)
            {
                var bmp = new Bitmap(c.Width, c.Height);
                c.DrawToBitmap(bmp, new Rectangle(0, 0, c.Width, c.Height));
                float k = Math.Min(1f, g.ClientPageSize.Width / c.Width);
                g.DrawBrick(new ImageBrick { Image = bmp, SizeMode = ImageSizeMode.ZoomImage }, new RectangleF(0, 0, c.Width * k, c.Height * k));
            }
            base.CreateDetail(g);
        }

        static void DrawGrid(BrickGraphics g, DataGridView dgv)
        {
            var cols = dgv.Columns.Cast<DataGridViewColumn>().Where(c => c.Visible).OrderBy(c => c.DisplayIndex).ToList();
            if (cols.Count == 0) return;
            float total = cols.Sum(c => (float)Math.Max(20, c.Width));
            float k = g.ClientPageSize.Width / total, rowH = 20, y = 0;
            var font = new Font(FontFamily.GenericSansSerif, 8f);
            var bold = new Font(FontFamily.GenericSansSerif, 8f, FontStyle.Bold);
            float x = 0;
            foreach (var c in cols)
            {
                float w = Math.Max(20, c.Width) * k;
                g.DrawBrick(new TextBrick { Text = c.HeaderText, Font = bold, Sides = BorderSide.All, BackColor = Color.Gainsboro, WordWrap = false }, new RectangleF(x, y, w, rowH));
                x += w;
            }
            y += rowH;
            foreach (DataGridViewRow r in dgv.Rows)
            {
                if (r.IsNewRow || !r.Visible) continue;
                x = 0;
                foreach (var c in cols)
                {
                    float w = Math.Max(20, c.Width) * k;
                    var cell = r.Cells[c.Index];
                    var text = Convert.ToString(cell.FormattedValue ?? cell.Value);
                    bool num = cell.Value is IConvertible && !(cell.Value is string) && !(cell.Value is bool) && !(cell.Value is DateTime);
                    g.DrawBrick(new TextBrick { Text = text, Font = font, Sides = BorderSide.All, Alignment = num ? TextAlignment.MiddleRight : TextAlignment.MiddleLeft, WordWrap = false }, new RectangleF(x, y, w, rowH));
                    x += w;
                }
                y += rowH;
            }
        }
    }

    /// <summary>Prints, previews and remembers printer settings of a printing system.</summary>
    public partial class PrintTool : IDisposable
    {
        public PrintTool(PrintingSystemBase ps) { PrintingSystem = ps; }
        public PrintingSystemBase PrintingSystem { get; protected set; }
        public PrinterSettings PrinterSettings => PrintingSystem.PrinterSettings;
        protected virtual void EnsureDocument() { }
        public void Print() { EnsureDocument(); PrintingSystem.Print(); }
        public void Print(string printerName) { EnsureDocument(); PrintingSystem.Print(printerName); }
        public bool? PrintDialog() { EnsureDocument(); return PrintingSystem.Print(null, true); }
        /// <summary>
        /// The owner window is ignored here, whereas the suite's overload shows the print dialog
        /// owned by that window.
        /// </summary>
        public bool? PrintDialog(IWin32Window owner) => PrintDialog();
        public void ShowPreview() => ShowPreviewDialog();
        public DialogResult ShowPreviewDialog() { EnsureDocument(); return PrintingSystem.ShowPreviewDialog(); }
        /// <summary>
        /// This shows the same preview dialog as ShowPreviewDialog, with no ribbon, unlike the
        /// suite's ribbon-styled preview form.
        /// </summary>
        public void ShowRibbonPreviewDialog() => ShowPreviewDialog();
        /// <summary>Keeps printer name, copies, collation and duplex in an XML file.</summary>
        public void SavePrinterSettings(string path)
        {
            var ps = PrinterSettings;
            new System.Xml.Linq.XElement("PrinterSettings",
                new System.Xml.Linq.XElement("PrinterName", ps.PrinterName ?? ""),
                new System.Xml.Linq.XElement("Copies", ps.Copies),
                new System.Xml.Linq.XElement("Collate", ps.Collate),
                new System.Xml.Linq.XElement("Duplex", ps.Duplex)).Save(path);
        }
        public void LoadPrinterSettings(string path)
        {
            if (!System.IO.File.Exists(path)) return;
            var x = System.Xml.Linq.XElement.Load(path); var ps = PrinterSettings;
            var name = (string)x.Element("PrinterName"); if (!string.IsNullOrEmpty(name)) ps.PrinterName = name;
            ps.Copies = (short)(int)x.Element("Copies");
            ps.Collate = (bool)x.Element("Collate");
            ps.Duplex = (Duplex)Enum.Parse(typeof(Duplex), (string)x.Element("Duplex"));
        }
        /// <summary>
        /// Disposing does nothing here, whereas the suite's print tool releases its preview form
        /// and printing resources.
        /// </summary>
        public void Dispose() { }
    }
}

namespace DevExpress.XtraPrintingLinks
{
    public partial class CompositeLink : XtraPrinting.LinkBase
    {
        public CompositeLink() { }
        public CompositeLink(XtraPrinting.PrintingSystemBase ps) : base(ps) { }
        /// <summary>
        /// The links added here are never read when pages are built, so a CompositeLink's document
        /// holds only its own area handlers' output. The suite's composite link instead prints each
        /// of its links in turn into one document.
        /// </summary>
        public List<XtraPrinting.LinkBase> Links { get; } = new List<XtraPrinting.LinkBase>();
    }
}

namespace DevExpress.XtraPrinting.Localization
{
    public enum PreviewStringId
    {
        None, XtraPageFooter_LeftFormat, GotoPageForm_PageIndexInfoEditLabel, PageWithOfTextString, PageInfo_NOfM, PageInfo_PageNumber,
        PreviewForm_Caption, Msg_EmptyDocument, Msg_CreatingDocument
    }
    /// <summary>Texts of the preview; the active localizer may be replaced by the program's own.</summary>
    public partial class PreviewLocalizer
    {
        public static PreviewLocalizer Active { get; set; } = new PreviewLocalizer();
        public static string GetString(PreviewStringId id) => (Active ?? new PreviewLocalizer()).GetLocalizedString(id);
        public virtual string GetLocalizedString(PreviewStringId id)
        {
            switch (id)
            {
                case PreviewStringId.XtraPageFooter_LeftFormat:
                case PreviewStringId.PageWithOfTextString:
                case PreviewStringId.PageInfo_NOfM: return "Page {0} of {1}";
                case PreviewStringId.GotoPageForm_PageIndexInfoEditLabel: return "Page {0} of {1}";
                case PreviewStringId.PageInfo_PageNumber: return "{0}";
                case PreviewStringId.PreviewForm_Caption: return "Preview";
                case PreviewStringId.Msg_EmptyDocument: return "The document does not contain any pages.";
                case PreviewStringId.Msg_CreatingDocument: return "Creating the document...";
                default: return id.ToString();
            }
        }
    }
}
