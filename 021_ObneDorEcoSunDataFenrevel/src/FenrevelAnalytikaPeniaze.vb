' Builds the money views of the analytics from the loaded salda: balances per partner, a due-date
' list, recorded payments per period, and a 90-day expected cash flow. Vytvor is the entry point.
' Vyber checks the filter and picks the salda, one private builder turns them into a result table,
' and a shared note plus any loader warnings are added around the view's own note. Every row added
' through Pridaj records the Oids of the salda behind it in SaldoDetaily, and Uhrady also stores
' each period's movements in FinancnePohybyDetaily; Detail later reads both maps to drill into
' chosen row keys. Parametre and NacitajParametre move a cash-flow scenario to and from a one-row
' DataTable whose column order they share.
Option Strict On
Option Explicit On

Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Base

Public NotInheritable Class FenrevelAnalytikaPeniaze

   Private Sub New()
   End Sub

   ''' <summary>
   ''' True exactly for the four views Vytvor can build; Vytvor throws for any other view.
   ''' </summary>
   Public Shared Function JePohlad(ByVal p As FenrevelAnalytikaPohlad) As Boolean
      Return {FenrevelAnalytikaPohlad.PeniazePartneri, FenrevelAnalytikaPohlad.SplatnostiDoklady,
              FenrevelAnalytikaPohlad.UhradyVyvoj, FenrevelAnalytikaPohlad.PenaznyTok}.Contains(p)
   End Function

   Public Shared Function Vyber(ByVal data As FenrevelAnalytikaData, ByVal f As FenrevelAnalytikaFilter) As List(Of FenrevelAnalytikaSaldo)
      f.Over()
      ' The salda are a snapshot taken at FinancieDatum, so the filter's end day must match it;
      ' time of day is ignored on both sides.
      If (f.Zdroj <> FenrevelAnalytikaZdroj.Peniaze OrElse Not data.FinancieNacitane) _
         OrElse data.FinancieDatum.Date <> f.DatumDo.Date Then Throw New ArgumentException("Najprv načítajte finančný stav ku zvolenému dátumu zo zdroja Peniaze.")
      ' A balance belongs to a whole document, so any product, catalog, warehouse, order,
      ' document-key or unit filter is rejected rather than silently ignored; only partner and
      ' center filters remain usable. Concatenating the three texts lets one whitespace test cover
      ' all of them.
      If (Not String.IsNullOrWhiteSpace(f.Produkt & f.Sklad & f.Zakazka)) OrElse
            f.KatalogOid <> Guid.Empty OrElse f.KatalogOids.Count > 0 OrElse
            f.ProduktoveKluce.Count > 0 OrElse f.SkladOids.Count > 0 OrElse f.ZakazkaOids.Count > 0 OrElse
            f.DokladKluce.Count > 0 OrElse Not String.IsNullOrWhiteSpace(f.MJ) Then Throw New ArgumentException("Saldo je za celý doklad. Produktové, skladové a zákazkové filtre nemožno spoľahlivo priradiť k jeho zostatku.")
      ' Math.Abs(Typ) = 1 keeps only receivables (1) and payables (-1). Partner and center are
      ' each filtered by a key set, where an empty set means no restriction, and also by text
      ' through Obsahuje.
      Return data.Norritec.Where(Function(p) Math.Abs(p.Typ) = 1 AndAlso p.Datum.Date <= f.DatumDo.Date AndAlso
                    (f.PartnerKluce.Count = 0 OrElse f.PartnerKluce.Contains(p.PartnerKluc)) AndAlso
                    FenrevelAnalytikaTabulky.Obsahuje(p.Partner, f.Partner) AndAlso
                    (f.StrediskoOids.Count = 0 OrElse f.StrediskoOids.Contains(p.StrediskoOid)) AndAlso
                    FenrevelAnalytikaTabulky.Obsahuje(p.Stredisko, f.Stredisko)).ToList
   End Function

   ''' <summary>
   ''' Every row of these views goes through here, so each row key maps to the distinct Oids of its
   ''' salda, which Detail relies on. A balance row gets an empty item list because it has no
   ''' product items.
   ''' </summary>
   Private Shared Sub Pridaj(ByVal v As FenrevelAnalytikaVysledok, ByVal kluc As String, ByVal norritec As IEnumerable(Of FenrevelAnalytikaSaldo),
                             ByVal ParamArray values() As Object)
      FenrevelAnalytikaTabulky.Pridaj(v, kluc, New List(Of FenrevelAnalytikaPolozka), values)
      v.SaldoDetaily(kluc) = norritec.Select(Function(p) p.Oid).Distinct.ToList
   End Sub

   Public Shared Function Vytvor(ByVal data As FenrevelAnalytikaData, ByVal f As FenrevelAnalytikaFilter, ByVal p As FenrevelAnalytikaPohlad,
                                 Optional ByVal scenar As FenrevelAnalytikaPenaznyScenar = Nothing) As FenrevelAnalytikaVysledok
      ' Vyber runs before the view is chosen, so an invalid filter throws even when the view is
      ' unknown.
      Dim norritec = Vyber(data, f), v As FenrevelAnalytikaVysledok
      Select Case p
         Case FenrevelAnalytikaPohlad.PeniazePartneri : v = Partneri(norritec, f.DatumDo.Date)
         Case FenrevelAnalytikaPohlad.SplatnostiDoklady : v = Splatnosti(norritec, f.DatumDo.Date)
         Case FenrevelAnalytikaPohlad.UhradyVyvoj : v = Uhrady(data, norritec, f)
         Case FenrevelAnalytikaPohlad.PenaznyTok : v = Tok(data, norritec, f, If(scenar, New FenrevelAnalytikaPenaznyScenar()))
         Case Else : Throw New ArgumentException("Neznámy finančný prehľad.")
      End Select
      v.Poznamka = "Saldo a úhrady v základnej mene vrátane DPH, iba povolené agendy a záznamy. Stav je k poslednému dňu rozsahu; nevylučuje staršie nezaplatené doklady. Historický stav je rekonštrukcia z dnes dostupných pohybov, nie archivovaný stav. Predfaktúry nie sú dlhy ani duplicitné inkasá. Zápočty, kurzové rozdiely a zúčtovanie preddavku sa nepočítajú ako peňažná úhrada. " & v.Poznamka
      If data.Upozornenia.Count > 0 Then v.Poznamka &= Environment.NewLine & String.Join(Environment.NewLine, data.Upozornenia)
      Return v
   End Function

   Private Shared Function Partneri(ByVal norritec As List(Of FenrevelAnalytikaSaldo), ByVal den As Date) As FenrevelAnalytikaVysledok
      Dim v = FenrevelAnalytikaTabulky.Vytvor("Peniaze partnerov", "Skupina", GetType(String), "Pohľadávky", GetType(Decimal),
                     "Záväzky", GetType(Decimal), "Čisté saldo", GetType(Decimal),
                     "Pohľadávky po splatnosti", GetType(Decimal), "Záväzky po splatnosti", GetType(Decimal),
                     "Dobropisy / preplatky", GetType(Decimal), "Doklady", GetType(Integer), "Neurčené zostatky", GetType(Integer))
      ' Salda with a known zero balance are skipped, while unknown balances stay in so they can be
      ' counted. Each partner key gives one row, and a null partner name shows as "Bez partnera".
      For Each g In norritec.Where(Function(x) Not x.Zostatok.HasValue OrElse x.Zostatok.Value <> 0D).GroupBy(Function(x) x.PartnerKluc)
         Dim poznate = g.Where(Function(x) x.Zostatok.HasValue).ToList, neurcene = g.Count - poznate.Count
         Dim pohladavky = poznate.Where(Function(x) x.Typ = 1 AndAlso x.Zostatok.Value > 0D).Sum(Function(x) x.Zostatok.Value)
         Dim zavazky = poznate.Where(Function(x) x.Typ = -1 AndAlso x.Zostatok.Value > 0D).Sum(Function(x) x.Zostatok.Value)
         ' The net saldo sums Zostatok times Typ, so payables and negative balances subtract. For
         ' example, a receivable of 100, a payable of 40 and a receivable credit of -20 give 100 -
         ' 40 - 20 = 40. If any balance in the group is unknown, the net is left blank so the
         ' known part does not look complete. Overdue means the due date is strictly before den,
         ' and the credit column takes every negative balance as an absolute value.
         Pridaj(v, g.Key, g, If(g.First.Partner, "Bez partnera"), pohladavky, zavazky,
                If(neurcene = 0, DirectCast(poznate.Sum(Function(x) x.Zostatok.Value * x.Typ), Object), DBNull.Value),
                poznate.Where(Function(x) x.Typ = 1 AndAlso x.Zostatok.Value > 0D AndAlso x.Splatnost IsNot Nothing AndAlso x.Splatnost.Value < den).Sum(Function(x) x.Zostatok.Value),
                poznate.Where(Function(x) x.Typ = -1 AndAlso x.Zostatok.Value > 0D AndAlso x.Splatnost IsNot Nothing AndAlso x.Splatnost.Value < den).Sum(Function(x) x.Zostatok.Value),
                poznate.Where(Function(x) x.Zostatok.Value < 0D).Sum(Function(x) Math.Abs(x.Zostatok.Value)), g.Count, neurcene)
      Next
      v.Poznamka = "Kladné dlhy sú zobrazené oddelene od preplatkov / dobropisov. Pri neurčených zostatkoch sú sumy iba známou časťou; čisté saldo zostáva prázdne."
      Return v
   End Function

   ''' <summary>
   ''' When vrataneVyrovnanych is True, fully settled salda are listed too; only Detail passes True.
   ''' </summary>
   Private Shared Function Splatnosti(ByVal norritec As List(Of FenrevelAnalytikaSaldo), ByVal den As Date, _
                                      Optional ByVal vrataneVyrovnanych As Boolean = False) As FenrevelAnalytikaVysledok
      Dim v = FenrevelAnalytikaTabulky.Vytvor("Splatnosti dokladov", "Skupina", GetType(String), "Partner", GetType(String),
                     "Druh", GetType(String), "Dátum dokladu", GetType(Date), "Splatnosť", GetType(Date),
                     "Dni po splatnosti", GetType(Integer), "Pásmo splatnosti", GetType(String),
                     "Predpis", GetType(Decimal), "Vyrovnané saldo", GetType(Decimal), "Zostatok", GetType(Decimal),
                     "HS", GetType(String), "Kvalita", GetType(String))
      For Each s In norritec.Where(Function(a) (vrataneVyrovnanych OrElse (Not a.Zostatok.HasValue OrElse a.Zostatok.Value <> 0D)))
         ' Days past due are clamped at 0, so a document that is not yet due shows 0 and only the
         ' band below tells it apart.
         Dim dni = If(s.Splatnost Is Nothing, DirectCast(Nothing, Integer?), Math.Max(0, CInt((den - s.Splatnost.Value).TotalDays)))
         ' With den on 31 March, a due date of 15 February gives 44 days and the band "31–60 dní".
         ' A due date equal to den gives "Splatné dnes", and any later due date gives "Nesplatné".
         Dim pasmo = If(s.Splatnost Is Nothing, "Bez termínu", If(s.Splatnost.Value > den, "Nesplatné",
                     If(dni.GetValueOrDefault = 0, "Splatné dnes", If(dni.Value <= 30, "1–30 dní",
                     If(dni.Value <= 60, "31–60 dní", If(dni.Value <= 90, "61–90 dní", "Nad 90 dní"))))))
         ' Prescribed and settled amounts are blanked when the balance is unknown, so no row shows
         ' figures beside an empty balance.
         Pridaj(v, s.Kluc, {s}, s.Cislo, s.Partner, If(s.Typ = 1, "Pohľadávka", "Záväzok"), s.Datum,
                If(s.Splatnost Is Nothing, DirectCast(DBNull.Value, Object), s.Splatnost.Value), If(dni Is Nothing, DirectCast(DBNull.Value, Object), dni.Value),
                pasmo, If(s.Zostatok Is Nothing, DirectCast(DBNull.Value, Object), s.Predpis), If(s.Zostatok Is Nothing, DirectCast(DBNull.Value, Object), s.Uhrada),
                FenrevelAnalytikaTabulky.Db(s.Zostatok), s.Stredisko, s.Dovod)
      Next
      Return v
   End Function

   Private Shared Function Uhrady(ByVal data As FenrevelAnalytikaData, ByVal norritec As List(Of FenrevelAnalytikaSaldo), ByVal f As FenrevelAnalytikaFilter) As FenrevelAnalytikaVysledok
      Dim v = FenrevelAnalytikaTabulky.Vytvor("Evidované peňažné úhrady", "Obdobie", GetType(Date), "Inkaso", GetType(Decimal),
                     "Platby", GetType(Decimal), "Čistý tok úhrad", GetType(Decimal), "Nepeňažné vyrovnanie", GetType(Decimal),
                     "Peňažné pohyby", GetType(Integer), "Doklady", GetType(Integer))
      v.GrafArgument = "Obdobie"
      ' Saldo Oids must be unique or ToDictionary throws. Only movements of the selected salda are
      ' used, and each saldo's Typ decides the direction.
      Dim mapa = norritec.ToDictionary(Function(x) x.Oid)
      ' Movements must fall between DatumOd and DatumDo by day and have a nonzero amount. They are
      ' grouped by the period start that ZaciatokObdobia returns for Clenenie, in ascending order.
      For Each g In data.SaldoPohyby.Where(Function(x) mapa.ContainsKey(x.SaldoOid) AndAlso x.Datum.Date >= f.DatumOd.Date AndAlso
                                           x.Datum.Date <= f.DatumDo.Date AndAlso x.Uhrada <> 0D).GroupBy(
                                           Function(x) FenrevelAnalytikaVypocty.ZaciatokObdobia(x.Datum, f.Clenenie)).OrderBy(Function(x) x.Key)
         ' Only cash movements count as collections or payments; the rest go to the non-cash
         ' column.
         Dim pohyby = g.Where(Function(x) x.JePenaznaUhrada).ToList
         Dim inkaso = pohyby.Where(Function(x) mapa(x.SaldoOid).Typ = 1).Sum(Function(x) x.Uhrada)
         Dim platby = pohyby.Where(Function(x) mapa(x.SaldoOid).Typ = -1).Sum(Function(x) x.Uhrada)
         ' All movements of the period, cash and non-cash, are stored under the row's yyyyMMdd
         ' key; this map is what makes Detail list movements instead of due dates.
         v.FinancnePohybyDetaily(g.Key.ToString("yyyyMMdd")) = g.ToList
         ' Net flow is collections minus payments. Non-cash settlement is signed by Typ, so it is
         ' positive on receivables and negative on payables. The last two values count cash
         ' movements and distinct salda.
         Pridaj(v, g.Key.ToString("yyyyMMdd"), g.Select(Function(x) mapa(x.SaldoOid)), g.Key, inkaso, platby, inkaso - platby,
                g.Where(Function(x) Not x.JePenaznaUhrada).Sum(Function(x) x.Uhrada * mapa(x.SaldoOid).Typ), pohyby.Count, g.Select(Function(x) x.SaldoOid).Distinct.Count)
      Next
      v.Poznamka = "Ide o platby priradené k dostupným saldám; bankové prevody medzi vlastnými účtami ani iné nealokované peňažné pohyby sa tu nedopĺňajú. Nepeňažné vyrovnanie je podpísané podľa pohľadávky / záväzku."
      Return v
   End Function

   ''' <summary>
   ''' Returns the day an open balance is expected to move cash. It returns Nothing for an unknown,
   ''' zero or negative balance, or for a saldo with no due date.
   ''' </summary>
   Public Shared Function DatumToku(ByVal x As FenrevelAnalytikaSaldo, ByVal den As Date, ByVal scenar As FenrevelAnalytikaPenaznyScenar) As Date?
      If x.Zostatok Is Nothing OrElse x.Zostatok.Value <= 0D OrElse x.Splatnost Is Nothing Then Return Nothing
      ' An overdue receivable is placed DniInkasaPoSplatnosti days after den when the scenario
      ' sets that value; otherwise it stays unplaced.
      If x.Typ = 1 AndAlso x.Splatnost.Value < den Then Return If(scenar.DniInkasaPoSplatnosti Is Nothing, DirectCast(Nothing, Date?), den.AddDays(scenar.DniInkasaPoSplatnosti.Value))
      ' Everything else, including overdue payables, goes to its due date plus the scenario delay
      ' for its direction. A receivable due exactly on den is not overdue and also takes this
      ' path.
      Dim v = x.Splatnost.Value.AddDays(If(x.Typ = 1, scenar.OneskorenieInkasa, scenar.OneskoreniePlatieb))
      ' A date on or before den moves to the next day. With den on 1 June, a payable due 28 May
      ' with a 2-day delay lands on 30 May and becomes 2 June. A receivable due 10 June with a
      ' 5-day delay lands on 15 June.
      Return If(v <= den, den.AddDays(1), v)
   End Function

   Private Shared Function Tok(ByVal data As FenrevelAnalytikaData, ByVal norritec As List(Of FenrevelAnalytikaSaldo),
                               ByVal f As FenrevelAnalytikaFilter, ByVal scenar As FenrevelAnalytikaPenaznyScenar) As FenrevelAnalytikaVysledok
      scenar.Over()
      Dim v = FenrevelAnalytikaTabulky.Vytvor("Očakávaný peňažný tok 30 / 60 / 90 dní", "Obdobie", GetType(Date), "Horizont dní", GetType(Integer),
                     "Míľnik", GetType(String), "Očakávané inkaso", GetType(Decimal), "Očakávané platby", GetType(Decimal),
                     "Iné príjmy – scenár", GetType(Decimal), "Iné výdavky – scenár", GetType(Decimal), "Kumulovaný tok", GetType(Decimal),
                     "Likvidita – scenár", GetType(Decimal), "Nezaradené pohľadávky", GetType(Decimal),
                     "Nezaradené záväzky", GetType(Decimal), "Dobropisy / preplatky", GetType(Decimal), "Neurčené zostatky", GetType(Integer))
      v.GrafArgument = "Obdobie"
      ' Each saldo's flow date is computed once here; saldo Oids must be unique.
      Dim mapa = norritec.ToDictionary(Function(x) x.Oid, Function(x) DatumToku(x, f.DatumDo.Date, scenar))
      ' An ILookup returns an empty sequence for a day with no salda, so the day loop needs no key
      ' check.
      Dim koszovanie = norritec.Where(Function(x) mapa(x.Oid) IsNot Nothing).ToLookup(Function(x) mapa(x.Oid).Value)
      ' Unplaced positive balances are overdue receivables with no collection assumption and salda
      ' with no due date.
      Dim nezaradene = norritec.Where(Function(x) mapa(x.Oid) Is Nothing AndAlso x.Zostatok.GetValueOrDefault > 0D).ToList
      Dim nezaraden = norritec.AsEnumerable.Count(Function(x) x.Zostatok Is Nothing)
      Dim nezaraPo = nezaradene.Where(Function(x) x.Typ = 1).Sum(Function(x) x.Zostatok.Value)
      Dim nezarazZa = nezaradene.Where(Function(x) x.Typ = -1).Sum(Function(x) x.Zostatok.Value)
      Dim nezaraDobropisy = norritec.Where(Function(x) x.Zostatok.GetValueOrDefault < 0D).Sum(Function(x) Math.Abs(x.Zostatok.Value))
      ' A user starting balance always wins. The loaded liquidity is used only when no partner or
      ' center filter narrows the salda; otherwise the liquidity column stays blank.
      Dim likvidita As Decimal? = If(scenar.PociatocnyStav, If(String.IsNullOrWhiteSpace(f.Partner & f.Stredisko) AndAlso f.PartnerKluce.Count = 0 AndAlso f.StrediskoOids.Count = 0, data.Likvidita, DirectCast(Nothing, Decimal?)))
      Dim kumulovany As Decimal = 0D
      ' Walks days 1 to 90 after DatumDo, and only flow dates in that range land in a row.
      For i = 1 To 90
         Dim den = f.DatumDo.Date.AddDays(i), sald = koszovanie(den).ToList
         Dim inkaso = sald.Where(Function(x) x.Typ = 1).Sum(Function(x) x.Zostatok.Value)
         Dim platby = sald.Where(Function(x) x.Typ = -1).Sum(Function(x) x.Zostatok.Value)
         ' Monthly scenario amounts are spread over the days of each day's own month: 3100 gives
         ' 100 a day in a 31-day month and about 103.33 in a 30-day month.
         Dim denIne = scenar.IneMesacnePrijmy / DateTime.DaysInMonth(den.Year, den.Month)
         Dim denVydj = scenar.IneMesacneVydavky / DateTime.DaysInMonth(den.Year, den.Month)
         ' The running total includes the scenario's other income and expenses, not only the
         ' salda.
         kumulovany += inkaso - platby + denIne - denVydj
         ' The milestone text appears only on days 30, 60 and 90. The unplaced totals and the
         ' unknown count repeat unchanged on every row. Liquidity is the starting balance plus the
         ' running total.
         Pridaj(v, den.ToString("yyyyMMdd"), sald, den, i, If(i Mod 30 = 0, i.ToString & " dní", String.Empty), inkaso, platby,
                denIne, denVydj, kumulovany, If(likvidita Is Nothing, DirectCast(DBNull.Value, Object), likvidita.Value + kumulovany),
                nezaraPo, nezarazZa, nezaraDobropisy, nezaraden)
      Next
      ' The closing sentence says where the starting balance came from: the loader's description,
      ' or a note that the user entered it.
      v.Poznamka = "Denný scenár z kladných otvorených sald podľa splatnosti a zadaných posunov. Pohľadávky po splatnosti bez zadaného predpokladu inkasa, doklady bez termínu a dobropisy / preplatky nemajú domyslený termín toku. Záväzky už splatné sa plánujú na nasledujúci deň. Neurčené zostatky a nezaradené sumy zostávajú viditeľné, výsledok nie je úplný cashflow. Ostatné mesačné sumy sa rozdelia podľa dní mesiaca; zadávajte iba položky nezahrnuté v salde, napríklad neevidované mzdy / dane. " &
               If(scenar.PociatocnyStav Is Nothing, data.LikviditaPopis, "Počiatočný stav zadal používateľ. ")
      Return v
   End Function

   ''' <summary>
   ''' NacitajParametre reads these columns by index, so their order is fixed. Columns whose name
   ''' contains "dní" are Integer and the rest are Decimal.
   ''' </summary>
   Public Shared Function Parametre(ByVal s As FenrevelAnalytikaPenaznyScenar) As DataTable
      Dim t As New DataTable("Predpoklady peňažného toku")
      For Each col In {"Počiatočný stav", "Inkaso omeškaných pohľadávok za dní", "Posun inkasa dní",
                       "Posun platieb dní", "Iné mesačné príjmy", "Iné mesačné výdavky"}
         t.Columns.Add(col, If(col.Contains("dní"), GetType(Integer), GetType(Decimal)))
      Next
      t.Rows.Add(FenrevelAnalytikaTabulky.Db(s.PociatocnyStav), If(s.DniInkasaPoSplatnosti Is Nothing, DirectCast(DBNull.Value, Object), s.DniInkasaPoSplatnosti.Value),
                 s.OneskorenieInkasa, s.OneskoreniePlatieb, s.IneMesacnePrijmy, s.IneMesacneVydavky)
      Return t
   End Function

   Public Shared Function NacitajParametre(ByVal t As DataTable) As FenrevelAnalytikaPenaznyScenar
      ' Only the first row is read, and an empty table throws here.
      Dim r = t.Rows(0)
      ' A blank starting balance or blank overdue-collection days stays Nothing, meaning no
      ' starting balance or overdue receivables left unplaced. Every other blank cell becomes
      ' zero.
      Dim s As New FenrevelAnalytikaPenaznyScenar With {
         .PociatocnyStav = If(r.IsNull(0), DirectCast(Nothing, Decimal?), CDec(r(0))),
         .DniInkasaPoSplatnosti = If(r.IsNull(1), DirectCast(Nothing, Integer?), CInt(r(1))),
         .OneskorenieInkasa = If(r.IsNull(2), 0, CInt(r(2))), .OneskoreniePlatieb = If(r.IsNull(3), 0, CInt(r(3))),
         .IneMesacnePrijmy = If(r.IsNull(4), 0D, CDec(r(4))), .IneMesacneVydavky = If(r.IsNull(5), 0D, CDec(r(5)))}
      s.Over()
      Return s
   End Function

   ''' <summary>
   ''' Builds the drill-down for the chosen row keys of result v; keys without an entry are skipped.
   ''' </summary>
   Public Shared Function Detail(ByVal data As FenrevelAnalytikaData, ByVal v As FenrevelAnalytikaVysledok, ByVal kluce As IEnumerable(Of String)) As DataTable
      Dim oidy As New HashSet(Of Guid)(kluce.Where(Function(k) v.SaldoDetaily.ContainsKey(k)).SelectMany(Function(k) v.SaldoDetaily(k)))
      ' Of these views only Uhrady fills this map, so its results get a movement list and the
      ' others get a due-date list.
      If v.FinancnePohybyDetaily.Count > 0 Then
         Dim d = FenrevelAnalytikaTabulky.Vytvor("Úhrady a vyrovnanie norritec", "Doklad", GetType(String), "Partner", GetType(String), "Dátum úhrady", GetType(Date),
                        "Druh", GetType(String), "Forma", GetType(String), "Peňažný tok", GetType(Decimal), "Nepeňažné vyrovnanie", GetType(Decimal)).Tabulka
         Dim mapa = data.Norritec.ToDictionary(Function(x) x.Oid)
         ' Movements of several selected periods are merged, repeats are removed with Distinct,
         ' and the list is sorted by date.
         For Each pohyb In kluce.Where(Function(x) v.FinancnePohybyDetaily.ContainsKey(x)).SelectMany(Function(x) v.FinancnePohybyDetaily(x)).Distinct.OrderBy(Function(x) x.Datum)
            ' t is the movement amount signed by direction. It goes to the cash or non-cash column
            ' according to the movement, and the other column gets 0.
            Dim s = mapa(pohyb.SaldoOid), t = s.Typ * pohyb.Uhrada
            d.Rows.Add(s.Kluc, s.Cislo, s.Partner, pohyb.Datum, If(s.Typ = 1, "Inkaso", "Platba"), CType(pohyb.Forma, eFormaUhrady).ToString,
                       If(pohyb.JePenaznaUhrada, t, 0D), If(pohyb.JePenaznaUhrada, 0D, t))
         Next
         Return d
      End If
      ' Otherwise the drill-down lists due-date rows for the salda behind the selected keys,
      ' settled ones included. Days past due are counted at the snapshot date.
      Return Splatnosti(data.Norritec.Where(Function(x) oidy.Contains(x.Oid)).ToList, data.FinancieDatum, True).Tabulka
   End Function

End Class
