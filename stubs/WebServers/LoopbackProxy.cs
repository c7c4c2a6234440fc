// Stand-in for the outside HTTPS servers (Microsoft identity and Graph, Google APIs, BulkGate), which can't be reached here.
// It runs on 127.0.0.1 as the machine's web proxy: a client whose proxy setting points here sends "CONNECT host:443",
// gets a TLS session with a certificate made for this run (the client's certificate check must accept it), and its
// requests are answered by the handler registered for that host. A plain "GET http://host/..." is answered the same way.
using System;
using System.Collections.Generic;
using System.Diagnostics;
using System.IO;
using System.Net;
using System.Net.Security;
using System.Net.Sockets;
using System.Security.Cryptography.X509Certificates;
using System.Text;
using System.Threading;
using System.Threading.Tasks;

namespace WebServers.StandIn
{
    public class HttpRequest
    {
        public string Method;
        public string Host;
        public string Path;      // path and query
        public Dictionary<string, string> Headers = new Dictionary<string, string>(StringComparer.OrdinalIgnoreCase);
        public byte[] Body = new byte[0];
        public string BodyText => Encoding.UTF8.GetString(Body);
    }

    public class HttpResponse
    {
        public int Status = 200;
        public string ContentType = "application/json";
        public byte[] Body = new byte[0];
        public Dictionary<string, string> Headers = new Dictionary<string, string>();
        public static HttpResponse Json(int status, string json) => new HttpResponse { Status = status, Body = Encoding.UTF8.GetBytes(json ?? "") };
    }

    public interface IHttpHost
    {
        /// <summary>Host names this server answers for.</summary>
        IEnumerable<string> Hosts { get; }
        HttpResponse Handle(HttpRequest request);
    }

    public sealed class LoopbackProxy : IDisposable
    {
        private readonly TcpListener _listener = new TcpListener(IPAddress.Loopback, 0);
        private readonly Dictionary<string, IHttpHost> _hosts = new Dictionary<string, IHttpHost>(StringComparer.OrdinalIgnoreCase);
        private readonly StandInCertificate _cert;
        private volatile bool _stopped;

        public LoopbackProxy(params IHttpHost[] hosts)
        {
            foreach (var h in hosts) foreach (var name in h.Hosts) _hosts[name] = h;
            _cert = new StandInCertificate(_hosts.Keys);
            _listener.Start();
            Task.Run(AcceptLoop);
        }

        /// <summary>The certificate the tunnelled sessions present; a client trusts it for the run.</summary>
        public X509Certificate2 Certificate => _cert.Certificate;

        public int Port => ((IPEndPoint)_listener.LocalEndpoint).Port;
        public Uri Address => new Uri($"http://127.0.0.1:{Port}/");

        private async Task AcceptLoop()
        {
            while (!_stopped)
            {
                TcpClient c;
                try { c = await _listener.AcceptTcpClientAsync().ConfigureAwait(false); }
                catch { return; }
                var _ = Task.Run(() => Serve(c));
            }
        }

        private void Serve(TcpClient client)
        {
            using (client)
            {
                try
                {
                    Stream s = client.GetStream();
                    var first = ReadRequest(s, null);
                    if (first == null) return;
                    if (first.Method == "CONNECT")
                    {
                        string host = first.Path.Split(':')[0];
                        WriteRaw(s, "HTTP/1.1 200 Connection established\r\n\r\n");
                        var ssl = new SslStream(s, false);
                        // Only TLS 1.2 is accepted, and no client certificate is asked for. A
                        // client that offers no TLS 1.2 fails the handshake, and the
                        // AuthenticationException filter below closes the connection without an
                        // answer.
                        ssl.AuthenticateAsServer(_cert.Certificate, false, System.Security.Authentication.SslProtocols.Tls12, false);
                        while (true)
                        {
                            var req = ReadRequest(ssl, host);
                            if (req == null) return;
                            Respond(ssl, req);
                        }
                    }
                    else
                    {
                        var req = first;
                        // A real proxy or server closes after an answer to a request with
                        // "Connection: close". Here that header is not read, and plain requests go
                        // on being served on the same connection until the client closes it.
                        while (req != null) { Respond(s, req); req = ReadRequest(s, null); }
                    }
                }
                catch (Exception ex) when (ex is IOException || ex is ObjectDisposedException || ex is System.Security.Authentication.AuthenticationException) { }
            }
        }

        private void Respond(Stream s, HttpRequest req)
        {
            HttpResponse resp;
            // A real proxy would forward the request to the host. Here a host with no registered
            // handler gets 502 with a JSON body, a handler that returns null gives 404, and a
            // handler that throws gives 500 naming only the exception type.
            if (_hosts.TryGetValue(req.Host ?? "", out var handler))
            {
                try { resp = handler.Handle(req) ?? HttpResponse.Json(404, "{}"); }
                catch (Exception ex) { resp = HttpResponse.Json(500, "{\"error\":\"" + ex.GetType().Name + "\"}"); }
            }
            else resp = HttpResponse.Json(502, "{\"error\":\"unknown host\"}");
            var sb = new StringBuilder();
            // The reason phrase is the HttpStatusCode enum name, so 404 gives "NotFound" where
            // servers send "Not Found". A status with no enum member gives its number again, so
            // 299 gives "299 299".
            sb.Append($"HTTP/1.1 {resp.Status} {((HttpStatusCode)resp.Status)}\r\n");
            // The charset parameter is added to every content type, including a handler's
            // application/pdf.
            sb.Append($"Content-Type: {resp.ContentType}; charset=utf-8\r\n");
            sb.Append($"Content-Length: {resp.Body.Length}\r\n");
            foreach (var h in resp.Headers) sb.Append($"{h.Key}: {h.Value}\r\n");
            sb.Append("\r\n");
            WriteRaw(s, sb.ToString());
            s.Write(resp.Body, 0, resp.Body.Length);
            s.Flush();
        }

        private static void WriteRaw(Stream s, string text) { var b = Encoding.ASCII.GetBytes(text); s.Write(b, 0, b.Length); s.Flush(); }

        private static string ReadLine(Stream s)
        {
            var sb = new StringBuilder();
            while (true)
            {
                int b = s.ReadByte();
                if (b < 0) return sb.Length == 0 ? null : sb.ToString();
                if (b == '\n') return sb.ToString().TrimEnd('\r');
                sb.Append((char)b);
            }
        }

        private static HttpRequest ReadRequest(Stream s, string tunnelHost)
        {
            string line = ReadLine(s);
            while (line != null && line.Length == 0) line = ReadLine(s);
            if (line == null) return null;
            var parts = line.Split(' ');
            var req = new HttpRequest { Method = parts[0], Path = parts.Length > 1 ? parts[1] : "/" };
            string h;
            while (!string.IsNullOrEmpty(h = ReadLine(s)))
            {
                int i = h.IndexOf(':');
                if (i > 0) req.Headers[h.Substring(0, i).Trim()] = h.Substring(i + 1).Trim();
            }
            if (req.Path.StartsWith("http://", StringComparison.OrdinalIgnoreCase))
            {
                var u = new Uri(req.Path);
                req.Host = u.Host; req.Path = u.PathAndQuery;
            }
            else req.Host = tunnelHost ?? (req.Headers.TryGetValue("Host", out var hh) ? hh.Split(':')[0] : null);
            // When a request has both Content-Length and chunked Transfer-Encoding, the length is
            // used here, while HTTP/1.1 gives Transfer-Encoding precedence.
            if (req.Headers.TryGetValue("Content-Length", out var len) && int.TryParse(len, out int n) && n > 0)
            {
                req.Body = new byte[n];
                int read = 0;
                while (read < n) { int r = s.Read(req.Body, read, n - read); if (r <= 0) break; read += r; }
            }
            else if (req.Headers.TryGetValue("Transfer-Encoding", out var te) && te.Equals("chunked", StringComparison.OrdinalIgnoreCase))
            {
                var ms = new MemoryStream();
                while (true)
                {
                    int size = Convert.ToInt32(ReadLine(s).Split(';')[0].Trim(), 16);
                    if (size == 0) { ReadLine(s); break; }
                    var buf = new byte[size]; int read = 0;
                    while (read < size) { int r = s.Read(buf, read, size - read); if (r <= 0) break; read += r; }
                    ms.Write(buf, 0, read); ReadLine(s);
                }
                req.Body = ms.ToArray();
            }
            return req;
        }

        public void Dispose()
        {
            _stopped = true; _listener.Stop();
            _cert.Dispose();
        }
    }

    /// <summary>
    /// A certificate for the given host names, made for one run with the system's openssl (the runtime here cannot
    /// make one itself). The runtime's TLS checks a server against the user's trusted roots (a folder of PEM files
    /// named by subject hash); the certificate is put there until Dispose. Its subject is the run's own: the tests run
    /// side by side, and a root of the same subject put there by another run was taken for this one's (TLS refused).
    /// </summary>
    public sealed class StandInCertificate : IDisposable
    {
        public X509Certificate2 Certificate { get; }
        private readonly string _trustFile;

        public StandInCertificate(IEnumerable<string> hostNames)
        {
            string dir = Path.Combine(Path.GetTempPath(), "standin-cert-" + Guid.NewGuid().ToString("N"));
            Directory.CreateDirectory(dir);
            try
            {
                Run(dir, "req -x509 -newkey rsa:2048 -nodes -keyout k.pem -out c.pem -days 2 -subj /CN=standin-" + Guid.NewGuid().ToString("N") + ".local -addext basicConstraints=critical,CA:TRUE -addext subjectAltName=" + string.Join(",", System.Linq.Enumerable.Select(hostNames, h => "DNS:" + h)));
                Run(dir, "pkcs12 -export -out c.pfx -inkey k.pem -in c.pem -passout pass:standin -certpbe PBE-SHA1-3DES -keypbe PBE-SHA1-3DES -macalg sha1");
                string hash = Run(dir, "x509 -in c.pem -noout -subject_hash").Trim();
                Certificate = new X509Certificate2(File.ReadAllBytes(Path.Combine(dir, "c.pfx")), "standin", X509KeyStorageFlags.Exportable);
                string trust = Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.UserProfile), ".config", ".mono", "new-certs", "Trust");
                Directory.CreateDirectory(trust);
                for (int i = 0; ; i++)
                {
                    _trustFile = Path.Combine(trust, hash + "." + i);
                    if (!File.Exists(_trustFile)) break;
                }
                File.Copy(Path.Combine(dir, "c.pem"), _trustFile);
            }
            finally { try { Directory.Delete(dir, true); } catch { } }
        }

        private static string Run(string dir, string args)
        {
            var p = Process.Start(new ProcessStartInfo("openssl", args) { WorkingDirectory = dir, UseShellExecute = false, RedirectStandardError = true, RedirectStandardOutput = true });
            var errTask = p.StandardError.ReadToEndAsync();
            string output = p.StandardOutput.ReadToEnd(); p.WaitForExit();
            if (p.ExitCode != 0) throw new InvalidOperationException("openssl " + args.Split(' ')[0] + " failed: " + errTask.Result);
            return output;
        }

        public void Dispose() { try { File.Delete(_trustFile); } catch (IOException) { } }
    }
}
