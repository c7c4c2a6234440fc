Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

''' <summary>
''' Written from its callers (PeppolBase inherits it; PeppolExportImport, Peppol.PeppolExportImport and the
''' BIS3 validation use it): the Peppol BIS 3 code lists (VAT categories UNCL5305, invoice types UNCL1001,
''' currencies ISO 4217, countries ISO 3166-1 alpha-2, payment means UNCL4461) and the VAT data that the
''' export and the import of an eInvoice pass between their steps.
''' </summary>
Public Class PeppolCodeLists

    ''' <summary>VAT category of a line or a breakdown entry (UNCL5305; DajPeppolDphKod gives the code).</summary>
    Public Enum ePeppolVatCategory
        StandardnaSadzba
        NulovaSadzba
        OslobodeneOdDane
        PrenesenieDanovejPovinnosti
        PrenesenaDPHvTaliansku
        ExportBezDPH
        IntrakomunitarneDodanie
        KanarskeOstrovyIGIC
        CeutaMelillaIPSI
        MimoPredmetuDane
    End Enum

    ''' <summary>Invoice type code (UNCL1001): the value is written as the code.</summary>
    Public Enum ePeppolInvoiceType
        Faktura = 380
        PreddavkovaFaktura = 386
    End Enum

    ''' <summary>Currency codes (ISO 4217); the name is the code, XXX = no currency.</summary>
    Public Enum ePeppolCurrency
        AED
        AFN
        ALL
        AMD
        ANG
        AOA
        ARS
        AUD
        AWG
        AZN
        BAM
        BBD
        BDT
        BGN
        BHD
        BIF
        BMD
        BND
        BOB
        BOV
        BRL
        BSD
        BTN
        BWP
        BYN
        BZD
        CAD
        CDF
        CHE
        CHF
        CHW
        CLF
        CLP
        CNY
        COP
        COU
        CRC
        CUC
        CUP
        CVE
        CZK
        DJF
        DKK
        DOP
        DZD
        EGP
        ERN
        ETB
        EUR
        FJD
        FKP
        GBP
        GEL
        GHS
        GIP
        GMD
        GNF
        GTQ
        GYD
        HKD
        HNL
        HRK
        HTG
        HUF
        IDR
        ILS
        INR
        IQD
        IRR
        ISK
        JMD
        JOD
        JPY
        KES
        KGS
        KHR
        KMF
        KPW
        KRW
        KWD
        KYD
        KZT
        LAK
        LBP
        LKR
        LRD
        LSL
        LYD
        MAD
        MDL
        MGA
        MKD
        MMK
        MNT
        MOP
        MRU
        MUR
        MVR
        MWK
        MXN
        MXV
        MYR
        MZN
        NAD
        NGN
        NIO
        NOK
        NPR
        NZD
        OMR
        PAB
        PEN
        PGK
        PHP
        PKR
        PLN
        PYG
        QAR
        RON
        RSD
        RUB
        RWF
        SAR
        SBD
        SCR
        SDG
        SEK
        SGD
        SHP
        SLE
        SLL
        SOS
        SRD
        SSP
        STN
        SVC
        SYP
        SZL
        THB
        TJS
        TMT
        TND
        TOP
        [TRY]
        TTD
        TWD
        TZS
        UAH
        UGX
        USD
        USN
        UYI
        UYU
        UYW
        UZS
        VED
        VES
        VND
        VUV
        WST
        XAF
        XAG
        XAU
        XBA
        XBB
        XBC
        XBD
        XCD
        XDR
        XOF
        XPD
        XPF
        XPT
        XSU
        XTS
        XUA
        XXX
        YER
        ZAR
        ZMW
        ZWL
    End Enum

    ''' <summary>Country codes (ISO 3166-1 alpha-2, with 1A Kosovo and XI Northern Ireland).</summary>
    Public Shared ReadOnly Peppol2CharCountryCodes As String() = {
            "1A", "AD", "AE", "AF", "AG", "AI", "AL", "AM", "AO", "AQ", "AR", "AS", "AT", "AU", "AW", "AX", "AZ", "BA", "BB", "BD",
            "BE", "BF", "BG", "BH", "BI", "BJ", "BL", "BM", "BN", "BO", "BQ", "BR", "BS", "BT", "BV", "BW", "BY", "BZ", "CA", "CC",
            "CD", "CF", "CG", "CH", "CI", "CK", "CL", "CM", "CN", "CO", "CR", "CU", "CV", "CW", "CX", "CY", "CZ", "DE", "DJ", "DK",
            "DM", "DO", "DZ", "EC", "EE", "EG", "EH", "ER", "ES", "ET", "FI", "FJ", "FK", "FM", "FO", "FR", "GA", "GB", "GD", "GE",
            "GF", "GG", "GH", "GI", "GL", "GM", "GN", "GP", "GQ", "GR", "GS", "GT", "GU", "GW", "GY", "HK", "HM", "HN", "HR", "HT",
            "HU", "ID", "IE", "IL", "IM", "IN", "IO", "IQ", "IR", "IS", "IT", "JE", "JM", "JO", "JP", "KE", "KG", "KH", "KI", "KM",
            "KN", "KP", "KR", "KW", "KY", "KZ", "LA", "LB", "LC", "LI", "LK", "LR", "LS", "LT", "LU", "LV", "LY", "MA", "MC", "MD",
            "ME", "MF", "MG", "MH", "MK", "ML", "MM", "MN", "MO", "MP", "MQ", "MR", "MS", "MT", "MU", "MV", "MW", "MX", "MY", "MZ",
            "NA", "NC", "NE", "NF", "NG", "NI", "NL", "NO", "NP", "NR", "NU", "NZ", "OM", "PA", "PE", "PF", "PG", "PH", "PK", "PL",
            "PM", "PN", "PR", "PS", "PT", "PW", "PY", "QA", "RE", "RO", "RS", "RU", "RW", "SA", "SB", "SC", "SD", "SE", "SG", "SH",
            "SI", "SJ", "SK", "SL", "SM", "SN", "SO", "SR", "SS", "ST", "SV", "SX", "SY", "SZ", "TC", "TD", "TF", "TG", "TH", "TJ",
            "TK", "TL", "TM", "TN", "TO", "TR", "TT", "TV", "TW", "TZ", "UA", "UG", "UM", "US", "UY", "UZ", "VA", "VC", "VE", "VG",
            "VI", "VN", "VU", "WF", "WS", "XI", "YE", "YT", "ZA", "ZM", "ZW"
    }

    ''' <summary>Payment means codes (UNCL4461).</summary>
    Public Shared ReadOnly PeppolFormyUhrady As String() = {
            "1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12", "13", "14", "15", "16", "17", "18", "19", "20",
            "21", "22", "23", "24", "25", "26", "27", "28", "29", "30", "31", "32", "33", "34", "35", "36", "37", "38", "39", "40",
            "41", "42", "43", "44", "45", "46", "47", "48", "49", "50", "51", "52", "53", "54", "55", "56", "57", "58", "59", "60",
            "61", "62", "63", "64", "65", "66", "67", "68", "70", "74", "75", "76", "77", "78", "91", "92", "93", "94", "95", "96",
            "97", "ZZZ"
    }

    ''' <summary>VAT data of one line or tax record: category code, rate text, exemption reason and its code.</summary>
    Public Class PeppolDphUdaje
        Public Property Kategoria As String
        Public Property Sadzba As String
        Public Property Dovod As String
        Public Property DovodKod As String
    End Class

    ''' <summary>One entry of the VAT breakdown (BG-23): lines of one category and rate, with their reasons and sums.</summary>
    Public Class PeppolDphRozpisUdaje
        Public Property Kategoria As String
        Public Property Sadzba As String
        Public Property DovodKod As String
        Public Property Dovody As New List(Of String)
        Public Property Zaklad As Decimal
        Public Property Dph As Decimal
    End Class

    ''' <summary>Document-level correction of a breakdown base (its category, rate and amount).</summary>
    Public Class PeppolDokladovaKorekciaUdaje
        Public Property Kategoria As String
        Public Property Sadzba As String
        Public Property Suma As Decimal
    End Class

    ''' <summary>VAT context of an exported document: its lines and whether out-of-scope (O) lines go out as E.</summary>
    Public Class PeppolDphKontext
        Public Property Polozky As List(Of tPol)
        Public Property PouzitDocasnuKategoriuEPreMimoPredmetuDane As Boolean

        ''' <summary>A packaging line: a generated packaging line or a line of a packaging card.</summary>
        Public Function JeObalovaPolozka(pol As tPol) As Boolean
            If pol Is Nothing Then Return False
            Return pol.GenerovanyObal OrElse TypeOf pol.SkladKarta Is tKartaObal
        End Function
    End Class

    ''' <summary>VAT context of a received document: whether E marks out-of-scope supplies, and each imported line's category.</summary>
    Public Class PeppolPrijatyDphKontext
        Public Property KategoriaEOznacujeMimoPredmetuDane As Boolean
        Public Property Polozky As New Dictionary(Of tPol, String)
    End Class

End Class
