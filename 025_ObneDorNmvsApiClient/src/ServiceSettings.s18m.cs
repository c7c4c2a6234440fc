// Written from its callers (round 18, m): GridVykazOvereniaFMD (002) fills these settings from the program's NMVS
// settings (tNastaveniaOasisGlobal.Nmvs*) and hands them to NmvsApiClient, which puts the header values into each
// request and presents the certificate. ProductionEndPointAddress is the production service's address: it is empty
// until someone configures it, and while it is empty NmvsApiClient sends nothing.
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

        /// <summary>Address of the production endpoint; empty by default, so nothing is called unless it is configured.</summary>
        public string ProductionEndPointAddress { get; set; } = string.Empty;
    }
}
