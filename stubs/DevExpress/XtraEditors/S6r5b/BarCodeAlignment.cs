// Stands in for the bar-code control's layout options (DevExpress.XtraEditors.BarCodeControl HorizontalAlignment,
// VerticalAlignment, ShowToolTips) that 014's keyboard button (ucBarControlLowLevelKeyboard) sets: kept as set.
namespace DevExpress.XtraEditors
{
    public partial class BarCodeControl
    {
        public Utils.HorzAlignment HorizontalAlignment { get; set; }
        public Utils.VertAlignment VerticalAlignment { get; set; }
        public bool ShowToolTips { get; set; } = true;
        // s18a: the designer sets the layout control as the code control's style controller (002 GridVyrobnyPrikazDorraTix); kept as set
        public IStyleController StyleController { get; set; }
    }
}
