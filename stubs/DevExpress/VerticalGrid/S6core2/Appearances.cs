// Stand-in for DevExpress.XtraVerticalGrid appearances: the grid's row-header and value appearances and a row's own
// appearance; they keep what is set (014 _parEcoSun colours the rows of user settings).
using DevExpress.Utils;

namespace DevExpress.XtraVerticalGrid
{
    public partial class VGridAppearanceCollection
    {
        public AppearanceObject RowHeaderPanel { get; } = new AppearanceObject();
        public AppearanceObject RecordValue { get; } = new AppearanceObject();
        public AppearanceObject Category { get; } = new AppearanceObject();
        public AppearanceObject FocusedRow { get; } = new AppearanceObject();
    }
    public abstract partial class VGridControlBase
    {
        public VGridAppearanceCollection Appearance { get; } = new VGridAppearanceCollection();
    }
}

namespace DevExpress.XtraVerticalGrid.Rows
{
    public abstract partial class BaseRow
    {
        public AppearanceObject Appearance { get; } = new AppearanceObject();
    }
}
