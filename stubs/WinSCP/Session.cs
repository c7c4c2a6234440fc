// Stands in for the WinSCP .NET assembly (namespace WinSCP): a session to an FTP server that puts,
// gets, lists, moves and removes files. FTP (plain or passive/active) is handed on to FluentFTP; SFTP
// is handed on to SSH.NET (Sftp.cs: open, list, read a file into a stream).
using System;
using System.Collections.Generic;
using System.IO;
using System.Linq;
using System.Text.RegularExpressions;
using FluentFTP;

namespace WinSCP
{
    public enum Protocol { Sftp, Scp, Ftp, Webdav, S3 }
    public enum FtpMode { Passive, Active }
    public enum FtpSecure { None, Implicit, Explicit }
    public enum TransferMode { Binary, Ascii, Automatic }
    public enum OverwriteMode { Overwrite, Resume, Append }

    public sealed partial class SessionOptions
    {
        public Protocol Protocol { get; set; } = Protocol.Sftp;
        public string HostName { get; set; }
        public int PortNumber { get; set; }
        public string UserName { get; set; }
        public string Password { get; set; }
        public FtpMode FtpMode { get; set; } = FtpMode.Passive;
        public FtpSecure FtpSecure { get; set; }
        public string SshHostKeyFingerprint { get; set; }
        public int TimeoutInMilliseconds { get; set; } = 15000;
        public TimeSpan Timeout { get => TimeSpan.FromMilliseconds(TimeoutInMilliseconds); set => TimeoutInMilliseconds = (int)value.TotalMilliseconds; }
    }

    public sealed class TransferOptions
    {
        public TransferMode TransferMode { get; set; } = TransferMode.Binary;
        public OverwriteMode OverwriteMode { get; set; } = OverwriteMode.Overwrite;
        public string FileMask { get; set; }
        public bool PreserveTimestamp { get; set; } = true;
    }

    public class SessionException : Exception { public SessionException(string message, Exception inner = null) : base(message, inner) { } }
    public sealed class SessionRemoteException : SessionException { public SessionRemoteException(string message, Exception inner = null) : base(message, inner) { } }

    public abstract class OperationResultBase
    {
        public List<SessionRemoteException> Failures { get; } = new List<SessionRemoteException>();
        public bool IsSuccess => Failures.Count == 0;
        public void Check() { if (!IsSuccess) throw Failures[0]; }
    }
    public sealed class TransferEventArgs { public string FileName { get; internal set; } public string Destination { get; internal set; } public long Length { get; internal set; } }
    public sealed class TransferOperationResult : OperationResultBase { public List<TransferEventArgs> Transfers { get; } = new List<TransferEventArgs>(); }
    public sealed class RemovalEventArgs { public string FileName { get; internal set; } }
    public sealed class RemovalOperationResult : OperationResultBase { public List<RemovalEventArgs> Removals { get; } = new List<RemovalEventArgs>(); }

    public sealed class RemoteFileInfo
    {
        public string Name { get; internal set; }
        public string FullName { get; internal set; }
        public bool IsDirectory { get; internal set; }
        public DateTime LastWriteTime { get; internal set; }
        public long Length { get; internal set; }
        public override string ToString() => Name;
    }
    public sealed class RemoteDirectoryInfo { public List<RemoteFileInfo> Files { get; } = new List<RemoteFileInfo>(); }

    public sealed class FileTransferProgressEventArgs : EventArgs
    {
        public string FileName { get; internal set; }
        public double FileProgress { get; internal set; }
        public double OverallProgress { get; internal set; }
        public int CPS { get; internal set; }
    }

    public sealed partial class Session : IDisposable
    {
        FtpClient client;
        public bool Opened => (client != null && client.IsConnected) || (sftp != null && sftp.IsConnected);
        public event EventHandler<FileTransferProgressEventArgs> FileTransferProgress;

        public void Open(SessionOptions options)
        {
            if (options.Protocol == Protocol.Sftp) { OpenSftp(options); return; }
            // WinSCP also opens SCP, WebDAV and S3 sessions, while this stub connects only over
            // FTP and SFTP and throws for every other protocol.
            if (options.Protocol != Protocol.Ftp)
                throw new SessionException("Only FTP is available here: " + options.Protocol + " needs the WinSCP program, which is not installed.");
            var c = new FtpClient(options.HostName, options.UserName ?? "anonymous", options.Password ?? "", options.PortNumber == 0 ? 21 : options.PortNumber);
            c.Config.DataConnectionType = options.FtpMode == FtpMode.Active ? FtpDataConnectionType.PORT : FtpDataConnectionType.PASV;
            c.Config.ConnectTimeout = c.Config.ReadTimeout = c.Config.DataConnectionConnectTimeout = c.Config.DataConnectionReadTimeout = options.TimeoutInMilliseconds;
            if (options.FtpSecure != FtpSecure.None)
            {
                c.Config.EncryptionMode = options.FtpSecure == FtpSecure.Implicit ? FtpEncryptionMode.Implicit : FtpEncryptionMode.Explicit;
                // This stub accepts any server certificate under FTPS, unlike WinSCP, which checks
                // it against the system store or the TlsHostCertificateFingerprint option.
                c.ValidateCertificate += (s, e) => e.Accept = true;
            }
            try { c.Connect(); }
            catch (Exception ex) { c.Dispose(); throw new SessionException("Connection failed: " + ex.Message, ex); }
            client = c;
        }

        /// <summary>
        /// WinSCP offers uploads, downloads, moves, removals and folder creation over SFTP too,
        /// while this stub throws for them once the session is SFTP.
        /// </summary>
        FtpClient C => client ?? (sftp != null ? throw new SessionException("Over SFTP this stand-in lists, reads and checks files only.") : throw new InvalidOperationException("Session is not opened"));

        static bool IsMask(string p) => p.IndexOfAny(new[] { '*', '?' }) >= 0;
        static Regex MaskRegex(string mask) => new Regex("^" + Regex.Escape(mask).Replace("\\*", ".*").Replace("\\?", ".") + "$", RegexOptions.IgnoreCase);
        static string RemoteDir(string p) { int i = p.LastIndexOf('/'); return i < 0 ? "" : i == 0 ? "/" : p.Substring(0, i); }
        static string RemoteName(string p) => p.Substring(p.LastIndexOf('/') + 1);
        static string JoinRemote(string dir, string name) => string.IsNullOrEmpty(dir) ? name : dir.TrimEnd('/') + "/" + name;

        Action<FtpProgress> Progress(string name) => p =>
        {
            // OverallProgress is just the current file's progress here, whereas in WinSCP it
            // covers the whole batch of files.
            if (p.Progress >= 0) FileTransferProgress?.Invoke(this, new FileTransferProgressEventArgs { FileName = name, FileProgress = p.Progress / 100.0, OverallProgress = p.Progress / 100.0, CPS = (int)p.TransferSpeed });
        };

        /// <summary>Uploads a local file, or the files a mask (in the file name) fits. A remote path ending in "/" is a folder.</summary>
        public TransferOperationResult PutFiles(string localPath, string remotePath, bool remove = false, TransferOptions options = null)
        {
            var result = new TransferOperationResult();
            var dir = Path.GetDirectoryName(localPath); var name = Path.GetFileName(localPath);
            // For a local folder only its top-level files are taken, with no subfolders, unlike
            // WinSCP, which transfers a directory recursively.
            IEnumerable<string> files = IsMask(name) ? Directory.GetFiles(string.IsNullOrEmpty(dir) ? "." : dir, name) : Directory.Exists(localPath) ? Directory.GetFiles(localPath) : new[] { localPath };
            bool toFolder = remotePath.EndsWith("/") || IsMask(name) || files.Count() > 1;
            foreach (var f in files)
            {
                var target = toFolder ? JoinRemote(remotePath, Path.GetFileName(f)) : remotePath;
                try
                {
                    // Only OverwriteMode.Append is read: Resume overwrites, and TransferMode,
                    // FileMask and PreserveTimestamp have no effect here, unlike WinSCP.
                    var st = C.UploadFile(f, target, options?.OverwriteMode == OverwriteMode.Append ? FtpRemoteExists.AddToEnd : FtpRemoteExists.Overwrite, true, FtpVerify.None, Progress(f));
                    if (st == FtpStatus.Failed) throw new IOException("Upload failed");
                    result.Transfers.Add(new TransferEventArgs { FileName = f, Destination = target, Length = new FileInfo(f).Length });
                    if (remove) File.Delete(f);
                }
                catch (Exception ex) { result.Failures.Add(new SessionRemoteException("Cannot upload " + f + ": " + ex.Message, ex)); }
            }
            return result;
        }

        /// <summary>Downloads a remote file, or the files a mask fits. A local path that is a folder (or ends in a separator) keeps the remote names.</summary>
        public TransferOperationResult GetFiles(string remotePath, string localPath, bool remove = false, TransferOptions options = null)
        {
            var result = new TransferOperationResult();
            var name = RemoteName(remotePath);
            List<string> files = IsMask(name)
                ? C.GetListing(RemoteDir(remotePath)).Where(i => i.Type == FtpObjectType.File && MaskRegex(name).IsMatch(i.Name)).Select(i => i.FullName).ToList()
                : new List<string> { remotePath };
            bool toFolder = Directory.Exists(localPath) || localPath.EndsWith("\\") || localPath.EndsWith("/") || IsMask(name);
            foreach (var f in files)
            {
                var target = toFolder ? Path.Combine(localPath, RemoteName(f)) : localPath;
                try
                {
                    // The options argument is not read at all in this stub, so file masks,
                    // transfer mode and timestamp preservation do nothing on download.
                    var st = C.DownloadFile(target, f, FtpLocalExists.Overwrite, FtpVerify.None, Progress(f));
                    if (st == FtpStatus.Failed) throw new IOException("Download failed");
                    result.Transfers.Add(new TransferEventArgs { FileName = f, Destination = target, Length = new FileInfo(target).Length });
                    if (remove) C.DeleteFile(f);
                }
                catch (Exception ex) { result.Failures.Add(new SessionRemoteException("Cannot download " + f + ": " + ex.Message, ex)); }
            }
            return result;
        }

        public RemoteDirectoryInfo ListDirectory(string path)
        {
            if (sftp != null) return ListSftp(path);
            var info = new RemoteDirectoryInfo();
            // WinSCP's own listing also carries a ".." entry for the parent directory, which this
            // stub does not add.
            foreach (var i in C.GetListing(path))
                info.Files.Add(new RemoteFileInfo { Name = i.Name, FullName = i.FullName, IsDirectory = i.Type == FtpObjectType.Directory, LastWriteTime = i.Modified, Length = i.Size });
            return info;
        }

        /// <summary>Removes a remote file, or the files a mask fits.</summary>
        public RemovalOperationResult RemoveFiles(string path)
        {
            var result = new RemovalOperationResult();
            var name = RemoteName(path);
            var files = IsMask(name)
                ? C.GetListing(RemoteDir(path)).Where(i => i.Type == FtpObjectType.File && MaskRegex(name).IsMatch(i.Name)).Select(i => i.FullName).ToList()
                : new List<string> { path };
            foreach (var f in files)
            {
                try { C.DeleteFile(f); result.Removals.Add(new RemovalEventArgs { FileName = f }); }
                catch (Exception ex) { result.Failures.Add(new SessionRemoteException("Cannot remove " + f + ": " + ex.Message, ex)); }
            }
            return result;
        }

        public void MoveFile(string sourcePath, string targetPath) => C.Rename(sourcePath, targetPath);
        public void CreateDirectory(string path) => C.CreateDirectory(path);
        public bool FileExists(string path) => sftp != null ? sftp.Exists(path) : C.FileExists(path) || C.DirectoryExists(path);
        public void Close() { client?.Disconnect(); client?.Dispose(); client = null; CloseSftp(); }
        public void Dispose() => Close();
    }
}
