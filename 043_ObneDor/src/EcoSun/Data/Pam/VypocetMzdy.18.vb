' Computes the monthly income tax for one employment relationship and, for years from 2025 on, the
' child tax bonus that feeds into it. Dan builds the month's taxable base from the computed wage
' items and subtracts employee insurance contributions, the non-taxable amount and exemptions. It
' then taxes only this month's share of the cumulative base across the rate bands, and advances
' the caller's running total lSumZakladDane by reference. Both methods read shared class state
' such as DictPamMzdyVypocetPolozky, Rok, Mesiac and EditUOW, and Dan overwrites the class field
' NezdanitelnaSumaNaDanovnika on every call. Deviation records, summed by code, adjust the bonus,
' the tax and two separate tax fields.
Imports DevExpress.Data.Filtering
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Data
Imports DevExpress.Xpo
Imports ObneDor.Fw.Base
Namespace EcoSun.Data.Pam
Partial Public Class VypocetMzdy : Implements IDisposable
    ''' <summary>
    ''' lSumZakladDane holds the tax base accumulated before this month and comes back raised by
    ''' this month's base, so calls must run in month order. lLimityDane(i) is the width of band i,
    ''' taxed at lSadzbaDane(i) percent, and the two arrays are read index for index.
    ''' </summary>
    Private Sub Dan(ByVal lPracPomer As tPamPracovnyPomer, ByRef lMzdyVypocet As PamMzdyVypocet, ByRef lSumZakladDane As Decimal, ByVal lSadzbaDane() As Decimal, ByVal lLimityDane() As Decimal)
        Dim lPoistenie As Decimal
        Dim lVymeriavaciZakladNavPom As Decimal = 0
        Dim lMzdyVypocetPolozky As List(Of PamMzdyVypocetPolozky)
        Dim lPreplatokZdravPoistSpolu As Decimal = 0
        ' When the relationship is taxed under foreign legislation, only the two deviation sums at
        ' the end are written and the tax itself is not computed here.
        If Not lPracPomer.Parametre.PodlaZahrLegislativy Then
            If DictPamMzdyVypocetPolozky.ContainsKey(lPracPomer.Oid) Then
                lMzdyVypocetPolozky = DictPamMzdyVypocetPolozky(lPracPomer.Oid)
                ' The base counts only positive-sign items of the current year and month flagged
                ' as tax base, minus the listed excluded codes; the employer's DDS contribution is
                ' added to it on the next line.
                Dim lMzdyVypocetPolozkyZaklad As List(Of PamMzdyVypocetPolozky) = lMzdyVypocetPolozky.FindAll(Function(x) x.Rok = Rok And x.Mesiac = Mesiac And x.MzdovaPolozka.ZakladDane And ({"M2_8022", "M2_803", "M2_804", "M2_805", "M2_812"}).Contains(x.MzdovaPolozka.Kod) = False And x.MzdovaPolozka.ZnamienkoPaska = "+")
                lVymeriavaciZakladNavPom = lMzdyVypocetPolozkyZaklad.Sum(Function(c) c.Ciastka) + lMzdyVypocet.DDSZamestnavatel
                ' The employee contributions of the BPD kind, summed here, are added to the
                ' deductible insurance further down.
                lPreplatokZdravPoistSpolu = lMzdyVypocet.SpOdvodBPDZamestnanec
                lPreplatokZdravPoistSpolu = lPreplatokZdravPoistSpolu + lMzdyVypocet.IpOdvodBPDZamestnanec + lMzdyVypocet.PvnOdvodBPDZamestnanec + lMzdyVypocet.NpOdvodBPDZamestnanec + lMzdyVypocet.ZdravotnePoistenieBPDZamestnanec + lMzdyVypocet.OspOdvodBPDZamestnanec

            End If

#Region "ZdravPoist"
            Dim lMzPolPoistne As List(Of PamMzdyVypocetPolozky)           'Klasické kódy
            ' This indexer has no ContainsKey guard, so the dictionary must already hold an entry
            ' for this relationship.
            lMzPolPoistne = DictPamMzdyVypocetPolozky(lPracPomer.Oid)
            ' The code test is a substring search in the literal "M829,M985" and not a lookup in a
            ' list of codes; the filter checks only the month, not the year.
            Dim lMzPolPoistneKtoreSaOdratavaju As List(Of PamMzdyVypocetPolozky) = lMzPolPoistne.FindAll(Function(x) "M829,M985".Contains(x.MzdovaPolozka.Kod) And x.Mesiac = Mesiac)
            Dim lZdravPoist As Decimal = 0
            Dim lZdravPoistSpolu As Decimal = 0
            If lMzPolPoistneKtoreSaOdratavaju.Count > 0 Then
                ' Each pass overwrites lZdravPoist, so after the loop it holds the amount of the
                ' last matching item in list order.
                For h = 0 To lMzPolPoistneKtoreSaOdratavaju.Count - 1
                    lZdravPoist = lMzPolPoistneKtoreSaOdratavaju(h).Ciastka
                Next
            End If
            If lZdravPoist > 0 Then
                ' rozsahZP works as a "1"/other switch for health insurance. The rate comes from
                ' the tZdravPoistovnaOdvody record valid on the first day of the application
                ' period, for the insurer's country. Statuses listed in the Case take the reduced
                ' employee rate. Example: a rate of 4 on an amount of 250 gives 10.00.
                If rozsahZP = "1" Then
                    If lPracPomer.Zamestnanec.PamKmenParametre.ZdravotnaPoist IsNot Nothing Then
                        Select Case lPracPomer.Zamestnanec.PamKmenParametre.ZdravotnyStav
                            Case enumZdravotnyStav.DDS_Oslobodený_od_odvodu_DDS,
                                enumZdravotnyStav.Starobný_dôchodca,
                                enumZdravotnyStav.Invalidný_dôchodca,
                                enumZdravotnyStav.ZPS_Zdravotné_znížený_odvod
                                lZdravPoistSpolu = Math.Round(CDec(XpoEcoSunPlatnyOd.PlatnyZaznam(GetType(tZdravPoistovnaOdvody), EditUOW, New Date(CInt(AplikaciaData.ROT.AppRok.Rok), AplikaciaData.ROT.Obdobie, 1), CriteriaOperator.Parse("OdvodPreStat.Oid=?", lPracPomer.Zamestnanec.PamKmenParametre.ZdravotnaPoist.StatPoistovne.Oid), Nothing).GetMemberValue("OdvodZamestnanecZnizeny")) * lZdravPoist / 100, 2, MidpointRounding.AwayFromZero)
                            Case Else
                                lZdravPoistSpolu = Math.Round(CDec(XpoEcoSunPlatnyOd.PlatnyZaznam(GetType(tZdravPoistovnaOdvody), EditUOW, New Date(CInt(AplikaciaData.ROT.AppRok.Rok), AplikaciaData.ROT.Obdobie, 1), CriteriaOperator.Parse("OdvodPreStat.Oid=?", lPracPomer.Zamestnanec.PamKmenParametre.ZdravotnaPoist.StatPoistovne.Oid), Nothing).GetMemberValue("OdvodZamestnanec")) * lZdravPoist / 100, 2, MidpointRounding.AwayFromZero)
                        End Select
                    End If
                End If
                ' Position i of the rozsahSP flag string selects lNaStlpceSP(i) as the rate
                ' column. Positions 4 to 6 are skipped, so only the first four flags reach the
                ' four names.
                Dim lNaStlpceSP() As String = {"NpOdvodZamestnanec", "SpOdvodZamestnanec", "IpOdvodZamestnanec", "PvnOdvodZamestnanec"}
                For i = 0 To rozsahSP.Length - 1
                    If i = 5 Or i = 4 Or i = 6 Then Continue For
                    If rozsahSP.Substring(i, 1) = "1" Then
                        ' The guard tests the social insurer, but the branch still depends on the
                        ' health status. Reduced statuses read the column name with the "Znizeny"
                        ' suffix, and all others read the plain column.
                        If lPracPomer.Zamestnanec.SocPoistovna IsNot Nothing Then
                            Select Case lPracPomer.Zamestnanec.PamKmenParametre.ZdravotnyStav
                                Case enumZdravotnyStav.Starobný_dôchodca,
                                  enumZdravotnyStav.Invalidný_dôchodca,
                                  enumZdravotnyStav.DDS_Oslobodený_od_odvodu_DDS,
                                  enumZdravotnyStav.ZPS_Zdravotné_znížený_odvod
                                    lZdravPoistSpolu += Math.Round(CDec(XpoEcoSunPlatnyOd.PlatnyZaznam(GetType(tSocPoistovnaOdvody),
                                                   EditUOW,
                                                   New Date(CInt(AplikaciaData.ROT.AppRok.Rok), AplikaciaData.ROT.Obdobie, 1),
                                                   CriteriaOperator.Parse("OdvodPreStat.Oid=?", lPracPomer.Zamestnanec.SocPoistovna.StatPoistovne.Oid),
                                                   Nothing).GetMemberValue(lNaStlpceSP(i) & "Znizeny")) * lZdravPoist / 100, 2, MidpointRounding.AwayFromZero)
                                Case Else
                                    lZdravPoistSpolu += Math.Round(CDec(XpoEcoSunPlatnyOd.PlatnyZaznam(GetType(tSocPoistovnaOdvody),
                                               EditUOW,
                                               New Date(CInt(AplikaciaData.ROT.AppRok.Rok), AplikaciaData.ROT.Obdobie, 1),
                                               CriteriaOperator.Parse("OdvodPreStat.Oid=?", lPracPomer.Zamestnanec.SocPoistovna.StatPoistovne.Oid),
                                               Nothing).GetMemberValue(lNaStlpceSP(i) & "")) * lZdravPoist / 100, 2, MidpointRounding.AwayFromZero)
                            End Select
                        End If
                    End If

                Next
            End If

            ' lPoistenie collects the employee contributions that reduce the tax base: health
            ' insurance plus its top-up to the minimum, then the social funds.
            lPoistenie = lMzdyVypocet.ZdravotnePoistenieZamestnanec
            lPoistenie += lMzdyVypocet.DopocetDoMinPreZPZnec
#End Region

            lPoistenie = lPoistenie + lMzdyVypocet.NpOdvodZamestnanec + lMzdyVypocet.SpOdvodZamestnanec + lMzdyVypocet.OspOdvodZamestnanec + lMzdyVypocet.IpOdvodZamestnanec + lMzdyVypocet.PvnOdvodZamestnanec  'odch v CZ
            ' Contributions computed above on the M829/M985 amounts are removed from the
            ' deductible insurance.
            If lZdravPoistSpolu <> 0 Then
                lPoistenie = lPoistenie - lZdravPoistSpolu
            End If
            ' With a positive dividend assessment base, the contribution sum built so far is
            ' replaced, not added to, by these two class-level values.
            If lMzdyVypocet.VymeriavaciZakladZPDividendy > 0 Then
                lPoistenie = PoistneKtoreZnizujeZakladDane + lPreplZdravPoistZamesnanecDiv
            End If
            ' BPD employee contributions and premiums refunded from earlier years are added last.
            ' This runs after the dividend branch, so they count in both cases.
            lPoistenie = lPoistenie + (lPreplatokZdravPoistSpolu + lMzdyVypocet.VratenePoistneZPredchRokovZamestnanec)
            Dim lSumaDanovychBonusov As Decimal = 0
            With lPracPomer.Parametre
                ' The class field is reset on every call, so a value from a previous relationship
                ' never carries over. The full minimum is used only when the flag is set and the
                ' irregular-income mode is not the 80 percent option.
                NezdanitelnaSumaNaDanovnika = 0
                If .UplatnitNezdanitelneMinimum And Not lMzdyVypocet.OdvodyNepravidelnyPrijem = enumNepravidelnyPrijem.PS_DoVypoctu_dane_sa_zarata_iba_80_percent_patricneho_zakladu Then
                    NezdanitelnaSumaNaDanovnika = PamNastaveniaGlobal.OdpocitatelneMinimum
                End If
                Select Case lPracPomer.Zamestnanec.PamKmenParametre.ZdravotnyStav
                    Case enumZdravotnyStav.Starobný_dôchodca
                        ' Only a warning is written for an old-age pensioner; the amount is not
                        ' changed.
                        If NezdanitelnaSumaNaDanovnika > 0 Then
                            ZapisOznameniaPriVypocte(lPracPomer, Rok, Mesiac, "Pozor, starobný dôchodca uplatňuje NČZD!", False, "")
                        End If
                End Select
                ' 1900-01-01 acts as the "no end date" value. If the relationship ended before the
                ' first day of the computed month, the flag is cleared on the parameters object
                ' itself and the amount is zeroed for this run.
                If lPracPomer.Koniec > New Date(1900, 1, 1) Then
                    If lPracPomer.Koniec < New Date(Rok, Mesiac, 1) Then
                        ZapisOznameniaPriVypocte(lPracPomer, Rok, Mesiac, "Zrušenie uplatnenia NČZD na pracovnom pomere!", False, "")
                        lPracPomer.Parametre.UplatnitNezdanitelneMinimum = False
                        NezdanitelnaSumaNaDanovnika = 0
                    End If
                End If
                Dim lUlozenieSporenieNaDochodok As Decimal
                ' Items with code M2_903 for this month are summed here and subtracted from the
                ' base once the bonus and 13th/14th salary steps are done.
                Dim lMzdyVypocetPolozkyUlozenieSporenie = DictPamMzdyVypocetPolozky(lPracPomer.Oid).FindAll(Function(x) x.Rok = Rok And x.Mesiac = Mesiac And x.MzdovaPolozka.Kod = "M2_903")
                lUlozenieSporenieNaDochodok = lMzdyVypocetPolozkyUlozenieSporenie.Sum(Function(c) c.Ciastka)
                If .UplatnitBonus Then
                    ' Cases are tested top down, so the >= 2025 branch must stay above >= 2023.
                    ' Each variant returns its bonus through lSumaDanovychBonusov.
                    Select Case Rok
                        Case >= 2025
                            DanovyBonusOdRoku2025(lPracPomer, lMzdyVypocet, lSumaDanovychBonusov)
                        Case >= 2023
                            DanovyBonusOdRoku2023(lPracPomer, lMzdyVypocet, lSumaDanovychBonusov)
                        Case Else
                            DanovyBonusDoRoku2022(lPracPomer, lMzdyVypocet, lSumaDanovychBonusov)
                    End Select
                End If
                Dim lOdvodyOslobodenia1314Plat As Decimal = 0
                ' The contribution exemption for the 13th and 14th salary is worked out only when
                ' either exempt amount is non-zero, and it is added back to the base.
                If lMzdyVypocet.OslobodeneZP13Plat + lMzdyVypocet.OslobodeneZP14Plat <> 0 Then
                    lOdvodyOslobodenia1314Plat = VypocitajOdvodyOslobodenia13a14Plat(lPracPomer, lMzdyVypocet)
                End If
                lVymeriavaciZakladNavPom = lVymeriavaciZakladNavPom - lUlozenieSporenieNaDochodok
                ' The stored assessment base is the gross taxable sum minus retirement savings,
                ' before any deductions.
                lMzdyVypocet.VymeriavaciZakladDane = lVymeriavaciZakladNavPom

                If NezdanitelnaSumaNaDanovnika > 0 Then
                    If lPracPomer.Parametre.KratenieNCZD Then
                        Dim lNezdanitelnaCastVymBase As Decimal
                        ' For the reduced allowance, the base is cut by all employee
                        ' contributions, regular, BPD and refunded. It is then multiplied by 12 so
                        ' the yearly function gets an annual figure.
                        lNezdanitelnaCastVymBase = lVymeriavaciZakladNavPom - (lMzdyVypocet.ZdravotnePoistenieZamestnanec + lMzdyVypocet.ZdravotnePoistenieZamestnanecDividendy + lMzdyVypocet.NpOdvodZamestnanec + lMzdyVypocet.SpOdvodZamestnanec + lMzdyVypocet.OspOdvodZamestnanec + lMzdyVypocet.IpOdvodZamestnanec + lMzdyVypocet.PvnOdvodZamestnanec +
                                                                                     lMzdyVypocet.VratenePoistneZPredchRokovZamestnanec + lMzdyVypocet.ZdravotnePoistenieBPDZamestnanec + lMzdyVypocet.NpOdvodBPDZamestnanec + lMzdyVypocet.SpOdvodBPDZamestnanec + lMzdyVypocet.OspOdvodBPDZamestnanec +
                                                                                     lMzdyVypocet.IpOdvodBPDZamestnanec + lMzdyVypocet.PvnOdvodBPDZamestnanec + lMzdyVypocet.DopocetDoMinPreZPZnec)
                        Select Case Rok
                            Case >= 2023
                                ' The NCZD constants are set for the year before the deductible
                                ' amount is computed. Before 2023 no case applies, so the full
                                ' minimum set above stays in place.
                                DatoveFunkciePAM.NastavKonstantyNCZD(Rok)
                                NezdanitelnaSumaNaDanovnika = DatoveFunkciePAM.VypocetOdpocitatelnejPolozkyOd2023(Nothing, PamNastaveniaGlobal.OdpocitatelneMinimum, lNezdanitelnaCastVymBase * 12)
                        End Select

                    End If
                End If
                ' Monthly tax base = assessment base − deductible insurance − non-taxable amount +
                ' 13th/14th contribution exemption.
                lMzdyVypocet.ZakladMesacnejDane = lVymeriavaciZakladNavPom - lPoistenie - NezdanitelnaSumaNaDanovnika + lOdvodyOslobodenia1314Plat
                lMzdyVypocet.ZakladMesacnejDane = lMzdyVypocet.ZakladMesacnejDane + lMzdyVypocet.ZamesSutazZdanena   'zámestnanecká súťaž
                Dim JednoRazoveOslobodenie As Decimal = 0
                ' One-off exempt amounts under code M9829 for this month are taken off the monthly
                ' base.
                Dim lMzdyVypocetPolozkyMP As List(Of PamMzdyVypocetPolozky) = DictPamMzdyVypocetPolozky(lPracPomer.Oid).FindAll(Function(x) x.Rok = Rok And x.Mesiac = Mesiac And x.MzdovaPolozka.Kod = "M9829")
                JednoRazoveOslobodenie = lMzdyVypocetPolozkyMP.Sum(Function(c) c.Ciastka)
                If JednoRazoveOslobodenie <> 0 Then
                    lMzdyVypocet.ZakladMesacnejDane = lMzdyVypocet.ZakladMesacnejDane - JednoRazoveOslobodenie
                End If
                ' From 2019 both the 13th and the 14th salary exemptions reduce the base; in 2018
                ' only the 14th does; before 2018 neither does.
                Select Case Rok
                    Case >= 2019
                        lMzdyVypocet.ZakladMesacnejDane = lMzdyVypocet.ZakladMesacnejDane - lMzdyVypocet.OslobodeneZP13Plat
                        lMzdyVypocet.ZakladMesacnejDane = lMzdyVypocet.ZakladMesacnejDane - lMzdyVypocet.OslobodeneZP14Plat
                    Case 2018
                        lMzdyVypocet.ZakladMesacnejDane = lMzdyVypocet.ZakladMesacnejDane - lMzdyVypocet.OslobodeneZP14Plat
                End Select
                ' Manual deviations with code 2123 for this relationship and month are added on
                ' top of the computed bonus.
                lSumaDanovychBonusov = lSumaDanovychBonusov + CDec(EditUOW.Evaluate(GetType(tPamOdchylky),
                                               CriteriaOperator.Parse("Sum(Hodnota1)"),
                                               CriteriaOperator.Parse("PracPomer.Oid=? And Mesiac=? And Odchylka.Kod=?", lPracPomer.Oid, Mesiac, "2123")))

                lMzdyVypocet.DanovyBonus = lSumaDanovychBonusov

                ' Each band gets the part of the cumulative base (previous total + this month)
                ' that falls in it, filling bands in order until the base runs out. Bands after
                ' the break stay 0.
                Dim lOdpocetZakladuDane() As Decimal = New Decimal(lSadzbaDane.Length - 1) {}
                Dim lZakladDane As Decimal = lSumZakladDane + lMzdyVypocet.ZakladMesacnejDane
                For i As Int16 = 0 To lSadzbaDane.Length - 1
                    If lZakladDane > lLimityDane(i) Then
                        lZakladDane = lZakladDane - lLimityDane(i)
                        lOdpocetZakladuDane(i) = lLimityDane(i)
                    Else
                        lOdpocetZakladuDane(i) = lZakladDane
                        Exit For
                    End If
                Next
                ' The band amounts are then reduced by the base already taxed in earlier months,
                ' so only this month's increment is taxed. Example: widths {1000, 9999}, rates
                ' {19, 25}, 800 before and 400 now. The total of 1200 splits into 1000 and 200;
                ' taking away 800 leaves 200 and 200, and the tax is 38 + 50 = 88.
                lZakladDane = lSumZakladDane

                ' The caller's running total moves forward here for the next month's call.
                lSumZakladDane = lSumZakladDane + lMzdyVypocet.ZakladMesacnejDane
                For i As Int16 = 0 To lSadzbaDane.Length - 1
                    If lZakladDane > lOdpocetZakladuDane(i) Then
                        lZakladDane = lZakladDane - lOdpocetZakladuDane(i)
                        lOdpocetZakladuDane(i) = 0
                    Else
                        lOdpocetZakladuDane(i) -= lZakladDane
                        lZakladDane = 0
                    End If
                    ' Tax is added onto whatever lMzdyVypocet.Dan already holds, band by band.
                    lMzdyVypocet.Dan = lMzdyVypocet.Dan + lOdpocetZakladuDane(i) * lSadzbaDane(i) / 100
                Next

                ' The period is compared as a yyyymm number. Before 202005 the tax is cut down to
                ' whole cents, after that it is rounded half away from zero: 88.125 becomes 88.12
                ' before and 88.13 after.
                If EditUOW.AplikaciaData.ROT.ObdobieRokMesiac < 202005 Then
                    lMzdyVypocet.Dan = Int(lMzdyVypocet.Dan * 100) / 100               'zmena odchylkou 123 v CZ 03.10.2017
                Else
                    lMzdyVypocet.Dan = Math.Round(lMzdyVypocet.Dan, 2, MidpointRounding.AwayFromZero)
                End If

                ' Manual deviations with code 123 adjust the final tax after rounding.
                lMzdyVypocet.Dan = lMzdyVypocet.Dan + CDec(EditUOW.Evaluate(GetType(tPamOdchylky),
                                               CriteriaOperator.Parse("Sum(Hodnota1)"),
                                               CriteriaOperator.Parse("PracPomer.Oid=? And Mesiac=? And Odchylka.Kod=?", lPracPomer.Oid, Mesiac, "123")))

            End With

        End If

        ' These two fields are assigned on every path, including foreign legislation. They take
        ' the deviation sums for codes 8123 and 3123 and are not combined with Dan.
        lMzdyVypocet.DanOpravaMinObdobia = CDec(EditUOW.Evaluate(GetType(tPamOdchylky),
                                           CriteriaOperator.Parse("Sum(Hodnota1)"),
                                           CriteriaOperator.Parse("PracPomer.Oid=? And Mesiac=? And Odchylka.Kod=?", lPracPomer.Oid, Mesiac, "8123")))
        lMzdyVypocet.DanInyStat = CDec(EditUOW.Evaluate(GetType(tPamOdchylky),
                                           CriteriaOperator.Parse("Sum(Hodnota1)"),
                                           CriteriaOperator.Parse("PracPomer.Oid=? And Mesiac=? And Odchylka.Kod=?", lPracPomer.Oid, Mesiac, "3123")))
    End Sub
    Private Sub DanovyBonusOdRoku2025(ByRef lPracPomer As tPamPracovnyPomer, ByRef lMzdyVypocet As PamMzdyVypocet, ByRef lBonus As Decimal)
        ' The 2025 rules start from the children left eligible after this call.
        VypniDanovyBonusDetomNad18(lPracPomer)
        Dim lDietaKtoreMoznoUplatniť As Integer = 0
        ' A child qualifies when flagged for the bonus and its bonus period overlaps the month.
        ' BonusOd must be before the first day of the next month, which in December wraps to
        ' January of the next year. BonusDo must be empty or not before the first day of this
        ' month.
        Dim lRodinaKdeDetiStudujuTrebaUplatniťPrednostneBonus As XPCollection = New XPCollection(EditUOW, GetType(tPamRodina),
            CriteriaOperator.Parse("PamKmen=? And 
                                                                                                            DanovyBonus=? And 
                                                                                                            TypOsoby=? And 
                                                                                                            BonusOd<? And 
                                                                                                            (IsNull(BonusDo) Or BonusDo>=?)",
            lPracPomer.Zamestnanec.Oid, True, enumTypOsoby.Dieťa, New Date(CInt(IIf(Mesiac = 12, Rok + 1, Rok)), CInt(IIf(Mesiac = 12, 1, Mesiac + 1)), 1), New Date(Rok, Mesiac, 1)))
        lDietaKtoreMoznoUplatniť = lRodinaKdeDetiStudujuTrebaUplatniťPrednostneBonus.Count
        Dim lBonusA As Decimal
        Dim lBonusB As Decimal
        Dim lBonusBStudujuci As Decimal
        Dim lMaxMoznyBonus As Decimal = 0
        Dim lDanovyBonusMaxCiastkaVDanovomObdobi As Decimal = 0
        Dim lDanovyBonusZObmedzeniaCZDPercetom As Decimal = 0
        ' With no qualifying child, nothing is written and lBonus keeps the value passed in.
        If lDietaKtoreMoznoUplatniť > 0 Then
            lBonusA = 0
            lBonusB = 100
            lBonusBStudujuci = 50
            lDanovyBonusMaxCiastkaVDanovomObdobi = 0
            lDanovyBonusZObmedzeniaCZDPercetom = 0
            ' The bonus base is gross wage minus the employee's total insurance. Above
            ' CZDPreZnizovanieDB, both per-child amounts drop by one tenth of the excess, never
            ' below 0. Example: an excess of 300 lowers 100 to 70 and 50 to 20.
            lMzdyVypocet.VymeriavaciZakladPreDB = lMzdyVypocet.HrubaMzda - (PoistneZamestnanecSpolu(lMzdyVypocet))
            If lMzdyVypocet.VymeriavaciZakladPreDB > CZDPreZnizovanieDB Then
                lBonusB = 100 - (Math.Round((lMzdyVypocet.VymeriavaciZakladPreDB - CZDPreZnizovanieDB) / 10, 2, MidpointRounding.AwayFromZero))
                If lBonusB < 0 Then
                    lBonusB = 0
                End If
                lBonusBStudujuci = 50 - (Math.Round((lMzdyVypocet.VymeriavaciZakladPreDB - CZDPreZnizovanieDB) / 10, 2, MidpointRounding.AwayFromZero))
                If lBonusBStudujuci < 0 Then
                    lBonusBStudujuci = 0
                End If
            End If
            ' One calculation record is created per qualifying child and appended to the list for
            ' this relationship, which is created on first use. A child whose age equals
            ' PamCas_SprevadzanieClenaRodiny adds the full amount to the ceiling, and any other
            ' age adds the student amount.
            For Each lUplatnitDana As tPamRodina In lRodinaKdeDetiStudujuTrebaUplatniťPrednostneBonus
                Dim lPamRodinaVypocet As PamRodinaVypocet = DajNovyZaznamRodinaVypocet(lUplatnitDana, lPracPomer)
                Dim lVekDietata As Integer = DatoveFunkciePAM.DajVekDietata2025(lUplatnitDana.DatumNarodenia.Date, Rok, Mesiac)
                lPamRodinaVypocet.VekDietata = lVekDietata
                lPamRodinaVypocet.DanovyBonus = True
                If lVekDietata = PamCas_SprevadzanieClenaRodiny Then
                    lDanovyBonusMaxCiastkaVDanovomObdobi = lDanovyBonusMaxCiastkaVDanovomObdobi + lBonusB
                Else
                    lDanovyBonusMaxCiastkaVDanovomObdobi = lDanovyBonusMaxCiastkaVDanovomObdobi + lBonusBStudujuci
                End If
                If Not DictPamRodinaVypocet.ContainsKey(lPracPomer.Oid) Then
                    DictPamRodinaVypocet.Add(lPracPomer.Oid, New List(Of PamRodinaVypocet))
                End If
                DictPamRodinaVypocet(lPracPomer.Oid).Add(lPamRodinaVypocet)
                lPamRodinaVypocet = Nothing
            Next
            ' The second ceiling is a percentage of the bonus base chosen by the number of
            ' children. Counts of 6 and more use the six-child percentage, since the count is at
            ' least 1 here.
            Select Case lDietaKtoreMoznoUplatniť
                Case 1
                    lDanovyBonusZObmedzeniaCZDPercetom = Math.Round(lMzdyVypocet.VymeriavaciZakladPreDB * (PercentoNaDBPre1Dieta / 100), 2, MidpointRounding.AwayFromZero)
                Case 2
                    lDanovyBonusZObmedzeniaCZDPercetom = Math.Round(lMzdyVypocet.VymeriavaciZakladPreDB * (PercentoNaDBPre2Deti / 100), 2, MidpointRounding.AwayFromZero)
                Case 3
                    lDanovyBonusZObmedzeniaCZDPercetom = Math.Round(lMzdyVypocet.VymeriavaciZakladPreDB * (PercentoNaDBPre3Deti / 100), 2, MidpointRounding.AwayFromZero)
                Case 4
                    lDanovyBonusZObmedzeniaCZDPercetom = Math.Round(lMzdyVypocet.VymeriavaciZakladPreDB * (PercentoNaDBPre4Deti / 100), 2, MidpointRounding.AwayFromZero)
                Case 5
                    lDanovyBonusZObmedzeniaCZDPercetom = Math.Round(lMzdyVypocet.VymeriavaciZakladPreDB * (PercentoNaDBPre5Deti / 100), 2, MidpointRounding.AwayFromZero)
                Case Else
                    lDanovyBonusZObmedzeniaCZDPercetom = Math.Round(lMzdyVypocet.VymeriavaciZakladPreDB * (PercentoNaDBPre6Deti / 100), 2, MidpointRounding.AwayFromZero)
            End Select

            ' The bonus granted is the smaller of the per-child sum and the percentage ceiling;
            ' both are stored so the result can be traced.
            If lDanovyBonusMaxCiastkaVDanovomObdobi < lDanovyBonusZObmedzeniaCZDPercetom Then
                lMaxMoznyBonus = lDanovyBonusMaxCiastkaVDanovomObdobi
            Else
                lMaxMoznyBonus = lDanovyBonusZObmedzeniaCZDPercetom
            End If

            lBonus = lMaxMoznyBonus
            lMzdyVypocet.SposobVypoctuDB = enumSposobVypoctuDB.Nový
            lMzdyVypocet.PocetDetiPreDB = lDietaKtoreMoznoUplatniť
            lMzdyVypocet.NovyDBmaxCiastky = lDanovyBonusMaxCiastkaVDanovomObdobi
            lMzdyVypocet.NovyDBzCZD = lDanovyBonusZObmedzeniaCZDPercetom

        End If
    End Sub

End Class
End Namespace
