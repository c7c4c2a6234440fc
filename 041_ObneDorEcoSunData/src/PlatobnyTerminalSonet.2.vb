' Supports the card payment terminal integration with four kinds of helpers. It checks that the
' interop structures marshal to their expected byte sizes, hands out the next transaction number
' stored on the terminal record, and finds the fiscal register and terminal assigned to this
' computer. It also builds empty request and response structures in which every byte array field
' is already allocated at a fixed length. Pouzit32bit decides which of the 32-bit or 64-bit
' structure variants is checked. DajNoveSystemNumber looks up the terminal through
' NajdiMojuPokladnuATerminal inside its own unit of work, so the counter it changes is committed
' by that same unit.
Imports DevExpress.Xpo
Imports System.Linq.Expressions
Imports System.Runtime.InteropServices
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

Partial Public Class PlatobnyTerminalSonet
    Implements iPlatobnyTerminal


    ''' <summary>
    ''' Returns (True, empty) only when every checked structure has its expected Marshal.SizeOf
    ''' size, otherwise (False, message) for the first mismatch. Checks run in a fixed order and
    ''' stop at the first failure, so later sizes are not reported.
    ''' </summary>
    Private Function SkontrolujStrukturu() As (Boolean, String)
        'Kontrola veľkosti štruktúry
        Dim tSize As Integer = Marshal.SizeOf(GetType(RSPCODE))
        If tSize <> 3 Then
            Return (False, "Veľkosť štruktúry RSPCODE nevyhovuje")
        End If
        tSize = Marshal.SizeOf(GetType(DCCRESPONSE))
        If tSize <> 636 Then
            Return (False, $"Veľkosť štruktúry DCCRESPONSE nevyhovuje ({tSize})")
        End If
        tSize = Marshal.SizeOf(GetType(DCCDATARESPONSE))
        If tSize <> 640 Then
            Return (False, $"Veľkosť štruktúry DCCDATARESPONSE nevyhovuje ({tSize})")
        End If
        tSize = Marshal.SizeOf(GetType(EETDATARSP))
        If tSize <> 636 Then
            Return (False, $"Veľkosť štruktúry EETDATARSP nevyhovuje ({tSize})")
        End If
        tSize = Marshal.SizeOf(GetType(RECEIPTREPRINTRSP32))
        ' Only the variant that matches Pouzit32bit is enforced. With Pouzit32bit True,
        ' RECEIPTREPRINTRSP32 must be 2488 bytes and the RECEIPTREPRINTRSP64 check below is
        ' skipped. With it False, only the 2496-byte 64-bit check applies.
        If Pouzit32bit AndAlso tSize <> 2488 Then
            Return (False, $"Veľkosť štruktúry RECEIPTREPRINTRSP32 nevyhovuje ({tSize})")
        End If
        tSize = Marshal.SizeOf(GetType(RECEIPTREPRINTRSP64))
        If Not Pouzit32bit AndAlso tSize <> 2496 Then
            Return (False, $"Veľkosť štruktúry RECEIPTREPRINTRSP64 nevyhovuje ({tSize})")
        End If
        ' The 32/64 pairs hold an IntPtr (Items), whose unmanaged size follows the process
        ' bitness. For that reason the inactive variant's size is not compared.
        tSize = Marshal.SizeOf(GetType(PRODUCT232))
        If tSize <> 8 AndAlso Pouzit32bit Then
            Return (False, "Veľkosť štruktúry PRODUCT232 nevyhovuje")
        End If
        tSize = Marshal.SizeOf(GetType(PRODUCT264))
        If tSize <> 16 AndAlso Not Pouzit32bit Then
            Return (False, "Veľkosť štruktúry PRODUCT264 nevyhovuje")
        End If
        tSize = Marshal.SizeOf(GetType(CURRENCYAMOUNT))
        If tSize <> 16 Then
            Return (False, "Veľkosť štruktúry CURRENCYAMOUNT nevyhovuje")
        End If
        tSize = Marshal.SizeOf(GetType(ITEM32))
        If tSize <> 8 AndAlso Pouzit32bit Then
            Return (False, "Veľkosť štruktúry ITEM32 nevyhovuje")
        End If
        tSize = Marshal.SizeOf(GetType(ITEM64))
        If tSize <> 16 AndAlso Not Pouzit32bit Then
            Return (False, "Veľkosť štruktúry ITEM64 nevyhovuje")
        End If
        tSize = Marshal.SizeOf(GetType(CARDTRANSACTIONREQUEST32))
        If tSize <> 208 AndAlso Pouzit32bit Then
            Return (False, "Veľkosť štruktúry CARDTRANSACTIONREQUEST32 nevyhovuje")
        End If
        tSize = Marshal.SizeOf(GetType(CARDTRANSACTIONREQUEST64))
        If tSize <> 224 AndAlso Not Pouzit32bit Then
            Return (False, "Veľkosť štruktúry CARDTRANSACTIONREQUEST64 nevyhovuje")
        End If
        tSize = Marshal.SizeOf(GetType(DCCRESPONSE))
        If tSize <> 636 Then
            Return (False, "Veľkosť štruktúry DCCRESPONSE nevyhovuje")
        End If
        tSize = Marshal.SizeOf(GetType(RECEIPT_FOOTER_DATA))
        If tSize <> 164 Then
            Return (False, "Veľkosť štruktúry RECEIPT_FOOTER_DATA nevyhovuje")
        End If
        tSize = Marshal.SizeOf(GetType(FINANCIALRSPEXT))
        If tSize <> 256 Then
            Return (False, "Veľkosť štruktúry FINANCIALRSPEXT nevyhovuje")
        End If
        tSize = Marshal.SizeOf(GetType(TOTALAMOUNT))
        If tSize <> 20 Then
            Return (False, "Veľkosť štruktúry TOTALAMOUNT nevyhovuje")
        End If
        tSize = Marshal.SizeOf(GetType(LOYALTY_DATA))
        If tSize <> 20 Then
            Return (False, "Veľkosť štruktúry LOYALTY_DATA nevyhovuje")
        End If
        tSize = Marshal.SizeOf(GetType(TRANSACTIONINFO))
        If tSize <> 488 Then
            Return (False, "Veľkosť štruktúry TRANSACTIONINFO nevyhovuje")
        End If
        tSize = Marshal.SizeOf(GetType(FINANCIALRSP))
        If tSize <> 492 Then
            Return (False, "Veľkosť štruktúry FINANCIALRSP nevyhovuje")
        End If
        tSize = Marshal.SizeOf(GetType(CARDTRANSACTIONRESPONSE32))
        If tSize <> 1920 AndAlso Pouzit32bit Then
            Return (False, "Veľkosť štruktúry CARDTRANSACTIONRESPONSE32 nevyhovuje")
        End If
        tSize = Marshal.SizeOf(GetType(CARDTRANSACTIONRESPONSE64))
        If tSize <> 1936 AndAlso Not Pouzit32bit Then
            Return (False, "Veľkosť štruktúry CARDTRANSACTIONRESPONSE64 nevyhovuje")
        End If
        tSize = Marshal.SizeOf(GetType(ACQHANDSHAKEDATA))
        If tSize <> 4 Then
            Return (False, "Veľkosť štruktúry ACQHANDSHAKEDATA nevyhovuje")
        End If
        tSize = Marshal.SizeOf(GetType(ACQHANDSHAKERSP32))
        If tSize <> 8 AndAlso Pouzit32bit Then
            Return (False, "Veľkosť štruktúry ACQHANDSHAKERSP32 nevyhovuje")
        End If
        tSize = Marshal.SizeOf(GetType(ACQHANDSHAKERSP64))
        If tSize <> 16 AndAlso Not Pouzit32bit Then
            Return (False, "Veľkosť štruktúry ACQHANDSHAKERSP64 nevyhovuje")
        End If
        tSize = Marshal.SizeOf(GetType(POS_DATA))
        If tSize <> 24 Then
            Return (False, "Veľkosť štruktúry POS_DATA nevyhovuje")
        End If
        ' TOTALSEXT is one type checked twice: 20 bytes are required when Pouzit32bit is True and
        ' 24 bytes when it is False, so its own layout depends on bitness.
        tSize = Marshal.SizeOf(GetType(TOTALSEXT))
        If tSize <> 20 AndAlso Pouzit32bit Then
            Return (False, "Veľkosť štruktúry TOTALSEXT32 nevyhovuje")
        End If
        tSize = Marshal.SizeOf(GetType(TOTALSEXT))
        If tSize <> 24 AndAlso Not Pouzit32bit Then
            Return (False, "Veľkosť štruktúry TOTALSEXT64 nevyhovuje")
        End If
        ' ACQUIRERSUMEXT follows the same pattern as TOTALSEXT: 148 bytes in 32-bit mode, 152
        ' bytes otherwise.
        tSize = Marshal.SizeOf(GetType(ACQUIRERSUMEXT))
        If tSize <> 148 AndAlso Pouzit32bit Then
            Return (False, "Veľkosť štruktúry ACQUIRERSUMEXT32 nevyhovuje")
        End If
        tSize = Marshal.SizeOf(GetType(ACQUIRERSUMEXT))
        If tSize <> 152 AndAlso Not Pouzit32bit Then
            Return (False, "Veľkosť štruktúry ACQUIRERSUMEXT64 nevyhovuje")
        End If
        tSize = Marshal.SizeOf(GetType(DEBITS_Data))
        If tSize <> 18 Then
            Return (False, "Veľkosť štruktúry DEBITS_Data nevyhovuje")
        End If
        tSize = Marshal.SizeOf(GetType(CREDITS_Data))
        If tSize <> 18 Then
            Return (False, "Veľkosť štruktúry CREDITS_Data nevyhovuje")
        End If
        tSize = Marshal.SizeOf(GetType(ISSUERSUM))
        If tSize <> 89 Then
            Return (False, "Veľkosť štruktúry ISSUERSUM nevyhovuje")
        End If
        ' Reached only after every enforced size matched.
        Return (True, String.Empty)
    End Function

    ''' <summary>
    ''' Reserves the next transaction number on the terminal record and commits it before returning
    ''' it, so two successive calls never return the same value from the stored counter.
    ''' </summary>
    Private Function DajNoveSystemNumber() As Integer
        ' The unit of work is passed to the lookup below, so the terminal object being modified
        ' belongs to the session that is committed at the end.
        Using uow As New UnitOfWorkEcoSun(ADE)
            Dim tmpH As Integer = 0
            Dim tmp = NajdiMojuPokladnuATerminal(uow)
            ' The lookup counts as failed if it reported failure, found no fiscal register, or
            ' found no terminal. Its message in Item2 is added to the logged text.
            If Not (tmp.Item1 AndAlso tmp.Item3 IsNot Nothing) OrElse tmp.Item4 Is Nothing Then
                logAThrowEx($"Nie je možné určiť číslo transakcie - {tmp.Item2}")
            Else
                ' The stored last number is converted to Integer before it is incremented.
                tmpH = ExtensionsLong.ToInt(tmp.Item4.CisloPoslednejTransakcie)
            End If

            ' Worked example: a stored last number of 41 gives 42.
            Dim retVal As Integer = tmpH + 1
            ' A result of zero or below restarts the series at 1. A stored 0 gives 1 directly, and
            ' a negative stored value also becomes 1.
            If retVal <= 0 Then retVal = 1
            ' 99999999 is the highest number allowed. A stored 99999999 gives 100000000, which
            ' goes to logAThrowEx.
            If retVal > 99999999 Then logAThrowEx("Dosiahol sa limit číselnej rady čísiel transakcií terminálu.")
            ' The new value is written back before the commit, so the reserved number is persisted
            ' before the caller uses it.
            tmp.Item4.CisloPoslednejTransakcie = retVal
            uow.CommitChanges()
            Return retVal
        End Using
    End Function
    ''' <summary>
    ''' Returns (success, message, fiscal register, terminal). Item3 is filled whenever a fiscal
    ''' register exists, even if the terminal lookup fails, and Item4 is filled only when exactly
    ''' one terminal matches. If pUow is given, the returned terminal belongs to that unit of work.
    ''' </summary>
    Private Function NajdiMojuPokladnuATerminal(Optional pUow As UnitOfWorkEcoSun = Nothing) As (Boolean, String, tFiskalPokladna, tPlatobnyTerminal)
        ' The current fiscal register is resolved from ADE before any unit of work is chosen,
        ' independently of pUow.
        Dim tmp = New With {.hjs = FiscalEcoSun.VratAktualnaFiskalPokladna(ADE)}
        Dim retTmp As (Boolean, String, tFiskalPokladna, tPlatobnyTerminal) = (False, String.Empty, Nothing, Nothing)
        Dim uow As UnitOfWorkEcoSun
        ' Without a caller's unit of work, the method creates its own for the query.
        If pUow Is Nothing Then
            uow = New UnitOfWorkEcoSun(ADE)
        Else
            uow = pUow
        End If
        ' With no fiscal register there is no terminal number to search for, so the method returns
        ' early with Item1 False and Item3 and Item4 left as Nothing.
        If tmp.hjs Is Nothing Then
            retTmp.Item2 = "Tento počítač nemá priradenú fiškálnu tlačiareň"
            Return retTmp
        Else
            retTmp.Item3 = tmp.hjs
        End If

        ' Every terminal whose Cislo equals the register's TerminalCislo is loaded, so duplicates
        ' can be detected rather than silently taking one.
        Dim target = (From x In New XPQuery(Of tPlatobnyTerminal)(uow) Where x.Cislo = tmp.hjs.TerminalCislo).ToList
        If target?.Count = 0 Then
            retTmp.Item2 = $"Číselník terminálov neobsahuje terminál číslo ""{tmp.hjs.TerminalCislo}"" podľa nastavenia číselníku fiškálnej pokladne"
        ElseIf target?.Count = 1 Then
            retTmp.Item1 = True
            retTmp.Item4 = target.First
        ElseIf target?.Count > 1 Then
            retTmp.Item2 = $"Číselník terminálov obsahuje niekoľko terminálov číslo ""{tmp.hjs.TerminalCislo}"" (Opravte čísla alebo nastavenia číselníku fiškálnej pokladne)"
        End If
        Return retTmp
    End Function


    ''' <summary>
    ''' Builds a 32-bit receipt reprint response in which each nested structure and byte array is
    ''' allocated. VB array bounds are upper indices, so New Byte(19) {} holds 20 bytes and New
    ''' Byte(40) {} holds 41.
    ''' </summary>
    Private Function VytvorPrazdnyObjekt_RECEIPTREPRINTRSP32() As RECEIPTREPRINTRSP32
        Dim retTmp As New RECEIPTREPRINTRSP32

        retTmp.ResponseCode = New RSPCODE
        ' Nested structures are created first and their array fields assigned afterwards, so no
        ' array field in the response is left Nothing.
        retTmp.ResponseCode.HostFlag = New Byte(1) {}
        retTmp.TransactionType = 0
        retTmp.Transaction = New TRANSACTIONINFO
        retTmp.Transaction.CardNumber = New Byte(19) {}
        retTmp.Transaction.Amount = New Byte(12) {}
        retTmp.Transaction.SystemNumber = New Byte(7) {}
        retTmp.Transaction.Invoice = New Byte(5) {}
        retTmp.Transaction.Date = New Byte(7) {}
        retTmp.Transaction.Time = New Byte(5) {}
        retTmp.Transaction.AuthorizationCode = New Byte(8) {}
        retTmp.Transaction.TID = New Byte(16) {}
        retTmp.Transaction.MID = New Byte(15) {}
        retTmp.Transaction.CardName = New Byte(16) {}
        retTmp.Transaction.Line1 = New Byte(40) {}
        retTmp.Transaction.Line2 = New Byte(40) {}
        retTmp.Transaction.Line3 = New Byte(40) {}
        retTmp.Transaction.Line4 = New Byte(40) {}
        retTmp.Transaction.ResponseText = New Byte(20) {}
        retTmp.Transaction.EMVAPPID = New Byte(32) {}
        retTmp.Transaction.EMVAPPNAME = New Byte(17) {}
        retTmp.Transaction.VariableSymbol = New Byte(10) {}
        retTmp.Transaction.SpecificSymbol = New Byte(10) {}
        retTmp.Transaction.SequenceNumber = New Byte(9) {}
        retTmp.Transaction.AddAmount = New Byte(12) {}
        retTmp.Transaction.RRN = New Byte(11) {}
        retTmp.Transaction.ResponseCodeExt = New Byte(3) {}
        retTmp.Transaction.ResponseTextExt = New Byte(63) {}
        retTmp.Transaction.Align = New Byte(1) {}
        retTmp.FinancialRspExt = New FINANCIALRSPEXT
        retTmp.FinancialRspExt.HashCardPAN = New Byte(19) {}
        retTmp.FinancialRspExt.AOSAAmount = New Byte(12) {}
        retTmp.FinancialRspExt.align1 = New Byte(2) {}
        retTmp.FinancialRspExt.Balance = New Byte(12) {}
        retTmp.FinancialRspExt.ServiceCodes = New Byte(49) {}
        retTmp.FinancialRspExt.align2 = New Byte(0) {}
        retTmp.FinancialRspExt.HostNumber = New Byte(19) {}
        retTmp.FinancialRspExt.Reserved = New Byte(123) {}
        ' Numeric fields start at neutral values: currency DefaultDevice, batch 0 and transaction
        ' type 0.
        retTmp.Currency = eSonetCurrencyCode.DefaultDevice
        retTmp.LoyaltyData = New LOYALTY_DATA
        retTmp.LoyaltyData.Balance = New TOTALAMOUNT
        retTmp.LoyaltyData.Balance.Amount = New Byte(12) {}
        retTmp.LoyaltyData.Balance.Align = New Byte(2) {}
        retTmp.BatchNumber = 0UI
        ' The 32-bit product block uses a 3-byte Align, while the 64-bit builder uses 7 bytes.
        ' This matches the 8-byte versus 16-byte sizes checked for PRODUCT232 and PRODUCT264.
        retTmp.Product = New PRODUCT232
        retTmp.Product.Align = New Byte(2) {}
        ' A zero pointer means no item list is attached.
        retTmp.Product.Items = IntPtr.Zero
        retTmp.PID = New Byte(7) {}
        retTmp.SpecificText = New Byte(255) {}
        ' The DCC and EET sub-blocks come from the shared builders, so both bitness variants get
        ' identical layouts for them.
        retTmp.DCCdata = VytvorPrazdnyObjekt_DCCDATARESPONSE()
        retTmp.FooterData = New RECEIPT_FOOTER_DATA
        retTmp.FooterData.Line1 = New Byte(40) {}
        retTmp.FooterData.Line2 = New Byte(40) {}
        retTmp.FooterData.Line3 = New Byte(40) {}
        retTmp.FooterData.Line4 = New Byte(40) {}
        retTmp.EETData = VytvorPrazdnyObjekt_EETDATARSP()

        Return retTmp
    End Function

    ''' <summary>
    ''' Allocates the DCC response block, including its nested TOTALAMOUNT, with fixed-length byte
    ''' arrays. It is shared by both reprint builders.
    ''' </summary>
    Private Function VytvorPrazdnyObjekt_DCCDATARESPONSE() As DCCDATARESPONSE
        Dim retTmp As New DCCDATARESPONSE
        retTmp.Commission = New Byte(7) {}
        retTmp.TotalAmount = New TOTALAMOUNT
        retTmp.TotalAmount.Amount = New Byte(12) {}
        retTmp.TotalAmount.Align = New Byte(2) {}
        retTmp.ExchangeRate = New Byte(9) {}
        retTmp.DisclaimerText = New Byte(299) {}
        retTmp.DisclaimerCustomerText = New Byte(299) {}
        retTmp.Align = New Byte(1) {}

        Return retTmp
    End Function

    ''' <summary>
    ''' Allocates the EET response block with all text and padding arrays sized and its nested
    ''' RSPCODE and TOTALAMOUNT created. It is shared by both reprint builders.
    ''' </summary>
    Private Function VytvorPrazdnyObjekt_EETDATARSP() As EETDATARSP
        Dim retTmp As New EETDATARSP
        retTmp.RspCode = New RSPCODE
        retTmp.RspCode.HostFlag = New Byte(1) {}
        retTmp.FIK = New Byte(38) {}
        retTmp.BKP = New Byte(43) {}
        retTmp.PKP = New Byte(343) {}
        retTmp.TAX_ID = New Byte(11) {}
        retTmp.WorkshopId = New Byte(5) {}
        retTmp.EET_TID = New Byte(19) {}
        retTmp.EET_InvoiceNumber = New Byte(24) {}
        retTmp.Align1 = New Byte(2) {}
        retTmp.TotalSales = New TOTALAMOUNT
        retTmp.TotalSales.Amount = New Byte(12) {}
        retTmp.TotalSales.Align = New Byte(2) {}
        ' The mode starts as Ordinary and every other field is a zero-filled buffer.
        retTmp.EETMode = eSonetEetMode.Ordinary
        retTmp.EETDate = New Byte(7) {}
        retTmp.EETTime = New Byte(5) {}
        retTmp.Align2 = New Byte(1) {}
        retTmp.EET_ResponseText = New Byte(99) {}
        Return retTmp
    End Function

    ''' <summary>
    ''' Same contents as the 32-bit reprint builder. The only difference is the PRODUCT264 block
    ''' with its longer Align, which accounts for the 2496 versus 2488 expected sizes.
    ''' </summary>
    Private Function VytvorPrazdnyObjekt_RECEIPTREPRINTRSP64() As RECEIPTREPRINTRSP64
        Dim retTmp As New RECEIPTREPRINTRSP64

        retTmp.ResponseCode = New RSPCODE
        retTmp.ResponseCode.HostFlag = New Byte(1) {}
        retTmp.TransactionType = 0
        retTmp.Transaction = New TRANSACTIONINFO
        retTmp.Transaction.CardNumber = New Byte(19) {}
        retTmp.Transaction.Amount = New Byte(12) {}
        retTmp.Transaction.SystemNumber = New Byte(7) {}
        retTmp.Transaction.Invoice = New Byte(5) {}
        retTmp.Transaction.Date = New Byte(7) {}
        retTmp.Transaction.Time = New Byte(5) {}
        retTmp.Transaction.AuthorizationCode = New Byte(8) {}
        retTmp.Transaction.TID = New Byte(16) {}
        retTmp.Transaction.MID = New Byte(15) {}
        retTmp.Transaction.CardName = New Byte(16) {}
        retTmp.Transaction.Line1 = New Byte(40) {}
        retTmp.Transaction.Line2 = New Byte(40) {}
        retTmp.Transaction.Line3 = New Byte(40) {}
        retTmp.Transaction.Line4 = New Byte(40) {}
        retTmp.Transaction.ResponseText = New Byte(20) {}
        retTmp.Transaction.EMVAPPID = New Byte(32) {}
        retTmp.Transaction.EMVAPPNAME = New Byte(17) {}
        retTmp.Transaction.VariableSymbol = New Byte(10) {}
        retTmp.Transaction.SpecificSymbol = New Byte(10) {}
        retTmp.Transaction.SequenceNumber = New Byte(9) {}
        retTmp.Transaction.AddAmount = New Byte(12) {}
        retTmp.Transaction.RRN = New Byte(11) {}
        retTmp.Transaction.ResponseCodeExt = New Byte(3) {}
        retTmp.Transaction.ResponseTextExt = New Byte(63) {}
        retTmp.Transaction.Align = New Byte(1) {}
        retTmp.FinancialRspExt = New FINANCIALRSPEXT
        retTmp.FinancialRspExt.HashCardPAN = New Byte(19) {}
        retTmp.FinancialRspExt.AOSAAmount = New Byte(12) {}
        retTmp.FinancialRspExt.align1 = New Byte(2) {}
        retTmp.FinancialRspExt.Balance = New Byte(12) {}
        retTmp.FinancialRspExt.ServiceCodes = New Byte(49) {}
        retTmp.FinancialRspExt.align2 = New Byte(0) {}
        retTmp.FinancialRspExt.HostNumber = New Byte(19) {}
        retTmp.FinancialRspExt.Reserved = New Byte(123) {}
        retTmp.Currency = eSonetCurrencyCode.DefaultDevice
        retTmp.LoyaltyData = New LOYALTY_DATA
        retTmp.LoyaltyData.Balance = New TOTALAMOUNT
        retTmp.LoyaltyData.Balance.Amount = New Byte(12) {}
        retTmp.LoyaltyData.Balance.Align = New Byte(2) {}
        retTmp.BatchNumber = 0UI
        retTmp.Product = New PRODUCT264
        retTmp.Product.Align = New Byte(6) {}
        retTmp.Product.Items = IntPtr.Zero
        retTmp.PID = New Byte(7) {}
        retTmp.SpecificText = New Byte(255) {}
        retTmp.DCCdata = VytvorPrazdnyObjekt_DCCDATARESPONSE()
        retTmp.FooterData = New RECEIPT_FOOTER_DATA
        retTmp.FooterData.Line1 = New Byte(40) {}
        retTmp.FooterData.Line2 = New Byte(40) {}
        retTmp.FooterData.Line3 = New Byte(40) {}
        retTmp.FooterData.Line4 = New Byte(40) {}
        retTmp.EETData = VytvorPrazdnyObjekt_EETDATARSP()

        Return retTmp
    End Function

    ''' <summary>
    ''' Builds an empty 32-bit card transaction request, expected to be 208 bytes. Every byte array
    ''' is allocated, and the pointer fields are zero.
    ''' </summary>
    Private Function VytvorPrazdnyObjekt_CARDTRANSACTIONREQUEST32() As CARDTRANSACTIONREQUEST32
        Dim retTmp As New CARDTRANSACTIONREQUEST32

        retTmp.CardNumber = New Byte(19) {}
        retTmp.AuthorizationCode = New Byte(8) {}
        retTmp.Align1 = New Byte(1) {}
        retTmp.VariableSymbol = New Byte(10) {}
        retTmp.SpecificSymbol = New Byte(10) {}
        retTmp.HostNumber = New Byte(19) {}
        retTmp.Align2 = New Byte(1) {}
        retTmp.CardToken = New Byte(63) {}
        ' Amount and AddAmount each get a 3-byte currency buffer and a 13-byte amount buffer,
        ' inside the 16 bytes checked for CURRENCYAMOUNT.
        retTmp.Amount = New CURRENCYAMOUNT
        retTmp.Amount.Currency = New Byte(2) {}
        retTmp.Amount.Amount = New Byte(12) {}
        retTmp.AddAmount = New CURRENCYAMOUNT
        retTmp.AddAmount.Currency = New Byte(2) {}
        retTmp.AddAmount.Amount = New Byte(12) {}
        retTmp.SystemNumber = New Byte(7) {}
        retTmp.Items = New ITEM32
        retTmp.Items.Align = New Byte(2) {}
        retTmp.Items.Items = IntPtr.Zero
        ' A zero OrigData pointer means no original-transaction data is referenced.
        retTmp.OrigData = IntPtr.Zero
        retTmp.Expiration = 0UI
        ' Expiration and Acquirer start at 0, and the flow flags start from
        ' DefaultTranProcFlowFlag. Callers overwrite whichever fields a transaction needs.
        retTmp.TranProcFlowFlags = DefaultTranProcFlowFlag
        retTmp.LangCode = 4
        retTmp.Acquirer = 0UI
        Return retTmp
    End Function
    ''' <summary>
    ''' 64-bit counterpart of the request builder, expected to be 224 bytes instead of 208.
    ''' </summary>
    Private Function VytvorPrazdnyObjekt_CARDTRANSACTIONREQUEST64() As CARDTRANSACTIONREQUEST64
        Dim retTmp As New CARDTRANSACTIONREQUEST64

        retTmp.CardNumber = New Byte(19) {}
        retTmp.AuthorizationCode = New Byte(8) {}
        retTmp.Align1 = New Byte(1) {}
        retTmp.VariableSymbol = New Byte(10) {}
        retTmp.SpecificSymbol = New Byte(10) {}
        retTmp.HostNumber = New Byte(19) {}
        retTmp.Align2 = New Byte(1) {}
        ' Align3 is a padding field that only the 64-bit request has.
        retTmp.Align3 = New Byte(3) {}
        retTmp.CardToken = New Byte(63) {}
        retTmp.Amount = New CURRENCYAMOUNT
        retTmp.Amount.Currency = New Byte(2) {}
        retTmp.Amount.Amount = New Byte(12) {}
        retTmp.AddAmount = New CURRENCYAMOUNT
        retTmp.AddAmount.Currency = New Byte(2) {}
        retTmp.AddAmount.Amount = New Byte(12) {}
        retTmp.SystemNumber = New Byte(7) {}
        ' ITEM64 uses a 7-byte Align instead of 3, matching the 16-byte size checked for ITEM64
        ' against 8 bytes for ITEM32.
        retTmp.Items = New ITEM64
        retTmp.Items.Align = New Byte(6) {}
        retTmp.Items.Items = IntPtr.Zero
        retTmp.OrigData = IntPtr.Zero
        retTmp.Expiration = 0UI
        retTmp.TranProcFlowFlags = DefaultTranProcFlowFlag
        retTmp.LangCode = 4
        retTmp.Acquirer = 0UI
        Return retTmp
    End Function

End Class
