using System;
using TaxisDrv.CHDU;
using System.Xml.Serialization;

namespace TaxisDrvAPI
{
    /// <summary>
    /// Parametry pro opravu dokladu v OFFline režimu, konkrétne datumu vystavenia.
    /// Selekcia dokladu, ktorý sa bude opravovať.
    /// </summary>
    public class OpravaOfflineDokladuDatumPars
    {
        /// <summary>
        /// Identifies the block by BlockId and the new issue date. Odoslat controls whether it is
        /// resent afterwards.
        /// </summary>
        private DateTime _dateOfIssue;
        private long _blockID;
        private bool _odoslat;
        /// <summary>
        /// Konštruktor pre opravu dátumu dokladu
        /// </summary>
        public OpravaOfflineDokladuDatumPars()
        {
        }
        /// <summary>
        /// Datum vytvorenia dokladu
        /// </summary>
        public DateTime DatumVytvorenia { 
            get { return _dateOfIssue; }
            set { _dateOfIssue = value; }
        }
        /// <summary>
        /// Id blocku dokladu
        /// </summary>
        public long BlockId
        {
            get { return _blockID; }
            set { _blockID = value; }
        }
        /// <summary>
        /// Príznak odoslania opraveného dokladu
        /// </summary>
        public bool Odoslat
        {
            get { return _odoslat; }
            set { _odoslat = value; }
        }
    }
}
