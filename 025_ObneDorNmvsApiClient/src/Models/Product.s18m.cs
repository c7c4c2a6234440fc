// Written from its callers (round 18, m): GridVykazOvereniaFMD (002) names the product of the packs it verifies
// (code, batch, batch expiry) and copies these values to every result row; NmvsApiClient.Verify sends them.
namespace ObneDor.NmvsApiClient.Models
{
    /// <summary>
    /// A product batch whose packs are verified.
    /// </summary>
    public class Product
    {
        public string ProductCode { get; set; }

        public string BatchId { get; set; }

        public System.DateTime BatchExpiryDate { get; set; }
    }
}
