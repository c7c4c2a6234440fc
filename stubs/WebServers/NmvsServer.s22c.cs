// Stand-in for the NMVS single-pack SOAP service (the national medicines verification system of the EU falsified
// medicines directive) that 025 NmvsApiClient.Verify calls with one G110 verify request per serial number (SOAP 1.1,
// action ns:G110RequestMessage, body G110Request in urn:wsdltypes.nmvs.eu:v5.0). The tests run it on 127.0.0.1
// (through LoopbackProxy) and give it the packs the market holds: product code, serial number, batch, expiry and state
// (Active, or Inactive with the reason it left the market). It answers each verification from that state:
//   a known pack whose batch and expiry agree:  Success, code NMVS_SUCCESS, the pack's state and reasons;
//   an unknown product code or serial number:   no success, code NMVS_NC_PC_01 / NMVS_NC_PCK_19, no pack;
//   a batch or expiry that do not agree:        no success, code NMVS_NC_PCK_22 / NMVS_NC_PCK_27, no pack;
//   a request without a client login:           no success, code NMVS_FE_LOT_03
// (return codes in the service's NMVS_* form, numbered by this stand-in). A refused answer carries the header alone.
using System;
using System.Collections.Generic;
using System.Linq;
using System.Text;
using System.Xml.Linq;

namespace WebServers.StandIn
{
    public class NmvsServer : IHttpHost
    {
        private static readonly XNamespace Soap = "http://schemas.xmlsoap.org/soap/envelope/";
        private static readonly XNamespace Wsdl = "urn:wsdltypes.nmvs.eu:v5.0";
        private static readonly XNamespace Types = "urn:types.nmvs.eu:v5.0";

        private class Pack { public string ProductCode, Serial, Batch, State; public DateTime Expiry; public string[] Reasons; }

        private readonly object _lock = new object();
        private readonly Dictionary<string, Pack> _packs = new Dictionary<string, Pack>();
        private int _trx;
        public readonly List<HttpRequest> Requests = new List<HttpRequest>();

        public IEnumerable<string> Hosts => new[] { "127.0.0.1" };

        /// <summary>The service's address on the given proxy (the path the client posts to).</summary>
        public static string AddressOn(LoopbackProxy proxy) => new Uri(proxy.Address, "WS_SINGLE_TRANSACTIONS_V1/SinglePackServiceV50").ToString();

        /// <summary>Puts a pack on the market (state Active) or gives it its state: Inactive with its reasons (Supplied, Destroyed, ...).</summary>
        public void Publish(string productCode, string serial, string batch, DateTime expiry, string state = "Active", params string[] reasons)
        {
            lock (_lock) _packs[productCode + "|" + serial] = new Pack { ProductCode = productCode, Serial = serial, Batch = batch, Expiry = expiry.Date, State = state, Reasons = reasons };
        }

        public HttpResponse Handle(HttpRequest r)
        {
            lock (_lock) Requests.Add(r);
            if (r.Method != "POST") return new HttpResponse { Status = 405, ContentType = "text/plain" };
            XElement request;
            try { request = XDocument.Parse(r.BodyText).Root.Element(Soap + "Body")?.Elements().FirstOrDefault(); }
            catch (System.Xml.XmlException) { request = null; }
            if (request == null || request.Name != Wsdl + "G110Request")
                return Fault("soap:Client", "unknown or malformed request");

            string V(XElement e, string name) => e?.Elements().FirstOrDefault(x => x.Name.LocalName == name)?.Value?.Trim();
            XElement header = request.Elements().FirstOrDefault(x => x.Name.LocalName == "Header");
            XElement product = request.Elements().FirstOrDefault(x => x.Name.LocalName == "Product");
            string code = V(product, "ProductCode"), batch = V(product, "BatchId"), expiry = V(product, "BatchExpiryDate");
            string serial = V(request.Elements().FirstOrDefault(x => x.Name.LocalName == "Pack"), "SerialNumber");

            Pack pack = null;
            string error = null, description = null;
            int trx;
            lock (_lock)
            {
                if (string.IsNullOrEmpty(V(header, "ClientLoginId"))) { error = "NMVS_FE_LOT_03"; description = "Client login missing"; }
                else if (!_packs.Values.Any(p => p.ProductCode == code)) { error = "NMVS_NC_PC_01"; description = "Unknown product code"; }
                else if (!_packs.TryGetValue(code + "|" + serial, out pack)) { error = "NMVS_NC_PCK_19"; description = "Unknown serial number"; }
                else if (pack.Batch != batch) { error = "NMVS_NC_PCK_22"; description = "Batch number does not match"; }
                else if (!DateTime.TryParse(expiry, out var e) || e.Date != pack.Expiry) { error = "NMVS_NC_PCK_27"; description = "Expiry date does not match"; }
                trx = ++_trx;
            }

            var answerHeader = new XElement(Wsdl + "Header",
                new XElement(Types + "ClientTrxId", V(header, "ClientTrxId") ?? ""),
                new XElement(Types + "NMVSTrxId", "NMVS" + trx.ToString("D8")),
                new XElement(Types + "Success", error == null ? "true" : "false"),
                new XElement(Types + "Code", error ?? "NMVS_SUCCESS"),
                new XElement(Types + "Description", description ?? "OK"));
            var answer = new XElement(Wsdl + "G110Response", answerHeader);
            if (error == null)
                answer.Add(new XElement(Wsdl + "Pack",
                    new XElement(Types + "SerialNumber", pack.Serial),
                    new XElement(Types + "State", pack.State),
                    (pack.Reasons ?? new string[0]).Select(x => new XElement(Types + "Reason", x))));
            return Envelope(200, answer);
        }

        private static HttpResponse Fault(string code, string text) =>
            Envelope(500, new XElement(Soap + "Fault", new XElement("faultcode", code), new XElement("faultstring", text)));

        private static HttpResponse Envelope(int status, XElement body)
        {
            var doc = new XDocument(new XElement(Soap + "Envelope", new XAttribute(XNamespace.Xmlns + "soap", Soap), new XElement(Soap + "Body", body)));
            return new HttpResponse { Status = status, ContentType = "text/xml", Body = Encoding.UTF8.GetBytes(doc.ToString(SaveOptions.DisableFormatting)) };
        }
    }
}
