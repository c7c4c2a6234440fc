// Stand-in for DevExpress WinForms members (s15g002q): the list box's tool tip and sort order, and the layout item
// image's place beside the caption (002 EditVyrobneCisla's designer); map points compared by place (002 EditRozvoz).
namespace DevExpress.Utils
{
    public enum GroupElementLocation { Default, BeforeText, AfterText }
}
namespace DevExpress.XtraLayout
{
    public partial class BaseLayoutItemImageOptions { public DevExpress.Utils.GroupElementLocation Location { get; set; } }
}
namespace DevExpress.XtraEditors
{
    public partial class BaseListBoxControl
    {
        public string ToolTip { get; set; }
        public System.Windows.Forms.SortOrder SortOrder { get; set; }
    }
}
namespace DevExpress.XtraMap
{
    // Two points are equal when their latitude and longitude are (002 EditRozvoz matches map pins by location).
    public partial class GeoPoint
    {
        public static bool operator ==(GeoPoint a, GeoPoint b) => ReferenceEquals(a, b) || (!ReferenceEquals(a, null) && !ReferenceEquals(b, null) && a.Latitude == b.Latitude && a.Longitude == b.Longitude);
        public static bool operator !=(GeoPoint a, GeoPoint b) => !(a == b);
        public override bool Equals(object obj) => obj is GeoPoint g && this == g;
        public override int GetHashCode() => Latitude.GetHashCode() ^ Longitude.GetHashCode();
    }
}
namespace DevExpress.XtraLayout
{
    // The control's horizontal place inside a layout item (002 FormGenerovanieObjednavokZasoby's designer); kept as set.
    public partial class LayoutControlItem { public DevExpress.Utils.HorzAlignment ContentHorzAlignment { get; set; } }
}
