' Works out the tax bonus for each child by pay period, and the mandatory and voluntary payroll
' deductions of one employee for the month being processed. VypocitajZrazky2022 and the older
' VypocitajZrazky follow the same path. They first collect the mandatory deductions in
' NaplnZoznamPovinnychZrazok and total the net wage into the shared MaxZrazka. They then compute
' the deduction limits, mark deductions delivered on the same date, and share out the amounts by
' priority, accumulating the shared Pouzite. Finally DoplnNepovinneZrazkyDoZoznamu adds voluntary
' deductions into whatever net wage is left, and the result is saved. All of this relies on Rok,
' Mesiac and the per-relation calculation dictionaries being filled beforehand.
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

Partial Public Class VypocetMzdy
    Implements IDisposable

    Private Const PamCas_SprevadzanieClenaRodiny As Integer = 15
    Private Const PamCas_SkolskeVolno As Integer = 17


    ''' <summary>
    ''' Adds one child's bonus to the running total lBonus and returns the new total. It also stores
    ''' a PamRodinaVypocet record with the same amount under the employment relation's Oid. The rule
    ''' set is chosen by the period as a yyyymm integer, so for example 202203 takes the first
    ''' branch.
    ''' </summary>
    Private Function DajDanovyBonusNaDieta(lPracPomer As tPamPracovnyPomer, lBonus As Decimal, lDieta As tPamRodina) As Decimal
        Dim lRocMes As Integer = EditUOW.AplikaciaData.ROT.ObdobieRokMesiac

        ' From 202201 the age returned by DajVekDietata picks the amount: age 6 gives double the
        ' base, age 15 gives 1.85 times the base, and every other age gives the base. With a base
        ' of 50.00 these are 100.00, 92.50 and 50.00.
        If lRocMes >= 202201 Then
            ' od 1.1.2022 nove podmienky bonusu na vyzivne
            Dim DanovyBonusNaDieta1 As Decimal = PamNastaveniaGlobal.DanovyBonus * 2
            ' Rounded half away from zero to cents, for example 43.16 × 1.85 = 79.846, which
            ' becomes 79.85.
            Dim DanovyBonusNaDieta2 As Decimal = Math.Round(PamNastaveniaGlobal.DanovyBonus * 1.85D, 2, MidpointRounding.AwayFromZero)
            Dim DanovyBonusNaDieta3 As Decimal = PamNastaveniaGlobal.DanovyBonus


            ' The record is created before the case is chosen, so each branch only sets
            ' BonusCiastka and every child gets a record, even one with a zero amount.
            Dim NovyZaznamRodinaVypocet = DajNovyZaznamRodinaVypocet(lDieta, lPracPomer)
            Dim VekDietata As Integer = DatoveFunkciePAM.DajVekDietata(lDieta.DatumNarodenia.Date, Rok, Mesiac)
            Select Case VekDietata
                Case 6
                    NovyZaznamRodinaVypocet.BonusCiastka = DanovyBonusNaDieta1
                    lBonus += DanovyBonusNaDieta1
                Case 15
                    If lDieta.PoberaObedyZadarmo = True Then
                        ' A child on free lunches keeps a record with amount 0 and lBonus is left
                        ' unchanged.
                        NovyZaznamRodinaVypocet.BonusCiastka = 0
                    Else
                        NovyZaznamRodinaVypocet.BonusCiastka = DanovyBonusNaDieta2
                        lBonus += DanovyBonusNaDieta2
                    End If
                Case Else
                    NovyZaznamRodinaVypocet.BonusCiastka = DanovyBonusNaDieta3
                    lBonus += DanovyBonusNaDieta3
            End Select
            ' The list for a relation is created on first use, so repeated calls for several
            ' children append to the same list.
            If Not DictPamRodinaVypocet.ContainsKey(lPracPomer.Oid) Then
                DictPamRodinaVypocet.Add(lPracPomer.Oid, New List(Of PamRodinaVypocet))
            End If
            DictPamRodinaVypocet(lPracPomer.Oid).Add(NovyZaznamRodinaVypocet)
            ' This only drops the local reference; the record stays in the dictionary list.
            NovyZaznamRodinaVypocet = Nothing

        ElseIf lRocMes > 202107 Then
            ' od maja 2021 kedy bol prijaty zakon do 31.12.2021 
            Dim DanovyBonusNaDieta1 As Decimal = PamNastaveniaGlobal.DanovyBonus * 2
            ' Periods 202108 to 202112 use a 1.7 multiple, for example 43.16 × 1.7 = 73.372, which
            ' becomes 73.37.
            Dim DanovyBonusNaDieta2 As Decimal = Math.Round(PamNastaveniaGlobal.DanovyBonus * 1.7D, 2, MidpointRounding.AwayFromZero)
            Dim DanovyBonusNaDieta3 As Decimal = PamNastaveniaGlobal.DanovyBonus


            Dim NovyZaznamRodinaVypocet = DajNovyZaznamRodinaVypocet(lDieta, lPracPomer)

            ' TotalDays <= 0 means the first day of the month falls on or before the sixth
            ' birthday. For a child born 2015-09-10, month 2021-09 gives -9 days and so the double
            ' amount, while 2021-10 gives a positive value and falls through to the age-15 test.
            If (New Date(Rok, Mesiac, 1) - lDieta.DatumNarodenia.AddYears(6)).TotalDays <= 0 Then
                NovyZaznamRodinaVypocet.BonusCiastka = DanovyBonusNaDieta1
                lBonus += DanovyBonusNaDieta1
            ElseIf (New Date(Rok, Mesiac, 1) - lDieta.DatumNarodenia.AddYears(15)).TotalDays <= 0 Then
                ' As from 2022, free lunches in the 6–15 band zero the bonus.
                If lDieta.PoberaObedyZadarmo = True Then
                    NovyZaznamRodinaVypocet.BonusCiastka = 0
                Else
                    NovyZaznamRodinaVypocet.BonusCiastka = DanovyBonusNaDieta2
                    lBonus += DanovyBonusNaDieta2
                End If
            Else
                NovyZaznamRodinaVypocet.BonusCiastka = DanovyBonusNaDieta3
                lBonus += DanovyBonusNaDieta3
            End If
            If Not DictPamRodinaVypocet.ContainsKey(lPracPomer.Oid) Then
                DictPamRodinaVypocet.Add(lPracPomer.Oid, New List(Of PamRodinaVypocet))
            End If
            DictPamRodinaVypocet(lPracPomer.Oid).Add(NovyZaznamRodinaVypocet)
            NovyZaznamRodinaVypocet = Nothing

        ElseIf lRocMes > 202106 Then
            ' udaj v databaze do 31.12.2020 a tiez na verziu hodnot na vyzivu v roku 2021 pred prijatim noveho zakona
            Dim DanovyBonusNaDieta1 As Decimal = PamNastaveniaGlobal.DanovyBonus * 2
            ' Only period 202107 reaches this branch, because larger values are taken above; it
            ' uses the same age bands but has no free-lunch exception.
            Dim DanovyBonusNaDieta2 As Decimal = Math.Round(PamNastaveniaGlobal.DanovyBonus * 1.7D, 2, MidpointRounding.AwayFromZero)
            Dim DanovyBonusNaDieta3 As Decimal = PamNastaveniaGlobal.DanovyBonus

            Dim NovyZaznamRodinaVypocet = DajNovyZaznamRodinaVypocet(lDieta, lPracPomer)

            If (New Date(Rok, Mesiac, 1) - lDieta.DatumNarodenia.AddYears(6)).TotalDays <= 0 Then
                NovyZaznamRodinaVypocet.BonusCiastka = DanovyBonusNaDieta1
                lBonus += DanovyBonusNaDieta1
            ElseIf (New Date(Rok, Mesiac, 1) - lDieta.DatumNarodenia.AddYears(15)).TotalDays <= 0 Then
                NovyZaznamRodinaVypocet.BonusCiastka = DanovyBonusNaDieta2
                lBonus += DanovyBonusNaDieta2
            Else
                NovyZaznamRodinaVypocet.BonusCiastka = DanovyBonusNaDieta3
                lBonus += DanovyBonusNaDieta3
            End If
            If Not DictPamRodinaVypocet.ContainsKey(lPracPomer.Oid) Then
                DictPamRodinaVypocet.Add(lPracPomer.Oid, New List(Of PamRodinaVypocet))
            End If
            DictPamRodinaVypocet(lPracPomer.Oid).Add(NovyZaznamRodinaVypocet)
            NovyZaznamRodinaVypocet = Nothing

        Else
            ' Periods up to 202106 always give the base once, and a second base is added when the
            ' condition below holds.
            Dim NovyZaznamRodinaVypocet = DajNovyZaznamRodinaVypocet(lDieta, lPracPomer)
            NovyZaznamRodinaVypocet.BonusCiastka = PamNastaveniaGlobal.DanovyBonus
            lBonus += PamNastaveniaGlobal.DanovyBonus
            ' The yyyymm value is built from Rok and Mesiac, for example 2019 and 4 give "2019" &
            ' "04", which is 201904. From then on a child not yet six at the start of the month
            ' gets double.
            If CInt(CStr(Rok) & CStr(Mesiac).PadLeft(2, "0"c)) >= 201904 AndAlso (New Date(Rok, Mesiac, 1) - lDieta.DatumNarodenia.AddYears(6)).TotalDays <= 0 Then
                NovyZaznamRodinaVypocet.BonusCiastka += PamNastaveniaGlobal.DanovyBonus
                lBonus += PamNastaveniaGlobal.DanovyBonus
            End If
            If Not DictPamRodinaVypocet.ContainsKey(lPracPomer.Oid) Then
                DictPamRodinaVypocet.Add(lPracPomer.Oid, New List(Of PamRodinaVypocet))
            End If
            DictPamRodinaVypocet(lPracPomer.Oid).Add(NovyZaznamRodinaVypocet)
            NovyZaznamRodinaVypocet = Nothing
        End If
        Return lBonus
    End Function

    ''' <summary>
    ''' Returns 0 when it finishes or when no employee is found, and otherwise returns a negative
    ''' code. Expects the wage calculation to have already filled DictPamMzdyVypocet and
    ''' DictPamMzdyVypocetPolozky for this employee.
    ''' </summary>
    Public Function VypocitajZrazky2022(in_ZamestnanecOid As Guid) As Integer
        If IsNothing(in_ZamestnanecOid) Then
            ErrorMessage = "Bola volaná funkcia VypocitajZrazky2022(in_zamestnanecOid) s nesprávnym parametrom!"
            ErrorCode = -2
            Return ErrorCode
        End If
        Dim ZoznamZrazok As New List(Of VypocitaneZrazky)
        Dim Sorting As New SortingCollection()
        Dim Pouzitkylk As Decimal
        Dim PouziteSpolu As Decimal
        PouziteSpolu = New Decimal

        'Vyber z DB v default layoute zamestnanca
        Dim Zamestnanec As tPamKmen = CType(EditUOW.FindObject(GetType(tPamKmen), CriteriaOperator.Parse("Oid=? ", in_ZamestnanecOid)), tPamKmen)
        ' An unknown Oid returns 0 without computing or saving anything.
        If Zamestnanec Is Nothing Then
            Return 0
        Else
            Dim CistaMzdaPred As Decimal
            Dim CistaMzdaPrikaz As Decimal
            CistaMzdaPred = New Decimal
            CistaMzdaPrikaz = New Decimal
            Dim Povysit As Boolean = False
            Dim PovysitSuma As Decimal = New Decimal
            ' Besides filling the list, this sets Povysit and PovysitSuma through ByRef from the
            ' mandatory deductions' settings.
            NaplnZoznamPovinnychZrazok(Sorting, Zamestnanec, ZoznamZrazok, Povysit, PovysitSuma)
            ' MaxZrazka is a shared field that is reset on each call; later steps, including the
            ' voluntary deductions, read CistaMzdaSpolu from it.
            MaxZrazka = New MaxZrazky
            ' Each entry's key selects that relation's computed items. The base is the net wage
            ' minus the M188, M191, M2_190, M5188, M6_188 and M6_198 amounts plus the received
            ' transfer M1_136. For example 1000 − 50 + 20 = 970.
            For Each Zamestnanecvypocty In DictPamMzdyVypocet(Zamestnanec.Oid)
                MaxZrazka.CistaMzdaSpolu += Zamestnanecvypocty.Value.CistaMzda
                MaxZrazka.CistaMzdaSpolu -= VratVypocitanuMzdovuPolozku(DictPamMzdyVypocetPolozky(Zamestnanecvypocty.Key), "M188")
                MaxZrazka.CistaMzdaSpolu -= VratVypocitanuMzdovuPolozku(DictPamMzdyVypocetPolozky(Zamestnanecvypocty.Key), "M191")
                MaxZrazka.CistaMzdaSpolu -= VratVypocitanuMzdovuPolozku(DictPamMzdyVypocetPolozky(Zamestnanecvypocty.Key), "M2_190")
                MaxZrazka.CistaMzdaSpolu -= VratVypocitanuMzdovuPolozku(DictPamMzdyVypocetPolozky(Zamestnanecvypocty.Key), "M5188")
                MaxZrazka.CistaMzdaSpolu -= VratVypocitanuMzdovuPolozku(DictPamMzdyVypocetPolozky(Zamestnanecvypocty.Key), "M6_188")
                MaxZrazka.CistaMzdaSpolu -= VratVypocitanuMzdovuPolozku(DictPamMzdyVypocetPolozky(Zamestnanecvypocty.Key), "M6_198")
                '2023 pridane prijaty prevod
                MaxZrazka.CistaMzdaSpolu += VratVypocitanuMzdovuPolozku(DictPamMzdyVypocetPolozky(Zamestnanecvypocty.Key), "M1_136")


                ' Each relation's tax bonus is added only when some mandatory deduction asked for
                ' it.
                If Povysit Then
                    MaxZrazka.CistaMzdaSpolu += Zamestnanecvypocty.Value.DanovyBonus
                End If
            Next
            ' PovysitSuma is added once for the employee, not once per relation.
            MaxZrazka.CistaMzdaSpolu += PovysitSuma
            ' Without mandatory deductions, or with no positive base, no limits are computed and
            ' only voluntary deductions are processed.
            If ZoznamZrazok.Count > 0 AndAlso MaxZrazka.CistaMzdaSpolu > 0 Then
                ' Periods after 202205 use MaxSumaZrazky2022_2.
                If EditUOW.AplikaciaData.ROT.ObdobieRokMesiac > 202205 Then
                    MaxSumaZrazky2022_2(MaxZrazka, Zamestnanec, Mesiac)
                Else
                    MaxSumaZrazky2022(MaxZrazka, Zamestnanec, Mesiac)
                End If
                ' A negative value here is returned as an error code, and nothing is saved.
                If MaxZrazka.NeprednostnaPohladavka1 < 0 Then
                    Return MaxZrazka.NeprednostnaPohladavka1
                End If
                Dim NacitaneZrazky As New List(Of VypocitaneZrazky)
                Dim indexZrazky As Integer = 0
                Pouzitkylk = New Decimal

                ' Flags an entry as Naraz when the entry just before or just after it has the same
                ' delivery date; only neighbouring entries are compared. Dates A, A, B flag the
                ' first two entries only.
                For Each Zaznam In ZoznamZrazok
                    If indexZrazky < ZoznamZrazok.Count - 1 Then
                        If ZoznamZrazok(indexZrazky + 1).DatumDorucenia = Zaznam.DatumDorucenia Then
                            Zaznam.Naraz = True
                        End If
                    End If
                    If indexZrazky > 0 Then
                        If ZoznamZrazok(indexZrazky - 1).DatumDorucenia = Zaznam.DatumDorucenia Then
                            Zaznam.Naraz = True
                        End If
                    End If
                    indexZrazky += 1
                    NacitaneZrazky.Add(Zaznam)
                Next
                ' The rebuilt list holds the same objects in the same order.
                ZoznamZrazok = NacitaneZrazky
                NacitaneZrazky = Nothing
                VyzivneDruhaTretina(ZoznamZrazok)
                ZoznamZrazok.OrderBy(Function(x) x.NacitanePoradie)
                ' When the second-priority limit still has room after Pouzite, a pass with
                ' arguments 4 and 2 runs first.
                If MaxZrazka.PrednostnaPohladavka2 - Pouzite > 0 Then
                    ZrazkyPodlaPoradia2022(ZoznamZrazok, 4, 2)
                End If
                ' Pouzite is moved into PouziteSpolu and reset, so the next pass starts its own
                ' count.
                PouziteSpolu += Pouzite
                Pouzite = 0

                ' The first argument evaluates to the string "0,1,2,3,4,5,".
                ZrazkyPodlaPoradia2022(ZoznamZrazok, +0 & "," & 1 & "," & 2 & "," & 3 & "," & 4 & "," & 5 & ",", 1)

                ' The shared Pouzite left after this last pass is added to the total.
                DlzneVyzivnePresunDoBezneho(ZoznamZrazok)
                PouziteSpolu += Pouzite
            End If

            ' Runs whether or not any mandatory deductions were found; PouziteSpolu limits how
            ' much net wage is left for voluntary ones.
            DoplnNepovinneZrazkyDoZoznamu(PouziteSpolu, Zamestnanec, ZoznamZrazok)
            UlozZrazkyDotPamMzdyVypocet(Zamestnanec, ZoznamZrazok)
            UlozZrazkyDoZoznamuZrazokZamestnanca(ZoznamZrazok)
            Return 0
        End If

    End Function


    ''' <summary>
    ''' Older variant of VypocitajZrazky2022 with the same return codes. The base is net wage plus
    ''' M1_136 only, with no subtracted items and no bonus raise, and amounts are shared out by
    ''' ZrazkyPodlaDruhu.
    ''' </summary>
    Public Function VypocitajZrazky(ByVal in_ZamestnanecOid As Guid) As Integer
        If IsNothing(in_ZamestnanecOid) Then
            ErrorMessage = "Bola volaná funkcia VypocitajZrazky(in_zamestnanecOid) s nesprávnym parametrom!"
            ErrorCode = -2
            Return ErrorCode
        End If
        Dim ZoznamZrazok As New List(Of VypocitaneZrazky)
        Dim Sorting As New SortingCollection()
        Dim VypocitaneZrazka As New VypocitaneZrazky
        Dim ZrazkySpolu As Decimal = New Decimal
        Dim Pouzitkylk As Decimal
        Dim PouziteSpolu As Decimal
        PouziteSpolu = New Decimal

        'Vyber z DB v default layoute zamestnanca
        Dim Zamestnanec As tPamKmen = CType(EditUOW.FindObject(GetType(tPamKmen), CriteriaOperator.Parse("Oid=? ", in_ZamestnanecOid)), tPamKmen)
        If Zamestnanec Is Nothing Then
            Return 0
        End If

        Dim Povysit As Boolean = False
        Dim PovysitSuma As Decimal = New Decimal
        NaplnZoznamPovinnychZrazok(Sorting, Zamestnanec, ZoznamZrazok, Povysit, PovysitSuma)


        MaxZrazka = New MaxZrazky
        For Each Zamestnanecvypocty In DictPamMzdyVypocet(Zamestnanec.Oid)
            MaxZrazka.CistaMzdaSpolu += Zamestnanecvypocty.Value.CistaMzda
            MaxZrazka.CistaMzdaSpolu += VratVypocitanuMzdovuPolozku(DictPamMzdyVypocetPolozky(Zamestnanecvypocty.Key), "M1_136")

        Next

        ' Unlike the 2022 variant, limits are computed even when the base is zero or negative.
        If ZoznamZrazok.Count > 0 Then
            MaxSumaZrazky(MaxZrazka, Zamestnanec, Mesiac)
            If MaxZrazka.NeprednostnaPohladavka1 < 0 Then
                Return MaxZrazka.NeprednostnaPohladavka1
            End If
            Dim NacitaneZrazky As New List(Of VypocitaneZrazky)
            Dim indexZrazky As Integer = 0
            Pouzitkylk = New Decimal

            For Each Zaznam In ZoznamZrazok
                If indexZrazky < ZoznamZrazok.Count - 1 Then
                    If ZoznamZrazok(indexZrazky + 1).DatumDorucenia = Zaznam.DatumDorucenia Then
                        Zaznam.Naraz = True
                    End If
                End If
                If indexZrazky > 0 Then
                    If ZoznamZrazok(indexZrazky - 1).DatumDorucenia = Zaznam.DatumDorucenia Then
                        Zaznam.Naraz = True
                    End If
                End If
                indexZrazky += 1
                NacitaneZrazky.Add(Zaznam)
            Next
            ZoznamZrazok = NacitaneZrazky
            NacitaneZrazky = Nothing
            VyzivneDruhaTretina(ZoznamZrazok)
            ' Same two-pass sharing as the 2022 variant, using the same Pouzite bookkeeping.
            If MaxZrazka.PrednostnaPohladavka2 - Pouzite > 0 Then
                ZrazkyPodlaDruhu(ZoznamZrazok, 4, 2)
            End If

            PouziteSpolu += Pouzite
            Pouzite = 0

            ZrazkyPodlaDruhu(ZoznamZrazok, +0 & "," & 1 & "," & 2 & "," & 3 & "," & 4 & "," & 5 & ",", 1)

            DlzneVyzivnePresunDoBezneho(ZoznamZrazok)
            PouziteSpolu += Pouzite

        End If

        DoplnNepovinneZrazkyDoZoznamu(PouziteSpolu, Zamestnanec, ZoznamZrazok)
        UlozZrazkyDotPamMzdyVypocet(Zamestnanec, ZoznamZrazok)
        UlozZrazkyDoZoznamuZrazokZamestnanca(ZoznamZrazok)
        Return 0
    End Function


    ''' <summary>
    ''' Builds VypocitaneZrazky entries for mandatory deductions that apply in the current month, in
    ''' the order set by the sort. It also raises in_Povysit and adds to in_PovysitSuma through
    ''' ByRef.
    ''' </summary>
    Private Sub NaplnZoznamPovinnychZrazok(lSorting As SortingCollection, ByRef lZamestnanec As tPamKmen, ByRef ZoznamZrazok As List(Of VypocitaneZrazky), ByRef in_Povysit As Boolean, ByRef in_PovysitSuma As Decimal)
        If lZamestnanec Is Nothing Then
            Exit Sub
        End If

        ' The keys are appended to the collection passed in, so a collection reused across calls
        ' would collect duplicate keys.
        lSorting.Add(New SortProperty("PoradieRiadku", DevExpress.Xpo.DB.SortingDirection.Ascending))
        lSorting.Add(New SortProperty("DruhZrazky", DevExpress.Xpo.DB.SortingDirection.Ascending))
        lSorting.Add(New SortProperty("VariabilnySymbol", DevExpress.Xpo.DB.SortingDirection.Ascending))
        lSorting.Add(New SortProperty("SpecifickySymbol", DevExpress.Xpo.DB.SortingDirection.Ascending))

        lZamestnanec.Zrazky.Sorting = lSorting

        Dim index As Integer = 0
        For Each Zrazka As tPamZrazky In lZamestnanec.Zrazky

            If Zrazka.TypZrazky = enumTypZrazky.Povinné_zrážky Then
                ' For month 2022-03 a deduction applies when it was delivered on or before
                ' 2022-03-31 and ends on or after 2022-03-01; an unset date does not limit it.
                If (Zrazka.DatumDorucenia = Nothing OrElse
                    Zrazka.DatumDorucenia <= New Date(Rok, Mesiac, DajPocetKalendarnychDniVMesiaci(Mesiac, Rok))) AndAlso
                    (Zrazka.ZrazatDo = Nothing OrElse Zrazka.ZrazatDo >= New Date(Rok, Mesiac, 1)) Then

                    'Urcenie poctu zrazok v minulosti(ktore neboli zrazene)
                    If Zrazka.Parametre.DocasnePozastavene = True Then Continue For
                    ' Totals the archived amounts of this deduction for periods before the current
                    ' one.
                    Dim ZrazkySpolu As Decimal = CType(EditUOW.Evaluate(GetType(tPamZrazkyArchiv), CriteriaOperator.Parse($"Sum({"Zrazka"})"), CriteriaOperator.Parse($"{"Zrazky"}.{"Oid"}=? And {"RokMesiac"}<? ", Zrazka.Oid, EditUOW.AplikaciaDataEcoSun.ROT.ObdobieRokMesiac)), Decimal)
                    ' --------------------------------------------------
                    Dim VypocitanaZrazka As New VypocitaneZrazky
                    VypocitanaZrazka.Zrazit = Zrazka.DlznaSuma
                    ' For DruhZrazky above 1 the amount is what remains after the archive, floored
                    ' at zero, so 1000 − 1200 gives 0; DruhZrazky 1 or lower uses the full
                    ' DlznaSuma.
                    If Zrazka.DruhZrazky > 1 Then
                        VypocitanaZrazka.Zrazit -= ZrazkySpolu
                        If VypocitanaZrazka.Zrazit < 0 Then VypocitanaZrazka.Zrazit = 0
                    End If

                    If Zrazka.Parametre.DocasnePozastavene = True Then
                        VypocitanaZrazka.Zrazit = 0
                    End If

                    VypocitanaZrazka.Oid = Zrazka.Oid
                    VypocitanaZrazka.PoradieRiadku = CInt(Zrazka.iPoradieRiadku)
                    VypocitanaZrazka.DatumDorucenia = Zrazka.DatumDorucenia
                    VypocitanaZrazka.Druh = Zrazka.DruhZrazky
                    VypocitanaZrazka.Zrazene = 0
                    ' NacitanePoradie counts only included entries, giving 0, 1, 2 in sorted
                    ' order.
                    VypocitanaZrazka.NacitanePoradie = index
                    ' One deduction asking for the raise is enough to set it, while the raise
                    ' amounts of all included deductions are added up.
                    If Zrazka.SumaDBpovysCistyPrijem Then in_Povysit = True
                    in_PovysitSuma += Zrazka.SumaPovysCistyPrijem
                    ZoznamZrazok.Add(VypocitanaZrazka)
                    index += 1

                End If
            End If

        Next
        ' The sort is removed so that later loops over Zrazky see the collection without this
        ' ordering.
        lZamestnanec.Zrazky.Sorting = Nothing
    End Sub

    ''' <summary>
    ''' Adds the voluntary deductions of the month. Each is capped by the net wage left after
    ''' PouziteSpolu plus the M980 items, and each amount taken is added to PouziteSpolu, which the
    ''' caller sees through ByRef.
    ''' </summary>
    Private Sub DoplnNepovinneZrazkyDoZoznamu(ByRef PouziteSpolu As Decimal, lZamestnanec As tPamKmen, ByRef ZoznamZrazok As List(Of VypocitaneZrazky))
        Dim ZrazkaCiastka As Decimal = New Decimal

        Dim NaDaruCiastka As Decimal = New Decimal
        ' Sums this month's M980 items over active relations; every active relation needs an entry
        ' in DictPamMzdyVypocetPolozky.
        If lZamestnanec.PracovnePomery.Count > 0 Then
            For Each PracPomer As tPamPracovnyPomer In lZamestnanec.PracovnePomery

                If PracPomer.AktivnyPPMesiac Then
                    Dim PamMzdyVypocetPolozky As List(Of PamMzdyVypocetPolozky)
                    PamMzdyVypocetPolozky = DictPamMzdyVypocetPolozky(PracPomer.Oid)

                    Dim PamMzdyVypocetPolozky2 As List(Of PamMzdyVypocetPolozky)

                    PamMzdyVypocetPolozky2 = PamMzdyVypocetPolozky.FindAll(Function(x As PamMzdyVypocetPolozky)
                                                                               Return x.MzdovaPolozka.Kod = "M980" And x.Mesiac = Mesiac
                                                                           End Function)

                    For Each Polozka In PamMzdyVypocetPolozky2
                        NaDaruCiastka += Polozka.Ciastka
                    Next

                End If

            Next
        End If

        For Each Zrazka As tPamZrazky In lZamestnanec.Zrazky
            If Zrazka.TypZrazky = enumTypZrazky.Nepovinné_zrážky Then
                If (Zrazka.ZrazatDo = Nothing OrElse Zrazka.ZrazatDo >= New Date(Rok, Mesiac, 1)) AndAlso
                    (Zrazka.DatumDorucenia = Nothing OrElse Zrazka.DatumDorucenia <= New Date(Rok, Mesiac, DajPocetKalendarnychDniVMesiaci(Mesiac, Rok))) Then

                    ' --------------------------------------------------
                    Zrazka.Zrazene -= CType(EditUOW.Evaluate(GetType(tPamZrazkyArchiv), CriteriaOperator.Parse($"Sum(Zrazka)"), CriteriaOperator.Parse($"{"Zrazky"}=? And {"Rok"}=? And {"Mesiac"}=? ", Zrazka.Oid, Rok, Mesiac)), Decimal)

                    ' A monthly deduction takes the full DlznaSuma each month; any other takes
                    ' what remains after ZrazkaArchiv.
                    If Zrazka.MesacnaZrazka Then
                        ZrazkaCiastka = Zrazka.DlznaSuma
                    Else
                        ZrazkaCiastka = Zrazka.DlznaSuma - Zrazka.ZrazkaArchiv
                    End If

                    ' For kind 8 the amount is capped at Mesacne, for example 600 remaining with
                    ' 100 monthly gives 100.
                    If Zrazka.DruhZrazky = 8 Then
                        'za polročné nájomné zrazať maximálne mesačnú splátku
                        ZrazkaCiastka = IIf(ZrazkaCiastka > Zrazka.Mesacne, Zrazka.Mesacne, ZrazkaCiastka)
                    End If


                    ' A suspended deduction still gets an entry, but with a zero amount.
                    If Zrazka.Parametre.DocasnePozastavene = True Then
                        ZrazkaCiastka = 0
                    End If

                    Dim VypocitanaZrazka As New VypocitaneZrazky
                    VypocitanaZrazka.Oid = Zrazka.Oid
                    VypocitanaZrazka.PoradieRiadku = CInt(Zrazka.iPoradieRiadku)
                    VypocitanaZrazka.DatumDorucenia = Zrazka.DatumDorucenia
                    VypocitanaZrazka.Druh = Zrazka.DruhZrazky

                    ' The room is the net wage minus what is already used plus the M980 total. For
                    ' example 1200 − 900 + 50 = 350, so a request of 500 is cut to 350.
                    If ZrazkaCiastka > MaxZrazka.CistaMzdaSpolu - PouziteSpolu + NaDaruCiastka Then
                        ZrazkaCiastka = MaxZrazka.CistaMzdaSpolu - PouziteSpolu + NaDaruCiastka
                    End If

                    ' Later deductions see less room, so the collection order decides which ones
                    ' are fully taken.
                    PouziteSpolu += ZrazkaCiastka
                    VypocitanaZrazka.Zrazit = ZrazkaCiastka
                    ' Voluntary entries are marked as fully deducted straight away, unlike
                    ' mandatory ones, which start at 0.
                    VypocitanaZrazka.Zrazene = VypocitanaZrazka.Zrazit
                    ZoznamZrazok.Add(VypocitanaZrazka)
                End If
            End If
        Next


    End Sub
End Class
