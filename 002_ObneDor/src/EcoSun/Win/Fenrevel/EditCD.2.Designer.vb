Namespace EcoSun.Win.Fenrevel
Partial Class EditCD
    Inherits ObneDor.EcoSun.Win.Fenrevel.EditDokladExterny

    'Poznámka: nasledujúci postup je vyžadovaný programom Windows Form Designer
    'Možno ho upraviť v programe Windows Form Designer.  
    'Neupravujte ho v editore kódu.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EditCD))
        Dim EditorButtonImageOptions1 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject1 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject2 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject3 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject4 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Me.RepositoryItemComboBoxVyber = New DevExpress.XtraEditors.Repository.RepositoryItemComboBox()
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.BSearchLookUpPartner = New ObneDor.Fw.Win.bSearchLookUpEditLinq()
        Me.BSearchLookUpEditLinq1View = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.BLookUpEditZodpovedny = New ObneDor.Fw.Win.bLookUpEditXpc()
        Me.BLookUpEditStav = New ObneDor.Fw.Win.bLookUpEditXpc()
        Me.BImageComboDphVypocet = New ObneDor.Fw.Win.bImageComboBoxEdit()
        Me.BXtraTabControlCD = New ObneDor.Fw.Win.bXtraTabControl()
        Me.BXtraTabPolozky = New ObneDor.Fw.Win.bXtraTabPage()
        Me.BXtraTabSumar = New ObneDor.Fw.Win.bXtraTabPage()
        Me.BXtraTabDPH = New ObneDor.Fw.Win.bXtraTabPage()
        Me.BXtraTabPoznamka = New ObneDor.Fw.Win.bXtraTabPage()
        Me.BXtraTabPrilohy = New ObneDor.Fw.Win.bXtraTabPage()
        Me.BXtraTabDalsie = New ObneDor.Fw.Win.bXtraTabPage()
        Me.BXtraTabTexty = New ObneDor.Fw.Win.bXtraTabPage()
        Me.ButtonEditKurz = New ObneDor.EcoSun.Win.bButtonEditKurz()
        Me.BTextEditCMCelkom = New ObneDor.Fw.Win.bCalcEditBold()
        Me.BTextEditCMZaklad = New ObneDor.Fw.Win.bCalcEditBold()
        Me.BTextEditCelkom = New ObneDor.Fw.Win.bCalcEditBold()
        Me.BTextEditZaklad = New ObneDor.Fw.Win.bCalcEditBold()
        Me.BTextEditCOP = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEditVlICDPH = New ObneDor.Fw.Win.bTextEdit()
        Me.bCheckButtonZadavatVMene = New ObneDor.Fw.Win.bCheckButton()
        Me.BLookUpEditMena = New ObneDor.Fw.Win.bLookUpEditXpc()
        Me.BSearchLookUpEditZakazka = New ObneDor.EcoSun.Win.bSearchLookUpEditLinqPripad()
        Me.GridView4 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.BLookUpEditXpcHS = New ObneDor.Fw.Win.bLookUpEditXpc()
        Me.BLookUpEditICDPH = New ObneDor.EcoSun.Win.bLookUpEditICDPH()
        Me.BSearchLookUpEditOrganizacia = New ObneDor.Fw.Win.bSearchLookUpEditLinq()
        Me.GridView5 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.BLookUpTypDokladu = New ObneDor.Fw.Win.bLookUpEditXpc()
        Me.BDateEditDatUctPln = New ObneDor.Fw.Win.bDateEdit()
        Me.BTextEditCisloFA = New ObneDor.Fw.Win.bTextEdit()
        Me.BGridLookUpEditFaktAdresa = New ObneDor.Fw.Win.bLookUpEditXno()
        Me.BTextEditICO = New ObneDor.Fw.Win.bButtonEdit()
        Me.LayoutControlItem22 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem23 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlGroupVycislenie = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem32 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem33 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem1 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutCMZaklad = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutCMCelkom = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem6 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.TabbedControlGroup1 = New DevExpress.XtraLayout.TabbedControlGroup()
        Me.LayoutControlGroup3 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem10 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItem3 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem11 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.EmptySpaceItem12 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.BLayoutControlItemZodpovedny = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BEmptySpaceItem1 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.BLayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlGroupCenovyDopyt = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem24 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem21 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayCtrlTypDokladu = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem7 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem5 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem2 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItem29 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutZakazka = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem3 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItem25 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem28 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem4 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.EmptySpaceItem6 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.EmptySpaceItem5 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.EmptySpaceItem7 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.EmptySpaceItem8 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.EmptySpaceItem9 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlGroup2 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItemCD = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem31 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.SplitterItemPolozky = New ObneDor.Fw.Win.bSplitterItem()
        Me.BDateEdit3 = New ObneDor.Fw.Win.bDateEdit()
        Me.BarSubItem1 = New DevExpress.XtraBars.BarSubItem()
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemComboBoxVyber, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.BSearchLookUpPartner.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BSearchLookUpEditLinq1View, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditZodpovedny.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditStav.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BImageComboDphVypocet.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BXtraTabControlCD, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BXtraTabControlCD.SuspendLayout()
        CType(Me.ButtonEditKurz.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditCMCelkom.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditCMZaklad.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditCelkom.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditZaklad.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditCOP.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditVlICDPH.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditMena.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BSearchLookUpEditZakazka.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditXpcHS.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditICDPH.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BSearchLookUpEditOrganizacia.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpTypDokladu.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditDatUctPln.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditDatUctPln.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditCisloFA.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BGridLookUpEditFaktAdresa.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditICO.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem22, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem23, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroupVycislenie, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem32, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem33, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutCMZaklad, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutCMCelkom, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TabbedControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemZodpovedny, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroupCenovyDopyt, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem24, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem21, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayCtrlTypDokladu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem29, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutZakazka, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem25, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem28, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemCD, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem31, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SplitterItemPolozky, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEdit3.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEdit3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BarButtonItemNovy
        '
        Me.BarButtonItemNovy.ImageOptions.Image = CType(resources.GetObject("BarButtonItemNovy.ImageOptions.Image"), System.Drawing.Image)
        '
        'BarButtonItemUlozZavri
        '
        Me.BarButtonItemUlozZavri.ImageOptions.Image = CType(resources.GetObject("BarButtonItemUlozZavri.ImageOptions.Image"), System.Drawing.Image)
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
        'RepositoryItemComboBoxVyber
        '
        resources.ApplyResources(Me.RepositoryItemComboBoxVyber, "RepositoryItemComboBoxVyber")
        Me.RepositoryItemComboBoxVyber.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("RepositoryItemComboBoxVyber.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.RepositoryItemComboBoxVyber.Items.AddRange(New Object() {resources.GetString("RepositoryItemComboBoxVyber.Items"), resources.GetString("RepositoryItemComboBoxVyber.Items1")})
        Me.RepositoryItemComboBoxVyber.Name = "RepositoryItemComboBoxVyber"
        '
        'BLayoutControl1
        '
        Me.BLayoutControl1.Controls.Add(Me.BSearchLookUpPartner)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditZodpovedny)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditStav)
        Me.BLayoutControl1.Controls.Add(Me.BImageComboDphVypocet)
        Me.BLayoutControl1.Controls.Add(Me.BXtraTabControlCD)
        Me.BLayoutControl1.Controls.Add(Me.ButtonEditKurz)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditCMCelkom)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditCMZaklad)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditCelkom)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditZaklad)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditCOP)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditVlICDPH)
        Me.BLayoutControl1.Controls.Add(Me.bCheckButtonZadavatVMene)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditMena)
        Me.BLayoutControl1.Controls.Add(Me.BSearchLookUpEditZakazka)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditXpcHS)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditICDPH)
        Me.BLayoutControl1.Controls.Add(Me.BSearchLookUpEditOrganizacia)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpTypDokladu)
        Me.BLayoutControl1.Controls.Add(Me.BDateEditDatUctPln)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditCisloFA)
        Me.BLayoutControl1.Controls.Add(Me.BGridLookUpEditFaktAdresa)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditICO)
        resources.ApplyResources(Me.BLayoutControl1, "BLayoutControl1")
        Me.BLayoutControl1.HiddenItems.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem22, Me.LayoutControlItem23})
        Me.BLayoutControl1.LayoutVersion = "4"
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(1053, 398, 250, 350)
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.Root = Me.LayoutControlGroup1
        '
        'BSearchLookUpPartner
        '
        Me.BSearchLookUpPartner.CriteriaIgnorovat = False
        Me.BSearchLookUpPartner.DajLenPrezeranie = False
        Me.BSearchLookUpPartner.DetailMember = Nothing
        Me.BSearchLookUpPartner.EditValueObject = Nothing
        Me.BSearchLookUpPartner.EnterIndex = 0
        Me.BSearchLookUpPartner.EnterMoveNextControl = True
        Me.BSearchLookUpPartner.EnterStop = False
        Me.BSearchLookUpPartner.Funkcie = Nothing
        Me.BSearchLookUpPartner.HodnotaAutomatickyPamatat = False
        Me.BSearchLookUpPartner.LinqIFSource = Nothing
        resources.ApplyResources(Me.BSearchLookUpPartner, "BSearchLookUpPartner")
        Me.BSearchLookUpPartner.MenuManager = Me.BarManagerEdit
        Me.BSearchLookUpPartner.Name = "BSearchLookUpPartner"
        Me.BSearchLookUpPartner.NoUpAndDown = True
        Me.BSearchLookUpPartner.OknoZVonka = False
        Me.BSearchLookUpPartner.ParentObject = Nothing
        Me.BSearchLookUpPartner.Properties.AllowMouseWheel = False
        Me.BSearchLookUpPartner.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BSearchLookUpPartner.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BSearchLookUpPartner.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BSearchLookUpPartner.Properties.BestFitMode = DevExpress.XtraEditors.Controls.BestFitMode.BestFitResizePopup
        Me.BSearchLookUpPartner.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BSearchLookUpPartner.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BSearchLookUpPartner.Properties.NullText = resources.GetString("BSearchLookUpPartner.Properties.NullText")
        Me.BSearchLookUpPartner.Properties.PopupView = Me.BSearchLookUpEditLinq1View
        Me.BSearchLookUpPartner.StyleController = Me.BLayoutControl1
        Me.BSearchLookUpPartner.View = Nothing
        Me.BSearchLookUpPartner.VypniEditTlacitka = False
        Me.BSearchLookUpPartner.VypniTriBodkyTlacitka = False
        Me.BSearchLookUpPartner.ZapniPictureButtons = False
        '
        'BSearchLookUpEditLinq1View
        '
        Me.BSearchLookUpEditLinq1View.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.BSearchLookUpEditLinq1View.Name = "BSearchLookUpEditLinq1View"
        Me.BSearchLookUpEditLinq1View.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.BSearchLookUpEditLinq1View.OptionsView.ShowGroupPanel = False
        '
        'BLookUpEditZodpovedny
        '
        Me.BLookUpEditZodpovedny.DajLenPrezeranie = False
        Me.BLookUpEditZodpovedny.EditValueObject = Nothing
        Me.BLookUpEditZodpovedny.EnterIndex = 0
        Me.BLookUpEditZodpovedny.EnterStop = False
        Me.BLookUpEditZodpovedny.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpEditZodpovedny, "BLookUpEditZodpovedny")
        Me.BLookUpEditZodpovedny.MenuManager = Me.BarManagerEdit
        Me.BLookUpEditZodpovedny.Name = "BLookUpEditZodpovedny"
        Me.BLookUpEditZodpovedny.NoCriteriaAutoHodnota = False
        Me.BLookUpEditZodpovedny.NoUpAndDown = True
        Me.BLookUpEditZodpovedny.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditZodpovedny.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditZodpovedny.StyleController = Me.BLayoutControl1
        Me.BLookUpEditZodpovedny.VypniTriBodkyTlacitka = False
        '
        'BLookUpEditStav
        '
        Me.BLookUpEditStav.DajLenPrezeranie = False
        Me.BLookUpEditStav.EditValueObject = Nothing
        Me.BLookUpEditStav.EnterIndex = 0
        Me.BLookUpEditStav.EnterStop = False
        Me.BLookUpEditStav.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpEditStav, "BLookUpEditStav")
        Me.BLookUpEditStav.MenuManager = Me.BarManagerEdit
        Me.BLookUpEditStav.Name = "BLookUpEditStav"
        Me.BLookUpEditStav.NoCriteriaAutoHodnota = False
        Me.BLookUpEditStav.NoUpAndDown = True
        Me.BLookUpEditStav.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditStav.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditStav.Properties.NullText = resources.GetString("BLookUpEditStav.Properties.NullText")
        Me.BLookUpEditStav.StyleController = Me.BLayoutControl1
        Me.BLookUpEditStav.VypniTriBodkyTlacitka = False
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
        Me.BImageComboDphVypocet.StyleController = Me.BLayoutControl1
        '
        'BXtraTabControlCD
        '
        Me.BXtraTabControlCD.AllowDrop = True
        resources.ApplyResources(Me.BXtraTabControlCD, "BXtraTabControlCD")
        Me.BXtraTabControlCD.Name = "BXtraTabControlCD"
        Me.BXtraTabControlCD.NoRestoreFromStorage = False
        Me.BXtraTabControlCD.SelectedTabPage = Me.BXtraTabPolozky
        Me.BXtraTabControlCD.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.BXtraTabPolozky, Me.BXtraTabSumar, Me.BXtraTabDPH, Me.BXtraTabPoznamka, Me.BXtraTabPrilohy, Me.BXtraTabDalsie, Me.BXtraTabTexty})
        Me.BXtraTabControlCD.TabStop = False
        '
        'BXtraTabPolozky
        '
        Me.BXtraTabPolozky.ImageOptions.Image = My.Resources.Resources.pol
        Me.BXtraTabPolozky.Name = "BXtraTabPolozky"
        Me.BXtraTabPolozky.PageVisibleByUser = True
        Me.BXtraTabPolozky.PageVisibleOnFirstStart = True
        Me.BXtraTabPolozky.RefreshPanelDataOnDeactivate = False
        resources.ApplyResources(Me.BXtraTabPolozky, "BXtraTabPolozky")
        Me.BXtraTabPolozky.Visibility = True
        '
        'BXtraTabSumar
        '
        Me.BXtraTabSumar.ImageOptions.Image = My.Resources.Resources.pivotgrid_16x16
        Me.BXtraTabSumar.Name = "BXtraTabSumar"
        Me.BXtraTabSumar.PageVisibleByUser = True
        Me.BXtraTabSumar.PageVisibleOnFirstStart = True
        Me.BXtraTabSumar.RefreshPanelDataOnDeactivate = False
        resources.ApplyResources(Me.BXtraTabSumar, "BXtraTabSumar")
        Me.BXtraTabSumar.Visibility = True
        '
        'BXtraTabDPH
        '
        Me.BXtraTabDPH.ImageOptions.Image = My.Resources.Resources.DphDoklad
        Me.BXtraTabDPH.Name = "BXtraTabDPH"
        Me.BXtraTabDPH.PageVisibleByUser = True
        Me.BXtraTabDPH.PageVisibleOnFirstStart = False
        Me.BXtraTabDPH.RefreshPanelDataOnDeactivate = False
        resources.ApplyResources(Me.BXtraTabDPH, "BXtraTabDPH")
        Me.BXtraTabDPH.Visibility = True
        '
        'BXtraTabPoznamka
        '
        Me.BXtraTabPoznamka.ImageOptions.Image = My.Resources.Resources.BO_Note
        Me.BXtraTabPoznamka.Name = "BXtraTabPoznamka"
        Me.BXtraTabPoznamka.PageVisibleByUser = True
        Me.BXtraTabPoznamka.PageVisibleOnFirstStart = True
        Me.BXtraTabPoznamka.RefreshPanelDataOnDeactivate = False
        resources.ApplyResources(Me.BXtraTabPoznamka, "BXtraTabPoznamka")
        Me.BXtraTabPoznamka.Visibility = True
        '
        'BXtraTabPrilohy
        '
        Me.BXtraTabPrilohy.ImageOptions.Image = My.Resources.Resources.Paper_Clip
        Me.BXtraTabPrilohy.Name = "BXtraTabPrilohy"
        Me.BXtraTabPrilohy.PageVisibleByUser = True
        Me.BXtraTabPrilohy.PageVisibleOnFirstStart = False
        Me.BXtraTabPrilohy.RefreshPanelDataOnDeactivate = False
        resources.ApplyResources(Me.BXtraTabPrilohy, "BXtraTabPrilohy")
        Me.BXtraTabPrilohy.Visibility = True
        '
        'BXtraTabDalsie
        '
        Me.BXtraTabDalsie.ImageOptions.Image = My.Resources.Resources.template_16x16
        Me.BXtraTabDalsie.Name = "BXtraTabDalsie"
        Me.BXtraTabDalsie.PageVisibleByUser = True
        Me.BXtraTabDalsie.PageVisibleOnFirstStart = False
        Me.BXtraTabDalsie.RefreshPanelDataOnDeactivate = False
        resources.ApplyResources(Me.BXtraTabDalsie, "BXtraTabDalsie")
        Me.BXtraTabDalsie.Visibility = True
        '
        'BXtraTabTexty
        '
        Me.BXtraTabTexty.ImageOptions.Image = My.Resources.Resources.richtext_16x16
        Me.BXtraTabTexty.Name = "BXtraTabTexty"
        Me.BXtraTabTexty.PageVisibleByUser = True
        Me.BXtraTabTexty.PageVisibleOnFirstStart = True
        Me.BXtraTabTexty.RefreshPanelDataOnDeactivate = False
        resources.ApplyResources(Me.BXtraTabTexty, "BXtraTabTexty")
        Me.BXtraTabTexty.Visibility = True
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
        Me.ButtonEditKurz.NeaktualizujKurz = False
        Me.ButtonEditKurz.NoUpAndDown = True
        Me.ButtonEditKurz.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton})
        Me.ButtonEditKurz.StyleController = Me.BLayoutControl1
        Me.ButtonEditKurz.VypniTriBodkyTlacitka = False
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
        Me.BTextEditCMCelkom.NemenitDisabledColor = False
        Me.BTextEditCMCelkom.NezobrazovatKalkulacku = True
        Me.BTextEditCMCelkom.NezobrazovatNulu = True
        Me.BTextEditCMCelkom.Properties.Appearance.FontSizeDelta = CType(resources.GetObject("BTextEditCMCelkom.Properties.Appearance.FontSizeDelta"), Integer)
        Me.BTextEditCMCelkom.Properties.Appearance.FontStyleDelta = CType(resources.GetObject("BTextEditCMCelkom.Properties.Appearance.FontStyleDelta"), System.Drawing.FontStyle)
        Me.BTextEditCMCelkom.Properties.Appearance.Options.UseFont = True
        Me.BTextEditCMCelkom.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BTextEditCMCelkom.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditCMCelkom.Properties.Mask.EditMask = resources.GetString("BTextEditCMCelkom.Properties.Mask.EditMask")
        Me.BTextEditCMCelkom.Properties.Mask.UseMaskAsDisplayFormat = CType(resources.GetObject("BTextEditCMCelkom.Properties.Mask.UseMaskAsDisplayFormat"), Boolean)
        Me.BTextEditCMCelkom.Properties.[ReadOnly] = True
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
        Me.BTextEditCMZaklad.NemenitDisabledColor = False
        Me.BTextEditCMZaklad.NezobrazovatKalkulacku = True
        Me.BTextEditCMZaklad.NezobrazovatNulu = True
        Me.BTextEditCMZaklad.Properties.Appearance.FontSizeDelta = CType(resources.GetObject("BTextEditCMZaklad.Properties.Appearance.FontSizeDelta"), Integer)
        Me.BTextEditCMZaklad.Properties.Appearance.FontStyleDelta = CType(resources.GetObject("BTextEditCMZaklad.Properties.Appearance.FontStyleDelta"), System.Drawing.FontStyle)
        Me.BTextEditCMZaklad.Properties.Appearance.Options.UseFont = True
        Me.BTextEditCMZaklad.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BTextEditCMZaklad.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditCMZaklad.Properties.Mask.EditMask = resources.GetString("BTextEditCMZaklad.Properties.Mask.EditMask")
        Me.BTextEditCMZaklad.Properties.Mask.UseMaskAsDisplayFormat = CType(resources.GetObject("BTextEditCMZaklad.Properties.Mask.UseMaskAsDisplayFormat"), Boolean)
        Me.BTextEditCMZaklad.Properties.[ReadOnly] = True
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
        Me.BTextEditCelkom.NemenitDisabledColor = False
        Me.BTextEditCelkom.NezobrazovatKalkulacku = True
        Me.BTextEditCelkom.NezobrazovatNulu = False
        Me.BTextEditCelkom.Properties.Appearance.FontSizeDelta = CType(resources.GetObject("BTextEditCelkom.Properties.Appearance.FontSizeDelta"), Integer)
        Me.BTextEditCelkom.Properties.Appearance.FontStyleDelta = CType(resources.GetObject("BTextEditCelkom.Properties.Appearance.FontStyleDelta"), System.Drawing.FontStyle)
        Me.BTextEditCelkom.Properties.Appearance.Options.UseFont = True
        Me.BTextEditCelkom.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BTextEditCelkom.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditCelkom.Properties.Mask.EditMask = resources.GetString("BTextEditCelkom.Properties.Mask.EditMask")
        Me.BTextEditCelkom.Properties.Mask.UseMaskAsDisplayFormat = CType(resources.GetObject("BTextEditCelkom.Properties.Mask.UseMaskAsDisplayFormat"), Boolean)
        Me.BTextEditCelkom.Properties.[ReadOnly] = True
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
        Me.BTextEditZaklad.NemenitDisabledColor = False
        Me.BTextEditZaklad.NezobrazovatKalkulacku = True
        Me.BTextEditZaklad.NezobrazovatNulu = False
        Me.BTextEditZaklad.Properties.Appearance.FontSizeDelta = CType(resources.GetObject("BTextEditZaklad.Properties.Appearance.FontSizeDelta"), Integer)
        Me.BTextEditZaklad.Properties.Appearance.FontStyleDelta = CType(resources.GetObject("BTextEditZaklad.Properties.Appearance.FontStyleDelta"), System.Drawing.FontStyle)
        Me.BTextEditZaklad.Properties.Appearance.Options.UseFont = True
        Me.BTextEditZaklad.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BTextEditZaklad.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditZaklad.Properties.Mask.EditMask = resources.GetString("BTextEditZaklad.Properties.Mask.EditMask")
        Me.BTextEditZaklad.Properties.Mask.UseMaskAsDisplayFormat = CType(resources.GetObject("BTextEditZaklad.Properties.Mask.UseMaskAsDisplayFormat"), Boolean)
        Me.BTextEditZaklad.Properties.[ReadOnly] = True
        Me.BTextEditZaklad.StyleController = Me.BLayoutControl1
        Me.BTextEditZaklad.TabStop = False
        Me.BTextEditZaklad.ZobrazovatNulyZaDesCiarkou = False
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
        Me.BTextEditCOP.ReadOnlyKeepNormalColors = True
        Me.BTextEditCOP.StyleController = Me.BLayoutControl1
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
        Me.BTextEditVlICDPH.Properties.[ReadOnly] = True
        Me.BTextEditVlICDPH.ReadOnlyKeepNormalColors = True
        Me.BTextEditVlICDPH.StyleController = Me.BLayoutControl1
        '
        'bCheckButtonZadavatVMene
        '
        Me.bCheckButtonZadavatVMene.EnterMoveNextControl = True
        resources.ApplyResources(Me.bCheckButtonZadavatVMene, "bCheckButtonZadavatVMene")
        Me.bCheckButtonZadavatVMene.Name = "bCheckButtonZadavatVMene"
        Me.bCheckButtonZadavatVMene.StyleController = Me.BLayoutControl1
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
        Me.BLookUpEditMena.StyleController = Me.BLayoutControl1
        Me.BLookUpEditMena.VypniTriBodkyTlacitka = False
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
        Me.BSearchLookUpEditZakazka.View = Nothing
        Me.BSearchLookUpEditZakazka.VypniEditTlacitka = True
        Me.BSearchLookUpEditZakazka.VypniTriBodkyTlacitka = False
        Me.BSearchLookUpEditZakazka.ZapniPictureButtons = False
        '
        'GridView4
        '
        Me.GridView4.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.GridView4.Name = "GridView4"
        Me.GridView4.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridView4.OptionsView.ShowGroupPanel = False
        '
        'BLookUpEditXpcHS
        '
        Me.BLookUpEditXpcHS.DajLenPrezeranie = False
        Me.BLookUpEditXpcHS.EditValueObject = Nothing
        Me.BLookUpEditXpcHS.EnterIndex = 30
        Me.BLookUpEditXpcHS.EnterMoveNextControl = True
        Me.BLookUpEditXpcHS.EnterStop = True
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
        Me.BLookUpEditXpcHS.StyleController = Me.BLayoutControl1
        Me.BLookUpEditXpcHS.VypniTriBodkyTlacitka = False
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
        Me.BLookUpEditICDPH.StyleController = Me.BLayoutControl1
        Me.BLookUpEditICDPH.VypniTriBodkyTlacitka = False
        '
        'BSearchLookUpEditOrganizacia
        '
        Me.BSearchLookUpEditOrganizacia.CriteriaIgnorovat = False
        Me.BSearchLookUpEditOrganizacia.DajLenPrezeranie = False
        Me.BSearchLookUpEditOrganizacia.DetailMember = Nothing
        Me.BSearchLookUpEditOrganizacia.EditValueObject = Nothing
        Me.BSearchLookUpEditOrganizacia.EnterIndex = 10
        Me.BSearchLookUpEditOrganizacia.EnterMoveNextControl = True
        Me.BSearchLookUpEditOrganizacia.EnterStop = True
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
        Me.BSearchLookUpEditOrganizacia.StyleController = Me.BLayoutControl1
        Me.BSearchLookUpEditOrganizacia.View = Nothing
        Me.BSearchLookUpEditOrganizacia.VypniEditTlacitka = False
        Me.BSearchLookUpEditOrganizacia.VypniTriBodkyTlacitka = False
        Me.BSearchLookUpEditOrganizacia.ZapniPictureButtons = False
        '
        'GridView5
        '
        Me.GridView5.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.GridView5.Name = "GridView5"
        Me.GridView5.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridView5.OptionsView.ShowGroupPanel = False
        '
        'BLookUpTypDokladu
        '
        Me.BLookUpTypDokladu.DajLenPrezeranie = False
        Me.BLookUpTypDokladu.EditValueObject = Nothing
        Me.BLookUpTypDokladu.EnterIndex = 20
        Me.BLookUpTypDokladu.EnterMoveNextControl = True
        Me.BLookUpTypDokladu.EnterStop = True
        Me.BLookUpTypDokladu.HodnotaAutomatickyPamatat = False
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
        Me.BDateEditDatUctPln.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton})
        Me.BDateEditDatUctPln.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDateEditDatUctPln.Properties.DisplayFormat.FormatString = "ddd dd.MM.yyyy"
        Me.BDateEditDatUctPln.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.BDateEditDatUctPln.Properties.Mask.EditMask = resources.GetString("BDateEditDatUctPln.Properties.Mask.EditMask")
        Me.BDateEditDatUctPln.Properties.Mask.MaskType = CType(resources.GetObject("BDateEditDatUctPln.Properties.Mask.MaskType"), DevExpress.XtraEditors.Mask.MaskType)
        Me.BDateEditDatUctPln.Properties.ShowWeekNumbers = True
        Me.BDateEditDatUctPln.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.BDateEditDatUctPln.StyleController = Me.BLayoutControl1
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
        Me.BTextEditCisloFA.Properties.[ReadOnly] = True
        Me.BTextEditCisloFA.ReadOnlyKeepNormalColors = True
        Me.BTextEditCisloFA.StyleController = Me.BLayoutControl1
        '
        'BGridLookUpEditFaktAdresa
        '
        Me.BGridLookUpEditFaktAdresa.DajLenPrezeranie = False
        Me.BGridLookUpEditFaktAdresa.DetailMember = Nothing
        Me.BGridLookUpEditFaktAdresa.EditValueObject = Nothing
        Me.BGridLookUpEditFaktAdresa.EnterIndex = 0
        Me.BGridLookUpEditFaktAdresa.EnterStop = False
        Me.BGridLookUpEditFaktAdresa.Funkcie = Nothing
        Me.BGridLookUpEditFaktAdresa.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BGridLookUpEditFaktAdresa, "BGridLookUpEditFaktAdresa")
        Me.BGridLookUpEditFaktAdresa.Name = "BGridLookUpEditFaktAdresa"
        Me.BGridLookUpEditFaktAdresa.NoCriteriaAutoHodnota = False
        Me.BGridLookUpEditFaktAdresa.NoUpAndDown = True
        Me.BGridLookUpEditFaktAdresa.ParentObject = Nothing
        Me.BGridLookUpEditFaktAdresa.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BGridLookUpEditFaktAdresa.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BGridLookUpEditFaktAdresa.StyleController = Me.BLayoutControl1
        Me.BGridLookUpEditFaktAdresa.VypniEditTlacitka = False
        Me.BGridLookUpEditFaktAdresa.VypniGridTlacitko = False
        Me.BGridLookUpEditFaktAdresa.VypniNovy = False
        Me.BGridLookUpEditFaktAdresa.VypniTriBodkyTlacitka = False
        '
        'BTextEditICO
        '
        resources.ApplyResources(Me.BTextEditICO, "BTextEditICO")
        Me.BTextEditICO.EnterIndex = 0
        Me.BTextEditICO.EnterStop = False
        Me.BTextEditICO.HodnotaAutomatickyPamatat = False
        Me.BTextEditICO.Name = "BTextEditICO"
        Me.BTextEditICO.NoUpAndDown = True
        Me.BTextEditICO.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BTextEditICO.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines), resources.GetString("BTextEditICO.Properties.Buttons1"), CType(resources.GetObject("BTextEditICO.Properties.Buttons2"), Integer), CType(resources.GetObject("BTextEditICO.Properties.Buttons3"), Boolean), CType(resources.GetObject("BTextEditICO.Properties.Buttons4"), Boolean), CType(resources.GetObject("BTextEditICO.Properties.Buttons5"), Boolean), EditorButtonImageOptions1, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject1, SerializableAppearanceObject2, SerializableAppearanceObject3, SerializableAppearanceObject4, resources.GetString("BTextEditICO.Properties.Buttons6"), CType(resources.GetObject("BTextEditICO.Properties.Buttons7"), Object), CType(resources.GetObject("BTextEditICO.Properties.Buttons8"), DevExpress.Utils.SuperToolTip), CType(resources.GetObject("BTextEditICO.Properties.Buttons9"), DevExpress.Utils.ToolTipAnchor))})
        Me.BTextEditICO.StyleController = Me.BLayoutControl1
        '
        'LayoutControlItem22
        '
        Me.LayoutControlItem22.Control = Me.BTextEditVlICDPH
        Me.LayoutControlItem22.Location = New System.Drawing.Point(0, 72)
        Me.LayoutControlItem22.Name = "LayoutControlItem22"
        Me.LayoutControlItem22.Size = New System.Drawing.Size(843, 30)
        resources.ApplyResources(Me.LayoutControlItem22, "LayoutControlItem22")
        Me.LayoutControlItem22.TextSize = New System.Drawing.Size(58, 13)
        '
        'LayoutControlItem23
        '
        Me.LayoutControlItem23.Control = Me.BTextEditCOP
        Me.LayoutControlItem23.Location = New System.Drawing.Point(601, 92)
        Me.LayoutControlItem23.Name = "LayoutControlItem23"
        Me.LayoutControlItem23.Size = New System.Drawing.Size(242, 30)
        resources.ApplyResources(Me.LayoutControlItem23, "LayoutControlItem23")
        Me.LayoutControlItem23.TextSize = New System.Drawing.Size(58, 13)
        '
        'LayoutControlGroup1
        '
        resources.ApplyResources(Me.LayoutControlGroup1, "LayoutControlGroup1")
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlGroupVycislenie, Me.LayoutControlItem6, Me.TabbedControlGroup1, Me.SplitterItemPolozky})
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(867, 519)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlGroupVycislenie
        '
        Me.LayoutControlGroupVycislenie.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem32, Me.LayoutControlItem33, Me.EmptySpaceItem1, Me.LayoutCMZaklad, Me.LayoutCMCelkom})
        Me.LayoutControlGroupVycislenie.Location = New System.Drawing.Point(0, 443)
        Me.LayoutControlGroupVycislenie.Name = "LayoutControlGroupVycislenie"
        Me.LayoutControlGroupVycislenie.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroupVycislenie.Size = New System.Drawing.Size(847, 56)
        Me.LayoutControlGroupVycislenie.TextVisible = False
        '
        'LayoutControlItem32
        '
        Me.LayoutControlItem32.Control = Me.BTextEditZaklad
        Me.LayoutControlItem32.ImageOptions.Image = My.Resources.Resources.summary_16x16
        Me.LayoutControlItem32.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem32.MaxSize = New System.Drawing.Size(163, 32)
        Me.LayoutControlItem32.MinSize = New System.Drawing.Size(163, 32)
        Me.LayoutControlItem32.Name = "LayoutControlItem32"
        Me.LayoutControlItem32.Size = New System.Drawing.Size(163, 32)
        Me.LayoutControlItem32.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        resources.ApplyResources(Me.LayoutControlItem32, "LayoutControlItem32")
        Me.LayoutControlItem32.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItem32.TextSize = New System.Drawing.Size(24, 16)
        Me.LayoutControlItem32.TextToControlDistance = 5
        '
        'LayoutControlItem33
        '
        Me.LayoutControlItem33.Control = Me.BTextEditCelkom
        Me.LayoutControlItem33.Location = New System.Drawing.Point(163, 0)
        Me.LayoutControlItem33.MaxSize = New System.Drawing.Size(133, 32)
        Me.LayoutControlItem33.MinSize = New System.Drawing.Size(133, 32)
        Me.LayoutControlItem33.Name = "LayoutControlItem33"
        Me.LayoutControlItem33.Size = New System.Drawing.Size(133, 32)
        Me.LayoutControlItem33.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem33.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem33.TextVisible = False
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(296, 0)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(237, 32)
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutCMZaklad
        '
        Me.LayoutCMZaklad.Control = Me.BTextEditCMZaklad
        Me.LayoutCMZaklad.Location = New System.Drawing.Point(533, 0)
        Me.LayoutCMZaklad.MaxSize = New System.Drawing.Size(154, 32)
        Me.LayoutCMZaklad.MinSize = New System.Drawing.Size(154, 32)
        Me.LayoutCMZaklad.Name = "LayoutCMZaklad"
        Me.LayoutCMZaklad.Size = New System.Drawing.Size(154, 32)
        Me.LayoutCMZaklad.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        resources.ApplyResources(Me.LayoutCMZaklad, "LayoutCMZaklad")
        Me.LayoutCMZaklad.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutCMZaklad.TextSize = New System.Drawing.Size(15, 13)
        Me.LayoutCMZaklad.TextToControlDistance = 5
        '
        'LayoutCMCelkom
        '
        Me.LayoutCMCelkom.Control = Me.BTextEditCMCelkom
        Me.LayoutCMCelkom.Location = New System.Drawing.Point(687, 0)
        Me.LayoutCMCelkom.MaxSize = New System.Drawing.Size(136, 32)
        Me.LayoutCMCelkom.MinSize = New System.Drawing.Size(136, 32)
        Me.LayoutCMCelkom.Name = "LayoutCMCelkom"
        Me.LayoutCMCelkom.Size = New System.Drawing.Size(136, 32)
        Me.LayoutCMCelkom.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutCMCelkom.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutCMCelkom.TextVisible = False
        '
        'LayoutControlItem6
        '
        Me.LayoutControlItem6.Control = Me.BXtraTabControlCD
        Me.LayoutControlItem6.Location = New System.Drawing.Point(0, 237)
        Me.LayoutControlItem6.Name = "LayoutControlItem6"
        Me.LayoutControlItem6.Size = New System.Drawing.Size(847, 206)
        Me.LayoutControlItem6.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem6.TextVisible = False
        '
        'TabbedControlGroup1
        '
        Me.TabbedControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.TabbedControlGroup1.Name = "TabbedControlGroup1"
        Me.TabbedControlGroup1.Padding = New DevExpress.XtraLayout.Utils.Padding(10, 10, 10, 10)
        Me.TabbedControlGroup1.SelectedTabPage = Me.LayoutControlGroupCenovyDopyt
        Me.TabbedControlGroup1.Size = New System.Drawing.Size(847, 227)
        Me.TabbedControlGroup1.TabPages.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlGroupCenovyDopyt, Me.LayoutControlGroup3})
        '
        'LayoutControlGroup3
        '
        Me.LayoutControlGroup3.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1, Me.EmptySpaceItem10, Me.LayoutControlItem3, Me.EmptySpaceItem11, Me.EmptySpaceItem12, Me.BLayoutControlItemZodpovedny, Me.BEmptySpaceItem1, Me.BLayoutControlItem1})
        Me.LayoutControlGroup3.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup3.Name = "LayoutControlGroup3"
        Me.LayoutControlGroup3.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup3.Size = New System.Drawing.Size(821, 175)
        resources.ApplyResources(Me.LayoutControlGroup3, "LayoutControlGroup3")
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.BImageComboDphVypocet
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(311, 24)
        resources.ApplyResources(Me.LayoutControlItem1, "LayoutControlItem1")
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(60, 13)
        '
        'EmptySpaceItem10
        '
        Me.EmptySpaceItem10.AllowHotTrack = False
        Me.EmptySpaceItem10.Location = New System.Drawing.Point(311, 0)
        Me.EmptySpaceItem10.Name = "EmptySpaceItem10"
        Me.EmptySpaceItem10.Size = New System.Drawing.Size(510, 24)
        Me.EmptySpaceItem10.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.BLookUpEditStav
        Me.LayoutControlItem3.Location = New System.Drawing.Point(0, 24)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(203, 24)
        resources.ApplyResources(Me.LayoutControlItem3, "LayoutControlItem3")
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(60, 13)
        '
        'EmptySpaceItem11
        '
        Me.EmptySpaceItem11.AllowHotTrack = False
        Me.EmptySpaceItem11.Location = New System.Drawing.Point(0, 96)
        Me.EmptySpaceItem11.Name = "EmptySpaceItem11"
        Me.EmptySpaceItem11.Size = New System.Drawing.Size(821, 79)
        Me.EmptySpaceItem11.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem12
        '
        Me.EmptySpaceItem12.AllowHotTrack = False
        Me.EmptySpaceItem12.Location = New System.Drawing.Point(203, 24)
        Me.EmptySpaceItem12.Name = "EmptySpaceItem12"
        Me.EmptySpaceItem12.Size = New System.Drawing.Size(618, 24)
        Me.EmptySpaceItem12.TextSize = New System.Drawing.Size(0, 0)
        '
        'BLayoutControlItemZodpovedny
        '
        Me.BLayoutControlItemZodpovedny.Control = Me.BLookUpEditZodpovedny
        Me.BLayoutControlItemZodpovedny.Location = New System.Drawing.Point(0, 72)
        Me.BLayoutControlItemZodpovedny.Name = "BLayoutControlItemZodpovedny"
        Me.BLayoutControlItemZodpovedny.Size = New System.Drawing.Size(311, 24)
        resources.ApplyResources(Me.BLayoutControlItemZodpovedny, "BLayoutControlItemZodpovedny")
        Me.BLayoutControlItemZodpovedny.TextSize = New System.Drawing.Size(60, 13)
        '
        'BEmptySpaceItem1
        '
        Me.BEmptySpaceItem1.AllowHotTrack = False
        Me.BEmptySpaceItem1.Location = New System.Drawing.Point(311, 48)
        Me.BEmptySpaceItem1.Name = "BEmptySpaceItem1"
        Me.BEmptySpaceItem1.Size = New System.Drawing.Size(510, 48)
        Me.BEmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'BLayoutControlItem1
        '
        Me.BLayoutControlItem1.Control = Me.BSearchLookUpPartner
        Me.BLayoutControlItem1.Location = New System.Drawing.Point(0, 48)
        Me.BLayoutControlItem1.Name = "BLayoutControlItem1"
        Me.BLayoutControlItem1.Size = New System.Drawing.Size(311, 24)
        resources.ApplyResources(Me.BLayoutControlItem1, "BLayoutControlItem1")
        Me.BLayoutControlItem1.TextSize = New System.Drawing.Size(60, 13)
        '
        'LayoutControlGroupCenovyDopyt
        '
        Me.LayoutControlGroupCenovyDopyt.CaptionImageOptions.Image = My.Resources.Resources.cd
        resources.ApplyResources(Me.LayoutControlGroupCenovyDopyt, "LayoutControlGroupCenovyDopyt")
        Me.LayoutControlGroupCenovyDopyt.ExpandButtonVisible = True
        Me.LayoutControlGroupCenovyDopyt.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem24, Me.LayoutControlItem2, Me.LayoutControlItem21, Me.LayCtrlTypDokladu, Me.LayoutControlItem7, Me.LayoutControlItem5, Me.EmptySpaceItem2, Me.LayoutControlItem29, Me.LayoutZakazka, Me.EmptySpaceItem3, Me.LayoutControlItem25, Me.LayoutControlItem28, Me.EmptySpaceItem4, Me.EmptySpaceItem6, Me.EmptySpaceItem5, Me.EmptySpaceItem7, Me.EmptySpaceItem8, Me.EmptySpaceItem9, Me.LayoutControlGroup2, Me.LayoutControlItem31})
        Me.LayoutControlGroupCenovyDopyt.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroupCenovyDopyt.Name = "LayoutControlGroupCenovyDopyt"
        Me.LayoutControlGroupCenovyDopyt.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroupCenovyDopyt.Padding = New DevExpress.XtraLayout.Utils.Padding(10, 10, 10, 10)
        Me.LayoutControlGroupCenovyDopyt.Size = New System.Drawing.Size(821, 175)
        '
        'LayoutControlItem24
        '
        Me.LayoutControlItem24.Control = Me.BLookUpEditXpcHS
        Me.LayoutControlItem24.Location = New System.Drawing.Point(0, 151)
        Me.LayoutControlItem24.Name = "LayoutControlItem24"
        Me.LayoutControlItem24.Size = New System.Drawing.Size(161, 24)
        resources.ApplyResources(Me.LayoutControlItem24, "LayoutControlItem24")
        Me.LayoutControlItem24.TextSize = New System.Drawing.Size(60, 13)
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.BSearchLookUpEditOrganizacia
        Me.LayoutControlItem2.Location = New System.Drawing.Point(0, 33)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(491, 24)
        resources.ApplyResources(Me.LayoutControlItem2, "LayoutControlItem2")
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(60, 13)
        '
        'LayoutControlItem21
        '
        Me.LayoutControlItem21.Control = Me.BLookUpEditICDPH
        Me.LayoutControlItem21.Location = New System.Drawing.Point(511, 57)
        Me.LayoutControlItem21.Name = "LayoutControlItem21"
        Me.LayoutControlItem21.Size = New System.Drawing.Size(310, 24)
        resources.ApplyResources(Me.LayoutControlItem21, "LayoutControlItem21")
        Me.LayoutControlItem21.TextSize = New System.Drawing.Size(60, 13)
        '
        'LayCtrlTypDokladu
        '
        Me.LayCtrlTypDokladu.Control = Me.BLookUpTypDokladu
        resources.ApplyResources(Me.LayCtrlTypDokladu, "LayCtrlTypDokladu")
        Me.LayCtrlTypDokladu.Location = New System.Drawing.Point(0, 101)
        Me.LayCtrlTypDokladu.Name = "LayCtrlTypDokladu"
        Me.LayCtrlTypDokladu.Size = New System.Drawing.Size(491, 24)
        Me.LayCtrlTypDokladu.TextSize = New System.Drawing.Size(60, 13)
        '
        'LayoutControlItem7
        '
        Me.LayoutControlItem7.Control = Me.BDateEditDatUctPln
        resources.ApplyResources(Me.LayoutControlItem7, "LayoutControlItem7")
        Me.LayoutControlItem7.Location = New System.Drawing.Point(511, 101)
        Me.LayoutControlItem7.Name = "LayoutControlItem7"
        Me.LayoutControlItem7.Size = New System.Drawing.Size(192, 24)
        Me.LayoutControlItem7.TextSize = New System.Drawing.Size(60, 13)
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.Control = Me.ButtonEditKurz
        Me.LayoutControlItem5.Location = New System.Drawing.Point(161, 125)
        Me.LayoutControlItem5.Name = "LayoutControlItem5"
        Me.LayoutControlItem5.Size = New System.Drawing.Size(165, 26)
        resources.ApplyResources(Me.LayoutControlItem5, "LayoutControlItem5")
        Me.LayoutControlItem5.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem5.TextVisible = False
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.AllowHotTrack = False
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(703, 101)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(118, 24)
        Me.EmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem29
        '
        Me.LayoutControlItem29.Control = Me.BLookUpEditMena
        Me.LayoutControlItem29.Location = New System.Drawing.Point(0, 125)
        Me.LayoutControlItem29.Name = "LayoutControlItem29"
        Me.LayoutControlItem29.Size = New System.Drawing.Size(161, 26)
        resources.ApplyResources(Me.LayoutControlItem29, "LayoutControlItem29")
        Me.LayoutControlItem29.TextSize = New System.Drawing.Size(60, 13)
        '
        'LayoutZakazka
        '
        Me.LayoutZakazka.Control = Me.BSearchLookUpEditZakazka
        Me.LayoutZakazka.Location = New System.Drawing.Point(161, 151)
        Me.LayoutZakazka.Name = "LayoutZakazka"
        Me.LayoutZakazka.Size = New System.Drawing.Size(330, 24)
        resources.ApplyResources(Me.LayoutZakazka, "LayoutZakazka")
        Me.LayoutZakazka.TextSize = New System.Drawing.Size(60, 13)
        '
        'EmptySpaceItem3
        '
        Me.EmptySpaceItem3.AllowHotTrack = False
        Me.EmptySpaceItem3.Location = New System.Drawing.Point(703, 125)
        Me.EmptySpaceItem3.Name = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Size = New System.Drawing.Size(118, 50)
        Me.EmptySpaceItem3.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem25
        '
        Me.LayoutControlItem25.Control = Me.BGridLookUpEditFaktAdresa
        resources.ApplyResources(Me.LayoutControlItem25, "LayoutControlItem25")
        Me.LayoutControlItem25.Location = New System.Drawing.Point(0, 57)
        Me.LayoutControlItem25.Name = "LayoutControlItem25"
        Me.LayoutControlItem25.Size = New System.Drawing.Size(491, 24)
        Me.LayoutControlItem25.TextSize = New System.Drawing.Size(60, 13)
        '
        'LayoutControlItem28
        '
        Me.LayoutControlItem28.Control = Me.BTextEditICO
        resources.ApplyResources(Me.LayoutControlItem28, "LayoutControlItem28")
        Me.LayoutControlItem28.Location = New System.Drawing.Point(511, 33)
        Me.LayoutControlItem28.Name = "LayoutControlItem28"
        Me.LayoutControlItem28.Size = New System.Drawing.Size(192, 24)
        Me.LayoutControlItem28.TextSize = New System.Drawing.Size(60, 13)
        '
        'EmptySpaceItem4
        '
        Me.EmptySpaceItem4.AllowHotTrack = False
        Me.EmptySpaceItem4.Location = New System.Drawing.Point(0, 81)
        Me.EmptySpaceItem4.MaxSize = New System.Drawing.Size(0, 20)
        Me.EmptySpaceItem4.MinSize = New System.Drawing.Size(10, 20)
        Me.EmptySpaceItem4.Name = "EmptySpaceItem4"
        Me.EmptySpaceItem4.Size = New System.Drawing.Size(821, 20)
        Me.EmptySpaceItem4.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem4.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem6
        '
        Me.EmptySpaceItem6.AllowHotTrack = False
        Me.EmptySpaceItem6.Location = New System.Drawing.Point(511, 125)
        Me.EmptySpaceItem6.Name = "EmptySpaceItem6"
        Me.EmptySpaceItem6.Size = New System.Drawing.Size(192, 50)
        Me.EmptySpaceItem6.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem5
        '
        Me.EmptySpaceItem5.AllowHotTrack = False
        Me.EmptySpaceItem5.Location = New System.Drawing.Point(491, 33)
        Me.EmptySpaceItem5.MaxSize = New System.Drawing.Size(20, 0)
        Me.EmptySpaceItem5.MinSize = New System.Drawing.Size(20, 10)
        Me.EmptySpaceItem5.Name = "EmptySpaceItem5"
        Me.EmptySpaceItem5.Size = New System.Drawing.Size(20, 48)
        Me.EmptySpaceItem5.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem5.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem7
        '
        Me.EmptySpaceItem7.AllowHotTrack = False
        Me.EmptySpaceItem7.Location = New System.Drawing.Point(491, 101)
        Me.EmptySpaceItem7.MaxSize = New System.Drawing.Size(20, 0)
        Me.EmptySpaceItem7.MinSize = New System.Drawing.Size(20, 10)
        Me.EmptySpaceItem7.Name = "EmptySpaceItem7"
        Me.EmptySpaceItem7.Size = New System.Drawing.Size(20, 74)
        Me.EmptySpaceItem7.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem7.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem8
        '
        Me.EmptySpaceItem8.AllowHotTrack = False
        Me.EmptySpaceItem8.Location = New System.Drawing.Point(703, 33)
        Me.EmptySpaceItem8.Name = "EmptySpaceItem8"
        Me.EmptySpaceItem8.Size = New System.Drawing.Size(118, 24)
        Me.EmptySpaceItem8.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem9
        '
        Me.EmptySpaceItem9.AllowHotTrack = False
        Me.EmptySpaceItem9.Location = New System.Drawing.Point(121, 0)
        Me.EmptySpaceItem9.Name = "EmptySpaceItem9"
        Me.EmptySpaceItem9.Size = New System.Drawing.Size(700, 33)
        Me.EmptySpaceItem9.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlGroup2
        '
        Me.LayoutControlGroup2.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItemCD})
        Me.LayoutControlGroup2.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup2.Name = "LayoutControlGroup2"
        Me.LayoutControlGroup2.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup2.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.LayoutControlGroup2.Size = New System.Drawing.Size(121, 33)
        Me.LayoutControlGroup2.Spacing = New DevExpress.XtraLayout.Utils.Padding(5, 2, 2, 7)
        Me.LayoutControlGroup2.TextVisible = False
        '
        'LayoutControlItemCD
        '
        Me.LayoutControlItemCD.AppearanceItemCaption.FontStyleDelta = CType(resources.GetObject("LayoutControlItemCD.AppearanceItemCaption.FontStyleDelta"), System.Drawing.FontStyle)
        Me.LayoutControlItemCD.AppearanceItemCaption.Options.UseFont = True
        Me.LayoutControlItemCD.Control = Me.BTextEditCisloFA
        resources.ApplyResources(Me.LayoutControlItemCD, "LayoutControlItemCD")
        Me.LayoutControlItemCD.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItemCD.Name = "LayoutControlItemCD"
        Me.LayoutControlItemCD.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItemCD.Size = New System.Drawing.Size(112, 22)
        Me.LayoutControlItemCD.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItemCD.TextSize = New System.Drawing.Size(15, 13)
        Me.LayoutControlItemCD.TextToControlDistance = 5
        '
        'LayoutControlItem31
        '
        Me.LayoutControlItem31.Control = Me.bCheckButtonZadavatVMene
        Me.LayoutControlItem31.Location = New System.Drawing.Point(326, 125)
        Me.LayoutControlItem31.Name = "LayoutControlItem31"
        Me.LayoutControlItem31.Size = New System.Drawing.Size(165, 26)
        Me.LayoutControlItem31.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem31.TextVisible = False
        '
        'SplitterItemPolozky
        '
        Me.SplitterItemPolozky.AllowHotTrack = True
        Me.SplitterItemPolozky.IsCollapsible = DevExpress.Utils.DefaultBoolean.[True]
        Me.SplitterItemPolozky.Location = New System.Drawing.Point(0, 227)
        Me.SplitterItemPolozky.Name = "SplitterItemPolozky"
        Me.SplitterItemPolozky.Size = New System.Drawing.Size(847, 10)
        '
        'BDateEdit3
        '
        resources.ApplyResources(Me.BDateEdit3, "BDateEdit3")
        Me.BDateEdit3.EnterIndex = 0
        Me.BDateEdit3.EnterMoveNextControl = True
        Me.BDateEdit3.EnterStop = False
        Me.BDateEdit3.HodnotaAutomatickyPamatat = False
        Me.BDateEdit3.Name = "BDateEdit3"
        Me.BDateEdit3.NoUpAndDown = True
        Me.BDateEdit3.Properties.DisplayFormat.FormatString = "ddd dd.MM.yyyy"
        Me.BDateEdit3.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.BDateEdit3.Properties.Mask.EditMask = resources.GetString("BDateEdit3.Properties.Mask.EditMask")
        Me.BDateEdit3.Properties.Mask.MaskType = CType(resources.GetObject("BDateEdit3.Properties.Mask.MaskType"), DevExpress.XtraEditors.Mask.MaskType)
        Me.BDateEdit3.Properties.ShowWeekNumbers = True
        '
        'BarSubItem1
        '
        Me.BarSubItem1.Name = "BarSubItem1"
        '
        'EditCD
        '
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Name = "EditCD"
        Me.Controls.SetChildIndex(Me.UcStyriEditTlacitka1, 0)
        Me.Controls.SetChildIndex(Me.BLayoutControl1, 0)
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemComboBoxVyber, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.BSearchLookUpPartner.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BSearchLookUpEditLinq1View, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditZodpovedny.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditStav.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BImageComboDphVypocet.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BXtraTabControlCD, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BXtraTabControlCD.ResumeLayout(False)
        CType(Me.ButtonEditKurz.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditCMCelkom.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditCMZaklad.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditCelkom.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditZaklad.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditCOP.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditVlICDPH.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditMena.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BSearchLookUpEditZakazka.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditXpcHS.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditICDPH.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BSearchLookUpEditOrganizacia.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpTypDokladu.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditDatUctPln.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditDatUctPln.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditCisloFA.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BGridLookUpEditFaktAdresa.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditICO.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem22, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem23, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroupVycislenie, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem32, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem33, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutCMZaklad, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutCMCelkom, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TabbedControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemZodpovedny, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroupCenovyDopyt, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem24, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem21, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayCtrlTypDokladu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem29, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutZakazka, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem25, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem28, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemCD, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem31, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SplitterItemPolozky, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEdit3.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEdit3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
End Namespace
