' Part of the monthly payroll calculation for an employee and their employment relationships:
' insurance on exempt bonus pay, zero-skipping overpayment items, day-by-day overlap of concurrent
' relationships, insurance interruption days from attendance hours, and the tax and net pay step.
' The methods share class state: the year and month being calculated, the unit of work EditUOW,
' per-relationship result dictionaries, the PamCas time arrays and the rozsahSP flag string.
' VypocitajDan walks every relationship of one employee. If a relationship has no result yet, it
' runs the basic calculation first, then tax, net pay, the daily assessment base and, where
' needed, income compensation.
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.EcoSun.Data.PamHelper
Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering

Partial Public Class VypocetMzdy : Implements IDisposable

    ''' <summary>
    ''' Employee social insurance on the exempt 13th salary, plus the exempt 14th salary for years
    ''' before 2020. Each contribution type counts only when its character in rozsahSP, set just
    ''' before by NastavRozsahOdvodov, is not "0". Each amount is floored to whole cents: 123.45 at
    ''' a 1.4 rate gives Floor(172.83) = 172, so 1.72.
    ''' </summary>
    Private Function VypocitajOdvodyOslobodenia13a14Plat(ByVal lPracPomer As tPamPracovnyPomer, ByVal in_MzdyVypocet As PamMzdyVypocet) As Decimal
        Dim odvod As Decimal = 0
        NastavRozsahOdvodov(lPracPomer, lPracPomer.Zamestnanec.PamKmenParametre.ZdravotnyStav, Nothing)
        If Not IsNothing(lPracPomer.Zamestnanec.SocPoistovna) Then
            ' Picks the contribution rates valid on the first day of the calculated month for the
            ' state of the employee's social insurer.
            Dim lSocPoistovnaOdvody As tSocPoistovnaOdvody = XpoEcoSunPlatnyOd.PlatnyZaznam(GetType(tSocPoistovnaOdvody), EditUOW, New Date(Rok, Mesiac, 1), CriteriaOperator.Parse($"{NameOf(tSocPoistovnaOdvody.OdvodPreStat)}.{NameOf(tStat.Oid)}=?", lPracPomer.Zamestnanec.SocPoistovna.StatPoistovne.Oid), Nothing)
            Dim mzda As Decimal = 0
            Dim sumaOslobodenia As Decimal = in_MzdyVypocet.OslobodeneZP13Plat
            ' From 2020 on, only the 13th salary exemption enters the base.
            If Rok >= 2020 Then
                sumaOslobodenia += 0
            Else
                sumaOslobodenia += in_MzdyVypocet.OslobodeneZP14Plat
            End If
            If rozsahSP.Substring(0, 1) <> "0" Then
                odvod += (Math.Floor(sumaOslobodenia * lSocPoistovnaOdvody.NpOdvodZamestnanec) / 100)
            End If
            If rozsahSP.Substring(1, 1) <> "0" Then
                odvod += (Math.Floor(sumaOslobodenia * lSocPoistovnaOdvody.SpOdvodZamestnanec) / 100)
            End If
            If rozsahSP.Substring(2, 1) <> "0" Then
                odvod += (Math.Floor(sumaOslobodenia * lSocPoistovnaOdvody.IpOdvodZamestnanec) / 100)
            End If
            If rozsahSP.Substring(3, 1) <> "0" Then
                odvod += (Math.Floor(sumaOslobodenia * lSocPoistovnaOdvody.PvnOdvodZamestnanec) / 100)
            End If
        Else
            odvod = 47
            Return odvod
        End If
        Return odvod
    End Function

    ''' <summary>
    ''' A zero amount creates no item. Otherwise the amount is rounded half away from zero, so
    ''' 12.345 becomes 12.35, and added to the items of the given relationship under the item
    ''' definition for in_Kod.
    ''' </summary>
    Private Sub VytvorMzdovuPolozkuPoistneBbezPravnehoDovodu(in_PracPomerOid As Guid, in_Preplatok As Decimal, in_Kod As String)
        If in_Preplatok = 0 Then Exit Sub
        TestVytvorenieMzdovejPolozky(DictPamMzdyVypocetPolozky(in_PracPomerOid), VytvorAktualnuDefiniciuMzdovejPolozky(in_Kod, Nothing, 0, 0), Math.Round(in_Preplatok, 2, MidpointRounding.AwayFromZero), 0)
    End Sub

    ''' <summary>
    ''' Row 0 of lSubeh counts, for each day of the month, how many relationships are active. Row k
    ''' marks the k-th relationship, so the array needs Count + 1 rows. A day counts only if it lies
    ''' within the relationship's start and end, where an empty end means open-ended, and no absence
    ''' makes it excluded or interrupted.
    ''' </summary>
    Private Sub ZistiSubehTlac(ByVal in_Zamestnanec As tPamKmen, Optional ByRef in_ZapocitaneDni As Integer = Nothing)
        Dim lSubeh(in_Zamestnanec.PracovnePomery.Count)() As Integer
        SubehPracovnePomery.Clear()
        Dim lVyluceneDni As Boolean, lPrerusenyVypocet As Boolean
        Dim denVypoctu As Date
        For j = 0 To in_Zamestnanec.PracovnePomery.Count
            ReDim lSubeh(j)(PocetKalendarnychDni - 1)
        Next
        Dim lPracPomerCount As Integer = 1
        For Each lPracPomer As tPamPracovnyPomer In in_Zamestnanec.PracovnePomery
            denVypoctu = New Date(Rok, Mesiac, 1)
            While denVypoctu.Month = Mesiac
                lVyluceneDni = False : lPrerusenyVypocet = False
                For Each lNepritomnost As tPamNepritomnost In lPracPomer.Nepritomnost
                    If lNepritomnost.ObdobieOd <= denVypoctu AndAlso (lNepritomnost.ObdobieDo >= denVypoctu OrElse lNepritomnost.ObdobieDo = Nothing) Then
                        VylucenaPrerusenaDobaTentoDen(denVypoctu, lNepritomnost, lVyluceneDni, lPrerusenyVypocet)
                    End If
                Next
                If Not lVyluceneDni And Not lPrerusenyVypocet AndAlso lPracPomer.Zaciatok <= denVypoctu AndAlso (lPracPomer.Koniec Is Nothing OrElse lPracPomer.Koniec = Nothing OrElse lPracPomer.Koniec >= denVypoctu) Then
                    lSubeh(0)(denVypoctu.Day - 1) += 1
                    lSubeh(lPracPomerCount)(denVypoctu.Day - 1) += 1
                End If
                denVypoctu = denVypoctu.AddDays(1)
            End While
            lPracPomerCount += 1
        Next
        ' A day where row 0 exceeds 1 is an overlap day for every relationship active on it. For
        ' example, two relationships both active on day 5 give lSubeh(0)(4) = 2, so day 5 counts
        ' as overlap for both and for the "Spolu" total.
        Dim dniSpolu, dniZamestnanca As Integer
        Dim lSubehDni As SubehPracovnehoPomeru
        dniSpolu = in_Zamestnanec.PracovnePomery.Count
        For lPracPomerIter = 0 To dniSpolu
            lSubehDni = New SubehPracovnehoPomeru
            For j = 0 To PocetKalendarnychDni - 1
                If lSubeh(lPracPomerIter)(j) > 0 Then
                    If lSubeh(0)(j) > 1 Then
                        lSubehDni.PocetDniSubehu += 1
                    Else
                        lSubehDni.pocetDniMimoSubeh += 1
                    End If
                End If
            Next
            ' Row 0 is stored under the key "Spolu" and the others under their relationship Oid.
            ' The positional index lPracPomerIter - 1 relies on the same order as the filling
            ' loop.
            If lPracPomerIter = 0 Then
                SubehPracovnePomery.Add("Spolu", lSubehDni)
            Else
                SubehPracovnePomery.Add(in_Zamestnanec.PracovnePomery(lPracPomerIter - 1).Oid.ToString, lSubehDni)
            End If
        Next
        ' Receives the sum of row 0, which counts relationship-days rather than distinct days: two
        ' relationships over a full 30-day month give 60.
        If Not IsNothing(in_ZapocitaneDni) Then in_ZapocitaneDni = lSubeh(0).Sum
    End Sub

    ''' <summary>
    ''' Adds the hours of the listed absence categories for each day number from in_Od to in_Do
    ''' within the month. The total is then turned into days by dividing by the planned daily hours
    ''' and applying ZaokruhlitNaPolovicu: 24 hours at 8 per day give 3. With a zero fund the raw
    ''' hour sum is returned.
    ''' </summary>
    Private Function ZistiDniPreruseniaPoistnehoDoSP(in_Od As Date, in_Do As Date, in_PlanovanyDennyfond As Decimal) As Integer
        Dim SpStav As Decimal = 0

        For denVypoctu = in_Od.Day To in_Do.Day
            SpStav += PamCas(5)(denVypoctu)
            SpStav += PamCas(9)(denVypoctu)
            SpStav += PamCas(PamCas_PracovneVolnoBezNahrady)(denVypoctu)
            SpStav += PamCas(PamCas_NeplateneVolno)(denVypoctu)
            SpStav += PamCas(PamCas_Absencia)(denVypoctu)
            SpStav += PamCas(PamCas_AbsenciaBezKrateniaDovolenky)(denVypoctu)
            SpStav += PamCas(PamCas_AbsenciaKratenieDov2Dni)(denVypoctu)
            SpStav += PamCas(PamCas_Strajk)(denVypoctu)
            SpStav += PamCas(PamCas_VykonFunkcie)(denVypoctu)
            SpStav += PamCas(PamCas_Vazba)(denVypoctu)
            SpStav += PamCas(PamCas_ZanikPodpornehoObdobia)(denVypoctu)
        Next

        If in_PlanovanyDennyfond > 0 Then
            SpStav = ZaokruhlitNaPolovicu(SpStav / in_PlanovanyDennyfond)
        End If

        ' The Decimal result is converted to Integer on return.
        Return SpStav

    End Function

    Public Function VypocitajDan(in_Zamestnanec As Guid) As Integer
        Dim lPamKmen As tPamKmen = EditUOW.FindObject(Of tPamKmen)(CriteriaOperator.Parse($"{NameOf(tPamKmen.Oid)}=?", in_Zamestnanec))
        If lPamKmen Is Nothing Then Return 0
        Dim nedalo As Decimal = 0

        ' Monthly tax bands for the year are sorted ascending by upper bound, so the percenta and
        ' zaklady arrays run from the lowest band upward.
        Dim sortDanSadzby As New SortingCollection
        sortDanSadzby.Add(New SortProperty(NameOf(tPamDanSadzba.ZakladDaneDo), DevExpress.Xpo.DB.SortingDirection.Ascending))
        Dim collPamDanSadzba As New XPCollectionSun(EditUOW, GetType(tPamDanSadzba), CriteriaOperator.Parse("Rok=? And TypDane=?", Rok, EnumTypDane.Mesačná))
        collPamDanSadzba.Sorting = sortDanSadzby

        Dim percenta(collPamDanSadzba.Count - 1), zaklady(collPamDanSadzba.Count - 1) As Decimal
        Dim cnt As Integer = 0
        For Each danSadzba As tPamDanSadzba In collPamDanSadzba
            percenta(cnt) = danSadzba.PercentoDane
            ' Band width includes both bounds: from 3000.01 to 5000.00 gives 2000.00.
            zaklady(cnt) = danSadzba.ZakladDaneDo - danSadzba.ZakladDaneOd + 0.01
            cnt += 1
        Next

        For i As Integer = 0 To DictPamMzdyVypocet(in_Zamestnanec).Keys.Count - 1
            Dim paid As Guid = DictPamMzdyVypocet(in_Zamestnanec).Keys(i)
            Dim pp As tPamPracovnyPomer = EditUOW.FindObject(GetType(tPamPracovnyPomer), CriteriaOperator.Parse("Oid=? ", paid))
            Dim mv As PamMzdyVypocet
            mv = DictPamMzdyVypocet(in_Zamestnanec)(paid)
            ' A missing result triggers the basic wage calculation for that relationship. A True
            ' return skips the relationship, otherwise the result is read again.
            If IsNothing(mv) Then
                If VypocetZakladnychMzdovychZloziek(pp) Then
                    Continue For
                End If
                mv = DictPamMzdyVypocet(in_Zamestnanec)(paid)
            End If
            If IsNothing(mv) Then Continue For

            ' The same nedalo variable is passed for every relationship of the employee.
            Dan(pp, mv, nedalo, percenta, zaklady)
            mv.NezdanitelnaSumaNaDanovnika = Me.NezdanitelnaSumaNaDanovnika

            ' Net-only deviations of the month are added with a "+" payslip sign and subtracted
            ' with "-". Code 119 deviations, tax paid in another state and the prior-period tax
            ' correction are subtracted too.
            Dim danOpraveny As Decimal = EditUOW.Evaluate(GetType(tPamOdchylky), CriteriaOperator.Parse("Sum(Hodnota1)"), CriteriaOperator.Parse("PracPomer.Oid=? And Mesiac=? And Odchylka.RodicMzdovejPolozky.HrubaMzda=? And Odchylka.RodicMzdovejPolozky.CistaMzda=? And Odchylka.RodicMzdovejPolozky.ZnamienkoPaska=?", pp.Oid, Mesiac, False, True, "+"))
            danOpraveny -= EditUOW.Evaluate(GetType(tPamOdchylky), CriteriaOperator.Parse("Sum(Hodnota1)"), CriteriaOperator.Parse("PracPomer.Oid=? And Mesiac=? And Odchylka.RodicMzdovejPolozky.HrubaMzda=? And Odchylka.RodicMzdovejPolozky.CistaMzda=? And Odchylka.RodicMzdovejPolozky.ZnamienkoPaska=?", pp.Oid, Mesiac, False, True, "-"))
            danOpraveny -= EditUOW.Evaluate(GetType(tPamOdchylky), CriteriaOperator.Parse("Sum(Hodnota1)"), CriteriaOperator.Parse("PracPomer.Oid=? And Mesiac=? And Odchylka.Kod=?", pp.Oid, Mesiac, "119"))

            danOpraveny -= mv.DanInyStat

            danOpraveny -= mv.DanOpravaMinObdobia ' doplatok dane mimo obdobia neovplyvnuje cistu mzdu, ten siaha do predcasnej bunky,..

            Dim cm As Decimal = 0
            ' Net pay is gross minus health insurance (including the top-up to the minimum), every
            ' employee social contribution, tax and the prior-period tax correction, plus the
            ' deviation balance.
            cm = mv.HrubaMzda -
                mv.ZdravotnePoistenieZamestnanec - mv.DopocetDoMinPreZPZnec - mv.NpOdvodZamestnanec - mv.SpOdvodZamestnanec - mv.OspOdvodZamestnanec - mv.IpOdvodZamestnanec - mv.PvnOdvodZamestnanec -
                mv.Dan - mv.DanOpravaMinObdobia + danOpraveny
            mv.CistaMzda = cm

            DictPamMzdyVypocet(in_Zamestnanec)(paid) = mv
            ' A code 119 deviation for this relationship, month and year replaces the computed
            ' daily assessment base with its Hodnota1.
            Dim lPamOdchylky As tPamOdchylky = EditUOW.FindObject(GetType(tPamOdchylky), CriteriaOperator.Parse($"{NameOf(tPamOdchylky.Odchylka)}.{NameOf(tPamCisOdchylky.Kod)}=? And {NameOf(tPamOdchylky.PracPomer)}=? And {NameOf(tPamOdchylky.Mesiac)}=? And {NameOf(tPamOdchylky.Rok)}=?", "119", pp, Mesiac, Rok))
            If lPamOdchylky Is Nothing Then
                mv.DennyVymeriavaciZaklad = VypocitajDennyVymeriavaciZaklad(pp, mv)
            Else
                mv.DennyVymeriavaciZaklad = lPamOdchylky.Hodnota1
            End If
            ' Income compensation runs last, after mv has its net pay and daily base, and only for
            ' relationships with a sickness calculation.
            If DictPamNemocVypocet.ContainsKey(pp.Oid) Then VypocitajNahraduPrijmu(pp, mv, DictPamCas(pp.Oid))
        Next
        ' The result is always 0, the same as when the employee is not found.
        Return 0
    End Function

End Class
