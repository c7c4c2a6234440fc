// Stands in for OptionsPrintItem.AppearanceItem and AppearanceGroupCaption (DevExpress.XtraLayout): the look of a layout
// item's control and of a group's caption when the layout is printed (003's EditPracovnyPomer2, ImportUdajovEcosun,
// TlacakKmenZamest and TlacakVyberZS designers set them); kept, printing uses them as set.
namespace DevExpress.XtraLayout
{
    public partial class OptionsPrintItem
    {
        public DevExpress.Utils.AppearanceObject AppearanceItem { get; } = new DevExpress.Utils.AppearanceObject();
        public DevExpress.Utils.AppearanceObject AppearanceGroupCaption { get; } = new DevExpress.Utils.AppearanceObject();
    }
}
