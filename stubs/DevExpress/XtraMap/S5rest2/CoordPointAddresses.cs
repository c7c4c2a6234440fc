// Stand-in for DevExpress.XtraMap (not served by any registry), written from the callers in 041 tTrasa: CoordPoint, the base
// of GeoPoint with its X (longitude) and Y (latitude), and the address parts of Azure and OpenStreetMap geocoding results.
namespace DevExpress.XtraMap
{
    public abstract partial class CoordPoint
    {
        public abstract double GetX();
        public abstract double GetY();
    }

    public partial class GeoPoint : CoordPoint
    {
        public override double GetX() => Longitude;
        public override double GetY() => Latitude;
    }

    public partial class AzureAddress
    {
        public string[,] AdminDistricts { get; set; }
        public string CountryRegion { get; set; }
        public string District { get; set; }
        public string PostalCode { get; set; }
    }

    public partial class OsmAddress
    {
        public string CityDistrict { get; set; }
        public string Country { get; set; }
        public string CountyDistrict { get; set; }
        public string Postcode { get; set; }
        public string Town { get; set; }
    }
}
