' Computes, from the net wage already stored in RetMaxZrazky.CistaMzdaSpolu, the Vyzivne,
' PrednostnaPohladavka and NeprednostnaPohladavka amounts for one employee and month, writing them
' back into the same ByRef structure. Both methods first look up the tPamZrazkyKonstanty and
' tZivotneMinimum records valid on the first day of in_mesiac in the class-level Rok, through the
' shared EditUOW. They then count the employee's tPamRodina dependents, subtract protected
' amounts, and split the remainder into thirds around a threshold. MaxSumaZrazky2022 derives the
' per-dependent amounts from the obligor's share of the minimum, whereas MaxSumaZrazky takes them
' straight from the minimum. The caller must set CistaMzdaSpolu before calling either method.
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Base

Partial Public Class VypocetMzdy
    Implements IDisposable

    ''' <summary>
    ''' Used in this file only as the TypOsoby filter value whose matching dependents are counted
    ''' into PocetVyzivovanychDetiTPP.
    ''' </summary>
    Private Const PamCas_RiadnaDovolenka As Integer = 10
    ''' <summary>
    ''' Used in this file only as the exclusive upper bound of the month check, so the accepted
    ''' months are 1 to 12.
    ''' </summary>
    Private Const PamCas_PVodboryAzamestnaneckaRada As Integer = 13
    ''' <summary>
    ''' Used in this file only as the TypOsoby filter value whose matching dependents are counted
    ''' into PocetVyzivovanychDeti.
    ''' </summary>
    Private Const PamCas_NariadeneVolno60PercZamestnavatelom As Integer = 20

    ''' <summary>
    ''' Reads CistaMzdaSpolu from RetMaxZrazky and overwrites its five result fields;
    ''' NeprednostnaPohladavka1 doubles as a status code: -3 for a month outside 1..12, -1 when the
    ''' minimum is zero, and 0 for a zero wage.
    ''' </summary>
    Private Sub MaxSumaZrazky2022(ByRef RetMaxZrazky As MaxZrazky, in_zamestnanec As tPamKmen, in_mesiac As Integer)
        ' These percentage defaults apply only when no tPamZrazkyKonstanty record is valid for the
        ' month; otherwise the stored values replace them all.
        Dim BeznaNepostihCiastkaPovinny As Decimal = 60.00
        Dim BeznaNepostihCiastkaManzelka As Decimal = 25.00
        Dim BeznaNepostihCiastkaDeti As Decimal = 25.00
        Dim VyzivneNepostihCiastkaPovinny As Decimal = 70.00
        Dim VyzivneNepostihCiastkaManzelka As Decimal = 70.00
        Dim VyzivneNepostihCiastkaDeti As Decimal = 70.00

        Dim DochodcaNepostihCiastkaPovinny As Decimal = 100.00
        Dim DochodcaNepostihCiastkaManzelka As Decimal = 50.00
        Dim DochodcaNepostihCiastkaDeti As Decimal = 50.00

        Dim NasobokZivotnehoMinima As Decimal = 1.5

        ' -1 survives only when the method returns early at the zero-minimum check; every full run
        ' overwrites it.
        RetMaxZrazky.NeprednostnaPohladavka1 = -1
        RetMaxZrazky.PrednostnaPohladavka1 = 0
        RetMaxZrazky.Vyzivne1 = 0
        RetMaxZrazky.PrednostnaPohladavka2 = 0
        RetMaxZrazky.Vyzivne2 = 0

        ' The range test rejects 0, 13 and anything beyond, leaving the other four outputs at the
        ' 0 set just above.
        If IsNothing(in_mesiac) Or ((Not IsNothing(in_mesiac) AndAlso in_mesiac > 0) And in_mesiac < PamCas_PVodboryAzamestnaneckaRada) = False Then
            RetMaxZrazky.NeprednostnaPohladavka1 = -3
            Return
        End If

        ' Both lookups use the first day of the month, so a record that becomes valid mid-month is
        ' not applied until the following month.
        Dim tmpZrazkyKonstanty As tPamZrazkyKonstanty = CType(XpoEcoSunPlatnyOd.PlatnyZaznam(GetType(tPamZrazkyKonstanty), EditUOW, New Date(Rok, in_mesiac, 1), Nothing, Nothing), tPamZrazkyKonstanty)
        If Not IsNothing(tmpZrazkyKonstanty) Then
            BeznaNepostihCiastkaPovinny = tmpZrazkyKonstanty.BeznaNepostihCiastkaPovinny
            BeznaNepostihCiastkaManzelka = tmpZrazkyKonstanty.BeznaNepostihCiastkaManzelka
            BeznaNepostihCiastkaDeti = tmpZrazkyKonstanty.BeznaNepostihCiastkaDeti

            VyzivneNepostihCiastkaPovinny = tmpZrazkyKonstanty.VyzivneNepostihCiastkaPovinny
            VyzivneNepostihCiastkaManzelka = tmpZrazkyKonstanty.VyzivneNepostihCiastkaManzelka
            VyzivneNepostihCiastkaDeti = tmpZrazkyKonstanty.VyzivneNepostihCiastkaDeti

            DochodcaNepostihCiastkaPovinny = tmpZrazkyKonstanty.DochodcaNepostihCiastkaPovinny
            DochodcaNepostihCiastkaManzelka = tmpZrazkyKonstanty.DochodcaNepostihCiastkaManzelka
            DochodcaNepostihCiastkaDeti = tmpZrazkyKonstanty.DochodcaNepostihCiastkaDeti

            NasobokZivotnehoMinima = tmpZrazkyKonstanty.NasobokZivotnehoMinima
        End If

        ' A zero wage returns before any lookup of the minimum, so all five outputs end as 0.
        If RetMaxZrazky.CistaMzdaSpolu = 0 Then
            RetMaxZrazky.NeprednostnaPohladavka1 = 0
            Return
        End If

        'ziskaj zivotne minimum
        Dim ZivotneMinimum As Decimal = CType(XpoEcoSunPlatnyOd.PlatnyZaznam(GetType(tZivotneMinimum), EditUOW, New Date(Rok, in_mesiac, 1), Nothing, Nothing), tZivotneMinimum).Ciastka
        ' Returning here keeps the -1 status in NeprednostnaPohladavka1 and zeros in the other
        ' outputs.
        If ZivotneMinimum = 0 Then
            Return
        End If

        'Zacokne vypocet zrazok podla
        Dim BeznaNepostihCiastkaPovinnyZivotneMinimum As Decimal = Math.Floor((ZivotneMinimum * BeznaNepostihCiastkaPovinny / 100 * 100)) / 100
        Dim ZivotneMinimumPlat As Decimal = ZivotneMinimum
        ' In this version the spouse, child and retiree amounts are percentages of the 120.00
        ' base, not of the minimum: 25 % gives 30.00 and 50 % gives 60.00.
        Dim BeznaNepostihCiastkaManzelkaZivotneMinimum As Decimal = Math.Floor((BeznaNepostihCiastkaPovinnyZivotneMinimum * BeznaNepostihCiastkaManzelka / 100 * 100)) / 100
        Dim BeznaNepostihCiastkaDetiZivotneMinimum As Decimal = Math.Floor((BeznaNepostihCiastkaPovinnyZivotneMinimum * BeznaNepostihCiastkaDeti / 100 * 100)) / 100
        Dim DochodcaNepostihCiastkaManzelkaZivotneMinimum As Decimal = Math.Floor((BeznaNepostihCiastkaPovinnyZivotneMinimum * DochodcaNepostihCiastkaManzelka / 100 * 100)) / 100
        Dim DochodcaNepostihCiastkaDetiZivotneMinimum As Decimal = Math.Floor((BeznaNepostihCiastkaPovinnyZivotneMinimum * DochodcaNepostihCiastkaDeti / 100 * 100)) / 100

        ' The Plat variants take the same percentages directly of the minimum (25 % of 200.00 is
        ' 50.00, 50 % is 100.00) and feed only PrednostnaPohladavka1.
        Dim BeznaNepostihCiastkaManzelkaPlat As Decimal = Math.Floor((ZivotneMinimum * BeznaNepostihCiastkaManzelka / 100 * 100)) / 100
        Dim BeznaNepostihCiastkaDetiPlat As Decimal = Math.Floor((ZivotneMinimum * BeznaNepostihCiastkaDeti / 100 * 100)) / 100
        Dim DochodcaNepostihCiastkaManzelkaPlat As Decimal = Math.Floor((ZivotneMinimum * DochodcaNepostihCiastkaManzelka / 100 * 100)) / 100
        Dim DochodcaNepostihCiastkaDetiPlat As Decimal = Math.Floor((ZivotneMinimum * DochodcaNepostihCiastkaDeti / 100 * 100)) / 100

        ' Sum(1) counts matching rows; the count for TypOsoby 10 is later paired with the Deti
        ' percentages, and the count for TypOsoby 20 with the Manzelka percentages.
        Dim PocetVyzivovanychDetiTPP As Integer = CInt(EditUOW.Evaluate(GetType(tPamRodina), CriteriaOperator.Parse("Sum(1)"), CriteriaOperator.Parse(String.Format("{0}=? And {1}=? And {2}=?", "VyzivovanaOsoba", "TypOsoby", "PamKmen"), True, PamCas_RiadnaDovolenka, in_zamestnanec.Oid)))
        Dim PocetVyzivovanychDeti As Integer = CInt(EditUOW.Evaluate(GetType(tPamRodina), CriteriaOperator.Parse("Sum(1)"), CriteriaOperator.Parse(String.Format("{0}=? And {1}=? And {2}=?", "VyzivovanaOsoba", "TypOsoby", "PamKmen"), True, PamCas_NariadeneVolno60PercZamestnavatelom, in_zamestnanec.Oid)))

        ' The threshold for the thirds split: 200.00 * 1.5 = 300.00.
        Dim NasobokZivotnehoMinimaPlat As Decimal = Math.Round(ZivotneMinimum * NasobokZivotnehoMinima, 2, MidpointRounding.AwayFromZero)

        ' This goes through Double and then floors to cents; with minimum 200.00 and 70 %, 200 *
        ' 0.6 * 0.7 = 84.00 is subtracted from the wage.
        RetMaxZrazky.Vyzivne1 = CDbl(RetMaxZrazky.CistaMzdaSpolu) - (Math.Floor(CDbl(ZivotneMinimum) * 0.6 * VyzivneNepostihCiastkaPovinny / 100 * 100) / 100)
        ' Each dependent reduces the base by 50 % of the minimum for retirees and by 25 %
        ' otherwise, scaled by the Vyzivne percentage: 70.00 or 35.00 each at minimum 200.00 and
        ' 70 %.
        If in_zamestnanec.PamKmenParametre.DochodcaZrazky Then
            RetMaxZrazky.Vyzivne1 -= CDec(Math.Round(CDbl(ZivotneMinimum) * 0.5 * VyzivneNepostihCiastkaManzelka / 100, 2, MidpointRounding.AwayFromZero) * PocetVyzivovanychDeti)
            RetMaxZrazky.Vyzivne1 -= CDec(Math.Round(CDbl(ZivotneMinimum) * 0.5 * VyzivneNepostihCiastkaDeti / 100, 2, MidpointRounding.AwayFromZero) * PocetVyzivovanychDetiTPP)
        Else
            RetMaxZrazky.Vyzivne1 -= CDec(Math.Round(CDbl(ZivotneMinimum) * 0.25 * VyzivneNepostihCiastkaManzelka / 100, 2, MidpointRounding.AwayFromZero) * PocetVyzivovanychDeti)
            RetMaxZrazky.Vyzivne1 -= CDec(Math.Round(CDbl(ZivotneMinimum) * 0.25 * VyzivneNepostihCiastkaDeti / 100, 2, MidpointRounding.AwayFromZero) * PocetVyzivovanychDetiTPP)
        End If

        ' Truncates so the value is three times a whole-cent third: 916.00 becomes 305.33 * 3 =
        ' 915.99.
        RetMaxZrazky.Vyzivne1 = Math.Floor((RetMaxZrazky.Vyzivne1 / 3) * 100) / 100 * 3
        ' Below the threshold, a third of the amount goes to each output; at or above it, Vyzivne2
        ' gets a third of the threshold and Vyzivne1 gets that third plus everything above the
        ' threshold: 915.99 gives 100.00 and 100.00 + 615.99 = 715.99.
        If RetMaxZrazky.Vyzivne1 < NasobokZivotnehoMinimaPlat Then
            RetMaxZrazky.Vyzivne1 /= 3
            RetMaxZrazky.Vyzivne2 = RetMaxZrazky.Vyzivne1
        Else
            RetMaxZrazky.Vyzivne2 = Math.Floor((NasobokZivotnehoMinimaPlat / 3) * 100) / 100

            RetMaxZrazky.Vyzivne1 = Math.Floor((NasobokZivotnehoMinimaPlat / 3) * 100) / 100 + RetMaxZrazky.Vyzivne1 - NasobokZivotnehoMinimaPlat
        End If

        ' A wage below the protected amounts makes the subtraction negative, so both results are
        ' floored at zero.
        If RetMaxZrazky.Vyzivne1 < 0 Then RetMaxZrazky.Vyzivne1 = 0
        If RetMaxZrazky.Vyzivne2 < 0 Then RetMaxZrazky.Vyzivne2 = 0

        If in_zamestnanec.PamKmenParametre.DochodcaZrazky Then
            BeznaNepostihCiastkaPovinny = DochodcaNepostihCiastkaPovinny
            BeznaNepostihCiastkaManzelka = DochodcaNepostihCiastkaManzelka
            BeznaNepostihCiastkaDeti = DochodcaNepostihCiastkaDeti
        End If

        ' Protected amount for dependents at the obligor-base rates: at minimum 200.00 it is 60.00
        ' per dependent for retirees and 30.00 otherwise.
        Dim BeznaNepostihCiastkaPlat As Decimal
        If in_zamestnanec.PamKmenParametre.DochodcaZrazky Then
            BeznaNepostihCiastkaPlat = DochodcaNepostihCiastkaManzelkaZivotneMinimum * PocetVyzivovanychDeti
            BeznaNepostihCiastkaPlat += DochodcaNepostihCiastkaDetiZivotneMinimum * PocetVyzivovanychDetiTPP
        Else
            BeznaNepostihCiastkaPlat = BeznaNepostihCiastkaManzelkaZivotneMinimum * PocetVyzivovanychDeti
            BeznaNepostihCiastkaPlat += BeznaNepostihCiastkaDetiZivotneMinimum * PocetVyzivovanychDetiTPP
        End If

        'Existencne minmum 3x

        Dim ExistencneMinimumPlat As Decimal = Math.Round(BeznaNepostihCiastkaPovinnyZivotneMinimum * 3, 2, MidpointRounding.AwayFromZero)

        ' The wage after dependents decides the formula below, compared against three times the
        ' 120.00 base (360.00).
        Dim RozdielCistaMzdaĆEM As Decimal = RetMaxZrazky.CistaMzdaSpolu - BeznaNepostihCiastkaPlat

        ' Example without dependents and a wage of 300.00: 300.00 < 360.00, so the result is
        ' (300.00 - 120.00) / 3 = 60.00.
        If ExistencneMinimumPlat > RozdielCistaMzdaĆEM Then
            'Max. zraz. = čistá mzda - ECSM - (2. mzd. čist. - ECSM) : 3 + 1. mzd. čiast. - ECSM
            RetMaxZrazky.NeprednostnaPohladavka1 = (RetMaxZrazky.CistaMzdaSpolu - BeznaNepostihCiastkaPovinnyZivotneMinimum) - BeznaNepostihCiastkaPlat
            RetMaxZrazky.NeprednostnaPohladavka1 = Math.Floor((RetMaxZrazky.NeprednostnaPohladavka1 / 3) * 100) / 100
        Else
            'Čistá mzda - MELVAVEL - ECSM -RECM - 2 x RECSM - 3. mzd. čist. EC - ECSM
            Dim Zraz = Math.Floor(((ExistencneMinimumPlat - BeznaNepostihCiastkaPovinnyZivotneMinimum) / 3) * 100) / 100
            ' Example without dependents and a wage of 1000.00: Zraz = (360.00 - 120.00) / 3 =
            ' 80.00, the remainder is (1000.00 - 360.00) / 3 = 213.33, and the total is 293.33.
            Dim ZostatokZazrazky = Math.Floor((((RetMaxZrazky.CistaMzdaSpolu - ExistencneMinimumPlat) - BeznaNepostihCiastkaPlat) / 3) * 100) / 100
            RetMaxZrazky.NeprednostnaPohladavka1 = Zraz + ZostatokZazrazky
        End If

        ' The starting amount is wage minus the full minimum minus the Plat per-dependent amounts;
        ' for 1000.00 with no dependents, that is 800.00.
        RetMaxZrazky.PrednostnaPohladavka1 = RetMaxZrazky.CistaMzdaSpolu - ZivotneMinimumPlat
        If in_zamestnanec.PamKmenParametre.DochodcaZrazky Then
            RetMaxZrazky.PrednostnaPohladavka1 -= (DochodcaNepostihCiastkaManzelkaPlat * PocetVyzivovanychDeti)
            RetMaxZrazky.PrednostnaPohladavka1 -= (DochodcaNepostihCiastkaDetiPlat * PocetVyzivovanychDetiTPP)
        Else
            RetMaxZrazky.PrednostnaPohladavka1 -= (BeznaNepostihCiastkaManzelkaPlat * PocetVyzivovanychDeti)
            RetMaxZrazky.PrednostnaPohladavka1 -= (BeznaNepostihCiastkaDetiPlat * PocetVyzivovanychDetiTPP)
        End If
        ' As with Vyzivne1: 800.00 is truncated to 266.66 * 3 = 799.98, which is at least 300.00,
        ' so PrednostnaPohladavka2 = 100.00 and PrednostnaPohladavka1 = 100.00 + 499.98 = 599.98.
        RetMaxZrazky.PrednostnaPohladavka1 = Math.Floor((RetMaxZrazky.PrednostnaPohladavka1 / 3) * 100) / 100 * 3

        If RetMaxZrazky.PrednostnaPohladavka1 < NasobokZivotnehoMinimaPlat Then
            RetMaxZrazky.PrednostnaPohladavka1 /= 3
            RetMaxZrazky.PrednostnaPohladavka2 = RetMaxZrazky.PrednostnaPohladavka1
        Else
            RetMaxZrazky.PrednostnaPohladavka2 = Math.Floor((NasobokZivotnehoMinimaPlat / 3) * 100) / 100

            RetMaxZrazky.PrednostnaPohladavka1 = Math.Floor((NasobokZivotnehoMinimaPlat / 3) * 100) / 100 + RetMaxZrazky.PrednostnaPohladavka1 - NasobokZivotnehoMinimaPlat
        End If

        ' Floors both results at zero when the dependent amounts exceed the wage.
        If RetMaxZrazky.PrednostnaPohladavka1 < 0 Then RetMaxZrazky.PrednostnaPohladavka1 = 0
        If RetMaxZrazky.PrednostnaPohladavka2 < 0 Then RetMaxZrazky.PrednostnaPohladavka2 = 0
    End Sub

    ''' <summary>
    ''' Same contract and status codes as MaxSumaZrazky2022, but every per-dependent amount is a
    ''' percentage of the minimum itself, and NeprednostnaPohladavka1 uses the same thirds-split as
    ''' PrednostnaPohladavka1.
    ''' </summary>
    Private Sub MaxSumaZrazky(ByRef RetMaxZrazky As MaxZrazky, in_zamestnanec As tPamKmen, in_mesiac As Integer)
        Dim BeznaNepostihCiastkaPovinny As Decimal = 60.00
        Dim BeznaNepostihCiastkaManzelka As Decimal = 25.00
        Dim BeznaNepostihCiastkaDeti As Decimal = 25.00
        Dim VyzivneNepostihCiastkaPovinny As Decimal = 70.00
        Dim VyzivneNepostihCiastkaManzelka As Decimal = 70.00
        Dim VyzivneNepostihCiastkaDeti As Decimal = 70.00

        Dim DochodcaNepostihCiastkaPovinny As Decimal = 100.00
        Dim DochodcaNepostihCiastkaManzelka As Decimal = 50.00
        Dim DochodcaNepostihCiastkaDeti As Decimal = 50.00

        Dim NasobokZivotnehoMinima As Decimal = 1.5

        Dim PocetVyzivovanychDeti As Integer = 0
        Dim PocetVyzivovanychDetiTPP As Integer = 0

        RetMaxZrazky.NeprednostnaPohladavka1 = -1
        RetMaxZrazky.PrednostnaPohladavka1 = 0
        RetMaxZrazky.Vyzivne1 = 0
        RetMaxZrazky.PrednostnaPohladavka2 = 0
        RetMaxZrazky.Vyzivne2 = 0

        If IsNothing(in_mesiac) Or ((Not IsNothing(in_mesiac) AndAlso in_mesiac > 0) And in_mesiac < PamCas_PVodboryAzamestnaneckaRada) = False Then
            RetMaxZrazky.NeprednostnaPohladavka1 = -3
            Return
        End If

        Dim tmpZrazkyKonstanty As tPamZrazkyKonstanty = CType(XpoEcoSunPlatnyOd.PlatnyZaznam(GetType(tPamZrazkyKonstanty), EditUOW, New Date(Rok, in_mesiac, 1), Nothing, Nothing), tPamZrazkyKonstanty)
        If Not IsNothing(tmpZrazkyKonstanty) Then
            BeznaNepostihCiastkaPovinny = tmpZrazkyKonstanty.BeznaNepostihCiastkaPovinny
            BeznaNepostihCiastkaManzelka = tmpZrazkyKonstanty.BeznaNepostihCiastkaManzelka
            BeznaNepostihCiastkaDeti = tmpZrazkyKonstanty.BeznaNepostihCiastkaDeti

            VyzivneNepostihCiastkaPovinny = tmpZrazkyKonstanty.VyzivneNepostihCiastkaPovinny
            VyzivneNepostihCiastkaManzelka = tmpZrazkyKonstanty.VyzivneNepostihCiastkaManzelka
            VyzivneNepostihCiastkaDeti = tmpZrazkyKonstanty.VyzivneNepostihCiastkaDeti

            DochodcaNepostihCiastkaPovinny = tmpZrazkyKonstanty.DochodcaNepostihCiastkaPovinny
            DochodcaNepostihCiastkaManzelka = tmpZrazkyKonstanty.DochodcaNepostihCiastkaManzelka
            DochodcaNepostihCiastkaDeti = tmpZrazkyKonstanty.DochodcaNepostihCiastkaDeti

            NasobokZivotnehoMinima = tmpZrazkyKonstanty.NasobokZivotnehoMinima
        End If

        ' A zero wage sets the status to 0 and returns before the minimum is read, as in the 2022
        ' method.
        If RetMaxZrazky.CistaMzdaSpolu = 0 Then
            RetMaxZrazky.NeprednostnaPohladavka1 = 0
            Return
        End If

        'ziskaj zivotne minimum
        Dim ZivotneMinimum As Decimal = CType(XpoEcoSunPlatnyOd.PlatnyZaznam(GetType(tZivotneMinimum), EditUOW, New Date(Rok, in_mesiac, 1), Nothing, Nothing), tZivotneMinimum).Ciastka
        If ZivotneMinimum = 0 Then
            Return
        End If

        'Zacokne vypocet zrazok podla
        Dim BeznaNepostihCiastkaPovinnyZivotneMinimum As Decimal = Math.Floor((ZivotneMinimum * BeznaNepostihCiastkaPovinny / 100 * 100)) / 100
        Dim BeznaNepostihCiastkaManzelkaZivotneMinimum As Decimal = Math.Floor((ZivotneMinimum * BeznaNepostihCiastkaManzelka / 100 * 100)) / 100
        Dim BeznaNepostihCiastkaDetiZivotneMinimum As Decimal = Math.Floor((ZivotneMinimum * BeznaNepostihCiastkaDeti / 100 * 100)) / 100
        Dim DochodcaNepostihCiastkaManzelkaZivotneMinimum As Decimal = Math.Floor((ZivotneMinimum * DochodcaNepostihCiastkaManzelka / 100 * 100)) / 100
        Dim DochodcaNepostihCiastkaDetiZivotneMinimum As Decimal = Math.Floor((ZivotneMinimum * DochodcaNepostihCiastkaDeti / 100 * 100)) / 100

        ' Same counts as in the 2022 method: TypOsoby 10 pairs with the Deti percentages and
        ' TypOsoby 20 with the Manzelka percentages.
        PocetVyzivovanychDetiTPP = CInt(EditUOW.Evaluate(GetType(tPamRodina), CriteriaOperator.Parse("Sum(1)"), CriteriaOperator.Parse("VyzivovanaOsoba=? And TypOsoby=? And PamKmen=?", True, PamCas_RiadnaDovolenka, in_zamestnanec.Oid)))
        PocetVyzivovanychDeti = CInt(EditUOW.Evaluate(GetType(tPamRodina), CriteriaOperator.Parse("Sum(1)"), CriteriaOperator.Parse("VyzivovanaOsoba=? And TypOsoby=? And PamKmen=?", True, PamCas_NariadeneVolno60PercZamestnavatelom, in_zamestnanec.Oid)))
        Dim NasobokZivotnehoMinimaPlat As Decimal = Math.Round(ZivotneMinimum * NasobokZivotnehoMinima, 2, MidpointRounding.AwayFromZero)

        ' Here the 120.00 base, not the minimum, is scaled: 120 * 0.6 * 0.7 = 50.40 is subtracted;
        ' each dependent then removes 70 % of 50.00, which is 35.00, with no retiree variant.
        RetMaxZrazky.Vyzivne1 = CDbl(RetMaxZrazky.CistaMzdaSpolu) - (Math.Floor(CDbl(BeznaNepostihCiastkaPovinnyZivotneMinimum) * 0.6 * VyzivneNepostihCiastkaPovinny / 100 * 100) / 100)
        RetMaxZrazky.Vyzivne1 -= (Math.Round((BeznaNepostihCiastkaManzelkaZivotneMinimum * VyzivneNepostihCiastkaManzelka / 100), 2, MidpointRounding.AwayFromZero) * PocetVyzivovanychDeti)
        RetMaxZrazky.Vyzivne1 -= (Math.Round((BeznaNepostihCiastkaDetiZivotneMinimum * VyzivneNepostihCiastkaDeti / 100), 2, MidpointRounding.AwayFromZero) * PocetVyzivovanychDetiTPP)

        ' Same cent-third truncation and threshold split as in the 2022 method, writing Vyzivne1
        ' and Vyzivne2.
        RetMaxZrazky.Vyzivne1 = Math.Floor((RetMaxZrazky.Vyzivne1 / 3) * 100) / 100 * 3
        If RetMaxZrazky.Vyzivne1 < NasobokZivotnehoMinimaPlat Then
            RetMaxZrazky.Vyzivne1 = RetMaxZrazky.Vyzivne1 / 3
            RetMaxZrazky.Vyzivne2 = RetMaxZrazky.Vyzivne1
        Else
            RetMaxZrazky.Vyzivne2 = Math.Floor((NasobokZivotnehoMinimaPlat / 3) * 100) / 100

            RetMaxZrazky.Vyzivne1 = Math.Floor((NasobokZivotnehoMinimaPlat / 3) * 100) / 100 + RetMaxZrazky.Vyzivne1 - NasobokZivotnehoMinimaPlat
        End If

        If RetMaxZrazky.Vyzivne1 < 0 Then RetMaxZrazky.Vyzivne1 = 0
        If RetMaxZrazky.Vyzivne2 < 0 Then RetMaxZrazky.Vyzivne2 = 0

        If in_zamestnanec.PamKmenParametre.DochodcaZrazky Then
            BeznaNepostihCiastkaPovinny = DochodcaNepostihCiastkaPovinny
            BeznaNepostihCiastkaManzelka = DochodcaNepostihCiastkaManzelka
            BeznaNepostihCiastkaDeti = DochodcaNepostihCiastkaDeti
        End If

        ' Wage minus the base and the per-dependent amounts; for 1000.00 with no dependents, that
        ' is 880.00.
        RetMaxZrazky.NeprednostnaPohladavka1 = RetMaxZrazky.CistaMzdaSpolu - BeznaNepostihCiastkaPovinnyZivotneMinimum
        If in_zamestnanec.PamKmenParametre.DochodcaZrazky Then
            RetMaxZrazky.NeprednostnaPohladavka1 -= (DochodcaNepostihCiastkaManzelkaZivotneMinimum * PocetVyzivovanychDeti)
            RetMaxZrazky.NeprednostnaPohladavka1 -= (DochodcaNepostihCiastkaDetiZivotneMinimum * PocetVyzivovanychDetiTPP)
        Else
            RetMaxZrazky.NeprednostnaPohladavka1 -= (BeznaNepostihCiastkaManzelkaZivotneMinimum * PocetVyzivovanychDeti)
            RetMaxZrazky.NeprednostnaPohladavka1 -= (BeznaNepostihCiastkaDetiZivotneMinimum * PocetVyzivovanychDetiTPP)
        End If
        ' 880.00 becomes 293.33 * 3 = 879.99, which is at least 300.00, so the result is 100.00 +
        ' 579.99 = 679.99; no second part is stored for this claim type.
        RetMaxZrazky.NeprednostnaPohladavka1 = Math.Floor((RetMaxZrazky.NeprednostnaPohladavka1 / 3) * 100) / 100 * 3
        If RetMaxZrazky.NeprednostnaPohladavka1 < NasobokZivotnehoMinimaPlat Then
            RetMaxZrazky.NeprednostnaPohladavka1 = RetMaxZrazky.NeprednostnaPohladavka1 / 3
        Else
            RetMaxZrazky.NeprednostnaPohladavka1 = Math.Floor((NasobokZivotnehoMinimaPlat / 3) * 100) / 100 + RetMaxZrazky.NeprednostnaPohladavka1 - NasobokZivotnehoMinimaPlat
        End If

        ' Negative results are clamped to zero.
        If RetMaxZrazky.NeprednostnaPohladavka1 < 0 Then RetMaxZrazky.NeprednostnaPohladavka1 = 0

        ' Identical inputs and steps as NeprednostnaPohladavka1 above, so PrednostnaPohladavka1
        ' ends with the same amount; this block also fills PrednostnaPohladavka2 with the
        ' one-third share.
        RetMaxZrazky.PrednostnaPohladavka1 = RetMaxZrazky.CistaMzdaSpolu - BeznaNepostihCiastkaPovinnyZivotneMinimum
        If in_zamestnanec.PamKmenParametre.DochodcaZrazky Then
            RetMaxZrazky.PrednostnaPohladavka1 -= (DochodcaNepostihCiastkaManzelkaZivotneMinimum * PocetVyzivovanychDeti)
            RetMaxZrazky.PrednostnaPohladavka1 -= (DochodcaNepostihCiastkaDetiZivotneMinimum * PocetVyzivovanychDetiTPP)
        Else
            RetMaxZrazky.PrednostnaPohladavka1 -= (BeznaNepostihCiastkaManzelkaZivotneMinimum * PocetVyzivovanychDeti)
            RetMaxZrazky.PrednostnaPohladavka1 -= (BeznaNepostihCiastkaDetiZivotneMinimum * PocetVyzivovanychDetiTPP)
        End If
        RetMaxZrazky.PrednostnaPohladavka1 = Math.Floor((RetMaxZrazky.PrednostnaPohladavka1 / 3) * 100) / 100 * 3


        If RetMaxZrazky.PrednostnaPohladavka1 < NasobokZivotnehoMinimaPlat Then
            RetMaxZrazky.PrednostnaPohladavka1 = RetMaxZrazky.PrednostnaPohladavka1 / 3
            RetMaxZrazky.PrednostnaPohladavka2 = RetMaxZrazky.PrednostnaPohladavka1
        Else
            RetMaxZrazky.PrednostnaPohladavka2 = Math.Floor((NasobokZivotnehoMinimaPlat / 3) * 100) / 100

            RetMaxZrazky.PrednostnaPohladavka1 = Math.Floor((NasobokZivotnehoMinimaPlat / 3) * 100) / 100 + RetMaxZrazky.PrednostnaPohladavka1 - NasobokZivotnehoMinimaPlat
        End If

        ' Clamps both results at zero, as in the 2022 method.
        If RetMaxZrazky.PrednostnaPohladavka1 < 0 Then RetMaxZrazky.PrednostnaPohladavka1 = 0
        If RetMaxZrazky.PrednostnaPohladavka2 < 0 Then RetMaxZrazky.PrednostnaPohladavka2 = 0
    End Sub

End Class
