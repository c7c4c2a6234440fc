using System.Xml.Serialization;

namespace TaxisDrvAPI
{
    /// <summary>
    /// nastavenia veskere
    /// </summary>
    public class TaxisKverkomSettings
    {
        /// <summary>
        /// Defaults are filled in here so that a settings object built without values can be used
        /// as it is.
        /// </summary>
        public TaxisKverkomSettings()
        {
            // Timeout is in milliseconds, so 5000 means five seconds.
            Timeout = 5000; //5 seconds
            // 120000 ms is 120 seconds, which leaves room above the 110-second wait that
            // verifyTransaction can take. Lowering this below that wait can cut off a valid
            // answer.
            RestTimeout = 120000; //120 seconds. 
            // Local database verification is the default, and Zdroj is set beside it as the source
            // for that mode.
            TypOverenia = ETypOvereniaPlatby.TransakciaRestDB;
            Zdroj = ER.CommandAndErrHandling.TaxisKverkomSettings_Zdroj;
        }

        public ETypOvereniaPlatby TypOverenia { get; set; }

        /// <summary>
        /// timeout v ms na spustenie - vid Thread.Join(timeout) dokumentacia;
        /// -1 neimplementuje timeout (odporucane)
        /// </summary>
        public int Timeout { get; set; }

        /// <summary>
        /// odpoved na rest api request may take according to action, verifyTransaction for example, 
        /// which which may wait 110 seconds before returning answer, so  RestTimeout  
        /// should be at least 110 seconds
        /// </summary>
        public int RestTimeout { get; set; }

        /// <summary>
        /// Path for Log.xlm.
        /// </summary>
        public string Log { get; set; }

        /// <summary>
        /// zdroj verify transakcii pri lokalnej db overeni
        /// </summary>
        public string Zdroj { get; set; }

        /// <summary>
        /// diagnosticke podrobne filelogy na kverCardApiHelper.log,
        /// libCorePosCVQRKod.log a libCorePosCVPayment.log
        /// </summary>
        public string Debug { get; set; }

        /// <summary>
        /// IBAN uctu pre QR kod
        /// </summary>
        public string IBAN { get; set; }
        
        /// <summary>
        /// Nazov uctu pre QR kod
        /// </summary>
        public string NazovUctu { get; set; }
        
        /// <summary>
        /// Id klienta pre pripojenie na MQTT broker
        /// </summary>
        public string MqttClientId { get; set; }
    }
}
