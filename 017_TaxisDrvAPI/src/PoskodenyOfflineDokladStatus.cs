using Newtonsoft.Json;

namespace TaxisDrvAPI
{
    /// <summary>
    /// Trieda predstavujúca návratový typ pokladnicneho dokladu uchovaný v zabezpečovacom module.
    /// </summary>
    public class PoskodenyOfflineDokladStatus : TaxisStatus
    {
        /// <summary>
        /// Raw XML of a receipt stored in the security module, together with the fiscal server's
        /// response and the block id.
        /// </summary>
        private string xml;
        private string odpovedFS;
        private long blockId;

        /// <summary>
        /// konštruktor
        /// </summary>
        public PoskodenyOfflineDokladStatus()
        {
        }

        /// <summary>
        /// Vráti XML z odpovede.
        /// </summary>
        public string XML
        {
            get { return this.xml; }
            set { this.xml = value; }
        }

        /// <summary>
        /// Vráti Odpoveď fiscálneho servera.
        /// </summary>
        public string OdpovedFS
        {
            get { return this.odpovedFS; }
            set { this.odpovedFS = value; }
        }

        /// <summary>
        /// Vráti ID uloženého bloku v zabezpečovacom module.
        /// </summary>
        public long BlockId
        {
            // The id of the stored block inside the security module.
            get { return this.blockId; }
            set { this.blockId = value; }
        }
    }
}
