using System.Globalization;
using TaxisDrv;
using TaxisDrv.CHDU;

namespace TaxisDrvAPI
{
    public partial class TaxisPosTerminalStatus
    {
        internal void ajd(PrintParams p, CultureInfo ci) { SetPrintVariables(p, ci); }
    }

    public partial class TaxisDrvAPISettings
    {
        internal Settings abq(string apiKey, bool isSetupMode, GetParamValueHandler getParamValue, CheckPrinterStatusEventHandler checkPrinterStatus)
        {
            return CreateTaxisDrvSettings(apiKey, isSetupMode, getParamValue, checkPrinterStatus);
        }
    }

    public partial class TaxisQrKodParams
    {
        internal global::TaxisDrv.Print.QRCodeGenerator.ECCLevel aji() { return GetECCLevel(); }
    }

    public partial class PrintParams
    {
        internal global::TaxisDrv.PrintParams st() { return ToTaxisDrvPrintParams(); }
    }

    public partial class PokladnicnyDokladParams
    {
        internal TaxisDrvRekap GetRekapitulacia() { return ToTaxisDrvRekap(); }
    }

    internal sealed partial class ZamenaPlatidlaTaxis
    {
        internal decimal GetAmount() { return Hodnota; }
    }

    /// <summary>JSON of requests to and answers from the print server.</summary>
    internal static class ap
    {
        internal static string fw(object value) { return JsonHelper.Serialize(value); }

        internal static object fw(string json, System.Type type) { return JsonHelper.Deserialize(json, type); }
    }

    /// <summary>Creates the QR payment client for the cash register.</summary>
    internal static class av
    {
        internal static TaxisKverkomAPI gn(TaxisKverkomSettings settings, object certificate, string password, string dic, string dkp)
        {
            return KverkomApiFactory.getTaxisKverkomApi(settings, null, dic, dkp, "EUR");
        }
    }

    /// <summary>
    /// The check for a newer program version on the update server. The update itself is not part
    /// of the source, so nothing is asked or downloaded here.
    /// </summary>
    internal static class p
    {
        internal static void dq(string updateServerUrl, string dkp, string heslo, string taxisPath)
        {
        }
    }

    /// <summary>Address parts of the API's REST service as the web module routes them.</summary>
    public partial class TaxisDrvAPISvc
    {
        internal const string BaseUrl = "taxisapi";
        internal const string PingSvc = "Ping.aspx";
        internal const string UpdateSvc = "/aspx/Update.aspx";
        internal const string BinRelPath = "bin";
        internal const string PrintTemplatesRelPath = "PrintTemplates";

        /// <summary>API version of the current request (the first part after the base address).</summary>
        public static string ApiVer { get; set; }
    }
}
