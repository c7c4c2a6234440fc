// Stands in for designer members 003's TlacakELDP and TlacakHlasenieRZD set and the stand-in lacked: a tabbed layout group's group
// appearance, a group's custom header buttons (ButtonPanel.IBaseButton / ButtonsPanelControl.GroupBoxButton, kept in
// the group's CustomHeaderButtons list) and a radio group's padding. They are kept as set; the stand-in draws none.
using DevExpress.Utils;

namespace DevExpress.XtraLayout
{
    public partial class TabbedControlGroup
    {
        public AppearanceObject AppearanceGroup { get; } = new AppearanceObject();
    }
}

namespace DevExpress.XtraEditors.ButtonPanel
{
    public interface IBaseButton { string Caption { get; set; } bool Visible { get; set; } }
}

namespace DevExpress.XtraEditors
{
    public partial class ButtonsPanelControl
    {
        public class GroupBoxButton : ButtonPanel.IBaseButton
        {
            public string Caption { get; set; } = "";
            public bool Visible { get; set; } = true;
        }
    }
}

namespace DevExpress.XtraEditors.Repository
{
    public partial class RepositoryItemRadioGroup
    {
        public System.Windows.Forms.Padding Padding { get; set; }
    }
}

namespace DevExpress.Data.Mask
{
    /// <summary>The regular-expression mask kind named by MaskSettings("MaskManagerType") (003 TlacakHlasenieRZD's IBAN
    /// editor); as NumericMaskManager, the stand-in keeps mask settings only.</summary>
    public class RegExpMaskManager { }
}
