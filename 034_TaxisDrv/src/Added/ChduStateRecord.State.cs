/*
 * Keeps the CHDU state in plain fields and auto-properties. Several members pass through helper
 * methods instead of holding a value: Total_P1 uses GetTotal/SetTotal, the licence members use
 * GetState, GetIssuedOn, GetRemaining and LoadLicenseKey, and the last error uses SetHolderInfo
 * and its getters. The long and short getters further down add no logic of their own. Each one
 * returns one of these values, so two names reading the same state always agree.
 */
using System;
using TaxisDrv.CHDU;

/// <summary>
/// The CHDU state the driver reads from the device and keeps up to date as messages are written:
/// block ids of the special messages (-1 while missing), receipt counters, totals, the last error
/// and the licence. The licence lives in the record's own state, issuedOn and remaining fields
/// (see LoadLicenseKey) and the last error in retries, interval and holder (see SetHolderInfo).
/// The short-named getters are the ones ChduStoredInfo calls.
/// </summary>
internal sealed partial class ChduStateRecord
{
    /// <summary>
    /// Every block id starts at -1, so a new record reports each special message as missing until a
    /// setter runs. The setters store any value without a check, so a caller can also put -1 back.
    /// </summary>
    private long startChdu = -1L;
    private long autentificationId = -1L;
    private long identificationId = -1L;
    private long logoId = -1L;
    private long lastFailBlock = -1L;
    private long lastFinancialStatement = -1L;
    private long lastTurnsFinancialStatement = -1L;
    private long lastTaxisBlock = -1L;
    /// <summary>
    /// The field is written directly here, so LoadLicenseKey does not run for this initial empty
    /// value. Only the License setter calls it.
    /// </summary>
    private string license = string.Empty;

    public long StartCHDU { get { return startChdu; } set { startChdu = value; } }
    public long AutentificationID { get { return autentificationId; } set { autentificationId = value; } }
    public long IdentificationID { get { return identificationId; } set { identificationId = value; } }
    public long LogoID { get { return logoId; } set { logoId = value; } }
    public long LastFailBlock { get { return lastFailBlock; } set { lastFailBlock = value; } }
    public long LastFinancialStatement { get { return lastFinancialStatement; } set { lastFinancialStatement = value; } }
    public long LastTurnsFinancialStatement { get { return lastTurnsFinancialStatement; } set { lastTurnsFinancialStatement = value; } }
    public long LastTaxisBlock { get { return lastTaxisBlock; } set { lastTaxisBlock = value; } }

    public int LastReceiptNumber { get; set; }
    public DateTime LastReceiptDate { get; set; }
    public DateTime LastFinancialStatementDate { get; set; }
    public DateTime OldestFailDocument { get; set; }
    public int FailCount { get; set; }
    public DateTime LastWriteDate { get; set; }
    public string Verzia { get; set; }
    public bool Vynimka48 { get; set; }
    public string RegistrationKey { get; set; }
    public string DIC { get; set; }
    public string ExternalSerialNumber { get; set; }

    /// <summary>
    /// Unlike Total_P2 to Total_P5, this total has no backing value here. Both Total_P1 and anp()
    /// give whatever GetTotal returns.
    /// </summary>
    public decimal Total_P1 { get { return GetTotal(); } set { SetTotal(value); } }
    public decimal Total_P2 { get; set; }
    public decimal Total_P3 { get; set; }
    public decimal Total_P4 { get; set; }
    public decimal Total_P5 { get; set; }

    /// <summary>The licence text of the last stamp; setting it loads the licence state.</summary>
    public string License
    {
        get { return license; }
        set
        {
            // The text is stored before the licence state is loaded. If LoadLicenseKey throws,
            // License already returns the new text.
            license = value;
            LoadLicenseKey(value);
        }
    }

    /// <summary>
    /// These three properties hold no values of their own and go through the licence helpers.
    /// LicenseID is read from GetRemaining and is returned again below as LastUploadBlocId.
    /// </summary>
    public ELicenseState LicenseState { get { return GetState(); } set { SetState(value); } }
    public DateTime LicenseDate { get { return GetIssuedOn(); } set { SetIssuedOn(value); } }
    public long LicenseID { get { return GetRemaining(); } set { SetRemaining(value); } }

    /// <summary>
    /// This read-only property returns RegistrationKey, the same value that ano() returns.
    /// </summary>
    public string StateNote { get { return RegistrationKey; } }

    // Names the message stamp reads the state under.
    public long FailBlockId { get { return LastFailBlock; } }
    public int FailCounts { get { return FailCount; } }
    public DateTime OldestFailBlockDateTime { get { return OldestFailDocument; } }
    public DateTime LastReceiptDateTime { get { return LastReceiptDate; } }
    public long IdentificationBlockId { get { return IdentificationID; } }
    public long AuthentificationBlockId { get { return AutentificationID; } }
    public long StartBlockId { get { return StartCHDU; } }
    public long FinancialStatementBlockId { get { return LastFinancialStatement; } }
    public long LastTurnsFinancialStatementBlockId { get { return LastTurnsFinancialStatement; } }
    public long Logo { get { return LogoID; } }
    public DateTime Date { get { return LicenseDate; } }
    /// <summary>
    /// This chains through LicenseID to GetRemaining. Setting LicenseID therefore changes
    /// LastUploadBlocId too.
    /// </summary>
    public long LastUploadBlocId { get { return LicenseID; } }

    public void UpdateLastError(int errorCode, int warningCode, string message)
    {
        // The three values go to SetHolderInfo unchanged and unchecked. They are read back through
        // any(), aoc() and anz().
        SetHolderInfo(errorCode, warningCode, message);
    }

    public void SetLastReceiptValue(int receiptNumber, DateTime receiptDate)
    {
        // Both values are overwritten with no ordering check, so a lower receipt number can
        // replace a higher one.
        LastReceiptNumber = receiptNumber;
        LastReceiptDate = receiptDate;
    }

    /// <summary>Gives back a receipt number that was taken for a receipt that was not stored.</summary>
    public void RepairReceiptNumber(int receiptNumber, DateTime receiptDate)
    {
        // The counter steps back only when the given number is the last one taken. For example,
        // with LastReceiptNumber at 15, RepairReceiptNumber(15) leaves 14, while
        // RepairReceiptNumber(14) changes nothing. LastReceiptDate is left as it was.
        if (LastReceiptNumber == receiptNumber)
        {
            LastReceiptNumber = receiptNumber - 1;
        }
    }

    // Getters the driver's status reads.
    public long GetAutentificationId() { return AutentificationID; }
    public long GetIdentificationId() { return IdentificationID; }
    /// <summary>
    /// This returns StartCHDU, the same value as StartBlockId and ey().
    /// </summary>
    public long GetLoginId() { return StartCHDU; }
    public bool IsVynimka48() { return Vynimka48; }
    public string GetExtSerialNumber() { return ExternalSerialNumber; }
    public decimal GetTotalP2() { return Total_P2; }
    public decimal GetTotalP3() { return Total_P3; }
    public decimal GetTotalP4() { return Total_P4; }
    public decimal GetTotalP5() { return Total_P5; }
    public int GetFailSendMessageCounter() { return FailCount; }
    public int GetLastReceiptNumber() { return LastReceiptNumber; }
    public DateTime GetLastReceiptDateTime() { return LastReceiptDate; }
    public DateTime GetLastOfflineMessageDateTime() { return OldestFailDocument; }
    public DateTime GetLastFinancialStatementDateTime() { return LastFinancialStatementDate; }
    /// <summary>
    /// This reads the same licence date as LicenseDate and Date, so all three go through
    /// GetIssuedOn.
    /// </summary>
    public DateTime GetExpirationLicense() { return LicenseDate; }
    public ELicenseState GetLicenseState() { return LicenseState; }

    // Short-named getters.
    internal long eu() { return LastFailBlock; }
    internal int anm() { return FailCount; }
    internal DateTime ann() { return OldestFailDocument; }
    internal DateTime ev() { return LastWriteDate; }
    internal int ans() { return LastReceiptNumber; }
    internal DateTime ew() { return LastReceiptDate; }
    internal long ant() { return IdentificationID; }
    internal long anw() { return AutentificationID; }
    internal long ey() { return StartCHDU; }
    internal string ano() { return RegistrationKey; }
    internal string anu() { return DIC; }
    internal decimal anp() { return Total_P1; }
    internal decimal anv() { return Total_P2; }
    internal decimal anx() { return Total_P3; }
    internal decimal aoa() { return Total_P4; }
    internal decimal ez() { return Total_P5; }
    internal long aoe() { return LastFinancialStatement; }
    internal long fa() { return LastTurnsFinancialStatement; }
    internal DateTime aob() { return LastFinancialStatementDate; }
    internal bool anq() { return Vynimka48; }
    internal long fc() { return LastTaxisBlock; }
    /// <summary>
    /// Unlike the other getters here, these three read through GetRetries, GetInterval and
    /// GetHolder rather than a property of this record.
    /// </summary>
    internal int any() { return GetRetries(); }
    internal int aoc() { return GetInterval(); }
    internal string anz() { return GetHolder(); }
    internal string aod() { return ExternalSerialNumber; }
    internal string aog() { return Verzia; }
}
