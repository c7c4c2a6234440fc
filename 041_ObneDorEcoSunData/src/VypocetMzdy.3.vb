' Computes the social insurance contributions for one employment relation in the current month
' (Rok, Mesiac). It first sums regular income (lPravid) and irregular income (lNepravid) with XPO
' aggregate queries on EditUOW, choosing the query by the record's OdvodyNepravidelnyPrijem mode.
' When irregular income remains, it resets the insurance dates and builds
' ZoznamMesiacovPreRozratanieVZ; otherwise it sets the mode to 0. The main calculation is done by
' JednotlivePoistne, which runs again in mode 0 when both sums are positive, and once more over a
' forced year-end period for some relations that end this month.
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports ObneDor.Fw.Data

Partial Public Class VypocetMzdy
    Implements IDisposable

    Public Sub OdvodyDoSocPoistovne(ByVal in_PracPomer As tPamPracovnyPomer,
                                    ByVal in_OdvodyDoSocPoistovne As tSocPoistovnaOdvody,
                                    ByRef in_PamMzdyVypocetAktual As PamMzdyVypocet,
                                    ByVal in_SumMaxSubeh() As Decimal,
                                    ByVal in_SumMaxMimoSubeh() As Decimal,
                                    ByVal in_SumMinSubeh() As Decimal,
                                    ByVal in_SumMinMimoSubeh() As Decimal,
                                    ByVal in_SumMaxSubehNepravid() As Decimal,
                                    ByVal in_SumMaxMimoSubehNepravid() As Decimal,
                                    ByVal in_SumMinSubehNepravid() As Decimal,
                                    ByVal in_SumMinMimoSubehNepravid() As Decimal,
                                    Optional ByVal in_ZdravotnyStav As enumZdravotnyStav = enumZdravotnyStav.Neurčený,
                                    Optional ByVal in_PocetDni As Integer = 0,
                                    Optional ByVal inAktualnyRozsahOdvodov As String = "")

#Region "Väzba na odchylky"

        ' These are class-level fields that are only recalculated when the mode is positive, so
        ' they are reset here; otherwise the check before the second JednotlivePoistne call could
        ' see sums left over from a previous relation.
        lPravid = 0
        lNepravid = 0

        Dim HranicaMesiaca As Date
        ' First day of the processed month, used as the lower bound of the validity overlap test
        ' in mode 7.
        HranicaMesiaca = New Date(Rok, Mesiac, 1)

        Dim KoniecMesiacaVypoctu As Date
        ' Moves to the first day of the next month, wrapping into the next year for month 12, so
        ' that subtracting one day below gives the month's last day (Mesiac 12 gives month 1 of
        ' Rok+1, then the 31st of December of Rok).
        KoniecMesiacaVypoctu = New Date(
            IIf(Mesiac = 12, Rok + 1, Rok),
            IIf(Mesiac = 12, 1, Mesiac + 1),
            1)

        KoniecMesiacaVypoctu = KoniecMesiacaVypoctu.AddDays(-1)

        If in_PamMzdyVypocetAktual.OdvodyNepravidelnyPrijem > 0 Then
            ' Regular part: the sum of Hodnota1 over this relation's deviations in the month whose
            ' parent pay item is not gross wage, excluding code M2_991; CDec turns a null sum from
            ' an empty selection into 0.
            lPravid = CDec(EditUOW.Evaluate(GetType(tPamOdchylky), CriteriaOperator.Parse("Sum([Hodnota1])"),
                                                                 CriteriaOperator.Parse("PracPomer.Oid=? And [Mesiac]=? And [Odchylka].[RodicMzdovejPolozky].[HrubaMzda]=? And [Odchylka].[RodicMzdovejPolozky].[Kod]<>?",
                                                                    in_PracPomer.Oid,
                                                                    Mesiac,
                                                                    False,
                                                                    "M2_991")))


            ' Subtracts the listed non-gross codes, which fall inside the set summed above, so the
            ' net leaves them out.
            lPravid -= CDec(EditUOW.Evaluate(GetType(tPamOdchylky), CriteriaOperator.Parse("Sum([Hodnota1])"),
                                                                 CriteriaOperator.Parse("PracPomer.Oid=? And [Mesiac]=? And [Odchylka].[RodicMzdovejPolozky].[HrubaMzda]=? And [Odchylka].[RodicMzdovejPolozky].[Kod] In ('M964','M2_964','M3_964','M2_965','M2_966')",
                                                                                        in_PracPomer.Oid,
                                                                                        Mesiac,
                                                                                        False)))


            ' Clamps the result so a larger subtraction can never give negative regular income.
            If lPravid < 0 Then
                lPravid = 0
            End If


            If in_PamMzdyVypocetAktual.OdvodyNepravidelnyPrijem = 7 Then
                ' Mode 7 uses standing pay items whose validity overlaps the month: it starts on
                ' or before the month end and ends on or after the month start or has no end; an
                ' item valid from the 15th of the month to the 10th of the next month is counted.
                lNepravid = CDec(EditUOW.Evaluate(GetType(tPamMzdove), CriteriaOperator.Parse("Sum([Ciastka])"),
                                                                    CriteriaOperator.Parse("[PlatnostOd]<=? And ([PlatnostDo]>=? Or Isnull([PlatnostDo])) And [PamPracovnyPomer]=? And [MzdovaPolozka].[RodicMzdovejPolozky].[HrubaMzda]=?",
                                                                                           KoniecMesiacaVypoctu,
                                                                                           HranicaMesiaca,
                                                                                           in_PracPomer.Oid,
                                                                                           True)))

            Else
                If in_PamMzdyVypocetAktual.OdvodyNepravidelnyPrijem = 6 Then
                    ' Mode 6 begins from the in-memory calculation items of this relation for the
                    ' same Rok and Mesiac whose pay item counts as gross wage.
                    lNepravid = DictPamMzdyVypocetPolozky(in_PracPomer.Oid).FindAll(Function(c As PamMzdyVypocetPolozky) c.Rok = Rok And c.Mesiac = Mesiac And c.MzdovaPolozka.HrubaMzda).Sum(Function(c) c.Ciastka)

                    ' Adds gross-wage deviations for the month except code 18702, which is handled
                    ' separately below.
                    lNepravid += CDec(EditUOW.Evaluate(GetType(tPamOdchylky), CriteriaOperator.Parse("Sum([Hodnota1])"),
                                                                             CriteriaOperator.Parse("PracPomer.Oid=? And [Mesiac]=? And [Odchylka].[RodicMzdovejPolozky].[HrubaMzda]=? And [Odchylka].[Kod]<>?",
                                                                                                    in_PracPomer.Oid,
                                                                                                    Mesiac,
                                                                                                    True,
                                                                                                    "18702")))

                    ' For code 18702 the amount is Hodnota1 multiplied by Hodnota2 rather than
                    ' Hodnota1 alone.
                    lNepravid += CDec(EditUOW.Evaluate(GetType(tPamOdchylky), CriteriaOperator.Parse("Sum([Hodnota1]*[Hodnota2])"),
                                                                            CriteriaOperator.Parse("PracPomer.Oid=? And [Mesiac]=? And [Odchylka].[RodicMzdovejPolozky].[HrubaMzda]=? And [Odchylka].[Kod]=?",
                                                                                                   in_PracPomer.Oid,
                                                                                                   Mesiac,
                                                                                                   True,
                                                                                                   "18702")))

                Else
                    If in_PamMzdyVypocetAktual.OdvodyNepravidelnyPrijem = 3 Then
                        ' Mode 3 sums HrubaMzda over all stored calculations of the relation, with
                        ' no year or month filter, and then adds the current record's gross wage.
                        lNepravid = CDec(EditUOW.Evaluate(GetType(tPamMzdyVypocet), CriteriaOperator.Parse("Sum([HrubaMzda])"),
                                                                             CriteriaOperator.Parse("PracPomer=?",
                                                                                in_PracPomer)))

                        lNepravid += in_PamMzdyVypocetAktual.HrubaMzda
                    Else
                        If in_PamMzdyVypocetAktual.OdvodyNepravidelnyPrijem = 2 Then
                            ' Mode 2 adds the stored gross wages of earlier months in the same
                            ' year; lNepravid is still 0 here, so this acts as an assignment.
                            lNepravid += CDec(EditUOW.Evaluate(GetType(tPamMzdyVypocet), CriteriaOperator.Parse("Sum([HrubaMzda])"),
                                                                             CriteriaOperator.Parse("PracPomer=? And [Rok]=? And [Mesiac]<?",
                                                                                in_PracPomer,
                                                                                Rok,
                                                                                Mesiac)))
                        Else
                            ' Any other mode takes this month's gross-wage deviations plus M2_991,
                            ' then adds all stored gross wages of the relation.
                            lNepravid = CDec(EditUOW.Evaluate(GetType(tPamOdchylky), CriteriaOperator.Parse("Sum([Hodnota1])"),
                                                                             CriteriaOperator.Parse("PracPomer.Oid=? And [Mesiac]=? And ([Odchylka].[RodicMzdovejPolozky].[HrubaMzda]=? Or [Odchylka].[RodicMzdovejPolozky].[Kod] In ('M2_991'))",
                                                                                in_PracPomer.Oid,
                                                                                Mesiac,
                                                                                True)))

                            lNepravid += CDec(EditUOW.Evaluate(GetType(tPamMzdyVypocet), CriteriaOperator.Parse("Sum([HrubaMzda])"),
                                                                             CriteriaOperator.Parse("PracPomer=?",
                                                                                in_PracPomer)))
                        End If

                        ' In mode 4, when nothing was found, the current positive gross wage is
                        ' used.
                        If in_PamMzdyVypocetAktual.OdvodyNepravidelnyPrijem = 4 Then
                            If lNepravid = 0 AndAlso in_PamMzdyVypocetAktual.HrubaMzda > 0 Then
                                lNepravid = in_PamMzdyVypocetAktual.HrubaMzda
                            End If
                        End If


                        ' Mode 2 treats the regular part as irregular too, and zeroing lPravid
                        ' keeps the mode-0 recalculation below from running.
                        If in_PamMzdyVypocetAktual.OdvodyNepravidelnyPrijem = 2 Then
                            lNepravid += lPravid
                            lPravid = 0
                        End If

                        ' General fallback for modes other than 3, 6 and 7, which also accepts a
                        ' negative current gross wage.
                        If lNepravid = 0 AndAlso in_PamMzdyVypocetAktual.HrubaMzda <> 0 Then
                            lNepravid = in_PamMzdyVypocetAktual.HrubaMzda
                        End If
                    End If
                End If
            End If

            ' Only for periods whose ObdobieRokMesiac is below 202301: when no income was found,
            ' the relation ends in this month and the current gross wage is zero, the total of all
            ' stored gross wages is computed, but it is used only in mode 2.
            If EditUOW.AplikaciaData.ROT.ObdobieRokMesiac < 202301 Then
                If lNepravid = 0 AndAlso lPravid = 0 AndAlso in_PracPomer.Koniec.HasValue AndAlso in_PracPomer.Koniec <> Date.MinValue AndAlso in_PracPomer.Koniec.Value.Month = Mesiac AndAlso in_PracPomer.Koniec.Value.Year = Rok AndAlso in_PamMzdyVypocetAktual.HrubaMzda = 0 Then
                    Dim pom As Decimal
                    pom = CDec(EditUOW.Evaluate(GetType(tPamMzdyVypocet), CriteriaOperator.Parse("Sum([HrubaMzda])"),
                                                                         CriteriaOperator.Parse("PracPomer=?",
                                                                            in_PracPomer)))

                    If in_PamMzdyVypocetAktual.OdvodyNepravidelnyPrijem = 2 Then
                        lNepravid = pom
                    End If
                End If
            End If

            ' Irregular handling is kept when lNepravid is positive, or in mode 2 when the stored
            ' calculation for this employee and relation in DictPamMzdyVypocet has a nonzero gross
            ' wage.
            If lNepravid > 0 OrElse (in_PamMzdyVypocetAktual.OdvodyNepravidelnyPrijem = 2 AndAlso lNepravid = 0 AndAlso DictPamMzdyVypocet(in_PracPomer.Zamestnanec.Oid)(in_PracPomer.Oid).HrubaMzda <> 0) Then
                ' Both insurance dates are reset to Date.MinValue before they are passed to the
                ' month-list builder.
                in_PamMzdyVypocetAktual.PoistenieOd = Date.MinValue
                in_PamMzdyVypocetAktual.PoistenieOdKoniec = Date.MinValue
                ZoznamMesiacovPreRozratanieVZ = DajZoznamMesiacovPreRozratanieVZ(in_PracPomer, in_PamMzdyVypocetAktual.PoistenieOd, in_PamMzdyVypocetAktual.PoistenieOdKoniec, in_PamMzdyVypocetAktual.OdvodyNepravidelnyPrijem, False)
            Else
                ' Setting the mode to 0 makes the calculation below treat the month as regular
                ' income.
                in_PamMzdyVypocetAktual.OdvodyNepravidelnyPrijem = 0
            End If
        End If


        ' With a positive dividend assessment base, the premium reducing the tax base is computed
        ' by DajSumuPoistnehoBezDividend.
        If in_PamMzdyVypocetAktual.VymeriavaciZakladZPDividendy > 0 Then
            PoistneKtoreZnizujeZakladDane = DajSumuPoistnehoBezDividend(in_PracPomer, in_OdvodyDoSocPoistovne, in_PamMzdyVypocetAktual, in_SumMaxSubeh, in_SumMaxMimoSubeh, in_SumMinSubeh, in_SumMinMimoSubeh, in_SumMaxSubehNepravid, in_SumMaxMimoSubehNepravid, in_SumMinSubehNepravid, in_SumMinMimoSubehNepravid)

            ' The four employee contributions, as they stand after that call, are copied into the
            ' Dividendy fields before JednotlivePoistne runs.
            in_PamMzdyVypocetAktual.NpOdvodZamestnanecDividendy = in_PamMzdyVypocetAktual.NpOdvodZamestnanec
            in_PamMzdyVypocetAktual.SpOdvodZamestnanecDividendy = in_PamMzdyVypocetAktual.SpOdvodZamestnanec
            in_PamMzdyVypocetAktual.IpOdvodZamestnanecDividendy = in_PamMzdyVypocetAktual.IpOdvodZamestnanec
            in_PamMzdyVypocetAktual.PvnOdvodZamestnanecDividendy = in_PamMzdyVypocetAktual.PvnOdvodZamestnanec

        End If

        '/*Toto je hlavná rutina, ktorá propočítava všetky odvody*/
        JednotlivePoistne(in_PracPomer, in_PamMzdyVypocetAktual, in_OdvodyDoSocPoistovne, in_SumMaxSubeh, in_SumMaxMimoSubeh, in_SumMinSubeh, in_SumMinMimoSubeh, in_SumMaxSubehNepravid, in_SumMaxMimoSubehNepravid, in_SumMinSubehNepravid, in_SumMinMimoSubehNepravid, False, in_ZdravotnyStav, in_PocetDni, inAktualnyRozsahOdvodov)


        '/*Výpočet odvodov z VZ pri Nepravidelnom priejme*/
        If lNepravid > 0 AndAlso lPravid > 0 Then


            ' When both regular and irregular income are positive, the month list, the mode and
            ' lNepravid are cleared before the second JednotlivePoistne call, so it recalculates
            ' the record as regular income.
            ZoznamMesiacovPreRozratanieVZ.Clear()

            in_PamMzdyVypocetAktual.OdvodyNepravidelnyPrijem = 0
            lNepravid = 0

            '/*Prepočítaj odvody pri rozpočte R_VZ*/
            JednotlivePoistne(in_PracPomer, in_PamMzdyVypocetAktual, in_OdvodyDoSocPoistovne, in_SumMaxSubeh, in_SumMaxMimoSubeh, in_SumMinSubeh, in_SumMinMimoSubeh, in_SumMaxSubehNepravid, in_SumMaxMimoSubehNepravid, in_SumMinSubehNepravid, in_SumMinMimoSubehNepravid, False, in_ZdravotnyStav, in_PocetDni, inAktualnyRozsahOdvodov)
        End If

        ' Runs after the last regular calculation, and again in the year-end block below.
        VymazPrilohyNepravidelnehoVykazuAkSuVsetkyOdvodyNulove(in_PracPomer)

#End Region

#Region "Rátanie R_VZ pre Živnostninkov"

        ' Recalculation over a fictitious period for mode-2 relations that started before the
        ' coded cutoff date, end in this month and whose DruhRLFO type is not
        ' _3_ZivnostnikNepravidelnyPrijem.
        If in_PamMzdyVypocetAktual.OdvodyNepravidelnyPrijem = 2 AndAlso in_PracPomer.Zaciatok < New Date(2023, 1, 1) AndAlso in_PracPomer.Koniec.HasValue AndAlso in_PracPomer.Koniec <> Date.MinValue AndAlso in_PracPomer.Koniec.Value.Month = Mesiac AndAlso in_PracPomer.Koniec.Value.Year = Rok AndAlso in_PracPomer.Parametre.DruhRLFO.TypZamestnancaSPcislo <> TypZamestnanca._3_ZivnostnikNepravidelnyPrijem Then
            '/*Prepočet vymeriavacieho základu, fiktívny prepočet od začiatku do konca roka*/
            Rok = 2022
            ' Rok and Mesiac are class-level fields, so setting them moves the whole calculation
            ' to the last month of the coded closing year.
            Mesiac = 12

            ' The month list is rebuilt from the relation's start to the year end, with True as
            ' the last argument, unlike the call above.
            ZoznamMesiacovPreRozratanieVZ.Clear()
            Dim DatumZaciatku As Date
            DatumZaciatku = in_PracPomer.Zaciatok

            '/*Prepočítaj odvody pri rozpočte R_VZ*/
            ZoznamMesiacovPreRozratanieVZ = DajZoznamMesiacovPreRozratanieVZ(in_PracPomer, DatumZaciatku, New Date(2022, 12, 31), in_PamMzdyVypocetAktual.OdvodyNepravidelnyPrijem, True)
            ' Contributions are recalculated for the forced period using the rebuilt month list.
            JednotlivePoistne(in_PracPomer, in_PamMzdyVypocetAktual, in_OdvodyDoSocPoistovne, in_SumMaxSubeh, in_SumMaxMimoSubeh, in_SumMinSubeh, in_SumMinMimoSubeh, in_SumMaxSubehNepravid, in_SumMaxMimoSubehNepravid, in_SumMinSubehNepravid, in_SumMinMimoSubehNepravid, False, in_ZdravotnyStav, in_PocetDni, inAktualnyRozsahOdvodov)
            VymazPrilohyNepravidelnehoVykazuAkSuVsetkyOdvodyNulove(in_PracPomer)

            ' Restores Rok and Mesiac from PushRok and PushMesiac so the forced year-end values do
            ' not carry into later processing.
            Rok = PushRok
            Mesiac = PushMesiac
        End If

#End Region

    End Sub

End Class
