/*
 * Carries one printer identifier, exposed under the lower-case member name id.
 */
using Newtonsoft.Json;

namespace TaxisDrvAPI
{
    public class PrinterPars
    {
        private string _id;

        /// <summary>
        /// Konštruktor.
        /// </summary>
        public PrinterPars()
        { }

        /// <summary>
        /// Id tlačiarne
        /// </summary>
        public string id
        {
            get { return this._id; }
            set { this._id = value; }
        }
    }
}
