' Computes an employee's deductions for the month of the surrounding payroll calculation and
' splits them across the employee's work relations. Each entry point follows the same steps. It
' loads the employee, lists the Povinne_zrazky deductions in row order and totals net wage across
' relations into the shared MaxZrazka. Limit and per-kind helpers then fill the amounts, and
' Nepovinné_zrážky deductions are appended, capped by the wage still left. The finished list goes
' into DictPamZrazky per relation and back to the employee's deduction records. The shared counter
' Pouzite is read after each allocation pass and reset in between, so the order of calls inside
' the entry points matters.
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Data

Namespace EcoSun.Data.Pam
Partial Public Class VypocetMzdy
    Implements IDisposable

#Region "VypocitajZrazky"

    ''' <summary>
    ''' Returns 0 when the run finishes or no employee is found. Returns -2, with ErrorMessage set,
    ''' when the parameter is rejected. When the limit routine leaves NeprednostnaPohladavka1
    ''' negative, that value is returned instead.
    ''' </summary>
    Public Function VypocitajZrazky2022(ByVal in_ZamestnanecOid As Guid) As Integer

        If IsNothing(in_ZamestnanecOid) Then
            ErrorMessage = "Bola volaná funkcia VypocitajZrazky2022(in_zamestnanecOid) s nesprávnym parametrom!"
            ErrorCode = -2
            Return ErrorCode
        End If

        Dim Zrazky As List(Of VypocitaneZrazky) = New List(Of VypocitaneZrazky)
        Dim Sort As SortingCollection = New SortingCollection
        Dim Zrazkav22 As VypocitaneZrazky
        Dim PouziteSpolu As Decimal
        Dim PouziteDruhaTretina As Decimal
        ' A missing employee is not an error: the method returns 0 and no deduction is touched.
        Dim Zamestnanec As tPamKmen = CType(Me.EditUOW.FindObject(GetType(tPamKmen), CriteriaOperator.Parse("Oid=? ", in_ZamestnanecOid)), tPamKmen)
        If Zamestnanec Is Nothing Then Return 0

        Call NaplnZoznamPovinnychZrazok(Sort, Zamestnanec, Zrazky)

        MaxZrazka = New MaxZrazky

        ' Net wage is summed over every work relation, taking out that relation's items M188,
        ' M191, M2_190, M5188, M6_188 and M6_198 and adding back M1_136. The result,
        ' MaxZrazka.CistaMzdaSpolu, is the base for the limits. Example: nets 800 and 300, with 50
        ' of M188 and 20 of M1_136, give 1070.
        For Each lKod In DictPamMzdyVypocet(Zamestnanec.Oid)
            MaxZrazka.CistaMzdaSpolu += lKod.Value.CistaMzda
            '--Odpocet mzdovych poloziek, ktore sa tykaju aktualnych mesiacou
            MaxZrazka.CistaMzdaSpolu -= VratVypocitanuMzdovuPolozku(DictPamMzdyVypocetPolozky(lKod.Key), "M188")
            MaxZrazka.CistaMzdaSpolu -= VratVypocitanuMzdovuPolozku(DictPamMzdyVypocetPolozky(lKod.Key), "M191")
            MaxZrazka.CistaMzdaSpolu -= VratVypocitanuMzdovuPolozku(DictPamMzdyVypocetPolozky(lKod.Key), "M2_190")
            MaxZrazka.CistaMzdaSpolu -= VratVypocitanuMzdovuPolozku(DictPamMzdyVypocetPolozky(lKod.Key), "M5188")
            MaxZrazka.CistaMzdaSpolu -= VratVypocitanuMzdovuPolozku(DictPamMzdyVypocetPolozky(lKod.Key), "M6_188")
            MaxZrazka.CistaMzdaSpolu -= VratVypocitanuMzdovuPolozku(DictPamMzdyVypocetPolozky(lKod.Key), "M6_198")
            MaxZrazka.CistaMzdaSpolu += VratVypocitanuMzdovuPolozku(DictPamMzdyVypocetPolozky(lKod.Key), "M1_136")
        Next

        ' With no Povinne_zrazky items or no positive net total, allocation is skipped.
        ' Nepovinné_zrážky items are still added below, with PouziteSpolu at 0.
        If Zrazky.Count > 0 AndAlso MaxZrazka.CistaMzdaSpolu > 0 Then
            ' The period is compared as a year-month number: periods after 202205 use
            ' MaxSumaZrazky2022_2, earlier ones MaxSumaZrazky2022.
            If EditUOW.AplikaciaData.ROT.ObdobieRokMesiac > 202205 Then
                Call MaxSumaZrazky2022_2(MaxZrazka, Zamestnanec, Mesiac)
            Else
                Call MaxSumaZrazky2022(MaxZrazka, Zamestnanec, Mesiac)
            End If

            ' A negative value here ends the run before anything is saved.
            If MaxZrazka.NeprednostnaPohladavka1 < 0 Then Return CInt(MaxZrazka.NeprednostnaPohladavka1)

            Dim ZrazkyTemp As List(Of VypocitaneZrazky) = New List(Of VypocitaneZrazky)
            Dim i As Integer = 0
            Dim CelkovoZrazene As Decimal = 0

            ' Marks Naraz on each item whose delivery date equals that of the item before or after
            ' it in the row-ordered list. Example: dates 3rd, 3rd, 10th mark the first two and
            ' leave the third as it was. Naraz is only set here, never cleared.
            For Each z In Zrazky
                If i < Zrazky.Count - 1 Then
                    If Zrazky(i + 1).DatumDorucenia = z.DatumDorucenia Then
                        z.Naraz = True
                    End If
                End If
                If i > 0 Then
                    If Zrazky(i - 1).DatumDorucenia = z.DatumDorucenia Then
                        z.Naraz = True
                    End If
                End If
                i = i + 1
                ZrazkyTemp.Add(z)
            Next z
            ' The rebuilt list holds the same objects in the same order.
            Zrazky = ZrazkyTemp
            ZrazkyTemp = Nothing
            '--Vyzivne zrazky menej ako 2/3
            Call VyzivneDruhaTretina(Zrazky)

            '--Zrazajú sa prednostne nevyzivné pohľadávky za súd
            Zrazky.OrderBy(Function(x) x.NacitanePoradie)

            ' The pass for kind 4 in mode 2 runs only while PrednostnaPohladavka2 still exceeds
            ' what Pouzite has recorded.
            If MaxZrazka.PrednostnaPohladavka2 - Pouzite > 0 Then
                Call ZrazkyPodlaDruhu(Zrazky, CStr(4), 2)
            End If

            ' PouziteSpolu keeps the running total of all passes. Pouzite is zeroed so the next
            ' pass counts from zero.
            PouziteSpolu = PouziteSpolu + Pouzite
            '--Iba pre nacitavanie Pouzite = 0
            Pouzite = 0

            ' Second pass over kinds 0 to 5 in mode 1, given as the comma-terminated string
            ' "0,1,2,3,4,5,".
            Call ZrazkyPodlaDruhu(Zrazky, CStr(0) & "," & CStr(1) & "," & CStr(2) & "," & CStr(3) & "," & CStr(4) & "," & CStr(5) & ",", 1)
            '--Presunutie z DlzneVyzivne zrazky do normalnych zrazok ak je zamestnanec v case VZLBude aj v tomto mesiaci
            Call DlzneVyzivnePresunDoBezneho(Zrazky)

            ' Adding the second pass's usage means the Nepovinné_zrážky items can only take the
            ' wage the earlier passes left.
            PouziteSpolu = PouziteSpolu + Pouzite
        End If

        '--Doplnenie nepovinnych zrazok
        Call DoplnNepovinneZrazkyDoZoznamu(PouziteSpolu, Zamestnanec, Zrazky)
        ' The split across work relations runs on the full list, including the appended
        ' Nepovinné_zrážky items, before the employee's records are updated.
        Call UlozZrazkyDotPamMzdyVypocet(Zamestnanec, Zrazky)

        Call UlozZrazkyDoZoznamuZrazokZamestnanca(Zrazky)

        Return 0

    End Function
    ''' <summary>
    ''' Same flow and return values as VypocitajZrazky2022, with three differences. The net total
    ''' only adds M1_136 and subtracts no items. Limits come from MaxSumaZrazky. Allocation runs
    ''' whenever Povinne_zrazky items exist, even if the net total is not positive.
    ''' </summary>
    Public Function VypocitajZrazky(ByVal in_ZamestnanecOid As Guid) As Integer

        If IsNothing(in_ZamestnanecOid) Then
            ErrorMessage = "Bola volaná funkcia VypocitajZrazky(in_zamestnanecOid) s nesprávnym parametrom!"
            ErrorCode = -2
            Return ErrorCode
        End If

        Dim Zrazky As List(Of VypocitaneZrazky) = New List(Of VypocitaneZrazky)
        Dim Sort As SortingCollection = New SortingCollection
        Dim Zrazkav22 As VypocitaneZrazky
        Dim PouziteSpolu As Decimal
        Dim PouziteDruhaTretina As Decimal
        Dim Zamestnanec As tPamKmen = CType(Me.EditUOW.FindObject(GetType(tPamKmen), CriteriaOperator.Parse("Oid=? ", in_ZamestnanecOid)), tPamKmen)
        If Zamestnanec Is Nothing Then Return 0

        Call NaplnZoznamPovinnychZrazok(Sort, Zamestnanec, Zrazky)

        MaxZrazka = New MaxZrazky

        For Each lKod In DictPamMzdyVypocet(Zamestnanec.Oid)
            MaxZrazka.CistaMzdaSpolu = MaxZrazka.CistaMzdaSpolu + lKod.Value.CistaMzda
            MaxZrazka.CistaMzdaSpolu = MaxZrazka.CistaMzdaSpolu + VratVypocitanuMzdovuPolozku(DictPamMzdyVypocetPolozky(lKod.Key), "M1_136")
        Next

        If Zrazky.Count > 0 Then

            Call MaxSumaZrazky(MaxZrazka, Zamestnanec, Mesiac)

            If MaxZrazka.NeprednostnaPohladavka1 < 0 Then Return CInt(MaxZrazka.NeprednostnaPohladavka1)

            Dim ZrazkyTemp As List(Of VypocitaneZrazky) = New List(Of VypocitaneZrazky)
            Dim i As Integer = 0

            For Each z In Zrazky
                If i < Zrazky.Count - 1 Then
                    If Zrazky(i + 1).DatumDorucenia = z.DatumDorucenia Then
                        z.Naraz = True
                    End If
                End If
                If i > 0 Then
                    If Zrazky(i - 1).DatumDorucenia = z.DatumDorucenia Then
                        z.Naraz = True
                    End If
                End If
                i = i + 1
                ZrazkyTemp.Add(z)
            Next z
            Zrazky = ZrazkyTemp
            ZrazkyTemp = Nothing
            '--Vyzivne zrazky menej ako 2/3
            Call VyzivneDruhaTretina(Zrazky)

            If MaxZrazka.PrednostnaPohladavka2 - Pouzite > 0 Then
                Call ZrazkyPodlaDruhu(Zrazky, CStr(4), 2)
            End If

            PouziteSpolu = PouziteSpolu + Pouzite
            '--Iba pre nacitavanie Pouzite = 0
            Pouzite = 0

            Call ZrazkyPodlaDruhu(Zrazky, CStr(0) & "," & CStr(1) & "," & CStr(2) & "," & CStr(3) & "," & CStr(4) & "," & CStr(5) & ",", 1)
            '--Presunutie z DlzneVyzivne zrazky do normalnych zrazok ak je zamestnanec v case VZLBude aj v tomto mesiaci
            Call DlzneVyzivnePresunDoBezneho(Zrazky)

            PouziteSpolu = PouziteSpolu + Pouzite
        End If

        '--Doplnenie nepovinnych zrazok
        Call DoplnNepovinneZrazkyDoZoznamu(PouziteSpolu, Zamestnanec, Zrazky)
        Call UlozZrazkyDotPamMzdyVypocet(Zamestnanec, Zrazky)

        Call UlozZrazkyDoZoznamuZrazokZamestnanca(Zrazky)

        Return 0

    End Function
#End Region

    ''' <summary>
    ''' Lists the Povinne_zrazky deductions in force in the month. An item must be delivered no
    ''' later than the month's last day and not end before its first day; Date.MinValue leaves
    ''' either bound open. Items with Parametre.DocasnePozastavene are skipped. Sorting by
    ''' PoradieRiadku is applied to the collection and removed at the end, so NacitanePoradie
    ''' numbers the kept items 0, 1, 2… in row order.
    ''' </summary>
    Private Sub NaplnZoznamPovinnychZrazok(ByVal lSorting As SortingCollection, ByRef lZamestnanec As tPamKmen, ByRef ZoznamZrazok As List(Of VypocitaneZrazky))
        If IsNothing(lZamestnanec) Then Exit Sub
        ' The sort key is appended to the caller's collection; both entry points pass a new one,
        ' so it holds only this key.
        lSorting.Add(New SortProperty("PoradieRiadku", DevExpress.Xpo.DB.SortingDirection.Ascending))
        lZamestnanec.Zrazky.Sorting = lSorting

        Dim lZrazka As VypocitaneZrazky

        Dim i As Integer = 0

        For Each lZrazky As tPamZrazky In lZamestnanec.Zrazky
            If lZrazky.TypZrazky = enumTypZrazky.Povinne_zrazky Then
                If (lZrazky.DatumDorucenia = Date.MinValue OrElse lZrazky.DatumDorucenia <= New DateTime(Rok, Mesiac, DajPocetKalendarnychDniVMesiaci(Mesiac, Rok))) AndAlso (lZrazky.ZrazatDo = Date.MinValue OrElse lZrazky.ZrazatDo >= New Date(Rok, Mesiac, 1)) Then
                    If lZrazky.Parametre.DocasnePozastavene Then
                        Continue For
                    End If
                    lZrazka = New VypocitaneZrazky

                    ' Amounts already archived for this deduction in the same year and month are
                    ' subtracted from Zrazene on the loaded object, so this month's earlier result
                    ' is not counted as already paid.
                    lZrazky.Zrazene = lZrazky.Zrazene - CDec(EditUOW.Evaluate(GetType(tPamZrazkyArchiv), CriteriaOperator.Parse("Sum(Zrazka)"), CriteriaOperator.Parse("Zrazky.Oid=? And Rok=? And Mesiac=? ", lZrazky.Oid, Rok, Mesiac)))
                    lZrazka.Zrazit = lZrazky.DlznaSuma

                    ' Kinds above Vyzivne_zrazky in the enum take only the unpaid rest;
                    ' Vyzivne_zrazky and lower kinds keep the full DlznaSuma. Example: DlznaSuma
                    ' 500 and Zrazene 320 (120 archived this month) leave Zrazene 200 and give
                    ' Zrazit 300, or 500 for the lower kinds.
                    If lZrazky.DruhZrazky > enumDruhZrazky.Vyzivne_zrazky Then
                        lZrazka.Zrazit = lZrazka.Zrazit - lZrazky.Zrazene
                    End If

                    If lZrazky.Parametre.DocasnePozastavene Then lZrazka.Zrazit = 0
                    lZrazka.Oid = lZrazky.Oid
                    lZrazka.PoradieRiadku = lZrazky.iPoradieRiadku
                    lZrazka.DatumDorucenia = lZrazky.DatumDorucenia
                    lZrazka.Druh = lZrazky.DruhZrazky
                    ' Starts at 0; UlozZrazkyDotPamMzdyVypocet later splits whatever Zrazene holds
                    ' when it runs.
                    lZrazka.Zrazene = 0

                    lZrazka.NacitanePoradie = i

                    ZoznamZrazok.Add(lZrazka)
                    i = i + 1
                End If
            End If
        Next lZrazky

        lZamestnanec.Zrazky.Sorting = Nothing
    End Sub

    ''' <summary>
    ''' Appends the Nepovinné_zrážky deductions in force this month and raises the caller's
    ''' PouziteSpolu by each amount.
    ''' </summary>
    Private Sub DoplnNepovinneZrazkyDoZoznamu(ByRef PouziteSpolu As Decimal, lZamestnanec As tPamKmen, ByRef ZoznamZrazok As List(Of VypocitaneZrazky))
        Dim lZrazka As VypocitaneZrazky
        Dim Suma As Decimal = 0
        Dim Zrazene As Decimal = 0

        ' This month's M980 items from relations with AktivnyPPMesiac are summed and allowed on
        ' top of the net total when capping.
        If lZamestnanec.PracovnePomery.Count > 0 Then
            For Each lPP As tPamPracovnyPomer In lZamestnanec.PracovnePomery
                If lPP.AktivnyPPMesiac Then
                    Dim lMO As List(Of PamMzdyVypocetPolozky) = Me.DictPamMzdyVypocetPolozky(lPP.Oid)
                    Dim vybrane = lMO.FindAll(Function(x) x.MzdovaPolozka.Kod = "M980" And x.Mesiac = Me.Mesiac)
                    For Each v In vybrane
                        Zrazene += v.Ciastka
                    Next
                End If
            Next
        End If

        For Each lZrazky As tPamZrazky In lZamestnanec.Zrazky
            If lZrazky.TypZrazky = enumTypZrazky.Nepovinné_zrážky AndAlso (lZrazky.ZrazatDo = Date.MinValue OrElse lZrazky.ZrazatDo >= New Date(Rok, Mesiac, 1)) AndAlso (lZrazky.DatumDorucenia = Date.MinValue OrElse lZrazky.DatumDorucenia <= New DateTime(Rok, Mesiac, DajPocetKalendarnychDniVMesiaci(Mesiac, Rok))) Then

                lZrazky.Zrazene = lZrazky.Zrazene - CDec(EditUOW.Evaluate(GetType(tPamZrazkyArchiv), CriteriaOperator.Parse("Sum(Zrazka)"), CriteriaOperator.Parse("Zrazky.Oid=? And Rok=? And Mesiac=? ", lZrazky.Oid, Rok, Mesiac)))

                ' With MesacnaZrazka set, the full DlznaSuma is taken each month; otherwise only
                ' the unpaid rest after this month's archived amounts. Kind Nepovinne_zrazky is
                ' further capped at Mesacne.
                If lZrazky.MesacnaZrazka Then
                    Suma = lZrazky.DlznaSuma
                Else
                    Suma = lZrazky.DlznaSuma - lZrazky.Zrazene
                End If

                If lZrazky.DruhZrazky = enumDruhZrazky.Nepovinne_zrazky Then
                    Suma = IIf(Suma > lZrazky.Mesacne, lZrazky.Mesacne, Suma)
                End If

                If lZrazky.Parametre.DocasnePozastavene Then Suma = 0

                lZrazka = New VypocitaneZrazky
                lZrazka.Oid = lZrazky.Oid
                lZrazka.PoradieRiadku = lZrazky.iPoradieRiadku
                lZrazka.DatumDorucenia = lZrazky.DatumDorucenia
                lZrazka.Druh = lZrazky.DruhZrazky

                ' Cap is net total minus used plus M980. Example: net 1000, used 700 and M980 50
                ' allow 350, so a 400 item becomes 350 and PouziteSpolu reaches 1050.
                If Suma > (MaxZrazka.CistaMzdaSpolu - PouziteSpolu + Zrazene) Then Suma = (MaxZrazka.CistaMzdaSpolu - PouziteSpolu + Zrazene)

                PouziteSpolu += Suma
                lZrazka.Zrazit = Suma
                ' For these items the planned amount is also recorded as deducted.
                lZrazka.Zrazene = lZrazka.Zrazit

                ZoznamZrazok.Add(lZrazka)
            End If
        Next lZrazky
    End Sub

    ''' <summary>
    ''' Splits each item's Zrazene across the work relations, starting with the largest net wage.
    ''' Each share is added to DictPamZrazky as a PamZrazkyVypocet under its relation, and each
    ''' item's running total goes into DictZrazeneZrazkySpoluZaPracPomery.
    ''' </summary>
    Private Sub UlozZrazkyDotPamMzdyVypocet(in_zamestnanec As tPamKmen, ByRef ZoznamZrazok As List(Of VypocitaneZrazky))
        Dim indexZrazky As Integer = 0
        Dim sumaNaVyplatu As Decimal = 0
        Dim zrazeneReal As Decimal = 0
        ' PouziteArr holds, per list position, how much of each item has been assigned so far
        ' across relations. It relies on ZoznamZrazok keeping the same order for every relation.
        Dim PouziteArr(ZoznamZrazok.Count - 1) As Decimal

        '--Zoradenie na zaklade ciastky, zacinajem od najvacsej po najmensiu
        Dim query = From lpp In Me.DictPamMzdyVypocet(in_zamestnanec.Oid) Order By lpp.Value.CistaMzda Descending Select lpp.Key, lpp.Value.CistaMzda
        ' Cleared so totals from an earlier call do not carry over.
        DictZrazeneZrazkySpoluZaPracPomery.Clear()
        Dim i As Integer = 0
        For i = 0 To query.Count - 1
            Dim pracPomerOid As Guid = query.ElementAt(i).Key
            Dim v_pracPomer As PamMzdyVypocet = Me.DictPamMzdyVypocet(in_zamestnanec.Oid)(pracPomerOid)

            '--Zistenie odmeny 980
            Dim odmena980 As Decimal = 0
            Dim vcaOdmena980 As List(Of PamMzdyVypocetPolozky) = Me.DictPamMzdyVypocetPolozky(pracPomerOid)
            Dim vybrane = vcaOdmena980.FindAll(Function(x) x.MzdovaPolozka.Kod = "M980" And x.Mesiac = Me.Mesiac)
            For Each v In vybrane
                odmena980 += v.Ciastka
            Next

            zrazeneReal = 0
            indexZrazky = 0
            ' Capacity is the employee's whole net total plus this relation's M980; zrazeneReal
            ' counts what this relation has already taken.
            Dim zostatokNaVyplatuVRamciPP As Decimal = MaxZrazka.CistaMzdaSpolu + odmena980 ' celkova cista mzda mesiaca + odmena(tato iba ako pomoc)

            ' Once zrazeneReal reaches capacity, the condition stays false for every later item.
            ' indexZrazky advances only for processed items.
            For Each z In ZoznamZrazok
                If zostatokNaVyplatuVRamciPP > zrazeneReal Then 'pokym neminie cista mzda na zrazky

                    ' The share is the item's unassigned rest, limited to the relation's net plus
                    ' M980, or the leftover capacity if the rest does not fit. Example: relations
                    ' with net 600 and 400, total 1000, one item of 700: the first relation takes
                    ' 600, the second 100.
                    If (z.Zrazene - PouziteArr(indexZrazky)) <= (zostatokNaVyplatuVRamciPP - zrazeneReal) Then
                        If (v_pracPomer.CistaMzda + odmena980) < (z.Zrazene - PouziteArr(indexZrazky)) Then
                            sumaNaVyplatu = v_pracPomer.CistaMzda + odmena980
                        Else
                            sumaNaVyplatu = (z.Zrazene - PouziteArr(indexZrazky))
                        End If
                    Else
                        'potrebne uhradit aspon cast zrazky
                        sumaNaVyplatu = (zostatokNaVyplatuVRamciPP - zrazeneReal)
                    End If

                    ' The running total is updated even for zero shares, so every processed item
                    ' gets a key.
                    If Not DictZrazeneZrazkySpoluZaPracPomery.ContainsKey(z.Oid) Then
                        DictZrazeneZrazkySpoluZaPracPomery.Add(z.Oid, 0)
                    End If
                    DictZrazeneZrazkySpoluZaPracPomery(z.Oid) += sumaNaVyplatu

                    ' Only positive shares create an entry and count toward PouziteArr and
                    ' zrazeneReal.
                    If sumaNaVyplatu <= 0 Then
                    Else
                        Dim zrazkaPracPomer As PamZrazkyVypocet = New PamZrazkyVypocet
                        zrazkaPracPomer.Zrazka = sumaNaVyplatu
                        zrazkaPracPomer.ZrazkaOid = z.Oid
                        If Not Me.DictPamZrazky.ContainsKey(pracPomerOid) Then
                            Me.DictPamZrazky.Add(pracPomerOid, New List(Of PamZrazkyVypocet))
                        End If
                        Me.DictPamZrazky(pracPomerOid).Add(zrazkaPracPomer)  'pripojenie do zoznamu zrazok pracovneho pomeru

                        PouziteArr(indexZrazky) = PouziteArr(indexZrazky) + sumaNaVyplatu
                        zrazeneReal = zrazeneReal + sumaNaVyplatu
                    End If

                    indexZrazky = indexZrazky + 1
                End If
            Next
            ' The relation's deduction total is stored on its record, which is put back in
            ' DictPamMzdyVypocet under the same key.
            v_pracPomer.ZrazkySpolu = zrazeneReal
            Me.DictPamMzdyVypocet(in_zamestnanec.Oid)(pracPomerOid) = v_pracPomer
        Next

    End Sub

End Class
End Namespace
