// Stand-in for Packeta's (Zásilkovna's) REST/XML API at www.zasilkovna.cz/api/rest, which can't be reached here.
// Written from 021 PacketaClient's calls as the background job TBGWKontrolaDoruceniaBalikaPacketa makes them: each
// request is one XML element (packetStatus) with the API password; the answer is <response> with status "ok" and the
// packet's current status record, or status "fault" with the fault's name and text. It knows the packets given to it
// (their id, password and status history, e.g. by a courier's scans).
using System;
using System.Collections.Generic;
using System.Linq;
using System.Security;
using System.Xml.Linq;

namespace WebServers.StandIn
{
    public class PacketaServer : IHttpHost
    {
        public class Packet { public string ApiPassword; public int StatusCode = 1; public string CodeText = "received data"; public string StatusText = "We have received the packet data."; public DateTime Time = DateTime.Now; public uint BranchId, DestinationBranchId; }

        private readonly object _lock = new object();
        private readonly Dictionary<ulong, Packet> _packets = new Dictionary<ulong, Packet>();
        /// <summary>The requests received (their root element's name and packet id), in order.</summary>
        public readonly List<string> Requests = new List<string>();

        public IEnumerable<string> Hosts => new[] { "www.zasilkovna.cz" };

        public void Add(ulong packetId, Packet p) { lock (_lock) _packets[packetId] = p; }

        /// <summary>A new status of the packet (the branch's or courier's scan).</summary>
        public void SetStatus(ulong packetId, int code, string codeText, string statusText)
        {
            lock (_lock) { var p = _packets[packetId]; p.StatusCode = code; p.CodeText = codeText; p.StatusText = statusText; p.Time = DateTime.Now; }
        }

        private static HttpResponse Xml(string inner) => new HttpResponse { ContentType = "application/xml", Body = System.Text.Encoding.UTF8.GetBytes("<?xml version=\"1.0\" encoding=\"utf-8\"?><response>" + inner + "</response>") };
        private static HttpResponse Fault(string fault, string text) => Xml($"<status>fault</status><fault>{fault}</fault><string>{SecurityElement.Escape(text)}</string>");

        public HttpResponse Handle(HttpRequest r)
        {
            if (r.Path != "/api/rest" || !r.Method.Equals("POST", StringComparison.OrdinalIgnoreCase)) return new HttpResponse { Status = 404, ContentType = "text/plain" };
            XElement rq;
            try { rq = XElement.Parse(r.BodyText); } catch { return Fault("IncorrectDataFault", "Request is not well-formed XML"); }
            string password = (string)rq.Element("apiPassword");
            lock (_lock)
            {
                Requests.Add(rq.Name.LocalName + " " + (string)rq.Element("packetId"));
                switch (rq.Name.LocalName)
                {
                    case "packetStatus":
                        if (!ulong.TryParse((string)rq.Element("packetId"), out var id) || !_packets.TryGetValue(id, out var p)) return Fault("PacketIdFault", "Packet not found");
                        if (p.ApiPassword != password) return Fault("IncorrectApiPasswordFault", "Incorrect API password");
                        return Xml("<status>ok</status><result>" +
                                   $"<dateTime>{p.Time:yyyy-MM-ddTHH:mm:ss}</dateTime><statusCode>{p.StatusCode}</statusCode>" +
                                   $"<codeText>{SecurityElement.Escape(p.CodeText)}</codeText><statusText>{SecurityElement.Escape(p.StatusText)}</statusText>" +
                                   $"<branchId>{p.BranchId}</branchId><destinationBranchId>{p.DestinationBranchId}</destinationBranchId>" +
                                   "<isReturning>0</isReturning><storedUntil></storedUntil><carrierId>0</carrierId><carrierName></carrierName></result>");
                    default:
                        return Fault("UnknownMethodFault", "Unknown method " + rq.Name.LocalName);
                }
            }
        }
    }
}
