' Loads analytics data for a date filter by running each requested block over every fiscal year
' the range touches and collecting the results into one result object. Arguments and user rights
' are checked first, before any data context is opened. Each year's main context is shared by that
' year's document, order, stock, plan and history loads, while accounting, quote links, finance
' and complaints open their own contexts. After loading, cross-year documents are merged and
' coverage gaps become warnings.
Imports System.Threading

Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

Partial Public NotInheritable Class FenrevelAnalytikaNacitanie
   ''' <summary>
   ''' Načíta dáta pre funkčné bloky označené príznakmi.
   ''' </summary>
   Public Shared Async Function NacitajAsync(ade As AplikaciaDataEcosun, filter As FenrevelAnalytikaFilter, zasoby As Boolean, historia As Boolean,
                                             token As CancellationToken, Optional priebeh As IProgress(Of String) = Nothing, Optional porovnajDoklady As Boolean = False,
                                             Optional planZasob As Boolean = False, Optional historickeObjednavky As Boolean = False, Optional dodavatelske As Boolean = False,
                                             Optional porovnajObdobia As Boolean = False, Optional ziskovost As Boolean = False, Optional financie As Boolean = False,
                                             Optional efektivnostZasob As Boolean = False, Optional obchod As Boolean = False, Optional planyZakaziek As Boolean = False,
                                             Optional vykonnostDodavatelov As Boolean = False) _
                           As Task(Of FenrevelAnalytikaData)
      ' Called before every other check, so all checks below see the filter as it stands after
      ' this call.
      filter.Over()
      ' Trade flow and supplier performance extend the loaded window to today, so a filter ending
      ' in the future is refused here instead of giving a window that ends before the filter does.
      If (obchod OrElse vykonnostDodavatelov) AndAlso filter.DatumDo.Date > Today Then
         Throw New ArgumentException("Pre obchodný tok vyberte obdobie najneskôr dnes.")
      End If
      If historickeObjednavky AndAlso filter.Zdroj <> FenrevelAnalytikaZdroj.ObjednavkyPrijate AndAlso filter.Zdroj <> FenrevelAnalytikaZdroj.ObjednavkyVystavene Then
         Throw New ArgumentException("Vybavenie k dátumu používa prijaté alebo vystavené objednávky.")
      End If
      If historickeObjednavky AndAlso filter.DatumDo.Date > Today Then
         Throw New ArgumentException("Vybavenie k dátumu vyberte najneskôr k dnešnému dňu.")
      End If
      If ziskovost AndAlso filter.Zdroj <> FenrevelAnalytikaZdroj.Predaj Then
         Throw New ArgumentException("Alokácia zisku používa predaj FENREVEL.")
      End If
      If planZasob AndAlso filter.Zdroj <> FenrevelAnalytikaZdroj.Predaj Then Throw New ArgumentException("Plán zásob vyžaduje zdroj FENREVEL – predaj.")
      If dodavatelske AndAlso filter.Zdroj <> FenrevelAnalytikaZdroj.Predaj Then Throw New ArgumentException("Spoločný dodávateľský prehľad vyžaduje zdroj FENREVEL – predaj.")
      If planZasob AndAlso Not zasoby Then Throw New ArgumentException("Plán dokúpenia vyžaduje aj načítanie zásob.")
      ' Base right for every block; the two checks below add source-specific rights on top of it.
      If Not MaPristup(ade) Then Throw New UnauthorizedAccessException("Analytické prehľady vyžadujú vývojársky mód, právo na ekonomické prehľady a právo vidieť maržu/nákupné ceny.")
      If (filter.Zdroj = FenrevelAnalytikaZdroj.Predaj OrElse porovnajDoklady OrElse obchod) AndAlso ade.AktualnyUzivatel.Pristup("PristupFV") <> ePristup.Ano Then Throw New UnauthorizedAccessException("Na predajný prehľad je potrebné právo na vystavené faktúry.")
      If (filter.Zdroj = FenrevelAnalytikaZdroj.Uctovnictvo OrElse ziskovost) AndAlso ade.AktualnyUzivatel.PristupAgendyCZV("PuDennik", eOpravnenieAgendaCo.Citat, False) = eOpravnenieAgendaUzivatel.Ziadne Then Throw New UnauthorizedAccessException("Účtovný výsledok vyžaduje právo čítať účtovný denník PU.")

      Dim x = New FenrevelAnalytikaData With {.DatumOd = filter.DatumOd.Date, .DatumDo = filter.DatumDo.Date, .PodpisPrav = PodpisPrav(ade)}
      x.DostupneRoky.AddRange(ade.ROTDict.HlavneRoky.Values.OrderBy(Function(r) r.RokuZaciatok).Select(Function(r) r.Rok))
      ' Supplier and profitability views load the supplier source set, and document comparison and
      ' trade load sales, received orders and quotes. Otherwise only the filter's own source is
      ' loaded.
      Dim zdroje = If(dodavatelske OrElse ziskovost, FenrevelAnalytikaDodavatelia.Zdroje, If(porovnajDoklady OrElse obchod,
                                                                                        New FenrevelAnalytikaZdroj() {FenrevelAnalytikaZdroj.Predaj, FenrevelAnalytikaZdroj.ObjednavkyPrijate, FenrevelAnalytikaZdroj.CenovePonuky}, New FenrevelAnalytikaZdroj() {filter.Zdroj}))
      ' Supplier performance replaces any set chosen above, but the accounting source is still
      ' appended for profitability.
      If vykonnostDodavatelov Then zdroje = FenrevelAnalytikaVykonnostDodavatelov.Zdroje
      If ziskovost Then zdroje = zdroje.Concat(New FenrevelAnalytikaZdroj() {FenrevelAnalytikaZdroj.Uctovnictvo}).ToArray()
      x.NacitaneZdroje.UnionWith(zdroje)
      ' Period comparison widens the loaded range beyond the filter, so NacitaneOd and NacitaneDo
      ' can differ from DatumOd and DatumDo.
      Dim rozsahF = If(porovnajObdobia, FenrevelAnalytikaPorovnania.NacitavanyRozsah(filter), filter)
      If obchod OrElse vykonnostDodavatelov Then
         rozsahF = rozsahF.PreZdroj(rozsahF.Zdroj)
         ' The check at the top keeps DatumDo at or before today for these flags, so this always
         ' sets the end to today and loads documents after the filter end as well.
         rozsahF.DatumDo = If(filter.DatumDo.Date > Today, filter.DatumDo.Date, Today)
      End If
      x.NacitaneOd = rozsahF.DatumOd.Date
      x.NacitaneDo = rozsahF.DatumDo.Date
      Dim roky = ade.ROTDict.RokyPretinajuceRozsah(rozsahF.DatumOd, rozsahF.DatumDo)
      ' The year that holds the filter end date; it stays Nothing when no loaded year contains it,
      ' and then the stock and purchase plan blocks are skipped.
      Dim najnovsiRok = roky.LastOrDefault(Function(r) r.ObsahujeDatum(filter.DatumDo))
      ' Checked after LastOrDefault, which returns Nothing on an empty list instead of throwing.
      If roky.Count = 0 Then Throw New ArgumentException("Vo vybranom rozsahu nie je dostupný hospodársky rok.")
      If historickeObjednavky AndAlso Not roky.Last.ObsahujeDatum(filter.DatumDo.Date) Then Throw New ArgumentException("Pre dátum vybavenia nie je dostupný hospodársky rok.")
      For Each rok In roky
         token.ThrowIfCancellationRequested()
         If priebeh IsNot Nothing Then priebeh.Report($"Načítavam rok {rok.Rok}…")
         ' The context type follows the filter source, so with a sales filter this is a trade
         ' context and cannot serve accounting data.
         Using uow = DatoveFunkcieEcosun.VytvorUOWPodlaRoka(ade, rok.Rok, If(filter.Zdroj = FenrevelAnalytikaZdroj.Uctovnictvo, eAplikaciaTyp.Uctovnictvo, eAplikaciaTyp.Obchod), "1")
            If uow Is Nothing Then Throw New InvalidOperationException($"Nepodarilo sa otvoriť rok {rok.Rok}. Výsledok by nebol úplný.")
            For Each z In zdroje
               Dim rozsah = rozsahF.PreZdroj(z)
               If z = FenrevelAnalytikaZdroj.Uctovnictvo Then
                  If ziskovost Then
                     ' Profitability requires the sales source, so the main context is a trade
                     ' one, and a separate accounting context for the same year is opened for the
                     ' accounting source.
                     Using unowFeeRoku = DatoveFunkcieEcosun.VytvorUOWPodlaRoka(ade, rok.Rok, eAplikaciaTyp.Uctovnictvo, "1")
                        If unowFeeRoku Is Nothing Then Throw New InvalidOperationException($"Nie je dostupný účtovný rok {rok.Rok}.")
                        Await NacitajUctovnictvoAsync(unowFeeRoku, rok.Rok, rozsah, x, token)
                     End Using
                  Else
                     Await NacitajUctovnictvoAsync(uow, rok.Rok, rozsah, x, token)
                  End If
               Else
                  For Each tp In Typy(z)
                     Await NacitajDokladyAsync(uow, rok.Rok, tp, rozsah, x, token)
                  Next
               End If
            Next
            If historickeObjednavky Then Await NacitajHistorickeObjednavkyAsync(uow, rok, filter, x, token)
            If obchod Then Await NacitajFakturaciuDlAsync(uow, rok.Rok, x, token)
            ' Stock is a current snapshot, so it is read once from the year holding the end date,
            ' not summed over years.
            If zasoby AndAlso rok Is najnovsiRok Then Await NacitajZasobyAsync(uow, rok, x, token)
            If efektivnostZasob Then Await NacitajPriemerneZasobyAsync(uow, rok, filter, x, token)
            If planZasob AndAlso rok Is najnovsiRok Then
               ' Raised only when this year is reached, so earlier years have already been loaded
               ' before the error.
               If filter.DatumDo.Date <> Today Then Throw New ArgumentException("Plán dokúpenia vyžaduje dnešný dátum do.")
               Dim plan = New FenrevelAnalytikaData()
               ' Open received and issued orders are read into a separate result object with the
               ' start moved to 1900, so orders from any date are included. Only its items become
               ' plan orders, and its other collections are left out.
               For Each ns In New FenrevelAnalytikaZdroj() {FenrevelAnalytikaZdroj.ObjednavkyPrijate, FenrevelAnalytikaZdroj.ObjednavkyVystavene}
                  Dim ch = filter.PreZdroj(ns)
                  ch.DatumOd = New Date(1900, 1, 1)
                  For Each tp In Typy(ns)
                     Await NacitajDokladyAsync(uow, rok.Rok, tp, ch, plan, token)
                  Next
               Next
               x.PlanObjednavky.AddRange(plan.Polozky)
               x.PlanZasobNacitany = True
            End If
            ' History is read once, with the last year's context.
            If historia AndAlso rok Is roky.Last Then Await NacitajHistoriuAsync(uow, filter, x, token)
         End Using
         x.Roky.Add(rok.Rok)
         ' Coverage clips each year to the loaded range. For example, if a year starts before the
         ' range starts, the coverage starts at the range start.
         x.Pokrytie.Add(New FenrevelAnalytikaPokrytie() With {.Od = If(rok.RokuZaciatok.Date < rozsahF.DatumOd.Date, rozsahF.DatumOd.Date, rok.RokuZaciatok.Date),
         .DoDna = If(rok.RokuKoniec.Date > rozsahF.DatumDo.Date, rozsahF.DatumDo.Date, rok.RokuKoniec.Date)})
      Next
      If porovnajDoklady OrElse obchod OrElse filter.Zdroj = FenrevelAnalytikaZdroj.CenovePonuky OrElse filter.Zdroj = FenrevelAnalytikaZdroj.CenoveDopyty Then
         ' Only documents that carry an order link are grouped by year; when there are none, no
         ' extra contexts are opened.
         Dim dokladyOnif = x.Doklady.Where(Function(d) d.ObjednavkaOid <> Guid.Empty).GroupBy(Function(d) d.Rok).ToList()
         If dokladyOnif.Count > 0 Then
            ' Each year's trade context receives every group, not only the group with the same
            ' year number.
            For Each rok In roky
               token.ThrowIfCancellationRequested()
               If priebeh IsNot Nothing Then priebeh.Report($"Dopĺňam väzby ponúk v roku {rok.Rok}…")
               Using unowPrijate = DatoveFunkcieEcosun.VytvorUOWPodlaRoka(ade, rok.Rok, eAplikaciaTyp.Obchod, "1")
                  If unowPrijate Is Nothing Then Throw New InvalidOperationException($"Nepodarilo sa otvoriť rok {rok.Rok} pre väzby ponúk.")
                  For Each rd In dokladyOnif
                     ' ToDictionary throws if one group holds two documents with the same Oid.
                     Dim slOnif = rd.ToDictionary(Function(d) d.Oid)
                     Dim mapaOBori = rd.ToDictionary(Function(d) d.Oid, Function(d) d.ObjednavkaOid)
                     ' Only documents with a direct invoice link enter this map, so it can be
                     ' smaller than the other two maps.
                     Dim mapaOPrijata = rd.Where(Function(d) d.PriamaFaOid <> Guid.Empty).ToDictionary(Function(d) d.Oid, Function(d) d.PriamaFaOid)
                     Await NacitajVazbyAsync(unowPrijate, slOnif, mapaOBori, GetType(tDokladCP), token, mapaOPrijata)
                  Next
               End Using
            Next
         End If
      End If
      If financie OrElse filter.Zdroj = FenrevelAnalytikaZdroj.Peniaze Then
         ' Finance uses the accounting context of the year holding the end date, so that year must
         ' exist and the date must not lie in the future.
         If najnovsiRok Is Nothing OrElse filter.DatumDo.Date > Today Then Throw New ArgumentException("Pre finančný stav vyberte dostupný rok a dátum najneskôr dnes.")
         Using uowFi = DatoveFunkcieEcosun.VytvorUOWPodlaRoka(ade, najnovsiRok.Rok, eAplikaciaTyp.Uctovnictvo, "1")
            If uowFi Is Nothing Then Throw New InvalidOperationException("Finančný kontext roka nie je dostupný.")
            Await NacitajFinancieAsync(uowFi, filter, x, token)
         End Using
      End If
      If planyZakaziek Then Await NacitajPlanyZakaziekAsync(ade, filter, x, token, priebeh)
      ' Complaints come from the service context of the year holding the end date, not from every
      ' loaded year.
      If vykonnostDodavatelov Then
         Dim rokReklamacii = najnovsiRok
         If rokReklamacii Is Nothing Then Throw New ArgumentException("Rok reklamácií nie je dostupný.")
         Using uowRekl = DatoveFunkcieEcosun.VytvorUOWPodlaRoka(ade, rokReklamacii.Rok, eAplikaciaTyp.Servis, "1")
            If uowRekl Is Nothing Then Throw New InvalidOperationException("Kontext reklamácií nie je dostupný.")
            Await NacitajDodavatelskeReklamacieAsync(uowRekl, filter, x, token)
         End Using
      End If
      ' These flags and stamps are set whether or not their block ran, so consumers can tell a
      ' block that was not requested from one that loaded nothing.
      x.VykonnostDodavatelovNacitana = vykonnostDodavatelov
      x.DodavateliaKuDnu = Today
      x.ObchodNacitany = obchod
      x.ObchodKuDnu = Today
      x.EfektivnostZasobNacitane = efektivnostZasob
      x.NacitaneKedy = Date.Now
      x.HistorickeObjednavkyNacitane = historickeObjednavky
      ' Runs only after every year is loaded, so it can see documents from all years together.
      FenrevelAnalytikaVypocty.ZlucPreneseneDoklady(x)
      Dim roZac = roky.First.RokuZaciatok.Date
      Dim roKon = roky.Last.RokuKoniec.Date
      ' The error above ensures roky is not empty here. This compares the loaded range with the
      ' span from the first year's start to the last year's end, and anything outside it adds a
      ' warning instead of failing.
      If rozsahF.DatumOd.Date < roZac OrElse rozsahF.DatumDo.Date > roKon Then
         x.Upozornenia.Add($"Časť rozsahu nemá dostupný hospodársky rok; načítané roky: {String.Join(", ", x.Roky)}.")
      End If
      ' Assumes roky is ordered by start. Each year must begin exactly one day after the previous
      ' year ends; an earlier or later start is reported as a gap or overlap.
      For i = 1 To roky.Count - 1
         If roky(i - 1).RokuKoniec.Date.AddDays(1) <> roky(i).RokuZaciatok.Date Then x.Upozornenia.Add($"Medzi rokmi {roky(i - 1).Rok} a {roky(i).Rok} je medzera alebo prekrytie. Predikcia nemusí byť spoľahlivá.")
      Next
      Return x
   End Function

End Class
