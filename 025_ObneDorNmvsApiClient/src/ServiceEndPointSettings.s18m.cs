// Written from its callers (round 18, m): GridVykazOvereniaFMD (002) asks for the production endpoint's settings
// and passes them to NmvsApiClient. The settings name no host: the production endpoint takes its address from
// ServiceSettings.ProductionEndPointAddress, unless Address is set here.
namespace ObneDor.NmvsApiClient
{
    /// <summary>
    /// Which NMVS endpoint a client talks to.
    /// </summary>
    public class ServiceEndPointSettings
    {
        /// <summary>True for the production endpoint.</summary>
        public bool IsProduction { get; private set; }

        /// <summary>Address of the endpoint; when empty, the production endpoint's address comes from ServiceSettings.</summary>
        public string Address { get; set; }

        public static ServiceEndPointSettings CreateProductionEndPointSettings()
        {
            return new ServiceEndPointSettings { IsProduction = true };
        }

        /// <summary>
        /// The address to call: Address if set, else (for production) the configured production address; empty if none.
        /// </summary>
        public string ResolveAddress(ServiceSettings settings)
        {
            if (!string.IsNullOrWhiteSpace(Address))
                return Address.Trim();
            if (IsProduction && settings != null && !string.IsNullOrWhiteSpace(settings.ProductionEndPointAddress))
                return settings.ProductionEndPointAddress.Trim();
            return string.Empty;
        }
    }
}
