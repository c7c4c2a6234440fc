' Computes an hourly average for one work relation and stores it on the tPamPriemeryNaNahradu row
' of the following quarter. Hours and amounts of the current quarter are summed from saved payroll
' rows through EditUOW. Monthly runs also add the current month's results held in
' DictPamMzdyVypocet and DictPamMzdyVypocetPolozky, which must already hold this work relation.
' The year-end variant reads only saved rows for months 10 to 12. The result is written in a
' separate unit of work, after a floor from MinimalnaHodinovaSadzba and a zeroing rule based on
' total hours.
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports ObneDor.Fw.Data

Partial Public Class VypocetMzdy
	Implements IDisposable


	''' <summary>
	''' lRocnaUzavierka switches between the year-end path, which uses saved rows only, and the
	''' monthly path, which mixes saved earlier months with the in-memory current month.
	''' </summary>
	Public Sub VypocitajPriemerNaNahradu(ByVal in_PracPomer As tPamPracovnyPomer, Optional ByVal lRocnaUzavierka As Boolean = False)

        ' Year-end runs always use quarter 4; otherwise the quarter comes from Mesiac. The target
        ' quarter is the next one, wrapping 4 to 1, e.g. Mesiac 8 gives quarter 3 and target 4.
        Dim lkvartal As Integer = If(lRocnaUzavierka, 4, DatoveFunkciePAM.DajKvartal(Mesiac))
        Dim lkvartalDo As Integer = lkvartal + 1
        If lkvartalDo > 4 Then lkvartalDo = 1

        ' A quarter of 0 or less leaves the method without reading or writing any record.
        If lkvartal > 0 Then
            ' Target year and first month of the target quarter: quarter 2 gives Rok and month 7,
            ' quarter 4 gives Rok+1 and month 1. lmesiac later sets PlatnostOd.
            Dim lroky As Integer = IIf(lkvartal < 4, Rok, Rok + 1)
            Dim lmesiac As Integer = IIf(lkvartal < 4, lkvartal * 3 + 1, 1)
            ' lZameskrat accumulates worked and overtime hours plus the amounts of the listed item
            ' codes; it is the divisor of the average and drives the zeroing rule at the end.
            Dim lZameskrat As Decimal = 0
            If lRocnaUzavierka Then

                ' (lkvartal - 1) * 3 is 9 here, so Mesiac > 9 selects months 10 to 12 of Rok;
                ' IsNull treats a missing overtime value as 0 inside the per-row sum.
                lZameskrat = CDec(EditUOW.Evaluate(GetType(tPamMzdyVypocet), CriteriaOperator.Parse(String.Format("Sum({0}+IsNull({1},0))", "OdpracovaneHodiny", "NadcasHodEvidencia")), CriteriaOperator.Parse(String.Format("{0}.{1}=? " & "And {2}=? And {3}>?", "PracPomer", "Oid", "Rok", "Mesiac"), in_PracPomer.Oid, Rok, (lkvartal - 1) * 3)))

                ' Item amounts coded M917 or M918 in the same months are added to the hour total;
                ' the upper bound Mesiac <= 12 is inclusive in this branch.
                lZameskrat += CDec(EditUOW.Evaluate(GetType(tPamMzdyVypocetPolozky), CriteriaOperator.Parse(String.Format("Sum({0})", "Ciastka")), CriteriaOperator.Parse(String.Format("{0}.{1}=? " & "And {2}=? And {3}>? And {4}<=? And ({5}.{6}=? Or {7}.{8}=?)", "PracovnyPomer", "Oid", "Rok", "Mesiac", "Mesiac", "MzdovaPolozka", "Kod", "MzdovaPolozka", "Kod"), in_PracPomer.Oid, Rok, (lkvartal - 1) * 3, lkvartal * 3, "M917", "M918")))
                lZameskrat += CDec(EditUOW.Evaluate(GetType(tPamMzdyVypocetPolozky), CriteriaOperator.Parse(String.Format("Sum({0})", "Ciastka")), CriteriaOperator.Parse(String.Format("{0}.{1}=? " & "And {2}=? And {3}>? And {4}<=? And ({5}.{6}=? Or {7}.{8}=?)", "PracovnyPomer", "Oid", "Rok", "Mesiac", "Mesiac", "MzdovaPolozka", "Kod", "MzdovaPolozka", "Kod"), in_PracPomer.Oid, Rok, (lkvartal - 1) * 3, lkvartal * 3, "M2917")))
                lZameskrat += CDec(EditUOW.Evaluate(GetType(tPamMzdyVypocetPolozky), CriteriaOperator.Parse(String.Format("Sum({0})", "Ciastka")), CriteriaOperator.Parse(String.Format("{0}.{1}=? " & "And {2}=? And {3}>? And {4}<=? And ({5}.{6}=? Or {7}.{8}=?)", "PracovnyPomer", "Oid", "Rok", "Mesiac", "Mesiac", "MzdovaPolozka", "Kod", "MzdovaPolozka", "Kod"), in_PracPomer.Oid, Rok, (lkvartal - 1) * 3, lkvartal * 3, "M3918")))
                ' The foreign-pay codes are included only when the ZahranicneMzdyDoPPU setting is
                ' on; the same switch governs the monthly branch.
                If PamNastaveniaGlobal.ZahranicneMzdyDoPPU Then
                    lZameskrat += CDec(EditUOW.Evaluate(GetType(tPamMzdyVypocetPolozky), CriteriaOperator.Parse(String.Format("Sum({0})", "Ciastka")), CriteriaOperator.Parse(String.Format("{0}.{1}=? " & "And {2}=? And {3}>? And {4}<=? And {5}.{6} IN('M2_627','M2_631','M2_637','M2_647','M2_657','M3_127','M3_918','M3_126','M3_919','M578_127','M246_127','M056_127','M528_127','M208_127','M752_127','M442_127','M616_127','M791_127','M3_659')", "PracovnyPomer", "Oid", "Rok", "Mesiac", "Mesiac", "MzdovaPolozka", "Kod"), in_PracPomer.Oid, Rok, (lkvartal - 1) * 3, lkvartal * 3)))
                End If

            Else

                ' Monthly run: Mesiac > (q-1)*3 and < q*3 keep only months before the quarter's
                ' last one, e.g. quarter 2 gives months 4 and 5. The current month is taken from
                ' memory below, so for Mesiac 6 stored months 4 and 5 plus in-memory month 6 make
                ' up the quarter.
                Dim lCrit As CriteriaOperator = CriteriaOperator.Parse(String.Format("{0}.{1}=? " & "And {2}=? And {3}>? And {4}<?", "PracPomer", "Oid", "Rok", "Mesiac", "Mesiac"), in_PracPomer.Oid, Rok, ((lkvartal - 1) * 3), (lkvartal * 3))

                ' Hours and overtime are summed in two separate queries over the same lCrit.
                lZameskrat = CDec(EditUOW.Evaluate(GetType(tPamMzdyVypocet), CriteriaOperator.Parse(String.Format("Sum({0})", "OdpracovaneHodiny")), lCrit))
                lZameskrat += CDec(EditUOW.Evaluate(GetType(tPamMzdyVypocet), CriteriaOperator.Parse(String.Format("Sum({0})", "NadcasHodEvidencia")), lCrit))
                lZameskrat += CDec(EditUOW.Evaluate(GetType(tPamMzdyVypocetPolozky), CriteriaOperator.Parse(String.Format("Sum({0})", "Ciastka")), CriteriaOperator.Parse(String.Format("{0}.{1}=? " & "And {2}=? And {3}>? And {4}<? And ({5}.{6}=? Or {7}.{8}=?)", "PracovnyPomer", "Oid", "Rok", "Mesiac", "Mesiac", "MzdovaPolozka", "Kod", "MzdovaPolozka", "Kod"), in_PracPomer.Oid, Rok, ((lkvartal - 1) * 3), (lkvartal * 3), "M917", "M918")))
                lZameskrat += CDec(EditUOW.Evaluate(GetType(tPamMzdyVypocetPolozky), CriteriaOperator.Parse(String.Format("Sum({0})", "Ciastka")), CriteriaOperator.Parse(String.Format("{0}.{1}=? " & "And {2}=? And {3}>? And {4}<? And ({5}.{6}=? Or {7}.{8}=?)", "PracovnyPomer", "Oid", "Rok", "Mesiac", "Mesiac", "MzdovaPolozka", "Kod", "MzdovaPolozka", "Kod"), in_PracPomer.Oid, Rok, ((lkvartal - 1) * 3), (lkvartal * 3), "M2917")))
                lZameskrat += CDec(EditUOW.Evaluate(GetType(tPamMzdyVypocetPolozky), CriteriaOperator.Parse(String.Format("Sum({0})", "Ciastka")), CriteriaOperator.Parse(String.Format("{0}.{1}=? " & "And {2}=? And {3}>? And {4}<? And ({5}.{6}=? Or {7}.{8}=?)", "PracovnyPomer", "Oid", "Rok", "Mesiac", "Mesiac", "MzdovaPolozka", "Kod", "MzdovaPolozka", "Kod"), in_PracPomer.Oid, Rok, ((lkvartal - 1) * 3), (lkvartal * 3), "M3918")))
                If PamNastaveniaGlobal.ZahranicneMzdyDoPPU Then
                    lZameskrat += CDec(EditUOW.Evaluate(GetType(tPamMzdyVypocetPolozky), CriteriaOperator.Parse(String.Format("Sum({0})", "Ciastka")), CriteriaOperator.Parse(String.Format("{0}.{1}=? " & "And {2}=? And {3}>? And {4}<? And {5}.{6} IN('M2_627','M2_631','M2_637','M2_647','M2_657','M3_127','M3_918','M3_126','M3_919','M578_127','M246_127','M056_127','M528_127','M208_127','M752_127','M442_127','M616_127','M791_127','M3_659')", "PracovnyPomer", "Oid", "Rok", "Mesiac", "Mesiac", "MzdovaPolozka", "Kod"), in_PracPomer.Oid, Rok, ((lkvartal - 1) * 3), (lkvartal * 3))))
                End If
                ' The current month's hours come from the in-memory result, indexed by employee
                ' Oid and then work-relation Oid; a missing key raises KeyNotFoundException.
                lZameskrat += DictPamMzdyVypocet(in_PracPomer.Zamestnanec.Oid)(in_PracPomer.Oid).OdpracovaneHodiny
                lZameskrat += DictPamMzdyVypocet(in_PracPomer.Zamestnanec.Oid)(in_PracPomer.Oid).NadcasHodEvidencia
                Dim lMzdyVypPolozky As List(Of VypocetMzdy.PamMzdyVypocetPolozky) = DictPamMzdyVypocetPolozky(in_PracPomer.Oid)
                ' In-memory items are matched with Contains, so any code containing the text
                ' counts, unlike the exact comparisons in the queries above; each filter also
                ' restricts to the current Rok and Mesiac.
                lZameskrat += lMzdyVypPolozky.FindAll(Function(x) (x.Rok = Rok And x.Mesiac = Mesiac And x.MzdovaPolozka.Kod.Contains("M917"))).Sum(Function(c) c.Ciastka)
                lZameskrat += lMzdyVypPolozky.FindAll(Function(x) (x.Rok = Rok And x.Mesiac = Mesiac And x.MzdovaPolozka.Kod.Contains("M918"))).Sum(Function(c) c.Ciastka)
                lZameskrat += lMzdyVypPolozky.FindAll(Function(x) (x.Rok = Rok And x.Mesiac = Mesiac And x.MzdovaPolozka.Kod.Contains("M2917"))).Sum(Function(c) c.Ciastka)
                lZameskrat += lMzdyVypPolozky.FindAll(Function(x) (x.Rok = Rok And x.Mesiac = Mesiac And x.MzdovaPolozka.Kod.Contains("M3918"))).Sum(Function(c) c.Ciastka)
                If PamNastaveniaGlobal.ZahranicneMzdyDoPPU Then
                    ' Per-code sums for the same foreign-pay codes listed in the IN queries, taken
                    ' from the current month in memory.
                    lZameskrat += lMzdyVypPolozky.FindAll(Function(x) (x.Rok = Rok And x.Mesiac = Mesiac And x.MzdovaPolozka.Kod.Contains("M2_627"))).Sum(Function(c) c.Ciastka)
                    lZameskrat += lMzdyVypPolozky.FindAll(Function(x) (x.Rok = Rok And x.Mesiac = Mesiac And x.MzdovaPolozka.Kod.Contains("M2_631"))).Sum(Function(c) c.Ciastka)
                    lZameskrat += lMzdyVypPolozky.FindAll(Function(x) (x.Rok = Rok And x.Mesiac = Mesiac And x.MzdovaPolozka.Kod.Contains("M2_637"))).Sum(Function(c) c.Ciastka)
                    lZameskrat += lMzdyVypPolozky.FindAll(Function(x) (x.Rok = Rok And x.Mesiac = Mesiac And x.MzdovaPolozka.Kod.Contains("M2_647"))).Sum(Function(c) c.Ciastka)
                    lZameskrat += lMzdyVypPolozky.FindAll(Function(x) (x.Rok = Rok And x.Mesiac = Mesiac And x.MzdovaPolozka.Kod.Contains("M2_657"))).Sum(Function(c) c.Ciastka)
                    lZameskrat += lMzdyVypPolozky.FindAll(Function(x) (x.Rok = Rok And x.Mesiac = Mesiac And x.MzdovaPolozka.Kod.Contains("M3_127"))).Sum(Function(c) c.Ciastka)
                    lZameskrat += lMzdyVypPolozky.FindAll(Function(x) (x.Rok = Rok And x.Mesiac = Mesiac And x.MzdovaPolozka.Kod.Contains("M3_659"))).Sum(Function(c) c.Ciastka)
                    lZameskrat += lMzdyVypPolozky.FindAll(Function(x) (x.Rok = Rok And x.Mesiac = Mesiac And x.MzdovaPolozka.Kod.Contains("M3_918"))).Sum(Function(c) c.Ciastka)
                    lZameskrat += lMzdyVypPolozky.FindAll(Function(x) (x.Rok = Rok And x.Mesiac = Mesiac And x.MzdovaPolozka.Kod.Contains("M3_126"))).Sum(Function(c) c.Ciastka)
                    lZameskrat += lMzdyVypPolozky.FindAll(Function(x) (x.Rok = Rok And x.Mesiac = Mesiac And x.MzdovaPolozka.Kod.Contains("M3_919"))).Sum(Function(c) c.Ciastka)
                    lZameskrat += lMzdyVypPolozky.FindAll(Function(x) (x.Rok = Rok And x.Mesiac = Mesiac And x.MzdovaPolozka.Kod.Contains("M578_127"))).Sum(Function(c) c.Ciastka)
                    lZameskrat += lMzdyVypPolozky.FindAll(Function(x) (x.Rok = Rok And x.Mesiac = Mesiac And x.MzdovaPolozka.Kod.Contains("M246_127"))).Sum(Function(c) c.Ciastka)
                    lZameskrat += lMzdyVypPolozky.FindAll(Function(x) (x.Rok = Rok And x.Mesiac = Mesiac And x.MzdovaPolozka.Kod.Contains("M056_127"))).Sum(Function(c) c.Ciastka)
                    lZameskrat += lMzdyVypPolozky.FindAll(Function(x) (x.Rok = Rok And x.Mesiac = Mesiac And x.MzdovaPolozka.Kod.Contains("M528_127"))).Sum(Function(c) c.Ciastka)
                    lZameskrat += lMzdyVypPolozky.FindAll(Function(x) (x.Rok = Rok And x.Mesiac = Mesiac And x.MzdovaPolozka.Kod.Contains("M208_127"))).Sum(Function(c) c.Ciastka)
                    lZameskrat += lMzdyVypPolozky.FindAll(Function(x) (x.Rok = Rok And x.Mesiac = Mesiac And x.MzdovaPolozka.Kod.Contains("M752_127"))).Sum(Function(c) c.Ciastka)
                    lZameskrat += lMzdyVypPolozky.FindAll(Function(x) (x.Rok = Rok And x.Mesiac = Mesiac And x.MzdovaPolozka.Kod.Contains("M442_127"))).Sum(Function(c) c.Ciastka)
                    lZameskrat += lMzdyVypPolozky.FindAll(Function(x) (x.Rok = Rok And x.Mesiac = Mesiac And x.MzdovaPolozka.Kod.Contains("M616_127"))).Sum(Function(c) c.Ciastka)
                    lZameskrat += lMzdyVypPolozky.FindAll(Function(x) (x.Rok = Rok And x.Mesiac = Mesiac And x.MzdovaPolozka.Kod.Contains("M791_127"))).Sum(Function(c) c.Ciastka)

                End If
            End If

            ' If the target quarter's open row (no VyplateneZaObdobie) is marked Importovane,
            ' nothing is recalculated; when no row matches, CBool of Nothing gives False and
            ' processing continues.
            If CBool(EditUOW.Evaluate(GetType(tPamPriemeryNaNahradu), CriteriaOperator.Parse(String.Format("{0}", "Importovane")), CriteriaOperator.Parse(String.Format("{0}.{1}=? " & "And {2}=? And {3}=? And IsNull({4})", "PracPomer", "Oid", "Rok", "Kvartal", "VyplateneZaObdobie"), in_PracPomer.Oid, lroky, lkvartalDo))) Then Return

            ' Fund hours minus PocetHodNahrZaSviatok over the quarter; used as the denominator
            ' when prorating the quarterly reward.
            Dim lfondKvartal As Decimal

            If lRocnaUzavierka Then
                ' Year-end: saved rows for months 10 to 12 of Rok.
                lfondKvartal = CDec(EditUOW.Evaluate(GetType(tPamMzdyVypocet), CriteriaOperator.Parse(String.Format("Sum({0}-{1})", "Fond", "PocetHodNahrZaSviatok")), CriteriaOperator.Parse(String.Format("{0}.{1}=? " & "And {2}=? And {3}>?", "PracPomer", "Oid", "Rok", "Mesiac"), in_PracPomer.Oid, Rok, (lkvartal - 1) * 3)))
            Else
                If lkvartal = 4 Then
                    ' For quarter 4, lroky - 1 equals Rok; there is no upper month bound, so every
                    ' saved month above 9 counts.
                    lfondKvartal = CDec(EditUOW.Evaluate(GetType(tPamMzdyVypocet), CriteriaOperator.Parse(String.Format("Sum({0}-{1})", "Fond", "PocetHodNahrZaSviatok")), CriteriaOperator.Parse(String.Format("{0}.{1}=? " & "And {2}=? And {3}>?", "PracPomer", "Oid", "Rok", "Mesiac"), in_PracPomer.Oid, lroky - 1, (lkvartal - 1) * 3)))
                Else
                    ' lmesiac - 1 equals lkvartal * 3, so the range matches lCrit, e.g. quarter 3
                    ' gives months 7 and 8.
                    lfondKvartal = CDec(EditUOW.Evaluate(GetType(tPamMzdyVypocet), CriteriaOperator.Parse(String.Format("Sum({0}-{1})", "Fond", "PocetHodNahrZaSviatok")), CriteriaOperator.Parse(String.Format("{0}.{1}=? " & "And {2}=? And {3}>? And {4}<?", "PracPomer", "Oid", "Rok", "Mesiac", "Mesiac"), in_PracPomer.Oid, lroky, ((lkvartal - 1) * 3), (lmesiac - 1))))
                End If

                ' The current month's fund comes from the in-memory result, as with the hours.
                lfondKvartal += (DictPamMzdyVypocet(in_PracPomer.Zamestnanec.Oid)(in_PracPomer.Oid).Fond - DictPamMzdyVypocet(in_PracPomer.Zamestnanec.Oid)(in_PracPomer.Oid).PocetHodNahrZaSviatok)
            End If

            ' KvartalnaOdmena summed over all rows of the target quarter, without the
            ' VyplateneZaObdobie filter; quarter 4 reads quarter 1 of Rok+1, others read quarter
            ' lkvartal+1 of Rok, the same target as lroky and lkvartalDo.
            Dim lzamesNahr As Decimal
            If lkvartal = 4 Then
                lzamesNahr = CDec(EditUOW.Evaluate(GetType(tPamPriemeryNaNahradu), CriteriaOperator.Parse(String.Format("Sum({0})", "KvartalnaOdmena")), CriteriaOperator.Parse(String.Format("{0}.{1}=? " & "And {2}=? And {3}=?", "PracPomer", "Oid", "Rok", "Kvartal"), in_PracPomer.Oid, lroky, 1)))
            Else
                lzamesNahr = CDec(EditUOW.Evaluate(GetType(tPamPriemeryNaNahradu), CriteriaOperator.Parse(String.Format("Sum({0})", "KvartalnaOdmena")), CriteriaOperator.Parse(String.Format("{0}.{1}=? " & "And {2}=? And {3}=?", "PracPomer", "Oid", "Rok", "Kvartal"), in_PracPomer.Oid, Rok, lkvartal + 1)))
            End If

            ' A separate unit of work holds the target record, so its deletes and commits stay
            ' apart from EditUOW.
            Using lUow As New UnitOfWorkEcoSun(Me.AplikaciaData)

                Dim lxpcPriemN As New XPQuery(Of tPamPriemeryNaNahradu)(lUow)
                Dim lpriemerNaNahradu As tPamPriemeryNaNahradu = Nothing
                ' lFiltercriteria finds the open target row, imported or not; lFilterCriteriadel
                ' narrows it to rows not imported.
                Dim lFiltercriteria As CriteriaOperator =
                    CriteriaOperator.Parse("PracPomer.Oid=? And Rok=? And Kvartal=? And IsNull(VyplateneZaObdobie)",
                                           in_PracPomer.Oid, lroky, lkvartalDo)

                Dim lFilterCriteriadel As CriteriaOperator =
                    CriteriaOperator.Parse("PracPomer.Oid=? And Rok=? And Kvartal=? And IsNull(VyplateneZaObdobie) And Importovane = ?",
                                           in_PracPomer.Oid, lroky, lkvartalDo, False)

                ' Sum(1) counts matching rows. When more than one open non-imported row exists,
                ' all of them are deleted and committed, so the lookup below cannot return one of
                ' the duplicates. A single row is kept and updated.
                If CDec(lUow.Evaluate(GetType(tPamPriemeryNaNahradu), CriteriaOperator.Parse("Sum(1)"), lFilterCriteriadel)) > 1 Then
                    Dim XPCPriemerNahr As New XPCollectionSun(lUow, GetType(tPamPriemeryNaNahradu), lFilterCriteriadel, New SortProperty() {})
                    lUow.Delete(XPCPriemerNahr)
                    lUow.CommitChanges()
                End If

                lpriemerNaNahradu = CType(lUow.FindObject(GetType(tPamPriemeryNaNahradu), lFiltercriteria), tPamPriemeryNaNahradu)
                If IsNothing(lpriemerNaNahradu) Then
                    ' A new row gets the target year and quarter. The work relation is reloaded in
                    ' lUow because XPO requires a referenced object to belong to the same session
                    ' as the object referencing it.
                    lpriemerNaNahradu = New tPamPriemeryNaNahradu(lUow)
                    lpriemerNaNahradu.Rok = lroky
                    lpriemerNaNahradu.Kvartal = lkvartalDo
                    lpriemerNaNahradu.PracPomer = CType(lUow.FindObject(GetType(tPamPracovnyPomer), CriteriaOperator.Parse("Oid=? ", in_PracPomer.Oid)), tPamPracovnyPomer)
                End If

                ' When fund or hours are not positive, Priemer keeps its previous value or the new
                ' row's default, and only the floor and zeroing steps below apply.
                If lfondKvartal > 0 And lZameskrat > 0 Then

                    If lzamesNahr > 0 AndAlso lfondKvartal <> 0 Then
                        ' The quarterly reward is prorated by hours over fund, e.g. 300 × 450 /
                        ' 500 = 270.
                        lzamesNahr = lzamesNahr * lZameskrat / lfondKvartal
                    End If

                    ' Sum of item amounts whose wage item has PriemerPrePPU set to Mesačne, over
                    ' the same months as the hour total.
                    Dim lCiastkamesačne As Decimal = 0

                    If lRocnaUzavierka Then

                        ' Year-end: months 10 to 12 of Rok, from saved rows only.
                        lCiastkamesačne = CDec(lUow.Evaluate(GetType(tPamMzdyVypocetPolozky), CriteriaOperator.Parse("Sum(Ciastka)"), CriteriaOperator.Parse("PracovnyPomer.Oid=? And Rok=? And Mesiac>? And MzdovaPolozka.PriemerPrePPU =?", in_PracPomer.Oid, Rok, (lkvartal - 1) * 3, enumKamPriemerPPU.Mesačne)))

                    Else
                        ' mesačné uzavierky

                        If DictPamMzdyVypocetPolozky.ContainsKey(in_PracPomer.Oid) Then

                            Dim lsMzdyVypPolozky As List(Of VypocetMzdy.PamMzdyVypocetPolozky) = DictPamMzdyVypocetPolozky(in_PracPomer.Oid)

                            ' The current month's qualifying amounts come from memory; this is
                            ' skipped when the work relation has no in-memory entry.
                            lCiastkamesačne = lsMzdyVypPolozky.FindAll(Function(x) (x.Rok = Rok And x.Mesiac = Mesiac And x.MzdovaPolozka.PriemerPrePPU = enumKamPriemerPPU.Mesačne)).Sum(Function(c) c.Ciastka)

                        End If

                        ' The earlier months of the quarter come from saved rows, with the same
                        ' exclusive bounds as lCrit.
                        lCiastkamesačne += CDec(lUow.Evaluate(GetType(tPamMzdyVypocetPolozky), CriteriaOperator.Parse(String.Format("Sum({0})", "Ciastka")), CriteriaOperator.Parse("PracovnyPomer.Oid=? And Rok=? And Mesiac>? And Mesiac<? And MzdovaPolozka.PriemerPrePPU =?", in_PracPomer.Oid, Rok, (lkvartal - 1) * 3, lkvartal * 3, enumKamPriemerPPU.Mesačne)))

                    End If

                    ' Average per hour, rounded to 4 decimals with halves away from zero, e.g.
                    ' (2700 + 270) / 450 = 6.6.
                    lpriemerNaNahradu.Priemer = Math.Round((lCiastkamesačne + lzamesNahr) / lZameskrat, 4, MidpointRounding.AwayFromZero)
                End If

                ' The floor from MinimalnaHodinovaSadzba applies whether or not an average was
                ' computed above.
                Dim lmin As Decimal = MinimalnaHodinovaSadzba(in_PracPomer, True, lRocnaUzavierka)

                If lpriemerNaNahradu.Priemer < lmin Then
                    lpriemerNaNahradu.Priemer = lmin
                End If

                ' Validity starts on the first day of the target quarter, e.g. quarter 4 gives 1
                ' January of Rok+1.
                lpriemerNaNahradu.PlatnostOd = New Date(lroky, lmesiac, 1)

                ' The zeroing rule runs after the floor, so it can replace the minimum with 0. A
                ' zero UvazokHodin zeroes the average outright and keeps the division below from
                ' running.
                If in_PracPomer.Parametre.UvazokHodin <> 0 Then
                    ' ObdobieRokMesiac is compared as a yyyymm number. From 201805 the thresholds
                    ' are 168 hours and a ratio of 21; before that they are 170 and 22.
                    If EditUOW.AplikaciaData.ROT.ObdobieRokMesiac >= 201805 Then
                        ' Both conditions must hold. With UvazokHodin 40 the divisor is 8, so 160
                        ' hours gives 20, below 21 and below 168, and Priemer becomes 0. 170 hours
                        ' is kept because it fails the hour test alone.
                        If lZameskrat < 168 AndAlso
                            lZameskrat / (in_PracPomer.Parametre.UvazokHodin / 5) < 21 Then lpriemerNaNahradu.Priemer = 0
                    Else
                        If lZameskrat < 170 AndAlso
                            lZameskrat / (in_PracPomer.Parametre.UvazokHodin / 5) < 22 Then lpriemerNaNahradu.Priemer = 0
                    End If
                Else
                    lpriemerNaNahradu.Priemer = 0
                End If

                ' The record is saved only here, after the floor and the zeroing rule have both
                ' been applied.
                lpriemerNaNahradu.SaveAndCommit()

            End Using
        End If
    End Sub
End Class
