using System;
using System.Collections.Generic;
using System.IO;
using TaxisDrv;
using TaxisDrv.CHDU;
using TaxisDrv.Common;

namespace TaxisDrvAPI
{
    /// <summary>
    /// Nastavenia TaxisDrvAPI.
    /// </summary>
    public partial class TaxisDrvAPISettings
    {
        /// <summary>
        /// Nastavenia TaxisDrvAPI.
        /// </summary>
        public TaxisDrvAPISettings() {
            // The CHDU and printer settings are created here, so CreateTaxisDrvSettings can read
            // ChduSettings without a null check unless a caller later assigns null to it.
            this.ChduSettings = new TaxisDrvApiChduSettings();
            this.PrinterSettings = new TaxisDrvPrintServerSettings();
            this.AutoLoginOfflineDocuments = true;
            // The default of 4200 applies only to this constructor, and the field itself has no
            // initializer.
            this.MaxTimeDifference = 4200;
            // Assigning through the property runs its check, and 2000 is the lowest value that
            // check accepts.
            this.FsServiceTimeout = 2000;
            this.KontrolovatHodnotyPlatidiel = true;
            this.TypDennejUzavierky = ETypeFinantialStatement.Full;
            this.KontrolaAu = ETypeCheckAU.Expirating;
           
        }
        /// <summary>
        /// DIC.Ak nie je zadane, nastavuje sa automaticky po inicializácii.
        /// </summary>
        private String dicPrivate;
        /// <summary>
        /// DIC.Ak nie je zadane, nastavuje sa automaticky po inicializácii.
        /// </summary>
        public String DIC
        {
            get
            {
                return dicPrivate;
            }
            set
            {
                dicPrivate = value;
            }
        }
        /// <summary>
        /// DKP na ktorom je kladu vystavená.Ak nie je zadane, nastavuje sa automaticky po inicializácii pri online dokladoch.
        /// </summary>
        private String dkpPrivate;
        /// <summary>
        /// DKP na ktorom je kladu vystavená.Ak nie je zadane, nastavuje sa automaticky po inicializácii pri online dokladoch.
        /// </summary>
        public String DKP
        {
            get
            {
                return dkpPrivate;
            }
            set
            {
                dkpPrivate = value;
            }
        }
        /// <summary>
        /// Heslo k súborom p12.
        /// </summary>
        private String hesloPrivate;
        /// <summary>
        /// Heslo k súborom p12.
        /// </summary>
        public String Heslo
        {
            get
            {
                return hesloPrivate;
            }
            set
            {
                hesloPrivate = value;
            }
        }
        /// <summary>
        /// Cesta k súborom šablon. Pokiaľ nie je nastavený použije sa defaultná cesta.
        /// </summary>
        private String printTemplatesPathPrivate;
        /// <summary>
        /// Cesta k súborom šablon. Pokiaľ nie je nastavený použije sa defaultná cesta.
        /// </summary>
        public String PrintTemplatesPath
        {
            get
            {
                return printTemplatesPathPrivate;
            }
            set
            {
                printTemplatesPathPrivate = value;
            }
        }
        /// <summary>
        /// Názov eKasy. Ak je prázdne, nastaví sa automaticky.
        /// </summary>
        private String nazovEKasyPrivate;
        /// <summary>
        /// Názov eKasy. Ak je prázdne, nastaví sa automaticky.
        /// </summary>
        public String NazovEKasy
        {
            get
            {
                return nazovEKasyPrivate;
            }
            set
            {
                nazovEKasyPrivate = value;
            }
        }
        /// <summary>
        /// Serial eKasy.Ak nie je zadane, nastavuje sa automaticky po inicializácii pri online dokladoch.
        /// </summary>
        private String serialEKasyPrivate;
        /// <summary>
        /// Serial eKasy.Ak nie je zadane, nastavuje sa automaticky po inicializácii pri online dokladoch.
        /// </summary>
        public String SerialEKasy
        {
            get
            {
                return serialEKasyPrivate;
            }
            set
            {
                serialEKasyPrivate = value;
            }
        }
        /// <summary>
        /// MODOC_Identifikator zakazky EKasy
        /// </summary>
        private string zakazkaEKasyPrivate;
        /// <summary>
        /// MODOC_Identifikator zakazky EKasy
        /// </summary>
        public string ZakazkaEKasy
        {
            get
            {
                return zakazkaEKasyPrivate;
            }
            set
            {
                zakazkaEKasyPrivate = value;
            }
        }
        /// <summary>
        /// Identifikátor eKasy. Ak nie je zadane, nastavuje sa automaticky po inicializácii pri online dokladoch.
        /// </summary>
        private string id_EKasyPrivate;
        /// <summary>
        /// Identifikátor eKasy. Ak nie je zadane, nastavuje sa automaticky po inicializácii pri online dokladoch.
        /// </summary>
        public string IdEKasy
        {
            get
            {
                return id_EKasyPrivate;
            }
            set
            {
                id_EKasyPrivate = value;
            }
        }
        /// <summary>
        /// The trace file.
        /// </summary>
        private string traceFilePrivate;
        /// <summary>
        /// Súbor do ktorého sa zapisuje trace. Pokiaľ nie je zadané bude použitý defaultný súbor v zložke aplikácie.
        /// </summary>
        public string TraceFile
        {
            get
            {
                return traceFilePrivate;
            }
            set
            {
                traceFilePrivate = value;
            }
        }
        /// <summary>
        /// Úroveň trace.
        /// </summary>
        private int traceLevelPrivate;
        /// <summary>
        /// Úroveň trace.
        /// </summary>
        public int TraceLevel
        {
            get
            {
                return traceLevelPrivate;
            }
            set
            {
                traceLevelPrivate = value;
            }
        }
        /// <summary>
        /// The auto set baudrate.
        /// </summary>
        private bool autoSetBaudratePrivate;
        /// <summary>
        /// Určuje či sa má automaticky nastaviť baudrate podľa nastavení eKasy. Ak je eKasa zapísaná v registrovej databáze verzie API 1.0.0.2 alebo vyššej.
        /// </summary>
        public bool AutoSetBaudrate
        {
            get
            {
                return autoSetBaudratePrivate;
            }
            set
            {
                autoSetBaudratePrivate = value;
            }
        }
        /// <summary>
        /// The service settings.
        /// </summary>
        private TaxisDrvAPIRestSvcSettings serviceSettings = null;
        /// <summary>
        /// Nastavenia služby poskytovanej TaxisDrvAPI v rozšírenom režime.
        /// </summary>
        public TaxisDrvAPIRestSvcSettings ServiceSettings
        {
            get
            {
                return serviceSettings;
            }
            set
            {
                serviceSettings = value;
            }
        }
        /// <summary>
        /// The printer settings.
        /// </summary>
        private TaxisDrvPrintServerSettings printerSettings = null;
        /// <summary>
        /// Nastavenia pre server pre tlač.
        /// </summary>
        public TaxisDrvPrintServerSettings PrinterSettings
        {
            get
            {
                return printerSettings;
            }
            set
            {
                printerSettings = value;
            }
        }
        /// <summary>
        /// The chdu settings.
        /// </summary>
        private TaxisDrvApiChduSettings chduSettings = null;
        /// <summary>
        /// Nastavenia CHDU TaxisDrvAPI.
        /// </summary>
        public TaxisDrvApiChduSettings ChduSettings
        {
            get
            {
                return chduSettings;
            }
            set
            {
                chduSettings = value;
            }
        }
        /// <summary>
        /// The watch dog mode.
        /// </summary>
        private TaxisDrvAPIWatchDogMode watchDogModePrivate;
        /// <summary>
        /// Nastavenie kontroly a nutnosti vykonania certifikácie ZKP. Nastavenie platne pri vydavaní pokladničných dokladov.
        /// </summary>
        public TaxisDrvAPIWatchDogMode WatchDogMode
        {
            get
            {
                return watchDogModePrivate;
            }
            set
            {
                watchDogModePrivate = value;
            }
        }
        /// <summary>
        /// The watch dog event.
        /// </summary>
        internal TaxisDrvAPIWatchDogEvent watchDogEventPrivate = TaxisDrvAPIWatchDogEvent.OnSendReceipt;
        /// <summary>
        /// Nastavenie kedy má byť vyvolaná kontrola. Nastavenie platne pri vydavaní pokladničných dokladov.
        /// </summary>
        public TaxisDrvAPIWatchDogEvent WatchDogEvent
        {
            get
            {
                return watchDogEventPrivate;
            }
            set
            {
                watchDogEventPrivate = value;
            }
        }
        /// <summary>
        /// The watch dog timer.
        /// </summary>
        internal int watchDogTimerPrivate = 0;
        /// <summary>
        /// Nastavenie intervalu v hodinách v ktorom sa vyvolá kontrola. Nastavenie platne pri vydavaní pokladničných dokladov.
        /// </summary>
        public int WatchDogTimer
        {
            get
            {
                // The stored interval is reported only in OnTimer mode, and every other mode reads
                // as 0 even when a value was set.
                if (WatchDogEvent == TaxisDrvAPIWatchDogEvent.OnTimer)
                {
                    return watchDogTimerPrivate;
                }
                else
                {
                    return 0;
                }
            }
            set
            {
                // The value is kept regardless of mode, so it takes effect if WatchDogEvent is
                // later switched to OnTimer.
                watchDogTimerPrivate = value;
            }
        }
        /// <summary>
        /// The watch dog SVC settings.
        /// </summary>
        private TaxisDrvAPIWatchDogSvcSettings watchDogSvcSettings = null;
        /// <summary>
        /// Nastavenie WatchDog pokiaľ je nastavená hodnota OnSvcRun v parametri WatchDogEvent. Nastavenie platne pri vydavaní pokladničných dokladov.
        /// </summary>
        public TaxisDrvAPIWatchDogSvcSettings WatchDogSvcSettings
        {
            get
            {
                return watchDogSvcSettings;
            }
            set
            {
                watchDogSvcSettings = value;
            }
        }
        /// <summary>
        /// The auto login offline documents.
        /// </summary>
        private bool autoLoginOfflineDocuments;
        /// <summary>
        /// Automatické prihlásenie offline dokladov na vytvorenie registračných blokov a ich odoslanie na Finančnú správu. Nastavenie platne pri vydavaní pokladničných dokladov.
        /// </summary>
        public bool AutoLoginOfflineDocuments
        {
            get
            {
                return autoLoginOfflineDocuments;
            }
            set
            {
                autoLoginOfflineDocuments = value;
            }
        }
        /// <summary>
        /// The max time difference.
        /// </summary>
        private int maxTimeDifference;
        /// <summary>
        /// Akceptovateľný časový rozdiel medzi časovou pečiatkou pri vytvorení dokladu a časovou pečiatkou platnou pri jeho hashovaní.
        /// Nastavenie platne pri vydavaní pokladničných dokladov.
        /// </summary>
        public int MaxTimeDifference
        {
            get
            {
                return maxTimeDifference;
            }
            set
            {
                maxTimeDifference = value;
            }
        }
        /// <summary>
        /// Kontrolovať hodnotu platidiel pri vydavaní dokladov. Nastavenie platne pri vydavaní pokladničných dokladov.
        /// </summary>
        private bool kontrolovatHodnotyPlatidielPrivate;
        /// <summary>
        /// Kontrolovať hodnotu platidiel pri vydavaní dokladov. Nastavenie platne pri vydavaní pokladničných dokladov.
        /// </summary>
        public bool KontrolovatHodnotyPlatidiel
        {
            get
            {
                return kontrolovatHodnotyPlatidielPrivate;
            }
            set
            {
                kontrolovatHodnotyPlatidielPrivate = value;
            }
        }
        /// <summary>
        /// Timeout pre službu Finančnej správy v milisekundách pre prepojenie systémov eKasy a pre pre vydávavaniu e dokladov cez Prostredníka.
        /// </summary>
        private int fsServiceTimeout = 2000;
        /// <summary>
        /// Timeout pre službu Finančnej správy v milisekundách pre prepojenie systémov eKasy a pre pre vydávavaniu e dokladov cez Prostredníka.
        /// </summary>
        public int FsServiceTimeout
        {
            get
            {
                return fsServiceTimeout;
            }
            set
            {
                // Values below 2000 ms are rejected with error 8015 and the previous timeout is
                // kept, so 1999 throws while 2000 is accepted.
                if (value < 2000)
                {
                    throw new TaxisDrvAPIException(8015, TaxisDrvAPIMessages.TimeoutFSServiceMoc);
                }
                fsServiceTimeout = value;
            }
        }
        /// <summary>
        /// The typ dennej uzavierky.
        /// </summary>
        private ETypeFinantialStatement typDennejUzavierkyPrivate;
        /// <summary>
        /// Typ vytvorenia dennej uzávierky. Nastavenie platne pri vydavaní pokladničných dokladov.
        /// </summary>
        public ETypeFinantialStatement TypDennejUzavierky
        {
            get
            {
                return typDennejUzavierkyPrivate;
            }
            set
            {
                typDennejUzavierkyPrivate = value;
            }
        }
        /// <summary>
        /// Určuje či sa má vykonať denná uzávierka pri preberaní chybových stavov spôsobených nedoručením správ na Finančnú správu.
        /// Nastavenie DIC z chybovej správy v liste obsluhy nemusí byť vždy korektná. Nastavenie platne pri vydavaní pokladničných dokladov.
        /// </summary>
        private bool vytvoritDennuUzavierku;
        /// <summary>
        /// Určuje či sa má vykonať denná uzávierka pri preberaní chybových stavov spôsobených nedoručením správ na Finančnú správu.
        /// Nastavenie DIC z chybovej správy v liste obsluhy nemusí byť vždy korektná. Nastavenie platne pri vydavaní pokladničných dokladov.
        /// </summary>
        public bool VytvoritDennuUzavierku
        {
            get
            {
                return vytvoritDennuUzavierku;
            }
            set
            {
                vytvoritDennuUzavierku = value;
            }
        }
        /// <summary>
        /// Určuje spôsob kontroly AU identifikované POvolenie používania.
        /// </summary>
        private ETypeCheckAU kontrolaAu;
        /// <summary>
        /// Určuje spôsob kontroly AU identifikované POvolenie používania.
        /// </summary>
        public ETypeCheckAU KontrolaAu
        {
            get
            {
                return kontrolaAu;
            }
            set
            {
                kontrolaAu = value;
            }
        }
        /// <summary>
        /// Spôsob značenia sadzieb DPH.
        /// </summary>
        private ESposobZnaceniaDPH sposobZnaceniaDPH;
        /// <summary>
        /// Spôsob značenia sadzieb DPH.
        /// </summary>
        public ESposobZnaceniaDPH SposobZnaceniaDPH
        {
            get
            {
                return sposobZnaceniaDPH;
            }
            set
            {
                sposobZnaceniaDPH = value;
            }
        }
        /// <summary>
        /// Nastavenia pripojenia k službe Kverkom.
        /// </summary>
        private TaxisKverkomSettings kverkomSettings;
        /// <summary>
        /// Nastavenia pripojenia k službe Kverkom.
        /// </summary>
        public TaxisKverkomSettings KverkomSettings
        {
            get
            {
                return kverkomSettings;
            }
            set
            {
                kverkomSettings = value;
            }
        }

        /// <summary>
        /// The update server url.
        /// </summary>
        private string updateServerUrl;

        /// <summary>
        /// Adresa serveru pre aktualizáciu api.
        /// </summary>
        public string UpdateServerUrl
        {
            get
            {
                return updateServerUrl;
            }
            set
            {
                updateServerUrl = value;
            }
        }
        /// <summary>
        /// The taxis path.
        /// </summary>
        private string taxisPath;
        /// <summary>
        /// Cesta ku Taxis súborom. Parameter je nepovinný.
        /// </summary>
        public string TaxisPath
        {
            get
            {
                return taxisPath;
            }
            set
            {
                taxisPath = value;
            }
        }

        /// <summary>
        /// The configuration files.
        /// </summary>
        private TaxisConfigurationFiles configurationFiles = new TaxisConfigurationFiles();
        /// <summary>
        /// Konfiguračné súbory pre API.
        /// </summary>
        public TaxisConfigurationFiles ConfigurationFiles
        {
            // There is no setter, so callers change the contents of the collection created here
            // rather than replacing it.
            get
            {
                return configurationFiles;
            }
        }

        /// <summary>
        /// Vytvorenie nastavení pre dll TaxisDrv.
        /// </summary>
        /// <returns>Vytvorené nastavenia.</returns>
        internal Settings CreateTaxisDrvSettings(string apiKey, bool isSetupMode, GetParamValueHandler getParamValueMethod, CheckPrinterStatusEventHandler checkPrinterStatuEvent)
        {

            // A null dictionary is passed for every labelling mode except R2025B.
            Dictionary<string, List<PolozkaSadzbyDPH>> dict = null;
            if (this.SposobZnaceniaDPH == ESposobZnaceniaDPH.R2025B)
            {
                // Under R2025B both entries are grouped under the standard-rate key, one with the
                // value 5 and one with 0.
                dict = new Dictionary<string, List<PolozkaSadzbyDPH>>();
                dict.Add(TaxisDrvMessages.ZakladnaSazba, new List<PolozkaSadzbyDPH>());
                dict[TaxisDrvMessages.ZakladnaSazba].Add(new PolozkaSadzbyDPH(TaxisDrvMessages.ZakladnaSadzba23, TaxisDrvMessages.ZakladnaSadzbaVypocet, 5));
                dict[TaxisDrvMessages.ZakladnaSazba].Add(new PolozkaSadzbyDPH(TaxisDrvMessages.NulovaSadzba, TaxisDrvMessages.NulovaSadzbaVypocet, 0));
            }

            string printTemplatesPath = this.PrintTemplatesPath;
            // Both null and empty values fall back to the template directory next to the assembly.
            if (string.IsNullOrEmpty(printTemplatesPath))
            {
                printTemplatesPath = Path.Combine(TaxisDrvAPI.GetAssemblyPath(), TaxisDrvAPIFileNames.PrintTemplateDir);
            }
            var autoConnect = (EAutoConnectMode)this.ChduSettings.AutoConnect;
            // With auto-disconnect on and no offline auto-connect flag, an after-timeout reconnect
            // flag is added so a disconnected device can be reached again.
            if (this.ChduSettings.AutoDisconnect)
            {
                // When AutoConnectOffline is already set, the mode is passed through unchanged.
                if ((autoConnect & EAutoConnectMode.AutoConnectOffline) == 0)
                {
                    autoConnect = autoConnect | EAutoConnectMode.AutoConnectAfterTimeout;
                }
            }
            // CertificateRetrievalTimeout and WriteInvalidHashStamp are fixed here and cannot be
            // changed through these settings.
            var tdrvSettings = new Settings()
            {
                DKP = this.DKP,
                KeyStorePassword = this.Heslo,
                PrintTemplatesPath = printTemplatesPath,
                FsServiceTimeout = this.FsServiceTimeout,
                CertificateRetrievalTimeout = 10,
                ChduSettings = new ChduDriverSettings()
                {
                    ConfigFile = this.ChduSettings.ConfigFile,
                    PortName = this.ChduSettings.PortName,
                    PortReadTimeOut = this.ChduSettings.PortReadTimeout,
                    BackupPath = this.ChduSettings.BackupPath,
                    CreateBackupFiles = this.ChduSettings.CreateBackupFiles,
                    CreateRestoreFile = this.ChduSettings.CreateRestoreFile,
                    BlockWarning = this.ChduSettings.BlockWarning,
                    AutoConnect = autoConnect,
                    WriteInvalidHashStamp = false,
                    RestoreFileMode = (EAllowRepairChdu)this.ChduSettings.RepairChduMode,
                    CheckExecutingCommand = this.ChduSettings.CheckExecutingCommand,
                    CheckSerialNumber = this.ChduSettings.CheckSerialNumber,
                    AutoDisconnect = this.ChduSettings.AutoDisconnect,
                    PortReadMode = (global::TaxisDrv.CHDU.ESerialPortreadMode)this.ChduSettings.PortReadMode,
                    CheckConnectionMode = (global::TaxisDrv.CHDU.ECheckConnectionMode)this.ChduSettings.CheckConnectionMode,
                    ReconnectConnectionCommand = this.ChduSettings.ReconnectConnectionCommand,
                    ReconnectConnectionCommandSleep = this.ChduSettings.ReconnectConnectionCommandSleep,
                    ReconnectConnectionCommandTimeout = this.ChduSettings.ReconnectConnectionCommandTimeout
                },
                ApiKey = apiKey,
                IsSetupMode = isSetupMode,
                GetParamValue = getParamValueMethod,
                CheckPrinterStatus = checkPrinterStatuEvent,
                PovoleneSadzbyDPH = dict
            };
            return tdrvSettings;
        }
    }
}
