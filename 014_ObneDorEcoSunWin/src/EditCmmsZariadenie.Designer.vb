Partial Class EditCmmsZariadenie
    Inherits ObneDor.Fw.Win._frmEditDetail

    'Poznámka: Nasledujúca procedúra je vyžadovaná programom Windows Form Designer
    'Môže sa modifikovať, používajte na to program Windows Form Designer.  
    'Neupravovajte to pomocou editora zdrojového kódu.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EditCmmsZariadenie))
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.BGridLookUpEditPartner = New ObneDor.Fw.Win.bGridLookUpEditXno()
        Me.GridView4 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.BLookUpEditXpcHS = New ObneDor.Fw.Win.bLookUpEditXpc()
        Me.BSimpleButtonGenerujPU = New ObneDor.Fw.Win.bSimpleButton()
        Me.BGridLookUpEditXnoNadZariad = New ObneDor.Fw.Win.bGridLookUpEditXno()
        Me.GridView2 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.BCheckEditVPoruche = New ObneDor.Fw.Win.bCheckEdit()
        Me.BXtraTabControl1 = New ObneDor.Fw.Win.bXtraTabControl()
        Me.BXtraTabPagePoznamka = New ObneDor.Fw.Win.bXtraTabPage()
        Me.BXtraTabPagePoruchy = New ObneDor.Fw.Win.bXtraTabPage()
        Me.BXtraTabPagePlanovanaUdrzba = New ObneDor.Fw.Win.bXtraTabPage()
        Me.BXtraTabPageVykony = New ObneDor.Fw.Win.bXtraTabPage()
        Me.BXtraTabPageVykaz = New ObneDor.Fw.Win.bXtraTabPage()
        Me.BXtraTabPagePrilohy = New ObneDor.Fw.Win.bXtraTabPage()
        Me.BXtraTabPagePlanUdrzby = New ObneDor.Fw.Win.bXtraTabPage()
        Me.BXtraTabPageMaterial1 = New ObneDor.Fw.Win.bXtraTabPage()
        Me.BXtraTabPageSmennost1 = New ObneDor.Fw.Win.bXtraTabPage()
        Me.BLookUpEditXnoSkupinaZariadeni = New ObneDor.Fw.Win.bLookUpEditXno()
        Me.BLookUpEditXnoUmiestnenie = New ObneDor.Fw.Win.bLookUpEditXno()
        Me.BTextEditTag1 = New ObneDor.Fw.Win.bTextEdit()
        Me.BLookUpEditXpcVyrobcaZar = New ObneDor.Fw.Win.bLookUpEditXpc()
        Me.BTextEditVyrobca = New ObneDor.Fw.Win.bTextEdit()
        Me.BGridLookUpEditXnoPrevadzka = New ObneDor.Fw.Win.bGridLookUpEditXno()
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.BDateEditZarukaKoniec = New ObneDor.Fw.Win.bDateEdit()
        Me.BDateEditZarukaZaciatok = New ObneDor.Fw.Win.bDateEdit()
        Me.BCalcEditRokVyroby = New ObneDor.Fw.Win.bCalcEdit()
        Me.BLookUpEditXpcStav = New ObneDor.Fw.Win.bLookUpEditXpc()
        Me.BLookUpEditXpcSposobVyradenia = New ObneDor.Fw.Win.bLookUpEditXpc()
        Me.BLookUpEditXpcTechnik = New ObneDor.Fw.Win.bLookUpEditXpc()
        Me.BLookUpEditXpcProdukt = New ObneDor.Fw.Win.bLookUpEditXpc()
        Me.BLookUpEditXpcForma = New ObneDor.Fw.Win.bLookUpEditXpc()
        Me.BGridLookUpEditXnoOrganizacia = New ObneDor.Fw.Win.bGridLookUpEditXno()
        Me.BGridLookUpEditXno1View = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.BCalcEditZaruka = New ObneDor.Fw.Win.bCalcEdit()
        Me.BTextEditSerioveCislo = New ObneDor.Fw.Win.bTextEdit()
        Me.BLookUpPriorita = New ObneDor.Fw.Win.bImageComboBoxEdit()
        Me.BTextEditCisloZmluvy = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEditNazov = New ObneDor.Fw.Win.bTextEdit()
        Me.BDateEditDatumVyradenia = New ObneDor.Fw.Win.bDateEdit()
        Me.BDateEditDatumNadobudnutia = New ObneDor.Fw.Win.bDateEdit()
        Me.BTextEditEvidencneCislo = New ObneDor.Fw.Win.bTextEditEAN()
        Me.BDateEditDatum2 = New ObneDor.Fw.Win.bDateEdit()
        Me.LayoutControlItem25 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutSkupinaZariadeni = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutPriorita = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutForma = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutVyrobcaCiselnik = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutCisloZmluvy = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem6 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem22 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem3 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.GroupPodrobnosti = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem5 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem16 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutZodpovedny = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem7 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem12 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem9 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem18 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem21 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem23 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem2 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutControlItem4 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem5 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutControlItem15 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem9 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutControlItem11 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem4 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutControlItem28 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem6 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.BTabbedGroup1 = New ObneDor.Fw.Win.bTabbedGroup()
        Me.BLayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem14 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem13 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutControlItemNadZariad = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem12 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutControlItem10 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem19 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem8 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem1 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.BLayoutControlGroup2 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.RepositoryItemComboBoxVyber = New DevExpress.XtraEditors.Repository.RepositoryItemComboBox()
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.BGridLookUpEditPartner.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditXpcHS.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BGridLookUpEditXnoNadZariad.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditVPoruche.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BXtraTabControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BXtraTabControl1.SuspendLayout()
        CType(Me.BLookUpEditXnoSkupinaZariadeni.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditXnoUmiestnenie.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditTag1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditXpcVyrobcaZar.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditVyrobca.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BGridLookUpEditXnoPrevadzka.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditZarukaKoniec.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditZarukaKoniec.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditZarukaZaciatok.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditZarukaZaciatok.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditRokVyroby.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditXpcStav.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditXpcSposobVyradenia.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditXpcTechnik.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditXpcProdukt.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditXpcForma.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BGridLookUpEditXnoOrganizacia.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BGridLookUpEditXno1View, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditZaruka.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditSerioveCislo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpPriorita.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditCisloZmluvy.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditNazov.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditDatumVyradenia.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditDatumVyradenia.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditDatumNadobudnutia.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditDatumNadobudnutia.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditEvidencneCislo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditDatum2.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditDatum2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem25, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutSkupinaZariadeni, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutPriorita, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutForma, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutVyrobcaCiselnik, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutCisloZmluvy, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem22, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupPodrobnosti, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem16, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutZodpovedny, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem18, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem21, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem23, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem28, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTabbedGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemNadZariad, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem19, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlGroup2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemComboBoxVyber, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.BLayoutControl1.Controls.Add(Me.BGridLookUpEditPartner)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditXpcHS)
        Me.BLayoutControl1.Controls.Add(Me.BSimpleButtonGenerujPU)
        Me.BLayoutControl1.Controls.Add(Me.BGridLookUpEditXnoNadZariad)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditVPoruche)
        Me.BLayoutControl1.Controls.Add(Me.BXtraTabControl1)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditXnoSkupinaZariadeni)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditXnoUmiestnenie)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditTag1)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditXpcVyrobcaZar)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditVyrobca)
        Me.BLayoutControl1.Controls.Add(Me.BGridLookUpEditXnoPrevadzka)
        Me.BLayoutControl1.Controls.Add(Me.BDateEditZarukaKoniec)
        Me.BLayoutControl1.Controls.Add(Me.BDateEditZarukaZaciatok)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditRokVyroby)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditXpcStav)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditXpcSposobVyradenia)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditXpcTechnik)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditXpcProdukt)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditXpcForma)
        Me.BLayoutControl1.Controls.Add(Me.BGridLookUpEditXnoOrganizacia)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditZaruka)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditSerioveCislo)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpPriorita)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditCisloZmluvy)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditNazov)
        Me.BLayoutControl1.Controls.Add(Me.BDateEditDatumVyradenia)
        Me.BLayoutControl1.Controls.Add(Me.BDateEditDatumNadobudnutia)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditEvidencneCislo)
        Me.BLayoutControl1.Controls.Add(Me.BDateEditDatum2)
        resources.ApplyResources(Me.BLayoutControl1, "BLayoutControl1")
        Me.BLayoutControl1.HiddenItems.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem25, Me.LayoutSkupinaZariadeni, Me.LayoutPriorita, Me.LayoutForma, Me.LayoutVyrobcaCiselnik, Me.LayoutCisloZmluvy, Me.LayoutControlItem6, Me.LayoutControlItem22, Me.BLayoutControlItem2, Me.LayoutControlItem3})
        Me.BLayoutControl1.LayoutVersion = "3"
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(876, 207, 250, 350)
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.Root = Me.LayoutControlGroup1
        '
        'BGridLookUpEditPartner
        '
        Me.BGridLookUpEditPartner.DetailMember = Nothing
        resources.ApplyResources(Me.BGridLookUpEditPartner, "BGridLookUpEditPartner")
        Me.BGridLookUpEditPartner.EditValueObject = Nothing
        Me.BGridLookUpEditPartner.EnterIndex = 0
        Me.BGridLookUpEditPartner.EnterMoveNextControl = True
        Me.BGridLookUpEditPartner.EnterStop = False
        Me.BGridLookUpEditPartner.Funkcie = Nothing
        Me.BGridLookUpEditPartner.HodnotaAutomatickyPamatat = True
        Me.BGridLookUpEditPartner.MenuManager = Me.BarManagerEdit
        Me.BGridLookUpEditPartner.Name = "BGridLookUpEditPartner"
        Me.BGridLookUpEditPartner.NoCriteriaAutoHodnota = False
        Me.BGridLookUpEditPartner.NoUpAndDown = False
        Me.BGridLookUpEditPartner.ParentObject = Nothing
        Me.BGridLookUpEditPartner.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BGridLookUpEditPartner.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BGridLookUpEditPartner.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BGridLookUpEditPartner.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BGridLookUpEditPartner.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BGridLookUpEditPartner.Properties.ImmediatePopup = True
        Me.BGridLookUpEditPartner.Properties.NullText = resources.GetString("BGridLookUpEditPartner.Properties.NullText")
        Me.BGridLookUpEditPartner.Properties.PopupView = Me.GridView4
        Me.BGridLookUpEditPartner.StyleController = Me.BLayoutControl1
        Me.BGridLookUpEditPartner.VypniEditTlacitka = False
        Me.BGridLookUpEditPartner.VypniTriBodkyTlacitka = False
        Me.BGridLookUpEditPartner.ZapniPictureButtons = False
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
        Me.BLookUpEditXpcHS.EnterIndex = 0
        Me.BLookUpEditXpcHS.EnterStop = False
        Me.BLookUpEditXpcHS.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpEditXpcHS, "BLookUpEditXpcHS")
        Me.BLookUpEditXpcHS.MenuManager = Me.BarManagerEdit
        Me.BLookUpEditXpcHS.Name = "BLookUpEditXpcHS"
        Me.BLookUpEditXpcHS.NoCriteriaAutoHodnota = False
        Me.BLookUpEditXpcHS.NoUpAndDown = True
        Me.BLookUpEditXpcHS.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditXpcHS.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditXpcHS.StyleController = Me.BLayoutControl1
        Me.BLookUpEditXpcHS.VypniTriBodkyTlacitka = False
        '
        'BSimpleButtonGenerujPU
        '
        Me.BSimpleButtonGenerujPU.EnterIndex = 0
        Me.BSimpleButtonGenerujPU.EnterMoveNextControl = False
        Me.BSimpleButtonGenerujPU.EnterStop = False
        Me.BSimpleButtonGenerujPU.ImageOptions.Image = My.Resources.Resources.Execute
        resources.ApplyResources(Me.BSimpleButtonGenerujPU, "BSimpleButtonGenerujPU")
        Me.BSimpleButtonGenerujPU.Name = "BSimpleButtonGenerujPU"
        Me.BSimpleButtonGenerujPU.PaintDisabledAsEnabled = False
        Me.BSimpleButtonGenerujPU.StyleController = Me.BLayoutControl1
        '
        'BGridLookUpEditXnoNadZariad
        '
        Me.BGridLookUpEditXnoNadZariad.DetailMember = Nothing
        Me.BGridLookUpEditXnoNadZariad.EditValueObject = Nothing
        Me.BGridLookUpEditXnoNadZariad.EnterIndex = 0
        Me.BGridLookUpEditXnoNadZariad.EnterStop = False
        Me.BGridLookUpEditXnoNadZariad.Funkcie = Nothing
        Me.BGridLookUpEditXnoNadZariad.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BGridLookUpEditXnoNadZariad, "BGridLookUpEditXnoNadZariad")
        Me.BGridLookUpEditXnoNadZariad.MenuManager = Me.BarManagerEdit
        Me.BGridLookUpEditXnoNadZariad.Name = "BGridLookUpEditXnoNadZariad"
        Me.BGridLookUpEditXnoNadZariad.NoCriteriaAutoHodnota = False
        Me.BGridLookUpEditXnoNadZariad.NoUpAndDown = False
        Me.BGridLookUpEditXnoNadZariad.ParentObject = Nothing
        Me.BGridLookUpEditXnoNadZariad.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BGridLookUpEditXnoNadZariad.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BGridLookUpEditXnoNadZariad.Properties.PopupView = Me.GridView2
        Me.BGridLookUpEditXnoNadZariad.StyleController = Me.BLayoutControl1
        Me.BGridLookUpEditXnoNadZariad.VypniEditTlacitka = False
        Me.BGridLookUpEditXnoNadZariad.VypniTriBodkyTlacitka = False
        Me.BGridLookUpEditXnoNadZariad.ZapniPictureButtons = False
        '
        'GridView2
        '
        Me.GridView2.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.GridView2.Name = "GridView2"
        Me.GridView2.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridView2.OptionsView.ShowGroupPanel = False
        '
        'BCheckEditVPoruche
        '
        Me.BCheckEditVPoruche.EnterIndex = 0
        Me.BCheckEditVPoruche.EnterStop = False
        Me.BCheckEditVPoruche.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditVPoruche, "BCheckEditVPoruche")
        Me.BCheckEditVPoruche.MenuManager = Me.BarManagerEdit
        Me.BCheckEditVPoruche.Name = "BCheckEditVPoruche"
        Me.BCheckEditVPoruche.Properties.Caption = resources.GetString("BCheckEditVPoruche.Properties.Caption")
        Me.BCheckEditVPoruche.StyleController = Me.BLayoutControl1
        '
        'BXtraTabControl1
        '
        Me.BXtraTabControl1.AllowDrop = True
        resources.ApplyResources(Me.BXtraTabControl1, "BXtraTabControl1")
        Me.BXtraTabControl1.Name = "BXtraTabControl1"
        Me.BXtraTabControl1.NoRestoreFromStorage = False
        Me.BXtraTabControl1.SelectedTabPage = Me.BXtraTabPagePoznamka
        Me.BXtraTabControl1.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.BXtraTabPagePoruchy, Me.BXtraTabPagePlanovanaUdrzba, Me.BXtraTabPageVykony, Me.BXtraTabPagePoznamka, Me.BXtraTabPageVykaz, Me.BXtraTabPagePrilohy, Me.BXtraTabPagePlanUdrzby, Me.BXtraTabPageMaterial1, Me.BXtraTabPageSmennost1})
        Me.BXtraTabControl1.TabStop = False
        '
        'BXtraTabPagePoznamka
        '
        Me.BXtraTabPagePoznamka.ImageOptions.Image = My.Resources.Resources.BO_Note
        Me.BXtraTabPagePoznamka.Name = "BXtraTabPagePoznamka"
        Me.BXtraTabPagePoznamka.PageVisibleByUser = True
        Me.BXtraTabPagePoznamka.PageVisibleOnFirstStart = True
        Me.BXtraTabPagePoznamka.RefreshPanelDataOnDeactivate = False
        resources.ApplyResources(Me.BXtraTabPagePoznamka, "BXtraTabPagePoznamka")
        Me.BXtraTabPagePoznamka.Visibility = True
        '
        'BXtraTabPagePoruchy
        '
        Me.BXtraTabPagePoruchy.ImageOptions.Image = My.Resources.Resources.PoruchaCmms
        Me.BXtraTabPagePoruchy.Name = "BXtraTabPagePoruchy"
        Me.BXtraTabPagePoruchy.PageVisibleByUser = True
        Me.BXtraTabPagePoruchy.PageVisibleOnFirstStart = True
        Me.BXtraTabPagePoruchy.RefreshPanelDataOnDeactivate = False
        resources.ApplyResources(Me.BXtraTabPagePoruchy, "BXtraTabPagePoruchy")
        Me.BXtraTabPagePoruchy.Visibility = True
        '
        'BXtraTabPagePlanovanaUdrzba
        '
        Me.BXtraTabPagePlanovanaUdrzba.ImageOptions.Image = My.Resources.Resources.PlanUdrzba
        Me.BXtraTabPagePlanovanaUdrzba.Name = "BXtraTabPagePlanovanaUdrzba"
        Me.BXtraTabPagePlanovanaUdrzba.PageVisibleByUser = True
        Me.BXtraTabPagePlanovanaUdrzba.PageVisibleOnFirstStart = True
        Me.BXtraTabPagePlanovanaUdrzba.RefreshPanelDataOnDeactivate = False
        resources.ApplyResources(Me.BXtraTabPagePlanovanaUdrzba, "BXtraTabPagePlanovanaUdrzba")
        Me.BXtraTabPagePlanovanaUdrzba.Visibility = True
        '
        'BXtraTabPageVykony
        '
        Me.BXtraTabPageVykony.ImageOptions.Image = My.Resources.Resources.BO_Task1
        Me.BXtraTabPageVykony.Name = "BXtraTabPageVykony"
        Me.BXtraTabPageVykony.PageVisibleByUser = True
        Me.BXtraTabPageVykony.PageVisibleOnFirstStart = True
        Me.BXtraTabPageVykony.RefreshPanelDataOnDeactivate = False
        resources.ApplyResources(Me.BXtraTabPageVykony, "BXtraTabPageVykony")
        Me.BXtraTabPageVykony.Visibility = True
        '
        'BXtraTabPageVykaz
        '
        Me.BXtraTabPageVykaz.ImageOptions.Image = My.Resources.Resources.VykazPrace
        Me.BXtraTabPageVykaz.Name = "BXtraTabPageVykaz"
        Me.BXtraTabPageVykaz.PageVisibleByUser = True
        Me.BXtraTabPageVykaz.PageVisibleOnFirstStart = True
        Me.BXtraTabPageVykaz.RefreshPanelDataOnDeactivate = False
        resources.ApplyResources(Me.BXtraTabPageVykaz, "BXtraTabPageVykaz")
        Me.BXtraTabPageVykaz.Visibility = True
        '
        'BXtraTabPagePrilohy
        '
        Me.BXtraTabPagePrilohy.ImageOptions.Image = My.Resources.Resources.Paper_Clip
        Me.BXtraTabPagePrilohy.Name = "BXtraTabPagePrilohy"
        Me.BXtraTabPagePrilohy.PageVisibleByUser = True
        Me.BXtraTabPagePrilohy.PageVisibleOnFirstStart = True
        Me.BXtraTabPagePrilohy.RefreshPanelDataOnDeactivate = False
        resources.ApplyResources(Me.BXtraTabPagePrilohy, "BXtraTabPagePrilohy")
        Me.BXtraTabPagePrilohy.Visibility = True
        '
        'BXtraTabPagePlanUdrzby
        '
        Me.BXtraTabPagePlanUdrzby.ImageOptions.Image = My.Resources.Resources.Execute
        Me.BXtraTabPagePlanUdrzby.Name = "BXtraTabPagePlanUdrzby"
        Me.BXtraTabPagePlanUdrzby.PageVisibleByUser = True
        Me.BXtraTabPagePlanUdrzby.PageVisibleOnFirstStart = True
        Me.BXtraTabPagePlanUdrzby.RefreshPanelDataOnDeactivate = False
        resources.ApplyResources(Me.BXtraTabPagePlanUdrzby, "BXtraTabPagePlanUdrzby")
        Me.BXtraTabPagePlanUdrzby.Visibility = True
        '
        'BXtraTabPageMaterial1
        '
        Me.BXtraTabPageMaterial1.ImageOptions.Image = My.Resources.Resources.skladmenu
        Me.BXtraTabPageMaterial1.Name = "BXtraTabPageMaterial1"
        Me.BXtraTabPageMaterial1.PageVisibleByUser = True
        Me.BXtraTabPageMaterial1.PageVisibleOnFirstStart = True
        Me.BXtraTabPageMaterial1.RefreshPanelDataOnDeactivate = False
        resources.ApplyResources(Me.BXtraTabPageMaterial1, "BXtraTabPageMaterial1")
        Me.BXtraTabPageMaterial1.Visibility = True
        '
        'BXtraTabPageSmennost1
        '
        Me.BXtraTabPageSmennost1.ImageOptions.Image = My.Resources.Resources.BO_Appointment
        Me.BXtraTabPageSmennost1.Name = "BXtraTabPageSmennost1"
        Me.BXtraTabPageSmennost1.PageVisibleByUser = True
        Me.BXtraTabPageSmennost1.PageVisibleOnFirstStart = False
        Me.BXtraTabPageSmennost1.RefreshPanelDataOnDeactivate = False
        resources.ApplyResources(Me.BXtraTabPageSmennost1, "BXtraTabPageSmennost1")
        Me.BXtraTabPageSmennost1.Visibility = True
        '
        'BLookUpEditXnoSkupinaZariadeni
        '
        Me.BLookUpEditXnoSkupinaZariadeni.DajLenPrezeranie = False
        Me.BLookUpEditXnoSkupinaZariadeni.DetailMember = Nothing
        Me.BLookUpEditXnoSkupinaZariadeni.EditValueObject = Nothing
        Me.BLookUpEditXnoSkupinaZariadeni.EnterIndex = 0
        Me.BLookUpEditXnoSkupinaZariadeni.EnterMoveNextControl = True
        Me.BLookUpEditXnoSkupinaZariadeni.EnterStop = False
        Me.BLookUpEditXnoSkupinaZariadeni.Funkcie = Nothing
        Me.BLookUpEditXnoSkupinaZariadeni.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpEditXnoSkupinaZariadeni, "BLookUpEditXnoSkupinaZariadeni")
        Me.BLookUpEditXnoSkupinaZariadeni.MenuManager = Me.BarManagerEdit
        Me.BLookUpEditXnoSkupinaZariadeni.Name = "BLookUpEditXnoSkupinaZariadeni"
        Me.BLookUpEditXnoSkupinaZariadeni.NoCriteriaAutoHodnota = False
        Me.BLookUpEditXnoSkupinaZariadeni.NoUpAndDown = True
        Me.BLookUpEditXnoSkupinaZariadeni.ParentObject = Nothing
        Me.BLookUpEditXnoSkupinaZariadeni.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpEditXnoSkupinaZariadeni.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BLookUpEditXnoSkupinaZariadeni.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpEditXnoSkupinaZariadeni.Properties.BestFitMode = DevExpress.XtraEditors.Controls.BestFitMode.BestFitResizePopup
        Me.BLookUpEditXnoSkupinaZariadeni.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditXnoSkupinaZariadeni.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditXnoSkupinaZariadeni.Properties.NullText = resources.GetString("BLookUpEditXnoSkupinaZariadeni.Properties.NullText")
        Me.BLookUpEditXnoSkupinaZariadeni.StyleController = Me.BLayoutControl1
        Me.BLookUpEditXnoSkupinaZariadeni.VypniEditTlacitka = True
        Me.BLookUpEditXnoSkupinaZariadeni.VypniGridTlacitko = False
        Me.BLookUpEditXnoSkupinaZariadeni.VypniNovy = False
        Me.BLookUpEditXnoSkupinaZariadeni.VypniTriBodkyTlacitka = False
        '
        'BLookUpEditXnoUmiestnenie
        '
        Me.BLookUpEditXnoUmiestnenie.DajLenPrezeranie = False
        Me.BLookUpEditXnoUmiestnenie.DetailMember = Nothing
        Me.BLookUpEditXnoUmiestnenie.EditValueObject = Nothing
        Me.BLookUpEditXnoUmiestnenie.EnterIndex = 0
        Me.BLookUpEditXnoUmiestnenie.EnterMoveNextControl = True
        Me.BLookUpEditXnoUmiestnenie.EnterStop = False
        Me.BLookUpEditXnoUmiestnenie.Funkcie = Nothing
        Me.BLookUpEditXnoUmiestnenie.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpEditXnoUmiestnenie, "BLookUpEditXnoUmiestnenie")
        Me.BLookUpEditXnoUmiestnenie.MenuManager = Me.BarManagerEdit
        Me.BLookUpEditXnoUmiestnenie.Name = "BLookUpEditXnoUmiestnenie"
        Me.BLookUpEditXnoUmiestnenie.NoCriteriaAutoHodnota = False
        Me.BLookUpEditXnoUmiestnenie.NoUpAndDown = True
        Me.BLookUpEditXnoUmiestnenie.ParentObject = Nothing
        Me.BLookUpEditXnoUmiestnenie.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpEditXnoUmiestnenie.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BLookUpEditXnoUmiestnenie.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpEditXnoUmiestnenie.Properties.BestFitMode = DevExpress.XtraEditors.Controls.BestFitMode.BestFitResizePopup
        Me.BLookUpEditXnoUmiestnenie.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditXnoUmiestnenie.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditXnoUmiestnenie.Properties.NullText = resources.GetString("BLookUpEditXnoUmiestnenie.Properties.NullText")
        Me.BLookUpEditXnoUmiestnenie.StyleController = Me.BLayoutControl1
        Me.BLookUpEditXnoUmiestnenie.VypniEditTlacitka = False
        Me.BLookUpEditXnoUmiestnenie.VypniGridTlacitko = False
        Me.BLookUpEditXnoUmiestnenie.VypniNovy = True
        Me.BLookUpEditXnoUmiestnenie.VypniTriBodkyTlacitka = False
        '
        'BTextEditTag1
        '
        Me.BTextEditTag1.EnterIndex = 0
        Me.BTextEditTag1.EnterMoveNextControl = True
        Me.BTextEditTag1.EnterStop = False
        Me.BTextEditTag1.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditTag1, "BTextEditTag1")
        Me.BTextEditTag1.MenuManager = Me.BarManagerEdit
        Me.BTextEditTag1.Name = "BTextEditTag1"
        Me.BTextEditTag1.NoUpAndDown = True
        Me.BTextEditTag1.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BTextEditTag1.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditTag1.ReadOnlyKeepNormalColors = True
        Me.BTextEditTag1.StyleController = Me.BLayoutControl1
        '
        'BLookUpEditXpcVyrobcaZar
        '
        Me.BLookUpEditXpcVyrobcaZar.DajLenPrezeranie = False
        Me.BLookUpEditXpcVyrobcaZar.EditValueObject = Nothing
        Me.BLookUpEditXpcVyrobcaZar.EnterIndex = 0
        Me.BLookUpEditXpcVyrobcaZar.EnterMoveNextControl = True
        Me.BLookUpEditXpcVyrobcaZar.EnterStop = False
        Me.BLookUpEditXpcVyrobcaZar.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpEditXpcVyrobcaZar, "BLookUpEditXpcVyrobcaZar")
        Me.BLookUpEditXpcVyrobcaZar.MenuManager = Me.BarManagerEdit
        Me.BLookUpEditXpcVyrobcaZar.Name = "BLookUpEditXpcVyrobcaZar"
        Me.BLookUpEditXpcVyrobcaZar.NoCriteriaAutoHodnota = False
        Me.BLookUpEditXpcVyrobcaZar.NoUpAndDown = True
        Me.BLookUpEditXpcVyrobcaZar.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpEditXpcVyrobcaZar.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BLookUpEditXpcVyrobcaZar.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpEditXpcVyrobcaZar.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditXpcVyrobcaZar.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditXpcVyrobcaZar.Properties.NullText = resources.GetString("BLookUpEditXpcVyrobcaZar.Properties.NullText")
        Me.BLookUpEditXpcVyrobcaZar.StyleController = Me.BLayoutControl1
        Me.BLookUpEditXpcVyrobcaZar.VypniTriBodkyTlacitka = False
        '
        'BTextEditVyrobca
        '
        Me.BTextEditVyrobca.EnterIndex = 0
        Me.BTextEditVyrobca.EnterMoveNextControl = True
        Me.BTextEditVyrobca.EnterStop = False
        Me.BTextEditVyrobca.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditVyrobca, "BTextEditVyrobca")
        Me.BTextEditVyrobca.MenuManager = Me.BarManagerEdit
        Me.BTextEditVyrobca.Name = "BTextEditVyrobca"
        Me.BTextEditVyrobca.NoUpAndDown = True
        Me.BTextEditVyrobca.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BTextEditVyrobca.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditVyrobca.ReadOnlyKeepNormalColors = True
        Me.BTextEditVyrobca.StyleController = Me.BLayoutControl1
        '
        'BGridLookUpEditXnoPrevadzka
        '
        Me.BGridLookUpEditXnoPrevadzka.DetailMember = Nothing
        resources.ApplyResources(Me.BGridLookUpEditXnoPrevadzka, "BGridLookUpEditXnoPrevadzka")
        Me.BGridLookUpEditXnoPrevadzka.EditValueObject = Nothing
        Me.BGridLookUpEditXnoPrevadzka.EnterIndex = 0
        Me.BGridLookUpEditXnoPrevadzka.EnterMoveNextControl = True
        Me.BGridLookUpEditXnoPrevadzka.EnterStop = False
        Me.BGridLookUpEditXnoPrevadzka.Funkcie = Nothing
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
        Me.BGridLookUpEditXnoPrevadzka.Properties.PopupView = Me.GridView1
        Me.BGridLookUpEditXnoPrevadzka.StyleController = Me.BLayoutControl1
        Me.BGridLookUpEditXnoPrevadzka.VypniEditTlacitka = False
        Me.BGridLookUpEditXnoPrevadzka.VypniTriBodkyTlacitka = False
        Me.BGridLookUpEditXnoPrevadzka.ZapniPictureButtons = False
        '
        'GridView1
        '
        Me.GridView1.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.GridView1.Name = "GridView1"
        Me.GridView1.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridView1.OptionsView.ShowGroupPanel = False
        '
        'BDateEditZarukaKoniec
        '
        resources.ApplyResources(Me.BDateEditZarukaKoniec, "BDateEditZarukaKoniec")
        Me.BDateEditZarukaKoniec.EnterIndex = 0
        Me.BDateEditZarukaKoniec.EnterMoveNextControl = True
        Me.BDateEditZarukaKoniec.EnterStop = False
        Me.BDateEditZarukaKoniec.HodnotaAutomatickyPamatat = False
        Me.BDateEditZarukaKoniec.MenuManager = Me.BarManagerEdit
        Me.BDateEditZarukaKoniec.Name = "BDateEditZarukaKoniec"
        Me.BDateEditZarukaKoniec.NoUpAndDown = True
        Me.BDateEditZarukaKoniec.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BDateEditZarukaKoniec.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BDateEditZarukaKoniec.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BDateEditZarukaKoniec.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDateEditZarukaKoniec.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDateEditZarukaKoniec.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.BDateEditZarukaKoniec.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDateEditZarukaKoniec.Properties.DisplayFormat.FormatString = "ddd dd.MM.yyyy"
        Me.BDateEditZarukaKoniec.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.BDateEditZarukaKoniec.Properties.Mask.EditMask = resources.GetString("BDateEditZarukaKoniec.Properties.Mask.EditMask")
        Me.BDateEditZarukaKoniec.Properties.Mask.MaskType = CType(resources.GetObject("BDateEditZarukaKoniec.Properties.Mask.MaskType"), DevExpress.XtraEditors.Mask.MaskType)
        Me.BDateEditZarukaKoniec.Properties.ShowWeekNumbers = True
        Me.BDateEditZarukaKoniec.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.BDateEditZarukaKoniec.StyleController = Me.BLayoutControl1
        '
        'BDateEditZarukaZaciatok
        '
        resources.ApplyResources(Me.BDateEditZarukaZaciatok, "BDateEditZarukaZaciatok")
        Me.BDateEditZarukaZaciatok.EnterIndex = 0
        Me.BDateEditZarukaZaciatok.EnterMoveNextControl = True
        Me.BDateEditZarukaZaciatok.EnterStop = False
        Me.BDateEditZarukaZaciatok.HodnotaAutomatickyPamatat = False
        Me.BDateEditZarukaZaciatok.MenuManager = Me.BarManagerEdit
        Me.BDateEditZarukaZaciatok.Name = "BDateEditZarukaZaciatok"
        Me.BDateEditZarukaZaciatok.NoUpAndDown = True
        Me.BDateEditZarukaZaciatok.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BDateEditZarukaZaciatok.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BDateEditZarukaZaciatok.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BDateEditZarukaZaciatok.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDateEditZarukaZaciatok.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDateEditZarukaZaciatok.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.BDateEditZarukaZaciatok.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDateEditZarukaZaciatok.Properties.DisplayFormat.FormatString = "ddd dd.MM.yyyy"
        Me.BDateEditZarukaZaciatok.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.BDateEditZarukaZaciatok.Properties.Mask.EditMask = resources.GetString("BDateEditZarukaZaciatok.Properties.Mask.EditMask")
        Me.BDateEditZarukaZaciatok.Properties.Mask.MaskType = CType(resources.GetObject("BDateEditZarukaZaciatok.Properties.Mask.MaskType"), DevExpress.XtraEditors.Mask.MaskType)
        Me.BDateEditZarukaZaciatok.Properties.ShowWeekNumbers = True
        Me.BDateEditZarukaZaciatok.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.BDateEditZarukaZaciatok.StyleController = Me.BLayoutControl1
        '
        'BCalcEditRokVyroby
        '
        Me.BCalcEditRokVyroby.EnterIndex = 0
        Me.BCalcEditRokVyroby.EnterMoveNextControl = True
        Me.BCalcEditRokVyroby.EnterStop = False
        Me.BCalcEditRokVyroby.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditRokVyroby, "BCalcEditRokVyroby")
        Me.BCalcEditRokVyroby.MenuManager = Me.BarManagerEdit
        Me.BCalcEditRokVyroby.Name = "BCalcEditRokVyroby"
        Me.BCalcEditRokVyroby.NemenitDisabledColor = False
        Me.BCalcEditRokVyroby.NezobrazovatKalkulacku = True
        Me.BCalcEditRokVyroby.NezobrazovatNulu = False
        Me.BCalcEditRokVyroby.StyleController = Me.BLayoutControl1
        Me.BCalcEditRokVyroby.ZobrazovatNulyZaDesCiarkou = False
        '
        'BLookUpEditXpcStav
        '
        Me.BLookUpEditXpcStav.DajLenPrezeranie = False
        Me.BLookUpEditXpcStav.EditValueObject = Nothing
        Me.BLookUpEditXpcStav.EnterIndex = 0
        Me.BLookUpEditXpcStav.EnterMoveNextControl = True
        Me.BLookUpEditXpcStav.EnterStop = False
        Me.BLookUpEditXpcStav.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpEditXpcStav, "BLookUpEditXpcStav")
        Me.BLookUpEditXpcStav.MenuManager = Me.BarManagerEdit
        Me.BLookUpEditXpcStav.Name = "BLookUpEditXpcStav"
        Me.BLookUpEditXpcStav.NoCriteriaAutoHodnota = False
        Me.BLookUpEditXpcStav.NoUpAndDown = True
        Me.BLookUpEditXpcStav.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpEditXpcStav.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BLookUpEditXpcStav.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpEditXpcStav.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditXpcStav.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditXpcStav.Properties.NullText = resources.GetString("BLookUpEditXpcStav.Properties.NullText")
        Me.BLookUpEditXpcStav.StyleController = Me.BLayoutControl1
        Me.BLookUpEditXpcStav.VypniTriBodkyTlacitka = False
        '
        'BLookUpEditXpcSposobVyradenia
        '
        Me.BLookUpEditXpcSposobVyradenia.DajLenPrezeranie = False
        Me.BLookUpEditXpcSposobVyradenia.EditValueObject = Nothing
        Me.BLookUpEditXpcSposobVyradenia.EnterIndex = 0
        Me.BLookUpEditXpcSposobVyradenia.EnterMoveNextControl = True
        Me.BLookUpEditXpcSposobVyradenia.EnterStop = False
        Me.BLookUpEditXpcSposobVyradenia.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpEditXpcSposobVyradenia, "BLookUpEditXpcSposobVyradenia")
        Me.BLookUpEditXpcSposobVyradenia.MenuManager = Me.BarManagerEdit
        Me.BLookUpEditXpcSposobVyradenia.Name = "BLookUpEditXpcSposobVyradenia"
        Me.BLookUpEditXpcSposobVyradenia.NoCriteriaAutoHodnota = False
        Me.BLookUpEditXpcSposobVyradenia.NoUpAndDown = True
        Me.BLookUpEditXpcSposobVyradenia.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpEditXpcSposobVyradenia.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BLookUpEditXpcSposobVyradenia.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpEditXpcSposobVyradenia.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditXpcSposobVyradenia.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditXpcSposobVyradenia.Properties.NullText = resources.GetString("BLookUpEditXpcSposobVyradenia.Properties.NullText")
        Me.BLookUpEditXpcSposobVyradenia.StyleController = Me.BLayoutControl1
        Me.BLookUpEditXpcSposobVyradenia.VypniTriBodkyTlacitka = False
        '
        'BLookUpEditXpcTechnik
        '
        Me.BLookUpEditXpcTechnik.DajLenPrezeranie = False
        Me.BLookUpEditXpcTechnik.EditValueObject = Nothing
        Me.BLookUpEditXpcTechnik.EnterIndex = 0
        Me.BLookUpEditXpcTechnik.EnterMoveNextControl = True
        Me.BLookUpEditXpcTechnik.EnterStop = False
        Me.BLookUpEditXpcTechnik.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpEditXpcTechnik, "BLookUpEditXpcTechnik")
        Me.BLookUpEditXpcTechnik.MenuManager = Me.BarManagerEdit
        Me.BLookUpEditXpcTechnik.Name = "BLookUpEditXpcTechnik"
        Me.BLookUpEditXpcTechnik.NoCriteriaAutoHodnota = False
        Me.BLookUpEditXpcTechnik.NoUpAndDown = True
        Me.BLookUpEditXpcTechnik.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpEditXpcTechnik.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BLookUpEditXpcTechnik.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpEditXpcTechnik.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditXpcTechnik.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditXpcTechnik.Properties.NullText = resources.GetString("BLookUpEditXpcTechnik.Properties.NullText")
        Me.BLookUpEditXpcTechnik.StyleController = Me.BLayoutControl1
        Me.BLookUpEditXpcTechnik.VypniTriBodkyTlacitka = False
        '
        'BLookUpEditXpcProdukt
        '
        Me.BLookUpEditXpcProdukt.DajLenPrezeranie = False
        Me.BLookUpEditXpcProdukt.EditValueObject = Nothing
        Me.BLookUpEditXpcProdukt.EnterIndex = 0
        Me.BLookUpEditXpcProdukt.EnterMoveNextControl = True
        Me.BLookUpEditXpcProdukt.EnterStop = False
        Me.BLookUpEditXpcProdukt.HodnotaAutomatickyPamatat = True
        resources.ApplyResources(Me.BLookUpEditXpcProdukt, "BLookUpEditXpcProdukt")
        Me.BLookUpEditXpcProdukt.MenuManager = Me.BarManagerEdit
        Me.BLookUpEditXpcProdukt.Name = "BLookUpEditXpcProdukt"
        Me.BLookUpEditXpcProdukt.NoCriteriaAutoHodnota = False
        Me.BLookUpEditXpcProdukt.NoUpAndDown = True
        Me.BLookUpEditXpcProdukt.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpEditXpcProdukt.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BLookUpEditXpcProdukt.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpEditXpcProdukt.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditXpcProdukt.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditXpcProdukt.Properties.NullText = resources.GetString("BLookUpEditXpcProdukt.Properties.NullText")
        Me.BLookUpEditXpcProdukt.StyleController = Me.BLayoutControl1
        Me.BLookUpEditXpcProdukt.VypniTriBodkyTlacitka = False
        '
        'BLookUpEditXpcForma
        '
        Me.BLookUpEditXpcForma.DajLenPrezeranie = False
        Me.BLookUpEditXpcForma.EditValueObject = Nothing
        Me.BLookUpEditXpcForma.EnterIndex = 0
        Me.BLookUpEditXpcForma.EnterMoveNextControl = True
        Me.BLookUpEditXpcForma.EnterStop = False
        Me.BLookUpEditXpcForma.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpEditXpcForma, "BLookUpEditXpcForma")
        Me.BLookUpEditXpcForma.MenuManager = Me.BarManagerEdit
        Me.BLookUpEditXpcForma.Name = "BLookUpEditXpcForma"
        Me.BLookUpEditXpcForma.NoCriteriaAutoHodnota = False
        Me.BLookUpEditXpcForma.NoUpAndDown = True
        Me.BLookUpEditXpcForma.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpEditXpcForma.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BLookUpEditXpcForma.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpEditXpcForma.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditXpcForma.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditXpcForma.Properties.NullText = resources.GetString("BLookUpEditXpcForma.Properties.NullText")
        Me.BLookUpEditXpcForma.StyleController = Me.BLayoutControl1
        Me.BLookUpEditXpcForma.VypniTriBodkyTlacitka = False
        '
        'BGridLookUpEditXnoOrganizacia
        '
        Me.BGridLookUpEditXnoOrganizacia.DetailMember = Nothing
        resources.ApplyResources(Me.BGridLookUpEditXnoOrganizacia, "BGridLookUpEditXnoOrganizacia")
        Me.BGridLookUpEditXnoOrganizacia.EditValueObject = Nothing
        Me.BGridLookUpEditXnoOrganizacia.EnterIndex = 0
        Me.BGridLookUpEditXnoOrganizacia.EnterMoveNextControl = True
        Me.BGridLookUpEditXnoOrganizacia.EnterStop = False
        Me.BGridLookUpEditXnoOrganizacia.Funkcie = Nothing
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
        'BCalcEditZaruka
        '
        Me.BCalcEditZaruka.EnterIndex = 0
        Me.BCalcEditZaruka.EnterMoveNextControl = True
        Me.BCalcEditZaruka.EnterStop = False
        Me.BCalcEditZaruka.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditZaruka, "BCalcEditZaruka")
        Me.BCalcEditZaruka.MenuManager = Me.BarManagerEdit
        Me.BCalcEditZaruka.Name = "BCalcEditZaruka"
        Me.BCalcEditZaruka.NemenitDisabledColor = False
        Me.BCalcEditZaruka.NezobrazovatKalkulacku = True
        Me.BCalcEditZaruka.NezobrazovatNulu = False
        Me.BCalcEditZaruka.StyleController = Me.BLayoutControl1
        Me.BCalcEditZaruka.ZobrazovatNulyZaDesCiarkou = False
        '
        'BTextEditSerioveCislo
        '
        Me.BTextEditSerioveCislo.EnterIndex = 0
        Me.BTextEditSerioveCislo.EnterMoveNextControl = True
        Me.BTextEditSerioveCislo.EnterStop = False
        Me.BTextEditSerioveCislo.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditSerioveCislo, "BTextEditSerioveCislo")
        Me.BTextEditSerioveCislo.MenuManager = Me.BarManagerEdit
        Me.BTextEditSerioveCislo.Name = "BTextEditSerioveCislo"
        Me.BTextEditSerioveCislo.NoUpAndDown = True
        Me.BTextEditSerioveCislo.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BTextEditSerioveCislo.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditSerioveCislo.ReadOnlyKeepNormalColors = True
        Me.BTextEditSerioveCislo.StyleController = Me.BLayoutControl1
        '
        'BLookUpPriorita
        '
        Me.BLookUpPriorita.EnterIndex = 0
        Me.BLookUpPriorita.EnterMoveNextControl = True
        Me.BLookUpPriorita.EnterStop = False
        Me.BLookUpPriorita.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpPriorita, "BLookUpPriorita")
        Me.BLookUpPriorita.MenuManager = Me.BarManagerEdit
        Me.BLookUpPriorita.Name = "BLookUpPriorita"
        Me.BLookUpPriorita.NoUpAndDown = True
        Me.BLookUpPriorita.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpPriorita.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BLookUpPriorita.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpPriorita.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpPriorita.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpPriorita.Properties.NullText = resources.GetString("BLookUpPriorita.Properties.NullText")
        Me.BLookUpPriorita.StyleController = Me.BLayoutControl1
        '
        'BTextEditCisloZmluvy
        '
        Me.BTextEditCisloZmluvy.EnterIndex = 0
        Me.BTextEditCisloZmluvy.EnterMoveNextControl = True
        Me.BTextEditCisloZmluvy.EnterStop = False
        Me.BTextEditCisloZmluvy.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditCisloZmluvy, "BTextEditCisloZmluvy")
        Me.BTextEditCisloZmluvy.MenuManager = Me.BarManagerEdit
        Me.BTextEditCisloZmluvy.Name = "BTextEditCisloZmluvy"
        Me.BTextEditCisloZmluvy.NoUpAndDown = True
        Me.BTextEditCisloZmluvy.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BTextEditCisloZmluvy.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditCisloZmluvy.ReadOnlyKeepNormalColors = True
        Me.BTextEditCisloZmluvy.StyleController = Me.BLayoutControl1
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
        Me.BTextEditNazov.StyleController = Me.BLayoutControl1
        '
        'BDateEditDatumVyradenia
        '
        resources.ApplyResources(Me.BDateEditDatumVyradenia, "BDateEditDatumVyradenia")
        Me.BDateEditDatumVyradenia.EnterIndex = 0
        Me.BDateEditDatumVyradenia.EnterMoveNextControl = True
        Me.BDateEditDatumVyradenia.EnterStop = False
        Me.BDateEditDatumVyradenia.HodnotaAutomatickyPamatat = False
        Me.BDateEditDatumVyradenia.Name = "BDateEditDatumVyradenia"
        Me.BDateEditDatumVyradenia.NoUpAndDown = True
        Me.BDateEditDatumVyradenia.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BDateEditDatumVyradenia.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BDateEditDatumVyradenia.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BDateEditDatumVyradenia.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDateEditDatumVyradenia.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDateEditDatumVyradenia.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.BDateEditDatumVyradenia.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDateEditDatumVyradenia.Properties.DisplayFormat.FormatString = "ddd dd.MM.yyyy"
        Me.BDateEditDatumVyradenia.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.BDateEditDatumVyradenia.Properties.Mask.EditMask = resources.GetString("BDateEditDatumVyradenia.Properties.Mask.EditMask")
        Me.BDateEditDatumVyradenia.Properties.Mask.MaskType = CType(resources.GetObject("BDateEditDatumVyradenia.Properties.Mask.MaskType"), DevExpress.XtraEditors.Mask.MaskType)
        Me.BDateEditDatumVyradenia.Properties.ShowWeekNumbers = True
        Me.BDateEditDatumVyradenia.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.BDateEditDatumVyradenia.StyleController = Me.BLayoutControl1
        '
        'BDateEditDatumNadobudnutia
        '
        resources.ApplyResources(Me.BDateEditDatumNadobudnutia, "BDateEditDatumNadobudnutia")
        Me.BDateEditDatumNadobudnutia.EnterIndex = 0
        Me.BDateEditDatumNadobudnutia.EnterMoveNextControl = True
        Me.BDateEditDatumNadobudnutia.EnterStop = False
        Me.BDateEditDatumNadobudnutia.HodnotaAutomatickyPamatat = False
        Me.BDateEditDatumNadobudnutia.Name = "BDateEditDatumNadobudnutia"
        Me.BDateEditDatumNadobudnutia.NoUpAndDown = True
        Me.BDateEditDatumNadobudnutia.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BDateEditDatumNadobudnutia.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BDateEditDatumNadobudnutia.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BDateEditDatumNadobudnutia.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDateEditDatumNadobudnutia.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDateEditDatumNadobudnutia.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.BDateEditDatumNadobudnutia.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDateEditDatumNadobudnutia.Properties.DisplayFormat.FormatString = "ddd dd.MM.yyyy"
        Me.BDateEditDatumNadobudnutia.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.BDateEditDatumNadobudnutia.Properties.Mask.EditMask = resources.GetString("BDateEditDatumNadobudnutia.Properties.Mask.EditMask")
        Me.BDateEditDatumNadobudnutia.Properties.Mask.MaskType = CType(resources.GetObject("BDateEditDatumNadobudnutia.Properties.Mask.MaskType"), DevExpress.XtraEditors.Mask.MaskType)
        Me.BDateEditDatumNadobudnutia.Properties.ShowWeekNumbers = True
        Me.BDateEditDatumNadobudnutia.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.BDateEditDatumNadobudnutia.StyleController = Me.BLayoutControl1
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
        Me.BTextEditEvidencneCislo.ReadOnlyKeepNormalColors = True
        Me.BTextEditEvidencneCislo.StyleController = Me.BLayoutControl1
        '
        'BDateEditDatum2
        '
        resources.ApplyResources(Me.BDateEditDatum2, "BDateEditDatum2")
        Me.BDateEditDatum2.EnterIndex = 0
        Me.BDateEditDatum2.EnterMoveNextControl = True
        Me.BDateEditDatum2.EnterStop = False
        Me.BDateEditDatum2.HodnotaAutomatickyPamatat = False
        Me.BDateEditDatum2.Name = "BDateEditDatum2"
        Me.BDateEditDatum2.NoUpAndDown = True
        Me.BDateEditDatum2.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BDateEditDatum2.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BDateEditDatum2.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BDateEditDatum2.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDateEditDatum2.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDateEditDatum2.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.BDateEditDatum2.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDateEditDatum2.Properties.DisplayFormat.FormatString = "ddd dd.MM.yyyy"
        Me.BDateEditDatum2.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.BDateEditDatum2.Properties.Mask.EditMask = resources.GetString("BDateEditDatum2.Properties.Mask.EditMask")
        Me.BDateEditDatum2.Properties.Mask.MaskType = CType(resources.GetObject("BDateEditDatum2.Properties.Mask.MaskType"), DevExpress.XtraEditors.Mask.MaskType)
        Me.BDateEditDatum2.Properties.ShowWeekNumbers = True
        Me.BDateEditDatum2.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.BDateEditDatum2.StyleController = Me.BLayoutControl1
        '
        'LayoutControlItem25
        '
        Me.LayoutControlItem25.Control = Me.BTextEditTag1
        resources.ApplyResources(Me.LayoutControlItem25, "LayoutControlItem25")
        Me.LayoutControlItem25.Location = New System.Drawing.Point(0, 150)
        Me.LayoutControlItem25.Name = "LayoutControlItem25"
        Me.LayoutControlItem25.Size = New System.Drawing.Size(313, 30)
        Me.LayoutControlItem25.TextSize = New System.Drawing.Size(69, 13)
        '
        'LayoutSkupinaZariadeni
        '
        Me.LayoutSkupinaZariadeni.Control = Me.BLookUpEditXnoSkupinaZariadeni
        resources.ApplyResources(Me.LayoutSkupinaZariadeni, "LayoutSkupinaZariadeni")
        Me.LayoutSkupinaZariadeni.Location = New System.Drawing.Point(0, 134)
        Me.LayoutSkupinaZariadeni.Name = "LayoutSkupinaZariadeni"
        Me.LayoutSkupinaZariadeni.Size = New System.Drawing.Size(623, 24)
        Me.LayoutSkupinaZariadeni.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutSkupinaZariadeni.TextSize = New System.Drawing.Size(84, 13)
        Me.LayoutSkupinaZariadeni.TextToControlDistance = 5
        '
        'LayoutPriorita
        '
        Me.LayoutPriorita.Control = Me.BLookUpPriorita
        resources.ApplyResources(Me.LayoutPriorita, "LayoutPriorita")
        Me.LayoutPriorita.Location = New System.Drawing.Point(0, 24)
        Me.LayoutPriorita.Name = "LayoutPriorita"
        Me.LayoutPriorita.Size = New System.Drawing.Size(176, 24)
        Me.LayoutPriorita.TextSize = New System.Drawing.Size(69, 13)
        '
        'LayoutForma
        '
        Me.LayoutForma.Control = Me.BLookUpEditXpcForma
        resources.ApplyResources(Me.LayoutForma, "LayoutForma")
        Me.LayoutForma.Location = New System.Drawing.Point(186, 0)
        Me.LayoutForma.Name = "LayoutForma"
        Me.LayoutForma.Size = New System.Drawing.Size(207, 24)
        Me.LayoutForma.TextSize = New System.Drawing.Size(69, 13)
        '
        'LayoutVyrobcaCiselnik
        '
        Me.LayoutVyrobcaCiselnik.Control = Me.BLookUpEditXpcVyrobcaZar
        resources.ApplyResources(Me.LayoutVyrobcaCiselnik, "LayoutVyrobcaCiselnik")
        Me.LayoutVyrobcaCiselnik.Location = New System.Drawing.Point(403, 96)
        Me.LayoutVyrobcaCiselnik.Name = "LayoutVyrobcaCiselnik"
        Me.LayoutVyrobcaCiselnik.Size = New System.Drawing.Size(214, 24)
        Me.LayoutVyrobcaCiselnik.TextSize = New System.Drawing.Size(69, 13)
        '
        'LayoutCisloZmluvy
        '
        Me.LayoutCisloZmluvy.Control = Me.BTextEditCisloZmluvy
        resources.ApplyResources(Me.LayoutCisloZmluvy, "LayoutCisloZmluvy")
        Me.LayoutCisloZmluvy.Location = New System.Drawing.Point(449, 41)
        Me.LayoutCisloZmluvy.Name = "LayoutCisloZmluvy"
        Me.LayoutCisloZmluvy.Size = New System.Drawing.Size(174, 24)
        Me.LayoutCisloZmluvy.TextSize = New System.Drawing.Size(69, 13)
        '
        'LayoutControlItem6
        '
        Me.LayoutControlItem6.Control = Me.BGridLookUpEditXnoOrganizacia
        resources.ApplyResources(Me.LayoutControlItem6, "LayoutControlItem6")
        Me.LayoutControlItem6.Location = New System.Drawing.Point(0, 92)
        Me.LayoutControlItem6.Name = "LayoutControlItem6"
        Me.LayoutControlItem6.Size = New System.Drawing.Size(311, 24)
        Me.LayoutControlItem6.TextSize = New System.Drawing.Size(69, 13)
        '
        'LayoutControlItem22
        '
        Me.LayoutControlItem22.Control = Me.BGridLookUpEditXnoPrevadzka
        resources.ApplyResources(Me.LayoutControlItem22, "LayoutControlItem22")
        Me.LayoutControlItem22.Location = New System.Drawing.Point(0, 92)
        Me.LayoutControlItem22.Name = "LayoutControlItem22"
        Me.LayoutControlItem22.Size = New System.Drawing.Size(311, 24)
        Me.LayoutControlItem22.TextSize = New System.Drawing.Size(69, 13)
        '
        'BLayoutControlItem2
        '
        Me.BLayoutControlItem2.Control = Me.BGridLookUpEditPartner
        Me.BLayoutControlItem2.Location = New System.Drawing.Point(199, 96)
        Me.BLayoutControlItem2.Name = "BLayoutControlItem2"
        Me.BLayoutControlItem2.Size = New System.Drawing.Size(200, 24)
        resources.ApplyResources(Me.BLayoutControlItem2, "BLayoutControlItem2")
        Me.BLayoutControlItem2.TextSize = New System.Drawing.Size(50, 20)
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.BDateEditDatum2
        resources.ApplyResources(Me.LayoutControlItem3, "LayoutControlItem3")
        Me.LayoutControlItem3.Location = New System.Drawing.Point(392, 24)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(122, 24)
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(50, 20)
        '
        'LayoutControlGroup1
        '
        resources.ApplyResources(Me.LayoutControlGroup1, "LayoutControlGroup1")
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.GroupPodrobnosti, Me.LayoutControlItem28, Me.EmptySpaceItem6, Me.BTabbedGroup1})
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(646, 562)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'GroupPodrobnosti
        '
        Me.GroupPodrobnosti.AppearanceGroup.FontStyleDelta = CType(resources.GetObject("GroupPodrobnosti.AppearanceGroup.FontStyleDelta"), System.Drawing.FontStyle)
        Me.GroupPodrobnosti.AppearanceGroup.Options.UseFont = True
        resources.ApplyResources(Me.GroupPodrobnosti, "GroupPodrobnosti")
        Me.GroupPodrobnosti.ExpandButtonVisible = True
        Me.GroupPodrobnosti.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem5, Me.LayoutControlItem16, Me.LayoutZodpovedny, Me.LayoutControlItem7, Me.LayoutControlItem12, Me.LayoutControlItem9, Me.LayoutControlItem18, Me.LayoutControlItem21, Me.LayoutControlItem23, Me.EmptySpaceItem2, Me.LayoutControlItem4, Me.EmptySpaceItem5, Me.LayoutControlItem15, Me.EmptySpaceItem9, Me.LayoutControlItem11, Me.EmptySpaceItem4})
        Me.GroupPodrobnosti.Location = New System.Drawing.Point(0, 137)
        Me.GroupPodrobnosti.Name = "GroupPodrobnosti"
        Me.GroupPodrobnosti.OptionsItemText.TextToControlDistance = 5
        Me.GroupPodrobnosti.Padding = New DevExpress.XtraLayout.Utils.Padding(10, 10, 10, 10)
        Me.GroupPodrobnosti.Size = New System.Drawing.Size(626, 167)
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.Control = Me.BDateEditDatumNadobudnutia
        resources.ApplyResources(Me.LayoutControlItem5, "LayoutControlItem5")
        Me.LayoutControlItem5.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem5.Name = "LayoutControlItem5"
        Me.LayoutControlItem5.Size = New System.Drawing.Size(189, 24)
        Me.LayoutControlItem5.TextSize = New System.Drawing.Size(63, 13)
        '
        'LayoutControlItem16
        '
        Me.LayoutControlItem16.Control = Me.BLookUpEditXpcStav
        resources.ApplyResources(Me.LayoutControlItem16, "LayoutControlItem16")
        Me.LayoutControlItem16.Location = New System.Drawing.Point(392, 0)
        Me.LayoutControlItem16.Name = "LayoutControlItem16"
        Me.LayoutControlItem16.Size = New System.Drawing.Size(208, 24)
        Me.LayoutControlItem16.TextSize = New System.Drawing.Size(63, 13)
        '
        'LayoutZodpovedny
        '
        Me.LayoutZodpovedny.Control = Me.BLookUpEditXpcTechnik
        resources.ApplyResources(Me.LayoutZodpovedny, "LayoutZodpovedny")
        Me.LayoutZodpovedny.Location = New System.Drawing.Point(199, 0)
        Me.LayoutZodpovedny.Name = "LayoutZodpovedny"
        Me.LayoutZodpovedny.Size = New System.Drawing.Size(183, 24)
        Me.LayoutZodpovedny.TextSize = New System.Drawing.Size(63, 13)
        '
        'LayoutControlItem7
        '
        Me.LayoutControlItem7.Control = Me.BDateEditDatumVyradenia
        resources.ApplyResources(Me.LayoutControlItem7, "LayoutControlItem7")
        Me.LayoutControlItem7.Location = New System.Drawing.Point(0, 24)
        Me.LayoutControlItem7.Name = "LayoutControlItem7"
        Me.LayoutControlItem7.Size = New System.Drawing.Size(189, 24)
        Me.LayoutControlItem7.TextSize = New System.Drawing.Size(63, 13)
        '
        'LayoutControlItem12
        '
        Me.LayoutControlItem12.Control = Me.BLookUpEditXpcSposobVyradenia
        resources.ApplyResources(Me.LayoutControlItem12, "LayoutControlItem12")
        Me.LayoutControlItem12.Location = New System.Drawing.Point(199, 24)
        Me.LayoutControlItem12.Name = "LayoutControlItem12"
        Me.LayoutControlItem12.Size = New System.Drawing.Size(183, 24)
        Me.LayoutControlItem12.TextSize = New System.Drawing.Size(63, 13)
        '
        'LayoutControlItem9
        '
        Me.LayoutControlItem9.Control = Me.BCalcEditZaruka
        resources.ApplyResources(Me.LayoutControlItem9, "LayoutControlItem9")
        Me.LayoutControlItem9.Location = New System.Drawing.Point(0, 48)
        Me.LayoutControlItem9.Name = "LayoutControlItem9"
        Me.LayoutControlItem9.Size = New System.Drawing.Size(189, 24)
        Me.LayoutControlItem9.TextSize = New System.Drawing.Size(63, 13)
        '
        'LayoutControlItem18
        '
        Me.LayoutControlItem18.Control = Me.BDateEditZarukaZaciatok
        resources.ApplyResources(Me.LayoutControlItem18, "LayoutControlItem18")
        Me.LayoutControlItem18.Location = New System.Drawing.Point(199, 48)
        Me.LayoutControlItem18.Name = "LayoutControlItem18"
        Me.LayoutControlItem18.Size = New System.Drawing.Size(183, 24)
        Me.LayoutControlItem18.TextSize = New System.Drawing.Size(63, 13)
        '
        'LayoutControlItem21
        '
        Me.LayoutControlItem21.Control = Me.BDateEditZarukaKoniec
        resources.ApplyResources(Me.LayoutControlItem21, "LayoutControlItem21")
        Me.LayoutControlItem21.Location = New System.Drawing.Point(392, 48)
        Me.LayoutControlItem21.Name = "LayoutControlItem21"
        Me.LayoutControlItem21.Size = New System.Drawing.Size(208, 24)
        Me.LayoutControlItem21.TextSize = New System.Drawing.Size(63, 13)
        '
        'LayoutControlItem23
        '
        Me.LayoutControlItem23.Control = Me.BTextEditVyrobca
        resources.ApplyResources(Me.LayoutControlItem23, "LayoutControlItem23")
        Me.LayoutControlItem23.Location = New System.Drawing.Point(0, 72)
        Me.LayoutControlItem23.Name = "LayoutControlItem23"
        Me.LayoutControlItem23.Size = New System.Drawing.Size(189, 24)
        Me.LayoutControlItem23.TextSize = New System.Drawing.Size(63, 13)
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.AllowHotTrack = False
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(199, 96)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(401, 24)
        Me.EmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.BCheckEditVPoruche
        Me.LayoutControlItem4.Location = New System.Drawing.Point(0, 96)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(199, 24)
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem4.TextVisible = False
        '
        'EmptySpaceItem5
        '
        Me.EmptySpaceItem5.AllowHotTrack = False
        Me.EmptySpaceItem5.Location = New System.Drawing.Point(382, 0)
        Me.EmptySpaceItem5.MaxSize = New System.Drawing.Size(10, 0)
        Me.EmptySpaceItem5.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem5.Name = "EmptySpaceItem5"
        Me.EmptySpaceItem5.Size = New System.Drawing.Size(10, 96)
        Me.EmptySpaceItem5.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem5.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem15
        '
        Me.LayoutControlItem15.Control = Me.BTextEditSerioveCislo
        resources.ApplyResources(Me.LayoutControlItem15, "LayoutControlItem15")
        Me.LayoutControlItem15.Location = New System.Drawing.Point(392, 72)
        Me.LayoutControlItem15.Name = "LayoutControlItem15"
        Me.LayoutControlItem15.Size = New System.Drawing.Size(208, 24)
        Me.LayoutControlItem15.TextSize = New System.Drawing.Size(63, 13)
        '
        'EmptySpaceItem9
        '
        Me.EmptySpaceItem9.AllowHotTrack = False
        Me.EmptySpaceItem9.Location = New System.Drawing.Point(392, 24)
        Me.EmptySpaceItem9.Name = "EmptySpaceItem9"
        Me.EmptySpaceItem9.Size = New System.Drawing.Size(208, 24)
        Me.EmptySpaceItem9.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem11
        '
        Me.LayoutControlItem11.Control = Me.BCalcEditRokVyroby
        resources.ApplyResources(Me.LayoutControlItem11, "LayoutControlItem11")
        Me.LayoutControlItem11.Location = New System.Drawing.Point(199, 72)
        Me.LayoutControlItem11.Name = "LayoutControlItem11"
        Me.LayoutControlItem11.Size = New System.Drawing.Size(183, 24)
        Me.LayoutControlItem11.TextSize = New System.Drawing.Size(63, 13)
        '
        'EmptySpaceItem4
        '
        Me.EmptySpaceItem4.AllowHotTrack = False
        Me.EmptySpaceItem4.Location = New System.Drawing.Point(189, 0)
        Me.EmptySpaceItem4.MaxSize = New System.Drawing.Size(10, 0)
        Me.EmptySpaceItem4.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem4.Name = "EmptySpaceItem4"
        Me.EmptySpaceItem4.Size = New System.Drawing.Size(10, 96)
        Me.EmptySpaceItem4.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem4.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem28
        '
        Me.LayoutControlItem28.Control = Me.BXtraTabControl1
        Me.LayoutControlItem28.Location = New System.Drawing.Point(0, 304)
        Me.LayoutControlItem28.Name = "LayoutControlItem28"
        Me.LayoutControlItem28.Size = New System.Drawing.Size(626, 238)
        Me.LayoutControlItem28.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem28.TextVisible = False
        '
        'EmptySpaceItem6
        '
        Me.EmptySpaceItem6.AllowHotTrack = False
        Me.EmptySpaceItem6.Location = New System.Drawing.Point(0, 127)
        Me.EmptySpaceItem6.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem6.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem6.Name = "EmptySpaceItem6"
        Me.EmptySpaceItem6.Size = New System.Drawing.Size(626, 10)
        Me.EmptySpaceItem6.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem6.TextSize = New System.Drawing.Size(0, 0)
        '
        'BTabbedGroup1
        '
        Me.BTabbedGroup1.Location = New System.Drawing.Point(0, 0)
        Me.BTabbedGroup1.Name = "BTabbedGroup1"
        Me.BTabbedGroup1.SelectedTabPage = Me.BLayoutControlGroup1
        Me.BTabbedGroup1.Size = New System.Drawing.Size(626, 127)
        Me.BTabbedGroup1.TabPages.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.BLayoutControlGroup1, Me.BLayoutControlGroup2})
        '
        'BLayoutControlGroup1
        '
        Me.BLayoutControlGroup1.AppearanceTabPage.HeaderActive.FontStyleDelta = CType(resources.GetObject("BLayoutControlGroup1.AppearanceTabPage.HeaderActive.FontStyleDelta"), System.Drawing.FontStyle)
        Me.BLayoutControlGroup1.AppearanceTabPage.HeaderActive.Options.UseFont = True
        Me.BLayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem2, Me.EmptySpaceItem14, Me.LayoutControlItem1, Me.EmptySpaceItem13, Me.LayoutControlItemNadZariad, Me.BLayoutControlItem1, Me.EmptySpaceItem12, Me.LayoutControlItem10, Me.LayoutControlItem19, Me.LayoutControlItem8, Me.EmptySpaceItem1})
        Me.BLayoutControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlGroup1.Name = "BLayoutControlGroup1"
        Me.BLayoutControlGroup1.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.BLayoutControlGroup1.Size = New System.Drawing.Size(602, 80)
        resources.ApplyResources(Me.BLayoutControlGroup1, "BLayoutControlGroup1")
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.BTextEditEvidencneCislo
        resources.ApplyResources(Me.LayoutControlItem2, "LayoutControlItem2")
        Me.LayoutControlItem2.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(173, 24)
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(63, 13)
        '
        'EmptySpaceItem14
        '
        Me.EmptySpaceItem14.AllowHotTrack = False
        Me.EmptySpaceItem14.Location = New System.Drawing.Point(173, 0)
        Me.EmptySpaceItem14.MaxSize = New System.Drawing.Size(10, 0)
        Me.EmptySpaceItem14.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem14.Name = "EmptySpaceItem14"
        Me.EmptySpaceItem14.Size = New System.Drawing.Size(10, 24)
        Me.EmptySpaceItem14.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem14.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.BLookUpEditXpcProdukt
        resources.ApplyResources(Me.LayoutControlItem1, "LayoutControlItem1")
        Me.LayoutControlItem1.Location = New System.Drawing.Point(183, 0)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(169, 24)
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(63, 13)
        '
        'EmptySpaceItem13
        '
        Me.EmptySpaceItem13.AllowHotTrack = False
        Me.EmptySpaceItem13.Location = New System.Drawing.Point(352, 0)
        Me.EmptySpaceItem13.MaxSize = New System.Drawing.Size(10, 0)
        Me.EmptySpaceItem13.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem13.Name = "EmptySpaceItem13"
        Me.EmptySpaceItem13.Size = New System.Drawing.Size(10, 80)
        Me.EmptySpaceItem13.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem13.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItemNadZariad
        '
        Me.LayoutControlItemNadZariad.Control = Me.BGridLookUpEditXnoNadZariad
        Me.LayoutControlItemNadZariad.Location = New System.Drawing.Point(362, 0)
        Me.LayoutControlItemNadZariad.Name = "LayoutControlItemNadZariad"
        Me.LayoutControlItemNadZariad.Size = New System.Drawing.Size(240, 24)
        resources.ApplyResources(Me.LayoutControlItemNadZariad, "LayoutControlItemNadZariad")
        Me.LayoutControlItemNadZariad.TextSize = New System.Drawing.Size(63, 13)
        '
        'BLayoutControlItem1
        '
        Me.BLayoutControlItem1.Control = Me.BLookUpEditXpcHS
        Me.BLayoutControlItem1.Location = New System.Drawing.Point(362, 24)
        Me.BLayoutControlItem1.Name = "BLayoutControlItem1"
        Me.BLayoutControlItem1.Size = New System.Drawing.Size(162, 24)
        resources.ApplyResources(Me.BLayoutControlItem1, "BLayoutControlItem1")
        Me.BLayoutControlItem1.TextSize = New System.Drawing.Size(63, 13)
        '
        'EmptySpaceItem12
        '
        Me.EmptySpaceItem12.AllowHotTrack = False
        Me.EmptySpaceItem12.Location = New System.Drawing.Point(524, 24)
        Me.EmptySpaceItem12.Name = "EmptySpaceItem12"
        Me.EmptySpaceItem12.Size = New System.Drawing.Size(78, 24)
        Me.EmptySpaceItem12.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem10
        '
        Me.LayoutControlItem10.Control = Me.BTextEditNazov
        resources.ApplyResources(Me.LayoutControlItem10, "LayoutControlItem10")
        Me.LayoutControlItem10.Location = New System.Drawing.Point(0, 24)
        Me.LayoutControlItem10.Name = "LayoutControlItem10"
        Me.LayoutControlItem10.Size = New System.Drawing.Size(352, 24)
        Me.LayoutControlItem10.TextSize = New System.Drawing.Size(63, 13)
        '
        'LayoutControlItem19
        '
        Me.LayoutControlItem19.Control = Me.BLookUpEditXnoUmiestnenie
        resources.ApplyResources(Me.LayoutControlItem19, "LayoutControlItem19")
        Me.LayoutControlItem19.Location = New System.Drawing.Point(0, 48)
        Me.LayoutControlItem19.Name = "LayoutControlItem19"
        Me.LayoutControlItem19.Size = New System.Drawing.Size(352, 32)
        Me.LayoutControlItem19.TextSize = New System.Drawing.Size(63, 13)
        '
        'LayoutControlItem8
        '
        Me.LayoutControlItem8.Control = Me.BSimpleButtonGenerujPU
        Me.LayoutControlItem8.Location = New System.Drawing.Point(362, 48)
        Me.LayoutControlItem8.MaxSize = New System.Drawing.Size(229, 32)
        Me.LayoutControlItem8.MinSize = New System.Drawing.Size(229, 32)
        Me.LayoutControlItem8.Name = "LayoutControlItem8"
        Me.LayoutControlItem8.Size = New System.Drawing.Size(229, 32)
        Me.LayoutControlItem8.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem8.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem8.TextVisible = False
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(591, 48)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(11, 32)
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'BLayoutControlGroup2
        '
        Me.BLayoutControlGroup2.AppearanceTabPage.HeaderActive.FontStyleDelta = CType(resources.GetObject("BLayoutControlGroup2.AppearanceTabPage.HeaderActive.FontStyleDelta"), System.Drawing.FontStyle)
        Me.BLayoutControlGroup2.AppearanceTabPage.HeaderActive.Options.UseFont = True
        Me.BLayoutControlGroup2.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlGroup2.Name = "BLayoutControlGroup2"
        Me.BLayoutControlGroup2.Size = New System.Drawing.Size(602, 80)
        resources.ApplyResources(Me.BLayoutControlGroup2, "BLayoutControlGroup2")
        '
        'RepositoryItemComboBoxVyber
        '
        resources.ApplyResources(Me.RepositoryItemComboBoxVyber, "RepositoryItemComboBoxVyber")
        Me.RepositoryItemComboBoxVyber.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("RepositoryItemComboBoxVyber.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.RepositoryItemComboBoxVyber.Items.AddRange(New Object() {resources.GetString("RepositoryItemComboBoxVyber.Items"), resources.GetString("RepositoryItemComboBoxVyber.Items1")})
        Me.RepositoryItemComboBoxVyber.Name = "RepositoryItemComboBoxVyber"
        '
        'EditCmmsZariadenie
        '
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.BLayoutControl1)
        Me.IconOptions.Icon = CType(resources.GetObject("EditCmmsZariadenie.IconOptions.Icon"), System.Drawing.Icon)
        Me.Name = "EditCmmsZariadenie"
        Me.Controls.SetChildIndex(Me.UcStyriEditTlacitka1, 0)
        Me.Controls.SetChildIndex(Me.BLayoutControl1, 0)
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.BGridLookUpEditPartner.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditXpcHS.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BGridLookUpEditXnoNadZariad.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditVPoruche.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BXtraTabControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BXtraTabControl1.ResumeLayout(False)
        CType(Me.BLookUpEditXnoSkupinaZariadeni.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditXnoUmiestnenie.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditTag1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditXpcVyrobcaZar.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditVyrobca.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BGridLookUpEditXnoPrevadzka.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditZarukaKoniec.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditZarukaKoniec.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditZarukaZaciatok.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditZarukaZaciatok.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditRokVyroby.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditXpcStav.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditXpcSposobVyradenia.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditXpcTechnik.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditXpcProdukt.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditXpcForma.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BGridLookUpEditXnoOrganizacia.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BGridLookUpEditXno1View, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditZaruka.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditSerioveCislo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpPriorita.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditCisloZmluvy.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditNazov.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditDatumVyradenia.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditDatumVyradenia.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditDatumNadobudnutia.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditDatumNadobudnutia.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditEvidencneCislo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditDatum2.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditDatum2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem25, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutSkupinaZariadeni, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutPriorita, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutForma, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutVyrobcaCiselnik, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutCisloZmluvy, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem22, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupPodrobnosti, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem16, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutZodpovedny, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem18, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem21, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem23, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem28, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTabbedGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemNadZariad, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem19, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlGroup2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemComboBoxVyber, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
