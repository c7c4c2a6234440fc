' Defines the code tables that PlatobnyTerminalSonet uses to read Sonet terminal replies and to
' set transaction options. They are a result code for general functions, a device status code, a
' reply to a sleep request, and a set of bits that control how a transaction is processed. The
' enumerations are private, so only members of this partial class can use them. Each Description
' attribute holds Slovak display text for its code. The response tables are plain integer enums,
' while the process flow options are a Byte declared with Flags so that they can be combined with
' Or.
Imports System.IO.Ports
Imports System.Net.Sockets
Imports ObneDor.Fw.Data

Partial Public Class PlatobnyTerminalSonet
    Implements iPlatobnyTerminal

#Region "Constants"

#End Region

#Region "Enumerations"

    ''' <summary>
    ''' TransactionFlag/ResponseFlag 0x00 - Response RspCode pre všetky funkcie
    ''' </summary>
    ''' <remarks></remarks>
    Private Enum eSonetRspCode_TransactionFlag_AllOtherFunctionsRsp
        ''' <summary>
        ''' Only codes 0, 11 and 82 carry the Approved_ prefix, and every other member is Declined_.
        ''' So 11 is a success with a low-memory warning, and 82 is a financial approval whose EET
        ''' part was rejected. The numbering has gaps: 8, 13 to 18, 33 to 39, 41 to 49, 59, 64 to 69
        ''' and 76 to 79. Converting such a number to this enum still works in VB, but the result
        ''' has no member name and no description.
        ''' </summary>
        <ComponentModel.Description("Transakcia úspešná")>
        Approved_TransactionSuccessful = 0

        <ComponentModel.Description("Transakcia zlyhala")>
        Declined_TransactionFailed = 1

        <ComponentModel.Description("Zariadenie zaneprázdnené")>
        Declined_DeviceBusy = 2

        <ComponentModel.Description("Nesprávny acquirer")>
        Declined_IncorrectAcquirer = 3

        <ComponentModel.Description("Neznáma transakcia")>
        Declined_UnknownTransaction = 4

        ''' <summary>
        ''' Code 5 counts as declined even though part of the settlement succeeded, so the caller
        ''' cannot treat it as a plain success.
        ''' </summary>
        <ComponentModel.Description("Čiastočne úspešné (niektorí acquireri zlyhali v uzávierke)")>
        Declined_PartiallySucceeded = 5

        <ComponentModel.Description("Chyba požiadavky zariadenia")>
        Declined_DeviceRequestError = 6

        <ComponentModel.Description("Transakcia prerušená")>
        Declined_TransactionAborted = 7

        ''' <summary>
        ''' Code 9 blocks a settlement because preauthorizations are still open, while code 40 below
        ''' blocks initialization until a settlement has been done.
        ''' </summary>
        <ComponentModel.Description("Nedokončené predautorizácie v dávke; uzávierka nevykonaná")>
        Declined_UncompletedPreauthorizations = 9

        <ComponentModel.Description("Dávka čaká / pamäť plná")>
        Declined_BatchPendingOrMemoryFull = 10

        ''' <summary>
        ''' Code 11 is an approval, so the transaction counts as successful while the terminal
        ''' reports fewer than 10 free slots.
        ''' </summary>
        <ComponentModel.Description("Takmer plná pamäť (zostáva menej ako 10 transakcií)")>
        Approved_AlmostFullMemory = 11

        <ComponentModel.Description("Chýba papier")>
        Declined_PaperOut = 12

        ''' <summary>
        ''' Code 19 is a cancel by the cardholder, which differs from code 7, an aborted
        ''' transaction.
        ''' </summary>
        <ComponentModel.Description("Zrušené používateľom")>
        Declined_UserCancelled = 19

        <ComponentModel.Description("Chyba čítania karty")>
        Declined_ErrorReadingCard = 20

        <ComponentModel.Description("Karta nebola vložená")>
        Declined_CardNotInserted = 21

        <ComponentModel.Description("Nepodporovaná karta")>
        Declined_UnsupportedCard = 22

        <ComponentModel.Description("Neplatná karta")>
        Declined_InvalidCard = 23

        <ComponentModel.Description("Manuálne zadanie nie je povolené")>
        Declined_ManualEntryNotAllowed = 24

        <ComponentModel.Description("Expirovaná karta")>
        Declined_ExpiredCard = 25

        <ComponentModel.Description("Karta ešte nie je platná")>
        Declined_PrevalidCard = 26

        <ComponentModel.Description("Neplatné manuálne zadanie")>
        Declined_InvalidManualEntry = 27

        <ComponentModel.Description("Neplatná krajina")>
        Declined_InvalidCountry = 28

        <ComponentModel.Description("Neplatné telefónne číslo")>
        Declined_InvalidPhoneNumber = 29

        <ComponentModel.Description("Neznámy telefónny operátor")>
        Declined_UnknownPhoneOperator = 30

        <ComponentModel.Description("Neplatná dĺžka čiarového kódu")>
        Declined_InvalidBarcodeLength = 31

        <ComponentModel.Description("Nesprávna mena")>
        Declined_WrongCurrency = 32

        <ComponentModel.Description("Inicializácia nie je povolená, najprv je potrebná uzávierka")>
        Declined_InitNotAllowed_SettleFirst = 40

        <ComponentModel.Description("Nesprávne číslo faktúry")>
        Declined_BadInvoiceNumber = 50

        <ComponentModel.Description("Neplatná suma")>
        Declined_InvalidAmount = 51

        <ComponentModel.Description("Žiadne súčty dávky")>
        Declined_NoBatchTotals = 52

        ''' <summary>
        ''' Code 53 is a single wrong PIN, while 54 means the terminal has stopped accepting PIN
        ''' attempts.
        ''' </summary>
        <ComponentModel.Description("Neplatný PIN")>
        Declined_InvalidPin = 53

        <ComponentModel.Description("Prekročený limit pokusov PIN")>
        Declined_PinLimitExceeded = 54

        <ComponentModel.Description("Zmena sumy nie je povolená")>
        Declined_ChangeOfAmountNotAllowed = 55

        <ComponentModel.Description("Už zrušené")>
        Declined_AlreadyVoided = 56

        <ComponentModel.Description("Duplicita systémového čísla")>
        Declined_SystemNumberDuplicity = 57

        <ComponentModel.Description("Zmena ID acquirera nie je povolená")>
        Declined_ChangeOfAcquirerIdNotAllowed = 58

        <ComponentModel.Description("Suma príliš nízka pre cashback")>
        Declined_AmountTooLowForCashback = 60

        <ComponentModel.Description("Cashback nie je povolený")>
        Declined_CashbackNotAllowed = 61

        <ComponentModel.Description("Prekročená maximálna suma cashback")>
        Declined_CashbackLimitExceeded = 62

        <ComponentModel.Description("Suma cashback príliš nízka")>
        Declined_CashbackAmountTooLow = 63

        ''' <summary>
        ''' Codes 56, 70 and 71 are separate outcomes: already voided, void refused, and nothing to
        ''' abort.
        ''' </summary>
        <ComponentModel.Description("Zrušenie nie je povolené")>
        Declined_VoidNotAllowed = 70

        <ComponentModel.Description("Žiadna transakcia na prerušenie")>
        Declined_NoTransactionToAbort = 71

        <ComponentModel.Description("PID sa nezhoduje")>
        Declined_PidDoesNotMatch = 72

        <ComponentModel.Description("Neplatné vstupné údaje")>
        Declined_InvalidInputData = 73

        <ComponentModel.Description("Karta ešte nie je účinná")>
        Declined_NotYetEffectiveCard = 74

        <ComponentModel.Description("Karta odstránená")>
        Declined_CardRemoved = 75

        <ComponentModel.Description("Produkty nie sú povolené")>
        Declined_ProductsNotAllowed = 80

        <ComponentModel.Description("Nepodporovaný SAM modul")>
        Declined_UnsupportedSamModule = 81

        <ComponentModel.Description("Finančná transakcia schválená, EET transakcia zamietnutá")>
        Approved_FinancialApproved_EetDeclined = 82

        ''' <summary>
        ''' KonvertujTransactionFlag_AllOtherRsps (PlatobnyTerminalSonet.3.vb) warns on these two; their
        ''' codes are not in this table, so they stand above the byte range and no response matches them.
        ''' </summary>
        SpecificGeneric = 256
        ErrorGeneric = 257
    End Enum

    ''' <summary>
    ''' Device state reported in a status-info reply. Its values run without gaps from 0 to 9, so
    ''' every code in that range maps to a named member. Members 6 and 7 are written in decimal
    ''' rather than hex, which gives the same values.
    ''' </summary>
    Private Enum eSonetRspCode_TransactionFlag_StatusInfoRsp
        <ComponentModel.Description("Nečinné/Pripravené")>
        Idle = &H0

        <ComponentModel.Description("Čakanie na vloženie karty")>
        WaitingForCardInsertion = &H1

        <ComponentModel.Description("Čakanie na PIN kód")>
        WaitingForPin = &H2

        <ComponentModel.Description("Čakanie na bankovú transakciu")>
        WaitingForBankTransaction = &H3

        <ComponentModel.Description("Spracovanie CVM")>
        CvmProcessing = &H4

        <ComponentModel.Description("Čakanie na vstup z klávesnice")>
        WaitingForKeyInput = &H5

        ''' <summary>
        ''' By their descriptions, Running and Menu are states that a self-service payment device is
        ''' not expected to report.
        ''' </summary>
        <ComponentModel.Description("Spustené (nie je určené pre samoobslužné platobné zariadenie)")>
        Running = 6

        <ComponentModel.Description("Menu (nie je určené pre samoobslužné platobné zariadenie)")>
        Menu = 7

        <ComponentModel.Description("Po načítaní karty")>
        AfterReadCard = 8

        <ComponentModel.Description("Karta vložená")>
        CardInserted = 9
    End Enum


    ''' <summary>
    ''' Reply to a sleep request, where only 0 means the terminal disconnects and goes to sleep.
    ''' Code 1 is a permanent refusal, and code 2 means the request can be sent again later. These
    ''' members have no Description attribute, so they have no display text.
    ''' </summary>
    Private Enum eSonetRspCode_TransactionFlag_SleepRsp
        DisconnectingAndEnteringSleep = 0
        SleepModeNotSupported = 1
        TerminalBusyTryLater = 2
    End Enum

#Region "Transaction Process Flow Flags"

    ''' <summary>
    ''' Each member is a single bit inside one Byte, so Or gives a distinct value for every
    ''' combination. For example, PrintReceipt Or HashCardNumber is &amp;H1 Or &amp;H4, which equals
    ''' &amp;H5, and all five bits together give &amp;H1F (31), well within a byte.
    ''' </summary>
    <Flags()>
    Private Enum eSonetTransactionProcessFlowFlag As Byte
        ''' <summary>
        ''' Zero means no options are set. Because x.HasFlag(Neurcene) is True for every x, test for
        ''' an empty set with x = Neurcene instead.
        ''' </summary>
        Neurcene = &H0
        PrintReceipt = &H1        '// Ak je nastavené, tlačí sa blok s podpisom na priamo pripojenej tlačiarni
        OfflineTransaction = &H2  ' Ak je nastavené, použije sa offline transakcia, ak je podporovaná terminálom 
        HashCardNumber = &H4      '// Ak je nastavené, číslo karty bude hashované - cardBin, 6 prvých a 4 posledné číslice, dĺžka originálneho PAN v druhom bajte odhadu skutočnej dĺžky. 
        ''' <summary>
        ''' If this bit is set, the transaction completes only after the host confirms it within the
        ''' message flow, rather than ending on the terminal alone.
        ''' </summary>
        ChequeTransactionEnd = &H8 '// Ak je nastavené, transakcia sa dokončí presne v prúde správ (dokončenie transakcie vyžaduje potvrdenie hostiteľa) 
        VoidWithoutScreen =
            &H10 '// Pri opakovaní transakcie (napr. Anuluj po výpadku, Anuluj po vynechanom užívateľovi) nebudú informácie zobrazené na displeji, ak je povolené potvrdenie transakcie.
    End Enum

#End Region

#End Region

End Class
