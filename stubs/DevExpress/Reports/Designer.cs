// Stands in for the suite's end-user report designer (DevExpress.XtraReports.UserDesigner) and report
// generator (DevExpress.XtraReports.ReportGeneration): the design panel holds the opened report, lists its
// bands and controls in a tree, edits the selected one in a property grid and runs Save commands through the
// command handlers; the generator builds a report of a grid view's visible columns.
using System;
using System.Collections.Generic;
using System.ComponentModel;
using System.ComponentModel.Design;
using System.Drawing;
using System.Linq;
using System.Windows.Forms;
using DevExpress.XtraReports.UI;

namespace DevExpress.XtraReports.UserDesigner
{
    public enum ReportState { None, Opening, Opened, Changed, Saved, Closing }
    public enum ReportCommand
    {
        None, NewReport, NewReportWizard, OpenFile, SaveFile, SaveFileAs, SaveAll, Closing, Exit, Undo, Redo, Cut, Copy, Paste, Delete,
        ShowPreviewTab, ShowDesignerTab, ShowScriptsTab, AddNewDataSource, VerbReportWizard, VerbEditBands, Close
    }
    public interface ICommandHandler
    {
        void HandleCommand(ReportCommand command, object[] args);
        bool CanHandleCommand(ReportCommand command, ref bool useNextHandler);
    }
    public partial class DesignerLoadedEventArgs : EventArgs
    {
        public DesignerLoadedEventArgs(IDesignerHost host) { DesignerHost = host; }
        public IDesignerHost DesignerHost { get; }
    }
    public delegate void DesignerLoadedEventHandler(object sender, DesignerLoadedEventArgs e);

    /// <summary>The design surface of one report.</summary>
    public partial class XRDesignPanel : Panel
    {
        readonly List<ICommandHandler> handlers = new List<ICommandHandler>();
        readonly TreeView tree = new TreeView { Dock = DockStyle.Left, Width = 240, HideSelection = false };
        readonly PropertyGrid grid = new PropertyGrid { Dock = DockStyle.Fill };
        ReportState state;
        public XRDesignPanel()
        {
            Controls.Add(grid); Controls.Add(tree);
            tree.AfterSelect += (s, e) => grid.SelectedObject = e.Node?.Tag;
            grid.PropertyValueChanged += (s, e) => ReportState = ReportState.Changed;
        }
        public XtraReport Report { get; private set; }
        public string FileName { get; set; } = "";
        public ReportState ReportState { get => state; set { state = value; ReportStateChanged?.Invoke(this, EventArgs.Empty); } }
        public event EventHandler ReportStateChanged;
        public void AddCommandHandler(ICommandHandler handler) { if (handler != null) handlers.Insert(0, handler); }
        public void RemoveCommandHandler(ICommandHandler handler) { handlers.Remove(handler); }
        public void OpenReport(XtraReport report)
        {
            Report = report;
            tree.Nodes.Clear();
            if (report != null)
            {
                var root = tree.Nodes.Add(string.IsNullOrEmpty(report.Name) ? report.GetType().Name : report.Name); root.Tag = report;
                foreach (var b in report.Bands) AddNode(root.Nodes, b);
                root.ExpandAll();
                // The real designer passes its designer host to DesignerLoaded handlers, but this
                // stub always passes null, so handlers must not rely on DesignerHost here.
                report.RaiseDesignerLoaded(new DesignerLoadedEventArgs(null));
            }
            ReportState = ReportState.Opened;
        }
        public void OpenReport(string fileName) { var r = new XtraReport(); r.LoadLayout(fileName); FileName = fileName; OpenReport(r); }
        static void AddNode(TreeNodeCollection nodes, XRControl c)
        {
            var n = nodes.Add((string.IsNullOrEmpty(c.Name) ? c.GetType().Name : c.Name)); n.Tag = c;
            IEnumerable<XRControl> kids = c is XRTable t ? t.Rows.Cast<XRControl>() : c is XRTableRow r ? r.Cells.Cast<XRControl>() : c.Controls;
            foreach (var k in kids) AddNode(n.Nodes, k);
        }
        public void CloseReport() { tree.Nodes.Clear(); grid.SelectedObject = null; Report = null; ReportState = ReportState.None; }
        /// <summary>Runs a command through the handlers; Save/SaveAs without a handler write the layout file.</summary>
        public void ExecCommand(ReportCommand command) => ExecCommand(command, new object[0]);
        /// <summary>
        /// In this stub, commands that no handler takes (Undo, Cut, Paste, Delete and the others)
        /// do nothing, whereas the library's panel carries them out itself.
        /// </summary>
        public void ExecCommand(ReportCommand command, object[] args)
        {
            foreach (var h in handlers.ToArray())
            {
                bool useNext = true;
                if (h.CanHandleCommand(command, ref useNext)) { h.HandleCommand(command, args); if (!useNext) return; }
            }
            // SaveFileAs writes to the current FileName here with no dialog, and with an empty
            // FileName nothing is saved; the library's panel asks for a file name with a save
            // dialog in both cases.
            if ((command == ReportCommand.SaveFile || command == ReportCommand.SaveFileAs) && Report != null && !string.IsNullOrEmpty(FileName))
            {
                Report.SaveLayout(FileName); ReportState = ReportState.Saved;
            }
        }
        /// <summary>
        /// The real panel returns its designer host for IDesignerHost while a report is open, but
        /// this stub always gives null for it.
        /// </summary>
        public new object GetService(Type serviceType) => serviceType == typeof(IDesignerHost) ? null : base.GetService(serviceType);
    }

    /// <summary>A designer window around one design panel, with Save and Close.</summary>
    public partial class XRDesignFormEx : XtraEditors.XtraForm
    {
        public XRDesignFormEx()
        {
            DesignPanel = new XRDesignPanel { Dock = DockStyle.Fill };
            var bar = new ToolStrip();
            bar.Items.Add(new ToolStripButton("Save", null, (s, e) => DesignPanel.ExecCommand(ReportCommand.SaveFile)));
            bar.Items.Add(new ToolStripButton("Close", null, (s, e) => Close()));
            Controls.Add(DesignPanel); Controls.Add(bar);
            Size = new Size(900, 650);
        }
        public XRDesignPanel DesignPanel { get; }
        public void OpenReport(XtraReport report) => DesignPanel.OpenReport(report);
    }
    public partial class XRDesignForm : XRDesignFormEx { }
    public partial class XRDesignRibbonForm : XRDesignFormEx { }

    /// <summary>Keeps the design panels of an MDI designer; the newest is the active one.</summary>
    public partial class XRDesignMdiController : Component
    {
        public XRDesignMdiController() { }
        public XRDesignMdiController(IContainer container) { container?.Add(this); }
        public XRDesignPanel ActiveDesignPanel { get; set; }
        public object Form { get; set; }
        /// <summary>
        /// The real controller opens each report in a new designer document, but this stub reuses a
        /// single panel, so opening a second report replaces the first.
        /// </summary>
        public XRDesignPanel OpenReport(XtraReport report)
        {
            if (ActiveDesignPanel == null) ActiveDesignPanel = new XRDesignPanel { Dock = DockStyle.Fill };
            ActiveDesignPanel.OpenReport(report);
            return ActiveDesignPanel;
        }
    }
}

namespace DevExpress.XtraReports.ReportGeneration
{
    public partial class ReportGenerationOptions
    {
        public bool PrintColumnHeaders { get; set; } = true;
        public bool PrintTotalSummaryFooter { get; set; } = true;
    }
    /// <summary>Builds a table report of a grid view's visible columns, bound to the grid's data.</summary>
    public static partial class ReportGenerator
    {
        public static XtraReport GenerateReport(XtraGrid.Views.Grid.GridView view, ReportGenerationOptions options)
        {
            var cols = view.VisibleColumns.ToList();
            var r = new XtraReport { Name = "GeneratedReport", DataSource = view.GridControl?.DataSource, PaperKind = Drawing.Printing.DXPaperKind.A4, PageWidth = 827, PageHeight = 1169, Landscape = false };
            r.Margins = new Drawing.DXMargins(50, 50, 50, 50);
            float width = r.PageWidth - 100;
            var header = new PageHeaderBand { Name = "PageHeader", HeightF = 25 };
            var detail = new DetailBand { Name = "Detail", HeightF = 20 };
            XRTable Table(string name, bool head)
            {
                var t = new XRTable { Name = name, SizeF = new SizeF(width, head ? 25 : 20), Borders = XtraPrinting.BorderSide.All };
                var row = new XRTableRow { Name = name + "Row" };
                foreach (var c in cols)
                {
                    var cell = new XRTableCell { Name = name + "_" + c.FieldName.Replace('.', '_'), Weight = Math.Max(20, c.Width), Borders = XtraPrinting.BorderSide.All };
                    if (head) { cell.Text = string.IsNullOrEmpty(c.Caption) ? c.FieldName : c.Caption; cell.Font = new Drawing.DXFont("Arial", 9f, Drawing.DXFontStyle.Bold); }
                    else { cell.DataBindings.Add(new XRBinding("Text", null, c.FieldName, c.DisplayFormat?.FormatString ?? "")); }
                    row.Cells.Add(cell);
                }
                t.Rows.Add(row);
                return t;
            }
            // PrintTotalSummaryFooter is ignored by this stub, which never adds a summary footer
            // band; the library's generator adds one for the grid's total summaries when the
            // option is set.
            if (options?.PrintColumnHeaders != false) { header.Controls.Add(Table("HeaderTable", true)); r.Bands.Add(header); }
            detail.Controls.Add(Table("DetailTable", false));
            r.Bands.Add(detail);
            r.Bands.Add(new TopMarginBand { Name = "TopMargin", HeightF = 50 });
            r.Bands.Add(new BottomMarginBand { Name = "BottomMargin", HeightF = 50 });
            return r;
        }
    }
}

namespace DevExpress.XtraReports.Design
{
    /// <summary>Puts a component into a designer's container under a name.</summary>
    public static partial class DesignToolHelper
    {
        public static void AddToContainer(IDesignerHost host, IComponent component, string name)
        {
            if (host?.Container == null || component == null) return;
            host.Container.Add(component, name);
        }
    }
}
