// Stand-in for an outside SFTP server (DPD's status server, which 021 DpdStatusService reads through the WinSCP
// stand-in and SSH.NET): an SSH server (Microsoft.DevTunnels.Ssh) on 127.0.0.1, free port, that checks the one user
// and password it was started with and serves the "sftp" subsystem (version 3) read-only over a local folder:
// REALPATH, OPENDIR/READDIR, OPEN/READ, STAT/LSTAT/FSTAT, CLOSE; other requests are answered "unsupported".
using System;
using System.Collections.Generic;
using System.IO;
using System.Linq;
using System.Net;
using System.Net.Sockets;
using System.Text;
using System.Threading;
using System.Threading.Tasks;
using Microsoft.DevTunnels.Ssh;
using Microsoft.DevTunnels.Ssh.Algorithms;
using Microsoft.DevTunnels.Ssh.Events;
using Microsoft.DevTunnels.Ssh.Tcp;

namespace WebServers.StandIn
{
    public sealed class SftpServer : IDisposable
    {
        public string Root { get; }
        public int Port { get; }
        private readonly SshServer _server;

        public SftpServer(string root, string user, string password)
        {
            Root = Path.GetFullPath(root);
            Directory.CreateDirectory(Root);
            var l = new TcpListener(IPAddress.Loopback, 0); l.Start(); Port = ((IPEndPoint)l.LocalEndpoint).Port; l.Stop();
            var cfg = new SshSessionConfiguration();
            // Mono has no ECDsa: an RSA host key, sent under the key type "ssh-rsa" as SSH clients read it.
            cfg.PublicKeyAlgorithms.Clear();
            cfg.PublicKeyAlgorithms.Add(new HostRsa());
            _server = new SshServer(cfg, new System.Diagnostics.TraceSource("sftp-standin"));
            _server.Credentials = new SshServerCredentials(new HostKey((Rsa.KeyPair)SshAlgorithms.PublicKey.RsaWithSha256.GenerateKeyPair()));
            _server.SessionAuthenticating += (s, e) =>
            {
                if (e.AuthenticationType == SshAuthenticationType.ClientPassword && e.Username == user && e.Password == password)
                    e.AuthenticationTask = Task.FromResult(new System.Security.Claims.ClaimsPrincipal(new System.Security.Claims.ClaimsIdentity("sftp")));
            };
            _server.SessionOpened += (s, session) => session.ChannelOpening += (s2, e) => e.Channel.Request += (s3, r) =>
            {
                if (r.RequestType != "subsystem") return;
                r.IsAuthorized = true;
                var stream = new SshStream(e.Channel);
                new Thread(() => { try { Serve(stream); } catch { } finally { stream.Dispose(); } }) { IsBackground = true }.Start();
            };
            _ = _server.AcceptSessionsAsync(Port, IPAddress.Loopback);
        }

        private sealed class HostKey : IKeyPair
        {
            public readonly Rsa.KeyPair Inner;
            public HostKey(Rsa.KeyPair inner) { Inner = inner; }
            public Microsoft.DevTunnels.Ssh.Buffer GetPublicKeyBytes(string algorithmName) => Inner.GetPublicKeyBytes(Rsa.KeyAlgorithmName);
            public void SetPublicKeyBytes(Microsoft.DevTunnels.Ssh.Buffer keyBytes) => Inner.SetPublicKeyBytes(keyBytes);
            public string Comment { get => Inner.Comment; set => Inner.Comment = value; }
            public bool HasPrivateKey => Inner.HasPrivateKey;
            public string KeyAlgorithmName => Inner.KeyAlgorithmName;
            public void Dispose() => Inner.Dispose();
        }

        private sealed class HostRsa : Rsa
        {
            public HostRsa() : base("rsa-sha2-256", ((Rsa)SshAlgorithms.PublicKey.RsaWithSha256).HashAlgorithmName) { }
            public override ISigner CreateSigner(IKeyPair k) => base.CreateSigner(k is HostKey h ? h.Inner : k);
            public override IVerifier CreateVerifier(IKeyPair k) => base.CreateVerifier(k is HostKey h ? h.Inner : k);
        }

        private string Local(string path) => Path.Combine(Root, (path ?? "").Replace('\\', '/').TrimStart('/').Replace('/', Path.DirectorySeparatorChar));
        private static string Canonical(string path) { var p = "/" + string.Join("/", (path ?? "").Split('/').Where(x => x.Length > 0 && x != ".")); return p; }

        private void Serve(Stream s)
        {
            var handles = new Dictionary<string, object>();
            int next = 0;
            while (true)
            {
                var lenBytes = ReadExact(s, 4); if (lenBytes == null) return;
                var msg = ReadExact(s, (int)BE(lenBytes, 0)); if (msg == null) return;
                var r = new Reader(msg);
                byte type = r.Byte();
                if (type == 1) { Send(s, new Writer().Byte(2).U32(3)); continue; }   // INIT -> VERSION 3
                uint id = r.U32();
                var w = new Writer();
                try
                {
                    switch (type)
                    {
                        case 16: // REALPATH
                            w.Byte(104).U32(id).U32(1).Str(Canonical(r.Str())).Str("").U32(0); break;
                        case 11: // OPENDIR
                            {
                                var dir = Local(r.Str());
                                if (!Directory.Exists(dir)) { Status(w, id, 2, "No such file"); break; }
                                var h = (next++).ToString();
                                handles[h] = new Queue<FileSystemInfo>(new DirectoryInfo(dir).GetFileSystemInfos());
                                w.Byte(102).U32(id).Str(h); break;
                            }
                        case 12: // READDIR
                            {
                                var q = handles[r.Str()] as Queue<FileSystemInfo>;
                                if (q == null || q.Count == 0) { Status(w, id, 1, "EOF"); break; }
                                var items = new List<FileSystemInfo>(); while (q.Count > 0 && items.Count < 50) items.Add(q.Dequeue());
                                w.Byte(104).U32(id).U32((uint)items.Count);
                                foreach (var i in items) Attrs(w.Str(i.Name).Str(i.Name), i);
                                break;
                            }
                        case 3: // OPEN (read only)
                            {
                                var f = Local(r.Str()); uint flags = r.U32();
                                if ((flags & ~1u) != 0) { Status(w, id, 3, "Read only"); break; }
                                if (!File.Exists(f)) { Status(w, id, 2, "No such file"); break; }
                                var h = (next++).ToString(); handles[h] = File.ReadAllBytes(f);
                                w.Byte(102).U32(id).Str(h); break;
                            }
                        case 5: // READ
                            {
                                var data = handles[r.Str()] as byte[]; ulong off = r.U64(); uint len = r.U32();
                                if (data == null || off >= (ulong)data.Length) { Status(w, id, 1, "EOF"); break; }
                                int n = (int)Math.Min(len, (ulong)data.Length - off);
                                w.Byte(103).U32(id).Bytes(data, (int)off, n); break;
                            }
                        case 8: // FSTAT
                            {
                                var data = handles[r.Str()] as byte[];
                                w.Byte(105).U32(id).U32(1 | 4).U64((ulong)(data?.Length ?? 0)).U32(0x8000 | 0x1A4); break;
                            }
                        case 17: case 7: // STAT, LSTAT
                            {
                                var p = Local(r.Str());
                                FileSystemInfo i = Directory.Exists(p) ? new DirectoryInfo(p) : (FileSystemInfo)new FileInfo(p);
                                if (!i.Exists) { Status(w, id, 2, "No such file"); break; }
                                Attrs(w.Byte(105).U32(id), i); break;
                            }
                        case 4: // CLOSE
                            handles.Remove(r.Str()); Status(w, id, 0, "OK"); break;
                        default:
                            Status(w, id, 8, "Unsupported"); break;
                    }
                }
                catch (Exception ex) { w = new Writer(); Status(w, id, 4, ex.Message); }
                Send(s, w);
            }
        }

        private static void Status(Writer w, uint id, uint code, string text) => w.Byte(101).U32(id).U32(code).Str(text).Str("");

        private static Writer Attrs(Writer w, FileSystemInfo i)
        {
            bool dir = i is DirectoryInfo;
            uint mtime = (uint)(i.LastWriteTimeUtc - new DateTime(1970, 1, 1, 0, 0, 0, DateTimeKind.Utc)).TotalSeconds;
            return w.U32(1 | 4 | 8).U64(dir ? 0 : (ulong)((FileInfo)i).Length).U32(dir ? 0x4000u | 0x1ED : 0x8000u | 0x1A4).U32(mtime).U32(mtime);
        }

        private static void Send(Stream s, Writer w) { var b = w.ToArray(); var all = new byte[4 + b.Length]; all[0] = (byte)(b.Length >> 24); all[1] = (byte)(b.Length >> 16); all[2] = (byte)(b.Length >> 8); all[3] = (byte)b.Length; Array.Copy(b, 0, all, 4, b.Length); s.Write(all, 0, all.Length); s.Flush(); }

        private static byte[] ReadExact(Stream s, int n)
        {
            var b = new byte[n]; int got = 0;
            while (got < n) { int k = s.Read(b, got, n - got); if (k <= 0) return null; got += k; }
            return b;
        }
        private static uint BE(byte[] b, int o) => (uint)(b[o] << 24 | b[o + 1] << 16 | b[o + 2] << 8 | b[o + 3]);

        private sealed class Reader
        {
            private readonly byte[] _b; private int _p;
            public Reader(byte[] b) { _b = b; }
            public byte Byte() => _b[_p++];
            public uint U32() { var v = BE(_b, _p); _p += 4; return v; }
            public ulong U64() => ((ulong)U32() << 32) | U32();
            public string Str() { int n = (int)U32(); var v = Encoding.UTF8.GetString(_b, _p, n); _p += n; return v; }
        }

        private sealed class Writer
        {
            private readonly MemoryStream _m = new MemoryStream();
            public Writer Byte(byte v) { _m.WriteByte(v); return this; }
            public Writer U32(uint v) { _m.WriteByte((byte)(v >> 24)); _m.WriteByte((byte)(v >> 16)); _m.WriteByte((byte)(v >> 8)); _m.WriteByte((byte)v); return this; }
            public Writer U64(ulong v) => U32((uint)(v >> 32)).U32((uint)v);
            public Writer Bytes(byte[] b, int o, int n) { U32((uint)n); _m.Write(b, o, n); return this; }
            public Writer Str(string v) { var b = Encoding.UTF8.GetBytes(v); return Bytes(b, 0, b.Length); }
            public byte[] ToArray() => _m.ToArray();
        }

        public void Dispose() { try { _server.Dispose(); } catch { } }
    }
}
