' Holds part of a persistent yearly tax-return record and recalculates its derived rows whenever
' an input changes. Each Decimal or Boolean change reaches OnChanged, which runs PrepocetDP unless
' a recalculation is already in progress. PrepocetDP runs the table, bonus and level steps in a
' fixed order, so later levels read totals written by earlier ones. The BeziPrepocet flag is
' shared state that stops the property writes made during a recalculation from starting another
' one. PrepocetDanovyBonus resets the child counters PocetDeti, PocetDetiZaMesiac and
' PocetMesiacovDieta, and then lets DanovyBonus2025 accumulate into them for each child.
Imports System.ComponentModel
Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

Partial Public Class tDanovePriznanieVykazJU
    Inherits XpoEcoSunRocna

    ''' <summary>
    ''' Each setter goes through SetPropertyValue, so a changed value comes back through OnChanged,
    ''' and because the type is Decimal it triggers a full PrepocetDP. The same pattern holds for
    ''' the next three properties.
    ''' </summary>
    <DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "zDennikaS020", "zDennikaS020")>
    Public Property zDennikaS020() As Decimal
        Get
            Return _zDennikaS020
        End Get
        Set(value As Decimal)
            SetPropertyValue(Of Decimal)("zDennikaS020", _zDennikaS020, value)
        End Set
    End Property

    <DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "zDennikaS021", "zDennikaS021")>
    Public Property zDennikaS021() As Decimal
        Get
            Return _zDennikaS021
        End Get
        Set(value As Decimal)
            SetPropertyValue(Of Decimal)("zDennikaS021", _zDennikaS021, value)
        End Set
    End Property

    <DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "zDennikaS022", "zDennikaS022")>
    Public Property zDennikaS022() As Decimal
        Get
            Return _zDennikaS022
        End Get
        Set(value As Decimal)
            SetPropertyValue(Of Decimal)("zDennikaS022", _zDennikaS022, value)
        End Set
    End Property

    <DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "zDennikaS023", "zDennikaS023")>
    Public Property zDennikaS023() As Decimal
        Get
            Return _zDennikaS023
        End Get
        Set(value As Decimal)
            SetPropertyValue(Of Decimal)("zDennikaS023", _zDennikaS023, value)
        End Set
    End Property

    <DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "LogString", "LogString")>
    Public Overrides ReadOnly Property LogString As String
        Get
            ' The log text is the record's Popis, with no other fields added.
            Return Me.Popis
        End Get
    End Property

    ''' <summary>
    ''' Being a String, this path is skipped by the Decimal/Boolean test in OnChanged, so editing it
    ''' never starts a recalculation.
    ''' </summary>
    <DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "CestaNaUlozenieXML", "Cesta na uloženie XML")>
    <Size(255), ShowInGrid(InGrid.Nie)>
    Public Property CestaNaUlozenieXML() As String
        Get
            Return _CestaNaUlozenieXML
        End Get
        Set(value As String)
            SetPropertyValue(Of String)("CestaNaUlozenieXML", _CestaNaUlozenieXML, value)
        End Set
    End Property

    Protected Overrides Sub OnChanged(propertyName As String, oldValue As Object, newValue As Object)
        MyBase.OnChanged(propertyName, oldValue, newValue)

        ' Only Decimal and Boolean changes recalculate; strings and other types pass through
        ' untouched. The BeziPrepocet check matters because every assignment inside PrepocetDP
        ' re-enters this method with a Decimal value.
        If TypeOf newValue Is Decimal Or TypeOf newValue Is Boolean Then
            If Not Me.BeziPrepocet Then Me.PrepocetDP(False, propertyName)
        End If

        ' This block is not guarded by BeziPrepocet, so it also runs for writes made during a
        ' recalculation. Assigning S04poistne re-enters OnChanged, which, outside a recalculation,
        ' runs PrepocetDP again so the tables pick up the new sum.
        If (propertyName = NameOf(Me.s18r11) Or propertyName = NameOf(Me.s18r13)) Then
            Me.S04poistne = Me.s18r11 + Me.s18r13
            If Me.S04vydavkyPercPar6ods12 Then
                ' This repeats the percentage formula from PrepocetTabulky so the row-10 expenses
                ' follow a change in the insurance total at once.
                Me.S03tab1r10vydavky = CDec(Math.Min((Me.S03tab1r10prijmy - Me.S03tab1r04prijmy) * 0.60, 20000)) + S04poistne + Me.S03tab1r04vydavky
            End If
        End If
        ' These three fields need only the final level recomputed, and the result is committed
        ' immediately.
        If propertyName = NameOf(Me.s12neuplatnujem) Or propertyName = NameOf(Me.s12splnam3perc) Or propertyName = NameOf(Me.s12r151) Then
            Me.PrepocetZaverecnaUroven(propertyName)
            Me.EndEdit()
        End If

        ' Spouse income or months feed the fourth level, and the final level must follow because
        ' it reads the fourth level's results.
        If propertyName = NameOf(Me.S02r32manzelPrijmy) Or propertyName = NameOf(Me.S02r32manzelMesiace) Then
            Me.PrepocetStvrtaUroven(propertyName)
            Me.PrepocetZaverecnaUroven(propertyName)
        End If
    End Sub

    Private Sub PrepocetDP(PrepisatSucty As Boolean, propertyName As String)
        ' While the flag is set, the many assignments below do not start nested recalculations
        ' through OnChanged; it is cleared before the final EndEdit.
        Me.BeziPrepocet = True

        ' The order is required: the tables write S05, S06 and s08 totals, and the bonus sets the
        ' child percentage before the levels that consume them run.
        Me.PrepocetTabulky(propertyName)
        Me.PrepocetFajky()
        Me.PrepocetDanovyBonus(propertyName)
        Me.PrepocetDruhaUroven(propertyName)
        Me.PrepocetTretiaUroven(propertyName)
        Me.PrepocetStvrtaUroven(propertyName)
        Me.PrepocetZaverecnaUroven(propertyName)
        Me.BeziPrepocet = False

        Me.EndEdit()
    End Sub

    Private Sub PrepocetTabulky(propertyName As String)
        Dim Pokracovat As Boolean = True

        '****************************************************************************** 01
        '*************  PRIJMY, PAUSALNE VYDAVKY A VYDAVKY LEN PRE INFORMATIVNE UCELY
        '***************************************************** 1. tabulka Par 6 ods 1 - 9
        Me.S03tab1r10prijmy = Me.S03tab1r01prijmy + Me.S03tab1r02prijmy + Me.S03tab1r03prijmy + Me.S03tab1r04prijmy + Me.S03tab1r05prijmy + Me.S03tab1r06prijmy + Me.S03tab1r07prijmy + Me.S03tab1r08prijmy + Me.S03tab1r09prijmy

        ' When the percentage option is off, row-10 expenses are simply the sum of rows 1 to 9 as
        ' entered.
        If Not Me.S04vydavkyPercPar6ods12 Then
            'zatial nechat podvetko aby sme mali aspon nejake hodnoty do statistik
            Me.S03tab1r10vydavky = Me.S03tab1r01vydavky + Me.S03tab1r02vydavky + Me.S03tab1r03vydavky + Me.S03tab1r04vydavky + Me.S03tab1r05vydavky + Me.S03tab1r06vydavky + Me.S03tab1r07vydavky + Me.S03tab1r08vydavky + Me.S03tab1r09vydavky
        Else
            'percentualny
            Me.S03tab1r01vydavky = 0
            Me.S03tab1r02vydavky = 0
            Me.S03tab1r03vydavky = 0
            Me.S03tab1r05vydavky = 0
            Me.S03tab1r06vydavky = 0
            Me.S03tab1r07vydavky = 0
            Me.S03tab1r08vydavky = 0
            Me.S03tab1r09vydavky = 0
            ' Rows 1 to 3 and 5 to 9 are zeroed and row 4 keeps its own expenses. Example: income
            ' total 50000 with row-4 income 10000 gives 40000 × 0.60 = 24000, capped to 20000,
            ' plus S04poistne 3000 plus row-4 expenses 2000, for 25000. The product is computed as
            ' Double and converted back with CDec.
            Me.S03tab1r10vydavky = CDec(Math.Min((Me.S03tab1r10prijmy - Me.S03tab1r04prijmy) * 0.60, 20000)) + S04poistne + Me.S03tab1r04vydavky
        End If


        '**************************************************************************** 02
        '***************************************************************** za podmienok 6/1-3
        Me.S03tab1r11vydavky = Math.Min(Me.S03tab1r11prijmy, Me.S03tab1r11vydavky)

        ' Only on the change that switches the percentage option off is the row-12 expense
        ' cleared, so the earlier computed 60 % figure is not kept as if it had been typed in.
        If propertyName = NameOf(Me.S04vydavkyPercPar6ods4) Then
            If Not Me.S04vydavkyPercPar6ods4 Then
                Me.S03tab1r12vydavky = 0
            End If
        End If
        If Not Me.S04vydavkyPercPar6ods4 Then
            'klasicke vydavky
            If Me.S03tab1r12vydavky <> 0 Then
                ' A manual non-zero expense is capped at income, while zero is left as is.
                Me.S03tab1r12vydavky = Math.Min(Me.S03tab1r12prijmy, Me.S03tab1r12vydavky)
            End If
        Else
            'percentualne vydavky
            Me.S03tab1r12vydavky = Math.Round(CDec(Me.S03tab1r12prijmy * 0.60), 2)
        End If
        ' Applied in both branches, so row-12 expenses never exceed row-12 income.
        Me.S03tab1r12vydavky = Math.Min(Me.S03tab1r12prijmy, Me.S03tab1r12vydavky)

        Me.S03tab1r13prijmy = Me.S03tab1r11prijmy + Me.S03tab1r12prijmy
        Me.S03tab1r13vydavky = Me.S03tab1r11vydavky + Me.S03tab1r12vydavky

        ' In percentage mode the row-13 total is not the sum of rows 11 and 12 but 60 % of
        ' combined income capped at 20000; e.g. income 40000 gives 20000, not 24000.
        If Me.S04vydavkyPercPar6ods4 Then
            'percentualne vydavky - nejde o strop ale vsetky percentualne
            Me.S03tab1r13vydavky = Math.Min(Me.S03tab1r13prijmy * 0.60, 20000)
        Else
        End If

        '************************************************************************** 03
        '*************************************** suctovy riadok na druhu uroven 5 tabulka
        Me.S05r039 = Me.S03tab1r10prijmy
        Me.S05r040 = Me.S03tab1r10vydavky

        '********************************************************************** 05
        '*********************************************************** suctovy riadok 6 tab
        Me.S06r058 = Me.S03tab1r13prijmy
        Me.S06r059 = Me.S03tab1r13vydavky

        Me.EndEdit()

        '******************************************************************************** 07
        '******************************************* evidencia vydavkov 4.3 stucne pododdielu
        Pokracovat = True
        ' Only when all three expense options are set are the six start/end pairs cleared;
        ' otherwise they keep their entered values.
        If Me.S04vydavkyPar6ods12 And Me.S04vydavkyPar6ods3 And Me.S04vydavkyPar6ods4 Then

            Me.S04tab1ar01zaciatok = 0
            Me.S04tab1ar01koniec = 0

            Me.S04tab1ar02zaciatok = 0
            Me.S04tab1ar02koniec = 0

            Me.S04tab1ar03zaciatok = 0
            Me.S04tab1ar03koniec = 0

            Me.S04tab1ar04zaciatok = 0
            Me.S04tab1ar04koniec = 0

            Me.S04tab1ar05zaciatok = 0
            Me.S04tab1ar05koniec = 0

            Me.S04tab1ar06zaciatok = 0
            Me.S04tab1ar06koniec = 0
        Else

        End If
        Me.EndEdit()

        '************************************************************************ VYTLACADZSTLAC
        '*************************************************** vytlacit druhu sucetovu vetu  
        Pokracovat = True
        ' With both percentage options set, the first two start/end pairs are cleared; the other
        ' four are touched only by the block above.
        If Me.S04vydavkyPercPar6ods12 And Me.S04vydavkyPercPar6ods4 Then
            Me.S04tab1ar01zaciatok = 0
            Me.S04tab1ar01koniec = 0

            Me.S04tab1ar02zaciatok = 0
            Me.S04tab1ar02koniec = 0
        Else

        End If
        Me.EndEdit()

        '************************************ prisp zamestn - sucet
        Pokracovat = True
        ' Rows 1 to 10 of table 2 are summed into row 11 and copied into S06r066 and S06r067 for
        ' the next level.
        Me.S06tab2r11prijmy = Me.S06tab2r01prijmy + Me.S06tab2r02prijmy + Me.S06tab2r03prijmy + Me.S06tab2r04prijmy + Me.S06tab2r05prijmy + Me.S06tab2r06prijmy + Me.S06tab2r07prijmy + Me.S06tab2r08prijmy + Me.S06tab2r09prijmy + Me.S06tab2r10prijmy
        Me.S06tab2r11vydavky = Me.S06tab2r01vydavky + Me.S06tab2r02vydavky + Me.S06tab2r03vydavky + Me.S06tab2r04vydavky + Me.S06tab2r05vydavky + Me.S06tab2r06vydavky + Me.S06tab2r07vydavky + Me.S06tab2r08vydavky + Me.S06tab2r09vydavky + Me.S06tab2r10vydavky
        Me.S06r066 = Me.S06tab2r11prijmy
        Me.S06r067 = Me.S06tab2r11vydavky
        Me.EndEdit()

        '************************************ vydavky v tabulke 4
        Me.S07tab3r01vydavky = Math.Min(Me.S07tab3r01prijmy, Me.S07tab3r01vydavky)
        Me.S07tab3r02vydavky = Math.Min(Me.S07tab3r02prijmy, Me.S07tab3r02vydavky)
        Me.S07tab3r03vydavky = Math.Min(Me.S07tab3r03prijmy, Me.S07tab3r03vydavky)
        Me.S07tab3r04vydavky = Math.Min(Me.S07tab3r04prijmy, Me.S07tab3r04vydavky)
        Me.S07tab3r05vydavky = Math.Min(Me.S07tab3r05prijmy, Me.S07tab3r05vydavky)
        Me.S07tab3r06vydavky = Math.Min(Me.S07tab3r06prijmy, Me.S07tab3r06vydavky)
        Me.S07tab3r07vydavky = Math.Min(Me.S07tab3r07prijmy, Me.S07tab3r07vydavky)
        Me.S07tab3r08vydavky = Math.Min(Me.S07tab3r08prijmy, Me.S07tab3r08vydavky)
        Me.S07tab3r09vydavky = Math.Min(Me.S07tab3r09prijmy, Me.S07tab3r09vydavky)
        Me.S07tab3r10vydavky = Math.Min(Me.S07tab3r10prijmy, Me.S07tab3r10vydavky)
        Me.S07tab3r11vydavky = Math.Min(Me.S07tab3r11prijmy, Me.S07tab3r11vydavky)
        Me.S07tab3r12vydavky = Math.Min(Me.S07tab3r12prijmy, Me.S07tab3r12vydavky)
        Me.s07tab3r13vydavky = Math.Min(Me.s07tab3r13prijmy, Me.s07tab3r13vydavky)
        Me.s07tab3r14vydavky = Math.Min(Me.s07tab3r14prijmy, Me.s07tab3r14vydavky)
        Me.s07tab3r15vydavky = Math.Min(Me.s07tab3r15prijmy, Me.s07tab3r15vydavky)
        Me.s07tab3r16vydavky = Math.Min(Me.s07tab3r16prijmy, Me.s07tab3r16vydavky)
        Me.s07tab3r17vydavky = Math.Min(Me.s07tab3r17prijmy, Me.s07tab3r17vydavky)

        '************************************* suctovy riadok na tretiu uroven pre 2 tabulku
        Pokracovat = True
        ' The row-19 totals are built in two statements, rows 1 to 9 and then rows 10 to 18.
        Me.s07tab3r19prijmy = Me.S07tab3r01prijmy + Me.S07tab3r02prijmy + Me.S07tab3r03prijmy + Me.S07tab3r04prijmy + Me.S07tab3r05prijmy + Me.S07tab3r06prijmy + Me.S07tab3r07prijmy + Me.S07tab3r08prijmy + Me.S07tab3r09prijmy
        Me.s07tab3r19prijmy += Me.S07tab3r10prijmy + Me.S07tab3r11prijmy + Me.S07tab3r12prijmy + Me.s07tab3r13prijmy + Me.s07tab3r14prijmy + Me.s07tab3r15prijmy + Me.s07tab3r16prijmy + Me.s07tab3r17prijmy + Me.s07tab3r18prijmy
        Me.s07tab3r19vydavky = Me.S07tab3r01vydavky + Me.S07tab3r02vydavky + Me.S07tab3r03vydavky + Me.S07tab3r04vydavky + Me.S07tab3r05vydavky + Me.S07tab3r06vydavky + Me.S07tab3r07vydavky + Me.S07tab3r08vydavky + Me.S07tab3r09vydavky
        Me.s07tab3r19vydavky += Me.S07tab3r10vydavky + Me.S07tab3r11vydavky + Me.S07tab3r12vydavky + Me.s07tab3r13vydavky + Me.s07tab3r14vydavky + Me.s07tab3r15vydavky + Me.s07tab3r16vydavky + Me.s07tab3r17vydavky + Me.s07tab3r18vydavky

        '************************************** vstup do 8 tabulky s postupne zvacsujucimi vydavkami
        Me.s08r069 = Me.s07tab3r19prijmy
        Me.s08r070 = Me.s07tab3r19vydavky
        Me.EndEdit()

        '********************************************************************** 00
        '********************************************************** sucet vysekov par 5l
        Me.S14r06 = Me.S14r01s03odpocet + Me.S14r02s03odpocet + Me.S14r03s03odpocet + Me.S14r04s03odpocet + Me.S14r05s03odpocet
        Me.S14r07 = Me.S14r06
        Me.S14r09 = Me.S14r07 + Me.S14r08
        Me.EndEdit()

        '********************************************************************** 00
        '************************************************ suma odpisov sa uz v tabulke neresi
        Me.S16r11 = Me.S16r01s04 + Me.S16r02s04 + Me.S16r03s04 + Me.S16r04s04 + Me.S16r05s04 + Me.S16r06s04 + Me.S16r07s04 + Me.S16r08s04 + Me.S16r09s04 + Me.S16r10s04
        Me.EndEdit()

        '********************************************************************** suctove riadky na tretiu uroven
        '************************************************************* par17 tabulka 1 a 2 VPP
        Pokracovat = True
        ' Costs sum only rows 4 and 5. Example: r07 = 1000, r10 = 200, r08 = 10, r13 = 400 gives
        ' r09 = 70, r11 = 800, r12 = 80, r15 = 50, r16 = 75.
        Me.s17r06vynos = Me.s17r01vynos + Me.s17r02vynos + Me.s17r03vynos + Me.s17r04vynos + Me.s17r05vynos
        Me.s17r06naklad = Me.s17r04naklad + Me.s17r05naklad
        Me.s17r07 = Me.s17r06vynos - Me.s17r06naklad
        Me.s17r09 = (Me.s17r07 * 7) / 100
        Me.s17r11 = Me.s17r07 - Me.s17r10
        Me.s17r12 = (Me.s17r11 * Me.s17r08) / 100
        ' When r07 equals r10, r15 is not assigned and keeps its previous value, which avoids
        ' dividing by zero.
        If Me.s17r07 - Me.s17r10 <> 0 Then Me.s17r15 = Me.s17r13 / (Me.s17r07 - Me.s17r10) * 100
        Me.s17r16 = (Me.s17r12 + Me.s17r09) * Me.s17r15 / 100
        'zastropovat sadzbou 25% ak je se takej sume preslo
        Me.s17r17 = If(Me.s17r16 > Me.s17r14, Me.s17r14, Me.s17r16)
        ' The second part works the same way: revenue rows 19 to 23 minus cost rows 22 and 23 give
        ' r25. r27 is 35 % of r25, and r28 adds r18; e.g. r25 = 200 gives r27 = 70.
        Me.s17r24vynos = Me.s17r19vynos + Me.s17r20vynos + Me.s17r21vynos + Me.s17r22vynos + Me.s17r23vynos
        Me.s17r24naklad = Me.s17r22naklad + Me.s17r23naklad
        Me.s17r25 = Me.s17r24vynos - Me.s17r24naklad
        Me.s17r27 = (Me.s17r25 * 35) / 100
        Me.s17r28 = Me.s17r18 + Me.s17r27
        Me.EndEdit()

        '************************************************************************* ODCHYLKY
        '************************************************************************* na DP
        '*************************************************************** par 18 ODCHYLKY ROK 2
        Pokracovat = True
        ' The balance goes to r06 when positive and to r07 otherwise, and the other row is zeroed.
        ' Example: 100 + 50 + 0 − 200 = −50 gives r06 = 0 and r07 = −50; a zero balance lands in
        ' r07.
        If Me.s18r02 + Me.s18r03 + Me.s18r04 - Me.s18r05 > 0 Then
            Me.s18r06 = Me.s18r02 + Me.s18r03 + Me.s18r04 - Me.s18r05
            Me.s18r07 = 0
        Else
            Me.s18r06 = 0
            Me.s18r07 = Me.s18r02 + Me.s18r03 + Me.s18r04 - Me.s18r05
        End If
        Me.EndEdit()
    End Sub


    Private Sub PrepocetFajky()
        ' Only calls EndEdit; it changes no values.
        Me.EndEdit()
    End Sub

    Private Sub PrepocetDanovyBonus(propertyName As String)
        Dim Text As String

        ' The counters must be reset here because DanovyBonus2025 adds to them with += for every
        ' child slot on every recalculation.
        Me.PocetDeti = 0
        If propertyName = NameOf(Me.S02r33_2RcPred) Then Text = "aaa"

        For i = 0 To 11
            Me.PocetDetiZaMesiac(i) = 0
        Next

        For i = 0 To 3
            Me.PocetMesiacovDieta(i) = 0
        Next

        ' A slot is processed only if its number has at least 6 characters, since DanovyBonus2025
        ' parses the first four. A skipped slot leaves its DanovyBonusDieta value as it was. The
        ' last argument, 0 to 3, indexes PocetMesiacovDieta.
        If Me.S02r33_1RcPred IsNot Nothing Then
            If Me.S02r33_1RcPred.Length >= 6 Then
                Me.DanovyBonusDieta1d = Me.DanovyBonus2025(Me.RokPriznania, Me.S02r33_1RcPred, Me.S02r33_1Rok, Me.S02r33_1R01, Me.S02r33_1R02, Me.S02r33_1R03, Me.S02r33_1R04, Me.S02r33_1R05, Me.S02r33_1R06, Me.S02r33_1R07, Me.S02r33_1R08, Me.S02r33_1R09, Me.S02r33_1R10, Me.S02r33_1R11, Me.S02r33_1R12, 0)
                ' A child counts toward PocetDeti only when its computed bonus is positive.
                If Me.DanovyBonusDieta1d > 0 Then Me.PocetDeti += 1
            End If
        End If
        If Me.S02r33_2RcPred IsNot Nothing Then
            If Me.S02r33_2RcPred.Length >= 6 Then
                Me.DanovyBonusDieta2d = Me.DanovyBonus2025(Me.RokPriznania, Me.S02r33_2RcPred, Me.S02r33_2Rok, Me.S02r33_2R01, Me.S02r33_2R02, Me.S02r33_2R03, Me.S02r33_2R04, Me.S02r33_2R05, Me.S02r33_2R06, Me.S02r33_2R07, Me.S02r33_2R08, Me.S02r33_2R09, Me.S02r33_2R10, Me.S02r33_2R11, Me.S02r33_2R12, 1)
                If Me.DanovyBonusDieta2d > 0 Then Me.PocetDeti += 1
            End If
        End If
        If Me.S02r33_3RcPred IsNot Nothing Then
            If Me.S02r33_3RcPred.Length >= 6 Then
                Me.DanovyBonusDieta3d = Me.DanovyBonus2025(Me.RokPriznania, Me.S02r33_3RcPred, Me.S02r33_3Rok, Me.S02r33_3R01, Me.S02r33_3R02, Me.S02r33_3R03, Me.S02r33_3R04, Me.S02r33_3R05, Me.S02r33_3R06, Me.S02r33_3R07, Me.S02r33_3R08, Me.S02r33_3R09, Me.S02r33_3R10, Me.S02r33_3R11, Me.S02r33_3R12, 2)
                If Me.DanovyBonusDieta3d > 0 Then Me.PocetDeti += 1
            End If
        End If
        If Me.S02r33_4RcPred IsNot Nothing Then
            If Me.S02r33_4RcPred.Length >= 6 Then
                Me.DanovyBonusDieta4d = Me.DanovyBonus2025(Me.RokPriznania, Me.S02r33_4RcPred, Me.S02r33_4Rok, Me.S02r33_4R01, Me.S02r33_4R02, Me.S02r33_4R03, Me.S02r33_4R04, Me.S02r33_4R05, Me.S02r33_4R06, Me.S02r33_4R07, Me.S02r33_4R08, Me.S02r33_4R09, Me.S02r33_4R10, Me.S02r33_4R11, Me.S02r33_4R12, 3)
                If Me.DanovyBonusDieta4d > 0 Then Me.PocetDeti += 1
            End If
        End If

        ' When S02r33_a is set and at least one child has a bonus, the count is forced to 99,
        ' which selects the Case Else percentage of 64.
        If Me.PocetDeti > 0 And Me.S02r33_a Then Me.PocetDeti = 99

        ' For counts 1 to 5 the percentage is 22 + 7 × count, e.g. 3 gives 43. Zero gives 0, and
        ' anything else gives 64.
        Select Case Me.PocetDeti
            Case 0
                Me.PercZakl = 0
            Case 1
                Me.PercZakl = 29
            Case 2
                Me.PercZakl = 36
            Case 3
                Me.PercZakl = 43
            Case 4
                Me.PercZakl = 50
            Case 5
                Me.PercZakl = 57
            Case Else
                Me.PercZakl = 64
        End Select

        ' The count and percentage are exposed through properties for use by later steps.
        Me.DanovyBonusPocetDeti = Me.PocetDeti
        Me.DanovyBonusPercentoZoZakladu = Me.PercZakl

        Me.EndEdit()
    End Sub

    ''' <summary>
    ''' Returns the yearly sum for one child from the monthly amounts 100 and 50, chosen by the
    ''' child's age. It also adds to the shared monthly and per-child counters, whatever bonus
    ''' results.
    ''' </summary>
    Private Function DanovyBonus2025(RokPriznania As Integer, rodneCislo As String, CelyRok As Boolean,
                                     mes01 As Boolean, mes02 As Boolean, mes03 As Boolean, mes04 As Boolean, mes05 As Boolean, mes06 As Boolean, mes07 As Boolean, mes08 As Boolean, mes09 As Boolean, mes10 As Boolean, mes11 As Boolean, mes12 As Boolean, porCisloDietata As Integer) _
        As Decimal
        Dim SumaZakl As Decimal = 0
        Dim Bonus As Decimal = 100
        Dim Bonus2 As Decimal = 50

        ' The first two characters are read as a two-digit year and the next two as a month. CInt
        ' throws if they are not numeric.
        Dim rok As Integer = CInt(rodneCislo.Substring(0, 2))
        Dim mesiac As Integer = CInt(rodneCislo.Substring(2, 2))

        ' A month value above 12 has 50 subtracted, so 57 becomes 7.
        If mesiac > 12 Then
            mesiac -= 50
        End If

        ' The month flags are ByVal, so forcing them True affects only this call. The child is
        ' counted in every month and gets 12 months.
        If CelyRok Then
            mes01 = True
            mes02 = True
            mes03 = True
            mes04 = True
            mes05 = True
            mes06 = True
            mes07 = True
            mes08 = True
            mes09 = True
            mes10 = True
            mes11 = True
            mes12 = True

            For i = 0 To 11
                Me.PocetDetiZaMesiac(i) += 1
            Next
            Me.PocetMesiacovDieta(porCisloDietata) = 12
        Else
            ' Each flagged month adds the child to that month's count and one month to the child's
            ' total.
            If mes01 Then
                Me.PocetDetiZaMesiac(0) += 1
                Me.PocetMesiacovDieta(porCisloDietata) += 1
            End If
            If mes02 Then
                Me.PocetDetiZaMesiac(1) += 1
                Me.PocetMesiacovDieta(porCisloDietata) += 1
            End If
            If mes03 Then
                Me.PocetDetiZaMesiac(2) += 1
                Me.PocetMesiacovDieta(porCisloDietata) += 1
            End If
            If mes04 Then
                Me.PocetDetiZaMesiac(3) += 1
                Me.PocetMesiacovDieta(porCisloDietata) += 1
            End If
            If mes05 Then
                Me.PocetDetiZaMesiac(4) += 1
                Me.PocetMesiacovDieta(porCisloDietata) += 1
            End If
            If mes06 Then
                Me.PocetDetiZaMesiac(5) += 1
                Me.PocetMesiacovDieta(porCisloDietata) += 1
            End If
            If mes07 Then
                Me.PocetDetiZaMesiac(6) += 1
                Me.PocetMesiacovDieta(porCisloDietata) += 1
            End If
            If mes08 Then
                Me.PocetDetiZaMesiac(7) += 1
                Me.PocetMesiacovDieta(porCisloDietata) += 1
            End If
            If mes09 Then
                Me.PocetDetiZaMesiac(8) += 1
                Me.PocetMesiacovDieta(porCisloDietata) += 1
            End If
            If mes10 Then
                Me.PocetDetiZaMesiac(9) += 1
                Me.PocetMesiacovDieta(porCisloDietata) += 1
            End If
            If mes11 Then
                Me.PocetDetiZaMesiac(10) += 1
                Me.PocetMesiacovDieta(porCisloDietata) += 1
            End If
            If mes12 Then
                Me.PocetDetiZaMesiac(11) += 1
                Me.PocetMesiacovDieta(porCisloDietata) += 1
            End If
        End If

        'urceni veku
        If RokPriznania - 2000 - rok = 0 Then
            '**************************************************************** dieta sa narodilo v zdanovacom obdobi
            SumaZakl = If(mesiac <= 1 And mes01, Bonus, 0) + If(mesiac <= 2 And mes02, Bonus, 0) +
                       If(mesiac <= 3 And mes03, Bonus, 0) + If(mesiac <= 4 And mes04, Bonus, 0) +
                       If(mesiac <= 5 And mes05, Bonus, 0) + If(mesiac <= 6 And mes06, Bonus, 0)
            SumaZakl += If(mesiac <= 7 And mes07, Bonus, 0) + If(mesiac <= 8 And mes08, Bonus, 0) +
                       If(mesiac <= 9 And mes09, Bonus, 0) + If(mesiac <= 10 And mes10, Bonus, 0) +
                       If(mesiac <= 11 And mes11, Bonus, 0) + If(mesiac <= 12 And mes12, Bonus, 0)
        ElseIf RokPriznania - 2000 - rok > 0 And RokPriznania - 2000 - rok < 15 Then
            '**************************************************************** dieta je mladsia 15 rokov
            SumaZakl = (If(mes01, Bonus, 0) + If(mes02, Bonus, 0) + If(mes03, Bonus, 0) + If(mes04, Bonus, 0) +
                       If(mes05, Bonus, 0) + If(mes06, Bonus, 0))
            SumaZakl += (If(mes07, Bonus, 0) + If(mes08, Bonus, 0) + If(mes09, Bonus, 0) + If(mes10, Bonus, 0) +
                       If(mes11, Bonus, 0) + If(mes12, Bonus, 0))
        ElseIf RokPriznania - 2000 - rok = 15 Then
            '**************************************************************** kym dieta dovrsi 15 rokov sa bonus aplikuje v plnej vyske
            SumaZakl = If(mes01, If(mesiac >= 1, Bonus, Bonus2), 0) +
                       If(mes02, If(mesiac >= 2, Bonus, Bonus2), 0) +
                       If(mes03, If(mesiac >= 3, Bonus, Bonus2), 0) +
                       If(mes04, If(mesiac >= 4, Bonus, Bonus2), 0) +
                       If(mes05, If(mesiac >= 5, Bonus, Bonus2), 0) +
                       If(mes06, If(mesiac >= 6, Bonus, Bonus2), 0)
            SumaZakl += If(mes07, If(mesiac >= 7, Bonus, Bonus2), 0) +
                       If(mes08, If(mesiac >= 8, Bonus, Bonus2), 0) +
                       If(mes09, If(mesiac >= 9, Bonus, Bonus2), 0) +
                       If(mes10, If(mesiac >= 10, Bonus, Bonus2), 0) +
                       If(mes11, If(mesiac >= 11, Bonus, Bonus2), 0) +
                       If(mes12, If(mesiac >= 12, Bonus, Bonus2), 0)
        ElseIf RokPriznania - 2000 - rok < 18 Then
            '************************************************************* dieta v roku dovrsi 15-18 rokov a neskor ktore informovalo obec  
            SumaZakl = If(mes01, Bonus2, 0) + If(mes02, Bonus2, 0) + If(mes03, Bonus2, 0) + If(mes04, Bonus2, 0) +
                       If(mes05, Bonus2, 0) + If(mes06, Bonus2, 0)
            SumaZakl += If(mes07, Bonus2, 0) + If(mes08, Bonus2, 0) + If(mes09, Bonus2, 0) + If(mes10, Bonus2, 0) +
                       If(mes11, Bonus2, 0) + If(mes12, Bonus2, 0)
        ElseIf RokPriznania - 2000 - rok = 18 Then
            '************************************************* rok divka dovrsi 18 rokov alebo konci VS po uplynuti pocetu rokov
            SumaZakl = If(mesiac >= 1 And mes01, Bonus2, 0) + If(mesiac >= 2 And mes02, Bonus2, 0) +
                       If(mesiac >= 3 And mes03, Bonus2, 0) + If(mesiac >= 4 And mes04, Bonus2, 0) +
                       If(mesiac >= 5 And mes05, Bonus2, 0) + If(mesiac >= 6 And mes06, Bonus2, 0)
            SumaZakl += If(mesiac >= 7 And mes07, Bonus2, 0) + If(mesiac >= 8 And mes08, Bonus2, 0) +
                       If(mesiac >= 9 And mes09, Bonus2, 0) + If(mesiac >= 10 And mes10, Bonus2, 0) +
                       If(mesiac >= 11 And mes11, Bonus2, 0) + If(mesiac >= 12 And mes12, Bonus2, 0)
        End If

        ' For a difference above 18 no branch matches and 0 is returned, so the caller does not
        ' count the child.
        Return SumaZakl
    End Function

End Class
