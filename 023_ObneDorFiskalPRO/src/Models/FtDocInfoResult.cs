/*
 * Parses a six-field document reply into journal number, fiscal day, date, eKasa number, OKP and
 * UID, with either lenient or strict number parsing.
 */
using ObneDor.FiskalPRO.Extensions;
using System;

namespace ObneDor.FiskalPRO.Models
{
    public class FtDocInfoResult
    {
        public FtDocInfoResult(string[] data, bool ignoreEmptyNumbers)
        {
            try
            {
                // Lenient mode uses ToIntExtraSafe, so blank fields or fields with leftover
                // control bytes become 0. Strict mode uses ToInt, where an empty field throws
                // FormatException. The date never throws and falls back to DateTime.MinValue.
                if (ignoreEmptyNumbers)
                {
                    JournalDocumentNumber = data[0].ToIntExtraSafe();
                    FiscalDayNumber = data[1].ToIntExtraSafe();
                    FiscalDateTime = data[2].ToDateOnly();
                    EKasaDocumentNo = data[3].ToIntExtraSafe();
                    OKP = data[4];
                    UID = data[5];
                }
                else
                {
                    JournalDocumentNumber = data[0].ToInt();
                    FiscalDayNumber = data[1].ToInt();
                    FiscalDateTime = data[2].ToDateOnly();
                    EKasaDocumentNo = data[3].ToInt();
                    OKP = data[4];
                    UID = data[5];
                }
            } 
            catch (Exception ex)
            {
                // Any failure, including a reply with fewer than six fields, is rethrown with the
                // joined input in the message and the original exception as InnerException.
                throw new Exception($"FtDocInfoResult() Error - {ex.Message}. Input data: {string.Join(", ", data)}", ex);
            }
        }
        public int JournalDocumentNumber { get; set; }
        public int FiscalDayNumber { get; set; }
        public DateTime FiscalDateTime { get; set; }
        public int EKasaDocumentNo { get; set; }
        public string OKP { get; set; }
        public string UID { get; set; }
    }
}
