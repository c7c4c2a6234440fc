// s17 g002x: members 002's shop sale window (EditShopPredaj.17) uses: the grid popup arguments built from a point (the
// window opens its price/summary menus from the keyboard at a point of the grid), and a bar link's CanVisible.
using System.Drawing;

namespace DevExpress.XtraGrid.Views.Grid
{
    public partial class PopupMenuShowingEventArgs
    {
        /// <summary>As DevExpress: the menu shown at a point (in the grid's client coordinates) rather than at a hit.</summary>
        public PopupMenuShowingEventArgs(GridMenuType menuType, Menu.GridViewMenu menu, Point point, bool allow)
            : this(menuType, menu, new DevExpress.XtraGrid.Views.Grid.ViewInfo.GridHitInfo { HitPoint = point }, allow) { }
    }
}

namespace DevExpress.XtraBars
{
    public partial class BarItemLink
    {
        /// <summary>As DevExpress: the link can be shown (the link is visible and its item is not hidden).</summary>
        public bool CanVisible => Visible && Item != null && Item.Visibility != BarItemVisibility.Never
                                  && Item.Visibility != BarItemVisibility.OnlyInCustomizing;
    }
}
