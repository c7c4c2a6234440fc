namespace TaxisDrvAPI
{
    /// <summary>
    /// Parametre pre nahranie Identifikačnej jednotky na terminál
    /// </summary>
    public class NahrajIuParams
    {
        /// <summary>
        /// Both values stay null until they are set.
        /// </summary>
        string _iu;        
        string _pass;
        #region Constructor
        /// <summary>
        /// Konštruktor pre načítanie Identifikačnej jednotky na terminál
        ///     - IU = Identifikačná jednotka
        ///     - pass = Heslo pre nahratie Identifikačnej jednotky
        /// </summary>
        public NahrajIuParams()
        { }
        #endregion

        #region Properties
        /// <summary>
        /// Identifikačná jednotka
        /// </summary>
        public string iu
        {
            get { return _iu; }
            set { _iu = value; }
        }

        /// <summary>
        /// Heslo pre Identifikačnú jednotku
        /// </summary>
        public string pass
        {
            get { return _pass; }
            set { _pass = value; }
        }
        
        #endregion

    }
}
