// Stands in for the XAPI CTI server of a telephone exchange that Xapi (028) talks to over TCP
// (port 6800 on a real one): XML requests <req Type=".." .../>, answers and events as XML elements.
// It keeps its own state: the accounts' lines that logged in, the exchange's extensions (PBXINFO),
// the calls dialed and the SMS sent, which HISTSMS reads back. IncomingCall rings a line.
using System;
using System.Collections.Generic;
using System.Globalization;
using System.Linq;
using System.Net;
using System.Net.Sockets;
using System.Security;
using System.Text;
using System.Threading;
using System.Threading.Tasks;
using System.Xml;

namespace XapiCti
{
    public class Sms
    {
        public string Number { get; set; }
        public string Text { get; set; }
        public DateTime Time { get; set; }
        public string Way { get; set; }
    }

    public class Dialed
    {
        public int Line { get; set; }
        public string Number { get; set; }
    }

    public sealed class XapiCtiServer : IDisposable
    {
        class Session
        {
            public TcpClient Client;
            public int Number;
            public int Handle;
            public int Line;
            public readonly object WriteLock = new object();
        }

        readonly string _user, _password;
        readonly Dictionary<string, string> _extensions = new Dictionary<string, string>();
        readonly List<Session> _sessions = new List<Session>();
        readonly List<Sms> _sms = new List<Sms>();
        readonly List<Dialed> _dialed = new List<Dialed>();
        readonly Random _random = new Random();
        TcpListener _listener;

        public XapiCtiServer(string user, string password, IDictionary<string, string> extensions)
        {
            _user = user;
            _password = password;
            foreach (var e in extensions) _extensions[e.Key] = e.Value;
        }

        public int Port { get; private set; }
        public IList<Sms> SentSms { get { lock (_sms) return _sms.ToList(); } }
        public IList<Dialed> DialedCalls { get { lock (_dialed) return _dialed.ToList(); } }

        public void Start()
        {
            // The stub listens on loopback at a port the system picks rather than on a fixed one,
            // so tests must read Port after Start.
            _listener = new TcpListener(IPAddress.Loopback, 0);
            _listener.Start();
            Port = ((IPEndPoint)_listener.LocalEndpoint).Port;
            Task.Run(AcceptLoop);
        }

        async Task AcceptLoop()
        {
            while (true)
            {
                TcpClient client;
                try { client = await _listener.AcceptTcpClientAsync(); }
                catch { return; }
                var s = new Session { Client = client };
                lock (_random) s.Number = _random.Next(10000, 99999);
                lock (_sessions) _sessions.Add(s);
                var _ = Task.Run(() => Serve(s));
            }
        }

        void Serve(Session s)
        {
            Write(s, "<evt Type=\"CONNECT\" Session=\"" + s.Number + "\" />");
            var stream = s.Client.GetStream();
            var buffer = new byte[4096];
            var pending = new StringBuilder();
            try
            {
                int n;
                while ((n = stream.Read(buffer, 0, buffer.Length)) > 0)
                {
                    pending.Append(Encoding.ASCII.GetString(buffer, 0, n));
                    int end;
                    while ((end = pending.ToString().IndexOf("/>", StringComparison.Ordinal)) >= 0)
                    {
                        var text = pending.ToString(0, end + 2);
                        pending.Remove(0, end + 2);
                        var doc = new XmlDocument();
                        doc.LoadXml(text.Substring(text.IndexOf('<')));
                        Answer(s, doc.DocumentElement);
                    }
                }
            }
            catch (Exception) { }
            lock (_sessions) _sessions.Remove(s);
            s.Client.Close();
        }

        void Answer(Session s, XmlElement req)
        {
            var type = req.GetAttribute("Type");
            var act = req.GetAttribute("Act");
            if (type == "OPEN")
            {
                int line;
                var ok = req.GetAttribute("User") == _user && req.GetAttribute("Pass") == _password
                    && req.GetAttribute("Code") == s.Number.ToString(CultureInfo.InvariantCulture)
                    && int.TryParse(req.GetAttribute("Line"), out line);
                if (ok)
                {
                    s.Line = int.Parse(req.GetAttribute("Line"));
                    lock (_random) s.Handle = _random.Next(1, int.MaxValue);
                    Write(s, "<ans Type=\"OPEN\" Ret=\"OK\" Handle=\"" + s.Handle + "\" />");
                }
                else Write(s, "<ans Type=\"OPEN\" Ret=\"ERR\" />");
                return;
            }
            if (s.Handle == 0 || req.GetAttribute("Handle") != s.Handle.ToString(CultureInfo.InvariantCulture))
            {
                Write(s, "<ans Type=\"" + Esc(type) + "\" Act=\"" + Esc(act) + "\" Ret=\"ERR\" />");
                return;
            }
            switch (type + " " + act)
            {
                case "LIVE ":
                    Write(s, "<ans Type=\"LIVE\" Ret=\"OK\" />");
                    break;
                case "PBXINFO ":
                    Write(s, "<ans Type=\"PBXINFO\" Ret=\"OK\">"
                        + string.Concat(_extensions.Select(e => "<Ext Type=\"L\" Num=\"" + Esc(e.Key) + "\" Name=\"" + Esc(e.Value) + "\" />"))
                        + "</ans>");
                    break;
                case "COMM DIAL":
                    {
                        var number = req.GetAttribute("Num");
                        lock (_dialed) _dialed.Add(new Dialed { Line = s.Line, Number = number });
                        Write(s, "<ans Type=\"COMM\" Act=\"DIAL\" Ret=\"OK\" Num=\"" + Esc(number) + "\" />");
                        Write(s, "<evt Type=\"DIAL\" Act=\"ACT\"><Call Cid=\"" + Esc(number) + "\" PBXName=\"" + Esc(NameOf(number)) + "\" /></evt>");
                        break;
                    }
                case "COMM SMS":
                    lock (_sms) _sms.Add(new Sms { Number = req.GetAttribute("Addr"), Text = req.GetAttribute("Data"), Time = DateTime.Now, Way = "OUT" });
                    Write(s, "<ans Type=\"COMM\" Act=\"SMS\" Ret=\"OK\" />");
                    break;
                case "HISTSMS SET":
                    Write(s, "<ans Type=\"HISTSMS\" Act=\"SET\" Ret=\"OK\" RecordCount=\"" + SentSms.Count + "\" />");
                    break;
                case "HISTSMS REC":
                    {
                        int recNo;
                        var all = SentSms;
                        if (!int.TryParse(req.GetAttribute("RecNo"), out recNo) || recNo < 1 || recNo > all.Count)
                        {
                            Write(s, "<ans Type=\"HISTSMS\" Act=\"REC\" Ret=\"ERR\" />");
                            break;
                        }
                        var m = all[recNo - 1];
                        Write(s, "<ans Type=\"HISTSMS\" Act=\"REC\" Ret=\"OK\" RecNo=\"" + recNo + "\" Num=\"" + Esc(m.Number) + "\" Txt=\"" + Esc(m.Text)
                            + "\" Date=\"" + m.Time.ToString("dd.MM.yy", CultureInfo.InvariantCulture) + "\" Time=\"" + m.Time.ToString("HH:mm:ss", CultureInfo.InvariantCulture)
                            + "\" Way=\"" + m.Way + "\" />");
                        break;
                    }
                default:
                    Write(s, "<ans Type=\"" + Esc(type) + "\" Act=\"" + Esc(act) + "\" Ret=\"ERR\" />");
                    break;
            }
        }

        /// <summary>A call from the number rings every session logged in on the line.</summary>
        public void IncomingCall(int line, string number)
        {
            List<Session> sessions;
            lock (_sessions) sessions = _sessions.Where(x => x.Handle != 0 && x.Line == line).ToList();
            foreach (var s in sessions)
                Write(s, "<evt Type=\"RING\" Act=\"ACT\"><Call Cid=\"" + Esc(number) + "\" PBXName=\"" + Esc(NameOf(number)) + "\" /></evt>");
        }

        string NameOf(string number)
        {
            string name;
            return _extensions.TryGetValue(number ?? "", out name) ? name : "";
        }

        static string Esc(string s) { return SecurityElement.Escape(s ?? ""); }

        static void Write(Session s, string xml)
        {
            var bytes = Encoding.ASCII.GetBytes(xml);
            lock (s.WriteLock)
            {
                try { s.Client.GetStream().Write(bytes, 0, bytes.Length); } catch (Exception) { }
            }
        }

        public void Dispose()
        {
            try { _listener.Stop(); } catch { }
            lock (_sessions) foreach (var s in _sessions) s.Client.Close();
        }
    }
}
