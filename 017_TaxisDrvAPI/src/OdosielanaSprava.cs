using System;

namespace TaxisDrvAPI
{
    /// <summary>
    /// Údaje o odosielanej správe
    /// </summary>
    public class OdosielanaSprava
    {
        /// <summary>
        /// Both dates default to DateTime.MinValue.
        /// </summary>
        private DateTime _datumVytvorenia;
        private DateTime _datumVyhotovenia;

        /// <summary>
        /// Konštruktor pre odosielanú správu
        /// </summary>
        public OdosielanaSprava()
        {
        }

        /// <summary>
        /// Datum vytvorenia správy
        /// </summary>
        public DateTime DatumVytvorenia
        {
            get { return _datumVytvorenia; }
            set { _datumVytvorenia = value; }
        }

        /// <summary>
        /// Datum vyhotovenia správy
        /// </summary>
        public DateTime DatumVyhotovenia
        {
            get { return _datumVyhotovenia; }
            set { _datumVyhotovenia = value; }
        }
    }
}
