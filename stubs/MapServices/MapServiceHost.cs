// Stands in for the map web services the map panels ask (place search and reverse geocoding in the Nominatim JSON form,
// routes in the OSRM JSON form) on 127.0.0.1 and a free port. It knows the places it is given; a search finds those
// whose name holds the words asked, reverse geocoding the nearest place, and a route goes straight from waypoint to
// waypoint with great-circle lengths and a speed per profile (driving 50 km/h, foot 5 km/h). It also answers as the
// places service the address editors ask (POST places:autocomplete, GET places/{id}) from the same places.
using System;
using System.Collections.Generic;
using System.Globalization;
using System.Linq;
using System.Net;
using System.Net.Sockets;
using System.Text;
using System.Threading;

namespace MapServices
{
    public class Place
    {
        public string Name { get; set; }
        public double Lat { get; set; }
        public double Lon { get; set; }
        public string Type { get; set; } = "city";
        public string Road { get; set; } = "";
        public string City { get; set; } = "";
        public string PostalCode { get; set; } = "";
        public string Country { get; set; } = "";
    }

    public sealed class MapServiceHost : IDisposable
    {
        readonly HttpListener listener = new HttpListener();
        readonly Thread thread;
        public List<Place> Places { get; } = new List<Place>();
        /// <summary>The requests received, path and query.</summary>
        public List<string> Requests { get; } = new List<string>();
        public string Address { get; }

        public MapServiceHost()
        {
            var l = new TcpListener(IPAddress.Loopback, 0); l.Start(); int port = ((IPEndPoint)l.LocalEndpoint).Port; l.Stop();
            Address = "http://127.0.0.1:" + port + "/";
            listener.Prefixes.Add(Address);
            listener.Start();
            thread = new Thread(Loop) { IsBackground = true };
            thread.Start();
        }

        void Loop()
        {
            while (listener.IsListening)
            {
                HttpListenerContext c;
                try { c = listener.GetContext(); } catch (Exception) { return; }
                try
                {
                    lock (Requests) Requests.Add(c.Request.Url.PathAndQuery);
                    string sent = "";
                    if (c.Request.HasEntityBody) using (var r = new System.IO.StreamReader(c.Request.InputStream, Encoding.UTF8)) sent = r.ReadToEnd();
                    var body = Answer(Uri.UnescapeDataString(c.Request.Url.AbsolutePath.Trim('/')), c.Request.QueryString, sent, out int status);
                    var b = Encoding.UTF8.GetBytes(body);
                    c.Response.StatusCode = status; c.Response.ContentType = "application/json; charset=utf-8";
                    c.Response.OutputStream.Write(b, 0, b.Length);
                }
                catch (Exception) { c.Response.StatusCode = 500; }
                finally { c.Response.Close(); }
            }
        }

        static string F(double d) => d.ToString("R", CultureInfo.InvariantCulture);
        static string S(string s) => "\"" + (s ?? "").Replace("\\", "\\\\").Replace("\"", "\\\"") + "\"";
        static string Json(Place p) => "{\"lat\":\"" + F(p.Lat) + "\",\"lon\":\"" + F(p.Lon) + "\",\"type\":" + S(p.Type) + ",\"display_name\":" + S(p.Name) +
            ",\"address\":{\"road\":" + S(p.Road) + ",\"city\":" + S(p.City) + "}}";

        public static double Distance(double lat1, double lon1, double lat2, double lon2)
        {
            double r = 6371000, f1 = lat1 * Math.PI / 180, f2 = lat2 * Math.PI / 180, df = (lat2 - lat1) * Math.PI / 180, dl = (lon2 - lon1) * Math.PI / 180;
            double a = Math.Sin(df / 2) * Math.Sin(df / 2) + Math.Cos(f1) * Math.Cos(f2) * Math.Sin(dl / 2) * Math.Sin(dl / 2);
            return 2 * r * Math.Atan2(Math.Sqrt(a), Math.Sqrt(1 - a));
        }

        static IEnumerable<Place> Matching(IEnumerable<Place> places, string text)
        {
            var words = (text ?? "").Split(new[] { ' ', ',' }, StringSplitOptions.RemoveEmptyEntries);
            return places.Where(p => words.Length > 0 && words.All(w => p.Name.IndexOf(w, StringComparison.CurrentCultureIgnoreCase) >= 0));
        }

        string Answer(string path, System.Collections.Specialized.NameValueCollection q, string sent, out int status)
        {
            status = 200;
            List<Place> places; lock (Places) places = Places.ToList();
            if (path == "places:autocomplete")
            {
                var m = System.Text.RegularExpressions.Regex.Match(sent, "\"input\"\\s*:\\s*\"((?:[^\"\\\\]|\\\\.)*)\"");
                var input = m.Success ? m.Groups[1].Value.Replace("\\\"", "\"").Replace("\\\\", "\\") : "";
                var found = Matching(places, input).Select(p => "{\"placePrediction\":{\"placeId\":\"p" + places.IndexOf(p) + "\",\"text\":{\"text\":" + S(p.Name) + "}}}");
                return "{\"suggestions\":[" + string.Join(",", found) + "]}";
            }
            if (path.StartsWith("places/"))
            {
                int i = int.TryParse(path.Substring(8), out var n) ? n : -1;
                if (!path.StartsWith("places/p") || i < 0 || i >= places.Count) { status = 404; return "{\"error\":{\"code\":404}}"; }
                var p = places[i];
                var comps = new List<string>();
                void C(string text, string type) { if (!string.IsNullOrEmpty(text)) comps.Add("{\"longText\":" + S(text) + ",\"types\":[\"" + type + "\"]}"); }
                C(p.Road, "route"); C(p.City, "locality"); C(p.PostalCode, "postal_code"); C(p.Country, "country");
                return "{\"id\":\"p" + i + "\",\"formattedAddress\":" + S(p.Name) + ",\"location\":{\"latitude\":" + F(p.Lat) + ",\"longitude\":" + F(p.Lon) + "},\"addressComponents\":[" + string.Join(",", comps) + "]}";
            }
            if (path == "search")
            {
                int limit = int.TryParse(q["limit"], out var n) ? n : 10;
                var found = Matching(places, q["q"]).Take(limit);
                return "[" + string.Join(",", found.Select(Json)) + "]";
            }
            if (path == "reverse")
            {
                double lat = double.Parse(q["lat"], CultureInfo.InvariantCulture), lon = double.Parse(q["lon"], CultureInfo.InvariantCulture);
                var p = places.OrderBy(x => Distance(lat, lon, x.Lat, x.Lon)).FirstOrDefault();
                return p == null ? "{\"error\":\"Unable to geocode\"}" : Json(p);
            }
            if (path.StartsWith("route/v1/"))
            {
                var parts = path.Split('/');
                double speed = parts[2] == "foot" ? 5 / 3.6 : 50 / 3.6;
                var pts = parts[3].Split(';').Select(s => s.Split(',')).Select(a => new[] { double.Parse(a[0], CultureInfo.InvariantCulture), double.Parse(a[1], CultureInfo.InvariantCulture) }).ToList();
                if (pts.Count < 2) { status = 400; return "{\"code\":\"InvalidQuery\"}"; }
                var legs = new List<string>(); double total = 0;
                for (int i = 1; i < pts.Count; i++)
                {
                    var d = Distance(pts[i - 1][1], pts[i - 1][0], pts[i][1], pts[i][0]); total += d;
                    legs.Add("{\"distance\":" + F(d) + ",\"duration\":" + F(d / speed) + "}");
                }
                return "{\"code\":\"Ok\",\"routes\":[{\"distance\":" + F(total) + ",\"duration\":" + F(total / speed) + ",\"legs\":[" + string.Join(",", legs) +
                    "],\"geometry\":{\"type\":\"LineString\",\"coordinates\":[" + string.Join(",", pts.Select(p => "[" + F(p[0]) + "," + F(p[1]) + "]")) + "]}}]}";
            }
            status = 404; return "{}";
        }

        public void Dispose() { try { listener.Stop(); listener.Close(); } catch (Exception) { } }
    }
}
