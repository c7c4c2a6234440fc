// Stands in for DevExpress.XtraGrid.Views.Grid.GridView (and the banded views): a ColumnView shown by the grid's
// DataGridView (visible columns by VisibleIndex, virtual-mode cells from the rows, focus and selection both ways,
// appearance of rows and format conditions applied while the cells are formatted).
using System;
using System.Collections;
using System.Collections.Generic;
using System.ComponentModel;
using System.Drawing;
using System.Linq;
using System.Windows.Forms;
using DevExpress.Data;
using DevExpress.Utils;
using DevExpress.Utils.Menu;
using DevExpress.XtraEditors.Controls;
using DevExpress.XtraEditors.Repository;
using DevExpress.XtraGrid.Columns;
using DevExpress.XtraGrid.Views.Base;
using DevExpress.XtraGrid.Views.Grid.ViewInfo;

namespace DevExpress.Data.Filtering { public enum FilterCondition { Default, Contains, StartsWith, Like, Equals } }

namespace DevExpress.XtraGrid.Views.Grid
{
    public enum DrawFocusRectStyle { None, CellFocus, RowFocus, RowFullFocus }
    public enum GridMultiSelectMode { RowSelect, CellSelect, CheckBoxRowSelect }
    public enum GroupFooterShowMode { Hidden, VisibleIfExpanded, VisibleAlways }
    public enum NewItemRowPosition { None, Top, Bottom }
    public enum ShowFilterPanelMode { Default, ShowAlways, Never }
    public enum DetailMode { Default, Classic, Embedded, ExtendedSync }
    public enum GridMenuType { User, Summary, Column, Group, Row, AutoFilter, GroupPanel }
    public enum GridState { Normal, Editing, ColumnDragging, ColumnSizing, Selection }
    public partial class GridViewAppearances : BaseAppearanceCollection
    {
        public AppearanceObject Row => Get("Row");
        public AppearanceObject FocusedRow => Get("FocusedRow");
        public AppearanceObject FocusedCell => Get("FocusedCell");
        public AppearanceObject SelectedRow => Get("SelectedRow");
        public AppearanceObject HideSelectionRow => Get("HideSelectionRow");
        public AppearanceObject EvenRow => Get("EvenRow");
        public AppearanceObject OddRow => Get("OddRow");
        public AppearanceObject HeaderPanel => Get("HeaderPanel");
        public AppearanceObject GroupRow => Get("GroupRow");
        public AppearanceObject GroupPanel => Get("GroupPanel");
        public AppearanceObject FooterPanel => Get("FooterPanel");
        public AppearanceObject GroupFooter => Get("GroupFooter");
        public AppearanceObject Empty => Get("Empty");
        public AppearanceObject Preview => Get("Preview");
        public AppearanceObject ViewCaption => Get("ViewCaption");
        public AppearanceObject FilterPanel => Get("FilterPanel");
        public AppearanceObject TopNewRow => Get("TopNewRow");
        public AppearanceObject HorzLine => Get("HorzLine");
        public AppearanceObject VertLine => Get("VertLine");
        public AppearanceObject FixedLine => Get("FixedLine");
        public AppearanceObject DetailTip => Get("DetailTip");
        public AppearanceObject BandPanel => Get("BandPanel");
        public AppearanceObject HeaderPanelBackground => Get("HeaderPanelBackground");
        public AppearanceObject RowSeparator => Get("RowSeparator");
        public AppearanceObject ColumnFilterButton => Get("ColumnFilterButton");
        public AppearanceObject ColumnFilterButtonActive => Get("ColumnFilterButtonActive");
        public AppearanceObject CustomizationFormHint => Get("CustomizationFormHint");
        public AppearanceObject GroupButton => Get("GroupButton");
        public AppearanceObject FocusedRow2 => Get("FocusedRow2");
    }
    public partial class GridOptionsView : ColumnViewOptionsView { public bool ShowChildrenInGroupPanel2 { get; set; } }
    public partial class GridOptionsBehavior : ColumnViewOptionsBehavior { }
    public partial class GridOptionsCustomization : ColumnViewOptionsCustomization { }
    public partial class GridOptionsMenu : ColumnViewOptionsMenu { }
    public partial class GridOptionsHint : ColumnViewOptionsHint { }
    public partial class GridOptionsNavigation : ColumnViewOptionsNavigation { }
    public partial class GridOptionsDetail : ColumnViewOptionsDetail { }
    public partial class GridOptionsSelection : ColumnViewOptionsSelection { }
    public partial class GridGroupSummaryItemCollection : List<GridSummaryItem>
    {
        public GridGroupSummaryItem Add(SummaryItemType type, string fieldName, GridColumn showInColumn, string displayFormat) { var s = new GridGroupSummaryItem(type, fieldName, showInColumn, displayFormat); Add(s); return s; }
        public GridGroupSummaryItem Add(SummaryItemType type, string fieldName, GridColumn showInColumn) => Add(type, fieldName, showInColumn, "");
        public GridGroupSummaryItem Add(SummaryItemType type, string fieldName) => Add(type, fieldName, null, "");
        public void AddRange(GridGroupSummaryItem[] items) => base.AddRange(items);
    }
    public partial class RowCellStyleEventArgs : EventArgs
    {
        public RowCellStyleEventArgs(int rowHandle, GridColumn column, GridRowCellState state, AppearanceObject appearance) { RowHandle = rowHandle; Column = column; State = state; Appearance = appearance; }
        public int RowHandle { get; }
        public GridColumn Column { get; }
        public GridRowCellState State { get; }
        public AppearanceObject Appearance { get; }
        public object CellValue { get; set; }
    }
    [Flags] public enum GridRowCellState { Default = 0, Focused = 1, Selected = 2, FocusedCell = 4, GridFocused = 8, Dirty = 16, Even = 32, Odd = 64 }
    public delegate void RowCellStyleEventHandler(object sender, RowCellStyleEventArgs e);
    public partial class RowStyleEventArgs : EventArgs
    {
        public RowStyleEventArgs(int rowHandle, AppearanceObject appearance, GridRowCellState state) { RowHandle = rowHandle; Appearance = appearance; State = state; }
        public int RowHandle { get; }
        public AppearanceObject Appearance { get; }
        public GridRowCellState State { get; }
        public bool HighPriority { get; set; }
    }
    public delegate void RowStyleEventHandler(object sender, RowStyleEventArgs e);
    public partial class RowClickEventArgs : DXMouseEventArgs
    {
        public RowClickEventArgs(MouseEventArgs e, int rowHandle) : base(e.Button, e.Clicks, e.X, e.Y, e.Delta) { RowHandle = rowHandle; }
        public int RowHandle { get; }
        public Point Location2 => Location;
    }
    public delegate void RowClickEventHandler(object sender, RowClickEventArgs e);
    public partial class RowCellClickEventArgs : DXMouseEventArgs
    {
        public RowCellClickEventArgs(MouseEventArgs e, int rowHandle, GridColumn column, object cellValue) : base(e.Button, e.Clicks, e.X, e.Y, e.Delta) { RowHandle = rowHandle; Column = column; CellValue = cellValue; }
        public int RowHandle { get; }
        public GridColumn Column { get; }
        public object CellValue { get; }
    }
    public delegate void RowCellClickEventHandler(object sender, RowCellClickEventArgs e);
    public partial class CustomRowCellEditEventArgs : EventArgs
    {
        public CustomRowCellEditEventArgs(int rowHandle, GridColumn column, XtraEditors.Repository.RepositoryItem item) { RowHandle = rowHandle; Column = column; RepositoryItem = item; }
        public int RowHandle { get; }
        public GridColumn Column { get; }
        public XtraEditors.Repository.RepositoryItem RepositoryItem { get; set; }
    }
    public delegate void CustomRowCellEditEventHandler(object sender, CustomRowCellEditEventArgs e);
    public partial class PopupMenuShowingEventArgs : EventArgs
    {
        public PopupMenuShowingEventArgs(GridMenuType menuType, Menu.GridViewMenu menu, GridHitInfo hitInfo, bool allow) { MenuType = menuType; Menu = menu; HitInfo = hitInfo; Allow = allow; Point = hitInfo?.HitPoint ?? Point.Empty; }
        public GridMenuType MenuType { get; }
        public Menu.GridViewMenu Menu { get; set; }
        public GridHitInfo HitInfo { get; }
        public bool Allow { get; set; }
        public Point Point { get; }
        public bool ShowCustomMenu2 { get; set; }
    }
    public delegate void PopupMenuShowingEventHandler(object sender, PopupMenuShowingEventArgs e);
    public partial class GridMenuItemClickEventArgs : EventArgs { public GridColumn Column { get; set; } public GridMenuType MenuType { get; set; } public DXMenuItem DXMenuItem { get; set; } public bool Handled { get; set; } public SummaryItemType SummaryType { get; set; } public string SummaryFormat { get; set; } }
    public delegate void GridMenuItemClickEventHandler(object sender, GridMenuItemClickEventArgs e);
    public partial class MasterRowGetLevelDefaultViewEventArgs : EventArgs { public int RowHandle { get; set; } public int RelationIndex { get; set; } public BaseView DefaultView { get; set; } }
    public delegate void MasterRowGetLevelDefaultViewEventHandler(object sender, MasterRowGetLevelDefaultViewEventArgs e);
    public partial class MasterRowEmptyEventArgs : EventArgs { public int RowHandle { get; set; } public int RelationIndex { get; set; } public bool IsEmpty { get; set; } }
    public partial class MasterRowGetChildListEventArgs : EventArgs { public int RowHandle { get; set; } public int RelationIndex { get; set; } public IList ChildList { get; set; } }
    public partial class MasterRowGetRelationNameEventArgs : EventArgs { public int RowHandle { get; set; } public int RelationIndex { get; set; } public string RelationName { get; set; } }
    public partial class MasterRowGetRelationCountEventArgs : EventArgs { public int RowHandle { get; set; } public int RelationCount { get; set; } }
    public partial class FilterPopupDateEventArgs : EventArgs { public GridColumn Column { get; set; } public List<object> List { get; } = new List<object>(); }
    public partial class RowIndicatorCustomDrawEventArgs : EventArgs
    {
        public RowIndicatorCustomDrawEventArgs(GraphicsCache cache, int rowHandle, Rectangle bounds) { Cache = cache; RowHandle = rowHandle; Bounds = bounds; Info = new IndicatorObjectInfoArgs(); }
        public GraphicsCache Cache { get; }
        public Graphics Graphics => Cache?.Graphics;
        public int RowHandle { get; }
        public Rectangle Bounds { get; }
        public IndicatorObjectInfoArgs Info { get; }
        public AppearanceObject Appearance { get; } = new AppearanceObject();
        public bool Handled { get; set; }
        /// <summary>
        /// DefaultDraw does nothing in this stub, while DevExpress paints the indicator cell the
        /// default way; the DefaultDraw of the footer-cell and general custom-draw arguments is
        /// likewise empty here.
        /// </summary>
        public void DefaultDraw() { }
    }
    public partial class IndicatorObjectInfoArgs : Utils.Drawing.StyleObjectInfoArgs { public string DisplayText { get; set; } public int ImageIndex { get; set; } = -1; public bool IsRowIndicator { get; set; } = true; }
    public delegate void RowIndicatorCustomDrawEventHandler(object sender, RowIndicatorCustomDrawEventArgs e);
    public partial class FooterCellCustomDrawEventArgs : EventArgs { public GraphicsCache Cache { get; set; } public Graphics Graphics => Cache?.Graphics; public Rectangle Bounds { get; set; } public GridColumn Column { get; set; } public bool Handled { get; set; } public AppearanceObject Appearance { get; } = new AppearanceObject(); public DevExpress.XtraGrid.Views.Grid.ViewInfo.FooterCellInfoArgs Info { get; set; } public void DefaultDraw() { } }
    public delegate void FooterCellCustomDrawEventHandler(object sender, FooterCellCustomDrawEventArgs e);
    public partial class CustomDrawEventArgs : EventArgs { public GraphicsCache Cache { get; set; } public Graphics Graphics => Cache?.Graphics; public Rectangle Bounds { get; set; } public bool Handled { get; set; } public AppearanceObject Appearance { get; } = new AppearanceObject(); public void DefaultDraw() { } }
    public delegate void CustomDrawEventHandler(object sender, CustomDrawEventArgs e);
    public partial class ColumnHeaderCustomDrawEventArgs : CustomDrawEventArgs { public GridColumn Column { get; set; } public Utils.Drawing.HeaderObjectInfoArgs Info { get; set; } }
    public delegate void ColumnHeaderCustomDrawEventHandler(object sender, ColumnHeaderCustomDrawEventArgs e);
    public partial class CustomFilterDisplayTextEventArgs : EventArgs { public object Value { get; set; } public Data.Filtering.CriteriaOperator Criteria { get; set; } public bool Handled { get; set; } }
    public partial class RowHeightEventArgs : EventArgs { public int RowHandle { get; set; } public int RowHeight { get; set; } }
    public delegate void RowHeightEventHandler(object sender, RowHeightEventArgs e);
    public partial class DragObjectDropEventArgs : EventArgs { public object DragObject { get; set; } public object DropInfo { get; set; } }

    /// <summary>The table view, drawn by the grid control's DataGridView.</summary>
    public partial class GridView : ColumnView
    {
        public GridView() { }
        public GridView(GridControl grid) : base(grid) { }
        protected internal override string ViewName => "GridView";
        public GridViewAppearances Appearance { get; } = new GridViewAppearances();
        public GridViewAppearances AppearancePrint { get; } = new GridViewAppearances();
        /// <summary>
        /// PaintAppearance is the very object Appearance is here; in DevExpress it is a separate
        /// set that merges the view's Appearance with the skin's defaults.
        /// </summary>
        public GridViewAppearances PaintAppearance => Appearance;
        public new GridOptionsView OptionsView { get; } = new GridOptionsView();
        public new GridOptionsBehavior OptionsBehavior { get; } = new GridOptionsBehavior();
        public GridOptionsCustomization OptionsCustomization { get; } = new GridOptionsCustomization();
        public GridOptionsMenu OptionsMenu { get; } = new GridOptionsMenu();
        public GridOptionsHint OptionsHint { get; } = new GridOptionsHint();
        public GridOptionsNavigation OptionsNavigation { get; } = new GridOptionsNavigation();
        public GridOptionsDetail OptionsDetail { get; } = new GridOptionsDetail();
        public new GridOptionsSelection OptionsSelection => (GridOptionsSelection)base.OptionsSelection;
        public GridGroupSummaryItemCollection GroupSummary { get; } = new GridGroupSummaryItemCollection();
        public DrawFocusRectStyle FocusRectStyle { get; set; }
        public int IndicatorWidth { get; set; } = -1;
        public int RowHeight { get; set; } = -1;
        public int RowSeparatorHeight { get; set; }
        public int GroupRowHeight { get; set; } = -1;
        public int FooterPanelHeight { get; set; } = -1;
        public int ColumnPanelRowHeight { get; set; } = -1;
        public int FixedLineWidth { get; set; } = 2;
        public int PreviewLineCount { get; set; } = -1;
        public int PreviewIndent { get; set; } = -1;
        public string PreviewFieldName { get; set; } = "";
        public int LevelIndent { get; set; } = -1;
        public int HorzScrollStep { get; set; }
        public int MinRowAutoHeight2 { get; set; }
        /// <summary>
        /// GridState is always Normal in this stub, unlike DevExpress, where State reports the
        /// current operation, such as Editing while a cell editor is open or ColumnDragging while a
        /// header is being dragged.
        /// </summary>
        public GridState State => GridState.Normal;
        public string GroupFormat { get; set; } = "";
        public string NewItemRowText { get; set; } = "";
        public Base.ScrollVisibility HorzScrollVisibility { get; set; }
        public Base.ScrollVisibility VertScrollVisibility { get; set; }
        public VirtualMasterDetailMode2 VirtualMasterDetailMode2 { get; set; }
        public bool UseOptimizedScrolling { get; set; }
        public int GroupPanelText2 { get; set; }
        public string GroupPanelText { get; set; } = "";
        public int SortInfoGroupCount => GroupCount;
        public event RowCellStyleEventHandler RowCellStyle;
        public event RowStyleEventHandler RowStyle;
        public event RowCellCustomDrawEventHandler CustomDrawCell;
        public event RowIndicatorCustomDrawEventHandler CustomDrawRowIndicator;
        public event FooterCellCustomDrawEventHandler CustomDrawFooterCell;
        public event EventHandler<Base.RowObjectCustomDrawEventArgs> CustomDrawFooter;
        public event EventHandler<FormatRuleExpressionEditorEventArgs> FormatRuleExpressionEditorCreated;
        public event EventHandler<FormatRuleManagerFormEventArgs> FormatRuleManagerFormCreated;
        public event CustomDrawEventHandler CustomDrawEmptyForeground;
        public event EventHandler<Base.CustomDrawObjectEventArgs> CustomDrawFilterPanel;
        public event ColumnHeaderCustomDrawEventHandler CustomDrawColumnHeader;
        public event DevExpress.XtraGrid.Views.Base.RowObjectCustomDrawEventHandler CustomDrawGroupRow;
        public event RowClickEventHandler RowClick;
        public event RowCellClickEventHandler RowCellClick;
        public event PopupMenuShowingEventHandler PopupMenuShowing;
        public event GridMenuItemClickEventHandler GridMenuItemClick;
        public event CustomRowCellEditEventHandler CustomRowCellEdit;
        public event CustomRowCellEditEventHandler CustomRowCellEditForEditing;
        public event MasterRowGetLevelDefaultViewEventHandler MasterRowGetLevelDefaultView;
        public event EventHandler<MasterRowEmptyEventArgs> MasterRowEmpty;
        public event EventHandler<MasterRowGetChildListEventArgs> MasterRowGetChildList;
        public event EventHandler<MasterRowGetRelationNameEventArgs> MasterRowGetRelationName;
        public event EventHandler<MasterRowGetRelationCountEventArgs> MasterRowGetRelationCount;
        public event EventHandler<FilterPopupDateEventArgs> ShowFilterPopupDate;
        public event EventHandler<FilterPopupListBoxEventArgs> ShowFilterPopupListBox;
        public event RowHeightEventHandler CalcRowHeight;
        public event EventHandler TopRowChanged;
        public event EventHandler ColumnWidthChanged;
        public event EventHandler<EventArgs> ShowGridMenu2;
        public event EventHandler ShowCustomizationForm;
        public event EventHandler HideCustomizationForm;
        public event EventHandler<EventArgs> CustomDrawRowPreview2;
        public event EventHandler<DragObjectDropEventArgs> DragObjectDrop;
        public event EventHandler<CustomFilterDisplayTextEventArgs> CustomFilterDisplayText;
        public event EventHandler<EventArgs> EndSorting2;
        internal DataGridView Dgv => GridControl?.Dgv;
        bool building, dgvSync;
        List<GridColumn> shownCols = new List<GridColumn>();
        internal override void ColumnsChanged() { if (!building && GridControl?.MainView == this) UpdateDisplay(); }
        /// <summary>Shows the visible columns and the row count in the DataGridView.</summary>
        protected override void UpdateDisplay()
        {
            var d = Dgv; if (d == null || GridControl.MainView != this || IsLockUpdate) return;
            building = true; dgvSync = true;
            try
            {
                // A banded view draws the columns of its bands, and only a BandedGridColumn can stand in a band: a plain GridColumn added to it is never shown.
                var cols = VisibleColumns.Where(c => !(this is BandedGrid.BandedGridView) || c is BandedGrid.BandedGridColumn).ToList();
                if (!cols.SequenceEqual(shownCols) || d.Columns.Count != cols.Count)
                {
                    d.Columns.Clear();
                    foreach (var c in cols)
                    {
                        DataGridViewColumn dc = c.ColumnEdit is XtraEditors.Repository.RepositoryItemCheckEdit ? (DataGridViewColumn)new DataGridViewCheckBoxColumn() : new DataGridViewTextBoxColumn();
                        dc.HeaderText = c.GetCaption(); dc.Name = string.IsNullOrEmpty(c.Name) ? c.FieldName : c.Name; dc.Width = Math.Max(c.Width, 20); dc.Tag = c;
                        dc.ReadOnly = !OptionsBehavior.Editable || OptionsBehavior.ReadOnly || !c.OptionsColumn.AllowEdit || c.OptionsColumn.ReadOnly;
                        dc.SortMode = DataGridViewColumnSortMode.Programmatic;
                        if (c.SortOrder != ColumnSortOrder.None) dc.HeaderCell.SortGlyphDirection = c.SortOrder == ColumnSortOrder.Ascending ? SortOrder.Ascending : SortOrder.Descending;
                        d.Columns.Add(dc);
                    }
                    shownCols = cols;
                }
                if (OptionsView.ColumnAutoWidth) d.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.Fill; else d.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.None;
                d.RowHeadersVisible = OptionsView.ShowIndicator;
                d.ColumnHeadersVisible = OptionsView.ShowColumnHeaders;
                d.ReadOnly = !OptionsBehavior.Editable || OptionsBehavior.ReadOnly;
                d.MultiSelect = OptionsSelection.MultiSelect;
                d.SelectionMode = OptionsSelection.MultiSelect && OptionsSelection.MultiSelectMode == GridMultiSelectMode.CellSelect ? DataGridViewSelectionMode.CellSelect : DataGridViewSelectionMode.FullRowSelect;
                if (d.Columns.Count > 0 || RowCount == 0) d.RowCount = RowCount;
                d.Invalidate();
            }
            finally { building = false; dgvSync = false; }
            OnFocusedRowShown();
        }
        protected override void OnFocusedRowShown()
        {
            var d = Dgv; if (d == null || GridControl.MainView != this || building || d.Columns.Count == 0) return;
            dgvSync = true;
            try
            {
                var h = FocusedRowHandle;
                if (h >= 0 && h < d.RowCount)
                {
                    int ci = d.CurrentCell?.ColumnIndex ?? 0; if (ci < 0 || ci >= d.Columns.Count) ci = 0;
                    if (d.CurrentCell == null || d.CurrentCell.RowIndex != h) try { d.CurrentCell = d.Rows[h].Cells[ci]; } catch { }
                    if (!OptionsSelection.MultiSelect) { d.ClearSelection(); d.Rows[h].Selected = true; }
                }
            }
            finally { dgvSync = false; }
        }
        protected override void OnSelectionShown()
        {
            var d = Dgv; if (d == null || GridControl.MainView != this || dgvSync || !OptionsSelection.MultiSelect) return;
            dgvSync = true;
            try { d.ClearSelection(); foreach (var h in GetSelectedRows()) if (h < d.RowCount) d.Rows[h].Selected = true; }
            finally { dgvSync = false; }
        }
        internal void DgvCellValueNeeded(DataGridViewCellValueEventArgs e)
        {
            var c = e.ColumnIndex >= 0 && e.ColumnIndex < shownCols.Count ? shownCols[e.ColumnIndex] : null;
            if (c == null) return;
            if (c.ColumnEdit is XtraEditors.Repository.RepositoryItemCheckEdit ce) { var v = GetRowCellValue(e.RowIndex, c); e.Value = LookUpData.Same(v, ce.ValueChecked) || (v is bool b && b); }
            else e.Value = GetRowCellDisplayText(e.RowIndex, c);
        }
        internal void DgvCellValuePushed(DataGridViewCellValueEventArgs e)
        {
            var c = e.ColumnIndex >= 0 && e.ColumnIndex < shownCols.Count ? shownCols[e.ColumnIndex] : null;
            if (c == null) return;
            object v = e.Value;
            if (c.ColumnEdit is XtraEditors.Repository.RepositoryItemCheckEdit ce && v is bool b) v = b ? ce.ValueChecked : ce.ValueUnchecked;
            else if (c.ColumnEdit is XtraEditors.Repository.RepositoryItemLookUpEditBase le) { var row = le.GetDataSourceRowByDisplayValue(v); if (row != null) v = LookUpData.GetValue(row, le.ValueMember); }
            var valid = new BaseContainerValidateEditorEventArgs(v);
            SetRowCellValue(e.RowIndex, c, valid.Value);
        }
        internal void DgvCurrentCellChanged()
        {
            var d = Dgv; if (dgvSync || building || d?.CurrentCell == null) return;
            var ci = d.CurrentCell.ColumnIndex;
            if (ci >= 0 && ci < shownCols.Count) FocusedColumn = shownCols[ci];
            dgvSync = true;
            try { FocusedRowHandle = d.CurrentCell.RowIndex; } finally { dgvSync = false; }
        }
        internal void DgvSelectionChanged()
        {
            var d = Dgv; if (dgvSync || building || d == null || !OptionsSelection.MultiSelect) return;
            dgvSync = true;
            try { SetSelectionFromDisplay(d.SelectedRows.Cast<DataGridViewRow>().Select(r => r.Index).Concat(d.SelectedCells.Cast<DataGridViewCell>().Select(c => c.RowIndex)).Distinct()); }
            finally { dgvSync = false; }
        }
        internal void DgvDoubleClick(DataGridViewCellEventArgs e)
        {
            if (e.RowIndex >= 0) FocusedRowHandle = e.RowIndex;
            var p = Dgv.PointToClient(Control.MousePosition);
            var me = new MouseEventArgs(MouseButtons.Left, 2, p.X, p.Y, 0);
            if (e.RowIndex >= 0) RowClick?.Invoke(this, new RowClickEventArgs(me, e.RowIndex));
            RaiseDoubleClick();
        }
        internal void DgvCellClick(DataGridViewCellEventArgs e)
        {
            var p = Dgv.PointToClient(Control.MousePosition);
            var me = new MouseEventArgs(MouseButtons.Left, 1, p.X, p.Y, 0);
            if (e.RowIndex >= 0)
            {
                var c = e.ColumnIndex >= 0 && e.ColumnIndex < shownCols.Count ? shownCols[e.ColumnIndex] : null;
                RowCellClick?.Invoke(this, new RowCellClickEventArgs(me, e.RowIndex, c, GetRowCellValue(e.RowIndex, c)));
                RowClick?.Invoke(this, new RowClickEventArgs(me, e.RowIndex));
            }
            RaiseClick();
        }
        internal void DgvHeaderClick(DataGridViewCellMouseEventArgs e)
        {
            if (e.Button != MouseButtons.Left || e.ColumnIndex < 0 || e.ColumnIndex >= shownCols.Count || !OptionsCustomization.AllowSort) return;
            var c = shownCols[e.ColumnIndex];
            StartSortingRaise();
            var next = c.SortOrder == ColumnSortOrder.Ascending ? ColumnSortOrder.Descending : ColumnSortOrder.Ascending;
            foreach (var o in Columns) if (o != c) { o.SortIndex = -1; }
            SortInfo.Clear();
            // A header click here always sorts by that one column, flipping between ascending and
            // descending and clearing every other column's sort; DevExpress also keeps the other
            // sorted columns on Shift+click and removes the sort on Ctrl+click.
            building = true; try { foreach (var o in Columns) if (o != c && o.SortOrder != ColumnSortOrder.None) o.SortOrder = ColumnSortOrder.None; c.SortOrder = next; } finally { building = false; }
            shownCols = new List<GridColumn>(); OnDataChanged();
        }
        void StartSortingRaise() { }
        internal void DgvMouseUp(MouseEventArgs e)
        {
            // The context menu shows only when PopupMenuShowing has a handler that leaves items in
            // the menu, since the GridViewMenu constructor here adds none; DevExpress shows its
            // own column header menu with no handler at all.
            if (e.Button != MouseButtons.Right || PopupMenuShowing == null) return;
            var hi = CalcHitInfo(e.Location);
            if (hi.InRow) FocusedRowHandle = hi.RowHandle;
            var type = hi.InColumn ? GridMenuType.Column : hi.InRow ? GridMenuType.Row : GridMenuType.User;
            var menu = new Menu.GridViewMenu(this);
            var a = new PopupMenuShowingEventArgs(type, menu, hi, true);
            PopupMenuShowing(this, a);
            if (a.Allow && a.Menu != null && a.Menu.Items.Count > 0) a.Menu.ShowPopup(Dgv, e.Location);
        }
        internal void DgvCellFormatting(DataGridViewCellFormattingEventArgs e)
        {
            if (e.RowIndex < 0 || e.ColumnIndex < 0 || e.ColumnIndex >= shownCols.Count) return;
            var c = shownCols[e.ColumnIndex];
            var app = new AppearanceObject();
            if (OptionsView.EnableAppearanceEvenRow && e.RowIndex % 2 == 0) app.Combine(Appearance.EvenRow);
            if (OptionsView.EnableAppearanceOddRow && e.RowIndex % 2 == 1) app.Combine(Appearance.OddRow);
            app.Combine(c.AppearanceCell);
            // Format conditions of the Expression kind never apply here, while DevExpress
            // evaluates their expression; the other kinds are tested against the value of the
            // column they name, or of the formatted column when they name none.
            foreach (var fc in FormatConditions) if (fc.Enabled && (fc.ApplyToRow || fc.Column == c || fc.Column == null || fc.Column.FieldName == c.FieldName) && fc.Condition != FormatConditionEnum.Expression && fc.CheckValue(GetRowCellValue(e.RowIndex, fc.Column ?? c))) app.Combine(fc.Appearance);
            // RowStyle and RowCellStyle are raised for each formatted cell with the state Default,
            // where DevExpress passes the row's actual state (Focused, Selected and so on);
            // RowStyle's HighPriority is not read here.
            RowStyle?.Invoke(this, new RowStyleEventArgs(e.RowIndex, app, GridRowCellState.Default));
            RowCellStyle?.Invoke(this, new RowCellStyleEventArgs(e.RowIndex, c, GridRowCellState.Default, app));
            if (app.TextOptions.HAlignment == HorzAlignment.Default) app.TextOptions.HAlignment = DefaultCellAlignment(e.RowIndex, c);
            if (app.Options.UseBackColor && !app.BackColor.IsEmpty) e.CellStyle.BackColor = app.BackColor;
            if (app.Options.UseForeColor && !app.ForeColor.IsEmpty) e.CellStyle.ForeColor = app.ForeColor;
            if (app.Options.UseFont) e.CellStyle.Font = app.Font;
            if (app.TextOptions.HAlignment != HorzAlignment.Default) e.CellStyle.Alignment = app.TextOptions.HAlignment == HorzAlignment.Far ? DataGridViewContentAlignment.MiddleRight : app.TextOptions.HAlignment == HorzAlignment.Center ? DataGridViewContentAlignment.MiddleCenter : DataGridViewContentAlignment.MiddleLeft;
            // An enum value shows the name it was declared with first (a value may have further names).
            if (e.Value is Enum ev && e.DesiredType == typeof(string))
            {
                var f = ev.GetType().GetFields(System.Reflection.BindingFlags.Public | System.Reflection.BindingFlags.Static).FirstOrDefault(x => Equals(x.GetValue(null), ev));
                if (f != null) { e.Value = f.Name; e.FormattingApplied = true; }
            }
        }
        /// <summary>What lies at a point of the grid: row, column, header.</summary>
        public GridHitInfo CalcHitInfo(Point pt)
        {
            var hi = new GridHitInfo { HitPoint = pt, View = this };
            var d = Dgv; if (d == null) return hi;
            var h = d.HitTest(pt.X, pt.Y);
            if (h.ColumnIndex >= 0 && h.ColumnIndex < shownCols.Count) hi.Column = shownCols[h.ColumnIndex];
            if (h.Type == DataGridViewHitTestType.Cell) { hi.RowHandle = h.RowIndex; hi.HitTest = GridHitTest.RowCell; }
            else if (h.Type == DataGridViewHitTestType.ColumnHeader) hi.HitTest = GridHitTest.Column;
            else if (h.Type == DataGridViewHitTestType.RowHeader) { hi.RowHandle = h.RowIndex; hi.HitTest = GridHitTest.RowIndicator; }
            else if (h.Type == DataGridViewHitTestType.TopLeftHeader) hi.HitTest = GridHitTest.ColumnButton;
            else hi.HitTest = GridHitTest.EmptyRow;
            return hi;
        }
        public GridHitInfo CalcHitInfo(int x, int y) => CalcHitInfo(new Point(x, y));
        public BaseViewInfo GetViewInfo() => new ViewInfo.GridViewInfo(this);
        /// <summary>
        /// Makes the row the top displayed row whenever it is in range; DevExpress scrolls only
        /// when the row is out of sight.
        /// </summary>
        public override void MakeRowVisible(int rowHandle, bool invalidate) { var d = Dgv; if (d != null && rowHandle >= 0 && rowHandle < d.RowCount) try { d.FirstDisplayedScrollingRowIndex = rowHandle; } catch { } }
        /// <summary>
        /// Does nothing here; DevExpress scrolls horizontally to bring the column into view.
        /// </summary>
        public void MakeColumnVisible(GridColumn c) { }
        public override void BestFitColumns() { Dgv?.AutoResizeColumns(DataGridViewAutoSizeColumnsMode.AllCells); }
        /// <summary>
        /// Grouping and master-detail are not built in this stub: these expand and collapse calls
        /// do nothing, GetRowExpanded and GetMasterRowExpanded give false, GetRowLevel gives 0 and
        /// the group-row getters give null or an empty string, while in DevExpress they act on
        /// group rows and detail views.
        /// </summary>
        public void ExpandAllGroups() { }
        public void CollapseAllGroups() { }
        public void ExpandGroupRow(int rowHandle) { }
        public void CollapseGroupRow(int rowHandle) { }
        public bool GetRowExpanded(int rowHandle) => false;
        public void SetRowExpanded(int rowHandle, bool expanded) { }
        public void SetMasterRowExpanded(int rowHandle, bool expanded) { }
        public bool GetMasterRowExpanded(int rowHandle) => false;
        public void ExpandMasterRow(int rowHandle) { }
        public void CollapseMasterRow(int rowHandle) { }
        public void CollapseAllDetails() { }
        public void ShowColumnsCustomization() { }
        /// <summary>
        /// Does nothing here, while DevExpress closes and disposes the customization form.
        /// </summary>
        public void DestroyCustomization() { }
        public void ShowGroupPanel2() { }
        /// <summary>
        /// Summaries are not calculated in this stub, so these updates do nothing, unlike
        /// DevExpress, which recomputes the footer and group summaries.
        /// </summary>
        public void UpdateTotalSummary() { }
        public void UpdateGroupSummary() { }
        public void InvalidateRow(int rowHandle) => RefreshRow(rowHandle);
        public void InvalidateRowCell(int rowHandle, GridColumn c) => RefreshRow(rowHandle);
        /// <summary>
        /// Invalidating the indicator, footer or a column header does nothing in this stub;
        /// DevExpress repaints those areas.
        /// </summary>
        public void InvalidateRowIndicator(int rowHandle) { }
        public void InvalidateFooter() { }
        public void InvalidateColumnHeader(GridColumn c) { }
        public void DoShowMenu2() { }
        public void ChangeHotTrackState2() { }
        public void FocusInvalidRow() => FocusedRowHandle = GridControl.InvalidRowHandle;
        public bool IsRowLoaded(int rowHandle) => IsValidRowHandle(rowHandle);
        public int GetRowLevel(int rowHandle) => 0;
        public object GetGroupRowValue(int rowHandle) => null;
        public object GetGroupRowValue(int rowHandle, GridColumn c) => null;
        public string GetGroupRowDisplayText(int rowHandle) => "";
        public object GetRowFooterCellText2(int rowHandle) => null;
        /// <summary>
        /// Always Rectangle.Empty here; DevExpress gives the cell's bounds when the cell is
        /// visible.
        /// </summary>
        public Rectangle GetRowCellRectangle(int rowHandle, GridColumn c) => Rectangle.Empty;
        public void ShowFilterPopup2(GridColumn c) { }
        protected virtual void ShowFilterPopup(GridColumn column, Rectangle bounds, Control ownerControl, object creator) { }
        protected virtual Customization.CustomizationForm CreateCustomizationForm() => new Customization.CustomizationForm(this);
        protected virtual BaseGridController CreateDataController() => new BaseGridController();
        protected virtual void ApplyLevelDefaults(BaseView newGV, BaseView defaultView, Data.Details.DetailInfo di, string levelName) { }
        protected virtual ColumnFilterInfo CreateFilterRowInfo(GridColumn column, object value) => new ColumnFilterInfo(value);
        protected virtual AutoFilterCondition ResolveAutoFilterCondition(GridColumn column) => column.OptionsFilter.AutoFilterCondition;
        protected virtual Data.Filtering.CriteriaOperator CreateAutoFilterCriterion(GridColumn column, AutoFilterCondition condition, object value, string strVal) => null;
        protected virtual void OnApplyColumnsFilterComplete() { }
        protected virtual void RaisePopupMenuShowing(PopupMenuShowingEventArgs e) => PopupMenuShowing?.Invoke(this, e);
        protected virtual void RaiseCustomRowCellEdit(CustomRowCellEditEventArgs e) => CustomRowCellEdit?.Invoke(this, e);
        public XtraEditors.Repository.RepositoryItem GetRowCellRepositoryItem(int rowHandle, GridColumn c) { var e = new CustomRowCellEditEventArgs(rowHandle, c, c?.ColumnEdit); CustomRowCellEdit?.Invoke(this, e); return e.RepositoryItem; }
        protected override GridColumn CreateColumn() => new GridColumn();
        Customization.CustomizationForm customizationForm;
        public Customization.CustomizationForm CustomizationForm => customizationForm != null && !customizationForm.IsDisposed ? customizationForm : null;
        /// <summary>Shows the column chooser made by CreateCustomizationForm.</summary>
        public override void ShowCustomization()
        {
            if (CustomizationForm == null) { customizationForm = CreateCustomizationForm(); customizationForm.FormClosed += (s, e) => HideCustomizationForm?.Invoke(this, EventArgs.Empty); }
            customizationForm.Show(); ShowCustomizationForm?.Invoke(this, EventArgs.Empty);
        }
        public override void HideCustomization() { CustomizationForm?.Close(); customizationForm = null; }
        public void ShowCustomization2() { }
        /// <summary>
        /// Copies only the columns, appended to those the view already has; options, appearance
        /// and, with copyEvents, event handlers are not taken over, as DevExpress takes them.
        /// </summary>
        public override void Assign(BaseView v, bool copyEvents) { if (v is GridView g) { foreach (var c in g.Columns) { var n = CreateColumnInternal(); n.Assign(c); Columns.Add(n); } } }
        public GridView CreateCopy2() => new GridView();
    }
    public enum VirtualMasterDetailMode2 { }
    public partial class FormatRuleExpressionEditorEventArgs : EventArgs { public object Form { get; set; } public object ExpressionEditor { get; set; } }
    public partial class FormatRuleManagerFormEventArgs : EventArgs { public Form Form { get; set; } }
    public partial class GridViewInfoOld_ : Base.ViewInfo.ColumnViewInfo
    {
        public virtual int MinRowHeight => 20;
        public GridViewInfoOld_(GridView v) { View = v; }
        public GridView View { get; }
        public GridRowInfoCollection RowsInfo { get; } = new GridRowInfoCollection();
        public Rectangle ViewRects2 { get; set; }
        public GridViewRects ViewRects { get; } = new GridViewRects();
        public GridColumnsInfo ColumnsInfo { get; } = new GridColumnsInfo();
        /// <summary>
        /// GetGridRowInfo and both GetGridCellInfo overloads always give null here, unlike
        /// DevExpress, which gives the layout of a row or cell on screen.
        /// </summary>
        public GridDataRowInfo GetGridRowInfo(int rowHandle) => null;
        public GridCellInfo GetGridCellInfo(int rowHandle, GridColumn column) => null;
        public GridCellInfo GetGridCellInfo(GridHitInfo hi) => null;
        public int CalcRowHeight2() => 20;
    }
    public partial class GridViewRects { public Rectangle Rows { get; set; } public Rectangle ColumnPanel { get; set; } public Rectangle Footer { get; set; } public Rectangle IndicatorWidth2 { get; set; } public int IndicatorWidth { get; set; } public Rectangle Client { get; set; } public Rectangle Scroll { get; set; } public Rectangle Bounds { get; set; } }
    public partial class GridColumnsInfo : List<GridColumnInfoArgs> { public GridColumnInfoArgs this[GridColumn c] => this.FirstOrDefault(x => x.Column == c); }
    public partial class GridColumnInfoArgs : Utils.Drawing.HeaderObjectInfoArgs { public GridColumn Column { get; set; } }
    public partial class GridRowInfoCollection : List<GridRowInfo> { }
}
namespace DevExpress.XtraGrid.Views.Grid.Customization
{
    /// <summary>The column chooser: a window with the list of the view's hidden columns (ColumnsPage holds it).</summary>
    public partial class CustomizationForm : Form
    {
        public CustomizationForm(Grid.GridView v)
        {
            View = v; Text = "Customization"; FormBorderStyle = FormBorderStyle.SizableToolWindow; ShowInTaskbar = false; ClientSize = new Size(220, 300);
            ColumnsPage = new Panel { Dock = DockStyle.Fill }; Controls.Add(ColumnsPage);
            CreateListBox();
        }
        public Grid.GridView View { get; }
        public Control ColumnsPage { get; }
        public XtraEditors.Customization.CustomizationListBoxBase ActiveListBox { get; private set; }
        public XtraEditors.Customization.CustomizationListBoxBase Columns => ActiveListBox;
        protected void SetActiveListBox(XtraEditors.Customization.CustomizationListBoxBase lb) => ActiveListBox = lb;
        protected virtual void CreateListBox()
        {
            var lb = CreateCustomizationListBox() ?? new XtraEditors.Customization.CustomizationListBoxBase(this);
            lb.Dock = DockStyle.Fill; ActiveListBox = lb; ColumnsPage.Controls.Add(lb); lb.Populate();
        }
        protected virtual XtraEditors.Customization.CustomizationListBoxBase CreateCustomizationListBox() => new XtraEditors.Customization.CustomizationListBoxBase(this);
    }
}
namespace DevExpress.XtraGrid.Views.Grid.Handler { public partial class GridHandler : Base.Handler.BaseViewHandler { public GridHandler(Grid.GridView v) : base(v) { } public new Grid.GridView View => (Grid.GridView)base.View; protected override void OnKeyDown(KeyEventArgs e) { } } }
namespace DevExpress.XtraGrid.Views.Grid.Drawing { public partial class GridViewDrawArgs { public Grid.ViewInfo.GridViewInfo ViewInfo { get; set; } public GraphicsCache Cache { get; set; } } }
namespace DevExpress.XtraGrid.Views.Grid.ViewInfo
{
    public partial class GridViewInfo : GridViewInfoOld_ { public GridViewInfo(Grid.GridView v) : base(v) { } }
    public enum GridHitTest { None, Column, ColumnEdge, ColumnFilterButton, ColumnPanel, ColumnButton, Row, RowCell, RowIndicator, RowPreview, RowDetail, RowEdge, Footer, GroupPanel, GroupPanelColumn, EmptyRow, FilterPanel, IndicatorHeaderPanel, VScrollBar, HScrollBar, Band, BandPanel, RowGroupButton, CustomizationForm, FixedLeftDiv, FixedRightDiv, MasterTabPageHeader, RowFooter, ViewCaption, CellButton, FilterPanelText, FilterPanelCloseButton }
    public partial class GridHitInfo
    {
        public Grid.GridView View { get; set; }
        public Point HitPoint { get; set; }
        public GridHitTest HitTest { get; set; }
        public int RowHandle { get; set; } = GridControl.InvalidRowHandle;
        public GridColumn Column { get; set; }
        public bool InRow => HitTest == GridHitTest.RowCell || HitTest == GridHitTest.Row || HitTest == GridHitTest.RowIndicator;
        public bool InRowCell => HitTest == GridHitTest.RowCell;
        public bool InDataRow => InRow && RowHandle >= 0;
        public bool InColumn => HitTest == GridHitTest.Column;
        public bool InColumnPanel => HitTest == GridHitTest.Column || HitTest == GridHitTest.ColumnPanel;
        public bool InGroupPanel => HitTest == GridHitTest.GroupPanel;
        /// <summary>
        /// InGroupRow and InGroupColumn are always false here, and InBandPanel too, while
        /// DevExpress sets them over group rows, the group panel and the band panel; CalcHitInfo
        /// here reports none of those areas either.
        /// </summary>
        public bool InGroupRow => false;
        public bool InFilterPanel => HitTest == GridHitTest.FilterPanel;
        public bool InFooter => HitTest == GridHitTest.Footer;
        public bool InGroupColumn => false;
        public bool IsValid => HitTest != GridHitTest.None;
        public Views.BandedGrid.GridBand Band { get; set; }
        public bool InBandPanel => false;
    }
    public partial class GridRowInfo { public int RowHandle { get; set; } public Rectangle Bounds { get; set; } public Rectangle DataBounds { get; set; } public bool IsGroupRow { get; set; } public int VisibleIndex { get; set; } }
    public partial class GridDataRowInfo : GridRowInfo { public GridCellInfoCollection Cells { get; } = new GridCellInfoCollection(); }
    public partial class GridCellInfoCollection : List<GridCellInfo> { }
    public partial class GridCellInfo { public GridColumn Column { get; set; } public int RowHandle { get; set; } public Rectangle Bounds { get; set; } public Rectangle CellValueRect { get; set; } public object CellValue { get; set; } public AppearanceObject Appearance { get; } = new AppearanceObject(); public object ViewInfo { get; set; } public GridRowInfo RowInfo { get; set; } }
}
namespace DevExpress.XtraGrid.Menu
{
    public partial class GridViewMenu : DXPopupMenu
    {
        public GridViewMenu(Views.Grid.GridView view) { View = view; }
        protected virtual void CreateItems() { }
        protected virtual void OnMenuItemClick(object sender, EventArgs e) { }
        public Views.Grid.GridView View { get; }
        public void Init(object info) { }
        public void Show(Point p) => ShowPopup(View?.GridControl?.InnerGrid, p);
        public void Remove(DXMenuItem item) => Items.Remove(item);
        public void Remove(object id) { }
        public DXMenuItem Find(object id) => null;
    }
    public partial class GridViewColumnMenu : GridViewMenu { public GridViewColumnMenu(Views.Grid.GridView view) : base(view) { } public GridColumn Column { get; set; } public void Init(GridColumn c) { Column = c; } }
    public partial class GridViewGroupPanelMenu : GridViewMenu { public GridViewGroupPanelMenu(Views.Grid.GridView view) : base(view) { } }
    public partial class GridViewFooterMenu : GridViewMenu { public GridViewFooterMenu(Views.Grid.GridView view) : base(view) { } }
}
namespace DevExpress.XtraGrid.Localization
{
    public enum GridStringId { MenuColumnChooseColumn, MenuColumnColumnCustomization, MenuColumnBestFit, MenuColumnClearFilter, MenuColumnFilterEditor, MenuColumnFindFilterShow, MenuColumnFindFilterHide, MenuColumnAutoFilterRowShow, MenuColumnAutoFilterRowHide, MenuColumnSortAscending, MenuColumnSortDescending, MenuColumnClearSorting, MenuColumnGroup, MenuColumnUnGroup, MenuColumnShowColumn, MenuColumnRemoveColumn, MenuGroupPanelShow, MenuGroupPanelHide, MenuColumnGroupBox, MenuFooterSum, MenuFooterMin, MenuFooterMax, MenuFooterCount, MenuFooterAverage, MenuFooterNone }
    public partial class GridLocalizer
    {
        public static GridLocalizer Active { get; set; } = new GridLocalizer();
        /// <summary>
        /// Gives the enum member's name, such as "MenuColumnSortAscending", where the DevExpress
        /// localizer gives the text shown to users, such as "Sort Ascending".
        /// </summary>
        public virtual string GetLocalizedString(GridStringId id) => id.ToString();
    }
}
namespace DevExpress.XtraGrid.Views.BandedGrid
{
    public partial class GridBand
    {
        public string Caption { get; set; } = "";
        public string Name { get; set; }
        public int Width { get; set; } = 75;
        public bool Visible { get; set; } = true;
        public int VisibleIndex { get; set; } = -1;
        public object Tag { get; set; }
        public AppearanceObject AppearanceHeader { get; } = new AppearanceObject();
        public GridBandColumnCollection Columns { get; } = new GridBandColumnCollection();
        public GridBandCollection Children { get; } = new GridBandCollection();
        public OptionsBand OptionsBand { get; } = new OptionsBand();
        public Columns.FixedStyle Fixed { get; set; }
        public int RowCount { get; set; } = 1;
        public GridBand ParentBand { get; set; }
    }
    public partial class OptionsBand { public bool ShowCaption { get; set; } = true; public bool AllowMove { get; set; } = true; public bool AllowSize { get; set; } = true; public bool AllowHotTrack { get; set; } = true; public bool ShowInCustomizationForm { get; set; } = true; public bool FixedWidth { get; set; } public bool AllowPress { get; set; } = true; }
    public partial class GridBandColumnCollection : List<BandedGridColumn> { public void AddRange(BandedGridColumn[] c) => base.AddRange(c); }
    public partial class GridBandCollection : List<GridBand>
    {
        public GridBand AddBand(string caption) { var b = new GridBand { Caption = caption }; Add(b); return b; }
        public void AddRange(GridBand[] b) => base.AddRange(b);
        public GridBand this[string name] => this.FirstOrDefault(b => b.Name == name);
    }
    public partial class BandedGridColumn : GridColumn
    {
        public GridBand OwnerBand { get; set; }
        public int RowIndex { get; set; }
        public int ColVIndex { get; set; }
        public bool AutoFillDown { get; set; }
        public int RowCount { get; set; } = 1;
    }
    public partial class BandedGridView : Views.Grid.GridView
    {
        public BandedGridView() { }
        public BandedGridView(GridControl g) : base(g) { }
        protected internal override string ViewName => "BandedGridView";
        /// <summary>
        /// Bands are kept but not drawn in this stub: no band headers appear and the banded columns
        /// show as one flat row of columns, while DevExpress lays them out under their band
        /// headers.
        /// </summary>
        public GridBandCollection Bands { get; } = new GridBandCollection();
        public event EventHandler<BandEventArgs> BandWidthChanged;
        public int BandPanelRowHeight { get; set; } = -1;
        public int MinBandPanelRowCount { get; set; } = 1;
        public new BandedGridOptionsView OptionsView2 { get; } = new BandedGridOptionsView();
        protected override GridColumn CreateColumn() => new BandedGridColumn();
        public BandedGridColumnCollection2 BandedColumns { get; } = new BandedGridColumnCollection2();
    }
    public partial class BandedGridColumnCollection2 : List<BandedGridColumn> { }
    public partial class BandEventArgs : EventArgs { public BandEventArgs(GridBand b) { Band = b; } public GridBand Band { get; } }
    public partial class BandedGridOptionsView : Views.Grid.GridOptionsView { }
    public partial class AdvBandedGridView : BandedGridView
    {
        public AdvBandedGridView() { }
        public AdvBandedGridView(GridControl g) : base(g) { }
        protected internal override string ViewName => "AdvBandedGridView";
    }
}
namespace DevExpress.XtraGrid.Registrator
{
    public partial class BandedGridInfoRegistrator : GridInfoRegistrator { public override string ViewName => "BandedGridView"; public override Views.Base.BaseView CreateView(GridControl grid) => new Views.BandedGrid.BandedGridView(grid); }
    public partial class AdvBandedGridInfoRegistrator : BandedGridInfoRegistrator { public override string ViewName => "AdvBandedGridView"; public override Views.Base.BaseView CreateView(GridControl grid) => new Views.BandedGrid.AdvBandedGridView(grid); }
}
