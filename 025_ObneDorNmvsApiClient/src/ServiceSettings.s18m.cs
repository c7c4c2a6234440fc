// Written from its callers (round 18, m): GridVykazOvereniaFMD (002) fills these settings from the program's NMVS
// settings (tNastaveniaOasisGlobal.Nmvs*) and hands them to NmvsApiClient, which puts the header values into each
// request and presents the certificate. ProductionEndPointAddress is the production service's address: it is empty
// until someone configures it (round 22, c: in the program's configuration file), and while it is empty NmvsApiClient sends nothing.
namespace ObneDor.NmvsApiClient
{
    /// <summary>
    /// Login data and client certificate for the NMVS calls.
    /// </summary>
    public class ServiceSettings
    {
        public string HeaderLoginID { get; set; }

        public string HeaderUserID { get; set; }

        public string HeaderPassword { get; set; }

        /// <summary>Path of the client certificate file (with its private key); empty: no certificate is presented.</summary>
        public string CertificateFilePath { get; set; }

        public string PrivateKeyPassword { get; set; }

        /// <summary>
        /// Address of the production endpoint: the program's configuration file (appSettings key
        /// NmvsProductionEndPointAddress), read when the settings are made; empty if not configured, and then nothing is called.
        /// </summary>
        public string ProductionEndPointAddress { get; set; } = ConfiguredAddress();

        private static string ConfiguredAddress()
        {
            // The file is opened anew each time, so an address written while the program runs is used by the next call.
            string path = System.AppDomain.CurrentDomain.SetupInformation.ConfigurationFile;
            if (string.IsNullOrEmpty(path))
                return string.Empty;
            var file = new System.Configuration.ExeConfigurationFileMap { ExeConfigFilename = path };
            var configuration = System.Configuration.ConfigurationManager.OpenMappedExeConfiguration(file, System.Configuration.ConfigurationUserLevel.None);
            return configuration.AppSettings.Settings["NmvsProductionEndPointAddress"]?.Value ?? string.Empty;
        }
    }
}
