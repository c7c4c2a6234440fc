' Shows a periodically refreshed grid of box-scan summary rows for the department that owns a
' given workplace. The constructor resolves the workplace by its Oid, takes its department, uses
' the department code as the layout key and builds the calculation object from it. On Load the
' grid is styled, bound to the calculation result and a refresh timer is started. Each tick
' rebinds the data, and RowCellStyle colours the summary rows by their type.
Imports System.ComponentModel
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Fenrevel
Public Class BjPrehladOddelenieKrabice

	Private Class clsStav
		Public Dobre As Integer
		Public Zle As Integer

		Public Prestoj As Decimal

		Public Uptime As Integer
	End Class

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

	''' <summary>
	''' Set only at the end of the first Load, so the first binding skips BestFit and only later
	''' refreshes refit the model column.
	''' </summary>
	Private UzBolLoad As Boolean

	Private ReadOnly Vypocet As BjScanPrehladOddelenieKrabice
	Private ReadOnly Uow As UnitOfWorkEcoSun

	Private ReadOnly Oddelenie As tStupenPravo

	Public Sub New()
		MyBase.New
		InitializeComponent
	End Sub

	Public Sub New(pAWE As AplikaciaWinEcoSun, pPracoviskoOid As Guid)
		MyBase.New(pAWE)
		InitializeComponent
		Me.Uow = New UnitOfWorkEcoSun(ADE)
		' A missing workplace or one without a department leaves Oddelenie as Nothing, and the
		' constructor then returns before Vypocet is created.
		Oddelenie = Uow.FindObjectByOid(Of tBjPracovisko)(pPracoviskoOid, False)?.Oddelenie
		If Oddelenie Is Nothing Then Return
		TypLayout = $"{Oddelenie.Kod}"
		Me.Vypocet = New BjScanPrehladOddelenieKrabice(Me.Oddelenie)
	End Sub

	''' <summary>
	''' When no department was resolved, this only appends a note to the caption and leaves the grid
	''' unstyled.
	''' </summary>
	Private Sub InicializaciaDesign()
		If Oddelenie Is Nothing Then
			Me.Text = $"{Me.Text} - Chybne definovaný stroj"
			Return
		End If
		Me.GridViewDesign(Me.BGridViewData)
		ucBjScanGrid.NastavKrabicovyView(BGridViewData, False)

		Me.Text = $"{Me.Text} - {Oddelenie.Nazov} ({Oddelenie.Kod})"

	End Sub


	Private Sub GridViewDesign(pView As bGridView)
		pView.FocusRectStyle = DrawFocusRectStyle.None
		pView.OptionsView.ColumnAutoWidth = True
		pView.OptionsView.ShowIndicator = False
		pView.OptionsBehavior.AllowIncrementalSearch = False
		pView.OptionsSelection.UseIndicatorForSelection = False
		pView.OptionsSelection.EnableAppearanceFocusedCell = False
		pView.OptionsSelection.EnableAppearanceFocusedRow = False

		For Each bgridColumn As GridColumn In pView.Columns
			bgridColumn.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
			bgridColumn.AppearanceHeader.Options.UseTextOptions = True
			bgridColumn.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
			bgridColumn.AppearanceCell.Options.UseTextOptions = True
		Next
	End Sub

	Private Sub InicializaciaData()
		Me.Vypocitaj
	End Sub


	Private Sub Vypocitaj()
		BGridControlData.DataSource = Vypocet.VratVysledok
		If UzBolLoad Then GridColumnModel.BestFit
	End Sub

	Private Sub BjPrehladOddelenieKrabice_Load(sender As Object, e As EventArgs) Handles MyBase.Load
		If Systemove.IsDesignMode Then Return
		Me.InicializaciaDesign
		' Checked again because InicializaciaDesign returns silently, and without this check
		' Vypocitaj would run with Vypocet still Nothing.
		If Oddelenie Is Nothing Then Return
		Me.InicializaciaData
		BTimerRefresh.Start()
		UzBolLoad = True

	End Sub

	Private Sub BjPrehladOddelenieKrabice_Closing(sender As Object, e As CancelEventArgs) Handles MyBase.Closing
		BTimerRefresh.Stop
	End Sub

	Private Sub BTimerRefresh_Tick(sender As Object, e As EventArgs) Handles BTimerRefresh.Tick
		' Stopping the timer while recomputing keeps ticks from piling up when a calculation takes
		' longer than the interval.
		BTimerRefresh.Stop()
		Me.Vypocitaj
		BTimerRefresh.Start()
	End Sub

	Private Sub BGridViewData_RowCellStyle(sender As Object, e As RowCellStyleEventArgs) Handles BGridViewData.RowCellStyle
		' Box rows keep the default look, orders turn yellow, models turn green and other types
		' are left uncoloured.
		If TypeOf BGridViewData.GetRow(e.RowHandle) Is BjKrabiceRiadok Then Return

		Dim wTypRiadok As tBjScanSumarnyView = TryCast(BGridViewData.GetRow(e.RowHandle), tBjScanSumarnyView)
		If wTypRiadok Is Nothing Then Return
		Select Case wTypRiadok.Typ
			Case tBjScanSumarnyView.eTypRiadku.Objednavka
				e.Appearance.BackColor = Color.Yellow
			Case tBjScanSumarnyView.eTypRiadku.Model
				e.Appearance.BackColor = Color.SpringGreen
		End Select
	End Sub

End Class
End Namespace
