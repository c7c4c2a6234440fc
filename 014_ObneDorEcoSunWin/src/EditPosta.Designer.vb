Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

Partial Public Class EditPosta
    Inherits ObneDor.Fw.Win._frmEditDetail

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EditPosta))
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.BTextEditAdresaFakt = New ObneDor.Fw.Win.bTextEdit()
        Me.BGridLookUpEditXnoAdresa = New ObneDor.Fw.Win.bGridLookUpEditXno()
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.UPanelGridUlohy = New ObneDor.EcoSun.Win.uPanelGridUloha()
        Me.BTextEditArchivCislo = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEditCislo = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEditPocPriloh = New ObneDor.Fw.Win.bCalcEdit()
        Me.BTextEditPocListov = New ObneDor.Fw.Win.bCalcEdit()
        Me.BTextEditArchCislo = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEditZnackaRoku = New ObneDor.Fw.Win.bTextEdit()
        Me.BGridLookUpEditXnoOdKohoKomu = New ObneDor.Fw.Win.bGridLookUpEditXno()
        Me.BLookUpEditXpcTypDoruc = New ObneDor.Fw.Win.bLookUpEditXpc()
        Me.BCheckEditDorPrij = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCheckEditDorPod = New ObneDor.Fw.Win.bCheckEdit()
        Me.BLookUpPodkategoria = New ObneDor.Fw.Win.bLookUpEdit()
        Me.BLookUpEditTypPosty = New ObneDor.Fw.Win.bImageComboBoxEdit()
        Me.BGridLookUpEditXnoPripad = New ObneDor.Fw.Win.bGridLookUpEditXno()
        Me.BGridLookUpEditXno1View = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.BTextEditZalozena = New ObneDor.Fw.Win.bTextEdit()
        Me.BDateEditDatumAktivity = New ObneDor.Fw.Win.bDateEdit()
        Me.BLookUpVytvoril = New ObneDor.Fw.Win.bLookUpEditXpc()
        Me.BTextEditZnacka = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEditPoznamka = New ObneDor.Fw.Win.bTextEdit()
        Me.BLookUpKategoria = New ObneDor.Fw.Win.bLookUpEditXpc()
        Me.UPanelGridSpracovanie = New ObneDor.EcoSun.Win.uPanelGridSpracovanie()
        Me.BTextEditPredmet = New ObneDor.Fw.Win.bTextEdit()
        Me.BLookUpZodpovedny = New ObneDor.Fw.Win.bLookUpEditXpc()
        Me.BLookUpStav = New ObneDor.Fw.Win.bLookUpEditXpc()
        Me.BDateEditDatum = New ObneDor.Fw.Win.bDateEdit()
        Me.BTextEditEvidencneCislo = New ObneDor.Fw.Win.bTextEdit()
        Me.UPanelGridPrilohy = New ObneDor.EcoSun.Win.uPanelGridFileEcoSun()
        Me.RepositoryItemComboBoxVyber = New DevExpress.XtraEditors.Repository.RepositoryItemComboBox()
        Me.BLookUpOrganizacia = New ObneDor.Fw.Win.bGridLookUpEditXno()
        Me.LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlGroup4 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem20 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem9 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem26 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem27 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem29 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.TabbedControlGroup2 = New DevExpress.XtraLayout.TabbedControlGroup()
        Me.LayoutControlGroup6 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem11 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem14 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem17 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem18 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem6 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem8 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem13 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem24 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem25 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemPoznamka = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem23 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem22 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlGroup5 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem5 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem7 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem15 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem10 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem16 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem19 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem1 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItem12 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlGroup2 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem3 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlGroup3 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem4 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlGroup7 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem28 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.Bar1 = New DevExpress.XtraBars.Bar()
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.BTextEditAdresaFakt.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BGridLookUpEditXnoAdresa.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditArchivCislo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditCislo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditPocPriloh.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditPocListov.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditArchCislo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditZnackaRoku.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BGridLookUpEditXnoOdKohoKomu.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditXpcTypDoruc.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditDorPrij.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditDorPod.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpPodkategoria.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditTypPosty.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BGridLookUpEditXnoPripad.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BGridLookUpEditXno1View, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditZalozena.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditDatumAktivity.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditDatumAktivity.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpVytvoril.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditZnacka.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditPoznamka.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpKategoria.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditPredmet.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpZodpovedny.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpStav.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditDatum.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditDatum.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditEvidencneCislo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemComboBoxVyber, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpOrganizacia.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem20, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem26, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem27, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem29, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TabbedControlGroup2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem17, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem18, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem24, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem25, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemPoznamka, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem23, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem22, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem16, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem19, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem28, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.BarManagerEdit.Bars.AddRange(New DevExpress.XtraBars.Bar() {Me.Bar1})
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
        Me.BLayoutControl1.Controls.Add(Me.BTextEditAdresaFakt)
        Me.BLayoutControl1.Controls.Add(Me.BGridLookUpEditXnoAdresa)
        Me.BLayoutControl1.Controls.Add(Me.UPanelGridUlohy)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditArchivCislo)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditCislo)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditPocPriloh)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditPocListov)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditArchCislo)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditZnackaRoku)
        Me.BLayoutControl1.Controls.Add(Me.BGridLookUpEditXnoOdKohoKomu)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditXpcTypDoruc)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditDorPrij)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditDorPod)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpPodkategoria)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditTypPosty)
        Me.BLayoutControl1.Controls.Add(Me.BGridLookUpEditXnoPripad)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditZalozena)
        Me.BLayoutControl1.Controls.Add(Me.BDateEditDatumAktivity)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpVytvoril)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditZnacka)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditPoznamka)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpKategoria)
        Me.BLayoutControl1.Controls.Add(Me.UPanelGridSpracovanie)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditPredmet)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpZodpovedny)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpStav)
        Me.BLayoutControl1.Controls.Add(Me.BDateEditDatum)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditEvidencneCislo)
        Me.BLayoutControl1.Controls.Add(Me.UPanelGridPrilohy)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpOrganizacia)
        resources.ApplyResources(Me.BLayoutControl1, "BLayoutControl1")
        Me.BLayoutControl1.HiddenItems.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.BLayoutControlItem1})
        Me.BLayoutControl1.LayoutVersion = "3"
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(631, 400, 250, 350)
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.OptionsView.UseSkinIndents = False
        Me.BLayoutControl1.Root = Me.LayoutControlGroup1
        '
        'BTextEditAdresaFakt
        '
        Me.BTextEditAdresaFakt.EnterIndex = 0
        Me.BTextEditAdresaFakt.EnterStop = False
        Me.BTextEditAdresaFakt.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditAdresaFakt, "BTextEditAdresaFakt")
        Me.BTextEditAdresaFakt.MenuManager = Me.BarManagerEdit
        Me.BTextEditAdresaFakt.Name = "BTextEditAdresaFakt"
        Me.BTextEditAdresaFakt.NoUpAndDown = True
        Me.BTextEditAdresaFakt.Properties.ReadOnly = True
        Me.BTextEditAdresaFakt.ReadOnlyKeepNormalColors = True
        Me.BTextEditAdresaFakt.StyleController = Me.BLayoutControl1
        '
        'BGridLookUpEditXnoAdresa
        '
        Me.BGridLookUpEditXnoAdresa.DetailMember = Nothing
        resources.ApplyResources(Me.BGridLookUpEditXnoAdresa, "BGridLookUpEditXnoAdresa")
        Me.BGridLookUpEditXnoAdresa.EditValueObject = Nothing
        Me.BGridLookUpEditXnoAdresa.EnterIndex = 0
        Me.BGridLookUpEditXnoAdresa.EnterMoveNextControl = True
        Me.BGridLookUpEditXnoAdresa.EnterStop = False
        Me.BGridLookUpEditXnoAdresa.Funkcie = Nothing
        Me.BGridLookUpEditXnoAdresa.HodnotaAutomatickyPamatat = False
        Me.BGridLookUpEditXnoAdresa.MenuManager = Me.BarManagerEdit
        Me.BGridLookUpEditXnoAdresa.Name = "BGridLookUpEditXnoAdresa"
        Me.BGridLookUpEditXnoAdresa.NoCriteriaAutoHodnota = False
        Me.BGridLookUpEditXnoAdresa.NoUpAndDown = False
        Me.BGridLookUpEditXnoAdresa.ParentObject = Nothing
        Me.BGridLookUpEditXnoAdresa.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BGridLookUpEditXnoAdresa.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BGridLookUpEditXnoAdresa.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BGridLookUpEditXnoAdresa.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BGridLookUpEditXnoAdresa.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BGridLookUpEditXnoAdresa.Properties.ImmediatePopup = True
        Me.BGridLookUpEditXnoAdresa.Properties.NullText = resources.GetString("BGridLookUpEditXnoAdresa.Properties.NullText")
        Me.BGridLookUpEditXnoAdresa.Properties.PopupView = Me.GridView1
        Me.BGridLookUpEditXnoAdresa.StyleController = Me.BLayoutControl1
        Me.BGridLookUpEditXnoAdresa.VypniEditTlacitka = False
        Me.BGridLookUpEditXnoAdresa.VypniTriBodkyTlacitka = False
        Me.BGridLookUpEditXnoAdresa.ZapniPictureButtons = False
        '
        'GridView1
        '
        Me.GridView1.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.GridView1.Name = "GridView1"
        Me.GridView1.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridView1.OptionsView.ShowGroupPanel = False
        '
        'UPanelGridUlohy
        '
        Me.UPanelGridUlohy.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.UPanelGridUlohy.BarBackgroundColor = System.Drawing.Color.Transparent
        Me.UPanelGridUlohy.ChangeColumnsDict = Nothing
        Me.UPanelGridUlohy.DataObjectType = Nothing
        Me.UPanelGridUlohy.DataSource = Nothing
        Me.UPanelGridUlohy.DataTypeCollection = Nothing
        Me.UPanelGridUlohy.DC_Postfix = ""
        Me.UPanelGridUlohy.filteringUIContext = Nothing
        Me.UPanelGridUlohy.FormatColumnsDict = Nothing
        Me.UPanelGridUlohy.GridID = Nothing
        Me.UPanelGridUlohy.GridStatusBar = 0
        Me.UPanelGridUlohy.IsLinqDatasource = False
        Me.UPanelGridUlohy.jePrezeraciMod = False
        Me.UPanelGridUlohy.LinqIFSource = Nothing
        resources.ApplyResources(Me.UPanelGridUlohy, "UPanelGridUlohy")
        Me.UPanelGridUlohy.MaSumary = False
        Me.UPanelGridUlohy.NahradnyTypPreTlacak = Nothing
        Me.UPanelGridUlohy.Name = "UPanelGridUlohy"
        Me.UPanelGridUlohy.NazovPracovnehoPrvku = Nothing
        Me.UPanelGridUlohy.NechcemNacitavatPohlady = False
        Me.UPanelGridUlohy.NechcemSpravuFiltrov = False
        Me.UPanelGridUlohy.NedavatMesiacDoTextu = False
        Me.UPanelGridUlohy.NotSaveRestore = False
        Me.UPanelGridUlohy.oAplikaciaData = Nothing
        Me.UPanelGridUlohy.oAplikaciaWin = Nothing
        Me.UPanelGridUlohy.ObdobiePanelu = Nothing
        Me.UPanelGridUlohy.Oid = ""
        Me.UPanelGridUlohy.oStlpceHelper = Nothing
        Me.UPanelGridUlohy.ParentPanel = Nothing
        Me.UPanelGridUlohy.PivotForm = Nothing
        Me.UPanelGridUlohy.PomObjectType = Nothing
        Me.UPanelGridUlohy.PovolDragDropNaPaneli = False
        Me.UPanelGridUlohy.PriamaTlac = False
        Me.UPanelGridUlohy.QuickSearchEnabled = False
        Me.UPanelGridUlohy.RiadkovaEditacia = False
        Me.UPanelGridUlohy.RokVisible = False
        Me.UPanelGridUlohy.SchovavatTooBar = False
        Me.UPanelGridUlohy.SchovavatZalozku = True
        Me.UPanelGridUlohy.SpravcaRozlozeni = Nothing
        Me.UPanelGridUlohy.StlpcePostFix = Nothing
        Me.UPanelGridUlohy.StlpcePostFixPivot = Nothing
        Me.UPanelGridUlohy.Typ = ObneDor.EcoSun.Data.eTypPripadu.Nič
        Me.UPanelGridUlohy.Uow = Nothing
        Me.UPanelGridUlohy.UseQuickSearch = True
        Me.UPanelGridUlohy.ZakazKopia = False
        Me.UPanelGridUlohy.ZobrazitBarNadpis = True
        '
        'BTextEditArchivCislo
        '
        Me.BTextEditArchivCislo.EnterIndex = 0
        Me.BTextEditArchivCislo.EnterMoveNextControl = True
        Me.BTextEditArchivCislo.EnterStop = False
        Me.BTextEditArchivCislo.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditArchivCislo, "BTextEditArchivCislo")
        Me.BTextEditArchivCislo.Name = "BTextEditArchivCislo"
        Me.BTextEditArchivCislo.NoUpAndDown = True
        Me.BTextEditArchivCislo.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BTextEditArchivCislo.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditArchivCislo.Properties.ReadOnly = True
        Me.BTextEditArchivCislo.ReadOnlyKeepNormalColors = True
        Me.BTextEditArchivCislo.StyleController = Me.BLayoutControl1
        Me.BTextEditArchivCislo.TabStop = False
        '
        'BTextEditCislo
        '
        Me.BTextEditCislo.EnterIndex = 0
        Me.BTextEditCislo.EnterMoveNextControl = True
        Me.BTextEditCislo.EnterStop = False
        Me.BTextEditCislo.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditCislo, "BTextEditCislo")
        Me.BTextEditCislo.Name = "BTextEditCislo"
        Me.BTextEditCislo.NoUpAndDown = True
        Me.BTextEditCislo.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BTextEditCislo.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditCislo.Properties.ReadOnly = True
        Me.BTextEditCislo.ReadOnlyKeepNormalColors = True
        Me.BTextEditCislo.StyleController = Me.BLayoutControl1
        Me.BTextEditCislo.TabStop = False
        '
        'BTextEditPocPriloh
        '
        Me.BTextEditPocPriloh.EnterIndex = 0
        Me.BTextEditPocPriloh.EnterMoveNextControl = True
        Me.BTextEditPocPriloh.EnterStop = False
        Me.BTextEditPocPriloh.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditPocPriloh, "BTextEditPocPriloh")
        Me.BTextEditPocPriloh.Name = "BTextEditPocPriloh"
        Me.BTextEditPocPriloh.NemenitDisabledColor = False
        Me.BTextEditPocPriloh.NezobrazovatKalkulacku = True
        Me.BTextEditPocPriloh.NezobrazovatNulu = False
        Me.BTextEditPocPriloh.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BTextEditPocPriloh.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditPocPriloh.StyleController = Me.BLayoutControl1
        Me.BTextEditPocPriloh.ZobrazovatNulyZaDesCiarkou = False
        '
        'BTextEditPocListov
        '
        Me.BTextEditPocListov.EnterIndex = 0
        Me.BTextEditPocListov.EnterMoveNextControl = True
        Me.BTextEditPocListov.EnterStop = False
        Me.BTextEditPocListov.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditPocListov, "BTextEditPocListov")
        Me.BTextEditPocListov.Name = "BTextEditPocListov"
        Me.BTextEditPocListov.NemenitDisabledColor = False
        Me.BTextEditPocListov.NezobrazovatKalkulacku = True
        Me.BTextEditPocListov.NezobrazovatNulu = False
        Me.BTextEditPocListov.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BTextEditPocListov.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditPocListov.StyleController = Me.BLayoutControl1
        Me.BTextEditPocListov.ZobrazovatNulyZaDesCiarkou = False
        '
        'BTextEditArchCislo
        '
        Me.BTextEditArchCislo.EnterIndex = 0
        Me.BTextEditArchCislo.EnterMoveNextControl = True
        Me.BTextEditArchCislo.EnterStop = False
        Me.BTextEditArchCislo.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditArchCislo, "BTextEditArchCislo")
        Me.BTextEditArchCislo.Name = "BTextEditArchCislo"
        Me.BTextEditArchCislo.NoUpAndDown = True
        Me.BTextEditArchCislo.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BTextEditArchCislo.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditArchCislo.ReadOnlyKeepNormalColors = True
        Me.BTextEditArchCislo.StyleController = Me.BLayoutControl1
        '
        'BTextEditZnackaRoku
        '
        Me.BTextEditZnackaRoku.EnterIndex = 0
        Me.BTextEditZnackaRoku.EnterMoveNextControl = True
        Me.BTextEditZnackaRoku.EnterStop = False
        Me.BTextEditZnackaRoku.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditZnackaRoku, "BTextEditZnackaRoku")
        Me.BTextEditZnackaRoku.Name = "BTextEditZnackaRoku"
        Me.BTextEditZnackaRoku.NoUpAndDown = True
        Me.BTextEditZnackaRoku.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BTextEditZnackaRoku.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditZnackaRoku.ReadOnlyKeepNormalColors = True
        Me.BTextEditZnackaRoku.StyleController = Me.BLayoutControl1
        '
        'BGridLookUpEditXnoOdKohoKomu
        '
        Me.BGridLookUpEditXnoOdKohoKomu.DetailMember = Nothing
        resources.ApplyResources(Me.BGridLookUpEditXnoOdKohoKomu, "BGridLookUpEditXnoOdKohoKomu")
        Me.BGridLookUpEditXnoOdKohoKomu.EditValueObject = Nothing
        Me.BGridLookUpEditXnoOdKohoKomu.EnterIndex = 0
        Me.BGridLookUpEditXnoOdKohoKomu.EnterMoveNextControl = True
        Me.BGridLookUpEditXnoOdKohoKomu.EnterStop = False
        Me.BGridLookUpEditXnoOdKohoKomu.Funkcie = Nothing
        Me.BGridLookUpEditXnoOdKohoKomu.HodnotaAutomatickyPamatat = False
        Me.BGridLookUpEditXnoOdKohoKomu.Name = "BGridLookUpEditXnoOdKohoKomu"
        Me.BGridLookUpEditXnoOdKohoKomu.NoCriteriaAutoHodnota = False
        Me.BGridLookUpEditXnoOdKohoKomu.NoUpAndDown = False
        Me.BGridLookUpEditXnoOdKohoKomu.ParentObject = Nothing
        Me.BGridLookUpEditXnoOdKohoKomu.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BGridLookUpEditXnoOdKohoKomu.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BGridLookUpEditXnoOdKohoKomu.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BGridLookUpEditXnoOdKohoKomu.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BGridLookUpEditXnoOdKohoKomu.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BGridLookUpEditXnoOdKohoKomu.Properties.NullText = resources.GetString("BGridLookUpEditXnoOdKohoKomu.Properties.NullText")
        Me.BGridLookUpEditXnoOdKohoKomu.StyleController = Me.BLayoutControl1
        Me.BGridLookUpEditXnoOdKohoKomu.VypniEditTlacitka = False
        Me.BGridLookUpEditXnoOdKohoKomu.VypniTriBodkyTlacitka = False
        Me.BGridLookUpEditXnoOdKohoKomu.ZapniPictureButtons = False
        '
        'BLookUpEditXpcTypDoruc
        '
        Me.BLookUpEditXpcTypDoruc.DajLenPrezeranie = False
        Me.BLookUpEditXpcTypDoruc.EditValueObject = Nothing
        Me.BLookUpEditXpcTypDoruc.EnterIndex = 0
        Me.BLookUpEditXpcTypDoruc.EnterMoveNextControl = True
        Me.BLookUpEditXpcTypDoruc.EnterStop = False
        Me.BLookUpEditXpcTypDoruc.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpEditXpcTypDoruc, "BLookUpEditXpcTypDoruc")
        Me.BLookUpEditXpcTypDoruc.Name = "BLookUpEditXpcTypDoruc"
        Me.BLookUpEditXpcTypDoruc.NoCriteriaAutoHodnota = False
        Me.BLookUpEditXpcTypDoruc.NoUpAndDown = True
        Me.BLookUpEditXpcTypDoruc.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpEditXpcTypDoruc.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BLookUpEditXpcTypDoruc.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpEditXpcTypDoruc.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditXpcTypDoruc.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditXpcTypDoruc.Properties.NullText = resources.GetString("BLookUpEditXpcTypDoruc.Properties.NullText")
        Me.BLookUpEditXpcTypDoruc.StyleController = Me.BLayoutControl1
        Me.BLookUpEditXpcTypDoruc.VypniTriBodkyTlacitka = False
        '
        'BCheckEditDorPrij
        '
        Me.BCheckEditDorPrij.EnterIndex = 0
        Me.BCheckEditDorPrij.EnterMoveNextControl = True
        Me.BCheckEditDorPrij.EnterStop = False
        Me.BCheckEditDorPrij.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditDorPrij, "BCheckEditDorPrij")
        Me.BCheckEditDorPrij.MenuManager = Me.BarManagerEdit
        Me.BCheckEditDorPrij.Name = "BCheckEditDorPrij"
        Me.BCheckEditDorPrij.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BCheckEditDorPrij.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BCheckEditDorPrij.Properties.Caption = resources.GetString("BCheckEditDorPrij.Properties.Caption")
        Me.BCheckEditDorPrij.StyleController = Me.BLayoutControl1
        '
        'BCheckEditDorPod
        '
        Me.BCheckEditDorPod.EnterIndex = 0
        Me.BCheckEditDorPod.EnterMoveNextControl = True
        Me.BCheckEditDorPod.EnterStop = False
        Me.BCheckEditDorPod.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditDorPod, "BCheckEditDorPod")
        Me.BCheckEditDorPod.MenuManager = Me.BarManagerEdit
        Me.BCheckEditDorPod.Name = "BCheckEditDorPod"
        Me.BCheckEditDorPod.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BCheckEditDorPod.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BCheckEditDorPod.Properties.Caption = resources.GetString("BCheckEditDorPod.Properties.Caption")
        Me.BCheckEditDorPod.StyleController = Me.BLayoutControl1
        '
        'BLookUpPodkategoria
        '
        Me.BLookUpPodkategoria.DajLenPrezeranie = False
        Me.BLookUpPodkategoria.EditValueObject = Nothing
        Me.BLookUpPodkategoria.EnterIndex = 0
        Me.BLookUpPodkategoria.EnterMoveNextControl = True
        Me.BLookUpPodkategoria.EnterStop = False
        Me.BLookUpPodkategoria.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpPodkategoria, "BLookUpPodkategoria")
        Me.BLookUpPodkategoria.Name = "BLookUpPodkategoria"
        Me.BLookUpPodkategoria.NoCriteriaAutoHodnota = False
        Me.BLookUpPodkategoria.NoUpAndDown = True
        Me.BLookUpPodkategoria.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpPodkategoria.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BLookUpPodkategoria.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpPodkategoria.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpPodkategoria.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpPodkategoria.Properties.NullText = resources.GetString("BLookUpPodkategoria.Properties.NullText")
        Me.BLookUpPodkategoria.StyleController = Me.BLayoutControl1
        Me.BLookUpPodkategoria.VypniTriBodkyTlacitka = False
        '
        'BLookUpEditTypPosty
        '
        Me.BLookUpEditTypPosty.EnterIndex = 0
        Me.BLookUpEditTypPosty.EnterMoveNextControl = True
        Me.BLookUpEditTypPosty.EnterStop = False
        Me.BLookUpEditTypPosty.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpEditTypPosty, "BLookUpEditTypPosty")
        Me.BLookUpEditTypPosty.MenuManager = Me.BarManagerEdit
        Me.BLookUpEditTypPosty.Name = "BLookUpEditTypPosty"
        Me.BLookUpEditTypPosty.NoUpAndDown = True
        Me.BLookUpEditTypPosty.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpEditTypPosty.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BLookUpEditTypPosty.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpEditTypPosty.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditTypPosty.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditTypPosty.Properties.NullText = resources.GetString("BLookUpEditTypPosty.Properties.NullText")
        Me.BLookUpEditTypPosty.StyleController = Me.BLayoutControl1
        '
        'BGridLookUpEditXnoPripad
        '
        Me.BGridLookUpEditXnoPripad.DetailMember = Nothing
        resources.ApplyResources(Me.BGridLookUpEditXnoPripad, "BGridLookUpEditXnoPripad")
        Me.BGridLookUpEditXnoPripad.EditValueObject = Nothing
        Me.BGridLookUpEditXnoPripad.EnterIndex = 0
        Me.BGridLookUpEditXnoPripad.EnterMoveNextControl = True
        Me.BGridLookUpEditXnoPripad.EnterStop = False
        Me.BGridLookUpEditXnoPripad.Funkcie = Nothing
        Me.BGridLookUpEditXnoPripad.HodnotaAutomatickyPamatat = False
        Me.BGridLookUpEditXnoPripad.MenuManager = Me.BarManagerEdit
        Me.BGridLookUpEditXnoPripad.Name = "BGridLookUpEditXnoPripad"
        Me.BGridLookUpEditXnoPripad.NoCriteriaAutoHodnota = False
        Me.BGridLookUpEditXnoPripad.NoUpAndDown = False
        Me.BGridLookUpEditXnoPripad.ParentObject = Nothing
        Me.BGridLookUpEditXnoPripad.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BGridLookUpEditXnoPripad.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BGridLookUpEditXnoPripad.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BGridLookUpEditXnoPripad.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BGridLookUpEditXnoPripad.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BGridLookUpEditXnoPripad.Properties.ImmediatePopup = True
        Me.BGridLookUpEditXnoPripad.Properties.NullText = resources.GetString("BGridLookUpEditXnoPripad.Properties.NullText")
        Me.BGridLookUpEditXnoPripad.Properties.PopupView = Me.BGridLookUpEditXno1View
        Me.BGridLookUpEditXnoPripad.StyleController = Me.BLayoutControl1
        Me.BGridLookUpEditXnoPripad.VypniEditTlacitka = False
        Me.BGridLookUpEditXnoPripad.VypniTriBodkyTlacitka = False
        Me.BGridLookUpEditXnoPripad.ZapniPictureButtons = False
        '
        'BGridLookUpEditXno1View
        '
        Me.BGridLookUpEditXno1View.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.BGridLookUpEditXno1View.Name = "BGridLookUpEditXno1View"
        Me.BGridLookUpEditXno1View.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.BGridLookUpEditXno1View.OptionsView.ShowGroupPanel = False
        '
        'BTextEditZalozena
        '
        Me.BTextEditZalozena.EnterIndex = 0
        Me.BTextEditZalozena.EnterMoveNextControl = True
        Me.BTextEditZalozena.EnterStop = False
        Me.BTextEditZalozena.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditZalozena, "BTextEditZalozena")
        Me.BTextEditZalozena.Name = "BTextEditZalozena"
        Me.BTextEditZalozena.NoUpAndDown = True
        Me.BTextEditZalozena.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BTextEditZalozena.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditZalozena.ReadOnlyKeepNormalColors = True
        Me.BTextEditZalozena.StyleController = Me.BLayoutControl1
        '
        'BDateEditDatumAktivity
        '
        resources.ApplyResources(Me.BDateEditDatumAktivity, "BDateEditDatumAktivity")
        Me.BDateEditDatumAktivity.EnterIndex = 0
        Me.BDateEditDatumAktivity.EnterMoveNextControl = True
        Me.BDateEditDatumAktivity.EnterStop = False
        Me.BDateEditDatumAktivity.HodnotaAutomatickyPamatat = False
        Me.BDateEditDatumAktivity.Name = "BDateEditDatumAktivity"
        Me.BDateEditDatumAktivity.NoUpAndDown = True
        Me.BDateEditDatumAktivity.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BDateEditDatumAktivity.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BDateEditDatumAktivity.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BDateEditDatumAktivity.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDateEditDatumAktivity.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDateEditDatumAktivity.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.BDateEditDatumAktivity.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDateEditDatumAktivity.Properties.DisplayFormat.FormatString = "ddd dd.MM.yyyy"
        Me.BDateEditDatumAktivity.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.BDateEditDatumAktivity.Properties.Mask.EditMask = resources.GetString("BDateEditDatumAktivity.Properties.Mask.EditMask")
        Me.BDateEditDatumAktivity.Properties.Mask.MaskType = CType(resources.GetObject("BDateEditDatumAktivity.Properties.Mask.MaskType"), DevExpress.XtraEditors.Mask.MaskType)
        Me.BDateEditDatumAktivity.Properties.ReadOnly = True
        Me.BDateEditDatumAktivity.Properties.ShowWeekNumbers = True
        Me.BDateEditDatumAktivity.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.BDateEditDatumAktivity.StyleController = Me.BLayoutControl1
        '
        'BLookUpVytvoril
        '
        Me.BLookUpVytvoril.DajLenPrezeranie = False
        Me.BLookUpVytvoril.EditValueObject = Nothing
        Me.BLookUpVytvoril.EnterIndex = 0
        Me.BLookUpVytvoril.EnterMoveNextControl = True
        Me.BLookUpVytvoril.EnterStop = False
        Me.BLookUpVytvoril.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpVytvoril, "BLookUpVytvoril")
        Me.BLookUpVytvoril.Name = "BLookUpVytvoril"
        Me.BLookUpVytvoril.NoCriteriaAutoHodnota = False
        Me.BLookUpVytvoril.NoUpAndDown = True
        Me.BLookUpVytvoril.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpVytvoril.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BLookUpVytvoril.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpVytvoril.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpVytvoril.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpVytvoril.Properties.NullText = resources.GetString("BLookUpVytvoril.Properties.NullText")
        Me.BLookUpVytvoril.Properties.ReadOnly = True
        Me.BLookUpVytvoril.StyleController = Me.BLayoutControl1
        Me.BLookUpVytvoril.TabStop = False
        Me.BLookUpVytvoril.VypniTriBodkyTlacitka = False
        '
        'BTextEditZnacka
        '
        Me.BTextEditZnacka.EnterIndex = 0
        Me.BTextEditZnacka.EnterMoveNextControl = True
        Me.BTextEditZnacka.EnterStop = False
        Me.BTextEditZnacka.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditZnacka, "BTextEditZnacka")
        Me.BTextEditZnacka.Name = "BTextEditZnacka"
        Me.BTextEditZnacka.NoUpAndDown = True
        Me.BTextEditZnacka.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BTextEditZnacka.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditZnacka.ReadOnlyKeepNormalColors = True
        Me.BTextEditZnacka.StyleController = Me.BLayoutControl1
        '
        'BTextEditPoznamka
        '
        Me.BTextEditPoznamka.EnterIndex = 0
        Me.BTextEditPoznamka.EnterMoveNextControl = True
        Me.BTextEditPoznamka.EnterStop = False
        Me.BTextEditPoznamka.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditPoznamka, "BTextEditPoznamka")
        Me.BTextEditPoznamka.Name = "BTextEditPoznamka"
        Me.BTextEditPoznamka.NoUpAndDown = True
        Me.BTextEditPoznamka.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BTextEditPoznamka.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditPoznamka.ReadOnlyKeepNormalColors = True
        Me.BTextEditPoznamka.StyleController = Me.BLayoutControl1
        '
        'BLookUpKategoria
        '
        Me.BLookUpKategoria.DajLenPrezeranie = False
        Me.BLookUpKategoria.EditValueObject = Nothing
        Me.BLookUpKategoria.EnterIndex = 0
        Me.BLookUpKategoria.EnterMoveNextControl = True
        Me.BLookUpKategoria.EnterStop = False
        Me.BLookUpKategoria.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpKategoria, "BLookUpKategoria")
        Me.BLookUpKategoria.Name = "BLookUpKategoria"
        Me.BLookUpKategoria.NoCriteriaAutoHodnota = False
        Me.BLookUpKategoria.NoUpAndDown = True
        Me.BLookUpKategoria.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpKategoria.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BLookUpKategoria.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpKategoria.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpKategoria.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpKategoria.Properties.NullText = resources.GetString("BLookUpKategoria.Properties.NullText")
        Me.BLookUpKategoria.StyleController = Me.BLayoutControl1
        Me.BLookUpKategoria.VypniTriBodkyTlacitka = False
        '
        'UPanelGridSpracovanie
        '
        Me.UPanelGridSpracovanie.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.UPanelGridSpracovanie.BarBackgroundColor = System.Drawing.Color.Transparent
        Me.UPanelGridSpracovanie.ChangeColumnsDict = Nothing
        Me.UPanelGridSpracovanie.DataObjectType = Nothing
        Me.UPanelGridSpracovanie.DataSource = Nothing
        Me.UPanelGridSpracovanie.DataTypeCollection = Nothing
        Me.UPanelGridSpracovanie.DC_Postfix = ""
        Me.UPanelGridSpracovanie.filteringUIContext = Nothing
        Me.UPanelGridSpracovanie.FormatColumnsDict = Nothing
        Me.UPanelGridSpracovanie.GridID = Nothing
        Me.UPanelGridSpracovanie.GridStatusBar = 0
        Me.UPanelGridSpracovanie.IsLinqDatasource = False
        Me.UPanelGridSpracovanie.jePrezeraciMod = False
        Me.UPanelGridSpracovanie.LinqIFSource = Nothing
        resources.ApplyResources(Me.UPanelGridSpracovanie, "UPanelGridSpracovanie")
        Me.UPanelGridSpracovanie.MaSumary = False
        Me.UPanelGridSpracovanie.NahradnyTypPreTlacak = Nothing
        Me.UPanelGridSpracovanie.Name = "UPanelGridSpracovanie"
        Me.UPanelGridSpracovanie.NazovPracovnehoPrvku = Nothing
        Me.UPanelGridSpracovanie.NechcemNacitavatPohlady = False
        Me.UPanelGridSpracovanie.NechcemSpravuFiltrov = False
        Me.UPanelGridSpracovanie.NedavatMesiacDoTextu = False
        Me.UPanelGridSpracovanie.NotSaveRestore = False
        Me.UPanelGridSpracovanie.oAplikaciaData = Nothing
        Me.UPanelGridSpracovanie.oAplikaciaWin = Nothing
        Me.UPanelGridSpracovanie.ObdobiePanelu = Nothing
        Me.UPanelGridSpracovanie.Oid = ""
        Me.UPanelGridSpracovanie.oStlpceHelper = Nothing
        Me.UPanelGridSpracovanie.ParentPanel = Nothing
        Me.UPanelGridSpracovanie.PivotForm = Nothing
        Me.UPanelGridSpracovanie.PomObjectType = Nothing
        Me.UPanelGridSpracovanie.PovolDragDropNaPaneli = False
        Me.UPanelGridSpracovanie.PriamaTlac = False
        Me.UPanelGridSpracovanie.QuickSearchEnabled = False
        Me.UPanelGridSpracovanie.RiadkovaEditacia = False
        Me.UPanelGridSpracovanie.RokVisible = False
        Me.UPanelGridSpracovanie.SchovavatTooBar = False
        Me.UPanelGridSpracovanie.SchovavatZalozku = False
        Me.UPanelGridSpracovanie.SpravcaRozlozeni = Nothing
        Me.UPanelGridSpracovanie.StlpcePostFix = Nothing
        Me.UPanelGridSpracovanie.StlpcePostFixPivot = Nothing
        Me.UPanelGridSpracovanie.Uow = Nothing
        Me.UPanelGridSpracovanie.UseQuickSearch = True
        Me.UPanelGridSpracovanie.ZakazKopia = False
        Me.UPanelGridSpracovanie.ZobrazitBarNadpis = True
        '
        'BTextEditPredmet
        '
        Me.BTextEditPredmet.EnterIndex = 0
        Me.BTextEditPredmet.EnterMoveNextControl = True
        Me.BTextEditPredmet.EnterStop = False
        Me.BTextEditPredmet.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditPredmet, "BTextEditPredmet")
        Me.BTextEditPredmet.Name = "BTextEditPredmet"
        Me.BTextEditPredmet.NoUpAndDown = True
        Me.BTextEditPredmet.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BTextEditPredmet.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditPredmet.ReadOnlyKeepNormalColors = True
        Me.BTextEditPredmet.StyleController = Me.BLayoutControl1
        '
        'BLookUpZodpovedny
        '
        Me.BLookUpZodpovedny.DajLenPrezeranie = False
        Me.BLookUpZodpovedny.EditValueObject = Nothing
        Me.BLookUpZodpovedny.EnterIndex = 0
        Me.BLookUpZodpovedny.EnterMoveNextControl = True
        Me.BLookUpZodpovedny.EnterStop = False
        Me.BLookUpZodpovedny.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpZodpovedny, "BLookUpZodpovedny")
        Me.BLookUpZodpovedny.Name = "BLookUpZodpovedny"
        Me.BLookUpZodpovedny.NoCriteriaAutoHodnota = False
        Me.BLookUpZodpovedny.NoUpAndDown = True
        Me.BLookUpZodpovedny.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpZodpovedny.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BLookUpZodpovedny.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpZodpovedny.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpZodpovedny.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpZodpovedny.Properties.NullText = resources.GetString("BLookUpZodpovedny.Properties.NullText")
        Me.BLookUpZodpovedny.StyleController = Me.BLayoutControl1
        Me.BLookUpZodpovedny.VypniTriBodkyTlacitka = False
        '
        'BLookUpStav
        '
        Me.BLookUpStav.DajLenPrezeranie = False
        Me.BLookUpStav.EditValueObject = Nothing
        Me.BLookUpStav.EnterIndex = 0
        Me.BLookUpStav.EnterMoveNextControl = True
        Me.BLookUpStav.EnterStop = False
        Me.BLookUpStav.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpStav, "BLookUpStav")
        Me.BLookUpStav.Name = "BLookUpStav"
        Me.BLookUpStav.NoCriteriaAutoHodnota = False
        Me.BLookUpStav.NoUpAndDown = True
        Me.BLookUpStav.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpStav.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BLookUpStav.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpStav.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpStav.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpStav.Properties.NullText = resources.GetString("BLookUpStav.Properties.NullText")
        Me.BLookUpStav.StyleController = Me.BLayoutControl1
        Me.BLookUpStav.VypniTriBodkyTlacitka = False
        '
        'BDateEditDatum
        '
        resources.ApplyResources(Me.BDateEditDatum, "BDateEditDatum")
        Me.BDateEditDatum.EnterIndex = 0
        Me.BDateEditDatum.EnterMoveNextControl = True
        Me.BDateEditDatum.EnterStop = False
        Me.BDateEditDatum.HodnotaAutomatickyPamatat = False
        Me.BDateEditDatum.Name = "BDateEditDatum"
        Me.BDateEditDatum.NoUpAndDown = True
        Me.BDateEditDatum.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BDateEditDatum.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BDateEditDatum.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BDateEditDatum.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDateEditDatum.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDateEditDatum.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.BDateEditDatum.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDateEditDatum.Properties.DisplayFormat.FormatString = "ddd dd.MM.yyyy"
        Me.BDateEditDatum.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.BDateEditDatum.Properties.Mask.EditMask = resources.GetString("BDateEditDatum.Properties.Mask.EditMask")
        Me.BDateEditDatum.Properties.Mask.MaskType = CType(resources.GetObject("BDateEditDatum.Properties.Mask.MaskType"), DevExpress.XtraEditors.Mask.MaskType)
        Me.BDateEditDatum.Properties.ShowWeekNumbers = True
        Me.BDateEditDatum.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.BDateEditDatum.StyleController = Me.BLayoutControl1
        '
        'BTextEditEvidencneCislo
        '
        Me.BTextEditEvidencneCislo.EnterIndex = 0
        Me.BTextEditEvidencneCislo.EnterMoveNextControl = True
        Me.BTextEditEvidencneCislo.EnterStop = False
        Me.BTextEditEvidencneCislo.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditEvidencneCislo, "BTextEditEvidencneCislo")
        Me.BTextEditEvidencneCislo.Name = "BTextEditEvidencneCislo"
        Me.BTextEditEvidencneCislo.NoUpAndDown = True
        Me.BTextEditEvidencneCislo.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BTextEditEvidencneCislo.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditEvidencneCislo.Properties.ReadOnly = True
        Me.BTextEditEvidencneCislo.ReadOnlyKeepNormalColors = True
        Me.BTextEditEvidencneCislo.StyleController = Me.BLayoutControl1
        Me.BTextEditEvidencneCislo.TabStop = False
        '
        'UPanelGridPrilohy
        '
        Me.UPanelGridPrilohy.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.UPanelGridPrilohy.BarBackgroundColor = System.Drawing.Color.Transparent
        Me.UPanelGridPrilohy.ChangeColumnsDict = Nothing
        Me.UPanelGridPrilohy.DataObjectType = Nothing
        Me.UPanelGridPrilohy.DataSource = Nothing
        Me.UPanelGridPrilohy.DataTypeCollection = Nothing
        Me.UPanelGridPrilohy.DC_Postfix = ""
        Me.UPanelGridPrilohy.filteringUIContext = Nothing
        Me.UPanelGridPrilohy.FormatColumnsDict = Nothing
        Me.UPanelGridPrilohy.GridID = Nothing
        Me.UPanelGridPrilohy.GridStatusBar = 0
        Me.UPanelGridPrilohy.IsLinqDatasource = False
        Me.UPanelGridPrilohy.jePrezeraciMod = False
        Me.UPanelGridPrilohy.LinqIFSource = Nothing
        resources.ApplyResources(Me.UPanelGridPrilohy, "UPanelGridPrilohy")
        Me.UPanelGridPrilohy.MaSumary = False
        Me.UPanelGridPrilohy.NahradnyTypPreTlacak = Nothing
        Me.UPanelGridPrilohy.Name = "UPanelGridPrilohy"
        Me.UPanelGridPrilohy.NazovPracovnehoPrvku = Nothing
        Me.UPanelGridPrilohy.NechcemNacitavatPohlady = False
        Me.UPanelGridPrilohy.NechcemSpravuFiltrov = False
        Me.UPanelGridPrilohy.NedavatMesiacDoTextu = False
        Me.UPanelGridPrilohy.NotSaveRestore = False
        Me.UPanelGridPrilohy.oAplikaciaData = Nothing
        Me.UPanelGridPrilohy.oAplikaciaWin = Nothing
        Me.UPanelGridPrilohy.ObdobiePanelu = Nothing
        Me.UPanelGridPrilohy.Oid = ""
        Me.UPanelGridPrilohy.oStlpceHelper = Nothing
        Me.UPanelGridPrilohy.ParentForm1 = Me
        Me.UPanelGridPrilohy.ParentPanel = Nothing
        Me.UPanelGridPrilohy.PivotForm = Nothing
        Me.UPanelGridPrilohy.PomObjectType = Nothing
        Me.UPanelGridPrilohy.PovolDragDropNaPaneli = False
        Me.UPanelGridPrilohy.PriamaTlac = False
        Me.UPanelGridPrilohy.QuickSearchEnabled = False
        Me.UPanelGridPrilohy.RepositoryItemComboBoxVyber = Me.RepositoryItemComboBoxVyber
        Me.UPanelGridPrilohy.RiadkovaEditacia = False
        Me.UPanelGridPrilohy.RokVisible = False
        Me.UPanelGridPrilohy.SchovavatTooBar = False
        Me.UPanelGridPrilohy.SchovavatZalozku = False
        Me.UPanelGridPrilohy.SpravcaRozlozeni = Nothing
        Me.UPanelGridPrilohy.StlpcePostFix = Nothing
        Me.UPanelGridPrilohy.StlpcePostFixPivot = Nothing
        Me.UPanelGridPrilohy.Uow = Nothing
        Me.UPanelGridPrilohy.UseQuickSearch = True
        Me.UPanelGridPrilohy.ZakazKopia = False
        Me.UPanelGridPrilohy.ZobrazitBarNadpis = True
        '
        'RepositoryItemComboBoxVyber
        '
        resources.ApplyResources(Me.RepositoryItemComboBoxVyber, "RepositoryItemComboBoxVyber")
        Me.RepositoryItemComboBoxVyber.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("RepositoryItemComboBoxVyber.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.RepositoryItemComboBoxVyber.Items.AddRange(New Object() {resources.GetString("RepositoryItemComboBoxVyber.Items"), resources.GetString("RepositoryItemComboBoxVyber.Items1")})
        Me.RepositoryItemComboBoxVyber.Name = "RepositoryItemComboBoxVyber"
        '
        'BLookUpOrganizacia
        '
        Me.BLookUpOrganizacia.DetailMember = Nothing
        resources.ApplyResources(Me.BLookUpOrganizacia, "BLookUpOrganizacia")
        Me.BLookUpOrganizacia.EditValueObject = Nothing
        Me.BLookUpOrganizacia.EnterIndex = 0
        Me.BLookUpOrganizacia.EnterMoveNextControl = True
        Me.BLookUpOrganizacia.EnterStop = False
        Me.BLookUpOrganizacia.Funkcie = Nothing
        Me.BLookUpOrganizacia.HodnotaAutomatickyPamatat = False
        Me.BLookUpOrganizacia.Name = "BLookUpOrganizacia"
        Me.BLookUpOrganizacia.NoCriteriaAutoHodnota = False
        Me.BLookUpOrganizacia.NoUpAndDown = False
        Me.BLookUpOrganizacia.ParentObject = Nothing
        Me.BLookUpOrganizacia.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpOrganizacia.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BLookUpOrganizacia.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpOrganizacia.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpOrganizacia.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpOrganizacia.Properties.NullText = resources.GetString("BLookUpOrganizacia.Properties.NullText")
        Me.BLookUpOrganizacia.StyleController = Me.BLayoutControl1
        Me.BLookUpOrganizacia.VypniEditTlacitka = False
        Me.BLookUpOrganizacia.VypniTriBodkyTlacitka = False
        Me.BLookUpOrganizacia.ZapniPictureButtons = False
        '
        'LayoutControlGroup1
        '
        resources.ApplyResources(Me.LayoutControlGroup1, "LayoutControlGroup1")
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlGroup4, Me.TabbedControlGroup2})
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(806, 465)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlGroup4
        '
        Me.LayoutControlGroup4.AppearanceGroup.Font = CType(resources.GetObject("LayoutControlGroup4.AppearanceGroup.Font"), System.Drawing.Font)
        Me.LayoutControlGroup4.AppearanceGroup.Options.UseFont = True
        Me.LayoutControlGroup4.CaptionImageOptions.Image = CType(resources.GetObject("LayoutControlGroup4.CaptionImageOptions.Image"), System.Drawing.Image)
        resources.ApplyResources(Me.LayoutControlGroup4, "LayoutControlGroup4")
        Me.LayoutControlGroup4.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1, Me.LayoutControlItem20, Me.LayoutControlItem9, Me.LayoutControlItem26, Me.LayoutControlItem27, Me.LayoutControlItem29})
        Me.LayoutControlGroup4.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup4.Name = "LayoutControlGroup4"
        Me.LayoutControlGroup4.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup4.Size = New System.Drawing.Size(804, 117)
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.BLookUpOrganizacia
        resources.ApplyResources(Me.LayoutControlItem1, "LayoutControlItem1")
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 30)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(400, 30)
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(64, 13)
        '
        'LayoutControlItem20
        '
        Me.LayoutControlItem20.Control = Me.BGridLookUpEditXnoOdKohoKomu
        resources.ApplyResources(Me.LayoutControlItem20, "LayoutControlItem20")
        Me.LayoutControlItem20.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem20.Name = "LayoutControlItem20"
        Me.LayoutControlItem20.Size = New System.Drawing.Size(400, 30)
        Me.LayoutControlItem20.TextSize = New System.Drawing.Size(64, 13)
        '
        'LayoutControlItem9
        '
        Me.LayoutControlItem9.Control = Me.BGridLookUpEditXnoPripad
        resources.ApplyResources(Me.LayoutControlItem9, "LayoutControlItem9")
        Me.LayoutControlItem9.Location = New System.Drawing.Point(400, 30)
        Me.LayoutControlItem9.Name = "LayoutControlItem9"
        Me.LayoutControlItem9.Size = New System.Drawing.Size(398, 30)
        Me.LayoutControlItem9.TextSize = New System.Drawing.Size(64, 13)
        '
        'LayoutControlItem26
        '
        Me.LayoutControlItem26.Control = Me.BTextEditCislo
        resources.ApplyResources(Me.LayoutControlItem26, "LayoutControlItem26")
        Me.LayoutControlItem26.Location = New System.Drawing.Point(0, 60)
        Me.LayoutControlItem26.Name = "LayoutControlItem26"
        Me.LayoutControlItem26.Size = New System.Drawing.Size(400, 30)
        Me.LayoutControlItem26.TextSize = New System.Drawing.Size(64, 13)
        '
        'LayoutControlItem27
        '
        Me.LayoutControlItem27.Control = Me.BTextEditArchivCislo
        resources.ApplyResources(Me.LayoutControlItem27, "LayoutControlItem27")
        Me.LayoutControlItem27.Location = New System.Drawing.Point(400, 60)
        Me.LayoutControlItem27.Name = "LayoutControlItem27"
        Me.LayoutControlItem27.Size = New System.Drawing.Size(398, 30)
        Me.LayoutControlItem27.TextSize = New System.Drawing.Size(64, 13)
        '
        'LayoutControlItem29
        '
        Me.LayoutControlItem29.Control = Me.BGridLookUpEditXnoAdresa
        resources.ApplyResources(Me.LayoutControlItem29, "LayoutControlItem29")
        Me.LayoutControlItem29.Location = New System.Drawing.Point(400, 0)
        Me.LayoutControlItem29.Name = "LayoutControlItem29"
        Me.LayoutControlItem29.Size = New System.Drawing.Size(398, 30)
        Me.LayoutControlItem29.TextSize = New System.Drawing.Size(64, 13)
        '
        'TabbedControlGroup2
        '
        resources.ApplyResources(Me.TabbedControlGroup2, "TabbedControlGroup2")
        Me.TabbedControlGroup2.Location = New System.Drawing.Point(0, 117)
        Me.TabbedControlGroup2.Name = "TabbedControlGroup2"
        Me.TabbedControlGroup2.SelectedTabPage = Me.LayoutControlGroup6
        Me.TabbedControlGroup2.Size = New System.Drawing.Size(804, 346)
        Me.TabbedControlGroup2.TabPages.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlGroup5, Me.LayoutControlGroup6, Me.LayoutControlGroup2, Me.LayoutControlGroup3, Me.LayoutControlGroup7})
        '
        'LayoutControlGroup6
        '
        resources.ApplyResources(Me.LayoutControlGroup6, "LayoutControlGroup6")
        Me.LayoutControlGroup6.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem11, Me.LayoutControlItem14, Me.LayoutControlItem17, Me.LayoutControlItem18, Me.LayoutControlItem6, Me.LayoutControlItem8, Me.LayoutControlItem13, Me.LayoutControlItem24, Me.LayoutControlItem25, Me.LayoutControlItemPoznamka, Me.LayoutControlItem23, Me.LayoutControlItem22})
        Me.LayoutControlGroup6.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup6.Name = "LayoutControlGroup6"
        Me.LayoutControlGroup6.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup6.Size = New System.Drawing.Size(800, 316)
        '
        'LayoutControlItem11
        '
        Me.LayoutControlItem11.Control = Me.BLookUpVytvoril
        resources.ApplyResources(Me.LayoutControlItem11, "LayoutControlItem11")
        Me.LayoutControlItem11.Location = New System.Drawing.Point(539, 0)
        Me.LayoutControlItem11.Name = "LayoutControlItem11"
        Me.LayoutControlItem11.Size = New System.Drawing.Size(261, 30)
        Me.LayoutControlItem11.TextSize = New System.Drawing.Size(64, 13)
        '
        'LayoutControlItem14
        '
        Me.LayoutControlItem14.Control = Me.BTextEditZalozena
        resources.ApplyResources(Me.LayoutControlItem14, "LayoutControlItem14")
        Me.LayoutControlItem14.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem14.Name = "LayoutControlItem14"
        Me.LayoutControlItem14.Size = New System.Drawing.Size(282, 30)
        Me.LayoutControlItem14.TextSize = New System.Drawing.Size(64, 13)
        '
        'LayoutControlItem17
        '
        Me.LayoutControlItem17.Control = Me.BCheckEditDorPod
        resources.ApplyResources(Me.LayoutControlItem17, "LayoutControlItem17")
        Me.LayoutControlItem17.Location = New System.Drawing.Point(0, 60)
        Me.LayoutControlItem17.Name = "LayoutControlItem17"
        Me.LayoutControlItem17.Size = New System.Drawing.Size(194, 30)
        Me.LayoutControlItem17.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem17.TextVisible = False
        '
        'LayoutControlItem18
        '
        Me.LayoutControlItem18.Control = Me.BCheckEditDorPrij
        resources.ApplyResources(Me.LayoutControlItem18, "LayoutControlItem18")
        Me.LayoutControlItem18.Location = New System.Drawing.Point(194, 60)
        Me.LayoutControlItem18.Name = "LayoutControlItem18"
        Me.LayoutControlItem18.Size = New System.Drawing.Size(606, 30)
        Me.LayoutControlItem18.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem18.TextVisible = False
        '
        'LayoutControlItem6
        '
        Me.LayoutControlItem6.Control = Me.BLookUpStav
        resources.ApplyResources(Me.LayoutControlItem6, "LayoutControlItem6")
        Me.LayoutControlItem6.Location = New System.Drawing.Point(0, 30)
        Me.LayoutControlItem6.Name = "LayoutControlItem6"
        Me.LayoutControlItem6.Size = New System.Drawing.Size(282, 30)
        Me.LayoutControlItem6.TextSize = New System.Drawing.Size(64, 13)
        '
        'LayoutControlItem8
        '
        Me.LayoutControlItem8.Control = Me.BLookUpZodpovedny
        resources.ApplyResources(Me.LayoutControlItem8, "LayoutControlItem8")
        Me.LayoutControlItem8.Location = New System.Drawing.Point(282, 30)
        Me.LayoutControlItem8.Name = "LayoutControlItem8"
        Me.LayoutControlItem8.Size = New System.Drawing.Size(257, 30)
        Me.LayoutControlItem8.TextSize = New System.Drawing.Size(64, 13)
        '
        'LayoutControlItem13
        '
        Me.LayoutControlItem13.Control = Me.BDateEditDatumAktivity
        resources.ApplyResources(Me.LayoutControlItem13, "LayoutControlItem13")
        Me.LayoutControlItem13.Location = New System.Drawing.Point(539, 30)
        Me.LayoutControlItem13.Name = "LayoutControlItem13"
        Me.LayoutControlItem13.Size = New System.Drawing.Size(261, 30)
        Me.LayoutControlItem13.TextSize = New System.Drawing.Size(64, 13)
        '
        'LayoutControlItem24
        '
        Me.LayoutControlItem24.Control = Me.BTextEditPocListov
        resources.ApplyResources(Me.LayoutControlItem24, "LayoutControlItem24")
        Me.LayoutControlItem24.Location = New System.Drawing.Point(352, 120)
        Me.LayoutControlItem24.Name = "LayoutControlItem24"
        Me.LayoutControlItem24.Size = New System.Drawing.Size(204, 196)
        Me.LayoutControlItem24.TextSize = New System.Drawing.Size(64, 13)
        '
        'LayoutControlItem25
        '
        Me.LayoutControlItem25.Control = Me.BTextEditPocPriloh
        resources.ApplyResources(Me.LayoutControlItem25, "LayoutControlItem25")
        Me.LayoutControlItem25.Location = New System.Drawing.Point(556, 120)
        Me.LayoutControlItem25.Name = "LayoutControlItem25"
        Me.LayoutControlItem25.Size = New System.Drawing.Size(244, 196)
        Me.LayoutControlItem25.TextSize = New System.Drawing.Size(64, 13)
        '
        'LayoutControlItemPoznamka
        '
        Me.LayoutControlItemPoznamka.Control = Me.BTextEditPoznamka
        resources.ApplyResources(Me.LayoutControlItemPoznamka, "LayoutControlItemPoznamka")
        Me.LayoutControlItemPoznamka.Location = New System.Drawing.Point(0, 90)
        Me.LayoutControlItemPoznamka.Name = "LayoutControlItemPoznamka"
        Me.LayoutControlItemPoznamka.Size = New System.Drawing.Size(800, 30)
        Me.LayoutControlItemPoznamka.TextSize = New System.Drawing.Size(64, 13)
        '
        'LayoutControlItem23
        '
        Me.LayoutControlItem23.Control = Me.BTextEditArchCislo
        resources.ApplyResources(Me.LayoutControlItem23, "LayoutControlItem23")
        Me.LayoutControlItem23.Location = New System.Drawing.Point(0, 120)
        Me.LayoutControlItem23.Name = "LayoutControlItem23"
        Me.LayoutControlItem23.Size = New System.Drawing.Size(352, 196)
        Me.LayoutControlItem23.TextSize = New System.Drawing.Size(64, 13)
        '
        'LayoutControlItem22
        '
        Me.LayoutControlItem22.Control = Me.BTextEditZnackaRoku
        resources.ApplyResources(Me.LayoutControlItem22, "LayoutControlItem22")
        Me.LayoutControlItem22.Location = New System.Drawing.Point(282, 0)
        Me.LayoutControlItem22.Name = "LayoutControlItem22"
        Me.LayoutControlItem22.Size = New System.Drawing.Size(257, 30)
        Me.LayoutControlItem22.TextSize = New System.Drawing.Size(64, 13)
        '
        'BLayoutControlItem1
        '
        Me.BLayoutControlItem1.Control = Me.BTextEditAdresaFakt
        Me.BLayoutControlItem1.Location = New System.Drawing.Point(0, 150)
        Me.BLayoutControlItem1.Name = "BLayoutControlItem1"
        Me.BLayoutControlItem1.Size = New System.Drawing.Size(352, 166)
        resources.ApplyResources(Me.BLayoutControlItem1, "BLayoutControlItem1")
        Me.BLayoutControlItem1.TextSize = New System.Drawing.Size(64, 13)
        '
        'LayoutControlGroup5
        '
        resources.ApplyResources(Me.LayoutControlGroup5, "LayoutControlGroup5")
        Me.LayoutControlGroup5.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem5, Me.LayoutControlItem7, Me.LayoutControlItem15, Me.LayoutControlItem10, Me.LayoutControlItem2, Me.LayoutControlItem16, Me.LayoutControlItem19, Me.EmptySpaceItem1, Me.LayoutControlItem12})
        Me.LayoutControlGroup5.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup5.Name = "LayoutControlGroup5"
        Me.LayoutControlGroup5.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup5.Size = New System.Drawing.Size(800, 316)
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.Control = Me.BDateEditDatum
        resources.ApplyResources(Me.LayoutControlItem5, "LayoutControlItem5")
        Me.LayoutControlItem5.Location = New System.Drawing.Point(0, 90)
        Me.LayoutControlItem5.Name = "LayoutControlItem5"
        Me.LayoutControlItem5.Size = New System.Drawing.Size(371, 30)
        Me.LayoutControlItem5.TextSize = New System.Drawing.Size(64, 13)
        '
        'LayoutControlItem7
        '
        Me.LayoutControlItem7.Control = Me.BLookUpKategoria
        resources.ApplyResources(Me.LayoutControlItem7, "LayoutControlItem7")
        Me.LayoutControlItem7.Location = New System.Drawing.Point(0, 60)
        Me.LayoutControlItem7.Name = "LayoutControlItem7"
        Me.LayoutControlItem7.Size = New System.Drawing.Size(371, 30)
        Me.LayoutControlItem7.TextSize = New System.Drawing.Size(64, 13)
        '
        'LayoutControlItem15
        '
        Me.LayoutControlItem15.Control = Me.BLookUpEditTypPosty
        resources.ApplyResources(Me.LayoutControlItem15, "LayoutControlItem15")
        Me.LayoutControlItem15.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem15.Name = "LayoutControlItem15"
        Me.LayoutControlItem15.Size = New System.Drawing.Size(371, 30)
        Me.LayoutControlItem15.TextSize = New System.Drawing.Size(64, 13)
        '
        'LayoutControlItem10
        '
        Me.LayoutControlItem10.Control = Me.BTextEditPredmet
        resources.ApplyResources(Me.LayoutControlItem10, "LayoutControlItem10")
        Me.LayoutControlItem10.Location = New System.Drawing.Point(0, 120)
        Me.LayoutControlItem10.Name = "LayoutControlItem10"
        Me.LayoutControlItem10.Size = New System.Drawing.Size(800, 196)
        Me.LayoutControlItem10.TextSize = New System.Drawing.Size(64, 13)
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.BTextEditEvidencneCislo
        resources.ApplyResources(Me.LayoutControlItem2, "LayoutControlItem2")
        Me.LayoutControlItem2.Location = New System.Drawing.Point(0, 30)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(371, 30)
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(64, 13)
        '
        'LayoutControlItem16
        '
        Me.LayoutControlItem16.Control = Me.BLookUpPodkategoria
        resources.ApplyResources(Me.LayoutControlItem16, "LayoutControlItem16")
        Me.LayoutControlItem16.Location = New System.Drawing.Point(371, 30)
        Me.LayoutControlItem16.Name = "LayoutControlItem16"
        Me.LayoutControlItem16.Size = New System.Drawing.Size(429, 30)
        Me.LayoutControlItem16.TextSize = New System.Drawing.Size(64, 13)
        '
        'LayoutControlItem19
        '
        Me.LayoutControlItem19.Control = Me.BLookUpEditXpcTypDoruc
        resources.ApplyResources(Me.LayoutControlItem19, "LayoutControlItem19")
        Me.LayoutControlItem19.Location = New System.Drawing.Point(371, 90)
        Me.LayoutControlItem19.Name = "LayoutControlItem19"
        Me.LayoutControlItem19.Size = New System.Drawing.Size(429, 30)
        Me.LayoutControlItem19.TextSize = New System.Drawing.Size(64, 13)
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        resources.ApplyResources(Me.EmptySpaceItem1, "EmptySpaceItem1")
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(371, 0)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(429, 30)
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem12
        '
        Me.LayoutControlItem12.Control = Me.BTextEditZnacka
        resources.ApplyResources(Me.LayoutControlItem12, "LayoutControlItem12")
        Me.LayoutControlItem12.Location = New System.Drawing.Point(371, 60)
        Me.LayoutControlItem12.Name = "LayoutControlItem12"
        Me.LayoutControlItem12.Size = New System.Drawing.Size(429, 30)
        Me.LayoutControlItem12.TextSize = New System.Drawing.Size(64, 13)
        '
        'LayoutControlGroup2
        '
        Me.LayoutControlGroup2.CaptionImageOptions.Image = CType(resources.GetObject("LayoutControlGroup2.CaptionImageOptions.Image"), System.Drawing.Image)
        resources.ApplyResources(Me.LayoutControlGroup2, "LayoutControlGroup2")
        Me.LayoutControlGroup2.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem3})
        Me.LayoutControlGroup2.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup2.Name = "LayoutControlGroup2"
        Me.LayoutControlGroup2.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup2.Size = New System.Drawing.Size(800, 316)
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.UPanelGridSpracovanie
        resources.ApplyResources(Me.LayoutControlItem3, "LayoutControlItem3")
        Me.LayoutControlItem3.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(800, 316)
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem3.TextVisible = False
        '
        'LayoutControlGroup3
        '
        Me.LayoutControlGroup3.CaptionImageOptions.Image = CType(resources.GetObject("LayoutControlGroup3.CaptionImageOptions.Image"), System.Drawing.Image)
        resources.ApplyResources(Me.LayoutControlGroup3, "LayoutControlGroup3")
        Me.LayoutControlGroup3.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem4})
        Me.LayoutControlGroup3.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup3.Name = "LayoutControlGroup3"
        Me.LayoutControlGroup3.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup3.Size = New System.Drawing.Size(800, 316)
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.UPanelGridPrilohy
        resources.ApplyResources(Me.LayoutControlItem4, "LayoutControlItem4")
        Me.LayoutControlItem4.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(800, 316)
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem4.TextVisible = False
        '
        'LayoutControlGroup7
        '
        resources.ApplyResources(Me.LayoutControlGroup7, "LayoutControlGroup7")
        Me.LayoutControlGroup7.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem28})
        Me.LayoutControlGroup7.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup7.Name = "LayoutControlGroup7"
        Me.LayoutControlGroup7.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup7.Size = New System.Drawing.Size(800, 316)
        '
        'LayoutControlItem28
        '
        Me.LayoutControlItem28.Control = Me.UPanelGridUlohy
        resources.ApplyResources(Me.LayoutControlItem28, "LayoutControlItem28")
        Me.LayoutControlItem28.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem28.Name = "LayoutControlItem28"
        Me.LayoutControlItem28.Size = New System.Drawing.Size(800, 316)
        Me.LayoutControlItem28.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem28.TextVisible = False
        '
        'Bar1
        '
        Me.Bar1.BarName = "Custom 3"
        Me.Bar1.DockCol = 0
        Me.Bar1.DockRow = 1
        Me.Bar1.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        resources.ApplyResources(Me.Bar1, "Bar1")
        Me.Bar1.Visible = False
        '
        'EditPosta
        '
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.BLayoutControl1)
        Me.IconOptions.Icon = CType(resources.GetObject("EditPosta.IconOptions.Icon"), System.Drawing.Icon)
        Me.Name = "EditPosta"
        Me.Controls.SetChildIndex(Me.UcStyriEditTlacitka1, 0)
        Me.Controls.SetChildIndex(Me.BLayoutControl1, 0)
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.BTextEditAdresaFakt.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BGridLookUpEditXnoAdresa.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditArchivCislo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditCislo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditPocPriloh.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditPocListov.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditArchCislo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditZnackaRoku.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BGridLookUpEditXnoOdKohoKomu.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditXpcTypDoruc.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditDorPrij.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditDorPod.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpPodkategoria.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditTypPosty.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BGridLookUpEditXnoPripad.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BGridLookUpEditXno1View, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditZalozena.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditDatumAktivity.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditDatumAktivity.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpVytvoril.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditZnacka.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditPoznamka.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpKategoria.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditPredmet.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpZodpovedny.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpStav.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditDatum.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditDatum.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditEvidencneCislo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemComboBoxVyber, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpOrganizacia.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem20, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem26, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem27, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem29, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TabbedControlGroup2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem17, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem18, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem24, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem25, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemPoznamka, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem23, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem22, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem16, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem19, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem28, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
