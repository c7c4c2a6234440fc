using System;

namespace TaxisDrvAPI
{
    /// <summary>
    /// Datova štruktúra pre zadefinovanie scan kódu
    /// </summary>
    public class PosScanCode
    {
        private String _Code;

        /// <summary>
        /// Defaultný konštruktor
        /// </summary>
        public PosScanCode()
        { 
        }

        /// <summary>
        /// Konštruktor
        /// </summary>
        /// <param name="code">Scan kód</param>
        public PosScanCode(String code)
        {
            this.Code = code;
        }

        /// <summary>
        /// Kód tovaru(EAN).
        /// </summary>
        public String Code
        {
            get
            {
                return this._Code;
            }
            set
            {
                this._Code = value;
            }
        }
    }
}
