// Stand-in for DevExpress.XtraMap (the DevExpress map control, not served by any registry).
namespace DevExpress.XtraMap
{
    public partial class GeoPoint
    {
        public GeoPoint() { }
        public GeoPoint(double latitude, double longitude) { Latitude = latitude; Longitude = longitude; }
        public double Latitude { get; set; }
        public double Longitude { get; set; }
    }
}
