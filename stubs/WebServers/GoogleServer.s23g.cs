// Stand-in for the Google Calendar API v3 (www.googleapis.com/calendar/v3), the part of GoogleServer that 014's
// calendar sync (Google.Apis.Calendar.v3) talks to: calendars of the accounts registered here and their events, kept
// while the server runs. The bearer token of each call must be one issued here; an account sees its own calendars.
// Calls: the calendar list, and a calendar's events listed in pages, read, inserted, updated and deleted.
using System;
using System.Collections.Generic;
using System.Collections.Specialized;
using System.IO;
using System.IO.Compression;
using System.Linq;
using System.Text;
using Newtonsoft.Json.Linq;

namespace WebServers.StandIn
{
    public partial class GoogleServer
    {
        private sealed class GoogleCalendar { public string Id, Summary, Email; public readonly List<JObject> Events = new List<JObject>(); }
        private readonly List<GoogleCalendar> _calendars = new List<GoogleCalendar>();

        /// <summary>Makes a calendar of the account (as the user makes one in Google); returns its id.</summary>
        public string AddCalendar(string email, string summary)
        {
            lock (_lock) { var c = new GoogleCalendar { Id = Guid.NewGuid().ToString("N") + "@group.calendar.google.com", Summary = summary, Email = email }; _calendars.Add(c); return c.Id; }
        }

        /// <summary>Enters an event in the calendar as the user does in Google; returns it as stored.</summary>
        public JObject AddEvent(string calendarId, JObject ev)
        {
            lock (_lock) { var e = Stamp((JObject)ev.DeepClone(), null); _calendars.Single(c => c.Id == calendarId).Events.Add(e); return (JObject)e.DeepClone(); }
        }

        /// <summary>The events the calendar holds.</summary>
        public IList<JObject> Events(string calendarId)
        {
            lock (_lock) return _calendars.Single(c => c.Id == calendarId).Events.Select(e => (JObject)e.DeepClone()).ToList();
        }

        private static JObject Stamp(JObject e, JObject old)
        {
            string now = DateTime.UtcNow.ToString("yyyy-MM-dd'T'HH:mm:ss.fff'Z'");
            e["id"] = (string)old?["id"] ?? (string)e["id"] ?? Guid.NewGuid().ToString("N");
            e["created"] = (string)old?["created"] ?? now;
            e["updated"] = now;
            e["etag"] = "\"" + DateTime.UtcNow.Ticks + "\"";
            if (e["status"] == null) e["status"] = "confirmed";
            e["kind"] = "calendar#event";
            return e;
        }

        private HttpResponse Calendar(HttpRequest r, string path, NameValueCollection query)
        {
            r.Headers.TryGetValue("Authorization", out var auth);
            if (auth == null || !auth.StartsWith("Bearer ") || !_access.TryGetValue(auth.Substring(7), out var acc))
                return HttpResponse.Json(401, "{\"error\":{\"code\":401,\"message\":\"Invalid Credentials\"}}");
            var parts = path.Substring("/calendar/v3/".Length).Split('/').Select(Uri.UnescapeDataString).ToArray();
            var mine = _calendars.Where(c => string.Equals(c.Email, acc.Email, StringComparison.OrdinalIgnoreCase)).ToList();
            if (parts.Length == 3 && parts[0] == "users" && parts[2] == "calendarList" && r.Method == "GET")
                return HttpResponse.Json(200, new JObject { ["kind"] = "calendar#calendarList", ["items"] = new JArray(mine.Select(c => new JObject { ["kind"] = "calendar#calendarListEntry", ["id"] = c.Id, ["summary"] = c.Summary, ["accessRole"] = "owner" })) }.ToString());
            var cal = parts.Length >= 3 && parts[0] == "calendars" && parts[2] == "events" ? mine.FirstOrDefault(c => c.Id == parts[1] || (parts[1] == "primary" && c == mine[0])) : null;
            if (cal == null) return HttpResponse.Json(404, "{\"error\":{\"code\":404,\"message\":\"Not Found\"}}");
            if (parts.Length == 3 && r.Method == "GET")
            {
                int from = int.TryParse(query["pageToken"], out var p) ? p : 0, max = int.TryParse(query["maxResults"], out var m) ? m : 250;
                var page = new JObject { ["kind"] = "calendar#events", ["summary"] = cal.Summary, ["items"] = new JArray(cal.Events.Skip(from).Take(max)) };
                if (from + max < cal.Events.Count) page["nextPageToken"] = (from + max).ToString();
                return HttpResponse.Json(200, page.ToString());
            }
            if (parts.Length == 3 && r.Method == "POST")
            {
                var e = Stamp(Body(r), null);
                if (cal.Events.Any(x => (string)x["id"] == (string)e["id"])) return HttpResponse.Json(409, "{\"error\":{\"code\":409,\"message\":\"The requested identifier already exists.\"}}");
                cal.Events.Add(e);
                return HttpResponse.Json(200, e.ToString());
            }
            int i = parts.Length == 4 ? cal.Events.FindIndex(x => (string)x["id"] == parts[3]) : -1;
            if (i < 0) return HttpResponse.Json(404, "{\"error\":{\"code\":404,\"message\":\"Not Found\"}}");
            switch (r.Method)
            {
                case "GET": return HttpResponse.Json(200, cal.Events[i].ToString());
                case "PUT": cal.Events[i] = Stamp(Body(r), cal.Events[i]); return HttpResponse.Json(200, cal.Events[i].ToString());
                case "DELETE": cal.Events.RemoveAt(i); return new HttpResponse { Status = 204 };
            }
            return HttpResponse.Json(405, "{\"error\":{\"code\":405}}");
        }

        /// <summary>The JSON body of a call (the client library gzips it).</summary>
        private static JObject Body(HttpRequest r)
        {
            var body = r.Body;
            if (r.Headers.TryGetValue("Content-Encoding", out var enc) && enc.Contains("gzip"))
                using (var z = new GZipStream(new MemoryStream(body), CompressionMode.Decompress)) using (var o = new MemoryStream()) { z.CopyTo(o); body = o.ToArray(); }
            return JObject.Load(new Newtonsoft.Json.JsonTextReader(new StringReader(Encoding.UTF8.GetString(body))) { DateParseHandling = Newtonsoft.Json.DateParseHandling.None });
        }
    }
}
