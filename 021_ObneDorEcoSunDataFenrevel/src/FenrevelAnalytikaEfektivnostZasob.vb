' Builds a stock-efficiency table with one row per product and warehouse pair, holding average
' inventory value, turnover, margin yield, ABC and XYZ classes and stagnation signals.
' CasovyPriemer integrates a stock card's end-of-day quantity over a date range clipped to the
' fiscal year, splitting it at movement days and period starts so each segment is valued at its
' own period price. Vytvor rejects unsupported filters and groups current stock records by the
' same composite key it uses to look up sales items and average-stock records. It ranks every
' group by margin before writing any row, because ABC classes depend on cumulative shares. It then
' adds one row per group and, for the stagnation view, drops rows afterwards. Pravidelnost turns a
' series of monthly sales totals into an X, Y or Z class.
Option Strict On
Option Explicit On

Imports System.Data

Public NotInheritable Class FenrevelAnalytikaEfektivnostZasob

   ''' <summary>
   ''' The private constructor means the class is used only through its shared members.
   ''' </summary>
   Private Sub New()
   End Sub

   ''' <summary>
   ''' Returns True only for the three views that Vytvor builds.
   ''' </summary>
   Public Shared Function JePohlad(ByVal p As FenrevelAnalytikaPohlad) As Boolean

      Return {
         FenrevelAnalytikaPohlad.EfektivnostZasob,
         FenrevelAnalytikaPohlad.AbcXyz,
         FenrevelAnalytikaPohlad.StagnaciaZasob}.Contains(p)

   End Function

   ''' <summary>
   ''' Walks sorted change points from d1 up to the exclusive end d2 and, for each segment,
   ''' accumulates quantity-days and value-days from the running end-of-day quantity. Example:
   ''' opening stock 10, +2 on Jan 5, range Jan 10 to Jan 19, -4 on Jan 15, price 3: the running
   ''' quantity starts at 12, giving Jan 10–15 at 5 days × 12 = 60, then Jan 15–20 at 5 × 8 = 40, so
   ''' MnozstvoDni is 100, HodnotaDni is 300 and KladneDni is 10.
   ''' </summary>
   Public Shared Function CasovyPriemer(ByVal karta As FenrevelAnalytikaZasobaRok,
                                        ByVal pohyby As IEnumerable(Of FenrevelAnalytikaZmenaZasoby),
                                        ByVal rok As ObneDor.Fw.Base.AppRok,
                                        ByVal datumOd As Date,
                                        ByVal datumDo As Date) As FenrevelAnalytikaPriemernaZasoba

      Dim akt As ObneDor.Fw.Base.AppRok = rok
      ' The start is clipped to the fiscal-year start and the end to the year end, so a range
      ' crossing the year boundary is silently shortened.
      Dim d1 As Date = If(datumOd.Date > akt.RokuZaciatok.Date, datumOd.Date, akt.RokuZaciatok.Date)
      Dim odDna As Date = If(datumDo.Date < akt.RokuKoniec.Date, datumDo.Date, akt.RokuKoniec.Date)
      ' d2 is exclusive, one day after the last included day, so segment lengths are plain date
      ' differences.
      Dim d2 As Date = odDna.AddDays(1)
      ' Ceny is indexed by period number 1 to 12, so it needs at least 13 elements, and element 0
      ' is never read.
      If d1 >= d2 OrElse karta.Ceny.Length < 13 Then
         Throw New ArgumentException("Neplatný rozsah alebo chýbajú obdobné priemerné ceny.")
      End If

      ' Movements are summed per day from the year start up to, but not including, d2. A movement
      ' dated d2 or later never enters the result.
      Dim deltas As Dictionary(Of Date, Decimal) =
         pohyby.
         Where(Function(p) p.Datum.Date >= akt.RokuZaciatok.Date AndAlso
                           p.Datum.Date < d2).
         GroupBy(Function(p) p.Datum.Date).
         ToDictionary(Function(g) g.Key, Function(g) g.Sum(Function(p) p.Mnozstvo))

      ' Movements before d1 are folded into the opening quantity. The movement on d1 itself is
      ' added in the first loop pass.
      Dim zaciatok As Decimal = karta.PociatocnyStav +
         deltas.Where(Function(p) p.Key < d1).Sum(Function(p) p.Value)

      ' A SortedSet keeps the change points ordered and removes a date that appears both as a
      ' movement day and as a period start.
      Dim zmeny As New SortedSet(Of Date) From {d1, d2}
      For Each d As Date In deltas.Keys.Where(Function(x) x >= d1)
         zmeny.Add(d)
      Next

      For o As Integer = 1 To 12
         Dim mesiac As Date = akt.ZaciatokObdobia(o).Date
         ' Period starts strictly inside the range split a segment, so no segment spans two
         ' prices.
         If mesiac > d1 AndAlso mesiac < d2 Then zmeny.Add(mesiac)
      Next

      Dim r As New FenrevelAnalytikaPriemernaZasoba With {
         .Rok = akt.Rok,
         .KartaOid = karta.KartaOid,
         .KatalogOid = karta.KatalogOid,
         .ProduktKluc = karta.ProduktKluc,
         .MJ = karta.MJ,
         .SkladOid = karta.SkladOid,
         .Od = d1,
         .DoDna = d2.AddDays(-1)}

      ' PoslednyPohyb can fall before d1, because deltas also holds movements from the year start
      ' onward.
      If deltas.Count > 0 Then r.PoslednyPohyb = deltas.Keys.Max()

      Dim zmenaBody() As Date = zmeny.ToArray()
      Dim i As Integer

      For i = 0 To zmenaBody.Length - 2
         Dim odD As Date = zmenaBody(i)
         ' A day's movement is applied before its segment is counted, so each segment uses the
         ' end-of-day quantity.
         If deltas.ContainsKey(odD) Then zaciatok += deltas(odD)
         Dim dni As Integer = (zmenaBody(i + 1) - odD).Days
         ' The price period comes from the segment's first day. Because period starts are change
         ' points, the whole segment lies in that period.
         Dim poradie As Integer = akt.ObdobieZDatumu(odD)
         If poradie < 1 OrElse poradie > 12 Then
            Throw New ArgumentException("Nepodporované hospodárske obdobie.")
         End If

         Dim cena As Decimal = karta.Ceny(poradie)

         ' Negative stock contributes zero quantity and value. Its days are counted only in
         ' ZaporneDni, which Vytvor uses to blank out the ratios.
         r.MnozstvoDni += Math.Max(0D, zaciatok) * dni
         r.HodnotaDni += Math.Max(0D, zaciatok) * cena * dni
         If zaciatok > 0D Then r.KladneDni += dni
         If zaciatok < 0D Then r.ZaporneDni += dni
         ' Positive stock at a zero or negative price clears CenaDostupna, and Vytvor then leaves
         ' the average empty.
         If zaciatok > 0D AndAlso cena <= 0D Then r.CenaDostupna = False
      Next

      Return r

   End Function

   '''<summary>Variačný koeficient odbytu v úplných mesiacoch.</summary>
   Public Shared Function Pravidelnost(ByVal hodnoty As IReadOnlyList(Of Decimal)) As Tuple(Of String, Decimal?)

      ' With fewer than six values no class is given and the coefficient is Nothing.
      If hodnoty.Count < 6 Then Return Tuple.Create(Of String, Decimal?)("Málo úplných mesiacov", Nothing)

      Dim p As Decimal = hodnoty.Average()
      If p <= 0D Then Return Tuple.Create(Of String, Decimal?)("Bez kladného odbytu", Nothing)

      ' Uses the population variance, dividing by the count. Example: 10, 10, 10, 10, 10, 40 gives
      ' mean 15 and variance 750 / 6 = 125, so the coefficient is about 11.18 / 15 ≈ 0.75, which
      ' is class Y.
      Dim rozptyl As Decimal = hodnoty.Average(Function(q) (q - p) * (q - p))
      ' Decimal has no square root, so the variance passes through Double, which can lose a little
      ' precision.
      Dim vk As Decimal = CDec(Math.Sqrt(CDbl(rozptyl))) / p

      Dim trieda As String = If(vk <= 0.5D, "X", If(vk <= 1D, "Y", "Z"))
      Return Tuple.Create(trieda, CType(vk, Decimal?))

   End Function

   ''' <summary>
   ''' The same key joins current stock, sales items, average-stock records and ABC segments, so all
   ''' four must be built with this function.
   ''' </summary>
   Private Shared Function Kluc(ByVal produkt As String, ByVal sklad As Guid) As String
      Return produkt & "|sklad|" & sklad.ToString()
   End Function

   Public Shared Function Vytvor(ByVal data As FenrevelAnalytikaData,
                                 ByVal filter As FenrevelAnalytikaFilter,
                                 ByVal pohlad As FenrevelAnalytikaPohlad) As FenrevelAnalytikaVysledok

      ' Both the historical average stock and sales as the source are preconditions. Anything else
      ' throws ArgumentException before any table is built.
      If Not data.EfektivnostZasobNacitane Then Throw New ArgumentException("Načítajte aj historické priemerné zásoby.")
      If filter.Zdroj <> FenrevelAnalytikaZdroj.Predaj Then Throw New ArgumentException("Efektívnosť používa predaj FENREVEL a fyzický sklad.")

      ' Any partner, centre, order or document restriction is rejected, because turnover relates
      ' sales to the whole stock. Only product and warehouse filters may narrow the result.
      If Not (String.IsNullOrWhiteSpace(filter.Partner) AndAlso
              String.IsNullOrWhiteSpace(filter.Stredisko) AndAlso
              filter.PartnerKluce.Count <= 0 AndAlso
              filter.StrediskoOids.Count <= 0 AndAlso
              filter.DokladKluce.Count <= 0 AndAlso
              String.IsNullOrWhiteSpace(filter.Zakazka)) OrElse
         filter.ZakazkaOids.Count > 0 Then

         Throw New ArgumentException("Pre obrátku celej zásoby vymažte partnera, stredisko, zákazku a presný doklad. Produkt/sklad môžete zúžiť.")
      End If

      Dim r As FenrevelAnalytikaVysledok =
         FenrevelAnalytikaTabulky.Vytvor("Efektívnosť zásob – priemer, obrátka a význam sortimentu",
            "Skupina", GetType(String),
            "Sklad", GetType(String),
            "MJ", GetType(String),
            "Stav", GetType(Decimal),
            "Hodnota zásob", GetType(Decimal),
            "Priemerná hodnota zásob", GetType(Decimal),
            "Pokryté dni", GetType(Integer),
            "Záporné dni", GetType(Integer),
            "Hodnota", GetType(Decimal),
            "Marža", GetType(Decimal),
            "Náklad fyzického odbytu", GetType(Decimal),
            "Predané množstvo", GetType(Decimal),
            "Obrátka za obdobie", GetType(Decimal),
            "Obrátka prepočítaná na rok", GetType(Decimal),
            "Maržové zhodnotenie zásob %", GetType(Decimal),
            "Podiel kladnej marže %", GetType(Decimal),
            "ABC marže", GetType(String),
            "XYZ odbytu", GetType(String),
            "Variabilita odbytu", GetType(Decimal),
            "Úplné mesiace", GetType(Integer),
            "Posledný výdaj", GetType(Date),
            "Dní bez výdaja", GetType(Integer),
            "Posledný skladový pohyb", GetType(Date),
            "Dní bez skladového pohybu", GetType(Integer),
            "Signál", GetType(String))

      ' These hidden identifier columns are filled after Pridaj, from the group's latest stock
      ' record.
      r.Tabulka.Columns.Add("_KatalogOid", GetType(Guid))
      r.Tabulka.Columns.Add("_SkladOid", GetType(Guid))
      r.Tabulka.Columns.Add("_ProduktKluc", GetType(String))
      r.Tabulka.Columns.Add("_MJ", GetType(String))

      Dim vybrane As List(Of FenrevelAnalytikaPolozka) = FenrevelAnalytikaVypocty.Vyber(data, filter)
      ' ILookup returns an empty sequence for a missing key, so a stock group with no sales gets
      ' zero sums rather than an exception.
      Dim odbyt As ILookup(Of String, FenrevelAnalytikaPolozka) = vybrane.ToLookup(Function(p) Kluc(p.ProduktKluc, p.SkladOid))
      Dim priemery As ILookup(Of String, FenrevelAnalytikaPriemernaZasoba) = data.PriemerneZasoby.
         ToLookup(Function(p) Kluc(p.ProduktKluc, p.SkladOid))

      '--------------------- aktuálny vstup: jedna presná karta na riadok
      Dim zasoby As List(Of IGrouping(Of String, FenrevelAnalytikaZasoba)) = data.Zasoby.
         Where(Function(z) FenrevelAnalytikaVypocty.ZodpovedaProdukt(filter, z.KatalogOid, z.ProduktKluc, z.MJ) AndAlso
                           (filter.SkladOids.Count = 0 OrElse filter.SkladOids.Contains(z.SkladOid)) AndAlso
                           FenrevelAnalytikaTabulky.Obsahuje(z.Kod & " " & z.Produkt, filter.Produkt) AndAlso
                           FenrevelAnalytikaTabulky.Obsahuje(z.Sklad, filter.Sklad)).
         GroupBy(Function(z) Kluc(z.ProduktKluc, z.SkladOid)).ToList()

      ' Negative margins are clamped to zero, so they never carry positive weight in the ABC
      ' ranking.
      Dim abc = zasoby.
         Select(Function(g) New With {.Kluc = g.Key, .Marza = Math.Max(0D, odbyt(g.Key).Sum(Function(p) p.Marza))}).
         OrderByDescending(Function(g) g.Marza).ToList()

      Dim maxKladna As Decimal = abc.Sum(Function(x) x.Marza)
      Dim segment As New Dictionary(Of String, String)
      Dim kumulativ As Decimal = 0D

      ' The class is decided from the cumulative share before the current item is added. Example:
      ' margins 70, 20 and 10 give A at share 0, A at 0.7 and B at 0.9.
      For Each g In abc
         segment(g.Kluc) =
            If(g.Marza > 0D AndAlso maxKladna > 0D,
               If(kumulativ < 0.8D, "A", If(kumulativ < 0.95D, "B", "C")),
               "Bez kladnej marže")
         If maxKladna > 0D Then kumulativ += g.Marza / maxKladna
      Next

      For Each g As IGrouping(Of String, FenrevelAnalytikaZasoba) In zasoby
         ' The latest record by Datum supplies the code, name, warehouse and unit shown in the
         ' row.
         Dim posledna As FenrevelAnalytikaZasoba = g.OrderByDescending(Function(p) p.Datum).First()
         Dim polozky As List(Of FenrevelAnalytikaPolozka) = odbyt(g.Key).ToList()
         Dim priemereVsetky As List(Of FenrevelAnalytikaPriemernaZasoba) = priemery(g.Key).ToList()

         ' Distinct date ranges keep identical intervals from being counted twice in covered days.
         ' Each range is inclusive, hence the +1.
         Dim pokrytie As List(Of Tuple(Of Date, Date)) = priemereVsetky.
            Select(Function(x) Tuple.Create(x.Od, x.DoDna)).Distinct().ToList()
         Dim pokryteDni As Integer = pokrytie.Sum(Function(x) (x.Item2 - x.Item1).Days + 1)
         ' The average is value-days divided by covered days. It is Nothing when no days are
         ' covered or any record lacks a usable price.
         Dim priemer As Decimal? =
            If(pokryteDni <= 0 OrElse priemereVsetky.Any(Function(x) Not x.CenaDostupna),
               CType(Nothing, Decimal?),
               priemereVsetky.Sum(Function(x) x.HodnotaDni) / If(pokryteDni > 0, pokryteDni, 1))

         Dim zaporneDni As Integer = priemereVsetky.Sum(Function(x) x.ZaporneDni)
         ' Only delivery-note items count for physical sales quantity and cost, while margin and
         ' value sums use every selected item.
         Dim doklady As List(Of FenrevelAnalytikaPolozka) = polozky.Where(Function(p) p.Doklad.DL).ToList()
         Dim odbytQty As Decimal = doklady.Sum(Function(p) p.Vydaj - p.Prijem)
         Dim nakRozp As Decimal = doklady.Sum(Function(p) (p.Vydaj - p.Prijem) * p.NakupnaCena)

         ' Turnover is the net cost of physical sales divided by the average value. Any
         ' negative-stock day makes it Nothing.
         Dim obratkaObd As Decimal? = If(
            priemer Is Nothing OrElse priemer.Value <= 0D OrElse zaporneDni <> 0,
            CType(Nothing, Decimal?),
            nakRozp / If(priemer.Value > 0D, priemer.Value, 1D))

         Dim marza As Decimal? = If(
            priemer Is Nothing OrElse priemer.Value <= 0D OrElse zaporneDni <> 0,
            CType(Nothing, Decimal?),
            FenrevelAnalytikaVypocty.Percento(polozky.Sum(Function(p) p.Marza), priemer.Value))

         Dim vydaje As List(Of FenrevelAnalytikaPolozka) = doklady.Where(Function(p) p.Vydaj - p.Prijem > 0D).ToList()
         Dim posledny As Date? = If(vydaje.Count > 0,
            CType(vydaje.Max(Function(p) p.Doklad.Datum.Date), Date?),
            CType(Nothing, Date?))

         Dim mesiace As New List(Of Decimal)
         ' Counting starts at the first whole month on or after DatumOd. For example, Jan 15
         ' starts at Feb 1.
         Dim mesiac As Date = New Date(filter.DatumOd.Year, filter.DatumOd.Month, 1)
         If mesiac < filter.DatumOd.Date Then mesiac = mesiac.AddMonths(1)

         ' A month is considered only if its last day is within the range. It is added only if
         ' coverage equals its length, and negative net sales count as zero.
         While mesiac.AddMonths(1).AddDays(-1) <= filter.DatumDo.Date
            Dim od As Date = mesiac
            Dim do_ As Date = mesiac.AddMonths(1)
            If FenrevelAnalytikaPorovnania.PokryteDni(data, od, do_.AddDays(-1)) = (do_ - od).Days Then
               mesiace.Add(Math.Max(0D, doklady.Where(Function(p) p.Doklad.Datum.Date >= od AndAlso p.Doklad.Datum.Date < do_).Sum(Function(p) p.Vydaj - p.Prijem)))
            End If
            mesiac = do_
         End While

         Dim xyzVysledok As Tuple(Of String, Decimal?) = FenrevelAnalytikaEfektivnostZasob.Pravidelnost(mesiace)
         ' With no outflow, the whole inclusive filter range counts as days without outflow.
         Dim dniBezVydaja As Integer = If(posledny Is Nothing,
            (filter.DatumDo.Date - filter.DatumOd.Date).Days + 1,
            (filter.DatumDo.Date - posledny.Value).Days)

         Dim posledPohyb As Date? = If(
            priemereVsetky.Where(Function(x) x.PoslednyPohyb IsNot Nothing).Select(Function(x) x.PoslednyPohyb.Value).ToList.Count <= 0,
            CType(Nothing, Date?),
            priemereVsetky.Where(Function(x) x.PoslednyPohyb IsNot Nothing).Select(Function(x) x.PoslednyPohyb.Value).ToList.Max())

         ' With no known movement, covered days serve as the count, which is a lower bound of the
         ' loaded history.
         Dim dniBezPohybu As Integer = If(
            posledPohyb Is Nothing,
            pokryteDni,
            (filter.DatumDo.Date - posledPohyb.Value).Days)

         Dim aktualny As Decimal = g.Sum(Function(p) p.Stav)
         Dim signaly As New List(Of String)
         If zaporneDni > 0 Then signaly.Add("Záporná zásoba v období – pomery neurčené")
         If priemer Is Nothing Then signaly.Add("Chýbajú dostupné dni alebo nenulové priemerné ceny")
         If aktualny > 0D AndAlso posledny Is Nothing Then signaly.Add("Bez kladného výdaja v načítanom rozsahu")
         ' The 180-day outflow signal applies only when there is positive current stock and at
         ' least one recorded outflow.
         If aktualny > 0D AndAlso posledny IsNot Nothing AndAlso dniBezVydaja >= 180 Then signaly.Add("Aspoň 180 dní bez výdaja")
         If polozky.Sum(Function(p) p.Marza) < 0D Then signaly.Add("Záporná obchodná marža")

         ' Arguments follow the column order defined above. The annual figure scales turnover by
         ' 365 over covered days, so turnover 2 over 73 days becomes 10.
         Call FenrevelAnalytikaTabulky.Pridaj(
            r, g.Key,
            polozky,
            posledna.Kod & " " & posledna.Produkt,
            posledna.Sklad,
            posledna.MJ,
            aktualny,
            g.Sum(Function(p) p.Stav * p.Cena),
            FenrevelAnalytikaTabulky.Db(priemer),
            pokryteDni,
            zaporneDni,
            polozky.Sum(Function(p) p.Hodnota),
            polozky.Sum(Function(p) p.Marza),
            nakRozp,
            odbytQty,
            FenrevelAnalytikaTabulky.Db(obratkaObd),
            FenrevelAnalytikaTabulky.Db(
               If(obratkaObd Is Nothing OrElse pokryteDni <= 0,
                  CType(Nothing, Decimal?),
                  obratkaObd.Value * 365D / If(pokryteDni > 0, pokryteDni, 1))),
            FenrevelAnalytikaTabulky.Db(marza),
            FenrevelAnalytikaTabulky.Db(FenrevelAnalytikaVypocty.Percento(Math.Max(0D, polozky.Sum(Function(p) p.Marza)), maxKladna)),
            segment(g.Key),
            xyzVysledok.Item1,
            FenrevelAnalytikaTabulky.Db(xyzVysledok.Item2),
            mesiace.Count,
            If(posledny Is Nothing, CType(DBNull.Value, Object), CType(posledny.Value, Object)),
            dniBezVydaja,
            If(posledPohyb Is Nothing, CType(DBNull.Value, Object), CType(posledPohyb.Value, Object)),
            dniBezPohybu,
            String.Join("; ", signaly))

         ' The row Pridaj just appended is taken to be the last row of the table.
         Dim novy As DataRow = r.Tabulka.Rows(r.Tabulka.Rows.Count - 1)
         novy("_KatalogOid") = posledna.KatalogOid
         novy("_SkladOid") = posledna.SkladOid
         novy("_ProduktKluc") = posledna.ProduktKluc
         novy("_MJ") = posledna.MJ
      Next

      '--------------------- stagnácia: ponechať kladný stav a aspoň 180 dní bez skladového pohybu
      If pohlad = FenrevelAnalytikaPohlad.StagnaciaZasob Then
         ' ToList fixes the set of rows before removal, so the Rows collection is not changed
         ' while it is being enumerated. Each removed row also loses its detail entry.
         For Each dr As DataRow In r.Tabulka.Rows.Cast(Of DataRow)().
            Where(Function(d) CDec(d("Stav")) <= 0D OrElse CInt(d("Dní bez skladového pohybu")) < 180).ToList()
            r.Detaily.Remove(CStr(dr("_Kluc")))
            r.Tabulka.Rows.Remove(dr)
         Next
      End If

      ' The ABC/XYZ view sorts by share of positive margin, and the other views sort by current
      ' stock value.
      r.Tabulka.DefaultView.Sort =
         If(pohlad = FenrevelAnalytikaPohlad.AbcXyz,
            "[Podiel kladnej marže %] DESC",
            "[Hodnota zásob] DESC")
      r.Poznamka = "Priemer je časovo vážená kladná koncová denná zásoba × " &
         "mesačná vážená priemerná cena príslušného hospodárskeho obdobia. " &
         "Súčet hodnotových dní / skutočne pokryté dni; nie iba koncový stav " &
         "ani FIFO. Obrátka = čistý náklad fyzického odbytu DL / priemer; FA " &
         "nedvojí množstvo. Ročný prepočet používa 365 dní, je normalizácia, " &
         "nie prognóza. Maržové zhodnotenie = obchodná marža FA/DL / priemerná " &
         "hodnota zásob, za vybrané obdobie, nie čistý zisk. Pri záporných " &
         "zásobách alebo chýbajúcej cene sú pomery prázdne. ABC je poradie " &
         "produkt/sklad podľa kladnej marže, kumulatívne A do80 %, B do95 %, " &
         "C zvyšok; záporné marže sa nezmenia na pozitívnu váhu. XYZ: aspoň6úplných pokrytých kalendárnych mesiacov vrátane núl; variačný koeficient X≤0.5, Y≤1, Z>1. " &
         "Ide o surovú variabilitu vrátane sezónnosti. " &
         "Stagnácia vyžaduje kladný aktuálny stav a aspoň180dní bez skladového " &
         "pohybu; čerstvý príjem sa neoznačí za starú zásobu len pre chýbajúci " &
         "predaj. Bez zisteného pohybu je počet dní dolná hranica načítanej " &
         "histórie, nie vek konkrétnej šarže. Historické stavy/ceny používajú dnes " &
         "evidované údaje, nie nemenný archív. Čitateľ obsahuje iba povolené predajné doklady; menovateľ celú dostupnú kartu."

      Return r

   End Function

End Class
