' Drives a fiscal receipt printer through the native eKasaEFoxComm.dll library. Inicializacia
' preloads the DLL, opens a USB, serial or TCP connection through Spojenie, recovers the printer's
' state, caches device properties and runs date, firmware, service, cover and paper checks. Most
' device work goes through SendCommand, which sends a named text command with tab-separated
' parameters and returns the raw tab-separated reply for the caller to split. Item, payment and
' begin/end calls instead use dedicated DLL entry points that share the same Handle. A sale runs
' ParagonVytvorit, then ParagonPolozkaPridat calls, then ParagonUzatvorit, which prints through
' PrintFiscalReceipt; invoice payments, cash documents and reports follow the same begin, lines,
' end pattern. The predicted receipt number and DU number live in Paragon_Cislo and
' Paragon_CisloDU, and the DU number is carried across closings in DU.txt under CestaHDD.
Imports System.IO
Imports System.Text
Imports System.ComponentModel
Imports System.Runtime.InteropServices

''' <summary>
''' One instance owns one printer connection and at most one receipt and one invoice payment object
''' at a time. Callers construct it with the connection settings, call Inicializacia before anything
''' that talks to the printer, and call Destroy at the end to disconnect and restore the power
''' setting. Many public members return early when OK is False. All device messages are shown as
''' modal message boxes captioned with Nazov, so every method here expects to run on a thread that
''' may show UI.
''' </summary>
Public Class FM

#Region "Spoločné konštanty v tejto triede"
    Private Const VerziaFM As String = "1.05.24"                                ' verzia FM
    Private Const VerziaFMDatum As String = "22.04.2026"                        ' dátum verzie FM
    Private Const NazovFM As String = "Fiscal Modul Elcom EFox eKasa"           ' názov FM
    Private Const ChybaOtvorenyKryt As String = "Tlačiareň má otvorený kryt!"
    Private Const ChybaSkoroPapier As String = "V tlačiarni dochádza papier!"
    Private Const ChybaPapier As String = "V tlačiarni chýba papier!"
    ''' <summary>
    ''' _NO_ERROR and _ERROR are the codes the wrappers themselves return. Non-zero codes coming
    ''' from the DLL are passed through unchanged, which lets callers such as BeginFiscal react to
    ''' specific values like 224 or 601.
    ''' </summary>
    Private Const _NO_ERROR As Integer = 0
    Private Const _ERROR As Integer = -1
    ''' <summary>
    ''' Besides separating outgoing parameters, the tab also separates the fields of every reply,
    ''' and the parsers below pick values by their index after splitting on this character.
    ''' </summary>
    Private Const CONST_Command_HT As Char = Microsoft.VisualBasic.ChrW(&H9)    ' Command Parameters Separator character/enum specific values
    ''' <summary>
    ''' After text is split on carriage return in PridajTextoveRiadky, this line feed is removed
    ''' from each piece so a CR LF pair leaves no stray character.
    ''' </summary>
    Private Const CONST_Command_NL As Char = Microsoft.VisualBasic.ChrW(&HA)    ' Command Parameters Separator character/enum specific values
    ''' <summary>
    ''' TT_SALE is the item type that PrintFiscalReceipt passes to SaleItem for normal and package
    ''' sale lines; storno, returned package and correction lines use type 3 written as a literal.
    ''' </summary>
    Private Const TT_SALE As Integer = 1                                        ' transaction type: sale slip (default)
    Private Const TT_RETURN As Integer = 2                                      ' transaction type: return slip
    Private Const TT_INVOICE As Integer = 3                                     ' transaction type: invoice
    ''' <summary>
    ''' The FP_GD_* values are aliases sent as the first parameter of the getData command in
    ''' GetData; the FP_GT_* values go as the last parameter of getTotalizer in GetTotalizer.
    ''' </summary>
    Private Const FP_GD_FP_FIRMWARE As Integer = 31                             ' Firmware Version (string)
    Private Const FP_GD_PRINTER_ID As Integer = 32                              ' Printer Id (string)
    Private Const FP_GD_TPN_ID As Integer = 33                                  ' Payment Terminal Id (string)
    Private Const FP_GD_CASH_IN_CNT As Integer = 41                             ' Cash Payment In Count (number)
    Private Const FP_GD_CASH_OUT_CNT As Integer = 42                            ' Cash Payment Out Count (number)
    Private Const FP_GD_FISCAL_REC_CNT As Integer = 46                          ' Business Day Sales Document Count
    Private Const FP_GD_SIMP_INVOICE As Integer = 50                            ' Simple Invoice Count (number)
    Private Const FP_GD_Z_REPORT_RCD_CNT As Integer = 75                        ' total count of documents, stored in the Journal Tape since last Z-report
    Private Const FP_GD_DAILY_TOTAL As Integer = 2                              ' Daily Total Sales (number)
    Private Const FP_GD_CASH_IN_TOTAL As Integer = 8                            ' Total Cash Payment In (number)
    Private Const FP_GD_CASH_OUT_TOTAL As Integer = 9                           ' Total Cash Payment Out  (number)
    Private Const FP_GT_INVOICE As Integer = 16                                 ' Business Day Invoice
    Private Const FP_GT_INVOICE_REFUND As Integer = 18                          ' Business Day Invoice Refund
    Private Const FP_GD_GRAND_TOTAL As Integer = 3                              ' Grand Total Sales (number)
#End Region
#Region "Spoločné premenné v tejto triede, prístupové procedúry a metódy k premenným"
    ''' <summary>
    ''' Fixed once in the constructor. Spojenie reads it to pick the connect function, and
    ''' SendCommand reads it to allow a reconnect only for LAN connections.
    ''' </summary>
    Private ReadOnly Property TypSpojenia As eTypKomunikacie
    ''' <summary>
    ''' Handle returned by the connect call in Spojenie; zero is treated as no connection. Every DLL
    ''' call and every text command passes it. Destroy disconnects and sets it back to zero.
    ''' </summary>
    Private ReadOnly Property Handle As Integer
    ''' <summary>
    ''' Receipt currently being built: ParagonVytvorit creates it, ParagonPolozkaPridat fills it,
    ''' ParagonUzatvorit prints it and ParagonZahodit drops it. It is Nothing between receipts, and
    ''' the public wrappers check for that before use.
    ''' </summary>
    Private ReadOnly Property Paragon As Paragon
    ''' <summary>
    ''' Pending invoice payment with its own tender list, handled by the ParagonUhradaFaMulti*
    ''' members in the same create, add, close and discard cycle as Paragon.
    ''' </summary>
    Private ReadOnly Property UhradaFaMulti As UhradaFaMulti
    ''' <summary>
    ''' Created in the constructor. Inicializacia switches the computer's power saving off through
    ''' it and Destroy restores the previous state; in both places a failure is caught and only
    ''' written to the debug output.
    ''' </summary>
    Private ReadOnly Uspora As UspornyRezim
    ''' <summary>
    ''' Set by TreningovyRezim before the training command is sent; while it is True,
    ''' ParagonUlozitTextovuKopiu reports False.
    ''' </summary>
    Dim TreningovyRezimZapnuty As Boolean

#End Region
#Region "Funkcie knižnice eKasaEFoxComm"

    ''' <summary>
    ''' Used only by EFoxKniznicaNahraj. SetLastError keeps the Win32 error so
    ''' Marshal.GetLastWin32Error can report why loading failed.
    ''' </summary>
    <DllImport("kernel32.dll", EntryPoint:="LoadLibrary", SetLastError:=True)>
    Private Shared Function LoadLibrary(ByVal lpFileName As String) As IntPtr
    End Function

    ''' <summary>
    ''' The connect functions return the handle that every later call needs, and Spojenie treats
    ''' zero as failure. LPStr marshals .NET strings as ANSI C strings, so text outside the ANSI
    ''' code page cannot be passed unchanged.
    ''' </summary>
    <DllImport("eKasaEFoxComm.dll", EntryPoint:="ConnectUSB")>
    Private Shared Function _EFox_ConnectUSB(<MarshalAs(UnmanagedType.LPStr)> ByVal pPort As String) As Integer
    End Function

    <DllImport("eKasaEFoxComm.dll", EntryPoint:="ConnectTCP")>
    Private Shared Function _EFox_ConnectTCP(<MarshalAs(UnmanagedType.LPStr)> ByVal pAddresa As String) As Integer
    End Function

    ''' <summary>
    ''' pDevLinkAdr is the serial link address; Spojenie always passes 2 for it.
    ''' </summary>
    <DllImport("eKasaEFoxComm.dll", EntryPoint:="ConnectRS232")>
    Private Shared Function _EFox_ConnectRS232(<MarshalAs(UnmanagedType.LPStr)> ByVal pPort As String, ByVal pCommSpeed As Integer, ByVal pDevLinkAdr As Byte) As Integer
    End Function

    ''' <summary>
    ''' Returns zero on success. The reply text is not returned here; SendCommand fetches it right
    ''' after the call with GetLastCommandResponse.
    ''' </summary>
    <DllImport("eKasaEFoxComm.dll", EntryPoint:="SendCommand")>
    Private Shared Function _EFox_SendCommand(ByVal pHandle As Integer, <MarshalAs(UnmanagedType.LPStr)> ByVal pCommandName As String, <MarshalAs(UnmanagedType.LPStr)> ByVal pCommandParams As String) As Integer
    End Function

    ''' <summary>
    ''' Copies the reply into the StringBuilder, limited to pBufferLen characters. SendCommand
    ''' treats only results of -1 and below as failure, so zero and positive results count as
    ''' success.
    ''' </summary>
    <DllImport("eKasaEFoxComm.dll", EntryPoint:="GetLastCommandResponse")>
    Private Shared Function _EFox_GetLastCommandResponse(ByVal pHandle As Integer, <MarshalAs(UnmanagedType.LPStr)> ByVal pCommandResponse As StringBuilder, ByVal pBufferLen As Integer) As Integer
    End Function

    <DllImport("eKasaEFoxComm.dll", EntryPoint:="Disconnect")>
    Private Shared Function _EFox_Disconnect(ByVal pHandle As Integer) As Integer
    End Function

    ''' <summary>
    ''' BeginFiscal passes the receipt type code (1, 3, 4 or 5), 1 for pAkoSpracovat and the
    ''' transaction ID. The ID comes from VratUnikatneID16 or from the receipt or invoice object,
    ''' and GetTransactionStatus later asks about that same ID.
    ''' </summary>
    <DllImport("eKasaEFoxComm.dll", EntryPoint:="BeginReceipt")>
    Private Shared Function _EFox_BeginReceipt(ByVal pHandle As Integer, ByVal pTypDokladu As Integer, ByVal pAkoSpracovat As Integer, <MarshalAs(UnmanagedType.LPStr)> ByVal pTransactionID As String) As Integer
    End Function

    <DllImport("eKasaEFoxComm.dll", EntryPoint:="BeginRefundReceipt")>
    Private Shared Function _EFox_BeginRefundReceipt(ByVal pHandle As Integer, <MarshalAs(UnmanagedType.LPStr)> ByVal pTransactionID As String) As Integer
    End Function

    <DllImport("eKasaEFoxComm.dll", EntryPoint:="BeginCashInReceipt")>
    Private Shared Function _EFox_BeginCashInReceipt(ByVal pHandle As Integer, <MarshalAs(UnmanagedType.LPStr)> ByVal pTransactionID As String) As Integer
    End Function

    <DllImport("eKasaEFoxComm.dll", EntryPoint:="BeginSimpleInvoice")>
    Private Shared Function _EFox_BeginSimpleInvoice(ByVal pHandle As Integer, <MarshalAs(UnmanagedType.LPStr)> ByVal pTransactionID As String) As Integer
    End Function

    ''' <summary>
    ''' The separation flag is marshaled as a one-byte boolean here; EndFiscalReceipt passes True.
    ''' </summary>
    <DllImport("eKasaEFoxComm.dll", EntryPoint:="EndFiscalReceipt")>
    Private Shared Function _EFox_EndFiscalReceipt(ByVal pHandle As Integer, <MarshalAs(UnmanagedType.U1)> ByVal pSeparation As Boolean) As Integer
    End Function

    <DllImport("eKasaEFoxComm.dll", EntryPoint:="PrintSubtotalTxt")>
    Private Shared Function _EFox_PrintSubtotalTxt(ByVal pHandle As Integer, <MarshalAs(UnmanagedType.LPStr)> ByVal pAmount As String, <MarshalAs(UnmanagedType.LPStr)> ByVal pPosLine As String) As Integer
    End Function

    <DllImport("eKasaEFoxComm.dll", EntryPoint:="PrintSubtotalNum")>
    Private Shared Function _EFox_PrintSubtotalNum(ByVal pHandle As Integer, ByVal pAmount As Integer, <MarshalAs(UnmanagedType.LPStr)> ByVal pPosLine As String) As Integer
    End Function

    <DllImport("eKasaEFoxComm.dll", EntryPoint:="PaymentTxt")>
    Private Shared Function _EFox_PaymentTxt(ByVal pHandle As Integer, <MarshalAs(UnmanagedType.LPStr)> ByVal pValue As String, <MarshalAs(UnmanagedType.LPStr)> ByVal pPaymentValue As String, <MarshalAs(UnmanagedType.LPStr)> ByVal pPaymentDescription As String, <MarshalAs(UnmanagedType.LPStr)> ByVal pPreLine As String, <MarshalAs(UnmanagedType.LPStr)> ByVal pPosLine As String) As Integer
    End Function

    ''' <summary>
    ''' The amounts in the *Num entry points are integers in thousandths made by FormatDecimalToInt,
    ''' so 12.34 travels as 12340.
    ''' </summary>
    <DllImport("eKasaEFoxComm.dll", EntryPoint:="PaymentNum")>
    Private Shared Function _EFox_PaymentNum(ByVal pHandle As Integer, ByVal pTotalValue As Integer, ByVal pPaymentValue As Integer, <MarshalAs(UnmanagedType.LPStr)> ByVal pPaymentDescription As String, <MarshalAs(UnmanagedType.LPStr)> ByVal pPreLine As String, <MarshalAs(UnmanagedType.LPStr)> ByVal pPosLine As String) As Integer
    End Function

    ''' <summary>
    ''' Payment calls this with the document total, the tendered amount and the tender ID. ID 1 is
    ''' used when no split tenders exist, and PaymentsRegistration keeps slot 1 registered as cash.
    ''' </summary>
    <DllImport("eKasaEFoxComm.dll", EntryPoint:="PaymentIdNum")>
    Private Shared Function _EFox_PaymentIdNum(ByVal pHandle As Integer, ByVal pTotalValue As Integer, ByVal pPaymentValue As Integer, ByVal pPaymentId As Integer, <MarshalAs(UnmanagedType.LPStr)> ByVal pPreLine As String, <MarshalAs(UnmanagedType.LPStr)> ByVal pPosLine As String) As Integer
    End Function

    ''' <summary>
    ''' PridajTextoveRiadky prints each text line with message type 2, and PrintFiscalReceipt sends
    ''' type 4 with empty text right after the header lines.
    ''' </summary>
    <DllImport("eKasaEFoxComm.dll", EntryPoint:="PrintRecMessage")>
    Private Shared Function _EFox_PrintRecMessage(ByVal pHandle As Integer, ByVal pMsgType As Integer, <MarshalAs(UnmanagedType.LPStr)> ByVal pMessage As String) As Integer
    End Function

    <DllImport("eKasaEFoxComm.dll", EntryPoint:="SaleItemTxt")>
    Private Shared Function _EFox_SaleItemTxt(ByVal pHandle As Integer, ByVal f_nType As Integer, <MarshalAs(UnmanagedType.LPStr)> ByVal f_szItemName As String, <MarshalAs(UnmanagedType.LPStr)> ByVal f_szPrice As Decimal, <MarshalAs(UnmanagedType.LPStr)> ByVal f_szQuantity As Decimal, ByVal f_nVatId As Integer, <MarshalAs(UnmanagedType.LPStr)> ByVal f_szSpecialRegulation As String, <MarshalAs(UnmanagedType.LPStr)> ByVal f_szUnitPrice As Decimal, <MarshalAs(UnmanagedType.LPStr)> ByVal f_szUnitName As String, <MarshalAs(UnmanagedType.LPStr)> ByVal f_szorgDocReference As String, <MarshalAs(UnmanagedType.LPStr)> ByVal f_szPreLine As String, <MarshalAs(UnmanagedType.LPStr)> ByVal f_szPosLine As String) As Integer
    End Function

    ''' <summary>
    ''' SaleItem uses this entry point. Price, quantity and unit price are in thousandths, and the
    ''' special regulation argument carries 0 for VAT ID 3 or -1 for any other ID.
    ''' </summary>
    <DllImport("eKasaEFoxComm.dll", EntryPoint:="SaleItemNum")>
    Private Shared Function _EFox_SaleItemNum(ByVal pHandle As Integer, ByVal f_nType As Integer, <MarshalAs(UnmanagedType.LPStr)> ByVal f_szItemName As String, ByVal f_szPrice As Integer, ByVal f_szQuantity As Integer, ByVal f_nVatId As Integer, ByVal f_szSpecialRegulation As Integer, ByVal f_szUnitPrice As Integer, <MarshalAs(UnmanagedType.LPStr)> ByVal f_szUnitName As String, <MarshalAs(UnmanagedType.LPStr)> ByVal f_szorgDocReference As String, <MarshalAs(UnmanagedType.LPStr)> ByVal f_szPreLine As String, <MarshalAs(UnmanagedType.LPStr)> ByVal f_szPosLine As String) As Integer
    End Function

    <DllImport("eKasaEFoxComm.dll", EntryPoint:="ItemAdjustTxt")>
    Private Shared Function _EFox_ItemAdjustTxt(ByVal pHandle As Integer, ByVal f_nType As Integer, <MarshalAs(UnmanagedType.LPStr)> ByVal f_szDescription As String, <MarshalAs(UnmanagedType.LPStr)> ByVal f_szValue As String, ByVal f_nVatId As Integer, <MarshalAs(UnmanagedType.LPStr)> ByVal f_szPreLine As String, <MarshalAs(UnmanagedType.LPStr)> ByVal f_szPosLine As String) As Integer
    End Function

    ''' <summary>
    ''' ItemAdjust passes type 1 for discount and negative lines and type 2 for surcharge lines,
    ''' with the value in thousandths.
    ''' </summary>
    <DllImport("eKasaEFoxComm.dll", EntryPoint:="ItemAdjustNum")>
    Private Shared Function _EFox_ItemAdjustNum(ByVal pHandle As Integer, ByVal f_nType As Integer, <MarshalAs(UnmanagedType.LPStr)> ByVal f_szDescription As String, ByVal f_nValue As Integer, ByVal f_nVatId As Integer, ByVal f_szSpecialRegulation As Integer, <MarshalAs(UnmanagedType.LPStr)> ByVal f_szPreLine As String, <MarshalAs(UnmanagedType.LPStr)> ByVal f_szPosLine As String) As Integer
    End Function

    <DllImport("eKasaEFoxComm.dll", EntryPoint:="PackAdjustTxt")>
    Private Shared Function _EFox_PackAdjustTxt(ByVal pHandle As Integer, ByVal f_nType As Integer, <MarshalAs(UnmanagedType.LPStr)> ByVal f_szDescription As String, <MarshalAs(UnmanagedType.LPStr)> ByVal f_szValue1 As String, <MarshalAs(UnmanagedType.LPStr)> ByVal f_szValue2 As String, <MarshalAs(UnmanagedType.LPStr)> ByVal f_szValue3 As String, <MarshalAs(UnmanagedType.LPStr)> ByVal f_szValue4 As String, <MarshalAs(UnmanagedType.LPStr)> ByVal f_szValue5 As String, <MarshalAs(UnmanagedType.LPStr)> ByVal f_szValue6 As String, <MarshalAs(UnmanagedType.LPStr)> ByVal f_szValue7 As String, <MarshalAs(UnmanagedType.LPStr)> ByVal f_szPreLine As String, <MarshalAs(UnmanagedType.LPStr)> ByVal f_szPosLine As String) As Integer
    End Function

    <DllImport("eKasaEFoxComm.dll", EntryPoint:="PackAdjustNum")>
    Private Shared Function _EFox_PackAdjustNum(ByVal pHandle As Integer, ByVal f_nType As Integer, <MarshalAs(UnmanagedType.LPStr)> ByVal f_szDescription As String, ByVal f_nValue1 As Integer, ByVal f_nValue2 As Integer, ByVal f_nValue3 As Integer, ByVal f_nValue4 As Integer, ByVal f_nValue5 As Integer, ByVal f_nValue6 As Integer, ByVal f_nValue7 As Integer, <MarshalAs(UnmanagedType.LPStr)> ByVal f_szPreLine As String, <MarshalAs(UnmanagedType.LPStr)> ByVal f_szPosLine As String) As Integer
    End Function

    ''' <summary>
    ''' Non-fiscal printing is bracketed by BeginNonFiscal, any number of PrintNormal lines and
    ''' EndNonFiscal; PrintNonFiscalReceipt runs that sequence.
    ''' </summary>
    <DllImport("eKasaEFoxComm.dll", EntryPoint:="BeginNonFiscal")>
    Private Shared Function _EFox_BeginNonFiscal(ByVal pHandle As Integer) As Integer
    End Function

    ''' <summary>
    ''' Unlike the fiscal close, the separation flag here is marshaled as a four-byte Win32 BOOL.
    ''' </summary>
    <DllImport("eKasaEFoxComm.dll", EntryPoint:="EndNonFiscal")>
    Private Shared Function _EFox_EndNonFiscal(ByVal pHandle As Integer, <MarshalAs(UnmanagedType.Bool)> ByVal f_szSeparation As Boolean) As Integer
    End Function

    <DllImport("eKasaEFoxComm.dll", EntryPoint:="BeginTraining")>
    Private Shared Function _EFox_BeginTraining(ByVal pHandle As Integer) As Integer
    End Function

    <DllImport("eKasaEFoxComm.dll", EntryPoint:="EndTraining")>
    Private Shared Function _EFox_EndTraining(ByVal pHandle As Integer) As Integer
    End Function

    <DllImport("eKasaEFoxComm.dll", EntryPoint:="PrintNormal")>
    Private Shared Function _EFox_PrintNormal(ByVal pHandle As Integer, <MarshalAs(UnmanagedType.LPStr)> ByVal f_szText As String) As Integer
    End Function

#End Region
#Region "Spoločné funkcie a subs tejto triedy"

    ''' <summary>
    ''' Loads eKasaEFoxComm.dll from the x64 or x86 subfolder next to the executable, matching the
    ''' bitness of the running process. Windows reuses a module that is already loaded under the
    ''' same name, so the DllImport declarations above then bind to this copy instead of searching
    ''' the default paths. On failure, pChyba receives the full path and the Win32 error code, and
    ''' Inicializacia shows it and stops.
    ''' </summary>
    Private Shared Function EFoxKniznicaNahraj(ByRef pChyba As String) As Boolean
        pChyba = String.Empty
        Dim Subor As String = Path.Combine(My.Application.Info.DirectoryPath, If(Environment.Is64BitProcess, "x64", "x86"), "eKasaEFoxComm.dll")
        Dim Pointer As IntPtr = LoadLibrary(Subor)
        If Pointer = IntPtr.Zero Then
            pChyba = String.Format("Nie je možné nahrať knižnicu: ""{0}"" ({1})!", Subor, Marshal.GetLastWin32Error())
            Return False
        End If
        Return True
    End Function

    ''' <summary>
    ''' Central command path. It sends the command; on code -625 over LAN it reconnects through
    ''' Spojenie, which replaces Handle, and resends once. Any send failure returns the DLL code
    ''' with pReturnedData left empty. On success the reply is copied into a 2048-character buffer
    ''' and returned raw, and each caller splits it on tab itself.
    ''' </summary>
    Private Function SendCommand(ByVal pCommandName As String, ByVal pCommandParams As String, ByRef pReturnedData As String) As Integer
        pReturnedData = String.Empty
        Dim err As Integer = _EFox_SendCommand(Handle, pCommandName, pCommandParams)
        If err = -625 AndAlso TypSpojenia = eTypKomunikacie.LAN Then
            If Spojenie() Then                                                  ' LAN pripojenie ma HR pri 30 sec - skusi nanovo connect
                err = _EFox_SendCommand(Handle, pCommandName, pCommandParams)
            End If
        End If
        If err <> _NO_ERROR Then
            Return err
        End If
        Dim CommandResponse As StringBuilder = New StringBuilder(2048)
        err = _EFox_GetLastCommandResponse(Handle, CommandResponse, CommandResponse.Capacity)
        ' Only results of -1 and below are failures for this call; any other value goes on to
        ' return the text.
        If err <= _ERROR Then
            Return err
        End If
        pReturnedData = CommandResponse.ToString()
        Return _NO_ERROR
    End Function

    ''' <summary>
    ''' Sends getProperty 1, the same ID that GetProperty uses for PrinterState, and parses the
    ''' second reply field as an integer. Stav maps the values 1 to 8 to names, and Inicializacia
    ''' uses them to choose a recovery step. A reply without a second field, or with non-numeric
    ''' text there, throws instead of returning a code.
    ''' </summary>
    Private Function GetFiscalPrinterState(ByRef pStateNumber As Integer) As Integer
        Dim odozva As String = String.Empty
        Dim err As Integer
        pStateNumber = 0
        err = SendCommand("getProperty", "1", odozva)
        If err <> _NO_ERROR Then
            Return err
        End If
        pStateNumber = Integer.Parse(odozva.Split(CONST_Command_HT)(1))
        Return _NO_ERROR
    End Function

    ''' <summary>
    ''' Returns True unless the DayOpened property reads exactly "0". A failed read therefore counts
    ''' as an open day: UzavierkaDenna goes on to the Z report, and TestAktualizaciaFirmware refuses
    ''' to start an update.
    ''' </summary>
    Private Function DayOpened() As Boolean
        Dim ret As Boolean = True
        Dim DayStatus As String = String.Empty
        If GetProperty("DayOpened", DayStatus) = _NO_ERROR Then
            If DayStatus = "0" Then ret = False
        End If
        Return ret
    End Function

    ''' <summary>
    ''' Translates a property name into its numeric ID and sends getProperty; the value is the
    ''' second tab-separated reply field. Unknown names go out as ID 0. pHodnota is assigned only on
    ''' success, so on failure it keeps whatever the caller put there, which is why callers such as
    ''' DayOpened start from an empty string.
    ''' </summary>
    Private Function GetProperty(ByVal pProperty As String, ByRef pHodnota As String) As Integer
        Dim navrat As String = String.Empty
        Dim err As Integer
        Dim p As String
        Select Case pProperty
            Case "PrinterState"
                p = "1"
            Case "FiscalState"
                p = "2"
            Case "DayOpened"
                p = "3"
            Case "TrainingModeActive"
                p = "4"
            Case "FiscalReceiptType"
                p = "5"
            Case "VatIncluded"
                p = "6"
            Case "ManufacturerName"
                p = "7"
            Case "ProtocolVersion"
                p = "8"
            Case "FirmwareVersion"
                p = "9"
            Case "ProductModelDescription"
                p = "10"
            Case "SerialNumber"
                p = "11"
            Case "CoverOpen"
                p = "12"
            Case "RecEmpty"
                p = "13"
            Case "RecNearEnd"
                p = "14"
            Case "FontALineLength"
                p = "15"
            Case "FontBLineLength"
                p = "16"
            Case "ErrorString"
                p = "17"
            Case "NumHeaderLines"
                p = "18"
            Case "NumTrailerLines"
                p = "19"
            Case "NumVatRates"
                p = "20"
            Case "ChangeDue"
                p = "21"
            Case "FormatProfile"
                p = "22"
            Case "CurrSymbol"
                p = "23"
            Case "CurrSymbolPosition"
                p = "24"
            Case "RemainingFiscalMemory"
                p = "26"
            Case "ErrorExtension"
                p = "27"
            Case "HeaderBitmap"
                p = "28"
            Case "TrailerBitmap"
                p = "29"
            Case "BitmapMemoryFreeSpace"
                p = "30"
            Case "BitmapMemorySize"
                p = "31"
            Case "BitmapWidth"
                p = "32"
            Case "PrinterVariant"
                p = "33"
            Case "VatSummaryPrinting"
                p = "34"
            Case "PaymentsRegistration"
                p = "35"
            Case "NumPayments"
                p = "36"
            Case "ChangeType"
                p = "37"
            Case "TransactionIDPrinting"
                p = "38"
            Case "ZReportObligation"
                p = "39"
            Case "BJCleared"
                p = "41"
            Case "BJRead"
                p = "42"
            Case "TJCleared"
                p = "43"
            Case "TJRead"
                p = "44"
            Case "BJFreeSpace"
                p = "46"
            Case "BJSize"
                p = "47"
            Case "TJFreeSpace"
                p = "48"
            Case "TJSize"
                p = "49"
            Case "MediumCoverOpened"
                p = "50"
            Case "DisplayColumns"
                p = "61"
            Case "DisplayRows"
                p = "62"
            Case "AutomaticDrawerOpening"
                p = "71"
            Case "DrawerOpened"
                p = "72"
            Case "eKasaICO"
                p = "75"
            Case "eKasaDIC"
                p = "76"
            Case "eKasaIcDPH"
                p = "77"
            Case "eKasaDKP"
                p = "78"
            Case "NumDataMsgItems"
                p = "80"
            Case "PortableCashRegister"
                p = "82"
            Case Else
                p = "0"
        End Select

        err = SendCommand("getProperty", p, navrat)
        If err <> _NO_ERROR Then
            Return err
        End If
        ' A reply without a tab raises IndexOutOfRangeException here, which reaches the caller
        ' instead of an error code.
        pHodnota = navrat.Split(CONST_Command_HT)(1)
        Return _NO_ERROR
    End Function

    ''' <summary>
    ''' Uses the same name-to-ID table as GetProperty but without the entries from 75 upward, so
    ''' names such as eKasaICO fall through to ID 0. The ID and the value are joined by a tab:
    ''' HeaderBitmap with "1" is sent as 28 TAB 1. The reply is discarded.
    ''' </summary>
    Private Function SetProperty(ByVal pProperty As String, ByVal pHodnota As String) As Integer
        Dim navrat As String = String.Empty
        Dim p As String
        Dim err As Integer

        Select Case pProperty
            Case "PrinterState"
                p = "1"
            Case "FiscalState"
                p = "2"
            Case "DayOpened"
                p = "3"
            Case "TrainingModeActive"
                p = "4"
            Case "FiscalReceiptType"
                p = "5"
            Case "VatIncluded"
                p = "6"
            Case "ManufacturerName"
                p = "7"
            Case "ProtocolVersion"
                p = "8"
            Case "FirmwareVersion"
                p = "9"
            Case "ProductModelDescription"
                p = "10"
            Case "SerialNumber"
                p = "11"
            Case "CoverOpen"
                p = "12"
            Case "RecEmpty"
                p = "13"
            Case "RecNearEnd"
                p = "14"
            Case "FontALineLength"
                p = "15"
            Case "FontBLineLength"
                p = "16"
            Case "ErrorString"
                p = "17"
            Case "NumHeaderLines"
                p = "18"
            Case "NumTrailerLines"
                p = "19"
            Case "NumVatRates"
                p = "20"
            Case "ChangeDue"
                p = "21"
            Case "FormatProfile"
                p = "22"
            Case "CurrSymbol"
                p = "23"
            Case "CurrSymbolPosition"
                p = "24"
            Case "RemainingFiscalMemory"
                p = "26"
            Case "ErrorExtension"
                p = "27"
            Case "HeaderBitmap"
                p = "28"
            Case "TrailerBitmap"
                p = "29"
            Case "BitmapMemoryFreeSpace"
                p = "30"
            Case "BitmapMemorySize"
                p = "31"
            Case "BitmapWidth"
                p = "32"
            Case "PrinterVariant"
                p = "33"
            Case "VatSummaryPrinting"
                p = "34"
            Case "PaymentsRegistration"
                p = "35"
            Case "NumPayments"
                p = "36"
            Case "ChangeType"
                p = "37"
            Case "TransactionIDPrinting"
                p = "38"
            Case "ZReportObligation"
                p = "39"
            Case "BJCleared"
                p = "41"
            Case "BJRead"
                p = "42"
            Case "TJCleared"
                p = "43"
            Case "TJRead"
                p = "44"
            Case "BJFreeSpace"
                p = "46"
            Case "BJSize"
                p = "47"
            Case "TJFreeSpace"
                p = "48"
            Case "TJSize"
                p = "49"
            Case "MediumCoverOpened"
                p = "50"
            Case "DisplayColumns"
                p = "61"
            Case "DisplayRows"
                p = "62"
            Case "AutomaticDrawerOpening"
                p = "71"
            Case "DrawerOpened"
                p = "72"
            Case Else
                p = "0"
        End Select

        err = SendCommand("setProperty", p & CONST_Command_HT & pHodnota, navrat)
        If err <> _NO_ERROR Then
            Return err
        End If
        Return _NO_ERROR
    End Function

    ''' <summary>
    ''' Maps eDatumTyp to the getDate type code 1, 2, 3, 4 or 6; any other value asks for code 4,
    ''' the same as Aktualny. When the command fails, it returns False and sets pDatum to Nothing.
    ''' </summary>
    Private Function GetDate(ByVal pTypDatum As eDatumTyp, ByRef pDatum As Date) As Boolean
        Dim Typ As Byte
        Dim tmp As Date
        Select Case pTypDatum
            Case eDatumTyp.Fiskalizacia
                Typ = 1
            Case eDatumTyp.PoslednaDU
                Typ = 2
            Case eDatumTyp.PoslednyMasterReset
                Typ = 3
            Case eDatumTyp.Aktualny
                Typ = 4
            Case eDatumTyp.ZaciatokObchodnehoDna
                Typ = 6
            Case Else
                Typ = 4
        End Select
        If GetDateTime(Typ, tmp) <> _NO_ERROR Then
            pDatum = Nothing
            Return False
        End If
        pDatum = tmp
        Return True
    End Function

    ''' <summary>
    ''' pNavrat starts as the computer's clock, and that value survives only when the command fails,
    ''' a case in which GetDate discards it anyway.
    ''' </summary>
    Private Function GetDateTime(ByVal pDateType As Byte, ByRef pNavrat As Date) As Integer
        Dim Odpoved As String = String.Empty
        Dim err As Integer
        pNavrat = Date.Now
        err = SendCommand("getDate", pDateType.ToString(), Odpoved)
        If err <> _NO_ERROR Then
            Return err
        End If
        ' Only the first 12 characters of the second field are parsed, as ddMMyyyyHHmm, so seconds
        ' are dropped. When parsing fails, TryParseExact sets pNavrat to Date.MinValue, which
        ' equals Nothing; that is why the callers test the date against Nothing even after
        ' _NO_ERROR. A field shorter than 12 characters makes Substring throw.
        Date.TryParseExact(Odpoved.Split(CONST_Command_HT)(1).Substring(0, 12), "ddMMyyyyHHmm", Globalization.CultureInfo.InvariantCulture, Globalization.DateTimeStyles.None, pNavrat)
        Return _NO_ERROR
    End Function

    ''' <summary>
    ''' Both callers pass row 0.
    ''' </summary>
    Private Function ClearDisplay(ByVal pRiadok As Integer) As Integer
        Dim Odpoved As String = String.Empty
        Dim err As Integer
        err = SendCommand("clearDisplay", pRiadok.ToString(), Odpoved)
        If err <> _NO_ERROR Then Return err
        Return _NO_ERROR
    End Function

    Private Function DisplayTextAt(ByVal pRiadok As Integer, ByVal pStlpec As Integer, ByVal pText As String) As Integer
        Dim Odpoved As String = String.Empty
        Dim err As Integer
        err = SendCommand("displayTextAt", pRiadok.ToString & CONST_Command_HT & pStlpec.ToString & CONST_Command_HT & pText, Odpoved)
        If err <> _NO_ERROR Then Return err
        Return _NO_ERROR
    End Function

    ''' <summary>
    ''' Sends openDrawer with the drawer number. The sale, cash and invoice paths call it with 1
    ''' just before printing and ignore the result.
    ''' </summary>
    Private Function CashDraverOpen(ByVal pZasuvkaCislo As Integer) As Integer
        Dim odpoved As String = String.Empty
        Dim err As Integer
        err = SendCommand("openDrawer", pZasuvkaCislo.ToString, odpoved)
        If err <> _NO_ERROR Then
            Return err
        End If
        Return _NO_ERROR
    End Function

    ''' <summary>
    ''' Reads property 12 directly. Only "0" and "1" are accepted; any other value returns _ERROR
    ''' with pJeOtvorene left False.
    ''' </summary>
    Private Function GetCoverOpen(ByRef pJeOtvorene As Boolean) As Integer
        Dim err As Integer
        Dim stav As String = String.Empty
        pJeOtvorene = False
        err = SendCommand("getProperty", "12", stav)
        If err <> _NO_ERROR Then Return err
        Dim value As String = stav.Split(CONST_Command_HT)(1)
        Select Case value
            Case "0" ' FP_CV_CLOSED=0... cover closed
                pJeOtvorene = False
            Case "1" ' FP_CV_OPENED=1...Cover opened
                pJeOtvorene = True
            Case Else
                Return _ERROR
        End Select
        Return _NO_ERROR
    End Function

    ''' <summary>
    ''' Reads property 13 the same way GetCoverOpen reads property 12; values other than "0" and "1"
    ''' return _ERROR with p_recIsEmpty False.
    ''' </summary>
    Private Function GetRecEmpty(ByRef p_recIsEmpty As Boolean) As Integer
        Dim err As Integer
        Dim stav As String = String.Empty
        p_recIsEmpty = False
        err = SendCommand("getProperty", "13", stav)
        If err <> _NO_ERROR Then Return err
        Dim value As String = stav.Split(CONST_Command_HT)(1)
        Select Case value
            Case "0" ' FP_PES_PAPER_OK=0... paper ok
                p_recIsEmpty = False
            Case "1" ' FP_PES_PAPER_END=1... paper end
                p_recIsEmpty = True
            Case Else
                Return _ERROR
        End Select
        Return _NO_ERROR
    End Function

    ''' <summary>
    ''' The cover is checked first and the paper only when the cover is closed, so at most one
    ''' message appears. A communication error in either read returns False without any dialog, and
    ''' every caller then aborts its operation.
    ''' </summary>
    Private Function TestTlaciarnePredTlacou() As Boolean
        ' Vráti len TRUE, ak je tlačiareň teraz v poriadku a je pripravená na tlač
        Dim ErrCode As Integer
        Dim openedCover As Boolean
        Dim recEmpty As Boolean
        ErrCode = GetCoverOpen(openedCover)
        If ErrCode <> _NO_ERROR Then
            Return False
        End If
        If openedCover Then
            MBx(ChybaOtvorenyKryt)
            Return False
        Else
            ErrCode = GetRecEmpty(recEmpty)
            If ErrCode <> _NO_ERROR Then
                Return False
            Else
                If recEmpty Then
                    MBx(ChybaPapier)
                    Return False
                Else
                    Return True
                End If
            End If
        End If
    End Function

    ''' <summary>
    ''' Sends resetPrinter and, when it succeeds, reapplies the font attribute through SetTotalBold.
    ''' Only the reset's own result is returned. Inicializacia, BeginFiscal, EndFiscalReceipt and
    ''' the non-idle checks before printing all rely on it.
    ''' </summary>
    Private Function ResetFiscalPrinter() As Integer
        Dim err As Integer
        Dim Odpoved As String = String.Empty
        err = SendCommand("resetPrinter", "", Odpoved)
        If err <> _NO_ERROR Then Return err
        err = SetTotalBold()
        Return _NO_ERROR
    End Function

    ''' <summary>
    ''' Called only from ResetFiscalPrinter, so this attribute is set again after every reset.
    ''' </summary>
    Private Function SetTotalBold() As Integer
        Dim err As Integer
        Dim Odpoved As String = String.Empty
        err = SendCommand("setFontAttribute", "16" & CONST_Command_HT & "0" & CONST_Command_HT & "8", Odpoved)
        If err <> _NO_ERROR Then Return err
        Return _NO_ERROR
    End Function

    ''' <summary>
    ''' Compares the printer clock with the PC clock. It returns False, after a warning, only when
    ''' the calendar dates differ. Read failures and unparsed replies return True, so they never
    ''' block an operation. On the same date, a gap of an hour or more only warns: printer 10:00
    ''' against PC 11:05 is 3900 seconds, which shows the warning and still returns True.
    ''' </summary>
    Private Function TestDatumJeRozdiel() As Boolean
        Dim NastaveneDatum As Date
        Dim AktualneDatum As Date = Now
        If Not GetDate(eDatumTyp.Aktualny, NastaveneDatum) Then ' zlyhalo načítanie z tlačiarne
            Return True
        End If
        If NastaveneDatum = Nothing Then ' neodpovedala
            Return True
        End If
        If NastaveneDatum.Date <> AktualneDatum.Date Then
            MBv(String.Format("Nastavený dátum v {0} ({1}.{2}.{3}) a v počítači ({4}.{5}.{6}) je rozdielny!", Nazov, NastaveneDatum.Day, NastaveneDatum.Month, NastaveneDatum.Year, AktualneDatum.Day, AktualneDatum.Month, AktualneDatum.Year), "", "Bez opravy dátumu nie sú povolené ďalšie operácie.")
            Return False
        End If
        If Math.Abs((NastaveneDatum - AktualneDatum).TotalSeconds) >= 3600 Then
            MBv(String.Format("Rozdiel medzi nastaveným časom v {0} a časom v počítači je viac ako hodina!", Nazov))
        End If
        Return True
    End Function

    ''' <summary>
    ''' Compares only the date parts of the printer's current date and the start of its business
    ''' day. JePotrebnaDU is True when the current date is later, and JePosunutyDatum when it is
    ''' earlier. A closed day, failed reads and unparsed dates all give False, so the check never
    ''' blocks on missing data.
    ''' </summary>
    Private Function JeKontrolaDatumovChyba(ByVal p_Typ As eKontrolaDatumov) As Boolean
        Dim AktualneDatum As Date
        Dim ZaciatokObchodnehoDna As Date
        Dim ret As Boolean = False

        If DayOpened() = False Then
            Return False
        End If
        If GetDate(eDatumTyp.Aktualny, AktualneDatum) = False Then
            Return False
        End If
        If GetDate(eDatumTyp.ZaciatokObchodnehoDna, ZaciatokObchodnehoDna) = False Then
            Return False
        End If
        If AktualneDatum = Nothing Or ZaciatokObchodnehoDna = Nothing Then
            Return False
        End If

        Select Case p_Typ
            Case Is = eKontrolaDatumov.JePotrebnaDU
                If AktualneDatum.Date > ZaciatokObchodnehoDna.Date Then ret = True
            Case Is = eKontrolaDatumov.JePosunutyDatum
                If AktualneDatum.Date < ZaciatokObchodnehoDna.Date Then ret = True
        End Select

        Return ret
    End Function

    ''' <summary>
    ''' Asks the printer for a pending firmware request. The reply fields are the update flag, the
    ''' firmware version, the second version string and the deferrable flag; a reply with fewer
    ''' fields makes the Try fall back to no update. When the user accepts, the update starts only
    ''' if the business day is closed. When the user declines and the request is deferrable, it is
    ''' deferred with parameter 12, and a failed deferral is reported.
    ''' </summary>
    Private Sub TestAktualizaciaFirmware()
        Dim response As String = String.Empty
        Dim err As Integer
        Dim aFirmwareVersion As String = String.Empty
        Dim aCHDUVersion As String = String.Empty
        Dim aDeferable As Boolean
        Dim aFirmwareUpdate As Boolean
        err = SendCommand("getFirmwareUpdateRequest", "", response)
        If err <> _NO_ERROR Then
            Exit Sub
        End If
        Try
            aFirmwareUpdate = response.Split(CONST_Command_HT)(0) = "1"
            aFirmwareVersion = response.Split(CONST_Command_HT)(1)
            aCHDUVersion = response.Split(CONST_Command_HT)(2)
            aDeferable = response.Split(CONST_Command_HT)(3) = "1"
        Catch ex As Exception
            aFirmwareUpdate = False
        End Try
        If Not aFirmwareUpdate Then
            Exit Sub
        End If
        If MessageBox.Show(String.Format("Je dostupná aktualizácia firmware!{0}Verzia FP: ""{1}"", Verzia CHDÚ: ""{2}"".{3}{4}Spustiť aktualizáciu firmware teraz?", vbNewLine, aFirmwareVersion, aCHDUVersion, vbNewLine, vbNewLine), Nazov, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
            If DayOpened() = True Then
                MBv("Pred aktualizáciou firmware je potrebné vykonať dennú uzávierku!")
            Else
                err = SendCommand("updateFirmware", "", response)
                MBi("Aktualizácia firmware bola spustená.", "Skontrolujte prosím display zariadenia.")
            End If
        Else
            If aDeferable = True Then
                err = SendCommand("deferFirmwareUpdateRequest", "12", response)
                If err <> _NO_ERROR Then
                    MBv("Odloženie aktualizácie firmware bolo neúspešné!")
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Returns the UID of the last registered receipt. GetLastRegisteredReceiptInfo clears its
    ''' outputs before querying, so a failed query gives an empty string.
    ''' </summary>
    Public Function VratParagonUID() As String
        Dim err As Integer
        Dim oCislo As Integer
        Dim oDatum As Date
        Dim oRegistrationState As FM.eStavRegistracie
        Dim oUID As String = String.Empty
        Dim oOkp As String = String.Empty
        Dim oPkp As String = String.Empty
        Dim oKodChyby As Integer
        Dim oPopisChyby As String = String.Empty
        err = GetLastRegisteredReceiptInfo(oDatum, oCislo, oRegistrationState, oUID, oOkp, oPkp, oKodChyby, oPopisChyby)
        Return oUID
    End Function

    ''' <summary>
    ''' Number of the last registered receipt, or 0 when the query fails. PrintFiscalReceipt calls
    ''' it after closing to learn the number the printer actually assigned.
    ''' </summary>
    Private Function VratPosledne_ParagonCislo() As Integer
        Dim err As Integer
        Dim oCislo As Integer
        Dim oDatum As Date
        Dim oRegistrationState As FM.eStavRegistracie
        Dim oUID As String = String.Empty
        Dim oOkp As String = String.Empty
        Dim oPkp As String = String.Empty
        Dim oKodChyby As Integer
        Dim oPopisChyby As String = String.Empty
        err = GetLastRegisteredReceiptInfo(oDatum, oCislo, oRegistrationState, oUID, oOkp, oPkp, oKodChyby, oPopisChyby)
        Return oCislo
    End Function

    ''' <summary>
    ''' Predicts the next receipt number from the last registered receipt and refreshes the DU
    ''' number. A failed query is treated as no previous receipt, with date Nothing, so numbering
    ''' restarts at 1.
    ''' </summary>
    Private Sub NacitajBuduce_ParagonCislo_CisloDU()
        Dim err As Integer
        Dim oCislo As Integer
        Dim oDatum As Date
        Dim oRegistrationState As FM.eStavRegistracie
        Dim oUID As String = String.Empty
        Dim oOkp As String = String.Empty
        Dim oPkp As String = String.Empty
        Dim oKodChyby As Integer
        Dim oPopisChyby As String = String.Empty
        err = GetLastRegisteredReceiptInfo(oDatum, oCislo, oRegistrationState, oUID, oOkp, oPkp, oKodChyby, oPopisChyby)
        If err <> _NO_ERROR Then
            oCislo = 0
            oDatum = Nothing
        End If
        NacitajBuduce_ParagonCislo_CisloDU_Core(oCislo, oDatum)
    End Sub

    ''' <summary>
    ''' A last document from another month or year restarts the numbering: with last number 57 and a
    ''' last date in the previous month, the next number is 1 instead of 58. Nothing has year 1,
    ''' which never matches the current year, so a missing date also gives 1.
    ''' </summary>
    Private Sub NacitajBuduce_ParagonCislo_CisloDU_Core(ByVal pPosledneCislo As Integer, ByVal pPoslednyDokladDatum As Date)
        If pPoslednyDokladDatum.Year <> Now.Year Or pPoslednyDokladDatum.Month <> Now.Month Then
            pPosledneCislo = 0
        End If
        _Paragon_Cislo = pPosledneCislo + 1
        _Paragon_CisloDU = VratBuduce_CisloDU()
    End Sub

    ''' <summary>
    ''' Starts from the current month and day as a four-digit number: month 11 and day 4 format as
    ''' "1104" and become 1104. When DU.txt exists under CestaHDD and its digits parse to a positive
    ''' number, that number wins; this is how ZapisBuduce_CisloDU carries the sequence across
    ''' closings.
    ''' </summary>
    Private Function VratBuduce_CisloDU() As Integer
        Dim CisloDU As Integer = Convert.ToInt32(String.Format("{0:00}{1:00}", Now.Month, Now.Day))
        Dim CisloDU_SUBOR As FileInfo = New FileInfo(Path.Combine(CestaHDD, "DU.txt"))
        If CisloDU_SUBOR.Exists Then
            Dim tmp As String
            Dim pomCisloDU As Integer
            tmp = Ostatne.FileToStr(CisloDU_SUBOR.FullName)
            tmp = Ostatne.IbaCisla(tmp)
            If Integer.TryParse(tmp, pomCisloDU) Then
                If pomCisloDU > 0 Then
                    CisloDU = pomCisloDU
                End If
            End If
        End If
        Return CisloDU
    End Function

    ''' <summary>
    ''' Writes Paragon_CisloDU + 1 to DU.txt, replacing the old content. UzavierkaDenna calls it
    ''' after a successful Z report and then reloads, so Paragon_CisloDU picks up the new value.
    ''' Paragon_CisloDU must already be loaded, or 0 + 1 is written.
    ''' </summary>
    Private Sub ZapisBuduce_CisloDU()
        Dim tmp As String
        Dim CisloDU As Integer = Paragon_CisloDU + 1
        Dim Subor As FileInfo = New FileInfo(Path.Combine(CestaHDD, "DU.txt"))
        tmp = CisloDU.ToString
        Ostatne.StrToFile(tmp, Subor.FullName, False)
    End Sub

    ''' <summary>
    ''' Sends getData with the alias and a trailing 0. Unlike GetProperty, the value here is the
    ''' first reply field.
    ''' </summary>
    Private Function GetData(ByVal pAlias As Integer, ByRef pNavrat As String) As Integer
        Dim err As Integer
        Dim Odpoved As String = String.Empty
        pNavrat = String.Empty
        err = SendCommand("getData", pAlias & CONST_Command_HT & "0", Odpoved)
        If err <> _NO_ERROR Then
            Return err
        End If
        pNavrat = Odpoved.Split(CONST_Command_HT)(0)
        Return _NO_ERROR
    End Function

    ''' <summary>
    ''' Sends the alias, the VAT index and 0 as three parameters and returns the first reply field.
    ''' </summary>
    Private Function GetCounter(ByVal pAlias As Integer, ByVal pDPH As Integer, ByRef pNavrat As String) As Integer
        Dim err As Integer
        Dim Odpoved As String = String.Empty
        pNavrat = String.Empty
        err = SendCommand("getCounter", pAlias & CONST_Command_HT & pDPH & CONST_Command_HT & "0", Odpoved)
        If err <> _NO_ERROR Then
            Return err
        End If
        pNavrat = Odpoved.Split(CONST_Command_HT)(0)
        Return _NO_ERROR
    End Function

    ''' <summary>
    ''' The alias is the last of three parameters, after 1 and 0. The first reply field is returned
    ''' as text for the caller to parse.
    ''' </summary>
    Private Function GetTotalizer(ByVal pAlias As Integer, ByRef pNavrat As String) As Integer
        Dim err As Integer
        Dim Odpoved As String = String.Empty
        pNavrat = String.Empty
        err = SendCommand("getTotalizer", "1" & CONST_Command_HT & "0" & CONST_Command_HT & pAlias, Odpoved)
        If err <> _NO_ERROR Then
            Return err
        End If
        pNavrat = Odpoved.Split(CONST_Command_HT)(0)
        Return _NO_ERROR
    End Function

    ''' <summary>
    ''' pAktivna becomes True only when the reply has exactly six fields and the sixth is "1". Any
    ''' other shape leaves it False while still returning _NO_ERROR.
    ''' </summary>
    Private Function GetInspectionRequest(ByVal pTypServisu As Integer, ByRef pAktivna As Boolean) As Integer
        Dim err As Integer
        Dim Odpoved As String = String.Empty
        pAktivna = False
        err = SendCommand("gIR", pTypServisu.ToString, Odpoved)
        If err <> _NO_ERROR Then
            Return err
        End If
        If Odpoved.Split(CONST_Command_HT).Length = 6 Then
            pAktivna = Odpoved.Split(CONST_Command_HT)(5) = "1"
        End If
        Return _NO_ERROR
    End Function

    ''' <summary>
    ''' Acknowledges the request of the same type; ServisnyZasahKontrola calls it right after
    ''' showing the matching message.
    ''' </summary>
    Private Function AffirmInspectionRequest(ByVal pTypServisu As Integer) As Integer
        Dim err As Integer
        Dim Odpoved As String = String.Empty
        err = SendCommand("aIR", pTypServisu.ToString, Odpoved)
        If err <> _NO_ERROR Then
            Return err
        End If
        Return _NO_ERROR
    End Function

    ''' <summary>
    ''' The result is the transaction ID of receipts, invoice payments and cash documents, and
    ''' GetTransactionStatus later asks about it, so a receipt keeps its ID from BeginFiscal to the
    ''' status check. The GUID and random file name texts are repeated three times before the
    ''' Ostatne.IbaPismena filter, which gives the filter more characters before Left keeps at most
    ''' six of them.
    ''' </summary>
    Private Function VratUnikatneID16() As String
        ' Prvých 6 musia byť HEX čísla
        ' Ďalších 6 môže byť znak alebo číslo: a-z A-Z 0-9
        ' Ďalšie 4 môžu byť znak... bez obmedzenia - od @ (64) 0(48) A(65) až po asi koniec... 127
        ' 16 znakov
        Dim ID1 As String
        Dim ID2 As String
        Dim ID3 As String
        ID1 = Left(Ostatne.IbaPismena(String.Format("{0}{0}{0}", System.Guid.NewGuid())).ToUpper, 6)
        ID2 = Left(Ostatne.IbaPismena(String.Format("{0}{0}{0}", Path.GetRandomFileName)).ToUpper, 6)
        ID3 = ""
        ' The last four characters come from VratNahodnePismeno, one call each.
        For i = 1 To 4
            ID3 = ID3 & VratNahodnePismeno()
        Next
        Return String.Format("{0}{1}{2}", ID1, ID2, ID3)
    End Function

    ''' <summary>
    ''' Rnd() lies in [0, 1), so Rnd() * 25 is below 25 and CInt rounds it to a value from 0 to 25,
    ''' giving A (65) through Z (90). Randomize reseeds from the system timer on every call.
    ''' </summary>
    Private Function VratNahodnePismeno() As String
        Randomize()
        Return Chr(CInt(Rnd() * 25) + 65)
    End Function

    ''' <summary>
    ''' Scales to whole units of 10 to the power pPocetDesatin and truncates toward zero: 12.3456
    ''' with 3 gives 12345.6 and then 12345, and -1.2345 gives -1234. A scaled value outside the
    ''' Int32 range makes Convert.ToInt32 throw OverflowException.
    ''' </summary>
    Private Function FormatDecimalToInt(ByVal pCislo As Decimal, ByVal pPocetDesatin As Integer) As Integer
        Return Convert.ToInt32(Math.Truncate(pCislo * CDec(10 ^ pPocetDesatin)))
    End Function

    ''' <summary>
    ''' Always four decimals with a dot, whatever the current culture: 1.5 gives "1.5000" and
    ''' 2.34567 gives "2.3457". The text commands such as printRecCash and
    ''' printRecAdvancePaymentDeduct expect amounts in this form.
    ''' </summary>
    Private Function FormatDecimalToString(ByVal p_imputNumber As Decimal) As String
        Return p_imputNumber.ToString("0.0000", System.Globalization.CultureInfo.InvariantCulture)
    End Function

    ''' <summary>
    ''' Converts price, quantity and unit price to thousandths, so quantity 1.5 is sent as 1500. VAT
    ''' ID 3 sends 0 as the special regulation and every other ID sends -1. The pre and post line
    ''' arguments are always sent empty.
    ''' </summary>
    Private Function SaleItem(ByVal p_type As Integer, ByVal p_itemName As String, ByVal p_price As Decimal, ByVal p_quantity As Decimal, ByVal p_vatId As Integer, ByVal p_unitPrice As Decimal, ByVal p_unitName As String, ByVal p_Referencia As String) As Integer
        Dim err As Integer
        Dim DphNula As Integer = -1
        If p_vatId = 3 Then
            DphNula = 0
        End If
        err = _EFox_SaleItemNum(Handle, p_type, p_itemName, FormatDecimalToInt(p_price, 3), FormatDecimalToInt(p_quantity, 3), p_vatId, DphNula, FormatDecimalToInt(p_unitPrice, 3), p_unitName, p_Referencia, String.Empty, String.Empty)
        If err <> _NO_ERROR Then
            Return err
        End If
        Return _NO_ERROR
    End Function

    ''' <summary>
    ''' Uses the same VAT ID 3 rule as SaleItem. The value is sent in thousandths: a discount of 0.5
    ''' is sent as 500.
    ''' </summary>
    Private Function ItemAdjust(ByVal p_type As Integer, ByVal p_description As String, ByVal p_value As Decimal, ByVal p_vatId As Integer) As Integer
        Dim err As Integer
        Dim DphNula As Integer = -1

        If p_vatId = 3 Then
            DphNula = 0
        End If

        err = _EFox_ItemAdjustNum(Handle, p_type, p_description, FormatDecimalToInt(p_value, 3), p_vatId, DphNula, String.Empty, String.Empty)

        If err <> _NO_ERROR Then Return err
        Return _NO_ERROR
    End Function

    ''' <summary>
    ''' Goes through SendCommand instead of a DLL entry point. The parameters are name, price with
    ''' four decimals, VAT ID, the VAT-3 marker "0" (empty for other IDs) and two empty fields. For
    ''' name Z, price 10 and VAT ID 1 the text is Z TAB 10.0000 TAB 1 TAB TAB TAB.
    ''' </summary>
    Private Function ItemDeduct(ByVal p_itemName As String, ByVal p_price As Decimal, ByVal p_vatId As Integer) As Integer
        Dim err As Integer
        Dim responseData As String = String.Empty
        Dim vatNula As String = String.Empty
        If p_vatId = 3 Then
            vatNula = 0.ToString
        End If
        err = SendCommand("printRecAdvancePaymentDeduct", p_itemName & CONST_Command_HT & FormatDecimalToString(p_price) & CONST_Command_HT & p_vatId & CONST_Command_HT & vatNula & CONST_Command_HT & CONST_Command_HT, responseData)
        If err <> _NO_ERROR Then
            Return err
        End If
        Return _NO_ERROR
    End Function

    Private Function PrintRecMessage(ByVal pMsgType As Integer, ByVal pMessage As String) As Integer
        Dim err As Integer
        err = _EFox_PrintRecMessage(Handle, pMsgType, pMessage)
        If err <> _NO_ERROR Then Return err
        Return _NO_ERROR
    End Function

    ''' <summary>
    ''' Both amounts are sent in thousandths: total 12.34 and tendered 12.35 become 12340 and 12350.
    ''' </summary>
    Private Function Payment(ByVal p_totalValue As Decimal, ByVal p_paymentValue As Decimal, ByVal p_paymentTyp As Integer, ByVal p_preLine As String, ByVal p_posLine As String) As Integer
        Dim err As Integer
        err = _EFox_PaymentIdNum(Handle, FormatDecimalToInt(p_totalValue, 3), FormatDecimalToInt(p_paymentValue, 3), p_paymentTyp, p_preLine, p_posLine)
        If err <> _NO_ERROR Then Return err
        Return _NO_ERROR
    End Function

    ''' <summary>
    ''' For example, "A" CR LF "B" splits into "A" and LF "B", and removing LF leaves "A" and "B".
    ''' Each line is passed through Ostatne.IbaPovoleneZnaky, cut to SirkaTlace characters and
    ''' printed with message type 2. Null or empty input returns True without printing.
    ''' </summary>
    Private Function PridajTextoveRiadky(ByVal pText As String) As Boolean
        ' Vstup je text ktory môže obsahovať CR, LF, TAB
        ' Text musí byť rozdelený na riadky, LF a TAB musia byť odstránené, prazdne riadky vynechane
        ' Každý riadok sa pridá ako text pomocou požiadavky PrintRecMessage(c, txt)
        ' Ak nastane chyba vráti FALSE
        If String.IsNullOrEmpty(pText) Then Return True
        pText = pText.Trim
        Dim err As Integer
        Dim Txt As String
        Dim lines() As String = pText.Split(vbCr)
        For Each line As String In lines
            Txt = line.Replace(CONST_Command_NL, "")
            Txt = Ostatne.IbaPovoleneZnaky(Txt)
            If Txt.Length > SirkaTlace Then Txt = Left(Txt, SirkaTlace)
            If Not String.IsNullOrEmpty(Txt.Trim) Then
                err = PrintRecMessage(2, Txt)
                If err <> _NO_ERROR Then
                    Return False
                End If
            End If
        Next
        Return True
    End Function

    ''' <summary>
    ''' Reads ErrorExtension and ErrorString from the printer and shows them together with the
    ''' failing step and code. If either read fails, nothing is shown, so the caller's failure can
    ''' pass without a dialog.
    ''' </summary>
    Private Sub ZobrazLastError(ByVal pPrikaz As String, ByVal pChyba As Integer)
        Dim pErrorExtension As String = String.Empty
        Dim pError As String = String.Empty
        If GetProperty("ErrorExtension", pErrorExtension) <> _NO_ERROR Then
            Exit Sub
        End If
        If GetProperty("ErrorString", pError) <> _NO_ERROR Then
            Exit Sub
        End If
        MBx("Počas komunikácie došlo ku chybe!", String.Format("Príkaz: {0}, kód chyby: {1} ({2}).", pPrikaz, pChyba, pErrorExtension), pError)
    End Sub

    Private Function PrintRecTotal(ByVal p_Celkom As Decimal, ByVal p_CelkomZaokruhlene As Decimal, ByVal pPlatidlo As Integer) As Integer
        Dim err As Integer
        Dim Navrat As String = String.Empty
        err = SendCommand("printRecTotal", FormatDecimalToString(p_Celkom) & CONST_Command_HT & FormatDecimalToString(p_CelkomZaokruhlene) & CONST_Command_HT & pPlatidlo.ToString & CONST_Command_HT & CONST_Command_HT, Navrat)
        If err <> _NO_ERROR Then Return err
        Return _NO_ERROR
    End Function

    Private Function PrintRecTotalChange(ByVal p_Celkom As Decimal, ByVal p_Vydavok As Decimal, ByVal pPlatidlo As Integer) As Integer
        Dim err As Integer
        Dim Navrat As String = String.Empty
        err = SendCommand("printRecTotalChange", FormatDecimalToString(p_Celkom) & CONST_Command_HT & FormatDecimalToString(p_Vydavok) & CONST_Command_HT & pPlatidlo.ToString & CONST_Command_HT & CONST_Command_HT, Navrat)
        If err <> _NO_ERROR Then Return err
        Return _NO_ERROR
    End Function

    ''' <summary>
    ''' Prints the whole Paragon as one fiscal document. It checks that split tenders cover the
    ''' total, turns the header logo on, opens the receipt under the receipt ID, prints the header
    ''' lines and a type-4 message, then each item according to its type followed by its note, then
    ''' the payments, the seller and footer text. It closes the receipt and reads back the number
    ''' the printer assigned. Any printer error shows ZobrazLastError and returns False with
    ''' pSkutocneCislo still 0.
    ''' </summary>
    Private Function PrintFiscalReceipt(ByVal p_IdFa As String, ByVal p_Hlavicka As String, ByVal p_Pata As String, ByVal p_Predavac As String, ByRef pSkutocneCislo As Integer) As Boolean
        ' tlač bločku
        Dim vystup As Boolean = True
        Dim err As Integer
        Dim Txt As String
        Dim Pocet As Decimal
        Dim Cena As Decimal
        Dim ECena As String
        Dim EDecimal As Decimal
        Dim MJ As String
        Dim DphId As Integer
        Dim DphSkupina As Integer = 1
        Dim Referencia As String
        Dim Storno As Boolean
        Dim pPriloha As String
        pSkutocneCislo = 0

        ' The coverage check applies only when split tenders were used; otherwise the payment step
        ' below pays the whole total with tender 1.
        If Paragon.Platidla.Pouzite Then
            If Paragon.Platidla.JeSucetOK = False Then
                MBx("PrintFiscalReceipt: súčet platidiel nie je dostatočný!")
                Return False
            End If
        End If

        TlaceneLogoZapnut()

        err = BeginFiscal(p_IdFa, eDokladTyp.Blocek)

        If err <> _NO_ERROR Then
            ZobrazLastError("BeginFiscal", err)
            Return False
        End If

        If PridajTextoveRiadky(p_Hlavicka) = False Then Return False
        err = PrintRecMessage(4, "")
        If err <> _NO_ERROR Then Return False

        ' Item names are filtered and cut to the print width. Amounts stay decimal here and are
        ' scaled to thousandths inside SaleItem or ItemAdjust.
        For Each Pol As Paragon.Polozka In Paragon.Polozky
            Txt = Ostatne.IbaPovoleneZnaky(Pol.Nazov)
            If Txt.Length > SirkaTlace Then Txt = Left(Txt, SirkaTlace)
            Cena = Pol.CenaSpolu
            Pocet = Pol.Mnozstvo
            ECena = Ostatne.Num2Str(Pol.CenaJednotkova, 2, 4)
            EDecimal = Pol.CenaJednotkova
            MJ = Ostatne.IbaPovoleneZnaky(Pol.MJ)

            ' A unit name that starts with a digit is dropped when the formatted unit price
            ' contains a dot. Whatever remains is cut to three characters, so "pcs5" becomes
            ' "pcs".
            If MJ.Length > 0 Then If Char.IsDigit(Left(MJ, 1)) And ECena.Contains(".") = True Then MJ = ""
            MJ = Left(MJ, 3)
            DphId = Pol.DphId
            ' When PlatcaDane reports False, every line is sent with VAT ID 3, which SaleItem and
            ' ItemAdjust also mark with special regulation 0.
            If PlatcaDane() = False Then DphId = 3
            Storno = True
            Referencia = Pol.ReferenciaVratenie

            ' Storno, returned-package and correction lines all use item type 3. They differ only
            ' in the reference: the item's stored return reference, an empty string, or the
            ' receipt number followed by the DU number, so receipt 12 with DU number 1104 gives
            ' "121104".
            Select Case Pol.Typ
                Case ePolozkaTyp.Normalna
                    err = SaleItem(TT_SALE, Txt, Cena, Pocet, DphId, EDecimal, MJ, Nothing)
                    If err <> _NO_ERROR Then
                        ZobrazLastError("SaleItem-Normalna", err)
                        Return False
                    End If
                Case ePolozkaTyp.Zlava
                    err = ItemAdjust(1, Txt, Cena, DphId)
                    If err <> _NO_ERROR Then
                        ZobrazLastError("ItemAdjust-Zlava", err)
                        Return False
                    End If
                Case ePolozkaTyp.Prirazka
                    err = ItemAdjust(2, Txt, Cena, DphId)
                    If err <> _NO_ERROR Then
                        ZobrazLastError("ItemAdjust-Prirazka", err)
                        Return False
                    End If
                Case ePolozkaTyp.Storno
                    err = SaleItem(3, Txt, Cena, Pocet, DphId, EDecimal, MJ, Referencia)
                    If err <> _NO_ERROR Then
                        ZobrazLastError("SaleItem-Storno", err)
                        Return False
                    End If
                Case ePolozkaTyp.ObalVratenie
                    err = SaleItem(3, Txt, Cena, Pocet, DphId, EDecimal, MJ, "")
                    If err <> _NO_ERROR Then
                        ZobrazLastError("SaleItem-ObalVratenie", err)
                        Return False
                    End If
                Case ePolozkaTyp.OpravaPriBlokovani
                    pPriloha = String.Format("{0}{1}", Paragon_Cislo, Paragon_CisloDU)
                    err = SaleItem(3, Txt, Cena, Pocet, DphId, EDecimal, MJ, pPriloha)
                    If err <> _NO_ERROR Then
                        ZobrazLastError("SaleItem-OpravaPriBlokovani", err)
                        Return False
                    End If
                ' Negative items reuse adjustment type 1, the same as discounts.
                Case ePolozkaTyp.Zaporna
                    err = ItemAdjust(1, Txt, Cena, DphId)
                    If err <> _NO_ERROR Then
                        ZobrazLastError("ItemAdjust-Zaporna", err)
                        Return False
                    End If
                Case ePolozkaTyp.ObalPredaj
                    err = SaleItem(TT_SALE, Txt, Cena, Pocet, DphId, EDecimal, MJ, "")
                    If err <> _NO_ERROR Then
                        ZobrazLastError("SaleItem-ObalPredaj", err)
                        Return False
                    End If
                ' Note items print text only: the name is sent through PridajTextoveRiadky and no
                ' sale is registered.
                Case ePolozkaTyp.Poznamka
                    If PridajTextoveRiadky(Pol.Nazov) = False Then Return False
                ' Advance payment items go through ItemDeduct, a text command, instead of a sale
                ' line.
                Case ePolozkaTyp.Zaloha
                    err = ItemDeduct(Txt, Cena, DphId)
                    If err <> _NO_ERROR Then
                        ZobrazLastError("SaleItem-Zaloha", err)
                        Return False
                    End If
            End Select
            ' Each item's own note follows its line, so a failing note stops the receipt after
            ' that item.
            If PridajTextoveRiadky(Pol.Poznamka) = False Then Return False
        Next

        ' With five-cent rounding active and split tenders, each tender pays its rounded amount
        ' under its own type against the receipt total. With a single tender, tender 1 pays the
        ' total rounded by Ostatne.RoundNaPatCentov. Without rounding, tender 1 pays the exact
        ' total.
        If JeZaokruhlovanieNaPatCentov Then
            If Paragon.Platidla.Pouzite Then
                For Each Platidlo In Paragon.Platidla.Zoznam
                    err = Payment(Paragon.SumaCelkom, Platidlo.CiastkaNaPatCentov, Platidlo.Typ, "", "")
                    If err <> _NO_ERROR Then
                        ZobrazLastError("Payment cyklus", err)
                        Return False
                    End If
                Next
            Else
                err = Payment(Paragon.SumaCelkom, Ostatne.RoundNaPatCentov(Paragon.SumaCelkom), 1, "", "")
                If err <> _NO_ERROR Then
                    ZobrazLastError("Payment", err)
                    Return False
                End If
            End If
        Else
            err = Payment(Paragon.SumaCelkom, Paragon.SumaCelkom, 1, "", "")
            If err <> _NO_ERROR Then
                ZobrazLastError("Payment", err)
                Return False
            End If
        End If

        If PridajTextoveRiadky(p_Predavac) = False Then Return False
        If PridajTextoveRiadky(p_Pata) = False Then Return False

        ' EndFiscalReceipt retries up to ten times with printer resets in between before returning
        ' a failure.
        err = EndFiscalReceipt()
        If err <> _NO_ERROR Then
            ZobrazLastError("EndFiscalReceipt", err)
            Return False
        End If

        ' ParagonUzatvorit copies this number into Paragon_Cislo when it is above 0, replacing the
        ' predicted number.
        pSkutocneCislo = VratPosledne_ParagonCislo()
        TlaceneLogoVypnut()
        Return vystup
    End Function

    ''' <summary>
    ''' Maps the document kind to receipt type 1, 3, 4 or 5; Nedefinovany returns _ERROR without
    ''' contacting the printer. Codes 224, 231, 236 and 411 show their message and return at once.
    ''' Codes 601 to 605 show a warning, reset the printer and retry: the counter check allows
    ''' retries up to the fourth, so a lasting 60x error makes five BeginReceipt calls in all. Any
    ''' other code ends the loop after the first call and is returned.
    ''' </summary>
    Private Function BeginFiscal(ByVal pTransactionId As String, ByVal pTyp As eDokladTyp) As Integer
        Dim err As Integer
        Dim counter As Integer
        Dim vycisti As Integer
        Dim Vykonaj As Boolean = True
        Dim iTyp As Integer
        Select Case pTyp
            Case eDokladTyp.Blocek
                iTyp = 1
            Case eDokladTyp.Vklad
                iTyp = 3
            Case eDokladTyp.Vyber
                iTyp = 4
            Case eDokladTyp.UhradaFa
                iTyp = 5
            Case Else
                iTyp = 0
        End Select
        If iTyp = 0 Then Return _ERROR

        err = _EFox_BeginReceipt(Handle, iTyp, 1, pTransactionId)
        ' Vykonaj is cleared at the start of each pass and set again only when
        ' BeginFiscalSpracujChybu recognises the code, so an unrecognised code leaves the loop
        ' after one pass.
        While err <> _NO_ERROR AndAlso Vykonaj = True
            Vykonaj = False
            counter = counter + 1
            If err = 224 Then
                MBx("Je potrebné spustiť dennú uzávierku!")
                Return err
            End If
            If err = 231 Then
                MBx("Bola aktivovaná požiadavka na aktualizáciu firmware!", "Je potrebný reštart aplikácie.")
                Return err
            End If
            If err = 236 Then
                MBx("Platnosť certifikátu vypršala, alebo ešte nezačal platiť!", "Je potrebné aktualizovať autentifikačné údaje.")
                Return err
            End If
            If err = 411 Then
                MBx("Nie je aktivovaná licencia pre nastavenie nových sadzieb DPH!", "Skontrolujte si stav Vašich licencií na cloude mojakasa.sk.")
                Return err
            End If
            If BeginFiscalSpracujChybu(err) = True Then
                Vykonaj = counter <= 3
                vycisti = ResetFiscalPrinter()
                err = _EFox_BeginReceipt(Handle, iTyp, 1, pTransactionId)
            End If
        End While
        If err <> _NO_ERROR Then
            Return err
        End If
        Return _NO_ERROR
    End Function

    ''' <summary>
    ''' Returns True only for 601 to 605, after a warning that names the BeginReceipt code. Any
    ''' other code returns False without a message and so ends the retry loop in BeginFiscal.
    ''' </summary>
    Private Function BeginFiscalSpracujChybu(ByVal pChyba As Integer) As Boolean
        Dim ret As Boolean
        Dim mb As String = String.Empty
        Select Case pChyba
            Case 601
                mb = "Nastala chyba komunikácie s CHDÚ."
            Case 602
                mb = "CHDÚ je zaneprázdnené, operáciu teraz nie je možné vykonať."
            Case 603
                mb = "Pri práci s CHDÚ vznikla interná chyba."
            Case 604
                mb = "Doklad bol zamietnutý serverom eKASA."
            Case 605
                mb = "Nedostatok miesta pre uloženie kópie dokladu. Bol dosiahnutý maximálny možný počet vytlačených riadkov na jeden doklad. Doklad už nie je možné riadne dokončiť."
        End Select
        If String.IsNullOrEmpty(mb) = False Then
            MBv(mb, String.Format("BeginReceipt, kód chyby: {0}.", pChyba))
            ret = True
        End If
        Return ret
    End Function

    ''' <summary>
    ''' Tries to close up to ten times. After each failure the printer is reset, and when the reset
    ''' itself returns 226 the loop waits 250 ms before the next attempt. If all ten attempts fail,
    ''' the last failure code is returned. Inicializacia also calls it to finish a receipt left open
    ''' in state 4.
    ''' </summary>
    Private Function EndFiscalReceipt() As Integer
        Dim err As Integer
        Dim counter As Integer
        Dim vycisti As Integer
        Do
            counter += 1
            err = _EFox_EndFiscalReceipt(Handle, True)
            If err <> _NO_ERROR Then
                vycisti = ResetFiscalPrinter()
                If vycisti = 226 Then Threading.Thread.Sleep(250)
            End If
        Loop Until err = _NO_ERROR Or counter >= 10
        If err <> _NO_ERROR Then Return err
        Return _NO_ERROR
    End Function

    Private Function EndFiscalReceiptOld(ByVal pSeparation As Boolean) As Integer
        Dim err As Integer
        Dim counter As Integer
        Do
            counter += 1
            err = _EFox_EndFiscalReceipt(Handle, pSeparation)
        Loop Until err = _NO_ERROR Or counter >= 3
        If err <> _NO_ERROR Then
            If err = 111 Then ResetFiscalPrinter()
            Return err
        End If
        Return _NO_ERROR
    End Function

    ''' <summary>
    ''' The header bitmap is switched only when Inicializacia found stored bitmap data
    ''' (GrafickeLogo). PrintFiscalReceipt, PrintInvoice and Cash turn it on before BeginFiscal and
    ''' off after a successful close.
    ''' </summary>
    Private Sub TlaceneLogoZapnut()
        If GrafickeLogo = True Then
            SetProperty("HeaderBitmap", "1")
        End If
    End Sub

    Private Sub TlaceneLogoVypnut()
        If GrafickeLogo = True Then
            SetProperty("HeaderBitmap", "0")
        End If
    End Sub

    ''' <summary>
    ''' A read error counts as closed, so Inicializacia shows no cover warning when the printer
    ''' cannot be asked.
    ''' </summary>
    Private Function TestOtvorenyKryt() As Boolean
        ' Vráti len TRUE, ak je kryt otvorený
        Dim ret As Boolean = False
        Dim Error_Code As Integer
        Dim OpenedCover As Boolean
        Error_Code = GetCoverOpen(OpenedCover)
        If Error_Code <> 0 Then Return False
        If OpenedCover = True Then Return True
        Return False
    End Function

    ''' <summary>
    ''' A read error counts as paper present, so this never raises a warning on its own failure.
    ''' </summary>
    Private Function TestPapierChyba() As Boolean
        ' Vráti len TRUE, ak došiel papier
        Dim ret As Boolean = False
        Dim Error_Code As Integer
        Dim Empty_paper As Boolean
        Error_Code = GetRecEmpty(Empty_paper)
        If Error_Code <> 0 Then Return False
        If Empty_paper = True Then Return True
        Return False
    End Function

    ''' <summary>
    ''' A read error counts as enough paper. After printing, ParagonUzatvorit, ParagonUhradaFa and
    ''' DuplikatParagon use this for their near-end warning.
    ''' </summary>
    Private Function TestPapierSkoroChyba() As Boolean
        ' Vráti len TRUE, ak skoro dochádza papier
        Dim ret As Boolean = False
        Dim Error_Code As Integer
        Dim Empty_NearEndPaper As Boolean
        Error_Code = GetRecNearEnd(Empty_NearEndPaper)
        If Error_Code <> 0 Then Return False
        If Empty_NearEndPaper = True Then Return True
        Return False
    End Function

    ''' <summary>
    ''' Reads property 14 the same way GetRecEmpty reads 13; values other than "0" and "1" return
    ''' _ERROR.
    ''' </summary>
    Private Function GetRecNearEnd(ByRef pSkoroChybaPapier As Boolean) As Integer
        Dim err As Integer
        Dim value As String = String.Empty
        pSkoroChybaPapier = False
        err = SendCommand("getProperty", "14", value)
        If err <> _NO_ERROR Then Return err
        Dim stav As String = value.Split(CONST_Command_HT)(1)
        Select Case stav
            Case "0" ' FP_PES_PAPER_OK=0... paper ok
                pSkoroChybaPapier = False
            Case "1" ' FP_PES_PAPER_END=1... paper end
                pSkoroChybaPapier = True
            Case Else
                Return _ERROR
        End Select
        Return _NO_ERROR
    End Function

    ''' <summary>
    ''' Sends the transaction ID as the only parameter and parses the second reply field as an
    ''' integer; a malformed reply throws.
    ''' </summary>
    Private Function GetTransactionStatus(ByVal pTransactionId As String, ByRef pTransactionStatus As Integer) As Integer
        Dim err As Integer
        Dim Odpoved As String = String.Empty
        err = SendCommand("getTransactionStatus", pTransactionId, Odpoved)
        If err <> _NO_ERROR Then
            Return err
        End If
        pTransactionStatus = Integer.Parse(Odpoved.Split(CONST_Command_HT)(1))
        Return _NO_ERROR
    End Function

    ''' <summary>
    ''' Overload resolution chooses this version for a String output. It returns False only when the
    ''' status cannot be read, and p_Navrat is then empty. Status 2 to 6 map to their names, and 1
    ''' or any other value gives FP_TS_UNKNOWN.
    ''' </summary>
    Private Function GetTransactionStatus(ByVal p_Id As String, ByRef p_Navrat As String) As Boolean
        ' Kontroluje uspesne vytvorenie paragonu FP vzhladom k StartDoc
        Dim s_1 As String = ""
        Dim ret As Boolean = True
        Dim Status As Integer
        Dim err As Integer
        err = GetTransactionStatus(p_Id, Status)
        If err <> 0 Then
            ret = False
        Else
            Select Case Status
                Case 1
                    s_1 = "FP_TS_UNKNOWN"
                Case 2
                    s_1 = "FP_TS_DONE"
                Case 3
                    s_1 = "FP_TS_ABORTED"
                Case 4
                    s_1 = "FP_TS_VOIDED"
                Case 5
                    s_1 = "FP_TS_FAILED"
                Case 6
                    s_1 = "FP_TS_STARTED"
                Case Else
                    s_1 = "FP_TS_UNKNOWN"
            End Select
        End If
        p_Navrat = s_1
        Return ret
    End Function

    Private Function ImmediatelySound() As Integer
        Dim Odpoved As String = String.Empty
        Dim err As Integer
        err = SendCommand("soundImmediate", "", Odpoved)
        If err <> _NO_ERROR Then Return err
        Return _NO_ERROR
    End Function

    ''' <summary>
    ''' Only "Z" and "X" are accepted; anything else returns _ERROR without sending a command.
    ''' </summary>
    Private Function PrintXZReport(ByVal pTyp As String) As Integer
        Dim Command As String
        Dim Parameter As String = String.Empty
        Dim Response As String = String.Empty
        Dim err As Integer
        Select Case pTyp
            Case "Z"
                Command = "printZReport"
            Case "X"
                Command = "printXReport"
            Case Else
                Return _ERROR
        End Select
        err = SendCommand(Command, "", Response)
        If err <> _NO_ERROR Then Return err
        Return _NO_ERROR
    End Function

    ''' <summary>
    ''' Returns whether the report counts as done: for X when the command succeeded, for Z when it
    ''' succeeded and DayOpened then reads as closed. Only in that case is a non-empty note printed
    ''' on a separate non-fiscal slip.
    ''' </summary>
    Private Function PrintXZReport(ByVal pTyp As String, ByVal pPoznamka As String) As Boolean
        Dim err As Boolean
        Dim TlacPoznamku As Boolean
        If PrintXZReport(pTyp) = _NO_ERROR Then err = True
        If err Then
            Select Case pTyp
                Case "X"
                    TlacPoznamku = True
                Case "Z"
                    TlacPoznamku = Not DayOpened()
            End Select
        End If
        If TlacPoznamku And Not String.IsNullOrEmpty(pPoznamka) Then _
            err = PrintNonFiscalReceipt(pPoznamka)
        Return TlacPoznamku
    End Function

    ''' <summary>
    ''' Line feeds become carriage returns and doubled carriage returns collapse, so both CR LF and
    ''' bare LF end a line: "a" CR LF "b" becomes "a" CR CR "b", then "a" CR "b", two lines. Blank
    ''' lines are skipped and the rest are cut to SirkaTlace. p_OdstrihnutPapier goes to
    ''' EndNonFiscal as the separation flag.
    ''' </summary>
    Private Function PrintNonFiscalReceipt(ByVal p_Text As String, Optional ByVal p_OdstrihnutPapier As Boolean = True) As Boolean
        Dim err As Integer
        Dim Text As String
        err = BeginNonFiscal()
        If err <> 0 Then Return False
        p_Text = p_Text.Replace(Chr(10), Chr(13))
        p_Text = p_Text.Replace(Chr(13) & Chr(13), Chr(13))
        For Each line As String In p_Text.Split(Chr(13))
            Text = Ostatne.IbaPovoleneZnaky(line)
            If Text.Length > SirkaTlace Then Text = Left(Text, SirkaTlace)
            If Not String.IsNullOrEmpty(Text.Trim) Then
                err = PrintNormal(Text)
                If err <> 0 Then Return False
            End If
        Next
        err = EndNonFiscal(p_OdstrihnutPapier)
        If err <> 0 Then Return False
        Return True
    End Function

    ''' <summary>
    ''' Code 231 also shows the firmware request message; every failure code is returned to the
    ''' caller.
    ''' </summary>
    Private Function BeginNonFiscal() As Integer
        Dim err As Integer
        err = _EFox_BeginNonFiscal(Handle)
        If err <> _NO_ERROR Then
            If err = 231 Then
                MBx("Bola aktivovaná požiadavka na aktualizáciu firmware!", "Je potrebný reštart aplikácie.")
            End If
            Return err
        End If
        Return _NO_ERROR
    End Function

    Private Function PrintNormal(ByVal p_text As String) As Integer
        Dim err As Integer
        err = _EFox_PrintNormal(Handle, p_text)
        If err <> _NO_ERROR Then Return err
        Return _NO_ERROR
    End Function

    Private Function EndNonFiscal(ByVal p_separation As Boolean) As Integer
        Dim err As Integer
        err = _EFox_EndNonFiscal(Handle, p_separation)
        If err <> _NO_ERROR Then Return err
        Return _NO_ERROR
    End Function

    ''' <summary>
    ''' Overwrites the two journal CSV files under CestaHDD with empty text. UzavierkaDenna calls
    ''' this after a successful Z report, so CSVJeKonzistentny starts from empty files for the new
    ''' day.
    ''' </summary>
    Private Sub CSVVymaz()
        Dim Subor_01 As FileInfo = New FileInfo(Path.Combine(CestaHDD, "Journal\BussinessDay.csv"))
        Dim Subor_02 As FileInfo = New FileInfo(Path.Combine(CestaHDD, "Journal\BussinessDayItems.csv"))
        Ostatne.StrToFile("", Subor_01.FullName, False)
        Ostatne.StrToFile("", Subor_02.FullName, False)
    End Sub

    ''' <summary>
    ''' Reads FontALineLength; a failed read or a non-numeric reply gives 40. The result becomes
    ''' SirkaTlace, the width every printed text line is cut to.
    ''' </summary>
    Private Function PocetZnakovNaRiadok() As Integer
        Dim Navrat As Integer = 40
        Const Pocet As String = "FontALineLength"
        Dim Odpoved As String = String.Empty
        Dim iPocet As Integer = 0
        Dim err As Integer = GetProperty(Pocet, Odpoved)
        If err <> _NO_ERROR Then Return Navrat
        Try
            iPocet = Convert.ToInt32(Odpoved)
        Catch ex As Exception
            iPocet = Navrat
        End Try
        Return iPocet
    End Function

    ''' <summary>
    ''' Keeps the text before the first space of ProtocolVersion. "--- DEMO ---" is returned when
    ''' the read fails, and ProtokolNum turns that text into 999.
    ''' </summary>
    Private Function VratProtokol() As String
        Dim Navrat As String = ""
        Dim Error_stav As String = "--- DEMO ---"
        Dim err As Integer
        err = GetProperty("ProtocolVersion", Navrat)
        If err <> _NO_ERROR Then Return Error_stav
        Error_stav = Navrat.Split(" "c)(0)
        Return Error_stav
    End Function

    ''' <summary>
    ''' The firmware text comes from getData alias 31, not from the FirmwareVersion property.
    ''' </summary>
    Private Function VratFirmware() As String
        Dim Navrat As String = ""
        Dim Error_stav As String = "--- DEMO ---"
        Dim err As Integer
        err = GetData(FP_GD_FP_FIRMWARE, Navrat)
        If err <> _NO_ERROR Then Return Error_stav
        Error_stav = Navrat
        Return Error_stav
    End Function

    Private Function VratSN() As String
        Dim Navrat As String = ""
        Dim Error_stav As String = "--- DEMO ---"
        Dim err As Integer
        err = GetProperty("SerialNumber", Navrat)
        If err <> _NO_ERROR Then Return Error_stav
        Return Navrat
    End Function

    ''' <summary>
    ''' The value is passed through Ostatne.IbaCisla before Inicializacia caches it as DKP; a failed
    ''' read caches the DEMO text instead.
    ''' </summary>
    Private Function VratDKP() As String
        Dim Navrat As String = ""
        Dim Error_stav As String = "--- DEMO ---"
        Dim err As Integer
        err = GetProperty("eKasaDKP", Navrat)
        If err <> _NO_ERROR Then Return Error_stav
        Navrat = Ostatne.IbaCisla(Navrat)
        Return Navrat
    End Function

    Private Function VratIcDPH() As String
        Dim Navrat As String = ""
        Dim Error_stav As String = "--- DEMO ---"
        Dim err As Integer
        err = GetProperty("eKasaIcDPH", Navrat)
        If err <> _NO_ERROR Then Return Error_stav
        Return Navrat
    End Function

    Private Function VratICO() As String
        Dim Navrat As String = ""
        Dim Error_stav As String = "--- DEMO ---"
        Dim err As Integer
        err = GetProperty("eKasaICO", Navrat)
        If err <> _NO_ERROR Then Return Error_stav
        Return Navrat
    End Function

    Private Function VratDIC() As String
        Dim Navrat As String = ""
        Dim Error_stav As String = "--- DEMO ---"
        Dim err As Integer
        err = GetProperty("eKasaDIC", Navrat)
        If err <> _NO_ERROR Then Return Error_stav
        Return Navrat
    End Function

    ''' <summary>
    ''' Reads NumDataMsgItems, with 256 when the read fails or is not numeric. ParagonUzatvorit
    ''' refuses receipts with more items than this.
    ''' </summary>
    Private Function VratMaximalnyPocetPoloziek() As Integer
        Dim Navrat As Integer = 256
        Dim Odpoved As String = String.Empty
        Dim err As Integer = GetProperty("NumDataMsgItems", Odpoved)
        If err <> _NO_ERROR Then Return Navrat
        Try
            Navrat = Convert.ToInt32(Odpoved)
        Catch ex As Exception
            Navrat = 256
        End Try
        Return Navrat
    End Function

    ''' <summary>
    ''' The logo counts as present when bitmap memory exists and part of it is used: size 1000 with
    ''' 1000 free gives False, and 400 free gives True. A failed size read leaves 0 and gives False;
    ''' a non-numeric reply makes Convert.ToInt32 throw.
    ''' </summary>
    Private Function VratPouzitieGrafickehoLoga() As Boolean
        ' je niekde data?
        Dim Odpoved As String = ""
        Dim Err As Integer
        Dim dlzka As Integer
        Dim volne As Integer
        Err = GetProperty("BitmapMemorySize", Odpoved)
        If Err = 0 Then dlzka = Convert.ToInt32(Odpoved)
        Err = GetProperty("BitmapMemoryFreeSpace", Odpoved)
        If Err = 0 Then volne = Convert.ToInt32(Odpoved)
        Return dlzka > 0 AndAlso volne < dlzka
    End Function

    ''' <summary>
    ''' Number of the business day's sales documents from alias 46, or 0 on any failure.
    ''' ParagonUzatvorit reads it before and after printing, and TotalZaDenPocetPredaj subtracts the
    ''' other document counts from it.
    ''' </summary>
    Private Function ZaDenPocetDokladov() As Integer
        Dim Odpoved As String = ""
        Dim err As Integer
        Dim Navrat As Integer
        Const Alias_ As Integer = FP_GD_FISCAL_REC_CNT
        err = GetData(Alias_, Odpoved)
        If err <> _NO_ERROR Then Return 0
        Try
            Navrat = Convert.ToInt32(Odpoved)
        Catch ex As Exception
            Navrat = 0
        End Try
        Return Navrat
    End Function

    ''' <summary>
    ''' Cash-in count from alias 41, 0 on any failure; ZaDenPocetVyber and ZaDenPocetUhradaFaktury
    ''' below read aliases 42 and 50 the same way.
    ''' </summary>
    Private Function ZaDenPocetVklad() As Integer
        Dim Odpoved As String = ""
        Dim err As Integer
        Dim Navrat As Integer
        Const Alias_ As Integer = FP_GD_CASH_IN_CNT
        err = GetData(Alias_, Odpoved)
        If err <> _NO_ERROR Then Return 0
        Try
            Navrat = Convert.ToInt32(Odpoved)
        Catch ex As Exception
            Navrat = 0
        End Try
        Return Navrat
    End Function

    Private Function ZaDenPocetVyber() As Integer
        Dim Odpoved As String = ""
        Dim err As Integer
        Dim Navrat As Integer
        Const Alias_ As Integer = FP_GD_CASH_OUT_CNT
        err = GetData(Alias_, Odpoved)
        If err <> _NO_ERROR Then Return 0
        Try
            Navrat = Convert.ToInt32(Odpoved)
        Catch ex As Exception
            Navrat = 0
        End Try
        Return Navrat
    End Function

    Private Function ZaDenPocetUhradaFaktury() As Integer
        Dim Odpoved As String = ""
        Dim err As Integer
        Dim Navrat As Integer
        Const Alias_ As Integer = FP_GD_SIMP_INVOICE
        err = GetData(Alias_, Odpoved)
        If err <> _NO_ERROR Then Return 0
        Try
            Navrat = Convert.ToInt32(Odpoved)
        Catch ex As Exception
            Navrat = 0
        End Try
        Return Navrat
    End Function

    ''' <summary>
    ''' The second reply field is the VAT flag byte and the third is the rate text, of which the
    ''' last five characters are dropped before parsing as an integer. An unreadable flag returns
    ''' _ERROR; an unreadable rate only leaves pVatRate at 0.
    ''' </summary>
    Private Function GetVatEntry(ByVal pVatId As Byte, ByRef pVatFlag As Byte, ByRef pVatRate As Decimal) As Integer
        Dim err As Integer
        Dim Odpoved As String = String.Empty
        pVatRate = Nothing
        pVatFlag = Nothing
        err = SendCommand("getVatEntry", pVatId.ToString, Odpoved)
        If err <> _NO_ERROR Then Return err
        Try
            pVatFlag = Convert.ToByte(Odpoved.Split(CONST_Command_HT)(1))
        Catch ex As Exception
            Return _ERROR
        End Try

        Try
            pVatRate = Convert.ToInt32(Odpoved.Split(CONST_Command_HT)(2).Substring(0, Odpoved.Split(CONST_Command_HT)(2).Length - 5))
        Catch ex As Exception
            pVatRate = Nothing
        End Try

        Return _NO_ERROR
    End Function

    ''' <summary>
    ''' Maps flag values 1 to 5 to their names and returns the rate as text; unknown flags give an
    ''' empty name.
    ''' </summary>
    Private Function GetVatEntries(ByVal pKtoraDPH As Integer, ByRef pHodnotaDPH As String, ByRef pSkupina As String) As Boolean
        Dim DPH As Byte = Convert.ToByte(pKtoraDPH)
        Dim Skupina As Byte = Nothing
        Dim HodnotaDPH As Decimal = Nothing
        If GetVatEntry(DPH, Skupina, HodnotaDPH) <> _NO_ERROR Then Return False
        Select Case Skupina
            Case 1 ' FP_VF_NORMAL
                pSkupina = "FP_VF_NORMAL"
            Case 2 ' FP_VF_NONTAXABLE
                pSkupina = "FP_VF_NONTAXABLE"
            Case 3 ' FP_VF_CONTAINER
                pSkupina = "FP_VF_CONTAINER"
            Case 4 ' FP_VF_UNUSED
                pSkupina = "FP_VF_UNUSED"
            Case 5 ' FP_VF_SIMPINVOICE
                pSkupina = "FP_VF_SIMPINVOICE"
            Case Else
                pSkupina = String.Empty
        End Select
        pHodnotaDPH = HodnotaDPH.ToString
        Return True
    End Function

    ''' <summary>
    ''' Reply field 2 is the tender name and field 3 its type. pTyp defaults to 1, and a reply with
    ''' too few fields returns _ERROR.
    ''' </summary>
    Private Function GetPaymentEntry(ByVal pId As Byte, ByRef pNazov As String, ByRef pTyp As Integer) As Integer
        Dim err As Integer
        Dim Odpoved As String = String.Empty
        pNazov = String.Empty
        pTyp = 1
        err = SendCommand("getPaymentEntry", pId.ToString, Odpoved)
        If err <> _NO_ERROR Then Return err
        Try
            pNazov = Odpoved.Split(CONST_Command_HT)(1)
            pTyp = Convert.ToInt32(Odpoved.Split(CONST_Command_HT)(2))
        Catch ex As Exception
            Return _ERROR
        End Try
        Return _NO_ERROR
    End Function

    Private Function SetPaymentEntry(ByVal pId As Byte, ByVal pNazov As String, ByVal pTyp As Integer) As Integer
        Dim err As Integer
        Dim Odpoved As String = String.Empty
        err = SendCommand("setPaymentEntry", pId.ToString & CONST_Command_HT & pNazov & CONST_Command_HT & pTyp.ToString, Odpoved)
        If err <> _NO_ERROR Then Return err
        Return _NO_ERROR
    End Function

    ''' <summary>
    ''' Uses the beginTraining text command rather than the BeginTraining DLL entry point;
    ''' EndTraining below does the same, and Inicializacia calls it on every start.
    ''' </summary>
    Public Function BeginTraining() As Integer
        Dim err As Integer
        Dim Navrat As String = String.Empty
        err = SendCommand("beginTraining", "", Navrat)
        If err <> _NO_ERROR Then Return err
        Return _NO_ERROR
    End Function

    Public Function EndTraining() As Integer
        Dim err As Integer
        Dim Navrat As String = String.Empty
        err = SendCommand("endTraining", "", Navrat)
        If err <> _NO_ERROR Then Return err
        Return _NO_ERROR
    End Function

    ''' <summary>
    ''' Inicializacia switches automatic opening off; the sale, cash and invoice paths open drawer 1
    ''' themselves through CashDraverOpen.
    ''' </summary>
    Private Sub AutomatickeOtvaranieZasuvky(ByVal pZapnut As Boolean)
        Dim hodnota As String
        If pZapnut Then hodnota = "1" Else hodnota = "0"
        SetProperty("AutomaticDrawerOpening", hodnota)
    End Sub

    ''' <summary>
    ''' Inicializacia turns transaction ID printing off on every start.
    ''' </summary>
    Private Sub TlacTransactionID(ByVal pZapnut As Boolean)
        Dim hodnota As String
        If pZapnut Then hodnota = "1" Else hodnota = "0"
        SetProperty("TransactionIDPrinting", hodnota)
    End Sub

    ''' <summary>
    ''' Aligns tender slots 1 to 5 with the names and types listed, one PaymentKontrola per slot.
    ''' The slot number is the tender ID that Payment sends, and slot 1 is the ID used when no split
    ''' tenders exist.
    ''' </summary>
    Private Sub PaymentsRegistration()
        PaymentKontrola(1, "Hotovosť", 3)
        PaymentKontrola(2, "Platobná karta", 4)
        PaymentKontrola(3, "Gastro lístok", 5)
        PaymentKontrola(4, "Poukážka", 5)
        PaymentKontrola(5, "Kupón", 5)
    End Sub

    ''' <summary>
    ''' Writes the slot only when the name or the type differs from what the printer reports, so
    ''' matching slots are not rewritten on each start. A failed read leaves the slot untouched.
    ''' </summary>
    Private Sub PaymentKontrola(ByVal pIndex As Byte, ByVal pNazov As String, ByVal pTyp As Integer)
        Dim Nazov As String = String.Empty
        Dim Typ As Integer
        If GetPaymentEntry(pIndex, Nazov, Typ) <> _NO_ERROR Then Exit Sub
        If (pNazov <> Nazov) Or (pTyp <> Typ) Then
            Call SetPaymentEntry(pIndex, pNazov, pTyp)
        End If
    End Sub

    ''' <summary>
    ''' Formats the value as ddMMyyyyHHmmss with zero padding, 14 characters for a four-digit year;
    ''' day 5 and month 3 start the text with "0503".
    ''' </summary>
    Private Function SetDateTime(ByVal pDatumCas As Date) As Integer
        Dim err As Integer
        Dim Navrat As String = String.Empty
        Dim Datum As String = pDatumCas.Day.ToString("00") & pDatumCas.Month.ToString("00") & pDatumCas.Year.ToString & pDatumCas.Hour.ToString("00") & pDatumCas.Minute.ToString("00") & pDatumCas.Second.ToString("00")
        err = SendCommand("setDate", Datum, Navrat)
        If err <> _NO_ERROR Then Return err
        Return _NO_ERROR
    End Function

    Private Function PrintReport(ByVal pReportType As Integer, ByVal pPrintoutType As Integer, ByVal pStartPoint As String, ByVal pEndPoint As String) As Integer
        ' pReportType - 1 pre storno uzávierky, 2 pre negatívnu uzávierku
        ' pPrintoutType - 1 pre podrobnú uzávierku, 2 pre súhrnnú uzávierku
        Dim err As Integer
        Dim Odpoved As String = String.Empty
        ' The four values go tab-separated in the order report type, printout type, start, end;
        ' the start and end texts are passed through unchanged.
        err = SendCommand("printReport", pReportType & CONST_Command_HT & pPrintoutType & CONST_Command_HT & pStartPoint & CONST_Command_HT & pEndPoint, Odpoved)
        If err <> _NO_ERROR Then Return err
        Return _NO_ERROR
    End Function

    ''' <summary>
    ''' Builds ddMMyyyy0000 and ddMMyyyy2359 so both end days are covered whole, then requests
    ''' report type 2 in detailed (1) or summary (2) form. The note is printed only after the report
    ''' succeeds, and the result is True only when both succeed.
    ''' </summary>
    Private Function PrintReport(ByVal pDatumCasOd As Date, ByVal pDatumCasDo As Date, ByVal pPodrobna As Boolean, ByVal pPoznamka As String) As Boolean
        Dim err As Boolean = True
        Dim PoznamkaErr As Boolean = True
        Dim err2 As Integer
        Dim datumOd As String = Format(pDatumCasOd, "ddMMyyyy") & "0000"
        Dim datumDo As String = Format(pDatumCasDo, "ddMMyyyy") & "2359"
        Dim PodrobnaUzavierka As Integer
        If pPodrobna = True Then PodrobnaUzavierka = 1 Else PodrobnaUzavierka = 2
        err2 = PrintReport(2, PodrobnaUzavierka, datumOd, datumDo)
        If err2 <> _NO_ERROR Then err = False Else err = True
        If err = True AndAlso Not String.IsNullOrEmpty(pPoznamka) Then
            PoznamkaErr = PrintNonFiscalReceipt(pPoznamka)
        End If

        Return err And PoznamkaErr

    End Function

    ''' <summary>
    ''' Reads property 2 (FiscalState) as an integer for StavFM; a malformed reply throws.
    ''' </summary>
    Private Function GetFiscalState(ByRef pDeviceFiscalState As Integer) As Integer
        Dim err As Integer
        Dim Odpoved As String = String.Empty
        pDeviceFiscalState = 0
        err = SendCommand("getProperty", "2", Odpoved)
        If err <> _NO_ERROR Then
            Return err
        End If
        pDeviceFiscalState = Integer.Parse(Odpoved.Split(CONST_Command_HT)(1))
        Return _NO_ERROR
    End Function

    ''' <summary>
    ''' Prints an invoice payment as a one-line document of receipt type 5. A non-negative amount is
    ''' a sale line (type 1) and a negative one a type-3 line with the absolute value, always with
    ''' quantity 1. Payments use the signed amount, so -20 prints a line of 20 and pays -20000
    ''' thousandths.
    ''' </summary>
    Private Function PrintInvoice(ByVal p_Multi As Boolean, ByVal p_Id As String, ByVal p_TextUhrady As String, ByVal p_Suma As Double, ByVal p_Poznamka As String) As Boolean
        ' Tlač úhrady faktúry
        Dim err As Integer
        Dim Typ As Integer
        Dim Pocet As Decimal = 1
        Dim Cena As Decimal
        Dim Zdanenie As Integer = 5   '5.NONTAXABLE (bez dane) – pre Úhradu faktúr bez DPH
        Dim ECena As Decimal

        ' The tender coverage check applies only in multi mode; ParagonUhradaFa always passes
        ' p_Multi as False.
        If p_Multi = True AndAlso UhradaFaMulti.Platidla.Pouzite Then
            If UhradaFaMulti.Platidla.JeSucetOK = False Then
                MBx("PrintInvoice: súčet platidiel nie je dostatočný!")
                Return False
            End If
        End If

        TlaceneLogoZapnut()

        err = BeginFiscal(p_Id, eDokladTyp.UhradaFa)
        If err <> _NO_ERROR Then
            ZobrazLastError("BeginFiscal", err)
            Return False
        End If

        If p_Suma >= 0 Then
            Typ = 1   'Predaj
        Else
            Typ = 3   'Storno
        End If

        ECena = Math.Abs(p_Suma)
        Cena = ECena

        err = SaleItem(Typ, p_TextUhrady, Cena, Pocet, Zdanenie, ECena, String.Empty, String.Empty)

        If err <> _NO_ERROR Then
            ZobrazLastError("SaleItem-FA", err)
            Return False
        End If

        If PridajTextoveRiadky(p_Poznamka) = False Then Return False

        ' In multi mode with split tenders, each tender pays its rounded amount against
        ' UhradaFaMulti.SumaCelkom. Otherwise tender 1 pays p_Suma, rounded to five cents when
        ' rounding is active.
        If JeZaokruhlovanieNaPatCentov Then
            If p_Multi = True AndAlso UhradaFaMulti.Platidla.Pouzite Then
                For Each Platidlo In UhradaFaMulti.Platidla.Zoznam
                    err = Payment(UhradaFaMulti.SumaCelkom, Platidlo.CiastkaNaPatCentov, Platidlo.Typ, "", "")
                    If err <> _NO_ERROR Then
                        ZobrazLastError("Payment cyklus", err)
                        Return False
                    End If
                Next
            Else
                err = Payment(p_Suma, Ostatne.RoundNaPatCentov(p_Suma), 1, "", "")
                If err <> _NO_ERROR Then
                    ZobrazLastError("Payment", err)
                    Return False
                End If
            End If
        Else
            err = Payment(p_Suma, p_Suma, 1, "", "")
            If err <> _NO_ERROR Then
                ZobrazLastError("Payment", err)
                Return False
            End If
        End If

        err = EndFiscalReceipt()

        If err <> _NO_ERROR Then
            ZobrazLastError("EndFiscalReceipt", err)
            Return False
        End If

        TlaceneLogoVypnut()
        Return True

    End Function

    ''' <summary>
    ''' Cash in (pVyber False, receipt type 3) or cash out (True, type 4) as a separate fiscal
    ''' document: begin, printRecCash with the amount to four decimals and 1, the description lines,
    ''' close. Each failure shows the printer error and returns its code.
    ''' </summary>
    Private Function Cash(ByVal pTransactionId As String, ByVal pSuma As Decimal, ByVal pPopis As String, ByVal pVyber As Boolean) As Integer
        Dim err As Integer
        Dim Navrat As String = String.Empty
        TlaceneLogoZapnut()
        If pVyber = False Then
            err = BeginFiscal(pTransactionId, eDokladTyp.Vklad)
        Else
            err = BeginFiscal(pTransactionId, eDokladTyp.Vyber)
        End If
        If err <> _NO_ERROR Then
            ZobrazLastError("BeginFiscal-Cash", err)
            Return err
        End If
        err = SendCommand("printRecCash", FormatDecimalToString(pSuma) & CONST_Command_HT & "1", Navrat)
        If err <> _NO_ERROR Then
            ZobrazLastError("printRecCash", err)
            Return err
        End If
        If PridajTextoveRiadky(pPopis) = False Then
        End If
        err = EndFiscalReceipt()
        If err <> _NO_ERROR Then
            ZobrazLastError("EndFiscalReceipt", err)
            Return err
        End If
        TlaceneLogoVypnut()
        Return _NO_ERROR
    End Function

    ''' <summary>
    ''' Resets every output first, then fills them from the eight reply fields in order: date as
    ''' ddMMyyyyHHmmss (left Nothing when the field is empty), number, registration state, UID, the
    ''' OKP and PKP fields, error code and error text. Parsing stops at the first bad field, and the
    ''' later outputs keep their reset values.
    ''' </summary>
    Private Function GetLastRegisteredReceiptInfo(ByRef p_Datum As Date, ByRef p_Cislo As Integer, ByRef p_Stav As eStavRegistracie, ByRef p_UID As String, ByRef p_OKP As String, ByRef p_PKP As String, ByRef p_eKasaChybaKod As Integer, ByRef p_eKasaChybaPopis As String) As Integer
        ' UID, číslo a dátum posledného dokladu
        Dim err As Integer
        Dim Odpoved As String = String.Empty
        p_Datum = Nothing
        p_Cislo = 0
        p_Stav = Nothing
        p_UID = String.Empty
        p_OKP = String.Empty
        p_PKP = String.Empty
        p_eKasaChybaKod = 0
        p_eKasaChybaPopis = String.Empty
        err = SendCommand("getLastRegisteredReceiptInfo", "", Odpoved)
        If err <> _NO_ERROR Then
            Return err
        End If
        Dim Chyba As Boolean
        Try
            If Odpoved.Split(CONST_Command_HT)(0).Length > 0 Then p_Datum = Date.ParseExact(Odpoved.Split(CONST_Command_HT)(0), "ddMMyyyyHHmmss", Globalization.CultureInfo.InvariantCulture)
            p_Cislo = Integer.Parse(Odpoved.Split(CONST_Command_HT)(1))
            ' The integer goes straight into the enum, so 0 is Nedefinovana, 1 Uspesna and so on
            ' in declaration order.
            p_Stav = Integer.Parse(Odpoved.Split(CONST_Command_HT)(2))
            p_UID = Odpoved.Split(CONST_Command_HT)(3)
            p_OKP = Odpoved.Split(CONST_Command_HT)(4)
            p_PKP = Odpoved.Split(CONST_Command_HT)(5)
            p_eKasaChybaKod = Integer.Parse(Odpoved.Split(CONST_Command_HT)(6))
            p_eKasaChybaPopis = Odpoved.Split(CONST_Command_HT)(7)
        Catch ex As Exception
            Chyba = True
        End Try
        If Chyba Then Return err
        Return _NO_ERROR
    End Function

    ''' <summary>
    ''' Requests the unsent document report from midnight seven days ago until now, both as
    ''' ddMMyyyyHHmm. The first two parameters are built with their tab, so the full text is 1 TAB 1
    ''' TAB start TAB end. On failure the printer is reset before the code is returned.
    ''' </summary>
    Private Function PrintUnsentDataMsgReport() As Integer
        Dim err As Integer
        Dim Navrat As String = String.Empty
        Dim Report As String = "printUnsentDataMsgReport"
        Dim Typ As String = "1" & CONST_Command_HT & "1" & CONST_Command_HT     ' Tlač z pamäte, zobrazenie jednotlivých dokumentov
        Dim Od As String = Now.Date.AddDays(-7).ToString("ddMMyyyyHHmm")
        Dim Oddelovac As String = CONST_Command_HT
        Dim Do_ As String = Now.ToString("ddMMyyyyHHmm")
        err = SendCommand(Report, Typ & Od & Oddelovac & Do_, Navrat)
        If err <> _NO_ERROR Then
            Dim IgnorujPrikaz As Integer = ResetFiscalPrinter()
            Return err
        End If
        Return _NO_ERROR
    End Function

    Private Function PrintDuplicateReceipt() As Boolean
        Dim err As Integer
        Dim Navrat As String = String.Empty
        err = SendCommand("printDuplicateReceipt", "", Navrat)
        Return err = _NO_ERROR
    End Function

#End Region
#Region "MsgBox upravené"

    ''' <summary>
    ''' Joins the non-empty lines with newlines and shows them with Nazov as the caption. Typ 0, 1
    ''' and 2 choose the error, warning and information icons, and any other Typ shows nothing. When
    ''' the first line is empty, the text starts with a newline.
    ''' </summary>
    Private Sub MBxvi(ByVal Typ As Integer, ByVal Riadok1 As String, ByVal Riadok2 As String, ByVal Riadok3 As String)
        Dim Txt As String = ""
        If String.IsNullOrEmpty(Riadok1) = False Then Txt = Riadok1
        If String.IsNullOrEmpty(Riadok2) = False Then Txt &= vbNewLine & Riadok2
        If String.IsNullOrEmpty(Riadok3) = False Then Txt &= vbNewLine & Riadok3
        Select Case Typ
            Case 0
                MessageBox.Show(Txt, Nazov, MessageBoxButtons.OK, MessageBoxIcon.Error)
            Case 1
                MessageBox.Show(Txt, Nazov, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Case 2
                MessageBox.Show(Txt, Nazov, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Select
    End Sub

    Private Sub MBx(ByVal Riadok1 As String, Optional ByVal Riadok2 As String = "", Optional ByVal Riadok3 As String = "")
        MBxvi(0, Riadok1, Riadok2, Riadok3)
    End Sub

    Private Sub MBv(ByVal Riadok1 As String, Optional ByVal Riadok2 As String = "", Optional ByVal Riadok3 As String = "")
        MBxvi(1, Riadok1, Riadok2, Riadok3)
    End Sub

    Private Sub MBi(ByVal Riadok1 As String, Optional ByVal Riadok2 As String = "", Optional ByVal Riadok3 As String = "")
        MBxvi(2, Riadok1, Riadok2, Riadok3)
    End Sub

#End Region

    ''' <summary>
    ''' Opens the connection for TypSpojenia and stores the handle. A zero handle is failure: the
    ''' splash is hidden before the error box and False is returned. The serial connect passes link
    ''' address 2. With TypSpojenia Nedefinovane no branch runs and True is returned. SendCommand
    ''' also calls this to reconnect on LAN.
    ''' </summary>
    Private Function Spojenie() As Boolean
        Select Case TypSpojenia
            Case eTypKomunikacie.USB
                _Handle = _EFox_ConnectUSB(ComPort)
                If Handle = 0 Then
                    Splash.Schovat()
                    MBx("Nepodarilo sa otvoriť spojenie s fiškálnou tlačiarňou pripojenou pomocou rozhrania USB!", String.Format("COM port: ""{0}"".", ComPort))
                    Return False
                End If
            Case eTypKomunikacie.LAN
                _Handle = _EFox_ConnectTCP(LanAdresa)
                If Handle = 0 Then
                    Splash.Schovat()
                    MBx("Nepodarilo sa otvoriť spojenie s fiškálnou tlačiarňou pripojenou pomocou rozhrania LAN!", String.Format("Adresa: ""{0}"".", LanAdresa))
                    Return False
                End If
            Case eTypKomunikacie.COM
                _Handle = _EFox_ConnectRS232(ComPort, ComPortRychlost, 2)
                If Handle = 0 Then
                    Splash.Schovat()
                    MBx("Nepodarilo sa otvoriť spojenie s fiškálnou tlačiarňou pripojenou pomocou rozhrania COM!", String.Format("COM port: ""{0}"", rýchlosť: ""{1}"".", ComPort, ComPortRychlost))
                    Return False
                End If
        End Select
        Return True
    End Function

#Region "Public zoznam vlastností a metod"

#Region "Public zoznam vlastností"

    ''' <summary>
    ''' Set True by Inicializacia right after a successful connection and never cleared in this
    ''' class; many public operations return early while it is False.
    ''' </summary>
    ReadOnly Property OK As Boolean
    ''' <summary>
    ''' Working folder, passed through Ostatne.AddBs in the constructor; DU.txt and the Journal CSV
    ''' files are resolved under it.
    ''' </summary>
    ReadOnly Property CestaHDD As String
    ReadOnly Property CestaPrintDefinitions As String
    ReadOnly Property VypnutVarovanieInternet As Boolean
    ReadOnly Property RestUrl As String
    Property DPH_ZHora As Boolean = True
    ''' <summary>
    ''' For USB and COM connections this is "COM" followed by the port number; for LAN it is empty.
    ''' </summary>
    ReadOnly Property ComPort As String
    ReadOnly Property ComPortRychlost As Integer
    ''' <summary>
    ''' Address and port joined as "address:port", the form passed to ConnectTCP.
    ''' </summary>
    ReadOnly Property LanAdresa As String
    ReadOnly Property RDP As Boolean
    ReadOnly Property LCDComPort As String
    ''' <summary>
    ''' Characters per printed line from FontALineLength. It stays 0 until Inicializacia runs, and
    ''' every text and item line is cut to it.
    ''' </summary>
    ReadOnly Property SirkaTlace As Integer
    ''' <summary>
    ''' Item limit cached from NumDataMsgItems; ParagonUzatvorit refuses receipts with more items.
    ''' </summary>
    ReadOnly Property MaximalnyPocetPoloziek As Integer
    ReadOnly Property Firmware As String
    ReadOnly Property Protokol As String
    ReadOnly Property SN As String
    ReadOnly Property ExterneSN As String
    ReadOnly Property ExpiraciaAU As Date
    ReadOnly Property DKP As String
    ReadOnly Property DIC As String
    ReadOnly Property IcDPH As String
    ReadOnly Property ICO As String
    ReadOnly Property Heslo As String

    Public ReadOnly Property JeMoznyPredaj As Boolean
    ''' <summary>
    ''' Predicted number of the next receipt from NacitajBuduce_ParagonCislo_CisloDU, replaced by
    ''' the printer's own number after a print.
    ''' </summary>
    Public ReadOnly Property Paragon_Cislo As Integer
    ''' <summary>
    ''' DU number from VratBuduce_CisloDU; it appears in correction-line references and is stored
    ''' plus one in DU.txt after a Z report.
    ''' </summary>
    Public ReadOnly Property Paragon_CisloDU As Integer
    ''' <summary>
    ''' Result of the last ParagonUzatvorit, reset to False by ParagonVytvorit.
    ''' </summary>
    Public ReadOnly Property Paragon_VytlacenyOK As Boolean
    Public ReadOnly Property GrafickeLogo As Boolean
    Private _paragon_Design As Integer = 3
    ''' <summary>
    ''' Only values 1 to 4 are accepted and others are ignored silently. ParagonUzatvorit sends the
    ''' value as FormatProfile only when it differs from the default 3.
    ''' </summary>
    Public Property Paragon_Design As Integer
        Get
            Return _paragon_Design
        End Get
        Set(ByVal value As Integer)
            If value > 0 And value < 5 Then _paragon_Design = value
        End Set
    End Property
    ''' <summary>
    ''' Empty when no invoice payment object exists; ParagonUhradaFa passes it to PrintInvoice as
    ''' the transaction ID.
    ''' </summary>
    Public ReadOnly Property ParagonUhradaFa_ID As String
        Get
            If UhradaFaMulti Is Nothing Then Return String.Empty
            Return UhradaFaMulti.ID
        End Get
    End Property

    Public Shared ReadOnly Property Verzia As String
        Get
            Return FM.VerziaFM
        End Get
    End Property

    Public Shared ReadOnly Property VerziaDatum As String
        Get
            Return FM.VerziaFMDatum
        End Get
    End Property

    Public ReadOnly Property Nazov As String
        Get
            Return FM.NazovFM
        End Get
    End Property

    ''' <summary>
    ''' Replaces the dot with a comma and parses with the current culture, so "1.2" becomes 1.2
    ''' under a culture with a comma decimal separator. Text that does not parse, including the DEMO
    ''' fallback, gives 999.
    ''' </summary>
    Public ReadOnly Property ProtokolNum As Double
        Get
            Dim r As Double
            Try
                r = Convert.ToDouble(Me.Protokol.Replace(".", ","))
            Catch ex As Exception
                r = 999
            End Try
            Return r
        End Get
    End Property

    Public ReadOnly Property ParagonUhradaFaMulti_SumaCelkom As Double
        Get
            If UhradaFaMulti Is Nothing Then Return 0
            Return _UhradaFaMulti.SumaCelkom
        End Get
    End Property

    Public ReadOnly Property Paragon_SumaCelkom As Double
        Get
            If Paragon Is Nothing Then Return 0
            Return _Paragon.SumaCelkom
        End Get
    End Property

    Public ReadOnly Property Paragon_ID As String
        Get
            If Paragon Is Nothing Then Return ""
            Return Paragon.ID
        End Get
    End Property

    Public ReadOnly Property Paragon_PolozkyDph_ToString As String
        Get
            If Paragon Is Nothing OrElse Paragon.PolozkyDph Is Nothing Then Return String.Empty
            Return Paragon.PolozkyDph.ToString
        End Get
    End Property

    ''' <summary>
    ''' As the Default property it can be read as fm("A"c); with no receipt or no VAT list it
    ''' returns 0.
    ''' </summary>
    Default Public ReadOnly Property Paragon_PolozkaDph_Zaklad(ByVal pDphIndex As Char) As Decimal
        Get
            If Paragon Is Nothing OrElse Paragon.PolozkyDph Is Nothing Then Return Nothing
            Return Paragon.PolozkyDph(pDphIndex)
        End Get
    End Property

    Public ReadOnly Property Paragon_PolozkaDph_Dph(ByVal pDphIndex As Char) As Decimal
        Get
            If Paragon Is Nothing OrElse Paragon.PolozkyDph Is Nothing Then Return Nothing
            Return Paragon.PolozkyDph.Dph(pDphIndex)
        End Get
    End Property

    Public ReadOnly Property Paragon_PolozkaDph_Spolu(ByVal pDphIndex As Char) As Decimal
        Get
            If Paragon Is Nothing OrElse Paragon.PolozkyDph Is Nothing Then Return Nothing
            Return Paragon.PolozkyDph.Spolu(pDphIndex)
        End Get
    End Property

    ''' <summary>
    ''' False while training mode is on, True otherwise, following the flag that TreningovyRezim
    ''' stores.
    ''' </summary>
    Public ReadOnly Property ParagonUlozitTextovuKopiu As Boolean
        Get
            If TreningovyRezimZapnuty Then Return False
            Return True
        End Get
    End Property

    ''' <summary>
    ''' LCDText pads or cuts both display lines to this width, 16 characters.
    ''' </summary>
    ReadOnly Property LCDPocetZnakov As Integer = FP_GT_INVOICE

    Public ReadOnly Property Paragon_PlatidlaZasuvkuOtvorit As Boolean
        Get
            Return True
        End Get
    End Property

    ''' <summary>
    ''' These Paragon_Platidla* members forward to Paragon.Platidla. Without a receipt or tender
    ''' list, the getters return 0 (Nothing for Decimal) and the subs do nothing.
    ''' </summary>
    Public ReadOnly Property Paragon_PlatidlaZostava As Decimal
        Get
            If Paragon Is Nothing OrElse Paragon.Platidla Is Nothing Then Return Nothing
            Return Paragon.Platidla.Zostava
        End Get
    End Property

    Public ReadOnly Property Paragon_PlatidlaVydat As Decimal
        Get
            If Paragon Is Nothing OrElse Paragon.Platidla Is Nothing Then Return Nothing
            Return Paragon.Platidla.Vydavok
        End Get
    End Property

    Public ReadOnly Property Paragon_PlatidlaCelkom As Decimal
        Get
            If Paragon Is Nothing OrElse Paragon.Platidla Is Nothing Then Return Nothing
            Return Paragon.Platidla.Celkom
        End Get
    End Property

    Public ReadOnly Property Paragon_PlatidlaZaokruhlenie As Decimal
        Get
            If Paragon Is Nothing OrElse Paragon.Platidla Is Nothing Then Return Nothing
            Return Paragon.Platidla.Zaokruhlenie
        End Get
    End Property

    ''' <summary>
    ''' Forwards the total to the tender list; without a receipt the call is ignored.
    ''' </summary>
    Public Sub Paragon_PlatidlaInicializacia(ByVal Celkom As Decimal)
        If Paragon Is Nothing OrElse Paragon.Platidla Is Nothing Then Exit Sub
        Paragon.Platidla.Inicializacia(Celkom)
    End Sub

    Public Sub Paragon_PlatidlaReset()
        If Paragon Is Nothing OrElse Paragon.Platidla Is Nothing Then Exit Sub
        Paragon.Platidla.Reset()
    End Sub

    Public ReadOnly Property Paragon_PlatidlaPouzite As Boolean
        Get
            If Paragon Is Nothing OrElse Paragon.Platidla Is Nothing Then Return False
            Return Paragon.Platidla.Pouzite
        End Get
    End Property


    ''' <summary>
    ''' The ParagonUhradaFaMulti_Platidla* members mirror the Paragon ones but forward to the
    ''' invoice payment object's tender list.
    ''' </summary>
    Public ReadOnly Property ParagonUhradaFaMulti_PlatidlaZostava As Decimal
        Get
            If UhradaFaMulti Is Nothing OrElse UhradaFaMulti.Platidla Is Nothing Then Return Nothing
            Return UhradaFaMulti.Platidla.Zostava
        End Get
    End Property

    Public ReadOnly Property ParagonUhradaFaMulti_PlatidlaVydat As Decimal
        Get
            If UhradaFaMulti Is Nothing OrElse UhradaFaMulti.Platidla Is Nothing Then Return Nothing
            Return UhradaFaMulti.Platidla.Vydavok
        End Get
    End Property

    Public ReadOnly Property ParagonUhradaFaMulti_PlatidlaCelkom As Decimal
        Get
            If UhradaFaMulti Is Nothing OrElse UhradaFaMulti.Platidla Is Nothing Then Return Nothing
            Return UhradaFaMulti.Platidla.Celkom
        End Get
    End Property

    Public ReadOnly Property ParagonUhradaFaMulti_PlatidlaZaokruhlenie As Decimal
        Get
            If UhradaFaMulti Is Nothing OrElse UhradaFaMulti.Platidla Is Nothing Then Return Nothing
            Return UhradaFaMulti.Platidla.Zaokruhlenie
        End Get
    End Property

    Public Sub ParagonUhradaFaMulti_PlatidlaInicializacia(ByVal Celkom As Decimal)
        If UhradaFaMulti Is Nothing OrElse UhradaFaMulti.Platidla Is Nothing Then Exit Sub
        UhradaFaMulti.Platidla.Inicializacia(Celkom)
    End Sub

    Public Sub ParagonUhradaFaMulti_PlatidlaReset()
        If UhradaFaMulti Is Nothing OrElse UhradaFaMulti.Platidla Is Nothing Then Exit Sub
        UhradaFaMulti.Platidla.Reset()
    End Sub

    Public ReadOnly Property ParagonUhradaFaMulti_PlatidlaPouzite As Boolean
        Get
            If UhradaFaMulti Is Nothing OrElse UhradaFaMulti.Platidla Is Nothing Then Return False
            Return UhradaFaMulti.Platidla.Pouzite
        End Get
    End Property

    ''' <summary>
    ''' The PridatX functions check only that the invoice object exists, then return the tender
    ''' list's own result for the added amount.
    ''' </summary>
    Public Function ParagonUhradaFaMulti_PlatidlaPridatHotovost(ByVal Ciastka As Decimal) As Boolean
        If UhradaFaMulti Is Nothing Then
            MBx("Neexistuje objekt úhrady faktúry (ParagonUhradaFaMulti_PlatidlaPridatHotovost)!")
            Return False
        End If
        Return UhradaFaMulti.Platidla.PridatHotovost(Ciastka)
    End Function

    Public Function ParagonUhradaFaMulti_PlatidlaPridatKarta(ByVal Ciastka As Decimal) As Boolean
        If UhradaFaMulti Is Nothing Then
            MBx("Neexistuje objekt úhrady faktúry (ParagonUhradaFaMulti_PlatidlaPridatKarta)!")
            Return False
        End If
        Return UhradaFaMulti.Platidla.PridatKarta(Ciastka)
    End Function

    Public Function ParagonUhradaFaMulti_PlatidlaPridatQrKod(ByVal Ciastka As Decimal) As Boolean
        If UhradaFaMulti Is Nothing Then
            MBx("Neexistuje objekt úhrady faktúry (ParagonUhradaFaMulti_PlatidlaPridatQrKod)!")
            Return False
        End If
        Return UhradaFaMulti.Platidla.PridatQrKod(Ciastka)
    End Function

    Public Function ParagonUhradaFaMulti_PlatidlaPridatGastroListok(ByVal Ciastka As Decimal) As Boolean
        If UhradaFaMulti Is Nothing Then
            MBx("Neexistuje objekt úhrady faktúry (ParagonUhradaFaMulti_PlatidlaPridatGastroListok)!")
            Return False
        End If
        Return UhradaFaMulti.Platidla.PridatGastroListok(Ciastka)
    End Function

    Public Function ParagonUhradaFaMulti_PlatidlaPridatPoukazka(ByVal Ciastka As Decimal) As Boolean
        If UhradaFaMulti Is Nothing Then
            MBx("Neexistuje objekt úhrady faktúry (ParagonUhradaFaMulti_PlatidlaPridatPoukazka)!")
            Return False
        End If
        Return UhradaFaMulti.Platidla.PridatPoukazka(Ciastka)
    End Function

    Public Function ParagonUhradaFaMulti_PlatidlaPridatKupon(ByVal Ciastka As Decimal) As Boolean
        If UhradaFaMulti Is Nothing Then
            MBx("Neexistuje objekt úhrady faktúry (ParagonUhradaFaMulti_PlatidlaPridatKupon)!")
            Return False
        End If
        Return UhradaFaMulti.Platidla.PridatKupon(Ciastka)
    End Function

    Public Function ParagonUhradaFaMulti_PlatidlaPridatVydavok(ByVal Ciastka As Decimal) As Boolean
        If UhradaFaMulti Is Nothing Then
            MBx("Neexistuje objekt úhrady faktúry (ParagonUhradaFaMulti_PlatidlaPridatVydavok)!")
            Return False
        End If
        Return UhradaFaMulti.Platidla.PridatVydavok(Ciastka)
    End Function

    ''' <summary>
    ''' Same pattern for the receipt: a missing Paragon shows an error and returns False, otherwise
    ''' the tender list decides.
    ''' </summary>
    Public Function Paragon_PlatidlaPridatHotovost(ByVal Ciastka As Decimal) As Boolean
        If Paragon Is Nothing Then
            MBx("Neexistuje objekt bločku (ParagonPlatidloPridatHotovost)!")
            Return False
        End If
        Return Paragon.Platidla.PridatHotovost(Ciastka)
    End Function

    Public Function Paragon_PlatidlaPridatKarta(ByVal Ciastka As Decimal) As Boolean
        If Paragon Is Nothing Then
            MBx("Neexistuje objekt bločku (ParagonPlatidloPridatKarta)!")
            Return False
        End If
        Return Paragon.Platidla.PridatKarta(Ciastka)
    End Function

    Public Function Paragon_PlatidlaPridatQrKod(ByVal Ciastka As Decimal) As Boolean
        If Paragon Is Nothing Then
            MBx("Neexistuje objekt bločku (Paragon_PlatidlaPridatQrKod)!")
            Return False
        End If
        Return Paragon.Platidla.PridatQrKod(Ciastka)
    End Function

    Public Function Paragon_PlatidlaPridatGastroListok(ByVal Ciastka As Decimal) As Boolean
        If Paragon Is Nothing Then
            MBx("Neexistuje objekt bločku (ParagonPlatidloPridatGastroListok)!")
            Return False
        End If
        Return Paragon.Platidla.PridatGastroListok(Ciastka)
    End Function

    Public Function Paragon_PlatidlaPridatPoukazka(ByVal Ciastka As Decimal) As Boolean
        If Paragon Is Nothing Then
            MBx("Neexistuje objekt bločku (ParagonPlatidloPridatPoukazka)!")
            Return False
        End If
        Return Paragon.Platidla.PridatPoukazka(Ciastka)
    End Function

    Public Function Paragon_PlatidlaPridatKupon(ByVal Ciastka As Decimal) As Boolean
        If Paragon Is Nothing Then
            MBx("Neexistuje objekt bločku (ParagonPlatidloPridatKupon)!")
            Return False
        End If
        Return Paragon.Platidla.PridatKupon(Ciastka)
    End Function

    Public Function Paragon_PlatidlaPridatVydavok(ByVal Ciastka As Decimal) As Boolean
        If Paragon Is Nothing Then
            MBx("Neexistuje objekt bločku (Paragon_PlatidlaPridatVydavok)!")
            Return False
        End If
        Return Paragon.Platidla.PridatVydavok(Ciastka)
    End Function

#End Region

#Region "Public zoznam metod"

    ''' <summary>
    ''' Picks the connection type from the arguments. A LAN address with a positive port gives LAN
    ''' with "address:port". Otherwise speed 0 means USB and any other speed means serial, both
    ''' using "COM" plus pPort, so pPort 3 gives "COM3". A LAN address with port 0 falls through to
    ''' the USB or serial branch. Nothing is opened here; Inicializacia connects.
    ''' </summary>
    Public Sub New(ByVal pCestaHDD As String, ByVal pPort As Integer, ByVal pPortRychlost As Integer, ByVal pLanAdresa As String, ByVal pLanPort As Integer)
        Uspora = New UspornyRezim()
        ' An empty path, or port 0 with no LAN address, throws System.Exception before any field
        ' is set.
        If String.IsNullOrEmpty(pCestaHDD) Then
            Throw New System.Exception("Cesta HDD nie je zadaná!")
        End If
        If pPort = 0 AndAlso String.IsNullOrEmpty(pLanAdresa) Then
            Throw New System.Exception("COM port alebo LAN adresa nie sú zadané!")
        End If
        _CestaHDD = Ostatne.AddBs(pCestaHDD)
        If Not String.IsNullOrEmpty(pLanAdresa) AndAlso pLanPort > 0 Then
            _TypSpojenia = eTypKomunikacie.LAN
            _ComPort = String.Empty
            _ComPortRychlost = 0
            _LanAdresa = String.Format("{0}:{1}", pLanAdresa, pLanPort)
        Else
            If pPortRychlost = 0 Then
                _TypSpojenia = eTypKomunikacie.USB
                _ComPort = String.Format("COM{0}", pPort)
                _ComPortRychlost = 0
                _LanAdresa = String.Empty
            Else
                _TypSpojenia = eTypKomunikacie.COM
                _ComPort = String.Format("COM{0}", pPort)
                _ComPortRychlost = pPortRychlost
                _LanAdresa = String.Empty
            End If
        End If
    End Sub

    ''' <summary>
    ''' Initialises in a fixed order. The DLL is loaded first and a failure stops everything; then
    ''' power saving is switched off and the connection is opened, and a connect failure returns
    ''' False with OK still False. After that the printer state is recovered, properties are cached,
    ''' settings are applied, checks run and the numbers are loaded.
    ''' </summary>
    Public Function Inicializacia() As Boolean
        Dim Chyba As String = String.Empty
        Dim Stav As Integer
        Splash.Text(String.Format("Štart {0}", Nazov), 0)
        If Not EFoxKniznicaNahraj(Chyba) Then
            Splash.Schovat()
            MBx(Chyba)
            Return False
        End If

        'Vypína úsporný režim PC
        Try
            Uspora.Vypnut()
            Splash.Text("Vypnutie úsporného režimu počítača", 0)
        Catch ex As Exception
            Debug.Print(String.Format("Uspora.Vypnut() - {0}", ex.Message))
        End Try

        Splash.Text("Prebieha spojenie s fiškálnou tlačiarňou", 0)
        If Not Spojenie() Then
            Return False
        End If

        ' OK is set before the state read, so a failure right after this returns False with OK
        ' already True.
        _OK = True

        Splash.Text("Načítanie stavu tlačiarne", 0)
        If GetFiscalPrinterState(Stav) <> _NO_ERROR Then
            MBx(String.Format("Nepodarilo sa načítať stav fiškálnej tlačiarne"))
            Splash.Schovat()
            Return False
        End If
        ' Recovery by printer state: state 1 needs nothing, state 4 closes the pending receipt
        ' with EndFiscalReceipt, and every other state resets the printer. The results are not
        ' checked.
        Select Case Stav
            Case 1
            Case 4
                Dim err As Integer = EndFiscalReceipt()
            Case 6
                Dim err As Integer = ResetFiscalPrinter()
            Case Else
                Dim err As Integer = ResetFiscalPrinter()
        End Select

        ' Device properties are read once here; the public properties return these cached values
        ' and do not ask the printer again.
        Splash.Text("Načítanie vlastností tlačiarne", 0)
        _SirkaTlace = PocetZnakovNaRiadok()
        _Firmware = VratFirmware()
        _Protokol = VratProtokol()
        _SN = VratSN()
        _DKP = VratDKP()
        _IcDPH = VratIcDPH()
        _ICO = VratICO()
        _DIC = VratDIC()
        _GrafickeLogo = VratPouzitieGrafickehoLoga()
        _MaximalnyPocetPoloziek = VratMaximalnyPocetPoloziek()
        _JeMoznyPredaj = True

        ' On every start, training mode is ended, automatic drawer opening and transaction ID
        ' printing are switched off and the tender slots are aligned.
        Splash.Text("Nastavenie vlastností tlačiarne", 0)
        EndTraining()
        AutomatickeOtvaranieZasuvky(False)
        TlacTransactionID(False)
        PaymentsRegistration()

        ' The date, firmware, service, cover and paper checks only show messages; none of them
        ' makes initialisation fail.
        Splash.Text("Kontrola dátumov tlačiarne", 0)
        TestDatumJeRozdiel()

        Splash.Text("Kontrola aktualizácie firmware", 0)
        TestAktualizaciaFirmware()

        Splash.Text("Kontrola servisných zásahov tlačiarne", 0)
        ServisnyZasahKontrola()

        Splash.Text("Kontrola krytu a papiera tlačiarne", 0)
        If TestOtvorenyKryt() Then
            MBx(ChybaOtvorenyKryt)
        End If
        If TestPapierChyba() Then
            MBx(ChybaPapier)
        End If
        If TestPapierSkoroChyba() Then
            MBv(ChybaSkoroPapier)
        End If

        ' Loads the predicted receipt and DU numbers last, after the connection and date checks.
        NacitajBuduce_ParagonCislo_CisloDU()

        Splash.Text("Inicializácia OK", 0)
        System.Threading.Thread.Sleep(250)
        Splash.Schovat()

        Return True
    End Function

    Private Sub Vypis__Data_Properties()
        Dim s As String
        Dim t As String = String.Empty
        For i = 0 To 100
            s = String.Empty
            GetData(i, s)
            Debug.Print(String.Format("GETDATA {0:000} = ""{1}""", i, s))
            t &= vbNewLine & String.Format("GETDATA {0:000} = ""{1}""", i, s)
        Next
        Debug.Print("--------")
        For i = 0 To 100
            s = String.Empty
            SendCommand("getproperty", i.ToString, s)
            Debug.Print(String.Format("GETPROPERTY {0:000} = ""{1}""", i, s))
            t &= vbNewLine & String.Format("GETPROPERTY {0:000} = ""{1}""", i, s)
        Next
        Ostatne.StrToFile(t, "d:\eK.txt", False)
    End Sub

    ''' <summary>
    ''' Restores the power setting first, then disconnects when a handle exists. A disconnect error
    ''' returns False and leaves Handle unchanged. Otherwise Handle becomes 0, and a second call
    ''' only repeats the power restore and returns True.
    ''' </summary>
    Public Function Destroy() As Boolean
        Try
            Uspora.ObnovitPovodne()
        Catch ex As Exception
            Debug.Print(String.Format("Uspora.ObnovitPovodne() - {0}", ex.Message))
        End Try
        If Handle <> 0 Then
            Dim err As Integer = _EFox_Disconnect(Handle)
            If err <> _NO_ERROR Then
                Return False
            End If
        End If
        _Handle = 0
        Return True
    End Function

    Public Function Ping() As Integer
        If OK = False Then Return 0
        Return 0
    End Function

    ''' <summary>
    ''' Returns Nothing when not initialised, when no business day is open, or when the start date
    ''' cannot be read or parsed.
    ''' </summary>
    Public Function DatumCasObchodnyDenVrat() As Date
        Dim ObchodnyDen As Date
        If Me.OK = False Then Return Nothing
        If Me.DayOpened = False Then Return Nothing
        If Me.GetDate(eDatumTyp.ZaciatokObchodnehoDna, ObchodnyDen) = False Then Return Nothing
        If ObchodnyDen = Nothing Then Return Nothing
        Return ObchodnyDen
    End Function

    ''' <summary>
    ''' Rearranges the 14 characters YYYYMMDDHHMMSS into yyyy-MM-ddTHH:mm:ss for Convert.ToDateTime,
    ''' so month 13 or hour 25 fail to parse and return False. Any length other than 14 is refused
    ''' before that. The parsed value is sent through SetDateTime.
    ''' </summary>
    Public Function DatumCasNastav(ByVal p_YYYYMMDDHHMMSS As String) As Boolean
        ' YYYYMMDDHHNMSS (RRRRMMDDHHNNSS)
        Dim DatumCasNovy As Date
        Dim err As Integer
        Dim Datum As String
        If OK = False Then Return False
        If p_YYYYMMDDHHMMSS.Length <> 14 Then Return False
        Datum = p_YYYYMMDDHHMMSS.Substring(0, 4) & "-" & p_YYYYMMDDHHMMSS.Substring(4, 2) & "-" & p_YYYYMMDDHHMMSS.Substring(6, 2) & "T" & p_YYYYMMDDHHMMSS.Substring(8, 2) & ":" & p_YYYYMMDDHHMMSS.Substring(10, 2) & ":" & p_YYYYMMDDHHMMSS.Substring(12, 2)
        Try
            DatumCasNovy = Convert.ToDateTime(Datum)
        Catch ex As Exception
            Return False
        End Try
        err = SetDateTime(DatumCasNovy)
        If err <> _NO_ERROR Then Return False
        Return True
    End Function

    ''' <summary>
    ''' Clears the display first when either line is blank, then writes both lines from column 1,
    ''' each padded with spaces or cut to LCDPocetZnakov. If the first line fails, the second is not
    ''' written.
    ''' </summary>
    Public Function LCDText(ByVal pRiadok1 As String, ByVal pRiadok2 As String) As Boolean
        If OK = False Then Return False
        If pRiadok1.Trim.Length = 0 Or pRiadok2.Trim.Length = 0 Then
            ClearDisplay(0)
        End If

        pRiadok1 = Left(pRiadok1.PadRight(LCDPocetZnakov), LCDPocetZnakov)
        pRiadok2 = Left(pRiadok2.PadRight(LCDPocetZnakov), LCDPocetZnakov)

        Dim err As Integer = DisplayTextAt(1, 1, pRiadok1)
        If err <> _NO_ERROR Then Return False

        Dim ret As Boolean = True
        err = DisplayTextAt(2, 1, pRiadok2)
        If err <> _NO_ERROR Then Return False
        ret = True

        Return ret
    End Function

    Public Function LCDTextVymazat() As Boolean
        If OK = False Then Return False
        If ClearDisplay(0) = _NO_ERROR Then Return True
        Return False
    End Function

    Public Function ZasuvkaOtvorit(ByVal pCisloZasuvky As Integer) As Boolean
        If OK = False Then Return False
        If CashDraverOpen(pCisloZasuvky) = _NO_ERROR Then Return True
        Return False
    End Function

    ''' <summary>
    ''' Resets only when the cover and paper check passes; the reset also reapplies the font
    ''' attribute.
    ''' </summary>
    Public Function Reset() As Boolean
        If Not TestTlaciarnePredTlacou() Then Return False
        If ResetFiscalPrinter() = _NO_ERROR Then Return True
        Return False
    End Function
    ''' <summary>
    ''' Refuses a second receipt while one exists, so the caller must close and discard or just
    ''' discard the previous one first. Before creating it, the method checks cover and paper,
    ''' requires matching printer and PC dates, resets the printer when PrinterState is not "1", and
    ''' refreshes the predicted numbers. The new receipt gets a fresh 16-character ID, which later
    ''' serves as its transaction ID.
    ''' </summary>
    Public Function ParagonVytvorit() As Boolean
        Dim cmd As String = ""
        Dim err As Integer
        If OK = False Then Return False
        If Paragon IsNot Nothing Then
            MBx("Už existuje objekt bločku (ParagonVytvorit)!")
            Return False
        End If

        ' Kontrola 1 - tlačiareň offline, má otvorený kryt, možno došiel papier
        If Not TestTlaciarnePredTlacou() Then Return False

        ' Kontrola 2 - iný dátum v PC ako vo FP
        If TestDatumJeRozdiel() = False Then Return False

        ' Kontrola 3 - tlačiareň nie je v pokojovom stave
        err = GetProperty("PrinterState", cmd)
        ' A failed PrinterState read skips the reset, and the receipt is still created.
        If err = 0 Then
            If cmd <> "1" Then
                err = ResetFiscalPrinter()
            End If
        End If

        NacitajBuduce_ParagonCislo_CisloDU()

        _Paragon = New Paragon(VratUnikatneID16)
        _Paragon_VytlacenyOK = False

        Return True
    End Function

    ''' <summary>
    ''' Drops the receipt without sending anything to the printer; it must be called after
    ''' ParagonUzatvorit before ParagonVytvorit accepts a new receipt.
    ''' </summary>
    Public Function ParagonZahodit() As Boolean
        _Paragon = Nothing
        Return True
    End Function

    Public Function ParagonCislaNacitat() As Boolean
        If OK = False Then Return False
        NacitajBuduce_ParagonCislo_CisloDU()
        Return True
    End Function

    ''' <summary>
    ''' The public variants fix the item type. Package lines use VAT letter D, notes pass zero
    ''' amounts with letter C, and coupons and deposits use quantity 1.
    ''' </summary>
    Public Function ParagonPolozkaPridat(ByVal ID As String, ByVal Nazov As String, ByVal Mnozstvo As Double, ByVal JednotkovaCena As Double, ByVal DPH As Char, ByVal MJ As String, ByVal Poznamka As String) As Boolean
        Return ParagonPolozkaPridat(ID, Nazov, Mnozstvo, JednotkovaCena, DPH, MJ, Poznamka, String.Empty, String.Empty, ePolozkaTyp.Normalna)
    End Function

    Public Function ParagonPolozkaPridatZlava(ByVal ID As String, ByVal Nazov As String, ByVal Mnozstvo As Double, ByVal JednotkovaCena As Double, ByVal DPH As Char, ByVal MJ As String, ByVal Poznamka As String) As Boolean
        Return ParagonPolozkaPridat(ID, Nazov, Mnozstvo, JednotkovaCena, DPH, MJ, Poznamka, String.Empty, String.Empty, ePolozkaTyp.Zlava)
    End Function

    Public Function ParagonPolozkaPridatPrirazka(ByVal ID As String, ByVal Nazov As String, ByVal Mnozstvo As Double, ByVal JednotkovaCena As Double, ByVal DPH As Char, ByVal MJ As String, ByVal Poznamka As String) As Boolean
        Return ParagonPolozkaPridat(ID, Nazov, Mnozstvo, JednotkovaCena, DPH, MJ, Poznamka, String.Empty, String.Empty, ePolozkaTyp.Prirazka)
    End Function

    Public Function ParagonPolozkaPridatZapornaPolozka(ByVal ID As String, ByVal Nazov As String, ByVal Mnozstvo As Double, ByVal JednotkovaCena As Double, ByVal DPH As Char, ByVal MJ As String, ByVal Poznamka As String) As Boolean
        Return ParagonPolozkaPridat(ID, Nazov, Mnozstvo, JednotkovaCena, DPH, MJ, Poznamka, String.Empty, String.Empty, ePolozkaTyp.Zaporna)
    End Function

    Public Function ParagonPolozkaPridatStorno(ByVal ID As String, ByVal Nazov As String, ByVal Mnozstvo As Double, ByVal JednotkovaCena As Double, ByVal DPH As Char, ByVal MJ As String, ByVal Poznamka As String, ByVal Referencia As String) As Boolean
        Return ParagonPolozkaPridat(ID, Nazov, Mnozstvo, JednotkovaCena, DPH, MJ, Poznamka, Referencia, String.Empty, ePolozkaTyp.Storno)
    End Function

    Public Function ParagonPolozkaPridatVratnyObal(ByVal ID As String, ByVal Nazov As String, ByVal Mnozstvo As Double, ByVal JednotkovaCena As Double, ByVal MJ As String, ByVal Poznamka As String) As Boolean
        Return ParagonPolozkaPridat(ID, Nazov, Mnozstvo, JednotkovaCena, "D"c, MJ, Poznamka, String.Empty, String.Empty, ePolozkaTyp.ObalVratenie)
    End Function

    Public Function ParagonPolozkaPridatOpravaPriBlokovani(ByVal ID As String, ByVal Nazov As String, ByVal Mnozstvo As Double, ByVal JednotkovaCena As Double, ByVal DPH As Char, ByVal MJ As String, ByVal Poznamka As String) As Boolean
        Return ParagonPolozkaPridat(ID, Nazov, Mnozstvo, JednotkovaCena, DPH, MJ, Poznamka, String.Empty, String.Empty, ePolozkaTyp.OpravaPriBlokovani)
    End Function

    Public Function ParagonPolozkaPridatPoznamka(ByVal ID As String, ByVal Nazov As String) As Boolean
        Return ParagonPolozkaPridat(ID, Nazov, 0, 0, "C"c, String.Empty, String.Empty, String.Empty, String.Empty, ePolozkaTyp.Poznamka)
    End Function

    Public Function ParagonPolozkaPridatPredajObal(ByVal ID As String, ByVal Nazov As String, ByVal Mnozstvo As Double, ByVal JednotkovaCena As Double, ByVal MJ As String, ByVal Poznamka As String) As Boolean
        Return ParagonPolozkaPridat(ID, Nazov, Mnozstvo, JednotkovaCena, "D"c, MJ, Poznamka, String.Empty, String.Empty, ePolozkaTyp.ObalPredaj)
    End Function

    Public Function ParagonPolozkaPridatKupon(ByVal ID As String, ByVal Nazov As String, ByVal CisloKuponu As String, ByVal Cena As Double, ByVal DPH As Char, ByVal Poznamka As String) As Boolean
        Return ParagonPolozkaPridat(ID, Nazov, 1, Cena, DPH, String.Empty, Poznamka, String.Empty, CisloKuponu, ePolozkaTyp.Kupon)
    End Function

    Public Function ParagonPolozkaPridatZaloha(ByVal ID As String, ByVal Nazov As String, ByVal Cena As Double, ByVal DPH As Char, ByVal Poznamka As String) As Boolean
        Return ParagonPolozkaPridat(ID, Nazov, 1, Cena, DPH, String.Empty, Poznamka, String.Empty, String.Empty, ePolozkaTyp.Zaloha)
    End Function

    ''' <summary>
    ''' Validates the item before storing it in Paragon. ID and name must not be blank. For every
    ''' type except a note, the quantity must be above 0, at most 999999 and have no more than three
    ''' decimals; the price must be above 0 and at most 999999; and their product must be between
    ''' 0.01 and 9999999. A storno line also needs a reference. Each failure shows a message and
    ''' returns False.
    ''' </summary>
    Private Function ParagonPolozkaPridat(ByVal pID As String, ByVal pNazov As String, ByVal pMnozstvo As Double, ByVal pJednotkovaCena As Double, ByVal pDphIndex As Char, ByVal pMJ As String, ByVal pPoznamka As String, ByVal pReferencia As String, ByVal pCisloKuponu As String, ByVal pTyp As ePolozkaTyp) As Boolean
        Dim m As Decimal = Convert.ToDecimal(pMnozstvo)
        Dim c As Decimal = Convert.ToDecimal(pJednotkovaCena)

        If Paragon Is Nothing Then
            MBx("Neexistuje objekt bločku (ParagonPolozkaPridat)!")
            Return False
        End If
        If String.IsNullOrEmpty(pID.Trim) Then
            MBx("Chýba ID položky (ParagonPolozkaPridat)!")
            Return False
        End If
        If String.IsNullOrEmpty(pNazov.Trim) Then
            MBx("Chýba názov položky (ParagonPolozkaPridat)!")
            Return False
        End If
        If Not pTyp = ePolozkaTyp.Poznamka AndAlso m <= 0 Then
            MBx("Množstvo nemôže byť nulové alebo záporne (ParagonPolozkaPridat)!")
            Return False
        End If
        If Not pTyp = ePolozkaTyp.Poznamka AndAlso m > 999999 Then
            MBx("Množstvo nemôže byť väčšie ako 999 999 (ParagonPolozkaPridat)!")
            Return False
        End If
        ' The check compares the quantity with itself rounded to three places: 1.2345 rounds to
        ' 1.235, differs by 0.0005 and is refused, while 1.235 passes.
        If Not pTyp = ePolozkaTyp.Poznamka AndAlso Math.Abs(m - Math.Round(m, 3, MidpointRounding.AwayFromZero)) > 0 Then
            MBx("Množstvo nemôže byť na viac ako 3 desatinné miesta (ParagonPolozkaPridat)!")
            Return False
        End If
        If Not pTyp = ePolozkaTyp.Poznamka AndAlso c <= 0 Then
            MBx("Cena nemôže byť nulová alebo záporná (ParagonPolozkaPridat)!")
            Return False
        End If
        If Not pTyp = ePolozkaTyp.Poznamka AndAlso c > 999999 Then
            MBx("Cena nemôže byť väčšia ako 999 999 (ParagonPolozkaPridat)!")
            Return False
        End If
        If Not pTyp = ePolozkaTyp.Poznamka AndAlso m * c > 9999999 Then
            MBx("Cena krát množstvo nemôže byť väčšia ako 9 999 999 (ParagonPolozkaPridat)!")
            Return False
        End If
        ' For example, quantity 0.001 at price 5 gives 0.005, below 0.01, so the item is refused.
        If Not pTyp = ePolozkaTyp.Poznamka AndAlso m * c < 0.01D Then
            MBx("Cena krát množstvo nemôže byť menšia ako 0,01 (ParagonPolozkaPridat)!")
            Return False
        End If
        ' Only storno lines need a reference, because PrintFiscalReceipt sends it as the original
        ' document reference for them.
        If pTyp = ePolozkaTyp.Storno Then
            If String.IsNullOrEmpty(pReferencia) Then
                MBx("Nie je nastavená referencia pre storno položku (ParagonPolozkaPridat)!")
                Return False
            End If
        End If

        Paragon.PolozkaPridat(pID, pNazov, m, c, pDphIndex, pMJ, pPoznamka, pReferencia, pTyp)

        Return True
    End Function

    ''' <summary>
    ''' Closes and prints the current receipt after checking that it has items and is within the
    ''' device item limit. It refreshes the predicted numbers, records the day's document count,
    ''' opens drawer 1, sets the format profile when it is not the default, and prints. If the
    ''' transaction status is anything but done, the count is read again, and the print counts as
    ''' failed unless it rose by exactly one: 10 before and 11 after keeps success. The receipt
    ''' object stays set afterwards.
    ''' </summary>
    Public Function ParagonUzatvorit(ByVal p_Hlavicka As String, ByVal p_Pata As String, ByVal p_Predavac As String, ByVal p_ParagonCislo As Integer, ByVal p_ParagonDatum As DateTime) As Boolean
        Dim VoidError As String = ""
        Dim Void1 As Integer = 0
        Dim Void2 As Integer = 0
        Dim SkutocneCislo As Integer

        If OK = False Then Return False
        If Paragon Is Nothing Then
            MBx("Neexistuje objekt bločku (ParagonUzatvorit)!")
            Return False
        End If

        If Paragon.Polozky.Count = 0 Then
            MBx("Bloček neobsahuje žiadne položky (ParagonUzatvorit)!")
            Return False
        End If
        If Paragon.Polozky.Count > MaximalnyPocetPoloziek Then
            MBx(String.Format("Bloček obsahuje viac položiek ({0}) ako je technický limit ({1}) zariadenia (ParagonUzatvorit)!", Paragon.Polozky.Count, MaximalnyPocetPoloziek))
            Return False
        End If

        'Vypocet 1 - pocet dokladov dna
        NacitajBuduce_ParagonCislo_CisloDU()
        Void1 = ZaDenPocetDokladov()

        'Vypocet 2 - Otvaranie zasuvky
        CashDraverOpen(1)

        'Tlac 1 - Blocek
        If Not (Paragon_Design = 3) Then
            SetProperty("FormatProfile", Paragon_Design.ToString())
        End If
        _Paragon_VytlacenyOK = PrintFiscalReceipt(Paragon_ID, p_Hlavicka, p_Pata, p_Predavac, SkutocneCislo)
        If SkutocneCislo > 0 Then
            _Paragon_Cislo = SkutocneCislo
        End If

        If Not TestPapierSkoroChyba() Then
        Else
            MBv(ChybaSkoroPapier)
        End If

        ' When the status cannot be read at all, the result from PrintFiscalReceipt stands
        ' unchanged.
        If GetTransactionStatus(Paragon_ID, VoidError) = True Then
            If VoidError = "FP_TS_DONE" Then
            Else
                ' vykonaj kontrolu ci nastal problem
                Void2 = ZaDenPocetDokladov()
                If Not (Void1 = Void2 - 1) Then
                    'Problem nastal - VoidError
                    _Paragon_VytlacenyOK = False
                Else
                End If
            End If
        Else
        End If

        Return Paragon_VytlacenyOK
    End Function

    ''' <summary>
    ''' Maps printer states 1 to 8 to names; an unknown value gives an empty string, and a missing
    ''' initialisation or a failed read gives a "Chyba" text.
    ''' </summary>
    Public Function Stav() As String
        Dim pDeviceFiscalState As Integer
        Dim Error_Code As Integer
        If OK = False Then Return "Chyba - !OK"
        Error_Code = GetFiscalPrinterState(pDeviceFiscalState)
        If Error_Code <> _NO_ERROR Then Return "Chyba - PrinterState"
        Select Case pDeviceFiscalState
            Case 1 ' FP_PS_IDLE=1 
                Return "FP_PS_MONITOR" '1
            Case 2 ' FP_PS_FISCAL_RECEIPT=2 
                Return "FP_PS_FISCAL_RECEIPT" '2
            Case 3 ' FP_PS_FISCAL_RECEIPT_TOTAL=3...the amount of the whole receipt has been defined, the cashier can add only the payments until thereceipt is closed 
                Return "FP_PS_FISCAL_RECEIPT_TOTAL" '3
            Case 4 ' FP_PS_FISCAL_RECEIPT_ENDING=4...the receipt is being closed, payments are being made and respective change given 
                Return "FP_PS_FISCAL_RECEIPT_ENDING" '4
            Case 5 ' FP_PS_NONFISCAL=5... non-fiscal document is being opened 
                Return "FP_PS_NONFISCAL" '5
            Case 6 ' FP_PS_REPORT=6... report (X or Z) is being printed 
                Return "FP_PS_REPORT" '6
            Case 7 ' FP_PS_LOCKED=7 
                Return "FP_PS_LOCKED" '7
            Case 8 ' FP_PS_PROGRESS=8... the printer is communicating with the Tax Authorities Server (tax document issuing or software update) 
                Return "FP_PS_PROGRESS" '8
        End Select
        Return String.Empty
    End Function

    Public Function DatumCasVrat() As Date
        Dim Datum As Date
        If Me.OK = False Then Return Nothing
        If Me.GetDate(eDatumTyp.Aktualny, Datum) = False Then Return Nothing
        If Datum = Nothing Then Return Nothing
        Return Datum
    End Function

    Public Function Beep() As Boolean
        If OK = False Then Return False
        If ImmediatelySound() = _NO_ERROR Then Return True
        Return False
    End Function

    ''' <summary>
    ''' Runs the Z report only when the printer is ready, a business day is open and the printer
    ''' date is not earlier than the day's start. On success, sales are enabled, the next DU number
    ''' is written and reloaded, and the journal CSV files are emptied.
    ''' </summary>
    Public Function UzavierkaDenna(ByVal pPoznamka As String) As Boolean
        Dim vystup As Boolean
        If OK = False Then Return False
        If Not TestTlaciarnePredTlacou() Then Return False
        'Kontrola 1 - nie je otvoreny obchodny den
        If DayOpened() = False Then
            MBv(String.Format("{0} neobsahuje žiadne bločky, denná uzávierka nie je potrebná!", Nazov))
            Return False
        End If

        'Kontrola 2 - Je otvoreny dalsi den
        If JeKontrolaDatumovChyba(eKontrolaDatumov.JePosunutyDatum) = True Then
            MBx("Aktuálny dátum je menší ako dátum otvoreného obchodného dňa!", "Je potrebné opraviť aktuálny dátum.")
            Return False
        End If

        ' The numbers are loaded before the report so that ZapisBuduce_CisloDU afterwards writes
        ' the current DU number plus one.
        NacitajBuduce_ParagonCislo_CisloDU()

        vystup = PrintXZReport("Z", pPoznamka)

        If vystup = True Then

            _JeMoznyPredaj = True
            ZapisBuduce_CisloDU()
            NacitajBuduce_ParagonCislo_CisloDU()
            CSVVymaz()
        End If

        Return vystup
    End Function

    ''' <summary>
    ''' Prints the text on a non-fiscal slip after the ready check, with separation left at its
    ''' default True.
    ''' </summary>
    Public Function PriamaTlac(ByVal pText As String) As Boolean
        Dim vystup As Boolean

        If OK = False Then Return False
        If Not TestTlaciarnePredTlacou() Then Return False

        vystup = PrintNonFiscalReceipt(pText)
        Return vystup
    End Function

    ''' <summary>
    ''' Prints an X report with an optional note after it; the result is True when the X command
    ''' succeeded, even if the note fails.
    ''' </summary>
    Public Function UzavierkaDennaPriebezna(ByVal p_Poznamka As String) As Boolean
        Dim vystup As Boolean
        If OK = False Then Return False
        If Not TestTlaciarnePredTlacou() Then Return False
        NacitajBuduce_ParagonCislo_CisloDU()
        vystup = PrintXZReport("X", p_Poznamka)
        Return vystup
    End Function

    Public Function JournalTextObsadenaPamat() As Double
        Return 0
    End Function

    Public Function JournalBinaryObsadenaPamat() As Double
        Return 0
    End Function

    Public Function JournalExportClear() As Boolean
        Return True
    End Function

    ''' <summary>
    ''' Builds yyyy-MM-dd texts from the parts, so Convert.ToDateTime rejects impossible days such
    ''' as day 31 in month 4 and the method returns False. PrintReport replaces the times with 0000
    ''' and 2359, so both end days are included whole.
    ''' </summary>
    Public Function UzavierkaIntervalova(ByVal p_RokOd As Integer, ByVal p_MesiacOd As Integer, ByVal p_DenOd As Integer, ByVal p_RokDo As Integer, ByVal p_MesiacDo As Integer, ByVal p_DenDo As Integer, ByVal p_Podrobna As Boolean, ByVal p_Poznamka As String) As Boolean
        ' format datumu RRRR-MM-DD a čas
        Dim sDatumOd As String = String.Format("{0:0000}-{1:00}-{2:00}T00:00:00", p_RokOd, p_MesiacOd, p_DenOd)
        Dim sDatumDo As String = String.Format("{0:0000}-{1:00}-{2:00}T00:00:00", p_RokDo, p_MesiacDo, p_DenDo)
        Dim DatumOd As Date
        Dim DatumDo As Date
        Dim uspesne As Boolean
        If OK = False Then Return False
        Try
            DatumOd = Convert.ToDateTime(sDatumOd)
            DatumDo = Convert.ToDateTime(sDatumDo)
        Catch ex As Exception
            Return False
        End Try
        If Not TestTlaciarnePredTlacou() Then Return False
        uspesne = PrintReport(DatumOd, DatumDo, p_Podrobna, p_Poznamka)
        Return uspesne
    End Function

    ''' <summary>
    ''' The last day is found by going to the first of the next month and one day back: month 2 of a
    ''' leap year gives 29. The report is always printed in the summary form.
    ''' </summary>
    Public Function UzavierkaMesacna(ByVal p_Rok As Integer, ByVal p_Mesiac As Integer, ByVal p_Poznamka As String) As Boolean
        ' Od RRRR-MM-01 do RRRR-MM-(posledný DD)
        Dim sDatum As String = String.Format("{0:0000}-{1:00}-01T00:00:00", p_Rok, p_Mesiac)
        Dim Datum As Date
        Try
            Datum = Convert.ToDateTime(sDatum)
        Catch ex As Exception
            Return False
        End Try
        Return UzavierkaIntervalova(p_Rok, p_Mesiac, 1, p_Rok, p_Mesiac, Datum.AddMonths(1).AddDays(-1).Day, False, p_Poznamka)
    End Function

    ''' <summary>
    ''' The flag is stored before the command is sent, so ParagonUlozitTextovuKopiu follows the
    ''' requested mode even when the printer command fails.
    ''' </summary>
    Public Function TreningovyRezim(ByVal p_Zapnut As Boolean) As Boolean
        Dim ErrCode As Integer
        If OK = False Then Return False
        TreningovyRezimZapnuty = p_Zapnut
        If p_Zapnut Then
            If BeginTraining() = _NO_ERROR Then Return True
            Return True
        Else
            ErrCode = EndTraining()
            If ErrCode = _NO_ERROR Then Return True
            Return False
        End If
    End Function

    ''' <summary>
    ''' Cash deposit: zero or negative sums are refused, readiness is checked, a non-idle printer is
    ''' reset, the numbers are refreshed, drawer 1 is opened and a cash-in document is printed under
    ''' a fresh transaction ID.
    ''' </summary>
    Public Function ZasuvkaVklad(ByVal pSuma As Double, ByVal pPoznamka As String) As Boolean
        Dim Popis As String = pPoznamka
        Dim Navrat As Boolean
        Dim State As String = String.Empty
        If (OK = False) Then Return False
        If pSuma <= 0 Then
            MBx("Suma nemôže byť menšia alebo rovná nule (ZasuvkaVklad)!")
            Return False
        End If
        If Not TestTlaciarnePredTlacou() Then Return False
        ' Kontrola 3 - tlačiareň nie je v pokojovom stave
        If GetProperty("PrinterState", State) = _NO_ERROR Then
            If State <> "1" Then
                ResetFiscalPrinter()
            End If
        End If

        NacitajBuduce_ParagonCislo_CisloDU()

        CashDraverOpen(1)

        Navrat = (Cash(VratUnikatneID16, pSuma, Popis, False) = _NO_ERROR)

        Return Navrat

    End Function

    ''' <summary>
    ''' Same steps as ZasuvkaVklad, but Cash is called with pVyber True and prints a cash-out
    ''' document.
    ''' </summary>
    Public Function ZasuvkaVyber(ByVal pSuma As Double, ByVal pPoznamka As String) As Boolean
        Dim Popis As String = pPoznamka
        Dim Navrat As Boolean
        Dim State As String = String.Empty

        If (OK = False) Then Return False
        If pSuma <= 0 Then
            MBx("Suma nemôže byť menšia alebo rovná nule (ZasuvkaVyber)!")
            Return False
        End If
        If Not TestTlaciarnePredTlacou() Then Return False
        ' Kontrola 3 - tlačiareň nie je v pokojovom stave
        If GetProperty("PrinterState", State) = _NO_ERROR Then
            If State <> "1" Then
                ResetFiscalPrinter()
            End If
        End If

        NacitajBuduce_ParagonCislo_CisloDU()

        CashDraverOpen(1)

        Navrat = (Cash(VratUnikatneID16, pSuma, Popis, True) = _NO_ERROR)

        Return Navrat
    End Function

    Public Function FiServUlozNastavenie(ByVal Com As Integer, ByVal Tcp As Integer, ByVal Typ As String) As Boolean
        Return True
    End Function

    ''' <summary>
    ''' Returns the FiscalState integer, or 0 when not initialised or when the read fails.
    ''' </summary>
    Public Function StavFM() As Integer
        Dim Status As Integer
        Dim Err As Integer
        If OK = False Then Return 0

        Err = GetFiscalState(Status)
        If Err <> _NO_ERROR Then Return 0
        Return Status
    End Function

    Public Function ZostavajuceDU() As Integer
        Return 999
    End Function

    Public Function DPH_Nastavit(ByVal p_Dan_A As Double, ByVal p_Dan_B As Double, ByVal p_Dan_C As Double) As Boolean
        If OK = False Then Return False
        Return True
    End Function

    Public Function PlatcaDaneNastavit(ByVal p_Zapnut As Boolean) As Boolean
        If OK = False Then Return False
        Return True
    End Function

    Public Function PlatcaDaneNastavitServis(ByVal Zapnut As Boolean) As Boolean
        If OK = False Then Return False
        Return True
    End Function

    ''' <summary>
    ''' Only the VatSummaryPrinting value "0" gives False. A missing initialisation or a failed read
    ''' gives True, so items keep their own VAT IDs. PrintFiscalReceipt calls this once per item.
    ''' </summary>
    Public Function PlatcaDane() As Boolean
        Dim pVATsummaryPrinting As String = ""
        Dim navrat As Boolean = True
        If OK = False Then Return True
        If GetProperty("VatSummaryPrinting", pVATsummaryPrinting) <> _NO_ERROR Then Return True
        If pVATsummaryPrinting = "0" Then navrat = False
        Return navrat
    End Function

    ''' <summary>
    ''' Grand total from alias 3, parsed with the invariant culture; any failure gives 0.
    ''' </summary>
    Public Function TotalZaCelkom() As Double
        Dim Odpoved As String = String.Empty
        Dim Navrat As Double = 0
        If OK = False Then Return 0
        If GetData(FP_GD_GRAND_TOTAL, Odpoved) = _NO_ERROR Then
            Try
                Navrat = Convert.ToDouble(Odpoved, System.Globalization.CultureInfo.InvariantCulture)
            Catch ex As Exception
                Navrat = 0
            End Try
        End If
        Return Navrat
    End Function

    ''' <summary>
    ''' Daily total minus net invoice payments: 500 with 120 in invoice payments gives 380.
    ''' CSVJeKonzistentny compares the CSV receipt sum against this value.
    ''' </summary>
    Public Function TotalZaDenPredaj() As Double
        Dim Odpoved As String = String.Empty
        Dim Navrat As Double = 0
        If OK = False Then Return 0
        If GetData(FP_GD_DAILY_TOTAL, Odpoved) = _NO_ERROR Then
            Try
                Navrat = Convert.ToDouble(Odpoved, System.Globalization.CultureInfo.InvariantCulture)
            Catch ex As Exception
                Navrat = 0
            End Try
        End If
        Return Navrat - TotalZaDenUhradaFaktury()
    End Function

    Public Function TotalZaDenVklad() As Double
        Dim Odpoved As String = String.Empty
        Dim Navrat As Double = 0
        If OK = False Then Return 0
        If GetData(FP_GD_CASH_IN_TOTAL, Odpoved) = _NO_ERROR Then
            Try
                Navrat = Convert.ToDouble(Odpoved, System.Globalization.CultureInfo.InvariantCulture)
            Catch ex As Exception
                Navrat = 0
            End Try
        End If
        Return Navrat
    End Function

    ''' <summary>
    ''' Uses Val, which reads the leading number with a dot as decimal separator whatever the
    ''' culture and ignores trailing text.
    ''' </summary>
    Public Function TotalZaDenVyber() As Double
        Dim Odpoved As String = String.Empty
        Dim Navrat As Double = 0
        If OK = False Then Return 0
        If GetData(FP_GD_CASH_OUT_TOTAL, Odpoved) = _NO_ERROR Then
            Try
                Navrat = Val(Odpoved)
            Catch ex As Exception
                Navrat = 0
            End Try
        End If
        Return Navrat
    End Function

    ''' <summary>
    ''' Invoice totalizer minus invoice refund totalizer; each part that cannot be read or parsed
    ''' counts as 0.
    ''' </summary>
    Public Function TotalZaDenUhradaFaktury() As Double
        Dim Odpoved As String = String.Empty
        Dim Navrat As Double = 0
        Dim NavratRefund As Double = 0
        If OK = False Then Return 0
        If GetTotalizer(FP_GT_INVOICE, Odpoved) = _NO_ERROR Then
            Try
                Navrat = Convert.ToDouble(Odpoved, System.Globalization.CultureInfo.InvariantCulture)
            Catch ex As Exception
                Navrat = 0
            End Try
        End If
        If GetTotalizer(FP_GT_INVOICE_REFUND, Odpoved) = _NO_ERROR Then
            Try
                NavratRefund = Convert.ToDouble(Odpoved, System.Globalization.CultureInfo.InvariantCulture)
            Catch ex As Exception
                NavratRefund = 0
            End Try
        End If

        Return Navrat - NavratRefund
    End Function

    ''' <summary>
    ''' Sales receipts are the total document count minus the other kinds: 20 documents with 2 cash
    ''' in, 1 cash out and 3 invoice payments give 14.
    ''' </summary>
    Public Function TotalZaDenPocetPredaj() As Integer
        Dim Navrat As Integer
        If OK = False Then Return 0
        Navrat = ZaDenPocetDokladov() - ZaDenPocetVklad() - ZaDenPocetVyber() - ZaDenPocetUhradaFaktury()
        Return Navrat
    End Function

    Public Function TotalZaDenPocetVklad() As Integer
        Dim Navrat As Integer
        If OK = False Then Return 0
        Navrat = ZaDenPocetVklad()
        Return Navrat
    End Function

    Public Function TotalZaDenPocetVyber() As Integer
        Dim Navrat As Integer
        If OK = False Then Return 0
        Navrat = ZaDenPocetVyber()
        Return Navrat
    End Function

    Public Function TotalZaDenPocetUhradaFaktury() As Integer
        Dim Navrat As Integer
        If OK = False Then Return 0
        Navrat = ZaDenPocetUhradaFaktury()
        Return Navrat
    End Function

    ''' <summary>
    ''' Cross-checks the day's journal CSV files against the printer. There must be one receipt line
    ''' per sales receipt, each receipt's sum must equal the signed sum of its item lines, and all
    ''' receipt sums together must match TotalZaDenPredaj to two decimals. Missing files, a read
    ''' error or any mismatch return False, with the reason written to the debug output.
    ''' </summary>
    Public Function CSVJeKonzistentny() As Boolean
        'journal subory
        Dim CSVSubor_01 As FileInfo = New FileInfo(Path.Combine(CestaHDD, "Journal\BussinessDay.csv"))
        Dim CSVSubor_02 As FileInfo = New FileInfo(Path.Combine(CestaHDD, "Journal\BussinessDayItems.csv"))
        'suborove hodnoty
        Dim S1_Pocet As Double = 0
        Dim S1_Suma As Double = 0
        Dim S2_Suma As Double = 0

        Dim RiadkyS1() As String = {""}
        Dim RiadkyS2() As String = {""}
        Dim S1_Cislo As String = ""
        Dim S2_Cislo As String = ""
        Dim S2_Refer As String = ""
        Dim ChybaCitania As Boolean = False

        If OK = False Then Return False
        If CSVSubor_01.Exists = False OrElse CSVSubor_02.Exists = False Then Return False

        Try
            RiadkyS1 = File.ReadAllLines(CSVSubor_01.FullName)
            RiadkyS2 = File.ReadAllLines(CSVSubor_02.FullName)
        Catch ex As Exception
            ChybaCitania = True
        End Try
        If ChybaCitania Then Return False

        If Not RiadkyS1.Length = TotalZaDenPocetPredaj() Then
            Debug.Print("Konzistencia CSV: počet riadkov: {0}, počet bločkov: {1}", RiadkyS1.Length, TotalZaDenPocetPredaj())
            Return False
        End If

        For Each reciatko In RiadkyS1

            Try
                ' In receipt lines, field index 3 holds the sum and index 15 the receipt number,
                ' both with quotes removed. A line that cannot be parsed counts as sum 0 with no
                ' number.
                S1_Suma = Convert.ToDouble(reciatko.Split(";"c)(3).Replace("""", ""), System.Globalization.CultureInfo.InvariantCulture)
                S1_Cislo = reciatko.Split(";"c)(15).Replace("""", "")
            Catch ex As Exception
                S1_Suma = 0
                S1_Cislo = ""
            End Try

            If Not String.IsNullOrEmpty(S1_Cislo) Then

                S2_Suma = 0

                ' Item lines match on field 0, the receipt number, and field 1 decides the sign.
                ' PRI, PRIRV, PRIAV1 and PRIA2 add field 3; PRIV, PRIR, PRIA1 and PRIAV2 subtract
                ' it; other codes are ignored.
                For Each riadokder In RiadkyS2

                    S2_Cislo = riadokder.Split(";"c)(0).Replace("""", "")
                    S2_Refer = riadokder.Split(";"c)(1).Replace("""", "")
                    If S1_Cislo.Equals(S2_Cislo) Then
                        Try
                            Select Case S2_Refer
                                Case "PRI", "PRIRV", "PRIAV1", "PRIA2"
                                    S2_Suma += Convert.ToDouble(riadokder.Split(";"c)(3).Replace("""", ""), System.Globalization.CultureInfo.InvariantCulture)
                                Case "PRIV", "PRIR", "PRIA1", "PRIAV2"
                                    S2_Suma -= Convert.ToDouble(riadokder.Split(";"c)(3).Replace("""", ""), System.Globalization.CultureInfo.InvariantCulture)
                            End Select
                        Catch ex As Exception
                            S2_Suma += 0
                        End Try

                    End If
                    ' The running sum is rounded to six places after every line, before the exact
                    ' comparison with the receipt sum.
                    S2_Suma = Math.Round(S2_Suma, 6, MidpointRounding.AwayFromZero)
                Next
            End If

            If Not S1_Suma = S2_Suma Then
                Debug.Print("Konzistencia CSV: suma bločku: {0:C}, suma položiek: {1:C}", S1_Suma, S2_Suma)
                Return False
            End If

            S1_Pocet += S1_Suma
        Next

        ' Both sides are rounded to two places with Ostatne.Round before comparing, so differences
        ' below a cent do not count.
        If Not Ostatne.Round(S1_Pocet, 2) = Ostatne.Round(TotalZaDenPredaj(), 2) Then
            Debug.Print("Konzistencia CSV: suma CSV: {0:C}, suma EFox: {1:C}", S1_Pocet, TotalZaDenPredaj())
            Return False
        End If

        Return True
    End Function

    ''' <summary>
    ''' Single invoice payment without the multi object. It checks readiness, resets a non-idle
    ''' printer, refreshes the numbers, opens drawer 1 and calls PrintInvoice with p_Multi False.
    ''' The transaction ID is ParagonUhradaFa_ID, which is empty unless an invoice payment object
    ''' exists.
    ''' </summary>
    Public Function ParagonUhradaFa(ByVal pTextUhrady As String, ByVal pSuma As Double, ByVal pPoznamka As String) As Boolean
        Dim State As String = String.Empty
        Dim Navrat As Boolean

        'Kontrola komunikácie s tlačiarňou
        If (OK = False) Then Return False
        If Not TestTlaciarnePredTlacou() Then Return False

        ' Kontrola 3 - tlačiareň nie je v pokojovom stave
        If GetProperty("PrinterState", State) = _NO_ERROR Then
            If State <> "1" Then
                ResetFiscalPrinter()
            End If
        End If

        NacitajBuduce_ParagonCislo_CisloDU()

        CashDraverOpen(1)


        Navrat = PrintInvoice(False, ParagonUhradaFa_ID, pTextUhrady, pSuma, pPoznamka)
        If Not TestPapierSkoroChyba() Then
        Else
            MBv(ChybaSkoroPapier)
        End If
        Return Navrat
    End Function

    ''' <summary>
    ''' True when the printer reports the ID as done or started. Not being initialised, an empty ID
    ''' or an unreadable status give False.
    ''' </summary>
    Public Function ParagonExistuje(ByVal p_Id As String) As Boolean
        ' True - doklad je vytvoreny, alebo vo vytvarani, False - inac
        Dim TmpVoid As String = String.Empty
        Dim Navrat As Boolean = False
        If OK = False Then Return False
        If String.IsNullOrEmpty(p_Id) Then Return False
        If GetTransactionStatus(p_Id, TmpVoid) Then
            If TmpVoid = "FP_TS_DONE" Or TmpVoid = "FP_TS_STARTED" Then Navrat = True
        End If
        Return Navrat
    End Function

    Public Function LCDDatumCas() As Boolean
        If OK = False Then Return False
        If DisplayTextAt(0, 0, "") <> _NO_ERROR Then Return False
        Return True
    End Function

    ''' <summary>
    ''' Runs the same checks as ParagonVytvorit. The new object gets a fresh 16-character ID and a
    ''' reference to this FM.
    ''' </summary>
    Public Function ParagonUhradaFaMultiVytvorit() As Boolean
        Dim cmd As String = ""
        Dim err As Integer
        If OK = False Then Return False
        If UhradaFaMulti IsNot Nothing Then
            MBx("Už existuje objekt úhrady faktúry (ParagonUhradaFaMultiVytvorit)!")
            Return False
        End If

        If Not TestTlaciarnePredTlacou() Then Return False

        ' Kontrola 2 - iný dátum v PC ako vo FP
        If TestDatumJeRozdiel() = False Then Return False

        ' Kontrola 3 - tlačiareň nie je v pokojovom stave
        err = GetProperty("PrinterState", cmd)
        If err = 0 Then
            If cmd <> "1" Then
                err = ResetFiscalPrinter()
            End If
        End If

        NacitajBuduce_ParagonCislo_CisloDU()

        _UhradaFaMulti = New UhradaFaMulti(VratUnikatneID16, Me)

        Return True
    End Function

    ''' <summary>
    ''' Cena = Nothing is a zero test for the Double, and negative amounts are accepted; only zero
    ''' and amounts above 999999 are refused.
    ''' </summary>
    Public Function ParagonUhradaFaMultiPolozkaPridat(ByVal Text As String, ByVal Cena As Double, ByVal Poznamka As String) As Boolean
        If UhradaFaMulti Is Nothing Then
            MBx("Neexistuje objekt úhrady faktúry (ParagonUhradaFaMultiPolozkaPridat)!")
            Return False
        End If
        If String.IsNullOrEmpty(Text.Trim) Then
            MBx("Chýba názov položky (ParagonUhradaFaMultiPolozkaPridat)!")
            Return False
        End If
        If Cena = Nothing Then
            MBx("Cena nemôže byť nulová (ParagonUhradaFaMultiPolozkaPridat)!")
            Return False
        End If
        If Cena > 999999 Then
            MBx("Cena nemôže byť väčšia ako 999 999 (ParagonUhradaFaMultiPolozkaPridat)!")
            Return False
        End If
        UhradaFaMulti.PolozkaPridat(Text, Cena, Poznamka)
        Return True
    End Function

    ''' <summary>
    ''' Requires exactly one line. It refreshes the numbers, opens drawer 1 and prints the line with
    ''' PrintInvoice in multi mode, using the object's ID, the line's text and SumaCelkom, with
    ''' p_Pata as the note.
    ''' </summary>
    Public Function ParagonUhradaFaMultiUzatvorit(ByVal p_Hlavicka As String, ByVal p_Pata As String, ByVal p_Predavac As String) As Boolean
        Dim Navrat As Boolean
        Dim State As String = ""
        If OK = False Then Return False
        If UhradaFaMulti Is Nothing Then
            MBx("Neexistuje objekt úhrady faktúry (ParagonUhradaFaMultiUzatvorit)!")
            Return False
        End If

        If UhradaFaMulti.PolozkyPocet = 0 Then
            MBx("Úhrada faktúry neobsahuje žiadne položky (ParagonUhradaFaMultiUzatvorit)!")
            Return False
        End If
        If UhradaFaMulti.PolozkyPocet > 1 Then
            MBx("Úhrada faktúry obsahuje viac ako jednu položku (ParagonUhradaFaMultiUzatvorit)!")
            Return False
        End If

        NacitajBuduce_ParagonCislo_CisloDU()

        CashDraverOpen(1)

        Navrat = PrintInvoice(True, UhradaFaMulti.ID, UhradaFaMulti.Obsah(0).Text, UhradaFaMulti.SumaCelkom, p_Pata)
        If Not TestPapierSkoroChyba() Then
        Else
            MBv(ChybaSkoroPapier)
        End If
        Return Navrat
    End Function

    Public Function ParagonUhradaFaMultiZahodit() As Boolean
        _UhradaFaMulti = Nothing
        Return True
    End Function

    Public Function ComPortAutodetect() As Integer
        Return 0
    End Function

    Public Function UzavierkaIntervalovaSubor(ByVal RokOd As Integer, ByVal MesiacOd As Integer, ByVal DenOd As Integer, ByVal RokDo As Integer, ByVal MesiacDo As Integer, ByVal DenDo As Integer, ByVal AjVytlacit As Boolean, ByRef Obsah As String, ByRef Subor As System.IO.FileInfo) As Boolean
        Obsah = String.Empty 'nevracia obsah
        Subor = Nothing 'nevracia subor
        Return True
    End Function

#End Region

#Region "Public zoznam metod nadstavbu"

    ''' <summary>
    ''' Runs GetFiscalPrinterState on a BackgroundWorker and polls for up to 2500 ms. The worker
    ''' signals that it is finished by requesting cancellation on itself, which the loop sees
    ''' through CancellationPending. When no answer arrives in time, the default False is returned.
    ''' </summary>
    Public Function TestKomunikacie() As Boolean
        Dim Zaciatok As DateTime
        Dim Koniec As DateTime
        Dim Cas As TimeSpan
        Dim Uspech As Boolean
        TestKomunikacieVysledok = False
        TestKomunikacieBGW = New BackgroundWorker With {.WorkerSupportsCancellation = True, .WorkerReportsProgress = True}
        TestKomunikacieBGW.RunWorkerAsync()
        Zaciatok = Now
        Do
            Uspech = TestKomunikacieBGW.CancellationPending
            Koniec = Now
            Cas = Koniec - Zaciatok
        Loop Until Uspech OrElse Cas.TotalMilliseconds > 2500
        TestKomunikacieBGW.Dispose()
        TestKomunikacieBGW = Nothing
        Return TestKomunikacieVysledok
    End Function
    ''' <summary>
    ''' Written by the worker thread and read by TestKomunikacie after the polling loop; it is reset
    ''' to False before each run.
    ''' </summary>
    Private TestKomunikacieVysledok As Boolean
    Private WithEvents TestKomunikacieBGW As BackgroundWorker
    ''' <summary>
    ''' Stores the result first and only then calls CancelAsync, so the polling loop never sees the
    ''' signal before the result is set.
    ''' </summary>
    Private Sub TestBGW_DoWork(sender As Object, e As System.ComponentModel.DoWorkEventArgs) Handles TestKomunikacieBGW.DoWork
        Dim Status As Integer
        TestKomunikacieVysledok = (GetFiscalPrinterState(Status) = _NO_ERROR)
        TestKomunikacieBGW.CancelAsync()
    End Sub

    Public Function VratParagonyPoslednehoObchodnehoDna(ByRef Paragony As System.Collections.Generic.List(Of BinaryJournalItem)) As Boolean
        Paragony = New List(Of BinaryJournalItem)
        If OK = False Then Return False
        Return True
    End Function

    Public Function VratNeodoslaneDoklady(ByRef pDoklady As System.Collections.Generic.List(Of NeodoslanyDokladItem)) As Boolean
        pDoklady = New List(Of NeodoslanyDokladItem)
        If OK = False Then Return False
        Return True
    End Function

    ''' <summary>
    ''' Prints the report of documents not yet sent for the last seven days through
    ''' PrintUnsentDataMsgReport.
    ''' </summary>
    Public Function TlacNeodoslaneDoklady() As Boolean
        If OK = False Then Return False
        Return PrintUnsentDataMsgReport() = _NO_ERROR
    End Function

    Public Function OdosliPosledny(ByRef pCislo As String) As Boolean
        If OK = False Then Return False
        Return True
    End Function

    Public Function OdosliVsetky() As Boolean
        Return True
    End Function

    Public Function NastavitTlaciaren(ByVal pRychlost As Integer) As Boolean
        Return True
    End Function

    Public Function NastavitAktivnuTlaciaren(ByVal pTyp As Integer) As Boolean
        Return True
    End Function

    Public Function TlacitStatus() As Boolean
        If OK = False Then Return False
        Return True
    End Function

    Public Function VratDnesneDoklady(ByRef pDoklady As System.Collections.Generic.List(Of DokladItem)) As Boolean
        pDoklady = New List(Of DokladItem)
        If OK = False Then Return False
        Return True
    End Function

    Public Function VratZaDatumDoklady(ByRef pDoklady As System.Collections.Generic.List(Of DokladItem), ByVal pDatum As Date) As Boolean
        If pDatum.Date = Now.Date Then
            Return VratDnesneDoklady(pDoklady)
        End If
        pDoklady = New List(Of DokladItem)
        If OK = False Then Return False
        Return True
    End Function

    Public Function VratDenneUzavierky(ByRef pUzavierky As System.Collections.Generic.List(Of DennaUzavierkaItem), ByVal pDatumOd As Date, ByVal pDatumDo As Date) As Boolean
        pUzavierky = New List(Of DennaUzavierkaItem)
        If OK = False Then Return False
        Return True
    End Function

    Public Function DuplikatParagonZobrazit(ByVal v1 As Integer, ByVal v2 As Integer, ByVal v3 As Integer, ByVal v4 As Integer) As String
        Return String.Empty
    End Function

    Public Function DuplikatParagonJournal(ByVal p_Rok As Integer, ByVal p_Mesiac As Integer, ByVal p_Den As Integer, ByVal p_Cislo As Integer) As Boolean
        Return True
    End Function

    Public Function UlozDokladyPoslednehoObchodnehoDnaDoCsv() As Boolean
        'OBSOLETE dna 07.09.2010
        Return True
    End Function

    ''' <summary>
    ''' Prints the printer's duplicate receipt, then warns when the paper is near its end.
    ''' </summary>
    Public Function DuplikatParagon(ByVal Rok As Integer, ByVal Mesiac As Integer, ByVal Den As Integer, ByVal Cislo As Integer) As Boolean
        Dim Navrat As Boolean
        If OK = False Then Return False
        Navrat = PrintDuplicateReceipt()
        If Not TestPapierSkoroChyba() Then
        Else
            MBv(ChybaSkoroPapier)
        End If
        Return Navrat
    End Function

    Public Function HlaseniePolohy(ByVal pTyp As Integer, ByVal pAdresaUlica As String, ByVal pAdresaSupisne As String, ByVal pAdresaOrientacne As String, ByVal pAdresaMesto As String, ByVal pAdresaPSC As String, ByVal pGpsLatitude As Single, ByVal pGpsLongitude As Single, ByVal pEc As String) As Boolean
        Return True
    End Function

    Public Function PoslednaPoloha(ByRef pTyp As Integer, ByRef pAdresaUlica As String, ByRef pAdresaSupisne As String, ByRef pAdresaOrientacne As String, ByRef pAdresaMesto As String, ByRef pAdresaPSC As String, ByRef pGpsLatitude As Single, ByRef pGpsLongitude As Single, ByRef pEc As String) As Boolean
        pTyp = Nothing
        pAdresaUlica = String.Empty
        pAdresaSupisne = String.Empty
        pAdresaOrientacne = String.Empty
        pAdresaMesto = String.Empty
        pAdresaPSC = String.Empty
        pGpsLatitude = Nothing
        pGpsLongitude = Nothing
        pEc = String.Empty
        Return True
    End Function

    ''' <summary>
    ''' Formats PoslednaPoloha's result by type: 1 joins the address parts with spaces, 2 writes GPS
    ''' with invariant-culture numbers, 3 returns the vehicle text. Any other type keeps "Neznámy
    ''' typ".
    ''' </summary>
    Public Function PoslednaPolohaString(ByRef pTyp As String, ByRef pText As String) As Boolean
        Dim t As Integer
        Dim ul As String = String.Empty
        Dim su As String = String.Empty
        Dim ori As String = String.Empty
        Dim ma As String = String.Empty
        Dim ps As String = String.Empty
        Dim gl As Single
        Dim gn As Single
        Dim ec As String = String.Empty
        Dim ret As Boolean
        pTyp = "Neznámy typ"
        pText = String.Empty
        ret = PoslednaPoloha(t, ul, su, ori, ma, ps, gl, gn, ec)

        If ret = True Then
            Select Case t
                Case Is = 1
                    pTyp = "Adresa"
                    'ulica, Supisne, Orientacne, Mesto, PSC
                    pText = String.Format("{0} {1} {2} {3} {4}", ul, su, ori, ma, ps)
                Case Is = 2
                    pTyp = "GPS"
                    'Latitude, Longitude
                    pText = String.Format("Latitude: {0}, Longitude: {1}", gl.ToString(System.Globalization.CultureInfo.InvariantCulture), gn.ToString(System.Globalization.CultureInfo.InvariantCulture))
                Case Is = 3
                    pTyp = "EČ vozidla"
                    'EC
                    pText = ec
            End Select
        End If
        Return ret
    End Function

    ''' <summary>
    ''' Checks inspection requests of types 1 and 2 during Inicializacia. Each active one shows a
    ''' warning and is then acknowledged with AffirmInspectionRequest; read failures are skipped
    ''' without a message.
    ''' </summary>
    Private Sub ServisnyZasahKontrola()
        Dim InspectionReq As Boolean
        Dim Ret As Integer
        Ret = GetInspectionRequest(1, InspectionReq)
        If Ret = 0 Then
            If InspectionReq = True Then
                MBv("Fiškálna tlačiareň si vyžaduje kontrolu záložnej batérie!", "Prosím volajte servisnú organizáciu.")
                AffirmInspectionRequest(1)
            End If
        End If

        Dim backupReq As Boolean
        Ret = GetInspectionRequest(2, backupReq)
        If Ret = 0 Then
            If backupReq = True Then
                MBv("Fiškálna tlačiareň si vyžaduje plánovanú kontrolu!", "Prosím volajte servisnú organizáciu.")
                AffirmInspectionRequest(2)
            End If
        End If
    End Sub

    Public Function MozemRobitPlatbyQrKodom() As Tuple(Of Boolean, String)
        Return Tuple.Create(True, String.Empty)
    End Function

#End Region

#End Region

    ''' <summary>
    ''' Filled from the third field of getLastRegisteredReceiptInfo, with values in declaration
    ''' order starting at 0.
    ''' </summary>
    Private Enum eStavRegistracie
        Nedefinovana
        Uspesna
        NebolaZacata
        NebolaDokoncena
        OfflineInternet
        OfflineChybaFS
        OfflineTimeout
        Zamietnuta
        Neznama_TrebaEndFiscal
        Neznama_TrebaReset
    End Enum

    ''' <summary>
    ''' BeginFiscal maps these to receipt types 1, 3, 4 and 5, and refuses Nedefinovany with _ERROR.
    ''' </summary>
    Private Enum eDokladTyp
        Nedefinovany
        Blocek
        Vklad
        Vyber
        UhradaFa
    End Enum

    ''' <summary>
    ''' Chosen in the constructor; Nedefinovane is never assigned there, so an instance always has
    ''' USB, LAN or COM.
    ''' </summary>
    Private Enum eTypKomunikacie
        Nedefinovane
        USB
        LAN
        COM
    End Enum

    Private Const constDatumPlatnostiZaokruhlovaniaNaPatCentov As Date = #7/1/2022#
    ''' <summary>
    ''' True from the date in constDatumPlatnostiZaokruhlovaniaNaPatCentov onward, comparing dates
    ''' only. It switches PrintFiscalReceipt and PrintInvoice to payments rounded to five cents.
    ''' </summary>
    Public Shared ReadOnly Property JeZaokruhlovanieNaPatCentov As Boolean
        Get
            Return Now.Date >= constDatumPlatnostiZaokruhlovaniaNaPatCentov
        End Get
    End Property

End Class
