// Stand-in for the Statistical Office's open data API (data.statistics.sk/api/v2/), from which 016's fuel price import
// (EcoSun.Win.Esc.Program, button "Nacitaj priemerné cenz PHL" of the fuel prices list) reads the weekly average fuel
// prices, cube sp0207ts (its address is written in the code, so the tests reach it through LoopbackProxy).
// It keeps the prices the test publishes (week key such as "202602", indicator key such as "UKAZ01" with its label,
// price) and answers in the JSON-stat form the import reads: /dimension/sp0207ts/sp0207ts_tyz the weeks it knows,
// /dataset/sp0207ts/{weeks, comma separated}/all the asked weeks x all indicators, values week-major (null where none).
using System;
using System.Collections.Generic;
using System.Linq;
using Newtonsoft.Json;

namespace WebServers.StandIn
{
    public class StatistikaServer : IHttpHost
    {
        private readonly SortedDictionary<string, SortedDictionary<string, decimal>> _weeks = new SortedDictionary<string, SortedDictionary<string, decimal>>(StringComparer.Ordinal);
        private readonly SortedDictionary<string, string> _indicators = new SortedDictionary<string, string>(StringComparer.Ordinal);
        public readonly List<HttpRequest> Requests = new List<HttpRequest>();

        public IEnumerable<string> Hosts => new[] { "data.statistics.sk" };

        /// <summary>Publishes the average price of one indicator (fuel) for one week.</summary>
        public void Publish(string week, string indicator, string label, decimal price)
        {
            lock (_weeks)
            {
                if (!_weeks.TryGetValue(week, out var prices)) _weeks[week] = prices = new SortedDictionary<string, decimal>(StringComparer.Ordinal);
                prices[indicator] = price;
                _indicators[indicator] = label;
            }
        }

        public HttpResponse Handle(HttpRequest r)
        {
            lock (_weeks)
            {
                Requests.Add(r);
                string[] path = r.Path.Split('?')[0].Trim('/').Split('/');
                if (path.Length == 5 && path[2] == "dimension" && path[3] == "sp0207ts" && path[4] == "sp0207ts_tyz")
                {
                    var keys = _weeks.Keys.ToList();
                    return HttpResponse.Json(200, JsonConvert.SerializeObject(new
                    {
                        @class = "dimension",
                        label = "Týždeň",
                        category = new { index = Index(keys), label = keys.ToDictionary(k => k, k => k) }
                    }));
                }
                if (path.Length == 6 && path[2] == "dataset" && path[3] == "sp0207ts" && path[5] == "all")
                {
                    var weeks = Uri.UnescapeDataString(path[4]).Split(',').Where(_weeks.ContainsKey).ToList();
                    var indicators = _indicators.Keys.ToList();
                    var values = new List<object>();
                    foreach (var w in weeks)
                        foreach (var i in indicators)
                            values.Add(_weeks[w].TryGetValue(i, out var p) ? (object)p : null);
                    return HttpResponse.Json(200, JsonConvert.SerializeObject(new
                    {
                        @class = "dataset",
                        version = "2.0",
                        label = "Priemerné ceny pohonných látok",
                        id = new[] { "sp0207ts_tyz", "sp0207ts_ukaz" },
                        size = new[] { weeks.Count, indicators.Count },
                        dimension = new Dictionary<string, object>
                        {
                            ["sp0207ts_tyz"] = new { label = "Týždeň", category = new { index = Index(weeks), label = weeks.ToDictionary(k => k, k => k) } },
                            ["sp0207ts_ukaz"] = new { label = "Ukazovateľ", category = new { index = Index(indicators), label = new Dictionary<string, string>(_indicators) } }
                        },
                        value = values
                    }));
                }
                return HttpResponse.Json(404, "{\"error\":\"not found\"}");
            }
        }

        private static Dictionary<string, int> Index(List<string> keys)
        {
            var d = new Dictionary<string, int>();
            for (int n = 0; n < keys.Count; n++) d[keys[n]] = n;
            return d;
        }
    }
}
