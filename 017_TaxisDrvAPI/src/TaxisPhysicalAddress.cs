/*
 * Holds a postal address plus a nested delivery address, with a computed validity check.
 */
namespace TaxisDrvAPI
{
    public class TaxisPhysicalAddress
    {
        public TaxisPhysicalAddress()
        {
        }

        public string country { get; set; }

        public string municipality { get; set; }

        public string streetName { get; set; }

        public string buildingNumber { get; set; }

        public string propertyRegistrationNumber { get; set; }

        public TaxisDeliveryAddress deliveryAddress { get; set; }

        public bool valid
        {
            get
            { 
                // Needs non-empty country, municipality and streetName, plus a present, valid
                // deliveryAddress. Building and registration numbers are not checked, and
                // assignments are ignored.
                return string.IsNullOrEmpty(this.country) == false
                    && string.IsNullOrEmpty(this.municipality) == false
                    && string.IsNullOrEmpty(this.streetName) == false &&
                    this.deliveryAddress != null
                    && this.deliveryAddress.valid;
            }
            set { }
        }
    }
}
