// Stands in for an FTP server (the partner's server that 029 PrenosFTP uploads to and downloads from):
// listens on 127.0.0.1 (free port), checks the one user and password it was started with and keeps
// the files in a local folder. Passive mode (PASV/EPSV), binary transfers, LIST/NLST/MLSD, SIZE, MDTM,
// STOR/APPE/RETR, DELE, RNFR/RNTO, MKD/RMD, CWD/CDUP/PWD.
using System;
using System.Globalization;
using System.IO;
using System.Linq;
using System.Net;
using System.Net.Sockets;
using System.Text;
using System.Threading;

namespace FtpServerStandIn
{
    public sealed class FtpServer : IDisposable
    {
        readonly TcpListener listener = new TcpListener(IPAddress.Loopback, 0);
        readonly string user, password;
        public string Root { get; }
        public int Port => ((IPEndPoint)listener.LocalEndpoint).Port;

        public FtpServer(string root, string user, string password)
        {
            Root = Path.GetFullPath(root); this.user = user; this.password = password;
            Directory.CreateDirectory(Root);
            listener.Start();
            new Thread(Accept) { IsBackground = true }.Start();
        }

        void Accept()
        {
            while (true)
            {
                TcpClient c;
                try { c = listener.AcceptTcpClient(); } catch { return; }
                new Thread(() => { try { Serve(c); } catch { } finally { c.Close(); } }) { IsBackground = true }.Start();
            }
        }

        void Serve(TcpClient client)
        {
            var stream = client.GetStream();
            var reader = new StreamReader(stream, new UTF8Encoding(false));
            var writer = new StreamWriter(stream, new UTF8Encoding(false)) { NewLine = "\r\n", AutoFlush = true };
            string cwd = "/", login = null, renameFrom = null; bool logged = false;
            TcpListener pasv = null;
            writer.WriteLine("220 FTP stand-in ready");
            string line;
            while ((line = reader.ReadLine()) != null)
            {
                int sp = line.IndexOf(' ');
                string cmd = (sp < 0 ? line : line.Substring(0, sp)).ToUpperInvariant(), arg = sp < 0 ? "" : line.Substring(sp + 1);
                if (!logged && cmd != "USER" && cmd != "PASS" && cmd != "QUIT" && cmd != "FEAT" && cmd != "SYST" && cmd != "OPTS") { writer.WriteLine("530 Not logged in"); continue; }
                switch (cmd)
                {
                    case "USER": login = arg; writer.WriteLine("331 Password required"); break;
                    case "PASS":
                        logged = login == user && arg == password;
                        writer.WriteLine(logged ? "230 Logged in" : "530 Login incorrect"); break;
                    case "SYST": writer.WriteLine("215 UNIX Type: L8"); break;
                    case "FEAT": writer.WriteLine("211-Features:\r\n SIZE\r\n MDTM\r\n UTF8\r\n EPSV\r\n PASV\r\n211 End"); break;
                    case "OPTS": writer.WriteLine("200 OK"); break;
                    case "NOOP": writer.WriteLine("200 OK"); break;
                    // Any TYPE argument gets 200, and every transfer below copies bytes unchanged,
                    // so type A does not turn line ends into CRLF the way RFC 959 ASCII type does.
                    case "TYPE": writer.WriteLine("200 Type set"); break;
                    case "PWD": case "XPWD": writer.WriteLine("257 \"" + cwd + "\""); break;
                    case "CWD":
                        {
                            var p = Combine(cwd, arg);
                            if (Directory.Exists(Local(p))) { cwd = p; writer.WriteLine("250 OK"); } else writer.WriteLine("550 No such directory");
                            break;
                        }
                    case "CDUP": cwd = Combine(cwd, ".."); writer.WriteLine("250 OK"); break;
                    case "PASV":
                    case "EPSV":
                        pasv?.Stop(); pasv = new TcpListener(IPAddress.Loopback, 0); pasv.Start();
                        int port = ((IPEndPoint)pasv.LocalEndpoint).Port;
                        writer.WriteLine(cmd == "EPSV" ? "229 Entering Extended Passive Mode (|||" + port + "|)" : "227 Entering Passive Mode (127,0,0,1," + (port >> 8) + "," + (port & 255) + ")");
                        break;
                    // Active mode is refused here, while RFC 959 counts PORT among the commands
                    // every server must implement, with the server opening the data connection
                    // back to the client.
                    case "PORT": case "EPRT": writer.WriteLine("502 Active mode is not served; use passive mode"); break;
                    case "LIST": case "NLST": case "MLSD":
                        {
                            var dir = Local(Combine(cwd, arg.StartsWith("-") ? "" : arg));
                            if (!Directory.Exists(dir)) { writer.WriteLine("550 No such directory"); break; }
                            var sb = new StringBuilder();
                            foreach (var d in Directory.GetDirectories(dir)) sb.Append(Entry(cmd, new DirectoryInfo(d)));
                            foreach (var f in Directory.GetFiles(dir)) sb.Append(Entry(cmd, new FileInfo(f)));
                            Data(writer, pasv, s => { var b = Encoding.UTF8.GetBytes(sb.ToString()); s.Write(b, 0, b.Length); });
                            break;
                        }
                    case "SIZE":
                        { var f = Local(Combine(cwd, arg)); writer.WriteLine(File.Exists(f) ? "213 " + new FileInfo(f).Length : "550 No such file"); break; }
                    case "MDTM":
                        { var f = Local(Combine(cwd, arg)); writer.WriteLine(File.Exists(f) ? "213 " + File.GetLastWriteTimeUtc(f).ToString("yyyyMMddHHmmss") : "550 No such file"); break; }
                    case "STOR": case "APPE":
                        {
                            var f = Local(Combine(cwd, arg));
                            if (!Directory.Exists(Path.GetDirectoryName(f))) { writer.WriteLine("553 No such directory"); break; }
                            Data(writer, pasv, s => { using (var fs = new FileStream(f, cmd == "APPE" ? FileMode.Append : FileMode.Create)) s.CopyTo(fs); });
                            break;
                        }
                    case "RETR":
                        {
                            var f = Local(Combine(cwd, arg));
                            if (!File.Exists(f)) { writer.WriteLine("550 No such file"); break; }
                            Data(writer, pasv, s => { using (var fs = File.OpenRead(f)) fs.CopyTo(s); });
                            break;
                        }
                    case "DELE":
                        { var f = Local(Combine(cwd, arg)); if (File.Exists(f)) { File.Delete(f); writer.WriteLine("250 Deleted"); } else writer.WriteLine("550 No such file"); break; }
                    case "MKD": case "XMKD":
                        { var p = Combine(cwd, arg); Directory.CreateDirectory(Local(p)); writer.WriteLine("257 \"" + p + "\" created"); break; }
                    case "RMD": case "XRMD":
                        { var d = Local(Combine(cwd, arg)); if (Directory.Exists(d)) { Directory.Delete(d, true); writer.WriteLine("250 Removed"); } else writer.WriteLine("550 No such directory"); break; }
                    case "RNFR":
                        { renameFrom = Local(Combine(cwd, arg)); writer.WriteLine(File.Exists(renameFrom) || Directory.Exists(renameFrom) ? "350 Ready" : "550 No such file"); break; }
                    case "RNTO":
                        {
                            var to = Local(Combine(cwd, arg));
                            if (File.Exists(renameFrom)) { if (File.Exists(to)) File.Delete(to); File.Move(renameFrom, to); writer.WriteLine("250 Renamed"); }
                            else if (Directory.Exists(renameFrom)) { Directory.Move(renameFrom, to); writer.WriteLine("250 Renamed"); }
                            else writer.WriteLine("550 No such file");
                            break;
                        }
                    // Only a restart at offset 0 is accepted, whereas a server that supports REST
                    // resumes the next RETR or STOR from the given byte offset.
                    case "REST": writer.WriteLine(arg == "0" ? "350 Restarting at 0" : "502 Restart is not served"); break;
                    case "QUIT": writer.WriteLine("221 Bye"); pasv?.Stop(); return;
                    default: writer.WriteLine("502 Command not implemented"); break;
                }
            }
            pasv?.Stop();
        }

        static string Entry(string cmd, FileSystemInfo i)
        {
            bool dir = i is DirectoryInfo; long size = dir ? 0 : ((FileInfo)i).Length;
            if (cmd == "NLST") return i.Name + "\r\n";
            if (cmd == "MLSD") return "type=" + (dir ? "dir" : "file") + ";size=" + size + ";modify=" + i.LastWriteTimeUtc.ToString("yyyyMMddHHmmss") + "; " + i.Name + "\r\n";
            return (dir ? "drwxr-xr-x" : "-rw-r--r--") + " 1 ftp ftp " + size.ToString(CultureInfo.InvariantCulture).PadLeft(12) + " " + i.LastWriteTime.ToString("MMM dd HH:mm", CultureInfo.InvariantCulture) + " " + i.Name + "\r\n";
        }

        static void Data(StreamWriter writer, TcpListener pasv, Action<Stream> work)
        {
            if (pasv == null) { writer.WriteLine("425 Use PASV first"); return; }
            writer.WriteLine("150 Opening data connection");
            // If the transfer throws, the exception leaves Serve and the control connection is
            // closed with no reply, where an RFC 959 server answers 426 or 451 and keeps the
            // session.
            using (var dc = pasv.AcceptTcpClient())
            using (var ds = dc.GetStream()) work(ds);
            pasv.Stop();
            writer.WriteLine("226 Transfer complete");
        }

        static string Combine(string cwd, string path)
        {
            if (string.IsNullOrEmpty(path)) return cwd;
            var parts = (path.StartsWith("/") ? path : cwd.TrimEnd('/') + "/" + path).Split(new[] { '/' }, StringSplitOptions.RemoveEmptyEntries).ToList();
            var res = new System.Collections.Generic.List<string>();
            foreach (var p in parts) { if (p == ".") continue; if (p == "..") { if (res.Count > 0) res.RemoveAt(res.Count - 1); } else res.Add(p); }
            return "/" + string.Join("/", res);
        }

        string Local(string ftpPath) => Path.Combine(Root, ftpPath.TrimStart('/').Replace('/', Path.DirectorySeparatorChar));

        public void Dispose() => listener.Stop();
    }
}
