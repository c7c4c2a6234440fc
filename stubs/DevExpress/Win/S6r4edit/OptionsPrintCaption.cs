// Stands in for OptionsPrintItem.AppearanceItemCaption (DevExpress.XtraLayout): the look of a layout item's caption
// when the layout is printed (EditKurzovyList's designer sets its font); kept, printing uses it as set.
namespace DevExpress.XtraLayout
{
    public partial class OptionsPrintItem
    {
        public DevExpress.Utils.AppearanceObject AppearanceItemCaption { get; } = new DevExpress.Utils.AppearanceObject();
    }
}
