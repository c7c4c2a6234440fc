namespace TaxisDrvAPI
{
    /// <summary>Print parameter keys, formats and template ids of the API's own prints.</summary>
    internal static class Consts
    {
        internal const string DednaUzavierkaSablonaId = "DENNA_UZAVIERKA";
        internal const string PredbeznaUzavierkaSablonaId = "PREDBEZNA_UZAVIERKA";
        internal const string ZamenaPlatidlaSablonaId = "ZAMENA_PLATIDLA";
        internal const string PLATIDLO_CASTKA_FORMAT = "0.00";
        internal const string PRINTDATE_FORMAT = "dd.MM.yyyy";
        internal const string PRINTTIME_FORMAT = "HH:mm:ss";
        internal const string PRINTDATE_KEY = "#Datum";
        internal const string PRINTTIME_KEY = "#Cas";
        internal const string CASTKA_Z_KEY = "#CastkaZ";
        internal const string CASTKA_DO_KEY = "#CastkaDo";
        internal const string MENA_Z_KEY = "#MenaZ";
        internal const string MENA_DO_KEY = "#MenaDo";
        internal const string NAZOV_PLATIDLA_Z_KEY = "#PlatidloZ";
        internal const string NAZOV_PLATIDLA_DO_KEY = "#PlatidloDo";
        internal const string COMMENT_KEY = "#Komentar";
    }

    /// <summary>REST actions (the last part of /taxisapi/v1/&lt;action&gt;) and data codes.</summary>
    internal static class WebConst
    {
        internal const string REST_HTML = "html";
        internal const string REST_INTERVAL_CLOSE = "intervalovaUzavierka";
        internal const string REST_INVALID_DOCUMENT = "neplatnyDoklad";
        internal const string REST_LOAD_CONFIG = "loadConfig";
        internal const string REST_LOAD_CONFIGS = "loadConfigs";
        internal const string DATA_PAYMENTPURPOSETYPE_INVALID = "INVALID";
        internal const string DATA_PAYMENTPURPOSETYPE_REFUND = "REFUND";
        internal const string DATA_PAYMENTPURPOSETYPE_STORNO = "STORNO";
        internal const string DATA_STORNUCEL_STORNO = "STORNO";
        internal const string DATA_STORNUCEL_VRACANIE = "VRACANIE";
    }

    internal static class ErrorConstants
    {
        internal const int ERR_SUCCESS = 0;
    }

    internal static class Placeholders
    {
        internal const string TRANSID = "#TransId";
    }

    internal static class TaxisKonstanty
    {
        internal const string NajdiOkpSoapEnvNamespace = "http://schemas.xmlsoap.org/soap/envelope/";
        internal const string NajdiOkpEetNamespace = "http://financnasprava.sk/ekasa/schema/v2";
    }

    internal static class Kverkom
    {
        internal const string CreateUserName = "userName";
    }

    internal enum EPrintTarget
    {
        SLIP = 0,
        JOURNAL = 1
    }
}
