/*
 * Declares the driver's shared vocabulary: delegate signatures for callbacks and value conversion,
 * two interfaces that hide a serial port behind read, write and configuration calls, and many
 * enums for error codes, warnings, message kinds, receipt kinds and option sets. Several enums
 * carry alias members whose value equals an earlier member, so both names are one value at run
 * time and converting such a value to text can give either name. Some enums are bit sets meant to
 * be combined with OR, while others are plain sequences that must be compared for equality. Three
 * partial classes each add one lazily evaluated iterator that wraps another member of their class.
 */
using System;
using System.Collections.Generic;
using System.IO.Ports;
using System.Xml;
using System.Xml.Serialization;
internal delegate object ValueConverter(object readValue);
/// <summary>
/// Receives both a byte array and an IList&lt;byte&gt;, so the callee can read a fixed block and
/// also add to or remove from a growable list in the same call.
/// </summary>
internal delegate object BufferTransform(byte[] readBytes, IList<byte> readBuffer);
/// <summary>
/// A value type, so assigning or passing it copies all five words instead of sharing them.
/// </summary>
internal struct HashState
{
    public uint State0;
    public uint State1;
    public uint State2;
    public uint State3;
    public uint State4;
}
/// <summary>
/// Extends IDisposable, so whoever creates an implementation is the one to dispose it once the link
/// is no longer used.
/// </summary>
internal interface ISerialLink : IDisposable
{
    /// <summary>
    /// Follows the usual offset/count convention: data goes into buffer starting at offset, and at
    /// most count bytes are requested.
    /// </summary>
    int Read(byte[] buffer, int offset, int count);
    void Write(byte[] buffer, int offset, int count);
    /// <summary>
    /// Takes every line parameter in one call, so a caller can change baud rate, parity, data bits,
    /// stop bits and handshake together.
    /// </summary>
    void Configure(int baudrate, Parity parity, int databits, StopBits stopbits, Handshake handshake);
    void Open();
    void Reset();
    PortSettings GetPortSettings();
    void SetPortSettings(PortSettings dcb, bool commported);
    void SetRtsEnable(bool onEnabled);
    void Close();
    /// <summary>
    /// Returns int rather than byte, which leaves room for values outside 0 to 255 besides the byte
    /// itself.
    /// </summary>
    int ReadByte();
    int GetBytesToRead();
    int ReadTimeout
    {
        get;
        set;
    }
    int WriteTimeout
    {
        get;
        set;
    }
}
namespace TaxisDrv
{
    /// <summary>
    /// The parameters argument is typed object, so each handler has to cast it to whatever the
    /// given parameter name needs.
    /// </summary>
    public delegate object GetParamValueHandler(SettingParamNames paramName, object parameters);
}
namespace TaxisDrv
{
    public enum SettingParamNames
    {
        LicenseKey,
        /// <summary>
        /// Alias with the same value as LicenseKey, so a lookup by either spelling reaches the same
        /// parameter.
        /// </summary>
        LicencKey = LicenseKey,
    }
}
namespace TaxisDrv.CHDU
{
    /// <summary>
    /// Not marked [Flags], but values are single bits and can still be combined and tested with
    /// bitwise AND.
    /// </summary>
    public enum CHDUCheckOptions
    {
        Hardware = 0x00000001,
        ReceiptData = 0x00000002,
        Initialize = 0x00000004,
        /// <summary>
        /// AllRuning is 3 (Hardware and ReceiptData); All is 7 and adds Initialize.
        /// </summary>
        AllRuning = Hardware | ReceiptData,
        All = Hardware | ReceiptData | Initialize,
        /// <summary>
        /// OperationTime (8) and AutoInvalidStamp (16) are outside All, so they have to be set
        /// explicitly next to All.
        /// </summary>
        OperationTime = 0x00000008,
        AutoInvalidStamp = 0x00000010
    }
}
namespace TaxisDrv
{
    /// <summary>
    /// Code ranges are disjoint across groups: Init 100 to 999, WebClient 1000s, PrintEngine 2000s,
    /// SendReceipt 3000s, Chdu 4000s; only None = 0 appears in both Chdu and WebClient.
    /// </summary>
    public static class TaxisDrvErrorCode
    {
        public enum PrintEngine
        {
            DefinitionsDirectoryNotExists = 2001,
            DefinitionNotExist = 2002,
            ItemDefinitionNotExists = 2003,
            DefinitionParamsRequired = 2004,
            DefinitionFileParseError = 2005,
            DuplicateDefinitionFile = 2006,
            MissingSettingsFile = 2007,
            SettingsFileParseError = 2008,
            TemplatesModified = 2009,
            CriticalError = 2100,
            /// <summary>
            /// Declared after CriticalError but numbered 2011, so ordering by value differs from
            /// declaration order.
            /// </summary>
            InvalidPaymentIndex = 2011,
        }
        public enum Chdu
        {
            None = 0,
            ConnectingError = 4000,
            NotConnected = 4001,
            MissingMessage = 4002,
            TimeoutCommand = 4003,
            TimeoutDataBlock = 4004,
            BadCommand = 4005,
            ParameterOutOfRange = 4006,
            InvalidParameter = 4007,
            CTS = 4008,
            NoResponseData = 4009,
            InvalidStoredMessage = 4010,
            InvalidExecutionCommand = 4011,
            ChangedCHDU = 4012,
            LockCHDU = 4013,
            InvalidChduFile = 4014,
            OtherChduFile = 4015,
            UndefinedExportMode = 4016,
            UnableToWriteRepairFile = 4017,
            UnknownBlock = 4018,
            InvalidMessageForPrintCopy = 4020,
            InvalidMessageGroup = 4021,
            MissingFinancialStatement = 4022,
            MissingStartBlock = 4023,
            BadStartBlock = 4024,
            MissingIdentityData = 4025,
            MissingAuthData = 4026,
            TimeoutChdu = 4027,
            NoPrinterReady = 4028,
            LicenseExpired = 4029,
            UndefinedLicense = 4030,
            UnknownApplication = 4031,
            ChduIsUsed = 4032,
            CRC = 4033,
            ChduIsUsedAnotherDIC = 4034,
            NotHWChdu = 4035,
        }
        public enum Init
        {
            NotInitialized = 100,
            DicMismatch = 101,
            DkpMismatch = 102,
            CertExpired = 103,
            MissingOrInvalidAPIKey = 104,
            CriticalError = 999,
        }
        public enum WebClient
        {
            None = 0,
            InputParseError = 1000,
            InputValidationError = 1001,
            NetworkError = 1002,
            OutputParseError = 1003,
            OtherBySendingSoap = 1004,
            Other = 1005,
            FSReturnedError = 1006,
            OutputValidationError = 1007,
            FSReturnedUnspecifyError = 1008,
        }
        public enum SendReceipt
        {
            IssueDateMismatch = 3000,
            UndefinedException = 3001,
            ExternalNumberIsTooLong = 3002,
        }
    }
}
namespace TaxisDrv
{
    /// <summary>
    /// All is 3, the OR of ToHTML and ToPrinter; No is 0, so testing (options &amp; ToPrinter) != 0
    /// is the way to check a single target.
    /// </summary>
    public enum TaxisDrvPrintOptions
    {
        No = 0,
        ToHTML = 0x1,
        ToPrinter = 0x2,
        All = ToHTML | ToPrinter,
    }
}
namespace TaxisDrv.CHDU
{
    public delegate void CheckConnectionEventHandler(object sender, CheckConnectionEventArgs e);
    public delegate void CheckPrinterStatusEventHandler(object sender, CheckPrinterStatusEventArgs e);
}
namespace TaxisDrv.CHDU
{
    public enum EAllowRepairChdu
    {
        None = 0,
        OnlyPartMessage = 0x1,
        Always = 0x2,
    }
}
namespace TaxisDrv.CHDU
{
    public enum ECashDrawerMode : int
    {
        Undefined = 0,
        SlotA = 1,
        SlotB = 2,
        Default = 3,
        Settings = 4,
        /// <summary>
        /// Aliases share numbers with the first three members, so CashDrawerA and SlotA compare
        /// equal.
        /// </summary>
        CashDrawerNone = Undefined,
        CashDrawerA = SlotA,
        CashDrawerB = SlotB
    }
}
namespace TaxisDrv.CHDU
{
    public enum EBinaryHandlerMode
    {
        Open = 0,
        Closed = 0x1,
    }
}
namespace TaxisDrv.CHDU
{
    /// <summary>
    /// Sequential values, not bits: DSR is 3, the same as CD | CTS, so modes must be compared with
    /// == rather than by bit tests.
    /// </summary>
    public enum ECheckConnectionMode
    {
        IsOpen = 0,
        CD = 0x1,
        CTS = 0x2,
        DSR = 0x3,
        None = 0x4,
    }
}
namespace TaxisDrv.CHDU
{
    public enum EAutoConnectMode
    {
        None = 0,
        OnWriteMessage = 0x1,
        OnExecuteCommand = 0x2,
        /// <summary>
        /// OnWriteOnPort is 3, equal to OnWriteMessage | OnExecuteCommand, so a bit test cannot
        /// tell it from the two combined; the later members 4 and 8 are single bits.
        /// </summary>
        OnWriteOnPort = 0x3,
        AutoConnectOffline = 0x4,
        AutoConnectAfterTimeout = 0x8,
    }
}
namespace TaxisDrv.CHDU
{
    public enum EFilterMode
    {
        Messages = 0,
        Chdu = 0x1,
        /// <summary>
        /// File and FilterChdu are aliases for 0 and 1, so there are only two distinct filter
        /// modes.
        /// </summary>
        File = Messages,
        FilterChdu = Chdu,
    }
}
namespace TaxisDrv.Common
{
    /// <summary>
    /// Values are single bits, so several warnings can be reported together in one value and tested
    /// with HasFlag or bitwise AND.
    /// </summary>
    [Flags]
    public enum TaxisDrvWarningCode
    {
        Empty = 0x00000000,
        NotConnectPrinter = 0x00000001,
        BigDifferenceDates = 0x00000002,
        ExpireCertificate = 0x00000004,
        TaxisLicence = 0x00000008,
        FullChdu = 0x00000010,
        DriverOffline = 0x00000020,
        Other = 0x00000100,
        LicenseExpired = 0x00000200,
        AutoUpdateAU = 0x00000400,
        InconpatibleDll = 0x00000800,
        RewriteConfigFile = 0x00001000,
        Kverkom = 0x00002000,
        SettingsDataMissing = 0x00004000,
        BadLocalDateTime = 0x00008000,
        SettingsDataIsFromStoredData = 0x00010000,
        ChduHasNotLatestTaxisDrvKernel = 0x00020000,
        ApiIsNotTheMostActual = 0x00040000,
        /// <summary>
        /// InitializeDriver is 0x201, combining LicenseExpired and NotConnectPrinter.
        /// </summary>
        InitializeDriver = LicenseExpired | NotConnectPrinter,
        /// <summary>
        /// All covers the bits from NotConnectPrinter through Kverkom; SettingsDataMissing and
        /// every later bit are not part of it, so masking with All drops them.
        /// </summary>
        All = NotConnectPrinter | BigDifferenceDates | ExpireCertificate | TaxisLicence | FullChdu | DriverOffline | Other | LicenseExpired | AutoUpdateAU | InconpatibleDll | RewriteConfigFile | Kverkom
    }
}
namespace TaxisDrv.CHDU.Ports
{
    public delegate void SerialDataReceivedEventHandler(object sender, SerialDataReceivedEventArgs e);
    public delegate void SerialErrorReceivedEventHandler(object sender, SerialErrorReceivedEventArgs e);
    public delegate void SerialPinChangedEventHandler(object sender, SerialPinChangedEventArgs e);
}
namespace TaxisDrv.CHDU
{
    public enum EChduSaveOptionsMode
    {
        Hex = 0,
        Decimal = 1,
        Binary = 2,
        Text = 3,
        SepareText = 4,
        Bytes = 5,
        /// <summary>
        /// Hexa is an alias for Hex (0); Normal takes 6, the next number after Bytes.
        /// </summary>
        Hexa = Hex,
        Normal = 6
    }
}
namespace TaxisDrv.CHDU
{
    [Flags]
    public enum EMessageGroup
    {
        Undefined = 0,
        System = 0x00000001,
        Data = 0x00000002,
        Print = 0x00000004,
        /// <summary>
        /// All is 7, the OR of the three groups; Undefined (0) matches nothing when used as a mask.
        /// </summary>
        All = System | Data | Print,
    }
}
namespace TaxisDrv.CHDU
{
    public enum ELockType
    {
        Unlock = 0,
        LockFS = 0x1,
        LockStamp = 0x2,
    }
}
namespace TaxisDrv.CHDU
{
    public enum EMessageType
    {
        UndefinedMessage = 0,
        StartCHDU = 0x1,
        AuthData = 0x2,
        IdentityData = 0x3,
        ServiceMessage = 0x4,
        ChangeVersionDriver = 0x5,
        ExportCHDU = 0x6,
        CorrectionReceiptNumber = 0x7,
        CorrectionTotal = 0x8,
        NastavenieVynimky48 = 0x9,
        LoginDocumentSuccess = 0xa,
        LoginDocumentFail = 0xb,
        ReLoginDocumentSuccess = 0xc,
        ReLoginDocumentFail = 0xd,
        LoginLocationSuccess = 0xe,
        LoginLocationFail = 0xf,
        ReLoginLocationSuccess = 0x10,
        ReLoginLocationFail = 0x11,
        FinancialStatement = 0x12,
        TurnsFinancialStatement = 0x13,
        SendLogo = 0x14,
        PrintTreasuryDocument = 0x15,
        PrintPaymentOfInvoices = 0x16,
        PrintDeposit = 0x17,
        PrintWithdrawalCash = 0x18,
        PrintParagon = 0x19,
        CopyDocument = 0x1a,
        PrintText = 0x1b,
        PrintFinancialStatement = 0x1c,
        PrintUnsendMessage = 0x1d,
        LoginDocumentFailFS = 0x1e,
        LoginLocationFailFS = 0x1f,
        RepairFailDocument = 0x20,
        RepairFailLocation = 0x21,
        ReLoginDocumentFailFS = 0x22,
        ReLoginLocationFailFS = 0x23,
        BeforeLoginMessage = 0x24,
        LicenseTaxIS = 0x25,
        ChangePayment = 0x26,
        /// <summary>
        /// Values up to Empty (0x3f) fit in six bits, and every member from Action on starts at
        /// 0x40, so the newer numbers never collide with the earlier ones.
        /// </summary>
        Empty = 0x3f,
        // Message types the API names from another version of the unit's message set.
        CorrectTotal = CorrectionTotal,
        SERVICEMESSAGE = ServiceMessage,
        CORRECTPAYMENT = ChangePayment,
        correction = CorrectionReceiptNumber,
        messageType_InitializationData = StartCHDU,
        Certificate = AuthData,
        DennaUzavierka = FinancialStatement,
        LastFinancialStatement = FinancialStatement,
        PrintDenna = PrintFinancialStatement,
        PredbeznyPrehlad = TurnsFinancialStatement,
        /// <summary>
        /// From here on each member gets a new number counting up from 0x40 to 0x6f, one per line,
        /// with no aliases.
        /// </summary>
        Action = 0x40,
        AfterCreditNote = 0x41,
        BarPay = 0x42,
        BarPayRepair = 0x43,
        BarPaySent = 0x44,
        ChangePaymentMethodMessage = 0x45,
        CreatePrintCorrectionMessage = 0x46,
        CreatePrintMessage = 0x47,
        CreatePrintMessageAfterFailure = 0x48,
        CreatePrintReplaceMessage = 0x49,
        CreatePrintRequest1En = 0x4a,
        CreatePrintRequest1EnAfterFailure = 0x4b,
        CreateRapidFinancialStatement = 0x4c,
        CreateRequestLocationMessage = 0x4d,
        CreateRequestRapidFinancialStatement = 0x4e,
        CreateUpdateRequestLocationMessage = 0x4f,
        Credit = 0x50,
        Debet = 0x51,
        LastMessage = 0x52,
        MTReceiptMessage = 0x53,
        MTReceiptMessageExt = 0x54,
        NeprihlasenaFaktura = 0x55,
        NeprihlasenaJednoduchaFaktura = 0x56,
        NeprihlasenaOprava = 0x57,
        NeprihlasenaPoloha = 0x58,
        NeprihlasenaZamena = 0x59,
        NeprihlasenyBezpecnostnyKod = 0x5a,
        NeprihlasenyOsobitnyDoklad = 0x5b,
        NeprihlasenyPokladnicnyDoklad = 0x5c,
        NewFiscalCodeCheckMessage = 0x5d,
        Oprava = 0x5e,
        PPay = 0x5f,
        P_Online = 0x60,
        P_PoleneCRFS = 0x61,
        PaymentTag = 0x62,
        PrihlasenyBezpecnostnyKod = 0x63,
        PrihlasenyOsobitnyDoklad = 0x64,
        PrintStub = 0x65,
        PrintStubNotLogged = 0x66,
        R_Online = 0x67,
        R_PosleneCRFS = 0x68,
        RePay = 0x69,
        RePayRepair = 0x6a,
        RePayRepaired = 0x6b,
        RePayRepairedSent = 0x6c,
        StampAndFinalMessage = 0x6d,
        StampMessage = 0x6e,
        Zamena = 0x6f,
    }
}
namespace TaxisDrv.CHDU
{
    /// <summary>
    /// Values match the Win32 PURGE_TXABORT, PURGE_RXABORT, PURGE_TXCLEAR and PURGE_RXCLEAR
    /// constants, and the enum is uint-based, so a combination such as 0x000C clears both buffers
    /// when given as PurgeComm flags.
    /// </summary>
    [Flags]
    public enum EPurgeCommFlags : uint
    {
        PURGE_TXABORT = 0x0001,
        PURGE_RXABORT = 0x0002,
        PURGE_TXCLEAR = 0x0004,
        PURGE_RXCLEAR = 0x0008
    }
}
namespace TaxisDrv.CHDU
{
    public enum EMessagePart
    {
        Request = 0,
        Response = 0x1,
        Print = 0x2,
        Stamp = 0x3,
    }
}
namespace TaxisDrv.CHDU
{
    public enum EMessageStampType
    {
        Xml = 0,
        TokenizeText = 0x1,
    }
}
namespace TaxisDrv.CHDU
{
    public enum EPartMessageBlock
    {
        Part = 0,
        StartPart = 0x1,
        EndPart = 0x2,
        FullMessage = 0x3,
    }
}
namespace TaxisDrv.CHDU
{
    public enum EReadMessageMode
    {
        LastIfSuccess = 0,
        LastSuccessOrDamaged = 0x1,
        LastSuccess = 0x2,
        WithData = 0x3,
    }
}
namespace TaxisDrv.CHDU
{
    public enum EReceiptType
    {
        Nedefinovany = 0,
        Vklad = 1,
        Vyber = 2,
        PokladnicnyDoklad = 3,
        UhradaFaktury = 4,
        Poloha = 5,
        NeplatnyDoklad = 6,
        OpravaCelkovejSumy = 7,
        ZamenaPlatidla = 8,
        /// <summary>
        /// The aliases here map to 3, 4, 5, 2, 7 and 8; Standard and Pokladnicny both equal
        /// PokladnicnyDoklad (3).
        /// </summary>
        BillPay = UhradaFaktury,
        CORRECTPAYMENT = ZamenaPlatidla,
        Pokladnicny = PokladnicnyDoklad,
        PersonalLocation = Poloha,
        Withdraw = Vyber,
        Zamena = ZamenaPlatidla,
        Oprava = OpravaCelkovejSumy,
        Standard = PokladnicnyDoklad,
        /// <summary>
        /// New kinds continue from 9 to 13 after the aliased range ends at 8.
        /// </summary>
        Finacial = 9,
        InAndWithdraw = 10,
        Replace = 11,
        StampEOD = 12,
        VypisovaciDoklad = 13,
    }
}
namespace TaxisDrv.WebClient
{
    internal enum ReceiptItemType
    {
        K = 0,
        VO = 1,
        O = 2,
        V = 3,
        Z = 4,
        OZ = 5,
        VP = 6,
        S = 7,
    }
}
namespace TaxisDrv.CHDU
{
    public enum ESerialPortreadMode
    {
        PerByte = 0,
        Buffered = 0x1,
    }
}
namespace TaxisDrv.CHDU
{
    public enum EServiceMessage
    {
        User = 0,
        FailBlock = 0x1,
        LockChdu = 0x2,
        UnlockChdu = 0x3,
        CorrectStamp = 0x4,
        ExceptionHandle = 0x5,
        InvalidStampHash = 0x6,
        ChangeStampVersion = 0x7,
        BeforeResetChdu = 0x8,
        ChangeChdu = 0x9,
        /// <summary>
        /// UserMessageText is an alias for User (0); InitStoppedDevice carries on the numbering at
        /// 0xa.
        /// </summary>
        UserMessageText = User,
        InitStoppedDevice = 0xa,
    }
}
namespace TaxisDrv.CHDU
{
    public interface IChduFilter
    {
        bool IsEmpty();
        bool IsDateTimeFilter();
        bool IsFilterSuccess(ChduMessage message);
        bool IsFilterSuccess(ChduBlockData startBlock, ChduBlockData stampBlock);
        bool IsFilterSuccess(ChduBlockData block);
        bool IsFilterSuccess(ChduBlockIndex blockIndex, long blockId);
    }
}
namespace TaxisDrv.CHDU.Ports
{
    public interface ITaxISPort : IDisposable
    {
        string PortName { get; set; }
        int BaudRate { get; set; }
        StopBits StopBits { get; set; }
        Parity Parity { get; set; }
        int DataBits { get; set; }
        bool RtsEnable { get; set; }
        int ReadTimeout { get; set; }
        int WriteTimeout { get; set; }
        bool IsOpen { get; }
        bool IsOpenPort { get; }
        bool IsHardwarePort { get; }
        bool CDHolding { get; }
        bool CtsHolding { get; }
        bool DsrHolding { get; }
        void Close();
        void DiscardInBuffer();
        void DiscardOutBuffer();
        void Open();
        int Read(byte[] buffer, int offset, int count);
        int ReadByte();
        void Write(byte[] buffer, int offset, int count);
        void Write(string text);
    }
}
namespace TaxisDrv.CHDU
{
    public enum EWriteType
    {
        ByMessage = 0,
        WriteOnly = 1,
        WriteAndPrint = 2
    }
}
namespace TaxisDrv.CHDU
{
    public delegate void ExportingChduEventHandler(ExportingChduEventArgs args);
}
namespace TaxisDrv.CHDU
{
    /// <summary>
    /// Plain sequence from 0 to 3 despite the hexadecimal spelling; a state is exactly one of these
    /// values, never a combination.
    /// </summary>
    public enum ELicenseState
    {
        Neaktivovana = 0x00000000,
        Obmedzena = 0x00000001,
        Aktivovana = 0x00000002,
        Neplatna = 0x00000003,
    }
}
namespace TaxisDrv.WebClient
{
    public enum TaxisDrvWebClientSendMode
    {
        NotSet = 0x0,
        Prod = 0x1,
        Test = 0x2
    }
}
namespace TaxisDrv
{
    public partial class TaxisDrvRekap : IXmlSerializable, ICloneable
    {
        /// <summary>
        /// Deferred: GetItems runs only when enumeration starts and again on every new enumeration,
        /// so items added in between show up. Each element is a fresh clone, so edits to the
        /// results do not reach the originals.
        /// </summary>
        public IEnumerable<TaxisDrvPolozkaRozpisuDPH> CloneItems()
        {
            foreach (var item in GetItems())
            {
                // The as cast yields null instead of throwing when Clone returns some other type,
                // so callers may meet null elements.
                yield return item.Clone() as TaxisDrvPolozkaRozpisuDPH;
            }
        }
    }
}
namespace TaxisDrv.Common
{
    public static partial class TaxisDrvPovoleneSadzbyDPH
    {
        /// <summary>
        /// Deferred wrapper: SelectRateItems is not called until the first MoveNext, so any
        /// exception it throws for the date or category surfaces during enumeration, not at this
        /// call.
        /// </summary>
        public static IEnumerable<PolozkaSadzbyDPH> GetRateItems(DateTime date, string category)
        {
            foreach (var item in SelectRateItems(date, category))
            {
                // Yielding item by item keeps callers from casting the result back to the
                // collection type SelectRateItems returns.
                yield return item;
            }
        }
    }
}
namespace TaxisDrv.CHDU
{
    public partial class ConfigFile
    {
        /// <summary>
        /// Deferred: FindNode runs only when enumeration starts, and a null result gives an empty
        /// sequence instead of an exception.
        /// </summary>
        public IEnumerable<KeyValuePair<string, string>> GetNodeValues(string node)
        {
            var xmlNode = FindNode(node);
            if (xmlNode != null)
            {
                // ChildNodes holds every child node, including text and comment nodes, whose Name
                // is "#text" or "#comment"; duplicate element names give duplicate pairs in
                // document order.
                foreach (XmlNode n in xmlNode.ChildNodes)
                {
                    // InnerText joins the text of all descendants, so a child that has its own
                    // nested elements gives their combined text as its value.
                    yield return new KeyValuePair<string, string>(n.Name, n.InnerText);
                }
            }
        }
    }
}
