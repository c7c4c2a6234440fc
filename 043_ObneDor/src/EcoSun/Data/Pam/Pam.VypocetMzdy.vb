' Partial VypocetMzdy code holding two steps of a payroll run for the period Rok/Mesiac, both
' working on the shared EditUOW unit of work. UlozZrazkyDoZoznamuZrazokZamestnanca writes each
' computed item back into its stored tPamZrazky record, keeps one tPamZrazkyArchiv row per period,
' recomputes Zrazene and Zostatok, and commits once at the end. MaxSumaZrazky2022_2 fills limit
' fields of a MaxZrazky passed by reference. It starts from its CistaMzdaSpolu, a tZivotneMinimum
' amount valid for the month, optional tPamZrazkyKonstanty percentages and counts of tPamRodina
' rows. Both methods read the fields Rok, Mesiac and EditUOW, and the first also reads
' DictZrazeneZrazkySpoluZaPracPomery, which must already be filled when it runs.
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports System.Linq
Imports ObneDor.Fw.Data

Namespace EcoSun.Data.Pam

    Partial Public Class VypocetMzdy
        Implements IDisposable

        ''' <summary>
        ''' Writes the results for one employee back to storage. Each item is matched to its
        ''' tPamZrazky record by Oid, and the amount for this period comes from
        ''' DictZrazeneZrazkySpoluZaPracPomery rather than from the item itself.
        ''' </summary>
        Private Sub UlozZrazkyDoZoznamuZrazokZamestnanca(ByVal ZoznamZrazok As List(Of VypocitaneZrazky))
            For Each zrazka As VypocitaneZrazky In ZoznamZrazok
                ' Items with an empty Oid have no stored record to update, so they are skipped.
                If zrazka.Oid = Guid.Empty Then
                    Continue For
                End If
                Dim zaznamZrazok As tPamZrazky = CType(EditUOW.FindObject(GetType(tPamZrazky), CriteriaOperator.Parse("Oid=? ", zrazka.Oid)), tPamZrazky)
                ' An Oid missing from the dictionary means nothing was taken this period, so
                ' Zrazka becomes 0. The archive row and the totals below are still updated.
                If DictZrazeneZrazkySpoluZaPracPomery.ContainsKey(zrazka.Oid) = True Then
                    zaznamZrazok.Zrazka = DictZrazeneZrazkySpoluZaPracPomery(zrazka.Oid)
                Else
                    zaznamZrazok.Zrazka = 0
                End If

                'ak si pamata nejake spatne zrazene zrazky, tak zaruci aby sa neodratali dva krat, aj ked ich uz zaplatil
                zaznamZrazok.Zrazene = CDec(EditUOW.Evaluate(GetType(tPamZrazkyArchiv), CriteriaOperator.Parse("Sum(Zrazka)"), CriteriaOperator.Parse("Zrazky.Oid=?", zaznamZrazok.Oid)))
                ' A Sum over no rows gives Nothing, and CDec turns that into 0. Subtracting the
                ' archive rows for the current Rok/Mesiac keeps a rerun of the same period from
                ' counting its amount twice. For example, archive rows of 50 and 30, where the 30
                ' belongs to this period, leave 50 before the new amount is added.
                zaznamZrazok.Zrazene -= CDec(EditUOW.Evaluate(GetType(tPamZrazkyArchiv), CriteriaOperator.Parse("Sum(Zrazka)"), CriteriaOperator.Parse("Zrazky.Oid=? And Rok=? And Mesiac=? ", zaznamZrazok.Oid, Rok, Mesiac))) 'odcitani pripadnych zrazok v akt. obdobi

                ' The current amount is added back, so Zrazene equals all earlier periods plus
                ' this one.
                zaznamZrazok.Zrazene += zaznamZrazok.Zrazka

                With zaznamZrazok.Archiv
                    ' The Archiv collection is narrowed to the current period, so the branch below
                    ' updates that period's row or creates one. This keeps a single archive row
                    ' per period.
                    .Criteria = CriteriaOperator.Parse("Rok=? And Mesiac=? ", Rok, Mesiac)
                    If .Count > 0 Then
                        ' Only the first matching row is updated. Any further rows for the same
                        ' period keep their old amounts.
                        CType(.[Object](0), tPamZrazkyArchiv).Zrazka = zaznamZrazok.Zrazka
                        CType(.[Object](0), tPamZrazkyArchiv).Save()
                    Else
                        Dim zaznamArchiv As New tPamZrazkyArchiv(EditUOW) With {.Zrazka = zaznamZrazok.Zrazka, .Rok = Rok, .Mesiac = Mesiac}
                        ' The new row is linked through the Archiv association and is saved with
                        ' the parent when the unit of work commits.
                        zaznamZrazok.Archiv.Add(zaznamArchiv)
                    End If
                End With

                ' A remaining balance is kept only for records without MesacnaZrazka that are
                ' either not PravidelnaZrazka or have DruhZrazky of 2 or more. For example,
                ' DlznaSuma 1000 with Zrazene 350 leaves Zostatok 650. Every other record gets 0.
                If zaznamZrazok.MesacnaZrazka = False AndAlso (zaznamZrazok.TypZrazky <> CStav_TypZrazky.PravidelnaZrazka OrElse zaznamZrazok.DruhZrazky >= 2) Then
                    zaznamZrazok.Zostatok = zaznamZrazok.DlznaSuma - zaznamZrazok.Zrazene
                Else
                    zaznamZrazok.Zostatok = 0
                End If
                ' Stored as Mesiac, a slash, then Rok, with the month not zero-padded.
                zaznamZrazok.PoslednaZrazka = Mesiac.ToString() & "/" & Rok.ToString()
                zaznamZrazok.Save()
            Next
            ' All records touched in the loop are committed together in one call, not one by one.
            EditUOW.CommitChanges()
        End Sub

        ''' <summary>
        ''' Reads RetMaxZrazky.CistaMzdaSpolu, which the caller must set beforehand, and overwrites
        ''' the five limit fields. NeprednostnaPohladavka1 doubles as a status: it stays -1 if no
        ''' tZivotneMinimum amount is found, and becomes -3 for a month outside 1 to 12.
        ''' </summary>
        Private Sub MaxSumaZrazky2022_2(ByRef RetMaxZrazky As MaxZrazky, ByVal in_zamestnanec As tPamKmen, ByVal in_mesiac As Integer)
            '---v tejto procedure bude riesenie po 1.1.2022
            'Parametre pre nove vypocty
            Dim uBeznaPovinnaOsoba As New Decimal(60L)
            ' These percentages are fallbacks, used only when no tPamZrazkyKonstanty record is
            ' valid for the month.
            Dim uBeznaPreManzelku As New Decimal(25L)
            Dim uBeznaNaDieta As New Decimal(25L)
            Dim uVyzivnePovinnaOsoba As New Decimal(70L)
            Dim uVyzivnePreManzelku As New Decimal(70L)
            Dim uVyzivnePreDieta As New Decimal(70L)
            Dim uDochodcaPovinnaOsoba As New Decimal(100L)
            Dim uDochodcaPreManzelku As New Decimal(50L)
            Dim uDochodcaPreDieta As New Decimal(50L)
            Dim ZivotneMinimum_NasobokZivotnehoMinima As New Decimal(1.5)

            'pripravime si a nastavime pociatocne hodnoty
            RetMaxZrazky.NeprednostnaPohladavka1 = -1
            RetMaxZrazky.PrednostnaPohladavka1 = 0D
            RetMaxZrazky.Vyzivne1 = 0D
            RetMaxZrazky.PrednostnaPohladavka2 = 0D
            RetMaxZrazky.Vyzivne2 = 0D
            ' Any month outside 1 to 12 exits with -3 before any record lookup, because New Date
            ' below would fail for such a month.
            If (IsNothing(in_mesiac) = True) Or Not ((IsNothing(in_mesiac) = False AndAlso in_mesiac > 0) And in_mesiac < 13) Then
                'mesiac nie je 1 az 12
                RetMaxZrazky.NeprednostnaPohladavka1 = -3
                Exit Sub
            End If

            ' Looks up the constants record valid on the first day of the month in Rok, so the
            ' percentages in force at that date replace the fallbacks.
            Dim zaznamUctovnychKonstanMzdPreZrazky As tPamZrazkyKonstanty = CType(XpoEcoSunPlatnyOd.PlatnyZaznam(GetType(tPamZrazkyKonstanty), EditUOW, New Date(Rok, in_mesiac, 1), Nothing, Nothing), tPamZrazkyKonstanty)
            If IsNothing(zaznamUctovnychKonstanMzdPreZrazky) = False Then
                uBeznaPovinnaOsoba = zaznamUctovnychKonstanMzdPreZrazky.BeznaNepostihCiastkaPovinny
                uBeznaPreManzelku = zaznamUctovnychKonstanMzdPreZrazky.BeznaNepostihCiastkaManzelka
                uBeznaNaDieta = zaznamUctovnychKonstanMzdPreZrazky.BeznaNepostihCiastkaDeti
                uVyzivnePovinnaOsoba = zaznamUctovnychKonstanMzdPreZrazky.VyzivneNepostihCiastkaPovinny
                uVyzivnePreManzelku = zaznamUctovnychKonstanMzdPreZrazky.VyzivneNepostihCiastkaManzelka
                uVyzivnePreDieta = zaznamUctovnychKonstanMzdPreZrazky.VyzivneNepostihCiastkaDeti
                uDochodcaPovinnaOsoba = zaznamUctovnychKonstanMzdPreZrazky.DochodcaNepostihCiastkaPovinny
                uDochodcaPreManzelku = zaznamUctovnychKonstanMzdPreZrazky.DochodcaNepostihCiastkaManzelka
                uDochodcaPreDieta = zaznamUctovnychKonstanMzdPreZrazky.DochodcaNepostihCiastkaDeti
                ZivotneMinimum_NasobokZivotnehoMinima = zaznamUctovnychKonstanMzdPreZrazky.NasobokZivotnehoMinima
            End If

            Dim ZivotneMinimum_Ciastky2 As Decimal = 0D
            ' An ObdobieRokMesiac above 202206 selects the first amount, and values from 202201
            ' through 202206 select the second. Any earlier value leaves ZivotneMinimum_Ciastky2
            ' at 0, which then affects only the Vyzivne split below.
            Select Case CType(EditUOW.AplikaciaData, ObneDor.Fw.Base.AplikaciaBase).ROT.ObdobieRokMesiac
                Case Is > 202206
                    ZivotneMinimum_Ciastky2 = 984.54D
                Case Is >= 202201
                    ZivotneMinimum_Ciastky2 = 915.84D
            End Select

            'pokial ma cistu mzdu = 0 tak nema co zrazat
            If RetMaxZrazky.CistaMzdaSpolu = 0D Then
                RetMaxZrazky.NeprednostnaPohladavka1 = 0D
                Exit Sub
            End If

            Dim ZivotneMinimum_Ciastky As Decimal = CType(XpoEcoSunPlatnyOd.PlatnyZaznam(GetType(tZivotneMinimum), EditUOW, New Date(Rok, in_mesiac, 1), Nothing, Nothing), tZivotneMinimum).Ciastka
            ' A zero amount exits while NeprednostnaPohladavka1 still holds -1, so callers can
            ' tell a missing amount apart from a zero limit.
            If ZivotneMinimum_Ciastky = 0D Then
                'pozor ziadna ciastka!
                Exit Sub
            End If

            ' The pattern Floor(x * p / 100 * 100) / 100 takes p percent and truncates to whole
            ' cents. For example, 234.42 at 60 percent is 140.652, which becomes 140.65.
            Dim K20 As Decimal = Math.Floor(ZivotneMinimum_Ciastky * uBeznaPovinnaOsoba / 100D * 100D) / 100D
            '100% ZM
            Dim K21 As Decimal = ZivotneMinimum_Ciastky
            Dim K24 As Decimal = Math.Floor(K20 * uBeznaPreManzelku / 100D * 100D) / 100D
            Dim K25 As Decimal = Math.Floor(K20 * uBeznaNaDieta / 100D * 100D) / 100D
            Dim K58 As Decimal = Math.Floor(K20 * uDochodcaPreManzelku / 100D * 100D) / 100D
            Dim K59 As Decimal = Math.Floor(K20 * uDochodcaPreDieta / 100D * 100D) / 100D
            Dim ZivotneMinimum_PrednostnaPohladavka1 As Decimal = Math.Floor(ZivotneMinimum_Ciastky * uBeznaPreManzelku / 100D * 100D) / 100D
            Dim ZivotneMinimum_PrednostnaPohladavka2 As Decimal = Math.Floor(ZivotneMinimum_Ciastky * uBeznaNaDieta / 100D * 100D) / 100D
            Dim ZivotneMinimum_PrednostnaPohladavka1Dochodca As Decimal = Math.Floor(ZivotneMinimum_Ciastky * uDochodcaPreManzelku / 100D * 100D) / 100D
            Dim ZivotneMinimum_PrednostnaPohladavka2Dochodca As Decimal = Math.Floor(ZivotneMinimum_Ciastky * uDochodcaPreDieta / 100D * 100D) / 100D

            ' Sum(1) counts this employee's tPamRodina rows that have VyzivovanaOsoba set and
            ' TypOsoby 10. The next query counts TypOsoby 20 the same way. With no matching rows
            ' the Sum is Nothing, which converts to 0.
            Dim pocetEvidovanychDeti As Integer = CType(EditUOW.Evaluate(GetType(tPamRodina), CriteriaOperator.Parse("Sum(1)"),
               CriteriaOperator.Parse(String.Format("{0}=? And {1}=? And {2}=?", NameOf(tPamRodina.VyzivovanaOsoba), NameOf(tPamRodina.TypOsoby), NameOf(tPamRodina.PamKmen)), True, 10, in_zamestnanec.Oid)),
               Integer)

            Dim pocetEvidovanychManzelov As Integer = CType(EditUOW.Evaluate(GetType(tPamRodina), CriteriaOperator.Parse("Sum(1)"),
               CriteriaOperator.Parse(String.Format("{0}=? And {1}=? And {2}=?", NameOf(tPamRodina.VyzivovanaOsoba), NameOf(tPamRodina.TypOsoby), NameOf(tPamRodina.PamKmen)), True, 20, in_zamestnanec.Oid)),
               Integer)


            Dim spoluZivotneMinimumCiastkaZaokruhlene As Decimal
            ' This value is rounded half away from zero, while most other steps truncate with
            ' Math.Floor.
            spoluZivotneMinimumCiastkaZaokruhlene = Math.Round(ZivotneMinimum_Ciastky * ZivotneMinimum_NasobokZivotnehoMinima, 2, MidpointRounding.AwayFromZero)
            Dim PrednostnaPohladavkaTriCiastky As Decimal
            ' Three times K20, which serves as the threshold for both three-way splits below.
            PrednostnaPohladavkaTriCiastky = Math.Round(K20 * 3, 2, MidpointRounding.AwayFromZero)
            '--Vyzivne prednostne

            'NEW - cista mzda - vyzivne maximalne do 60% z 70% bezneho zivotneho minima
            RetMaxZrazky.Vyzivne1 = RetMaxZrazky.CistaMzdaSpolu - Math.Floor(ZivotneMinimum_Ciastky * 0.6 * uVyzivnePovinnaOsoba / 100 * 100) / 100
            If in_zamestnanec.PamKmenParametre.DochodcaZrazky = True Then
                RetMaxZrazky.Vyzivne1 -= CDec(Math.Round(ZivotneMinimum_Ciastky * 0.5 * uVyzivnePreManzelku / 100, 2, MidpointRounding.AwayFromZero) * pocetEvidovanychManzelov)
                RetMaxZrazky.Vyzivne1 -= CDec(Math.Round(ZivotneMinimum_Ciastky * 0.5 * uVyzivnePreDieta / 100, 2, MidpointRounding.AwayFromZero) * pocetEvidovanychDeti)
            Else
                RetMaxZrazky.Vyzivne1 -= CDec(Math.Round(ZivotneMinimum_Ciastky * 0.25 * uVyzivnePreManzelku / 100, 2, MidpointRounding.AwayFromZero) * pocetEvidovanychManzelov)
                RetMaxZrazky.Vyzivne1 -= CDec(Math.Round(ZivotneMinimum_Ciastky * 0.25 * uVyzivnePreDieta / 100, 2, MidpointRounding.AwayFromZero) * pocetEvidovanychDeti)
            End If
            ' Truncates the value to a multiple of three cents, so it divides evenly into thirds.
            ' For example, 100 gives 33.33 per third and 99.99 in total.
            RetMaxZrazky.Vyzivne1 = Math.Floor(RetMaxZrazky.Vyzivne1 / 3 * 100) / 100 * 3

            ' Below the threshold, both groups get an equal third. Otherwise Vyzivne2 is capped at
            ' a truncated third of ZivotneMinimum_Ciastky2, and Vyzivne1 takes that third plus
            ' everything above ZivotneMinimum_Ciastky2. For example, with 915.84 and a value of
            ' 1200, Vyzivne2 is 305.28 and Vyzivne1 is 305.28 + 1200 - 915.84 = 589.44.
            If RetMaxZrazky.Vyzivne1 < PrednostnaPohladavkaTriCiastky Then
                RetMaxZrazky.Vyzivne1 /= 3
                RetMaxZrazky.Vyzivne2 = RetMaxZrazky.Vyzivne1
            Else
                'Vyzivne pre druhu prio.skup.
                RetMaxZrazky.Vyzivne2 = Math.Floor(ZivotneMinimum_Ciastky2 / 3 * 100) / 100
                'Vyzivne pre prvu prio.skup.
                RetMaxZrazky.Vyzivne1 = Math.Floor(ZivotneMinimum_Ciastky2 / 3 * 100) / 100 + RetMaxZrazky.Vyzivne1 - ZivotneMinimum_Ciastky2
            End If
            If RetMaxZrazky.Vyzivne1 < 0 Then RetMaxZrazky.Vyzivne1 = 0
            If RetMaxZrazky.Vyzivne2 < 0 Then RetMaxZrazky.Vyzivne2 = 0

            If in_zamestnanec.PamKmenParametre.DochodcaZrazky = True Then
                uBeznaPovinnaOsoba = uDochodcaPovinnaOsoba
                uBeznaPreManzelku = uDochodcaPreManzelku
                uBeznaNaDieta = uDochodcaPreDieta
            End If
            '--Neprednostne zrazky
            Dim PrednostnaPohladavka1 As Decimal
            If in_zamestnanec.PamKmenParametre.DochodcaZrazky = True Then
                ' The amounts protected for counted spouses and children come from K20 scaled by
                ' the pensioner or the regular percentages. This total is what
                ' NeprednostnaPohladavka1 is computed against.
                PrednostnaPohladavka1 = K58 * pocetEvidovanychManzelov
                PrednostnaPohladavka1 += K59 * pocetEvidovanychDeti
            Else
                PrednostnaPohladavka1 = K24 * pocetEvidovanychManzelov
                PrednostnaPohladavka1 += K25 * pocetEvidovanychDeti
            End If

            Dim cistaMzdaMinusPrednostnePohladavky As Decimal = RetMaxZrazky.CistaMzdaSpolu - PrednostnaPohladavka1
            ' When the wage left after those amounts is under three times K20, the limit is a
            ' truncated third of what remains above K20. For example, 600 - 140.65 - 70 = 389.35
            ' gives 129.78.
            If cistaMzdaMinusPrednostnePohladavky < PrednostnaPohladavkaTriCiastky Then
                RetMaxZrazky.NeprednostnaPohladavka1 = RetMaxZrazky.CistaMzdaSpolu - K20 - PrednostnaPohladavka1
                RetMaxZrazky.NeprednostnaPohladavka1 = Math.Floor(RetMaxZrazky.NeprednostnaPohladavka1 / 3 * 100) / 100
            Else
                Dim K_4 As Decimal
                Dim K_6 As Decimal
                Dim K_7 As Decimal

                K_4 = Math.Floor(PrednostnaPohladavkaTriCiastky / 3 * 100) / 100
                K_6 = PrednostnaPohladavkaTriCiastky + PrednostnaPohladavka1
                ' Above the threshold, K_4 is a truncated third of the threshold. If the wage
                ' still exceeds the threshold, the protected amounts and K_4, the whole excess
                ' over the threshold and the protected amounts is allowed. Otherwise the limit is
                ' a third of the wage minus K_4 and those amounts.
                If RetMaxZrazky.CistaMzdaSpolu - K_6 - K_4 > 0 Then
                    RetMaxZrazky.NeprednostnaPohladavka1 = RetMaxZrazky.CistaMzdaSpolu - PrednostnaPohladavkaTriCiastky - PrednostnaPohladavka1
                Else
                    K_7 = Math.Floor(((RetMaxZrazky.CistaMzdaSpolu - K_4 - PrednostnaPohladavka1) / 3) * 100) / 100
                    RetMaxZrazky.NeprednostnaPohladavka1 = K_7
                End If
            End If
            ' Negative results from either branch are clamped to 0, so the limit never comes out
            ' below zero.
            If RetMaxZrazky.NeprednostnaPohladavka1 < 0 Then RetMaxZrazky.NeprednostnaPohladavka1 = 0

            ' The starting point is the net wage minus the full K21 amount and the per-person
            ' amounts computed directly from ZivotneMinimum_Ciastky, not from K20.
            RetMaxZrazky.PrednostnaPohladavka1 = RetMaxZrazky.CistaMzdaSpolu - K21
            If in_zamestnanec.PamKmenParametre.DochodcaZrazky = True Then
                RetMaxZrazky.PrednostnaPohladavka1 -= ZivotneMinimum_PrednostnaPohladavka1Dochodca * pocetEvidovanychManzelov
                RetMaxZrazky.PrednostnaPohladavka1 -= ZivotneMinimum_PrednostnaPohladavka2Dochodca * pocetEvidovanychDeti
            Else
                RetMaxZrazky.PrednostnaPohladavka1 -= ZivotneMinimum_PrednostnaPohladavka1 * pocetEvidovanychManzelov
                RetMaxZrazky.PrednostnaPohladavka1 -= ZivotneMinimum_PrednostnaPohladavka2 * pocetEvidovanychDeti
            End If

            ' This split mirrors the Vyzivne one but uses PrednostnaPohladavkaTriCiastky as the
            ' cap. Below it, the value is trimmed to whole thirds and each of
            ' PrednostnaPohladavka1 and PrednostnaPohladavka2 gets one third. Above it,
            ' PrednostnaPohladavka2 gets a truncated third of the cap, and PrednostnaPohladavka1
            ' gets that third plus the excess over the cap.
            If RetMaxZrazky.PrednostnaPohladavka1 < PrednostnaPohladavkaTriCiastky Then
                RetMaxZrazky.PrednostnaPohladavka1 = Math.Floor(RetMaxZrazky.PrednostnaPohladavka1 / 3 * 100) / 100 * 3
                RetMaxZrazky.PrednostnaPohladavka1 /= 3
                RetMaxZrazky.PrednostnaPohladavka2 = RetMaxZrazky.PrednostnaPohladavka1
            Else
                RetMaxZrazky.PrednostnaPohladavka2 = Math.Floor(PrednostnaPohladavkaTriCiastky / 3 * 100) / 100
                RetMaxZrazky.PrednostnaPohladavka1 = Math.Floor(PrednostnaPohladavkaTriCiastky / 3 * 100) / 100 + RetMaxZrazky.PrednostnaPohladavka1 - PrednostnaPohladavkaTriCiastky
            End If

            ' Both results are clamped at 0 after the split, because a small wage can leave the
            ' starting value negative.
            If RetMaxZrazky.PrednostnaPohladavka1 < 0 Then RetMaxZrazky.PrednostnaPohladavka1 = 0
            If RetMaxZrazky.PrednostnaPohladavka2 < 0 Then RetMaxZrazky.PrednostnaPohladavka2 = 0
        End Sub


    End Class

End Namespace
