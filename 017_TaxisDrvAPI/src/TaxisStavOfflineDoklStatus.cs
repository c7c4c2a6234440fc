/*
 * A TaxisStatus subtype that carries an array of TaxisDokladInfo, an int count and an HTML string.
 * The count is stored separately, and nothing here ties it to the array's length.
 */
using System;
using TaxisDrvAPI;

namespace TaxisDrvAPI
{
    public class TaxisStavOfflineDoklStatus : TaxisStatus
    {
        public TaxisStavOfflineDoklStatus()
        {
        }

        /// <summary>
        /// Only code in this assembly can build this status from an exception. The base TaxisStatus
        /// handles the exception, and the three fields of this class stay unset.
        /// </summary>
        internal TaxisStavOfflineDoklStatus(Exception ex) : base(ex)
        {
        }

        private TaxisDokladInfo[] _neprihlaseneDoklady;
        public TaxisDokladInfo[] NeprihlaseneDoklady { get { return _neprihlaseneDoklady; } set { _neprihlaseneDoklady = value; } }
        private int _pocetAktualneNeprihlasenych;
        public int PocetAktualneNeprihlasenych { get { return _pocetAktualneNeprihlasenych; } set { _pocetAktualneNeprihlasenych = value; } }
        private string _HTML;
        public string HTML { get { return _HTML; } set { _HTML = value; } }
    }
}
