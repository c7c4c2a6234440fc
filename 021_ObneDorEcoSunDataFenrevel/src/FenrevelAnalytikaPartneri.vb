''' <summary>
''' Builds three partner-dependence result tables: a ranked partner concentration table, a
''' per-period TOP 1/3/5 share trend, and a list of recorded supplier alternatives per product.
''' Vytvor picks the view, clears partner criteria before selecting items through
''' FenrevelAnalytikaVypocty.Vyber, and applies partner filtering only when deciding which rows to
''' add, so denominators stay the whole base. Rows are written through
''' FenrevelAnalytikaTabulky.Pridaj in the column order declared by FenrevelAnalytikaTabulky.Vytvor.
''' Each result then gets a default sort and an explanatory note.
''' </summary>
Public NotInheritable Class FenrevelAnalytikaPartneri
    Private Sub New()
    End Sub

    ''' <summary>
    ''' True for exactly the three views this class builds, so callers can route those views to
    ''' Vytvor.
    ''' </summary>
    Public Shared Function JePohlad(ByVal p As FenrevelAnalytikaPohlad) As Boolean
        Return {FenrevelAnalytikaPohlad.KoncentraciaPartnerov,
                FenrevelAnalytikaPohlad.KoncentraciaVyvoj,
                FenrevelAnalytikaPohlad.AlternativyDodavatelov}.Contains(p)
    End Function

    ''' <summary>
    ''' A key counts as a concrete partner only if it is not blank, not the empty-GUID text, and not
    ''' prefixed "bez-partnera|". Such unknown identities still enter totals but are never ranked or
    ''' offered as alternatives.
    ''' </summary>
    Private Shared Function ZnamyPartner(ByVal kluc As String) As Boolean
        Return Not String.IsNullOrWhiteSpace(kluc) AndAlso kluc <> Guid.Empty.ToString() AndAlso Not kluc.StartsWith("bez-partnera|", StringComparison.Ordinal)
    End Function

    ''' <summary>
    ''' Purchase-side sources; Vytvor uses this to pick Norritec records of Typ -1 instead of 1.
    ''' </summary>
    Private Shared Function JeNakup(ByVal zdroj As FenrevelAnalytikaZdroj) As Boolean
        Return {FenrevelAnalytikaZdroj.Nakup,
                FenrevelAnalytikaZdroj.PrijmyExterne,
                FenrevelAnalytikaZdroj.ObjednavkyVystavene,
                FenrevelAnalytikaZdroj.CenoveDopyty}.Contains(zdroj)
    End Function

    Public Shared Function Vytvor(ByVal data As FenrevelAnalytikaData, ByVal filter As FenrevelAnalytikaFilter, ByVal pohlad As FenrevelAnalytikaPohlad) As FenrevelAnalytikaVysledok
        ' Alternatives are handled separately because they need receipts, purchases and production
        ' together rather than the single selected source.
        If pohlad = FenrevelAnalytikaPohlad.AlternativyDodavatelov Then Return Alternativy(data, filter)
        Dim f = filter.PreZdroj(filter.Zdroj)
        ' Partner criteria are cleared before selection so every partner's items enter the totals;
        ' the original filter is still checked per row further down.
        f.Partner = String.Empty
        f.PartnerKluce.Clear()
        Dim polozky = FenrevelAnalytikaVypocty.Vyber(data, f)
        If pohlad = FenrevelAnalytikaPohlad.KoncentraciaVyvoj Then Return Vyvoj(polozky, filter)
        Dim v = FenrevelAnalytikaTabulky.Vytvor("Závislosť od partnerov", "Skupina", GetType(String), "Poradie", GetType(Integer), "Hodnota", GetType(Decimal), "Marža", GetType(Decimal), "Podiel hodnoty %", GetType(Decimal), "Podiel kladného obratu %", GetType(Decimal), "Kumulatívny podiel obratu %", GetType(Decimal), "Podiel kladnej marže %", GetType(Decimal), "Nevyrovnané saldo", GetType(Decimal), "Po splatnosti", GetType(Decimal), "Podiel pohľadávok / záväzkov %", GetType(Decimal), "Doklady", GetType(Integer), "Posledná aktivita", GetType(Date), "Riziko", GetType(String))
        ' Balances are only trusted when finance data is loaded and no product, warehouse,
        ' catalog, document or order filter is set, because a partner balance cannot be split
        ' across such subsets.
        Dim financieUplne = data.FinancieNacitane AndAlso String.IsNullOrWhiteSpace(filter.Produkt) AndAlso String.IsNullOrWhiteSpace(filter.Sklad) AndAlso filter.KatalogOid = Guid.Empty AndAlso filter.KatalogOids.Count = 0 AndAlso filter.ProduktoveKluce.Count = 0 AndAlso filter.SkladOids.Count = 0 AndAlso filter.DokladKluce.Count = 0 AndAlso String.IsNullOrWhiteSpace(filter.Zakazka) AndAlso filter.ZakazkaOids.Count = 0
        Dim norritec = data.Norritec.Where(Function(x) x.Typ = If(JeNakup(filter.Zdroj), -1, 1) AndAlso (filter.StrediskoOids.Count = 0 OrElse filter.StrediskoOids.Contains(x.StrediskoOid)) AndAlso FenrevelAnalytikaTabulky.Obsahuje(x.Stredisko, filter.Stredisko)).ToList()
        Dim polozkyPartnerov = polozky.ToLookup(Function(p) p.Doklad.PartnerKluc)
        Dim norritecPartnerov = norritec.ToLookup(Function(p) p.PartnerKluc)
        Dim celkovaHodnota = polozky.Sum(Function(p) p.Hodnota)
        ' Turnover and margin totals count only positive values, so returns do not shrink the
        ' denominator: item values 100 and -30 give celkovaHodnota 70 but celkovyObrat 100.
        Dim celkovyObrat = polozky.Sum(Function(p) Math.Max(0D, p.Hodnota))
        Dim celkovaMarza = polozky.Sum(Function(p) Math.Max(0D, p.Marza))
        Dim celkoveSaldo = norritec.Where(Function(x) x.Zostatok IsNot Nothing).Sum(Function(x) Math.Max(0D, x.Zostatok.GetValueOrDefault()))
        ' Any Norritec record with an unknown balance marks the whole base incomplete, which later
        ' leaves the balance-share column empty.
        Dim saldoJeUplne = financieUplne AndAlso norritec.All(Function(x) x.Zostatok IsNot Nothing)
        ' Ranks known partners by positive turnover before any partner filter, 1-based, so a
        ' filtered view keeps each partner's company-wide rank.
        Dim poziciePredfiltrom = polozky.Where(Function(p) ZnamyPartner(p.Doklad.PartnerKluc)).GroupBy(Function(p) p.Doklad.PartnerKluc).OrderByDescending(Function(g) g.Sum(Function(p) Math.Max(0D, p.Hodnota))).Select(Function(g, i) New With {.Kluc = g.Key, .Poradie = i + 1, .Obrat = g.Sum(Function(p) Math.Max(0D, p.Hodnota))}).ToList()
        Dim poradia = poziciePredfiltrom.ToDictionary(Function(p) p.Kluc)
        ' Union merges partners that have items with partners known only from Norritec records,
        ' the latter only when finances are complete; duplicate keys appear once.
        Dim kluce = polozkyPartnerov.Select(Function(g) g.Key).Union(If(financieUplne, norritecPartnerov.Select(Function(g) g.Key), Enumerable.Empty(Of String)()))
        For Each kluc In kluce
            ' The lookups return an empty sequence for a missing key, so a Norritec-only partner
            ' gets an empty item list and a zero value.
            Dim skupinaPolozky = polozkyPartnerov(kluc).ToList()
            Dim skupinaNorritec = norritecPartnerov(kluc).ToList()
            ' The display name comes from the newest document, else from the first Norritec
            ' record, else a fixed fallback.
            Dim zobrazenyPartner = If(skupinaPolozky.Count > 0, skupinaPolozky.OrderByDescending(Function(p) p.Doklad.Datum).First().Doklad.Partner, If(skupinaNorritec.Count > 0, skupinaNorritec(0).Partner, "Neurčený partner"))
            ' And binds tighter than OrElse: the row is skipped when a key list is given and lacks
            ' this key, or when the name does not match the partner text.
            If filter.PartnerKluce.Count > 0 AndAlso Not filter.PartnerKluce.Contains(kluc) OrElse Not FenrevelAnalytikaTabulky.Obsahuje(zobrazenyPartner, filter.Partner) Then Continue For
            Dim hodnota = skupinaPolozky.Sum(Function(p) Math.Max(0D, p.Hodnota))
            Dim podielHodnoty = FenrevelAnalytikaVypocty.Percento(hodnota, celkovyObrat)
            Dim poradie = If(poradia.ContainsKey(kluc), poradia(kluc).Poradie, 0)
            ' Cumulative share sums the turnover of ranks 1 through this rank: turnovers 500 and
            ' 300 against a total of 1000 give 80 % for rank 2. Unranked partners get null.
            Dim kumulativny = If(poradie > 0, FenrevelAnalytikaVypocty.Percento(poziciePredfiltrom.Take(poradie).Sum(Function(p) p.Obrat), celkovyObrat), CType(Nothing, Decimal?))
            ' All is true on an empty sequence, so a partner without Norritec records counts as
            ' having a complete zero balance when finances are complete.
            Dim uplneSaldo = financieUplne AndAlso skupinaNorritec.All(Function(x) x.Zostatok IsNot Nothing)
            Dim saldoHodnota = skupinaNorritec.Sum(Function(x) x.Zostatok.GetValueOrDefault())
            ' Overdue means a due date strictly before the finance date's day, counting only
            ' positive remainders.
            Dim saldoPoSplatnosti = skupinaNorritec.Where(Function(x) x.Splatnost.HasValue AndAlso x.Splatnost.Value.Date < data.FinancieDatum.Date).Sum(Function(x) Math.Max(0D, x.Zostatok.GetValueOrDefault()))
            ' Unknown identities get their own risk text; others are flagged when they hold at
            ' least 25 % of positive turnover, e.g. 300 of 1000.
            Dim riziko = If(Not ZnamyPartner(kluc), "Neurčená identita – nepočíta sa ako konkrétny partner", If(podielHodnoty.HasValue AndAlso podielHodnoty.Value >= 25D, "Aspoň 25 % kladného obratu", ""))
            If uplneSaldo AndAlso saldoPoSplatnosti > 0D Then riziko &= If(riziko.Length > 0, "; ", "") & "Nevyrovnané po splatnosti"
            If financieUplne AndAlso Not uplneSaldo Then riziko &= If(riziko.Length > 0, "; ", "") & "Neúplná história norritec"
            ' Margin columns become DBNull when the source has no margin. The balance share needs
            ' both this partner's and the whole base's balances complete, otherwise it would be
            ' computed from a partial denominator.
            FenrevelAnalytikaTabulky.Pridaj(v, kluc, skupinaPolozky, zobrazenyPartner, If(poradie > 0, CType(poradie, Object), DBNull.Value), skupinaPolozky.Sum(Function(p) p.Hodnota), If(FenrevelAnalytikaVypocty.MaMarzu(filter.Zdroj), CType(skupinaPolozky.Sum(Function(p) p.Marza), Object), DBNull.Value), FenrevelAnalytikaTabulky.Db(FenrevelAnalytikaVypocty.Percento(skupinaPolozky.Sum(Function(p) p.Hodnota), celkovaHodnota)), FenrevelAnalytikaTabulky.Db(podielHodnoty), FenrevelAnalytikaTabulky.Db(kumulativny), If(FenrevelAnalytikaVypocty.MaMarzu(filter.Zdroj), FenrevelAnalytikaTabulky.Db(FenrevelAnalytikaVypocty.Percento(skupinaPolozky.Sum(Function(p) Math.Max(0D, p.Marza)), celkovaMarza)), CType(DBNull.Value, Object)), If(uplneSaldo, CType(saldoHodnota, Object), DBNull.Value), If(uplneSaldo, CType(saldoPoSplatnosti, Object), DBNull.Value), If(uplneSaldo AndAlso saldoJeUplne, FenrevelAnalytikaTabulky.Db(FenrevelAnalytikaVypocty.Percento(skupinaNorritec.Sum(Function(x) Math.Max(0D, x.Zostatok.GetValueOrDefault())), celkoveSaldo)), CType(DBNull.Value, Object)), skupinaPolozky.Select(Function(p) p.Doklad.Kluc).Distinct().Count(), If(skupinaPolozky.Count > 0, CType(skupinaPolozky.Max(Function(p) p.Doklad.Datum), Object), DBNull.Value), riziko)
        Next

        ' Only the default view is sorted; the rows themselves stay in insertion order.
        v.Tabulka.DefaultView.Sort = "Hodnota DESC"
        v.Poznamka = "Podiely používajú celý dostupný základ vybraného obdobia, zdroja, sortimentu, skladu a strediska; filter partnera iba vyberá riadky a nezmení menovateľ. Poradie/kumulácia používajú kladný obrat: vratky váhu nezvyšujú. Neurčené identity sú súčasťou sumy, ale nie konkrétnym TOP partnerom. Marža je obchodná marža zvoleného zdroja, nie čistý zisk. Saldo je stav k dátumu do bez obmedzenia dátumu vystavenia; zahŕňa aj staršie nezaplatené doklady. Pri produktovom/skladovom/zákazkovom filtri sa saldo nealokuje a zostáva prázdne. Prázdne finančné údaje nie sú nulová pohľadávka. Pri neurčenom salde v základe zostanú finančné podiely prázdne, aby sa nepočítali z neúplného menovateľa. Práh 25 % je vysvetliteľný orientačný signál."
        Return v
    End Function

    Private Shared Function Vyvoj(ByVal polozky As List(Of FenrevelAnalytikaPolozka), ByVal filter As FenrevelAnalytikaFilter) As FenrevelAnalytikaVysledok
        Dim v = FenrevelAnalytikaTabulky.Vytvor("TOP 1 / 3 / 5 partnerov v čase", "_Seria", GetType(String), "Skupina", GetType(String), "Obdobie", GetType(Date), "Podiel obratu %", GetType(Decimal), "Podiel kladnej marže %", GetType(Decimal), "Partneri", GetType(Integer), "Kladný obrat základu", GetType(Decimal), "Kladná marža základu", GetType(Decimal))
        v.GrafArgument = "Obdobie"
        ' Items are grouped by the period start derived from each document date and the filter's
        ' granularity, oldest period first.
        For Each interval In polozky.GroupBy(Function(p) FenrevelAnalytikaVypocty.ZaciatokObdobia(p.Doklad.Datum, filter.Clenenie)).OrderBy(Function(x) x.Key)
            Dim skupina = interval.ToList()
            Dim celkovyObrat = skupina.Sum(Function(p) Math.Max(0D, p.Hodnota))
            Dim celkovaMarza = skupina.Sum(Function(p) Math.Max(0D, p.Marza))
            ' Partners are ranked anew in each period, so TOP 3 can be different partners from one
            ' period to the next.
            Dim partneri = skupina.Where(Function(p) ZnamyPartner(p.Doklad.PartnerKluc)).GroupBy(Function(p) p.Doklad.PartnerKluc).OrderByDescending(Function(x) x.Sum(Function(p) Math.Max(0D, p.Hodnota))).ToList()
            For Each pocet In New Integer() {1, 3, 5}
                ' Take returns fewer groups when fewer partners exist, which is why the partner
                ' count column uses Math.Min.
                Dim tops = partneri.Take(pocet).SelectMany(Function(x) x).ToList()
                Dim nazov = "TOP " & pocet.ToString()
                ' The row key joins series name and period date as yyyyMMdd, unique per row; the
                ' name fills both the hidden series column and the group column.
                FenrevelAnalytikaTabulky.Pridaj(v, nazov & "|" & interval.Key.ToString("yyyyMMdd"), tops, nazov, nazov, interval.Key, FenrevelAnalytikaTabulky.Db(FenrevelAnalytikaVypocty.Percento(tops.Sum(Function(p) Math.Max(0D, p.Hodnota)), celkovyObrat)), If(FenrevelAnalytikaVypocty.MaMarzu(filter.Zdroj), CType(FenrevelAnalytikaTabulky.Db(FenrevelAnalytikaVypocty.Percento(tops.Sum(Function(p) Math.Max(0D, p.Marza)), celkovaMarza)), Object), DBNull.Value), Math.Min(pocet, partneri.Count), celkovyObrat, If(FenrevelAnalytikaVypocty.MaMarzu(filter.Zdroj), CType(celkovaMarza, Object), DBNull.Value))
            Next
        Next

        v.Tabulka.DefaultView.Sort = "Obdobie ASC, Skupina ASC"
        v.Poznamka = "TOP skupiny sa v každom období vyberú podľa kladného obratu; zloženie sa môže meniť. Maržový podiel patrí tým istým partnerom, nie nezávislému maržovému TOP. Menovateľ obsahuje aj neurčené identity. Filter partnera sa pri koncentrácii ignoruje, aby nemenil firemný základ; produkt/sklad/stredisko zostávajú."
        Return v
    End Function

    Private Shared Function Alternativy(ByVal data As FenrevelAnalytikaData, ByVal filter As FenrevelAnalytikaFilter) As FenrevelAnalytikaVysledok
        ' Every source listed in FenrevelAnalytikaDodavatelia.Zdroje must be loaded, otherwise an
        ' ArgumentException stops the view.
        If Not FenrevelAnalytikaDodavatelia.Zdroje.All(Function(z) data.NacitaneZdroje.Contains(z)) Then Throw New ArgumentException("Načítajte nákup, príjmy, výrobu a predaj pre dodávateľské alternatívy.")
        Dim fp = filter.PreZdroj(FenrevelAnalytikaZdroj.PrijmyExterne)
        fp.Partner = String.Empty
        fp.PartnerKluce.Clear()
        Dim prijmy = FenrevelAnalytikaVypocty.Vyber(data, fp)
        ' Purchases and production are derived from fp, so they share its non-partner criteria and
        ' its cleared partner selection.
        Dim nakup = FenrevelAnalytikaVypocty.Vyber(data, fp.PreZdroj(FenrevelAnalytikaZdroj.Nakup))
        Dim vyroba = FenrevelAnalytikaVypocty.Vyber(data, fp.PreZdroj(FenrevelAnalytikaZdroj.VlastnaVyroba))
        ' Products with any positive production quantity are flagged as also made in-house.
        Dim produktyVyrobe = vyroba.Where(Function(p) p.Mnozstvo > 0D).Select(Function(p) p.ProduktKluc).Distinct().ToList()
        Dim v = FenrevelAnalytikaTabulky.Vytvor("Evidované dodávateľské alternatívy", "Skupina", GetType(String), "Dodávateľ", GetType(String), "MJ", GetType(String), "Dodávatelia produktu", GetType(Integer), "Iné evidované alternatívy", GetType(String), "Aj vlastná výroba", GetType(Boolean), "Hodnota nákupu / príjmu", GetType(Decimal), "Množstvo", GetType(Decimal), "Podiel množstva %", GetType(Decimal), "Priemerná nákupná cena", GetType(Decimal), "Posledný nákup", GetType(Date), "Zdroj ceny", GetType(String), "Riziko", GetType(String))
        ' Keeps items with a catalog id, positive quantity and known partner. Within each product
        ' and partner pair, physical receipts win over invoices so the same goods are not counted
        ' twice: two receipts plus two invoices keep only the receipts.
        Dim atribuovane = prijmy.Concat(nakup).Where(Function(p) p.KatalogOid <> Guid.Empty AndAlso p.Mnozstvo > 0D AndAlso ZnamyPartner(p.Doklad.PartnerKluc)).GroupBy(Function(p) p.ProduktKluc & "|" & p.Doklad.PartnerKluc).SelectMany(Function(g) If(g.Any(Function(p) p.Doklad.Zdroj = FenrevelAnalytikaZdroj.PrijmyExterne), g.Where(Function(p) p.Doklad.Zdroj = FenrevelAnalytikaZdroj.PrijmyExterne), g.Where(Function(p) p.Doklad.Zdroj = FenrevelAnalytikaZdroj.Nakup))).ToList()
        For Each produkt In atribuovane.GroupBy(Function(p) p.ProduktKluc)
            ' Supplier count and total quantity are taken before the partner filter, so filtering
            ' a supplier does not change the other figures.
            Dim dodavatelia = produkt.GroupBy(Function(p) p.Doklad.PartnerKluc).ToList()
            Dim celkoveMnozstvo = produkt.Sum(Function(p) p.Mnozstvo)
            For Each skupina In dodavatelia
                Dim polozky = skupina.ToList()
                ' The newest item supplies the displayed product, unit, partner name, date and
                ' price source.
                Dim posledny = polozky.OrderByDescending(Function(p) p.Doklad.Datum).First()
                If filter.PartnerKluce.Count > 0 AndAlso Not filter.PartnerKluce.Contains(skupina.Key) OrElse Not FenrevelAnalytikaTabulky.Obsahuje(posledny.Doklad.Partner, filter.Partner) Then Continue For
                Dim mnozstvo = polozky.Sum(Function(p) p.Mnozstvo)
                ' Other suppliers are listed by the partner name on their own newest document.
                Dim iniAlternativy = String.Join("; ", dodavatelia.Where(Function(x) x.Key <> skupina.Key).Select(Function(g) g.OrderByDescending(Function(p) p.Doklad.Datum).First().Doklad.Partner))
                ' Average price is value divided by quantity for this supplier; the quantity share
                ' uses all suppliers of the product as denominator.
                FenrevelAnalytikaTabulky.Pridaj(v, produkt.Key & "|" & skupina.Key, polozky, posledny.Kod & " " & posledny.Produkt, posledny.Doklad.Partner, posledny.MJ, dodavatelia.Count, iniAlternativy, produktyVyrobe.Contains(produkt.Key), polozky.Sum(Function(p) p.Hodnota), mnozstvo, FenrevelAnalytikaTabulky.Db(FenrevelAnalytikaVypocty.Percento(mnozstvo, celkoveMnozstvo)), FenrevelAnalytikaTabulky.Db(If(mnozstvo <= 0D, CType(Nothing, Decimal?), CType(polozky.Sum(Function(p) p.Hodnota) / mnozstvo, Decimal?))), posledny.Doklad.Datum, FenrevelAnalytikaVypocty.NazovZdroja(posledny.Doklad.Zdroj), If(dodavatelia.Count = 1, "Jediný evidovaný externý dodávateľ", "Viac evidovaných dodávateľov"))
            Next
        Next

        v.Poznamka = "Alternatívy sú dodávatelia preukázaní povolenými kladnými nákupmi/príjmami toho istého stabilného produktu a MJ vo výbere; nie potvrdená dnešná dostupnosť ani aktuálna ponuka. Pre každý produkt/dodávateľa sa použije fyzický príjem s ON, inak faktúry; FA/DL sa nesčítajú. Vratky nevytvoria alternatívu. Vlastná výroba je osobitná informácia. Filter dodávateľa nemení počet ostatných možností. Predajná marža sa medzi tieto alternatívy nerozdeľuje; ziskovosť sortimentu je samostatný pohľad."
        Return v
    End Function

End Class
