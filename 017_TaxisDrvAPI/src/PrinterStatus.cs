namespace TaxisDrvAPI
{
    /// <summary>
    /// Trieda predstavujúca návratový typ stav tlačiarne.
    /// </summary>
    public class PrinterStatus
    {
        /// <summary>
        /// Lowercase property names match the JSON fields of the printer status response.
        /// </summary>
        private bool _isReady;
        private long _code;
        private string _message;

        public PrinterStatus()
        { }

        /// <summary>
        /// Daná tlačiareň je dostupná na prípravu na tlač.
        /// </summary>
        public bool isReady
        {
            get { return this._isReady; }
            set { this._isReady = value; }
        }

        /// <summary>
        /// Stav tlačiarne.
        /// </summary>
        public long code
        {
            get { return this._code; }
            set { this._code = value; }
        }

        /// <summary>
        /// Správa zo stavu tlačiarne.
        /// </summary>
        public string message
        {
            get { return this._message; }
            set { this._message = value; }
        }
    }
}
