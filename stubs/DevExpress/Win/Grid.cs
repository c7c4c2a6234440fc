// Stands in for DevExpress.XtraGrid: GridControl with its views and columns. The grid control hosts a Windows Forms
// DataGridView in virtual mode that shows the main view's visible columns over the DataSource rows; focused row,
// selection, GetRow/GetFocusedRow/GetRowCellValue, row counts, cell editing and the views' events are real.
using System;
using System.Collections;
using System.Collections.Generic;
using System.ComponentModel;
using System.Drawing;
using System.IO;
using System.Linq;
using System.Windows.Forms;
using DevExpress.Data;
using DevExpress.Utils;
using DevExpress.XtraEditors.Repository;
using DevExpress.XtraGrid.Columns;
using DevExpress.XtraGrid.Views.Base;
using DevExpress.XtraGrid.Views.Grid;
using DevExpress.XtraGrid.Views.Grid.ViewInfo;

namespace DevExpress.Data
{
    public enum ExportMode { Default, Value, DisplayText }
    public enum SummaryItemType { Sum, Min, Max, Count, Average, Custom, None }
    public enum UnboundColumnType2 { }
    public enum CustomSummaryProcess { Start, Calculate, Finalize }
    public partial class SelectionChangedEventArgs : EventArgs
    {
        public SelectionChangedEventArgs() { }
        public SelectionChangedEventArgs(CollectionChangeAction action, int controllerRow) { Action = action; ControllerRow = controllerRow; }
        public CollectionChangeAction Action { get; }
        public int ControllerRow { get; }
    }
    public delegate void SelectionChangedEventHandler(object sender, SelectionChangedEventArgs e);
    public partial class BaseGridController { }
    public partial class CurrencyDataController : BaseGridController { }
    public partial class DataController : BaseGridController { }
    public partial class CustomSummaryEventArgs : EventArgs
    {
        public object Item { get; set; }
        public object TotalValue { get; set; }
        public object FieldValue { get; set; }
        public int RowHandle { get; set; }
        public CustomSummaryProcess SummaryProcess { get; set; }
        public bool IsTotalSummary { get; set; }
        public bool IsGroupSummary { get; set; }
        public int GroupRowHandle { get; set; }
        public bool TotalValueReady { get; set; }
        /// <summary>
        /// This stub always returns null instead of the field's value for the row being summarized.
        /// </summary>
        public object GetValue(string fieldName) => null;
    }
    public delegate void CustomSummaryEventHandler(object sender, CustomSummaryEventArgs e);
    public partial class CustomSummaryExistEventArgs : EventArgs { public bool Exists { get; set; } = true; public object Item { get; set; } public bool IsTotalSummary { get; set; } public bool IsGroupSummary { get; set; } public int GroupRowHandle { get; set; } }
    public delegate void CustomSummaryExistEventHandler(object sender, CustomSummaryExistEventArgs e);
}
namespace DevExpress.Data.Details { public partial class DetailInfo { public string Caption { get; set; } public int RelationIndex { get; set; } } }

namespace DevExpress.XtraGrid
{
    public enum ColumnFilterMode { Value, DisplayText }
    public enum FormatConditionEnum { None, Equal, NotEqual, Between, NotBetween, Less, Greater, GreaterOrEqual, LessOrEqual, Expression }
    public enum VirtualMasterDetailMode { Default, Disabled }
    public enum FixedStyle2 { }
    /// <summary>A conditional appearance: rows or cells whose value meets the condition get its Appearance.</summary>
    public partial class StyleFormatCondition
    {
        public StyleFormatCondition() { }
        public StyleFormatCondition(FormatConditionEnum condition) { Condition = condition; }
        public StyleFormatCondition(FormatConditionEnum condition, GridColumn column, object tag, object val1) { Condition = condition; Column = column; Tag = tag; Value1 = val1; }
        public StyleFormatCondition(FormatConditionEnum condition, GridColumn column, object tag, object val1, object val2, bool applyToRow) { Condition = condition; Column = column; Tag = tag; Value1 = val1; Value2 = val2; ApplyToRow = applyToRow; }
        public StyleFormatCondition(FormatConditionEnum condition, object tag, AppearanceDefault appearanceDefault, object val1, object val2, GridColumn column, bool applyToRow)
        { Condition = condition; Tag = tag; Value1 = val1; Value2 = val2; Column = column; ApplyToRow = applyToRow; if (appearanceDefault != null) { Appearance.ForeColor = appearanceDefault.ForeColor; Appearance.BackColor = appearanceDefault.BackColor; } }
        public AppearanceObject Appearance { get; } = new AppearanceObject();
        public FormatConditionEnum Condition { get; set; }
        public GridColumn Column { get; set; }
        public object Value1 { get; set; }
        public object Value2 { get; set; }
        public string Expression { get; set; }
        public bool ApplyToRow { get; set; }
        public bool Enabled { get; set; } = true;
        public object Tag { get; set; }
        public string Name { get; set; }
        public bool CheckValue(object v)
        {
            int Cmp(object a, object b) { try { return Comparer.Default.Compare(Convert.ChangeType(a, b?.GetType() ?? typeof(string)), b); } catch { return string.Compare(Convert.ToString(a), Convert.ToString(b)); } }
            switch (Condition)
            {
                case FormatConditionEnum.Equal: return LookUpData.Same(v, Value1);
                case FormatConditionEnum.NotEqual: return !LookUpData.Same(v, Value1);
                case FormatConditionEnum.Greater: return v != null && Cmp(v, Value1) > 0;
                case FormatConditionEnum.GreaterOrEqual: return v != null && Cmp(v, Value1) >= 0;
                case FormatConditionEnum.Less: return v != null && Cmp(v, Value1) < 0;
                case FormatConditionEnum.LessOrEqual: return v != null && Cmp(v, Value1) <= 0;
                case FormatConditionEnum.Between: return v != null && Cmp(v, Value1) >= 0 && Cmp(v, Value2) <= 0;
                case FormatConditionEnum.NotBetween: return v != null && !(Cmp(v, Value1) >= 0 && Cmp(v, Value2) <= 0);
            }
            return false;
        }
    }
    public partial class StyleFormatConditionCollection : CollectionBase, IEnumerable<StyleFormatCondition>
    {
        public StyleFormatCondition this[int i] => (StyleFormatCondition)List[i];
        public StyleFormatCondition this[object tag] => this.FirstOrDefault(c => Equals(c.Tag, tag));
        public int Add(StyleFormatCondition c) => List.Add(c);
        public void AddRange(StyleFormatCondition[] cs) { foreach (var c in cs) Add(c); }
        public void Remove(StyleFormatCondition c) { if (List.Contains(c)) List.Remove(c); }
        public bool Contains(StyleFormatCondition c) => List.Contains(c);
        /// <summary>
        /// BeginUpdate and EndUpdate have empty bodies in this stub, so each Add or Remove takes
        /// effect at once.
        /// </summary>
        public void BeginUpdate() { }
        public void EndUpdate() { }
        public new IEnumerator<StyleFormatCondition> GetEnumerator() { foreach (StyleFormatCondition c in List) yield return c; }
    }
    public partial class GridFormatRule { public GridColumn Column { get; set; } public string Name { get; set; } public bool ApplyToRow { get; set; } public object Rule { get; set; } public bool Enabled { get; set; } = true; }
    public partial class GridFormatRuleCollection : List<GridFormatRule> { public GridFormatRule AddRule(object rule) { var r = new GridFormatRule { Rule = rule }; Add(r); return r; } }
    public partial class GridLevelNode
    {
        public string RelationName { get; set; }
        public BaseView LevelTemplate { get; set; }
        public GridLevelNodeCollection Nodes { get; } = new GridLevelNodeCollection();
    }
    public partial class GridLevelNodeCollection : List<GridLevelNode> { public GridLevelNode Add(string relationName, BaseView template) { var n = new GridLevelNode { RelationName = relationName, LevelTemplate = template }; Add(n); return n; } public void AddRange(GridLevelNode[] n) => base.AddRange(n); }
    public partial class GridLevelTree : GridLevelNode { }
    public partial class ViewRepositoryCollection : List<BaseView> { public void AddRange(BaseView[] views) { foreach (var v in views) if (!Contains(v)) Add(v); } }
    public partial class ControlNavigator : XtraEditors.BaseControl { public NavigatorButtons Buttons { get; } = new NavigatorButtons(); public XtraEditors.NavigatorButtonsTextLocation TextLocation { get; set; } }
    public partial class NavigatorButtons { public bool CancelEditVisible { get; set; } }
    public enum NavigatorButtonsTextLocation2 { }
    public partial class GridControlNavigator : ControlNavigator { }
    /// <summary>The grid: hosts a DataGridView that shows its MainView over DataSource.</summary>
    public partial class GridControl : Control, ISupportInitialize
    {
        public const int InvalidRowHandle = int.MinValue;
        public const int NewItemRowHandle = int.MinValue + 1;
        public const int AutoFilterRowHandle = int.MinValue + 2;
        internal readonly DataGridView Dgv;
        BaseView mainView;
        object dataSource;
        public GridControl()
        {
            LookAndFeel = new LookAndFeel.UserLookAndFeel(this);
            Dgv = new RowsDisplay
            {
                Dock = DockStyle.Fill, VirtualMode = true, AllowUserToAddRows = false, AllowUserToDeleteRows = false, RowHeadersWidth = 24,
                SelectionMode = DataGridViewSelectionMode.FullRowSelect, AutoGenerateColumns = false, ReadOnly = true, MultiSelect = false,
            };
            Dgv.CellValueNeeded += (s, e) => (mainView as GridView)?.DgvCellValueNeeded(e);
            Dgv.CellValuePushed += (s, e) => (mainView as GridView)?.DgvCellValuePushed(e);
            Dgv.CurrentCellChanged += (s, e) => (mainView as GridView)?.DgvCurrentCellChanged();
            Dgv.SelectionChanged += (s, e) => (mainView as GridView)?.DgvSelectionChanged();
            Dgv.CellDoubleClick += (s, e) => (mainView as GridView)?.DgvDoubleClick(e);
            Dgv.CellClick += (s, e) => (mainView as GridView)?.DgvCellClick(e);
            Dgv.CellFormatting += (s, e) => (mainView as GridView)?.DgvCellFormatting(e);
            Dgv.ColumnHeaderMouseClick += (s, e) => (mainView as GridView)?.DgvHeaderClick(e);
            Dgv.KeyDown += (s, e) => { OnKeyDown(e); mainView?.RaiseKeyDown(e); };
            Dgv.KeyPress += (s, e) => { OnKeyPress(e); mainView?.RaiseKeyPress(e); };
            Dgv.KeyUp += (s, e) => { OnKeyUp(e); mainView?.RaiseKeyUp(e); };
            Dgv.MouseDown += (s, e) => { OnMouseDown(e); mainView?.RaiseMouseDown(e); };
            Dgv.MouseUp += (s, e) => { OnMouseUp(e); (mainView as GridView)?.DgvMouseUp(e); mainView?.RaiseMouseUp(e); };
            Dgv.MouseMove += (s, e) => { OnMouseMove(e); mainView?.RaiseMouseMove(e); };
            Dgv.GotFocus += (s, e) => mainView?.RaiseGotFocus();
            Dgv.LostFocus += (s, e) => mainView?.RaiseLostFocus();
            Dgv.DataError += (s, e) => { e.ThrowException = false; };
            Controls.Add(Dgv);
            Size = new Size(400, 200);
        }
        public DataGridView InnerGrid => Dgv;
        public LookAndFeel.UserLookAndFeel LookAndFeel { get; }
        public object DataSource
        {
            get => dataSource;
            set
            {
                if (dataSource is IBindingList old) old.ListChanged -= OnListChanged;
                dataSource = value;
                if (dataSource is IBindingList bl) bl.ListChanged += OnListChanged;
                DataSourceChanged?.Invoke(this, EventArgs.Empty);
                foreach (var v in AllViews()) v.OnDataSourceSet();
            }
        }
        void OnListChanged(object sender, ListChangedEventArgs e) { if (updateCount == 0) foreach (var v in AllViews()) v.OnDataChanged(); }
        public string DataMember { get; set; } = "";
        public event EventHandler DataSourceChanged;
        public event EventHandler Load;
        protected override void OnCreateControl() { base.OnCreateControl(); Load?.Invoke(this, EventArgs.Empty); }
        public BaseView MainView
        {
            get => mainView;
            set
            {
                if (mainView == value) return;
                mainView = value;
                if (value != null) { value.SetGridControl(this); if (!ViewCollection.Contains(value)) ViewCollection.Add(value); if (dataSource != null) value.OnDataSourceSet(); }
            }
        }
        public BaseView DefaultView => MainView;
        /// <summary>
        /// Setting the focused view is ignored in this stub, so it always reads back as the main
        /// view.
        /// </summary>
        public BaseView FocusedView { get => mainView; set { } }
        public ViewRepositoryCollection ViewCollection { get; } = new ViewRepositoryCollection();
        public ViewRepositoryCollection Views => ViewCollection;
        public GridLevelTree LevelTree { get; } = new GridLevelTree();
        public RepositoryItemCollection RepositoryItems { get; } = new RepositoryItemCollection();
        public PersistentRepository ExternalRepository { get; set; }
        public bool UseEmbeddedNavigator { get; set; }
        public GridControlNavigator EmbeddedNavigator { get; } = new GridControlNavigator();
        public bool ShowOnlyPredefinedDetails { get; set; }
        public bool UseDisabledStatePainter { get; set; }
        public ToolTipController ToolTipController { get; set; }
        public object MenuManager { get; set; }
        public bool AllowRestoreSelectionAndFocusedRow2 { get; set; }
        public DefaultBoolean AllowRestoreSelectionAndFocusedRow { get; set; }
        /// <summary>
        /// This stub always reports the control as loaded, whatever state it is in.
        /// </summary>
        public bool IsLoaded => true;
        IEnumerable<BaseView> AllViews() { if (mainView != null) yield return mainView; foreach (var v in ViewCollection) if (v != mainView) yield return v; }
        int updateCount;
        public void BeginUpdate() { updateCount++; }
        public void EndUpdate() { if (updateCount > 0 && --updateCount == 0) RefreshDataSource(); }
        public void RefreshDataSource() { foreach (var v in AllViews()) v.OnDataChanged(); }
        public void ForceInitialize() { mainView?.OnDataSourceSet(); }
        public void BeginInit() { }
        public void EndInit() { if (mainView == null) MainView = CreateDefaultView(); }
        /// <summary>A view by its registered name: the registrators the control adds (RegisterAvailableViewsCore) make it and its key handler.</summary>
        public virtual BaseView CreateView(string name)
        {
            var reg = new Registrator.InfoCollection();
            RegisterAvailableViewsCore(reg);
            foreach (var r in reg)
            {
                if (r.ViewName != name) continue;
                var v = r.CreateView(this);
                if (v == null) break;
                if (r is Registrator.GridInfoRegistrator g) { var h = g.CreateHandler(v); if (h != null) v.KeyDown += (s, e) => h.RaiseKeyDown(e); }
                return v;
            }
            return new GridView(this);
        }
        protected virtual BaseView CreateDefaultView() => CreateView("GridView");
        protected virtual void RegisterAvailableViewsCore(Registrator.InfoCollection collection) { }
        public Views.Grid.GridView GetMainGridView() => mainView as Views.Grid.GridView;
        /// <summary>
        /// The print and preview methods have empty bodies in this stub, so nothing is shown or
        /// printed, unlike the real control.
        /// </summary>
        public void ShowPrintPreview() { }
        public void ShowRibbonPrintPreview() { }
        public void Print() { }
        public void PrintDialog() { }
        /// <summary>
        /// The real GridControl writes an Excel workbook, but this stub writes tab-separated text
        /// through the main view's ExportToCsvLike to the given path, and does nothing when the
        /// main view is not a ColumnView.
        /// </summary>
        public void ExportToXlsx(string path) => (mainView as ColumnView)?.ExportToCsvLike(path, "\t");
        /// <summary>
        /// The options argument is ignored in this stub, as it is in the other Xls, Xlsx and Csv
        /// overloads that take options; in the real control it shapes the export.
        /// </summary>
        public void ExportToXlsx(string path, object options) => ExportToXlsx(path);
        public void ExportToXls(string path) => ExportToXlsx(path);
        public void ExportToXls(string path, object options) => ExportToXlsx(path);
        /// <summary>
        /// In this stub the CSV export always uses a semicolon as separator and follows the same
        /// path as the Excel export.
        /// </summary>
        public void ExportToCsv(string path) => (mainView as ColumnView)?.ExportToCsvLike(path, ";");
        public void ExportToCsv(string path, object options) => ExportToCsv(path);
        public void ExportToText(string path) => (mainView as ColumnView)?.ExportToCsvLike(path, "\t");
        /// <summary>
        /// The HTML, PDF, RTF, DOCX and text exports all write the same tab-separated text in this
        /// stub, unlike the real control, which produces each of those formats.
        /// </summary>
        public void ExportToHtml(string path) => (mainView as ColumnView)?.ExportToCsvLike(path, "\t");
        public void ExportToPdf(string path) => (mainView as ColumnView)?.ExportToCsvLike(path, "\t");
        public void ExportToRtf(string path) => (mainView as ColumnView)?.ExportToCsvLike(path, "\t");
        public void ExportToDocx(string path) => (mainView as ColumnView)?.ExportToCsvLike(path, "\t");
        /// <summary>
        /// The point is ignored in this stub and the main view is always returned, unlike the real
        /// control, which returns the view under that point.
        /// </summary>
        public BaseView GetViewAt(Point p) => mainView;
        /// <summary>
        /// This stub always reports printing as unavailable, even though the real control reports
        /// whether printing is possible.
        /// </summary>
        public bool IsPrintingAvailable => false;
        public bool IsFocused => Dgv.Focused;
    }
}

namespace DevExpress.XtraGrid.Registrator
{
    public partial class BaseInfoRegistrator { public virtual string ViewName => ""; public virtual BaseView CreateView(GridControl grid) => null; }
    public partial class GridInfoRegistrator : BaseInfoRegistrator { public override string ViewName => "GridView"; public override BaseView CreateView(GridControl grid) => new GridView(grid); public virtual Views.Base.ViewInfo.BaseViewInfo CreateViewInfo(BaseView view) => new Views.Base.ViewInfo.BaseViewInfo(); public virtual Views.Base.Handler.BaseViewHandler CreateHandler(BaseView view) => new Views.Base.Handler.BaseViewHandler(view); }
    public partial class InfoCollection : List<BaseInfoRegistrator> { }
}

namespace DevExpress.XtraGrid.Columns
{
    public enum FixedStyle { None, Left, Right }
    public enum FilterPopupMode { Default, List, CheckedList, Date, DateSmart, DateAlt, Excel, Custom }
    public enum ColumnFilterPopupMode { Default, Classic, Excel, List }
    public enum AutoFilterCondition { Default, Like, Equals, Contains, BeginsWith, EndsWith, DoesNotContain, DoesNotEqual, Greater, GreaterOrEqual, Less, LessOrEqual }
    public enum ShowButtonModeEnum2 { }
    public partial class OptionsColumn
    {
        public bool AllowEdit { get; set; } = true;
        public bool ReadOnly { get; set; }
        public bool AllowFocus { get; set; } = true;
        public bool AllowSort2 { get; set; }
        public DefaultBoolean AllowSort { get; set; }
        public bool AllowMove { get; set; } = true;
        public bool AllowSize { get; set; } = true;
        public bool AllowGroup2 { get; set; }
        public DefaultBoolean AllowGroup { get; set; }
        public bool FixedWidth { get; set; }
        public bool ShowInCustomizationForm { get; set; } = true;
        public bool AllowShowHide { get; set; } = true;
        public bool AllowIncrementalSearch { get; set; } = true;
        public bool ShowCaption { get; set; } = true;
        public bool TabStop { get; set; } = true;
        public DefaultBoolean AllowMerge { get; set; }
        public bool ShowInExpressionEditor { get; set; } = true;
        public bool Printable2 { get; set; }
        public DefaultBoolean Printable { get; set; }
        public bool ImmediateUpdateAutoFilter { get; set; }
        public bool AllowCellMerge { get; set; }
        public bool AllowSummaryMenu { get; set; } = true;
    }
    public partial class OptionsColumnFilter
    {
        public bool AllowFilter { get; set; } = true;
        public bool AllowAutoFilter { get; set; } = true;
        public AutoFilterCondition AutoFilterCondition { get; set; }
        public FilterPopupMode FilterPopupMode { get; set; }
        public bool ImmediateUpdateAutoFilter { get; set; } = true;
        public bool ShowEmptyDateFilter { get; set; }
        public bool AllowFilterModeChanging2 { get; set; }
        public DefaultBoolean AllowFilterModeChanging { get; set; }
        public bool ShowBlanksFilterItems2 { get; set; }
        public DefaultBoolean ShowBlanksFilterItems { get; set; }
        public bool FilterBySortField2 { get; set; }
        public DefaultBoolean FilterBySortField { get; set; }
    }
}
namespace DevExpress.XtraGrid
{
    public partial class GridColumnSummaryItem : GridSummaryItem
    {
        public GridColumnSummaryItem() { }
        public GridColumnSummaryItem(SummaryItemType type) { SummaryType = type; }
        public GridColumnSummaryItem(SummaryItemType type, string fieldName, string displayFormat) { SummaryType = type; FieldName = fieldName; DisplayFormat = displayFormat; }
        public GridColumnSummaryItem(SummaryItemType type, string fieldName, string displayFormat, object tag) : this(type, fieldName, displayFormat) { Tag = tag; }
    }
    /// <summary>A summary of a column or of a group: its kind, field, format and value.</summary>
    public partial class GridSummaryItem
    {
        /// <summary>For a group summary: the column under which it is shown in the group footer.</summary>
        public Columns.GridColumn ShowInGroupColumnFooter { get; set; }
        public SummaryItemType SummaryType { get; set; } = SummaryItemType.None;
        public string FieldName { get; set; }
        public string DisplayFormat { get; set; }
        public object Tag { get; set; }
        public object SummaryValue { get; internal set; }
        public string Mode2 { get; set; }
        public void SetSummary(SummaryItemType type, string format) { SummaryType = type; DisplayFormat = format; }
        public string GetDisplayText(object value, bool b = false) => string.IsNullOrEmpty(DisplayFormat) ? Convert.ToString(value) : string.Format(DisplayFormat, value);
    }
}
namespace DevExpress.XtraGrid.Columns
{
    public partial class GridColumnSummaryItemCollection : List<GridColumnSummaryItem>
    {
        public GridColumnSummaryItem Add(SummaryItemType type, string fieldName, string displayFormat) { var s = new GridColumnSummaryItem(type, fieldName, displayFormat); Add(s); return s; }
        public GridColumnSummaryItem Add(SummaryItemType type) { var s = new GridColumnSummaryItem(type); Add(s); return s; }
        public void AddRange(GridColumnSummaryItem[] items) => base.AddRange(items);
    }
    public partial class GridColumnImageOptions { public Image Image { get; set; } public object SvgImage { get; set; } public int ImageIndex { get; set; } = -1; public StringAlignment Alignment { get; set; } }
    /// <summary>A grid column: which field it shows, how and whether.</summary>
    public partial class GridColumn : Component
    {
        int visibleIndex = -1; bool visible;
        public GridColumn() { }
        public ColumnView View { get; internal set; }
        public string Name { get; set; } = "";
        public string FieldName { get; set; } = "";
        public string Caption { get => caption; set { caption = value; View?.ColumnsChanged(); } }
        string caption = "";
        public string CustomizationCaption { get; set; }
        public string ToolTip { get; set; }
        public bool Visible { get => visible; set { if (visible == value) return; visible = value; if (value && visibleIndex < 0) visibleIndex = View?.Columns.Count(c => c.visible && c != this) ?? 0; if (!value) visibleIndex = -1; View?.ColumnsChanged(); } }
        public int VisibleIndex { get => visible ? visibleIndex : -1; set { visibleIndex = value; visible = value >= 0; View?.ColumnsChanged(); } }
        public int Width { get => width; set { width = value; View?.ColumnsChanged(); } }
        int width = 75;
        public int MinWidth { get; set; } = 20;
        public int MaxWidth { get; set; }
        public int VisibleWidth => Width;
        public OptionsColumn OptionsColumn { get; } = new OptionsColumn();
        public OptionsColumnFilter OptionsFilter { get; } = new OptionsColumnFilter();
        public AppearanceObject AppearanceCell { get; } = new AppearanceObject();
        public AppearanceObject AppearanceHeader { get; } = new AppearanceObject();
        public FormatInfo DisplayFormat { get; } = new FormatInfo();
        public RepositoryItem ColumnEdit { get; set; }
        public RepositoryItem RealColumnEdit => ColumnEdit;
        public ColumnSortOrder SortOrder { get => sortOrder; set { sortOrder = value; if (value == ColumnSortOrder.None) SortIndex = -1; else if (SortIndex < 0) SortIndex = View?.SortInfo.Count ?? 0; View?.OnSortChanged(); } }
        ColumnSortOrder sortOrder;
        public int SortIndex { get; set; } = -1;
        public ColumnSortMode SortMode { get; set; }
        public int GroupIndex { get; set; } = -1;
        public string GroupFormat2 { get; set; }
        public int ColIndex => View?.Columns.IndexOf(this) ?? -1;
        public int AbsoluteIndex => ColIndex;
        public int ColumnHandle => ColIndex;
        public UnboundColumnType UnboundType { get; set; }
        public string UnboundExpression { get; set; }
        public UnboundDataType2 UnboundDataType { get; set; }
        public GridColumnSummaryItemCollection Summary { get; } = new GridColumnSummaryItemCollection();
        public GridColumnSummaryItem SummaryItem { get { if (Summary.Count == 0) Summary.Add(new GridColumnSummaryItem { FieldName = FieldName }); return Summary[0]; } }
        public FixedStyle Fixed { get; set; }
        public object Tag { get; set; }
        public ColumnFilterMode FilterMode { get; set; }
        public ColumnFilterInfo FilterInfo { get; set; } = new ColumnFilterInfo();
        public bool ShowUnboundExpressionMenu { get; set; }
        public Type ColumnType => View?.ColumnType(this) ?? typeof(object);
        public GridColumnImageOptions ImageOptions { get; } = new GridColumnImageOptions();
        public StringAlignment ImageAlignment { get; set; }
        public Image Image { get; set; }
        public int ImageIndex { get; set; } = -1;
        public bool ReadOnly => OptionsColumn.ReadOnly;
        public GridColumnCollection Collection => View?.Columns;
        public string GetCaption() => string.IsNullOrEmpty(Caption) ? FieldName : Caption;
        public string GetTextCaption() => GetCaption();
        public string GetNonFormattedCaption() => GetCaption();
        /// <summary>
        /// BestFit has an empty body in this stub, so the column's width stays as it is instead of
        /// being fitted to its content.
        /// </summary>
        public void BestFit() { }
        public void ClearFilter() { FilterInfo = new ColumnFilterInfo(); }
        public bool IsSorted => SortOrder != ColumnSortOrder.None;
        /// <summary>
        /// In this stub only FieldName, Caption, Width and Visible are copied, so options,
        /// appearance, sorting and the editor keep their own values, unlike the real Assign, which
        /// copies the column's settings.
        /// </summary>
        public void Assign(GridColumn c) { FieldName = c.FieldName; Caption = c.Caption; Width = c.Width; Visible = c.Visible; }
        public GridColumn Clone2() { var c = new GridColumn(); c.Assign(this); return c; }
        public override string ToString() => GetCaption();
    }
    // ColumnSortMode: in DevExpress.XtraGrid (XtraTreeList/S7r5g/SortAndDrag.cs), where the code names it.
    public enum UnboundDataType2 { }
    public partial class ColumnFilterInfo
    {
        public ColumnFilterInfo() { }
        public ColumnFilterInfo(string filterString) { FilterString = filterString; }
        public ColumnFilterInfo(Data.Filtering.CriteriaOperator criteria) { FilterCriteria = criteria; }
        public ColumnFilterInfo(object value) { Value = value; }
        public ColumnFilterInfo(ColumnFilterType type, object value, string filterString) { Type = type; Value = value; FilterString = filterString; }
        public string FilterString { get; set; } = "";
        public Data.Filtering.CriteriaOperator FilterCriteria { get; set; }
        public object Value { get; set; }
        public ColumnFilterType Type { get; set; }
        public string DisplayText { get; set; }
    }
    public enum ColumnFilterType { None, Value, Custom, AutoFilter }
    public partial class GridColumnSortInfo
    {
        public GridColumnSortInfo(GridColumn column, ColumnSortOrder order) { Column = column; SortOrder = order; }
        public GridColumn Column { get; }
        public ColumnSortOrder SortOrder { get; }
    }
    public partial class GridColumnSortInfoCollection : List<GridColumnSortInfo>
    {
        internal ColumnView View;
        public GridColumnSortInfo Add(GridColumn column, ColumnSortOrder order) { var s = new GridColumnSortInfo(column, order); Add(s); column.SortIndex = Count - 1; return s; }
        public void ClearAndAddRange(GridColumnSortInfo[] items) { Clear(); AddRange(items); }
        /// <summary>
        /// The group count is ignored in this stub, so GroupCount keeps its old value, unlike the
        /// real collection, which uses it to group by the leading columns.
        /// </summary>
        public void ClearAndAddRange(GridColumnSortInfo[] items, int groupCount) { Clear(); AddRange(items); }
        public void AddRange(GridColumnSortInfo[] items) => base.AddRange(items);
        public int GroupCount { get; set; }
        public void BeginUpdate() { }
        public void EndUpdate() { View?.OnSortChanged(); }
    }
    /// <summary>The columns of a view.</summary>
    public partial class GridColumnCollection : CollectionBase, IEnumerable<GridColumn>
    {
        public GridColumnCollection(ColumnView view) { View = view; }
        public ColumnView View { get; }
        public GridColumn this[int index] => index >= 0 && index < Count ? (GridColumn)List[index] : null;
        public GridColumn this[string fieldName] => ColumnByFieldName(fieldName);
        public GridColumn ColumnByFieldName(string fieldName) => this.FirstOrDefault(c => string.Equals(c.FieldName, fieldName, StringComparison.OrdinalIgnoreCase));
        public GridColumn ColumnByName(string name) => this.FirstOrDefault(c => c.Name == name);
        public GridColumn Add() { var c = View.CreateColumnInternal(); Add(c); return c; }
        public int Add(GridColumn column) { column.View = View; var i = List.Add(column); View.ColumnsChanged(); return i; }
        public GridColumn AddField(string fieldName) { var c = View.CreateColumnInternal(); c.FieldName = fieldName; c.Name = "col" + fieldName; Add(c); return c; }
        public GridColumn AddVisible(string fieldName) { var c = AddField(fieldName); c.Visible = true; return c; }
        public GridColumn AddVisible(string fieldName, string caption) { var c = AddField(fieldName); c.Caption = caption; c.Visible = true; return c; }
        public void AddRange(GridColumn[] columns) { foreach (var c in columns) { c.View = View; List.Add(c); } View.ColumnsChanged(); }
        public void Insert(int index, GridColumn c) { c.View = View; List.Insert(index, c); View.ColumnsChanged(); }
        public void Remove(GridColumn c) { List.Remove(c); View.ColumnsChanged(); }
        public bool Contains(GridColumn c) => List.Contains(c);
        public int IndexOf(GridColumn c) => List.IndexOf(c);
        public void BeginUpdate() { }
        public void EndUpdate() { View.ColumnsChanged(); }
        protected override void OnClearComplete() => View.ColumnsChanged();
        public new IEnumerator<GridColumn> GetEnumerator() { foreach (GridColumn c in List) yield return c; }
    }
    public partial class GridColumnReadOnlyCollection : List<GridColumn>
    {
        public GridColumnReadOnlyCollection() { }
        public GridColumnReadOnlyCollection(IEnumerable<GridColumn> c) : base(c) { }
        public GridColumn this[string fieldName] => this.FirstOrDefault(c => c.FieldName == fieldName);
    }
}
