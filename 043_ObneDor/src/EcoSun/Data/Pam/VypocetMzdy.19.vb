' Computes the monthly child tax bonus for one employment as part of the partial VypocetMzdy
' payroll calculation. Both bonus subs load the employee's eligible children for the computed
' Rok/Mesiac with the same XPO criteria. Each counted child gets a PamRodinaVypocet record from
' DajNovyZaznamRodinaVypocet, stored in DictPamRodinaVypocet under the employment Oid. The bonus
' total is written back through the ByRef lBonus, and the chosen method and partial amounts are
' written onto PamMzdyVypocet. The age-limit helpers run in their own unit of work and commit
' BonusDo changes, so they must run before the list is queried.
Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering
Imports ObneDor.EcoSun.Data
Imports ObneDor.EcoSun.Data.Base
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

Namespace EcoSun.Data.Pam

    Partial Public Class VypocetMzdy
        Implements IDisposable


        ''' <summary>
        ''' Sets lBonus to the smaller of two amounts: a per-child sum and a percentage of the wage
        ''' base. For example, with two children, one whose age equals PamCas_KlzaveVolno and one
        ''' whose age does not, the sum is 140 + 50 = 190. If the base is 1299 and the percentage
        ''' for two children were 20, that amount is 259.80, so lBonus = 190. With no eligible
        ''' children, lBonus is left unchanged.
        ''' </summary>
        Private Sub DanovyBonusOdRoku2023(ByRef lPracPomer As tPamPracovnyPomer, ByRef lMzdyVypocet As PamMzdyVypocet, ByRef lBonus As Decimal)
            Dim dietalist As XPCollection
            Dim lDietaVypocet As PamRodinaVypocet
            Dim dietacount As Integer
            Dim VyplatitDB1dieta As Decimal
            Dim VyplatitDB2deti As Decimal
            Dim VyplatitDB3deti As Decimal
            Dim VyplatitDB4deti As Decimal
            Dim VyplatitDB5deti As Decimal
            Dim VyplatitDB6deti As Decimal

            Dim VypocetAktualnyMaxPercentom As Decimal
            Dim SumaMaxPercent As Decimal

            'do Subiecta sa neberu deti starsie ako 25 rokov
            VypniDanovyBonusDetomNad25(lPracPomer)

            ' Matches this employee's children flagged for the bonus whose bonus window overlaps
            ' the computed month. BonusOd must be before the first day of the next month, and
            ' BonusDo must be empty or on or after the first day of this month. When Mesiac equals
            ' PamCas_PVsNahradouNesledovane, the next-month date rolls to January of Rok + 1.
            dietalist = New XPCollection(EditUOW, GetType(tPamRodina), CriteriaOperator.Parse($"{tPamRodina.PropNamePamKmen}=? And 
                                                                                                            {tPamRodina.PropNameDanovyBonus}=? And 
                                                                                                            {tPamRodina.PropNameTypOsoby}=? And 
                                                                                                            {tPamRodina.PropNameBonusOd}<? And 
                                                                                                            (IsNull({tPamRodina.PropNameBonusDo}) Or {tPamRodina.PropNameBonusDo}>=?)",
                lPracPomer.Zamestnanec.Oid, True, enumTypOsoby.Dieťa, New Date(IIf(Me.Mesiac = PamCas_PVsNahradouNesledovane, Me.Rok + 1, Me.Rok), IIf(Me.Mesiac = PamCas_PVsNahradouNesledovane, 1, Me.Mesiac + 1), 1), New Date(Me.Rok, Me.Mesiac, 1)))
            dietacount = dietalist.Count
            ' Returning here skips every field update below, so PamMzdyVypocet keeps its earlier
            ' DB values.
            If dietacount <= 0 Then
                Return
            End If

            ' VyplatitDB1dieta is the running per-child sum. VyplatitDB2deti and VyplatitDB3deti
            ' only hold the two per-child amounts, and the other three variables are not used in
            ' this sub.
            VyplatitDB1dieta = 0
            VyplatitDB2deti = New Decimal(140)
            VyplatitDB3deti = New Decimal(50)
            VyplatitDB4deti = 0
            VyplatitDB5deti = 0
            VyplatitDB6deti = 0

            ' The base for the percentage limit is the gross wage minus the employee's total
            ' insurance contributions, and it is stored on the result so it can be shown later.
            lMzdyVypocet.VymeriavaciZakladPreDB = lMzdyVypocet.HrubaMzda - PoistneZamestnanecSpolu(lMzdyVypocet)
            For Each vDieta As tPamRodina In dietalist
                lDietaVypocet = DajNovyZaznamRodinaVypocet(vDieta, lPracPomer)
                ' Age comes from the 2023 variant of the age function, evaluated for Rok and
                ' Mesiac.
                Dim vekdietata As Integer = DatoveFunkciePAM.DajVekDietata2023(vDieta.DatumNarodenia.Date, Me.Rok, Me.Mesiac)
                lDietaVypocet.VekDietata = vekdietata
                lDietaVypocet.DanovyBonus = True

                ' A child whose computed age equals PamCas_KlzaveVolno adds the higher amount
                ' (140); every other child adds 50.
                If vekdietata = PamCas_KlzaveVolno Then
                    VyplatitDB1dieta += VyplatitDB2deti
                Else
                    VyplatitDB1dieta += VyplatitDB3deti
                End If

                ' Creates the list for this employment on first use, so records from several
                ' children and calls accumulate under one key.
                If Not Me.DictPamRodinaVypocet.ContainsKey(lPracPomer.Oid) Then Me.DictPamRodinaVypocet.Add(lPracPomer.Oid, New List(Of PamRodinaVypocet))
                DictPamRodinaVypocet(lPracPomer.Oid).Add(lDietaVypocet)
                lDietaVypocet = Nothing
            Next

            ' The percentage setting is chosen by the number of children in the query result; six
            ' or more share PercentoNaDBPre6Deti. The result is rounded to cents, with halves away
            ' from zero.
            Select Case dietacount
                Case 1
                    VypocetAktualnyMaxPercentom = Decimal.Round(lMzdyVypocet.VymeriavaciZakladPreDB * (PercentoNaDBPre1Dieta / New Decimal(100)), 2, MidpointRounding.AwayFromZero)
                Case 2
                    VypocetAktualnyMaxPercentom = Decimal.Round(lMzdyVypocet.VymeriavaciZakladPreDB * (PercentoNaDBPre2Deti / New Decimal(100)), 2, MidpointRounding.AwayFromZero)
                Case 3
                    VypocetAktualnyMaxPercentom = Decimal.Round(lMzdyVypocet.VymeriavaciZakladPreDB * (PercentoNaDBPre3Deti / New Decimal(100)), 2, MidpointRounding.AwayFromZero)
                Case 4
                    VypocetAktualnyMaxPercentom = Decimal.Round(lMzdyVypocet.VymeriavaciZakladPreDB * (PercentoNaDBPre4Deti / New Decimal(100)), 2, MidpointRounding.AwayFromZero)
                Case 5
                    VypocetAktualnyMaxPercentom = Decimal.Round(lMzdyVypocet.VymeriavaciZakladPreDB * (PercentoNaDBPre5Deti / New Decimal(100)), 2, MidpointRounding.AwayFromZero)
                Case Else
                    VypocetAktualnyMaxPercentom = Decimal.Round(lMzdyVypocet.VymeriavaciZakladPreDB * (PercentoNaDBPre6Deti / New Decimal(100)), 2, MidpointRounding.AwayFromZero)
            End Select

            ' Takes the minimum of the two amounts; when they are equal, the percentage amount is
            ' used, which has the same value.
            If VyplatitDB1dieta < VypocetAktualnyMaxPercentom Then
                SumaMaxPercent = VyplatitDB1dieta
            Else
                SumaMaxPercent = VypocetAktualnyMaxPercentom
            End If

            lBonus = SumaMaxPercent
            ' Both partial amounts are kept so that the result shows which limit applied.
            lMzdyVypocet.SposobVypoctuDB = enumSposobVypoctuDB.Nový
            lMzdyVypocet.PocetDetiPreDB = dietacount
            lMzdyVypocet.NovyDBmaxCiastky = VyplatitDB1dieta
            lMzdyVypocet.NovyDBzCZD = VypocetAktualnyMaxPercentom

        End Sub

        ''' <summary>
        ''' For periods from 202207 on, takes the larger of two amounts: the per-child amount from
        ''' DanovyBonus and the smaller of a capped per-child sum and a percentage of the base.
        ''' Earlier periods add DajDanovyBonusNaDieta for each child and stop children past
        ''' PamCas_Absencia years. The period is read from ROT, not from Rok/Mesiac.
        ''' </summary>
        Private Sub DanovyBonusDoRoku2022(ByRef lPracPomer As tPamPracovnyPomer, ByRef lMzdyVypocet As PamMzdyVypocet, ByRef lBonus As Decimal)
            Dim dietalist As XPCollection
            Dim lDietaVypocet As PamRodinaVypocet
            Dim dietacount As Integer
            Dim VyplatitDB1dieta As Decimal
            Dim VyplatitDB2deti As Decimal
            Dim VyplatitDB3deti As Decimal
            Dim VyplatitDB5deti As Decimal
            Dim VyplatitDB6deti As Decimal

            Dim ObdobieRokMesiac As Integer

            'do 30.6.2022: Do 18 rokov bez stredoskoloka, bez velkeho absolventa, deti so zdom.postihnutim a usmernovany lekarom do 26-ky
            ' do subiecta sa nemaju brat deti podla stareho systemu do 18-ky

            dietalist = New XPCollection(EditUOW, GetType(tPamRodina), CriteriaOperator.Parse($"{tPamRodina.PropNamePamKmen}=? And 
                                                                                                            {tPamRodina.PropNameDanovyBonus}=? And 
                                                                                                            {tPamRodina.PropNameTypOsoby}=? And 
                                                                                                            {tPamRodina.PropNameBonusOd}<? And 
                                                                                                            (IsNull({tPamRodina.PropNameBonusDo}) Or {tPamRodina.PropNameBonusDo}>=?)",
                lPracPomer.Zamestnanec.Oid, True, enumTypOsoby.Dieťa, New Date(IIf(Me.Mesiac = PamCas_PVsNahradouNesledovane, Me.Rok + 1, Me.Rok), IIf(Me.Mesiac = PamCas_PVsNahradouNesledovane, 1, Me.Mesiac + 1), 1), New Date(Me.Rok, Me.Mesiac, 1)))
            ' With no matching children, lBonus and all DB fields stay as they were.
            dietacount = dietalist.Count
            If dietacount <= 0 Then
                Return
            End If

            VyplatitDB1dieta = 0
            VyplatitDB2deti = 0
            VyplatitDB3deti = 0
            VyplatitDB5deti = 0
            VyplatitDB6deti = 0

            ' ObdobieRokMesiac is a year-and-month integer (yyyymm), so a plain numeric comparison
            ' orders periods.
            ObdobieRokMesiac = Me.EditUOW.AplikaciaData.ROT.ObdobieRokMesiac
            If ObdobieRokMesiac >= 202207 Then
                lMzdyVypocet.VymeriavaciZakladPreDB = lMzdyVypocet.HrubaMzda - PoistneZamestnanecSpolu(lMzdyVypocet)
                For Each vDieta As tPamRodina In dietalist
                    ' A child with PoberaObedyZadarmo set gets no record and adds nothing to
                    ' either sum.
                    If vDieta.PoberaObedyZadarmo Then
                    Else
                        lDietaVypocet = DajNovyZaznamRodinaVypocet(vDieta, lPracPomer)
                        Dim vekdietata As Integer = DatoveFunkciePAM.DajVekDietata(vDieta.DatumNarodenia.Date, Me.Rok, Me.Mesiac)
                        lDietaVypocet.VekDietata = vekdietata
                        lDietaVypocet.DanovyBonus = True

                        ' VyplatitDB2deti collects the amount computed under the original method
                        ' for each child.
                        VyplatitDB2deti += DajDanovyBonusNaDieta202207(vDieta, vekdietata)

                        ' Because the condition is the same on every pass, a gross wage below
                        ' DanovyBonusMinDanZakl keeps the original-method sum at zero for the
                        ' whole loop.
                        If lMzdyVypocet.HrubaMzda < Me.PamNastaveniaGlobal.DanovyBonusMinDanZakl Then
                            VyplatitDB2deti = 0
                        End If

                        ' The cap sum adds 70 for a child aged 6 or aged
                        ' PamCas_SprevadzanieClenaRodiny, and 40 otherwise.
                        If vekdietata = 6 OrElse vekdietata = PamCas_SprevadzanieClenaRodiny Then
                            VyplatitDB3deti += 70
                        Else
                            VyplatitDB3deti += 40
                        End If

                        ' The list is keyed by employment Oid, the same key the 2023 sub and
                        ' DajDanovyBonusNaDieta use.
                        If Not Me.DictPamRodinaVypocet.ContainsKey(lPracPomer.Oid) Then Me.DictPamRodinaVypocet.Add(lPracPomer.Oid, New List(Of PamRodinaVypocet))
                        DictPamRodinaVypocet(lPracPomer.Oid).Add(lDietaVypocet)
                        lDietaVypocet = Nothing
                    End If
                Next

                ' The same percentage table as the 2023 sub, applied to HrubaMzda minus employee
                ' insurance.
                Select Case dietacount
                    Case 1
                        VyplatitDB6deti = Decimal.Round(lMzdyVypocet.VymeriavaciZakladPreDB * (PercentoNaDBPre1Dieta / New Decimal(100)), 2, MidpointRounding.AwayFromZero)
                    Case 2
                        VyplatitDB6deti = Decimal.Round(lMzdyVypocet.VymeriavaciZakladPreDB * (PercentoNaDBPre2Deti / New Decimal(100)), 2, MidpointRounding.AwayFromZero)
                    Case 3
                        VyplatitDB6deti = Decimal.Round(lMzdyVypocet.VymeriavaciZakladPreDB * (PercentoNaDBPre3Deti / New Decimal(100)), 2, MidpointRounding.AwayFromZero)
                    Case 4
                        VyplatitDB6deti = Decimal.Round(lMzdyVypocet.VymeriavaciZakladPreDB * (PercentoNaDBPre4Deti / New Decimal(100)), 2, MidpointRounding.AwayFromZero)
                    Case 5
                        VyplatitDB6deti = Decimal.Round(lMzdyVypocet.VymeriavaciZakladPreDB * (PercentoNaDBPre5Deti / New Decimal(100)), 2, MidpointRounding.AwayFromZero)
                    Case Else
                        VyplatitDB6deti = Decimal.Round(lMzdyVypocet.VymeriavaciZakladPreDB * (PercentoNaDBPre6Deti / New Decimal(100)), 2, MidpointRounding.AwayFromZero)
                End Select


                ' VyplatitDB5deti becomes the new-method amount, the smaller of the cap sum and
                ' the percentage amount.
                If VyplatitDB3deti < VyplatitDB6deti Then
                    VyplatitDB5deti = VyplatitDB3deti
                Else
                    VyplatitDB5deti = VyplatitDB6deti
                End If

                ' For example, with DanovyBonus 50 and two children of other ages, the original
                ' sum is 100 and the cap sum is 80. If the percentage amount is 300, the new
                ' amount is 80, so lBonus = 100 with method Pôvodný. On a tie, the new method is
                ' used.
                If VyplatitDB2deti > VyplatitDB5deti Then
                    lBonus = VyplatitDB2deti
                    lMzdyVypocet.SposobVypoctuDB = enumSposobVypoctuDB.Pôvodný
                Else
                    lBonus = VyplatitDB5deti
                    lMzdyVypocet.SposobVypoctuDB = enumSposobVypoctuDB.Nový
                End If

                ' All three partial amounts are stored whichever method won, so the result can be
                ' compared.
                lMzdyVypocet.PocetDetiPreDB = dietacount
                lMzdyVypocet.PovodnyVypocetDB = VyplatitDB2deti
                lMzdyVypocet.NovyDBmaxCiastky = VyplatitDB3deti
                lMzdyVypocet.NovyDBzCZD = VyplatitDB6deti
            Else
                ' Below the minimum gross wage, the older periods get no bonus and no
                ' PamRodinaVypocet records.
                If Me.PamNastaveniaGlobal.DanovyBonusMinDanZakl > lMzdyVypocet.HrubaMzda Then Exit Sub
                ' Walks the employee's Rodina collection in memory, applying the same conditions
                ' as the query above.
                For Each ld As tPamRodina In lPracPomer.Zamestnanec.Rodina
                    If ld.DanovyBonus AndAlso
                    ld.TypOsoby = enumTypOsoby.Dieťa AndAlso
                    ld.BonusOd < New Date(IIf(Me.Mesiac = PamCas_PVsNahradouNesledovane, Me.Rok + 1, Me.Rok), IIf(Me.Mesiac = PamCas_PVsNahradouNesledovane, 1, Me.Mesiac + 1), 1) AndAlso
                    (ld.BonusDo = Nothing OrElse ld.BonusDo >= New Date(Me.Rok, Me.Mesiac, 1)) Then
                        ' A child already past birthday + PamCas_Absencia years at the first day
                        ' of the month has BonusDo set to that birthday, a notice logged and no
                        ' bonus added. The change is made on the in-memory object and is not
                        ' committed here.
                        If (New Date(Me.Rok, Me.Mesiac, 1) - ld.DatumNarodenia.AddYears(PamCas_Absencia)).TotalDays > 0 Then
                            ld.BonusDo = ld.DatumNarodenia.AddYears(PamCas_Absencia)
                            ZapisOznameniaPriVypocte(lPracPomer, Me.Rok, Me.Mesiac, "Dovŕšený vek 25 rokov! Zastavenie výplaty daňového bonusu", False, "")
                            Continue For
                        End If
                        ' DajDanovyBonusNaDieta receives the running total and returns it with
                        ' this child's amount added.
                        lBonus = Me.DajDanovyBonusNaDieta(lPracPomer, lBonus, ld)
                    End If
                Next ld
            End If


        End Sub

        ''' <summary>
        ''' In a separate unit of work, sets BonusDo for children who passed birthday +
        ''' PamCas_KlzaveVolno years before the month and have no BonusDo yet, and logs a notice for
        ''' each. Children with an existing BonusDo are left untouched.
        ''' </summary>
        Private Sub VypniDanovyBonusDetomNad18(lPracPomer As tPamPracovnyPomer)
            Using UOW As New UnitOfWorkEcoSun(Me.EditUOW.AplikaciaDataEcoSun)
                ' Same eligibility filter as the bonus subs, but read through the new UOW so that
                ' the changes can be committed on their own.
                Dim detiList = New XPCollection(UOW, GetType(tPamRodina), CriteriaOperator.Parse($"{tPamRodina.PropNamePamKmen}=? And 
                                                                                                            {tPamRodina.PropNameDanovyBonus}=? And 
                                                                                                            {tPamRodina.PropNameTypOsoby}=? And 
                                                                                                            {tPamRodina.PropNameBonusOd}<? And 
                                                                                                            (IsNull({tPamRodina.PropNameBonusDo}) Or {tPamRodina.PropNameBonusDo}>=?)",
                   lPracPomer.Zamestnanec.Oid, True, enumTypOsoby.Dieťa, New Date(IIf(Me.Mesiac = PamCas_PVsNahradouNesledovane, Me.Rok + 1, Me.Rok), IIf(Me.Mesiac = PamCas_PVsNahradouNesledovane, 1, Me.Mesiac + 1), 1), New Date(Me.Rok, Me.Mesiac, 1)))

                For Each ld As tPamRodina In detiList
                    ' TotalDays > 0 means the first day of the computed month falls strictly after
                    ' that birthday.
                    If (New Date(Me.Rok, Me.Mesiac, 1) - ld.DatumNarodenia.AddYears(PamCas_KlzaveVolno)).TotalDays > 0 AndAlso ld.BonusDo = Nothing Then
                        ld.BonusDo = New Date(2024, 12, 31)
                        ZapisOznameniaPriVypocte(lPracPomer, Me.Rok, Me.Mesiac, "Dovŕšený vek 18 rokov! Zastavenie výplaty daňového bonusu", False, "")
                    End If
                Next ld
                ' The commit persists every BonusDo set in the loop at once; when nothing changed,
                ' nothing is written.
                UOW.CommitChanges()
            End Using
        End Sub

        ''' <summary>
        ''' Sets BonusDo to birthday + PamCas_Absencia years for matching children whose first day
        ''' of the month is later, logs a notice for each, and commits in its own UOW. The new
        ''' BonusDo falls before the first day of the month, so the filter's BonusDo condition no
        ''' longer matches that child.
        ''' </summary>
        Private Sub VypniDanovyBonusDetomNad25(lPracPomer As tPamPracovnyPomer)
            Using UOW As New UnitOfWorkEcoSun(Me.EditUOW.AplikaciaDataEcoSun)
                Dim detiList = New XPCollection(UOW, GetType(tPamRodina), CriteriaOperator.Parse($"{tPamRodina.PropNamePamKmen}=? And 
                                                                                                            {tPamRodina.PropNameDanovyBonus}=? And 
                                                                                                            {tPamRodina.PropNameTypOsoby}=? And 
                                                                                                            {tPamRodina.PropNameBonusOd}<? And 
                                                                                                            (IsNull({tPamRodina.PropNameBonusDo}) Or {tPamRodina.PropNameBonusDo}>=?)",
                   lPracPomer.Zamestnanec.Oid, True, enumTypOsoby.Dieťa, New Date(IIf(Me.Mesiac = PamCas_PVsNahradouNesledovane, Me.Rok + 1, Me.Rok), IIf(Me.Mesiac = PamCas_PVsNahradouNesledovane, 1, Me.Mesiac + 1), 1), New Date(Me.Rok, Me.Mesiac, 1)))

                For Each ld As tPamRodina In detiList
                    ' Unlike the 18-year helper, this one overwrites BonusDo even when it is
                    ' already filled.
                    If (New Date(Me.Rok, Me.Mesiac, 1) - ld.DatumNarodenia.AddYears(PamCas_Absencia)).TotalDays > 0 Then
                        ld.BonusDo = ld.DatumNarodenia.AddYears(PamCas_Absencia)
                        ZapisOznameniaPriVypocte(lPracPomer, Me.Rok, Me.Mesiac, "Dovŕšený vek 25 rokov! Zastavenie výplaty daňového bonusu", False, "")
                    End If
                Next ld
                UOW.CommitChanges()
            End Using
        End Sub

        ''' <summary>
        ''' Returns one child's amount under the original method without creating a record. Age 6
        ''' gives double DanovyBonus, age PamCas_SprevadzanieClenaRodiny gives 1.85 times (zero if
        ''' PoberaObedyZadarmo), and any other age gives DanovyBonus once. For example, with
        ''' DanovyBonus 50, the results are 100, 92.50 or 50.
        ''' </summary>
        Private Function DajDanovyBonusNaDieta202207(ByRef in_Dieta As tPamRodina, in_Vekdietata As Integer) As Decimal
            Dim lBonus As Decimal = 0
            ' All three amounts are recomputed from PamNastaveniaGlobal on every call, so a change
            ' to that setting takes effect on the next child.
            Dim DanovyBonusNa2Deti As Decimal = PamNastaveniaGlobal.DanovyBonus * 2
            Dim DanovyBonusNaHand As Decimal = Decimal.Round(PamNastaveniaGlobal.DanovyBonus * 1.85D, 2, MidpointRounding.AwayFromZero)
            Dim DanovyBonusNaInuDieta As Decimal = PamNastaveniaGlobal.DanovyBonus
            If in_Vekdietata = 6 Then
                lBonus += DanovyBonusNa2Deti
            ElseIf in_Vekdietata = PamCas_SprevadzanieClenaRodiny Then
                If in_Dieta.PoberaObedyZadarmo Then
                Else
                    lBonus += DanovyBonusNaHand
                End If
            Else
                lBonus += DanovyBonusNaInuDieta
            End If
            Return lBonus
        End Function

        ''' <summary>
        ''' Builds an unsaved calculation record linking the child and the employment to Rok/Mesiac
        ''' and copying the child's current bonus window. Callers set BonusCiastka, VekDietata and
        ''' DanovyBonus as they need.
        ''' </summary>
        Private Function DajNovyZaznamRodinaVypocet(lDieta As tPamRodina, ByRef lPracPomer As tPamPracovnyPomer) As PamRodinaVypocet
            Return New PamRodinaVypocet With {
                .BonusOd = lDieta.BonusOd,
                .BonusDo = lDieta.BonusDo,
                .Mesiac = Me.Mesiac,
                .PracovnyPomer = lPracPomer,
                .Rodina = lDieta,
                .Rok = Me.Rok
               }
        End Function

        ''' <summary>
        ''' Adds one child's bonus to the incoming lBonus and returns the total. It also records the
        ''' child's share in BonusCiastka and files the record in DictPamRodinaVypocet. Which rule
        ''' applies depends on the ROT period bracket: from 202201 on, after 202107, after 202106,
        ''' or earlier.
        ''' </summary>
        Private Function DajDanovyBonusNaDieta(lPracPomer As tPamPracovnyPomer, lBonus As Decimal, lDieta As tPamRodina) As Decimal
            Dim ObdobieRokMesiac As Integer = Me.EditUOW.AplikaciaData.ROT.ObdobieRokMesiac
            Dim lDietaVypocet As PamRodinaVypocet
            Dim vekdietata As Integer
            Dim novyDanovyBonusNa2Deti As Decimal
            Dim novyDanovyBonusNaHand As Decimal
            Dim novyDanovyBonusNaInuDieta As Decimal

            ' From 202201 on, the tier comes from the computed age. Age 6 gives double, age
            ' PamCas_SprevadzanieClenaRodiny gives DanovyBonus × 1.85 rounded to cents, and any
            ' other age gives DanovyBonus once.
            If ObdobieRokMesiac >= 202201 Then
                novyDanovyBonusNa2Deti = PamNastaveniaGlobal.DanovyBonus * 2
                novyDanovyBonusNaHand = Decimal.Round(PamNastaveniaGlobal.DanovyBonus * 1.85D, 2, MidpointRounding.AwayFromZero)
                novyDanovyBonusNaInuDieta = PamNastaveniaGlobal.DanovyBonus

                lDietaVypocet = DajNovyZaznamRodinaVypocet(lDieta, lPracPomer)

                vekdietata = DatoveFunkciePAM.DajVekDietata(lDieta.DatumNarodenia.Date, Me.Rok, Me.Mesiac)
                ' When PoberaObedyZadarmo is set, the record shows 0 and the total is not
                ' increased, but the record is still stored.
                If vekdietata = 6 Then
                    lDietaVypocet.BonusCiastka = novyDanovyBonusNa2Deti
                    lBonus += novyDanovyBonusNa2Deti
                ElseIf vekdietata = PamCas_SprevadzanieClenaRodiny Then
                    If lDieta.PoberaObedyZadarmo Then
                        lDietaVypocet.BonusCiastka = 0
                    Else
                        lDietaVypocet.BonusCiastka = novyDanovyBonusNaHand
                        lBonus += novyDanovyBonusNaHand
                    End If
                Else
                    lDietaVypocet.BonusCiastka = novyDanovyBonusNaInuDieta
                    lBonus += novyDanovyBonusNaInuDieta
                End If

                If Not Me.DictPamRodinaVypocet.ContainsKey(lPracPomer.Oid) Then Me.DictPamRodinaVypocet.Add(lPracPomer.Oid, New List(Of PamRodinaVypocet))
                DictPamRodinaVypocet(lPracPomer.Oid).Add(lDietaVypocet)
                lDietaVypocet = Nothing
            ElseIf ObdobieRokMesiac > 202107 Then
                novyDanovyBonusNa2Deti = PamNastaveniaGlobal.DanovyBonus * 2
                novyDanovyBonusNaHand = Decimal.Round(PamNastaveniaGlobal.DanovyBonus * 1.7D, 2, MidpointRounding.AwayFromZero)
                novyDanovyBonusNaInuDieta = PamNastaveniaGlobal.DanovyBonus

                lDietaVypocet = DajNovyZaznamRodinaVypocet(lDieta, lPracPomer)

                ' TotalDays <= 0 includes the month that starts exactly on the birthday.
                If (New Date(Me.Rok, Me.Mesiac, 1) - lDieta.DatumNarodenia.AddYears(6)).TotalDays <= 0 Then
                    lDietaVypocet.BonusCiastka = novyDanovyBonusNa2Deti
                    lBonus += novyDanovyBonusNa2Deti
                ElseIf (New Date(Me.Rok, Me.Mesiac, 1) - lDieta.DatumNarodenia.AddYears(PamCas_SprevadzanieClenaRodiny)).TotalDays <= 0 Then
                    If lDieta.PoberaObedyZadarmo Then
                        lDietaVypocet.BonusCiastka = 0
                    Else
                        lDietaVypocet.BonusCiastka = novyDanovyBonusNaHand
                        lBonus += novyDanovyBonusNaHand
                    End If
                Else
                    lDietaVypocet.BonusCiastka = novyDanovyBonusNaInuDieta
                    lBonus += novyDanovyBonusNaInuDieta
                End If

                If Not Me.DictPamRodinaVypocet.ContainsKey(lPracPomer.Oid) Then Me.DictPamRodinaVypocet.Add(lPracPomer.Oid, New List(Of PamRodinaVypocet))
                DictPamRodinaVypocet(lPracPomer.Oid).Add(lDietaVypocet)
                lDietaVypocet = Nothing
            ElseIf ObdobieRokMesiac > 202106 Then
                novyDanovyBonusNa2Deti = PamNastaveniaGlobal.DanovyBonus * 2
                novyDanovyBonusNaHand = Decimal.Round(PamNastaveniaGlobal.DanovyBonus * 1.7D, 2, MidpointRounding.AwayFromZero)
                novyDanovyBonusNaInuDieta = PamNastaveniaGlobal.DanovyBonus

                lDietaVypocet = DajNovyZaznamRodinaVypocet(lDieta, lPracPomer)

                If (New Date(Me.Rok, Me.Mesiac, 1) - lDieta.DatumNarodenia.AddYears(6)).TotalDays <= 0 Then
                    lDietaVypocet.BonusCiastka = novyDanovyBonusNa2Deti
                    lBonus += novyDanovyBonusNa2Deti
                ElseIf (New Date(Me.Rok, Me.Mesiac, 1) - lDieta.DatumNarodenia.AddYears(PamCas_SprevadzanieClenaRodiny)).TotalDays <= 0 Then
                    lDietaVypocet.BonusCiastka = novyDanovyBonusNaHand
                    lBonus += novyDanovyBonusNaHand
                Else
                    lDietaVypocet.BonusCiastka = novyDanovyBonusNaInuDieta
                    lBonus += novyDanovyBonusNaInuDieta
                End If

                If Not Me.DictPamRodinaVypocet.ContainsKey(lPracPomer.Oid) Then Me.DictPamRodinaVypocet.Add(lPracPomer.Oid, New List(Of PamRodinaVypocet))
                DictPamRodinaVypocet(lPracPomer.Oid).Add(lDietaVypocet)
                lDietaVypocet = Nothing
            Else
                ' In the earliest periods every child gets DanovyBonus once, and a second
                ' DanovyBonus can be added below.
                lDietaVypocet = DajNovyZaznamRodinaVypocet(lDieta, lPracPomer)

                lDietaVypocet.BonusCiastka = PamNastaveniaGlobal.DanovyBonus
                lBonus += PamNastaveniaGlobal.DanovyBonus

                ' The period is built from Rok and Mesiac, not from ROT, with Mesiac padded to two
                ' digits. For example, Mesiac 4 becomes "04", so the string forms a yyyymm
                ' integer.
                If CInt(CStr(Me.Rok) & CStr(Me.Mesiac).PadLeft(2, "0"c)) >= 201904 Then
                    If (New Date(Me.Rok, Me.Mesiac, 1) - lDieta.DatumNarodenia.AddYears(6)).TotalDays <= 0 Then
                        lDietaVypocet.BonusCiastka += PamNastaveniaGlobal.DanovyBonus
                        lBonus += PamNastaveniaGlobal.DanovyBonus
                    End If
                End If

                ' Each bracket files its record the same way, so the dictionary holds one record
                ' per processed child.
                If Not Me.DictPamRodinaVypocet.ContainsKey(lPracPomer.Oid) Then Me.DictPamRodinaVypocet.Add(lPracPomer.Oid, New List(Of PamRodinaVypocet))
                DictPamRodinaVypocet(lPracPomer.Oid).Add(lDietaVypocet)
                lDietaVypocet = Nothing
            End If
            ' When the incoming lBonus was 0, the return value is only this child's amount; the
            ' caller feeds it back in to accumulate.
            Return lBonus
        End Function


    End Class

End Namespace
