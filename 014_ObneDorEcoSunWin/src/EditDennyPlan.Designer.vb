Imports ObneDor.EcoSun.Data
Imports System.ComponentModel
Imports ObneDor.Fw.Win

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class EditDennyPlan
    Inherits _frmEditDetail

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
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
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EditDennyPlan))
        Dim GridViewMoveHistory1 As ObneDor.Fw.Win.GridViewMoveHistory = New ObneDor.Fw.Win.GridViewMoveHistory()
        Me.BLayoutControlMain = New ObneDor.Fw.Win.bLayoutControl()
        Me.BLabelControlDispozicia = New ObneDor.Fw.Win.bLabelControl()
        Me.UPanelGridDennyPlanPolUlohy = New ObneDor.EcoSun.Win.uPanelGridDennyPlanPol()
        Me.BGridControlVytazenie = New ObneDor.Fw.Win.bGridControl()
        Me.BGridViewVytazenie = New ObneDor.Fw.Win.bGridView()
        Me.GridColumnText = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumnHodiny = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.BCheckedComboBoxEditPracovniciCN = New ObneDor.Fw.Win.bCheckedComboBoxEdit()
        Me.BCheckedComboBoxEditPracovniciPN = New ObneDor.Fw.Win.bCheckedComboBoxEdit()
        Me.BCheckedComboBoxEditPracovniciDV = New ObneDor.Fw.Win.bCheckedComboBoxEdit()
        Me.BLookUpEditHS = New ObneDor.Fw.Win.bLookUpEdit()
        Me.BDateEditDatum = New ObneDor.Fw.Win.bDateEdit()
        Me.Root = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.BLayoutControlItemDatum = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemPracovniciDV = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemPracovniciCN = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemHS = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem2 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem3 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.SimpleLabelItemPracovnici = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.BLayoutControlItemVytazenie = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.SplitterItem1 = New DevExpress.XtraLayout.SplitterItem()
        Me.BLayoutControlItemUlohy = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemPracovniciPN = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem4 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.SimpleLabelItemPracovniciDispozicia = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.SplitterItem2 = New DevExpress.XtraLayout.SplitterItem()
        Me.BLayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlMain, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControlMain.SuspendLayout()
        CType(Me.BGridControlVytazenie, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BGridViewVytazenie, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckedComboBoxEditPracovniciCN.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckedComboBoxEditPracovniciPN.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckedComboBoxEditPracovniciDV.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditHS.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditDatum.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditDatum.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Root, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemDatum, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemPracovniciDV, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemPracovniciCN, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemHS, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItemPracovnici, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemVytazenie, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SplitterItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemUlohy, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemPracovniciPN, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItemPracovniciDispozicia, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SplitterItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BarButtonItemNovy
        '
        Me.BarButtonItemNovy.ImageOptions.Image = CType(resources.GetObject("BarButtonItemNovy.ImageOptions.Image"), System.Drawing.Image)
        '
        'BarButtonItemUlozZavri
        '
        Me.BarButtonItemUlozZavri.ImageOptions.Image = CType(resources.GetObject("BarButtonItemUlozZavri.ImageOptions.Image"), System.Drawing.Image)
        '
        'UcStyriEditTlacitka1
        '
        Me.UcStyriEditTlacitka1.Location = New System.Drawing.Point(0, 604)
        Me.UcStyriEditTlacitka1.Size = New System.Drawing.Size(983, 44)
        '
        'BarButtonItemStromObjektu
        '
        Me.BarButtonItemStromObjektu.ImageOptions.Image = CType(resources.GetObject("BarButtonItemStromObjektu.ImageOptions.Image"), System.Drawing.Image)
        '
        'BarHlavny
        '
        Me.BarHlavny.OptionsBar.AllowQuickCustomization = False
        Me.BarHlavny.OptionsBar.DisableClose = True
        Me.BarHlavny.OptionsBar.DisableCustomization = True
        Me.BarHlavny.OptionsBar.DrawDragBorder = False
        Me.BarHlavny.OptionsBar.UseWholeRow = True
        '
        'BarButtonItemTlacUni
        '
        Me.BarButtonItemTlacUni.ImageOptions.Image = CType(resources.GetObject("BarButtonItemTlacUni.ImageOptions.Image"), System.Drawing.Image)
        '
        'BarSubItemFnc
        '
        Me.BarSubItemFnc.ImageOptions.Image = CType(resources.GetObject("BarSubItemFnc.ImageOptions.Image"), System.Drawing.Image)
        '
        'BarStaticItemNadpis
        '
        Me.BarStaticItemNadpis.ItemAppearance.Normal.FontSizeDelta = 2
        Me.BarStaticItemNadpis.ItemAppearance.Normal.FontStyleDelta = System.Drawing.FontStyle.Bold
        Me.BarStaticItemNadpis.ItemAppearance.Normal.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.BarStaticItemNadpis.ItemAppearance.Normal.Options.UseFont = True
        Me.BarStaticItemNadpis.ItemAppearance.Normal.Options.UseForeColor = True
        '
        'BarButtonItemUloz
        '
        Me.BarButtonItemUloz.ImageOptions.Image = CType(resources.GetObject("BarButtonItemUloz.ImageOptions.Image"), System.Drawing.Image)
        '
        'BLayoutControlMain
        '
        Me.BLayoutControlMain.Controls.Add(Me.BLabelControlDispozicia)
        Me.BLayoutControlMain.Controls.Add(Me.UPanelGridDennyPlanPolUlohy)
        Me.BLayoutControlMain.Controls.Add(Me.BGridControlVytazenie)
        Me.BLayoutControlMain.Controls.Add(Me.BCheckedComboBoxEditPracovniciCN)
        Me.BLayoutControlMain.Controls.Add(Me.BCheckedComboBoxEditPracovniciPN)
        Me.BLayoutControlMain.Controls.Add(Me.BCheckedComboBoxEditPracovniciDV)
        Me.BLayoutControlMain.Controls.Add(Me.BLookUpEditHS)
        Me.BLayoutControlMain.Controls.Add(Me.BDateEditDatum)
        Me.BLayoutControlMain.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BLayoutControlMain.LayoutVersion = "2"
        Me.BLayoutControlMain.Location = New System.Drawing.Point(0, 31)
        Me.BLayoutControlMain.Name = "BLayoutControlMain"
        Me.BLayoutControlMain.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(1181, 203, 650, 400)
        Me.BLayoutControlMain.Root = Me.Root
        Me.BLayoutControlMain.Size = New System.Drawing.Size(983, 573)
        Me.BLayoutControlMain.TabIndex = 9
        Me.BLayoutControlMain.Text = "BLayoutControl1"
        '
        'BLabelControlDispozicia
        '
        Me.BLabelControlDispozicia.AllowHtmlString = True
        Me.BLabelControlDispozicia.Appearance.BackColor = System.Drawing.Color.White
        Me.BLabelControlDispozicia.Appearance.Options.UseBackColor = True
        Me.BLabelControlDispozicia.Appearance.Options.UseTextOptions = True
        Me.BLabelControlDispozicia.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.BLabelControlDispozicia.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.BLabelControlDispozicia.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.HotFlat
        Me.BLabelControlDispozicia.FontAutoSize = False
        Me.BLabelControlDispozicia.Location = New System.Drawing.Point(12, 162)
        Me.BLabelControlDispozicia.Name = "BLabelControlDispozicia"
        Me.BLabelControlDispozicia.Size = New System.Drawing.Size(959, 64)
        Me.BLabelControlDispozicia.StyleController = Me.BLayoutControlMain
        Me.BLabelControlDispozicia.TabIndex = 13
        Me.BLabelControlDispozicia.Text = "..."
        '
        'UPanelGridDennyPlanPolUlohy
        '
        Me.UPanelGridDennyPlanPolUlohy.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.UPanelGridDennyPlanPolUlohy.BarBackgroundColor = System.Drawing.Color.Transparent
        Me.UPanelGridDennyPlanPolUlohy.ChangeColumnsDict = Nothing
        Me.UPanelGridDennyPlanPolUlohy.DataObjectType = Nothing
        Me.UPanelGridDennyPlanPolUlohy.DataSource = Nothing
        Me.UPanelGridDennyPlanPolUlohy.DataTypeCollection = Nothing
        Me.UPanelGridDennyPlanPolUlohy.DC_Postfix = ""
        Me.UPanelGridDennyPlanPolUlohy.filteringUIContext = Nothing
        Me.UPanelGridDennyPlanPolUlohy.FormatColumnsDict = Nothing
        Me.UPanelGridDennyPlanPolUlohy.GridID = Nothing
        Me.UPanelGridDennyPlanPolUlohy.GridStatusBar = ObneDor.Fw.Win.GridStatusItem.AiSpan
        Me.UPanelGridDennyPlanPolUlohy.IsLinqDatasource = False
        Me.UPanelGridDennyPlanPolUlohy.jePrezeraciMod = False
        Me.UPanelGridDennyPlanPolUlohy.LinqIFSource = Nothing
        Me.UPanelGridDennyPlanPolUlohy.Location = New System.Drawing.Point(12, 253)
        Me.UPanelGridDennyPlanPolUlohy.MaSumary = False
        Me.UPanelGridDennyPlanPolUlohy.NahradnyTypPreTlacak = Nothing
        Me.UPanelGridDennyPlanPolUlohy.Name = "UPanelGridDennyPlanPolUlohy"
        Me.UPanelGridDennyPlanPolUlohy.NazovPracovnehoPrvku = Nothing
        Me.UPanelGridDennyPlanPolUlohy.NechcemNacitavatPohlady = False
        Me.UPanelGridDennyPlanPolUlohy.NechcemSpravuFiltrov = False
        Me.UPanelGridDennyPlanPolUlohy.NedavatMesiacDoTextu = False
        Me.UPanelGridDennyPlanPolUlohy.NotSaveRestore = False
        Me.UPanelGridDennyPlanPolUlohy.oAplikaciaData = Nothing
        Me.UPanelGridDennyPlanPolUlohy.oAplikaciaWin = Nothing
        Me.UPanelGridDennyPlanPolUlohy.ObdobiePanelu = Nothing
        Me.UPanelGridDennyPlanPolUlohy.Oid = ""
        Me.UPanelGridDennyPlanPolUlohy.oStlpceHelper = Nothing
        Me.UPanelGridDennyPlanPolUlohy.ParentPanel = Nothing
        Me.UPanelGridDennyPlanPolUlohy.PivotForm = Nothing
        Me.UPanelGridDennyPlanPolUlohy.PomObjectType = Nothing
        Me.UPanelGridDennyPlanPolUlohy.PovolDragDropNaPaneli = False
        Me.UPanelGridDennyPlanPolUlohy.PriamaTlac = False
        Me.UPanelGridDennyPlanPolUlohy.QuickSearchEnabled = False
        Me.UPanelGridDennyPlanPolUlohy.RiadkovaEditacia = False
        Me.UPanelGridDennyPlanPolUlohy.RokVisible = False
        Me.UPanelGridDennyPlanPolUlohy.SchovavatTooBar = False
        Me.UPanelGridDennyPlanPolUlohy.SchovavatZalozku = False
        Me.UPanelGridDennyPlanPolUlohy.Size = New System.Drawing.Size(959, 154)
        Me.UPanelGridDennyPlanPolUlohy.SpravcaRozlozeni = Nothing
        Me.UPanelGridDennyPlanPolUlohy.StlpcePostFix = Nothing
        Me.UPanelGridDennyPlanPolUlohy.StlpcePostFixPivot = Nothing
        Me.UPanelGridDennyPlanPolUlohy.TabIndex = 11
        Me.UPanelGridDennyPlanPolUlohy.Uow = Nothing
        Me.UPanelGridDennyPlanPolUlohy.UseQuickSearch = True
        Me.UPanelGridDennyPlanPolUlohy.ZakazKopia = False
        Me.UPanelGridDennyPlanPolUlohy.ZobrazitBarNadpis = True
        '
        'BGridControlVytazenie
        '
        Me.BGridControlVytazenie.Location = New System.Drawing.Point(12, 434)
        Me.BGridControlVytazenie.MainView = Me.BGridViewVytazenie
        Me.BGridControlVytazenie.MenuManager = Me.BarManagerEdit
        Me.BGridControlVytazenie.Name = "BGridControlVytazenie"
        Me.BGridControlVytazenie.ShowOnlyPredefinedDetails = True
        Me.BGridControlVytazenie.Size = New System.Drawing.Size(959, 127)
        Me.BGridControlVytazenie.TabIndex = 10
        Me.BGridControlVytazenie.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.BGridViewVytazenie})
        '
        'BGridViewVytazenie
        '
        Me.BGridViewVytazenie.Appearance.EvenRow.Options.UseBackColor = True
        Me.BGridViewVytazenie.CallingControl = Nothing
        Me.BGridViewVytazenie.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumnText, Me.GridColumnHodiny})
        Me.BGridViewVytazenie.GridControl = Me.BGridControlVytazenie
        Me.BGridViewVytazenie.MoveHistory = GridViewMoveHistory1
        Me.BGridViewVytazenie.Name = "BGridViewVytazenie"
        Me.BGridViewVytazenie.Nastavovac = False
        Me.BGridViewVytazenie.OptionsBehavior.AllowIncrementalSearch = True
        Me.BGridViewVytazenie.OptionsBehavior.Editable = False
        Me.BGridViewVytazenie.OptionsDetail.DetailMode = DevExpress.XtraGrid.Views.Grid.DetailMode.Embedded
        Me.BGridViewVytazenie.OptionsFilter.AllowAutoFilterConditionChange = DevExpress.Utils.DefaultBoolean.[True]
        Me.BGridViewVytazenie.OptionsFilter.ColumnFilterPopupMode = DevExpress.XtraGrid.Columns.ColumnFilterPopupMode.Classic
        Me.BGridViewVytazenie.OptionsMenu.ShowConditionalFormattingItem = True
        Me.BGridViewVytazenie.OptionsSelection.MultiSelect = True
        Me.BGridViewVytazenie.OptionsView.ColumnAutoWidth = False
        Me.BGridViewVytazenie.OptionsView.EnableAppearanceEvenRow = True
        Me.BGridViewVytazenie.OptionsView.ShowGroupPanel = False
        Me.BGridViewVytazenie.OptionsView.ShowHorizontalLines = DevExpress.Utils.DefaultBoolean.[False]
        Me.BGridViewVytazenie.OptionsView.ShowIndicator = False
        Me.BGridViewVytazenie.OptionsView.ShowVerticalLines = DevExpress.Utils.DefaultBoolean.[False]
        Me.BGridViewVytazenie.VirtualMasterDetailMode = ObneDor.Fw.Win.VirtualMasterDetailMode.None
        '
        'GridColumnText
        '
        Me.GridColumnText.Caption = resources.GetString("GridColumnText.Caption")
        Me.GridColumnText.FieldName = "Text"
        Me.GridColumnText.Name = "GridColumnText"
        Me.GridColumnText.Visible = True
        Me.GridColumnText.VisibleIndex = 0
        Me.GridColumnText.Width = 608
        '
        'GridColumnHodiny
        '
        Me.GridColumnHodiny.AppearanceCell.Options.UseTextOptions = True
        Me.GridColumnHodiny.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.GridColumnHodiny.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumnHodiny.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.GridColumnHodiny.Caption = resources.GetString("GridColumnHodiny.Caption")
        Me.GridColumnHodiny.FieldName = "Vysledok"
        Me.GridColumnHodiny.Name = "GridColumnHodiny"
        Me.GridColumnHodiny.Visible = True
        Me.GridColumnHodiny.VisibleIndex = 1
        '
        'BCheckedComboBoxEditPracovniciCN
        '
        Me.BCheckedComboBoxEditPracovniciCN.EnterMoveNextControl = True
        Me.BCheckedComboBoxEditPracovniciCN.HodnotaAutomatickyPamatat = False
        Me.BCheckedComboBoxEditPracovniciCN.Location = New System.Drawing.Point(116, 111)
        Me.BCheckedComboBoxEditPracovniciCN.MenuManager = Me.BarManagerEdit
        Me.BCheckedComboBoxEditPracovniciCN.Name = "BCheckedComboBoxEditPracovniciCN"
        Me.BCheckedComboBoxEditPracovniciCN.NoCriteriaAutoHodnota = False
        Me.BCheckedComboBoxEditPracovniciCN.NoUpAndDown = False
        Me.BCheckedComboBoxEditPracovniciCN.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(248, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(223, Byte), Integer))
        Me.BCheckedComboBoxEditPracovniciCN.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.BCheckedComboBoxEditPracovniciCN.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCheckedComboBoxEditPracovniciCN.Properties.IncrementalSearch = True
        Me.BCheckedComboBoxEditPracovniciCN.Size = New System.Drawing.Size(855, 20)
        Me.BCheckedComboBoxEditPracovniciCN.StyleController = Me.BLayoutControlMain
        Me.BCheckedComboBoxEditPracovniciCN.TabIndex = 8
        '
        'BCheckedComboBoxEditPracovniciPN
        '
        Me.BCheckedComboBoxEditPracovniciPN.EnterMoveNextControl = True
        Me.BCheckedComboBoxEditPracovniciPN.HodnotaAutomatickyPamatat = False
        Me.BCheckedComboBoxEditPracovniciPN.Location = New System.Drawing.Point(116, 87)
        Me.BCheckedComboBoxEditPracovniciPN.MenuManager = Me.BarManagerEdit
        Me.BCheckedComboBoxEditPracovniciPN.Name = "BCheckedComboBoxEditPracovniciPN"
        Me.BCheckedComboBoxEditPracovniciPN.NoCriteriaAutoHodnota = False
        Me.BCheckedComboBoxEditPracovniciPN.NoUpAndDown = False
        Me.BCheckedComboBoxEditPracovniciPN.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(248, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(223, Byte), Integer))
        Me.BCheckedComboBoxEditPracovniciPN.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.BCheckedComboBoxEditPracovniciPN.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCheckedComboBoxEditPracovniciPN.Properties.IncrementalSearch = True
        Me.BCheckedComboBoxEditPracovniciPN.Size = New System.Drawing.Size(855, 20)
        Me.BCheckedComboBoxEditPracovniciPN.StyleController = Me.BLayoutControlMain
        Me.BCheckedComboBoxEditPracovniciPN.TabIndex = 7
        '
        'BCheckedComboBoxEditPracovniciDV
        '
        Me.BCheckedComboBoxEditPracovniciDV.EnterMoveNextControl = True
        Me.BCheckedComboBoxEditPracovniciDV.HodnotaAutomatickyPamatat = False
        Me.BCheckedComboBoxEditPracovniciDV.Location = New System.Drawing.Point(116, 63)
        Me.BCheckedComboBoxEditPracovniciDV.MenuManager = Me.BarManagerEdit
        Me.BCheckedComboBoxEditPracovniciDV.Name = "BCheckedComboBoxEditPracovniciDV"
        Me.BCheckedComboBoxEditPracovniciDV.NoCriteriaAutoHodnota = False
        Me.BCheckedComboBoxEditPracovniciDV.NoUpAndDown = False
        Me.BCheckedComboBoxEditPracovniciDV.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(248, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(223, Byte), Integer))
        Me.BCheckedComboBoxEditPracovniciDV.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.BCheckedComboBoxEditPracovniciDV.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCheckedComboBoxEditPracovniciDV.Properties.IncrementalSearch = True
        Me.BCheckedComboBoxEditPracovniciDV.Size = New System.Drawing.Size(855, 20)
        Me.BCheckedComboBoxEditPracovniciDV.StyleController = Me.BLayoutControlMain
        Me.BCheckedComboBoxEditPracovniciDV.TabIndex = 6
        '
        'BLookUpEditHS
        '
        Me.BLookUpEditHS.DajLenPrezeranie = False
        Me.BLookUpEditHS.EditValueObject = Nothing
        Me.BLookUpEditHS.EnterIndex = 0
        Me.BLookUpEditHS.EnterStop = False
        Me.BLookUpEditHS.HodnotaAutomatickyPamatat = False
        Me.BLookUpEditHS.Location = New System.Drawing.Point(607, 12)
        Me.BLookUpEditHS.MenuManager = Me.BarManagerEdit
        Me.BLookUpEditHS.Name = "BLookUpEditHS"
        Me.BLookUpEditHS.NoCriteriaAutoHodnota = False
        Me.BLookUpEditHS.NoUpAndDown = True
        Me.BLookUpEditHS.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BLookUpEditHS.Size = New System.Drawing.Size(364, 20)
        Me.BLookUpEditHS.StyleController = Me.BLayoutControlMain
        Me.BLookUpEditHS.TabIndex = 5
        Me.BLookUpEditHS.VypniTriBodkyTlacitka = False
        '
        'BDateEditDatum
        '
        Me.BDateEditDatum.EditValue = Nothing
        Me.BDateEditDatum.EnterIndex = 0
        Me.BDateEditDatum.EnterStop = False
        Me.BDateEditDatum.HodnotaAutomatickyPamatat = False
        Me.BDateEditDatum.Location = New System.Drawing.Point(116, 12)
        Me.BDateEditDatum.MenuManager = Me.BarManagerEdit
        Me.BDateEditDatum.Name = "BDateEditDatum"
        Me.BDateEditDatum.NoUpAndDown = True
        Me.BDateEditDatum.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BDateEditDatum.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BDateEditDatum.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDateEditDatum.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.BDateEditDatum.Size = New System.Drawing.Size(373, 20)
        Me.BDateEditDatum.StyleController = Me.BLayoutControlMain
        Me.BDateEditDatum.TabIndex = 4
        '
        'Root
        '
        Me.Root.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.Root.GroupBordersVisible = False
        Me.Root.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.BLayoutControlItemDatum, Me.BLayoutControlItemPracovniciDV, Me.BLayoutControlItemPracovniciCN, Me.BLayoutControlItemHS, Me.EmptySpaceItem2, Me.EmptySpaceItem3, Me.SimpleLabelItemPracovnici, Me.BLayoutControlItemVytazenie, Me.SplitterItem1, Me.BLayoutControlItemUlohy, Me.BLayoutControlItemPracovniciPN, Me.EmptySpaceItem4, Me.SimpleLabelItemPracovniciDispozicia, Me.SplitterItem2, Me.BLayoutControlItem1})
        Me.Root.Name = "Root"
        Me.Root.Size = New System.Drawing.Size(983, 573)
        Me.Root.TextVisible = False
        '
        'BLayoutControlItemDatum
        '
        Me.BLayoutControlItemDatum.Control = Me.BDateEditDatum
        Me.BLayoutControlItemDatum.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlItemDatum.Name = "BLayoutControlItemDatum"
        Me.BLayoutControlItemDatum.Size = New System.Drawing.Size(481, 24)
        Me.BLayoutControlItemDatum.Text = resources.GetString("BLayoutControlItemDatum.Text")
        Me.BLayoutControlItemDatum.TextSize = New System.Drawing.Size(101, 13)
        '
        'BLayoutControlItemPracovniciDV
        '
        Me.BLayoutControlItemPracovniciDV.Control = Me.BCheckedComboBoxEditPracovniciDV
        Me.BLayoutControlItemPracovniciDV.Location = New System.Drawing.Point(0, 51)
        Me.BLayoutControlItemPracovniciDV.Name = "BLayoutControlItemPracovniciDV"
        Me.BLayoutControlItemPracovniciDV.Size = New System.Drawing.Size(963, 24)
        Me.BLayoutControlItemPracovniciDV.Text = resources.GetString("BLayoutControlItemPracovniciDV.Text")
        Me.BLayoutControlItemPracovniciDV.TextSize = New System.Drawing.Size(101, 13)
        '
        'BLayoutControlItemPracovniciCN
        '
        Me.BLayoutControlItemPracovniciCN.Control = Me.BCheckedComboBoxEditPracovniciCN
        Me.BLayoutControlItemPracovniciCN.Location = New System.Drawing.Point(0, 99)
        Me.BLayoutControlItemPracovniciCN.Name = "BLayoutControlItemPracovniciCN"
        Me.BLayoutControlItemPracovniciCN.Size = New System.Drawing.Size(963, 24)
        Me.BLayoutControlItemPracovniciCN.Text = resources.GetString("BLayoutControlItemPracovniciCN.Text")
        Me.BLayoutControlItemPracovniciCN.TextSize = New System.Drawing.Size(101, 13)
        '
        'BLayoutControlItemHS
        '
        Me.BLayoutControlItemHS.Control = Me.BLookUpEditHS
        Me.BLayoutControlItemHS.Location = New System.Drawing.Point(491, 0)
        Me.BLayoutControlItemHS.Name = "BLayoutControlItemHS"
        Me.BLayoutControlItemHS.Size = New System.Drawing.Size(472, 24)
        Me.BLayoutControlItemHS.Text = resources.GetString("BLayoutControlItemHS.Text")
        Me.BLayoutControlItemHS.TextSize = New System.Drawing.Size(101, 13)
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.AllowHotTrack = False
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(0, 24)
        Me.EmptySpaceItem2.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem2.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(963, 10)
        Me.EmptySpaceItem2.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem3
        '
        Me.EmptySpaceItem3.AllowHotTrack = False
        Me.EmptySpaceItem3.Location = New System.Drawing.Point(481, 0)
        Me.EmptySpaceItem3.MaxSize = New System.Drawing.Size(10, 0)
        Me.EmptySpaceItem3.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem3.Name = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Size = New System.Drawing.Size(10, 24)
        Me.EmptySpaceItem3.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem3.TextSize = New System.Drawing.Size(0, 0)
        '
        'SimpleLabelItemPracovnici
        '
        Me.SimpleLabelItemPracovnici.AllowHotTrack = False
        Me.SimpleLabelItemPracovnici.AppearanceItemCaption.FontStyleDelta = System.Drawing.FontStyle.Bold
        Me.SimpleLabelItemPracovnici.AppearanceItemCaption.Options.UseFont = True
        Me.SimpleLabelItemPracovnici.Location = New System.Drawing.Point(0, 34)
        Me.SimpleLabelItemPracovnici.Name = "SimpleLabelItemPracovnici"
        Me.SimpleLabelItemPracovnici.Size = New System.Drawing.Size(963, 17)
        Me.SimpleLabelItemPracovnici.Text = resources.GetString("SimpleLabelItemPracovnici.Text")
        Me.SimpleLabelItemPracovnici.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.SimpleLabelItemPracovnici.TextSize = New System.Drawing.Size(58, 13)
        '
        'BLayoutControlItemVytazenie
        '
        Me.BLayoutControlItemVytazenie.AppearanceItemCaption.FontStyleDelta = System.Drawing.FontStyle.Bold
        Me.BLayoutControlItemVytazenie.AppearanceItemCaption.Options.UseFont = True
        Me.BLayoutControlItemVytazenie.Control = Me.BGridControlVytazenie
        Me.BLayoutControlItemVytazenie.Location = New System.Drawing.Point(0, 404)
        Me.BLayoutControlItemVytazenie.Name = "BLayoutControlItemVytazenie"
        Me.BLayoutControlItemVytazenie.Size = New System.Drawing.Size(963, 149)
        Me.BLayoutControlItemVytazenie.Text = resources.GetString("BLayoutControlItemVytazenie.Text")
        Me.BLayoutControlItemVytazenie.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.BLayoutControlItemVytazenie.TextLocation = DevExpress.Utils.Locations.Top
        Me.BLayoutControlItemVytazenie.TextSize = New System.Drawing.Size(131, 13)
        Me.BLayoutControlItemVytazenie.TextToControlDistance = 5
        '
        'SplitterItem1
        '
        Me.SplitterItem1.AllowHotTrack = True
        Me.SplitterItem1.Location = New System.Drawing.Point(0, 399)
        Me.SplitterItem1.Name = "SplitterItem1"
        Me.SplitterItem1.Size = New System.Drawing.Size(963, 5)
        '
        'BLayoutControlItemUlohy
        '
        Me.BLayoutControlItemUlohy.AppearanceItemCaption.FontStyleDelta = System.Drawing.FontStyle.Bold
        Me.BLayoutControlItemUlohy.AppearanceItemCaption.Options.UseFont = True
        Me.BLayoutControlItemUlohy.Control = Me.UPanelGridDennyPlanPolUlohy
        Me.BLayoutControlItemUlohy.Location = New System.Drawing.Point(0, 223)
        Me.BLayoutControlItemUlohy.Name = "BLayoutControlItemUlohy"
        Me.BLayoutControlItemUlohy.Size = New System.Drawing.Size(963, 176)
        Me.BLayoutControlItemUlohy.Text = resources.GetString("BLayoutControlItemUlohy.Text")
        Me.BLayoutControlItemUlohy.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.BLayoutControlItemUlohy.TextLocation = DevExpress.Utils.Locations.Top
        Me.BLayoutControlItemUlohy.TextSize = New System.Drawing.Size(32, 13)
        Me.BLayoutControlItemUlohy.TextToControlDistance = 5
        '
        'BLayoutControlItemPracovniciPN
        '
        Me.BLayoutControlItemPracovniciPN.Control = Me.BCheckedComboBoxEditPracovniciPN
        Me.BLayoutControlItemPracovniciPN.Location = New System.Drawing.Point(0, 75)
        Me.BLayoutControlItemPracovniciPN.Name = "BLayoutControlItemPracovniciPN"
        Me.BLayoutControlItemPracovniciPN.Size = New System.Drawing.Size(963, 24)
        Me.BLayoutControlItemPracovniciPN.Text = resources.GetString("BLayoutControlItemPracovniciPN.Text")
        Me.BLayoutControlItemPracovniciPN.TextSize = New System.Drawing.Size(101, 13)
        '
        'EmptySpaceItem4
        '
        Me.EmptySpaceItem4.AllowHotTrack = False
        Me.EmptySpaceItem4.Location = New System.Drawing.Point(0, 123)
        Me.EmptySpaceItem4.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem4.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem4.Name = "EmptySpaceItem4"
        Me.EmptySpaceItem4.Size = New System.Drawing.Size(963, 10)
        Me.EmptySpaceItem4.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem4.TextSize = New System.Drawing.Size(0, 0)
        '
        'SimpleLabelItemPracovniciDispozicia
        '
        Me.SimpleLabelItemPracovniciDispozicia.AllowHotTrack = False
        Me.SimpleLabelItemPracovniciDispozicia.AppearanceItemCaption.FontStyleDelta = System.Drawing.FontStyle.Bold
        Me.SimpleLabelItemPracovniciDispozicia.AppearanceItemCaption.Options.UseFont = True
        Me.SimpleLabelItemPracovniciDispozicia.Location = New System.Drawing.Point(0, 133)
        Me.SimpleLabelItemPracovniciDispozicia.Name = "SimpleLabelItemPracovniciDispozicia"
        Me.SimpleLabelItemPracovniciDispozicia.Size = New System.Drawing.Size(963, 17)
        Me.SimpleLabelItemPracovniciDispozicia.Text = resources.GetString("SimpleLabelItemPracovniciDispozicia.Text")
        Me.SimpleLabelItemPracovniciDispozicia.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.SimpleLabelItemPracovniciDispozicia.TextSize = New System.Drawing.Size(122, 13)
        '
        'SplitterItem2
        '
        Me.SplitterItem2.AllowHotTrack = True
        Me.SplitterItem2.Location = New System.Drawing.Point(0, 218)
        Me.SplitterItem2.Name = "SplitterItem2"
        Me.SplitterItem2.Size = New System.Drawing.Size(963, 5)
        '
        'BLayoutControlItem1
        '
        Me.BLayoutControlItem1.Control = Me.BLabelControlDispozicia
        Me.BLayoutControlItem1.Location = New System.Drawing.Point(0, 150)
        Me.BLayoutControlItem1.MinSize = New System.Drawing.Size(14, 17)
        Me.BLayoutControlItem1.Name = "BLayoutControlItem1"
        Me.BLayoutControlItem1.Size = New System.Drawing.Size(963, 68)
        Me.BLayoutControlItem1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.BLayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem1.TextVisible = False
        '
        'EditDennyPlan
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(983, 648)
        Me.Controls.Add(Me.BLayoutControlMain)
        Me.Name = "EditDennyPlan"
        Me.Text = resources.GetString("$this.Text")
        Me.Controls.SetChildIndex(Me.UcStyriEditTlacitka1, 0)
        Me.Controls.SetChildIndex(Me.BLayoutControlMain, 0)
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlMain, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControlMain.ResumeLayout(False)
        CType(Me.BGridControlVytazenie, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BGridViewVytazenie, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckedComboBoxEditPracovniciCN.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckedComboBoxEditPracovniciPN.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckedComboBoxEditPracovniciDV.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditHS.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditDatum.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditDatum.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Root, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemDatum, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemPracovniciDV, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemPracovniciCN, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemHS, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelItemPracovnici, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemVytazenie, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SplitterItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemUlohy, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemPracovniciPN, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelItemPracovniciDispozicia, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SplitterItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents BLayoutControlMain As ObneDor.Fw.Win.bLayoutControl
    Friend WithEvents Root As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents BLookUpEditHS As ObneDor.Fw.Win.bLookUpEdit
    Friend WithEvents BDateEditDatum As ObneDor.Fw.Win.bDateEdit
    Friend WithEvents BLayoutControlItemDatum As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItemHS As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BCheckedComboBoxEditPracovniciCN As ObneDor.Fw.Win.bCheckedComboBoxEdit
    Friend WithEvents BCheckedComboBoxEditPracovniciPN As ObneDor.Fw.Win.bCheckedComboBoxEdit
    Friend WithEvents BCheckedComboBoxEditPracovniciDV As ObneDor.Fw.Win.bCheckedComboBoxEdit
    Friend WithEvents BLayoutControlItemPracovniciDV As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItemPracovniciPN As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItemPracovniciCN As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem2 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem3 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents SimpleLabelItemPracovnici As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents BGridControlVytazenie As ObneDor.Fw.Win.bGridControl
    Friend WithEvents BGridViewVytazenie As ObneDor.Fw.Win.bGridView
    Friend WithEvents BLayoutControlItemVytazenie As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents GridColumnText As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumnHodiny As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents SplitterItem1 As DevExpress.XtraLayout.SplitterItem
    Friend WithEvents UPanelGridDennyPlanPolUlohy As ObneDor.EcoSun.Win.uPanelGridDennyPlanPol
    Friend WithEvents BLayoutControlItemUlohy As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem4 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents SimpleLabelItemPracovniciDispozicia As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents SplitterItem2 As DevExpress.XtraLayout.SplitterItem
    Friend WithEvents BLabelControlDispozicia As ObneDor.Fw.Win.bLabelControl
    Friend WithEvents BLayoutControlItem1 As ObneDor.Fw.Win.bLayoutControlItem
End Class
