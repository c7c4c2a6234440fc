// s22f: the receiving side of the SAPI-SK access point stand-in (041 SAPIClientBase: GetReceivedDocumentsAsync,
// GetDocumentReceiveID, PostDocumentReceiveAcknowledge, as 002 EfakturyPrijatieWin.Nacitaj calls them):
//   GET  /sapi/document/receive?status=RECEIVED   the receiver's (X-Peppol-Participant-Id) documents not yet acknowledged;
//   GET  /sapi/document/receive/<id>              the document: metadata, payload (the UBL XML), payloadFormat "xml";
//   POST /sapi/document/receive/<id>/acknowledge  marks it ACKNOWLEDGED (it leaves the RECEIVED list).
// The test delivers a document to a participant with Deliver (as another access point would).
using System;
using System.Collections.Generic;
using System.Globalization;
using System.Linq;
using Newtonsoft.Json.Linq;

namespace WebServers.StandIn
{
    public partial class SapiServer
    {
        /// <summary>Received documents by id: metadata, payload and status (RECEIVED, then ACKNOWLEDGED).</summary>
        public readonly Dictionary<string, JObject> Received = new Dictionary<string, JObject>();

        /// <summary>Delivers a UBL invoice from the sender to the receiver ("0245:&lt;DIČ&gt;"); returns its document id.</summary>
        public string Deliver(string sender, string receiver, string invoiceNumber, string ublXml)
        {
            lock (_lock)
            {
                var id = Guid.NewGuid().ToString("D");
                var meta = new JObject
                {
                    ["documentId"] = id, ["documentTypeId"] = "urn:oasis:names:specification:ubl:schema:xsd:Invoice-2::Invoice##urn:cen.eu:en16931:2017#compliant#urn:fdc:peppol.eu:2017:poacc:billing:3.0::2.1",
                    ["processId"] = "urn:fdc:peppol.eu:2017:poacc:billing:01:1.0", ["senderParticipantId"] = sender, ["receiverParticipantId"] = receiver,
                    ["creationDateTime"] = DateTime.UtcNow.ToString("yyyy-MM-dd'T'HH:mm:ss'Z'", CultureInfo.InvariantCulture), ["invoiceNumber"] = invoiceNumber,
                };
                Received[id] = new JObject { ["metadata"] = meta, ["payload"] = ublXml, ["status"] = "RECEIVED" };
                return id;
            }
        }

        private HttpResponse Receive(HttpRequest r, string path)
        {
            if (!Authorized(r)) return Error(401, "AUTH", "invalid_token", "Missing or invalid access token.");
            r.Headers.TryGetValue("X-Peppol-Participant-Id", out var receiver);
            var parts = path.Substring("/sapi/document/receive".Length).Trim('/').Split(new[] { '/' }, StringSplitOptions.RemoveEmptyEntries);
            if (parts.Length == 0 && r.Method == "GET")
            {
                string status = null;
                foreach (var q in (r.Path.Contains("?") ? r.Path.Substring(r.Path.IndexOf('?') + 1) : "").Split('&'))
                    if (q.StartsWith("status=", StringComparison.Ordinal)) status = Uri.UnescapeDataString(q.Substring(7));
                var docs = Received.Values.Where(d => (string)d["metadata"]["receiverParticipantId"] == receiver && (status == null || (string)d["status"] == status))
                    .Select(d => { var h = (JObject)d["metadata"].DeepClone(); h.Remove("invoiceNumber"); h["status"] = d["status"]; return h; });
                var list = new JArray(docs);
                return HttpResponse.Json(200, new JObject { ["documents"] = list, ["totalCount"] = list.Count, ["nextPageToken"] = null }.ToString());
            }
            if (!Received.TryGetValue(Uri.UnescapeDataString(parts.Length > 0 ? parts[0] : ""), out var doc) || (string)doc["metadata"]["receiverParticipantId"] != receiver)
                return Error(404, "NOT_FOUND", "document_not_found", "No such document of this receiver.");
            if (parts.Length == 1 && r.Method == "GET")
                return HttpResponse.Json(200, new JObject { ["metadata"] = doc["metadata"], ["payload"] = doc["payload"], ["payloadFormat"] = "xml" }.ToString());
            if (parts.Length == 2 && parts[1] == "acknowledge" && r.Method == "POST")
            {
                doc["status"] = "ACKNOWLEDGED";
                return HttpResponse.Json(200, new JObject { ["documentId"] = parts[0], ["status"] = "ACKNOWLEDGED", ["acknowledgedDateTime"] = DateTime.UtcNow.ToString("yyyy-MM-dd'T'HH:mm:ss'Z'", CultureInfo.InvariantCulture) }.ToString());
            }
            return Error(404, "NOT_FOUND", "not_found", "Unknown endpoint " + path);
        }
    }
}
