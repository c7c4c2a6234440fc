/*
 * Parses eKasa state fields into status, certificate validity, tax id, type, offline document
 * count and an optional free-block count.
 */
using ObneDor.FiskalPRO.Extensions;
using System;
using System.Diagnostics;

namespace ObneDor.FiskalPRO.Models
{
    public class FtEKasaState
    {
        public FtEKasaState(string[] data)
        {
            Debug.Assert(data.Length >= 6);
            Status = data[0].ToInt();
            // Empty certificate fields leave the nullable properties null instead of causing a
            // parse failure.
            if (!string.IsNullOrEmpty(data[1]))
            {
                CertificateValidDays = data[1].ToInt();
            }
            if (!string.IsNullOrEmpty(data[2]))
            {
                // DateTime.Parse uses the current culture, so which date texts are accepted
                // depends on the machine settings.
                CertificateValidTo = DateTime.Parse(data[2]);
            }
            TaxId = data[3];
            Type = data[4];
            OfflineDocumentCount = data[5].ToInt();
            // The seventh field is optional; without it the count is 0.
            NumberOfFreeBlocksPerCHDU = data.Length > 6 ? data[6].ToInt() : 0;
        }
        public int Status { get; private set; }
        public int? CertificateValidDays { get; private set; }
        public DateTime? CertificateValidTo { get; private set; }
        public string TaxId { get; private set; }
        public string Type { get; private set; }
        public int OfflineDocumentCount { get; private set; }
        public int NumberOfFreeBlocksPerCHDU { get; private set; }    
    }
}
