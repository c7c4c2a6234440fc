' Holds the state and native bindings of a fiscal printer module, along with read-only views of
' that state. Fields cover the connection settings, the identity data read from the device, the
' current receipt and its totals, VAT rates and status flags. The Shared DllImport functions call
' into a native communication library and return Integer codes. Most of them take a handle as
' their first argument, which is kept in prp_communicationHandle, so a Connect call must come
' before the others. Receipt totals are read from the current Paragon object and fall back to 0 or
' an empty string when there is none.
Imports System.ComponentModel
Imports System.Runtime.InteropServices
Imports System.Text

Namespace ElcomComm
Partial Public Class FM
    ''' <summary>
    ''' These constants are returned unchanged by the Shared Verzia, VerziaDatum and Nazov
    ''' properties, so every instance reports the same values.
    ''' </summary>
    Private Const VerziaFM = "1.01.031"
    Private Const VerziaFMDatum = "28.04.2020"
    Private Const NazovFM = "Fiscal Modul Elcom EFox Comm"

    ''' <summary>
    ''' Declared as a Double so it can be compared directly with FirmwareNum, which also returns a
    ''' Double parsed from the Firmware string.
    ''' </summary>
    Private Const constFirmware_PaymentRegistration = 3.081


    Private Uspora As UspornyRezim
    ''' <summary>
    ''' These four values are kept as String rather than Integer, so any arithmetic on them needs a
    ''' conversion first.
    ''' </summary>
    Private UlozPoslednyDokladNaDisk_TextZurnalPocetRiadovPred As String
    Private UlozPoslednyDokladNaDisk_TextZurnalPocetRiadovPo As String
    Private UlozPoslednyDokladNaDisk_BinaryZurnalPocetRiadovPred As String
    Private UlozPoslednyDokladNaDisk_BinaryZurnalPocetRiadovPo As String

    Private TreningovyRezimZapnuty As Boolean

    ''' <summary>
    ''' Three separate flags, so more than one reason for a service check can be set at the same
    ''' time.
    ''' </summary>
    Private VyzadovanaServisnaPrehliadkaPlanovana As Boolean
    Private VyzadovanaServisnaPrehliadkaBateria As Boolean
    Private VyzadovanaServisnaPrehliadkaPamat As Boolean

    ''' <summary>
    ''' Declared WithEvents so methods of this class can handle the worker's events through Handles
    ''' clauses; its outcome is stored apart from it, in TestKomunikacieVysledok.
    ''' </summary>
    Private WithEvents TestKomunikacieBGW As BackgroundWorker

    Private TestKomunikacieVysledok As Boolean

    ''' <summary> Zobrazí text na splash obraze. </summary>
    Public Overridable Sub SplashText(ByVal Text As String, Optional ByVal PokusCislo As Integer = 0)
        ' A PokusCislo above zero adds the attempt number. For example, Text "Connecting" with
        ' PokusCislo 2 shows "Connecting... (pokus č.2)", while the default 0, or any negative
        ' value, shows only "Connecting...".
        If PokusCislo > 0 Then
            SplashOkno.lblOznam.Text = String.Format("{0}... (pokus č.{1})", Text, PokusCislo)
        Else
            SplashOkno.lblOznam.Text = String.Format("{0}...", Text)
        End If
        ' Show followed by DoEvents lets the label repaint even while the caller keeps the UI
        ' thread busy with a long device operation. SplashOkno must already be assigned, because
        ' this method does not create it.
        SplashOkno.Show()
        Application.DoEvents()
    End Sub

    ''' <summary> Skryje splash obraz. </summary>
    Public Overridable Sub SplashSchovat()
        ' Hide keeps the form instance alive, so a later SplashText call can show the same window
        ' again without creating a new one.
        SplashOkno.Hide()
    End Sub

    ''' <summary>
    ''' This field has no initializer here, so it must be assigned before SplashText or
    ''' SplashSchovat is called.
    ''' </summary>
    Private SplashOkno As frmSplash

    Private _OK As Boolean

    Private _Pripojene As Boolean
    Private _CestaHDD As String
    Private _Adresa As String
    Private _TcpPort As Integer
    Private _IdPC As String
    Private _IdUzivatel As String
    Private _SirkaTlace As Integer
    Private _TypTlaciarne As Integer


    ''' <summary>
    ''' _Paragon is the receipt being built and is read through the private Paragon property.
    ''' _ParagonInfo is a separate instance that ParagonInfo creates lazily.
    ''' </summary>
    Private _Paragon As Paragon
    Private _ParagonInfo As Paragon
    Private _UhradaFaMulti As UhradaFaMulti
    ''' <summary>
    ''' The receipt number and its success flag are exposed read-only through Paragon_Cislo,
    ''' Paragon_CisloDU and Paragon_VytlacenyOK.
    ''' </summary>
    Private _Paragon_Cislo As Integer
    Private _Paragon_CisloDU As Integer
    Private _Paragon_VytlacenyOK As Boolean

    ''' <summary>
    ''' VAT rates are held as Double, while the native SetVatTable takes Integer rates, so values
    ''' have to be converted when passed between them.
    ''' </summary>
    Private _DPH_A As Double
    Private _DPH_B As Double
    Private _DPH_C As Double

    ''' <summary>
    ''' This is the only receipt-calculation setting with a public setter (DPH_ZHora); the class
    ''' itself does not check or restrict its value.
    ''' </summary>
    Private _DPH_ZHora As Boolean

    Private _Firmware As String
    Private _Protokol As String
    Private _SN As String
    Private _DKP As String

    ''' <summary>
    ''' Identifikačné číslo daňovníka, aj v tvare SK1234567890
    ''' </summary>
    Private _IcDPH As String

    ''' <summary>
    ''' Ak je True tak, na PC je možné zahajiť predaj. To znamená fiskálny modul je odemknutý a pripravený na predaj.
    ''' </summary>
    Private _JeMoznyPredaj As Boolean

    ''' <summary>
    ''' Read-only to callers through LCDPocetZnakov.
    ''' </summary>
    Private _LCDPocetZnakov As Integer


    ''' <summary>
    ''' Ak je True tak, dané PC sa môže s fiskálnym modulom deliť (u služby tlačiarne tieto dve PC musia byť 
    ''' úsporné alebo zdielané). Aj zároveň si dovoliť na danom fiskálnom module vykonávať všetky operácie
    ''' </summary>
    Private _Zdielanie As Boolean

    Private _JeMoznyPredajVratneObaly As Boolean

    ''' <summary>
    ''' Ak je true, tak je možné už zákazníkovi tlačiť fiskálny daňový doklad. Ak je False, tak proces uhrady FA ešte nebol ukončený.
    ''' </summary>
    Private _JeMoznyPredajUhradaFa As Boolean
    ''' <summary>
    ''' Read only through the private Nastavenia property, so other classes cannot reach it through
    ''' this class.
    ''' </summary>
    Private _Nastavenia As Nastavenia

    ''' <summary>
    ''' Integer backing fields for the Boolean properties below. CInt(True) gives -1 in VB, and the
    ''' getters test for a value other than 0, so any nonzero value reads back as True.
    ''' </summary>
    Private _processedArchive_Csv As Integer
    Private _processedJournal_Txt As Integer
    Private _processedJournal_Bin As Integer
    Private _processedJournal_Csv As Integer

    ''' <summary>
    ''' Stores True as -1 and False as 0. Reading it back returns True for -1 and for any other
    ''' nonzero value written to the backing field directly.
    ''' </summary>
    Private Property ProcessedArchive_Csv() As Boolean
        Get
            Return _processedArchive_Csv <> 0
        End Get
        Set(ByVal value As Boolean)
            _processedArchive_Csv = CInt(value)
        End Set
    End Property

    Private Property ProcessedJournal_Txt() As Boolean
        Get
            Return _processedJournal_Txt <> 0
        End Get
        Set(ByVal value As Boolean)
            _processedJournal_Txt = CInt(value)
        End Set
    End Property

    Private Property ProcessedJournal_Bin() As Boolean
        Get
            Return _processedJournal_Bin <> 0
        End Get
        Set(ByVal value As Boolean)
            _processedJournal_Bin = CInt(value)
        End Set
    End Property

    Private Property ProcessedJournal_Csv() As Boolean
        Get
            Return _processedJournal_Csv <> 0
        End Get
        Set(ByVal value As Boolean)
            _processedJournal_Csv = CInt(value)
        End Set
    End Property

    ''' <summary>
    ''' Declared Friend so other types in the same assembly can write it directly. Outside callers
    ''' read it only through ParagonPosledny_SumaCelkom.
    ''' </summary>
    Friend _ParagonPosledny_SumaCelkom As Double

    ''' <summary>
    ''' Starts at 0, which the Paragon_Design setter would never accept, so 0 means no design has
    ''' been set yet.
    ''' </summary>
    Private _paragon_Design As Integer

    'Konštanta CONST_Command_HT je používaná ako znak tabulátoru pre funkciu Print.
    Private Const CONST_Command_HT As Char = ChrW(9)
    'Konštanta CONST_Command_NL je používaná ako znak nového riadku pre funkciu Print.
    Private Const CONST_Command_NL As Char = ChrW(10)

    ''' <summary>
    ''' Status codes used by this class. _NO_ERROR is 0 and _ERROR is -1, ERROR_Driver is a large
    ''' negative number, and the class's own codes 9001–9004 are positive, so callers can tell the
    ''' groups apart by sign and range.
    ''' </summary>
    Private Const ERROR_Driver As Integer = -20000
    Private Const _NO_ERROR As Integer = 0
    Private Const _ERROR As Integer = -1
    Private Const _ERROR_NEZNAMY_TYP_UZAVIERKY As Integer = 9001
    Private Const _ERROR_NEZNAMY_TYP_PLATBY As Integer = 9002
    Private Const _ERROR_NIE_JE_KOMUNIKACIA As Integer = 9003
    Private Const _ERROR_NEEXISTUJE_TYP_ZURNALU As Integer = 9004
    ''' <summary>
    ''' Transaction type codes 1 to 3 for a sale, a return and an invoice.
    ''' </summary>
    Private Const TT_SALE As Integer = 1
    Private Const TT_RETURN As Integer = 2
    Private Const TT_INVOICE As Integer = 3
    ''' <summary>
    ''' Numeric identifiers used when querying device data. Only the value matters, so renaming a
    ''' constant is fine but renumbering it is not.
    ''' </summary>
    Private Const FP_GD_PRINTER_ID As Integer = 32
    Private Const FP_GD_TPN_ID As Integer = 33


    ''' <summary> Udáva aktuálne zaznamenané číslo pokladničného bloku. </summary>
    Private Const FP_GD_FISCAL_REC_CNT As Integer = 46
    Private Const FP_GD_Z_REPORT_RCD_CNT As Integer = 75
    Private Const FP_GD_DAILY_TOTAL As Integer = 2
    Private Const FP_GD_CASH_IN_TOTAL As Integer = 8
    Private Const FP_GD_CASH_OUT_TOTAL As Integer = 9

    ''' <summary>
    ''' The handle passed as f_hFPhandle to the native calls. It has to hold a value from a
    ''' successful connection before any call that needs a handle.
    ''' </summary>
    Private prp_communicationHandle As Integer
    Private prp_ComPortNumber As Integer
    Private prp_ComPortSpeed As Integer
    Private prp_LanServer As String
    Private prp_LanPort As Integer
    Private prp_PrinterTyp As String
    ''' <summary>
    ''' Selects the connection method; the COM port and LAN fields next to it relate to the
    ''' different ConnectUSB, ConnectRS232 and ConnectTCP entry points.
    ''' </summary>
    Private prp_TypKomunikacie As eTypKomunikacie
    Private prp_paymentsRegistration As Boolean
    Private prp_transactionType As Integer
    ''' <summary>
    ''' Free space and total size of the binary and text journals, stored as Integer.
    ''' </summary>
    Private prp_binFreeSpace As Integer
    Private prp_binSize As Integer
    Private prp_txtFreeSpace As Integer
    Private prp_txtSize As Integer
    Private prp_deviceProductModelDescription As String

    ''' <summary>
    ''' Each import binds a native export by its EntryPoint string, so the VB name can change but
    ''' EntryPoint must match the export exactly. Strings marked LPStr are marshaled as ANSI text in
    ''' the system code page.
    ''' </summary>
    <DllImport("EFoxComm.dll", EntryPoint:="ConnectUSB")>
    Private Shared Function _EFox_ConnectUSB(ByVal f_nPortNum As Integer) As Integer
    End Function

    <DllImport("EFoxComm.dll", EntryPoint:="ConnectRS232")>
    Private Shared Function _EFox_ConnectRS232(ByVal f_nPortNum As Integer, ByVal f_nCommSpeed As Integer, ByVal f_byDevLinkAdr As Byte) As Integer
    End Function

    ''' <summary>
    ''' The host is passed as a single string, and this signature takes no separate port argument.
    ''' </summary>
    <DllImport("EFoxComm.dll", EntryPoint:="ConnectTCP")>
    Private Shared Function _EFox_ConnectTCP(<MarshalAs(UnmanagedType.LPStr)> ByVal f_pcHostAddress As String) As Integer
    End Function

    <DllImport("EFoxComm.dll", EntryPoint:="Disconnect")>
    Private Shared Function _EFox_Disconnect(ByVal f_hFPhandle As Integer) As Integer
    End Function

    <DllImport("EFoxComm.dll", EntryPoint:="GetLastComError")>
    Private Shared Function _EFox_GetLastComError(ByVal f_hFPhandle As Integer) As Integer
    End Function

    ''' <summary>
    ''' This call and GetConfigValue read and write device settings by name. Both take the
    ''' connection handle first.
    ''' </summary>
    <DllImport("EFoxComm.dll", EntryPoint:="SetConfigValue")>
    Private Shared Function _EFox_SetConfigValue(ByVal f_hFPhandle As Integer, <MarshalAs(UnmanagedType.LPStr)> ByVal f_szConfigName As String, <MarshalAs(UnmanagedType.LPStr)> ByVal f_szConfigValue As String) As Integer
    End Function

    ''' <summary>
    ''' The value comes back through the StringBuilder. Its capacity should be at least
    ''' f_nBufferLen, so the native side never writes past the buffer it was given.
    ''' </summary>
    <DllImport("EFoxComm.dll", EntryPoint:="GetConfigValue")>
    Private Shared Function _EFox_GetConfigValue(ByVal f_hFPhandle As Integer, <MarshalAs(UnmanagedType.LPStr)> ByVal f_szConfigName As String, <MarshalAs(UnmanagedType.LPStr)> ByVal f_szConfigValue As StringBuilder, ByVal f_nBufferLen As Integer) As Integer
    End Function

    <DllImport("EFoxComm.dll", EntryPoint:="SendCommand")>
    Private Shared Function _EFox_SendCommand(ByVal f_hFPhandle As Integer, <MarshalAs(UnmanagedType.LPStr)> ByVal f_szCommandName As String, <MarshalAs(UnmanagedType.LPStr)> ByVal f_szCommandParams As String) As Integer
    End Function

    ''' <summary>
    ''' Reads the reply to the most recent SendCommand into the StringBuilder. The same
    ''' buffer-length rule applies as for GetConfigValue.
    ''' </summary>
    <DllImport("EFoxComm.dll", EntryPoint:="GetLastCommandResponse")>
    Private Shared Function _EFox_GetLastCommandResponse(ByVal f_hFPhandle As Integer, <MarshalAs(UnmanagedType.LPStr)> ByVal f_szCommandResponse As StringBuilder, ByVal f_nBufferLen As Integer) As Integer
    End Function

    <DllImport("EFoxComm.dll", EntryPoint:="GetLastCommandName")>
    Private Shared Function _EFox_GetLastCommandName(ByVal f_hFPhandle As Integer, <MarshalAs(UnmanagedType.LPStr)> ByVal f_szCommandName As String, ByVal f_nBufferLen As Integer) As Integer
    End Function

    <DllImport("EFoxComm.dll", EntryPoint:="GetCommandReqHead")>
    Private Shared Function _EFox_GetCommandReqHead(<MarshalAs(UnmanagedType.LPStr)> ByVal f_szCommandName As String, <MarshalAs(UnmanagedType.LPStr)> ByVal f_szCommandHeader As String, ByVal f_nBufferLen As Integer) As Integer
    End Function

    <DllImport("EFoxComm.dll", EntryPoint:="GetCommandRspHead")>
    Private Shared Function _EFox_GetCommandRspHead(<MarshalAs(UnmanagedType.LPStr)> ByVal f_szCommandName As String, <MarshalAs(UnmanagedType.LPStr)> ByVal f_szCommandHeader As String, ByVal f_nBufferLen As Integer) As Integer
    End Function

    ''' <summary>
    ''' This call and GetErrorName take an error code rather than a handle, so they can describe a
    ''' failure even when no connection exists.
    ''' </summary>
    <DllImport("EFoxComm.dll", EntryPoint:="GetErrorText")>
    Private Shared Function _EFox_GetErrorText(ByVal f_nErrorCode As Integer, <MarshalAs(UnmanagedType.LPStr)> ByVal f_szErrorText As String, ByVal f_nBufferLen As Integer) As Integer
    End Function

    <DllImport("EFoxComm.dll", EntryPoint:="GetErrorName")>
    Private Shared Function _EFox_GetErrorName(ByVal f_nErrorCode As Integer, <MarshalAs(UnmanagedType.LPStr)> ByVal f_szErrorName As String, ByVal f_nBufferLen As Integer) As Integer
    End Function

    <DllImport("EFoxComm.dll", EntryPoint:="Abort")>
    Private Shared Function _EFox_Abort(ByVal f_hFPhandle As Integer) As Integer
    End Function

    ''' <summary>
    ''' The nine text lines are fixed parameters, so a logo with fewer lines still has to pass a
    ''' value for each of them.
    ''' </summary>
    <DllImport("EFoxComm.dll", EntryPoint:="SendTextLogo")>
    Private Shared Function _EFox_SendTextLogo(ByVal f_hFPhandle As Integer, ByVal f_nLogoType As Integer, <MarshalAs(UnmanagedType.LPStr)> ByVal f_szLine1 As String, <MarshalAs(UnmanagedType.LPStr)> ByVal f_szLine2 As String, <MarshalAs(UnmanagedType.LPStr)> ByVal f_szLine3 As String, <MarshalAs(UnmanagedType.LPStr)> ByVal f_szLine4 As String, <MarshalAs(UnmanagedType.LPStr)> ByVal f_szLine5 As String, <MarshalAs(UnmanagedType.LPStr)> ByVal f_szLine6 As String, <MarshalAs(UnmanagedType.LPStr)> ByVal f_szLine7 As String, <MarshalAs(UnmanagedType.LPStr)> ByVal f_szLine8 As String, <MarshalAs(UnmanagedType.LPStr)> ByVal f_szLine9 As String) As Integer
    End Function

    ''' <summary>
    ''' Takes seven Integer rates, while this class keeps only three Double rates (_DPH_A to
    ''' _DPH_C).
    ''' </summary>
    <DllImport("EFoxComm.dll", EntryPoint:="SetVatTable")>
    Private Shared Function _EFox_SetVatTable(ByVal f_hFPhandle As Integer, ByVal f_nVatRate1 As Integer, ByVal f_nVatRate2 As Integer, ByVal f_nVatRate3 As Integer, ByVal f_nVatRate4 As Integer, ByVal f_nVatRate5 As Integer, ByVal f_nVatRate6 As Integer, ByVal f_nVatRate7 As Integer) As Integer
    End Function

    ''' <summary>
    ''' These four Begin functions each open a receipt of a different kind for a transaction ID.
    ''' EndFiscalReceipt closes them.
    ''' </summary>
    <DllImport("EFoxComm.dll", EntryPoint:="BeginSaleReceipt")>
    Private Shared Function _EFox_BeginSaleReceipt(ByVal f_hFPhandle As Integer, <MarshalAs(UnmanagedType.LPStr)> ByVal f_szTransactionID As String) As Integer
    End Function

    <DllImport("EFoxComm.dll", EntryPoint:="BeginRefundReceipt")>
    Private Shared Function _EFox_BeginRefundReceipt(ByVal f_hFPhandle As Integer, <MarshalAs(UnmanagedType.LPStr)> ByVal f_szTransactionID As String) As Integer
    End Function

    <DllImport("EFoxComm.dll", EntryPoint:="BeginCashInReceipt")>
    Private Shared Function _EFox_BeginCashInReceipt(ByVal f_hFPhandle As Integer, <MarshalAs(UnmanagedType.LPStr)> ByVal f_szTransactionID As String) As Integer
    End Function

    <DllImport("EFoxComm.dll", EntryPoint:="BeginSimpleInvoice")>
    Private Shared Function _EFox_BeginSimpleInvoice(ByVal f_hFPhandle As Integer, <MarshalAs(UnmanagedType.LPStr)> ByVal f_szTransactionID As String) As Integer
    End Function

    ''' <summary>
    ''' The Boolean is marshaled as one byte (U1), while EndNonFiscal marshals its flag as a
    ''' four-byte Bool. Each must match its own native signature.
    ''' </summary>
    <DllImport("EFoxComm.dll", EntryPoint:="EndFiscalReceipt")>
    Private Shared Function _EFox_EndFiscalReceipt(ByVal f_hFPhandle As Integer, <MarshalAs(UnmanagedType.U1)> ByVal f_bSeparation As Boolean) As Integer
    End Function

    ''' <summary>
    ''' The Txt variant passes price, quantity and unit price as strings. SaleItemNum passes the
    ''' same values as Integers.
    ''' </summary>
    <DllImport("EFoxComm.dll", EntryPoint:="SaleItemTxt")>
    Private Shared Function _EFox_SaleItemTxt(ByVal f_hFPhandle As Integer, ByVal f_nType As Integer, <MarshalAs(UnmanagedType.LPStr)> ByVal f_szItemName As String, <MarshalAs(UnmanagedType.LPStr)> ByVal f_szPrice As String, <MarshalAs(UnmanagedType.LPStr)> ByVal f_szQuantity As String, ByVal f_nVatId As Integer, <MarshalAs(UnmanagedType.LPStr)> ByVal f_szUnitPrice As String, <MarshalAs(UnmanagedType.LPStr)> ByVal f_szUnitName As String, <MarshalAs(UnmanagedType.LPStr)> ByVal f_szPreLine As String, <MarshalAs(UnmanagedType.LPStr)> ByVal f_szPosLine As String) As Integer
    End Function

    <DllImport("EFoxComm.dll", EntryPoint:="SaleItemNum")>
    Private Shared Function _EFox_SaleItemNum(ByVal f_hFPhandle As Integer, ByVal f_nType As Integer, <MarshalAs(UnmanagedType.LPStr)> ByVal f_szItemName As String, ByVal f_nPrice As Integer, ByVal f_nQuantity As Integer, ByVal f_nVatId As Integer, ByVal f_nUnitPrice As Integer, <MarshalAs(UnmanagedType.LPStr)> ByVal f_szUnitName As String, <MarshalAs(UnmanagedType.LPStr)> ByVal f_szPreLine As String, <MarshalAs(UnmanagedType.LPStr)> ByVal f_szPosLine As String) As Integer
    End Function

    ''' <summary>
    ''' ItemAdjust applies to a single item, while PackAdjust takes seven values. Both come in a Txt
    ''' and a Num form, following the same string or Integer split.
    ''' </summary>
    <DllImport("EFoxComm.dll", EntryPoint:="ItemAdjustTxt")>
    Private Shared Function _EFox_ItemAdjustTxt(ByVal f_hFPhandle As Integer, ByVal f_nType As Integer, <MarshalAs(UnmanagedType.LPStr)> ByVal f_szDescription As String, <MarshalAs(UnmanagedType.LPStr)> ByVal f_szValue As String, ByVal f_nVatId As Integer, <MarshalAs(UnmanagedType.LPStr)> ByVal f_szPreLine As String, <MarshalAs(UnmanagedType.LPStr)> ByVal f_szPosLine As String) As Integer
    End Function

    <DllImport("EFoxComm.dll", EntryPoint:="ItemAdjustNum")>
    Private Shared Function _EFox_ItemAdjustNum(ByVal f_hFPhandle As Integer, ByVal f_nType As Integer, <MarshalAs(UnmanagedType.LPStr)> ByVal f_szDescription As String, ByVal f_nValue As Integer, ByVal f_nVatId As Integer, <MarshalAs(UnmanagedType.LPStr)> ByVal f_szPreLine As String, <MarshalAs(UnmanagedType.LPStr)> ByVal f_szPosLine As String) As Integer
    End Function

    <DllImport("EFoxComm.dll", EntryPoint:="PackAdjustTxt")>
    Private Shared Function _EFox_PackAdjustTxt(ByVal f_hFPhandle As Integer, ByVal f_nType As Integer, <MarshalAs(UnmanagedType.LPStr)> ByVal f_szDescription As String, <MarshalAs(UnmanagedType.LPStr)> ByVal f_szValue1 As String, <MarshalAs(UnmanagedType.LPStr)> ByVal f_szValue2 As String, <MarshalAs(UnmanagedType.LPStr)> ByVal f_szValue3 As String, <MarshalAs(UnmanagedType.LPStr)> ByVal f_szValue4 As String, <MarshalAs(UnmanagedType.LPStr)> ByVal f_szValue5 As String, <MarshalAs(UnmanagedType.LPStr)> ByVal f_szValue6 As String, <MarshalAs(UnmanagedType.LPStr)> ByVal f_szValue7 As String, <MarshalAs(UnmanagedType.LPStr)> ByVal f_szPreLine As String, <MarshalAs(UnmanagedType.LPStr)> ByVal f_szPosLine As String) As Integer
    End Function

    <DllImport("EFoxComm.dll", EntryPoint:="PackAdjustNum")>
    Private Shared Function _EFox_PackAdjustNum(ByVal f_hFPhandle As Integer, ByVal f_nType As Integer, <MarshalAs(UnmanagedType.LPStr)> ByVal f_szDescription As String, ByVal f_nValue1 As Integer, ByVal f_nValue2 As Integer, ByVal f_nValue3 As Integer, ByVal f_nValue4 As Integer, ByVal f_nValue5 As Integer, ByVal f_nValue6 As Integer, ByVal f_nValue7 As Integer, <MarshalAs(UnmanagedType.LPStr)> ByVal f_szPreLine As String, <MarshalAs(UnmanagedType.LPStr)> ByVal f_szPosLine As String) As Integer
    End Function

    ''' <summary>
    ''' Prints a subtotal, as a string amount in the Txt form or an Integer in the Num form, with an
    ''' optional line after it.
    ''' </summary>
    <DllImport("EFoxComm.dll", EntryPoint:="PrintSubtotalTxt")>
    Private Shared Function _EFox_PrintSubtotalTxt(ByVal f_hFPhandle As Integer, <MarshalAs(UnmanagedType.LPStr)> ByVal f_szAmount As String, <MarshalAs(UnmanagedType.LPStr)> ByVal f_szPosLine As String) As Integer
    End Function

    <DllImport("EFoxComm.dll", EntryPoint:="PrintSubtotalNum")>
    Private Shared Function _EFox_PrintSubtotalNum(ByVal f_hFPhandle As Integer, ByVal f_nAmount As Integer, <MarshalAs(UnmanagedType.LPStr)> ByVal f_szPosLine As String) As Integer
    End Function

    ''' <summary>
    ''' Each payment call sends both the receipt total and the amount of this payment, with a
    ''' description and lines before and after.
    ''' </summary>
    <DllImport("EFoxComm.dll", EntryPoint:="PaymentTxt")>
    Private Shared Function _EFox_PaymentTxt(ByVal f_hFPhandle As Integer, <MarshalAs(UnmanagedType.LPStr)> ByVal f_szTotalValue As String, <MarshalAs(UnmanagedType.LPStr)> ByVal f_szPaymentValue As String, <MarshalAs(UnmanagedType.LPStr)> ByVal f_szPaymentDescription As String, <MarshalAs(UnmanagedType.LPStr)> ByVal f_szPreLine As String, <MarshalAs(UnmanagedType.LPStr)> ByVal f_szPosLine As String) As Integer
    End Function

    <DllImport("EFoxComm.dll", EntryPoint:="PaymentNum")>
    Private Shared Function _EFox_PaymentNum(ByVal f_hFPhandle As Integer, ByVal f_nTotalValue As Integer, ByVal f_nPaymentValue As Integer, <MarshalAs(UnmanagedType.LPStr)> ByVal f_nPaymentDescription As String, <MarshalAs(UnmanagedType.LPStr)> ByVal f_szPreLine As String, <MarshalAs(UnmanagedType.LPStr)> ByVal f_szPosLine As String) As Integer
    End Function

    <DllImport("EFoxComm.dll", EntryPoint:="PrintRecMessage")>
    Private Shared Function _EFox_PrintRecMessage(ByVal f_hFPhandle As Integer, ByVal f_nMsgType As Integer, <MarshalAs(UnmanagedType.LPStr)> ByVal f_szMessage As String) As Integer
    End Function

    ''' <summary>
    ''' BeginNonFiscal and EndNonFiscal form a pair. BeginTraining and EndTraining form another
    ''' pair, which matches the TreningovyRezimZapnuty flag.
    ''' </summary>
    <DllImport("EFoxComm.dll", EntryPoint:="BeginNonFiscal")>
    Private Shared Function _EFox_BeginNonFiscal(ByVal f_hFPhandle As Integer) As Integer
    End Function

    <DllImport("EFoxComm.dll", EntryPoint:="EndNonFiscal")>
    Private Shared Function _EFox_EndNonFiscal(ByVal f_hFPhandle As Integer, <MarshalAs(UnmanagedType.Bool)> ByVal f_szSeparation As Boolean) As Integer
    End Function

    <DllImport("EFoxComm.dll", EntryPoint:="BeginTraining")>
    Private Shared Function _EFox_BeginTraining(ByVal f_hFPhandle As Integer) As Integer
    End Function

    <DllImport("EFoxComm.dll", EntryPoint:="EndTraining")>
    Private Shared Function _EFox_EndTraining(ByVal f_hFPhandle As Integer) As Integer
    End Function

    <DllImport("EFoxComm.dll", EntryPoint:="PrintNormal")>
    Private Shared Function _EFox_PrintNormal(ByVal f_hFPhandle As Integer, <MarshalAs(UnmanagedType.LPStr)> ByVal f_szText As String) As Integer
    End Function

    ''' <summary>
    ''' Returns Nothing when no receipt exists. The public Paragon_* properties check for this
    ''' before reading totals.
    ''' </summary>
    Private ReadOnly Property Paragon() As Paragon
        Get
            Return _Paragon
        End Get
    End Property

    Private ReadOnly Property UhradaFaMulti() As UhradaFaMulti
        Get
            Return _UhradaFaMulti
        End Get
    End Property

    Private ReadOnly Property Nastavenia() As Nastavenia
        Get
            Return _Nastavenia
        End Get
    End Property

    ''' <summary>
    ''' Created lazily on first access with an empty ID and this FM instance. Later calls return the
    ''' same object until the field is replaced.
    ''' </summary>
    Public ReadOnly Property ParagonInfo() As Paragon
        Get
            If _ParagonInfo Is Nothing Then
                _ParagonInfo = New Paragon("", Me)
            End If
            Return _ParagonInfo
        End Get
    End Property

    Public ReadOnly Property Firmware() As String
        Get
            Return _Firmware
        End Get
    End Property

    ''' <summary>
    ''' Replaces "." with "," and drops "_" before parsing, so "1.2" becomes "1,2", which is 1.2
    ''' when the current culture uses a comma decimal separator. With a dot-decimal culture the
    ''' comma is read as a group separator and "1,2" parses as 12. A null or unparsable Firmware
    ''' returns 999, which is above constFirmware_PaymentRegistration.
    ''' </summary>
    Public ReadOnly Property FirmwareNum() As Double
        Get
            Try
                Return Convert.ToDouble(Firmware.Replace(".", ",").Replace("_", ""))
            Catch ex As Exception
                Return 999
            End Try
        End Get
    End Property

    Public ReadOnly Property Protokol() As String
        Get
            Return _Protokol
        End Get
    End Property

    ''' <summary>
    ''' Uses the same culture-dependent parsing as FirmwareNum but keeps underscores, so a Protokol
    ''' that contains "_" fails to parse and returns 999.
    ''' </summary>
    Public ReadOnly Property ProtokolNum() As Double
        Get
            Try
                Return Convert.ToDouble(Protokol.Replace(".", ","))
            Catch ex As Exception
                Return 999
            End Try
        End Get
    End Property

    Public ReadOnly Property SN() As String
        Get
            Return _SN
        End Get
    End Property

    Public ReadOnly Property DKP() As String
        Get
            Return _DKP
        End Get
    End Property

    Public ReadOnly Property IcDPH() As String
        Get
            Return _IcDPH
        End Get
    End Property

    ''' <summary>
    ''' These Shared properties need no instance and return the constants declared at the top of the
    ''' class.
    ''' </summary>
    Public Shared ReadOnly Property Verzia() As String
        Get
            Return VerziaFM
        End Get
    End Property

    Public Shared ReadOnly Property Nazov() As String
        Get
            Return NazovFM
        End Get
    End Property

    Public Shared ReadOnly Property VerziaDatum() As String
        Get
            Return VerziaFMDatum
        End Get
    End Property

    ''' <summary>
    ''' A read-only flag; nothing in these members sets it, so it only changes where _OK is
    ''' assigned.
    ''' </summary>
    Public ReadOnly Property OK() As Boolean
        Get
            Return _OK
        End Get
    End Property

    ''' <summary>
    ''' Reports the stored connection flag and does not query the device.
    ''' </summary>
    Public ReadOnly Property Pripojene() As Boolean
        Get
            Return _Pripojene
        End Get
    End Property

    Public ReadOnly Property CestaHDD() As String
        Get
            Return _CestaHDD
        End Get
    End Property

    Public ReadOnly Property Adresa() As String
        Get
            Return _Adresa
        End Get
    End Property

    Public ReadOnly Property TcpPort() As Integer
        Get
            Return _TcpPort
        End Get
    End Property

    Public ReadOnly Property IdPC() As String
        Get
            Return _IdPC
        End Get
    End Property

    Public ReadOnly Property IdUzivatel() As String
        Get
            Return _IdUzivatel
        End Get
    End Property

    Public ReadOnly Property SirkaTlace() As Integer
        Get
            Return _SirkaTlace
        End Get
    End Property

    Public ReadOnly Property TypTlaciarne() As Integer
        Get
            Return _TypTlaciarne
        End Get
    End Property

    Public ReadOnly Property Paragon_Cislo() As Integer
        Get
            Return _Paragon_Cislo
        End Get
    End Property

    Public ReadOnly Property Paragon_CisloDU() As Integer
        Get
            Return _Paragon_CisloDU
        End Get
    End Property

    Public ReadOnly Property Paragon_VytlacenyOK() As Boolean
        Get
            Return _Paragon_VytlacenyOK
        End Get
    End Property

    ''' <summary>
    ''' Returns an empty string rather than Nothing when there is no current receipt, so callers can
    ''' compare it with "" safely.
    ''' </summary>
    Public ReadOnly Property Paragon_ID() As String
        Get
            If Me.Paragon Is Nothing Then
                Return ""
            Else
                Return Me.Paragon.ID
            End If
        End Get
    End Property

    ''' <summary>
    ''' Reads from the payment object instead of the receipt, and also returns an empty string when
    ''' that object is missing.
    ''' </summary>
    Public ReadOnly Property ParagonUhradaFa_ID() As String
        Get
            If Me.UhradaFaMulti Is Nothing Then
                Return ""
            Else
                Return Me.UhradaFaMulti.ID
            End If
        End Get
    End Property

    ''' <summary>
    ''' Unlike Paragon_SumaCelkom, this does not look at the current Paragon. It returns whatever
    ''' was last written to the Friend field, even when there is no receipt.
    ''' </summary>
    Public ReadOnly Property ParagonPosledny_SumaCelkom() As Double
        Get
            Return _ParagonPosledny_SumaCelkom
        End Get
    End Property

    ''' <summary>
    ''' Returns 0 when no payment object exists, so a zero result does not tell "no payment" apart
    ''' from "payment of zero".
    ''' </summary>
    Public ReadOnly Property ParagonUhradaFaMulti_SumaCelkom() As Double
        Get
            If Me.UhradaFaMulti Is Nothing Then
                Return 0
            Else
                Return Me.UhradaFaMulti.SumaCelkom
            End If
        End Get
    End Property

    ''' <summary>
    ''' Each total property returns 0 when there is no current receipt, instead of throwing an
    ''' exception.
    ''' </summary>
    Public ReadOnly Property Paragon_SumaCelkom() As Double
        Get
            If Me.Paragon Is Nothing Then
                Return 0
            Else
                Return Me.Paragon.SumaCelkom
            End If
        End Get
    End Property

    Public ReadOnly Property Paragon_SumaCelkom_A() As Double
        Get
            If Me.Paragon Is Nothing Then
                Return 0
            Else
                Return Me.Paragon.SumaCelkom_A
            End If
        End Get
    End Property

    Public ReadOnly Property Paragon_SumaCelkom_B() As Double
        Get
            If Me.Paragon Is Nothing Then
                Return 0
            Else
                Return Me.Paragon.SumaCelkom_B
            End If
        End Get
    End Property

    Public ReadOnly Property Paragon_SumaCelkom_C() As Double
        Get
            If Me.Paragon Is Nothing Then
                Return 0
            Else
                Return Me.Paragon.SumaCelkom_C
            End If
        End Get
    End Property

    ''' <summary>
    ''' The zero-rate total, separate from the A, B and C bands.
    ''' </summary>
    Public ReadOnly Property Paragon_SumaCelkom_0() As Double
        Get
            If Me.Paragon Is Nothing Then
                Return 0
            Else
                Return Me.Paragon.SumaCelkom_0
            End If
        End Get
    End Property

    Public ReadOnly Property Paragon_SumaDPH_A() As Double
        Get
            If Me.Paragon Is Nothing Then
                Return 0
            Else
                Return Me.Paragon.SumaDPH_A
            End If
        End Get
    End Property

    Public ReadOnly Property Paragon_SumaDPH_B() As Double
        Get
            If Me.Paragon Is Nothing Then
                Return 0
            Else
                Return Me.Paragon.SumaDPH_B
            End If
        End Get
    End Property

    Public ReadOnly Property Paragon_SumaDPH_C() As Double
        Get
            If Me.Paragon Is Nothing Then
                Return 0
            Else
                Return Me.Paragon.SumaDPH_C
            End If
        End Get
    End Property

    ''' <summary>
    ''' The net amount is the band total minus its VAT; for example, a total of 12.00 with 2.00 of
    ''' VAT gives 10.00. The result is Double arithmetic, so it carries normal floating-point
    ''' rounding.
    ''' </summary>
    Public ReadOnly Property Paragon_SumaBez_A() As Double
        Get
            If Me.Paragon Is Nothing Then
                Return 0
            Else
                Return Me.Paragon.SumaCelkom_A - Me.Paragon.SumaDPH_A
            End If
        End Get
    End Property

    ''' <summary>
    ''' Same calculation for band B: SumaCelkom_B minus SumaDPH_B, or 0 when there is no receipt.
    ''' </summary>
    Public ReadOnly Property Paragon_SumaBez_B() As Double
        Get
            If Me.Paragon Is Nothing Then
                Return 0
            Else
                Return Me.Paragon.SumaCelkom_B - Me.Paragon.SumaDPH_B
            End If
        End Get
    End Property

    ''' <summary>
    ''' Same calculation for band C: SumaCelkom_C minus SumaDPH_C, or 0 when there is no receipt.
    ''' </summary>
    Public ReadOnly Property Paragon_SumaBez_C() As Double
        Get
            If Me.Paragon Is Nothing Then
                Return 0
            Else
                Return Me.Paragon.SumaCelkom_C - Me.Paragon.SumaDPH_C
            End If
        End Get
    End Property

    ''' <summary>
    ''' Return the stored rates as they are; they are not read from the current receipt.
    ''' </summary>
    Public ReadOnly Property DPH_A() As Double
        Get
            Return _DPH_A
        End Get
    End Property

    Public ReadOnly Property DPH_B() As Double
        Get
            Return _DPH_B
        End Get
    End Property

    Public ReadOnly Property DPH_C() As Double
        Get
            Return _DPH_C
        End Get
    End Property

    ''' <summary>
    ''' Stores the value without checks; any reading of it happens in code outside these members.
    ''' </summary>
    Public Property DPH_ZHora() As Boolean
        Get
            Return _DPH_ZHora
        End Get
        Set(ByVal value As Boolean)
            _DPH_ZHora = value
        End Set
    End Property

    ''' <summary>
    ''' Only values 1 to 4 are stored. Anything else, such as 0 or 5, is ignored silently, so the
    ''' previous design stays in place and the caller gets no error.
    ''' </summary>
    Public Property Paragon_Design() As Integer
        Get
            Return _paragon_Design
        End Get
        Set(ByVal value As Integer)
            If value > 0 And value < 5 Then
                _paragon_Design = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' Reports the stored flag without contacting the device, so it is only as current as the last
    ''' code that set _JeMoznyPredaj.
    ''' </summary>
    Public ReadOnly Property JeMoznyPredaj() As Boolean
        Get
            Return _JeMoznyPredaj
        End Get
    End Property

    Public ReadOnly Property LCDPocetZnakov() As Integer
        Get
            Return _LCDPocetZnakov
        End Get
    End Property

    ''' <summary>
    ''' Returns the stored sharing flag; the description on the _Zdielanie field covers what it
    ''' permits.
    ''' </summary>
    Public ReadOnly Property Zdielanie() As Boolean
        Get
            Return _Zdielanie
        End Get
    End Property

End Class
End Namespace
