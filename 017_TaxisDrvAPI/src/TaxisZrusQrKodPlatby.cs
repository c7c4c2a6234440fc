/*
 * Request and status for "/zrus_qr_kod_platby". The request identifies the payment by IdTransakcie
 * and Datum and carries print settings, with TlacVystup serialized by enum name. The status adds
 * only an HTML string to TaxisStatus.
 */
using Newtonsoft.Json;
using Newtonsoft.Json.Converters;

namespace TaxisDrvAPI
{
    public class TaxisZrusQrKodPlatbyParams : IRestApiParams
    {
        public string IdTransakcie { get; set; }
        public System.DateTime Datum { get; set; }
        public PrintParams PrintParams { get; set; }
        [JsonConverter(typeof(StringEnumConverter))]
        public TlacVystup TlacVystup { get; set; }
        /// <summary>
        /// This Printer has no JsonProperty attribute, so it does not get the explicit "printer"
        /// key that the other requests here set.
        /// </summary>
        public string Printer { get; set; }

        public string GetRestAction()
        {
            return "/zrus_qr_kod_platby";
        }

        public System.Type GetResponseType()
        {
            return typeof(TaxisZrusQrKodPlatbyStatus);
        }
    }

    public class TaxisZrusQrKodPlatbyStatus : TaxisStatus
    {
        public TaxisZrusQrKodPlatbyStatus()
        {
        }

        /// <summary>
        /// Lets code in this assembly convert a plain TaxisStatus into this type through the base
        /// copy constructor, with HTML left null.
        /// </summary>
        internal TaxisZrusQrKodPlatbyStatus(TaxisStatus copy) : base(copy)
        {
        }

        internal TaxisZrusQrKodPlatbyStatus(System.Exception ex) : base(ex)
        {
        }

        private string _HTML;
        public string HTML { get { return _HTML; } set { _HTML = value; } }
    }
}
