' Shows a summary grid for the department that owns a given workplace, and refreshes it on a
' timer. The constructor finds the department through its own unit of work and builds the scan
' calculator. Load then styles the grid, fills it once and starts the timer. Each tick recomputes
' the data source until the form closes. If no department is found, only the caption changes and
' no data is loaded.
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Base
Imports System
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.Utils
Imports DevExpress.XtraGrid.Columns
Imports ObneDor.Fw.Win
Imports System.ComponentModel

Namespace EcoSun.Win.Fenrevel

Public Class BjPrehladOddelenie
    ''' <summary>
    ''' Set only after the first fill at load, so column best-fit runs on timer refreshes but not on
    ''' the initial fill.
    ''' </summary>
    Private UzBolLoad As Boolean
    Private ReadOnly Vypocet As BjScanPrehladOddelenie
    Private ReadOnly Uow As UnitOfWorkEcoSun
    Private ReadOnly Oddelenie As tStupenPravo

    Private ReadOnly Property AWE As AplikaciaWinEcoSun
        Get
            Return CType(AplikaciaWin, AplikaciaWinEcoSun)
        End Get
    End Property

    Private ReadOnly Property ADE As AplikaciaDataEcosun
        Get
            Return AWE.AplikaciaDataEcoSun
        End Get
    End Property

    Public Sub New()
        ' Toto volanie je požadované dizajnérske prostredie.
        InitializeComponent()
    End Sub

    Public Sub New(ByVal pAWE As AplikaciaWinEcoSun, ByVal pPracoviskoOid As Guid)
        MyBase.New(pAWE)
        Me.InitializeComponent()
        Uow = New UnitOfWorkEcoSun(ADE)
        ' The null-conditional leaves Oddelenie as Nothing when no workplace matches the Oid. The
        ' constructor then stops and Vypocet stays unset, which Load checks before any data call.
        Oddelenie = Uow.FindObjectByOid(Of tBjPracovisko)(pPracoviskoOid, False)?.Oddelenie
        If Oddelenie Is Nothing Then Exit Sub
        ' The layout type is keyed by the department code, so each department gets its own value.
        TypLayout = $"{Oddelenie.Kod}"
        Vypocet = New BjScanPrehladOddelenie(Oddelenie)
    End Sub

    Private Sub InicializaciaDesign()
        If Oddelenie Is Nothing Then
            Text = $"{Text} - Chybne definovaný stroj"
            Exit Sub
        End If
        GridViewDesign(BGridViewData)
        Text = $"{Text} - {Oddelenie.Nazov} ({Oddelenie.Kod})"
    End Sub

    Private Sub GridViewDesign(ByVal pView As bGridView)
        pView.FocusRectStyle = DrawFocusRectStyle.None
        pView.OptionsView.ColumnAutoWidth = True
        pView.OptionsView.ShowIndicator = False
        pView.OptionsBehavior.AllowIncrementalSearch = False
        pView.OptionsSelection.UseIndicatorForSelection = False
        pView.OptionsSelection.EnableAppearanceFocusedCell = False
        pView.OptionsSelection.EnableAppearanceFocusedRow = False
        ' Only columns that exist at this point get centered, because this runs before the data
        ' source is assigned.
        For Each GC As GridColumn In pView.Columns
            GC.AppearanceHeader.TextOptions.HAlignment = HorzAlignment.Center
            GC.AppearanceHeader.Options.UseTextOptions = True
            GC.AppearanceCell.TextOptions.HAlignment = HorzAlignment.Center
            GC.AppearanceCell.Options.UseTextOptions = True
        Next
    End Sub

    Private Sub InicializaciaData()
        Vypocitaj()
    End Sub

    Private Sub Vypocitaj()
        BGridControlData.DataSource = Vypocet.VratVysledok()
        If UzBolLoad Then
            GridColumnModel.BestFit()
        End If
    End Sub

    Private Class clsStav
        Public Dobre As Integer
        Public Zle As Integer
        Public Prestoj As Decimal
        Public Uptime As Integer
    End Class

    Private Sub BjPrehladOddelenie_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        If Systemove.IsDesignMode Then Exit Sub
        InicializaciaDesign()

        ' Vypocet is unset whenever Oddelenie is Nothing, so both data loading and the timer must
        ' be skipped here.
        If Oddelenie Is Nothing Then Exit Sub
        InicializaciaData()
        BTimerRefresh.Start()
        UzBolLoad = True
    End Sub

    Private Sub BjPrehladOddelenie_Closing(sender As Object, e As CancelEventArgs) Handles Me.Closing
        BTimerRefresh.Stop()
    End Sub

    Private Sub BTimerRefresh_Tick(sender As Object, e As EventArgs) Handles BTimerRefresh.Tick
        ' Stopping the timer during the recompute keeps ticks from queuing behind a slow
        ' calculation. The interval restarts only after the grid is refilled.
        BTimerRefresh.Stop()
        Vypocitaj()
        BTimerRefresh.Start()
    End Sub

    ''' <summary>
    ''' On data rows only the six metric columns turn yellow, while pareto-omitted rows are green in
    ''' every cell. Other row types and rows that are not summary views keep the default look.
    ''' </summary>
    Private Sub BGridViewData_RowCellStyle(sender As Object, e As RowCellStyleEventArgs) Handles BGridViewData.RowCellStyle
        Dim Riadok As tBjScanSumarnyView = TryCast(BGridViewData.GetRow(e.RowHandle), tBjScanSumarnyView)
        If Riadok Is Nothing Then Exit Sub
        Select Case Riadok.Typ
            Case tBjScanSumarnyView.eTypRiadku.Data
                If e.Column.FieldName.IsInList("Good", "NG", "DefectRate", "Uptime", "LossTime", "Efficiency") Then
                    e.Appearance.BackColor = Color.Yellow
                End If
            Case tBjScanSumarnyView.eTypRiadku.ParetoOmitnute
                e.Appearance.BackColor = Color.SpringGreen
        End Select
    End Sub

End Class
End Namespace
