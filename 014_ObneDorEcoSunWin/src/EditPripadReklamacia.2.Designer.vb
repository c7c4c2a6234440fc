Imports System.ComponentModel
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Grid
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Win

Partial Class EditPripadReklamacia
    Inherits EditPripadBase

    <DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EditPripadReklamacia))
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.BLookUpEditStavUctovny = New ObneDor.Fw.Win.bLookUpEditXpc()
        Me.EditDatumPredaja = New ObneDor.Fw.Win.bDateEdit()
        Me.BLookUpKategoria2 = New ObneDor.Fw.Win.bLookUpEditXpc()
        Me.BCheckedComboBoxEditXpcPodKategorie = New ObneDor.Fw.Win.bCheckedComboBoxEditXpc()
        Me.BCheckEditSledovakAkoZakazku = New ObneDor.Fw.Win.bCheckEdit()
        Me.BGridLookUpEditZariadenie = New ObneDor.Fw.Win.bSearchLookUpEditLinq()
        Me.GridView3 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.BGridLookUpEditPrevadzka = New ObneDor.Fw.Win.bSearchLookUpEditLinq()
        Me.BSearchLookUpEditLinq1View = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.BXtraTabControl1 = New ObneDor.Fw.Win.bXtraTabControl()
        Me.tabPoznamka = New ObneDor.Fw.Win.bXtraTabPage()
        Me.tabUlohy = New ObneDor.Fw.Win.bXtraTabPage()
        Me.tabPodpripady = New ObneDor.Fw.Win.bXtraTabPage()
        Me.tabZariadenia = New ObneDor.Fw.Win.bXtraTabPage()
        Me.tabPrilohy = New ObneDor.Fw.Win.bXtraTabPage()
        Me.tabVykazPrac = New ObneDor.Fw.Win.bXtraTabPage()
        Me.tabSpravy = New ObneDor.Fw.Win.bXtraTabPage()
        Me.tabVI = New ObneDor.Fw.Win.bXtraTabPage()
        Me.tabPI = New ObneDor.Fw.Win.bXtraTabPage()
        Me.tabVE = New ObneDor.Fw.Win.bXtraTabPage()
        Me.tabPE = New ObneDor.Fw.Win.bXtraTabPage()
        Me.tabOD = New ObneDor.Fw.Win.bXtraTabPage()
        Me.tabStavyKariet = New ObneDor.Fw.Win.bXtraTabPage()
        Me.tabPolozky = New ObneDor.Fw.Win.bXtraTabPage()
        Me.tabBilancia = New ObneDor.Fw.Win.bXtraTabPage()
        Me.BGridLookUpEditOrganizacia = New ObneDor.Fw.Win.bSearchLookUpEditLinq()
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.BTextEditPopis2 = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEditCislo = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEditPopis = New ObneDor.Fw.Win.bTextEdit()
        Me.BGridLookUpEditNadProjekt = New bSearchLookUpEditLinqPripad()
        Me.GridView2 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.BLookUpKategoria = New ObneDor.Fw.Win.bLookUpEditXpc()
        Me.BDateEditTerminDokoncenia = New ObneDor.Fw.Win.bDateEdit()
        Me.BLookUpZodpovedny = New ObneDor.Fw.Win.bLookUpEditXpc()
        Me.BLookUpStav = New ObneDor.Fw.Win.bLookUpEditXpc()
        Me.ImageComboBoxEditPriorita = New ObneDor.Fw.Win.bImageComboBoxEdit()
        Me.BCalcEditPercenta = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCheckDokonceny = New ObneDor.Fw.Win.bCheckEdit()
        Me.BSearchLookUpEditPartner = New ObneDor.Fw.Win.bSearchLookUpEditLinq()
        Me.GridView5 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.UPanelOsoba1 = New ObneDor.EcoSun.Win.uPanelOsoba()
        Me.BLookUpPodkategoria = New ObneDor.Fw.Win.bLookUpEditXpc()
        Me.BDateEditDatumVytvorenia = New ObneDor.Fw.Win.bDateEdit()
        Me.BLookUpVytvoril = New ObneDor.Fw.Win.bLookUpEditXpc()
        Me.BCalcEditVynosyPlan = New ObneDor.Fw.Win.bCalcEdit()
        Me.BDateEditOtvorene = New ObneDor.Fw.Win.bDateEdit()
        Me.BCalcEditVynosy = New ObneDor.Fw.Win.bCalcEdit()
        Me.BDateEditUzavrete = New ObneDor.Fw.Win.bDateEdit()
        Me.BCheckedComboBoxDalsiZodp = New ObneDor.Fw.Win.bCheckedComboBoxEdit()
        Me.EditPopisZavady = New ObneDor.Fw.Win.bMemoEdit()
        Me.EditPopisPrac = New ObneDor.Fw.Win.bMemoEdit()
        Me.EditStavPriPreberani = New ObneDor.Fw.Win.bMemoEdit()
        Me.EditPrislusenstvo = New ObneDor.Fw.Win.bMemoEdit()
        Me.BCheckedComboBoxSleduju = New ObneDor.Fw.Win.bCheckedComboBoxEdit()
        Me.LayoutControlItemPopis2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemOrganizacia1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemPodKategorie = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemKategoria2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem4 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.TabbedControlGroup1 = New DevExpress.XtraLayout.TabbedControlGroup()
        Me.LayoutControlGroup2 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItemPopis = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem11 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem10 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem12 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem18 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemOrganizacia = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem7 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.EmptySpaceItem12 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.EmptySpaceItem13 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.EmptySpaceItem2 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutDatumPredaja = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem1 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlGroup4 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem13 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem3 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem4 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem3 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItem24 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem14 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem5 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.EmptySpaceItem9 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.EmptySpaceItem11 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.BLayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlGroup3 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem8 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem9 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem26 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem46 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem5 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem4 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.EmptySpaceItem6 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem6 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem87 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem10 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.EmptySpaceItem14 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.BLayoutControlItem3 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem5 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem8 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutControlItem7 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.BLayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutPopisZavady = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutPopisPrac = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem15 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutSatvPriPreberani = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutPrislusenstvo = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BCalcEditDobaSplatnosti = New ObneDor.Fw.Win.bCalcEdit()
        Me.BLayoutControlItem6 = New ObneDor.Fw.Win.bLayoutControlItem()
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.BLookUpEditStavUctovny.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EditDatumPredaja.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EditDatumPredaja.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpKategoria2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckedComboBoxEditXpcPodKategorie.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditSledovakAkoZakazku.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BGridLookUpEditZariadenie.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BGridLookUpEditPrevadzka.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BSearchLookUpEditLinq1View, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BXtraTabControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BXtraTabControl1.SuspendLayout()
        CType(Me.BGridLookUpEditOrganizacia.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditPopis2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditCislo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditPopis.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BGridLookUpEditNadProjekt.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpKategoria.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditTerminDokoncenia.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditTerminDokoncenia.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpZodpovedny.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpStav.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ImageComboBoxEditPriorita.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditPercenta.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckDokonceny.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BSearchLookUpEditPartner.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpPodkategoria.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditDatumVytvorenia.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditDatumVytvorenia.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpVytvoril.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditVynosyPlan.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditOtvorene.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditOtvorene.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditVynosy.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditUzavrete.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditUzavrete.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckedComboBoxDalsiZodp.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EditPopisZavady.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EditPopisPrac.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EditStavPriPreberani.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EditPrislusenstvo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckedComboBoxSleduju.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemPopis2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemOrganizacia1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemPodKategorie, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemKategoria2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TabbedControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemPopis, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem18, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemOrganizacia, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutDatumPredaja, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem24, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem26, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem46, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem87, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutPopisZavady, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutPopisPrac, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutSatvPriPreberani, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutPrislusenstvo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditDobaSplatnosti.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.UcStyriEditTlacitka1.Location = New System.Drawing.Point(0, 452)
        Me.UcStyriEditTlacitka1.Size = New System.Drawing.Size(568, 44)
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
        'BLayoutControl1
        '
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditDobaSplatnosti)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditStavUctovny)
        Me.BLayoutControl1.Controls.Add(Me.EditDatumPredaja)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpKategoria2)
        Me.BLayoutControl1.Controls.Add(Me.BCheckedComboBoxEditXpcPodKategorie)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditSledovakAkoZakazku)
        Me.BLayoutControl1.Controls.Add(Me.BGridLookUpEditZariadenie)
        Me.BLayoutControl1.Controls.Add(Me.BGridLookUpEditPrevadzka)
        Me.BLayoutControl1.Controls.Add(Me.BXtraTabControl1)
        Me.BLayoutControl1.Controls.Add(Me.BGridLookUpEditOrganizacia)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditPopis2)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditCislo)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditPopis)
        Me.BLayoutControl1.Controls.Add(Me.BGridLookUpEditNadProjekt)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpKategoria)
        Me.BLayoutControl1.Controls.Add(Me.BDateEditTerminDokoncenia)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpZodpovedny)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpStav)
        Me.BLayoutControl1.Controls.Add(Me.ImageComboBoxEditPriorita)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditPercenta)
        Me.BLayoutControl1.Controls.Add(Me.BCheckDokonceny)
        Me.BLayoutControl1.Controls.Add(Me.BSearchLookUpEditPartner)
        Me.BLayoutControl1.Controls.Add(Me.UPanelOsoba1)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpPodkategoria)
        Me.BLayoutControl1.Controls.Add(Me.BDateEditDatumVytvorenia)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpVytvoril)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditVynosyPlan)
        Me.BLayoutControl1.Controls.Add(Me.BDateEditOtvorene)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditVynosy)
        Me.BLayoutControl1.Controls.Add(Me.BDateEditUzavrete)
        Me.BLayoutControl1.Controls.Add(Me.BCheckedComboBoxDalsiZodp)
        Me.BLayoutControl1.Controls.Add(Me.EditPopisZavady)
        Me.BLayoutControl1.Controls.Add(Me.EditPopisPrac)
        Me.BLayoutControl1.Controls.Add(Me.EditStavPriPreberani)
        Me.BLayoutControl1.Controls.Add(Me.EditPrislusenstvo)
        Me.BLayoutControl1.Controls.Add(Me.BCheckedComboBoxSleduju)
        Me.BLayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BLayoutControl1.HiddenItems.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItemPopis2, Me.LayoutControlItemOrganizacia1, Me.BLayoutControlItemPodKategorie, Me.BLayoutControlItemKategoria2, Me.BLayoutControlItem4})
        Me.BLayoutControl1.Location = New System.Drawing.Point(0, 24)
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(622, 230, 450, 400)
        Me.BLayoutControl1.Root = Me.LayoutControlGroup1
        Me.BLayoutControl1.Size = New System.Drawing.Size(568, 428)
        Me.BLayoutControl1.TabIndex = 9
        Me.BLayoutControl1.Text = "BLayoutControl1"
        Me.BLayoutControl1.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
        '
        'BLookUpEditStavUctovny
        '
        Me.BLookUpEditStavUctovny.DajLenPrezeranie = False
        Me.BLookUpEditStavUctovny.EditValueObject = Nothing
        Me.BLookUpEditStavUctovny.EnterIndex = 0
        Me.BLookUpEditStavUctovny.EnterStop = False
        Me.BLookUpEditStavUctovny.HodnotaAutomatickyPamatat = False
        Me.BLookUpEditStavUctovny.Location = New System.Drawing.Point(287, 153)
        Me.BLookUpEditStavUctovny.MenuManager = Me.BarManagerEdit
        Me.BLookUpEditStavUctovny.Name = "BLookUpEditStavUctovny"
        Me.BLookUpEditStavUctovny.NoCriteriaAutoHodnota = False
        Me.BLookUpEditStavUctovny.NoUpAndDown = True
        Me.BLookUpEditStavUctovny.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BLookUpEditStavUctovny.Size = New System.Drawing.Size(257, 20)
        Me.BLookUpEditStavUctovny.StyleController = Me.BLayoutControl1
        Me.BLookUpEditStavUctovny.TabIndex = 202
        Me.BLookUpEditStavUctovny.VypniTriBodkyTlacitka = False
        '
        'EditDatumPredaja
        '
        Me.EditDatumPredaja.EditValue = Nothing
        Me.EditDatumPredaja.EnterIndex = 0
        Me.EditDatumPredaja.EnterStop = False
        Me.EditDatumPredaja.HodnotaAutomatickyPamatat = False
        Me.EditDatumPredaja.Location = New System.Drawing.Point(107, 153)
        Me.EditDatumPredaja.MenuManager = Me.BarManagerEdit
        Me.EditDatumPredaja.Name = "EditDatumPredaja"
        Me.EditDatumPredaja.NoUpAndDown = True
        Me.EditDatumPredaja.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.EditDatumPredaja.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.EditDatumPredaja.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Classic
        Me.EditDatumPredaja.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.EditDatumPredaja.Size = New System.Drawing.Size(83, 20)
        Me.EditDatumPredaja.StyleController = Me.BLayoutControl1
        Me.EditDatumPredaja.TabIndex = 198
        '
        'BLookUpKategoria2
        '
        Me.BLookUpKategoria2.DajLenPrezeranie = False
        Me.BLookUpKategoria2.EditValueObject = Nothing
        Me.BLookUpKategoria2.EnterIndex = 0
        Me.BLookUpKategoria2.EnterStop = False
        Me.BLookUpKategoria2.HodnotaAutomatickyPamatat = False
        Me.BLookUpKategoria2.Location = New System.Drawing.Point(357, 70)
        Me.BLookUpKategoria2.MenuManager = Me.BarManagerEdit
        Me.BLookUpKategoria2.Name = "BLookUpKategoria2"
        Me.BLookUpKategoria2.NoCriteriaAutoHodnota = False
        Me.BLookUpKategoria2.NoUpAndDown = True
        Me.BLookUpKategoria2.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BLookUpKategoria2.Size = New System.Drawing.Size(173, 20)
        Me.BLookUpKategoria2.StyleController = Me.BLayoutControl1
        Me.BLookUpKategoria2.TabIndex = 189
        Me.BLookUpKategoria2.VypniTriBodkyTlacitka = False
        '
        'BCheckedComboBoxEditXpcPodKategorie
        '
        Me.BCheckedComboBoxEditXpcPodKategorie.DajLenPrezeranie = False
        Me.BCheckedComboBoxEditXpcPodKategorie.EditValueObject = Nothing
        Me.BCheckedComboBoxEditXpcPodKategorie.EnterMoveNextControl = True
        Me.BCheckedComboBoxEditXpcPodKategorie.HodnotaAutomatickyPamatat = False
        Me.BCheckedComboBoxEditXpcPodKategorie.Location = New System.Drawing.Point(357, 70)
        Me.BCheckedComboBoxEditXpcPodKategorie.MenuManager = Me.BarManagerEdit
        Me.BCheckedComboBoxEditXpcPodKategorie.Name = "BCheckedComboBoxEditXpcPodKategorie"
        Me.BCheckedComboBoxEditXpcPodKategorie.NoCriteriaAutoHodnota = False
        Me.BCheckedComboBoxEditXpcPodKategorie.NoUpAndDown = False
        Me.BCheckedComboBoxEditXpcPodKategorie.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(248, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(223, Byte), Integer))
        Me.BCheckedComboBoxEditXpcPodKategorie.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.BCheckedComboBoxEditXpcPodKategorie.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCheckedComboBoxEditXpcPodKategorie.Properties.IncrementalSearch = True
        Me.BCheckedComboBoxEditXpcPodKategorie.Size = New System.Drawing.Size(173, 20)
        Me.BCheckedComboBoxEditXpcPodKategorie.StyleController = Me.BLayoutControl1
        Me.BCheckedComboBoxEditXpcPodKategorie.TabIndex = 188
        Me.BCheckedComboBoxEditXpcPodKategorie.VypniTriBodkyTlacitka = False
        '
        'BCheckEditSledovakAkoZakazku
        '
        Me.BCheckEditSledovakAkoZakazku.EnterIndex = 0
        Me.BCheckEditSledovakAkoZakazku.EnterStop = False
        Me.BCheckEditSledovakAkoZakazku.HodnotaAutomatickyPamatat = False
        Me.BCheckEditSledovakAkoZakazku.Location = New System.Drawing.Point(24, 177)
        Me.BCheckEditSledovakAkoZakazku.Name = "BCheckEditSledovakAkoZakazku"
        Me.BCheckEditSledovakAkoZakazku.Properties.Caption = resources.GetString("BCheckEditSledovakAkoZakazku.Properties.Caption")
        Me.BCheckEditSledovakAkoZakazku.Size = New System.Drawing.Size(520, 20)
        Me.BCheckEditSledovakAkoZakazku.StyleController = Me.BLayoutControl1
        Me.BCheckEditSledovakAkoZakazku.TabIndex = 190
        '
        'BGridLookUpEditZariadenie
        '
        Me.BGridLookUpEditZariadenie.CriteriaIgnorovat = False
        Me.BGridLookUpEditZariadenie.DajLenPrezeranie = False
        Me.BGridLookUpEditZariadenie.DetailMember = Nothing
        Me.BGridLookUpEditZariadenie.EditValueObject = Nothing
        Me.BGridLookUpEditZariadenie.EnterIndex = 0
        Me.BGridLookUpEditZariadenie.EnterMoveNextControl = True
        Me.BGridLookUpEditZariadenie.EnterStop = False
        Me.BGridLookUpEditZariadenie.Funkcie = Nothing
        Me.BGridLookUpEditZariadenie.HodnotaAutomatickyPamatat = False
        Me.BGridLookUpEditZariadenie.LinqIFSource = Nothing
        Me.BGridLookUpEditZariadenie.Location = New System.Drawing.Point(107, 153)
        Me.BGridLookUpEditZariadenie.MenuManager = Me.BarManagerEdit
        Me.BGridLookUpEditZariadenie.Name = "BGridLookUpEditZariadenie"
        Me.BGridLookUpEditZariadenie.NoUpAndDown = True
        Me.BGridLookUpEditZariadenie.OknoZVonka = False
        Me.BGridLookUpEditZariadenie.ParentObject = Nothing
        Me.BGridLookUpEditZariadenie.Properties.AllowMouseWheel = False
        Me.BGridLookUpEditZariadenie.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BGridLookUpEditZariadenie.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BGridLookUpEditZariadenie.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BGridLookUpEditZariadenie.Properties.BestFitMode = DevExpress.XtraEditors.Controls.BestFitMode.BestFitResizePopup
        Me.BGridLookUpEditZariadenie.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BGridLookUpEditZariadenie.Properties.NullText = "-"
        Me.BGridLookUpEditZariadenie.Properties.PopupView = Me.GridView3
        Me.BGridLookUpEditZariadenie.Size = New System.Drawing.Size(146, 20)
        Me.BGridLookUpEditZariadenie.StyleController = Me.BLayoutControl1
        Me.BGridLookUpEditZariadenie.TabIndex = 187
        Me.BGridLookUpEditZariadenie.View = Nothing
        Me.BGridLookUpEditZariadenie.VypniEditTlacitka = False
        Me.BGridLookUpEditZariadenie.VypniTriBodkyTlacitka = False
        Me.BGridLookUpEditZariadenie.ZapniPictureButtons = False
        '
        'GridView3
        '
        Me.GridView3.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.GridView3.Name = "GridView3"
        Me.GridView3.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridView3.OptionsView.ShowGroupPanel = False
        '
        'BGridLookUpEditPrevadzka
        '
        Me.BGridLookUpEditPrevadzka.CriteriaIgnorovat = False
        Me.BGridLookUpEditPrevadzka.DajLenPrezeranie = False
        Me.BGridLookUpEditPrevadzka.DetailMember = Nothing
        Me.BGridLookUpEditPrevadzka.EditValueObject = Nothing
        Me.BGridLookUpEditPrevadzka.EnterIndex = 0
        Me.BGridLookUpEditPrevadzka.EnterMoveNextControl = True
        Me.BGridLookUpEditPrevadzka.EnterStop = False
        Me.BGridLookUpEditPrevadzka.Funkcie = Nothing
        Me.BGridLookUpEditPrevadzka.HodnotaAutomatickyPamatat = False
        Me.BGridLookUpEditPrevadzka.LinqIFSource = Nothing
        Me.BGridLookUpEditPrevadzka.Location = New System.Drawing.Point(107, 129)
        Me.BGridLookUpEditPrevadzka.MenuManager = Me.BarManagerEdit
        Me.BGridLookUpEditPrevadzka.Name = "BGridLookUpEditPrevadzka"
        Me.BGridLookUpEditPrevadzka.NoUpAndDown = True
        Me.BGridLookUpEditPrevadzka.OknoZVonka = False
        Me.BGridLookUpEditPrevadzka.ParentObject = Nothing
        Me.BGridLookUpEditPrevadzka.Properties.AllowMouseWheel = False
        Me.BGridLookUpEditPrevadzka.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BGridLookUpEditPrevadzka.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BGridLookUpEditPrevadzka.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BGridLookUpEditPrevadzka.Properties.BestFitMode = DevExpress.XtraEditors.Controls.BestFitMode.BestFitResizePopup
        Me.BGridLookUpEditPrevadzka.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BGridLookUpEditPrevadzka.Properties.NullText = "-"
        Me.BGridLookUpEditPrevadzka.Properties.PopupView = Me.BSearchLookUpEditLinq1View
        Me.BGridLookUpEditPrevadzka.Size = New System.Drawing.Size(146, 20)
        Me.BGridLookUpEditPrevadzka.StyleController = Me.BLayoutControl1
        Me.BGridLookUpEditPrevadzka.TabIndex = 186
        Me.BGridLookUpEditPrevadzka.View = Nothing
        Me.BGridLookUpEditPrevadzka.VypniEditTlacitka = False
        Me.BGridLookUpEditPrevadzka.VypniTriBodkyTlacitka = False
        Me.BGridLookUpEditPrevadzka.ZapniPictureButtons = False
        '
        'BSearchLookUpEditLinq1View
        '
        Me.BSearchLookUpEditLinq1View.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.BSearchLookUpEditLinq1View.Name = "BSearchLookUpEditLinq1View"
        Me.BSearchLookUpEditLinq1View.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.BSearchLookUpEditLinq1View.OptionsView.ShowGroupPanel = False
        '
        'BXtraTabControl1
        '
        Me.BXtraTabControl1.AllowDrop = True
        Me.BXtraTabControl1.Location = New System.Drawing.Point(12, 219)
        Me.BXtraTabControl1.Name = "BXtraTabControl1"
        Me.BXtraTabControl1.NoRestoreFromStorage = False
        Me.BXtraTabControl1.SelectedTabPage = Me.tabPoznamka
        Me.BXtraTabControl1.Size = New System.Drawing.Size(544, 197)
        Me.BXtraTabControl1.TabIndex = 31
        Me.BXtraTabControl1.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.tabPoznamka, Me.tabUlohy, Me.tabPodpripady, Me.tabZariadenia, Me.tabPrilohy, Me.tabVykazPrac, Me.tabSpravy, Me.tabVI, Me.tabPI, Me.tabVE, Me.tabPE, Me.tabOD, Me.tabStavyKariet, Me.tabPolozky, Me.tabBilancia})
        Me.BXtraTabControl1.TabStop = False
        '
        'tabPoznamka
        '
        Me.tabPoznamka.ImageOptions.Image = My.Resources.Resources.BO_Note
        Me.tabPoznamka.Name = "tabPoznamka"
        Me.tabPoznamka.PageVisibleByUser = True
        Me.tabPoznamka.PageVisibleOnFirstStart = True
        Me.tabPoznamka.RefreshPanelDataOnDeactivate = False
        Me.tabPoznamka.Size = New System.Drawing.Size(542, 169)
        Me.tabPoznamka.Text = resources.GetString("tabPoznamka.Text")
        Me.tabPoznamka.Visibility = True
        '
        'tabUlohy
        '
        Me.tabUlohy.ImageOptions.Image = My.Resources.Resources.BO_Task
        Me.tabUlohy.Name = "tabUlohy"
        Me.tabUlohy.PageVisibleByUser = True
        Me.tabUlohy.PageVisibleOnFirstStart = True
        Me.tabUlohy.RefreshPanelDataOnDeactivate = False
        Me.tabUlohy.Size = New System.Drawing.Size(542, 182)
        Me.tabUlohy.Text = resources.GetString("tabUlohy.Text")
        Me.tabUlohy.Visibility = True
        '
        'tabPodpripady
        '
        Me.tabPodpripady.ImageOptions.Image = My.Resources.Resources.ProjektOP
        Me.tabPodpripady.Name = "tabPodpripady"
        Me.tabPodpripady.PageVisibleByUser = True
        Me.tabPodpripady.PageVisibleOnFirstStart = False
        Me.tabPodpripady.RefreshPanelDataOnDeactivate = False
        Me.tabPodpripady.Size = New System.Drawing.Size(542, 182)
        Me.tabPodpripady.Text = resources.GetString("tabPodpripady.Text")
        Me.tabPodpripady.Visibility = True
        '
        'tabZariadenia
        '
        Me.tabZariadenia.ImageOptions.Image = My.Resources.Resources.BO_Product
        Me.tabZariadenia.Name = "tabZariadenia"
        Me.tabZariadenia.PageVisibleByUser = True
        Me.tabZariadenia.PageVisibleOnFirstStart = False
        Me.tabZariadenia.RefreshPanelDataOnDeactivate = False
        Me.tabZariadenia.Size = New System.Drawing.Size(542, 182)
        Me.tabZariadenia.Text = resources.GetString("tabZariadenia.Text")
        Me.tabZariadenia.Visibility = True
        '
        'tabPrilohy
        '
        Me.tabPrilohy.ImageOptions.Image = My.Resources.Resources.Paper_Clip
        Me.tabPrilohy.Name = "tabPrilohy"
        Me.tabPrilohy.PageVisibleByUser = True
        Me.tabPrilohy.PageVisibleOnFirstStart = True
        Me.tabPrilohy.RefreshPanelDataOnDeactivate = False
        Me.tabPrilohy.Size = New System.Drawing.Size(542, 182)
        Me.tabPrilohy.Text = resources.GetString("tabPrilohy.Text")
        Me.tabPrilohy.Visibility = True
        '
        'tabVykazPrac
        '
        Me.tabVykazPrac.ImageOptions.Image = My.Resources.Resources.VykazPrace
        Me.tabVykazPrac.Name = "tabVykazPrac"
        Me.tabVykazPrac.PageVisibleByUser = True
        Me.tabVykazPrac.PageVisibleOnFirstStart = False
        Me.tabVykazPrac.RefreshPanelDataOnDeactivate = False
        Me.tabVykazPrac.Size = New System.Drawing.Size(542, 182)
        Me.tabVykazPrac.Text = resources.GetString("tabVykazPrac.Text")
        Me.tabVykazPrac.Visibility = True
        '
        'tabSpravy
        '
        Me.tabSpravy.ImageOptions.Image = My.Resources.Resources.comment
        Me.tabSpravy.Name = "tabSpravy"
        Me.tabSpravy.PageVisibleByUser = True
        Me.tabSpravy.PageVisibleOnFirstStart = True
        Me.tabSpravy.RefreshPanelDataOnDeactivate = False
        Me.tabSpravy.Size = New System.Drawing.Size(542, 182)
        Me.tabSpravy.Text = resources.GetString("tabSpravy.Text")
        Me.tabSpravy.Visibility = True
        '
        'tabVI
        '
        Me.tabVI.ImageOptions.Image = My.Resources.Resources.vi
        Me.tabVI.Name = "tabVI"
        Me.tabVI.PageVisibleByUser = True
        Me.tabVI.PageVisibleOnFirstStart = True
        Me.tabVI.RefreshPanelDataOnDeactivate = False
        Me.tabVI.Size = New System.Drawing.Size(542, 182)
        Me.tabVI.Text = resources.GetString("tabVI.Text")
        Me.tabVI.Visibility = True
        '
        'tabPI
        '
        Me.tabPI.ImageOptions.Image = My.Resources.Resources.pi
        Me.tabPI.Name = "tabPI"
        Me.tabPI.PageVisibleByUser = True
        Me.tabPI.PageVisibleOnFirstStart = True
        Me.tabPI.RefreshPanelDataOnDeactivate = False
        Me.tabPI.Size = New System.Drawing.Size(542, 182)
        Me.tabPI.Text = resources.GetString("tabPI.Text")
        Me.tabPI.Visibility = True
        '
        'tabVE
        '
        Me.tabVE.ImageOptions.Image = My.Resources.Resources.vefa
        Me.tabVE.Name = "tabVE"
        Me.tabVE.PageVisibleByUser = True
        Me.tabVE.PageVisibleOnFirstStart = True
        Me.tabVE.RefreshPanelDataOnDeactivate = False
        Me.tabVE.Size = New System.Drawing.Size(542, 182)
        Me.tabVE.Text = resources.GetString("tabVE.Text")
        Me.tabVE.Visibility = True
        '
        'tabPE
        '
        Me.tabPE.ImageOptions.Image = My.Resources.Resources.pefa
        Me.tabPE.Name = "tabPE"
        Me.tabPE.PageVisibleByUser = True
        Me.tabPE.PageVisibleOnFirstStart = True
        Me.tabPE.RefreshPanelDataOnDeactivate = False
        Me.tabPE.Size = New System.Drawing.Size(542, 182)
        Me.tabPE.Text = resources.GetString("tabPE.Text")
        Me.tabPE.Visibility = True
        '
        'tabOD
        '
        Me.tabOD.ImageOptions.Image = My.Resources.Resources.objd
        Me.tabOD.Name = "tabOD"
        Me.tabOD.PageVisibleByUser = True
        Me.tabOD.PageVisibleOnFirstStart = True
        Me.tabOD.RefreshPanelDataOnDeactivate = False
        Me.tabOD.Size = New System.Drawing.Size(542, 182)
        Me.tabOD.Text = resources.GetString("tabOD.Text")
        Me.tabOD.Visibility = True
        '
        'tabStavyKariet
        '
        Me.tabStavyKariet.ImageOptions.Image = My.Resources.Resources.SkladTovar
        Me.tabStavyKariet.Name = "tabStavyKariet"
        Me.tabStavyKariet.PageVisibleByUser = True
        Me.tabStavyKariet.PageVisibleOnFirstStart = True
        Me.tabStavyKariet.RefreshPanelDataOnDeactivate = False
        Me.tabStavyKariet.Size = New System.Drawing.Size(542, 182)
        Me.tabStavyKariet.Text = resources.GetString("tabStavyKariet.Text")
        Me.tabStavyKariet.Visibility = True
        '
        'tabPolozky
        '
        Me.tabPolozky.ImageOptions.Image = My.Resources.Resources.polzoznam
        Me.tabPolozky.Name = "tabPolozky"
        Me.tabPolozky.PageVisibleByUser = True
        Me.tabPolozky.PageVisibleOnFirstStart = True
        Me.tabPolozky.RefreshPanelDataOnDeactivate = False
        Me.tabPolozky.Size = New System.Drawing.Size(542, 182)
        Me.tabPolozky.Text = resources.GetString("tabPolozky.Text")
        Me.tabPolozky.Visibility = True
        '
        'tabBilancia
        '
        Me.tabBilancia.ImageOptions.Image = My.Resources.Resources.summary_16x16
        Me.tabBilancia.Name = "tabBilancia"
        Me.tabBilancia.PageVisibleByUser = True
        Me.tabBilancia.PageVisibleOnFirstStart = True
        Me.tabBilancia.RefreshPanelDataOnDeactivate = False
        Me.tabBilancia.Size = New System.Drawing.Size(542, 182)
        Me.tabBilancia.Text = resources.GetString("tabBilancia.Text")
        Me.tabBilancia.Visibility = True
        '
        'BGridLookUpEditOrganizacia
        '
        Me.BGridLookUpEditOrganizacia.CriteriaIgnorovat = False
        Me.BGridLookUpEditOrganizacia.DajLenPrezeranie = False
        Me.BGridLookUpEditOrganizacia.DetailMember = Nothing
        Me.BGridLookUpEditOrganizacia.EditValueObject = Nothing
        Me.BGridLookUpEditOrganizacia.EnterIndex = 0
        Me.BGridLookUpEditOrganizacia.EnterMoveNextControl = True
        Me.BGridLookUpEditOrganizacia.EnterStop = False
        Me.BGridLookUpEditOrganizacia.Funkcie = Nothing
        Me.BGridLookUpEditOrganizacia.HodnotaAutomatickyPamatat = False
        Me.BGridLookUpEditOrganizacia.LinqIFSource = Nothing
        Me.BGridLookUpEditOrganizacia.Location = New System.Drawing.Point(107, 47)
        Me.BGridLookUpEditOrganizacia.Name = "BGridLookUpEditOrganizacia"
        Me.BGridLookUpEditOrganizacia.NoUpAndDown = True
        Me.BGridLookUpEditOrganizacia.OknoZVonka = False
        Me.BGridLookUpEditOrganizacia.ParentObject = Nothing
        Me.BGridLookUpEditOrganizacia.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BGridLookUpEditOrganizacia.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BGridLookUpEditOrganizacia.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BGridLookUpEditOrganizacia.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BGridLookUpEditOrganizacia.Properties.NullText = "-"
        Me.BGridLookUpEditOrganizacia.Properties.PopupView = Me.GridView1
        Me.BGridLookUpEditOrganizacia.Size = New System.Drawing.Size(263, 20)
        Me.BGridLookUpEditOrganizacia.StyleController = Me.BLayoutControl1
        Me.BGridLookUpEditOrganizacia.TabIndex = 30
        Me.BGridLookUpEditOrganizacia.ToolTip = resources.GetString("BGridLookUpEditOrganizacia.ToolTip")
        Me.BGridLookUpEditOrganizacia.View = Nothing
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
        'BTextEditPopis2
        '
        Me.BTextEditPopis2.EnterIndex = 0
        Me.BTextEditPopis2.EnterMoveNextControl = True
        Me.BTextEditPopis2.EnterStop = False
        Me.BTextEditPopis2.HodnotaAutomatickyPamatat = False
        Me.BTextEditPopis2.Location = New System.Drawing.Point(92, 142)
        Me.BTextEditPopis2.Name = "BTextEditPopis2"
        Me.BTextEditPopis2.NoUpAndDown = True
        Me.BTextEditPopis2.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BTextEditPopis2.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditPopis2.ReadOnlyKeepNormalColors = True
        Me.BTextEditPopis2.Size = New System.Drawing.Size(452, 20)
        Me.BTextEditPopis2.StyleController = Me.BLayoutControl1
        Me.BTextEditPopis2.TabIndex = 28
        '
        'BTextEditCislo
        '
        Me.BTextEditCislo.EnterIndex = 0
        Me.BTextEditCislo.EnterMoveNextControl = True
        Me.BTextEditCislo.EnterStop = False
        Me.BTextEditCislo.HodnotaAutomatickyPamatat = False
        Me.BTextEditCislo.Location = New System.Drawing.Point(107, 47)
        Me.BTextEditCislo.Name = "BTextEditCislo"
        Me.BTextEditCislo.NoUpAndDown = True
        Me.BTextEditCislo.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BTextEditCislo.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditCislo.ReadOnlyKeepNormalColors = True
        Me.BTextEditCislo.Size = New System.Drawing.Size(89, 20)
        Me.BTextEditCislo.StyleController = Me.BLayoutControl1
        Me.BTextEditCislo.TabIndex = 4
        '
        'BTextEditPopis
        '
        Me.BTextEditPopis.EnterIndex = 0
        Me.BTextEditPopis.EnterMoveNextControl = True
        Me.BTextEditPopis.EnterStop = False
        Me.BTextEditPopis.HodnotaAutomatickyPamatat = False
        Me.BTextEditPopis.Location = New System.Drawing.Point(107, 81)
        Me.BTextEditPopis.Name = "BTextEditPopis"
        Me.BTextEditPopis.NoUpAndDown = True
        Me.BTextEditPopis.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BTextEditPopis.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditPopis.ReadOnlyKeepNormalColors = True
        Me.BTextEditPopis.Size = New System.Drawing.Size(437, 20)
        Me.BTextEditPopis.StyleController = Me.BLayoutControl1
        Me.BTextEditPopis.TabIndex = 5
        '
        'BGridLookUpEditNadProjekt
        '
        Me.BGridLookUpEditNadProjekt.CriteriaIgnorovat = False
        Me.BGridLookUpEditNadProjekt.DajLenPrezeranie = False
        Me.BGridLookUpEditNadProjekt.DetailMember = Nothing
        Me.BGridLookUpEditNadProjekt.EditValueObject = Nothing
        Me.BGridLookUpEditNadProjekt.EnterIndex = 0
        Me.BGridLookUpEditNadProjekt.EnterMoveNextControl = True
        Me.BGridLookUpEditNadProjekt.EnterStop = False
        Me.BGridLookUpEditNadProjekt.Funkcie = Nothing
        Me.BGridLookUpEditNadProjekt.HodnotaAutomatickyPamatat = False
        Me.BGridLookUpEditNadProjekt.LinqIFSource = Nothing
        Me.BGridLookUpEditNadProjekt.Location = New System.Drawing.Point(107, 105)
        Me.BGridLookUpEditNadProjekt.Name = "BGridLookUpEditNadProjekt"
        Me.BGridLookUpEditNadProjekt.NoUpAndDown = True
        Me.BGridLookUpEditNadProjekt.OknoZVonka = False
        Me.BGridLookUpEditNadProjekt.ParentObject = Nothing
        Me.BGridLookUpEditNadProjekt.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BGridLookUpEditNadProjekt.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BGridLookUpEditNadProjekt.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BGridLookUpEditNadProjekt.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BGridLookUpEditNadProjekt.Properties.NullText = "-"
        Me.BGridLookUpEditNadProjekt.Properties.PopupView = Me.GridView2
        Me.BGridLookUpEditNadProjekt.Size = New System.Drawing.Size(146, 20)
        Me.BGridLookUpEditNadProjekt.StyleController = Me.BLayoutControl1
        Me.BGridLookUpEditNadProjekt.TabIndex = 36
        Me.BGridLookUpEditNadProjekt.ToolTip = resources.GetString("BGridLookUpEditNadProjekt.ToolTip")
        Me.BGridLookUpEditNadProjekt.View = Nothing
        Me.BGridLookUpEditNadProjekt.VypniEditTlacitka = False
        Me.BGridLookUpEditNadProjekt.VypniTriBodkyTlacitka = False
        Me.BGridLookUpEditNadProjekt.ZapniPictureButtons = False
        '
        'GridView2
        '
        Me.GridView2.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.GridView2.Name = "GridView2"
        Me.GridView2.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridView2.OptionsView.ShowGroupPanel = False
        '
        'BLookUpKategoria
        '
        Me.BLookUpKategoria.DajLenPrezeranie = False
        Me.BLookUpKategoria.EditValueObject = Nothing
        Me.BLookUpKategoria.EnterIndex = 0
        Me.BLookUpKategoria.EnterMoveNextControl = True
        Me.BLookUpKategoria.EnterStop = False
        Me.BLookUpKategoria.HodnotaAutomatickyPamatat = False
        Me.BLookUpKategoria.Location = New System.Drawing.Point(107, 47)
        Me.BLookUpKategoria.Name = "BLookUpKategoria"
        Me.BLookUpKategoria.NoCriteriaAutoHodnota = False
        Me.BLookUpKategoria.NoUpAndDown = True
        Me.BLookUpKategoria.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpKategoria.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BLookUpKategoria.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpKategoria.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BLookUpKategoria.Properties.NullText = "-"
        Me.BLookUpKategoria.Size = New System.Drawing.Size(146, 20)
        Me.BLookUpKategoria.StyleController = Me.BLayoutControl1
        Me.BLookUpKategoria.TabIndex = 11
        Me.BLookUpKategoria.VypniTriBodkyTlacitka = False
        '
        'BDateEditTerminDokoncenia
        '
        Me.BDateEditTerminDokoncenia.EditValue = Nothing
        Me.BDateEditTerminDokoncenia.EnterIndex = 0
        Me.BDateEditTerminDokoncenia.EnterMoveNextControl = True
        Me.BDateEditTerminDokoncenia.EnterStop = False
        Me.BDateEditTerminDokoncenia.HodnotaAutomatickyPamatat = False
        Me.BDateEditTerminDokoncenia.Location = New System.Drawing.Point(107, 105)
        Me.BDateEditTerminDokoncenia.Name = "BDateEditTerminDokoncenia"
        Me.BDateEditTerminDokoncenia.NoUpAndDown = True
        Me.BDateEditTerminDokoncenia.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BDateEditTerminDokoncenia.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BDateEditTerminDokoncenia.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BDateEditTerminDokoncenia.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BDateEditTerminDokoncenia.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.BDateEditTerminDokoncenia.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Classic
        Me.BDateEditTerminDokoncenia.Properties.DisplayFormat.FormatString = "ddd dd.MM.yyyy"
        Me.BDateEditTerminDokoncenia.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.BDateEditTerminDokoncenia.Properties.Mask.EditMask = "ddd dd.MM.yyyy"
        Me.BDateEditTerminDokoncenia.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.DateTimeAdvancingCaret
        Me.BDateEditTerminDokoncenia.Properties.ShowWeekNumbers = True
        Me.BDateEditTerminDokoncenia.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.BDateEditTerminDokoncenia.Size = New System.Drawing.Size(83, 20)
        Me.BDateEditTerminDokoncenia.StyleController = Me.BLayoutControl1
        Me.BDateEditTerminDokoncenia.TabIndex = 15
        '
        'BLookUpZodpovedny
        '
        Me.BLookUpZodpovedny.DajLenPrezeranie = False
        Me.BLookUpZodpovedny.EditValueObject = Nothing
        Me.BLookUpZodpovedny.EnterIndex = 0
        Me.BLookUpZodpovedny.EnterMoveNextControl = True
        Me.BLookUpZodpovedny.EnterStop = False
        Me.BLookUpZodpovedny.HodnotaAutomatickyPamatat = False
        Me.BLookUpZodpovedny.Location = New System.Drawing.Point(287, 105)
        Me.BLookUpZodpovedny.Name = "BLookUpZodpovedny"
        Me.BLookUpZodpovedny.NoCriteriaAutoHodnota = False
        Me.BLookUpZodpovedny.NoUpAndDown = True
        Me.BLookUpZodpovedny.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpZodpovedny.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BLookUpZodpovedny.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpZodpovedny.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BLookUpZodpovedny.Properties.NullText = "-"
        Me.BLookUpZodpovedny.Size = New System.Drawing.Size(83, 20)
        Me.BLookUpZodpovedny.StyleController = Me.BLayoutControl1
        Me.BLookUpZodpovedny.TabIndex = 14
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
        Me.BLookUpStav.Location = New System.Drawing.Point(107, 129)
        Me.BLookUpStav.Name = "BLookUpStav"
        Me.BLookUpStav.NoCriteriaAutoHodnota = False
        Me.BLookUpStav.NoUpAndDown = True
        Me.BLookUpStav.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpStav.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BLookUpStav.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpStav.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BLookUpStav.Properties.NullText = "-"
        Me.BLookUpStav.Size = New System.Drawing.Size(83, 20)
        Me.BLookUpStav.StyleController = Me.BLayoutControl1
        Me.BLookUpStav.TabIndex = 16
        Me.BLookUpStav.VypniTriBodkyTlacitka = False
        '
        'ImageComboBoxEditPriorita
        '
        Me.ImageComboBoxEditPriorita.EnterIndex = 0
        Me.ImageComboBoxEditPriorita.EnterMoveNextControl = True
        Me.ImageComboBoxEditPriorita.EnterStop = False
        Me.ImageComboBoxEditPriorita.HodnotaAutomatickyPamatat = False
        Me.ImageComboBoxEditPriorita.Location = New System.Drawing.Point(107, 71)
        Me.ImageComboBoxEditPriorita.Name = "ImageComboBoxEditPriorita"
        Me.ImageComboBoxEditPriorita.NoUpAndDown = True
        Me.ImageComboBoxEditPriorita.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ImageComboBoxEditPriorita.Size = New System.Drawing.Size(58, 20)
        Me.ImageComboBoxEditPriorita.StyleController = Me.BLayoutControl1
        Me.ImageComboBoxEditPriorita.TabIndex = 35
        '
        'BCalcEditPercenta
        '
        Me.BCalcEditPercenta.EnterIndex = 0
        Me.BCalcEditPercenta.EnterMoveNextControl = True
        Me.BCalcEditPercenta.EnterStop = False
        Me.BCalcEditPercenta.HodnotaAutomatickyPamatat = False
        Me.BCalcEditPercenta.Location = New System.Drawing.Point(223, 71)
        Me.BCalcEditPercenta.MinimumSize = New System.Drawing.Size(30, 0)
        Me.BCalcEditPercenta.Name = "BCalcEditPercenta"
        Me.BCalcEditPercenta.NemenitDisabledColor = False
        Me.BCalcEditPercenta.NezobrazovatKalkulacku = True
        Me.BCalcEditPercenta.NezobrazovatNulu = False
        Me.BCalcEditPercenta.Properties.MaxLength = 2
        Me.BCalcEditPercenta.Properties.Precision = 0
        Me.BCalcEditPercenta.Size = New System.Drawing.Size(30, 20)
        Me.BCalcEditPercenta.StyleController = Me.BLayoutControl1
        Me.BCalcEditPercenta.TabIndex = 21
        Me.BCalcEditPercenta.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCheckDokonceny
        '
        Me.BCheckDokonceny.EnterIndex = 0
        Me.BCheckDokonceny.EnterMoveNextControl = True
        Me.BCheckDokonceny.EnterStop = False
        Me.BCheckDokonceny.HodnotaAutomatickyPamatat = False
        Me.BCheckDokonceny.Location = New System.Drawing.Point(204, 129)
        Me.BCheckDokonceny.Name = "BCheckDokonceny"
        Me.BCheckDokonceny.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BCheckDokonceny.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BCheckDokonceny.Properties.Caption = resources.GetString("BCheckDokonceny.Properties.Caption")
        Me.BCheckDokonceny.Size = New System.Drawing.Size(340, 20)
        Me.BCheckDokonceny.StyleController = Me.BLayoutControl1
        Me.BCheckDokonceny.TabIndex = 23
        '
        'BSearchLookUpEditPartner
        '
        Me.BSearchLookUpEditPartner.CriteriaIgnorovat = False
        Me.BSearchLookUpEditPartner.DajLenPrezeranie = False
        Me.BSearchLookUpEditPartner.DetailMember = Nothing
        Me.BSearchLookUpEditPartner.EditValueObject = Nothing
        Me.BSearchLookUpEditPartner.EnterIndex = 0
        Me.BSearchLookUpEditPartner.EnterMoveNextControl = True
        Me.BSearchLookUpEditPartner.EnterStop = False
        Me.BSearchLookUpEditPartner.Funkcie = Nothing
        Me.BSearchLookUpEditPartner.HodnotaAutomatickyPamatat = False
        Me.BSearchLookUpEditPartner.LinqIFSource = Nothing
        Me.BSearchLookUpEditPartner.Location = New System.Drawing.Point(78, 389)
        Me.BSearchLookUpEditPartner.Name = "BSearchLookUpEditPartner"
        Me.BSearchLookUpEditPartner.NoUpAndDown = True
        Me.BSearchLookUpEditPartner.OknoZVonka = False
        Me.BSearchLookUpEditPartner.ParentObject = Nothing
        Me.BSearchLookUpEditPartner.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BSearchLookUpEditPartner.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BSearchLookUpEditPartner.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BSearchLookUpEditPartner.Properties.BestFitMode = DevExpress.XtraEditors.Controls.BestFitMode.BestFitResizePopup
        Me.BSearchLookUpEditPartner.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BSearchLookUpEditPartner.Properties.NullText = "-"
        Me.BSearchLookUpEditPartner.Properties.PopupView = Me.GridView5
        Me.BSearchLookUpEditPartner.Size = New System.Drawing.Size(478, 20)
        Me.BSearchLookUpEditPartner.StyleController = Me.BLayoutControl1
        Me.BSearchLookUpEditPartner.TabIndex = 30
        Me.BSearchLookUpEditPartner.ToolTip = resources.GetString("BSearchLookUpEditPartner.ToolTip")
        Me.BSearchLookUpEditPartner.View = Nothing
        Me.BSearchLookUpEditPartner.VypniEditTlacitka = False
        Me.BSearchLookUpEditPartner.VypniTriBodkyTlacitka = False
        Me.BSearchLookUpEditPartner.ZapniPictureButtons = False
        '
        'GridView5
        '
        Me.GridView5.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.GridView5.Name = "GridView5"
        Me.GridView5.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridView5.OptionsView.ShowGroupPanel = False
        '
        'UPanelOsoba1
        '
        Me.UPanelOsoba1.Location = New System.Drawing.Point(410, 87)
        Me.UPanelOsoba1.MaximumSize = New System.Drawing.Size(0, 63)
        Me.UPanelOsoba1.MinimumSize = New System.Drawing.Size(100, 63)
        Me.UPanelOsoba1.Name = "UPanelOsoba1"
        Me.UPanelOsoba1.Osoba = Nothing
        Me.UPanelOsoba1.Size = New System.Drawing.Size(134, 63)
        Me.UPanelOsoba1.TabIndex = 201
        Me.UPanelOsoba1.ZoznamOsob = Nothing
        '
        'BLookUpPodkategoria
        '
        Me.BLookUpPodkategoria.DajLenPrezeranie = False
        Me.BLookUpPodkategoria.EditValueObject = Nothing
        Me.BLookUpPodkategoria.EnterIndex = 0
        Me.BLookUpPodkategoria.EnterMoveNextControl = True
        Me.BLookUpPodkategoria.EnterStop = False
        Me.BLookUpPodkategoria.HodnotaAutomatickyPamatat = False
        Me.BLookUpPodkategoria.Location = New System.Drawing.Point(350, 47)
        Me.BLookUpPodkategoria.Name = "BLookUpPodkategoria"
        Me.BLookUpPodkategoria.NoCriteriaAutoHodnota = False
        Me.BLookUpPodkategoria.NoUpAndDown = True
        Me.BLookUpPodkategoria.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpPodkategoria.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BLookUpPodkategoria.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpPodkategoria.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BLookUpPodkategoria.Properties.NullText = "-"
        Me.BLookUpPodkategoria.Size = New System.Drawing.Size(194, 20)
        Me.BLookUpPodkategoria.StyleController = Me.BLayoutControl1
        Me.BLookUpPodkategoria.TabIndex = 7
        Me.BLookUpPodkategoria.VypniTriBodkyTlacitka = True
        '
        'BDateEditDatumVytvorenia
        '
        Me.BDateEditDatumVytvorenia.EditValue = Nothing
        Me.BDateEditDatumVytvorenia.EnterIndex = 0
        Me.BDateEditDatumVytvorenia.EnterMoveNextControl = True
        Me.BDateEditDatumVytvorenia.EnterStop = False
        Me.BDateEditDatumVytvorenia.HodnotaAutomatickyPamatat = False
        Me.BDateEditDatumVytvorenia.Location = New System.Drawing.Point(107, 81)
        Me.BDateEditDatumVytvorenia.Name = "BDateEditDatumVytvorenia"
        Me.BDateEditDatumVytvorenia.NoUpAndDown = True
        Me.BDateEditDatumVytvorenia.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BDateEditDatumVytvorenia.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BDateEditDatumVytvorenia.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BDateEditDatumVytvorenia.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BDateEditDatumVytvorenia.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.BDateEditDatumVytvorenia.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Classic
        Me.BDateEditDatumVytvorenia.Properties.DisplayFormat.FormatString = "ddd dd.MM.yyyy"
        Me.BDateEditDatumVytvorenia.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.BDateEditDatumVytvorenia.Properties.Mask.EditMask = "ddd dd.MM.yyyy"
        Me.BDateEditDatumVytvorenia.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.DateTimeAdvancingCaret
        Me.BDateEditDatumVytvorenia.Properties.ShowWeekNumbers = True
        Me.BDateEditDatumVytvorenia.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.BDateEditDatumVytvorenia.Size = New System.Drawing.Size(89, 20)
        Me.BDateEditDatumVytvorenia.StyleController = Me.BLayoutControl1
        Me.BDateEditDatumVytvorenia.TabIndex = 12
        '
        'BLookUpVytvoril
        '
        Me.BLookUpVytvoril.DajLenPrezeranie = False
        Me.BLookUpVytvoril.EditValueObject = Nothing
        Me.BLookUpVytvoril.EnterIndex = 0
        Me.BLookUpVytvoril.EnterMoveNextControl = True
        Me.BLookUpVytvoril.EnterStop = False
        Me.BLookUpVytvoril.HodnotaAutomatickyPamatat = False
        Me.BLookUpVytvoril.Location = New System.Drawing.Point(293, 81)
        Me.BLookUpVytvoril.Name = "BLookUpVytvoril"
        Me.BLookUpVytvoril.NoCriteriaAutoHodnota = False
        Me.BLookUpVytvoril.NoUpAndDown = True
        Me.BLookUpVytvoril.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpVytvoril.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BLookUpVytvoril.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpVytvoril.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BLookUpVytvoril.Properties.NullText = "-"
        Me.BLookUpVytvoril.Size = New System.Drawing.Size(103, 20)
        Me.BLookUpVytvoril.StyleController = Me.BLayoutControl1
        Me.BLookUpVytvoril.TabIndex = 13
        Me.BLookUpVytvoril.VypniTriBodkyTlacitka = False
        '
        'BCalcEditVynosyPlan
        '
        Me.BCalcEditVynosyPlan.EnterIndex = 0
        Me.BCalcEditVynosyPlan.EnterMoveNextControl = True
        Me.BCalcEditVynosyPlan.EnterStop = False
        Me.BCalcEditVynosyPlan.HodnotaAutomatickyPamatat = False
        Me.BCalcEditVynosyPlan.Location = New System.Drawing.Point(107, 129)
        Me.BCalcEditVynosyPlan.Name = "BCalcEditVynosyPlan"
        Me.BCalcEditVynosyPlan.NemenitDisabledColor = False
        Me.BCalcEditVynosyPlan.NezobrazovatKalkulacku = True
        Me.BCalcEditVynosyPlan.NezobrazovatNulu = False
        Me.BCalcEditVynosyPlan.Size = New System.Drawing.Size(89, 20)
        Me.BCalcEditVynosyPlan.StyleController = Me.BLayoutControl1
        Me.BCalcEditVynosyPlan.TabIndex = 38
        Me.BCalcEditVynosyPlan.ZobrazovatNulyZaDesCiarkou = False
        '
        'BDateEditOtvorene
        '
        Me.BDateEditOtvorene.EditValue = Nothing
        Me.BDateEditOtvorene.EnterIndex = 0
        Me.BDateEditOtvorene.EnterMoveNextControl = True
        Me.BDateEditOtvorene.EnterStop = False
        Me.BDateEditOtvorene.HodnotaAutomatickyPamatat = False
        Me.BDateEditOtvorene.Location = New System.Drawing.Point(107, 105)
        Me.BDateEditOtvorene.Name = "BDateEditOtvorene"
        Me.BDateEditOtvorene.NoUpAndDown = True
        Me.BDateEditOtvorene.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BDateEditOtvorene.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BDateEditOtvorene.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BDateEditOtvorene.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BDateEditOtvorene.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.BDateEditOtvorene.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Classic
        Me.BDateEditOtvorene.Properties.DisplayFormat.FormatString = "ddd dd.MM.yyyy"
        Me.BDateEditOtvorene.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.BDateEditOtvorene.Properties.Mask.EditMask = "ddd dd.MM.yyyy"
        Me.BDateEditOtvorene.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.DateTimeAdvancingCaret
        Me.BDateEditOtvorene.Properties.ShowWeekNumbers = True
        Me.BDateEditOtvorene.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.BDateEditOtvorene.Size = New System.Drawing.Size(89, 20)
        Me.BDateEditOtvorene.StyleController = Me.BLayoutControl1
        Me.BDateEditOtvorene.TabIndex = 65
        '
        'BCalcEditVynosy
        '
        Me.BCalcEditVynosy.EnterIndex = 0
        Me.BCalcEditVynosy.EnterMoveNextControl = True
        Me.BCalcEditVynosy.EnterStop = False
        Me.BCalcEditVynosy.HodnotaAutomatickyPamatat = False
        Me.BCalcEditVynosy.Location = New System.Drawing.Point(293, 129)
        Me.BCalcEditVynosy.Name = "BCalcEditVynosy"
        Me.BCalcEditVynosy.NemenitDisabledColor = False
        Me.BCalcEditVynosy.NezobrazovatKalkulacku = True
        Me.BCalcEditVynosy.NezobrazovatNulu = False
        Me.BCalcEditVynosy.Size = New System.Drawing.Size(103, 20)
        Me.BCalcEditVynosy.StyleController = Me.BLayoutControl1
        Me.BCalcEditVynosy.TabIndex = 38
        Me.BCalcEditVynosy.ZobrazovatNulyZaDesCiarkou = False
        '
        'BDateEditUzavrete
        '
        Me.BDateEditUzavrete.EditValue = Nothing
        Me.BDateEditUzavrete.EnterIndex = 0
        Me.BDateEditUzavrete.EnterMoveNextControl = True
        Me.BDateEditUzavrete.EnterStop = False
        Me.BDateEditUzavrete.HodnotaAutomatickyPamatat = False
        Me.BDateEditUzavrete.Location = New System.Drawing.Point(293, 105)
        Me.BDateEditUzavrete.Name = "BDateEditUzavrete"
        Me.BDateEditUzavrete.NoUpAndDown = True
        Me.BDateEditUzavrete.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BDateEditUzavrete.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BDateEditUzavrete.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BDateEditUzavrete.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BDateEditUzavrete.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.BDateEditUzavrete.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Classic
        Me.BDateEditUzavrete.Properties.DisplayFormat.FormatString = "ddd dd.MM.yyyy"
        Me.BDateEditUzavrete.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.BDateEditUzavrete.Properties.Mask.EditMask = "ddd dd.MM.yyyy"
        Me.BDateEditUzavrete.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.DateTimeAdvancingCaret
        Me.BDateEditUzavrete.Properties.ShowWeekNumbers = True
        Me.BDateEditUzavrete.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.BDateEditUzavrete.Size = New System.Drawing.Size(103, 20)
        Me.BDateEditUzavrete.StyleController = Me.BLayoutControl1
        Me.BDateEditUzavrete.TabIndex = 65
        '
        'BCheckedComboBoxDalsiZodp
        '
        Me.BCheckedComboBoxDalsiZodp.EnterMoveNextControl = True
        Me.BCheckedComboBoxDalsiZodp.HodnotaAutomatickyPamatat = False
        Me.BCheckedComboBoxDalsiZodp.Location = New System.Drawing.Point(293, 47)
        Me.BCheckedComboBoxDalsiZodp.Name = "BCheckedComboBoxDalsiZodp"
        Me.BCheckedComboBoxDalsiZodp.NoCriteriaAutoHodnota = False
        Me.BCheckedComboBoxDalsiZodp.NoUpAndDown = False
        Me.BCheckedComboBoxDalsiZodp.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(248, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(223, Byte), Integer))
        Me.BCheckedComboBoxDalsiZodp.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.BCheckedComboBoxDalsiZodp.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCheckedComboBoxDalsiZodp.Properties.IncrementalSearch = True
        Me.BCheckedComboBoxDalsiZodp.Size = New System.Drawing.Size(103, 20)
        Me.BCheckedComboBoxDalsiZodp.StyleController = Me.BLayoutControl1
        Me.BCheckedComboBoxDalsiZodp.TabIndex = 185
        '
        'EditPopisZavady
        '
        Me.EditPopisZavady.Location = New System.Drawing.Point(24, 63)
        Me.EditPopisZavady.Name = "EditPopisZavady"
        Me.EditPopisZavady.NoUpAndDown = False
        Me.EditPopisZavady.Size = New System.Drawing.Size(246, 56)
        Me.EditPopisZavady.StyleController = Me.BLayoutControl1
        Me.EditPopisZavady.TabIndex = 194
        '
        'EditPopisPrac
        '
        Me.EditPopisPrac.Location = New System.Drawing.Point(24, 139)
        Me.EditPopisPrac.Name = "EditPopisPrac"
        Me.EditPopisPrac.NoUpAndDown = False
        Me.EditPopisPrac.Size = New System.Drawing.Size(246, 58)
        Me.EditPopisPrac.StyleController = Me.BLayoutControl1
        Me.EditPopisPrac.TabIndex = 196
        '
        'EditStavPriPreberani
        '
        Me.EditStavPriPreberani.Location = New System.Drawing.Point(284, 65)
        Me.EditStavPriPreberani.Name = "EditStavPriPreberani"
        Me.EditStavPriPreberani.NoUpAndDown = False
        Me.EditStavPriPreberani.Size = New System.Drawing.Size(260, 54)
        Me.EditStavPriPreberani.StyleController = Me.BLayoutControl1
        Me.EditStavPriPreberani.TabIndex = 195
        '
        'EditPrislusenstvo
        '
        Me.EditPrislusenstvo.Location = New System.Drawing.Point(284, 141)
        Me.EditPrislusenstvo.Name = "EditPrislusenstvo"
        Me.EditPrislusenstvo.NoUpAndDown = False
        Me.EditPrislusenstvo.Size = New System.Drawing.Size(260, 56)
        Me.EditPrislusenstvo.StyleController = Me.BLayoutControl1
        Me.EditPrislusenstvo.TabIndex = 197
        '
        'BCheckedComboBoxSleduju
        '
        Me.BCheckedComboBoxSleduju.EnterMoveNextControl = True
        Me.BCheckedComboBoxSleduju.HodnotaAutomatickyPamatat = False
        Me.BCheckedComboBoxSleduju.Location = New System.Drawing.Point(493, 47)
        Me.BCheckedComboBoxSleduju.Name = "BCheckedComboBoxSleduju"
        Me.BCheckedComboBoxSleduju.NoCriteriaAutoHodnota = False
        Me.BCheckedComboBoxSleduju.NoUpAndDown = False
        Me.BCheckedComboBoxSleduju.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(248, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(223, Byte), Integer))
        Me.BCheckedComboBoxSleduju.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.BCheckedComboBoxSleduju.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCheckedComboBoxSleduju.Properties.IncrementalSearch = True
        Me.BCheckedComboBoxSleduju.Size = New System.Drawing.Size(51, 20)
        Me.BCheckedComboBoxSleduju.StyleController = Me.BLayoutControl1
        Me.BCheckedComboBoxSleduju.TabIndex = 185
        '
        'LayoutControlItemPopis2
        '
        Me.LayoutControlItemPopis2.Control = Me.BTextEditPopis2
        Me.LayoutControlItemPopis2.CustomizationFormText = "Popis2"
        Me.LayoutControlItemPopis2.Location = New System.Drawing.Point(0, 96)
        Me.LayoutControlItemPopis2.Name = "LayoutControlItemPopis2"
        Me.LayoutControlItemPopis2.Size = New System.Drawing.Size(524, 24)
        Me.LayoutControlItemPopis2.Text = resources.GetString("LayoutControlItemPopis2.Text")
        Me.LayoutControlItemPopis2.TextSize = New System.Drawing.Size(65, 13)
        '
        'LayoutControlItemOrganizacia1
        '
        Me.LayoutControlItemOrganizacia1.Control = Me.BSearchLookUpEditPartner
        Me.LayoutControlItemOrganizacia1.CustomizationFormText = "Partner"
        Me.LayoutControlItemOrganizacia1.Location = New System.Drawing.Point(0, 377)
        Me.LayoutControlItemOrganizacia1.Name = "LayoutControlItemOrganizacia1"
        Me.LayoutControlItemOrganizacia1.Size = New System.Drawing.Size(548, 24)
        Me.LayoutControlItemOrganizacia1.Text = "Partner"
        Me.LayoutControlItemOrganizacia1.TextSize = New System.Drawing.Size(63, 13)
        '
        'BLayoutControlItemPodKategorie
        '
        Me.BLayoutControlItemPodKategorie.Control = Me.BCheckedComboBoxEditXpcPodKategorie
        Me.BLayoutControlItemPodKategorie.Location = New System.Drawing.Point(267, 24)
        Me.BLayoutControlItemPodKategorie.Name = "BLayoutControlItemPodKategorie"
        Me.BLayoutControlItemPodKategorie.Size = New System.Drawing.Size(243, 24)
        Me.BLayoutControlItemPodKategorie.Text = resources.GetString("BLayoutControlItemPodKategorie.Text")
        Me.BLayoutControlItemPodKategorie.TextSize = New System.Drawing.Size(50, 20)
        '
        'BLayoutControlItemKategoria2
        '
        Me.BLayoutControlItemKategoria2.Control = Me.BLookUpKategoria2
        Me.BLayoutControlItemKategoria2.Location = New System.Drawing.Point(267, 24)
        Me.BLayoutControlItemKategoria2.Name = "BLayoutControlItemKategoria2"
        Me.BLayoutControlItemKategoria2.Size = New System.Drawing.Size(243, 24)
        Me.BLayoutControlItemKategoria2.Text = resources.GetString("BLayoutControlItemKategoria2.Text")
        Me.BLayoutControlItemKategoria2.TextSize = New System.Drawing.Size(50, 20)
        '
        'BLayoutControlItem4
        '
        Me.BLayoutControlItem4.Control = Me.BLookUpEditStavUctovny
        Me.BLayoutControlItem4.Location = New System.Drawing.Point(180, 106)
        Me.BLayoutControlItem4.Name = "BLayoutControlItem4"
        Me.BLayoutControlItem4.Size = New System.Drawing.Size(344, 24)
        Me.BLayoutControlItem4.Text = resources.GetString("BLayoutControlItem4.Text")
        Me.BLayoutControlItem4.TextSize = New System.Drawing.Size(71, 13)
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1, Me.TabbedControlGroup1})
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(568, 428)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.BXtraTabControl1
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 201)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 8, 2)
        Me.LayoutControlItem1.Size = New System.Drawing.Size(548, 207)
        Me.LayoutControlItem1.TextVisible = False
        '
        'TabbedControlGroup1
        '
        Me.TabbedControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.TabbedControlGroup1.Name = "TabbedControlGroup1"
        Me.TabbedControlGroup1.SelectedTabPage = Me.LayoutControlGroup2
        Me.TabbedControlGroup1.Size = New System.Drawing.Size(548, 201)
        Me.TabbedControlGroup1.TabPages.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlGroup2, Me.LayoutControlGroup4, Me.LayoutControlGroup3, Me.BLayoutControlGroup1})
        '
        'LayoutControlGroup2
        '
        Me.LayoutControlGroup2.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItemPopis, Me.LayoutControlItem11, Me.LayoutControlItem10, Me.LayoutControlItem12, Me.LayoutControlItem18, Me.LayoutControlItemOrganizacia, Me.EmptySpaceItem7, Me.EmptySpaceItem12, Me.EmptySpaceItem13, Me.EmptySpaceItem2, Me.LayoutDatumPredaja, Me.EmptySpaceItem1})
        Me.LayoutControlGroup2.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup2.Name = "LayoutControlGroup2"
        Me.LayoutControlGroup2.Size = New System.Drawing.Size(524, 154)
        Me.LayoutControlGroup2.Text = resources.GetString("LayoutControlGroup2.Text")
        '
        'LayoutControlItemPopis
        '
        Me.LayoutControlItemPopis.Control = Me.BTextEditPopis
        Me.LayoutControlItemPopis.CustomizationFormText = "Popis aktivity:"
        Me.LayoutControlItemPopis.Location = New System.Drawing.Point(0, 34)
        Me.LayoutControlItemPopis.Name = "LayoutControlItemPopis"
        Me.LayoutControlItemPopis.Size = New System.Drawing.Size(524, 24)
        Me.LayoutControlItemPopis.Text = resources.GetString("LayoutControlItemPopis.Text")
        Me.LayoutControlItemPopis.TextSize = New System.Drawing.Size(71, 13)
        '
        'LayoutControlItem11
        '
        Me.LayoutControlItem11.Control = Me.BDateEditTerminDokoncenia
        Me.LayoutControlItem11.CustomizationFormText = "Termín dokonč."
        Me.LayoutControlItem11.Location = New System.Drawing.Point(0, 58)
        Me.LayoutControlItem11.Name = "LayoutControlItem11"
        Me.LayoutControlItem11.Size = New System.Drawing.Size(170, 24)
        Me.LayoutControlItem11.Text = resources.GetString("LayoutControlItem11.Text")
        Me.LayoutControlItem11.TextSize = New System.Drawing.Size(71, 13)
        '
        'LayoutControlItem10
        '
        Me.LayoutControlItem10.Control = Me.BLookUpZodpovedny
        Me.LayoutControlItem10.CustomizationFormText = "Zodpovedný"
        Me.LayoutControlItem10.Location = New System.Drawing.Point(180, 58)
        Me.LayoutControlItem10.Name = "LayoutControlItem10"
        Me.LayoutControlItem10.Size = New System.Drawing.Size(170, 24)
        Me.LayoutControlItem10.Text = resources.GetString("LayoutControlItem10.Text")
        Me.LayoutControlItem10.TextSize = New System.Drawing.Size(71, 13)
        '
        'LayoutControlItem12
        '
        Me.LayoutControlItem12.Control = Me.BLookUpStav
        Me.LayoutControlItem12.CustomizationFormText = "Stav aktivity"
        Me.LayoutControlItem12.Location = New System.Drawing.Point(0, 82)
        Me.LayoutControlItem12.Name = "LayoutControlItem12"
        Me.LayoutControlItem12.Size = New System.Drawing.Size(170, 24)
        Me.LayoutControlItem12.Text = resources.GetString("LayoutControlItem12.Text")
        Me.LayoutControlItem12.TextSize = New System.Drawing.Size(71, 13)
        '
        'LayoutControlItem18
        '
        Me.LayoutControlItem18.Control = Me.BCheckDokonceny
        Me.LayoutControlItem18.CustomizationFormText = "Dokončený"
        Me.LayoutControlItem18.Location = New System.Drawing.Point(180, 82)
        Me.LayoutControlItem18.Name = "LayoutControlItem18"
        Me.LayoutControlItem18.Size = New System.Drawing.Size(344, 24)
        Me.LayoutControlItem18.Text = resources.GetString("LayoutControlItem18.Text")
        Me.LayoutControlItem18.TextVisible = False
        '
        'LayoutControlItemOrganizacia
        '
        Me.LayoutControlItemOrganizacia.Control = Me.BGridLookUpEditOrganizacia
        Me.LayoutControlItemOrganizacia.CustomizationFormText = "Organizácia"
        Me.LayoutControlItemOrganizacia.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItemOrganizacia.Name = "LayoutControlItemOrganizacia"
        Me.LayoutControlItemOrganizacia.Size = New System.Drawing.Size(350, 24)
        Me.LayoutControlItemOrganizacia.Text = resources.GetString("LayoutControlItemOrganizacia.Text")
        Me.LayoutControlItemOrganizacia.TextSize = New System.Drawing.Size(71, 13)
        '
        'EmptySpaceItem7
        '
        Me.EmptySpaceItem7.Location = New System.Drawing.Point(180, 106)
        Me.EmptySpaceItem7.Name = "EmptySpaceItem7"
        Me.EmptySpaceItem7.Size = New System.Drawing.Size(344, 48)
        '
        'EmptySpaceItem12
        '
        Me.EmptySpaceItem12.Location = New System.Drawing.Point(350, 58)
        Me.EmptySpaceItem12.Name = "EmptySpaceItem12"
        Me.EmptySpaceItem12.Size = New System.Drawing.Size(174, 24)
        '
        'EmptySpaceItem13
        '
        Me.EmptySpaceItem13.Location = New System.Drawing.Point(350, 0)
        Me.EmptySpaceItem13.Name = "EmptySpaceItem13"
        Me.EmptySpaceItem13.Size = New System.Drawing.Size(174, 24)
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(0, 24)
        Me.EmptySpaceItem2.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem2.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(524, 10)
        Me.EmptySpaceItem2.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        '
        'LayoutDatumPredaja
        '
        Me.LayoutDatumPredaja.Control = Me.EditDatumPredaja
        Me.LayoutDatumPredaja.Location = New System.Drawing.Point(0, 106)
        Me.LayoutDatumPredaja.Name = "LayoutDatumPredaja"
        Me.LayoutDatumPredaja.Size = New System.Drawing.Size(170, 48)
        Me.LayoutDatumPredaja.Text = resources.GetString("LayoutDatumPredaja.Text")
        Me.LayoutDatumPredaja.TextSize = New System.Drawing.Size(71, 13)
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(170, 58)
        Me.EmptySpaceItem1.MaxSize = New System.Drawing.Size(10, 0)
        Me.EmptySpaceItem1.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(10, 96)
        Me.EmptySpaceItem1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        '
        'LayoutControlGroup4
        '
        Me.LayoutControlGroup4.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem13, Me.LayoutControlItem3, Me.LayoutControlItem4, Me.EmptySpaceItem3, Me.LayoutControlItem24, Me.LayoutControlItem14, Me.EmptySpaceItem5, Me.EmptySpaceItem9, Me.EmptySpaceItem11, Me.BLayoutControlItem1, Me.BLayoutControlItem2})
        Me.LayoutControlGroup4.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup4.Name = "LayoutControlGroup4"
        Me.LayoutControlGroup4.Size = New System.Drawing.Size(524, 154)
        Me.LayoutControlGroup4.Text = resources.GetString("LayoutControlGroup4.Text")
        '
        'LayoutControlItem13
        '
        Me.LayoutControlItem13.Control = Me.BGridLookUpEditNadProjekt
        Me.LayoutControlItem13.CustomizationFormText = "Nad.prípad"
        Me.LayoutControlItem13.Location = New System.Drawing.Point(0, 58)
        Me.LayoutControlItem13.Name = "LayoutControlItem13"
        Me.LayoutControlItem13.Size = New System.Drawing.Size(233, 24)
        Me.LayoutControlItem13.Text = resources.GetString("LayoutControlItem13.Text")
        Me.LayoutControlItem13.TextSize = New System.Drawing.Size(71, 13)
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.BLookUpKategoria
        Me.LayoutControlItem3.CustomizationFormText = "Kategória"
        Me.LayoutControlItem3.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(233, 24)
        Me.LayoutControlItem3.Text = resources.GetString("LayoutControlItem3.Text")
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(71, 13)
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.BLookUpPodkategoria
        Me.LayoutControlItem4.CustomizationFormText = "Podkategória"
        Me.LayoutControlItem4.Location = New System.Drawing.Point(243, 0)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(281, 24)
        Me.LayoutControlItem4.Text = resources.GetString("LayoutControlItem4.Text")
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(71, 13)
        '
        'EmptySpaceItem3
        '
        Me.EmptySpaceItem3.Location = New System.Drawing.Point(233, 0)
        Me.EmptySpaceItem3.MaxSize = New System.Drawing.Size(10, 0)
        Me.EmptySpaceItem3.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem3.Name = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Size = New System.Drawing.Size(10, 48)
        Me.EmptySpaceItem3.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        '
        'LayoutControlItem24
        '
        Me.LayoutControlItem24.Control = Me.ImageComboBoxEditPriorita
        Me.LayoutControlItem24.CustomizationFormText = "Pirorita 2"
        Me.LayoutControlItem24.Location = New System.Drawing.Point(0, 24)
        Me.LayoutControlItem24.Name = "LayoutControlItem24"
        Me.LayoutControlItem24.Size = New System.Drawing.Size(145, 24)
        Me.LayoutControlItem24.Text = resources.GetString("LayoutControlItem24.Text")
        Me.LayoutControlItem24.TextSize = New System.Drawing.Size(71, 13)
        '
        'LayoutControlItem14
        '
        Me.LayoutControlItem14.Control = Me.BCalcEditPercenta
        Me.LayoutControlItem14.CustomizationFormText = "Hotové %"
        Me.LayoutControlItem14.Location = New System.Drawing.Point(145, 24)
        Me.LayoutControlItem14.MinSize = New System.Drawing.Size(87, 24)
        Me.LayoutControlItem14.Name = "LayoutControlItem14"
        Me.LayoutControlItem14.Size = New System.Drawing.Size(88, 24)
        Me.LayoutControlItem14.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem14.Text = resources.GetString("LayoutControlItem14.Text")
        Me.LayoutControlItem14.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItem14.TextSize = New System.Drawing.Size(49, 13)
        Me.LayoutControlItem14.TextToControlDistance = 5
        '
        'EmptySpaceItem5
        '
        Me.EmptySpaceItem5.Location = New System.Drawing.Point(0, 48)
        Me.EmptySpaceItem5.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem5.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem5.Name = "EmptySpaceItem5"
        Me.EmptySpaceItem5.Size = New System.Drawing.Size(524, 10)
        Me.EmptySpaceItem5.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        '
        'EmptySpaceItem9
        '
        Me.EmptySpaceItem9.Location = New System.Drawing.Point(243, 24)
        Me.EmptySpaceItem9.Name = "EmptySpaceItem9"
        Me.EmptySpaceItem9.Size = New System.Drawing.Size(281, 24)
        '
        'EmptySpaceItem11
        '
        Me.EmptySpaceItem11.Location = New System.Drawing.Point(233, 58)
        Me.EmptySpaceItem11.Name = "EmptySpaceItem11"
        Me.EmptySpaceItem11.Size = New System.Drawing.Size(291, 96)
        '
        'BLayoutControlItem1
        '
        Me.BLayoutControlItem1.Control = Me.BGridLookUpEditPrevadzka
        Me.BLayoutControlItem1.Location = New System.Drawing.Point(0, 82)
        Me.BLayoutControlItem1.Name = "BLayoutControlItem1"
        Me.BLayoutControlItem1.Size = New System.Drawing.Size(233, 24)
        Me.BLayoutControlItem1.Text = resources.GetString("BLayoutControlItem1.Text")
        Me.BLayoutControlItem1.TextSize = New System.Drawing.Size(71, 13)
        '
        'BLayoutControlItem2
        '
        Me.BLayoutControlItem2.Control = Me.BGridLookUpEditZariadenie
        Me.BLayoutControlItem2.Location = New System.Drawing.Point(0, 106)
        Me.BLayoutControlItem2.Name = "BLayoutControlItem2"
        Me.BLayoutControlItem2.Size = New System.Drawing.Size(233, 48)
        Me.BLayoutControlItem2.Text = resources.GetString("BLayoutControlItem2.Text")
        Me.BLayoutControlItem2.TextSize = New System.Drawing.Size(71, 13)
        '
        'LayoutControlGroup3
        '
        Me.LayoutControlGroup3.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem8, Me.LayoutControlItem9, Me.LayoutControlItem26, Me.LayoutControlItem46, Me.LayoutControlItem5, Me.EmptySpaceItem4, Me.EmptySpaceItem6, Me.LayoutControlItem2, Me.LayoutControlItem6, Me.LayoutControlItem87, Me.EmptySpaceItem10, Me.EmptySpaceItem14, Me.BLayoutControlItem3, Me.BLayoutControlItem5, Me.EmptySpaceItem8, Me.LayoutControlItem7, Me.BLayoutControlItem6})
        Me.LayoutControlGroup3.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup3.Name = "LayoutControlGroup3"
        Me.LayoutControlGroup3.Size = New System.Drawing.Size(524, 154)
        Me.LayoutControlGroup3.Text = resources.GetString("LayoutControlGroup3.Text")
        '
        'LayoutControlItem8
        '
        Me.LayoutControlItem8.Control = Me.BDateEditDatumVytvorenia
        Me.LayoutControlItem8.CustomizationFormText = "Vytvorené"
        Me.LayoutControlItem8.Location = New System.Drawing.Point(0, 34)
        Me.LayoutControlItem8.Name = "LayoutControlItem8"
        Me.LayoutControlItem8.Size = New System.Drawing.Size(176, 24)
        Me.LayoutControlItem8.Text = resources.GetString("LayoutControlItem8.Text")
        Me.LayoutControlItem8.TextSize = New System.Drawing.Size(71, 13)
        '
        'LayoutControlItem9
        '
        Me.LayoutControlItem9.Control = Me.BLookUpVytvoril
        Me.LayoutControlItem9.CustomizationFormText = "Vytvoril"
        Me.LayoutControlItem9.Location = New System.Drawing.Point(186, 34)
        Me.LayoutControlItem9.Name = "LayoutControlItem9"
        Me.LayoutControlItem9.Size = New System.Drawing.Size(190, 24)
        Me.LayoutControlItem9.Text = resources.GetString("LayoutControlItem9.Text")
        Me.LayoutControlItem9.TextSize = New System.Drawing.Size(71, 13)
        '
        'LayoutControlItem26
        '
        Me.LayoutControlItem26.Control = Me.BCalcEditVynosyPlan
        Me.LayoutControlItem26.CustomizationFormText = "Plánované tržby"
        Me.LayoutControlItem26.Location = New System.Drawing.Point(0, 82)
        Me.LayoutControlItem26.Name = "LayoutControlItem26"
        Me.LayoutControlItem26.Size = New System.Drawing.Size(176, 24)
        Me.LayoutControlItem26.Text = resources.GetString("LayoutControlItem26.Text")
        Me.LayoutControlItem26.TextSize = New System.Drawing.Size(71, 13)
        '
        'LayoutControlItem46
        '
        Me.LayoutControlItem46.Control = Me.BDateEditOtvorene
        Me.LayoutControlItem46.CustomizationFormText = "Otvorené"
        Me.LayoutControlItem46.Location = New System.Drawing.Point(0, 58)
        Me.LayoutControlItem46.Name = "LayoutControlItem46"
        Me.LayoutControlItem46.Size = New System.Drawing.Size(176, 24)
        Me.LayoutControlItem46.Text = resources.GetString("LayoutControlItem46.Text")
        Me.LayoutControlItem46.TextSize = New System.Drawing.Size(71, 13)
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.Control = Me.BCalcEditVynosy
        Me.LayoutControlItem5.CustomizationFormText = "Skutočné tržby"
        Me.LayoutControlItem5.Location = New System.Drawing.Point(186, 82)
        Me.LayoutControlItem5.Name = "LayoutControlItem5"
        Me.LayoutControlItem5.Size = New System.Drawing.Size(190, 48)
        Me.LayoutControlItem5.Text = resources.GetString("LayoutControlItem5.Text")
        Me.LayoutControlItem5.TextSize = New System.Drawing.Size(71, 13)
        '
        'EmptySpaceItem4
        '
        Me.EmptySpaceItem4.Location = New System.Drawing.Point(176, 0)
        Me.EmptySpaceItem4.MaxSize = New System.Drawing.Size(10, 0)
        Me.EmptySpaceItem4.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem4.Name = "EmptySpaceItem4"
        Me.EmptySpaceItem4.Size = New System.Drawing.Size(10, 130)
        Me.EmptySpaceItem4.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        '
        'EmptySpaceItem6
        '
        Me.EmptySpaceItem6.Location = New System.Drawing.Point(386, 107)
        Me.EmptySpaceItem6.Name = "EmptySpaceItem6"
        Me.EmptySpaceItem6.Size = New System.Drawing.Size(138, 23)
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.BTextEditCislo
        Me.LayoutControlItem2.CustomizationFormText = "Číslo aktivity:"
        Me.LayoutControlItem2.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(176, 24)
        Me.LayoutControlItem2.Text = resources.GetString("LayoutControlItem2.Text")
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(71, 13)
        '
        'LayoutControlItem6
        '
        Me.LayoutControlItem6.Control = Me.BDateEditUzavrete
        Me.LayoutControlItem6.CustomizationFormText = "Uzavreté"
        Me.LayoutControlItem6.Location = New System.Drawing.Point(186, 58)
        Me.LayoutControlItem6.Name = "LayoutControlItem6"
        Me.LayoutControlItem6.Size = New System.Drawing.Size(190, 24)
        Me.LayoutControlItem6.Text = resources.GetString("LayoutControlItem6.Text")
        Me.LayoutControlItem6.TextSize = New System.Drawing.Size(71, 13)
        '
        'LayoutControlItem87
        '
        Me.LayoutControlItem87.Control = Me.BCheckedComboBoxDalsiZodp
        Me.LayoutControlItem87.CustomizationFormText = "Ďalší zodp."
        Me.LayoutControlItem87.Location = New System.Drawing.Point(186, 0)
        Me.LayoutControlItem87.Name = "LayoutControlItem87"
        Me.LayoutControlItem87.Size = New System.Drawing.Size(190, 24)
        Me.LayoutControlItem87.Text = resources.GetString("LayoutControlItem87.Text")
        Me.LayoutControlItem87.TextSize = New System.Drawing.Size(71, 13)
        '
        'EmptySpaceItem10
        '
        Me.EmptySpaceItem10.Location = New System.Drawing.Point(0, 24)
        Me.EmptySpaceItem10.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem10.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem10.Name = "EmptySpaceItem10"
        Me.EmptySpaceItem10.Size = New System.Drawing.Size(176, 10)
        Me.EmptySpaceItem10.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        '
        'EmptySpaceItem14
        '
        Me.EmptySpaceItem14.Location = New System.Drawing.Point(186, 24)
        Me.EmptySpaceItem14.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem14.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem14.Name = "EmptySpaceItem14"
        Me.EmptySpaceItem14.Size = New System.Drawing.Size(190, 10)
        Me.EmptySpaceItem14.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        '
        'BLayoutControlItem3
        '
        Me.BLayoutControlItem3.Control = Me.BCheckEditSledovakAkoZakazku
        Me.BLayoutControlItem3.Location = New System.Drawing.Point(0, 130)
        Me.BLayoutControlItem3.Name = "BLayoutControlItem3"
        Me.BLayoutControlItem3.Size = New System.Drawing.Size(524, 24)
        Me.BLayoutControlItem3.TextVisible = False
        '
        'BLayoutControlItem5
        '
        Me.BLayoutControlItem5.Control = Me.UPanelOsoba1
        Me.BLayoutControlItem5.CustomizationFormText = "Osoba"
        Me.BLayoutControlItem5.Location = New System.Drawing.Point(386, 24)
        Me.BLayoutControlItem5.Name = "BLayoutControlItem5"
        Me.BLayoutControlItem5.Size = New System.Drawing.Size(138, 83)
        Me.BLayoutControlItem5.Text = resources.GetString("BLayoutControlItem5.Text")
        Me.BLayoutControlItem5.TextLocation = DevExpress.Utils.Locations.Top
        Me.BLayoutControlItem5.TextSize = New System.Drawing.Size(71, 13)
        '
        'EmptySpaceItem8
        '
        Me.EmptySpaceItem8.Location = New System.Drawing.Point(376, 0)
        Me.EmptySpaceItem8.MaxSize = New System.Drawing.Size(10, 0)
        Me.EmptySpaceItem8.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem8.Name = "EmptySpaceItem8"
        Me.EmptySpaceItem8.Size = New System.Drawing.Size(10, 130)
        Me.EmptySpaceItem8.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        '
        'LayoutControlItem7
        '
        Me.LayoutControlItem7.Control = Me.BCheckedComboBoxSleduju
        Me.LayoutControlItem7.ControlAlignment = System.Drawing.ContentAlignment.TopLeft
        Me.LayoutControlItem7.CustomizationFormText = "Sleduje"
        Me.LayoutControlItem7.Location = New System.Drawing.Point(386, 0)
        Me.LayoutControlItem7.Name = "LayoutControlItem7"
        Me.LayoutControlItem7.Size = New System.Drawing.Size(138, 24)
        Me.LayoutControlItem7.Text = resources.GetString("LayoutControlItem7.Text")
        Me.LayoutControlItem7.TextSize = New System.Drawing.Size(71, 13)
        '
        'BLayoutControlGroup1
        '
        Me.BLayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutPopisZavady, Me.LayoutPopisPrac, Me.EmptySpaceItem15, Me.LayoutSatvPriPreberani, Me.LayoutPrislusenstvo})
        Me.BLayoutControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlGroup1.Name = "BLayoutControlGroup1"
        Me.BLayoutControlGroup1.Size = New System.Drawing.Size(524, 154)
        Me.BLayoutControlGroup1.Text = resources.GetString("BLayoutControlGroup1.Text")
        '
        'LayoutPopisZavady
        '
        Me.LayoutPopisZavady.Control = Me.EditPopisZavady
        Me.LayoutPopisZavady.CustomizationFormText = "Popis závady"
        Me.LayoutPopisZavady.Location = New System.Drawing.Point(0, 0)
        Me.LayoutPopisZavady.Name = "LayoutPopisZavady"
        Me.LayoutPopisZavady.Size = New System.Drawing.Size(250, 76)
        Me.LayoutPopisZavady.Text = resources.GetString("LayoutPopisZavady.Text")
        Me.LayoutPopisZavady.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutPopisZavady.TextSize = New System.Drawing.Size(71, 13)
        '
        'LayoutPopisPrac
        '
        Me.LayoutPopisPrac.Control = Me.EditPopisPrac
        Me.LayoutPopisPrac.CustomizationFormText = "Popis prác"
        Me.LayoutPopisPrac.Location = New System.Drawing.Point(0, 76)
        Me.LayoutPopisPrac.Name = "LayoutPopisPrac"
        Me.LayoutPopisPrac.Size = New System.Drawing.Size(250, 78)
        Me.LayoutPopisPrac.Text = resources.GetString("LayoutPopisPrac.Text")
        Me.LayoutPopisPrac.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutPopisPrac.TextSize = New System.Drawing.Size(71, 13)
        '
        'EmptySpaceItem15
        '
        Me.EmptySpaceItem15.CustomizationFormText = "EmptySpaceItem15"
        Me.EmptySpaceItem15.Location = New System.Drawing.Point(250, 0)
        Me.EmptySpaceItem15.MaxSize = New System.Drawing.Size(10, 0)
        Me.EmptySpaceItem15.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem15.Name = "EmptySpaceItem15"
        Me.EmptySpaceItem15.Size = New System.Drawing.Size(10, 154)
        Me.EmptySpaceItem15.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        '
        'LayoutSatvPriPreberani
        '
        Me.LayoutSatvPriPreberani.Control = Me.EditStavPriPreberani
        Me.LayoutSatvPriPreberani.CustomizationFormText = "Stav pri prevzatí"
        Me.LayoutSatvPriPreberani.Location = New System.Drawing.Point(260, 0)
        Me.LayoutSatvPriPreberani.Name = "LayoutSatvPriPreberani"
        Me.LayoutSatvPriPreberani.Size = New System.Drawing.Size(264, 76)
        Me.LayoutSatvPriPreberani.Text = resources.GetString("LayoutSatvPriPreberani.Text")
        Me.LayoutSatvPriPreberani.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutSatvPriPreberani.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutSatvPriPreberani.TextSize = New System.Drawing.Size(50, 13)
        Me.LayoutSatvPriPreberani.TextToControlDistance = 5
        '
        'LayoutPrislusenstvo
        '
        Me.LayoutPrislusenstvo.Control = Me.EditPrislusenstvo
        Me.LayoutPrislusenstvo.CustomizationFormText = "Príslušenstvo"
        Me.LayoutPrislusenstvo.Location = New System.Drawing.Point(260, 76)
        Me.LayoutPrislusenstvo.Name = "LayoutPrislusenstvo"
        Me.LayoutPrislusenstvo.Size = New System.Drawing.Size(264, 78)
        Me.LayoutPrislusenstvo.Text = resources.GetString("LayoutPrislusenstvo.Text")
        Me.LayoutPrislusenstvo.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutPrislusenstvo.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutPrislusenstvo.TextSize = New System.Drawing.Size(50, 13)
        Me.LayoutPrislusenstvo.TextToControlDistance = 5
        '
        'BCalcEditDobaSplatnosti
        '
        Me.BCalcEditDobaSplatnosti.EnterIndex = 0
        Me.BCalcEditDobaSplatnosti.EnterStop = False
        Me.BCalcEditDobaSplatnosti.HodnotaAutomatickyPamatat = False
        Me.BCalcEditDobaSplatnosti.Location = New System.Drawing.Point(103, 153)
        Me.BCalcEditDobaSplatnosti.MenuManager = Me.BarManagerEdit
        Me.BCalcEditDobaSplatnosti.Name = "BCalcEditDobaSplatnosti"
        Me.BCalcEditDobaSplatnosti.NemenitDisabledColor = False
        Me.BCalcEditDobaSplatnosti.NezobrazovatKalkulacku = True
        Me.BCalcEditDobaSplatnosti.NezobrazovatNulu = False
        Me.BCalcEditDobaSplatnosti.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCalcEditDobaSplatnosti.Size = New System.Drawing.Size(93, 20)
        Me.BCalcEditDobaSplatnosti.StyleController = Me.BLayoutControl1
        Me.BCalcEditDobaSplatnosti.TabIndex = 203
        Me.BCalcEditDobaSplatnosti.ZobrazovatNulyZaDesCiarkou = False
        '
        'BLayoutControlItem6
        '
        Me.BLayoutControlItem6.Control = Me.BCalcEditDobaSplatnosti
        Me.BLayoutControlItem6.Location = New System.Drawing.Point(0, 106)
        Me.BLayoutControlItem6.Name = "BLayoutControlItem6"
        Me.BLayoutControlItem6.Size = New System.Drawing.Size(176, 24)
        Me.BLayoutControlItem6.Text = resources.GetString("BLayoutControlItem6.Text")
        Me.BLayoutControlItem6.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.BLayoutControlItem6.TextSize = New System.Drawing.Size(74, 13)
        Me.BLayoutControlItem6.TextToControlDistance = 5
        '
        'EditPripadReklamacia
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.ClientSize = New System.Drawing.Size(568, 496)
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Name = "EditPripadReklamacia"
        Me.Text = resources.GetString("$this.Text")
        Me.Controls.SetChildIndex(Me.UcStyriEditTlacitka1, 0)
        Me.Controls.SetChildIndex(Me.BLayoutControl1, 0)
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.BLookUpEditStavUctovny.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EditDatumPredaja.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EditDatumPredaja.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpKategoria2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckedComboBoxEditXpcPodKategorie.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditSledovakAkoZakazku.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BGridLookUpEditZariadenie.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BGridLookUpEditPrevadzka.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BSearchLookUpEditLinq1View, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BXtraTabControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BXtraTabControl1.ResumeLayout(False)
        CType(Me.BGridLookUpEditOrganizacia.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditPopis2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditCislo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditPopis.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BGridLookUpEditNadProjekt.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpKategoria.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditTerminDokoncenia.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditTerminDokoncenia.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpZodpovedny.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpStav.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ImageComboBoxEditPriorita.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditPercenta.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckDokonceny.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BSearchLookUpEditPartner.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpPodkategoria.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditDatumVytvorenia.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditDatumVytvorenia.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpVytvoril.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditVynosyPlan.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditOtvorene.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditOtvorene.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditVynosy.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditUzavrete.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditUzavrete.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckedComboBoxDalsiZodp.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EditPopisZavady.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EditPopisPrac.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EditStavPriPreberani.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EditPrislusenstvo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckedComboBoxSleduju.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemPopis2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemOrganizacia1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemPodKategorie, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemKategoria2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TabbedControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemPopis, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem18, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemOrganizacia, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutDatumPredaja, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem24, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem26, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem46, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem87, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutPopisZavady, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutPopisPrac, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutSatvPriPreberani, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutPrislusenstvo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditDobaSplatnosti.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub


End Class
