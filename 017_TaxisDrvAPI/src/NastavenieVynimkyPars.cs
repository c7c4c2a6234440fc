using System.Xml.Serialization;

namespace TaxisDrvAPI
{
    /// <summary>
    /// Parametr pro nastavení výjimky podle §48
    /// </summary>
    public class NastavenieVynimkyPars
    {
        /// <summary>
        /// The exception flag and its reason go together. Nothing here enforces that Dovod is set.
        /// </summary>
        private bool _vynimka48;
        private string _dovod;

        /// <summary>
        /// Konstruktor pro nastavení výjimky
        /// </summary>
        public NastavenieVynimkyPars()
        {}
        /// <summary>
        /// Příznak výjimky podle §48
        /// </summary>
        public bool Vynimka48
        {
            get { return _vynimka48; }
            set { _vynimka48 = value; }
        }

        /// <summary>
        /// Udáva dovod vyjímky§48
        /// </summary>
        public string Dovod
        {
            get { return _dovod; }
            set { _dovod = value; }
        }

    }
}
