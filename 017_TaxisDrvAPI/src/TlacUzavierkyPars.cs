/*
 * Request for "/tlac_uzavierky", answered as TlacUzavierkyStatus, which adds only an HTML string
 * to TaxisStatus. The request takes a date, a VytlacPoslednu flag and print settings, with Printer
 * sent as "printer".
 */
using Newtonsoft.Json;

namespace TaxisDrvAPI
{
    public class TlacUzavierkyPars : IRestApiParams
    {
        public System.DateTime Datum { get; set; }
        public bool VytlacPoslednu { get; set; }
        /// <summary>
        /// There is no StringEnumConverter here, unlike several sibling requests, so the JSON form
        /// of TlacVystup follows the serializer's defaults.
        /// </summary>
        public TlacVystup TlacVystup { get; set; }
        [JsonProperty(PropertyName = "printer")]
        public string Printer { get; set; }

        public string GetRestAction()
        {
            return "/tlac_uzavierky";
        }

        public System.Type GetResponseType()
        {
            return typeof(TlacUzavierkyStatus);
        }
    }

    public class TlacUzavierkyStatus : TaxisStatus
    {
        public TlacUzavierkyStatus()
        {
        }

        /// <summary>
        /// Internal copy path from a plain TaxisStatus through the base copy constructor, with HTML
        /// left null.
        /// </summary>
        internal TlacUzavierkyStatus(TaxisStatus copy) : base(copy)
        {
        }

        internal TlacUzavierkyStatus(System.Exception ex) : base(ex)
        {
        }

        private string _HTML;
        public string HTML { get { return _HTML; } set { _HTML = value; } }
    }
}
