using System;
using TaxisDrv.CHDU;

namespace TaxisDrvAPI
{
    /// <summary>
    /// Výsledek operace zapsání bloku s vyjímkou
    /// </summary>
    public class NastavenieVynimkyStatus : TaxisStatus
    {
        private string _uniqueIdentifier;
        internal NastavenieVynimkyStatus(ChduResultWriteBlock result)
        {
            // The result must not be null. Its block identifier is copied.
            IdentifikatorBlokuChdu = result.UniqueBlockIdentifier;
        }
        internal NastavenieVynimkyStatus(Exception ex):base(ex)
        {
            // On error the identifier is an empty string, not null.
            IdentifikatorBlokuChdu = string.Empty;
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
