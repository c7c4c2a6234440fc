// Stands in for the maker's EswMonitor SOAP web service (029 EswWebService.EswMonitor, called by
// MonitorBackgroundWorker and the licence activation; also the older Monitor.Aplikacia service): an HttpListener on 127.0.0.1 (free port).
// It keeps the update and error reports it is sent (ZapisAktualizaciu, ZapisChybu) and refuses every
// licence or registration request with a SOAP fault: no licence is ever granted here.
using System;
using System.Collections.Generic;
using System.IO;
using System.Linq;
using System.Net;
using System.Net.Sockets;
using System.Text;
using System.Threading;
using System.Xml.Linq;

namespace EswMonitorStandIn
{
    public class Hlasenie
    {
        public string Operacia;
        public Dictionary<string, string> Parametre = new Dictionary<string, string>();
    }

    public sealed class MonitorServer : IDisposable
    {
        const string Ns = "http://licensing.example/EswMonitor";
        readonly HttpListener listener = new HttpListener();
        readonly List<Hlasenie> hlasenia = new List<Hlasenie>();
        public int Port { get; }
        public string Url => "http://127.0.0.1:" + Port + "/eswmonitor/eswmonitor.asmx";

        public MonitorServer()
        {
            var l = new TcpListener(IPAddress.Loopback, 0); l.Start(); Port = ((IPEndPoint)l.LocalEndpoint).Port; l.Stop();
            listener.Prefixes.Add("http://127.0.0.1:" + Port + "/");
            listener.Start();
            new Thread(Loop) { IsBackground = true }.Start();
        }

        /// <summary>The reports received so far (update and error reports).</summary>
        public List<Hlasenie> Hlasenia { get { lock (hlasenia) return hlasenia.ToList(); } }

        void Loop()
        {
            while (listener.IsListening)
            {
                HttpListenerContext ctx;
                try { ctx = listener.GetContext(); } catch { return; }
                try { Handle(ctx); } catch { try { ctx.Response.StatusCode = 500; ctx.Response.Close(); } catch { } }
            }
        }

        void Handle(HttpListenerContext ctx)
        {
            string body; using (var r = new StreamReader(ctx.Request.InputStream, Encoding.UTF8)) body = r.ReadToEnd();
            var env = XDocument.Parse(body);
            var op = env.Descendants().First(e => e.Name.LocalName == "Body").Elements().First();
            var h = new Hlasenie { Operacia = op.Name.LocalName };
            foreach (var p in op.Elements()) h.Parametre[p.Name.LocalName] = p.Value;
            string answer;
            if (h.Operacia == "ZapisAktualizaciu" || h.Operacia == "ZapisChybu")
            {
                lock (hlasenia) hlasenia.Add(h);
                answer = "<" + h.Operacia + "Response xmlns=\"" + op.Name.NamespaceName + "\" />"; // the namespace the call came in (EswMonitor or the older Monitor service)
                Send(ctx, 200, answer);
            }
            else
            {
                // Licences and registrations are never granted by this stand-in.
                Send(ctx, 500, "<soap:Fault><faultcode>soap:Server</faultcode><faultstring>Licencia zamietnutá: " + h.Operacia + "</faultstring></soap:Fault>");
            }
        }

        static void Send(HttpListenerContext ctx, int status, string inner)
        {
            var xml = "<?xml version=\"1.0\" encoding=\"utf-8\"?><soap:Envelope xmlns:soap=\"http://schemas.xmlsoap.org/soap/envelope/\" xmlns:xsi=\"http://www.w3.org/2001/XMLSchema-instance\" xmlns:xsd=\"http://www.w3.org/2001/XMLSchema\"><soap:Body>" + inner + "</soap:Body></soap:Envelope>";
            var b = Encoding.UTF8.GetBytes(xml);
            ctx.Response.StatusCode = status;
            ctx.Response.ContentType = "text/xml; charset=utf-8";
            ctx.Response.ContentLength64 = b.Length;
            ctx.Response.OutputStream.Write(b, 0, b.Length);
            ctx.Response.Close();
        }

        public void Dispose() { try { listener.Stop(); listener.Close(); } catch { } }
    }
}
