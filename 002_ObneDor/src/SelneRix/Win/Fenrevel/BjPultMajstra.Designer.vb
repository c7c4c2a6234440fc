Namespace SelneRix.Win.Fenrevel
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class BjPultMajstra
    Inherits ObneDor.Fw.Win.bXtraForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        components = New System.ComponentModel.Container
        Dim GridViewMoveHistory1 As ObneDor.Fw.Win.GridViewMoveHistory = New ObneDor.Fw.Win.GridViewMoveHistory
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(BjPultMajstra))
        Me.BLayoutControlMain = New ObneDor.Fw.Win.bLayoutControl
        Me.UPanelGridbjVysledkyPlanu = New ObneDor.EcoSun.Win.Fenrevel.uPanelGridbjVysledkyVyroby
        Me.BSimpleButtonVyroba = New ObneDor.Fw.Win.bSimpleButton
        Me.BSimpleButtonUlozit = New ObneDor.Fw.Win.bSimpleButton
        Me.BGridControlData = New ObneDor.Fw.Win.bGridControl
        Me.BGridViewData = New ObneDor.Fw.Win.bGridView
        Me.GridColumnShift = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumnMch = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumnModel = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumnCode = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumnGood = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumnGoodKorekcia = New DevExpress.XtraGrid.Columns.GridColumn
        Me.RepositoryItemCalcEditGoodKorekcia = New DevExpress.XtraEditors.Repository.RepositoryItemCalcEdit
        Me.GridColumnGoodCelkom = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumnNG = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumnNGKorekcia = New DevExpress.XtraGrid.Columns.GridColumn
        Me.RepositoryItemCalcEditNGKorekcia = New DevExpress.XtraEditors.Repository.RepositoryItemCalcEdit
        Me.GridColumnNGCelkom = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumnDefectRate = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumnUptime = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumnLossTime = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumnLossTimeKorekcia = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumnLossTimeCelkom = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumnEfficiency = New DevExpress.XtraGrid.Columns.GridColumn
        Me.BLookUpEditPracovisko = New ObneDor.Fw.Win.bLookUpEdit
        Me.BImageComboBoxEditSmena = New ObneDor.Fw.Win.bImageComboBoxEdit
        Me.BDateEditDatum = New ObneDor.Fw.Win.bDateEdit
        Me.Root = New ObneDor.Fw.Win.bLayoutControlGroup
        Me.BLayoutControlItemDatum = New ObneDor.Fw.Win.bLayoutControlItem
        Me.BLayoutControlItemSmena = New ObneDor.Fw.Win.bLayoutControlItem
        Me.EmptySpaceItem2 = New DevExpress.XtraLayout.EmptySpaceItem
        Me.BLayoutControlItemPracovisko = New ObneDor.Fw.Win.bLayoutControlItem
        Me.EmptySpaceItem3 = New DevExpress.XtraLayout.EmptySpaceItem
        Me.EmptySpaceItem1 = New DevExpress.XtraLayout.EmptySpaceItem
        Me.BLayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem
        Me.EmptySpaceItem5 = New DevExpress.XtraLayout.EmptySpaceItem
        Me.BLayoutControlItemUlozit = New ObneDor.Fw.Win.bLayoutControlItem
        Me.BLayoutControlItemVyroba = New ObneDor.Fw.Win.bLayoutControlItem
        Me.SplitterItem1 = New DevExpress.XtraLayout.SplitterItem
        Me.BLayoutControlItem3 = New ObneDor.Fw.Win.bLayoutControlItem
        Me.BSimpleButtonObnovit = New ObneDor.Fw.Win.bSimpleButton
        Me.BLayoutControlItemObnovit = New ObneDor.Fw.Win.bLayoutControlItem
        CType(Me.BLayoutControlMain, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControlMain.SuspendLayout()
        CType(Me.BGridControlData, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BGridViewData, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemCalcEditGoodKorekcia, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemCalcEditNGKorekcia, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditPracovisko.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BImageComboBoxEditSmena.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditDatum.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditDatum.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Root, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemDatum, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemSmena, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemPracovisko, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemUlozit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemVyroba, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SplitterItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemObnovit, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BLayoutControlMain
        '
        Me.BLayoutControlMain.Controls.Add(Me.BSimpleButtonObnovit)
        Me.BLayoutControlMain.Controls.Add(Me.UPanelGridbjVysledkyPlanu)
        Me.BLayoutControlMain.Controls.Add(Me.BSimpleButtonVyroba)
        Me.BLayoutControlMain.Controls.Add(Me.BSimpleButtonUlozit)
        Me.BLayoutControlMain.Controls.Add(Me.BGridControlData)
        Me.BLayoutControlMain.Controls.Add(Me.BLookUpEditPracovisko)
        Me.BLayoutControlMain.Controls.Add(Me.BImageComboBoxEditSmena)
        Me.BLayoutControlMain.Controls.Add(Me.BDateEditDatum)
        Me.BLayoutControlMain.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BLayoutControlMain.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlMain.Name = "BLayoutControlMain"
        Me.BLayoutControlMain.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Nullable(Of System.Drawing.Rectangle)(New System.Drawing.Rectangle(1270, 189, 650, 400))
        Me.BLayoutControlMain.Root = Me.Root
        Me.BLayoutControlMain.Size = New System.Drawing.Size(928, 450)
        Me.BLayoutControlMain.TabIndex = 0
        Me.BLayoutControlMain.Text = "BLayoutControl1"
        '
        'UPanelGridbjVysledkyPlanu
        '
        Me.UPanelGridbjVysledkyPlanu.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.UPanelGridbjVysledkyPlanu.BarBackgroundColor = System.Drawing.Color.Transparent
        Me.UPanelGridbjVysledkyPlanu.ChangeColumnsDict = Nothing
        Me.UPanelGridbjVysledkyPlanu.DataObjectType = Nothing
        Me.UPanelGridbjVysledkyPlanu.DataSource = Nothing
        Me.UPanelGridbjVysledkyPlanu.DataTypeCollection = Nothing
        Me.UPanelGridbjVysledkyPlanu.DC_Postfix = ""
        Me.UPanelGridbjVysledkyPlanu.ExportImport = False
        Me.UPanelGridbjVysledkyPlanu.filteringUIContext = Nothing
        Me.UPanelGridbjVysledkyPlanu.FormatColumnsDict = Nothing
        Me.UPanelGridbjVysledkyPlanu.GridID = Nothing
        Me.UPanelGridbjVysledkyPlanu.GridStatusBar = ObneDor.Fw.Win.Moznosti.Zobrazit
        Me.UPanelGridbjVysledkyPlanu.IsLinqDatasource = False
        Me.UPanelGridbjVysledkyPlanu.jePrezeraciMod = False
        Me.UPanelGridbjVysledkyPlanu.KontrolovatChybneSumare = False
        Me.UPanelGridbjVysledkyPlanu.LinqIFSource = Nothing
        Me.UPanelGridbjVysledkyPlanu.Location = New System.Drawing.Point(12, 242)
        Me.UPanelGridbjVysledkyPlanu.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.UPanelGridbjVysledkyPlanu.MaSumary = False
        Me.UPanelGridbjVysledkyPlanu.NahradnyTypPreTlacak = Nothing
        Me.UPanelGridbjVysledkyPlanu.Name = "UPanelGridbjVysledkyPlanu"
        Me.UPanelGridbjVysledkyPlanu.NazovPracovnehoPrvku = Nothing
        Me.UPanelGridbjVysledkyPlanu.NechcemNacitavatPohlady = False
        Me.UPanelGridbjVysledkyPlanu.NechcemSpravuFiltrov = False
        Me.UPanelGridbjVysledkyPlanu.NedavatMesiacDoTextu = False
        Me.UPanelGridbjVysledkyPlanu.NotSaveRestore = False
        Me.UPanelGridbjVysledkyPlanu.oAplikaciaData = Nothing
        Me.UPanelGridbjVysledkyPlanu.oAplikaciaWin = Nothing
        Me.UPanelGridbjVysledkyPlanu.ObdobiePanelu = Nothing
        Me.UPanelGridbjVysledkyPlanu.Oid = ""
        Me.UPanelGridbjVysledkyPlanu.oStlpceHelper = Nothing
        Me.UPanelGridbjVysledkyPlanu.ParentPanel = Nothing
        Me.UPanelGridbjVysledkyPlanu.PivotForm = Nothing
        Me.UPanelGridbjVysledkyPlanu.PomObjectType = Nothing
        Me.UPanelGridbjVysledkyPlanu.PovolDragDropNaPaneli = False
        Me.UPanelGridbjVysledkyPlanu.PriamaTlac = False
        Me.UPanelGridbjVysledkyPlanu.QuickSearchEnabled = False
        Me.UPanelGridbjVysledkyPlanu.RiadkovaEditacia = False
        Me.UPanelGridbjVysledkyPlanu.RokVisible = False
        Me.UPanelGridbjVysledkyPlanu.SchovavatTooBar = False
        Me.UPanelGridbjVysledkyPlanu.SchovavatZalozku = False
        Me.UPanelGridbjVysledkyPlanu.Size = New System.Drawing.Size(904, 170)
        Me.UPanelGridbjVysledkyPlanu.SpravcaRozlozeni = Nothing
        Me.UPanelGridbjVysledkyPlanu.StlpcePostFix = Nothing
        Me.UPanelGridbjVysledkyPlanu.StlpcePostFixPivot = Nothing
        Me.UPanelGridbjVysledkyPlanu.TabIndex = 11
        Me.UPanelGridbjVysledkyPlanu.Uow = Nothing
        Me.UPanelGridbjVysledkyPlanu.UseQuickSearch = True
        Me.UPanelGridbjVysledkyPlanu.ZakazKopia = False
        Me.UPanelGridbjVysledkyPlanu.ZobrazitBarNadpis = True
        '
        'BSimpleButtonVyroba
        '
        Me.BSimpleButtonVyroba.EnterIndex = 0
        Me.BSimpleButtonVyroba.EnterMoveNextControl = False
        Me.BSimpleButtonVyroba.EnterStop = False
        Me.BSimpleButtonVyroba.ImageOptions.Image = CType(resources.GetObject("BSimpleButtonVyroba.ImageOptions.Image"), System.Drawing.Image)
        Me.BSimpleButtonVyroba.Location = New System.Drawing.Point(693, 416)
        Me.BSimpleButtonVyroba.Name = "BSimpleButtonVyroba"
        Me.BSimpleButtonVyroba.PaintDisabledAsEnabled = False
        Me.BSimpleButtonVyroba.Size = New System.Drawing.Size(223, 22)
        Me.BSimpleButtonVyroba.StyleController = Me.BLayoutControlMain
        Me.BSimpleButtonVyroba.TabIndex = 9
        Me.BSimpleButtonVyroba.Text = "Uložiť do výsledkov výroby"
        '
        'BSimpleButtonUlozit
        '
        Me.BSimpleButtonUlozit.EnterIndex = 0
        Me.BSimpleButtonUlozit.EnterMoveNextControl = False
        Me.BSimpleButtonUlozit.EnterStop = False
        Me.BSimpleButtonUlozit.ImageOptions.Image = CType(resources.GetObject("BSimpleButtonUlozit.ImageOptions.Image"), System.Drawing.Image)
        Me.BSimpleButtonUlozit.Location = New System.Drawing.Point(466, 416)
        Me.BSimpleButtonUlozit.Name = "BSimpleButtonUlozit"
        Me.BSimpleButtonUlozit.PaintDisabledAsEnabled = False
        Me.BSimpleButtonUlozit.Size = New System.Drawing.Size(223, 22)
        Me.BSimpleButtonUlozit.StyleController = Me.BLayoutControlMain
        Me.BSimpleButtonUlozit.TabIndex = 8
        Me.BSimpleButtonUlozit.Text = "Uložiť"
        '
        'BGridControlData
        '
        Me.BGridControlData.Location = New System.Drawing.Point(12, 46)
        Me.BGridControlData.MainView = Me.BGridViewData
        Me.BGridControlData.Name = "BGridControlData"
        Me.BGridControlData.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemCalcEditGoodKorekcia, Me.RepositoryItemCalcEditNGKorekcia})
        Me.BGridControlData.ShowOnlyPredefinedDetails = True
        Me.BGridControlData.Size = New System.Drawing.Size(904, 182)
        Me.BGridControlData.TabIndex = 7
        Me.BGridControlData.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.BGridViewData})
        '
        'BGridViewData
        '
        Me.BGridViewData.Appearance.EvenRow.Options.UseBackColor = True
        Me.BGridViewData.CallingControl = Nothing
        Me.BGridViewData.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumnShift, Me.GridColumnMch, Me.GridColumnModel, Me.GridColumnCode, Me.GridColumnGood, Me.GridColumnGoodKorekcia, Me.GridColumnGoodCelkom, Me.GridColumnNG, Me.GridColumnNGKorekcia, Me.GridColumnNGCelkom, Me.GridColumnDefectRate, Me.GridColumnUptime, Me.GridColumnLossTime, Me.GridColumnLossTimeKorekcia, Me.GridColumnLossTimeCelkom, Me.GridColumnEfficiency})
        Me.BGridViewData.GridControl = Me.BGridControlData
        Me.BGridViewData.MoveHistory = GridViewMoveHistory1
        Me.BGridViewData.Name = "BGridViewData"
        Me.BGridViewData.Nastavovac = False
        Me.BGridViewData.OptionsBehavior.AllowIncrementalSearch = True
        Me.BGridViewData.OptionsBehavior.Editable = False
        Me.BGridViewData.OptionsDetail.DetailMode = DevExpress.XtraGrid.Views.Grid.DetailMode.Embedded
        Me.BGridViewData.OptionsFilter.AllowAutoFilterConditionChange = DevExpress.Utils.DefaultBoolean.[True]
        Me.BGridViewData.OptionsFilter.ColumnFilterPopupMode = DevExpress.XtraGrid.Columns.ColumnFilterPopupMode.Excel
        Me.BGridViewData.OptionsMenu.ShowConditionalFormattingItem = True
        Me.BGridViewData.OptionsSelection.MultiSelect = True
        Me.BGridViewData.OptionsView.EnableAppearanceEvenRow = True
        Me.BGridViewData.OptionsView.ShowFooter = True
        Me.BGridViewData.OptionsView.ShowGroupPanel = False
        Me.BGridViewData.OptionsView.ShowHorizontalLines = DevExpress.Utils.DefaultBoolean.[False]
        Me.BGridViewData.OptionsView.ShowVerticalLines = DevExpress.Utils.DefaultBoolean.[False]
        Me.BGridViewData.VirtualMasterDetailMode = ObneDor.Fw.Win.VirtualMasterDetailMode.None
        '
        'GridColumnShift
        '
        Me.GridColumnShift.Caption = "Smena"
        Me.GridColumnShift.FieldName = "Smena"
        Me.GridColumnShift.Name = "GridColumnShift"
        Me.GridColumnShift.OptionsColumn.AllowEdit = False
        Me.GridColumnShift.OptionsColumn.ReadOnly = True
        Me.GridColumnShift.Visible = True
        Me.GridColumnShift.VisibleIndex = 0
        '
        'GridColumnMch
        '
        Me.GridColumnMch.Caption = "Mch"
        Me.GridColumnMch.FieldName = "Mch"
        Me.GridColumnMch.Name = "GridColumnMch"
        Me.GridColumnMch.OptionsColumn.AllowEdit = False
        Me.GridColumnMch.OptionsColumn.ReadOnly = True
        Me.GridColumnMch.Visible = True
        Me.GridColumnMch.VisibleIndex = 1
        '
        'GridColumnModel
        '
        Me.GridColumnModel.Caption = "Model"
        Me.GridColumnModel.FieldName = "Model"
        Me.GridColumnModel.Name = "GridColumnModel"
        Me.GridColumnModel.OptionsColumn.AllowEdit = False
        Me.GridColumnModel.OptionsColumn.ReadOnly = True
        Me.GridColumnModel.Visible = True
        Me.GridColumnModel.VisibleIndex = 2
        '
        'GridColumnCode
        '
        Me.GridColumnCode.Caption = "Code"
        Me.GridColumnCode.FieldName = "Code"
        Me.GridColumnCode.Name = "GridColumnCode"
        Me.GridColumnCode.OptionsColumn.AllowEdit = False
        Me.GridColumnCode.OptionsColumn.ReadOnly = True
        Me.GridColumnCode.Visible = True
        Me.GridColumnCode.VisibleIndex = 3
        '
        'GridColumnGood
        '
        Me.GridColumnGood.Caption = "Good"
        Me.GridColumnGood.FieldName = "Good"
        Me.GridColumnGood.Name = "GridColumnGood"
        Me.GridColumnGood.OptionsColumn.AllowEdit = False
        Me.GridColumnGood.OptionsColumn.ReadOnly = True
        Me.GridColumnGood.Visible = True
        Me.GridColumnGood.VisibleIndex = 4
        '
        'GridColumnGoodKorekcia
        '
        Me.GridColumnGoodKorekcia.Caption = "Good, korekcia"
        Me.GridColumnGoodKorekcia.ColumnEdit = Me.RepositoryItemCalcEditGoodKorekcia
        Me.GridColumnGoodKorekcia.FieldName = "GoodKorekcia"
        Me.GridColumnGoodKorekcia.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.GridColumnGoodKorekcia.Name = "GridColumnGoodKorekcia"
        Me.GridColumnGoodKorekcia.OptionsColumn.AllowEdit = False
        Me.GridColumnGoodKorekcia.OptionsColumn.ReadOnly = True
        Me.GridColumnGoodKorekcia.Visible = True
        Me.GridColumnGoodKorekcia.VisibleIndex = 5
        '
        'RepositoryItemCalcEditGoodKorekcia
        '
        Me.RepositoryItemCalcEditGoodKorekcia.AutoHeight = False
        Me.RepositoryItemCalcEditGoodKorekcia.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemCalcEditGoodKorekcia.Name = "RepositoryItemCalcEditGoodKorekcia"
        '
        'GridColumnGoodCelkom
        '
        Me.GridColumnGoodCelkom.AppearanceCell.FontStyleDelta = System.Drawing.FontStyle.Bold
        Me.GridColumnGoodCelkom.AppearanceCell.Options.UseFont = True
        Me.GridColumnGoodCelkom.AppearanceHeader.FontStyleDelta = System.Drawing.FontStyle.Bold
        Me.GridColumnGoodCelkom.AppearanceHeader.Options.UseFont = True
        Me.GridColumnGoodCelkom.Caption = "Good, celkom"
        Me.GridColumnGoodCelkom.FieldName = "GoodCelkom"
        Me.GridColumnGoodCelkom.Name = "GridColumnGoodCelkom"
        Me.GridColumnGoodCelkom.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "GoodCelkom", "Dobré={0}")})
        Me.GridColumnGoodCelkom.Visible = True
        Me.GridColumnGoodCelkom.VisibleIndex = 6
        '
        'GridColumnNG
        '
        Me.GridColumnNG.Caption = "NG"
        Me.GridColumnNG.FieldName = "NG"
        Me.GridColumnNG.Name = "GridColumnNG"
        Me.GridColumnNG.OptionsColumn.AllowEdit = False
        Me.GridColumnNG.OptionsColumn.ReadOnly = True
        Me.GridColumnNG.Visible = True
        Me.GridColumnNG.VisibleIndex = 7
        '
        'GridColumnNGKorekcia
        '
        Me.GridColumnNGKorekcia.Caption = "NG, korekcia"
        Me.GridColumnNGKorekcia.ColumnEdit = Me.RepositoryItemCalcEditNGKorekcia
        Me.GridColumnNGKorekcia.FieldName = "NGKorekcia"
        Me.GridColumnNGKorekcia.Name = "GridColumnNGKorekcia"
        Me.GridColumnNGKorekcia.OptionsColumn.AllowEdit = False
        Me.GridColumnNGKorekcia.OptionsColumn.ReadOnly = True
        Me.GridColumnNGKorekcia.Visible = True
        Me.GridColumnNGKorekcia.VisibleIndex = 8
        '
        'RepositoryItemCalcEditNGKorekcia
        '
        Me.RepositoryItemCalcEditNGKorekcia.AutoHeight = False
        Me.RepositoryItemCalcEditNGKorekcia.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemCalcEditNGKorekcia.Name = "RepositoryItemCalcEditNGKorekcia"
        '
        'GridColumnNGCelkom
        '
        Me.GridColumnNGCelkom.AppearanceCell.FontStyleDelta = System.Drawing.FontStyle.Bold
        Me.GridColumnNGCelkom.AppearanceCell.Options.UseFont = True
        Me.GridColumnNGCelkom.AppearanceHeader.FontStyleDelta = System.Drawing.FontStyle.Bold
        Me.GridColumnNGCelkom.AppearanceHeader.Options.UseFont = True
        Me.GridColumnNGCelkom.Caption = "NG, celkom"
        Me.GridColumnNGCelkom.FieldName = "NGCelkom"
        Me.GridColumnNGCelkom.Name = "GridColumnNGCelkom"
        Me.GridColumnNGCelkom.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "NGCelkom", "Zlé={0}")})
        Me.GridColumnNGCelkom.Visible = True
        Me.GridColumnNGCelkom.VisibleIndex = 9
        '
        'GridColumnDefectRate
        '
        Me.GridColumnDefectRate.Caption = "DefectRate"
        Me.GridColumnDefectRate.DisplayFormat.FormatString = "0.00%"
        Me.GridColumnDefectRate.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumnDefectRate.FieldName = "DefectRate"
        Me.GridColumnDefectRate.Name = "GridColumnDefectRate"
        Me.GridColumnDefectRate.OptionsColumn.AllowEdit = False
        Me.GridColumnDefectRate.OptionsColumn.ReadOnly = True
        Me.GridColumnDefectRate.Visible = True
        Me.GridColumnDefectRate.VisibleIndex = 10
        '
        'GridColumnUptime
        '
        Me.GridColumnUptime.Caption = "Uptime"
        Me.GridColumnUptime.FieldName = "Uptime"
        Me.GridColumnUptime.Name = "GridColumnUptime"
        Me.GridColumnUptime.OptionsColumn.AllowEdit = False
        Me.GridColumnUptime.OptionsColumn.ReadOnly = True
        Me.GridColumnUptime.Visible = True
        Me.GridColumnUptime.VisibleIndex = 11
        '
        'GridColumnLossTime
        '
        Me.GridColumnLossTime.Caption = "LossTime"
        Me.GridColumnLossTime.FieldName = "LossTime"
        Me.GridColumnLossTime.Name = "GridColumnLossTime"
        Me.GridColumnLossTime.OptionsColumn.AllowEdit = False
        Me.GridColumnLossTime.OptionsColumn.ReadOnly = True
        Me.GridColumnLossTime.Visible = True
        Me.GridColumnLossTime.VisibleIndex = 12
        '
        'GridColumnLossTimeKorekcia
        '
        Me.GridColumnLossTimeKorekcia.Caption = "LossTime, korekcia"
        Me.GridColumnLossTimeKorekcia.FieldName = "LossTimeKorekcia"
        Me.GridColumnLossTimeKorekcia.Name = "GridColumnLossTimeKorekcia"
        Me.GridColumnLossTimeKorekcia.OptionsColumn.AllowEdit = False
        Me.GridColumnLossTimeKorekcia.OptionsColumn.ReadOnly = True
        Me.GridColumnLossTimeKorekcia.Visible = True
        Me.GridColumnLossTimeKorekcia.VisibleIndex = 13
        '
        'GridColumnLossTimeCelkom
        '
        Me.GridColumnLossTimeCelkom.AppearanceCell.FontStyleDelta = System.Drawing.FontStyle.Bold
        Me.GridColumnLossTimeCelkom.AppearanceCell.Options.UseFont = True
        Me.GridColumnLossTimeCelkom.AppearanceHeader.FontStyleDelta = System.Drawing.FontStyle.Bold
        Me.GridColumnLossTimeCelkom.AppearanceHeader.Options.UseFont = True
        Me.GridColumnLossTimeCelkom.Caption = "LossTime, celkom"
        Me.GridColumnLossTimeCelkom.FieldName = "LossTimeCelkom"
        Me.GridColumnLossTimeCelkom.Name = "GridColumnLossTimeCelkom"
        Me.GridColumnLossTimeCelkom.Visible = True
        Me.GridColumnLossTimeCelkom.VisibleIndex = 14
        '
        'GridColumnEfficiency
        '
        Me.GridColumnEfficiency.Caption = "Efficiency"
        Me.GridColumnEfficiency.DisplayFormat.FormatString = "0.0%"
        Me.GridColumnEfficiency.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumnEfficiency.FieldName = "Efficiency"
        Me.GridColumnEfficiency.Name = "GridColumnEfficiency"
        Me.GridColumnEfficiency.OptionsColumn.AllowEdit = False
        Me.GridColumnEfficiency.OptionsColumn.ReadOnly = True
        Me.GridColumnEfficiency.Visible = True
        Me.GridColumnEfficiency.VisibleIndex = 15
        '
        'BLookUpEditPracovisko
        '
        Me.BLookUpEditPracovisko.DajLenPrezeranie = False
        Me.BLookUpEditPracovisko.EditValueObject = Nothing
        Me.BLookUpEditPracovisko.EnterIndex = 0
        Me.BLookUpEditPracovisko.EnterStop = False
        Me.BLookUpEditPracovisko.HodnotaAutomatickyPamatat = True
        Me.BLookUpEditPracovisko.Location = New System.Drawing.Point(539, 12)
        Me.BLookUpEditPracovisko.Name = "BLookUpEditPracovisko"
        Me.BLookUpEditPracovisko.NoCriteriaAutoHodnota = False
        Me.BLookUpEditPracovisko.NoUpAndDown = True
        Me.BLookUpEditPracovisko.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BLookUpEditPracovisko.Size = New System.Drawing.Size(377, 20)
        Me.BLookUpEditPracovisko.StyleController = Me.BLayoutControlMain
        Me.BLookUpEditPracovisko.TabIndex = 6
        Me.BLookUpEditPracovisko.VypniTriBodkyTlacitka = False
        '
        'BImageComboBoxEditSmena
        '
        Me.BImageComboBoxEditSmena.EnterIndex = 0
        Me.BImageComboBoxEditSmena.EnterStop = False
        Me.BImageComboBoxEditSmena.HodnotaAutomatickyPamatat = True
        Me.BImageComboBoxEditSmena.Location = New System.Drawing.Point(312, 12)
        Me.BImageComboBoxEditSmena.Name = "BImageComboBoxEditSmena"
        Me.BImageComboBoxEditSmena.NoUpAndDown = True
        Me.BImageComboBoxEditSmena.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BImageComboBoxEditSmena.Size = New System.Drawing.Size(150, 20)
        Me.BImageComboBoxEditSmena.StyleController = Me.BLayoutControlMain
        Me.BImageComboBoxEditSmena.TabIndex = 5
        '
        'BDateEditDatum
        '
        Me.BDateEditDatum.EditValue = Nothing
        Me.BDateEditDatum.EnterIndex = 0
        Me.BDateEditDatum.EnterStop = False
        Me.BDateEditDatum.HodnotaAutomatickyPamatat = True
        Me.BDateEditDatum.Location = New System.Drawing.Point(75, 12)
        Me.BDateEditDatum.Name = "BDateEditDatum"
        Me.BDateEditDatum.NoUpAndDown = True
        Me.BDateEditDatum.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BDateEditDatum.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BDateEditDatum.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDateEditDatum.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
        Me.BDateEditDatum.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.BDateEditDatum.Size = New System.Drawing.Size(160, 20)
        Me.BDateEditDatum.StyleController = Me.BLayoutControlMain
        Me.BDateEditDatum.TabIndex = 4
        '
        'Root
        '
        Me.Root.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.Root.GroupBordersVisible = False
        Me.Root.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.BLayoutControlItemDatum, Me.BLayoutControlItemSmena, Me.EmptySpaceItem2, Me.BLayoutControlItemPracovisko, Me.EmptySpaceItem3, Me.EmptySpaceItem1, Me.BLayoutControlItem1, Me.EmptySpaceItem5, Me.BLayoutControlItemUlozit, Me.BLayoutControlItemVyroba, Me.SplitterItem1, Me.BLayoutControlItem3, Me.BLayoutControlItemObnovit})
        Me.Root.Name = "Root"
        Me.Root.Size = New System.Drawing.Size(928, 450)
        Me.Root.TextVisible = False
        '
        'BLayoutControlItemDatum
        '
        Me.BLayoutControlItemDatum.Control = Me.BDateEditDatum
        Me.BLayoutControlItemDatum.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlItemDatum.Name = "BLayoutControlItemDatum"
        Me.BLayoutControlItemDatum.Size = New System.Drawing.Size(227, 24)
        Me.BLayoutControlItemDatum.Text = "Dátum"
        Me.BLayoutControlItemDatum.TextSize = New System.Drawing.Size(51, 13)
        '
        'BLayoutControlItemSmena
        '
        Me.BLayoutControlItemSmena.Control = Me.BImageComboBoxEditSmena
        Me.BLayoutControlItemSmena.Location = New System.Drawing.Point(237, 0)
        Me.BLayoutControlItemSmena.Name = "BLayoutControlItemSmena"
        Me.BLayoutControlItemSmena.Size = New System.Drawing.Size(217, 24)
        Me.BLayoutControlItemSmena.Text = "Smena"
        Me.BLayoutControlItemSmena.TextSize = New System.Drawing.Size(51, 13)
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.AllowHotTrack = False
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(227, 0)
        Me.EmptySpaceItem2.MaxSize = New System.Drawing.Size(10, 0)
        Me.EmptySpaceItem2.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(10, 24)
        Me.EmptySpaceItem2.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
        '
        'BLayoutControlItemPracovisko
        '
        Me.BLayoutControlItemPracovisko.Control = Me.BLookUpEditPracovisko
        Me.BLayoutControlItemPracovisko.Location = New System.Drawing.Point(464, 0)
        Me.BLayoutControlItemPracovisko.Name = "BLayoutControlItemPracovisko"
        Me.BLayoutControlItemPracovisko.Size = New System.Drawing.Size(444, 24)
        Me.BLayoutControlItemPracovisko.Text = "Pracovisko"
        Me.BLayoutControlItemPracovisko.TextSize = New System.Drawing.Size(51, 13)
        '
        'EmptySpaceItem3
        '
        Me.EmptySpaceItem3.AllowHotTrack = False
        Me.EmptySpaceItem3.Location = New System.Drawing.Point(454, 0)
        Me.EmptySpaceItem3.MaxSize = New System.Drawing.Size(10, 0)
        Me.EmptySpaceItem3.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem3.Name = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Size = New System.Drawing.Size(10, 24)
        Me.EmptySpaceItem3.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem3.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(0, 24)
        Me.EmptySpaceItem1.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem1.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(908, 10)
        Me.EmptySpaceItem1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'BLayoutControlItem1
        '
        Me.BLayoutControlItem1.Control = Me.BGridControlData
        Me.BLayoutControlItem1.Location = New System.Drawing.Point(0, 34)
        Me.BLayoutControlItem1.Name = "BLayoutControlItem1"
        Me.BLayoutControlItem1.Size = New System.Drawing.Size(908, 186)
        Me.BLayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem1.TextVisible = False
        '
        'EmptySpaceItem5
        '
        Me.EmptySpaceItem5.AllowHotTrack = False
        Me.EmptySpaceItem5.Location = New System.Drawing.Point(227, 404)
        Me.EmptySpaceItem5.MinSize = New System.Drawing.Size(104, 24)
        Me.EmptySpaceItem5.Name = "EmptySpaceItem5"
        Me.EmptySpaceItem5.Size = New System.Drawing.Size(227, 26)
        Me.EmptySpaceItem5.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem5.TextSize = New System.Drawing.Size(0, 0)
        '
        'BLayoutControlItemUlozit
        '
        Me.BLayoutControlItemUlozit.Control = Me.BSimpleButtonUlozit
        Me.BLayoutControlItemUlozit.Location = New System.Drawing.Point(454, 404)
        Me.BLayoutControlItemUlozit.Name = "BLayoutControlItemUlozit"
        Me.BLayoutControlItemUlozit.Size = New System.Drawing.Size(227, 26)
        Me.BLayoutControlItemUlozit.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItemUlozit.TextVisible = False
        '
        'BLayoutControlItemVyroba
        '
        Me.BLayoutControlItemVyroba.Control = Me.BSimpleButtonVyroba
        Me.BLayoutControlItemVyroba.Location = New System.Drawing.Point(681, 404)
        Me.BLayoutControlItemVyroba.Name = "BLayoutControlItemVyroba"
        Me.BLayoutControlItemVyroba.Size = New System.Drawing.Size(227, 26)
        Me.BLayoutControlItemVyroba.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItemVyroba.TextVisible = False
        '
        'SplitterItem1
        '
        Me.SplitterItem1.AllowHotTrack = True
        Me.SplitterItem1.Location = New System.Drawing.Point(0, 220)
        Me.SplitterItem1.Name = "SplitterItem1"
        Me.SplitterItem1.Size = New System.Drawing.Size(908, 10)
        '
        'BLayoutControlItem3
        '
        Me.BLayoutControlItem3.Control = Me.UPanelGridbjVysledkyPlanu
        Me.BLayoutControlItem3.Location = New System.Drawing.Point(0, 230)
        Me.BLayoutControlItem3.Name = "BLayoutControlItem3"
        Me.BLayoutControlItem3.Size = New System.Drawing.Size(908, 174)
        Me.BLayoutControlItem3.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem3.TextVisible = False
        '
        'BSimpleButtonObnovit
        '
        Me.BSimpleButtonObnovit.EnterIndex = 0
        Me.BSimpleButtonObnovit.EnterMoveNextControl = False
        Me.BSimpleButtonObnovit.EnterStop = False
        Me.BSimpleButtonObnovit.ImageOptions.Image = CType(resources.GetObject("BSimpleButtonObnovit.ImageOptions.Image"), System.Drawing.Image)
        Me.BSimpleButtonObnovit.Location = New System.Drawing.Point(12, 416)
        Me.BSimpleButtonObnovit.Name = "BSimpleButtonObnovit"
        Me.BSimpleButtonObnovit.PaintDisabledAsEnabled = False
        Me.BSimpleButtonObnovit.Size = New System.Drawing.Size(223, 22)
        Me.BSimpleButtonObnovit.StyleController = Me.BLayoutControlMain
        Me.BSimpleButtonObnovit.TabIndex = 12
        Me.BSimpleButtonObnovit.Text = "Obnoviť dáta"
        '
        'BLayoutControlItemObnovit
        '
        Me.BLayoutControlItemObnovit.Control = Me.BSimpleButtonObnovit
        Me.BLayoutControlItemObnovit.Location = New System.Drawing.Point(0, 404)
        Me.BLayoutControlItemObnovit.Name = "BLayoutControlItemObnovit"
        Me.BLayoutControlItemObnovit.Size = New System.Drawing.Size(227, 26)
        Me.BLayoutControlItemObnovit.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItemObnovit.TextVisible = False
        '
        'BjPultMajstra
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(928, 450)
        Me.Controls.Add(Me.BLayoutControlMain)
        Me.Name = "BjPultMajstra"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "Pult majstra"
        CType(Me.BLayoutControlMain, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControlMain.ResumeLayout(False)
        CType(Me.BGridControlData, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BGridViewData, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemCalcEditGoodKorekcia, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemCalcEditNGKorekcia, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditPracovisko.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BImageComboBoxEditSmena.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditDatum.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditDatum.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Root, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemDatum, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemSmena, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemPracovisko, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemUlozit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemVyroba, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SplitterItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemObnovit, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents BLayoutControlMain As ObneDor.Fw.Win.bLayoutControl
    Friend WithEvents Root As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents BImageComboBoxEditSmena As ObneDor.Fw.Win.bImageComboBoxEdit
    Friend WithEvents BDateEditDatum As ObneDor.Fw.Win.bDateEdit
    Friend WithEvents BLayoutControlItemDatum As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItemSmena As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BGridControlData As ObneDor.Fw.Win.bGridControl
    Friend WithEvents BGridViewData As ObneDor.Fw.Win.bGridView
    Friend WithEvents BLookUpEditPracovisko As ObneDor.Fw.Win.bLookUpEdit
    Friend WithEvents EmptySpaceItem2 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BLayoutControlItemPracovisko As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem3 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem1 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BLayoutControlItem1 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents GridColumnMch As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumnModel As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumnCode As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumnGood As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumnGoodKorekcia As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumnGoodCelkom As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumnNG As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumnNGKorekcia As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumnNGCelkom As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumnDefectRate As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumnUptime As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumnLossTime As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumnEfficiency As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RepositoryItemCalcEditGoodKorekcia As DevExpress.XtraEditors.Repository.RepositoryItemCalcEdit
    Friend WithEvents RepositoryItemCalcEditNGKorekcia As DevExpress.XtraEditors.Repository.RepositoryItemCalcEdit
    Friend WithEvents BSimpleButtonUlozit As ObneDor.Fw.Win.bSimpleButton
    Friend WithEvents EmptySpaceItem5 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BLayoutControlItemUlozit As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BSimpleButtonVyroba As ObneDor.Fw.Win.bSimpleButton
    Friend WithEvents BLayoutControlItemVyroba As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents GridColumnShift As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumnLossTimeKorekcia As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumnLossTimeCelkom As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents SplitterItem1 As DevExpress.XtraLayout.SplitterItem
    Friend WithEvents UPanelGridbjVysledkyPlanu As uPanelGridbjVysledkyVyroby
    Friend WithEvents BLayoutControlItem3 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BSimpleButtonObnovit As ObneDor.Fw.Win.bSimpleButton
    Friend WithEvents BLayoutControlItemObnovit As ObneDor.Fw.Win.bLayoutControlItem
End Class
End Namespace
