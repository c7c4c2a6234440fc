using System.Globalization;
using TaxisDrv.CHDU;

namespace TaxisDrvAPI
{
    // Members the API calls under other names than the kept copies of these classes use.

    public partial class DennaUzavierkaPocetPlatidiel
    {
        internal void jv(MessageStamp s) { NachystajNaUlozenie(s); }

        internal void AddToQuantity(MessageStamp s) { NachystajNaUlozenie(s); }

        internal void Add(MessageStamp s) { NachystajNaUlozenie(s); }
    }

    public partial class DennaUzavierkaSumaPlatidiel
    {
        internal void jy(MessageStamp s) { NachystajNaUlozenie(s); }

        internal void AddToUhrada(MessageStamp s) { NachystajNaUlozenie(s); }

        internal void Add(MessageStamp s) { NachystajNaUlozenie(s); }
    }

    public partial class DennaUzavierkaRozpis
    {
        internal void Add(PolozkaRozpisuDPH p) { Pripoj(p); }

        internal void Print(PrintParams result, CultureInfo ci) { Serializuj(result, ci); }
    }

    /// <summary>Kind of a receipt request as its name gives it to the request.</summary>
    public enum TypDokladu
    {
        POKLADNICNY_POH
    }

    /// <summary>A QR payment a receipt is paid with: its transaction, amount and state.</summary>
    public class QrPlatbaDokladu
    {
        public string IdTransakcie { get; set; }

        public decimal Suma { get; set; }

        public int ErrorCode { get; set; }

        internal int GetErrorCode() { return ErrorCode; }
    }

    public partial class RegisterReceiptRequest
    {
        private static int quantityDecimalPlaces = 3;

        /// <summary>Amounts are rounded to this many places.</summary>
        internal static int DecimalPlaces { get { return NumberOfDecimalPlaces; } }

        internal static int sy { get { return NumberOfDecimalPlaces; } }

        /// <summary>Quantities are rounded to the printer settings' quantity precision.</summary>
        internal static void tz(int precision) { quantityDecimalPlaces = precision; }

        internal static int QuantityDecimalPlaces() { return quantityDecimalPlaces; }

        internal static double CheckDecimalPlaces(double value, int places, string field) { return RoundAndCheck(value, places, field); }

        /// <summary>Amount to pay.</summary>
        protected double PartialAmount { get { return GKUhrade(); } set { SKUhrade(value); } }

        protected double Total { get { return GKUhrade(); } }

        protected void setTotal(double value) { SKUhrade(value); }

        internal void tz(double total) { SKUhrade(total); }

        internal double aqg() { return GKUhrade(); }

        internal double GetSum() { return GKUhrade(); }

        internal string GetDocType() { return DruhDokladu; }

        protected Platba Payment { get { return GPlatba(); } set { SPlatba(value); } }

        protected void setPayment(Platba value) { SPlatba(value); }

        /// <summary>Purpose of the payment (invalid document, refund, cancel).</summary>
        public string Ucel { get; set; }

        /// <summary>QR payment the receipt is paid with, checked before the receipt is written.</summary>
        public QrPlatbaDokladu OverQrKodPlatby { get; set; }

        internal QrPlatbaDokladu GetOverQrKodPlatby() { return OverQrKodPlatby; }

        /// <summary>Checks the request against the allowed payments before its data is built.</summary>
        internal void PripravDoklad(bool platca, bool kontrolovatPlatidla, global::TaxisDrv.Print.PrintSettings.PaymentDefs payments)
        {
            Validate(!platca, kontrolovatPlatidla, payments);
        }

        internal string GetXmlPokladDoklad() { return DajPartXml(); }
    }
}

namespace TaxisDrvAPI
{
    public partial class TaxisDokladInfo
    {
        internal void wj(long dokladId) { SetDokladId(dokladId); }

        internal string aqj() { return GetIdentifikator(); }

        internal string wk() { return GetPoradoveIdentifikator(); }
    }

    /// <summary>The payment link builder under the short names the API uses.</summary>
    internal sealed partial class TaxisQrPayment
    {
        internal TaxisQrPayment apv(string iban) { return WithIban(iban); }

        internal TaxisQrPayment aqa(string nazovUctu) { return WithIcDph(nazovUctu); }

        internal TaxisQrPayment apw(decimal suma) { return WithSuma(suma); }

        internal TaxisQrPayment apx(string kod) { return SetInformaciaOPlatbe(kod); }

        internal TaxisQrPayment apz(string info) { return WithRecipientInfo(info); }

        internal TaxisQrPayment gh(System.DateTime dueDateTime) { return WithDueDateTime(dueDateTime); }

        internal string gh(EPayme ver, string csDefault) { return GeneratePaymentLink(ver, csDefault); }
    }
}

namespace TaxisDrvAPI
{
    public partial class TaxisDrvAPITlacTextParams
    {
        /// <summary>The text's print parameters as the driver's templates read them.</summary>
        internal string GetText() { return ToStringXml(); }

        internal string acz() { return ToStringXml(); }

        internal string ToJSTaxisDrvDefinitions() { return ToStringXml(); }
    }
}

namespace TaxisDrvAPI
{
    public partial class IntervalovaUzavierka
    {
        internal static void FillPrintParams(PrintParams p, DennaUzavierkaPocet prihlasene, DennaUzavierkaPocet neprihlasene, CultureInfo ci)
        {
            PrintDenneUzavierkyPocet(p, prihlasene, neprihlasene, ci);
        }

        internal static void FillPrintParams(PrintParams p, DennaUzavierkaSuma prihlasene, DennaUzavierkaSuma neprihlasene, CultureInfo ci)
        {
            PrintDenneUzavierkySuma(p, prihlasene, neprihlasene, ci);
        }

        internal void PrintParams(PrintParams p, CultureInfo ci, global::TaxisDrv.Print.PrintSettings.PaymentDefs payments)
        {
            Print(p, ci, payments);
        }
    }

    public partial class DennaUzavierka
    {
        internal void PrintParams(PrintParams p, CultureInfo ci, global::TaxisDrv.Print.PrintSettings.PaymentDefs payments)
        {
            FillPrintParams(p, ci, payments);
        }
    }

    public partial class HlaseniePolohyAdresa
    {
        internal void ToXml(System.Xml.XmlTextWriter w) { Serializuj(w); }

        internal void Validate() { Validuj(); }
    }

    public partial class HlaseniePolohyParams
    {
        internal static HlaseniePolohyParams aqc(string xml) { return FromXml(xml); }

        internal void aqd() { Validate(); }

        internal string lh() { return ToXml(); }
    }
}

namespace TaxisDrvAPI
{
    public partial class PokladnicnyDokladParams
    {
        /// <summary>The receipt's data as the driver's print templates read it.</summary>
        internal string __na09b80655b30dbee09a11763() { return GetXmlPokladDoklad(); }
    }
}
