// Stand-in for the Frankfurter exchange rate API (api.frankfurter.dev/v2/rate/<base>/<quote>?date=&providers=), which
// 041 ReadKLFromFrankfurter asks (its address is written in the code, so the tests reach it through LoopbackProxy).
// It keeps the rate tables the test publishes per provider (a national bank: ECB, CNB, NBP, MNB, BNR, BOE; each quotes
// the value of one unit of a currency in its own currency) and answers a pair's rate from the asked provider's latest
// table on or before the date: value(base) / value(quote), rounded to 6 places. Unknown provider: 422; no table: 404.
using System;
using System.Collections.Generic;
using System.Globalization;
using System.Linq;
using Newtonsoft.Json.Linq;

namespace WebServers.StandIn
{
    public class FrankfurterServer : IHttpHost
    {
        private static readonly Dictionary<string, string> HomeCurrency = new Dictionary<string, string>
        { ["ECB"] = "EUR", ["CNB"] = "CZK", ["NBP"] = "PLN", ["MNB"] = "HUF", ["BNR"] = "RON", ["BOE"] = "GBP" };
        // provider -> day -> currency -> value of 1 unit in the provider's currency
        private readonly Dictionary<string, SortedDictionary<DateTime, Dictionary<string, decimal>>> _tables = new Dictionary<string, SortedDictionary<DateTime, Dictionary<string, decimal>>>();
        public readonly List<HttpRequest> Requests = new List<HttpRequest>();

        public IEnumerable<string> Hosts => new[] { "api.frankfurter.dev" };

        /// <summary>The provider's value of one unit of <paramref name="currency"/> in its own currency on <paramref name="day"/>.</summary>
        public void Publish(string provider, DateTime day, string currency, decimal value)
        {
            lock (_tables)
            {
                if (!_tables.TryGetValue(provider, out var t)) _tables[provider] = t = new SortedDictionary<DateTime, Dictionary<string, decimal>>();
                if (!t.TryGetValue(day.Date, out var rates)) t[day.Date] = rates = new Dictionary<string, decimal>();
                rates[currency] = value;
            }
        }

        private static HttpResponse Error(int status, string message) => HttpResponse.Json(status, new JObject { ["message"] = message }.ToString());

        public HttpResponse Handle(HttpRequest r)
        {
            lock (_tables)
            {
                Requests.Add(r);
                var parts = r.Path.Split('?');
                var seg = parts[0].Trim('/').Split('/');
                if (seg.Length != 4 || seg[0] != "v2" || seg[1] != "rate") return Error(404, "not found");
                string from = seg[2].ToUpperInvariant(), to = seg[3].ToUpperInvariant();
                var query = (parts.Length > 1 ? parts[1] : "").Split(new[] { '&' }, StringSplitOptions.RemoveEmptyEntries)
                    .Select(p => p.Split('=')).ToDictionary(p => p[0], p => p.Length > 1 ? Uri.UnescapeDataString(p[1]) : "");
                DateTime date = DateTime.Today;
                if (query.TryGetValue("date", out var ds) && !DateTime.TryParseExact(ds, "yyyy-MM-dd", CultureInfo.InvariantCulture, DateTimeStyles.None, out date))
                    return Error(422, "invalid date");
                string provider = query.TryGetValue("providers", out var pv) && pv != "" ? pv.ToUpperInvariant() : "ECB";
                if (!HomeCurrency.TryGetValue(provider, out var home)) return Error(422, "unknown provider " + provider);
                if (!_tables.TryGetValue(provider, out var table)) return Error(404, "no rates");
                var day = table.Keys.Where(d => d <= date).DefaultIfEmpty(DateTime.MinValue).Max();
                if (day == DateTime.MinValue) return Error(404, "no rates on or before " + date.ToString("yyyy-MM-dd"));
                var rates = table[day];
                decimal Value(string c) => c == home ? 1m : rates.TryGetValue(c, out var v) ? v : 0m;
                decimal vf = Value(from), vt = Value(to);
                if (vf == 0m || vt == 0m) return Error(404, "no rate for " + from + "/" + to);
                return HttpResponse.Json(200, new JObject
                {
                    ["date"] = day.ToString("yyyy-MM-dd", CultureInfo.InvariantCulture),
                    ["base"] = from, ["quote"] = to, ["provider"] = provider,
                    ["rate"] = Math.Round(vf / vt, 6)
                }.ToString());
            }
        }
    }
}
