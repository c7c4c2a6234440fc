// Stands in for the push notification service (HTTP POST of a JSON message, "Authorization: key=<server key>",
// {"registration_ids":[...],"data":{...}}) that 036 SendMobilNotify sends a device's test message to: an HttpListener on
// 127.0.0.1 (free port). It knows the server keys and, under each key, the devices registered with it; a message is
// delivered (kept for the device) only to a device registered under the sender's key, and the answer counts
// successes and failures per device as the service does. An unknown key is refused with 401.
using System;
using System.Collections.Generic;
using System.IO;
using System.Linq;
using System.Net;
using System.Net.Sockets;
using System.Text;
using System.Text.RegularExpressions;
using System.Threading;

namespace PushNotifyStandIn
{
    public sealed class PushServer : IDisposable
    {
        readonly HttpListener listener = new HttpListener();
        readonly object zamok = new object();
        readonly Dictionary<string, HashSet<string>> zariadenia = new Dictionary<string, HashSet<string>>();
        readonly Dictionary<string, List<string>> prijate = new Dictionary<string, List<string>>();
        public int Port { get; }
        public string Url => "http://127.0.0.1:" + Port + "/fcm/send";

        public PushServer()
        {
            var l = new TcpListener(IPAddress.Loopback, 0); l.Start(); Port = ((IPEndPoint)l.LocalEndpoint).Port; l.Stop();
            listener.Prefixes.Add("http://127.0.0.1:" + Port + "/");
            listener.Start();
            new Thread(Slucka) { IsBackground = true }.Start();
        }

        /// <summary>Registers a device (its registration id) under a server key.</summary>
        public void Registruj(string kluc, string registracia)
        {
            lock (zamok) { if (!zariadenia.TryGetValue(kluc, out var s)) zariadenia[kluc] = s = new HashSet<string>(); s.Add(registracia); }
        }

        /// <summary>The "data" parts of the messages delivered to a device, in the order received.</summary>
        public List<string> Prijate(string registracia)
        {
            lock (zamok) return prijate.TryGetValue(registracia, out var l) ? l.ToList() : new List<string>();
        }

        void Slucka()
        {
            while (listener.IsListening)
            {
                HttpListenerContext ctx;
                try { ctx = listener.GetContext(); } catch { return; }
                try { Obsluz(ctx); } catch { try { ctx.Response.StatusCode = 500; ctx.Response.Close(); } catch { } }
            }
        }

        void Obsluz(HttpListenerContext ctx)
        {
            string telo; using (var r = new StreamReader(ctx.Request.InputStream, Encoding.UTF8)) telo = r.ReadToEnd();
            var auth = ctx.Request.Headers["Authorization"] ?? "";
            var kluc = auth.StartsWith("key=") ? auth.Substring(4) : null;
            HashSet<string> registrovane;
            lock (zamok) zariadenia.TryGetValue(kluc ?? "", out registrovane);
            if (ctx.Request.HttpMethod != "POST" || registrovane == null) { Odpovedz(ctx, 401, "Unauthorized"); return; }
            var ids = Regex.Match(telo, "\"registration_ids\"\\s*:\\s*\\[(.*?)\\]", RegexOptions.Singleline);
            var data = Regex.Match(telo, "\"data\"\\s*:\\s*(\\{.*\\})\\s*\\}\\s*$", RegexOptions.Singleline);
            if (!ids.Success || !data.Success) { Odpovedz(ctx, 400, "Bad request"); return; }
            int ok = 0, zle = 0; var vysledky = new List<string>();
            foreach (Match m in Regex.Matches(ids.Groups[1].Value, "\"((?:[^\"\\\\]|\\\\.)*)\""))
            {
                var id = m.Groups[1].Value;
                lock (zamok)
                {
                    if (registrovane.Contains(id))
                    {
                        if (!prijate.TryGetValue(id, out var l)) prijate[id] = l = new List<string>();
                        l.Add(data.Groups[1].Value); ok++; vysledky.Add("{\"message_id\":\"" + Guid.NewGuid().ToString("N") + "\"}");
                    }
                    else { zle++; vysledky.Add("{\"error\":\"NotRegistered\"}"); }
                }
            }
            Odpovedz(ctx, 200, "{\"multicast_id\":" + DateTime.Now.Ticks + ",\"success\":" + ok + ",\"failure\":" + zle + ",\"canonical_ids\":0,\"results\":[" + string.Join(",", vysledky) + "]}");
        }

        static void Odpovedz(HttpListenerContext ctx, int kod, string text)
        {
            var b = Encoding.UTF8.GetBytes(text);
            ctx.Response.StatusCode = kod;
            ctx.Response.ContentType = kod == 200 ? "application/json" : "text/plain";
            ctx.Response.OutputStream.Write(b, 0, b.Length);
            ctx.Response.Close();
        }

        public void Dispose() { try { listener.Stop(); listener.Close(); } catch { } }
    }
}
