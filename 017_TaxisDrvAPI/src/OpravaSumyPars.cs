using System.Xml.Serialization;

namespace TaxisDrvAPI
{
    /// <summary>
    /// Parametr pro opravu celkové přidané částky (tržby)
    /// </summary>
    public class OpravaSumyPars
    {
        /// <summary>
        /// There is one amount per VAT rate, from the main rate up to P5. All start at 0.
        /// </summary>
        private decimal _price;
        private decimal _priceP2;
        private decimal _priceP3;
        private decimal _priceP4;
        private decimal _priceP5;
        private string _reason;
        /// <summary>
        /// Konštruktor pre opravu sumy
        /// </summary>
        public OpravaSumyPars()
        {
        }
        /// <summary>
        /// Přidaná částka v korunách hlavné sadzby DPH
        /// </summary>
        public decimal Cena
        {
            get { return _price; }
            set { _price = value; }
        }
        /// <summary>
        /// Přidaná částka v korunách 2. sadzby DPH
        /// </summary>
        public decimal Cena_P2
        {
            get { return _priceP2; }
            set { _priceP2 = value; }
        }
        
        /// <summary>
        /// Přidaná částka v korunách 3. sadzby DPH
        /// </summary>
        public decimal Cena_P3
        {
            get { return _priceP3; }
            set { _priceP3 = value; }
        }

        /// <summary>
        /// Přidaná částka v korunách 4. sadzby DPH
        /// </summary>
        public decimal Cena_P4
        {
            get { return _priceP4; }
            set { _priceP4 = value; }
        }
        /// <summary>
        /// Přidaná částka v korunách 5. sadzby DPH
        /// </summary>
        public decimal Cena_P5
        {
            get { return _priceP5; }
            set { _priceP5 = value; }
        }

        /// <summary>
        /// Dôvod opravy
        /// </summary>
        public string Dovod
        {
            get { return _reason; }
            set { _reason = value; }
        }

    }
}
