' Computes monthly ceilings on wage deductions for one employee in two variants, MaxSumaZrazky2022
' and MaxSumaZrazky, both writing into the MaxZrazky passed by reference. Each reads the net wage
' from RetMaxZrazky.CistaMzdaSpolu, so the caller must fill that field before the call. Each then
' loads the percentage constants and the subsistence amount valid on the first day of the month in
' Rok through EditUOW, and counts the employee's supported spouses and children in tPamRodina.
' From these it subtracts protected amounts from the net wage, rounds the remainder down so a
' third is whole cents, and splits it into a first and second part around a limit derived from the
' subsistence amount. NeprednostnaPohladavka1 doubles as a status: -1 until a result is produced,
' -3 for a month out of range, 0 when there is no net wage.
Imports ObneDor.Fw.Base

Imports DevExpress.Xpo
Imports System.Math

Imports ObneDor.EcoSun.Data
Imports ObneDor.EcoSun.Data.RiadenieMS.Criterias
Imports DevExpress.Data.Filtering


Namespace EcoSun.Data.Pam

    Partial Public Class VypocetMzdy
        Implements IDisposable



        ' Pamaetove casy


        Private Sub MaxSumaZrazky2022(ByRef RetMaxZrazky As MaxZrazky, ByVal in_zamestnanec As tPamKmen, ByVal in_mesiac As Integer)
            ' Defaults used when no tPamZrazkyKonstanty record is valid for the month; all are
            ' percentages except the last, which multiplies the subsistence amount to give the
            ' limit between the two parts.
            Dim TerajsiPercentoNeprednZrazok As Decimal = 60
            Dim TerajsiPercBezneZrNaPovinneho As Decimal = 25
            Dim TerajsiPercBezneZrNaDeti As Decimal = 25
            Dim TerajsiPercVyzivneZrNaPovinneho As Decimal = 70
            Dim TerajsiPercVyzivneZrNaManzelku As Decimal = 70
            Dim TerajsiPercVyzivneZrNaDeti As Decimal = 70
            Dim TerajsiPercDochodcaNaPovinneho As Decimal = 100
            Dim TerajsiPercDochodcaManzelka As Decimal = 50
            Dim TerajsiPercDochodcaDeti As Decimal = 50
            Dim TerajsiNasobokZivotnehoMinima As Decimal = 1.5

            Dim ZivotneMinimum As Decimal

            Dim Zivnost1 As Decimal
            Dim Zivnost2 As Decimal
            Dim VyplatenaCiastkaBezne As Decimal
            Dim PrijmyZivnostSpolu As Decimal


            Dim NezamestnanyManzelkaDeti As Decimal
            Dim TerajsiMaxZrazky As Decimal

            Dim DovolenkaDospele As Decimal
            Dim BezneZVP As Decimal
            Dim VyzivneZVP As Decimal
            Dim Var_PocetRiadnaDovolenka As Integer
            Dim Var_PocetNariadeneVolno60PercZamestnavatelom As Integer
            Dim MinimalnaMzdaVyz As Decimal

            Dim VyzivneDeti50 As Decimal
            Dim VyzivneDospeli50 As Decimal
            Dim VyzivneDospeli As Decimal
            Dim VyzivneDeti As Decimal
            Dim MzdaZamDospeliDeti As Decimal
            Dim MzdaZamDospeli As Decimal
            Dim Iny As Decimal
            Dim Zamestnanci As Decimal

            ' novy vypocet
            RetMaxZrazky.NeprednostnaPohladavka1 = -1
            ' The other outputs start at zero, so any early exit leaves them zero while
            ' NeprednostnaPohladavka1 keeps its -1 marker.
            RetMaxZrazky.PrednostnaPohladavka1 = 0
            RetMaxZrazky.Vyzivne1 = 0
            RetMaxZrazky.PrednostnaPohladavka2 = 0
            RetMaxZrazky.Vyzivne2 = 0

            ' Rejects months of zero or below and any month not below
            ' PamCas_PVodboryAzamestnaneckaRada, setting -3 so the caller can tell no calculation
            ' ran; the month is later used to build New Date(Rok, in_mesiac, 1).
            If IsNothing(in_mesiac) Or Not ((Not (IsNothing(in_mesiac)) AndAlso in_mesiac > 0) And (in_mesiac < PamCas_PVodboryAzamestnaneckaRada)) Then
                RetMaxZrazky.NeprednostnaPohladavka1 = -3
                Exit Sub
            End If

            'Ci existuje cela konstanta pre dany kalendarny mesiac
            Dim konstanta As tPamZrazkyKonstanty = XpoEcoSunPlatnyOd.PlatnyZaznam(GetType(tPamZrazkyKonstanty), EditUOW, New Date(Rok, in_mesiac, 1), Nothing, Nothing)
            ' Each constant field replaces one default, but the names do not line up:
            ' BeznaNepostihCiastkaPovinny feeds the overall percentage and
            ' BeznaNepostihCiastkaManzelka the per-spouse percentage.
            If Not IsNothing(konstanta) Then
                TerajsiPercentoNeprednZrazok = konstanta.BeznaNepostihCiastkaPovinny
                TerajsiPercBezneZrNaPovinneho = konstanta.BeznaNepostihCiastkaManzelka
                TerajsiPercBezneZrNaDeti = konstanta.BeznaNepostihCiastkaDeti
                TerajsiPercVyzivneZrNaPovinneho = konstanta.VyzivneNepostihCiastkaPovinny
                TerajsiPercVyzivneZrNaManzelku = konstanta.VyzivneNepostihCiastkaManzelka
                TerajsiPercVyzivneZrNaDeti = konstanta.VyzivneNepostihCiastkaDeti
                TerajsiPercDochodcaNaPovinneho = konstanta.DochodcaNepostihCiastkaPovinny
                TerajsiPercDochodcaManzelka = konstanta.DochodcaNepostihCiastkaManzelka
                TerajsiPercDochodcaDeti = konstanta.DochodcaNepostihCiastkaDeti
                TerajsiNasobokZivotnehoMinima = konstanta.NasobokZivotnehoMinima
            End If

            ' vyziva, vyziva neprednostne, max z≈ïazky
            '1. nieje lebo nema prijem
            If RetMaxZrazky.CistaMzdaSpolu = 0 Then
                ' With no net wage there is nothing to deduct, so 0 replaces the -1 marker and
                ' every other output stays zero.
                RetMaxZrazky.NeprednostnaPohladavka1 = 0
            Else

                ' Subsistence amount valid on the first day of the month; a zero amount ends the
                ' method with NeprednostnaPohladavka1 still -1 and the other outputs zero.
                ZivotneMinimum = CType(XpoEcoSunPlatnyOd.PlatnyZaznam(GetType(tZivotneMinimum), EditUOW, New Date(Rok, in_mesiac, 1), Nothing, Nothing), tZivotneMinimum).Ciastka
                If ZivotneMinimum = 0 Then
                    Exit Sub
                End If

                ' In this variant the whole subsistence amount is protected when
                ' PrednostnaPohladavka1 is computed below.
                VyplatenaCiastkaBezne = ZivotneMinimum

                Dim ZivotneMinimumExekutor As Decimal
                Dim BezneLastZivotneMinimuPovinny As Decimal
                Dim BezneLastZivotneMinimuDeti As Decimal
                Dim BezneLastZivotneMinimuManzelka As Decimal
                Dim BezneLastZivotneMinimuDochodcaManzelka As Decimal
                Dim BezneLastZivotneMinimuDochodcaDeti As Decimal

                ' Floor(x * 100) / 100 truncates to whole cents: a subsistence amount of 274.27 at
                ' 60 % gives 164.562, kept as 164.56. The per-person shares below are taken from
                ' this reduced amount; the spouse share for pensioners uses
                ' TerajsiPercDochodcaManzelka.
                ZivotneMinimumExekutor = Floor(ZivotneMinimum * TerajsiPercentoNeprednZrazok / 100 * 100) / 100
                BezneLastZivotneMinimuPovinny = Floor(ZivotneMinimumExekutor * TerajsiPercBezneZrNaPovinneho / 100 * 100) / 100
                BezneLastZivotneMinimuDeti = Floor(ZivotneMinimumExekutor * TerajsiPercBezneZrNaDeti / 100 * 100) / 100
                BezneLastZivotneMinimuManzelka = Floor(ZivotneMinimumExekutor * TerajsiPercDochodcaManzelka / 100 * 100) / 100
                BezneLastZivotneMinimuDochodcaDeti = Floor(ZivotneMinimumExekutor * TerajsiPercDochodcaDeti / 100 * 100) / 100

                ' Per-person shares of the full subsistence amount, used for
                ' PrednostnaPohladavka1; at 25 % of 274.27 each share is 68.5675, truncated to
                ' 68.56.
                Dim ZivotneMinimumPovinny As Decimal = Floor(ZivotneMinimum * TerajsiPercBezneZrNaPovinneho / 100 * 100) / 100
                Dim ZivotneMinimumDeti As Decimal = Floor(ZivotneMinimum * TerajsiPercBezneZrNaDeti / 100 * 100) / 100
                Dim ZivotneMinimumDochodcaManzelka As Decimal = Floor(ZivotneMinimum * TerajsiPercDochodcaManzelka / 100 * 100) / 100
                Dim ZivotneMinimumDochodcaDeti As Decimal = Floor(ZivotneMinimum * TerajsiPercDochodcaDeti / 100 * 100) / 100

                Dim IneZrazky As Decimal
                Dim IneZrazkyZP As Decimal
                Dim IneZrazkyVZP As Decimal
                Dim IneZrazkyNadriadene As Decimal
                Dim IneZrazkyNadriadeneZP As Decimal
                Dim IneZrazkyNadriadeneVZP As Decimal

                Dim Var_PocetNaDeti As Integer
                Dim Var_PocetNaManzelku As Integer

                Dim VyzivneZrazky As Decimal

                ' Counts supported family members of this employee: TypOsoby 20 gives
                ' Var_PocetNaManzelku and TypOsoby 10 gives Var_PocetNaDeti, and each count
                ' multiplies a per-person protected amount below.
                Var_PocetNaManzelku = EditUOW.Evaluate(GetType(tPamRodina), CriteriaOperator.Parse("Sum(1)"),
                            CriteriaOperator.Parse("VyzivovanaOsoba=? And TypOsoby=? And PamKmen=?", True, 20, in_zamestnanec.Oid))

                Var_PocetNaDeti = EditUOW.Evaluate(GetType(tPamRodina), CriteriaOperator.Parse("Sum(1)"),
                            CriteriaOperator.Parse("VyzivovanaOsoba=? And TypOsoby=? And PamKmen=?", True, 10, in_zamestnanec.Oid))

                ' Limit between the first and second part: subsistence amount times the
                ' multiplier, rounded half away from zero, so 274.27 * 1.5 = 411.405 becomes
                ' 411.41.
                Dim VyzivnePocetMinimIneMaxZrazky As Decimal = Round(ZivotneMinimum * TerajsiNasobokZivotnehoMinima, 2, MidpointRounding.AwayFromZero)

                ' The maintenance ceiling starts from the net wage less 60 % of the subsistence
                ' amount scaled by the debtor percentage and truncated to cents: 274.27 * 0.6 * 70
                ' / 100 = 115.1934 gives 115.19.
                RetMaxZrazky.Vyzivne1 = RetMaxZrazky.CistaMzdaSpolu - Floor(ZivotneMinimum * 0.6 * TerajsiPercVyzivneZrNaPovinneho / 100 * 100) / 100

                ' Each supported person lowers the ceiling by a rounded share of the subsistence
                ' amount, half of it for pensioners and a quarter for employees, times the
                ' percentage; at 70 % an employee's spouse costs 274.27 * 0.25 * 0.7 = 47.99725,
                ' rounded to 48.00.
                If in_zamestnanec.PamKmenParametre.DochodcaZrazky Then
                    'dochodca
                    RetMaxZrazky.Vyzivne1 = RetMaxZrazky.Vyzivne1 - CDec(Round(ZivotneMinimum * 0.5 * TerajsiPercVyzivneZrNaManzelku / 100, 2, MidpointRounding.AwayFromZero) * Var_PocetNaManzelku)
                    RetMaxZrazky.Vyzivne1 = RetMaxZrazky.Vyzivne1 - CDec(Round(ZivotneMinimum * 0.5 * TerajsiPercVyzivneZrNaDeti / 100, 2, MidpointRounding.AwayFromZero) * Var_PocetNaDeti)
                Else
                    'zamestnanec
                    RetMaxZrazky.Vyzivne1 = RetMaxZrazky.Vyzivne1 - CDec(Round(ZivotneMinimum * 0.25 * TerajsiPercVyzivneZrNaManzelku / 100, 2, MidpointRounding.AwayFromZero) * Var_PocetNaManzelku)
                    RetMaxZrazky.Vyzivne1 = RetMaxZrazky.Vyzivne1 - CDec(Round(ZivotneMinimum * 0.25 * TerajsiPercVyzivneZrNaDeti / 100, 2, MidpointRounding.AwayFromZero) * Var_PocetNaDeti)
                End If

                ' ( (1030,66 - (Z1*0,25*70/100) * Pocet_na_rodinu) - (Z1*0,25 *70 /100) * Pocet_na_deti  ) + Vyziva podla exekucneho titulu
                ' ( (1030,66 - (274,27*0,25*70/100) * Pocet_na_rodinu) - (274,274273*0,25*70 /100) * Pocet_na_deti  )


                RetMaxZrazky.Vyzivne1 = Floor(RetMaxZrazky.Vyzivne1 / 3 * 100) / 100 * 3


                ' The total was first cut down so a third of it is whole cents: 500 / 3 = 166.666
                ' floors to 166.66, times 3 gives 499.98. Below the limit both parts get a third
                ' each. Otherwise part 2 gets a third of the limit and part 1 that third plus
                ' everything above the limit: with 600 and limit 411.41, part 2 is 137.13 and part
                ' 1 is 137.13 + 600 - 411.41 = 325.72.
                If RetMaxZrazky.Vyzivne1 < VyzivnePocetMinimIneMaxZrazky Then
                    RetMaxZrazky.Vyzivne1 = RetMaxZrazky.Vyzivne1 / 3
                    RetMaxZrazky.Vyzivne2 = RetMaxZrazky.Vyzivne1
                Else
                    RetMaxZrazky.Vyzivne2 = Floor(VyzivnePocetMinimIneMaxZrazky / 3 * 100) / 100
                    RetMaxZrazky.Vyzivne1 = Floor(VyzivnePocetMinimIneMaxZrazky / 3 * 100) / 100 + RetMaxZrazky.Vyzivne1 - VyzivnePocetMinimIneMaxZrazky
                End If
                ' A net wage below the protected amounts makes the total negative; both parts are
                ' then clamped to zero.
                If RetMaxZrazky.Vyzivne1 < 0 Then RetMaxZrazky.Vyzivne1 = 0
                If RetMaxZrazky.Vyzivne2 < 0 Then RetMaxZrazky.Vyzivne2 = 0

                ' 3. prpad
                ' neprednostna, ak nie princh toho jeste v jednom mala byt 3. nezdaniteneho, podiel na zivotnom minimu
                Dim IneZrazkyDochodca As Decimal
                Dim IneZrazkyZamestnanec As Decimal
                Dim PrednostneDochodcaDeti As Decimal
                Dim PrednostneZamestnanecDeti As Decimal
                Dim NovyMinus As Decimal

                If in_zamestnanec.PamKmenParametre.DochodcaZrazky Then
                    TerajsiPercentoNeprednZrazok = TerajsiPercDochodcaNaPovinneho
                    TerajsiPercBezneZrNaPovinneho = TerajsiPercDochodcaManzelka
                    TerajsiPercBezneZrNaDeti = TerajsiPercDochodcaDeti
                End If

                ' Protected amount for non-priority claims, built from the reduced subsistence
                ' amount: spouse and child rates for pensioners, debtor and child rates for
                ' employees. One child at 25 % of 164.56 gives 41.14.
                If in_zamestnanec.PamKmenParametre.DochodcaZrazky Then
                    'dochodca
                    IneZrazkyDochodca = BezneLastZivotneMinimuManzelka * Var_PocetNaManzelku
                    IneZrazkyDochodca = IneZrazkyDochodca + BezneLastZivotneMinimuDochodcaDeti * Var_PocetNaDeti
                Else
                    'zamestnanec
                    IneZrazkyDochodca = BezneLastZivotneMinimuPovinny * Var_PocetNaManzelku
                    IneZrazkyDochodca = IneZrazkyDochodca + BezneLastZivotneMinimuDeti * Var_PocetNaDeti
                End If
                ' Threshold of three times the reduced subsistence amount, 164.56 * 3 = 493.68 in
                ' the running example.
                NovyMinus = Round(ZivotneMinimumExekutor * 3, 2, MidpointRounding.AwayFromZero)

                ' If the wage left after family shares stays below the threshold, a third of what
                ' exceeds the reduced amount and family shares is allowed. Otherwise the band from
                ' the reduced amount to the threshold and the part above it each give a third,
                ' truncated separately: net 1000 with one child gives (493.68 - 164.56) / 3 =
                ' 109.70 plus (1000 - 493.68 - 41.14) / 3 = 155.06, 264.76 in all.
                If (RetMaxZrazky.CistaMzdaSpolu - IneZrazkyDochodca) < (NovyMinus) Then
                    RetMaxZrazky.NeprednostnaPohladavka1 = RetMaxZrazky.CistaMzdaSpolu - ZivotneMinimumExekutor - IneZrazkyDochodca
                    RetMaxZrazky.NeprednostnaPohladavka1 = Floor(RetMaxZrazky.NeprednostnaPohladavka1 / 3 * 100) / 100
                Else
                    PrednostneDochodcaDeti = Floor((NovyMinus - ZivotneMinimumExekutor) / 3 * 100) / 100
                    PrednostneZamestnanecDeti = Floor(((RetMaxZrazky.CistaMzdaSpolu - NovyMinus - IneZrazkyDochodca) / 3) * 100) / 100
                    RetMaxZrazky.NeprednostnaPohladavka1 = PrednostneDochodcaDeti + PrednostneZamestnanecDeti
                End If

                ' Priority claims protect the full subsistence amount plus each supported person's
                ' share, using pensioner rates when DochodcaZrazky is set. The result then goes
                ' through the same thirds rounding and two-part split as the maintenance ceiling.
                RetMaxZrazky.PrednostnaPohladavka1 = RetMaxZrazky.CistaMzdaSpolu - VyplatenaCiastkaBezne

                If in_zamestnanec.PamKmenParametre.DochodcaZrazky Then
                    RetMaxZrazky.PrednostnaPohladavka1 = RetMaxZrazky.PrednostnaPohladavka1 - ZivotneMinimumDochodcaManzelka * Var_PocetNaManzelku
                    RetMaxZrazky.PrednostnaPohladavka1 = RetMaxZrazky.PrednostnaPohladavka1 - ZivotneMinimumDochodcaDeti * Var_PocetNaDeti
                Else
                    RetMaxZrazky.PrednostnaPohladavka1 = RetMaxZrazky.PrednostnaPohladavka1 - ZivotneMinimumPovinny * Var_PocetNaManzelku
                    RetMaxZrazky.PrednostnaPohladavka1 = RetMaxZrazky.PrednostnaPohladavka1 - ZivotneMinimumDeti * Var_PocetNaDeti
                End If
                RetMaxZrazky.PrednostnaPohladavka1 = Floor(RetMaxZrazky.PrednostnaPohladavka1 / 3 * 100) / 100 * 3

                If RetMaxZrazky.PrednostnaPohladavka1 < VyzivnePocetMinimIneMaxZrazky Then
                    RetMaxZrazky.PrednostnaPohladavka1 = RetMaxZrazky.PrednostnaPohladavka1 / 3
                    RetMaxZrazky.PrednostnaPohladavka2 = RetMaxZrazky.PrednostnaPohladavka1
                Else
                    RetMaxZrazky.PrednostnaPohladavka2 = Floor(VyzivnePocetMinimIneMaxZrazky / 3 * 100) / 100
                    RetMaxZrazky.PrednostnaPohladavka1 = Floor(VyzivnePocetMinimIneMaxZrazky / 3 * 100) / 100 + RetMaxZrazky.PrednostnaPohladavka1 - VyzivnePocetMinimIneMaxZrazky
                End If
                ' Negative parts are clamped to zero, as for maintenance.
                If RetMaxZrazky.PrednostnaPohladavka1 < 0 Then RetMaxZrazky.PrednostnaPohladavka1 = 0
                If RetMaxZrazky.PrednostnaPohladavka2 < 0 Then RetMaxZrazky.PrednostnaPohladavka2 = 0

            End If

        End Sub


        ''' <summary>
        ''' Same inputs, outputs and status markers as MaxSumaZrazky2022, with three differences.
        ''' The protected base is only the percentage share of the subsistence amount, and the
        ''' maintenance ceiling has no pensioner branch. NeprednostnaPohladavka1 uses the same
        ''' thirds rounding and split as the priority claims and keeps only the first part.
        ''' </summary>
        Private Sub MaxSumaZrazky(ByRef RetMaxZrazky As MaxZrazky, ByVal in_zamestnanec As tPamKmen, ByVal in_mesiac As Integer)
            ' Defaults, replaced below by any tPamZrazkyKonstanty record valid for the month.
            Dim TerajsiPercentoNeprednZrazok As Decimal = 60
            Dim TerajsiPercBezneZrNaPovinneho As Decimal = 25
            Dim TerajsiPercBezneZrNaDeti As Decimal = 25
            Dim TerajsiPercVyzivneZrNaPovinneho As Decimal = 70
            Dim TerajsiPercVyzivneZrNaManzelku As Decimal = 70
            Dim TerajsiPercVyzivneZrNaDeti As Decimal = 70
            Dim TerajsiPercDochodcaNaPovinneho As Decimal = 100
            Dim TerajsiPercDochodcaManzelka As Decimal = 50
            Dim TerajsiPercDochodcaDeti As Decimal = 50
            Dim TerajsiNasobokZivotnehoMinima As Decimal = 1.5

            Dim ZivotneMinimum As Decimal = 0

            Dim Zivnost1 As Decimal
            Dim Zivnost2 As Decimal
            Dim VyplatenaCiastkaBezne As Decimal = 0
            Dim PrijmyZivnostSpolu As Decimal


            Dim NezamestnanyManzelkaDeti As Decimal
            Dim TerajsiMaxZrazky As Decimal

            Dim DovolenkaDospele As Decimal
            Dim BezneZVP As Decimal
            Dim VyzivneZVP As Decimal
            Dim Var_PocetRiadnaDovolenka As Integer = 0
            Dim Var_PocetNariadeneVolno60PercZamestnavatelom As Integer = 0
            Dim MinimalnaMzdaVyz As Decimal

            Dim VyzivneDeti50 As Decimal
            Dim VyzivneDospeli50 As Decimal
            Dim VyzivneDospeli As Decimal
            Dim VyzivneDeti As Decimal
            Dim MzdaZamDospeliDeti As Decimal
            Dim MzdaZamDospeli As Decimal
            Dim Iny As Decimal
            Dim Zamestnanci As Decimal

            ' novy vypocet
            RetMaxZrazky.NeprednostnaPohladavka1 = -1
            RetMaxZrazky.PrednostnaPohladavka1 = 0
            RetMaxZrazky.Vyzivne1 = 0
            RetMaxZrazky.PrednostnaPohladavka2 = 0
            RetMaxZrazky.Vyzivne2 = 0

            ' Same range check and -3 marker as in MaxSumaZrazky2022.
            If IsNothing(in_mesiac) Or Not ((Not (IsNothing(in_mesiac)) AndAlso in_mesiac > 0) And (in_mesiac < PamCas_PVodboryAzamestnaneckaRada)) Then
                RetMaxZrazky.NeprednostnaPohladavka1 = -3
                Exit Sub
            End If

            'Ci existuje cela konstanta pre dany kalendarny mesiac
            Dim konstanta As tPamZrazkyKonstanty = XpoEcoSunPlatnyOd.PlatnyZaznam(GetType(tPamZrazkyKonstanty), EditUOW, New Date(Rok, in_mesiac, 1), Nothing, Nothing)
            If Not IsNothing(konstanta) Then
                TerajsiPercentoNeprednZrazok = konstanta.BeznaNepostihCiastkaPovinny
                TerajsiPercBezneZrNaPovinneho = konstanta.BeznaNepostihCiastkaManzelka
                TerajsiPercBezneZrNaDeti = konstanta.BeznaNepostihCiastkaDeti
                TerajsiPercVyzivneZrNaPovinneho = konstanta.VyzivneNepostihCiastkaPovinny
                TerajsiPercVyzivneZrNaManzelku = konstanta.VyzivneNepostihCiastkaManzelka
                TerajsiPercVyzivneZrNaDeti = konstanta.VyzivneNepostihCiastkaDeti
                TerajsiPercDochodcaNaPovinneho = konstanta.DochodcaNepostihCiastkaPovinny
                TerajsiPercDochodcaManzelka = konstanta.DochodcaNepostihCiastkaManzelka
                TerajsiPercDochodcaDeti = konstanta.DochodcaNepostihCiastkaDeti
                TerajsiNasobokZivotnehoMinima = konstanta.NasobokZivotnehoMinima
            End If

            ' vyziva, vyziva neprednostne, max z≈ïazky
            '1. nieje lebo nema prijem
            If RetMaxZrazky.CistaMzdaSpolu = 0 Then
                RetMaxZrazky.NeprednostnaPohladavka1 = 0
            Else

                ' A zero subsistence amount leaves all outputs zero and the -1 marker in place.
                ZivotneMinimum = CType(XpoEcoSunPlatnyOd.PlatnyZaznam(GetType(tZivotneMinimum), EditUOW, New Date(Rok, in_mesiac, 1), Nothing, Nothing), tZivotneMinimum).Ciastka
                If ZivotneMinimum = 0 Then
                    Exit Sub
                End If
                ' Protected base is the subsistence amount times TerajsiPercentoNeprednZrazok,
                ' truncated to cents: 164.56 for 274.27 at 60 %. Both priority and non-priority
                ' ceilings below subtract this share rather than the full amount.
                VyplatenaCiastkaBezne = Floor(ZivotneMinimum * TerajsiPercentoNeprednZrazok / 100 * 100) / 100

                ' Per-person shares of the full subsistence amount; the pensioner pair is used
                ' only when DochodcaZrazky is set.
                Dim ZivotneMinimumPovinny As Decimal = Floor(ZivotneMinimum * TerajsiPercBezneZrNaPovinneho / 100 * 100) / 100
                Dim ZivotneMinimumDeti As Decimal = Floor(ZivotneMinimum * TerajsiPercBezneZrNaDeti / 100 * 100) / 100
                Dim ZivotneMinimumDochodcaManzelka As Decimal = Floor(ZivotneMinimum * TerajsiPercDochodcaManzelka / 100 * 100) / 100
                Dim ZivotneMinimumDochodcaDeti As Decimal = Floor(ZivotneMinimum * TerajsiPercDochodcaDeti / 100 * 100) / 100

                Dim IneZrazky As Decimal
                Dim IneZrazkyZP As Decimal
                Dim IneZrazkyVZP As Decimal
                Dim IneZrazkyNadriadene As Decimal
                Dim IneZrazkyNadriadeneZP As Decimal
                Dim IneZrazkyNadriadeneVZP As Decimal

                Dim Var_PocetNaDeti As Integer = 0
                Dim Var_PocetNaManzelku As Integer = 0

                Dim VyzivneZrazky As Decimal

                ' Supported spouse (TypOsoby 20) and child (TypOsoby 10) counts for this employee.
                Var_PocetNaManzelku = EditUOW.Evaluate(GetType(tPamRodina), CriteriaOperator.Parse("Sum(1)"),
                            CriteriaOperator.Parse("VyzivovanaOsoba=? And TypOsoby=? And PamKmen=?", True, 20, in_zamestnanec.Oid))

                Var_PocetNaDeti = EditUOW.Evaluate(GetType(tPamRodina), CriteriaOperator.Parse("Sum(1)"),
                            CriteriaOperator.Parse("VyzivovanaOsoba=? And TypOsoby=? And PamKmen=?", True, 10, in_zamestnanec.Oid))

                Dim VyzivneDochodcaDeti As Decimal
                Dim VyzivneDochodcaManzelka As Decimal

                Dim VyzivnePocetMinimIneMaxZrazky As Decimal = Round(ZivotneMinimum * TerajsiNasobokZivotnehoMinima, 2, MidpointRounding.AwayFromZero)

                ' 60 % of the protected base scaled by the debtor percentage is subtracted: 164.56
                ' * 0.6 * 0.7 = 69.1152, truncated to 69.11. Each spouse and child then costs the
                ' given percentage of their share, e.g. 68.56 * 70 / 100 = 47.992, rounded to
                ' 47.99.
                RetMaxZrazky.Vyzivne1 = RetMaxZrazky.CistaMzdaSpolu - Floor(VyplatenaCiastkaBezne * 0.6 * TerajsiPercVyzivneZrNaPovinneho / 100 * 100) / 100
                RetMaxZrazky.Vyzivne1 = RetMaxZrazky.Vyzivne1 - Round(ZivotneMinimumPovinny * TerajsiPercVyzivneZrNaManzelku / 100, 2, MidpointRounding.AwayFromZero) * Var_PocetNaManzelku
                RetMaxZrazky.Vyzivne1 = RetMaxZrazky.Vyzivne1 - Round(ZivotneMinimumDeti * TerajsiPercVyzivneZrNaDeti / 100, 2, MidpointRounding.AwayFromZero) * Var_PocetNaDeti


                ' The total is cut down so a third is whole cents, then split at the limit as in
                ' MaxSumaZrazky2022, and negative parts are clamped to zero.
                RetMaxZrazky.Vyzivne1 = Floor(RetMaxZrazky.Vyzivne1 / 3 * 100) / 100 * 3


                If RetMaxZrazky.Vyzivne1 < VyzivnePocetMinimIneMaxZrazky Then
                    RetMaxZrazky.Vyzivne1 = RetMaxZrazky.Vyzivne1 / 3
                    RetMaxZrazky.Vyzivne2 = RetMaxZrazky.Vyzivne1
                Else
                    RetMaxZrazky.Vyzivne2 = Floor(VyzivnePocetMinimIneMaxZrazky / 3 * 100) / 100
                    RetMaxZrazky.Vyzivne1 = Floor(VyzivnePocetMinimIneMaxZrazky / 3 * 100) / 100 + RetMaxZrazky.Vyzivne1 - VyzivnePocetMinimIneMaxZrazky
                End If
                If RetMaxZrazky.Vyzivne1 < 0 Then RetMaxZrazky.Vyzivne1 = 0
                If RetMaxZrazky.Vyzivne2 < 0 Then RetMaxZrazky.Vyzivne2 = 0

                ' 3. prpad
                ' neprednostna, ak nie princh toho jeste v jednom mala byt 3. nezdaniteneho, podiel na zivotnom minimu
                Dim IneZrazkyDochodca As Decimal
                Dim IneZrazkyDochodcaZP As Decimal
                Dim IneZrazkyDochodcaVZP As Decimal
                Dim IneZrazkyZamestnanec As Decimal
                Dim IneZrazkyZameZP As Decimal
                Dim IneZrazkyZameVZP As Decimal

                Dim IneZrazkyDochodcaD As Decimal
                Dim IneZrazkyDochodcaDZP As Decimal
                Dim IneZrazkyDochodcaDVZP As Decimal
                Dim IneZrazkyZamestnanecD As Decimal
                Dim IneZrazkyZameDZP As Decimal
                Dim IneZrazkyZameDVZP As Decimal


                If in_zamestnanec.PamKmenParametre.DochodcaZrazky Then
                    TerajsiPercentoNeprednZrazok = TerajsiPercDochodcaNaPovinneho
                    TerajsiPercBezneZrNaPovinneho = TerajsiPercDochodcaManzelka
                    TerajsiPercBezneZrNaDeti = TerajsiPercDochodcaDeti
                End If

                ' Non-priority ceiling is the net wage less the protected base and the family
                ' shares, with pensioner rates when DochodcaZrazky is set.
                RetMaxZrazky.NeprednostnaPohladavka1 = RetMaxZrazky.CistaMzdaSpolu - VyplatenaCiastkaBezne

                If in_zamestnanec.PamKmenParametre.DochodcaZrazky Then
                    'dochodca
                    RetMaxZrazky.NeprednostnaPohladavka1 = RetMaxZrazky.NeprednostnaPohladavka1 - ZivotneMinimumDochodcaManzelka * Var_PocetNaManzelku
                    RetMaxZrazky.NeprednostnaPohladavka1 = RetMaxZrazky.NeprednostnaPohladavka1 - ZivotneMinimumDochodcaDeti * Var_PocetNaDeti
                Else
                    'zamestnanec
                    RetMaxZrazky.NeprednostnaPohladavka1 = RetMaxZrazky.NeprednostnaPohladavka1 - ZivotneMinimumPovinny * Var_PocetNaManzelku
                    RetMaxZrazky.NeprednostnaPohladavka1 = RetMaxZrazky.NeprednostnaPohladavka1 - ZivotneMinimumDeti * Var_PocetNaDeti
                End If
                ' Same thirds rounding. Below the limit a third of the total is kept; otherwise a
                ' third of the limit plus the excess over it, 325.72 for 600 with limit 411.41. No
                ' second part is stored for this claim.
                RetMaxZrazky.NeprednostnaPohladavka1 = Floor(RetMaxZrazky.NeprednostnaPohladavka1 / 3 * 100) / 100 * 3

                If RetMaxZrazky.NeprednostnaPohladavka1 < VyzivnePocetMinimIneMaxZrazky Then
                    RetMaxZrazky.NeprednostnaPohladavka1 = RetMaxZrazky.NeprednostnaPohladavka1 / 3
                Else
                    RetMaxZrazky.NeprednostnaPohladavka1 = Floor(VyzivnePocetMinimIneMaxZrazky / 3 * 100) / 100 + RetMaxZrazky.NeprednostnaPohladavka1 - VyzivnePocetMinimIneMaxZrazky
                End If
                ' A wage below the protected amounts would give a negative result, which becomes
                ' zero.
                If RetMaxZrazky.NeprednostnaPohladavka1 < 0 Then RetMaxZrazky.NeprednostnaPohladavka1 = 0

                ' Priority ceiling repeats the same subtraction, rounding and split, so its first
                ' part always equals NeprednostnaPohladavka1; it also stores the second part.
                RetMaxZrazky.PrednostnaPohladavka1 = RetMaxZrazky.CistaMzdaSpolu - VyplatenaCiastkaBezne

                If in_zamestnanec.PamKmenParametre.DochodcaZrazky Then
                    RetMaxZrazky.PrednostnaPohladavka1 = RetMaxZrazky.PrednostnaPohladavka1 - ZivotneMinimumDochodcaManzelka * Var_PocetNaManzelku
                    RetMaxZrazky.PrednostnaPohladavka1 = RetMaxZrazky.PrednostnaPohladavka1 - ZivotneMinimumDochodcaDeti * Var_PocetNaDeti
                Else
                    RetMaxZrazky.PrednostnaPohladavka1 = RetMaxZrazky.PrednostnaPohladavka1 - ZivotneMinimumPovinny * Var_PocetNaManzelku
                    RetMaxZrazky.PrednostnaPohladavka1 = RetMaxZrazky.PrednostnaPohladavka1 - ZivotneMinimumDeti * Var_PocetNaDeti
                End If
                RetMaxZrazky.PrednostnaPohladavka1 = Floor(RetMaxZrazky.PrednostnaPohladavka1 / 3 * 100) / 100 * 3

                If RetMaxZrazky.PrednostnaPohladavka1 < VyzivnePocetMinimIneMaxZrazky Then
                    RetMaxZrazky.PrednostnaPohladavka1 = RetMaxZrazky.PrednostnaPohladavka1 / 3
                    RetMaxZrazky.PrednostnaPohladavka2 = RetMaxZrazky.PrednostnaPohladavka1
                Else
                    RetMaxZrazky.PrednostnaPohladavka2 = Floor(VyzivnePocetMinimIneMaxZrazky / 3 * 100) / 100
                    RetMaxZrazky.PrednostnaPohladavka1 = Floor(VyzivnePocetMinimIneMaxZrazky / 3 * 100) / 100 + RetMaxZrazky.PrednostnaPohladavka1 - VyzivnePocetMinimIneMaxZrazky
                End If
                ' Both parts are clamped to zero.
                If RetMaxZrazky.PrednostnaPohladavka1 < 0 Then RetMaxZrazky.PrednostnaPohladavka1 = 0
                If RetMaxZrazky.PrednostnaPohladavka2 < 0 Then RetMaxZrazky.PrednostnaPohladavka2 = 0

            End If

        End Sub

    End Class

End Namespace
