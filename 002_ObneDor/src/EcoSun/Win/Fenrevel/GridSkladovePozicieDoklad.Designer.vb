Namespace EcoSun.Win.Fenrevel

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class GridSkladovePozicieDoklad
    Inherits ObneDor.EcoSun.Win.bXtraFormEcoSun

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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(GridSkladovePozicieDoklad))
        Dim GridViewMoveHistory1 As ObneDor.Fw.Win.GridViewMoveHistory = New ObneDor.Fw.Win.GridViewMoveHistory()
        Me.BLayoutControlMain = New ObneDor.Fw.Win.bLayoutControl()
        Me.BSimpleButtonZrusit = New ObneDor.Fw.Win.bSimpleButton()
        Me.BSimpleButtonGridDole = New ObneDor.Fw.Win.bSimpleButton()
        Me.BSimpleButtonGridNizsie = New ObneDor.Fw.Win.bSimpleButton()
        Me.BSimpleButtonGridVyssie = New ObneDor.Fw.Win.bSimpleButton()
        Me.BSimpleButtonGridHore = New ObneDor.Fw.Win.bSimpleButton()
        Me.BGridControlPolozky = New ObneDor.Fw.Win.bGridControl()
        Me.BGridViewPolozky = New ObneDor.Fw.Win.bGridView()
        Me.GridColumnSklad = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumnCislo = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumnNazov = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumnMnozstvo = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.BCalcEditMnozstvo = New ObneDor.Fw.Win.bCalcEdit()
        Me.UPanelGridZoznam = New ObneDor.EcoSun.Win.Fenrevel.uPanelGridSarzaPol()
        Me.BSimpleButtonPridat = New ObneDor.Fw.Win.bSimpleButton()
        Me.BSimpleButtonUlozit = New ObneDor.Fw.Win.bSimpleButton()
        Me.LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.BLayoutControlItemUlozit = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem1 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.BLayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemBCalcEditMnozstvo = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem3 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem4 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.BLayoutControlItemPridat = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.SimpleSeparator1 = New DevExpress.XtraLayout.SimpleSeparator()
        Me.EmptySpaceItem2 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.SimpleLabelItemPolozkaMnozstvo = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.BLayoutControlItemPolozky = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.SplitterItem1 = New DevExpress.XtraLayout.SplitterItem()
        Me.BLayoutControlItemGridHore = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemGridVyssie = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemGridNizsie = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemGridDole = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem5 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.BLayoutControlItemZrusit = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BGridLookUpEditXnoPozicia = New ObneDor.Fw.Win.bGridLookUpEditXno()
        Me.BGridLookUpEditXno1View = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.BLayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        CType(Me.BLayoutControlMain, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControlMain.SuspendLayout()
        CType(Me.BGridControlPolozky, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BGridViewPolozky, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditMnozstvo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemUlozit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemBCalcEditMnozstvo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemPridat, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleSeparator1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItemPolozkaMnozstvo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemPolozky, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SplitterItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemGridHore, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemGridVyssie, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemGridNizsie, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemGridDole, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemZrusit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BGridLookUpEditXnoPozicia.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BGridLookUpEditXno1View, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BLayoutControlMain
        '
        Me.BLayoutControlMain.Controls.Add(Me.BSimpleButtonZrusit)
        Me.BLayoutControlMain.Controls.Add(Me.BSimpleButtonGridDole)
        Me.BLayoutControlMain.Controls.Add(Me.BSimpleButtonGridNizsie)
        Me.BLayoutControlMain.Controls.Add(Me.BSimpleButtonGridVyssie)
        Me.BLayoutControlMain.Controls.Add(Me.BSimpleButtonGridHore)
        Me.BLayoutControlMain.Controls.Add(Me.BGridControlPolozky)
        Me.BLayoutControlMain.Controls.Add(Me.BCalcEditMnozstvo)
        Me.BLayoutControlMain.Controls.Add(Me.UPanelGridZoznam)
        Me.BLayoutControlMain.Controls.Add(Me.BSimpleButtonPridat)
        Me.BLayoutControlMain.Controls.Add(Me.BSimpleButtonUlozit)
        Me.BLayoutControlMain.Controls.Add(Me.BGridLookUpEditXnoPozicia)
        resources.ApplyResources(Me.BLayoutControlMain, "BLayoutControlMain")
        Me.BLayoutControlMain.Name = "BLayoutControlMain"
        Me.BLayoutControlMain.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(1083, 309, 250, 350)
        Me.BLayoutControlMain.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControlMain.OptionsFocus.EnableAutoTabOrder = False
        Me.BLayoutControlMain.OptionsView.UseSkinIndents = False
        Me.BLayoutControlMain.Root = Me.LayoutControlGroup1
        '
        'BSimpleButtonZrusit
        '
        Me.BSimpleButtonZrusit.EnterIndex = 0
        Me.BSimpleButtonZrusit.EnterMoveNextControl = False
        Me.BSimpleButtonZrusit.EnterStop = False
        Me.BSimpleButtonZrusit.ImageOptions.Image = CType(resources.GetObject("BSimpleButtonZrusit.ImageOptions.Image"), System.Drawing.Image)
        resources.ApplyResources(Me.BSimpleButtonZrusit, "BSimpleButtonZrusit")
        Me.BSimpleButtonZrusit.Name = "BSimpleButtonZrusit"
        Me.BSimpleButtonZrusit.PaintDisabledAsEnabled = False
        Me.BSimpleButtonZrusit.StyleController = Me.BLayoutControlMain
        '
        'BSimpleButtonGridDole
        '
        Me.BSimpleButtonGridDole.EnterIndex = 0
        Me.BSimpleButtonGridDole.EnterMoveNextControl = False
        Me.BSimpleButtonGridDole.EnterStop = False
        Me.BSimpleButtonGridDole.ImageOptions.Image = CType(resources.GetObject("BSimpleButtonGridDole.ImageOptions.Image"), System.Drawing.Image)
        Me.BSimpleButtonGridDole.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.RightCenter
        resources.ApplyResources(Me.BSimpleButtonGridDole, "BSimpleButtonGridDole")
        Me.BSimpleButtonGridDole.Name = "BSimpleButtonGridDole"
        Me.BSimpleButtonGridDole.PaintDisabledAsEnabled = False
        Me.BSimpleButtonGridDole.StyleController = Me.BLayoutControlMain
        '
        'BSimpleButtonGridNizsie
        '
        Me.BSimpleButtonGridNizsie.EnterIndex = 0
        Me.BSimpleButtonGridNizsie.EnterMoveNextControl = False
        Me.BSimpleButtonGridNizsie.EnterStop = False
        Me.BSimpleButtonGridNizsie.ImageOptions.Image = CType(resources.GetObject("BSimpleButtonGridNizsie.ImageOptions.Image"), System.Drawing.Image)
        Me.BSimpleButtonGridNizsie.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.BottomCenter
        resources.ApplyResources(Me.BSimpleButtonGridNizsie, "BSimpleButtonGridNizsie")
        Me.BSimpleButtonGridNizsie.Name = "BSimpleButtonGridNizsie"
        Me.BSimpleButtonGridNizsie.PaintDisabledAsEnabled = False
        Me.BSimpleButtonGridNizsie.StyleController = Me.BLayoutControlMain
        '
        'BSimpleButtonGridVyssie
        '
        Me.BSimpleButtonGridVyssie.EnterIndex = 0
        Me.BSimpleButtonGridVyssie.EnterMoveNextControl = False
        Me.BSimpleButtonGridVyssie.EnterStop = False
        Me.BSimpleButtonGridVyssie.ImageOptions.Image = CType(resources.GetObject("BSimpleButtonGridVyssie.ImageOptions.Image"), System.Drawing.Image)
        Me.BSimpleButtonGridVyssie.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.TopCenter
        resources.ApplyResources(Me.BSimpleButtonGridVyssie, "BSimpleButtonGridVyssie")
        Me.BSimpleButtonGridVyssie.Name = "BSimpleButtonGridVyssie"
        Me.BSimpleButtonGridVyssie.PaintDisabledAsEnabled = False
        Me.BSimpleButtonGridVyssie.StyleController = Me.BLayoutControlMain
        '
        'BSimpleButtonGridHore
        '
        Me.BSimpleButtonGridHore.EnterIndex = 0
        Me.BSimpleButtonGridHore.EnterMoveNextControl = False
        Me.BSimpleButtonGridHore.EnterStop = False
        Me.BSimpleButtonGridHore.ImageOptions.Image = CType(resources.GetObject("BSimpleButtonGridHore.ImageOptions.Image"), System.Drawing.Image)
        Me.BSimpleButtonGridHore.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.LeftCenter
        resources.ApplyResources(Me.BSimpleButtonGridHore, "BSimpleButtonGridHore")
        Me.BSimpleButtonGridHore.Name = "BSimpleButtonGridHore"
        Me.BSimpleButtonGridHore.PaintDisabledAsEnabled = False
        Me.BSimpleButtonGridHore.StyleController = Me.BLayoutControlMain
        '
        'BGridControlPolozky
        '
        resources.ApplyResources(Me.BGridControlPolozky, "BGridControlPolozky")
        Me.BGridControlPolozky.MainView = Me.BGridViewPolozky
        Me.BGridControlPolozky.Name = "BGridControlPolozky"
        Me.BGridControlPolozky.ShowOnlyPredefinedDetails = True
        Me.BGridControlPolozky.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.BGridViewPolozky})
        '
        'BGridViewPolozky
        '
        Me.BGridViewPolozky.Appearance.EvenRow.Options.UseBackColor = True
        Me.BGridViewPolozky.CallingControl = Nothing
        Me.BGridViewPolozky.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumnSklad, Me.GridColumnCislo, Me.GridColumnNazov, Me.GridColumnMnozstvo})
        Me.BGridViewPolozky.GridControl = Me.BGridControlPolozky
        Me.BGridViewPolozky.MoveHistory = GridViewMoveHistory1
        Me.BGridViewPolozky.Name = "BGridViewPolozky"
        Me.BGridViewPolozky.Nastavovac = False
        Me.BGridViewPolozky.OptionsBehavior.AllowIncrementalSearch = True
        Me.BGridViewPolozky.OptionsBehavior.Editable = False
        Me.BGridViewPolozky.OptionsDetail.DetailMode = DevExpress.XtraGrid.Views.Grid.DetailMode.[Default]
        Me.BGridViewPolozky.OptionsFilter.AllowAutoFilterConditionChange = DevExpress.Utils.DefaultBoolean.[True]
        Me.BGridViewPolozky.OptionsFilter.ColumnFilterPopupMode = DevExpress.XtraGrid.Columns.ColumnFilterPopupMode.Classic
        Me.BGridViewPolozky.OptionsMenu.ShowConditionalFormattingItem = True
        Me.BGridViewPolozky.OptionsSelection.MultiSelect = True
        Me.BGridViewPolozky.OptionsView.ColumnAutoWidth = False
        Me.BGridViewPolozky.OptionsView.EnableAppearanceEvenRow = True
        Me.BGridViewPolozky.OptionsView.ShowGroupPanel = False
        Me.BGridViewPolozky.OptionsView.ShowHorizontalLines = DevExpress.Utils.DefaultBoolean.[False]
        Me.BGridViewPolozky.OptionsView.ShowVerticalLines = DevExpress.Utils.DefaultBoolean.[False]
        Me.BGridViewPolozky.VirtualMasterDetailMode = ObneDor.Fw.Win.VirtualMasterDetailMode.Disabled
        '
        'GridColumnSklad
        '
        resources.ApplyResources(Me.GridColumnSklad, "GridColumnSklad")
        Me.GridColumnSklad.FieldName = "SkladKarta.Sklad.Cislo"
        Me.GridColumnSklad.Name = "GridColumnSklad"
        '
        'GridColumnCislo
        '
        resources.ApplyResources(Me.GridColumnCislo, "GridColumnCislo")
        Me.GridColumnCislo.FieldName = "SkladKarta.Katalog.Cislo"
        Me.GridColumnCislo.Name = "GridColumnCislo"
        '
        'GridColumnNazov
        '
        resources.ApplyResources(Me.GridColumnNazov, "GridColumnNazov")
        Me.GridColumnNazov.FieldName = "SkladKarta.Katalog.Nazov"
        Me.GridColumnNazov.Name = "GridColumnNazov"
        '
        'GridColumnMnozstvo
        '
        resources.ApplyResources(Me.GridColumnMnozstvo, "GridColumnMnozstvo")
        Me.GridColumnMnozstvo.DisplayFormat.FormatString = "n3"
        Me.GridColumnMnozstvo.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumnMnozstvo.FieldName = "GridColumnMnozstvo"
        Me.GridColumnMnozstvo.Name = "GridColumnMnozstvo"
        Me.GridColumnMnozstvo.UnboundExpression = "Iif([DokladFenrevel.TpohVydaj], [Vydaj_mj], [Prijem_mj])"
        Me.GridColumnMnozstvo.UnboundType = DevExpress.Data.UnboundColumnType.[Decimal]
        '
        'BCalcEditMnozstvo
        '
        Me.BCalcEditMnozstvo.EnterIndex = 0
        Me.BCalcEditMnozstvo.EnterStop = False
        Me.BCalcEditMnozstvo.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditMnozstvo, "BCalcEditMnozstvo")
        Me.BCalcEditMnozstvo.Name = "BCalcEditMnozstvo"
        Me.BCalcEditMnozstvo.NemenitDisabledColor = False
        Me.BCalcEditMnozstvo.NezobrazovatKalkulacku = True
        Me.BCalcEditMnozstvo.NezobrazovatNulu = False
        Me.BCalcEditMnozstvo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditMnozstvo.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCalcEditMnozstvo.StyleController = Me.BLayoutControlMain
        Me.BCalcEditMnozstvo.ZobrazovatNulyZaDesCiarkou = False
        '
        'UPanelGridZoznam
        '
        Me.UPanelGridZoznam.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.UPanelGridZoznam.BarBackgroundColor = System.Drawing.Color.Transparent
        Me.UPanelGridZoznam.ChangeColumnsDict = Nothing
        Me.UPanelGridZoznam.DataObjectType = Nothing
        Me.UPanelGridZoznam.DataSource = Nothing
        Me.UPanelGridZoznam.DataTypeCollection = Nothing
        Me.UPanelGridZoznam.DC_Postfix = ""
        Me.UPanelGridZoznam.filteringUIContext = Nothing
        Me.UPanelGridZoznam.FormatColumnsDict = Nothing
        Me.UPanelGridZoznam.GridID = Nothing
        Me.UPanelGridZoznam.GridStatusBar = ObneDor.Fw.Win.StatusBar.Default
        Me.UPanelGridZoznam.IsLinqDatasource = False
        Me.UPanelGridZoznam.jePrezeraciMod = False
        Me.UPanelGridZoznam.LinqIFSource = Nothing
        resources.ApplyResources(Me.UPanelGridZoznam, "UPanelGridZoznam")
        Me.UPanelGridZoznam.MaSumary = False
        Me.UPanelGridZoznam.NahradnyTypPreTlacak = Nothing
        Me.UPanelGridZoznam.Name = "UPanelGridZoznam"
        Me.UPanelGridZoznam.NazovPracovnehoPrvku = Nothing
        Me.UPanelGridZoznam.NechcemNacitavatPohlady = False
        Me.UPanelGridZoznam.NechcemSpravuFiltrov = False
        Me.UPanelGridZoznam.NedavatMesiacDoTextu = False
        Me.UPanelGridZoznam.NotSaveRestore = False
        Me.UPanelGridZoznam.oAplikaciaData = Nothing
        Me.UPanelGridZoznam.oAplikaciaWin = Nothing
        Me.UPanelGridZoznam.ObdobiePanelu = Nothing
        Me.UPanelGridZoznam.Oid = ""
        Me.UPanelGridZoznam.oStlpceHelper = Nothing
        CType(Me.UPanelGridZoznam, ObneDor.Fw.Win.bPanelData).ParentPanel = Nothing
        Me.UPanelGridZoznam.PivotForm = Nothing
        Me.UPanelGridZoznam.PomObjectType = Nothing
        Me.UPanelGridZoznam.PovolDragDropNaPaneli = False
        Me.UPanelGridZoznam.PriamaTlac = False
        Me.UPanelGridZoznam.QuickSearchEnabled = False
        Me.UPanelGridZoznam.RiadkovaEditacia = False
        Me.UPanelGridZoznam.RokVisible = False
        Me.UPanelGridZoznam.SchovavatTooBar = False
        Me.UPanelGridZoznam.SchovavatZalozku = False
        Me.UPanelGridZoznam.SpravcaRozlozeni = Nothing
        Me.UPanelGridZoznam.StlpcePostFix = Nothing
        Me.UPanelGridZoznam.StlpcePostFixPivot = Nothing
        Me.UPanelGridZoznam.Uow = Nothing
        Me.UPanelGridZoznam.UseQuickSearch = True
        Me.UPanelGridZoznam.ZakazKopia = False
        Me.UPanelGridZoznam.ZobrazitBarNadpis = True
        '
        'BSimpleButtonPridat
        '
        Me.BSimpleButtonPridat.EnterIndex = 0
        Me.BSimpleButtonPridat.EnterMoveNextControl = False
        Me.BSimpleButtonPridat.EnterStop = False
        Me.BSimpleButtonPridat.ImageOptions.Image = CType(resources.GetObject("BSimpleButtonPridat.ImageOptions.Image"), System.Drawing.Image)
        resources.ApplyResources(Me.BSimpleButtonPridat, "BSimpleButtonPridat")
        Me.BSimpleButtonPridat.Name = "BSimpleButtonPridat"
        Me.BSimpleButtonPridat.PaintDisabledAsEnabled = False
        Me.BSimpleButtonPridat.StyleController = Me.BLayoutControlMain
        '
        'BSimpleButtonUlozit
        '
        Me.BSimpleButtonUlozit.EnterIndex = 0
        Me.BSimpleButtonUlozit.EnterMoveNextControl = False
        Me.BSimpleButtonUlozit.EnterStop = False
        Me.BSimpleButtonUlozit.ImageOptions.Image = CType(resources.GetObject("BSimpleButtonUlozit.ImageOptions.Image"), System.Drawing.Image)
        resources.ApplyResources(Me.BSimpleButtonUlozit, "BSimpleButtonUlozit")
        Me.BSimpleButtonUlozit.Name = "BSimpleButtonUlozit"
        Me.BSimpleButtonUlozit.PaintDisabledAsEnabled = False
        Me.BSimpleButtonUlozit.StyleController = Me.BLayoutControlMain
        '
        'LayoutControlGroup1
        '
        resources.ApplyResources(Me.LayoutControlGroup1, "LayoutControlGroup1")
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.BLayoutControlItemUlozit, Me.EmptySpaceItem1, Me.BLayoutControlItem2, Me.BLayoutControlItemBCalcEditMnozstvo, Me.EmptySpaceItem3, Me.EmptySpaceItem4, Me.BLayoutControlItemPridat, Me.SimpleSeparator1, Me.EmptySpaceItem2, Me.SimpleLabelItemPolozkaMnozstvo, Me.BLayoutControlItemPolozky, Me.SplitterItem1, Me.BLayoutControlItemGridHore, Me.BLayoutControlItemGridVyssie, Me.BLayoutControlItemGridNizsie, Me.BLayoutControlItemGridDole, Me.EmptySpaceItem5, Me.BLayoutControlItemZrusit, Me.BLayoutControlItem1})
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(1098, 452)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'BLayoutControlItemUlozit
        '
        Me.BLayoutControlItemUlozit.Control = Me.BSimpleButtonUlozit
        Me.BLayoutControlItemUlozit.Location = New System.Drawing.Point(819, 420)
        Me.BLayoutControlItemUlozit.Name = "BLayoutControlItemUlozit"
        Me.BLayoutControlItemUlozit.Size = New System.Drawing.Size(143, 32)
        Me.BLayoutControlItemUlozit.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItemUlozit.TextVisible = False
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(511, 420)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(308, 32)
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'BLayoutControlItem2
        '
        Me.BLayoutControlItem2.Control = Me.UPanelGridZoznam
        Me.BLayoutControlItem2.Location = New System.Drawing.Point(511, 64)
        Me.BLayoutControlItem2.Name = "BLayoutControlItem2"
        Me.BLayoutControlItem2.Size = New System.Drawing.Size(587, 356)
        Me.BLayoutControlItem2.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem2.TextVisible = False
        '
        'BLayoutControlItemBCalcEditMnozstvo
        '
        Me.BLayoutControlItemBCalcEditMnozstvo.Control = Me.BCalcEditMnozstvo
        Me.BLayoutControlItemBCalcEditMnozstvo.Location = New System.Drawing.Point(723, 0)
        Me.BLayoutControlItemBCalcEditMnozstvo.Name = "BLayoutControlItemBCalcEditMnozstvo"
        Me.BLayoutControlItemBCalcEditMnozstvo.Size = New System.Drawing.Size(155, 53)
        resources.ApplyResources(Me.BLayoutControlItemBCalcEditMnozstvo, "BLayoutControlItemBCalcEditMnozstvo")
        Me.BLayoutControlItemBCalcEditMnozstvo.TextSize = New System.Drawing.Size(46, 13)
        '
        'EmptySpaceItem3
        '
        Me.EmptySpaceItem3.AllowHotTrack = False
        Me.EmptySpaceItem3.Location = New System.Drawing.Point(713, 0)
        Me.EmptySpaceItem3.MaxSize = New System.Drawing.Size(10, 0)
        Me.EmptySpaceItem3.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem3.Name = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Size = New System.Drawing.Size(10, 53)
        Me.EmptySpaceItem3.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem3.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem4
        '
        Me.EmptySpaceItem4.AllowHotTrack = False
        Me.EmptySpaceItem4.Location = New System.Drawing.Point(878, 0)
        Me.EmptySpaceItem4.MaxSize = New System.Drawing.Size(10, 0)
        Me.EmptySpaceItem4.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem4.Name = "EmptySpaceItem4"
        Me.EmptySpaceItem4.Size = New System.Drawing.Size(10, 53)
        Me.EmptySpaceItem4.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem4.TextSize = New System.Drawing.Size(0, 0)
        '
        'BLayoutControlItemPridat
        '
        Me.BLayoutControlItemPridat.Control = Me.BSimpleButtonPridat
        Me.BLayoutControlItemPridat.Location = New System.Drawing.Point(888, 0)
        Me.BLayoutControlItemPridat.MinSize = New System.Drawing.Size(68, 32)
        Me.BLayoutControlItemPridat.Name = "BLayoutControlItemPridat"
        Me.BLayoutControlItemPridat.Size = New System.Drawing.Size(210, 53)
        Me.BLayoutControlItemPridat.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.BLayoutControlItemPridat.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItemPridat.TextVisible = False
        '
        'SimpleSeparator1
        '
        Me.SimpleSeparator1.AllowHotTrack = False
        Me.SimpleSeparator1.Location = New System.Drawing.Point(511, 63)
        Me.SimpleSeparator1.Name = "SimpleSeparator1"
        Me.SimpleSeparator1.Size = New System.Drawing.Size(587, 1)
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.AllowHotTrack = False
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(511, 53)
        Me.EmptySpaceItem2.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem2.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(587, 10)
        Me.EmptySpaceItem2.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
        '
        'SimpleLabelItemPolozkaMnozstvo
        '
        Me.SimpleLabelItemPolozkaMnozstvo.AllowHotTrack = False
        Me.SimpleLabelItemPolozkaMnozstvo.Location = New System.Drawing.Point(511, 30)
        Me.SimpleLabelItemPolozkaMnozstvo.Name = "SimpleLabelItemPolozkaMnozstvo"
        Me.SimpleLabelItemPolozkaMnozstvo.Size = New System.Drawing.Size(202, 23)
        resources.ApplyResources(Me.SimpleLabelItemPolozkaMnozstvo, "SimpleLabelItemPolozkaMnozstvo")
        Me.SimpleLabelItemPolozkaMnozstvo.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.SimpleLabelItemPolozkaMnozstvo.TextSize = New System.Drawing.Size(113, 13)
        '
        'BLayoutControlItemPolozky
        '
        Me.BLayoutControlItemPolozky.Control = Me.BGridControlPolozky
        Me.BLayoutControlItemPolozky.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlItemPolozky.Name = "BLayoutControlItemPolozky"
        Me.BLayoutControlItemPolozky.Size = New System.Drawing.Size(501, 420)
        Me.BLayoutControlItemPolozky.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItemPolozky.TextVisible = False
        '
        'SplitterItem1
        '
        Me.SplitterItem1.AllowHotTrack = True
        Me.SplitterItem1.Location = New System.Drawing.Point(501, 0)
        Me.SplitterItem1.Name = "SplitterItem1"
        Me.SplitterItem1.Size = New System.Drawing.Size(10, 452)
        '
        'BLayoutControlItemGridHore
        '
        Me.BLayoutControlItemGridHore.Control = Me.BSimpleButtonGridHore
        Me.BLayoutControlItemGridHore.Location = New System.Drawing.Point(0, 420)
        Me.BLayoutControlItemGridHore.MaxSize = New System.Drawing.Size(34, 32)
        Me.BLayoutControlItemGridHore.MinSize = New System.Drawing.Size(34, 32)
        Me.BLayoutControlItemGridHore.Name = "BLayoutControlItemGridHore"
        Me.BLayoutControlItemGridHore.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 5, 5)
        Me.BLayoutControlItemGridHore.Size = New System.Drawing.Size(34, 32)
        Me.BLayoutControlItemGridHore.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.BLayoutControlItemGridHore.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItemGridHore.TextVisible = False
        '
        'BLayoutControlItemGridVyssie
        '
        Me.BLayoutControlItemGridVyssie.Control = Me.BSimpleButtonGridVyssie
        Me.BLayoutControlItemGridVyssie.Location = New System.Drawing.Point(34, 420)
        Me.BLayoutControlItemGridVyssie.MaxSize = New System.Drawing.Size(34, 32)
        Me.BLayoutControlItemGridVyssie.MinSize = New System.Drawing.Size(34, 32)
        Me.BLayoutControlItemGridVyssie.Name = "BLayoutControlItemGridVyssie"
        Me.BLayoutControlItemGridVyssie.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 5, 5)
        Me.BLayoutControlItemGridVyssie.Size = New System.Drawing.Size(34, 32)
        Me.BLayoutControlItemGridVyssie.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.BLayoutControlItemGridVyssie.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItemGridVyssie.TextVisible = False
        '
        'BLayoutControlItemGridNizsie
        '
        Me.BLayoutControlItemGridNizsie.Control = Me.BSimpleButtonGridNizsie
        Me.BLayoutControlItemGridNizsie.Location = New System.Drawing.Point(433, 420)
        Me.BLayoutControlItemGridNizsie.MaxSize = New System.Drawing.Size(34, 32)
        Me.BLayoutControlItemGridNizsie.MinSize = New System.Drawing.Size(34, 32)
        Me.BLayoutControlItemGridNizsie.Name = "BLayoutControlItemGridNizsie"
        Me.BLayoutControlItemGridNizsie.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 5, 5)
        Me.BLayoutControlItemGridNizsie.Size = New System.Drawing.Size(34, 32)
        Me.BLayoutControlItemGridNizsie.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.BLayoutControlItemGridNizsie.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItemGridNizsie.TextVisible = False
        '
        'BLayoutControlItemGridDole
        '
        Me.BLayoutControlItemGridDole.Control = Me.BSimpleButtonGridDole
        Me.BLayoutControlItemGridDole.Location = New System.Drawing.Point(467, 420)
        Me.BLayoutControlItemGridDole.MaxSize = New System.Drawing.Size(34, 32)
        Me.BLayoutControlItemGridDole.MinSize = New System.Drawing.Size(34, 32)
        Me.BLayoutControlItemGridDole.Name = "BLayoutControlItemGridDole"
        Me.BLayoutControlItemGridDole.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 5, 5)
        Me.BLayoutControlItemGridDole.Size = New System.Drawing.Size(34, 32)
        Me.BLayoutControlItemGridDole.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.BLayoutControlItemGridDole.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItemGridDole.TextVisible = False
        '
        'EmptySpaceItem5
        '
        Me.EmptySpaceItem5.AllowHotTrack = False
        Me.EmptySpaceItem5.Location = New System.Drawing.Point(68, 420)
        Me.EmptySpaceItem5.Name = "EmptySpaceItem5"
        Me.EmptySpaceItem5.Size = New System.Drawing.Size(365, 32)
        Me.EmptySpaceItem5.TextSize = New System.Drawing.Size(0, 0)
        '
        'BLayoutControlItemZrusit
        '
        Me.BLayoutControlItemZrusit.Control = Me.BSimpleButtonZrusit
        Me.BLayoutControlItemZrusit.Location = New System.Drawing.Point(962, 420)
        Me.BLayoutControlItemZrusit.Name = "BLayoutControlItemZrusit"
        Me.BLayoutControlItemZrusit.Size = New System.Drawing.Size(136, 32)
        Me.BLayoutControlItemZrusit.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItemZrusit.TextVisible = False
        '
        'BGridLookUpEditXnoPozicia
        '
        Me.BGridLookUpEditXnoPozicia.DetailMember = Nothing
        Me.BGridLookUpEditXnoPozicia.EditValueObject = Nothing
        Me.BGridLookUpEditXnoPozicia.EnterIndex = 0
        Me.BGridLookUpEditXnoPozicia.EnterStop = False
        Me.BGridLookUpEditXnoPozicia.Funkcie = Nothing
        Me.BGridLookUpEditXnoPozicia.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BGridLookUpEditXnoPozicia, "BGridLookUpEditXnoPozicia")
        Me.BGridLookUpEditXnoPozicia.Name = "BGridLookUpEditXnoPozicia"
        Me.BGridLookUpEditXnoPozicia.NoCriteriaAutoHodnota = False
        Me.BGridLookUpEditXnoPozicia.NoUpAndDown = False
        Me.BGridLookUpEditXnoPozicia.ParentObject = Nothing
        Me.BGridLookUpEditXnoPozicia.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BGridLookUpEditXnoPozicia.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BGridLookUpEditXnoPozicia.Properties.PopupView = Me.BGridLookUpEditXno1View
        Me.BGridLookUpEditXnoPozicia.StyleController = Me.BLayoutControlMain
        Me.BGridLookUpEditXnoPozicia.VypniEditTlacitka = False
        Me.BGridLookUpEditXnoPozicia.VypniTriBodkyTlacitka = False
        Me.BGridLookUpEditXnoPozicia.ZapniPictureButtons = False
        '
        'BGridLookUpEditXno1View
        '
        Me.BGridLookUpEditXno1View.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.BGridLookUpEditXno1View.Name = "BGridLookUpEditXno1View"
        Me.BGridLookUpEditXno1View.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.BGridLookUpEditXno1View.OptionsView.ShowGroupPanel = False
        '
        'BLayoutControlItem1
        '
        Me.BLayoutControlItem1.Control = Me.BGridLookUpEditXnoPozicia
        resources.ApplyResources(Me.BLayoutControlItem1, "BLayoutControlItem1")
        Me.BLayoutControlItem1.Location = New System.Drawing.Point(511, 0)
        Me.BLayoutControlItem1.Name = "BLayoutControlItem1"
        Me.BLayoutControlItem1.Size = New System.Drawing.Size(202, 30)
        Me.BLayoutControlItem1.TextSize = New System.Drawing.Size(46, 13)
        '
        'GridSkladovePozicieDoklad
        '
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.BLayoutControlMain)
        Me.Name = "GridSkladovePozicieDoklad"
        CType(Me.BLayoutControlMain, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControlMain.ResumeLayout(False)
        CType(Me.BGridControlPolozky, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BGridViewPolozky, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditMnozstvo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemUlozit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemBCalcEditMnozstvo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemPridat, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleSeparator1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelItemPolozkaMnozstvo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemPolozky, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SplitterItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemGridHore, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemGridVyssie, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemGridNizsie, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemGridDole, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemZrusit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BGridLookUpEditXnoPozicia.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BGridLookUpEditXno1View, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents BLayoutControlMain As ObneDor.Fw.Win.bLayoutControl
    Friend WithEvents LayoutControlGroup1 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents BSimpleButtonUlozit As ObneDor.Fw.Win.bSimpleButton
    Friend WithEvents BLayoutControlItemUlozit As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem1 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem3 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem4 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BSimpleButtonPridat As ObneDor.Fw.Win.bSimpleButton
    Friend WithEvents BLayoutControlItemPridat As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents UPanelGridZoznam As uPanelGridSarzaPol
    Friend WithEvents BLayoutControlItem2 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BCalcEditMnozstvo As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BLayoutControlItemBCalcEditMnozstvo As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents SimpleSeparator1 As DevExpress.XtraLayout.SimpleSeparator
    Friend WithEvents EmptySpaceItem2 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents SimpleLabelItemPolozkaMnozstvo As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents BGridControlPolozky As ObneDor.Fw.Win.bGridControl
    Friend WithEvents BGridViewPolozky As ObneDor.Fw.Win.bGridView
    Friend WithEvents BLayoutControlItemPolozky As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents SplitterItem1 As DevExpress.XtraLayout.SplitterItem
    Friend WithEvents GridColumnSklad As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumnNazov As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumnMnozstvo As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumnCislo As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents BSimpleButtonGridHore As ObneDor.Fw.Win.bSimpleButton
    Friend WithEvents EmptySpaceItem5 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BLayoutControlItemGridHore As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BSimpleButtonGridDole As ObneDor.Fw.Win.bSimpleButton
    Friend WithEvents BSimpleButtonGridNizsie As ObneDor.Fw.Win.bSimpleButton
    Friend WithEvents BSimpleButtonGridVyssie As ObneDor.Fw.Win.bSimpleButton
    Friend WithEvents BLayoutControlItemGridVyssie As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItemGridNizsie As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItemGridDole As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BSimpleButtonZrusit As ObneDor.Fw.Win.bSimpleButton
    Friend WithEvents BLayoutControlItemZrusit As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BGridLookUpEditXnoPozicia As ObneDor.Fw.Win.bGridLookUpEditXno
    Friend WithEvents BGridLookUpEditXno1View As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents BLayoutControlItem1 As ObneDor.Fw.Win.bLayoutControlItem
End Class
End Namespace
