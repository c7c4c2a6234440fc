// Stands in for DevExpress XtraEditors tile control view info: the drawn state of a tile group (its name and bounds).
using System.Drawing;
namespace DevExpress.XtraEditors
{
    public partial class TileGroupViewInfo
    {
        public string Text { get; set; }
        public Rectangle Bounds { get; set; }
    }
}
