// Stand-in for Microsoft identity (login.microsoftonline.com, client-credentials tokens) and Microsoft Graph mail
// (graph.microsoft.com: drafts, upload sessions for attachments, send, delete, sendMail), which can't be reached here.
// It keeps the registered apps, the tokens it issued, and every mailbox's drafts and sent messages.
using System;
using System.Collections.Generic;
using System.Linq;
using System.Text.RegularExpressions;
using System.Web;
using Newtonsoft.Json.Linq;

namespace WebServers.StandIn
{
    public class GraphMessage
    {
        public string Id;
        public JObject Json;
        public readonly Dictionary<string, byte[]> Attachments = new Dictionary<string, byte[]>();
    }

    public class GraphServer : IHttpHost
    {
        private readonly object _lock = new object();
        private readonly Dictionary<string, string> _apps = new Dictionary<string, string>();   // tenant|client -> secret
        private readonly HashSet<string> _tokens = new HashSet<string>();
        private readonly Dictionary<string, GraphMessage> _drafts = new Dictionary<string, GraphMessage>();
        private readonly Dictionary<string, (GraphMessage msg, string name, long size, List<byte> data)> _uploads = new Dictionary<string, (GraphMessage, string, long, List<byte>)>();

        /// <summary>Messages sent, by sender mailbox.</summary>
        public readonly List<(string Sender, GraphMessage Message)> Sent = new List<(string, GraphMessage)>();
        public int DraftCount { get { lock (_lock) return _drafts.Count; } }

        public IEnumerable<string> Hosts => new[] { "login.microsoftonline.com", "graph.microsoft.com" };

        public void RegisterApp(string tenantId, string clientId, string secret) { lock (_lock) _apps[tenantId + "|" + clientId] = secret; }

        public HttpResponse Handle(HttpRequest r)
        {
            lock (_lock)
                return r.Host == "login.microsoftonline.com" ? Token(r) : Graph(r);
        }

        private HttpResponse Token(HttpRequest r)
        {
            var m = Regex.Match(r.Path, "^/([^/]+)/oauth2/v2.0/token$");
            if (!m.Success || r.Method != "POST") return HttpResponse.Json(404, "{\"error\":\"not_found\"}");
            var form = HttpUtility.ParseQueryString(r.BodyText);
            // The scope field is never read; the v2.0 client-credentials grant of Microsoft
            // identity requires one, such as the Graph .default scope.
            if (form["grant_type"] != "client_credentials")
                return HttpResponse.Json(400, "{\"error\":\"unsupported_grant_type\"}");
            if (!_apps.TryGetValue(m.Groups[1].Value + "|" + form["client_id"], out var secret))
                return HttpResponse.Json(400, "{\"error\":\"unauthorized_client\",\"error_description\":\"Application not found in the directory.\"}");
            if (form["client_secret"] == null || form["client_secret"] != secret)
                return HttpResponse.Json(401, "{\"error\":\"invalid_client\",\"error_description\":\"Invalid client secret or assertion provided.\"}");
            string token = Guid.NewGuid().ToString("N");
            // Issued tokens never expire in this stub and are tied to no tenant or app, so any of
            // them opens every mailbox; Microsoft's tokens expire and carry only the app's granted
            // permissions.
            _tokens.Add(token);
            return HttpResponse.Json(200, new JObject { ["token_type"] = "Bearer", ["expires_in"] = 3599, ["access_token"] = token }.ToString());
        }

        private HttpResponse Graph(HttpRequest r)
        {
            var upload = Regex.Match(r.Path, "^/upload/([0-9a-f]+)$");
            if (upload.Success && r.Method == "PUT") return Upload(upload.Groups[1].Value, r);

            r.Headers.TryGetValue("Authorization", out var auth);
            if (auth == null || !auth.StartsWith("Bearer ") || !_tokens.Contains(auth.Substring(7)))
                return HttpResponse.Json(401, "{\"error\":{\"code\":\"InvalidAuthenticationToken\",\"message\":\"Access token is empty or invalid.\"}}");

            var m = Regex.Match(r.Path, "^/v1.0/users/([^/]+)/(sendMail|messages)(?:/([^/]+))?(?:/(send|attachments/createUploadSession))?$");
            if (!m.Success) return HttpResponse.Json(404, "{\"error\":{\"code\":\"ResourceNotFound\"}}");
            string sender = Uri.UnescapeDataString(m.Groups[1].Value), id = m.Groups[3].Value, action = m.Groups[4].Value;

            if (m.Groups[2].Value == "sendMail" && r.Method == "POST")
            {
                var req = JObject.Parse(r.BodyText);
                var msg = new GraphMessage { Id = Guid.NewGuid().ToString("N"), Json = (JObject)req["message"] };
                foreach (var a in msg.Json["attachments"] ?? new JArray())
                    msg.Attachments[(string)a["name"]] = Convert.FromBase64String((string)a["contentBytes"]);
                Sent.Add((sender, msg));
                return HttpResponse.Json(202, "");
            }
            if (id == "" && r.Method == "POST")
            {
                var msg = new GraphMessage { Id = Guid.NewGuid().ToString("N"), Json = JObject.Parse(r.BodyText) };
                _drafts[msg.Id] = msg;
                var resp = (JObject)msg.Json.DeepClone();
                resp["id"] = msg.Id; resp["isDraft"] = true;
                return HttpResponse.Json(201, resp.ToString());
            }
            // Drafts are found by id alone, whatever mailbox the path names, whereas Graph looks a
            // message up only within the user given in the path.
            if (!_drafts.TryGetValue(id, out var draft)) return HttpResponse.Json(404, "{\"error\":{\"code\":\"ErrorItemNotFound\"}}");
            if (action == "attachments/createUploadSession" && r.Method == "POST")
            {
                var item = JObject.Parse(r.BodyText)["AttachmentItem"];
                if (item == null || (string)item["attachmentType"] != "file")
                    return HttpResponse.Json(400, "{\"error\":{\"code\":\"invalidRequest\"}}");
                string session = Guid.NewGuid().ToString("N");
                _uploads[session] = (draft, (string)item["name"], (long)item["size"], new List<byte>());
                return HttpResponse.Json(201, new JObject { ["uploadUrl"] = "https://graph.microsoft.com/upload/" + session, ["nextExpectedRanges"] = new JArray("0-") }.ToString());
            }
            if (action == "send" && r.Method == "POST")
            {
                _drafts.Remove(id);
                Sent.Add((sender, draft));
                return HttpResponse.Json(202, "");
            }
            if (action == "" && r.Method == "DELETE") { _drafts.Remove(id); return HttpResponse.Json(204, ""); }
            return HttpResponse.Json(405, "{\"error\":{\"code\":\"MethodNotAllowed\"}}");
        }

        private HttpResponse Upload(string session, HttpRequest r)
        {
            if (!_uploads.TryGetValue(session, out var u)) return HttpResponse.Json(404, "{\"error\":{\"code\":\"ItemNotFound\"}}");
            r.Headers.TryGetValue("Content-Range", out var range);
            var m = Regex.Match(range ?? "", @"^bytes (\d+)-(\d+)/(\d+)$");
            if (!m.Success || long.Parse(m.Groups[1].Value) != u.data.Count || long.Parse(m.Groups[3].Value) != u.size
                || long.Parse(m.Groups[2].Value) - long.Parse(m.Groups[1].Value) + 1 != r.Body.Length)
                return HttpResponse.Json(416, "{\"error\":{\"code\":\"InvalidRange\"}}");
            u.data.AddRange(r.Body);
            if (u.data.Count < u.size)
                return HttpResponse.Json(200, new JObject { ["nextExpectedRanges"] = new JArray(u.data.Count + "-") }.ToString());
            u.msg.Attachments[u.name] = u.data.ToArray();
            _uploads.Remove(session);
            return HttpResponse.Json(201, "");
        }
    }
}
