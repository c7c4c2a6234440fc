/*
 * Print server address and timeout. The constructor sets nothing, so Url starts null and Timeout
 * starts at 0 unless assigned.
 */
using System.Xml.Serialization;

namespace TaxisDrvAPI
{
    public class TaxisDrvPrintServerSettings
    {
        public TaxisDrvPrintServerSettings()
        {
        }

        private string url;
        public string Url
        {
            get { return url; }
            set { url = value; }
        }

        private int timeout;
        public int Timeout
        {
            get { return timeout; }
            set { timeout = value; }
        }
    }
}
