using System;

namespace TaxisDrvAPI
{
    /// <summary>
    /// Parametre pre posolanie konfígu konkrétneho typu XML v base64 formáte
    /// </summary>
    public class LoadConfigParams : IRestApiParams
    {
        /// <summary>
        /// Typ has no default here, so it stays at the enum's zero value unless it is set.
        /// </summary>
        private EConfigType _typ;
        private LoadConfigMode _mode;
        private string _path;

        /// <summary>
        /// Nastavenie metódy prepisu a sérializácie
        /// </summary>
        public LoadConfigParams()
        {
            // The default mode is ReadWrite.
            Mode = LoadConfigMode.ReadWrite;
        }
        /// <summary>
        /// Argumenty - Typ konfíg súboru
        /// </summary>
        public EConfigType Typ 
        {
            get { return _typ; }
            set { _typ = value; }
        }
        /// <summary>
        /// Argumenty - Metóda uloženia konfíg súboru
        /// </summary>
        public LoadConfigMode Mode
        {
            get { return _mode; }
            set { _mode = value; }
        }
        /// <summary>
        /// Argumenty - Cesta pre uloženie zpracovaného konfigruráku, nepovinné
        /// </summary>
        public string Path
        {
            get { return _path; }
            set { _path = value; }
        }
        #region IRestApiParams Members

        /// <summary>
        /// Requested REST Action Name 
        /// </summary>
        /// <returns></returns>
        public string GetRestAction()
        {
            return WebConst.REST_LOAD_CONFIG;
        }
        /// <summary>
        /// Requested Reply Type
        /// </summary>
        /// <returns></returns>
        public Type GetResponseType()
        {
            // The reply is read as the base TaxisStatus. Any extra fields in LoadConfigStatus
            // would not be filled through this action.
            return typeof(TaxisStatus);
        }

        #endregion
    }
}
