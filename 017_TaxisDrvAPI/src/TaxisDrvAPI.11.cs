/*
 * Keeps one shared TaxisDrvAPI instance for the web application and initializes it from web.config
 * AppSettings. TaxisDrvAPICore takes a lock, rebuilds the settings object key by key and passes it
 * to Init, then caches the result so later callers can skip the lock. The parameter classes here
 * each pair a REST action string with the type its response is expected to have. The status
 * classes carry the fields of those responses on top of TaxisStatus. TaxisDrvAPIRestModule
 * rewrites incoming URLs under the API base path to the ping page or to a control file, and
 * answers 404 for other shapes.
 */
using System;
using System.Configuration;
using System.Diagnostics;
using System.Web;
using System.Xml.Serialization;
using TaxisDrv;

namespace TaxisDrvAPI
{
    /// <summary>
    /// Static entry point for callers. Every public method passes through getInitResult, so the
    /// first call, or any call with reinitialize set, does the whole configuration read and Init
    /// under the lock.
    /// </summary>
    public class TaxisDrvAPICore
    {
        /// <summary>
        /// Created when the type loads and never replaced, so every caller gets the same object. It
        /// also serves as the lock that serializes initialization.
        /// </summary>
        static TaxisDrvAPI instance = new TaxisDrvAPI();

        /// <summary>
        /// Assigned when the type loads, so it is non-null before any initialization has run.
        /// </summary>
        private static TaxisDevices deviceInfo = new TaxisDevices(instance);

        /// <summary>
        /// Result of the last Init call. It stays null until getInitResult has run Init once, and
        /// the fast path returns it only while the instance is Ready.
        /// </summary>
        private static TaxisDrvAPIInitResult initResult = null;

        /// <summary>
        /// The apiPassword value passed here is only a fallback. getInitResult already prefers that
        /// key and uses the argument only when the key is empty. Returns null when the result is
        /// missing or not OK. Exceptions thrown during initialization, such as a missing pkp, reach
        /// the caller.
        /// </summary>
        public static TaxisDrvAPI GetCurrentAPI(Boolean reinitialize)
        {
            TaxisDrvAPIInitResult result = getInitResult(reinitialize, ConfigurationSettings.AppSettings["apiPassword"]);
            if (result == null || !result.OK)
                return null;
            else
                return instance;
        }

        /// <summary>
        /// The caller's heslo is used only when apiPassword in AppSettings is empty. When that key
        /// is set, the argument has no effect on the password sent to Init.
        /// </summary>
        public static TaxisDrvAPI GetCurrentAPI(Boolean reinitialize, String heslo)
        {
            TaxisDrvAPIInitResult result = getInitResult(reinitialize, heslo);
            if (result == null || !result.OK)
                return null;
            else
                return instance;
        }

        /// <summary>
        /// Initialization is attempted only when deviceInfo is null. Otherwise the existing wrapper
        /// is returned as is, whether or not the API has been initialized.
        /// </summary>
        public static TaxisDevices GetCurrentDevices(String heslo)
        {
            if (deviceInfo == null)
            {
                TaxisDrvAPIInitResult result = getInitResult(false, heslo);
                if (result == null || !result.OK)
                {
                    // Returns null instead of throwing when initialization reports a result that
                    // is not OK.
                    return null;
                }
            }

            return deviceInfo;
        }

        /// <summary>
        /// Returns its input unchanged. The password given to Init as Heslo passes through here.
        /// </summary>
        private static String getApiHeslo(String _vstup)
        {
            return _vstup;
        }

        /// <summary>
        /// Uses double-checked locking. A lock-free fast path serves a cached result, and the lock
        /// section re-checks Ready before reading configuration and calling Init. Returns the
        /// cached or new result, or throws when Init leaves the instance not Ready.
        /// </summary>
        private static TaxisDrvAPIInitResult getInitResult(Boolean reinitialize, String heslo)
        {
            // The fast path needs all three conditions. After a failed Init, initResult is set but
            // Ready is false, so the next call goes back into the lock and retries.
            if (instance.Ready && (!reinitialize) && (initResult != null))
                return initResult;

            // A thread that waited here re-checks Ready below. Once the first thread has
            // initialized, the waiting threads skip the work unless they asked to reinitialize.
            lock (instance)
            {
                // Only this branch reads configuration. When it is skipped, the method falls
                // through and returns the cached initResult.
                if ((!instance.Ready) || (reinitialize))
                {
                    String _DKP = ConfigurationSettings.AppSettings["pkp"];
                    String _DIC = ConfigurationSettings.AppSettings["dic"];
                    // ic and company are optional and fall back to pkp. For example, with pkp set
                    // and ic empty, IdEKasy receives the pkp value.
                    String _IDEKasy = ConfigurationSettings.AppSettings["ic"];
                    if (String.IsNullOrEmpty(_IDEKasy))
                        _IDEKasy = _DKP;
                    String _NazovEKasy = ConfigurationSettings.AppSettings["company"];
                    if (String.IsNullOrEmpty(_NazovEKasy))
                        _NazovEKasy = _DKP;

                    // apiPassword from configuration takes precedence. The heslo argument fills in
                    // only when the key is missing or empty.
                    String _Heslo = ConfigurationSettings.AppSettings["apiPassword"];
                    if (String.IsNullOrEmpty(_Heslo))
                        _Heslo = heslo;
                    String _PrintTemplatesPath = ConfigurationSettings.AppSettings["wwwTemplatesFolder"];
                    // The fallback resolves a path relative to the application root through
                    // HttpContext.Current, so it needs an active request.
                    if (String.IsNullOrEmpty(_PrintTemplatesPath))
                        _PrintTemplatesPath = HttpContext.Current.Server.MapPath("~/" + TaxisDrvAPISvc.PrintTemplatesRelPath);
                    // Uses HttpContext.Current with no null check, so this line runs only within a
                    // request context.
                    String _TaxisPath = HttpContext.Current.Server.MapPath("~/" + TaxisDrvAPISvc.BinRelPath);
                    String configFile = "taxisdrvapi.config";
                    // The checks come after the paths have been resolved. Missing pkp or dic
                    // throws a plain Exception. A missing password throws TaxisDrvAPIException
                    // with code 5005, which callers can tell apart by ErrorCode.
                    if (String.IsNullOrEmpty(_DKP))
                        throw new Exception("pkp is missing in web.config");
                    if (String.IsNullOrEmpty(_DIC))
                        throw new Exception("dic is missing in web.config");
                    if (String.IsNullOrEmpty(_Heslo))
                        throw new TaxisDrvAPIException(5005, "api password is missing in web.config");

                    String _ChduPortName = ConfigurationSettings.AppSettings["ChduPortName"];
                    String _ChduBackupPath = ConfigurationSettings.AppSettings["ChduBackupPath"];
                    // An absent TraceFile key becomes an empty string, never null.
                    String _TraceFile = ConfigurationSettings.AppSettings["TraceFile"] ?? String.Empty;

                    // Convert.ToInt32 throws FormatException on non-numeric text. The same holds
                    // for every integer key parsed below.
                    int _TraceLevel = 0;
                    if (!string.IsNullOrEmpty(ConfigurationSettings.AppSettings["TraceLevel"]))
                        _TraceLevel = Convert.ToInt32(ConfigurationSettings.AppSettings["TraceLevel"]);

                    bool _autoLoginOfflineDocuments = true;
                    // Convert.ToBoolean accepts "true" or "false" in any letter case and throws
                    // FormatException on anything else, such as "1" or "yes".
                    if (!string.IsNullOrEmpty(ConfigurationSettings.AppSettings["AutoLoginOfflineDocuments"]))
                        _autoLoginOfflineDocuments = Convert.ToBoolean(ConfigurationSettings.AppSettings["AutoLoginOfflineDocuments"]);

                    bool _KontrolovatHodnotyPlatidiel = true;
                    if (!string.IsNullOrEmpty(ConfigurationSettings.AppSettings["KontrolovatHodnotyPlatidiel"]))
                        _KontrolovatHodnotyPlatidiel = Convert.ToBoolean(ConfigurationSettings.AppSettings["KontrolovatHodnotyPlatidiel"]);

                    TaxisDrvAPIWatchDogSvcSettings watchDogSettings = null;

                    TaxisDrvAPIWatchDogMode watchDogApiMode = TaxisDrvAPIWatchDogMode.Off;
                    // Enum.Parse here is case-sensitive. It accepts a member name or a numeric
                    // string and throws ArgumentException for an unknown name.
                    if (!string.IsNullOrEmpty(ConfigurationSettings.AppSettings["WatchDog"]))
                        watchDogApiMode = (TaxisDrvAPIWatchDogMode)Enum.Parse(typeof(TaxisDrvAPIWatchDogMode), ConfigurationSettings.AppSettings["WatchDog"]);

                    TaxisDrvAPIWatchDogEvent watchDogEvent = TaxisDrvAPIWatchDogEvent.Off;
                    if (!string.IsNullOrEmpty(ConfigurationSettings.AppSettings["WatchDogEvent"]))
                        watchDogEvent = (TaxisDrvAPIWatchDogEvent)Enum.Parse(typeof(TaxisDrvAPIWatchDogEvent), ConfigurationSettings.AppSettings["WatchDogEvent"]);

                    int watchDogTimer = 0;
                    if (!string.IsNullOrEmpty(ConfigurationSettings.AppSettings["WatchDogTimerSec"]))
                        watchDogTimer = Convert.ToInt32(ConfigurationSettings.AppSettings["WatchDogTimerSec"]);

                    String watchDogApiSvcUrl = ConfigurationSettings.AppSettings["WatchDogUrl"];
                    String watchDogApiSvcPassword = ConfigurationSettings.AppSettings["WatchDogPass"];
                    String watchDogApiSvcUserName = ConfigurationSettings.AppSettings["WatchDogUser"];
                    // Setting WatchDogUrl or WatchDogPass forces CustomUrl mode, which overrides
                    // the WatchDog key. Setting WatchDogUser alone does not. Missing parts of the
                    // triple become empty strings, so none of the three settings values is null.
                    if ((!string.IsNullOrEmpty(watchDogApiSvcUrl)) || (!string.IsNullOrEmpty(watchDogApiSvcPassword)))
                    {
                        watchDogApiMode = TaxisDrvAPIWatchDogMode.CustomUrl;
                        watchDogSettings = new TaxisDrvAPIWatchDogSvcSettings();
                        watchDogSettings.Url = watchDogApiSvcUrl ?? String.Empty;
                        watchDogSettings.Login = watchDogApiSvcUserName ?? String.Empty;
                        watchDogSettings.Password = watchDogApiSvcPassword ?? String.Empty;
                    }

                    // Sets a static default on DisplayPort on every initialization. The raw value
                    // is passed through, and it may be null when the key is absent.
                    DisplayPort.SetDefaultPortUrl(ConfigurationSettings.AppSettings["DisplayPortUrl"]);

                    EAutoConnectChduMode autoConnectChdu = EAutoConnectChduMode.Disable;
                    if (!String.IsNullOrEmpty(ConfigurationSettings.AppSettings["AutoConnectChdu"]))
                        autoConnectChdu = (EAutoConnectChduMode)Enum.Parse(typeof(EAutoConnectChduMode), ConfigurationSettings.AppSettings["AutoConnectChdu"]);

                    Boolean autoDisconnectChdu = false;
                    if (!String.IsNullOrEmpty(ConfigurationSettings.AppSettings["AutoDisconnectChdu"]))
                        autoDisconnectChdu = Convert.ToBoolean(ConfigurationSettings.AppSettings["AutoDisconnectChdu"]);

                    Boolean checkChduSerialNumber = true;
                    if (!String.IsNullOrEmpty(ConfigurationSettings.AppSettings["CheckChduSerialNumber"]))
                        checkChduSerialNumber = Convert.ToBoolean(ConfigurationSettings.AppSettings["CheckChduSerialNumber"]);

                    String reconnectChduCommand = ConfigurationSettings.AppSettings["ReconnectChduCommand"];
                    int reconnectChduCommandTimeout = 0;
                    if (!String.IsNullOrEmpty(ConfigurationSettings.AppSettings["ReconnectChduCommandTimeout"]))
                        reconnectChduCommandTimeout = Convert.ToInt32(ConfigurationSettings.AppSettings["ReconnectChduCommandTimeout"]);

                    int reconnectChduCommandSleep = 0;
                    if (!String.IsNullOrEmpty(ConfigurationSettings.AppSettings["ReconnectChduCommandSleep"]))
                        reconnectChduCommandSleep = Convert.ToInt32(ConfigurationSettings.AppSettings["ReconnectChduCommandSleep"]);

                    // AllMessage is used when RepairChduMode is absent.
                    ERepairChduMode repairChduMode = ERepairChduMode.AllMessage;
                    if (!String.IsNullOrEmpty(ConfigurationSettings.AppSettings["RepairChduMode"]))
                        repairChduMode = (ERepairChduMode)Enum.Parse(typeof(ERepairChduMode), ConfigurationSettings.AppSettings["RepairChduMode"]);

                    Boolean checkChduExecutingCommand = true;
                    if (!String.IsNullOrEmpty(ConfigurationSettings.AppSettings["CheckChduExecutingCommand"]))
                        checkChduExecutingCommand = Convert.ToBoolean(ConfigurationSettings.AppSettings["CheckChduExecutingCommand"]);

                    // The timeout has a floor of 2000. A value of "500" becomes 2000, "5000" stays
                    // 5000, and an absent key also gives 2000.
                    int _fsServiceTimeout = 2000;
                    if (!String.IsNullOrEmpty(ConfigurationSettings.AppSettings["FsServiceTimeout"]))
                    {
                        _fsServiceTimeout = Convert.ToInt32(ConfigurationSettings.AppSettings["FsServiceTimeout"]);
                        if (_fsServiceTimeout < 2000)
                            _fsServiceTimeout = 2000;
                    }

                    // Defaults to 4200 and, unlike FsServiceTimeout, is neither clamped nor
                    // range-checked.
                    int maxAuTimeDifference = 4200;
                    if (!String.IsNullOrEmpty(ConfigurationSettings.AppSettings["MaxTimeDifference"]))
                    {
                        maxAuTimeDifference = Convert.ToInt32(ConfigurationSettings.AppSettings["MaxTimeDifference"]);
                    }

                    ETypeCheckAU typeCheckAu = ETypeCheckAU.Expirating;
                    if (!String.IsNullOrEmpty(ConfigurationSettings.AppSettings["TypeAU"]))
                    {
                        typeCheckAu = (ETypeCheckAU)Enum.Parse(typeof(ETypeCheckAU), ConfigurationSettings.AppSettings["TypeAU"]);
                    }

                    ETypeFinantialStatement typeFinantialReport = ETypeFinantialStatement.Full;
                    if (!String.IsNullOrEmpty(ConfigurationSettings.AppSettings["TypeDennaUzavierka"]))
                    {
                        typeFinantialReport = (ETypeFinantialStatement)Enum.Parse(typeof(ETypeFinantialStatement), ConfigurationSettings.AppSettings["TypeDennaUzavierka"]);
                    }

                    TaxisKverkomSettings kverkomSettings = null;
                    // The settings object exists only when EnableKverkom parses to true. A false
                    // or absent key leaves it null for Init. Each sub-key below overrides a
                    // property only when it is non-empty, so the object's own defaults stay in
                    // place otherwise.
                    if (!string.IsNullOrEmpty(ConfigurationSettings.AppSettings["EnableKverkom"]) && System.Convert.ToBoolean(ConfigurationSettings.AppSettings["EnableKverkom"]))
                    {
                        kverkomSettings = new TaxisKverkomSettings();

                        if (!string.IsNullOrEmpty(ConfigurationSettings.AppSettings["KverkomTimeout"]))
                        {
                            kverkomSettings.Timeout = Convert.ToInt32(ConfigurationSettings.AppSettings["KverkomTimeout"]);
                        }
                        if (!string.IsNullOrEmpty(ConfigurationSettings.AppSettings["KverkomRestTimeout"]))
                        {
                            kverkomSettings.RestTimeout = Convert.ToInt32(ConfigurationSettings.AppSettings["KverkomRestTimeout"]);
                        }
                        if (!string.IsNullOrEmpty(ConfigurationSettings.AppSettings["KverkomTypOverenia"]))
                        {
                            ETypOvereniaPlatby typOverenia = (ETypOvereniaPlatby)Enum.Parse(typeof(ETypOvereniaPlatby), ConfigurationSettings.AppSettings["KverkomTypOverenia"]);
                            // A parsed value of Default is not assigned, which leaves the property
                            // as the settings object set it.
                            if (typOverenia != ETypOvereniaPlatby.Default)
                            {
                                kverkomSettings.TypOverenia = typOverenia;
                            }
                        }
                        if (!string.IsNullOrEmpty(ConfigurationSettings.AppSettings["KverkomLog"]))
                        {
                            kverkomSettings.Log = ConfigurationSettings.AppSettings["KverkomLog"];
                        }
                        if (!string.IsNullOrEmpty(ConfigurationSettings.AppSettings["KverkomZdroj"]))
                        {
                            kverkomSettings.Zdroj = ConfigurationSettings.AppSettings["KverkomZdroj"];
                        }
                        if (!string.IsNullOrEmpty(ConfigurationSettings.AppSettings["KverkomIBAN"]))
                        {
                            kverkomSettings.IBAN = ConfigurationSettings.AppSettings["KverkomIBAN"];
                        }
                        if (!string.IsNullOrEmpty(ConfigurationSettings.AppSettings["KverkomNazovUctu"]))
                        {
                            kverkomSettings.NazovUctu = ConfigurationSettings.AppSettings["KverkomNazovUctu"];
                        }
                        if (!string.IsNullOrEmpty(ConfigurationSettings.AppSettings["KverkomMqttClientId"]))
                        {
                            kverkomSettings.MqttClientId = ConfigurationSettings.AppSettings["KverkomMqttClientId"];
                        }
                        if (!string.IsNullOrEmpty(ConfigurationSettings.AppSettings["KverkomDebug"]))
                        {
                            kverkomSettings.Debug = ConfigurationSettings.AppSettings["KverkomDebug"];
                        }
                    }

                    // An absent UpdatesUrl becomes an empty string.
                    String updateServerUrl = ConfigurationSettings.AppSettings["UpdatesUrl"] ?? String.Empty;

                    String _TaxisPath2 = String.Empty;
                    // Unlike _TaxisPath above, this is guarded. Outside a request the value stays
                    // empty instead of failing.
                    if (HttpContext.Current != null)
                        _TaxisPath2 = HttpContext.Current.Server.MapPath("~/bin/TaxisDrv");

                    String heslo2 = getApiHeslo(_Heslo);

                    // ConfigFile joins _TaxisPath and taxisdrvapi.config with a backslash. Both
                    // CreateBackupFiles and CreateRestoreFile turn on only when ChduBackupPath is
                    // non-empty. With an empty path, both are false.
                    initResult = instance.Init(
                        new TaxisDrvAPISettings()
                        {
                            DKP = _DKP,
                            Heslo = heslo2,
                            DIC = _DIC,
                            PrintTemplatesPath = _PrintTemplatesPath,
                            ChduSettings = new TaxisDrvApiChduSettings()
                            {
                                ConfigFile = _TaxisPath + "\\" + configFile,
                                PortName = _ChduPortName,
                                BackupPath = _ChduBackupPath,
                                CreateBackupFiles = !String.IsNullOrEmpty(_ChduBackupPath),
                                CreateRestoreFile = !String.IsNullOrEmpty(_ChduBackupPath),
                                AutoConnect = autoConnectChdu,
                                ReconnectConnectionCommand = reconnectChduCommand,
                                ReconnectConnectionCommandTimeout = reconnectChduCommandTimeout,
                                ReconnectConnectionCommandSleep = reconnectChduCommandSleep,
                                AutoDisconnect = autoDisconnectChdu,
                                CheckSerialNumber = checkChduSerialNumber,
                                CheckExecutingCommand = checkChduExecutingCommand,
                                RepairChduMode = repairChduMode
                            },
                            WatchDogMode = watchDogApiMode,
                            WatchDogSvcSettings = watchDogSettings,
                            WatchDogEvent = watchDogEvent,
                            WatchDogTimer = watchDogTimer,
                            TraceFile = _TraceFile,
                            TraceLevel = _TraceLevel,
                            AutoLoginOfflineDocuments = _autoLoginOfflineDocuments,
                            NazovEKasy = _NazovEKasy,
                            IdEKasy = _IDEKasy,
                            KontrolovatHodnotyPlatidiel = _KontrolovatHodnotyPlatidiel,
                            FsServiceTimeout = _fsServiceTimeout,
                            KontrolaAu = typeCheckAu,
                            MaxTimeDifference = maxAuTimeDifference,
                            TypDennejUzavierky = typeFinantialReport,
                            UpdateServerUrl = updateServerUrl,
                            TaxisPath = _TaxisPath2,
                            KverkomSettings = kverkomSettings
                        });

                    // initResult is already stored at this point. The thrown message comes from
                    // it, and the next call retries because Ready is false.
                    if (!instance.Ready)
                        throw new Exception(initResult.Message);

                    // Replaces the device wrapper with one built on the newly initialized
                    // instance. The replacement happens only when the field already holds a
                    // wrapper.
                    if (deviceInfo != null)
                        deviceInfo = new TaxisDevices(instance);
                }
            }

            // Reached both after a fresh Init and when another thread had already initialized. It
            // throws only if nothing was ever cached, for example when the instance reports Ready
            // without Init having run through this method.
            if (initResult == null)
                throw new Exception("Unknown init status!");
            else
                return initResult;
        }
    }

    /// <summary>
    /// Request parameters for the "info" action. A document can be selected by block id, by number
    /// with year and month, by CHDU identifier, by external id, or within a date range.
    /// </summary>
    public class TaxisDrvAPIDokladInfoPars : IRestApiParams
    {
        private long _blockId;
        private int _cisloDokladu;
        private int _rok;
        private int _mesiac;
        private String _chduIdentifikator;
        private String _externeId;

        private DateTime _datumOd;
        private DateTime _datumDo;

        /// <summary>
        /// The default range runs from DateTime.MinValue to DateTime.MaxValue, so a request that
        /// sets neither bound spans every representable date.
        /// </summary>
        public TaxisDrvAPIDokladInfoPars()
        {
            this.DatumOd = DateTime.MinValue;
            this.DatumDo = DateTime.MaxValue;
        }

        public long BlockId
        {
            get
            {
                return _blockId;
            }
            set
            {
                _blockId = value;
            }
        }

        public int CisloDokladu
        {
            get
            {
                return _cisloDokladu;
            }
            set
            {
                _cisloDokladu = value;
            }
        }

        public int Rok
        {
            get
            {
                return _rok;
            }
            set
            {
                _rok = value;
            }
        }

        public int Mesiac
        {
            get
            {
                return _mesiac;
            }
            set
            {
                _mesiac = value;
            }
        }

        public String ChduIdentifikator
        {
            get
            {
                return _chduIdentifikator;
            }
            set
            {
                _chduIdentifikator = value;
            }
        }

        public String ExterneId
        {
            get
            {
                return _externeId;
            }
            set
            {
                _externeId = value;
            }
        }

        public DateTime DatumOd
        {
            get
            {
                return _datumOd;
            }
            set
            {
                _datumOd = value;
            }
        }

        public DateTime DatumDo
        {
            get
            {
                return _datumDo;
            }
            set
            {
                _datumDo = value;
            }
        }

        /// <summary>
        /// Pairs the action string with the response type returned below. Both must match the
        /// status class the server sends back.
        /// </summary>
        public string GetRestAction()
        {
            return "info";
        }

        public Type GetResponseType()
        {
            return typeof(TaxisDrvAPIDokladInfoStatus);
        }
    }

    /// <summary>
    /// Response to the "info" action. OK, ErrorCode and Message come from TaxisStatus. The
    /// remaining properties describe the document that was found.
    /// </summary>
    public class TaxisDrvAPIDokladInfoStatus : TaxisStatus
    {
        private String _ExterneCislo;
        private decimal _Total;
        private String _TypDokladu;
        private decimal _HodnotaDokladu;
        private int _CisloDokladu;
        private DateTime _Datum;
        private String _QRCode;
        private String _UniqueBlockIdentifier;
        private String _ReceiptId;
        private String _Okp;

        public TaxisDrvAPIDokladInfoStatus()
        {
        }

        /// <summary>
        /// Internal constructor that lets the library build a failed status from an exception
        /// through TaxisStatus.
        /// </summary>
        internal TaxisDrvAPIDokladInfoStatus(Exception _exception)
            : base(_exception)
        {
        }

        public String ExterneCislo
        {
            get
            {
                return _ExterneCislo;
            }
            set
            {
                _ExterneCislo = value;
            }
        }

        public decimal Total
        {
            get
            {
                return _Total;
            }
        
            set
            {
                _Total = value;
            }
        }

        public String TypDokladu
        {
            get
            {
                return _TypDokladu;
            }
        
            set
            {
                _TypDokladu = value;
            }
        }

        public decimal HodnotaDokladu
        {
            get
            {
                return _HodnotaDokladu;
            }
        
            set
            {
                _HodnotaDokladu = value;
            }
        }

        public int CisloDokladu
        {
            get
            {
                return _CisloDokladu;
            }
        
            set
            {
                _CisloDokladu = value;
            }
        }

        public DateTime Datum
        {
            get
            {
                return _Datum;
            }

            set
            {
                _Datum = value;
            }
        }
    
    
        public String QRCode
        {
            get
            {
                return _QRCode;
            }
        
            set
            {
                _QRCode = value;
            }
        }
    
    
        public String UniqueBlockIdentifier
        {
            get
            {
                return _UniqueBlockIdentifier;
            }
        
            set
            {
                _UniqueBlockIdentifier = value;
            }
        }
    
        public String ReceiptId
        {
            get
            {
                return _ReceiptId;
            }
        
            set
            {
                _ReceiptId = value;
            }
        }
    
        public String Okp
        {
            get
            {
                return _Okp;
            }
        
            set
            {
                _Okp = value;
            }
        }
    
    }

    /// <summary>
    /// Exception that carries a numeric ErrorCode. The constructors without a code use 5000, and
    /// initialization uses 5005 for a missing password.
    /// </summary>
    public class TaxisDrvAPIException : Exception
    {
        private int _errorCode;

        public TaxisDrvAPIException(String message) : base(message)
        {
            Init(5000);
        }

        public TaxisDrvAPIException(String message, Exception innerException) : base(message, innerException)
        {
            Init(5000);
        }

        public TaxisDrvAPIException(int errorCode, String message, Exception innerException) : base(message, innerException)
        {
            Init(errorCode);
        }

        public TaxisDrvAPIException(int errorCode, String message) : base(message)
        {
            Init(errorCode);
        }

        /// <summary>
        /// Read-only. It is set once through Init by whichever constructor ran.
        /// </summary>
        public int ErrorCode
        {
            get
            {
                return _errorCode;
            }
        }

        /// <summary>
        /// Shared by all four constructors, so the code assignment lives in one place.
        /// </summary>
        private void Init(int errorCode)
        {
            this._errorCode = errorCode;
        }
    }

    /// <summary>
    /// Result of initializing the API. Three constructors stamp VerziaAPI from
    /// TaxisDrvAPI.VerziaAPI. The one built from TaxisDrvInitResult copies only the status fields
    /// and leaves VerziaAPI null.
    /// </summary>
    public class TaxisDrvAPIInitResult : TaxisStatus
    {
        private string _UserMessage;
        private string _Verzia;
        private string _VerziaAPI;

        public TaxisDrvAPIInitResult()
        {
            this.VerziaAPI = TaxisDrvAPI.VerziaAPI;
        }

        internal TaxisDrvAPIInitResult(Exception _exception)
            : base(_exception)
        {
            this.VerziaAPI = TaxisDrvAPI.VerziaAPI;
        }

        internal TaxisDrvAPIInitResult(TaxisStatus _taxisstatus)
            : base(_taxisstatus)
        {
            this.VerziaAPI = TaxisDrvAPI.VerziaAPI;
        }

        /// <summary>
        /// Copies ErrorCode, WarningCode, Message and OK from the driver result. UserMessage,
        /// Verzia and VerziaAPI are not set.
        /// </summary>
        internal TaxisDrvAPIInitResult(TaxisDrvInitResult _taxisDrvInitResult)
        {
            this.ErrorCode = _taxisDrvInitResult.ErrorCode;
            this.WarningCode = _taxisDrvInitResult.WarningCode;
            this.Message = _taxisDrvInitResult.Message;
            this.OK = _taxisDrvInitResult.OK;
        }

        public string UserMessage
        {
            get
            {
                return _UserMessage;
            }
            set
            {
                _UserMessage = value;
            }
        }

        public string Verzia
        {
            get
            {
                return _Verzia;
            }

            set
            {
                _Verzia = value;
            }
        }

        public string VerziaAPI
        {
            get
            {
                return _VerziaAPI;
            }

            set
            {
                _VerziaAPI = value;
            }
        }
    }

    /// <summary>
    /// XmlRoot makes XmlSerializer write and read this type under the element name KopiaDokladu
    /// instead of the class name.
    /// </summary>
    [XmlRoot("KopiaDokladu")]
    public class TaxisDrvAPIKopiaPars : IRestApiParams
    {
        private long _blockId;
        private int _cisloDokladu;
        private int _rok;
        private int _mesiac;
        private String _chduIdentifikator;
        private String _externeId;
        /// <summary>
        /// Stored under the name _tlac but exposed as the TlacVystup property.
        /// </summary>
        private TlacVystup _tlac;
        private String _printer;

        public TlacVystup TlacVystup
        {
            get
            {
                return _tlac;
            }
            set
            {
                _tlac = value;
            }
        }

        /// <summary>
        /// Under default Newtonsoft settings, this property appears in JSON as lowercase "printer",
        /// while the other properties keep their own names.
        /// </summary>
        [Newtonsoft.Json.JsonProperty("printer")]
        public string Printer
        {
            get
            {
                return this._printer;
            }
            set
            {
                this._printer = value;
            } 
        }

        public long BlockId
        {
            get
            {
                return _blockId;
            }
            set
            {
                _blockId = value;
            }
        }

        public int CisloDokladu
        {
            get
            {
                return _cisloDokladu;
            }
            set
            {
                _cisloDokladu = value;
            }
        }

        public int Rok
        {
            get
            {
                return _rok;
            }
            set
            {
                _rok = value;
            }
        }

        public int Mesiac
        {
            get
            {
                return _mesiac;
            }
            set
            {
                _mesiac = value;
            }
        }

        public String ChduIdentifikator
        {
            get
            {
                return _chduIdentifikator;
            }
            set
            {
                _chduIdentifikator = value;
            }
        }

        public String ExterneId
        {
            get
            {
                return _externeId;
            }
            set
            {
                _externeId = value;
            }
        }

        /// <summary>
        /// Action for reprinting a copy of a document. Its response is TaxisDrvAPIKopiaStatus,
        /// whose HTML holds the rendered output.
        /// </summary>
        public string GetRestAction()
        {
            return "kopia";
        }

        public Type GetResponseType()
        {
            return typeof(TaxisDrvAPIKopiaStatus);
        }
    }

    /// <summary>
    /// Response to the "kopia" action. When it is built from a print result, HTML is read from that
    /// result and not from the stored field.
    /// </summary>
    public class TaxisDrvAPIKopiaStatus : TaxisStatus
    {
        /// <summary>
        /// OK is derived from the code. ErrorCode 0 gives OK true, and any other value, negative
        /// ones included, gives false.
        /// </summary>
        internal TaxisDrvAPIKopiaStatus(TaxisDrv.TaxisDrvPrintResult _printResult)
        {
            this._printResult = _printResult;

            this.OK = (_printResult.ErrorCode == 0);
            this.ErrorCode = _printResult.ErrorCode;
            this.Message = _printResult.Message;
        }

        public TaxisDrvAPIKopiaStatus()
        {
        }

        /// <summary>
        /// Null after the public constructor, which makes HTML fall back to _HTML. This matters
        /// when an instance is rebuilt by deserialization.
        /// </summary>
        TaxisDrv.TaxisDrvPrintResult _printResult = null;

        private String _HTML = String.Empty;

        /// <summary>
        /// The getter prefers the print result's HTML. The setter writes only _HTML, so after the
        /// internal constructor a value assigned here is not returned by get.
        /// </summary>
        public String HTML
        {
            get
            {
                if (_printResult != null)
                    return _printResult.HTML;
                else
                    return _HTML;
            }
            set
            {
                _HTML = value;
            }
        }
    }

    /// <summary>
    /// Parameters for the "odoslineodoslane" action. The response is an array of
    /// TaxisDrvAPISendStatus.
    /// </summary>
    public class TaxisDrvAPIOdosliNeodoslaneParams : IRestApiParams
    {
        public TaxisDrvAPIOdosliNeodoslaneParams()
        {
            // Timeout starts at 2000. Unlike FsServiceTimeout, no floor is enforced here.
            this.Timeout = 2000;
        }

        private int _timeout;

        public int Timeout
        {
            get
            {
                return _timeout;
            }
            set
            {
                _timeout = value;
            }
        }

        public string GetRestAction()
        {
            return "odoslineodoslane";
        }

        public Type GetResponseType()
        {
            return typeof(TaxisDrvAPISendStatus[]);
        }

    }

    /// <summary>
    /// HTTP module that maps URLs of the form base/version/name onto server pages before ASP.NET
    /// selects a handler.
    /// </summary>
    public class TaxisDrvAPIRestModule : IHttpModule
    {
        /// <summary>
        /// Computed once per module instance from TaxisDrvAPISvc.BaseUrl with a leading slash
        /// added.
        /// </summary>
        String baseUrl = "/" + TaxisDrvAPISvc.BaseUrl;

        public void Dispose()
        {
        }

        public void Init(HttpApplication context)
        {
            // Runs on BeginRequest, so the rewritten path decides which page or handler serves the
            // request.
            context.BeginRequest += new EventHandler(HandleBeginRequest);
        }

        private void HandleBeginRequest(object sender, EventArgs e)
        {
            // RawUrl includes any query string, so query text stays in the last segment after the
            // split. The whole URL is lowercased, so matching is case-insensitive.
            String path = HttpContext.Current.Request.RawUrl.ToLower();
            // IndexOf finds the base path anywhere in the URL, not only at its start. The
            // remainder after the first match is what gets split.
            int urlIndex = path.IndexOf(baseUrl);

            if (urlIndex > -1)
            {
                path = path.Substring(urlIndex + baseUrl.Length);
                // Empty segments are dropped, so doubled or trailing slashes do not change the
                // count. For the base path followed by /v2/status/, the segments are v2 and
                // status.
                string[] parts = path.Split(new char[] { '/' }, StringSplitOptions.RemoveEmptyEntries);

                if (parts.Length == 2)
                {
                    // The version segment is stored in a static on TaxisDrvAPISvc. Concurrent
                    // requests share and overwrite this single value.
                    TaxisDrvAPISvc.ApiVer = parts[0];

                    // common user controls
                    String controlFile = "Controls/" + parts[1];

                    String rewritePath = String.Empty;
                    // PingSvc is lowercased before comparing because the path was lowercased
                    // above. The ping name goes to the aspx page, and any other name maps to a
                    // file under Controls.
                    if (parts[1] == TaxisDrvAPISvc.PingSvc.ToLower())
                    {
                        rewritePath = "/aspx/" + TaxisDrvAPISvc.PingSvc;
                    }
                    else
                    {
                        rewritePath = "/" + controlFile;
                    }

                    // The second argument, true, rebases the client path, so relative URLs in the
                    // served page resolve against the rewritten location.
                    HttpContext.Current.RewritePath(rewritePath, true);
                    return;
                }
                else if (parts.Length == 0)
                {
                    // The base path alone, with or without a trailing slash, yields zero segments
                    // and is served by the ping page.
                    HttpContext.Current.RewritePath("/aspx/" + TaxisDrvAPISvc.PingSvc);
                    return;
                }
                else
                {
                    // A segment count of one, or three or more, ends the request with 404.
                    // Response.End stops further processing of the pipeline.
                    HttpContext.Current.Response.StatusCode = 404;
                    HttpContext.Current.Response.End();
                    return;
                }
            }
            else
            {
                // Outside the base path, only this exact app-relative path is rewritten, and it
                // goes to the update service. All other requests pass through untouched.
                if (HttpContext.Current.Request.AppRelativeCurrentExecutionFilePath == "~/bin/TaxisDrv")
                {
                    HttpContext.Current.RewritePath(TaxisDrvAPISvc.UpdateSvc);
                }
            }
        }
    }

    /// <summary>
    /// Settings for reaching a REST service. There is no constructor, so Url starts null, Timeout
    /// starts at 0 and AuthorizationType starts at its zero value until a caller sets them.
    /// </summary>
    public class TaxisDrvAPIRestSvcSettings
    {
        private String _url;
        private int _timeout;
        private EAuthorizationType _authorizationType;

        public String Url
        {
            get
            {
                return _url;
            }
            set
            {
                _url = value;
            }
        }

        public int Timeout
        {
            get
            {
                return _timeout;
            }
            set
            {
                _timeout = value;
            }
        }

        public EAuthorizationType AuthorizationType
        {
            get
            {
                return _authorizationType;
            }
            set
            {
                _authorizationType = value;
            }
        }
    }
}
