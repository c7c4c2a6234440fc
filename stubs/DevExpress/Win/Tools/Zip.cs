// Stands in for DevExpress.Compression.ZipArchive's password and progress: an archive with a password is written by SharpZipLib (ZipCrypto).
using System.IO;
using ICSharpCode.SharpZipLib.Zip;

namespace DevExpress.Compression
{
    public partial class ZipArchive
    {
        /// <summary>Password of the entries written by Save; empty writes them unencrypted.</summary>
        public string Password { get; set; }
        /// <summary>Raised by Save after each entry with the part done (0..1).</summary>
        public event ProgressEventHandler Progress;
        /// <summary>The file at the archive's root.</summary>
        public void AddFile(string fileName) => AddFile(fileName, "/");

        bool SaveSun(string fileName)
        {
            if (string.IsNullOrEmpty(Password) && Progress == null) return false;
            if (File.Exists(fileName)) File.Delete(fileName);
            using (var z = new ZipOutputStream(File.Create(fileName)))
            {
                if (!string.IsNullOrEmpty(Password)) z.Password = Password;
                for (int i = 0; i < items.Count; i++)
                {
                    z.PutNextEntry(new ZipEntry(items[i].Name) { DateTime = File.GetLastWriteTime(items[i].Source) });
                    using (var s = File.OpenRead(items[i].Source)) s.CopyTo(z);
                    z.CloseEntry();
                    Progress?.Invoke(this, new ProgressEventArgs((i + 1) / (double)items.Count));
                }
            }
            return true;
        }
    }
}
