// Members 003's designers set (003 payroll windows, helper g003): the grid navigator's appearance
// (uPanelGridPamOdchylky: text options of the embedded navigator) and the bar manager's dock-window tab font
// (the EditRZDPrijmy20xx forms), the width of the grid's popup edit form (uPanelGridSpracovanieMzdy).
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
namespace DevExpress.XtraGrid.Views.Base
{
    public partial class ColumnViewOptionsEditForm { public int PopupEditFormWidth { get; set; } }
}
