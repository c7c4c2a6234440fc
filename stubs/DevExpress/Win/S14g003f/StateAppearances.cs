// s14 g003f: the appearance states of a bar item under the name the designers cast ItemAppearance to
// (003 EditPracovnyPomer2, 002 uPanelKartaPohybyZaSklady5: CType(item.ItemAppearance, StateAppearances).Normal...).
namespace DevExpress.XtraBars
{
    using DevExpress.Utils;
    public partial class StateAppearances : BaseAppearanceCollection
    {
        public AppearanceObject Normal => Get("Normal");
        public AppearanceObject Hovered => Get("Hovered");
        public AppearanceObject Pressed => Get("Pressed");
        public AppearanceObject Disabled => Get("Disabled");
    }
}
