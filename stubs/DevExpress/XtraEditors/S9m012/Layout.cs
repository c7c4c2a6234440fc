// m012: members the 012 Pu/Ju windows' designers set that the stand-in lacked; they keep what is set (appearance
// and customization options, as PLAN.md has them): a tabbed group's header fill, a layout item's drag option and
// content alignment, the grid filter pop-up's options, a marquee bar's stopped state, and whether an editor's
// value change comes from its data binding (the stand-in's editors report a user's change: False).
using DevExpress.Utils;

namespace DevExpress.XtraLayout
{
    public enum ItemDragDropMode { Default, Allow, Disabled }
    public partial class BaseLayoutItemCustomizationOptions
    {
        public ItemDragDropMode AllowDrag { get; set; }
        public ItemDragDropMode AllowDrop { get; set; }
    }
    public partial class BaseLayoutItem
    {
        public BaseLayoutItemCustomizationOptions OptionsCustomization { get; } = new BaseLayoutItemCustomizationOptions();
    }
    public partial class LayoutControlItem
    {
        public VertAlignment ContentVertAlignment { get; set; }
    }
    public partial class TabbedControlGroup
    {
        public DefaultBoolean HeaderAutoFill { get; set; }
    }
}
namespace DevExpress.XtraGrid.Views.Base
{
    public partial class ColumnViewOptionsFilter
    {
        public bool ShowAllTableValuesInCheckedFilterPopup { get; set; } = true;
        public bool AllowMultiSelectInCheckedFilterPopup { get; set; } = true;
    }
}
namespace DevExpress.XtraEditors.Repository
{
    public partial class RepositoryItemMarqueeProgressBar
    {
        public bool Stopped { get; set; }
    }
}
namespace DevExpress.XtraEditors.Controls
{
    public partial class ChangingEventArgs
    {
        public bool IsBoundUpdatingEditValue { get; set; }
    }
}
