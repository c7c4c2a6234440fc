' Drives a card payment terminal through paired request and response calls of the Dll_ functions,
' and turns their integer return codes into success flags and Slovak messages. The receipt
' reprint, card transaction, acquirer handshake, settlement and subtotal operations all follow the
' same order: wait until the status query reports Idle, send the request, poll readiness until the
' terminal has something to return, then read and convert the response. The status query uses the
' same request, readiness and response triple itself, so every attempt of the idle wait contains a
' readiness poll. Response readers pick a 32-bit or 64-bit structure according to Pouzit32bit.
' Where an approval check is applied, it turns a successful return code into a failure when the
' converted response is not approved. Return codes outside the known set are passed to
' logAThrowEx.
Imports System.Runtime.InteropServices
Imports DevExpress.Utils.Zip
Imports DevExpress.XtraEditors.DXErrorProvider
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

Partial Public Class PlatobnyTerminalSonet
	Implements iPlatobnyTerminal

#Region "Reset, Handshake, Status atď"

	''' <summary>
	''' Polls Dll_Wrapper_IsReady every 50 ms until it returns any non-zero flag set, logging a
	''' throttled waiting message meanwhile; Thread.Sleep blocks the calling thread for the whole
	''' wait. When akceptujIbaResponse is True the returned flags are then checked: RequestReady
	''' goes to logAThrowEx, while ErrorOccurred is only logged if totoVolamMedziReqARsp is True,
	''' which every caller here passes, and goes to logAThrowEx otherwise.
	''' </summary>
	Private Function Dll_Wrapper_IsReady_Cakaj( _
		akceptujIbaResponse As Boolean, _
		Optional totoVolamMedziReqARsp As Boolean = True _
		) As eSonetIsReadyFlags
		Dim cDelkaSpanku = 50
		Dim cIsReadyTimeoutMin = 1000

		' This is an iteration cap, not a time: (1000 * 60 * 1000 / 50) * 0.9 = 1,080,000 polls,
		' which at a 50 ms sleep each is at least 54,000 seconds, plus the time spent inside the
		' poll calls.
		Dim pocitadloKolkoKrat As Double = ((cIsReadyTimeoutMin * 60 * 1000) / cDelkaSpanku) * 0.9
		Dim pocitadloKa = 0

		' Compared against TotalSeconds below, so 1.5 limits the progress message to one per 1.5
		' seconds; a value of 0 selects the else branch, which logs on every 50 ms iteration with
		' millisecond timestamps.
		Dim cLogRefresh_Timer_Ak_Milisekundy As Double = 1.5

		Dim vysledok As eSonetIsReadyFlags

		' Starting at Date.MinValue makes the first unanswered poll log immediately, because the
		' difference from it is far above 1.5 seconds.
		Dim casPoslednehoLogu = Date.MinValue

		While pocitadloKa < pocitadloKolkoKrat
			vysledok = Dll_Wrapper_IsReady()
			' Any non-zero flag combination ends the wait; which flags were set is only examined
			' after the loop.
			If vysledok <> 0 Then Exit While

			If cLogRefresh_Timer_Ak_Milisekundy <> 0 Then
				Dim teraz As Date = Now

				If (teraz - casPoslednehoLogu).TotalSeconds >= cLogRefresh_Timer_Ak_Milisekundy Then
					LogARaiseOnText($"{teraz.ToString("HH:mm:ss")} Terminál zatiaľ neodpovedal. Čakám na odpoveď...")
					casPoslednehoLogu = teraz
				End If
			Else
				LogARaiseOnText($"{Now.ToString("HH:mm:ss:fff")} Terminál zatiaľ neodpovedal. Čakám na odpoveď...")
			End If

			System.Threading.Thread.Sleep(cDelkaSpanku)
			pocitadloKa += 1
		End While

		' Reached only when every poll returned 0, so vysledok is still 0; if logAThrowEx returns,
		' the flag checks below find nothing and 0 is returned.
		If pocitadloKa >= pocitadloKolkoKrat Then
			logAThrowEx("Timeout - terminál je dlhodobo zaneprázdnený a teda nie je možné s ním komunikovať")
		End If

		If akceptujIbaResponse Then
			If vysledok.HasFlag(eSonetIsReadyFlags.RequestReady) Then
				logAThrowEx("Terminál namiesto odpovede vrátil požiadavku")
			End If
			If vysledok.HasFlag(eSonetIsReadyFlags.ErrorOccurred) Then
				' Callers sitting between a request and its response pass True, so an error flag
				' is only logged and the caller still reads the response, whose own return code
				' then reports the failure.
				If totoVolamMedziReqARsp Then
					Log("Terminál namiesto odpovede vrátil error.")
				Else
					logAThrowEx("Terminál namiesto odpovede vrátil error")
				End If
			End If
		End If

		Return vysledok
	End Function

	''' <summary>
	''' Delegates to the DLL check, using the instance's TimeoutMilisekundy as the timeout.
	''' </summary>
	Private Function Dll_Wrapper_CheckTCPIPConnect() As eSonetCheckTcpipConnect
		Return Dll_CheckTCPIPConnect(TimeoutMilisekundy)
	End Function

	''' <summary>
	''' Čaká na to, kým nie je terminál IDLE. Ak je zaneprázdnený, vráti zaneprázdnenosť.
	''' </summary>
	Private Function Dll_Wrapper_StatusInfo_IsIdle_Cakaj() As eSonetRspCode_TransactionFlag_StatusInfoRsp
		' Used as the sleep between status queries in milliseconds; with cCakaj it gives a cap of
		' (2000 * 60 * 1000 / 50) * 0.9 = 2,160,000 iterations.
		Dim cKolkokratLogovat = 50
		Dim cCakaj = 2000

		Dim pocitadlo As Double = ((cCakaj * 60 * 1000) / cKolkokratLogovat) * 0.9
		Dim pocitadloKa = 0

		Dim cLogRefresh_Timer_Ak_Milisekundy As Double = 1.5

		Dim vysledok As (Ano As Boolean, Flag As eSonetRspCode_TransactionFlag_StatusInfoRsp)

		Dim casPoslednehoLogu = Date.MinValue

		' Each iteration runs a full status request, readiness wait and response cycle, so one
		' iteration can take much longer than the 50 ms sleep.
		While pocitadloKa < pocitadlo
			vysledok = Dll_Wrapper_StatusInfo()
			' Only a successful response reporting Idle ends the loop; a failed status request
			' comes back with Ano False and a placeholder Idle flag, which this test rejects, so
			' repeated failures keep looping until the cap.
			If vysledok.Ano AndAlso vysledok.Flag = eSonetRspCode_TransactionFlag_StatusInfoRsp.Idle Then Exit While

			If cLogRefresh_Timer_Ak_Milisekundy <> 0 Then
				Dim teraz As Date = Now

				If (teraz - casPoslednehoLogu).TotalSeconds >= cLogRefresh_Timer_Ak_Milisekundy Then
					LogARaiseOnText($"{teraz.ToString("HH:mm:ss")} Terminál je zaneprázdnený. Čakám na uvoľnenie terminálu...")
					casPoslednehoLogu = teraz
				End If
			Else
				LogARaiseOnText($"{Now.ToString("HH:mm:ss:fff")} Terminál je zaneprázdnený. Čakám na uvoľnenie terminálu...")
			End If

			System.Threading.Thread.Sleep(cKolkokratLogovat)
			pocitadloKa += 1
		End While

		If pocitadloKa >= pocitadlo Then logAThrowEx("Operácia zlyhala - terminál je dlhodobo zaneprázdnený a teda nie je možné s ním komunikovať")

		' On a normal exit from the loop this is always Idle.
		Return vysledok.Flag
	End Function

	Private Function Dll_Wrapper_StatusInfo() As (Ano As Boolean, Flag As eSonetRspCode_TransactionFlag_StatusInfoRsp)
		Dim reqRsp = Dll_Wrapper_StatusInfoReq()
		' Idle here is only a placeholder; callers must check Ano before relying on Flag.
		If Not reqRsp.Ano Then Return (Ano:=False, Flag:=eSonetRspCode_TransactionFlag_StatusInfoRsp.Idle)

		' The readiness result is not used; the call only blocks until the terminal has produced
		' something, and an error flag is just logged, so the response read below still runs.
		Dim retIsReady = Dll_Wrapper_IsReady_Cakaj(True, True)

		Dim rsp = Dll_Wrapper_StatusInfoRsp()

		Return (Ano:=rsp.Ano, Flag:=rsp.transactionFlag)
	End Function

	''' <summary>
	''' Code 0 succeeds with an empty message, 1 and 2 fail with a text, and any other code goes to
	''' logAThrowEx; the default unknown-code message remains if that call returns.
	''' </summary>
	Private Function Dll_Wrapper_StatusInfoReq() As (Ano As Boolean, Chybout As String)
		Dim retVal As (Ano As Boolean, Chyba As String) = (Ano:=False, Chyba:="Neznámy návratový kód z Dll_StatusInfoReq")

		Dim retCode = Dll_StatusInfoReq()

		Select Case retCode
			Case 0
				retVal = (Ano:=True, Chyba:=String.Empty)
			Case 1
				retVal.Chyba = "Získavanie statusu terminálu - error - nekompatibilná verzia"
			Case 2
				retVal.Chyba = "Získavanie statusu terminálu - Sonet vrátil error"
			Case Else
				logAThrowEx($"Neznámy návratový kód z Dll_StatusInfoReq: {retCode}")
		End Select

		Return retVal
	End Function

	''' <summary>
	''' Reads the status response into a fresh RSPCODE structure and returns the success flag, the
	''' converted transaction and host flags, and a log line describing both.
	''' </summary>
	Private Function Dll_Wrapper_StatusInfoRsp() As (Ano As Boolean, Chybout As String, logout As String, transactionFlag As eSonetRspCode_TransactionFlag_StatusInfoRsp, hostFlag As eSonetRspCode_HostFlag)
		Dim retVal As (Ano As Boolean, Chyba As String, log As String, transactionFlag As eSonetRspCode_TransactionFlag_StatusInfoRsp, hostFlag As eSonetRspCode_HostFlag) _
			= (Ano:=False, Chyba:=String.Empty, log:=String.Empty, transactionFlag:=eSonetRspCode_TransactionFlag_StatusInfoRsp.Idle, hostFlag:=eSonetRspCode_HostFlag.Neurcene)

		Dim rspCode = New RSPCODE()

		Dim retCode = Dll_StatusInfoRsp(rspCode)

		Select Case retCode
			Case 0
				retVal.Ano = True
			Case 1
				retVal.Chyba = "Získavanie statusu terminálu - error - nekompatibilná verzia"
			Case 2
				retVal.Chyba = "Získavanie statusu terminálu - Sonet vrátil error"
			Case Else
				logAThrowEx($"Neznámy návratový kód z Dll_StatusInfoRsp: {retCode}")
		End Select

		' The flags are converted even when the return code was non-zero; in that case they
		' reflect whatever the structure held after the call.
		Dim transactionFlagConverted = KonvertujTransactionFlag_StatusRsp(rspCode.TransactionFlag)
		Dim transactionFlagText = transactionFlagConverted.log
		retVal.transactionFlag = transactionFlagConverted.rspCodeEnum

		retVal.log &= $"Odpoveď terminálu základná: {transactionFlagText}"

		' The log ends up as "Odpoveď terminálu základná: <transaction text>, detailná: <host
		' text>", with the host text taken from EnumHelper.GetDescription.
		Dim hostFlagSum = KonvertujRspCodeHostFlagNaEnum(rspCode.HostFlag, False)

		Dim hostFlag = hostFlagSum
		Dim hostFlagText = EnumHelper.GetDescription(hostFlag)

		retVal.hostFlag = hostFlagSum
		retVal.log &= $", detailná: {hostFlagText}"

		Return retVal
	End Function

#End Region

#Region "ReceiptReprint"
	''' <summary>
	''' Reprints or only displays the receipt of the transaction identified by systemNumber. On
	''' success the second tuple element carries the formatted receipt text from
	''' KonvertujReceiptReprintNaStringOutput, and on failure it carries the error text.
	''' </summary>
	Private Function Dll_Wrapper_ReceiptReprint(
		systemNumber As Integer,
		pNetlacitAleLenZobrazit As Boolean
	) As (Uspech As Boolean, SystemovaChyba As String, response As ReceiptReprintResponse_Sun)
		' The terminal must be idle before a new request; the returned status itself is not used.
		Dim statusIsReady = Dll_Wrapper_StatusInfo_IsIdle_Cakaj()

		Dim reqRsp = Dll_Wrapper_ReceiptReprintReq(systemNumber, pNetlacitAleLenZobrazit)
		' Item1 is the request's Ano flag; a failed request returns an empty response object.
		If Not reqRsp.Item1 Then Return (Ano:=False, Chyba:=reqRsp.Chyba, New ReceiptReprintResponse_Sun)

		Dim retIsReady = Dll_Wrapper_IsReady_Cakaj(True, True)

		Dim rsp = Dll_Wrapper_ReceiptReprintRsp()

		If Not rsp.Ano Then Return (Ano:=False, Chyba:=rsp.Chyba, response:=rsp.response)

		Dim rspOutput = KonvertujReceiptReprintNaStringOutput(systemNumber, rsp.response)

		Return (Ano:=True, Chyba:=rspOutput, response:=rsp.response)
	End Function

	''' <summary>
	''' Builds a RECEIPTREPRINTREQ with the system number in byte form and the flow flag chosen by
	''' pNetlacitAleLenZobrazit, then maps codes 0 to 3 to success or a reprint message; other codes
	''' go to logAThrowEx.
	''' </summary>
	Private Function Dll_Wrapper_ReceiptReprintReq(systemNumber As Integer, pNetlacitAleLenZobrazit As Boolean) As (Ano As Boolean, Chyba As String)
		Dim retVal As (flag As Boolean, chyba As String) = (flag:=False, Chyba:="Neznámy návratový kód z Dll_ReceiptReprintReq")

		Dim req = New RECEIPTREPRINTREQ()

		req.SystemNumber = KonvertujSystemNumberNaBytes(systemNumber)

		If pNetlacitAleLenZobrazit Then
			req.TranProcFlowFlags = 0 ' zákazník - len display
		Else
			req.TranProcFlowFlags = 1 ' obchodník a zákazník - tlač a display
		End If

		Dim retCode = Dll_ReceiptReprintReq(req)

		Select Case retCode
			Case 0
				retVal = (flag:=True, chyba:=String.Empty)
			Case 1
				retVal.Chyba = "Potvrdenie o platbe - error - nekompatibilná verzia"
			Case 2
				retVal.Chyba = "Potvrdenie o platbe - error - verifikácia inputu zlyhala"
			Case 3
				retVal.Chyba = "Potvrdenie o platbe - Sonet vrátil error"
			Case Else
				logAThrowEx($"Neznámy návratový kód z Dll_ReceiptReprintReq: {retCode}")
		End Select

		Return retVal
	End Function

	''' <summary>
	''' Reads the response through the 32-bit or 64-bit variant chosen by Pouzit32bit, maps codes 0
	''' to 4, and then checks approval.
	''' </summary>
	Private Function Dll_Wrapper_ReceiptReprintRsp() As (Ano As Boolean, Chyba As String, response As ReceiptReprintResponse_Sun)
		Dim retVal As (flag As Boolean, chyba As String, response As ReceiptReprintResponse_Sun) = (flag:=False, Chyba:="Neznámy návratový kód z Dll_ReceiptReprintRsp", response:=New ReceiptReprintResponse_Sun)

		Dim rspCodeRsp = If(Pouzit32bit, Dll_Wrapper_ReceiptReprintRsp32(), Dll_Wrapper_ReceiptReprintRsp64())

		Select Case rspCodeRsp.rsp
			Case 0
				retVal = (flag:=True, chyba:=String.Empty, response:=rspCodeRsp.rspHuman)
			Case 1
				retVal.Chyba = "Potvrdenie o platbe - error - nekompatibilná verzia"
			Case 2
				retVal.Chyba = "Potvrdenie o platbe - error - nenájdená žiadna odpoveď"
			Case 3
				retVal.Chyba = "Potvrdenie o platbe - error - odpoveď sa nezmestila do vymedzeného miesta"
			Case 4
				retVal.Chyba = "Potvrdenie o platbe - Sonet vrátil error"
			Case Else
				logAThrowEx($"Neznámy návratový kód z Dll_ReceiptReprintRsp: {rspCodeRsp.rsp}")
		End Select

		' Example: code 0 with an unapproved response becomes flag False with a double-quoted
		' "<TransactionFlagDesc>/<ResponseTextExtCurrentLang>" message; non-zero codes have
		' already failed and skip this check.
		If retVal.flag AndAlso Not retVal.response.TransactionFlag_IsApproved Then
			retVal.flag = False
			retVal.Chyba = $"""{retVal.response.TransactionFlagDesc}/{retVal.response.ResponseTextExtCurrentLang}"""
		End If

		Return retVal
	End Function

	''' <summary>
	''' Creates the empty 32-bit structure through its factory, passes it to the DLL, and converts
	''' its contents whatever the return code is; the caller decides from the code whether the data
	''' means anything.
	''' </summary>
	Private Function Dll_Wrapper_ReceiptReprintRsp32() As (rsp As Integer, rspHuman As ReceiptReprintResponse_Sun)
		Dim retVal As (rsp As Integer, rspHuman As ReceiptReprintResponse_Sun)

		Dim rspStruct = VytvorPrazdnyObjekt_RECEIPTREPRINTRSP32()

		Dim rsp = Dll_ReceiptReprintRsp32(rspStruct)

		Dim rspText = KonvertujReceiptReprint(rspStruct)

		retVal = (rsp, rspText)

		Return retVal
	End Function

	''' <summary>
	''' Same as the 32-bit reader, but with the 64-bit structure and DLL entry.
	''' </summary>
	Private Function Dll_Wrapper_ReceiptReprintRsp64() As (rsp As Integer, rspHuman As ReceiptReprintResponse_Sun)
		Dim retVal As (rsp As Integer, rspHuman As ReceiptReprintResponse_Sun)

		Dim rspStruct = VytvorPrazdnyObjekt_RECEIPTREPRINTRSP64()

		Dim rsp = Dll_ReceiptReprintRsp64(rspStruct)

		Dim rspText = KonvertujReceiptReprint(rspStruct)

		retVal = (rsp, rspText)

		Return retVal
	End Function

#End Region


#Region "CardTransaction"
	''' <summary>
	''' Runs one card payment or refund for suma. The third result element is the system number
	''' generated for the request, and it is returned on both success and failure.
	''' </summary>
	Private Function Dll_Wrapper_CardTransaction(
		suma As Decimal,
		jeVratenie As Boolean,
		ByRef pTlacObchodnik As String,
		ByRef pTlacZakaznik As String
	) As (Uspech As Boolean, SystemovaChyba As String, SignCode As Integer)
		Dim statusIsReady = Dll_Wrapper_StatusInfo_IsIdle_Cakaj()

		Dim reqRsp = Dll_Wrapper_CardTransactionReq(suma, jeVratenie)
		' reqRsp already has the (flag, message, system number) shape of the result, so it is
		' returned unchanged.
		If Not reqRsp.Ano Then Return reqRsp

		Dim retIsReady = Dll_Wrapper_IsReady_Cakaj(True, True)

		Dim rsp = Dll_Wrapper_CardTransactionRsp()

		' On success the merchant text is cleared and the customer text receives the card number;
		' the message combines the transaction flag description with the response text.
		If rsp.Ano Then
			pTlacObchodnik = String.Empty
			pTlacZakaznik = rsp.response.CardNumber

			Return (Ano:=True, Chyba:=$"Spätná väzba: {rsp.response.TransactionFlagDesc} - {rsp.response.ResponseTextExtCurrentLang}", reqRsp.pCisloSystemoveOut)
		Else
			Return (Ano:=False, Chyba:=rsp.Chyba, reqRsp.pCisloSystemoveOut)
		End If
	End Function

	''' <summary>
	''' DajNoveSystemNumber provides a fresh number for every request, and it is stored in the
	''' result before sending, so failing codes 1 to 3 also return it.
	''' </summary>
	Private Function Dll_Wrapper_CardTransactionReq(suma As Decimal, jeVratenie As Boolean) As (Ano As Boolean, chyba As String, pCisloSystemoveOut As Integer)
		Dim retVal As (Ano As Boolean, Chyba As String, pCisloSystemoveOut As Integer) = (Ano:=False, Chyba:="Neznámy návratový kód z Dll_CardTransactionReq", pCisloSystemoveOut:=0)

		Dim cSystemNumber = DajNoveSystemNumber()

		retVal.pCisloSystemoveOut = cSystemNumber

		Dim retCode As Integer

		If Pouzit32bit Then
			retCode = Dll_Wrapper_CardTransactionReq32(suma, jeVratenie, cSystemNumber)
		Else
			retCode = Dll_Wrapper_CardTransactionReq64(suma, jeVratenie, cSystemNumber)
		End If

		Select Case retCode
			Case 0
				retVal = (Ano:=True, chyba:=String.Empty, pCisloSystemoveOut:=cSystemNumber)
			Case 1
				retVal.chyba = "Kartová transakcia - error - nekompatibilná verzia"
			Case 2
				retVal.chyba = "Kartová transakcia - error - verifikácia inputu zlyhala"
			Case 3
				retVal.chyba = "Kartová transakcia - Sonet vrátil error"
			Case Else
				logAThrowEx($"Neznámy návratový kód z Dll_CardTransactionReq: {retCode}")
		End Select

		Return retVal
	End Function

	''' <summary>
	''' Reference number 82 marks a refund and 80 is used otherwise; currency KodMeny, amount, and
	''' system number are all converted to bytes; returns the raw DLL code.
	''' </summary>
	Private Function Dll_Wrapper_CardTransactionReq32(suma As Decimal, jeVratenie As Boolean, systemNumber As Integer) As Integer
		Dim request = New CARDTRANSACTIONREQUEST32()
		request.ReferenceNumber = If(jeVratenie, 82, 80)

		request.Amount = New CURRENCYAMOUNT()
		request.Amount.Currency = KonvertujMenuNaBytes(KodMeny)
		request.Amount.Amount = KonvertujSumuNaBytes(suma)

		request.SystemNumber = KonvertujSystemNumberNaBytes(systemNumber)

		request.TranProcFlowFlags = DefaultTranProcFlowFlag

		Dim retCode = Dll_CardTransactionReq32(request)

		Return retCode
	End Function

	''' <summary>
	''' Same fields as the 32-bit builder, but the request starts from the VytvorPrazdnyObjekt
	''' factory instead of New.
	''' </summary>
	Private Function Dll_Wrapper_CardTransactionReq64(suma As Decimal, jeVratenie As Boolean, systemNumber As Integer) As Integer
		Dim request = VytvorPrazdnyObjekt_CARDTRANSACTIONREQUEST64()
		request.ReferenceNumber = If(jeVratenie, 82, 80)

		request.Amount = New CURRENCYAMOUNT()
		request.Amount.Currency = KonvertujMenuNaBytes(KodMeny)
		request.Amount.Amount = KonvertujSumuNaBytes(suma)

		request.SystemNumber = KonvertujSystemNumberNaBytes(systemNumber)

		request.TranProcFlowFlags = DefaultTranProcFlowFlag

		Dim retCode = Dll_CardTransactionReq64(request)
		Return retCode
	End Function

	''' <summary>
	''' Maps codes 0 to 4 from the 32-bit or 64-bit reader, then turns a code-0 result into a
	''' failure with TransactionFlagDesc as the message if the response is not approved.
	''' </summary>
	Private Function Dll_Wrapper_CardTransactionRsp() As (Ano As Boolean, Chyba As String, response As CardTransactionResponse_Sun)
		Dim retVal As (flag As Boolean, chyba As String, response As CardTransactionResponse_Sun) = (flag:=False, Chyba:="Neznámy návratový kód z Dll_CardTransactionRsp", response:=New CardTransactionResponse_Sun)

		Dim rspCodeRsp = If(Pouzit32bit, Dll_Wrapper_CardTransactionRsp32(), Dll_Wrapper_CardTransactionRsp64())
		Select Case rspCodeRsp.rsp
			Case 0
				retVal = (flag:=True, chyba:=String.Empty, response:=rspCodeRsp.rspHuman)
			Case 1
				retVal.chyba = "Kartová transakcia - error - nekompatibilná verzia"
			Case 2
				retVal.chyba = "Kartová transakcia - error - nenájdená žiadna odpoveď"
			Case 3
				retVal.chyba = "Kartová transakcia - error - odpoveď sa nezmestila do vymedzeného miesta"
			Case 4
				retVal.chyba = "Kartová transakcia - Sonet vrátil error"
			Case Else
				logAThrowEx($"Neznámy návratový kód z Dll_CardTransactionRsp: {rspCodeRsp}")
		End Select

		Dim rsp = rspCodeRsp.rspHuman

		If retVal.flag AndAlso Not rsp.TransactionFlag_IsApproved Then
			retVal.flag = False
			retVal.chyba = rsp.TransactionFlagDesc
		End If

		Return retVal
	End Function

	''' <summary>
	''' Converts the structure regardless of the return code; the caller checks the code first.
	''' </summary>
	Private Function Dll_Wrapper_CardTransactionRsp32() As (rsp As Integer, rspHuman As CardTransactionResponse_Sun)
		Dim rspStruct = VytvorPrazdnyObjekt_CARDTRANSACTIONRESPONSE32()
		Dim rsp = Dll_CardTransactionRsp32(rspStruct)

		Dim rspText = KonvertujCardTransaction(rspStruct)

		Return (rsp, rspText)
	End Function

	Private Function Dll_Wrapper_CardTransactionRsp64() As (rsp As Integer, rspHuman As CardTransactionResponse_Sun)
		Dim rspStruct = VytvorPrazdnyObjekt_CARDTRANSACTIONRESPONSE64()

		Dim rsp = Dll_CardTransactionRsp64(rspStruct)

		Dim rspText = KonvertujCardTransaction(rspStruct)

		Return (rsp, rspText)
	End Function

#End Region

#Region "AcquirerHandshake"

	''' <summary>
	''' Tests the link to the card-processing entity named in the messages, using the same idle
	''' wait, request, readiness wait and response sequence.
	''' </summary>
	Private Function Dll_Wrapper_AcquirerHandshake() As (Ano As Boolean, Chyba As String)
		Dim statusIsReady = Dll_Wrapper_StatusInfo_IsIdle_Cakaj()

		Dim reqRsp = Dll_Wrapper_AcquirerHandshakeReq()
		If Not reqRsp.Ano Then Return reqRsp

		Dim retIsReady = Dll_Wrapper_IsReady_Cakaj(True, True)

		Dim rsp = Dll_Wrapper_AcquirerHandshakeRsp()

		Return rsp
	End Function

	Private Function Dll_Wrapper_AcquirerHandshakeReq() As (Ano As Boolean, Chyba As String)
		Dim retVal As (flag As Boolean, Chyba As String) = (False, "Neznámy návratový kód z Dll_AcquirerHandshakeReq")

		' The request is always sent with argument 0.
		Dim retCode = Dll_AcquirerHandshakeReq(0)

		Select Case retCode
			Case 0
				retVal = (flag:=True, Chyba:=String.Empty)
			Case 1
				retVal.Chyba = "Test spojenia terminálu s entitou spracúvajúcou kartové transakcie - error - nekompatibilná verzia"
			Case 2
				retVal.Chyba = "Test spojenia terminálu s entitou spracúvajúcou kartové transakcie - Sonet vrátil error"
			Case Else
				logAThrowEx($"Neznámy návratový kód z Dll_AcquirerHandshakeReq: {retCode}")
		End Select

		Return retVal
	End Function

	Private Function Dll_Wrapper_AcquirerHandshakeRsp() As (Ano As Boolean, Chyba As String)
		Dim retVal As (flag As Boolean, Chyba As String) = (False, String.Empty)

		Dim rspCodeRsp = If(Pouzit32bit, Dll_Wrapper_AcquirerHandshakeRsp32(), Dll_Wrapper_AcquirerHandshakeRsp64())

		Select Case rspCodeRsp.rsp
			Case 0
				retVal.flag = True
			Case 1
				retVal.Chyba = "Test spojenia terminálu s entitou spracúvajúcou kartové transakcie - error - nekompatibilná verzia"
			Case 2
				retVal.Chyba = "Test spojenia terminálu s entitou spracúvajúcou kartové transakcie - error - nenájdená žiadna odpoveď"
			Case 3
				retVal.Chyba = "Test spojenia terminálu s entitou spracúvajúcou kartové transakcie - error - buffer odpovede je príliš malý"
			Case 4
				retVal.Chyba = "Test spojenia terminálu s entitou spracúvajúcou kartové transakcie - Sonet vrátil error"
			Case Else
				logAThrowEx($"Neznámy návratový kód z Dll_AcquirerHandshakeRsp: {rspCodeRsp}")
		End Select

		' This runs for every code: no acquirers or a non-zero transaction flag means failure, and
		' its message replaces any code-based one. Example: code 0, AcquirersCount 2, flag 0
		' passes; code 0 with AcquirersCount 0 fails as "... 0 - <flag> - <host>".
		If rspCodeRsp.acquirerCount = 0 OrElse rspCodeRsp.transactionFlag <> 0 Then
			retVal.flag = False
			retVal.Chyba = $"Test spojenia terminálu s entitou spracúvajúcou kartové transakcie vrátil nečakanú hodnoty: {rspCodeRsp.acquirerCount} - {rspCodeRsp.transactionFlag} - {rspCodeRsp.hostFlag}"
		End If

		Return retVal
	End Function

	''' <summary>
	''' Returns the raw code plus the converted transaction and host flags and the acquirer count,
	''' all taken from the structure whatever the code.
	''' </summary>
	Private Function Dll_Wrapper_AcquirerHandshakeRsp32() As (rsp As Integer, transactionFlag As eSonetRspCode_TransactionFlag_AllOtherFunctionsRsp, hostFlag As eSonetRspCode_HostFlag, acquirerCount As Byte)
		Dim rspStruct = VytvorPrazdnyObjekt_ACQHANDSHAKERSP32()
		Dim rsp = Dll_AcquirerHandshakeRsp32(rspStruct)

		Dim transactionFlagConverted = KonvertujTransactionFlag_AllOtherRsps(rspStruct.RspCode.TransactionFlag, False)
		Dim transactionFlag = transactionFlagConverted.rspCodeEnum

		Dim hostFlag = KonvertujRspCodeHostFlagNaEnum(rspStruct.RspCode.HostFlag, False)

		Return (rsp, transactionFlag, hostFlag, rspStruct.AcquirersCount)
	End Function

	''' <summary>
	''' 64-bit counterpart of the reader above, with the same conversions.
	''' </summary>
	Private Function Dll_Wrapper_AcquirerHandshakeRsp64() As (rsp As Integer, transactionFlag As eSonetRspCode_TransactionFlag_AllOtherFunctionsRsp, hostFlag As eSonetRspCode_HostFlag, acquirerCount As Byte)
		Dim rspStruct = VytvorPrazdnyObjekt_ACQHANDSHAKERSP64()

		Dim rsp = Dll_AcquirerHandshakeRsp64(rspStruct)

		Dim transactionFlagConverted = KonvertujTransactionFlag_AllOtherRsps(rspStruct.RspCode.TransactionFlag, False)
		Dim transactionFlag = transactionFlagConverted.rspCodeEnum

		Dim hostFlag = KonvertujRspCodeHostFlagNaEnum(rspStruct.RspCode.HostFlag, False)

		Return (rsp, transactionFlag, hostFlag, rspStruct.AcquirersCount)
	End Function

#End Region

#Region "Settlement"

	''' <summary>
	''' On success the message carries the settlement totals text built in the response reader.
	''' </summary>
	Private Function Dll_Wrapper_Settlement() As (Uspech As Boolean, SystemovaChyba As String)
		Dim statusIsReady = Dll_Wrapper_StatusInfo_IsIdle_Cakaj()

		Dim reqRsp = Dll_Wrapper_SettlementExtReq()
		If Not reqRsp.Ano Then Return (Ano:=False, Chyba:=reqRsp.Chyba)

		Dim retIsReady = Dll_Wrapper_IsReady_Cakaj(True, True)

		Dim rsp = Dll_Wrapper_SettlementExtRsp()
		Return rsp
	End Function

	Private Function Dll_Wrapper_SettlementExtReq() As (Ano As Boolean, Chyba As String)
		Dim retVal As (flag As Boolean, chyba As String) = (flag:=False, Chyba:="Neznámy návratový kód z Dll_SettlementExtReq")

		' Empty POS data from the factory is sent together with the default flow flag.
		Dim request = VytvorPrazdnyObjekt_POS_DATA()

		Dim tpfDefault = DefaultTranProcFlowFlag

		Dim retCode = Dll_SettlementExtReq(request, tpfDefault)

		Select Case retCode
			Case 0
				retVal = (flag:=True, chyba:=String.Empty)
			Case 1
				retVal.chyba = "Uzávierka - error - nekompatibilná verzia"
			Case 2
				retVal.chyba = "Uzávierka - Sonet vrátil error"
			Case Else
				logAThrowEx($"Neznámy návratový kód z Dll_SettlementExtReq: {retCode}")
		End Select

		Return retVal
	End Function

	''' <summary>
	''' Converts the totals into rspHuman before checking the code, formats them under the
	''' "Uzávierka" label on code 0, and turns code 0 into a failure with TransactionFlagDesc if the
	''' totals are not approved.
	''' </summary>
	Private Function Dll_Wrapper_SettlementExtRsp() As (Ano As Boolean, Chyba As String)
		Dim retVal As (flag As Boolean, Chyba As String) = (flag:=False, Chyba:=String.Empty)

		Dim rspStruct = VytvorPrazdnyObjekt_TOTALSEXT()
		Dim rspCode = Dll_SettlementExtRsp(rspStruct)

		Dim rspHuman = KonvertujTotalSext(rspStruct)

		Select Case rspCode
			Case 0
				retVal = (flag:=True, chyba:=KonvertujTotalSextNaStringOutput("Uzávierka", rspStruct))
			Case 1
				retVal.chyba = "Uzávierka - error - nekompatibilná verzia"
			Case 2
				retVal.chyba = "Uzávierka - error - nenájdená žiadna odpoveď"
			Case 3
				retVal.chyba = "Uzávierka - error - odpoveď sa nezmestila do vymedzeného miesta"
			Case 4
				retVal.chyba = "Uzávierka - Sonet vrátil error"
			Case Else
				logAThrowEx($"Neznámy návratový kód z Dll_SettlementExtRsp: {rspCode}")
		End Select

		If retVal.flag AndAlso Not rspHuman.TransactionFlag_IsApproved Then
			retVal.flag = False
			retVal.chyba = rspHuman.TransactionFlagDesc
		End If

		Return retVal
	End Function

	''' <summary>
	''' The subtotal follows the same sequence as the settlement, using its own request and response
	''' calls.
	''' </summary>
	Private Function Dll_Wrapper_Subtotal() As (Uspech As Boolean, SystemovaChyba As String)
		Dim statusIsReady = Dll_Wrapper_StatusInfo_IsIdle_Cakaj()

		Dim reqRsp = Dll_Wrapper_SubtotalReq()
		If Not reqRsp.Ano Then Return (Ano:=False, Chyba:=reqRsp.Chyba)

		Dim retIsReady = Dll_Wrapper_IsReady_Cakaj(True, True)

		Dim rsp = Dll_Wrapper_SubtotalRsp()

		Return rsp
	End Function

#End Region

End Class
