// Stands in for DevExpress.XtraGrid.ColumnSortMode (how a grid or tree list column sorts: by value or by its display
// text), the tree list column's SortMode, and DevExpress.XtraTreeList.TreeListDragDropSource (the source type a
// DragDropBehavior is created for on a tree list). Written for 014 uPanelStromKarty.
using System;

namespace DevExpress.XtraGrid
{
    public enum ColumnSortMode { Default, Value, DisplayText, Custom }
}

namespace DevExpress.XtraTreeList
{
    /// <summary>The drag-and-drop source of a tree list (named by DragDropBehavior.Create).</summary>
    public partial class TreeListDragDropSource { }
}

namespace DevExpress.XtraTreeList.Columns
{
    public partial class TreeListColumn
    {
        /// <summary>How the column sorts (kept as set).</summary>
        public XtraGrid.ColumnSortMode SortMode { get; set; }
    }
}
