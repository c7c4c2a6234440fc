' Builds and prints the planned-capacity report for production operations from production plan
' rows, but only when the tree node's ParentIndex equals the stored index. InitControls shows the
' plan-selection and option controls for that node, and ChcemPridatVlastne registers the report.
' Tlac first sets TypCollection and MainCollection, filling the collection through
' PripravKolekciuNaTlac, and only then runs the base print steps. The collection builder picks
' plan rows by the chosen mode and can widen them to whole product and semi-product families. It
' sorts them by priority and, for every norm on each row's card, adds normed minutes for three
' plan periods after covering the planned quantities from available stock. The unit of work
' created in the parameterised constructor is shared by the queries, the report object and the
' returned collection.
Option Compare Text
Option Explicit On
Option Strict On

Imports System.ComponentModel
Imports DevExpress.Xpo
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraLayout
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Fenrevel
Public Class TlacakRallevikPlanovanieVyroby
    Inherits TlacakEcoSun

    ''' <summary>
    ''' Grid panel taken from the print parameters; EditObjekty reads the selected or focused rows
    ''' from it.
    ''' </summary>
    Private uPanelGrid As uPanelGrid
#Region "Enum"
    ''' <summary>
    ''' Plan-row selection modes bound to BImageComboBoxEditVyberPlan; the Description attributes
    ''' supply the texts shown in the combo.
    ''' </summary>
    Private Enum ePlanVyber
        <ComponentModel.Description("Všetky")> Vsetky = 0
        <ComponentModel.Description("Aktuálny/označené")> AktualnyOznacene
        <ComponentModel.Description("Označené X")> OznaceneX
        <ComponentModel.Description("Označené mini plán")> OznaceneMiniPlan
    End Enum
#End Region
#Region "Konštanty"
    ''' <summary>
    ''' Compared with oTlacakTree.ParentIndex in every branch of this class; any other value yields
    ''' no controls, no report and an empty collection.
    ''' </summary>
    Dim indexTlacPlanovaneKapacityVyrobnychOperacii As Integer = 810
#End Region
    Public Sub New()
        ' Toto volanie je vyžadované Windows Forms Designerom.
        InitializeComponent()

        ' Pridajte všetky inicializácie po volaní InitializeComponent().
    End Sub

    Public Sub New(ByVal lParamParEcoSun As TlacakParametreEcoSun, ByVal lstruTlacakTree As TlacakForm.TlacakTreeItem, ByVal lAplikaciaWinEcoSun As AplikaciaWinEcoSun)
        MyBase.New(lParamParEcoSun, lstruTlacakTree, lAplikaciaWinEcoSun)
        ' The panel is stored before InitializeComponent so the grid is available to later
        ' selection queries.
        Me.uPanelGrid = lParamParEcoSun.Panel

        ' Toto volanie je vyžadované Windows Forms Designerom.
        InitializeComponent()

        ' Every XPQuery, the report object, its helper items and the returned collection use this
        ' one unit of work, so all loaded plan rows and created objects belong to the same
        ' session.
        Uow = New UnitOfWorkEcoSun(oAplikaciaWin.AplikaciaData)
        ' Pridajte všetky inicializácie po volaní InitializeComponent().

    End Sub
#Region "Properties"
    Private ReadOnly Property EditObjekt() As tRallevikPlanVyroby
        Get
            Return CType(oTlacakParametreEcoSun.Panel.GridView.GetRow(oTlacakParametreEcoSun.Panel.GridView.FocusedRowHandle), tRallevikPlanVyroby)
        End Get
    End Property
    ''' <summary>
    ''' Maps each selected (or only the focused) grid row handle to its plan row; used by the
    ''' AktualnyOznacene mode.
    ''' </summary>
    Private ReadOnly Property EditObjekty() As List(Of tRallevikPlanVyroby)
        Get
            Return (From row In uPanelGrid.GetSelectedOrFocusedRows Select CType(uPanelGrid.GridView.GetRow(row), tRallevikPlanVyroby)).ToList
        End Get
    End Property
    ''' <summary>
    ''' True only when the current tree node belongs to the capacity report.
    ''' </summary>
    Private ReadOnly Property JeTlacPlanovaneKapacityVyrobnychOperacii As Boolean
        Get
            Return (oTlacakTree.ParentIndex = indexTlacPlanovaneKapacityVyrobnychOperacii)
        End Get
    End Property
#End Region
    ''' <summary>
    ''' The controls are initialised after the base group display, so visibility set here is what
    ''' stays in effect.
    ''' </summary>
    Public Overrides Sub PoShowGroup()
        MyBase.PoShowGroup()
        InitControls()

    End Sub
    Private Sub InitControls()
        ' All three option items start hidden, and only the capacity report's branch turns them
        ' back on and binds the selection enum.
        ExtensionsControl.SetVisibility(New LayoutControlItem() {layVyberPlan, layKuTovaromTahatAutomatickyAjPolotovary, layPoPolozkach}, False, False)
        Select Case oTlacakTree.ParentIndex
            Case indexTlacPlanovaneKapacityVyrobnychOperacii
                SpolFun.BindImageComboBoxEditEnum(BImageComboBoxEditVyberPlan, GetType(ePlanVyber), Nothing, Nothing, False)
                ExtensionsControl.SetVisibility(New LayoutControlItem() {layVyberPlan, layKuTovaromTahatAutomatickyAjPolotovary, layPoPolozkach}, True, True)
        End Select

    End Sub
    Public Overrides Function Tlac(odkial As eGroupNastavenieTlace, lcotlacim As eTypTlace) As Boolean
        AplikaciaWin.WaitCursorStart()

        '!!! Nie vždy zodpovedá tlačakovi .. Ale určite je potrebné to definovať pred .PripravMainKolekciu
        TypCollection = DajTypKolekcie()
        ' Builds the whole report data set under the wait cursor, before the base print is called,
        ' so it runs even when MyBase.Tlac later returns False.
        MainCollection = PripravKolekciuNaTlac

        AplikaciaWin.WaitCursorEnd()


        ' When either base step returns False, the method still ends with True; it returns False
        ' only when the node is not the capacity report.
        If MyBase.Tlac(odkial, lcotlacim) Then
            If MyBase.PripravMainKolekciu(odkial) Then
                Select Case oTlacakTree.ParentIndex
                    Case indexTlacPlanovaneKapacityVyrobnychOperacii
                        ' The report name passed here is the same one registered in
                        ' ChcemPridatVlastne.
                        PripravReport("RPT_FENREVEL_PlanovaneKapacityVyrobnychOperacii", oTlacakTree.NodeNazov, Nothing, Nothing, Nothing, Nothing, False)
                    Case Else
                        Return False
                End Select

            End If
        End If
        Return True
    End Function
    ''' <summary>
    ''' Registers the capacity report as a custom print only for object-state nodes of this report's
    ''' parent index.
    ''' </summary>
    Public Overrides Sub ChcemPridatVlastne()
        Select Case oTlacakTree.TypStav

            Case eTypStav.Objekt

                'Potlačiť na všetky objekty vybrané ..
                Select Case oTlacakTree.ParentIndex
                    Case indexTlacPlanovaneKapacityVyrobnychOperacii
                        MyBase.PridajVlastne(oTlacakTree, "RPT_FENREVEL_PlanovaneKapacityVyrobnychOperacii")

                End Select

        End Select

    End Sub
    ''' <summary>
    ''' Always the capacity report type, whatever node is active, because Tlac needs the type before
    ''' the collection is prepared.
    ''' </summary>
    Private Function DajTypKolekcie() As Type
        Return GetType(tTlacakPlanovaneKapacityVyrobnychOperacii)
    End Function
    ''' <summary>
    ''' Returns a collection holding exactly one tTlacakPlanovaneKapacityVyrobnychOperacii whose
    ''' Polozky are the aggregated helpers, or an empty collection for other nodes.
    ''' </summary>
    Private Function PripravKolekciuNaTlac() As XPCollectionSunDisplay
        Select Case oTlacakTree.ParentIndex
            Case indexTlacPlanovaneKapacityVyrobnychOperacii
                ' Throws before any data is read if no selection mode is chosen.
                Dim lcoVyber As ePlanVyber = DajParameterVyber()
                Dim luRallevikPlan As New List(Of tRallevikPlanVyroby)
                Dim luTlacak As New tTlacakPlanovaneKapacityVyrobnychOperacii(Uow)

                luTlacak.Polozky = New List(Of tTlacakPlanovaneKapacityVyrobnychOperacii.tTlacakPKVOPolozky)
                ' Working list of aggregates keyed by operation code, card and norm; it is copied
                ' into luTlacak.Polozky only after the loop.
                Dim luPolozky As New List(Of tTlacakPlanovaneKapacityVyrobnychOperacii.tTlacakPKVOHelper)

                Select Case lcoVyber
                    Case ePlanVyber.Vsetky
                        luRallevikPlan = (From x In New XPQuery(Of tRallevikPlanVyroby)(Uow) Select x).ToList
                    Case ePlanVyber.AktualnyOznacene
                        luRallevikPlan = (From x In EditObjekty Select x).ToList
                    Case ePlanVyber.OznaceneX
                        ' Rows marked X are matched on the exact text "X" stored in OznacX.
                        luRallevikPlan = (From x In New XPQuery(Of tRallevikPlanVyroby)(Uow) Where x.OznacX = "X").ToList
                    Case ePlanVyber.OznaceneMiniPlan
                        ' Mini-plan mode uses the Oznacene flag and, further down, the
                        ' PrioritaDecOznacene priority instead of PrioritaDec.
                        luRallevikPlan = (From x In New XPQuery(Of tRallevikPlanVyroby)(Uow) Where x.Oznacene).ToList
                End Select

                If DajParameterKuTovaromTahatAutomatickyAjPolotovary() Then
                    Dim luKartaOidVyrobkov As New List(Of Guid)
                    ' Product rows contribute their own plan-row Oid, and semi-product rows
                    ' contribute the Oid of the product row they belong to, so both name whole
                    ' product families.
                    luKartaOidVyrobkov.AddRange((From x In luRallevikPlan Where x.Charakter = tRallevikPlanVyroby.eCharakter.Vyrobok Select x.Oid).ToList)
                    luKartaOidVyrobkov.AddRange((From x In luRallevikPlan Where x.Charakter = tRallevikPlanVyroby.eCharakter.Polotovar Select x.Vyrobok.Oid).ToList)

                    ' Re-queries all plan rows that are one of those products or a semi-product of
                    ' one; choosing only a semi-product therefore also brings in its product and
                    ' sibling semi-products, and the original selection is replaced.
                    Dim luNovy = (From x In New XPQuery(Of tRallevikPlanVyroby)(Uow) Where luKartaOidVyrobkov.Contains(x.Oid) OrElse
                                    (x.Charakter = tRallevikPlanVyroby.eCharakter.Polotovar AndAlso luKartaOidVyrobkov.Contains(x.Vyrobok.Oid))).ToList
                    luRallevikPlan.Clear()
                    luRallevikPlan.AddRange(luNovy)

                End If

                If lcoVyber = ePlanVyber.OznaceneMiniPlan Then
                    ' Ascending priority, then Charakter, so stock on a shared card is consumed
                    ' first by the lowest priority value and the helper keeps that row's priority.
                    luRallevikPlan = (From x In luRallevikPlan Order By x.PrioritaDecOznacene, x.Charakter).ToList
                Else
                    luRallevikPlan = (From x In luRallevikPlan Order By x.PrioritaDec, x.Charakter).ToList
                End If
                Dim lcoRowCount = luRallevikPlan.Count
                Dim lncRecordCount = 0

                ' The progress maximum is the row count, and each loop pass reports its 1-based
                ' position.
                AplikaciaWin.ProgressBarInit("Pripravujem dáta z plánu výroby a výkonovej normy...", lcoRowCount)
                For Each rallevikPlan In luRallevikPlan
                    lncRecordCount = lncRecordCount + 1


                    ' Only product and semi-product rows can be processed; any other Charakter
                    ' stops the whole report with an exception that carries the plan Oid and
                    ' priority.
                    If rallevikPlan.Charakter <> tRallevikPlanVyroby.eCharakter.Vyrobok AndAlso
                        Not rallevikPlan.Charakter = tRallevikPlanVyroby.eCharakter.Polotovar Then

                        Dim lcsoInfo As String = String.Format("Nečakaný scenár - do plánu výroby sa dostal ""{0}"" - neviem pokračovať. (Plán oid {1} s prioritou {2:n0})", rallevikPlan.Charakter, rallevikPlan.Oid, rallevikPlan.PrioritaDec)
                        Throw New Exception(GlobalDataError.VlastneErrory.ZobrazPozorNamiestoErrorASchovajStacktrace & lcsoInfo)
                    End If


                    If lcoVyber = ePlanVyber.OznaceneMiniPlan Then
                        AplikaciaWin.ProgressBarUpdate(String.Format("[{0}/{1}] Priorita označené {2}, karta {3}", lncRecordCount, lcoRowCount, rallevikPlan.PrioritaDecOznacene, rallevikPlan.KartaCislo), lncRecordCount)
                    Else
                        AplikaciaWin.ProgressBarUpdate(String.Format("[{0}/{1}] Priorita {2}, karta {3}", lncRecordCount, lcoRowCount, rallevikPlan.PrioritaDec, rallevikPlan.KartaCislo), lncRecordCount)
                    End If
                    ' The report header is filled once, from the first processed row, including
                    ' the three period names and the per-item display option.
                    If luTlacak.AktualneObdobie.IsEmpty Then
                        luTlacak.ZobrazitPoPolozkach = DajParameterPoPolozkach()
                        luTlacak.AktualneObdobie = String.Format("(Obodbie plánu {0}/{1}, tlačené {2:dd.MM.yyyy})", rallevikPlan.AktualneObdobie, rallevikPlan.AktualneObdobieRok, Today)
                        luTlacak.Obdobie0Nazov = rallevikPlan.Nazov_obdobiePlus0
                        luTlacak.Obdobie1Nazov = rallevikPlan.Nazov_obdobiePlus1
                        luTlacak.Obdobie2Nazov = rallevikPlan.Nazov_obdobiePlus2
                    End If

                    ' A plan row without a card stops the report, because its performance norms
                    ' come from the card.
                    If IsNothing(rallevikPlan.Karta) Then
                        Dim lcsoInfo As String = String.Format("Nečakaný scenár - záznam plánu nemá kartu - neviem pokračovať. (Plán oid {0} s prioritou {1:n0})", rallevikPlan.Oid, rallevikPlan.PrioritaDec)
                        Throw New Exception(GlobalDataError.VlastneErrory.ZobrazPozorNamiestoErrorASchovajStacktrace & lcsoInfo)
                    End If
                    'zrejme vznikne zhluk materiálov .. potrebné zjednotiť
                    For Each vn As tVykonovaNorma In rallevikPlan.Karta.VykonovaNorma
                        'riešime len charakter operácie .. t.j. vykonová norma
                        'vytvori riadok položky
                        Dim v_vnPriorita As Decimal = If(lcoVyber = ePlanVyber.OznaceneMiniPlan, rallevikPlan.PrioritaDecOznacene, rallevikPlan.PrioritaDec)
                        Dim v_vnOid As Guid = vn.Oid
                        Dim v_vnNazov As String = vn.Nazov

                        ' A norm without an operation is grouped under the literal code "[žiadny]"
                        ' with an empty name.
                        Dim v_operaciaKod As String = If(vn.Operacia Is Nothing, "[žiadny]", vn.Operacia.Kod)
                        'FIX 2022.12.13 .. kontrola
                        Dim v_operaciaNazov As String = If(vn.Operacia Is Nothing, "", vn.Operacia.Nazov)


                        Dim v_vnNormoMinuty As Decimal = vn.NormoMinuty

                        ' For a semi-product, the stock figure taken from its product is
                        ' multiplied by KusyKomp when the helper is created; for a product row it
                        ' is zero.
                        Dim v_kartaOid As Guid = rallevikPlan.KartaOid
                        Dim v_kartaCislo As String = rallevikPlan.KartaCislo
                        Dim v_Charakter As tRallevikPlanVyroby.eCharakter = rallevikPlan.Charakter
                        Dim v_AktualnyStav As Decimal = rallevikPlan.AktualnyStav
                        Dim v_AktualnyStavVyrobok As Decimal = If(v_Charakter = tRallevikPlanVyroby.eCharakter.Polotovar, rallevikPlan.Vyrobok.AktualnyStav, Decimal.Zero)
                        Dim v_KusyKomp As Decimal = rallevikPlan.KusyKomp
                        Dim v_VoVyrobe As Decimal = rallevikPlan.VoVyrobe

                        Dim v_planObdobie0 As Decimal = Decimal.Zero
                        Dim v_planObdobie1 As Decimal = Decimal.Zero
                        Dim v_planObdobie2 As Decimal = Decimal.Zero

                        ' Semi-product demand is derived from the product: with product plan 10 in
                        ' period 0 and KusyKomp 3, the semi-product's period-0 plan is 30.
                        Select Case rallevikPlan.Charakter
                            Case tRallevikPlanVyroby.eCharakter.Vyrobok
                                v_planObdobie0 = rallevikPlan.Plan_obdobiePlus0
                                v_planObdobie1 = rallevikPlan.Plan_obdobiePlus1
                                v_planObdobie2 = rallevikPlan.Plan_obdobiePlus2
                            Case tRallevikPlanVyroby.eCharakter.Polotovar
                                v_planObdobie0 = rallevikPlan.Vyrobok.Plan_obdobiePlus0 * v_KusyKomp
                                v_planObdobie1 = rallevikPlan.Vyrobok.Plan_obdobiePlus1 * v_KusyKomp
                                v_planObdobie2 = rallevikPlan.Vyrobok.Plan_obdobiePlus2 * v_KusyKomp
                        End Select

                        ' Rows that share a card, operation code and norm are added into one
                        ' helper instead of creating a new line.
                        Dim luHelper As tTlacakPlanovaneKapacityVyrobnychOperacii.tTlacakPKVOHelper = (From p In luPolozky Where
                                                                                                       p.OperaciaKod = v_operaciaKod AndAlso
                                                                                                       p.KartaOid = rallevikPlan.KartaOid AndAlso
                                                                                                       p.VnOid = v_vnOid).FirstOrDefault

                        ' Priority, names and both stock figures come from the first row that
                        ' creates the helper; later rows with the same key only add quantities and
                        ' minutes.
                        If luHelper Is Nothing Then
                            luHelper = New tTlacakPlanovaneKapacityVyrobnychOperacii.tTlacakPKVOHelper(Uow)
                            luHelper.Priorita = v_vnPriorita
                            luHelper.VnOid = v_vnOid
                            luHelper.VnNazov = v_vnNazov
                            luHelper.OperaciaKod = v_operaciaKod
                            luHelper.OperaciaNazov = v_operaciaNazov
                            luHelper.VnNazov = v_vnNazov
                            luHelper.KartaOid = v_kartaOid
                            luHelper.KartaCislo = v_kartaCislo
                            luHelper.Charakter = v_Charakter
                            luHelper.KartaAktualnyStav = v_AktualnyStav
                            luHelper.KartaAktualnyStavVyrobok = v_AktualnyStavVyrobok * v_KusyKomp
                            luPolozky.Add(luHelper)
                        End If

                        '----
                        'na strane (0) ak je dostupné do potreby na použitie, tak započítaj
                        If luHelper.KartaDostupneNaPouzitie > Decimal.Zero Then
                            ' Period 0 is covered from KartaDostupneNaPouzitie first; the covered
                            ' quantity goes to KartaAktualnyStavPouzite, and only the uncovered
                            ' rest is multiplied by the norm minutes.
                            If luHelper.KartaDostupneNaPouzitie > Decimal.Zero Then
                                If v_planObdobie0 > Decimal.Zero Then
                                    ' Example: availability 80 and plan 50 means Pouzite rises by
                                    ' 50, the plan drops to 0 and no minutes are added;
                                    ' availability 30 and plan 50 leaves 20 × NormoMinuty.
                                    If luHelper.KartaDostupneNaPouzitie > v_planObdobie0 Then
                                        luHelper.KartaAktualnyStavPouzite += v_planObdobie0
                                        v_planObdobie0 = Decimal.Zero
                                    ElseIf luHelper.KartaDostupneNaPouzitie = v_planObdobie0 Then
                                        'zrejme nepovinené .. ale nech tu je ..
                                        luHelper.KartaAktualnyStavPouzite += v_planObdobie0
                                        v_planObdobie0 = Decimal.Zero
                                    ElseIf luHelper.KartaDostupneNaPouzitie < v_planObdobie0 Then
                                        v_planObdobie0 -= luHelper.KartaDostupneNaPouzitie
                                        luHelper.KartaAktualnyStavPouzite += luHelper.KartaDostupneNaPouzitie
                                    End If
                                    ' Adds minutes for whatever quantity the stock did not cover,
                                    ' which is zero when the stock covered it all.
                                    luHelper.NormoMinutyPlanObdobie0 += v_planObdobie0 * v_vnNormoMinuty
                                Else
                                    luHelper.NormoMinutyPlanObdobie0 += v_planObdobie0 * v_vnNormoMinuty
                                End If
                            Else
                                luHelper.NormoMinutyPlanObdobie0 += v_planObdobie0 * v_vnNormoMinuty
                            End If

                            'na strane (1) ak je dostupné do potreby na použitie, tak započítaj
                            If luHelper.KartaDostupneNaPouzitie > Decimal.Zero Then
                                ' Availability is read again for period 1, so its value after the
                                ' period-0 consumption decides how much of this period is covered.
                                If v_planObdobie1 > Decimal.Zero Then
                                    If luHelper.KartaDostupneNaPouzitie > v_planObdobie1 Then
                                        luHelper.KartaAktualnyStavPouzite += v_planObdobie1
                                        v_planObdobie1 = Decimal.Zero
                                    ElseIf luHelper.KartaDostupneNaPouzitie = v_planObdobie1 Then
                                        'zrejme nepovinené .. ale nech tu je ..
                                        luHelper.KartaAktualnyStavPouzite += v_planObdobie1
                                        v_planObdobie1 = Decimal.Zero
                                    ElseIf luHelper.KartaDostupneNaPouzitie < v_planObdobie1 Then
                                        v_planObdobie1 -= luHelper.KartaDostupneNaPouzitie
                                        luHelper.KartaAktualnyStavPouzite += luHelper.KartaDostupneNaPouzitie
                                    End If
                                    luHelper.NormoMinutyPlanObdobie1 += v_planObdobie1 * v_vnNormoMinuty
                                Else
                                    luHelper.NormoMinutyPlanObdobie1 += v_planObdobie1 * v_vnNormoMinuty
                                End If
                            Else
                                luHelper.NormoMinutyPlanObdobie1 += v_planObdobie1 * v_vnNormoMinuty
                            End If
                            'na strane (2) ak je dostupné do potreby na použitie, tak započítaj
                            If luHelper.KartaDostupneNaPouzitie > Decimal.Zero Then
                                ' Period 2 follows the same covering rule, using the availability
                                ' left after periods 0 and 1.
                                If v_planObdobie2 > Decimal.Zero Then
                                    If luHelper.KartaDostupneNaPouzitie > v_planObdobie2 Then
                                        luHelper.KartaAktualnyStavPouzite += v_planObdobie2
                                        v_planObdobie2 = Decimal.Zero
                                    ElseIf luHelper.KartaDostupneNaPouzitie = v_planObdobie2 Then
                                        'zrejme nepovinené .. ale nech tu je ..
                                        luHelper.KartaAktualnyStavPouzite += v_planObdobie2
                                        v_planObdobie2 = Decimal.Zero
                                    ElseIf luHelper.KartaDostupneNaPouzitie < v_planObdobie2 Then
                                        v_planObdobie2 -= luHelper.KartaDostupneNaPouzitie
                                        luHelper.KartaAktualnyStavPouzite += luHelper.KartaDostupneNaPouzitie
                                    End If
                                    luHelper.NormoMinutyPlanObdobie2 += v_planObdobie2 * v_vnNormoMinuty
                                Else
                                    luHelper.NormoMinutyPlanObdobie2 += v_planObdobie2 * v_vnNormoMinuty
                                End If
                            Else
                                luHelper.NormoMinutyPlanObdobie2 += v_planObdobie2 * v_vnNormoMinuty
                            End If
                        Else
                            'tu sa každopádne zráta
                            luHelper.NormoMinutyPlanObdobie0 += v_planObdobie0 * v_vnNormoMinuty
                            ' With no availability, all three periods are charged in full at plan
                            ' quantity × NormoMinuty.
                            luHelper.NormoMinutyPlanObdobie1 += v_planObdobie1 * v_vnNormoMinuty
                            luHelper.NormoMinutyPlanObdobie2 += v_planObdobie2 * v_vnNormoMinuty
                        End If

                    Next
                Next

                ' The progress bar is closed only on normal completion; an exception thrown inside
                ' the loop leaves this line unreached.
                AplikaciaWin.ProgressBarClose()

                ' The non-loading collection gets a single report object carrying all aggregated
                ' items.
                Dim lroColTlacak As New XPCollectionSunDisplay(Uow, GetType(tTlacakPlanovaneKapacityVyrobnychOperacii), False)
                luTlacak.Polozky.AddRange(luPolozky)
                lroColTlacak.Add(luTlacak)
                Return lroColTlacak
            Case Else
                ' Other nodes get an empty collection of the same type, so MainCollection is never
                ' Nothing.
                Return New XPCollectionSunDisplay(Uow, GetType(tTlacakPlanovaneKapacityVyrobnychOperacii), False)
        End Select

    End Function
    Private Function DajParameterVyber() As ePlanVyber
        ' An empty combo raises an exception whose message is prefixed with
        ' GlobalDataError.VlastneErrory.ZobrazPozorNamiestoErrorASchovajStacktrace.
        If IsNothing(BImageComboBoxEditVyberPlan.EditValue) Then Throw New Exception(GlobalDataError.VlastneErrory.ZobrazPozorNamiestoErrorASchovajStacktrace & "Parameter tlače spôsob výberu musí byť zvolený")
        Return CType(BImageComboBoxEditVyberPlan.EditValue, ePlanVyber)
    End Function
    Private Function DajParameterKuTovaromTahatAutomatickyAjPolotovary() As Boolean
        ' When checked, the chosen rows are widened to full product and semi-product families
        ' before sorting.
        Return BCheckEditKuTovaromTahatAutomatickyAjPolotovary.Checked
    End Function
    Private Function DajParameterPoPolozkach() As Boolean
        ' Copied into the report's ZobrazitPoPolozkach flag once the first row is processed.
        Return BCheckEditPoPolozkach.Checked
    End Function

End Class
End Namespace
