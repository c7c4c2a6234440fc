using System;

namespace TaxisDrvAPI
{
    /// <summary>
    /// Vstupný parameter volania TaxisIsReady
    /// </summary>
    public class IsTaxisReadyParams
    {
        private bool _zmenitDatum;
        private int _maxRozdielDatumov;
        private DateTime _datum;
        private string _printer;

        /// <summary>
        /// Konštruktor so základnými parametrami
        /// 
        /// Výchozie hodnoty:
        ///     - ZmenitDatum: FALSE
        ///     - Datum: Nastaveno na dnešní datum
        ///     - MaxRozdielDatumov: Defaultní hodnota je 4200 dnů
        ///     - Printer: prázdný řetězec
        /// </summary>
        public IsTaxisReadyParams()
        {
            // Defaults: use the current time, not Datum, and allow a gap of up to 4200 days.
            ZmenitDatum = false;
            Datum = DateTime.Now;
            MaxRozdielDatumov = 4200;
			// Printer starts as an empty string, not null.
			Printer = string.Empty;
        }

        /// <summary>
        /// Použlí se vstupní datum nastavené v parametru Datum (True), nebo se použlíje aktuální čas (False).
        /// </summary>
        public bool ZmenitDatum
        {
            get { return _zmenitDatum; }
            set { _zmenitDatum = value; }
        }

        /// <summary>
        /// Maximálný počet dní, umožňující otvorenie smeny v prípade mimoriadnej situácie
        /// </summary>
        public int MaxRozdielDatumov
        {
            get { return _maxRozdielDatumov; }
            set { _maxRozdielDatumov = value; }
        }

        /// <summary>
        /// Datum, který se použije pro mimořádné otevření směny v případě, že je aktivní příznak ZmenitDatum
        /// </summary>
        public DateTime Datum
        {
            get { return _datum; }
            set { _datum = value; }
        }
		/// <summary>
        /// Systémový názov tlačiare
        /// </summary>
        public string Printer
        {
            get { return _printer; }
            set { _printer = value; }
        }
    }
}
