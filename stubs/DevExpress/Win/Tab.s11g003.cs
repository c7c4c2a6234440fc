// XtraTabControl's Selected event (DevExpress: TabPageEventHandler, the page and its index), which 003's GridKmenN
// handles; raised when the Windows Forms TabControl reports a page selected.
using System;
using System.Windows.Forms;

namespace DevExpress.XtraTab
{
    public enum TabPageAction { Selecting, Selected, Deselecting, Deselected }
    public partial class TabPageEventArgs : EventArgs
    {
        public TabPageEventArgs(XtraTabPage page, int pageIndex, TabPageAction action) { Page = page; PageIndex = pageIndex; Action = action; }
        public XtraTabPage Page { get; }
        public int PageIndex { get; }
        public TabPageAction Action { get; }
    }
    public delegate void TabPageEventHandler(object sender, TabPageEventArgs e);
    public partial class XtraTabControl
    {
        public new event TabPageEventHandler Selected;
        protected override void OnSelected(TabControlEventArgs e)
        {
            base.OnSelected(e);
            Selected?.Invoke(this, new TabPageEventArgs(e.TabPage as XtraTabPage, e.TabPageIndex, TabPageAction.Selected));
        }
    }
}
