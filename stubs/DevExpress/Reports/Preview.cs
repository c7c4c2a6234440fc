// Stands in for the suite's print preview (DevExpress.XtraPrinting.Control / .Preview): PrintControl draws
// the pages of its printing system one below another with zoom and page navigation; the preview bar items
// are bar buttons that run their PrintingSystemCommand on the bar manager's PrintControl.
using System;
using System.Collections.Generic;
using System.ComponentModel;
using System.Drawing;
using System.Drawing.Printing;
using System.Linq;
using System.Windows.Forms;
using DevExpress.XtraBars;

namespace DevExpress.XtraPrinting.Control
{
    /// <summary>Shows the pages of a printing system.</summary>
    public partial class PrintControl : ScrollableControl, IPrintControl
    {
        PrintingSystemBase ps;
        float zoom = 1f;
        public PrintControl() { AutoScroll = true; DoubleBuffered = true; BackColor = Color.Gray; Dock = DockStyle.Fill; }
        public PrintingSystemBase PrintingSystem
        {
            get { if (ps == null) PrintingSystem = new XtraPrinting.PrintingSystem(); return ps; }
            set { if (ps != null) ps.DocumentChanged -= OnDocumentChanged; ps = value; if (ps != null) ps.DocumentChanged += OnDocumentChanged; SelectedPageIndex = 0; UpdateExtent(); DocumentChanged?.Invoke(this, EventArgs.Empty); }
        }
        /// <summary>Raised when another printing system is shown or its pages change.</summary>
        public event EventHandler DocumentChanged;
        public string Status { get; set; } = "";
        public int SelectedPageIndex { get; set; }
        public float Zoom { get => zoom; set { zoom = Math.Max(0.1f, Math.Min(5f, value)); UpdateExtent(); ZoomChanged?.Invoke(this, EventArgs.Empty); } }
        public event EventHandler ZoomChanged;
        public event EventHandler SelectedPageChanged;
        public bool ShowPageMargins { get; set; } = true;
        public object LookAndFeel { get; set; }
        public object TooltipFont { get; set; }
        const float gap = 10;

        void OnDocumentChanged(object s, EventArgs e) { if (SelectedPageIndex >= (ps?.Pages.Count ?? 0)) SelectedPageIndex = 0; UpdateExtent(); DocumentChanged?.Invoke(this, EventArgs.Empty); }
        float Scale100 => zoom * 96f / 100f;
        void UpdateExtent()
        {
            var pages = ps?.Pages ?? new PageList();
            float w = pages.Count == 0 ? 0 : pages.Max(p => p.PageSize.Width) * Scale100 + 2 * gap;
            float h = pages.Sum(p => p.PageSize.Height * Scale100 + gap) + gap;
            AutoScrollMinSize = new Size((int)w, (int)h);
            Invalidate();
        }
        protected override void OnPaint(PaintEventArgs e)
        {
            base.OnPaint(e);
            if (ps == null) return;
            ps.EnsurePages();
            float y = gap + AutoScrollPosition.Y;
            foreach (var p in ps.Pages)
            {
                float w = p.PageSize.Width * Scale100, h = p.PageSize.Height * Scale100;
                var r = new RectangleF(gap + AutoScrollPosition.X, y, w, h);
                if (r.IntersectsWith(e.ClipRectangle))
                {
                    e.Graphics.FillRectangle(Brushes.White, r);
                    var st = e.Graphics.Save();
                    e.Graphics.TranslateTransform(r.X, r.Y);
                    PageRenderer.Draw(e.Graphics, p, Scale100);
                    e.Graphics.Restore(st);
                }
                y += h + gap;
            }
        }
        /// <summary>Scrolls to a page (0-based).</summary>
        public void ShowPage(int index)
        {
            var pages = ps?.Pages; if (pages == null || pages.Count == 0) return;
            SelectedPageIndex = Math.Max(0, Math.Min(pages.Count - 1, index));
            float y = gap + pages.Take(SelectedPageIndex).Sum(p => p.PageSize.Height * Scale100 + gap);
            AutoScrollPosition = new Point(0, (int)y);
            SelectedPageChanged?.Invoke(this, EventArgs.Empty);
            Invalidate();
        }
        /// <summary>Runs a preview command: navigation and zoom here, the rest on the printing system.</summary>
        public void ExecCommand(PrintingSystemCommand command, object[] args = null)
        {
            switch (command)
            {
                case PrintingSystemCommand.ShowFirstPage: ShowPage(0); break;
                case PrintingSystemCommand.ShowPrevPage: ShowPage(SelectedPageIndex - 1); break;
                case PrintingSystemCommand.ShowNextPage: ShowPage(SelectedPageIndex + 1); break;
                case PrintingSystemCommand.ShowLastPage: ShowPage(int.MaxValue); break;
                case PrintingSystemCommand.ZoomIn: Zoom = zoom * 1.25f; break;
                case PrintingSystemCommand.ZoomOut: Zoom = zoom / 1.25f; break;
                case PrintingSystemCommand.ClosePreview: FindForm()?.Close(); break;
                // Stopping page building does nothing in this stub, where the suite's command
                // cancels a document that is still being built.
                case PrintingSystemCommand.StopPageBuilding: break;
                default: PrintingSystem.ExecCommand(command, args ?? new object[0], this); break;
            }
        }
    }
}

namespace DevExpress.XtraPrinting.Preview
{
    using DevExpress.XtraPrinting.Control;

    [Flags] public enum PrintDialogAllowFlags { None = 0, AllowAllPages = 1, AllowSomePages = 2, AllowCurrentPage = 4, AllowSelection = 8, AllowPrintToFile = 16 }

    /// <summary>The bar manager of a preview: its items run their commands on PrintControl.</summary>
    public partial class PrintBarManager : BarManager
    {
        public PrintBarManager() { ItemClick += (s, e) => (e.Item as IPreviewCommandItem)?.Run(PrintControl); }
        public PrintBarManager(IContainer container) : this() { container?.Add(this); }
        PrintControl printControl;
        /// <summary>The preview the items act on; they are enabled while it shows a document with pages.</summary>
        public PrintControl PrintControl
        {
            get => printControl;
            set { if (printControl != null) printControl.DocumentChanged -= UpdateCommands; printControl = value; if (value != null) value.DocumentChanged += UpdateCommands; }
        }
        void UpdateCommands(object sender, EventArgs e)
        {
            bool any = printControl?.PrintingSystem.Pages.Count > 0;
            foreach (var item in Items.OfType<BarItem>())
                if (item is IPreviewCommandItem) item.Enabled = any;
        }
        public Bar PreviewBar { get; set; }
        public object ImageStream { get; set; }
        public void Initialize(PrintControl pc) { PrintControl = pc; }
    }
    internal interface IPreviewCommandItem { void Run(PrintControl pc); }
    public partial class PreviewBar : Bar
    {
        public PreviewBar() { }
        public PreviewBar(BarManager manager, string name) : base(manager, name) { }
    }
    public partial class PrintPreviewBarItem : BarButtonItem, IPreviewCommandItem
    {
        public PrintPreviewBarItem() { }
        public PrintingSystemCommand Command { get; set; }
        public string ContextSpecifier { get; set; }
        void IPreviewCommandItem.Run(PrintControl pc) { if (Command != PrintingSystemCommand.None) pc?.ExecCommand(Command); }
    }
    public partial class PrintPreviewBarCheckItem : BarCheckItem, IPreviewCommandItem
    {
        public PrintPreviewBarCheckItem() { }
        public PrintingSystemCommand Command { get; set; }
        public bool BindableChecked { get => Checked; set => Checked = value; }
        void IPreviewCommandItem.Run(PrintControl pc) { if (Command != PrintingSystemCommand.None) pc?.ExecCommand(Command); }
    }
    public partial class PrintPreviewSubItem : BarSubItem { public PrintingSystemCommand Command { get; set; } }
    public partial class PrintPreviewStaticItem : BarStaticItem { public string Type { get; set; } = ""; }
    public partial class ZoomBarEditItem : BarEditItem { }
    public partial class ProgressBarEditItem : BarEditItem { }
    public partial class PrintPreviewRepositoryItemComboBox : DevExpress.XtraEditors.Repository.RepositoryItemComboBox { }

    /// <summary>The print dialog: printer settings of a PrintDocument.</summary>
    public partial class PrintEditorForm : XtraEditors.XtraForm
    {
        public PrintEditorForm()
        {
            var ok = new XtraEditors.SimpleButton { Text = "OK", DialogResult = DialogResult.OK, Dock = DockStyle.Bottom };
            var printers = new ComboBox { Dock = DockStyle.Top, DropDownStyle = ComboBoxStyle.DropDownList };
            try { foreach (string p in PrinterSettings.InstalledPrinters) printers.Items.Add(p); } catch (Exception) { }
            printers.SelectedIndexChanged += (s, e) => { if (Document != null) Document.PrinterSettings.PrinterName = (string)printers.SelectedItem; };
            Controls.Add(printers); Controls.Add(ok);
            AcceptButton = ok;
            Size = new Size(360, 160);
        }
        public PrintDocument Document { get; set; }
        /// <summary>
        /// The Allow flags are only stored in this stub, whose dialog offers just a printer list
        /// and an OK button, while the suite's print dialog shows page range and print-to-file
        /// choices that these flags turn on or off.
        /// </summary>
        public bool AllowAllPages { get; set; } = true;
        public bool AllowSomePages { get; set; } = true;
        public bool AllowCurrentPage { get; set; }
        public bool AllowSelection { get; set; }
        public bool AllowPrintToFile { get; set; }
    }
    public partial class DefaultPrintDialogRunner
    {
        public DefaultPrintDialogRunner() { }
        /// <summary>
        /// The look-and-feel argument is not used by this stub, and Run passes null for it.
        /// </summary>
        protected virtual PrintEditorForm CreatePrintDialog(PrintDocument document, LookAndFeel.UserLookAndFeel lookAndFeel, PrintDialogAllowFlags flags)
            => new PrintEditorForm { Document = document, AllowAllPages = flags.HasFlag(PrintDialogAllowFlags.AllowAllPages), AllowSomePages = flags.HasFlag(PrintDialogAllowFlags.AllowSomePages), AllowCurrentPage = flags.HasFlag(PrintDialogAllowFlags.AllowCurrentPage), AllowSelection = flags.HasFlag(PrintDialogAllowFlags.AllowSelection), AllowPrintToFile = flags.HasFlag(PrintDialogAllowFlags.AllowPrintToFile) };
        public DialogResult Run(PrintDocument document, IWin32Window owner, PrintDialogAllowFlags flags)
        {
            using (var f = CreatePrintDialog(document, null, flags)) return f.ShowDialog(owner);
        }
    }

    /// <summary>The preview window: a PrintControl with page navigation, zoom, print and PDF export buttons.</summary>
    public partial class PrintPreviewFormEx : XtraEditors.XtraForm
    {
        public PrintPreviewFormEx()
        {
            PrintControl = new PrintControl { Dock = DockStyle.Fill };
            // The suite's preview form builds its toolbar through a print bar manager; this stub
            // uses a plain ToolStrip whose eight buttons each carry their command in Tag and run
            // it on PrintControl.
            var bar = new ToolStrip();
            void B(string text, PrintingSystemCommand c) => bar.Items.Add(new ToolStripButton(text, null, (s, e) => PrintControl.ExecCommand(c)) { Tag = c });
            B("|<", PrintingSystemCommand.ShowFirstPage); B("<", PrintingSystemCommand.ShowPrevPage); B(">", PrintingSystemCommand.ShowNextPage); B(">|", PrintingSystemCommand.ShowLastPage);
            B("+", PrintingSystemCommand.ZoomIn); B("-", PrintingSystemCommand.ZoomOut); B("Print", PrintingSystemCommand.Print); B("PDF", PrintingSystemCommand.ExportPdf);
            Controls.Add(PrintControl); Controls.Add(bar);
            Size = new Size(900, 700);
            Text = Localization.PreviewLocalizer.GetString(Localization.PreviewStringId.PreviewForm_Caption);
        }
        public PrintControl PrintControl { get; }
        public PrintingSystemBase PrintingSystem { get => PrintControl.PrintingSystem; set => PrintControl.PrintingSystem = value; }
    }
}
