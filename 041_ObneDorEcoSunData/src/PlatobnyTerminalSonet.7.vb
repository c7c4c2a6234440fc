' Defines the private enumerations and fixed-layout structures that PlatobnyTerminalSonet uses to
' exchange data with unmanaged code. The enums cover connection checks, languages, device models,
' currencies, card-read status, host response codes, entry modes and EET settings. Some enums
' carry System.ComponentModel Description attributes, so each value can be shown as text. The
' structures marked StructLayout Sequential with Pack 1 copy unmanaged memory byte for byte, and
' the plain structures TotalSextResponse_Sun and ReceiptReprintResponse_Sun hold decoded values on
' the managed side. There is no shared state and no call order, only type definitions.
Imports System.ComponentModel
Imports System.Runtime.InteropServices

Partial Public Class PlatobnyTerminalSonet
    Implements iPlatobnyTerminal

    ''' <summary>
    ''' Members have no explicit values, so they number from 0 in order: Ok is 0 and InternalError
    ''' is 4. Inserting a member in the middle renumbers every member after it.
    ''' </summary>
    Private Enum eSonetCheckTcpipConnect
        Ok
        IncompatibleVersion
        TcpipNotSelected
        Timeout
        InternalError
    End Enum

    ''' <summary>
    ''' Predefinované kódy jazykov
    ''' </summary>
    Private Enum eSonetLanguageCode
        ''' <summary>
        ''' Values are fixed explicitly from 0 to 9, so reordering the members does not change their
        ''' numbers.
        ''' </summary>
        DefaultDevice = 0
        Czech = 1
        English = 2
        German = 3
        Slovak = 4
        Spanish = 5
        French = 6
        Hungarian = 7
        Italian = 8
        Romanian = 9
    End Enum

    ''' <summary>
    ''' Numbering starts at 1 and no member is 0, so an uninitialized variable of this type holds 0,
    ''' which matches no named device. [Enum].IsDefined tells such a value apart.
    ''' </summary>
    Private Enum eSonetPaymentDeviceType
        Ingenico_iCT220 = 1
        Ingenico_iCT250 = 2
        Ingenico_iWL220 = 3
        Ingenico_iWL250 = 4
        Ingenico_iPP320 = 5
        Ingenico_iPP350 = 6
        Ingenico_iUP250 = 7
        Ingenico_iUC180 = 8
        Spire_SPc50 = 9
        Spire_SPw60 = 10
        Spire_SPw70 = 11
    End Enum

    ''' <summary>
    ''' Predefinované kódy mien, podporované transakciami
    ''' </summary>
    Private Enum eSonetCurrencyCode
        ''' <summary>
        ''' Currencies are small ordinals from 0 to 7, not ISO 4217 numeric codes: EUR is 2 here but
        ''' 978 in ISO 4217, so the two schemes cannot be swapped.
        ''' </summary>
        DefaultDevice = 0
        CZK = 1
        EUR = 2
        USD = 3
        GBP = 4
        RUB = 5
        RON = 6
        HUF = 7
    End Enum

    ''' <summary>
    ''' Condition for validation of card
    ''' </summary>
    Private Enum eSonetReferenceNumber_CardTransactionReq
        ''' <summary>
        ''' Each value is the character code of a letter: Asc("A"c) yields 65, so
        ''' FollowTransactionPreauthorization is 65, and ChrW of any member gives its letter back.
        ''' The Description attribute holds English display text.
        ''' </summary>
        <Description("Follow transaction Preauthorization")> FollowTransactionPreauthorization = Asc("A"c)
        <Description("Follow transaction Complete Preauthorization")> FollowTransactionCompletePreauthorization = Asc("C"c)
        <Description("Follow transaction Available Funds")> FollowTransactionAvailableFunds = Asc("F"c)
        <Description("Follow transaction Sale or Recharge")> FollowTransactionSaleOrRecharge = Asc("P"c)
        <Description("Follow transaction Refund")> FollowTransactionRefund = Asc("R"c)
        <Description("Only SwipeCard")> OnlySwipeCard = Asc("S"c)
        <Description("Follow transaction Reversal")> FollowTransactionReversal = Asc("X"c)
    End Enum

    ''' <summary>
    ''' Bit flags stored in a Long, so states combine with Or: ResponseReady Or ErrorOccurred is 1 +
    ''' 4 = 5. NotReady is 0, meaning no bit is set. Because every value contains 0,
    ''' HasFlag(NotReady) is true for all of them, so bits are tested with (value And ResponseReady)
    ''' &lt;&gt; 0.
    ''' </summary>
    <Flags>
    Private Enum eSonetIsReadyFlags As Long
        NotReady = 0
        ResponseReady = 1
        RequestReady = 2
        ErrorOccurred = 4
    End Enum

    Private Enum eSonetReadingStatus
        ''' <summary>
        ''' Values are explicit and sparse: Ok is 0, CardInsertedOtherReadInProgress is 1, and the
        ''' other members run from 1001 to 1006. Casting any other integer gives a value with no
        ''' name.
        ''' </summary>
        Ok = 0
        CardInsertedOtherReadInProgress = 1
        CardNotInserted = 1001
        ReadCancelled = 1002
        UnsupportedCard = 1003
        ExpiredCard = 1004
        CardReadError = 1005
        InvalidCard = 1006
    End Enum

    ''' <summary>
    ''' Host response codes run contiguously from 0 to 133, each with a Slovak Description read
    ''' through reflection or TypeDescriptor. Some texts repeat: InsufficientAssets and
    ''' InsufficientFunds both read Nedostatok prostriedkov, and IncorrectPin and WrongPin both read
    ''' Nesprávny PIN. A text therefore cannot be mapped back to one code. An integer outside 0 to
    ''' 133 casts to a value that has no Description.
    ''' </summary>
    Private Enum eSonetRspCode_HostFlag
        <Description("Žiadne info")> Neurcene = 0
        <Description("Schválenie")> Approval = 1
        <Description("Obrátiť sa na vydavateľa karty")> ReferToCardIssuer = 2
        <Description("Obrátiť sa na vydavateľa karty (špeciálne)")> ReferToIssuerSpecial = 3
        <Description("Neplatný obchodník")> InvalidMerchant = 4
        <Description("Zadržať kartu")> PickUpCard = 5
        <Description("Neschválené")> DoNotHonour = 6
        <Description("Zadržať kartu (špeciálne)")> PickUpCardSpecial = 7
        <Description("Schválenie (2)")> Approval2 = 8
        <Description("Akceptované")> Accepted = 9
        <Description("Nedostatok prostriedkov")> InsufficientAssets = 10
        <Description("VIP schválenie")> VipApproval = 11
        <Description("Neplatná transakcia")> InvalidTransaction = 12
        <Description("Neplatná suma")> InvalidAmount = 13
        <Description("Neplatné číslo karty")> InvalidCardNumber = 14
        <Description("Neexistujúci vydavateľ")> NoSuchIssuer = 15
        <Description("Zrušené zákazníkom")> CustomerCancellation = 16
        <Description("Znovu zadať transakciu")> ReEnterTransaction = 17
        <Description("Neplatná odpoveď")> InvalidResponse = 18
        <Description("Nevyžaduje sa žiadna akcia")> NoActionTaken = 19
        <Description("Podozrenie na poruchu")> SuspectedMalfunction = 20
        <Description("Záznam sa nenašiel")> UnableToLocateRecord = 21
        <Description("Súbor dočasne nedostupný")> FileTemporarilyUnavailable = 22
        <Description("Chyba formátu")> FormatError = 23
        <Description("Odhlásenie vydavateľa")> IssuerSignOff = 24
        <Description("Čiastočne dokončené")> PartiallyCompleted = 25
        <Description("Expirovaná karta")> ExpiredCard = 26
        <Description("Zavolajte podporu")> CallHelp = 27
        <Description("Zavolajte podporu (2)")> CallHelp2 = 28
        <Description("Obmedzená karta")> RestrictedCard = 29
        <Description("Zavolajte podporu (3)")> CallHelp3 = 30
        <Description("Prekročený počet pokusov PIN")> PinTriesExceeded = 31
        <Description("Duplicitná transakcia")> DuplicateTransaction = 32
        <Description("Zadržať kartu (stratená)")> PickUpCard_Lost = 33
        <Description("Zadržať kartu (ukradnutá)")> PickUpCard_Stolen = 34
        <Description("Nedostatočný zostatok")> NotSufficientFunds = 35
        <Description("Neexistuje bežný účet")> NoCheckingAccount = 36
        <Description("Neexistuje sporiaci účet")> NoSavingsAccount = 37
        <Description("Expirovaná karta (2)")> ExpiredCard2 = 38
        <Description("Nesprávny PIN")> IncorrectPin = 39
        <Description("Transakcia nepovolená pre kartu")> NotPermittedToCard = 40
        <Description("Transakcia nepovolená pre zariadenie")> NotPermittedToPaymentDevice = 41
        <Description("Prosím, zavolajte")> PleaseCall = 42
        <Description("Prekročený limit")> LimitExceeded = 43
        <Description("Obmedzená karta (2)")> RestrictedCard2 = 44
        <Description("Bezpečnostné porušenie")> SecurityViolation = 45
        <Description("Nesprávna pôvodná suma")> OriginalAmountIncorrect = 46
        <Description("Zamietnuté")> Declined = 47
        <Description("Prosím, zavolajte (2)")> PleaseCall2 = 48
        <Description("Zavolajte podporu (4)")> CallHelp4 = 49
        <Description("Odpoveď prijatá príliš neskoro")> ResponseReceivedTooLate = 50
        <Description("Prekročený počet pokusov PIN (2)")> PinTriesExceeded2 = 51
        <Description("Predchádzajúca správa sa nenašla")> PreviousMessageNotFound = 52
        <Description("Chyba zosúladenia")> ReconcileError = 53
        <Description("Transakcia sa nenašla")> TransactionNotFound = 54
        <Description("Zamietnuté (CVV2)")> DeclinedCvv2 = 55
        <Description("Neplatný dátum")> InvalidDate = 56
        <Description("Kryptografická chyba PIN")> CryptographicErrorInPin = 57
        <Description("Nesprávne CVV")> IncorrectCvv = 58
        <Description("PIN sa nepodarilo overiť")> UnableToVerifyPin = 59
        <Description("Batch sa nenašiel")> BatchNotFound = 60
        <Description("PIN sa nepodarilo validovať")> UnableToValidatePin = 61
        <Description("Kryptografická chyba")> CryptographicError = 62
        <Description("Neplatné ID platobného zariadenia")> BadPaymentDeviceId = 63
        <Description("Vydavateľ nefunkčný")> IssuerNotOperative = 64
        <Description("Neexistuje smerovanie")> NoRoutingPath = 65
        <Description("Porušenie zákona")> ViolationOfLaw = 66
        <Description("Duplicitný prenos")> DuplicateTransmission = 67
        <Description("Čakanie na prenos batchu")> BatchTransferWait = 68
        <Description("Zavolajte podporu (5)")> CallHelp5 = 69
        <Description("Neplatný typ schopností karty")> CardCapabilitiesTypeInvalid = 70
        <Description("Neplatný typ schopností karty (2)")> CardCapabilitiesTypeInvalid2 = 71
        <Description("Chýbajúci PIN blok")> MissingPinblock = 72
        <Description("Vyrovnávanie batchu")> BatchBalancing = 73
        <Description("Nesúhlasné súčty")> TotalsDisagree = 74
        <Description("Zavolajte podporu (chybný host)")> CallHelp_BadHost = 75
        <Description("Platobné zariadenie sa nenašlo")> PaymentDeviceNotFound = 76
        <Description("Súbor sa nenašiel")> FileNotFound = 77
        <Description("Neplatné číslo bloku")> InvalidBlockNumber = 78
        <Description("Chyba otvorenia súboru")> FileOpenError = 79
        <Description("Neplatný súbor")> InvalidFile = 80
        <Description("Nesprávny kód krajiny")> WrongCountryCode = 81
        <Description("Chyba spojenia")> ConnectionError = 82
        <Description("Bezkontaktná transakcia nepovolená")> ContactlessTransactionNotAuthorized = 83
        <Description("Karta zamietnutá")> CardDeclined = 84
        <Description("Zamietnutá čiastočná autorizácia")> DeclinedPartialAuthorization = 85
        <Description("Chyba šifrovania")> EncryptionError = 86
        <Description("Offline schválená transakcia")> ApprovedOfflineTransaction = 87
        <Description("Prázdny batch")> HposErrorEmptyBatch = 88
        <Description("Chyba HPOS")> HposError = 89
        <Description("Nesprávne PID alebo SN")> HposErrorWrongPidOrSn = 90
        <Description("Nedostatok prostriedkov")> InsufficientFunds = 91
        <Description("Neplatný MAC (požiadavka)")> InvalidMacWrongRequestMac = 92
        <Description("Linka obsadená")> LineBusy = 93
        <Description("Strata nosnej vlny")> LostCarrier = 94
        <Description("Zrušiť možno len poslednú transakciu")> OnlyLastTransactionCanBeVoided = 95
        <Description("Bezpečnostná chyba MAC")> MacSecurityError = 96
        <Description("Bezpečnostná chyba")> SecurityError = 97
        <Description("Chýbajúci PIN blok alebo produkty")> MissingPinblockFinancialOrMissingProductsAcu = 98
        <Description("Nedostupné")> NotAvailable = 99
        <Description("Neplatné vyrovnanie")> InvalidSettlement = 100
        <Description("NMS hovor ukončený")> NmsCallComplete = 101
        <Description("Žiadne vytáčanie")> NoDial = 102
        <Description("Žiadna telefónna linka")> NoPhoneLine = 103
        <Description("PIN nezadaný")> PinNotEntered = 104
        ''' <summary>
        ''' Its text is the same as NotPermittedToCard at 40, so the numeric value is what tells the
        ''' two apart.
        ''' </summary>
        <Description("Transakcia nepovolená pre kartu")> NotAllowedTransactionForCard = 105
        <Description("Chýbajúce produkty")> MissingProducts = 106
        <Description("Chyba sekvencie transakcií")> TransactionSequenceError = 107
        <Description("Všeobecná technická chyba")> GeneralTechnicalError = 108
        <Description("Časový limit")> TimeOut = 109
        <Description("Neodoslané oznámenie")> UnsentAdvice = 110
        <Description("Zrušené používateľom")> CanceledByUser = 111
        <Description("Nesprávna transakcia")> WrongTransaction = 112
        <Description("Nedokončená predautorizácia")> UncompletedPreauthorization = 113
        <Description("Nesprávna dĺžka MAC kľúča")> WrongMacKeyLength = 114
        <Description("Nesprávna dĺžka PIN kľúča")> WrongPinKeyLength = 115
        <Description("Nesprávna dĺžka dátového kľúča")> WrongDataKeyLength = 116
        <Description("Zrušenie transakcie")> TransactionVoid = 117
        <Description("Autorizované")> Authorised = 118
        <Description("Autorizované (2)")> Authorised2 = 119
        <Description("Karta zamietnutá (2)")> CardDeclined2 = 120
        <Description("Karta zamietnutá (3)")> CardDeclined3 = 121
        <Description("Akceptované (2)")> Accepted2 = 122
        <Description("Manuálna kontrola")> ManualCheck = 123
        <Description("Technická chyba")> TechnicalError = 124
        <Description("Zamietnuté (2)")> Declined2 = 125
        <Description("PIN nie je možné použiť")> PinNotPossible = 126
        <Description("Karta tu nie je platná")> CardNotValidHere = 127
        <Description("Zamietnuté (3)")> Declined3 = 128
        <Description("Nesprávny PIN")> WrongPin = 129
        <Description("Technická chyba (2)")> TechnicalError2 = 130
        <Description("Zamietnuté (bez kontaktu)")> DeclinedNoContact = 131
        <Description("Nesprávny PIN (2)")> WrongPin2 = 132
        <Description("Iná chyba")> OtherError = 133
    End Enum

    ''' <summary>
    ''' Every member except Unknown is a distinct power of two, so values combine: ICC Or
    ''' Contactless is 4 + 8 = 12. Unknown is 0 and sets no bit.
    ''' </summary>
    <Flags>
    Private Enum eSonetEntryMode
        Unknown = 0
        ManualEntry = 1
        MagneticStripe = 2
        ICC = 4
        Contactless = 8
        ECR = 16
        PayPass = 32
        PayWave = 64
    End Enum

    ''' <summary>
    ''' Implicit numbering: Ordinary is 0 and Simplified is 1.
    ''' </summary>
    Private Enum eSonetEetMode
        Ordinary
        Simplified
    End Enum

    ''' <summary>
    ''' Implicit numbering starts with None at 0 and rises by one per member, ending with
    ''' NonVatPayer at 14. Inserting or reordering members shifts the numbers of all later ones.
    ''' </summary>
    Private Enum eSonetEetRegimeType
        None
        VatExemptAndOtherSupplies
        VatBaseStandardRate
        VatAmountStandardRate
        VatBaseReducedRate1
        VatAmountReducedRate1
        VatBaseReducedRate2
        VatAmountReducedRate2
        VatTravelServices
        VatUsedGoodsStandardRate
        VatUsedGoodsReducedRate1
        VatUsedGoodsReducedRate2
        AdvancePayments
        SettledAdvancePayments
        NonVatPayer
    End Enum

#Region "TOTALS Response Structure"
    '''<summary>
    ''' manage Totals Response Structure
    ''' </summary>
    <StructLayout(LayoutKind.Sequential, Pack:=1)>
    Private Structure TOTALAMOUNT
        ''' <summary>
        ''' With Pack 1 no padding is added, so the layout is exactly Currency at offset 0 (4 bytes)
        ''' and Amount at offset 4 (13 bytes). Every ByValArray field must hold at least its
        ''' SizeConst elements when written out, because Marshal.StructureToPtr rejects a shorter
        ''' embedded array.
        ''' </summary>
        Public Currency As Integer ' Value of the currency
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=13)>
        Public Amount() As Byte ' Value of the sum
        ''' <summary>
        ''' Align pads the 17 bytes of Currency and Amount up to 20, a multiple of 4.
        ''' </summary>
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=3)>
        Public Align() As Byte ' Align on 4 bytes structure
    End Structure

    ''' <summary>
    ''' manage Totals Response Structure
    ''' </summary>
    <StructLayout(LayoutKind.Sequential, Pack:=1)>
    Private Structure TOTALSEXT
        ''' <summary>
        ''' Pack 1 puts the fields back to back, so each offset is the running sum of the sizes
        ''' before it. BatchNumberGen sits at 0, ResponseCode at 4, and AcquirerCount and Acquirers
        ''' come straight after the RSPCODE field.
        ''' </summary>
        Public BatchNumberGen As UInteger ' Serial number of the batch
        Public ResponseCode As RSPCODE ' The response code from the HOST
        Public AcquirerCount As Byte
        ''' <summary>
        ''' An IntPtr is 4 bytes in a 32-bit process and 8 in a 64-bit one, so the offset of PID and
        ''' the total size depend on process bitness. The marshaler copies only the address, and
        ''' anything it points to has to be read separately, for example with
        ''' Marshal.PtrToStructure.
        ''' </summary>
        Public Acquirers As IntPtr
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=8)>
        Public PID() As Byte
    End Structure

    ''' <summary>
    ''' Has no StructLayout and contains strings, so it is a managed-side holder, not a copy of
    ''' unmanaged memory. Rsp carries the raw TOTALSEXT, and the transaction flag and host flag each
    ''' sit beside a text field. The transaction flag also has an approval Boolean.
    ''' </summary>
    Private Structure TotalSextResponse_Sun
        Public Rsp As TOTALSEXT
        Public batchNumber As UInt32
        Public TransactionFlag As eSonetRspCode_TransactionFlag_AllOtherFunctionsRsp
        Public TransactionFlagDesc As String
        Public TransactionFlag_IsApproved As Boolean
        Public HostFlag As eSonetRspCode_HostFlag
        Public HostFlagDesc As String
    End Structure
#End Region

    ''' <summary>
    ''' Managed holder for a reprinted receipt. Receipt lines and identifiers are strings, and
    ''' Currency uses the eSonetCurrencyCode ordinals rather than ISO numbers.
    ''' </summary>
    Private Structure ReceiptReprintResponse_Sun
        Public TransactionFlag As eSonetRspCode_TransactionFlag_AllOtherFunctionsRsp
        Public TransactionFlagDesc As String
        Public TransactionFlag_IsApproved As Boolean
        Public HostFlag As eSonetRspCode_HostFlag
        Public HostFlagDesc As String
        Public TransactionType As Byte
        Public ResponseTextCurrentLang As String
        Public ResponseTextExtCurrentLang As String
        Public Line1 As String
        Public Line2 As String
        Public Line3 As String
        Public Line4 As String
        ''' <summary>
        ''' TRANSACTIONINFO keeps the date (8 bytes) and the time (6 bytes) as separate byte arrays,
        ''' while this single DateTime holds both.
        ''' </summary>
        Public DatumCas As DateTime
        Public CardNumber As String
        Public Amount As String
        ''' <summary>
        ''' An Integer here, whereas TRANSACTIONINFO.SystemNumber is 8 raw bytes, so moving a value
        ''' between the two needs an explicit conversion.
        ''' </summary>
        Public SystemNumber As Integer
        Public Invoice As String
        Public AuthorizationCode As String
        Public TID As String
        Public MID As String
        Public CardName As String
        Public Currency As eSonetCurrencyCode
        Public BatchNumber As UInteger
        Public PID As String
        Public SpecificText As String
        Public FooterLine1 As String
        Public FooterLine2 As String
        Public FooterLine3 As String
        Public FooterLine4 As String
    End Structure

#Region "Help classes for ICT"

    ''' <summary>
    ''' Field order and sizes define the unmanaged layout. With Pack 1 the fields add up to 488
    ''' bytes: CardNumber 20, Expiration 4, then the byte arrays and CVMFlags, through Align 2.
    ''' Adding, removing, reordering or resizing any field shifts every later offset.
    ''' </summary>
    <StructLayout(LayoutKind.Sequential, Pack:=1)>
    Private Structure TRANSACTIONINFO
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=20)>
        Public CardNumber As Byte() ' Value card
        ''' <summary>
        ''' Sits at offset 20, right after the 20-byte CardNumber. It is the only field wider than
        ''' one byte that is not a byte array, so all other values except CVMFlags need decoding
        ''' from bytes.
        ''' </summary>
        Public Expiration As UInteger ' Expiration date of the card
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=13)>
        Public Amount As Byte() ' Value of the transaction amount
        ''' <summary>
        ''' Starts at offset 37, after CardNumber, Expiration and the 13-byte Amount.
        ''' </summary>
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=8)>
        Public SystemNumber As Byte() ' The transaction identifier
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=6)>
        Public Invoice As Byte() ' Transaction identifier (may be printed on the receipt)
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=8)>
        Public [Date] As Byte() ' Date of the transaction
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=6)>
        Public Time As Byte() ' Time of the transaction
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=9)>
        Public AuthorizationCode As Byte() ' The authorization code of the transaction
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=17)>
        Public TID As Byte() ' Terminal identifier
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=16)>
        Public MID As Byte() ' Merchant identifier
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=17)>
        Public CardName As Byte() ' Name printed card
        ''' <summary>
        ''' The four receipt lines are 41 bytes each, 164 bytes together, spanning offsets 124 to
        ''' 287.
        ''' </summary>
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=41)>
        Public Line1 As Byte() ' Value for printing on the receipt line 1
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=41)>
        Public Line2 As Byte() ' Value for printing on the receipt line 2
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=41)>
        Public Line3 As Byte() ' Value for printing on the receipt line 3
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=41)>
        Public Line4 As Byte() ' Value for printing on the receipt line 4
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=21)>
        Public ResponseText As Byte() ' Response of the hosts
        ''' <summary>
        ''' A single raw byte at offset 309, between ResponseText and EMVAPPID.
        ''' </summary>
        Public CVMFlags As Byte
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=33)>
        Public EMVAPPID As Byte() ' EMV code APP ID
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=18)>
        Public EMVAPPNAME As Byte() ' EMV code APP NAME
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=11)>
        Public VariableSymbol As Byte() ' Number variable symbol
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=11)>
        Public SpecificSymbol As Byte() ' Number specific symbol
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=10)>
        Public SequenceNumber As Byte() ' Sequence Number transaction (Dynamic Currency Conversion)
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=13)>
        Public AddAmount As Byte() ' Amount in Euro(Dynamic Currency Conversion)
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=12)>
        Public RRN As Byte() ' Retrieval reference number
        ''' <summary>
        ''' A 4-byte array at offset 418, separate from the 21-byte ResponseText earlier in the
        ''' structure.
        ''' </summary>
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=4)>
        Public ResponseCodeExt As Byte() ' Response code
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=64)>
        Public ResponseTextExt As Byte() ' Response text
        ''' <summary>
        ''' Align brings the total from 486 to 488 bytes, which is 122 groups of 4.
        ''' </summary>
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=2)>
        Public Align As Byte() ' Align on 4 bytes structure
    End Structure

#End Region
End Class
