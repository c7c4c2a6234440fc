// Stand-in for DPD Slovakia's shipment API (the JSON-RPC "create" method at capi.dpdportal.sk/apix/shipment,
// api.dpdportal.sk/shipment/json, and the BS servis addresses capi.dpd.sk / api.dpd.sk), which can't be reached here.
// Written from 002 GenerovanieDPD's calls: it knows the registered accounts (client key, e-mail, DELIS id, sender
// address ids, bank account ids), checks each shipment, numbers its parcels, keeps the accepted shipments and serves
// each shipment's label (a small PDF naming the parcel and the recipient) at the address it answers with.
using System;
using System.Collections.Generic;
using System.Linq;
using System.Text;
using Newtonsoft.Json.Linq;

namespace WebServers.StandIn
{
    public class DpdServer : IHttpHost
    {
        public class Account { public string Email, ClientKey, DelisId; public HashSet<string> SenderIds = new HashSet<string>(); public HashSet<int> BankIds = new HashSet<int>(); }

        private readonly object _lock = new object();
        private readonly List<Account> _accounts = new List<Account>();
        private readonly Dictionary<string, byte[]> _labels = new Dictionary<string, byte[]>();
        private long _nextParcel = 14120000001L;
        public readonly List<JObject> Accepted = new List<JObject>();

        public IEnumerable<string> Hosts => new[] { "capi.dpdportal.sk", "api.dpdportal.sk", "capi.dpd.sk", "api.dpd.sk" };

        public void Register(Account a) { lock (_lock) _accounts.Add(a); }

        private static JObject Msg(string element, string value) => new JObject { ["envelope"] = "shipment", ["element"] = element, ["value"] = value };

        public HttpResponse Handle(HttpRequest r)
        {
            lock (_lock)
            {
                if (r.Method.Equals("GET", StringComparison.OrdinalIgnoreCase) && r.Path.StartsWith("/label/"))
                {
                    string id = r.Path.Substring(7).Replace(".pdf", "");
                    if (!_labels.TryGetValue(id, out var pdf)) return HttpResponse.Json(404, "{\"error\":\"label not found\"}");
                    return new HttpResponse { ContentType = "application/pdf", Body = pdf };
                }
                string path = r.Host == "capi.dpdportal.sk" ? "/apix/shipment" : "/shipment/json";
                if (r.Path != path || !r.Method.Equals("POST", StringComparison.OrdinalIgnoreCase)) return HttpResponse.Json(404, "{\"error\":\"not found\"}");
                JObject rq;
                try { rq = JObject.Parse(r.BodyText); } catch { return HttpResponse.Json(400, "{\"jsonrpc\":\"2.0\",\"error\":{\"code\":-32700,\"message\":\"Parse error\"}}"); }
                var reply = new JObject { ["jsonrpc"] = "2.0", ["id"] = rq["id"] };
                if ((string)rq["method"] != "create") { reply["error"] = new JObject { ["code"] = -32601, ["message"] = "Method not found" }; return HttpResponse.Json(200, reply.ToString()); }
                var tok = rq.SelectToken("params.DPDSecurity.SecurityToken");
                var acc = _accounts.FirstOrDefault(a => a.ClientKey == (string)tok?["ClientKey"] && a.Email == (string)tok?["Email"]);
                if (acc == null) { reply["error"] = new JObject { ["code"] = 401, ["message"] = "Authentication failed" }; return HttpResponse.Json(200, reply.ToString()); }
                var results = new JArray();
                foreach (JObject s in (rq.SelectToken("params.shipment") as JArray ?? new JArray()).OfType<JObject>())
                {
                    var msgs = new JArray();
                    var rc = s["addressRecipient"] as JObject;
                    var parcels = s.SelectToken("parcels.parcel") as JArray;
                    if ((string)s["delisId"] != acc.DelisId) msgs.Add(Msg("delisId", "Unknown delisId"));
                    if (!acc.SenderIds.Contains((string)s.SelectToken("addressSender.id") ?? "")) msgs.Add(Msg("addressSender", "Unknown sender address id"));
                    foreach (var f in new[] { "name", "street", "zip", "city", "country" })
                        if (string.IsNullOrWhiteSpace((string)rc?[f])) msgs.Add(Msg("addressRecipient." + f, "Value is required"));
                    if (parcels == null || parcels.Count == 0) msgs.Add(Msg("parcels", "At least one parcel is required"));
                    else foreach (var p in parcels) if (!decimal.TryParse((string)p["weight"], System.Globalization.NumberStyles.Number, System.Globalization.CultureInfo.InvariantCulture, out var w) || w <= 0 || w > 31.5m) msgs.Add(Msg("parcel.weight", "Invalid weight"));
                    var cod = s.SelectToken("services.cod");
                    if (cod != null && !acc.BankIds.Contains((int?)cod.SelectToken("bankAccount.id") ?? -1)) msgs.Add(Msg("cod.bankAccount", "Unknown bank account id"));
                    var res = new JObject { ["reference"] = s["reference"], ["messages"] = msgs };
                    if (msgs.Count == 0)
                    {
                        string first = null;
                        foreach (var p in parcels) { var n = (_nextParcel++).ToString(); first = first ?? n; ((JObject)p)["parcelNo"] = n; }
                        string mpsid = first + ((string)s.SelectToken("pickup.date") ?? DateTime.Today.ToString("yyyyMMdd"));
                        // The label is one line of plain ASCII text with no barcode, and accented
                        // letters, parentheses and backslashes are dropped from it, unlike DPD's
                        // real labels, which carry parcel barcodes.
                        _labels[mpsid] = Pdf($"DPD {first} {rc["name"]} {rc["street"]} {rc["houseNumber"]} {rc["zip"]} {rc["city"]} ref {s["reference"]}");
                        Accepted.Add(s);
                        res["success"] = true; res["ackCode"] = "OK"; res["mpsid"] = mpsid;
                        res["label"] = $"https://{r.Host}/label/{mpsid}.pdf";
                    }
                    else { res["success"] = false; res["ackCode"] = "ERROR"; res["mpsid"] = ""; res["label"] = ""; }
                    results.Add(res);
                }
                reply["result"] = new JObject { ["result"] = results };
                return HttpResponse.Json(200, reply.ToString());
            }
        }

        /// <summary>A one-page PDF with one line of text.</summary>
        private static byte[] Pdf(string text)
        {
            string t = new string(text.Where(c => c < 128 && c != '(' && c != ')' && c != '\\').ToArray());
            string content = $"BT /F1 10 Tf 20 100 Td ({t}) Tj ET";
            var objs = new[] { "<< /Type /Catalog /Pages 2 0 R >>", "<< /Type /Pages /Kids [3 0 R] /Count 1 >>",
                "<< /Type /Page /Parent 2 0 R /MediaBox [0 0 283 425] /Contents 4 0 R /Resources << /Font << /F1 5 0 R >> >> >>",
                $"<< /Length {content.Length} >>\nstream\n{content}\nendstream", "<< /Type /Font /Subtype /Type1 /BaseFont /Helvetica >>" };
            var sb = new StringBuilder("%PDF-1.4\n");
            var offs = new List<int>();
            for (int i = 0; i < objs.Length; i++) { offs.Add(sb.Length); sb.Append($"{i + 1} 0 obj\n{objs[i]}\nendobj\n"); }
            int x = sb.Length;
            sb.Append($"xref\n0 {objs.Length + 1}\n0000000000 65535 f \n");
            foreach (var o in offs) sb.Append($"{o:D10} 00000 n \n");
            sb.Append($"trailer\n<< /Size {objs.Length + 1} /Root 1 0 R >>\nstartxref\n{x}\n%%EOF\n");
            return Encoding.ASCII.GetBytes(sb.ToString());
        }
    }
}
