// Stand-in for the Slovensko.Digital company register search (autoform.ekosystem.slovensko.digital/api/corporate_bodies/
// search?q=cin:<IČO>|name:<text>&private_access_token=&limit=), which 041 SlovenskoDigital asks (its address is written
// in the code, so the tests reach it through LoopbackProxy). It keeps the companies the test registers and answers a
// search from them as the service's JSON list: by IČO exactly, by name as contained words (case ignored); at most
// `limit` entries. A request without a token is refused (401); the tokens sent are kept in the requests.
using System;
using System.Collections.Generic;
using System.Globalization;
using System.Linq;
using Newtonsoft.Json.Linq;

namespace WebServers.StandIn
{
    public class SlovenskoDigitalServer : IHttpHost
    {
        private readonly List<JObject> _bodies = new List<JObject>();
        public readonly List<HttpRequest> Requests = new List<HttpRequest>();

        public IEnumerable<string> Hosts => new[] { "autoform.ekosystem.slovensko.digital" };

        /// <summary>Registers a company; <paramref name="vatin"/> is its IČ DPH (null for a non-payer).</summary>
        public void Register(string cin, string name, string vatin, string street, string buildingNumber, string postalCode, string municipality,
            string legalForm = "Spoločnosť s ručením obmedzeným", DateTime? established = null, DateTime? terminated = null)
        {
            lock (_bodies)
            {
                var address = $"{street} {buildingNumber}, {postalCode} {municipality}";
                _bodies.Add(new JObject
                {
                    ["id"] = _bodies.Count + 1, ["cin"] = cin, ["tin"] = null, ["vatin"] = vatin, ["name"] = name,
                    ["formatted_address"] = address, ["street"] = street, ["reg_number"] = null, ["building_number"] = buildingNumber,
                    ["street_number"] = buildingNumber, ["formatted_street"] = $"{street} {buildingNumber}", ["postal_code"] = postalCode,
                    ["municipality"] = municipality, ["country"] = "Slovenská republika",
                    ["established_on"] = established?.ToString("yyyy-MM-dd", CultureInfo.InvariantCulture),
                    ["terminated_on"] = terminated?.ToString("yyyy-MM-dd", CultureInfo.InvariantCulture),
                    ["vatin_paragraph"] = vatin == null ? null : "§4", ["legal_form"] = legalForm,
                    ["updated_at"] = DateTime.UtcNow.ToString("yyyy-MM-ddTHH:mm:ssZ", CultureInfo.InvariantCulture),
                });
            }
        }

        public HttpResponse Handle(HttpRequest r)
        {
            lock (_bodies)
            {
                Requests.Add(r);
                var parts = r.Path.Split(new[] { '?' }, 2);
                if (parts[0] != "/api/corporate_bodies/search") return HttpResponse.Json(404, "{\"error\":\"not found\"}");
                var query = (parts.Length > 1 ? parts[1] : "").Split(new[] { '&' }, StringSplitOptions.RemoveEmptyEntries)
                    .Select(p => p.Split(new[] { '=' }, 2)).ToDictionary(p => p[0], p => p.Length > 1 ? Uri.UnescapeDataString(p[1].Replace('+', ' ')) : "");
                if (!query.TryGetValue("private_access_token", out var token) || token == "") return HttpResponse.Json(401, "{\"error\":\"unauthorized\"}");
                if (!query.TryGetValue("q", out var q) || !q.Contains(":")) return HttpResponse.Json(400, "{\"error\":\"invalid query\"}");
                int limit = query.TryGetValue("limit", out var l) && int.TryParse(l, out var n) ? n : 20;
                var field = q.Substring(0, q.IndexOf(':'));
                var value = q.Substring(q.IndexOf(':') + 1).Trim();
                IEnumerable<JObject> hits;
                if (field == "cin") hits = _bodies.Where(b => (string)b["cin"] == value);
                else if (field == "name")
                {
                    var words = value.ToLowerInvariant().Split(new[] { ' ' }, StringSplitOptions.RemoveEmptyEntries);
                    hits = _bodies.Where(b => words.All(w => ((string)b["name"]).ToLowerInvariant().Contains(w)));
                }
                else return HttpResponse.Json(400, "{\"error\":\"invalid query\"}");
                return HttpResponse.Json(200, new JArray(hits.Take(limit)).ToString());
            }
        }
    }
}
