' Loads the stock position of each stock card as of the filter's end date into the shared data
' object, making three passes over the same unit of work. The first pass reads card, catalog and
' warehouse details with the period's average price, and records each catalog's previous-period
' balance and price. The second sums this period's receipts per catalog and combines them with
' those figures into a daily price. The third adds net movements up to the date onto each card's
' balance. Each pass uses the collections built before it, so the passes must run in this order.
Imports System.Globalization
Imports System.Threading
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports DevExpress.Xpo.DB
Imports ObneDor.Fw.Base

Partial Public NotInheritable Class FenrevelAnalytikaNacitanie

    Private Shared Async Function NacitajZasobyAsync(uow As UnitOfWorkEcoSun, rok As AppRok, data As FenrevelAnalytikaData, token As CancellationToken) As Task
        Dim datum = data.DatumDo.Date
        If datum > Today() Then
            Throw New ArgumentException("Stav zásob vyberte najneskôr k dnešnému dňu.")
        End If
        If Not rok.ObsahujeDatum(datum) Then
            Throw New ArgumentException("Pre dátum stavu zásob nie je dostupný hospodársky rok.")
        End If
        Dim pouziteObdobie = rok.ObdobieZDatumu(datum)
        If pouziteObdobie > 12 Then
            Throw New ArgumentException("Ocenenie zásob podporuje najviac 12 období hospodárskeho roka.")
        End If

        ' The period number picks the catalog columns. For period 3 the price comes from
        ' Katalog.CenaPriem03, and the previous-period figures come from Katalog.Stav02 and
        ' Katalog.CenaPriem02. For period 1 the previous columns end in 00.
        Dim pouziteCeny = $"Katalog.CenaPriem{pouziteObdobie.ToString("00", CultureInfo.InvariantCulture)}"

        '-------------------------------------------------------------------------------------
        Dim reportDataNaSkladeSadzba = New Dictionary(Of Guid, Tuple(Of Decimal, Decimal))
        ' The view has no criteria, so every card is read. Stav starts from the Stav00 column and
        ' is raised later by the movement pass at the end of the method.
        Using pohlad = View(uow, GetType(tKartaSkladova), Nothing)
            Call Pole(pohlad, "Oid", Nothing)
            Call Pole(pohlad, "Cislo", Nothing)
            Call Pole(pohlad, "Nazov", Nothing)
            Call Pole(pohlad, "Katalog.Oid", Nothing)
            Call Pole(pohlad, "Katalog.Cislo", Nothing)
            Call Pole(pohlad, "Katalog.MJ.Kod", Nothing)
            Call Pole(pohlad, "Sklad.Oid", Nothing)
            Call Pole(pohlad, "Sklad.Cislo", Nothing)
            Call Pole(pohlad, "Sklad.Nazov", Nothing)
            Call Pole(pohlad, "Stav", "Stav00")
            Call Pole(pohlad, "Cena", pouziteCeny)
            Call Pole(pohlad, "StavPred", $"Katalog.Stav{(pouziteObdobie - 1).ToString("00", CultureInfo.InvariantCulture)}")
            Call Pole(pohlad, "CenaPred", $"Katalog.CenaPriem{(pouziteObdobie - 1).ToString("00", CultureInfo.InvariantCulture)}")
            Await NacitajViewAsync(pohlad, token)
            For Each record As ViewRecord In pohlad
                Dim obal = ReadString(record, "Katalog.Cislo")
                ' The catalog number is preferred as the product code, and the card's own number
                ' is used when that is blank.
                If String.IsNullOrWhiteSpace(obal) Then obal = ReadString(record, "Cislo")
                Dim mj = ReadString(record, "Katalog.MJ.Kod")
                Dim katalogOid = ReadGuid(record, "Katalog.Oid")
                ' Cards without a catalog get no previous-period rates, so the daily-price pass
                ' skips them. When several cards share a catalog, the last one read sets its
                ' entry.
                If katalogOid <> Guid.Empty Then
                    reportDataNaSkladeSadzba(katalogOid) = Tuple.Create(DecimalPole(record, "StavPred"), DecimalPole(record, "CenaPred"))
                End If
                data.Zasoby.Add(New FenrevelAnalytikaZasoba With {
                    .Rok = rok.Rok,
                    .Datum = datum,
                    .KartaOid = ReadGuid(record, "Oid"),
                    .Kod = obal,
                    .Produkt = ReadString(record, "Nazov"),
                    .MJ = mj,
                    .KatalogOid = ReadGuid(record, "Katalog.Oid"),
                    .ProduktKluc = ProduktKluc(obal, ReadString(record, "Nazov"), mj, ReadGuid(record, "Katalog.Oid")),
                    .SkladOid = ReadGuid(record, "Sklad.Oid"),
                    .Sklad = $"{ReadString(record, "Sklad.Cislo")} {ReadString(record, "Sklad.Nazov")}".Trim,
                    .Stav = DecimalPole(record, "Stav"),
                    .Cena = DecimalPole(record, "Cena"),
                    .ObdobieCeny = pouziteObdobie
                })
            Next
        End Using
        '-------------------------------------------------------------------------------------
        Dim reportDataNaSkladePrijemVydajKO = New Dictionary(Of Guid, Tuple(Of Decimal, Decimal))
        Dim katalogOids = reportDataNaSkladeSadzba.Keys.ToArray
        ' Catalog Oids are queried in batches of 500. For example, 1200 keys give offsets 0, 500
        ' and 1000, with 200 in the last batch. With no keys the loop does not run.
        For offset = 0 To katalogOids.Length - 1 Step 500
            Using pohlad = New XPView(uow, GetType(SalesItem))
                ' Only lines that are not deleted (GCRecord null) on documents with DL set are
                ' counted. They must be dated from the start of the current period through the
                ' whole chosen day, and be of movement type PE, or PI when the document type's
                ' PIOP flag is set.
                pohlad.Criteria = CriteriaOperator.And(
                    New InOperator("SkladKarta.Katalog.Oid", katalogOids.Skip(offset).Take(500)),
                    CriteriaOperator.Parse("GCRecord Is Null And DokladFS.GCRecord Is Null And DokladFS.DL=True And DokladFS.Datum >= ? And DokladFS.Datum < ? And (DokladFS.Tpoh=? Or (DokladFS.Tpoh=? And DokladFS.Typ.TypPohybu.PIOP=True))", rok.ZaciatokObdobia(pouziteObdobie), datum.AddDays(1), MovementType.PE, MovementType.PI)
                )
                ' Grouping on the catalog Oid gives one row per catalog. Each row sums the
                ' received quantity and the value, which is quantity times unit price plus ON1 and
                ' ON2.
                pohlad.Properties.Add(New ViewProperty("Katalog", SortDirection.None, "SkladKarta.Katalog.Oid", True, True))
                Call Pole(pohlad, "Mnozstvo", "Sum(Prijem_mj)")
                Call Pole(pohlad, "Hodnota", "Sum(Prijem_mj * Cena_mj + ON1 + ON2)")
                Await NacitajViewAsync(pohlad, token)
                For Each record As ViewRecord In pohlad
                    reportDataNaSkladePrijemVydajKO(ReadGuid(record, "Katalog")) = Tuple.Create(DecimalPole(record, "Mnozstvo"), DecimalPole(record, "Hodnota"))
                Next
            End Using
        Next
        ' The Rok filter restricts this pass to items of this year. A catalog with no receipts in
        ' the period is passed zero quantity and zero value.
        For Each zasoba In data.Zasoby.Where(Function(z) z.Rok = rok.Rok AndAlso reportDataNaSkladeSadzba.ContainsKey(z.KatalogOid))
            Dim sadzby = reportDataNaSkladeSadzba(zasoba.KatalogOid)
            Dim prijemVydajKO = If(reportDataNaSkladePrijemVydajKO.ContainsKey(zasoba.KatalogOid), reportDataNaSkladePrijemVydajKO(zasoba.KatalogOid), Tuple.Create(0D, 0D))
            zasoba.CenaDenna = FenrevelAnalytikaPlanZasobDen.CenaKuDnu(sadzby.Item1, sadzby.Item2, prijemVydajKO.Item1, prijemVydajKO.Item2)
        Next
        '-------------------------------------------------------------------------------------
        Dim reportData = data.Zasoby.Where(Function(z) z.Rok = rok.Rok).ToDictionary(Function(z) z.KartaOid)
        Dim kartaOids = reportData.Keys.ToArray
        For offset = 0 To kartaOids.Length - 1 Step 500
            Using pohlad = New XPView(uow, GetType(SalesItem))
                pohlad.Criteria = CriteriaOperator.And(
                    New InOperator("SkladKarta.Oid", kartaOids.Skip(offset).Take(500)),
                    CriteriaOperator.Parse("GCRecord Is Null And DokladFS.GCRecord Is Null And DokladFS.DL = True And DokladFS.Datum < ?", datum.AddDays(1))
                )
                pohlad.Properties.Add(New ViewProperty("Karta", SortDirection.None, "SkladKarta.Oid", True, True))
                Call Pole(pohlad, "Mnozstvo", "Sum(Prijem_mj - Vydaj_mj)")
                Await NacitajViewAsync(pohlad, token)
                For Each record As ViewRecord In pohlad
                    ' The query is limited to keys of reportData, so every returned card is found
                    ' here.
                    Dim zasoba = reportData(ReadGuid(record, "Karta"))
                    zasoba.Stav += DecimalPole(record, "Mnozstvo")
                Next
            End Using
        Next
    End Function

End Class
