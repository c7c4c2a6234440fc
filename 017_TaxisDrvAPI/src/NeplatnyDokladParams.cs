using System;
using System.Xml.Serialization;

namespace TaxisDrvAPI
{
    /// <summary>
    /// Parametre pre neplatný doklad
    /// </summary>
    [XmlRoot("NeplatnyDoklad")]
    public class NeplatnyDokladParams : PokladnicnyDokladParams
    {
        /// <summary>
        /// Konštruktor pre neplatný doklad
        /// </summary>
        public NeplatnyDokladParams()
        {
            // The purpose is fixed as invalid. The REST action below tells this document apart
            // from the base receipt.
            Ucel = WebConst.DATA_PAYMENTPURPOSETYPE_INVALID;
        }

        /// <summary>
        /// Requested REST Action Name 
        /// </summary>
        /// <returns></returns>
        public override string GetRestAction()
        {
            return WebConst.REST_INVALID_DOCUMENT;
        }
    }
}
