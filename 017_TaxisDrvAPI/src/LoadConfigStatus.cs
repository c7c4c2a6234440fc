using System;
using System.Xml.Serialization;

namespace TaxisDrvAPI
{
    /// <summary>
    /// Výstup validity načítaného konfíg súboru.
    /// Viz TaxisStatus pre hlavnú časť statusu.
    /// </summary>
    public class LoadConfigStatus : TaxisStatus
    {
        private string _configFile;
        private string _writePath;
        private DateTime _date;
        /// <summary>
        /// Konštruktor pre úspešné spracovanie konfigury
        /// </summary>        
        public LoadConfigStatus()
        {
            // All three constructors set Date to DateTime.MinValue. That value means no upload
            // date was given.
            Date = DateTime.MinValue;
        }
        /// <summary>
        /// Copies the base status from source and resets the date.
        /// </summary>
        internal LoadConfigStatus(TaxisStatus source):base(source)
        {
            Date = DateTime.MinValue;
        }
        /// <summary>
        /// Konštruktor pre chyby pri spracovaní konfíg súboru
        /// </summary>
        /// <param name="ex">Chyba, ktorá bola vyhodená</param>
        internal LoadConfigStatus(Exception ex)
            : base(ex)
        {
            Date = DateTime.MinValue;
        }
        /// <summary>
        /// Konfiguračný súbor
        /// </summary>
        public string ConfigFile
        {
            get { return _configFile; }
            set { _configFile = value; }
        }
        /// <summary>
        /// Cesta, kam bol konfiguračný súbor zapísaný
        /// </summary>
        public string WritePath
        {
            get { return _writePath; }
            set { _writePath = value; }
        }
        /// <summary>
        /// Datum nahratoa a spracovania Konfiguračného súboru na tms
        /// </summary>
        public DateTime Date
        {
            get { return _date; }
            set { _date = value; }
        }
    }
}
