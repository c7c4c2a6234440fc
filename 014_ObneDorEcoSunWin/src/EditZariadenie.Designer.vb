Imports DevExpress.Utils


Partial Class EditZariadenie
    Inherits ObneDor.Fw.Win._frmEditDetail

    'Poznámka: nasledujúca procedúra je vyžadovaná v Návrhári Windows
    'Upraviť ju je možné použitím Návrhára Windows.  
    'Nepokúšajte sa upraviť v Editore kódu.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EditZariadenie))
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.BTextEditHmotnost = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEditMotor = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEditPneumatiky = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEditTypVerzia = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEditVykon = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEditObjem = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEditVolnyText1 = New ObneDor.Fw.Win.bTextEdit()
        Me.BCheckEditServis = New ObneDor.Fw.Win.bCheckEdit()
        Me.BLookUpEditKategoria2 = New ObneDor.Fw.Win.bLookUpEditXpc()
        Me.BGridLookUpEditXnoPartner = New ObneDor.Fw.Win.bGridLookUpEditXno()
        Me.GridView3 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.BSimpleButtonGenerujPS = New ObneDor.Fw.Win.bSimpleButton()
        Me.BGridLookUpEditXnoNadZariad = New ObneDor.Fw.Win.bGridLookUpEditXno()
        Me.GridView2 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.BCheckEditSledovatUdrzbu = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCheckEditVPoruche = New ObneDor.Fw.Win.bCheckEdit()
        Me.BXtraTabControl1 = New ObneDor.Fw.Win.bXtraTabControl()
        Me.BXtraTabPagePoznamka = New ObneDor.Fw.Win.bXtraTabPage()
        Me.BXtraTabPagePripady = New ObneDor.Fw.Win.bXtraTabPage()
        Me.BXtraTabPageUlohy = New ObneDor.Fw.Win.bXtraTabPage()
        Me.BXtraTabPageVykaz = New ObneDor.Fw.Win.bXtraTabPage()
        Me.BXtraTabPagePrilohy = New ObneDor.Fw.Win.bXtraTabPage()
        Me.BXtraTabPagePlanServisu = New ObneDor.Fw.Win.bXtraTabPage()
        Me.BXtraTabPageMaterial = New ObneDor.Fw.Win.bXtraTabPage()
        Me.BXtraTabPagePocitadla = New ObneDor.Fw.Win.bXtraTabPage()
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
        Me.BLookUpEditXpcTechnikCmms = New ObneDor.Fw.Win.bLookUpEditXpc()
        Me.BDateEditDatum2 = New ObneDor.Fw.Win.bDateEdit()
        Me.BCheckEditXeroxImport = New ObneDor.Fw.Win.bCheckEdit()
        Me.BLookUpEditXpcHS = New ObneDor.Fw.Win.bLookUpEditXpc()
        Me.LayoutControlItem25 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemPartner = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemKat2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.lciVolnyText1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.lciObjem = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.lciVykon = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.lciTypVerzia = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem20 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.BLayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem3 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem4 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.GroupZariadenie = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem6 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemNadZariad = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem22 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem17 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem1 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.BLayoutControlItemHS = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem15 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem10 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem13 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.GroupPodrobnosti = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem5 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemForma = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem16 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem14 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem3 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem7 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem12 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem11 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem9 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem18 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem21 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem23 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem24 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.lciUmiestnenie = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem8 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem4 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.layTechnikCmms = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem6 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutControlItem27 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem28 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem2 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.EmptySpaceItem3 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.layXeroxImport = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.RepositoryItemComboBoxVyber = New DevExpress.XtraEditors.Repository.RepositoryItemComboBox()
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.BTextEditHmotnost.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditMotor.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditPneumatiky.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditTypVerzia.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditVykon.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditObjem.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditVolnyText1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditServis.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditKategoria2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BGridLookUpEditXnoPartner.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BGridLookUpEditXnoNadZariad.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditSledovatUdrzbu.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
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
        CType(Me.BDateEditZarukaKoniec.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditZarukaKoniec.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditZarukaZaciatok.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditZarukaZaciatok.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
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
        CType(Me.BDateEditDatumVyradenia.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditDatumVyradenia.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditDatumNadobudnutia.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditDatumNadobudnutia.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditEvidencneCislo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditXpcTechnikCmms.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditDatum2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditDatum2.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditXeroxImport.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditXpcHS.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem25, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemPartner, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemKat2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciVolnyText1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciObjem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciVykon, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciTypVerzia, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem20, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupZariadenie, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemNadZariad, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem22, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem17, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemHS, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupPodrobnosti, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemForma, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem16, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem18, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem21, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem23, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem24, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciUmiestnenie, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layTechnikCmms, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem27, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem28, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layXeroxImport, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.BLayoutControl1.Controls.Add(Me.BTextEditHmotnost)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditMotor)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditPneumatiky)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditTypVerzia)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditVykon)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditObjem)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditVolnyText1)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditServis)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditKategoria2)
        Me.BLayoutControl1.Controls.Add(Me.BGridLookUpEditXnoPartner)
        Me.BLayoutControl1.Controls.Add(Me.BSimpleButtonGenerujPS)
        Me.BLayoutControl1.Controls.Add(Me.BGridLookUpEditXnoNadZariad)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditSledovatUdrzbu)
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
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditXpcTechnikCmms)
        Me.BLayoutControl1.Controls.Add(Me.BDateEditDatum2)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditXeroxImport)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditXpcHS)
        resources.ApplyResources(Me.BLayoutControl1, "BLayoutControl1")
        Me.BLayoutControl1.HiddenItems.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem25, Me.LayoutControlItemPartner, Me.LayoutControlItemKat2, Me.lciVolnyText1, Me.lciObjem, Me.lciVykon, Me.lciTypVerzia, Me.LayoutControlItem20, Me.BLayoutControlItem2, Me.BLayoutControlItem3, Me.BLayoutControlItem4})
        Me.BLayoutControl1.LayoutVersion = "3"
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(823, 178, 548, 444)
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.OptionsView.UseSkinIndents = False
        Me.BLayoutControl1.Root = Me.LayoutControlGroup1
        Me.BLayoutControl1.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
        '
        'BTextEditHmotnost
        '
        Me.BTextEditHmotnost.EnterIndex = 0
        Me.BTextEditHmotnost.EnterStop = False
        Me.BTextEditHmotnost.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditHmotnost, "BTextEditHmotnost")
        Me.BTextEditHmotnost.MenuManager = Me.BarManagerEdit
        Me.BTextEditHmotnost.Name = "BTextEditHmotnost"
        Me.BTextEditHmotnost.NoUpAndDown = True
        Me.BTextEditHmotnost.ReadOnlyKeepNormalColors = True
        Me.BTextEditHmotnost.StyleController = Me.BLayoutControl1
        '
        'BTextEditMotor
        '
        Me.BTextEditMotor.EnterIndex = 0
        Me.BTextEditMotor.EnterStop = False
        Me.BTextEditMotor.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditMotor, "BTextEditMotor")
        Me.BTextEditMotor.MenuManager = Me.BarManagerEdit
        Me.BTextEditMotor.Name = "BTextEditMotor"
        Me.BTextEditMotor.NoUpAndDown = True
        Me.BTextEditMotor.ReadOnlyKeepNormalColors = True
        Me.BTextEditMotor.StyleController = Me.BLayoutControl1
        '
        'BTextEditPneumatiky
        '
        Me.BTextEditPneumatiky.EnterIndex = 0
        Me.BTextEditPneumatiky.EnterStop = False
        Me.BTextEditPneumatiky.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditPneumatiky, "BTextEditPneumatiky")
        Me.BTextEditPneumatiky.MenuManager = Me.BarManagerEdit
        Me.BTextEditPneumatiky.Name = "BTextEditPneumatiky"
        Me.BTextEditPneumatiky.NoUpAndDown = True
        Me.BTextEditPneumatiky.ReadOnlyKeepNormalColors = True
        Me.BTextEditPneumatiky.StyleController = Me.BLayoutControl1
        '
        'BTextEditTypVerzia
        '
        Me.BTextEditTypVerzia.EnterIndex = 0
        Me.BTextEditTypVerzia.EnterStop = False
        Me.BTextEditTypVerzia.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditTypVerzia, "BTextEditTypVerzia")
        Me.BTextEditTypVerzia.MenuManager = Me.BarManagerEdit
        Me.BTextEditTypVerzia.Name = "BTextEditTypVerzia"
        Me.BTextEditTypVerzia.NoUpAndDown = True
        Me.BTextEditTypVerzia.ReadOnlyKeepNormalColors = True
        Me.BTextEditTypVerzia.StyleController = Me.BLayoutControl1
        '
        'BTextEditVykon
        '
        Me.BTextEditVykon.EnterIndex = 0
        Me.BTextEditVykon.EnterStop = False
        Me.BTextEditVykon.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditVykon, "BTextEditVykon")
        Me.BTextEditVykon.MenuManager = Me.BarManagerEdit
        Me.BTextEditVykon.Name = "BTextEditVykon"
        Me.BTextEditVykon.NoUpAndDown = True
        Me.BTextEditVykon.ReadOnlyKeepNormalColors = True
        Me.BTextEditVykon.StyleController = Me.BLayoutControl1
        '
        'BTextEditObjem
        '
        Me.BTextEditObjem.EnterIndex = 0
        Me.BTextEditObjem.EnterStop = False
        Me.BTextEditObjem.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditObjem, "BTextEditObjem")
        Me.BTextEditObjem.MenuManager = Me.BarManagerEdit
        Me.BTextEditObjem.Name = "BTextEditObjem"
        Me.BTextEditObjem.NoUpAndDown = True
        Me.BTextEditObjem.ReadOnlyKeepNormalColors = True
        Me.BTextEditObjem.StyleController = Me.BLayoutControl1
        '
        'BTextEditVolnyText1
        '
        Me.BTextEditVolnyText1.EnterIndex = 0
        Me.BTextEditVolnyText1.EnterStop = False
        Me.BTextEditVolnyText1.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditVolnyText1, "BTextEditVolnyText1")
        Me.BTextEditVolnyText1.MenuManager = Me.BarManagerEdit
        Me.BTextEditVolnyText1.Name = "BTextEditVolnyText1"
        Me.BTextEditVolnyText1.NoUpAndDown = True
        Me.BTextEditVolnyText1.ReadOnlyKeepNormalColors = True
        Me.BTextEditVolnyText1.StyleController = Me.BLayoutControl1
        '
        'BCheckEditServis
        '
        Me.BCheckEditServis.EnterIndex = 0
        Me.BCheckEditServis.EnterStop = False
        Me.BCheckEditServis.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditServis, "BCheckEditServis")
        Me.BCheckEditServis.MenuManager = Me.BarManagerEdit
        Me.BCheckEditServis.Name = "BCheckEditServis"
        Me.BCheckEditServis.Properties.Caption = resources.GetString("BCheckEditServis.Properties.Caption")
        Me.BCheckEditServis.StyleController = Me.BLayoutControl1
        '
        'BLookUpEditKategoria2
        '
        Me.BLookUpEditKategoria2.DajLenPrezeranie = False
        Me.BLookUpEditKategoria2.EditValueObject = Nothing
        Me.BLookUpEditKategoria2.EnterIndex = 0
        Me.BLookUpEditKategoria2.EnterStop = False
        Me.BLookUpEditKategoria2.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpEditKategoria2, "BLookUpEditKategoria2")
        Me.BLookUpEditKategoria2.MenuManager = Me.BarManagerEdit
        Me.BLookUpEditKategoria2.Name = "BLookUpEditKategoria2"
        Me.BLookUpEditKategoria2.NoCriteriaAutoHodnota = False
        Me.BLookUpEditKategoria2.NoUpAndDown = True
        Me.BLookUpEditKategoria2.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditKategoria2.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditKategoria2.Properties.NullText = resources.GetString("BLookUpEditKategoria2.Properties.NullText")
        Me.BLookUpEditKategoria2.StyleController = Me.BLayoutControl1
        Me.BLookUpEditKategoria2.VypniTriBodkyTlacitka = False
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
        Me.BGridLookUpEditXnoPartner.HodnotaAutomatickyPamatat = True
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
        Me.BGridLookUpEditXnoPartner.Properties.PopupView = Me.GridView3
        Me.BGridLookUpEditXnoPartner.StyleController = Me.BLayoutControl1
        Me.BGridLookUpEditXnoPartner.VypniEditTlacitka = False
        Me.BGridLookUpEditXnoPartner.VypniTriBodkyTlacitka = False
        Me.BGridLookUpEditXnoPartner.ZapniPictureButtons = False
        '
        'GridView3
        '
        Me.GridView3.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.GridView3.Name = "GridView3"
        Me.GridView3.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridView3.OptionsView.ShowGroupPanel = False
        '
        'BSimpleButtonGenerujPS
        '
        Me.BSimpleButtonGenerujPS.EnterIndex = 0
        Me.BSimpleButtonGenerujPS.EnterMoveNextControl = False
        Me.BSimpleButtonGenerujPS.EnterStop = False
        Me.BSimpleButtonGenerujPS.ImageOptions.Image = My.Resources.Resources.Execute
        resources.ApplyResources(Me.BSimpleButtonGenerujPS, "BSimpleButtonGenerujPS")
        Me.BSimpleButtonGenerujPS.Name = "BSimpleButtonGenerujPS"
        Me.BSimpleButtonGenerujPS.PaintDisabledAsEnabled = False
        Me.BSimpleButtonGenerujPS.StyleController = Me.BLayoutControl1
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
        'BCheckEditSledovatUdrzbu
        '
        Me.BCheckEditSledovatUdrzbu.EnterIndex = 0
        Me.BCheckEditSledovatUdrzbu.EnterStop = False
        Me.BCheckEditSledovatUdrzbu.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditSledovatUdrzbu, "BCheckEditSledovatUdrzbu")
        Me.BCheckEditSledovatUdrzbu.MenuManager = Me.BarManagerEdit
        Me.BCheckEditSledovatUdrzbu.Name = "BCheckEditSledovatUdrzbu"
        Me.BCheckEditSledovatUdrzbu.Properties.Caption = resources.GetString("BCheckEditSledovatUdrzbu.Properties.Caption")
        Me.BCheckEditSledovatUdrzbu.StyleController = Me.BLayoutControl1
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
        Me.BXtraTabControl1.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.BXtraTabPagePoznamka, Me.BXtraTabPagePripady, Me.BXtraTabPageUlohy, Me.BXtraTabPageVykaz, Me.BXtraTabPagePrilohy, Me.BXtraTabPagePlanServisu, Me.BXtraTabPageMaterial, Me.BXtraTabPagePocitadla})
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
        'BXtraTabPagePripady
        '
        Me.BXtraTabPagePripady.ImageOptions.Image = My.Resources.Resources.ProjektOP
        Me.BXtraTabPagePripady.Name = "BXtraTabPagePripady"
        Me.BXtraTabPagePripady.PageVisibleByUser = True
        Me.BXtraTabPagePripady.PageVisibleOnFirstStart = True
        Me.BXtraTabPagePripady.RefreshPanelDataOnDeactivate = False
        resources.ApplyResources(Me.BXtraTabPagePripady, "BXtraTabPagePripady")
        Me.BXtraTabPagePripady.Visibility = True
        '
        'BXtraTabPageUlohy
        '
        Me.BXtraTabPageUlohy.ImageOptions.Image = My.Resources.Resources.BO_Task
        Me.BXtraTabPageUlohy.Name = "BXtraTabPageUlohy"
        Me.BXtraTabPageUlohy.PageVisibleByUser = True
        Me.BXtraTabPageUlohy.PageVisibleOnFirstStart = True
        Me.BXtraTabPageUlohy.RefreshPanelDataOnDeactivate = False
        resources.ApplyResources(Me.BXtraTabPageUlohy, "BXtraTabPageUlohy")
        Me.BXtraTabPageUlohy.Visibility = True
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
        'BXtraTabPagePlanServisu
        '
        Me.BXtraTabPagePlanServisu.Name = "BXtraTabPagePlanServisu"
        Me.BXtraTabPagePlanServisu.PageVisibleByUser = True
        Me.BXtraTabPagePlanServisu.PageVisibleOnFirstStart = True
        Me.BXtraTabPagePlanServisu.RefreshPanelDataOnDeactivate = False
        resources.ApplyResources(Me.BXtraTabPagePlanServisu, "BXtraTabPagePlanServisu")
        Me.BXtraTabPagePlanServisu.Visibility = True
        '
        'BXtraTabPageMaterial
        '
        Me.BXtraTabPageMaterial.Name = "BXtraTabPageMaterial"
        Me.BXtraTabPageMaterial.PageVisibleByUser = True
        Me.BXtraTabPageMaterial.PageVisibleOnFirstStart = False
        Me.BXtraTabPageMaterial.RefreshPanelDataOnDeactivate = False
        resources.ApplyResources(Me.BXtraTabPageMaterial, "BXtraTabPageMaterial")
        Me.BXtraTabPageMaterial.Visibility = True
        '
        'BXtraTabPagePocitadla
        '
        Me.BXtraTabPagePocitadla.Name = "BXtraTabPagePocitadla"
        Me.BXtraTabPagePocitadla.PageVisibleByUser = True
        Me.BXtraTabPagePocitadla.PageVisibleOnFirstStart = True
        Me.BXtraTabPagePocitadla.RefreshPanelDataOnDeactivate = False
        resources.ApplyResources(Me.BXtraTabPagePocitadla, "BXtraTabPagePocitadla")
        Me.BXtraTabPagePocitadla.Visibility = True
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
        Me.BLookUpEditXnoUmiestnenie.VypniNovy = False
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
        'BLookUpEditXpcTechnikCmms
        '
        Me.BLookUpEditXpcTechnikCmms.DajLenPrezeranie = False
        Me.BLookUpEditXpcTechnikCmms.EditValueObject = Nothing
        Me.BLookUpEditXpcTechnikCmms.EnterIndex = 0
        Me.BLookUpEditXpcTechnikCmms.EnterMoveNextControl = True
        Me.BLookUpEditXpcTechnikCmms.EnterStop = False
        Me.BLookUpEditXpcTechnikCmms.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpEditXpcTechnikCmms, "BLookUpEditXpcTechnikCmms")
        Me.BLookUpEditXpcTechnikCmms.Name = "BLookUpEditXpcTechnikCmms"
        Me.BLookUpEditXpcTechnikCmms.NoCriteriaAutoHodnota = False
        Me.BLookUpEditXpcTechnikCmms.NoUpAndDown = True
        Me.BLookUpEditXpcTechnikCmms.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpEditXpcTechnikCmms.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BLookUpEditXpcTechnikCmms.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpEditXpcTechnikCmms.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditXpcTechnikCmms.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditXpcTechnikCmms.Properties.NullText = resources.GetString("BLookUpEditXpcTechnikCmms.Properties.NullText")
        Me.BLookUpEditXpcTechnikCmms.StyleController = Me.BLayoutControl1
        Me.BLookUpEditXpcTechnikCmms.VypniTriBodkyTlacitka = False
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
        'BCheckEditXeroxImport
        '
        Me.BCheckEditXeroxImport.EnterIndex = 0
        Me.BCheckEditXeroxImport.EnterStop = False
        Me.BCheckEditXeroxImport.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditXeroxImport, "BCheckEditXeroxImport")
        Me.BCheckEditXeroxImport.Name = "BCheckEditXeroxImport"
        Me.BCheckEditXeroxImport.Properties.Caption = resources.GetString("BCheckEditXeroxImport.Properties.Caption")
        Me.BCheckEditXeroxImport.StyleController = Me.BLayoutControl1
        '
        'BLookUpEditXpcHS
        '
        Me.BLookUpEditXpcHS.DajLenPrezeranie = False
        Me.BLookUpEditXpcHS.EditValueObject = Nothing
        Me.BLookUpEditXpcHS.EnterIndex = 0
        Me.BLookUpEditXpcHS.EnterMoveNextControl = True
        Me.BLookUpEditXpcHS.EnterStop = False
        Me.BLookUpEditXpcHS.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpEditXpcHS, "BLookUpEditXpcHS")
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
        'LayoutControlItem25
        '
        Me.LayoutControlItem25.Control = Me.BTextEditTag1
        resources.ApplyResources(Me.LayoutControlItem25, "LayoutControlItem25")
        Me.LayoutControlItem25.Location = New System.Drawing.Point(0, 150)
        Me.LayoutControlItem25.Name = "LayoutControlItem25"
        Me.LayoutControlItem25.Size = New System.Drawing.Size(313, 30)
        Me.LayoutControlItem25.TextSize = New System.Drawing.Size(69, 13)
        '
        'LayoutControlItemPartner
        '
        Me.LayoutControlItemPartner.Control = Me.BGridLookUpEditXnoPartner
        Me.LayoutControlItemPartner.Location = New System.Drawing.Point(0, 30)
        Me.LayoutControlItemPartner.Name = "LayoutControlItemPartner"
        Me.LayoutControlItemPartner.Size = New System.Drawing.Size(313, 30)
        resources.ApplyResources(Me.LayoutControlItemPartner, "LayoutControlItemPartner")
        Me.LayoutControlItemPartner.TextSize = New System.Drawing.Size(116, 13)
        '
        'LayoutControlItemKat2
        '
        Me.LayoutControlItemKat2.Control = Me.BLookUpEditKategoria2
        Me.LayoutControlItemKat2.Location = New System.Drawing.Point(181, 122)
        Me.LayoutControlItemKat2.Name = "LayoutControlItemKat2"
        Me.LayoutControlItemKat2.Size = New System.Drawing.Size(218, 30)
        resources.ApplyResources(Me.LayoutControlItemKat2, "LayoutControlItemKat2")
        Me.LayoutControlItemKat2.TextSize = New System.Drawing.Size(50, 20)
        '
        'lciVolnyText1
        '
        Me.lciVolnyText1.Control = Me.BTextEditVolnyText1
        Me.lciVolnyText1.Location = New System.Drawing.Point(0, 150)
        Me.lciVolnyText1.Name = "lciVolnyText1"
        Me.lciVolnyText1.Size = New System.Drawing.Size(607, 30)
        resources.ApplyResources(Me.lciVolnyText1, "lciVolnyText1")
        Me.lciVolnyText1.TextSize = New System.Drawing.Size(50, 20)
        '
        'lciObjem
        '
        Me.lciObjem.Control = Me.BTextEditObjem
        Me.lciObjem.Location = New System.Drawing.Point(0, 150)
        Me.lciObjem.Name = "lciObjem"
        Me.lciObjem.Size = New System.Drawing.Size(303, 30)
        resources.ApplyResources(Me.lciObjem, "lciObjem")
        Me.lciObjem.TextSize = New System.Drawing.Size(50, 20)
        '
        'lciVykon
        '
        Me.lciVykon.Control = Me.BTextEditVykon
        Me.lciVykon.Location = New System.Drawing.Point(0, 150)
        Me.lciVykon.Name = "lciVykon"
        Me.lciVykon.Size = New System.Drawing.Size(455, 30)
        resources.ApplyResources(Me.lciVykon, "lciVykon")
        Me.lciVykon.TextSize = New System.Drawing.Size(50, 20)
        '
        'lciTypVerzia
        '
        Me.lciTypVerzia.Control = Me.BTextEditTypVerzia
        Me.lciTypVerzia.Location = New System.Drawing.Point(0, 150)
        Me.lciTypVerzia.Name = "lciTypVerzia"
        Me.lciTypVerzia.Size = New System.Drawing.Size(607, 30)
        resources.ApplyResources(Me.lciTypVerzia, "lciTypVerzia")
        Me.lciTypVerzia.TextSize = New System.Drawing.Size(50, 20)
        '
        'LayoutControlItem20
        '
        Me.LayoutControlItem20.Control = Me.BDateEditDatum2
        resources.ApplyResources(Me.LayoutControlItem20, "LayoutControlItem20")
        Me.LayoutControlItem20.Location = New System.Drawing.Point(303, 24)
        Me.LayoutControlItem20.Name = "LayoutControlItem20"
        Me.LayoutControlItem20.Size = New System.Drawing.Size(134, 30)
        Me.LayoutControlItem20.TextSize = New System.Drawing.Size(50, 20)
        '
        'BLayoutControlItem2
        '
        Me.BLayoutControlItem2.Control = Me.BTextEditPneumatiky
        Me.BLayoutControlItem2.Location = New System.Drawing.Point(0, 150)
        Me.BLayoutControlItem2.Name = "BLayoutControlItem2"
        Me.BLayoutControlItem2.Size = New System.Drawing.Size(607, 30)
        resources.ApplyResources(Me.BLayoutControlItem2, "BLayoutControlItem2")
        Me.BLayoutControlItem2.TextSize = New System.Drawing.Size(50, 20)
        '
        'BLayoutControlItem3
        '
        Me.BLayoutControlItem3.Control = Me.BTextEditMotor
        Me.BLayoutControlItem3.Location = New System.Drawing.Point(0, 372)
        Me.BLayoutControlItem3.Name = "BLayoutControlItem3"
        Me.BLayoutControlItem3.Size = New System.Drawing.Size(633, 30)
        resources.ApplyResources(Me.BLayoutControlItem3, "BLayoutControlItem3")
        Me.BLayoutControlItem3.TextSize = New System.Drawing.Size(50, 20)
        '
        'BLayoutControlItem4
        '
        Me.BLayoutControlItem4.Control = Me.BTextEditHmotnost
        Me.BLayoutControlItem4.Location = New System.Drawing.Point(0, 372)
        Me.BLayoutControlItem4.Name = "BLayoutControlItem4"
        Me.BLayoutControlItem4.Size = New System.Drawing.Size(633, 30)
        resources.ApplyResources(Me.BLayoutControlItem4, "BLayoutControlItem4")
        Me.BLayoutControlItem4.TextSize = New System.Drawing.Size(50, 20)
        '
        'LayoutControlGroup1
        '
        resources.ApplyResources(Me.LayoutControlGroup1, "LayoutControlGroup1")
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem2, Me.GroupZariadenie, Me.LayoutControlItem15, Me.LayoutControlItem10, Me.LayoutControlItem13, Me.LayoutControlItem1, Me.GroupPodrobnosti, Me.LayoutControlItem27, Me.LayoutControlItem28, Me.EmptySpaceItem2, Me.EmptySpaceItem3, Me.layXeroxImport})
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(635, 562)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.BTextEditEvidencneCislo
        resources.ApplyResources(Me.LayoutControlItem2, "LayoutControlItem2")
        Me.LayoutControlItem2.Location = New System.Drawing.Point(15, 101)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItem2.Size = New System.Drawing.Size(174, 24)
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(69, 13)
        '
        'GroupZariadenie
        '
        Me.GroupZariadenie.AppearanceGroup.Font = CType(resources.GetObject("GroupZariadenie.AppearanceGroup.Font"), System.Drawing.Font)
        Me.GroupZariadenie.AppearanceGroup.Options.UseFont = True
        Me.GroupZariadenie.CaptionImageOptions.Image = CType(resources.GetObject("GroupZariadenie.CaptionImageOptions.Image"), System.Drawing.Image)
        resources.ApplyResources(Me.GroupZariadenie, "GroupZariadenie")
        Me.GroupZariadenie.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem6, Me.LayoutControlItemNadZariad, Me.LayoutControlItem22, Me.LayoutControlItem17, Me.EmptySpaceItem1, Me.BLayoutControlItemHS})
        Me.GroupZariadenie.Location = New System.Drawing.Point(0, 0)
        Me.GroupZariadenie.Name = "GroupZariadenie"
        Me.GroupZariadenie.OptionsItemText.TextToControlDistance = 5
        Me.GroupZariadenie.Padding = New DevExpress.XtraLayout.Utils.Padding(10, 10, 10, 10)
        Me.GroupZariadenie.Size = New System.Drawing.Size(633, 101)
        '
        'LayoutControlItem6
        '
        Me.LayoutControlItem6.Control = Me.BGridLookUpEditXnoOrganizacia
        resources.ApplyResources(Me.LayoutControlItem6, "LayoutControlItem6")
        Me.LayoutControlItem6.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem6.Name = "LayoutControlItem6"
        Me.LayoutControlItem6.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItem6.Size = New System.Drawing.Size(303, 24)
        Me.LayoutControlItem6.TextSize = New System.Drawing.Size(69, 13)
        '
        'LayoutControlItemNadZariad
        '
        Me.LayoutControlItemNadZariad.Control = Me.BGridLookUpEditXnoNadZariad
        Me.LayoutControlItemNadZariad.Location = New System.Drawing.Point(303, 0)
        Me.LayoutControlItemNadZariad.Name = "LayoutControlItemNadZariad"
        Me.LayoutControlItemNadZariad.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItemNadZariad.Size = New System.Drawing.Size(304, 24)
        resources.ApplyResources(Me.LayoutControlItemNadZariad, "LayoutControlItemNadZariad")
        Me.LayoutControlItemNadZariad.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItemNadZariad.TextSize = New System.Drawing.Size(105, 13)
        Me.LayoutControlItemNadZariad.TextToControlDistance = 5
        '
        'LayoutControlItem22
        '
        Me.LayoutControlItem22.Control = Me.BGridLookUpEditXnoPrevadzka
        resources.ApplyResources(Me.LayoutControlItem22, "LayoutControlItem22")
        Me.LayoutControlItem22.Location = New System.Drawing.Point(0, 24)
        Me.LayoutControlItem22.Name = "LayoutControlItem22"
        Me.LayoutControlItem22.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItem22.Size = New System.Drawing.Size(303, 30)
        Me.LayoutControlItem22.TextSize = New System.Drawing.Size(69, 13)
        '
        'LayoutControlItem17
        '
        Me.LayoutControlItem17.Control = Me.BSimpleButtonGenerujPS
        Me.LayoutControlItem17.Location = New System.Drawing.Point(473, 24)
        Me.LayoutControlItem17.Name = "LayoutControlItem17"
        Me.LayoutControlItem17.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItem17.Size = New System.Drawing.Size(134, 30)
        Me.LayoutControlItem17.TextVisible = False
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(437, 24)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(36, 30)
        '
        'BLayoutControlItemHS
        '
        Me.BLayoutControlItemHS.Control = Me.BLookUpEditXpcHS
        resources.ApplyResources(Me.BLayoutControlItemHS, "BLayoutControlItemHS")
        Me.BLayoutControlItemHS.Location = New System.Drawing.Point(303, 24)
        Me.BLayoutControlItemHS.Name = "BLayoutControlItemHS"
        Me.BLayoutControlItemHS.Size = New System.Drawing.Size(134, 30)
        Me.BLayoutControlItemHS.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.BLayoutControlItemHS.TextSize = New System.Drawing.Size(13, 13)
        Me.BLayoutControlItemHS.TextToControlDistance = 5
        '
        'LayoutControlItem15
        '
        Me.LayoutControlItem15.Control = Me.BTextEditSerioveCislo
        resources.ApplyResources(Me.LayoutControlItem15, "LayoutControlItem15")
        Me.LayoutControlItem15.Location = New System.Drawing.Point(401, 125)
        Me.LayoutControlItem15.Name = "LayoutControlItem15"
        Me.LayoutControlItem15.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItem15.Size = New System.Drawing.Size(220, 24)
        Me.LayoutControlItem15.TextSize = New System.Drawing.Size(69, 13)
        '
        'LayoutControlItem10
        '
        Me.LayoutControlItem10.Control = Me.BTextEditNazov
        resources.ApplyResources(Me.LayoutControlItem10, "LayoutControlItem10")
        Me.LayoutControlItem10.Location = New System.Drawing.Point(15, 125)
        Me.LayoutControlItem10.Name = "LayoutControlItem10"
        Me.LayoutControlItem10.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItem10.Size = New System.Drawing.Size(386, 24)
        Me.LayoutControlItem10.TextSize = New System.Drawing.Size(69, 13)
        '
        'LayoutControlItem13
        '
        Me.LayoutControlItem13.Control = Me.BTextEditCisloZmluvy
        resources.ApplyResources(Me.LayoutControlItem13, "LayoutControlItem13")
        Me.LayoutControlItem13.Location = New System.Drawing.Point(401, 101)
        Me.LayoutControlItem13.Name = "LayoutControlItem13"
        Me.LayoutControlItem13.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItem13.Size = New System.Drawing.Size(220, 24)
        Me.LayoutControlItem13.TextSize = New System.Drawing.Size(69, 13)
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.BLookUpEditXpcProdukt
        resources.ApplyResources(Me.LayoutControlItem1, "LayoutControlItem1")
        Me.LayoutControlItem1.Location = New System.Drawing.Point(189, 101)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItem1.Size = New System.Drawing.Size(212, 24)
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(69, 13)
        '
        'GroupPodrobnosti
        '
        Me.GroupPodrobnosti.AppearanceGroup.FontStyleDelta = CType(resources.GetObject("GroupPodrobnosti.AppearanceGroup.FontStyleDelta"), System.Drawing.FontStyle)
        Me.GroupPodrobnosti.AppearanceGroup.Options.UseFont = True
        resources.ApplyResources(Me.GroupPodrobnosti, "GroupPodrobnosti")
        Me.GroupPodrobnosti.ExpandButtonVisible = True
        Me.GroupPodrobnosti.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem5, Me.LayoutControlItemForma, Me.LayoutControlItem16, Me.LayoutControlItem14, Me.LayoutControlItem3, Me.LayoutControlItem7, Me.LayoutControlItem12, Me.LayoutControlItem11, Me.LayoutControlItem9, Me.LayoutControlItem18, Me.LayoutControlItem21, Me.LayoutControlItem23, Me.LayoutControlItem24, Me.lciUmiestnenie, Me.LayoutControlItem8, Me.LayoutControlItem4, Me.BLayoutControlItem1, Me.layTechnikCmms, Me.EmptySpaceItem6})
        Me.GroupPodrobnosti.Location = New System.Drawing.Point(0, 179)
        Me.GroupPodrobnosti.Name = "GroupPodrobnosti"
        Me.GroupPodrobnosti.OptionsItemText.TextToControlDistance = 5
        Me.GroupPodrobnosti.Padding = New DevExpress.XtraLayout.Utils.Padding(10, 10, 10, 10)
        Me.GroupPodrobnosti.Size = New System.Drawing.Size(633, 197)
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.Control = Me.BDateEditDatumNadobudnutia
        resources.ApplyResources(Me.LayoutControlItem5, "LayoutControlItem5")
        Me.LayoutControlItem5.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem5.Name = "LayoutControlItem5"
        Me.LayoutControlItem5.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItem5.Size = New System.Drawing.Size(175, 24)
        Me.LayoutControlItem5.TextSize = New System.Drawing.Size(69, 13)
        '
        'LayoutControlItemForma
        '
        Me.LayoutControlItemForma.Control = Me.BLookUpEditXpcForma
        resources.ApplyResources(Me.LayoutControlItemForma, "LayoutControlItemForma")
        Me.LayoutControlItemForma.Location = New System.Drawing.Point(175, 0)
        Me.LayoutControlItemForma.Name = "LayoutControlItemForma"
        Me.LayoutControlItemForma.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItemForma.Size = New System.Drawing.Size(222, 24)
        Me.LayoutControlItemForma.TextSize = New System.Drawing.Size(69, 13)
        '
        'LayoutControlItem16
        '
        Me.LayoutControlItem16.Control = Me.BLookUpEditXpcStav
        resources.ApplyResources(Me.LayoutControlItem16, "LayoutControlItem16")
        Me.LayoutControlItem16.Location = New System.Drawing.Point(397, 0)
        Me.LayoutControlItem16.Name = "LayoutControlItem16"
        Me.LayoutControlItem16.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItem16.Size = New System.Drawing.Size(210, 24)
        Me.LayoutControlItem16.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItem16.TextSize = New System.Drawing.Size(22, 13)
        Me.LayoutControlItem16.TextToControlDistance = 5
        '
        'LayoutControlItem14
        '
        Me.LayoutControlItem14.Control = Me.BLookUpPriorita
        resources.ApplyResources(Me.LayoutControlItem14, "LayoutControlItem14")
        Me.LayoutControlItem14.Location = New System.Drawing.Point(0, 24)
        Me.LayoutControlItem14.Name = "LayoutControlItem14"
        Me.LayoutControlItem14.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItem14.Size = New System.Drawing.Size(175, 24)
        Me.LayoutControlItem14.TextSize = New System.Drawing.Size(69, 13)
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.BLookUpEditXpcTechnik
        resources.ApplyResources(Me.LayoutControlItem3, "LayoutControlItem3")
        Me.LayoutControlItem3.Location = New System.Drawing.Point(175, 24)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItem3.Size = New System.Drawing.Size(222, 24)
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(69, 13)
        '
        'LayoutControlItem7
        '
        Me.LayoutControlItem7.Control = Me.BDateEditDatumVyradenia
        resources.ApplyResources(Me.LayoutControlItem7, "LayoutControlItem7")
        Me.LayoutControlItem7.Location = New System.Drawing.Point(0, 48)
        Me.LayoutControlItem7.Name = "LayoutControlItem7"
        Me.LayoutControlItem7.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItem7.Size = New System.Drawing.Size(175, 24)
        Me.LayoutControlItem7.TextSize = New System.Drawing.Size(69, 13)
        '
        'LayoutControlItem12
        '
        Me.LayoutControlItem12.Control = Me.BLookUpEditXpcSposobVyradenia
        resources.ApplyResources(Me.LayoutControlItem12, "LayoutControlItem12")
        Me.LayoutControlItem12.Location = New System.Drawing.Point(175, 48)
        Me.LayoutControlItem12.Name = "LayoutControlItem12"
        Me.LayoutControlItem12.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItem12.Size = New System.Drawing.Size(222, 24)
        Me.LayoutControlItem12.TextSize = New System.Drawing.Size(69, 13)
        '
        'LayoutControlItem11
        '
        Me.LayoutControlItem11.Control = Me.BCalcEditRokVyroby
        resources.ApplyResources(Me.LayoutControlItem11, "LayoutControlItem11")
        Me.LayoutControlItem11.Location = New System.Drawing.Point(397, 48)
        Me.LayoutControlItem11.Name = "LayoutControlItem11"
        Me.LayoutControlItem11.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItem11.Size = New System.Drawing.Size(210, 24)
        Me.LayoutControlItem11.TextSize = New System.Drawing.Size(69, 13)
        '
        'LayoutControlItem9
        '
        Me.LayoutControlItem9.Control = Me.BCalcEditZaruka
        resources.ApplyResources(Me.LayoutControlItem9, "LayoutControlItem9")
        Me.LayoutControlItem9.Location = New System.Drawing.Point(0, 72)
        Me.LayoutControlItem9.Name = "LayoutControlItem9"
        Me.LayoutControlItem9.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItem9.Size = New System.Drawing.Size(175, 24)
        Me.LayoutControlItem9.TextSize = New System.Drawing.Size(69, 13)
        '
        'LayoutControlItem18
        '
        Me.LayoutControlItem18.Control = Me.BDateEditZarukaZaciatok
        resources.ApplyResources(Me.LayoutControlItem18, "LayoutControlItem18")
        Me.LayoutControlItem18.Location = New System.Drawing.Point(175, 72)
        Me.LayoutControlItem18.Name = "LayoutControlItem18"
        Me.LayoutControlItem18.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItem18.Size = New System.Drawing.Size(222, 24)
        Me.LayoutControlItem18.TextSize = New System.Drawing.Size(69, 13)
        '
        'LayoutControlItem21
        '
        Me.LayoutControlItem21.Control = Me.BDateEditZarukaKoniec
        resources.ApplyResources(Me.LayoutControlItem21, "LayoutControlItem21")
        Me.LayoutControlItem21.Location = New System.Drawing.Point(397, 72)
        Me.LayoutControlItem21.Name = "LayoutControlItem21"
        Me.LayoutControlItem21.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItem21.Size = New System.Drawing.Size(210, 24)
        Me.LayoutControlItem21.TextSize = New System.Drawing.Size(69, 13)
        '
        'LayoutControlItem23
        '
        Me.LayoutControlItem23.Control = Me.BTextEditVyrobca
        resources.ApplyResources(Me.LayoutControlItem23, "LayoutControlItem23")
        Me.LayoutControlItem23.Location = New System.Drawing.Point(0, 96)
        Me.LayoutControlItem23.Name = "LayoutControlItem23"
        Me.LayoutControlItem23.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItem23.Size = New System.Drawing.Size(397, 24)
        Me.LayoutControlItem23.TextSize = New System.Drawing.Size(69, 13)
        '
        'LayoutControlItem24
        '
        Me.LayoutControlItem24.Control = Me.BLookUpEditXpcVyrobcaZar
        resources.ApplyResources(Me.LayoutControlItem24, "LayoutControlItem24")
        Me.LayoutControlItem24.Location = New System.Drawing.Point(397, 96)
        Me.LayoutControlItem24.Name = "LayoutControlItem24"
        Me.LayoutControlItem24.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItem24.Size = New System.Drawing.Size(210, 24)
        Me.LayoutControlItem24.TextSize = New System.Drawing.Size(69, 13)
        '
        'lciUmiestnenie
        '
        Me.lciUmiestnenie.Control = Me.BLookUpEditXnoUmiestnenie
        resources.ApplyResources(Me.lciUmiestnenie, "lciUmiestnenie")
        Me.lciUmiestnenie.Location = New System.Drawing.Point(397, 24)
        Me.lciUmiestnenie.Name = "lciUmiestnenie"
        Me.lciUmiestnenie.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.lciUmiestnenie.Size = New System.Drawing.Size(210, 24)
        Me.lciUmiestnenie.TextSize = New System.Drawing.Size(69, 13)
        '
        'LayoutControlItem8
        '
        Me.LayoutControlItem8.Control = Me.BCheckEditSledovatUdrzbu
        Me.LayoutControlItem8.Location = New System.Drawing.Point(0, 120)
        Me.LayoutControlItem8.Name = "LayoutControlItem8"
        Me.LayoutControlItem8.Size = New System.Drawing.Size(112, 30)
        Me.LayoutControlItem8.TextVisible = False
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.BCheckEditVPoruche
        Me.LayoutControlItem4.Location = New System.Drawing.Point(329, 120)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(134, 30)
        Me.LayoutControlItem4.TextVisible = False
        '
        'BLayoutControlItem1
        '
        Me.BLayoutControlItem1.Control = Me.BCheckEditServis
        Me.BLayoutControlItem1.Location = New System.Drawing.Point(463, 120)
        Me.BLayoutControlItem1.Name = "BLayoutControlItem1"
        Me.BLayoutControlItem1.Size = New System.Drawing.Size(144, 30)
        Me.BLayoutControlItem1.TextVisible = False
        '
        'layTechnikCmms
        '
        Me.layTechnikCmms.Control = Me.BLookUpEditXpcTechnikCmms
        resources.ApplyResources(Me.layTechnikCmms, "layTechnikCmms")
        Me.layTechnikCmms.Location = New System.Drawing.Point(112, 120)
        Me.layTechnikCmms.Name = "layTechnikCmms"
        Me.layTechnikCmms.Size = New System.Drawing.Size(207, 30)
        Me.layTechnikCmms.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.layTechnikCmms.TextSize = New System.Drawing.Size(60, 13)
        Me.layTechnikCmms.TextToControlDistance = 5
        '
        'EmptySpaceItem6
        '
        Me.EmptySpaceItem6.Location = New System.Drawing.Point(319, 120)
        Me.EmptySpaceItem6.Name = "EmptySpaceItem6"
        Me.EmptySpaceItem6.Size = New System.Drawing.Size(10, 30)
        '
        'LayoutControlItem27
        '
        Me.LayoutControlItem27.Control = Me.BLookUpEditXnoSkupinaZariadeni
        resources.ApplyResources(Me.LayoutControlItem27, "LayoutControlItem27")
        Me.LayoutControlItem27.Location = New System.Drawing.Point(15, 149)
        Me.LayoutControlItem27.Name = "LayoutControlItem27"
        Me.LayoutControlItem27.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItem27.Size = New System.Drawing.Size(386, 30)
        Me.LayoutControlItem27.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItem27.TextSize = New System.Drawing.Size(84, 13)
        Me.LayoutControlItem27.TextToControlDistance = 5
        '
        'LayoutControlItem28
        '
        Me.LayoutControlItem28.Control = Me.BXtraTabControl1
        Me.LayoutControlItem28.Location = New System.Drawing.Point(0, 376)
        Me.LayoutControlItem28.Name = "LayoutControlItem28"
        Me.LayoutControlItem28.Size = New System.Drawing.Size(633, 184)
        Me.LayoutControlItem28.TextVisible = False
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(0, 101)
        Me.EmptySpaceItem2.MaxSize = New System.Drawing.Size(15, 0)
        Me.EmptySpaceItem2.MinSize = New System.Drawing.Size(15, 10)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(15, 78)
        Me.EmptySpaceItem2.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        '
        'EmptySpaceItem3
        '
        Me.EmptySpaceItem3.Location = New System.Drawing.Point(621, 101)
        Me.EmptySpaceItem3.MaxSize = New System.Drawing.Size(12, 0)
        Me.EmptySpaceItem3.MinSize = New System.Drawing.Size(12, 10)
        Me.EmptySpaceItem3.Name = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Size = New System.Drawing.Size(12, 78)
        Me.EmptySpaceItem3.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        '
        'layXeroxImport
        '
        Me.layXeroxImport.Control = Me.BCheckEditXeroxImport
        resources.ApplyResources(Me.layXeroxImport, "layXeroxImport")
        Me.layXeroxImport.Location = New System.Drawing.Point(401, 149)
        Me.layXeroxImport.Name = "layXeroxImport"
        Me.layXeroxImport.Size = New System.Drawing.Size(220, 30)
        Me.layXeroxImport.TextVisible = False
        '
        'RepositoryItemComboBoxVyber
        '
        resources.ApplyResources(Me.RepositoryItemComboBoxVyber, "RepositoryItemComboBoxVyber")
        Me.RepositoryItemComboBoxVyber.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("RepositoryItemComboBoxVyber.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.RepositoryItemComboBoxVyber.Items.AddRange(New Object() {resources.GetString("RepositoryItemComboBoxVyber.Items"), resources.GetString("RepositoryItemComboBoxVyber.Items1")})
        Me.RepositoryItemComboBoxVyber.Name = "RepositoryItemComboBoxVyber"
        '
        'EditZariadenie
        '
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.BLayoutControl1)
        Me.IconOptions.Icon = CType(resources.GetObject("EditZariadenie.IconOptions.Icon"), System.Drawing.Icon)
        Me.Name = "EditZariadenie"
        Me.Controls.SetChildIndex(Me.UcStyriEditTlacitka1, 0)
        Me.Controls.SetChildIndex(Me.BLayoutControl1, 0)
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.BTextEditHmotnost.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditMotor.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditPneumatiky.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditTypVerzia.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditVykon.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditObjem.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditVolnyText1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditServis.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditKategoria2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BGridLookUpEditXnoPartner.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BGridLookUpEditXnoNadZariad.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditSledovatUdrzbu.Properties, System.ComponentModel.ISupportInitialize).EndInit()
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
        CType(Me.BLookUpEditXpcTechnikCmms.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditDatum2.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditDatum2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditXeroxImport.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditXpcHS.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem25, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemPartner, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemKat2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciVolnyText1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciObjem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciVykon, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciTypVerzia, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem20, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupZariadenie, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemNadZariad, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem22, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem17, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemHS, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupPodrobnosti, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemForma, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem16, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem18, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem21, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem23, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem24, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciUmiestnenie, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layTechnikCmms, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem27, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem28, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layXeroxImport, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemComboBoxVyber, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
