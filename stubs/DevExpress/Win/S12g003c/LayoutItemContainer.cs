// Stands in for DevExpress.XtraLayout.LayoutItemContainer's AppearanceGroup: layout groups derive from the item container
// (as in DevExpress), whose group caption appearance the designers set through CType(group, LayoutItemContainer).
using DevExpress.Utils;

namespace DevExpress.XtraLayout
{
    public partial class LayoutItemContainer
    {
        public AppearanceObject AppearanceGroup { get; } = new AppearanceObject();
    }
}
