Namespace EcoSun.Win.Vtz
Partial Class EditHydrantV3
	Inherits EditZariadenieBase

	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.  
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()>
	Private Sub InitializeComponent()
		Me.components = New System.ComponentModel.Container()
		Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EditHydrantV3))
		Dim LookUpEditFunkcie1 As ObneDor.Fw.Win.LookUpEditFunkcie = New ObneDor.Fw.Win.LookUpEditFunkcie()
		Dim LookUpEditFunkcie2 As ObneDor.Fw.Win.LookUpEditFunkcie = New ObneDor.Fw.Win.LookUpEditFunkcie()
		Dim LookUpEditFunkcie3 As ObneDor.Fw.Win.LookUpEditFunkcie = New ObneDor.Fw.Win.LookUpEditFunkcie()
		Dim LookUpEditFunkcie4 As ObneDor.Fw.Win.LookUpEditFunkcie = New ObneDor.Fw.Win.LookUpEditFunkcie()
		Dim LookUpEditFunkcie5 As ObneDor.Fw.Win.LookUpEditFunkcie = New ObneDor.Fw.Win.LookUpEditFunkcie()
		Dim LookUpEditFunkcie6 As ObneDor.Fw.Win.LookUpEditFunkcie = New ObneDor.Fw.Win.LookUpEditFunkcie()
		Dim LookUpEditFunkcie7 As ObneDor.Fw.Win.LookUpEditFunkcie = New ObneDor.Fw.Win.LookUpEditFunkcie()
		Dim LookUpEditFunkcie8 As ObneDor.Fw.Win.LookUpEditFunkcie = New ObneDor.Fw.Win.LookUpEditFunkcie()
		Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
		Me.TechParamHydrantV31 = New ObneDor.SelneRix.Win.Vtz.TechParamHydrantV3()
		Me.UPanelGridNedostatky = New ObneDor.EcoSun.Win.Vtz.uPanelGridZoznamNedostatkovV3()
		Me.NahladHlavnehoObrazka1 = New ObneDor.EcoSun.Win.Vtz.NahladHlavnehoObrazkaVTZV3()
		Me.BLookUpEditXnoDruhMerania = New ObneDor.Fw.Win.bLookUpEditXno()
		Me.UPanelGridDefiniciaPrehliadok = New ObneDor.EcoSun.Win.Vtz.uPanelGridPrehliadky()
		Me.BSimpleButtonDefiniciaPrehliadok = New ObneDor.Fw.Win.bSimpleButton()
		Me.BLookUpEditXnoSkupinaDruh = New ObneDor.Fw.Win.bLookUpEditXno()
		Me.UPanelGridPorucha = New ObneDor.EcoSun.Win.Vtz.uPanelGridPorucha()
		Me.UPanelGridZoznamDokumetnacie1 = New ObneDor.EcoSun.Win.Vtz.uPanelGridZoznamDokumentacie()
		Me.UPanelGridPolozkyZariadenia1 = New ObneDor.EcoSun.Win.Vtz.uPanelGridPolozkyZariadenia()
		Me.BLookUpEditXnoPrevSchopPrudnice = New ObneDor.Fw.Win.bLookUpEditXno()
		Me.BLookUpEditXnoPrevSchopHadice = New ObneDor.Fw.Win.bLookUpEditXno()
		Me.UPanelGridPrehliadky1 = New ObneDor.EcoSun.Win.Vtz.uPanelGridPrehliadky()
		Me.UPanelGridFilePriloha = New ObneDor.Fw.Win.uPanelGridFile()
		Me.RepositoryItemComboBoxVyber = New DevExpress.XtraEditors.Repository.RepositoryItemComboBox()
		Me.RtFpanelPoznamky = New ObneDor.Fw.Win.RTFpanel()
		Me.BTextEditUmiestnenieText = New ObneDor.Fw.Win.bTextEdit()
		Me.BLookUpEditXnoUmiestnenie = New ObneDor.Fw.Win.bLookUpEditXno()
		Me.BTextEditEvidencneCislo = New ObneDor.Fw.Win.bTextEditEAN()
		Me.BTextEditVyrobneCislo = New ObneDor.Fw.Win.bTextEdit()
		Me.BLookUpEditXnoDruhHydrant = New ObneDor.Fw.Win.bLookUpEditXno()
		Me.BGridLookUpEditXnoPrevadzka = New ObneDor.Fw.Win.bGridLookUpEditXno()
		Me.BGridLookUpEditXno2View = New DevExpress.XtraGrid.Views.Grid.GridView()
		Me.BGridLookUpEditXnoOrganizacia = New ObneDor.Fw.Win.bGridLookUpEditXno()
		Me.BGridLookUpEditXno1View = New DevExpress.XtraGrid.Views.Grid.GridView()
		Me.LayoutControlItemPrevSchopPrudnice = New ObneDor.Fw.Win.bLayoutControlItem()
		Me.LayoutControlItemPrevSchopHadica = New ObneDor.Fw.Win.bLayoutControlItem()
		Me.LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
		Me.TabbedControlGroup1 = New DevExpress.XtraLayout.TabbedControlGroup()
		Me.BLayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
		Me.LayoutControlItemNedostatky = New ObneDor.Fw.Win.bLayoutControlItem()
		Me.LayoutControlGroup6 = New ObneDor.Fw.Win.bLayoutControlGroup()
		Me.LayoutControlItem5 = New ObneDor.Fw.Win.bLayoutControlItem()
		Me.LayoutControlGroup9 = New ObneDor.Fw.Win.bLayoutControlGroup()
		Me.LayoutControlItem16 = New ObneDor.Fw.Win.bLayoutControlItem()
		Me.LayoutControlGroup5 = New ObneDor.Fw.Win.bLayoutControlGroup()
		Me.LayoutControlItem4 = New ObneDor.Fw.Win.bLayoutControlItem()
		Me.LayoutControlGroup3 = New ObneDor.Fw.Win.bLayoutControlGroup()
		Me.LayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
		Me.LayoutControlGroup2 = New ObneDor.Fw.Win.bLayoutControlGroup()
		Me.LayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
		Me.LayoutControlGroup7 = New ObneDor.Fw.Win.bLayoutControlGroup()
		Me.LayoutControlItem14 = New ObneDor.Fw.Win.bLayoutControlItem()
		Me.LayoutControlGroup8 = New ObneDor.Fw.Win.bLayoutControlGroup()
		Me.LayoutControlItem15 = New ObneDor.Fw.Win.bLayoutControlItem()
		Me.BLayoutControlGroup2 = New ObneDor.Fw.Win.bLayoutControlGroup()
		Me.LayoutControlItemTechParamHydrantV3 = New ObneDor.Fw.Win.bLayoutControlItem()
		Me.GroupHlavny = New ObneDor.Fw.Win.bLayoutControlGroup()
		Me.LayoutControlItemOrganizacia = New ObneDor.Fw.Win.bLayoutControlItem()
		Me.LayoutControlItemDruhHydrant = New ObneDor.Fw.Win.bLayoutControlItem()
		Me.LayoutControlItemUmiestnenieObjekt = New ObneDor.Fw.Win.bLayoutControlItem()
		Me.LayoutControlItemUmiestnenie = New ObneDor.Fw.Win.bLayoutControlItem()
		Me.LayoutControlItemVyrobneCislo = New ObneDor.Fw.Win.bLayoutControlItem()
		Me.LayoutControlItemPrevadzka = New ObneDor.Fw.Win.bLayoutControlItem()
		Me.LayoutControlItemEvidencneCislo = New ObneDor.Fw.Win.bLayoutControlItem()
		Me.LayoutControlItem17 = New ObneDor.Fw.Win.bLayoutControlItem()
		Me.LayoutControlItem18 = New ObneDor.Fw.Win.bLayoutControlItem()
		Me.EmptySpaceItem2 = New ObneDor.Fw.Win.bEmptySpaceItem()
		Me.LayoutControlItem20 = New ObneDor.Fw.Win.bLayoutControlItem()
		Me.EmptySpaceItemObrazok = New ObneDor.Fw.Win.bEmptySpaceItem()
		Me.LayoutControlItemObrazok = New ObneDor.Fw.Win.bLayoutControlItem()
		Me.LayoutControlItem34 = New ObneDor.Fw.Win.bLayoutControlItem()
		Me.LayoutControlItem19 = New ObneDor.Fw.Win.bLayoutControlItem()
		CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.BLayoutControl1.SuspendLayout()
		CType(Me.BLookUpEditXnoDruhMerania.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.BLookUpEditXnoSkupinaDruh.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.BLookUpEditXnoPrevSchopPrudnice.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.BLookUpEditXnoPrevSchopHadice.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.RepositoryItemComboBoxVyber, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.BTextEditUmiestnenieText.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.BLookUpEditXnoUmiestnenie.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.BTextEditEvidencneCislo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.BTextEditVyrobneCislo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.BLookUpEditXnoDruhHydrant.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.BGridLookUpEditXnoPrevadzka.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.BGridLookUpEditXno2View, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.BGridLookUpEditXnoOrganizacia.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.BGridLookUpEditXno1View, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.LayoutControlItemPrevSchopPrudnice, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.LayoutControlItemPrevSchopHadica, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.TabbedControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.BLayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.LayoutControlItemNedostatky, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.LayoutControlGroup6, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.LayoutControlGroup9, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.LayoutControlItem16, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.LayoutControlGroup5, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.LayoutControlGroup3, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.LayoutControlGroup7, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.LayoutControlItem14, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.LayoutControlGroup8, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.LayoutControlItem15, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.BLayoutControlGroup2, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.LayoutControlItemTechParamHydrantV3, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.GroupHlavny, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.LayoutControlItemOrganizacia, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.LayoutControlItemDruhHydrant, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.LayoutControlItemUmiestnenieObjekt, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.LayoutControlItemUmiestnenie, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.LayoutControlItemVyrobneCislo, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.LayoutControlItemPrevadzka, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.LayoutControlItemEvidencneCislo, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.LayoutControlItem17, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.LayoutControlItem18, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.LayoutControlItem20, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.EmptySpaceItemObrazok, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.LayoutControlItemObrazok, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.LayoutControlItem34, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.LayoutControlItem19, System.ComponentModel.ISupportInitialize).BeginInit()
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
		Me.BLayoutControl1.Controls.Add(Me.TechParamHydrantV31)
		Me.BLayoutControl1.Controls.Add(Me.UPanelGridNedostatky)
		Me.BLayoutControl1.Controls.Add(Me.NahladHlavnehoObrazka1)
		Me.BLayoutControl1.Controls.Add(Me.BLookUpEditXnoDruhMerania)
		Me.BLayoutControl1.Controls.Add(Me.UPanelGridDefiniciaPrehliadok)
		Me.BLayoutControl1.Controls.Add(Me.BSimpleButtonDefiniciaPrehliadok)
		Me.BLayoutControl1.Controls.Add(Me.BLookUpEditXnoSkupinaDruh)
		Me.BLayoutControl1.Controls.Add(Me.BLookUpEditXnoPrevSchopPrudnice)
		Me.BLayoutControl1.Controls.Add(Me.BLookUpEditXnoPrevSchopHadice)
		Me.BLayoutControl1.Controls.Add(Me.UPanelGridPorucha)
		Me.BLayoutControl1.Controls.Add(Me.UPanelGridZoznamDokumetnacie1)
		Me.BLayoutControl1.Controls.Add(Me.UPanelGridPolozkyZariadenia1)
		Me.BLayoutControl1.Controls.Add(Me.UPanelGridPrehliadky1)
		Me.BLayoutControl1.Controls.Add(Me.UPanelGridFilePriloha)
		Me.BLayoutControl1.Controls.Add(Me.RtFpanelPoznamky)
		Me.BLayoutControl1.Controls.Add(Me.BTextEditUmiestnenieText)
		Me.BLayoutControl1.Controls.Add(Me.BLookUpEditXnoUmiestnenie)
		Me.BLayoutControl1.Controls.Add(Me.BTextEditEvidencneCislo)
		Me.BLayoutControl1.Controls.Add(Me.BTextEditVyrobneCislo)
		Me.BLayoutControl1.Controls.Add(Me.BLookUpEditXnoDruhHydrant)
		Me.BLayoutControl1.Controls.Add(Me.BGridLookUpEditXnoPrevadzka)
		Me.BLayoutControl1.Controls.Add(Me.BGridLookUpEditXnoOrganizacia)
		resources.ApplyResources(Me.BLayoutControl1, "BLayoutControl1")
		Me.BLayoutControl1.HiddenItems.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItemPrevSchopPrudnice, Me.LayoutControlItemPrevSchopHadica})
		Me.BLayoutControl1.Name = "BLayoutControl1"
		Me.BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(962, 290, 250, 350)
		Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
		Me.BLayoutControl1.OptionsView.UseSkinIndents = False
		Me.BLayoutControl1.Root = Me.LayoutControlGroup1
		Me.BLayoutControl1.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
		'
		'TechParamHydrantV31
		'
		resources.ApplyResources(Me.TechParamHydrantV31, "TechParamHydrantV31")
		Me.TechParamHydrantV31.Name = "TechParamHydrantV31"
		Me.TechParamHydrantV31.ParentPanel = Nothing
		'
		'UPanelGridNedostatky
		'
		Me.UPanelGridNedostatky.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
		Me.UPanelGridNedostatky.BarBackgroundColor = System.Drawing.Color.Transparent
		Me.UPanelGridNedostatky.ChangeColumnsDict = Nothing
		Me.UPanelGridNedostatky.DataObjectType = Nothing
		Me.UPanelGridNedostatky.DataSource = Nothing
		Me.UPanelGridNedostatky.DataTypeCollection = Nothing
		Me.UPanelGridNedostatky.DC_Postfix = ""
		Me.UPanelGridNedostatky.ExportImport = False
		Me.UPanelGridNedostatky.filteringUIContext = Nothing
		Me.UPanelGridNedostatky.FormatColumnsDict = Nothing
		Me.UPanelGridNedostatky.GridID = Nothing
		Me.UPanelGridNedostatky.GridStatusBar = 0
		Me.UPanelGridNedostatky.IsLinqDatasource = False
		Me.UPanelGridNedostatky.jePrezeraciMod = False
		Me.UPanelGridNedostatky.KontrolovatChybneSumare = False
		Me.UPanelGridNedostatky.LinqIFSource = Nothing
		resources.ApplyResources(Me.UPanelGridNedostatky, "UPanelGridNedostatky")
		Me.UPanelGridNedostatky.MaSumary = False
		Me.UPanelGridNedostatky.NahradnyTypPreTlacak = Nothing
		Me.UPanelGridNedostatky.Name = "UPanelGridNedostatky"
		Me.UPanelGridNedostatky.NazovPracovnehoPrvku = Nothing
		Me.UPanelGridNedostatky.NechcemNacitavatPohlady = False
		Me.UPanelGridNedostatky.NechcemSpravuFiltrov = False
		Me.UPanelGridNedostatky.NedavatMesiacDoTextu = False
		Me.UPanelGridNedostatky.NotSaveRestore = False
		Me.UPanelGridNedostatky.oAplikaciaData = Nothing
		Me.UPanelGridNedostatky.oAplikaciaWin = Nothing
		Me.UPanelGridNedostatky.ObdobiePanelu = Nothing
		Me.UPanelGridNedostatky.Oid = ""
		Me.UPanelGridNedostatky.oStlpceHelper = Nothing
		Me.UPanelGridNedostatky.ParentPanel = Nothing
		Me.UPanelGridNedostatky.PivotForm = Nothing
		Me.UPanelGridNedostatky.PomObjectType = Nothing
		Me.UPanelGridNedostatky.PovolDragDropNaPaneli = False
		Me.UPanelGridNedostatky.PriamaTlac = False
		Me.UPanelGridNedostatky.QuickSearchEnabled = False
		Me.UPanelGridNedostatky.RiadkovaEditacia = False
		Me.UPanelGridNedostatky.RokVisible = False
		Me.UPanelGridNedostatky.SchovavatTooBar = False
		Me.UPanelGridNedostatky.SchovavatZalozku = False
		Me.UPanelGridNedostatky.SpravcaRozlozeni = Nothing
		Me.UPanelGridNedostatky.StlpcePostFix = Nothing
		Me.UPanelGridNedostatky.StlpcePostFixPivot = Nothing
		Me.UPanelGridNedostatky.Uow = Nothing
		Me.UPanelGridNedostatky.UseQuickSearch = True
		Me.UPanelGridNedostatky.ZakazKopia = False
		Me.UPanelGridNedostatky.ZobrazitBarNadpis = True
		'
		'NahladHlavnehoObrazka1
		'
		resources.ApplyResources(Me.NahladHlavnehoObrazka1, "NahladHlavnehoObrazka1")
		Me.NahladHlavnehoObrazka1.MozeVybratObrazok = False
		Me.NahladHlavnehoObrazka1.Name = "NahladHlavnehoObrazka1"
		'
		'BLookUpEditXnoDruhMerania
		'
		Me.BLookUpEditXnoDruhMerania.DajLenPrezeranie = False
		Me.BLookUpEditXnoDruhMerania.DetailMember = Nothing
		Me.BLookUpEditXnoDruhMerania.EditValueObject = Nothing
		Me.BLookUpEditXnoDruhMerania.EnterIndex = 0
		Me.BLookUpEditXnoDruhMerania.EnterMoveNextControl = True
		Me.BLookUpEditXnoDruhMerania.EnterStop = False
		LookUpEditFunkcie1.LookUpEdit = Nothing
		Me.BLookUpEditXnoDruhMerania.Funkcie = LookUpEditFunkcie1
		Me.BLookUpEditXnoDruhMerania.HodnotaAutomatickyPamatat = False
		resources.ApplyResources(Me.BLookUpEditXnoDruhMerania, "BLookUpEditXnoDruhMerania")
		Me.BLookUpEditXnoDruhMerania.MenuManager = Me.BarManagerEdit
		Me.BLookUpEditXnoDruhMerania.Name = "BLookUpEditXnoDruhMerania"
		Me.BLookUpEditXnoDruhMerania.NoCriteriaAutoHodnota = False
		Me.BLookUpEditXnoDruhMerania.NoUpAndDown = True
		Me.BLookUpEditXnoDruhMerania.ParentObject = Nothing
		Me.BLookUpEditXnoDruhMerania.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
		Me.BLookUpEditXnoDruhMerania.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
		Me.BLookUpEditXnoDruhMerania.Properties.AppearanceDisabled.Options.UseForeColor = True
		Me.BLookUpEditXnoDruhMerania.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditXnoDruhMerania.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
		Me.BLookUpEditXnoDruhMerania.Properties.NullText = resources.GetString("BLookUpEditXnoDruhMerania.Properties.NullText")
		Me.BLookUpEditXnoDruhMerania.StyleController = Me.BLayoutControl1
		Me.BLookUpEditXnoDruhMerania.VypniEditTlacitka = True
		Me.BLookUpEditXnoDruhMerania.VypniGridTlacitko = False
		Me.BLookUpEditXnoDruhMerania.VypniNovy = False
		Me.BLookUpEditXnoDruhMerania.VypniTriBodkyTlacitka = False
		'
		'UPanelGridDefiniciaPrehliadok
		'
		Me.UPanelGridDefiniciaPrehliadok.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
		Me.UPanelGridDefiniciaPrehliadok.BarBackgroundColor = System.Drawing.Color.Transparent
		Me.UPanelGridDefiniciaPrehliadok.ChangeColumnsDict = Nothing
		Me.UPanelGridDefiniciaPrehliadok.DataObjectType = Nothing
		Me.UPanelGridDefiniciaPrehliadok.DataSource = Nothing
		Me.UPanelGridDefiniciaPrehliadok.DataTypeCollection = Nothing
		Me.UPanelGridDefiniciaPrehliadok.DC_Postfix = ""
		Me.UPanelGridDefiniciaPrehliadok.ExportImport = False
		Me.UPanelGridDefiniciaPrehliadok.filteringUIContext = Nothing
		Me.UPanelGridDefiniciaPrehliadok.FormatColumnsDict = Nothing
		Me.UPanelGridDefiniciaPrehliadok.GridID = Nothing
		Me.UPanelGridDefiniciaPrehliadok.GridStatusBar = 0
		Me.UPanelGridDefiniciaPrehliadok.IsLinqDatasource = False
		Me.UPanelGridDefiniciaPrehliadok.jePrezeraciMod = False
		Me.UPanelGridDefiniciaPrehliadok.KontrolovatChybneSumare = False
		Me.UPanelGridDefiniciaPrehliadok.LinqIFSource = Nothing
		resources.ApplyResources(Me.UPanelGridDefiniciaPrehliadok, "UPanelGridDefiniciaPrehliadok")
		Me.UPanelGridDefiniciaPrehliadok.MaSumary = False
		Me.UPanelGridDefiniciaPrehliadok.NahradnyTypPreTlacak = Nothing
		Me.UPanelGridDefiniciaPrehliadok.Name = "UPanelGridDefiniciaPrehliadok"
		Me.UPanelGridDefiniciaPrehliadok.NazovPracovnehoPrvku = Nothing
		Me.UPanelGridDefiniciaPrehliadok.NechcemNacitavatPohlady = False
		Me.UPanelGridDefiniciaPrehliadok.NechcemSpravuFiltrov = False
		Me.UPanelGridDefiniciaPrehliadok.NedavatMesiacDoTextu = False
		Me.UPanelGridDefiniciaPrehliadok.NotSaveRestore = False
		Me.UPanelGridDefiniciaPrehliadok.oAplikaciaData = Nothing
		Me.UPanelGridDefiniciaPrehliadok.oAplikaciaWin = Nothing
		Me.UPanelGridDefiniciaPrehliadok.ObdobiePanelu = Nothing
		Me.UPanelGridDefiniciaPrehliadok.Oid = ""
		Me.UPanelGridDefiniciaPrehliadok.oStlpceHelper = Nothing
		Me.UPanelGridDefiniciaPrehliadok.ParentPanel = Nothing
		Me.UPanelGridDefiniciaPrehliadok.PivotForm = Nothing
		Me.UPanelGridDefiniciaPrehliadok.PomObjectType = Nothing
		Me.UPanelGridDefiniciaPrehliadok.PovolDragDropNaPaneli = False
		Me.UPanelGridDefiniciaPrehliadok.PriamaTlac = False
		Me.UPanelGridDefiniciaPrehliadok.QuickSearchEnabled = False
		Me.UPanelGridDefiniciaPrehliadok.RiadkovaEditacia = False
		Me.UPanelGridDefiniciaPrehliadok.RokVisible = False
		Me.UPanelGridDefiniciaPrehliadok.SchovavatTooBar = False
		Me.UPanelGridDefiniciaPrehliadok.SchovavatZalozku = True
		Me.UPanelGridDefiniciaPrehliadok.SpravcaRozlozeni = Nothing
		Me.UPanelGridDefiniciaPrehliadok.StlpcePostFix = Nothing
		Me.UPanelGridDefiniciaPrehliadok.StlpcePostFixPivot = Nothing
		Me.UPanelGridDefiniciaPrehliadok.Uow = Nothing
		Me.UPanelGridDefiniciaPrehliadok.UseQuickSearch = True
		Me.UPanelGridDefiniciaPrehliadok.ZakazKopia = False
		Me.UPanelGridDefiniciaPrehliadok.ZobrazitBarNadpis = True
		'
		'BSimpleButtonDefiniciaPrehliadok
		'
		Me.BSimpleButtonDefiniciaPrehliadok.EnterIndex = 0
		Me.BSimpleButtonDefiniciaPrehliadok.EnterMoveNextControl = False
		Me.BSimpleButtonDefiniciaPrehliadok.EnterStop = False
		resources.ApplyResources(Me.BSimpleButtonDefiniciaPrehliadok, "BSimpleButtonDefiniciaPrehliadok")
		Me.BSimpleButtonDefiniciaPrehliadok.Name = "BSimpleButtonDefiniciaPrehliadok"
		Me.BSimpleButtonDefiniciaPrehliadok.PaintDisabledAsEnabled = False
		Me.BSimpleButtonDefiniciaPrehliadok.StyleController = Me.BLayoutControl1
		'
		'BLookUpEditXnoSkupinaDruh
		'
		Me.BLookUpEditXnoSkupinaDruh.DajLenPrezeranie = False
		Me.BLookUpEditXnoSkupinaDruh.DetailMember = Nothing
		Me.BLookUpEditXnoSkupinaDruh.EditValueObject = Nothing
		Me.BLookUpEditXnoSkupinaDruh.EnterIndex = 0
		Me.BLookUpEditXnoSkupinaDruh.EnterMoveNextControl = True
		Me.BLookUpEditXnoSkupinaDruh.EnterStop = False
		LookUpEditFunkcie2.LookUpEdit = Nothing
		Me.BLookUpEditXnoSkupinaDruh.Funkcie = LookUpEditFunkcie2
		Me.BLookUpEditXnoSkupinaDruh.HodnotaAutomatickyPamatat = True
		resources.ApplyResources(Me.BLookUpEditXnoSkupinaDruh, "BLookUpEditXnoSkupinaDruh")
		Me.BLookUpEditXnoSkupinaDruh.MenuManager = Me.BarManagerEdit
		Me.BLookUpEditXnoSkupinaDruh.Name = "BLookUpEditXnoSkupinaDruh"
		Me.BLookUpEditXnoSkupinaDruh.NoCriteriaAutoHodnota = False
		Me.BLookUpEditXnoSkupinaDruh.NoUpAndDown = True
		Me.BLookUpEditXnoSkupinaDruh.ParentObject = Nothing
		Me.BLookUpEditXnoSkupinaDruh.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
		Me.BLookUpEditXnoSkupinaDruh.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
		Me.BLookUpEditXnoSkupinaDruh.Properties.AppearanceDisabled.Options.UseForeColor = True
		Me.BLookUpEditXnoSkupinaDruh.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditXnoSkupinaDruh.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
		Me.BLookUpEditXnoSkupinaDruh.Properties.NullText = resources.GetString("BLookUpEditXnoSkupinaDruh.Properties.NullText")
		Me.BLookUpEditXnoSkupinaDruh.StyleController = Me.BLayoutControl1
		Me.BLookUpEditXnoSkupinaDruh.VypniEditTlacitka = True
		Me.BLookUpEditXnoSkupinaDruh.VypniGridTlacitko = False
		Me.BLookUpEditXnoSkupinaDruh.VypniNovy = False
		Me.BLookUpEditXnoSkupinaDruh.VypniTriBodkyTlacitka = False
		'
		'UPanelGridPorucha
		'
		Me.UPanelGridPorucha.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
		Me.UPanelGridPorucha.BarBackgroundColor = System.Drawing.Color.Transparent
		Me.UPanelGridPorucha.ChangeColumnsDict = Nothing
		Me.UPanelGridPorucha.DataObjectType = Nothing
		Me.UPanelGridPorucha.DataSource = Nothing
		Me.UPanelGridPorucha.DataTypeCollection = Nothing
		Me.UPanelGridPorucha.DC_Postfix = ""
		Me.UPanelGridPorucha.ExportImport = False
		Me.UPanelGridPorucha.filteringUIContext = Nothing
		Me.UPanelGridPorucha.FormatColumnsDict = Nothing
		Me.UPanelGridPorucha.GridID = Nothing
		Me.UPanelGridPorucha.GridStatusBar = 0
		Me.UPanelGridPorucha.IsLinqDatasource = False
		Me.UPanelGridPorucha.jePrezeraciMod = False
		Me.UPanelGridPorucha.KontrolovatChybneSumare = False
		Me.UPanelGridPorucha.LinqIFSource = Nothing
		resources.ApplyResources(Me.UPanelGridPorucha, "UPanelGridPorucha")
		Me.UPanelGridPorucha.MaSumary = False
		Me.UPanelGridPorucha.NahradnyTypPreTlacak = Nothing
		Me.UPanelGridPorucha.Name = "UPanelGridPorucha"
		Me.UPanelGridPorucha.NazovPracovnehoPrvku = Nothing
		Me.UPanelGridPorucha.NechcemNacitavatPohlady = False
		Me.UPanelGridPorucha.NechcemSpravuFiltrov = False
		Me.UPanelGridPorucha.NedavatMesiacDoTextu = False
		Me.UPanelGridPorucha.NotSaveRestore = False
		Me.UPanelGridPorucha.oAplikaciaData = Nothing
		Me.UPanelGridPorucha.oAplikaciaWin = Nothing
		Me.UPanelGridPorucha.ObdobiePanelu = Nothing
		Me.UPanelGridPorucha.Oid = ""
		Me.UPanelGridPorucha.oStlpceHelper = Nothing
		Me.UPanelGridPorucha.ParentPanel = Nothing
		Me.UPanelGridPorucha.PivotForm = Nothing
		Me.UPanelGridPorucha.PomObjectType = Nothing
		Me.UPanelGridPorucha.PovolDragDropNaPaneli = False
		Me.UPanelGridPorucha.PriamaTlac = False
		Me.UPanelGridPorucha.QuickSearchEnabled = False
		Me.UPanelGridPorucha.RiadkovaEditacia = False
		Me.UPanelGridPorucha.RokVisible = False
		Me.UPanelGridPorucha.SchovavatTooBar = False
		Me.UPanelGridPorucha.SchovavatZalozku = True
		Me.UPanelGridPorucha.SpravcaRozlozeni = Nothing
		Me.UPanelGridPorucha.StlpcePostFix = Nothing
		Me.UPanelGridPorucha.StlpcePostFixPivot = Nothing
		Me.UPanelGridPorucha.Uow = Nothing
		Me.UPanelGridPorucha.UseQuickSearch = True
		Me.UPanelGridPorucha.ZakazKopia = False
		Me.UPanelGridPorucha.ZobrazitBarNadpis = True
		'
		'UPanelGridZoznamDokumetnacie1
		'
		Me.UPanelGridZoznamDokumetnacie1.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
		Me.UPanelGridZoznamDokumetnacie1.BarBackgroundColor = System.Drawing.Color.Transparent
		Me.UPanelGridZoznamDokumetnacie1.ChangeColumnsDict = Nothing
		Me.UPanelGridZoznamDokumetnacie1.DataObjectType = Nothing
		Me.UPanelGridZoznamDokumetnacie1.DataSource = Nothing
		Me.UPanelGridZoznamDokumetnacie1.DataTypeCollection = Nothing
		Me.UPanelGridZoznamDokumetnacie1.DC_Postfix = ""
		Me.UPanelGridZoznamDokumetnacie1.ExportImport = False
		Me.UPanelGridZoznamDokumetnacie1.filteringUIContext = Nothing
		Me.UPanelGridZoznamDokumetnacie1.FormatColumnsDict = Nothing
		Me.UPanelGridZoznamDokumetnacie1.GridID = Nothing
		Me.UPanelGridZoznamDokumetnacie1.GridStatusBar = 0
		Me.UPanelGridZoznamDokumetnacie1.IsLinqDatasource = False
		Me.UPanelGridZoznamDokumetnacie1.jePrezeraciMod = False
		Me.UPanelGridZoznamDokumetnacie1.KontrolovatChybneSumare = False
		Me.UPanelGridZoznamDokumetnacie1.LinqIFSource = Nothing
		resources.ApplyResources(Me.UPanelGridZoznamDokumetnacie1, "UPanelGridZoznamDokumetnacie1")
		Me.UPanelGridZoznamDokumetnacie1.MaSumary = False
		Me.UPanelGridZoznamDokumetnacie1.NahradnyTypPreTlacak = Nothing
		Me.UPanelGridZoznamDokumetnacie1.Name = "UPanelGridZoznamDokumetnacie1"
		Me.UPanelGridZoznamDokumetnacie1.NazovPracovnehoPrvku = Nothing
		Me.UPanelGridZoznamDokumetnacie1.NechcemNacitavatPohlady = False
		Me.UPanelGridZoznamDokumetnacie1.NechcemSpravuFiltrov = False
		Me.UPanelGridZoznamDokumetnacie1.NedavatMesiacDoTextu = False
		Me.UPanelGridZoznamDokumetnacie1.NotSaveRestore = False
		Me.UPanelGridZoznamDokumetnacie1.oAplikaciaData = Nothing
		Me.UPanelGridZoznamDokumetnacie1.oAplikaciaWin = Nothing
		Me.UPanelGridZoznamDokumetnacie1.ObdobiePanelu = Nothing
		Me.UPanelGridZoznamDokumetnacie1.Oid = ""
		Me.UPanelGridZoznamDokumetnacie1.oStlpceHelper = Nothing
		Me.UPanelGridZoznamDokumetnacie1.ParentPanel = Nothing
		Me.UPanelGridZoznamDokumetnacie1.PivotForm = Nothing
		Me.UPanelGridZoznamDokumetnacie1.PomObjectType = Nothing
		Me.UPanelGridZoznamDokumetnacie1.PovolDragDropNaPaneli = False
		Me.UPanelGridZoznamDokumetnacie1.PriamaTlac = False
		Me.UPanelGridZoznamDokumetnacie1.QuickSearchEnabled = False
		Me.UPanelGridZoznamDokumetnacie1.RiadkovaEditacia = False
		Me.UPanelGridZoznamDokumetnacie1.RokVisible = False
		Me.UPanelGridZoznamDokumetnacie1.SchovavatTooBar = False
		Me.UPanelGridZoznamDokumetnacie1.SchovavatZalozku = False
		Me.UPanelGridZoznamDokumetnacie1.SpravcaRozlozeni = Nothing
		Me.UPanelGridZoznamDokumetnacie1.StlpcePostFix = Nothing
		Me.UPanelGridZoznamDokumetnacie1.StlpcePostFixPivot = Nothing
		Me.UPanelGridZoznamDokumetnacie1.Uow = Nothing
		Me.UPanelGridZoznamDokumetnacie1.UseQuickSearch = True
		Me.UPanelGridZoznamDokumetnacie1.ZakazKopia = False
		Me.UPanelGridZoznamDokumetnacie1.ZobrazitBarNadpis = True
		'
		'UPanelGridPolozkyZariadenia1
		'
		Me.UPanelGridPolozkyZariadenia1.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
		Me.UPanelGridPolozkyZariadenia1.BarBackgroundColor = System.Drawing.Color.Transparent
		Me.UPanelGridPolozkyZariadenia1.ChangeColumnsDict = Nothing
		Me.UPanelGridPolozkyZariadenia1.DataObjectType = Nothing
		Me.UPanelGridPolozkyZariadenia1.DataSource = Nothing
		Me.UPanelGridPolozkyZariadenia1.DataTypeCollection = Nothing
		Me.UPanelGridPolozkyZariadenia1.DC_Postfix = ""
		Me.UPanelGridPolozkyZariadenia1.ExportImport = False
		Me.UPanelGridPolozkyZariadenia1.filteringUIContext = Nothing
		Me.UPanelGridPolozkyZariadenia1.FormatColumnsDict = Nothing
		Me.UPanelGridPolozkyZariadenia1.GridID = Nothing
		Me.UPanelGridPolozkyZariadenia1.GridStatusBar = 0
		Me.UPanelGridPolozkyZariadenia1.IsLinqDatasource = False
		Me.UPanelGridPolozkyZariadenia1.jePrezeraciMod = False
		Me.UPanelGridPolozkyZariadenia1.KontrolovatChybneSumare = False
		Me.UPanelGridPolozkyZariadenia1.LinqIFSource = Nothing
		resources.ApplyResources(Me.UPanelGridPolozkyZariadenia1, "UPanelGridPolozkyZariadenia1")
		Me.UPanelGridPolozkyZariadenia1.MaSumary = False
		Me.UPanelGridPolozkyZariadenia1.NahradnyTypPreTlacak = Nothing
		Me.UPanelGridPolozkyZariadenia1.Name = "UPanelGridPolozkyZariadenia1"
		Me.UPanelGridPolozkyZariadenia1.NazovPracovnehoPrvku = Nothing
		Me.UPanelGridPolozkyZariadenia1.NechcemNacitavatPohlady = False
		Me.UPanelGridPolozkyZariadenia1.NechcemSpravuFiltrov = False
		Me.UPanelGridPolozkyZariadenia1.NedavatMesiacDoTextu = False
		Me.UPanelGridPolozkyZariadenia1.NotSaveRestore = False
		Me.UPanelGridPolozkyZariadenia1.oAplikaciaData = Nothing
		Me.UPanelGridPolozkyZariadenia1.oAplikaciaWin = Nothing
		Me.UPanelGridPolozkyZariadenia1.ObdobiePanelu = Nothing
		Me.UPanelGridPolozkyZariadenia1.Oid = ""
		Me.UPanelGridPolozkyZariadenia1.oStlpceHelper = Nothing
		Me.UPanelGridPolozkyZariadenia1.ParentPanel = Nothing
		Me.UPanelGridPolozkyZariadenia1.PivotForm = Nothing
		Me.UPanelGridPolozkyZariadenia1.PomObjectType = Nothing
		Me.UPanelGridPolozkyZariadenia1.PovolDragDropNaPaneli = False
		Me.UPanelGridPolozkyZariadenia1.PriamaTlac = False
		Me.UPanelGridPolozkyZariadenia1.QuickSearchEnabled = False
		Me.UPanelGridPolozkyZariadenia1.RiadkovaEditacia = False
		Me.UPanelGridPolozkyZariadenia1.RokVisible = False
		Me.UPanelGridPolozkyZariadenia1.SchovavatTooBar = False
		Me.UPanelGridPolozkyZariadenia1.SchovavatZalozku = False
		Me.UPanelGridPolozkyZariadenia1.SpravcaRozlozeni = Nothing
		Me.UPanelGridPolozkyZariadenia1.StlpcePostFix = Nothing
		Me.UPanelGridPolozkyZariadenia1.StlpcePostFixPivot = Nothing
		Me.UPanelGridPolozkyZariadenia1.Uow = Nothing
		Me.UPanelGridPolozkyZariadenia1.UseQuickSearch = True
		Me.UPanelGridPolozkyZariadenia1.ZakazKopia = False
		Me.UPanelGridPolozkyZariadenia1.ZobrazitBarNadpis = True
		'
		'BLookUpEditXnoPrevSchopPrudnice
		'
		Me.BLookUpEditXnoPrevSchopPrudnice.DajLenPrezeranie = False
		Me.BLookUpEditXnoPrevSchopPrudnice.DetailMember = Nothing
		Me.BLookUpEditXnoPrevSchopPrudnice.EditValueObject = Nothing
		Me.BLookUpEditXnoPrevSchopPrudnice.EnterIndex = 0
		Me.BLookUpEditXnoPrevSchopPrudnice.EnterMoveNextControl = True
		Me.BLookUpEditXnoPrevSchopPrudnice.EnterStop = False
		LookUpEditFunkcie3.LookUpEdit = Nothing
		Me.BLookUpEditXnoPrevSchopPrudnice.Funkcie = LookUpEditFunkcie3
		Me.BLookUpEditXnoPrevSchopPrudnice.HodnotaAutomatickyPamatat = False
		resources.ApplyResources(Me.BLookUpEditXnoPrevSchopPrudnice, "BLookUpEditXnoPrevSchopPrudnice")
		Me.BLookUpEditXnoPrevSchopPrudnice.MenuManager = Me.BarManagerEdit
		Me.BLookUpEditXnoPrevSchopPrudnice.Name = "BLookUpEditXnoPrevSchopPrudnice"
		Me.BLookUpEditXnoPrevSchopPrudnice.NoCriteriaAutoHodnota = False
		Me.BLookUpEditXnoPrevSchopPrudnice.NoUpAndDown = True
		Me.BLookUpEditXnoPrevSchopPrudnice.ParentObject = Nothing
		Me.BLookUpEditXnoPrevSchopPrudnice.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
		Me.BLookUpEditXnoPrevSchopPrudnice.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
		Me.BLookUpEditXnoPrevSchopPrudnice.Properties.AppearanceDisabled.Options.UseForeColor = True
		Me.BLookUpEditXnoPrevSchopPrudnice.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditXnoPrevSchopPrudnice.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
		Me.BLookUpEditXnoPrevSchopPrudnice.Properties.NullText = resources.GetString("BLookUpEditXnoPrevSchopPrudnice.Properties.NullText")
		Me.BLookUpEditXnoPrevSchopPrudnice.StyleController = Me.BLayoutControl1
		Me.BLookUpEditXnoPrevSchopPrudnice.VypniEditTlacitka = True
		Me.BLookUpEditXnoPrevSchopPrudnice.VypniGridTlacitko = False
		Me.BLookUpEditXnoPrevSchopPrudnice.VypniNovy = False
		Me.BLookUpEditXnoPrevSchopPrudnice.VypniTriBodkyTlacitka = False
		'
		'BLookUpEditXnoPrevSchopHadice
		'
		Me.BLookUpEditXnoPrevSchopHadice.DajLenPrezeranie = False
		Me.BLookUpEditXnoPrevSchopHadice.DetailMember = Nothing
		Me.BLookUpEditXnoPrevSchopHadice.EditValueObject = Nothing
		Me.BLookUpEditXnoPrevSchopHadice.EnterIndex = 0
		Me.BLookUpEditXnoPrevSchopHadice.EnterMoveNextControl = True
		Me.BLookUpEditXnoPrevSchopHadice.EnterStop = False
		LookUpEditFunkcie4.LookUpEdit = Nothing
		Me.BLookUpEditXnoPrevSchopHadice.Funkcie = LookUpEditFunkcie4
		Me.BLookUpEditXnoPrevSchopHadice.HodnotaAutomatickyPamatat = False
		resources.ApplyResources(Me.BLookUpEditXnoPrevSchopHadice, "BLookUpEditXnoPrevSchopHadice")
		Me.BLookUpEditXnoPrevSchopHadice.MenuManager = Me.BarManagerEdit
		Me.BLookUpEditXnoPrevSchopHadice.Name = "BLookUpEditXnoPrevSchopHadice"
		Me.BLookUpEditXnoPrevSchopHadice.NoCriteriaAutoHodnota = False
		Me.BLookUpEditXnoPrevSchopHadice.NoUpAndDown = True
		Me.BLookUpEditXnoPrevSchopHadice.ParentObject = Nothing
		Me.BLookUpEditXnoPrevSchopHadice.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
		Me.BLookUpEditXnoPrevSchopHadice.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
		Me.BLookUpEditXnoPrevSchopHadice.Properties.AppearanceDisabled.Options.UseForeColor = True
		Me.BLookUpEditXnoPrevSchopHadice.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditXnoPrevSchopHadice.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
		Me.BLookUpEditXnoPrevSchopHadice.Properties.NullText = resources.GetString("BLookUpEditXnoPrevSchopHadice.Properties.NullText")
		Me.BLookUpEditXnoPrevSchopHadice.StyleController = Me.BLayoutControl1
		Me.BLookUpEditXnoPrevSchopHadice.VypniEditTlacitka = True
		Me.BLookUpEditXnoPrevSchopHadice.VypniGridTlacitko = False
		Me.BLookUpEditXnoPrevSchopHadice.VypniNovy = False
		Me.BLookUpEditXnoPrevSchopHadice.VypniTriBodkyTlacitka = False
		'
		'UPanelGridPrehliadky1
		'
		Me.UPanelGridPrehliadky1.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
		Me.UPanelGridPrehliadky1.BarBackgroundColor = System.Drawing.Color.Transparent
		Me.UPanelGridPrehliadky1.ChangeColumnsDict = Nothing
		Me.UPanelGridPrehliadky1.DataObjectType = Nothing
		Me.UPanelGridPrehliadky1.DataSource = Nothing
		Me.UPanelGridPrehliadky1.DataTypeCollection = Nothing
		Me.UPanelGridPrehliadky1.DC_Postfix = ""
		Me.UPanelGridPrehliadky1.ExportImport = False
		Me.UPanelGridPrehliadky1.filteringUIContext = Nothing
		Me.UPanelGridPrehliadky1.FormatColumnsDict = Nothing
		Me.UPanelGridPrehliadky1.GridID = Nothing
		Me.UPanelGridPrehliadky1.GridStatusBar = 0
		Me.UPanelGridPrehliadky1.IsLinqDatasource = False
		Me.UPanelGridPrehliadky1.jePrezeraciMod = False
		Me.UPanelGridPrehliadky1.KontrolovatChybneSumare = False
		Me.UPanelGridPrehliadky1.LinqIFSource = Nothing
		resources.ApplyResources(Me.UPanelGridPrehliadky1, "UPanelGridPrehliadky1")
		Me.UPanelGridPrehliadky1.MaSumary = False
		Me.UPanelGridPrehliadky1.NahradnyTypPreTlacak = Nothing
		Me.UPanelGridPrehliadky1.Name = "UPanelGridPrehliadky1"
		Me.UPanelGridPrehliadky1.NazovPracovnehoPrvku = Nothing
		Me.UPanelGridPrehliadky1.NechcemNacitavatPohlady = False
		Me.UPanelGridPrehliadky1.NechcemSpravuFiltrov = False
		Me.UPanelGridPrehliadky1.NedavatMesiacDoTextu = False
		Me.UPanelGridPrehliadky1.NotSaveRestore = False
		Me.UPanelGridPrehliadky1.oAplikaciaData = Nothing
		Me.UPanelGridPrehliadky1.oAplikaciaWin = Nothing
		Me.UPanelGridPrehliadky1.ObdobiePanelu = Nothing
		Me.UPanelGridPrehliadky1.Oid = ""
		Me.UPanelGridPrehliadky1.oStlpceHelper = Nothing
		Me.UPanelGridPrehliadky1.ParentPanel = Nothing
		Me.UPanelGridPrehliadky1.PivotForm = Nothing
		Me.UPanelGridPrehliadky1.PomObjectType = Nothing
		Me.UPanelGridPrehliadky1.PovolDragDropNaPaneli = False
		Me.UPanelGridPrehliadky1.PriamaTlac = False
		Me.UPanelGridPrehliadky1.QuickSearchEnabled = False
		Me.UPanelGridPrehliadky1.RiadkovaEditacia = False
		Me.UPanelGridPrehliadky1.RokVisible = False
		Me.UPanelGridPrehliadky1.SchovavatTooBar = False
		Me.UPanelGridPrehliadky1.SchovavatZalozku = True
		Me.UPanelGridPrehliadky1.SpravcaRozlozeni = Nothing
		Me.UPanelGridPrehliadky1.StlpcePostFix = Nothing
		Me.UPanelGridPrehliadky1.StlpcePostFixPivot = Nothing
		Me.UPanelGridPrehliadky1.Uow = Nothing
		Me.UPanelGridPrehliadky1.UseQuickSearch = True
		Me.UPanelGridPrehliadky1.ZakazKopia = False
		Me.UPanelGridPrehliadky1.ZobrazitBarNadpis = True
		'
		'UPanelGridFilePriloha
		'
		Me.UPanelGridFilePriloha.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
		Me.UPanelGridFilePriloha.BarBackgroundColor = System.Drawing.Color.Transparent
		Me.UPanelGridFilePriloha.ChangeColumnsDict = Nothing
		Me.UPanelGridFilePriloha.DataObjectType = Nothing
		Me.UPanelGridFilePriloha.DataSource = Nothing
		Me.UPanelGridFilePriloha.DataTypeCollection = Nothing
		Me.UPanelGridFilePriloha.DC_Postfix = ""
		Me.UPanelGridFilePriloha.ExportImport = False
		Me.UPanelGridFilePriloha.filteringUIContext = Nothing
		Me.UPanelGridFilePriloha.FormatColumnsDict = Nothing
		Me.UPanelGridFilePriloha.GridID = Nothing
		Me.UPanelGridFilePriloha.GridStatusBar = 0
		Me.UPanelGridFilePriloha.IsLinqDatasource = False
		Me.UPanelGridFilePriloha.jePrezeraciMod = False
		Me.UPanelGridFilePriloha.KontrolovatChybneSumare = False
		Me.UPanelGridFilePriloha.LinqIFSource = Nothing
		resources.ApplyResources(Me.UPanelGridFilePriloha, "UPanelGridFilePriloha")
		Me.UPanelGridFilePriloha.MaSumary = False
		Me.UPanelGridFilePriloha.NahradnyTypPreTlacak = Nothing
		Me.UPanelGridFilePriloha.Name = "UPanelGridFilePriloha"
		Me.UPanelGridFilePriloha.NazovPracovnehoPrvku = Nothing
		Me.UPanelGridFilePriloha.NechcemNacitavatPohlady = False
		Me.UPanelGridFilePriloha.NechcemSpravuFiltrov = False
		Me.UPanelGridFilePriloha.NedavatMesiacDoTextu = False
		Me.UPanelGridFilePriloha.NotSaveRestore = False
		Me.UPanelGridFilePriloha.oAplikaciaData = Nothing
		Me.UPanelGridFilePriloha.oAplikaciaWin = Nothing
		Me.UPanelGridFilePriloha.ObdobiePanelu = Nothing
		Me.UPanelGridFilePriloha.Oid = ""
		Me.UPanelGridFilePriloha.oStlpceHelper = Nothing
		Me.UPanelGridFilePriloha.ParentForm1 = Me
		Me.UPanelGridFilePriloha.ParentPanel = Nothing
		Me.UPanelGridFilePriloha.PivotForm = Nothing
		Me.UPanelGridFilePriloha.PomObjectType = Nothing
		Me.UPanelGridFilePriloha.PovolDragDropNaPaneli = False
		Me.UPanelGridFilePriloha.PriamaTlac = False
		Me.UPanelGridFilePriloha.QuickSearchEnabled = False
		Me.UPanelGridFilePriloha.RepositoryItemComboBoxVyber = Me.RepositoryItemComboBoxVyber
		Me.UPanelGridFilePriloha.RiadkovaEditacia = False
		Me.UPanelGridFilePriloha.RokVisible = False
		Me.UPanelGridFilePriloha.SchovavatTooBar = False
		Me.UPanelGridFilePriloha.SchovavatZalozku = False
		Me.UPanelGridFilePriloha.SpravcaRozlozeni = Nothing
		Me.UPanelGridFilePriloha.StlpcePostFix = Nothing
		Me.UPanelGridFilePriloha.StlpcePostFixPivot = Nothing
		Me.UPanelGridFilePriloha.Uow = Nothing
		Me.UPanelGridFilePriloha.UseQuickSearch = True
		Me.UPanelGridFilePriloha.ZakazKopia = False
		Me.UPanelGridFilePriloha.ZobrazitBarNadpis = True
		'
		'RepositoryItemComboBoxVyber
		'
		resources.ApplyResources(Me.RepositoryItemComboBoxVyber, "RepositoryItemComboBoxVyber")
		Me.RepositoryItemComboBoxVyber.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("RepositoryItemComboBoxVyber.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines)), New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("RepositoryItemComboBoxVyber.Buttons1"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
		Me.RepositoryItemComboBoxVyber.Items.AddRange(New Object() {resources.GetString("RepositoryItemComboBoxVyber.Items"), resources.GetString("RepositoryItemComboBoxVyber.Items1"), resources.GetString("RepositoryItemComboBoxVyber.Items2"), resources.GetString("RepositoryItemComboBoxVyber.Items3")})
		Me.RepositoryItemComboBoxVyber.Name = "RepositoryItemComboBoxVyber"
		'
		'RtFpanelPoznamky
		'
		resources.ApplyResources(Me.RtFpanelPoznamky, "RtFpanelPoznamky")
		Me.RtFpanelPoznamky.Name = "RtFpanelPoznamky"
		Me.RtFpanelPoznamky.ParentPanel = Nothing
		Me.RtFpanelPoznamky.SablonaKluc = Nothing
		'
		'BTextEditUmiestnenieText
		'
		Me.BTextEditUmiestnenieText.EnterIndex = 0
		Me.BTextEditUmiestnenieText.EnterMoveNextControl = True
		Me.BTextEditUmiestnenieText.EnterStop = False
		Me.BTextEditUmiestnenieText.HodnotaAutomatickyPamatat = False
		resources.ApplyResources(Me.BTextEditUmiestnenieText, "BTextEditUmiestnenieText")
		Me.BTextEditUmiestnenieText.MenuManager = Me.BarManagerEdit
		Me.BTextEditUmiestnenieText.Name = "BTextEditUmiestnenieText"
		Me.BTextEditUmiestnenieText.NoUpAndDown = True
		Me.BTextEditUmiestnenieText.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
		Me.BTextEditUmiestnenieText.Properties.AppearanceDisabled.Options.UseForeColor = True
		Me.BTextEditUmiestnenieText.ReadOnlyKeepNormalColors = True
		Me.BTextEditUmiestnenieText.StyleController = Me.BLayoutControl1
		'
		'BLookUpEditXnoUmiestnenie
		'
		Me.BLookUpEditXnoUmiestnenie.DajLenPrezeranie = False
		Me.BLookUpEditXnoUmiestnenie.DetailMember = Nothing
		Me.BLookUpEditXnoUmiestnenie.EditValueObject = Nothing
		Me.BLookUpEditXnoUmiestnenie.EnterIndex = 0
		Me.BLookUpEditXnoUmiestnenie.EnterMoveNextControl = True
		Me.BLookUpEditXnoUmiestnenie.EnterStop = False
		LookUpEditFunkcie5.LookUpEdit = Nothing
		Me.BLookUpEditXnoUmiestnenie.Funkcie = LookUpEditFunkcie5
		Me.BLookUpEditXnoUmiestnenie.HodnotaAutomatickyPamatat = True
		resources.ApplyResources(Me.BLookUpEditXnoUmiestnenie, "BLookUpEditXnoUmiestnenie")
		Me.BLookUpEditXnoUmiestnenie.MenuManager = Me.BarManagerEdit
		Me.BLookUpEditXnoUmiestnenie.Name = "BLookUpEditXnoUmiestnenie"
		Me.BLookUpEditXnoUmiestnenie.NoCriteriaAutoHodnota = False
		Me.BLookUpEditXnoUmiestnenie.NoUpAndDown = True
		Me.BLookUpEditXnoUmiestnenie.ParentObject = Nothing
		Me.BLookUpEditXnoUmiestnenie.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
		Me.BLookUpEditXnoUmiestnenie.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
		Me.BLookUpEditXnoUmiestnenie.Properties.AppearanceDisabled.Options.UseForeColor = True
		Me.BLookUpEditXnoUmiestnenie.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditXnoUmiestnenie.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
		Me.BLookUpEditXnoUmiestnenie.Properties.NullText = resources.GetString("BLookUpEditXnoUmiestnenie.Properties.NullText")
		Me.BLookUpEditXnoUmiestnenie.StyleController = Me.BLayoutControl1
		Me.BLookUpEditXnoUmiestnenie.VypniEditTlacitka = True
		Me.BLookUpEditXnoUmiestnenie.VypniGridTlacitko = False
		Me.BLookUpEditXnoUmiestnenie.VypniNovy = False
		Me.BLookUpEditXnoUmiestnenie.VypniTriBodkyTlacitka = False
		'
		'BTextEditEvidencneCislo
		'
		Me.BTextEditEvidencneCislo.EnterIndex = 0
		Me.BTextEditEvidencneCislo.EnterMoveNextControl = True
		Me.BTextEditEvidencneCislo.EnterStop = False
		Me.BTextEditEvidencneCislo.HodnotaAutomatickyPamatat = False
		resources.ApplyResources(Me.BTextEditEvidencneCislo, "BTextEditEvidencneCislo")
		Me.BTextEditEvidencneCislo.MenuManager = Me.BarManagerEdit
		Me.BTextEditEvidencneCislo.Name = "BTextEditEvidencneCislo"
		Me.BTextEditEvidencneCislo.NoUpAndDown = True
		Me.BTextEditEvidencneCislo.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
		Me.BTextEditEvidencneCislo.Properties.AppearanceDisabled.Options.UseForeColor = True
		Me.BTextEditEvidencneCislo.ReadOnlyKeepNormalColors = True
		Me.BTextEditEvidencneCislo.StyleController = Me.BLayoutControl1
		'
		'BTextEditVyrobneCislo
		'
		Me.BTextEditVyrobneCislo.EnterIndex = 0
		Me.BTextEditVyrobneCislo.EnterMoveNextControl = True
		Me.BTextEditVyrobneCislo.EnterStop = False
		Me.BTextEditVyrobneCislo.HodnotaAutomatickyPamatat = False
		resources.ApplyResources(Me.BTextEditVyrobneCislo, "BTextEditVyrobneCislo")
		Me.BTextEditVyrobneCislo.MenuManager = Me.BarManagerEdit
		Me.BTextEditVyrobneCislo.Name = "BTextEditVyrobneCislo"
		Me.BTextEditVyrobneCislo.NoUpAndDown = True
		Me.BTextEditVyrobneCislo.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
		Me.BTextEditVyrobneCislo.Properties.AppearanceDisabled.Options.UseForeColor = True
		Me.BTextEditVyrobneCislo.ReadOnlyKeepNormalColors = True
		Me.BTextEditVyrobneCislo.StyleController = Me.BLayoutControl1
		'
		'BLookUpEditXnoDruhHydrant
		'
		Me.BLookUpEditXnoDruhHydrant.DajLenPrezeranie = False
		Me.BLookUpEditXnoDruhHydrant.DetailMember = Nothing
		Me.BLookUpEditXnoDruhHydrant.EditValueObject = Nothing
		Me.BLookUpEditXnoDruhHydrant.EnterIndex = 0
		Me.BLookUpEditXnoDruhHydrant.EnterMoveNextControl = True
		Me.BLookUpEditXnoDruhHydrant.EnterStop = False
		LookUpEditFunkcie6.LookUpEdit = Nothing
		Me.BLookUpEditXnoDruhHydrant.Funkcie = LookUpEditFunkcie6
		Me.BLookUpEditXnoDruhHydrant.HodnotaAutomatickyPamatat = True
		resources.ApplyResources(Me.BLookUpEditXnoDruhHydrant, "BLookUpEditXnoDruhHydrant")
		Me.BLookUpEditXnoDruhHydrant.MenuManager = Me.BarManagerEdit
		Me.BLookUpEditXnoDruhHydrant.Name = "BLookUpEditXnoDruhHydrant"
		Me.BLookUpEditXnoDruhHydrant.NoCriteriaAutoHodnota = False
		Me.BLookUpEditXnoDruhHydrant.NoUpAndDown = True
		Me.BLookUpEditXnoDruhHydrant.ParentObject = Nothing
		Me.BLookUpEditXnoDruhHydrant.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
		Me.BLookUpEditXnoDruhHydrant.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
		Me.BLookUpEditXnoDruhHydrant.Properties.AppearanceDisabled.Options.UseForeColor = True
		Me.BLookUpEditXnoDruhHydrant.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditXnoDruhHydrant.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
		Me.BLookUpEditXnoDruhHydrant.Properties.NullText = resources.GetString("BLookUpEditXnoDruhHydrant.Properties.NullText")
		Me.BLookUpEditXnoDruhHydrant.StyleController = Me.BLayoutControl1
		Me.BLookUpEditXnoDruhHydrant.VypniEditTlacitka = True
		Me.BLookUpEditXnoDruhHydrant.VypniGridTlacitko = False
		Me.BLookUpEditXnoDruhHydrant.VypniNovy = False
		Me.BLookUpEditXnoDruhHydrant.VypniTriBodkyTlacitka = False
		'
		'BGridLookUpEditXnoPrevadzka
		'
		Me.BGridLookUpEditXnoPrevadzka.DetailMember = Nothing
		resources.ApplyResources(Me.BGridLookUpEditXnoPrevadzka, "BGridLookUpEditXnoPrevadzka")
		Me.BGridLookUpEditXnoPrevadzka.EditValueObject = Nothing
		Me.BGridLookUpEditXnoPrevadzka.EnterIndex = 0
		Me.BGridLookUpEditXnoPrevadzka.EnterMoveNextControl = True
		Me.BGridLookUpEditXnoPrevadzka.EnterStop = False
		LookUpEditFunkcie7.LookUpEdit = Nothing
		Me.BGridLookUpEditXnoPrevadzka.Funkcie = LookUpEditFunkcie7
		Me.BGridLookUpEditXnoPrevadzka.HodnotaAutomatickyPamatat = True
		Me.BGridLookUpEditXnoPrevadzka.MenuManager = Me.BarManagerEdit
		Me.BGridLookUpEditXnoPrevadzka.Name = "BGridLookUpEditXnoPrevadzka"
		Me.BGridLookUpEditXnoPrevadzka.NoCriteriaAutoHodnota = False
		Me.BGridLookUpEditXnoPrevadzka.NoUpAndDown = False
		Me.BGridLookUpEditXnoPrevadzka.ParentObject = Nothing
		Me.BGridLookUpEditXnoPrevadzka.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
		Me.BGridLookUpEditXnoPrevadzka.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
		Me.BGridLookUpEditXnoPrevadzka.Properties.AppearanceDisabled.Options.UseForeColor = True
		Me.BGridLookUpEditXnoPrevadzka.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BGridLookUpEditXnoPrevadzka.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
		Me.BGridLookUpEditXnoPrevadzka.Properties.ImmediatePopup = True
		Me.BGridLookUpEditXnoPrevadzka.Properties.NullText = resources.GetString("BGridLookUpEditXnoPrevadzka.Properties.NullText")
		Me.BGridLookUpEditXnoPrevadzka.Properties.PopupView = Me.BGridLookUpEditXno2View
		Me.BGridLookUpEditXnoPrevadzka.StyleController = Me.BLayoutControl1
		Me.BGridLookUpEditXnoPrevadzka.VypniEditTlacitka = False
		Me.BGridLookUpEditXnoPrevadzka.VypniTriBodkyTlacitka = False
		Me.BGridLookUpEditXnoPrevadzka.ZapniPictureButtons = False
		'
		'BGridLookUpEditXno2View
		'
		Me.BGridLookUpEditXno2View.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
		Me.BGridLookUpEditXno2View.Name = "BGridLookUpEditXno2View"
		Me.BGridLookUpEditXno2View.OptionsSelection.EnableAppearanceFocusedCell = False
		Me.BGridLookUpEditXno2View.OptionsView.ShowGroupPanel = False
		'
		'BGridLookUpEditXnoOrganizacia
		'
		Me.BGridLookUpEditXnoOrganizacia.DetailMember = Nothing
		resources.ApplyResources(Me.BGridLookUpEditXnoOrganizacia, "BGridLookUpEditXnoOrganizacia")
		Me.BGridLookUpEditXnoOrganizacia.EditValueObject = Nothing
		Me.BGridLookUpEditXnoOrganizacia.EnterIndex = 0
		Me.BGridLookUpEditXnoOrganizacia.EnterMoveNextControl = True
		Me.BGridLookUpEditXnoOrganizacia.EnterStop = False
		LookUpEditFunkcie8.LookUpEdit = Nothing
		Me.BGridLookUpEditXnoOrganizacia.Funkcie = LookUpEditFunkcie8
		Me.BGridLookUpEditXnoOrganizacia.HodnotaAutomatickyPamatat = True
		Me.BGridLookUpEditXnoOrganizacia.MenuManager = Me.BarManagerEdit
		Me.BGridLookUpEditXnoOrganizacia.Name = "BGridLookUpEditXnoOrganizacia"
		Me.BGridLookUpEditXnoOrganizacia.NoCriteriaAutoHodnota = False
		Me.BGridLookUpEditXnoOrganizacia.NoUpAndDown = False
		Me.BGridLookUpEditXnoOrganizacia.ParentObject = Nothing
		Me.BGridLookUpEditXnoOrganizacia.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
		Me.BGridLookUpEditXnoOrganizacia.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
		Me.BGridLookUpEditXnoOrganizacia.Properties.AppearanceDisabled.Options.UseForeColor = True
		Me.BGridLookUpEditXnoOrganizacia.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BGridLookUpEditXnoOrganizacia.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
		Me.BGridLookUpEditXnoOrganizacia.Properties.ImmediatePopup = True
		Me.BGridLookUpEditXnoOrganizacia.Properties.NullText = resources.GetString("BGridLookUpEditXnoOrganizacia.Properties.NullText")
		Me.BGridLookUpEditXnoOrganizacia.Properties.PopupView = Me.BGridLookUpEditXno1View
		Me.BGridLookUpEditXnoOrganizacia.StyleController = Me.BLayoutControl1
		Me.BGridLookUpEditXnoOrganizacia.VypniEditTlacitka = False
		Me.BGridLookUpEditXnoOrganizacia.VypniTriBodkyTlacitka = False
		Me.BGridLookUpEditXnoOrganizacia.ZapniPictureButtons = False
		'
		'BGridLookUpEditXno1View
		'
		Me.BGridLookUpEditXno1View.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
		Me.BGridLookUpEditXno1View.Name = "BGridLookUpEditXno1View"
		Me.BGridLookUpEditXno1View.OptionsSelection.EnableAppearanceFocusedCell = False
		Me.BGridLookUpEditXno1View.OptionsView.ShowGroupPanel = False
		'
		'LayoutControlItemPrevSchopPrudnice
		'
		Me.LayoutControlItemPrevSchopPrudnice.Control = Me.BLookUpEditXnoPrevSchopPrudnice
		resources.ApplyResources(Me.LayoutControlItemPrevSchopPrudnice, "LayoutControlItemPrevSchopPrudnice")
		Me.LayoutControlItemPrevSchopPrudnice.Location = New System.Drawing.Point(303, 90)
		Me.LayoutControlItemPrevSchopPrudnice.Name = "LayoutControlItemPrevSchopPrudnice"
		Me.LayoutControlItemPrevSchopPrudnice.Size = New System.Drawing.Size(240, 30)
		Me.LayoutControlItemPrevSchopPrudnice.TextSize = New System.Drawing.Size(99, 13)
		'
		'LayoutControlItemPrevSchopHadica
		'
		Me.LayoutControlItemPrevSchopHadica.Control = Me.BLookUpEditXnoPrevSchopHadice
		resources.ApplyResources(Me.LayoutControlItemPrevSchopHadica, "LayoutControlItemPrevSchopHadica")
		Me.LayoutControlItemPrevSchopHadica.Location = New System.Drawing.Point(0, 90)
		Me.LayoutControlItemPrevSchopHadica.Name = "LayoutControlItemPrevSchopHadica"
		Me.LayoutControlItemPrevSchopHadica.Size = New System.Drawing.Size(303, 30)
		Me.LayoutControlItemPrevSchopHadica.TextSize = New System.Drawing.Size(99, 13)
		'
		'LayoutControlGroup1
		'
		resources.ApplyResources(Me.LayoutControlGroup1, "LayoutControlGroup1")
		Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
		Me.LayoutControlGroup1.GroupBordersVisible = False
		Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.TabbedControlGroup1, Me.GroupHlavny})
		Me.LayoutControlGroup1.Name = "Root"
		Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
		Me.LayoutControlGroup1.Size = New System.Drawing.Size(1158, 523)
		Me.LayoutControlGroup1.TextVisible = False
		'
		'TabbedControlGroup1
		'
		resources.ApplyResources(Me.TabbedControlGroup1, "TabbedControlGroup1")
		Me.TabbedControlGroup1.Location = New System.Drawing.Point(0, 179)
		Me.TabbedControlGroup1.Name = "TabbedControlGroup1"
		Me.TabbedControlGroup1.SelectedTabPage = Me.BLayoutControlGroup2
		Me.TabbedControlGroup1.Size = New System.Drawing.Size(1158, 344)
		Me.TabbedControlGroup1.TabPages.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlGroup6, Me.BLayoutControlGroup1, Me.LayoutControlGroup9, Me.LayoutControlGroup5, Me.LayoutControlGroup3, Me.LayoutControlGroup2, Me.LayoutControlGroup7, Me.LayoutControlGroup8, Me.BLayoutControlGroup2})
		'
		'BLayoutControlGroup1
		'
		Me.BLayoutControlGroup1.CaptionImageOptions.Image = My.Resources.Resources.warning
		Me.BLayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItemNedostatky})
		Me.BLayoutControlGroup1.Location = New System.Drawing.Point(0, 0)
		Me.BLayoutControlGroup1.Name = "BLayoutControlGroup1"
		Me.BLayoutControlGroup1.Size = New System.Drawing.Size(1154, 314)
		resources.ApplyResources(Me.BLayoutControlGroup1, "BLayoutControlGroup1")
		'
		'LayoutControlItemNedostatky
		'
		Me.LayoutControlItemNedostatky.Control = Me.UPanelGridNedostatky
		Me.LayoutControlItemNedostatky.Location = New System.Drawing.Point(0, 0)
		Me.LayoutControlItemNedostatky.Name = "LayoutControlItemNedostatky"
		Me.LayoutControlItemNedostatky.Size = New System.Drawing.Size(1154, 314)
		Me.LayoutControlItemNedostatky.TextVisible = False
		'
		'LayoutControlGroup6
		'
		Me.LayoutControlGroup6.CaptionImageOptions.Image = My.Resources.Resources.calendar_execute
		resources.ApplyResources(Me.LayoutControlGroup6, "LayoutControlGroup6")
		Me.LayoutControlGroup6.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem5})
		Me.LayoutControlGroup6.Location = New System.Drawing.Point(0, 0)
		Me.LayoutControlGroup6.Name = "LayoutControlGroup6"
		Me.LayoutControlGroup6.OptionsItemText.TextToControlDistance = 5
		Me.LayoutControlGroup6.Size = New System.Drawing.Size(1154, 314)
		'
		'LayoutControlItem5
		'
		Me.LayoutControlItem5.Control = Me.UPanelGridPrehliadky1
		resources.ApplyResources(Me.LayoutControlItem5, "LayoutControlItem5")
		Me.LayoutControlItem5.Location = New System.Drawing.Point(0, 0)
		Me.LayoutControlItem5.Name = "LayoutControlItem5"
		Me.LayoutControlItem5.Size = New System.Drawing.Size(1154, 314)
		Me.LayoutControlItem5.TextVisible = False
		'
		'LayoutControlGroup9
		'
		Me.LayoutControlGroup9.CaptionImageOptions.Image = My.Resources.Resources.Poruchy
		resources.ApplyResources(Me.LayoutControlGroup9, "LayoutControlGroup9")
		Me.LayoutControlGroup9.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem16})
		Me.LayoutControlGroup9.Location = New System.Drawing.Point(0, 0)
		Me.LayoutControlGroup9.Name = "LayoutControlGroup9"
		Me.LayoutControlGroup9.OptionsItemText.TextToControlDistance = 5
		Me.LayoutControlGroup9.Size = New System.Drawing.Size(1154, 314)
		'
		'LayoutControlItem16
		'
		Me.LayoutControlItem16.Control = Me.UPanelGridPorucha
		resources.ApplyResources(Me.LayoutControlItem16, "LayoutControlItem16")
		Me.LayoutControlItem16.Location = New System.Drawing.Point(0, 0)
		Me.LayoutControlItem16.Name = "LayoutControlItem16"
		Me.LayoutControlItem16.Size = New System.Drawing.Size(1154, 314)
		Me.LayoutControlItem16.TextVisible = False
		'
		'LayoutControlGroup5
		'
		Me.LayoutControlGroup5.CaptionImageOptions.Image = CType(resources.GetObject("LayoutControlGroup5.CaptionImageOptions.Image"), System.Drawing.Image)
		resources.ApplyResources(Me.LayoutControlGroup5, "LayoutControlGroup5")
		Me.LayoutControlGroup5.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem4})
		Me.LayoutControlGroup5.Location = New System.Drawing.Point(0, 0)
		Me.LayoutControlGroup5.Name = "LayoutControlGroup5"
		Me.LayoutControlGroup5.OptionsItemText.TextToControlDistance = 5
		Me.LayoutControlGroup5.Size = New System.Drawing.Size(1154, 314)
		'
		'LayoutControlItem4
		'
		Me.LayoutControlItem4.Control = Me.UPanelGridFilePriloha
		resources.ApplyResources(Me.LayoutControlItem4, "LayoutControlItem4")
		Me.LayoutControlItem4.Location = New System.Drawing.Point(0, 0)
		Me.LayoutControlItem4.Name = "LayoutControlItem4"
		Me.LayoutControlItem4.Size = New System.Drawing.Size(1154, 314)
		Me.LayoutControlItem4.TextVisible = False
		'
		'LayoutControlGroup3
		'
		Me.LayoutControlGroup3.CaptionImageOptions.Image = CType(resources.GetObject("LayoutControlGroup3.CaptionImageOptions.Image"), System.Drawing.Image)
		resources.ApplyResources(Me.LayoutControlGroup3, "LayoutControlGroup3")
		Me.LayoutControlGroup3.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem2})
		Me.LayoutControlGroup3.Location = New System.Drawing.Point(0, 0)
		Me.LayoutControlGroup3.Name = "LayoutControlGroup3"
		Me.LayoutControlGroup3.OptionsItemText.TextToControlDistance = 5
		Me.LayoutControlGroup3.Size = New System.Drawing.Size(1154, 314)
		'
		'LayoutControlItem2
		'
		Me.LayoutControlItem2.Control = Me.RtFpanelPoznamky
		resources.ApplyResources(Me.LayoutControlItem2, "LayoutControlItem2")
		Me.LayoutControlItem2.Location = New System.Drawing.Point(0, 0)
		Me.LayoutControlItem2.Name = "LayoutControlItem2"
		Me.LayoutControlItem2.Size = New System.Drawing.Size(1154, 314)
		Me.LayoutControlItem2.TextVisible = False
		'
		'LayoutControlGroup2
		'
		Me.LayoutControlGroup2.CaptionImageOptions.Image = My.Resources.Resources.Schedule
		resources.ApplyResources(Me.LayoutControlGroup2, "LayoutControlGroup2")
		Me.LayoutControlGroup2.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1})
		Me.LayoutControlGroup2.Location = New System.Drawing.Point(0, 0)
		Me.LayoutControlGroup2.Name = "LayoutControlGroup2"
		Me.LayoutControlGroup2.OptionsItemText.TextToControlDistance = 5
		Me.LayoutControlGroup2.Size = New System.Drawing.Size(1154, 314)
		'
		'LayoutControlItem1
		'
		Me.LayoutControlItem1.Control = Me.UPanelGridDefiniciaPrehliadok
		resources.ApplyResources(Me.LayoutControlItem1, "LayoutControlItem1")
		Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 0)
		Me.LayoutControlItem1.Name = "LayoutControlItem1"
		Me.LayoutControlItem1.Size = New System.Drawing.Size(1154, 314)
		Me.LayoutControlItem1.TextVisible = False
		'
		'LayoutControlGroup7
		'
		Me.LayoutControlGroup7.CaptionImageOptions.Image = My.Resources.Resources.VTZ_PolozkyZariadenia
		resources.ApplyResources(Me.LayoutControlGroup7, "LayoutControlGroup7")
		Me.LayoutControlGroup7.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem14})
		Me.LayoutControlGroup7.Location = New System.Drawing.Point(0, 0)
		Me.LayoutControlGroup7.Name = "LayoutControlGroup7"
		Me.LayoutControlGroup7.OptionsItemText.TextToControlDistance = 5
		Me.LayoutControlGroup7.Size = New System.Drawing.Size(1154, 314)
		'
		'LayoutControlItem14
		'
		Me.LayoutControlItem14.Control = Me.UPanelGridPolozkyZariadenia1
		resources.ApplyResources(Me.LayoutControlItem14, "LayoutControlItem14")
		Me.LayoutControlItem14.Location = New System.Drawing.Point(0, 0)
		Me.LayoutControlItem14.Name = "LayoutControlItem14"
		Me.LayoutControlItem14.Size = New System.Drawing.Size(1154, 314)
		Me.LayoutControlItem14.TextVisible = False
		'
		'LayoutControlGroup8
		'
		Me.LayoutControlGroup8.CaptionImageOptions.Image = CType(resources.GetObject("LayoutControlGroup8.CaptionImageOptions.Image"), System.Drawing.Image)
		resources.ApplyResources(Me.LayoutControlGroup8, "LayoutControlGroup8")
		Me.LayoutControlGroup8.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem15})
		Me.LayoutControlGroup8.Location = New System.Drawing.Point(0, 0)
		Me.LayoutControlGroup8.Name = "LayoutControlGroup8"
		Me.LayoutControlGroup8.OptionsItemText.TextToControlDistance = 5
		Me.LayoutControlGroup8.Size = New System.Drawing.Size(1154, 314)
		'
		'LayoutControlItem15
		'
		Me.LayoutControlItem15.Control = Me.UPanelGridZoznamDokumetnacie1
		resources.ApplyResources(Me.LayoutControlItem15, "LayoutControlItem15")
		Me.LayoutControlItem15.Location = New System.Drawing.Point(0, 0)
		Me.LayoutControlItem15.Name = "LayoutControlItem15"
		Me.LayoutControlItem15.Size = New System.Drawing.Size(1154, 314)
		Me.LayoutControlItem15.TextVisible = False
		'
		'BLayoutControlGroup2
		'
		Me.BLayoutControlGroup2.CaptionImageOptions.Image = My.Resources.Resources.options
		Me.BLayoutControlGroup2.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItemTechParamHydrantV3})
		Me.BLayoutControlGroup2.Location = New System.Drawing.Point(0, 0)
		Me.BLayoutControlGroup2.Name = "BLayoutControlGroup2"
		Me.BLayoutControlGroup2.Size = New System.Drawing.Size(1154, 314)
		resources.ApplyResources(Me.BLayoutControlGroup2, "BLayoutControlGroup2")
		'
		'LayoutControlItemTechParamHydrantV3
		'
		Me.LayoutControlItemTechParamHydrantV3.Control = Me.TechParamHydrantV31
		Me.LayoutControlItemTechParamHydrantV3.Location = New System.Drawing.Point(0, 0)
		Me.LayoutControlItemTechParamHydrantV3.Name = "LayoutControlItemTechParamHydrantV3"
		Me.LayoutControlItemTechParamHydrantV3.Size = New System.Drawing.Size(1154, 314)
		Me.LayoutControlItemTechParamHydrantV3.TextVisible = False
		'
		'GroupHlavny
		'
		Me.GroupHlavny.AppearanceGroup.Font = CType(resources.GetObject("GroupHlavny.AppearanceGroup.Font"), System.Drawing.Font)
		Me.GroupHlavny.AppearanceGroup.Options.UseFont = True
		Me.GroupHlavny.CaptionImageOptions.Image = CType(resources.GetObject("GroupHlavny.CaptionImageOptions.Image"), System.Drawing.Image)
		resources.ApplyResources(Me.GroupHlavny, "GroupHlavny")
		Me.GroupHlavny.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItemOrganizacia, Me.LayoutControlItemDruhHydrant, Me.LayoutControlItemUmiestnenieObjekt, Me.LayoutControlItemUmiestnenie, Me.LayoutControlItemVyrobneCislo, Me.LayoutControlItemPrevadzka, Me.LayoutControlItemEvidencneCislo, Me.LayoutControlItem17, Me.LayoutControlItem18, Me.EmptySpaceItem2, Me.LayoutControlItem20, Me.EmptySpaceItemObrazok, Me.LayoutControlItemObrazok})
		Me.GroupHlavny.Location = New System.Drawing.Point(0, 0)
		Me.GroupHlavny.Name = "GroupHlavny"
		Me.GroupHlavny.OptionsItemText.TextToControlDistance = 5
		Me.GroupHlavny.Size = New System.Drawing.Size(1158, 179)
		'
		'LayoutControlItemOrganizacia
		'
		Me.LayoutControlItemOrganizacia.Control = Me.BGridLookUpEditXnoOrganizacia
		resources.ApplyResources(Me.LayoutControlItemOrganizacia, "LayoutControlItemOrganizacia")
		Me.LayoutControlItemOrganizacia.Location = New System.Drawing.Point(0, 0)
		Me.LayoutControlItemOrganizacia.Name = "LayoutControlItemOrganizacia"
		Me.LayoutControlItemOrganizacia.Size = New System.Drawing.Size(457, 30)
		Me.LayoutControlItemOrganizacia.TextSize = New System.Drawing.Size(99, 13)
		'
		'LayoutControlItemDruhHydrant
		'
		Me.LayoutControlItemDruhHydrant.Control = Me.BLookUpEditXnoDruhHydrant
		resources.ApplyResources(Me.LayoutControlItemDruhHydrant, "LayoutControlItemDruhHydrant")
		Me.LayoutControlItemDruhHydrant.Location = New System.Drawing.Point(0, 30)
		Me.LayoutControlItemDruhHydrant.Name = "LayoutControlItemDruhHydrant"
		Me.LayoutControlItemDruhHydrant.Size = New System.Drawing.Size(457, 30)
		Me.LayoutControlItemDruhHydrant.TextSize = New System.Drawing.Size(99, 13)
		'
		'LayoutControlItemUmiestnenieObjekt
		'
		Me.LayoutControlItemUmiestnenieObjekt.Control = Me.BLookUpEditXnoUmiestnenie
		resources.ApplyResources(Me.LayoutControlItemUmiestnenieObjekt, "LayoutControlItemUmiestnenieObjekt")
		Me.LayoutControlItemUmiestnenieObjekt.Location = New System.Drawing.Point(0, 60)
		Me.LayoutControlItemUmiestnenieObjekt.Name = "LayoutControlItemUmiestnenieObjekt"
		Me.LayoutControlItemUmiestnenieObjekt.Size = New System.Drawing.Size(457, 30)
		Me.LayoutControlItemUmiestnenieObjekt.TextSize = New System.Drawing.Size(99, 13)
		'
		'LayoutControlItemUmiestnenie
		'
		Me.LayoutControlItemUmiestnenie.Control = Me.BTextEditUmiestnenieText
		resources.ApplyResources(Me.LayoutControlItemUmiestnenie, "LayoutControlItemUmiestnenie")
		Me.LayoutControlItemUmiestnenie.Location = New System.Drawing.Point(457, 60)
		Me.LayoutControlItemUmiestnenie.Name = "LayoutControlItemUmiestnenie"
		Me.LayoutControlItemUmiestnenie.Size = New System.Drawing.Size(461, 30)
		Me.LayoutControlItemUmiestnenie.TextSize = New System.Drawing.Size(99, 13)
		'
		'LayoutControlItemVyrobneCislo
		'
		Me.LayoutControlItemVyrobneCislo.Control = Me.BTextEditVyrobneCislo
		resources.ApplyResources(Me.LayoutControlItemVyrobneCislo, "LayoutControlItemVyrobneCislo")
		Me.LayoutControlItemVyrobneCislo.Location = New System.Drawing.Point(457, 30)
		Me.LayoutControlItemVyrobneCislo.Name = "LayoutControlItemVyrobneCislo"
		Me.LayoutControlItemVyrobneCislo.Size = New System.Drawing.Size(222, 30)
		Me.LayoutControlItemVyrobneCislo.TextSize = New System.Drawing.Size(99, 13)
		'
		'LayoutControlItemPrevadzka
		'
		Me.LayoutControlItemPrevadzka.Control = Me.BGridLookUpEditXnoPrevadzka
		resources.ApplyResources(Me.LayoutControlItemPrevadzka, "LayoutControlItemPrevadzka")
		Me.LayoutControlItemPrevadzka.Location = New System.Drawing.Point(457, 0)
		Me.LayoutControlItemPrevadzka.Name = "LayoutControlItemPrevadzka"
		Me.LayoutControlItemPrevadzka.Size = New System.Drawing.Size(461, 30)
		Me.LayoutControlItemPrevadzka.TextSize = New System.Drawing.Size(99, 13)
		'
		'LayoutControlItemEvidencneCislo
		'
		Me.LayoutControlItemEvidencneCislo.Control = Me.BTextEditEvidencneCislo
		resources.ApplyResources(Me.LayoutControlItemEvidencneCislo, "LayoutControlItemEvidencneCislo")
		Me.LayoutControlItemEvidencneCislo.Location = New System.Drawing.Point(679, 30)
		Me.LayoutControlItemEvidencneCislo.Name = "LayoutControlItemEvidencneCislo"
		Me.LayoutControlItemEvidencneCislo.Size = New System.Drawing.Size(239, 30)
		Me.LayoutControlItemEvidencneCislo.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
		Me.LayoutControlItemEvidencneCislo.TextSize = New System.Drawing.Size(74, 13)
		Me.LayoutControlItemEvidencneCislo.TextToControlDistance = 5
		'
		'LayoutControlItem17
		'
		Me.LayoutControlItem17.Control = Me.BLookUpEditXnoSkupinaDruh
		resources.ApplyResources(Me.LayoutControlItem17, "LayoutControlItem17")
		Me.LayoutControlItem17.Location = New System.Drawing.Point(0, 90)
		Me.LayoutControlItem17.Name = "LayoutControlItem17"
		Me.LayoutControlItem17.Size = New System.Drawing.Size(457, 30)
		Me.LayoutControlItem17.TextSize = New System.Drawing.Size(99, 13)
		'
		'LayoutControlItem18
		'
		Me.LayoutControlItem18.Control = Me.BSimpleButtonDefiniciaPrehliadok
		resources.ApplyResources(Me.LayoutControlItem18, "LayoutControlItem18")
		Me.LayoutControlItem18.Location = New System.Drawing.Point(679, 90)
		Me.LayoutControlItem18.Name = "LayoutControlItem18"
		Me.LayoutControlItem18.Size = New System.Drawing.Size(239, 62)
		Me.LayoutControlItem18.TextVisible = False
		'
		'EmptySpaceItem2
		'
		resources.ApplyResources(Me.EmptySpaceItem2, "EmptySpaceItem2")
		Me.EmptySpaceItem2.Location = New System.Drawing.Point(457, 90)
		Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
		Me.EmptySpaceItem2.Size = New System.Drawing.Size(222, 62)
		'
		'LayoutControlItem20
		'
		Me.LayoutControlItem20.Control = Me.BLookUpEditXnoDruhMerania
		resources.ApplyResources(Me.LayoutControlItem20, "LayoutControlItem20")
		Me.LayoutControlItem20.Location = New System.Drawing.Point(0, 120)
		Me.LayoutControlItem20.Name = "LayoutControlItem20"
		Me.LayoutControlItem20.Size = New System.Drawing.Size(457, 32)
		Me.LayoutControlItem20.TextSize = New System.Drawing.Size(99, 13)
		'
		'EmptySpaceItemObrazok
		'
		Me.EmptySpaceItemObrazok.Location = New System.Drawing.Point(918, 0)
		Me.EmptySpaceItemObrazok.MaxSize = New System.Drawing.Size(11, 0)
		Me.EmptySpaceItemObrazok.MinSize = New System.Drawing.Size(11, 10)
		Me.EmptySpaceItemObrazok.Name = "EmptySpaceItemObrazok"
		Me.EmptySpaceItemObrazok.Size = New System.Drawing.Size(11, 152)
		Me.EmptySpaceItemObrazok.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
		'
		'LayoutControlItemObrazok
		'
		Me.LayoutControlItemObrazok.Control = Me.NahladHlavnehoObrazka1
		Me.LayoutControlItemObrazok.Location = New System.Drawing.Point(929, 0)
		Me.LayoutControlItemObrazok.MaxSize = New System.Drawing.Size(223, 0)
		Me.LayoutControlItemObrazok.MinSize = New System.Drawing.Size(223, 152)
		Me.LayoutControlItemObrazok.Name = "LayoutControlItemObrazok"
		Me.LayoutControlItemObrazok.Size = New System.Drawing.Size(223, 152)
		Me.LayoutControlItemObrazok.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
		Me.LayoutControlItemObrazok.TextVisible = False
		'
		'LayoutControlItem34
		'
		Me.LayoutControlItem34.Control = Me.BLookUpEditXnoSkupinaDruh
		resources.ApplyResources(Me.LayoutControlItem34, "LayoutControlItem34")
		Me.LayoutControlItem34.Location = New System.Drawing.Point(0, 92)
		Me.LayoutControlItem34.Name = "LayoutControlItem34"
		Me.LayoutControlItem34.Size = New System.Drawing.Size(438, 32)
		Me.LayoutControlItem34.TextSize = New System.Drawing.Size(116, 13)
		'
		'LayoutControlItem19
		'
		Me.LayoutControlItem19.Control = Me.BLookUpEditXnoDruhMerania
		resources.ApplyResources(Me.LayoutControlItem19, "LayoutControlItem19")
		Me.LayoutControlItem19.Location = New System.Drawing.Point(0, 122)
		Me.LayoutControlItem19.Name = "LayoutControlItem13"
		Me.LayoutControlItem19.Size = New System.Drawing.Size(440, 30)
		Me.LayoutControlItem19.TextSize = New System.Drawing.Size(106, 13)
		'
		'EditHydrantV3
		'
		resources.ApplyResources(Me, "$this")
		Me.Controls.Add(Me.BLayoutControl1)
		Me.Name = "EditHydrantV3"
		Me.Controls.SetChildIndex(Me.UcStyriEditTlacitka1, 0)
		Me.Controls.SetChildIndex(Me.BLayoutControl1, 0)
		CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
		Me.BLayoutControl1.ResumeLayout(False)
		CType(Me.BLookUpEditXnoDruhMerania.Properties, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.BLookUpEditXnoSkupinaDruh.Properties, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.BLookUpEditXnoPrevSchopPrudnice.Properties, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.BLookUpEditXnoPrevSchopHadice.Properties, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.RepositoryItemComboBoxVyber, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.BTextEditUmiestnenieText.Properties, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.BLookUpEditXnoUmiestnenie.Properties, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.BTextEditEvidencneCislo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.BTextEditVyrobneCislo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.BLookUpEditXnoDruhHydrant.Properties, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.BGridLookUpEditXnoPrevadzka.Properties, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.BGridLookUpEditXno2View, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.BGridLookUpEditXnoOrganizacia.Properties, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.BGridLookUpEditXno1View, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.LayoutControlItemPrevSchopPrudnice, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.LayoutControlItemPrevSchopHadica, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.TabbedControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.BLayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.LayoutControlItemNedostatky, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.LayoutControlGroup6, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.LayoutControlGroup9, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.LayoutControlItem16, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.LayoutControlGroup5, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.LayoutControlGroup3, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.LayoutControlGroup7, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.LayoutControlItem14, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.LayoutControlGroup8, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.LayoutControlItem15, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.BLayoutControlGroup2, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.LayoutControlItemTechParamHydrantV3, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.GroupHlavny, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.LayoutControlItemOrganizacia, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.LayoutControlItemDruhHydrant, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.LayoutControlItemUmiestnenieObjekt, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.LayoutControlItemUmiestnenie, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.LayoutControlItemVyrobneCislo, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.LayoutControlItemPrevadzka, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.LayoutControlItemEvidencneCislo, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.LayoutControlItem17, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.LayoutControlItem18, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.LayoutControlItem20, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.EmptySpaceItemObrazok, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.LayoutControlItemObrazok, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.LayoutControlItem34, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.LayoutControlItem19, System.ComponentModel.ISupportInitialize).EndInit()
		Me.ResumeLayout(False)
		Me.PerformLayout()

	End Sub

End Class
End Namespace
