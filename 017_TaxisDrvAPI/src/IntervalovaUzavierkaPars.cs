using System;
using System.Xml.Serialization;
using Newtonsoft.Json;

namespace TaxisDrvAPI
{
    /// <summary>
    /// Parametre pre intervalovu uzavierku, kerá používa funkcionalitu plánu na koncoročnej uzávierke.
    /// Umožňuje tlač uzávierky za určité obodbie
    /// 
    /// Analógia na príkazový riadok:
    /// 	/UP:2013-01-01,2013-01-05,TLC x   tlačenie uzahradenej prevádzky (/UP:&lt;od&gt;,&lt;do&gt;,&lt;smennaUzaverka:0/1&gt;
    /// </summary>
    public partial class IntervalovaUzavierkaPars : IRestApiParams
    {
        /// <summary>
        /// The list fields keep whatever the setters are given. Nothing here checks that DatumOd is
        /// not after DatumDo.
        /// </summary>
        private DateTime _interDatumOd;
        private DateTime _interDatumDo;
        private long _interCisloSmeny;
        private long _interCisloUzavierky;
        private bool _interRozpisDph;
        private TlacVystup _interTlacVystup;
		private string _printer;

        /// <summary>
        /// Vytvorí príkaz na vytlačenie Intervalovej uzávierky
        /// </summary>
        public IntervalovaUzavierkaPars()
        {
            // The defaults long.MinValue and long.MaxValue leave the shift and closing-number
            // filters fully open. So only the date range limits the report unless a caller inside
            // the assembly narrows them.
            CisloSmeny = long.MinValue;
            CisloUzavierky = long.MaxValue;
            TlacVystup = TlacVystup.Nie;
            RozpisDph = false;
            // DatumOd is never set here and stays at DateTime.MinValue. By default the range
            // therefore runs from the earliest date up to now.
            DatumDo = DateTime.Now;
        }

        /// <summary>
        /// Vstupný parameter filtrácie datumu z
        /// </summary>
        public DateTime DatumOd
        {
            get { return _interDatumOd; }
            set { _interDatumOd = value; }
        }
        /// <summary>
        /// Vstupný parameter filtrácie datumu po
        /// </summary>
        public DateTime DatumDo
        {
            get { return _interDatumDo; }
            set { _interDatumDo = value; }
        }

        /// <summary>
        /// Vstupný parameter filtrácie čísla smeny z
        /// </summary>
        internal long CisloSmeny
        {
            get { return _interCisloSmeny; }
            set { _interCisloSmeny = value; }
        }
        /// <summary>
        /// Vstupný parameter filtrácie čísla uzávierky po
        /// </summary>
        internal long CisloUzavierky
        {
            get { return _interCisloUzavierky; }
            set { _interCisloUzavierky = value; }
        }

        /// <summary>
        /// Výstupný parameter, určuje rozpísanie uzávierky do sadzieb DPH
        /// </summary>
        public bool RozpisDph
        {
            get { return _interRozpisDph; }
            set { _interRozpisDph = value; }
        }

        /// <summary>
        /// Možnosti vystupného média smeny
        /// - Nie - Uzávierka sa nevytlačí a nevyexportuje
        /// - Export - Uzávierka sa vyexportuje
        /// - Tlac - Uzávierka sa vytlačí
        /// </summary>
        public TlacVystup TlacVystup
        {
            get { return _interTlacVystup; }
            set { _interTlacVystup = value; }
        }

        /// <summary>
        /// Systémový názov tlačiare
        /// </summary>
        [JsonProperty("printer")]
        public string Printer
        {
            get { return _printer; }
            set { _printer = value; }
        }

        #region IRestApiParams Members

        /// <summary>
        /// Requested REST Action Name 
        /// </summary>
        /// <returns></returns>
        public string GetRestAction()
        {
            // The REST action and the reply type must stay paired. The caller deserializes the
            // reply from this action as IntervalovaUzavierkaStatus.
            return WebConst.REST_INTERVAL_CLOSE;
        }
        /// <summary>
        /// Requested Reply Type
        /// </summary>
        /// <returns></returns>
        public Type GetResponseType()
        {
            return typeof(IntervalovaUzavierkaStatus);
        }

        #endregion
    }
}
