using System;
using TaxisDrv;

namespace TaxisDrvAPI
{
    /// <summary>
    /// Výstupný parameter pre príkaz OdoslanieZabudnutehoDokladuStatus
    /// </summary>
    public class OdoslanieZabudnutehoDokladuStatus : TaxisDrvAPISendStatus
    {
        /// <summary>
        /// Konštruktor pre Status pre odoslanie zabudnutého bloku
        /// </summary>
        public OdoslanieZabudnutehoDokladuStatus()
        {
        }
        /// <summary>
        /// Both internal constructors hand the error or send result to the base send status.
        /// </summary>
        internal OdoslanieZabudnutehoDokladuStatus(Exception ex) :
            base(ex)
        { }
        internal OdoslanieZabudnutehoDokladuStatus(TaxisDrvSendResult result) :
            base(result)
        { }
    }
}
