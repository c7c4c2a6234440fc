' Loads stock cards that pass the analytics filter and computes a time-weighted average stock for
' each card from its daily net quantity changes. A second routine collects audit-log entries that
' are newer than a given day for a set of object Oids. Both routines split their Oid lists into
' blocks of 500 for IN criteria. The average-stock routine works in two passes: it first reads
' every card into a dictionary, then queries the movements for each block of cards and appends one
' average per card to data.PriemerneZasoby.
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports ObneDor.EcoSun.Data.Fenrevel.FenrevelTypy
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Data.Historia


Partial Public NotInheritable Class FenrevelAnalytikaNacitanie

    ''' <summary>
    ''' Each card is keyed by its own Oid, and Dictionary.Add throws if a card Oid repeats. Cards
    ''' are rejected when the product test fails, when the text "Cislo Nazov" does not contain
    ''' filter.Produkt, or when a non-empty warehouse set omits the card's warehouse.
    ''' </summary>
    Private Shared Async Function NacitajPriemerneZasobyAsync(uow As UnitOfWorkEcoSun, rok As AppRok, filter As FenrevelAnalytikaFilter, data As FenrevelAnalytikaData, token As Threading.CancellationToken) As Task
        Dim zasoby = New Dictionary(Of Guid, FenrevelAnalytikaZasobaRok)
        Using v = View(uow, GetType(tKartaSkladova), Nothing)
            For Each p In {"Oid", "Katalog.Oid", "Katalog.Cislo", "Nazov", "Katalog.MJ.Kod", "Sklad.Oid", "Stav00"}
                Pole(v, p, Nothing)
            Next
            ' Thirteen price columns, Cena00 to Cena12, are read from Katalog.CenaPriem00 to
            ' CenaPriem12. They fill zo.Ceny indices 0 to 12.
            For i As Integer = 0 To 12
                Pole(v, "Cena" & i.ToString("00"), "Katalog.CenaPriem" & i.ToString("00"))
            Next
            Await NacitajViewAsync(v, token)
            For Each r As ViewRecord In v
                Dim katCislo = ReadString(r, "Katalog.Cislo")
                Dim produkt = ProduktKluc(katCislo, ReadString(r, "Nazov"), ReadString(r, "Katalog.MJ.Kod"), ReadGuid(r, "Katalog.Oid"))
                If Not FenrevelAnalytikaVypocty.ZodpovedaProdukt(filter, ReadGuid(r, "Katalog.Oid"), produkt, ReadString(r, "Katalog.MJ.Kod")) Then Continue For
                If Not FenrevelAnalytikaTabulky.Obsahuje(katCislo & " " & ReadString(r, "Nazov"), filter.Produkt) Then Continue For
                If filter.SkladOids.Count > 0 AndAlso Not filter.SkladOids.Contains(ReadGuid(r, "Sklad.Oid")) Then Continue For
                Dim zo As New FenrevelAnalytikaZasobaRok With {
                    .KartaOid = ReadGuid(r, "Oid"),
                    .KatalogOid = ReadGuid(r, "Katalog.Oid"),
                    .ProduktKluc = produkt,
                    .MJ = ReadString(r, "Katalog.MJ.Kod"),
                    .SkladOid = ReadGuid(r, "Sklad.Oid"),
                    .PociatocnyStav = DecimalPole(r, "Stav00")
                }
                For ic As Integer = 0 To 12
                    zo.Ceny(ic) = DecimalPole(r, "Cena" & ic.ToString("00"))
                Next
                zasoby.Add(zo.KartaOid, zo)
            Next
        End Using
        Const blok As Integer = 500
        Dim karty = zasoby.Keys.ToArray()
        ' Karty keeps the dictionary key order, so the Skip and Take call for the query and the
        ' one in the later loop pick the same 500 cards.
        For j As Integer = 0 To karty.Length - 1 Step blok
            Dim zmeny = New Dictionary(Of Guid, List(Of FenrevelAnalytikaZmenaZasoby))
            Using pv As New XPView(uow, GetType(SalesItem))
                ' The upper bound is exclusive and equals the earlier of DatumDo and the year end,
                ' plus one day. For example, DatumDo of 15 March with a 31 December year end gives
                ' Datum < 16 March, so 15 March is included. Deleted items and deleted documents
                ' are excluded.
                pv.Criteria = CriteriaOperator.And(
                    New InOperator("SkladKarta.Oid", karty.Skip(j).Take(blok)),
                    CriteriaOperator.Parse(
                        "GCRecord Is Null And DokladFS.GCRecord Is Null And DokladFS.DL=True And DokladFS.Datum >= ? And DokladFS.Datum < ?",
                        rok.RokuZaciatok.Date, If(filter.DatumDo.Date < rok.RokuKoniec.Date, filter.DatumDo.Date, rok.RokuKoniec.Date).AddDays(1)))
                ' Karta and Datum are group-by properties. Each view row is therefore one card on
                ' one day, and Mnozstvo is that day's receipts minus issues.
                pv.Properties.Add(New ViewProperty("Karta", DevExpress.Xpo.SortDirection.None, "SkladKarta.Oid", True, True))
                pv.Properties.Add(New ViewProperty("Datum", DevExpress.Xpo.SortDirection.None, "DokladFS.Datum", True, True))
                Pole(pv, "Mnozstvo", "Sum(Prijem_mj - Vydaj_mj)")
                Await NacitajViewAsync(pv, token)
                For Each r As ViewRecord In pv
                    Dim karta = ReadGuid(r, "Karta")
                    If Not zmeny.ContainsKey(karta) Then zmeny(karta) = New List(Of FenrevelAnalytikaZmenaZasoby)
                    Dim l = zmeny(karta)
                    l.Add(New FenrevelAnalytikaZmenaZasoby With {.Datum = CDate(r("Datum")).Date, .Mnozstvo = DecimalPole(r, "Mnozstvo")})
                Next
            End Using
            For Each zo In karty.Skip(j).Take(blok)
                ' A card with no movements in the range gets an empty change list, so it still
                ' produces one average.
                data.PriemerneZasoby.Add(FenrevelAnalytikaEfektivnostZasob.CasovyPriemer(zasoby(zo), If(zmeny.ContainsKey(zo), zmeny(zo), New List(Of FenrevelAnalytikaZmenaZasoby)), rok, filter.DatumOd, filter.DatumDo))
            Next
        Next
    End Function

    ' História objednávok – auditné záznamy objednávkových kariet (tAuditLog -
    ' Zmena + ZmenenePolia), zoskupené podľa Oid objednávkovej karty. Štruktúra:
    ' Dictionary [ObjektOid -> poradie zmien].
    Private Shared Async Function AudityObjednavokAsync(uow As UnitOfWorkEcoSun, rok As String, ids As Guid(), kuDnu As Date, token As Threading.CancellationToken) As Task(Of Dictionary(Of Guid, List(Of AuditObjednavky)))
        Dim vysledok = New Dictionary(Of Guid, List(Of AuditObjednavky))
        Dim pocet = 0
        ' blokujeme IN-zoznam po 500
        For j As Integer = 0 To ids.Length - 1 Step 500
            ' Only entries for the given year are selected whose Datum falls on or after the day
            ' following kuDnu. Entries on kuDnu itself are skipped.
            Dim crit = CriteriaOperator.And(
                New InOperator("ObjektOid", ids.Skip(j).Take(500)),
                CriteriaOperator.Parse("Rok = ? And Datum >= ?", rok, kuDnu.Date.AddDays(1)))
            Using pv = View(uow, GetType(ObneDor.Fw.Data.tAuditLog), crit)
                For Each p In {"ObjektOid", "Datum", "Zmena", "ZmenenePolia"}
                    Pole(pv, p, Nothing)
                Next
                Await NacitajViewAsync(pv, token)
                For Each r As ViewRecord In pv
                    Dim oid = ReadGuid(r, "ObjektOid")
                    If Not vysledok.ContainsKey(oid) Then vysledok.Add(oid, New List(Of AuditObjednavky))
                    Dim co = vysledok(oid)
                    co.Add(New AuditObjednavky With {.Datum = CDate(r("Datum")), .Zmena = ReadString(r, "Zmena"), .Polia = ReadString(r, "ZmenenePolia")})
                    ' Pocet counts rows across all blocks, not per block. The exception is raised
                    ' once the total passes MaxPoloziek, and the rows already loaded are
                    ' discarded.
                    pocet += 1
                    ' strop počtu načítaných zmien
                    If pocet > MaxPoloziek Then Throw New InvalidOperationException("História objednávok má viac ako 500 000 zmien. Zúžte rozsah.")
                Next
            End Using
        Next
        ' The keys are copied with ToList so the dictionary can be assigned to during the loop.
        ' Each list is re-sorted newest first, and entries with equal dates keep the order in
        ' which they were loaded.
        For Each k In vysledok.Keys.ToList
            vysledok(k) = vysledok(k).OrderByDescending(Function(z) z.Datum).ToList
        Next
        Return vysledok
    End Function

End Class
