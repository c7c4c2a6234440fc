' Wraps fiscal printer commands for the FM class: each method builds a tab-separated argument
' string, sends a named command through SendCommand, compares the result with CmdErr_OK and reads
' fields from the tab-separated reply. Device error codes are passed back unchanged, and some
' methods return -1 when a reply cannot be parsed. The journal code fetches storage info first,
' then each business day's lines, and writes every day to its own file in the target folder. A
' separate parser turns one NUL-separated receipt text into a BinaryJournalItem, using each
' record's first field to decide which amounts, date and number it fills.
Imports System.Runtime.InteropServices.Marshal

Namespace ElcomComm
Partial Public Class FM
#Region " Fiscal Commands "
    ''' <summary>
    ''' Each NUL-separated record is read field by field through
    ''' CSVPridajBlocekRiadokParameterUpper, and field 0 picks the case. Records with any other
    ''' alias are ignored. If a later record repeats an alias, it overwrites the earlier values.
    ''' Properties that no record sets keep whatever the constructor gave them.
    ''' </summary>
    Private Function VratBinaryJournalItem(ByVal Paragon As String, ByVal CisloDU As Integer) As BinaryJournalItem
        Dim polozka As BinaryJournalItem = New BinaryJournalItem()
        Dim s_alias, rada As String
        polozka.CisloDU = CisloDU
        ' An empty Paragon still yields one empty record, which matches no case.
        For Each co As String In Paragon.Split(Chr(0))
            s_alias = CSVPridajBlocekRiadokParameterUpper(co, 0)
            Select Case s_alias
                Case "BFR"
                    polozka.ID = CSVPridajBlocekRiadokParameterUpper(co, 4)
                Case "VGS"
                    ' Field 1 picks VAT group 1, 2 or 3. Any other value, including an empty one,
                    ' only fills the zero-rate total from field 4.
                    rada = CSVPridajBlocekRiadokParameterUpper(co, 1)
                    Select Case rada
                        Case "1"
                            Try
                                ' Fields 6, 5 and 4 map to VAT amount, net and gross.
                                ' InvariantCulture makes '.' the decimal separator whatever the
                                ' machine locale. If any one of the three fails to parse, the
                                ' Catch zeroes all three, including those already set.
                                polozka.Dph1 = Convert.ToDecimal(CSVPridajBlocekRiadokParameterUpper(co, 6), System.Globalization.CultureInfo.InvariantCulture)
                                polozka.Dph1Bez = Convert.ToDecimal(CSVPridajBlocekRiadokParameterUpper(co, 5), System.Globalization.CultureInfo.InvariantCulture)
                                polozka.Dph1Spolu = Convert.ToDecimal(CSVPridajBlocekRiadokParameterUpper(co, 4), System.Globalization.CultureInfo.InvariantCulture)
                            Catch
                                polozka.Dph1 = CType(0, Decimal)
                                polozka.Dph1Bez = CType(0, Decimal)
                                polozka.Dph1Spolu = CType(0, Decimal)
                            End Try
                        Case "2"
                            Try
                                polozka.Dph2 = Convert.ToDecimal(CSVPridajBlocekRiadokParameterUpper(co, 6), System.Globalization.CultureInfo.InvariantCulture)
                                polozka.Dph2Bez = Convert.ToDecimal(CSVPridajBlocekRiadokParameterUpper(co, 5), System.Globalization.CultureInfo.InvariantCulture)
                                polozka.Dph2Spolu = Convert.ToDecimal(CSVPridajBlocekRiadokParameterUpper(co, 4), System.Globalization.CultureInfo.InvariantCulture)
                            Catch
                                polozka.Dph2 = CType(0, Decimal)
                                polozka.Dph2Bez = CType(0, Decimal)
                                polozka.Dph2Spolu = CType(0, Decimal)
                            End Try
                        Case "3"
                            Try
                                polozka.Dph3 = Convert.ToDecimal(CSVPridajBlocekRiadokParameterUpper(co, 6), System.Globalization.CultureInfo.InvariantCulture)
                                polozka.Dph3Bez = Convert.ToDecimal(CSVPridajBlocekRiadokParameterUpper(co, 5), System.Globalization.CultureInfo.InvariantCulture)
                                polozka.Dph3Spolu = Convert.ToDecimal(CSVPridajBlocekRiadokParameterUpper(co, 4), System.Globalization.CultureInfo.InvariantCulture)
                            Catch
                                polozka.Dph3 = CType(0, Decimal)
                                polozka.Dph3Bez = CType(0, Decimal)
                                polozka.Dph3Spolu = CType(0, Decimal)
                            End Try
                        Case Else
                            Try
                                ' The zero-rate group carries only a gross total in field 4, so no
                                ' VAT or net amount is stored for it.
                                polozka.Dph0Spolu = Convert.ToDecimal(CSVPridajBlocekRiadokParameterUpper(co, 4), System.Globalization.CultureInfo.InvariantCulture)
                            Catch
                                polozka.Dph0Spolu = CType(0, Decimal)
                            End Try
                    End Select
                Case "RT"
                    Try
                        ' Field 1 is the gross sum and field 3 the final sum; field 2 is not read.
                        ' A failure in either zeroes both.
                        polozka.SumarHruby = Convert.ToDecimal(CSVPridajBlocekRiadokParameterUpper(co, 1), System.Globalization.CultureInfo.InvariantCulture)
                        polozka.Sumar = Convert.ToDecimal(CSVPridajBlocekRiadokParameterUpper(co, 3), System.Globalization.CultureInfo.InvariantCulture)
                    Catch ex As Exception
                        polozka.SumarHruby = CType(0, Decimal)
                        polozka.Sumar = CType(0, Decimal)
                    End Try
                Case "RDT"
                    Dim datum, cas As String
                    ' The date is read positionally as DDMMYYYY (characters 0-1 day, 2-3 month,
                    ' 4-7 year) and the time as HHMMSS. A string that is too short, or values out
                    ' of range, throw inside the Try below.
                    datum = CSVPridajBlocekRiadokParameterUpper(co, 1)
                    cas = CSVPridajBlocekRiadokParameterUpper(co, 2)
                    Try
                        polozka.DatumCas = New DateTime( _
                                        Convert.ToInt32(datum.Substring(4, 4)), _
                                        Convert.ToInt32(datum.Substring(2, 2)), _
                                        Convert.ToInt32(datum.Substring(0, 2)), _
                                        Convert.ToInt32(cas.Substring(0, 2)), _
                                        Convert.ToInt32(cas.Substring(2, 2)), _
                                        Convert.ToInt32(cas.Substring(4, 2)))
                    Catch ex As Exception
                        ' On any date or time error the item takes the current local time, so it
                        ' no longer reflects when the receipt was made.
                        polozka.DatumCas = Now
                    End Try
                Case "RN"
                    Try
                        ' A missing or non-numeric receipt number becomes 0.
                        polozka.Cislo = Convert.ToInt32(CSVPridajBlocekRiadokParameterUpper(co, 1), System.Globalization.CultureInfo.InvariantCulture)
                    Catch ex As Exception
                        polozka.Cislo = 0
                    End Try
            End Select
        Next
        VratBinaryJournalItem = polozka
    End Function
    ''' <summary>
    ''' Returns the first nonzero code from the storage query or from any day fetch and stops there;
    ''' files already written for earlier days remain. Returns 0 when there are no business days.
    ''' </summary>
    Private Function GetCompletJournal(ByVal p_journalType As Int32, ByVal p_pathFolder As String) As Integer
        Dim lRetVal As Int32 = CmdErr_OK
        Dim businessDayCount As Integer = 0
        Dim startFromLineIdx As Integer = 0
        Dim requiredJournalSize As Integer = 0
        lRetVal = GetJournalStorageInfo(p_journalType, businessDayCount, requiredJournalSize)
        If lRetVal <> 0 Then GetCompletJournal = lRetVal : Exit Function
        ' A zero or negative day count returns 0 before the folder is touched.
        If Not businessDayCount > 0 Then GetCompletJournal = 0 : Exit Function
        ' Business days are indexed from 1 up to and including businessDayCount.
        For businessDayIdx As Integer = 1 To businessDayCount
            Dim p_fileName As String = String.Empty
            Dim data As System.Text.StringBuilder = Nothing
            lRetVal = GetBusinessDayJournalLines(p_journalType, businessDayIdx, startFromLineIdx, p_fileName, data)
            If lRetVal <> 0 Then GetCompletJournal = lRetVal : Exit Function
            Dim FileWriter As System.IO.StreamWriter
            Dim filePath As String = System.IO.Path.Combine(p_pathFolder, p_fileName)
            ' A failure to create the folder is swallowed. The StreamWriter below then fails as
            ' well, and that Catch is also empty, so the day is skipped without an error code.
            If Not System.IO.Directory.Exists(p_pathFolder) Then
                Try
                    System.IO.Directory.CreateDirectory(p_pathFolder)
                Catch
                End Try
            End If
            Dim fileIdx As Integer = 1
            ' Existing files are never overwritten. The suffix is always appended to p_fileName,
            ' including any extension, so if "day.txt" and "day.txt_1" exist the loop ends at
            ' "day.txt_2".
            While System.IO.File.Exists(filePath)
                filePath = System.IO.Path.Combine(p_pathFolder, p_fileName + "_" + fileIdx.ToString)
                fileIdx = fileIdx + 1
            End While
            Try
                ' False means create or truncate, but the loop above already ensured a new path.
                ' The text is written in the system default encoding.
                FileWriter = New System.IO.StreamWriter(filePath, False, System.Text.Encoding.Default)
                FileWriter.Write(data)
                If Not (FileWriter Is Nothing) Then FileWriter.Close() : FileWriter.Dispose() : FileWriter = Nothing
            Catch
            End Try
        Next businessDayIdx
        ' Reaching here means every day's fetch returned 0, so this is 0.
        GetCompletJournal = lRetVal
    End Function
    ''' <summary>
    ''' p_progress is preset to -1 so callers see -1 after any failure. Otherwise it holds the
    ''' integer from the reply's first field. An unparsable reply returns -1 instead of a device
    ''' code.
    ''' </summary>
    Private Function GetProgress(ByRef p_progress As Integer) As Integer
        p_progress = -1
        Dim retVal = String.Empty
        Dim lRetVal As Integer = SendCommand("obtainProgress", "", retVal)
        If lRetVal <> CmdErr_OK Then GetProgress = lRetVal : Exit Function
        Try
            p_progress = Convert.ToInt32(retVal.Split(CType(vbTab, Char))(0))
        Catch
            GetProgress = -1
            Exit Function
        End Try
        GetProgress = CmdErr_OK
    End Function
    ''' <summary>
    ''' Sends the command with no arguments and passes the device's code through. EndTraining below
    ''' works the same way.
    ''' </summary>
    Public Function BeginTraining() As Integer
        Dim retVal As String = String.Empty
        Dim lRetVal As Integer = SendCommand("beginTraining", "", retVal)
        If lRetVal <> CmdErr_OK Then BeginTraining = lRetVal : Exit Function
        BeginTraining = CmdErr_OK
    End Function
    Public Function EndTraining() As Integer
        Dim retVal As String = String.Empty
        Dim lRetVal As Integer = SendCommand("endTraining", "", retVal)
        If lRetVal <> CmdErr_OK Then EndTraining = lRetVal : Exit Function
        EndTraining = CmdErr_OK
    End Function
    ''' <summary>
    ''' p_idInspectionRequest is zeroed before it is sent, so the query always goes out with ID "0".
    ''' The reply's first field becomes the ID. Int32.Parse is not guarded, so a malformed reply
    ''' throws to the caller.
    ''' </summary>
    Private Function InspectionRequest_Get(ByRef p_idInspectionRequest As Integer) As Integer
        Dim retVal As String = String.Empty
        p_idInspectionRequest = 0
        Dim lRetVal As Integer = SendCommand("getInspectionRequest", p_idInspectionRequest.ToString, retVal)
        If lRetVal <> CmdErr_OK Then InspectionRequest_Get = lRetVal : Exit Function
        p_idInspectionRequest = Int32.Parse(retVal.Split(CType(vbTab, Char))(0))
        InspectionRequest_Get = CmdErr_OK
    End Function
    ''' <summary>
    ''' Sends the same command as InspectionRequest_Get, but with the given ID. Reply field 4 is the
    ''' message and field 2 the limit value. A reply with fewer than five fields throws
    ''' IndexOutOfRangeException. The ByRef outputs are left untouched when the device returns an
    ''' error.
    ''' </summary>
    Private Function InspectionRequest_GetDetail(ByVal p_idInspectionRequest As Integer, ByRef p_message As String, ByRef p_limitValue As String) As Integer
        Dim retVal As String = String.Empty
        Dim lRetVal As Integer = SendCommand("getInspectionRequest", p_idInspectionRequest.ToString, retVal)
        If lRetVal <> CmdErr_OK Then InspectionRequest_GetDetail = lRetVal : Exit Function
        p_message = retVal.Split(CType(vbTab, Char))(4)
        p_limitValue = retVal.Split(CType(vbTab, Char))(2)
        InspectionRequest_GetDetail = CmdErr_OK
    End Function
    Private Function InspectionRequest_Affirm(ByVal p_idInspectionRequest As Integer) As Integer
        Dim retVal As String = String.Empty
        Dim lRetVal As Integer = SendCommand("affirmInspectionRequest", p_idInspectionRequest.ToString, retVal)
        If lRetVal <> CmdErr_OK Then InspectionRequest_Affirm = lRetVal : Exit Function
        InspectionRequest_Affirm = CmdErr_OK
    End Function
    ''' <summary>
    ''' The ID and limit value are joined with a tab. p_limitValue is sent as text, exactly as the
    ''' caller gives it.
    ''' </summary>
    Private Function InspectionRequest_Reset(ByVal p_idInspectionRequest As Integer, ByVal p_limitValue As String) As Integer
        Dim retVal As String = String.Empty
        Dim lRetVal As Integer = SendCommand("resetInspectionRequest", p_idInspectionRequest.ToString + vbTab + p_limitValue, retVal)
        If lRetVal <> CmdErr_OK Then InspectionRequest_Reset = lRetVal : Exit Function
        InspectionRequest_Reset = CmdErr_OK
    End Function
    ''' <summary>
    ''' This is the getData call with item alias 72 fixed; GetData below is the general form. The
    ''' count is parsed from the first reply field without a guard, and it stays 0 if the command
    ''' fails.
    ''' </summary>
    Private Function GetHdrRcdCount(ByRef p_countHeaderRecord As Int32) As Int32
        p_countHeaderRecord = 0
        Dim vRetVal As String = String.Empty
        Dim rRetVal As Int32 = SendCommand("getData", "72" & Chr(9) & "0", vRetVal)
        If rRetVal <> CmdErr_OK Then GetHdrRcdCount = rRetVal : Exit Function
        p_countHeaderRecord = Int32.Parse(vRetVal.Split(CType(vbTab, Char))(0))
        GetHdrRcdCount = CmdErr_OK
    End Function
    ''' <summary>
    ''' The output is cleared first, so it is empty after a device error. Only the first tab field
    ''' of the reply is returned.
    ''' </summary>
    Private Function GetData(ByVal p_dataItemAlias As Integer, ByRef p_navratovaHodnota As String) As Integer
        Dim vRetVal As String = String.Empty
        p_navratovaHodnota = String.Empty
        Dim rRetVal As Integer = SendCommand("getData", p_dataItemAlias & Chr(9) & "0", vRetVal)
        If rRetVal <> CmdErr_OK Then GetData = rRetVal : Exit Function
        p_navratovaHodnota = vRetVal.Split(CType(vbTab, Char))(0)
        GetData = CmdErr_OK
    End Function
    ''' <summary>
    ''' The three identifiers are sent tab-separated in type, VAT, totalizer order. p_data stays 0
    ''' on a device error, and -1 is returned if the first field is not a number.
    ''' </summary>
    Private Function GetTotalizer(ByVal p_totalizerType As Int32, _
                                 ByVal p_vatId As Int32, _
                                ByVal p_totalizerId As Int32, _
                                ByRef p_data As Double) As Int32
        p_data = 0
        Dim vRetVal As String = String.Empty
        Dim rRetVal As Int32 = SendCommand("getTotalizer", p_totalizerType.ToString & Chr(9) & p_vatId.ToString & Chr(9) & p_totalizerId.ToString, vRetVal)
        If rRetVal <> CmdErr_OK Then GetTotalizer = rRetVal : Exit Function
        Try
            p_data = Convert.ToDouble(vRetVal.Split(CType(vbTab, Char))(0))
        Catch ex As Exception
            GetTotalizer = -1 : Exit Function
        End Try
        GetTotalizer = CmdErr_OK
    End Function
    ''' <summary>
    ''' Maps a case-sensitive property name to the numeric ID the device expects. Some numbers in
    ''' the range, such as 25, 40 and 45, have no name here. p_value is left unchanged when the
    ''' command fails.
    ''' </summary>
    Private Function GetProperty(ByVal p_property As String, ByRef p_value As String) As Integer
        Dim SL_RetVal As String = String.Empty
        Dim SL_s_property As String
        Select Case p_property
            Case "PrinterState" : SL_s_property = "1"
            Case "FiscalState" : SL_s_property = "2"
            Case "DayOpened" : SL_s_property = "3"
            Case "TrainingModeActive" : SL_s_property = "4"
            Case "FiscalReceiptType" : SL_s_property = "5"
            Case "VatIncluded" : SL_s_property = "6"
            Case "ManufacturerName" : SL_s_property = "7"
            Case "ProtocolVersion" : SL_s_property = "8"
            Case "FirmwareVersion" : SL_s_property = "9"
            Case "ProductModelDescription" : SL_s_property = "10"
            Case "SerialNumber" : SL_s_property = "11"
            Case "CoverOpen" : SL_s_property = "12"
            Case "RecEmpty" : SL_s_property = "13"
            Case "RecNearEnd" : SL_s_property = "14"
            Case "FontALineLength" : SL_s_property = "15"
            Case "FontBLineLength" : SL_s_property = "16"
            Case "ErrorString" : SL_s_property = "17"
            Case "NumHeaderLines" : SL_s_property = "18"
            Case "NumTrailerLines" : SL_s_property = "19"
            Case "NumVatRates" : SL_s_property = "20"
            Case "ChangeDue" : SL_s_property = "21"
            Case "FormatProfile" : SL_s_property = "22"
            Case "CurrSymbol" : SL_s_property = "23"
            Case "CurrSymbolPosition" : SL_s_property = "24"
            Case "RemainingFiscalMemory" : SL_s_property = "26"
            Case "ErrorExtension" : SL_s_property = "27"
            Case "HeaderBitmap" : SL_s_property = "28"
            Case "TrailerBitmap" : SL_s_property = "29"
            Case "BitmapMemoryFreeSpace" : SL_s_property = "30"
            Case "BitmapMemorySize" : SL_s_property = "31"
            Case "BitmapWidth" : SL_s_property = "32"
            Case "PrinterVariant" : SL_s_property = "33"
            Case "VatSummaryPrinting" : SL_s_property = "34"
            Case "PaymentsRegistration" : SL_s_property = "35"
            Case "NumPayments" : SL_s_property = "36"
            Case "ChangeType" : SL_s_property = "37"
            Case "TransactionIDPrinting" : SL_s_property = "38"
            Case "ZReportObligation" : SL_s_property = "39"
            Case "BJCleared" : SL_s_property = "41"
            Case "BJRead" : SL_s_property = "42"
            Case "TJCleared" : SL_s_property = "43"
            Case "TJRead" : SL_s_property = "44"
            Case "BJFreeSpace" : SL_s_property = "46"
            Case "BJSize" : SL_s_property = "47"
            Case "TJFreeSpace" : SL_s_property = "48"
            Case "TJSize" : SL_s_property = "49"
            Case "MediumCoverOpened" : SL_s_property = "50"
            Case "DisplayColumns" : SL_s_property = "61"
            Case "DisplayRows" : SL_s_property = "62"
            Case "AutomaticDrawerOpening" : SL_s_property = "71"
            Case "DrawerOpened" : SL_s_property = "72"
            ' Any name not listed, including a wrong-case spelling, sends ID "0", and how that is
            ' treated is up to the device.
            Case Else : SL_s_property = "0"
        End Select
        Dim lRetVal As Integer = SendCommand("getProperty", SL_s_property, SL_RetVal)
        If lRetVal <> CmdErr_OK Then GetProperty = lRetVal : Exit Function
        ' The value is taken from the second tab field, not the first as in the other getters. A
        ' reply with only one field throws IndexOutOfRangeException.
        p_value = SL_RetVal.Split(CType(vbTab, Char))(1)
        GetProperty = CmdErr_OK
    End Function
#End Region
End Class
End Namespace
