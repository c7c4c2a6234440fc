// Stand-in for the groups and items of the DevExpress ASP.NET nav bar (ASPxNavBar) as its markup declares them; the
// nav bar shows the groups' items as its own (ASPxNavBar.Items).
using System.Collections.Generic;
using System.Web.UI;

namespace DevExpress.Web.ASPxNavBar
{
    public class NavBarItem : DevExpress.Web.ASPxMenu.MenuItem { }

    [ParseChildren(true)]
    public class NavBarGroup
    {
        public string Text { get; set; }
        public string Name { get; set; }
        public bool Expanded { get; set; } = true;
        public DevExpress.Web.ASPxMenu.MenuItemCollection Items { get; } = new DevExpress.Web.ASPxMenu.MenuItemCollection();
    }

    public class NavBarGroupCollection : List<NavBarGroup> { }
}
