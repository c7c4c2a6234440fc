// Stand-in for the PrinoRel document signing service's REST API, which can't be reached here; the program reaches it
// through the user's setting PrinoRelUrl (here http://127.0.0.1:port/). Written from 041 PrinoRelPodpisovaniePDF's calls:
// restAPI/uploadDocument takes documents to be signed (Basic auth of the registered account), the signer signs one
// (Podpis, the signer's act in the service), restAPI/signedDocuments lists the internal ids signed and not yet fetched,
// restAPI/documentInfo gives a document's name, restAPI/document gives the signed PDF and marks it fetched.
using System;
using System.Collections.Generic;
using System.Linq;
using System.Text;
using System.Web;
using Newtonsoft.Json;
using Newtonsoft.Json.Linq;

namespace WebServers.StandIn
{
    public class PrinoRelServer : IHttpHost
    {
        public class Dokument { public int Id; public string InternalId, Name; public long TemplateId; public byte[] Pdf; public bool Signed, Fetched; }

        private readonly string _auth;
        public readonly List<Dokument> Documents = new List<Dokument>();

        public PrinoRelServer(string user, string password) { _auth = "Basic " + Convert.ToBase64String(Encoding.ASCII.GetBytes(user + ":" + password)); }

        public IEnumerable<string> Hosts => new[] { "127.0.0.1" };

        /// <summary>The signer signs the uploaded document: its PDF gets the signature line.</summary>
        public void Podpis(int documentId, string signer)
        {
            lock (Documents)
            {
                var d = Documents.Single(x => x.Id == documentId);
                d.Pdf = d.Pdf.Concat(Encoding.UTF8.GetBytes("\n% signed by " + signer + " " + DateTime.Now.ToString("s") + "\n")).ToArray();
                d.Signed = true;
            }
        }

        public HttpResponse Handle(HttpRequest r)
        {
            lock (Documents)
            {
                if (!r.Headers.TryGetValue("Authorization", out var a) || a != _auth) return HttpResponse.Json(401, "{\"status\":\"unauthorized\"}");
                string[] pq = r.Path.Split(new[] { '?' }, 2);
                string id = pq.Length > 1 ? HttpUtility.ParseQueryString(pq[1])["internalId"] : null;
                switch (pq[0])
                {
                    case "/restAPI/uploadDocument":
                        var res = new JArray();
                        foreach (JObject o in JArray.Parse(r.BodyText))
                        {
                            var d = new Dokument { Id = Documents.Count + 1, InternalId = (string)o["internalId"], Name = (string)o["documentName"], TemplateId = (long)o["flowTemplateId"], Pdf = Convert.FromBase64String((string)o["documentData"]) };
                            Documents.Add(d);
                            res.Add(new JObject { ["status"] = "OK", ["timeStamp"] = DateTimeOffset.UtcNow.ToUnixTimeMilliseconds(), ["documentId"] = d.Id, ["accessUrl"] = $"http://127.0.0.1/sign/{d.Id}" });
                        }
                        return HttpResponse.Json(200, res.ToString());
                    case "/restAPI/signedDocuments":
                        return HttpResponse.Json(200, JsonConvert.SerializeObject(Documents.Where(x => x.Signed && !x.Fetched).Select(x => x.InternalId).Distinct()));
                    case "/restAPI/documentInfo":
                    case "/restAPI/document":
                        var doc = Documents.LastOrDefault(x => x.InternalId == id);
                        if (doc == null) return HttpResponse.Json(404, "{\"status\":\"not found\"}");
                        if (pq[0] == "/restAPI/documentInfo")
                            return HttpResponse.Json(200, new JObject { ["documentName"] = doc.Name, ["accessId"] = doc.Id, ["history"] = new JArray() }.ToString());
                        if (!doc.Signed) return HttpResponse.Json(409, "{\"status\":\"not signed\"}");
                        doc.Fetched = true;
                        return new HttpResponse { ContentType = "application/pdf", Body = doc.Pdf };
                }
                return HttpResponse.Json(404, "{\"status\":\"not found\"}");
            }
        }
    }
}
