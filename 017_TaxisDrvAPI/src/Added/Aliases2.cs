using System;
using System.IO;
using TaxisDrv.CHDU;

namespace Talterix
{
    public partial class BosConnector
    {
        public partial class BosDataRequest
        {
            /// <summary>Request type of a request whose content is JSON.</summary>
            public const string DATASOURCE_JSON = "JSON";

            /// <summary>Sets the request type the server reads from the Api-RequestType header.</summary>
            public void hh(string requestType)
            {
                HelperRequestType = requestType;
            }
        }
    }
}

namespace TaxisDrvAPI
{
    public partial class TaxisSite
    {
        /// <summary>Server answer codes.</summary>
        internal static class StateCode
        {
            internal const int Success = 0;
        }

        /// <summary>Tells the licence server that a unit's key is now used by another unit.</summary>
        internal static Talterix.BosConnector.BosSetDataResponse UseKeyForDIC(string chduKey, string chduId, string note, string text, string newChduId)
        {
            return SendCHDUData(chduKey, chduId, 0, text, note, newChduId, string.Empty);
        }
    }

    /// <summary>CHDU states the API compares with (the unregistered state when none is set).</summary>
    internal static class TaxisDrvAPICHDUStatus
    {
        internal const ChduStatus TaxisDrvAPICHDUStatusNotSet = ChduStatus.Neregistrovane;
    }

    internal static class TaxisDrvAPIMessages
    {
        internal const string TimeoutFSServiceMoc = "TimeoutFSServiceMoc";
    }

    internal static class TaxisDrvAPIFileNames
    {
        internal const string PrintTemplateDir = "PrintTemplates";
    }

    /// <summary>Which piece of the stored CHDU information is refreshed.</summary>
    internal enum EStoredInfoType
    {
        FinancialStatement
    }

    internal static class StringEnumExtensions
    {
        /// <summary>The enum member named by the text, or the default when none is.</summary>
        internal static T ConvertToEnum<T>(this string value, T defaultValue) where T : struct
        {
            T result;
            return Enum.TryParse(value, true, out result) ? result : defaultValue;
        }
    }

    internal static class ChduDriverExtensions
    {
        internal static ChduMessage ReadLastMessage(this ChduDriver driver, EMessageType type)
        {
            return driver.ReadLastMessage(new[] { type });
        }

        /// <summary>DIC the unit is bound to by its start data.</summary>
        internal static string RequiredChduDev(this ChduDriver driver)
        {
            return InitializationDriverDataExt.GetDIC(driver);
        }

        internal static string nh(this ChduDriver driver)
        {
            return InitializationDriverDataExt.GetDIC(driver);
        }

        /// <summary>
        /// Wiping a used unit needs the operator's confirmation; the API has no one to ask, so the
        /// wipe is not confirmed.
        /// </summary>
        internal static bool ResetDeviceRequired(this ChduDriver driver, string question, string dic)
        {
            return false;
        }
    }

    public partial class InitializationDriverDataExt
    {
        internal static bool nh(ChduDriver driver, string message, string password) { return Approve(driver, message, password); }
    }

    public partial class NastavenieDokladuPars
    {
        internal DateTime pf() { return DateOfIssue; }
    }

    public partial class IntervalovaUzavierkaPars
    {
        private long minBlockId = long.MinValue;
        private long maxBlockId = long.MaxValue;

        /// <summary>First CHDU block the closure may take (MinValue: no limit).</summary>
        internal long GetMinBlockId() { return minBlockId; }

        /// <summary>Last CHDU block the closure may take (MaxValue: no limit).</summary>
        internal long GetMaxBlockId() { return maxBlockId; }

        internal void nq(long lastBlockId) { maxBlockId = lastBlockId; }
    }

    public partial class Platidla
    {
        internal void CheckPayments(bool toBeChanged, decimal celkovaSuma, string ucel, global::TaxisDrv.Print.PrintSettings.PaymentDefs defs)
        {
            CheckPlatidla(toBeChanged, celkovaSuma, ucel, defs);
        }
    }

    public partial class Platidlo
    {
        internal void CheckPlatidlo(bool toBeChanged, string ucel, global::TaxisDrv.Print.PrintSettings.PaymentDef payment)
        {
            ProccessPlatidlo(toBeChanged, ucel, payment);
        }
    }

    public partial class VkladParams
    {
        internal void SetSum(double suma) { SKUhrade(suma); }
    }

    public partial class VyberParams
    {
        internal void SetSum(double suma) { SKUhrade(suma); }
    }

    public partial class TaxisDrvAPI
    {
        /// <summary>Client of the central module server, when one is configured.</summary>
        internal static ModuleClient fmSite;

        private TaxisDrvAPIVerzia StiahniVerziu(TaxisDrvAPIVerziaParams p) { return CallRESTVerzia(p); }

        private InfoTaxisStatus NacitajInfoTaxis() { return ara(); }

        private Talterix.BosConnector.BosSetDataResponse getinfo(EConfigType type) { return DownloadConfigFiles(type); }

        /// <summary>Empty when a configuration file of the type can be written at the path, else why not.</summary>
        private string PathCheck(EConfigType type, string path)
        {
            string dir = Path.GetDirectoryName(Path.GetFullPath(path));
            if (!Directory.Exists(dir))
            {
                return type + ": " + dir;
            }
            return string.Empty;
        }

        private AuIuStatus AuIuDATA(AuIuParams p) { return xr(p); }

        private AuStatus AuDecode(DecodeAuParams p) { return xr(p); }

        private IuStatus IuDecode(DecodeIuParams p) { return xr(p); }

        private AuStatus AuNahraj(NahrajAuParams p) { return xr(p); }

        private IuStatus IuNahraj(NahrajIuParams p) { return xr(p); }

        internal AuIuStatus Iu(AuIuParams p) { return xs(p); }

        private AuStatus xs(NahrajAuParams p) { return xr(p); }

        private TaxisDrvAPIWatchDogMode ZistiUrlWatchDog() { return GetWatchDogMode(); }

        private ChduMessage readChduMessage() { return DajPoslednuUzavierku(); }

        private DennaUzavierka getDennaUzavierka(DateTime datum) { return VytvorDennuUzavierku(datum); }

        private TlacUzavierkyStatus tlacDennejUzavierky(DennaUzavierka uzavierka, TlacVystup tlac, bool predbezna, string printer) { return TlacUzavierky(uzavierka, tlac, predbezna, printer); }

        /// <summary>Reads the stored CHDU information again after it changed.</summary>
        private void updateStoredInfo(EStoredInfoType type) { taxisDriver.GetChduStoredInfo(); }

        private PredbeznaUzavierkaStatus PredbeznaUzavierkaBC() { return getStatusPredbeznaUzavierka(); }

        private TaxisStatus InitTaxisBC(bool needsDriver) { return StartApiCall(needsDriver); }

        private long IntervalovaUzavierkaLastBlockId(ChduDriver driver, DateTime from, DateTime to, long resultBlockId) { return GetStampMessageIndexFromTo(driver, from, to, resultBlockId); }

        private TaxisStatus xr(TaxisNastavRS232Params p) { return NastavSeriovhuRychlostRS232(p); }

        private string xr(bool tlacNaPapier) { return TlacInfoICDU(tlacNaPapier); }

        private SaveConfigStatus xr(EConfigType type, string restPath, string webPath, string posPath, string kasaPath, bool ibaDefinovane) { return SaveConfigFiles(type, restPath, webPath, posPath, kasaPath, ibaDefinovane); }
    }
}
