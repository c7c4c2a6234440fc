/*
 * Buffers entries of type g in a List<g> and appends them as text lines to a file on Flush.
 * AddEntry fills each entry through two co calls, one with the message and one with a zero-tick
 * DateTime. Flush writes one line per entry using g's ToString and then empties the list, whether
 * or not a path was given.
 */
using System.Collections.Generic;
using System.IO;
using System.Text;
using TaxisDrv.Tools;
using TaxisDrv;

namespace TaxisDrvAPI
{
#pragma warning disable 1591

    internal sealed class PendingLog : List<g>
    {
        private int limit;

        private string directory = string.Empty;

        private string filePath = string.Empty;

        public PendingLog(string lsfile, int limit)
        {
            this.limit = limit;
            filePath = lsfile;
            if (!string.IsNullOrEmpty(lsfile))
            {
                directory = Path.GetDirectoryName(lsfile);
            }
        }

        public string GetFilePath()
        {
            return filePath;
        }

        public int GetLimit()
        {
            return limit;
        }

        public string GetDirectory()
        {
            return directory;
        }

        public void AddEntry(string s)
        {
            g n = default(g);
            n.co(s);
            n.co(new System.DateTime(0L));
            Add(n);
        }

        public override string ToString()
        {
            StringBuilder stringBuilder = new StringBuilder();
            foreach (g item in this)
            {
                stringBuilder.AppendLine(item.ToString());
            }
            return stringBuilder.ToString();
        }

        internal void Flush()
        {
            if (!string.IsNullOrEmpty(filePath))
            {
                // AppendAllText creates the file if it is missing; if it throws, Clear is not
                // reached and the entries stay buffered.
                File.AppendAllText(filePath, ToString());
            }
            Clear();
        }
    }
#pragma warning restore 1591
}
