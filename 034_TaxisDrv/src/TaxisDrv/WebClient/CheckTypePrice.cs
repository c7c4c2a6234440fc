/*
 * Holds a pair of doubles, Lower and Upper, that are set and read independently with no check
 * between them.
 */
namespace TaxisDrv.WebClient
{
    public class CheckTypePrice
    {
        private double _lower;
        private double _upper;

        public CheckTypePrice()
        {
        }

        public double Lower
        {
            set { this._lower = value; }
            get { return this._lower; }
        }

        public double Upper
        {
            set { this._upper = value; }
            get { return this._upper; }
        }
    }
}
