// Stand-in for a "Dravaren" e-shop's order feed, from which 021's WebObchodDravaren (002's "Napojenie na webové
// obchody", a shop of type Dravaren processing Objednávky, button "Spustiť") fetches the new orders: a GET on the
// shop's "Link na stiahnutie XML objednávok" (tWebObchod.ObjednavkyUrlNaStiahnutieXML) with "&dev=0|1&limit=N" added.
// It keeps the orders the customers place and answers with a POHODA dataPack of received orders (ord:order,
// orderType receivedOrder; partner address, items with stock code, quantity, unit price, VAT percent; currency),
// as 021's PrepojeniePohoda reads it: at most "limit" orders not fetched yet; with dev=0 (live) they count as
// fetched and are not sent again, with dev=1 (test mode) they stay. It runs on 127.0.0.1 (LoopbackProxy, host
// "127.0.0.1"); the shop's link points at it.
using System;
using System.Collections.Generic;
using System.Globalization;
using System.Linq;
using System.Text;
using System.Web;
using System.Xml.Linq;

namespace WebServers.StandIn
{
    public class DravarenServer : IHttpHost
    {
        public class Polozka
        {
            public string Kod, Nazov;
            public decimal Mnozstvo, CenaDph, SadzbaDph;
        }

        public class Objednavka
        {
            public string Cislo, Firma, Meno, Ulica, Mesto, Psc, Email, Mena = "EUR";
            public DateTime Datum = DateTime.Today;
            public List<Polozka> Polozky = new List<Polozka>();
            public bool Stiahnuta;
        }

        public readonly List<Objednavka> Objednavky = new List<Objednavka>();
        public readonly List<HttpRequest> Requests = new List<HttpRequest>();

        public IEnumerable<string> Hosts => new[] { "127.0.0.1" };

        /// <summary>A customer places an order in the shop.</summary>
        public void Prijmi(Objednavka o) { lock (Objednavky) Objednavky.Add(o); }

        public HttpResponse Handle(HttpRequest r)
        {
            lock (Objednavky)
            {
                Requests.Add(r);
                if (r.Method != "GET") return HttpResponse.Json(405, "{\"error\":\"method\"}");
                int q = r.Path.IndexOf('?');
                var query = HttpUtility.ParseQueryString(q < 0 ? "" : r.Path.Substring(q + 1));
                bool test = query["dev"] == "1";
                int limit = int.TryParse(query["limit"], out int l) && l > 0 ? l : int.MaxValue;
                var nove = Objednavky.Where(o => !o.Stiahnuta).Take(limit).ToList();
                if (!test) nove.ForEach(o => o.Stiahnuta = true);
                return new HttpResponse { ContentType = "application/xml", Body = Encoding.UTF8.GetBytes(DataPack(nove).ToString()) };
            }
        }

        private static readonly XNamespace Dat = "http://www.stormware.cz/schema/version_2/data.xsd";
        private static readonly XNamespace Ord = "http://www.stormware.cz/schema/version_2/order.xsd";
        private static readonly XNamespace Typ = "http://www.stormware.cz/schema/version_2/type.xsd";

        private static XDocument DataPack(List<Objednavka> objednavky)
        {
            string D(decimal d) => d.ToString(CultureInfo.InvariantCulture);
            XElement Adresa(string meno, Objednavka o) => new XElement(Typ + meno,
                new XElement(Typ + "company", o.Firma), new XElement(Typ + "name", o.Meno), new XElement(Typ + "city", o.Mesto),
                new XElement(Typ + "street", o.Ulica), new XElement(Typ + "zip", o.Psc), new XElement(Typ + "email", o.Email));
            return new XDocument(new XElement(Dat + "dataPack",
                new XAttribute(XNamespace.Xmlns + "dat", Dat), new XAttribute(XNamespace.Xmlns + "ord", Ord), new XAttribute(XNamespace.Xmlns + "typ", Typ),
                new XAttribute("id", "Dravaren"), new XAttribute("version", "2.0"),
                objednavky.Select(o => new XElement(Dat + "dataPackItem", new XAttribute("id", o.Cislo), new XAttribute("version", "2.0"),
                    new XElement(Ord + "order", new XAttribute("version", "2.0"),
                        new XElement(Ord + "orderHeader",
                            new XElement(Ord + "orderType", "receivedOrder"),
                            new XElement(Ord + "numberOrder", o.Cislo),
                            new XElement(Ord + "date", o.Datum.ToString("yyyy-MM-dd")),
                            new XElement(Ord + "text", "Objednávka " + o.Cislo),
                            new XElement(Ord + "partnerIdentity", Adresa("address", o), Adresa("shipToAddress", o))),
                        new XElement(Ord + "orderDetail", o.Polozky.Select(p => new XElement(Ord + "orderItem",
                            new XElement(Ord + "text", p.Nazov),
                            new XElement(Ord + "quantity", D(p.Mnozstvo)),
                            new XElement(Ord + "payVAT", "true"),
                            new XElement(Ord + "rateVAT", "high"),
                            new XElement(Ord + "percentVAT", D(p.SadzbaDph)),
                            new XElement(Ord + "foreignCurrency", new XElement(Typ + "unitPrice", D(p.CenaDph))),
                            new XElement(Ord + "stockItem", new XElement(Typ + "stockItem", new XElement(Typ + "ids", p.Kod)))))),
                        new XElement(Ord + "orderSummary",
                            new XElement(Ord + "foreignCurrency", new XElement(Typ + "currency", new XElement(Typ + "ids", o.Mena)))))))));
        }
    }
}
