// Stands in for DevExpress members that 014's central classes (ParametreBase, uPanelGridFileSelneRix, TlacakForm) use:
// TreeList header filter button mode, TreeList drag-and-drop options and drag image event (the grid group-row members are in S6upanel2/GroupRows.cs).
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

namespace DevExpress.XtraBars.Alerter
{
    public partial class AlertInfo
    {
        // Caption, text, the text shown while the mouse is over the alert, image (frmMDIEcoSunMain's message alerts).
        public AlertInfo(string caption, string text, string hotTrackedText, System.Drawing.Image image) : this(caption, text, image) { HotTrackedText = hotTrackedText; }
    }
}
