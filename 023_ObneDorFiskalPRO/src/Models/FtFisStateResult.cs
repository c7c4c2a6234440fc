/*
 * Reads a result code and up to two info texts from a fiscal state reply; missing texts stay null.
 */
using ObneDor.FiskalPRO.Extensions;

namespace ObneDor.FiskalPRO.Models
{
    public class FtFisStateResult
    {
        public FtFisStateResult(string[] data)
        {
            // The integer is cast to the enum without a range check, so the number is kept as it
            // is.
            Result = (FtFisStateEResult)data[0].ToInt();
            if(data.Length > 1) InfoText1 = data[1];
            if(data.Length > 2 ) InfoText2 = data[2];
        }
        public FtFisStateEResult Result { get; set; }
        public string InfoText1 { get; set; }
        public string InfoText2 { get; set; }
    }
}
