// Stands in for the suite's report engine (DevExpress.XtraReports.UI): a report holds bands of controls
// (labels, tables, pictures, lines, bar codes, panels) bound to its DataSource; CreateDocument lays the
// bands out row by row onto pages of its printing system, which previews, prints and exports them.
using System;
using System.Collections;
using System.Collections.Generic;
using System.ComponentModel;
using System.Drawing;
using System.IO;
using System.Linq;
using System.Text.RegularExpressions;
using DevExpress.Drawing;
using DevExpress.Utils;
using DevExpress.XtraPrinting;

namespace DevExpress.XtraReports
{
    public enum ScriptLanguage { CSharp, VisualBasic, JScript }
}

namespace DevExpress.XtraReports.UI
{
    public enum LineDirection { Horizontal, Vertical, Slant, BackSlant }
    public enum ReportUnit { HundredthsOfAnInch, TenthsOfAMillimeter, Pixels }
    public enum PageBreak { None, BeforeBand, AfterBand, BeforeBandExceptFirstEntry, AfterBandExceptLastEntry }
    public enum MultiColumnMode { None, UseColumnCount, UseColumnWidth }

    public partial class StylePriority
    {
        public bool UseFont { get; set; } = true;
        public bool UseTextAlignment { get; set; } = true;
        public bool UseBorders { get; set; } = true;
        public bool UseBorderWidth { get; set; } = true;
        public bool UseBorderColor { get; set; } = true;
        public bool UseBackColor { get; set; } = true;
        public bool UseForeColor { get; set; } = true;
        public bool UsePadding { get; set; } = true;
        public bool UseBorderDashStyle { get; set; } = true;
    }

    public partial class XRControlScripts
    {
        public string OnBeforePrint { get; set; } = "";
        public string OnAfterPrint { get; set; } = "";
        public string OnPrintOnPage { get; set; } = "";
        public string OnDataSourceDemanded { get; set; } = "";
    }

    /// <summary>Binds a property of a control (Text, ImageUrl...) to a data member of the row or to a parameter.</summary>
    public partial class XRBinding
    {
        public XRBinding(string propertyName, object dataSource, string dataMember) : this(propertyName, dataSource, dataMember, "") { }
        public XRBinding(string propertyName, object dataSource, string dataMember, string formatString)
        { PropertyName = propertyName; DataSource = dataSource; DataMember = dataMember ?? ""; FormatString = formatString ?? ""; }
        public XRBinding(Parameters.Parameter parameter, string propertyName, string formatString) : this(propertyName, parameter, "", formatString) { }
        public string PropertyName { get; set; }
        public object DataSource { get; set; }
        public string DataMember { get; set; }
        public string FormatString { get; set; }
    }
    public partial class XRBindingCollection : List<XRBinding>
    {
        public XRBinding this[string propertyName] => this.FirstOrDefault(b => string.Equals(b.PropertyName, propertyName, StringComparison.OrdinalIgnoreCase));
        public XRBinding Add(string propertyName, object dataSource, string dataMember) { var b = new XRBinding(propertyName, dataSource, dataMember); Add(b); return b; }
        public XRBinding Add(string propertyName, object dataSource, string dataMember, string formatString) { var b = new XRBinding(propertyName, dataSource, dataMember, formatString); Add(b); return b; }
    }

    public partial class XRControlCollection : List<XRControl>
    {
        readonly XRControl owner;
        public XRControlCollection(XRControl owner) { this.owner = owner; }
        public new void Add(XRControl c) { if (c == null) return; c.Parent = owner; base.Add(c); }
        public new void AddRange(IEnumerable<XRControl> cs) { foreach (var c in cs) Add(c); }
        public XRControl this[string name] => this.FirstOrDefault(c => c.Name == name);
    }

    /// <summary>A report element. Location and size are in the report's units.</summary>
    public partial class XRControl : Component, ISupportInitialize
    {
        public XRControl() { Controls = new XRControlCollection(this); }
        public string Name { get; set; } = "";
        public virtual string Text { get; set; } = "";
        public PointFloat LocationFloat { get; set; } = new PointFloat(0, 0);
        public SizeF SizeF { get; set; } = new SizeF(100, 23);
        public float HeightF { get => SizeF.Height; set => SizeF = new SizeF(SizeF.Width, value); }
        public float WidthF { get => SizeF.Width; set => SizeF = new SizeF(value, SizeF.Height); }
        public float LeftF { get => LocationFloat.X; set => LocationFloat = new PointFloat(value, LocationFloat.Y); }
        public float TopF { get => LocationFloat.Y; set => LocationFloat = new PointFloat(LocationFloat.X, value); }
        public RectangleF BoundsF { get => new RectangleF(LocationFloat.X, LocationFloat.Y, SizeF.Width, SizeF.Height); set { LocationFloat = new PointFloat(value.X, value.Y); SizeF = value.Size; } }
        public DXFont Font { get; set; }
        public Color ForeColor { get; set; } = Color.Empty;
        public Color BackColor { get; set; } = Color.Empty;
        public Color BorderColor { get; set; } = Color.Empty;
        public BorderSide Borders { get; set; }
        public float BorderWidth { get; set; } = 1f;
        public BorderDashStyle BorderDashStyle { get; set; }
        public PaddingInfo Padding { get; set; }
        public TextAlignment TextAlignment { get; set; } = TextAlignment.TopLeft;
        public StylePriority StylePriority { get; } = new StylePriority();
        public XRBindingCollection DataBindings { get; } = new XRBindingCollection();
        /// <summary>Names of the report-script procedures for the control's events (kept; this stand-in runs no scripts).</summary>
        public XRControlScripts Scripts { get; } = new XRControlScripts();
        public XRControlCollection Controls { get; }
        public bool Visible { get; set; } = true;
        public bool CanGrow { get; set; } = true;
        public bool CanShrink { get; set; }
        public bool WordWrap { get; set; } = true;
        public bool Multiline { get; set; }
        public bool KeepTogether { get; set; }
        public float Dpi { get; set; } = 100f;
        public string TextFormatString { get; set; } = "";
        public string StyleName { get; set; } = "";
        public object Tag { get; set; }
        public XRControl Parent { get; internal set; }
        public XtraReport RootReport { get { XRControl c = this; while (c.Parent != null) c = c.Parent; return c as XtraReport; } }
        public XtraReport Report => RootReport;
        public event CancelEventHandler BeforePrint;
        public event EventHandler AfterPrint;
        public virtual void BeginInit() { }
        public virtual void EndInit() { }
        internal void RaiseBeforePrint(CancelEventArgs e) { BeforePrint?.Invoke(this, e); OnBeforePrint(e); }
        internal void RaiseAfterPrint() => AfterPrint?.Invoke(this, EventArgs.Empty);
        protected virtual void OnBeforePrint(CancelEventArgs e) { }
        public XRControl FindControl(string name, bool ignoreCase)
        {
            foreach (var c in Controls)
            {
                if (string.Equals(c.Name, name, ignoreCase ? StringComparison.OrdinalIgnoreCase : StringComparison.Ordinal)) return c;
                var f = c.FindControl(name, ignoreCase); if (f != null) return f;
            }
            return null;
        }
        internal XRControlStyle Style => string.IsNullOrEmpty(StyleName) ? null : RootReport?.StyleSheet[StyleName];
        internal DXFont EffectiveFont => Font ?? Style?.Font ?? Parent?.EffectiveFont;
        internal Color EffectiveForeColor => !ForeColor.IsEmpty ? ForeColor : Style != null && !Style.ForeColor.IsEmpty ? Style.ForeColor : Parent?.EffectiveForeColor ?? Color.Black;
    }

    public partial class XRLabel : XRControl
    {
        public XRLabel() { }
        public bool AutoWidth { get; set; }
        public object Summary { get; set; }
    }
    public partial class XRTableCell : XRLabel
    {
        public double Weight { get; set; } = 1;
        public XRTableRow Row => Parent as XRTableRow;
    }
    public partial class XRTableCellCollection : List<XRTableCell>
    {
        readonly XRTableRow owner;
        public XRTableCellCollection(XRTableRow owner) { this.owner = owner; }
        public new void Add(XRTableCell c) { c.Parent = owner; base.Add(c); }
        public new void AddRange(IEnumerable<XRTableCell> cs) { foreach (var c in cs) Add(c); }
    }
    public partial class XRTableRow : XRControl
    {
        public XRTableRow() { Cells = new XRTableCellCollection(this); }
        public XRTableCellCollection Cells { get; }
        public double Weight { get; set; } = 1;
    }
    public partial class XRTableRowCollection : List<XRTableRow>
    {
        readonly XRTable owner;
        public XRTableRowCollection(XRTable owner) { this.owner = owner; }
        public new void Add(XRTableRow r) { r.Parent = owner; base.Add(r); }
        public new void AddRange(IEnumerable<XRTableRow> rs) { foreach (var r in rs) Add(r); }
        public XRTableRow FirstRow => Count > 0 ? this[0] : null;
    }
    public partial class XRTable : XRControl
    {
        public XRTable() { Rows = new XRTableRowCollection(this); }
        public XRTableRowCollection Rows { get; }
    }
    public partial class XRPanel : XRControl { }
    public partial class XRPictureBox : XRControl
    {
        public string ImageUrl { get; set; } = "";
        public Image Image { get; set; }
        public ImageSizeMode Sizing { get; set; }
        public ImageAlignment ImageAlignment { get; set; }
    }
    public partial class XRLine : XRControl
    {
        public LineDirection LineDirection { get; set; }
        public float LineWidth { get; set; } = 1f;
        public DXDashStyle LineStyle { get; set; }
    }
    public partial class XRBarCode : XRControl
    {
        /// <summary>
        /// This stub's bar code defaults to QR Code, whereas in DevExpress a new XRBarCode defaults
        /// to Code 128.
        /// </summary>
        public XtraPrinting.BarCode.BarCodeGeneratorBase Symbology { get; set; } = new XtraPrinting.BarCode.QRCodeGenerator();
        public float Module { get; set; } = 2f;
        public bool AutoModule { get; set; }
        public bool ShowText { get; set; } = true;
        public object BinaryData { get; set; }
    }
    public partial class XRPageInfo : XRLabel
    {
        public PageInfo PageInfo { get; set; } = PageInfo.NumberOfTotal;
        public string Format { get; set; } = "";
        public int StartPageNumber { get; set; } = 1;
    }
    public partial class XRPageBreak : XRControl { }

    // ---- bands ----
    public partial class Band : XRControl
    {
        public Band() { HeightF = 100; }
        public bool Expanded { get; set; } = true;
        public PageBreak PageBreak { get; set; }
        public bool PrintAtBottom { get; set; }
        public bool RepeatEveryPage { get; set; }
    }
    public partial class MultiColumn { public MultiColumnMode Mode { get; set; } public ColumnLayout Layout { get; set; } public float ColumnWidth { get; set; } public float ColumnSpacing { get; set; } public int ColumnCount { get; set; } = 1; }
    public partial class HierarchyPrintOptions { public float Indent { get; set; } public string KeyFieldName { get; set; } = ""; public string ParentFieldName { get; set; } = ""; }
    public partial class DetailBand : Band
    {
        public MultiColumn MultiColumn { get; } = new MultiColumn();
        public HierarchyPrintOptions HierarchyPrintOptions { get; } = new HierarchyPrintOptions();
        public bool FillEmptySpace { get; set; }
    }
    public partial class TopMarginBand : Band { }
    public partial class BottomMarginBand : Band { }
    public partial class ReportHeaderBand : Band { }
    public partial class ReportFooterBand : Band { }
    public partial class PageHeaderBand : Band { }
    public partial class PageFooterBand : Band { }
    public partial class GroupHeaderBand : Band { }
    public partial class GroupFooterBand : Band { }
    public partial class BandCollection : List<Band>
    {
        readonly XtraReport owner;
        public BandCollection(XtraReport owner) { this.owner = owner; }
        public new void Add(Band b) { if (b == null) return; b.Parent = owner; base.Add(b); }
        public new void AddRange(IEnumerable<Band> bs) { foreach (var b in bs) Add(b); }
        public Band this[string name] => this.FirstOrDefault(b => b.Name == name);
        public T GetBandByType<T>() where T : Band => this.OfType<T>().FirstOrDefault();
    }

    /// <summary>A named set of appearance settings that controls take by StyleName.</summary>
    public partial class XRControlStyle : Component
    {
        public string Name { get; set; } = "";
        public DXFont Font { get; set; }
        public Color ForeColor { get; set; } = Color.Empty;
        public Color BackColor { get; set; } = Color.Empty;
        public Color BorderColor { get; set; } = Color.Empty;
        public BorderSide? Borders { get; set; }
        public float? BorderWidth { get; set; }
        public PaddingInfo? Padding { get; set; }
        public TextAlignment? TextAlignment { get; set; }
    }
    public partial class XRControlStyleSheet : List<XRControlStyle>
    {
        public XRControlStyle this[string name] => this.FirstOrDefault(st => st.Name == name);
    }

    public partial class ReportPrintOptions
    {
        public int DetailCountOnEmptyDataSource { get; set; } = 1;
        public bool PrintOnEmptyDataSource { get; set; } = true;
    }

    /// <summary>A report: bands over a data source, laid out onto pages by CreateDocument.</summary>
    public partial class XtraReportBase : Band
    {
        public object DataSource { get; set; }
        public string DataMember { get; set; } = "";
        internal object currentRow;
        /// <summary>The data row being laid out (during CreateDocument).</summary>
        public object GetCurrentRow() => currentRow;
        public object GetCurrentColumnValue(string columnName) => ReportLayouter.DataValue(currentRow, columnName);
        public T GetCurrentColumnValue<T>(string columnName) { var v = GetCurrentColumnValue(columnName); return v == null || v is DBNull ? default(T) : v is T t ? t : (T)Convert.ChangeType(v, typeof(T)); }
        public int CurrentRowIndex { get; internal set; } = -1;
        public int RowCount { get; internal set; }
    }

    public partial class XtraReport : XtraReportBase
    {
        PrintingSystemBase ps;
        public XtraReport() { Bands = new BandCollection(this); Font = new DXFont("Arial", 9.75f); HeightF = 0; }
        public BandCollection Bands { get; }
        public XRControlStyleSheet StyleSheet { get; } = new XRControlStyleSheet();
        public object DataAdapter { get; set; }
        public string FilterString { get; set; } = "";
        public DXMargins Margins { get; set; } = new DXMargins(100, 100, 100, 100);
        public int PageWidth { get; set; } = 850;
        public int PageHeight { get; set; } = 1100;
        public Drawing.Printing.DXPaperKind PaperKind { get; set; } = Drawing.Printing.DXPaperKind.Letter;
        public bool Landscape { get; set; }
        public ReportUnit ReportUnit { get; set; } = ReportUnit.HundredthsOfAnInch;
        public float SnapGridSize { get; set; }
        public string Version { get; set; } = "";
        public string DisplayName { get; set; } = "";
        public string PrinterName { get; set; } = "";
        public ReportPrintOptions ReportPrintOptions { get; } = new ReportPrintOptions();
        public int DetailCountOnEmptyDataSource { get => ReportPrintOptions.DetailCountOnEmptyDataSource; set => ReportPrintOptions.DetailCountOnEmptyDataSource = value; }
        public ExportOptions ExportOptions => PrintingSystem.ExportOptions;
        public bool ShowPrintMarginsWarning { get; set; } = true;
        public bool ShowPrintStatusDialog { get; set; } = true;
        public bool RequestParameters { get; set; } = true;
        public Parameters.ParameterCollection Parameters { get; } = new Parameters.ParameterCollection();
        public string[] ScriptReferences { get; set; } = new string[0];
        public ScriptLanguage ScriptLanguage { get; set; }
        public string ScriptsSource { get; set; } = "";
        public PrintingSystemBase PrintingSystem { get { if (ps == null) ps = new PrintingSystem(); return ps; } }
        public PageList Pages => PrintingSystem.Pages;
        public event EventHandler DataSourceDemanded;
        public event UserDesigner.DesignerLoadedEventHandler DesignerLoaded;
        internal void RaiseDesignerLoaded(UserDesigner.DesignerLoadedEventArgs e) => DesignerLoaded?.Invoke(this, e);
        bool stop;
        public void StopPageBuilding() { stop = true; }

        /// <summary>Report units per hundredth of an inch.</summary>
        internal float UnitFactor => ReportUnit == ReportUnit.TenthsOfAMillimeter ? 100f / 254f : ReportUnit == ReportUnit.Pixels ? 100f / 96f : 1f;

        internal IEnumerable<object> Rows()
        {
            DataSourceDemanded?.Invoke(this, EventArgs.Empty);
            object ds = DataSource;
            if (ds is System.Data.DataSet set) ds = !string.IsNullOrEmpty(DataMember) && set.Tables.Contains(DataMember) ? set.Tables[DataMember] : set.Tables.Count > 0 ? set.Tables[0] : null;
            if (ds is IListSource ls) ds = ls.GetList();
            if (ds is string || ds == null) return ds == null ? new object[0] : new[] { ds };
            if (ds is IEnumerable e) return e.Cast<object>().ToList();
            return new[] { ds };
        }

        public void CreateDocument() => CreateDocument(false);
        /// <summary>
        /// The buildPagesInBackground argument is ignored: pages are always fully built before this
        /// method returns. In DevExpress, passing true starts building pages in the background and
        /// returns at once.
        /// </summary>
        public void CreateDocument(bool buildPagesInBackground)
        {
            stop = false;
            var before = new CancelEventArgs();
            RaiseBeforePrint(before);
            if (before.Cancel) return;
            PrintingSystem.SetPages(new ReportLayouter(this).Layout(() => stop));
            PrintingSystem.DocumentName = string.IsNullOrEmpty(DisplayName) ? Name : DisplayName;
            RaiseAfterPrint();
        }

        void Ensure() { if (PrintingSystem.Pages.Count == 0) CreateDocument(); }
        public void ExportToPdf(string path) => ExportToPdf(path, null);
        public void ExportToPdf(string path, PdfExportOptions options) { Ensure(); PrintingSystem.ExportToPdf(path, options); }
        public void ExportToPdf(Stream stream) => ExportToPdf(stream, null);
        public void ExportToPdf(Stream stream, PdfExportOptions options) { Ensure(); PrintingSystem.ExportToPdf(stream, options); }
        public void ExportToXlsx(string path) => ExportToXlsx(path, null);
        public void ExportToXlsx(string path, XlsxExportOptions options) { Ensure(); PrintingSystem.ExportToXlsx(path, options); }
        public void ExportToHtml(string path) => ExportToHtml(path, null);
        public void ExportToHtml(string path, HtmlExportOptions options) { Ensure(); PrintingSystem.ExportToHtml(path, options); }
        public void ExportToRtf(string path) => ExportToRtf(path, null);
        public void ExportToRtf(string path, RtfExportOptions options) { Ensure(); PrintingSystem.ExportToRtf(path, options); }
        public void ExportToImage(string path) { Ensure(); PrintingSystem.ExportToImage(path); }
        public void ExportToImage(string path, ImageExportOptions options) { Ensure(); PrintingSystem.ExportToImage(path, options); }
        /// <summary>
        /// All four preview calls lead to the same single preview in this stub. In DevExpress,
        /// ShowPreview opens a modeless window, ShowPreviewDialog opens a modal one, and the Ribbon
        /// variants use a ribbon toolbar in place of bars.
        /// </summary>
        public void ShowPreview() { Ensure(); PrintingSystem.ShowPreviewDialog(); }
        public void ShowPreviewDialog() => ShowPreview();
        public void ShowRibbonPreview() => ShowPreview();
        public void ShowRibbonPreviewDialog() => ShowPreview();
        public void Print() { Ensure(); PrintingSystem.Print(PrinterName); }
        public void Print(string printerName) { Ensure(); PrintingSystem.Print(printerName); }
        public void PrintDialog() { Ensure(); PrintingSystem.Print(PrinterName, true); }

        public void SaveLayout(string path) { using (var fs = File.Create(path)) SaveLayout(fs); }
        public void SaveLayout(Stream stream) => RepxSerializer.Save(this, stream);
        public void SaveLayout(string path, bool throwOnError) { try { SaveLayout(path); } catch (Exception) when (!throwOnError) { } }
        public void SaveLayoutToXml(string path) => SaveLayout(path);
        public void SaveLayoutToXml(Stream stream) => SaveLayout(stream);
        public void LoadLayout(string path) { using (var fs = File.OpenRead(path)) LoadLayout(fs); }
        public void LoadLayout(Stream stream) => RepxSerializer.Load(this, stream);
        public void LoadLayoutFromXml(string path) => LoadLayout(path);
        public void LoadLayoutFromXml(Stream stream) => LoadLayout(stream);
        public static XtraReport FromFile(string path, bool loadState) { var r = new XtraReport(); r.LoadLayout(path); return r; }
    }

    /// <summary>Prints and previews a report.</summary>
    public partial class ReportPrintTool : PrintTool
    {
        public ReportPrintTool(XtraReport report) : this(report, true) { }
        public ReportPrintTool(XtraReport report, bool createDocument) : base(report.PrintingSystem) { Report = report; if (createDocument) report.CreateDocument(); }
        public XtraReport Report { get; }
        protected override void EnsureDocument() { if (Report.Pages.Count == 0) Report.CreateDocument(); }
        public bool AutoShowParametersPanel { get; set; }
    }
}

namespace DevExpress.XtraReports.Parameters
{
    public partial class Parameter : Component
    {
        public Parameter() { }
        public string Name { get; set; } = "";
        public string Description { get; set; } = "";
        public Type Type { get; set; } = typeof(string);
        public object Value { get; set; }
        public bool Visible { get; set; } = true;
        public bool MultiValue { get; set; }
        public override string ToString() => Name;
    }
    public partial class ParameterCollection : List<Parameter>
    {
        public Parameter this[string name] => this.FirstOrDefault(p => string.Equals(p.Name, name, StringComparison.OrdinalIgnoreCase));
    }
}

namespace DevExpress.XtraReports.Configuration
{
    public partial class UserDesignerOptions { public int FieldListMaxExpandLevelOnSearch { get; set; } = 3; }
    public partial class Settings
    {
        public static Settings Default { get; } = new Settings();
        public bool AllowCodeDomLayoutDeserialization { get; set; }
        public UserDesignerOptions UserDesignerOptions { get; } = new UserDesignerOptions();
    }
}

namespace DevExpress.XtraReports.Security
{
    public enum ExecutionMode { Unrestricted, Deny }
    /// <summary>Whether report scripts may run (this stand-in runs no report scripts at all).</summary>
    public partial class ScriptPermissionManager
    {
        public ScriptPermissionManager(ExecutionMode mode) { ExecutionMode = mode; }
        public static ScriptPermissionManager GlobalInstance { get; set; } = new ScriptPermissionManager(ExecutionMode.Unrestricted);
        public ExecutionMode ExecutionMode { get; }
    }
}
