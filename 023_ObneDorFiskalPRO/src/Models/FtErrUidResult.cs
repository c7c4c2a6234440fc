/*
 * Pairs a document UID, kept as text, with the integer eKasa error from a two-field reply.
 */
using ObneDor.FiskalPRO.Extensions;
using System.Diagnostics;

namespace ObneDor.FiskalPRO.Models
{
    public class FtErrUidResult
    {
        public FtErrUidResult(string[] data)
        {
            Debug.Assert(data.Length == 2);
            Uid = data[0];
            EKasaError = data[1].ToInt();
        }
        public string Uid { get; set; }
        public int EKasaError { get; set; }
    }
}
