' Builds empty instances of the terminal's response and POS data records with every array already
' allocated, and turns raw response-code bytes into enum values. Each VytvorPrazdnyObjekt_ factory
' creates the nested records, sizes their byte arrays with ReDim and sets pointer fields to
' IntPtr.Zero, so a record is complete before it is filled. The 32 and 64 variants of a record
' differ only in alignment padding and, for the card response, in the item type. The Konvertuj
' functions cast a byte to the matching enum and return it in a tuple with its integer value and
' description text.
Imports System.Runtime.InteropServices
Imports ObneDor.Fw.Data
Imports System.Runtime.CompilerServices

Partial Public Class PlatobnyTerminalSonet
    Implements iPlatobnyTerminal

    Private Function VytvorPrazdnyObjekt_CARDTRANSACTIONRESPONSE32() As CARDTRANSACTIONRESPONSE32
        Dim NovyZaznam As New CARDTRANSACTIONRESPONSE32
        With NovyZaznam
            ' ReDim x(n) allocates n + 1 elements, so Currency(2) holds three bytes and
            ' SpecificText(255) holds 256. Every array is sized here, so none is left Nothing when
            ' the record is filled.
            ReDim .Currency(2)
            ReDim .Align(0)
            ReDim .PID(7)
            ReDim .SpecificText(255)
            ReDim .CardToken(63)

            ' Each nested record is assigned before its own With block, so the ReDims inside act
            ' on a new instance rather than on Nothing.
            .FinancialRsp = New FINANCIALRSP
            With .FinancialRsp
                ReDim .TransactionType(0)

                .ResponseCode = New RSPCODE
                With .ResponseCode
                    ReDim .HostFlag(1)
                End With

                .Transaction = New TRANSACTIONINFO
                With .Transaction
                    ReDim .CardNumber(19)
                    ReDim .Amount(12)
                    ReDim .SystemNumber(7)
                    ReDim .Invoice(5)
                    ReDim .Date(7)
                    ReDim .Time(5)
                    ReDim .AuthorizationCode(8)
                    ReDim .TID(16)
                    ReDim .MID(15)
                    ReDim .CardName(16)

                    ' The four receipt lines get 41 elements each, the same size as the four
                    ' FooterData lines further down.
                    ReDim .Line1(40)
                    ReDim .Line2(40)
                    ReDim .Line3(40)
                    ReDim .Line4(40)

                    ReDim .ResponseText(20)
                    ReDim .EMVAPPID(32)
                    ReDim .EMVAPPNAME(17)
                    ReDim .VariableSymbol(10)
                    ReDim .SpecificSymbol(10)
                    ReDim .SequenceNumber(9)
                    ReDim .AddAmount(12)
                    ReDim .RRN(11)
                    ReDim .ResponseCodeExt(3)
                    ReDim .ResponseTextExt(63)
                    ReDim .Align(1)
                End With
            End With

            .LoyaltyData = New LOYALTY_DATA
            With .LoyaltyData
                .Balance = New TOTALAMOUNT
                With .Balance
                    ReDim .Amount(12)
                    ReDim .Align(2)
                End With
            End With

            ' The item record gets three padding bytes, and its pointer starts at zero, so no item
            ' list is attached yet.
            .Items = New ITEM32
            With .Items
                ReDim .Align(2)
                .Items = IntPtr.Zero
            End With

            .FinancialRspExt = New FINANCIALRSPEXT
            With .FinancialRspExt
                ReDim .HashCardPAN(19)
                ReDim .AOSAAmount(12)
                ReDim .align1(2)
                ReDim .Balance(12)
                ReDim .ServiceCodes(49)
                ReDim .align2(0)
                ReDim .HostNumber(19)
                ReDim .Reserved(123)
            End With

            .FooterData = New RECEIPT_FOOTER_DATA
            With .FooterData
                ReDim .Line1(40)
                ReDim .Line2(40)
                ReDim .Line3(40)
                ReDim .Line4(40)
            End With

            .DCCRsp = New DCCRESPONSE
            With .DCCRsp
                ReDim .Commission(7)
                ReDim .ExchangeRate(9)
                ReDim .DisclaimerText(299)
                ReDim .DisclaimerCustomerText(299)
                ReDim .Align(1)
                .DccAmount = New CURRENCYAMOUNT
                With .DccAmount
                    ReDim .Currency(2)
                    ReDim .Amount(12)
                End With
            End With
            ' EMVData and FleetData start as null pointers, and this method allocates nothing
            ' behind them.
            .EMVData = IntPtr.Zero
            .FleetData = IntPtr.Zero
        End With

        Return NovyZaznam
    End Function

    ''' <summary>
    ''' Matches the 32 variant field for field, except that Items is an ITEM64 with seven padding
    ''' bytes instead of an ITEM32 with three.
    ''' </summary>
    Private Function VytvorPrazdnyObjekt_CARDTRANSACTIONRESPONSE64() As CARDTRANSACTIONRESPONSE64
        Dim NovyZaznam As New CARDTRANSACTIONRESPONSE64
        With NovyZaznam
            ReDim .Currency(2)
            ReDim .Align(0)
            ReDim .PID(7)
            ReDim .SpecificText(255)
            ReDim .CardToken(63)

            .FinancialRsp = New FINANCIALRSP
            With .FinancialRsp
                ReDim .TransactionType(0)

                .ResponseCode = New RSPCODE
                With .ResponseCode
                    ReDim .HostFlag(1)
                End With

                .Transaction = New TRANSACTIONINFO
                With .Transaction
                    ReDim .CardNumber(19)
                    ReDim .Amount(12)
                    ReDim .SystemNumber(7)
                    ReDim .Invoice(5)
                    ReDim .Date(7)
                    ReDim .Time(5)
                    ReDim .AuthorizationCode(8)
                    ReDim .TID(16)
                    ReDim .MID(15)
                    ReDim .CardName(16)

                    ReDim .Line1(40)
                    ReDim .Line2(40)
                    ReDim .Line3(40)
                    ReDim .Line4(40)

                    ReDim .ResponseText(20)
                    ReDim .EMVAPPID(32)
                    ReDim .EMVAPPNAME(17)
                    ReDim .VariableSymbol(10)
                    ReDim .SpecificSymbol(10)
                    ReDim .SequenceNumber(9)
                    ReDim .AddAmount(12)
                    ReDim .RRN(11)
                    ReDim .ResponseCodeExt(3)
                    ReDim .ResponseTextExt(63)
                    ReDim .Align(1)
                End With
            End With

            .LoyaltyData = New LOYALTY_DATA
            With .LoyaltyData
                .Balance = New TOTALAMOUNT
                With .Balance
                    ReDim .Amount(12)
                    ReDim .Align(2)
                End With
            End With

            .Items = New ITEM64
            With .Items
                ' Align(6) gives seven bytes, compared with three in ITEM32.
                ReDim .Align(6)
                .Items = IntPtr.Zero
            End With

            .FinancialRspExt = New FINANCIALRSPEXT
            With .FinancialRspExt
                ReDim .HashCardPAN(19)
                ReDim .AOSAAmount(12)
                ReDim .align1(2)
                ReDim .Balance(12)
                ReDim .ServiceCodes(49)
                ReDim .align2(0)
                ReDim .HostNumber(19)
                ReDim .Reserved(123)
            End With

            .FooterData = New RECEIPT_FOOTER_DATA
            With .FooterData
                ReDim .Line1(40)
                ReDim .Line2(40)
                ReDim .Line3(40)
                ReDim .Line4(40)
            End With

            .DCCRsp = New DCCRESPONSE
            With .DCCRsp
                ReDim .Commission(7)
                ReDim .ExchangeRate(9)
                ReDim .DisclaimerText(299)
                ReDim .DisclaimerCustomerText(299)
                ReDim .Align(1)
                .DccAmount = New CURRENCYAMOUNT
                With .DccAmount
                    ReDim .Currency(2)
                    ReDim .Amount(12)
                End With
            End With
            .EMVData = IntPtr.Zero
            .FleetData = IntPtr.Zero
        End With

        Return NovyZaznam
    End Function
    ''' <summary>
    ''' Only the response code needs an array; the acquirer data stays a null pointer until a
    ''' response fills it.
    ''' </summary>
    Private Function VytvorPrazdnyObjekt_ACQHANDSHAKERSP32() As ACQHANDSHAKERSP32
        Dim NovyZaznam As New ACQHANDSHAKERSP32
        With NovyZaznam
            .RspCode = New RSPCODE
            With .RspCode
                ReDim .HostFlag(1)
            End With

            .AcquirerData = IntPtr.Zero
        End With

        Return NovyZaznam
    End Function
    Private Function VytvorPrazdnyObjekt_ACQHANDSHAKERSP64() As ACQHANDSHAKERSP64
        Dim NovyZaznam As New ACQHANDSHAKERSP64
        With NovyZaznam
            .RspCode = New RSPCODE
            With .RspCode
                ReDim .HostFlag(1)
            End With
            ' The 64 variant has a four-byte Align array after the response code, which the 32
            ' variant does not have.
            ReDim .Align(3)

            .AcquirerData = IntPtr.Zero
        End With

        Return NovyZaznam
    End Function

    ''' <summary>
    ''' LangCode, ClerkId and ShiftNumber are copied from the class's current Language, ClerkId and
    ''' ShiftNumber at call time. If one of them changes later, the record built earlier keeps the
    ''' old value. The timestamp, service level and override flag stay zero.
    ''' </summary>
    Private Function VytvorPrazdnyObjekt_POS_DATA() As POS_DATA
        Return New POS_DATA With {
            .LangCode = CInt(Language),
            .POSTimeStamp = 0UI, ' nevyplname
            .ServiceLevel = 0, ' nevyplname
            .ClerkId = ClerkId,
            .ShiftNumber = ShiftNumber,
            .OverrideReqByMerchant = 0, ' nevyplname
            .Align = New Byte(2) {}
        }
    End Function

    ''' <summary>
    ''' Only the response code flag and PID are allocated; the acquirer list pointer starts at zero.
    ''' </summary>
    Private Function VytvorPrazdnyObjekt_TOTALSEXT() As TOTALSEXT
        Dim NovyZaznam As New TOTALSEXT
        With NovyZaznam
            .ResponseCode = New RSPCODE
            With .ResponseCode
                ReDim .HostFlag(1)
            End With
            ReDim .PID(7)
            .Acquirers = IntPtr.Zero

        End With

        Return NovyZaznam
    End Function

    ''' <summary>
    ''' CType from Byte to an enum does not check the value, so a byte with no named member is
    ''' passed through as a bare number. The tuple gives the enum, its integer form and its
    ''' description.
    ''' </summary>
    Private Function KonvertujTransactionFlag_SleepRsp(tf As Byte) As (eSonetRspCode_TransactionFlag_SleepRsp, Integer, String)
        Dim TF_SleepRsp = CType(tf, eSonetRspCode_TransactionFlag_SleepRsp)
        Return (TF_SleepRsp, CType(TF_SleepRsp, Integer), EnumHelper.GetDescription(TF_SleepRsp))
    End Function
    ''' <summary>
    ''' Works like the sleep variant, but names the enum and log elements of the tuple, so callers
    ''' can read them by name.
    ''' </summary>
    Private Function KonvertujTransactionFlag_StatusRsp(tf As Byte) As (rspCodeEnum As eSonetRspCode_TransactionFlag_StatusInfoRsp, Integer, log As String)
        Dim TF_StatusRsp = CType(tf, eSonetRspCode_TransactionFlag_StatusInfoRsp)
        Return (TF_StatusRsp, CType(TF_StatusRsp, Integer), EnumHelper.GetDescription(TF_StatusRsp))
    End Function

    Private Function KonvertujTransactionFlag_AllOtherRsps(tf As Byte, Optional jePocasUzavierkyAleboMedzisuctu As Boolean = False) As (rspCodeEnum As eSonetRspCode_TransactionFlag_AllOtherFunctionsRsp, Integer, log As String, Boolean)
        ' Odpovede ktore su totozne ku vsetkym uzavierkam a medzisuctom:
        Dim TF_AllOtherRsp = CType(tf, eSonetRspCode_TransactionFlag_AllOtherFunctionsRsp)
        ' Only SpecificGeneric and ErrorGeneric are reported through LogARaiseOnText with a
        ' warning prefix. Every other flag value, including unnamed ones, returns without a log.
        Select Case TF_AllOtherRsp
            Case eSonetRspCode_TransactionFlag_AllOtherFunctionsRsp.SpecificGeneric
                LogARaiseOnText($"Pozor: {EnumHelper.GetDescription(TF_AllOtherRsp)}")
            Case eSonetRspCode_TransactionFlag_AllOtherFunctionsRsp.ErrorGeneric
                LogARaiseOnText($"Pozor: {EnumHelper.GetDescription(TF_AllOtherRsp)}")
        End Select

        ' The fourth element is True when the enum member's name starts with "Approved_", ignoring
        ' case. For a byte with no named member, ToString gives digits, so the result is False.
        ' For example, 200 with no member named for it yields False.
        Return (TF_AllOtherRsp, CType(TF_AllOtherRsp, Integer), EnumHelper.GetDescription(TF_AllOtherRsp), TF_AllOtherRsp.ToString.StartsWith("Approved_", StringComparison.OrdinalIgnoreCase))
    End Function

    ''' <summary>
    ''' Hands the host flag array and the closing or subtotal switch to
    ''' KonvertujRspCodeHostFlagNaEnum. It then wraps the result with its integer value and
    ''' description, matching the tuple shape of the transaction-flag converters.
    ''' </summary>
    Private Function KonvertujRspCodeHostFlagNaEnum_v2(hostFlag() As Byte, Optional jePocasUzavierkyAleboMedzisuctu As Boolean = False) As (eSonetRspCode_HostFlag, Integer, String)
        Dim ENumHostFlagRspCode As eSonetRspCode_HostFlag = KonvertujRspCodeHostFlagNaEnum(hostFlag, jePocasUzavierkyAleboMedzisuctu)
        Return (ENumHostFlagRspCode, CType(ENumHostFlagRspCode, Integer), EnumHelper.GetDescription(ENumHostFlagRspCode))
    End Function
End Class
