/*
 * Request for "/tlac_neodoslane_spravy" with a printer name and a date range. GetResponseType
 * returns typeof(void), so this request names no status type.
 */
using Newtonsoft.Json;
using System;

namespace TaxisDrvAPI
{
    public class TlacNeodoslaneSpravyPars : IRestApiParams
    {
        /// <summary>
        /// The range defaults to the widest DateTime span, from MinValue to MaxValue. A caller who
        /// sets neither bound therefore sends the full range.
        /// </summary>
        public TlacNeodoslaneSpravyPars()
        {
            DatumOd = DateTime.MinValue;
            DatumDo = DateTime.MaxValue;
        }
        [JsonProperty(PropertyName = "printer")]
        public string Printer { get; set; }
        public System.DateTime DatumOd { get; set; }
        public System.DateTime DatumDo { get; set; }

        public string GetRestAction()
        {
            return "/tlac_neodoslane_spravy";
        }

        public System.Type GetResponseType()
        {
            return typeof(void);
        }
    }
}
