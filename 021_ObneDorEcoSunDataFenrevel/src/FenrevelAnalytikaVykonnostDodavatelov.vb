''' <summary>
''' Dva samostatné prehľady: doručenie položiek vystavených objednávok a vratky a evidované dodávateľské reklamácie fyzických príjmov.
''' </summary>
Public NotInheritable Class FenrevelAnalytikaVykonnostDodavatelov

    Private Sub New()
    End Sub

    Public Shared ReadOnly Property Zdroje() As FenrevelAnalytikaZdroj()
        Get
            Return New FenrevelAnalytikaZdroj() _
                                {
                                    FenrevelAnalytikaZdroj.ObjednavkyVystavene,
                                    FenrevelAnalytikaZdroj.PrijmyExterne,
                                    FenrevelAnalytikaZdroj.Nakup
                                }
        End Get
    End Property

    Public Shared Function JePohlad(p As FenrevelAnalytikaPohlad) As Boolean
        Return p = FenrevelAnalytikaPohlad.DodavateliaDodavky OrElse
                        p = FenrevelAnalytikaPohlad.DodavateliaKvalita
    End Function

    Private Shared Function DatumDb(d As Date?) As Object
        Return If(d.HasValue, CType(d.Value, Object), DBNull.Value)
    End Function

    Public Shared Function Vytvor(data As FenrevelAnalytikaData,
                                  f As FenrevelAnalytikaFilter,
                                  p As FenrevelAnalytikaPohlad) As FenrevelAnalytikaVysledok

        If Not data.VykonnostDodavatelovNacitana OrElse
                f.Zdroj <> FenrevelAnalytikaZdroj.PrijmyExterne Then
            Throw New ArgumentException("Načítajte hodnotenie dodávateľov zo zdroja externých príjmov; " &
                                        "ziskovosť sortimentu má samostatné prehľady.")
        End If

        If p = FenrevelAnalytikaPohlad.DodavateliaDodavky Then
            Return Dodavky(data, f)
        Else
            Return Kvalita(data, f)
        End If
    End Function

    ''' <summary>
    ''' Builds one row per issued-order item with a positive quantity and matches it to physical
    ''' receipt items that point back to that item through their item GUID.
    ''' </summary>
    Private Shared Function Dodavky(data As FenrevelAnalytikaData,
                                    f As FenrevelAnalytikaFilter) As FenrevelAnalytikaVysledok

        ' Arguments come in name/type pairs. Columns whose names start with an underscore carry
        ' catalog, product and unit keys next to the visible columns. The values passed to Pridaj
        ' below must follow this exact column order.
        Dim v = FenrevelAnalytikaTabulky.Vytvor(
            "Preukázané dodávky vystavených objednávok",
            "_KatalogOid", GetType(Guid), "_ProduktKluc", GetType(String), "_MJ", GetType(String),
            "Skupina", GetType(String), "Dodávateľ", GetType(String),
            "Objednávka", GetType(String), "Objednané dňa", GetType(Date),
            "Termín dodania", GetType(Date), "MJ", GetType(String),
            "Objednané", GetType(Decimal),
            "Prijaté podľa väzieb PE / DL", GetType(Decimal),
            "Zostáva podľa PE / DL", GetType(Decimal),
            "Vybavenie %", GetType(Decimal),
            "Prvé prijatie", GetType(Date),
            "Prvé úplné množstvo", GetType(Date),
            "Dni do prvého príjmu", GetType(Integer),
            "Dni do úplného množstva", GetType(Integer),
            "Omeškanie dní", GetType(Integer),
            "Príjmové doklady", GetType(Integer), "Stav", GetType(String))

        ' Keeps receipt items from PrijmyExterne documents that are flagged DL and dated on or
        ' before the DodavateliaKuDnu cutoff. The lookup is keyed by PolozkaOPFOid, so each order
        ' item finds its receipts by its own Oid. An Oid with no receipts gets an empty sequence.
        Dim riadky = data.Polozky _
            .Where(Function(x) x.Doklad.Zdroj = FenrevelAnalytikaZdroj.PrijmyExterne AndAlso
                                x.Doklad.DL AndAlso
                                x.Doklad.Datum.[Date] <= data.DodavateliaKuDnu.Date) _
            .ToLookup(Function(x) x.PolozkaOPFOid)

        ' Order items come from the same filter switched to ObjednavkyVystavene. Skipping zero and
        ' negative quantities keeps the completion test and the percentage away from a zero or
        ' negative target.
        For Each p In FenrevelAnalytikaVypocty.Vyber(data, f.PreZdroj(FenrevelAnalytikaZdroj.ObjednavkyVystavene)) _
                                  .Where(Function(x) x.Mnozstvo > 0D)
            ' A linked receipt counts only if its product key, unit and supplier key also match
            ' the order item. Sorting by receipt date gives a chronological list for the status
            ' and detail rows.
            Dim dostupne = riadky(p.Oid) _
                   .Where(Function(x)
                              Return x.ProduktKluc = p.ProduktKluc AndAlso
                                    x.MJ = p.MJ AndAlso
                                    x.Doklad.PartnerKluc = p.Doklad.PartnerKluc
                          End Function) _
                   .OrderBy(Function(x) x.Doklad.Datum) _
                   .ToList()
            ' This is the net received quantity: negative receipt lines (returns) reduce it.
            Dim prijate = dostupne.Sum(Function(x) x.Mnozstvo)
            ' Only positive receipt lines are taken, so a return on its own never counts as a
            ' first delivery.
            Dim prvePrijatie = dostupne _
                    .Where(Function(x) x.Mnozstvo > 0D) _
                    .Select(Function(x) x.Doklad.Datum.[Date]) _
                    .ToList()
            Dim prveDoplnenie = If(prvePrijatie.Count > 0, prvePrijatie.Min(), CType(Nothing, Date?))
            Dim prvyUplny As Date? = Nothing
            Dim kumulativneMnozstvo As Decimal = 0D
            ' Walks the receipts one day at a time with a running total. The first day the total
            ' reaches the ordered quantity becomes the first complete date. Example: ordered 10,
            ' with 6 on day 1, -2 on day 2 and 6 on day 3, gives totals 6, 4 and 10, so day 3 is
            ' recorded.
            For Each g In dostupne _
                            .GroupBy(Function(x) x.Doklad.Datum.[Date]) _
                            .OrderBy(Function(x) x.Key)
                kumulativneMnozstvo = kumulativneMnozstvo + g.Sum(Function(x) x.Mnozstvo)
                ' Only the first crossing is kept. A later return that drops the total below the
                ' order again does not clear the date.
                If Not prvyUplny.HasValue AndAlso
                       kumulativneMnozstvo >= p.Mnozstvo Then
                    prvyUplny = g.Key
                End If
            Next
            Dim doklad = p.Doklad
            ' Counts days from the order date to the first positive receipt. The result is DBNull
            ' when nothing was received or the receipt predates the order, so a negative lead time
            ' is never shown. Example: ordered 1.3., first receipt 11.3., gives 10.
            Dim dniDoPrvehoPrijmu As Object =
                If(prveDoplnenie.HasValue AndAlso
                       prveDoplnenie.Value >= CType(doklad.Datum.Date, Date),
                   CType(CInt((prveDoplnenie.Value - doklad.Datum.Date).TotalDays), Object),
                   DBNull.Value)
            ' Applies the same rule to the date the full quantity was first reached.
            Dim dniDoUplnehoMnozstva As Object =
                If(prvyUplny.HasValue AndAlso
                       prvyUplny.Value >= CType(doklad.Datum.Date, Date),
                   CType(CInt((prvyUplny.Value - doklad.Datum.Date).TotalDays), Object),
                   DBNull.Value)
            ' Floored at zero, so an over-delivery shows nothing outstanding instead of a negative
            ' amount.
            Dim zostava = Math.Max(0D, p.Mnozstvo - prijate)
            Dim omeskanieDni As Object = DBNull.Value
            ' Delay is computed only when a due date exists. While quantity is outstanding it is
            ' measured to the cutoff. Otherwise it is measured to the first complete date, which
            ' then always has a value because the final running total equals prijate. Example: due
            ' 5.3., complete 9.3., gives 4; an early delivery is clamped to 0.
            If doklad.Termin.HasValue Then
                omeskanieDni = Math.Max(0I,
                                        CInt((If(zostava > 0D,
                                                 data.DodavateliaKuDnu.Date,
                                                 prvyUplny.GetValueOrDefault(data.DodavateliaKuDnu).Date) -
                                              doklad.Termin.Value.Date).TotalDays))
            End If

            Dim stav As String
            ' Status is checked in order: no linked receipt lines at all, then outstanding
            ' quantity, then fully received. Lines that net to zero or less still get the partial
            ' status.
            If dostupne.Count = 0 Then
                stav = "Bez dostupného položkového príjmu; ručné vybavenie nie je datované dodanie"
            ElseIf zostava > 0D Then
                stav = "Čiastočné dodanie / potreba po vratke"
            Else
                stav = "Množstvo prijaté podľa väzieb"
            End If
            ' The row key joins the document key and the order item Oid. The order item plus its
            ' matched receipts become the row's detail items. The last count is the number of
            ' distinct receipt documents.
            FenrevelAnalytikaTabulky.Pridaj(v, doklad.Kluc & "|" & p.Oid.ToString(),
                                       New FenrevelAnalytikaPolozka() {p}.Concat(dostupne),
                                       p.KatalogOid, p.ProduktKluc, p.MJ,
                                       p.Kod & " " & p.Produkt, doklad.Partner,
                                       doklad.Rok & " / " & doklad.Cislo, doklad.Datum,
                                       DatumDb(doklad.Termin), p.MJ, p.Mnozstvo,
                                       prijate, zostava,
                                       FenrevelAnalytikaTabulky.Db(
                                           FenrevelAnalytikaVypocty.Percento(prijate, p.Mnozstvo)),
                                       DatumDb(prveDoplnenie), DatumDb(prvyUplny),
                                       dniDoPrvehoPrijmu, dniDoUplnehoMnozstva,
                                       omeskanieDni, dostupne.Select(Function(x) x.Doklad.Kluc).Distinct().Count(),
                                       stav)
        Next

        ' Tags the quantity columns with a unit label in ExtendedProperties under "Jednotka".
        For Each pole As String In New String() {
            "Objednané",
            "Prijaté podľa väzieb PE / DL",
            "Zostáva podľa PE / DL"}
            v.Tabulka.Columns(pole).ExtendedProperties("Jednotka") = "Množstvo (MJ)"
        Next

        ' The note includes the cutoff date formatted as day.month.year.
        v.Poznamka = "Kohorta OV vzniknutých vo vybranom období, dostupné fyzické príjmy PE / DL sledované do " &
                     data.DodavateliaKuDnu.ToString("dd.MM.yyyy") & ". " &
                     "Množstvo a lehoty vychádzajú z položkového GUID PolozkaOPF a rovnakého dodávateľa/produktu/MJ, " &
                     "nie z plánovanej dodacej " &
                     "lehoty ani samotnej väzby hlavičky. FA nákupu nedvojí fyzické dodanie. " &
                     "Prvé úplné množstvo je prvé dosiahnutie objednaného množstva, neskoršia vratka môže znova " &
                     "vytvoriť zostatok. " &
                     "Negatívne poradie dátumov má neurčenú lehotu. " &
                     "Neprístupné alebo ručne vybavené doklady sa neprehlasujú za preukázané dodanie. " &
                     "Tento prehľad hodnotí dodávky dodávateľa a nie ziskovosť jeho predaného sortimentu."
        Return v
    End Function

    ''' <summary>
    ''' Builds one row per supplier, combining signed receipt quantities and values with supplier
    ''' complaints opened inside the filter period.
    ''' </summary>
    Private Shared Function Kvalita(data As FenrevelAnalytikaData,
                                    f As FenrevelAnalytikaFilter) As FenrevelAnalytikaVysledok

        Dim v = FenrevelAnalytikaTabulky.Vytvor(
            "Vratky príjmov a evidované dodávateľské reklamácie",
            "Skupina", GetType(String), "MJ príjmov", GetType(String),
            "Kladné fyzické príjmy", GetType(Decimal),
            "Vratkové množstvo príjmov", GetType(Decimal),
            "Vratky / kladné príjmy %", GetType(Decimal),
            "Hodnota kladných príjmov", GetType(Decimal),
            "Hodnota vratkových príjmov", GetType(Decimal),
            "Príjmové doklady", GetType(Integer),
            "Dodávateľské reklamácie", GetType(Integer),
            "Neuzavreté k dátumu", GetType(Integer),
            "Priemerné dni uzavretia", GetType(Decimal),
            "Dátované uzavretia", GetType(Integer),
            "Kvalita reklamácií", GetType(String))
        ' This column is added after creation, so it sits last and is filled separately after
        ' Pridaj.
        v.Tabulka.Columns.Add("Reklamácie s neistým stavom", GetType(Integer))
        ' The load date is used as the reference day when it has been set (year after 1900).
        ' Otherwise the system date is used.
        Dim dnes = If(data.NacitaneKedy.Year > 1900, data.NacitaneKedy.Date, Today)
        ' Selects the receipt items chosen by the filter with the source set to PrijmyExterne.
        Dim prijmy = FenrevelAnalytikaVypocty.Vyber(data, f.PreZdroj(FenrevelAnalytikaZdroj.PrijmyExterne))
        ' Keeps complaints opened between DatumOd and DatumDo inclusive. An empty PartnerKluce
        ' list admits every supplier key, and the partner name must also pass Obsahuje. Results
        ' are grouped by supplier key.
        Dim reklamacieDodavatela = data.DodavatelskeReklamacie _
            .Where(Function(x) x.Otvorenie.Date >= f.DatumOd.Date AndAlso
                                x.Otvorenie.Date <= f.DatumDo.Date AndAlso
                                (f.PartnerKluce.Count = 0 OrElse f.PartnerKluce.Contains(x.PartnerKluc)) AndAlso
                                FenrevelAnalytikaTabulky.Obsahuje(x.Partner, f.Partner)) _
                                    .ToLookup(Function(x) x.PartnerKluc)
        ' True when any product, warehouse, cost-centre, order, unit, catalog or document filter
        ' is set. Complaints exist only per supplier, so under such a filter they are treated as
        ' unattributable: suppliers with only complaints are dropped and complaint figures become
        ' DBNull.
        Dim zavereneIdentifikovatelne = Not String.IsNullOrWhiteSpace(
            f.Produkt & f.Sklad & f.Stredisko & f.Zakazka & f.MJ) OrElse
            f.KatalogOid <> Guid.Empty OrElse
            f.KatalogOids.Count > 0 OrElse
                                    f.ProduktoveKluce.Count > 0 OrElse
                                    f.SkladOids.Count > 0 OrElse
                                    f.StrediskoOids.Count > 0 OrElse
                                    f.ZakazkaOids.Count > 0 OrElse
            f.DokladKluce.Count > 0
        Dim prijmyPodlaPartnera = prijmy.ToLookup(Function(x) x.Doklad.PartnerKluc)

        ' The supplier keys are every supplier with receipts, plus complaint-only suppliers when
        ' no item-level filter is active. Union removes keys present in both.
        For Each partnerKluc In prijmyPodlaPartnera _
                .Select(Function(g) g.Key) _
                .Union(If(zavereneIdentifikovatelne,
                          Enumerable.Empty(Of String)(),
                          reklamacieDodavatela.Select(Function(g) g.Key))) _
                .ToList()

            ' Both lookups return an empty sequence for a missing key, so a supplier may have
            ' receipts without complaints or the reverse.
            Dim prijmovePolozky = prijmyPodlaPartnera(partnerKluc).ToList()
            Dim reklamacieDodavatelaZaObdobie = reklamacieDodavatela(partnerKluc).ToList()
            ' Quantities and the return ratio are shown only when exactly one unit occurs, so
            ' amounts in different units are never added together.
            Dim mjDetaily = prijmovePolozky _
                .Select(Function(x) x.MJ) _
                .Distinct() _
                .ToList()
            Dim kladneMnozstvo = prijmovePolozky _
                .Where(Function(x) x.Mnozstvo > 0D) _
                .Sum(Function(x) x.Mnozstvo)
            ' Negative receipt lines are summed with their sign flipped, giving the returned
            ' amount as a positive number.
            Dim vratkoveMnozstvo = prijmovePolozky _
                .Where(Function(x) x.Mnozstvo < 0D) _
                .Sum(Function(x) -x.Mnozstvo)
            ' Counts complaints whose state at the reference day is contradictory. These are:
            ' flagged closed with no closing date, flagged open yet closed on or before the
            ' reference day (e.g. reopened), or closed before they were opened. The count fills
            ' the last column.
            Dim pocetNeuzavretaKDatumu = reklamacieDodavatelaZaObdobie.AsEnumerable.Count(
                Function(x) (x.AktualneUzavreta AndAlso
                             Not x.Uzavretie.HasValue) OrElse
                            (Not x.AktualneUzavreta AndAlso
                             x.Uzavretie.HasValue AndAlso
                             x.Uzavretie.Value.Date <= dnes) OrElse
                            (x.Uzavretie.HasValue AndAlso
                             x.Uzavretie.Value.Date < x.Otvorenie.Date))
            ' Keeps complaints that are currently closed, with a closing date no later than the
            ' period end and not before the opening. These feed the average closing time and the
            ' dated-closure count.
            Dim uzavreteDatovane = reklamacieDodavatelaZaObdobie _
                .Where(Function(x) x.AktualneUzavreta AndAlso
                                   x.Uzavretie.HasValue AndAlso
                                   x.Uzavretie.Value.Date <= f.DatumDo.Date AndAlso
                                   x.Uzavretie.Value.Date >= x.Otvorenie.Date) _
                .ToList()
            ' For a past period end, the open count is the total minus dated closures, but only
            ' when no complaint is contradictory; otherwise it is Nothing and shows as null. When
            ' the period ends on the reference day, the current open flag is counted directly.
            ' Example: 5 complaints, 3 dated closures, none contradictory, gives 2.
            Dim neurciteReklamacie = If(f.DatumDo.Date <> dnes,
                                          If(pocetNeuzavretaKDatumu <= 0,
                                           reklamacieDodavatelaZaObdobie.Count -
                                               uzavreteDatovane.Count,
                                           CType(Nothing, Integer?)),
                                      reklamacieDodavatelaZaObdobie.AsEnumerable.Count(
                                          Function(x) Not x.AktualneUzavreta))
            ' Complaint columns are filled only when complaint data is available and no item-level
            ' filter is active. Otherwise they hold DBNull, not zero.
            Dim detail = data.DodavatelskeReklamacieDostupne AndAlso
                Not zavereneIdentifikovatelne
            Dim kvalitaReklamaciePopis =
                If(zavereneIdentifikovatelne,
                   "Reklamácie sú za celého dodávateľa; k produktu/skladu/HS/zákazke ich nemožno preukázane priradiť",
                   data.ReklamaciePopis)
            ' Every key in the loop came from one of the two lookups, so at least one list is
            ' non-empty and index 0 exists.
            Dim nazovPartnera = If(prijmovePolozky.Count > 0,
                                         prijmovePolozky(0).Doklad.Partner,
                                         reklamacieDodavatelaZaObdobie(0).Partner)
            ' Receipt values are split by line sign, and return values are made positive with
            ' Math.Abs. The average closing time is the sum of day spans divided by the number of
            ' dated closures. Example: spans of 2 and 5 days give 3.5.
            FenrevelAnalytikaTabulky.Pridaj(v, partnerKluc,
                                       prijmovePolozky,
                                       nazovPartnera,
                                       String.Join(", ", mjDetaily),
                                       If(mjDetaily.Count = 1, CType(kladneMnozstvo, Object), DBNull.Value),
                                       If(mjDetaily.Count = 1, CType(vratkoveMnozstvo, Object), DBNull.Value),
                                       If(mjDetaily.Count = 1,
                                          FenrevelAnalytikaTabulky.Db(
                                              FenrevelAnalytikaVypocty.Percento(vratkoveMnozstvo,
                                                                           kladneMnozstvo)),
                                          DBNull.Value),
                                       CType(prijmovePolozky _
                                                 .Where(Function(x) x.Mnozstvo > 0D) _
                                                 .Sum(Function(x) x.Hodnota), Object),
                                       CType(prijmovePolozky _
                                                 .Where(Function(x) x.Mnozstvo < 0D) _
                                                 .Sum(Function(x) Math.Abs(x.Hodnota)), Object),
                                       prijmovePolozky.Select(Function(x) x.Doklad.Kluc).Distinct().Count(),
                                       CType(If(detail, CType(reklamacieDodavatelaZaObdobie.Count, Object), DBNull.Value), Object),
                                       CType(If(detail AndAlso neurciteReklamacie.HasValue, CType(neurciteReklamacie, Object), DBNull.Value), Object),
                                       CType(If(detail AndAlso uzavreteDatovane.Count > 0,
                                               CType(uzavreteDatovane.Sum(
                                                    Function(x) CType((x.Uzavretie.Value.Date - x.Otvorenie.Date).TotalDays, Decimal)) /
                                                    If(uzavreteDatovane.Count > 0, uzavreteDatovane.Count, 1),
                                                    Object),
                                               DBNull.Value),
                                            Object),
                                       CType(If(detail, CType(uzavreteDatovane.Count, Object), DBNull.Value), Object),
                                       kvalitaReklamaciePopis)
            ' Writes into the table's last row, taken to be the row just added for this supplier.
            v.Tabulka.Rows(v.Tabulka.Rows.Count - 1)("Reklamácie s neistým stavom") =
                If(detail, CType(pocetNeuzavretaKDatumu, Object), DBNull.Value)
            If detail Then
                ' Stores the supplier's complaint list under the row key so Detail can expand it
                ' later.
                v.ReklamacneDetaily(partnerKluc) = reklamacieDodavatelaZaObdobie
            End If
        Next

        For Each pole As String In New String() {"Kladné fyzické príjmy",
                                                 "Vratkové množstvo príjmov"}
            v.Tabulka.Columns(pole).ExtendedProperties("Jednotka") = "Množstvo (MJ)"
        Next
        ' Marks the average closing time column with a "Dni" unit label.
        v.Tabulka.Columns("Priemerné dni uzavretia").ExtendedProperties("Jednotka") = "Dni"
        v.Poznamka = "Fyzické vratky PE / DL a dodávateľské reklamácie sú odlišné evidencie. " &
                     "Podiel vratkového množstva / kladných príjmov sa počíta iba pri " &
                     "rovnakej MJ; nejde o mieru vád jednej nákupnej kohorty a môže prekročiť 100 %. " &
                     "Vlastná výroba PI nemá domysleného dodávateľa. Reklamácie sa počítajú iba pri preukázanom " &
                     "dodávateľskom type, organizácii a oprávneniach; " &
                     "zákaznícke prípady sa nepovažujú za dodávateľské. " &
                     "Chýbajúce rozlíšenie typu alebo právo znamená neurčený počet, nie nula. " &
                     "Dnešný stav otvorenia používa aktuálny príznak. " &
                     "Historický stav zostáva neurčený pri rozpore príznaku a dátumu (napr. znovuotvorenie); " &
                     "neisté prípady majú samostatný počet. " &
                     "Doba uzavretia používa iba platný dátum aktuálne uzavretého prípadu. " &
                     "Uzavretie k dátumu používa zaznamenaný dátum; ide o rekonštrukciu dnešnej evidencie, " &
                     "nie nemenný audit. " &
                     "Rozličné MJ a nepreukázané produktové väzby sa svojvoľne nealokujú."
        Return v
    End Function

    ''' <summary>
    ''' Builds the drill-down table for the selected row keys. It takes the stored items from
    ''' Detaily and adds one row per complaint from ReklamacneDetaily.
    ''' </summary>
    Public Shared Function Detail(v As FenrevelAnalytikaVysledok,
                                  kluce As IEnumerable(Of String)) As DataTable

        ' Duplicate keys are removed first. Keys absent from Detaily or ReklamacneDetaily are
        ' skipped.
        Dim vybraneKluce = kluce.Distinct().ToList()
        ' Distinct drops items that belong to more than one selected row.
        Dim detaily = vybraneKluce _
            .Where(Function(k) v.Detaily.ContainsKey(k)) _
            .SelectMany(Function(k) v.Detaily(k)) _
            .Distinct() _
            .ToList()

        ' The base table comes from Vypocty.Detail. The three complaint columns are appended, so
        ' item rows leave them empty.
        Dim dt = FenrevelAnalytikaVypocty.Detail(detaily)
        dt.Columns.Add("Otvorenie reklamácie", GetType(Date))
        dt.Columns.Add("Uzavretie reklamácie", GetType(Date))
        dt.Columns.Add("_ReklamaciaOid", GetType(Guid))

        ' Gathers complaints for the selected keys and keeps one per Oid, even if several rows
        ' list it.
        For Each rec In vybraneKluce _
                .Where(Function(k) v.ReklamacneDetaily.ContainsKey(k)) _
                .SelectMany(Function(k) v.ReklamacneDetaily(k)) _
                .GroupBy(Function(x) x.Oid) _
                .Select(Function(g) g.First())
            ' Each complaint is mapped onto the base columns. The opening date serves as the
            ' document date, the complaint Oid as the document key, and an empty GUID as the item
            ' key because a complaint has no item line.
            Dim r = dt.NewRow()
            r("Rok") = rec.Rok
            r("Zdroj") = "Dodávateľská reklamácia"
            r("Doklad") = rec.Cislo
            r("Partner") = rec.Partner
            r("Dátum") = rec.Otvorenie
            r("Otvorenie reklamácie") = rec.Otvorenie
            r("Uzavretie reklamácie") = DatumDb(rec.Uzavretie)
            r("_Rok") = rec.Rok
            r("_DokladOid") = rec.Oid
            r("_PolozkaOid") = Guid.Empty
            r("_TypDokladu") = "tPripad"
            r("_Zdroj") = "Reklamácie"
            r("_ReklamaciaOid") = rec.Oid
            dt.Rows.Add(r)
        Next

        Return dt
    End Function

End Class
