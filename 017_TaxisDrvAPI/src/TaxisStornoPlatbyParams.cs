/*
 * Request for the "/storno_platby" action; GetResponseType names TaxisPosTerminalStatus as the
 * reply type. For JSON, TlacVystup is written as its enum name instead of a number, and Printer
 * goes out under the lowercase key "printer". For XML, the root element is StornoPlatby.
 */
using Newtonsoft.Json;
using Newtonsoft.Json.Converters;

namespace TaxisDrvAPI
{
    using System.Xml.Serialization;

    [System.Xml.Serialization.XmlRootAttribute("StornoPlatby")]
    public class TaxisStornoPlatbyParams : IRestApiParams
    {
        public string IdTransakcie { get; set; }

        public decimal Suma { get; set; }

        public string VarSymbol { get; set; }

        /// <summary>
        /// This is kept separately from IdTransakcie. Both are plain strings and may be null until
        /// set.
        /// </summary>
        public string IdStornoTransakcie { get; set; }

        public bool OverujDuplicitu { get; set; }

        [JsonConverter(typeof(StringEnumConverter))]
        public TlacVystup TlacVystup { get; set; }

        [JsonProperty(PropertyName = "printer")]
        public string Printer { get; set; }

        public PrintParams PrintParams { get; set; }

        public string GetRestAction()
        {
            return "/storno_platby";
        }

        public System.Type GetResponseType()
        {
            return typeof(TaxisPosTerminalStatus);
        }
    }
}
