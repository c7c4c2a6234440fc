// Stands in for OptionsPrintItem.AppearanceItemCaption (DevExpress.XtraLayout): the look of a layout item's caption
// when the layout is printed (EditKurzovyList's designer sets its font); kept, printing uses it as set.
namespace DevExpress.XtraLayout
{
    public partial class OptionsPrintItem
    {
        // s15 g003h: AppearanceItemCaption is now OptionsPrintBase's, which this class derives from
    }
}
