// g002g: members 002's stock card panel (uPanelGridKarta, GridKarta) uses that the stand-in lacked (one small file, to keep merges apart).
using System.Collections.Generic;
using System.Linq;
using System.Windows.Forms;
namespace DevExpress.XtraBars
{
    public partial class ItemClickEventArgs
    {
        /// <summary>As DevExpress: the item, its link and the mouse button that clicked it (code raising a click by hand passes None).</summary>
        public ItemClickEventArgs(BarItem item, BarItemLink link, MouseButtons button) : this(item, link) { Button = button; }
        public MouseButtons Button { get; }
    }
}
namespace DevExpress.XtraEditors.Repository
{
    public partial class RepositoryItemPopupContainerEdit
    {
        /// <summary>Whether the user may resize the popup (kept as set; the stand-in's popups keep their size).</summary>
        public bool PopupSizeable { get; set; } = true;
        /// <summary>Whether the popup control's own minimum size bounds the popup (kept as set).</summary>
        public bool UsePopupControlMinSize { get; set; }
    }
}
namespace DevExpress.XtraGrid.Views.Base
{
    public partial class BaseView
    {
        /// <summary>Posts the active editor's value; a view without editors has none to post (ColumnView overrides it).</summary>
        public virtual bool PostEditor() => true;
    }
}
namespace DevExpress.XtraLayout.Utils
{
    /// <summary>LayoutControl.Items, as DevExpress types it: the control's items (root first) with FindByName (002's uPanelPredajneCeny).</summary>
    public partial class ReadOnlyItemCollection : List<BaseLayoutItem>
    {
        public ReadOnlyItemCollection(IEnumerable<BaseLayoutItem> items) : base(items) { }
        /// <summary>The item of that name, or null.</summary>
        public BaseLayoutItem FindByName(string name) => this.FirstOrDefault(x => x.Name == name);
    }
}
