using System;

namespace TaxisDrvAPI
{
    /// <summary>
    /// Parametre pre posolanie konfígu konkrétneho typu XML v base64 formáte
    /// </summary>
    public class LoadConfigsParams : IRestApiParams
    {
        private EConfigType _typ;
        private LoadConfigMode _mode;
        private string _pathRestConfig;
        private string _pathWebConfig;
        private string _pathPosConfig;
        private string _pathKasaConfig;

        /// <summary>
        /// Nastavenie metódy prepisu a sérializácie
        /// </summary>
        public LoadConfigsParams()
        {
            // The default Typ is All, which covers every config kind in one request. Mode defaults
            // to ReadWrite.
            Typ = EConfigType.All;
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
        public string PathRestConfig
        {
            get { return _pathRestConfig; }
            set { _pathRestConfig = value; }
        }
        /// <summary>
        /// Like PathRestConfig, these optional paths default to null.
        /// </summary>
        public string PathWebConfig { get => _pathWebConfig; set => _pathWebConfig = value; }
        public string PathPosConfig { get => _pathPosConfig; set => _pathPosConfig = value; }
        public string PathKasaConfig { get => _pathKasaConfig; set => _pathKasaConfig = value; }

        #region IRestApiParams Members

        /// <summary>
        /// Requested REST Action Name 
        /// </summary>
        /// <returns></returns>
        public string GetRestAction()
        {
            return WebConst.REST_LOAD_CONFIGS;
        }
        /// <summary>
        /// Requested Reply Type
        /// </summary>
        /// <returns></returns>
        public Type GetResponseType()
        {
            // The reply is read as the base TaxisStatus, not LoadConfigsStatus.
            return typeof(TaxisStatus);
        }

        #endregion
    }
}
