''' <summary>
''' Derives a current and a comparison date range from an analytics filter, and uses them to size
''' the data to load, to check that loaded inputs cover both ranges, and to rank products by
''' calendar month. Obdobia is the one source of the ranges. NacitavanyRozsah widens the filter to
''' span both ranges, and OverPokrytie compares their inclusive day counts with PokryteDni, which
''' counts the days the data's coverage intervals cover. SezonneRebricky also uses PokryteDni,
''' turning covered days into fractional month weights that divide its monthly averages.
''' </summary>
Public NotInheritable Class FenrevelAnalytikaPorovnania
   Private Sub New()
   End Sub

   Public Shared Function JePohlad(p As FenrevelAnalytikaPohlad) As Boolean
      ' True only for the six views listed; any other value returns False.
      Return {FenrevelAnalytikaPohlad.PricinyTrzieb, FenrevelAnalytikaPohlad.PricinyMarze, FenrevelAnalytikaPohlad.TrendProduktov, FenrevelAnalytikaPohlad.TrendPartnerov, FenrevelAnalytikaPohlad.SpravaniePartnerov, FenrevelAnalytikaPohlad.ZdrazeniePravidelnychNakupov}.Contains(p)
   End Function

   ''' <param name="filter">Filter, ktorého dátumy definujú vybrané obdobie; pre vlastné obdobie musí mať vyplnené dátumy porovnávacieho obdobia.</param>
   Public Shared Function Obdobia(filter As FenrevelAnalytikaFilter) As Rozsahy
      filter.Over()
      ' The current range starts as the filter's own dates without time and is marked comparable;
      ' only the fallback branch narrows it or clears the flag.
      Dim result = New Rozsahy With {.TerazOd = filter.DatumOd.Date, .TerazDo = filter.DatumDo.Date, .Porovnavatelne = True}
      Select Case filter.Porovnanie
         Case FenrevelAnalytikaPorovnanie.PredchadzajuciRok
            ' AddYears maps 29 Feb to 28 Feb, so the two ranges can then differ in length by one
            ' day.
            result.PredOd = result.TerazOd.AddYears(-1)
            result.PredDo = result.TerazDo.AddYears(-1)
         Case FenrevelAnalytikaPorovnanie.PredchadzajuceRovnakeDni
            ' The window has the same length and ends the day before the current start: for 10–16
            ' Mar (7 days), PredDo is 9 Mar and PredOd is 3 Mar.
            Dim dni = (result.TerazDo - result.TerazOd).Days + 1
            result.PredDo = result.TerazOd.AddDays(-1)
            result.PredOd = result.PredDo.AddDays(1 - dni)
         Case FenrevelAnalytikaPorovnanie.VlastneObdobie
            ' Value throws when a comparison date is unset, so this mode needs both dates filled.
            result.PredOd = filter.PorovnanieOd.Value.Date
            result.PredDo = filter.PorovnanieDo.Value.Date
         Case Else
            ' The fallback splits the selected range into two equal halves, dropping the first day
            ' when the count is odd. For 1–7 Jan, stredDo is 5 Jan, the previous half is 2–4 Jan
            ' and the current half is 5–7 Jan. A one-day range leaves empty halves, so the flag
            ' becomes False.
            Dim dni = (filter.DatumDo.Date - filter.DatumOd.Date).Days + 1
            Dim stredDo = filter.DatumOd.Date.AddDays((dni + 1) \ 2)
            result.PredOd = filter.DatumOd.Date.AddDays(dni Mod 2)
            result.PredDo = stredDo.AddDays(-1)
            result.TerazOd = stredDo
            result.Porovnavatelne = dni >= 2
      End Select
      Return result
   End Function

   Public Shared Function NacitavanyRozsah(filter As FenrevelAnalytikaFilter) As FenrevelAnalytikaFilter
      Dim result = filter.PreZdroj(filter.Zdroj)
      Dim rozsahy = Obdobia(filter)
      ' Dates are widened only for comparable ranges, to the earlier start and the later end; in
      ' previous-year mode this gives PredOd to TerazDo.
      If rozsahy.Porovnavatelne Then
         result.DatumOd = If(rozsahy.PredOd < rozsahy.TerazOd, rozsahy.PredOd, rozsahy.TerazOd)
         result.DatumDo = If(rozsahy.PredDo > rozsahy.TerazDo, rozsahy.PredDo, rozsahy.TerazDo)
      End If
      Return result
   End Function

   Public Shared Function PokryteDni(data As FenrevelAnalytikaData, od As Date, doDna As Date) As Integer
      ' With no coverage records, every day of the range counts as covered.
      If data.Pokrytie.Count = 0 Then Return (doDna.Date - od.Date).Days + 1
      Dim dni = 0
      Dim zaznamenane = Date.MinValue
      ' Intervals sorted by start are clipped to the range, and zaznamenane holds the last day
      ' already counted, so overlaps count once: intervals 1–10 and 5–15 over 1–31 give 10 + 5 =
      ' 15.
      For Each p In data.Pokrytie.OrderBy(Function(x) x.Od)
         Dim pOd = If(p.Od.Date < od.Date, od.Date, p.Od.Date)
         Dim pDo = If(p.DoDna.Date > doDna.Date, doDna.Date, p.DoDna.Date)
         If pOd <= zaznamenane Then pOd = zaznamenane.AddDays(1)
         If pOd <= pDo Then dni += (pDo - pOd).Days + 1
         If pDo > zaznamenane Then zaznamenane = pDo
      Next
      Return dni
   End Function

   ''' <summary>Over plné pokrytie oboch rozsahov načítanými vstupmi.</summary>
   Public Shared Sub OverPokrytie(data As FenrevelAnalytikaData, filter As FenrevelAnalytikaFilter)
      Dim rozsahy = Obdobia(filter)
      If rozsahy.Porovnavatelne Then
         ' Any uncovered day in either range throws, so missing data is never read as zero
         ' turnover; non-comparable ranges are not checked.
         If PokryteDni(data, rozsahy.PredOd, rozsahy.PredDo) <> rozsahy.PredDni OrElse PokryteDni(data, rozsahy.TerazOd, rozsahy.TerazDo) <> rozsahy.TerazDni Then Throw New ArgumentException("Porovnávacie obdobie nemá úplné pokrytie dostupnými rokmi. Zvoľte menší rozsah; chýbajúce dáta sa nesmú považovať za nulový obrat.")
      End If
   End Sub

   Public Shared Function SezonneRebricky(data As FenrevelAnalytikaData, filter As FenrevelAnalytikaFilter) As FenrevelAnalytikaVysledok
      Dim vysledok As New FenrevelAnalytikaVysledok With {.Nazov = "Sezónne rebríčky produktov"}
      vysledok.Tabulka.Columns.Add("_Kluc", GetType(String))
      For Each text As String In {"Skupina", "Mesiac", "MJ"}
         vysledok.Tabulka.Columns.Add(text, GetType(String))
      Next
      For Each text As String In {"Poradie", "Úplné mesiace", "Doklady"}
         vysledok.Tabulka.Columns.Add(text, GetType(Int32))
      Next
      For Each text As String In {"Ekvivalent mesiacov", "Hodnota", "Marža", "Priemerná mesačná hodnota", "Priemerná mesačná marža", "Priemerné mesačné množstvo"}
         vysledok.Tabulka.Columns.Add(text, GetType(Decimal))
      Next
      Dim mesiace = New Dictionary(Of Integer, Tuple(Of Decimal, Integer))
      ' For each calendar month touching the range, the covered share of that month is summed per
      ' month number across years, and a month whose share is exactly 1 counts as full. A range
      ' from 16 Jan 2023 that includes all of January 2024 gives January 16/31 + 1 ≈ 1.516 and one
      ' full month.
      Dim prvyMesiac = New Date(filter.DatumOd.Year, filter.DatumOd.Month, 1)
      Do While prvyMesiac <= filter.DatumDo.Date
         Dim koniec = prvyMesiac.AddMonths(1).AddDays(-1)
         Dim od = If(prvyMesiac < filter.DatumOd.Date, filter.DatumOd.Date, prvyMesiac)
         Dim doDna = If(koniec > filter.DatumDo.Date, filter.DatumDo.Date, koniec)
         Dim ekvivalent = CDec(PokryteDni(data, od, doDna)) / Date.DaysInMonth(prvyMesiac.Year, prvyMesiac.Month)
         Dim doteraz = If(mesiace.ContainsKey(prvyMesiac.Month), mesiace(prvyMesiac.Month), Tuple.Create(0D, 0))
         mesiace(prvyMesiac.Month) = Tuple.Create(doteraz.Item1 + ekvivalent, doteraz.Item2 + If(ekvivalent = 1, 1, 0))
         prvyMesiac = prvyMesiac.AddMonths(1)
      Loop
      ' Items pool per product key and month number across all years, so a product yields at most
      ' twelve rows.
      For Each skupina In FenrevelAnalytikaVypocty.Vyber(data, filter).Where(Function(p) p.ProduktKluc <> "hlavicka").
            GroupBy(Function(p) p.ProduktKluc & "|" & p.Doklad.Datum.Month.ToString("00"))
         ' Produkt+MJ+mesiac sú dôsledný registrový kľúč; sezónne poradie sa preto neposudzuje cez textový názov.
         Dim polozky = skupina.ToList
         ' The latest item supplies the label, code and unit shown for the group.
         Dim najnovsia = polozky.OrderByDescending(Function(x) x.Doklad.Datum).First
         Dim ekvivalent = mesiace(najnovsia.Doklad.Datum.Month).Item1
         ' Skipping months with no covered days keeps the averages below from dividing by zero.
         If ekvivalent <= 0 Then Continue For
         ' Margin stays DBNull for sources without margin, and its average column is then DBNull
         ' too.
         Dim marza = If(FenrevelAnalytikaVypocty.MaMarzu(filter.Zdroj), polozky.Sum(Function(x) x.Marza), CObj(System.DBNull.Value))
         vysledok.Tabulka.Rows.Add(skupina.Key, najnovsia.Doklad.Datum.Month.ToString("00") & " / " & najnovsia.Kod & " " & najnovsia.Produkt, najnovsia.Doklad.Datum.Month.ToString("00"), najnovsia.MJ, 0, mesiace(najnovsia.Doklad.Datum.Month).Item2, polozky.Select(Function(x) x.Doklad.Kluc).Distinct.Count, ekvivalent, polozky.Sum(Function(x) x.Hodnota), marza, polozky.Sum(Function(x) x.Hodnota) / ekvivalent, If(marza Is DBNull.Value, DBNull.Value, CObj(CDec(If(marza Is DBNull.Value, 0D, marza)) / ekvivalent)), polozky.Sum(Function(x) x.Mnozstvo) / ekvivalent)
         vysledok.Detaily(skupina.Key) = polozky
      Next
      ' Ranks replace the placeholder 0 within each month by average monthly value, highest first,
      ' numbered from 1, with ties kept in row order.
      For Each skupina In vysledok.Tabulka.Rows.Cast(Of DataRow)().GroupBy(Function(r) CStr(r("Mesiac")))
         Dim poradie = 0
         For Each r In skupina.OrderByDescending(Function(x) CDec(x("Priemerná mesačná hodnota")))
            poradie += 1
            r("Poradie") = poradie
         Next
      Next
      ' Zero-padded month text sorts correctly as a string.
      vysledok.Tabulka.DefaultView.Sort = "Mesiac ASC, Poradie ASC"
      vysledok.Poznamka = "Rebríček produktu+základnej MJ osobitne po kalendárnych mesiacoch. Priemer delí súčet hodnoty/marže/množstva ekvivalentom vybraných mesiacov, vrátane dostupných vybraných období bez pohybu. Chýbajúci hospodársky rok sa do menovateľa nezapočíta; načítané pokrytie je viditeľné. Neúplný mesiac váži podielom kalendárnych dní; nejde o garantovaný odhad zvyšku mesiaca. Úplné mesiace a ekvivalent sú viditeľné, takže rozdielne pokrytie rokov nezvyšuje poradie iba počtom pozorovaní. Výrobky bez histórie vo výbere sa nedovodzujú. Množstvá porovnávajte v rovnakej MJ."
      Return vysledok
   End Function

   Public Class Rozsahy
      Property PredOd As Date
      Property PredDo As Date
      Property TerazOd As Date
      Property TerazDo As Date
      Property Porovnavatelne As Boolean
      ''' <summary>
      ''' Counts are inclusive, so a range whose start equals its end has one day.
      ''' </summary>
      ReadOnly Property PredDni As Integer
         Get
            Return (PredDo.Date - PredOd.Date).Days + 1
         End Get
      End Property
      ReadOnly Property TerazDni As Integer
         Get
            Return (TerazDo.Date - TerazOd.Date).Days + 1
         End Get
      End Property
      ReadOnly Property Popis As String
         Get
            Return $"Porovnanie {PredOd:dd.MM.yyyy}–{PredDo:dd.MM.yyyy} a {TerazOd:dd.MM.yyyy}–{TerazDo:dd.MM.yyyy}. Pri rozdielnej dĺžke sa signály porovnávajú za kalendárny deň; pôvodné sumy a počty sú aj naďalej viditeľné."
         End Get
      End Property
   End Class
End Class
