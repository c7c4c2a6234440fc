// g002c: members 002's windows use that the stand-in lacked (one small file, to keep merges apart).
namespace DevExpress.XtraGrid.Views.Grid.ViewInfo
{
    public partial class GridViewInfo
    {
        /// <summary>The height of one data row: the view's RowHeight when set, else the minimum row height.</summary>
        public int ColumnRowHeight => View != null && View.RowHeight > 0 ? View.RowHeight : MinRowHeight;
    }
}
