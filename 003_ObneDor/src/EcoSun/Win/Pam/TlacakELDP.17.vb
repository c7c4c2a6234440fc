Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo

Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Data

Namespace EcoSun.Win.Pam
Partial Public Class TlacakELDP
    Inherits TlacakEcoSun


    ''' <summary>
    ''' Copies each listed field one-to-one from the persistent record into the working structure,
    ''' with no computation or checks. A field added to both types keeps its default here until a
    ''' line is added for it.
    ''' </summary>
    Private Sub NaplnStrukturuPrehladu(ByVal pamMesacnyPrehlad As PamMesacnyPrehlad, ByVal ulozenyPrehladNaDU As ObneDor.EcoSun.Data.tPamMesacnyPrehlad)

        pamMesacnyPrehlad.Mesiac = ulozenyPrehladNaDU.Mesiac
        pamMesacnyPrehlad.Rok = ulozenyPrehladNaDU.Rok
        pamMesacnyPrehlad.NezuctovanyPreplatok = ulozenyPrehladNaDU.NezuctovanyPreplatok
        pamMesacnyPrehlad.NezuctovanyDanovyBonus = ulozenyPrehladNaDU.NezuctovanyDanovyBonus
        ''''' časť I. Daňové zvýhodnenia a nezdaniteľné časti vyplývajúce zo žiadosti uplatnené v mesiaci zostavenia vyúčtovania -
        pamMesacnyPrehlad.I_r0 = ulozenyPrehladNaDU.I_r0
        pamMesacnyPrehlad.DatumZrazeniaDane = ulozenyPrehladNaDU.DatumZrazeniaDane
        pamMesacnyPrehlad.I_r1 = ulozenyPrehladNaDU.I_r1
        pamMesacnyPrehlad.I_r1aMesiacRok = ulozenyPrehladNaDU.I_r1aMesiacRok
        pamMesacnyPrehlad.I_r1a = ulozenyPrehladNaDU.I_r1a
        pamMesacnyPrehlad.I_r1b = ulozenyPrehladNaDU.I_r1b
        pamMesacnyPrehlad.I_r2 = ulozenyPrehladNaDU.I_r2
        pamMesacnyPrehlad.I_r3 = ulozenyPrehladNaDU.I_r3

        pamMesacnyPrehlad.I_r4 = ulozenyPrehladNaDU.I_r4
        pamMesacnyPrehlad.I_r5 = ulozenyPrehladNaDU.I_r5
        pamMesacnyPrehlad.I_r6 = ulozenyPrehladNaDU.I_r6
        pamMesacnyPrehlad.I_r7 = ulozenyPrehladNaDU.I_r7
        pamMesacnyPrehlad.I_r8 = ulozenyPrehladNaDU.I_r8
        pamMesacnyPrehlad.I_r8par40ods8 = ulozenyPrehladNaDU.I_r8par40ods8
        pamMesacnyPrehlad.II_A = ulozenyPrehladNaDU.II_A
        pamMesacnyPrehlad.II_B = ulozenyPrehladNaDU.II_B
        pamMesacnyPrehlad.II_C = ulozenyPrehladNaDU.II_C
        pamMesacnyPrehlad.II_D = ulozenyPrehladNaDU.II_D
        pamMesacnyPrehlad.II_E = ulozenyPrehladNaDU.II_E
        pamMesacnyPrehlad.II_F = ulozenyPrehladNaDU.II_F
        pamMesacnyPrehlad.PoslednyDatumOdvodu = ulozenyPrehladNaDU.PoslednyDatumOdvodu
        pamMesacnyPrehlad.OpravnyDatum = ulozenyPrehladNaDU.OpravnyDatum
        pamMesacnyPrehlad.VratitBonus = ulozenyPrehladNaDU.VratitBonus
        pamMesacnyPrehlad.VratitPremiu = ulozenyPrehladNaDU.VratitPremiu
        pamMesacnyPrehlad.VratitBonusNaUroky = ulozenyPrehladNaDU.VratitBonusNaUroky
        pamMesacnyPrehlad.PreplatokNaDanBonuse = ulozenyPrehladNaDU.PreplatokNaDanBonuse
        pamMesacnyPrehlad.PreplatokNaZamPremii = ulozenyPrehladNaDU.PreplatokNaZamPremii
        pamMesacnyPrehlad.PreplatBonusNaUroky = ulozenyPrehladNaDU.PreplatBonusNaUroky
        pamMesacnyPrehlad.RocneZuctovanie = ulozenyPrehladNaDU.RocneZuctovanie
        pamMesacnyPrehlad.DoNasledMesiaca = ulozenyPrehladNaDU.DoNasledMesiaca
        pamMesacnyPrehlad.DBvMesiaci = ulozenyPrehladNaDU.DBvMesiaci
        pamMesacnyPrehlad.DBdoNaslMes = ulozenyPrehladNaDU.DBdoNaslMes
        pamMesacnyPrehlad.ZPvMesiaci = ulozenyPrehladNaDU.ZPvMesiaci
        pamMesacnyPrehlad.ZPdoNaslMes = ulozenyPrehladNaDU.ZPdoNaslMes
        pamMesacnyPrehlad.BonusUrokVMesiaci = ulozenyPrehladNaDU.BonusUrokVMesiaci
        pamMesacnyPrehlad.BonusUrokDoNaslMes = ulozenyPrehladNaDU.BonusUrokDoNaslMes
        pamMesacnyPrehlad.Importovany = ulozenyPrehladNaDU.Importovany
        pamMesacnyPrehlad.DruhVykazu = ulozenyPrehladNaDU.DruhVykazu
        pamMesacnyPrehlad.UcetVratitBonus = ulozenyPrehladNaDU.UcetVratitBonus
        pamMesacnyPrehlad.PoukazanieBonusu = ulozenyPrehladNaDU.PoukazanieBonusu
        pamMesacnyPrehlad.KamVratitBonus = ulozenyPrehladNaDU.KamVratitBonus
        pamMesacnyPrehlad.UcetVratitPremiu = ulozenyPrehladNaDU.UcetVratitPremiu
        pamMesacnyPrehlad.PoukazaniePremie = ulozenyPrehladNaDU.PoukazaniePremie
        pamMesacnyPrehlad.PoukazanieDBUroky = ulozenyPrehladNaDU.PoukazanieDBUroky
        pamMesacnyPrehlad.KamVratitPremiu = ulozenyPrehladNaDU.KamVratitPremiu
        pamMesacnyPrehlad.VratenyBonusZamnec = ulozenyPrehladNaDU.VratenyBonusZamnec
        pamMesacnyPrehlad.PreddavkyNaDanMinMes = ulozenyPrehladNaDU.PreddavkyNaDanMinMes
        pamMesacnyPrehlad.RZDMinMes = ulozenyPrehladNaDU.RZDMinMes
        pamMesacnyPrehlad.DanVyrovMinObdobiaMinMes = ulozenyPrehladNaDU.DanVyrovMinObdobiaMinMes
        pamMesacnyPrehlad.DanVyrovMzdy = ulozenyPrehladNaDU.DanVyrovMzdy
        pamMesacnyPrehlad.DbZaMinuleRoky = ulozenyPrehladNaDU.DbZaMinuleRoky
        pamMesacnyPrehlad.DBMinuleRokyCast2 = ulozenyPrehladNaDU.DBMinuleRokyCast2
        pamMesacnyPrehlad.DanZaMinuleRoky = ulozenyPrehladNaDU.DanZaMinuleRoky
        pamMesacnyPrehlad.VratenyDanBonusDU = ulozenyPrehladNaDU.VratenyDanBonusDU
        pamMesacnyPrehlad.DBVyplatenyPrehlad = ulozenyPrehladNaDU.DBVyplatenyPrehlad
        pamMesacnyPrehlad.DBVyplatenyMinMesMzdy = ulozenyPrehladNaDU.DBVyplatenyMinMesMzdy
        pamMesacnyPrehlad.DBAktualnyMesiac = ulozenyPrehladNaDU.DBAktualnyMesiac
        pamMesacnyPrehlad.KontoDB = ulozenyPrehladNaDU.KontoDB
        pamMesacnyPrehlad.VratenaZamPremia = ulozenyPrehladNaDU.VratenaZamPremia
        pamMesacnyPrehlad.ZPVyplatenaPrehlad = ulozenyPrehladNaDU.ZPVyplatenaPrehlad
        pamMesacnyPrehlad.ZPVyplatenaMinMesMzdy = ulozenyPrehladNaDU.ZPVyplatenaMinMesMzdy
        pamMesacnyPrehlad.KontoZP = ulozenyPrehladNaDU.KontoZP
        pamMesacnyPrehlad.VratenyBonusNaUroky = ulozenyPrehladNaDU.VratenyBonusNaUroky
        pamMesacnyPrehlad.BonuUrokVyplPrehlad = ulozenyPrehladNaDU.BonuUrokVyplPrehlad
        pamMesacnyPrehlad.BonusUrokVyplMinMesMzdy = ulozenyPrehladNaDU.BonusUrokVyplMinMesMzdy
        pamMesacnyPrehlad.BonusUrokAktMesiac = ulozenyPrehladNaDU.BonusUrokAktMesiac
        pamMesacnyPrehlad.KontoBonusUrok = ulozenyPrehladNaDU.KontoBonusUrok
        pamMesacnyPrehlad.VyplatenyDBminuleRoky = ulozenyPrehladNaDU.VyplatenyDBminuleRoky
    End Sub

    ''' <summary>
    ''' Rebuilds PreddavkyNaDanMinMes and RZDMinMes from months 1 to lMesiac-1. Both totals are
    ''' zeroed first, so calling this again does not double count. For January it returns with both
    ''' totals at zero.
    ''' </summary>
    Private Sub PreddavkyNaDanARocneZuctovanieDane(ByVal lMesiac As Integer, ByVal listMzdyVypCelyRok As List(Of MzdyPrePrehlad), ByVal lMesPrehlady As XPQuery(Of tPamMesacnyPrehlad), ByVal in_Plusovy As Boolean)

        PrehladNaDU.PreddavkyNaDanMinMes = 0
        PrehladNaDU.RZDMinMes = 0

        If lMesiac = 1 Then
            Exit Sub
        End If

        ' While zaciatocny is true, leading months are skipped if their settlement sum is zero, or
        ' is negative but no larger in magnitude than that month's I_r1+I_r1a+I_r1b. Example:
        ' month 1 has advances of 100 and sumRZD -150; since 150 > 100 it is counted. After that,
        ' every later month that has an overview is counted, including months with sumRZD 0.
        Dim zaciatocny As Boolean = True

        For bkz As Integer = 1 To lMesiac - 1
            Dim lPrehl As List(Of tPamMesacnyPrehlad) = (From x In lMesPrehlady Where x.Mesiac = bkz).ToList
            ' A month with no stored overview is skipped and does not clear zaciatocny.
            If lPrehl.Count = 0 Then
                Continue For
            End If
            ' If several records exist for the month, the first one returned is used.
            Dim prehl As tPamMesacnyPrehlad = (From x In lMesPrehlady Where x.Mesiac = bkz).ToList(0)
            ' Only the month of DatumVyplacania is compared, not the year, so the list is expected
            ' to hold a single year's payroll.
            Dim sumRZD As Decimal = listMzdyVypCelyRok.Where(Function(s) s.DatumVyplacania.Month = bkz).Sum(Function(s) s.RocneZuctovanieDane)
            If (sumRZD = 0 Or (sumRZD < 0 And Not Math.Abs(sumRZD) > prehl.I_r1 + prehl.I_r1a + prehl.I_r1b)) And zaciatocny Then
                Continue For
            End If
            zaciatocny = False

            PrehladNaDU.PreddavkyNaDanMinMes += prehl.I_r1
            PrehladNaDU.PreddavkyNaDanMinMes += prehl.I_r1a
            PrehladNaDU.PreddavkyNaDanMinMes += prehl.I_r1b

            ' ak obsahuje zaporne RZD, tak sa musi mzdotvorne aplikovat
            PrehladNaDU.RZDMinMes += sumRZD

            ' pridané Or prehl.I_r1a > 0 Or prehl.I_r1b > 0
            If bkz = lMesiac - 1 AndAlso (prehl.I_r4 > 0 Or prehl.I_r1a > 0 Or prehl.I_r1b > 0) Then
                in_Plusovy = True
            Else
                in_Plusovy = False
            End If
        Next

    End Sub

    ' Prepočítavanie Prehladu v roku 2019
    Private Sub PrepocitajHodnotyPrehladu2019(ByRef lRet As Decimal(), ByVal in_Uow As UnitOfWorkEcoSun, ByVal in_Ulozit As Boolean)

        PrehladNaDU.PoukazanieBonusu = False
        PrehladNaDU.PoukazanieDBUroky = False
        PrehladNaDU.PoukazaniePremie = False

        PrehladNaDU.VratitBonus = 0
        PrehladNaDU.VratitBonusNaUroky = 0
        PrehladNaDU.VratitPremiu = 0

        ' I_r2 takes RocneZuctovanie unless that would take r1+r1a+r1b below zero. In that case it
        ' is capped at minus that sum. Example: advances 300 and settlement -500 give I_r2 = -300;
        ' a settlement of -200 stays -200.
        PrehladNaDU.I_r2 = CDec(IIf((PrehladNaDU.I_r1 + PrehladNaDU.I_r1a + PrehladNaDU.I_r1b + PrehladNaDU.RocneZuctovanie) < 0, (PrehladNaDU.I_r1 + PrehladNaDU.I_r1a + PrehladNaDU.I_r1b) * -1, PrehladNaDU.RocneZuctovanie))

        Dim dSum As Decimal = PrehladNaDU.I_r1 + PrehladNaDU.I_r1a + PrehladNaDU.I_r1b + PrehladNaDU.I_r2
        PrehladNaDU.DBMinuleRokyCast2 = 0
        ' I_r3 applies the same cap to the combined tax adjustments. Example: dSum 100 and
        ' adjustments -150 give I_r3 = -100.
        PrehladNaDU.I_r3 = CDec(IIf(dSum + (PrehladNaDU.DanVyrovMinObdobiaMinMes + PrehladNaDU.DanVyrovMzdy) < 0, dSum * -1, PrehladNaDU.DanVyrovMinObdobiaMinMes + PrehladNaDU.DanVyrovMzdy))

        ' With no prior-years bonus, a positive I_r3 is reduced by the previous-month adjustment
        ' and floored at zero. Example: 80 minus 50 gives 30; 80 minus 120 gives 0.
        If PrehladNaDU.DbZaMinuleRoky = 0 AndAlso PrehladNaDU.DanVyrovMinObdobiaMinMes <> 0 Then
            If PrehladNaDU.I_r3 > 0 Then
                PrehladNaDU.I_r3 -= PrehladNaDU.DanVyrovMinObdobiaMinMes
                If PrehladNaDU.I_r3 < 0 Then
                    PrehladNaDU.I_r3 = 0
                End If
            End If
        End If

        ' dSum is now the net of rows 1 to 3. The next two blocks add prior-years tax and bonus to
        ' I_r3 only while this net is positive.
        dSum += PrehladNaDU.I_r3

        ' Example: dSum 100 and DanZaMinuleRoky 40 give I_r3 +40 and dSum 140. If DanZaMinuleRoky
        ' exceeds dSum, I_r3 grows by dSum instead and dSum becomes 0.
        If dSum > 0 Then
            If dSum >= PrehladNaDU.DanZaMinuleRoky Then
                PrehladNaDU.I_r3 += PrehladNaDU.DanZaMinuleRoky
                dSum += PrehladNaDU.DanZaMinuleRoky
            Else
                PrehladNaDU.I_r3 += dSum
                dSum = 0
            End If
        End If

        ' Example: dSum 100 and DbZaMinuleRoky -30 give I_r3 -30, dSum 70 and DBMinuleRokyCast2
        ' 30. With -150, I_r3 drops by 100 and DBMinuleRokyCast2 becomes 100. That assignment must
        ' come before dSum is zeroed.
        If dSum > 0 Then
            If dSum > (PrehladNaDU.DbZaMinuleRoky * -1) Then
                PrehladNaDU.I_r3 += PrehladNaDU.DbZaMinuleRoky
                dSum += PrehladNaDU.DbZaMinuleRoky
                If PrehladNaDU.DbZaMinuleRoky < 0 Then
                    PrehladNaDU.DBMinuleRokyCast2 = (PrehladNaDU.DbZaMinuleRoky * -1)
                End If
            Else
                PrehladNaDU.I_r3 += (dSum * -1)
                If PrehladNaDU.DbZaMinuleRoky < 0 Then
                    PrehladNaDU.DBMinuleRokyCast2 = dSum
                End If
                dSum = 0
            End If
        End If

        ' I_r4 is the tax after rows 1 to 3. It is then offset in turn against the current bonus,
        ' the employee premium account and the interest bonus account.
        PrehladNaDU.I_r4 = PrehladNaDU.I_r1 + PrehladNaDU.I_r2 + PrehladNaDU.I_r3

        PrehladNaDU.I_r4 += PrehladNaDU.I_r1a
        PrehladNaDU.I_r4 += PrehladNaDU.I_r1b

        ' From here dSum is the tax still available for offsetting. KontoDB totals this month's
        ' bonus and the bonuses paid in payroll, in overviews and for prior years. It then
        ' subtracts bonus returned and the prior-years part already offset in DBMinuleRokyCast2.
        dSum = PrehladNaDU.I_r4

        'Vyrovnanie DB
        PrehladNaDU.KontoDB = PrehladNaDU.DBAktualnyMesiac + PrehladNaDU.DBVyplatenyMinMesMzdy + PrehladNaDU.DBVyplatenyPrehlad - PrehladNaDU.VratenyDanBonusDU + PrehladNaDU.VyplatenyDBminuleRoky - PrehladNaDU.DBMinuleRokyCast2

        PrehladNaDU.I_r5 = 0

        ' I_r5 is minus the smaller of dSum and DBAktualnyMesiac. Example: dSum 200 and bonus 50
        ' give I_r5 -50 and dSum 150; dSum 30 gives I_r5 -30 and dSum 0. With no tax and a bonus
        ' of -20, the else branch makes dSum 20 and I_r5 20.
        If ((dSum > 0 AndAlso PrehladNaDU.DBAktualnyMesiac <> 0) Or (dSum = 0 AndAlso PrehladNaDU.DBAktualnyMesiac < 0)) Then
            If dSum < PrehladNaDU.DBAktualnyMesiac Then
                PrehladNaDU.I_r5 = CDec(dSum * -1)
                dSum = 0
            Else
                dSum -= PrehladNaDU.DBAktualnyMesiac
                PrehladNaDU.I_r5 = CDec(PrehladNaDU.DBAktualnyMesiac * -1)
            End If
            PrehladNaDU.KontoDB += PrehladNaDU.I_r5
        End If

        PrehladNaDU.I_r6 = 0

        ' Same offset against KontoZP, using the value loaded into PrehladNaDU, since KontoZP is
        ' not rebuilt here.
        If (dSum > 0 AndAlso Not PrehladNaDU.KontoZP = 0) Then
            If dSum < PrehladNaDU.KontoZP Then
                PrehladNaDU.I_r6 = CDec(dSum * -1)
                dSum = 0
            Else
                dSum -= PrehladNaDU.KontoZP
                PrehladNaDU.I_r6 = CDec(PrehladNaDU.KontoZP * -1)
            End If
            PrehladNaDU.KontoZP += PrehladNaDU.I_r6
        End If

        ' KontoBonusUrok is rebuilt from the current, payroll and overview interest bonuses, less
        ' the amount returned. It is then offset like the other two balances.
        PrehladNaDU.KontoBonusUrok = PrehladNaDU.BonusUrokAktMesiac + PrehladNaDU.BonusUrokVyplMinMesMzdy + PrehladNaDU.BonuUrokVyplPrehlad - PrehladNaDU.VratenyBonusNaUroky

        PrehladNaDU.I_r7 = 0
        If (dSum > 0 AndAlso Not PrehladNaDU.KontoBonusUrok = 0) Then
            If dSum < PrehladNaDU.KontoBonusUrok Then
                PrehladNaDU.I_r7 = CDec(dSum * -1)
                dSum = 0
            Else
                dSum -= PrehladNaDU.KontoBonusUrok
                PrehladNaDU.I_r7 = CDec(PrehladNaDU.KontoBonusUrok * -1)
            End If
            PrehladNaDU.KontoBonusUrok += PrehladNaDU.I_r7
        End If

        ' I_r8 is the net of rows 4 to 7, floored at zero.
        PrehladNaDU.I_r8 = PrehladNaDU.I_r4 + PrehladNaDU.I_r5 + PrehladNaDU.I_r6 + PrehladNaDU.I_r7

        If PrehladNaDU.I_r8 < 0 Then
            PrehladNaDU.I_r8 = 0
        End If

        ' II_A is the bonus due after returns plus prior-years payouts. II_B is the amount offset
        ' against tax, and II_C is what remains, floored at zero.
        PrehladNaDU.II_A = PrehladNaDU.DBAktualnyMesiac - PrehladNaDU.VratenyBonusZamnec + PrehladNaDU.VyplatenyDBminuleRoky
        PrehladNaDU.II_B = (PrehladNaDU.I_r5 * -1) + PrehladNaDU.DBMinuleRokyCast2
        PrehladNaDU.II_C = PrehladNaDU.II_A - PrehladNaDU.II_B

        'V prípadoch kde je opravný bonus vyšší jako preddavok
        If PrehladNaDU.II_C < 0 Then PrehladNaDU.II_C = 0

        ' II_D takes KontoBonusUrok as already reduced by I_r7 above, and II_F then subtracts the
        ' offset II_E from it.
        PrehladNaDU.II_D = PrehladNaDU.KontoBonusUrok
        PrehladNaDU.II_E = PrehladNaDU.I_r7 * -1
        PrehladNaDU.II_F = PrehladNaDU.II_D - PrehladNaDU.II_E

        ' The three balances left after offsetting are passed on as refund amounts. If any refund
        ' is requested, the main account of the organization on Uow is stored for the request;
        ' otherwise the bonus account editor is cleared.
        If ZiadanieVyrovnaniaDane2023(PrehladNaDU, PrehladNaDU.KontoDB, PrehladNaDU.KontoZP, PrehladNaDU.KontoBonusUrok) Then

            If Not CType(Uow.VlastnaOrganizacia, tOrganizaciaBase).HlavnyUcet Is Nothing Then
                Me.UcetNaZiadostDB = CType(Uow.VlastnaOrganizacia, tOrganizaciaBase).HlavnyUcet.Oid

            End If
        Else
            BLookUpEditXpcBonusUcet.EditValue = Nothing
        End If

        ' lRet is replaced by the array from NaplnitDecHodnoty. in_Uow is committed only after
        ' every field is set, and only when in_Ulozit is true.
        lRet = Me.NaplnitDecHodnoty

        If in_Ulozit Then
            in_Uow.CommitChanges()
        End If

    End Sub

    ''' <summary>
    ''' Returns the earlier months to include, or an empty list for months 1, 4, 7 and UPtel. Before
    ''' 2024 it lists every month from January up to the month before. From 2024 it lists only the
    ''' earlier months of the same quarter, starting at 3k-2. Example: month 5 with k = 2 starts at
    ''' 4 and returns {4}.
    ''' </summary>
    Private Shared Function DajMinuleMesiaceDoPrehladu(ByVal in_Mesiac As Integer, ByVal in_rok As Integer) As List(Of Integer)
        DajMinuleMesiaceDoPrehladu = New List(Of Integer)
        Select Case in_Mesiac
            Case 1, 4, 7, UPtel
                Exit Function
        End Select

        Select Case in_rok
            Case Is < 2024
                For i As Integer = 1 To in_Mesiac - 1
                    DajMinuleMesiaceDoPrehladu.Add(i)
                Next
            Case Else
                Dim k As Integer = DatoveFunkciePAM.DajKvartal(in_Mesiac)
                Dim mesZac As Integer = (k * 3) - 2
                For i As Integer = mesZac To in_Mesiac - 1
                    DajMinuleMesiaceDoPrehladu.Add(i)
                Next
        End Select
    End Function

    ''' <summary>
    ''' Stores the three balances as overpayments on the overview. Refunds are requested, with their
    ''' checkboxes enabled and ticked, only in months 3, 6, 9 and 12 and only for positive amounts.
    ''' Returns true when at least one refund was requested.
    ''' </summary>
    Private Function ZiadanieVyrovnaniaDane2023(ByRef in_Prehlad As PamMesacnyPrehlad, Optional ByVal in_ZiadatDB As Decimal = 0D, Optional ByVal in_ZiadatZP As Decimal = 0D, Optional ByVal in_ZiadatBonusNaUroky As Decimal = 0D) As Boolean
        in_Prehlad.PreplatokNaDanBonuse = in_ZiadatDB
        in_Prehlad.PreplatokNaZamPremii = in_ZiadatZP
        in_Prehlad.PreplatBonusNaUroky = in_ZiadatBonusNaUroky

        Dim ziadat As Boolean = False

        ' The pipe delimiters prevent partial matches; without them, month 1 would match inside
        ' "12".
        If "|3|6|9|12|".Contains("|" & in_Prehlad.Mesiac.ToString & "|") Then
            BCalcEditBonusZaStvrtrok.EditValue = DatoveFunkciePAM.DajKvartal(in_Prehlad.Mesiac)

            If in_ZiadatDB > 0 Then
                in_Prehlad.PoukazanieBonusu = True
                in_Prehlad.VratitBonus = in_ZiadatDB
                BCheckEditPoukazanieBonusu.Enabled = True
                BCheckEditPoukazanieBonusu.Checked = True
                ziadat = True
            End If

            If in_ZiadatZP > 0 Then
                in_Prehlad.PoukazaniePremie = True
                in_Prehlad.VratitPremiu = in_ZiadatZP
                BCheckEditZamPremia.Enabled = True
                BCheckEditZamPremia.Checked = True
                ziadat = True
            End If

            If in_ZiadatBonusNaUroky > 0 Then
                in_Prehlad.PoukazanieDBUroky = True
                in_Prehlad.VratitBonusNaUroky = in_ZiadatBonusNaUroky
                BCheckEditBonusUroky.Enabled = True
                BCheckEditBonusUroky.Checked = True
                ziadat = True
            End If
        Else
            BCheckEditPoukazanieBonusu.Enabled = False
            BCheckEditZamPremia.Enabled = False
            BCheckEditBonusUroky.Enabled = False
            BCalcEditPreplatokBonus.EditValue = in_Prehlad.PreplatokNaDanBonuse
            BCalcEditPreplatokPremia.EditValue = in_Prehlad.PreplatokNaZamPremii
            BCalcEditPreplatokBonusUroky.EditValue = in_Prehlad.PreplatBonusNaUroky
        End If

        Return ziadat
    End Function

End Class
End Namespace
