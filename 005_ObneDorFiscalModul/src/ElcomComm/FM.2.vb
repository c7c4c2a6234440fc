' Wraps a fiscal printer driver for the rest of the class. Every device call passes
' prp_communicationHandle, either straight to an _EFox_ native function or through SendCommand,
' which sends a named text command with tab-separated parameters and returns the device's
' tab-separated reply. Each wrapper returns 0 on success or the first nonzero device code. Receipt
' methods share prp_transactionType: the Begin calls and SaleItem set it, and Payment reads it.
' The two public journal methods read the latest binary business day line by line, cut it into
' BFR..EFR blocks and pass the receipt blocks to CSV export or to BinaryJournalItem objects.
Imports System.Text
Imports System.Globalization
Imports System.IO
Imports System.Runtime.InteropServices
Imports System.ComponentModel
Imports System.Windows.Forms

Namespace ElcomComm


Partial Public Class FM

#Region " VARIABLES "


#End Region

#Region " PRIVATE PROPERTIES "

#End Region

    ''' <summary>
    ''' Returns the inverse of TreningovyRezimZapnuty, so no text copy of a receipt is kept while
    ''' training mode is on.
    ''' </summary>
    Public ReadOnly Property ParagonUlozitTextovuKopiu() As Boolean
        Get
            If Me.TreningovyRezimZapnuty = True Then
                Return False
            Else
                Return True
            End If
        End Get
    End Property

    Public ReadOnly Property JeMoznyPredajVratneObaly() As Boolean
        Get
            Return Me._JeMoznyPredajVratneObaly
        End Get
    End Property

    Public ReadOnly Property JeMoznyPredajUhradaFa() As Boolean
        Get
            Return Me._JeMoznyPredajUhradaFa
        End Get
    End Property

#Region "PUBLIC PROPERTIES"
    ''' <summary>
    ''' Handle passed to every driver call in this file, whether made directly or through
    ''' SendCommand.
    ''' </summary>
    Public ReadOnly Property communicationHandle() As Integer
        Get
            Return prp_communicationHandle
        End Get
    End Property

    ''' <summary>
    ''' When True, Payment sends the numeric payment type instead of its description. For type 2
    ''' transactions it also registers the change currency first.
    ''' </summary>
    Public ReadOnly Property paymentsRegistration() As Boolean
        Get
            Return prp_paymentsRegistration
        End Get
    End Property

    ''' <summary>
    ''' Filled only by GetBinJournalInfo from device property 46. It holds its last value until that
    ''' method runs again.
    ''' </summary>
    Public ReadOnly Property binFreeSpace() As Integer
        Get
            Return prp_binFreeSpace
        End Get
    End Property

    ''' <summary>
    ''' Filled only by GetBinJournalInfo from device property 47.
    ''' </summary>
    Public ReadOnly Property binSize() As Integer
        Get
            Return prp_binSize
        End Get
    End Property

    ''' <summary>
    ''' Filled only by GetTxtJournalInfo from device property 48.
    ''' </summary>
    Public ReadOnly Property txtFreeSpace() As Integer
        Get
            Return prp_txtFreeSpace
        End Get
    End Property

    ''' <summary>
    ''' Filled only by GetTxtJournalInfo from device property 49.
    ''' </summary>
    Public ReadOnly Property txtSize() As Integer
        Get
            Return prp_txtSize
        End Get
    End Property

    Public ReadOnly Property deviceProductModelDescription() As String
        Get
            Return prp_deviceProductModelDescription
        End Get
    End Property
#End Region

#Region " PRIVATE METHODS "
    ''' <summary>
    ''' Scales a decimal to a fixed-point integer for the numeric driver calls. Digits past
    ''' p_decimalPlaces are cut toward zero, not rounded. Example with 3 places: 12.3456 becomes
    ''' 12345.6, then 12345. Likewise -1.2345 becomes -1234. Convert.ToInt32 throws
    ''' OverflowException once the scaled value leaves the Int32 range, which at 3 places is
    ''' anything above about 2147483.647.
    ''' </summary>
    Private Function FormatDecimalToInt(ByVal p_imputNumber As Decimal, _
                                        ByVal p_decimalPlaces As Integer) As Integer

        ' 10.0 ^ p_decimalPlaces is computed as a Double and converted with CDec before the
        ' decimal multiply.
        Dim returnNumber As Decimal = p_imputNumber * CDec(10.0 ^ p_decimalPlaces)
        returnNumber = Decimal.Truncate(returnNumber)

        Return Convert.ToInt32(returnNumber)

    End Function

    ''' <summary>
    ''' Formats amounts for text commands with exactly four decimals and a dot separator, whatever
    ''' the current culture. For example 5.5 becomes "5.5000". Longer values are rounded to four
    ''' places.
    ''' </summary>
    Private Function FormatDecimalToString(ByVal p_imputNumber As Decimal) As String

        Return p_imputNumber.ToString("0.0000", CultureInfo.InvariantCulture)

    End Function

    ''' <summary>
    ''' Central path for text commands. It sends the command, reads the response into a
    ''' 2048-character buffer and returns 0 with the reply in p_returnedData. A nonzero send code is
    ''' returned unchanged. p_returnedData is cleared first, so callers see an empty string on any
    ''' failure.
    ''' </summary>
    Private Function SendCommand(ByVal p_commandName As String, _
                                    ByVal p_commandParams As String, ByRef p_returnedData As String) As Integer

        p_returnedData = ""

        Dim ret As Integer
        ret = _EFox_SendCommand(prp_communicationHandle, p_commandName, p_commandParams)
        'osetrenie automatickej opatovnej replikacie spojenia pri LAN komunikacii (error -625)
        If ret = -625 AndAlso prp_TypKomunikacie = eTypKomunikacie.LAN Then
            ' Reconnects and retries the send only once. If Spojenie fails, or the retry also
            ' fails, that code is returned.
            If Spojenie() = True Then
                ret = _EFox_SendCommand(prp_communicationHandle, p_commandName, p_commandParams)
            End If
        End If
        If ret <> 0 Then
            Return ret
        End If

        Dim commandResponse As StringBuilder = New StringBuilder(2048)
        ' Only a negative result counts as an error here; zero or positive continues to read the
        ' buffer.
        ret = _EFox_GetLastCommandResponse(prp_communicationHandle, commandResponse, commandResponse.Capacity)
        If ret < 0 Then
            Return ret
        End If

        p_returnedData = commandResponse.ToString
        Return 0

    End Function

    ''' <summary>
    ''' Sends the time as ddMMyyyyHHmm. Day, month, hour and minute are padded to two digits: day 5
    ''' gives "05", minute 7 gives "07". The year is sent as Year.ToString without padding. The
    ''' device reply is not used.
    ''' </summary>
    Private Function SetDateTime(ByVal p_dateTime As DateTime) As Integer

        Dim returnedData As String = String.Empty
        'priprava DateTime parametra na odoslanie
        Dim dateTimeString As String = p_dateTime.Day.ToString("00") + _
                                       p_dateTime.Month.ToString("00") + _
                                       p_dateTime.Year.ToString + _
                                       p_dateTime.Hour.ToString("00") + _
                                       p_dateTime.Minute.ToString("00")

        Dim ret As Integer
        ret = SendCommand("setDate", dateTimeString, returnedData)
        If ret <> 0 Then
            Return ret
        End If

        Return 0

    End Function

    ''' <summary>
    ''' p_dateTime is set to Date.Now first, so the caller gets a value even if the command fails.
    ''' The reply is split on tabs, and the first 12 characters of the second field are parsed with
    ''' the pattern ddMMyyyyHHmm in invariant culture. A reply with fewer than two fields or a field
    ''' shorter than 12 characters throws here.
    ''' </summary>
    Private Function GetDateTime(ByVal p_dateType As Byte, ByRef p_dateTime As DateTime) As Integer

        Dim returnedData As String = String.Empty
        p_dateTime = Date.Now
        Dim ret As Integer
        ret = SendCommand("getDate", p_dateType.ToString, returnedData)
        If ret <> 0 Then
            Return ret
        End If
        DateTime.TryParseExact(returnedData.Split(ChrW(Keys.Tab))(1).Substring(0, 12), "ddMMyyyyHHmm", _
                               Globalization.CultureInfo.InvariantCulture, Globalization.DateTimeStyles.None, p_dateTime)

        Return 0

    End Function


    ''' <summary>
    ''' p_line is sent as the only parameter; the reply is ignored.
    ''' </summary>
    Private Function ClearDisplay(ByVal p_line As Integer) As Integer

        Dim returnedData As String = String.Empty
        Dim ret As Integer
        ret = SendCommand("clearDisplay", p_line.ToString, returnedData)
        If ret <> 0 Then
            Return ret
        End If

        Return 0

    End Function

    ''' <summary>
    ''' Parameters go out as line, column and text separated by tabs. A tab inside p_string would
    ''' add fields to the command.
    ''' </summary>
    Private Function DisplayTextAt(ByVal p_line As Integer, ByVal p_column As Integer, ByVal p_string As String) As Integer

        Dim returnedData As String = String.Empty
        Dim ret As Integer
        ret = SendCommand("displayTextAt", p_line.ToString + ChrW(Keys.Tab) + _
          p_column.ToString + ChrW(Keys.Tab) + p_string, returnedData)
        If ret <> 0 Then
            Return ret
        End If

        Return 0

    End Function


    ''' <summary>
    ''' Sends the drawer id as the single openDrawer parameter.
    ''' </summary>
    Private Function CashDraverOpen(ByVal p_draverId As Integer) As Integer

        Dim returnedData As String = String.Empty
        Dim ret As Integer
        ret = SendCommand("openDrawer", p_draverId.ToString, returnedData)
        If ret <> 0 Then
            Return ret
        End If

        Return 0

    End Function


    ''' <summary>
    ''' Runs a complete cash-in document in this order: begin receipt with type "3" and the
    ''' transaction id, the amount as a four-decimal string, an optional type 2 message, then end
    ''' with "1". It returns at the first failing begin, cash or end step and sends no later
    ''' commands.
    ''' </summary>
    Private Function CashIn(ByVal p_transactionId As String, ByVal p_mnozstvo As Decimal, ByVal p_popis As String) As Integer

        Dim returnedData As String = String.Empty
        Dim ret As Integer
        ret = SendCommand("beginFiscalReceipt", "3" + ChrW(Keys.Tab) + p_transactionId, returnedData)
        If ret <> 0 Then
            Return ret
        End If

        ret = SendCommand("printRecCash", FormatDecimalToString(p_mnozstvo), returnedData)
        If ret <> 0 Then
            Return ret
        End If
        ' The message line is skipped for Nothing or an empty description.
        If Not String.IsNullOrEmpty(p_popis) Then ret = PrintRecMessage(2, p_popis)

        ret = SendCommand("endFiscalReceipt", "1", returnedData)
        If ret <> 0 Then
            Return ret
        End If

        Return 0

    End Function

    ''' <summary>
    ''' Same sequence as CashIn, but the receipt type sent to beginFiscalReceipt is "4".
    ''' </summary>
    Private Function CashOut(ByVal p_transactionId As String, ByVal p_mnozstvo As Decimal, ByVal p_popis As String) As Integer

        Dim returnedData As String = String.Empty
        Dim ret As Integer
        ret = SendCommand("beginFiscalReceipt", "4" + ChrW(Keys.Tab) + p_transactionId, returnedData)
        If ret <> 0 Then
            Return ret
        End If

        ret = SendCommand("printRecCash", FormatDecimalToString(p_mnozstvo), returnedData)
        If ret <> 0 Then
            Return ret
        End If
        ' The message line is skipped for Nothing or an empty description.
        If Not String.IsNullOrEmpty(p_popis) Then ret = PrintRecMessage(2, p_popis)

        ret = SendCommand("endFiscalReceipt", "1", returnedData)
        If ret <> 0 Then
            Return ret
        End If

        Return 0

    End Function

    ''' <summary>
    ''' Marks the transaction as type 1 only after the driver accepts the receipt start. On failure
    ''' the previous type is kept.
    ''' </summary>
    Private Function BeginSaleReceipt(ByVal p_transactionId As String) As Integer

        Dim ret As Integer
        ret = _EFox_BeginSaleReceipt(prp_communicationHandle, p_transactionId)
        If ret <> 0 Then
            Return ret
        End If

        prp_transactionType = 1

        Return 0

    End Function

    ''' <summary>
    ''' Marks the transaction as type 3 only after the driver accepts the invoice start.
    ''' </summary>
    Private Function BeginSimpleInvoice(ByVal p_transactionId As String) As Integer

        Dim ret As Integer
        ret = _EFox_BeginSimpleInvoice(prp_communicationHandle, p_transactionId)
        If ret <> 0 Then
            Return ret
        End If

        prp_transactionType = 3

        Return 0

    End Function

    ''' <summary>
    ''' Sends the price, quantity and unit price as integers scaled by 1000. For example, a quantity
    ''' of 1.5 goes out as 1500 and a price of 2.3456 as 2345 after truncation.
    ''' </summary>
    Private Function SaleItem(
        ByVal p_type As Integer,
        ByVal p_itemName As String,
        ByVal p_price As Decimal,
        ByVal p_quantity As Decimal,
        ByVal p_vatId As Integer,
        ByVal p_unitPrice As Decimal,
        ByVal p_unitName As String,
        ByVal p_preLine As String,
        ByVal p_posLine As String) As Integer

        Dim ret As Integer
        ret = _EFox_SaleItemNum(
            prp_communicationHandle,
            p_type,
            p_itemName,
            FormatDecimalToInt(p_price, 3),
            FormatDecimalToInt(p_quantity, 3),
            p_vatId,
            FormatDecimalToInt(p_unitPrice, 3),
            p_unitName,
            p_preLine,
            p_posLine)
        If ret <> 0 Then
            Return ret
        End If

        ' An accepted item of type 3 switches the transaction to type 2. Payment later checks for
        ' type 2 before registering the change currency.
        If p_type = 3 Then
            prp_transactionType = 2
        End If

        Return 0

    End Function

    ''' <summary>
    ''' Sends the adjustment value scaled by 1000 through FormatDecimalToInt. The type, VAT id and
    ''' text lines pass through unchanged.
    ''' </summary>
    Private Function ItemAdjust(
        ByVal p_type As Integer,
        ByVal p_description As String,
        ByVal p_value As Decimal,
        ByVal p_vatId As Integer,
        ByVal p_preLine As String,
        ByVal p_posLine As String) As Integer

        Dim ret As Integer
        ret = _EFox_ItemAdjustNum(
            prp_communicationHandle,
            p_type,
            p_description,
            FormatDecimalToInt(p_value, 3),
            p_vatId,
            p_preLine,
            p_posLine)
        If ret <> 0 Then
            Return ret
        End If

        Return 0

    End Function

    ''' <summary>
    ''' Sends the subtotal scaled by 1000 with an optional line printed after it.
    ''' </summary>
    Private Function PrintSubtotal(
        ByVal p_amount As Decimal,
        ByVal p_posLine As String) As Integer

        Dim ret As Integer
        ret = _EFox_PrintSubtotalNum(
            prp_communicationHandle,
            FormatDecimalToInt(p_amount, 3),
            p_posLine)
        If ret <> 0 Then
            Return ret
        End If

        Return 0

    End Function

    ''' <summary>
    ''' The total and the tendered value are both sent as thousandths. If SetChangeType fails, no
    ''' payment is sent.
    ''' </summary>
    Private Function Payment(
        ByVal p_totalValue As Decimal,
        ByVal p_paymentValue As Decimal,
        ByVal p_paymentTyp As Integer,
        ByVal p_paymentDescription As String,
        ByVal p_preLine As String,
        ByVal p_posLine As String) As Integer

        Dim paymentName As String
        If prp_paymentsRegistration Then
            paymentName = p_paymentTyp.ToString
            'nastavenie meny pokladnice - registraciu druhu platidla treba vykonat pred platbou, aby sa desatinne miesta pri cene prispôsobili na reálnu menu ktora bude pouzita pri vratke
            If prp_transactionType = 2 AndAlso prp_paymentsRegistration Then
                Dim ret As Integer
                ret = SetChangeType(p_paymentTyp)
                If ret <> 0 Then
                    Return ret
                End If

            End If
        Else
            ' Without payment registration, the description text is sent as the payment name
            ' instead of the numeric type.
            paymentName = p_paymentDescription
        End If

        Dim ret2 As Integer
        ret2 = _EFox_PaymentNum(
            prp_communicationHandle,
            FormatDecimalToInt(p_totalValue, 3),
            FormatDecimalToInt(p_paymentValue, 3),
            paymentName,
            p_preLine,
            p_posLine)
        If ret2 <> 0 Then
            Return ret2
        End If

        Return 0

    End Function

    ''' <summary>
    ''' Writes device property 37 with the payment number. Payment calls it for type 2 transactions
    ''' when payment registration is on.
    ''' </summary>
    Public Function SetChangeType(ByVal p_paymentNum As Integer) As Integer

        Dim returnedData As String = String.Empty
        Dim ret As Integer
        ret = SendCommand("setProperty", "37" + ChrW(Keys.Tab) & p_paymentNum, returnedData)
        If ret <> 0 Then
            Return ret
        End If

        Return 0

    End Function

    ''' <summary>
    ''' p_msgType selects the kind of message line; CashIn and CashOut use 2.
    ''' </summary>
    Private Function PrintRecMessage(ByVal p_msgType As Integer, ByVal p_message As String) As Integer

        Dim ret As Integer
        ret = _EFox_PrintRecMessage(prp_communicationHandle, p_msgType, p_message)
        If ret <> 0 Then
            Return ret
        End If

        Return 0

    End Function

    ''' <summary>
    ''' Sends printDuplicateReceipt with no parameters; the reply is ignored.
    ''' </summary>
    Private Function PrintDuplicateReceipt() As Integer

        Dim returnedData As String = String.Empty
        Dim ret As Integer
        ret = SendCommand("printDuplicateReceipt", "", returnedData)
        If ret <> 0 Then
            Return ret
        End If

        Return 0

    End Function

    ''' <summary>
    ''' Sends printRecVoid with no parameters; the reply is ignored.
    ''' </summary>
    Private Function VoidReceipt() As Integer

        Dim returnedData As String = String.Empty
        Dim ret As Integer
        ret = SendCommand("printRecVoid", "", returnedData)
        If ret <> 0 Then
            Return ret
        End If

        Return 0

    End Function


    ''' <summary>
    ''' Passes p_separation straight to the driver when closing the fiscal receipt.
    ''' </summary>
    Private Function EndFiscalReceipt(ByVal p_separation As Boolean) As Integer

        Dim ret As Integer
        ret = _EFox_EndFiscalReceipt(prp_communicationHandle, p_separation)
        If ret <> 0 Then
            Return ret
        End If

        Return 0

    End Function

    ''' <summary>
    ''' Opens a non-fiscal document. PrintNormal lines belong between this call and EndNonFiscal.
    ''' </summary>
    Private Function BeginNonFiscal() As Integer

        Dim ret As Integer
        ret = _EFox_BeginNonFiscal(prp_communicationHandle)
        If ret <> 0 Then
            Return ret
        End If

        Return 0
    End Function

    ''' <summary>
    ''' Prints one text line inside an open non-fiscal document.
    ''' </summary>
    Private Function PrintNormal(ByVal p_text As String) As Integer
        Dim ret As Integer
        ret = _EFox_PrintNormal(prp_communicationHandle, p_text)
        If ret <> 0 Then
            Return ret
        End If

        Return 0
    End Function

    ''' <summary>
    ''' Closes the non-fiscal document, passing p_separation straight to the driver.
    ''' </summary>
    Private Function EndNonFiscal(ByVal p_separation As Boolean) As Integer

        Dim ret As Integer
        ret = _EFox_EndNonFiscal(prp_communicationHandle, p_separation)
        If ret <> 0 Then
            Return ret
        End If

        Return 0
    End Function

    ''' <summary>
    ''' Reprints a stored document in two steps. First it asks the device for the journal line range
    ''' that matches the criteria, then it prints exactly that range. If the range lookup fails,
    ''' nothing is printed.
    ''' </summary>
    Private Function Print_Document_Copy(ByVal p_documentType As Integer, ByVal p_referenceType As Integer,
                                         ByVal p_startPoint As String, ByVal p_endPoint As String,
                                         ByVal p_docRangeIndex As Integer) As Integer

        Dim fromLineNumber As Integer = -1
        Dim toLineNumber As Integer = -1
        Dim ret As Integer

        ret = Journal_RetrieveRecBoundary(p_documentType, p_referenceType, p_startPoint, p_endPoint, p_docRangeIndex, _
                                          fromLineNumber, toLineNumber)
        If ret <> 0 Then
            Return ret
        End If

        ret = Journal_PrintJournalContent(fromLineNumber, toLineNumber)
        If ret <> 0 Then
            Return ret
        End If

        Return 0

    End Function

    ''' <summary>
    ''' Outputs are set to -1 first, so a failed call leaves -1 unless the first field was already
    ''' parsed. The first command parameter is fixed at "1", followed by the document type,
    ''' reference type, start point, end point and range index, separated by tabs.
    ''' </summary>
    Private Function Journal_RetrieveRecBoundary(ByVal p_documentType As Integer, ByVal p_referenceType As Integer,
                                                 ByVal p_startPoint As String, ByVal p_endPoint As String, _
                                                 ByVal p_docRangeIndex As Integer, ByRef p_fromLineNumber As Integer, _
                                                 ByRef p_toLineNumber As Integer) As Integer

        p_fromLineNumber = -1
        p_toLineNumber = -1

        Dim returnedData As String = String.Empty
        Dim ret As Integer

        ret = SendCommand("retrieveRecBoundary", "1" + ChrW(Keys.Tab) + p_documentType.ToString + ChrW(Keys.Tab) + _
          p_referenceType.ToString + ChrW(Keys.Tab) + p_startPoint + ChrW(Keys.Tab) + _
          p_endPoint + ChrW(Keys.Tab) + p_docRangeIndex.ToString, returnedData)
        If ret <> 0 Then
            Return ret
        End If

        ' A missing field or a non-numeric field becomes return code -1 instead of an exception.
        Try
            p_fromLineNumber = Convert.ToInt32(returnedData.Split(ChrW(Keys.Tab))(0))
            p_toLineNumber = Convert.ToInt32(returnedData.Split(ChrW(Keys.Tab))(1))
        Catch
            Return -1
        End Try

        Return 0

    End Function


    ''' <summary>
    ''' Sends the fixed "1" followed by the inclusive line range from Journal_RetrieveRecBoundary.
    ''' </summary>
    Private Function Journal_PrintJournalContent(ByVal p_fromLineNumber As Integer, ByVal p_toLineNumber As Integer) As Integer

        Dim returnedData As String = String.Empty
        Dim ret As Integer

        ret = SendCommand("printJournalContent", "1" + ChrW(Keys.Tab) + p_fromLineNumber.ToString + ChrW(Keys.Tab) + _
          p_toLineNumber.ToString, returnedData)
        If ret <> 0 Then
            Return ret
        End If

        Return 0

    End Function

    ''' <summary>
    ''' Only "Z" and "X" map to a command. Any other value returns -29001 without contacting the
    ''' device.
    ''' </summary>
    Private Function PrintXZReport(ByVal p_type As String) As Integer

        Dim ret As Integer
        Dim commandName As String = String.Empty
        Dim returnedData As String = String.Empty

        Select Case p_type
            Case "Z"
                commandName = "printZReport"
            Case "X"
                commandName = "printXReport"
            Case Else
                Return -29001
        End Select

        ret = SendCommand(commandName, "", returnedData)
        If ret <> 0 Then
            Return ret
        End If

        Return 0

    End Function

    ''' <summary>
    ''' The four values are joined with tabs in the order report type, printout type, start and end.
    ''' The strings are sent as given.
    ''' </summary>
    Private Function PrintReport(ByVal p_reportType As Integer, ByVal p_printoutType As Integer, startPoint As String, endPoint As String) As Integer

        Dim ret As Integer
        Dim returnedData As String = String.Empty

        ret = SendCommand("printReport", p_reportType & vbTab & p_printoutType & vbTab & startPoint & vbTab & endPoint, returnedData)
        If ret <> 0 Then
            Return ret
        End If

        Return 0

    End Function

    ''' <summary>
    ''' Reads properties 46 and 47 and stores the second tab field of each reply. The free space is
    ''' stored before the size request, so if the second command fails, prp_binSize keeps its old
    ''' value. Integer.Parse errors are not caught here and reach the caller.
    ''' </summary>
    Private Function GetBinJournalInfo() As Integer

        Dim ret As Integer
        Dim returnedData As String = String.Empty

        ret = SendCommand("getProperty", "46", returnedData)
        If ret <> 0 Then
            Return ret
        End If
        prp_binFreeSpace = Integer.Parse(returnedData.Split(ChrW(Keys.Tab))(1))

        ret = SendCommand("getProperty", "47", returnedData)
        If ret <> 0 Then
            Return ret
        End If
        prp_binSize = Integer.Parse(returnedData.Split(ChrW(Keys.Tab))(1))

        Return 0

    End Function


    ''' <summary>
    ''' Same pattern as GetBinJournalInfo, but with properties 48 and 49 for the text journal.
    ''' </summary>
    Private Function GetTxtJournalInfo() As Integer

        Dim ret As Integer
        Dim returnedData As String = String.Empty

        ret = SendCommand("getProperty", "48", returnedData)
        If ret <> 0 Then
            Return ret
        End If
        prp_txtFreeSpace = Integer.Parse(returnedData.Split(ChrW(Keys.Tab))(1))

        ret = SendCommand("getProperty", "49", returnedData)
        If ret <> 0 Then
            Return ret
        End If
        prp_txtSize = Integer.Parse(returnedData.Split(ChrW(Keys.Tab))(1))

        Return 0

    End Function

    ''' <summary>
    ''' Exports journal type 2, the same type that ClearBinJournal clears.
    ''' </summary>
    Private Function ExportBinJournal() As Integer

        Dim ret As Integer
        Dim returnedData As String = String.Empty

        ret = SendCommand("exportJournal", "2" + ChrW(Keys.Tab) + "0", returnedData)
        If ret <> 0 Then
            Return ret
        End If

        Return 0

    End Function

    ''' <summary>
    ''' Clears journal type 2, the binary journal in this file's naming.
    ''' </summary>
    Private Function ClearBinJournal() As Integer

        Dim ret As Integer
        Dim returnedData As String = String.Empty

        ret = SendCommand("clearJournal", "2", returnedData)
        If ret <> 0 Then
            Return ret
        End If

        Return 0

    End Function

    ''' <summary>
    ''' Exports journal type 1, the same type that ClearTxtJournal clears.
    ''' </summary>
    Private Function ExportTxtJournal() As Integer

        Dim ret As Integer
        Dim returnedData As String = String.Empty

        ret = SendCommand("exportJournal", "1" + ChrW(Keys.Tab) + "0", returnedData)
        If ret <> 0 Then
            Return ret
        End If

        Return 0

    End Function

    ''' <summary>
    ''' Clears journal type 1, the text journal in this file's naming.
    ''' </summary>
    Private Function ClearTxtJournal() As Integer

        Dim ret As Integer
        Dim returnedData As String = String.Empty

        ret = SendCommand("clearJournal", "1", returnedData)
        If ret <> 0 Then
            Return ret
        End If

        Return 0

    End Function

    ''' <summary>
    ''' Returns the raw reply for one journal line. It is set to an empty string first, so a failure
    ''' yields an empty string.
    ''' </summary>
    Private Function GetJournalLine(ByVal p_journalType As Integer, ByVal p_lineNumber As Integer, ByRef p_lineData As String) As Integer

        p_lineData = String.Empty

        Dim ret As Integer
        Dim returnedData As String = String.Empty

        ret = SendCommand("getJournalLine", p_journalType.ToString + ChrW(Keys.Tab) + p_lineNumber.ToString, returnedData)
        If ret <> 0 Then
            Return ret
        End If
        p_lineData = returnedData

        Return 0

    End Function

    ''' <summary>
    ''' Both outputs are zeroed first, so on failure the caller sees 0 days. The reply's first field
    ''' is the business day count and its second field the journal line count.
    ''' </summary>
    Private Function GetJournalStorageInfo(ByVal p_journalType As Integer, ByRef p_businessDayCount As Integer, _
                                           ByRef p_journalLineCount As Integer) As Integer

        p_businessDayCount = 0
        p_journalLineCount = 0

        Dim ret As Integer
        Dim returnedData As String = String.Empty

        ret = SendCommand("getJournalStorageInfo", p_journalType.ToString, returnedData)
        If ret <> 0 Then
            Return ret
        End If
        p_businessDayCount = Integer.Parse(returnedData.Split(ChrW(Keys.Tab))(0))
        p_journalLineCount = Integer.Parse(returnedData.Split(ChrW(Keys.Tab))(1))

        Return 0

    End Function

    ''' <summary>
    ''' All outputs are reset first. The reply holds five tab fields in order: document count, start
    ''' line, end line, day date and day id. The date stays a string; the other fields go through
    ''' Integer.Parse and throw if malformed.
    ''' </summary>
    Private Function GetBusinessDayJournalInfo(ByVal p_journalType As Integer, ByVal p_dayStorageIndex As Integer, _
                                               ByRef p_documentCount As Integer, ByRef p_startLineNumber As Integer, _
                                               ByRef p_endLineNumber As Integer, ByRef p_businessDayDate As String, _
                                               ByRef p_businessDayID As Integer) As Integer

        p_documentCount = 0
        p_startLineNumber = 0
        p_endLineNumber = 0
        p_businessDayDate = String.Empty
        p_businessDayID = 0

        Dim ret As Integer
        Dim returnedData As String = String.Empty

        ret = SendCommand("getBusinessDayJournalInfo", p_journalType.ToString + ChrW(Keys.Tab) + _
                          p_dayStorageIndex.ToString, returnedData)
        If ret <> 0 Then
            Return ret
        End If
        p_documentCount = Integer.Parse(returnedData.Split(ChrW(Keys.Tab))(0))
        p_startLineNumber = Integer.Parse(returnedData.Split(ChrW(Keys.Tab))(1))
        p_endLineNumber = Integer.Parse(returnedData.Split(ChrW(Keys.Tab))(2))
        p_businessDayDate = returnedData.Split(ChrW(Keys.Tab))(3)
        p_businessDayID = Integer.Parse(returnedData.Split(ChrW(Keys.Tab))(4))

        Return 0

    End Function

    ''' <summary>
    ''' Builds a name for the business day and collects all of its journal lines. The output builder
    ''' is always replaced with a new one, so earlier content is discarded. If a line read fails
    ''' partway, the builder keeps the lines read so far and the error code is returned.
    ''' </summary>
    Private Function GetBusinessDayJournalLines(ByVal p_journalType As Integer, _
                                                ByVal p_dayStorageIndex As Integer, ByRef p_businessDayID As Integer, _
                                                ByRef p_businessDayJournalDescription As String, _
                                                ByRef p_businessDayJournalLines As StringBuilder) As Integer

        p_businessDayJournalDescription = String.Empty
        p_businessDayJournalLines = New StringBuilder()
        If p_businessDayJournalLines.Length > 0 Then p_businessDayJournalLines.Remove(0, p_businessDayJournalLines.Length - 1)

        '-------------------------------------------------------------------------
        Dim documentCount As Integer = 0
        Dim startLineNumber As Integer = 0
        Dim endLineNumber As Integer = 0
        Dim businessDayDate As String = String.Empty
        Dim ret As Integer

        ' Fills the day id output and the inclusive line range that the loop below walks.
        ret = GetBusinessDayJournalInfo(p_journalType, p_dayStorageIndex, documentCount, startLineNumber, endLineNumber, _
                                        businessDayDate, p_businessDayID)
        If ret <> 0 Then
            Return ret
        End If
        ' The name reorders the date's character positions 0-1, 2-3 and 4-7 into 4-7, 2-3, 0-1 and
        ' pads the id to five digits. For example, ddMMyyyy with id 42 gives
        ' "txt-yyyyMMdd-(00042)".
        If p_journalType = mcLogger.eJournalType.Text Then
            p_businessDayJournalDescription = "txt-" + businessDayDate.Substring(4, 4) + businessDayDate.Substring(2, 2) _
                + businessDayDate.Substring(0, 2) + "-(" + p_businessDayID.ToString("00000") + ")"
        ElseIf p_journalType = mcLogger.eJournalType.Binary Then
            p_businessDayJournalDescription = "bin-" + businessDayDate.Substring(4, 4) + businessDayDate.Substring(2, 2) _
                + businessDayDate.Substring(0, 2) + "-(" + p_businessDayID.ToString("00000") + ")"
        Else
            ' An unknown journal type returns this code before any line is fetched.
            Return _ERROR_NEEXISTUJE_TYP_ZURNALU
        End If

        ' The range is inclusive, so start 100 and end 102 fetch three lines. If end is below
        ' start, no lines are fetched.
        For i As Integer = startLineNumber To endLineNumber
            Dim line As String = String.Empty
            ret = GetJournalLine(p_journalType, i, line)
            If ret <> 0 Then
                Return ret
            End If
            ' Each line ends with ChrW(0), so line boundaries stay visible in the joined text.
            p_businessDayJournalLines.Append(line + ChrW(0))
        Next

        Return 0

    End Function

#End Region

#Region " PUBLIC METHODS "
    ''' <summary>
    '''  Tato funkcia vie citat obsah binarneho obchodneho dna z pamate fiskalnej tlaciarne a je ulozeny do csv suborov.
    ''' </summary>
    ''' <returns>True pre data vycitane a ulozene do csv suborov,False pre chybu.</returns>
    Public Function UlozDokladyPoslednehoObchodnehoDnaDoCsv() As Boolean
        '---
        Dim journalType As Integer = mcLogger.eJournalType.Binary
        Dim retGetJournalStorageInfo As Integer
        Dim retGetBusinessDay As Integer
        Dim businessDayCount As Integer = 0
        Dim journalLineCount As Integer = 0
        Dim businessDayID As Integer = 0
        Dim businessDayJournalDescription As String = String.Empty
        Dim businessDayJournalLines As StringBuilder = Nothing
        'CSV
        Dim FI_Bdy As New IO.FileInfo(Path.Combine(Me.CestaHDD, "Journal\BussinessDay.csv"))
        Dim FI_BdyItems As New IO.FileInfo(Path.Combine(Me.CestaHDD, "Journal\BussinessDayItems.csv"))
        '---
        retGetJournalStorageInfo = Me.GetJournalStorageInfo(journalType,
                                                            businessDayCount, journalLineCount)
        If retGetJournalStorageInfo <> 0 Then
            Return False
        End If
        ' The day count itself is passed as the storage index. With three stored days, index 3 is
        ' read.
        If businessDayCount > 0 Then
            retGetBusinessDay = Me.GetBusinessDayJournalLines(journalType,
                                                              businessDayCount,
                                                             businessDayID, businessDayJournalDescription, _
                                                             businessDayJournalLines)
            If retGetBusinessDay <> 0 Then
                Return False
            End If
        Else
            Return False
        End If
        '------
        Dim blnFirstBlock As Boolean = True
        '------
        Dim FI_BdyLog As New IO.FileInfo(Path.Combine(Me.CestaHDD, "Journal\BussinessDayLog.txt"))
        ' The previous log is deleted first, so the log holds only what this run writes.
        If My.Computer.FileSystem.FileExists(FI_BdyLog.FullName) Then
            My.Computer.FileSystem.DeleteFile(FI_BdyLog.FullName)
        End If
        Ostatne.StrToFile("Vyčítaný binárny žurnál z fiškálnej tlačiarne : " & Environment.NewLine, _
                          FI_BdyLog.FullName, True)
        Ostatne.StrToFile(businessDayJournalLines.ToString & Environment.NewLine, _
                          FI_BdyLog.FullName, True)

        ' Only the first "BFR" and the first "EFR" are searched. The block runs from BFR through
        ' the three characters of EFR.
        Dim BfrPos As Integer = businessDayJournalLines.ToString.IndexOf("BFR")
        Dim EfrPos As Integer = businessDayJournalLines.ToString.IndexOf("EFR")

        Ostatne.StrToFile(Environment.NewLine, FI_BdyLog.FullName, True)
        Ostatne.StrToFile("Nájdený reťazec 'BFR' na pozíci : " & BfrPos.ToString & Environment.NewLine, _
                          FI_BdyLog.FullName, True)
        Ostatne.StrToFile("Nájdený reťazec 'EFR' na pozíci : " & EfrPos.ToString & Environment.NewLine, _
                          FI_BdyLog.FullName, True)

        Dim Radok As String
        ' Loops until either marker is gone. Each pass removes the block it took, so the next
        ' search finds the following block. Text outside any BFR..EFR pair is never processed.
        While BfrPos > -1 And EfrPos > -1
            ' Example: BFR at 10 and EFR at 50 give length 50 + 3 - 10 = 43, which covers
            ' positions 10 through 52 and includes "EFR".
            Radok = businessDayJournalLines.ToString.Substring(BfrPos, EfrPos + 3 - BfrPos)
            Ostatne.StrToFile(Radok & Environment.NewLine, FI_BdyLog.FullName, True)

            businessDayJournalLines.Remove(BfrPos, EfrPos + 3 - BfrPos)

            ' The second tab-separated field of a block is its kind; only FISREC blocks are
            ' exported. A block without a tab throws here.
            If Radok.Split(ChrW(Keys.Tab))(1) = "FISREC" Then
                '-------------BIN---------------
                If blnFirstBlock Then
                    Try
                        If My.Computer.FileSystem.FileExists(FI_Bdy.FullName) Then
                            ' Any old .old copy is deleted first because RenameFile fails when the
                            ' target name exists. RenameFile takes only the new file name, not a
                            ' path, so Name is used.
                            If My.Computer.FileSystem.FileExists(FI_Bdy.FullName & ".old") Then
                                My.Computer.FileSystem.DeleteFile(FI_Bdy.FullName & ".old")
                            End If
                            My.Computer.FileSystem.RenameFile(FI_Bdy.FullName, FI_Bdy.Name & ".old")
                        End If
                    Catch ex As Exception
                        Return False
                    End Try
                    Try
                        If My.Computer.FileSystem.FileExists(FI_BdyItems.FullName) Then
                            If My.Computer.FileSystem.FileExists(FI_BdyItems.FullName & ".old") Then
                                My.Computer.FileSystem.DeleteFile(FI_BdyItems.FullName & ".old")
                            End If
                            My.Computer.FileSystem.RenameFile(FI_BdyItems.FullName, FI_BdyItems.Name & ".old")
                        End If
                    Catch ex As Exception
                        Return False
                    End Try
                    blnFirstBlock = False
                End If
                ' Hands the whole block text, markers included, to the CSV exporter.
                Me.CSVPridajBlocek(Radok)
                Ostatne.StrToFile("Doklad predaja/vrátenia bol zaradený do csv spracovania." & Environment.NewLine, _
                                  FI_BdyLog.FullName, True)

            End If

            ' The search restarts on the shortened builder because the positions shift after each
            ' removal.
            BfrPos = businessDayJournalLines.ToString.IndexOf("BFR")
            EfrPos = businessDayJournalLines.ToString.IndexOf("EFR")

            Ostatne.StrToFile(Environment.NewLine, FI_BdyLog.FullName, True)
            Ostatne.StrToFile("Nájdený reťazec 'BFR' na pozíci : " & BfrPos.ToString & Environment.NewLine, _
                              FI_BdyLog.FullName, True)
            Ostatne.StrToFile("Nájdený reťazec 'EFR' na pozíci : " & EfrPos.ToString & Environment.NewLine, _
                              FI_BdyLog.FullName, True)
        End While

        Return True
    End Function

    ''' <summary>
    ''' Parses the latest stored binary business day into BinaryJournalItem objects, one for each
    ''' FISREC block, tagged with the day id. The same BFR..EFR cutting is used as in the CSV
    ''' method, but without logging or files. The list is always replaced first, so any failure
    ''' leaves the caller an empty or partial list.
    ''' </summary>
    Public Function VratParagonyPoslednehoObchodnehoDna(ByRef Paragony As List(Of BinaryJournalItem)) As Boolean
        '---
        Dim journalType As Integer = mcLogger.eJournalType.Binary

        Dim retGetJournalStorageInfo As Integer
        Dim retGetBusinessDay As Integer
        Dim businessDayCount As Integer = 0
        Dim journalLineCount As Integer = 0
        Dim businessDayID As Integer = 0
        Dim businessDayJournalDescription As String = String.Empty
        Dim businessDayJournalLines As StringBuilder = Nothing

        Paragony = New List(Of BinaryJournalItem)

        '---
        retGetJournalStorageInfo = Me.GetJournalStorageInfo(journalType,
                                                         businessDayCount, journalLineCount)

        If retGetJournalStorageInfo <> 0 Then
            Return False
        End If
        ' Zero stored days returns False with an empty list.
        If businessDayCount > 0 Then
            retGetBusinessDay = Me.GetBusinessDayJournalLines(journalType, businessDayCount, _
                                                             businessDayID, businessDayJournalDescription, _
                                                             businessDayJournalLines)
            If retGetBusinessDay <> 0 Then
                Return False
            End If
        Else
            Return False
        End If

        '------

        Dim BfrPos As Integer = businessDayJournalLines.ToString.IndexOf("BFR")
        Dim EfrPos As Integer = businessDayJournalLines.ToString.IndexOf("EFR")
        Dim Radok As String
        While BfrPos > -1 And EfrPos > -1
            Radok = businessDayJournalLines.ToString.Substring(BfrPos, EfrPos + 3 - BfrPos)
            businessDayJournalLines.Remove(BfrPos, EfrPos + 3 - BfrPos)
            If Radok.Split(ChrW(Keys.Tab))(1) = "FISREC" Then
                ' Only blocks whose second tab field is FISREC are converted. Other block kinds
                ' are removed from the builder and dropped.
                Paragony.Add(Me.VratBinaryJournalItem(Radok, businessDayID))
            End If
            BfrPos = businessDayJournalLines.ToString.IndexOf("BFR")
            EfrPos = businessDayJournalLines.ToString.IndexOf("EFR")
        End While
        ' Returns True only when the parsed count equals the receipt count ZaDenPocetBlockov
        ' reports. For example, 12 parsed against 13 reported returns False, though the list still
        ' holds the 12.
        Dim PocetBlockov As Integer = Me.ZaDenPocetBlockov()
        '--------------
        Return (Paragony.Count = PocetBlockov)

    End Function

#End Region

End Class

End Namespace
