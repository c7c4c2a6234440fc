using System;
using System.Collections.Generic;
using TaxisDrv.CHDU;
using TaxisDrv.Common;

// Members the callers use under their short or older names.
internal sealed partial class ChduInitResult
{
    public void SetWarning(TaxisDrvWarningCode code, string text)
    {
        AddWarning(code, text);
    }

    public TaxisDrvWarningCode di()
    {
        return GetWarningCode();
    }

    public string anl()
    {
        return GetMessage();
    }

    /// <summary>Nothing to report while no warning was collected.</summary>
    public EMessageResultState GetState()
    {
        return GetWarningCode() == TaxisDrvWarningCode.Empty && string.IsNullOrEmpty(GetMessage())
            ? EMessageResultState.NeboloPrectene
            : EMessageResultState.Prectene;
    }
}

internal sealed partial class LicenseCrypto
{
    internal static string ank(string key) { return ReverseKeyGroups(key); }
    internal static long df(string text) { return ParseHex(text); }
    internal static long de(string text) { return ParseDecimal(text); }
    internal static long df(long value, long divisor) { return Modulo(value, divisor); }
    internal static long de(long value, long divisor) { return Divide(value, divisor); }
    internal static bool anj(long aCAN, long aIdentificator) { return MatchesExpected(aCAN, aIdentificator); }
}

internal partial struct SerialDcb
{
    public uint BaudRate
    {
        get { return baudRate; }
        set { baudRate = value; }
    }
}

namespace TaxisDrv.WebClient
{
    public partial class TaxisDrvKeyStore
    {
        /// <summary>Receipt id a blank placeholder message carries before any real stamp.</summary>
        public const string firstStampFakeValue = "O-00000000000000000000000000000000";
    }

    public partial class ReceiptItem
    {
        /// <summary>Position of the item in its receipt (0 for the first).</summary>
        public int ItemIndex;
    }
}

namespace TaxisDrv.Print
{
    public partial class PrintDefinitions
    {
        /// <summary>File in the template folder holding the folder's signature.</summary>
        public const string HASH_FILENAME = "hash.txt";
    }
}
