/*
 * Holds a card reply's id, its UID parsed as a GUID, and an optional acceptance flag.
 */
using ObneDor.FiskalPRO.Extensions;
using System;
using System.Diagnostics;

namespace ObneDor.FiskalPRO.Models
{
    public class FtCardInfoResult
    {
        public FtCardInfoResult(string[] data)
        {
            Debug.Assert(data.Length >= 3);
            var id = data[0];
            Id = id;
            Uid = data[1].ToGuid();
            // For id "fa_resp" the third field is not read and Accepted stays null; otherwise any
            // nonzero number means accepted.
            if (id != "fa_resp")
            {
                Accepted = data[2].ToBoolean();
            }
        }
        public string Id { get; private set; }
        public Guid Uid { get; private set; }
        public bool? Accepted { get; private set;}
    }
}
