using System;

namespace TaxisDrv.Helper
{
    /// <summary>Receipt type codes as the receipt data carries them (typDokl).</summary>
    public static class ReceiptType
    {
        public const string Pokladnica = "PD";
        public const string NeplatnyDoklad = "ND";
        public const string UhradaFaktury = "UF";
        public const string Vklad = "VK";
        public const string Vyber = "VY";
        public const string Poloha = "HP";
        public const string OpravaCelkovejSumy = "OS";
        public const string ZamenaPlatidla = "ZP";
    }
}

namespace TaxisDrv.WebClient
{
    /// <summary>Receipt types the data message treats apart: withdrawal (always negative),
    /// deposit (always positive) and the location report (no amount).</summary>
    internal static class DataMessageConstants
    {
        public const string RECEIPT_TYPE_REGULAR = global::TaxisDrv.Helper.ReceiptType.Pokladnica;
        public const string RECEIPT_TYPE_SALES_VOUCHER = global::TaxisDrv.Helper.ReceiptType.Vyber;
        public const string RECEIPT_TYPE_ADVANCED_VOUCHER = global::TaxisDrv.Helper.ReceiptType.Vklad;
        public const string RECEIPT_TYPE_REPORT = global::TaxisDrv.Helper.ReceiptType.Poloha;
    }

    /// <summary>Values of the paragon/exception flags: "1" set, "0" not set.</summary>
    internal static class IdentityDataConstants
    {
        public const string Ekm = "1";
        public const string any = "0";
    }

    internal static class ErrorCode
    {
        public const int InvalidInputData = (int)TaxisDrvErrorCode.WebClient.InputValidationError;
    }
}

namespace TaxisDrv.Common
{
    /// <summary>VAT rate identifiers (the letter a receipt line prints) and their levels.</summary>
    internal static class DPH_U
    {
        public const string ZAKLADNA_UROVEN = "A";
        public const string ZNIZENA_UROVEN1 = "B";
        public const string ZNIZENA_UROVEN2 = "C";
        public const string ZNIZENA_UROVEN3 = "D";
        public const string PREVOD_PRENESENIE = "E";
        public const string PRVOTNE_DOKLADY = "F";
        public const string PRVOTNE_DOKLADY_SPECIALNA1 = "G";
        public const string PRVOTNE_DOKLADY_SPECIALNA2 = "H";

        public const string S_ZAKLADNA = "ZAKLADNA";
        public const string S_ZNIZENA_PRVA = "ZNIZENA1";
        public const string S_ZNIZENA_DRUHA = "ZNIZENA2";
        public const string S_ZNIZENA_TRETIA = "ZNIZENA3";
    }

    /// <summary>Cleans expression tokens.</summary>
    internal static class Splitter
    {
        /// <summary>Removes every given separator from the text and converts the rest to T.</summary>
        public static T Clean<T>(string text, string[] separators)
        {
            string result = text ?? string.Empty;
            foreach (string separator in separators)
            {
                result = result.Replace(separator, string.Empty);
            }
            return (T)Convert.ChangeType(result, typeof(T));
        }
    }
}

namespace TaxisDrv.Print
{
    internal static class TaxisDrvConst
    {
        public const string DOC_TYPE_RECEIPT = global::TaxisDrv.Helper.ReceiptType.Pokladnica;
        public const string DOC_TYPE_INVOICE = global::TaxisDrv.Helper.ReceiptType.UhradaFaktury;
        public const string DOC_TYPE_ACCOMPANY = "SD";
        public const string DOC_TYPE_DETAIL_PRIVODKA = "PR";
        public const string DOC_TYPE_PRIJEMNY_DOKLAD = "PJ";
        public const int FONT_SIZE_PERCENTAGE_SMALL = 70;
    }

    internal static class TaxisDrvServerError
    {
        public const int Tlaceniesengine = (int)TaxisDrvErrorCode.PrintEngine.DefinitionNotExist;
        public const int Tlac = (int)TaxisDrvErrorCode.PrintEngine.ItemDefinitionNotExists;
    }

    internal static class PrintParamTag
    {
        public const string DOC_TYPE = "#DocType";
    }

    internal static class PrintConstants
    {
        public const string REF_BLOCK_QUANTITY = "#RefBlockQty";
    }

    public partial class TaxisDrvPrint
    {
        // Frame of a printer control sequence around printed text: start, control, separator,
        // text, end.
        internal const string STX = "\u0002";
        internal const string STX2 = "\u001f";
        internal const string ETX = "\u0003";
        internal const string DocNONotValid = " NEPLATNÝ DOKLAD ";
    }

    public partial class PrintSettings
    {
        /// <summary>Optional file beside the templates holding string fixes.</summary>
        public const string ALT_SETTINGS_FILE = "PrintTemplate.alt";
        /// <summary>Embedded default section file holding the validation rules.</summary>
        public const string DefaultSectionFile = "TaxisDrv.Print.DefaultSections.xml";
    }

    public partial class PrintDefinitions
    {
        public const string PLATCA_DEF_SUFFIX = "_P";
        public const string NEPLATCA_DEF_SUFFIX = "_N";
    }
}

