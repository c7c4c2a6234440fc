// Stand-in for the BulkGate SMS gateway (portal.bulkgate.com, simple transactional API), which can't be reached here.
// It knows the registered applications and blacklisted numbers, checks each request and keeps the accepted messages.
using System;
using System.Collections.Generic;
using System.Text.RegularExpressions;
using Newtonsoft.Json.Linq;

namespace WebServers.StandIn
{
    public class BulkGateServer : IHttpHost
    {
        private readonly object _lock = new object();
        private readonly Dictionary<int, string> _apps = new Dictionary<int, string>();
        public readonly HashSet<string> Blacklist = new HashSet<string>();
        public readonly List<JObject> Accepted = new List<JObject>();

        public IEnumerable<string> Hosts => new[] { "portal.bulkgate.com" };

        public void RegisterApp(int applicationId, string token) { lock (_lock) _apps[applicationId] = token; }

        private static HttpResponse Error(int code, string type, string message) =>
            HttpResponse.Json(code, new JObject { ["type"] = type, ["code"] = code, ["error"] = message, ["detail"] = null }.ToString());

        public HttpResponse Handle(HttpRequest r)
        {
            lock (_lock)
            {
                if (r.Path != "/api/1.0/simple/transactional") return Error(404, "unknown_action", "Unknown action");
                if (r.Method != "POST") return Error(405, "method_not_allowed", "Method not allowed");
                JObject body;
                try { body = JObject.Parse(r.BodyText); } catch { return Error(400, "invalid_json", "Invalid JSON"); }
                int id = (int?)body["application_id"] ?? 0;
                if (!_apps.TryGetValue(id, out var token) || token != (string)body["application_token"])
                    return Error(401, "unknown_identity", "Unknown identity / unauthorized / empty application_id");
                string text = (string)body["text"];
                if (string.IsNullOrEmpty(text)) return Error(400, "empty_message", "Empty message");
                string number = (string)body["number"];
                if (number == null || !Regex.IsMatch(number, @"^[1-9][0-9]{7,14}$")) return Error(400, "invalid_phone_number", "Invalid phone number");
                string sender = (string)body["sender_id"];
                // Only gSystem and gProfile with a value pass here; BulkGate's transactional API
                // also knows other sender types, such as gText or gOwn, which this stub answers
                // with invalid_sender.
                if (sender != "gSystem" && !(sender == "gProfile" && body["sender_id_value"] != null)) return Error(400, "invalid_sender", "Invalid sender");
                string smsId = "tmp" + Guid.NewGuid().ToString("N").Substring(0, 12);
                if (Blacklist.Contains(number))
                    return HttpResponse.Json(200, new JObject { ["data"] = new JObject { ["status"] = "blacklisted", ["sms_id"] = smsId, ["number"] = number } }.ToString());
                Accepted.Add(body);
                return HttpResponse.Json(200, new JObject { ["data"] = new JObject { ["status"] = "accepted", ["sms_id"] = smsId, ["part_id"] = new JArray(smsId + "_p1"), ["number"] = number } }.ToString());
            }
        }
    }
}
