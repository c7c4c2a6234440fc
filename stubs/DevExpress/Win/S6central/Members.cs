// Stands in for DevExpress members that 014's central classes (ParametreBase, uPanelGridFileSelneRix, TlacakForm) use:
// TreeList header filter button mode, TreeList drag-and-drop options and drag image event, grid group-row info/text.
using System;
using System.Linq;

namespace DevExpress.XtraEditors.Controls
{
    public enum FilterButtonShowMode { Default, Button, SmartTag }
}

namespace DevExpress.XtraTreeList
{
    public partial class TreeListOptionsView
    {
        public XtraEditors.Controls.FilterButtonShowMode HeaderFilterButtonShowMode { get; set; }
    }
    public partial class TreeListOptionsDragAndDrop
    {
        public DragNodesMode DragNodesMode { get; set; }
    }
    public partial class CalcNodeDragImageIndexEventArgs : EventArgs
    {
        public Nodes.TreeListNode Node { get; set; }
        public int ImageIndex { get; set; }
    }
    public delegate void CalcNodeDragImageIndexEventHandler(object sender, CalcNodeDragImageIndexEventArgs e);
    public partial class TreeList
    {
        public TreeListOptionsDragAndDrop OptionsDragAndDrop { get; } = new TreeListOptionsDragAndDrop();
        // Raised while nodes are dragged; the stand-in draws no drag image.
        public event CalcNodeDragImageIndexEventHandler CalcNodeDragImageIndex;
        protected virtual void OnCalcNodeDragImageIndex(CalcNodeDragImageIndexEventArgs e) => CalcNodeDragImageIndex?.Invoke(this, e);
    }
}

namespace DevExpress.XtraGrid.Views.Grid
{
    public enum GroupDrawMode { Default, Standard, Office2003, Office }
    public partial class GridOptionsView
    {
        public bool ShowGroupPanelColumnsAsSingleRow { get; set; }
        public GroupDrawMode GroupDrawMode { get; set; }
    }
    public partial class GridView
    {
        // The summary text of a group row: the group's row count, as the grid shows it by default.
        public string GetGroupSummaryText(int rowHandle) => "(" + GetChildRowCount(rowHandle) + ")";
    }
}

namespace DevExpress.XtraGrid.Views.Grid.ViewInfo
{
    public partial class GridRowInfo : Utils.Drawing.ObjectInfoArgs { }
    public partial class GridGroupRowInfo : GridRowInfo
    {
        public Columns.GridColumn Column { get; set; }
        public string GroupText { get; set; } = "";
        public string GroupValueText { get; set; } = "";
        public object EditValue { get; set; }
    }
}

namespace DevExpress.XtraGrid.Views.Base
{
    public delegate void RowObjectCustomDrawEventHandler(object sender, RowObjectCustomDrawEventArgs e);
}

namespace DevExpress.XtraBars.Alerter
{
    public partial class AlertInfo
    {
        // Caption, text, the text shown while the mouse is over the alert, image (frmMDIEcoSunMain's message alerts).
        public AlertInfo(string caption, string text, string hotTrackedText, System.Drawing.Image image) : this(caption, text, image) { HotTrackedText = hotTrackedText; }
    }
}
