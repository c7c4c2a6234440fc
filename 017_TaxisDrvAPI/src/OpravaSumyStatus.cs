using TaxisDrv.CHDU;

namespace TaxisDrvAPI
{
    /// <summary>
    /// Výstupný parameter pre statuts oppravy sumy
    /// </summary>
    public class OpravaSumyStatus : TaxisStatus
    {
        private string _uniqueIdentifier;

        /// <summary>
        /// The result must not be null. Its block identifier is copied.
        /// </summary>
        internal OpravaSumyStatus(ChduResultWriteBlock result)
        {
            IdentifikatorBlokuChdu = result.UniqueBlockIdentifier;
        }

        /// <summary>
        /// Informácia o identifikatore zapísaného bloku
        /// </summary>
        public string IdentifikatorBlokuChdu
        {
            get { return _uniqueIdentifier; }
            set { _uniqueIdentifier = value; }
        }
    }
}
