Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Fenrevel
Partial Class EditVzajomnyZapocet
	Inherits ObneDor.Fw.Win._frmEditDetail

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EditVzajomnyZapocet))
        Dim GridViewMoveHistory6 As ObneDor.Fw.Win.GridViewMoveHistory = New ObneDor.Fw.Win.GridViewMoveHistory()
        Dim GridViewMoveHistory7 As ObneDor.Fw.Win.GridViewMoveHistory = New ObneDor.Fw.Win.GridViewMoveHistory()
        Me.BLayoutControlMain = New ObneDor.Fw.Win.bLayoutControl()
        Me.BSimpleButtonVynulovat = New ObneDor.Fw.Win.bSimpleButton()
        Me.BCheckEditAutoVypocet = New ObneDor.Fw.Win.bCheckEdit()
        Me.BDateEditDatum = New ObneDor.Fw.Win.bDateEdit()
        Me.BDateEditDatumSpl = New ObneDor.Fw.Win.bDateEdit()
        Me.BGridControlFD = New ObneDor.Fw.Win.bGridControl()
        Me.BGridViewFD = New ObneDor.Fw.Win.bGridView()
        Me.GridColumnCheck = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumnFDVarSymbol = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumnFDDatum = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumnFDDatumSplatnosti = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumnFDPredpis = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumnFDUhrada = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumnFDRozdiel = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumnFDZapocet = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.BGridControlFV = New ObneDor.Fw.Win.bGridControl()
        Me.BGridViewFV = New ObneDor.Fw.Win.bGridView()
        Me.GridColumnFVCheck = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumnFVVarSymbol = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumnFVDatum = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumnFVDatumSplatnosti = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumnFVPredpis = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumnFVUhrada = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumnFVRozdiel = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumnFVZapocet = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.BCalcEditFD = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEditZapocet = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEditFV = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEditRozdiel = New ObneDor.Fw.Win.bCalcEdit()
        Me.Root = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItemSumaRozdiel = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemZapocet = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemGridFV = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemGridFD = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem3 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.EmptySpaceItem6 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.EmptySpaceItem5 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItemDatum = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemSumaFV = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemSumaFD = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem8 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.EmptySpaceItem9 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItemDatumSpl = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem1 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.EmptySpaceItem7 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.EmptySpaceItem10 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.EmptySpaceItem11 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.BLayoutControlItemAutoVypocet = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemVynulovat = New ObneDor.Fw.Win.bLayoutControlItem()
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
        CType(Me.BGridControlFD, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BGridViewFD, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BGridControlFV, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BGridViewFV, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditFD.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditZapocet.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditFV.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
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
        CType(Me.LayoutControlItemSumaFV, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemSumaFD, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.UcStyriEditTlacitka1.Size = New System.Drawing.Size(1183, 44)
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
        Me.BLayoutControlMain.Controls.Add(Me.BGridControlFD)
        Me.BLayoutControlMain.Controls.Add(Me.BGridControlFV)
        Me.BLayoutControlMain.Controls.Add(Me.BCalcEditFD)
        Me.BLayoutControlMain.Controls.Add(Me.BCalcEditZapocet)
        Me.BLayoutControlMain.Controls.Add(Me.BCalcEditFV)
        Me.BLayoutControlMain.Controls.Add(Me.BCalcEditRozdiel)
        Me.BLayoutControlMain.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BLayoutControlMain.LayoutVersion = "2"
        Me.BLayoutControlMain.Location = New System.Drawing.Point(0, 24)
        Me.BLayoutControlMain.Name = "BLayoutControlMain"
        Me.BLayoutControlMain.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(1332, 536, 450, 400)
        Me.BLayoutControlMain.Root = Me.Root
        Me.BLayoutControlMain.Size = New System.Drawing.Size(1183, 426)
        Me.BLayoutControlMain.TabIndex = 9
        Me.BLayoutControlMain.Text = "BLayoutControl1"
        '
        'BSimpleButtonVynulovat
        '
        Me.BSimpleButtonVynulovat.EnterIndex = 0
        Me.BSimpleButtonVynulovat.EnterMoveNextControl = False
        Me.BSimpleButtonVynulovat.EnterStop = False
        Me.BSimpleButtonVynulovat.ImageOptions.Image = CType(resources.GetObject("BSimpleButtonVynulovat.ImageOptions.Image"), System.Drawing.Image)
        Me.BSimpleButtonVynulovat.Location = New System.Drawing.Point(12, 392)
        Me.BSimpleButtonVynulovat.Name = "BSimpleButtonVynulovat"
        Me.BSimpleButtonVynulovat.PaintDisabledAsEnabled = False
        Me.BSimpleButtonVynulovat.Size = New System.Drawing.Size(286, 22)
        Me.BSimpleButtonVynulovat.StyleController = Me.BLayoutControlMain
        Me.BSimpleButtonVynulovat.TabIndex = 16
        Me.BSimpleButtonVynulovat.Text = "Vynulovať zadané hodnoty"
        '
        'BCheckEditAutoVypocet
        '
        Me.BCheckEditAutoVypocet.EnterIndex = 0
        Me.BCheckEditAutoVypocet.EnterStop = False
        Me.BCheckEditAutoVypocet.HodnotaAutomatickyPamatat = True
        Me.BCheckEditAutoVypocet.Location = New System.Drawing.Point(12, 368)
        Me.BCheckEditAutoVypocet.MenuManager = Me.BarManagerEdit
        Me.BCheckEditAutoVypocet.Name = "BCheckEditAutoVypocet"
        Me.BCheckEditAutoVypocet.Properties.Caption = "Automaticky prepočítavať druhú stranu"
        Me.BCheckEditAutoVypocet.Size = New System.Drawing.Size(1159, 20)
        Me.BCheckEditAutoVypocet.StyleController = Me.BLayoutControlMain
        Me.BCheckEditAutoVypocet.TabIndex = 15
        '
        'BDateEditDatum
        '
        Me.BDateEditDatum.EditValue = Nothing
        Me.BDateEditDatum.EnterIndex = 0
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
        Me.BDateEditDatum.Size = New System.Drawing.Size(181, 20)
        Me.BDateEditDatum.StyleController = Me.BLayoutControlMain
        Me.BDateEditDatum.TabIndex = 14
        '
        'BDateEditDatumSpl
        '
        Me.BDateEditDatumSpl.EditValue = Nothing
        Me.BDateEditDatumSpl.EnterIndex = 0
        Me.BDateEditDatumSpl.EnterStop = False
        Me.BDateEditDatumSpl.HodnotaAutomatickyPamatat = False
        Me.BDateEditDatumSpl.Location = New System.Drawing.Point(419, 12)
        Me.BDateEditDatumSpl.MenuManager = Me.BarManagerEdit
        Me.BDateEditDatumSpl.Name = "BDateEditDatumSpl"
        Me.BDateEditDatumSpl.NoUpAndDown = True
        Me.BDateEditDatumSpl.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BDateEditDatumSpl.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BDateEditDatumSpl.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDateEditDatumSpl.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.BDateEditDatumSpl.Size = New System.Drawing.Size(165, 20)
        Me.BDateEditDatumSpl.StyleController = Me.BLayoutControlMain
        Me.BDateEditDatumSpl.TabIndex = 11
        '
        'BGridControlFD
        '
        Me.BGridControlFD.Location = New System.Drawing.Point(598, 68)
        Me.BGridControlFD.MainView = Me.BGridViewFD
        Me.BGridControlFD.MenuManager = Me.BarManagerEdit
        Me.BGridControlFD.Name = "BGridControlFD"
        Me.BGridControlFD.ShowOnlyPredefinedDetails = True
        Me.BGridControlFD.Size = New System.Drawing.Size(573, 272)
        Me.BGridControlFD.TabIndex = 10
        Me.BGridControlFD.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.BGridViewFD})
        '
        'BGridViewFD
        '
        Me.BGridViewFD.Appearance.EvenRow.Options.UseBackColor = True
        Me.BGridViewFD.CallingControl = Nothing
        Me.BGridViewFD.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumnCheck, Me.GridColumnFDVarSymbol, Me.GridColumnFDDatum, Me.GridColumnFDDatumSplatnosti, Me.GridColumnFDPredpis, Me.GridColumnFDUhrada, Me.GridColumnFDRozdiel, Me.GridColumnFDZapocet})
        Me.BGridViewFD.GridControl = Me.BGridControlFD
        Me.BGridViewFD.MoveHistory = GridViewMoveHistory6
        Me.BGridViewFD.Name = "BGridViewFD"
        Me.BGridViewFD.Nastavovac = False
        Me.BGridViewFD.OptionsBehavior.AllowIncrementalSearch = True
        Me.BGridViewFD.OptionsFilter.ColumnFilterPopupMode = DevExpress.XtraGrid.Columns.ColumnFilterPopupMode.Classic
        Me.BGridViewFD.OptionsMenu.ShowConditionalFormattingItem = True
        Me.BGridViewFD.OptionsSelection.MultiSelect = True
        Me.BGridViewFD.OptionsView.ColumnAutoWidth = False
        Me.BGridViewFD.OptionsView.EnableAppearanceEvenRow = True
        Me.BGridViewFD.OptionsView.ShowGroupPanel = False
        Me.BGridViewFD.OptionsView.ShowHorizontalLines = DevExpress.Utils.DefaultBoolean.[False]
        Me.BGridViewFD.OptionsView.ShowVerticalLines = DevExpress.Utils.DefaultBoolean.[False]
        Me.BGridViewFD.VirtualMasterDetailMode = ObneDor.Fw.Win.VirtualMasterDetailMode.Slave
        '
        'GridColumnCheck
        '
        Me.GridColumnCheck.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumnCheck.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumnCheck.Caption = "."
        Me.GridColumnCheck.FieldName = "Check"
        Me.GridColumnCheck.Name = "GridColumnCheck"
        Me.GridColumnCheck.Visible = True
        Me.GridColumnCheck.VisibleIndex = 0
        Me.GridColumnCheck.Width = 25
        '
        'GridColumnFDVarSymbol
        '
        Me.GridColumnFDVarSymbol.Caption = "Var. symbol"
        Me.GridColumnFDVarSymbol.FieldName = "Saldo.VarSymbol"
        Me.GridColumnFDVarSymbol.Name = "GridColumnFDVarSymbol"
        Me.GridColumnFDVarSymbol.OptionsColumn.AllowEdit = False
        Me.GridColumnFDVarSymbol.Visible = True
        Me.GridColumnFDVarSymbol.VisibleIndex = 1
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
        Me.GridColumnFDDatum.VisibleIndex = 2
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
        Me.GridColumnFDDatumSplatnosti.VisibleIndex = 3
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
        Me.GridColumnFDPredpis.VisibleIndex = 4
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
        Me.GridColumnFDUhrada.VisibleIndex = 5
        '
        'GridColumnFDRozdiel
        '
        Me.GridColumnFDRozdiel.AppearanceCell.Options.UseTextOptions = True
        Me.GridColumnFDRozdiel.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.GridColumnFDRozdiel.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumnFDRozdiel.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.GridColumnFDRozdiel.Caption = "Maximum"
        Me.GridColumnFDRozdiel.DisplayFormat.FormatString = "n2"
        Me.GridColumnFDRozdiel.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumnFDRozdiel.FieldName = "Maximum"
        Me.GridColumnFDRozdiel.Name = "GridColumnFDRozdiel"
        Me.GridColumnFDRozdiel.OptionsColumn.AllowEdit = False
        Me.GridColumnFDRozdiel.ToolTip = "Maximálna povolená hodnota pre zápočet (vzorec: Predpis - Úhrada - PoslaneZapocet" &
    ")"
        Me.GridColumnFDRozdiel.UnboundExpression = "[Saldo.Predpis] - [Saldo.Uhrada] - [Saldo.PoslaneZapocet]"
        Me.GridColumnFDRozdiel.UnboundType = DevExpress.Data.UnboundColumnType.[Decimal]
        Me.GridColumnFDRozdiel.Visible = True
        Me.GridColumnFDRozdiel.VisibleIndex = 6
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
        Me.GridColumnFDZapocet.VisibleIndex = 7
        '
        'BGridControlFV
        '
        Me.BGridControlFV.Location = New System.Drawing.Point(12, 68)
        Me.BGridControlFV.MainView = Me.BGridViewFV
        Me.BGridControlFV.MenuManager = Me.BarManagerEdit
        Me.BGridControlFV.Name = "BGridControlFV"
        Me.BGridControlFV.ShowOnlyPredefinedDetails = True
        Me.BGridControlFV.Size = New System.Drawing.Size(572, 272)
        Me.BGridControlFV.TabIndex = 9
        Me.BGridControlFV.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.BGridViewFV})
        '
        'BGridViewFV
        '
        Me.BGridViewFV.Appearance.EvenRow.Options.UseBackColor = True
        Me.BGridViewFV.CallingControl = Nothing
        Me.BGridViewFV.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumnFVCheck, Me.GridColumnFVVarSymbol, Me.GridColumnFVDatum, Me.GridColumnFVDatumSplatnosti, Me.GridColumnFVPredpis, Me.GridColumnFVUhrada, Me.GridColumnFVRozdiel, Me.GridColumnFVZapocet})
        Me.BGridViewFV.GridControl = Me.BGridControlFV
        Me.BGridViewFV.MoveHistory = GridViewMoveHistory7
        Me.BGridViewFV.Name = "BGridViewFV"
        Me.BGridViewFV.Nastavovac = False
        Me.BGridViewFV.OptionsBehavior.AllowIncrementalSearch = True
        Me.BGridViewFV.OptionsFilter.ColumnFilterPopupMode = DevExpress.XtraGrid.Columns.ColumnFilterPopupMode.Classic
        Me.BGridViewFV.OptionsMenu.ShowConditionalFormattingItem = True
        Me.BGridViewFV.OptionsSelection.MultiSelect = True
        Me.BGridViewFV.OptionsView.ColumnAutoWidth = False
        Me.BGridViewFV.OptionsView.EnableAppearanceEvenRow = True
        Me.BGridViewFV.OptionsView.ShowGroupPanel = False
        Me.BGridViewFV.OptionsView.ShowHorizontalLines = DevExpress.Utils.DefaultBoolean.[False]
        Me.BGridViewFV.OptionsView.ShowVerticalLines = DevExpress.Utils.DefaultBoolean.[False]
        Me.BGridViewFV.VirtualMasterDetailMode = ObneDor.Fw.Win.VirtualMasterDetailMode.Slave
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
        'GridColumnFVVarSymbol
        '
        Me.GridColumnFVVarSymbol.Caption = "Var. symbol"
        Me.GridColumnFVVarSymbol.FieldName = "Saldo.VarSymbol"
        Me.GridColumnFVVarSymbol.Name = "GridColumnFVVarSymbol"
        Me.GridColumnFVVarSymbol.OptionsColumn.AllowEdit = False
        Me.GridColumnFVVarSymbol.Visible = True
        Me.GridColumnFVVarSymbol.VisibleIndex = 1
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
        Me.GridColumnFVDatum.VisibleIndex = 2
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
        Me.GridColumnFVDatumSplatnosti.VisibleIndex = 3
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
        Me.GridColumnFVPredpis.VisibleIndex = 4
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
        Me.GridColumnFVUhrada.VisibleIndex = 5
        '
        'GridColumnFVRozdiel
        '
        Me.GridColumnFVRozdiel.AppearanceCell.Options.UseTextOptions = True
        Me.GridColumnFVRozdiel.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.GridColumnFVRozdiel.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumnFVRozdiel.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.GridColumnFVRozdiel.Caption = "Maximum"
        Me.GridColumnFVRozdiel.DisplayFormat.FormatString = "n2"
        Me.GridColumnFVRozdiel.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumnFVRozdiel.FieldName = "Maximum"
        Me.GridColumnFVRozdiel.Name = "GridColumnFVRozdiel"
        Me.GridColumnFVRozdiel.OptionsColumn.AllowEdit = False
        Me.GridColumnFVRozdiel.ToolTip = "Maximálna povolená hodnota pre zápočet (vzorec: Predpis - Úhrada - PoslaneZapocet" &
    ")"
        Me.GridColumnFVRozdiel.UnboundExpression = "[Saldo.Predpis] - [Saldo.Uhrada] - [Saldo.PoslaneZapocet]"
        Me.GridColumnFVRozdiel.UnboundType = DevExpress.Data.UnboundColumnType.[Decimal]
        Me.GridColumnFVRozdiel.Visible = True
        Me.GridColumnFVRozdiel.VisibleIndex = 6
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
        Me.GridColumnFVZapocet.VisibleIndex = 7
        '
        'BCalcEditFD
        '
        Me.BCalcEditFD.EnterIndex = 0
        Me.BCalcEditFD.EnterStop = False
        Me.BCalcEditFD.HodnotaAutomatickyPamatat = False
        Me.BCalcEditFD.Location = New System.Drawing.Point(990, 344)
        Me.BCalcEditFD.MenuManager = Me.BarManagerEdit
        Me.BCalcEditFD.Name = "BCalcEditFD"
        Me.BCalcEditFD.NemenitDisabledColor = False
        Me.BCalcEditFD.NezobrazovatKalkulacku = True
        Me.BCalcEditFD.NezobrazovatNulu = False
        Me.BCalcEditFD.Properties.Appearance.FontStyleDelta = System.Drawing.FontStyle.Bold
        Me.BCalcEditFD.Properties.Appearance.Options.UseFont = True
        Me.BCalcEditFD.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCalcEditFD.Properties.Mask.EditMask = "n2"
        Me.BCalcEditFD.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.BCalcEditFD.Properties.ReadOnly = True
        Me.BCalcEditFD.Size = New System.Drawing.Size(181, 20)
        Me.BCalcEditFD.StyleController = Me.BLayoutControlMain
        Me.BCalcEditFD.TabIndex = 8
        Me.BCalcEditFD.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditZapocet
        '
        Me.BCalcEditZapocet.EnterIndex = 0
        Me.BCalcEditZapocet.EnterStop = False
        Me.BCalcEditZapocet.HodnotaAutomatickyPamatat = False
        Me.BCalcEditZapocet.Location = New System.Drawing.Point(1007, 12)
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
        Me.BCalcEditZapocet.Size = New System.Drawing.Size(164, 20)
        Me.BCalcEditZapocet.StyleController = Me.BLayoutControlMain
        Me.BCalcEditZapocet.TabIndex = 7
        Me.BCalcEditZapocet.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditFV
        '
        Me.BCalcEditFV.EnterIndex = 0
        Me.BCalcEditFV.EnterStop = False
        Me.BCalcEditFV.HodnotaAutomatickyPamatat = False
        Me.BCalcEditFV.Location = New System.Drawing.Point(409, 344)
        Me.BCalcEditFV.MenuManager = Me.BarManagerEdit
        Me.BCalcEditFV.Name = "BCalcEditFV"
        Me.BCalcEditFV.NemenitDisabledColor = False
        Me.BCalcEditFV.NezobrazovatKalkulacku = True
        Me.BCalcEditFV.NezobrazovatNulu = False
        Me.BCalcEditFV.Properties.Appearance.FontStyleDelta = System.Drawing.FontStyle.Bold
        Me.BCalcEditFV.Properties.Appearance.Options.UseFont = True
        Me.BCalcEditFV.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCalcEditFV.Properties.Mask.EditMask = "n2"
        Me.BCalcEditFV.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.BCalcEditFV.Properties.ReadOnly = True
        Me.BCalcEditFV.Size = New System.Drawing.Size(175, 20)
        Me.BCalcEditFV.StyleController = Me.BLayoutControlMain
        Me.BCalcEditFV.TabIndex = 6
        Me.BCalcEditFV.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditRozdiel
        '
        Me.BCalcEditRozdiel.EnterIndex = 0
        Me.BCalcEditRozdiel.EnterStop = False
        Me.BCalcEditRozdiel.HodnotaAutomatickyPamatat = False
        Me.BCalcEditRozdiel.Location = New System.Drawing.Point(704, 12)
        Me.BCalcEditRozdiel.MenuManager = Me.BarManagerEdit
        Me.BCalcEditRozdiel.Name = "BCalcEditRozdiel"
        Me.BCalcEditRozdiel.NemenitDisabledColor = False
        Me.BCalcEditRozdiel.NezobrazovatKalkulacku = True
        Me.BCalcEditRozdiel.NezobrazovatNulu = False
        Me.BCalcEditRozdiel.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCalcEditRozdiel.Properties.Mask.EditMask = "n2"
        Me.BCalcEditRozdiel.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.BCalcEditRozdiel.Properties.ReadOnly = True
        Me.BCalcEditRozdiel.Size = New System.Drawing.Size(183, 20)
        Me.BCalcEditRozdiel.StyleController = Me.BLayoutControlMain
        Me.BCalcEditRozdiel.TabIndex = 5
        Me.BCalcEditRozdiel.ZobrazovatNulyZaDesCiarkou = False
        '
        'Root
        '
        Me.Root.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.Root.GroupBordersVisible = False
        Me.Root.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItemSumaRozdiel, Me.LayoutControlItemZapocet, Me.LayoutControlItemGridFV, Me.LayoutControlItemGridFD, Me.EmptySpaceItem3, Me.EmptySpaceItem6, Me.EmptySpaceItem5, Me.LayoutControlItemDatum, Me.LayoutControlItemSumaFV, Me.LayoutControlItemSumaFD, Me.EmptySpaceItem8, Me.EmptySpaceItem9, Me.LayoutControlItemDatumSpl, Me.EmptySpaceItem1, Me.EmptySpaceItem7, Me.EmptySpaceItem10, Me.EmptySpaceItem11, Me.BLayoutControlItemAutoVypocet, Me.BLayoutControlItemVynulovat, Me.EmptySpaceItem2, Me.EmptySpaceItem4})
        Me.Root.Name = "Root"
        Me.Root.Size = New System.Drawing.Size(1183, 426)
        Me.Root.TextVisible = False
        '
        'LayoutControlItemSumaRozdiel
        '
        Me.LayoutControlItemSumaRozdiel.Control = Me.BCalcEditRozdiel
        Me.LayoutControlItemSumaRozdiel.Location = New System.Drawing.Point(586, 0)
        Me.LayoutControlItemSumaRozdiel.Name = "LayoutControlItemSumaRozdiel"
        Me.LayoutControlItemSumaRozdiel.Size = New System.Drawing.Size(293, 24)
        Me.LayoutControlItemSumaRozdiel.Text = "Rozdiel"
        Me.LayoutControlItemSumaRozdiel.TextSize = New System.Drawing.Size(94, 13)
        '
        'LayoutControlItemZapocet
        '
        Me.LayoutControlItemZapocet.AppearanceItemCaption.FontStyleDelta = System.Drawing.FontStyle.Bold
        Me.LayoutControlItemZapocet.AppearanceItemCaption.Options.UseFont = True
        Me.LayoutControlItemZapocet.Control = Me.BCalcEditZapocet
        Me.LayoutControlItemZapocet.Location = New System.Drawing.Point(889, 0)
        Me.LayoutControlItemZapocet.Name = "LayoutControlItemZapocet"
        Me.LayoutControlItemZapocet.Size = New System.Drawing.Size(274, 24)
        Me.LayoutControlItemZapocet.Text = "Zápočet"
        Me.LayoutControlItemZapocet.TextSize = New System.Drawing.Size(94, 13)
        '
        'LayoutControlItemGridFV
        '
        Me.LayoutControlItemGridFV.Control = Me.BGridControlFV
        Me.LayoutControlItemGridFV.Location = New System.Drawing.Point(0, 56)
        Me.LayoutControlItemGridFV.Name = "LayoutControlItemGridFV"
        Me.LayoutControlItemGridFV.Size = New System.Drawing.Size(576, 276)
        Me.LayoutControlItemGridFV.Text = "Faktúry vystavené"
        Me.LayoutControlItemGridFV.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItemGridFV.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItemGridFV.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItemGridFV.TextToControlDistance = 0
        Me.LayoutControlItemGridFV.TextVisible = False
        '
        'LayoutControlItemGridFD
        '
        Me.LayoutControlItemGridFD.Control = Me.BGridControlFD
        Me.LayoutControlItemGridFD.Location = New System.Drawing.Point(586, 56)
        Me.LayoutControlItemGridFD.Name = "LayoutControlItemGridFD"
        Me.LayoutControlItemGridFD.Size = New System.Drawing.Size(577, 276)
        Me.LayoutControlItemGridFD.Text = "Faktúry došlé"
        Me.LayoutControlItemGridFD.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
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
        Me.EmptySpaceItem3.Size = New System.Drawing.Size(1163, 10)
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
        Me.EmptySpaceItem6.Size = New System.Drawing.Size(576, 22)
        Me.EmptySpaceItem6.Text = "Faktúry vystavené"
        Me.EmptySpaceItem6.TextSize = New System.Drawing.Size(94, 0)
        Me.EmptySpaceItem6.TextVisible = True
        '
        'EmptySpaceItem5
        '
        Me.EmptySpaceItem5.AllowHotTrack = False
        Me.EmptySpaceItem5.AppearanceItemCaption.Options.UseTextOptions = True
        Me.EmptySpaceItem5.AppearanceItemCaption.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.EmptySpaceItem5.Location = New System.Drawing.Point(586, 34)
        Me.EmptySpaceItem5.Name = "EmptySpaceItem5"
        Me.EmptySpaceItem5.Padding = New DevExpress.XtraLayout.Utils.Padding(15, 2, 2, 2)
        Me.EmptySpaceItem5.Size = New System.Drawing.Size(577, 22)
        Me.EmptySpaceItem5.Text = "Faktúry došlé"
        Me.EmptySpaceItem5.TextSize = New System.Drawing.Size(94, 0)
        Me.EmptySpaceItem5.TextVisible = True
        '
        'LayoutControlItemDatum
        '
        Me.LayoutControlItemDatum.Control = Me.BDateEditDatum
        Me.LayoutControlItemDatum.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItemDatum.Name = "LayoutControlItemDatum"
        Me.LayoutControlItemDatum.Size = New System.Drawing.Size(291, 24)
        Me.LayoutControlItemDatum.Text = "Dátum zápočtu"
        Me.LayoutControlItemDatum.TextSize = New System.Drawing.Size(94, 13)
        '
        'LayoutControlItemSumaFV
        '
        Me.LayoutControlItemSumaFV.AppearanceItemCaption.FontStyleDelta = System.Drawing.FontStyle.Bold
        Me.LayoutControlItemSumaFV.AppearanceItemCaption.Options.UseFont = True
        Me.LayoutControlItemSumaFV.Control = Me.BCalcEditFV
        Me.LayoutControlItemSumaFV.Location = New System.Drawing.Point(291, 332)
        Me.LayoutControlItemSumaFV.Name = "LayoutControlItemSumaFV"
        Me.LayoutControlItemSumaFV.Size = New System.Drawing.Size(285, 24)
        Me.LayoutControlItemSumaFV.Text = "Vystavené"
        Me.LayoutControlItemSumaFV.TextSize = New System.Drawing.Size(94, 13)
        '
        'LayoutControlItemSumaFD
        '
        Me.LayoutControlItemSumaFD.AppearanceItemCaption.FontStyleDelta = System.Drawing.FontStyle.Bold
        Me.LayoutControlItemSumaFD.AppearanceItemCaption.Options.UseFont = True
        Me.LayoutControlItemSumaFD.Control = Me.BCalcEditFD
        Me.LayoutControlItemSumaFD.Location = New System.Drawing.Point(872, 332)
        Me.LayoutControlItemSumaFD.Name = "LayoutControlItemSumaFD"
        Me.LayoutControlItemSumaFD.Size = New System.Drawing.Size(291, 24)
        Me.LayoutControlItemSumaFD.Text = "Došlé"
        Me.LayoutControlItemSumaFD.TextSize = New System.Drawing.Size(94, 13)
        '
        'EmptySpaceItem8
        '
        Me.EmptySpaceItem8.AllowHotTrack = False
        Me.EmptySpaceItem8.Location = New System.Drawing.Point(0, 332)
        Me.EmptySpaceItem8.Name = "EmptySpaceItem8"
        Me.EmptySpaceItem8.Size = New System.Drawing.Size(291, 24)
        Me.EmptySpaceItem8.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem9
        '
        Me.EmptySpaceItem9.AllowHotTrack = False
        Me.EmptySpaceItem9.Location = New System.Drawing.Point(586, 332)
        Me.EmptySpaceItem9.Name = "EmptySpaceItem9"
        Me.EmptySpaceItem9.Size = New System.Drawing.Size(286, 24)
        Me.EmptySpaceItem9.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItemDatumSpl
        '
        Me.LayoutControlItemDatumSpl.Control = Me.BDateEditDatumSpl
        Me.LayoutControlItemDatumSpl.Location = New System.Drawing.Point(301, 0)
        Me.LayoutControlItemDatumSpl.Name = "LayoutControlItemDatumSpl"
        Me.LayoutControlItemDatumSpl.Size = New System.Drawing.Size(275, 24)
        Me.LayoutControlItemDatumSpl.Text = "K dátumu splatnosti"
        Me.LayoutControlItemDatumSpl.TextSize = New System.Drawing.Size(94, 13)
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(576, 0)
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
        Me.EmptySpaceItem7.Location = New System.Drawing.Point(576, 34)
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
        Me.EmptySpaceItem10.Location = New System.Drawing.Point(291, 0)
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
        Me.EmptySpaceItem11.Location = New System.Drawing.Point(879, 0)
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
        Me.BLayoutControlItemAutoVypocet.Size = New System.Drawing.Size(1163, 24)
        Me.BLayoutControlItemAutoVypocet.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItemAutoVypocet.TextVisible = False
        '
        'BLayoutControlItemVynulovat
        '
        Me.BLayoutControlItemVynulovat.Control = Me.BSimpleButtonVynulovat
        Me.BLayoutControlItemVynulovat.Location = New System.Drawing.Point(0, 380)
        Me.BLayoutControlItemVynulovat.Name = "BLayoutControlItemVynulovat"
        Me.BLayoutControlItemVynulovat.Size = New System.Drawing.Size(290, 26)
        Me.BLayoutControlItemVynulovat.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItemVynulovat.TextVisible = False
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.AllowHotTrack = False
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(581, 380)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(582, 26)
        Me.EmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem4
        '
        Me.EmptySpaceItem4.AllowHotTrack = False
        Me.EmptySpaceItem4.Location = New System.Drawing.Point(290, 380)
        Me.EmptySpaceItem4.Name = "EmptySpaceItem4"
        Me.EmptySpaceItem4.Size = New System.Drawing.Size(291, 26)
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
        'EditVzajomnyZapocet
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1183, 494)
        Me.Controls.Add(Me.BLayoutControlMain)
        Me.MinimumSize = New System.Drawing.Size(660, 400)
        Me.Name = "EditVzajomnyZapocet"
        Me.Text = "Vzájomný zápočet"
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
        CType(Me.BGridControlFD, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BGridViewFD, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BGridControlFV, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BGridViewFV, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditFD.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditZapocet.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditFV.Properties, System.ComponentModel.ISupportInitialize).EndInit()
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
        CType(Me.LayoutControlItemSumaFV, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemSumaFD, System.ComponentModel.ISupportInitialize).EndInit()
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
