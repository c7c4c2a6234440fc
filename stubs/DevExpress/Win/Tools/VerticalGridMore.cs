// Stands in for members of DevExpress.XtraVerticalGrid the column-settings panel uses: rows found and moved through all levels, top-level rows, row images.
using System;
using System.Collections.Generic;
using System.Linq;
using System.Windows.Forms;
using DevExpress.XtraVerticalGrid.Rows;

namespace DevExpress.XtraVerticalGrid.Rows
{
    public partial class RowProperties { public int ImageIndex { get; set; } = -1; }
    public abstract partial class BaseRow : IDisposable
    {
        internal VGridControlBase Grid;
        /// <summary>Takes the row out of the grid it is in.</summary>
        public void Dispose() => Grid?.RemoveRow(this);
    }
}

namespace DevExpress.XtraVerticalGrid
{
    public abstract partial class VGridControlBase
    {
        public ImageList ImageList { get; set; }
        /// <summary>The rows not fixed at the top: here every top-level row.</summary>
        public VGridRows NotFixedRows { get { foreach (var r in Rows) r.Grid = this; return Rows; } }
        /// <summary>The row of the field, searched through all levels.</summary>
        public BaseRow GetRowByFieldName(string fieldName) { var r = Rows.GetRowByFieldName(fieldName); if (r != null) r.Grid = this; return r; }
        static IEnumerable<BaseRow> All(IEnumerable<BaseRow> rows) => rows.SelectMany(r => new[] { r }.Concat(All(r.ChildRows)));
        /// <summary>Moves the row under dest, first (before) or last among its children; a row is never moved under itself.</summary>
        public void MoveRow(BaseRow row, BaseRow dest, bool before)
        {
            if (row == null || dest == null || row == dest || All(row.ChildRows).Contains(dest)) return;
            RemoveRow(row);
            if (before) dest.ChildRows.Insert(0, row); else dest.ChildRows.Add(row);
            row.Grid = this;
        }
        internal void RemoveRow(BaseRow row)
        {
            if (Rows.Remove(row)) return;
            foreach (var p in All(Rows).ToList()) if (p.ChildRows.Remove(row)) return;
        }
    }
}
