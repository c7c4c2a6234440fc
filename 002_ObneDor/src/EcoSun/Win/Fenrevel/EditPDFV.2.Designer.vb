Namespace EcoSun.Win.Fenrevel
Partial Class EditPDFV
    Inherits Win.Fenrevel.EditDokladExterny

    'NOTE: The following procedure is required for Microsoft Windows Form Designer
    'It can be modified using Microsoft Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EditPDFV))
        Dim EditorButtonImageOptions1 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject1 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject2 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject3 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject4 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Me.RepositoryItemComboBoxVyber = New DevExpress.XtraEditors.Repository.RepositoryItemComboBox()
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.BTextEditCisloPreKV = New ObneDor.Fw.Win.bTextEdit()
        Me.BImageComboDphVypocet = New ObneDor.Fw.Win.bImageComboBoxEdit()
        Me.ButtonEditKurz = New ObneDor.EcoSun.Win.bButtonEditKurz()
        Me.XtraTabControl1 = New ObneDor.Fw.Win.bXtraTabControl()
        Me.TabPagePolozky = New ObneDor.Fw.Win.bXtraTabPage()
        Me.TabPageSumarDphZlavy = New ObneDor.Fw.Win.bXtraTabPage()
        Me.TabPageDPH = New ObneDor.Fw.Win.bXtraTabPage()
        Me.BXtraTabPageUhrady = New ObneDor.Fw.Win.bXtraTabPage()
        Me.TabPageKontacia = New ObneDor.Fw.Win.bXtraTabPage()
        Me.TabPagePoznamka = New ObneDor.Fw.Win.bXtraTabPage()
        Me.TabPagePrilohy = New ObneDor.Fw.Win.bXtraTabPage()
        Me.TabPageTexty = New ObneDor.Fw.Win.bXtraTabPage()
        Me.TabPageObjednavky = New ObneDor.Fw.Win.bXtraTabPage()
        Me.BCheckEditDobropis = New ObneDor.Fw.Win.bCheckEdit()
        Me.BLookUpEditZodpovedny = New ObneDor.Fw.Win.bLookUpEditXpc()
        Me.BLookUpEditVytvoril = New ObneDor.Fw.Win.bLookUpEditXpc()
        Me.BLookUpEditUcetFA = New ObneDor.Fw.Win.bLookUpEditXpc()
        Me.BSearchLookUpEditZakazka = New ObneDor.EcoSun.Win.bSearchLookUpEditLinqPripad()
        Me.GridView4 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.BLookUpEditVlBankovyUcet = New ObneDor.Fw.Win.bLookUpEditXno()
        Me.BTextEditVlICDPH = New ObneDor.Fw.Win.bTextEdit()
        Me.BLookUpEditXpcHS = New ObneDor.Fw.Win.bLookUpEditXpc()
        Me.BLookUpEditMena = New ObneDor.Fw.Win.bLookUpEditXpc()
        Me.BTextEditCMCelkom = New ObneDor.Fw.Win.bCalcEditBold()
        Me.BTextEditCMZaklad = New ObneDor.Fw.Win.bCalcEditBold()
        Me.BTextEditCelkom = New ObneDor.Fw.Win.bCalcEditBold()
        Me.BTextEditZaklad = New ObneDor.Fw.Win.bCalcEditBold()
        Me.BGridLookUpEditFaktAdresa = New ObneDor.Fw.Win.bLookUpEditXno()
        Me.BGridLookUpEditXnoAdresaDorucenia = New ObneDor.Fw.Win.bLookUpEditXno()
        Me.BSearchLookUpEditOrganizacia = New ObneDor.Fw.Win.bSearchLookUpEditLinq()
        Me.GridView5 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.BLookUpTypDokladu = New ObneDor.Fw.Win.bLookUpEditXpc()
        Me.BDateEditDatDanPln = New ObneDor.Fw.Win.bDateEdit()
        Me.BDateEditDatUctPln = New ObneDor.Fw.Win.bDateEdit()
        Me.BDateEditDatumV = New ObneDor.Fw.Win.bDateEdit()
        Me.BTextEditCisloFA = New ObneDor.Fw.Win.bTextEdit()
        Me.BLookUpEditICDPH = New ObneDor.EcoSun.Win.bLookUpEditICDPH()
        Me.BTextEditCOP = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEditICO = New ObneDor.Fw.Win.bButtonEdit()
        Me.LayoutKS = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlGroupVycislenie = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutZaklad = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutCelkom = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutCMZaklad = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutCMCelkom = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem1 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItem35 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.TabbedControlGroup1 = New DevExpress.XtraLayout.TabbedControlGroup()
        Me.LayoutControlGroupOdberatel = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutDatumVystavenia = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutDátu = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutDanovePlnenia = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.SimpleSeparator1 = New DevExpress.XtraLayout.SimpleSeparator()
        Me.LayoutHS = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutOrganizacia = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutFakturacnaAdresa = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutTyp = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutVlBankovyUcet = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutUcetFA = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutZakazka = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem2 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.EmptySpaceItem3 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItem3 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutAdresaDorucenia = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutICDPH = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem4 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItem24 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem5 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutMena = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem8 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.EmptySpaceItem7 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.EmptySpaceItem12 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.EmptySpaceItem13 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.EmptySpaceItem14 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.EmptySpaceItem15 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.EmptySpaceItem16 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.EmptySpaceItem9 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.EmptySpaceItem10 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlGroup3 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem11 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlGroup2 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem11 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem12 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem4 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutKS2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.SplitterItemPolozky = New ObneDor.Fw.Win.bSplitterItem()
        Me.GridView2 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridView3 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.EmptySpaceItem6 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.BarButtonItemRozvozy = New DevExpress.XtraBars.BarButtonItem()
        Me.BImageComboBoxEditEFakturaPovinnostOdoslat = New ObneDor.Fw.Win.bImageComboBoxEdit()
        Me.layEFakturaPovinnostOdoslat = New ObneDor.Fw.Win.bLayoutControlItem()
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemComboBoxVyber, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.BTextEditCisloPreKV.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BImageComboDphVypocet.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ButtonEditKurz.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.XtraTabControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.XtraTabControl1.SuspendLayout()
        CType(Me.BCheckEditDobropis.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditZodpovedny.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditVytvoril.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditUcetFA.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BSearchLookUpEditZakazka.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditVlBankovyUcet.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditVlICDPH.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditXpcHS.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditMena.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditCMCelkom.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditCMZaklad.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditCelkom.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditZaklad.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BGridLookUpEditFaktAdresa.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BGridLookUpEditXnoAdresaDorucenia.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BSearchLookUpEditOrganizacia.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpTypDokladu.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditDatDanPln.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditDatDanPln.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditDatUctPln.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditDatUctPln.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditDatumV.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditDatumV.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditCisloFA.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditICDPH.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditCOP.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditICO.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutKS, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroupVycislenie, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutZaklad, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutCelkom, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutCMZaklad, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutCMCelkom, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem35, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TabbedControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroupOdberatel, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutDatumVystavenia, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutDátu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutDanovePlnenia, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleSeparator1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutHS, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutOrganizacia, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutFakturacnaAdresa, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutTyp, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutVlBankovyUcet, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutUcetFA, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutZakazka, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutAdresaDorucenia, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutICDPH, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem24, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutMena, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem16, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutKS2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SplitterItemPolozky, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BImageComboBoxEditEFakturaPovinnostOdoslat.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layEFakturaPovinnostOdoslat, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.BarManagerEdit.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.BarButtonItemRozvozy})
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
        Me.BarSubItemFnc.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemRozvozy)})
        Me.BarSubItemFnc.Visibility = DevExpress.XtraBars.BarItemVisibility.Always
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
        'RepositoryItemComboBoxVyber
        '
        resources.ApplyResources(Me.RepositoryItemComboBoxVyber, "RepositoryItemComboBoxVyber")
        Me.RepositoryItemComboBoxVyber.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("RepositoryItemComboBoxVyber.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.RepositoryItemComboBoxVyber.Items.AddRange(New Object() {resources.GetString("RepositoryItemComboBoxVyber.Items"), resources.GetString("RepositoryItemComboBoxVyber.Items1")})
        Me.RepositoryItemComboBoxVyber.Name = "RepositoryItemComboBoxVyber"
        '
        'BLayoutControl1
        '
        Me.BLayoutControl1.Controls.Add(Me.BImageComboBoxEditEFakturaPovinnostOdoslat)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditCisloPreKV)
        Me.BLayoutControl1.Controls.Add(Me.BImageComboDphVypocet)
        Me.BLayoutControl1.Controls.Add(Me.ButtonEditKurz)
        Me.BLayoutControl1.Controls.Add(Me.XtraTabControl1)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditDobropis)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditZodpovedny)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditVytvoril)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditUcetFA)
        Me.BLayoutControl1.Controls.Add(Me.BSearchLookUpEditZakazka)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditVlBankovyUcet)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditVlICDPH)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditXpcHS)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditMena)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditCMCelkom)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditCMZaklad)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditCelkom)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditZaklad)
        Me.BLayoutControl1.Controls.Add(Me.BGridLookUpEditFaktAdresa)
        Me.BLayoutControl1.Controls.Add(Me.BGridLookUpEditXnoAdresaDorucenia)
        Me.BLayoutControl1.Controls.Add(Me.BSearchLookUpEditOrganizacia)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpTypDokladu)
        Me.BLayoutControl1.Controls.Add(Me.BDateEditDatDanPln)
        Me.BLayoutControl1.Controls.Add(Me.BDateEditDatUctPln)
        Me.BLayoutControl1.Controls.Add(Me.BDateEditDatumV)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditCisloFA)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditICDPH)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditCOP)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditICO)
        resources.ApplyResources(Me.BLayoutControl1, "BLayoutControl1")
        Me.BLayoutControl1.HiddenItems.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutKS})
        Me.BLayoutControl1.LayoutVersion = "2"
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Nullable(Of System.Drawing.Rectangle)(New System.Drawing.Rectangle(1343, 299, 250, 350))
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.OptionsView.UseSkinIndents = False
        Me.BLayoutControl1.Root = Me.LayoutControlGroup1
        Me.BLayoutControl1.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
        '
        'BTextEditCisloPreKV
        '
        Me.BTextEditCisloPreKV.EnterIndex = 0
        Me.BTextEditCisloPreKV.EnterStop = False
        Me.BTextEditCisloPreKV.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditCisloPreKV, "BTextEditCisloPreKV")
        Me.BTextEditCisloPreKV.MenuManager = Me.BarManagerEdit
        Me.BTextEditCisloPreKV.Name = "BTextEditCisloPreKV"
        Me.BTextEditCisloPreKV.NoUpAndDown = True
        Me.BTextEditCisloPreKV.ReadOnlyKeepNormalColors = True
        Me.BTextEditCisloPreKV.StyleController = Me.BLayoutControl1
        '
        'BImageComboDphVypocet
        '
        Me.BImageComboDphVypocet.EnterIndex = 0
        Me.BImageComboDphVypocet.EnterStop = False
        Me.BImageComboDphVypocet.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BImageComboDphVypocet, "BImageComboDphVypocet")
        Me.BImageComboDphVypocet.MenuManager = Me.BarManagerEdit
        Me.BImageComboDphVypocet.Name = "BImageComboDphVypocet"
        Me.BImageComboDphVypocet.NoUpAndDown = True
        Me.BImageComboDphVypocet.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BImageComboDphVypocet.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BImageComboDphVypocet.Properties.ReadOnly = True
        Me.BImageComboDphVypocet.StyleController = Me.BLayoutControl1
        Me.BImageComboDphVypocet.TabStop = False
        '
        'ButtonEditKurz
        '
        Me.ButtonEditKurz.CheckButtonZadavatVMene = Nothing
        Me.ButtonEditKurz.CheckEditCM = Nothing
        Me.ButtonEditKurz.DateEditDatumKurzu = Nothing
        Me.ButtonEditKurz.EditForm = Nothing
        Me.ButtonEditKurz.EnterIndex = 0
        Me.ButtonEditKurz.EnterStop = False
        Me.ButtonEditKurz.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.ButtonEditKurz, "ButtonEditKurz")
        Me.ButtonEditKurz.LookUpEditMena = Nothing
        Me.ButtonEditKurz.MenaKurzu = Nothing
        Me.ButtonEditKurz.MenuManager = Me.BarManagerEdit
        Me.ButtonEditKurz.Name = "ButtonEditKurz"
        Me.ButtonEditKurz.NeaktualizujKurz = True
        Me.ButtonEditKurz.NoUpAndDown = True
        Me.ButtonEditKurz.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.ButtonEditKurz.Properties.ReadOnly = True
        Me.ButtonEditKurz.StyleController = Me.BLayoutControl1
        Me.ButtonEditKurz.TabStop = False
        Me.ButtonEditKurz.VypniTriBodkyTlacitka = True
        '
        'XtraTabControl1
        '
        Me.XtraTabControl1.AllowDrop = True
        resources.ApplyResources(Me.XtraTabControl1, "XtraTabControl1")
        Me.XtraTabControl1.Name = "XtraTabControl1"
        Me.XtraTabControl1.NoRestoreFromStorage = False
        Me.XtraTabControl1.SelectedTabPage = Me.TabPagePolozky
        Me.XtraTabControl1.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.TabPagePolozky, Me.TabPageSumarDphZlavy, Me.TabPageDPH, Me.BXtraTabPageUhrady, Me.TabPageKontacia, Me.TabPagePoznamka, Me.TabPagePrilohy, Me.TabPageTexty, Me.TabPageObjednavky})
        Me.XtraTabControl1.TabStop = False
        '
        'TabPagePolozky
        '
        Me.TabPagePolozky.ImageOptions.Image = My.Resources.Resources.pol
        Me.TabPagePolozky.Name = "TabPagePolozky"
        Me.TabPagePolozky.PageVisibleByUser = True
        Me.TabPagePolozky.PageVisibleOnFirstStart = True
        Me.TabPagePolozky.RefreshPanelDataOnDeactivate = False
        resources.ApplyResources(Me.TabPagePolozky, "TabPagePolozky")
        Me.TabPagePolozky.Visibility = True
        '
        'TabPageSumarDphZlavy
        '
        Me.TabPageSumarDphZlavy.ImageOptions.Image = My.Resources.Resources.pivotgrid_16x16
        Me.TabPageSumarDphZlavy.Name = "TabPageSumarDphZlavy"
        Me.TabPageSumarDphZlavy.PageVisibleByUser = True
        Me.TabPageSumarDphZlavy.PageVisibleOnFirstStart = True
        Me.TabPageSumarDphZlavy.RefreshPanelDataOnDeactivate = False
        resources.ApplyResources(Me.TabPageSumarDphZlavy, "TabPageSumarDphZlavy")
        Me.TabPageSumarDphZlavy.Visibility = True
        '
        'TabPageDPH
        '
        Me.TabPageDPH.ImageOptions.Image = My.Resources.Resources.DphDoklad
        Me.TabPageDPH.Name = "TabPageDPH"
        Me.TabPageDPH.PageVisibleByUser = True
        Me.TabPageDPH.PageVisibleOnFirstStart = False
        Me.TabPageDPH.RefreshPanelDataOnDeactivate = False
        resources.ApplyResources(Me.TabPageDPH, "TabPageDPH")
        Me.TabPageDPH.Visibility = True
        '
        'BXtraTabPageUhrady
        '
        Me.BXtraTabPageUhrady.ImageOptions.Image = My.Resources.Resources.uhrady_prijate
        Me.BXtraTabPageUhrady.Name = "BXtraTabPageUhrady"
        Me.BXtraTabPageUhrady.PageVisibleByUser = True
        Me.BXtraTabPageUhrady.PageVisibleOnFirstStart = True
        Me.BXtraTabPageUhrady.RefreshPanelDataOnDeactivate = False
        resources.ApplyResources(Me.BXtraTabPageUhrady, "BXtraTabPageUhrady")
        Me.BXtraTabPageUhrady.Visibility = True
        '
        'TabPageKontacia
        '
        Me.TabPageKontacia.ImageOptions.Image = My.Resources.Resources.kontacia
        Me.TabPageKontacia.Name = "TabPageKontacia"
        Me.TabPageKontacia.PageVisibleByUser = True
        Me.TabPageKontacia.PageVisibleOnFirstStart = False
        Me.TabPageKontacia.RefreshPanelDataOnDeactivate = False
        resources.ApplyResources(Me.TabPageKontacia, "TabPageKontacia")
        Me.TabPageKontacia.Visibility = True
        '
        'TabPagePoznamka
        '
        Me.TabPagePoznamka.ImageOptions.Image = My.Resources.Resources.BO_Note
        Me.TabPagePoznamka.Name = "TabPagePoznamka"
        Me.TabPagePoznamka.PageVisibleByUser = True
        Me.TabPagePoznamka.PageVisibleOnFirstStart = True
        Me.TabPagePoznamka.RefreshPanelDataOnDeactivate = False
        resources.ApplyResources(Me.TabPagePoznamka, "TabPagePoznamka")
        Me.TabPagePoznamka.Visibility = True
        '
        'TabPagePrilohy
        '
        Me.TabPagePrilohy.ImageOptions.Image = My.Resources.Resources.Paper_Clip
        Me.TabPagePrilohy.Name = "TabPagePrilohy"
        Me.TabPagePrilohy.PageVisibleByUser = True
        Me.TabPagePrilohy.PageVisibleOnFirstStart = False
        Me.TabPagePrilohy.RefreshPanelDataOnDeactivate = False
        resources.ApplyResources(Me.TabPagePrilohy, "TabPagePrilohy")
        Me.TabPagePrilohy.Visibility = True
        '
        'TabPageTexty
        '
        Me.TabPageTexty.ImageOptions.Image = My.Resources.Resources.richtext_16x16
        Me.TabPageTexty.Name = "TabPageTexty"
        Me.TabPageTexty.PageVisibleByUser = True
        Me.TabPageTexty.PageVisibleOnFirstStart = True
        Me.TabPageTexty.RefreshPanelDataOnDeactivate = False
        resources.ApplyResources(Me.TabPageTexty, "TabPageTexty")
        Me.TabPageTexty.Visibility = True
        '
        'TabPageObjednavky
        '
        Me.TabPageObjednavky.ImageOptions.Image = My.Resources.Resources.objd
        Me.TabPageObjednavky.Name = "TabPageObjednavky"
        Me.TabPageObjednavky.PageVisibleByUser = True
        Me.TabPageObjednavky.PageVisibleOnFirstStart = True
        Me.TabPageObjednavky.RefreshPanelDataOnDeactivate = False
        resources.ApplyResources(Me.TabPageObjednavky, "TabPageObjednavky")
        Me.TabPageObjednavky.Visibility = True
        '
        'BCheckEditDobropis
        '
        Me.BCheckEditDobropis.EnterIndex = 0
        Me.BCheckEditDobropis.EnterMoveNextControl = True
        Me.BCheckEditDobropis.EnterStop = False
        Me.BCheckEditDobropis.HodnotaAutomatickyPamatat = True
        resources.ApplyResources(Me.BCheckEditDobropis, "BCheckEditDobropis")
        Me.BCheckEditDobropis.Name = "BCheckEditDobropis"
        Me.BCheckEditDobropis.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.DimGray
        Me.BCheckEditDobropis.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BCheckEditDobropis.Properties.Caption = resources.GetString("BCheckEditDobropis.Properties.Caption")
        Me.BCheckEditDobropis.StyleController = Me.BLayoutControl1
        '
        'BLookUpEditZodpovedny
        '
        Me.BLookUpEditZodpovedny.DajLenPrezeranie = False
        Me.BLookUpEditZodpovedny.EditValueObject = Nothing
        Me.BLookUpEditZodpovedny.EnterIndex = 0
        Me.BLookUpEditZodpovedny.EnterMoveNextControl = True
        Me.BLookUpEditZodpovedny.EnterStop = False
        Me.BLookUpEditZodpovedny.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpEditZodpovedny, "BLookUpEditZodpovedny")
        Me.BLookUpEditZodpovedny.MenuManager = Me.BarManagerEdit
        Me.BLookUpEditZodpovedny.Name = "BLookUpEditZodpovedny"
        Me.BLookUpEditZodpovedny.NoCriteriaAutoHodnota = False
        Me.BLookUpEditZodpovedny.NoUpAndDown = True
        Me.BLookUpEditZodpovedny.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpEditZodpovedny.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BLookUpEditZodpovedny.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpEditZodpovedny.Properties.BestFitMode = DevExpress.XtraEditors.Controls.BestFitMode.BestFitResizePopup
        Me.BLookUpEditZodpovedny.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditZodpovedny.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditZodpovedny.Properties.NullText = resources.GetString("BLookUpEditZodpovedny.Properties.NullText")
        Me.BLookUpEditZodpovedny.StyleController = Me.BLayoutControl1
        Me.BLookUpEditZodpovedny.VypniTriBodkyTlacitka = False
        '
        'BLookUpEditVytvoril
        '
        Me.BLookUpEditVytvoril.DajLenPrezeranie = False
        Me.BLookUpEditVytvoril.EditValueObject = Nothing
        Me.BLookUpEditVytvoril.EnterIndex = 0
        Me.BLookUpEditVytvoril.EnterMoveNextControl = True
        Me.BLookUpEditVytvoril.EnterStop = False
        Me.BLookUpEditVytvoril.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpEditVytvoril, "BLookUpEditVytvoril")
        Me.BLookUpEditVytvoril.MenuManager = Me.BarManagerEdit
        Me.BLookUpEditVytvoril.Name = "BLookUpEditVytvoril"
        Me.BLookUpEditVytvoril.NoCriteriaAutoHodnota = False
        Me.BLookUpEditVytvoril.NoUpAndDown = True
        Me.BLookUpEditVytvoril.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpEditVytvoril.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BLookUpEditVytvoril.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpEditVytvoril.Properties.BestFitMode = DevExpress.XtraEditors.Controls.BestFitMode.BestFitResizePopup
        Me.BLookUpEditVytvoril.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditVytvoril.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditVytvoril.Properties.NullText = resources.GetString("BLookUpEditVytvoril.Properties.NullText")
        Me.BLookUpEditVytvoril.StyleController = Me.BLayoutControl1
        Me.BLookUpEditVytvoril.VypniTriBodkyTlacitka = False
        '
        'BLookUpEditUcetFA
        '
        Me.BLookUpEditUcetFA.DajLenPrezeranie = False
        Me.BLookUpEditUcetFA.EditValueObject = Nothing
        Me.BLookUpEditUcetFA.EnterIndex = 20
        Me.BLookUpEditUcetFA.EnterMoveNextControl = True
        Me.BLookUpEditUcetFA.EnterStop = True
        Me.BLookUpEditUcetFA.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpEditUcetFA, "BLookUpEditUcetFA")
        Me.BLookUpEditUcetFA.MenuManager = Me.BarManagerEdit
        Me.BLookUpEditUcetFA.Name = "BLookUpEditUcetFA"
        Me.BLookUpEditUcetFA.NoCriteriaAutoHodnota = False
        Me.BLookUpEditUcetFA.NoUpAndDown = True
        Me.BLookUpEditUcetFA.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpEditUcetFA.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BLookUpEditUcetFA.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpEditUcetFA.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditUcetFA.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditUcetFA.Properties.NullText = resources.GetString("BLookUpEditUcetFA.Properties.NullText")
        Me.BLookUpEditUcetFA.StyleController = Me.BLayoutControl1
        Me.BLookUpEditUcetFA.VypniTriBodkyTlacitka = False
        '
        'BSearchLookUpEditZakazka
        '
        Me.BSearchLookUpEditZakazka.CriteriaIgnorovat = False
        Me.BSearchLookUpEditZakazka.DajLenPrezeranie = False
        Me.BSearchLookUpEditZakazka.DetailMember = Nothing
        Me.BSearchLookUpEditZakazka.EditValueObject = Nothing
        Me.BSearchLookUpEditZakazka.EnterIndex = 0
        Me.BSearchLookUpEditZakazka.EnterMoveNextControl = True
        Me.BSearchLookUpEditZakazka.EnterStop = False
        Me.BSearchLookUpEditZakazka.Funkcie = Nothing
        Me.BSearchLookUpEditZakazka.HodnotaAutomatickyPamatat = False
        Me.BSearchLookUpEditZakazka.LinqIFSource = Nothing
        resources.ApplyResources(Me.BSearchLookUpEditZakazka, "BSearchLookUpEditZakazka")
        Me.BSearchLookUpEditZakazka.MenuManager = Me.BarManagerEdit
        Me.BSearchLookUpEditZakazka.Name = "BSearchLookUpEditZakazka"
        Me.BSearchLookUpEditZakazka.NoUpAndDown = True
        Me.BSearchLookUpEditZakazka.OknoZVonka = False
        Me.BSearchLookUpEditZakazka.ParentObject = Nothing
        Me.BSearchLookUpEditZakazka.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BSearchLookUpEditZakazka.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BSearchLookUpEditZakazka.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BSearchLookUpEditZakazka.Properties.BestFitMode = DevExpress.XtraEditors.Controls.BestFitMode.BestFitResizePopup
        Me.BSearchLookUpEditZakazka.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BSearchLookUpEditZakazka.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BSearchLookUpEditZakazka.Properties.NullText = resources.GetString("BSearchLookUpEditZakazka.Properties.NullText")
        Me.BSearchLookUpEditZakazka.Properties.PopupView = Me.GridView4
        Me.BSearchLookUpEditZakazka.StyleController = Me.BLayoutControl1
        Me.BSearchLookUpEditZakazka.TabStop = False
        Me.BSearchLookUpEditZakazka.View = Nothing
        Me.BSearchLookUpEditZakazka.VypniEditTlacitka = True
        Me.BSearchLookUpEditZakazka.VypniTriBodkyTlacitka = True
        Me.BSearchLookUpEditZakazka.ZapniPictureButtons = False
        '
        'GridView4
        '
        Me.GridView4.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.CellFocus
        Me.GridView4.Name = "GridView4"
        Me.GridView4.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridView4.OptionsView.ShowGroupPanel = False
        '
        'BLookUpEditVlBankovyUcet
        '
        Me.BLookUpEditVlBankovyUcet.DajLenPrezeranie = False
        Me.BLookUpEditVlBankovyUcet.DetailMember = Nothing
        resources.ApplyResources(Me.BLookUpEditVlBankovyUcet, "BLookUpEditVlBankovyUcet")
        Me.BLookUpEditVlBankovyUcet.EditValueObject = Nothing
        Me.BLookUpEditVlBankovyUcet.EnterIndex = 0
        Me.BLookUpEditVlBankovyUcet.EnterMoveNextControl = True
        Me.BLookUpEditVlBankovyUcet.EnterStop = False
        Me.BLookUpEditVlBankovyUcet.Funkcie = Nothing
        Me.BLookUpEditVlBankovyUcet.HodnotaAutomatickyPamatat = True
        Me.BLookUpEditVlBankovyUcet.MenuManager = Me.BarManagerEdit
        Me.BLookUpEditVlBankovyUcet.Name = "BLookUpEditVlBankovyUcet"
        Me.BLookUpEditVlBankovyUcet.NoCriteriaAutoHodnota = False
        Me.BLookUpEditVlBankovyUcet.NoUpAndDown = True
        Me.BLookUpEditVlBankovyUcet.ParentObject = Nothing
        Me.BLookUpEditVlBankovyUcet.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpEditVlBankovyUcet.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BLookUpEditVlBankovyUcet.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpEditVlBankovyUcet.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditVlBankovyUcet.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditVlBankovyUcet.Properties.ImmediatePopup = True
        Me.BLookUpEditVlBankovyUcet.Properties.NullText = resources.GetString("BLookUpEditVlBankovyUcet.Properties.NullText")
        Me.BLookUpEditVlBankovyUcet.StyleController = Me.BLayoutControl1
        Me.BLookUpEditVlBankovyUcet.VypniEditTlacitka = False
        Me.BLookUpEditVlBankovyUcet.VypniGridTlacitko = False
        Me.BLookUpEditVlBankovyUcet.VypniNovy = False
        Me.BLookUpEditVlBankovyUcet.VypniTriBodkyTlacitka = False
        '
        'BTextEditVlICDPH
        '
        Me.BTextEditVlICDPH.EnterIndex = 0
        Me.BTextEditVlICDPH.EnterMoveNextControl = True
        Me.BTextEditVlICDPH.EnterStop = False
        Me.BTextEditVlICDPH.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditVlICDPH, "BTextEditVlICDPH")
        Me.BTextEditVlICDPH.MenuManager = Me.BarManagerEdit
        Me.BTextEditVlICDPH.Name = "BTextEditVlICDPH"
        Me.BTextEditVlICDPH.NoUpAndDown = True
        Me.BTextEditVlICDPH.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BTextEditVlICDPH.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditVlICDPH.Properties.ReadOnly = True
        Me.BTextEditVlICDPH.ReadOnlyKeepNormalColors = True
        Me.BTextEditVlICDPH.StyleController = Me.BLayoutControl1
        Me.BTextEditVlICDPH.TabStop = False
        '
        'BLookUpEditXpcHS
        '
        Me.BLookUpEditXpcHS.DajLenPrezeranie = False
        Me.BLookUpEditXpcHS.EditValueObject = Nothing
        Me.BLookUpEditXpcHS.EnterIndex = 0
        Me.BLookUpEditXpcHS.EnterMoveNextControl = True
        Me.BLookUpEditXpcHS.EnterStop = False
        Me.BLookUpEditXpcHS.HodnotaAutomatickyPamatat = True
        resources.ApplyResources(Me.BLookUpEditXpcHS, "BLookUpEditXpcHS")
        Me.BLookUpEditXpcHS.MenuManager = Me.BarManagerEdit
        Me.BLookUpEditXpcHS.Name = "BLookUpEditXpcHS"
        Me.BLookUpEditXpcHS.NoCriteriaAutoHodnota = False
        Me.BLookUpEditXpcHS.NoUpAndDown = True
        Me.BLookUpEditXpcHS.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpEditXpcHS.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BLookUpEditXpcHS.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpEditXpcHS.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditXpcHS.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditXpcHS.Properties.NullText = resources.GetString("BLookUpEditXpcHS.Properties.NullText")
        Me.BLookUpEditXpcHS.Properties.ReadOnly = True
        Me.BLookUpEditXpcHS.StyleController = Me.BLayoutControl1
        Me.BLookUpEditXpcHS.TabStop = False
        Me.BLookUpEditXpcHS.VypniTriBodkyTlacitka = True
        '
        'BLookUpEditMena
        '
        Me.BLookUpEditMena.DajLenPrezeranie = False
        Me.BLookUpEditMena.EditValueObject = Nothing
        Me.BLookUpEditMena.EnterIndex = 0
        Me.BLookUpEditMena.EnterMoveNextControl = True
        Me.BLookUpEditMena.EnterStop = False
        Me.BLookUpEditMena.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpEditMena, "BLookUpEditMena")
        Me.BLookUpEditMena.MenuManager = Me.BarManagerEdit
        Me.BLookUpEditMena.Name = "BLookUpEditMena"
        Me.BLookUpEditMena.NoCriteriaAutoHodnota = False
        Me.BLookUpEditMena.NoUpAndDown = True
        Me.BLookUpEditMena.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpEditMena.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BLookUpEditMena.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpEditMena.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditMena.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditMena.Properties.NullText = resources.GetString("BLookUpEditMena.Properties.NullText")
        Me.BLookUpEditMena.Properties.ReadOnly = True
        Me.BLookUpEditMena.StyleController = Me.BLayoutControl1
        Me.BLookUpEditMena.TabStop = False
        Me.BLookUpEditMena.VypniTriBodkyTlacitka = True
        '
        'BTextEditCMCelkom
        '
        Me.BTextEditCMCelkom.EnterIndex = 0
        Me.BTextEditCMCelkom.EnterMoveNextControl = True
        Me.BTextEditCMCelkom.EnterStop = False
        Me.BTextEditCMCelkom.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditCMCelkom, "BTextEditCMCelkom")
        Me.BTextEditCMCelkom.MenuManager = Me.BarManagerEdit
        Me.BTextEditCMCelkom.Name = "BTextEditCMCelkom"
        Me.BTextEditCMCelkom.NemenitDisabledColor = True
        Me.BTextEditCMCelkom.NezobrazovatKalkulacku = True
        Me.BTextEditCMCelkom.NezobrazovatNulu = True
        Me.BTextEditCMCelkom.Properties.Appearance.FontSizeDelta = CType(resources.GetObject("BTextEditCMCelkom.Properties.Appearance.FontSizeDelta"), Integer)
        Me.BTextEditCMCelkom.Properties.Appearance.FontStyleDelta = CType(resources.GetObject("BTextEditCMCelkom.Properties.Appearance.FontStyleDelta"), System.Drawing.FontStyle)
        Me.BTextEditCMCelkom.Properties.Appearance.Options.UseFont = True
        Me.BTextEditCMCelkom.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BTextEditCMCelkom.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditCMCelkom.Properties.Mask.EditMask = resources.GetString("BTextEditCMCelkom.Properties.Mask.EditMask")
        Me.BTextEditCMCelkom.Properties.Mask.UseMaskAsDisplayFormat = CType(resources.GetObject("BTextEditCMCelkom.Properties.Mask.UseMaskAsDisplayFormat"), Boolean)
        Me.BTextEditCMCelkom.Properties.ReadOnly = True
        Me.BTextEditCMCelkom.StyleController = Me.BLayoutControl1
        Me.BTextEditCMCelkom.TabStop = False
        Me.BTextEditCMCelkom.ZobrazovatNulyZaDesCiarkou = False
        '
        'BTextEditCMZaklad
        '
        Me.BTextEditCMZaklad.EnterIndex = 0
        Me.BTextEditCMZaklad.EnterMoveNextControl = True
        Me.BTextEditCMZaklad.EnterStop = False
        Me.BTextEditCMZaklad.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditCMZaklad, "BTextEditCMZaklad")
        Me.BTextEditCMZaklad.MenuManager = Me.BarManagerEdit
        Me.BTextEditCMZaklad.Name = "BTextEditCMZaklad"
        Me.BTextEditCMZaklad.NemenitDisabledColor = True
        Me.BTextEditCMZaklad.NezobrazovatKalkulacku = True
        Me.BTextEditCMZaklad.NezobrazovatNulu = True
        Me.BTextEditCMZaklad.Properties.Appearance.FontSizeDelta = CType(resources.GetObject("BTextEditCMZaklad.Properties.Appearance.FontSizeDelta"), Integer)
        Me.BTextEditCMZaklad.Properties.Appearance.FontStyleDelta = CType(resources.GetObject("BTextEditCMZaklad.Properties.Appearance.FontStyleDelta"), System.Drawing.FontStyle)
        Me.BTextEditCMZaklad.Properties.Appearance.Options.UseFont = True
        Me.BTextEditCMZaklad.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BTextEditCMZaklad.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditCMZaklad.Properties.Mask.EditMask = resources.GetString("BTextEditCMZaklad.Properties.Mask.EditMask")
        Me.BTextEditCMZaklad.Properties.Mask.UseMaskAsDisplayFormat = CType(resources.GetObject("BTextEditCMZaklad.Properties.Mask.UseMaskAsDisplayFormat"), Boolean)
        Me.BTextEditCMZaklad.Properties.ReadOnly = True
        Me.BTextEditCMZaklad.StyleController = Me.BLayoutControl1
        Me.BTextEditCMZaklad.TabStop = False
        Me.BTextEditCMZaklad.ZobrazovatNulyZaDesCiarkou = False
        '
        'BTextEditCelkom
        '
        Me.BTextEditCelkom.EnterIndex = 0
        Me.BTextEditCelkom.EnterMoveNextControl = True
        Me.BTextEditCelkom.EnterStop = False
        Me.BTextEditCelkom.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditCelkom, "BTextEditCelkom")
        Me.BTextEditCelkom.MenuManager = Me.BarManagerEdit
        Me.BTextEditCelkom.Name = "BTextEditCelkom"
        Me.BTextEditCelkom.NemenitDisabledColor = True
        Me.BTextEditCelkom.NezobrazovatKalkulacku = True
        Me.BTextEditCelkom.NezobrazovatNulu = False
        Me.BTextEditCelkom.Properties.Appearance.FontSizeDelta = CType(resources.GetObject("BTextEditCelkom.Properties.Appearance.FontSizeDelta"), Integer)
        Me.BTextEditCelkom.Properties.Appearance.FontStyleDelta = CType(resources.GetObject("BTextEditCelkom.Properties.Appearance.FontStyleDelta"), System.Drawing.FontStyle)
        Me.BTextEditCelkom.Properties.Appearance.Options.UseFont = True
        Me.BTextEditCelkom.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BTextEditCelkom.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditCelkom.Properties.Mask.EditMask = resources.GetString("BTextEditCelkom.Properties.Mask.EditMask")
        Me.BTextEditCelkom.Properties.Mask.UseMaskAsDisplayFormat = CType(resources.GetObject("BTextEditCelkom.Properties.Mask.UseMaskAsDisplayFormat"), Boolean)
        Me.BTextEditCelkom.Properties.ReadOnly = True
        Me.BTextEditCelkom.StyleController = Me.BLayoutControl1
        Me.BTextEditCelkom.TabStop = False
        Me.BTextEditCelkom.ZobrazovatNulyZaDesCiarkou = False
        '
        'BTextEditZaklad
        '
        Me.BTextEditZaklad.EnterIndex = 0
        Me.BTextEditZaklad.EnterMoveNextControl = True
        Me.BTextEditZaklad.EnterStop = False
        Me.BTextEditZaklad.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditZaklad, "BTextEditZaklad")
        Me.BTextEditZaklad.MenuManager = Me.BarManagerEdit
        Me.BTextEditZaklad.Name = "BTextEditZaklad"
        Me.BTextEditZaklad.NemenitDisabledColor = True
        Me.BTextEditZaklad.NezobrazovatKalkulacku = True
        Me.BTextEditZaklad.NezobrazovatNulu = False
        Me.BTextEditZaklad.Properties.Appearance.FontSizeDelta = CType(resources.GetObject("BTextEditZaklad.Properties.Appearance.FontSizeDelta"), Integer)
        Me.BTextEditZaklad.Properties.Appearance.FontStyleDelta = CType(resources.GetObject("BTextEditZaklad.Properties.Appearance.FontStyleDelta"), System.Drawing.FontStyle)
        Me.BTextEditZaklad.Properties.Appearance.Options.UseFont = True
        Me.BTextEditZaklad.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BTextEditZaklad.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditZaklad.Properties.Mask.EditMask = resources.GetString("BTextEditZaklad.Properties.Mask.EditMask")
        Me.BTextEditZaklad.Properties.Mask.UseMaskAsDisplayFormat = CType(resources.GetObject("BTextEditZaklad.Properties.Mask.UseMaskAsDisplayFormat"), Boolean)
        Me.BTextEditZaklad.Properties.ReadOnly = True
        Me.BTextEditZaklad.StyleController = Me.BLayoutControl1
        Me.BTextEditZaklad.TabStop = False
        Me.BTextEditZaklad.ZobrazovatNulyZaDesCiarkou = False
        '
        'BGridLookUpEditFaktAdresa
        '
        Me.BGridLookUpEditFaktAdresa.DajLenPrezeranie = False
        Me.BGridLookUpEditFaktAdresa.DetailMember = Nothing
        resources.ApplyResources(Me.BGridLookUpEditFaktAdresa, "BGridLookUpEditFaktAdresa")
        Me.BGridLookUpEditFaktAdresa.EditValueObject = Nothing
        Me.BGridLookUpEditFaktAdresa.EnterIndex = 0
        Me.BGridLookUpEditFaktAdresa.EnterMoveNextControl = True
        Me.BGridLookUpEditFaktAdresa.EnterStop = False
        Me.BGridLookUpEditFaktAdresa.Funkcie = Nothing
        Me.BGridLookUpEditFaktAdresa.HodnotaAutomatickyPamatat = True
        Me.BGridLookUpEditFaktAdresa.MenuManager = Me.BarManagerEdit
        Me.BGridLookUpEditFaktAdresa.Name = "BGridLookUpEditFaktAdresa"
        Me.BGridLookUpEditFaktAdresa.NoCriteriaAutoHodnota = False
        Me.BGridLookUpEditFaktAdresa.NoUpAndDown = True
        Me.BGridLookUpEditFaktAdresa.ParentObject = Nothing
        Me.BGridLookUpEditFaktAdresa.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BGridLookUpEditFaktAdresa.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BGridLookUpEditFaktAdresa.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BGridLookUpEditFaktAdresa.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BGridLookUpEditFaktAdresa.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BGridLookUpEditFaktAdresa.Properties.ImmediatePopup = True
        Me.BGridLookUpEditFaktAdresa.Properties.NullText = resources.GetString("BGridLookUpEditFaktAdresa.Properties.NullText")
        Me.BGridLookUpEditFaktAdresa.Properties.ReadOnly = True
        Me.BGridLookUpEditFaktAdresa.StyleController = Me.BLayoutControl1
        Me.BGridLookUpEditFaktAdresa.TabStop = False
        Me.BGridLookUpEditFaktAdresa.VypniEditTlacitka = True
        Me.BGridLookUpEditFaktAdresa.VypniGridTlacitko = True
        Me.BGridLookUpEditFaktAdresa.VypniNovy = False
        Me.BGridLookUpEditFaktAdresa.VypniTriBodkyTlacitka = True
        '
        'BGridLookUpEditXnoAdresaDorucenia
        '
        Me.BGridLookUpEditXnoAdresaDorucenia.DajLenPrezeranie = False
        Me.BGridLookUpEditXnoAdresaDorucenia.DetailMember = Nothing
        resources.ApplyResources(Me.BGridLookUpEditXnoAdresaDorucenia, "BGridLookUpEditXnoAdresaDorucenia")
        Me.BGridLookUpEditXnoAdresaDorucenia.EditValueObject = Nothing
        Me.BGridLookUpEditXnoAdresaDorucenia.EnterIndex = 0
        Me.BGridLookUpEditXnoAdresaDorucenia.EnterMoveNextControl = True
        Me.BGridLookUpEditXnoAdresaDorucenia.EnterStop = False
        Me.BGridLookUpEditXnoAdresaDorucenia.Funkcie = Nothing
        Me.BGridLookUpEditXnoAdresaDorucenia.HodnotaAutomatickyPamatat = True
        Me.BGridLookUpEditXnoAdresaDorucenia.MenuManager = Me.BarManagerEdit
        Me.BGridLookUpEditXnoAdresaDorucenia.Name = "BGridLookUpEditXnoAdresaDorucenia"
        Me.BGridLookUpEditXnoAdresaDorucenia.NoCriteriaAutoHodnota = False
        Me.BGridLookUpEditXnoAdresaDorucenia.NoUpAndDown = True
        Me.BGridLookUpEditXnoAdresaDorucenia.ParentObject = Nothing
        Me.BGridLookUpEditXnoAdresaDorucenia.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BGridLookUpEditXnoAdresaDorucenia.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BGridLookUpEditXnoAdresaDorucenia.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BGridLookUpEditXnoAdresaDorucenia.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BGridLookUpEditXnoAdresaDorucenia.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BGridLookUpEditXnoAdresaDorucenia.Properties.ImmediatePopup = True
        Me.BGridLookUpEditXnoAdresaDorucenia.Properties.NullText = resources.GetString("BGridLookUpEditXnoAdresaDorucenia.Properties.NullText")
        Me.BGridLookUpEditXnoAdresaDorucenia.Properties.ReadOnly = True
        Me.BGridLookUpEditXnoAdresaDorucenia.StyleController = Me.BLayoutControl1
        Me.BGridLookUpEditXnoAdresaDorucenia.TabStop = False
        Me.BGridLookUpEditXnoAdresaDorucenia.VypniEditTlacitka = True
        Me.BGridLookUpEditXnoAdresaDorucenia.VypniGridTlacitko = True
        Me.BGridLookUpEditXnoAdresaDorucenia.VypniNovy = False
        Me.BGridLookUpEditXnoAdresaDorucenia.VypniTriBodkyTlacitka = True
        '
        'BSearchLookUpEditOrganizacia
        '
        Me.BSearchLookUpEditOrganizacia.CriteriaIgnorovat = False
        Me.BSearchLookUpEditOrganizacia.DajLenPrezeranie = False
        Me.BSearchLookUpEditOrganizacia.DetailMember = Nothing
        Me.BSearchLookUpEditOrganizacia.EditValueObject = Nothing
        Me.BSearchLookUpEditOrganizacia.EnterIndex = 0
        Me.BSearchLookUpEditOrganizacia.EnterMoveNextControl = True
        Me.BSearchLookUpEditOrganizacia.EnterStop = False
        Me.BSearchLookUpEditOrganizacia.Funkcie = Nothing
        Me.BSearchLookUpEditOrganizacia.HodnotaAutomatickyPamatat = False
        Me.BSearchLookUpEditOrganizacia.LinqIFSource = Nothing
        resources.ApplyResources(Me.BSearchLookUpEditOrganizacia, "BSearchLookUpEditOrganizacia")
        Me.BSearchLookUpEditOrganizacia.MenuManager = Me.BarManagerEdit
        Me.BSearchLookUpEditOrganizacia.Name = "BSearchLookUpEditOrganizacia"
        Me.BSearchLookUpEditOrganizacia.NoUpAndDown = True
        Me.BSearchLookUpEditOrganizacia.OknoZVonka = False
        Me.BSearchLookUpEditOrganizacia.ParentObject = Nothing
        Me.BSearchLookUpEditOrganizacia.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BSearchLookUpEditOrganizacia.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BSearchLookUpEditOrganizacia.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BSearchLookUpEditOrganizacia.Properties.BestFitMode = DevExpress.XtraEditors.Controls.BestFitMode.BestFitResizePopup
        Me.BSearchLookUpEditOrganizacia.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BSearchLookUpEditOrganizacia.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BSearchLookUpEditOrganizacia.Properties.NullText = resources.GetString("BSearchLookUpEditOrganizacia.Properties.NullText")
        Me.BSearchLookUpEditOrganizacia.Properties.PopupView = Me.GridView5
        Me.BSearchLookUpEditOrganizacia.Properties.ReadOnly = True
        Me.BSearchLookUpEditOrganizacia.StyleController = Me.BLayoutControl1
        Me.BSearchLookUpEditOrganizacia.TabStop = False
        Me.BSearchLookUpEditOrganizacia.View = Nothing
        Me.BSearchLookUpEditOrganizacia.VypniEditTlacitka = True
        Me.BSearchLookUpEditOrganizacia.VypniTriBodkyTlacitka = True
        Me.BSearchLookUpEditOrganizacia.ZapniPictureButtons = False
        '
        'GridView5
        '
        Me.GridView5.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.CellFocus
        Me.GridView5.Name = "GridView5"
        Me.GridView5.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridView5.OptionsView.ShowGroupPanel = False
        '
        'BLookUpTypDokladu
        '
        Me.BLookUpTypDokladu.DajLenPrezeranie = False
        Me.BLookUpTypDokladu.EditValueObject = Nothing
        Me.BLookUpTypDokladu.EnterIndex = 10
        Me.BLookUpTypDokladu.EnterMoveNextControl = True
        Me.BLookUpTypDokladu.EnterStop = True
        Me.BLookUpTypDokladu.HodnotaAutomatickyPamatat = True
        resources.ApplyResources(Me.BLookUpTypDokladu, "BLookUpTypDokladu")
        Me.BLookUpTypDokladu.MenuManager = Me.BarManagerEdit
        Me.BLookUpTypDokladu.Name = "BLookUpTypDokladu"
        Me.BLookUpTypDokladu.NoCriteriaAutoHodnota = False
        Me.BLookUpTypDokladu.NoUpAndDown = True
        Me.BLookUpTypDokladu.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpTypDokladu.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BLookUpTypDokladu.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpTypDokladu.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpTypDokladu.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpTypDokladu.Properties.NullText = resources.GetString("BLookUpTypDokladu.Properties.NullText")
        Me.BLookUpTypDokladu.StyleController = Me.BLayoutControl1
        Me.BLookUpTypDokladu.VypniTriBodkyTlacitka = False
        '
        'BDateEditDatDanPln
        '
        resources.ApplyResources(Me.BDateEditDatDanPln, "BDateEditDatDanPln")
        Me.BDateEditDatDanPln.EnterIndex = 0
        Me.BDateEditDatDanPln.EnterMoveNextControl = True
        Me.BDateEditDatDanPln.EnterStop = False
        Me.BDateEditDatDanPln.HodnotaAutomatickyPamatat = False
        Me.BDateEditDatDanPln.MenuManager = Me.BarManagerEdit
        Me.BDateEditDatDanPln.Name = "BDateEditDatDanPln"
        Me.BDateEditDatDanPln.NoUpAndDown = True
        Me.BDateEditDatDanPln.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BDateEditDatDanPln.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDateEditDatDanPln.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDateEditDatDanPln.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.BDateEditDatDanPln.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDateEditDatDanPln.Properties.DisplayFormat.FormatString = "ddd dd.MM.yyyy"
        Me.BDateEditDatDanPln.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.BDateEditDatDanPln.Properties.Mask.EditMask = resources.GetString("BDateEditDatDanPln.Properties.Mask.EditMask")
        Me.BDateEditDatDanPln.Properties.Mask.MaskType = CType(resources.GetObject("BDateEditDatDanPln.Properties.Mask.MaskType"), DevExpress.XtraEditors.Mask.MaskType)
        Me.BDateEditDatDanPln.Properties.ShowWeekNumbers = True
        Me.BDateEditDatDanPln.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.BDateEditDatDanPln.StyleController = Me.BLayoutControl1
        '
        'BDateEditDatUctPln
        '
        resources.ApplyResources(Me.BDateEditDatUctPln, "BDateEditDatUctPln")
        Me.BDateEditDatUctPln.EnterIndex = 0
        Me.BDateEditDatUctPln.EnterMoveNextControl = True
        Me.BDateEditDatUctPln.EnterStop = False
        Me.BDateEditDatUctPln.HodnotaAutomatickyPamatat = False
        Me.BDateEditDatUctPln.MenuManager = Me.BarManagerEdit
        Me.BDateEditDatUctPln.Name = "BDateEditDatUctPln"
        Me.BDateEditDatUctPln.NoUpAndDown = True
        Me.BDateEditDatUctPln.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BDateEditDatUctPln.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDateEditDatUctPln.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDateEditDatUctPln.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.BDateEditDatUctPln.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDateEditDatUctPln.Properties.DisplayFormat.FormatString = "ddd dd.MM.yyyy"
        Me.BDateEditDatUctPln.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.BDateEditDatUctPln.Properties.Mask.EditMask = resources.GetString("BDateEditDatUctPln.Properties.Mask.EditMask")
        Me.BDateEditDatUctPln.Properties.Mask.MaskType = CType(resources.GetObject("BDateEditDatUctPln.Properties.Mask.MaskType"), DevExpress.XtraEditors.Mask.MaskType)
        Me.BDateEditDatUctPln.Properties.ShowWeekNumbers = True
        Me.BDateEditDatUctPln.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.BDateEditDatUctPln.StyleController = Me.BLayoutControl1
        '
        'BDateEditDatumV
        '
        resources.ApplyResources(Me.BDateEditDatumV, "BDateEditDatumV")
        Me.BDateEditDatumV.EnterIndex = 0
        Me.BDateEditDatumV.EnterMoveNextControl = True
        Me.BDateEditDatumV.EnterStop = False
        Me.BDateEditDatumV.HodnotaAutomatickyPamatat = False
        Me.BDateEditDatumV.MenuManager = Me.BarManagerEdit
        Me.BDateEditDatumV.Name = "BDateEditDatumV"
        Me.BDateEditDatumV.NoUpAndDown = True
        Me.BDateEditDatumV.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BDateEditDatumV.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDateEditDatumV.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDateEditDatumV.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.BDateEditDatumV.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDateEditDatumV.Properties.DisplayFormat.FormatString = "ddd dd.MM.yyyy"
        Me.BDateEditDatumV.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.BDateEditDatumV.Properties.Mask.EditMask = resources.GetString("BDateEditDatumV.Properties.Mask.EditMask")
        Me.BDateEditDatumV.Properties.Mask.MaskType = CType(resources.GetObject("BDateEditDatumV.Properties.Mask.MaskType"), DevExpress.XtraEditors.Mask.MaskType)
        Me.BDateEditDatumV.Properties.ShowWeekNumbers = True
        Me.BDateEditDatumV.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.BDateEditDatumV.StyleController = Me.BLayoutControl1
        '
        'BTextEditCisloFA
        '
        Me.BTextEditCisloFA.EnterIndex = 0
        Me.BTextEditCisloFA.EnterMoveNextControl = True
        Me.BTextEditCisloFA.EnterStop = False
        Me.BTextEditCisloFA.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditCisloFA, "BTextEditCisloFA")
        Me.BTextEditCisloFA.MenuManager = Me.BarManagerEdit
        Me.BTextEditCisloFA.Name = "BTextEditCisloFA"
        Me.BTextEditCisloFA.NoUpAndDown = True
        Me.BTextEditCisloFA.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BTextEditCisloFA.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditCisloFA.Properties.AppearanceReadOnly.FontStyleDelta = CType(resources.GetObject("BTextEditCisloFA.Properties.AppearanceReadOnly.FontStyleDelta"), System.Drawing.FontStyle)
        Me.BTextEditCisloFA.Properties.AppearanceReadOnly.Options.UseFont = True
        Me.BTextEditCisloFA.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.BTextEditCisloFA.Properties.ReadOnly = True
        Me.BTextEditCisloFA.ReadOnlyKeepNormalColors = True
        Me.BTextEditCisloFA.StyleController = Me.BLayoutControl1
        Me.BTextEditCisloFA.TabStop = False
        '
        'BLookUpEditICDPH
        '
        Me.BLookUpEditICDPH.DajLenPrezeranie = False
        Me.BLookUpEditICDPH.EditValueObject = Nothing
        Me.BLookUpEditICDPH.EnterIndex = 0
        Me.BLookUpEditICDPH.EnterMoveNextControl = True
        Me.BLookUpEditICDPH.EnterStop = False
        Me.BLookUpEditICDPH.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpEditICDPH, "BLookUpEditICDPH")
        Me.BLookUpEditICDPH.Name = "BLookUpEditICDPH"
        Me.BLookUpEditICDPH.NoCriteriaAutoHodnota = False
        Me.BLookUpEditICDPH.NoUpAndDown = True
        Me.BLookUpEditICDPH.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpEditICDPH.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BLookUpEditICDPH.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpEditICDPH.Properties.BestFitMode = DevExpress.XtraEditors.Controls.BestFitMode.BestFitResizePopup
        Me.BLookUpEditICDPH.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditICDPH.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditICDPH.Properties.NullText = resources.GetString("BLookUpEditICDPH.Properties.NullText")
        Me.BLookUpEditICDPH.Properties.ReadOnly = True
        Me.BLookUpEditICDPH.StyleController = Me.BLayoutControl1
        Me.BLookUpEditICDPH.TabStop = False
        Me.BLookUpEditICDPH.VypniTriBodkyTlacitka = False
        '
        'BTextEditCOP
        '
        Me.BTextEditCOP.EnterIndex = 0
        Me.BTextEditCOP.EnterMoveNextControl = True
        Me.BTextEditCOP.EnterStop = False
        Me.BTextEditCOP.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditCOP, "BTextEditCOP")
        Me.BTextEditCOP.Name = "BTextEditCOP"
        Me.BTextEditCOP.NoUpAndDown = True
        Me.BTextEditCOP.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BTextEditCOP.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditCOP.Properties.ReadOnly = True
        Me.BTextEditCOP.ReadOnlyKeepNormalColors = True
        Me.BTextEditCOP.StyleController = Me.BLayoutControl1
        Me.BTextEditCOP.TabStop = False
        '
        'BTextEditICO
        '
        Me.BTextEditICO.EnterIndex = 0
        Me.BTextEditICO.EnterStop = False
        Me.BTextEditICO.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditICO, "BTextEditICO")
        Me.BTextEditICO.Name = "BTextEditICO"
        Me.BTextEditICO.NoUpAndDown = True
        Me.BTextEditICO.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BTextEditICO.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines), resources.GetString("BTextEditICO.Properties.Buttons1"), CType(resources.GetObject("BTextEditICO.Properties.Buttons2"), Integer), CType(resources.GetObject("BTextEditICO.Properties.Buttons3"), Boolean), CType(resources.GetObject("BTextEditICO.Properties.Buttons4"), Boolean), CType(resources.GetObject("BTextEditICO.Properties.Buttons5"), Boolean), EditorButtonImageOptions1, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject1, SerializableAppearanceObject2, SerializableAppearanceObject3, SerializableAppearanceObject4, resources.GetString("BTextEditICO.Properties.Buttons6"), CType(resources.GetObject("BTextEditICO.Properties.Buttons7"), Object), CType(resources.GetObject("BTextEditICO.Properties.Buttons8"), DevExpress.Utils.SuperToolTip), CType(resources.GetObject("BTextEditICO.Properties.Buttons9"), DevExpress.Utils.ToolTipAnchor))})
        Me.BTextEditICO.StyleController = Me.BLayoutControl1
        '
        'LayoutKS
        '
        Me.LayoutKS.Control = Me.BTextEditVlICDPH
        resources.ApplyResources(Me.LayoutKS, "LayoutKS")
        Me.LayoutKS.Location = New System.Drawing.Point(0, 120)
        Me.LayoutKS.Name = "LayoutKS"
        Me.LayoutKS.Size = New System.Drawing.Size(912, 30)
        Me.LayoutKS.TextSize = New System.Drawing.Size(62, 13)
        '
        'LayoutControlGroup1
        '
        resources.ApplyResources(Me.LayoutControlGroup1, "LayoutControlGroup1")
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlGroupVycislenie, Me.LayoutControlItem35, Me.TabbedControlGroup1, Me.SplitterItemPolozky})
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(918, 514)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlGroupVycislenie
        '
        Me.LayoutControlGroupVycislenie.AppearanceGroup.Font = CType(resources.GetObject("LayoutControlGroupVycislenie.AppearanceGroup.Font"), System.Drawing.Font)
        Me.LayoutControlGroupVycislenie.AppearanceGroup.Options.UseFont = True
        resources.ApplyResources(Me.LayoutControlGroupVycislenie, "LayoutControlGroupVycislenie")
        Me.LayoutControlGroupVycislenie.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutZaklad, Me.LayoutCelkom, Me.LayoutCMZaklad, Me.LayoutCMCelkom, Me.EmptySpaceItem1})
        Me.LayoutControlGroupVycislenie.Location = New System.Drawing.Point(0, 476)
        Me.LayoutControlGroupVycislenie.Name = "LayoutControlGroupVycislenie"
        Me.LayoutControlGroupVycislenie.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroupVycislenie.Size = New System.Drawing.Size(918, 38)
        Me.LayoutControlGroupVycislenie.TextVisible = False
        '
        'LayoutZaklad
        '
        Me.LayoutZaklad.Control = Me.BTextEditZaklad
        resources.ApplyResources(Me.LayoutZaklad, "LayoutZaklad")
        Me.LayoutZaklad.ImageOptions.Image = My.Resources.Resources.summary_16x16
        Me.LayoutZaklad.Location = New System.Drawing.Point(0, 0)
        Me.LayoutZaklad.MaxSize = New System.Drawing.Size(163, 32)
        Me.LayoutZaklad.MinSize = New System.Drawing.Size(163, 32)
        Me.LayoutZaklad.Name = "LayoutZaklad"
        Me.LayoutZaklad.Size = New System.Drawing.Size(163, 32)
        Me.LayoutZaklad.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutZaklad.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutZaklad.TextSize = New System.Drawing.Size(24, 16)
        Me.LayoutZaklad.TextToControlDistance = 5
        '
        'LayoutCelkom
        '
        Me.LayoutCelkom.Control = Me.BTextEditCelkom
        resources.ApplyResources(Me.LayoutCelkom, "LayoutCelkom")
        Me.LayoutCelkom.Location = New System.Drawing.Point(163, 0)
        Me.LayoutCelkom.MaxSize = New System.Drawing.Size(135, 32)
        Me.LayoutCelkom.MinSize = New System.Drawing.Size(135, 32)
        Me.LayoutCelkom.Name = "LayoutCelkom"
        Me.LayoutCelkom.Size = New System.Drawing.Size(135, 32)
        Me.LayoutCelkom.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutCelkom.TextVisible = False
        '
        'LayoutCMZaklad
        '
        Me.LayoutCMZaklad.Control = Me.BTextEditCMZaklad
        resources.ApplyResources(Me.LayoutCMZaklad, "LayoutCMZaklad")
        Me.LayoutCMZaklad.Location = New System.Drawing.Point(622, 0)
        Me.LayoutCMZaklad.MaxSize = New System.Drawing.Size(155, 32)
        Me.LayoutCMZaklad.MinSize = New System.Drawing.Size(155, 32)
        Me.LayoutCMZaklad.Name = "LayoutCMZaklad"
        Me.LayoutCMZaklad.Size = New System.Drawing.Size(155, 32)
        Me.LayoutCMZaklad.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutCMZaklad.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutCMZaklad.TextSize = New System.Drawing.Size(15, 13)
        Me.LayoutCMZaklad.TextToControlDistance = 5
        '
        'LayoutCMCelkom
        '
        Me.LayoutCMCelkom.Control = Me.BTextEditCMCelkom
        resources.ApplyResources(Me.LayoutCMCelkom, "LayoutCMCelkom")
        Me.LayoutCMCelkom.Location = New System.Drawing.Point(777, 0)
        Me.LayoutCMCelkom.MaxSize = New System.Drawing.Size(135, 32)
        Me.LayoutCMCelkom.MinSize = New System.Drawing.Size(135, 32)
        Me.LayoutCMCelkom.Name = "LayoutCMCelkom"
        Me.LayoutCMCelkom.Size = New System.Drawing.Size(135, 32)
        Me.LayoutCMCelkom.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutCMCelkom.TextVisible = False
        '
        'EmptySpaceItem1
        '
        resources.ApplyResources(Me.EmptySpaceItem1, "EmptySpaceItem1")
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(298, 0)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(324, 32)
        '
        'LayoutControlItem35
        '
        Me.LayoutControlItem35.Control = Me.XtraTabControl1
        Me.LayoutControlItem35.Location = New System.Drawing.Point(0, 292)
        Me.LayoutControlItem35.Name = "LayoutControlItem35"
        Me.LayoutControlItem35.Size = New System.Drawing.Size(918, 184)
        Me.LayoutControlItem35.TextVisible = False
        '
        'TabbedControlGroup1
        '
        Me.TabbedControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.TabbedControlGroup1.Name = "TabbedControlGroup1"
        Me.TabbedControlGroup1.Padding = New DevExpress.XtraLayout.Utils.Padding(10, 10, 10, 10)
        Me.TabbedControlGroup1.SelectedTabPage = Me.LayoutControlGroupOdberatel
        Me.TabbedControlGroup1.Size = New System.Drawing.Size(918, 282)
        Me.TabbedControlGroup1.TabPages.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlGroupOdberatel, Me.LayoutControlGroup2})
        '
        'LayoutControlGroupOdberatel
        '
        Me.LayoutControlGroupOdberatel.AppearanceGroup.FontStyleDelta = CType(resources.GetObject("LayoutControlGroupOdberatel.AppearanceGroup.FontStyleDelta"), System.Drawing.FontStyle)
        Me.LayoutControlGroupOdberatel.AppearanceGroup.Options.UseFont = True
        Me.LayoutControlGroupOdberatel.CaptionImageOptions.Image = My.Resources.Resources.vefa
        resources.ApplyResources(Me.LayoutControlGroupOdberatel, "LayoutControlGroupOdberatel")
        Me.LayoutControlGroupOdberatel.ExpandButtonVisible = True
        Me.LayoutControlGroupOdberatel.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutDatumVystavenia, Me.LayoutDátu, Me.LayoutDanovePlnenia, Me.SimpleSeparator1, Me.LayoutHS, Me.LayoutOrganizacia, Me.LayoutFakturacnaAdresa, Me.LayoutTyp, Me.LayoutVlBankovyUcet, Me.LayoutUcetFA, Me.LayoutZakazka, Me.EmptySpaceItem2, Me.EmptySpaceItem3, Me.LayoutControlItem3, Me.LayoutAdresaDorucenia, Me.LayoutICDPH, Me.EmptySpaceItem4, Me.LayoutControlItem24, Me.EmptySpaceItem5, Me.LayoutMena, Me.LayoutControlItem2, Me.EmptySpaceItem8, Me.EmptySpaceItem7, Me.EmptySpaceItem12, Me.EmptySpaceItem13, Me.EmptySpaceItem14, Me.EmptySpaceItem15, Me.EmptySpaceItem16, Me.EmptySpaceItem9, Me.EmptySpaceItem10, Me.LayoutControlGroup3, Me.EmptySpaceItem11, Me.layEFakturaPovinnostOdoslat})
        Me.LayoutControlGroupOdberatel.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroupOdberatel.Name = "LayoutControlGroupOdberatel"
        Me.LayoutControlGroupOdberatel.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroupOdberatel.Size = New System.Drawing.Size(894, 232)
        '
        'LayoutDatumVystavenia
        '
        Me.LayoutDatumVystavenia.Control = Me.BDateEditDatumV
        resources.ApplyResources(Me.LayoutDatumVystavenia, "LayoutDatumVystavenia")
        Me.LayoutDatumVystavenia.Location = New System.Drawing.Point(519, 183)
        Me.LayoutDatumVystavenia.Name = "LayoutDatumVystavenia"
        Me.LayoutDatumVystavenia.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutDatumVystavenia.Size = New System.Drawing.Size(224, 24)
        Me.LayoutDatumVystavenia.TextSize = New System.Drawing.Size(62, 13)
        '
        'LayoutDátu
        '
        Me.LayoutDátu.Control = Me.BDateEditDatUctPln
        resources.ApplyResources(Me.LayoutDátu, "LayoutDátu")
        Me.LayoutDátu.Location = New System.Drawing.Point(0, 183)
        Me.LayoutDátu.Name = "LayoutDátu"
        Me.LayoutDátu.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutDátu.Size = New System.Drawing.Size(202, 24)
        Me.LayoutDátu.TextSize = New System.Drawing.Size(62, 13)
        '
        'LayoutDanovePlnenia
        '
        Me.LayoutDanovePlnenia.Control = Me.BDateEditDatDanPln
        resources.ApplyResources(Me.LayoutDanovePlnenia, "LayoutDanovePlnenia")
        Me.LayoutDanovePlnenia.Location = New System.Drawing.Point(301, 183)
        Me.LayoutDanovePlnenia.Name = "LayoutDanovePlnenia"
        Me.LayoutDanovePlnenia.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutDanovePlnenia.Size = New System.Drawing.Size(198, 24)
        Me.LayoutDanovePlnenia.TextSize = New System.Drawing.Size(62, 13)
        '
        'SimpleSeparator1
        '
        Me.SimpleSeparator1.Location = New System.Drawing.Point(0, 231)
        Me.SimpleSeparator1.Name = "SimpleSeparator1"
        Me.SimpleSeparator1.Size = New System.Drawing.Size(894, 1)
        '
        'LayoutHS
        '
        Me.LayoutHS.Control = Me.BLookUpEditXpcHS
        resources.ApplyResources(Me.LayoutHS, "LayoutHS")
        Me.LayoutHS.Location = New System.Drawing.Point(301, 207)
        Me.LayoutHS.Name = "LayoutHS"
        Me.LayoutHS.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutHS.Size = New System.Drawing.Size(198, 24)
        Me.LayoutHS.TextSize = New System.Drawing.Size(62, 13)
        '
        'LayoutOrganizacia
        '
        Me.LayoutOrganizacia.Control = Me.BSearchLookUpEditOrganizacia
        resources.ApplyResources(Me.LayoutOrganizacia, "LayoutOrganizacia")
        Me.LayoutOrganizacia.Location = New System.Drawing.Point(0, 33)
        Me.LayoutOrganizacia.Name = "LayoutOrganizacia"
        Me.LayoutOrganizacia.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutOrganizacia.Size = New System.Drawing.Size(499, 24)
        Me.LayoutOrganizacia.TextSize = New System.Drawing.Size(62, 13)
        '
        'LayoutFakturacnaAdresa
        '
        Me.LayoutFakturacnaAdresa.Control = Me.BGridLookUpEditFaktAdresa
        resources.ApplyResources(Me.LayoutFakturacnaAdresa, "LayoutFakturacnaAdresa")
        Me.LayoutFakturacnaAdresa.Enabled = False
        Me.LayoutFakturacnaAdresa.Location = New System.Drawing.Point(0, 57)
        Me.LayoutFakturacnaAdresa.Name = "LayoutFakturacnaAdresa"
        Me.LayoutFakturacnaAdresa.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutFakturacnaAdresa.Size = New System.Drawing.Size(499, 24)
        Me.LayoutFakturacnaAdresa.TextSize = New System.Drawing.Size(62, 13)
        '
        'LayoutTyp
        '
        Me.LayoutTyp.Control = Me.BLookUpTypDokladu
        resources.ApplyResources(Me.LayoutTyp, "LayoutTyp")
        Me.LayoutTyp.Location = New System.Drawing.Point(0, 120)
        Me.LayoutTyp.Name = "LayoutTyp"
        Me.LayoutTyp.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutTyp.Size = New System.Drawing.Size(500, 24)
        Me.LayoutTyp.TextSize = New System.Drawing.Size(62, 13)
        '
        'LayoutVlBankovyUcet
        '
        Me.LayoutVlBankovyUcet.Control = Me.BLookUpEditVlBankovyUcet
        resources.ApplyResources(Me.LayoutVlBankovyUcet, "LayoutVlBankovyUcet")
        Me.LayoutVlBankovyUcet.Location = New System.Drawing.Point(520, 144)
        Me.LayoutVlBankovyUcet.Name = "LayoutVlBankovyUcet"
        Me.LayoutVlBankovyUcet.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutVlBankovyUcet.Size = New System.Drawing.Size(223, 24)
        Me.LayoutVlBankovyUcet.TextSize = New System.Drawing.Size(62, 13)
        '
        'LayoutUcetFA
        '
        Me.LayoutUcetFA.Control = Me.BLookUpEditUcetFA
        resources.ApplyResources(Me.LayoutUcetFA, "LayoutUcetFA")
        Me.LayoutUcetFA.Location = New System.Drawing.Point(0, 207)
        Me.LayoutUcetFA.Name = "LayoutUcetFA"
        Me.LayoutUcetFA.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutUcetFA.Size = New System.Drawing.Size(202, 24)
        Me.LayoutUcetFA.TextSize = New System.Drawing.Size(62, 13)
        '
        'LayoutZakazka
        '
        Me.LayoutZakazka.Control = Me.BSearchLookUpEditZakazka
        resources.ApplyResources(Me.LayoutZakazka, "LayoutZakazka")
        Me.LayoutZakazka.Location = New System.Drawing.Point(519, 207)
        Me.LayoutZakazka.Name = "LayoutZakazka"
        Me.LayoutZakazka.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutZakazka.Size = New System.Drawing.Size(375, 24)
        Me.LayoutZakazka.TextSize = New System.Drawing.Size(62, 13)
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(743, 144)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(151, 24)
        '
        'EmptySpaceItem3
        '
        Me.EmptySpaceItem3.Location = New System.Drawing.Point(743, 183)
        Me.EmptySpaceItem3.Name = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Size = New System.Drawing.Size(151, 24)
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.BTextEditICO
        resources.ApplyResources(Me.LayoutControlItem3, "LayoutControlItem3")
        Me.LayoutControlItem3.Location = New System.Drawing.Point(519, 33)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItem3.Size = New System.Drawing.Size(224, 24)
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(62, 13)
        '
        'LayoutAdresaDorucenia
        '
        Me.LayoutAdresaDorucenia.Control = Me.BGridLookUpEditXnoAdresaDorucenia
        resources.ApplyResources(Me.LayoutAdresaDorucenia, "LayoutAdresaDorucenia")
        Me.LayoutAdresaDorucenia.Enabled = False
        Me.LayoutAdresaDorucenia.Location = New System.Drawing.Point(0, 81)
        Me.LayoutAdresaDorucenia.Name = "LayoutAdresaDorucenia"
        Me.LayoutAdresaDorucenia.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutAdresaDorucenia.Size = New System.Drawing.Size(499, 24)
        Me.LayoutAdresaDorucenia.TextSize = New System.Drawing.Size(62, 13)
        '
        'LayoutICDPH
        '
        Me.LayoutICDPH.Control = Me.BLookUpEditICDPH
        resources.ApplyResources(Me.LayoutICDPH, "LayoutICDPH")
        Me.LayoutICDPH.Location = New System.Drawing.Point(519, 57)
        Me.LayoutICDPH.Name = "LayoutICDPH"
        Me.LayoutICDPH.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutICDPH.Size = New System.Drawing.Size(340, 24)
        Me.LayoutICDPH.TextSize = New System.Drawing.Size(62, 13)
        '
        'EmptySpaceItem4
        '
        Me.EmptySpaceItem4.Location = New System.Drawing.Point(595, 120)
        Me.EmptySpaceItem4.Name = "EmptySpaceItem4"
        Me.EmptySpaceItem4.Size = New System.Drawing.Size(299, 24)
        '
        'LayoutControlItem24
        '
        Me.LayoutControlItem24.Control = Me.BCheckEditDobropis
        Me.LayoutControlItem24.Location = New System.Drawing.Point(520, 120)
        Me.LayoutControlItem24.Name = "LayoutControlItem24"
        Me.LayoutControlItem24.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItem24.Size = New System.Drawing.Size(75, 24)
        Me.LayoutControlItem24.TextVisible = False
        '
        'EmptySpaceItem5
        '
        Me.EmptySpaceItem5.Location = New System.Drawing.Point(859, 81)
        Me.EmptySpaceItem5.Name = "EmptySpaceItem5"
        Me.EmptySpaceItem5.Size = New System.Drawing.Size(35, 24)
        '
        'LayoutMena
        '
        Me.LayoutMena.Control = Me.BLookUpEditMena
        resources.ApplyResources(Me.LayoutMena, "LayoutMena")
        Me.LayoutMena.Enabled = False
        Me.LayoutMena.Location = New System.Drawing.Point(0, 144)
        Me.LayoutMena.Name = "LayoutMena"
        Me.LayoutMena.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutMena.Size = New System.Drawing.Size(202, 24)
        Me.LayoutMena.TextSize = New System.Drawing.Size(62, 13)
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.ButtonEditKurz
        Me.LayoutControlItem2.Enabled = False
        Me.LayoutControlItem2.Location = New System.Drawing.Point(202, 144)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItem2.Size = New System.Drawing.Size(175, 24)
        resources.ApplyResources(Me.LayoutControlItem2, "LayoutControlItem2")
        Me.LayoutControlItem2.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItem2.TextToControlDistance = 0
        Me.LayoutControlItem2.TextVisible = False
        '
        'EmptySpaceItem8
        '
        Me.EmptySpaceItem8.Location = New System.Drawing.Point(202, 183)
        Me.EmptySpaceItem8.Name = "EmptySpaceItem8"
        Me.EmptySpaceItem8.Size = New System.Drawing.Size(99, 48)
        '
        'EmptySpaceItem7
        '
        Me.EmptySpaceItem7.Location = New System.Drawing.Point(0, 168)
        Me.EmptySpaceItem7.MinSize = New System.Drawing.Size(1, 15)
        Me.EmptySpaceItem7.Name = "EmptySpaceItem7"
        Me.EmptySpaceItem7.Size = New System.Drawing.Size(894, 15)
        Me.EmptySpaceItem7.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        '
        'EmptySpaceItem12
        '
        Me.EmptySpaceItem12.Location = New System.Drawing.Point(499, 33)
        Me.EmptySpaceItem12.MaxSize = New System.Drawing.Size(20, 0)
        Me.EmptySpaceItem12.MinSize = New System.Drawing.Size(20, 10)
        Me.EmptySpaceItem12.Name = "EmptySpaceItem12"
        Me.EmptySpaceItem12.Size = New System.Drawing.Size(20, 72)
        Me.EmptySpaceItem12.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        '
        'EmptySpaceItem13
        '
        Me.EmptySpaceItem13.Location = New System.Drawing.Point(500, 120)
        Me.EmptySpaceItem13.MaxSize = New System.Drawing.Size(20, 0)
        Me.EmptySpaceItem13.MinSize = New System.Drawing.Size(20, 10)
        Me.EmptySpaceItem13.Name = "EmptySpaceItem13"
        Me.EmptySpaceItem13.Size = New System.Drawing.Size(20, 48)
        Me.EmptySpaceItem13.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        '
        'EmptySpaceItem14
        '
        Me.EmptySpaceItem14.Location = New System.Drawing.Point(499, 183)
        Me.EmptySpaceItem14.MaxSize = New System.Drawing.Size(20, 0)
        Me.EmptySpaceItem14.MinSize = New System.Drawing.Size(20, 10)
        Me.EmptySpaceItem14.Name = "EmptySpaceItem14"
        Me.EmptySpaceItem14.Size = New System.Drawing.Size(20, 48)
        Me.EmptySpaceItem14.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        '
        'EmptySpaceItem15
        '
        Me.EmptySpaceItem15.Location = New System.Drawing.Point(859, 33)
        Me.EmptySpaceItem15.Name = "EmptySpaceItem15"
        Me.EmptySpaceItem15.Size = New System.Drawing.Size(35, 48)
        '
        'EmptySpaceItem16
        '
        Me.EmptySpaceItem16.Location = New System.Drawing.Point(743, 33)
        Me.EmptySpaceItem16.Name = "EmptySpaceItem16"
        Me.EmptySpaceItem16.Size = New System.Drawing.Size(116, 24)
        '
        'EmptySpaceItem9
        '
        Me.EmptySpaceItem9.Location = New System.Drawing.Point(0, 105)
        Me.EmptySpaceItem9.MaxSize = New System.Drawing.Size(0, 15)
        Me.EmptySpaceItem9.MinSize = New System.Drawing.Size(110, 15)
        Me.EmptySpaceItem9.Name = "EmptySpaceItem9"
        Me.EmptySpaceItem9.Size = New System.Drawing.Size(894, 15)
        Me.EmptySpaceItem9.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        '
        'EmptySpaceItem10
        '
        Me.EmptySpaceItem10.Location = New System.Drawing.Point(171, 0)
        Me.EmptySpaceItem10.Name = "EmptySpaceItem10"
        Me.EmptySpaceItem10.Size = New System.Drawing.Size(723, 33)
        '
        'LayoutControlGroup3
        '
        Me.LayoutControlGroup3.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1})
        Me.LayoutControlGroup3.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup3.Name = "LayoutControlGroup3"
        Me.LayoutControlGroup3.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup3.Size = New System.Drawing.Size(171, 33)
        Me.LayoutControlGroup3.Spacing = New DevExpress.XtraLayout.Utils.Padding(5, 2, 2, 7)
        Me.LayoutControlGroup3.TextVisible = False
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.AppearanceItemCaption.FontStyleDelta = CType(resources.GetObject("LayoutControlItem1.AppearanceItemCaption.FontStyleDelta"), System.Drawing.FontStyle)
        Me.LayoutControlItem1.AppearanceItemCaption.Options.UseFont = True
        Me.LayoutControlItem1.Control = Me.BTextEditCisloFA
        resources.ApplyResources(Me.LayoutControlItem1, "LayoutControlItem1")
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItem1.Size = New System.Drawing.Size(162, 22)
        Me.LayoutControlItem1.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(28, 13)
        Me.LayoutControlItem1.TextToControlDistance = 5
        '
        'EmptySpaceItem11
        '
        Me.EmptySpaceItem11.Location = New System.Drawing.Point(377, 144)
        Me.EmptySpaceItem11.Name = "EmptySpaceItem11"
        Me.EmptySpaceItem11.Size = New System.Drawing.Size(123, 24)
        '
        'LayoutControlGroup2
        '
        Me.LayoutControlGroup2.CaptionImageOptions.Image = CType(resources.GetObject("LayoutControlGroup2.CaptionImageOptions.Image"), System.Drawing.Image)
        resources.ApplyResources(Me.LayoutControlGroup2, "LayoutControlGroup2")
        Me.LayoutControlGroup2.ExpandButtonVisible = True
        Me.LayoutControlGroup2.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem11, Me.LayoutControlItem12, Me.LayoutControlItem4, Me.LayoutKS2, Me.BLayoutControlItem1})
        Me.LayoutControlGroup2.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup2.Name = "LayoutControlGroup2"
        Me.LayoutControlGroup2.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup2.Size = New System.Drawing.Size(894, 232)
        '
        'LayoutControlItem11
        '
        Me.LayoutControlItem11.Control = Me.BLookUpEditVytvoril
        resources.ApplyResources(Me.LayoutControlItem11, "LayoutControlItem11")
        Me.LayoutControlItem11.Location = New System.Drawing.Point(401, 0)
        Me.LayoutControlItem11.Name = "LayoutControlItem11"
        Me.LayoutControlItem11.Size = New System.Drawing.Size(222, 232)
        Me.LayoutControlItem11.TextSize = New System.Drawing.Size(62, 13)
        '
        'LayoutControlItem12
        '
        Me.LayoutControlItem12.Control = Me.BLookUpEditZodpovedny
        resources.ApplyResources(Me.LayoutControlItem12, "LayoutControlItem12")
        Me.LayoutControlItem12.Location = New System.Drawing.Point(623, 0)
        Me.LayoutControlItem12.Name = "LayoutControlItem12"
        Me.LayoutControlItem12.Size = New System.Drawing.Size(271, 232)
        Me.LayoutControlItem12.TextSize = New System.Drawing.Size(62, 13)
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.BImageComboDphVypocet
        Me.LayoutControlItem4.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(208, 30)
        resources.ApplyResources(Me.LayoutControlItem4, "LayoutControlItem4")
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(62, 13)
        '
        'LayoutKS2
        '
        Me.LayoutKS2.Control = Me.BTextEditCOP
        resources.ApplyResources(Me.LayoutKS2, "LayoutKS2")
        Me.LayoutKS2.Location = New System.Drawing.Point(208, 0)
        Me.LayoutKS2.Name = "LayoutKS2"
        Me.LayoutKS2.Size = New System.Drawing.Size(193, 232)
        Me.LayoutKS2.TextSize = New System.Drawing.Size(62, 13)
        '
        'BLayoutControlItem1
        '
        Me.BLayoutControlItem1.Control = Me.BTextEditCisloPreKV
        Me.BLayoutControlItem1.Location = New System.Drawing.Point(0, 30)
        Me.BLayoutControlItem1.Name = "BLayoutControlItem1"
        Me.BLayoutControlItem1.Size = New System.Drawing.Size(208, 202)
        resources.ApplyResources(Me.BLayoutControlItem1, "BLayoutControlItem1")
        Me.BLayoutControlItem1.TextSize = New System.Drawing.Size(62, 13)
        '
        'SplitterItemPolozky
        '
        Me.SplitterItemPolozky.IsCollapsible = DevExpress.Utils.DefaultBoolean.[True]
        Me.SplitterItemPolozky.Location = New System.Drawing.Point(0, 282)
        Me.SplitterItemPolozky.Name = "SplitterItemPolozky"
        Me.SplitterItemPolozky.Size = New System.Drawing.Size(918, 10)
        '
        'GridView2
        '
        Me.GridView2.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.CellFocus
        Me.GridView2.Name = "GridView2"
        Me.GridView2.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridView2.OptionsView.ShowGroupPanel = False
        '
        'GridView1
        '
        Me.GridView1.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.CellFocus
        Me.GridView1.Name = "GridView1"
        Me.GridView1.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridView1.OptionsView.ShowGroupPanel = False
        '
        'GridView3
        '
        Me.GridView3.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.CellFocus
        Me.GridView3.Name = "GridView3"
        Me.GridView3.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridView3.OptionsView.ShowGroupPanel = False
        '
        'EmptySpaceItem6
        '
        resources.ApplyResources(Me.EmptySpaceItem6, "EmptySpaceItem6")
        Me.EmptySpaceItem6.Location = New System.Drawing.Point(649, 60)
        Me.EmptySpaceItem6.Name = "EmptySpaceItem3"
        Me.EmptySpaceItem6.Size = New System.Drawing.Size(74, 30)
        '
        'BarButtonItemRozvozy
        '
        resources.ApplyResources(Me.BarButtonItemRozvozy, "BarButtonItemRozvozy")
        Me.BarButtonItemRozvozy.Id = 19
        Me.BarButtonItemRozvozy.ImageOptions.Image = My.Resources.Resources.delivery_add
        Me.BarButtonItemRozvozy.Name = "BarButtonItemRozvozy"
        '
        'BImageComboBoxEditEFakturaPovinnostOdoslat
        '
        Me.BImageComboBoxEditEFakturaPovinnostOdoslat.EnterIndex = 0
        Me.BImageComboBoxEditEFakturaPovinnostOdoslat.EnterStop = False
        Me.BImageComboBoxEditEFakturaPovinnostOdoslat.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BImageComboBoxEditEFakturaPovinnostOdoslat, "BImageComboBoxEditEFakturaPovinnostOdoslat")
        Me.BImageComboBoxEditEFakturaPovinnostOdoslat.MenuManager = Me.BarManagerEdit
        Me.BImageComboBoxEditEFakturaPovinnostOdoslat.Name = "BImageComboBoxEditEFakturaPovinnostOdoslat"
        Me.BImageComboBoxEditEFakturaPovinnostOdoslat.NoUpAndDown = True
        Me.BImageComboBoxEditEFakturaPovinnostOdoslat.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BImageComboBoxEdit1.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BImageComboBoxEditEFakturaPovinnostOdoslat.StyleController = Me.BLayoutControl1
        '
        'layEFakturaPovinnostOdoslat
        '
        Me.layEFakturaPovinnostOdoslat.Control = Me.BImageComboBoxEditEFakturaPovinnostOdoslat
        Me.layEFakturaPovinnostOdoslat.Location = New System.Drawing.Point(519, 81)
        Me.layEFakturaPovinnostOdoslat.Name = "layEFakturaPovinnostOdoslat"
        Me.layEFakturaPovinnostOdoslat.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 1, 0)
        Me.layEFakturaPovinnostOdoslat.Size = New System.Drawing.Size(340, 24)
        resources.ApplyResources(Me.layEFakturaPovinnostOdoslat, "layEFakturaPovinnostOdoslat")
        Me.layEFakturaPovinnostOdoslat.TextSize = New System.Drawing.Size(62, 13)
        '
        'EditPDFV
        '
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Name = "EditPDFV"
        Me.Controls.SetChildIndex(Me.UcStyriEditTlacitka1, 0)
        Me.Controls.SetChildIndex(Me.BLayoutControl1, 0)
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemComboBoxVyber, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.BTextEditCisloPreKV.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BImageComboDphVypocet.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ButtonEditKurz.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XtraTabControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.XtraTabControl1.ResumeLayout(False)
        CType(Me.BCheckEditDobropis.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditZodpovedny.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditVytvoril.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditUcetFA.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BSearchLookUpEditZakazka.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditVlBankovyUcet.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditVlICDPH.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditXpcHS.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditMena.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditCMCelkom.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditCMZaklad.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditCelkom.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditZaklad.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BGridLookUpEditFaktAdresa.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BGridLookUpEditXnoAdresaDorucenia.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BSearchLookUpEditOrganizacia.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpTypDokladu.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditDatDanPln.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditDatDanPln.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditDatUctPln.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditDatUctPln.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditDatumV.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditDatumV.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditCisloFA.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditICDPH.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditCOP.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditICO.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutKS, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroupVycislenie, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutZaklad, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutCelkom, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutCMZaklad, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutCMCelkom, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem35, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TabbedControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroupOdberatel, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutDatumVystavenia, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutDátu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutDanovePlnenia, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleSeparator1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutHS, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutOrganizacia, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutFakturacnaAdresa, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutTyp, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutVlBankovyUcet, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutUcetFA, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutZakazka, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutAdresaDorucenia, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutICDPH, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem24, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutMena, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem16, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutKS2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SplitterItemPolozky, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BImageComboBoxEditEFakturaPovinnostOdoslat.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layEFakturaPovinnostOdoslat, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
End Namespace
