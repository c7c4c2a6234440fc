using TaxisDrv.CHDU;

namespace TaxisDrvAPI
{
    /// <summary>
    /// Výsledek operace blok pro cislo pokladničního dokladu
    /// </summary>
    public class NastavenieDokladuStatus : TaxisStatus
    {
        private string _uniqueIdentifier;
        internal NastavenieDokladuStatus(ChduResultWriteBlock result)
        {
            // The result must not be null. Its block identifier is copied when the status is
            // built.
            IdentifikatorBlokuChdu = result.UniqueBlockIdentifier;
        }
        /// <summary>
        /// Unikátní identifikátor zapsaného bloku CHDU
        /// </summary>
        public string IdentifikatorBlokuChdu
        {
            get { return _uniqueIdentifier; }
            set { _uniqueIdentifier = value; }
        }
    }
}
