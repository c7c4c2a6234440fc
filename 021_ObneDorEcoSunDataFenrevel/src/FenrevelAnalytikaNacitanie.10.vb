' Loads job plans and their posted revenue and cost totals into a shared analytics data object.
' NacitajPlanyZakaziekAsync checks the cutoff date and read permission, then reads the filtered
' plan headers once. After that it opens a separate unit of work for each fiscal year and sums
' journal entries for those headers. Headers must come first, because the per-year sums only query
' Oids already in data.PlanyZakaziek. The loaded flag and date are set only after every year
' succeeds.
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.EcoSun.Data

Partial Public NotInheritable Class FenrevelAnalytikaNacitanie

    Private Shared Async Function NacitajPlanyZakaziekAsync(ade As AplikaciaDataEcosun, f As FenrevelAnalytikaFilter, data As FenrevelAnalytikaData, token As Threading.CancellationToken, priebeh As IProgress(Of String)) As Task
        If f.DatumDo.Date > Microsoft.VisualBasic.Today Then Throw New ArgumentException("Celkový stav zákazky zvoľte najneskôr dnes.")
        If ade.AktualnyUzivatel.PristupAgendyCZV("Zákazky", Nothing, False) = eOpravnenieAgendaUzivatel.Bez_Opravnenia Then
            Throw New UnauthorizedAccessException("Celkové plány zákaziek vyžadujú právo na čítanie zákaziek.")
        End If
        ' The span runs from the earliest start of any main year to the filter date, so every year
        ' overlapping it is summed; the list's last entry supplies the unit of work for reading
        ' headers.
        Dim roky As IReadOnlyList(Of AppRok) = ade.ROTDict.RokyPretinajuceRozsah(ade.ROTDict.HlavneRoky.Values.Min(Function(x) x.RokuZaciatok), f.DatumDo)
        If roky.Count = 0 Then Throw New ArgumentException("Nie sú dostupné účtovné roky zákaziek.")
        Using uow As UnitOfWorkEcoSun = DatoveFunkcieEcosun.VytvorUOWPodlaRoka(ade, roky.Last.Rok, eAplikaciaTyp.ekonomSUN, "1")
            If uow Is Nothing Then Throw New InvalidOperationException("Kontext zákaziek nie je dostupný.")
            Await NacitajHlavickyPlanovAsync(uow, f, data, token)
        End Using
        For Each rok In roky
            token.ThrowIfCancellationRequested()
            If priebeh IsNot Nothing Then priebeh.Report($"Súhrn zákaziek PU za dostupný rok {rok.Rok}…")
            Using uow As UnitOfWorkEcoSun = DatoveFunkcieEcosun.VytvorUOWPodlaRoka(ade, rok.Rok, eAplikaciaTyp.ekonomSUN, "1")
                If uow Is Nothing Then Throw New InvalidOperationException($"Účtovný rok zákaziek nie je dostupný: {rok.Rok}")
                Await NacitajSuctyZakaziekAsync(uow, rok, f.DatumDo, data, token)
            End Using
            ' Coverage for a year ending after DatumDo is clipped to DatumDo, matching the bound
            ' used for that year's sums.
            data.PokrytieZakaziek.Add(New FenrevelAnalytikaPokrytie With {.Od = rok.RokuZaciatok.Date, .DoDna = If(rok.RokuKoniec.Date > f.DatumDo.Date, f.DatumDo.Date, rok.RokuKoniec.Date)})
        Next
        data.PlanyZakaziekNacitane = True : data.PlanyZakaziekDatum = f.DatumDo.Date
    End Function

    Private Shared Async Function NacitajHlavickyPlanovAsync(uow As UnitOfWorkEcoSun, f As FenrevelAnalytikaFilter, data As FenrevelAnalytikaData, token As Threading.CancellationToken) As Task
        Using v As XPView = View(uow, GetType(tPripad), Nothing)
            For Each nazovPola In {"Oid", "Cislo", "Popis", "HS.Oid", "HS.Cislo", "DatumOtvorenia", "Uzavrete", "VynosyPlan", "NakladyPlan"}
                Pole(v, nazovPola, Nothing)
            Next
            ' Stredisko joins the HS number and name with a space and treats nulls as empty, so a
            ' missing center gives a lone space, which is trimmed when stored.
            Pole(v, "Stredisko", "Concat(IsNull(HS.Cislo,''),' ',IsNull(HS.Nazov,''))")
            Await NacitajViewAsync(v, token)
            For Each zaz As ViewRecord In v
                Dim oid As Guid = ReadGuid(zaz, "Oid")
                ' An empty Oid set means no restriction; the text filters are matched by Obsahuje
                ' against number plus description and against the center text.
                If f.ZakazkaOids.Count > 0 AndAlso Not f.ZakazkaOids.Contains(oid) Then Continue For
                If Not FenrevelAnalytikaTabulky.Obsahuje($"{ReadString(zaz, "Cislo")} {ReadString(zaz, "Popis")}", f.Zakazka) Then Continue For
                If f.StrediskoOids.Count > 0 AndAlso Not f.StrediskoOids.Contains(ReadGuid(zaz, "HS.Oid")) Then Continue For
                If Not FenrevelAnalytikaTabulky.Obsahuje(ReadString(zaz, "Stredisko"), f.Stredisko) Then Continue For
                data.PlanyZakaziek.Add(New FenrevelAnalytikaPlanZakazky With {.Oid = oid, .Cislo = ReadString(zaz, "Cislo"), .Nazov = ReadString(zaz, "Popis"), .StrediskoOid = ReadGuid(zaz, "HS.Oid"),
                    .Stredisko = ReadString(zaz, "Stredisko").Trim, .DatumOtvorenia = PlatnyDatum(zaz, "DatumOtvorenia"), .Uzavrete = ReadBool(zaz, "Uzavrete"),
                    .VynosyPlan = DecimalPole(zaz, "VynosyPlan"), .NakladyPlan = DecimalPole(zaz, "NakladyPlan")})
                ' Checked after each add, so the load aborts when the 50,001st matching header
                ' arrives, leaving data partly filled.
                If data.PlanyZakaziek.Count > 50000 Then Throw New InvalidOperationException("Viac ako 50 000 zákaziek; zúžte zákazku / HS.")
            Next
        End Using
    End Function

    Private Shared Async Function NacitajSuctyZakaziekAsync(uow As UnitOfWorkEcoSun, rok As AppRok, kuDnu As Date, data As FenrevelAnalytikaData, token As Threading.CancellationToken) As Task
        Dim oids As Guid() = data.PlanyZakaziek.Select(Function(x) x.Oid).Distinct.ToArray
        ' This is the earlier of the year end and the cutoff; the criteria compare against the
        ' next day with "<", so entries on the bound day count whatever their time part.
        Dim kDenHorneMedze As Date = If(rok.RokuKoniec.Date > kuDnu.Date, kuDnu.Date, rok.RokuKoniec.Date)
        ' Oids are sent in batches of 500 to keep the IN list bounded; 1,200 Oids give batches of
        ' 500, 500 and 200.
        For offset As Integer = 0 To oids.Length - 1 Step 500
            ' Only periods 1 to 12 and account types 5 and 6 are summed.
            Dim krit As CriteriaOperator = CriteriaOperator.And(New InOperator("Zakazka.Oid", oids.Skip(offset).Take(500)),
                CriteriaOperator.Parse("Datum >= ? And Datum < ? And ObdobieMesiac Between(1,12) And Ucet.Typ In (?,?)",
                    rok.RokuZaciatok.Date, kDenHorneMedze.AddDays(1), 5, 6))
            Using v As XPView = View(uow, GetType(tDennik), krit)
                ' Grouping by Zakazka.Oid yields one row per job that has matching entries; jobs
                ' without entries get no sum row for that year.
                v.Properties.Add(New ViewProperty("Zakazka", SortDirection.None, "Zakazka.Oid", True, True))
                ' Revenue on type 6 is credit minus debit and cost on type 5 is debit minus
                ' credit, so both are positive on their normal balance side.
                Pole(v, "Vynosy", "Sum(Iif(Ucet.Typ=6,Dal-MaDat,0m))")
                Pole(v, "Naklady", "Sum(Iif(Ucet.Typ=5,MaDat-Dal,0m))")
                Pole(v, "Pocet", "Count()")
                Await NacitajViewAsync(v, token)
                For Each zaz As ViewRecord In v
                    data.SuctyZakaziek.Add(New FenrevelAnalytikaSucetZakazky With {.ZakazkaOid = ReadGuid(zaz, "Zakazka"), .Rok = rok.Rok, .Od = rok.RokuZaciatok.Date,
                        .DoDna = kDenHorneMedze, .Vynosy = DecimalPole(zaz, "Vynosy"), .Naklady = DecimalPole(zaz, "Naklady"), .Polozky = CInt(zaz("Pocet"))})
                Next
            End Using
        Next
    End Function

End Class
