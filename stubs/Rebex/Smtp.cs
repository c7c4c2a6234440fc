// Stand-in for Rebex.Net.Smtp (SMTP client with TLS and OAuth 2 login); it hands on to MailKit's SmtpClient.
// Setting: the environment variable REBEX_SMTP_REDIRECT ("host=127.0.0.1:port;...") points a server name the
// program names at another address (a server on this machine); TLS is still checked against the named host.
using System;
using System.Net.Sockets;
using System.Text;
using System.Threading.Tasks;
using MailKit.Net.Smtp;
using MailKit.Security;
using Rebex.Mail;

namespace Rebex.Net
{
    public enum SslMode { None, Implicit, Explicit }

    public enum SmtpAuthentication { Auto, Plain, Login, XOAuth2 }

    public class Smtp : IDisposable
    {
        private readonly SmtpClient _client = new SmtpClient();

        public void Connect(string serverName, SslMode security)
        {
            var options = security == SslMode.Implicit ? SecureSocketOptions.SslOnConnect : security == SslMode.Explicit ? SecureSocketOptions.StartTls : SecureSocketOptions.None;
            int port = security == SslMode.Implicit ? 465 : 25;
            string target = Redirect(serverName);
            if (target == null) { _client.Connect(serverName, port, options); return; }
            var parts = target.Split(':');
            var socket = new Socket(AddressFamily.InterNetwork, SocketType.Stream, ProtocolType.Tcp);
            socket.Connect(parts[0], parts.Length > 1 ? int.Parse(parts[1]) : port);
            _client.Connect(socket, serverName, port, options);
        }

        private static string Redirect(string serverName)
        {
            foreach (var entry in (Environment.GetEnvironmentVariable("REBEX_SMTP_REDIRECT") ?? "").Split(';'))
            {
                int i = entry.IndexOf('=');
                if (i > 0 && entry.Substring(0, i).Trim().Equals(serverName, StringComparison.OrdinalIgnoreCase)) return entry.Substring(i + 1).Trim();
            }
            return null;
        }

        /// <summary>For XOAuth2 the argument is the ready initial response: base64 of "user=..^Aauth=Bearer ..^A^A".</summary>
        public void Login(string userNameOrOAuthString, SmtpAuthentication method)
        {
            if (method != SmtpAuthentication.XOAuth2) throw new NotSupportedException(method.ToString());
            string raw = Encoding.ASCII.GetString(Convert.FromBase64String(userNameOrOAuthString));
            string user = null, token = null;
            foreach (var part in raw.Split('\u0001'))
            {
                if (part.StartsWith("user=")) user = part.Substring(5);
                else if (part.StartsWith("auth=Bearer ")) token = part.Substring(12);
            }
            _client.Authenticate(new SaslMechanismOAuth2(user, token));
        }

        public void Send(MailMessage mail) => _client.Send(mail.ToMime());

        public Task SendAsync(MailMessage mail, object userState) => _client.SendAsync(mail.ToMime());

        public void Disconnect() => _client.Disconnect(true);

        public void Dispose() => _client.Dispose();
    }
}
