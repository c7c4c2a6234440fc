/*
 * Sets up and supports a COM-visible API object that wraps one TaxisDrv driver. InitializeCore has
 * two paths. When REST service settings are given, it copies the settings, marks the object
 * initialized and returns at once. Otherwise it initializes the driver and then checks, in order,
 * the key store, stored config files, identity, DKP, licence, authorization data expiry, versions
 * and the local clock. After that it sets up the watchdog, the daily statement and the Kverkom
 * client, and closes the CHDU port on every exit. All trace calls pass through OnTraceEvent. The
 * config path map is shared by the path helpers and the config upload. Watchdog messages go
 * through SendWatchDog, which the timer and the finalizer also call.
 */
using System;
using System.Collections.Generic;
using System.IO;
using System.Net;
using System.Text;
using TaxisDrv;
using TaxisDrv.CHDU;
using TaxisDrv.Common;
using TaxisDrvAPI.Common;

namespace TaxisDrvAPI {
    [System.Runtime.InteropServices.ComVisible(true)]
    public partial class TaxisDrvAPI {
    /// <summary>
    /// Created by CreateDriver in both constructors and used for every driver call. ResetState and
    /// the finally block of InitializeCore touch it only when it is non-null.
    /// </summary>
    internal TaxisDrv.TaxisDrv taxisDriver;
    /// <summary>
    /// Set true at once in REST service mode, otherwise taken from the driver's init result. It is
    /// cleared again whenever a later check in InitializeCore throws, and by ResetState.
    /// </summary>
    private bool isInitialized;
    /// <summary>
    /// Filled from the identity data's JePlatca flag during initialization. It stays unchanged when
    /// the identity lookup returns null.
    /// </summary>
    private bool isPlatca;
    /// <summary>
    /// Copied from settings.DKP. When that is empty, the key store's CashRegisterCode fills it
    /// after the key store has been read.
    /// </summary>
    private string dkpCode = string.Empty;
    /// <summary>
    /// Copied from settings.DIC, with the key store's DIC used only when the setting is empty. It
    /// is later passed to the Kverkom client construction.
    /// </summary>
    private string dicCode = string.Empty;
    /// <summary>
    /// True only when settings.DKP equals the literal compared in InitializeCore. Demo mode skips
    /// the status and DKP check, the AU expiry check and the watchdog setup, and it tolerates
    /// driver error 4025. It also lets FixDemoInitResult turn a blank failure into success.
    /// </summary>
    private bool isDemo;
    /// <summary>
    /// Taken from settings.Heslo. It opens the key store, loads the server copy of the
    /// authorization data and is sent as both the old and new password when that data is
    /// re-uploaded.
    /// </summary>
    private string password = string.Empty;
    private bool autoLoginOfflineDocuments = true;
    /// <summary>
    /// Copied from settings and reset to 0 by ResetState.
    /// </summary>
    private int maxTimeDifference;
    private bool kontrolovatHodnotyPlatidiel = true;
    /// <summary>
    /// Static, so all instances share it. Each initialization with a timer-driven watchdog creates
    /// a new timer and stores it here. Its Elapsed handler calls back into the instance that
    /// created it.
    /// </summary>
    private static System.Timers.Timer watchDogTimer;
    /// <summary>
    /// Stays MinValue until the key store is read. While it is MinValue, InitializeCore skips the
    /// authorization data renewal check.
    /// </summary>
    private System.DateTime auExpirationDate;
    private ETypeFinantialStatement finStatementType;
    private bool chduAutoDisconnect;
    private u kverkomClient;
    internal am traceWriter;
    private TaxisDrvAPIRestSvcSettings serviceSettings;
    private TaxisDrvPrintServerSettings printerSettings;
    /// <summary>
    /// Updated only after ReportVychodzi succeeds inside SendWatchDog. The timer handler compares
    /// against it to skip ticks that follow a recent send.
    /// </summary>
    internal System.DateTime watchDogLastSend = System.DateTime.MinValue;
    /// <summary>
    /// Cleared on every full initialization, and set together with nazovUctu only when the Kverkom
    /// settings carry a non-empty IBAN.
    /// </summary>
    private string iban = string.Empty;
    private string nazovUctu = string.Empty;
    /// <summary>
    /// Maps each config type to a file path. SetConfigPath replaces existing entries, and
    /// GetConfigPath returns an empty string for types that were never set.
    /// </summary>
    private System.Collections.Generic.Dictionary<EConfigType, string> configPaths = new System.Collections.Generic.Dictionary<EConfigType, string>();
    private TaxisDrvAPI.TaxisDrvAPITraceHandler traceHandler;

/// <summary>
/// Only creates the driver, so the object stays uninitialized until InitializeCore runs.
/// </summary>
public TaxisDrvAPI() {
            CreateDriver();
        }

/// <summary>
/// Runs InitializeCore right away. A constructor cannot return its result, so callers read it
/// through CurrentInitState.
/// </summary>
public TaxisDrvAPI(TaxisDrvAPISettings settings) {
            CreateDriver();
            InitializeCore(settings);
        }

/// <summary>
/// Culture built from LCID 1033 (en-US) and shared by all instances.
/// </summary>
internal static System.Globalization.CultureInfo usCulture = new System.Globalization.CultureInfo(1033);
private TaxisDrvAPIInitResult currentInitState;
private static System.Comparison<TaxisDokladInfo> dokladComparison;
internal static v sharedInstance = null;

private TaxisDrvAPIWatchDogMode GetWatchDogMode() {
            return watchDogMode;
        }

private void SetWatchDogMode(TaxisDrvAPIWatchDogMode mode) {
            watchDogMode = mode;
        }

/// <summary>
/// Set during initialization from settings.WatchDogMode. CustomUrl pointing at the
/// "DefaultWatchDogServer" placeholder and TaxisUrl are both lowered to Off. While Off,
/// SendWatchDog returns null without sending anything.
/// </summary>
private TaxisDrvAPIWatchDogMode watchDogMode;

private void CreateDriver() {
            taxisDriver = new TaxisDrv.TaxisDrv();
        }

/// <summary>
/// Reads the file version from the metadata of the executing assembly's file on disk, not the
/// assembly version attribute. It is static, so no instance or initialization is needed.
/// </summary>
public static string VerziaAPI {get {
                System.Reflection.Assembly assembly = System.Reflection.Assembly.GetExecutingAssembly();
                System.Diagnostics.FileVersionInfo versionInfo = System.Diagnostics.FileVersionInfo.GetVersionInfo(assembly.Location);
                return versionInfo.FileVersion;
            }}

public DateTime DatumExpiracieAU => auExpirationDate;

private string nazovEKasy;

public string NazovEKasy { get => nazovEKasy; set => nazovEKasy = value; }

private string serialEKasy;

public string SerialEKasy { get => serialEKasy; set => serialEKasy = value; }

private string idEKasy;

public string IdEKasy { get => idEKasy; set => idEKasy = value; }

public DateTime WatchDogLastSend => watchDogLastSend;

private string userMessage;

public string UserMessage { get => userMessage; set => userMessage = value; }

/// <summary>
/// Shorthand that sends the message type with a zero amount and empty text.
/// </summary>
private Talterix.BosConnector.BosSetDataResponse SendWatchDog(m messageType) {
            return SendWatchDog(messageType, 0, string.Empty);
        }

/// <summary>
/// Returns null when the watchdog is off. On success it records the send time and copies the
/// response's BOSUserMessage into UserMessage. An exception from the report call comes back as a
/// response with StateCode 999 and the exception text, instead of propagating.
/// </summary>
private Talterix.BosConnector.BosSetDataResponse SendWatchDog(m messageType, double amount, string text) {
            if (GetWatchDogMode() == TaxisDrvAPIWatchDogMode.Off) {
                return null;
            }
            TraceInfo("WatchDog - posielam overovaciu správu");
            try {
                Talterix.BosConnector.BosSetDataResponse response = TaxisSite.ReportVychodzi(GetWatchDogMode(), this, taxisDriver.GetChduStoredInfo(), messageType, amount, text);
                // Stamped only after a successful report, so a failed attempt lets the next timer
                // tick retry.
                watchDogLastSend = System.DateTime.Now;
                UserMessage = response.GetValue("BOSUserMessage");
                return response;
            } catch (Exception ex) {
                Talterix.BosConnector.BosSetDataResponse errorResponse = new Talterix.BosConnector.BosSetDataResponse();
                errorResponse.StateCode = 999;
                errorResponse.Message = ex.Message;
                return errorResponse;
            }
        }

public TaxisDrvAPIInitResult CurrentInitState => currentInitState;

internal void SetCurrentInitState(TaxisDrvAPIInitResult state) {
            this.currentInitState = state;
        }

    /// <summary>
    /// Sends a Dispose-type watchdog message when the garbage collector finalizes the object. It
    /// runs on the finalizer thread, and it sends nothing while the watchdog is off.
    /// </summary>
    ~TaxisDrvAPI() {
            SendWatchDog(m.Dispose);
        }

/// <summary>
/// Changes the passed result in place. In demo mode, OK=false with ErrorCode 0 and an empty message
/// becomes OK=true. ErrorCode 5, or any message text, leaves the failure as it is.
/// </summary>
private  void FixDemoInitResult(TaxisDrv.TaxisDrvInitResult result) {
            if (isDemo && !result.OK && result.ErrorCode == 0 && string.IsNullOrEmpty(result.Message)) {
                result.OK = true;
            }
        }

/// <summary>
/// Runs the whole start-up sequence and stores the outcome through SetCurrentInitState. Most checks
/// that fail add warnings to initResult. A DKP mismatch, a failed licence lookup, or identity
/// errors outside the demo exemption throw after clearing isInitialized. Licence state 101 returns
/// a failed result instead. The finally block closes the CHDU port whichever way the method exits.
/// </summary>
private TaxisDrvAPIInitResult InitializeCore(TaxisDrvAPISettings settings) {
            TaxisDrv.TaxisDrvInitResult initResult = null;
            try {
                // A trace writer is created when either a trace file or a positive trace level is
                // set. The file's directory is created first so the writer can open the file.
                if (!string.IsNullOrEmpty(settings.TraceFile) || (settings.TraceLevel > 0)) {
                    if (!string.IsNullOrEmpty(settings.TraceFile)) {
                        string traceDir = System.IO.Path.GetDirectoryName(settings.TraceFile);
                        if (!System.IO.Directory.Exists(traceDir)) {
                            System.IO.Directory.CreateDirectory(traceDir);
                        }
                    }
                    traceWriter = new am(settings.TraceFile, settings.TraceLevel);
                }
                TraceInfo("Inicializujem API.");
                this.dkpCode = settings.DKP;
                this.dicCode = settings.DIC;
                this.NazovEKasy = settings.NazovEKasy;
                this.SerialEKasy = settings.SerialEKasy;
                this.IdEKasy = settings.IdEKasy;
                this.autoLoginOfflineDocuments = settings.AutoLoginOfflineDocuments;
                this.maxTimeDifference = settings.MaxTimeDifference;
                isDemo = (settings.DKP == "0000000000");
                this.password = settings.Heslo;
                this.kontrolovatHodnotyPlatidiel = settings.KontrolovatHodnotyPlatidiel;
                this.finStatementType = settings.TypDennejUzavierky;
                LoadConfigPaths(settings.ConfigurationFiles);
                if (settings.ChduSettings != null) {
                    this.chduAutoDisconnect = settings.ChduSettings.AutoDisconnect;
                }
                // REST service mode skips driver initialization entirely. It returns an OK result
                // right away, and the finally block still calls AutoCloseChduPort.
                if (settings.ServiceSettings != null) {
                    this.serviceSettings = settings.ServiceSettings;
                    this.isInitialized = true;
                    initResult = new TaxisDrv.TaxisDrvInitResult();
                    initResult.OK = true;
                    SetCurrentInitState(new TaxisDrvAPIInitResult(initResult));
                    TraceInfo("Nastavujem POS server, ako REST služby.");
                    return CurrentInitState;
                }
                TaxisDrv.TaxisDrv taxisDrv = taxisDriver;
                // Subscribes to the driver's static TraceEvent so driver traces reach
                // OnTraceEvent. ResetState removes this subscription.
                TaxisDrv.TaxisDrv.TraceEvent += new TaxisDrv.TaxisDrv.TraceEventHandler(this.OnTraceEvent);
                CheckPrinterStatusEventHandler checkPrinterStatusEvent = null;
                // The printer status callback is wired only when a printer URL is configured.
                // Otherwise null is passed to the driver settings.
                if ((settings.PrinterSettings != null) && !string.IsNullOrEmpty(settings.PrinterSettings.Url)) {
                    printerSettings = settings.PrinterSettings;
                    checkPrinterStatusEvent = new CheckPrinterStatusEventHandler(this.OnCheckPrinterStatus);
                }
                // Builds the driver settings through abq, passing GetParamValue as the handler
                // that answers parameter requests such as the licence key.
                TaxisDrv.Settings drvSettings = settings.abq(taxisDrv.ToString(), isDemo, new GetParamValueHandler(this.GetParamValue), checkPrinterStatusEvent);
                initResult = taxisDriver.Initialize(drvSettings);
                WriteTrace();
                TraceInfo("Nastavil som dátový handler,");
                SetCurrentInitState(new TaxisDrvAPIInitResult(initResult));
                // The key store is read unless this is demo mode without a password. Values from
                // settings take priority, and the key store fills only DIC and DKP when they are
                // blank.
                if (!isDemo || !string.IsNullOrEmpty(this.password)) {
                    TaxisDrv.WebClient.TaxisDrvKeyStore tks = taxisDriver.GetKeyStore(this.password, true);
                    if (tks != null) {
                        this.auExpirationDate = tks.ExpirationDate;
                        if (string.IsNullOrEmpty(this.dicCode)) {
                            this.dicCode = tks.DIC;
                        }
                        if (string.IsNullOrEmpty(this.dkpCode)) {
                            this.dkpCode = tks.CashRegisterCode;
                        }
                    }
                }
                // Writes back only the config types whose files exist on disk. When any file was
                // written, a warning notes that the settings come from stored data. A failure here
                // is traced but does not stop initialization.
                if ((settings.ConfigurationFiles != null) && settings.ConfigurationFiles.AutoLoadAfterInit) {
                    try {
                        TraceInfo("Zápis konfiguračných súborov.");
                        LoadConfigsParams pars = new LoadConfigsParams();
                        pars.Mode = LoadConfigMode.Write;
                        pars.Typ = this.GetExistingConfigTypes();
                        LoadConfigsStatus st = this.xr(pars);
                        TraceInfo("Zápis konfiguračných súborov ukončený.");
                        WriteTrace();
                        if ((st != null) && st.OK && st.WritedAnyFile) {
                            initResult.AddWarning(TaxisDrvWarningCode.SettingsDataIsFromStoredData, string.Empty);
                        }
                    } catch (System.Exception ex) {
                        TraceInfo("Nepodarilo sa nahrať konfiguračné súbory.");
                        TraceError("Nepodarilo sa nahrať konfiguračné súbory." + ex.Message);
                        WriteTrace();
                    }
                }
                FixDemoInitResult(initResult);
                isInitialized = initResult.OK;
                try {
                    // In demo mode, driver error 4025 from the identity lookup is ignored. Any
                    // other driver error clears isInitialized and is rethrown.
                    TaxisDrv.WebClient.IdentityData idenData = taxisDriver.GetIdentityData(true);
                    if (idenData != null) {
                        isPlatca = idenData.JePlatca;
                    }
                } catch (TaxisDrv.TaxisDrvException exDrv) {
                    if (!isDemo || exDrv.ErrorCode != 4025) {
                        isInitialized = false;
                        throw exDrv;
                    }
                }
                RegisterReceiptRequest.tz(taxisDriver.GetPrintSettings().QuantityPrecision);
                TaxisDrv.TaxisDrvStatusResult status = null;
                // Status is fetched only outside demo mode. It therefore stays null in demo mode,
                // which later skips the update and watchdog block.
                if (!isDemo) {
                    status = taxisDriver.GetStatus();
                    // Only a non-empty DKP stored in the device that differs from settings.DKP
                    // aborts initialization. A device with an empty DKP is accepted.
                    if ((!string.IsNullOrEmpty(status.DKP)) && (status.DKP != settings.DKP)) {
                        isInitialized = false;
                        throw new TaxisDrvAPIException("V dátovej kombinácii sa nachádza iné DKP: " + settings.DKP + "!");
                    }
                }
                // The licence is checked only when the CHDU's last message version is older than
                // the driver version. For example, 2.1.0 against 2.2.0 calls arh. State 101 resets
                // the state and returns a failure with code 101, state 102 adds a warning, and any
                // other state continues.
                TaxisDrv.CHDU.ChduStoredInfo info = taxisDriver.GetChduStoredInfo();
                if (info != null) {
                    System.Version messageVer = info.GetLastMessageVersion();
                    if (messageVer != null) {
                        System.Version asmVer = BConvert.StringToVersion(taxisDriver.GetTaxisDrvVersion());
                        if ((asmVer != null) && (messageVer < asmVer)) {
                            TaxisDrvAPI.TaxisDrvAPILicInfo taxisDrvLic = null;
                            try {
                                taxisDrvLic = this.arh();
                            } catch (System.Exception exLic) {
                                isInitialized = false;
                                throw new System.Exception("Nepodarilo sa overiť licenciu!" + System.Environment.NewLine + exLic.Message);
                            }
                            if (taxisDrvLic != null) {
                                if (taxisDrvLic.StateCode == 101) {
                                    ResetState();
                                    // This return skips SetCurrentInitState, so CurrentInitState
                                    // keeps the value stored after the driver initialized.
                                    return new TaxisDrvAPIInitResult() {
                                                    Message = taxisDrvLic.Message,
                                                    OK = false,
                                                    ErrorCode = 101
                                    };
                                } else {
                                    if (taxisDrvLic.StateCode == 102) {
                                        initResult.AddWarning(TaxisDrvWarningCode.ChduHasNotLatestTaxisDrvKernel, taxisDrvLic.Message);
                                    }
                                }
                            }
                        }
                    }
                }
                // The renewal check runs outside demo mode once an expiry date is known. Always
                // checks every time. Expirating checks only below 30 whole days, because
                // TimeSpan.Days truncates: 29 days 23 hours qualifies, 30 days 1 hour does not.
                if (!isDemo && (this.DatumExpiracieAU != System.DateTime.MinValue)) {
                    bool checkAu = false;
                    if (settings.KontrolaAu == ETypeCheckAU.Expirating) {
                        System.TimeSpan expirationPeriod = this.DatumExpiracieAU - System.DateTime.Now;
                        checkAu = expirationPeriod.Days < 30;
                    }
                    if ((settings.KontrolaAu == ETypeCheckAU.Always) || (checkAu)) {
                        try {
                            TaxisDrv.TaxisDrvStatusResult st = taxisDriver.GetStatus();
                            if (!st.IsConnectedChdu) {
                                isInitialized = false;
                                throw new TaxisDrvAPIException("CHDU nie je pripojené!");
                            }
                            // Downloads the server copy of the authorization data. If its expiry
                            // is later than the current one, it is uploaded through xs and
                            // InitializeCore runs again. KontrolaAu is set to Never first, so that
                            // second pass does not repeat this check, and the caller's settings
                            // object is changed too.
                            Talterix.BosConnector.BosSetDataResponse resAu = TaxisSite.DownloadAU(st.RegisterKey, st.ChduId, GetAssemblyVersion());
                            if (resAu != null) {
                                TaxisDrvAPI.TaxisDrvAPIServerAU apiAu = new TaxisDrvAPI.TaxisDrvAPIServerAU(resAu);
                                if (apiAu != null) {
                                    if (apiAu.DKP != this.DKP) {
                                        initResult.AddWarning(TaxisDrvWarningCode.SettingsDataMissing, "Na serveri nie je AU pre aktuálneho používateľa!");
                                    } else {
                                        TaxisDrv.WebClient.TaxisDrvKeyStore keyStore = TaxisDrv.WebClient.TaxisDrvKeyStore.LoadFromXml(apiAu.AU, this.password);
                                        if (keyStore.ExpirationDate > this.DatumExpiracieAU) {
                                            NahrajAuParams nahrajAu = new NahrajAuParams();
                                            nahrajAu.au = apiAu.AU;
                                            nahrajAu.pass = this.password;
                                            nahrajAu.passOld = this.password;
                                            if (xs(nahrajAu) != null) {
                                                settings.KontrolaAu = ETypeCheckAU.Never;
                                                return InitializeCore(settings);
                                            }
                                        } else {
                                            initResult.AddWarning(TaxisDrvWarningCode.SettingsDataMissing, "Na serveri sa nenachádza novšie AU pre aktuálneho používateľa!");
                                        }
                                    }
                                }
                            }
                        } catch (TaxisDrvSvcException ts) {
                            // Service errors whose message starts with "-200-" are dropped
                            // silently, while every other failure here becomes a
                            // SettingsDataMissing warning.
                            if (!ts.Message.StartsWith("-200-")) {
                                initResult.AddWarning(TaxisDrvWarningCode.SettingsDataMissing, "Nepodarilo overiť AU voči serveru: " + ts.Message);
                            }
                        } catch (System.Exception ex) {
                            initResult.AddWarning(TaxisDrvWarningCode.SettingsDataMissing, "Nepodarilo overiť AU voči serveru: " + ex.Message);
                        }
                    }
                }
                try {
                    System.Version apiVer = new System.Version(GetAssemblyVersion());
                    System.Version drvVer = new System.Version(this.taxisDriver.GetTaxisDrvVersion());
                    if ((apiVer.Major != drvVer.Major) || (apiVer.Minor != drvVer.Minor) || (apiVer.Build != drvVer.Build)) {
                        initResult.AddWarning(TaxisDrvWarningCode.ApiIsNotTheMostActual, "Nevyhovujúca verzia TaxisDrvAPI!");
                    }
                } catch (System.Exception) {
                }
                // Runs only when network time was obtained. A gap over 100 seconds in either
                // direction adds a warning that shows the local time, so 99 seconds passes and 101
                // seconds warns.
                var netStart = global::TaxisDrvAPI.Common.NetworkTime.GetNetworkTime();
                if(netStart > System.DateTime.MinValue) {
                    var difSec = System.Math.Abs((netStart - System.DateTime.Now).TotalSeconds);
                    if(difSec > 100) {
                            initResult.AddWarning(TaxisDrvWarningCode.BadLocalDateTime, "V systéme je zadaný nesprávny čas: " + System.DateTime.Now.ToString("yyyy-MM-dd HH:mm:ss"));
                    }
                }
                // The status object is non-null only outside demo mode. The update call and all
                // watchdog setup below therefore happen only for real devices.
                string adminMsg = string.Empty;
                if (status != null) {
                    if (!string.IsNullOrEmpty(settings.UpdateServerUrl)) {
                        p.dq(settings.UpdateServerUrl, this.DKP, this.Heslo, settings.TaxisPath);
                    }
                    this.SetWatchDogMode(settings.WatchDogMode);
                    if ((this.GetWatchDogMode() == TaxisDrvAPIWatchDogMode.CustomUrl) && (settings.WatchDogSvcSettings != null) && (settings.WatchDogSvcSettings.Url == "DefaultWatchDogServer")) {
                        this.SetWatchDogMode(TaxisDrvAPIWatchDogMode.Off);
                        settings.WatchDogSvcSettings = null;
                    }
                    if (this.GetWatchDogMode() == TaxisDrvAPIWatchDogMode.TaxisUrl) {
                        this.SetWatchDogMode(TaxisDrvAPIWatchDogMode.Off);
                    }
                    // The interval is given in seconds and converted to milliseconds, so
                    // WatchDogTimer = 60 gives 60000 ms. The timer repeats on its own and is
                    // attached only for a non-Off mode with the OnTimer event.
                    if ((this.GetWatchDogMode() != TaxisDrvAPIWatchDogMode.Off) && (settings.WatchDogEvent == TaxisDrvAPIWatchDogEvent.OnTimer) && (settings.WatchDogTimer > 0)) {
                        watchDogTimer = new System.Timers.Timer(settings.WatchDogTimer * 1000);
                        watchDogTimer.AutoReset = true;
                        watchDogTimer.Enabled = true;
                        watchDogTimer.Elapsed += new System.Timers.ElapsedEventHandler(this.OnWatchDogTimerElapsed);
                    }
                    // Assigned even when the mode is Off, in which case it may be null.
                    TaxisSite.WatchDogSvcSettings = settings.WatchDogSvcSettings;
                    try {
                        if (GetWatchDogMode() != TaxisDrvAPIWatchDogMode.Off) {
                            // Sends an initial Info report. A positive StateCode or an exception
                            // becomes a warning, and the response's BOSUserMessage is later stored
                            // in CurrentInitState.UserMessage.
                            Talterix.BosConnector.BosSetDataResponse resWatchDog = TaxisSite.ReportVychodzi(this.GetWatchDogMode(), this, taxisDriver.GetChduStoredInfo(), m.Info, 0, string.Empty);
                            if ((resWatchDog != null) && (resWatchDog.StateCode > 0)) {
                                initResult.AddWarning(TaxisDrvWarningCode.BadLocalDateTime, "WatchDog Code:" + resWatchDog.StateCode + ": " + resWatchDog.Message);
                            }
                            adminMsg = resWatchDog.GetValue("BOSUserMessage");
                        }
                    } catch (System.Exception wdEx) {
                        initResult.AddWarning(TaxisDrvWarningCode.BadLocalDateTime, "WatchDog Code:" + wdEx.Message);
                    }
                }
                // Rebuilds the exposed result so it includes every warning added after the earlier
                // snapshot.
                SetCurrentInitState(new TaxisDrvAPIInitResult(initResult));
                CurrentInitState.UserMessage = adminMsg;
                // aqv runs only when VytvoritDennuUzavierku is set, after the init state is final.
                if (settings.VytvoritDennuUzavierku) {
                    aqv();
                }
                TraceStatus("Overil som API", CurrentInitState, true);
                WriteTrace();
                this.iban = string.Empty;
                this.nazovUctu = string.Empty;
                // The certificate comes from the CHDU device when its port is open. The port is
                // first reopened when auto-disconnect is configured. Any exception there falls
                // back to the key store certificate. With no certificate, kverkomClient is left
                // unchanged.
                if (settings.KverkomSettings != null) {
                    object cert = null;
                    if (!string.IsNullOrEmpty(settings.KverkomSettings.IBAN)) {
                        this.iban = settings.KverkomSettings.IBAN;
                        this.nazovUctu = settings.KverkomSettings.NazovUctu;
                    }
                    try {
                        TaxisDrv.CHDU.ChduDriver driver = this.GetChduDriver();
                        if (driver != null) {
                            if (!driver.IsOpenPort && (drvSettings != null) && (drvSettings.ChduSettings != null) && drvSettings.ChduSettings.AutoDisconnect) {
                                driver.CheckConnection(true);
                            }
                            if (driver.IsOpenPort) {
                                cert = driver.ReadMessage(EMessageType.Certificate);
                            }
                        }
                    } catch (System.Exception) {
                        try {
                            TaxisDrv.WebClient.TaxisDrvKeyStore keyStore = taxisDriver.GetKeyStore(password, true);
                            if (keyStore != null) {
                                cert = keyStore.Certificate;
                            }
                        } catch (System.Exception) {
                        }
                    }
                    if (cert != null) {
                        this.kverkomClient = av.gn(settings.KverkomSettings, cert, this.password, this.dicCode, this.dkpCode);
                    }
                }
                return CurrentInitState;
            } finally {
                if (taxisDriver != null) {
                    taxisDriver.AutoCloseChduPort();
                }
            }
        }

/// <summary>
/// A null argument does nothing. Listed types are added or overwritten, and types missing from the
/// files object keep their previous paths.
/// </summary>
private void LoadConfigPaths(TaxisConfigurationFiles files) {
            if (files != null) {
                foreach (EConfigType typ in files.ConfigTypes) {
                    SetConfigPath(typ, files[typ]);
                }
            }
        }

private string GetConfigPath(EConfigType type) {
            if ((configPaths != null) && configPaths.ContainsKey(type)) {
                return configPaths[type];
            }
            return string.Empty;
        }

private void SetConfigPath(EConfigType type, string path) {
            if (configPaths == null) {
                configPaths = new System.Collections.Generic.Dictionary<EConfigType, string>();
            }
            if (configPaths.ContainsKey(type)) {
                configPaths[type] = path;
            } else {
                configPaths.Add(type, path);
            }
        }

/// <summary>
/// Checks only REST, WEB and POS and combines the flags whose files exist. For example, existing
/// REST and POS files give REST | POS. KASA is never included.
/// </summary>
private EConfigType GetExistingConfigTypes() {
            EConfigType res = EConfigType.None;
            string filePath = this.GetConfigPath(EConfigType.REST);
            if ((!string.IsNullOrEmpty(filePath)) && File.Exists(filePath)) {
                res |= EConfigType.REST;
            }
            filePath = this.GetConfigPath(EConfigType.WEB);
            if ((!string.IsNullOrEmpty(filePath)) && File.Exists(filePath)) {
                res |= EConfigType.WEB;
            }
            filePath = this.GetConfigPath(EConfigType.POS);
            if ((!string.IsNullOrEmpty(filePath)) && File.Exists(filePath)) {
                res |= EConfigType.POS;
            }
            return res;
        }

/// <summary>
/// Overwrites all three paths as given. An empty or null path makes later lookups treat that file
/// as missing.
/// </summary>
public void SetConfigPaths(string restConfigPath, string webConfigPath, string posConfigPath) {
            SetConfigPath(EConfigType.REST, restConfigPath);
            SetConfigPath(EConfigType.WEB, webConfigPath);
            SetConfigPath(EConfigType.POS, posConfigPath);
        }

/// <summary>
/// Needs a connected CHDU. Empty paths fall back to the stored config paths. For each requested
/// flag the file text is read. A missing file throws unless ignoreMissing is set, in which case
/// that flag is dropped. For example, REST | WEB with WEB missing sends only REST and WEB's empty
/// text.
/// </summary>
private SaveConfigStatus SaveConfigFiles(EConfigType configType, string restPath, string webPath, string posPath, string kasaPath, bool ignoreMissing) {
            TaxisDrv.TaxisDrvStatusResult st = taxisDriver.GetStatus();
            if (!st.IsConnectedChdu) {
                throw new TaxisDrvAPIException("CHDU nie je pripojené!");
            }
            if (string.IsNullOrEmpty(restPath)) {
                restPath = GetConfigPath(EConfigType.REST);
            }
            if (string.IsNullOrEmpty(webPath)) {
                webPath = GetConfigPath(EConfigType.WEB);
            }
            if (string.IsNullOrEmpty(posPath)) {
                posPath = GetConfigPath(EConfigType.POS);
            }
            if (string.IsNullOrEmpty(kasaPath)) {
                kasaPath = GetConfigPath(EConfigType.KASA);
            }
            string paramRest = string.Empty;
            string paramWeb = string.Empty;
            string paramPos = string.Empty;
            string paramKasa = string.Empty;
            EConfigType realConfigType = EConfigType.None;
            if ((configType & EConfigType.REST) == EConfigType.REST) {
                if ((!string.IsNullOrEmpty(restPath)) && File.Exists(restPath)) {
                    paramRest = File.ReadAllText(restPath);
                    realConfigType |= EConfigType.REST;
                } else {
                    if (!ignoreMissing) {
                        throw new TaxisDrvAPIException("Neexistuje konfiguračný súbor REST!");
                    }
                }
            }
            if ((configType & EConfigType.WEB) == EConfigType.WEB) {
                if ((!string.IsNullOrEmpty(webPath)) && File.Exists(webPath)) {
                    paramWeb = File.ReadAllText(webPath);
                    realConfigType |= EConfigType.WEB;
                } else {
                    if (!ignoreMissing) {
                        throw new TaxisDrvAPIException("Neexistuje konfiguračný súbor WEB!");
                    }
                }
            }
            if ((configType & EConfigType.POS) == EConfigType.POS) {
                if ((!string.IsNullOrEmpty(posPath)) && File.Exists(posPath)) {
                    paramPos = File.ReadAllText(posPath);
                    realConfigType |= EConfigType.POS;
                } else {
                    if (!ignoreMissing) {
                        throw new TaxisDrvAPIException("Neexistuje konfiguračný súbor POS!");
                    }
                }
            }
            if ((configType & EConfigType.KASA) == EConfigType.KASA) {
                if ((!string.IsNullOrEmpty(kasaPath)) && File.Exists(kasaPath)) {
                    paramKasa = File.ReadAllText(kasaPath);
                    realConfigType |= EConfigType.KASA;
                } else {
                    if (!ignoreMissing) {
                        throw new TaxisDrvAPIException("Neexistuje konfiguračný súbor KASA!");
                    }
                }
            }
            Talterix.BosConnector.BosSetDataResponse resp = TaxisSite.SendCHDUData(st.RegisterKey, st.ChduId, (int)realConfigType, paramRest, paramWeb, paramPos, paramKasa);
            DateTime dat = DateTime.MinValue;
            string sDat = resp.GetValue("SaveDateUTC");
            // A missing or unparseable SaveDateUTC leaves the date at MinValue.
            if ((!string.IsNullOrEmpty(sDat)) && (!DateTime.TryParse(sDat, out dat))) {
                dat = DateTime.MinValue;
            }
            // OK is true only for server state 0. The server's code and message are passed through
            // unchanged.
            if (resp != null) {
                return new SaveConfigStatus() {
                                OK = (resp.StateCode == 0),
                                ErrorCode = resp.StateCode,
                                Message = resp.Message,
                                Date = dat
                };
            }
            return new SaveConfigStatus() {
                            OK = false,
                            ErrorCode = -1,
                            Message = "Nepodarilo sa uložiť konfiguračné súbory!"
            };
        }

/// <summary>
/// Needs a connected CHDU and asks the server for the requested config types using the device's
/// register key and CHDU id.
/// </summary>
private Talterix.BosConnector.BosSetDataResponse DownloadConfigFiles(EConfigType configType) {
            TaxisDrv.TaxisDrvStatusResult st = taxisDriver.GetStatus();
            if (!st.IsConnectedChdu) {
                throw new TaxisDrvAPIException("CHDU nie je pripojené!");
            }
            return TaxisSite.GetConfigFiles(st.RegisterKey, st.ChduId, (int)configType);
        }

/// <summary>
/// Public wrapper over the driver's key store lookup, always passing true as the second argument.
/// </summary>
public TaxisDrv.WebClient.TaxisDrvKeyStore GetKeyStore(string keyStorePassword) {
            return taxisDriver.GetKeyStore(keyStorePassword, true);
        }

/// <summary>
/// Restores the field defaults and sets the statement type to Full. It also removes the trace
/// subscription, drops the printer settings, marks the object uninitialized and stops the CHDU
/// device.
/// </summary>
private void ResetState() {
            dkpCode = string.Empty;
            dicCode = string.Empty;
            this.NazovEKasy = string.Empty;
            this.IdEKasy = string.Empty;
            autoLoginOfflineDocuments = true;
            maxTimeDifference = 0;
            isDemo = false;
            password = string.Empty;
            kontrolovatHodnotyPlatidiel = true;
            this.finStatementType = ETypeFinantialStatement.Full;
            TaxisDrv.TaxisDrv.TraceEvent -= new TaxisDrv.TaxisDrv.TraceEventHandler(this.OnTraceEvent);
            printerSettings = null;
            isInitialized = false;
            if (taxisDriver != null) {
                StopChduDevice();
            }
        }

/// <summary>
/// Leaves the event args untouched when no printer URL is configured. Otherwise it POSTs a JSON
/// body holding the printer id to Url + "/GetReceiptPrinterStatus". The timeout is applied only
/// when positive. Any failure gives code -1, not ready, with the message and stack trace, and the
/// result is copied into the event args.
/// </summary>
private void OnCheckPrinterStatus(Object sender, TaxisDrv.CHDU.CheckPrinterStatusEventArgs e) {
            if (printerSettings == null) {
                return;
            }
            string wsUrl = printerSettings.Url + "/GetReceiptPrinterStatus";
            HttpWebRequest wReq = (HttpWebRequest)WebRequest.Create(wsUrl);
            if (printerSettings.Timeout > 0) {
                wReq.Timeout = printerSettings.Timeout;
            }
            PrinterPars pars = new PrinterPars();
            pars.id = e.Printer;
            string jsonPars = ap.fw(pars);
            string response = string.Empty;
            PrinterStatus st = null;
            try {
                wReq.Method = "POST";
                HttpWebResponse wResp = null;
                try {
                    byte[] byteArray = Encoding.UTF8.GetBytes(jsonPars);
                    wReq.ContentType = "application/json;";
                    wReq.ContentLength = byteArray.Length;
                    using (Stream dataStream = wReq.GetRequestStream()) {
                        dataStream.Write(byteArray, 0, byteArray.Length);
                    }
                    wResp = (HttpWebResponse)wReq.GetResponse();
                    using (StreamReader sr = new StreamReader(wResp.GetResponseStream())) {
                        response = sr.ReadToEnd();
                    }
                    st = ap.fw(response, typeof(PrinterStatus)) as PrinterStatus;
                } catch (System.Exception exRest) {
                    st = new PrinterStatus() {
                                    code = -1,
                                    isReady = false,
                                    message = exRest.Message + System.Environment.NewLine + exRest.StackTrace
                    };
                }
            } finally {
                WriteTrace();
            }
            if (st != null) {
                e.IsReady = st.isReady;
                e.Message = st.message;
                e.StatusCode = st.code;
            }
        }

private void OnWatchDogTimerElapsed(Object sender, System.Timers.ElapsedEventArgs e) {
            // Sends only when more than one interval has passed since the last successful send.
            // With a 60000 ms interval, a send 45 s ago skips this tick and one 61 s ago sends.
            // Other successful sends therefore push timer messages back.
            if ((System.DateTime.Now - this.watchDogLastSend).TotalMilliseconds > watchDogTimer.Interval) {
                SendWatchDog(m.WatchDog);
            }
        }

/// <summary>
/// Returns the driver's static CHDU driver, which is shared by all instances.
/// </summary>
private TaxisDrv.CHDU.ChduDriver GetChduDriver() {
            return TaxisDrv.TaxisDrv.ChduDriver;
        }

/// <summary>
/// Answers the driver's parameter requests. For LicencKey with LicenseKeySettings, it fetches the
/// licence from the server and returns its LicenciaId. A wrong value type or any exception returns
/// an empty string, and every other parameter name throws NotImplementedException.
/// </summary>
private object GetParamValue(TaxisDrv.SettingParamNames paramName, object paramValue) {
            switch (paramName) {
                case SettingParamNames.LicencKey:
                    if (paramValue is TaxisDrv.LicenseKeySettings lic) {
                        try {
                            TaxisDrvLicencia apiLic = TaxisSite.DajLicencnyKluc(lic.RegisterKey, lic.ChduId, lic.Dic, lic.Dkp, string.Empty, GetAssemblyVersion());
                            return apiLic.LicenciaId;
                        } catch (System.Exception) {
                            return string.Empty;
                        }
                    } else {
                        return string.Empty;
                    }
                default:
                    throw new System.NotImplementedException(string.Format("Typ parametra [{0}] nie je implementovaný.", paramName));
            }
        }

internal  void TraceError(string message) {
            TaxisDrv.TaxisDrv.TraceEventPars pars = new TaxisDrv.TaxisDrv.TraceEventPars();
            pars.Message = message;
            pars.EventType = TaxisDrv.TaxisDrv.TraceEventType.Error;
            this.OnTraceEvent(pars);
        }

internal void TraceWarning(string message) {
            TaxisDrv.TaxisDrv.TraceEventPars pars = new TaxisDrv.TaxisDrv.TraceEventPars();
            pars.Message = message;
            pars.EventType = TaxisDrv.TaxisDrv.TraceEventType.Warning;
            this.OnTraceEvent(pars);
        }

/// <summary>
/// A null status logs nothing. ErrorCode above 0 logs an error, otherwise WarningCode above 0 logs
/// a warning, and otherwise info is logged only when logInfo is set. For example, ErrorCode 0 with
/// WarningCode 3 logs a warning.
/// </summary>
internal void TraceStatus(string action, TaxisStatus status, bool logInfo) {
            if (status == null) {
                return ;
            }
            if (status.ErrorCode > 0) {
                this.TraceError(action + " - Chyba: " + status.ErrorCode + ": " + status.WarningCode + ": " + status.Message);
            } else {
                if (status.WarningCode > 0) {
                    this.TraceWarning(action + " - Varovanie: " + status.ErrorCode + ": " + status.WarningCode + ": " + status.Message);
                } else {
                    if (logInfo) {
                        this.TraceInfo(action + "] INFO: " + status.Message);
                    }
                }
            }
        }

internal void TraceInfo(string message) {
            TaxisDrv.TaxisDrv.TraceEventPars pars = new TaxisDrv.TaxisDrv.TraceEventPars();
            pars.Message = message;
            pars.EventType = TaxisDrv.TaxisDrv.TraceEventType.Info;
            this.OnTraceEvent(pars);
        }

internal void TraceDebug(string message) {
            TaxisDrv.TaxisDrv.TraceEventPars pars = new TaxisDrv.TaxisDrv.TraceEventPars();
            pars.Message = message;
            pars.EventType = TaxisDrv.TaxisDrv.TraceEventType.Debug;
            this.OnTraceEvent(pars);
        }

/// <summary>
/// Writes to the trace file only when a writer exists and the message is non-empty, adding any
/// exception's message. OnTrace is raised in every case.
/// </summary>
private void OnTraceEvent(TaxisDrv.TaxisDrv.TraceEventPars pars) {
            if ((this.traceWriter != null) && (!string.IsNullOrEmpty(pars.Message))) {
                if (pars.Exception != null) {
                    this.traceWriter.fr(pars.EventType, pars.Message + ": " + pars.Exception.Message);
                } else {
                    this.traceWriter.fr(pars.EventType, pars.Message);
                }
            }
            this.OnTrace(new TaxisDrvAPI.TaxisDrvAPITraceArgs(pars));
        }

/// <summary>
/// Does nothing when the shared CHDU driver is null.
/// </summary>
private void StopChduDevice() {
            TaxisDrv.CHDU.ChduDriver driver = this.GetChduDriver();
            if (driver != null) {
                driver.StopDevice();
            }
        }

/// <summary>
/// Runs ari(true) first and returns its status if that fails. It then requires a register key. When
/// the device reports a non-empty DIC, the new data's DIC must match it. The data is then loaded,
/// and on success the server is told through PoznacAU. Service exceptions are rethrown as API
/// exceptions.
/// </summary>
private TaxisDrvAPIInitResult LoadAuthData(string auXml, string auPassword) {
            TaxisDrv.TaxisDrvStatusResult st;
            string dic;
            TaxisDrv.WebClient.TaxisDrvKeyStore ks;
            TaxisDrv.TaxisDrvInitResult authRes = null;
            TaxisStatus vydajSt = this.ari(true);
            if (!vydajSt.OK) {
                return new TaxisDrvAPIInitResult(vydajSt);
            }
            st = taxisDriver.GetStatus();
            if (string.IsNullOrEmpty(st.RegisterKey)) {
                throw new TaxisDrvAPIException("Chyba registračný kľúč chdu, ktorým to môže byť overené na WS!");
            }
            dic = this.GetChduDriver().nh();
            if (!string.IsNullOrEmpty(dic)) {
                ks = TaxisDrv.WebClient.TaxisDrvKeyStore.LoadFromXml(auXml, auPassword);
                if (ks.DIC != dic) {
                    throw new TaxisDrvAPIException("Pokúšate sa o iné, ako je aktuálne DKP zariadenia:\nNovoNačítané:" + dic);
                }
            }
            authRes = taxisDriver.SetAuthData(auXml, auPassword);
            FixDemoInitResult(authRes);
            TaxisDrvAPIInitResult initRes = new TaxisDrvAPIInitResult(authRes);
            if (initRes.OK) {
                try {
                    // Status is read again after loading so the server receives the expiration
                    // date of the newly loaded authorization data.
                    st = taxisDriver.GetStatus();
                    TaxisSite.PoznacAU(st.RegisterKey, st.ChduId, st.ExpirationDate);
                } catch (TaxisDrvSvcException svcException) {
                    throw new TaxisDrvAPIException(svcException.Message);
                }
            }
            return initRes;
        }
    }
}
