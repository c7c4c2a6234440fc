/*
 * Request for "/vrat_platbu", answered as TaxisPosTerminalStatus. It uses the same serialization
 * rules as the storno request: TlacVystup by enum name, Printer under "printer", and XML root
 * VrateniePlatby.
 */
using Newtonsoft.Json;
using Newtonsoft.Json.Converters;

namespace TaxisDrvAPI
{
    using System.Xml.Serialization;

    [System.Xml.Serialization.XmlRootAttribute("VrateniePlatby")]
    public class TaxisVrateniePlatbyParams : IRestApiParams
    {
        public string IdTransakcie { get; set; }

        public decimal Suma { get; set; }

        public string VarSymbol { get; set; }

        public bool OverujDuplicitu { get; set; }

        [JsonConverter(typeof(StringEnumConverter))]
        public TlacVystup TlacVystup { get; set; }

        [JsonProperty(PropertyName = "printer")]
        public string Printer { get; set; }

        public PrintParams PrintParams { get; set; }

        /// <summary>
        /// This flag has no constructor default, so it is false unless a caller sets it, like
        /// OverujDuplicitu.
        /// </summary>
        public bool TlacIbaNeuspesne { get; set; }

        public string GetRestAction()
        {
            return "/vrat_platbu";
        }

        public System.Type GetResponseType()
        {
            return typeof(TaxisPosTerminalStatus);
        }
    }
}
