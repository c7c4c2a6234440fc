using TaxisDrv;

namespace TaxisDrvAPI
{
    /// <summary>
    /// Výstupný parameter pre akciu, ktorá sa vykonala proti zásuvke
    /// </summary>
    public class OtvorZasuvkuStatus : TaxisStatus
    {
        /// <summary>
        /// Konštruktro pre prázdny statsu
        /// </summary>
        public OtvorZasuvkuStatus()
        {
        }
        internal OtvorZasuvkuStatus(TaxisDrvResult result)
        {
            // Copies only OK, ErrorCode and Message from the driver result.
            OK = result.OK;
            ErrorCode = result.ErrorCode;
            Message = result.Message;
        }
    }
}
