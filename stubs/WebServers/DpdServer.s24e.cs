// DPD's parcel status feed (the other half of the DPD stand-in): DPD writes the scans of the parcels (consolidation,
// out for delivery, delivered, ...) as semicolon-separated files into the folder /OUT of its SFTP server, which 021
// DpdStatusService lists and reads (SftpServer serves the folder). Written from DpdStatusService and
// DpdStatusDataProvider: a header line naming the columns, then one line per scan, the time as yyyyMMddHHmmss.
using System;
using System.Collections.Generic;
using System.IO;
using System.Linq;

namespace WebServers.StandIn
{
    public partial class DpdServer
    {
        private readonly List<string> _scans = new List<string>();

        /// <summary>Records a scan of the parcel; WriteStatusFile hands the scans recorded since the last file over.</summary>
        public void Scan(string parcelNo, int scanCode, DateTime time)
        {
            lock (_lock) _scans.Add($"{parcelNo};{scanCode:D2};{time:yyyyMMddHHmmss}");
        }

        /// <summary>Writes the scans not yet handed over as a new status file into the SFTP root's OUT folder.</summary>
        public string WriteStatusFile(string sftpRoot)
        {
            lock (_lock)
            {
                var dir = Path.Combine(sftpRoot, "OUT");
                Directory.CreateDirectory(dir);
                var file = Path.Combine(dir, $"STATUSDATA_{DateTime.Now:yyyyMMddHHmmss}_{Guid.NewGuid():N}.csv");
                File.WriteAllLines(file, new[] { "PARCELNO;SCAN_CODE;EVENT_DATE_TIME" }.Concat(_scans));
                _scans.Clear();
                return file;
            }
        }
    }
}
