// Stand-in for DevExpress.XtraMap geocoding and routing results (locations, addresses, route legs), not served by any registry.
namespace DevExpress.XtraMap
{
    public partial class AddressBase { }

    public partial class BingAddress : AddressBase
    {
        public string AddressLine { get; set; }
        public string Locality { get; set; }
    }

    public partial class AzureAddress : AddressBase
    {
        public string AddressLine { get; set; }
        public string Locality { get; set; }
    }

    public partial class LocationInformation
    {
        public LocationInformation() { }
        public LocationInformation(GeoPoint location, string entityType, string displayName, AddressBase address)
        {
            Location = location; EntityType = entityType; DisplayName = displayName; Address = address;
        }
        public GeoPoint Location { get; set; }
        public string EntityType { get; set; }
        public string DisplayName { get; set; }
        public AddressBase Address { get; set; }
    }

    public partial class BingRouteLeg { }

    public partial class AzureRouteLeg { }
}
