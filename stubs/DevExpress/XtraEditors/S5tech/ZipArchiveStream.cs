// Stands in for DevExpress.Compression.ZipArchive's in-memory use (added by the tech group, session 5, for
// 041's ClikerShopAPI): an entry read from a stream (AddStream) and the archive written to a stream
// (Save(Stream)), handed on to System.IO.Compression like the file-based members.
using System.IO;
using System.IO.Compression;

namespace DevExpress.Compression
{
    public partial class ZipItem { internal Stream SourceStream; }

    public partial class ZipArchive
    {
        /// <summary>An entry whose content is read from the stream when the archive is saved.</summary>
        public ZipItem AddStream(string name, Stream stream)
        {
            var item = new ZipItem { Name = name, SourceStream = stream };
            items.Add(item);
            return item;
        }

        /// <summary>Writes the archive to the stream, which stays open.</summary>
        public void Save(Stream stream)
        {
            using (var z = new global::System.IO.Compression.ZipArchive(stream, ZipArchiveMode.Create, true))
                foreach (var i in items)
                {
                    var entry = z.CreateEntry(i.Name);
                    using (var o = entry.Open())
                    {
                        if (i.SourceStream != null) i.SourceStream.CopyTo(o);
                        else using (var f = File.OpenRead(i.Source)) f.CopyTo(o);
                    }
                }
        }
    }
}
