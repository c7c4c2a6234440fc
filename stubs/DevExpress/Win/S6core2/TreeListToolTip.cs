// Stand-in for DevExpress.XtraTreeList.ViewInfo.TreeListCellToolTipInfo: the object a tree cell's tooltip stands
// for (its node and column); the tooltip controller keeps it as the tooltip's owner.
using DevExpress.XtraTreeList.Columns;
using DevExpress.XtraTreeList.Nodes;

namespace DevExpress.XtraTreeList.ViewInfo
{
    public partial class TreeListCellToolTipInfo
    {
        public TreeListCellToolTipInfo(TreeListNode node, TreeListColumn column, object info) { Node = node; Column = column; Info = info; }
        public TreeListNode Node { get; }
        public TreeListColumn Column { get; }
        public object Info { get; }
        public override bool Equals(object obj) => obj is TreeListCellToolTipInfo o && o.Node == Node && o.Column == Column;
        public override int GetHashCode() => (Node?.GetHashCode() ?? 0) ^ (Column?.GetHashCode() ?? 0);
    }
}
