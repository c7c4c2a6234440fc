' Computes, for one employment relationship, an hourly average that takes effect from the first
' day of the following quarter, and stores it in a tPamPriemeryNaNahradu record. In a normal
' monthly run, the earlier months of the quarter are read from the database through EditUOW, and
' the month being calculated is read from the in-memory dictionaries DictPamMzdyVypocet and
' DictPamMzdyVypocetPolozky. With lRocnaUzavierka set, all of the fourth quarter is read from the
' database. The hours, the fund hours, the monthly wage items and the scaled quarterly bonus are
' combined into one rate. That rate is written in a separate unit of work, raised to the minimum
' hourly rate, zeroed when too few hours were worked, and committed.
Imports DevExpress.Data.Filtering
Imports ObneDor.EcoSun.Data
Imports DevExpress.Xpo
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Base
Imports DevExpress.Data
Imports ObneDor.EcoSun.Data.Kadrov
Imports ObneDor.EcoSun.Data.Mzd
Imports ObneDor.EcoSun.Data.Pokl
Imports ObneDor.EcoSun.Data.Sprav
Imports ObneDor.Fw.Win
Namespace EcoSun.Data.Pam
Partial Public Class VypocetMzdy
    Implements IDisposable

#Region "Výpočet priemeru na odmenu, náhradu"

    'vypocet priemeru v PPU
    Public Sub VypocitajPriemerNaNahradu(ByVal in_PracPomer As tPamPracovnyPomer, Optional ByVal lRocnaUzavierka As Boolean = False)

        ' The year-end closing always works on the fourth quarter; otherwise the quarter comes
        ' from the month being calculated.
        Dim aKvartal As Integer
        If lRocnaUzavierka Then
            aKvartal = 4
        Else
            aKvartal = DatoveFunkciePAM.DajKvartal(Mesiac)
        End If

        ' The record being built belongs to the next quarter, wrapping 4 to 1. For example, a run
        ' in quarter 2 produces the record for quarter 3.
        Dim aKvartalNahrady As Integer = aKvartal + 1
        If aKvartalNahrady > 4 Then aKvartalNahrady = 1
        ' A quarter of zero or less skips the whole calculation, and nothing is saved.
        If aKvartal > 0 Then
            ' The target year and the first month of the target quarter. For quarter 2, this gives
            ' the current year and month 7; for quarter 4, it gives next year and month 1.
            Dim aRok As Integer = IIf(aKvartal < 4, Rok, Rok + 1)
            Dim aMesiaFondu As Integer = IIf(aKvartal < 4, aKvartal * 3 + 1, 1)

            ' Accumulates the quarter's hours: worked hours, overtime hours, refund items
            ' M917/M918, M2917 and, optionally, foreign wage items.
            Dim aHodinyFK As Decimal = New Decimal(0)
            ' At year-end closing, the database already holds all three months. Every query here
            ' therefore uses Mesiac > 9, and the item queries also use Mesiac <= 12.
            If lRocnaUzavierka Then
                'hody na FK: odpracovane hod. + nadcas.hodiny + refundacie (M917+M918)
                aHodinyFK = CDec(EditUOW.Evaluate(GetType(tPamMzdyVypocet), CriteriaOperator.Parse(String.Format("Sum({0}+IsNull({1},0))", "OdpracovaneHodiny", "NadcasHodEvidencia"), {}), CriteriaOperator.Parse(String.Format("{0}.{1}=? And {2}=? And {3}>?", "PracPomer", "Oid", "Rok", "Mesiac"), {in_PracPomer.Oid, Rok, (aKvartal - 1) * 3})))
                ' Refund items are summed by exact code match on the linked wage item.
                aHodinyFK += CDec(EditUOW.Evaluate(GetType(tPamMzdyVypocetPolozky), CriteriaOperator.Parse(String.Format("Sum({0})", "Ciastka"), {}), CriteriaOperator.Parse(String.Format("{0}.{1}=? And {2}=? And {3}>? And {4}<=? And ({5}.{6}=? Or {7}.{8}=?)", "PracovnyPomer", "Oid", "Rok", "Mesiac", "Mesiac", "MzdovaPolozka", "Kod", "MzdovaPolozka", "Kod"), {in_PracPomer.Oid, Rok, (aKvartal - 1) * 3, aKvartal * 3, "M917", "M918"})))
                'v MD sme montovali za manzela.
                'M2917 - mdz - prijem (placeny manzelovi zamestnavatelom) 2d1
                aHodinyFK += CDec(EditUOW.Evaluate(GetType(tPamMzdyVypocetPolozky), CriteriaOperator.Parse(String.Format("Sum({0})", "Ciastka"), {}), CriteriaOperator.Parse(String.Format("{0}.{1}=? And {2}=? And {3}>? And {4}<=? And ({5}.{6}=? Or {7}.{8}=?)", "PracovnyPomer", "Oid", "Rok", "Mesiac", "Mesiac", "MzdovaPolozka", "Kod", "MzdovaPolozka", "Kod"), {in_PracPomer.Oid, Rok, (aKvartal - 1) * 3, aKvartal * 3, "M2917"})))
                'aktualne povoleny kam "P" aj v 2.diely, cize vsetky mzdove polozky s priznakom 0, 1, 2, 3, P, B
                If PamNastaveniaGlobal.ZahranicneMzdyDoPPU Then
                    ' Foreign wage items count only when the global setting ZahranicneMzdyDoPPU is
                    ' on. This branch uses the same code list as the in-memory lines of the
                    ' monthly path.
                    aHodinyFK += CDec(EditUOW.Evaluate(GetType(tPamMzdyVypocetPolozky), CriteriaOperator.Parse(String.Format("Sum({0})", "Ciastka"),
                        {}), CriteriaOperator.Parse(String.Format("{0}.{1}=? And {2}=? And {3}>? And {4}<=? And {5}.{6} IN('M2_627','M2_637','M2_647','M2_657','M3_127','M3_918','M3_126','M3_919','M578_127','M246_127','M056_127','M528_127','M208_127','M752_127','M442_127','M616_127','M3_659')",
                        "PracovnyPomer", "Oid", "Rok", "Mesiac", "Mesiac", "MzdovaPolozka", "Kod"), {in_PracPomer.Oid, Rok, (aKvartal - 1) * 3, aKvartal * 3})))
                End If

            Else
                ' The monthly run takes only the months strictly inside the quarter bounds from
                ' the database. For quarter 2 these are months 4 and 5. The month being calculated
                ' is added from memory below.
                Dim aParentesY As CriteriaOperator = CriteriaOperator.Parse(String.Format("{0}.{1}=? And {2}=? And {3}>? And {4}<?", "PracPomer", "Oid", "Rok", "Mesiac",
                    "Mesiac"), {in_PracPomer.Oid, Rok, (aKvartal - 1) * 3, aKvartal * 3})
                'hody na FK: odpracovane hod. + nadcas.hodiny + refundacie (M917+M918)
                aHodinyFK = CDec(EditUOW.Evaluate(GetType(tPamMzdyVypocet), CriteriaOperator.Parse(String.Format("Sum({0})", "OdpracovaneHodiny"), {}), aParentesY))
                ' Overtime is summed in a separate query here, so a null NadcasHodEvidencia is not
                ' wrapped in IsNull the way it is in the year-end query.
                aHodinyFK += CDec(EditUOW.Evaluate(GetType(tPamMzdyVypocet), CriteriaOperator.Parse(String.Format("Sum({0})", "NadcasHodEvidencia"), {}), aParentesY))
                ' The refund items use the same strict month window as aParentesY.
                aHodinyFK += CDec(EditUOW.Evaluate(GetType(tPamMzdyVypocetPolozky), CriteriaOperator.Parse(String.Format("Sum({0})", "Ciastka"), {}), CriteriaOperator.Parse(String.Format("{0}.{1}=? And {2}=? And {3}>? And {4}<? And ({5}.{6}=? Or {7}.{8}=?)", "PracovnyPomer", "Oid", "Rok", "Mesiac", "Mesiac", "MzdovaPolozka", "Kod", "MzdovaPolozka", "Kod"), {in_PracPomer.Oid, Rok, (aKvartal - 1) * 3, aKvartal * 3, "M917", "M918"})))
                'v MD sme montovali za manzela. 
                'M2917 - mdz - prijem (placeny manzelovi zamestnavatelom) 2d1
                aHodinyFK += CDec(EditUOW.Evaluate(GetType(tPamMzdyVypocetPolozky), CriteriaOperator.Parse(String.Format("Sum({0})", "Ciastka"), {}), CriteriaOperator.Parse(String.Format("{0}.{1}=? And {2}=? And {3}>? And {4}<? And ({5}.{6}=? Or {7}.{8}=?)", "PracovnyPomer", "Oid", "Rok", "Mesiac", "Mesiac", "MzdovaPolozka", "Kod", "MzdovaPolozka", "Kod"), {in_PracPomer.Oid, Rok, (aKvartal - 1) * 3, aKvartal * 3, "M2917"})))
                'aktualne povoleny kam "P" aj v 2.diely, cize vsetky mzdove polozky s priznakom 0, 1, 2, 3, P, B
                If PamNastaveniaGlobal.ZahranicneMzdyDoPPU Then
                    ' This is the foreign wage list for the monthly path, restricted to the two
                    ' earlier months of the quarter.
                    aHodinyFK += CDec(EditUOW.Evaluate(GetType(tPamMzdyVypocetPolozky), CriteriaOperator.Parse(String.Format("Sum({0})", "Ciastka"),
                        {}), CriteriaOperator.Parse(String.Format("{0}.{1}=? And {2}=? And {3}>? And {4}<? And {5}.{6} IN('M2_627','M2_637','M2_647','M2_657','M3_127','M3_918','M3_126','M3_919','M578_127','M246_127','M056_127','M528_127','M208_127','M752_127','M442_127','M616_127','M3_659')",
                        "PracovnyPomer", "Oid", "Rok", "Mesiac", "Mesiac", "MzdovaPolozka", "Kod"), {in_PracPomer.Oid, Rok, (aKvartal - 1) * 3, aKvartal * 3})))
                End If
                ' The dictionaries are indexed directly, so the entries for this employee and
                ' relationship must already exist, or the lookup throws.
                aHodinyFK += DictPamMzdyVypocet(in_PracPomer.Zamestnanec.Oid)(in_PracPomer.Oid).OdpracovaneHodiny
                aHodinyFK += DictPamMzdyVypocet(in_PracPomer.Zamestnanec.Oid)(in_PracPomer.Oid).NadcasHodEvidencia
                ' The current month's items are filtered with Contains. A code matches if it
                ' includes the text anywhere, not only when it is exactly equal.
                aHodinyFK += DictPamMzdyVypocetPolozky(in_PracPomer.Oid).FindAll(Function(x) x.Rok = Rok And x.Mesiac = Mesiac And x.MzdovaPolozka.Kod.Contains("M917")).Sum(Function(c) c.Ciastka)
                aHodinyFK += DictPamMzdyVypocetPolozky(in_PracPomer.Oid).FindAll(Function(x) x.Rok = Rok And x.Mesiac = Mesiac And x.MzdovaPolozka.Kod.Contains("M918")).Sum(Function(c) c.Ciastka)
                ' Each code is summed on its own line and added to the running hours total.
                aHodinyFK += DictPamMzdyVypocetPolozky(in_PracPomer.Oid).FindAll(Function(x) x.Rok = Rok And x.Mesiac = Mesiac And x.MzdovaPolozka.Kod.Contains("M2917")).Sum(Function(c) c.Ciastka)
                'aktualne povoleny kam "P" aj v 2.diely, cize vsetky mzdove polozky s priznakom 0, 1, 2, 3, P, B
                If PamNastaveniaGlobal.ZahranicneMzdyDoPPU Then
                    ' These lines repeat the database foreign-code list for the current month.
                    ' They run only when the same setting is on.
                    aHodinyFK += DictPamMzdyVypocetPolozky(in_PracPomer.Oid).FindAll(Function(x) x.Rok = Rok And x.Mesiac = Mesiac And x.MzdovaPolozka.Kod.Contains("M2_627")).Sum(Function(c) c.Ciastka)
                    aHodinyFK += DictPamMzdyVypocetPolozky(in_PracPomer.Oid).FindAll(Function(x) x.Rok = Rok And x.Mesiac = Mesiac And x.MzdovaPolozka.Kod.Contains("M2_637")).Sum(Function(c) c.Ciastka)
                    aHodinyFK += DictPamMzdyVypocetPolozky(in_PracPomer.Oid).FindAll(Function(x) x.Rok = Rok And x.Mesiac = Mesiac And x.MzdovaPolozka.Kod.Contains("M2_647")).Sum(Function(c) c.Ciastka)
                    aHodinyFK += DictPamMzdyVypocetPolozky(in_PracPomer.Oid).FindAll(Function(x) x.Rok = Rok And x.Mesiac = Mesiac And x.MzdovaPolozka.Kod.Contains("M2_657")).Sum(Function(c) c.Ciastka)
                    aHodinyFK += DictPamMzdyVypocetPolozky(in_PracPomer.Oid).FindAll(Function(x) x.Rok = Rok And x.Mesiac = Mesiac And x.MzdovaPolozka.Kod.Contains("M3_127")).Sum(Function(c) c.Ciastka)
                    aHodinyFK += DictPamMzdyVypocetPolozky(in_PracPomer.Oid).FindAll(Function(x) x.Rok = Rok And x.Mesiac = Mesiac And x.MzdovaPolozka.Kod.Contains("M3_659")).Sum(Function(c) c.Ciastka)
                    aHodinyFK += DictPamMzdyVypocetPolozky(in_PracPomer.Oid).FindAll(Function(x) x.Rok = Rok And x.Mesiac = Mesiac And x.MzdovaPolozka.Kod.Contains("M3_918")).Sum(Function(c) c.Ciastka)
                    aHodinyFK += DictPamMzdyVypocetPolozky(in_PracPomer.Oid).FindAll(Function(x) x.Rok = Rok And x.Mesiac = Mesiac And x.MzdovaPolozka.Kod.Contains("M3_126")).Sum(Function(c) c.Ciastka)
                    aHodinyFK += DictPamMzdyVypocetPolozky(in_PracPomer.Oid).FindAll(Function(x) x.Rok = Rok And x.Mesiac = Mesiac And x.MzdovaPolozka.Kod.Contains("M3_919")).Sum(Function(c) c.Ciastka)
                    aHodinyFK += DictPamMzdyVypocetPolozky(in_PracPomer.Oid).FindAll(Function(x) x.Rok = Rok And x.Mesiac = Mesiac And x.MzdovaPolozka.Kod.Contains("M578_127")).Sum(Function(c) c.Ciastka)
                    aHodinyFK += DictPamMzdyVypocetPolozky(in_PracPomer.Oid).FindAll(Function(x) x.Rok = Rok And x.Mesiac = Mesiac And x.MzdovaPolozka.Kod.Contains("M246_127")).Sum(Function(c) c.Ciastka)
                    aHodinyFK += DictPamMzdyVypocetPolozky(in_PracPomer.Oid).FindAll(Function(x) x.Rok = Rok And x.Mesiac = Mesiac And x.MzdovaPolozka.Kod.Contains("M056_127")).Sum(Function(c) c.Ciastka)
                    aHodinyFK += DictPamMzdyVypocetPolozky(in_PracPomer.Oid).FindAll(Function(x) x.Rok = Rok And x.Mesiac = Mesiac And x.MzdovaPolozka.Kod.Contains("M528_127")).Sum(Function(c) c.Ciastka)
                    aHodinyFK += DictPamMzdyVypocetPolozky(in_PracPomer.Oid).FindAll(Function(x) x.Rok = Rok And x.Mesiac = Mesiac And x.MzdovaPolozka.Kod.Contains("M208_127")).Sum(Function(c) c.Ciastka)
                    aHodinyFK += DictPamMzdyVypocetPolozky(in_PracPomer.Oid).FindAll(Function(x) x.Rok = Rok And x.Mesiac = Mesiac And x.MzdovaPolozka.Kod.Contains("M752_127")).Sum(Function(c) c.Ciastka)
                    aHodinyFK += DictPamMzdyVypocetPolozky(in_PracPomer.Oid).FindAll(Function(x) x.Rok = Rok And x.Mesiac = Mesiac And x.MzdovaPolozka.Kod.Contains("M442_127")).Sum(Function(c) c.Ciastka)
                    aHodinyFK += DictPamMzdyVypocetPolozky(in_PracPomer.Oid).FindAll(Function(x) x.Rok = Rok And x.Mesiac = Mesiac And x.MzdovaPolozka.Kod.Contains("M616_127")).Sum(Function(c) c.Ciastka)
                End If
            End If

            'musime zistit ci nahodou ta kvartalna odmena sa uz neimportuje, pretoze je zadana cez mzdove pisomnosti
            If CBool(EditUOW.Evaluate(GetType(tPamPriemeryNaNahradu), CriteriaOperator.Parse(String.Format("{0}", "Importovane"), {}), CriteriaOperator.Parse(String.Format("{0}.{1}=? And {2}=? And {3}=? And IsNull({4})", "PracPomer", "Oid",
                    "Rok", "Kvartal", "VyplateneZaObdobie"), {in_PracPomer.Oid, aRok, aKvartalNahrady}))) Then
                'export to nespracuvavame
            Else
                ' This block runs only when the earlier check finds no imported record for the
                ' target quarter. A missing record evaluates to Nothing, which CBool turns into
                ' False. Assigning Nothing to a Decimal gives 0.
                Dim aFondHod As Decimal = Nothing
                ' Fund hours are the scheduled fund minus the hours paid as holiday compensation.
                ' At year-end closing they are taken for months after 9.
                If lRocnaUzavierka Then
                    'fond hod. za kvartal
                    aFondHod = CDec(EditUOW.Evaluate(GetType(tPamMzdyVypocet), CriteriaOperator.Parse(String.Format("Sum({0}-{1})", "Fond", "PocetHodNahrZaSviatok"), {}), CriteriaOperator.Parse(String.Format("{0}.{1}=? And {2}=? And {3}>?", "PracPomer", "Oid", "Rok", "Mesiac"), {in_PracPomer.Oid, Rok, (aKvartal - 1) * 3})))
                Else

                    ' For quarter 4, aRok is next year, so aRok - 1 is the current year. Only a
                    ' lower month bound is applied here.
                    If aKvartal = 4 Then
                        aFondHod = CDec(EditUOW.Evaluate(GetType(tPamMzdyVypocet), CriteriaOperator.Parse(String.Format("Sum({0}-{1})",
                            "Fond", "PocetHodNahrZaSviatok"), {}), CriteriaOperator.Parse(String.Format("{0}.{1}=? And {2}=? And {3}>?",
                            "PracPomer", "Oid", "Rok", "Mesiac"), {in_PracPomer.Oid, aRok - 1, (aKvartal - 1) * 3})))
                    Else
                        ' aMesiaFondu - 1 equals aKvartal * 3, so this uses the same two earlier
                        ' months as the hours. For quarter 2, that is months 4 and 5.
                        aFondHod = CDec(EditUOW.Evaluate(GetType(tPamMzdyVypocet), CriteriaOperator.Parse(String.Format("Sum({0}-{1})",
                            "Fond", "PocetHodNahrZaSviatok"), {}), CriteriaOperator.Parse(String.Format("{0}.{1}=? And {2}=? And {3}>? And {4}<?",
                            "PracPomer", "Oid", "Rok", "Mesiac", "Mesiac"), {in_PracPomer.Oid, aRok, (aKvartal - 1) * 3, aMesiaFondu - 1})))
                    End If
                    ' Adds the current month's fund minus holiday hours from memory, matching how
                    ' the hours were collected.
                    aFondHod += DictPamMzdyVypocet(in_PracPomer.Zamestnanec.Oid)(in_PracPomer.Oid).Fond - DictPamMzdyVypocet(in_PracPomer.Zamestnanec.Oid)(in_PracPomer.Oid).PocetHodNahrZaSviatok
                End If


                ' The quarterly bonus already stored on the target quarter's record or records.
                Dim aPrijemKvartal As Decimal

                ' Both branches give the same year whenever aKvartal < 4, because aRok then equals
                ' Rok.
                If aKvartal = 4 Then
                    aPrijemKvartal = CDec(EditUOW.Evaluate(GetType(tPamPriemeryNaNahradu), CriteriaOperator.Parse(String.Format("Sum({0})", "KvartalnaOdmena"), {}), CriteriaOperator.Parse(String.Format("{0}.{1}=? And {2}=? And {3}=?", "PracPomer", "Oid", "Rok", "Kvartal"), {in_PracPomer.Oid, aRok, aKvartalNahrady})))
                Else
                    aPrijemKvartal = CDec(EditUOW.Evaluate(GetType(tPamPriemeryNaNahradu), CriteriaOperator.Parse(String.Format("Sum({0})", "KvartalnaOdmena"), {}), CriteriaOperator.Parse(String.Format("{0}.{1}=? And {2}=? And {3}=?", "PracPomer", "Oid", "Rok", "Kvartal"), {in_PracPomer.Oid, Rok, aKvartalNahrady})))
                End If

                ' The record is read and written in its own unit of work, which is disposed at End
                ' Using.
                Using anUOW As New UnitOfWorkEcoSun(AplikaciaData)
                    ' Selects the target quarter's record that has not yet been paid for a period.
                    Dim aKriteriaPriemery As CriteriaOperator = CriteriaOperator.Parse("PracPomer.Oid=? And Rok=? And Kvartal=? And IsNull(VyplateneZaObdobie)", {in_PracPomer.Oid, aRok, aKvartalNahrady})

                    Dim aObject As tPamPriemeryNaNahradu = Nothing

                    ' Counts only the non-imported unpaid records. Sum(1) over no rows gives
                    ' Nothing, which converts to 0.
                    Dim aKriteriaImportovane = CriteriaOperator.Parse("PracPomer.Oid=? And Rok=? And Kvartal=? And IsNull(VyplateneZaObdobie) And Importovane = ?", {in_PracPomer.Oid, aRok, aKvartalNahrady, False})
                    ' When more than one non-imported record exists for the quarter, all of them
                    ' are deleted and committed. This keeps the lookup below from picking one of
                    ' several duplicates.
                    If CType(anUOW.Evaluate(GetType(tPamPriemeryNaNahradu), CriteriaOperator.Parse("Sum(1)", {}), aKriteriaImportovane), Decimal) > 1 Then
                        Dim aCollDel As New Fw.Data.XPCollectionSun(anUOW, GetType(tPamPriemeryNaNahradu), aKriteriaImportovane)
                        anUOW.Delete(aCollDel)
                        anUOW.CommitChanges()
                    End If

                    ' Finds the existing record, or creates one.
                    aObject = CType(anUOW.FindObject(GetType(tPamPriemeryNaNahradu), aKriteriaPriemery), tPamPriemeryNaNahradu)

                    If IsNothing(aObject) Then
                        ' A new record gets the target year and quarter.
                        aObject = New tPamPriemeryNaNahradu(anUOW)
                        aObject.Rok = aRok
                        aObject.Kvartal = aKvartalNahrady
                        ' The relationship is loaded again inside anUOW, because an XPO reference
                        ' must point to an object of the same session.
                        aObject.PracPomer = anUOW.FindObject(GetType(tPamPracovnyPomer), CriteriaOperator.Parse("Oid=? ", in_PracPomer.Oid))
                    End If

                    ' The rate is recalculated only when both fund hours and worked hours are
                    ' positive. Otherwise a found record keeps its previous Priemer before the
                    ' checks below.
                    If aFondHod > 0 And aHodinyFK > 0 Then
                        If aPrijemKvartal > 0 AndAlso aFondHod <> 0 Then
                            ' The quarterly bonus is scaled by the share of the fund that was
                            ' worked. For example, a bonus of 300 with 400 hours against a fund of
                            ' 480 becomes 250.
                            aPrijemKvartal = aPrijemKvartal * aHodinyFK / aFondHod
                        End If

                        ' Sums the wage items whose PriemerPrePPU is Mesačne over the same months
                        ' as the hours.
                        Dim aMzdoveFondyMesiaceObdobia As Decimal = 0
                        If lRocnaUzavierka Then
                            aMzdoveFondyMesiaceObdobia = CDec(anUOW.Evaluate(GetType(tPamMzdyVypocetPolozky), CriteriaOperator.Parse("Sum(Ciastka)", {}), CriteriaOperator.Parse("PracovnyPomer.Oid=? And Rok=? And Mesiac>? And MzdovaPolozka.PriemerPrePPU =?", {in_PracPomer.Oid, Rok, (aKvartal - 1) * 3, enumKamPriemerPPU.Mesačne})))
                        Else
                            ' The current month's items come from memory, and only when this
                            ' relationship has an entry in the dictionary.
                            If DictPamMzdyVypocetPolozky.ContainsKey(in_PracPomer.Oid) Then
                                aMzdoveFondyMesiaceObdobia = DictPamMzdyVypocetPolozky(in_PracPomer.Oid).FindAll(Function(x) x.Rok = Rok And x.Mesiac = Mesiac And x.MzdovaPolozka.PriemerPrePPU = enumKamPriemerPPU.Mesačne).Sum(Function(c) c.Ciastka)
                            End If

                            ' Adds the earlier two months of the quarter from the database.
                            aMzdoveFondyMesiaceObdobia += CDec(anUOW.Evaluate(GetType(tPamMzdyVypocetPolozky), CriteriaOperator.Parse(String.Format("Sum({0})", "Ciastka"), {}), CriteriaOperator.Parse("PracovnyPomer.Oid=? And Rok=? And Mesiac>? And Mesiac<? And MzdovaPolozka.PriemerPrePPU =?", {in_PracPomer.Oid, Rok, (aKvartal - 1) * 3, aKvartal * 3, enumKamPriemerPPU.Mesačne})))
                        End If
                        ' For example, monthly items of 3000 plus a scaled bonus of 250, over 500
                        ' hours, give 6.5. The result is rounded to 4 decimals with midpoints
                        ' rounded away from zero.
                        aObject.Priemer = Math.Round((aMzdoveFondyMesiaceObdobia + aPrijemKvartal) / aHodinyFK, 4, MidpointRounding.AwayFromZero)
                    End If

                    'priemer mozme nastavit na najnizsiu minimalnu hodinovu sadzbu
                    Dim prNajMinHodinovka As Decimal = MinimalnaHodinovaSadzba(in_PracPomer, True, lRocnaUzavierka)
                    ' A rate below the lowest minimum hourly rate is raised to that rate. This
                    ' also applies to a new record whose Priemer was never computed.
                    If aObject.Priemer < prNajMinHodinovka Then
                        aObject.Priemer = prNajMinHodinovka
                    End If

                    ' The record takes effect from the first day of the target quarter: 1 October
                    ' after quarter 3, and 1 January of the next year after quarter 4.
                    aObject.PlatnostOd = New Date(aRok, aMesiaFondu, 1)

                    ' A zero value for UvazokHodin leads to a zero rate, and it also prevents the
                    ' division by zero in the day checks below.
                    If in_PracPomer.Parametre.UvazokHodin <> 0 Then
                        ' ObdobieRokMesiac is compared as a year-month number, which selects one
                        ' of two thresholds.
                        If EditUOW.AplikaciaData.ROT.ObdobieRokMesiac >= 201805 Then
                            ' UvazokHodin / 5 is used as the hours per day. The rate is zeroed
                            ' only when both limits fail. For example, with 40, the day is 8
                            ' hours, and 160 hours is 20 days, which is under both 168 hours and
                            ' 21 days.
                            If aHodinyFK < (21 * 8) AndAlso (aHodinyFK / (in_PracPomer.Parametre.UvazokHodin / 5)) < 21 Then
                                'musi byt odpracovany aspon jeden odpracovany den v kazdy pracovny den v mesiaci
                                'ak nie, tak priemer zero, inak vypocita priemer
                                aObject.Priemer = 0
                            End If
                        Else
                            ' Earlier periods use 170 hours and 22 days instead.
                            If aHodinyFK < (21 * 8) + 2 AndAlso (aHodinyFK / (in_PracPomer.Parametre.UvazokHodin / 5)) < 22 Then
                                'musi byt odpracovany aspon jeden odpracovany den v kazdy pracovny den v mesiaci
                                'ak nie, tak priemer zero, inak vypocita priemer
                                aObject.Priemer = 0
                            End If
                        End If

                    Else
                        ' A relationship with zero hours in UvazokHodin always stores a rate of
                        ' zero.
                        aObject.Priemer = 0
                    End If

                    ' Saves and commits through anUOW rather than EditUOW. This includes any new
                    ' record and runs even when the calculation above was skipped.
                    aObject.SaveAndCommit()

                End Using
            End If
        End If
    End Sub

#End Region


End Class
End Namespace
