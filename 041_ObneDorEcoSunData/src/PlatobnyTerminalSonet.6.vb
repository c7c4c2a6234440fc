Imports System.Runtime.InteropServices
Imports ObneDor.Fw.Base.Classes.Common
Imports ObneDor.Fw.Base.Classes.Fw
Imports ObneDor.Fw.Base.Classes.ObneDor
Imports ObneDor.Fw.Base.Enums
Imports ObneDor.Fw.Base.Enums.Devices
Imports ObneDor.EcoSun.Dbf.Import


'POZN: platobný terminál - Sonet
''' <summary>
''' Obsah pôvodného [hcterm.h]
''' </summary>
Partial Public Class PlatobnyTerminalSonet
    Implements iPlatobnyTerminal


#Region "Wrappery pre SUBTOTAL"

    Private Function Dll_Wrapper_SubtotalReq() As (Ano As Boolean, Chyba As String)
        ' Starts as a failure carrying an unknown-code message. Only rc 0 turns it into
        ' success with an empty message.
        Dim result As (Boolean, String) = (False, "Neznámy návratový kód z Dll_SubtotalReq")
        Dim posData As POS_DATA = VytvorPrazdnyObjekt_POS_DATA()
        Dim flags As Byte = DefaultTranProcFlowFlag
        ' Codes 0 to 2 are mapped below. The request carries an empty POS_DATA and the default
        ' flow flags.
        Dim rc As Integer = Dll_SubtotalReq(posData, flags)
        Select Case rc
            Case 0
                result = (True, String.Empty)
            Case 1
                result.Item2 = "Medzisúčet - error - nekompatibilná verzia"
            Case 2
                result.Item2 = "Medzisúčet - Sonet vrátil error"
            Case Else
                ' Unknown codes go to logAThrowEx instead of setting a message. If that call
                ' returns, the default text set above is kept.
                logAThrowEx(String.Format("Neznámy návratový kód z Dll_SubtotalReq: {0}", rc))
        End Select
        Return result
    End Function

    Private Function Dll_Wrapper_SubtotalRsp() As (Boolean, String)
        Dim result As (Boolean, String) = (False, String.Empty)
        Dim totals As TOTALSEXT = VytvorPrazdnyObjekt_TOTALSEXT()
        ' Codes 0 to 4 are mapped below. Only 0 leads to the approval check on the transaction
        ' flag.
        Dim rc As Integer = Dll_SubtotalRsp(totals)
        ' The conversion runs before rc is checked, so it also runs on a failed call. Its
        ' result is only used when rc is 0.
        Dim totalsSun As TotalSextResponse_Sun = KonvertujTotalSext(totals)
        Select Case rc
            Case 0
                result = (True, KonvertujTotalSextNaStringOutput("Medzisúčet", totals))
            Case 1
                result.Item2 = "Medzisúčet - error - nekompatibilná verzia"
            Case 2
                result.Item2 = "Medzisúčet - error - nenájdená žiadna odpoveď"
            Case 3
                result.Item2 = "Medzisúčet - error - odpoveď sa nezmestila do vymedzeného miesta"
            Case 4
                result.Item2 = "Medzisúčet - Sonet vrátil error"
            Case Else
                ' If logAThrowEx returns, the result stays a failure with an empty message,
                ' since this method starts with an empty message.
                logAThrowEx(String.Format("Neznámy návratový kód z Dll_SubtotalRsp: {0}", rc))
        End Select
        ' A call that returned 0 can still be a refusal. The transaction flag from the
        ' terminal overrides success, and its description becomes the message.
        If result.Item1 Then
            If Not totalsSun.TransactionFlag_IsApproved Then
                result.Item1 = False
                result.Item2 = totalsSun.TransactionFlagDesc
            End If
        End If
        Return result
    End Function

#End Region


#Region "Internal Types"

    '---------------

    ''' <summary>
    ''' Návratový kód rozdelený do dvoch častí - TransactionFlag (pre volanú dll funkciu všeobecne) a HostFlag
    ''' Obsah pôvodného [rspcode] z [hcterm.h]
    ''' </summary>
    <StructLayout(LayoutKind.Sequential, Pack:=1)>
    Private Structure RSPCODE
        ''' <summary>
        ''' 1 flag byte plus 2 host bytes, for 3 bytes in total. Structures that embed it start
        ''' their next field at byte 3 unless they add padding.
        ''' </summary>
        Dim TransactionFlag As Byte
        <MarshalAs(UnmanagedType.ByValArray, sizeconst:=2)> Dim HostFlag As Byte()
    End Structure

    ''' <summary>
    ''' POSDATA
    ''' Obsah pôvodného [posdata] from [hcterm.h]
    ''' </summary>
    <StructLayout(LayoutKind.Sequential, Pack:=1)>
    Private Structure POS_DATA
        ''' <summary>
        ''' Five 4-byte fields, one byte and 3 pad bytes, for 24 bytes in total.
        ''' </summary>
        Dim LangCode As Integer
        Dim POSTimeStamp As UInt32
        Dim ServiceLevel As Integer
        Dim ClerkId As UInt32
        Dim ShiftNumber As UInt32
        Dim OverrideReqByMerchant As Byte
        <MarshalAs(UnmanagedType.ByValArray, sizeconst:=3)> Dim Align As Byte()
    End Structure

    ''' <summary>
    ''' CARDTRANSACTIONREQUEST - pre 32-bit VFP loading 32-bit DLL
    ''' Obsah pôvodného [CARDTRANSACTIONREQUEST] z [hcterm.h]
    ''' </summary>
    <StructLayout(LayoutKind.Sequential, Pack:=1)>
    Private Structure CARDTRANSACTIONREQUEST32
        ''' <summary>
        ''' Same offsets as the 64-bit variant up to Acquirer at 128. Items follows at 132 with
        ''' no gap, because a 32-bit pointer only needs 4-byte alignment.
        ''' </summary>
        Dim ReferenceNumber As Integer
        <MarshalAs(UnmanagedType.ByValArray, sizeconst:=20)> Dim CardNumber As Byte()
        Dim Expiration As UInt32
        Dim Amount As CURRENCYAMOUNT
        Dim AddAmount As CURRENCYAMOUNT
        <MarshalAs(UnmanagedType.ByValArray, sizeconst:=8)> Dim SystemNumber As Byte()
        <MarshalAs(UnmanagedType.ByValArray, sizeconst:=9)> Dim AuthorizationCode As Byte()
        Dim TranProcFlowFlags As Byte
        <MarshalAs(UnmanagedType.ByValArray, sizeconst:=2)> Dim Align1 As Byte()
        Dim LangCode As Integer
        <MarshalAs(UnmanagedType.ByValArray, sizeconst:=11)> Dim VariableSymbol As Byte()
        <MarshalAs(UnmanagedType.ByValArray, sizeconst:=11)> Dim SpecificSymbol As Byte()
        <MarshalAs(UnmanagedType.ByValArray, sizeconst:=20)> Dim HostNumber As Byte()
        <MarshalAs(UnmanagedType.ByValArray, sizeconst:=2)> Dim Align2 As Byte()
        Dim Acquirer As UInt32
        Dim Items As ITEM32
        <MarshalAs(UnmanagedType.ByValArray, sizeconst:=64)> Dim CardToken As Byte()
        Dim OrigData As IntPtr
    End Structure
    ''' <summary>
    ''' CARDTRANSACTIONREQUEST - pre 64-bit VFP pre loading 64-bit DLL
    ''' Obsah pôvodného [CARDTRANSACTIONREQUEST] z [hcterm.h]
    ''' </summary>
    <StructLayout(LayoutKind.Sequential, Pack:=1)>
    Private Structure CARDTRANSACTIONREQUEST64
        ''' <summary>
        ''' With Pack 1 there is no implicit padding, so the Align fields reproduce the native
        ''' gaps. Offsets: ReferenceNumber 0, CardNumber 4, Expiration 24, Amount 28, AddAmount
        ''' 44, SystemNumber 60, AuthorizationCode 68, flags 77, LangCode 80, symbols 84 and 95,
        ''' HostNumber 106, Acquirer 128, Items 136.
        ''' </summary>
        Dim ReferenceNumber As Integer
        <MarshalAs(UnmanagedType.ByValArray, sizeconst:=20)> Dim CardNumber As Byte()
        Dim Expiration As UInt32
        Dim Amount As CURRENCYAMOUNT
        Dim AddAmount As CURRENCYAMOUNT
        <MarshalAs(UnmanagedType.ByValArray, sizeconst:=8)> Dim SystemNumber As Byte()
        <MarshalAs(UnmanagedType.ByValArray, sizeconst:=9)> Dim AuthorizationCode As Byte()
        Dim TranProcFlowFlags As Byte
        <MarshalAs(UnmanagedType.ByValArray, sizeconst:=2)> Dim Align1 As Byte()
        Dim LangCode As Integer
        <MarshalAs(UnmanagedType.ByValArray, sizeconst:=11)> Dim VariableSymbol As Byte()
        <MarshalAs(UnmanagedType.ByValArray, sizeconst:=11)> Dim SpecificSymbol As Byte()
        <MarshalAs(UnmanagedType.ByValArray, sizeconst:=20)> Dim HostNumber As Byte()
        <MarshalAs(UnmanagedType.ByValArray, sizeconst:=2)> Dim Align2 As Byte()
        Dim Acquirer As UInt32
        ''' <summary>
        ''' The extra 4 bytes move Items from byte 132 to byte 136, so the pointer inside it
        ''' lands on an 8-byte boundary in the 64-bit native layout. The 32-bit variant has no
        ''' such gap. Removing it shifts CardToken and OrigData.
        ''' </summary>
        <MarshalAs(UnmanagedType.ByValArray, sizeconst:=4)> Dim Align3 As Byte()
        Dim Items As ITEM64
        <MarshalAs(UnmanagedType.ByValArray, sizeconst:=64)> Dim CardToken As Byte()
        Dim OrigData As IntPtr
    End Structure

    ''' <summary>
    ''' CARDTRANSACTIONRESPONSE - pre 32-bit VFP  loading 32-bit DLL
    ''' Obsah pôvodného [CARDTRANSACTIONRESPONSE] z [hcterm.h]
    ''' </summary>
    <StructLayout(LayoutKind.Sequential, Pack:=1)>
    Private Structure CARDTRANSACTIONRESPONSE32
        ''' <summary>
        ''' 3 currency bytes plus 1 pad byte, so FinancialRsp starts at byte 4.
        ''' </summary>
        <MarshalAs(UnmanagedType.ByValArray, sizeconst:=3)> Dim Currency As Byte()
        <MarshalAs(UnmanagedType.ByValArray, sizeconst:=1)> Dim Align As Byte()
        Dim FinancialRsp As FINANCIALRSP
        Dim LoyaltyData As LOYALTY_DATA
        Dim BatchNumber As UInt32
        Dim Items As ITEM32
        <MarshalAs(UnmanagedType.ByValArray, sizeconst:=8)> Dim PID As Byte()
        Dim FinancialRspExt As FINANCIALRSPEXT
        <MarshalAs(UnmanagedType.ByValArray, sizeconst:=256)> Dim SpecificText As Byte()
        Dim FooterData As RECEIPT_FOOTER_DATA
        <MarshalAs(UnmanagedType.ByValArray, sizeconst:=64)> Dim CardToken As Byte()
        Dim DCCRsp As DCCRESPONSE
        Dim EMVData As IntPtr
        Dim FleetData As IntPtr
    End Structure
    ''' <summary>
    ''' CARDTRANSACTIONRESPONSE - pre 64-bit VFP pre loading 64-bit DLL
    ''' Obsah pôvodného [CARDTRANSACTIONRESPONSE] z [hcterm.h]
    ''' </summary>
    <StructLayout(LayoutKind.Sequential, Pack:=1)>
    Private Structure CARDTRANSACTIONRESPONSE64
        ''' <summary>
        ''' The two response variants differ only in ITEM32 versus ITEM64. IntPtr is 4 bytes in
        ''' a 32-bit process and 8 in a 64-bit one, so the variant must match the process
        ''' bitness.
        ''' </summary>
        <MarshalAs(UnmanagedType.ByValArray, sizeconst:=3)> Dim Currency As Byte()
        <MarshalAs(UnmanagedType.ByValArray, sizeconst:=1)> Dim Align As Byte()
        Dim FinancialRsp As FINANCIALRSP
        Dim LoyaltyData As LOYALTY_DATA
        Dim BatchNumber As UInt32
        Dim Items As ITEM64
        <MarshalAs(UnmanagedType.ByValArray, sizeconst:=8)> Dim PID As Byte()
        Dim FinancialRspExt As FINANCIALRSPEXT
        <MarshalAs(UnmanagedType.ByValArray, sizeconst:=256)> Dim SpecificText As Byte()
        Dim FooterData As RECEIPT_FOOTER_DATA
        <MarshalAs(UnmanagedType.ByValArray, sizeconst:=64)> Dim CardToken As Byte()
        Dim DCCRsp As DCCRESPONSE
        Dim EMVData As IntPtr
        Dim FleetData As IntPtr
    End Structure

    ''' <summary>
    ''' Spracovaná odpoveď na kartovú transakciu (32-bit aj 64-bit) spolu s textovými údajmi
    ''' </summary>
    Private Structure CardTransactionResponse_Sun
        ''' <summary>
        ''' This structure has no StructLayout attribute. It holds both raw response variants
        ''' next to the decoded flags and text on the managed side.
        ''' </summary>
        Dim Rsp32 As CARDTRANSACTIONRESPONSE32
        Dim Rsp64 As CARDTRANSACTIONRESPONSE64
        Dim TransactionFlag As eSonetRspCode_TransactionFlag_AllOtherFunctionsRsp
        Dim TransactionFlagDesc As String
        Dim TransactionFlag_IsApproved As Boolean
        Dim HostFlag As eSonetRspCode_HostFlag
        Dim HostFlagDesc As String
        Dim ResponseTextCurrentLang As String
        Dim ResponseTextExtCurrentLang As String
        Dim Line1 As String
        Dim Line2 As String
        Dim Line3 As String
        Dim Line4 As String
        Dim CardName As String
        Dim CardNumber As String
        Dim DatumCas As DateTime
    End Structure

    ''' <summary>
    ''' RECEIPTREPRINT
    ''' Obsah pôvodného [RECEIPTREPRINTREQ] from [hcterm.h]
    ''' </summary>
    <StructLayout(LayoutKind.Sequential, Pack:=1)>
    Private Structure RECEIPTREPRINTREQ
        ''' <summary>
        ''' 8 + 1 bytes, for 9 in total. With Pack 1 nothing is added at the end.
        ''' </summary>
        <MarshalAs(UnmanagedType.ByValArray, sizeconst:=8)> Dim SystemNumber As Byte()
        Dim TranProcFlowFlags As Byte
    End Structure

    ''' <summary>
    ''' RECEIPTREPRINTRSP - pre 32-bit VFP loading 32-bit DLL
    ''' Obsah pôvodného [RECEIPTREPRINTRSP] from [hcterm.h]
    ''' </summary>
    <StructLayout(LayoutKind.Sequential, Pack:=1)>
    Private Structure RECEIPTREPRINTRSP32
        ''' <summary>
        ''' The 32-bit and 64-bit variants differ only in the PRODUCT structure used.
        ''' </summary>
        Dim ResponseCode As RSPCODE
        Dim TransactionType As Byte
        Dim Transaction As TRANSACTIONINFO
        Dim FinancialRspExt As FINANCIALRSPEXT
        Dim Currency As eSonetCurrencyCode
        Dim LoyaltyData As LOYALTY_DATA
        Dim BatchNumber As UInt32
        Dim Product As PRODUCT232
        <MarshalAs(UnmanagedType.ByValArray, sizeconst:=8)> Dim PID As Byte()
        <MarshalAs(UnmanagedType.ByValArray, sizeconst:=256)> Dim SpecificText As Byte()
        Dim DCCdata As DCCDATARESPONSE
        Dim FooterData As RECEIPT_FOOTER_DATA
        Dim EETData As EETDATARSP
    End Structure
    ''' <summary>
    ''' RECEIPTREPRINTRSP - pre 64-bit VFP loading 64-bit DLL
    ''' Obsah pôvodného [RECEIPTREPRINTRSP] from [hcterm.h]
    ''' </summary>
    <StructLayout(LayoutKind.Sequential, Pack:=1)>
    Private Structure RECEIPTREPRINTRSP64
        Dim ResponseCode As RSPCODE
        Dim TransactionType As Byte
        Dim Transaction As TRANSACTIONINFO
        Dim FinancialRspExt As FINANCIALRSPEXT
        Dim Currency As eSonetCurrencyCode
        Dim LoyaltyData As LOYALTY_DATA
        Dim BatchNumber As UInt32
        Dim Product As PRODUCT264
        <MarshalAs(UnmanagedType.ByValArray, sizeconst:=8)> Dim PID As Byte()
        <MarshalAs(UnmanagedType.ByValArray, sizeconst:=256)> Dim SpecificText As Byte()
        Dim DCCdata As DCCDATARESPONSE
        Dim FooterData As RECEIPT_FOOTER_DATA
        Dim EETData As EETDATARSP
    End Structure

    'TOTALS struct je definovaný v druhej partial part triede

    ''' <summary>
    ''' TOTALSHANDSHAKE
    ''' Obsah pôvodného [ACQHANDSHAKERSP] from [hcterm.h]
    ''' </summary>
    <StructLayout(LayoutKind.Sequential, Pack:=1)>
    Private Structure ACQHANDSHAKEDATA
        ''' <summary>
        ''' 3 + 1 bytes, for 4 in total.
        ''' </summary>
        Dim RspCode As RSPCODE
        Dim AcquirerID As Byte
    End Structure

    ''' <summary>
    ''' ACQHANDSHAKERSP - pre 32-bit VFP loading 32-bit DLL
    ''' Obsah pôvodného [ACQHANDSHAKERSP] from [hcterm.h]
    ''' </summary>
    <StructLayout(LayoutKind.Sequential, Pack:=1)>
    Private Structure ACQHANDSHAKERSP32
        Dim RspCode As RSPCODE
        Dim AcquirersCount As Byte
        Dim AcquirerData As IntPtr
    End Structure

    ''' <summary>
    ''' ACQHANDSHAKERSP - pre 64-bit VFP loading 64-bit DLL
    ''' Obsah pôvodného [ACQHANDSHAKERSP] from [hcterm.h]
    ''' </summary>
    <StructLayout(LayoutKind.Sequential, Pack:=1)>
    Private Structure ACQHANDSHAKERSP64
        Dim RspCode As RSPCODE
        Dim AcquirersCount As Byte
        ''' <summary>
        ''' RspCode (3 bytes) and AcquirersCount (1 byte) end at byte 4. The 4 pad bytes put the
        ''' 8-byte pointer at byte 8. In the 32-bit variant the pointer sits directly at byte 4.
        ''' </summary>
        <MarshalAs(UnmanagedType.ByValArray, sizeconst:=4)> Dim Align As Byte()
        Dim AcquirerData As IntPtr
    End Structure


#Region "DCCDATARESPONSE"

    ''' <summary>
    ''' DCCDATARESPONSE
    ''' Obsah pôvodného [DCCDATARESPONSE] struktúry z [hcterm.h]
    ''' </summary>
    <StructLayout(LayoutKind.Sequential, Pack:=1)>
    Private Structure DCCDATARESPONSE
        <MarshalAs(UnmanagedType.ByValArray, sizeconst:=8)> Dim Commission As Byte()
        Dim TotalAmount As TOTALAMOUNT
        <MarshalAs(UnmanagedType.ByValArray, sizeconst:=10)> Dim ExchangeRate As Byte()
        <MarshalAs(UnmanagedType.ByValArray, sizeconst:=300)> Dim DisclaimerText As Byte()
        <MarshalAs(UnmanagedType.ByValArray, sizeconst:=300)> Dim DisclaimerCustomerText As Byte()
        <MarshalAs(UnmanagedType.ByValArray, sizeconst:=2)> Dim Align As Byte()
    End Structure

#End Region

#Region "DCCRESPONSE"

    ''' <summary>
    ''' DCCRESPONSE
    ''' Obsah pôvodného [DCCRESPONSE] struktúry z [hcterm.h]
    ''' </summary>
    <StructLayout(Runtime.InteropServices.LayoutKind.Sequential, Pack:=1)>
    Private Structure DCCRESPONSE

        ''' <summary>
        ''' 8 + 16 + 10 + 300 + 300 + 2 bytes, for 636 in total. The closing 2 pad bytes make
        ''' the size a multiple of 4.
        ''' </summary>
        <MarshalAs(UnmanagedType.ByValArray, sizeconst:=8)> Dim Commission As Byte()
        Dim DccAmount As CURRENCYAMOUNT
        <MarshalAs(UnmanagedType.ByValArray, sizeconst:=10)> Dim ExchangeRate As Byte()
        <MarshalAs(UnmanagedType.ByValArray, sizeconst:=300)> Dim DisclaimerText As Byte()
        <MarshalAs(UnmanagedType.ByValArray, sizeconst:=300)> Dim DisclaimerCustomerText As Byte()
        <MarshalAs(UnmanagedType.ByValArray, sizeconst:=2)> Dim Align As Byte()

    End Structure

#End Region

    ''' <summary>
    ''' CARDTRANSACTIONRSPEXT
    ''' Obsah pôvodného [FINANCIALRSPEXT] struktúry z [hcterm.h]
    ''' </summary>
    <StructLayout(LayoutKind.Sequential, Pack:=1)>
    Private Structure FINANCIALRSPEXT
        ''' <summary>
        ''' Offsets: EntryMode 20, AOSAAmount 24, Acquirer 40, Balance 44, ServiceCodes 57,
        ''' RspOptionsFlag 108, HostNumber 112, Reserved 132. The whole structure is 256 bytes,
        ''' so changing any array size shifts every field after it.
        ''' </summary>
        <MarshalAs(UnmanagedType.ByValArray, sizeconst:=20)> Dim HashCardPAN As Byte()
        Dim EntryMode As UInteger
        <MarshalAs(UnmanagedType.ByValArray, sizeconst:=13)> Dim AOSAAmount As Byte()
        <MarshalAs(UnmanagedType.ByValArray, sizeconst:=3)> Dim align1 As Byte()
        Dim Acquirer As UInt32
        <MarshalAs(UnmanagedType.ByValArray, sizeconst:=13)> Dim Balance As Byte()
        <MarshalAs(UnmanagedType.ByValArray, sizeconst:=50)> Dim ServiceCodes As Byte()
        <MarshalAs(UnmanagedType.ByValArray, sizeconst:=1)> Dim align2 As Byte()
        Dim RspOptionsFlag As UInt32
        <MarshalAs(UnmanagedType.ByValArray, sizeconst:=20)> Dim HostNumber As Byte()
        <MarshalAs(UnmanagedType.ByValArray, sizeconst:=124)> Dim Reserved As Byte()
    End Structure

    ''' <summary>
    ''' CARDTRANSACTIONRSPEXT
    ''' Obsah pôvodného [RECEIPT_FOOTER_DATA] struktúry z [hcterm.h]
    ''' </summary>
    <StructLayout(LayoutKind.Sequential, Pack:=1)>
    Private Structure RECEIPT_FOOTER_DATA
        ''' <summary>
        ''' Four fixed 41-byte lines, for 164 bytes in total.
        ''' </summary>
        <MarshalAs(UnmanagedType.ByValArray, sizeconst:=41)> Dim Line1 As Byte()
        <MarshalAs(UnmanagedType.ByValArray, sizeconst:=41)> Dim Line2 As Byte()
        <MarshalAs(UnmanagedType.ByValArray, sizeconst:=41)> Dim Line3 As Byte()
        <MarshalAs(UnmanagedType.ByValArray, sizeconst:=41)> Dim Line4 As Byte()

    End Structure

    ''' <summary>
    ''' Struktúra nesie informácie o údajoch, ktoré vypolňujú príslušnú odpoveď od titanu.
    ''' Obsah pôvodného [EETDATARSP] struktúry z [hcterm.h]
    ''' </summary>
    <StructLayout(LayoutKind.Sequential, Pack:=1)>
    Private Structure EETDATARSP
        Public RspCode As RSPCODE
        ''' <summary>
        ''' After the 3-byte RspCode and the text arrays, the 3 pad bytes in Align1 place
        ''' TotalSales at byte 496.
        ''' </summary>
        <MarshalAs(UnmanagedType.ByValArray, sizeconst:=39)> Dim FIK As Byte()
        <MarshalAs(UnmanagedType.ByValArray, sizeconst:=44)> Dim BKP As Byte()
        <MarshalAs(UnmanagedType.ByValArray, sizeconst:=344)> Dim PKP As Byte()
        <MarshalAs(UnmanagedType.ByValArray, sizeconst:=12)> Dim TAX_ID As Byte()
        <MarshalAs(UnmanagedType.ByValArray, sizeconst:=6)> Dim WorkshopId As Byte()
        <MarshalAs(UnmanagedType.ByValArray, sizeconst:=20)> Dim EET_TID As Byte()
        <MarshalAs(UnmanagedType.ByValArray, sizeconst:=25)> Dim EET_InvoiceNumber As Byte()
        <MarshalAs(UnmanagedType.ByValArray, sizeconst:=3)> Dim Align1 As Byte()
        Public TotalSales As TOTALAMOUNT
        Public EETMode As eSonetEetMode
        <MarshalAs(UnmanagedType.ByValArray, sizeconst:=8)> Dim EETDate As Byte()
        <MarshalAs(UnmanagedType.ByValArray, sizeconst:=6)> Dim EETTime As Byte()
        <MarshalAs(UnmanagedType.ByValArray, sizeconst:=2)> Dim Align2 As Byte()
        <MarshalAs(UnmanagedType.ByValArray, sizeconst:=100)> Dim EET_ResponseText As Byte()
    End Structure


    ''' <summary>
    ''' FINANCIALRSP
    ''' Obsah pôvodného [FINANCIALRSP] z [hcterm.h]
    ''' </summary>
    <StructLayout(LayoutKind.Sequential, Pack:=1)>
    Private Structure FINANCIALRSP
        Dim ResponseCode As RSPCODE
        ''' <summary>
        ''' This is a one-element array rather than a Byte. It takes the same single byte in the
        ''' native layout.
        ''' </summary>
        <MarshalAs(UnmanagedType.ByValArray, sizeconst:=1)> Dim TransactionType As Byte()
        Dim Transaction As TRANSACTIONINFO
    End Structure


    ''' <summary>
    ''' CURRENCYAMOUNT
    ''' Obsah pôvodného [CURRENCYAMOUNT] z [hcterm.h]
    ''' </summary>
    <StructLayout(LayoutKind.Sequential, Pack:=1)>
    Private Structure CURRENCYAMOUNT
        ''' <summary>
        ''' 3 currency bytes and 13 amount bytes, for 16 bytes in total. The amount is carried
        ''' as a byte array, not as a number.
        ''' </summary>
        <MarshalAs(UnmanagedType.ByValArray, sizeconst:=3)> Dim Currency As Byte()
        <MarshalAs(UnmanagedType.ByValArray, sizeconst:=13)> Dim Amount As Byte()
    End Structure

    ''' <summary>
    ''' CREDITS
    ''' Obsah pôvodného [CREDITS] z [hcterm.h]
    ''' </summary>   
    <StructLayout(LayoutKind.Sequential, Pack:=1)>
    Private Structure CREDITS_Data
        ''' <summary>
        ''' 5 + 13 bytes, for 18 in total. This is the unit that the four totals in
        ''' ACQUIRERSUMEXT and ISSUERSUM are built from.
        ''' </summary>
        <MarshalAs(UnmanagedType.ByValArray, sizeconst:=5)> Dim CreditsCount As Byte()
        <MarshalAs(UnmanagedType.ByValArray, sizeconst:=13)> Dim CreditsAmount As Byte()
    End Structure

    ''' <summary>
    ''' DEBITS
    ''' Obsah pôvodného [DEBITS] z [hcterm.h]
    ''' </summary>   
    <StructLayout(LayoutKind.Sequential, Pack:=1)>
    Private Structure DEBITS_Data
        <MarshalAs(UnmanagedType.ByValArray, sizeconst:=5)> Dim DebitsCount As Byte()
        <MarshalAs(UnmanagedType.ByValArray, sizeconst:=13)> Dim DebitsAmount As Byte()
    End Structure

    ''' <summary>
    ''' ISSUERSUM
    ''' Obsah pôvodného [ISSUERSUM] z [hcterm.h]
    ''' </summary>
    <StructLayout(LayoutKind.Sequential, Pack:=1)>
    Private Structure ISSUERSUM
        ''' <summary>
        ''' 17 + 4 × 18 bytes, for 89 in total, with no padding between the entries.
        ''' </summary>
        <MarshalAs(UnmanagedType.ByValArray, sizeconst:=17)> Dim IssuerName As Byte()
        Dim Debits As DEBITS_Data
        Dim Credits As CREDITS_Data
        Dim DebitsReversal As DEBITS_Data
        Dim CreditsReversal As CREDITS_Data
    End Structure

    ''' <summary>
    ''' ACQUIRERSUM
    ''' Obsah pôvodného [ACQUIRERSUM] z [hcterm.h]
    ''' </summary>
    <StructLayout(LayoutKind.Sequential, Pack:=1)>
    Private Structure ACQUIRERSUMEXT
        ''' <summary>
        ''' RSPCODE is 3 bytes. BatchNumber sits at byte 52, AuthorizationCode at 60, and the
        ''' four 18-byte totals at 69, 87, 105 and 123. IssuerCount is at 141, and after 2 pad
        ''' bytes Issuers starts at 144.
        ''' </summary>
        Dim ResponseCode As RSPCODE
        <MarshalAs(UnmanagedType.ByValArray, sizeconst:=21)> Dim ResponseText As Byte()
        <MarshalAs(UnmanagedType.ByValArray, sizeconst:=11)> Dim AcquirerName As Byte()
        <MarshalAs(UnmanagedType.ByValArray, sizeconst:=17)> Dim TID As Byte()
        Dim BatchNumber As UInt32
        Dim POSTimeStamp As UInt32
        <MarshalAs(UnmanagedType.ByValArray, sizeconst:=9)> Dim AuthorizationCode As Byte()
        Dim Debits As DEBITS_Data
        Dim Credits As CREDITS_Data
        Dim DebitsReversal As DEBITS_Data
        Dim CreditsReversal As CREDITS_Data
        Dim IssuerCount As Byte
        <MarshalAs(UnmanagedType.ByValArray, sizeconst:=2)> Dim Align As Byte()
        Dim Issuers As IntPtr
    End Structure

    ''' <summary>
    ''' ITEM - pre 32-bit VFP pre loading 32-bit DLL
    ''' Obsah pôvodného [ITEM] z [hcterm.h]
    ''' </summary>   
    <StructLayout(LayoutKind.Sequential, Pack:=1)>
    Private Structure ITEM32
        Dim NumberItems As Byte
        ''' <summary>
        ''' 1 count byte plus 3 pad bytes puts the 4-byte pointer at byte 4, for 8 bytes in
        ''' total. Items points to memory the marshaller does not follow, so its contents must
        ''' be read separately.
        ''' </summary>
        <MarshalAs(UnmanagedType.ByValArray, sizeconst:=3)> Dim Align As Byte()  'x B  1+3    current fill alignment to compile correct in 32 and 64 bit
        Dim Items As IntPtr                        '4 ptr to Product Byte  (64bit: 8B, wihouth fill 6B.)

    End Structure
    ''' <summary>
    ''' ITEM - pre 64-bit VFP pre loading 64-bit DLL
    ''' Obsah pôvodného [ITEM] z [hcterm.h]
    ''' </summary>   
    <StructLayout(LayoutKind.Sequential, Pack:=1)>
    Private Structure ITEM64
        Dim NumberItems As Byte
        ''' <summary>
        ''' One count byte plus 7 pad bytes places the 8-byte pointer at byte 8, for 16 bytes in
        ''' total. ITEM32 uses 3 pad bytes and a 4-byte pointer, for 8 bytes in total.
        ''' </summary>
        <MarshalAs(UnmanagedType.ByValArray, sizeconst:=7)>
        Dim Align As Byte()   'x B  1+7    current fill alignment to compile correct in 32 and 64 bit
        Dim Items As IntPtr                        '4 ptr to Product Byte  (64bit: 8B, wihouth fill 6B.)

    End Structure

    ''' <summary>
    ''' LOYALTY
    ''' Obsah pôvodného [LOYALTY] struktúry z [hcterm.h]
    ''' </summary>
    <StructLayout(LayoutKind.Sequential, Pack:=1)>
    Private Structure LOYALTY_DATA
        Dim Balance As TOTALAMOUNT
    End Structure

    ''' <summary>
    ''' Obsah pôvodného [PRODUCT] z [hcterm.h]
    ''' </summary>
    <StructLayout(LayoutKind.Sequential, Pack:=1)>
    Private Structure PRODUCT232
        Dim NumberProducts As Byte
        ''' <summary>
        ''' 1 count byte plus 3 pad bytes puts the 4-byte pointer at byte 4, for 8 bytes in
        ''' total.
        ''' </summary>
        <MarshalAs(UnmanagedType.ByValArray, sizeconst:=3)> Dim Align As Byte()  'x B  1+3    current fill alignment to compile correct in 32 and 64 bit
        Dim Items As IntPtr                                        '4 ptr to Product      (64bit: 8B, wihouth fill 6B.)
    End Structure

    ''' <summary>
    ''' PRODUCT - pre 64-bit VFP pre loading 64-bit DLL
    ''' Obsah pôvodného [PRODUCT] z [hcterm.h]
    ''' </summary>
    <StructLayout(LayoutKind.Sequential, Pack:=1)>
    Private Structure PRODUCT264
        Dim NumberProducts As Byte
        ''' <summary>
        ''' 1 count byte plus 7 pad bytes puts the pointer at byte 8, for 16 bytes in total.
        ''' This is the only difference between the two RECEIPTREPRINTRSP variants.
        ''' </summary>
        <MarshalAs(UnmanagedType.ByValArray, sizeconst:=7)> Dim Align As Byte()  'x B  1+7    current fill alignment to compile correct in 32 and 64 bit
        Dim Items As IntPtr                                        '4 ptr to Product      (64bit: 8B, wihouth fill 6B.)
    End Structure
#End Region

End Class
