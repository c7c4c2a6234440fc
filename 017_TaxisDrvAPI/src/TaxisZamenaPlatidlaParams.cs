/*
 * Request and status for "/zamena_platidla". The request holds two TypPlatidla values, an amount,
 * a reason string and print settings. GetResponseType ties it to TaxisZamenaPlatidlaStatus, which
 * an internal constructor can fill from a ChduResultWriteBlock.
 */
using Newtonsoft.Json;

namespace TaxisDrvAPI
{
    public class TaxisZamenaPlatidlaParams : IRestApiParams
    {
        /// <summary>
        /// Both TypPlatidla fields start at P1, Hodnota at 0, and Dovod at an empty string instead
        /// of null. TlacVystup keeps the enum's zero value and Printer stays null.
        /// </summary>
        public TaxisZamenaPlatidlaParams()
        {
            _zobratZ = TypPlatidla.P1;
            _vlozitDo = TypPlatidla.P1;
            _hodnota = 0;
            _dovod = string.Empty;
        }
        private TypPlatidla _zobratZ;

        public TypPlatidla ZobratZ { get { return _zobratZ; } set { _zobratZ = value; } }
        private TypPlatidla _vlozitDo;
        public TypPlatidla VlozitDo { get { return _vlozitDo; } set { _vlozitDo = value; } }
        private decimal _hodnota;
        public decimal Hodnota { get { return _hodnota; } set { _hodnota = value; } }
        private string _dovod;
        public string Dovod { get { return _dovod; } set { _dovod = value; } }
        private TlacVystup _tlacVystup;
        public TlacVystup TlacVystup { get { return _tlacVystup; } set { _tlacVystup = value; } }
        private string _printer;
        /// <summary>
        /// Sent under the lowercase JSON key "printer".
        /// </summary>
        [JsonProperty(PropertyName = "printer")]
        public string Printer { get { return _printer; } set { _printer = value; } }

        public string GetRestAction()
        {
            return "/zamena_platidla";
        }

        public System.Type GetResponseType()
        {
            return typeof(TaxisZamenaPlatidlaStatus);
        }
    }

    public class TaxisZamenaPlatidlaStatus : TaxisStatus
    {
        public TaxisZamenaPlatidlaStatus()
        {
        }

        /// <summary>
        /// Exception path: the base TaxisStatus takes the exception, and IdentifikatorBlokuChdu and
        /// HTML stay null.
        /// </summary>
        internal TaxisZamenaPlatidlaStatus(System.Exception ex) : base(ex)
        {
        }

        /// <summary>
        /// Copies only the block identifier from the write result. The base part comes from the
        /// parameterless TaxisStatus constructor, and HTML stays null.
        /// </summary>
        internal TaxisZamenaPlatidlaStatus(TaxisDrv.CHDU.ChduResultWriteBlock res)
        {
            _identifikatorBlokuChdu = res.UniqueBlockIdentifier;
        }

        private string _identifikatorBlokuChdu;
        /// <summary>
        /// Identifikator zapisu na chduTM v pripade zamenneho bloku
        /// </summary>
        public string IdentifikatorBlokuChdu { get { return _identifikatorBlokuChdu; } set { _identifikatorBlokuChdu = value; } }

        private string _HTML;
        public string HTML { get { return _HTML; } set { _HTML = value; } }
    }
}
