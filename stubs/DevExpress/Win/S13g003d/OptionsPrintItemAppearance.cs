// Stands in for OptionsPrintItem.AppearanceItem and AppearanceGroupCaption (DevExpress.XtraLayout): the look of a layout
// item's control and of a group's caption when the layout is printed (003's EditPracovnyPomer2, ImportUdajovEcosun,
// TlacakKmenZamest and TlacakVyberZS designers set them); kept, printing uses them as set. s15 g003h: on OptionsPrintBase,
// which OptionsPrintItem derives from (EditVykazSP's designer casts OptionsPrint to it); AppearanceGroupCaption is the base's.
namespace DevExpress.XtraLayout
{
    public partial class OptionsPrintBase
    {
        public DevExpress.Utils.AppearanceObject AppearanceItem { get; } = new DevExpress.Utils.AppearanceObject();
    }
}
