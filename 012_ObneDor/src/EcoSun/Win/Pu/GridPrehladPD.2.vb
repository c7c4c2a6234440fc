' Builds a cash-journal overview as a list of tPrehladPenaznyDennik rows from tPenaznyDennik
' entries in Uow. Entries are summed per agenda, with each agenda's unassigned entries kept in a
' separate row, and agendas without entries are added with zero turnover. Per-kind totals, one
' transit-items row and one tax-base row follow. Every row set is an anonymous type of the same
' shape so they can share one list, which is then sorted, numbered and relabelled. Short string
' keys with a leading digit ("1.dennik", "2banka", "9zakladDane") drive both the sort order and
' the final labels.
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Data

Namespace EcoSun.Win.Pu
Partial Public Class GridPrehladPD
    Inherits bXtraFormEcoSun

    ''' <summary>
    ''' Each LINQ stage is materialised with ToList and feeds the next in memory. Only the first and
    ''' the two single-row stages read the database through XPQuery, apart from the agenda lookups.
    ''' </summary>
    Private Function DajData() As XPCollectionSun(Of tPrehladPenaznyDennik)

        '----zbierka dat v zbierke x

        Dim qrPD = New XPQuery(Of tPenaznyDennik)(Uow)

        ' Keeps entries with no PohybClenenie or a PrijemVydaj other than 6, and only those whose
        ' document has an agenda. ToList pulls them into memory before grouping.
        Dim zdroj = (From pol In qrPD
                     Where (pol.PohybClenenie.PrijemVydaj <> 6 OrElse pol.PohybClenenie Is Nothing) And
                           pol.DennikDoklad.AgendaDennik IsNot Nothing
                     Select pol.DennikDoklad.AgendaDennik.Kod, pol.DennikDoklad.AgendaDennik.CisloNazov, pol.DennikDoklad.AgendaDennik,
                            pol.DennikDoklad.Nezaradeny, pol.PohybClenenie.PrijemVydaj,
                            pol.UplatnenieDPH, pol.Prijem, pol.Vydaj, pol.Zaklad, pol.PrijemCM, pol.VydajCM).ToList

        ' Groups per unassigned flag, PrijemVydaj and agenda. Each agenda code becomes a
        ' digit-prefixed key: 1→"1pokladna", 2→"2banka", 3→"3inyPrijemVydaj", 5→"4socFond",
        ' anything else→"5priebPolozka". The digit is read back in the final loop. Unassigned
        ' groups get zero pocstav and zavKurzEUR, so the opening balance is counted only once per
        ' agenda.
        Dim sumy = (From sp In zdroj
                    Group By sp.Nezaradeny, sp.PrijemVydaj, sp.AgendaDennik Into rpg = Group
                    Order By Nezaradeny, PrijemVydaj, AgendaDennik
                    Select New With {
                        .Nezaradeny = If(Nezaradeny, "5.nezaradeny", "1.dennik"),
                        .PrijemVydaj = If(PrijemVydaj = 4 Or PrijemVydaj = 3 Or PrijemVydaj = 2 Or PrijemVydaj = 1 Or PrijemVydaj = 5, "1prijmyvydavky",
                                       If(PrijemVydaj = 5, "2prieb", "3ostatne")),
                        .CisloNazov = AgendaDennik.CisloNazov & If(Nezaradeny, " (Nezaradené)", ""),
                        .Kod = If(AgendaDennik.Kod = 1, "1pokladna",
                               If(AgendaDennik.Kod = 2, "2banka",
                               If(AgendaDennik.Kod = 3, "3inyPrijemVydaj",
                               If(AgendaDennik.Kod = 5, "4socFond", "5priebPolozka")))),
                        .agendaDennik = AgendaDennik,
                        .pocstav = If(Nezaradeny, 0, AgendaDennik.PocStav),
                        .zavKurzEUR = If(Nezaradeny, 0, AgendaDennik.ZavKurzEur),
                        .prijem = (rpg.Sum(Function(m) m.Prijem)),
                        .Vydaj = (rpg.Sum(Function(m) m.Vydaj)),
                        .pocstavCM = (AgendaDennik.PocStavCM),
                        .prijemCM = (rpg.Sum(Function(m) m.PrijemCM)),
                        .vydajCM = (rpg.Sum(Function(m) m.VydajCM))
                    }).ToList

        ' Regroups by flag, kod and agenda, merging the PrijemVydaj groups into one row per agenda
        ' and flag. Unassigned rows are renamed "1.dennik" so they sort among the journal rows,
        ' but they keep the " (Nezaradené)" name suffix and zero opening balance.
        Dim x = (From r In sumy
                 Group By r.Nezaradeny, r.Kod, r.agendaDennik Into rph = Group
                 Order By Nezaradeny, Kod
                 Select New With {
                     .nezaradeny = If(Nezaradeny = "5.nezaradeny", "1.dennik", Nezaradeny),
                     .kod = Kod,
                     .Cislonazov = agendaDennik.CisloNazov & If(Nezaradeny = "5.nezaradeny", " (Nezaradené)", ""),
                     .pocstav = If(Nezaradeny = "5.nezaradeny", 0, agendaDennik.PocStav),
                     .zavKurzEUR = If(Nezaradeny = "5.nezaradeny", 0, agendaDennik.ZavKurzEur),
                     .prijem = (rph.Sum(Function(m) m.prijem)),
                     .vydaj = (rph.Sum(Function(m) m.Vydaj)),
                     .pocstavCM = (agendaDennik.PocStavCM),
                     .prijemCM = (rph.Sum(Function(m) m.prijemCM)),
                     .vydajCM = (rph.Sum(Function(m) m.vydajCM))
                 }).ToList

        '----------
        Dim qrAgendy = New XPQuery(Of tAgendaPenaznyDennik)(Uow)
        ' Every agenda as a zero-turnover row. Property names, order and types must match those of
        ' x, or AddRange into x will not compile.
        Dim agendy = (From agd In qrAgendy
                      Select New With {
                          .nezaradeny = "1.dennik",
                          .kod = If(agd.Kod = 1, "1pokladna",
                                 If(agd.Kod = 2, "2banka",
                                 If(agd.Kod = 3, "3inyPrijemVydaj",
                                 If(agd.Kod = 5, "4socFond", "5priebPolozka")))),
                          .Cislonazov = agd.CisloNazov,
                          .pocstav = agd.PocStav,
                          .zavKurzEUR = agd.ZavKurzEur,
                          .prijem = 0D,
                          .vydaj = 0D,
                          .pocstavCM = agd.PocStavCM,
                          .prijemCM = 0D,
                          .vydajCM = 0D
                      }).ToList

        ' Matching is by name. An agenda with only unassigned entries appears in x as "Name
        ' (Nezaradené)", so its plain "Name" row is still added here, carrying its opening
        ' balance.
        Dim chybajuce = (From agd In agendy
                         Where Not x.Any(Function(y) y.Cislonazov = agd.Cislonazov)
                         Select agd).ToList

        ' Appended rows carry an opening balance with zero turnover, so they count in the per-kod
        ' totals built next. Those totals take the smallest nezaradeny and sum every amount per
        ' kod, and each total's name contains "CELKOM", which the final loop uses to blank its
        ' Kod.
        x.AddRange(chybajuce)

        '----------
        Dim celkom = (From r In x
                      Group By r.kod Into rpk = Group
                      Order By kod
                      Select New With {
                          .nezaradeny = rpk.Min(Function(m) m.nezaradeny),
                          .kod = kod,
                          .Cislonazov = "AKTUÁLNY STAV " &
                                        If(kod = "1pokladna", "POKLADNÍ",
                                        If(kod = "2banka", "BANKOVÝCH ÚČTOV",
                                        If(kod = "3inyPrijemVydaj", "PRÍJEM/VÝDAJ",
                                        If(kod = "4socFond", "SOCIÁLNY FOND", "PRIEBEŽNÝCH POLOŽIEK")))) &
                                        " CELKOM",
                          .pocstav = rpk.Sum(Function(m) m.pocstav),
                          .zavKurzEUR = rpk.Sum(Function(m) m.zavKurzEUR),
                          .prijem = rpk.Sum(Function(m) m.prijem),
                          .vydaj = rpk.Sum(Function(m) m.vydaj),
                          .pocstavCM = rpk.Sum(Function(m) m.pocstavCM),
                          .prijemCM = rpk.Sum(Function(m) m.prijemCM),
                          .vydajCM = rpk.Sum(Function(m) m.vydajCM)
                      }).ToList

        ' Totals share kod with their agenda rows, so after sorting they stay within the same kind
        ' of agenda.
        x.AddRange(celkom)

        '----------
        Dim zdrojPrieb = (From pol In qrPD
                          Where pol.PohybClenenie.PrijemVydaj = 5
                          Select pol.DennikDoklad.AgendaDennik.Kod, pol.DennikDoklad.AgendaDennik.CisloNazov, pol.DennikDoklad.AgendaDennik,
                                 pol.DennikDoklad.Nezaradeny, pol.PohybClenenie.PrijemVydaj,
                                 pol.UplatnenieDPH, pol.Prijem, pol.Vydaj, pol.Zaklad, pol.PrijemCM, pol.VydajCM).ToList

        ' Grouping on the constant True yields a single row summing all entries with PrijemVydaj
        ' 5, with or without an agenda. If there are no such entries there is no group, so no row
        ' is added and priebPolozky is empty.
        Dim priebPolozky = (From r In zdrojPrieb
                            Group By kluc = True Into rpk = Group
                            Select New With {
                                .nezaradeny = "3.PriebezPolozky",
                                .kod = "8priebPolozky",
                                .Cislonazov = "STAV PRIEBEŽNÝCH POLOŽIEK",
                                .pocstav = 0D,
                                .zavKurzEUR = 0D,
                                .prijem = (rpk.Sum(Function(m) m.Prijem)),
                                .vydaj = (rpk.Sum(Function(m) m.Vydaj)),
                                .pocstavCM = 0D,
                                .prijemCM = (rpk.Sum(Function(m) m.PrijemCM)),
                                .vydajCM = (rpk.Sum(Function(m) m.VydajCM))
                            }).ToList

        ' Its "3.PriebezPolozky" key places this row after all "1.dennik" rows when sorted.
        x.AddRange(priebPolozky)

        '----------
        Dim ukPocstav As Decimal = 0
        Dim ukPocstavCM As Decimal = 0

        ' The opening balance for the transit row comes from the agenda whose Kod equals
        ' eJUagenda.PriebeznaPolozka. If that row or that agenda is missing, both stay 0.
        If priebPolozky.Count > 0 Then
            If Uow.FindObject(Of tAgendaPenaznyDennik)(CriteriaOperator.Parse(String.Format("{0} = ?", "Kod"), eJUagenda.PriebeznaPolozka)) IsNot Nothing Then
                ukPocstav = Uow.FindObject(Of tAgendaPenaznyDennik)(CriteriaOperator.Parse(String.Format("{0} = ?", "Kod"), eJUagenda.PriebeznaPolozka)).PocStav
                ukPocstavCM = Uow.FindObject(Of tAgendaPenaznyDennik)(CriteriaOperator.Parse(String.Format("{0} = ?", "Kod"), eJUagenda.PriebeznaPolozka)).PocStavCM
            End If
        End If

        '----------
        Dim zdrojZaklad = (From pol In qrPD
                           Select pol.DennikDoklad.AgendaDennik.Kod, pol.DennikDoklad.AgendaDennik.CisloNazov, pol.DennikDoklad.AgendaDennik,
                                  pol.DennikDoklad.Nezaradeny, pol.PohybClenenie.PrijemVydaj, pol.UplatnenieDPH,
                                  pol.S014, pol.S015, pol.S016, pol.S018, pol.S019, pol.S020, pol.S021, pol.S022, pol.S023,
                                  pol.S024, pol.S026, pol.S027, pol.S028, pol.S029, pol.S031, pol.S032,
                                  pol.Prijem, pol.Vydaj, pol.Zaklad, pol.PrijemCM, pol.VydajCM).ToList

        ' Single row over every entry, unfiltered. Income is S014+S015+S016 and expense is S018 to
        ' S023, while the CM columns are plain PrijemCM and VydajCM sums. An empty journal gives
        ' no row.
        Dim zakladDane = (From r In zdrojZaklad
                          Group By kluc = True Into rpk = Group
                          Select New With {
                              .nezaradeny = "4.zakladDane",
                              .kod = "9zakladDane",
                              .Cislonazov = "DAŇOVÝ ZÁKLAD",
                              .pocstav = 0D,
                              .zavKurzEUR = 0D,
                              .prijem = (rpk.Sum(Function(m) m.S014 + m.S015 + m.S016)),
                              .vydaj = (rpk.Sum(Function(m) m.S018 + m.S019 + m.S020 + m.S021 + m.S022 + m.S023)),
                              .pocstavCM = 0D,
                              .prijemCM = (rpk.Sum(Function(m) m.PrijemCM)),
                              .vydajCM = (rpk.Sum(Function(m) m.VydajCM))
                          }).ToList

        ' The sort that follows orders by nezaradeny prefix, then kod, then name. aktualnyStav =
        ' pocstav + prijem − vydaj + zavKurzEUR, e.g. 100 + 50 − 30 + 2 = 122, while the CM
        ' balance has no exchange-rate term.
        x.AddRange(zakladDane)

        '-------
        Dim vysledok = x.OrderBy(Function(z) z.nezaradeny).
            ThenBy(Function(z) z.kod).
            ThenBy(Function(z) z.Cislonazov).
            Select(Function(z) New tPrehladPenaznyDennik(Uow) With {
                       .Kod = z.kod,
                       .Nezaradeny = z.nezaradeny,
                       .CisloNazov = z.Cislonazov,
                       .pocstav = z.pocstav,
                       .prijem = z.prijem,
                       .vydaj = z.vydaj,
                       .aktualnyStav = ((z.pocstav + z.prijem) - z.vydaj) + z.zavKurzEUR,
                       .pocstavCM = z.pocstavCM,
                       .prijemCM = z.prijemCM,
                       .vydajCM = z.vydajCM,
                       .aktualnyStavCM = (z.pocstavCM + z.prijemCM) - z.vydajCM
                   }).ToList

        '----------------
        Dim i4 As Integer = 0
        ' Numbering follows the sorted order, starting at 1.
        For Each pol As tPrehladPenaznyDennik In vysledok
            i4 += 1
            pol.poradoveCislo = (i4)

            ' Replaces the sort key with a label from its first character. Any row whose name
            ' contains "CELKOM" gets an empty Kod. Keys starting with 5 or 8 both fall through to
            ' "Prieb.položka", and 9 becomes "Základ dane".
            pol.Kod = If(pol.CisloNazov.Contains("CELKOM"), "",
               If(pol.Kod.Substring(0, 1) = "1", "Pokladňa",
                  If(pol.Kod.Substring(0, 1) = "2", "Banka",
                     If(pol.Kod.Substring(0, 1) = "3", "Iný príjem/výdaj",
                        If(pol.Kod.Substring(0, 1) = "4", "Soc.fond",
                           If(pol.Kod.Substring(0, 1) = "9", "Základ dane",
                        "Prieb.položka"))))))

            ' The transit row takes the agenda's opening balance and reverses the signs: 10 − 4
            ' (prijem) + 7 (vydaj) = 13. This overrides the generic balance computed in the
            ' projection.
            If pol.Nezaradeny = "3.PriebezPolozky" Then
                pol.pocstav = ukPocstav
                pol.pocstavCM = ukPocstavCM
                pol.aktualnyStav = (pol.pocstav - pol.prijem) + pol.vydaj
                pol.aktualnyStavCM = (pol.pocstavCM - pol.prijemCM) + pol.vydajCM
            End If
        Next

        ' Rows are added already sorted and numbered, so the returned collection keeps that order.
        Dim sort As XPCollectionSun(Of tPrehladPenaznyDennik) = New XPCollectionSun(Of tPrehladPenaznyDennik)(Uow, False)

        sort.AddRange(vysledok)

        '--------------------------------------------------
        ' vratit dotiahnutu zbierku
        DajData = sort

    End Function
End Class
End Namespace
