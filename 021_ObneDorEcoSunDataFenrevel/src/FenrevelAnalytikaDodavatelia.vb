''' <summary>
''' Builds four supplier-oriented analytics tables from loaded sales, invoiced purchases, external
''' receipts and own production: assortment profitability per supplier, purchase versus sale prices,
''' price rises of regular purchases, and a time series per source. Vytvor is the public entry
''' point. It checks that all four sources are loaded and dispatches on the view. Each builder
''' selects items per source through Vyber, groups them by supplier key or by a product|supplier
''' key, and writes rows through Tabulka and Riadok, which keep the hidden _Kluc column aligned with
''' the Detaily dictionary. The partner filter is removed before selection and reapplied here as a
''' supplier filter. Own production acts as one pseudo-supplier.
''' </summary>
Public NotInheritable Class FenrevelAnalytikaDodavatelia
    Private Sub New()
    End Sub

    Public Shared ReadOnly Property Zdroje() As FenrevelAnalytikaZdroj()
        Get
            ' Vytvor requires all of these sources in data.NacitaneZdroje. Vyvoj draws one curve
            ' for each of them, in this order.
            Return {FenrevelAnalytikaZdroj.Predaj, FenrevelAnalytikaZdroj.Nakup, FenrevelAnalytikaZdroj.PrijmyExterne, FenrevelAnalytikaZdroj.VlastnaVyroba}
        End Get
    End Property

    ''' <summary>
    ''' Lets callers route exactly these four views to Vytvor. Any other view makes Vytvor throw.
    ''' </summary>
    Public Shared Function JePohlad(ByVal pohlad As FenrevelAnalytikaPohlad) As Boolean
        Return {FenrevelAnalytikaPohlad.DodavatelskySortiment, FenrevelAnalytikaPohlad.DodavatelskeCeny, FenrevelAnalytikaPohlad.ZdrazeniePravidelnychNakupov, FenrevelAnalytikaPohlad.NakupPredajVyvoj}.Contains(pohlad)
    End Function

    ''' <summary>
    ''' A blank or whitespace filter matches everything. Otherwise the trimmed filter must occur
    ''' anywhere in the text, ignoring case, and null text counts as empty.
    ''' </summary>
    Private Shared Function Obsahuje(ByVal text As String, ByVal filter As String) As Boolean
        Return String.IsNullOrWhiteSpace(filter) OrElse (If(text, String.Empty)).IndexOf(filter.Trim(), StringComparison.CurrentCultureIgnoreCase) >= 0
    End Function

    ''' <summary>
    ''' All own-production items share the single key "vyroba", so production forms one supplier
    ''' group regardless of document partner.
    ''' </summary>
    Private Shared Function DodavatelKluc(ByVal p As FenrevelAnalytikaPolozka) As String
        Return If(p.Doklad.Zdroj = FenrevelAnalytikaZdroj.VlastnaVyroba, "vyroba", p.Doklad.PartnerKluc)
    End Function

    Private Shared Function Dodavatel(ByVal p As FenrevelAnalytikaPolozka) As String
        Return If(p.Doklad.Zdroj = FenrevelAnalytikaZdroj.VlastnaVyroba, "Vlastná výroba", p.Doklad.Partner)
    End Function

    ''' <summary>
    ''' Both partner criteria must hold: the display name contains the text filter, and when keys
    ''' are listed, the supplier key is one of them.
    ''' </summary>
    Private Shared Function VybranyDodavatel(ByVal p As FenrevelAnalytikaPolozka, ByVal filter As FenrevelAnalytikaFilter) As Boolean
        Return Obsahuje(Dodavatel(p), filter.Partner) AndAlso (filter.PartnerKluce.Count = 0 OrElse filter.PartnerKluce.Contains(DodavatelKluc(p)))
    End Function

    ''' <summary>
    ''' Partner restrictions are cleared before the shared selection runs. This class applies them
    ''' itself, against the supplier of purchases and receipts or the supplier's product set for
    ''' sales.
    ''' </summary>
    Private Shared Function Vyber(ByVal data As FenrevelAnalytikaData, ByVal filter As FenrevelAnalytikaFilter, ByVal zdroj As FenrevelAnalytikaZdroj) As List(Of FenrevelAnalytikaPolozka)
        Dim f As FenrevelAnalytikaFilter = filter.PreZdroj(zdroj)
        f.Partner = String.Empty
        f.PartnerKluce.Clear()
        Return FenrevelAnalytikaVypocty.Vyber(data, f)
    End Function

    ''' <summary>
    ''' Excludes items without a catalog link and returns or zero lines. Product and price matching
    ''' only uses these.
    ''' </summary>
    Private Shared Function Identifikovane(ByVal p As FenrevelAnalytikaPolozka) As Boolean
        Return p.KatalogOid <> Guid.Empty AndAlso p.Mnozstvo > 0D
    End Function

    ''' <summary>
    ''' Counts distinct documents, not lines. A purchase with three lines on one document counts
    ''' once.
    ''' </summary>
    Private Shared Function Pocet(ByVal polozky As IEnumerable(Of FenrevelAnalytikaPolozka)) As Integer
        Return polozky.Select(Function(p) p.Doklad.Kluc).Distinct().Count()
    End Function

    ''' <summary>
    ''' DataTable cells need DBNull rather than Nothing for a missing decimal.
    ''' </summary>
    Private Shared Function Db(ByVal hodnota As Decimal?) As Object
        Return If(hodnota.HasValue, DirectCast(hodnota.Value, Object), DBNull.Value)
    End Function

    ''' <summary>
    ''' Quantity-weighted average unit price over positive-quantity lines only, so returns do not
    ''' distort it. Example: quantities 2 and 3 with values 10 and 18 give 28 / 5 = 5.6. With
    ''' nakladova the numerator is NakupnaCena × quantity instead. Returns Nothing when no positive
    ''' quantity remains.
    ''' </summary>
    Private Shared Function Cena(ByVal polozky As IEnumerable(Of FenrevelAnalytikaPolozka), Optional ByVal nakladova As Boolean = False) As Decimal?
        Dim pl As List(Of FenrevelAnalytikaPolozka) = polozky.Where(Function(p) p.Mnozstvo > 0D).ToList()
        Dim mnozstvo As Decimal = pl.Sum(Function(p) p.Mnozstvo)
        If mnozstvo <= 0D Then Return Nothing
        Dim hodnota As Decimal = If(nakladova, pl.Sum(Function(p) p.NakupnaCena * p.Mnozstvo), pl.Sum(Function(p) p.Hodnota))
        Return hodnota / mnozstvo
    End Function

    ''' <summary>
    ''' Arguments after the title come in name, type pairs. An odd count fails on the missing type.
    ''' The first column is always the hidden _Kluc.
    ''' </summary>
    Private Shared Function Tabulka(ByVal nazov As String, ByVal ParamArray stlpce() As Object) As FenrevelAnalytikaVysledok
        Dim v As FenrevelAnalytikaVysledok = New FenrevelAnalytikaVysledok() With {.Nazov = nazov}
        v.Tabulka.Columns.Add("_Kluc", GetType(String))
        For i As Integer = 0 To stlpce.Length - 1 Step 2
            v.Tabulka.Columns.Add(CStr(stlpce(i)), DirectCast(stlpce(i + 1), Type))
        Next
        Return v
    End Function

    Private Shared Sub Riadok(ByVal v As FenrevelAnalytikaVysledok, ByVal kluc As String, ByVal detail As IEnumerable(Of FenrevelAnalytikaPolozka), ByVal ParamArray hodnoty() As Object)
        ' Values must follow the column order given to Tabulka, after the key. The key also
        ' indexes Detaily, so a repeated key replaces the earlier detail list.
        v.Tabulka.Rows.Add({DirectCast(kluc, Object)}.Concat(hodnoty).ToArray())
        v.Detaily(kluc) = detail.Distinct().ToList()
    End Sub

    Public Shared Function Vytvor(ByVal data As FenrevelAnalytikaData, ByVal filter As FenrevelAnalytikaFilter, ByVal pohlad As FenrevelAnalytikaPohlad) As FenrevelAnalytikaVysledok
        ' The supplier views compare sources against each other, so a partial load would give
        ' misleading splits.
        If Not Zdroje.All(Function(z As FenrevelAnalytikaZdroj) data.NacitaneZdroje.Contains(z)) Then Throw New ArgumentException("Znova načítajte predaj, fakturovaný nákup, externé príjmy a vlastnú výrobu.")
        Select Case pohlad
            Case FenrevelAnalytikaPohlad.DodavatelskySortiment : Return Sortiment(data, filter)
            Case FenrevelAnalytikaPohlad.DodavatelskeCeny : Return PorovnajCeny(data, filter)
            Case FenrevelAnalytikaPohlad.ZdrazeniePravidelnychNakupov : Return Zdrazenie(data, filter)
            Case FenrevelAnalytikaPohlad.NakupPredajVyvoj : Return Vyvoj(data, filter)
            Case Else : Throw New ArgumentException("Neznámy dodávateľský prehľad.")
        End Select
    End Function

    Private Shared Function Sortiment(ByVal data As FenrevelAnalytikaData, ByVal filter As FenrevelAnalytikaFilter) As FenrevelAnalytikaVysledok
        Dim v As FenrevelAnalytikaVysledok = Tabulka("Dodávatelia – nákupy a ziskovosť sortimentu",
            "Skupina", GetType(String), "Hodnota", GetType(Decimal), "Náklady", GetType(Decimal), "Marža", GetType(Decimal), "Marža % tržieb", GetType(Decimal),
            "Fakturovaný nákup", GetType(Decimal), "Externé príjmy s ON", GetType(Decimal), "Vlastná výroba v priemernej cene", GetType(Decimal),
            "Doklady nákupu", GetType(Integer), "Predajné faktúry", GetType(Integer), "Produkty", GetType(Integer), "Spoločné produkty", GetType(Integer), "Dodávatelia sortimentu", GetType(String))

        Dim nakupy As List(Of FenrevelAnalytikaPolozka) = Vyber(data, filter, FenrevelAnalytikaZdroj.Nakup)
        ' External receipts and own production count as physical receipts. Invoiced purchases stay
        ' separate so the two are never added together.
        Dim prijmy As List(Of FenrevelAnalytikaPolozka) = Vyber(data, filter, FenrevelAnalytikaZdroj.PrijmyExterne).Concat(Vyber(data, filter, FenrevelAnalytikaZdroj.VlastnaVyroba)).ToList()
        Dim doplnkove As List(Of FenrevelAnalytikaPolozka) = nakupy.Concat(prijmy).Where(AddressOf Identifikovane).ToList()
        Dim sortimentPodlaKodu As ILookup(Of String, FenrevelAnalytikaPolozka) = doplnkove.ToLookup(Function(p) p.ProduktKluc)
        ' Product key to its distinct supplier keys, built from identified purchases and receipts.
        ' The count decides which group each sale belongs to.
        Dim dodavateliaProduktu As Dictionary(Of String, List(Of String)) = doplnkove.GroupBy(Function(p) p.ProduktKluc).ToDictionary(Function(g) g.Key, Function(g) g.Select(AddressOf DodavatelKluc).Distinct().ToList())
        Dim nakupnySortimentPodlaDodavatelov As ILookup(Of String, FenrevelAnalytikaPolozka) = nakupy.ToLookup(AddressOf DodavatelKluc)
        Dim prijmovySortimentPodlaDodavatelov As ILookup(Of String, FenrevelAnalytikaPolozka) = prijmy.ToLookup(AddressOf DodavatelKluc)
        Dim povoleneProdukty As HashSet(Of String) = New HashSet(Of String)(doplnkove.Where(Function(p) VybranyDodavatel(p, filter)).[Select](Function(p) p.ProduktKluc))
        ' Without any partner filter every sale is kept. With one, only sales of products bought
        ' or received from a selected supplier remain, to all customers.
        Dim predaje As List(Of FenrevelAnalytikaPolozka) = Vyber(data, filter, FenrevelAnalytikaZdroj.Predaj).Where(Function(p) (String.IsNullOrWhiteSpace(filter.Partner) AndAlso filter.PartnerKluce.Count = 0) OrElse povoleneProdukty.Contains(p.ProduktKluc)).ToList()
        Dim predajeDodavatelskySortiment As Dictionary(Of String, List(Of FenrevelAnalytikaPolozka)) = New Dictionary(Of String, List(Of FenrevelAnalytikaPolozka))()

        ' Each sale lands in exactly one group: its only supplier, "spolocny-sortiment" when there
        ' are several suppliers, or "mimo-nakupu" when none. Unfiltered totals of revenue, cost
        ' and margin therefore add up to all sales.
        For Each p In predaje
            Dim dodavatelstvo As List(Of String) = If(dodavateliaProduktu.ContainsKey(p.ProduktKluc), dodavateliaProduktu(p.ProduktKluc), New List(Of String)())
            Dim kluc As String = If(dodavatelstvo.Count = 1, dodavatelstvo(0), If(dodavatelstvo.Count > 1, "spolocny-sortiment", "mimo-nakupu"))
            If Not predajeDodavatelskySortiment.ContainsKey(kluc) Then predajeDodavatelskySortiment.Add(kluc, New List(Of FenrevelAnalytikaPolozka)())

            predajeDodavatelskySortiment(kluc).Add(p)
        Next

        ' Adds empty sales groups so that suppliers whose assortment did not sell still get a row
        ' with their purchase and receipt values.
        For Each kluc In doplnkove.Select(AddressOf DodavatelKluc).Concat(nakupy.Select(AddressOf DodavatelKluc)).Concat(prijmy.Select(AddressOf DodavatelKluc)).Distinct()
            If Not predajeDodavatelskySortiment.ContainsKey(kluc) Then predajeDodavatelskySortiment.Add(kluc, New List(Of FenrevelAnalytikaPolozka)())
        Next

        For Each pair In predajeDodavatelskySortiment
            Dim pred As List(Of FenrevelAnalytikaPolozka) = pair.Value
            ' ILookup returns an empty sequence for a missing key, so the pseudo-groups simply get
            ' no purchases or receipts.
            Dim nakupyDodavatela As List(Of FenrevelAnalytikaPolozka) = nakupnySortimentPodlaDodavatelov(pair.Key).ToList()
            Dim prijmyDodavatela As List(Of FenrevelAnalytikaPolozka) = prijmovySortimentPodlaDodavatelov(pair.Key).ToList()
            Dim spolocny As Boolean = pair.Key = "spolocny-sortiment"
            Dim mimoNakupu As Boolean = pair.Key = "mimo-nakupu"
            ' Real supplier groups take the name from their most recent purchase or receipt. Such
            ' a group always has at least one, because its key comes from those items. The two
            ' pseudo-groups use fixed labels.
            Dim referencny As String = If(Not spolocny, If(Not mimoNakupu, Dodavatel(nakupyDodavatela.Concat(prijmyDodavatela).OrderByDescending(Function(p) p.Doklad.Datum).First()), "Predaj mimo nákupného sortimentu výberu"), "Spoločný sortiment viacerých dodávateľov")
            Dim sortimentDodavatela As List(Of String) = pred.[Select](Function(p) p.ProduktKluc).Concat(nakupyDodavatela.Concat(prijmyDodavatela).Where(AddressOf Identifikovane).Select(Function(p) p.ProduktKluc)).Where(Function(k) k <> "hlavicka").Distinct().ToList()
            ' Names of every supplier of the products sold in this group. For the shared group,
            ' this is what the text filter is matched against.
            Dim dodavatelia As String = String.Join("; ", pred.[Select](Function(p) p.ProduktKluc).Distinct().SelectMany(Function(k) sortimentPodlaKodu(k)).Select(Function(p) Dodavatel(p)).Distinct().OrderBy(Function(s) s))
            ' A row survives the text filter if its label matches, or if it is the shared group
            ' and any of its suppliers matches.
            If Not Obsahuje(referencny, filter.Partner) AndAlso (Not spolocny OrElse Not Obsahuje(dodavatelia, filter.Partner)) Then Continue For
            ' With listed supplier keys, only those suppliers and the shared group remain. The
            ' "mimo-nakupu" group is dropped.
            If filter.PartnerKluce.Count > 0 AndAlso Not spolocny AndAlso Not filter.PartnerKluce.Contains(pair.Key) Then Continue For
            Dim hodnota As Decimal = pred.Sum(Function(p) p.Hodnota)
            Riadok(v, pair.Key, pred, referencny, hodnota, pred.Sum(Function(p) p.Naklady), pred.Sum(Function(p) p.Marza),
                   Db(FenrevelAnalytikaVypocty.Percento(pred.Sum(Function(p) p.Marza), hodnota)), nakupyDodavatela.Sum(Function(p) p.Hodnota), prijmyDodavatela.Where(Function(p) p.Doklad.Zdroj = FenrevelAnalytikaZdroj.PrijmyExterne).Sum(Function(p) p.Hodnota), prijmyDodavatela.Where(Function(p) p.Doklad.Zdroj = FenrevelAnalytikaZdroj.VlastnaVyroba).Sum(Function(p) p.Hodnota),
                   Pocet(nakupyDodavatela), Pocet(pred.Where(Function(p) p.Doklad.FA)), sortimentDodavatela.Count(), sortimentDodavatela.Where(Function(k) dodavateliaProduktu.ContainsKey(k) AndAlso dodavateliaProduktu(k).Count > 1).Count(), dodavatelia)
        Next

        ' The sort applies only to DefaultView. Row order in the table and its keys stay
        ' unchanged.
        v.Tabulka.DefaultView.Sort = "[Marža] DESC"
        v.Poznamka = "Ziskovosť predávaného sortimentu podľa dodávateľov evidovaných na povolených položkách PE/PI vo vybranom období. Nie je to preukázaný pôvod jednotlivého výdaja. Produkt s jediným dodávateľom ide do jeho skupiny; produkt od viacerých dodávateľov alebo výroby aj nákupu má celú predajnú maržu raz v Spoločnom sortimente. Predaj bez identifikovaného nákupu vo výbere je osobitne. Dodávateľské riadky naďalej ukazujú všetky ich nákupy/príjmy, vrátane spoločných produktov. Fakturovaný nákup a fyzické príjmy sa nesčítavajú; PI je vlastná výroba, ocenená mesačným váženým priemerom. FENREVEL marža zostáva podľa priemerných nákladov FA/DL. Detail obsahuje predajné položky skupiny. Filter partnera vyberá dodávateľa a jeho sortiment, nie odberateľa. Bez filtra dodávateľa rozdelenie zachová celkové tržby, náklady a maržu."
        Return v
    End Function

    ''' <summary>
    ''' Price basis per product and supplier: identified physical receipts, plus invoiced purchases
    ''' only for product|supplier pairs with no receipt in the selection. Example: if product A from
    ''' supplier S has a receipt, S's invoices for A are ignored, so one delivery is not priced
    ''' twice.
    ''' </summary>
    Private Shared Function CenovePolozky(ByVal data As FenrevelAnalytikaData, ByVal filter As FenrevelAnalytikaFilter) As List(Of FenrevelAnalytikaPolozka)
        Dim prijmy As List(Of FenrevelAnalytikaPolozka) = Vyber(data, filter, FenrevelAnalytikaZdroj.PrijmyExterne).Concat(Vyber(data, filter, FenrevelAnalytikaZdroj.VlastnaVyroba)).Where(AddressOf Identifikovane).ToList()
        Dim nakupySkupin As HashSet(Of String) = New HashSet(Of String)(prijmy.Select(Function(p) p.ProduktKluc & "|" & DodavatelKluc(p)))
        Return prijmy.Concat(Vyber(data, filter, FenrevelAnalytikaZdroj.Nakup).Where(Function(p) Identifikovane(p) AndAlso Not nakupySkupin.Contains(p.ProduktKluc & "|" & DodavatelKluc(p)))).ToList()
    End Function

    Private Shared Function PorovnajCeny(ByVal data As FenrevelAnalytikaData, ByVal filter As FenrevelAnalytikaFilter) As FenrevelAnalytikaVysledok
        Dim v As FenrevelAnalytikaVysledok = Tabulka("Nákupná, predajná a priemerná nákladová cena",
            "Skupina", GetType(String), "Dodávateľ", GetType(String), "MJ", GetType(String), "Priemerná cena príjmu", GetType(Decimal), "Priemerná predajná cena", GetType(Decimal), "Priemerná nákladová cena predaja", GetType(Decimal),
            "Rozdiel predaj–príjem / MJ", GetType(Decimal), "Maržový potenciál %", GetType(Decimal), "Množstvo príjmu", GetType(Decimal), "Doklady príjmu", GetType(Integer), "Metodika", GetType(String))

        ' Sales prices come only from invoiced (FA), identified lines, grouped per product across
        ' all customers.
        Dim predaj As ILookup(Of String, FenrevelAnalytikaPolozka) = Vyber(data, filter, FenrevelAnalytikaZdroj.Predaj) _
            .Where(Function(p) p.Doklad.FA AndAlso Identifikovane(p)).ToLookup(Function(p) p.ProduktKluc)

        For Each g In CenovePolozky(data, filter).GroupBy(Function(p) p.ProduktKluc & "|" & DodavatelKluc(p))
            Dim prijmy As List(Of FenrevelAnalytikaPolozka) = g.ToList()
            ' The newest item fixes the supplier, unit and methodology label shown for the whole
            ' group.
            Dim referencny As FenrevelAnalytikaPolozka = prijmy.OrderByDescending(Function(x) x.Doklad.Datum).First()
            If Not VybranyDodavatel(referencny, filter) Then Continue For
            Dim cenaPrijmu As Decimal? = Cena(prijmy)
            ' Sale price is per product, not per supplier, so rows for the same product from
            ' different suppliers show the same sale price against different receipt prices.
            Dim cenaPredaja As Decimal? = Cena(predaj(referencny.ProduktKluc))
            Dim rozdiel As Decimal? = If(cenaPredaja.HasValue AndAlso cenaPrijmu.HasValue, cenaPredaja.Value - cenaPrijmu.Value, CType(Nothing, Decimal?))
            ' Cena with nakladova set averages NakupnaCena over the same sales lines, giving the
            ' average cost of what was sold.
            Riadok(v, g.Key, prijmy, referencny.Kod & " " & referencny.Produkt & " / " & Dodavatel(referencny), Dodavatel(referencny), referencny.MJ,
                Db(cenaPrijmu), Db(cenaPredaja), Db(Cena(predaj(referencny.ProduktKluc), True)), Db(rozdiel), Db(If(cenaPredaja.HasValue AndAlso rozdiel.HasValue, FenrevelAnalytikaVypocty.Percento(rozdiel.Value, cenaPredaja.Value), CType(Nothing, Decimal?))), prijmy.Sum(Function(x) x.Mnozstvo), Pocet(prijmy),
                If(referencny.Doklad.Zdroj = FenrevelAnalytikaZdroj.Nakup, "FA bez fyzického príjmu vo výbere", If(referencny.Doklad.Zdroj = FenrevelAnalytikaZdroj.VlastnaVyroba, "PI v mesačnej priemernej cene", "PE / DL vrátane ON")))
        Next

        v.Poznamka = "Porovnanie cien toho istého stabilného produktu a základnej MJ. Príjem PE zahŕňa evidované vedľajšie náklady ON; PI používa mesačný vážený priemer. Ak vo výbere nie je fyzický príjem produktu od dodávateľa, použije sa fakturovaná nákupná cena s označením. Vratky sa z cenových priemerov vylučujú. Predajná cena a priemerný náklad sú vážené kladným fakturovaným množstvom. Rozdiel predaj–príjem je cenový/maržový potenciál, nie preukázaný zisk z konkrétneho príjmu; ekonomická marža FENREVEL používa priemerné ocenenie a zostáva v sortimentovom prehľade. Detail ukazuje porovnávacie príjmy alebo FA."
        Return v
    End Function

    Private Shared Function Zdrazenie(ByVal data As FenrevelAnalytikaData, ByVal filter As FenrevelAnalytikaFilter) As FenrevelAnalytikaVysledok
        Dim v As FenrevelAnalytikaVysledok = Tabulka("Zdraženie pravidelných nákupov",
            "Skupina", GetType(String), "Dodávateľ", GetType(String), "MJ", GetType(String), "Obdobie", GetType(Date), "Predchádzajúca cena",
            GetType(Decimal), "Aktuálna cena", GetType(Decimal), "Zmena %", GetType(Decimal), "Porovnávacie množstvo", GetType(Decimal),
            "Dopad na nákupný rozpočet", GetType(Decimal), "Dopad na maržu pri rovnakých cenách", GetType(Decimal), "Nákupné doklady", GetType(Integer), "Priemerný interval dní", GetType(Decimal), "Metodika", GetType(String))

        ' In comparison mode, the two periods come from FenrevelAnalytikaPorovnania instead of the
        ' last two periods that contain purchases.
        Dim porovnanie As Boolean = filter.Porovnanie <> 0
        Dim rozsahy As FenrevelAnalytikaPorovnania.Rozsahy = FenrevelAnalytikaPorovnania.Obdobia(filter)
        If porovnanie Then FenrevelAnalytikaPorovnania.OverPokrytie(data, filter)
        ' In comparison mode, data is read over the wider range that covers both compared periods.
        Dim fNacitanie As FenrevelAnalytikaFilter = If(porovnanie, FenrevelAnalytikaPorovnania.NacitavanyRozsah(filter), filter)
        Dim predaj As ILookup(Of String, FenrevelAnalytikaPolozka) = Vyber(data, fNacitanie, FenrevelAnalytikaZdroj.Predaj) _
            .Where(Function(p) p.Doklad.FA).ToLookup(Function(p) p.ProduktKluc)

        ' Own production is excluded because its monthly average price is not a purchase price.
        For Each g In CenovePolozky(data, fNacitanie).Where(Function(p) p.Doklad.Zdroj <> FenrevelAnalytikaZdroj.VlastnaVyroba).GroupBy(Function(p) p.ProduktKluc & "|" & DodavatelKluc(p))
            Dim vsetky = g.ToList()
            Dim referencny As FenrevelAnalytikaPolozka = vsetky.OrderByDescending(Function(x) x.Doklad.Datum).First()
            ' Regular purchase means at least three distinct documents for this product and
            ' supplier.
            If Not VybranyDodavatel(referencny, filter) OrElse Pocet(vsetky) < 3 Then Continue For
            ' Only periods that contain purchases exist here, so in normal mode the two compared
            ' periods can be calendar periods apart.
            Dim periody = vsetky.GroupBy(Function(x) FenrevelAnalytikaVypocty.ZaciatokObdobia(x.Doklad.Datum, filter.Clenenie)).OrderBy(Function(x) x.Key).ToList()
            If periody.Count < 2 Then Continue For
            Dim predosle As List(Of FenrevelAnalytikaPolozka) = If(porovnanie, vsetky.Where(Function(x) x.Doklad.Datum.Date >= rozsahy.PredOd AndAlso x.Doklad.Datum.Date <= rozsahy.PredDo).ToList(), periody(periody.Count - 2).ToList())
            Dim posledne As List(Of FenrevelAnalytikaPolozka) = If(porovnanie, vsetky.Where(Function(x) x.Doklad.Datum.Date >= rozsahy.TerazOd AndAlso x.Doklad.Datum.Date <= rozsahy.TerazDo).ToList(), periody.Last().ToList())
            If predosle.Count = 0 OrElse posledne.Count = 0 Then Continue For
            ' In comparison mode, the regularity check is repeated on items inside the two ranges
            ' only.
            If porovnanie Then vsetky = predosle.Concat(posledne).Distinct().ToList()
            If porovnanie AndAlso Pocet(vsetky) < 3 Then Continue For
            Dim cenaOd As Decimal = Cena(predosle).GetValueOrDefault()
            Dim cenaDo As Decimal = Cena(posledne).GetValueOrDefault()
            ' Only price rises are reported. A missing price turns into 0 and is skipped by the
            ' cenaOd check.
            If cenaDo <= cenaOd OrElse cenaOd <= 0D Then Continue For
            Dim rozdielCeny As Decimal = cenaDo - cenaOd
            Dim dobaOd As Date = If(porovnanie, rozsahy.TerazOd, periody.Last().Key)
            Dim dobaDo As Date = If(porovnanie, rozsahy.TerazDo, filter.DatumDo.Date)
            ' In normal mode, sales count when their period start equals the last purchase period,
            ' and dobaDo is not used there. In comparison mode, the whole current range counts.
            Dim odbyt As Decimal = predaj(referencny.ProduktKluc).Where(Function(x) If(porovnanie, x.Doklad.Datum.Date >= dobaOd AndAlso x.Doklad.Datum.Date <= dobaDo, FenrevelAnalytikaVypocty.ZaciatokObdobia(x.Doklad.Datum, filter.Clenenie) = dobaOd)).Sum(Function(x) x.Mnozstvo)
            Dim posledneDatum As Date = vsetky.Max(Function(x) x.Doklad.Datum).Date
            ' Average days between purchases. Example: documents on days 1, 11 and 31 give 30 / 2
            ' = 15. At least three documents guarantee a nonzero divisor.
            Dim priemernyInterval As Decimal = CDec((posledneDatum - vsetky.Min(Function(x) x.Doklad.Datum).Date).TotalDays) / CDec(Pocet(vsetky) - 1)
            ' Budget impact example: price 10 → 12 with 50 units in the latest period gives 2 × 50
            ' = 100. Margin impact is −2 × units sold, or empty when nothing sold.
            Riadok(v, g.Key, vsetky, referencny.Kod & " " & referencny.Produkt & " / " & Dodavatel(referencny), Dodavatel(referencny), referencny.MJ, dobaOd, cenaOd, cenaDo,
                Db(FenrevelAnalytikaVypocty.Percento(rozdielCeny, cenaOd)), posledne.Sum(Function(x) x.Mnozstvo), rozdielCeny * posledne.Sum(Function(x) x.Mnozstvo), If(odbyt > 0D, CObj(-rozdielCeny * odbyt), DBNull.Value), Pocet(vsetky), priemernyInterval,
                If(referencny.Doklad.Zdroj = FenrevelAnalytikaZdroj.Nakup, "Fakturované ceny", "Fyzické príjmy vrátane ON"))
        Next

        v.Tabulka.DefaultView.Sort = "[Dopad na nákupný rozpočet] DESC"
        v.Poznamka = "Pravidelne kupované = aspoň tri kladné príjmové/nákupné doklady vo výbere. Porovnávajú sa posledné dve obdobia s nákupom rovnakého produktu/MJ od rovnakého dodávateľa. Fyzické PE príjmy sa uprednostnia pred FA, aby sa nákup nedvojil. Dopad rozpočtu je rozdiel jednotkovej ceny krát posledné nakúpené množstvo; dopad marže je hypotetický rozdiel pri rovnakých predajných cenách a poslednom fakturovanom odbyte. Nie je to okamžitá zmena kanonickej FENREVEL marže: tá používa vážený priemer. Pri viacerých dodávateľoch ide o samostatné alternatívne cenové scenáre, ich dopady marže sa nesčítavajú. Detail obsahuje nákupy/príjmy z porovnávaného sortimentu."
        ' The Replace relies on the exact wording of the note above. If that sentence changes, the
        ' replacement silently does nothing.
        If porovnanie Then v.Poznamka = rozsahy.Popis & " " & v.Poznamka.Replace("posledné dve obdobia s nákupom", "zvolené dve obdobia")
        Return v
    End Function

    Private Shared Function Vyvoj(ByVal data As FenrevelAnalytikaData, ByVal filter As FenrevelAnalytikaFilter) As FenrevelAnalytikaVysledok
        Dim v As FenrevelAnalytikaVysledok = Tabulka("Nákup, príjmy, výroba a predaj v čase",
            "Skupina", GetType(String), "Obdobie", GetType(Date), "Hodnota", GetType(Decimal), "Náklady", GetType(Decimal), "Marža", GetType(Decimal), "Doklady", GetType(Integer))
        ' Supplier product set used to narrow sales, taken from every source except the one with
        ' enum value 0.
        Dim produkty As HashSet(Of String) = New HashSet(Of String)(Zdroje.Where(Function(z) z <> 0).SelectMany(Function(z) Vyber(data, filter, z)).Where(Function(p) Identifikovane(p) AndAlso VybranyDodavatel(p, filter)).Select(Function(p) p.ProduktKluc))

        For Each z In Zdroje
            Dim z0 As FenrevelAnalytikaZdroj = z
            Dim f As FenrevelAnalytikaData = New FenrevelAnalytikaData()
            ' For the source with value 0, items stay when there is no partner filter or when the
            ' product is in the supplier set. Other sources are filtered by their own supplier.
            f.Polozky.AddRange(Vyber(data, filter, z0).Where(Function(p) If(z0 = 0, (String.IsNullOrWhiteSpace(filter.Partner) AndAlso filter.PartnerKluce.Count = 0) OrElse produkty.Contains(p.ProduktKluc), VybranyDodavatel(p, filter))))
            ' Partner filters are cleared so the shared time-series calculation does not filter
            ' again by partner on the subset built here.
            Dim fFilter As FenrevelAnalytikaFilter = filter.PreZdroj(z0)
            fFilter.Partner = String.Empty
            fFilter.PartnerKluce.Clear()
            Dim vysledok As FenrevelAnalytikaVysledok = FenrevelAnalytikaVypocty.Vytvor(f, fFilter, FenrevelAnalytikaPohlad.Vyvoj)

            For Each zaznam As DataRow In vysledok.Tabulka.Rows
                ' Prefixing the source keeps keys unique across the four curves, because Detaily
                ' is one dictionary for the whole result.
                Dim kluc As String = z0.ToString() & "|" & CStr(zaznam("_Kluc"))
                ' Reads columns by name from the result of FenrevelAnalytikaVypocty.Vytvor, so those
                ' column names must stay in step.
                Riadok(v, kluc, vysledok.Detaily(CStr(zaznam("_Kluc"))), FenrevelAnalytikaVypocty.NazovZdroja(z0), zaznam("Obdobie"), zaznam("Hodnota"), zaznam("Náklady"), zaznam("Marža"), If(z0 = 0, zaznam("Faktúry / účtenky"), zaznam("Doklady")))
            Next
        Next

        ' Marks Obdobie as the chart's horizontal axis. Skupina carries the source name of each
        ' curve.
        v.GrafArgument = "Obdobie"
        v.Tabulka.DefaultView.Sort = "Obdobie ASC, Skupina ASC"
        v.Poznamka = "Samostatné krivky predaja FA/DL, fakturovaného nákupu PE/FA, fyzických externých príjmov PE/DL vrátane ON a vlastnej výroby PI/DL v mesačnom váženom priemere. Nákup a príjem jednej udalosti sa nikdy nesčítavajú. Predaj má ekonomickú maržu, ostatné vetvy ju nevykazujú. Filter partnera vyberá dodávateľa; predaj je predaj jeho sortimentu všetkým odberateľom."
        Return v
    End Function

End Class
