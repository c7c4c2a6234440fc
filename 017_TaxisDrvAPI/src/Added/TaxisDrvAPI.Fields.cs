/*
 * Gives the short names used across the partial class a path to its readable state and operations.
 * Each alias is a one-line getter or forwarder, so it holds no state of its own and reflects the
 * current field or runs the target method afresh on every use. Only xq and xi also have setters,
 * and these write straight through to dokladComparison and traceHandler. The many xr overloads
 * differ only by parameter types, so the compiler picks the target from the argument types at each
 * call site.
 */
using System;

namespace TaxisDrvAPI
{
    /// <summary>
    /// TaxisDrvAPI.2.cs keeps the API's state under readable names; the other parts of the class
    /// read the same state under short names. Each short name here is the field of .2 it stands
    /// for.
    /// </summary>
    public partial class TaxisDrvAPI
    {
        internal global::TaxisDrv.TaxisDrv wl { get { return taxisDriver; } }

        /// <summary>
        /// aqm and GetCHDU both call GetChduDriver anew on each use; nothing here caches the driver
        /// they return.
        /// </summary>
        private global::TaxisDrv.CHDU.ChduDriver aqm() { return GetChduDriver(); }

        private global::TaxisDrv.CHDU.ChduDriver GetCHDU() { return GetChduDriver(); }

        private void LogTrace(string message) { TraceInfo(message); }

        /// <summary>
        /// xt has two overloads with unrelated effects: this one traces a message, while the
        /// parameterless one resets state. Dropping the argument compiles and silently switches
        /// behaviour.
        /// </summary>
        internal void xt(string message) { TraceInfo(message); }

        private void xt() { ResetState(); }

        /// <summary>REST mode: set when the API talks to a TaxIS REST service instead of a CHDU.</summary>
        private TaxisDrvAPIRestSvcSettings xg { get { return serviceSettings; } }

        /// <summary>
        /// A second alias of serviceSettings besides xg; both read the same field, so they can
        /// never disagree.
        /// </summary>
        private TaxisDrvAPIRestSvcSettings _restOpt { get { return serviceSettings; } }

        private u wz { get { return kverkomClient; } }

        private am xf { get { return traceWriter; } }

        private string wo { get { return dkpCode; } }

        private string wp { get { return dicCode; } }

        private string wr { get { return password; } }

        private bool wq { get { return isDemo; } }

        private bool wm { get { return isInitialized; } }

        private bool wn { get { return isPlatca; } }

        private bool wu { get { return kontrolovatHodnotyPlatidiel; } }

        private bool ws { get { return autoLoginOfflineDocuments; } }

        private int wt { get { return maxTimeDifference; } }

        private bool wy { get { return chduAutoDisconnect; } }

        private ETypeFinantialStatement wx { get { return finStatementType; } }

        /// <summary>
        /// Reads the same finStatementType as wx.
        /// </summary>
        private ETypeFinantialStatement finantialStatement { get { return finStatementType; } }

        private string xa { get { return iban; } }

        private string xb { get { return nazovUctu; } }

        /// <summary>
        /// Because it is static, a comparison set through xq is shared by every instance of the
        /// API. The static xr(TaxisDokladInfo, TaxisDokladInfo) at the end matches
        /// Comparison&lt;TaxisDokladInfo&gt; and can be assigned here.
        /// </summary>
        private static Comparison<TaxisDokladInfo> xq
        {
            get { return dokladComparison; }
            set { dokladComparison = value; }
        }

        /// <summary>
        /// Unlike xq, this is per instance: setting xi replaces traceHandler for this API object
        /// only.
        /// </summary>
        private TaxisDrvAPITraceHandler xi
        {
            get { return traceHandler; }
            set { traceHandler = value; }
        }

        // The parts of the class that use short names call each operation as xr(parameters);
        // each one is the operation of that name in the readable parts.
        private TaxisDrvAPISendStatus xr(UhradaFakturyParams p) { return CallREST(p); }

        private TaxisDrvAPISendStatus xr(VkladParams p) { return CallREST(p); }

        private TaxisDrvAPISendStatus xr(VyberParams p) { return CallREST(p); }

        private TaxisDrvAPISendStatus xr(PokladnicnyDokladParams p) { return CallREST(p); }

        private TaxisDrvAPISendStatus xr(NeplatnyDokladParams p) { return CallREST(p); }

        /// <summary>
        /// This overload takes the same parameter type as arj below but returns the raw ChduMessage
        /// from NajdiDoklad. arj instead returns the status object built by VratDokladInfo.
        /// </summary>
        private global::TaxisDrv.CHDU.ChduMessage xr(TaxisDrvAPIDokladInfoPars p) { return NajdiDoklad(p); }

        private TaxisDrvAPIDokladInfoStatus arj(TaxisDrvAPIDokladInfoPars p) { return VratDokladInfo(p); }

        private ServisnyZapisStatus xr(ServisnyZapisPars p) { return ServisnyZapisInterne(p); }

        private OpravaOfflineDokladuStatus xr(OpravaOfflineDokladuPars p) { return OpravaOfflineDokladuInterne(p); }

        private OpravaOfflineDokladuStatus xr(OpravaOfflineDokladuDatumPars p) { return OpravaOfflineDokladuDatumInterne(p); }

        private VymenaChduStatus xr(VymenaChduParams p) { return VymenaChduInterne(p); }

        private OpravaSumyStatus xr(OpravaSumyPars p) { return OpravaSumyInterne(p); }

        private NastavenieDokladuStatus xr(NastavenieDokladuPars p) { return NastavenieDokladuInterne(p); }

        private NastavenieVynimkyStatus xr(NastavenieVynimkyPars p) { return NastavenieVynimkyInterne(p); }

        private AktivaciaLicencieStatus xr(AktivaciaLicenciePars p) { return AktivujLicenciu(p); }

        private TaxisStatus xr(InicializaciaSablonParams p) { return InicializujSablony(p); }

        private TaxisBlokChduStatus xr(TaxisBlokChduParams p) { return CitajBlokChdu(p); }

        private TaxisSpravaChduStatus xr(TaxisSpravaChduParams p) { return CitajSpravuChdu(p); }

        private TaxisStavDokladuStatus xr(TaxisStavDokladuParams p) { return ZistiStavDokladu(p); }

        private ExportChduStatus xr(ExportChduPars p) { return ExportujChdu(p); }

        private DennaUzavierkaStatus xr(DennaUzavierkaPars p) { return getStatusDennaUzavierka(p); }

        private TlacUzavierkyStatus xr(TlacUzavierkyPars p) { return tlacUzavierky(p); }

        private TaxisStatus xr(TaxisNastavTlaciarentParams p) { return NastavTlaciaren(p); }

        private LoadConfigsStatus xr(LoadConfigsParams p) { return LoadConfigsREST(p); }

        private TaxisDrvAPIInitResult xr(TaxisDrvAPISettings p) { return InitializeCore(p); }

        /// <summary>
        /// zatvorPort is passed through unchanged; this forwarder supplies no default of its own.
        /// </summary>
        private OtvorZasuvkuStatus xr(OtvorZasuvkuPars p, bool zatvorPort) { return OtvorZasuvkuInterne(p, zatvorPort); }

        private TaxisDrvAPIAktInfo aqn() { return InfoOVerzii(); }

        private TaxisDrvAPILicInfo ard() { return aqo(); }

        private TaxisInfoStatus aqp() { return StavTaxisuInterne(); }

        private ChduInfoStatus aqq() { return StavChduInterne(); }

        private IdentifikacneUdaje aqr() { return IdentifikacneUdajeInterne(); }

        private PoskodenyOfflineDokladStatus aqs() { return PoskodenyOfflineDoklad(); }

        private ReportNeodoslaneStatus aqt() { return ReportNeodoslane(); }

        private EStavVytvoreniaUzavierky aqv() { return vytvorenieUzavierky(); }

        private TaxisDrvAPIStatus aqy() { return GetTaxisStatus(); }

        private TaxisStatus ari(bool tolerujNedostupnyCas) { return SkontrolujCas(tolerujNedostupnyCas); }

        /// <summary>
        /// Two string arguments select LoadAuthData, reading the AU XML and its password. arf with
        /// a single string goes to LoadAU instead, so an xr call with two strings never reaches
        /// LoadAU.
        /// </summary>
        private TaxisDrvAPIInitResult xr(string auXml, string auPassword) { return LoadAuthData(auXml, auPassword); }

        private TaxisDrvAPIInitResult arf(string iuXml) { return LoadAU(iuXml); }

        /// <summary>
        /// This is told apart from the two-string overload above only by its second argument being
        /// a TlacVystup.
        /// </summary>
        private TaxisDrvAPISendStatus xr(string dataXml, TlacVystup tlac) { return OdosliDoklad(dataXml, tlac); }

        /// <summary>
        /// The three flags are forwarded in the same positions. Since all are bool, swapping
        /// ibaJeden, slicneUdaje or autoClose at a call site compiles without error.
        /// </summary>
        private global::TaxisDrvAPI.TaxisDrvAPISendStatus[] xr(TaxisDrvAPIOdosliNeodoslaneParams p, bool ibaJeden, bool slicneUdaje, bool autoClose) { return OdosliNeodoslane(p, ibaJeden, slicneUdaje, autoClose); }

        private Talterix.BosConnector.BosSetDataResponse xr(m messageType) { return SendWatchDog(messageType); }

        private long xr(global::TaxisDrv.CHDU.ChduDriver driver, DateTime from, DateTime to, long resultBlockId) { return GetStampMessageIndexFromTo(driver, from, to, resultBlockId); }

        /// <summary>
        /// There are two routes to GetStampedMessage. This one locates a message by unique block
        /// id, a message-type filter and a from/to range; the next locates it by receipt number,
        /// year and month.
        /// </summary>
        private global::TaxisDrv.CHDU.ChduMessage xr(global::TaxisDrv.CHDU.ChduDriver driver, string uniqueBlockId, global::TaxisDrv.CHDU.EMessageType[] filter, DateTime from, DateTime to) { return GetStampedMessage(driver, uniqueBlockId, filter, from, to); }

        private global::TaxisDrv.CHDU.ChduMessage xr(global::TaxisDrv.CHDU.ChduDriver driver, int receiptNumber, int year, int month) { return GetStampedMessage(driver, receiptNumber, year, month); }

        private IntervalovaUzavierkaStatus xr(IntervalovaUzavierka uzavierka, TlacVystup tlac, string sablonaId, PrintParams printParams, string printer) { return IntervalovaUzavierka(uzavierka, tlac, sablonaId, printParams, printer); }

        /// <summary>
        /// Being static with two TaxisDokladInfo parameters and an int result, this fits
        /// Comparison&lt;TaxisDokladInfo&gt;; it only forwards to Compare.
        /// </summary>
        private static int xr(TaxisDokladInfo i, TaxisDokladInfo j) { return Compare(i, j); }
    }
}
