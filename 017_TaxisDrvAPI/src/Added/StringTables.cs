using System;
using System.Collections.Generic;

// String tables of this part. Where the part keeps its strings obfuscated (q.ed, TaxisT,
// TaxisKonstantyHelper) nothing is decoded: each entry gives a fixed token made from its key, no
// plain text. Resource tables (R.S, TaxisDrvMessages, the message and string tables) have no
// resource file in the source: each entry gives its own resource name.

/// <summary>Obfuscated string lookup: gives a token for the id, never the text.</summary>
internal static class q
{
    public static string ed(int id)
    {
        return "Q_" + id.ToString("X8");
    }
}

namespace TaxisDrvAPI
{
    internal static class TaxisT
    {
        internal static readonly string DatumAktVerzie = "T_5527FFF3";
        internal static readonly string DatumAktivacie = "T_63292C79";
        internal static readonly string ËİÝÑðÚÛÔÞÔÛİøÞöÙöÜŞ_ÚðßİËŞÔöÜٌ = "T_A5C23FC5";
        internal static readonly string ËİÝÑðÚÛÔÞÔÛİøÞöÙöÜŞ_žöÙÝİù_ÑúÒÑTٌ = "T_09BB1C32";
        internal static readonly string ËİÝÑðúúÝİÖáśÓĐÕÔðØÜŞ_ËÛÔöŞä = "T_191B3CDD";
        internal static readonly string ËİÝÑúÒÑÔٓAktVerzia = "T_7CED0E2C";
        internal static readonly string ËİòËÓł = "T_68749545";
        internal static readonly string ËİòÚţÙðÚŞöÙÑðú = "T_A5470DC2";
        internal static readonly string ÓØøÞÑ_ÖŞİÚĘÓËÚßË_STƏRÖÔÔØÖ_STUPNO__ÜŞİÛîÐÙğØÞüÑ = "T_5119CE6D";
        internal static readonly string ÓùĘŞÙÝİù_ÑúÒİËô = "T_55517B32";
        internal static readonly string ÓùĘŞÙÝİù_ÚÔðÖÑ = "T_0419BC19";
        internal static readonly string ÖÛÔÓÔÙÑðúŞÝİÔٓMinVerzia = "T_45A93CD8";
        internal static readonly string ÖÛÔÓÔÙÑðúŞÝİÔٓöإ = "T_ECF49816";
        internal static readonly string ÖŞİÓÖúÔ_STƏRÖÔÔØÖ_STUPNO__ÚÔØğİÞئĐí_ÜŞİÜíØÞÔØÖ = "T_0B409826";
        internal static readonly string ÖŞİÓÖúÔ_ÜŞİÜíØÞÔØÖ_STƏRÖÔÔØÖ_STUPNO__ÚÔØğİÞئĐí_STÚŞÛÑ = "T_321CAB30";
        internal static readonly string ÖŞİÓÖúÔ_ÜŞİÜíØÞÔØÖ_STƏRÖÔÔØÖ_STUPNO__ÚÔßÙÑÙßøË_STÚŞÛÑ = "T_420E4620";
        internal static readonly string ÖŞİÚĘÓËÚßúÛĐÓ_ÜŞİÜíØÞÔØÖ_STUPNO__ÚÔØğİÞئĐí_STÚŞÛÑ = "T_301FAE5E";
        internal static readonly string ÖŞİÚĘÖÙĘİ = "T_CA25FCC3";
        internal static readonly string ÚŞżÖŞİÔðÔßÔØÑÔŞ_STƏRÖÔÔØÖ_STUPNO__ÚÔØğİÞئĐí_STÚŞÛÑ = "T_9000A9F9";
        internal static readonly string âİÑÙğĐ_AU = "T_8AE3C055";
        internal static readonly string ïøÔÔØÖðÑðúŞÝİÔٓÛÜٌ = "T_7B3DC0C5";
        internal static readonly string ïøÔÔØÖðÑðúŞÝİÔٓðÜٌ = "T_D717CBD5";
        internal static readonly string ïøÔÔØÖðÑðúŞÝİÔٓöÜٌ = "T_4A18CCBE";
        internal static readonly string ïøÔÔØÖðÑðúŞÝİÔٓþÜٌ = "T_6E309CE6";
        internal static readonly string ûËÚŞÙĐøÚÑıñÙßθ_STƏRÖÔÔØÖ_STUPNO__ÚÔØğİÞئĐí_STÚŞÛÑ = "T_238CD7B7";
        internal static readonly string ČÛİËÝðÔßÔØÑÔŞ_ÜŞİÜíØÞÔØÖ = "T_03AEB5A6";
        internal static readonly string ČÛİËÝðÔßÔØÑÔŞ_ÜŞİÜíØÞÔØÖ_STUPNO__ÚÔØğİÞئĐí_STÚŞÛÑ = "T_E08092F4";
        internal static readonly string İÔØğÞôÞð_İÑðßØÞïúÛÕ_ÚÑŞÛİÖÞðÞĐ_öÛÔÒÔÙğþÔðÑ = "T_BE2CB360";
        internal static readonly string ئĐí_ÚÔØğİÞĐâئİúÛ = "T_4D507C34";
    }

    internal static class TaxisKonstantyHelper
    {
        internal static string eg() { return "K_eg"; }
        internal static string eo() { return "K_eo"; }
        internal static string ep() { return "K_ep"; }
        internal static string eq() { return "K_eq"; }
        internal static string es() { return "K_es"; }
        internal static string et() { return "K_et"; }
        internal static string eu() { return "K_eu"; }
        internal static string ev() { return "K_ev"; }
        internal static string ew() { return "K_ew"; }
        internal static string ex() { return "K_ex"; }
        internal static string ey() { return "K_ey"; }
        internal static string ez() { return "K_ez"; }
        internal static string fa() { return "K_fa"; }
        internal static string fb() { return "K_fb"; }
        internal static string fc() { return "K_fc"; }
        internal static string fd() { return "K_fd"; }
        internal static string fe() { return "K_fe"; }
        internal static string ff() { return "K_ff"; }
        internal static string fg() { return "K_fg"; }
        internal static string fh() { return "K_fh"; }
        internal static string fi() { return "K_fi"; }
        internal static string fj() { return "K_fj"; }
        internal static string fk() { return "K_fk"; }
        internal static string fn() { return "K_fn"; }
        internal static string fo() { return "K_fo"; }
        internal static string fp() { return "K_fp"; }
        internal static string fq() { return "K_fq"; }
        internal static string fr() { return "K_fr"; }
        internal static string fs() { return "K_fs"; }
        internal static string ft() { return "K_ft"; }
        internal static string fu() { return "K_fu"; }
        internal static string fv() { return "K_fv"; }
        internal static string fw() { return "K_fw"; }
    }

    internal static class R
    {
        internal const string TaxisDrvApi_Uzavierka_Print_NoEod = "TaxisDrvApi_Uzavierka_Print_NoEod";

        internal static class S
        {
            internal const string Date_Print_Format = "Date_Print_Format";
            internal const string Date_Time_Format = "Date_Time_Format";
            internal const string EC_OvQRIncorrectTransId = "EC_OvQRIncorrectTransId";
            internal const string Error_AU_Key_Is_Empty = "Error_AU_Key_Is_Empty";
            internal const string Error_App_Is_Not_Activated = "Error_App_Is_Not_Activated";
            internal const string Error_DIC_Not_Valid = "Error_DIC_Not_Valid";
            internal const string Error_Licence_Not_Found = "Error_Licence_Not_Found";
            internal const string Error_Licence_determine = "Error_Licence_determine";
            internal const string Error_Licencing = "Error_Licencing";
            internal const string Error_No_ICDU_present = "Error_No_ICDU_present";
            internal const string Error_Reset_ICDU_AU_Incorrect_DIC = "Error_Reset_ICDU_AU_Incorrect_DIC";
            internal const string Error_Reset_ICDU_AU_Incorrect_DIC_Required = "Error_Reset_ICDU_AU_Incorrect_DIC_Required";
            internal const string Error_Reset_ICDU_Not_Empty_Confirm = "Error_Reset_ICDU_Not_Empty_Confirm";
            internal const string Info_No = "Info_No";
            internal const string Info_System_QR_Response = "Info_System_QR_Response";
            internal const string Info_System_RegDoc = "Info_System_RegDoc";
            internal const string Info_System_RegDocSuccess = "Info_System_RegDocSuccess";
            internal const string Info_Yes = "Info_Yes";
            internal const string Service_API_RegDoc = "Service_API_RegDoc";
            internal const string W_TDrv_Version_NotMatch = "W_TDrv_Version_NotMatch";
        }
    }

    internal static class TaxisDrvMessages
    {
        internal const string NieJeZadanyDoklad = "NieJeZadanyDoklad";
        internal const string NulovaSadzba = "NulovaSadzba";
        internal const string NulovaSadzbaVypocet = "NulovaSadzbaVypocet";
        internal const string ZakladnaSadzba23 = "ZakladnaSadzba23";
        internal const string ZakladnaSadzbaVypocet = "ZakladnaSadzbaVypocet";
        internal const string ZakladnaSazba = "ZakladnaSazba";
    }

    internal enum TaxisDrvMessage
    {
        BothRatesZero = 1,
        DecimalNumberPrecision = 2,
        IntervalValueIsMissing = 3,
        OtherRateZeroOtherNotZero = 4,
    }

    internal static class TaxisDrvMessageTable
    {
        internal static string GetMessage(int id)
        {
            return ((TaxisDrvMessage)id).ToString();
        }
    }

    internal enum TaxisDrvStringTable
    {
        Count = 1,
        Price = 2,
        UnitPrice = 3,
    }

    internal static class TaxisDrvString7
    {
        internal static string GetString(int id)
        {
            return ((TaxisDrvStringTable)id).ToString();
        }

        internal static string GetString(int id, int table)
        {
            return GetString(id);
        }
    }

    internal static class ER
    {
        internal static class CommandAndErrHandling
        {
            internal const string TaxisKopiaZmenovejUzavierkyParams_GetRestAction = "kopiaZmenovejUzavierky";
            internal const string TaxisKverkomSettings_Zdroj = global::TaxisKverkom.Utils.CASH_REGISTER_DATA_SOURCE_SALOON;
            internal const string TaxisOdregistrujSkenerParams_GetRestAction = "odregistrujSkener";
            internal const string TaxisOverQrKodPlatbyParams_GetRestAction = "overQrKodPlatby";
            internal const string TaxisPlatbaKartouParams_GetRestAction = "platbaKartou";
        }
    }
}
