namespace TaxisDrvAPI
{
    /// <summary>
    /// Parametre pre nahranie účetnej jednotky na terminál
    /// </summary>
    public class NahrajAuParams
    {
        /// <summary>
        /// All fields stay null or false until the caller sets them.
        /// </summary>
        string _au;
        string _pass;
        string _oldPass;
        bool _kontrolujDkp;

        #region Constructor

        /// <summary>
        /// Konštruktor pre načítanie Účetnej jednotky na terminál
        /// </summary>
        public NahrajAuParams()
        { }
        #endregion

        #region Properties
        /// <summary>
        /// Účetná jednotka
        /// </summary>
        public string au
        {
            get { return _au; }
            set { _au = value; }
        }

        /// <summary>
        /// Aktuálne heslo pre účetnú jednotku
        /// </summary>
        public string pass
        {
            get { return _pass; }
            set { _pass = value; }
        }
        /// <summary>
        /// Predošlé heslo pre účetnú jednotku
        /// </summary>
        public string passOld
        {
            // Holds the earlier password, separate from pass.
            get { return _oldPass; }
            set { _oldPass = value; }
        }
        /// <summary>
        /// Príznak kontroly DKP
        /// </summary>
        public bool kontrolujDkp
        {
            get { return _kontrolujDkp; }
            set { _kontrolujDkp = value; }
        }
        #endregion
    }
}
