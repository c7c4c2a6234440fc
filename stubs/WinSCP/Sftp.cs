// Stands in for the SFTP side of the WinSCP .NET assembly (namespace WinSCP): the host-key policy of
// SessionOptions and a session over SFTP that lists a folder and reads a file into a stream (GetFile,
// also over FTP). SFTP is handed on to SSH.NET; the host key is checked against SshHostKeyFingerprint
// unless the policy gives up the check.
using System;
using System.IO;
using System.Linq;
using Renci.SshNet;

namespace WinSCP
{
    public enum SshHostKeyPolicy { Check, GiveUpSecurityAndAcceptAny, AcceptNew }

    public sealed partial class SessionOptions
    {
        public SshHostKeyPolicy SshHostKeyPolicy { get; set; } = SshHostKeyPolicy.Check;
    }

    public sealed partial class Session
    {
        SftpClient sftp;

        // WinSCP writes a fingerprint as "<key type> <bits> <SHA-256 in base64>" or with MD5 as colon-separated hex.
        static bool FingerprintFits(string expected, Renci.SshNet.Common.HostKeyEventArgs e)
        {
            foreach (var one in expected.Split(';'))
            {
                var last = one.Trim().Split(' ').Last().TrimEnd('=');
                if (last.Length == 0) continue;
                if (string.Equals(last, e.FingerPrintSHA256.TrimEnd('='), StringComparison.Ordinal)) return true;
                if (string.Equals(last.Replace('-', ':'), e.FingerPrintMD5, StringComparison.OrdinalIgnoreCase)) return true;
            }
            return false;
        }

        void OpenSftp(SessionOptions options)
        {
            if (options.SshHostKeyPolicy == SshHostKeyPolicy.Check && string.IsNullOrEmpty(options.SshHostKeyFingerprint))
                throw new SessionException("SessionOptions.SshHostKeyFingerprint or SessionOptions.SshHostKeyPolicy is not set.");
            var c = new SftpClient(options.HostName, options.PortNumber == 0 ? 22 : options.PortNumber, options.UserName ?? "", options.Password ?? "");
            c.ConnectionInfo.Timeout = options.Timeout;
            c.OperationTimeout = options.Timeout;
            c.HostKeyReceived += (s, e) =>
                e.CanTrust = options.SshHostKeyPolicy == SshHostKeyPolicy.GiveUpSecurityAndAcceptAny
                    || (string.IsNullOrEmpty(options.SshHostKeyFingerprint) ? options.SshHostKeyPolicy == SshHostKeyPolicy.AcceptNew
                        : FingerprintFits(options.SshHostKeyFingerprint, e));
            try { c.Connect(); }
            catch (Exception ex) { c.Dispose(); throw new SessionException("Connection failed: " + ex.Message, ex); }
            sftp = c;
        }

        RemoteDirectoryInfo ListSftp(string path)
        {
            var info = new RemoteDirectoryInfo();
            foreach (var i in sftp.ListDirectory(path))
                if (i.Name != "." && i.Name != "..")
                    info.Files.Add(new RemoteFileInfo { Name = i.Name, FullName = i.FullName, IsDirectory = i.IsDirectory, LastWriteTime = i.LastWriteTime, Length = i.Length });
            return info;
        }

        /// <summary>Opens a remote file for reading; the caller reads and disposes the stream.</summary>
        public Stream GetFile(string remoteFilePath, TransferOptions options = null)
        {
            if (sftp != null) return sftp.OpenRead(remoteFilePath);
            var ms = new MemoryStream();
            if (!C.DownloadStream(ms, remoteFilePath)) throw new SessionRemoteException("Cannot download " + remoteFilePath);
            ms.Position = 0;
            return ms;
        }

        void CloseSftp()
        {
            if (sftp == null) return;
            try { if (sftp.IsConnected) sftp.Disconnect(); } finally { sftp.Dispose(); sftp = null; }
        }
    }
}
