/*
 * Request for the "/terminalova_uzavierka" action, answered as TaxisPosTerminalStatus. TlacVystup
 * is serialized by enum name and Printer under "printer", and the XML root is
 * TerminalovaUzavierka.
 */
using Newtonsoft.Json;
using Newtonsoft.Json.Converters;

namespace TaxisDrvAPI
{
    using System.Xml.Serialization;

    [System.Xml.Serialization.XmlRootAttribute("TerminalovaUzavierka")]
    public class TaxisUzavierkaTerminaluParams : IRestApiParams
    {
        public string IdTransakcie { get; set; }

        [JsonConverter(typeof(StringEnumConverter))]
        public TlacVystup TlacVystup { get; set; }

        [JsonProperty(PropertyName = "printer")]
        public string Printer { get; set; }

        /// <summary>
        /// No constructor sets this, so it starts as false.
        /// </summary>
        public bool Predbezna { get; set; }

        public PrintParams PrintParams { get; set; }

        public string GetRestAction()
        {
            return "/terminalova_uzavierka";
        }

        public System.Type GetResponseType()
        {
            return typeof(TaxisPosTerminalStatus);
        }
    }
}
