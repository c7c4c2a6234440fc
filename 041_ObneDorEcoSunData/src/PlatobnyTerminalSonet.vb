' Wraps the native hcterm.dll card-terminal library behind the iPlatobnyTerminal interface.
' Settings from AplikaciaDataEcosun are captured once in the constructor, and Inicializacia then
' loads the library, closes any earlier session and configures it. Only after that do Test,
' Platba, Vratenie, KopiaPotvrdenia, Uzavierka and Medzisucet proceed, and each of them checks the
' JeInicializovany flag first. They delegate to the Dll_Wrapper_* methods of this partial class,
' which drive the request/response export pairs declared below. Progress reaches the host through
' OnText and the optional per-terminal log, and Test reports most failures by throwing rather than
' through its return value.
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports System.IO
Imports System.Runtime.InteropServices
Imports System.Windows.Forms


Partial Public Class PlatobnyTerminalSonet
    Implements iPlatobnyTerminal

#Region " Sonet hcterm.dll "

    ''' <summary>
    ''' Win32 flag value for LoadLibraryEx that makes the loader resolve a DLL's dependencies
    ''' starting from the directory of the full path it was given.
    ''' </summary>
    Private Const LOAD_WITH_ALTERED_SEARCH_PATH As UInteger = 8UI

    ''' <summary>
    ''' SetLastError is on, so when the call returns IntPtr.Zero, Marshal.GetLastWin32Error gives
    ''' the Windows reason for the failure.
    ''' </summary>
    <DllImport("kernel32.dll", EntryPoint:="LoadLibraryEx", CharSet:=CharSet.Unicode, SetLastError:=True)>
    Private Shared Function LoadLibraryEx(ByVal lpFileName As String, ByVal hFile As IntPtr, ByVal dwFlags As UInteger) As IntPtr
    End Function

    ''' <summary>
    ''' Every hcterm import uses stdcall and returns an Integer status that the Dll_Wrapper_*
    ''' methods interpret.
    ''' </summary>
    <DllImport("hcterm.dll", EntryPoint:="Close", CallingConvention:=CallingConvention.StdCall)>
    Private Shared Function Dll_Close() As Integer
    End Function

    ''' <summary>
    ''' The path is marshalled as an ANSI LPStr, so it is converted to the system code page before
    ''' the native call sees it.
    ''' </summary>
    <DllImport("hcterm.dll", EntryPoint:="SetConfigFile", CharSet:=CharSet.Ansi, CallingConvention:=CallingConvention.StdCall)>
    Private Shared Function Dll_SetConfigFile(<MarshalAs(UnmanagedType.LPStr)> ByVal FileName As String) As Integer
    End Function

    <DllImport("hcterm.dll", EntryPoint:="InitLib", CallingConvention:=CallingConvention.StdCall)>
    Private Shared Function Dll_InitLib() As Integer
    End Function

    <DllImport("hcterm.dll", EntryPoint:="InitTCP", CallingConvention:=CallingConvention.StdCall)>
    Private Shared Function Dll_InitTCP(ByVal Timeout As Byte, ByVal InterfaceVersion As UInteger) As Integer
    End Function

    <DllImport("hcterm.dll", EntryPoint:="IsReady", CallingConvention:=CallingConvention.StdCall)>
    Private Shared Function Dll_IsReady() As Integer
    End Function

    <DllImport("hcterm.dll", EntryPoint:="CheckTCPIPConnect", CallingConvention:=CallingConvention.StdCall)>
    Private Shared Function Dll_CheckTCPIPConnect(ByVal TimeoutMs As UInteger) As Integer
    End Function

    ''' <summary>
    ''' StatusInfoReq only starts the query. The answer is fetched separately through StatusInfoRsp
    ''' into an RSPCODE structure once the library reports ready.
    ''' </summary>
    <DllImport("hcterm.dll", EntryPoint:="StatusInfoReq", CallingConvention:=CallingConvention.StdCall)>
    Private Shared Function Dll_StatusInfoReq() As Integer
    End Function

    <DllImport("hcterm.dll", EntryPoint:="StatusInfoRsp", CallingConvention:=CallingConvention.StdCall)>
    Private Shared Function Dll_StatusInfoRsp(ByRef pRsp As RSPCODE) As Integer
    End Function

    <DllImport("hcterm.dll", EntryPoint:="ReceiptReprintReq", CallingConvention:=CallingConvention.StdCall)>
    Private Shared Function Dll_ReceiptReprintReq(ByRef pReq As RECEIPTREPRINTREQ) As Integer
    End Function

    ''' <summary>
    ''' These two declarations bind to the same export and differ only in the structure layout they
    ''' marshal. The constructor's Pouzit32bit flag records which layout matches the running
    ''' process, and the same pairing applies to the card transaction and handshake calls.
    ''' </summary>
    <DllImport("hcterm.dll", EntryPoint:="ReceiptReprintRsp", CallingConvention:=CallingConvention.StdCall)>
    Private Shared Function Dll_ReceiptReprintRsp32(ByRef pRsp As RECEIPTREPRINTRSP32) As Integer
    End Function

    <DllImport("hcterm.dll", EntryPoint:="ReceiptReprintRsp", CallingConvention:=CallingConvention.StdCall)>
    Private Shared Function Dll_ReceiptReprintRsp64(ByRef pRsp As RECEIPTREPRINTRSP64) As Integer
    End Function

    <DllImport("hcterm.dll", EntryPoint:="CardTransactionReq", CallingConvention:=CallingConvention.StdCall)>
    Private Shared Function Dll_CardTransactionReq32(ByRef Request As CARDTRANSACTIONREQUEST32) As Integer
    End Function

    <DllImport("hcterm.dll", EntryPoint:="CardTransactionReq", CallingConvention:=CallingConvention.StdCall)>
    Private Shared Function Dll_CardTransactionReq64(ByRef Request As CARDTRANSACTIONREQUEST64) As Integer
    End Function

    <DllImport("hcterm.dll", EntryPoint:="CardTransactionRsp", CallingConvention:=CallingConvention.StdCall)>
    Private Shared Function Dll_CardTransactionRsp32(ByRef Response As CARDTRANSACTIONRESPONSE32) As Integer
    End Function

    <DllImport("hcterm.dll", EntryPoint:="CardTransactionRsp", CallingConvention:=CallingConvention.StdCall)>
    Private Shared Function Dll_CardTransactionRsp64(ByRef Response As CARDTRANSACTIONRESPONSE64) As Integer
    End Function

    <DllImport("hcterm.dll", EntryPoint:="AcquirerHandshakeReq", CallingConvention:=CallingConvention.StdCall)>
    Private Shared Function Dll_AcquirerHandshakeReq(ByVal AcquirerID As Byte) As Integer
    End Function

    <DllImport("hcterm.dll", EntryPoint:="AcquirerHandshakeRsp", CallingConvention:=CallingConvention.StdCall)>
    Private Shared Function Dll_AcquirerHandshakeRsp32(ByRef Response As ACQHANDSHAKERSP32) As Integer
    End Function

    <DllImport("hcterm.dll", EntryPoint:="AcquirerHandshakeRsp", CallingConvention:=CallingConvention.StdCall)>
    Private Shared Function Dll_AcquirerHandshakeRsp64(ByRef Response As ACQHANDSHAKERSP64) As Integer
    End Function

    ''' <summary>
    ''' Settlement and subtotal share one shape: a POS_DATA request plus a flow-flag byte go in, and
    ''' a TOTALSEXT structure comes back from the matching Rsp call.
    ''' </summary>
    <DllImport("hcterm.dll", EntryPoint:="SettlementExtReq", CallingConvention:=CallingConvention.StdCall)>
    Private Shared Function Dll_SettlementExtReq(ByRef Request As POS_DATA, ByVal TranProcFlowFlags As Byte) As Integer
    End Function

    <DllImport("hcterm.dll", EntryPoint:="SettlementExtRsp", CallingConvention:=CallingConvention.StdCall)>
    Private Shared Function Dll_SettlementExtRsp(ByRef Response As TOTALSEXT) As Integer
    End Function

    <DllImport("hcterm.dll", EntryPoint:="SubtotalReq", CallingConvention:=CallingConvention.StdCall)>
    Private Shared Function Dll_SubtotalReq(ByRef Request As POS_DATA, ByVal TranProcFlowFlags As Byte) As Integer
    End Function

    <DllImport("hcterm.dll", EntryPoint:="SubtotalRsp", CallingConvention:=CallingConvention.StdCall)>
    Private Shared Function Dll_SubtotalRsp(ByRef Response As TOTALSEXT) As Integer
    End Function

    ''' <summary>
    ''' Shared, so one module handle exists per process no matter how many terminal objects are
    ''' created.
    ''' </summary>
    Private Shared _hctermHandle As IntPtr = IntPtr.Zero
    ''' <summary>
    ''' Shared lock object, so every instance synchronises on the same monitor when touching the
    ''' shared handle.
    ''' </summary>
    Private Shared ReadOnly _hctermZamok As Object = New Object()

#End Region

#Region " Properties "

    ''' <summary>
    ''' These read-only auto-properties are written through their backing fields, and only the
    ''' constructor does so.
    ''' </summary>
    Private ReadOnly Property ADE As AplikaciaDataEcosun
    Private ReadOnly Property MojeDkpRespVlastneIDTerminalu As String
    Private ReadOnly Property ConfigSubor As String
    Private ReadOnly Property KodMeny As String
    Private ReadOnly Property TimeoutSekundy As Byte
    ''' <summary>
    ''' Derived from TimeoutSekundy in the constructor and kept in milliseconds for the native calls
    ''' that take a UInteger timeout.
    ''' </summary>
    Private ReadOnly Property TimeoutMilisekundy As UInt32
    Private ReadOnly Property InterfaceVerzia As UInt32
    Private ReadOnly Property ClerkId As UInt32
    Private ReadOnly Property ShiftNumber As UInt32
    Private ReadOnly Property Logovat As Boolean
    ''' <summary>
    ''' True when the process is 32-bit. It chooses between the 32 and 64 structure variants of the
    ''' paired imports.
    ''' </summary>
    Private ReadOnly Property Pouzit32bit As Boolean
    Private ReadOnly Property Language As eSonetLanguageCode
    Private ReadOnly Property DefaultTranProcFlowFlag As Byte
    ''' <summary>
    ''' Gate checked by every operation. Inicializacia sets it only after all checks and library
    ''' setup succeed, and Destroy clears it.
    ''' </summary>
    Private Property JeInicializovany As Boolean
    Private ReadOnly Property PouzitRs232 As Boolean
    ''' <summary>
    ''' The constructor overwrites this with the configured log subdirectory, and it is passed to
    ''' the logger in Log.
    ''' </summary>
    Public Property LogyCestaOverride As String = String.Empty
    ''' <summary>
    ''' When False, Uzavierka leaves its print output empty and does not raise the settlement text.
    ''' </summary>
    Private ReadOnly Property UzavierkuTlacitZEcosunu As Boolean

#End Region

    ''' <summary>
    ''' Copies all terminal settings out of the shop configuration up front, so later changes to the
    ''' settings do not affect an existing instance.
    ''' </summary>
    Public Sub New(ByVal pAppData As AplikaciaDataEcosun)
        _ADE = pAppData
        _MojeDkpRespVlastneIDTerminalu = ADE.Nastavenia.PocitacShop.TerminalSonetEcr2MojeDkp
        _ConfigSubor = ADE.Nastavenia.PocitacShop.TerminalSonetEcr2ConfigSuborPreMojeDkpRespID
        ' Normalised here so the length check in Inicializacia sees clean text, e.g. " eur "
        ' becomes "EUR" and passes the 3-character rule.
        _KodMeny = ADE.Nastavenia.PocitacShop.TerminalSonetEcr2Mena.Trim.ToUpper()
        _Logovat = ADE.Nastavenia.PocitacShop.TerminalSonetEcr2Logovanie
        _PouzitRs232 = ADE.Nastavenia.PocitacShop.TerminalSonetEcr2PouzitRs232
        LogyCestaOverride = ADE.Nastavenia.PocitacShop.TerminalSonetEcr2LogFileSonetSubDir
        _UzavierkuTlacitZEcosunu = ADE.Nastavenia.PocitacShop.TerminalSonetEcr2UzavierkuTlacitZEcosunu
        _TimeoutSekundy = 2
        ' With a 2-second timeout this yields 2 * 1000 = 2000 ms.
        _TimeoutMilisekundy = TimeoutSekundy * 1000
        _InterfaceVerzia = 14
        _ClerkId = 0
        _ShiftNumber = 0
        _TlacovyBuffer = New List(Of String)()
        ' Decided once from the process bitness, because a process cannot load a DLL of the other
        ' bitness.
        _Pouzit32bit = Not Systemove.JeAplikacia64bit
        _Language = eSonetLanguageCode.Slovak
        _DefaultTranProcFlowFlag = &H1
    End Sub

    ''' <summary>
    ''' Returns False with a message in pChyba rather than throwing. Steps run in order (load
    ''' library, close, validate settings, set config, init), and the first failure stops the
    ''' sequence.
    ''' </summary>
    Public Function Inicializacia(ByRef pChyba As String) As Boolean Implements iPlatobnyTerminal.Inicializacia
        Log("Inicializacia()")

        pChyba = String.Empty

        Dim error_msg As String = String.Empty
        ' The library must be loaded before any hcterm import is called, or the DllImport
        ' resolution would not use the intended file.
        If Not NacitajKniznicuSpravnejBitovosti(error_msg) Then
            LogANastavChybu(error_msg, pChyba)
            Return False
        End If

        ' chyba môže byť aj bitovosť

        Try
            ' Closing first resets any earlier session. Being the first hcterm call, it is also
            ' where a bitness mismatch surfaces as BadImageFormatException.
            Destroy()
        Catch ex As BadImageFormatException
            LogANastavChybu("Nepodarilo sa komunikovať s terminálom - zrejme používate inú verziu Ecosunu než knižnicu Sonetu hcterm.dll (jedno 32 vs druhé 64 bitové)", pChyba)
            Return False
        End Try

        ' The config file is checked only for presence and existence here; its contents are handed
        ' to the library unread.
        If _ConfigSubor.IsEmpty Then
            LogANastavChybu("$Chýba cesta ku konfiguračnému súboru - vyplňte údaje v nastavenia -> SHOP -> Sonet", pChyba)
            Return False
        End If

        If Not File.Exists(_ConfigSubor) Then
            LogANastavChybu($"Neexistuje konfiguračný súbor pre tento terminál/pokladňu - vyplňte údaje v nastavenia -> SHOP -> Sonet ({_ConfigSubor})", pChyba)
            Return False
        End If

        If _KodMeny.IsEmpty Then
            LogANastavChybu($"Chýba kód meny - vyplňte údaje v nastavenia -> SHOP -> Sonet", pChyba)
            Return False
        End If

        ' A code such as "EU" or "EURO" is rejected here, while the constructor's trim and
        ' uppercase have already removed stray spaces and case differences.
        If Not _KodMeny.Length = 3 Then
            LogANastavChybu($"Kód meny musí mať 3 znaky - vyplňte údaje v nastavenia -> SHOP -> Sonet a opravte ""{KodMeny}""", pChyba)
            Return False
        End If

        ' The config file is registered before library initialisation, so the init step runs only
        ' once the path was accepted.
        Dim vr As (Uspech As Boolean, SystemovaChyba As String) = Dll_Wrapper_SetConfigFile(_ConfigSubor)
        If Not vr.Uspech Then
            LogANastavChybu(vr.SystemovaChyba, pChyba)
            Return False
        End If

        Select Case 1
            Case 1
                Dim vr2 As (Uspech As Boolean, SystemovaChyba As String) = Dll_Wrapper_InitLib()
                If Not vr2.Uspech Then
                    LogANastavChybu(vr2.SystemovaChyba, pChyba)
                    Return False
                End If
            Case 2
                Dim vr2 As (Uspech As Boolean, SystemovaChyba As String) = Dll_Wrapper_InitTCP()
                If Not vr2.Uspech Then
                    LogANastavChybu(vr2.SystemovaChyba, pChyba)
                    Return False
                End If
        End Select


        ' Set only here, after every preceding check returned successfully.
        _JeInicializovany = True
        LogARaiseOnText("Inicializácia Sonet ECR2: OK")

        Return True
    End Function

    ''' <summary>
    ''' Always returns True, whatever the status returned by the close call.
    ''' </summary>
    Public Function Destroy() As Boolean Implements iPlatobnyTerminal.Destroy
        Log("Destroy()")

        Dll_Wrapper_Close()
        _JeInicializovany = False


        Return True
    End Function

    ''' <summary>
    ''' Runs a chain of checks and throws through logAThrowEx on the first failure. The one
    ''' exception is a failed status request, which raises OnText and returns False instead.
    ''' </summary>
    Public Function Test() As Boolean Implements iPlatobnyTerminal.Test
        Log("Test()")

        If Not _JeInicializovany Then
            logAThrowEx("Test: terminál nie je inicializovaný")
            Return False
        End If

        ' The structure check runs before any terminal communication, so a layout problem is
        ' reported before a misread response could occur.
        Dim vr_SkontrolujStrukturu As (Uspech As Boolean, SystemovaChyba As String) = SkontrolujStrukturu()
        If Not vr_SkontrolujStrukturu.Uspech Then
            logAThrowEx($"Prepojenie s terminálom zlyhalo - {vr_SkontrolujStrukturu.SystemovaChyba}")
            Return False
        End If

        ' The TCP connection probe only makes sense in TCP/IP mode. With RS232 configured, the
        ' status query below serves as the link test.
        If Not PouzitRs232 Then

            Dim vr_CheckTcpipConnect As eSonetCheckTcpipConnect = Me.Dll_Wrapper_CheckTCPIPConnect()
            Select Case vr_CheckTcpipConnect
                Case eSonetCheckTcpipConnect.Ok
                    LogARaiseOnText("TCP test pripojenia s terminálom: OK")

                Case eSonetCheckTcpipConnect.IncompatibleVersion
                    logAThrowEx("TCP test pripojenia s terminálom: error - nekompatibilná verzia")
                    Return False

                Case eSonetCheckTcpipConnect.TcpipNotSelected
                    logAThrowEx("TCP test pripojenia s terminálom: error - nie je v TCP/IP móde")
                    Return False

                Case eSonetCheckTcpipConnect.Timeout
                    logAThrowEx("TCP test pripojenia s terminálom: error - timeout")
                    Return False

                Case eSonetCheckTcpipConnect.InternalError
                    logAThrowEx("TCP test pripojenia s terminálom: Sonet vrátil error")
                    Return False

                Case Else
                    logAThrowEx($"TCP test pripojenia s terminálom: Neznáma chyba: {vr_CheckTcpipConnect}")
                    Return False
            End Select

        End If

        ' kontrola stavu terminálu
        Dim vr_StatusInfoReq As (Uspech As Boolean, SystemovaChyba As String) = Me.Dll_Wrapper_StatusInfoReq()
        ' A failed status request is reported through OnText and False, not by an exception like
        ' the other checks.
        If Not vr_StatusInfoReq.Uspech Then
            LogARaiseOnText(vr_StatusInfoReq.SystemovaChyba)
            Return False
        End If
        ' Waits for the library to be ready between request and response, because the response
        ' call reads the result of the pending request.
        Me.Dll_Wrapper_IsReady_Cakaj(True, True)
        Dim rs_StatusInfoRsp As (Uspech As Boolean, SystemovaChyba As String, Status As String, RspCode_Transaction As eSonetRspCode_TransactionFlag_StatusInfoRsp, RspCode_Host As eSonetRspCode_HostFlag) = Me.Dll_Wrapper_StatusInfoRsp()
        If rs_StatusInfoRsp.Uspech Then
            LogARaiseOnText($"Kontrola stavu terminálu: {rs_StatusInfoRsp.Status}")
            ' Both conditions must hold: the transaction flag must be Idle and the host flag
            ' either Accepted or Accepted2. A busy terminal with an accepted host still fails.
            If Not rs_StatusInfoRsp.RspCode_Transaction = eSonetRspCode_TransactionFlag_StatusInfoRsp.Idle OrElse
                       Not (rs_StatusInfoRsp.RspCode_Host = eSonetRspCode_HostFlag.Accepted OrElse rs_StatusInfoRsp.RspCode_Host = eSonetRspCode_HostFlag.Accepted2) Then
                logAThrowEx($"Error - Kontrola stavu terminálu vrátila nečakané odpovede: 1) {rs_StatusInfoRsp.SystemovaChyba}; 2) {rs_StatusInfoRsp.Status}")
                Return False
            End If
        Else
            logAThrowEx($"Kontrola stavu terminálu zlyhala: {rs_StatusInfoRsp.SystemovaChyba}")
            Return False
        End If

        ' Success for RS232 is announced only after the status exchange has passed.
        If PouzitRs232 Then
            LogARaiseOnText("Test RS232 pripojenia s terminálom: OK")
        End If

        '-- kontrola existencie položky v číselníku FP a TP (obe musia mať to isté id mojeDkp a response id mojeDkp)

        Dim vpo = NajdiMojuPokladnuATerminal(Nothing)
        ' Passes only if Item1 is True and Item3 and Item4 are both non-null. Item2 carries the
        ' explanatory text for the exception.
        If Not (vpo.Item1 AndAlso vpo.Item3 IsNot Nothing) OrElse vpo.Item4 Is Nothing Then
            logAThrowEx($"Kontrola nastavenia číselníku fiškálnej pokladne a číselníku terminálu zlyhala. {vpo.Item2}")
            Return False
        End If

        Return True
    End Function

    ''' <summary>
    ''' Output receipts are cleared first, so callers never see stale text. A rejected call returns
    ''' (False, Nothing) without touching the terminal.
    ''' </summary>
    Public Function Platba(pCiastka As Decimal, ByRef pTlacObchodnik As String, ByRef pTlacZakaznik As String) As (ok As Boolean, id_transakcie As String) Implements iPlatobnyTerminal.Platba
        pTlacObchodnik = String.Empty
        pTlacZakaznik = String.Empty

        If Not JeInicializovany Then
            LogARaiseOnText("Nie je možné uskutočniť platbu - terminál nie je inicializovaný")
            Return (False, Nothing)
        End If

        ' Zero and negative amounts are refused, e.g. 0 or -5.00 returns (False, Nothing).
        If pCiastka <= 0 Then
            LogARaiseOnText("Čiastka platby musí byť kladná")
            Return (False, Nothing)
        End If

        ' c2 formats the amount as currency with two decimals in the current culture.
        LogARaiseOnText($"Platba: {pCiastka:c2}")

        ' False selects a sale. The wrapper fills the merchant and customer receipt texts through
        ' the ByRef parameters.
        Dim tr = Me.Dll_Wrapper_CardTransaction(pCiastka, False, pTlacObchodnik, pTlacZakaznik)
        LogARaiseOnText(tr.SystemovaChyba)

        ' The second tuple value is the SignCode from the transaction result, converted to text.
        Return (tr.Uspech, tr.SignCode.ToString)
    End Function

    ''' <summary>
    ''' Mirrors Platba, but passes True to the shared card-transaction wrapper to request a refund.
    ''' </summary>
    Public Function Vratenie(pCiastka As Decimal, ByRef pTlacObchodnik As String, ByRef pTlacZakaznik As String) As (ok As Boolean, chyba As String) Implements iPlatobnyTerminal.Vratenie
        pTlacObchodnik = String.Empty
        pTlacZakaznik = String.Empty

        If Not JeInicializovany Then
            LogARaiseOnText("Nie je možné uskutočniť vrátenie - terminál nie je inicializovaný")
            Return (False, Nothing)
        End If

        If pCiastka <= 0 Then
            LogARaiseOnText("Čiastka vrátenia musí byť kladná")
            Return (False, Nothing)
        End If

        LogARaiseOnText($"Vrátenie: {pCiastka:c2}")

        Dim tr = Me.Dll_Wrapper_CardTransaction(pCiastka, True, pTlacObchodnik, pTlacZakaznik)
        LogARaiseOnText(tr.SystemovaChyba)

        Return (tr.Uspech, tr.SignCode.ToString)
    End Function

    ''' <summary>
    ''' The returned message is also placed in pOutputPreZobrazenie, so a caller can show the
    ''' reprint text whether or not it was printed.
    ''' </summary>
    Public Function KopiaPotvrdenia(pSystemNumber As String, pNetlacitAleLenZobrazit As Boolean, ByRef pOutputPreZobrazenie As String) As (ok As Boolean, chyba As String) Implements iPlatobnyTerminal.KopiaPotvrdenia
        pOutputPreZobrazenie = String.Empty

        If Not JeInicializovany Then
            Dim sprava = "Nie je možné vytlačiť kópiu potvrdenia - terminál nie je inicializovaný"
            LogARaiseOnText(sprava)
            Return (False, sprava)
        End If

        LogARaiseOnText($"Kópia potvrdenia platby: {pSystemNumber}")

        ' The system number arrives as text and is converted with ToInteger before it goes to the
        ' reprint wrapper.
        Dim rr = Me.Dll_Wrapper_ReceiptReprint(pSystemNumber.ToInteger, pNetlacitAleLenZobrazit)

        LogARaiseOnText(rr.SystemovaChyba)
        ' The wrapper's message text doubles as the display output for the caller.
        pOutputPreZobrazenie = rr.SystemovaChyba

        Return (rr.Uspech, rr.SystemovaChyba)
    End Function

    ''' <summary>
    ''' Returns the settlement result even when nothing is printed. pTlac is filled only when the
    ''' settings ask for printing from this application.
    ''' </summary>
    Public Function Uzavierka(ByRef pTlac As String) As Boolean Implements iPlatobnyTerminal.Uzavierka
        pTlac = String.Empty

        If Not JeInicializovany Then
            LogARaiseOnText("Nie je možné uskutočniť uzávierku - terminál nie je inicializovaný")
            Return False
        End If

        LogARaiseOnText("Uzávierka...")

        Dim r = Me.Dll_Wrapper_Settlement()
        ' With the setting off, the settlement text is neither raised nor returned, so pTlac stays
        ' empty.
        If UzavierkuTlacitZEcosunu Then
            LogARaiseOnText(r.SystemovaChyba)
            pTlac = r.SystemovaChyba
        End If

        Return r.Uspech
    End Function

    ''' <summary>
    ''' Unlike Uzavierka, this always raises and returns the subtotal text.
    ''' </summary>
    Public Function Medzisucet(ByRef pTlac As String) As Boolean Implements iPlatobnyTerminal.Medzisucet
        pTlac = String.Empty

        If Not JeInicializovany Then
            LogARaiseOnText("Nie je možné uskutočniť medzisúčet - terminál nie je inicializovaný")
            Return False
        End If

        LogARaiseOnText("Medzisúčet...")
        Dim r = Me.Dll_Wrapper_Subtotal()

        LogARaiseOnText(r.SystemovaChyba)
        pTlac = r.SystemovaChyba

        Return r.Uspech
    End Function

    ''' <summary>
    ''' Both events are raised synchronously on the caller's thread by the LogARaise helpers.
    ''' </summary>
    Public Event OnText(pText As String) Implements iPlatobnyTerminal.OnText
    Public Event OnTlac(pText As String) Implements iPlatobnyTerminal.OnTlac

    ''' <summary>
    ''' Created empty in the constructor. The reference never changes, so holders of the list see
    ''' every later addition and reset.
    ''' </summary>
    Public ReadOnly Property TlacovyBuffer As List(Of String) Implements iPlatobnyTerminal.TlacovyBuffer
    ''' <summary>
    ''' Clears in place rather than replacing the list, so callers that hold the same reference see
    ''' it emptied.
    ''' </summary>
    Public Sub TlacovyBufferReset() Implements iPlatobnyTerminal.TlacovyBufferReset
        TlacovyBuffer.Clear()
    End Sub

#Region " Helpers "

    ''' <summary>
    ''' Does nothing when logging is disabled. Otherwise it opens and disposes a logger for each
    ''' line, written to a txt file named after the terminal's mojeDkp ID.
    ''' </summary>
    Private Sub Log(ByVal text As String)

        If Not Logovat Then Exit Sub

        Using vLogFIleSonet = Logger.GetLogger(ADE, $"PlatobnyTerminalSonet_{MojeDkpRespVlastneIDTerminalu}", False, True, True, "txt", LogyCestaOverride)
            vLogFIleSonet.ReportInfo(text)
        End Using
    End Sub

    Private Sub LogANastavChybu(ByVal text As String, ByRef pChyba As String)
        Log(text)
        pChyba = text
    End Sub

    ''' <summary>
    ''' DoEvents lets the UI process pending messages after each status line, so text appears while
    ''' long native calls continue on the same thread.
    ''' </summary>
    Private Sub LogARaiseOnText(ByVal text As String)
        Log(text)
        RaiseEvent OnText(text)
        Application.DoEvents()
    End Sub

    ''' <summary>
    ''' Same pattern as LogARaiseOnText, but for print text sent through OnTlac.
    ''' </summary>
    Private Sub LogARaiseOnTlac(ByVal text As String)
        Log(text)
        RaiseEvent OnTlac(text)
        Application.DoEvents()
    End Sub

    ''' <summary>
    ''' The thrown message starts with the VlastneErrory marker constant followed by the text.
    ''' Callers catching it can therefore distinguish these messages from other exceptions.
    ''' </summary>
    Private Sub logAThrowEx(ByVal text As String)
        Log(text)
        Throw New Exception(GlobalDataError.VlastneErrory.ZobrazPozorNamiestoErrorASchovajStacktrace & text)
    End Sub

#End Region
End Class
