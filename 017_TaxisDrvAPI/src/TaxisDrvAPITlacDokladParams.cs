/*
 * Print request for a cash document that inherits all text-print settings and the same XML root
 * name, and adds one document object that is null until set.
 */
using System.Xml.Serialization;

namespace TaxisDrvAPI
{
    [XmlRoot("TlacTextu")]
    public class TaxisDrvAPITlacDokladParams : TaxisDrvAPITlacTextParams
    {
        public TaxisDrvAPITlacDokladParams()
        { }

        private PokladnicnyDokladParams doklad;

        public PokladnicnyDokladParams Doklad
        {
            get { return doklad; }
            set { doklad = value; }
        }
    
    }
}
