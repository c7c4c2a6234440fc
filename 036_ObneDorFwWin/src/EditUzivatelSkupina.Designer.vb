<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class EditUzivatelSkupina
    Inherits ObneDor.Fw.Win._frmEditDetail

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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EditUzivatelSkupina))
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.BCheckEditSpolocneNastavenia = New ObneDor.Fw.Win.bCheckEdit()
        Me.BTextEditSkupinaCislo = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEditSkupinaID = New ObneDor.Fw.Win.bTextEdit()
        Me.BLookUpEditXnoSkupina = New ObneDor.Fw.Win.bLookUpEditXno()
        Me.UpanelGridOpravneniaAgenda1 = New ObneDor.Fw.Win.UpanelGridOpravneniaAgenda()
        Me.UpanelGridOpravnenia1 = New ObneDor.Fw.Win.UpanelGridOpravnenia()
        Me.BTextEditLoginMeno = New ObneDor.Fw.Win.bTextEdit()
        Me.BImageComboBoxEditTypSkupiny = New ObneDor.Fw.Win.bImageComboBoxEdit()
        Me.LayoutControlItemSkupinaID = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemSkupinaCislo = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.TabbedControlGroup1 = New DevExpress.XtraLayout.TabbedControlGroup()
        Me.LayoutControlGroup2 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlGroup3 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem3 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem4 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem10 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItemTypSkupiny = New DevExpress.XtraLayout.EmptySpaceItem()
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.BCheckEditSpolocneNastavenia.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditSkupinaCislo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditSkupinaID.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditXnoSkupina.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditLoginMeno.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BImageComboBoxEditTypSkupiny.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemSkupinaID, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemSkupinaCislo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TabbedControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItemTypSkupiny, System.ComponentModel.ISupportInitialize).BeginInit()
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
        resources.ApplyResources(Me.UcStyriEditTlacitka1, "UcStyriEditTlacitka1")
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
        Me.BarStaticItemNadpis.ItemAppearance.Normal.FontSizeDelta = CType(resources.GetObject("BarStaticItemNadpis.ItemAppearance.Normal.FontSizeDelta"), Integer)
        Me.BarStaticItemNadpis.ItemAppearance.Normal.FontStyleDelta = CType(resources.GetObject("BarStaticItemNadpis.ItemAppearance.Normal.FontStyleDelta"), System.Drawing.FontStyle)
        Me.BarStaticItemNadpis.ItemAppearance.Normal.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.BarStaticItemNadpis.ItemAppearance.Normal.Options.UseFont = True
        Me.BarStaticItemNadpis.ItemAppearance.Normal.Options.UseForeColor = True
        '
        'BarButtonItemUloz
        '
        Me.BarButtonItemUloz.ImageOptions.Image = CType(resources.GetObject("BarButtonItemUloz.ImageOptions.Image"), System.Drawing.Image)
        '
        'BLayoutControl1
        '
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditSpolocneNastavenia)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditSkupinaCislo)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditSkupinaID)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditXnoSkupina)
        Me.BLayoutControl1.Controls.Add(Me.UpanelGridOpravneniaAgenda1)
        Me.BLayoutControl1.Controls.Add(Me.UpanelGridOpravnenia1)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditLoginMeno)
        Me.BLayoutControl1.Controls.Add(Me.BImageComboBoxEditTypSkupiny)
        resources.ApplyResources(Me.BLayoutControl1, "BLayoutControl1")
        Me.BLayoutControl1.HiddenItems.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItemSkupinaID, Me.LayoutControlItemSkupinaCislo})
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(537, 117, 450, 400)
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.OptionsView.UseSkinIndents = False
        Me.BLayoutControl1.Root = Me.LayoutControlGroup1
        '
        'BCheckEditSpolocneNastavenia
        '
        Me.BCheckEditSpolocneNastavenia.EnterIndex = 0
        Me.BCheckEditSpolocneNastavenia.EnterStop = False
        Me.BCheckEditSpolocneNastavenia.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditSpolocneNastavenia, "BCheckEditSpolocneNastavenia")
        Me.BCheckEditSpolocneNastavenia.MenuManager = Me.BarManagerEdit
        Me.BCheckEditSpolocneNastavenia.Name = "BCheckEditSpolocneNastavenia"
        Me.BCheckEditSpolocneNastavenia.Properties.Caption = resources.GetString("BCheckEditSpolocneNastavenia.Properties.Caption")
        Me.BCheckEditSpolocneNastavenia.StyleController = Me.BLayoutControl1
        '
        'BTextEditSkupinaCislo
        '
        Me.BTextEditSkupinaCislo.EnterIndex = 0
        Me.BTextEditSkupinaCislo.EnterStop = False
        Me.BTextEditSkupinaCislo.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditSkupinaCislo, "BTextEditSkupinaCislo")
        Me.BTextEditSkupinaCislo.MenuManager = Me.BarManagerEdit
        Me.BTextEditSkupinaCislo.Name = "BTextEditSkupinaCislo"
        Me.BTextEditSkupinaCislo.NoUpAndDown = True
        Me.BTextEditSkupinaCislo.ReadOnlyKeepNormalColors = True
        Me.BTextEditSkupinaCislo.StyleController = Me.BLayoutControl1
        '
        'BTextEditSkupinaID
        '
        Me.BTextEditSkupinaID.EnterIndex = 0
        Me.BTextEditSkupinaID.EnterStop = False
        Me.BTextEditSkupinaID.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditSkupinaID, "BTextEditSkupinaID")
        Me.BTextEditSkupinaID.MenuManager = Me.BarManagerEdit
        Me.BTextEditSkupinaID.Name = "BTextEditSkupinaID"
        Me.BTextEditSkupinaID.NoUpAndDown = True
        Me.BTextEditSkupinaID.ReadOnlyKeepNormalColors = True
        Me.BTextEditSkupinaID.StyleController = Me.BLayoutControl1
        '
        'BLookUpEditXnoSkupina
        '
        Me.BLookUpEditXnoSkupina.DajLenPrezeranie = False
        Me.BLookUpEditXnoSkupina.DetailMember = Nothing
        Me.BLookUpEditXnoSkupina.EditValueObject = Nothing
        Me.BLookUpEditXnoSkupina.EnterIndex = 0
        Me.BLookUpEditXnoSkupina.EnterMoveNextControl = True
        Me.BLookUpEditXnoSkupina.EnterStop = False
        Me.BLookUpEditXnoSkupina.Funkcie = Nothing
        Me.BLookUpEditXnoSkupina.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpEditXnoSkupina, "BLookUpEditXnoSkupina")
        Me.BLookUpEditXnoSkupina.MenuManager = Me.BarManagerEdit
        Me.BLookUpEditXnoSkupina.Name = "BLookUpEditXnoSkupina"
        Me.BLookUpEditXnoSkupina.NoCriteriaAutoHodnota = False
        Me.BLookUpEditXnoSkupina.NoUpAndDown = True
        Me.BLookUpEditXnoSkupina.ParentObject = Nothing
        Me.BLookUpEditXnoSkupina.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpEditXnoSkupina.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BLookUpEditXnoSkupina.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpEditXnoSkupina.Properties.BestFitMode = DevExpress.XtraEditors.Controls.BestFitMode.BestFitResizePopup
        Me.BLookUpEditXnoSkupina.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditXnoSkupina.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditXnoSkupina.Properties.NullText = resources.GetString("BLookUpEditXnoSkupina.Properties.NullText")
        Me.BLookUpEditXnoSkupina.StyleController = Me.BLayoutControl1
        Me.BLookUpEditXnoSkupina.VypniEditTlacitka = False
        Me.BLookUpEditXnoSkupina.VypniGridTlacitko = False
        Me.BLookUpEditXnoSkupina.VypniNovy = False
        Me.BLookUpEditXnoSkupina.VypniTriBodkyTlacitka = False
        '
        'UpanelGridOpravneniaAgenda1
        '
        Me.UpanelGridOpravneniaAgenda1.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.UpanelGridOpravneniaAgenda1.BarBackgroundColor = System.Drawing.Color.Transparent
        Me.UpanelGridOpravneniaAgenda1.ChangeColumnsDict = Nothing
        Me.UpanelGridOpravneniaAgenda1.DataObjectType = Nothing
        Me.UpanelGridOpravneniaAgenda1.DataSource = Nothing
        Me.UpanelGridOpravneniaAgenda1.DataTypeCollection = Nothing
        Me.UpanelGridOpravneniaAgenda1.DC_Postfix = ""
        Me.UpanelGridOpravneniaAgenda1.ExportImport = False
        Me.UpanelGridOpravneniaAgenda1.filteringUIContext = Nothing
        Me.UpanelGridOpravneniaAgenda1.FormatColumnsDict = Nothing
        Me.UpanelGridOpravneniaAgenda1.GridID = Nothing
        Me.UpanelGridOpravneniaAgenda1.GridStatusBar = ObneDor.Fw.Win.GridStatusBarItems.Standard
        Me.UpanelGridOpravneniaAgenda1.IsLinqDatasource = False
        Me.UpanelGridOpravneniaAgenda1.jePrezeraciMod = False
        Me.UpanelGridOpravneniaAgenda1.LinqIFSource = Nothing
        resources.ApplyResources(Me.UpanelGridOpravneniaAgenda1, "UpanelGridOpravneniaAgenda1")
        Me.UpanelGridOpravneniaAgenda1.MaSumary = False
        Me.UpanelGridOpravneniaAgenda1.NahradnyTypPreTlacak = Nothing
        Me.UpanelGridOpravneniaAgenda1.Name = "UpanelGridOpravneniaAgenda1"
        Me.UpanelGridOpravneniaAgenda1.NazovPracovnehoPrvku = Nothing
        Me.UpanelGridOpravneniaAgenda1.NechcemNacitavatPohlady = False
        Me.UpanelGridOpravneniaAgenda1.NechcemSpravuFiltrov = False
        Me.UpanelGridOpravneniaAgenda1.NedavatMesiacDoTextu = False
        Me.UpanelGridOpravneniaAgenda1.NotSaveRestore = False
        Me.UpanelGridOpravneniaAgenda1.oAplikaciaData = Nothing
        Me.UpanelGridOpravneniaAgenda1.oAplikaciaWin = Nothing
        Me.UpanelGridOpravneniaAgenda1.ObdobiePanelu = Nothing
        Me.UpanelGridOpravneniaAgenda1.Oid = ""
        Me.UpanelGridOpravneniaAgenda1.oStlpceHelper = Nothing
        Me.UpanelGridOpravneniaAgenda1.ParentPanel = Nothing
        Me.UpanelGridOpravneniaAgenda1.PivotForm = Nothing
        Me.UpanelGridOpravneniaAgenda1.PomObjectType = Nothing
        Me.UpanelGridOpravneniaAgenda1.PovolDragDropNaPaneli = False
        Me.UpanelGridOpravneniaAgenda1.PriamaTlac = False
        Me.UpanelGridOpravneniaAgenda1.QuickSearchEnabled = False
        Me.UpanelGridOpravneniaAgenda1.RiadkovaEditacia = False
        Me.UpanelGridOpravneniaAgenda1.RokVisible = False
        Me.UpanelGridOpravneniaAgenda1.SchovavatTooBar = False
        Me.UpanelGridOpravneniaAgenda1.SchovavatZalozku = False
        Me.UpanelGridOpravneniaAgenda1.SpravcaRozlozeni = Nothing
        Me.UpanelGridOpravneniaAgenda1.StlpcePostFix = Nothing
        Me.UpanelGridOpravneniaAgenda1.StlpcePostFixPivot = Nothing
        Me.UpanelGridOpravneniaAgenda1.Uow = Nothing
        Me.UpanelGridOpravneniaAgenda1.UseQuickSearch = True
        Me.UpanelGridOpravneniaAgenda1.ZakazKopia = False
        Me.UpanelGridOpravneniaAgenda1.ZobrazitBarNadpis = True
        '
        'UpanelGridOpravnenia1
        '
        Me.UpanelGridOpravnenia1.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.UpanelGridOpravnenia1.BarBackgroundColor = System.Drawing.Color.Transparent
        Me.UpanelGridOpravnenia1.ChangeColumnsDict = Nothing
        Me.UpanelGridOpravnenia1.DataObjectType = Nothing
        Me.UpanelGridOpravnenia1.DataSource = Nothing
        Me.UpanelGridOpravnenia1.DataTypeCollection = Nothing
        Me.UpanelGridOpravnenia1.DC_Postfix = ""
        Me.UpanelGridOpravnenia1.ExportImport = False
        Me.UpanelGridOpravnenia1.filteringUIContext = Nothing
        Me.UpanelGridOpravnenia1.FormatColumnsDict = Nothing
        Me.UpanelGridOpravnenia1.GridID = Nothing
        Me.UpanelGridOpravnenia1.GridStatusBar = ObneDor.Fw.Win.GridStatusBarItems.Standard
        Me.UpanelGridOpravnenia1.IsLinqDatasource = False
        Me.UpanelGridOpravnenia1.jePrezeraciMod = False
        Me.UpanelGridOpravnenia1.LinqIFSource = Nothing
        resources.ApplyResources(Me.UpanelGridOpravnenia1, "UpanelGridOpravnenia1")
        Me.UpanelGridOpravnenia1.MaSumary = False
        Me.UpanelGridOpravnenia1.NahradnyTypPreTlacak = Nothing
        Me.UpanelGridOpravnenia1.Name = "UpanelGridOpravnenia1"
        Me.UpanelGridOpravnenia1.NazovPracovnehoPrvku = Nothing
        Me.UpanelGridOpravnenia1.NechcemNacitavatPohlady = False
        Me.UpanelGridOpravnenia1.NechcemSpravuFiltrov = False
        Me.UpanelGridOpravnenia1.NedavatMesiacDoTextu = False
        Me.UpanelGridOpravnenia1.NotSaveRestore = False
        Me.UpanelGridOpravnenia1.oAplikaciaData = Nothing
        Me.UpanelGridOpravnenia1.oAplikaciaWin = Nothing
        Me.UpanelGridOpravnenia1.ObdobiePanelu = Nothing
        Me.UpanelGridOpravnenia1.Oid = ""
        Me.UpanelGridOpravnenia1.oStlpceHelper = Nothing
        Me.UpanelGridOpravnenia1.ParentPanel = Nothing
        Me.UpanelGridOpravnenia1.PivotForm = Nothing
        Me.UpanelGridOpravnenia1.PomObjectType = Nothing
        Me.UpanelGridOpravnenia1.PovolDragDropNaPaneli = False
        Me.UpanelGridOpravnenia1.PriamaTlac = False
        Me.UpanelGridOpravnenia1.QuickSearchEnabled = False
        Me.UpanelGridOpravnenia1.RiadkovaEditacia = False
        Me.UpanelGridOpravnenia1.RokVisible = False
        Me.UpanelGridOpravnenia1.SchovavatTooBar = False
        Me.UpanelGridOpravnenia1.SchovavatZalozku = False
        Me.UpanelGridOpravnenia1.SpravcaRozlozeni = Nothing
        Me.UpanelGridOpravnenia1.StlpcePostFix = Nothing
        Me.UpanelGridOpravnenia1.StlpcePostFixPivot = Nothing
        Me.UpanelGridOpravnenia1.Uow = Nothing
        Me.UpanelGridOpravnenia1.UseQuickSearch = True
        Me.UpanelGridOpravnenia1.ZakazKopia = False
        Me.UpanelGridOpravnenia1.ZobrazitBarNadpis = True
        '
        'BTextEditLoginMeno
        '
        Me.BTextEditLoginMeno.EnterIndex = 0
        Me.BTextEditLoginMeno.EnterMoveNextControl = True
        Me.BTextEditLoginMeno.EnterStop = False
        Me.BTextEditLoginMeno.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditLoginMeno, "BTextEditLoginMeno")
        Me.BTextEditLoginMeno.MenuManager = Me.BarManagerEdit
        Me.BTextEditLoginMeno.Name = "BTextEditLoginMeno"
        Me.BTextEditLoginMeno.NoUpAndDown = True
        Me.BTextEditLoginMeno.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BTextEditLoginMeno.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditLoginMeno.ReadOnlyKeepNormalColors = True
        Me.BTextEditLoginMeno.StyleController = Me.BLayoutControl1
        '
        'BImageComboBoxEditTypSkupiny
        '
        resources.ApplyResources(Me.BImageComboBoxEditTypSkupiny, "BImageComboBoxEditTypSkupiny")
        Me.BImageComboBoxEditTypSkupiny.EnterIndex = 0
        Me.BImageComboBoxEditTypSkupiny.EnterMoveNextControl = True
        Me.BImageComboBoxEditTypSkupiny.EnterStop = False
        Me.BImageComboBoxEditTypSkupiny.HodnotaAutomatickyPamatat = False
        Me.BImageComboBoxEditTypSkupiny.Name = "BImageComboBoxEditTypSkupiny"
        Me.BImageComboBoxEditTypSkupiny.NoUpAndDown = True
        Me.BImageComboBoxEditTypSkupiny.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BImageComboBoxEditTypSkupiny.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BImageComboBoxEditTypSkupiny.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BImageComboBoxEditTypSkupiny.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BImageComboBoxEditTypSkupiny.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BImageComboBoxEditTypSkupiny.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.BImageComboBoxEditTypSkupiny.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.BImageComboBoxEditTypSkupiny.Properties.ImmediatePopup = True
        Me.BImageComboBoxEditTypSkupiny.Properties.NullText = resources.GetString("BImageComboBoxEditTypSkupiny.Properties.NullText")
        Me.BImageComboBoxEditTypSkupiny.StyleController = Me.BLayoutControl1
        '
        'LayoutControlItemSkupinaID
        '
        Me.LayoutControlItemSkupinaID.Control = Me.BTextEditSkupinaID
        resources.ApplyResources(Me.LayoutControlItemSkupinaID, "LayoutControlItemSkupinaID")
        Me.LayoutControlItemSkupinaID.Location = New System.Drawing.Point(305, 30)
        Me.LayoutControlItemSkupinaID.Name = "LayoutControlItemSkupinaID"
        Me.LayoutControlItemSkupinaID.Size = New System.Drawing.Size(177, 30)
        Me.LayoutControlItemSkupinaID.TextSize = New System.Drawing.Size(50, 20)
        '
        'LayoutControlItemSkupinaCislo
        '
        Me.LayoutControlItemSkupinaCislo.Control = Me.BTextEditSkupinaCislo
        resources.ApplyResources(Me.LayoutControlItemSkupinaCislo, "LayoutControlItemSkupinaCislo")
        Me.LayoutControlItemSkupinaCislo.Location = New System.Drawing.Point(305, 30)
        Me.LayoutControlItemSkupinaCislo.Name = "LayoutControlItemSkupinaCislo"
        Me.LayoutControlItemSkupinaCislo.Size = New System.Drawing.Size(177, 60)
        Me.LayoutControlItemSkupinaCislo.TextSize = New System.Drawing.Size(50, 20)
        '
        'LayoutControlGroup1
        '
        resources.ApplyResources(Me.LayoutControlGroup1, "LayoutControlGroup1")
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1, Me.TabbedControlGroup1, Me.LayoutControlItem4, Me.LayoutControlItem10, Me.BLayoutControlItem1, Me.EmptySpaceItemTypSkupiny})
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(567, 362)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.BTextEditLoginMeno
        resources.ApplyResources(Me.LayoutControlItem1, "LayoutControlItem1")
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(567, 30)
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(94, 13)
        '
        'TabbedControlGroup1
        '
        resources.ApplyResources(Me.TabbedControlGroup1, "TabbedControlGroup1")
        Me.TabbedControlGroup1.Location = New System.Drawing.Point(0, 120)
        Me.TabbedControlGroup1.Name = "TabbedControlGroup1"
        Me.TabbedControlGroup1.SelectedTabPage = Me.LayoutControlGroup2
        Me.TabbedControlGroup1.Size = New System.Drawing.Size(567, 242)
        Me.TabbedControlGroup1.TabPages.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlGroup2, Me.LayoutControlGroup3})
        '
        'LayoutControlGroup2
        '
        resources.ApplyResources(Me.LayoutControlGroup2, "LayoutControlGroup2")
        Me.LayoutControlGroup2.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem2})
        Me.LayoutControlGroup2.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup2.Name = "LayoutControlGroup2"
        Me.LayoutControlGroup2.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup2.Size = New System.Drawing.Size(563, 215)
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.UpanelGridOpravnenia1
        resources.ApplyResources(Me.LayoutControlItem2, "LayoutControlItem2")
        Me.LayoutControlItem2.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(563, 215)
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem2.TextVisible = False
        '
        'LayoutControlGroup3
        '
        resources.ApplyResources(Me.LayoutControlGroup3, "LayoutControlGroup3")
        Me.LayoutControlGroup3.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem3})
        Me.LayoutControlGroup3.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup3.Name = "LayoutControlGroup3"
        Me.LayoutControlGroup3.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup3.Size = New System.Drawing.Size(563, 215)
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.UpanelGridOpravneniaAgenda1
        resources.ApplyResources(Me.LayoutControlItem3, "LayoutControlItem3")
        Me.LayoutControlItem3.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(563, 215)
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem3.TextVisible = False
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.BLookUpEditXnoSkupina
        resources.ApplyResources(Me.LayoutControlItem4, "LayoutControlItem4")
        Me.LayoutControlItem4.Location = New System.Drawing.Point(0, 30)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(567, 30)
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(94, 13)
        '
        'LayoutControlItem10
        '
        Me.LayoutControlItem10.Control = Me.BImageComboBoxEditTypSkupiny
        resources.ApplyResources(Me.LayoutControlItem10, "LayoutControlItem10")
        Me.LayoutControlItem10.Location = New System.Drawing.Point(0, 60)
        Me.LayoutControlItem10.Name = "LayoutControlItem10"
        Me.LayoutControlItem10.Size = New System.Drawing.Size(283, 30)
        Me.LayoutControlItem10.TextSize = New System.Drawing.Size(94, 13)
        '
        'BLayoutControlItem1
        '
        Me.BLayoutControlItem1.Control = Me.BCheckEditSpolocneNastavenia
        Me.BLayoutControlItem1.Location = New System.Drawing.Point(0, 90)
        Me.BLayoutControlItem1.Name = "BLayoutControlItem1"
        Me.BLayoutControlItem1.Size = New System.Drawing.Size(567, 30)
        Me.BLayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem1.TextVisible = False
        '
        'EmptySpaceItemTypSkupiny
        '
        Me.EmptySpaceItemTypSkupiny.AllowHotTrack = False
        Me.EmptySpaceItemTypSkupiny.Location = New System.Drawing.Point(283, 60)
        Me.EmptySpaceItemTypSkupiny.Name = "EmptySpaceItemTypSkupiny"
        Me.EmptySpaceItemTypSkupiny.Size = New System.Drawing.Size(284, 30)
        Me.EmptySpaceItemTypSkupiny.TextSize = New System.Drawing.Size(0, 0)
        '
        'EditUzivatelSkupina
        '
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Name = "EditUzivatelSkupina"
        Me.Controls.SetChildIndex(Me.UcStyriEditTlacitka1, 0)
        Me.Controls.SetChildIndex(Me.BLayoutControl1, 0)
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.BCheckEditSpolocneNastavenia.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditSkupinaCislo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditSkupinaID.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditXnoSkupina.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditLoginMeno.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BImageComboBoxEditTypSkupiny.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemSkupinaID, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemSkupinaCislo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TabbedControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItemTypSkupiny, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents BLayoutControl1 As ObneDor.Fw.Win.bLayoutControl
    Friend WithEvents LayoutControlGroup1 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents BTextEditLoginMeno As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents LayoutControlItem1 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents UpanelGridOpravnenia1 As ObneDor.Fw.Win.UpanelGridOpravnenia
    Friend WithEvents TabbedControlGroup1 As DevExpress.XtraLayout.TabbedControlGroup
    Friend WithEvents LayoutControlGroup2 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents LayoutControlItem2 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlGroup3 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents UpanelGridOpravneniaAgenda1 As ObneDor.Fw.Win.UpanelGridOpravneniaAgenda
    Friend WithEvents LayoutControlItem3 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLookUpEditXnoSkupina As ObneDor.Fw.Win.bLookUpEditXno
    Friend WithEvents LayoutControlItem4 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BImageComboBoxEditTypSkupiny As ObneDor.Fw.Win.bImageComboBoxEdit
    Friend WithEvents LayoutControlItem10 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BTextEditSkupinaCislo As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents BTextEditSkupinaID As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents LayoutControlItemSkupinaID As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItemSkupinaCislo As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BCheckEditSpolocneNastavenia As bCheckEdit
    Friend WithEvents BLayoutControlItem1 As bLayoutControlItem
    Friend WithEvents EmptySpaceItemTypSkupiny As DevExpress.XtraLayout.EmptySpaceItem
End Class
