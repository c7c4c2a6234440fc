// Stands in for DevExpress XtraLayout (tabbed groups): designer code of the users' screens adds tab pages as BaseLayoutItem arrays.
namespace DevExpress.XtraLayout
{
    public partial class TabbedGroupPageCollection
    {
        public void AddRange(BaseLayoutItem[] items) { foreach (var i in items) Add((LayoutGroup)i); }
    }
}
