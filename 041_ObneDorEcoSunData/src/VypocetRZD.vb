' Computes an employee's annual tax settlement held in a tPamRocneZD record and writes the
' intermediate and final amounts back onto that record. A public VypocitajRZD entry point runs the
' steps in a fixed order: deductible allowance, taxable wage, tax, employee premium, DanovyBonus
' entitlement, and finally the split into overpayment and underpayment. The order matters because
' each step reads fields that earlier steps wrote. Year-specific rules are chosen either by
' lRocneZD.Rok or by the settlement year passed in. The DajNarokNaDBrocne* helpers turn monthly
' flags on tPamRocneZDDeti rows into a bonus claim that is capped by an income-based amount from
' DajNarokNaDBzCZD.
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports DevExpress.Xpo.DB
Imports ObneDor.Fw.Data

Partial Public Class VypocetRZD
    Implements IDisposable

    ''' <summary>
    ''' Older entry point. It always uses the fixed-threshold VypocetOdpocitatelnejPolozky whatever
    ''' the Rok, along with the plain VypocitajDanovyBonus and VypocitajPreplatokNedoplatok. It
    ''' skips the interest bonus step, so BonusNaZaplUroky is not recomputed here. ZdanitelnaMzda
    ''' must exist before VypocitajDan runs, and Dan must exist before the bonus and settlement
    ''' steps that subtract from it.
    ''' </summary>
    Public Sub VypocitajRZD(ByRef uow As UnitOfWorkEcoSun, ByRef lRocneZD As tPamRocneZD)
        VypocetOdpocitatelnejPolozky(lRocneZD)

        ' zdanitelná mzda
        ' 09.01.2023 Zdanitelna mzda sa vypocita vzdy
        VypocetZdanitelnaMzda(lRocneZD)

        VypocitajDan(uow, lRocneZD)

        ' The premium reads ZnizenieNaDanovnika, which the allowance step above has just set.
        VypocitajZamestnaneckuPremiu(lRocneZD)

        ' Must follow VypocitajDan, because DBonusNaVyplZnizODan is measured against the freshly
        ' computed Dan.
        VypocitajDanovyBonus(uow, lRocneZD)

        ' Reads the outputs of all the previous steps, so it stays last.
        VypocitajPreplatokNedoplatok(lRocneZD)

    End Sub

    ''' <summary>
    ''' Fills ZnizenieNaDanovnika for the record's own Rok unless UzamkniNaDanovnika locks the
    ''' current value. Rok 2018 to 2022 use the per-year methods, which also clear
    ''' ZnizenieNaManzelku above their limits. Rok 2023 and later take the value from
    ''' DatoveFunkciePAM with two 0D arguments and leave ZnizenieNaManzelku untouched. A Rok before
    ''' 2018 matches no case and keeps the current value.
    ''' </summary>
    Private Sub NastavOdpocitatelnuPolozku(ByVal uow As UnitOfWorkEcoSun, ByVal lRocneZD As tPamRocneZD)
        If Not lRocneZD.UzamkniNaDanovnika Then
            Select Case lRocneZD.Rok
                Case 2018
                    VypocetOdpocitatelnejPolozky2018(lRocneZD)
                Case 2019
                    VypocetOdpocitatelnejPolozky2019(lRocneZD)
                Case 2020
                    VypocetOdpocitatelnejPolozky2020(lRocneZD)
                Case 2021
                    VypocetOdpocitatelnejPolozky2021(lRocneZD)
                Case 2022
                    VypocetOdpocitatelnejPolozky2022(lRocneZD)
                Case Is >= 2023
                    lRocneZD.ZnizenieNaDanovnika = DatoveFunkciePAM.VypocetOdpocitatelnejPolozkyOd2023(lRocneZD, 0D, 0D)
            End Select
        End If
    End Sub

    ''' <summary>
    ''' Year-aware entry point. The allowance step is chosen by lRocneZD.Rok, while the bonus and
    ''' settlement steps are chosen by lRokZuctovania.
    ''' </summary>
    Public Sub VypocitajRZD(ByRef uow As UnitOfWorkEcoSun, ByRef lRocneZD As tPamRocneZD, lRokZuctovania As Integer)
        ' Must run first: the bonus helpers read DatoveFunkciePAM.DanoveKonstanty (bonus amounts,
        ' PercentoDB1 to PercentoDB6, PlnyDBDoSumy), so the constants have to be loaded before
        ' them.
        DatoveFunkciePAM.NastavKonstantyNCZD(lRokZuctovania)
        ' nastavi odpocitatelnu polozku
        NastavOdpocitatelnuPolozku(uow, lRocneZD)

        ' zdanitelná mzda
        VypocetZdanitelnaMzda(lRocneZD)
        VypocitajDan(uow, lRocneZD)

        VypocitajZamestnaneckuPremiu(lRocneZD)

        ' Dispatch by settlement year: 2025 and later, 2023 to 2024, exactly 2022, and any other
        ' year falls back to VypocitajDanovyBonus. Is >= 2025 must be tested before Is >= 2023, or
        ' the 2025 rules would never be reached.
        Select Case lRokZuctovania
            Case Is >= 2025
                VypocitajDanovyBonusOD2025(uow, lRocneZD)
            Case Is >= 2023
                VypocitajDanovyBonusOD2023(uow, lRocneZD)
            Case 2022
                VypocitajDanovyBonus2022(uow, lRocneZD)
            Case Else
                VypocitajDanovyBonus(uow, lRocneZD)
        End Select

        ' Runs after the bonus step because it subtracts NarokNaDBonus from Dan.
        VypocitajBonusNaZapleneUroky(lRocneZD)

        ' Only settlement years 2019 and 2020 use the variant that also adds BonusNaZaplUroky to
        ' the amount owed. Apart from that term, the two variants compute the same sums.
        If lRokZuctovania = 2019 OrElse lRokZuctovania = 2020 Then
            VypocitajPreplatokNedoplatok2018(lRocneZD)
        Else
            VypocitajPreplatokNedoplatok(lRocneZD)
        End If

    End Sub


    ''' <summary>
    ''' Splits the tax left after DanovyBonus against NarokNaBonusNaUroky. Example: Dan 1000 and
    ''' NarokNaDBonus 300 give DanZnizenaODanBonus 700. With NarokNaBonusNaUroky 400,
    ''' BonusNaZaplUroky is 0 and DanZnizOBonusy is 300. With 900 instead, BonusNaZaplUroky is 200
    ''' and DanZnizOBonusy is 0. At most one of the two results is above zero.
    ''' </summary>
    Private Sub VypocitajBonusNaZapleneUroky(ByRef lRocneDZ As tPamRocneZD)

        ' 2021: zmena: Ak je suma "35 + 13b) - 13c)" väčšia ako nula, vyplní sa bunka. Ak je suma záporná, vypíše sa nula.

        If (lRocneDZ.Dan - lRocneDZ.NarokNaDBonus) > 0 Then
            lRocneDZ.DanZnizenaODanBonus = (lRocneDZ.Dan - lRocneDZ.NarokNaDBonus)
        Else
            lRocneDZ.DanZnizenaODanBonus = 0
        End If

        ' The part of the interest claim that the reduced tax cannot absorb.
        If (lRocneDZ.NarokNaBonusNaUroky - lRocneDZ.DanZnizenaODanBonus) > 0 Then
            lRocneDZ.BonusNaZaplUroky = lRocneDZ.NarokNaBonusNaUroky - lRocneDZ.DanZnizenaODanBonus
        Else
            lRocneDZ.BonusNaZaplUroky = 0
        End If

        ' The tax still left after the interest claim, the mirror of the difference above.
        If (lRocneDZ.DanZnizenaODanBonus - lRocneDZ.NarokNaBonusNaUroky > 0) Then
            lRocneDZ.DanZnizOBonusy = lRocneDZ.DanZnizenaODanBonus - lRocneDZ.NarokNaBonusNaUroky
        Else
            lRocneDZ.DanZnizOBonusy = 0
        End If


    End Sub

    ''' <summary>
    ''' Adds tPamRocneZDDeti rows to DetiDB for family members who qualify in Rok and are not yet
    ''' listed. It sets the monthly flags RZDdbPreMes01 to RZDdbPreMes12, which the
    ''' DajNarokNaDBrocne* helpers read back by name. Existing DetiDB rows are not changed.
    ''' </summary>
    Private Sub SkontrolujDetiNaRocnyDanovyBonus(in_Uow As UnitOfWorkEcoSun, in_RocneZD As tPamRocneZD)

        'do collect DB pridaj aktualne deti z rodiny, ktore este nemaju narok

        For Each lDieta As tPamRodina In in_RocneZD.Zamestnanec.Rodina
            ' Filters: TypOsoby must be Dieťa, DanovyBonus must be set, BonusOd must not start in
            ' a later year, and a set BonusDo must not end before 1 January of Rok.
            If lDieta.TypOsoby <> enumTypOsoby.Dieťa Then Continue For
            If lDieta.DanovyBonus = False Then Continue For
            If lDieta.BonusOd.Year > in_RocneZD.Rok Then Continue For
            ' New Date is the default Date value, used here to mean that no end date is set.
            If lDieta.BonusDo <> New Date Then
                If lDieta.BonusDo < New Date(in_RocneZD.Rok, 1, 1) Then Continue For
            End If

            ' Age is the plain difference of calendar years. A child born in December 2006 counts
            ' as 18 for Rok 2024 and is kept; an age of 19 or more is skipped.
            Dim age As Integer = in_RocneZD.Rok - lDieta.DatumNarodenia.Year
            If age > 18 Then Continue For

            'dieta na rocny zlavovy bonus ktora nie je este evidovana v DB rocneho zucta
            If in_RocneZD.DetiDB.NajdiObjekt(
                CriteriaOperator.Parse($"{NameOf(tPamRocneZDDeti.Dieta)}.{NameOf(tPamRodina.RodneCislo)} = ? ",
                                       lDieta.RodneCislo)) IsNot Nothing Then
                ' A DetiDB row whose Dieta has the same RodneCislo means the child is already
                ' listed, so nothing is added. The match is by RodneCislo, not by object identity.
                Continue For
            End If
            ' The row is created in the same unit of work as the settlement it is added to.
            Dim lRZDDeta As New tPamRocneZDDeti(in_Uow) With {.Dieta = lDieta}

            ' Whole year case: the bonus period covers 1 January to 31 December, and unset dates
            ' count as open ends. All twelve flags are set by composed name, so the members must
            ' be named RZDdbPreMes01 to RZDdbPreMes12 with two-digit months.
            If (lDieta.BonusOd = New Date OrElse lDieta.BonusOd <= New Date(in_RocneZD.Rok, 1, 1)) AndAlso
                  (lDieta.BonusDo = New Date OrElse lDieta.BonusDo >= New Date(in_RocneZD.Rok, 12, 31)) Then

                For m As Integer = 1 To 12
                    lRZDDeta.SetMemberValue("RZDdbPreMes" & m.ToString.PadLeft(2, "0"c), True)
                Next
            Else
                ' Partial year case: months run from BonusOd.Month to BonusDo.Month, using 1 or 12
                ' for an unset date. Example: BonusOd on 15 March of Rok with BonusDo unset gives
                ' months 3 to 12.
                Dim lDoMesiac As Integer = If(lDieta.BonusDo = New Date, 12, lDieta.BonusDo.Month)
                Dim lOdMesiac As Integer = If(lDieta.BonusOd = New Date, 1, lDieta.BonusOd.Month)
                For m As Integer = lOdMesiac To lDoMesiac
                    lRZDDeta.SetMemberValue("RZDdbPreMes" & m.ToString.PadLeft(2, "0"c), True)
                Next
            End If

            ' The row is added only after its flags are set.
            in_RocneZD.DetiDB.Add(lRZDDeta)
        Next
    End Sub


    ''' <summary>
    ''' From 2025. Unless NarokNaDBonusZamok locks the value, rebuilds NarokNaDBonus from the
    ''' monthly flags of the DetiDB rows. A flagged month gets BonusNovyDo15 when DajVekDietata2025
    ''' returns 15 and BonusNovyNad15 otherwise. The total is added to in_MaximDB1_12, which is not
    ''' reset here, so the caller supplies its starting value. The claim is then capped by an
    ''' income-based amount and, when ZakladDane is above PlnyDBDoSumy, reduced for each child
    ''' separately.
    ''' </summary>
    Private Sub DajNarokNaDBrocneOdRoku2025(ByRef lRocneZD As tPamRocneZD, ByRef in_MaximDB1_12 As Decimal)
        If lRocneZD.NarokNaDBonusZamok Then Exit Sub

        lRocneZD.NarokNaDBonus = 0

        ' Keyed by RodneCislo, then by month 1 to 12. Unlike the 2023 variant, unflagged months
        ' are stored too, with MaNarok 0 and Novy 0, so each included child has all twelve months.
        Dim p_dicMesiace As New Dictionary(Of String, Dictionary(Of Integer, NarokDB))

        'naplni dictionary
        'dictionary: kluc=rodne císlo dieta, value: 12 items mesiace v roku, value 2: (ma narok, narok)
        If lRocneZD.DetiDB.Count > 0 Then
            For ResMesiac As Integer = 1 To 12

                ' for each za kazdy mesiac v roku pre kazde die v DB detoch v rocnom zucte, vytvori mesacny navrh naroku
                For Each rocneZD As tPamRocneZDDeti In lRocneZD.DetiDB

                    Dim dMesVypocet As New NarokDB
                    Dim lNarok As Decimal = 0

                    ' A row with no linked Dieta needs its own DatumNarodenia and RodneCislo;
                    ' otherwise it is skipped.
                    If rocneZD.Dieta Is Nothing AndAlso (rocneZD.DatumNarodenia = New Date OrElse String.IsNullOrEmpty(rocneZD.RodneCislo)) Then Continue For

                    Dim lDatumDiet As Date
                    Dim lRodneCisloDietata As String
                    ' A linked Dieta takes precedence over the values stored on the row.
                    If rocneZD.Dieta IsNot Nothing Then
                        lDatumDiet = rocneZD.Dieta.DatumNarodenia.Date
                        lRodneCisloDietata = rocneZD.Dieta.RodneCislo
                    Else
                        lDatumDiet = rocneZD.DatumNarodenia.Date
                        lRodneCisloDietata = rocneZD.RodneCislo
                    End If

                    ' Reads the flag by composed member name; month 3, for example, reads
                    ' RZDdbPreMes03.
                    Dim lMaNarokNaDB As Boolean = rocneZD.GetMemberValue($"RZDdbPreMes{ResMesiac.ToString.PadLeft(2, "0"c)}")
                    If lMaNarokNaDB Then
                        dMesVypocet.MaNarok = 1
                    Else
                        dMesVypocet.MaNarok = 0
                    End If

                    ' Checked after MaNarok is set but before anything is stored, so a row with no
                    ' birth date contributes nothing in any month.
                    If lDatumDiet = New Date Then Continue For

                    Dim lVek As Integer = DatoveFunkciePAM.DajVekDietata2025(lDatumDiet, lRocneZD.Rok, ResMesiac)

                    If dMesVypocet.MaNarok = 1 Then
                        ' Narok na Rok 2025 podla Vieku detata
                        If lVek = 15 Then
                            dMesVypocet.Novy = DatoveFunkciePAM.DanoveKonstanty.BonusNovyDo15
                        Else
                            dMesVypocet.Novy = DatoveFunkciePAM.DanoveKonstanty.BonusNovyNad15
                        End If
                    Else
                        dMesVypocet.Novy = 0
                    End If

                    ' Unflagged months add 0 here because Novy stayed 0.
                    in_MaximDB1_12 += dMesVypocet.Novy

                    ' The child's inner dictionary is created on its first month and filled for
                    ' the remaining months.
                    If p_dicMesiace.ContainsKey(lRodneCisloDietata) Then
                        p_dicMesiace(lRodneCisloDietata).Add(ResMesiac, dMesVypocet)
                    Else
                        Dim dicMesiacViv As New Dictionary(Of Integer, NarokDB)
                        dicMesiacViv.Add(ResMesiac, dMesVypocet)
                        p_dicMesiace.Add(lRodneCisloDietata, dicMesiacViv)
                    End If

                Next
            Next

            Dim pocetDeti As Integer = 0
            Dim lNarok1_12 As Decimal = 0
            ' Dictionary Pocetmesiacov
            Dim p_dicMesiacePocetDeti As New Dictionary(Of Integer, Integer)
            ' klic dictionary: rodne cislo dietata
            Dim kluc As String = String.Empty

            Dim lV As NarokDB

            Dim DBDictionary As New Dictionary(Of String, NarokDB)

            ' Second pass over each child and each flagged month. It counts children per month in
            ' p_dicMesiacePocetDeti and sums the flagged monthly amounts into lNarok1_12. It also
            ' accumulates each child's amount and month count in DBDictionary.
            For lIndexDietata As Integer = 0 To p_dicMesiace.Count - 1

                For i As Integer = 1 To 12
                    kluc = p_dicMesiace.Keys(lIndexDietata)
                    'ma narok na DB z dietata
                    lV = p_dicMesiace(kluc)(i)

                    If lV.MaNarok = 1 Then

                        ' zlet vsetky mesacove narozky, agreguj jeden narok pre dieta

                        If (p_dicMesiacePocetDeti.ContainsKey(i)) Then
                            p_dicMesiacePocetDeti(i) += 1
                        Else
                            p_dicMesiacePocetDeti.Add(i, 1)
                        End If

                        lNarok1_12 = lNarok1_12 + lV.Novy

                        ' nasobenie mesiacov dieta
                        If DBDictionary.ContainsKey(kluc) Then
                            ' The stored entry is read, updated and stored back under the same
                            ' key.
                            Dim lDB = DBDictionary(kluc)
                            lDB.Novy = lDB.Novy + lV.Novy
                            lDB.PocetMesiacov = lDB.PocetMesiacov + 1
                            DBDictionary(kluc) = lDB
                        Else
                            ' A child's first flagged month starts its month count at 1.
                            lV.PocetMesiacov = 1
                            DBDictionary.Add(kluc, lV)
                        End If

                    End If

                Next
            Next

            ' The child count of the first month that has any children serves as the reference for
            ' the equality check below.
            Dim lZapoctoveMesiace = p_dicMesiacePocetDeti.Values(0)

            ' Income base for the cap: UhrnPrijmov minus Poistne.
            Dim lCZdane As Decimal = lRocneZD.UhrnPrijmov - lRocneZD.Poistne
            Dim lMesDBNovy As Decimal

            Dim lRovnakyPocetMesecovPreVsetky = True
            For i As Integer = 0 To p_dicMesiacePocetDeti.Count - 1
                If lZapoctoveMesiace <> p_dicMesiacePocetDeti.Values(i) Then
                    lRovnakyPocetMesecovPreVsetky = False
                    Exit For
                End If
            Next

            ' Three cases. If the child count is the same in all 12 months, one call uses 12 of 12
            ' months. If the count is the same but covers fewer months, it uses those months of
            ' 12; two children only in months 7 to 12 give DajNarokNaDBzCZD(lCZdane, 2, 6, 12),
            ' half the annual PercentoDB2 share. If the counts differ, each month is capped by the
            ' smaller of that month's summed amounts and one twelfth of the share for that month's
            ' count.
            If lRovnakyPocetMesecovPreVsetky AndAlso p_dicMesiacePocetDeti.Count = 12 Then
                lMesDBNovy = DajNarokNaDBzCZD(lCZdane, lZapoctoveMesiace, 12, 12)
            Else
                If lRovnakyPocetMesecovPreVsetky AndAlso p_dicMesiacePocetDeti.Count < 12 Then
                    lMesDBNovy = DajNarokNaDBzCZD(lCZdane, lZapoctoveMesiace, p_dicMesiacePocetDeti.Count, 12)
                Else
                    ' The keys iterated here are months; the name lPocetDeti stands as written.
                    For Each lPocetDeti As Integer In p_dicMesiacePocetDeti.Keys
                        Dim l1 As Decimal = ZiskajNarokNaDB(lPocetDeti, p_dicMesiace)
                        Dim l2 As Decimal = DajNarokNaDBzCZD(lCZdane, p_dicMesiacePocetDeti(lPocetDeti), 1, 12)
                        If l2 > l1 Then
                            lMesDBNovy += l1
                        Else
                            lMesDBNovy += l2
                        End If
                    Next
                End If

            End If


            Dim lDBNovy1_12 As Decimal
            ' The claim is the smaller of the income cap and the sum of the monthly amounts.
            If lMesDBNovy < lNarok1_12 Then
                lDBNovy1_12 = lMesDBNovy
            Else
                lDBNovy1_12 = lNarok1_12
            End If


            ' Up to PlnyDBDoSumy the capped claim is used as it is.
            If lRocneZD.ZakladDane <= DatoveFunkciePAM.DanoveKonstanty.PlnyDBDoSumy Then
                lRocneZD.NarokNaDBonus = lDBNovy1_12
            Else
                ' Above PlnyDBDoSumy, the excess divided by 10 and rounded to cents is taken off
                ' each child separately. NarokNaDBonus then becomes the sum of the children's
                ' reduced amounts from DBDictionary, not lDBNovy1_12. Example: an excess of 1200
                ' gives lZniz 120, so a child with 12 months loses 120 and a child with 6 months
                ' loses 10 × 6 = 60.
                Dim lZniz = Math.Round((lRocneZD.ZakladDane - DatoveFunkciePAM.DanoveKonstanty.PlnyDBDoSumy) / 10, 2, MidpointRounding.AwayFromZero)

                ' ak druha cast zakladu presiahla sumu plneho DB narok ma chybajucu ciastku,
                If lZniz > 0 Then
                    Dim DBDef As New NarokDB
                    For lIndexKluca As Integer = 0 To DBDictionary.Keys.Count - 1
                        Dim key As String = DBDictionary.Keys(lIndexKluca)
                        DBDef = DBDictionary(key)

                        Dim NarokMesacnyPrerataniny As Decimal = 0
                        ' A part-year child loses the monthly share, truncated to cents by the
                        ' Int(...*100)/100 step, times its month count.
                        If DBDef.PocetMesiacov <> 12 Then
                            NarokMesacnyPrerataniny = DBDef.Novy - Int(Math.Round(lZniz / 12, 2, MidpointRounding.AwayFromZero) * 100) / 100 * DBDef.PocetMesiacov
                        Else
                            NarokMesacnyPrerataniny = DBDef.Novy - lZniz
                        End If

                        ' A child's amount does not go below 0, so one child's reduction cannot
                        ' eat into another child's amount.
                        If NarokMesacnyPrerataniny < 0 Then
                            NarokMesacnyPrerataniny = 0
                        End If

                        DBDef.Novy = NarokMesacnyPrerataniny
                        DBDictionary(key) = DBDef

                        lRocneZD.NarokNaDBonus = lRocneZD.NarokNaDBonus + NarokMesacnyPrerataniny
                    Next
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Sums Novy across all children for the month key in_mesiac. Returns 0 when no child has that
    ''' month; null and empty inner dictionaries are skipped.
    ''' </summary>
    Public Function ZiskajNarokNaDB(ByVal in_mesiac As Integer,
                                    ByVal in_dictMesiace As Dictionary(Of String, Dictionary(Of Integer, NarokDB))) As Decimal
        Dim out_NarokNaDB As Decimal = 0
        For Each rodneCislo As String In in_dictMesiace.Keys
            Dim lpom2 = in_dictMesiace(rodneCislo)

            If Not lpom2 Is Nothing AndAlso lpom2.Count > 0 Then
                For Each key2 As Integer In in_dictMesiace(rodneCislo).Keys
                    If key2 = in_mesiac Then
                        out_NarokNaDB += in_dictMesiace(rodneCislo)(key2).Novy
                    End If
                Next
            End If
        Next

        Return out_NarokNaDB
    End Function

    ''' <summary>
    ''' From 2023. Same structure as the 2025 variant, but without the per-child reduction above
    ''' PlnyDBDoSumy. Unless NarokNaDBonusZamok is set, a flagged month earns BonusNovyDo18 when
    ''' DajVekDietata2023 returns 18 and BonusNovyNad18 otherwise. The total is added to
    ''' in_MaximDB1_12, and NarokNaDBonus becomes the smaller of the summed amounts and the income
    ''' cap.
    ''' </summary>
    Private Sub DajNarokNaDBrocneOdRoku2023(ByRef lRocneZD As tPamRocneZD, ByRef in_MaximDB1_12 As Decimal)


        If lRocneZD.NarokNaDBonusZamok Then Exit Sub

        lRocneZD.NarokNaDBonus = 0

        ' Keyed by month first, then by RodneCislo. Only flagged months add an entry, so a month
        ' in which no child qualifies holds an empty dictionary.
        Dim p_dicMesiace As New Dictionary(Of Integer, Dictionary(Of String, NarokDB))
        If lRocneZD.DetiDB.Count > 0 Then

            For mesiac As Integer = 1 To 12
                ' Dictionary mesiace
                Dim p_dicMesiacVivtorny = New Dictionary(Of String, NarokDB)
                ' naplní mesačný dict
                For Each rocneZD As tPamRocneZDDeti In lRocneZD.DetiDB

                    Dim dMesVypocet As New NarokDB

                    If rocneZD.Dieta Is Nothing AndAlso (rocneZD.DatumNarodenia = New Date OrElse String.IsNullOrEmpty(rocneZD.RodneCislo)) Then Continue For

                    Dim lMaNarokNaDB As Boolean = rocneZD.GetMemberValue($"RZDdbPreMes{mesiac.ToString.PadLeft(2, "0"c)}")
                    ' Unflagged months are skipped entirely, unlike in the 2025 variant.
                    If Not lMaNarokNaDB Then Continue For

                    Dim lDatumDiet As Date
                    Dim lRodneCisloDietata As String
                    If rocneZD.Dieta IsNot Nothing Then
                        lDatumDiet = rocneZD.Dieta.DatumNarodenia.Date
                        lRodneCisloDietata = rocneZD.Dieta.RodneCislo
                    Else
                        lDatumDiet = rocneZD.DatumNarodenia.Date
                        lRodneCisloDietata = rocneZD.RodneCislo
                    End If

                    If lDatumDiet = New Date Then Continue For

                    Dim lVek As Integer = DatoveFunkciePAM.DajVekDietata2023(lDatumDiet, lRocneZD.Rok, mesiac)

                    ' Narok na Rok 2023 podla Vieku detata
                    If lVek = 18 Then
                        dMesVypocet.Novy = DatoveFunkciePAM.DanoveKonstanty.BonusNovyDo18
                    Else
                        dMesVypocet.Novy = DatoveFunkciePAM.DanoveKonstanty.BonusNovyNad18
                    End If

                    in_MaximDB1_12 += dMesVypocet.Novy

                    ' Two rows with the same RodneCislo in one month are merged: their amounts add
                    ' up, but MaNarok stays 1, so the child is counted once in that month.
                    If p_dicMesiacVivtorny.ContainsKey(lRodneCisloDietata) Then

                        Dim X = p_dicMesiacVivtorny(lRodneCisloDietata)
                        X.Stary += dMesVypocet.Stary
                        X.Novy += dMesVypocet.Novy
                        p_dicMesiacVivtorny(lRodneCisloDietata) = X
                    Else

                        dMesVypocet.MaNarok = 1
                        p_dicMesiacVivtorny.Add(lRodneCisloDietata, dMesVypocet)
                    End If

                Next

                p_dicMesiace.Add(mesiac, p_dicMesiacVivtorny)

            Next

            Dim d_NarokNabonus1_12 As Decimal = 0
            ' Dictionary Pocetmesiacov
            Dim p_dicMesiacePocetDeti As New Dictionary(Of Integer, Integer)

            For Mesiac = 1 To 12
                d_NarokNabonus1_12 += (From v In p_dicMesiace(Mesiac) Select v.Value.Novy).Sum

                ' The child count for a month is the sum of MaNarok, which is 1 per distinct
                ' RodneCislo. Months with no children are left out of p_dicMesiacePocetDeti.
                Dim pocetDeti = (From v In p_dicMesiace(Mesiac) Select v.Value.MaNarok).Sum
                If pocetDeti > 0 Then
                    p_dicMesiacePocetDeti.Add(Mesiac, pocetDeti)
                End If
            Next

            Dim lZapoctoveMesiace = p_dicMesiacePocetDeti.Values(0)

            ' Income base for the full year: UhrnPrijmov minus Poistne.
            Dim lCZdane = lRocneZD.UhrnPrijmov - lRocneZD.Poistne
            Dim lMesDBNovy As Decimal

            Dim lRovnakyPocetMesecovPreVsetky = True
            For i As Integer = 0 To p_dicMesiacePocetDeti.Count - 1
                If lZapoctoveMesiace <> p_dicMesiacePocetDeti.Values(i) Then
                    lRovnakyPocetMesecovPreVsetky = False
                    Exit For
                End If
            Next

            If lRovnakyPocetMesecovPreVsetky AndAlso p_dicMesiacePocetDeti.Count = 12 Then
                lMesDBNovy = DajNarokNaDBzCZD(lCZdane, lZapoctoveMesiace, 12, 12)
            Else
                If lRovnakyPocetMesecovPreVsetky AndAlso p_dicMesiacePocetDeti.Count < 12 Then
                    lMesDBNovy = DajNarokNaDBzCZD(lCZdane, lZapoctoveMesiace, p_dicMesiacePocetDeti.Count, 12)
                Else
                    ' When the counts differ between months, each month adds one twelfth of the
                    ' income share for its own count, with no per-month comparison against the
                    ' claimed amounts.
                    For i As Integer = 0 To p_dicMesiacePocetDeti.Count - 1
                        lMesDBNovy += DajNarokNaDBzCZD(lCZdane, p_dicMesiacePocetDeti.Values(i), 1, 12)
                    Next
                End If

            End If


            Dim lDBNovy1_12 As Decimal
            ' The smaller of the income cap and the summed monthly amounts becomes NarokNaDBonus.
            If lMesDBNovy < d_NarokNabonus1_12 Then
                lDBNovy1_12 = lMesDBNovy
            Else
                lDBNovy1_12 = d_NarokNabonus1_12
            End If

            lRocneZD.NarokNaDBonus = lDBNovy1_12
        End If
    End Sub


    ''' <summary>
    ''' Splits the year in halves: months 1 to 6 earn the Stary amount and months 7 to 12 the Novy
    ''' amount, both chosen by the value DajVekDietata returns (6, 15 or anything else). The amounts
    ''' are added to the ByRef in_MaximDB1_6 and in_MaximDB7_12, which are not reset here. No lock
    ''' flag is checked, and NarokNaDBonus, NarokNaDbNovy and NarokNaDbPovodny are all overwritten.
    ''' </summary>
    Private Sub DajNarokNaDBrocne(ByRef lRocneZD As tPamRocneZD,
                                  ByRef in_MaximDB1_6 As Decimal,
                                  ByRef in_MaximDB7_12 As Decimal)

        lRocneZD.NarokNaDBonus = 0

        Dim p_dicMesiace As New Dictionary(Of Integer, Dictionary(Of String, NarokDB))
        If lRocneZD.DetiDB.Count > 0 Then

            For mesiac As Integer = 1 To 12
                ' Dictionary mesiace
                Dim p_dicMesiacVivtorny = New Dictionary(Of String, NarokDB)
                ' naplní mesačný dict
                For Each rocneZD As tPamRocneZDDeti In lRocneZD.DetiDB

                    Dim dMesVypocet As New NarokDB

                    If rocneZD.Dieta Is Nothing AndAlso (rocneZD.DatumNarodenia = New Date OrElse String.IsNullOrEmpty(rocneZD.RodneCislo)) Then Continue For

                    Dim lMaNarokNaDB As Boolean = rocneZD.GetMemberValue($"RZDdbPreMes{mesiac.ToString.PadLeft(2, "0"c)}")
                    If Not lMaNarokNaDB Then Continue For

                    Dim lDatumDiet As Date
                    Dim lRodneCisloDietata As String
                    If rocneZD.Dieta IsNot Nothing Then
                        lDatumDiet = rocneZD.Dieta.DatumNarodenia.Date
                        lRodneCisloDietata = rocneZD.Dieta.RodneCislo
                    Else
                        lDatumDiet = rocneZD.DatumNarodenia.Date
                        lRodneCisloDietata = rocneZD.RodneCislo
                    End If

                    If lDatumDiet = New Date Then Continue For

                    Dim lVek As Integer = DatoveFunkciePAM.DajVekDietata(lDatumDiet, lRocneZD.Rok, mesiac)

                    ' Narok na Rok 2022 podla Vieku detata
                    If lVek = 6 Then
                        dMesVypocet.Stary = 47.14
                        dMesVypocet.Novy = 70
                    ElseIf lVek = 15 Then
                        dMesVypocet.Stary = 43.6
                        dMesVypocet.Novy = 70
                    Else
                        dMesVypocet.Stary = 23.57
                        dMesVypocet.Novy = 40
                    End If


                    ' For months 1 to 6 only Stary counts, so Novy is cleared after the half-year
                    ' maximum is taken.
                    If mesiac < 7 Then
                        ' 1-6 za mesiac
                        in_MaximDB1_6 += dMesVypocet.Stary
                        dMesVypocet.Novy = 0
                    End If

                    ' Months 1 to 6 add 0 here because Novy was just cleared.
                    in_MaximDB7_12 += dMesVypocet.Novy

                    ' Below this UhrnPrijmov the Stary amount is dropped for all twelve months,
                    ' although in_MaximDB1_6 above already includes it.
                    If lRocneZD.UhrnPrijmov < 3876 Then
                        dMesVypocet.Stary = 0
                    End If

                    If p_dicMesiacVivtorny.ContainsKey(lRodneCisloDietata) Then

                        Dim X = p_dicMesiacVivtorny(lRodneCisloDietata)
                        X.Stary += dMesVypocet.Stary
                        X.Novy += dMesVypocet.Novy
                        p_dicMesiacVivtorny(lRodneCisloDietata) = X
                    Else

                        dMesVypocet.MaNarok = 1
                        p_dicMesiacVivtorny.Add(lRodneCisloDietata, dMesVypocet)
                    End If

                Next

                p_dicMesiace.Add(mesiac, p_dicMesiacVivtorny)

            Next

            Dim d_NarokNabonus1_6 As Decimal = 0
            Dim d_NarokNabonus7_12 As Decimal = 0
            Dim d_NarokNabonus7_12_novy As Decimal = 0

            ' First half: the sum of Stary, with no income cap.
            For Mesiac = 1 To 6
                d_NarokNabonus1_6 += (From v In p_dicMesiace(Mesiac) Select v.Value.Stary).Sum
            Next

            ' Dictionary Pocetmesiacov
            Dim p_dicMesiacePocetDeti As New Dictionary(Of Integer, Integer)

            ' Second half: both the Stary and the Novy sums are kept so that the larger outcome
            ' can be chosen below. Children are counted only for months 7 to 12.
            For Mesiac = 7 To 12
                d_NarokNabonus7_12 += (From v In p_dicMesiace(Mesiac) Select v.Value.Stary).Sum

                d_NarokNabonus7_12_novy += (From v In p_dicMesiace(Mesiac) Select v.Value.Novy).Sum

                Dim pocetDeti = (From v In p_dicMesiace(Mesiac) Select v.Value.MaNarok).Sum
                If pocetDeti > 0 Then
                    p_dicMesiacePocetDeti.Add(Mesiac, pocetDeti)
                End If
            Next

            Dim lZapoctoveMesiace = p_dicMesiacePocetDeti.Values(0)

            ' Half of the annual income base, matching the six months the cap covers.
            Dim lCZdane = (lRocneZD.UhrnPrijmov - lRocneZD.Poistne) / 2
            Dim lMesDBNovy As Decimal

            Dim lRovnakyPocetMesecovPreVsetky = True
            For i As Integer = 0 To p_dicMesiacePocetDeti.Count - 1
                If lZapoctoveMesiace <> p_dicMesiacePocetDeti.Values(i) Then
                    lRovnakyPocetMesecovPreVsetky = False
                End If
            Next

            ' The same three cases as in the yearly variants, with 6 months as the full period.
            If lRovnakyPocetMesecovPreVsetky AndAlso p_dicMesiacePocetDeti.Count = 6 Then
                lMesDBNovy = DajNarokNaDBzCZD(lCZdane, lZapoctoveMesiace, 6, 6)
            Else
                If lRovnakyPocetMesecovPreVsetky AndAlso p_dicMesiacePocetDeti.Count < 6 Then
                    lMesDBNovy = DajNarokNaDBzCZD(lCZdane, lZapoctoveMesiace, p_dicMesiacePocetDeti.Count, 6)
                Else
                    For i As Integer = 0 To p_dicMesiacePocetDeti.Count - 1
                        lMesDBNovy += DajNarokNaDBzCZD(lCZdane, p_dicMesiacePocetDeti.Values(i), 1, 6)
                    Next
                End If

            End If

            ' Nove
            Dim DBNovy As Decimal = d_NarokNabonus1_6

            Dim lDBNovy1_12 As Decimal
            If lMesDBNovy < d_NarokNabonus7_12_novy Then
                lDBNovy1_12 = lMesDBNovy
            Else
                lDBNovy1_12 = d_NarokNabonus7_12_novy
            End If


            ' The second half takes the larger of the capped Novy sum and the uncapped Stary sum.
            ' Example: one child all year, with an age never 6 or 15 and UhrnPrijmov of at least
            ' 3876. Stary gives 23.57 × 6 = 141.42 per half and Novy gives 40 × 6 = 240. With an
            ' income cap above 240, NarokNaDbNovy is 240 and NarokNaDBonus is 141.42 + 240 =
            ' 381.42.
            If lDBNovy1_12 > d_NarokNabonus7_12 Then
                DBNovy = DBNovy + lDBNovy1_12
                lRocneZD.NarokNaDbNovy = lDBNovy1_12
            Else
                DBNovy = DBNovy + d_NarokNabonus7_12
                lRocneZD.NarokNaDbNovy = d_NarokNabonus7_12
            End If

            lRocneZD.NarokNaDbPovodny = d_NarokNabonus1_6
            lRocneZD.NarokNaDBonus = DBNovy
        End If
    End Sub

    ''' <summary>
    ''' Income-based cap: in_CZD × PercentoDBn / 100, spread over in_CelkomMesiacov and multiplied
    ''' by in_Mesiacov, then rounded to cents away from zero. Counts 1 to 5 select PercentoDB1 to
    ''' PercentoDB5; any other count, including 6 or more and also 0, uses PercentoDB6. Example:
    ''' in_Mesiacov 3 of 12 yields a quarter of the annual share.
    ''' </summary>
    Private Function DajNarokNaDBzCZD(in_CZD As Decimal, in_PocetDeti As Integer, in_Mesiacov As Integer, in_CelkomMesiacov As Integer) As Decimal

        Dim v_dbNarok As Decimal

        Select Case in_PocetDeti
            Case 1
                v_dbNarok = Math.Round((in_CZD * (DatoveFunkciePAM.DanoveKonstanty.PercentoDB1 / 100) / in_CelkomMesiacov) * in_Mesiacov, 2, MidpointRounding.AwayFromZero)
            Case 2
                v_dbNarok = Math.Round((in_CZD * (DatoveFunkciePAM.DanoveKonstanty.PercentoDB2 / 100) / in_CelkomMesiacov) * in_Mesiacov, 2, MidpointRounding.AwayFromZero)
            Case 3
                v_dbNarok = Math.Round((in_CZD * (DatoveFunkciePAM.DanoveKonstanty.PercentoDB3 / 100) / in_CelkomMesiacov) * in_Mesiacov, 2, MidpointRounding.AwayFromZero)
            Case 4
                v_dbNarok = Math.Round((in_CZD * (DatoveFunkciePAM.DanoveKonstanty.PercentoDB4 / 100) / in_CelkomMesiacov) * in_Mesiacov, 2, MidpointRounding.AwayFromZero)
            Case 5
                v_dbNarok = Math.Round((in_CZD * (DatoveFunkciePAM.DanoveKonstanty.PercentoDB5 / 100) / in_CelkomMesiacov) * in_Mesiacov, 2, MidpointRounding.AwayFromZero)
            Case Else
                v_dbNarok = Math.Round((in_CZD * (DatoveFunkciePAM.DanoveKonstanty.PercentoDB6 / 100) / in_CelkomMesiacov) * in_Mesiacov, 2, MidpointRounding.AwayFromZero)
        End Select

        Return v_dbNarok
    End Function

    ''' <summary>
    ''' Compares the claimed NarokNaDBonus with DBonusVyplateny. A positive difference goes to
    ''' DBonusNaVyplatenie, and the part of it that exceeds Dan goes to DBonusNaVyplZnizODan. A
    ''' negative difference goes, as a positive number, to DBonusNaVybratie. Example: a claim of 600
    ''' with 400 paid and Dan 150 gives 200 to pay, of which 50 is above the tax.
    ''' </summary>
    Private Sub VypocitajDanovyBonus(ByRef uow As UnitOfWorkEcoSun, ByRef lRocneZD As tPamRocneZD)

        ' Called with the employee and the year before NarokNaDBonus and DBonusVyplateny are read.
        lRocneZD.MesiaceDbCast5(uow, lRocneZD.Zamestnanec, lRocneZD.Rok)

        Dim DbPreVypl As Decimal

        DbPreVypl = lRocneZD.NarokNaDBonus - lRocneZD.DBonusVyplateny

        ' All three outputs are reset so that values from an earlier run do not survive when the
        ' difference changes sign or becomes zero.
        lRocneZD.DBonusNaVyplatenie = 0
        lRocneZD.DBonusNaVyplZnizODan = 0
        lRocneZD.DBonusNaVybratie = 0

        If DbPreVypl > 0 Then
            lRocneZD.DBonusNaVyplatenie = DbPreVypl
            If DbPreVypl - lRocneZD.Dan > 0 Then
                lRocneZD.DBonusNaVyplZnizODan = DbPreVypl - lRocneZD.Dan
            End If
        End If

        If DbPreVypl < 0 Then
            lRocneZD.DBonusNaVybratie = Math.Abs(DbPreVypl)
        End If


    End Sub

    ' vypocet zamestnaneckej premie
    Private Sub VypocitajZamestnaneckuPremiu(ByRef lRocneZD As tPamRocneZD)

        ' Premium = (ZnizenieNaDanovnika − ZakladDanePreZamPremiu) × 19 × PocetMesPreZamPremiu /
        ' 100, rounded up to the cent. Example: 4000 and 3000 over 12 months give 1000 × 19 × 12 =
        ' 228000, so the premium is 2280.00. A base of 0 or less also clears the month count.
        If lRocneZD.ZakladDanePreZamPremiu > 0 Then
            lRocneZD.ZamestnaneckaPremia = Math.Ceiling(((lRocneZD.ZnizenieNaDanovnika - lRocneZD.ZakladDanePreZamPremiu) * 19) * lRocneZD.PocetMesPreZamPremiu) / 100
        Else
            lRocneZD.PocetMesPreZamPremiu = 0
            lRocneZD.ZamestnaneckaPremia = 0
        End If


    End Sub

    ''' <summary>
    ''' For 2022, unless locked, ZnizenieNaDanovnika depends on ZakladDane. Up to 20235.97 it is
    ''' NCZD; from 38553 it is 0. In between it is 9638.25 minus a quarter of ZakladDane, rounded to
    ''' cents away from zero, so 30000 gives 9638.25 − 7500 = 2138.25. ZnizenieNaManzelku is only
    ''' ever cleared here, when ZakladDane exceeds 55300.
    ''' </summary>
    Private Sub VypocetOdpocitatelnejPolozky2022(ByRef lRocneZD As tPamRocneZD)
        If Not lRocneZD.UzamkniNaDanovnika Then
            Select Case lRocneZD.ZakladDane
                Case Is <= 20235.97D
                    lRocneZD.ZnizenieNaDanovnika = lRocneZD.NCZD
                Case Is >= 38553
                    lRocneZD.ZnizenieNaDanovnika = 0
                Case Else
                    lRocneZD.ZnizenieNaDanovnika = Math.Round(9638.25D - (lRocneZD.ZakladDane / 4), 2, MidpointRounding.AwayFromZero)
            End Select
        End If

        If lRocneZD.ZnizenieNaManzelku > 0 Then
            If lRocneZD.ZakladDane > 55300 Then
                lRocneZD.ZnizenieNaManzelku = 0
            End If
        End If
    End Sub

    ''' <summary>
    ''' The same pattern for 2021 with its own limits and base 9495.49. ZnizenieNaManzelku is kept
    ''' at exactly 54480.88 and cleared above it.
    ''' </summary>
    Private Sub VypocetOdpocitatelnejPolozky2021(ByRef lRocneZD As tPamRocneZD)
        If Not lRocneZD.UzamkniNaDanovnika Then
            Select Case lRocneZD.ZakladDane
                Case Is <= 19936.22D
                    lRocneZD.ZnizenieNaDanovnika = lRocneZD.NCZD
                Case Is >= 37981.94D
                    lRocneZD.ZnizenieNaDanovnika = 0
                Case Else
                    lRocneZD.ZnizenieNaDanovnika = Math.Round(9495.49D - (lRocneZD.ZakladDane / 4), 2, MidpointRounding.AwayFromZero)
            End Select
        End If


        If lRocneZD.ZnizenieNaManzelku > 0 Then
            If lRocneZD.ZakladDane > (54480.88D) Then
                lRocneZD.ZnizenieNaManzelku = 0
            End If
        End If
    End Sub

    ''' <summary>
    ''' The 2020 pattern rounds up to the cent with Math.Ceiling instead of rounding. Example:
    ''' 30000.01 gives 9290.84 − 7500.0025 = 1790.8375; times 100 that is 179083.75, rounded up to
    ''' 179084, so 1790.84. ZnizenieNaManzelku is cleared from 52005.75 inclusive.
    ''' </summary>
    Private Sub VypocetOdpocitatelnejPolozky2020(ByRef lRocneZD As tPamRocneZD)
        If Not lRocneZD.UzamkniNaDanovnika Then
            Select Case lRocneZD.ZakladDane
                Case Is <= 19506.56D
                    lRocneZD.ZnizenieNaDanovnika = lRocneZD.NCZD
                Case Is >= 37163.36D
                    lRocneZD.ZnizenieNaDanovnika = 0
                Case Else
                    lRocneZD.ZnizenieNaDanovnika = Math.Ceiling((9290.84D - (lRocneZD.ZakladDane / 4)) * 100) / 100
            End Select
        End If


        If lRocneZD.ZnizenieNaManzelku > 0 Then
            If Not (lRocneZD.ZakladDane < 52005.75D) Then
                lRocneZD.ZnizenieNaManzelku = 0
            End If
        End If
    End Sub

    ''' <summary>
    ''' The 2019 pattern uses the same rounding up and the same 52005.75 limit for
    ''' ZnizenieNaManzelku as 2020.
    ''' </summary>
    Private Sub VypocetOdpocitatelnejPolozky2019(ByRef lRocneZD As tPamRocneZD)
        If Not lRocneZD.UzamkniNaDanovnika Then
            Select Case lRocneZD.ZakladDane
                Case Is <= 20507
                    lRocneZD.ZnizenieNaDanovnika = lRocneZD.NCZD
                Case Is >= 36256.38D
                    lRocneZD.ZnizenieNaDanovnika = 0
                Case Else
                    lRocneZD.ZnizenieNaDanovnika = Math.Ceiling((9064.094D - (lRocneZD.ZakladDane / 4)) * 100) / 100
            End Select
        End If


        If lRocneZD.ZnizenieNaManzelku > 0 Then
            If Not (lRocneZD.ZakladDane < 52005.75D) Then
                lRocneZD.ZnizenieNaManzelku = 0
            End If
        End If
    End Sub

    ''' <summary>
    ''' The 2018 pattern. The ZnizenieNaManzelku limit depends on Rok: 53306.72 when Rok is 2020 and
    ''' 50588.13 otherwise, inclusive in both cases.
    ''' </summary>
    Private Sub VypocetOdpocitatelnejPolozky2018(ByRef lRocneZD As tPamRocneZD)
        If Not lRocneZD.UzamkniNaDanovnika Then
            Select Case lRocneZD.ZakladDane
                Case Is <= 19948
                    lRocneZD.ZnizenieNaDanovnika = lRocneZD.NCZD
                Case Is >= 35268.06D
                    lRocneZD.ZnizenieNaDanovnika = 0
                Case Else
                    lRocneZD.ZnizenieNaDanovnika = Math.Ceiling((8817.016 - (lRocneZD.ZakladDane / 4)) * 100) / 100
            End Select
        End If

        If lRocneZD.ZnizenieNaManzelku > 0 Then
            If lRocneZD.Rok = 2020 Then
                If Not (lRocneZD.ZakladDane < 53306.72D) Then
                    lRocneZD.ZnizenieNaManzelku = 0
                End If
            Else
                If Not (lRocneZD.ZakladDane < 50588.13D) Then
                    lRocneZD.ZnizenieNaManzelku = 0
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Year-independent version used by the first VypocitajRZD overload. It uses the limits 19809
    ''' and 35022.32, rounds up to the cent, and clears ZnizenieNaManzelku from 50235.63 inclusive.
    ''' </summary>
    Private Sub VypocetOdpocitatelnejPolozky(ByRef lRocneZD As tPamRocneZD)
        If Not lRocneZD.UzamkniNaDanovnika Then
            Select Case lRocneZD.ZakladDane
                Case Is <= 19809
                    lRocneZD.ZnizenieNaDanovnika = lRocneZD.NCZD
                Case Is >= 35022.32D
                    lRocneZD.ZnizenieNaDanovnika = 0
                Case Else
                    lRocneZD.ZnizenieNaDanovnika = Math.Ceiling((8755.578 - (lRocneZD.ZakladDane / 4)) * 100) / 100
            End Select
        End If

        If lRocneZD.ZnizenieNaManzelku > 0 Then
            If lRocneZD.ZakladDane >= 50235.63 Then
                lRocneZD.ZnizenieNaManzelku = 0
            End If
        End If
    End Sub

    ' vypocet zdanitelnej mzdy
    Private Sub VypocetZdanitelnaMzda(ByRef lRocneZD As tPamRocneZD)

        ' The taxable wage is ZakladDane minus ZnizenieDaneSpolu, floored at 0; VypocitajDan
        ' relies on that floor to return 0 tax.
        lRocneZD.ZdanitelnaMzda = lRocneZD.ZakladDane - lRocneZD.ZnizenieDaneSpolu

        If lRocneZD.ZdanitelnaMzda < 0 Then
            lRocneZD.ZdanitelnaMzda = 0
        End If


    End Sub

    ' Vypocet dane
    ' Outputs:  lRocneZD.Dan
    Private Sub VypocitajDan(ByRef in_uow As UnitOfWorkEcoSun, ByRef lRocneZD As tPamRocneZD)
        ' No tax is due on zero, and the bracket code below is skipped.
        If lRocneZD.ZdanitelnaMzda <= 0 Then
            lRocneZD.Dan = 0
            Exit Sub
        End If


        ' Case order matters: each Is >= test catches every year from that one up to the next
        ' higher case. A Rok below 2015 matches nothing and leaves Dan unchanged.
        Select Case lRocneZD.Rok
            Case Is >= 2023
                ' From 2023 the rates come from tPamDanSadzba rows for Rok with TypDane Ročná.
                ' They are sorted by ZakladDaneDo ascending so that brackets are filled from the
                ' lowest.
                Dim lSubor = New SortingCollection
                lSubor.Add(New SortProperty("ZakladDaneDo", SortingDirection.Ascending))
                Dim lSadzby As XPCollectionSun = New XPCollectionSun(in_uow,
                                                                        GetType(tPamDanSadzba),
                                                                        CriteriaOperator.Parse($"{NameOf(tPamDanSadzba.Rok)}=? And {NameOf(tPamDanSadzba.TypDane)}=?", lRocneZD.Rok,
                                                                        EnumTypDane.Ročná))
                lSadzby.Sorting = lSubor

                Dim arrRAte(lSadzby.Count - 1) As Decimal
                Dim arrToIncome(lSadzby.Count - 1) As Decimal
                Dim index As Integer = 0
                For Each lSadzba As tPamDanSadzba In lSadzby
                    arrRAte(index) = lSadzba.PercentoDane
                    ' A bracket's width includes both end cents, so 0.00 to 1000.00 is 1000.01
                    ' wide.
                    arrToIncome(index) = lSadzba.ZakladDaneDo - lSadzba.ZakladDaneOd + 0.01
                    index += 1
                Next

                ' Fills the brackets in order: each full bracket takes its whole width, and the
                ' first bracket that is not exceeded takes the remainder, after which the loop
                ' stops. With no rows the arrays are empty and Dan stays 0.
                Dim TaxValues(arrRAte.Length - 1) As Decimal
                Dim I As Decimal = lRocneZD.ZdanitelnaMzda
                For i1 As Int16 = 0 To arrRAte.Length - 1
                    If I > arrToIncome(i1) Then 'Is not max tranze
                        I -= arrToIncome(i1)
                        TaxValues(i1) = arrToIncome(i1)
                    Else
                        TaxValues(i1) = I
                        Exit For
                    End If
                Next

                lRocneZD.Dan = 0

                ' Example with rows 0.00 to 1000.00 at 19 and 1000.01 to 5000.00 at 25.
                ' ZdanitelnaMzda 1500 puts 1000.01 and 499.99 into them, giving 190.0019 +
                ' 124.9975 = 314.9994, rounded to 315.00.
                For i1 As Int16 = 0 To arrRAte.Length - 1
                    lRocneZD.Dan += (TaxValues(i1) * arrRAte(i1)) / 100
                Next

                lRocneZD.Dan = Math.Round(lRocneZD.Dan, 2, MidpointRounding.AwayFromZero)
            Case Is >= 2022
                '2022
                Dim dat1 As Decimal
                Dim dat2 As Decimal
                ' Two bands for 2022: 19 % up to 38553.01 and 25 % on the excess. dat2 equals
                ' 38553.01 × 0.19, so both formulas give the same tax at the boundary. Example:
                ' 40000 gives 1446.99 × 0.25 = 361.7475, plus 7325.0719, rounded to 7686.82.
                If lRocneZD.ZdanitelnaMzda > 38553.01D Then
                    dat1 = (lRocneZD.ZdanitelnaMzda - 38553.01D) * 0.25
                    dat2 = 7325.0719
                    lRocneZD.Dan = Math.Round(dat1 + dat2, 2, MidpointRounding.AwayFromZero)
                Else
                    lRocneZD.Dan = Math.Round(lRocneZD.ZdanitelnaMzda * 0.19, 2, MidpointRounding.AwayFromZero)
                End If

            Case Is >= 2021
                '2021
                Dim dat1 As Decimal
                Dim dat2 As Decimal
                ' The same two-band scheme for 2021; 7216.5686 equals 37981.94 × 0.19.
                If lRocneZD.ZdanitelnaMzda > 37981.94D Then
                    dat1 = (lRocneZD.ZdanitelnaMzda - 37981.94) * 0.25
                    dat2 = 7216.5686
                    lRocneZD.Dan = Math.Round(dat1 + dat2, 2, MidpointRounding.AwayFromZero)
                Else
                    lRocneZD.Dan = Math.Round(lRocneZD.ZdanitelnaMzda * 0.19, 2, MidpointRounding.AwayFromZero)
                End If
            Case Is >= 2020
                '2020
                Dim dat1 As Decimal
                Dim dat2 As Decimal
                ' For 2020, 7061.0384 equals 37163.36 × 0.19.
                If lRocneZD.ZdanitelnaMzda > 37163.36D Then
                    dat1 = (lRocneZD.ZdanitelnaMzda - 37163.36) * 0.25
                    dat2 = 7061.0384
                    lRocneZD.Dan = Math.Round(dat1 + dat2, 2, MidpointRounding.AwayFromZero)
                Else
                    lRocneZD.Dan = Math.Round(lRocneZD.ZdanitelnaMzda * 0.19, 2, MidpointRounding.AwayFromZero)
                End If
            Case Is >= 2019
                '2019
                Dim dat1 As Decimal
                Dim dat2 As Decimal
                ' For 2019, 6888.7122 equals 36256.38 × 0.19.
                If lRocneZD.ZdanitelnaMzda > 36256.38D Then
                    dat1 = (lRocneZD.ZdanitelnaMzda - 36256.38D) * 0.25
                    dat2 = 6888.7122
                    ' For 2019 and earlier the tax is truncated to cents rather than rounded.
                    ' Example: 1234.57 × 19 = 23456.83, and Int gives 23456, so the tax is 234.56
                    ' where rounding would give 234.57.
                    lRocneZD.Dan = Int(dat1 * 100 + dat2 * 100) / 100
                Else
                    lRocneZD.Dan = Int(lRocneZD.ZdanitelnaMzda * 19) / 100
                End If
            Case Is >= 2018
                ' 2018
                If lRocneZD.ZdanitelnaMzda > 35268.06 Then
                    ' For 2018, 6700.9314 equals 35268.06 × 0.19.
                    Dim dat1 As Decimal = (lRocneZD.ZdanitelnaMzda - 35268.06) * 0.25
                    Dim dat2 As Decimal = 6700.9314
                    lRocneZD.Dan = Int((dat1 * 100) + (dat2 * 100)) / 100
                Else
                    lRocneZD.Dan = Int(lRocneZD.ZdanitelnaMzda * 19) / 100
                End If
            ' Covers Rok 2015 to 2017; 6654.2389 equals 35022.31 × 0.19.
            Case Is >= 2015
                ' 2015
                If lRocneZD.ZdanitelnaMzda > 35022.31 Then
                    Dim dat1 As Decimal = (lRocneZD.ZdanitelnaMzda - 35022.31) * 0.25
                    Dim dat2 As Decimal = 6654.2389
                    lRocneZD.Dan = Int((dat1 * 100) + (dat2 * 100)) / 100
                Else
                    lRocneZD.Dan = Int(lRocneZD.ZdanitelnaMzda * 19) / 100
                End If

        End Select

    End Sub

    ' 2018 / 2020
    Private Sub VypocitajPreplatokNedoplatok2018(ByRef lRocneZD As tPamRocneZD)

        ' od 2018
        If lRocneZD.Dan - lRocneZD.UhrnPreddavkovNaDan > 0 Then
            ' A positive difference between Dan and UhrnPreddavkovNaDan is NedoplatokDane;
            ' otherwise its absolute value is PreplatokDane. At most one of the two is non-zero.
            lRocneZD.NedoplatokDane = lRocneZD.Dan - lRocneZD.UhrnPreddavkovNaDan
            lRocneZD.PreplatokDane = 0
        Else
            lRocneZD.NedoplatokDane = 0
            lRocneZD.PreplatokDane = Math.Abs(lRocneZD.Dan - lRocneZD.UhrnPreddavkovNaDan)
        End If

        ' The amount owed by or to the employee. It starts from the tax, less the claimed
        ' DanovyBonus and the interest claim. It adds back the bonus already paid, the bonus part
        ' above the tax, BonusNaZaplUroky and ZamPremiaNesprVyplatena, then subtracts the
        ' advances. A positive result goes to DanNaUhradu and a negative one to DanovyPreplatok.
        ' Only the BonusNaZaplUroky term differs from VypocitajPreplatokNedoplatok.
        Dim SumaNaPlatenieNaUctZamestnanca As Decimal = (lRocneZD.Dan - lRocneZD.NarokNaDBonus) -
                                            lRocneZD.NarokNaBonusNaUroky +
                                            lRocneZD.DBonusVyplateny +
                                            lRocneZD.DBonusNaVyplZnizODan +
                                            lRocneZD.BonusNaZaplUroky -
                                            lRocneZD.UhrnPreddavkovNaDan +
                                            lRocneZD.ZamPremiaNesprVyplatena
        If SumaNaPlatenieNaUctZamestnanca > 0 Then
            lRocneZD.DanNaUhradu = SumaNaPlatenieNaUctZamestnanca
            lRocneZD.DanovyPreplatok = 0
        Else
            lRocneZD.DanNaUhradu = 0
            lRocneZD.DanovyPreplatok = Math.Abs(SumaNaPlatenieNaUctZamestnanca)
        End If

        ' The amount the employer collects or pays out, built from the split above plus
        ' DBonusNaVybratie and ZamPremiaNesprVyplatena. It subtracts the bonus and premium to pay
        ' and the interest claim, with the same terms as VypocitajPreplatokNedoplatok. Example:
        ' NedoplatokDane 100 and DBonusNaVyplatenie 250, with everything else 0, give −150, so
        ' ZamtelVyplatiSumu is 150.
        Dim ZamtelVyberieSumu As Decimal = lRocneZD.NedoplatokDane -
                                lRocneZD.NarokNaBonusNaUroky -
                                lRocneZD.DBonusNaVyplatenie -
                                lRocneZD.ZamestnaneckaPremia +
                                lRocneZD.ZamPremiaNesprVyplatena +
                                lRocneZD.DBonusNaVybratie -
                                lRocneZD.PreplatokDane

        If ZamtelVyberieSumu > 0 Then
            lRocneZD.ZamtelVyberieSumu = ZamtelVyberieSumu
            lRocneZD.ZamtelVyplatiSumu = 0
        Else
            lRocneZD.ZamtelVyberieSumu = 0
            lRocneZD.ZamtelVyplatiSumu = Math.Abs(ZamtelVyberieSumu)
        End If
    End Sub

    ''' <summary>
    ''' The same three splits as VypocitajPreplatokNedoplatok2018, except that the amount owed
    ''' leaves out BonusNaZaplUroky. Each pair of outputs is written so that at most one side is
    ''' non-zero.
    ''' </summary>
    Private Sub VypocitajPreplatokNedoplatok(ByRef lRocneZD As tPamRocneZD)

        ' od 2018
        If lRocneZD.Dan - lRocneZD.UhrnPreddavkovNaDan > 0 Then
            lRocneZD.NedoplatokDane = lRocneZD.Dan - lRocneZD.UhrnPreddavkovNaDan
            lRocneZD.PreplatokDane = 0
        Else
            lRocneZD.NedoplatokDane = 0
            lRocneZD.PreplatokDane = Math.Abs(lRocneZD.Dan - lRocneZD.UhrnPreddavkovNaDan)
        End If


        ' Example: Dan 1000, NarokNaDBonus 300, DBonusVyplateny 300 and UhrnPreddavkovNaDan 900,
        ' with the rest 0, give 1000 − 300 + 300 − 900 = 100, so DanNaUhradu is 100.
        Dim SumaNaPlatenieNaUctZamestnanca As Decimal = lRocneZD.Dan - lRocneZD.NarokNaDBonus +
                                            lRocneZD.DBonusVyplateny +
                                            lRocneZD.DBonusNaVyplZnizODan -
                                            lRocneZD.UhrnPreddavkovNaDan +
                                            lRocneZD.ZamPremiaNesprVyplatena -
                                            lRocneZD.NarokNaBonusNaUroky

        If SumaNaPlatenieNaUctZamestnanca > 0 Then
            lRocneZD.DanNaUhradu = SumaNaPlatenieNaUctZamestnanca
            lRocneZD.DanovyPreplatok = 0
        Else
            lRocneZD.DanNaUhradu = 0
            lRocneZD.DanovyPreplatok = Math.Abs(SumaNaPlatenieNaUctZamestnanca)
        End If


        Dim ZamtelVyberieSumu As Decimal = lRocneZD.NedoplatokDane +
                                lRocneZD.DBonusNaVybratie -
                                lRocneZD.PreplatokDane -
                                lRocneZD.ZamestnaneckaPremia -
                                lRocneZD.DBonusNaVyplatenie +
                                lRocneZD.ZamPremiaNesprVyplatena -
                                lRocneZD.NarokNaBonusNaUroky
        If ZamtelVyberieSumu > 0 Then
            lRocneZD.ZamtelVyberieSumu = ZamtelVyberieSumu
            lRocneZD.ZamtelVyplatiSumu = 0
        Else
            lRocneZD.ZamtelVyberieSumu = 0
            lRocneZD.ZamtelVyplatiSumu = Math.Abs(ZamtelVyberieSumu)
        End If

    End Sub

    ''' <summary>
    ''' Computes v_CiastkaManz from limits supplied by the caller, with the band chosen by
    ''' in_SumaVZ. Up to in_CiastkaNizsia it is in_CiastkaPrePrijemNamanzelku less PrijemNaManzelku,
    ''' and from in_CiastkaBezOdpoctu it is 0. In between it is in_CiastkaPreVZ less a quarter of
    ''' ZakladDane (not in_SumaVZ) less PrijemNaManzelku. Negative results become 0.
    ''' </summary>
    Public Function DajOdpocetNaManzelkuOd2023(ByRef in_RiadokRZD As tPamRocneZD,
                                               in_SumaVZ As Decimal,
                                               in_CiastkaNizsia As Decimal,
                                               in_CiastkaBezOdpoctu As Decimal,
                                               in_CiastkaPrePrijemNamanzelku As Decimal,
                                               in_CiastkaPreVZ As Decimal
                                               ) As Decimal
        Dim v_CiastkaManz = Decimal.Zero

        ' The upper limit is tested before the middle band, so a value of exactly
        ' in_CiastkaBezOdpoctu gives 0.
        Select Case in_SumaVZ
            Case Is <= in_CiastkaNizsia

                ' odpocet O  manzelku
                If in_RiadokRZD.PocetMesManzelOdpoc = 12 Then
                    ' With all 12 months the annual difference is used without monthly rounding.
                    v_CiastkaManz = in_CiastkaPrePrijemNamanzelku - in_RiadokRZD.PrijemNaManzelku
                Else
                    ' Part-year amounts are rounded per month before being multiplied. Example: a
                    ' limit of 4500 and PrijemNaManzelku of 1000 over 7 months give 291.67 × 7 =
                    ' 2041.69.
                    v_CiastkaManz = Math.Round((in_CiastkaPrePrijemNamanzelku - in_RiadokRZD.PrijemNaManzelku) / 12, 2, MidpointRounding.AwayFromZero) * in_RiadokRZD.PocetMesManzelOdpoc
                End If
            Case Is >= in_CiastkaBezOdpoctu
                v_CiastkaManz = 0
            Case Is > in_CiastkaNizsia
                ' Both the quarter of ZakladDane and the monthly figure are rounded to cents
                ' before multiplying by PocetMesManzelOdpoc.
                v_CiastkaManz = Math.Round(((in_CiastkaPreVZ - Math.Round(in_RiadokRZD.ZakladDane / 4, 2, MidpointRounding.AwayFromZero) - in_RiadokRZD.PrijemNaManzelku) / 12), 2, MidpointRounding.AwayFromZero) * in_RiadokRZD.PocetMesManzelOdpoc

        End Select

        If v_CiastkaManz < 0 Then
            v_CiastkaManz = 0
        End If

        Return v_CiastkaManz
    End Function

    ''' <summary>
    ''' The same kind of amount, with limits hard-coded per Rok. Unlike DajOdpocetNaManzelkuOd2023,
    ''' the monthly figure is multiplied by PocetMesManzelOdpoc before rounding. A Rok before 2019
    ''' matches no case and returns 0.
    ''' </summary>
    Public Function DajOdpocetNaManzelku(ByRef in_RiadokRZD As tPamRocneZD) As Decimal
        Dim v_CiastkaManz = Decimal.Zero

        Select Case in_RiadokRZD.Rok
            Case Is >= 2023
                Select Case in_RiadokRZD.ZakladDane
                    Case Is <= 41445.46D
                        ' odpocet O  manzelku
                        v_CiastkaManz = Math.Round(((4500.86D - in_RiadokRZD.PrijemNaManzelku) / 12) * in_RiadokRZD.PocetMesManzelOdpoc, 2, MidpointRounding.AwayFromZero)
                    Case Is >= 59448.91D
                        v_CiastkaManz = 0
                    Case Is > 41445.46D
                        ' Example: ZakladDane 48000, PrijemNaManzelku 0 and 12 months give 13825 −
                        ' 12000 = 1825.00.
                        v_CiastkaManz = Math.Round(((13825 - (in_RiadokRZD.ZakladDane / 4) - in_RiadokRZD.PrijemNaManzelku) / 12) * in_RiadokRZD.PocetMesManzelOdpoc, 2, MidpointRounding.AwayFromZero)

                End Select
            Case Is >= 2022
                Select Case in_RiadokRZD.ZakladDane
                    Case Is <= 38553.01D
                        ' odpocet O  manzelku
                        v_CiastkaManz = Math.Round(((4186.75D - in_RiadokRZD.PrijemNaManzelku) / 12) * in_RiadokRZD.PocetMesManzelOdpoc, 2, MidpointRounding.AwayFromZero)
                    Case Is >= 55300
                        v_CiastkaManz = 0
                    Case Is > 38553.01D
                        ' Example for 2022: ZakladDane 40000 gives 13825 − 10000 = 3825.00 with no
                        ' PrijemNaManzelku over 12 months.
                        v_CiastkaManz = Math.Round(((13825 - (in_RiadokRZD.ZakladDane / 4) - in_RiadokRZD.PrijemNaManzelku) / 12) * in_RiadokRZD.PocetMesManzelOdpoc, 2, MidpointRounding.AwayFromZero)

                End Select
            Case 2021

                Select Case in_RiadokRZD.ZakladDane
                    Case Is <= 37981.94D
                        v_CiastkaManz = Math.Round(((4124.74D - in_RiadokRZD.PrijemNaManzelku) / 12) * in_RiadokRZD.PocetMesManzelOdpoc, 2, MidpointRounding.AwayFromZero)
                    Case Is >= 54480.88D
                        v_CiastkaManz = 0
                    Case Is > 37981.94D
                        v_CiastkaManz = Math.Round(((13620.22D - (in_RiadokRZD.ZakladDane / 4) - in_RiadokRZD.PrijemNaManzelku) / 12) * in_RiadokRZD.PocetMesManzelOdpoc, 2, MidpointRounding.AwayFromZero)
                End Select
            Case 2020
                Select Case in_RiadokRZD.ZakladDane
                    Case Is <= 37163.36D
                        v_CiastkaManz = Math.Round(((4035.84D - in_RiadokRZD.PrijemNaManzelku) / 12) * in_RiadokRZD.PocetMesManzelOdpoc, 2, MidpointRounding.AwayFromZero)
                    Case Is >= 53306.72D
                        v_CiastkaManz = 0
                    Case Is > 37163.36D
                        v_CiastkaManz = Math.Round(((13326.68D - (in_RiadokRZD.ZakladDane / 4) - in_RiadokRZD.PrijemNaManzelku) / 12) * in_RiadokRZD.PocetMesManzelOdpoc, 2, MidpointRounding.AwayFromZero)
                End Select

            ' 2019 has only two bands, so no upper ZakladDane limit forces 0. The formula's result
            ' can still fall to 0 or below and is then floored.
            Case 2019
                Select Case in_RiadokRZD.ZakladDane
                    Case Is <= 37163.36D
                        v_CiastkaManz = Math.Round(((3937.35 - in_RiadokRZD.PrijemNaManzelku) / 12) * in_RiadokRZD.PocetMesManzelOdpoc, 2, MidpointRounding.AwayFromZero)
                    Case Is > 37163.36D
                        v_CiastkaManz = Math.Round(((13001.438 - (in_RiadokRZD.ZakladDane / 4) - in_RiadokRZD.PrijemNaManzelku) / 12) * in_RiadokRZD.PocetMesManzelOdpoc, 2, MidpointRounding.AwayFromZero)
                End Select

        End Select

        ' Negative results, such as a PrijemNaManzelku above the limit, become 0.
        If v_CiastkaManz < 0 Then
            v_CiastkaManz = 0
        End If

        Return v_CiastkaManz
    End Function

#Region " IDisposable Support "
    Private disposedValue As Boolean ' To detect redundant calls

    ' IDisposable
    Protected Overridable Sub Dispose(disposing As Boolean)
        ' Only sets disposedValue; the disposing branch releases nothing, so repeated calls have
        ' no further effect.
        If Not Me.disposedValue Then
            If disposing Then
            End If
            Me.disposedValue = True
        End If
    End Sub
    Public Sub Dispose() Implements IDisposable.Dispose
        ' Do not change this code.  Put cleanup code in Dispose(bool disposing) above.
        Dispose(True)
        ' Finalization is suppressed once the object has been disposed.
        GC.SuppressFinalize(Me)
    End Sub
#End Region

End Class
