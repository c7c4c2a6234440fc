' Reconciles subledger movements (Pohyby) against posted journal entries and the stored general
' ledger for the accounts matching a mask and a range of periods, and returns a Vysledok holding
' five tables and a text protocol. Vypocitaj first narrows the snapshot and records pre-check
' findings. It then puts movements and journal entries under shared string keys, using the journal
' document, direct links, groups and finally a value heuristic, and compares each key per account
' and period. After that it builds per-account period totals with running balances, plus
' per-partner turnovers. Findings gathered along the way feed the period warnings and are written
' to the checks table last, so the stages must run in this order.
Partial Public Class KontrolaSaldoHk
    Public Shared Function Vypocitaj(data As Snimka, param As Parametre) As Vysledok
        param.Over()
        If data Is Nothing Then Throw New ArgumentNullException(NameOf(data))
        ' ActiveAccounts holds only the accounts whose number matches the mask; it decides which
        ' accounts get output rows and which findings are kept. ToDictionary throws if two
        ' accounts share an Oid. AccountsByOid covers every account and is used where grouped
        ' items may lie on accounts outside the mask.
        Dim ActiveAccounts = data.Ucty.Where(Function(x) param.VyhovujeMaske(x.Cislo)).ToDictionary(Function(x) x.Oid)
        Dim AccountsByOid = data.Ucty.ToDictionary(Function(x) x.Oid)
        Dim vysledok = New Vysledok() With {.Param = param, .Cas = DateTime.Now, .Snimka = data}
        ' Each column list fixes the order in which the later Rows.Add calls must pass their
        ' values. Adding, removing or moving a column here means changing the matching Rows.Add as
        ' well. The text after each colon is passed to Tabulka together with the column name.
        vysledok.Suhrn = Tabulka("Účty a obdobia",
            "UcetOid:G;Účet;Názov;Obdobie:I;Saldo PS:D;Denník PS:D;Saldo predpis:D;Saldo úhrada:D;Saldo MD:D;Saldo Dal:D;" &
            "Denník MD:D;Denník Dal:D;Rozdiel MD:D;Rozdiel Dal:D;Rozdiel netto:D;Saldo KS:D;Denník KS:D;Rozdiel KS:D;" &
            "HK MD:D;HK Dal:D;HK rozdiel MD:D;HK rozdiel Dal:D;Posun obdobia:D;Prvý rozdiel:B;Stav;Rozdiel:B")
        vysledok.Partneri = Tabulka("Partneri – obraty",
            "UcetOid:G;OrganizaciaOid:G;Účet;Obdobie:I;Partner;Saldo MD:D;Saldo Dal:D;Denník MD:D;Denník Dal:D;Rozdiel netto:D;Stav;Rozdiel:B")
        vysledok.Doklady = Tabulka("Dokladové skupiny",
            "Skupina;Účet;Obdobie:I;Partner;VS;Doklad;Saldo MD:D;Saldo Dal:D;Denník MD:D;Denník Dal:D;Rozdiel netto:D;Stav;" &
            "Poznámka;Rozdiel:B;UcetOid:G;OrganizaciaKluce")
        vysledok.Podklady = Tabulka("Položky",
            "Skupina;Evidencia;Účet;Obdobie:I;Obdobie podľa dátumu:I;Partner;VS;Doklad;Dátum;MD:D;Dal:D;Predpis:D;Úhrada:D;" &
            "Mena;MD CM:D;Dal CM:D;Poznámka;Oid:G;SaldoOid:G;DennikOid:G;ZdrojOid:G;ZdrojTabulka;RokZdroja;UcetOid:G")
        vysledok.Kontroly = Tabulka("Predkontroly",
            "Kód;Závažnosť;Účet;Obdobie:I;Popis;Suma:D;SaldoOid:G;PohybOid:G;DennikOid:G;UcetOid:G")

        ' This is a working copy of the snapshot's findings. New findings are appended here, so
        ' data.Nalezy itself is left unchanged.
        Dim nalezy = New List(Of Nalez)(data.Nalezy)
        ' PohybPeriodByOid keeps the period of the first movement seen with each Oid; the group
        ' comparison takes its list of periods to report from it.
        Dim PohybPeriodByOid = New Dictionary(Of Guid, Integer)()
        Dim SaldoPeriodByOid = New Dictionary(Of Guid, Integer)()
        Dim MatchedMovementOids = New HashSet(Of Guid)()
        Dim MatchedSaldoOids = New HashSet(Of Guid)()
        For Each p In data.Pohyby
            If Not PohybPeriodByOid.ContainsKey(p.Oid) Then PohybPeriodByOid.Add(p.Oid, Obdobie(p, param))
            If p.Predpis <> 0 AndAlso p.SaldoOid <> Guid.Empty AndAlso Not SaldoPeriodByOid.ContainsKey(p.SaldoOid) Then SaldoPeriodByOid.Add(p.SaldoOid, Obdobie(p, param))
            ' Collects movements whose effective period and date period are both 0 and whose
            ' source year differs from the checked year. The period summary exempts these from its
            ' unverified-movement warning.
            If Obdobie(p, param) = 0 AndAlso p.ObdobieDatum = 0 AndAlso p.RokZdroja <> param.Rok.Rok Then
                MatchedMovementOids.Add(p.Oid)
                If p.SaldoOid <> Guid.Empty Then MatchedSaldoOids.Add(p.SaldoOid)
            End If
        Next
        ' A finding with an account but a negative period is reported in the last checked period;
        ' for example, Obdobie -1 with ObdobieDo 6 becomes 6. A finding without an account keeps
        ' its negative period. FindingFilter keeps findings that have no account or that are on a
        ' masked account.
        Dim PeriodSelector As Transformer(Of Nalez, Integer) = Function(n) If(n.Obdobie < 0 AndAlso n.UcetOid <> Guid.Empty, param.ObdobieDo, n.Obdobie)
        Dim FindingFilter As Transformer(Of Nalez, Boolean) = Function(n) n.UcetOid = Guid.Empty OrElse ActiveAccounts.ContainsKey(n.UcetOid)
        ' The scope is every account flagged Saldokontny, regardless of the mask. Groups can
        ' therefore still pair items on accounts outside the mask, and such a pairing is then
        ' reported with state E.
        Dim AccountOidsInScope = New HashSet(Of Guid)(data.Ucty.Where(Function(x) x.Saldokontny).Select(Function(x) x.Oid))
        ' Movements and posted entries are kept up to ObdobieDo, including periods before
        ' ObdobieOd, because the running balances start from period 0. Entries without a
        ' DennikDokladOid are unposted and excluded here; they are reported separately as P4.
        Dim pohyby_vec = data.Pohyby.Where(Function(p) AccountOidsInScope.Contains(p.UcetOid) AndAlso Obdobie(p, param) <= param.ObdobieDo).ToList()
        Dim dennik_vec = data.Dennik.Where(Function(z) z.DennikDokladOid <> Guid.Empty AndAlso AccountOidsInScope.Contains(z.UcetOid) AndAlso z.Obdobie <= param.ObdobieDo).ToList()
        ' OpenPeriods runs from ObdobieOd to ObdobieDo inclusive; for example, Od 3 and Do 5 give
        ' {3, 4, 5}. If Do is below Od - 1, the count is negative and Enumerable.Range throws.
        Dim OpenPeriods = Enumerable.Range(param.ObdobieOd, param.ObdobieDo - param.ObdobieOd + 1).ToArray()
        ' Adds a P4 for each unverified movement on a masked account. A P4 that already exists for
        ' the same PohybOid, whether from the snapshot or added here, is not added again.
        For Each MatchedMovement In pohyby_vec.Where(Function(p) Not p.Overene AndAlso ActiveAccounts.ContainsKey(p.UcetOid))
            If Not nalezy.Any(Function(n) n.Kod = "P4" AndAlso n.PohybOid = MatchedMovement.Oid) Then nalezy.Add(New Nalez() With {
                .Kod = "P4", .Zavaznost = "Upozornenie", .UcetOid = MatchedMovement.UcetOid, .Obdobie = Obdobie(MatchedMovement, param),
                .SaldoOid = MatchedMovement.SaldoOid, .PohybOid = MatchedMovement.Oid,
                .Popis = "Účtovný účinok súvisiacej úhrady nemá potvrdený príznak zaúčtovania. Overte aj čerpanie a vysporiadanie preddavku."})
        Next
        ' Adds a P3 when the partner or the VS is missing. With both missing the text is "chýba
        ' partner, chýba variabilný symbol"; with only the VS missing no comma is added. The
        ' severity is a warning only when PovinnaIdentita is set, otherwise it is information.
        For Each aktualnyPohyb In pohyby_vec.Where(Function(p) (p.OrganizaciaOid = Guid.Empty OrElse String.IsNullOrWhiteSpace(p.VS)) AndAlso ActiveAccounts.ContainsKey(p.UcetOid))
            Dim chybajuceUdaje = String.Concat(If(aktualnyPohyb.OrganizaciaOid = Guid.Empty, "chýba partner", ""), If(aktualnyPohyb.OrganizaciaOid = Guid.Empty AndAlso String.IsNullOrWhiteSpace(aktualnyPohyb.VS), ", ", ""),
                If(String.IsNullOrWhiteSpace(aktualnyPohyb.VS), "chýba variabilný symbol", ""))
            nalezy.Add(New Nalez() With {.Kod = "P3", .Zavaznost = If(aktualnyPohyb.PovinnaIdentita, "Upozornenie", "Informácia"), .UcetOid = aktualnyPohyb.UcetOid, .Obdobie = Obdobie(aktualnyPohyb, param), .SaldoOid = aktualnyPohyb.SaldoOid,
                .PohybOid = aktualnyPohyb.Oid, .DennikOid = aktualnyPohyb.DennikOid,
                .Popis = $"{aktualnyPohyb.Doklad}: {chybajuceUdaje}. {If(aktualnyPohyb.PovinnaIdentita, "Identita faktúry alebo zálohy nie je úplná.", "V tejto agende môže byť údaj nezadaný; odsúhlasenie používa zachovanú účtovnú väzbu.")}"})
        Next
        ' Unposted entries in open periods become P4 findings carrying MD − Dal. Because they
        ' never enter dennik_vec, they take no part in any comparison.
        For Each aktualnyZapis In data.Dennik.Where(Function(z) z.DennikDokladOid = Guid.Empty AndAlso AccountOidsInScope.Contains(z.UcetOid) AndAlso OpenPeriods.Contains(z.Obdobie))
            nalezy.Add(New Nalez() With {.Kod = "P4", .Zavaznost = "Upozornenie", .UcetOid = aktualnyZapis.UcetOid, .Obdobie = aktualnyZapis.Obdobie, .DennikOid = aktualnyZapis.Oid,
                .Popis = "Nezaúčtovaný zápis nevstupuje do obratov denníka: " & aktualnyZapis.Doklad, .Rozdiel = aktualnyZapis.MD - aktualnyZapis.Dal})
        Next
        ' Adds a D finding when the booked period differs from the date period. For example, a
        ' movement booked in 4 and dated in 3 gives "účtovné obdobie 4, podľa dátumu 3".
        For Each aktualnyPohyb In pohyby_vec.Where(Function(p) p.Obdobie <> p.ObdobieDatum AndAlso OpenPeriods.Contains(Obdobie(p, param)))
            nalezy.Add(New Nalez() With {.Kod = "D", .Zavaznost = "Informácia", .UcetOid = aktualnyPohyb.UcetOid, .Obdobie = Obdobie(aktualnyPohyb, param), .SaldoOid = aktualnyPohyb.SaldoOid, .PohybOid = aktualnyPohyb.Oid,
                .Popis = $"{aktualnyPohyb.Doklad}: účtovné obdobie {aktualnyPohyb.Obdobie}, podľa dátumu {aktualnyPohyb.ObdobieDatum}.", .Rozdiel = aktualnyPohyb.MD - aktualnyPohyb.Dal})
        Next

        ' Both dictionaries use the same string keys. A key present in both pairs movements with
        ' entries, and a key present on only one side yields state A or B. ExcludedRecordOids
        ' collects the entries already assigned so that later stages do not reuse them. The
        ' ILookup indexers below return an empty sequence for a missing key, and the link tests
        ' rely on that.
        Dim skupiny_norritec = New Dictionary(Of String, List(Of Pohyb))()
        Dim skupiny_dennika = New Dictionary(Of String, List(Of Zapis))()
        Dim ExcludedRecordOids = New HashSet(Of Guid)()
        Dim zapis_podla_dokladu = dennik_vec.Where(Function(z) z.DennikDokladOid <> Guid.Empty).ToLookup(Function(z) z.DennikDokladOid)
        Dim zapis_podla_oid = dennik_vec.ToLookup(Function(z) z.Oid)
        Dim RecordsByMovementOid = dennik_vec.Where(Function(z) z.UhradaOid <> Guid.Empty).ToLookup(Function(z) z.UhradaOid)
        Dim norritec_podla_oid = dennik_vec.Where(Function(z) z.SaldoOid <> Guid.Empty).ToLookup(Function(z) z.SaldoOid)
        Dim skupiny_zapisov_podla_zapisu = dennik_vec.Where(Function(z) z.GroupOid <> Guid.Empty).ToLookup(Function(z) z.GroupOid)
        Dim pohyby_podla_doklad = New Dictionary(Of Guid, List(Of Pohyb))()
        Dim byvale_klice = New HashSet(Of String)()
        ' Period-0 movements stay out of the groups; they are listed under "PS" and compared only
        ' in the account summary. A movement without a journal document takes one from its linked
        ' entries (payment link, own journal oid, group, and saldo link when Predpis is nonzero),
        ' but only if exactly one distinct document appears. Entries on two different documents
        ' leave it empty, so the movement gets its own "S:" key.
        For Each aktualnyPohyb In pohyby_vec.Where(Function(p) Obdobie(p, param) > 0)
            Dim dennikDoklad = aktualnyPohyb.DennikDokladOid
            If dennikDoklad = Guid.Empty Then
                Dim dokladyZapisov = RecordsByMovementOid(aktualnyPohyb.Oid).Concat(zapis_podla_oid(aktualnyPohyb.DennikOid)).Concat(skupiny_zapisov_podla_zapisu(aktualnyPohyb.GroupOid)).Concat(If(aktualnyPohyb.Predpis <> 0, norritec_podla_oid(aktualnyPohyb.SaldoOid), Enumerable.Empty(Of Zapis)())) _
                .Select(Function(d) d.DennikDokladOid).Distinct().ToArray()
                If dokladyZapisov.Length = 1 Then dennikDoklad = dokladyZapisov(0)
            End If
            If dennikDoklad = Guid.Empty Then
                Dim staryKluc As String = "S:" & aktualnyPohyb.Oid.ToString()
                If Not skupiny_norritec.ContainsKey(staryKluc) Then skupiny_norritec.Add(staryKluc, New List(Of Pohyb)())
                skupiny_norritec(staryKluc).Add(aktualnyPohyb)
            Else
                If Not pohyby_podla_doklad.ContainsKey(dennikDoklad) Then pohyby_podla_doklad.Add(dennikDoklad, New List(Of Pohyb)())
                pohyby_podla_doklad(dennikDoklad).Add(aktualnyPohyb)
            End If
        Next

        For Each kvp In pohyby_podla_doklad
            Dim zoznamPohybov = kvp.Value
            Dim Records = zapis_podla_dokladu(kvp.Key).ToList()
            Dim zakladnyKluc As String = "D:" & kvp.Key.ToString()
            ' maRozdielySkupin holds when three things are true: unlinked non-bank movements carry
            ' more than one group, the document's entries all share a single group, and some
            ' movement group is missing among the entries. In that case every movement and entry
            ' of the document stays under the base key and is compared as a whole. A document with
            ' no entries gives a distinct count of 0, so the flag is false.
            Dim doklady_pohyby = zoznamPohybov.Where(Function(p) Not p.BankovaVazba AndAlso p.DennikOid = Guid.Empty) _
                .Select(Function(p) p.GroupOid).Where(Function(g) g <> Guid.Empty).Distinct().ToArray()
            Dim maRozdielySkupin = doklady_pohyby.Length > 1 AndAlso Records.Select(Function(d) d.GroupOid).Distinct().Count() = 1 AndAlso doklady_pohyby.Any(Function(g) Not Records.Any(Function(d) d.GroupOid = g))
            Dim kluce_pohybov = New Dictionary(Of Pohyb, String)()
            ' Otherwise each movement takes a sub-key from its first matching link, in this order.
            ' R is a direct journal oid; U means entries point at the movement by UhradaOid; B is
            ' a bank link with group and identity; G is a group; S is a prescription with
            ' saldo-linked entries. A movement with none of these keeps the base key, which is
            ' also recorded in byvale_klice.
            For Each pohybSkupiny In zoznamPohybov
                Dim cielKluc = zakladnyKluc
                If Not maRozdielySkupin Then
                    If pohybSkupiny.DennikOid <> Guid.Empty Then
                        cielKluc &= ":R:" & pohybSkupiny.DennikOid.ToString()
                    ElseIf RecordsByMovementOid(pohybSkupiny.Oid).Any() Then
                        cielKluc &= ":U:" & pohybSkupiny.Oid.ToString()
                    ElseIf pohybSkupiny.BankovaVazba Then
                        cielKluc &= ":B:" & pohybSkupiny.GroupOid.ToString() & ":" & Identita(pohybSkupiny.OrganizaciaOid, pohybSkupiny.VS, pohybSkupiny.Mena)
                    ElseIf pohybSkupiny.GroupOid <> Guid.Empty Then
                        cielKluc &= ":G:" & pohybSkupiny.GroupOid.ToString()
                    ElseIf pohybSkupiny.Predpis <> 0 AndAlso norritec_podla_oid(pohybSkupiny.SaldoOid).Any() Then
                        cielKluc &= ":S:" & pohybSkupiny.SaldoOid.ToString()
                    End If
                End If
                kluce_pohybov(pohybSkupiny) = cielKluc
                If cielKluc = zakladnyKluc Then byvale_klice.Add(cielKluc)
                If Not skupiny_norritec.ContainsKey(cielKluc) Then skupiny_norritec.Add(cielKluc, New List(Of Pohyb)())
                skupiny_norritec(cielKluc).Add(pohybSkupiny)
            Next
            Dim pohyby_identifikovane = zoznamPohybov.Where(Function(p) p.DennikOid <> Guid.Empty).ToLookup(Function(p) p.DennikOid)
            Dim pohyby_podla_vazby = zoznamPohybov.ToLookup(Function(p) p.Oid)
            Dim pohyby_podla_uhrady = zoznamPohybov.Where(Function(p) p.GroupOid <> Guid.Empty).ToLookup(Function(p) p.GroupOid)
            Dim pohyby_podla_predpisu = zoznamPohybov.Where(Function(p) p.Predpis <> 0).ToLookup(Function(p) p.SaldoOid)
            ' Each entry follows the same order from the journal side and takes the key of the
            ' first movement it links to, so both sides end up under one key. For a bank-linked
            ' group the key is rebuilt from the entry's own partner, VS and currency, so it pairs
            ' only when Identita yields the same text as for the movement. An entry that links to
            ' nothing gets its own ":N:" key. Every entry handled here is excluded from the
            ' heuristic.
            For Each zapisSkupiny In Records
                Dim kluc = zakladnyKluc
                If Not maRozdielySkupin Then
                    If pohyby_identifikovane(zapisSkupiny.Oid).Any() Then
                        kluc = kluce_pohybov(pohyby_identifikovane(zapisSkupiny.Oid).First())
                    ElseIf zapisSkupiny.UhradaOid <> Guid.Empty AndAlso pohyby_podla_vazby(zapisSkupiny.UhradaOid).Any() Then
                        kluc = kluce_pohybov(pohyby_podla_vazby(zapisSkupiny.UhradaOid).First())
                    Else
                        If pohyby_podla_uhrady(zapisSkupiny.GroupOid).Any(Function(p) p.BankovaVazba) Then
                            kluc = kluc & ":B:" & zapisSkupiny.GroupOid.ToString() & ":" & Identita(zapisSkupiny.OrganizaciaOid, zapisSkupiny.VS, zapisSkupiny.Mena)
                        ElseIf pohyby_podla_uhrady(zapisSkupiny.GroupOid).Any() Then
                            kluc = kluce_pohybov(pohyby_podla_uhrady(zapisSkupiny.GroupOid).First())
                        ElseIf zapisSkupiny.SaldoOid <> Guid.Empty AndAlso pohyby_podla_predpisu(zapisSkupiny.SaldoOid).Any() Then
                            kluc = kluce_pohybov(pohyby_podla_predpisu(zapisSkupiny.SaldoOid).First())
                        Else
                            kluc = kluc & ":N:" & zapisSkupiny.Oid.ToString()
                        End If
                    End If
                End If
                If Not skupiny_dennika.ContainsKey(kluc) Then skupiny_dennika.Add(kluc, New List(Of Zapis)())
                skupiny_dennika(kluc).Add(zapisSkupiny)
                ExcludedRecordOids.Add(zapisSkupiny.Oid)
            Next
        Next

        ' This is the fallback for movements that are still unpaired. Unassigned entries and
        ' single-movement "S:" groups are indexed by the same HeuristickyKluc, built from account,
        ' partner, VS, currency, period and amounts.
        Dim zapisy_podla_heuristiky = dennik_vec.Where(Function(z) Not ExcludedRecordOids.Contains(z.Oid)).ToLookup(Function(d) HeuristickyKluc(d.UcetOid, d.OrganizaciaOid, d.VS, d.Mena, d.Obdobie, d.MD, d.Dal))
        Dim pohyby_podla_heuristiky = skupiny_norritec.Where(Function(g) g.Key.StartsWith("S:") AndAlso g.Value.Count = 1).Select(Function(g) g.Value(0)) _
            .ToLookup(Function(p) HeuristickyKluc(p.UcetOid, p.OrganizaciaOid, p.VS, p.Mena, Obdobie(p, param), p.MD, p.Dal))
        For Each staryKluc In skupiny_norritec.Keys.Where(Function(x) x.StartsWith("S:")).ToArray()
            If skupiny_norritec(staryKluc).Count = 1 Then
                Dim samostatnyPohyb = skupiny_norritec(staryKluc)(0)
                ' Movements without a VS or partner are never matched here, but they still count
                ' in pocetPohybov when another movement has the same key.
                If String.IsNullOrWhiteSpace(samostatnyPohyb.VS) OrElse samostatnyPohyb.OrganizaciaOid = Guid.Empty Then
                    Continue For
                End If
                Dim kandidatKluc = HeuristickyKluc(samostatnyPohyb.UcetOid, samostatnyPohyb.OrganizaciaOid, samostatnyPohyb.VS, samostatnyPohyb.Mena, Obdobie(samostatnyPohyb, param), samostatnyPohyb.MD, samostatnyPohyb.Dal)
                ' Exclusion is checked again because an earlier iteration may already have taken
                ' an entry. A match needs exactly one free entry and exactly one movement with the
                ' key; the entry then joins the movement's "S:" key and a K5 is added. Several
                ' movements or several entries give an H finding and no pairing.
                Dim kandidati = zapisy_podla_heuristiky(kandidatKluc).Where(Function(z) Not ExcludedRecordOids.Contains(z.Oid)).ToList()
                Dim pocetPohybov = pohyby_podla_heuristiky(kandidatKluc).Count()
                If kandidati.Count = 1 AndAlso pocetPohybov = 1 Then
                    skupiny_dennika(staryKluc) = kandidati
                    ExcludedRecordOids.Add(kandidati(0).Oid)
                    nalezy.Add(New Nalez() With {.Kod = "K5", .Zavaznost = "Upozornenie", .UcetOid = samostatnyPohyb.UcetOid, .Obdobie = Obdobie(samostatnyPohyb, param), .SaldoOid = samostatnyPohyb.SaldoOid,
                        .PohybOid = samostatnyPohyb.Oid, .DennikOid = kandidati(0).Oid,
                        .Popis = "Pravdepodobná zhoda podľa účtu, partnera, VS, meny, obdobia a súm; bez pevnej väzby."})
                ElseIf kandidati.Count > 0 Then
                    nalezy.Add(New Nalez() With {.Kod = "H", .Zavaznost = "Upozornenie", .UcetOid = samostatnyPohyb.UcetOid, .Obdobie = Obdobie(samostatnyPohyb, param), .SaldoOid = samostatnyPohyb.SaldoOid,
                        .PohybOid = samostatnyPohyb.Oid,
                        .Popis = "Nejednoznačná zhoda. Rovnaké hodnoty má viac položiek; párovanie sa nepotvrdilo."})
                End If
            End If
        Next
        ' Entries that are still free and have a period above 0 are grouped per journal document
        ' under "N:", so they show as missing in the subledger (state B). Period-0 entries stay
        ' out of the groups and enter only the account summary.
        For Each volny_zapis In dennik_vec.Where(Function(z) z.Obdobie > 0 AndAlso Not ExcludedRecordOids.Contains(z.Oid))
            Dim kluc = "N:" & volny_zapis.DennikDokladOid.ToString()
            If Not skupiny_dennika.ContainsKey(kluc) Then skupiny_dennika.Add(kluc, New List(Of Zapis)())
            skupiny_dennika(kluc).Add(volny_zapis)
        Next

        ' Every key from either side is compared. Groups that touch no masked account are skipped.
        ' rozdielnyUcet is set when both sides exist and their distinct account sets differ.
        For Each kluc In skupiny_norritec.Keys.Union(skupiny_dennika.Keys).ToArray()
            Dim pohyby_skupiny = If(skupiny_norritec.ContainsKey(kluc), skupiny_norritec(kluc), New List(Of Pohyb)())
            Dim denniky_skupiny = If(skupiny_dennika.ContainsKey(kluc), skupiny_dennika(kluc), New List(Of Zapis)())
            If Not pohyby_skupiny.Any(Function(p) ActiveAccounts.ContainsKey(p.UcetOid)) AndAlso Not denniky_skupiny.Any(Function(z) ActiveAccounts.ContainsKey(z.UcetOid)) Then Continue For
            Dim ucty = pohyby_skupiny.Select(Function(p) p.UcetOid).Union(denniky_skupiny.Select(Function(d) d.UcetOid)).ToArray()
            Dim rozdielnyUcet = pohyby_skupiny.Count > 0 AndAlso denniky_skupiny.Count > 0 AndAlso
                Not pohyby_skupiny.Select(Function(p) p.UcetOid).Distinct().OrderBy(Function(x) x).SequenceEqual(denniky_skupiny.Select(Function(d) d.UcetOid).Distinct().OrderBy(Function(x) x))
            ' Rows are produced per masked account and per open period present on either side.
            ' Items on other accounts or in other periods do not add to that row's sums.
            For Each AccountOid In ucty
                If Not ActiveAccounts.ContainsKey(AccountOid) Then Continue For
                For Each Period In pohyby_skupiny.Where(Function(p) p.UcetOid = AccountOid).Select(Function(p) PohybPeriodByOid(p.Oid)).Union(denniky_skupiny.Where(Function(z) z.UcetOid = AccountOid).Select(Function(z) z.Obdobie)).Where(Function(o) OpenPeriods.Contains(o)).Distinct()
                    Dim pohyby = pohyby_skupiny.Where(Function(p) p.UcetOid = AccountOid AndAlso Obdobie(p, param) = Period).ToList()
                    Dim denniky = denniky_skupiny.Where(Function(z) z.UcetOid = AccountOid AndAlso z.Obdobie = Period).ToList()
                    Dim saldoS = pohyby.Sum(Function(q) q.MD), saldoD = pohyby.Sum(Function(q) q.Dal), denMD = denniky.Sum(Function(q) q.MD), denD = denniky.Sum(Function(q) q.Dal)
                    ' Each side's totals are tested against Tolerancia. For example, with a
                    ' tolerance of 0.01, journal MD 100.00 against subledger MD 100.02 is out of
                    ' tolerance.
                    Dim mimoTolerancie = Math.Abs(denMD - saldoS) > param.Tolerancia OrElse Math.Abs(denD - saldoD) > param.Tolerancia
                    ' E means the accounts differ; B means the group has no movements; A means it
                    ' has no entries. D means the group has both sides but this account and period
                    ' has only one of them, for example a movement in 4 and an entry in 5. C
                    ' covers the remaining cases. The text label is used only when the totals are
                    ' out of tolerance.
                    Dim staty = If(rozdielnyUcet, "E", If(pohyby_skupiny.Count = 0, "B", If(denniky_skupiny.Count = 0, "A", If(Not (pohyby.Count <> 0 AndAlso denniky.Count <> 0), "D", "C"))))
                    Dim poznamka = If(pohyby_skupiny.Count <= 1 AndAlso denniky_skupiny.Count <= 1, "Porovnaná väzba na účtovný doklad.", "Porovnaná dokladová skupina; riadky môžu byť rozúčtované alebo zlúčené.")
                    Dim partneri = String.Join(", ", pohyby.Select(Function(p) p.Partner).Distinct())
                    Dim vsBulk = String.Join(", ", pohyby.Select(Function(p) p.VS).Distinct())
                    Dim dokladyBulk = String.Join(", ", pohyby.Select(Function(p) p.Doklad).Distinct())
                    Dim skupinaPostupovala As Boolean
                    ' Standalone "S:" groups, base-key groups and groups with any unverified
                    ' movement always get a warning. Any other group is warned only when it has
                    ' more than one movement and all of them are bank-linked.
                    If Not kluc.StartsWith("S:") AndAlso Not byvale_klice.Contains(kluc) AndAlso Not pohyby.Any(Function(p) Not p.Overene) Then
                        skupinaPostupovala = pohyby.Count > 1 AndAlso pohyby.All(Function(p) p.BankovaVazba)
                    Else
                        skupinaPostupovala = True
                    End If
                    Dim maUpozornenie = skupinaPostupovala
                    Dim vTolerancii = False
                    ' When the totals agree within tolerance and both sides exist, the breakdown
                    ' is compared through RozdielyClenenia. Any line above tolerance adds an F
                    ' warning. Otherwise any small nonzero differences add one T per line and set
                    ' vTolerancii, which marks the row as differing without an out-of-tolerance
                    ' state.
                    If Not mimoTolerancie AndAlso pohyby.Count > 0 AndAlso denniky.Count > 0 Then
                        Dim rozdiely = RozdielyClenenia(pohyby, denniky, True)
                        If rozdiely.Any(Function(x) Math.Abs(x.MD) > param.Tolerancia OrElse Math.Abs(x.Dal) > param.Tolerancia) Then
                            maUpozornenie = True
                            nalezy.Add(New Nalez() With {.Kod = "F", .Zavaznost = "Upozornenie", .UcetOid = AccountOid, .Obdobie = Period, .SaldoOid = pohyby(0).SaldoOid, .DennikOid = denniky(0).Oid,
                                .Popis = "Súčet dokladovej skupiny sedí, ale sumy po partneroch/VS sa líšia alebo bol ich rozpis pri súhrnnom účtovaní zlúčený."})
                        ElseIf rozdiely.Count > 0 Then
                            vTolerancii = True
                            For Each rozdiel In rozdiely
                                nalezy.Add(New Nalez() With {.Kod = "T", .Zavaznost = "Informácia", .UcetOid = AccountOid, .Obdobie = Period, .SaldoOid = pohyby(0).SaldoOid, .DennikOid = denniky(0).Oid,
                                    .Popis = $"Členenie VS {rozdiel.VS}: rozdiel MD {rozdiel.MD:n2}, Dal {rozdiel.Dal:n2} je v tolerancii.", .Rozdiel = rozdiel.MD - rozdiel.Dal})
                            Next
                        End If
                    End If
                    ' Each non-empty currency is checked on the foreign-currency amounts; a null
                    ' Mena is treated as empty and skipped. Any nonzero difference raises a CM
                    ' finding, with no tolerance applied.
                    For Each Currency In pohyby.Select(Function(x) If(x.Mena, "")).Union(denniky.Select(Function(x) If(x.Mena, ""))).Where(Function(x) x <> "").Distinct()
                        Dim rozdielMdCm = denniky.Where(Function(x) If(x.Mena, "") = Currency).Sum(Function(x) x.MdCM) - pohyby.Where(Function(x) If(x.Mena, "") = Currency).Sum(Function(x) x.MdCM)
                        Dim rozdielDalCm = denniky.Where(Function(x) If(x.Mena, "") = Currency).Sum(Function(x) x.DalCM) - pohyby.Where(Function(x) If(x.Mena, "") = Currency).Sum(Function(x) x.DalCM)
                        If rozdielMdCm <> 0 OrElse rozdielDalCm <> 0 Then
                            maUpozornenie = True
                            nalezy.Add(New Nalez() With {.Kod = "CM", .Zavaznost = "Upozornenie", .UcetOid = AccountOid, .Obdobie = Period,
                                .Popis = $"Skupina v mene {Currency}: rozdiel MD {rozdielMdCm:n2}, Dal {rozdielDalCm:n2}.", .Rozdiel = rozdielMdCm - rozdielDalCm})
                        End If
                    Next
                    Dim stavSkupiny = If(mimoTolerancie,
                        staty & " – " & If(staty = "A", "Chýba v denníku", If(staty = "B", "Chýba v salde", If(staty = "E", "Rozdielny účet", If(staty = "D", "Rozdielne obdobie", "Rozdielna suma/obrat")))),
                        Stav(False, Not (denMD = saldoS AndAlso denD = saldoD) OrElse vTolerancii, maUpozornenie))
                    ' Values are passed in the Doklady column order, and Partner and Doklad fall
                    ' back to the entry side when there are no movements. Rozdiel netto is (denMD
                    ' − denD) − (saldoS − saldoD); for example, journal 100/0 against subledger
                    ' 90/0 gives 10. The last column wraps the organisation oids in "|" on both
                    ' ends, for example "|a|b|", so every id is delimited.
                    vysledok.Doklady.Rows.Add(kluc, ActiveAccounts(AccountOid).Cislo, Period,
                        If(pohyby.Count <= 0, String.Join(", ", denniky.Select(Function(x) x.Partner).Distinct()), partneri), vsBulk,
                        If(pohyby.Count <= 0, String.Join(", ", denniky.Select(Function(x) x.Doklad).Distinct()), dokladyBulk),
                        saldoS, saldoD, denMD, denD, denMD - denD - saldoS + saldoD, stavSkupiny, poznamka,
                        Not (Not mimoTolerancie AndAlso Not maUpozornenie AndAlso denMD = saldoS AndAlso denD = saldoD) OrElse vTolerancii, AccountOid,
                        "|" & String.Join("|", pohyby.Select(Function(p) p.OrganizaciaOid.ToString()).Union(denniky.Select(Function(d) d.OrganizaciaOid.ToString()))) & "|")
                Next
            Next
            ' Items are listed only for open periods. AccountsByOid is used because grouped items
            ' can lie on accounts outside the mask, and every in-scope account comes from
            ' data.Ucty, so the lookup finds it. Entries get zero Predpis and Úhrada, DennikOid
            ' set to their own Oid, and no source.
            For Each pohybPodkladu In pohyby_skupiny.Where(Function(p) OpenPeriods.Contains(Obdobie(p, param)))
                PridajPodklad(vysledok, kluc, pohybPodkladu, AccountsByOid(pohybPodkladu.UcetOid).Cislo, param)
            Next
            For Each zapisPodkladu In denniky_skupiny.Where(Function(z) OpenPeriods.Contains(z.Obdobie))
                vysledok.Podklady.Rows.Add(kluc, "Denník", AccountsByOid(zapisPodkladu.UcetOid).Cislo, zapisPodkladu.Obdobie, CisloObdobia(param.Rok, zapisPodkladu.Datum), zapisPodkladu.Partner, zapisPodkladu.VS, zapisPodkladu.Doklad,
                    zapisPodkladu.Datum.ToString("dd.MM.yyyy"), zapisPodkladu.MD, zapisPodkladu.Dal, 0D, 0D, zapisPodkladu.Mena, zapisPodkladu.MdCM, zapisPodkladu.DalCM, "",
                    zapisPodkladu.Oid, zapisPodkladu.SaldoOid, zapisPodkladu.Oid, Guid.Empty, "", param.Rok.Rok, zapisPodkladu.UcetOid)
            Next
        Next

        For Each pohybPs In pohyby_vec.Where(Function(p) Obdobie(p, param) = 0 AndAlso ActiveAccounts.ContainsKey(p.UcetOid))
            PridajPodklad(vysledok, "PS", pohybPs, ActiveAccounts(pohybPs.UcetOid).Cislo, param)
        Next
        For Each Account In ActiveAccounts.Values.OrderBy(Function(x) x.Cislo)
            Dim pohybyUctu = pohyby_vec.Where(Function(p) p.UcetOid = Account.Oid).ToList()
            Dim zapisyUctu = dennik_vec.Where(Function(z) z.UcetOid = Account.Oid).ToList()
            Dim saldoKS As Decimal = 0
            Dim dennikKS As Decimal = 0
            Dim prvyRozdiel As Boolean = True
            ' The loop starts at 0, so saldoKS and dennikKS include the periods before ObdobieOd.
            ' Rows are emitted only from ObdobieOd onward, and the PS columns show the balance
            ' before each period is added.
            For Period = 0 To param.ObdobieDo
                Dim obdPredpis = pohybyUctu.Where(Function(p) Obdobie(p, param) = Period).ToList()
                Dim obdDennik = zapisyUctu.Where(Function(z) z.Obdobie = Period).ToList()
                Dim saldoMD = obdPredpis.Sum(Function(y) y.MD), saldoDal = obdPredpis.Sum(Function(y) y.Dal), dennikMD = obdDennik.Sum(Function(y) y.MD), dennikDal = obdDennik.Sum(Function(y) y.Dal)
                Dim hk = data.HlavnaKniha.Where(Function(y) y.UcetOid = Account.Oid AndAlso y.Obdobie = Period).ToList()
                Dim hkMD = hk.Sum(Function(y) y.MD), hkD = hk.Sum(Function(y) y.Dal)

                Dim saldoKSPredtym = saldoKS, dennikKSPredtym = dennikKS
                saldoKS += saldoMD - saldoDal
                dennikKS += dennikMD - dennikDal
                If Period < param.ObdobieOd Then Continue For
                ' Period 0 compares only the net side of each record. For example, journal 100/0
                ' against subledger 150/50 gives rozdielMD = 100 − 100 = 0 and rozdielD = 0. Later
                ' periods compare gross MD and Dal.
                Dim rozdielMD = If(Period = 0, Math.Max(0D, dennikMD - dennikDal) - Math.Max(0D, saldoMD - saldoDal), dennikMD - saldoMD)
                Dim rozdielD = If(Period = 0, Math.Max(0D, dennikDal - dennikMD) - Math.Max(0D, saldoDal - saldoMD), dennikDal - saldoDal)
                ' The P5 is added before maUpozornenia is computed, so it also counts as a warning
                ' for this period.
                Dim nesedi = Math.Abs(hkMD - dennikMD) > param.Tolerancia OrElse Math.Abs(hkD - dennikDal) > param.Tolerancia
                If nesedi Then nalezy.Add(New Nalez() With {
                    .Kod = "P5", .Zavaznost = "Chyba", .UcetOid = Account.Oid, .Obdobie = Period,
                    .Popis = $"Uložená HK nesúhlasí s denníkom: MD {hkMD - dennikMD:n2}, Dal {hkD - dennikDal:n2}.",
                    .Rozdiel = hkMD - hkD - dennikMD + dennikDal})

                ' This reads the Doklady rows written earlier, which must therefore be complete
                ' before this loop. " – " appears only in the out-of-tolerance group states. The
                ' breakdown check is skipped for period 0.
                Dim clenenieNesedi = vysledok.Doklady.AsEnumerable().Any(Function(r) CType(r("UcetOid"), Guid) = Account.Oid AndAlso CInt(r("Obdobie")) = Period AndAlso CStr(r("Stav")).Contains(" – ")) OrElse
                    (Period > 0 AndAlso ClenenieNesuhlasi(obdPredpis, obdDennik, param.Tolerancia, False))
                ' A period warns on unverified movements outside MatchedMovementOids, on any
                ' finding for this account and period, or on a breakdown mismatch.
                Dim maUpozornenia = obdPredpis.Any(Function(p) Not p.Overene AndAlso Not MatchedMovementOids.Contains(p.Oid)) OrElse
                    nalezy.Any(Function(n) n.UcetOid = Account.Oid AndAlso n.Obdobie = Period) OrElse clenenieNesedi
                ' The last period also collects unverified movements from earlier periods and
                ' account findings with a negative period, matching where PeriodSelector reports
                ' them.
                If Period = param.ObdobieDo Then
                    maUpozornenia = maUpozornenia OrElse pohybyUctu.Any(Function(p) Obdobie(p, param) < param.ObdobieOd AndAlso Not p.Overene) OrElse
                        nalezy.Any(Function(n) n.UcetOid = Account.Oid AndAlso n.Obdobie < 0)
                End If

                ' maRozdiel applies the tolerance to the period differences and to the cumulative
                ' balance difference, or is set by an HK mismatch. maOdchylku requires exact
                ' equality and also counts Doklady rows flagged Rozdiel.
                Dim maRozdiel = Not (Math.Abs(rozdielMD) <= param.Tolerancia AndAlso Math.Abs(rozdielD) <= param.Tolerancia AndAlso Math.Abs(dennikKS - saldoKS) <= param.Tolerancia) OrElse nesedi
                Dim maOdchylku = Not (rozdielMD = 0 AndAlso rozdielD = 0 AndAlso dennikKS = saldoKS AndAlso hkMD = dennikMD AndAlso hkD = dennikDal) OrElse
                    vysledok.Doklady.AsEnumerable().Any(Function(r) CType(r("UcetOid"), Guid) = Account.Oid AndAlso CInt(r("Obdobie")) = Period AndAlso CBool(r("Rozdiel")))
                Dim stavObdobia As String = Stav(maRozdiel, maOdchylku, maUpozornenia)

                ' Marks a difference inherited only through the running balance. For example, if
                ' period 3 differs by 10 and period 4 matches exactly, period 4 still shows a
                ' balance difference of 10 and gets "Rozdiel prenesený".
                If maRozdiel AndAlso rozdielMD = 0 AndAlso rozdielD = 0 AndAlso Not nesedi Then
                    stavObdobia = "Rozdiel prenesený"
                End If

                ' Posun obdobia is the net of movements booked in Period minus the net of
                ' movements dated in Period. For example, a 50 debit booked in 4 but dated in 3
                ' gives +50 in period 4 and −50 in period 3.
                vysledok.Suhrn.Rows.Add(Account.Oid, Account.Cislo, Account.Nazov, Period, saldoKSPredtym, dennikKSPredtym, obdPredpis.Sum(Function(y) y.Predpis), obdPredpis.Sum(Function(y) y.Uhrada),
                    saldoMD, saldoDal, dennikMD, dennikDal, rozdielMD, rozdielD, dennikMD - dennikDal - saldoMD + saldoDal, saldoKS, dennikKS, dennikKS - saldoKS,
                    hkMD, hkD, hkMD - dennikMD, hkD - dennikDal,
                    pohybyUctu.Where(Function(p) p.Obdobie = Period).Sum(Function(y) y.MD - y.Dal) - pohybyUctu.Where(Function(p) p.ObdobieDatum = Period).Sum(Function(y) y.MD - y.Dal),
                    prvyRozdiel AndAlso (maRozdiel OrElse maUpozornenia),
                    stavObdobia, maRozdiel OrElse maUpozornenia OrElse maOdchylku)
                ' Only the first period per account with a difference or warning gets Prvý
                ' rozdiel. The flag is cleared after the row is written.
                If maRozdiel OrElse maUpozornenia Then prvyRozdiel = False
                ' Organization comes from the union of both sides, so at least one list is
                ' non-empty and the partner name can be taken from whichever side has items.
                For Each Organization In obdPredpis.Select(Function(y) y.OrganizaciaOid).Union(obdDennik.Select(Function(y) y.OrganizaciaOid)).Distinct()
                    Dim pohybyPartnera = obdPredpis.Where(Function(y) y.OrganizaciaOid = Organization).ToList()
                    Dim zapisyPartnera = obdDennik.Where(Function(y) y.OrganizaciaOid = Organization).ToList()
                    Dim ps_md = pohybyPartnera.Sum(Function(y) y.MD), ps_d = pohybyPartnera.Sum(Function(y) y.Dal)
                    Dim ksMD = zapisyPartnera.Sum(Function(y) y.MD), ksD2 = zapisyPartnera.Sum(Function(y) y.Dal)
                    Dim rozdielOrganizacie = ksMD - ksD2 - ps_md + ps_d
                    Dim partner = If(Organization = Guid.Empty, "Bez partnera / nealokovaný PS", If(pohybyPartnera.Count > 0, pohybyPartnera(0).Partner, zapisyPartnera(0).Partner))
                    ' Period 0 gets a fixed status because opening balances are reconciled only
                    ' per account. The last column is true for period 0, or when MD or Dal differ
                    ' exactly.
                    Dim stavOrganizacie = If(Period = 0, "PS iba súhrnne za účet",
                        Stav(Math.Abs(ksMD - ps_md) > param.Tolerancia OrElse Math.Abs(ksD2 - ps_d) > param.Tolerancia, ksMD <> ps_md OrElse ksD2 <> ps_d, False))
                    vysledok.Partneri.Rows.Add(Account.Oid, Organization, Account.Cislo, Period, partner, ps_md, ps_d, ksMD, ksD2, rozdielOrganizacie, stavOrganizacie, Not (Period <> 0 AndAlso ksMD = ps_md) OrElse ksD2 <> ps_d)
                Next
            Next
        Next

        Dim chyba_bez_obdobia = 0, upozornenie_bez_obdobia = 0
        ' Findings dated before ObdobieOd are dropped, while negative periods are kept. The
        ' account number is left empty when the account is unknown.
        For Each aktualnyNalez In nalezy.Where(Function(n) FindingFilter(n) AndAlso (PeriodSelector(n) < 0 OrElse PeriodSelector(n) >= param.ObdobieOd))
            vysledok.Kontroly.Rows.Add(aktualnyNalez.Kod, aktualnyNalez.Zavaznost, If(AccountsByOid.ContainsKey(aktualnyNalez.UcetOid), AccountsByOid(aktualnyNalez.UcetOid).Cislo, ""), PeriodSelector(aktualnyNalez),
                aktualnyNalez.Popis, aktualnyNalez.Rozdiel, aktualnyNalez.SaldoOid, aktualnyNalez.PohybOid, aktualnyNalez.DennikOid, aktualnyNalez.UcetOid)
            ' PeriodSelector moves account findings with a negative period to ObdobieDo, so these
            ' counters end up counting findings without an account.
            If (aktualnyNalez.UcetOid = Guid.Empty OrElse PeriodSelector(aktualnyNalez) < 0) AndAlso aktualnyNalez.Zavaznost = "Chyba" Then chyba_bez_obdobia += 1
            If (aktualnyNalez.UcetOid = Guid.Empty OrElse PeriodSelector(aktualnyNalez) < 0) AndAlso aktualnyNalez.Zavaznost = "Upozornenie" Then upozornenie_bez_obdobia += 1
        Next
        vysledok.Protokol = $"Kontrola saldokonta a HK | Rok {param.Rok.Rok} | Obdobia {param.ObdobieOd:00}–{param.ObdobieDo:00} | Účty {param.MaskaUctu} | {If(param.PodlaDatumu, "Podľa dátumu norritec", "Podľa obdobia zdroja")} | Mena {data.DomacaMena} | Tolerancia {param.Tolerancia:n2} | {vysledok.Cas:dd.MM.yyyy HH:mm:ss}. Partneri: obraty; počiatočný stav sa odsúhlasuje súhrnne za účet."
        vysledok.NalezyBezObdobiaChyby = chyba_bez_obdobia
        vysledok.NalezyBezObdobiaUpozornenia = upozornenie_bez_obdobia

        ' The count sentence is appended to the protocol only when at least one such error or
        ' warning exists.
        If chyba_bez_obdobia + upozornenie_bez_obdobia > 0 Then
            vysledok.Protokol &= $" Nálezy bez účtu alebo obdobia: chyby {chyba_bez_obdobia}, upozornenia {upozornenie_bez_obdobia}. " &
                                 "Nálezy účtu bez obdobia označia posledné kontrolované obdobie; nálezy bez účtu sú iba na karte Nálezy kontroly."
        End If

        Return vysledok
    End Function

End Class
