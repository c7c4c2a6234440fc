using System;
using TaxisDrv;
using System.Collections.Generic;
using System.Xml.XPath;
using TalterixPosLib;
using System.Management;


namespace TaxisDrvAPI
{
    /// <summary>
    /// Konfiguračný mód uloženia konfiguračných súborov
    /// </summary>
    [Flags]
    public enum LoadConfigMode 
    { 
        /// <summary>
        /// Iba čítanie z konfiguračných súborov
        /// </summary>
        Read=1, 
        /// <summary>
        /// Iba prepis konfiguračných súborov
        /// </summary>
        Write=2, 
        /// <summary>
        /// Prepis konfiguračných súborov a načítanie hodnôt do TaxisDrvAPI
        /// </summary>
        ReadWrite = 3 
    };

    /// <summary>
    /// Typ konfiguračného súboru
    /// </summary>
    [Flags]
    public enum EConfigType 
    { 
        /// <summary>
        /// Nemá použitie
        /// </summary>
        None,
        /// <summary>
        /// Konfiguračný súbor pre REST rozhranie
        /// </summary>
        REST = 0x1, 
        /// <summary>
        /// Konfiguračný súbor pre Web rozhranie
        /// </summary>
        WEB = 0x2, 
        /// <summary>
        /// Konfiguračnýc k súbor pre POS rozhranie
        /// </summary>
        POS = 0x4, 
        /// <summary>
        /// Konfiguračný súbor pre aktuálnu verziu PrtWin32
        /// </summary>
        KASA = 0x8,
        /// <summary>
        /// Nespecifikovaný mode (deprecated)
        /// </summary>
        All = REST | WEB | POS,
    }

    /// <summary>
    /// Windows watchdog call mode
    /// </summary>
    public enum TaxisDrvAPIWatchDogMode
    {
        /// <summary>
        /// No internet connection
        /// </summary>
        Off,
        /// <summary>
        /// Use Taxis URL
        /// </summary>
        TaxisUrl,
        /// <summary>
        /// Use custom url (INetWatcherConnectionOk must be registered
        /// </summary>
        CustomUrl,
        TaxisWatchDogDisable = Off,
    }

    /// <summary>
    /// Windows watchdog GET call event do process
    /// </summary>
    public enum TaxisDrvAPIWatchDogEvent
    {
        /// <summary>
        /// GET off
        /// </summary>
        Off,
        /// <summary>
        /// GET every minute
        /// </summary>
        OnTimer,
        /// <summary>
        /// GET when receipt anyware signed/Sent
        /// </summary>
        OnSendReceipt,
        /// <summary>
        /// GET when receipt will existed in unsent storage
        /// </summary>
        OnUnsentReceipts
    }

    /// <summary>
    /// Typ autentifikácie
    /// </summary>
    public enum EAuthorizationType 
    {
        /// <summary>
        /// Základná autentifikácia JAC-AU + Heslo
        /// </summary>
        Basic,
        /// <summary>
        /// Rozšírená autentifikácia PKCS#12
        /// </summary>
        DKP,
    }

    /// <summary>
    /// Parametre volania REST interface
    /// </summary>
    public interface IRestApiParams
    {
        /// <summary>
        /// An abstract method meant to be imlemented by a derived type and use when report GetRestAction paran.
        /// </summary>
        string GetRestAction();
        /// <summary>
        /// An abstract method meant to be imlemented by a derived type and use when report GetResponseType paran.
        /// </summary>
        Type GetResponseType();
    }

    /// <summary>
    /// Type of finantial statement
    /// </summary>
    public enum ETypeFinantialStatement
    {
        /// <summary>
        /// Vracia denné hlásenie dňa pred dátumom BasicApi.SrvDate (TaxisStatusDokladuResult.DatumCasPrvejPolozky)
        /// </summary>
        Full = 0,
        /// <summary>
        /// Vracia posledné alebo predposledné denné hlásenie v závislosti od dátumu odoslania správy, respektíve prvej položky PD.
        /// </summary>
        LastOrLastDay = 1,
        /// <summary>
        /// Vracia denné hlásenie dňa posledného dokladu dátumu predaja (TaxisStatusDokladuResult.DatumCasPoslednejPolozky)
        /// </summary>
        LastDay = 2,
        /// <summary>
        /// Výnimka 68, Vracia null
        /// </summary>
        Off = 3,
    }

    /// <summary>
    /// Type of authentication data check mode
    /// </summary>
    public enum ETypeCheckAU
    {
        /// <summary>
        /// Never run checking
        /// </summary>
        Never = 0,
        /// <summary>
        /// Run checking when authentication data expire.
        /// </summary>
        Expirating = 1,
        /// <summary>
        /// Always run checking, used default also when is not such parameter set.
        /// </summary>
        Always = 2,
    }

    /// <summary>
    /// Typ pokladnice
    /// </summary>
    public enum CashRegisterType
    {
        /// <summary>
        /// Numbering follows declaration order, so inserting a member shifts every later value; new
        /// members go at the end.
        /// </summary>
        STANDARD,
        PORTABLE,
        UNKNOWN,
    }

#if KOPIA_CHDUSTATUS // repeat of ChduStatus in ChduInfoStatus.cs, which is the copy built
    /// <summary>
    /// Stav chdu
    /// </summary>
    public enum ChduStatus
    {
        /// <summary>
        /// Declared in setup order, from unregistered to in use; a new state placed in the middle
        /// would renumber the later ones.
        /// </summary>
        Neregistrovane,
        NenahrateAU,
        NenahrateIU,
        Inicializovane,
        PouzivaneTaxIS,
        ZablokovaneTaxIS,
    }
#endif

    /// <summary>
    /// Mód automatického pripojenia chdu
    /// </summary>
    public enum EAutoConnectChduMode
    {
        /// <summary>
        /// Disable is zero, so a default or unset value turns automatic connection off.
        /// </summary>
        Disable,
        OnWriteMessage,
        OnComunicationPort,
        OnWriteOnPort,
    }

    /// <summary>
    /// Úroveň korekcie chýb QR kódu
    /// </summary>
    public enum ECCLevelQr
    {
        /// <summary>
        /// Error correction levels in increasing strength, matching the four QR code levels.
        /// </summary>
        L,
        M,
        Q,
        H,
    }

    /// <summary>
    /// Spôsob kontroly pripojenia
    /// </summary>
    public enum ECheckConnectionMode
    {
        /// <summary>
        /// IsOpen only checks the port's state; the other members name serial modem signal lines.
        /// </summary>
        IsOpen,
        CD,
        CTS,
        DSR,
    }

    /// <summary>
    /// Verzia Payme
    /// </summary>
    public enum EPayme
    {
        /// <summary>
        /// Explicit values start at 1, so zero is no valid version and marks an unset value.
        /// </summary>
        V1_3 = 1,
        V2_0 = 2,
        PayMe1_3 = V1_3,
        PayMe1as1p3 = V1_3,
        PayMe2_0 = V2_0,
        PayMe2a0 = V2_0,
        Payme2 = V2_0,
    }

    /// <summary>
    /// Mód opravy chdu
    /// </summary>
    public enum ERepairChduMode
    {
        /// <summary>
        /// Starts at 1, so zero is not a valid repair mode.
        /// </summary>
        NotFinishedMessage = 1,
        AllMessage = 2,
    }

    /// <summary>
    /// Mód čítania zo sériového portu
    /// </summary>
    public enum ESerialPortreadMode
    {
        PerByte,
        Buffered,
    }

    /// <summary>
    /// Spôsob značenia DPH
    /// </summary>
    public enum ESposobZnaceniaDPH
    {
        /// <summary>
        /// Numbered 0 and 1 in declaration order; new members go at the end to keep stored values.
        /// </summary>
        R2025A,
        R2025B,
    }

    /// <summary>
    /// Stav vytvorenia uzavierky
    /// </summary>
    public enum EStavVytvoreniaUzavierky
    {
        /// <summary>
        /// Nevytvorena is zero, so a reply that leaves the field unset reads as not created.
        /// </summary>
        Nevytvorena,
        Vytvorena,
        NieSuDoklady,
        Vypnuta,
    }

    /// <summary>
    /// Typ overenia platby
    /// </summary>
    public enum ETypOvereniaPlatby
    {
        /// <summary>
        /// Default is -1, so the first real method, TransakciaDB, can stay at zero.
        /// </summary>
        Default = -1,
        TransakciaDB = 0,
        Transakcia = 1,
        Dkp = 2,
        TransakciaRest = 3,
        TransakciaRestDB = 4,
        Rest = 5,
    }

    /// <summary>
    /// Kontext platby
    /// </summary>
    public static class KontextPlatby
    {
        /// <summary>
        /// Single letter codes sent as the payment context; each value must stay unique.
        /// </summary>
        public const string Mobil = "m";
        public const string P2P = "p";
        public const string ElObchod = "e";
        public const string KonkretnyUcel = "q";
    }

    /// <summary>
    /// Stav licencie
    /// </summary>
    public enum LicenciaStatus
    {
        /// <summary>
        /// Neaktivovana is zero, so an unset licence reads as not activated.
        /// </summary>
        Neaktivovana,
        Obmedzena,
        Aktivovana,
        Neplatna,
    }

    /// <summary>
    /// Typ položky pokladničného dokladu
    /// </summary>
    public enum PokladnicnyDokladTypPolozky
    {
        /// <summary>
        /// Member names are themselves the item type codes, so renaming one changes what is written
        /// out.
        /// </summary>
        K,
        VO,
        O,
        V,
        Z,
        OZ,
        VP,
        PredajSluzby = K,
        VratenieObalu = VO,
        Storno = O,
        Sleva = Z,
        Zaloha = OZ,
        UplatnenieGastro_Stravny_listok = VP,
    }

    /// <summary>
    /// Skupina správ
    /// </summary>
    [Flags]
    public enum SkupinaSprav
    {
        /// <summary>
        /// Bit flags: Vsetky is 7, the OR of 1, 2 and 4; a new group needs the next power of two
        /// and Vsetky raised to match.
        /// </summary>
        Nezname = 0,
        Systemove = 1,
        Datove = 2,
        Tlacove = 4,
        Vsetky = 7,
    }

    /// <summary>
    /// Kódy chýb TaxisDrvAPI
    /// </summary>
    public enum TaxisDrvAPIErrorCode
    {
        /// <summary>
        /// Ranges group the source: 5000s are local checks, 8000s authentication and service calls,
        /// 9000s Kverkom payment checks.
        /// </summary>
        InputValidationError = 5001,
        IsOffline = 5002,
        InvalidComputerDateTime = 5003,
        InvalidRepairValue = 5004,
        NoPassword = 5005,
        MissingAuthData = 8001,
        InvalidAuthData = 8002,
        InvalidDKP = 8003,
        InvalidPwd = 8004,
        NoAction = 8005,
        InvalidToken = 8010,
        ExpiredToken = 8011,
        FMServiceUrl = 8012,
        Import = 8013,
        InvalidCurrency = 8014,
        InvalidFsTimeout = 8015,
        /// <summary>
        /// Catch-all code for failures that have no specific code.
        /// </summary>
        Other = 8888,
        KverkomNoInitialization = 9001,
        KverkomCheckStatusError = 9002,
        KverkomNoCertificate = 9003,
        KverkomInvalidCertificate = 9004,
        KverkomAcceptedPayment = 9005,
        KverkomCheckTimeout = 9006,
        KverkomCheckError = 9007,
        KverkomInvalidAmount = 9008,
        KverkomRestError = 9009,
    }

    /// <summary>
    /// Spôsob tlače dokladu obchodníka
    /// </summary>
    public enum TaxisSposobTlaceObchodnika
    {
        /// <summary>
        /// Zero is Nie, so an unset value means the merchant copy is not printed.
        /// </summary>
        Nie,
        IbaPodpisove,
        Vzdy,
        Nikdy = Nie,
    }

    /// <summary>
    /// Stav dokladu
    /// </summary>
    public enum TaxisStavDokladu
    {
        /// <summary>
        /// Zero is Neprihlaseny, so a receipt counts as not registered until this is set.
        /// </summary>
        Neprihlaseny,
        Prihlaseny,
    }

    /// <summary>
    /// Výstup tlače
    /// </summary>
    [Flags]
    public enum TlacVystup
    {
        /// <summary>
        /// Flags: TlacAjHTML is 3, the OR of HTML and Tlacit.
        /// </summary>
        Nie = 0,
        HTML = 1,
        Tlacit = 2,
        TlacAjHTML = 3,
        TlacNie = Nie,
        netlacit = Nie,
        Ziadny = Nie,
        API_BezTlace = Nie,
        Vytlacit = Tlacit,
        API_TlacTlaciaren = Tlacit,
        ZobrazitNaObrazovke = HTML,
        API_TlacHTML = HTML,
        ZobrazitNaObrazovkeAAjVytlacit = TlacAjHTML,
        Check_Bottom_Table = 4,
        Store_Table = 8,
        Hama = 16,
        BasaAutodrvAPI = 32,
        Tlaciaren = Tlacit,
        DisplejAVystupnaTlaciaren = Tlacit,
        Subor = HTML,
        OdovzdatHtml = HTML,
        Spolu = TlacAjHTML,
    }

    /// <summary>
    /// Typ exportu chdu
    /// </summary>
    public enum TypExportuChdu
    {
        Spravy,
        BinarneChdu,
        CommaDelimitedMessages,
    }

    /// <summary>
    /// Typ identifikácie predávajúceho
    /// </summary>
    public enum TypIdentifikaciePredavajuci
    {
        /// <summary>
        /// NIE_JE is zero, so a seller with no identification is the default.
        /// </summary>
        NIE_JE,
        DIC,
        IC_DPH,
        INE,
    }

    /// <summary>
    /// Typ identifikácie zákazníka
    /// </summary>
    public enum TypIdentifikacieZakaznik
    {
        /// <summary>
        /// NIE_JE is zero, so a customer with no identification is the default.
        /// </summary>
        NIE_JE,
        ICO,
        DIC,
        IC_DPH,
        INE,
    }

    /// <summary>
    /// Typ odoslania neodoslaných správ
    /// </summary>
    public enum TypOdoslaniaNeodoslanych
    {
        /// <summary>
        /// DEFAULT is zero and sits apart from an explicit YES or NO.
        /// </summary>
        DEFAULT,
        YES,
        NO,
        BASEDONPROPERTIES = DEFAULT,
    }

    /// <summary>
    /// Typ platby
    /// </summary>
    public enum TypPlatby
    {
        /// <summary>
        /// Only member, so it is also the zero default value.
        /// </summary>
        Kverkom,
    }

    /// <summary>
    /// Typ platidla
    /// </summary>
    public enum TypPlatidla
    {
        /// <summary>
        /// Starts at 1 so each value matches the number in Total_P1 to Total_P5.
        /// </summary>
        P1 = 1,
        P2 = 2,
        P3 = 3,
        P4 = 4,
        P5 = 5,
        Hotovost = P1,
        Karta = P2,
        Poukazka = P3,
        Kupon = P4,
        GastroListok = P5,
    }

    /// <summary>
    /// Typ správy
    /// </summary>
    public enum TypSpravy
    {
        /// <summary>
        /// Values run 0 to 18, then OdoslanieLoga is fixed at 20 and the rest follow from 21; new
        /// members go at the end so stored values do not shift.
        /// </summary>
        Vsetky,
        StartChdu,
        AutentifikacneUdaje,
        IdentifikacneUdaje,
        ServisneSpravy,
        ZmenaVerzie,
        ExportChdu,
        OpravaCislaDokladu,
        OpravaCelkovejSumy,
        NastavenieVynimky48,
        PrihlasenieDokladuUspesne,
        PrihlasenieDokladuNeuspesne,
        OpakovanePrihlasenieDokladuUspesne,
        OpakovanePrihlasenieDokladuNespesne,
        PrihlaseniePolohyUspesne,
        PrihlaseniePolohyNeuspesne,
        OpakovanePrihlaseniePolohyUspesne,
        OpakovanePrihlaseniePolohyNeuspesne,
        FinancnaUzavierka,
        /// <summary>
        /// Fixed at 20, leaving 19 unused; members that follow count up from 21.
        /// </summary>
        OdoslanieLoga = 20,
        TlacPD,
        TlacUF,
        TlacVK,
        TlacVY,
        TlacParagon,
        TlacKopie,
        TlacTextu,
        TlacFinancnejUzavierky,
        TlacNeprihlasenychSprav,
        PrihlasenieDokladuNeuspesneFS,
        PrihlaseniePolohyUspesneFS,
        OpravaNeuspesnehoDokladu,
        OpravaNeuspesnejPolohy,
        OpakovanePrihlasenieDokladuNespesneFS,
        OpakovanePrihlaseniePolohyNeuspesneFS,
        SpravaPredOdoslanimNaFS,
        LicenciaTaxIS,
    }

    /// <summary>
    /// Typ váhy
    /// </summary>
    public enum TypVahy
    {
        /// <summary>
        /// Vaha is zero and is the default scale type.
        /// </summary>
        Vaha,
        Plosina,
    }

    /// <summary>
    /// Typ zásuvky
    /// </summary>
    public enum TypZasuvky
    {
        /// <summary>
        /// X is zero and is the default drawer.
        /// </summary>
        X,
        A,
        B,
        Zasuvka1 = A,
        Zasuvka2 = B,
    }

    /// <summary>
    /// Úroveň DPH
    /// </summary>
    public enum UrovenDPH
    {
        /// <summary>
        /// Order gives the stored value; inserting a level would renumber OBAL and INE_MIMO_DPH.
        /// </summary>
        B,
        H,
        D1,
        D2,
        OBAL,
        INE_MIMO_DPH,
        Zakladna = H,
        Znizena1 = D1,
        Znizena2 = D2,
        Len_zakladna = B,
        Obal = OBAL,
        Ine_mimo_DPH = INE_MIMO_DPH,
    }

    /// <summary>
    /// Konfiguračné súbory
    /// </summary>
    public partial class TaxisConfigurationFiles
    {
    }
}

internal sealed partial class TraceRecordList : System.Collections.Generic.List<g>
{
    /// <summary>
    /// Zapíše  informácie o udalosti do trace logu
    /// </summary>
    /// <param name="level">typ protokolovanej udalosti</param>
    /// <param name="message">protokolovaná správa</param>
    public void Write(TaxisDrvAPI.TaxisDrvAPI.TaxisDrvAPITraceEventType level, string message)
    {
        // Records only when the set trace level fo is at or above the event's level, so a higher
        // fo logs more.
        if (fo >= (int)level)
        {
            // Each record gets the message and then the local time stamp before being written out.
            g trace = new g();
            trace.co(message);
            trace.co(DateTime.Now);
            // Goes to System.Diagnostics.Trace listeners and is also kept in this list.
            System.Diagnostics.Trace.Write(trace.ToString());
            Add(trace);
        }
    }
}
