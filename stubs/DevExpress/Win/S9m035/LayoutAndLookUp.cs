// Stands in for DevExpress.XtraLayout.Utils.BaseItemCollection (the base of a layout group's Items, which 035's
// designers cast to before AddRange) and RepositoryItemPopupBase.AllowDropDownWhenReadOnly (kept as set).
using DevExpress.Utils;

namespace DevExpress.XtraLayout.Utils
{
    public class BaseItemCollection
    {
        /// <summary>Adds the items to the group whose collection this is.</summary>
        public void AddRange(BaseLayoutItem[] items)
        {
            // n035: a tabbed group's pages are cast to this base as well (EditPoziarnyUzaver's designer)
            if (this is TabbedGroupPageCollection pages) { foreach (var i in items) pages.Add((LayoutGroup)i); return; }
            foreach (var i in items) ((LayoutGroupItemCollection)this).Add(i);
        }
    }
}

namespace DevExpress.XtraLayout
{
    public partial class LayoutGroupItemCollection : Utils.BaseItemCollection { }
}

namespace DevExpress.XtraEditors.Repository
{
    public partial class RepositoryItemPopupBase
    {
        public DefaultBoolean AllowDropDownWhenReadOnly { get; set; } = DefaultBoolean.Default;
    }
}
