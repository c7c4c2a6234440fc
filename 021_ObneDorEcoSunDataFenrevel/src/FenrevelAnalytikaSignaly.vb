' Flags products whose monthly price, unit cost or account cost differs by at least 25 % from the
' average of the same calendar month in up to three earlier years. Vytvor takes the items returned
' by FenrevelAnalytikaVypocty.Vyber and groups them by product key. For each metric it builds a
' monthly series from complete, fully covered months, then compares each month with its seasonal
' base. Each signal adds a table row and a Detaily entry that share the row's _Kluc value.
Option Strict On
Option Explicit On

Public NotInheritable Class FenrevelAnalytikaSignaly

    ''' <summary>
    ''' The private constructor leaves the shared Vytvor as the only entry point.
    ''' </summary>
    Private Sub New()
    End Sub

    Public Shared Function Vytvor(data As FenrevelAnalytikaData,
                                  filter As FenrevelAnalytikaFilter) As FenrevelAnalytikaVysledok
        ' Columns are added in the order that Rows.Add fills them by position below; the two
        ' document-count columns come last and are set by name afterwards.
        Dim vysledok As New FenrevelAnalytikaVysledok() With {.Nazov = "Sezónne odchýlky cien a nákladov", .GrafArgument = "Obdobie"}
        For Each stlpec In New String() {"_Kluc", "Skupina", "Typ", "MJ", "Signál"}
            vysledok.Tabulka.Columns.Add(stlpec, GetType(String))
        Next

        vysledok.Tabulka.Columns.Add("Obdobie", GetType(Date))
        vysledok.Tabulka.Columns.Add("Počet sezón", GetType(Integer))

        For Each stlpec In New String() {"Očakávaná hodnota", "Skutočná hodnota", "Zmena %"}
            vysledok.Tabulka.Columns.Add(stlpec, GetType(Decimal))
        Next

        vysledok.Tabulka.Columns.Add("Doklady hodnoteného mesiaca", GetType(Integer))

        vysledok.Tabulka.Columns.Add("Doklady sezónneho základu", GetType(Integer))

        Dim vybrane = FenrevelAnalytikaVypocty.Vyber(data, filter)

        For Each skupina In vybrane.GroupBy(Function(p) p.ProduktKluc)
            ' A Lookup returns an empty sequence for a month with no items, so later indexing
            ' never throws.
            Dim poMesiaci = skupina.ToLookup(Function(p) New Date(p.Doklad.Datum.Year, p.Doklad.Datum.Month, 1))
            Dim uctovnictvo = filter.Zdroj = FenrevelAnalytikaZdroj.Uctovnictvo

            ' The accounting source gives one metric, account costs; the other sources give two
            ' per-unit metrics.
            For Each Meno In If(uctovnictvo,
                    {"Účtovné náklady"},
                    {"Realizovaná cena", "Priemerný náklad jednotky"})

                Dim sucty As New Dictionary(Of Date, Decimal)
                Dim polozky As New Dictionary(Of Date, List(Of FenrevelAnalytikaPolozka))

                ' Only whole months count: a DatumOd of 15 March starts at April, while 1 March
                ' starts at March.
                Dim mesiac = New Date(filter.DatumOd.Year, filter.DatumOd.Month, 1)
                If filter.DatumOd.Day <> 1 Then
                    mesiac = mesiac.AddMonths(1)
                End If

                ' A month qualifies only if it ends by DatumDo and lies wholly before the current
                ' month; in June, May passes and June does not.
                While Date.Compare(mesiac.AddMonths(1).AddDays(-1), filter.DatumDo.Date) <= 0 AndAlso
                      Date.Compare(mesiac.AddMonths(1), New Date(Today.Year, Today.Month, 1)) <= 0
                    Dim dni As Date = mesiac.AddMonths(1).AddDays(-1)

                    ' A month without full day coverage never enters sucty, so it can be neither
                    ' evaluated nor used as a seasonal base.
                    If FenrevelAnalytikaPorovnania.PokryteDni(data, mesiac, dni) = Date.DaysInMonth(mesiac.Year, mesiac.Month) Then

                        Dim vybrany_mesiac =
                        poMesiaci(mesiac).Where(Function(p) uctovnictvo OrElse p.Mnozstvo > 0 AndAlso (filter.Zdroj <> FenrevelAnalytikaZdroj.Predaj OrElse p.Doklad.FA)).ToList()

                        ' Outside accounting, a month with no positive quantity is skipped; in
                        ' accounting, an empty month is stored as 0.
                        If uctovnictvo OrElse vybrany_mesiac.Sum(Function(p) p.Mnozstvo) > 0 Then

                            ' The unit value is weighted by quantity; for example, Hodnota 100 at
                            ' quantity 2 plus 50 at quantity 3 gives 150 / 5 = 30.
                            sucty(mesiac) = If(uctovnictvo,
                                    vybrany_mesiac.Sum(Function(p) p.Naklady),
                                    If(Meno = "Realizovaná cena",
                                    vybrany_mesiac.Sum(Function(p) p.Hodnota),
                                    vybrany_mesiac.Sum(Function(p) p.NakupnaCena * p.Mnozstvo)) / If(vybrany_mesiac.Sum(Function(p) p.Mnozstvo) <= 0, 1D, vybrany_mesiac.Sum(Function(p) p.Mnozstvo)))

                            polozky(mesiac) = vybrany_mesiac
                        End If
                    End If

                    mesiac = mesiac.AddMonths(1)
                End While

                ' skadiala signali
                For Each dvojica In sucty.OrderBy(Function(kv) kv.Key)
                    ' The Year > n check keeps AddYears above year 1.
                    Dim roky = Enumerable.Range(1, 3).Where(Function(n) dvojica.Key.Year > n).Select(Function(n) dvojica.Key.AddYears(-n))

                    Dim sezona = roky.Where(Function(d) sucty.ContainsKey(d)).Select(Function(d) sucty(d)).ToList()
                    ' At least two earlier seasons must exist in sucty; a single prior year is not
                    ' a base.
                    If sezona.Count < 2 Then
                        Continue For
                    End If

                    Dim priemer = sezona.Average()
                    ' With priors of 80 and 120, the base is 100; a current value of 70 passes a
                    ' difference of -30, and the row is skipped if Percento returns nothing or a
                    ' magnitude under 25.
                    Dim zmena = FenrevelAnalytikaVypocty.Percento(dvojica.Value - priemer, priemer)
                    If Not zmena.HasValue OrElse Math.Abs(zmena.Value) < 25 Then
                        Continue For
                    End If

                    ' The code, name and unit come from the product's latest item across all
                    ' dates, not just the evaluated month.
                    Dim posledny = skupina.OrderByDescending(Function(x) x.Doklad.Datum).First()
                    ' The key is unique per product, metric and month, and it links the row to its
                    ' Detaily entry.
                    Dim Key = skupina.Key & "|" & Meno & "|" & dvojica.Key.ToString("yyyy-MM-dd")

                    vysledok.Tabulka.Rows.Add(Key,
                                    posledny.Kod & " " & posledny.Produkt & " / " & Meno,
                                    Meno,
                                    If(uctovnictvo, String.Empty, posledny.MJ),
                                    If(zmena.Value > 0, "Nárast aspoň 25 % proti sezóne", "Pokles aspoň 25 % proti sezóne"),
                                    dvojica.Key,
                                    sezona.Count,
                                    priemer,
                                    dvojica.Value,
                                    zmena.Value)

                    Dim row = vysledok.Tabulka.Rows(vysledok.Tabulka.Rows.Count - 1)
                    row("Doklady hodnoteného mesiaca") = polozky(dvojica.Key).Select(Function(x) x.Doklad.Kluc).Distinct().Count()
                    ' Uses the same prior years as roky, counting distinct documents across all of
                    ' them together.
                    row("Doklady sezónneho základu") = Enumerable.Range(1, 3).Where(Function(n) dvojica.Key.Year > n).
                                                        Select(Function(n) dvojica.Key.AddYears(-n)).Where(Function(d) polozky.ContainsKey(d)).
                                                        SelectMany(Function(d) polozky(d)).Select(Function(x) x.Doklad.Kluc).Distinct().Count()

                    ' The detail list holds only the evaluated month's items, not the base.
                    vysledok.Detaily(Key) = polozky(dvojica.Key)
                Next
            Next
        Next

        ' Increases sort first; the largest drops end up last.
        vysledok.Tabulka.DefaultView.Sort = "[Zmena %] DESC"
        vysledok.Poznamka = "Pravidlo odchýlky aspoň ±25 % proti priemeru rovnakého kalendárneho mesiaca predchádzajúcich najviac troch rokov. " &
                            "Vyžaduje aspoň dve dostupné predchádzajúce sezóny a úplné mesiace; aktuálny/neúplný mesiac sa nehodnotí. " &
                            "Realizovaná cena a náklad jednotky sú vážené kladným množstvom rovnakého produktu+MJ, vratky sa nezapočítajú; " &
                            "pri FENREVEL predaji iba FA. Pri PU sa hodnotí suma nákladov účtu (MD−Dal) vrátane dostupného mesiaca bez zápisu, " &
                            "nie cena jednotky. Zvolený filter HS/partnera platí aj pre základ. " &
                            "Pri nulovom/nekladnom základe percento nie je definované a signál sa nevytvorí. " &
                            "Nejde o dôkaz chyby ani o automatickú zmenu ceny; detail ukazuje aktuálny hodnotený mesiac."
        Return vysledok
    End Function

End Class
