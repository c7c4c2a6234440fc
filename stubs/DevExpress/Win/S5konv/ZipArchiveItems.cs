// Stands in for DevExpress.Compression.ZipArchive as a collection of its items (For Each item In archive),
// as in DevExpress, where the archive enumerates its ZipItem entries.
using System.Collections;
using System.Collections.Generic;

namespace DevExpress.Compression
{
    public partial class ZipArchive : IEnumerable<ZipItem>
    {
        public IEnumerator<ZipItem> GetEnumerator() => items.GetEnumerator();
        IEnumerator IEnumerable.GetEnumerator() => GetEnumerator();
    }
}
