/*
 * Mutable configuration bag for the driver: each property reads and writes a private field with no
 * validation. The constructor sets FsServiceTimeout to 2000 and creates a new ChduDriverSettings.
 * Every other value starts at its type default: null for the strings, delegates and
 * PovoleneSadzbyDPH, false for IsSetupMode and zero for CertificateRetrievalTimeout. GetParamValue
 * and CheckPrinterStatus hold delegates supplied by the caller.
 */
using System.Collections.Generic;
using TaxisDrv.Common;
using TaxisDrv.CHDU;
using TaxisDrv.CHDU.Commands;
using TaxisDrv.CHDU.Interface;
using TaxisDrv.Sign;
using TaxisDrv.WebClient;
using TaxisDrv.Print;
using TaxisDrv.Tools;

namespace TaxisDrv
{
    public class Settings
    {
        public Settings()
        {
            FsServiceTimeout = 2000;
            ChduSettings = new global::TaxisDrv.CHDU.ChduDriverSettings();
        }
        string apiKey;
        string dkp;
        string keyStorePassword;
        string printTemplatesPath;
        int fsServiceTimeout;
        string outputhReportPath;
        global::TaxisDrv.CHDU.ChduDriverSettings chduSettings;
        bool isSetupMode;
        GetParamValueHandler workerGetParamValueHandler;
        CheckPrinterStatusEventHandler workerCheckPrinterStatus;
        Dictionary<string, List<PolozkaSadzbyDPH>> povoleneSadzbyDPH;
        double certificateRetrievalTimeout;
        /// <summary>
        /// One shared static instance, built when the type is initialised. Changes made through it
        /// are seen by every caller that reads Settings.DEFAULT.
        /// </summary>
        public static Settings DEFAULT = new Settings();

        public string ApiKey { get { return apiKey; } set { apiKey = value; } }
        public string DKP { get { return dkp; } set { dkp = value; } }
        public string KeyStorePassword { get { return keyStorePassword; } set { keyStorePassword = value; } }
        public string PrintTemplatesPath { get { return printTemplatesPath; } set { printTemplatesPath = value; } }
        public int FsServiceTimeout { get { return fsServiceTimeout; } set { fsServiceTimeout = value; } }
        public string OutputhReportPath { get { return outputhReportPath; } set { outputhReportPath = value; } }
        public global::TaxisDrv.CHDU.ChduDriverSettings ChduSettings { get { return chduSettings; } set { chduSettings = value; } }
        public bool IsSetupMode { get { return isSetupMode; } set { isSetupMode = value; } }
        public GetParamValueHandler GetParamValue { get { return workerGetParamValueHandler; } set { workerGetParamValueHandler = value; } }
        public CheckPrinterStatusEventHandler CheckPrinterStatus { get { return workerCheckPrinterStatus; } set { workerCheckPrinterStatus = value; } }
        /// <summary>
        /// Keyed by string, each key holding a list of PolozkaSadzbyDPH entries; it stays null
        /// until assigned.
        /// </summary>
        public Dictionary<string, List<PolozkaSadzbyDPH>> PovoleneSadzbyDPH { get { return povoleneSadzbyDPH; } set { povoleneSadzbyDPH = value; } }
        public double CertificateRetrievalTimeout { get { return certificateRetrievalTimeout; } set { certificateRetrievalTimeout = value; } }
    }
}
