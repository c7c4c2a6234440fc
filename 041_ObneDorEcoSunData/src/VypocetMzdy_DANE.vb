' Computes the monthly income tax of one employment relation and writes the tax base, tax bonus
' and tax into the PamMzdyVypocet record. Dan first sums the month's taxable items from
' DictPamMzdyVypocetPolozky. It then subtracts the employee's health and social contributions, the
' non-taxable allowance and the exempt parts to get ZakladMesacnejDane. The tax is spread over the
' brackets given by lSadzbaDane and lLimityDane on top of lSumZakladDane, the base already taxed.
' That value is passed by reference, so successive calls continue in the brackets where the
' previous call stopped. Manual adjustments are read from tPamOdchylky by Odchylka code and summed
' into the results.
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data


Partial Public Class VypocetMzdy
    Implements IDisposable

    ''' <summary>
    ''' Results go into lMzdyVypocet, and lSumZakladDane grows by this month's base. When the
    ''' relation follows foreign legislation, only the two adjustment totals at the end are set.
    ''' </summary>
    Private Sub Dan(ByVal lPracPomer As tPamPracovnyPomer, ByRef lMzdyVypocet As PamMzdyVypocet, _
                    ByRef lSumZakladDane As Decimal, ByVal lSadzbaDane() As Decimal, ByVal lLimityDane() As Decimal)

        Dim Pom() As String
        Dim DanovyBonus As Decimal
        Dim PlatZdravPoistZamestnanec As Decimal
        Dim SutazBezDaneTr As Decimal
        ' Gross taxable income of the month. It stays 0 unless the relation has items in
        ' DictPamMzdyVypocetPolozky.
        Dim OPVDZ As Decimal

        OPVDZ = 0
        If Not lPracPomer.Parametre.PodlaZahrLegislativy Then

            If DictPamMzdyVypocetPolozky.ContainsKey(lPracPomer.Oid) Then
                Dim ZDPolozka = DictPamMzdyVypocetPolozky(lPracPomer.Oid)
                'Dan zo zdanovacich kodov
                Dim vsdpPolo As List(Of PamMzdyVypocetPolozky) = ZDPolozka.FindAll(Function(x As PamMzdyVypocetPolozky) x.Rok = Rok And x.Mesiac = Mesiac And x.MzdovaPolozka.ZakladDane And Not {"M2_8022", "M2_803", "M2_804", "M2_805", "M2_812"}.Contains(x.MzdovaPolozka.Kod) And x.MzdovaPolozka.ZnamienkoPaska = "+")
                OPVDZ = vsdpPolo.Sum(Function(c) c.Ciastka) + lMzdyVypocet.DDSZamestnavatel

                ' Employee contributions on BPD amounts, kept apart here and later added to the
                ' deductible contributions.
                SutazBezDaneTr = (lMzdyVypocet.SpOdvodBPDZamestnanec + lMzdyVypocet.IpOdvodBPDZamestnanec + lMzdyVypocet.PvnOdvodBPDZamestnanec + lMzdyVypocet.NpOdvodBPDZamestnanec + lMzdyVypocet.ZdravotnePoistenieBPDZamestnanec + lMzdyVypocet.OspOdvodBPDZamestnanec) 'sutaze

            End If
            Dim lMzdovePolozkyVypocet = DictPamMzdyVypocetPolozky(lPracPomer.Oid)
            ' An item matches when its code is a substring of this text. The filter is by month
            ' only, not by year.
            Dim PlatZdravPoistZamestnanecPom As List(Of PamMzdyVypocetPolozky) = lMzdovePolozkyVypocet.FindAll(Function(x As PamMzdyVypocetPolozky) "M829,M985".Contains(x.MzdovaPolozka.Kod) And x.Mesiac = Mesiac)
            Dim HodnotaProtyziaUmelciPredchMesiac As Decimal = 0
            Dim HodnotaProtyziaUmelciPredchMesiacSp As Decimal = 0
            If PlatZdravPoistZamestnanecPom.Count > 0 Then
                ' Each pass overwrites the value, so the loop leaves the amount of the last
                ' matching item, not a sum.
                For i As Integer = 0 To PlatZdravPoistZamestnanecPom.Count - 1
                    HodnotaProtyziaUmelciPredchMesiac = PlatZdravPoistZamestnanecPom(i).Ciastka
                Next
            End If
            ' A positive amount is converted back into the contributions it carried, so they can
            ' be subtracted from the deductible contributions below. Rates are percentages read
            ' from the insurer record valid on the first day of the application period for the
            ' insurer's state. For example, 333.33 at rate 2.5 gives 8.33325, rounded away from
            ' zero to 8.33.
            If HodnotaProtyziaUmelciPredchMesiac > 0 Then
                If rozsahZP = "1" Then
                    If lPracPomer.Zamestnanec.PamKmenParametre.ZdravotnaPoist IsNot Nothing Then
                        ' The empty Then branch covers employees in none of the five listed health
                        ' states, who fall through to the full employee rate. Any listed state
                        ' takes the reduced rate and jumps past the full-rate line.
                        If lPracPomer.Zamestnanec.PamKmenParametre.ZdravotnyStav <> enumZdravotnyStav.ZPS_Z_vlastne_rozhodnutie _
                        And lPracPomer.Zamestnanec.PamKmenParametre.ZdravotnyStav <> enumZdravotnyStav.ZPS_Invalida_ZdP_III _
                        And lPracPomer.Zamestnanec.PamKmenParametre.ZdravotnyStav <> enumZdravotnyStav.Invalidný_dôchodca _
                        And lPracPomer.Zamestnanec.PamKmenParametre.ZdravotnyStav <> enumZdravotnyStav.Poberam_invalidný_dôchodok _
                        And lPracPomer.Zamestnanec.PamKmenParametre.ZdravotnyStav <> enumZdravotnyStav.ZPS_Zdravotné_znížený_odvod Then

                        Else
                            HodnotaProtyziaUmelciPredchMesiacSp = Math.Round((HodnotaProtyziaUmelciPredchMesiac * CDec(CType(XpoEcoSunPlatnyOd.PlatnyZaznam(GetType(tZdravPoistovnaOdvody), EditUOW, New Date(CInt(AplikaciaData.ROT.AppRok.Rok), AplikaciaData.ROT.Obdobie, 1), CriteriaOperator.Parse(String.Format("{0}.{1}=?", "OdvodPreStat", "Oid"), lPracPomer.Zamestnanec.PamKmenParametre.ZdravotnaPoist.StatPoistovne.Oid), Nothing), tZdravPoistovnaOdvody).GetMemberValue("OdvodZamestnanecZnizeny"))) / 100, 2, MidpointRounding.AwayFromZero)
                            GoTo PokracujPoistPriSutazeb39
                        End If

                        HodnotaProtyziaUmelciPredchMesiacSp = Math.Round((HodnotaProtyziaUmelciPredchMesiac * CDec(CType(XpoEcoSunPlatnyOd.PlatnyZaznam(GetType(tZdravPoistovnaOdvody), EditUOW, New Date(CInt(AplikaciaData.ROT.AppRok.Rok), AplikaciaData.ROT.Obdobie, 1), CriteriaOperator.Parse(String.Format("{0}.{1}=?", "OdvodPreStat", "Oid"), lPracPomer.Zamestnanec.PamKmenParametre.ZdravotnaPoist.StatPoistovne.Oid), Nothing), tZdravPoistovnaOdvody).GetMemberValue("OdvodZamestnanec"))) / 100, 2, MidpointRounding.AwayFromZero)
PokracujPoistPriSutazeb39:

                    End If
                End If
                ' Position i of rozsahSP selects the member name Pom(i), and a "1" at that
                ' position adds that contribution.
                Pom = {"NpOdvodZamestnanec", "SpOdvodZamestnanec", "IpOdvodZamestnanec", "PvnOdvodZamestnanec"}
                For i As Integer = 0 To rozsahSP.Length - 1
                    If i = 5 Or i = 4 Or i = 6 Then Continue For 'preskocime EDS a IP DDS
                    If rozsahSP.Substring(i, 1) = "1" Then
                        If lPracPomer.Zamestnanec.SocPoistovna IsNot Nothing Then
                            ' Same health-state split as for health insurance. The listed states
                            ' read the member name with "Znizeny" appended and go on to the next
                            ' position.
                            If lPracPomer.Zamestnanec.PamKmenParametre.ZdravotnyStav <> enumZdravotnyStav.ZPS_Z_vlastne_rozhodnutie _
                        And lPracPomer.Zamestnanec.PamKmenParametre.ZdravotnyStav <> enumZdravotnyStav.ZPS_Invalida_ZdP_III _
                        And lPracPomer.Zamestnanec.PamKmenParametre.ZdravotnyStav <> enumZdravotnyStav.Invalidný_dôchodca _
                        And lPracPomer.Zamestnanec.PamKmenParametre.ZdravotnyStav <> enumZdravotnyStav.Poberam_invalidný_dôchodok _
                        And lPracPomer.Zamestnanec.PamKmenParametre.ZdravotnyStav <> enumZdravotnyStav.ZPS_Zdravotné_znížený_odvod Then

                            Else
                                HodnotaProtyziaUmelciPredchMesiacSp = HodnotaProtyziaUmelciPredchMesiacSp + Math.Round((HodnotaProtyziaUmelciPredchMesiac * CDec(CType(XpoEcoSunPlatnyOd.PlatnyZaznam(GetType(tSocPoistovnaOdvody), EditUOW, New Date(CInt(AplikaciaData.ROT.AppRok.Rok), AplikaciaData.ROT.Obdobie, 1), CriteriaOperator.Parse(String.Format("{0}.{1}=?", "OdvodPreStat", "Oid"), lPracPomer.Zamestnanec.SocPoistovna.StatPoistovne.Oid), Nothing), tSocPoistovnaOdvody).GetMemberValue(Pom(i) & "Znizeny"))) / 100, 2, MidpointRounding.AwayFromZero)
                                Continue For
                            End If
                            HodnotaProtyziaUmelciPredchMesiacSp = HodnotaProtyziaUmelciPredchMesiacSp + Math.Round((HodnotaProtyziaUmelciPredchMesiac * CDec(CType(XpoEcoSunPlatnyOd.PlatnyZaznam(GetType(tSocPoistovnaOdvody), EditUOW, New Date(CInt(AplikaciaData.ROT.AppRok.Rok), AplikaciaData.ROT.Obdobie, 1), CriteriaOperator.Parse(String.Format("{0}.{1}=?", "OdvodPreStat", "Oid"), lPracPomer.Zamestnanec.SocPoistovna.StatPoistovne.Oid), Nothing), tSocPoistovnaOdvody).GetMemberValue(Pom(i)))) / 100, 2, MidpointRounding.AwayFromZero)

                        End If

                    End If
                Next
            End If


            ' Employee health and social contributions of the month, which reduce the tax base.
            PlatZdravPoistZamestnanec = lMzdyVypocet.ZdravotnePoistenieZamestnanec + lMzdyVypocet.DopocetDoMinPreZPZnec + lMzdyVypocet.NpOdvodZamestnanec + lMzdyVypocet.SpOdvodZamestnanec + lMzdyVypocet.OspOdvodZamestnanec + lMzdyVypocet.IpOdvodZamestnanec + lMzdyVypocet.PvnOdvodZamestnanec

            If HodnotaProtyziaUmelciPredchMesiacSp <> 0 Then
                PlatZdravPoistZamestnanec = PlatZdravPoistZamestnanec - HodnotaProtyziaUmelciPredchMesiacSp

            End If

            ' With a dividend health base, the sum above is replaced rather than added to, so the
            ' subtraction just made is discarded as well.
            If lMzdyVypocet.VymeriavaciZakladZPDividendy > 0 Then
                PlatZdravPoistZamestnanec = PoistneKtoreZnizujeZakladDane + lPreplZdravPoistZamesnanecDiv
            End If

            ' BPD contributions and premiums refunded from earlier years are added whichever
            ' branch was taken.
            PlatZdravPoistZamestnanec = PlatZdravPoistZamestnanec + (SutazBezDaneTr + lMzdyVypocet.VratenePoistneZPredchRokovZamestnanec)

            DanovyBonus = 0

            With lPracPomer.Parametre

                ' Reset on each call. It is set only when the relation claims the allowance and
                ' OdvodyNepravidelnyPrijem is not 7.
                NezdanitelnaSumaNaDanovnika = 0

                If .UplatnitNezdanitelneMinimum And lMzdyVypocet.OdvodyNepravidelnyPrijem <> 7 Then

                    Dim NCZD_od As Integer = 0

                    If Not String.IsNullOrEmpty(lPracPomer.NczdPlatiOd) Then NCZD_od = ExtensionsString.ToInteger(lPracPomer.NczdPlatiOd)

                    Dim NCZD_do As Integer = 0

                    If Not String.IsNullOrEmpty(lPracPomer.NczdPlatiDo) Then NCZD_do = ExtensionsString.ToInteger(lPracPomer.NczdPlatiDo)

                    ' NczdPlatiOd and NczdPlatiDo are compared with ObdobieRokMesiac as year-month
                    ' numbers; both bounds are inclusive and a zero bound is open. For example, a
                    ' start of 202301 with no end applies in 202305, but a start of 202306 does
                    ' not. With neither bound set, the allowance always applies.
                    If NCZD_od <> 0 And NCZD_do <> 0 Then
                        'Dec 18, 2013 - doplneny pracovny pomer, kedy NCZD sa uplatnuje podla zmluvy
                        If EditUOW.AplikaciaDataEcoSun.ROT.ObdobieRokMesiac >= NCZD_od And EditUOW.AplikaciaDataEcoSun.ROT.ObdobieRokMesiac <= NCZD_do Then NezdanitelnaSumaNaDanovnika = PamNastaveniaGlobal.OdpocitatelneMinimum

                    ElseIf NCZD_od <> 0 And NCZD_do = 0 Then
                        'Dec 18, 2013 - doplneny pracovny pomer, kedy NCZD sa uplatnuje podla zmluvy
                        If EditUOW.AplikaciaDataEcoSun.ROT.ObdobieRokMesiac >= NCZD_od Then NezdanitelnaSumaNaDanovnika = PamNastaveniaGlobal.OdpocitatelneMinimum

                    ElseIf NCZD_od = 0 And NCZD_do <> 0 Then
                        'Dec 18, 2013 - doplneny pracovny pomer, kedy NCZD sa uplatnuje podla zmluvy
                        If EditUOW.AplikaciaDataEcoSun.ROT.ObdobieRokMesiac <= NCZD_do Then NezdanitelnaSumaNaDanovnika = PamNastaveniaGlobal.OdpocitatelneMinimum
                    Else
                        NezdanitelnaSumaNaDanovnika = PamNastaveniaGlobal.OdpocitatelneMinimum

                    End If

                End If

                ' This only writes a warning; the allowance is kept for an old-age pensioner.
                Select Case lPracPomer.Zamestnanec.PamKmenParametre.ZdravotnyStav
                    Case enumZdravotnyStav.Starobný_dôchodca
                        If NezdanitelnaSumaNaDanovnika > 0 Then
                            ZapisOznameniaPriVypocte(lPracPomer, Rok, Mesiac, "Pozor, starobný dôchodca uplatňuje NČZD!", False, "")
                        End If
                End Select

                ' odobrat NCZD v pripade ukoncenia pracovne pomeru
                If lPracPomer.Koniec IsNot Nothing AndAlso lPracPomer.Koniec < New Date(Rok, Mesiac, 1) Then
                    ' A relation that ended before the first day of the month also has
                    ' UplatnitNezdanitelneMinimum cleared on its parameters, so the change
                    ' outlasts this call.
                    ZapisOznameniaPriVypocte(lPracPomer, Rok, Mesiac, "Zrušenie uplatnenia NČZD na pracovnom pomere!", False, "")
                    lPracPomer.Parametre.UplatnitNezdanitelneMinimum = False
                    NezdanitelnaSumaNaDanovnika = 0
                End If


                ' Income coded M2_903 is non-taxable and is taken off the taxable income below.
                Dim ZDPolozka = DictPamMzdyVypocetPolozky(lPracPomer.Oid)
                Dim vsdpPolo2 As List(Of PamMzdyVypocetPolozky) = ZDPolozka.FindAll(Function(x As PamMzdyVypocetPolozky) x.Rok = Rok And x.Mesiac = Mesiac And x.MzdovaPolozka.Kod = "M2_903")
                Dim nezdanPrijem As Decimal = vsdpPolo2.Sum(Function(c) c.Ciastka)

                '***************************************
                '    DANOVY BONUS
                '***************************************
                If .UplatnitBonus Then
                    ' Years after 2024 use the 2025 rules, 2023 and 2024 use the 2023 rules, and
                    ' earlier years use the old routine. Each routine receives DanovyBonus, which
                    ' starts at 0.
                    Select Case Rok
                        Case Is > 2024
                            DanovyBonusOdRoku2025(lPracPomer, lMzdyVypocet, DanovyBonus)
                        Case Is > 2022
                            DanovyBonusOdRoku2023(lPracPomer, lMzdyVypocet, DanovyBonus)
                        Case Else
                            DanovyBonusDoRoku2022(lPracPomer, lMzdyVypocet, DanovyBonus)
                    End Select
                End If

                'oslobodene od dane z 13. a 14. platu
                Dim OslobodeneZP13Plat13a14Mesacna = CDec(0)
                ' Computed only when a 13th or 14th salary exemption exists; otherwise 0 is added
                ' to the base.
                If lMzdyVypocet.OslobodeneZP13Plat + lMzdyVypocet.OslobodeneZP14Plat <> 0 Then
                    OslobodeneZP13Plat13a14Mesacna = VypocitajOdvodyOslobodenia13a14Plat(lPracPomer, lMzdyVypocet)
                End If


                ' After this subtraction, OPVDZ is both the stored assessment base and the
                ' starting point of the monthly base.
                OPVDZ = OPVDZ - nezdanPrijem

                lMzdyVypocet.VymeriavaciZakladDane = OPVDZ


                '*************************************************
                ' Kratenie NCZD
                '*************************************************
                If NezdanitelnaSumaNaDanovnika > 0 AndAlso lPracPomer.Parametre.KratenieNCZD Then
                    ' Annualised base for reducing the allowance: this month's income less the
                    ' listed employee contributions, including dividend and BPD ones, times 12.
                    ' For example, 2000 income with 268 contributions passes 20784. Years before
                    ' 2023 match no case and keep the full allowance.
                    Dim RocnyZC As Decimal = OPVDZ - (lMzdyVypocet.ZdravotnePoistenieZamestnanec + lMzdyVypocet.ZdravotnePoistenieZamestnanecDividendy + lMzdyVypocet.NpOdvodZamestnanec + lMzdyVypocet.SpOdvodZamestnanec + lMzdyVypocet.OspOdvodZamestnanec + lMzdyVypocet.IpOdvodZamestnanec + lMzdyVypocet.PvnOdvodZamestnanec + lMzdyVypocet.VratenePoistneZPredchRokovZamestnanec + lMzdyVypocet.ZdravotnePoistenieBPDZamestnanec + lMzdyVypocet.NpOdvodBPDZamestnanec + lMzdyVypocet.SpOdvodBPDZamestnanec + lMzdyVypocet.OspOdvodBPDZamestnanec + lMzdyVypocet.IpOdvodBPDZamestnanec + lMzdyVypocet.PvnOdvodBPDZamestnanec + lMzdyVypocet.DopocetDoMinPreZPZnec)

                    DatoveFunkciePAM.NastavKonstantyNCZD(Rok)

                    Select Case Rok
                        Case Is >= 2026
                            NezdanitelnaSumaNaDanovnika = DatoveFunkciePAM.VypocetOdpocitatelnejPolozkyOd2026(Nothing, PamNastaveniaGlobal.OdpocitatelneMinimum, RocnyZC * 12)
                        Case Is >= 2023
                            NezdanitelnaSumaNaDanovnika = DatoveFunkciePAM.VypocetOdpocitatelnejPolozkyOd2023(Nothing, PamNastaveniaGlobal.OdpocitatelneMinimum, RocnyZC * 12)
                    End Select
                End If

                ' Monthly base: income less deductible contributions and the allowance, plus the
                ' exemption contributions computed above.
                lMzdyVypocet.ZakladMesacnejDane = OPVDZ - PlatZdravPoistZamestnanec - NezdanitelnaSumaNaDanovnika + OslobodeneZP13Plat13a14Mesacna

                lMzdyVypocet.ZakladMesacnejDane = lMzdyVypocet.ZakladMesacnejDane + lMzdyVypocet.ZamesSutazZdanena

                ' Amounts on M9829 items reduce the base further.
                Dim ZD_dokumenty As List(Of PamMzdyVypocetPolozky) = DictPamMzdyVypocetPolozky(lPracPomer.Oid).FindAll(Function(x As PamMzdyVypocetPolozky) x.Rok = Rok And x.Mesiac = Mesiac And x.MzdovaPolozka.Kod = "M9829")
                Dim MesacneVynalozeneDION_PracKatKod905 As Decimal
                MesacneVynalozeneDION_PracKatKod905 = ZD_dokumenty.Sum(Function(c) c.Ciastka) 'predpokladame ze to moze byt nanajviac na 1 dokument (viz vstupna kontrola)

                If MesacneVynalozeneDION_PracKatKod905 <> 0 Then
                    lMzdyVypocet.ZakladMesacnejDane = lMzdyVypocet.ZakladMesacnejDane - MesacneVynalozeneDION_PracKatKod905

                End If

                ' From 2019 both exempt 13th and 14th salary parts leave the base, in 2018 only
                ' the 14th, and before 2018 neither.
                Select Case Rok
                    Case Is >= 2019
                        lMzdyVypocet.ZakladMesacnejDane = lMzdyVypocet.ZakladMesacnejDane - lMzdyVypocet.OslobodeneZP13Plat
                        lMzdyVypocet.ZakladMesacnejDane = lMzdyVypocet.ZakladMesacnejDane - lMzdyVypocet.OslobodeneZP14Plat
                    Case 2018
                        lMzdyVypocet.ZakladMesacnejDane = lMzdyVypocet.ZakladMesacnejDane - lMzdyVypocet.OslobodeneZP14Plat
                End Select

                ' Manual bonus adjustments under code 2123 for this relation and month are added
                ' before the bonus is stored. The filter has no year.
                DanovyBonus += CDec(EditUOW.Evaluate( _
                                                GetType(tPamOdchylky), _
                                                CriteriaOperator.Parse("Sum(Hodnota1)"), _
                                                CriteriaOperator.Parse(String.Format("{0}.{1}=? And {2}=? And {3}.{4}=?", "PracPomer", "Oid", "Mesiac", "Odchylka", "Kod"), lPracPomer.Oid, Mesiac, "2123")))
                lMzdyVypocet.DanovyBonus = DanovyBonus


                Dim ZZDane(lSadzbaDane.Length - 1) As Decimal
                Dim ZZDaneOstatne As Decimal


                ' Cumulative base: what earlier calls already taxed plus this month.
                ZZDaneOstatne = lSumZakladDane + lMzdyVypocet.ZakladMesacnejDane


                ' For a trainer, OOP_trener comes off the cumulative base, which is not allowed
                ' below zero.
                If lPracPomer.TrenerRFO Then
                    If OOP_trener > 0 Then
                        ZZDaneOstatne = ZZDaneOstatne - OOP_trener
                        If ZZDaneOstatne < 0 Then ZZDaneOstatne = 0
                    End If
                End If
                ' Limits are bracket widths, not thresholds. Each bracket is filled up to its
                ' width and the remainder moves on; the first bracket that holds the rest ends the
                ' loop, and later brackets stay 0. For example, widths of 3000 and a large second
                ' one with a cumulative base of 3500 give 3000 and 500.
                For i As Int16 = 0 To lSadzbaDane.Length - 1
                    If ZZDaneOstatne > lLimityDane(i) Then
                        ZZDaneOstatne -= lLimityDane(i)
                        ZZDane(i) = lLimityDane(i)
                    Else
                        ZZDane(i) = ZZDaneOstatne
                        Exit For
                    End If
                Next

                ' The part already taxed is then removed from the lowest brackets upward, leaving
                ' only this month's share in each, and each share is taxed at its rate in percent.
                ' Continuing the example with 2800 taxed before: 200 and 500 remain, and at 19 and
                ' 25 percent the tax is 38 + 125 = 163.
                ZZDaneOstatne = lSumZakladDane
                lSumZakladDane = lSumZakladDane + lMzdyVypocet.ZakladMesacnejDane
                For i As Int16 = 0 To lSadzbaDane.Length - 1
                    If ZZDaneOstatne > ZZDane(i) Then
                        ZZDaneOstatne = ZZDaneOstatne - ZZDane(i)
                        ZZDane(i) = 0
                    Else
                        ZZDane(i) = ZZDane(i) - ZZDaneOstatne
                        ZZDaneOstatne = 0
                    End If
                    ' Adds to whatever lMzdyVypocet.Dan already held on entry.
                    lMzdyVypocet.Dan += (ZZDane(i) * lSadzbaDane(i)) / 100
                Next
                ' From period 202005 the tax is rounded half away from zero to cents; earlier
                ' periods cut it down to cents with Int. For example, 163.456 becomes 163.46 under
                ' the first rule and 163.45 under the second.
                If EditUOW.AplikaciaData.ROT.ObdobieRokMesiac >= 202005 Then
                    lMzdyVypocet.Dan = Math.Round(lMzdyVypocet.Dan, 2, MidpointRounding.AwayFromZero)
                Else
                    lMzdyVypocet.Dan = Int(lMzdyVypocet.Dan * 100) / 100

                End If

                ' Manual tax adjustments under code 123 are added after rounding, so they are not
                ' rounded.
                lMzdyVypocet.Dan += CDec(EditUOW.Evaluate( _
                                                    GetType(tPamOdchylky), _
                                                    CriteriaOperator.Parse("Sum(Hodnota1)"), _
                                                    CriteriaOperator.Parse(String.Format("{0}.{1}=? And {2}=? And {3}.{4}=?", "PracPomer", "Oid", "Mesiac", "Odchylka", "Kod"), lPracPomer.Oid, Mesiac, "123")))


            End With
        End If


        ' These two totals are also set for relations under foreign legislation. Code 8123 gives
        ' the correction for earlier periods and code 3123 the tax of another state, each summed
        ' by relation and month.
        lMzdyVypocet.DanOpravaMinObdobia = CDec(EditUOW.Evaluate( _
                            GetType(tPamOdchylky), _
                            CriteriaOperator.Parse("Sum(Hodnota1)"), _
                            CriteriaOperator.Parse(String.Format("{0}.{1}=? And {2}=? And {3}.{4}=?", "PracPomer", "Oid", "Mesiac", "Odchylka", "Kod"), lPracPomer.Oid, Mesiac, "8123")))

        lMzdyVypocet.DanInyStat = CDec(EditUOW.Evaluate( _
                            GetType(tPamOdchylky), _
                            CriteriaOperator.Parse("Sum(Hodnota1)"), _
                            CriteriaOperator.Parse(String.Format("{0}.{1}=? And {2}=? And {3}.{4}=?", "PracPomer", "Oid", "Mesiac", "Odchylka", "Kod"), lPracPomer.Oid, Mesiac, "3123")))


    End Sub




End Class
