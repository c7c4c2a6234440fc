// Stand-in for the FinStat company register API (www.finstat.sk/api/detail), which 041 Finstat asks through the FinstatApi
// client (the address is the service's own, so the tests reach it through LoopbackProxy). It knows the API keys and
// companies the test gives it; a detail request (form: ico, apiKey, Hash, StationId, StationName) is checked (known key,
// Hash = SHA-256 hex of "<apiKey>+<privateKey>+<ico>") and answered with the company's DetailResult XML;
// a wrong key or hash is 403, an unknown IČO 404.
using System;
using System.Collections.Generic;
using System.Globalization;
using System.Linq;
using System.Security.Cryptography;
using System.Text;
using System.Xml.Linq;

namespace WebServers.StandIn
{
    public class FinstatServer : IHttpHost
    {
        private static readonly XNamespace Ns = "http://www.finstat.sk/";
        private readonly Dictionary<string, string> _keys = new Dictionary<string, string>();
        private readonly Dictionary<string, XElement> _companies = new Dictionary<string, XElement>();
        public readonly List<HttpRequest> Requests = new List<HttpRequest>();

        public IEnumerable<string> Hosts => new[] { "www.finstat.sk" };

        public void AddKey(string apiKey, string privateKey) { lock (_keys) _keys[apiKey] = privateKey; }

        public void Register(string ico, string name, string icDph, string street, string streetNumber, string zipCode, string city,
            bool hasDebt = false, bool hasKaR = false, DateTime? created = null, DateTime? cancelled = null)
        {
            lock (_keys)
            {
                var e = new XElement(Ns + "DetailResult",
                    new XElement(Ns + "Ico", ico), new XElement(Ns + "Name", name),
                    new XElement(Ns + "IcDPH", icDph ?? ""), new XElement(Ns + "Street", street), new XElement(Ns + "StreetNumber", streetNumber),
                    new XElement(Ns + "ZipCode", zipCode), new XElement(Ns + "City", city),
                    new XElement(Ns + "HasDebt", hasDebt ? "true" : "false"), new XElement(Ns + "HasKaR", hasKaR ? "true" : "false"),
                    new XElement(Ns + "PaymentOrderWarning", hasDebt ? "true" : "false"), new XElement(Ns + "Warning", hasKaR ? "true" : "false"));
                if (created.HasValue) e.Add(new XElement(Ns + "Created", created.Value.ToString("yyyy-MM-dd'T'HH:mm:ss", CultureInfo.InvariantCulture)));
                if (cancelled.HasValue) e.Add(new XElement(Ns + "Cancelled", cancelled.Value.ToString("yyyy-MM-dd'T'HH:mm:ss", CultureInfo.InvariantCulture)));
                _companies[ico] = e;
            }
        }

        private static HttpResponse Text(int status, string text) =>
            new HttpResponse { Status = status, ContentType = "text/plain", Body = Encoding.UTF8.GetBytes(text) };

        public HttpResponse Handle(HttpRequest r)
        {
            lock (_keys)
            {
                Requests.Add(r);
                if (r.Path.Split('?')[0] != "/api/detail") return Text(404, "Unknown method");
                if (r.Method != "POST") return Text(405, "POST expected");
                var form = r.BodyText.Split(new[] { '&' }, StringSplitOptions.RemoveEmptyEntries).Select(p => p.Split(new[] { '=' }, 2))
                    .ToDictionary(p => Uri.UnescapeDataString(p[0].Replace('+', ' ')), p => p.Length > 1 ? Uri.UnescapeDataString(p[1].Replace('+', ' ')) : "");
                // StationId and StationName are never read, so the stub accepts any value for them
                // or none.
                form.TryGetValue("ico", out var ico); form.TryGetValue("apiKey", out var key); form.TryGetValue("Hash", out var hash);
                if (key == null || !_keys.TryGetValue(key, out var priv)) return Text(403, "Invalid API key");
                string expected;
                using (var sha = SHA256.Create())
                    expected = string.Concat(sha.ComputeHash(Encoding.UTF8.GetBytes($"{key}+{priv}+{ico}")).Select(b => b.ToString("X2")));
                if (!string.Equals(hash, expected, StringComparison.OrdinalIgnoreCase)) return Text(403, "Invalid verification hash");
                if (ico == null || !_companies.TryGetValue(ico, out var company)) return Text(404, "Company with ICO " + ico + " not found");
                var doc = new XDocument(new XDeclaration("1.0", "utf-8", null), new XElement(company));
                return new HttpResponse { Status = 200, ContentType = "application/xml", Body = Encoding.UTF8.GetBytes(doc.Declaration + "\n" + doc.Root) };
            }
        }
    }
}
