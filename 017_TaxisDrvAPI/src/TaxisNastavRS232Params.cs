/*
 * Carries a single RS232 Rychlost value, which starts at 0.
 */
using Newtonsoft.Json;

namespace TaxisDrvAPI
{
    public class TaxisNastavRS232Params
    {
        public TaxisNastavRS232Params()
        {
            Rychlost = 0;
        }

        public int Rychlost { get; set; }
    }
}
