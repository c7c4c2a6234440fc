' Builds a print form that produces either an inventory worksheet report or a stock-status report,
' chosen by the parent index of the selected print-tree node. The parameter constructor creates
' its own unit of work, seeded with the current period from ROT. It also keeps the grid card panel
' when the parameter record's panel is one, so that the warehouse chosen on that card can preset
' the warehouse lookup. Tlac validates the editors and runs the base preparation. It then calls
' PripravMainKolekciu to fill the main collection and finally PripravReport for the report named
' after the node.
Imports DevExpress.XtraEditors.DXErrorProvider
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports ObneDor.Fw.Base
Imports ObneDor.EcoSun.Win.Fenrevel
Imports ObneDor.EcoSun.Data
Imports ObneDor.EcoSun.Data.Fenrevel
Namespace EcoSun.Win.Fenrevel
''' <summary>
''' Generický tlačový výstup, do ktorého sa rôznymi spôsobmi vkladajú jednotlivé tlačové zostavy.
''' </summary>
''' <remarks>
''' Pre každú tlačovú zostavu sa na pracovnú plochu vkladá taký parametricky záznam, ktorý umožní vyvolať použivateľský interface
''' pre parametrické určenie rozsahu tlače a nastavenia hodnôt pre tlač.
''' </remarks>
Partial Public Class TlacakInvPodklad : Inherits TlacakEcoSun

    Public Sub New()
        ' Toto volanie je vyžadované dizajnérom.
        InitializeComponent()
        ' Inicializácie sú uvedené po InitializeComponent().
    End Sub

#Region "==================== ZOSTAVENIA TlacakEcoSun ==========================="
    ''' <summary>
    ''' Smerník na celkovú parametricky aktívnu FORM reprezentujúcu vybraný tlačový záznam
    ''' </summary>
    ''' <param name="lParamParEcoSun">Parametricky aktívny záznam pre uskutočnenie tlače</param>
    ''' <param name="lstruTlacakTree">Uzol tlačiarenského stromu, v ktorom je vybraný parametricky aktívny záznam</param>
    ''' <param name="lAplikaciaWinEcoSun">aplikacny kontext</param>
    Public Sub New(ByVal lParamParEcoSun As TlacakParametreEcoSun, ByVal lstruTlacakTree As TlacakForm.TlacakTreeItem, ByVal lAplikaciaWinEcoSun As AplikaciaWinEcoSun)
        MyBase.New(lParamParEcoSun, lstruTlacakTree, lAplikaciaWinEcoSun)
        ' The form works through its own unit of work over the application's data layer.
        Uow = New UnitOfWorkEcoSun(DirectCast(lAplikaciaWinEcoSun, Fw.Win.AplikaciaWin).AplikaciaData)
        ' The parameter object receives the current ROT period together with the value 12.
        CType(Uow, UnitOfWorkSun).ParamObjekt = New ParametreObdobiaPreUow(CType(Uow.AplikaciaDataEcoSun, Fw.Base.AplikaciaBase).ROT.Obdobie, 12)
        ' For any other panel type panelKarta is not assigned here, and NastavSklad then does
        ' nothing.
        If TypeOf lParamParEcoSun.Panel Is uPanelGridKarta Then


            Me.panelKarta = CType(lParamParEcoSun.Panel, uPanelGridKarta)

        End If
        ' Toto volanie je vyžadované dizajnérom.
        InitializeComponent()
        ' Inicializácie sú uvedené po InitializeComponent().
    End Sub


    ''' <summary>
    ''' When checked, the date item is enabled for manual entry. When unchecked, the date is reset
    ''' to the end of the current period and the item is disabled.
    ''' </summary>
    Private Sub BCheckEditDatum_EditValueChanged(sender As Object, e As EventArgs) Handles BCheckEditDatum.EditValueChanged
        If BCheckEditDatum.Checked Then
            BLayoutControlItemDatum.Enabled = True

        Else
            ' This value is overwritten in both branches below.
            VlastnyEditObject.DatumPehladu = Date.Now
            If CType(CType(Uow, UnitOfWorkSun).AplikaciaData, Fw.Base.AplikaciaBase).ROT.AppRok.JeKalendarny Then
                ' For a calendar year this is the first day of the period's month plus one month
                ' minus one day, which is the month's last day. For period 2 that gives the last
                ' day of February, including in leap years.
                Me.BDateEditDatumInv.EditValue = New DateTime(CType(CType(Uow, UnitOfWorkSun).AplikaciaData, Fw.Base.AplikaciaBase).ROT.AppRok.Rok.ToInteger, CType(CType(Uow, UnitOfWorkSun).AplikaciaData, Fw.Base.AplikaciaBase).ROT.Obdobie, 1).AddMonths(1).AddDays(-1)
                VlastnyEditObject.DatumPehladu = New DateTime(CType(CType(Uow, UnitOfWorkSun).AplikaciaData, Fw.Base.AplikaciaBase).ROT.AppRok.Rok.ToInteger, CType(CType(Uow, UnitOfWorkSun).AplikaciaData, Fw.Base.AplikaciaBase).ROT.Obdobie, 1).AddMonths(1).AddDays(-1)
            Else
                Dim rok As AppRok = CType(CType(Uow, UnitOfWorkSun).AplikaciaData, Fw.Base.AplikaciaBase).ROT.AppRok
                Dim obdobie As Integer = CType(CType(Uow, UnitOfWorkSun).AplikaciaData, Fw.Base.AplikaciaBase).ROT.Obdobie
                Dim dat As DateTime

                ' A period outside 1..PocetObdobi is clamped. Zero or less gives the year start; a
                ' value above the count gives the year end. For example, with 12 periods, period
                ' 13 gives RokuKoniec.
                If obdobie < 1 OrElse obdobie > rok.PocetObdobi Then
                    If obdobie <= 0 Then
                        dat = rok.RokuZaciatok.Date
                    Else
                        dat = rok.RokuKoniec.Date
                    End If
                Else
                    dat = rok.KoniecObdobia(obdobie)
                End If

                ' The editor and the edited object receive the same date, so display and data stay
                ' equal.
                Me.BDateEditDatumInv.EditValue = dat
                VlastnyEditObject.DatumPehladu = dat
            End If

            BDateEditDatumInv.Refresh()
            BLayoutControlItemDatum.Enabled = False

        End If
    End Sub
    ''' <summary>
    ''' All rules are critical, so a breach makes ValidateEx fail in Tlac. The radio groups must not
    ''' be blank, and the selling-price combo must not equal 0.
    ''' </summary>
    Private Sub InitValidationRules()
        Dim ConditionRule As New ConditionValidationRule
        ConditionRule.ConditionOperator = ConditionOperator.IsNotBlank
        ConditionRule.ErrorType = ErrorType.Critical
        ConditionRule.ErrorText = "Hodnota musí byť vybraná"
        Me.dxValidationProvider.SetValidationRule(Me.BRadioGroupVyberZGridu1, ConditionRule)
        Me.dxValidationProvider.SetValidationRule(Me.BRadioGroupUsporiadanie, ConditionRule)

        Dim baseValidationRule As New ValidationRuleGuid()
        baseValidationRule.ErrorType = ErrorType.Critical
        baseValidationRule.ErrorText = "Hodnota musí byť vybraná"

        Me.dxValidationProvider.SetValidationRule(Me.BLookUpEditXpcSklad, baseValidationRule)

        Dim ConditionRuleSklady As New ConditionValidationRule
        ConditionRuleSklady.ConditionOperator = ConditionOperator.NotEquals
        ConditionRuleSklady.Value1 = 0
        ConditionRuleSklady.ErrorType = ErrorType.Critical
        ConditionRuleSklady.ErrorText = "Hodnota musí byť vybraná"

        Me.dxValidationProvider.SetValidationRule(Me.BImageComboBoxEditPredajnaCena, ConditionRuleSklady)
    End Sub
    ''' <summary>
    ''' Copies the key of the warehouse chosen on the card into the lookup, but only when it has a
    ''' value and a non-empty Guid. Otherwise the lookup keeps its current value.
    ''' </summary>
    Private Sub NastavSklad(ByVal lPanelKarta As uPanelGridKarta)

        If lPanelKarta IsNot Nothing Then

            If Fw.Data.DataSpolFun.MaHodnotu(lPanelKarta.BarEditItemSklad.EditValue) AndAlso CType(CType(lPanelKarta.BarEditItemSklad.EditValue, Object).Key, Guid) <> Guid.Empty Then
                Me.BLookUpEditXpcSklad.EditValue = CType(lPanelKarta.BarEditItemSklad.EditValue, Object).Key
            Else
            End If
        End If

    End Sub
    Private Sub TlacakInvPrehlad_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Skips data initialization and validation setup when the form is opened in the designer.
        If Not Systemove.IsDesignMode Then
            InitValues()
            InitValidationRules()
        End If
    End Sub
    Public Overrides Sub HodnotyNacitajVsetky()
        MyBase.HodnotyNacitajVsetky()
        ' Runs after the base load, so the card's warehouse replaces any lookup value set there.
        NastavSklad(Me.panelKarta)
    End Sub
    Public Overrides Sub ChcemPridatVlastne()
        ' Only collection-type nodes add an own report. A parent index not listed below adds
        ' nothing.
        If oTlacakTree.TypStav = eTypStav.KuKolekcii Then
            Select Case oTlacakTree.ParentIndex
                Case eTlacNodeOrigPoradie.FENREVEL_InventurnyPodklad
                    MyBase.PridajVlastne(Me.oTlacakTree, "RPT_FENREVEL_InvPodklad")
                Case eTlacNodeOrigPoradie.FENREVEL_StavSkladu
                    MyBase.PridajVlastne(Me.oTlacakTree, "RPT_FENREVEL_StavSkladu")
            End Select
        End If

    End Sub
    Public Overrides Function Tlac(ByVal odkial As eGroupNastavenieTlace, ByVal cotlacim As eTypTlace) As Boolean
        Me.Cursor = Cursors.WaitCursor
        ' The temporary print directory is resolved, and created when missing, before validation.
        Me.tempDirectory = CType(Me.oAplikaciaWin.AplikaciaData, Fw.Base.AplikaciaBase).Cesty.DefaultDir(Cesty.eTypDefault.TlacDocasna, EnumDefDir.Vytvorit)
        If Not (Me.dxValidationProvider.ValidateEx()) Then
            ' The wait cursor is restored before the early return.
            Me.Cursor = Cursors.Default
            Return False
        End If

        ' The report is prepared only when both the base preparation and the main collection
        ' succeed. It uses the same report names as ChcemPridatVlastne.
        If MyBase.Tlac(odkial, cotlacim) Then
            'Spravili sme pripravu tlace vratane naplnania struktur
            If Me.PripravMainKolekciu(odkial) Then

                Select Case oTlacakTree.ParentIndex
                    Case eTlacNodeOrigPoradie.FENREVEL_InventurnyPodklad
                        PripravReport("RPT_FENREVEL_InvPodklad", oTlacakTree.NodeNazov, Nothing, Nothing, oReportParObj, Nothing, False)
                    Case eTlacNodeOrigPoradie.FENREVEL_StavSkladu
                        PripravReport("RPT_FENREVEL_StavSkladu", oTlacakTree.NodeNazov, Nothing, Nothing, oReportParObj, Nothing, False)
                End Select


            End If

        End If
        Me.Cursor = Cursors.Default
        Return True
    End Function
    Public Overrides Function PripravMainKolekciu(ByVal odkial As Integer) As Boolean
        ' With no warehouse selected, no collection is built and no report follows.
        If VlastnyEditObject.Sklad Is Nothing Then Return False

        ' The year check applies only to a manually entered date in a non-calendar year. A date
        ' outside that year shows a warning and stops printing.
        If (BCheckEditDatum.Checked AndAlso Not CType(CType(Uow, UnitOfWorkSun).AplikaciaData, Fw.Base.AplikaciaBase).ROT.AppRok.JeKalendarny AndAlso Not CType(CType(Uow, UnitOfWorkSun).AplikaciaData, Fw.Base.AplikaciaBase).ROT.AppRok.ObsahujeDatum(CDate(BDateEditDatumInv.EditValue))) Then
            Info.Vystraha(String.Format("Dátum inventúry musí patriť do účtovného roka {0}.", CType(CType(Uow, UnitOfWorkSun).AplikaciaData, Fw.Base.AplikaciaBase).ROT.AppRok.Rok))
            Return False
        End If
        Select Case oTlacakTree.ParentIndex
            Case eTlacNodeOrigPoradie.FENREVEL_InventurnyPodklad
                ' For the inventory worksheet, the collection and its type are set by
                ' NastavKolekciuATypInventurnehoPodkladu. The stock-status report uses
                ' tRekapitulaciaHeader items from DajZoznamPreStavSkladu.
                NastavKolekciuATypInventurnehoPodkladu()
            Case eTlacNodeOrigPoradie.FENREVEL_StavSkladu
                TypCollection = GetType(tRekapitulaciaHeader)
                MyBase.MainCollection = DajZoznamPreStavSkladu()
        End Select
        ' The base class finishes preparation with the collection set above.
        Return MyBase.PripravMainKolekciu(odkial)
    End Function

#End Region

End Class
End Namespace
