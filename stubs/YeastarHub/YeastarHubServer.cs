// Stands in for the call-notification service in front of a Yeastar exchange: the SignalR 2 hub
// "ecoSunNotifications" at http://host:port/signalr that YeastarClient (013) talks to. The SignalR
// server packages are not to be had, so this speaks the SignalR 2 wire protocol itself over
// HttpListener on 127.0.0.1: negotiate, connect (server-sent events), start, send, abort.
// Hub methods: Authenticate (HMAC-SHA256 over "user|extension|timestamp|nonce" with the service
// secret), SubscribeExtension, UnsubscribeExtension, Dial; it sends callStateChanged to the
// connections that watch the extension of a call.
using System;
using System.Collections.Concurrent;
using System.Collections.Generic;
using System.IO;
using System.Linq;
using System.Net;
using System.Net.Sockets;
using System.Security.Cryptography;
using System.Text;
using System.Threading;
using System.Threading.Tasks;
using System.Web;
using Newtonsoft.Json;
using Newtonsoft.Json.Linq;

namespace YeastarHub
{
    public class DialedCall
    {
        public string CallId { get; set; }
        public string Extension { get; set; }
        public string Number { get; set; }
    }

    public sealed class YeastarHubServer : IDisposable
    {
        const string HubName = "ecoSunNotifications";

        class Connection
        {
            public string Id;
            public string Token;
            public readonly BlockingCollection<string> Outbox = new BlockingCollection<string>();
            public string AuthenticatedExtension;
            public readonly HashSet<string> Watched = new HashSet<string>(StringComparer.OrdinalIgnoreCase);
        }

        readonly string _user, _secret;
        readonly HttpListener _listener = new HttpListener();
        readonly ConcurrentDictionary<string, Connection> _connections = new ConcurrentDictionary<string, Connection>();
        readonly List<DialedCall> _dialed = new List<DialedCall>();
        int _messageId, _refused;

        public YeastarHubServer(string user, string secret)
        {
            _user = user;
            _secret = secret;
        }

        public int Port { get; private set; }

        /// <summary>Calls the hub has placed, in order.</summary>
        public IList<DialedCall> Dialed { get { lock (_dialed) return _dialed.ToList(); } }

        /// <summary>How many Authenticate calls the hub has refused.</summary>
        public int RefusedAuthentications { get { return _refused; } }

        public void Start()
        {
            var probe = new TcpListener(IPAddress.Loopback, 0);
            probe.Start();
            Port = ((IPEndPoint)probe.LocalEndpoint).Port;
            probe.Stop();
            _listener.Prefixes.Add("http://127.0.0.1:" + Port + "/");
            _listener.Start();
            Task.Run(AcceptLoop);
        }

        async Task AcceptLoop()
        {
            while (_listener.IsListening)
            {
                HttpListenerContext ctx;
                try { ctx = await _listener.GetContextAsync(); }
                catch { return; }
                var _ = Task.Run(() => Handle(ctx));
            }
        }

        void Handle(HttpListenerContext ctx)
        {
            try
            {
                var path = ctx.Request.Url.AbsolutePath.TrimEnd('/');
                var q = ctx.Request.QueryString;
                switch (path)
                {
                    case "/signalr/negotiate": Negotiate(ctx, q["clientProtocol"]); break;
                    case "/signalr/connect":
                    case "/signalr/reconnect": Stream(ctx, Find(q)); break;
                    case "/signalr/start": Reply(ctx, Find(q) == null ? 404 : 200, "{\"Response\":\"started\"}"); break;
                    case "/signalr/send": Send(ctx, Find(q)); break;
                    case "/signalr/abort": Abort(Find(q)); Reply(ctx, 200, ""); break;
                    default: Reply(ctx, 404, ""); break;
                }
            }
            catch (Exception)
            {
                try { ctx.Response.Abort(); } catch { }
            }
        }

        Connection Find(System.Collections.Specialized.NameValueCollection q)
        {
            Connection c;
            return q["connectionToken"] != null && _connections.TryGetValue(q["connectionToken"], out c) ? c : null;
        }

        void Negotiate(HttpListenerContext ctx, string protocol)
        {
            var c = new Connection { Id = Guid.NewGuid().ToString() };
            c.Token = Convert.ToBase64String(Guid.NewGuid().ToByteArray());
            _connections[c.Token] = c;
            var answer = new JObject
            {
                ["Url"] = "/signalr",
                ["ConnectionToken"] = c.Token,
                ["ConnectionId"] = c.Id,
                ["KeepAliveTimeout"] = null,
                ["DisconnectTimeout"] = 30.0,
                ["ConnectionTimeout"] = 110.0,
                ["TryWebSockets"] = false,
                ["ProtocolVersion"] = protocol,
                ["TransportConnectTimeout"] = 5.0,
                ["LongPollDelay"] = 0.0
            };
            Reply(ctx, 200, answer.ToString(Formatting.None));
        }

        // Server-sent events: the init message first, then every message queued for the connection.
        void Stream(HttpListenerContext ctx, Connection c)
        {
            if (c == null) { Reply(ctx, 404, ""); return; }
            var res = ctx.Response;
            res.ContentType = "text/event-stream";
            res.SendChunked = true;
            var output = res.OutputStream;
            Action<string> write = data =>
            {
                var bytes = Encoding.UTF8.GetBytes("data: " + data + "\n\n");
                output.Write(bytes, 0, bytes.Length);
                output.Flush();
            };
            try
            {
                write("initialized");
                write("{\"C\":\"s-0," + Interlocked.Increment(ref _messageId) + "\",\"S\":1,\"M\":[]}");
                foreach (var message in c.Outbox.GetConsumingEnumerable())
                    write(message);
                res.Close();
            }
            catch (Exception)
            {
                try { res.Abort(); } catch { }
            }
        }

        void Send(HttpListenerContext ctx, Connection c)
        {
            if (c == null) { Reply(ctx, 404, ""); return; }
            string body;
            using (var reader = new StreamReader(ctx.Request.InputStream, Encoding.UTF8))
                body = reader.ReadToEnd();
            var data = HttpUtility.ParseQueryString(body)["data"];
            var call = JObject.Parse(data);
            var answer = new JObject { ["I"] = call.Value<string>("I") };
            try
            {
                // The hub name the client sends under "H" is never read, so any hub name reaches
                // these methods; a SignalR 2 server answers an unknown hub with an error.
                var result = Invoke(c, call.Value<string>("M"), (JArray)call["A"] ?? new JArray());
                if (result != null) answer["R"] = result;
            }
            catch (InvalidOperationException ex)
            {
                answer["E"] = ex.Message;
            }
            Reply(ctx, 200, answer.ToString(Formatting.None));
        }

        JToken Invoke(Connection c, string method, JArray a)
        {
            switch ((method ?? "").ToLowerInvariant())
            {
                case "authenticate":
                    {
                        string user = (string)a[0], extension = (string)a[1], nonce = (string)a[3], signature = (string)a[4];
                        long timestamp = (long)a[2];
                        var expected = Sign(user + "|" + extension + "|" + timestamp + "|" + nonce);
                        var ok = user == _user && string.Equals(signature, expected, StringComparison.OrdinalIgnoreCase);
                        c.AuthenticatedExtension = ok ? extension : null;
                        if (!ok) Interlocked.Increment(ref _refused);
                        return ok;
                    }
                case "subscribeextension":
                    lock (c.Watched) c.Watched.Add((string)a[0]);
                    return null;
                case "unsubscribeextension":
                    lock (c.Watched) c.Watched.Remove((string)a[0]);
                    return null;
                case "dial":
                    {
                        if (c.AuthenticatedExtension == null) throw new InvalidOperationException("Not authenticated.");
                        var call = new DialedCall { CallId = Guid.NewGuid().ToString("N"), Extension = c.AuthenticatedExtension, Number = (string)a[0] };
                        lock (_dialed) _dialed.Add(call);
                        SendCallState(call.Extension, call.CallId, call.Number, null, "outbound", "dialing");
                        return call.CallId;
                    }
                default:
                    throw new InvalidOperationException("'" + method + "' method could not be resolved.");
            }
        }

        /// <summary>Sends callStateChanged to every connection that watches the extension.</summary>
        public void SendCallState(string extension, string callId, string number, string name, string direction, string state)
        {
            var now = DateTime.UtcNow;
            var payload = new JObject
            {
                ["callId"] = callId, ["extension"] = extension, ["callerNumber"] = number, ["callerName"] = name,
                ["direction"] = direction, ["state"] = state, ["startedAt"] = now, ["lastUpdatedAt"] = now
            };
            var invocation = new JObject { ["H"] = HubName, ["M"] = "callStateChanged", ["A"] = new JArray(payload) };
            foreach (var c in _connections.Values)
            {
                bool watches;
                lock (c.Watched) watches = c.Watched.Contains(extension);
                if (!watches || c.Outbox.IsAddingCompleted) continue;
                var message = new JObject { ["C"] = "s-0," + Interlocked.Increment(ref _messageId), ["M"] = new JArray(invocation) };
                c.Outbox.Add(message.ToString(Formatting.None));
            }
        }

        string Sign(string payload)
        {
            using (var hmac = new HMACSHA256(Encoding.UTF8.GetBytes(_secret)))
                return BitConverter.ToString(hmac.ComputeHash(Encoding.UTF8.GetBytes(payload))).Replace("-", "").ToLowerInvariant();
        }

        void Abort(Connection c)
        {
            if (c == null) return;
            Connection removed;
            _connections.TryRemove(c.Token, out removed);
            c.Outbox.CompleteAdding();
        }

        static void Reply(HttpListenerContext ctx, int status, string body)
        {
            var bytes = Encoding.UTF8.GetBytes(body);
            ctx.Response.StatusCode = status;
            ctx.Response.ContentType = "application/json; charset=UTF-8";
            ctx.Response.ContentLength64 = bytes.Length;
            ctx.Response.OutputStream.Write(bytes, 0, bytes.Length);
            ctx.Response.Close();
        }

        public void Dispose()
        {
            foreach (var c in _connections.Values) c.Outbox.CompleteAdding();
            try { _listener.Stop(); _listener.Close(); } catch { }
        }
    }
}
