/*
 * Request and status for "/zmenova_uzavierka". The request holds print settings and three flags.
 * Its GetResponseType points to TaxisZmenovaUzavierkaStatus, whose settable fields hold an
 * IntervalovaUzavierka, a block identifier string, two HTML texts and an array of TaxisDokladInfo.
 * Neither class fills the status itself, so it starts empty apart from what the base constructors
 * set.
 */
using Newtonsoft.Json;

namespace TaxisDrvAPI
{
    public class TaxisZmenovaUzavierkaParams : IRestApiParams
    {
        /// <summary>
        /// RozpisDph and RekapitulaciaND start true, so a caller must set them explicitly to send
        /// false. Predbezna keeps the bool default false, and TlacVystup keeps the enum's zero
        /// value.
        /// </summary>
        public TaxisZmenovaUzavierkaParams()
        {
            RozpisDph = true;
            RekapitulaciaND = true;
        }
        private TlacVystup _tlacVystup;

        public TlacVystup TlacVystup { get { return _tlacVystup; } set { _tlacVystup = value; } }
        private string _printer;
        /// <summary>
        /// Sent under the lowercase JSON key "printer".
        /// </summary>
        [JsonProperty(PropertyName = "printer")]
        public string Printer { get { return _printer; } set { _printer = value; } }
        private bool _rozpisDPH;
        public bool RozpisDph { get { return _rozpisDPH; } set { _rozpisDPH = value; } }
        private bool _rekapitulaciaND;
        public bool RekapitulaciaND { get { return _rekapitulaciaND; } set { _rekapitulaciaND = value; } }
        private bool _predbezna;
        public bool Predbezna { get { return _predbezna; } set { _predbezna = value; } }

        public string GetRestAction()
        {
            return "/zmenova_uzavierka";
        }

        public System.Type GetResponseType()
        {
            return typeof(TaxisZmenovaUzavierkaStatus);
        }
    }

    public class TaxisZmenovaUzavierkaStatus : TaxisStatus
    {
        public TaxisZmenovaUzavierkaStatus()
        {
        }

        /// <summary>
        /// Internal constructor that hands the exception to TaxisStatus. All five fields of this
        /// class stay null.
        /// </summary>
        internal TaxisZmenovaUzavierkaStatus(System.Exception ex) : base(ex)
        {
        }

        private IntervalovaUzavierka _uzavierka;
        public IntervalovaUzavierka Uzavierka { get { return _uzavierka; } set { _uzavierka = value; } }
        private string _uniqueBlockIdentifier;
        public string UniqueBlockIdentifier { get { return _uniqueBlockIdentifier; } set { _uniqueBlockIdentifier = value; } }
        private string _HTML;
        public string HTML { get { return _HTML; } set { _HTML = value; } }
        private TaxisDokladInfo[] _neprihlaseneDoklady;
        public TaxisDokladInfo[] NeprihlaseneDoklady { get { return _neprihlaseneDoklady; } set { _neprihlaseneDoklady = value; } }
        /// <summary>
        /// A second HTML text kept apart from HTML and exposed as HTML_Rekapitulacie, with the
        /// underscore.
        /// </summary>
        private string _HTMLRekapitulacie;
        public string HTML_Rekapitulacie { get { return _HTMLRekapitulacie; } set { _HTMLRekapitulacie = value; } }
    }
}
