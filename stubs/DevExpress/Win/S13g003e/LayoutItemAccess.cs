// Stands in for LayoutGroup's indexer (VB: Item(index), the group's item at that position; 003 uPanelDisplayMzdy pads the
// item it has just added) and LayoutControlItem.BestFitWeight (the item's share when the layout is best-fitted; set by
// 003 InfoKartaObcanaEUvznik's designer; kept, the stand-in's BestFit does no sizing).
namespace DevExpress.XtraLayout
{
    public partial class LayoutGroup
    {
        public BaseLayoutItem this[int index] => Items[index];
    }
    public partial class LayoutControlItem
    {
        public int BestFitWeight { get; set; } = 100;
    }
}
