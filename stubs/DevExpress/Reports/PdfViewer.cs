// Stands in for the suite's PDF viewer (DevExpress.XtraPdfViewer): the control opens a PDF file or stream,
// counts its pages, pages through them and keeps the zoom (raising ZoomChanged); it shows the document's name,
// page and zoom. The bar items are bar buttons that act on the controller's viewer.
using System;
using System.ComponentModel;
using System.Drawing;
using System.IO;
using System.Text;
using System.Text.RegularExpressions;
using System.Windows.Forms;
using DevExpress.XtraBars;

namespace DevExpress.XtraPdfViewer
{
    public enum PdfZoomMode { Custom, ActualSize, PageLevel, FitToWidth, FitToVisible }
    public enum PdfNavigationPanePageVisibility { Default, None, Bookmarks, Thumbnails, Attachments }
    public partial class PdfZoomChangedEventArgs : EventArgs
    {
        public PdfZoomChangedEventArgs(float zoomFactor, PdfZoomMode zoomMode) { ZoomFactor = zoomFactor; ZoomMode = zoomMode; }
        public float ZoomFactor { get; }
        public PdfZoomMode ZoomMode { get; }
    }
    public delegate void PdfZoomChangedEventHandler(object sender, PdfZoomChangedEventArgs e);

    public partial class PdfViewer : UserControl
    {
        /// <summary>
        /// The viewer draws no pages in this stub, unlike the suite's viewer, which renders the PDF
        /// itself: a label shows only the file name, the current page over the page count, and the
        /// zoom percent or the zoom mode's name.
        /// </summary>
        readonly Label view = new Label { Dock = DockStyle.Fill, TextAlign = ContentAlignment.MiddleCenter, BackColor = Color.White };
        float zoom = 100f; PdfZoomMode mode = PdfZoomMode.Custom; string path = "";
        public PdfViewer() { Controls.Add(view); }
        public bool DetachStreamAfterLoadComplete { get; set; }
        public PdfNavigationPanePageVisibility NavigationPanePageVisibility { get; set; }
        public bool IsDocumentOpened { get; private set; }
        public int PageCount { get; private set; }
        public int CurrentPageNumber { get => current; set { current = Math.Max(PageCount == 0 ? 0 : 1, Math.Min(PageCount, value)); Show(); } }
        int current;
        public byte[] DocumentBytes { get; private set; }
        public event PdfZoomChangedEventHandler ZoomChanged;
        public event EventHandler DocumentChanged;
        public string DocumentFilePath { get => path; set { if (string.IsNullOrEmpty(value)) CloseDocument(); else LoadDocument(value); } }
        public float ZoomFactor { get => zoom; set { zoom = value; mode = PdfZoomMode.Custom; Show(); ZoomChanged?.Invoke(this, new PdfZoomChangedEventArgs(zoom, mode)); } }
        /// <summary>
        /// Setting a zoom mode here only changes the label and raises ZoomChanged with the factor
        /// unchanged, while the suite's viewer works out a new zoom factor to fit the page.
        /// </summary>
        public PdfZoomMode ZoomMode { get => mode; set { mode = value; Show(); ZoomChanged?.Invoke(this, new PdfZoomChangedEventArgs(zoom, mode)); } }
        public void LoadDocument(string filePath)
        {
            byte[] bytes;
            using (var fs = new FileStream(filePath, FileMode.Open, FileAccess.Read, FileShare.ReadWrite)) { bytes = new byte[fs.Length]; fs.Read(bytes, 0, bytes.Length); }
            Open(bytes); path = filePath;
            Show();
        }
        public void LoadDocument(Stream stream) { var ms = new MemoryStream(); stream.CopyTo(ms); Open(ms.ToArray()); path = ""; Show(); }
        void Open(byte[] bytes)
        {
            var text = Encoding.GetEncoding("iso-8859-1").GetString(bytes);
            if (!text.StartsWith("%PDF")) throw new InvalidDataException("Not a PDF document.");
            DocumentBytes = bytes;
            // Pages are counted by matching each /Type /Page entry in the raw text, where the
            // suite's viewer parses the document: three page objects give PageCount 3, and pages
            // kept only inside compressed object streams are not found, which gives 0.
            PageCount = Regex.Matches(text, @"/Type\s*/Page(?!s)").Count;
            current = PageCount > 0 ? 1 : 0;
            IsDocumentOpened = true;
            DocumentChanged?.Invoke(this, EventArgs.Empty);
        }
        public void CloseDocument() { DocumentBytes = null; path = ""; PageCount = 0; current = 0; IsDocumentOpened = false; Show(); DocumentChanged?.Invoke(this, EventArgs.Empty); }
        public void SaveDocument(string filePath) { if (DocumentBytes != null) File.WriteAllBytes(filePath, DocumentBytes); }
        public void NextPage() => CurrentPageNumber = current + 1;
        public void PreviousPage() => CurrentPageNumber = current - 1;
        void Show() => view.Text = IsDocumentOpened ? $"{Path.GetFileName(path)}\n{current} / {PageCount}\n{(mode == PdfZoomMode.Custom ? zoom.ToString("0") + " %" : mode.ToString())}" : "";
    }
}

namespace DevExpress.XtraPdfViewer.Bars
{
    /// <summary>Joins the PDF bar items to a viewer.</summary>
    public partial class PdfBarController : Component
    {
        public PdfBarController() { }
        public PdfBarController(IContainer container) { container?.Add(this); }
        public PdfViewer Control { get; set; }
        public System.Collections.Generic.List<BarItem> BarItems { get; } = new ItemList();
        sealed class ItemList : System.Collections.Generic.List<BarItem> { }
        internal static PdfViewer ViewerOf(BarItem item) => item.Tag as PdfViewer;
    }
    public partial class PdfCommandBar : Bar
    {
        public PdfCommandBar() { }
        public PdfCommandBar(BarManager manager) : base(manager) { }
        public object Control { get; set; }
    }
    public abstract partial class PdfViewerBarItem : BarButtonItem
    {
        protected PdfViewerBarItem() { ItemClick += (s, e) => Act(Viewer); }
        public PdfViewer Viewer => FindViewer();
        PdfViewer FindViewer()
        {
            if (Manager?.Form is Control f) return Find(f);
            return null;
        }
        static PdfViewer Find(Control c) { if (c is PdfViewer v) return v; foreach (Control k in c.Controls) { var r = Find(k); if (r != null) return r; } return null; }
        protected abstract void Act(PdfViewer viewer);
    }
    public partial class PdfFileOpenBarItem : PdfViewerBarItem
    {
        protected override void Act(PdfViewer v) { if (v == null) return; using (var d = new OpenFileDialog { Filter = "PDF|*.pdf" }) if (d.ShowDialog() == DialogResult.OK) v.LoadDocument(d.FileName); }
    }
    public partial class PdfFileSaveAsBarItem : PdfViewerBarItem
    {
        protected override void Act(PdfViewer v) { if (v?.DocumentBytes == null) return; using (var d = new SaveFileDialog { Filter = "PDF|*.pdf", DefaultExt = "pdf" }) if (d.ShowDialog() == DialogResult.OK) v.SaveDocument(d.FileName); }
    }
    public partial class PdfFilePrintBarItem : PdfViewerBarItem
    {
        /// <summary>
        /// This stub only shows the printer dialog and prints nothing, whereas the suite's print
        /// item sends the document to the printer.
        /// </summary>
        protected override void Act(PdfViewer v) { if (v?.DocumentBytes == null) return; using (var d = new PrintDialog { UseEXDialog = true }) d.ShowDialog(); }
    }
    public partial class PdfPreviousPageBarItem : PdfViewerBarItem { protected override void Act(PdfViewer v) => v?.PreviousPage(); }
    public partial class PdfNextPageBarItem : PdfViewerBarItem { protected override void Act(PdfViewer v) => v?.NextPage(); }
    public partial class PdfFindTextBarItem : PdfViewerBarItem { protected override void Act(PdfViewer v) { } }
    public partial class PdfZoomOutBarItem : PdfViewerBarItem { protected override void Act(PdfViewer v) { if (v != null) v.ZoomFactor = Math.Max(10, v.ZoomFactor / 1.25f); } }
    public partial class PdfZoomInBarItem : PdfViewerBarItem { protected override void Act(PdfViewer v) { if (v != null) v.ZoomFactor = Math.Min(500, v.ZoomFactor * 1.25f); } }
    public partial class PdfExactZoomListBarSubItem : BarSubItem { }
    public abstract partial class PdfZoomCheckItem : PdfViewerBarItem
    {
        protected abstract float Zoom { get; }
        protected override void Act(PdfViewer v) { if (v != null) v.ZoomFactor = Zoom; }
    }
    public partial class PdfZoom10CheckItem : PdfZoomCheckItem { protected override float Zoom => 10; }
    public partial class PdfZoom25CheckItem : PdfZoomCheckItem { protected override float Zoom => 25; }
    public partial class PdfZoom50CheckItem : PdfZoomCheckItem { protected override float Zoom => 50; }
    public partial class PdfZoom75CheckItem : PdfZoomCheckItem { protected override float Zoom => 75; }
    public partial class PdfZoom100CheckItem : PdfZoomCheckItem { protected override float Zoom => 100; }
    public partial class PdfZoom125CheckItem : PdfZoomCheckItem { protected override float Zoom => 125; }
    public partial class PdfZoom150CheckItem : PdfZoomCheckItem { protected override float Zoom => 150; }
    public partial class PdfZoom200CheckItem : PdfZoomCheckItem { protected override float Zoom => 200; }
    public partial class PdfZoom400CheckItem : PdfZoomCheckItem { protected override float Zoom => 400; }
    public partial class PdfZoom500CheckItem : PdfZoomCheckItem { protected override float Zoom => 500; }
    public abstract partial class PdfZoomModeCheckItem : PdfViewerBarItem
    {
        protected abstract PdfZoomMode Mode { get; }
        protected override void Act(PdfViewer v) { if (v != null) v.ZoomMode = Mode; }
    }
    public partial class PdfSetActualSizeZoomModeCheckItem : PdfZoomModeCheckItem { protected override PdfZoomMode Mode => PdfZoomMode.ActualSize; }
    public partial class PdfSetPageLevelZoomModeCheckItem : PdfZoomModeCheckItem { protected override PdfZoomMode Mode => PdfZoomMode.PageLevel; }
    public partial class PdfSetFitWidthZoomModeCheckItem : PdfZoomModeCheckItem { protected override PdfZoomMode Mode => PdfZoomMode.FitToWidth; }
    public partial class PdfSetFitVisibleZoomModeCheckItem : PdfZoomModeCheckItem { protected override PdfZoomMode Mode => PdfZoomMode.FitToVisible; }
}
