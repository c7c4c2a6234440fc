' Partial FM members drive a fiscal printer. They read and change the VAT summary printing flag,
' return daily totals, scan the binary journal of the last business day for receipt blocks, check
' the journal CSV files against the device totals, and print invoice payment receipts. Almost
' every public method uses the same pattern: return at once when OK is False, take the device with
' Claim(False), and call Release(False) on every path after a successful claim. The multi-item
' invoice payment needs ParagonUhradaFaMultiVytvorit before any ParagonUhradaFaMultiPolozkaPridat
' call. CSVJeKonzistentny checks the same two Journal CSV paths that
' UlozDokladyPoslednehoObchodnehoDnaDoCsv moves aside to ".old" and then feeds through
' CSVPridajBlocek.
Option Explicit On
Option Strict On

Imports System.IO

Namespace ElcomTcp

    Partial Public Class FM

        '#######################################################################
        ' Paragon, uhrada faktury  - zalezitosti (private)
        '#######################################################################

#Region "Privat premenne - ukladanie paragonu na disk"

#End Region

#Region "Privat premenne "
        '###############################################################################################################
        '###############################################################################################################
#End Region

        '#######################################################################
        ' Client -> Server Command Parser  (related data updater)
        '#######################################################################

#Region "Public : platca DPH"

        ''' <summary>
        ''' Switches VAT summary printing on or off through the "VatSummaryPrinting" device property
        ''' and returns whether SetProperty succeeded. A False result can mean the device is
        ''' unavailable, the claim failed, or the change was refused because of the protocol and
        ''' open-day rule.
        ''' </summary>
        Public Function PlatcaDaneNastavitServis(ByVal Zapnut As Boolean) As Boolean

            If OK = False Then
                Return False
            End If

            If Claim(False) = False Then
                MBx(ChybaClaim, "", "")
                Return False
            End If

            ' On protocol numbers below constProtokol_PlatcaDane the flag may only change when no
            ' business day is open. With a newer protocol, or with the day closed, the property is
            ' written. The device is released on both branches before the method returns.
            If (ProtokolNum < constProtokol_PlatcaDane) AndAlso (DayOpened()) Then      ' nelze pri rozpracovanych obchodnich dnech
                Release(False)
                Return False
            Else
                Dim PlatcaDane As Boolean

                If Zapnut Then
                    PlatcaDane = SetProperty("VatSummaryPrinting", "1")
                Else
                    PlatcaDane = SetProperty("VatSummaryPrinting", "0")
                End If
                Release(False)
                Return PlatcaDane
            End If

        End Function

        ''' <summary>
        ''' Reads whether VAT summary printing is on, and defaults to True when the device is
        ''' unavailable, cannot be claimed, or the property read fails.
        ''' </summary>
        Public Function PlatcaDane() As Boolean

            If OK = False Then
                Return True
            End If

            If Claim(False) = False Then
                MBx(ChybaClaim, "", "")
                Return True
            End If

            Dim VatSummaryPrinting As Boolean = True
            Dim PrinterStateRetVal As String = ""

            ' Only an exact "0" turns the result off. Any other returned text, such as "1" or an
            ' unexpected value, leaves it True.
            If GetProperty("VatSummaryPrinting", PrinterStateRetVal) Then
                If PrinterStateRetVal = "0" Then
                    VatSummaryPrinting = False
                End If

            End If
            Release(False)
            Return VatSummaryPrinting

        End Function


#End Region

#Region "Public : Totaly za den"

        ''' <summary>
        ''' Returns the daily turnover accumulator "FP_GD_DAILY_TOTAL" as a Double. It returns 0
        ''' when the device is unavailable, the claim fails, or the accumulator cannot be read.
        ''' </summary>
        Public Function TotalZaDenObrat() As Double

            Dim AccumulatorRetVal As String = ""
            Dim Obrat As Double = 0

            If OK = False Then
                Return 0
            End If

            If Claim(False) = False Then
                MBx(ChybaClaim, "", "")
                Return 0
            End If

            If GetAccumulator("FP_GD_DAILY_TOTAL", AccumulatorRetVal) Then
                Try
                    ' Val reads the leading number with a dot as decimal separator, whatever the
                    ' culture, so "1234.50" gives 1234.5 and text that does not start with a digit
                    ' gives 0.
                    Obrat = Val(AccumulatorRetVal)
                Catch ex As Exception
                    Obrat = 0
                End Try
            End If

            Release(False)
            Return Obrat

        End Function

        ''' <summary>
        ''' Claims the device around ZaDenPocetBlockov so that callers without a claim can get the
        ''' receipt count. VratParagonyPoslednehoObchodnehoDna already holds the claim, so it calls
        ''' ZaDenPocetBlockov directly.
        ''' </summary>
        Public Function TotalZaDenPocetBlockov() As Integer

            If OK = False Then
                Return 0
            End If

            If Claim(False) = False Then
                MBx(ChybaClaim, "", "")
                Return 0
            End If

            Dim PocetBlockov As Integer = ZaDenPocetBlockov()
            Release(False)
            Return PocetBlockov

        End Function

        ''' <summary>
        ''' Same pattern as TotalZaDenObrat, but reads the cash-in accumulator
        ''' "FP_GD_CASH_IN_TOTAL".
        ''' </summary>
        Public Function TotalZaDenVklad() As Double

            Dim AccumulatorRetVal As String = ""
            Dim Vklad As Double = 0

            If OK = False Then
                Return 0
            End If

            If Claim(False) = False Then
                MBx(ChybaClaim, "", "")
                Return 0
            End If

            If GetAccumulator("FP_GD_CASH_IN_TOTAL", AccumulatorRetVal) Then
                Try
                    Vklad = Val(AccumulatorRetVal)
                Catch ex As Exception
                    Vklad = 0
                End Try
            End If

            Release(False)
            Return Vklad

        End Function

        ''' <summary>
        ''' Same pattern as TotalZaDenObrat, but reads the cash-out accumulator
        ''' "FP_GD_CASH_OUT_TOTAL".
        ''' </summary>
        Public Function TotalZaDenVyber() As Double

            Dim AccumulatorRetVal As String = ""
            Dim Vyber As Double = 0

            If OK = False Then
                Return 0
            End If

            If Claim(False) = False Then
                MBx(ChybaClaim, "", "")
                Return 0
            End If

            If GetAccumulator("FP_GD_CASH_OUT_TOTAL", AccumulatorRetVal) Then
                Try
                    Vyber = Val(AccumulatorRetVal)
                Catch ex As Exception
                    Vyber = 0
                End Try
            End If

            Release(False)
            Return Vyber

        End Function

#End Region

        '#######################################################################
        ' Client -> Server Command Parser   Kasa : Sirenie CSV + Zberatelia   (related data updater)
        '#######################################################################
#Region "Public : Zapisovane protokoly"

        ''' <summary>
        ''' Checks the Journal CSV pair against the device. The line count of BussinessDay.csv must
        ''' equal the device receipt count. Each receipt total must equal the signed sum of its item
        ''' rows. The sum of all receipt totals must equal the device daily turnover to two
        ''' decimals. The method takes no claim itself; the device reads go through
        ''' TotalZaDenPocetBlockov and TotalZaDenObrat, which each claim and release.
        ''' </summary>
        Public Function CSVJeKonzistentny() As Boolean

            Dim CSV_BusinessDay As New System.IO.FileInfo(System.IO.Path.Combine(Me.CestaHDD, "Journal\BussinessDay.csv"))
            Dim CSV_BusinessDayItems As New FileInfo(System.IO.Path.Combine(Me.CestaHDD, "Journal\BussinessDayItems.csv"))
            Dim SumaDokladov As Double = 0
            Dim SumaDokladovBusinessDayItems As Double = 0
            Dim SumaPolozky As Double = 0
            Dim aBusinessDay() As String = {""}
            Dim aBusinessDayItems() As String = {""}
            Dim ValueIDno As String = ""
            Dim ValueIDno_Item As String = ""
            Dim BusinessDayItemsText As String = ""
            Dim InError As Boolean = False

            If OK = False Then
                Return False
            End If

            ' If either CSV file is missing, the check fails without touching the device.
            If (CSV_BusinessDay.Exists = False) Or (CSV_BusinessDayItems.Exists = False) Then
                Return False
            End If

            Try
                aBusinessDay = System.IO.File.ReadAllLines(CSV_BusinessDay.FullName)
                aBusinessDayItems = System.IO.File.ReadAllLines(CSV_BusinessDayItems.FullName)
            Catch ex As Exception
                InError = True
            End Try

            If InError Then
                Return False
            End If

            ' Runs before any amounts are compared. A receipt missing from, or extra in, the CSV
            ' fails the check even when the totals would match.
            If CInt(aBusinessDay.Length) <> CInt(Me.TotalZaDenPocetBlockov) Then
                Return False        ' nezhoduje sa pocet v csv a v zariadeni
            End If

            For Each BusinessDayText As String In aBusinessDay

                Try
                    ' Column 3 holds the receipt total and column 15 the ID that links it to its
                    ' item rows. Quotes are stripped and the invariant culture is used, so "12.50"
                    ' parses as 12.5. A parse or index failure sets the total to 0 and the ID to
                    ' empty.
                    SumaDokladov = Convert.ToDouble(BusinessDayText.Split(";"c)(3).Replace(Chr(34), ""), System.Globalization.CultureInfo.InvariantCulture)
                    ValueIDno = BusinessDayText.Split(";"c)(15).Replace(Chr(34), "")
                Catch ex As Exception
                    SumaDokladov = 0
                    ValueIDno = ""
                End Try

                ' A receipt line with an empty or unreadable ID skips the item scan entirely.
                If String.IsNullOrEmpty(ValueIDno) = False Then

                    SumaDokladovBusinessDayItems = 0

                    ' Every item row is scanned for every receipt, so the work grows with receipts
                    ' times item rows.
                    For Each BusinessDayItemText As String In aBusinessDayItems

                        ' In an item row, column 0 is the receipt ID, column 1 the row type and
                        ' column 3 the amount.
                        ValueIDno_Item = BusinessDayItemText.Split(";"c)(0).Replace(Chr(34), "")
                        BusinessDayItemsText = BusinessDayItemText.Split(";"c)(1).Replace(Chr(34), "")

                        If ValueIDno.Equals(ValueIDno_Item) Then

                            Try
                                ' PRI, PRIRV, PRIAV1 and PRIA2 rows add their amount and PRIV,
                                ' PRIR, PRIA1 and PRIAV2 rows subtract it; rows of any other type
                                ' leave the sum unchanged. For example, a receipt of 10.50 with a
                                ' PRI row of 12.00 and a PRIV row of 1.50 gives 12.00 − 1.50 =
                                ' 10.50, which matches.
                                Select Case BusinessDayItemsText
                                    Case "PRI", "PRIRV", "PRIAV1", "PRIA2"
                                        SumaDokladovBusinessDayItems += Convert.ToDouble(BusinessDayItemText.Split(";"c)(3).Replace(Chr(34), ""), System.Globalization.CultureInfo.InvariantCulture)
                                    Case "PRIV", "PRIR", "PRIA1", "PRIAV2"
                                        SumaDokladovBusinessDayItems -= Convert.ToDouble(BusinessDayItemText.Split(";"c)(3).Replace(Chr(34), ""), System.Globalization.CultureInfo.InvariantCulture)
                                End Select
                            Catch ex As Exception
                                ' An amount that cannot be parsed counts as zero, so the row is
                                ' simply left out of the sum.
                                SumaDokladovBusinessDayItems += 0
                            End Try

                        End If

                        ' Rounding to six decimals after each row removes binary floating-point
                        ' noise, so that the exact comparison with the receipt total below holds
                        ' for sums such as 0.1 + 0.2.
                        SumaDokladovBusinessDayItems = Math.Round(SumaDokladovBusinessDayItems, 6, MidpointRounding.AwayFromZero)

                    Next

                Else
                    'no sales
                End If

                ' The comparison is exact, so the CSV receipt total must be written with the same
                ' decimals as the sum of its item rows.
                If SumaDokladov <> SumaDokladovBusinessDayItems Then
                    Return False
                End If

                SumaPolozky = SumaPolozky + SumaDokladov

            Next

            ' The device turnover is read only after every receipt has matched, and both sides are
            ' rounded to two decimals through Ostatne.Round before comparing.
            If Ostatne.Round(SumaPolozky, 2) <> Ostatne.Round(Me.TotalZaDenObrat, 2) Then
                Return False
            End If

            Return True

        End Function

        ''' <summary>
        ''' Rebuilds the Journal CSV files from the binary journal of the last business day. The
        ''' method reads that day's journal lines and cuts them into BFR…EFR blocks. It passes each
        ''' FISREC block to CSVPridajBlocek and records every step in Journal\BussinessDayLog.txt.
        ''' Returns False on any device read failure, when there are no business days, or when the
        ''' old CSV files cannot be moved aside.
        ''' </summary>
        Public Function UlozDokladyPoslednehoObchodnehoDnaDoCsv() As Boolean

            Dim CisloDU As Integer

            If OK = False Then
                Return False
            End If

            If Claim(False) = False Then
                MBx(ChybaClaim, "", "")
                Return False
            End If

            Dim ZurnalTyp As eZurnalTyp = eZurnalTyp.Binary
            Dim CSV_BusinessDay As New FileInfo(System.IO.Path.Combine(Me.CestaHDD, "Journal\BussinessDay.csv"))
            Dim CSV_BusinessDayItems As New FileInfo(System.IO.Path.Combine(Me.CestaHDD, "Journal\BussinessDayItems.csv"))
            Dim PocetObchodnychDni As Integer
            Dim BusinessDayCountRetVal As String = String.Empty
            Dim LineCountRetVal As String = String.Empty

            ' Both the business day count and the binary line count must be readable. Either
            ' failure releases the device and ends the method.
            If (GetJournalStorageInfoBusinessDayCount(ZurnalTyp, BusinessDayCountRetVal) = False) Or (GetJournalStorageInfoLineCount(eZurnalTyp.Binary, LineCountRetVal) = False) Then
                Release(False)
                Return False
            End If

            ' The business day count is also the index of the last business day, so it is passed
            ' as the day to read below.
            PocetObchodnychDni = Convert.ToInt32(BusinessDayCountRetVal)
            Convert.ToInt32(LineCountRetVal)

            Dim Hlavicka As String = String.Empty
            Dim ZurnalRiadky As System.Text.StringBuilder = Nothing

            ' With zero stored business days there is nothing to export, so the method returns
            ' False and leaves the CSV files as they are.
            If PocetObchodnychDni > 0 Then
                If GetBusinessDayJournalLines(ZurnalTyp, PocetObchodnychDni, CisloDU, Hlavicka, ZurnalRiadky) = False Then
                    Release(False)
                    Return False
                End If
            Else
                Release(False)
                Return False
            End If

            Dim PrvyBlocek As Boolean = True
            Dim LogFile As New FileInfo(System.IO.Path.Combine(Me.CestaHDD, "Journal\BussinessDayLog.txt"))

            ' The log is deleted first, so it only ever describes the latest export run.
            If My.Computer.FileSystem.FileExists(LogFile.FullName) Then
                My.Computer.FileSystem.DeleteFile(LogFile.FullName)
            End If

            Ostatne.StrToFile("Vyčítaný binárny žurnál z fiškálnej tlačiarne : " & Environment.NewLine, LogFile.FullName, True)
            Ostatne.StrToFile(ZurnalRiadky.ToString() & Environment.NewLine, LogFile.FullName, True)

            ' Each receipt block starts at a "BFR" marker and ends with an "EFR" marker. The first
            ' occurrence of each is taken, which assumes each BFR has its EFR after it.
            Dim PoziciaBFR As Integer = ZurnalRiadky.ToString().IndexOf("BFR")
            Dim PoziciaEFR As Integer = ZurnalRiadky.ToString().IndexOf("EFR")

            Ostatne.StrToFile(Environment.NewLine, LogFile.FullName, True)
            Ostatne.StrToFile("Nájdený reťazec 'BFR' na pozíci : " & PoziciaBFR.ToString() & Environment.NewLine, LogFile.FullName, True)
            Ostatne.StrToFile("Nájdený reťazec 'EFR' na pozíci : " & PoziciaEFR.ToString() & Environment.NewLine, LogFile.FullName, True)

            ' The loop stops once either marker is missing, so trailing text without a full
            ' BFR…EFR pair is ignored.
            Do While (PoziciaBFR > -1) And (PoziciaEFR > -1)

                ' The length adds 3 so the block includes the whole "EFR" marker. For example, BFR
                ' at 10 and EFR at 40 give length 33, covering characters 10 to 42.
                Dim Blocek As String = ZurnalRiadky.ToString().Substring(PoziciaBFR, PoziciaEFR + 3 - PoziciaBFR)
                Ostatne.StrToFile(Blocek & Environment.NewLine, LogFile.FullName, True)
                ' Removing the block from the builder makes the next IndexOf calls find the
                ' following block rather than the same one again.
                ZurnalRiadky.Remove(PoziciaBFR, PoziciaEFR + 3 - PoziciaBFR)

                ' The second tab-separated field of the block is its type. Only FISREC blocks are
                ' exported, and other block types are only logged.
                If Blocek.Split(ControlChars.Tab)(1) = "FISREC" Then

                    ' The existing CSV files are moved aside only when the first FISREC block is
                    ' found. A day without receipts leaves the previous files untouched.
                    If PrvyBlocek Then

                        Try
                            If My.Computer.FileSystem.FileExists(CSV_BusinessDay.FullName) Then
                                ' A previous ".old" copy is deleted first, because the rename
                                ' would fail if the target name already existed.
                                If My.Computer.FileSystem.FileExists(CSV_BusinessDay.FullName & ".old") Then
                                    My.Computer.FileSystem.DeleteFile(CSV_BusinessDay.FullName & ".old")
                                End If
                                ' RenameFile takes only the new file name, not a full path, which
                                ' is why Name is used here and the file stays in the Journal
                                ' folder.
                                My.Computer.FileSystem.RenameFile(CSV_BusinessDay.FullName, CSV_BusinessDay.Name & ".old")
                            End If
                        Catch ex As Exception
                            Release(False)
                            Return False
                        End Try

                        Try
                            If My.Computer.FileSystem.FileExists(CSV_BusinessDayItems.FullName) Then
                                If My.Computer.FileSystem.FileExists(CSV_BusinessDayItems.FullName & ".old") Then
                                    My.Computer.FileSystem.DeleteFile(CSV_BusinessDayItems.FullName & ".old")
                                End If
                                My.Computer.FileSystem.RenameFile(CSV_BusinessDayItems.FullName, CSV_BusinessDayItems.Name & ".old")
                            End If
                        Catch ex As Exception
                            Release(False)
                            Return False
                        End Try

                        PrvyBlocek = False

                    End If

                    ' Each receipt block is passed to CSVPridajBlocek one at a time, in journal
                    ' order.
                    CSVPridajBlocek(Blocek)
                    Ostatne.StrToFile("Doklad predaja/vrátenia bol zaradený do csv spracovania." & Environment.NewLine, LogFile.FullName, True)

                End If

                ' The markers are searched again in the shortened builder, and the loop continues
                ' until no complete pair is left.
                PoziciaBFR = ZurnalRiadky.ToString().IndexOf("BFR")
                PoziciaEFR = ZurnalRiadky.ToString().IndexOf("EFR")

                Ostatne.StrToFile(Environment.NewLine, LogFile.FullName, True)
                Ostatne.StrToFile("Nájdený reťazec 'BFR' na pozíci : " & PoziciaBFR.ToString() & Environment.NewLine, LogFile.FullName, True)
                Ostatne.StrToFile("Nájdený reťazec 'EFR' na pozíci : " & PoziciaEFR.ToString() & Environment.NewLine, LogFile.FullName, True)

            Loop

            Release(False)
            Return True

        End Function

        ''' <summary>
        ''' Returns the fiscal receipts of the last business day as BinaryJournalItem objects. It
        ''' uses the same BFR…EFR block scan as the CSV export, without writing files. Paragony is
        ''' replaced by a new list before any check, so on every early False the caller gets an
        ''' empty list.
        ''' </summary>
        Public Function VratParagonyPoslednehoObchodnehoDna(ByRef Paragony As List(Of BinaryJournalItem)) As Boolean

            Dim CisloDU As Integer
            Dim ZurnalTyp As eZurnalTyp = eZurnalTyp.Binary
            Dim PocetObchodnychDni As Integer
            Dim BusinessDayCountRetVal As String = String.Empty
            Dim Hlavicka As String = String.Empty
            Dim ZurnalRiadky As System.Text.StringBuilder = Nothing

            Paragony = New List(Of BinaryJournalItem)

            If OK = False Then
                Return False
            End If

            If Claim(False) = False Then
                MBx(ChybaClaim, "", "")
                Return False
            End If

            ' Only the business day count is needed here, because the blocks are taken from the
            ' lines returned for that day.
            If GetJournalStorageInfoBusinessDayCount(ZurnalTyp, BusinessDayCountRetVal) = False Then
                Release(False)
                Return False
            End If

            PocetObchodnychDni = Convert.ToInt32(BusinessDayCountRetVal)

            If PocetObchodnychDni > 0 Then
                If GetBusinessDayJournalLines(ZurnalTyp, PocetObchodnychDni, CisloDU, Hlavicka, ZurnalRiadky) = False Then
                    Release(False)
                    Return False
                End If
            Else
                Release(False)
                Return False
            End If

            Dim PoziciaBFR As Integer = ZurnalRiadky.ToString().IndexOf("BFR")
            Dim PoziciaEFR As Integer = ZurnalRiadky.ToString().IndexOf("EFR")
            Dim Blocek As String

            Do While (PoziciaBFR > -1) And (PoziciaEFR > -1)

                Blocek = ZurnalRiadky.ToString().Substring(PoziciaBFR, PoziciaEFR + 3 - PoziciaBFR)
                ZurnalRiadky.Remove(PoziciaBFR, PoziciaEFR + 3 - PoziciaBFR)

                If Blocek.Split(ControlChars.Tab)(1) = "FISREC" Then
                    ' Each FISREC block becomes one item, tagged with the day number that
                    ' GetBusinessDayJournalLines returned in CisloDU.
                    Paragony.Add(VratBinaryJournalItem(Blocek, CisloDU))
                End If

                PoziciaBFR = ZurnalRiadky.ToString().IndexOf("BFR")
                PoziciaEFR = ZurnalRiadky.ToString().IndexOf("EFR")

            Loop

            ' The receipt count is read while the device is still claimed, which is why
            ' ZaDenPocetBlockov is called directly rather than TotalZaDenPocetBlockov.
            Dim PocetBlockov As Integer = ZaDenPocetBlockov()
            Release(False)

            ' The list is filled even when the result is False. False here means the journal gave
            ' a different number of receipts than the device counter.
            Return Paragony.Count = PocetBlockov

        End Function

        ''' <summary>
        ''' Builds one BinaryJournalItem from a receipt block. The block is split into records at
        ''' NUL characters, and field 0 of each record, read through
        ''' CSVPridajBlocekRiadokParameterUpper, selects which fields to take. If a record type
        ''' appears more than once, the later record overwrites the earlier values.
        ''' </summary>
        Private Function VratBinaryJournalItem(ByVal Paragon As String, ByVal CisloDU As Integer) As BinaryJournalItem

            Dim Polozka As New BinaryJournalItem()
            Polozka.CisloDU = CisloDU

            Dim Datum, Cas As String

            For Each Riadok As String In Paragon.Split(ControlChars.NullChar)

                Select Case CSVPridajBlocekRiadokParameterUpper(Riadok, 0)

                    Case "BFR"
                        ' Field 4 of the BFR record is stored as the receipt ID.
                        Polozka.ID = CSVPridajBlocekRiadokParameterUpper(Riadok, 4)

                    Case "VGS"
                        ' In a VGS record, field 1 is the VAT group number. Datum only holds that
                        ' number here and is reused for the date further down.
                        Datum = CSVPridajBlocekRiadokParameterUpper(Riadok, 1)

                        ' Groups "1" to "3" fill their own VAT, base and total fields from fields
                        ' 6, 5 and 4. Any other group value only sets Dph0Spolu from field 4.
                        Select Case Datum
                            Case "1"
                                Try
                                    Polozka.Dph1 = Convert.ToDecimal(CSVPridajBlocekRiadokParameterUpper(Riadok, 6), System.Globalization.CultureInfo.InvariantCulture)
                                    Polozka.Dph1Bez = Convert.ToDecimal(CSVPridajBlocekRiadokParameterUpper(Riadok, 5), System.Globalization.CultureInfo.InvariantCulture)
                                    Polozka.Dph1Spolu = Convert.ToDecimal(CSVPridajBlocekRiadokParameterUpper(Riadok, 4), System.Globalization.CultureInfo.InvariantCulture)
                                Catch ex As Exception
                                    Polozka.Dph1 = 0
                                    Polozka.Dph1Bez = 0
                                    Polozka.Dph1Spolu = 0
                                End Try
                            Case "2"
                                Try
                                    Polozka.Dph2 = Convert.ToDecimal(CSVPridajBlocekRiadokParameterUpper(Riadok, 6), System.Globalization.CultureInfo.InvariantCulture)
                                    Polozka.Dph2Bez = Convert.ToDecimal(CSVPridajBlocekRiadokParameterUpper(Riadok, 5), System.Globalization.CultureInfo.InvariantCulture)
                                    Polozka.Dph2Spolu = Convert.ToDecimal(CSVPridajBlocekRiadokParameterUpper(Riadok, 4), System.Globalization.CultureInfo.InvariantCulture)
                                Catch ex As Exception
                                    Polozka.Dph2 = 0
                                    Polozka.Dph2Bez = 0
                                    Polozka.Dph2Spolu = 0
                                End Try
                            Case "3"
                                Try
                                    Polozka.Dph3 = Convert.ToDecimal(CSVPridajBlocekRiadokParameterUpper(Riadok, 6), System.Globalization.CultureInfo.InvariantCulture)
                                    Polozka.Dph3Bez = Convert.ToDecimal(CSVPridajBlocekRiadokParameterUpper(Riadok, 5), System.Globalization.CultureInfo.InvariantCulture)
                                    Polozka.Dph3Spolu = Convert.ToDecimal(CSVPridajBlocekRiadokParameterUpper(Riadok, 4), System.Globalization.CultureInfo.InvariantCulture)
                                Catch ex As Exception
                                    Polozka.Dph3 = 0
                                    Polozka.Dph3Bez = 0
                                    Polozka.Dph3Spolu = 0
                                End Try
                            Case Else
                                Try
                                    Polozka.Dph0Spolu = Convert.ToDecimal(CSVPridajBlocekRiadokParameterUpper(Riadok, 4), System.Globalization.CultureInfo.InvariantCulture)
                                Catch ex As Exception
                                    Polozka.Dph0Spolu = 0
                                End Try
                        End Select

                    Case "RT"
                        Try
                            ' Field 1 of the RT record is the gross sum and field 3 the final sum.
                            ' A parse failure sets both to 0.
                            Polozka.SumarHruby = Convert.ToDecimal(CSVPridajBlocekRiadokParameterUpper(Riadok, 1), System.Globalization.CultureInfo.InvariantCulture)
                            Polozka.Sumar = Convert.ToDecimal(CSVPridajBlocekRiadokParameterUpper(Riadok, 3), System.Globalization.CultureInfo.InvariantCulture)
                        Catch ex As Exception
                            Polozka.SumarHruby = 0
                            Polozka.Sumar = 0
                        End Try

                    Case "RDT"
                        Datum = CSVPridajBlocekRiadokParameterUpper(Riadok, 1)
                        Cas = CSVPridajBlocekRiadokParameterUpper(Riadok, 2)

                        Try
                            ' The date is read by position: characters 0–1 are the day, 2–3 the
                            ' month and 4–7 the year. The time gives hour, minute and second from
                            ' characters 0–1, 2–3 and 4–5.
                            Polozka.DatumCas = New DateTime(Convert.ToInt32(Datum.Substring(4, 4)), Convert.ToInt32(Datum.Substring(2, 2)), Convert.ToInt32(Datum.Substring(0, 2)), Convert.ToInt32(Cas.Substring(0, 2)), Convert.ToInt32(Cas.Substring(2, 2)), Convert.ToInt32(Cas.Substring(4, 2)))
                        Catch ex As Exception
                            ' A date or time that cannot be parsed becomes the current local time,
                            ' so DatumCas is never left at its default value after an RDT record.
                            Polozka.DatumCas = Now
                        End Try

                    Case "RN"
                        Try
                            ' Field 1 of the RN record is the receipt number, and 0 is used when
                            ' it is not a valid integer.
                            Polozka.Cislo = Convert.ToInt32(CSVPridajBlocekRiadokParameterUpper(Riadok, 1), System.Globalization.CultureInfo.InvariantCulture)
                        Catch ex As Exception
                            Polozka.Cislo = 0
                        End Try

                End Select

            Next

            Return Polozka

        End Function

#End Region

        '#######################################################################
        ' Client -> Server Command Parser  Kasa : Uhrada Faktury  + Zberatelia  (related data updater)
        '#######################################################################

#Region "Public : Platba : Poklad ...  uhrada faktury  "

        ''' <summary>
        ''' Prints a single-line invoice payment receipt for Suma. When ParagonUlozitTextovuKopiu is
        ''' set and the print succeeded, it also saves text and binary copies of the new receipt to
        ''' disk. The result is only the result of PrintSimpleInvoice; failed disk copies and the
        ''' low-paper warning only show messages.
        ''' </summary>
        Public Function ParagonUhradaFa(ByVal TextUhrady As String, ByVal Suma As Double, ByVal Poznamka As String) As Boolean

            If OK = False Then
                Return False
            End If

            ' The printer state check runs before the claim, so a refused sale never claims the
            ' device.
            If JeMoznyPredajUhradaFa = False Then
                ' tlaciaren nie je vo vhodnom stave
                Return False
            End If

            If Claim(False) = False Then
                MBx(ChybaClaim, "", "")
                Return False
            End If

            NacitajBuduce_ParagonCislo_CisloDU()

#Region "Ziskanie pocet riadkov v zurnali pred vystavenim dokladu"

            ' All four line counts are cleared first, so that counts from an earlier receipt
            ' cannot be used when no copy is made this time.
            UlozPoslednyDokladNaDisk_TextZurnalPocetRiadovPred = ""
            UlozPoslednyDokladNaDisk_TextZurnalPocetRiadovPo = ""
            UlozPoslednyDokladNaDisk_BinaryZurnalPocetRiadovPred = ""
            UlozPoslednyDokladNaDisk_BinaryZurnalPocetRiadovPo = ""

            ' The journal line counts before printing are recorded only when a disk copy will be
            ' made. The "Po" counts are read after printing.
            If ParagonUlozitTextovuKopiu Then
                Me.GetJournalStorageInfoLineCount(eZurnalTyp.Text, UlozPoslednyDokladNaDisk_TextZurnalPocetRiadovPred)
                Me.GetJournalStorageInfoLineCount(eZurnalTyp.Binary, UlozPoslednyDokladNaDisk_BinaryZurnalPocetRiadovPred)
            End If

#End Region

            ' The drawer is opened before printing, whether or not the print then succeeds.
            OpenDrawer(1)

            ' A new UhradaFaMulti is created on every single payment and replaces any multi-item
            ' object that existed before.
            _UhradaFaMulti = New UhradaFaMulti(VratUnikatneID16(), Me)
            Dim Vysledok As Boolean
            Vysledok = PrintSimpleInvoice(ParagonUhradaFa_ID, TextUhrady, Suma, Poznamka)

            If Vysledok And ParagonUlozitTextovuKopiu Then     'Kedy doklad ulozit na disk ?  v prvom pripade Pri kazdej operacii -> true

                Me.GetJournalStorageInfoLineCount(eZurnalTyp.Text, UlozPoslednyDokladNaDisk_TextZurnalPocetRiadovPo)
                Me.GetJournalStorageInfoLineCount(eZurnalTyp.Binary, UlozPoslednyDokladNaDisk_BinaryZurnalPocetRiadovPo)

                ' The copies are stored under today's date and the current Paragon_Cislo and
                ' Paragon_CisloDU, first from the text journal and then from the binary journal.
                ' Each failure only shows a message.
                If Not UlozPoslednyDokladNaDisk(eZurnalTyp.Text, Now.Year, Now.Month, Now.Day, CInt(Me.Paragon_Cislo), Me.Paragon_CisloDU, eDokladTyp.Paragon) Then

                    MBx("Nie je možné uložiť textový žurnál na disk!", "", "")

                End If

                If Not UlozPoslednyDokladNaDisk(eZurnalTyp.Binary, Now.Year, Now.Month, Now.Day, CInt(Me.Paragon_Cislo), Me.Paragon_CisloDU, eDokladTyp.Paragon) Then

                    MBx("Nie je možné uložiť binárny žurnál na disk!", "", "")


                End If

            End If

            'test papier : skoro chyba - nie je nutne recyklovat paragon

            If TestPapierSkoroChyba() Then
                ' A nearly empty paper roll only produces a warning, because the receipt has
                ' already been printed.
                MBv(ChybaSkoroPapier, "", "")
            End If

            ' The device is released on this path whether or not the print succeeded.
            Release(False)

            Return Vysledok

        End Function

#End Region

        '#######################################################################
        ' Client -> Server Command Parser    uhrada faktury  MULTI + Zberatelia   (related data updater)
        '#######################################################################

#Region "Public : Paragon : vliatie oprav  - check"

        ''' <summary>
        ''' Checks whether the device knows a transaction with the given ID. It returns True only
        ''' for the status FP_TS_DONE or FP_TS_STARTED. Any other status, a failed status query, an
        ''' empty ID or an unavailable device gives False.
        ''' </summary>
        Public Function ParagonExistuje(ByVal ID As String) As Boolean

            Dim TransactionStatus As String = ""
            Dim TransactionStatusOK As Boolean = False

            If OK = False Then
                Return False
            End If

            If String.IsNullOrEmpty(ID) = True Then
                Return False
            End If

            If Claim(False) = False Then
                MBx(ChybaClaim, "", "")
                Return False
            End If

            If Me.GetTransactionStatus(ID, TransactionStatus) Then
                If (TransactionStatus = "FP_TS_DONE") Or (TransactionStatus = "FP_TS_STARTED") Then
                    TransactionStatusOK = True
                Else
                End If
            Else
            End If

            Release(False)

            Return TransactionStatusOK

        End Function

#End Region

#Region "Public : Paragon : Uhrada faktury"

        ''' <summary>
        ''' Starts a multi-item invoice payment. The method checks the printer and its date, resets
        ''' the printer when it is not in FP_PS_MONITOR state, and loads the next receipt numbers.
        ''' It then releases the device and creates a new UhradaFaMulti, to which items are added
        ''' afterwards.
        ''' </summary>
        Public Function ParagonUhradaFaMultiVytvorit() As Boolean

            Dim PrinterStateRetVal As String = ""

            If OK = False Then
                Return False
            End If

            ' Only one multi-item payment can be open at a time. A second call fails until
            ' UhradaFaMulti becomes Nothing again.
            If Me.UhradaFaMulti IsNot Nothing Then
                MBx("Už existuje objekt úhrady faktúry (ParagonUhradaFaMultiVytvorit)!", "", "")
                Return False
            End If

            If JeMoznyPredajUhradaFa = False Then
                ' tlaciaren nie je vo vhodnom stave
                Return False
            End If

            If Claim(False) = False Then
                MBx(ChybaClaim, "", "")
                Return False
            End If

            ' A failed pre-print test or date-difference test releases the device and returns
            ' False, and no multi object is created.
            If TestTlaciarnePredTlacou() = False Then
                Release(False)
                Return False
            End If

            If TestDatumJeRozdiel() = False Then
                Release(False)
                Return False
            End If

            ' A reset is done only when the state is read and is not FP_PS_MONITOR. If the state
            ' read itself fails, no reset is done.
            If Me.GetProperty("PrinterState", PrinterStateRetVal) Then
                If PrinterStateRetVal <> "FP_PS_MONITOR" Then
                    ResetPrinter()
                End If
            End If


            NacitajBuduce_ParagonCislo_CisloDU()
            ' The device is released before the object is created, so the multi-item payment does
            ' not keep the printer claimed while items are collected.
            Release(False)

            'Rozvinutie Multi objektu  
            _UhradaFaMulti = New UhradaFaMulti(VratUnikatneID16(), Me)

            Return True
        End Function


        ''' <summary>
        ''' Adds one item to the open multi-item payment. Only the object is changed here and the
        ''' device is not claimed. The item is rejected when no payment is open, the text is blank,
        ''' or the price is 0 or above 999999. Negative prices pass both checks.
        ''' </summary>
        Public Function ParagonUhradaFaMultiPolozkaPridat(Text As String, Cena As Double, Poznamka As String) As Boolean

            If Me.UhradaFaMulti Is Nothing Then
                MBx("Neexistuje objekt úhrady faktúry (ParagonUhradaFaMultiPolozkaPridat)!", "", "")
                Return False
            End If

            If String.IsNullOrEmpty(Text.Trim) Then
                MBx("Chýba názov položky (ParagonUhradaFaMultiPolozkaPridat)!", "", "")
                Return False
            End If

            If Cena = 0 Then
                MBx("Cena nemôže byť nulová (ParagonUhradaFaMultiPolozkaPridat)!", "", "")
                Return False
            End If

            If Cena > 999999 Then
                MBx("Cena nemôže byť väčšia ako 999 999 (ParagonUhradaFaMultiPolozkaPridat)!", "", "")
                Return False
            End If

            ' PolozkaPridat is called only after all checks pass, so a rejected item never reaches
            ' the payment object.
            Me.UhradaFaMulti.PolozkaPridat(Text, Cena, Poznamka)
            Return True

        End Function

#End Region

    End Class

End Namespace
