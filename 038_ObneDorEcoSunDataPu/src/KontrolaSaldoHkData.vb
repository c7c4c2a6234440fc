' Builds a KontrolaSaldoHk.Snimka that reconciles saldo headers (tSaldo) and their items
' (tSaldoPol) against journal rows and per-period general ledger sums, and records every mismatch
' as a Nalez with a code and severity. The checks run in a fixed order: validation, currency
' resolution, bulk loading into memory, header-level checks, then source documents gathered year
' by year into one shared dictionary. Finally each item is turned into Pohyb movements whose side
' and sign come from header type, agenda or account type, with extra movements for advance
' drawdowns and VAT settlement. Cancellation is checked between phases and on every item.
Imports System.Threading
Imports DevExpress.Xpo

Partial Public Class KontrolaSaldoHkData
    ''' <summary>
    ''' The uow must belong to param.Rok. domacaMena, when given, replaces the stored setting.
    ''' Without vytvorRok, sources from other years are skipped without error, and the items that
    ''' need them are reported later as P2 findings.
    ''' </summary>
    Public Shared Function Nacitaj(uow As UnitOfWorkEcoSun,
                                    param As KontrolaSaldoHk.Parametre,
                                    Optional vytvorRok As Func(Of String, UnitOfWorkEcoSun) = Nothing,
                                    Optional token As CancellationToken = Nothing,
                                    Optional domacaMena As String = Nothing) As KontrolaSaldoHk.Snimka
        ' Parameters are validated before any query runs, so bad input fails without touching the
        ' database.
        param.Over()
        ' Period numbers, and the shortcut at the year loop that reuses uow for the checked year,
        ' both depend on the context belonging to param.Rok.
        If uow.AplikaciaData.ROT.AppRok.Rok <> param.Rok.Rok Then Throw New ArgumentException("Rok UOW sa nezhoduje s rokom kontroly.")
        OverZnameMetadata(uow)
        OverUplnyPristup(uow)
        Dim mena As String = domacaMena
        If String.IsNullOrWhiteSpace(mena) Then
            ' Take(2) is enough to tell zero, one or several settings rows apart. Only exactly one
            ' row supplies a currency, so zero rows or two or more rows leave mena empty and lead
            ' to the exception below.
            Dim meny = uow.Query(Of tNastaveniaEcoSunGlobal).Select(Function(x) x.DomacaMena.KodMeny).Take(2).ToList
            If meny.Count = 1 Then mena = meny(0)
        End If
        If String.IsNullOrWhiteSpace(mena) Then Throw New InvalidOperationException("Domáca mena v uložených globálnych nastaveniach nie je jednoznačná. Skontrolujte ju v nastaveniach aplikácie.")
        ' Two or more rows throw. No row gives False. One row gives its stored flag, which later
        ' drives the side reversal of fiscal payments.
        Dim genDavOtacatFiskalUhrady = uow.Query(Of tNastaveniaOasisGlobal).Select(Function(x) x.GenDavOtacatFiskalUhrady).Take(2).ToList
        If genDavOtacatFiskalUhrady.Count > 1 Then Throw New InvalidOperationException("Uložené globálne nastavenia FENREVEL nie sú jednoznačné.")
        Dim otacatFiskalUhrady = genDavOtacatFiskalUhrady.Count = 1 AndAlso genDavOtacatFiskalUhrady(0)
        Dim snimka As New KontrolaSaldoHk.Snimka With {.DomacaMena = mena}
        ' Accounts are loaded once and keyed by Oid. ToDictionary throws on a duplicate Oid. The
        ' lookup supplies the Saldo flag and the account type used for direction.
        snimka.Ucty = uow.Query(Of tUcetAnalytika).Select(Function(x) New KontrolaSaldoHk.Ucet With {.Oid = x.Oid, .Cislo = x.Ucet, .Nazov = x.Nazov, .Saldokontny = x.Saldo, .Typ = x.Typ}).ToList
        Dim ucty = snimka.Ucty.ToDictionary(Function(i) i.Oid)

        ' Null account and organization references become Guid.Empty, so later checks compare
        ' Guids and never dereference nulls.
        Dim norritecVsetky = uow.Query(Of tSaldo).Select(Function(x) New With {Key .Oid = x.Oid, Key .Ucet = If(x.Ucet Is Nothing, Guid.Empty, x.Ucet.Oid), Key .Org = If(x.Organizacia Is Nothing, Guid.Empty, x.Organizacia.Oid), Key .Partner = x.Organizacia.Nazov, Key .VarSymbol = x.VarSymbol, Key .CisloDokladu = x.CisloDokladu, Key .Typ = x.Typ, Key .Agenda = x.Agenda, Key .Datum = x.Datum, Key .Predpis = x.Predpis, Key .Uhrada = x.Uhrada, Key .Rozdiel = x.Rozdiel, Key .CmPredpis = x.CmPredpis, Key .CmUhrada = x.CmUhrada, Key .CmRozdiel = x.CmRozdiel, Key .OidZdroj = x.OidZdroj, Key .Tabulka = x.Tabulka, Key .RokZdroja = x.RokZdroja, Key .TypDokladu = x.TypDokladu, Key .FormaUhrady = x.FormaUhrady, Key .Mena = x.Mena.KodMeny}).ToList
        Dim norritecDictionary = norritecVsetky.ToDictionary(Function(x) x.Oid)
        token.ThrowIfCancellationRequested()
        Dim polozky = uow.Query(Of tSaldoPol).Select(Function(x) New With {Key .Oid = x.Oid, Key .Saldo = If(x.Saldo Is Nothing, Guid.Empty, x.Saldo.Oid), Key .Ucet = If(x.Ucet Is Nothing, Guid.Empty, x.Ucet.Oid), Key .Datum = x.Datum, Key .Predpis = x.Predpis, Key .Uhrada = x.Uhrada, Key .CmPredpis = x.CmPredpis, Key .CmUhrada = x.CmUhrada, Key .Typ = x.Typ, Key .OidZdroj = x.OidZdroj, Key .Tabulka = x.Tabulka, Key .RokZdroja = x.RokZdroja, Key .DennikDokladOid = x.DennikDokladOid, Key .ZauctUhr = x.ZauctUhr, Key .UctovaneInde = x.UctovaneInde, Key .KurzovyRozdiel = x.KurzovyRozdiel, Key .ParagonOid = x.ParagonOid, Key .zPredfaktury = x.zPredfaktury, Key .zPreddavku = x.zPreddavku, Key .ZdrojovaUhradaPF = If(x.ZdrojovaUhradaPF Is Nothing, Guid.Empty, x.ZdrojovaUhradaPF.Oid), Key .PreddavokOid = x.PreddavokOid, Key .PreddavokRok = x.PreddavokRok, Key .PocStavVysporiadaniaZalohHodnota = x.PocStavVysporiadaniaZalohHodnota, Key .PocStavVysporiadaniaZalohDatum = x.PocStavVysporiadaniaZalohDatum, Key .Mena = x.Mena.KodMeny}).ToList
        ' A header with no items gets an empty sequence from the lookup, so it is compared against
        ' zero sums.
        Dim polozkyPodlaNorritec = polozky.ToLookup(Function(x) x.Saldo)

        For Each tu In norritecVsetky
            Dim su = polozkyPodlaNorritec(tu.Oid).ToList
            ' Decimal sums must match exactly. Example: header Predpis 100, Uhrada 40, Rozdiel 60
            ' and items summing to Predpis 100, Uhrada 30 fail the check, and the reported Rozdiel
            ' is 60 - (100 - 30) = -10.
            If Not (tu.Predpis = su.Sum(Function(x) x.Predpis) AndAlso tu.Uhrada = su.Sum(Function(x) x.Uhrada) AndAlso tu.Rozdiel = tu.Predpis - tu.Uhrada AndAlso tu.CmPredpis = su.Sum(Function(x) x.CmPredpis) AndAlso tu.CmUhrada = su.Sum(Function(x) x.CmUhrada) AndAlso tu.CmRozdiel = tu.CmPredpis - tu.CmUhrada) Then
                snimka.Nalezy.Add(New KontrolaSaldoHk.Nalez With {.Kod = "P1", .Zavaznost = "Chyba", .UcetOid = tu.Ucet, .SaldoOid = tu.Oid, .Popis = $"Saldo {tu.CisloDokladu}, VS {tu.VarSymbol}: hlavička nesúhlasí so všetkými položkami (vrátane budúcich).", .Rozdiel = tu.Rozdiel - (su.Sum(Function(x) x.Predpis - x.Uhrada))})
            End If
            ' Short-circuiting keeps ucty(tu.Ucet) from being indexed when the key is missing. An
            ' empty account, an unknown account and an account without the Saldo flag all give the
            ' same warning.
            If Not ((tu.Ucet <> Guid.Empty AndAlso ucty.ContainsKey(tu.Ucet)) AndAlso ucty(tu.Ucet).Saldokontny) Then
                snimka.Nalezy.Add(New KontrolaSaldoHk.Nalez With {.Kod = "P3", .Zavaznost = "Upozornenie", .UcetOid = tu.Ucet, .Obdobie = KontrolaSaldoHk.CisloObdobia(param.Rok, tu.Datum), .SaldoOid = tu.Oid, .Popis = $"Saldo {tu.CisloDokladu}, VS {tu.VarSymbol}: chýba saldokontný účet alebo príznak Saldo."})
            End If
            ' Only Predpis-type items are compared with the header account. Payment items may
            ' legitimately sit on other accounts.
            If su.Where(Function(x) x.Typ = eSaldoPolTyp.Predpis).Any(Function(x) x.Ucet <> tu.Ucet) Then
                snimka.Nalezy.Add(New KontrolaSaldoHk.Nalez With {.Kod = "P3", .Zavaznost = "Chyba", .UcetOid = tu.Ucet, .SaldoOid = tu.Oid, .Popis = $"Saldo {tu.CisloDokladu}: účet predpisu sa líši od účtu hlavičky. Účtovanie úhrad používa účet predpisu."})
            End If
        Next

        ' Headers without a source are excluded. Every header in a group of two or more is
        ' flagged, so a duplicated pair produces two findings.
        For Each skupina In norritecVsetky.Where(Function(x) x.OidZdroj <> Guid.Empty).GroupBy(Function(x) Kluc(x.RokZdroja, x.OidZdroj)).Where(Function(x) x.Count > 1)
            For Each tu In skupina
                snimka.Nalezy.Add(New KontrolaSaldoHk.Nalez With {.Kod = "H", .Zavaznost = "Upozornenie", .UcetOid = tu.Ucet, .SaldoOid = tu.Oid, .Popis = "Viac hlavičiek norritec odkazuje na rovnaký zdrojový doklad. Preverte, či ide o duplicitu."})
            Next
        Next

        ' Null navigation references are mapped to Guid.Empty here, just as for headers and items.
        snimka.Dennik = uow.Query(Of tDennik).Select(Function(x) New KontrolaSaldoHk.Zapis With {.Oid = x.Oid, .DennikDokladOid = If(x.DennikDoklad Is Nothing, Guid.Empty, x.DennikDoklad.Oid), .GroupOid = x.GroupOid, .SaldoOid = If(x.Saldo Is Nothing, Guid.Empty, x.Saldo.Oid), .UhradaOid = If(x.Uhrada Is Nothing, Guid.Empty, x.Uhrada.Oid), .UcetOid = If(x.Ucet Is Nothing, Guid.Empty, x.Ucet.Oid), .OrganizaciaOid = If(x.Organizacia Is Nothing, Guid.Empty, x.Organizacia.Oid), .Partner = x.Organizacia.Nazov, .VS = x.VS, .Doklad = x.DruhDokladu.Druh, .Datum = x.Datum, .Obdobie = x.ObdobieMesiac, .Zauctovane = x.DennikDoklad.Zauctovane, .MD = x.MaDat, .Dal = x.Dal, .Mena = x.Mena.KodMeny, .MdCM = x.MaDatCM, .DalCM = x.DalCM}).ToList
        ' Document numbers keyed by Oid are appended to the document kind. For example, kind "X"
        ' with number 15 becomes "X/15". Rows whose document is missing keep the bare kind.
        Dim dokladyPodlaDEndoOid = uow.Query(Of tDennikDoklad).Select(Function(x) New With {Key .Oid = x.Oid, Key .CisloDokladu = x.CisloDokladu}).ToList.ToDictionary(Function(x) x.Oid)
        For Each tu In snimka.Dennik
            If dokladyPodlaDEndoOid.ContainsKey(tu.DennikDokladOid) Then tu.Doklad &= "/" & dokladyPodlaDEndoOid(tu.DennikDokladOid).CisloDokladu.ToString
            ' A Nothing currency becomes "" and the home currency is blanked, so only foreign
            ' currencies stay visible on journal rows.
            tu.Mena = If(tu.Mena <> snimka.DomacaMena, If(tu.Mena, ""), "")
            If tu.UcetOid = Guid.Empty Then snimka.Nalezy.Add(New KontrolaSaldoHk.Nalez With {.Kod = "P3", .Zavaznost = "Chyba", .Obdobie = tu.Obdobie, .DennikOid = tu.Oid, .Popis = "Denníkový zápis bez účtu: " & tu.Doklad})
        Next

        token.ThrowIfCancellationRequested()
        ' The True argument makes Ucet.Oid a grouping column, so the view returns one row per
        ' account with summed debit and credit columns per period.
        Using frmStavHK = New XPView(uow, GetType(tHlavnaKniha))
            frmStavHK.AddProperty("Ucet", "Ucet.Oid", True)
            ' The range is inclusive from 0. For example, PocetObdobi 12 yields columns MD0..MD12
            ' and D0..D12, which read MaDat00..MaDat12 and Dal00..Dal12.
            For i = 0 To param.Rok.PocetObdobi
                frmStavHK.AddProperty("MD" & i, "Sum(MaDat" & i.ToString("00") & ")")
                frmStavHK.AddProperty("D" & i, "Sum(Dal" & i.ToString("00") & ")")
            Next
            For Each tu As ViewRecord In frmStavHK
                For i = 0 To param.Rok.PocetObdobi
                    ' One StavHk is added per account per period. A null account key is stored as
                    ' Guid.Empty.
                    snimka.HlavnaKniha.Add(New KontrolaSaldoHk.StavHk With {.UcetOid = If(tu.Item("Ucet") IsNot Nothing, CType(tu.Item("Ucet"), Guid), Guid.Empty), .Obdobie = i, .MD = Convert.ToDecimal(tu.Item("MD" & i)), .Dal = Convert.ToDecimal(tu.Item("D" & i))})
                Next
            Next
        End Using

        ' NacitajZdroje fills this dictionary for every year, with keys from Kluc(rok, oid)
        ' compared case-insensitively. All later source lookups read from it.
        Dim zdroje As New Dictionary(Of String, Zdroj)(StringComparer.OrdinalIgnoreCase)
        ' Years come from header source years, item source years and advance years, with blanks
        ' removed. The checked year is added so its own sources always load.
        Dim roky = norritecVsetky.Select(Function(x) x.RokZdroja).Concat(polozky.Select(Function(x) x.RokZdroja)).
            Concat(polozky.Select(Function(x) x.PreddavokRok)).Where(Function(x) Not String.IsNullOrWhiteSpace(x)).Distinct.ToList
        If Not roky.Contains(param.Rok.Rok) Then roky.Add(param.Rok.Rok)
        For Each rok In roky
            token.ThrowIfCancellationRequested()
            Dim uowRok As UnitOfWorkEcoSun = Nothing
            Try
                ' The checked year reuses the caller's context. Other years need the factory, and
                ' if the factory is missing or returns Nothing that year is skipped.
                If rok = param.Rok.Rok Then
                    uowRok = uow
                ElseIf vytvorRok IsNot Nothing Then
                    uowRok = vytvorRok(rok)
                End If
                If uowRok Is Nothing Then Continue For
                ' Guards against the factory returning a context for the wrong year, which would
                ' put sources under a wrong key.
                If uowRok.AplikaciaData.ROT.AppRok.Rok <> rok Then Throw New InvalidOperationException("Poskytnutý zdrojový kontext nezodpovedá požadovanému roku.")
                NacitajZdroje(uowRok, rok, zdroje, snimka, param, token)
            Finally
                ' Only contexts created here are disposed, never the caller's uow. Disposal also
                ' happens when loading throws or is cancelled.
                If uowRok IsNot Nothing AndAlso uowRok IsNot uow Then uowRok.Dispose()
            End Try
        Next
        ' Only ordinary sources linked to a loaded header are compared. Example: Celkom 120
        ' against Predpis 100 gives a P2 finding with Rozdiel 20.
        For Each tu In zdroje.Values.Where(Function(x) Not x.PDF AndAlso Not x.PF AndAlso x.SaldoOid <> Guid.Empty)
            If Not norritecDictionary.ContainsKey(tu.SaldoOid) OrElse norritecDictionary(tu.SaldoOid).Predpis = tu.Celkom Then Continue For
            snimka.Nalezy.Add(New KontrolaSaldoHk.Nalez With {.Kod = "P2", .Zavaznost = "Chyba", .UcetOid = tu.UcetOid, .Obdobie = tu.Obdobie, .SaldoOid = tu.SaldoOid, .Popis = $"Doklad {tu.Cislo}: Celkom nesúhlasí s predpisom norritec.", .Rozdiel = tu.Celkom - norritecDictionary(tu.SaldoOid).Predpis})
        Next

        For Each tu In polozky
            token.ThrowIfCancellationRequested()
            ' An orphan item is reported and produces no movement.
            If Not norritecDictionary.ContainsKey(tu.Saldo) Then snimka.Nalezy.Add(New KontrolaSaldoHk.Nalez With {.Kod = "P1", .Zavaznost = "Chyba", .PohybOid = tu.Oid, .Popis = "Položka nemá hlavičku norritec."}) : Continue For
            Dim ts = norritecDictionary(tu.Saldo)

            ' Direction is taken from the sign of the header Typ first, then Agenda, then the
            ' account type (Aktívny +1, Pasívny -1). Example: Typ 0 and Agenda -2 give smer -1.
            ' Any other combination leaves 0.
            Dim smer = Math.Sign(CInt(ts.Typ))
            If smer = 0 Then smer = Math.Sign(CInt(ts.Agenda))
            If smer = 0 AndAlso ucty.ContainsKey(ts.Ucet) Then
                If ucty(ts.Ucet).Typ = eTypUctu.Aktívny Then smer = 1
                If ucty(ts.Ucet).Typ = eTypUctu.Pasívny Then smer = -1
            End If
            ' Predpis-type items take their amount from Predpis and their group and source from
            ' the header. All other items use their own payment and source.
            Dim bezSmeruPredfaktury = tu.Typ = eSaldoPolTyp.Predpis
            ' True when either Typ or Agenda has magnitude 2. Together with a Predpis item, this
            ' marks a prescription without accounting effect below.
            Dim obsahujeZalohu = Math.Abs(CInt(ts.Typ)) = 2 OrElse Math.Abs(CInt(ts.Agenda)) = 2

            ' Obdobie and ObdobieDatum both start from the item date. PouziZdroj may later replace
            ' them from the source document.
            Dim novy = New KontrolaSaldoHk.Pohyb With {.Oid = tu.Oid, .SaldoOid = ts.Oid, .UcetOid = ts.Ucet, .OrganizaciaOid = ts.Org, .Partner = ts.Partner, .VS = ts.VarSymbol, .Doklad = ts.CisloDokladu.ToString, .Datum = tu.Datum, .UctovnyDatum = tu.Datum, .Obdobie = KontrolaSaldoHk.CisloObdobia(param.Rok, tu.Datum), .ObdobieDatum = KontrolaSaldoHk.CisloObdobia(param.Rok, tu.Datum), .Predpis = tu.Predpis, .Uhrada = tu.Uhrada, .Mena = If(tu.Mena, If(ts.Mena, "")), .DennikDokladOid = tu.DennikDokladOid, .GroupOid = If(bezSmeruPredfaktury, ts.OidZdroj, tu.Oid), .ZdrojOid = If(bezSmeruPredfaktury, ts.OidZdroj, tu.OidZdroj), .ZdrojTabulka = If(bezSmeruPredfaktury, ts.Tabulka, tu.Tabulka), .RokZdroja = If(bezSmeruPredfaktury, ts.RokZdroja, tu.RokZdroja)}
            novy.PovinnaIdentita = Math.Abs(CInt(ts.Agenda)) >= 1 AndAlso Math.Abs(CInt(ts.Agenda)) <= 3
            Dim zdrojPohybu As Zdroj = Nothing
            zdroje.TryGetValue(Kluc(novy.RokZdroja, novy.ZdrojOid), zdrojPohybu)
            ' The bank link depends only on the source's table name matching the bank or cash item
            ' type.
            Dim bankovaVazba As Boolean = zdrojPohybu IsNot Nothing AndAlso {GetType(tBankovyDokladPol).FullName, GetType(tPokladnicnyDokladPol).FullName}.Contains(zdrojPohybu.Tabulka)
            ' The double negation reduces to: apply the source when the item is a prescription,
            ' comes from an advance invoice, has a bank link, or its source is a journal row.
            If zdrojPohybu IsNot Nothing AndAlso (Not (Not bezSmeruPredfaktury AndAlso Not tu.zPredfaktury AndAlso Not bankovaVazba) OrElse zdrojPohybu.Tabulka = GetType(tDennik).FullName) Then PouziZdroj(novy, zdrojPohybu, param)
            novy.BankovaVazba = bankovaVazba
            Dim uhrObrazka As Zdroj = Nothing
            ' The header's own source document. It supplies the NeuctovatUhrady flag and, for
            ' drawdowns, the data that PouziZdroj copies.
            zdroje.TryGetValue(Kluc(ts.RokZdroja, ts.OidZdroj), uhrObrazka)

            ' UctovnyUcinok False exempts this movement from the missing-source, date and
            ' posting-flag checks below.
            If bezSmeruPredfaktury AndAlso obsahujeZalohu Then
                novy.UctovnyUcinok = False
                novy.Poznamka = "Predpis predfaktúry sa neúčtuje. Kontrolujú sa platby a čerpanie zálohy."
            End If

            If smer = 0 Then
                novy.Overene = False
                snimka.Nalezy.Add(New KontrolaSaldoHk.Nalez With {.Kod = "P3", .Zavaznost = "Upozornenie", .UcetOid = ts.Ucet, .Obdobie = novy.Obdobie, .SaldoOid = ts.Oid, .PohybOid = tu.Oid, .Popis = "Nie je možné určiť smer norritec podľa typu, agendy ani účtu."})
            End If
            Dim suma = If(bezSmeruPredfaktury, tu.Predpis, tu.Uhrada)
            Dim sumaCM = If(bezSmeruPredfaktury, tu.CmPredpis, tu.CmUhrada)
            ' A payment lands on the opposite side from its prescription, so the same smer gives
            ' opposite flags for the two.
            Dim platnostTotoznaStrana = If(bezSmeruPredfaktury, smer > 0, smer < 0)
            Const typDokladuPriPrevode As String = "204"
            ' AndAlso binds tighter than OrElse. Reversal applies to payments only, when either a
            ' negative exchange-difference or bank-linked payment is present, or the fiscal
            ' setting is on, smer > 0, there is no bank link, the payment form is not card, and
            ' the document type starts with 202 or 204 or a receipt is linked.
            Dim prevod = Not bezSmeruPredfaktury AndAlso ((tu.KurzovyRozdiel OrElse bankovaVazba) AndAlso tu.Uhrada < 0 OrElse
                otacatFiskalUhrady AndAlso smer > 0 AndAlso Not bankovaVazba AndAlso ts.FormaUhrady <> eFormaUhrady.PlatobnaKarta AndAlso
                (If(ts.TypDokladu, "").StartsWith("202") OrElse If(ts.TypDokladu, "").StartsWith(typDokladuPriPrevode) OrElse tu.ParagonOid <> Guid.Empty))
            ' Example: a bank-linked payment of -50 with smer 1 starts with the flag False.
            ' Reversal flips it to True and the amount to 50.
            If prevod Then platnostTotoznaStrana = Not platnostTotoznaStrana : suma = -suma : sumaCM = -sumaCM : novy.Poznamka = "Otočenie strany podľa kurzového rozdielu, vrátenia peňažnej úhrady alebo nastavenia fiškálnej úhrady."
            NastavSumu(novy, suma, sumaCM, platnostTotoznaStrana)
            If novy.Mena = snimka.DomacaMena Then novy.Mena = ""

            If novy.UctovnyUcinok AndAlso novy.ZdrojOid <> Guid.Empty AndAlso zdrojPohybu Is Nothing Then
                ' ObdobieDatum 0 on an item from another year is treated as opening balance and
                ' only noted. A missing source in any other case makes the movement unverified.
                If novy.ObdobieDatum = 0 AndAlso novy.RokZdroja <> param.Rok.Rok Then
                    snimka.Nalezy.Add(New KontrolaSaldoHk.Nalez With {.Kod = "P2", .Zavaznost = "Informácia", .UcetOid = ts.Ucet, .Obdobie = novy.Obdobie, .SaldoOid = ts.Oid, .PohybOid = tu.Oid, .Popis = $"{If(String.IsNullOrWhiteSpace(novy.RokZdroja), "Zdroj položky bez uvedeného roka", $"Zdroj položky roka {novy.RokZdroja}")} nie je načítaný. Položka s dátumom pred začiatkom roka patrí do počiatočného stavu, ktorý sa porovnáva netto."})
                Else
                    novy.Overene = False
                    snimka.Nalezy.Add(New KontrolaSaldoHk.Nalez With {.Kod = "P2", .Zavaznost = "Upozornenie", .UcetOid = ts.Ucet, .Obdobie = novy.Obdobie, .SaldoOid = ts.Oid, .PohybOid = tu.Oid, .Popis = $"Zdroj položky roka {novy.RokZdroja} sa nenašiel v načítaných rokoch; obdobie je odvodené z dátumu norritec. Otvorte zdrojový rok štandardným postupom a kontrolu obnovte."})
                End If
            End If
            ' tu.Datum = Nothing compares against the default date, so an item without a date
            ' fails here.
            If novy.UctovnyUcinok AndAlso (novy.Obdobie < 0 OrElse tu.Datum = Nothing) Then
                novy.Overene = False
                snimka.Nalezy.Add(New KontrolaSaldoHk.Nalez With {.Kod = "P3", .Zavaznost = "Chyba", .UcetOid = ts.Ucet, .Obdobie = novy.Obdobie, .SaldoOid = ts.Oid, .PohybOid = tu.Oid, .Popis = "Chýba dátum alebo platné účtovné obdobie položky."})
            End If
            Dim ucinokVeteTuhyZapis As Boolean
            Dim stavUctovaniaNeovereny As Boolean
            ' This only marks the movement unverified and extends its note. No finding is added.
            If tu.UctovaneInde AndAlso novy.DennikDokladOid = Guid.Empty AndAlso zdrojPohybu Is Nothing Then
                novy.Overene = False
                novy.Poznamka &= " Účtované inde, zdroj účtovania sa nedohľadal."
            End If
            ' Payments under a source type that does not post invoice payments stay unverified,
            ' with a warning, instead of being hidden.
            If uhrObrazka IsNot Nothing AndAlso Not bezSmeruPredfaktury AndAlso uhrObrazka.NeuctovatUhrady Then
                novy.Overene = False
                snimka.Nalezy.Add(New KontrolaSaldoHk.Nalez With {.Kod = "P4", .Zavaznost = "Upozornenie", .UcetOid = ts.Ucet, .Obdobie = novy.Obdobie, .SaldoOid = ts.Oid, .PohybOid = tu.Oid, .Popis = "Typ zdrojového dokladu má Neúčtovať úhrady FA; prípadný rozdiel sa ponecháva viditeľný."})
            End If
            ' Bank, cash and journal sources must carry their own posted flag.
            ucinokVeteTuhyZapis = zdrojPohybu IsNot Nothing AndAlso (bankovaVazba OrElse zdrojPohybu.Tabulka = GetType(tDennik).FullName) AndAlso Not zdrojPohybu.Zauctovany
            ' A payment needs ZauctUhr or UctovaneInde. The NeuctovatUhrady case is excluded
            ' because it was already reported above.
            stavUctovaniaNeovereny = Not bezSmeruPredfaktury AndAlso Not tu.ZauctUhr AndAlso Not tu.UctovaneInde AndAlso (uhrObrazka Is Nothing OrElse Not uhrObrazka.NeuctovatUhrady)
            ' If(ucinokVeteTuhyZapis, True, ...) behaves as an OrElse. The reported period follows
            ' param.PodlaDatumu.
            If novy.UctovnyUcinok AndAlso (If(ucinokVeteTuhyZapis, True, stavUctovaniaNeovereny)) Then novy.Overene = False : novy.StavUctovaniaNeovereny = True : snimka.Nalezy.Add(New KontrolaSaldoHk.Nalez With {.Kod = "P4", .Zavaznost = "Upozornenie", .UcetOid = ts.Ucet, .Obdobie = If(param.PodlaDatumu, novy.ObdobieDatum, novy.Obdobie), .SaldoOid = ts.Oid, .PohybOid = tu.Oid, .Popis = If(ucinokVeteTuhyZapis, "Zdrojový bankový, pokladničný alebo denníkový doklad nemá potvrdený príznak zaúčtovania.", "Úhrada nemá príznak zaúčtovania ani účtovania inde. Overte aj zachovanú účtovnú stopu.")})

            ' For a drawdown from an advance invoice, the movement first takes data from the
            ' header's source. A copy then books the item's payment on the item's own account as
            ' the second saldo side.
            If tu.zPredfaktury Then
                If uhrObrazka IsNot Nothing Then PouziZdroj(novy, uhrObrazka, param)
                Dim druhaStrana = Kopia(novy)
                ' The second side keeps the item Oid and starts with cleared Predpis and Uhrada
                ' before NastavSumu sets its amount.
                druhaStrana.Oid = tu.Oid : druhaStrana.UcetOid = tu.Ucet : druhaStrana.Predpis = 0 : druhaStrana.Uhrada = 0
                druhaStrana.Poznamka = "Čerpanie zálohy – druhá saldokontná strana úhrady."
                NastavSumu(druhaStrana, tu.Uhrada, tu.CmUhrada, smer > 0)
                If tu.ZdrojovaUhradaPF = Guid.Empty Then druhaStrana.Overene = False : snimka.Nalezy.Add(New KontrolaSaldoHk.Nalez With {.Kod = "P2", .Zavaznost = "Upozornenie", .UcetOid = tu.Ucet, .Obdobie = novy.Obdobie, .PohybOid = tu.Oid, .SaldoOid = ts.Oid, .Popis = "Čerpanie zálohy nemá väzbu na pôvodnú úhradu predfaktúry."})
                snimka.Pohyby.Add(druhaStrana)

                If tu.zPreddavku Then
                    Dim faPF As Zdroj = Nothing
                    zdroje.TryGetValue(Kluc(tu.PreddavokRok, tu.PreddavokOid), faPF)
                    ' Requiring Celkom <> 0 prevents division by zero in the VAT share below.
                    If faPF IsNot Nothing AndAlso faPF.PDF AndAlso faPF.Celkom <> 0 Then
                        Dim dphStrana = Kopia(novy)
                        dphStrana.UcetOid = faPF.UcetOid : dphStrana.VS = faPF.VS : dphStrana.Predpis = 0 : dphStrana.Uhrada = 0
                        dphStrana.Poznamka = $"Vysporiadanie DPH z preddavkovej faktúry {faPF.Cislo}"
                        ' The VAT share is proportional and negated. Example: Dph 20, Celkom 120
                        ' and payment 60 give 20 * 60 / 120 = 10, booked as -10. The
                        ' foreign-currency part is not rounded and is 0 when CmCelkom is 0.
                        NastavSumu(dphStrana, -Math.Round(Math.Round(faPF.Dph, 2, MidpointRounding.AwayFromZero) * tu.Uhrada / faPF.Celkom, 2, MidpointRounding.AwayFromZero), -If(faPF.CmCelkom = 0, 0, faPF.CmDph * tu.CmUhrada / faPF.CmCelkom), faPF.Znamienko > 0)
                        ' The VAT side is verified only if the main movement is verified, the
                        ' invoice is not manual, and both sides refer to the same original
                        ' payment.
                        dphStrana.Overene = novy.Overene AndAlso Not faPF.Manualna AndAlso faPF.ZdrojovaUhrada = tu.ZdrojovaUhradaPF
                        If faPF.ZdrojovaUhrada <> tu.ZdrojovaUhradaPF Then
                            snimka.Nalezy.Add(New KontrolaSaldoHk.Nalez With {.Kod = "P2", .Zavaznost = "Chyba", .UcetOid = faPF.UcetOid, .Obdobie = novy.Obdobie, .PohybOid = tu.Oid, .SaldoOid = ts.Oid, .Popis = "Preddavková faktúra a čerpanie odkazujú na rozdielne pôvodné úhrady."})
                        End If
                        snimka.Pohyby.Add(dphStrana)
                    Else
                        novy.Overene = False
                        snimka.Nalezy.Add(New KontrolaSaldoHk.Nalez With {.Kod = "P2", .Zavaznost = "Chyba", .UcetOid = tu.Ucet, .Obdobie = novy.Obdobie, .PohybOid = tu.Oid, .SaldoOid = ts.Oid, .Popis = "Nemožno určiť vysporiadanie DPH: chýbajúca preddavková faktúra alebo nulové Celkom."})
                    End If
                End If
            End If
            ' Any nonzero manual opening value leaves the movement unverified and reports that
            ' value as the difference.
            If tu.PocStavVysporiadaniaZalohHodnota <> 0 Then
                novy.Overene = False
                snimka.Nalezy.Add(New KontrolaSaldoHk.Nalez With {.Kod = "P2", .Zavaznost = "Upozornenie", .UcetOid = ts.Ucet, .PohybOid = tu.Oid, .SaldoOid = ts.Oid, .Popis = "Manuálny počiatočný stav vysporiadania zálohy nemá úplnú účtovnú stopu. Zostatok vyžaduje odsúhlasenie.", .Rozdiel = tu.PocStavVysporiadaniaZalohHodnota})
            End If
            ' Companion movements were added earlier, so a drawdown's extra sides come before its
            ' main movement in Pohyby.
            snimka.Pohyby.Add(novy)
        Next
        ' Each advance-invoice source gets its own VAT movement with rounded Dph and no SaldoOid.
        ' The drawdown VAT sides above offset it with negative shares.
        For Each tu In zdroje.Values.Where(Function(x) x.PDF)
            Dim novy = New KontrolaSaldoHk.Pohyb With {.Oid = tu.Oid, .UcetOid = tu.UcetOid, .OrganizaciaOid = tu.OrganizaciaOid, .Partner = tu.Partner, .VS = tu.VS, .Doklad = tu.Cislo, .Datum = tu.Datum, .ObdobieDatum = KontrolaSaldoHk.CisloObdobia(param.Rok, tu.Datum), .Mena = If(tu.Mena, ""), .ZdrojOid = tu.Oid, .ZdrojTabulka = tu.Tabulka, .RokZdroja = tu.Rok, .Poznamka = "DPH preddavkovej faktúry – samostatná korekcia účtu zálohy."}
            PouziZdroj(novy, tu, param)
            NastavSumu(novy, Math.Round(tu.Dph, 2, MidpointRounding.AwayFromZero), tu.CmDph, tu.Znamienko > 0)
            If novy.Mena = snimka.DomacaMena Then novy.Mena = ""
            snimka.Pohyby.Add(novy)
        Next
        Return snimka
    End Function
End Class
