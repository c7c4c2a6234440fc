/*
 * Holds a postal address as six XML string elements, with a test for a wholly unset address and a
 * check of its required parts.
 */
namespace Nordevio.Library.Document.Invoice
{
    public class PostalAddress : Nordevio.Library.Document.IVerifiable
    {
        [System.Xml.Serialization.XmlElement("StreetName")]
        public string StreetName { get; set; }

        [System.Xml.Serialization.XmlElement("BuildingNumber")]
        public string BuildingNumber { get; set; }

        [System.Xml.Serialization.XmlElement("CityName")]
        public string CityName { get; set; }

        [System.Xml.Serialization.XmlElement("PostalZone")]
        public string PostalZone { get; set; }

        [System.Xml.Serialization.XmlElement("State")]
        public string State { get; set; }

        [System.Xml.Serialization.XmlElement("Country")]
        public string Country { get; set; }

        /// <summary>
        /// True only when all six fields are null. An empty string counts as set, so an address
        /// read from empty XML elements is not empty.
        /// </summary>
        public bool IsEmpty()
        {
            return BuildingNumber == null &&
                CityName == null &&
                 Country == null &&
                 PostalZone == null &&
                 State == null &&
                 StreetName == null;
        }

        /// <summary>
        /// State is the one field not checked, and Country must also match the shared country-code
        /// pattern.
        /// </summary>
        public void Verify()
        {
            Nordevio.Library.Document.Verify.NotNullOrEmptyString("StreetName", this.StreetName);
            Nordevio.Library.Document.Verify.NotNullOrEmptyString("BuildingNumber", this.BuildingNumber);
            Nordevio.Library.Document.Verify.NotNullOrEmptyString("CityName", this.CityName);
            Nordevio.Library.Document.Verify.NotNullOrEmptyString("PostalZone", this.PostalZone);
            Nordevio.Library.Document.Verify.NotNullOrEmptyStringAndMatch("Country", this.Country, Nordevio.Library.Document.Verify.REGEX_CountryCode);
        }
    }
}
