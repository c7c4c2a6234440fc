/*
 * Parses a device information reply, already split into strings, into the serial number, five
 * payment texts, five VAT values and status fields. The VAT values are parsed as invariant
 * decimals, and the other numbers are parsed in the current culture.
 */
using ObneDor.FiskalPRO.Extensions;
using System.Diagnostics;

namespace ObneDor.FiskalPRO.Models
{
    public class FrInfoResult
    {
        public FrInfoResult(string[] data)
        {
            // Debug.Assert runs only in debug builds; in release, a reply with fewer than 12
            // fields throws IndexOutOfRangeException at the first missing index.
            Debug.Assert(data.Length >= 12);
            SerialNumber = data[0];
            PaymentText1 = data[1];
            PaymentText2 = data[2];
            PaymentText3 = data[3];
            PaymentText4 = data[4];
            PaymentText5 = data[5];
            VatValue1 = data[6].ToDecimal();
            VatValue2 = data[7].ToDecimal();
            VatValue3 = data[8].ToDecimal();
            VatValue4 = data[9].ToDecimal();
            VatValue5 = data[10].ToDecimal();
            // Field 11 is read twice. Fiscalized is true only for exactly "1", while the status
            // keeps the number, so "2" gives false and 2.
            Fiscalized = data[11] == "1";
            StatusFiskalniAplikace = data[11].ToInt();
            // Fields 12 and 13 are optional; a shorter reply leaves an empty version string and a
            // status of 0.
            VerzeFiskalPro = data.Length > 12 ? data[12] : string.Empty;
            StatusPlatebniAplikace = data.Length > 13 ? data[13].ToInt() : 0;
        }
        public string SerialNumber { get; private set; }
        public string PaymentText1 { get; private set; }
        public string PaymentText2 { get; private set; }
        public string PaymentText3 { get; private set; }
        public string PaymentText4 { get; private set; }
        public string PaymentText5 { get; private set; }
        public decimal VatValue1 { get; private set; }
        public decimal VatValue2 { get; private set; }
        public decimal VatValue3 { get; private set; }
        public decimal VatValue4 { get; private set; }
        public decimal VatValue5 { get; private set; }
        public bool Fiscalized { get; private set; }
        public int StatusFiskalniAplikace { get; private set; }
        public string VerzeFiskalPro { get; private set;}
        public int StatusPlatebniAplikace { get; private set; }
    }
}
