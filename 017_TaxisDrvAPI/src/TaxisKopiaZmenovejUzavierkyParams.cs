/*
 * Request parameters for this action: the printer name (serialized under the JSON key "printer"),
 * TlacVystup, the UniqueBlockIdentifier block id, DatumPo and RekapitulaciaND. GetRestAction reads
 * the action name from ER.CommandAndErrHandling, and GetResponseType names
 * TaxisZmenovaUzavierkaStatus as the reply type.
 */
using Newtonsoft.Json;
using System;

namespace TaxisDrvAPI
{
    public class TaxisKopiaZmenovejUzavierkyParams : IRestApiParams
    {
        #region Fields and Properties

        /// <summary>
        /// printer
        /// </summary>
        [JsonProperty("printer")]
        public string Printer { get; set; }

        public TlacVystup TlacVystup { get; set; }

        //id zmennovej uzavierky
        public string UniqueBlockIdentifier { get; set; }
        public DateTime DatumPo { get; set; }
       
        public bool RekapitulaciaND { get; set; }
        #endregion

        public string GetRestAction()
        {
            return ER.CommandAndErrHandling.TaxisKopiaZmenovejUzavierkyParams_GetRestAction;
        }

        public Type GetResponseType()
        {
            return typeof(TaxisZmenovaUzavierkaStatus);
        }
    }
}
