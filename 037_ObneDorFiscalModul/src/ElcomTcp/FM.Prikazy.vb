' Each printer-server operation is a small method that builds its request with Poziadavka and
' passes it to PosliPrikaz, usually with a timeout picked for that kind of operation (general,
' journal, journal records, export, fiscal memory, receipt, reset). The method returns
' PosliPrikaz's Boolean and fills its ByRef outputs from the reply elements it names. Parameters
' are name/value string pairs, amounts go through Suma, and flags go as "1"/"0". Multi-line
' replies have their line feeds turned into Chr(0). Claim and Release also depend on Pripojene and
' Zdielanie, which are set elsewhere in the class.
Imports System.Globalization

' Written for the build: the command layer of the ElcomTcp driver, which its slice calls and does
' not hold. Every command goes to FiServ as one XML request (<Request><Command>name</Command>
' <Parameter>value</Parameter>...</Request>) through PosliPrikaz, which reads the reply's <Code>
' and the elements the caller names. Dates travel as yyyy-MM-ddTHH:mm:ss, the form the driver's
' own date strings use; amounts with a dot.
Namespace ElcomTcp
Partial Public Class FM

    ''' <summary>
    ''' This one pattern formats every outgoing date and parses GetDate's reply exactly. A reply in
    ''' any other layout makes ParseExact throw a FormatException rather than return False.
    ''' </summary>
    Private Const FormatDatumu As String = "yyyy-MM-ddTHH:mm:ss"

    Private Shared Function Poziadavka(ByVal Prikaz As String, ByVal ParamArray Parametre() As String) As String
        Dim sb As New System.Text.StringBuilder("<?xml version=""1.0"" encoding=""utf-8""?><Request><Command>" & Prikaz & "</Command>")
        ' Parametre is read as alternating name and value, stepping by two up to Length-2. A
        ' trailing name without a value is dropped, and with no parameters the request holds only
        ' the command. Example: ("GetProperty","Name","DayOpened") adds <Name>DayOpened</Name>
        ' after the command.
        For i As Integer = 0 To Parametre.Length - 2 Step 2
            ' Only the value is escaped, so &, <, > and quotes in text become entities. Element
            ' names and Prikaz are inserted as they are.
            sb.AppendFormat("<{0}>{1}</{0}>", Parametre(i), Security.SecurityElement.Escape(Parametre(i + 1)))
        Next
        sb.Append("</Request>")
        Return sb.ToString
    End Function

    Private Shared Function Suma(ByVal Hodnota As Double) As String
        ' Always two decimals with a dot, whatever the current culture: 1234.5 becomes "1234.50"
        ' and -3 becomes "-3.00".
        Return Hodnota.ToString("0.00", CultureInfo.InvariantCulture)
    End Function

    Private Shared Function ZurnalNazov(ByVal Typ As eZurnalTyp) As String
        If Typ = eZurnalTyp.Binary Then Return "Binary" Else Return "Text"
    End Function

    ''' <summary>
    ''' Claims the printer for this connection. Without sharing the printer stays claimed between
    ''' operations, so only a forced claim (start, lost claim) is sent; with sharing every operation
    ''' claims it and releases it again.
    ''' </summary>
    Private Function Claim(ByVal Vynutit As Boolean) As Boolean
        If Not Pripojene Then Return False
        ' Without a connection nothing is sent and False is returned. Without sharing, an unforced
        ' claim reports success without a request.
        If Not Vynutit AndAlso Not Zdielanie Then Return True
        ' Calls that pass no timeout use PosliPrikaz's default for that parameter.
        Return PosliPrikaz(Poziadavka("Claim"))
    End Function

    Private Function Release(ByVal Vynutit As Boolean) As Boolean
        If Not Pripojene Then Return False
        ' Release follows Claim's rules, so an unforced Claim/Release pair around an operation
        ' costs two requests only when Zdielanie is set.
        If Not Vynutit AndAlso Not Zdielanie Then Return True
        Return PosliPrikaz(Poziadavka("Release"))
    End Function

    Private Function ReleaseWithForceReq() As Boolean
        ' Unlike Claim and Release, this checks neither Pripojene nor Zdielanie before sending.
        Return PosliPrikaz(Poziadavka("ReleaseWithForceRequest"))
    End Function

    Private Function Close() As Boolean
        Return PosliPrikaz(Poziadavka("Close"))
    End Function

    Private Function GetAccessState(ByRef Stav As String) As Boolean
        Return PosliPrikaz(Poziadavka("GetAccessState"), TimeOutVseobecny, "Value", Stav)
    End Function

    Private Function GetProperty(ByVal Nazov As String, ByRef Hodnota As String) As Boolean
        Return PosliPrikaz(Poziadavka("GetProperty", "Name", Nazov), TimeOutVseobecny, "Value", Hodnota)
    End Function

    Private Function SetProperty(ByVal Nazov As String, ByVal Hodnota As String) As Boolean
        Return PosliPrikaz(Poziadavka("SetProperty", "Name", Nazov, "Value", Hodnota))
    End Function

    Private Function GetAccumulator(ByVal Nazov As String, ByRef Hodnota As String) As Boolean
        Return PosliPrikaz(Poziadavka("GetAccumulator", "Name", Nazov), TimeOutVseobecny, "Value", Hodnota)
    End Function

    Private Function DayOpened() As Boolean
        Dim V As String = ""
        ' True only when the request succeeds and Value is exactly "1". A failed request and any
        ' other value both read as a closed day.
        Return GetProperty("DayOpened", V) AndAlso V = "1"
    End Function

    ''' <summary> An empty date (e.g. no day opened) comes back as Nothing with True. </summary>
    Private Function GetDate(ByVal Typ As eDatumTyp, ByRef Datum As Date) As Boolean
        ' Indexed by the eDatumTyp value, so the order must match the enum's members. PoslednaDU
        ' (3) sends "LastZReport", and an enum member beyond the fifth would throw
        ' IndexOutOfRangeException.
        Dim Nazov() As String = {"Current", "DayOpened", "Fiscalization", "LastZReport", "LastMasterReset"}
        Dim V As String = ""
        If Not PosliPrikaz(Poziadavka("GetDate", "Type", Nazov(Typ)), TimeOutVseobecny, "Value", V) Then Return False
        If String.IsNullOrEmpty(V) Then
            ' Date is a value type, so Nothing here is Date.MinValue; callers recognize "no date"
            ' by that value.
            Datum = Nothing
        Else
            Datum = Date.ParseExact(V, FormatDatumu, CultureInfo.InvariantCulture)
        End If
        Return True
    End Function

    Private Function SetDate(ByVal Datum As Date) As Boolean
        Return PosliPrikaz(Poziadavka("SetDate", "Value", Datum.ToString(FormatDatumu, CultureInfo.InvariantCulture)))
    End Function

    Private Function OpenDrawer(ByVal Cislo As Integer) As Boolean
        Return PosliPrikaz(Poziadavka("OpenDrawer", "Number", Cislo.ToString))
    End Function

    Private Function GetVatEntries(ByVal Skupina As Integer, ByRef Sadzba As String, ByRef Typ As String) As Boolean
        ' Rate and Type come back as raw reply text and are not parsed here.
        Return PosliPrikaz(Poziadavka("GetVatEntry", "Group", Skupina.ToString), TimeOutVseobecny, "Rate", Sadzba, "Type", Typ)
    End Function

    Private Function SetVatTable(ByVal Dan_A As Double, ByVal Dan_B As Double, ByVal Dan_C As Double) As Boolean
        Return PosliPrikaz(Poziadavka("SetVatTable", "Rate1", Suma(Dan_A), "Rate2", Suma(Dan_B), "Rate3", Suma(Dan_C)))
    End Function

    Private Function GetJournalStorageInfoLineCount(ByVal Typ As eZurnalTyp, ByRef Pocet As String) As Boolean
        ' This and the next method send the same request and differ only in the reply element they
        ' read, so getting both counts takes two round trips.
        Return PosliPrikaz(Poziadavka("GetJournalStorageInfo", "Journal", ZurnalNazov(Typ)), TimeOutJournal, "LineCount", Pocet)
    End Function

    Private Function GetJournalStorageInfoBusinessDayCount(ByVal Typ As eZurnalTyp, ByRef Pocet As String) As Boolean
        Return PosliPrikaz(Poziadavka("GetJournalStorageInfo", "Journal", ZurnalNazov(Typ)), TimeOutJournal, "BusinessDayCount", Pocet)
    End Function

    ''' <summary> Lines OdRiadku .. OdRiadku+Pocet-1 of the journal, records joined by Chr(0). </summary>
    Private Function GetJournalLines(ByVal Typ As eZurnalTyp, ByVal OdRiadku As Integer, ByVal Pocet As Integer, ByRef Data As String) As Boolean
        Dim V As String = ""
        ' Data is assigned only on success; on failure the caller's string keeps its previous
        ' value.
        If Not PosliPrikaz(Poziadavka("GetJournalLines", "Journal", ZurnalNazov(Typ), "From", OdRiadku.ToString, "Count", Pocet.ToString), TimeOutJournalRec, "Lines", V) Then Return False
        Data = V.Replace(vbLf, Chr(0))
        Return True
    End Function

    ''' <summary> All lines of one business day (1 = oldest kept) with its Z-report number. </summary>
    Private Function GetBusinessDayJournalLines(ByVal Typ As eZurnalTyp, ByVal Den As Integer, ByRef CisloDU As Integer, ByRef Hlavicka As String, ByRef Riadky As System.Text.StringBuilder) As Boolean
        Dim V As String = ""
        Dim DU As String = ""
        If Not PosliPrikaz(Poziadavka("GetBusinessDayJournalLines", "Journal", ZurnalNazov(Typ), "Day", Den.ToString), TimeOutJournalExport, "Lines", V, "ZReport", DU) Then Return False
        ' An empty ZReport text makes Convert.ToInt32 throw a FormatException instead of returning
        ' False.
        CisloDU = Convert.ToInt32(DU)
        ' This command gives no separate header, so Hlavicka is always cleared.
        Hlavicka = String.Empty
        ' Riadky is replaced by a new builder, so anything the caller passed in is discarded.
        Riadky = New System.Text.StringBuilder(V.Replace(vbLf, Chr(0)))
        Return True
    End Function

    Private Function ExportJournal(ByVal Typ As eZurnalTyp) As Boolean
        ' Only success matters here: no reply element is read, and the export gets the longest
        ' journal timeout.
        Return PosliPrikaz(Poziadavka("ExportJournal", "Journal", ZurnalNazov(Typ)), TimeOutJournalExport)
    End Function

    Private Function ClearJournal(ByVal Typ As eZurnalTyp) As Boolean
        Return PosliPrikaz(Poziadavka("ClearJournal", "Journal", ZurnalNazov(Typ)), TimeOutJournal)
    End Function

    ''' <summary> Journal line range of receipt Cislo printed on the given day. </summary>
    Private Function RetrieveRecBoundary(ByVal Rok As Integer, ByVal Mesiac As Integer, ByVal Den As Integer, ByVal Cislo As Integer, ByRef OdRiadku As String, ByRef PoRiadok As String) As Boolean
        ' Year, month and day form a midnight date, so the time part sent is always 00:00:00. An
        ' impossible combination such as month 13 throws in New Date before anything is sent. From
        ' and To come back as strings.
        Return PosliPrikaz(Poziadavka("RetrieveRecBoundary", "Date", New Date(Rok, Mesiac, Den).ToString(FormatDatumu, CultureInfo.InvariantCulture), "Number", Cislo.ToString), TimeOutJournal, "From", OdRiadku, "To", PoRiadok)
    End Function

    Private Function PrintJournalContent(ByVal OdRiadku As Integer, ByVal PoRiadok As Integer) As Boolean
        Return PosliPrikaz(Poziadavka("PrintJournalContent", "From", OdRiadku.ToString, "To", PoRiadok.ToString), TimeOutJournal)
    End Function

    ''' <summary> The document built from the FiscalReceipts templates (receipt or invoice payments). </summary>
    Private Function PrintFiscalReceipt(ByVal Doklad As String) As Boolean
        ' Doklad goes out without Poziadavka, so it must already be a complete request document.
        Return PosliPrikaz(Doklad, TimeOutParagon)
    End Function

    Private Function PrintSimpleInvoice(ByVal ID As String, ByVal Text As String, ByVal Hodnota As Double, ByVal Poznamka As String) As Boolean
        Return PosliPrikaz(Poziadavka("PrintSimpleInvoice", "ID", ID, "Text", Text, "Amount", Suma(Hodnota), "Note", Poznamka), TimeOutParagon)
    End Function

    Private Function PrintCashInReceipt(ByVal Hodnota As Double, ByVal Poznamka As String) As Boolean
        Return PosliPrikaz(Poziadavka("PrintCashInReceipt", "Amount", Suma(Hodnota), "Note", Poznamka), TimeOutParagon)
    End Function

    Private Function PrintNonFiscalReceipt(ByVal Text As String, ByVal Odstrihnut As Boolean) As Boolean
        Return PosliPrikaz(Poziadavka("PrintNonFiscalReceipt", "Text", Text, "Cut", If(Odstrihnut, "1", "0")), TimeOutParagon)
    End Function

    Private Function PrintXZReport(ByVal Typ As String, ByVal Poznamka As String) As Boolean
        ' Typ is sent exactly as the caller gives it, with no mapping here.
        Return PosliPrikaz(Poziadavka("PrintXZReport", "Type", Typ, "Note", Poznamka), TimeOutParagon)
    End Function

    Private Function PrintReport(ByVal Od As Date, ByVal Do_ As Date, ByVal Podrobna As Boolean, ByVal Poznamka As String) As Boolean
        ' Both bounds use the full date-time pattern, so the time of day of Od and Do_ travels
        ' too.
        Return PosliPrikaz(Poziadavka("PrintReport", "From", Od.ToString(FormatDatumu, CultureInfo.InvariantCulture), "To", Do_.ToString(FormatDatumu, CultureInfo.InvariantCulture), "Detailed", If(Podrobna, "1", "0"), "Note", Poznamka), TimeOutParagon)
    End Function

    Private Function GetTransactionStatus(ByVal ID As String, ByRef Stav As String) As Boolean
        Return PosliPrikaz(Poziadavka("GetTransactionStatus", "ID", ID), TimeOutVseobecny, "Value", Stav)
    End Function

    Private Function ResetPrinter() As Boolean
        ' The reset has its own timeout, separate from the general one.
        Return PosliPrikaz(Poziadavka("ResetPrinter"), TimeOutResetPrinter)
    End Function

    Private Function ImmediatelySound() As Boolean
        Return PosliPrikaz(Poziadavka("ImmediatelySound"))
    End Function

    Private Function DisplayText(ByVal Riadok1 As String, ByVal Riadok2 As String) As Boolean
        Return PosliPrikaz(Poziadavka("DisplayText", "Line1", Riadok1, "Line2", Riadok2))
    End Function

    Private Function DisplayDateTime() As Boolean
        Return PosliPrikaz(Poziadavka("DisplayDateTime"))
    End Function

    Private Function ClearDisplayAllRows() As Boolean
        Return PosliPrikaz(Poziadavka("ClearDisplay"))
    End Function

    Private Function BeginTraining() As Boolean
        Return PosliPrikaz(Poziadavka("BeginTraining"))
    End Function

    Private Function EndTraining() As Boolean
        Return PosliPrikaz(Poziadavka("EndTraining"))
    End Function

    ''' <summary> Stav "0" when no service request waits, else "1" with the request's name. </summary>
    Private Function GetInspectionRequest(ByRef Stav As String, ByRef Vyzadovanie As String) As Boolean
        Return PosliPrikaz(Poziadavka("GetInspectionRequest"), TimeOutVseobecny, "State", Stav, "Request", Vyzadovanie)
    End Function

    Private Function GetInspectionRequestDetail(ByVal Vyzadovanie As String, ByRef Popis As String, ByRef Zapisane As String) As Boolean
        Return PosliPrikaz(Poziadavka("GetInspectionRequestDetail", "Request", Vyzadovanie), TimeOutVseobecny, "Description", Popis, "Value", Zapisane)
    End Function

    Private Function AffirmInspectionRequest(ByVal Vyzadovanie As String) As Boolean
        Return PosliPrikaz(Poziadavka("AffirmInspectionRequest", "Request", Vyzadovanie))
    End Function

    Private Function ResetInspectionRequestScheduled(ByVal Datum As Date) As Boolean
        ' The request name is fixed; only the date varies, formatted like all other dates.
        Return PosliPrikaz(Poziadavka("ResetInspectionRequest", "Request", "FP_INSPRQ_SCHEDULED", "Value", Datum.ToString(FormatDatumu, CultureInfo.InvariantCulture)))
    End Function

    ''' <summary> Records Od .. Od+Pocet-1 of a fiscal memory table, semicolon fields, joined by Chr(0). </summary>
    Private Function GetFiscalMemoryTableRecords(ByVal Typ As eFiscalMemoryTabulkaTyp, ByVal Od As Integer, ByVal Pocet As Integer, ByRef Navrat As String) As Boolean
        Dim V As String = ""
        ' Every table type other than Hlavicky, DenneUzavierky included, is asked for as
        ' "ZReports".
        Dim Tabulka As String = If(Typ = eFiscalMemoryTabulkaTyp.Hlavicky, "Headers", "ZReports")
        If Not PosliPrikaz(Poziadavka("GetFiscalMemoryTableRecords", "Table", Tabulka, "From", Od.ToString, "Count", Pocet.ToString), TimeOutFiscalMemoryTable, "Records", V) Then Return False
        Navrat = V.Replace(vbLf, Chr(0))
        Return True
    End Function

    ''' <summary>
    ''' Header record 1 of the fiscal memory: its semicolon fields 7 to 16 (company lines) joined by
    ''' Chr(0), the same as the ElcomComm driver builds it.
    ''' </summary>
    Private Function HlavickaFiscalMemory() As String
        Dim Zaznam As String = String.Empty
        Dim Hlavicka As String = String.Empty
        If Not GetFiscalMemoryTableRecords(eFiscalMemoryTabulkaTyp.Hlavicky, 1, 1, Zaznam) Then Return Hlavicka
        ' Only one record is requested, so removing the Chr(0) separators leaves a single
        ' semicolon-separated line to split.
        Dim Polia() As String = Zaznam.Replace(Chr(0), "").Split(";"c)
        ' Field indexes start at zero. Math.Min keeps short records in range: with 12 fields, i
        ' runs 7 to 11, and with fewer than 8 fields the loop does not run.
        For i As Integer = 7 To Math.Min(16, Polia.Length - 1)
            ' Empty fields are skipped, so the joined header has no blank lines between company
            ' lines.
            If Polia(i).Length > 0 Then Hlavicka &= Polia(i) & Chr(0)
        Next
        ' The trailing separator is removed. A failed read also returns an empty string, the same
        ' as a header with no company lines.
        Return Hlavicka.TrimEnd(Chr(0))
    End Function

End Class
End Namespace
