// s15 g003h: what 003's EditRZD2025 designer sets on its layout groups (ItemIndex, the group's Appearance and the
// appearance of its items, ItemAppearances.Appearance): kept as set.
namespace DevExpress.XtraLayout
{
    using DevExpress.Utils;
    public partial class LayoutGroup
    {
        public int ItemIndex { get; set; }
        public AppearanceObject Appearance { get; } = new AppearanceObject();
        public LayoutGroupItemAppearances ItemAppearances { get; } = new LayoutGroupItemAppearances();
    }
    public partial class LayoutGroupItemAppearances { public AppearanceObject Appearance { get; } = new AppearanceObject(); }
}
namespace DevExpress.XtraLayout
{
    // s15 g003h: an item's print options are print options (003's EditVykazSP designer casts OptionsPrint to the base)
    public partial class OptionsPrintItem : OptionsPrintBase { }
}
namespace DevExpress.Utils
{
    // s15 g003h: EditRZD2025's designer sets it on a layout group's appearance; kept as set
    public partial class AppearanceOptions { public bool UseRightToLeft { get; set; } }
}
