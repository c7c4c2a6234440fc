/*
 * Holds a position as latitude and longitude together with an address split into city, street,
 * postal code, two house numbers and a free-form address. Every member is a plain get and set with
 * no validation or conversion, so values pass through exactly as callers give them, and empty or
 * null strings stay as they are. The class derives from OdosielanaSprava.
 */
namespace TaxisDrvAPI
{
    /// <summary>
    /// Poloha a adresa.
    /// </summary>
    public class Poloha : OdosielanaSprava
    {
        /// <summary>
        /// A float keeps about seven significant digits, so a coordinate such as 48.1486 is held
        /// only to roughly its fifth decimal place.
        /// </summary>
        private float lat;
        private float lon;
        private string _Mesto;
        private string _Ulica;
        private string _Psc;
        /// <summary>
        /// Both house numbers are strings, so any format, including letters or slashes, is kept
        /// unchanged.
        /// </summary>
        private string _SupisneCislo;
        private string _OrientacneCislo;
        /// <summary>
        /// A free-form address string, kept separate from the structured fields above.
        /// </summary>
        private string _InaAdresa;

        public float Lat
        {
            get
            {
                return this.lat;
            }
            set
            {
                this.lat = value;
            }
        }

        public float Lon
        {
            get
            {
                return this.lon;
            }
            set
            {
                this.lon = value;
            }
        }

        public string Mesto
        {
            get
            {
                return this._Mesto;
            }
            set
            {
                this._Mesto = value;
            }
        }

        public string Ulica
        {
            get
            {
                return this._Ulica;
            }
            set
            {
                this._Ulica = value;
            }
        }

        public string Psc
        {
            get
            {
                return this._Psc;
            }
            set
            {
                this._Psc = value;
            }
        }

        public string SupisneCislo
        {
            get
            {
                return this._SupisneCislo;
            }
            set
            {
                this._SupisneCislo = value;
            }
        }

        public string OrientacneCislo
        {
            get
            {
                return this._OrientacneCislo;
            }
            set
            {
                this._OrientacneCislo = value;
            }
        }

        public string InaAdresa
        {
            get
            {
                return this._InaAdresa;
            }
            set
            {
                this._InaAdresa = value;
            }
        }
    }
}
