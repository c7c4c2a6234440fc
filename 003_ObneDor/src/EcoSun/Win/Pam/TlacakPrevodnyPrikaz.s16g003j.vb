' Builds the lines of payroll payment orders by computing, per payee, what is still owed for the
' period (lMesiac, lRok) and adding a line only for a positive remainder. Tax, health, dividend
' health, social and deduction fillers log a warning to lInfoList when the remainder is zero or
' less, while the meal and advance fillers skip silently. Every filler shares the class state: Uow
' for queries, lPocitadlo as the running line count advanced after each added line, lGenerovaneHS
' and its criteria for the centre, and the header and item passed ByRef into
' PridajRiadokDoPrikazu. NaplnNaUhraduZalohy alone builds its own header and ends the transaction
' itself.
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports ObneDor.EcoSun.Data

' s16 g003j: the payment-order helpers NastavSumyOstatnychPlatiebPoHS / PrevedMzdyDoPrikazuNaUhradu / the advance button
' call and no part holds, written from their callers and the helpers beside them (NaplnDDS_DoPrikazuNaUhradu,
' NaplnTabulkuPrikazuNaUhraduOdbory, VratCiastkuSOLLATRA, NacitajHodnotyNaPrikaz): each amount owed for the period (for
' the centre being generated, lGenerovaneHS) less what earlier orders already pay (GetUhradene) goes on the order
' through PridajRiadokDoPrikazu.
Namespace EcoSun.Win.Pam
    Partial Public Class TlacakPrevodnyPrikaz

        ''' <summary>What order lines of the kind already pay for the record (Oid) in the period; for the centre being generated only.</summary>
        Private Function GetUhradene(ByVal in_Oid As Guid, ByVal in_Mesiac As Integer, ByVal in_Rok As Integer, ByVal in_Druh As enumDruhPamUhrady) As Decimal
            ' Matches OidPracPomeru against whatever record Oid the caller passes: an insurer's, a
            ' deduction's, or Guid.Empty for the tax. That is the same Oid each caller hands to
            ' PridajRiadokDoPrikazu for the line it adds.
            Dim lFilter As CriteriaOperator = CriteriaOperator.Parse($"{NameOf(tPrikazPolozka.OidPracPomeru)} = ? AND {NameOf(tPrikazPolozka.Mesiac)} = ? AND {NameOf(tPrikazPolozka.Rok)} = ? AND {NameOf(tPrikazPolozka.DruhPamUhrady)} = ?", in_Oid, in_Mesiac, in_Rok, in_Druh)
            ' Also restricts to lines whose HS.Oid meets the generated-centre criterion, so
            ' payments made under another centre are not netted here; GetUhradeneMzdy has no such
            ' restriction.
            lFilter = GroupOperator.Combine(GroupOperatorType.And, lFilter, DajCriteriaPreGenerovaneHS("HS.Oid"))
            ' With no matching line the Sum comes back as Nothing and If(..., 0D) turns it into
            ' zero, so nothing paid yet leaves the full amount owed.
            Return CDec(If(Uow.Evaluate(GetType(tPrikazPolozka), CriteriaOperator.Parse($"Sum({NameOf(tPrikazPolozka.Ciastka)})"), lFilter), 0D))
        End Function

        ''' <summary>The supplementary pension fund's contributions (employee + employer) in the period.</summary>
        Private Function VratCiastkuDDS(ByVal in_OidDDS As Guid, ByVal in_Mesiac As Integer, ByVal in_Rok As Integer) As Decimal
            ' The fund is reached through PamDDS.PoistovnaDDS, and the centre through the DDS
            ' record's employment parameters.
            Dim lFilter As CriteriaOperator = CriteriaOperator.Parse("PamDDS.PoistovnaDDS.Oid = ? AND Mesiac = ? AND Rok = ?", in_OidDDS, in_Mesiac, in_Rok)
            lFilter = GroupOperator.Combine(GroupOperatorType.And, lFilter, DajCriteriaPreGenerovaneHS("PamDDS.PamPracovnyPomer.Parametre.HS.Oid"))
            ' Each row contributes its employee and employer shares; for example 20 + 30 gives 50
            ' for that row.
            Return CDec(If(Uow.Evaluate(GetType(tPamDDSVypocet), CriteriaOperator.Parse($"Sum({NameOf(tPamDDSVypocet.CiastkaZamestnanec)} + {NameOf(tPamDDSVypocet.CiastkaZamestnavatel)})"), lFilter), 0D))
        End Function

        ''' <summary>The health insurer's premium in the period (employee + employer + top-up to the minimum; with dividendy the premium on dividends), for the centres listed (none = all).</summary>
        Private Function VratCiastkuZdravotne(ByVal in_OidZP As Guid, ByVal in_Mesiac As Integer, ByVal in_Rok As Integer, ByVal in_ZaHS As List(Of Guid), ByVal in_Dividendy As Boolean) As Decimal
            ' The insurer is taken from the employee's master parameters, not from the payroll row
            ' itself.
            Dim lFilter As CriteriaOperator = CriteriaOperator.Parse("PracPomer.Zamestnanec.PamKmenParametre.ZdravotnaPoist.Oid = ? AND Mesiac = ? AND Rok = ?", in_OidZP, in_Mesiac, in_Rok)
            ' Nothing or an empty list leaves the centre filter off, so every centre is summed;
            ' the Count check keeps an empty InOperator out of the criteria.
            If in_ZaHS IsNot Nothing AndAlso in_ZaHS.Count > 0 Then
                lFilter = GroupOperator.Combine(GroupOperatorType.And, lFilter, New InOperator("PracPomer.Parametre.HS.Oid", in_ZaHS))
            End If
            ' For dividends only the employee's dividend premium is summed. Otherwise employee +
            ' employer + top-up is summed, e.g. 40 + 110 + 5 = 155.
            Dim lSuma As String = If(in_Dividendy, $"Sum({NameOf(tPamMzdyVypocet.ZdravotnePoistenieZamestnanecDividendy)})",
                $"Sum({NameOf(tPamMzdyVypocet.ZdravotnePoistenieZamestnanec)}+{NameOf(tPamMzdyVypocet.ZdravotnePoistenieZamestnavatel)}+{NameOf(tPamMzdyVypocet.DopocetDoMinPreZPZnec)})")
            Return CDec(If(Uow.Evaluate(GetType(tPamMzdyVypocet), CriteriaOperator.Parse(lSuma), lFilter), 0D))
        End Function

        ''' <summary>The income tax advance of the period for the centre being generated, from the payroll rows as NacitajHodnotyNaPrikaz
        ''' computes it; with no centre the month's overview figure (I_r8) when there is one.</summary>
        Private Function VratDanZaGenerovaneHS() As Decimal
            ' With no centre being generated, the month's overview figure I_r8 is used when a
            ' tMesacnyPrehlad exists for lMesiac/lRok. Without one, the code falls through to the
            ' payroll sums.
            If lGenerovaneHS Is Nothing Then
                Dim lPrehlad As tPamMesacnyPrehlad = Uow.FindObject(Of tPamMesacnyPrehlad)(CriteriaOperator.Parse(String.Format("{0}=? AND {1}=?", NameOf(tPamMesacnyPrehlad.Mesiac), NameOf(tPamMesacnyPrehlad.Rok)), lMesiac, lRok))
                If lPrehlad IsNot Nothing Then Return lPrehlad.I_r8
            End If
            Dim lObdobie As CriteriaOperator = CriteriaOperator.Parse("Mesiac = ? AND Rok = ?", lMesiac, lRok)
            Dim lVypocet As CriteriaOperator = GroupOperator.Combine(GroupOperatorType.And, lObdobie, DajCriteriaPreGenerovaneHS("PracPomer.Parametre.HS.Oid"))
            ' Net tax per row is Dan − DanovyBonus + DanOpravaMinObdobia + RocneZuctovanieDane −
            ' DanovyBonusRZD − M3_964 − ZamestnaneckaPremia. For example, 500 − 100 + 0 + 20 − 0 −
            ' 10 − 0 = 410.
            Dim lDan As Decimal = CDec(If(Uow.Evaluate(GetType(tPamMzdyVypocet), CriteriaOperator.Parse(
                $"Sum({NameOf(tPamMzdyVypocet.Dan)} - {NameOf(tPamMzdyVypocet.DanovyBonus)} + {NameOf(tPamMzdyVypocet.DanOpravaMinObdobia)} + {NameOf(tPamMzdyVypocet.RocneZuctovanieDane)} - {NameOf(tPamMzdyVypocet.DanovyBonusRZD)} - {NameOf(tPamMzdyVypocet.M3_964)} - {NameOf(tPamMzdyVypocet.ZamestnaneckaPremia)})"), lVypocet), 0D))
            ' The item rows name their relation PracovnyPomer, while the payroll rows name it
            ' PracPomer, so the centre criterion needs a different path here.
            Dim lPolozky As CriteriaOperator = GroupOperator.Combine(GroupOperatorType.And, lObdobie, DajCriteriaPreGenerovaneHS("PracovnyPomer.Parametre.HS.Oid"),
                CriteriaOperator.Parse($"{NameOf(tPamMzdyVypocetPolozky.MzdovaPolozka)}.{NameOf(tDefiniciaMzdovaPolozka.Kod)}=?", "M2_966"))
            ' Item code M2_966 amounts are subtracted; continuing the example, 410 − 30 = 380.
            lDan -= CDec(If(Uow.Evaluate(GetType(tPamMzdyVypocetPolozky), CriteriaOperator.Parse($"Sum({NameOf(tPamMzdyVypocetPolozky.Ciastka)})"), lPolozky), 0D))
            Return lDan
        End Function

        ''' <summary>The tax advance to the own organization's tax office (its account for dependent activity).</summary>
        Private Sub NaplnDanDoPrikazuNaUhradu(ByRef lHlavickaPrikazu As tPrikazHlavicka, ByRef lPolozkyPrikazu As tPrikazPolozka)
            ' The own organization comes from the unit of work's application data and may be
            ' Nothing. In that case the office is Nothing too, and the line gets no account and an
            ' empty payee name.
            Dim lOrganizacia = CType(CType(Uow, UnitOfWorkSun).AplikaciaData, AplikaciaDataEcosun).Nastavenia.VlastnaOrganizaciaFromUnit(CType(Uow, UnitOfWorkSun))
            Dim lUrad As tDanovyUrad = If(lOrganizacia Is Nothing, Nothing, lOrganizacia.DanovyUrad)
            ' Tax lines carry no record Oid, so Guid.Empty is both what is looked up here and what
            ' is passed to PridajRiadokDoPrikazu below.
            Dim lZvysok As Decimal = VratDanZaGenerovaneHS() - GetUhradene(Guid.Empty, lMesiac, lRok, enumDruhPamUhrady.Daň)
            ' A zero or negative remainder adds no line and leaves lPocitadlo unchanged.
            If lZvysok <= 0 Then
                lInfoList.PridajRiadok("Daň z príjmu", " už má vygenerovaný prevodný príkaz!", EnumObrazok.Varovanie)
                Return
            End If
            ' The payment goes to the office's dependent-activity account with the global constant
            ' symbol and empty variable and specific symbols.
            PridajRiadokDoPrikazu(lPolozkyPrikazu, lHlavickaPrikazu, lPocitadlo, enumDruhPamUhrady.Daň, lZvysok, If(lUrad Is Nothing, Nothing, lUrad.UcetZavislaCinnost),
                                  PamNastaveniaGlobal.KonstantnySymbol, String.Empty, String.Empty, lMesiac, lRok, Guid.Empty, lGenerovaneHS,
                                  "Daň z príjmu", String.Format("Daň z príjmu - {0}/{1}", lMesiac, lRok), If(lUrad Is Nothing, String.Empty, lUrad.Nazov))
            ' The counter advances only after a line is added, so it always equals the number of
            ' lines already placed.
            lPocitadlo += 1
        End Sub

        Private Sub NaplnZdravotneDoPrikazuNaUhradu(ByRef lHlavickaPrikazu As tPrikazHlavicka, ByRef lPolozkyPrikazu As tPrikazPolozka)
            NaplnZdravotne(lHlavickaPrikazu, lPolozkyPrikazu, False)
        End Sub

        Private Sub NaplnDividendyDoPrikazuNaUhradu(ByRef lHlavickaPrikazu As tPrikazHlavicka, ByRef lPolozkyPrikazu As tPrikazPolozka)
            NaplnZdravotne(lHlavickaPrikazu, lPolozkyPrikazu, True)
        End Sub

        ''' <summary>One line per health insurer: premiums (or the premium on dividends) less what is paid.</summary>
        Private Sub NaplnZdravotne(ByRef lHlavickaPrikazu As tPrikazHlavicka, ByRef lPolozkyPrikazu As tPrikazPolozka, ByVal in_Dividendy As Boolean)
            ' Separate kinds keep dividend premiums and regular premiums from netting against each
            ' other's paid lines.
            Dim lDruh As enumDruhPamUhrady = If(in_Dividendy, enumDruhPamUhrady.Zdravotné_dividendy, enumDruhPamUhrady.Zdravotné)
            Dim lText As String = If(in_Dividendy, "Zdravotné poistenie z dividend", "Zdravotné poistenie")
            ' Every insurer in the database is queried; those whose sum is zero are skipped
            ' without a warning.
            For Each lZP As tZdravPoistovna In New XPQuery(Of tZdravPoistovna)(Uow).ToList
                ' DajZoznamGenerovanehoHS supplies the centre list; an empty or Nothing list means
                ' all centres.
                Dim lCiastka As Decimal = VratCiastkuZdravotne(lZP.Oid, lMesiac, lRok, DajZoznamGenerovanehoHS, in_Dividendy)
                If lCiastka = 0 Then Continue For
                ' For example, 155 owed with 100 already on orders leaves a 55 line.
                Dim lZvysok As Decimal = lCiastka - GetUhradene(lZP.Oid, lMesiac, lRok, lDruh)
                If lZvysok <= 0 Then
                    lInfoList.PridajRiadok(String.Format("{0}: {1}", lText, lZP.Nazov), " už má vygenerovaný prevodný príkaz!", EnumObrazok.Varovanie)
                    Continue For
                End If
                ' The line uses the insurer's main account and its own symbols, and carries the
                ' insurer's Oid so GetUhradene finds it next time.
                PridajRiadokDoPrikazu(lPolozkyPrikazu, lHlavickaPrikazu, lPocitadlo, lDruh, lZvysok, lZP.HlavnyUcet, lZP.KonstantnySymbol, lZP.VariabilnySymbol, lZP.SpecifickySymbol,
                                      lMesiac, lRok, lZP.Oid, lGenerovaneHS, String.Format("{0} - {1}", lText, lZP.Nazov), String.Format("{0} - {1}/{2}", lText, lMesiac, lRok), lZP.Nazov)
                lPocitadlo += 1
            Next
        End Sub

        Private Sub NaplnSocialne_MVPP_DoPrikazuNaUhradu(ByRef lHlavickaPrikazu As tPrikazHlavicka, ByRef lPolozkyPrikazu As tPrikazPolozka)
            NaplnSocialne(lHlavickaPrikazu, lPolozkyPrikazu, False)
        End Sub

        Private Sub NaplnSocialne_VPP_DoPrikazuNaUhradu(ByRef lHlavickaPrikazu As tPrikazHlavicka, ByRef lPolozkyPrikazu As tPrikazPolozka)
            ' Passes True, so the lines are of kind Sociálne_nepravidelný; NaplnSocialne_MVPP
            ' passes False for Sociálne_pravidelný.
            NaplnSocialne(lHlavickaPrikazu, lPolozkyPrikazu, True)
        End Sub

        ''' <summary>One line per social insurer: the regular (or irregular) premiums less what is paid.</summary>
        Private Sub NaplnSocialne(ByRef lHlavickaPrikazu As tPrikazHlavicka, ByRef lPolozkyPrikazu As tPrikazPolozka, ByVal in_Nepravidelny As Boolean)
            Dim lDruh As enumDruhPamUhrady = If(in_Nepravidelny, enumDruhPamUhrady.Sociálne_nepravidelný, enumDruhPamUhrady.Sociálne_pravidelný)
            Dim lText As String = If(in_Nepravidelny, "Sociálne poistenie nepravidelný príjem", "Sociálne poistenie")
            ' The centre criterion is built once and reused for every insurer in the loop.
            Dim lHS As CriteriaOperator = DajCriteriaPreGenerovaneHS("PracovnyPomer.Parametre.HS.Oid")
            For Each lSP As tSocPoistovna In New XPQuery(Of tSocPoistovna)(Uow).ToList
                Dim lCiastka As Decimal = DatoveFunkciePAM.VratCiastkuSocialne(Uow, lSP.Oid, lMesiac, lRok, lHS, in_Nepravidelny, False)
                If lCiastka = 0 Then Continue For
                ' The paid lookup uses the same kind chosen above, so regular and irregular lines
                ' are netted separately.
                Dim lZvysok As Decimal = lCiastka - GetUhradene(lSP.Oid, lMesiac, lRok, lDruh)
                If lZvysok <= 0 Then
                    lInfoList.PridajRiadok(String.Format("{0}: {1}", lText, lSP.Nazov), " už má vygenerovaný prevodný príkaz!", EnumObrazok.Varovanie)
                    Continue For
                End If
                PridajRiadokDoPrikazu(lPolozkyPrikazu, lHlavickaPrikazu, lPocitadlo, lDruh, lZvysok, lSP.HlavnyUcet, lSP.KonstantnySymbol, lSP.VariabilnySymbol, lSP.SpecifickySymbol,
                                      lMesiac, lRok, lSP.Oid, lGenerovaneHS, String.Format("{0} - {1}", lText, lSP.Nazov), String.Format("{0} - {1}/{2}", lText, lMesiac, lRok), lSP.Nazov)
                lPocitadlo += 1
            Next
        End Sub

        ''' <summary>One line per deduction archived for the period: the amount deducted less what is paid, to the deduction's account.</summary>
        Private Sub NaplnZrazkyDoPrikazuNaUhradu(ByRef lHlavickaPrikazu As tPrikazHlavicka, ByRef lPolozkyPrikazu As tPrikazPolozka)
            ' Archive rows of the period are projected to their deduction, and Distinct runs in
            ' memory, so a deduction archived more than once still yields only one line.
            For Each lZrazka As tPamZrazky In New XPQuery(Of tPamZrazkyArchiv)(Uow).Where(Function(archiv) archiv.Mesiac = lMesiac AndAlso archiv.Rok = lRok).Select(Function(archiv) archiv.Zrazky).ToList.Distinct.ToList
                ' The deduction's amount is summed over the generated centres (an empty list
                ' meaning all).
                Dim lCiastka As Decimal = CDec(VratCiastkuZrazky(lZrazka.Oid, lMesiac, lRok, DajZoznamGenerovanehoHS))
                If lCiastka = 0 Then Continue For
                ' A deduction with no employee gets an empty name for both the warning and the
                ' payee.
                Dim lMeno As String = If(lZrazka.Zamestnanec Is Nothing, String.Empty, lZrazka.Zamestnanec.CeleMenoBezFunkcie)
                Dim lZvysok As Decimal = lCiastka - GetUhradene(lZrazka.Oid, lMesiac, lRok, enumDruhPamUhrady.Zrážky)
                If lZvysok <= 0 Then
                    lInfoList.PridajRiadok(String.Format("Zrážka: {0} {1}", lZrazka.NazovZrazky, lMeno), " už má vygenerovaný prevodný príkaz!", EnumObrazok.Varovanie)
                    Continue For
                End If
                ' The money goes to the deduction's own account and symbols, with the deduction's
                ' Oid as the record.
                PridajRiadokDoPrikazu(lPolozkyPrikazu, lHlavickaPrikazu, lPocitadlo, enumDruhPamUhrady.Zrážky, lZvysok, lZrazka.UcetZrazky, lZrazka.KonstantnySymbol, lZrazka.VariabilnySymbol, lZrazka.SpecifickySymbol,
                                      lMesiac, lRok, lZrazka.Oid, lGenerovaneHS, String.Format("Zrážka - {0}", lZrazka.NazovZrazky), String.Format("Zrážka - {0}/{1}", lMesiac, lRok), lMeno)
                lPocitadlo += 1
            Next
        End Sub

        ''' <summary>One line per employment paid to account (its parameters' account and VS): the net pay to account less what is paid.</summary>
        Private Sub NaplnTabulkuPrikazuNaUhraduMzdy(ByRef lHlavickaPrikazu As tPrikazHlavicka, ByRef lPolozkyPrikazu As tPrikazPolozka)
            ' Only rows flagged for payout to account with a positive NaUcet are taken, further
            ' narrowed by the centre and bank-code criteria.
            Dim lFilter As CriteriaOperator = GroupOperator.Combine(GroupOperatorType.And,
                CriteriaOperator.Parse("Mesiac = ? AND Rok = ? AND PracPomer.Parametre.NaUcet = True AND NaUcet > 0", lMesiac, lRok),
                DajCriteriaPreStredisko("PracPomer.Parametre.HS.Oid"), DajCriteriaPreBankovyUstav("PracPomer.Parametre.BankovyUcet.BankUstav.Kod"))
            For Each lVypocet As tPamMzdyVypocet In New XPCollection(Of tPamMzdyVypocet)(Uow, lFilter)
                Dim lPomer As tPamPracovnyPomer = lVypocet.PracPomer
                Dim lMeno As String = lPomer.Zamestnanec.CeleMenoBezFunkcie
                ' Already-paid wages are counted across all centres, not just the generated one.
                Dim lZvysok As Decimal = lVypocet.NaUcet - GetUhradeneMzdy(lPomer.Oid, enumDruhPamUhrady.Výplata)
                If lZvysok <= 0 Then
                    lInfoList.PridajRiadok(String.Format("Mzda: {0}", lMeno), " už má vygenerovaný prevodný príkaz!", EnumObrazok.Varovanie)
                    Continue For
                End If
                ' The variable symbol is the parameters' VS, or the employment number when that is
                ' empty; e.g. Cislo 12 with no VS gives "12". The line's centre is the
                ' employment's own HS.
                PridajRiadokDoPrikazu(lPolozkyPrikazu, lHlavickaPrikazu, lPocitadlo, enumDruhPamUhrady.Výplata, lZvysok, lPomer.Parametre.BankovyUcet, PamNastaveniaGlobal.KonstantnySymbol,
                                      If(String.IsNullOrEmpty(lPomer.Parametre.BankovyUcetVS), lPomer.Cislo.ToString, lPomer.Parametre.BankovyUcetVS), String.Empty,
                                      lMesiac, lRok, lPomer.Oid, lPomer.Parametre.HS, String.Format("Mzda - {0}", lMeno), String.Format("Mzda - {0}/{1}", lMesiac, lRok), lMeno)
                lPocitadlo += 1
            Next
        End Sub

        ''' <summary>One line per employment with a financial meal allowance advance of the period (paid way Strava_prispevok, as
        ''' NacitajFinancnyPrispevokNaStravu totals it) less what is paid.</summary>
        Private Sub NaplnTabulkuPrikazuNaUhraduPrispNaStravu(ByRef lHlavickaPrikazu As tPrikazHlavicka, ByRef lPolozkyPrikazu As tPrikazPolozka)
            ' Only meal contributions paid the Strava_prispevok way with a positive advance are
            ' taken, limited by DajCriteriaPreOstatne's centre criterion.
            Dim lFilter As CriteriaOperator = GroupOperator.Combine(GroupOperatorType.And,
                CriteriaOperator.Parse("Mesiac = ? AND Rok = ? AND PrispevokNaStravuSposob = ? AND FinPrispevokZaloha > 0", lMesiac, lRok, enumSposobStravovania.Strava_prispevok),
                DajCriteriaPreOstatne("PracPomer.Parametre.HS.Oid"))
            For Each lPrispevok As tPamFinPrispevokStrava In New XPCollection(Of tPamFinPrispevokStrava)(Uow, lFilter)
                Dim lPomer As tPamPracovnyPomer = lPrispevok.PracPomer
                ' Rows without an employment are skipped, since the account and name come from it.
                If lPomer Is Nothing Then Continue For
                Dim lMeno As String = lPomer.Zamestnanec.CeleMenoBezFunkcie
                Dim lZvysok As Decimal = lPrispevok.FinPrispevokZaloha - GetUhradeneMzdy(lPomer.Oid, enumDruhPamUhrady.PrispevokNaStravu_Zaloha)
                ' Unlike the wage lines, an already-paid advance is skipped without a warning.
                If lZvysok <= 0 Then Continue For
                PridajRiadokDoPrikazu(lPolozkyPrikazu, lHlavickaPrikazu, lPocitadlo, enumDruhPamUhrady.PrispevokNaStravu_Zaloha, lZvysok, lPomer.Parametre.BankovyUcet, PamNastaveniaGlobal.KonstantnySymbol,
                                      If(String.IsNullOrEmpty(lPomer.Parametre.BankovyUcetVS), lPomer.Cislo.ToString, lPomer.Parametre.BankovyUcetVS), String.Empty,
                                      lMesiac, lRok, lPomer.Oid, lPomer.Parametre.HS, String.Format("Príspevok na stravu - {0}", lMeno), String.Format("Príspevok na stravu - {0}/{1}", lMesiac, lRok), lMeno)
                lPocitadlo += 1
            Next
            ' The header description is set after the loop, whether or not any line was added.
            lHlavickaPrikazu.Popis = $"Príspevok na stravu za obdobie {lMesiac}/{lRok}"
        End Sub

        ''' <summary>An order of the salary advances (M804/M805 items of employments with advance to account) still unpaid.</summary>
        Private Sub NaplnNaUhraduZalohy()
            Dim lHlavicka As tPrikazHlavicka = Nothing
            Dim lPolozka As tPrikazPolozka = Nothing
            ' The header is created through NaplnHlavickuPrikazu's ByRef argument before its
            ' description can be set.
            NaplnHlavickuPrikazu(lHlavicka)
            lHlavicka.Popis = $"Zálohy na mzdu za obdobie {lMesiac}/{lRok}"
            ' An info window is created and shown only when none exists yet.
            If lInfoList Is Nothing Then
                lInfoList = New InfoList(CType(Uow, UnitOfWorkSun).AplikaciaData.odkazAplikaciaWin)
                lInfoList.ShowWindow()
            End If
            ' Only employments whose parameters ask for the advance to be paid to account are
            ' taken.
            Dim lFilter As CriteriaOperator = GroupOperator.Combine(GroupOperatorType.And,
                CriteriaOperator.Parse("Mesiac = ? AND Rok = ? AND PracPomer.Parametre.ZalohaNaUcet = True", lMesiac, lRok), DajCriteriaPreOstatne("PracPomer.Parametre.HS.Oid"))
            For Each lVypocet As tPamMzdyVypocet In New XPCollection(Of tPamMzdyVypocet)(Uow, lFilter)
                Dim lPomer As tPamPracovnyPomer = lVypocet.PracPomer
                Dim lMeno As String = lPomer.Zamestnanec.CeleMenoBezFunkcie
                ' The advance total from VratCiastkuZaloha, less Zaloha_MZ lines already paid;
                ' e.g. 300 − 300 gives 0 and no line.
                Dim lZvysok As Decimal = CDec(VratCiastkuZaloha(lPomer.Oid, lMesiac, lRok)) - GetUhradeneMzdy(lPomer.Oid, enumDruhPamUhrady.Zaloha_MZ)
                If lZvysok <= 0 Then Continue For
                PridajRiadokDoPrikazu(lPolozka, lHlavicka, lPocitadlo, enumDruhPamUhrady.Zaloha_MZ, lZvysok, lPomer.Parametre.BankovyUcet, PamNastaveniaGlobal.KonstantnySymbol,
                                      If(String.IsNullOrEmpty(lPomer.Parametre.BankovyUcetVS), lPomer.Cislo.ToString, lPomer.Parametre.BankovyUcetVS), String.Empty,
                                      lMesiac, lRok, lPomer.Oid, lPomer.Parametre.HS, String.Format("Záloha - {0}", lMeno), String.Format("Záloha na mzdu - {0}/{1}", lMesiac, lRok), lMeno)
                lPocitadlo += 1
            Next
            ' If lPolozka is still Nothing after the loop, the transaction is rolled back;
            ' otherwise the header and lines are committed.
            If lPolozka Is Nothing Then Uow.RollbackTransaction() Else Uow.CommitChanges()
        End Sub

        ''' <summary>What order lines of the kind already pay for the employment in the period (any centre).</summary>
        Private Function GetUhradeneMzdy(ByVal in_PracPomerOid As Guid, ByVal in_Druh As enumDruhPamUhrady) As Decimal
            ' The period comes from the lMesiac/lRok fields, and there is no centre filter, so a
            ' payment under any centre counts as paid.
            Dim lFilter As CriteriaOperator = CriteriaOperator.Parse($"{NameOf(tPrikazPolozka.OidPracPomeru)} = ? AND {NameOf(tPrikazPolozka.Mesiac)} = ? AND {NameOf(tPrikazPolozka.Rok)} = ? AND {NameOf(tPrikazPolozka.DruhPamUhrady)} = ?", in_PracPomerOid, lMesiac, lRok, in_Druh)
            Return CDec(If(Uow.Evaluate(GetType(tPrikazPolozka), CriteriaOperator.Parse($"Sum({NameOf(tPrikazPolozka.Ciastka)})"), lFilter), 0D))
        End Function

    End Class
End Namespace
