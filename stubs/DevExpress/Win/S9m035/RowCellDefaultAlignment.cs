// Stands in for DevExpress.XtraGrid.Views.Base.RowCellAlignmentEventArgs and GridView.RowCellDefaultAlignment (035's
// inspection lists centre the interval column): raised while a cell is formatted; the alignment the handler sets is
// the cell's alignment unless the cell's appearance sets one.
using System;
using DevExpress.Utils;
using DevExpress.XtraGrid.Columns;

namespace DevExpress.XtraGrid.Views.Base
{
    public delegate void RowCellAlignmentEventHandler(object sender, RowCellAlignmentEventArgs e);

    public class RowCellAlignmentEventArgs : EventArgs
    {
        public RowCellAlignmentEventArgs(int rowHandle, GridColumn column, HorzAlignment horzAlignment) { RowHandle = rowHandle; Column = column; HorzAlignment = horzAlignment; }
        public int RowHandle { get; }
        public GridColumn Column { get; }
        public HorzAlignment HorzAlignment { get; set; }
    }
}

namespace DevExpress.XtraGrid.Views.Grid
{
    public partial class GridView
    {
        public event Base.RowCellAlignmentEventHandler RowCellDefaultAlignment;

        /// <summary>The alignment RowCellDefaultAlignment's handlers give a cell (Default when none is set).</summary>
        internal HorzAlignment DefaultCellAlignment(int rowHandle, GridColumn column)
        {
            if (RowCellDefaultAlignment == null) return HorzAlignment.Default;
            var a = new Base.RowCellAlignmentEventArgs(rowHandle, column, HorzAlignment.Default);
            RowCellDefaultAlignment(this, a);
            return a.HorzAlignment;
        }
    }
}
