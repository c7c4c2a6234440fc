/*
 * Reads document status, the Z report flag, the training mode flag and printer status from the
 * first four reply fields.
 */
using ObneDor.FiskalPRO.Extensions;
using System.Diagnostics;

namespace ObneDor.FiskalPRO.Models
{
    public class FrStatResult
    {
        public FrStatResult(string[] data)
        {
            Debug.Assert(data.Length >= 4);
            DocumentStatus = data[0].ToShort();
            // Flags are numeric: "0" is false and any other number is true.
            ZReport = data[1].ToBoolean();
            TrainingMode = data[2].ToBoolean();
            PrinterStatus = data[3].ToShort();
        }
        public short DocumentStatus { get; private set; }
        public bool ZReport { get; private set; }
        public bool TrainingMode { get; private set; }
        public short PrinterStatus { get; private set; }
    }
}
