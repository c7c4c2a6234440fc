// Stands in for the views of DevExpress.XtraGrid (BaseView, ColumnView, GridView, banded views): the rows are the
// grid's DataSource list; row handles index the shown (sorted) rows; the DataGridView of the grid shows them.
using System;
using System.Collections;
using System.Collections.Generic;
using System.ComponentModel;
using System.Drawing;
using System.IO;
using System.Linq;
using System.Windows.Forms;
using DevExpress.Data;
using DevExpress.Data.Filtering;
using DevExpress.Utils;
using DevExpress.XtraEditors.Controls;
using DevExpress.XtraEditors.Repository;
using DevExpress.XtraGrid.Columns;
using DevExpress.XtraGrid.Views.Grid.ViewInfo;

namespace DevExpress.XtraGrid.Views.Base
{
    /// <summary>
    /// Filters the data-source rows through CustomRowFilter, the active filter and the find text,
    /// sorts them, and keeps focus, selection, cell reads and writes and a small XML layout over
    /// them. Grouping, detail views and in-place editors are absent. Many members only store a
    /// value, raise an event or do nothing where the real DevExpress views do work.
    /// </summary>
    public enum ScrollVisibility { Auto, Never, Always }
    public enum ShowButtonModeEnum { Default, ShowAlways, ShowForFocusedRow, ShowForFocusedCell, ShowOnlyInEditor }
    public enum ColumnViewOptionsSelectionMode2 { }
    public partial class ViewAppearances : BaseAppearanceCollection { }
    public partial class ColumnViewOptionsBehavior
    {
        public bool Editable { get; set; } = true;
        public bool ReadOnly { get; set; }
        public bool AllowIncrementalSearch { get; set; }
        public bool AutoPopulateColumns { get; set; } = true;
        public bool AutoSelectAllInEditor { get; set; } = true;
        public bool AutoUpdateTotalSummary { get; set; } = true;
        public EditorShowMode EditorShowMode { get; set; }
        public bool FocusLeaveOnTab { get; set; }
        public bool AllowAddRows2 { get; set; }
        public DefaultBoolean AllowAddRows { get; set; }
        public DefaultBoolean AllowDeleteRows { get; set; }
        public bool AllowFixedGroups2 { get; set; }
        public DefaultBoolean AllowFixedGroups { get; set; }
        public bool AllowPixelScrolling2 { get; set; }
        public DefaultBoolean AllowPixelScrolling { get; set; }
        public bool CacheValuesOnRowUpdating2 { get; set; }
        public bool UseAsyncMode { get; set; }
        public bool AlignGroupSummaryInGroupRow2 { get; set; }
        public DefaultBoolean AlignGroupSummaryInGroupRow { get; set; }
        public bool SmartVertScrollBar { get; set; }
        public bool AllowPartialGroups2 { get; set; }
        public DefaultBoolean AllowPartialGroups { get; set; }
        public bool KeepFocusedRowOnUpdate { get; set; } = true;
        public bool KeepGroupExpandedOnSorting { get; set; }
        public bool ImmediateUpdateRowPosition { get; set; } = true;
        public bool CopyToClipboardWithColumnHeaders { get; set; } = true;
        public bool AutoExpandAllGroups { get; set; }
        public bool AllowPartialRedrawOnScrolling { get; set; }
        public bool AllowValidationErrors { get; set; }
        public bool EnableFiltering { get; set; } = true;
        public bool AllowSortAnimation2 { get; set; }
        public bool SummariesIgnoreNullValues { get; set; }
        public bool AllowHeaderItemClick { get; set; }
    }
    public partial class ColumnViewOptionsView
    {
        public bool ShowGroupPanel { get; set; } = true;
        public bool ShowIndicator { get; set; } = true;
        public bool ShowFooter { get; set; }
        public bool ShowAutoFilterRow { get; set; }
        public bool ShowVerticalLines2 { get; set; }
        public DefaultBoolean ShowVerticalLines { get; set; }
        public DefaultBoolean ShowHorizontalLines { get; set; }
        public bool ColumnAutoWidth { get; set; } = true;
        public bool EnableAppearanceEvenRow { get; set; }
        public bool EnableAppearanceOddRow { get; set; }
        public bool UseDefaultDragAndDropRendering { get; set; } = true;
        public GroupFooterShowMode2 GroupFooterShowMode2 { get; set; }
        public Grid.GroupFooterShowMode GroupFooterShowMode { get; set; }
        public bool ShowPreview { get; set; }
        public bool ShowPreviewRowLines2 { get; set; }
        public DefaultBoolean ShowPreviewRowLines { get; set; }
        public bool AutoCalcPreviewLineCount { get; set; }
        public bool ShowColumnHeaders { get; set; } = true;
        public Grid.NewItemRowPosition NewItemRowPosition { get; set; }
        public bool ColumnHeaderAutoHeight2 { get; set; }
        public DefaultBoolean ColumnHeaderAutoHeight { get; set; }
        public bool RowAutoHeight { get; set; }
        public bool ShowDetailButtons { get; set; } = true;
        public bool ShowFilterPanel2 { get; set; }
        public Grid.ShowFilterPanelMode ShowFilterPanelMode { get; set; }
        public bool ShowButtonMode2 { get; set; }
        public ShowButtonModeEnum ShowButtonMode { get; set; }
        public bool ShowGroupedColumns { get; set; }
        public bool ShowChildrenInGroupPanel { get; set; }
        public bool AllowCellMerge { get; set; }
        public bool AllowHtmlDrawHeaders { get; set; }
        public bool AllowHtmlDrawGroups { get; set; }
        public bool ShowViewCaption { get; set; }
        public bool ShowErrorPanel2 { get; set; }
        public DefaultBoolean ShowErrorPanel { get; set; }
        public bool ShowGroupExpandCollapseButtons { get; set; } = true;
        public bool BestFitMaxRowCount2 { get; set; }
        public int BestFitMaxRowCount { get; set; } = -1;
        public bool AnimationType2 { get; set; }
        public Grid.DrawFocusRectStyle FocusRectStyle2 { get; set; }
        public ScrollVisibility HorzScrollVisibility { get; set; }
        public ScrollVisibility VertScrollVisibility { get; set; }
        public bool ShowFooter2 { get; set; }
        public bool ShowEmbeddedDetailIndent2 { get; set; }
        public DefaultBoolean ShowEmbeddedDetailIndent { get; set; }
        public bool AllowScrollAnimation { get; set; }
        public bool WaitAnimationOptions2 { get; set; }
        public bool IsReadOnly { get; set; }
        public bool ShowPreviewLines { get; set; }
        public bool ShowDetailButtons2 { get; set; }
        public bool HeaderFilterButtonShowMode2 { get; set; }
        public bool ShowBands { get; set; } = true;
    }
    public enum GroupFooterShowMode2 { }
    public partial class ColumnViewOptionsSelection
    {
        public bool MultiSelect { get; set; }
        public Grid.GridMultiSelectMode MultiSelectMode { get; set; }
        public bool EnableAppearanceFocusedCell { get; set; } = true;
        public bool EnableAppearanceFocusedRow { get; set; } = true;
        public bool EnableAppearanceHideSelection { get; set; } = true;
        public bool InvertSelection { get; set; }
        public bool ResetSelectionClickOutsideCheckboxSelector { get; set; }
        public int CheckBoxSelectorColumnWidth { get; set; }
        public bool UseIndicatorForSelection { get; set; } = true;
        public bool ShowCheckBoxSelectorInColumnHeader2 { get; set; }
        public DefaultBoolean ShowCheckBoxSelectorInColumnHeader { get; set; }
        public bool ShowCheckBoxSelectorInGroupRow2 { get; set; }
        public DefaultBoolean ShowCheckBoxSelectorInGroupRow { get; set; }
        public string CheckBoxSelectorField { get; set; }
    }
    public partial class ColumnViewOptionsFind
    {
        public bool AlwaysVisible { get; set; }
        public bool AllowFindPanel { get; set; } = true;
        public string FindFilterColumns { get; set; } = "*";
        public FilterCondition Condition { get; set; }
        public bool ShowCloseButton { get; set; } = true;
        public bool ShowFindButton { get; set; } = true;
        public bool ShowClearButton { get; set; } = true;
        public int FindDelay { get; set; }
        public FindMode FindMode { get; set; }
        public string FindNullPrompt { get; set; }
        public bool HighlightFindResults { get; set; } = true;
        public bool ClearFindOnClose { get; set; } = true;
        public DefaultBoolean ParserKind2 { get; set; }
        public bool ShowSearchNavButtons { get; set; }
    }
    public enum FindMode { Default, Always, FindClick }
    public partial class ColumnViewOptionsFilter
    {
        public bool AllowFilterEditor { get; set; } = true;
        public bool AllowMRUFilterList { get; set; } = true;
        public bool AllowColumnMRUFilterList { get; set; } = true;
        public bool AllowAutoFilterConditionChange2 { get; set; }
        public DefaultBoolean AllowAutoFilterConditionChange { get; set; }
        public FilterPopupMode FilterPopupMode2 { get; set; }
        public FilterPopupMode FilterPopupMode { get; set; }
        public ColumnFilterPopupMode ColumnFilterPopupMode { get; set; }
        public DefaultBoolean FilterMode2 { get; set; }
        public Data.Filtering.FilterEditorViewMode2 FilterEditorViewMode { get; set; }
        public bool ImmediateUpdatePopupExcelFilter2 { get; set; }
        public DefaultBoolean ImmediateUpdatePopupExcelFilter { get; set; }
        public bool ShowAllTableValuesInFilterPopup { get; set; }
        public bool UseNewCustomFilterDialog { get; set; }
        public int MaxCheckedListItemCount { get; set; }
        public DefaultBoolean DefaultFilterEditorView2 { get; set; }
        public bool FilterEditorUseMenuForOperandsAndOperators { get; set; }
        public FilterMode2 FilterMode { get; set; }
        public bool InHeaderSearchMode2 { get; set; }
        public bool AllowFilterIncrementalSearch { get; set; } = true;
        public bool ShowCustomFunctions2 { get; set; }
        public DefaultBoolean ShowCustomFunctions { get; set; }
        public bool FilterEditorAggregateEditing2 { get; set; }
        public XtraEditors.FilterControlAllowAggregateEditing FilterEditorAggregateEditing { get; set; }
    }
    public enum FilterMode2 { Default, Extended, Smart }
    public partial class ColumnViewOptionsPrint
    {
        public bool PrintSelectedRowsOnly { get; set; }
        public bool PrintPreview { get; set; }
        public bool PrintHeader { get; set; } = true;
        public bool PrintFooter { get; set; } = true;
        public bool PrintGroupFooter { get; set; } = true;
        public bool AutoWidth { get; set; } = true;
        public bool EnableAppearanceEvenRow { get; set; }
        public bool UsePrintStyles { get; set; } = true;
        public bool PrintHorzLines { get; set; } = true;
        public bool PrintVertLines { get; set; } = true;
        public bool ExpandAllDetails { get; set; }
        public bool PrintDetails { get; set; }
        public bool AllowMultilineHeaders { get; set; }
        public bool PrintFilterInfo { get; set; }
        /// <summary>
        /// Only these two options go back to false here, while the real Reset restores every print
        /// option to its default.
        /// </summary>
        public void Reset() { PrintSelectedRowsOnly = false; PrintPreview = false; }
    }
    public partial class ColumnViewOptionsLayout : OptionsLayoutGrid { }
    public partial class ColumnViewOptionsMenu { public bool EnableColumnMenu { get; set; } = true; public bool EnableFooterMenu { get; set; } = true; public bool EnableGroupPanelMenu { get; set; } = true; public bool ShowConditionalFormattingItem { get; set; } public bool ShowAutoFilterRowItem { get; set; } = true; public bool ShowGroupSortSummaryItems { get; set; } = true; public bool ShowDateTimeGroupIntervalItems { get; set; } = true; public bool ShowAddNewSummaryItem2 { get; set; } public DefaultBoolean ShowAddNewSummaryItem { get; set; } public bool ShowGroupSummaryEditorItem { get; set; } public bool ShowSplitItem { get; set; } public bool ShowFooterItem { get; set; } public bool ShowSummaryItemMode2 { get; set; } }
    public partial class ColumnViewOptionsHint { public bool ShowCellHints { get; set; } = true; public bool ShowColumnHeaderHints { get; set; } = true; public bool ShowFooterHints { get; set; } = true; }
    public partial class ColumnViewOptionsNavigation { public bool AutoFocusNewRow { get; set; } public bool AutoMoveRowFocus { get; set; } = true; public bool EnterMoveNextColumn { get; set; } public bool UseTabKey { get; set; } = true; public bool UseOfficePageNavigation { get; set; } = true; }
    public partial class ColumnViewOptionsDetail { public bool EnableMasterViewMode { get; set; } = true; public bool ShowDetailTabs { get; set; } = true; public bool AllowZoomDetail { get; set; } = true; public bool AllowExpandEmptyDetails { get; set; } public bool SmartDetailExpand { get; set; } = true; public Grid.DetailMode DetailMode { get; set; } public bool ShowEmbeddedDetailIndent { get; set; } public bool AllowOnlyOneMasterRowExpanded { get; set; } }
    public partial class ColumnViewOptionsCustomization { public bool AllowFilter { get; set; } = true; public bool AllowSort { get; set; } = true; public bool AllowGroup { get; set; } = true; public bool AllowColumnMoving { get; set; } = true; public bool AllowColumnResizing { get; set; } = true; public bool AllowQuickHideColumns { get; set; } = true; public bool AllowRowSizing { get; set; } public bool AllowChangeColumnParent { get; set; } public bool AllowBandMoving { get; set; } = true; public bool AllowBandResizing { get; set; } = true; public bool ShowBandsInCustomizationForm { get; set; } = true; public CustomizationFormStyle CustomizationFormStyle { get; set; } public bool AllowChangeBandParent { get; set; } public bool AllowMergedGrouping2 { get; set; } public DefaultBoolean AllowMergedGrouping { get; set; } public DefaultBoolean AllowSortAnimation { get; set; } }
    public enum CustomizationFormStyle { Default, Simple, Excel2007 }
    public partial class ColumnViewOptionsScrollAnnotations { public DefaultBoolean ShowFocusedRow { get; set; } public DefaultBoolean ShowSelectedRows { get; set; } public DefaultBoolean ShowErrors { get; set; } public DefaultBoolean ShowCustomAnnotations { get; set; } }
    public partial class ColumnViewOptionsEditForm { }
    public partial class ColumnViewOptionsImageLoad { }

    public partial class RowObjectEventArgs : EventArgs { public RowObjectEventArgs(int rowHandle, object row) { RowHandle = rowHandle; Row = row; } public int RowHandle { get; } public object Row { get; } }
    public delegate void RowObjectEventHandler(object sender, RowObjectEventArgs e);
    public partial class FocusedRowChangedEventArgs : EventArgs
    {
        public FocusedRowChangedEventArgs(int prevFocusedRowHandle, int focusedRowHandle) { PrevFocusedRowHandle = prevFocusedRowHandle; FocusedRowHandle = focusedRowHandle; }
        public int PrevFocusedRowHandle { get; }
        public int FocusedRowHandle { get; }
    }
    public delegate void FocusedRowChangedEventHandler(object sender, FocusedRowChangedEventArgs e);
    public partial class FocusedRowObjectChangedEventArgs : EventArgs { public FocusedRowObjectChangedEventArgs(int handle, object row) { FocusedRowHandle = handle; Row = row; } public int FocusedRowHandle { get; } public object Row { get; } }
    public delegate void FocusedRowObjectChangedEventHandler(object sender, FocusedRowObjectChangedEventArgs e);
    public partial class FocusedColumnChangedEventArgs : EventArgs { public FocusedColumnChangedEventArgs(GridColumn prev, GridColumn focused) { PrevFocusedColumn = prev; FocusedColumn = focused; } public GridColumn PrevFocusedColumn { get; } public GridColumn FocusedColumn { get; } }
    public delegate void FocusedColumnChangedEventHandler(object sender, FocusedColumnChangedEventArgs e);
    public partial class CellValueChangedEventArgs : EventArgs { public CellValueChangedEventArgs(int rowHandle, GridColumn column, object value) { RowHandle = rowHandle; Column = column; Value = value; } public int RowHandle { get; } public GridColumn Column { get; } public object Value { get; } }
    public delegate void CellValueChangedEventHandler(object sender, CellValueChangedEventArgs e);
    public partial class ColumnEventArgs : EventArgs { public ColumnEventArgs(GridColumn column) { Column = column; } public GridColumn Column { get; } }
    public delegate void ColumnEventHandler(object sender, ColumnEventArgs e);
    public partial class CustomColumnDisplayTextEventArgs : EventArgs
    {
        public CustomColumnDisplayTextEventArgs(int listSourceRowIndex, GridColumn column, object value, string displayText) { ListSourceRowIndex = listSourceRowIndex; Column = column; Value = value; DisplayText = displayText; }
        public int ListSourceRowIndex { get; }
        public GridColumn Column { get; }
        public object Value { get; }
        public string DisplayText { get; set; }
        public bool IsForGroupRow => false;
        public int GroupRowHandle => 0;
    }
    public delegate void CustomColumnDisplayTextEventHandler(object sender, CustomColumnDisplayTextEventArgs e);
    public partial class CustomColumnDataEventArgs : EventArgs
    {
        public CustomColumnDataEventArgs(GridColumn column, int listSourceRowIndex, object row, bool isGetData) { Column = column; ListSourceRowIndex = listSourceRowIndex; Row = row; IsGetData = isGetData; }
        public GridColumn Column { get; }
        public int ListSourceRowIndex { get; }
        public object Row { get; }
        public bool IsGetData { get; }
        public bool IsSetData => !IsGetData;
        public object Value { get; set; }
    }
    public delegate void CustomColumnDataEventHandler(object sender, CustomColumnDataEventArgs e);
    public partial class RowCellCustomDrawEventArgs : EventArgs
    {
        public RowCellCustomDrawEventArgs(GraphicsCache cache, Rectangle bounds, AppearanceObject appearance, int rowHandle, GridColumn column, object cellValue, string displayText) { Cache = cache; Bounds = bounds; Appearance = appearance; RowHandle = rowHandle; Column = column; CellValue = cellValue; DisplayText = displayText; }
        public GraphicsCache Cache { get; }
        public Graphics Graphics => Cache?.Graphics;
        public Rectangle Bounds { get; }
        public AppearanceObject Appearance { get; }
        public int RowHandle { get; }
        public GridColumn Column { get; }
        public object CellValue { get; }
        public string DisplayText { get; set; }
        public bool Handled { get; set; }
        public object Cell { get; set; }
        /// <summary>
        /// Draws nothing in this stub, unlike DevExpress, where DefaultDraw paints the cell with
        /// its default look.
        /// </summary>
        public void DefaultDraw() { }
    }
    public delegate void RowCellCustomDrawEventHandler(object sender, RowCellCustomDrawEventArgs e);
    public partial class ValidateRowEventArgs : EventArgs { public ValidateRowEventArgs(int rowHandle, object row) { RowHandle = rowHandle; Row = row; } public int RowHandle { get; } public object Row { get; } public bool Valid { get; set; } = true; public string ErrorText { get; set; } }
    public delegate void ValidateRowEventHandler(object sender, ValidateRowEventArgs e);
    public partial class InvalidRowExceptionEventArgs : EventArgs { public InvalidRowExceptionEventArgs(string errorText, int rowHandle, object row) { ErrorText = errorText; RowHandle = rowHandle; Row = row; } public string ErrorText { get; set; } public int RowHandle { get; } public object Row { get; } public XtraEditors.ExceptionMode ExceptionMode { get; set; } public string WindowCaption { get; set; } public Exception Exception { get; set; } }
    public delegate void InvalidRowExceptionEventHandler(object sender, InvalidRowExceptionEventArgs e);
    public partial class InitNewRowEventArgs : EventArgs { public InitNewRowEventArgs(int rowHandle) { RowHandle = rowHandle; } public int RowHandle { get; } }
    public delegate void InitNewRowEventHandler(object sender, InitNewRowEventArgs e);
    public partial class RowFilterEventArgs : EventArgs { public RowFilterEventArgs(int listSourceRow, bool visible) { ListSourceRow = listSourceRow; Visible = visible; } public int ListSourceRow { get; } public bool Visible { get; set; } public bool Handled { get; set; } }
    public delegate void RowFilterEventHandler(object sender, RowFilterEventArgs e);
    public partial class CustomColumnSortEventArgs : EventArgs { public GridColumn Column { get; set; } public object Value1 { get; set; } public object Value2 { get; set; } public int Result { get; set; } public bool Handled { get; set; } public int ListSourceRowIndex1 { get; set; } public int ListSourceRowIndex2 { get; set; } public ColumnSortOrder SortOrder { get; set; } }
    public delegate void CustomColumnSortEventHandler(object sender, CustomColumnSortEventArgs e);
    public partial class ViewFocusEventArgs : EventArgs { }
    public partial class ColumnFilterChangedEventArgs : EventArgs { }
    public partial class FilterPopupListBoxEventArgs : EventArgs { public GridColumn Column { get; set; } public XtraEditors.Controls.ComboBoxItemCollection ComboBox2 { get; set; } }
    public partial class SubstituteFilterEventArgs : EventArgs { public CriteriaOperator Filter { get; set; } }
    public partial class CustomFilterDialogEventArgs : EventArgs { public GridColumn Column { get; set; } public bool Handled { get; set; } }
    public partial class ShowingEditorEventArgs : CancelEventArgs { }

    /// <summary>Base of the grid's views: keeps its options and raises the input events of the grid.</summary>
    public partial class BaseView : Component, ISupportInitialize
    {
        public BaseView() { }
        public GridControl GridControl { get; set; }
        internal void SetGridControl(GridControl g) { GridControl = g; }
        public string Name { get; set; } = "";
        public string ViewCaption { get; set; } = "";
        public string LevelName { get; set; } = "";
        protected internal virtual string ViewName => "BaseView";
        public BaseView ParentView { get; set; }
        public BaseView SourceView { get; set; }
        public int SourceRowHandle { get; set; } = GridControl.InvalidRowHandle;
        public bool IsDetailView => ParentView != null;
        public bool IsLoading => false;
        public bool IsDisposing => false;
        // s20b: the view has the keyboard focus (the forms' key handling asks it to tell the grid from their other editors).
        public bool IsFocusedView => GridControl?.ContainsFocus ?? false;
        public bool IsDefaultState => true;
        public bool IsVisible => GridControl?.Visible ?? false;
        public bool IsServerMode => false;
        public object Tag { get; set; }
        public object DataSource => GridControl?.DataSource;
        public ColumnViewOptionsBehavior OptionsBehavior { get; } = new ColumnViewOptionsBehavior();
        public ColumnViewOptionsLayout OptionsLayout { get; } = new ColumnViewOptionsLayout();
        public ViewAppearances Appearance2 { get; } = new ViewAppearances();
        public virtual DevExpress.Utils.ToolTipController ToolTipController { get; set; }
        public DetailHeight2 DetailHeight2 { get; set; }
        public int DetailHeight { get; set; } = 350;
        public Color BorderColor2 { get; set; }
        public XtraEditors.Controls.BorderStyles BorderStyle { get; set; }
        public event EventHandler Click;
        public event EventHandler DoubleClick;
        public event KeyEventHandler KeyDown;
        public event KeyPressEventHandler KeyPress;
        public event KeyEventHandler KeyUp;
        public event MouseEventHandler MouseDown;
        public event MouseEventHandler MouseUp;
        public event MouseEventHandler MouseMove;
        public event EventHandler GotFocus;
        public event EventHandler LostFocus;
        public event EventHandler DataSourceChanged;
        public event EventHandler Layout;
        public event LayoutUpgradeEventHandler LayoutUpgrade;
        public event LayoutUpgradeEventHandler BeforeLoadLayout;
        public event EventHandler ViewStateChanged2;
        internal void RaiseClick() => Click?.Invoke(this, EventArgs.Empty);
        internal void RaiseDoubleClick() => DoubleClick?.Invoke(this, EventArgs.Empty);
        internal void RaiseKeyDown(KeyEventArgs e) => KeyDown?.Invoke(this, e);
        internal void RaiseKeyPress(KeyPressEventArgs e) => KeyPress?.Invoke(this, e);
        internal void RaiseKeyUp(KeyEventArgs e) => KeyUp?.Invoke(this, e);
        internal void RaiseMouseDown(MouseEventArgs e) => MouseDown?.Invoke(this, e);
        internal void RaiseMouseUp(MouseEventArgs e) => MouseUp?.Invoke(this, e);
        internal void RaiseMouseMove(MouseEventArgs e) => MouseMove?.Invoke(this, e);
        internal void RaiseGotFocus() => GotFocus?.Invoke(this, EventArgs.Empty);
        internal void RaiseLostFocus() => LostFocus?.Invoke(this, EventArgs.Empty);
        internal virtual void OnDataSourceSet() { DataSourceChanged?.Invoke(this, EventArgs.Empty); }
        internal virtual void OnDataChanged() { }
        int lockUpdate;
        public virtual void BeginUpdate() { lockUpdate++; }
        public virtual void EndUpdate() { if (lockUpdate > 0 && --lockUpdate == 0) LayoutChanged(); }
        public void CancelUpdate() { if (lockUpdate > 0) lockUpdate--; }
        protected bool IsLockUpdate => lockUpdate > 0;
        public virtual void BeginDataUpdate() => BeginUpdate();
        public virtual void EndDataUpdate() { EndUpdate(); RefreshData(); }
        public void BeginInit() { }
        public void EndInit() { }
        public virtual void RefreshData() { OnDataChanged(); }
        public virtual void LayoutChanged() { Layout?.Invoke(this, EventArgs.Empty); }
        public void Invalidate() => GridControl?.Invalidate();
        public void InvalidateRect(Rectangle r) => GridControl?.Invalidate(r);
        public bool Focus() => GridControl?.Focus() ?? false;
        /// <summary>
        /// The file written here holds only each column's name, field name, visible index, width,
        /// sort order and caption, plus the filter string and format conditions. The real view
        /// writes a far fuller layout in its own format.
        /// </summary>
        public virtual void SaveLayoutToXml(string xmlFile) => File.WriteAllText(xmlFile, SaveLayoutText());
        /// <summary>
        /// The layout options are ignored here, whereas DevExpress uses them to choose which parts
        /// of the layout are saved.
        /// </summary>
        public virtual void SaveLayoutToXml(string xmlFile, OptionsLayoutBase options) => SaveLayoutToXml(xmlFile);
        public virtual void RestoreLayoutFromXml(string xmlFile) { if (File.Exists(xmlFile)) RestoreLayoutText(File.ReadAllText(xmlFile)); }
        public virtual void RestoreLayoutFromXml(string xmlFile, OptionsLayoutBase options) { RestoreOptions = options as OptionsLayoutGrid; try { RestoreLayoutFromXml(xmlFile); } finally { RestoreOptions = null; } }
        public virtual void SaveLayoutToStream(Stream s) { var b = System.Text.Encoding.UTF8.GetBytes(SaveLayoutText()); s.Write(b, 0, b.Length); }
        public virtual void SaveLayoutToStream(Stream s, OptionsLayoutBase options) => SaveLayoutToStream(s);
        public virtual void RestoreLayoutFromStream(Stream s) { using (var r = new StreamReader(s, System.Text.Encoding.UTF8, true, 1024, true)) RestoreLayoutText(r.ReadToEnd()); }
        public virtual void RestoreLayoutFromStream(Stream s, OptionsLayoutBase options) => RestoreLayoutFromStream(s);
        /// <summary>
        /// Saving and restoring through the registry do nothing in this stub, unlike DevExpress,
        /// which stores the layout under the given registry path.
        /// </summary>
        public virtual void SaveLayoutToRegistry(string path) { }
        public virtual void RestoreLayoutFromRegistry(string path) { }
        protected virtual string SaveLayoutText() => "<XtraSerializer version=\"1.0\" application=\"View\" />";
        protected virtual void RestoreLayoutText(string text) { }
        protected void RaiseLayoutUpgrade(LayoutUpgradeEventArgs e) => LayoutUpgrade?.Invoke(this, e);
        /// <summary>
        /// Copies nothing in this stub, unlike DevExpress, where Assign copies the other view's
        /// settings and, on request, its event handlers.
        /// </summary>
        public virtual void Assign(BaseView v, bool copyEvents) { }
        public virtual void PopulateColumns() { }
        /// <summary>
        /// Printing and print preview do nothing in this stub, unlike the real views.
        /// </summary>
        public virtual void ShowPrintPreview() { }
        public virtual void Print() { }
        public void ExportToXlsx(string path) => GridControl?.ExportToXlsx(path);
        public void ExportToXlsx(string path, object options) => GridControl?.ExportToXlsx(path);
        /// <summary>
        /// This goes to the xlsx export, so the file gets the xlsx format whatever its extension,
        /// while DevExpress writes the older xls format.
        /// </summary>
        public void ExportToXls(string path) => GridControl?.ExportToXlsx(path);
        public void ExportToCsv(string path) => GridControl?.ExportToCsv(path);
        public void ExportToPdf(string path) => GridControl?.ExportToPdf(path);
        public void ExportToHtml(string path) => GridControl?.ExportToHtml(path);
        public void ExportToText(string path) => GridControl?.ExportToText(path);
        public void ExportToRtf(string path) => GridControl?.ExportToRtf(path);
        public void ExportToDocx(string path) => GridControl?.ExportToDocx(path);
        public virtual bool IsDetailView2 => false;
        /// <summary>
        /// Always null here because this stub has no master-detail views, while DevExpress returns
        /// an expanded row's detail view.
        /// </summary>
        public BaseView GetDetailView(int rowHandle, int relationIndex) => null;
        public virtual object GetRow(int rowHandle) => null;
        public bool CanShowPopupObjects => true;
    }
    public enum DetailHeight2 { }

    /// <summary>A view with columns over the rows of the grid's data source.</summary>
    public partial class ColumnView : BaseView
    {
        public ColumnView() { Columns = new GridColumnCollection(this); SortInfo = new GridColumnSortInfoCollection { View = this }; }
        public ColumnView(GridControl grid) : this() { if (grid != null) SetGridControl(grid); }
        public GridColumnCollection Columns { get; }
        public GridColumnSortInfoCollection SortInfo { get; }
        public ColumnViewOptionsView OptionsView2 { get; } = new ColumnViewOptionsView();
        public ColumnViewOptionsSelection OptionsSelection => optionsSelection ?? (optionsSelection = this is Grid.GridView ? new Grid.GridOptionsSelection() : new ColumnViewOptionsSelection());
        ColumnViewOptionsSelection optionsSelection; // a grid view's selection options are its view's own (one object)
        public ColumnViewOptionsFind OptionsFind { get; } = new ColumnViewOptionsFind();
        public ColumnViewOptionsFilter OptionsFilter { get; } = new ColumnViewOptionsFilter();
        public ColumnViewOptionsPrint OptionsPrint { get; } = new ColumnViewOptionsPrint();
        public ColumnViewOptionsScrollAnnotations OptionsScrollAnnotations { get; } = new ColumnViewOptionsScrollAnnotations();
        public ColumnViewOptionsEditForm OptionsEditForm { get; } = new ColumnViewOptionsEditForm();
        public StyleFormatConditionCollection FormatConditions { get; } = new StyleFormatConditionCollection();
        public GridFormatRuleCollection FormatRules { get; } = new GridFormatRuleCollection();
        public event FocusedRowChangedEventHandler FocusedRowChanged;
        public event FocusedRowObjectChangedEventHandler FocusedRowObjectChanged;
        public event FocusedColumnChangedEventHandler FocusedColumnChanged;
        public event CellValueChangedEventHandler CellValueChanged;
        public event CellValueChangedEventHandler CellValueChanging;
        public event CustomColumnDisplayTextEventHandler CustomColumnDisplayText;
        public event CustomColumnDataEventHandler CustomUnboundColumnData;
        public event ValidateRowEventHandler ValidateRow;
        public event InvalidRowExceptionEventHandler InvalidRowException;
        public event InitNewRowEventHandler InitNewRow;
        public event RowObjectEventHandler RowUpdated;
        public event EventHandler RowCountChanged;
        public event SelectionChangedEventHandler SelectionChanged;
        public event EventHandler ColumnFilterChanged;
        public event EventHandler ShownEditor;
        public event EventHandler HiddenEditor;
        public event CancelEventHandler ShowingEditor;
        public event BaseContainerValidateEditorEventHandler ValidatingEditor;
        public event XtraEditors.InvalidValueExceptionEventHandler InvalidValueException;
        public event RowFilterEventHandler CustomRowFilter;
        public event CustomColumnSortEventHandler CustomColumnSort;
        public event EventHandler StartSorting;
        public event EventHandler EndSorting;
        public event EventHandler StartGrouping;
        public event EventHandler EndGrouping;
        public event EventHandler FilterEditorCreated;
        public event RowAllowEventHandler BeforeLeaveRow;
        public event EventHandler AsyncCompleted;
        public event CustomSummaryEventHandler CustomSummaryCalculate;
        public event CustomSummaryExistEventHandler CustomSummaryExists;
        public event EventHandler ColumnPositionChanged;
        public event EventHandler ColumnWidthChanged2;

        List<object> shown = new List<object>();
        readonly List<int> selected = new List<int>();
        int focusedRowHandle = GridControl.InvalidRowHandle;
        GridColumn focusedColumn;
        int selectionLock;
        protected bool UpdatingRows;
        /// <summary>Rebuilds the shown rows from the data source (sorted by SortInfo, filtered by the active filter, the find text and CustomRowFilter).</summary>
        protected void ReloadRows()
        {
            var list = LookUpData.GetList(GridControl?.DataSource);
            var rows = new List<object>(list.Count);
            for (int i = 0; i < list.Count; i++)
            {
                var r = list[i];
                bool vis = true;
                if (CustomRowFilter != null) { var e = new RowFilterEventArgs(i, true); CustomRowFilter(this, e); if (e.Handled) vis = e.Visible; }
                if (vis && ActiveFilterEnabled && !string.IsNullOrEmpty(activeFilterString)) vis = new DevExpress.Xpo.Helpers.ObjectEvaluator(null).Fit(r, ActiveFilterCriteria);
                // The find text is matched against every visible column's raw value as text.
                // OptionsFind.FindFilterColumns and Condition are ignored here, though the real
                // find panel honours them.
                if (vis && !string.IsNullOrEmpty(FindFilterText)) vis = Columns.Any(c => c.Visible && (GetColumnValue(r, c, i)?.ToString() ?? "").IndexOf(FindFilterText, StringComparison.CurrentCultureIgnoreCase) >= 0);
                if (vis) rows.Add(r);
            }
            var sorts = SortInfo.Count > 0 ? SortInfo.ToList() : Columns.Where(c => c.SortOrder != ColumnSortOrder.None).OrderBy(c => c.SortIndex).Select(c => new GridColumnSortInfo(c, c.SortOrder)).ToList();
            if (sorts.Count > 0)
            {
                var idx = rows.Select((r, i) => i).ToList();
                idx.Sort((a, b) =>
                {
                    foreach (var s in sorts)
                    {
                        var va = GetColumnValue(rows[a], s.Column, a) as IComparable; var vb = GetColumnValue(rows[b], s.Column, b);
                        int c = va == null ? (vb == null ? 0 : -1) : vb == null ? 1 : SafeCompare(va, vb);
                        if (c != 0) return s.SortOrder == ColumnSortOrder.Descending ? -c : c;
                    }
                    return a.CompareTo(b);
                });
                rows = idx.Select(i => rows[i]).ToList();
            }
            var before = shown.Count;
            shown = rows;
            selected.RemoveAll(h => h >= shown.Count);
            if (before != shown.Count) RowCountChanged?.Invoke(this, EventArgs.Empty);
        }
        static int SafeCompare(IComparable a, object b) { try { return a.CompareTo(b); } catch { return string.Compare(a.ToString(), b.ToString(), StringComparison.CurrentCulture); } }
        internal override void OnDataSourceSet()
        {
            if (Columns.Count == 0 && OptionsBehavior.AutoPopulateColumns && GridControl?.DataSource != null && GridControl.MainView == this) PopulateColumns();
            OnDataChanged();
            base.OnDataSourceSet();
        }
        internal override void OnDataChanged()
        {
            var row = GetFocusedRow();
            ReloadRows();
            int h = row == null ? (shown.Count > 0 ? Math.Max(0, Math.Min(focusedRowHandle, shown.Count - 1)) : GridControl.InvalidRowHandle) : shown.IndexOf(row);
            if (h < 0 && shown.Count > 0) h = Math.Max(0, Math.Min(focusedRowHandle, shown.Count - 1));
            if (h < 0) h = shown.Count > 0 ? 0 : GridControl.InvalidRowHandle;
            UpdateDisplay();
            SetFocusedRowHandle(h, true);
        }
        internal void OnSortChanged() { if (GridControl != null) OnDataChanged(); }
        internal virtual void ColumnsChanged() { }
        protected virtual void UpdateDisplay() { }
        internal virtual GridColumn CreateColumnInternal() => CreateColumn();
        protected virtual GridColumn CreateColumn() => new GridColumn();
        internal Type ColumnType(GridColumn c)
        {
            var list = LookUpData.GetList(GridControl?.DataSource);
            if (list is ITypedList tl) { var p = tl.GetItemProperties(null).Find(c.FieldName, true); if (p != null) return p.PropertyType; }
            if (list.Count > 0) { var p = TypeDescriptor.GetProperties(list[0]).Find(c.FieldName, true); if (p != null) return p.PropertyType; }
            return typeof(object);
        }
        public override void PopulateColumns()
        {
            Columns.Clear();
            PropertyDescriptorCollection props = null;
            var list = LookUpData.GetList(GridControl?.DataSource);
            if (list is ITypedList tl) props = tl.GetItemProperties(null);
            else if (list.Count > 0) props = TypeDescriptor.GetProperties(list[0]);
            if (props == null) return;
            foreach (PropertyDescriptor p in props) { if (!p.IsBrowsable) continue; var c = Columns.AddField(p.Name); c.Caption = p.DisplayName; c.Visible = true; }
        }
        /// <summary>
        /// The argument is ignored, so columns come from the grid's current DataSource, unlike
        /// DevExpress, which builds them from the source passed in.
        /// </summary>
        public void PopulateColumns(object dataSource) { PopulateColumns(); }
        public void PopulateColumns(Type t) { Columns.Clear(); foreach (PropertyDescriptor p in TypeDescriptor.GetProperties(t)) { if (!p.IsBrowsable) continue; var c = Columns.AddField(p.Name); c.Caption = p.DisplayName; c.Visible = true; } }
        // rows
        public int RowCount => shown.Count;
        public int DataRowCount => shown.Count;
        public override object GetRow(int rowHandle) => IsValidRowHandle(rowHandle) ? shown[rowHandle] : null;
        public object GetFocusedRow() => GetRow(focusedRowHandle);
        public System.Data.DataRow GetDataRow(int rowHandle) => (GetRow(rowHandle) as System.Data.DataRowView)?.Row ?? GetRow(rowHandle) as System.Data.DataRow;
        public System.Data.DataRow GetFocusedDataRow() => GetDataRow(focusedRowHandle);
        public bool IsValidRowHandle(int rowHandle) => rowHandle >= 0 && rowHandle < shown.Count;
        public bool IsDataRow(int rowHandle) => IsValidRowHandle(rowHandle);
        /// <summary>
        /// This is always false because the stub never forms group rows, whereas in DevExpress
        /// group rows have their own negative handles.
        /// </summary>
        public bool IsGroupRow(int rowHandle) => false;
        public bool IsNewItemRow(int rowHandle) => rowHandle == GridControl.NewItemRowHandle;
        public bool IsFilterRow(int rowHandle) => rowHandle == GridControl.AutoFilterRowHandle;
        public bool IsLastRow => focusedRowHandle == shown.Count - 1;
        public bool IsFirstRow => focusedRowHandle == 0;
        public bool IsLastVisibleRow => IsLastRow;
        public int GetRowHandle(int listSourceIndex) { var list = LookUpData.GetList(GridControl?.DataSource); return listSourceIndex >= 0 && listSourceIndex < list.Count ? shown.IndexOf(list[listSourceIndex]) : GridControl.InvalidRowHandle; }
        public int GetDataSourceRowIndex(int rowHandle) { var r = GetRow(rowHandle); return r == null ? -1 : LookUpData.GetList(GridControl?.DataSource).IndexOf(r); }
        public int GetVisibleIndex(int rowHandle) => IsValidRowHandle(rowHandle) ? rowHandle : -1;
        public int GetVisibleRowHandle(int visibleIndex) => IsValidRowHandle(visibleIndex) ? visibleIndex : GridControl.InvalidRowHandle;
        public int GetNextVisibleRow(int visibleIndex) => visibleIndex + 1 < shown.Count ? visibleIndex + 1 : GridControl.InvalidRowHandle;
        public int GetPrevVisibleRow(int visibleIndex) => visibleIndex - 1 >= 0 ? visibleIndex - 1 : GridControl.InvalidRowHandle;
        public int GetChildRowCount(int groupRowHandle) => 0;
        public int GetChildRowHandle(int groupRowHandle, int childIndex) => GridControl.InvalidRowHandle;
        public int GetParentRowHandle(int rowHandle) => GridControl.InvalidRowHandle;
        public int FindRow(object row) => row == null ? GridControl.InvalidRowHandle : shown.IndexOf(row) is int i && i >= 0 ? i : GridControl.InvalidRowHandle;
        public int LocateByValue(string fieldName, object value) => LocateByValue(0, Columns[fieldName] ?? new GridColumn { FieldName = fieldName }, value);
        public int LocateByValue(int startRowHandle, GridColumn column, object value) { for (int i = Math.Max(0, startRowHandle); i < shown.Count; i++) if (LookUpData.Same(GetColumnValue(shown[i], column, i), value)) return i; return GridControl.InvalidRowHandle; }
        public int LocateByDisplayText(int startRowHandle, GridColumn column, string text) { for (int i = Math.Max(0, startRowHandle); i < shown.Count; i++) if (GetRowCellDisplayText(i, column) == text) return i; return GridControl.InvalidRowHandle; }
        public int TopRowIndex { get; set; }
        public void MakeRowVisible(int rowHandle) => MakeRowVisible(rowHandle, false);
        /// <summary>
        /// Scrolls nothing in this class, unlike DevExpress, which brings the row into view.
        /// </summary>
        public virtual void MakeRowVisible(int rowHandle, bool invalidate) { }
        public bool IsRowVisible2(int rowHandle) => IsValidRowHandle(rowHandle);
        // values
        object GetColumnValue(object row, GridColumn column, int listIndex)
        {
            if (column == null) return null;
            if (column.UnboundType != UnboundColumnType.Bound && CustomUnboundColumnData != null)
            { var e = new CustomColumnDataEventArgs(column, listIndex, row, true); CustomUnboundColumnData(this, e); return e.Value; }
            return LookUpData.GetValue(row, column.FieldName);
        }
        public object GetRowCellValue(int rowHandle, GridColumn column) => IsValidRowHandle(rowHandle) ? GetColumnValue(shown[rowHandle], column, rowHandle) : null;
        public object GetRowCellValue(int rowHandle, string fieldName) => GetRowCellValue(rowHandle, Columns[fieldName] ?? new GridColumn { FieldName = fieldName });
        public object GetFocusedRowCellValue(GridColumn column) => GetRowCellValue(focusedRowHandle, column);
        public object GetFocusedRowCellValue(string fieldName) => GetRowCellValue(focusedRowHandle, fieldName);
        public object GetListSourceRowCellValue(int listSourceRowIndex, string fieldName) { var list = LookUpData.GetList(GridControl?.DataSource); return listSourceRowIndex >= 0 && listSourceRowIndex < list.Count ? LookUpData.GetValue(list[listSourceRowIndex], fieldName) : null; }
        public object GetListSourceRowCellValue(int listSourceRowIndex, GridColumn column) => GetListSourceRowCellValue(listSourceRowIndex, column?.FieldName);
        public string GetRowCellDisplayText(int rowHandle, GridColumn column)
        {
            var v = GetRowCellValue(rowHandle, column);
            var text = column?.ColumnEdit != null ? column.ColumnEdit.GetDisplayText(column.DisplayFormat.IsEmpty ? column.ColumnEdit.DisplayFormat : column.DisplayFormat, v) : (v == null ? "" : column != null && !column.DisplayFormat.IsEmpty ? column.DisplayFormat.GetDisplayText(v) : Convert.ToString(v));
            if (CustomColumnDisplayText != null) { var e = new CustomColumnDisplayTextEventArgs(GetDataSourceRowIndex(rowHandle), column, v, text); CustomColumnDisplayText(this, e); text = e.DisplayText; }
            return text;
        }
        public string GetRowCellDisplayText(int rowHandle, string fieldName) => GetRowCellDisplayText(rowHandle, Columns[fieldName] ?? new GridColumn { FieldName = fieldName });
        public string GetFocusedDisplayText() => GetRowCellDisplayText(focusedRowHandle, focusedColumn);
        public string GetFocusedRowCellDisplayText(GridColumn c) => GetRowCellDisplayText(focusedRowHandle, c);
        public string GetFocusedRowCellDisplayText(string fieldName) => GetRowCellDisplayText(focusedRowHandle, fieldName);
        public string GetDisplayTextByColumnValue(GridColumn c, object v) => c?.ColumnEdit?.GetDisplayText(v) ?? Convert.ToString(v);
        public bool SetRowCellValue(int rowHandle, GridColumn column, object value)
        {
            var row = GetRow(rowHandle); if (row == null || column == null) return false;
            var oldValue = GetRowCellValue(rowHandle, column);
            CellValueChanging?.Invoke(this, new CellValueChangedEventArgs(rowHandle, column, value));
            if (column.UnboundType != UnboundColumnType.Bound && CustomUnboundColumnData != null) { var e = new CustomColumnDataEventArgs(column, GetDataSourceRowIndex(rowHandle), row, false) { Value = value }; CustomUnboundColumnData(this, e); }
            else
            {
                var pd = TypeDescriptor.GetProperties(row).Find(column.FieldName, true);
                if (pd == null || pd.IsReadOnly) return false;
                object v = value;
                if (v != null && !(v is DBNull) && !pd.PropertyType.IsInstanceOfType(v)) { var t = Nullable.GetUnderlyingType(pd.PropertyType) ?? pd.PropertyType; try { v = t.IsEnum ? Enum.ToObject(t, v) : Convert.ChangeType(v, t); } catch { return false; } }
                pd.SetValue(row, v is DBNull ? null : v);
            }
            CellValueChanged?.Invoke(this, new CellValueChangedEventArgs(rowHandle, column, value) { OldValue = oldValue });
            RefreshRow(rowHandle);
            return true;
        }
        public bool SetRowCellValue(int rowHandle, string fieldName, object value) => SetRowCellValue(rowHandle, Columns[fieldName] ?? new GridColumn { FieldName = fieldName }, value);
        public void SetFocusedRowCellValue(GridColumn column, object value) => SetRowCellValue(focusedRowHandle, column, value);
        public void SetFocusedRowCellValue(string fieldName, object value) => SetRowCellValue(focusedRowHandle, fieldName, value);
        public void SetFocusedValue(object value) => SetRowCellValue(focusedRowHandle, focusedColumn, value);
        public object FocusedValue => GetRowCellValue(focusedRowHandle, focusedColumn);
        public object EditingValue { get => editingValue ?? FocusedValue; set => editingValue = value; }
        object editingValue;
        public bool EditingValueModified => editingValue != null;
        /// <summary>
        /// The stub never opens an in-place editor, so ActiveEditor is always null and IsEditing
        /// always false. In DevExpress they report the open cell editor.
        /// </summary>
        public XtraEditors.BaseEdit ActiveEditor => null;
        public bool IsEditing => false;
        public virtual void RefreshRow(int rowHandle) { var d = GridControl?.Dgv; if (d != null && d.RowCount > 0) d.InvalidateRow(rowHandle >= 0 && rowHandle < d.RowCount ? rowHandle : 0); }
        public void RefreshRowCell(int rowHandle, GridColumn column) => RefreshRow(rowHandle);
        public void RefreshEditor(bool updateEditorValue) { }
        // focus
        public int FocusedRowHandle { get => focusedRowHandle; set => SetFocusedRowHandle(value, false); }
        protected virtual void SetFocusedRowHandle(int value, bool force)
        {
            if (value != GridControl.InvalidRowHandle && !IsValidRowHandle(value) && value >= 0) value = shown.Count - 1;
            // Focusing a row selects it alone, in multi-select too (there the focused row focused again is selected when
            // nothing is, and a reload keeps a selection or else selects the focused row).
            if (value == focusedRowHandle && !force) { if (OptionsSelection.MultiSelect && selected.Count == 0 && IsValidRowHandle(value)) SelectRow(value); return; }
            if (value != focusedRowHandle && BeforeLeaveRow != null && IsValidRowHandle(focusedRowHandle)) { var a = new RowAllowEventArgs(focusedRowHandle, true); BeforeLeaveRow(this, a); if (!a.Allow) return; }
            var prev = focusedRowHandle;
            focusedRowHandle = value;
            if (!OptionsSelection.MultiSelect || !force || selected.Count == 0) { selected.Clear(); if (IsValidRowHandle(value)) selected.Add(value); }
            OnFocusedRowShown();
            // As in the grid: the form's current row (CurrencyManager) of the DataSource whose rows are shown follows a focus move
            // (a reload of the rows leaves it to the CurrencyManager's own list handling), so editors bound to that source show the focused row.
            // Only a manager the form already holds (editors bound to the source made it) is moved, none is made for a grid alone.
            if (!force && GridControl?.MainView == this && GetRow(value) is object row && GridControl.BindingContext is BindingContext bc && bc.Contains(GridControl.DataSource) && bc[GridControl.DataSource] is CurrencyManager cm && cm.List.IndexOf(row) is int i && i >= 0 && cm.Position != i) cm.Position = i;
            if (prev != value)
            {
                FocusedRowChanged?.Invoke(this, new FocusedRowChangedEventArgs(prev, value));
                FocusedRowObjectChanged?.Invoke(this, new FocusedRowObjectChangedEventArgs(value, GetRow(value)));
            }
        }
        protected virtual void OnFocusedRowShown() { }
        public GridColumn FocusedColumn { get => focusedColumn ?? VisibleColumns.FirstOrDefault(); set { var p = focusedColumn; focusedColumn = value; if (p != value) FocusedColumnChanged?.Invoke(this, new FocusedColumnChangedEventArgs(p, value)); } }
        public void MoveFirst() => FocusedRowHandle = shown.Count > 0 ? 0 : GridControl.InvalidRowHandle;
        public void MoveLast() => FocusedRowHandle = shown.Count - 1;
        public void MoveNext() { if (focusedRowHandle + 1 < shown.Count) FocusedRowHandle = focusedRowHandle + 1; }
        public void MovePrev() { if (focusedRowHandle > 0) FocusedRowHandle = focusedRowHandle - 1; }
        public void MoveBy(int delta) => FocusedRowHandle = Math.Max(0, Math.Min(shown.Count - 1, focusedRowHandle + delta));
        /// <summary>
        /// Paging moves a fixed 20 rows here, while DevExpress moves by the number of rows that fit
        /// in the view.
        /// </summary>
        public void MoveNextPage() => MoveBy(20);
        public void MovePrevPage() => MoveBy(-20);
        // selection
        public int SelectedRowsCount => OptionsSelection.MultiSelect ? selected.Count : (IsValidRowHandle(focusedRowHandle) ? 1 : 0);
        public int[] GetSelectedRows() => OptionsSelection.MultiSelect ? selected.OrderBy(x => x).ToArray() : (IsValidRowHandle(focusedRowHandle) ? new[] { focusedRowHandle } : new int[0]);
        public void SelectRow(int rowHandle) { if (IsValidRowHandle(rowHandle) && !selected.Contains(rowHandle)) { selected.Add(rowHandle); OnSelectionChanged(CollectionChangeAction.Add, rowHandle); } }
        public void UnselectRow(int rowHandle) { if (selected.Remove(rowHandle)) OnSelectionChanged(CollectionChangeAction.Remove, rowHandle); }
        public void SelectRows(int start, int end) { for (int i = Math.Min(start, end); i <= Math.Max(start, end); i++) if (IsValidRowHandle(i) && !selected.Contains(i)) selected.Add(i); OnSelectionChanged(CollectionChangeAction.Refresh, -1); }
        public void SelectRange(int start, int end) => SelectRows(start, end);
        public virtual void ClearSelection() { selected.Clear(); OnSelectionChanged(CollectionChangeAction.Refresh, -1); }
        public virtual void SelectAll() { selected.Clear(); for (int i = 0; i < shown.Count; i++) selected.Add(i); OnSelectionChanged(CollectionChangeAction.Refresh, -1); }
        public bool IsRowSelected(int rowHandle) => OptionsSelection.MultiSelect ? selected.Contains(rowHandle) : rowHandle == focusedRowHandle;
        public void BeginSelection() { selectionLock++; }
        public void EndSelection() { if (selectionLock > 0 && --selectionLock == 0) OnSelectionChanged(CollectionChangeAction.Refresh, -1); }
        public void CancelSelection() { if (selectionLock > 0) selectionLock--; }
        protected void OnSelectionChanged(CollectionChangeAction a, int row) { if (selectionLock == 0) { SelectionChanged?.Invoke(this, new SelectionChangedEventArgs(a, row)); OnSelectionShown(); } }
        protected virtual void OnSelectionShown() { }
        internal void SetSelectionFromDisplay(IEnumerable<int> rows) { selected.Clear(); selected.AddRange(rows.Where(IsValidRowHandle)); OnSelectionChanged(CollectionChangeAction.Refresh, -1); }
        public object[] GetSelectedRowObjects() => GetSelectedRows().Select(GetRow).ToArray();
        // editing rows
        public void DeleteRow(int rowHandle) { var row = GetRow(rowHandle); if (row == null) return; var l = LookUpData.GetList(GridControl?.DataSource); if (!l.IsReadOnly && !l.IsFixedSize) l.Remove(row); OnDataChanged(); }
        public void DeleteSelectedRows() { foreach (var r in GetSelectedRowObjects()) { var l = LookUpData.GetList(GridControl?.DataSource); if (!l.IsReadOnly && !l.IsFixedSize) l.Remove(r); } OnDataChanged(); }
        public virtual void AddNewRow()
        {
            var l = LookUpData.GetList(GridControl?.DataSource);
            object row = null;
            if (l is IBindingList bl && bl.AllowNew) row = bl.AddNew();
            OnDataChanged();
            var h = row == null ? shown.Count - 1 : shown.IndexOf(row);
            FocusedRowHandle = h;
            InitNewRow?.Invoke(this, new InitNewRowEventArgs(h));
        }
        public override bool UpdateCurrentRow()
        {
            if (ValidateRow != null && IsValidRowHandle(focusedRowHandle))
            {
                var e = new ValidateRowEventArgs(focusedRowHandle, GetFocusedRow()); ValidateRow(this, e);
                // Only the event is raised here and no message is shown, unlike DevExpress, whose
                // default exception mode shows the error text to the user.
                if (!e.Valid) { InvalidRowException?.Invoke(this, new InvalidRowExceptionEventArgs(e.ErrorText, focusedRowHandle, e.Row)); return false; }
            }
            RowUpdated?.Invoke(this, new RowObjectEventArgs(focusedRowHandle, GetFocusedRow()));
            return true;
        }
        /// <summary>
        /// Only ShowingEditor and ShownEditor are raised here, and no editor control is created,
        /// unlike DevExpress.
        /// </summary>
        public virtual void ShowEditor() { var c = new CancelEventArgs(); ShowingEditor?.Invoke(this, c); if (!c.Cancel) ShownEditor?.Invoke(this, EventArgs.Empty); }
        public virtual void HideEditor() { HiddenEditor?.Invoke(this, EventArgs.Empty); }
        public virtual void CloseEditor() { if (editingValue != null) { var v = editingValue; editingValue = null; var e = new BaseContainerValidateEditorEventArgs(v); ValidatingEditor?.Invoke(this, e); if (e.Valid) SetFocusedValue(e.Value); } HideEditor(); }
        public override bool PostEditor() { CloseEditor(); return true; }
        public void ShowEditorByKey(KeyEventArgs e) => ShowEditor();
        /// <summary>
        /// Always true here, because no editor value is validated, unlike DevExpress.
        /// </summary>
        public bool ValidateEditor() => true;
        // filtering, finding, sorting
        string activeFilterString = "";
        // s21e: the same filter set again changes nothing and raises no ColumnFilterChanged, as in the suite (014 EditBiPrehlad
        // keeps its filter editor and preview grid in step through each other's change events).
        public string ActiveFilterString { get => activeFilterString; set { if ((value ?? "") == activeFilterString) return; activeFilterString = value ?? ""; if (GridControl != null) OnDataChanged(); ColumnFilterChanged?.Invoke(this, EventArgs.Empty); } }
        public CriteriaOperator ActiveFilterCriteria { get => string.IsNullOrEmpty(activeFilterString) ? null : CriteriaOperator.Parse(activeFilterString); set { ActiveFilterString = ReferenceEquals(value, null) ? "" : value.ToString(); } }
        public bool ActiveFilterEnabled { get; set; } = true;
        public ViewFilter ActiveFilter => new ViewFilter(this);
        public string FilterPanelText => activeFilterString;
        // m012: settable as in the suite (012 GridDavka clears it); setting applies the find filter.
        string findFilterText = "";
        public string FindFilterText { get => findFilterText; set => ApplyFindFilter(value); }
        public bool IsFindPanelVisible { get; private set; }
        public void ApplyFindFilter(string text) { findFilterText = text ?? ""; OnDataChanged(); }
        public void ShowFindPanel() { IsFindPanelVisible = true; }
        public void HideFindPanel() { IsFindPanelVisible = false; }
        public void ClearColumnsFilter() { ActiveFilterString = ""; foreach (var c in Columns) c.ClearFilter(); }
        public void ClearFindFilter() => ApplyFindFilter("");
        public void ClearSorting() { foreach (var c in Columns) c.SortOrder = ColumnSortOrder.None; SortInfo.Clear(); OnSortChanged(); }
        /// <summary>
        /// Resets the group indexes only; since the stub never groups rows, the shown rows do not
        /// change.
        /// </summary>
        public void ClearGrouping() { foreach (var c in Columns) c.GroupIndex = -1; }
        public void ShowFilterEditor(GridColumn column) => UkazEditorFiltra(column);
        public void ShowFilterPopup(GridColumn column) { }
        public void ApplyColumnsFilter() => ColumnFilterChanged?.Invoke(this, EventArgs.Empty);
        public List<GridColumn> SortedColumns2 => Columns.Where(c => c.SortOrder != ColumnSortOrder.None).OrderBy(c => c.SortIndex).ToList();
        public GridColumnReadOnlyCollection SortedColumns => new GridColumnReadOnlyCollection(Columns.Where(c => c.SortOrder != ColumnSortOrder.None).OrderBy(c => c.SortIndex));
        public GridColumnReadOnlyCollection GroupedColumns => new GridColumnReadOnlyCollection(Columns.Where(c => c.GroupIndex >= 0).OrderBy(c => c.GroupIndex));
        public int GroupCount => Columns.Count(c => c.GroupIndex >= 0);
        public GridColumnReadOnlyCollection VisibleColumns => new GridColumnReadOnlyCollection(Columns.Where(c => c.Visible).OrderBy(c => c.VisibleIndex));
        public GridColumn GetVisibleColumn(int visibleIndex) { var v = VisibleColumns; return visibleIndex >= 0 && visibleIndex < v.Count ? v[visibleIndex] : null; }
        public GridColumn GetNearestCanFocusedColumn(GridColumn c) => c;
        /// <summary>
        /// Column widths stay as they are in this stub, unlike DevExpress, where BestFitColumns
        /// sizes columns to their content.
        /// </summary>
        public virtual void BestFitColumns() { }
        public void BestFitColumns(bool b) { }
        /// <summary>
        /// Only the text is stored and the focus does not move, unlike DevExpress, where
        /// incremental search focuses the first matching row.
        /// </summary>
        public void StartIncrementalSearch(string text) { incrementalText = text ?? ""; }
        public void StopIncrementalSearch() { incrementalText = ""; }
        public string GetFilterDisplayText(ViewFilter f) => activeFilterString;
        /// <summary>
        /// No customization form is opened in this stub, unlike the real views.
        /// </summary>
        public virtual void ShowCustomization() { }
        public virtual void HideCustomization() { }
        public void ColumnsCustomization() => ShowCustomization();
        public void ColumnsCustomization(Point p) => ShowCustomization();
        public Rectangle CustomizationFormBounds { get; set; }
        public virtual void CheckRecreateDataController() { }
        public bool CanSortColumn(GridColumn c) => true;
        public bool CanGroupColumn(GridColumn c) => true;
        public bool CanResizeColumn(GridColumn c) => true;
        /// <summary>
        /// Only the selected rows' display texts are copied, one tab-separated line per row. No
        /// header line is written, and CopyToClipboardWithColumnHeaders is ignored, unlike
        /// DevExpress.
        /// </summary>
        public void CopyToClipboard() { var sb = new System.Text.StringBuilder(); foreach (var h in GetSelectedRows()) sb.AppendLine(string.Join("\t", VisibleColumns.Select(c => GetRowCellDisplayText(h, c)))); if (sb.Length > 0) try { Clipboard.SetText(sb.ToString()); } catch { } }
        public void SynchronizeClones() { }
        public void SynchronizeVisual(BaseView v) { }
        public void SynchronizeData(BaseView v) { }
        /// <summary>
        /// Column errors are not kept here, so HasColumnErrors stays false, unlike DevExpress,
        /// which records and shows them.
        /// </summary>
        public void SetColumnError(GridColumn column, string errorText) { }
        public void SetColumnError(GridColumn column, string errorText, XtraEditors.DXErrorProvider.ErrorType errorType) { }
        public bool HasColumnErrors => false;
        public void ClearColumnErrors() { }
        internal void ExportToCsvLike(string path, string sep)
        {
            var cols = VisibleColumns;
            var lines = new List<string> { string.Join(sep, cols.Select(c => c.GetCaption())) };
            for (int h = 0; h < RowCount; h++) lines.Add(string.Join(sep, cols.Select(c => GetRowCellDisplayText(h, c))));
            File.WriteAllLines(path, lines);
        }
        internal object RowAt(int h) => GetRow(h);
        protected override string SaveLayoutText()
        {
            var x = new System.Xml.Linq.XElement("XtraSerializer", new System.Xml.Linq.XAttribute("version", "1.0"), new System.Xml.Linq.XAttribute("application", ViewName));
            foreach (var c in Columns) x.Add(new System.Xml.Linq.XElement("Column", new System.Xml.Linq.XAttribute("Name", c.Name ?? ""), new System.Xml.Linq.XAttribute("FieldName", c.FieldName ?? ""), new System.Xml.Linq.XAttribute("VisibleIndex", c.VisibleIndex), new System.Xml.Linq.XAttribute("Width", c.Width), new System.Xml.Linq.XAttribute("SortOrder", c.SortOrder), new System.Xml.Linq.XAttribute("Caption", c.Caption ?? "")));
            x.Add(new System.Xml.Linq.XElement("ActiveFilterString", ActiveFilterString));
            x.Add(FormatConditionsToXml());
            return x.ToString();
        }
        protected override void RestoreLayoutText(string text)
        {
            System.Xml.Linq.XElement x;
            try { x = System.Xml.Linq.XElement.Parse(text); } catch { return; }
            var ver = (string)x.Attribute("LayoutVersion");
            foreach (var e in x.Elements("Column"))
            {
                var c = Columns.ColumnByName((string)e.Attribute("Name")) ?? Columns.ColumnByFieldName((string)e.Attribute("FieldName"));
                if (c == null) { if ((RestoreOptions ?? OptionsLayout).Columns.RemoveOldColumns) continue; c = Columns.AddField((string)e.Attribute("FieldName")); c.Name = (string)e.Attribute("Name"); c.Caption = (string)e.Attribute("Caption"); }
                c.VisibleIndex = (int)e.Attribute("VisibleIndex"); c.Width = (int)e.Attribute("Width");
                if (Enum.TryParse<ColumnSortOrder>((string)e.Attribute("SortOrder"), out var so)) c.SortOrder = so;
            }
            ActiveFilterString = (string)x.Element("ActiveFilterString") ?? "";
            FormatConditionsFromXml(x.Element("FormatConditions"));
            OnDataChanged();
        }
    }
    public partial class RowAllowEventArgs : EventArgs { public RowAllowEventArgs(int rowHandle, bool allow) { RowHandle = rowHandle; Allow = allow; } public int RowHandle { get; } public bool Allow { get; set; } }
    public delegate void RowAllowEventHandler(object sender, RowAllowEventArgs e);
    public partial class ViewFilter
    {
        readonly ColumnView view;
        public ViewFilter(ColumnView v) { view = v; }
        public string Expression => view.ActiveFilterString;
        public CriteriaOperator Criteria => view.ActiveFilterCriteria;
        public bool IsEmpty => string.IsNullOrEmpty(view.ActiveFilterString);
        public void Clear() => view.ActiveFilterString = "";
        public void NonColumnFilter2() { }
        public string NonColumnFilter { get => view.ActiveFilterString; set => view.ActiveFilterString = value; }
        public CriteriaOperator NonColumnFilterCriteria { get => view.ActiveFilterCriteria; set => view.ActiveFilterCriteria = value; }
        /// <summary>
        /// Adding and removing column filters changes nothing here; the filter lives only in the
        /// view's ActiveFilterString.
        /// </summary>
        public void Add(GridColumn column, ColumnFilterInfo info) { }
        public void Remove(GridColumn column) { }
        public int Count => IsEmpty ? 0 : 1;
    }
    public partial class BaseViewInfo { public Rectangle Bounds { get; set; } }
    public partial class CustomDrawObjectEventArgs : EventArgs { public GraphicsCache Cache { get; set; } public Graphics Graphics => Cache?.Graphics; public Rectangle Bounds { get; set; } public bool Handled { get; set; } public AppearanceObject Appearance { get; } = new AppearanceObject(); public Utils.Drawing.ObjectInfoArgs Info { get; set; } public void DefaultDraw() { } }
    public partial class RowObjectCustomDrawEventArgs : CustomDrawObjectEventArgs { public int RowHandle { get; set; } }
}
namespace DevExpress.XtraGrid.Views.Base.Handler { public partial class BaseViewHandler { public BaseViewHandler(Base.BaseView v) { View = v; } public Base.BaseView View { get; } protected virtual void OnKeyDown(System.Windows.Forms.KeyEventArgs e) { } internal void RaiseKeyDown(System.Windows.Forms.KeyEventArgs e) => OnKeyDown(e); } }
namespace DevExpress.XtraGrid.Views.Base.ViewInfo { public partial class BaseViewInfo : Base.BaseViewInfo { } }
namespace DevExpress.Data.Filtering { public enum FilterEditorViewMode2 { Visual, Text, VisualAndText, TextAndVisual } }
