// Stands in for the CRM's enterprise SOAP service (API v42.0) that 046 ValreRex.SF calls:
// login, query and create, on an HttpListener at 127.0.0.1. It keeps the records it is sent.
using System;
using System.Collections.Generic;
using System.IO;
using System.Linq;
using System.Net;
using System.Net.Sockets;
using System.Text;
using System.Text.RegularExpressions;
using System.Threading;
using System.Xml.Linq;

namespace SalesforceSoap
{
    /// <summary>One kept record: its type, id and the fields sent with a value.</summary>
    public class Record
    {
        public string Type;
        public string Id;
        public Dictionary<string, string> Fields = new Dictionary<string, string>(StringComparer.OrdinalIgnoreCase);
    }

    /// <summary>
    /// login checks the user and password it was started with and opens a session; query and
    /// create need that session in the SessionHeader. create gives each record a new id (key
    /// prefix of its type and a counter) and keeps it; a record without Name is refused.
    /// query reads "SELECT fields FROM Type [WHERE Field = 'value']" over the kept records.
    /// </summary>
    public class SoapServer : IDisposable
    {
        static readonly XNamespace Env = "http://schemas.xmlsoap.org/soap/envelope/";
        static readonly XNamespace Ns = "urn:enterprise.soap.sforce.com";
        static readonly XNamespace SfNs = "urn:sobject.enterprise.soap.sforce.com";
        static readonly XNamespace FaultNs = "urn:fault.enterprise.soap.sforce.com";
        static readonly XNamespace Xsi = "http://www.w3.org/2001/XMLSchema-instance";
        static readonly Dictionary<string, string> KnownPrefixes = new Dictionary<string, string>(StringComparer.OrdinalIgnoreCase)
            { { "Account", "001" }, { "Contact", "003" }, { "Opportunity", "006" }, { "Lead", "00Q" } };

        readonly string user, password;
        readonly HttpListener listener = new HttpListener();
        readonly HashSet<string> sessions = new HashSet<string>();
        readonly Dictionary<string, string> prefixes = new Dictionary<string, string>(StringComparer.OrdinalIgnoreCase);
        readonly List<Record> records = new List<Record>();
        readonly object gate = new object();
        long counter;

        public string Url { get; }

        public SoapServer(string user, string password)
        {
            this.user = user;
            this.password = password;
            var probe = new TcpListener(IPAddress.Loopback, 0);
            probe.Start();
            int port = ((IPEndPoint)probe.LocalEndpoint).Port;
            probe.Stop();
            string root = "http://127.0.0.1:" + port + "/";
            Url = root + "services/Soap/c/42.0";
            listener.Prefixes.Add(root);
            listener.Start();
            new Thread(Serve) { IsBackground = true }.Start();
        }

        public List<Record> Records { get { lock (gate) return records.ToList(); } }

        void Serve()
        {
            while (listener.IsListening)
            {
                HttpListenerContext ctx;
                try { ctx = listener.GetContext(); } catch { return; }
                ThreadPool.QueueUserWorkItem(_ => Answer(ctx));
            }
        }

        void Answer(HttpListenerContext ctx)
        {
            XElement reply;
            try
            {
                XDocument request;
                using (var reader = new StreamReader(ctx.Request.InputStream, Encoding.UTF8)) request = XDocument.Load(reader);
                var header = request.Root.Element(Env + "Header");
                var call = request.Root.Element(Env + "Body").Elements().First();
                string session = (string)header?.Descendants(Ns + "sessionId").FirstOrDefault();
                string endpoint = "http://" + ctx.Request.Url.Authority + "/services/Soap/c/42.0";
                if (call.Name == Ns + "login") reply = Login(call, endpoint);
                else
                {
                    lock (gate)
                        if (session == null || !sessions.Contains(session))
                            throw new SoapFault("sf:INVALID_SESSION_ID", "INVALID_SESSION_ID: Invalid Session ID found in SessionHeader");
                    if (call.Name == Ns + "create") reply = Create(call);
                    else if (call.Name == Ns + "query") reply = Query(call);
                    else throw new SoapFault("soapenv:Client", "No operation available for request " + call.Name);
                }
                ctx.Response.StatusCode = 200;
            }
            catch (Exception ex)
            {
                var fault = ex as SoapFault ?? new SoapFault("soapenv:Server", ex.Message);
                reply = new XElement(Env + "Fault",
                    new XElement("faultcode", fault.Code), new XElement("faultstring", fault.Message),
                    new XElement("detail", new XElement(FaultNs + "fault",
                        new XElement(FaultNs + "exceptionCode", fault.Code.Substring(fault.Code.IndexOf(':') + 1)),
                        new XElement(FaultNs + "exceptionMessage", fault.Message))));
                ctx.Response.StatusCode = 500;
            }
            var doc = new XDocument(new XElement(Env + "Envelope",
                new XAttribute(XNamespace.Xmlns + "soapenv", Env), new XAttribute(XNamespace.Xmlns + "xsi", Xsi),
                new XAttribute(XNamespace.Xmlns + "sf", SfNs), new XAttribute(XNamespace.Xmlns + "sfe", Ns), new XAttribute(XNamespace.Xmlns + "fns", FaultNs),
                new XElement(Env + "Body", reply)));
            byte[] body = Encoding.UTF8.GetBytes(doc.Declaration + doc.ToString(SaveOptions.DisableFormatting));
            ctx.Response.ContentType = "text/xml; charset=utf-8";
            ctx.Response.ContentLength64 = body.Length;
            ctx.Response.OutputStream.Write(body, 0, body.Length);
            ctx.Response.Close();
        }

        XElement Login(XElement call, string endpoint)
        {
            if ((string)call.Element(Ns + "username") != user || (string)call.Element(Ns + "password") != password)
                throw new SoapFault("sf:INVALID_LOGIN", "INVALID_LOGIN: Invalid username, password, security token; or user locked out.");
            string session = Guid.NewGuid().ToString("N");
            lock (gate) sessions.Add(session);
            // serverUrl always ends in the same fixed org id and points back at this listener,
            // unlike Salesforce, which gives each org its own id and instance host.
            return new XElement(Ns + "loginResponse", new XElement(Ns + "result",
                new XElement(Ns + "passwordExpired", "false"),
                new XElement(Ns + "serverUrl", endpoint + "/00D000000000001"),
                new XElement(Ns + "sessionId", session)));
        }

        XElement Create(XElement call)
        {
            var results = new List<XElement>();
            foreach (var sent in call.Elements(Ns + "sObjects"))
            {
                var record = new Record { Type = TypeOf(sent) };
                foreach (var field in sent.Elements())
                    if ((string)field.Attribute(Xsi + "nil") != "true" && field.Name.LocalName != "fieldsToNull" && field.Name.LocalName != "Id")
                        record.Fields[field.Name.LocalName] = field.Value;
                // Name is required for records of every type here, whereas Salesforce checks each
                // object's own required fields (a Contact needs LastName and has no writable
                // Name).
                if (!record.Fields.TryGetValue("Name", out var name) || name.Length == 0)
                {
                    results.Add(new XElement(Ns + "result",
                        new XElement(Ns + "errors", new XElement(Ns + "message", "Required fields are missing: [Name]"),
                            new XElement(Ns + "statusCode", "REQUIRED_FIELD_MISSING")),
                        new XElement(Ns + "id", new XAttribute(Xsi + "nil", "true")),
                        new XElement(Ns + "success", "false")));
                    continue;
                }
                lock (gate)
                {
                    if (!prefixes.TryGetValue(record.Type, out var prefix))
                        prefixes[record.Type] = prefix = KnownPrefixes.TryGetValue(record.Type, out var known) ? known : "a0" + (char)('A' + prefixes.Count % 26);
                    record.Id = prefix + (++counter).ToString("D12");
                    records.Add(record);
                }
                results.Add(new XElement(Ns + "result", new XElement(Ns + "id", record.Id), new XElement(Ns + "success", "true")));
            }
            return new XElement(Ns + "createResponse", results);
        }

        static readonly Regex Soql = new Regex(@"^\s*SELECT\s+(?<fields>.+?)\s+FROM\s+(?<type>\w+)(\s+WHERE\s+(?<field>\w+)\s*=\s*'(?<value>(?:[^'\\]|\\.)*)')?\s*$",
            RegexOptions.IgnoreCase | RegexOptions.Singleline);

        XElement Query(XElement call)
        {
            string soql = (string)call.Element(Ns + "queryString");
            var m = Soql.Match(soql ?? "");
            // Only one SELECT with at most one Field = 'value' condition is understood; other SOQL
            // that Salesforce would accept (AND, LIKE, IN, ORDER BY, LIMIT) fails here as
            // MALFORMED_QUERY.
            if (!m.Success) throw new SoapFault("sf:MALFORMED_QUERY", "MALFORMED_QUERY: unexpected query " + soql);
            var fields = m.Groups["fields"].Value.Split(',').Select(f => f.Trim()).ToList();
            string type = m.Groups["type"].Value, where = m.Groups["field"].Value, value = Regex.Unescape(m.Groups["value"].Value);
            List<Record> found;
            // The value must match exactly, case included, while SOQL's = on text fields ignores
            // case.
            lock (gate)
                found = records.Where(r => string.Equals(r.Type, type, StringComparison.OrdinalIgnoreCase)
                    && (where.Length == 0 || (string.Equals(where, "Id", StringComparison.OrdinalIgnoreCase) ? r.Id : r.Fields.TryGetValue(where, out var v) ? v : null) == value)).ToList();
            // All matches come back in one batch with done true and no queryLocator, whereas
            // Salesforce pages large results for queryMore; a selected field the record was not
            // sent with is simply left out, where Salesforce would return it as nil or refuse an
            // unknown field as INVALID_FIELD.
            return new XElement(Ns + "queryResponse", new XElement(Ns + "result",
                new XElement(Ns + "done", "true"),
                new XElement(Ns + "queryLocator", new XAttribute(Xsi + "nil", "true")),
                found.Select(r => new XElement(Ns + "records", new XAttribute(Xsi + "type", "sf:" + r.Type),
                    fields.Select(f => string.Equals(f, "Id", StringComparison.OrdinalIgnoreCase) ? new XElement(SfNs + "Id", r.Id)
                        : r.Fields.Keys.Where(k => string.Equals(k, f, StringComparison.OrdinalIgnoreCase)).Select(k => new XElement(SfNs + k, r.Fields[k])).FirstOrDefault()))),
                new XElement(Ns + "size", found.Count)));
        }

        static string TypeOf(XElement sent)
        {
            string type = (string)sent.Attribute(Xsi + "type") ?? "";
            int colon = type.IndexOf(':');
            return colon < 0 ? type : type.Substring(colon + 1);
        }

        public void Dispose()
        {
            listener.Stop();
            listener.Close();
        }

        class SoapFault : Exception
        {
            public readonly string Code;
            public SoapFault(string code, string message) : base(message) { Code = code; }
        }
    }
}
