/*
 * Carries printer settings, which start with Rychlost at 19200 and KontrolovatPripojenie true
 * until a caller changes them.
 */
using Newtonsoft.Json;

namespace TaxisDrvAPI
{
    public class TaxisNastavTlaciarentParams
    {
        public TaxisNastavTlaciarentParams()
        {
            Rychlost = 19200;
            KontrolovatPripojenie = true;
        }

        public int Rychlost { get; set; }

        public bool KontrolovatPripojenie { get; set; }
    }
}
