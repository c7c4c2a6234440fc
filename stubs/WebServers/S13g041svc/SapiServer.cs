// Stand-in for the SAPI-SK e-invoicing access point ("ePoštár", test-sapisk.datahosting.sk) that 041 SAPIClientBase/
// SAPILHosting call (002 EfakturyBaseWin names that address, so the tests reach it through LoopbackProxy). It keeps the
// API clients and the Peppol participants the test registers and works from what it is sent:
//   POST /sapi/auth/token            client credentials -> a Bearer token (401 for an unknown client or secret);
//   POST /sapi/document/send         Bearer token, X-Peppol-Participant-Id, Idempotency-Key and the JSON document
//                                    (metadata, payload, checksum): the checksum must be the SHA-256 of the payload,
//                                    the payload a UBL Invoice/CreditNote whose ID, supplier and customer endpoints
//                                    match the metadata and the sender header; else 422 with an error body. Accepted
//                                    documents get an id (status ACCEPTED); the same key with the same body repeats the
//                                    answer, with another body it is 409;
//   GET  /v1/sent-documents/<id>     the sender's document state: SENT_TO_ACCESS_POINT when the receiver is a
//                                    registered participant, else DELIVERY_FAILED with the reason.
using System;
using System.Collections.Generic;
using System.Globalization;
using System.Linq;
using System.Security.Cryptography;
using System.Text;
using System.Xml.Linq;
using Newtonsoft.Json.Linq;

namespace WebServers.StandIn
{
    public partial class SapiServer : IHttpHost
    {
        private static readonly XNamespace Cbc = "urn:oasis:names:specification:ubl:schema:xsd:CommonBasicComponents-2";
        private static readonly XNamespace Cac = "urn:oasis:names:specification:ubl:schema:xsd:CommonAggregateComponents-2";
        private readonly object _lock = new object();
        private readonly Dictionary<string, string> _clients = new Dictionary<string, string>();
        private readonly HashSet<string> _tokens = new HashSet<string>();
        private readonly HashSet<string> _participants = new HashSet<string>();
        private readonly Dictionary<string, (string body, HttpResponse response)> _idempotency = new Dictionary<string, (string, HttpResponse)>();
        public readonly Dictionary<string, JObject> Documents = new Dictionary<string, JObject>();
        public readonly List<HttpRequest> Requests = new List<HttpRequest>();

        public IEnumerable<string> Hosts => new[] { "test-sapisk.datahosting.sk" };

        public void AddClient(string clientId, string clientSecret) { lock (_lock) _clients[clientId] = clientSecret; }

        /// <summary>A participant reachable in the Peppol network ("0245:<DIČ>").</summary>
        public void AddParticipant(string participantId) { lock (_lock) _participants.Add(participantId); }

        private static HttpResponse Error(int status, string category, string code, string message) =>
            HttpResponse.Json(status, new JObject { ["category"] = category, ["code"] = code, ["message"] = message, ["details"] = new JArray(), ["retryable"] = false, ["correlation_id"] = Guid.NewGuid().ToString("N") }.ToString());

        /// <summary>
        /// Tokens issued by Token stay valid for as long as this server runs. The token answer
        /// announces expires_in 3600 but this is never enforced, unlike an OAuth 2.0 server, where
        /// an access token stops being accepted once its lifetime has passed.
        /// </summary>
        private bool Authorized(HttpRequest r) =>
            r.Headers.TryGetValue("Authorization", out var a) && a.StartsWith("Bearer ", StringComparison.Ordinal) && _tokens.Contains(a.Substring(7).Trim());

        public HttpResponse Handle(HttpRequest r)
        {
            lock (_lock)
            {
                Requests.Add(r);
                string path = r.Path.Split('?')[0];
                if (r.Method == "POST" && path == "/sapi/auth/token") return Token(r);
                if (r.Method == "POST" && path == "/sapi/document/send") return Send(r);
                if (path.StartsWith("/sapi/document/receive", StringComparison.Ordinal)) return Receive(r, path);
                if (r.Method == "GET" && path.StartsWith("/v1/sent-documents/", StringComparison.Ordinal)) return State(r, Uri.UnescapeDataString(path.Substring("/v1/sent-documents/".Length)));
                return Error(404, "NOT_FOUND", "not_found", "Unknown endpoint " + path);
            }
        }

        private HttpResponse Token(HttpRequest r)
        {
            JObject body;
            try { body = JObject.Parse(r.BodyText); } catch { return HttpResponse.Json(400, "{\"error\":\"invalid_request\"}"); }
            // Only the client_credentials grant is accepted, so the refresh_token handed out below
            // cannot be used here: a request with grant_type refresh_token gets 400
            // unsupported_grant_type. An OAuth 2.0 server that issues refresh tokens accepts that
            // grant and returns a new access token.
            if ((string)body["grant_type"] != "client_credentials") return HttpResponse.Json(400, "{\"error\":\"unsupported_grant_type\"}");
            var id = (string)body["client_id"];
            if (id == null || !_clients.TryGetValue(id, out var secret) || secret != (string)body["client_secret"]) return HttpResponse.Json(401, "{\"error\":\"invalid_client\"}");
            var token = Convert.ToBase64String(Guid.NewGuid().ToByteArray()).TrimEnd('=').Replace('+', '-').Replace('/', '_');
            _tokens.Add(token);
            return HttpResponse.Json(200, new JObject { ["access_token"] = token, ["token_type"] = "Bearer", ["expires_in"] = 3600, ["scope"] = (string)body["scope"], ["refresh_token"] = "r-" + token }.ToString());
        }

        private HttpResponse Send(HttpRequest r)
        {
            if (!Authorized(r)) return Error(401, "AUTH", "invalid_token", "Missing or invalid access token.");
            r.Headers.TryGetValue("X-Peppol-Participant-Id", out var sender);
            if (!r.Headers.TryGetValue("Idempotency-Key", out var key) || !Guid.TryParse(key, out _)) return Error(400, "VALIDATION", "idempotency_key", "Idempotency-Key must be a UUID.");
            if (_idempotency.TryGetValue(key, out var earlier))
                return earlier.body == r.BodyText ? earlier.response : Error(409, "CONFLICT", "idempotency_conflict", "Idempotency-Key was used for another document.");
            var response = Accept(r, sender);
            _idempotency[key] = (r.BodyText, response);
            return response;
        }

        private HttpResponse Accept(HttpRequest r, string sender)
        {
            JObject body;
            try { body = JObject.Parse(r.BodyText); } catch { return Error(400, "VALIDATION", "invalid_json", "Body is not JSON."); }
            var meta = body["metadata"] as JObject;
            string payload = (string)body["payload"];
            if (meta == null || string.IsNullOrEmpty(payload)) return Error(422, "VALIDATION", "missing_document", "metadata and payload are required.");
            string checksum;
            using (var sha = SHA256.Create()) checksum = string.Concat(sha.ComputeHash(Encoding.UTF8.GetBytes(payload)).Select(b => b.ToString("x2")));
            if (!string.Equals(checksum, (string)body["checksum"], StringComparison.OrdinalIgnoreCase)) return Error(422, "VALIDATION", "checksum_mismatch", "Checksum does not match the payload.");
            if ((string)meta["senderParticipantId"] != sender) return Error(422, "VALIDATION", "sender_mismatch", "senderParticipantId differs from X-Peppol-Participant-Id.");
            XElement doc;
            try { doc = XDocument.Parse(payload).Root; } catch (Exception ex) { return Error(422, "VALIDATION", "invalid_xml", "Payload is not well-formed XML: " + ex.Message); }
            if (doc.Name.LocalName != "Invoice" && doc.Name.LocalName != "CreditNote") return Error(422, "VALIDATION", "invalid_document_type", "Payload is not a UBL Invoice or CreditNote.");
            if (!((string)meta["documentTypeId"] ?? "").Contains("::" + doc.Name.LocalName + "##")) return Error(422, "VALIDATION", "document_type_mismatch", "documentTypeId does not match the payload.");
            string Endpoint(string party)
            {
                var e = doc.Element(Cac + party)?.Element(Cac + "Party")?.Element(Cbc + "EndpointID");
                return e == null ? null : (string)e.Attribute("schemeID") + ":" + e.Value;
            }
            if ((string)doc.Element(Cbc + "ID") != (string)meta["documentId"]) return Error(422, "VALIDATION", "document_id_mismatch", "documentId differs from the invoice number (BT-1).");
            if (Endpoint("AccountingSupplierParty") != sender) return Error(422, "VALIDATION", "sender_endpoint_mismatch", "Supplier endpoint (BT-34) differs from the sender.");
            if (Endpoint("AccountingCustomerParty") != (string)meta["receiverParticipantId"]) return Error(422, "VALIDATION", "receiver_endpoint_mismatch", "Customer endpoint (BT-49) differs from receiverParticipantId.");
            var id = Guid.NewGuid().ToString("D");
            var now = DateTime.UtcNow.ToString("yyyy-MM-dd'T'HH:mm:ss'Z'", CultureInfo.InvariantCulture);
            Documents[id] = new JObject { ["metadata"] = meta, ["payload"] = payload, ["receivedAt"] = now };
            return HttpResponse.Json(202, new JObject { ["providerDocumentId"] = id, ["status"] = "ACCEPTED", ["receivedAt"] = now, ["timestamp"] = now }.ToString());
        }

        private HttpResponse State(HttpRequest r, string id)
        {
            if (!Authorized(r)) return Error(401, "AUTH", "invalid_token", "Missing or invalid access token.");
            r.Headers.TryGetValue("X-Peppol-Participant-Id", out var sender);
            if (!Documents.TryGetValue(id, out var d) || (string)d["metadata"]["senderParticipantId"] != sender) return Error(404, "NOT_FOUND", "document_not_found", "No such document of this sender.");
            var meta = (JObject)d["metadata"];
            string receiver = (string)meta["receiverParticipantId"];
            bool reachable = _participants.Contains(receiver);
            var state = new JObject
            {
                ["identifier"] = id, ["status"] = reachable ? "SENT_TO_ACCESS_POINT" : "DELIVERY_FAILED",
                ["senderParticipantId"] = sender, ["receiverParticipantId"] = receiver, ["documentId"] = meta["documentId"],
                ["documentTypeId"] = meta["documentTypeId"], ["processId"] = meta["processId"],
                ["updatedAt"] = DateTime.UtcNow.ToString("yyyy-MM-dd'T'HH:mm:ss'Z'", CultureInfo.InvariantCulture),
                ["provider"] = new JObject { ["documentId"] = id, ["messageId"] = reachable ? Guid.NewGuid().ToString("D") : null },
            };
            if (!reachable) state["error"] = new JObject { ["message"] = "Receiver " + receiver + " is not registered in the Peppol network." };
            return HttpResponse.Json(200, state.ToString());
        }
    }
}
