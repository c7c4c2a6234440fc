using System.Xml.Serialization;
using TaxisDrv.CHDU;

namespace TaxisDrvAPI
{
    /// <summary>
    /// Parametry pro opravu dokladu v OFFline režimu. 
    /// </summary>
    public class OpravaOfflineDokladuPars
    {
        /// <summary>
        /// Xml carries the corrected block content for BlockId.
        /// </summary>
        private string _xml;
        private long _blockID;
        private bool _odoslat;
        /// <summary>
        /// Konštruktor pre opravu dokladu
        /// </summary>
        public OpravaOfflineDokladuPars()
        {
        }
        /// <summary>
        /// XML blocku, ktorý má byť opravovaný
        /// </summary>
        public string Xml
        {
            get { return _xml; }
            set { _xml = value; }
        }

        /// <summary>
        /// Id blocku 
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
