' Builds per-card stock-balance rows for one month of the open accounting year, limited to cards
' whose catalog item has a DSN rate. Vytvor runs two grouped XPView queries that share one
' dictionary keyed by catalog Oid and card number. The first query creates a row per card with its
' opening balance, and the second fills in receipts and issues from delivery-note sales items.
' DsnSumarRiadok then derives the closing balance and converts each count into kilograms or
' litres.
Imports System.Collections.Generic
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

''' <summary>
''' Pomocná trieda, ktorá vypočíta zostatky skladových kariet v zadanom mesiaci.
''' </summary>
Public Class DsnSumar

    ''' <summary>
    ''' Vytvorí zoznam riadkov výkazu DSN.
    ''' </summary>
    ''' <param name="uow">Session, v ktorej sa budú spracovávané dáta</param>
    ''' <returns>Vráti zoznam objektov výpočtu zostatkov kariet.</returns>
    Public Shared Function Vytvor(uow As UnitOfWorkEcoSun, rok As Integer, mesiac As Integer) As List(Of DsnSumarRiadok)
        ' The month range is half-open: from the first day up to, but not including, the first day
        ' of the next month.
        If (mesiac < 1) OrElse (mesiac > 12) Then Throw New ArgumentOutOfRangeException("mesiac")
        Dim odDatum As DateTime = New DateTime(rok, mesiac, 1)
        Dim doDatum As DateTime = odDatum.AddMonths(1)
        Dim obdobie As Integer

        Dim rot As AppRok = uow.AplikaciaData.ROT.AppRok
        ' The start must map to a period of the open year, and the month's last day must not fall
        ' after the year's end.
        If (Not rot.TryObdobieZDatumu(odDatum, obdobie)) OrElse (doDatum.AddDays(-1) > rot.RokuKoniec.Date) Then
            Throw New ArgumentException("Vybraný mesiac nepatrí do otvoreného účtovného roka.")
        End If

        Dim dict As New Dictionary(Of Tuple(Of Guid, String), DsnSumarRiadok)
        Using v As New XPView(uow, GetType(tKarta))
            ' Cards whose catalog has no DSN rate never reach the dictionary.
            v.Criteria = CriteriaOperator.Parse("Katalog.SadzbaDSN Is Not Null")
            PridajKluc(v, String.Empty)
            PridajSkupinu(v, "Nazov", "Katalog.Nazov")
            PridajSkupinu(v, "Kategoria", "Katalog.SadzbaDSN.Kod")
            PridajSkupinu(v, "MJ", "Katalog.SadzbaDSN.MJ")
            PridajSkupinu(v, "Objem", "Katalog.Objem")
            PridajSkupinu(v, "Hmotnost", "Katalog.Hmotnost")
            ' The opening balance is the previous period's closing column. For example, period 3
            ' sums Stav02.
            v.Properties.Add(New ViewProperty("PocStav", SortDirection.None, $"Sum([Stav{obdobie - 1:D2}])", False, True))

            For Each zaznam As ViewRecord In v
                ' MJ code 1 means kilograms and selects Hmotnost as the amount per unit. Any other
                ' code means litres and selects Objem.
                Dim jeKg As Boolean = (CInt(zaznam("MJ")) = 1)
                dict(Kluc(zaznam)) = New DsnSumarRiadok With {
                    .CisloKarty = Convert.ToString(zaznam("CisloKarty")),
                    .Nazov = Convert.ToString(zaznam("Nazov")),
                    .Kategoria = Convert.ToString(zaznam("Kategoria")),
                    .Jednotka = If(jeKg, "kg", "l"),
                    .MnozstvoNaMJ = Convert.ToDecimal(zaznam(If(jeKg, "Hmotnost", "Objem"))),
                    .PocStav = Convert.ToDecimal(zaznam("PocStav"))
                    }
            Next
        End Using

        ' This query counts only sales items on documents with DL set and dated within the month.
        Using v As New XPView(uow, GetType(SalesItem))
            v.Criteria = CriteriaOperator.Parse("SkladKarta.Katalog.SadzbaDSN Is Not Null And DokladFS.DL = True And DokladFS.Datum >= ? And DokladFS.Datum < ?", odDatum, doDatum)
            PridajKluc(v, "SkladKarta.")
            v.Properties.Add(New ViewProperty("Prijem", SortDirection.None, "Sum([Prijem_mj_SKL])", False, True))
            v.Properties.Add(New ViewProperty("Vydaj", SortDirection.None, "Sum([DSNVydajDanKs])", False, True))
            v.Properties.Add(New ViewProperty("VydajX", SortDirection.None, "Sum([DSNVydajMimoDaneKs])", False, True))

            For Each zaznam As ViewRecord In v
                ' Every key grouped here must already exist from the card query, otherwise the
                ' indexer throws KeyNotFoundException. Cards with no movement keep zero receipts
                ' and issues.
                Dim riadok As DsnSumarRiadok = dict(Kluc(zaznam))
                riadok.Prijem = Convert.ToDecimal(zaznam("Prijem"))
                riadok.Vydaj = Convert.ToDecimal(zaznam("Vydaj"))
                riadok.VydajX = Convert.ToDecimal(zaznam("VydajX"))
            Next
        End Using

        Return dict.Values.
            OrderBy(Function(x) x.Kategoria).
            ThenBy(Function(x) x.CisloKarty).
            ThenBy(Function(x) x.Nazov).
            ToList
    End Function

    ''' <summary>
    ''' The prefix lets the sales-item view reach the same card fields through SkladKarta, so both
    ''' views produce identical keys.
    ''' </summary>
    Private Shared Sub PridajKluc(view As XPView, prefix As String)
        PridajSkupinu(view, "KatalogOid", prefix & "Katalog.Oid")
        PridajSkupinu(view, "CisloKarty", prefix & "Cislo")
    End Sub

    ''' <summary>
    ''' Each property added here is both grouped and fetched, so every record represents one
    ''' distinct combination.
    ''' </summary>
    Private Shared Sub PridajSkupinu(view As XPView, nazov As String, vyraz As String)
        view.Properties.Add(New ViewProperty(nazov, SortDirection.None, vyraz, True, True))
    End Sub

    Private Shared Function Kluc(zaznam As ViewRecord) As Tuple(Of Guid, String)
        Return Tuple.Create(CType(zaznam("KatalogOid"), Guid), Convert.ToString(zaznam("CisloKarty")))
    End Function
End Class

''' <summary>
''' One output row holds unit counts and their per-unit amount.
''' </summary>
Public Class DsnSumarRiadok
    Public Property CisloKarty As String
    Public Property Nazov As String
    Public Property Kategoria As String
    Public Property Jednotka As String
    Public Property MnozstvoNaMJ As Decimal
    Public Property PocStav As Decimal
    Public Property Prijem As Decimal
    Public Property Vydaj As Decimal
    Public Property VydajX As Decimal

    Public ReadOnly Property Stav As Decimal
        Get
            ' Closing balance: opening 10, receipt 5, taxed issue 3 and untaxed issue 2 give 10.
            Return PocStav + Prijem - Vydaj - VydajX
        End Get
    End Property

    Public ReadOnly Property PocStavMnozstvo As Decimal
        Get
            ' Counts times the per-unit amount give kilograms or litres. For example, 10 pieces of
            ' 0.7 give 7.
            Return PocStav * MnozstvoNaMJ
        End Get
    End Property

    Public ReadOnly Property PrijemMnozstvo As Decimal
        Get
            Return Prijem * MnozstvoNaMJ
        End Get
    End Property

    Public ReadOnly Property VydajMnozstvo As Decimal
        Get
            Return Vydaj * MnozstvoNaMJ
        End Get
    End Property

    Public ReadOnly Property VydajXMnozstvo As Decimal
        Get
            Return VydajX * MnozstvoNaMJ
        End Get
    End Property

    Public ReadOnly Property StavMnozstvo As Decimal
        Get
            Return Stav * MnozstvoNaMJ
        End Get
    End Property
End Class
