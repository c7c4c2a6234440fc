// Stand-in for more of DevExpress.XtraTreeList's settings that the resource trees of the calendars set (kept as set):
// the tree line style, the customization form's bounds, node resizing, preview line count, filter panel mode and the
// layout's removal of old columns (handed on to the column layout options).
using System.Drawing;

namespace DevExpress.XtraTreeList
{
    public enum LineStyle { None, Percent50, Solid, Dark, Light, Wide, Large }
    public enum ShowFilterPanelMode { Default, ShowAlways, Never }
    public partial class TreeList
    {
        public LineStyle TreeLineStyle { get; set; } = LineStyle.Percent50;
        public Rectangle CustomizationFormBounds { get; set; }
    }
    public partial class TreeListOptionsBehavior { public bool ResizeNodes { get; set; } = true; }
    public partial class TreeListOptionsView
    {
        public bool AutoCalcPreviewLineCount { get; set; }
        public ShowFilterPanelMode ShowFilterPanelMode { get; set; }
    }
    public partial class TreeListOptionsLayout { public bool RemoveOldColumns { get => Columns.RemoveOldColumns; set => Columns.RemoveOldColumns = value; } }
}
