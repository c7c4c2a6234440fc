' Keeps a per-day CSV journal of fiscal receipts, checks it against the device's daily totals, and
' reads a few values from the fiscal device and its fiscal memory. CSVPridajBlocek parses one
' receipt into one header line in BussinessDay.csv and item lines in BussinessDayItems.csv under
' CestaHDD\Journal. The receipt arrives as NUL-separated records of tab-separated fields.
' CSVJeKonzistentny rereads both files and links items to headers through the payment code in the
' first item column and the last header column. It then compares the sums with
' TotalZaDenPocetBlockov and TotalZaDenObrat. The device queries go through SendCommand, and the
' UzavierkaIntervalovaSubor_ helpers pull typed fields out of semicolon-separated lines.
Imports System.IO
Imports System.Globalization

Namespace ElcomComm
Partial Public Class FM

    ''' <summary>
    ''' Turns one receipt into journal lines. The uppercased first field of each record selects how
    ''' it is handled. Values are collected across all records and the header is built only after
    ''' the loop, so record order matters only for item lines, which copy the payment code seen so
    ''' far.
    ''' </summary>
    Private Sub CSVPridajBlocek(ByVal Obsah As String)
        Dim FileInfo1 As FileInfo = New FileInfo(IO.Path.Combine(Me.CestaHDD, "Journal\BussinessDay.csv"))
        Dim FileInfo2 As FileInfo = New FileInfo(IO.Path.Combine(Me.CestaHDD, "Journal\BussinessDayItems.csv"))

        Dim JournalObsah As String = ""
        Dim JournalObsahRiadky As String = ""
        Dim PlatbaCislo As Integer = 0
        Dim JournalPlatbaKod As String = ""

        Dim JournalPlatbaVrateneDane As Double = 0
        Dim JournalSumaPlatba As Double = 0

        'Pre istotu, pokial nepojde cita zo  zaznamu, pouzije aktualny cas z PC
        Dim JournalDatum As Date = Now
        Dim JournalCisloZapisu As Integer = 0

        ' Per VAT rate 1 to 3 these hold fields 6, 5 and 4 of the VGS record, and PlatbaCislo0
        ' takes field 4 of a VGS record with any other rate; a later VGS record for the same rate
        ' overwrites the earlier one.
        Dim PlatbaSuma1 As Double
        Dim PlatbaVratane1 As Double
        Dim PlatbaCislo1 As Double
        Dim PlatbaSuma2 As Double
        Dim PlatbaVratane2 As Double
        Dim PlatbaCislo2 As Double
        Dim PlatbaSuma3 As Double
        Dim PlatbaVratane3 As Double
        Dim PlatbaCislo3 As Double
        Dim PlatbaCislo0 As Double

        'Riadky
        For Each Riadok As String In Obsah.Split(Chr(0))
            ' Every record has at least field 0, because splitting an empty string still yields
            ' one element, so this call cannot go out of range.
            Dim ParamTyp As String = Me.CSVPridajBlocekRiadokParameterUpper(Riadok, 0)
            Select Case ParamTyp
                Case "BFR"
                    ' Field 4 of BFR becomes the payment code that links this receipt's header to
                    ' its items; an item record seen before BFR gets whatever code is held at that
                    ' moment.
                    JournalPlatbaKod = CSVPridajBlocekRiadokParameterUpper(Riadok, 4)

                Case "EFR"
                    'Ukoncenie blocku, nothing to do

                Case "VGS"
                    Dim VGS As String = CSVPridajBlocekRiadokParameterUpper(Riadok, 1)
                    Select Case VGS
                        Case "1" '1. sadzba
                            ' The three conversions share one Try, so if any field is missing or
                            ' not an invariant-culture number, all three values for the rate fall
                            ' back to 0, including ones already converted.
                            Try
                                PlatbaSuma1 = Convert.ToDouble(CSVPridajBlocekRiadokParameterUpper(Riadok, 6), CultureInfo.InvariantCulture)
                                PlatbaVratane1 = Convert.ToDouble(CSVPridajBlocekRiadokParameterUpper(Riadok, 5), CultureInfo.InvariantCulture)
                                PlatbaCislo1 = Convert.ToDouble(CSVPridajBlocekRiadokParameterUpper(Riadok, 4), CultureInfo.InvariantCulture)
                            Catch
                                PlatbaSuma1 = 0
                                PlatbaVratane1 = 0
                                PlatbaCislo1 = 0
                            End Try

                        Case "2" '2. sadzba
                            Try
                                PlatbaSuma2 = Convert.ToDouble(CSVPridajBlocekRiadokParameterUpper(Riadok, 6), CultureInfo.InvariantCulture)
                                PlatbaVratane2 = Convert.ToDouble(CSVPridajBlocekRiadokParameterUpper(Riadok, 5), CultureInfo.InvariantCulture)
                                PlatbaCislo2 = Convert.ToDouble(CSVPridajBlocekRiadokParameterUpper(Riadok, 4), CultureInfo.InvariantCulture)
                            Catch
                                PlatbaSuma2 = 0
                                PlatbaVratane2 = 0
                                PlatbaCislo2 = 0
                            End Try

                        Case "3" '3. sadzba
                            Try
                                PlatbaSuma3 = Convert.ToDouble(CSVPridajBlocekRiadokParameterUpper(Riadok, 6), CultureInfo.InvariantCulture)
                                PlatbaVratane3 = Convert.ToDouble(CSVPridajBlocekRiadokParameterUpper(Riadok, 5), CultureInfo.InvariantCulture)
                                PlatbaCislo3 = Convert.ToDouble(CSVPridajBlocekRiadokParameterUpper(Riadok, 4), CultureInfo.InvariantCulture)
                            Catch
                                PlatbaSuma3 = 0
                                PlatbaVratane3 = 0
                                PlatbaCislo3 = 0
                            End Try

                        Case Else

                            Try
                                PlatbaCislo0 = Convert.ToDouble(CSVPridajBlocekRiadokParameterUpper(Riadok, 4), CultureInfo.InvariantCulture)
                            Catch
                                PlatbaCislo0 = 0
                            End Try

                    End Select

                Case "RT"
                    Try
                        ' Field 1 feeds the header's column 4 and field 3 the receipt sum that
                        ' CSVJeKonzistentny later compares with the items; a bad value in either
                        ' sets both to 0.
                        JournalPlatbaVrateneDane = Convert.ToDouble(CSVPridajBlocekRiadokParameterUpper(Riadok, 1), CultureInfo.InvariantCulture)
                        JournalSumaPlatba = Convert.ToDouble(CSVPridajBlocekRiadokParameterUpper(Riadok, 3), CultureInfo.InvariantCulture)
                    Catch ex As Exception
                        JournalPlatbaVrateneDane = 0
                        JournalSumaPlatba = 0
                    End Try

                Case "RDT"
                    Dim Datum As String = CSVPridajBlocekRiadokParameterUpper(Riadok, 1)
                    Dim Cas As String = CSVPridajBlocekRiadokParameterUpper(Riadok, 2)

                    Try
                        ' Field 1 is read as DDMMYYYY (day at 0, month at 2, year at 4) and field
                        ' 2 as HHMMSS, so time 143005 gives 14:30:05; a short or non-numeric
                        ' field, or an impossible date, leaves the current PC time.
                        JournalDatum = New Date(Convert.ToInt32(Datum.Substring(4, 4)), Convert.ToInt32(Datum.Substring(2, 2)), Convert.ToInt32(Datum.Substring(0, 2)), Convert.ToInt32(Cas.Substring(0, 2)), Convert.ToInt32(Cas.Substring(2, 2)), Convert.ToInt32(Cas.Substring(4, 2)))
                    Catch ex As Exception
                        JournalDatum = Now
                    End Try

                Case "RN"
                    Try
                        JournalCisloZapisu = Convert.ToInt32(CSVPridajBlocekRiadokParameterUpper(Riadok, 1), CultureInfo.InvariantCulture)
                    Catch ex As Exception
                        JournalCisloZapisu = 0
                    End Try

                Case "PRI", "PRIV", "PRIR", "PRIRV"
                    Dim JournalPlatbaKod2 As String = JournalPlatbaKod
                    Dim JournalPlatba As String = CSVPridajBlocekRiadokParameterUpper(Riadok, 0)
                    Dim JournalText As String = CSVPridajBlocekRiadokParameter(Riadok, 1)
                    ' Unlike the other records, these conversions are not inside a Try: a missing
                    ' or malformed field throws out of the method before either file is written.
                    Dim JournalMnozstvo As Double = Convert.ToDouble(CSVPridajBlocekRiadokParameterUpper(Riadok, 2), CultureInfo.InvariantCulture)
                    Dim JournalCena As Double = Convert.ToDouble(CSVPridajBlocekRiadokParameterUpper(Riadok, 3), CultureInfo.InvariantCulture)
                    Dim JournalDPH_Cislo As Integer = Convert.ToInt32(CSVPridajBlocekRiadokParameterUpper(Riadok, 4))
                    Dim JournalSumaRiadok As Double = Convert.ToDouble(CSVPridajBlocekRiadokParameterUpper(Riadok, 5), CultureInfo.InvariantCulture)

                    ' Item columns: payment code, record type, text as given (not uppercased),
                    ' quantity with 2 decimals, price with 3, VAT rate number, line sum with 4;
                    ' CSVJeKonzistentny picks the sign from the record type in the second column.
                    JournalObsahRiadky += String.Format("""{0}"";", JournalPlatbaKod2)
                    JournalObsahRiadky += String.Format("""{0}"";", JournalPlatba)
                    JournalObsahRiadky += String.Format("""{0}"";", JournalText)
                    JournalObsahRiadky += String.Format("""{0}"";", JournalMnozstvo.ToString("F2", CultureInfo.InvariantCulture))
                    JournalObsahRiadky += String.Format("""{0}"";", JournalCena.ToString("F3", CultureInfo.InvariantCulture))
                    JournalObsahRiadky += String.Format("""{0}"";", JournalDPH_Cislo)
                    JournalObsahRiadky += String.Format("""{0}""", JournalSumaRiadok.ToString("F4", CultureInfo.InvariantCulture))
                    JournalObsahRiadky += vbCrLf

                Case "PRIA", "PRIAV"
                    Dim JournalPlatbaKod2 As String = JournalPlatbaKod
                    ' The second column joins the record type with field 1, so PRIA with field 1
                    ' equal to 1 becomes PRIA1; CSVJeKonzistentny matches these joined names.
                    Dim JournalMnozstvo As String = CSVPridajBlocekRiadokParameterUpper(Riadok, 0) & CSVPridajBlocekRiadokParameterUpper(Riadok, 1)
                    Dim JournalCena As String = CSVPridajBlocekRiadokParameter(Riadok, 2)
                    Dim JournalDPH As Double = Convert.ToDouble(CSVPridajBlocekRiadokParameterUpper(Riadok, 3), CultureInfo.InvariantCulture)
                    Dim JournalDPH_Cislo As Integer = Convert.ToInt32(CSVPridajBlocekRiadokParameterUpper(Riadok, 4))

                    ' The layout mirrors the PRI rows, but column 3 holds field 3 with 2 decimals,
                    ' column 4 is a fixed 1.000, and the last column repeats field 3 with 4
                    ' decimals.
                    JournalObsahRiadky += String.Format("""{0}"";", JournalPlatbaKod2)
                    JournalObsahRiadky += String.Format("""{0}"";", JournalMnozstvo)
                    JournalObsahRiadky += String.Format("""{0}"";", JournalCena)
                    JournalObsahRiadky += String.Format("""{0}"";", JournalDPH.ToString("F2", CultureInfo.InvariantCulture))
                    JournalObsahRiadky += String.Format("""{0}"";", 1.ToString("F3", CultureInfo.InvariantCulture))
                    JournalObsahRiadky += String.Format("""{0}"";", JournalDPH_Cislo)
                    JournalObsahRiadky += String.Format("""{0}""", JournalDPH.ToString("F4", CultureInfo.InvariantCulture))
                    JournalObsahRiadky += vbCrLf

                ' PRPA and PRPAV records, like EFR and any unknown type, add nothing to the
                ' journal.
                Case "PRPA", "PRPAV"

           End Select

            PlatbaCislo += 1
        Next

        'Hlavicka
        JournalObsah += String.Format("""{0}"";""{1}"";""{2}"";", JournalDatum.ToString(CultureInfo.InvariantCulture), JournalCisloZapisu, Me.Paragon_CisloDU)
        JournalObsah += String.Format("""{0}"";", JournalSumaPlatba.ToString("F2", CultureInfo.InvariantCulture))
        JournalObsah += String.Format("""{0}"";", JournalPlatbaVrateneDane.ToString("F2", CultureInfo.InvariantCulture))
        JournalObsah += String.Format("""{0}"";", PlatbaCislo1.ToString("F2", CultureInfo.InvariantCulture))
        JournalObsah += String.Format("""{0}"";", PlatbaVratane1.ToString("F2", CultureInfo.InvariantCulture))
        JournalObsah += String.Format("""{0}"";", PlatbaSuma1.ToString("F2", CultureInfo.InvariantCulture))
        JournalObsah += String.Format("""{0}"";", PlatbaCislo2.ToString("F2", CultureInfo.InvariantCulture))
        JournalObsah += String.Format("""{0}"";", PlatbaVratane2.ToString("F2", CultureInfo.InvariantCulture))
        JournalObsah += String.Format("""{0}"";", PlatbaSuma2.ToString("F2", CultureInfo.InvariantCulture))
        JournalObsah += String.Format("""{0}"";", PlatbaCislo3.ToString("F2", CultureInfo.InvariantCulture))
        JournalObsah += String.Format("""{0}"";", PlatbaVratane3.ToString("F2", CultureInfo.InvariantCulture))
        JournalObsah += String.Format("""{0}"";", PlatbaSuma3.ToString("F2", CultureInfo.InvariantCulture))
        JournalObsah += String.Format("""{0}"";", PlatbaCislo0.ToString("F2", CultureInfo.InvariantCulture))
        JournalObsah += String.Format("""{0}""", JournalPlatbaKod)
        JournalObsah += vbCrLf

        ' Both files are written with the last argument True, while CSVVymaz passes False; a
        ' receipt with no item records still adds a header line and writes empty text to the items
        ' file.
        Ostatne.StrToFile(JournalObsah, FileInfo1.FullName, True)
        Ostatne.StrToFile(JournalObsahRiadky, FileInfo2.FullName, True)
    End Sub

    Private Function CSVPridajBlocekRiadokParameterUpper(ByVal Riadok As String, ByVal Poradie As Integer) As String
        ' Uppercasing lets record types and codes match regardless of case in the Select Case
        ' above; numeric fields parse the same either way.
        Return CSVPridajBlocekRiadokParameter(Riadok, Poradie).ToUpper()
    End Function

    Private Function CSVPridajBlocekRiadokParameter(ByVal Riadok As String, ByVal Poradie As Integer) As String
        ' Fields are tab-separated and counted from 0; an index past the last field throws
        ' IndexOutOfRangeException, which the callers either catch or let escape.
        Return Riadok.Split(Chr(9))(Poradie)
    End Function

    ''' <summary>
    ''' Uses the same two paths as CSVPridajBlocek and CSVJeKonzistentny, so all three must change
    ''' together if the journal location changes.
    ''' </summary>
    Private Sub CSVVymaz()
        Dim FileInfo1 As FileInfo = New FileInfo(IO.Path.Combine(Me.CestaHDD, "Journal\BussinessDay.csv"))
        Dim FileInfo2 As FileInfo = New FileInfo(IO.Path.Combine(Me.CestaHDD, "Journal\BussinessDayItems.csv"))

        Ostatne.StrToFile("", FileInfo1.FullName, False)
        Ostatne.StrToFile("", FileInfo2.FullName, False)
    End Sub

    ''' <summary>
    ''' Returns True only when the journal matches the device. There must be one header line per
    ''' receipt counted in TotalZaDenPocetBlockov, and each coded header's sum must equal the signed
    ''' total of its items. All header sums together must equal TotalZaDenObrat to 2 decimals. Any
    ''' missing file, read error or mismatch gives False.
    ''' </summary>
    Public Function CSVJeKonzistentny() As Boolean
        Dim FileInfo1 As FileInfo = New FileInfo(IO.Path.Combine(Me.CestaHDD, "Journal\BussinessDay.csv"))
        Dim FileInfo2 As FileInfo = New FileInfo(IO.Path.Combine(Me.CestaHDD, "Journal\BussinessDayItems.csv"))

        Dim PlatbySuma As Double = 0
        Dim PlatbaSumaPlatba As Double = 0
        Dim PlatbaSumaPlatbaBS2 As Double = 0

        Dim Riadky1() As String = {""}
        Dim Riadky2() As String = {""}

        Dim PlatbaPlatba As String = ""
        Dim PlatbaPlatbaBS As String = ""
        Dim PlatbaPlatbaMnozstvo As String = ""

        Dim Chyba As Boolean = False

        If Me.OK = False Then
            CSVJeKonzistentny = False
            Exit Function
        End If

        If FileInfo1.Exists = False Or FileInfo2.Exists = False Then
            Return False
        End If

        Try
            Riadky1 = File.ReadAllLines(FileInfo1.FullName) 'Kvoli poslednej prazdnej
            Riadky2 = File.ReadAllLines(FileInfo2.FullName)
        Catch ex As Exception
            Chyba = True
        End Try
        If Chyba = True Then
            CSVJeKonzistentny = False
            Exit Function
        End If

        ' ReadAllLines returns no empty entry after the final line break, so the count is the
        ' number of header lines written.
        If Riadky1.Length <> Me.TotalZaDenPocetBlockov Then
            Return False
        End If

        For Each Riadok As String In Riadky1
            Try
                ' Index 3 is the receipt sum and 15 the payment code in the header layout written
                ' by CSVPridajBlocek; a short or malformed line counts as sum 0 with no code.
                PlatbaSumaPlatba = Convert.ToDouble(Riadok.Split(";")(3).Replace("""", String.Empty), CultureInfo.InvariantCulture)
                PlatbaPlatba = Riadok.Split(";")(15).Replace("""", String.Empty)
            Catch ex As Exception
                PlatbaSumaPlatba = 0
                PlatbaPlatba = String.Empty
            End Try

            If String.IsNullOrEmpty(PlatbaPlatba) = False Then
                PlatbaSumaPlatbaBS2 = 0

                'Nasledne precita obsah druheho suboru a vyfiltruje z neho vsetky riadky, ktore v atribute "KOD" maju rovnaku hodnotu
                For Each Riadok2 As String In Riadky2
                    PlatbaPlatbaBS = Riadok2.Split(";")(0).Replace("""", String.Empty)
                    PlatbaPlatbaMnozstvo = Riadok2.Split(";")(1).Replace("""", String.Empty)

                    If PlatbaPlatba.Equals(PlatbaPlatbaBS) Then
                        Try
                            ' Column 1 holds the record type, or for PRIA rows the type joined
                            ' with its field 1. PRI, PRIRV, PRIAV1 and PRIA2 add column 3, PRIV,
                            ' PRIR, PRIA1 and PRIAV2 subtract it, and other types are ignored.
                            ' Example: PRI with 12.00 and PRIV with 2.00 under the same code total
                            ' 10, matching a header sum of 10.00.
                            Select Case PlatbaPlatbaMnozstvo
                                Case "PRI", "PRIRV", "PRIAV1", "PRIA2"
                                    PlatbaSumaPlatbaBS2 += Convert.ToDouble(Riadok2.Split(";")(3).Replace("""", String.Empty), CultureInfo.InvariantCulture)
                                Case "PRIV", "PRIR", "PRIA1", "PRIAV2"
                                    PlatbaSumaPlatbaBS2 -= Convert.ToDouble(Riadok2.Split(";")(3).Replace("""", String.Empty), CultureInfo.InvariantCulture)
                            End Select
                        Catch ex As Exception
                            PlatbaSumaPlatbaBS2 += 0
                        End Try
                    End If

                    ' Rounding to 6 decimals after every items line keeps binary floating-point
                    ' residue from building up before the exact comparison below.
                    PlatbaSumaPlatbaBS2 = Math.Round(PlatbaSumaPlatbaBS2, 6, MidpointRounding.AwayFromZero)
                Next
            End If

            If PlatbaSumaPlatba <> PlatbaSumaPlatbaBS2 Then
                Return False
            End If

            PlatbySuma += PlatbaSumaPlatba
        Next

        ' Both sides are rounded to 2 decimals by Ostatne.Round before comparing, so differences
        ' below a cent do not fail the check.
        If Ostatne.Round(PlatbySuma, 2) <> Ostatne.Round(Me.TotalZaDenObrat, 2) Then
            Return False
        End If

        Return True
    End Function

    ''' <summary>
    ''' Requests inspection value 1 from the device and parses the second tab-separated field of the
    ''' reply. A nonzero SendCommand code is returned unchanged. Otherwise 0 means parsed and -1
    ''' means not parsed, in which case TryParse has set the ByRef value to 0 rather than the preset
    ''' -1.
    ''' </summary>
    Public Function GetInspectionBatteryMonitoredValue(ByRef p_inspectionBatteryMonitoredValue As Integer) As Integer
        Dim l_params As Integer = 1
        Dim l_buffer As String = String.Empty

        Dim l_commandReturnCode As Integer = SendCommand("getInspectionRequest", l_params.ToString, l_buffer)

        If l_commandReturnCode Then
            Return l_commandReturnCode
        End If

        p_inspectionBatteryMonitoredValue = -1

        If Integer.TryParse(l_buffer.Split(Chr(9))(1), p_inspectionBatteryMonitoredValue) = False Then
            Return -1
        End If

        Return 0
    End Function

    ''' <summary>
    ''' Reads one fiscal-memory table row: table 5 for DenneUzavierky and 2 for Hlavicky, sent as
    ''' table number and row joined by a tab. Any nonzero device code returns False and leaves
    ''' Navrat untouched; on success Navrat gets the second tab-separated field of the reply.
    ''' </summary>
    Private Function GetFiscalMemoryTableRecords(ByVal Typ As eFiscalMemoryTabulkaTyp, ByVal Riadok As Integer, ByRef Navrat As String) As Boolean
        Dim lErrorCode As Integer = 0
        Dim lBuffer As String = String.Empty

        Dim TypCislo As Integer

        Select Case Typ
            Case eFiscalMemoryTabulkaTyp.DenneUzavierky
                TypCislo = 5
            Case eFiscalMemoryTabulkaTyp.Hlavicky
                TypCislo = 2
            Case Else
                TypCislo = String.Empty
        End Select

        lErrorCode = Me.SendCommand("getFMTableRecord", TypCislo & Chr(9) & Riadok.ToString, lBuffer)
        If lErrorCode <> 0 Then Return (lErrorCode = 0)

        Navrat = lBuffer.Split(Chr(9))(1)

        Return True
    End Function

#Region "Fiskalna pamet"

#Region "Spolocne"

    ''' <summary>
    ''' Builds header text from fiscal-memory Hlavicky row 1. It keeps the last non-empty
    ''' NUL-separated segment of the reply, takes its semicolon fields 7 to 16, and joins the
    ''' non-empty ones with NUL, so fields A, empty, B give A NUL B. A failed read or empty reply
    ''' yields an empty string.
    ''' </summary>
    Private Function HlavickaFiscalMemory() As String
        Dim tmp As String
        Dim h1 As String = String.Empty
        Dim h2 As String = String.Empty
        Dim lBuffer As String = String.Empty

        If GetFiscalMemoryTableRecords(eFiscalMemoryTabulkaTyp.Hlavicky, 1, lBuffer) = False Then
            Return h2
        End If

        For Each tmp2 As String In lBuffer.Split(Chr(0))
            tmp2 = tmp2.Replace(Chr(0), "")
            If tmp2.Length > 0 Then h1 = tmp2
        Next

        If h1.Length = 0 Then
            Return h2
        End If

        For ii As Integer = 7 To 16
            tmp = UzavierkaIntervalovaSubor_ToString(h1, ii)
            If String.IsNullOrEmpty(tmp) = False Then
                h2 += tmp & Chr(0)
            End If
        Next

        h2 = h2.TrimEnd(Chr(0))

        Return h2
    End Function

    ''' <summary>
    ''' Returns field 2 of the last non-empty CRLF-separated line as an integer. Empty input, no
    ''' such line or an unparseable field all give 0. Lone CR or LF characters are removed before
    ''' deciding whether a line is empty.
    ''' </summary>
    Private Function UzavierkaIntervalovaSubor_PoslednaUlozenaUzavierka(ByVal Obsah As String) As Integer
        Dim Riadky() As String
        Dim Posledny As String = String.Empty

        If Obsah.Length = 0 Then Return 0

        Riadky = Obsah.Split(New String() {vbCrLf}, StringSplitOptions.None)

        For Each S As String In Riadky
            S = S.Replace(vbCr, "").Replace(vbLf, "")
            If S.Length > 0 Then Posledny = S
        Next

        If Posledny.Length = 0 Then Return 0

        Return UzavierkaIntervalovaSubor_ToInteger(Posledny, 2)
    End Function

#End Region

    ''' <summary>
    ''' Returns field Pozicia of a semicolon-separated line, or an empty string when the line has
    ''' fewer fields.
    ''' </summary>
    Private Function UzavierkaIntervalovaSubor_ToString(ByVal Riadok As String, ByVal Pozicia As Integer) As String
        Dim Navrat As String = String.Empty

        Try
            Navrat = Riadok.Split(";")(Pozicia)
        Catch ex As Exception

        End Try

        Return Navrat
    End Function

    ''' <summary>
    ''' Parses with invariant culture, so the decimal separator is a dot; a missing or malformed
    ''' field gives 0, which callers cannot tell from a real zero.
    ''' </summary>
    Private Function UzavierkaIntervalovaSubor_ToDecimal(ByVal Riadok As String, ByVal Pozicia As Integer) As Decimal
        Dim h As Decimal
        Dim Chyba As Boolean = False

        Try
            h = Convert.ToDecimal(Riadok.Split(";")(Pozicia), CultureInfo.InvariantCulture)
        Catch ex As Exception
            Chyba = True
        End Try

        If Chyba Then Return 0

        Return h
    End Function

    ''' <summary>
    ''' Same rules as the decimal version: invariant culture, and 0 for a missing or malformed
    ''' field.
    ''' </summary>
    Private Function UzavierkaIntervalovaSubor_ToInteger(ByVal Riadok As String, ByVal Pozicia As Integer) As Integer
        Dim h As Integer
        Dim Chyba As Boolean = False

        Try
            h = Convert.ToInt32(Riadok.Split(";")(Pozicia), CultureInfo.InvariantCulture)
        Catch ex As Exception
            Chyba = True
        End Try

        If Chyba Then Return 0

        Return h
    End Function

    Private Function UzavierkaIntervalovaSubor_ToDate(ByVal Riadok As String, ByVal Pozicia As Integer) As Date
        Dim h As Date
        Dim s As String
        Dim Chyba As Boolean = False

        Try
            s = Riadok.Split(";")(Pozicia)
            ' The DDMMYYYY field is rearranged into yyyy-MM-ddT00:00:00 so parsing does not depend
            ' on the culture's day and month order; the numeric format strings do not change
            ' string arguments, whose lengths are already fixed by Substring.
            s = String.Format("{0:0000}-{1:00}-{2:00}T00:00:00", s.Substring(4, 4), s.Substring(2, 2), s.Substring(0, 2))
            h = Convert.ToDateTime(s)
        Catch ex As Exception
            Chyba = True
        End Try

        ' Nothing for a Date is DateTime.MinValue, so a bad field comes back as that value rather
        ' than as an error.
        If Chyba Then Return Nothing

        Return h
    End Function

#End Region

End Class
End Namespace
