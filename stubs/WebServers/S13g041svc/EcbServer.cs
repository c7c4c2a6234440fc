// Stand-in for the European Central Bank's reference rate files (www.ecb.europa.eu/stats/eurofxref/), which 041
// ReadKLFromECB downloads (its address is written in the code, so the tests reach it through LoopbackProxy).
// It keeps the rates the test publishes (day, currency, units per 1 EUR) and writes the file asked for from them in
// the ECB's gesmes form, newest day first: eurofxref-daily.xml the latest day, eurofxref-hist-90d.xml the days of
// the last 90 days, eurofxref-hist.xml all days. Any other path is 404.
using System;
using System.Collections.Generic;
using System.Globalization;
using System.Linq;
using System.Text;

namespace WebServers.StandIn
{
    public class EcbServer : IHttpHost
    {
        private readonly SortedDictionary<DateTime, SortedDictionary<string, decimal>> _days = new SortedDictionary<DateTime, SortedDictionary<string, decimal>>();
        public readonly List<HttpRequest> Requests = new List<HttpRequest>();

        public IEnumerable<string> Hosts => new[] { "www.ecb.europa.eu" };

        /// <summary>Publishes the reference rate of one currency for one day (units of the currency for 1 EUR).</summary>
        public void Publish(DateTime day, string currency, decimal rate)
        {
            lock (_days)
            {
                if (!_days.TryGetValue(day.Date, out var rates)) _days[day.Date] = rates = new SortedDictionary<string, decimal>(StringComparer.Ordinal);
                rates[currency] = rate;
            }
        }

        public HttpResponse Handle(HttpRequest r)
        {
            lock (_days)
            {
                Requests.Add(r);
                string path = r.Path.Split('?')[0];
                IEnumerable<DateTime> days;
                switch (path)
                {
                    case "/stats/eurofxref/eurofxref-daily.xml": days = _days.Keys.Reverse().Take(1); break;
                    case "/stats/eurofxref/eurofxref-hist-90d.xml": days = _days.Keys.Where(d => d > DateTime.Today.AddDays(-90)).Reverse(); break;
                    case "/stats/eurofxref/eurofxref-hist.xml": days = _days.Keys.Reverse(); break;
                    default: return new HttpResponse { Status = 404, ContentType = "text/html", Body = Encoding.UTF8.GetBytes("<html><body>Not Found</body></html>") };
                }
                var sb = new StringBuilder();
                sb.Append("<?xml version=\"1.0\" encoding=\"UTF-8\"?>\n");
                sb.Append("<gesmes:Envelope xmlns:gesmes=\"http://www.gesmes.org/xml/2002-08-01\" xmlns=\"http://www.ecb.int/vocabulary/2002-08-01/eurofxref\">\n");
                sb.Append("\t<gesmes:subject>Reference rates</gesmes:subject>\n");
                sb.Append("\t<gesmes:Sender>\n\t\t<gesmes:name>European Central Bank</gesmes:name>\n\t</gesmes:Sender>\n");
                sb.Append("\t<Cube>\n");
                foreach (var d in days)
                {
                    sb.Append("\t\t<Cube time=\"").Append(d.ToString("yyyy-MM-dd", CultureInfo.InvariantCulture)).Append("\">\n");
                    foreach (var kv in _days[d])
                        sb.Append("\t\t\t<Cube currency=\"").Append(kv.Key).Append("\" rate=\"").Append(kv.Value.ToString(CultureInfo.InvariantCulture)).Append("\"/>\n");
                    sb.Append("\t\t</Cube>\n");
                }
                sb.Append("\t</Cube>\n</gesmes:Envelope>\n");
                return new HttpResponse { Status = 200, ContentType = "text/xml", Body = Encoding.UTF8.GetBytes(sb.ToString()) };
            }
        }
    }
}
