// Stands in for XtraLayout's LayoutGroup.Add(BaseLayoutItem) (DevExpress.XtraLayout): adds an item to the group like
// AddItem (021 VyberWebObchodovClickEshopDialog builds its layout with it).
namespace DevExpress.XtraLayout
{
    public partial class LayoutGroup
    {
        public void Add(BaseLayoutItem item) => AddItem(item);
    }
}
