Namespace EcoSun.Win.Fenrevel
Partial Class EditJednostrannyZapocet
    Inherits ObneDor.Fw.Win._frmEditDetail

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EditJednostrannyZapocet))
        Dim GridViewMoveHistory1 As Fw.Win.GridViewMoveHistory = New Fw.Win.GridViewMoveHistory()
        Dim GridViewMoveHistory2 As Fw.Win.GridViewMoveHistory = New Fw.Win.GridViewMoveHistory()
        Me.BLayoutControlMain = New Fw.Win.bLayoutControl()
        Me.BSimpleButtonVynulovat = New Fw.Win.bSimpleButton()
        Me.BCheckEditAutoVypocet = New Fw.Win.bCheckEdit()
        Me.BDateEditDatum = New Fw.Win.bDateEdit()
        Me.BDateEditDatumSpl = New Fw.Win.bDateEdit()
        Me.BGridControlDO = New Fw.Win.bGridControl()
        Me.BGridViewDO = New Fw.Win.bGridView()
        Me.GridColumnFDCheck = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumnFDTypPolozky = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumnFDVarSymbol = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumnFDDatum = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumnFDDatumSplatnosti = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumnFDPredpis = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumnFDUhrada = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumnFDMaximum = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumnFDZapocet = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.BGridControlFA = New Fw.Win.bGridControl()
        Me.BGridViewFA = New Fw.Win.bGridView()
        Me.GridColumnFVCheck = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumnFVTypPolozky = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumnFVVarSymbol = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumnFVDatum = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumnFVDatumSplatnosti = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumnFVPredpis = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumnFVUhrada = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumnFVMaximum = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumnFVZapocet = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.BCalcEditDO = New Fw.Win.bCalcEdit()
        Me.BCalcEditZapocet = New Fw.Win.bCalcEdit()
        Me.BCalcEditFA = New Fw.Win.bCalcEdit()
        Me.BCalcEditRozdiel = New Fw.Win.bCalcEdit()
        Me.Root = New Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItemSumaRozdiel = New Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemZapocet = New Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemGridFV = New Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemGridFD = New Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem3 = New Fw.Win.bEmptySpaceItem()
        Me.EmptySpaceItem6 = New Fw.Win.bEmptySpaceItem()
        Me.EmptySpaceItem5 = New Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItemDatum = New Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemSumaFA = New Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemSumaDO = New Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem8 = New Fw.Win.bEmptySpaceItem()
        Me.EmptySpaceItem9 = New Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItemDatumSpl = New Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem1 = New Fw.Win.bEmptySpaceItem()
        Me.EmptySpaceItem7 = New Fw.Win.bEmptySpaceItem()
        Me.EmptySpaceItem10 = New Fw.Win.bEmptySpaceItem()
        Me.EmptySpaceItem11 = New Fw.Win.bEmptySpaceItem()
        Me.BLayoutControlItemAutoVypocet = New Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemVynulovat = New Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem2 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem4 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.BarButtonItemVynulovat = New DevExpress.XtraBars.BarButtonItem()
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlMain, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControlMain.SuspendLayout()
        CType(Me.BCheckEditAutoVypocet.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditDatum.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditDatum.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditDatumSpl.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditDatumSpl.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BGridControlDO, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BGridViewDO, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BGridControlFA, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BGridViewFA, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditDO.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditZapocet.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditFA.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditRozdiel.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Root, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemSumaRozdiel, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemZapocet, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemGridFV, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemGridFD, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemDatum, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemSumaFA, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemSumaDO, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemDatumSpl, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemAutoVypocet, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemVynulovat, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).BeginInit()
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
        'BarManagerEdit
        '
        Me.BarManagerEdit.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.BarButtonItemVynulovat})
        Me.BarManagerEdit.MaxItemId = 20
        '
        'UcStyriEditTlacitka1
        '
        Me.UcStyriEditTlacitka1.Location = New System.Drawing.Point(0, 450)
        Me.UcStyriEditTlacitka1.Size = New System.Drawing.Size(1199, 44)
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
        Me.BarSubItemFnc.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemVynulovat)})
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
        Me.BLayoutControlMain.Controls.Add(Me.BSimpleButtonVynulovat)
        Me.BLayoutControlMain.Controls.Add(Me.BCheckEditAutoVypocet)
        Me.BLayoutControlMain.Controls.Add(Me.BDateEditDatum)
        Me.BLayoutControlMain.Controls.Add(Me.BDateEditDatumSpl)
        Me.BLayoutControlMain.Controls.Add(Me.BGridControlDO)
        Me.BLayoutControlMain.Controls.Add(Me.BGridControlFA)
        Me.BLayoutControlMain.Controls.Add(Me.BCalcEditDO)
        Me.BLayoutControlMain.Controls.Add(Me.BCalcEditZapocet)
        Me.BLayoutControlMain.Controls.Add(Me.BCalcEditFA)
        Me.BLayoutControlMain.Controls.Add(Me.BCalcEditRozdiel)
        Me.BLayoutControlMain.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BLayoutControlMain.LayoutVersion = "2"
        Me.BLayoutControlMain.Location = New System.Drawing.Point(0, 24)
        Me.BLayoutControlMain.Name = "BLayoutControlMain"
        Me.BLayoutControlMain.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(1213, 321, 450, 400)
        Me.BLayoutControlMain.Root = Me.Root
        Me.BLayoutControlMain.Size = New System.Drawing.Size(1199, 426)
        Me.BLayoutControlMain.TabIndex = 9
        Me.BLayoutControlMain.Text = "BLayoutControl1"
        '
        'BSimpleButtonVynulovat
        '
        Me.BSimpleButtonVynulovat.EnterIndex = CType(0, Short)
        Me.BSimpleButtonVynulovat.EnterMoveNextControl = False
        Me.BSimpleButtonVynulovat.EnterStop = False
        Me.BSimpleButtonVynulovat.ImageOptions.Image = CType(resources.GetObject("BSimpleButtonVynulovat.ImageOptions.Image"), System.Drawing.Image)
        Me.BSimpleButtonVynulovat.Location = New System.Drawing.Point(12, 392)
        Me.BSimpleButtonVynulovat.Name = "BSimpleButtonVynulovat"
        Me.BSimpleButtonVynulovat.PaintDisabledAsEnabled = False
        Me.BSimpleButtonVynulovat.Size = New System.Drawing.Size(290, 22)
        Me.BSimpleButtonVynulovat.StyleController = Me.BLayoutControlMain
        Me.BSimpleButtonVynulovat.TabIndex = 16
        Me.BSimpleButtonVynulovat.Text = "Vynulovať zadané hodnoty"
        '
        'BCheckEditAutoVypocet
        '
        Me.BCheckEditAutoVypocet.EnterIndex = CType(0, Short)
        Me.BCheckEditAutoVypocet.EnterStop = False
        Me.BCheckEditAutoVypocet.HodnotaAutomatickyPamatat = True
        Me.BCheckEditAutoVypocet.Location = New System.Drawing.Point(12, 368)
        Me.BCheckEditAutoVypocet.MenuManager = Me.BarManagerEdit
        Me.BCheckEditAutoVypocet.Name = "BCheckEditAutoVypocet"
        Me.BCheckEditAutoVypocet.Properties.Caption = "Automaticky prepočítavať druhú stranu"
        Me.BCheckEditAutoVypocet.Size = New System.Drawing.Size(1175, 20)
        Me.BCheckEditAutoVypocet.StyleController = Me.BLayoutControlMain
        Me.BCheckEditAutoVypocet.TabIndex = 15
        '
        'BDateEditDatum
        '
        Me.BDateEditDatum.EditValue = Nothing
        Me.BDateEditDatum.EnterIndex = CType(0, Short)
        Me.BDateEditDatum.EnterStop = False
        Me.BDateEditDatum.HodnotaAutomatickyPamatat = False
        Me.BDateEditDatum.Location = New System.Drawing.Point(118, 12)
        Me.BDateEditDatum.MenuManager = Me.BarManagerEdit
        Me.BDateEditDatum.Name = "BDateEditDatum"
        Me.BDateEditDatum.NoUpAndDown = True
        Me.BDateEditDatum.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BDateEditDatum.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BDateEditDatum.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDateEditDatum.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.BDateEditDatum.Size = New System.Drawing.Size(185, 20)
        Me.BDateEditDatum.StyleController = Me.BLayoutControlMain
        Me.BDateEditDatum.TabIndex = 14
        '
        'BDateEditDatumSpl
        '
        Me.BDateEditDatumSpl.EditValue = Nothing
        Me.BDateEditDatumSpl.EnterIndex = CType(0, Short)
        Me.BDateEditDatumSpl.EnterStop = False
        Me.BDateEditDatumSpl.HodnotaAutomatickyPamatat = False
        Me.BDateEditDatumSpl.Location = New System.Drawing.Point(423, 12)
        Me.BDateEditDatumSpl.MenuManager = Me.BarManagerEdit
        Me.BDateEditDatumSpl.Name = "BDateEditDatumSpl"
        Me.BDateEditDatumSpl.NoUpAndDown = True
        Me.BDateEditDatumSpl.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BDateEditDatumSpl.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BDateEditDatumSpl.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDateEditDatumSpl.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.BDateEditDatumSpl.Size = New System.Drawing.Size(169, 20)
        Me.BDateEditDatumSpl.StyleController = Me.BLayoutControlMain
        Me.BDateEditDatumSpl.TabIndex = 11
        '
        'BGridControlDO
        '
        Me.BGridControlDO.Location = New System.Drawing.Point(606, 68)
        Me.BGridControlDO.MainView = Me.BGridViewDO
        Me.BGridControlDO.MenuManager = Me.BarManagerEdit
        Me.BGridControlDO.Name = "BGridControlDO"
        Me.BGridControlDO.ShowOnlyPredefinedDetails = True
        Me.BGridControlDO.Size = New System.Drawing.Size(581, 272)
        Me.BGridControlDO.TabIndex = 10
        Me.BGridControlDO.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.BGridViewDO})
        '
        'BGridViewDO
        '
        Me.BGridViewDO.Appearance.EvenRow.Options.UseBackColor = True
        Me.BGridViewDO.CallingControl = Nothing
        Me.BGridViewDO.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumnFDCheck, Me.GridColumnFDTypPolozky, Me.GridColumnFDVarSymbol, Me.GridColumnFDDatum, Me.GridColumnFDDatumSplatnosti, Me.GridColumnFDPredpis, Me.GridColumnFDUhrada, Me.GridColumnFDMaximum, Me.GridColumnFDZapocet})
        Me.BGridViewDO.GridControl = Me.BGridControlDO
        Me.BGridViewDO.MoveHistory = GridViewMoveHistory1
        Me.BGridViewDO.Name = "BGridViewDO"
        Me.BGridViewDO.Nastavovac = False
        Me.BGridViewDO.OptionsBehavior.AllowIncrementalSearch = True
        Me.BGridViewDO.OptionsFilter.ColumnFilterPopupMode = DevExpress.XtraGrid.Columns.ColumnFilterPopupMode.Excel
        Me.BGridViewDO.OptionsMenu.ShowConditionalFormattingItem = True
        Me.BGridViewDO.OptionsSelection.MultiSelect = True
        Me.BGridViewDO.OptionsView.ColumnAutoWidth = False
        Me.BGridViewDO.OptionsView.EnableAppearanceEvenRow = True
        Me.BGridViewDO.OptionsView.ShowGroupPanel = False
        Me.BGridViewDO.OptionsView.ShowHorizontalLines = DevExpress.Utils.DefaultBoolean.[False]
        Me.BGridViewDO.OptionsView.ShowVerticalLines = DevExpress.Utils.DefaultBoolean.[False]
        Me.BGridViewDO.VirtualMasterDetailMode = Fw.Win.VirtualMasterDetailMode.[True]
        '
        'GridColumnFDCheck
        '
        Me.GridColumnFDCheck.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumnFDCheck.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumnFDCheck.Caption = "."
        Me.GridColumnFDCheck.FieldName = "Check"
        Me.GridColumnFDCheck.Name = "GridColumnFDCheck"
        Me.GridColumnFDCheck.Visible = True
        Me.GridColumnFDCheck.VisibleIndex = 0
        Me.GridColumnFDCheck.Width = 25
        '
        'GridColumnFDTypPolozky
        '
        Me.GridColumnFDTypPolozky.Caption = "Typ"
        Me.GridColumnFDTypPolozky.FieldName = "TypPolozkyText"
        Me.GridColumnFDTypPolozky.Name = "GridColumnFDTypPolozky"
        Me.GridColumnFDTypPolozky.Visible = True
        Me.GridColumnFDTypPolozky.VisibleIndex = 1
        Me.GridColumnFDTypPolozky.Width = 30
        '
        'GridColumnFDVarSymbol
        '
        Me.GridColumnFDVarSymbol.Caption = "Var. symbol"
        Me.GridColumnFDVarSymbol.FieldName = "Saldo.VarSymbol"
        Me.GridColumnFDVarSymbol.Name = "GridColumnFDVarSymbol"
        Me.GridColumnFDVarSymbol.OptionsColumn.AllowEdit = False
        Me.GridColumnFDVarSymbol.Visible = True
        Me.GridColumnFDVarSymbol.VisibleIndex = 2
        '
        'GridColumnFDDatum
        '
        Me.GridColumnFDDatum.Caption = "Dátum"
        Me.GridColumnFDDatum.DisplayFormat.FormatString = "dd.MM.yyyy"
        Me.GridColumnFDDatum.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.GridColumnFDDatum.FieldName = "Saldo.Datum"
        Me.GridColumnFDDatum.Name = "GridColumnFDDatum"
        Me.GridColumnFDDatum.OptionsColumn.AllowEdit = False
        Me.GridColumnFDDatum.Visible = True
        Me.GridColumnFDDatum.VisibleIndex = 3
        '
        'GridColumnFDDatumSplatnosti
        '
        Me.GridColumnFDDatumSplatnosti.Caption = "Dátum splat."
        Me.GridColumnFDDatumSplatnosti.DisplayFormat.FormatString = "dd.MM.yyyy"
        Me.GridColumnFDDatumSplatnosti.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.GridColumnFDDatumSplatnosti.FieldName = "Saldo.DatumSplatnosti"
        Me.GridColumnFDDatumSplatnosti.Name = "GridColumnFDDatumSplatnosti"
        Me.GridColumnFDDatumSplatnosti.OptionsColumn.AllowEdit = False
        Me.GridColumnFDDatumSplatnosti.Visible = True
        Me.GridColumnFDDatumSplatnosti.VisibleIndex = 4
        '
        'GridColumnFDPredpis
        '
        Me.GridColumnFDPredpis.AppearanceCell.Options.UseTextOptions = True
        Me.GridColumnFDPredpis.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.GridColumnFDPredpis.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumnFDPredpis.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.GridColumnFDPredpis.Caption = "Predpis"
        Me.GridColumnFDPredpis.DisplayFormat.FormatString = "n2"
        Me.GridColumnFDPredpis.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumnFDPredpis.FieldName = "Predpis"
        Me.GridColumnFDPredpis.Name = "GridColumnFDPredpis"
        Me.GridColumnFDPredpis.OptionsColumn.AllowEdit = False
        Me.GridColumnFDPredpis.Visible = True
        Me.GridColumnFDPredpis.VisibleIndex = 5
        '
        'GridColumnFDUhrada
        '
        Me.GridColumnFDUhrada.AppearanceCell.Options.UseTextOptions = True
        Me.GridColumnFDUhrada.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.GridColumnFDUhrada.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumnFDUhrada.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.GridColumnFDUhrada.Caption = "Úhrada"
        Me.GridColumnFDUhrada.DisplayFormat.FormatString = "n2"
        Me.GridColumnFDUhrada.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumnFDUhrada.FieldName = "Uhrada"
        Me.GridColumnFDUhrada.Name = "GridColumnFDUhrada"
        Me.GridColumnFDUhrada.OptionsColumn.AllowEdit = False
        Me.GridColumnFDUhrada.Visible = True
        Me.GridColumnFDUhrada.VisibleIndex = 6
        '
        'GridColumnFDMaximum
        '
        Me.GridColumnFDMaximum.AppearanceCell.Options.UseTextOptions = True
        Me.GridColumnFDMaximum.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.GridColumnFDMaximum.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumnFDMaximum.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.GridColumnFDMaximum.Caption = "Maximum"
        Me.GridColumnFDMaximum.DisplayFormat.FormatString = "n2"
        Me.GridColumnFDMaximum.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumnFDMaximum.FieldName = "Maximum"
        Me.GridColumnFDMaximum.Name = "GridColumnFDMaximum"
        Me.GridColumnFDMaximum.OptionsColumn.AllowEdit = False
        Me.GridColumnFDMaximum.ToolTip = "Maximálna povolená hodnota pre zápočet (vzorec: Predpis - Úhrada - PoslaneZapocet" &
    ")"
        Me.GridColumnFDMaximum.Visible = True
        Me.GridColumnFDMaximum.VisibleIndex = 7
        '
        'GridColumnFDZapocet
        '
        Me.GridColumnFDZapocet.AppearanceCell.Options.UseTextOptions = True
        Me.GridColumnFDZapocet.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.GridColumnFDZapocet.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumnFDZapocet.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.GridColumnFDZapocet.Caption = "Zápočet"
        Me.GridColumnFDZapocet.DisplayFormat.FormatString = "n2"
        Me.GridColumnFDZapocet.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumnFDZapocet.FieldName = "Zapocet"
        Me.GridColumnFDZapocet.Name = "GridColumnFDZapocet"
        Me.GridColumnFDZapocet.Visible = True
        Me.GridColumnFDZapocet.VisibleIndex = 8
        '
        'BGridControlFA
        '
        Me.BGridControlFA.Location = New System.Drawing.Point(12, 68)
        Me.BGridControlFA.MainView = Me.BGridViewFA
        Me.BGridControlFA.MenuManager = Me.BarManagerEdit
        Me.BGridControlFA.Name = "BGridControlFA"
        Me.BGridControlFA.ShowOnlyPredefinedDetails = True
        Me.BGridControlFA.Size = New System.Drawing.Size(580, 272)
        Me.BGridControlFA.TabIndex = 9
        Me.BGridControlFA.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.BGridViewFA})
        '
        'BGridViewFA
        '
        Me.BGridViewFA.Appearance.EvenRow.Options.UseBackColor = True
        Me.BGridViewFA.CallingControl = Nothing
        Me.BGridViewFA.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumnFVCheck, Me.GridColumnFVTypPolozky, Me.GridColumnFVVarSymbol, Me.GridColumnFVDatum, Me.GridColumnFVDatumSplatnosti, Me.GridColumnFVPredpis, Me.GridColumnFVUhrada, Me.GridColumnFVMaximum, Me.GridColumnFVZapocet})
        Me.BGridViewFA.GridControl = Me.BGridControlFA
        Me.BGridViewFA.MoveHistory = GridViewMoveHistory2
        Me.BGridViewFA.Name = "BGridViewFA"
        Me.BGridViewFA.Nastavovac = False
        Me.BGridViewFA.OptionsBehavior.AllowIncrementalSearch = True
        Me.BGridViewFA.OptionsFilter.ColumnFilterPopupMode = DevExpress.XtraGrid.Columns.ColumnFilterPopupMode.Excel
        Me.BGridViewFA.OptionsMenu.ShowConditionalFormattingItem = True
        Me.BGridViewFA.OptionsSelection.MultiSelect = True
        Me.BGridViewFA.OptionsView.ColumnAutoWidth = False
        Me.BGridViewFA.OptionsView.EnableAppearanceEvenRow = True
        Me.BGridViewFA.OptionsView.ShowGroupPanel = False
        Me.BGridViewFA.OptionsView.ShowHorizontalLines = DevExpress.Utils.DefaultBoolean.[False]
        Me.BGridViewFA.OptionsView.ShowVerticalLines = DevExpress.Utils.DefaultBoolean.[False]
        Me.BGridViewFA.VirtualMasterDetailMode = Fw.Win.VirtualMasterDetailMode.[True]
        '
        'GridColumnFVCheck
        '
        Me.GridColumnFVCheck.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumnFVCheck.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumnFVCheck.Caption = "."
        Me.GridColumnFVCheck.FieldName = "Check"
        Me.GridColumnFVCheck.Name = "GridColumnFVCheck"
        Me.GridColumnFVCheck.Visible = True
        Me.GridColumnFVCheck.VisibleIndex = 0
        Me.GridColumnFVCheck.Width = 25
        '
        'GridColumnFVTypPolozky
        '
        Me.GridColumnFVTypPolozky.Caption = "Typ"
        Me.GridColumnFVTypPolozky.FieldName = "TypPolozkyText"
        Me.GridColumnFVTypPolozky.Name = "GridColumnFVTypPolozky"
        Me.GridColumnFVTypPolozky.Visible = True
        Me.GridColumnFVTypPolozky.VisibleIndex = 1
        Me.GridColumnFVTypPolozky.Width = 30
        '
        'GridColumnFVVarSymbol
        '
        Me.GridColumnFVVarSymbol.Caption = "Var. symbol"
        Me.GridColumnFVVarSymbol.FieldName = "Saldo.VarSymbol"
        Me.GridColumnFVVarSymbol.Name = "GridColumnFVVarSymbol"
        Me.GridColumnFVVarSymbol.OptionsColumn.AllowEdit = False
        Me.GridColumnFVVarSymbol.Visible = True
        Me.GridColumnFVVarSymbol.VisibleIndex = 2
        '
        'GridColumnFVDatum
        '
        Me.GridColumnFVDatum.Caption = "Dátum"
        Me.GridColumnFVDatum.DisplayFormat.FormatString = "dd.MM.yyyy"
        Me.GridColumnFVDatum.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.GridColumnFVDatum.FieldName = "Saldo.Datum"
        Me.GridColumnFVDatum.Name = "GridColumnFVDatum"
        Me.GridColumnFVDatum.OptionsColumn.AllowEdit = False
        Me.GridColumnFVDatum.Visible = True
        Me.GridColumnFVDatum.VisibleIndex = 3
        '
        'GridColumnFVDatumSplatnosti
        '
        Me.GridColumnFVDatumSplatnosti.Caption = "Dátum splat."
        Me.GridColumnFVDatumSplatnosti.DisplayFormat.FormatString = "dd.MM.yyyy"
        Me.GridColumnFVDatumSplatnosti.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.GridColumnFVDatumSplatnosti.FieldName = "Saldo.DatumSplatnosti"
        Me.GridColumnFVDatumSplatnosti.Name = "GridColumnFVDatumSplatnosti"
        Me.GridColumnFVDatumSplatnosti.OptionsColumn.AllowEdit = False
        Me.GridColumnFVDatumSplatnosti.Visible = True
        Me.GridColumnFVDatumSplatnosti.VisibleIndex = 4
        '
        'GridColumnFVPredpis
        '
        Me.GridColumnFVPredpis.AppearanceCell.Options.UseTextOptions = True
        Me.GridColumnFVPredpis.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.GridColumnFVPredpis.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumnFVPredpis.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.GridColumnFVPredpis.Caption = "Predpis"
        Me.GridColumnFVPredpis.DisplayFormat.FormatString = "n2"
        Me.GridColumnFVPredpis.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumnFVPredpis.FieldName = "Predpis"
        Me.GridColumnFVPredpis.Name = "GridColumnFVPredpis"
        Me.GridColumnFVPredpis.OptionsColumn.AllowEdit = False
        Me.GridColumnFVPredpis.Visible = True
        Me.GridColumnFVPredpis.VisibleIndex = 5
        '
        'GridColumnFVUhrada
        '
        Me.GridColumnFVUhrada.AppearanceCell.Options.UseTextOptions = True
        Me.GridColumnFVUhrada.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.GridColumnFVUhrada.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumnFVUhrada.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.GridColumnFVUhrada.Caption = "Úhrada"
        Me.GridColumnFVUhrada.DisplayFormat.FormatString = "n2"
        Me.GridColumnFVUhrada.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumnFVUhrada.FieldName = "Uhrada"
        Me.GridColumnFVUhrada.Name = "GridColumnFVUhrada"
        Me.GridColumnFVUhrada.OptionsColumn.AllowEdit = False
        Me.GridColumnFVUhrada.Visible = True
        Me.GridColumnFVUhrada.VisibleIndex = 6
        '
        'GridColumnFVMaximum
        '
        Me.GridColumnFVMaximum.AppearanceCell.Options.UseTextOptions = True
        Me.GridColumnFVMaximum.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.GridColumnFVMaximum.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumnFVMaximum.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.GridColumnFVMaximum.Caption = "Maximum"
        Me.GridColumnFVMaximum.DisplayFormat.FormatString = "n2"
        Me.GridColumnFVMaximum.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumnFVMaximum.FieldName = "Maximum"
        Me.GridColumnFVMaximum.Name = "GridColumnFVMaximum"
        Me.GridColumnFVMaximum.OptionsColumn.AllowEdit = False
        Me.GridColumnFVMaximum.ToolTip = "Maximálna povolená hodnota pre zápočet (vzorec: Predpis - Úhrada - PoslaneZapocet" &
    ")"
        Me.GridColumnFVMaximum.Visible = True
        Me.GridColumnFVMaximum.VisibleIndex = 7
        '
        'GridColumnFVZapocet
        '
        Me.GridColumnFVZapocet.AppearanceCell.Options.UseTextOptions = True
        Me.GridColumnFVZapocet.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.GridColumnFVZapocet.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumnFVZapocet.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.GridColumnFVZapocet.Caption = "Zápočet"
        Me.GridColumnFVZapocet.DisplayFormat.FormatString = "n2"
        Me.GridColumnFVZapocet.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumnFVZapocet.FieldName = "Zapocet"
        Me.GridColumnFVZapocet.Name = "GridColumnFVZapocet"
        Me.GridColumnFVZapocet.Visible = True
        Me.GridColumnFVZapocet.VisibleIndex = 8
        '
        'BCalcEditDO
        '
        Me.BCalcEditDO.EnterIndex = CType(0, Short)
        Me.BCalcEditDO.EnterStop = False
        Me.BCalcEditDO.HodnotaAutomatickyPamatat = False
        Me.BCalcEditDO.Location = New System.Drawing.Point(1068, 344)
        Me.BCalcEditDO.MenuManager = Me.BarManagerEdit
        Me.BCalcEditDO.Name = "BCalcEditDO"
        Me.BCalcEditDO.NemenitDisabledColor = False
        Me.BCalcEditDO.NezobrazovatKalkulacku = True
        Me.BCalcEditDO.NezobrazovatNulu = False
        Me.BCalcEditDO.Properties.Appearance.FontStyleDelta = System.Drawing.FontStyle.Bold
        Me.BCalcEditDO.Properties.Appearance.Options.UseFont = True
        Me.BCalcEditDO.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCalcEditDO.Properties.Mask.EditMask = "n2"
        Me.BCalcEditDO.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.BCalcEditDO.Properties.ReadOnly = True
        Me.BCalcEditDO.Size = New System.Drawing.Size(119, 20)
        Me.BCalcEditDO.StyleController = Me.BLayoutControlMain
        Me.BCalcEditDO.TabIndex = 8
        Me.BCalcEditDO.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditZapocet
        '
        Me.BCalcEditZapocet.EnterIndex = CType(0, Short)
        Me.BCalcEditZapocet.EnterStop = False
        Me.BCalcEditZapocet.HodnotaAutomatickyPamatat = False
        Me.BCalcEditZapocet.Location = New System.Drawing.Point(1019, 12)
        Me.BCalcEditZapocet.MenuManager = Me.BarManagerEdit
        Me.BCalcEditZapocet.Name = "BCalcEditZapocet"
        Me.BCalcEditZapocet.NemenitDisabledColor = False
        Me.BCalcEditZapocet.NezobrazovatKalkulacku = True
        Me.BCalcEditZapocet.NezobrazovatNulu = False
        Me.BCalcEditZapocet.Properties.Appearance.FontStyleDelta = System.Drawing.FontStyle.Bold
        Me.BCalcEditZapocet.Properties.Appearance.Options.UseFont = True
        Me.BCalcEditZapocet.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCalcEditZapocet.Properties.Mask.EditMask = "n2"
        Me.BCalcEditZapocet.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.BCalcEditZapocet.Properties.ReadOnly = True
        Me.BCalcEditZapocet.Size = New System.Drawing.Size(168, 20)
        Me.BCalcEditZapocet.StyleController = Me.BLayoutControlMain
        Me.BCalcEditZapocet.TabIndex = 7
        Me.BCalcEditZapocet.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditFA
        '
        Me.BCalcEditFA.EnterIndex = CType(0, Short)
        Me.BCalcEditFA.EnterStop = False
        Me.BCalcEditFA.HodnotaAutomatickyPamatat = False
        Me.BCalcEditFA.Location = New System.Drawing.Point(471, 344)
        Me.BCalcEditFA.MenuManager = Me.BarManagerEdit
        Me.BCalcEditFA.Name = "BCalcEditFA"
        Me.BCalcEditFA.NemenitDisabledColor = False
        Me.BCalcEditFA.NezobrazovatKalkulacku = True
        Me.BCalcEditFA.NezobrazovatNulu = False
        Me.BCalcEditFA.Properties.Appearance.FontStyleDelta = System.Drawing.FontStyle.Bold
        Me.BCalcEditFA.Properties.Appearance.Options.UseFont = True
        Me.BCalcEditFA.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCalcEditFA.Properties.Mask.EditMask = "n2"
        Me.BCalcEditFA.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.BCalcEditFA.Properties.ReadOnly = True
        Me.BCalcEditFA.Size = New System.Drawing.Size(121, 20)
        Me.BCalcEditFA.StyleController = Me.BLayoutControlMain
        Me.BCalcEditFA.TabIndex = 6
        Me.BCalcEditFA.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditRozdiel
        '
        Me.BCalcEditRozdiel.EnterIndex = CType(0, Short)
        Me.BCalcEditRozdiel.EnterStop = False
        Me.BCalcEditRozdiel.HodnotaAutomatickyPamatat = False
        Me.BCalcEditRozdiel.Location = New System.Drawing.Point(712, 12)
        Me.BCalcEditRozdiel.MenuManager = Me.BarManagerEdit
        Me.BCalcEditRozdiel.Name = "BCalcEditRozdiel"
        Me.BCalcEditRozdiel.NemenitDisabledColor = False
        Me.BCalcEditRozdiel.NezobrazovatKalkulacku = True
        Me.BCalcEditRozdiel.NezobrazovatNulu = False
        Me.BCalcEditRozdiel.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCalcEditRozdiel.Properties.Mask.EditMask = "n2"
        Me.BCalcEditRozdiel.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.BCalcEditRozdiel.Properties.ReadOnly = True
        Me.BCalcEditRozdiel.Size = New System.Drawing.Size(187, 20)
        Me.BCalcEditRozdiel.StyleController = Me.BLayoutControlMain
        Me.BCalcEditRozdiel.TabIndex = 5
        Me.BCalcEditRozdiel.ZobrazovatNulyZaDesCiarkou = False
        '
        'Root
        '
        Me.Root.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.Root.GroupBordersVisible = False
        Me.Root.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItemSumaRozdiel, Me.LayoutControlItemZapocet, Me.LayoutControlItemGridFV, Me.LayoutControlItemGridFD, Me.EmptySpaceItem3, Me.EmptySpaceItem6, Me.EmptySpaceItem5, Me.LayoutControlItemDatum, Me.LayoutControlItemSumaFA, Me.LayoutControlItemSumaDO, Me.EmptySpaceItem8, Me.EmptySpaceItem9, Me.LayoutControlItemDatumSpl, Me.EmptySpaceItem1, Me.EmptySpaceItem7, Me.EmptySpaceItem10, Me.EmptySpaceItem11, Me.BLayoutControlItemAutoVypocet, Me.BLayoutControlItemVynulovat, Me.EmptySpaceItem2, Me.EmptySpaceItem4})
        Me.Root.Name = "Root"
        Me.Root.Size = New System.Drawing.Size(1199, 426)
        Me.Root.TextVisible = False
        '
        'LayoutControlItemSumaRozdiel
        '
        Me.LayoutControlItemSumaRozdiel.Control = Me.BCalcEditRozdiel
        Me.LayoutControlItemSumaRozdiel.Location = New System.Drawing.Point(594, 0)
        Me.LayoutControlItemSumaRozdiel.Name = "LayoutControlItemSumaRozdiel"
        Me.LayoutControlItemSumaRozdiel.Size = New System.Drawing.Size(297, 24)
        Me.LayoutControlItemSumaRozdiel.Text = "Rozdiel"
        Me.LayoutControlItemSumaRozdiel.TextSize = New System.Drawing.Size(94, 13)
        '
        'LayoutControlItemZapocet
        '
        Me.LayoutControlItemZapocet.AppearanceItemCaption.FontStyleDelta = System.Drawing.FontStyle.Bold
        Me.LayoutControlItemZapocet.AppearanceItemCaption.Options.UseFont = True
        Me.LayoutControlItemZapocet.Control = Me.BCalcEditZapocet
        Me.LayoutControlItemZapocet.Location = New System.Drawing.Point(901, 0)
        Me.LayoutControlItemZapocet.Name = "LayoutControlItemZapocet"
        Me.LayoutControlItemZapocet.Size = New System.Drawing.Size(278, 24)
        Me.LayoutControlItemZapocet.Text = "Zápočet"
        Me.LayoutControlItemZapocet.TextSize = New System.Drawing.Size(94, 13)
        '
        'LayoutControlItemGridFV
        '
        Me.LayoutControlItemGridFV.Control = Me.BGridControlFA
        Me.LayoutControlItemGridFV.Location = New System.Drawing.Point(0, 56)
        Me.LayoutControlItemGridFV.Name = "LayoutControlItemGridFV"
        Me.LayoutControlItemGridFV.Size = New System.Drawing.Size(584, 276)
        Me.LayoutControlItemGridFV.Text = "Faktúry vystavené"
        Me.LayoutControlItemGridFV.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItemGridFV.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItemGridFV.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItemGridFV.TextToControlDistance = 0
        Me.LayoutControlItemGridFV.TextVisible = False
        '
        'LayoutControlItemGridFD
        '
        Me.LayoutControlItemGridFD.Control = Me.BGridControlDO
        Me.LayoutControlItemGridFD.Location = New System.Drawing.Point(594, 56)
        Me.LayoutControlItemGridFD.Name = "LayoutControlItemGridFD"
        Me.LayoutControlItemGridFD.Size = New System.Drawing.Size(585, 276)
        Me.LayoutControlItemGridFD.Text = "Faktúry došlé"
        Me.LayoutControlItemGridFD.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItemGridFD.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItemGridFD.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItemGridFD.TextToControlDistance = 0
        Me.LayoutControlItemGridFD.TextVisible = False
        '
        'EmptySpaceItem3
        '
        Me.EmptySpaceItem3.AllowHotTrack = False
        Me.EmptySpaceItem3.Location = New System.Drawing.Point(0, 24)
        Me.EmptySpaceItem3.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem3.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem3.Name = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Size = New System.Drawing.Size(1179, 10)
        Me.EmptySpaceItem3.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem3.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem6
        '
        Me.EmptySpaceItem6.AllowHotTrack = False
        Me.EmptySpaceItem6.AppearanceItemCaption.Options.UseTextOptions = True
        Me.EmptySpaceItem6.AppearanceItemCaption.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.EmptySpaceItem6.Location = New System.Drawing.Point(0, 34)
        Me.EmptySpaceItem6.Name = "EmptySpaceItem6"
        Me.EmptySpaceItem6.Size = New System.Drawing.Size(584, 22)
        Me.EmptySpaceItem6.Text = "Faktúry"
        Me.EmptySpaceItem6.TextSize = New System.Drawing.Size(94, 0)
        Me.EmptySpaceItem6.TextVisible = True
        '
        'EmptySpaceItem5
        '
        Me.EmptySpaceItem5.AllowHotTrack = False
        Me.EmptySpaceItem5.AppearanceItemCaption.Options.UseTextOptions = True
        Me.EmptySpaceItem5.AppearanceItemCaption.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.EmptySpaceItem5.Location = New System.Drawing.Point(594, 34)
        Me.EmptySpaceItem5.Name = "EmptySpaceItem5"
        Me.EmptySpaceItem5.Padding = New DevExpress.XtraLayout.Utils.Padding(15, 2, 2, 2)
        Me.EmptySpaceItem5.Size = New System.Drawing.Size(585, 22)
        Me.EmptySpaceItem5.Text = "Dobropisy / Preuhradené Fa"
        Me.EmptySpaceItem5.TextSize = New System.Drawing.Size(94, 0)
        Me.EmptySpaceItem5.TextVisible = True
        '
        'LayoutControlItemDatum
        '
        Me.LayoutControlItemDatum.Control = Me.BDateEditDatum
        Me.LayoutControlItemDatum.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItemDatum.Name = "LayoutControlItemDatum"
        Me.LayoutControlItemDatum.Size = New System.Drawing.Size(295, 24)
        Me.LayoutControlItemDatum.Text = "Dátum zápočtu"
        Me.LayoutControlItemDatum.TextSize = New System.Drawing.Size(94, 13)
        '
        'LayoutControlItemSumaFA
        '
        Me.LayoutControlItemSumaFA.AppearanceItemCaption.FontStyleDelta = System.Drawing.FontStyle.Bold
        Me.LayoutControlItemSumaFA.AppearanceItemCaption.Options.UseFont = True
        Me.LayoutControlItemSumaFA.Control = Me.BCalcEditFA
        Me.LayoutControlItemSumaFA.Location = New System.Drawing.Point(294, 332)
        Me.LayoutControlItemSumaFA.Name = "LayoutControlItemSumaFA"
        Me.LayoutControlItemSumaFA.Size = New System.Drawing.Size(290, 24)
        Me.LayoutControlItemSumaFA.Text = "Faktúry"
        Me.LayoutControlItemSumaFA.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItemSumaFA.TextSize = New System.Drawing.Size(160, 13)
        Me.LayoutControlItemSumaFA.TextToControlDistance = 5
        '
        'LayoutControlItemSumaDO
        '
        Me.LayoutControlItemSumaDO.AppearanceItemCaption.FontStyleDelta = System.Drawing.FontStyle.Bold
        Me.LayoutControlItemSumaDO.AppearanceItemCaption.Options.UseFont = True
        Me.LayoutControlItemSumaDO.Control = Me.BCalcEditDO
        Me.LayoutControlItemSumaDO.Location = New System.Drawing.Point(891, 332)
        Me.LayoutControlItemSumaDO.Name = "LayoutControlItemSumaDO"
        Me.LayoutControlItemSumaDO.Size = New System.Drawing.Size(288, 24)
        Me.LayoutControlItemSumaDO.Text = "Dobropisy / Preuhradené Fa"
        Me.LayoutControlItemSumaDO.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItemSumaDO.TextSize = New System.Drawing.Size(160, 13)
        Me.LayoutControlItemSumaDO.TextToControlDistance = 5
        '
        'EmptySpaceItem8
        '
        Me.EmptySpaceItem8.AllowHotTrack = False
        Me.EmptySpaceItem8.Location = New System.Drawing.Point(0, 332)
        Me.EmptySpaceItem8.Name = "EmptySpaceItem8"
        Me.EmptySpaceItem8.Size = New System.Drawing.Size(294, 24)
        Me.EmptySpaceItem8.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem9
        '
        Me.EmptySpaceItem9.AllowHotTrack = False
        Me.EmptySpaceItem9.Location = New System.Drawing.Point(594, 332)
        Me.EmptySpaceItem9.Name = "EmptySpaceItem9"
        Me.EmptySpaceItem9.Size = New System.Drawing.Size(297, 24)
        Me.EmptySpaceItem9.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItemDatumSpl
        '
        Me.LayoutControlItemDatumSpl.Control = Me.BDateEditDatumSpl
        Me.LayoutControlItemDatumSpl.Location = New System.Drawing.Point(305, 0)
        Me.LayoutControlItemDatumSpl.Name = "LayoutControlItemDatumSpl"
        Me.LayoutControlItemDatumSpl.Size = New System.Drawing.Size(279, 24)
        Me.LayoutControlItemDatumSpl.Text = "K dátumu splatnosti"
        Me.LayoutControlItemDatumSpl.TextSize = New System.Drawing.Size(94, 13)
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(584, 0)
        Me.EmptySpaceItem1.MaxSize = New System.Drawing.Size(10, 0)
        Me.EmptySpaceItem1.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(10, 24)
        Me.EmptySpaceItem1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem7
        '
        Me.EmptySpaceItem7.AllowHotTrack = False
        Me.EmptySpaceItem7.Location = New System.Drawing.Point(584, 34)
        Me.EmptySpaceItem7.MaxSize = New System.Drawing.Size(10, 0)
        Me.EmptySpaceItem7.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem7.Name = "EmptySpaceItem7"
        Me.EmptySpaceItem7.Size = New System.Drawing.Size(10, 322)
        Me.EmptySpaceItem7.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem7.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem10
        '
        Me.EmptySpaceItem10.AllowHotTrack = False
        Me.EmptySpaceItem10.Location = New System.Drawing.Point(295, 0)
        Me.EmptySpaceItem10.MaxSize = New System.Drawing.Size(10, 0)
        Me.EmptySpaceItem10.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem10.Name = "EmptySpaceItem10"
        Me.EmptySpaceItem10.Size = New System.Drawing.Size(10, 24)
        Me.EmptySpaceItem10.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem10.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem11
        '
        Me.EmptySpaceItem11.AllowHotTrack = False
        Me.EmptySpaceItem11.Location = New System.Drawing.Point(891, 0)
        Me.EmptySpaceItem11.MaxSize = New System.Drawing.Size(10, 0)
        Me.EmptySpaceItem11.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem11.Name = "EmptySpaceItem11"
        Me.EmptySpaceItem11.Size = New System.Drawing.Size(10, 24)
        Me.EmptySpaceItem11.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem11.TextSize = New System.Drawing.Size(0, 0)
        '
        'BLayoutControlItemAutoVypocet
        '
        Me.BLayoutControlItemAutoVypocet.Control = Me.BCheckEditAutoVypocet
        Me.BLayoutControlItemAutoVypocet.Location = New System.Drawing.Point(0, 356)
        Me.BLayoutControlItemAutoVypocet.Name = "BLayoutControlItemAutoVypocet"
        Me.BLayoutControlItemAutoVypocet.Size = New System.Drawing.Size(1179, 24)
        Me.BLayoutControlItemAutoVypocet.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItemAutoVypocet.TextVisible = False
        '
        'BLayoutControlItemVynulovat
        '
        Me.BLayoutControlItemVynulovat.Control = Me.BSimpleButtonVynulovat
        Me.BLayoutControlItemVynulovat.Location = New System.Drawing.Point(0, 380)
        Me.BLayoutControlItemVynulovat.Name = "BLayoutControlItemVynulovat"
        Me.BLayoutControlItemVynulovat.Size = New System.Drawing.Size(294, 26)
        Me.BLayoutControlItemVynulovat.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItemVynulovat.TextVisible = False
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.AllowHotTrack = False
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(589, 380)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(590, 26)
        Me.EmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem4
        '
        Me.EmptySpaceItem4.AllowHotTrack = False
        Me.EmptySpaceItem4.Location = New System.Drawing.Point(294, 380)
        Me.EmptySpaceItem4.Name = "EmptySpaceItem4"
        Me.EmptySpaceItem4.Size = New System.Drawing.Size(295, 26)
        Me.EmptySpaceItem4.TextSize = New System.Drawing.Size(0, 0)
        '
        'BarButtonItemVynulovat
        '
        Me.BarButtonItemVynulovat.Caption = "Vynulovať zadané hodnoty"
        Me.BarButtonItemVynulovat.Id = 19
        Me.BarButtonItemVynulovat.ImageOptions.Image = CType(resources.GetObject("BarButtonItemVynulovat.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItemVynulovat.ImageOptions.LargeImage = CType(resources.GetObject("BarButtonItemVynulovat.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BarButtonItemVynulovat.Name = "BarButtonItemVynulovat"
        '
        'EditJednostrannyZapocet
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1199, 494)
        Me.Controls.Add(Me.BLayoutControlMain)
        Me.MinimumSize = New System.Drawing.Size(660, 400)
        Me.Name = "EditJednostrannyZapocet"
        Me.Text = "Jednostranný zápočet"
        Me.Controls.SetChildIndex(Me.UcStyriEditTlacitka1, 0)
        Me.Controls.SetChildIndex(Me.BLayoutControlMain, 0)
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlMain, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControlMain.ResumeLayout(False)
        CType(Me.BCheckEditAutoVypocet.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditDatum.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditDatum.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditDatumSpl.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditDatumSpl.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BGridControlDO, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BGridViewDO, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BGridControlFA, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BGridViewFA, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditDO.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditZapocet.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditFA.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditRozdiel.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Root, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemSumaRozdiel, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemZapocet, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemGridFV, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemGridFD, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemDatum, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemSumaFA, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemSumaDO, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemDatumSpl, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemAutoVypocet, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemVynulovat, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
End Namespace
