namespace TaxisDrvAPI
{
    /// <summary>
    /// Výstupný parameter pre príkaz OpravaOfflineDokladu a OpravaOfflineDokladuDatum
    /// </summary>
    public class OpravaOfflineDokladuStatus:TaxisStatus
    {
        /// <summary>
        /// The identifier is a string here, while the inputs use a long BlockId.
        /// </summary>
        private string _blockID;
        private bool _odoslane;

        /// <summary>
        /// Konštruktor pre uloženie chybneho pokladnicneho dokladu
        /// </summary>
        public OpravaOfflineDokladuStatus()
        {
        }

        /// <summary>
        /// Copies the base fields from an existing status.
        /// </summary>
        internal OpravaOfflineDokladuStatus(TaxisStatus status)
            : base(status)
        { }

        /// <summary>
        /// Unikátní ID bloku v databázi
        /// </summary>
        public string UniqueBlockIdentifier
        {
            get { return _blockID; }
            set { _blockID = value; }
        }
        /// <summary>
        /// Príznak či bol dokument odoslaný na server EET
        /// </summary>
        public bool Odoslane
        {
            get { return _odoslane; }
            set { _odoslane = value; }
        }
    }
}
