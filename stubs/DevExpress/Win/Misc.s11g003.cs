// Members 003's designers set (003 payroll windows, helper g003): the grid navigator's appearance
// (uPanelGridPamOdchylky: text options of the embedded navigator) and the bar manager's dock-window tab font
// (the EditRZDPrijmy20xx forms).
using System.Drawing;
using DevExpress.Utils;

namespace DevExpress.XtraGrid
{
    public partial class ControlNavigator { public AppearanceObject Appearance { get; } = new AppearanceObject(); }
}
namespace DevExpress.XtraBars
{
    public partial class BarManager { public Font DockWindowTabFont { get; set; } }
}
