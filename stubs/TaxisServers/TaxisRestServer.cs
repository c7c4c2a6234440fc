// Stand-in for the TaxIS REST service the API talks to in REST mode
// (http://server:port/taxisapi/v1/<action>, JSON POST, Basic authentication with the cash
// register's DKP and password). It keeps the documents it registers (numbered per register, a
// receipt id and security code made from the content), the location reports, the daily closures
// made from the documents since the last closure, and QR payment requests with their state.
using System;
using System.Collections.Generic;
using System.Linq;
using System.Net;
using System.Security.Cryptography;
using System.Text;
using Newtonsoft.Json.Linq;

namespace TaxisServers
{
    public sealed class TaxisRestServer : LoopbackServer
    {
        public sealed class Document
        {
            public string Action;
            public int Number;
            public string ReceiptId;
            public decimal Amount;
            public JObject Content;
        }

        private readonly object sync = new object();
        private readonly string dkp;
        private readonly string password;
        private readonly List<Document> documents = new List<Document>();
        private readonly List<JObject> locations = new List<JObject>();
        private readonly Dictionary<string, JObject> payments = new Dictionary<string, JObject>();
        private int closedUpTo;
        private decimal balance;

        public TaxisRestServer(string dkp, string password)
        {
            this.dkp = dkp;
            this.password = password;
        }

        /// <summary>Base address the API's REST settings take.</summary>
        public string ApiUrl { get { return BaseUrl + "/taxisapi/v1/"; } }

        public IList<Document> Documents { get { lock (sync) { return documents.ToArray(); } } }

        public IList<JObject> Locations { get { lock (sync) { return locations.ToArray(); } } }

        /// <summary>The bank's notice that a QR payment was credited.</summary>
        public void Credit(string transactionId, decimal amount)
        {
            lock (sync)
            {
                JObject payment = payments[transactionId];
                payment["Suma"] = amount;
                payment["Status"] = "PAID";
            }
        }

        protected override void Handle(HttpListenerContext context, string body)
        {
            // The API signs in with DKP and password, or (basic mode) as CHDULESS with the DKP.
            string withPassword = "Basic " + Convert.ToBase64String(Encoding.ASCII.GetBytes(dkp + ":" + password));
            string basic = "Basic " + Convert.ToBase64String(Encoding.ASCII.GetBytes("CHDULESS:" + dkp));
            string given = context.Request.Headers["Authorization"];
            if (given != withPassword && given != basic)
            {
                Reply(context, 401, "text/plain", "Unauthorized");
                return;
            }
            string path = context.Request.Url.AbsolutePath;
            const string root = "/taxisapi/v1/";
            if (!path.StartsWith(root, StringComparison.OrdinalIgnoreCase))
            {
                Reply(context, 404, "text/plain", "Unknown route " + path);
                return;
            }
            string action = path.Substring(root.Length).Trim('/');
            JObject request = string.IsNullOrEmpty(body) ? new JObject() : JObject.Parse(body);
            JObject answer;
            lock (sync)
            {
                switch (action)
                {
                    case "pokladnicnyDoklad":
                    case "neplatnyDoklad":
                    case "zaevidovat_doklad":
                    case "deposit":
                        answer = Register(action, request);
                        break;
                    case "HlaseniePolohyVozidla":
                        locations.Add(request);
                        answer = Ok();
                        answer["ReceiptId"] = "L-" + Hash(request.ToString()).Substring(0, 16);
                        break;
                    case "DennaUzavierka.json":
                        answer = Close();
                        break;
                    case "QR_KOD_PLATBY":
                        answer = NewPayment(request);
                        break;
                    case "overQrKodPlatby":
                        answer = PaymentState(request);
                        break;
                    default:
                        Reply(context, 404, "text/plain", "Unknown action " + action);
                        return;
                }
            }
            Reply(context, 200, "application/json", answer.ToString());
        }

        private static JObject Ok()
        {
            return new JObject { ["OK"] = true, ["ErrorCode"] = 0, ["Message"] = string.Empty };
        }

        private static JObject Refuse(int code, string message)
        {
            return new JObject { ["OK"] = false, ["ErrorCode"] = code, ["Message"] = message };
        }

        private static string Hash(string text)
        {
            using (var sha = SHA1.Create())
            {
                return BitConverter.ToString(sha.ComputeHash(Encoding.UTF8.GetBytes(text))).Replace("-", string.Empty);
            }
        }

        /// <summary>A document is taken when its items add up to its amount.</summary>
        private JObject Register(string action, JObject request)
        {
            decimal amount = (decimal?)request["Suma"] ?? 0m;
            var items = request["Polozky"] as JArray;
            if (items != null && items.Count > 0)
            {
                decimal itemsTotal = items.Sum(i => (decimal?)i["Cena"] ?? 0m);
                if (itemsTotal != amount)
                {
                    return Refuse(5001, "Items total " + itemsTotal + " differs from the document amount " + amount);
                }
            }
            var document = new Document
            {
                Action = action,
                Number = documents.Count + 1,
                Amount = amount,
                Content = request
            };
            string hash = Hash(dkp + ";" + document.Number + ";" + request);
            document.ReceiptId = "O-" + hash.Substring(0, 32);
            documents.Add(document);
            JObject answer = Ok();
            answer["ReceiptId"] = document.ReceiptId;
            answer["ReceiptNumber"] = document.Number.ToString();
            answer["OKP"] = hash.Substring(0, 40);
            answer["UniqueBlockIdentifier"] = dkp + "-" + document.Number;
            return answer;
        }

        /// <summary>Closes the documents taken since the last closure.</summary>
        private JObject Close()
        {
            List<Document> open = documents.Skip(closedUpTo).ToList();
            decimal opening = balance;
            balance += open.Sum(d => d.Amount);
            closedUpTo = documents.Count;
            var closure = new JObject
            {
                ["DatumUzavierky"] = DateTime.Today,
                ["DatumVytvorenia"] = DateTime.Now,
                ["PrvyBlok"] = open.Count > 0 ? open[0].Number : 0,
                ["PoslednyBlok"] = open.Count > 0 ? open[open.Count - 1].Number : 0,
                ["PociatocnyZostatok"] = opening,
                ["KonecnyZostatok"] = balance
            };
            JObject answer = Ok();
            answer["DenneUzavierky"] = new JArray(closure);
            return answer;
        }

        private JObject NewPayment(JObject request)
        {
            string id = Guid.NewGuid().ToString("N");
            decimal amount = (decimal?)request["Suma"] ?? 0m;
            payments[id] = new JObject { ["IdTransakcie"] = id, ["Suma"] = amount, ["Status"] = "PENDING", ["Datum"] = DateTime.Now };
            JObject answer = Ok();
            answer["IdTransakcie"] = id;
            answer["Datum"] = DateTime.Now;
            answer["Url"] = BaseUrl + "/pay/" + id;
            return answer;
        }

        private JObject PaymentState(JObject request)
        {
            string id = (string)request["IdTransakcie"];
            JObject payment;
            if (id == null || !payments.TryGetValue(id, out payment))
            {
                return Refuse(9003, "Unknown transaction " + id);
            }
            JObject answer = Ok();
            answer["Transakcia"] = payment.DeepClone();
            return answer;
        }
    }
}
