// Stand-in for an SMTP submission server with implicit TLS and XOAUTH2 login (Gmail's smtp.gmail.com:465),
// which can't be reached here. It runs on 127.0.0.1, checks the OAuth token with the given check, and keeps
// each message it accepted (envelope and raw MIME text). Made with a login check instead, it stands in for a company's
// plain SMTP submission server (no TLS, AUTH LOGIN or PLAIN with user and password), which 041 MailyEcoSun sends through.
using System;
using System.Collections.Generic;
using System.IO;
using System.Net;
using System.Net.Security;
using System.Net.Sockets;
using System.Text;
using System.Threading.Tasks;

namespace WebServers.StandIn
{
    public class SmtpMessage
    {
        public string User;
        public string MailFrom;
        public List<string> Recipients = new List<string>();
        public string Data;
    }

    public sealed class SmtpServer : IDisposable
    {
        private readonly TcpListener _listener = new TcpListener(IPAddress.Loopback, 0);
        private readonly StandInCertificate _cert;
        private readonly Func<string, string, bool> _tokenValid;
        private readonly Func<string, string, bool> _loginValid;
        private volatile bool _stopped;
        public readonly List<SmtpMessage> Messages = new List<SmtpMessage>();

        /// <param name="hostName">Name the certificate is made for (the server name the client checks).</param>
        /// <param name="tokenValid">(user, access token) -> accepted.</param>
        public SmtpServer(string hostName, Func<string, string, bool> tokenValid)
        {
            _tokenValid = tokenValid;
            _cert = new StandInCertificate(new[] { hostName });
            _listener.Start();
            Task.Run(async () =>
            {
                while (!_stopped)
                {
                    TcpClient c;
                    try { c = await _listener.AcceptTcpClientAsync().ConfigureAwait(false); } catch { return; }
                    var _ = Task.Run(() => Serve(c));
                }
            });
        }

        /// <param name="loginValid">(user, password) -> accepted; the server speaks plain SMTP with AUTH LOGIN/PLAIN.</param>
        public SmtpServer(Func<string, string, bool> loginValid) : this("localhost", null) { _loginValid = loginValid; }

        public int Port => ((IPEndPoint)_listener.LocalEndpoint).Port;

        private void Serve(TcpClient client)
        {
            using (client)
            {
                try
                {
                    Stream ssl = client.GetStream();
                    if (_loginValid == null)
                    {
                        var tls = new SslStream(ssl, false);
                        tls.AuthenticateAsServer(_cert.Certificate, false, System.Security.Authentication.SslProtocols.Tls12, false);
                        ssl = tls;
                    }
                    var reader = new StreamReader(ssl, new UTF8Encoding(false));
                    void Say(string line) { var b = Encoding.UTF8.GetBytes(line + "\r\n"); ssl.Write(b, 0, b.Length); ssl.Flush(); }
                    Say("220 smtp.standin ESMTP ready");
                    string user = null;
                    SmtpMessage msg = null;
                    string line;
                    while ((line = reader.ReadLine()) != null)
                    {
                        string cmd = line.Split(' ')[0].ToUpperInvariant();
                        switch (cmd)
                        {
                            case "EHLO": Say("250-smtp.standin"); Say(_loginValid == null ? "250-AUTH XOAUTH2" : "250-AUTH LOGIN PLAIN"); Say("250 8BITMIME"); break;
                            case "HELO": Say("250 smtp.standin"); break;
                            case "AUTH":
                                var parts = line.Split(' ');
                                string initial = parts.Length > 2 ? parts[2] : null;
                                if (_loginValid != null)
                                {
                                    string B64(string t) { try { return Encoding.UTF8.GetString(Convert.FromBase64String(t ?? "")); } catch (FormatException) { return ""; } }
                                    string lu = null, lp = null, mech = parts.Length > 1 ? parts[1].ToUpperInvariant() : "";
                                    if (mech == "LOGIN")
                                    {
                                        if (initial == null) { Say("334 VXNlcm5hbWU6"); initial = reader.ReadLine(); }
                                        lu = B64(initial); Say("334 UGFzc3dvcmQ6"); lp = B64(reader.ReadLine());
                                    }
                                    else if (mech == "PLAIN")
                                    {
                                        if (initial == null) { Say("334 "); initial = reader.ReadLine(); }
                                        var f = B64(initial).Split('\0');
                                        if (f.Length == 3) { lu = f[1]; lp = f[2]; }
                                    }
                                    else { Say("504 5.7.4 Unrecognized authentication type"); break; }
                                    if (lu != null && _loginValid(lu, lp)) { user = lu; Say("235 2.7.0 Accepted"); }
                                    else Say("535 5.7.8 Username and Password not accepted");
                                    break;
                                }
                                if (parts.Length < 2 || !parts[1].Equals("XOAUTH2", StringComparison.OrdinalIgnoreCase)) { Say("504 5.7.4 Unrecognized authentication type"); break; }
                                if (initial == null) { Say("334 "); initial = reader.ReadLine(); }
                                string u = null, t = null;
                                try
                                {
                                    foreach (var p in Encoding.ASCII.GetString(Convert.FromBase64String(initial)).Split('\u0001'))
                                    {
                                        if (p.StartsWith("user=")) u = p.Substring(5);
                                        else if (p.StartsWith("auth=Bearer ")) t = p.Substring(12);
                                    }
                                }
                                catch (FormatException) { }
                                if (u != null && _tokenValid(u, t)) { user = u; Say("235 2.7.0 Accepted"); }
                                else Say("535 5.7.8 Username and Password not accepted");
                                break;
                            case "MAIL":
                                if (user == null) { Say("530 5.7.0 Authentication Required"); break; }
                                msg = new SmtpMessage { User = user, MailFrom = Address(line) }; Say("250 2.1.0 OK"); break;
                            case "RCPT":
                                if (msg == null) { Say("503 5.5.1 MAIL first"); break; }
                                msg.Recipients.Add(Address(line)); Say("250 2.1.5 OK"); break;
                            case "DATA":
                                if (msg == null || msg.Recipients.Count == 0) { Say("503 5.5.1 RCPT first"); break; }
                                Say("354 Go ahead");
                                var data = new StringBuilder();
                                string d;
                                while ((d = reader.ReadLine()) != null && d != ".") data.Append(d.StartsWith("..") ? d.Substring(1) : d).Append("\r\n");
                                msg.Data = data.ToString();
                                lock (Messages) Messages.Add(msg);
                                msg = null;
                                Say("250 2.0.0 OK queued");
                                break;
                            case "RSET": msg = null; Say("250 2.0.0 OK"); break;
                            case "NOOP": Say("250 2.0.0 OK"); break;
                            case "QUIT": Say("221 2.0.0 closing"); return;
                            default: Say("502 5.5.1 Unrecognized command"); break;
                        }
                    }
                }
                catch (Exception ex) when (ex is IOException || ex is ObjectDisposedException || ex is System.Security.Authentication.AuthenticationException) { }
            }
        }

        private static string Address(string line)
        {
            int a = line.IndexOf('<'), b = line.IndexOf('>');
            return a >= 0 && b > a ? line.Substring(a + 1, b - a - 1) : line.Substring(line.IndexOf(':') + 1).Trim();
        }

        public void Dispose() { _stopped = true; _listener.Stop(); _cert.Dispose(); }
    }
}
