Partial Class EditPrevadzkaN
    Inherits Fw.Win._frmEditDetail

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EditPrevadzkaN))
        Me.LayoutControlOrganizacia = New ObneDor.Fw.Win.bLayoutControl()
        Me.BCalcEditPoradieVarA = New ObneDor.Fw.Win.bCalcEdit()
        Me.BTextEditLinkaVarA = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEditRozvozVarA = New ObneDor.Fw.Win.bTextEdit()
        Me.BLookUpEditXnoHS = New ObneDor.Fw.Win.bLookUpEditXno()
        Me.BCheckedComboBoxEditWebObchody = New ObneDor.Fw.Win.bCheckedComboBoxEdit()
        Me.BCheckEditWebObchod = New ObneDor.Fw.Win.bCheckEdit()
        Me.UPanelAdresa = New ObneDor.EcoSun.Win.uPanelAdresa()
        Me.UPanelCisla1 = New ObneDor.EcoSun.Win.uPanelCisla()
        Me.UPanelOsoba1 = New ObneDor.EcoSun.Win.uPanelOsoba()
        Me.bXtraTabOrganizacia = New ObneDor.Fw.Win.bXtraTabControl()
        Me.tabPoznamka = New ObneDor.Fw.Win.bXtraTabPage()
        Me.tabAdresy = New ObneDor.Fw.Win.bXtraTabPage()
        Me.tabCisla = New ObneDor.Fw.Win.bXtraTabPage()
        Me.tabOsoby = New ObneDor.Fw.Win.bXtraTabPage()
        Me.tabPripady = New ObneDor.Fw.Win.bXtraTabPage()
        Me.tabUlohy = New ObneDor.Fw.Win.bXtraTabPage()
        Me.tabZariadenia = New ObneDor.Fw.Win.bXtraTabPage()
        Me.tabPrilohy = New ObneDor.Fw.Win.bXtraTabPage()
        Me.tabVykazPrace = New ObneDor.Fw.Win.bXtraTabPage()
        Me.tabSaldoObalov = New ObneDor.Fw.Win.bXtraTabPage()
        Me.tabSaldoObalovPolozkove = New ObneDor.Fw.Win.bXtraTabPage()
        Me.BGridLookUpEditXnoPartner = New ObneDor.Fw.Win.bGridLookUpEditXno()
        Me.BGridLookUpEditXno1View = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.BHyperLinkEditWeb = New ObneDor.Fw.Win.bHyperLinkEdit()
        Me.BLookUpZdroj = New ObneDor.Fw.Win.bLookUpEditXpc()
        Me.BLookUpDolezitost = New ObneDor.Fw.Win.bLookUpEditXpc()
        Me.BLookUpTypOrganizacie = New ObneDor.Fw.Win.bLookUpEditXpc()
        Me.BLookUpSkupina3 = New ObneDor.Fw.Win.bLookUpEditXpc()
        Me.BLookUpSkupina2 = New ObneDor.Fw.Win.bLookUpEditXpc()
        Me.BLookUpSkupina1 = New ObneDor.Fw.Win.bLookUpEditXpc()
        Me.BLookUpZodpovedny = New ObneDor.Fw.Win.bLookUpEditXpc()
        Me.BLookUpStav = New ObneDor.Fw.Win.bLookUpEditXpc()
        Me.BTextEditID = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEditNazov = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEditSkrNazov = New ObneDor.Fw.Win.bTextEdit()
        Me.BGridLookUpEditOrganizacia = New ObneDor.Fw.Win.bGridLookUpEditXno()
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.BLinkLabelOrganizacia = New ObneDor.Fw.Win.bLinkLabel()
        Me.BTextEditEAN = New ObneDor.Fw.Win.bTextEdit()
        Me.BLookUpOrgJed = New ObneDor.Fw.Win.bLookUpEditXpc()
        Me.BCheckedComboBoxEditCinnosti = New ObneDor.Fw.Win.bCheckedComboBoxEditXpc()
        Me.BLCGroupRozvoz = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.BLayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem3 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.tabgrpMain = New DevExpress.XtraLayout.TabbedControlGroup()
        Me.grpKategorizacia = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem23 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem24 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemKategoria1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemKategoria2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemKategoria3 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem6 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItem22 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem5 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem13 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemPartner = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem29 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem5 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.item0 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem9 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.BLayoutControlItemWebObchod = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemWebObchody = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem12 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.BLayoutControlItemHS = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemEAN = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItemOrgJed = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem34 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem7 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.EmptySpaceItem8 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.grpOrganizacia = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem9 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem1 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItem4 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem21 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem15 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.EmptySpaceItem16 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItem6 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem8 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem3 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem10 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.layXtraTab = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.SplitterItem1 = New DevExpress.XtraLayout.SplitterItem()
        Me.EmptySpaceItem2 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.RepositoryItemComboBoxVyber = New DevExpress.XtraEditors.Repository.RepositoryItemComboBox()
        Me.BarButtonPridajDoESW = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonOASISdata1 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonPridajDoESW1 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemLicencie = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonPivotOASIS = New DevExpress.XtraBars.BarButtonItem()
        Me.BPopupMenuFinstat = New ObneDor.Fw.Win.bPopupMenu()
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlOrganizacia, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControlOrganizacia.SuspendLayout()
        CType(Me.BCalcEditPoradieVarA.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditLinkaVarA.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditRozvozVarA.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditXnoHS.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckedComboBoxEditWebObchody.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditWebObchod.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.bXtraTabOrganizacia, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.bXtraTabOrganizacia.SuspendLayout()
        CType(Me.BGridLookUpEditXnoPartner.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BGridLookUpEditXno1View, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BHyperLinkEditWeb.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpZdroj.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpDolezitost.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpTypOrganizacie.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpSkupina3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpSkupina2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpSkupina1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpZodpovedny.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpStav.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditID.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditNazov.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditSkrNazov.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BGridLookUpEditOrganizacia.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditEAN.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpOrgJed.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckedComboBoxEditCinnosti.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLCGroupRozvoz, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tabgrpMain, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grpKategorizacia, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem23, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem24, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemKategoria1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemKategoria2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemKategoria3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem22, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemPartner, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem29, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.item0, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemWebObchod, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemWebObchody, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemHS, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemEAN, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemOrgJed, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem34, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grpOrganizacia, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem21, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem16, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layXtraTab, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SplitterItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemComboBoxVyber, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BPopupMenuFinstat, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.BarManagerEdit.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.BarButtonPridajDoESW1, Me.BarButtonPivotOASIS, Me.BarButtonItemLicencie})
        Me.BarManagerEdit.MaxItemId = 14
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
        'LayoutControlOrganizacia
        '
        Me.LayoutControlOrganizacia.Controls.Add(Me.BCalcEditPoradieVarA)
        Me.LayoutControlOrganizacia.Controls.Add(Me.BTextEditLinkaVarA)
        Me.LayoutControlOrganizacia.Controls.Add(Me.BTextEditRozvozVarA)
        Me.LayoutControlOrganizacia.Controls.Add(Me.BLookUpEditXnoHS)
        Me.LayoutControlOrganizacia.Controls.Add(Me.BCheckedComboBoxEditWebObchody)
        Me.LayoutControlOrganizacia.Controls.Add(Me.BCheckEditWebObchod)
        Me.LayoutControlOrganizacia.Controls.Add(Me.UPanelAdresa)
        Me.LayoutControlOrganizacia.Controls.Add(Me.UPanelCisla1)
        Me.LayoutControlOrganizacia.Controls.Add(Me.UPanelOsoba1)
        Me.LayoutControlOrganizacia.Controls.Add(Me.bXtraTabOrganizacia)
        Me.LayoutControlOrganizacia.Controls.Add(Me.BGridLookUpEditXnoPartner)
        Me.LayoutControlOrganizacia.Controls.Add(Me.BHyperLinkEditWeb)
        Me.LayoutControlOrganizacia.Controls.Add(Me.BLookUpZdroj)
        Me.LayoutControlOrganizacia.Controls.Add(Me.BLookUpDolezitost)
        Me.LayoutControlOrganizacia.Controls.Add(Me.BLookUpTypOrganizacie)
        Me.LayoutControlOrganizacia.Controls.Add(Me.BLookUpSkupina3)
        Me.LayoutControlOrganizacia.Controls.Add(Me.BLookUpSkupina2)
        Me.LayoutControlOrganizacia.Controls.Add(Me.BLookUpSkupina1)
        Me.LayoutControlOrganizacia.Controls.Add(Me.BLookUpZodpovedny)
        Me.LayoutControlOrganizacia.Controls.Add(Me.BLookUpStav)
        Me.LayoutControlOrganizacia.Controls.Add(Me.BTextEditID)
        Me.LayoutControlOrganizacia.Controls.Add(Me.BTextEditNazov)
        Me.LayoutControlOrganizacia.Controls.Add(Me.BTextEditSkrNazov)
        Me.LayoutControlOrganizacia.Controls.Add(Me.BGridLookUpEditOrganizacia)
        Me.LayoutControlOrganizacia.Controls.Add(Me.BLinkLabelOrganizacia)
        Me.LayoutControlOrganizacia.Controls.Add(Me.BTextEditEAN)
        Me.LayoutControlOrganizacia.Controls.Add(Me.BLookUpOrgJed)
        Me.LayoutControlOrganizacia.Controls.Add(Me.BCheckedComboBoxEditCinnosti)
        resources.ApplyResources(Me.LayoutControlOrganizacia, "LayoutControlOrganizacia")
        Me.LayoutControlOrganizacia.HiddenItems.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.BLCGroupRozvoz})
        Me.LayoutControlOrganizacia.LayoutVersion = "5"
        Me.LayoutControlOrganizacia.Name = "LayoutControlOrganizacia"
        Me.LayoutControlOrganizacia.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Nullable(Of System.Drawing.Rectangle)(New System.Drawing.Rectangle(302, 419, 556, 602))
        Me.LayoutControlOrganizacia.OptionsFocus.AllowFocusGroups = False
        Me.LayoutControlOrganizacia.Root = Me.LayoutControlGroup1
        '
        'BCalcEditPoradieVarA
        '
        Me.BCalcEditPoradieVarA.EnterIndex = 0
        Me.BCalcEditPoradieVarA.EnterStop = False
        Me.BCalcEditPoradieVarA.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditPoradieVarA, "BCalcEditPoradieVarA")
        Me.BCalcEditPoradieVarA.MenuManager = Me.BarManagerEdit
        Me.BCalcEditPoradieVarA.Name = "BCalcEditPoradieVarA"
        Me.BCalcEditPoradieVarA.NemenitDisabledColor = False
        Me.BCalcEditPoradieVarA.NezobrazovatKalkulacku = True
        Me.BCalcEditPoradieVarA.NezobrazovatNulu = False
        Me.BCalcEditPoradieVarA.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditPoradieVarA.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCalcEditPoradieVarA.Properties.DisplayFormat.FormatString = "n2"
        Me.BCalcEditPoradieVarA.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BCalcEditPoradieVarA.Properties.Mask.EditMask = resources.GetString("BCalcEditPoradieVarA.Properties.Mask.EditMask")
        Me.BCalcEditPoradieVarA.StyleController = Me.LayoutControlOrganizacia
        Me.BCalcEditPoradieVarA.ZobrazovatNulyZaDesCiarkou = False
        '
        'BTextEditLinkaVarA
        '
        Me.BTextEditLinkaVarA.EnterIndex = 0
        Me.BTextEditLinkaVarA.EnterStop = False
        Me.BTextEditLinkaVarA.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditLinkaVarA, "BTextEditLinkaVarA")
        Me.BTextEditLinkaVarA.MenuManager = Me.BarManagerEdit
        Me.BTextEditLinkaVarA.Name = "BTextEditLinkaVarA"
        Me.BTextEditLinkaVarA.NoUpAndDown = True
        Me.BTextEditLinkaVarA.ReadOnlyKeepNormalColors = True
        Me.BTextEditLinkaVarA.StyleController = Me.LayoutControlOrganizacia
        '
        'BTextEditRozvozVarA
        '
        Me.BTextEditRozvozVarA.EnterIndex = 0
        Me.BTextEditRozvozVarA.EnterStop = False
        Me.BTextEditRozvozVarA.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditRozvozVarA, "BTextEditRozvozVarA")
        Me.BTextEditRozvozVarA.MenuManager = Me.BarManagerEdit
        Me.BTextEditRozvozVarA.Name = "BTextEditRozvozVarA"
        Me.BTextEditRozvozVarA.NoUpAndDown = True
        Me.BTextEditRozvozVarA.ReadOnlyKeepNormalColors = True
        Me.BTextEditRozvozVarA.StyleController = Me.LayoutControlOrganizacia
        '
        'BLookUpEditXnoHS
        '
        Me.BLookUpEditXnoHS.DajLenPrezeranie = False
        Me.BLookUpEditXnoHS.DetailMember = Nothing
        Me.BLookUpEditXnoHS.EditValueObject = Nothing
        Me.BLookUpEditXnoHS.EnterIndex = 0
        Me.BLookUpEditXnoHS.EnterStop = False
        Me.BLookUpEditXnoHS.Funkcie = Nothing
        Me.BLookUpEditXnoHS.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpEditXnoHS, "BLookUpEditXnoHS")
        Me.BLookUpEditXnoHS.MenuManager = Me.BarManagerEdit
        Me.BLookUpEditXnoHS.Name = "BLookUpEditXnoHS"
        Me.BLookUpEditXnoHS.NoCriteriaAutoHodnota = False
        Me.BLookUpEditXnoHS.NoUpAndDown = True
        Me.BLookUpEditXnoHS.ParentObject = Nothing
        Me.BLookUpEditXnoHS.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditXnoHS.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditXnoHS.StyleController = Me.LayoutControlOrganizacia
        Me.BLookUpEditXnoHS.VypniEditTlacitka = True
        Me.BLookUpEditXnoHS.VypniGridTlacitko = False
        Me.BLookUpEditXnoHS.VypniNovy = True
        Me.BLookUpEditXnoHS.VypniTriBodkyTlacitka = False
        '
        'BCheckedComboBoxEditWebObchody
        '
        Me.BCheckedComboBoxEditWebObchody.EnterMoveNextControl = True
        Me.BCheckedComboBoxEditWebObchody.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckedComboBoxEditWebObchody, "BCheckedComboBoxEditWebObchody")
        Me.BCheckedComboBoxEditWebObchody.MenuManager = Me.BarManagerEdit
        Me.BCheckedComboBoxEditWebObchody.Name = "BCheckedComboBoxEditWebObchody"
        Me.BCheckedComboBoxEditWebObchody.NoCriteriaAutoHodnota = False
        Me.BCheckedComboBoxEditWebObchody.NoUpAndDown = False
        Me.BCheckedComboBoxEditWebObchody.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(248, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(223, Byte), Integer))
        Me.BCheckedComboBoxEditWebObchody.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.BCheckedComboBoxEditWebObchody.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCheckedComboBoxEditWebObchody.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCheckedComboBoxEditWebObchody.Properties.IncrementalSearch = True
        Me.BCheckedComboBoxEditWebObchody.StyleController = Me.LayoutControlOrganizacia
        '
        'BCheckEditWebObchod
        '
        Me.BCheckEditWebObchod.EnterIndex = 0
        Me.BCheckEditWebObchod.EnterStop = False
        Me.BCheckEditWebObchod.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditWebObchod, "BCheckEditWebObchod")
        Me.BCheckEditWebObchod.MenuManager = Me.BarManagerEdit
        Me.BCheckEditWebObchod.Name = "BCheckEditWebObchod"
        Me.BCheckEditWebObchod.Properties.Caption = resources.GetString("BCheckEditWebObchod.Properties.Caption")
        Me.BCheckEditWebObchod.StyleController = Me.LayoutControlOrganizacia
        '
        'UPanelAdresa
        '
        Me.UPanelAdresa.Adresa = Nothing
        resources.ApplyResources(Me.UPanelAdresa, "UPanelAdresa")
        Me.UPanelAdresa.Name = "UPanelAdresa"
        Me.UPanelAdresa.ZobrazitSupisneOrientacne = False
        '
        'UPanelCisla1
        '
        resources.ApplyResources(Me.UPanelCisla1, "UPanelCisla1")
        Me.UPanelCisla1.Name = "UPanelCisla1"
        '
        'UPanelOsoba1
        '
        resources.ApplyResources(Me.UPanelOsoba1, "UPanelOsoba1")
        Me.UPanelOsoba1.Name = "UPanelOsoba1"
        Me.UPanelOsoba1.Osoba = Nothing
        Me.UPanelOsoba1.ZoznamOsob = Nothing
        '
        'bXtraTabOrganizacia
        '
        Me.bXtraTabOrganizacia.AllowDrop = True
        resources.ApplyResources(Me.bXtraTabOrganizacia, "bXtraTabOrganizacia")
        Me.bXtraTabOrganizacia.Name = "bXtraTabOrganizacia"
        Me.bXtraTabOrganizacia.NoRestoreFromStorage = False
        Me.bXtraTabOrganizacia.SelectedTabPage = Me.tabPoznamka
        Me.bXtraTabOrganizacia.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.tabPoznamka, Me.tabAdresy, Me.tabCisla, Me.tabOsoby, Me.tabPripady, Me.tabUlohy, Me.tabZariadenia, Me.tabPrilohy, Me.tabVykazPrace, Me.tabSaldoObalov, Me.tabSaldoObalovPolozkove})
        Me.bXtraTabOrganizacia.TabStop = False
        '
        'tabPoznamka
        '
        Me.tabPoznamka.ImageOptions.Image = My.Resources.Resources.BO_Note
        Me.tabPoznamka.Name = "tabPoznamka"
        Me.tabPoznamka.PageVisibleByUser = True
        Me.tabPoznamka.PageVisibleOnFirstStart = True
        Me.tabPoznamka.RefreshPanelDataOnDeactivate = False
        resources.ApplyResources(Me.tabPoznamka, "tabPoznamka")
        Me.tabPoznamka.Visibility = True
        '
        'tabAdresy
        '
        Me.tabAdresy.ImageOptions.Image = My.Resources.Resources.BO_Address
        Me.tabAdresy.Name = "tabAdresy"
        Me.tabAdresy.PageVisibleByUser = True
        Me.tabAdresy.PageVisibleOnFirstStart = True
        Me.tabAdresy.RefreshPanelDataOnDeactivate = False
        resources.ApplyResources(Me.tabAdresy, "tabAdresy")
        Me.tabAdresy.Visibility = True
        '
        'tabCisla
        '
        Me.tabCisla.ImageOptions.Image = My.Resources.Resources.Telephone
        Me.tabCisla.Name = "tabCisla"
        Me.tabCisla.PageVisibleByUser = True
        Me.tabCisla.PageVisibleOnFirstStart = True
        Me.tabCisla.RefreshPanelDataOnDeactivate = False
        resources.ApplyResources(Me.tabCisla, "tabCisla")
        Me.tabCisla.Visibility = True
        '
        'tabOsoby
        '
        Me.tabOsoby.ImageOptions.Image = My.Resources.Resources.BO_Contact
        Me.tabOsoby.Name = "tabOsoby"
        Me.tabOsoby.PageVisibleByUser = True
        Me.tabOsoby.PageVisibleOnFirstStart = True
        Me.tabOsoby.RefreshPanelDataOnDeactivate = False
        resources.ApplyResources(Me.tabOsoby, "tabOsoby")
        Me.tabOsoby.Visibility = True
        '
        'tabPripady
        '
        Me.tabPripady.ImageOptions.Image = My.Resources.Resources.ProjektOP
        Me.tabPripady.Name = "tabPripady"
        Me.tabPripady.PageVisibleByUser = True
        Me.tabPripady.PageVisibleOnFirstStart = True
        Me.tabPripady.RefreshPanelDataOnDeactivate = False
        resources.ApplyResources(Me.tabPripady, "tabPripady")
        Me.tabPripady.Visibility = True
        '
        'tabUlohy
        '
        Me.tabUlohy.ImageOptions.Image = My.Resources.Resources.BO_Task
        Me.tabUlohy.Name = "tabUlohy"
        Me.tabUlohy.PageVisibleByUser = True
        Me.tabUlohy.PageVisibleOnFirstStart = True
        Me.tabUlohy.RefreshPanelDataOnDeactivate = False
        resources.ApplyResources(Me.tabUlohy, "tabUlohy")
        Me.tabUlohy.Visibility = True
        '
        'tabZariadenia
        '
        Me.tabZariadenia.ImageOptions.Image = My.Resources.Resources.BO_Product
        Me.tabZariadenia.Name = "tabZariadenia"
        Me.tabZariadenia.PageVisibleByUser = True
        Me.tabZariadenia.PageVisibleOnFirstStart = True
        Me.tabZariadenia.RefreshPanelDataOnDeactivate = False
        resources.ApplyResources(Me.tabZariadenia, "tabZariadenia")
        Me.tabZariadenia.Visibility = True
        '
        'tabPrilohy
        '
        Me.tabPrilohy.ImageOptions.Image = My.Resources.Resources.Paper_Clip
        Me.tabPrilohy.Name = "tabPrilohy"
        Me.tabPrilohy.PageVisibleByUser = True
        Me.tabPrilohy.PageVisibleOnFirstStart = True
        Me.tabPrilohy.RefreshPanelDataOnDeactivate = False
        resources.ApplyResources(Me.tabPrilohy, "tabPrilohy")
        Me.tabPrilohy.Visibility = True
        '
        'tabVykazPrace
        '
        Me.tabVykazPrace.ImageOptions.Image = My.Resources.Resources.VykazPrace
        Me.tabVykazPrace.Name = "tabVykazPrace"
        Me.tabVykazPrace.PageVisibleByUser = True
        Me.tabVykazPrace.PageVisibleOnFirstStart = False
        Me.tabVykazPrace.RefreshPanelDataOnDeactivate = False
        resources.ApplyResources(Me.tabVykazPrace, "tabVykazPrace")
        Me.tabVykazPrace.Visibility = False
        '
        'tabSaldoObalov
        '
        Me.tabSaldoObalov.ImageOptions.Image = My.Resources.Resources.SkladObal
        Me.tabSaldoObalov.Name = "tabSaldoObalov"
        Me.tabSaldoObalov.PageVisibleByUser = True
        Me.tabSaldoObalov.PageVisibleOnFirstStart = True
        Me.tabSaldoObalov.RefreshPanelDataOnDeactivate = False
        resources.ApplyResources(Me.tabSaldoObalov, "tabSaldoObalov")
        Me.tabSaldoObalov.Visibility = True
        '
        'tabSaldoObalovPolozkove
        '
        Me.tabSaldoObalovPolozkove.ImageOptions.Image = My.Resources.Resources.SkladObal
        Me.tabSaldoObalovPolozkove.Name = "tabSaldoObalovPolozkove"
        Me.tabSaldoObalovPolozkove.PageVisibleByUser = True
        Me.tabSaldoObalovPolozkove.PageVisibleOnFirstStart = True
        Me.tabSaldoObalovPolozkove.RefreshPanelDataOnDeactivate = False
        resources.ApplyResources(Me.tabSaldoObalovPolozkove, "tabSaldoObalovPolozkove")
        Me.tabSaldoObalovPolozkove.Visibility = True
        '
        'BGridLookUpEditXnoPartner
        '
        Me.BGridLookUpEditXnoPartner.DetailMember = Nothing
        resources.ApplyResources(Me.BGridLookUpEditXnoPartner, "BGridLookUpEditXnoPartner")
        Me.BGridLookUpEditXnoPartner.EditValueObject = Nothing
        Me.BGridLookUpEditXnoPartner.EnterIndex = 0
        Me.BGridLookUpEditXnoPartner.EnterMoveNextControl = True
        Me.BGridLookUpEditXnoPartner.EnterStop = False
        Me.BGridLookUpEditXnoPartner.Funkcie = Nothing
        Me.BGridLookUpEditXnoPartner.HodnotaAutomatickyPamatat = False
        Me.BGridLookUpEditXnoPartner.MenuManager = Me.BarManagerEdit
        Me.BGridLookUpEditXnoPartner.Name = "BGridLookUpEditXnoPartner"
        Me.BGridLookUpEditXnoPartner.NoCriteriaAutoHodnota = False
        Me.BGridLookUpEditXnoPartner.NoUpAndDown = False
        Me.BGridLookUpEditXnoPartner.ParentObject = Nothing
        Me.BGridLookUpEditXnoPartner.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BGridLookUpEditXnoPartner.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BGridLookUpEditXnoPartner.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BGridLookUpEditXnoPartner.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BGridLookUpEditXnoPartner.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BGridLookUpEditXnoPartner.Properties.ImmediatePopup = True
        Me.BGridLookUpEditXnoPartner.Properties.NullText = resources.GetString("BGridLookUpEditXnoPartner.Properties.NullText")
        Me.BGridLookUpEditXnoPartner.Properties.PopupView = Me.BGridLookUpEditXno1View
        Me.BGridLookUpEditXnoPartner.StyleController = Me.LayoutControlOrganizacia
        Me.BGridLookUpEditXnoPartner.VypniEditTlacitka = False
        Me.BGridLookUpEditXnoPartner.VypniTriBodkyTlacitka = False
        Me.BGridLookUpEditXnoPartner.ZapniPictureButtons = False
        '
        'BGridLookUpEditXno1View
        '
        Me.BGridLookUpEditXno1View.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.BGridLookUpEditXno1View.Name = "BGridLookUpEditXno1View"
        Me.BGridLookUpEditXno1View.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.BGridLookUpEditXno1View.OptionsView.ShowGroupPanel = False
        '
        'BHyperLinkEditWeb
        '
        Me.BHyperLinkEditWeb.EnterMoveNextControl = True
        resources.ApplyResources(Me.BHyperLinkEditWeb, "BHyperLinkEditWeb")
        Me.BHyperLinkEditWeb.Name = "BHyperLinkEditWeb"
        Me.BHyperLinkEditWeb.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.BHyperLinkEditWeb.StyleController = Me.LayoutControlOrganizacia
        '
        'BLookUpZdroj
        '
        Me.BLookUpZdroj.DajLenPrezeranie = False
        Me.BLookUpZdroj.EditValueObject = Nothing
        Me.BLookUpZdroj.EnterIndex = 0
        Me.BLookUpZdroj.EnterMoveNextControl = True
        Me.BLookUpZdroj.EnterStop = False
        Me.BLookUpZdroj.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpZdroj, "BLookUpZdroj")
        Me.BLookUpZdroj.Name = "BLookUpZdroj"
        Me.BLookUpZdroj.NoCriteriaAutoHodnota = False
        Me.BLookUpZdroj.NoUpAndDown = True
        Me.BLookUpZdroj.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpZdroj.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BLookUpZdroj.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpZdroj.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpZdroj.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpZdroj.Properties.NullText = resources.GetString("BLookUpZdroj.Properties.NullText")
        Me.BLookUpZdroj.StyleController = Me.LayoutControlOrganizacia
        Me.BLookUpZdroj.VypniTriBodkyTlacitka = False
        '
        'BLookUpDolezitost
        '
        Me.BLookUpDolezitost.DajLenPrezeranie = False
        Me.BLookUpDolezitost.EditValueObject = Nothing
        Me.BLookUpDolezitost.EnterIndex = 0
        Me.BLookUpDolezitost.EnterMoveNextControl = True
        Me.BLookUpDolezitost.EnterStop = False
        Me.BLookUpDolezitost.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpDolezitost, "BLookUpDolezitost")
        Me.BLookUpDolezitost.Name = "BLookUpDolezitost"
        Me.BLookUpDolezitost.NoCriteriaAutoHodnota = False
        Me.BLookUpDolezitost.NoUpAndDown = True
        Me.BLookUpDolezitost.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpDolezitost.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BLookUpDolezitost.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpDolezitost.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpDolezitost.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpDolezitost.Properties.NullText = resources.GetString("BLookUpDolezitost.Properties.NullText")
        Me.BLookUpDolezitost.StyleController = Me.LayoutControlOrganizacia
        Me.BLookUpDolezitost.VypniTriBodkyTlacitka = False
        '
        'BLookUpTypOrganizacie
        '
        Me.BLookUpTypOrganizacie.DajLenPrezeranie = False
        Me.BLookUpTypOrganizacie.EditValueObject = Nothing
        Me.BLookUpTypOrganizacie.EnterIndex = 0
        Me.BLookUpTypOrganizacie.EnterMoveNextControl = True
        Me.BLookUpTypOrganizacie.EnterStop = False
        Me.BLookUpTypOrganizacie.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpTypOrganizacie, "BLookUpTypOrganizacie")
        Me.BLookUpTypOrganizacie.Name = "BLookUpTypOrganizacie"
        Me.BLookUpTypOrganizacie.NoCriteriaAutoHodnota = False
        Me.BLookUpTypOrganizacie.NoUpAndDown = True
        Me.BLookUpTypOrganizacie.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpTypOrganizacie.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BLookUpTypOrganizacie.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpTypOrganizacie.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpTypOrganizacie.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpTypOrganizacie.Properties.NullText = resources.GetString("BLookUpTypOrganizacie.Properties.NullText")
        Me.BLookUpTypOrganizacie.StyleController = Me.LayoutControlOrganizacia
        Me.BLookUpTypOrganizacie.VypniTriBodkyTlacitka = False
        '
        'BLookUpSkupina3
        '
        Me.BLookUpSkupina3.DajLenPrezeranie = False
        Me.BLookUpSkupina3.EditValueObject = Nothing
        Me.BLookUpSkupina3.EnterIndex = 0
        Me.BLookUpSkupina3.EnterMoveNextControl = True
        Me.BLookUpSkupina3.EnterStop = False
        Me.BLookUpSkupina3.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpSkupina3, "BLookUpSkupina3")
        Me.BLookUpSkupina3.Name = "BLookUpSkupina3"
        Me.BLookUpSkupina3.NoCriteriaAutoHodnota = False
        Me.BLookUpSkupina3.NoUpAndDown = True
        Me.BLookUpSkupina3.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpSkupina3.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BLookUpSkupina3.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpSkupina3.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpSkupina3.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpSkupina3.Properties.NullText = resources.GetString("BLookUpSkupina3.Properties.NullText")
        Me.BLookUpSkupina3.StyleController = Me.LayoutControlOrganizacia
        Me.BLookUpSkupina3.VypniTriBodkyTlacitka = False
        '
        'BLookUpSkupina2
        '
        Me.BLookUpSkupina2.DajLenPrezeranie = False
        Me.BLookUpSkupina2.EditValueObject = Nothing
        Me.BLookUpSkupina2.EnterIndex = 0
        Me.BLookUpSkupina2.EnterMoveNextControl = True
        Me.BLookUpSkupina2.EnterStop = False
        Me.BLookUpSkupina2.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpSkupina2, "BLookUpSkupina2")
        Me.BLookUpSkupina2.Name = "BLookUpSkupina2"
        Me.BLookUpSkupina2.NoCriteriaAutoHodnota = False
        Me.BLookUpSkupina2.NoUpAndDown = True
        Me.BLookUpSkupina2.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpSkupina2.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BLookUpSkupina2.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpSkupina2.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpSkupina2.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpSkupina2.Properties.NullText = resources.GetString("BLookUpSkupina2.Properties.NullText")
        Me.BLookUpSkupina2.StyleController = Me.LayoutControlOrganizacia
        Me.BLookUpSkupina2.VypniTriBodkyTlacitka = False
        '
        'BLookUpSkupina1
        '
        Me.BLookUpSkupina1.DajLenPrezeranie = False
        Me.BLookUpSkupina1.EditValueObject = Nothing
        Me.BLookUpSkupina1.EnterIndex = 0
        Me.BLookUpSkupina1.EnterMoveNextControl = True
        Me.BLookUpSkupina1.EnterStop = False
        Me.BLookUpSkupina1.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpSkupina1, "BLookUpSkupina1")
        Me.BLookUpSkupina1.Name = "BLookUpSkupina1"
        Me.BLookUpSkupina1.NoCriteriaAutoHodnota = False
        Me.BLookUpSkupina1.NoUpAndDown = True
        Me.BLookUpSkupina1.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpSkupina1.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BLookUpSkupina1.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpSkupina1.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpSkupina1.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpSkupina1.Properties.NullText = resources.GetString("BLookUpSkupina1.Properties.NullText")
        Me.BLookUpSkupina1.StyleController = Me.LayoutControlOrganizacia
        Me.BLookUpSkupina1.VypniTriBodkyTlacitka = False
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
        Me.BLookUpZodpovedny.StyleController = Me.LayoutControlOrganizacia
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
        Me.BLookUpStav.StyleController = Me.LayoutControlOrganizacia
        Me.BLookUpStav.VypniTriBodkyTlacitka = False
        '
        'BTextEditID
        '
        Me.BTextEditID.EnterIndex = 0
        Me.BTextEditID.EnterMoveNextControl = True
        Me.BTextEditID.EnterStop = False
        Me.BTextEditID.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditID, "BTextEditID")
        Me.BTextEditID.Name = "BTextEditID"
        Me.BTextEditID.NoUpAndDown = True
        Me.BTextEditID.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BTextEditID.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditID.ReadOnlyKeepNormalColors = True
        Me.BTextEditID.StyleController = Me.LayoutControlOrganizacia
        '
        'BTextEditNazov
        '
        Me.BTextEditNazov.EnterIndex = 0
        Me.BTextEditNazov.EnterMoveNextControl = True
        Me.BTextEditNazov.EnterStop = False
        Me.BTextEditNazov.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditNazov, "BTextEditNazov")
        Me.BTextEditNazov.Name = "BTextEditNazov"
        Me.BTextEditNazov.NoUpAndDown = True
        Me.BTextEditNazov.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BTextEditNazov.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditNazov.ReadOnlyKeepNormalColors = True
        Me.BTextEditNazov.StyleController = Me.LayoutControlOrganizacia
        '
        'BTextEditSkrNazov
        '
        Me.BTextEditSkrNazov.EnterIndex = 0
        Me.BTextEditSkrNazov.EnterMoveNextControl = True
        Me.BTextEditSkrNazov.EnterStop = False
        Me.BTextEditSkrNazov.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditSkrNazov, "BTextEditSkrNazov")
        Me.BTextEditSkrNazov.Name = "BTextEditSkrNazov"
        Me.BTextEditSkrNazov.NoUpAndDown = True
        Me.BTextEditSkrNazov.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BTextEditSkrNazov.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditSkrNazov.ReadOnlyKeepNormalColors = True
        Me.BTextEditSkrNazov.StyleController = Me.LayoutControlOrganizacia
        '
        'BGridLookUpEditOrganizacia
        '
        Me.BGridLookUpEditOrganizacia.DetailMember = Nothing
        resources.ApplyResources(Me.BGridLookUpEditOrganizacia, "BGridLookUpEditOrganizacia")
        Me.BGridLookUpEditOrganizacia.EditValueObject = Nothing
        Me.BGridLookUpEditOrganizacia.EnterIndex = 0
        Me.BGridLookUpEditOrganizacia.EnterMoveNextControl = True
        Me.BGridLookUpEditOrganizacia.EnterStop = False
        Me.BGridLookUpEditOrganizacia.Funkcie = Nothing
        Me.BGridLookUpEditOrganizacia.HodnotaAutomatickyPamatat = False
        Me.BGridLookUpEditOrganizacia.Name = "BGridLookUpEditOrganizacia"
        Me.BGridLookUpEditOrganizacia.NoCriteriaAutoHodnota = False
        Me.BGridLookUpEditOrganizacia.NoUpAndDown = False
        Me.BGridLookUpEditOrganizacia.ParentObject = Nothing
        Me.BGridLookUpEditOrganizacia.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BGridLookUpEditOrganizacia.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BGridLookUpEditOrganizacia.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BGridLookUpEditOrganizacia.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BGridLookUpEditOrganizacia.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BGridLookUpEditOrganizacia.Properties.ImmediatePopup = True
        Me.BGridLookUpEditOrganizacia.Properties.NullText = resources.GetString("BGridLookUpEditOrganizacia.Properties.NullText")
        Me.BGridLookUpEditOrganizacia.Properties.PopupView = Me.GridView1
        Me.BGridLookUpEditOrganizacia.StyleController = Me.LayoutControlOrganizacia
        Me.BGridLookUpEditOrganizacia.VypniEditTlacitka = False
        Me.BGridLookUpEditOrganizacia.VypniTriBodkyTlacitka = False
        Me.BGridLookUpEditOrganizacia.ZapniPictureButtons = False
        '
        'GridView1
        '
        Me.GridView1.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.GridView1.Name = "GridView1"
        Me.GridView1.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridView1.OptionsView.ShowGroupPanel = False
        '
        'BLinkLabelOrganizacia
        '
        Me.BLinkLabelOrganizacia.BackColor = System.Drawing.Color.Transparent
        resources.ApplyResources(Me.BLinkLabelOrganizacia, "BLinkLabelOrganizacia")
        Me.BLinkLabelOrganizacia.Name = "BLinkLabelOrganizacia"
        '
        'BTextEditEAN
        '
        Me.BTextEditEAN.EnterIndex = 0
        Me.BTextEditEAN.EnterMoveNextControl = True
        Me.BTextEditEAN.EnterStop = False
        Me.BTextEditEAN.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditEAN, "BTextEditEAN")
        Me.BTextEditEAN.Name = "BTextEditEAN"
        Me.BTextEditEAN.NoUpAndDown = True
        Me.BTextEditEAN.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BTextEditEAN.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditEAN.ReadOnlyKeepNormalColors = True
        Me.BTextEditEAN.StyleController = Me.LayoutControlOrganizacia
        '
        'BLookUpOrgJed
        '
        Me.BLookUpOrgJed.DajLenPrezeranie = False
        Me.BLookUpOrgJed.EditValueObject = Nothing
        Me.BLookUpOrgJed.EnterIndex = 0
        Me.BLookUpOrgJed.EnterMoveNextControl = True
        Me.BLookUpOrgJed.EnterStop = False
        Me.BLookUpOrgJed.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpOrgJed, "BLookUpOrgJed")
        Me.BLookUpOrgJed.Name = "BLookUpOrgJed"
        Me.BLookUpOrgJed.NoCriteriaAutoHodnota = False
        Me.BLookUpOrgJed.NoUpAndDown = True
        Me.BLookUpOrgJed.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpOrgJed.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BLookUpOrgJed.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpOrgJed.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpOrgJed.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpOrgJed.Properties.NullText = resources.GetString("BLookUpOrgJed.Properties.NullText")
        Me.BLookUpOrgJed.StyleController = Me.LayoutControlOrganizacia
        Me.BLookUpOrgJed.VypniTriBodkyTlacitka = False
        '
        'BCheckedComboBoxEditCinnosti
        '
        Me.BCheckedComboBoxEditCinnosti.DajLenPrezeranie = False
        Me.BCheckedComboBoxEditCinnosti.EditValueObject = Nothing
        Me.BCheckedComboBoxEditCinnosti.EnterMoveNextControl = True
        Me.BCheckedComboBoxEditCinnosti.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckedComboBoxEditCinnosti, "BCheckedComboBoxEditCinnosti")
        Me.BCheckedComboBoxEditCinnosti.Name = "BCheckedComboBoxEditCinnosti"
        Me.BCheckedComboBoxEditCinnosti.NoCriteriaAutoHodnota = False
        Me.BCheckedComboBoxEditCinnosti.NoUpAndDown = False
        Me.BCheckedComboBoxEditCinnosti.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(248, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(223, Byte), Integer))
        Me.BCheckedComboBoxEditCinnosti.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.BCheckedComboBoxEditCinnosti.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCheckedComboBoxEditCinnosti.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCheckedComboBoxEditCinnosti.Properties.IncrementalSearch = True
        Me.BCheckedComboBoxEditCinnosti.StyleController = Me.LayoutControlOrganizacia
        Me.BCheckedComboBoxEditCinnosti.VypniTriBodkyTlacitka = False
        '
        'BLCGroupRozvoz
        '
        Me.BLCGroupRozvoz.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.BLayoutControlItem1, Me.BLayoutControlItem2, Me.BLayoutControlItem3})
        Me.BLCGroupRozvoz.Location = New System.Drawing.Point(392, 96)
        Me.BLCGroupRozvoz.Name = "BLCGroupRozvoz"
        Me.BLCGroupRozvoz.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 9, 2, 2)
        Me.BLCGroupRozvoz.Size = New System.Drawing.Size(338, 34)
        Me.BLCGroupRozvoz.TextVisible = False
        '
        'BLayoutControlItem1
        '
        Me.BLayoutControlItem1.Control = Me.BTextEditRozvozVarA
        Me.BLayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlItem1.Name = "BLayoutControlItem1"
        Me.BLayoutControlItem1.Size = New System.Drawing.Size(120, 24)
        resources.ApplyResources(Me.BLayoutControlItem1, "BLayoutControlItem1")
        Me.BLayoutControlItem1.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.BLayoutControlItem1.TextSize = New System.Drawing.Size(61, 20)
        Me.BLayoutControlItem1.TextToControlDistance = 5
        '
        'BLayoutControlItem2
        '
        Me.BLayoutControlItem2.Control = Me.BTextEditLinkaVarA
        Me.BLayoutControlItem2.Location = New System.Drawing.Point(120, 0)
        Me.BLayoutControlItem2.Name = "BLayoutControlItem2"
        Me.BLayoutControlItem2.Size = New System.Drawing.Size(94, 24)
        resources.ApplyResources(Me.BLayoutControlItem2, "BLayoutControlItem2")
        Me.BLayoutControlItem2.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.BLayoutControlItem2.TextSize = New System.Drawing.Size(35, 20)
        Me.BLayoutControlItem2.TextToControlDistance = 5
        '
        'BLayoutControlItem3
        '
        Me.BLayoutControlItem3.Control = Me.BCalcEditPoradieVarA
        Me.BLayoutControlItem3.Location = New System.Drawing.Point(214, 0)
        Me.BLayoutControlItem3.Name = "BLayoutControlItem3"
        Me.BLayoutControlItem3.Size = New System.Drawing.Size(109, 24)
        resources.ApplyResources(Me.BLayoutControlItem3, "BLayoutControlItem3")
        Me.BLayoutControlItem3.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.BLayoutControlItem3.TextSize = New System.Drawing.Size(50, 20)
        Me.BLayoutControlItem3.TextToControlDistance = 5
        '
        'LayoutControlGroup1
        '
        resources.ApplyResources(Me.LayoutControlGroup1, "LayoutControlGroup1")
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.tabgrpMain, Me.layXtraTab, Me.SplitterItem1})
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(824, 392)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'tabgrpMain
        '
        resources.ApplyResources(Me.tabgrpMain, "tabgrpMain")
        Me.tabgrpMain.Location = New System.Drawing.Point(0, 0)
        Me.tabgrpMain.Name = "tabgrpMain"
        Me.tabgrpMain.Padding = New DevExpress.XtraLayout.Utils.Padding(10, 10, 10, 10)
        Me.tabgrpMain.SelectedTabPage = Me.grpOrganizacia
        Me.tabgrpMain.Size = New System.Drawing.Size(804, 184)
        Me.tabgrpMain.TabPages.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.grpOrganizacia, Me.grpKategorizacia})
        '
        'grpKategorizacia
        '
        Me.grpKategorizacia.AppearanceGroup.Font = CType(resources.GetObject("grpKategorizacia.AppearanceGroup.Font"), System.Drawing.Font)
        Me.grpKategorizacia.AppearanceGroup.Options.UseFont = True
        resources.ApplyResources(Me.grpKategorizacia, "grpKategorizacia")
        Me.grpKategorizacia.ExpandButtonVisible = True
        Me.grpKategorizacia.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem23, Me.LayoutControlItem24, Me.LayoutControlItemKategoria1, Me.LayoutControlItemKategoria2, Me.LayoutControlItemKategoria3, Me.EmptySpaceItem6, Me.LayoutControlItem22, Me.LayoutControlItem5, Me.LayoutControlItem13, Me.LayoutControlItemPartner, Me.LayoutControlItem29, Me.EmptySpaceItem5, Me.item0, Me.EmptySpaceItem9, Me.BLayoutControlItemWebObchod, Me.BLayoutControlItemWebObchody, Me.EmptySpaceItem12, Me.BLayoutControlItemHS, Me.LayoutControlItemEAN, Me.LayoutControlItemOrgJed, Me.LayoutControlItem34, Me.EmptySpaceItem7, Me.EmptySpaceItem8})
        Me.grpKategorizacia.Location = New System.Drawing.Point(0, 0)
        Me.grpKategorizacia.Name = "grpKategorizacia"
        Me.grpKategorizacia.OptionsItemText.TextToControlDistance = 5
        Me.grpKategorizacia.Size = New System.Drawing.Size(778, 132)
        '
        'LayoutControlItem23
        '
        Me.LayoutControlItem23.Control = Me.BLookUpDolezitost
        resources.ApplyResources(Me.LayoutControlItem23, "LayoutControlItem23")
        Me.LayoutControlItem23.Location = New System.Drawing.Point(192, 24)
        Me.LayoutControlItem23.Name = "LayoutControlItem23"
        Me.LayoutControlItem23.Size = New System.Drawing.Size(189, 24)
        Me.LayoutControlItem23.TextSize = New System.Drawing.Size(64, 13)
        '
        'LayoutControlItem24
        '
        Me.LayoutControlItem24.Control = Me.BLookUpZdroj
        resources.ApplyResources(Me.LayoutControlItem24, "LayoutControlItem24")
        Me.LayoutControlItem24.Location = New System.Drawing.Point(391, 24)
        Me.LayoutControlItem24.Name = "LayoutControlItem24"
        Me.LayoutControlItem24.Size = New System.Drawing.Size(188, 24)
        Me.LayoutControlItem24.TextSize = New System.Drawing.Size(64, 13)
        '
        'LayoutControlItemKategoria1
        '
        Me.LayoutControlItemKategoria1.Control = Me.BLookUpSkupina1
        resources.ApplyResources(Me.LayoutControlItemKategoria1, "LayoutControlItemKategoria1")
        Me.LayoutControlItemKategoria1.Location = New System.Drawing.Point(0, 48)
        Me.LayoutControlItemKategoria1.Name = "LayoutControlItemKategoria1"
        Me.LayoutControlItemKategoria1.Size = New System.Drawing.Size(182, 24)
        Me.LayoutControlItemKategoria1.TextSize = New System.Drawing.Size(64, 13)
        '
        'LayoutControlItemKategoria2
        '
        Me.LayoutControlItemKategoria2.Control = Me.BLookUpSkupina2
        resources.ApplyResources(Me.LayoutControlItemKategoria2, "LayoutControlItemKategoria2")
        Me.LayoutControlItemKategoria2.Location = New System.Drawing.Point(192, 48)
        Me.LayoutControlItemKategoria2.Name = "LayoutControlItemKategoria2"
        Me.LayoutControlItemKategoria2.Size = New System.Drawing.Size(189, 24)
        Me.LayoutControlItemKategoria2.TextSize = New System.Drawing.Size(64, 13)
        '
        'LayoutControlItemKategoria3
        '
        Me.LayoutControlItemKategoria3.Control = Me.BLookUpSkupina3
        resources.ApplyResources(Me.LayoutControlItemKategoria3, "LayoutControlItemKategoria3")
        Me.LayoutControlItemKategoria3.Location = New System.Drawing.Point(391, 48)
        Me.LayoutControlItemKategoria3.Name = "LayoutControlItemKategoria3"
        Me.LayoutControlItemKategoria3.Size = New System.Drawing.Size(188, 24)
        Me.LayoutControlItemKategoria3.TextSize = New System.Drawing.Size(64, 13)
        '
        'EmptySpaceItem6
        '
        Me.EmptySpaceItem6.AllowHotTrack = False
        Me.EmptySpaceItem6.Location = New System.Drawing.Point(182, 24)
        Me.EmptySpaceItem6.MaxSize = New System.Drawing.Size(10, 0)
        Me.EmptySpaceItem6.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem6.Name = "EmptySpaceItem6"
        Me.EmptySpaceItem6.Size = New System.Drawing.Size(10, 48)
        Me.EmptySpaceItem6.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem6.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem22
        '
        Me.LayoutControlItem22.Control = Me.BLookUpTypOrganizacie
        resources.ApplyResources(Me.LayoutControlItem22, "LayoutControlItem22")
        Me.LayoutControlItem22.Location = New System.Drawing.Point(0, 24)
        Me.LayoutControlItem22.Name = "LayoutControlItem22"
        Me.LayoutControlItem22.Size = New System.Drawing.Size(182, 24)
        Me.LayoutControlItem22.TextSize = New System.Drawing.Size(64, 13)
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.Control = Me.BLookUpStav
        resources.ApplyResources(Me.LayoutControlItem5, "LayoutControlItem5")
        Me.LayoutControlItem5.Location = New System.Drawing.Point(589, 24)
        Me.LayoutControlItem5.Name = "LayoutControlItem5"
        Me.LayoutControlItem5.Size = New System.Drawing.Size(189, 24)
        Me.LayoutControlItem5.TextSize = New System.Drawing.Size(64, 13)
        '
        'LayoutControlItem13
        '
        Me.LayoutControlItem13.Control = Me.BLookUpZodpovedny
        resources.ApplyResources(Me.LayoutControlItem13, "LayoutControlItem13")
        Me.LayoutControlItem13.Location = New System.Drawing.Point(589, 48)
        Me.LayoutControlItem13.Name = "LayoutControlItem13"
        Me.LayoutControlItem13.Size = New System.Drawing.Size(189, 24)
        Me.LayoutControlItem13.TextSize = New System.Drawing.Size(64, 13)
        '
        'LayoutControlItemPartner
        '
        Me.LayoutControlItemPartner.Control = Me.BGridLookUpEditXnoPartner
        resources.ApplyResources(Me.LayoutControlItemPartner, "LayoutControlItemPartner")
        Me.LayoutControlItemPartner.Location = New System.Drawing.Point(0, 72)
        Me.LayoutControlItemPartner.Name = "LayoutControlItemPartner"
        Me.LayoutControlItemPartner.Size = New System.Drawing.Size(381, 24)
        Me.LayoutControlItemPartner.TextSize = New System.Drawing.Size(64, 13)
        '
        'LayoutControlItem29
        '
        Me.LayoutControlItem29.Control = Me.BHyperLinkEditWeb
        resources.ApplyResources(Me.LayoutControlItem29, "LayoutControlItem29")
        Me.LayoutControlItem29.Location = New System.Drawing.Point(391, 72)
        Me.LayoutControlItem29.Name = "LayoutControlItem29"
        Me.LayoutControlItem29.Size = New System.Drawing.Size(387, 24)
        Me.LayoutControlItem29.TextSize = New System.Drawing.Size(64, 13)
        '
        'EmptySpaceItem5
        '
        Me.EmptySpaceItem5.AllowHotTrack = False
        Me.EmptySpaceItem5.Location = New System.Drawing.Point(579, 96)
        Me.EmptySpaceItem5.Name = "EmptySpaceItem5"
        Me.EmptySpaceItem5.Size = New System.Drawing.Size(15, 24)
        Me.EmptySpaceItem5.TextSize = New System.Drawing.Size(0, 0)
        '
        'item0
        '
        Me.item0.Control = Me.BGridLookUpEditOrganizacia
        resources.ApplyResources(Me.item0, "item0")
        Me.item0.Location = New System.Drawing.Point(0, 0)
        Me.item0.Name = "item0"
        Me.item0.Size = New System.Drawing.Size(381, 24)
        Me.item0.TextSize = New System.Drawing.Size(64, 13)
        '
        'EmptySpaceItem9
        '
        Me.EmptySpaceItem9.AllowHotTrack = False
        Me.EmptySpaceItem9.Location = New System.Drawing.Point(0, 120)
        Me.EmptySpaceItem9.Name = "EmptySpaceItem9"
        Me.EmptySpaceItem9.Size = New System.Drawing.Size(778, 12)
        Me.EmptySpaceItem9.TextSize = New System.Drawing.Size(0, 0)
        '
        'BLayoutControlItemWebObchod
        '
        Me.BLayoutControlItemWebObchod.Control = Me.BCheckEditWebObchod
        Me.BLayoutControlItemWebObchod.Location = New System.Drawing.Point(0, 96)
        Me.BLayoutControlItemWebObchod.Name = "BLayoutControlItemWebObchod"
        Me.BLayoutControlItemWebObchod.Size = New System.Drawing.Size(182, 24)
        Me.BLayoutControlItemWebObchod.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItemWebObchod.TextVisible = False
        '
        'BLayoutControlItemWebObchody
        '
        Me.BLayoutControlItemWebObchody.Control = Me.BCheckedComboBoxEditWebObchody
        Me.BLayoutControlItemWebObchody.Location = New System.Drawing.Point(192, 96)
        Me.BLayoutControlItemWebObchody.Name = "BLayoutControlItemWebObchody"
        Me.BLayoutControlItemWebObchody.Size = New System.Drawing.Size(189, 24)
        resources.ApplyResources(Me.BLayoutControlItemWebObchody, "BLayoutControlItemWebObchody")
        Me.BLayoutControlItemWebObchody.TextSize = New System.Drawing.Size(64, 13)
        '
        'EmptySpaceItem12
        '
        Me.EmptySpaceItem12.AllowHotTrack = False
        Me.EmptySpaceItem12.Location = New System.Drawing.Point(182, 96)
        Me.EmptySpaceItem12.MaxSize = New System.Drawing.Size(10, 0)
        Me.EmptySpaceItem12.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem12.Name = "EmptySpaceItem12"
        Me.EmptySpaceItem12.Size = New System.Drawing.Size(10, 24)
        Me.EmptySpaceItem12.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem12.TextSize = New System.Drawing.Size(0, 0)
        '
        'BLayoutControlItemHS
        '
        Me.BLayoutControlItemHS.Control = Me.BLookUpEditXnoHS
        Me.BLayoutControlItemHS.Location = New System.Drawing.Point(594, 96)
        Me.BLayoutControlItemHS.Name = "BLayoutControlItemHS"
        Me.BLayoutControlItemHS.Size = New System.Drawing.Size(184, 24)
        resources.ApplyResources(Me.BLayoutControlItemHS, "BLayoutControlItemHS")
        Me.BLayoutControlItemHS.TextSize = New System.Drawing.Size(64, 13)
        '
        'LayoutControlItemEAN
        '
        Me.LayoutControlItemEAN.Control = Me.BTextEditEAN
        resources.ApplyResources(Me.LayoutControlItemEAN, "LayoutControlItemEAN")
        Me.LayoutControlItemEAN.Location = New System.Drawing.Point(589, 0)
        Me.LayoutControlItemEAN.Name = "LayoutControlItemEAN"
        Me.LayoutControlItemEAN.Size = New System.Drawing.Size(189, 24)
        Me.LayoutControlItemEAN.TextSize = New System.Drawing.Size(64, 13)
        '
        'LayoutControlItemOrgJed
        '
        Me.LayoutControlItemOrgJed.Control = Me.BLookUpOrgJed
        resources.ApplyResources(Me.LayoutControlItemOrgJed, "LayoutControlItemOrgJed")
        Me.LayoutControlItemOrgJed.Location = New System.Drawing.Point(391, 96)
        Me.LayoutControlItemOrgJed.Name = "LayoutControlItemOrgJed"
        Me.LayoutControlItemOrgJed.Size = New System.Drawing.Size(188, 24)
        Me.LayoutControlItemOrgJed.TextSize = New System.Drawing.Size(64, 13)
        '
        'LayoutControlItem34
        '
        Me.LayoutControlItem34.Control = Me.BCheckedComboBoxEditCinnosti
        resources.ApplyResources(Me.LayoutControlItem34, "LayoutControlItem34")
        Me.LayoutControlItem34.Location = New System.Drawing.Point(391, 0)
        Me.LayoutControlItem34.Name = "LayoutControlItem34"
        Me.LayoutControlItem34.Size = New System.Drawing.Size(188, 24)
        Me.LayoutControlItem34.TextSize = New System.Drawing.Size(64, 13)
        '
        'EmptySpaceItem7
        '
        Me.EmptySpaceItem7.AllowHotTrack = False
        Me.EmptySpaceItem7.Location = New System.Drawing.Point(381, 0)
        Me.EmptySpaceItem7.MaxSize = New System.Drawing.Size(10, 0)
        Me.EmptySpaceItem7.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem7.Name = "EmptySpaceItem7"
        Me.EmptySpaceItem7.Size = New System.Drawing.Size(10, 120)
        Me.EmptySpaceItem7.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem7.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem8
        '
        Me.EmptySpaceItem8.AllowHotTrack = False
        Me.EmptySpaceItem8.Location = New System.Drawing.Point(579, 0)
        Me.EmptySpaceItem8.MaxSize = New System.Drawing.Size(10, 0)
        Me.EmptySpaceItem8.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem8.Name = "EmptySpaceItem8"
        Me.EmptySpaceItem8.Size = New System.Drawing.Size(10, 72)
        Me.EmptySpaceItem8.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem8.TextSize = New System.Drawing.Size(0, 0)
        '
        'grpOrganizacia
        '
        Me.grpOrganizacia.AppearanceGroup.Font = CType(resources.GetObject("grpOrganizacia.AppearanceGroup.Font"), System.Drawing.Font)
        Me.grpOrganizacia.AppearanceGroup.Options.UseFont = True
        Me.grpOrganizacia.AppearanceTabPage.HeaderActive.FontStyleDelta = CType(resources.GetObject("grpOrganizacia.AppearanceTabPage.HeaderActive.FontStyleDelta"), System.Drawing.FontStyle)
        Me.grpOrganizacia.AppearanceTabPage.HeaderActive.Options.UseFont = True
        Me.grpOrganizacia.CaptionImageOptions.Image = My.Resources.Resources.Meeting
        resources.ApplyResources(Me.grpOrganizacia, "grpOrganizacia")
        Me.grpOrganizacia.ExpandButtonVisible = True
        Me.grpOrganizacia.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem9, Me.EmptySpaceItem1, Me.LayoutControlItem4, Me.LayoutControlItem21, Me.EmptySpaceItem15, Me.EmptySpaceItem16, Me.LayoutControlItem6, Me.LayoutControlItem1, Me.LayoutControlItem8, Me.LayoutControlItem3, Me.EmptySpaceItem10})
        Me.grpOrganizacia.Location = New System.Drawing.Point(0, 0)
        Me.grpOrganizacia.Name = "grpOrganizacia"
        Me.grpOrganizacia.OptionsItemText.TextToControlDistance = 5
        Me.grpOrganizacia.Size = New System.Drawing.Size(778, 132)
        '
        'LayoutControlItem9
        '
        Me.LayoutControlItem9.Control = Me.UPanelOsoba1
        Me.LayoutControlItem9.ImageOptions.Image = My.Resources.Resources.BO_Contact
        Me.LayoutControlItem9.Location = New System.Drawing.Point(507, 34)
        Me.LayoutControlItem9.Name = "LayoutControlItem9"
        Me.LayoutControlItem9.Size = New System.Drawing.Size(271, 88)
        resources.ApplyResources(Me.LayoutControlItem9, "LayoutControlItem9")
        Me.LayoutControlItem9.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItem9.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem9.TextSize = New System.Drawing.Size(52, 16)
        Me.LayoutControlItem9.TextToControlDistance = 5
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(0, 24)
        Me.EmptySpaceItem1.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem1.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(778, 10)
        Me.EmptySpaceItem1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.UPanelCisla1
        Me.LayoutControlItem4.ImageOptions.Image = My.Resources.Resources.Telephone
        Me.LayoutControlItem4.Location = New System.Drawing.Point(278, 34)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(229, 88)
        resources.ApplyResources(Me.LayoutControlItem4, "LayoutControlItem4")
        Me.LayoutControlItem4.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItem4.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(117, 16)
        Me.LayoutControlItem4.TextToControlDistance = 5
        '
        'LayoutControlItem21
        '
        Me.LayoutControlItem21.Control = Me.UPanelAdresa
        Me.LayoutControlItem21.ImageOptions.Image = My.Resources.Resources.BO_Address
        Me.LayoutControlItem21.Location = New System.Drawing.Point(0, 34)
        Me.LayoutControlItem21.Name = "LayoutControlItem21"
        Me.LayoutControlItem21.Size = New System.Drawing.Size(278, 88)
        resources.ApplyResources(Me.LayoutControlItem21, "LayoutControlItem21")
        Me.LayoutControlItem21.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItem21.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem21.TextSize = New System.Drawing.Size(55, 16)
        Me.LayoutControlItem21.TextToControlDistance = 5
        '
        'EmptySpaceItem15
        '
        Me.EmptySpaceItem15.AllowHotTrack = False
        Me.EmptySpaceItem15.Location = New System.Drawing.Point(161, 0)
        Me.EmptySpaceItem15.MaxSize = New System.Drawing.Size(10, 0)
        Me.EmptySpaceItem15.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem15.Name = "EmptySpaceItem15"
        Me.EmptySpaceItem15.Size = New System.Drawing.Size(10, 24)
        Me.EmptySpaceItem15.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem15.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem16
        '
        Me.EmptySpaceItem16.AllowHotTrack = False
        Me.EmptySpaceItem16.Location = New System.Drawing.Point(425, 0)
        Me.EmptySpaceItem16.MaxSize = New System.Drawing.Size(10, 0)
        Me.EmptySpaceItem16.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem16.Name = "EmptySpaceItem16"
        Me.EmptySpaceItem16.Size = New System.Drawing.Size(10, 24)
        Me.EmptySpaceItem16.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem16.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem6
        '
        Me.LayoutControlItem6.Control = Me.BTextEditID
        resources.ApplyResources(Me.LayoutControlItem6, "LayoutControlItem6")
        Me.LayoutControlItem6.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem6.Name = "LayoutControlItem6"
        Me.LayoutControlItem6.Size = New System.Drawing.Size(161, 24)
        Me.LayoutControlItem6.TextSize = New System.Drawing.Size(64, 13)
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.BTextEditNazov
        resources.ApplyResources(Me.LayoutControlItem1, "LayoutControlItem1")
        Me.LayoutControlItem1.Location = New System.Drawing.Point(171, 0)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(254, 24)
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(64, 13)
        '
        'LayoutControlItem8
        '
        Me.LayoutControlItem8.Control = Me.BTextEditSkrNazov
        resources.ApplyResources(Me.LayoutControlItem8, "LayoutControlItem8")
        Me.LayoutControlItem8.Location = New System.Drawing.Point(435, 0)
        Me.LayoutControlItem8.Name = "LayoutControlItem8"
        Me.LayoutControlItem8.Size = New System.Drawing.Size(190, 24)
        Me.LayoutControlItem8.TextSize = New System.Drawing.Size(64, 13)
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.BLinkLabelOrganizacia
        resources.ApplyResources(Me.LayoutControlItem3, "LayoutControlItem3")
        Me.LayoutControlItem3.Location = New System.Drawing.Point(625, 0)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(153, 24)
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem3.TextVisible = False
        '
        'EmptySpaceItem10
        '
        Me.EmptySpaceItem10.AllowHotTrack = False
        Me.EmptySpaceItem10.Location = New System.Drawing.Point(0, 122)
        Me.EmptySpaceItem10.Name = "EmptySpaceItem10"
        Me.EmptySpaceItem10.Size = New System.Drawing.Size(778, 10)
        Me.EmptySpaceItem10.TextSize = New System.Drawing.Size(0, 0)
        '
        'layXtraTab
        '
        Me.layXtraTab.Control = Me.bXtraTabOrganizacia
        Me.layXtraTab.Location = New System.Drawing.Point(0, 194)
        Me.layXtraTab.Name = "layXtraTab"
        Me.layXtraTab.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 10, 2)
        Me.layXtraTab.Size = New System.Drawing.Size(804, 178)
        Me.layXtraTab.TextSize = New System.Drawing.Size(0, 0)
        Me.layXtraTab.TextVisible = False
        '
        'SplitterItem1
        '
        Me.SplitterItem1.AllowHotTrack = True
        Me.SplitterItem1.Location = New System.Drawing.Point(0, 184)
        Me.SplitterItem1.Name = "SplitterItem1"
        Me.SplitterItem1.Size = New System.Drawing.Size(804, 10)
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.AllowHotTrack = False
        resources.ApplyResources(Me.EmptySpaceItem2, "EmptySpaceItem2")
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(0, 0)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(812, 30)
        Me.EmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
        '
        'RepositoryItemComboBoxVyber
        '
        Me.RepositoryItemComboBoxVyber.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("RepositoryItemComboBoxVyber.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.RepositoryItemComboBoxVyber.Items.AddRange(New Object() {resources.GetString("RepositoryItemComboBoxVyber.Items"), resources.GetString("RepositoryItemComboBoxVyber.Items1")})
        Me.RepositoryItemComboBoxVyber.Name = "RepositoryItemComboBoxVyber"
        '
        'BarButtonPridajDoESW
        '
        resources.ApplyResources(Me.BarButtonPridajDoESW, "BarButtonPridajDoESW")
        Me.BarButtonPridajDoESW.Id = 11
        Me.BarButtonPridajDoESW.Name = "BarButtonPridajDoESW"
        '
        'BarButtonOASISdata1
        '
        resources.ApplyResources(Me.BarButtonOASISdata1, "BarButtonOASISdata1")
        Me.BarButtonOASISdata1.Id = 12
        Me.BarButtonOASISdata1.Name = "BarButtonOASISdata1"
        '
        'BarButtonPridajDoESW1
        '
        resources.ApplyResources(Me.BarButtonPridajDoESW1, "BarButtonPridajDoESW1")
        Me.BarButtonPridajDoESW1.Id = 12
        Me.BarButtonPridajDoESW1.Name = "BarButtonPridajDoESW1"
        Me.BarButtonPridajDoESW1.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        '
        'BarButtonItemLicencie
        '
        resources.ApplyResources(Me.BarButtonItemLicencie, "BarButtonItemLicencie")
        Me.BarButtonItemLicencie.Id = 13
        Me.BarButtonItemLicencie.ImageOptions.Image = My.Resources.Resources.bouser_16x16
        Me.BarButtonItemLicencie.ImageOptions.LargeImage = My.Resources.Resources.bouser_32x32
        Me.BarButtonItemLicencie.Name = "BarButtonItemLicencie"
        Me.BarButtonItemLicencie.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        '
        'BarButtonPivotOASIS
        '
        resources.ApplyResources(Me.BarButtonPivotOASIS, "BarButtonPivotOASIS")
        Me.BarButtonPivotOASIS.Id = 7
        Me.BarButtonPivotOASIS.ImageOptions.Image = CType(resources.GetObject("BarButtonPivotOASIS.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonPivotOASIS.Name = "BarButtonPivotOASIS"
        '
        'BPopupMenuFinstat
        '
        Me.BPopupMenuFinstat.Manager = Me.BarManagerEdit
        Me.BPopupMenuFinstat.Name = "BPopupMenuFinstat"
        '
        'EditPrevadzkaN
        '
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.LayoutControlOrganizacia)
        Me.IconOptions.Icon = CType(resources.GetObject("EditPrevadzkaN.IconOptions.Icon"), System.Drawing.Icon)
        Me.IsMdiContainer = True
        Me.Name = "EditPrevadzkaN"
        Me.Controls.SetChildIndex(Me.UcStyriEditTlacitka1, 0)
        Me.Controls.SetChildIndex(Me.LayoutControlOrganizacia, 0)
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlOrganizacia, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControlOrganizacia.ResumeLayout(False)
        CType(Me.BCalcEditPoradieVarA.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditLinkaVarA.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditRozvozVarA.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditXnoHS.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckedComboBoxEditWebObchody.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditWebObchod.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.bXtraTabOrganizacia, System.ComponentModel.ISupportInitialize).EndInit()
        Me.bXtraTabOrganizacia.ResumeLayout(False)
        CType(Me.BGridLookUpEditXnoPartner.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BGridLookUpEditXno1View, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BHyperLinkEditWeb.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpZdroj.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpDolezitost.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpTypOrganizacie.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpSkupina3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpSkupina2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpSkupina1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpZodpovedny.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpStav.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditID.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditNazov.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditSkrNazov.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BGridLookUpEditOrganizacia.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditEAN.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpOrgJed.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckedComboBoxEditCinnosti.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLCGroupRozvoz, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tabgrpMain, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grpKategorizacia, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem23, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem24, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemKategoria1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemKategoria2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemKategoria3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem22, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemPartner, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem29, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.item0, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemWebObchod, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemWebObchody, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemHS, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemEAN, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemOrgJed, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem34, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grpOrganizacia, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem21, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem16, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layXtraTab, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SplitterItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemComboBoxVyber, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BPopupMenuFinstat, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
