using System;
using System.Xml.Serialization;

namespace TaxisDrvAPI
{
    /// <summary>
    /// Výstup validity načítaného konfíg súboru.
    /// Viz TaxisStatus pre hlavnú časť statusu.
    /// </summary>
    public class LoadConfigsStatus : TaxisStatus
    {
        private string _configFileREST;
        private string _configFileWEB;
        private string _configFilePOS;
        private string _configFileKASA;
        private string _writeConfigFileREST;
        private string _writeConfigFileWEB;
        private string _writeConfigFilePOS;
        private string _writeConfigFileKASA;
        private DateTime _date;

        /// <summary>
        /// Konštruktor pre úspešné spracovanie konfigury
        /// </summary>        
        public LoadConfigsStatus()
        {
            Date = DateTime.MinValue;
        }
        /// <summary>
        /// Copies the base status from source. Date starts at DateTime.MinValue on every path.
        /// </summary>
        internal LoadConfigsStatus(TaxisStatus source):base(source)
        {
            Date = DateTime.MinValue;
        }
        /// <summary>
        /// Konštruktor pre chyby pri spracovaní konfíg súboru
        /// </summary>
        /// <param name="ex">Chyba, ktorá bola vyhodená</param>
        internal LoadConfigsStatus(Exception ex)
            : base(ex)
        {
            Date = DateTime.MinValue;
        }

        #region FINAL PARAMS
        /// <summary>
        /// Konfiguračný súbor REST
        /// </summary>
        public string ConfigFileREST
        {
            get { return _configFileREST; }
            set { _configFileREST = value; }
        }
        /// <summary>
        /// A null or empty value means that config was not returned.
        /// </summary>
        public string ConfigFileWEB { get => _configFileWEB; set => _configFileWEB = value; }
        public string ConfigFilePOS { get => _configFilePOS; set => _configFilePOS = value; }
        public string ConfigFileKASA { get => _configFileKASA; set => _configFileKASA = value; }

        /// <summary>
        /// Cesta, kam bol zapísaný konfiguračný súbor REST
        /// </summary>
        public string WriteConfigFileREST
        {
            get { return _writeConfigFileREST; }
            set { _writeConfigFileREST = value; }
        }
        /// <summary>
        /// A null or empty value means that file was not written.
        /// </summary>
        public string WriteConfigFileWEB { get => _writeConfigFileWEB; set => _writeConfigFileWEB = value; }
        public string WriteConfigFilePOS { get => _writeConfigFilePOS; set => _writeConfigFilePOS = value; }
        public string WriteConfigFileKASA { get => _writeConfigFileKASA; set => _writeConfigFileKASA = value; }
        /// <summary>
        /// Datum nahratoa a spracovania Konfiguračného súboru na tms
        /// </summary>
        public DateTime Date
        {
            get { return _date; }
            set { _date = value; }
        }
        /// <summary>
        /// Indikuje, či bol konfíg prepísaný
        /// </summary>
        public bool WritedAnyFile { 
            get 
            {
                // WriteConfigFileKASA is not part of this check. A write of only the KASA file
                // gives false.
                return !string.IsNullOrEmpty(WriteConfigFileREST) ||
                       !string.IsNullOrEmpty(WriteConfigFileWEB) ||
                       !string.IsNullOrEmpty(WriteConfigFilePOS);
            } 
        }    
        #endregion
    }
}
