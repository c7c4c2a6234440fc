// g002e: members 002's windows use that the stand-in lacked (one small file, to keep merges apart).
using System;
using System.Windows.Forms;
using DevExpress.XtraGrid.Columns;
using DevExpress.XtraTreeList.Columns;
using DevExpress.XtraTreeList.Nodes;

namespace DevExpress.Utils
{
    /// <summary>Before a saved layout is restored: Allow = false keeps the current one; PreviousVersion is the saved layout's version.</summary>
    public partial class LayoutAllowEventArgs : EventArgs { public bool Allow { get; set; } = true; public string PreviousVersion { get; set; } }
}
namespace DevExpress.XtraTreeList
{
    /// <summary>The text a tree cell shows; a handler may replace DisplayText.</summary>
    public partial class CustomColumnDisplayTextEventArgs : EventArgs
    {
        public CustomColumnDisplayTextEventArgs(TreeListNode node, TreeListColumn column, object value, string displayText) { Node = node; Column = column; Value = value; DisplayText = displayText; }
        public TreeListNode Node { get; }
        public TreeListColumn Column { get; }
        public object Value { get; }
        public string DisplayText { get; set; }
    }
    public delegate void CustomColumnDisplayTextEventHandler(object sender, CustomColumnDisplayTextEventArgs e);
    public partial class TreeList
    {
        public event CustomColumnDisplayTextEventHandler CustomColumnDisplayText;
        /// <summary>Lets the handlers of CustomColumnDisplayText change a cell's text (TreeListNode.GetDisplayText).</summary>
        internal string RaiseCustomColumnDisplayText(TreeListNode node, TreeListColumn column, object value, string text)
        {
            if (CustomColumnDisplayText == null || column == null) return text;
            var e = new CustomColumnDisplayTextEventArgs(node, column, value, text);
            CustomColumnDisplayText(this, e);
            return e.DisplayText;
        }
    }
}
namespace DevExpress.XtraGrid.Views.Grid
{
    /// <summary>Whether two vertically adjacent cells of a column are merged (OptionsView.AllowCellMerge); Handled = the handler decided.</summary>
    public partial class CellMergeEventArgs : EventArgs
    {
        public CellMergeEventArgs(int rowHandle1, int rowHandle2, GridColumn column, object cellValue1, object cellValue2) { RowHandle1 = rowHandle1; RowHandle2 = rowHandle2; Column = column; CellValue1 = cellValue1; CellValue2 = cellValue2; Merge = Equals(cellValue1, cellValue2); }
        public int RowHandle1 { get; }
        public int RowHandle2 { get; }
        public GridColumn Column { get; }
        public object CellValue1 { get; }
        public object CellValue2 { get; }
        public bool Merge { get; set; }
        public bool Handled { get; set; }
    }
    public delegate void CellMergeEventHandler(object sender, CellMergeEventArgs e);
    public partial class GridView
    {
        /// <summary>Asked for adjacent cells when cells are merged; the stand-in draws no merged cells, so it is not raised.</summary>
        public event CellMergeEventHandler CellMerge;
    }
}
namespace DevExpress.XtraGrid.Views.Tile
{
    /// <summary>A tile is dragged (OptionsDragDrop.AllowDrag): the row of the dragged tile.</summary>
    public partial class ItemDragEventArgs : EventArgs { public ItemDragEventArgs(int rowHandle) { RowHandle = rowHandle; } public int RowHandle { get; } }
    public delegate void ItemDragEventHandler(object sender, ItemDragEventArgs e);
    /// <summary>Before a dragged tile is dropped; Handled = the view does not move the tile itself.</summary>
    public partial class BeforeItemDropEventArgs : EventArgs
    {
        public BeforeItemDropEventArgs(int rowHandle, object prevGroupColumnValue, object groupColumnValue) { RowHandle = rowHandle; PrevGroupColumnValue = prevGroupColumnValue; GroupColumnValue = groupColumnValue; }
        public int RowHandle { get; }
        public object PrevGroupColumnValue { get; }
        public object GroupColumnValue { get; }
        public bool Handled { get; set; }
    }
    public delegate void BeforeItemDropEventHandler(object sender, BeforeItemDropEventArgs e);
    /// <summary>A tile was dropped: its group (column) value before and after.</summary>
    public partial class ItemDropEventArgs : EventArgs
    {
        public ItemDropEventArgs(int rowHandle, object prevGroupColumnValue, object groupColumnValue) { RowHandle = rowHandle; PrevGroupColumnValue = prevGroupColumnValue; GroupColumnValue = groupColumnValue; }
        public int RowHandle { get; }
        public object PrevGroupColumnValue { get; }
        public object GroupColumnValue { get; }
    }
    public delegate void ItemDropEventHandler(object sender, ItemDropEventArgs e);
    public partial class TileView
    {
        /// <summary>Tile drag and drop; the stand-in has no mouse dragging of tiles, so these are not raised.</summary>
        public event ItemDragEventHandler ItemDrag;
        public event BeforeItemDropEventHandler BeforeItemDrop;
        public event ItemDropEventHandler ItemDrop;
        /// <summary>A context button of a tile was clicked (DataItem = the TileViewItem); the stand-in draws no context buttons, so these are not raised.</summary>
        public event EventHandler<Utils.ContextItemClickEventArgs> ContextButtonClick;
        public event TileViewContextButtonCustomizeEventHandler ContextButtonCustomize;
    }
    /// <summary>Before a tile's context button is shown: the button (Item) and the tile's row.</summary>
    public partial class TileViewContextButtonCustomizeEventArgs : EventArgs
    {
        public TileViewContextButtonCustomizeEventArgs(Utils.ContextItem item, int rowHandle) { Item = item; RowHandle = rowHandle; }
        public Utils.ContextItem Item { get; }
        public int RowHandle { get; }
    }
    public delegate void TileViewContextButtonCustomizeEventHandler(object sender, TileViewContextButtonCustomizeEventArgs e);
}
namespace DevExpress.XtraLayout
{
    public partial class LayoutControl
    {
        /// <summary>How the control sizes itself when AutoSize is on (the Control's own setting).</summary>
        public AutoSizeMode AutoSizeMode { get => GetAutoSizeMode(); set => SetAutoSizeMode(value); }
    }
}
namespace DevExpress.XtraEditors
{
    /// <summary>How wide a dropdown opens: by its content, or as wide as the editor.</summary>
    public enum PopupWidthMode { Default, ContentWidth, UseEditorWidth }
}
namespace DevExpress.XtraEditors.Repository
{
    public partial class RepositoryItemGridLookUpEdit { public XtraEditors.PopupWidthMode PopupWidthMode { get; set; } }
}
namespace DevExpress.XtraRichEdit
{
    public partial class HtmlDocumentExporterOptions
    {
        /// <summary>Whether the document's default character properties are written to the CSS.</summary>
        public bool DefaultCharacterPropertiesExportToCss { get; set; } = true;
        /// <summary>Whether fonts missing on the machine are written under their substitutes' names.</summary>
        public bool UseFontSubstitution { get; set; } = true;
    }
}
namespace DevExpress.Utils
{
    public partial class ImageCollection
    {
        /// <summary>An image collection given where an ImageList is asked (a button's ImageList with its ImageIndex): its images.</summary>
        public static implicit operator System.Windows.Forms.ImageList(ImageCollection c) => c?.ImageList;
    }
}
namespace DevExpress.XtraEditors
{
    /// <summary>How a radio group lays out its items (RepositoryItemRadioGroup.ItemsLayout).</summary>
    public enum RadioGroupItemsLayout { Default, Column, Flow }
}
namespace DevExpress.XtraGrid.Views.Base
{
    public partial class CellValueChangedEventArgs
    {
        /// <summary>The cell's value before the change (GridView.SetRowCellValue reads it first).</summary>
        public object OldValue { get; internal set; }
    }
}
namespace DevExpress.XtraBars
{
    public partial class BarButtonItem
    {
        /// <summary>The item's width when shown large in a ribbon (kept as set; the stand-in's bars size items by text).</summary>
        public int LargeWidth { get; set; }
    }
}
namespace DevExpress.XtraEditors.Controls
{
    public partial class RadioGroupItem
    {
        /// <summary>An item with a name (the designer's fifth argument) besides value, text, enabled and tag.</summary>
        public RadioGroupItem(object value, string description, bool enabled, object tag, string name) : this(value, description, enabled, tag) { Name = name; }
        public string Name { get; set; }
    }
}
namespace DevExpress.Data
{
    public partial class BaseGridController
    {
        System.Func<string, System.Collections.Generic.IEnumerable<object>> shownValues;
        /// <summary>Ties the controller to the grid view whose rows it reads (GridView.DataController).</summary>
        internal BaseGridController ForView(XtraGrid.Views.Grid.GridView view)
        {
            shownValues = f => System.Linq.Enumerable.Select(System.Linq.Enumerable.Range(0, view.RowCount), i => view.GetRowCellValue(i, f));
            return this;
        }
        /// <summary>The distinct values of a column over the view's rows (at most maxCount when above 0), in row order.</summary>
        public object[] GetUniqueColumnValues(string fieldName, int maxCount, bool includeFilteredOut = false)
        {
            var v = System.Linq.Enumerable.Distinct(shownValues?.Invoke(fieldName) ?? new object[0]);
            return System.Linq.Enumerable.ToArray(maxCount > 0 ? System.Linq.Enumerable.Take(v, maxCount) : v);
        }
    }
}
namespace DevExpress.XtraGrid.Views.Base
{
    public partial class ColumnView
    {
        string incrementalText = "";
        /// <summary>The text of the incremental search in progress (StartIncrementalSearch); empty when none runs.</summary>
        public string GetIncrementalText() => incrementalText;
    }
}
namespace DevExpress.XtraGrid
{
    /// <summary>A group summary (DevExpress.XtraGrid, where DevExpress has it; was in Views.Grid): shown in a column's group footer.</summary>
    public partial class GridGroupSummaryItem : GridColumnSummaryItem
    {
        public GridGroupSummaryItem() { }
        public GridGroupSummaryItem(Data.SummaryItemType type, string fieldName, Columns.GridColumn showInColumn, string displayFormat) : base(type, fieldName, displayFormat) { ShowInGroupColumnFooter = showInColumn; }
    }
}
namespace DevExpress.XtraGrid.Columns
{
    public partial class GridColumn
    {
        /// <summary>The format of the column's values in group rows (kept as set, as DisplayFormat).</summary>
        public Utils.FormatInfo GroupFormat { get; } = new Utils.FormatInfo();
        /// <summary>The width that fits the content; the stand-in does not measure (BestFitColumns does nothing), so the current width.</summary>
        public int GetBestWidth() => Width;
    }
}
namespace DevExpress.Data
{
    public partial class CustomSummaryEventArgs
    {
        /// <summary>The data row being summed (the row of RowHandle).</summary>
        public object Row { get; set; }
    }
}
namespace DevExpress.XtraGrid.Views.Grid
{
    public partial class GridView
    {
        /// <summary>Recalculates the summaries; the stand-in's views compute none (as UpdateTotalSummary).</summary>
        public void UpdateSummary() { }
    }
}
