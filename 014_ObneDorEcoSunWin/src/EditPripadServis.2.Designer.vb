Partial Class EditPripadServis
    Inherits EcoSun.Win.EditPripadBase

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EditPripadServis))
        Dim EditorButtonImageOptions5 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject9 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject10 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject11 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject12 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.BCheckEditUzavrete = New ObneDor.Fw.Win.bCheckEdit()
        Me.BSpinEditPocetDni = New ObneDor.Fw.Win.bSpinEdit()
        Me.BCalcEditStavTacho = New ObneDor.Fw.Win.bCalcEdit()
        Me.EditPrijatePotvrdenie = New ObneDor.Fw.Win.bMemoEdit()
        Me.BImageComboBoxEditPrioritaZALDERA = New ObneDor.Fw.Win.bImageComboBoxEdit()
        Me.BLookUpKategoria2 = New ObneDor.Fw.Win.bLookUpEditXpc()
        Me.BCheckedComboBoxEditXpcPodKategorie = New ObneDor.Fw.Win.bCheckedComboBoxEditXpc()
        Me.UPanelOsoba1 = New ObneDor.EcoSun.Win.uPanelOsoba()
        Me.EditDatumPredaja = New ObneDor.Fw.Win.bDateEdit()
        Me.EditPrislusenstvo = New ObneDor.Fw.Win.bMemoEdit()
        Me.EditPopisPrac = New ObneDor.Fw.Win.bMemoEdit()
        Me.EditStavPriPreberani = New ObneDor.Fw.Win.bMemoEdit()
        Me.EditPopisZavady = New ObneDor.Fw.Win.bMemoEdit()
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
        Me.tabVE = New ObneDor.Fw.Win.bXtraTabPage()
        Me.tabPE = New ObneDor.Fw.Win.bXtraTabPage()
        Me.tabVI = New ObneDor.Fw.Win.bXtraTabPage()
        Me.tabPI = New ObneDor.Fw.Win.bXtraTabPage()
        Me.tabPolozky = New ObneDor.Fw.Win.bXtraTabPage()
        Me.tabOD = New ObneDor.Fw.Win.bXtraTabPage()
        Me.tabOV = New ObneDor.Fw.Win.bXtraTabPage()
        Me.tabCP = New ObneDor.Fw.Win.bXtraTabPage()
        Me.tabPolOPF = New ObneDor.Fw.Win.bXtraTabPage()
        Me.tabBilancia = New ObneDor.Fw.Win.bXtraTabPage()
        Me.BTextEditPopis2 = New ObneDor.Fw.Win.bTextEdit()
        Me.BSearchLookUpEditPartner = New ObneDor.Fw.Win.bSearchLookUpEditLinq()
        Me.GridView5 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.BGridLookUpEditOrganizacia = New ObneDor.Fw.Win.bSearchLookUpEditLinq()
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.BCalcEditVynosy = New ObneDor.Fw.Win.bCalcEdit()
        Me.EditDatumOznamene = New ObneDor.Fw.Win.bDateEdit()
        Me.BTextEditCislo = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEditPopis = New ObneDor.Fw.Win.bTextEdit()
        Me.BGridLookUpEditNadProjekt = New ObneDor.EcoSun.Win.bSearchLookUpEditLinqPripad()
        Me.GridView2 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.BLookUpKategoria = New ObneDor.Fw.Win.bLookUpEditXpc()
        Me.BDateEditTerminDokoncenia = New ObneDor.Fw.Win.bDateEdit()
        Me.BLookUpZodpovedny = New ObneDor.Fw.Win.bLookUpEditXpc()
        Me.BLookUpStav = New ObneDor.Fw.Win.bLookUpEditXpc()
        Me.ImageComboBoxEditPriorita = New ObneDor.Fw.Win.bImageComboBoxEdit()
        Me.BCalcEditPercenta = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCheckDokonceny = New ObneDor.Fw.Win.bCheckEdit()
        Me.BLookUpStav2 = New ObneDor.Fw.Win.bLookUpEditXpc()
        Me.BGridLookUpEditZiskalOsoba = New ObneDor.Fw.Win.bSearchLookUpEditLinq()
        Me.GridView41 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.BLookUpPodkategoria = New ObneDor.Fw.Win.bLookUpEditXpc()
        Me.BDateEditDatumVytvorenia = New ObneDor.Fw.Win.bDateEdit()
        Me.BLookUpVytvoril = New ObneDor.Fw.Win.bLookUpEditXpc()
        Me.BCalcEditVynosyPlan = New ObneDor.Fw.Win.bCalcEdit()
        Me.BDateEditOtvorene = New ObneDor.Fw.Win.bDateEdit()
        Me.BDateEditUzavrete = New ObneDor.Fw.Win.bDateEdit()
        Me.BCheckedComboBoxDalsiZodp = New ObneDor.Fw.Win.bCheckedComboBoxEdit()
        Me.BCheckEditSledovakAkoZakazku = New ObneDor.Fw.Win.bCheckEdit()
        Me.BLookUpEditXpcHS = New ObneDor.Fw.Win.bLookUpEditXpc()
        Me.BCalcEditPrijataZaloha = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCheckedComboBoxSleduju = New ObneDor.Fw.Win.bCheckedComboBoxEdit()
        Me.BTextEditMiesto = New ObneDor.Fw.Win.bTextEdit()
        Me.LayoutControlItemPopis2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemOrganizacia1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemPodKategorie = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemPrioritaZALDERA = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemKategoria2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutPrijatePotvrdenie = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.lciStavTacho = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem5 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutDatumPredaja1 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.BLayoutControlItem6 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemUzavrete = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem15 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.BLayoutControlItemZiskalOsoba = New ObneDor.Fw.Win.bLayoutControlItem()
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
        Me.LayoutControlItemMiesto = New ObneDor.Fw.Win.bLayoutControlItem()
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
        Me.BLayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem3 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem4 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlGroup3 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem8 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem9 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem26 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem46 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem4 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.EmptySpaceItem6 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.EmptySpaceItem8 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem6 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem87 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem10 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.EmptySpaceItem14 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.BLayoutControlItem1 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.BLayoutControlItem5 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem16 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutControlItem7 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem16 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.ControlGroupTexty = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutPopisZavady = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutPopisPrac = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutPrislusenstvo = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem15 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutSatvPriPreberani = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BCalcEditDobaSplatnosti = New ObneDor.Fw.Win.bCalcEdit()
        Me.BLayoutControlItem7 = New ObneDor.Fw.Win.bLayoutControlItem()
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.BCheckEditUzavrete.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BSpinEditPocetDni.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditStavTacho.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EditPrijatePotvrdenie.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BImageComboBoxEditPrioritaZALDERA.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpKategoria2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckedComboBoxEditXpcPodKategorie.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EditDatumPredaja.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EditDatumPredaja.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EditPrislusenstvo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EditPopisPrac.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EditStavPriPreberani.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EditPopisZavady.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BGridLookUpEditZariadenie.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BGridLookUpEditPrevadzka.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BSearchLookUpEditLinq1View, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BXtraTabControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BXtraTabControl1.SuspendLayout()
        CType(Me.BTextEditPopis2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BSearchLookUpEditPartner.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BGridLookUpEditOrganizacia.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditVynosy.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EditDatumOznamene.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EditDatumOznamene.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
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
        CType(Me.BLookUpStav2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BGridLookUpEditZiskalOsoba.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView41, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpPodkategoria.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditDatumVytvorenia.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditDatumVytvorenia.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpVytvoril.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditVynosyPlan.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditOtvorene.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditOtvorene.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditUzavrete.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditUzavrete.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckedComboBoxDalsiZodp.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditSledovakAkoZakazku.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditXpcHS.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditPrijataZaloha.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckedComboBoxSleduju.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditMiesto.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemPopis2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemOrganizacia1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemPodKategorie, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemPrioritaZALDERA, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemKategoria2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutPrijatePotvrdenie, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciStavTacho, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutDatumPredaja1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemUzavrete, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemZiskalOsoba, System.ComponentModel.ISupportInitialize).BeginInit()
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
        CType(Me.LayoutControlItemMiesto, System.ComponentModel.ISupportInitialize).BeginInit()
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
        CType(Me.BLayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem26, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem46, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem87, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem16, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem16, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ControlGroupTexty, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutPopisZavady, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutPopisPrac, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutPrislusenstvo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutSatvPriPreberani, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditDobaSplatnosti.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem7, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditDobaSplatnosti)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditUzavrete)
        Me.BLayoutControl1.Controls.Add(Me.BSpinEditPocetDni)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditStavTacho)
        Me.BLayoutControl1.Controls.Add(Me.EditPrijatePotvrdenie)
        Me.BLayoutControl1.Controls.Add(Me.BImageComboBoxEditPrioritaZALDERA)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpKategoria2)
        Me.BLayoutControl1.Controls.Add(Me.BCheckedComboBoxEditXpcPodKategorie)
        Me.BLayoutControl1.Controls.Add(Me.UPanelOsoba1)
        Me.BLayoutControl1.Controls.Add(Me.EditDatumPredaja)
        Me.BLayoutControl1.Controls.Add(Me.EditPrislusenstvo)
        Me.BLayoutControl1.Controls.Add(Me.EditPopisPrac)
        Me.BLayoutControl1.Controls.Add(Me.EditStavPriPreberani)
        Me.BLayoutControl1.Controls.Add(Me.EditPopisZavady)
        Me.BLayoutControl1.Controls.Add(Me.BGridLookUpEditZariadenie)
        Me.BLayoutControl1.Controls.Add(Me.BGridLookUpEditPrevadzka)
        Me.BLayoutControl1.Controls.Add(Me.BXtraTabControl1)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditPopis2)
        Me.BLayoutControl1.Controls.Add(Me.BSearchLookUpEditPartner)
        Me.BLayoutControl1.Controls.Add(Me.BGridLookUpEditOrganizacia)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditVynosy)
        Me.BLayoutControl1.Controls.Add(Me.EditDatumOznamene)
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
        Me.BLayoutControl1.Controls.Add(Me.BLookUpStav2)
        Me.BLayoutControl1.Controls.Add(Me.BGridLookUpEditZiskalOsoba)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpPodkategoria)
        Me.BLayoutControl1.Controls.Add(Me.BDateEditDatumVytvorenia)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpVytvoril)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditVynosyPlan)
        Me.BLayoutControl1.Controls.Add(Me.BDateEditOtvorene)
        Me.BLayoutControl1.Controls.Add(Me.BDateEditUzavrete)
        Me.BLayoutControl1.Controls.Add(Me.BCheckedComboBoxDalsiZodp)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditSledovakAkoZakazku)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditXpcHS)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditPrijataZaloha)
        Me.BLayoutControl1.Controls.Add(Me.BCheckedComboBoxSleduju)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditMiesto)
        resources.ApplyResources(Me.BLayoutControl1, "BLayoutControl1")
        Me.BLayoutControl1.HiddenItems.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItemPopis2, Me.LayoutControlItemOrganizacia1, Me.BLayoutControlItemPodKategorie, Me.BLayoutControlItemPrioritaZALDERA, Me.BLayoutControlItemKategoria2, Me.LayoutPrijatePotvrdenie, Me.lciStavTacho, Me.LayoutControlItem5, Me.LayoutDatumPredaja1, Me.BLayoutControlItem6, Me.BLayoutControlItemUzavrete, Me.LayoutControlItem15, Me.BLayoutControlItemZiskalOsoba})
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(782, 210, 836, 552)
        Me.BLayoutControl1.Root = Me.LayoutControlGroup1
        Me.BLayoutControl1.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
        '
        'BCheckEditUzavrete
        '
        Me.BCheckEditUzavrete.EnterIndex = 0
        Me.BCheckEditUzavrete.EnterMoveNextControl = True
        Me.BCheckEditUzavrete.EnterStop = False
        Me.BCheckEditUzavrete.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditUzavrete, "BCheckEditUzavrete")
        Me.BCheckEditUzavrete.Name = "BCheckEditUzavrete"
        Me.BCheckEditUzavrete.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BCheckEditUzavrete.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BCheckEditUzavrete.Properties.Caption = resources.GetString("BCheckEditUzavrete.Properties.Caption")
        Me.BCheckEditUzavrete.StyleController = Me.BLayoutControl1
        '
        'BSpinEditPocetDni
        '
        resources.ApplyResources(Me.BSpinEditPocetDni, "BSpinEditPocetDni")
        Me.BSpinEditPocetDni.MenuManager = Me.BarManagerEdit
        Me.BSpinEditPocetDni.Name = "BSpinEditPocetDni"
        Me.BSpinEditPocetDni.NoUpAndDown = True
        Me.BSpinEditPocetDni.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BSpinEditPocetDni.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BSpinEditPocetDni.StyleController = Me.BLayoutControl1
        '
        'BCalcEditStavTacho
        '
        Me.BCalcEditStavTacho.EnterIndex = 0
        Me.BCalcEditStavTacho.EnterStop = False
        Me.BCalcEditStavTacho.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditStavTacho, "BCalcEditStavTacho")
        Me.BCalcEditStavTacho.MenuManager = Me.BarManagerEdit
        Me.BCalcEditStavTacho.Name = "BCalcEditStavTacho"
        Me.BCalcEditStavTacho.NemenitDisabledColor = False
        Me.BCalcEditStavTacho.NezobrazovatKalkulacku = True
        Me.BCalcEditStavTacho.NezobrazovatNulu = False
        Me.BCalcEditStavTacho.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditStavTacho.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCalcEditStavTacho.StyleController = Me.BLayoutControl1
        Me.BCalcEditStavTacho.ZobrazovatNulyZaDesCiarkou = False
        '
        'EditPrijatePotvrdenie
        '
        resources.ApplyResources(Me.EditPrijatePotvrdenie, "EditPrijatePotvrdenie")
        Me.EditPrijatePotvrdenie.MenuManager = Me.BarManagerEdit
        Me.EditPrijatePotvrdenie.Name = "EditPrijatePotvrdenie"
        Me.EditPrijatePotvrdenie.NoUpAndDown = False
        Me.EditPrijatePotvrdenie.StyleController = Me.BLayoutControl1
        '
        'BImageComboBoxEditPrioritaZALDERA
        '
        Me.BImageComboBoxEditPrioritaZALDERA.EnterIndex = 0
        Me.BImageComboBoxEditPrioritaZALDERA.EnterStop = False
        Me.BImageComboBoxEditPrioritaZALDERA.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BImageComboBoxEditPrioritaZALDERA, "BImageComboBoxEditPrioritaZALDERA")
        Me.BImageComboBoxEditPrioritaZALDERA.MenuManager = Me.BarManagerEdit
        Me.BImageComboBoxEditPrioritaZALDERA.Name = "BImageComboBoxEditPrioritaZALDERA"
        Me.BImageComboBoxEditPrioritaZALDERA.NoUpAndDown = True
        Me.BImageComboBoxEditPrioritaZALDERA.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BImageComboBoxEditPrioritaZALDERA.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BImageComboBoxEditPrioritaZALDERA.StyleController = Me.BLayoutControl1
        '
        'BLookUpKategoria2
        '
        Me.BLookUpKategoria2.DajLenPrezeranie = False
        Me.BLookUpKategoria2.EditValueObject = Nothing
        Me.BLookUpKategoria2.EnterIndex = 0
        Me.BLookUpKategoria2.EnterStop = False
        Me.BLookUpKategoria2.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpKategoria2, "BLookUpKategoria2")
        Me.BLookUpKategoria2.MenuManager = Me.BarManagerEdit
        Me.BLookUpKategoria2.Name = "BLookUpKategoria2"
        Me.BLookUpKategoria2.NoCriteriaAutoHodnota = False
        Me.BLookUpKategoria2.NoUpAndDown = True
        Me.BLookUpKategoria2.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpKategoria2.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpKategoria2.StyleController = Me.BLayoutControl1
        Me.BLookUpKategoria2.VypniTriBodkyTlacitka = False
        '
        'BCheckedComboBoxEditXpcPodKategorie
        '
        Me.BCheckedComboBoxEditXpcPodKategorie.DajLenPrezeranie = False
        Me.BCheckedComboBoxEditXpcPodKategorie.EditValueObject = Nothing
        Me.BCheckedComboBoxEditXpcPodKategorie.EnterMoveNextControl = True
        Me.BCheckedComboBoxEditXpcPodKategorie.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckedComboBoxEditXpcPodKategorie, "BCheckedComboBoxEditXpcPodKategorie")
        Me.BCheckedComboBoxEditXpcPodKategorie.MenuManager = Me.BarManagerEdit
        Me.BCheckedComboBoxEditXpcPodKategorie.Name = "BCheckedComboBoxEditXpcPodKategorie"
        Me.BCheckedComboBoxEditXpcPodKategorie.NoCriteriaAutoHodnota = False
        Me.BCheckedComboBoxEditXpcPodKategorie.NoUpAndDown = False
        Me.BCheckedComboBoxEditXpcPodKategorie.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(248, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(223, Byte), Integer))
        Me.BCheckedComboBoxEditXpcPodKategorie.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.BCheckedComboBoxEditXpcPodKategorie.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCheckedComboBoxEditXpcPodKategorie.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCheckedComboBoxEditXpcPodKategorie.Properties.IncrementalSearch = True
        Me.BCheckedComboBoxEditXpcPodKategorie.StyleController = Me.BLayoutControl1
        Me.BCheckedComboBoxEditXpcPodKategorie.VypniTriBodkyTlacitka = False
        '
        'UPanelOsoba1
        '
        resources.ApplyResources(Me.UPanelOsoba1, "UPanelOsoba1")
        Me.UPanelOsoba1.Name = "UPanelOsoba1"
        Me.UPanelOsoba1.Osoba = Nothing
        Me.UPanelOsoba1.ZoznamOsob = Nothing
        '
        'EditDatumPredaja
        '
        resources.ApplyResources(Me.EditDatumPredaja, "EditDatumPredaja")
        Me.EditDatumPredaja.EnterIndex = 0
        Me.EditDatumPredaja.EnterStop = False
        Me.EditDatumPredaja.HodnotaAutomatickyPamatat = False
        Me.EditDatumPredaja.MenuManager = Me.BarManagerEdit
        Me.EditDatumPredaja.Name = "EditDatumPredaja"
        Me.EditDatumPredaja.NoUpAndDown = True
        Me.EditDatumPredaja.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("EditDatumPredaja.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.EditDatumPredaja.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("EditDatumPredaja.Properties.CalendarTimeProperties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.EditDatumPredaja.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Classic
        Me.EditDatumPredaja.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.EditDatumPredaja.StyleController = Me.BLayoutControl1
        '
        'EditPrislusenstvo
        '
        resources.ApplyResources(Me.EditPrislusenstvo, "EditPrislusenstvo")
        Me.EditPrislusenstvo.MenuManager = Me.BarManagerEdit
        Me.EditPrislusenstvo.Name = "EditPrislusenstvo"
        Me.EditPrislusenstvo.NoUpAndDown = False
        Me.EditPrislusenstvo.StyleController = Me.BLayoutControl1
        '
        'EditPopisPrac
        '
        resources.ApplyResources(Me.EditPopisPrac, "EditPopisPrac")
        Me.EditPopisPrac.MenuManager = Me.BarManagerEdit
        Me.EditPopisPrac.Name = "EditPopisPrac"
        Me.EditPopisPrac.NoUpAndDown = False
        Me.EditPopisPrac.StyleController = Me.BLayoutControl1
        '
        'EditStavPriPreberani
        '
        resources.ApplyResources(Me.EditStavPriPreberani, "EditStavPriPreberani")
        Me.EditStavPriPreberani.MenuManager = Me.BarManagerEdit
        Me.EditStavPriPreberani.Name = "EditStavPriPreberani"
        Me.EditStavPriPreberani.NoUpAndDown = False
        Me.EditStavPriPreberani.StyleController = Me.BLayoutControl1
        '
        'EditPopisZavady
        '
        resources.ApplyResources(Me.EditPopisZavady, "EditPopisZavady")
        Me.EditPopisZavady.MenuManager = Me.BarManagerEdit
        Me.EditPopisZavady.Name = "EditPopisZavady"
        Me.EditPopisZavady.NoUpAndDown = False
        Me.EditPopisZavady.StyleController = Me.BLayoutControl1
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
        resources.ApplyResources(Me.BGridLookUpEditZariadenie, "BGridLookUpEditZariadenie")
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
        Me.BGridLookUpEditZariadenie.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BGridLookUpEditZariadenie.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BGridLookUpEditZariadenie.Properties.NullText = resources.GetString("BGridLookUpEditZariadenie.Properties.NullText")
        Me.BGridLookUpEditZariadenie.Properties.PopupView = Me.GridView3
        Me.BGridLookUpEditZariadenie.StyleController = Me.BLayoutControl1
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
        resources.ApplyResources(Me.BGridLookUpEditPrevadzka, "BGridLookUpEditPrevadzka")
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
        Me.BGridLookUpEditPrevadzka.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BGridLookUpEditPrevadzka.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BGridLookUpEditPrevadzka.Properties.NullText = resources.GetString("BGridLookUpEditPrevadzka.Properties.NullText")
        Me.BGridLookUpEditPrevadzka.Properties.PopupView = Me.BSearchLookUpEditLinq1View
        Me.BGridLookUpEditPrevadzka.StyleController = Me.BLayoutControl1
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
        resources.ApplyResources(Me.BXtraTabControl1, "BXtraTabControl1")
        Me.BXtraTabControl1.Name = "BXtraTabControl1"
        Me.BXtraTabControl1.NoRestoreFromStorage = False
        Me.BXtraTabControl1.SelectedTabPage = Me.tabPoznamka
        Me.BXtraTabControl1.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.tabPoznamka, Me.tabUlohy, Me.tabPodpripady, Me.tabZariadenia, Me.tabPrilohy, Me.tabVykazPrac, Me.tabSpravy, Me.tabVE, Me.tabPE, Me.tabVI, Me.tabPI, Me.tabPolozky, Me.tabOD, Me.tabOV, Me.tabCP, Me.tabPolOPF, Me.tabBilancia})
        Me.BXtraTabControl1.TabStop = False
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
        'tabPodpripady
        '
        Me.tabPodpripady.ImageOptions.Image = My.Resources.Resources.ProjektOP
        Me.tabPodpripady.Name = "tabPodpripady"
        Me.tabPodpripady.PageVisibleByUser = True
        Me.tabPodpripady.PageVisibleOnFirstStart = False
        Me.tabPodpripady.RefreshPanelDataOnDeactivate = False
        resources.ApplyResources(Me.tabPodpripady, "tabPodpripady")
        Me.tabPodpripady.Visibility = True
        '
        'tabZariadenia
        '
        Me.tabZariadenia.ImageOptions.Image = My.Resources.Resources.BO_Product
        Me.tabZariadenia.Name = "tabZariadenia"
        Me.tabZariadenia.PageVisibleByUser = True
        Me.tabZariadenia.PageVisibleOnFirstStart = False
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
        'tabVykazPrac
        '
        Me.tabVykazPrac.ImageOptions.Image = My.Resources.Resources.VykazPrace
        Me.tabVykazPrac.Name = "tabVykazPrac"
        Me.tabVykazPrac.PageVisibleByUser = True
        Me.tabVykazPrac.PageVisibleOnFirstStart = False
        Me.tabVykazPrac.RefreshPanelDataOnDeactivate = False
        resources.ApplyResources(Me.tabVykazPrac, "tabVykazPrac")
        Me.tabVykazPrac.Visibility = True
        '
        'tabSpravy
        '
        Me.tabSpravy.ImageOptions.Image = My.Resources.Resources.comment
        Me.tabSpravy.Name = "tabSpravy"
        Me.tabSpravy.PageVisibleByUser = True
        Me.tabSpravy.PageVisibleOnFirstStart = True
        Me.tabSpravy.RefreshPanelDataOnDeactivate = False
        resources.ApplyResources(Me.tabSpravy, "tabSpravy")
        Me.tabSpravy.Visibility = True
        '
        'tabVE
        '
        Me.tabVE.ImageOptions.Image = My.Resources.Resources.vefa
        Me.tabVE.Name = "tabVE"
        Me.tabVE.PageVisibleByUser = True
        Me.tabVE.PageVisibleOnFirstStart = True
        Me.tabVE.RefreshPanelDataOnDeactivate = False
        resources.ApplyResources(Me.tabVE, "tabVE")
        Me.tabVE.Visibility = True
        '
        'tabPE
        '
        Me.tabPE.ImageOptions.Image = My.Resources.Resources.pefa
        Me.tabPE.Name = "tabPE"
        Me.tabPE.PageVisibleByUser = True
        Me.tabPE.PageVisibleOnFirstStart = True
        Me.tabPE.RefreshPanelDataOnDeactivate = False
        resources.ApplyResources(Me.tabPE, "tabPE")
        Me.tabPE.Visibility = True
        '
        'tabVI
        '
        Me.tabVI.ImageOptions.Image = My.Resources.Resources.vi
        Me.tabVI.Name = "tabVI"
        Me.tabVI.PageVisibleByUser = True
        Me.tabVI.PageVisibleOnFirstStart = True
        Me.tabVI.RefreshPanelDataOnDeactivate = False
        resources.ApplyResources(Me.tabVI, "tabVI")
        Me.tabVI.Visibility = True
        '
        'tabPI
        '
        Me.tabPI.ImageOptions.Image = My.Resources.Resources.pi
        Me.tabPI.Name = "tabPI"
        Me.tabPI.PageVisibleByUser = True
        Me.tabPI.PageVisibleOnFirstStart = True
        Me.tabPI.RefreshPanelDataOnDeactivate = False
        resources.ApplyResources(Me.tabPI, "tabPI")
        Me.tabPI.Visibility = True
        '
        'tabPolozky
        '
        Me.tabPolozky.ImageOptions.Image = My.Resources.Resources.polzoznam
        Me.tabPolozky.Name = "tabPolozky"
        Me.tabPolozky.PageVisibleByUser = True
        Me.tabPolozky.PageVisibleOnFirstStart = True
        Me.tabPolozky.RefreshPanelDataOnDeactivate = False
        resources.ApplyResources(Me.tabPolozky, "tabPolozky")
        Me.tabPolozky.Visibility = True
        '
        'tabOD
        '
        Me.tabOD.ImageOptions.Image = My.Resources.Resources.objd
        Me.tabOD.Name = "tabOD"
        Me.tabOD.PageVisibleByUser = True
        Me.tabOD.PageVisibleOnFirstStart = True
        Me.tabOD.RefreshPanelDataOnDeactivate = False
        resources.ApplyResources(Me.tabOD, "tabOD")
        Me.tabOD.Visibility = True
        '
        'tabOV
        '
        Me.tabOV.ImageOptions.Image = My.Resources.Resources.objv
        Me.tabOV.Name = "tabOV"
        Me.tabOV.PageVisibleByUser = True
        Me.tabOV.PageVisibleOnFirstStart = True
        Me.tabOV.RefreshPanelDataOnDeactivate = False
        resources.ApplyResources(Me.tabOV, "tabOV")
        Me.tabOV.Visibility = True
        '
        'tabCP
        '
        Me.tabCP.ImageOptions.Image = My.Resources.Resources.cp
        Me.tabCP.Name = "tabCP"
        Me.tabCP.PageVisibleByUser = True
        Me.tabCP.PageVisibleOnFirstStart = True
        Me.tabCP.RefreshPanelDataOnDeactivate = False
        resources.ApplyResources(Me.tabCP, "tabCP")
        Me.tabCP.Visibility = True
        '
        'tabPolOPF
        '
        Me.tabPolOPF.Name = "tabPolOPF"
        Me.tabPolOPF.PageVisibleByUser = True
        Me.tabPolOPF.PageVisibleOnFirstStart = True
        Me.tabPolOPF.RefreshPanelDataOnDeactivate = False
        resources.ApplyResources(Me.tabPolOPF, "tabPolOPF")
        Me.tabPolOPF.Visibility = True
        '
        'tabBilancia
        '
        Me.tabBilancia.ImageOptions.Image = My.Resources.Resources.trovyspisu
        Me.tabBilancia.Name = "tabBilancia"
        Me.tabBilancia.PageVisibleByUser = True
        Me.tabBilancia.PageVisibleOnFirstStart = True
        Me.tabBilancia.RefreshPanelDataOnDeactivate = False
        resources.ApplyResources(Me.tabBilancia, "tabBilancia")
        Me.tabBilancia.Visibility = True
        '
        'BTextEditPopis2
        '
        Me.BTextEditPopis2.EnterIndex = 0
        Me.BTextEditPopis2.EnterMoveNextControl = True
        Me.BTextEditPopis2.EnterStop = False
        Me.BTextEditPopis2.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditPopis2, "BTextEditPopis2")
        Me.BTextEditPopis2.Name = "BTextEditPopis2"
        Me.BTextEditPopis2.NoUpAndDown = True
        Me.BTextEditPopis2.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BTextEditPopis2.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditPopis2.ReadOnlyKeepNormalColors = True
        Me.BTextEditPopis2.StyleController = Me.BLayoutControl1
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
        resources.ApplyResources(Me.BSearchLookUpEditPartner, "BSearchLookUpEditPartner")
        Me.BSearchLookUpEditPartner.Name = "BSearchLookUpEditPartner"
        Me.BSearchLookUpEditPartner.NoUpAndDown = True
        Me.BSearchLookUpEditPartner.OknoZVonka = False
        Me.BSearchLookUpEditPartner.ParentObject = Nothing
        Me.BSearchLookUpEditPartner.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BSearchLookUpEditPartner.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BSearchLookUpEditPartner.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BSearchLookUpEditPartner.Properties.BestFitMode = DevExpress.XtraEditors.Controls.BestFitMode.BestFitResizePopup
        Me.BSearchLookUpEditPartner.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BSearchLookUpEditPartner.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BSearchLookUpEditPartner.Properties.NullText = resources.GetString("BSearchLookUpEditPartner.Properties.NullText")
        Me.BSearchLookUpEditPartner.Properties.PopupView = Me.GridView5
        Me.BSearchLookUpEditPartner.StyleController = Me.BLayoutControl1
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
        resources.ApplyResources(Me.BGridLookUpEditOrganizacia, "BGridLookUpEditOrganizacia")
        Me.BGridLookUpEditOrganizacia.Name = "BGridLookUpEditOrganizacia"
        Me.BGridLookUpEditOrganizacia.NoUpAndDown = True
        Me.BGridLookUpEditOrganizacia.OknoZVonka = False
        Me.BGridLookUpEditOrganizacia.ParentObject = Nothing
        Me.BGridLookUpEditOrganizacia.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BGridLookUpEditOrganizacia.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BGridLookUpEditOrganizacia.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BGridLookUpEditOrganizacia.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BGridLookUpEditOrganizacia.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BGridLookUpEditOrganizacia.Properties.NullText = resources.GetString("BGridLookUpEditOrganizacia.Properties.NullText")
        Me.BGridLookUpEditOrganizacia.Properties.PopupView = Me.GridView1
        Me.BGridLookUpEditOrganizacia.StyleController = Me.BLayoutControl1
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
        'BCalcEditVynosy
        '
        Me.BCalcEditVynosy.EnterIndex = 0
        Me.BCalcEditVynosy.EnterMoveNextControl = True
        Me.BCalcEditVynosy.EnterStop = False
        Me.BCalcEditVynosy.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditVynosy, "BCalcEditVynosy")
        Me.BCalcEditVynosy.Name = "BCalcEditVynosy"
        Me.BCalcEditVynosy.NemenitDisabledColor = False
        Me.BCalcEditVynosy.NezobrazovatKalkulacku = True
        Me.BCalcEditVynosy.NezobrazovatNulu = False
        Me.BCalcEditVynosy.StyleController = Me.BLayoutControl1
        Me.BCalcEditVynosy.ZobrazovatNulyZaDesCiarkou = False
        '
        'EditDatumOznamene
        '
        resources.ApplyResources(Me.EditDatumOznamene, "EditDatumOznamene")
        Me.EditDatumOznamene.EnterIndex = 0
        Me.EditDatumOznamene.EnterStop = False
        Me.EditDatumOznamene.HodnotaAutomatickyPamatat = False
        Me.EditDatumOznamene.Name = "EditDatumOznamene"
        Me.EditDatumOznamene.NoUpAndDown = True
        Me.EditDatumOznamene.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("EditDatumOznamene.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines)), New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("EditDatumOznamene.Properties.Buttons1"), DevExpress.XtraEditors.Controls.ButtonPredefines), resources.GetString("EditDatumOznamene.Properties.Buttons2"), CType(resources.GetObject("EditDatumOznamene.Properties.Buttons3"), Integer), CType(resources.GetObject("EditDatumOznamene.Properties.Buttons4"), Boolean), CType(resources.GetObject("EditDatumOznamene.Properties.Buttons5"), Boolean), CType(resources.GetObject("EditDatumOznamene.Properties.Buttons6"), Boolean), EditorButtonImageOptions5, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject9, SerializableAppearanceObject10, SerializableAppearanceObject11, SerializableAppearanceObject12, resources.GetString("EditDatumOznamene.Properties.Buttons7"), CType(resources.GetObject("EditDatumOznamene.Properties.Buttons8"), Object), CType(resources.GetObject("EditDatumOznamene.Properties.Buttons9"), DevExpress.Utils.SuperToolTip), CType(resources.GetObject("EditDatumOznamene.Properties.Buttons10"), DevExpress.Utils.ToolTipAnchor))})
        Me.EditDatumOznamene.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("EditDatumOznamene.Properties.CalendarTimeProperties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.EditDatumOznamene.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Classic
        Me.EditDatumOznamene.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.EditDatumOznamene.StyleController = Me.BLayoutControl1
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
        Me.BTextEditCislo.ReadOnlyKeepNormalColors = True
        Me.BTextEditCislo.StyleController = Me.BLayoutControl1
        '
        'BTextEditPopis
        '
        Me.BTextEditPopis.EnterIndex = 0
        Me.BTextEditPopis.EnterMoveNextControl = True
        Me.BTextEditPopis.EnterStop = False
        Me.BTextEditPopis.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditPopis, "BTextEditPopis")
        Me.BTextEditPopis.Name = "BTextEditPopis"
        Me.BTextEditPopis.NoUpAndDown = True
        Me.BTextEditPopis.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BTextEditPopis.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditPopis.ReadOnlyKeepNormalColors = True
        Me.BTextEditPopis.StyleController = Me.BLayoutControl1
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
        resources.ApplyResources(Me.BGridLookUpEditNadProjekt, "BGridLookUpEditNadProjekt")
        Me.BGridLookUpEditNadProjekt.Name = "BGridLookUpEditNadProjekt"
        Me.BGridLookUpEditNadProjekt.NoUpAndDown = True
        Me.BGridLookUpEditNadProjekt.OknoZVonka = False
        Me.BGridLookUpEditNadProjekt.ParentObject = Nothing
        Me.BGridLookUpEditNadProjekt.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BGridLookUpEditNadProjekt.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BGridLookUpEditNadProjekt.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BGridLookUpEditNadProjekt.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BGridLookUpEditNadProjekt.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BGridLookUpEditNadProjekt.Properties.NullText = resources.GetString("BGridLookUpEditNadProjekt.Properties.NullText")
        Me.BGridLookUpEditNadProjekt.Properties.PopupView = Me.GridView2
        Me.BGridLookUpEditNadProjekt.StyleController = Me.BLayoutControl1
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
        'BDateEditTerminDokoncenia
        '
        resources.ApplyResources(Me.BDateEditTerminDokoncenia, "BDateEditTerminDokoncenia")
        Me.BDateEditTerminDokoncenia.EnterIndex = 0
        Me.BDateEditTerminDokoncenia.EnterMoveNextControl = True
        Me.BDateEditTerminDokoncenia.EnterStop = False
        Me.BDateEditTerminDokoncenia.HodnotaAutomatickyPamatat = False
        Me.BDateEditTerminDokoncenia.Name = "BDateEditTerminDokoncenia"
        Me.BDateEditTerminDokoncenia.NoUpAndDown = True
        Me.BDateEditTerminDokoncenia.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BDateEditTerminDokoncenia.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BDateEditTerminDokoncenia.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BDateEditTerminDokoncenia.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDateEditTerminDokoncenia.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDateEditTerminDokoncenia.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.BDateEditTerminDokoncenia.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Classic
        Me.BDateEditTerminDokoncenia.Properties.DisplayFormat.FormatString = "ddd dd.MM.yyyy"
        Me.BDateEditTerminDokoncenia.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.BDateEditTerminDokoncenia.Properties.Mask.EditMask = resources.GetString("BDateEditTerminDokoncenia.Properties.Mask.EditMask")
        Me.BDateEditTerminDokoncenia.Properties.Mask.MaskType = CType(resources.GetObject("BDateEditTerminDokoncenia.Properties.Mask.MaskType"), DevExpress.XtraEditors.Mask.MaskType)
        Me.BDateEditTerminDokoncenia.Properties.ShowWeekNumbers = True
        Me.BDateEditTerminDokoncenia.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.BDateEditTerminDokoncenia.StyleController = Me.BLayoutControl1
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
        'ImageComboBoxEditPriorita
        '
        Me.ImageComboBoxEditPriorita.EnterIndex = 0
        Me.ImageComboBoxEditPriorita.EnterMoveNextControl = True
        Me.ImageComboBoxEditPriorita.EnterStop = False
        Me.ImageComboBoxEditPriorita.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.ImageComboBoxEditPriorita, "ImageComboBoxEditPriorita")
        Me.ImageComboBoxEditPriorita.Name = "ImageComboBoxEditPriorita"
        Me.ImageComboBoxEditPriorita.NoUpAndDown = True
        Me.ImageComboBoxEditPriorita.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("ImageComboBoxEditPriorita.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.ImageComboBoxEditPriorita.StyleController = Me.BLayoutControl1
        '
        'BCalcEditPercenta
        '
        Me.BCalcEditPercenta.EnterIndex = 0
        Me.BCalcEditPercenta.EnterMoveNextControl = True
        Me.BCalcEditPercenta.EnterStop = False
        Me.BCalcEditPercenta.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditPercenta, "BCalcEditPercenta")
        Me.BCalcEditPercenta.Name = "BCalcEditPercenta"
        Me.BCalcEditPercenta.NemenitDisabledColor = False
        Me.BCalcEditPercenta.NezobrazovatKalkulacku = True
        Me.BCalcEditPercenta.NezobrazovatNulu = False
        Me.BCalcEditPercenta.Properties.MaxLength = 2
        Me.BCalcEditPercenta.Properties.Precision = 0
        Me.BCalcEditPercenta.StyleController = Me.BLayoutControl1
        Me.BCalcEditPercenta.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCheckDokonceny
        '
        Me.BCheckDokonceny.EnterIndex = 0
        Me.BCheckDokonceny.EnterMoveNextControl = True
        Me.BCheckDokonceny.EnterStop = False
        Me.BCheckDokonceny.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckDokonceny, "BCheckDokonceny")
        Me.BCheckDokonceny.Name = "BCheckDokonceny"
        Me.BCheckDokonceny.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BCheckDokonceny.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BCheckDokonceny.Properties.Caption = resources.GetString("BCheckDokonceny.Properties.Caption")
        Me.BCheckDokonceny.StyleController = Me.BLayoutControl1
        '
        'BLookUpStav2
        '
        Me.BLookUpStav2.DajLenPrezeranie = False
        Me.BLookUpStav2.EditValueObject = Nothing
        Me.BLookUpStav2.EnterIndex = 0
        Me.BLookUpStav2.EnterMoveNextControl = True
        Me.BLookUpStav2.EnterStop = False
        Me.BLookUpStav2.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpStav2, "BLookUpStav2")
        Me.BLookUpStav2.Name = "BLookUpStav2"
        Me.BLookUpStav2.NoCriteriaAutoHodnota = False
        Me.BLookUpStav2.NoUpAndDown = True
        Me.BLookUpStav2.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpStav2.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BLookUpStav2.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpStav2.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpStav2.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpStav2.Properties.NullText = resources.GetString("BLookUpStav2.Properties.NullText")
        Me.BLookUpStav2.StyleController = Me.BLayoutControl1
        Me.BLookUpStav2.VypniTriBodkyTlacitka = False
        '
        'BGridLookUpEditZiskalOsoba
        '
        Me.BGridLookUpEditZiskalOsoba.CriteriaIgnorovat = False
        Me.BGridLookUpEditZiskalOsoba.DajLenPrezeranie = False
        Me.BGridLookUpEditZiskalOsoba.DetailMember = Nothing
        Me.BGridLookUpEditZiskalOsoba.EditValueObject = Nothing
        Me.BGridLookUpEditZiskalOsoba.EnterIndex = 0
        Me.BGridLookUpEditZiskalOsoba.EnterMoveNextControl = True
        Me.BGridLookUpEditZiskalOsoba.EnterStop = False
        Me.BGridLookUpEditZiskalOsoba.Funkcie = Nothing
        Me.BGridLookUpEditZiskalOsoba.HodnotaAutomatickyPamatat = False
        Me.BGridLookUpEditZiskalOsoba.LinqIFSource = Nothing
        resources.ApplyResources(Me.BGridLookUpEditZiskalOsoba, "BGridLookUpEditZiskalOsoba")
        Me.BGridLookUpEditZiskalOsoba.Name = "BGridLookUpEditZiskalOsoba"
        Me.BGridLookUpEditZiskalOsoba.NoUpAndDown = True
        Me.BGridLookUpEditZiskalOsoba.OknoZVonka = False
        Me.BGridLookUpEditZiskalOsoba.ParentObject = Nothing
        Me.BGridLookUpEditZiskalOsoba.Properties.AllowMouseWheel = False
        Me.BGridLookUpEditZiskalOsoba.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BGridLookUpEditZiskalOsoba.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BGridLookUpEditZiskalOsoba.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BGridLookUpEditZiskalOsoba.Properties.BestFitMode = DevExpress.XtraEditors.Controls.BestFitMode.BestFitResizePopup
        Me.BGridLookUpEditZiskalOsoba.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BGridLookUpEditZiskalOsoba.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BGridLookUpEditZiskalOsoba.Properties.NullText = resources.GetString("BGridLookUpEditZiskalOsoba.Properties.NullText")
        Me.BGridLookUpEditZiskalOsoba.Properties.PopupView = Me.GridView41
        Me.BGridLookUpEditZiskalOsoba.StyleController = Me.BLayoutControl1
        Me.BGridLookUpEditZiskalOsoba.View = Nothing
        Me.BGridLookUpEditZiskalOsoba.VypniEditTlacitka = False
        Me.BGridLookUpEditZiskalOsoba.VypniTriBodkyTlacitka = False
        Me.BGridLookUpEditZiskalOsoba.ZapniPictureButtons = False
        '
        'GridView41
        '
        Me.GridView41.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.GridView41.Name = "GridView41"
        Me.GridView41.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridView41.OptionsView.ShowGroupPanel = False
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
        Me.BLookUpPodkategoria.VypniTriBodkyTlacitka = True
        '
        'BDateEditDatumVytvorenia
        '
        resources.ApplyResources(Me.BDateEditDatumVytvorenia, "BDateEditDatumVytvorenia")
        Me.BDateEditDatumVytvorenia.EnterIndex = 0
        Me.BDateEditDatumVytvorenia.EnterMoveNextControl = True
        Me.BDateEditDatumVytvorenia.EnterStop = False
        Me.BDateEditDatumVytvorenia.HodnotaAutomatickyPamatat = False
        Me.BDateEditDatumVytvorenia.Name = "BDateEditDatumVytvorenia"
        Me.BDateEditDatumVytvorenia.NoUpAndDown = True
        Me.BDateEditDatumVytvorenia.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BDateEditDatumVytvorenia.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BDateEditDatumVytvorenia.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BDateEditDatumVytvorenia.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDateEditDatumVytvorenia.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDateEditDatumVytvorenia.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.BDateEditDatumVytvorenia.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Classic
        Me.BDateEditDatumVytvorenia.Properties.DisplayFormat.FormatString = "ddd dd.MM.yyyy"
        Me.BDateEditDatumVytvorenia.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.BDateEditDatumVytvorenia.Properties.Mask.EditMask = resources.GetString("BDateEditDatumVytvorenia.Properties.Mask.EditMask")
        Me.BDateEditDatumVytvorenia.Properties.Mask.MaskType = CType(resources.GetObject("BDateEditDatumVytvorenia.Properties.Mask.MaskType"), DevExpress.XtraEditors.Mask.MaskType)
        Me.BDateEditDatumVytvorenia.Properties.ShowWeekNumbers = True
        Me.BDateEditDatumVytvorenia.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.BDateEditDatumVytvorenia.StyleController = Me.BLayoutControl1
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
        Me.BLookUpVytvoril.StyleController = Me.BLayoutControl1
        Me.BLookUpVytvoril.VypniTriBodkyTlacitka = False
        '
        'BCalcEditVynosyPlan
        '
        Me.BCalcEditVynosyPlan.EnterIndex = 0
        Me.BCalcEditVynosyPlan.EnterMoveNextControl = True
        Me.BCalcEditVynosyPlan.EnterStop = False
        Me.BCalcEditVynosyPlan.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditVynosyPlan, "BCalcEditVynosyPlan")
        Me.BCalcEditVynosyPlan.Name = "BCalcEditVynosyPlan"
        Me.BCalcEditVynosyPlan.NemenitDisabledColor = False
        Me.BCalcEditVynosyPlan.NezobrazovatKalkulacku = True
        Me.BCalcEditVynosyPlan.NezobrazovatNulu = False
        Me.BCalcEditVynosyPlan.StyleController = Me.BLayoutControl1
        Me.BCalcEditVynosyPlan.ZobrazovatNulyZaDesCiarkou = False
        '
        'BDateEditOtvorene
        '
        resources.ApplyResources(Me.BDateEditOtvorene, "BDateEditOtvorene")
        Me.BDateEditOtvorene.EnterIndex = 0
        Me.BDateEditOtvorene.EnterMoveNextControl = True
        Me.BDateEditOtvorene.EnterStop = False
        Me.BDateEditOtvorene.HodnotaAutomatickyPamatat = False
        Me.BDateEditOtvorene.Name = "BDateEditOtvorene"
        Me.BDateEditOtvorene.NoUpAndDown = True
        Me.BDateEditOtvorene.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BDateEditOtvorene.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BDateEditOtvorene.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BDateEditOtvorene.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDateEditOtvorene.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDateEditOtvorene.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.BDateEditOtvorene.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Classic
        Me.BDateEditOtvorene.Properties.DisplayFormat.FormatString = "ddd dd.MM.yyyy"
        Me.BDateEditOtvorene.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.BDateEditOtvorene.Properties.Mask.EditMask = resources.GetString("BDateEditOtvorene.Properties.Mask.EditMask")
        Me.BDateEditOtvorene.Properties.Mask.MaskType = CType(resources.GetObject("BDateEditOtvorene.Properties.Mask.MaskType"), DevExpress.XtraEditors.Mask.MaskType)
        Me.BDateEditOtvorene.Properties.ShowWeekNumbers = True
        Me.BDateEditOtvorene.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.BDateEditOtvorene.StyleController = Me.BLayoutControl1
        '
        'BDateEditUzavrete
        '
        resources.ApplyResources(Me.BDateEditUzavrete, "BDateEditUzavrete")
        Me.BDateEditUzavrete.EnterIndex = 0
        Me.BDateEditUzavrete.EnterMoveNextControl = True
        Me.BDateEditUzavrete.EnterStop = False
        Me.BDateEditUzavrete.HodnotaAutomatickyPamatat = False
        Me.BDateEditUzavrete.Name = "BDateEditUzavrete"
        Me.BDateEditUzavrete.NoUpAndDown = True
        Me.BDateEditUzavrete.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BDateEditUzavrete.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BDateEditUzavrete.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BDateEditUzavrete.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDateEditUzavrete.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDateEditUzavrete.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.BDateEditUzavrete.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Classic
        Me.BDateEditUzavrete.Properties.DisplayFormat.FormatString = "ddd dd.MM.yyyy"
        Me.BDateEditUzavrete.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.BDateEditUzavrete.Properties.Mask.EditMask = resources.GetString("BDateEditUzavrete.Properties.Mask.EditMask")
        Me.BDateEditUzavrete.Properties.Mask.MaskType = CType(resources.GetObject("BDateEditUzavrete.Properties.Mask.MaskType"), DevExpress.XtraEditors.Mask.MaskType)
        Me.BDateEditUzavrete.Properties.ShowWeekNumbers = True
        Me.BDateEditUzavrete.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.BDateEditUzavrete.StyleController = Me.BLayoutControl1
        '
        'BCheckedComboBoxDalsiZodp
        '
        Me.BCheckedComboBoxDalsiZodp.EnterMoveNextControl = True
        Me.BCheckedComboBoxDalsiZodp.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckedComboBoxDalsiZodp, "BCheckedComboBoxDalsiZodp")
        Me.BCheckedComboBoxDalsiZodp.Name = "BCheckedComboBoxDalsiZodp"
        Me.BCheckedComboBoxDalsiZodp.NoCriteriaAutoHodnota = False
        Me.BCheckedComboBoxDalsiZodp.NoUpAndDown = False
        Me.BCheckedComboBoxDalsiZodp.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(248, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(223, Byte), Integer))
        Me.BCheckedComboBoxDalsiZodp.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.BCheckedComboBoxDalsiZodp.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCheckedComboBoxDalsiZodp.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCheckedComboBoxDalsiZodp.Properties.IncrementalSearch = True
        Me.BCheckedComboBoxDalsiZodp.StyleController = Me.BLayoutControl1
        '
        'BCheckEditSledovakAkoZakazku
        '
        Me.BCheckEditSledovakAkoZakazku.EnterIndex = 0
        Me.BCheckEditSledovakAkoZakazku.EnterStop = False
        Me.BCheckEditSledovakAkoZakazku.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditSledovakAkoZakazku, "BCheckEditSledovakAkoZakazku")
        Me.BCheckEditSledovakAkoZakazku.Name = "BCheckEditSledovakAkoZakazku"
        Me.BCheckEditSledovakAkoZakazku.Properties.Caption = resources.GetString("BCheckEditSledovakAkoZakazku.Properties.Caption")
        Me.BCheckEditSledovakAkoZakazku.StyleController = Me.BLayoutControl1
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
        'BCalcEditPrijataZaloha
        '
        Me.BCalcEditPrijataZaloha.EnterIndex = 0
        Me.BCalcEditPrijataZaloha.EnterMoveNextControl = True
        Me.BCalcEditPrijataZaloha.EnterStop = False
        Me.BCalcEditPrijataZaloha.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditPrijataZaloha, "BCalcEditPrijataZaloha")
        Me.BCalcEditPrijataZaloha.Name = "BCalcEditPrijataZaloha"
        Me.BCalcEditPrijataZaloha.NemenitDisabledColor = False
        Me.BCalcEditPrijataZaloha.NezobrazovatKalkulacku = True
        Me.BCalcEditPrijataZaloha.NezobrazovatNulu = False
        Me.BCalcEditPrijataZaloha.StyleController = Me.BLayoutControl1
        Me.BCalcEditPrijataZaloha.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCheckedComboBoxSleduju
        '
        Me.BCheckedComboBoxSleduju.EnterMoveNextControl = True
        Me.BCheckedComboBoxSleduju.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckedComboBoxSleduju, "BCheckedComboBoxSleduju")
        Me.BCheckedComboBoxSleduju.Name = "BCheckedComboBoxSleduju"
        Me.BCheckedComboBoxSleduju.NoCriteriaAutoHodnota = False
        Me.BCheckedComboBoxSleduju.NoUpAndDown = False
        Me.BCheckedComboBoxSleduju.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(248, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(223, Byte), Integer))
        Me.BCheckedComboBoxSleduju.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.BCheckedComboBoxSleduju.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCheckedComboBoxSleduju.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCheckedComboBoxSleduju.Properties.IncrementalSearch = True
        Me.BCheckedComboBoxSleduju.StyleController = Me.BLayoutControl1
        '
        'BTextEditMiesto
        '
        Me.BTextEditMiesto.EnterIndex = 0
        Me.BTextEditMiesto.EnterMoveNextControl = True
        Me.BTextEditMiesto.EnterStop = False
        Me.BTextEditMiesto.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditMiesto, "BTextEditMiesto")
        Me.BTextEditMiesto.Name = "BTextEditMiesto"
        Me.BTextEditMiesto.NoUpAndDown = True
        Me.BTextEditMiesto.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BTextEditMiesto.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditMiesto.ReadOnlyKeepNormalColors = True
        Me.BTextEditMiesto.StyleController = Me.BLayoutControl1
        '
        'LayoutControlItemPopis2
        '
        Me.LayoutControlItemPopis2.Control = Me.BTextEditPopis2
        resources.ApplyResources(Me.LayoutControlItemPopis2, "LayoutControlItemPopis2")
        Me.LayoutControlItemPopis2.Location = New System.Drawing.Point(0, 96)
        Me.LayoutControlItemPopis2.Name = "LayoutControlItemPopis2"
        Me.LayoutControlItemPopis2.Size = New System.Drawing.Size(524, 24)
        Me.LayoutControlItemPopis2.TextSize = New System.Drawing.Size(65, 13)
        '
        'LayoutControlItemOrganizacia1
        '
        Me.LayoutControlItemOrganizacia1.Control = Me.BSearchLookUpEditPartner
        resources.ApplyResources(Me.LayoutControlItemOrganizacia1, "LayoutControlItemOrganizacia1")
        Me.LayoutControlItemOrganizacia1.Location = New System.Drawing.Point(0, 377)
        Me.LayoutControlItemOrganizacia1.Name = "LayoutControlItemOrganizacia1"
        Me.LayoutControlItemOrganizacia1.Size = New System.Drawing.Size(548, 24)
        Me.LayoutControlItemOrganizacia1.TextSize = New System.Drawing.Size(63, 13)
        '
        'BLayoutControlItemPodKategorie
        '
        Me.BLayoutControlItemPodKategorie.Control = Me.BCheckedComboBoxEditXpcPodKategorie
        Me.BLayoutControlItemPodKategorie.Location = New System.Drawing.Point(267, 24)
        Me.BLayoutControlItemPodKategorie.Name = "BLayoutControlItemPodKategorie"
        Me.BLayoutControlItemPodKategorie.Size = New System.Drawing.Size(243, 24)
        resources.ApplyResources(Me.BLayoutControlItemPodKategorie, "BLayoutControlItemPodKategorie")
        Me.BLayoutControlItemPodKategorie.TextSize = New System.Drawing.Size(50, 20)
        '
        'BLayoutControlItemPrioritaZALDERA
        '
        Me.BLayoutControlItemPrioritaZALDERA.Control = Me.BImageComboBoxEditPrioritaZALDERA
        Me.BLayoutControlItemPrioritaZALDERA.Location = New System.Drawing.Point(267, 24)
        Me.BLayoutControlItemPrioritaZALDERA.Name = "BLayoutControlItemPrioritaZALDERA"
        Me.BLayoutControlItemPrioritaZALDERA.Size = New System.Drawing.Size(238, 24)
        resources.ApplyResources(Me.BLayoutControlItemPrioritaZALDERA, "BLayoutControlItemPrioritaZALDERA")
        Me.BLayoutControlItemPrioritaZALDERA.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.BLayoutControlItemPrioritaZALDERA.TextSize = New System.Drawing.Size(73, 13)
        Me.BLayoutControlItemPrioritaZALDERA.TextToControlDistance = 5
        '
        'BLayoutControlItemKategoria2
        '
        Me.BLayoutControlItemKategoria2.Control = Me.BLookUpKategoria2
        Me.BLayoutControlItemKategoria2.Location = New System.Drawing.Point(358, 0)
        Me.BLayoutControlItemKategoria2.Name = "BLayoutControlItemKategoria2"
        Me.BLayoutControlItemKategoria2.Size = New System.Drawing.Size(120, 130)
        resources.ApplyResources(Me.BLayoutControlItemKategoria2, "BLayoutControlItemKategoria2")
        Me.BLayoutControlItemKategoria2.TextSize = New System.Drawing.Size(50, 20)
        '
        'LayoutPrijatePotvrdenie
        '
        Me.LayoutPrijatePotvrdenie.Control = Me.EditPrijatePotvrdenie
        Me.LayoutPrijatePotvrdenie.Location = New System.Drawing.Point(209, 65)
        Me.LayoutPrijatePotvrdenie.Name = "LayoutPrijatePotvrdenie"
        Me.LayoutPrijatePotvrdenie.Size = New System.Drawing.Size(315, 65)
        resources.ApplyResources(Me.LayoutPrijatePotvrdenie, "LayoutPrijatePotvrdenie")
        Me.LayoutPrijatePotvrdenie.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutPrijatePotvrdenie.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutPrijatePotvrdenie.TextSize = New System.Drawing.Size(50, 13)
        Me.LayoutPrijatePotvrdenie.TextToControlDistance = 5
        '
        'lciStavTacho
        '
        Me.lciStavTacho.Control = Me.BCalcEditStavTacho
        Me.lciStavTacho.Location = New System.Drawing.Point(187, 105)
        Me.lciStavTacho.Name = "lciStavTacho"
        Me.lciStavTacho.Size = New System.Drawing.Size(186, 25)
        resources.ApplyResources(Me.lciStavTacho, "lciStavTacho")
        Me.lciStavTacho.TextSize = New System.Drawing.Size(71, 13)
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.Control = Me.BCalcEditVynosy
        resources.ApplyResources(Me.LayoutControlItem5, "LayoutControlItem5")
        Me.LayoutControlItem5.Location = New System.Drawing.Point(196, 82)
        Me.LayoutControlItem5.Name = "LayoutControlItem5"
        Me.LayoutControlItem5.Size = New System.Drawing.Size(178, 24)
        Me.LayoutControlItem5.TextSize = New System.Drawing.Size(71, 13)
        '
        'LayoutDatumPredaja1
        '
        Me.LayoutDatumPredaja1.Control = Me.EditDatumOznamene
        resources.ApplyResources(Me.LayoutDatumPredaja1, "LayoutDatumPredaja1")
        Me.LayoutDatumPredaja1.Location = New System.Drawing.Point(187, 106)
        Me.LayoutDatumPredaja1.Name = "LayoutDatumPredaja1"
        Me.LayoutDatumPredaja1.Size = New System.Drawing.Size(168, 24)
        Me.LayoutDatumPredaja1.TextSize = New System.Drawing.Size(50, 20)
        '
        'BLayoutControlItem6
        '
        Me.BLayoutControlItem6.Control = Me.BSpinEditPocetDni
        Me.BLayoutControlItem6.Location = New System.Drawing.Point(394, 82)
        Me.BLayoutControlItem6.Name = "BLayoutControlItem6"
        Me.BLayoutControlItem6.Size = New System.Drawing.Size(130, 24)
        resources.ApplyResources(Me.BLayoutControlItem6, "BLayoutControlItem6")
        Me.BLayoutControlItem6.TextSize = New System.Drawing.Size(71, 13)
        '
        'BLayoutControlItemUzavrete
        '
        Me.BLayoutControlItemUzavrete.Control = Me.BCheckEditUzavrete
        resources.ApplyResources(Me.BLayoutControlItemUzavrete, "BLayoutControlItemUzavrete")
        Me.BLayoutControlItemUzavrete.Location = New System.Drawing.Point(187, 106)
        Me.BLayoutControlItemUzavrete.Name = "BLayoutControlItemUzavrete"
        Me.BLayoutControlItemUzavrete.Size = New System.Drawing.Size(168, 24)
        Me.BLayoutControlItemUzavrete.TextVisible = False
        '
        'LayoutControlItem15
        '
        Me.LayoutControlItem15.Control = Me.BLookUpStav2
        resources.ApplyResources(Me.LayoutControlItem15, "LayoutControlItem15")
        Me.LayoutControlItem15.Location = New System.Drawing.Point(187, 106)
        Me.LayoutControlItem15.Name = "LayoutControlItem15"
        Me.LayoutControlItem15.Size = New System.Drawing.Size(297, 24)
        Me.LayoutControlItem15.TextSize = New System.Drawing.Size(50, 20)
        '
        'BLayoutControlItemZiskalOsoba
        '
        Me.BLayoutControlItemZiskalOsoba.Control = Me.BGridLookUpEditZiskalOsoba
        resources.ApplyResources(Me.BLayoutControlItemZiskalOsoba, "BLayoutControlItemZiskalOsoba")
        Me.BLayoutControlItemZiskalOsoba.Location = New System.Drawing.Point(0, 384)
        Me.BLayoutControlItemZiskalOsoba.Name = "BLayoutControlItemZiskalOsoba"
        Me.BLayoutControlItemZiskalOsoba.Size = New System.Drawing.Size(548, 24)
        Me.BLayoutControlItemZiskalOsoba.TextSize = New System.Drawing.Size(50, 20)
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
        Me.TabbedControlGroup1.TabPages.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlGroup2, Me.LayoutControlGroup4, Me.LayoutControlGroup3, Me.ControlGroupTexty})
        '
        'LayoutControlGroup2
        '
        Me.LayoutControlGroup2.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItemPopis, Me.LayoutControlItem11, Me.LayoutControlItem10, Me.LayoutControlItem12, Me.LayoutControlItem18, Me.LayoutControlItemOrganizacia, Me.EmptySpaceItem7, Me.EmptySpaceItem12, Me.EmptySpaceItem13, Me.EmptySpaceItem2, Me.LayoutDatumPredaja, Me.EmptySpaceItem1, Me.LayoutControlItemMiesto})
        Me.LayoutControlGroup2.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup2.Name = "LayoutControlGroup2"
        Me.LayoutControlGroup2.Size = New System.Drawing.Size(524, 154)
        resources.ApplyResources(Me.LayoutControlGroup2, "LayoutControlGroup2")
        '
        'LayoutControlItemPopis
        '
        Me.LayoutControlItemPopis.Control = Me.BTextEditPopis
        resources.ApplyResources(Me.LayoutControlItemPopis, "LayoutControlItemPopis")
        Me.LayoutControlItemPopis.Location = New System.Drawing.Point(0, 34)
        Me.LayoutControlItemPopis.Name = "LayoutControlItemPopis"
        Me.LayoutControlItemPopis.Size = New System.Drawing.Size(524, 24)
        Me.LayoutControlItemPopis.TextSize = New System.Drawing.Size(71, 13)
        '
        'LayoutControlItem11
        '
        Me.LayoutControlItem11.Control = Me.BDateEditTerminDokoncenia
        resources.ApplyResources(Me.LayoutControlItem11, "LayoutControlItem11")
        Me.LayoutControlItem11.Location = New System.Drawing.Point(0, 58)
        Me.LayoutControlItem11.Name = "LayoutControlItem11"
        Me.LayoutControlItem11.Size = New System.Drawing.Size(177, 24)
        Me.LayoutControlItem11.TextSize = New System.Drawing.Size(71, 13)
        '
        'LayoutControlItem10
        '
        Me.LayoutControlItem10.Control = Me.BLookUpZodpovedny
        resources.ApplyResources(Me.LayoutControlItem10, "LayoutControlItem10")
        Me.LayoutControlItem10.Location = New System.Drawing.Point(187, 58)
        Me.LayoutControlItem10.Name = "LayoutControlItem10"
        Me.LayoutControlItem10.Size = New System.Drawing.Size(186, 24)
        Me.LayoutControlItem10.TextSize = New System.Drawing.Size(71, 13)
        '
        'LayoutControlItem12
        '
        Me.LayoutControlItem12.Control = Me.BLookUpStav
        resources.ApplyResources(Me.LayoutControlItem12, "LayoutControlItem12")
        Me.LayoutControlItem12.Location = New System.Drawing.Point(0, 82)
        Me.LayoutControlItem12.Name = "LayoutControlItem12"
        Me.LayoutControlItem12.Size = New System.Drawing.Size(177, 24)
        Me.LayoutControlItem12.TextSize = New System.Drawing.Size(71, 13)
        '
        'LayoutControlItem18
        '
        Me.LayoutControlItem18.Control = Me.BCheckDokonceny
        resources.ApplyResources(Me.LayoutControlItem18, "LayoutControlItem18")
        Me.LayoutControlItem18.Location = New System.Drawing.Point(187, 106)
        Me.LayoutControlItem18.Name = "LayoutControlItem18"
        Me.LayoutControlItem18.Size = New System.Drawing.Size(337, 24)
        Me.LayoutControlItem18.TextVisible = False
        '
        'LayoutControlItemOrganizacia
        '
        Me.LayoutControlItemOrganizacia.Control = Me.BGridLookUpEditOrganizacia
        resources.ApplyResources(Me.LayoutControlItemOrganizacia, "LayoutControlItemOrganizacia")
        Me.LayoutControlItemOrganizacia.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItemOrganizacia.Name = "LayoutControlItemOrganizacia"
        Me.LayoutControlItemOrganizacia.Size = New System.Drawing.Size(369, 24)
        Me.LayoutControlItemOrganizacia.TextSize = New System.Drawing.Size(71, 13)
        '
        'EmptySpaceItem7
        '
        Me.EmptySpaceItem7.Location = New System.Drawing.Point(187, 130)
        Me.EmptySpaceItem7.Name = "EmptySpaceItem7"
        Me.EmptySpaceItem7.Size = New System.Drawing.Size(337, 24)
        '
        'EmptySpaceItem12
        '
        Me.EmptySpaceItem12.Location = New System.Drawing.Point(373, 58)
        Me.EmptySpaceItem12.Name = "EmptySpaceItem12"
        Me.EmptySpaceItem12.Size = New System.Drawing.Size(151, 24)
        '
        'EmptySpaceItem13
        '
        Me.EmptySpaceItem13.Location = New System.Drawing.Point(369, 0)
        Me.EmptySpaceItem13.Name = "EmptySpaceItem13"
        Me.EmptySpaceItem13.Size = New System.Drawing.Size(155, 24)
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
        Me.LayoutDatumPredaja.Size = New System.Drawing.Size(177, 48)
        resources.ApplyResources(Me.LayoutDatumPredaja, "LayoutDatumPredaja")
        Me.LayoutDatumPredaja.TextSize = New System.Drawing.Size(71, 13)
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(177, 58)
        Me.EmptySpaceItem1.MaxSize = New System.Drawing.Size(10, 0)
        Me.EmptySpaceItem1.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(10, 96)
        Me.EmptySpaceItem1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        '
        'LayoutControlItemMiesto
        '
        Me.LayoutControlItemMiesto.Control = Me.BTextEditMiesto
        resources.ApplyResources(Me.LayoutControlItemMiesto, "LayoutControlItemMiesto")
        Me.LayoutControlItemMiesto.Location = New System.Drawing.Point(187, 82)
        Me.LayoutControlItemMiesto.Name = "LayoutControlItemMiesto"
        Me.LayoutControlItemMiesto.Size = New System.Drawing.Size(337, 24)
        Me.LayoutControlItemMiesto.TextSize = New System.Drawing.Size(71, 13)
        '
        'LayoutControlGroup4
        '
        Me.LayoutControlGroup4.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem13, Me.LayoutControlItem3, Me.LayoutControlItem4, Me.EmptySpaceItem3, Me.LayoutControlItem24, Me.LayoutControlItem14, Me.EmptySpaceItem5, Me.EmptySpaceItem9, Me.EmptySpaceItem11, Me.BLayoutControlItem2, Me.BLayoutControlItem3, Me.BLayoutControlItem4})
        Me.LayoutControlGroup4.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup4.Name = "LayoutControlGroup4"
        Me.LayoutControlGroup4.Size = New System.Drawing.Size(524, 154)
        resources.ApplyResources(Me.LayoutControlGroup4, "LayoutControlGroup4")
        '
        'LayoutControlItem13
        '
        Me.LayoutControlItem13.Control = Me.BGridLookUpEditNadProjekt
        resources.ApplyResources(Me.LayoutControlItem13, "LayoutControlItem13")
        Me.LayoutControlItem13.Location = New System.Drawing.Point(0, 58)
        Me.LayoutControlItem13.Name = "LayoutControlItem13"
        Me.LayoutControlItem13.Size = New System.Drawing.Size(257, 24)
        Me.LayoutControlItem13.TextSize = New System.Drawing.Size(71, 13)
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.BLookUpKategoria
        resources.ApplyResources(Me.LayoutControlItem3, "LayoutControlItem3")
        Me.LayoutControlItem3.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(260, 24)
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(71, 13)
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.BLookUpPodkategoria
        resources.ApplyResources(Me.LayoutControlItem4, "LayoutControlItem4")
        Me.LayoutControlItem4.Location = New System.Drawing.Point(270, 0)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(254, 24)
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(71, 13)
        '
        'EmptySpaceItem3
        '
        Me.EmptySpaceItem3.Location = New System.Drawing.Point(260, 0)
        Me.EmptySpaceItem3.MaxSize = New System.Drawing.Size(10, 0)
        Me.EmptySpaceItem3.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem3.Name = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Size = New System.Drawing.Size(10, 48)
        Me.EmptySpaceItem3.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        '
        'LayoutControlItem24
        '
        Me.LayoutControlItem24.Control = Me.ImageComboBoxEditPriorita
        resources.ApplyResources(Me.LayoutControlItem24, "LayoutControlItem24")
        Me.LayoutControlItem24.Location = New System.Drawing.Point(0, 24)
        Me.LayoutControlItem24.Name = "LayoutControlItem24"
        Me.LayoutControlItem24.Size = New System.Drawing.Size(173, 24)
        Me.LayoutControlItem24.TextSize = New System.Drawing.Size(71, 13)
        '
        'LayoutControlItem14
        '
        Me.LayoutControlItem14.Control = Me.BCalcEditPercenta
        resources.ApplyResources(Me.LayoutControlItem14, "LayoutControlItem14")
        Me.LayoutControlItem14.Location = New System.Drawing.Point(173, 24)
        Me.LayoutControlItem14.MinSize = New System.Drawing.Size(87, 24)
        Me.LayoutControlItem14.Name = "LayoutControlItem14"
        Me.LayoutControlItem14.Size = New System.Drawing.Size(87, 24)
        Me.LayoutControlItem14.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem14.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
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
        Me.EmptySpaceItem9.Location = New System.Drawing.Point(443, 24)
        Me.EmptySpaceItem9.Name = "EmptySpaceItem9"
        Me.EmptySpaceItem9.Size = New System.Drawing.Size(81, 24)
        '
        'EmptySpaceItem11
        '
        Me.EmptySpaceItem11.Location = New System.Drawing.Point(257, 58)
        Me.EmptySpaceItem11.Name = "EmptySpaceItem11"
        Me.EmptySpaceItem11.Size = New System.Drawing.Size(267, 96)
        '
        'BLayoutControlItem2
        '
        Me.BLayoutControlItem2.Control = Me.BGridLookUpEditPrevadzka
        Me.BLayoutControlItem2.Location = New System.Drawing.Point(0, 82)
        Me.BLayoutControlItem2.Name = "BLayoutControlItem2"
        Me.BLayoutControlItem2.Size = New System.Drawing.Size(257, 24)
        resources.ApplyResources(Me.BLayoutControlItem2, "BLayoutControlItem2")
        Me.BLayoutControlItem2.TextSize = New System.Drawing.Size(71, 13)
        '
        'BLayoutControlItem3
        '
        Me.BLayoutControlItem3.Control = Me.BGridLookUpEditZariadenie
        Me.BLayoutControlItem3.Location = New System.Drawing.Point(0, 106)
        Me.BLayoutControlItem3.Name = "BLayoutControlItem3"
        Me.BLayoutControlItem3.Size = New System.Drawing.Size(257, 48)
        resources.ApplyResources(Me.BLayoutControlItem3, "BLayoutControlItem3")
        Me.BLayoutControlItem3.TextSize = New System.Drawing.Size(71, 13)
        '
        'BLayoutControlItem4
        '
        Me.BLayoutControlItem4.Control = Me.BLookUpEditXpcHS
        resources.ApplyResources(Me.BLayoutControlItem4, "BLayoutControlItem4")
        Me.BLayoutControlItem4.Location = New System.Drawing.Point(270, 24)
        Me.BLayoutControlItem4.Name = "BLayoutControlItem4"
        Me.BLayoutControlItem4.Size = New System.Drawing.Size(173, 24)
        Me.BLayoutControlItem4.TextSize = New System.Drawing.Size(71, 13)
        '
        'LayoutControlGroup3
        '
        Me.LayoutControlGroup3.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem8, Me.LayoutControlItem9, Me.LayoutControlItem26, Me.LayoutControlItem46, Me.EmptySpaceItem4, Me.EmptySpaceItem6, Me.EmptySpaceItem8, Me.LayoutControlItem2, Me.LayoutControlItem6, Me.LayoutControlItem87, Me.EmptySpaceItem10, Me.EmptySpaceItem14, Me.BLayoutControlItem1, Me.BLayoutControlItem5, Me.EmptySpaceItem16, Me.LayoutControlItem7, Me.LayoutControlItem16, Me.BLayoutControlItem7})
        Me.LayoutControlGroup3.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup3.Name = "LayoutControlGroup3"
        Me.LayoutControlGroup3.Size = New System.Drawing.Size(524, 154)
        resources.ApplyResources(Me.LayoutControlGroup3, "LayoutControlGroup3")
        '
        'LayoutControlItem8
        '
        Me.LayoutControlItem8.Control = Me.BDateEditDatumVytvorenia
        resources.ApplyResources(Me.LayoutControlItem8, "LayoutControlItem8")
        Me.LayoutControlItem8.Location = New System.Drawing.Point(0, 34)
        Me.LayoutControlItem8.Name = "LayoutControlItem8"
        Me.LayoutControlItem8.Size = New System.Drawing.Size(186, 24)
        Me.LayoutControlItem8.TextSize = New System.Drawing.Size(71, 13)
        '
        'LayoutControlItem9
        '
        Me.LayoutControlItem9.Control = Me.BLookUpVytvoril
        resources.ApplyResources(Me.LayoutControlItem9, "LayoutControlItem9")
        Me.LayoutControlItem9.Location = New System.Drawing.Point(196, 34)
        Me.LayoutControlItem9.Name = "LayoutControlItem9"
        Me.LayoutControlItem9.Size = New System.Drawing.Size(178, 24)
        Me.LayoutControlItem9.TextSize = New System.Drawing.Size(71, 13)
        '
        'LayoutControlItem26
        '
        Me.LayoutControlItem26.Control = Me.BCalcEditVynosyPlan
        resources.ApplyResources(Me.LayoutControlItem26, "LayoutControlItem26")
        Me.LayoutControlItem26.Location = New System.Drawing.Point(0, 82)
        Me.LayoutControlItem26.Name = "LayoutControlItem26"
        Me.LayoutControlItem26.Size = New System.Drawing.Size(186, 24)
        Me.LayoutControlItem26.TextSize = New System.Drawing.Size(71, 13)
        '
        'LayoutControlItem46
        '
        Me.LayoutControlItem46.Control = Me.BDateEditOtvorene
        resources.ApplyResources(Me.LayoutControlItem46, "LayoutControlItem46")
        Me.LayoutControlItem46.Location = New System.Drawing.Point(0, 58)
        Me.LayoutControlItem46.Name = "LayoutControlItem46"
        Me.LayoutControlItem46.Size = New System.Drawing.Size(186, 24)
        Me.LayoutControlItem46.TextSize = New System.Drawing.Size(71, 13)
        '
        'EmptySpaceItem4
        '
        Me.EmptySpaceItem4.Location = New System.Drawing.Point(186, 0)
        Me.EmptySpaceItem4.MaxSize = New System.Drawing.Size(10, 0)
        Me.EmptySpaceItem4.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem4.Name = "EmptySpaceItem4"
        Me.EmptySpaceItem4.Size = New System.Drawing.Size(10, 130)
        Me.EmptySpaceItem4.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        '
        'EmptySpaceItem6
        '
        Me.EmptySpaceItem6.Location = New System.Drawing.Point(384, 107)
        Me.EmptySpaceItem6.Name = "EmptySpaceItem6"
        Me.EmptySpaceItem6.Size = New System.Drawing.Size(140, 23)
        '
        'EmptySpaceItem8
        '
        Me.EmptySpaceItem8.Location = New System.Drawing.Point(262, 130)
        Me.EmptySpaceItem8.Name = "EmptySpaceItem8"
        Me.EmptySpaceItem8.Size = New System.Drawing.Size(262, 24)
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.BTextEditCislo
        resources.ApplyResources(Me.LayoutControlItem2, "LayoutControlItem2")
        Me.LayoutControlItem2.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(186, 24)
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(71, 13)
        '
        'LayoutControlItem6
        '
        Me.LayoutControlItem6.Control = Me.BDateEditUzavrete
        resources.ApplyResources(Me.LayoutControlItem6, "LayoutControlItem6")
        Me.LayoutControlItem6.Location = New System.Drawing.Point(196, 58)
        Me.LayoutControlItem6.Name = "LayoutControlItem6"
        Me.LayoutControlItem6.Size = New System.Drawing.Size(178, 24)
        Me.LayoutControlItem6.TextSize = New System.Drawing.Size(71, 13)
        '
        'LayoutControlItem87
        '
        Me.LayoutControlItem87.Control = Me.BCheckedComboBoxDalsiZodp
        resources.ApplyResources(Me.LayoutControlItem87, "LayoutControlItem87")
        Me.LayoutControlItem87.Location = New System.Drawing.Point(196, 0)
        Me.LayoutControlItem87.Name = "LayoutControlItem87"
        Me.LayoutControlItem87.Size = New System.Drawing.Size(178, 24)
        Me.LayoutControlItem87.TextSize = New System.Drawing.Size(71, 13)
        '
        'EmptySpaceItem10
        '
        Me.EmptySpaceItem10.Location = New System.Drawing.Point(0, 24)
        Me.EmptySpaceItem10.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem10.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem10.Name = "EmptySpaceItem10"
        Me.EmptySpaceItem10.Size = New System.Drawing.Size(186, 10)
        Me.EmptySpaceItem10.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        '
        'EmptySpaceItem14
        '
        Me.EmptySpaceItem14.Location = New System.Drawing.Point(196, 24)
        Me.EmptySpaceItem14.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem14.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem14.Name = "EmptySpaceItem14"
        Me.EmptySpaceItem14.Size = New System.Drawing.Size(178, 10)
        Me.EmptySpaceItem14.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        '
        'BLayoutControlItem1
        '
        Me.BLayoutControlItem1.Control = Me.BCheckEditSledovakAkoZakazku
        resources.ApplyResources(Me.BLayoutControlItem1, "BLayoutControlItem1")
        Me.BLayoutControlItem1.Location = New System.Drawing.Point(0, 130)
        Me.BLayoutControlItem1.Name = "BLayoutControlItem1"
        Me.BLayoutControlItem1.Size = New System.Drawing.Size(262, 24)
        Me.BLayoutControlItem1.TextVisible = False
        '
        'BLayoutControlItem5
        '
        Me.BLayoutControlItem5.Control = Me.UPanelOsoba1
        Me.BLayoutControlItem5.Location = New System.Drawing.Point(384, 24)
        Me.BLayoutControlItem5.Name = "BLayoutControlItem5"
        Me.BLayoutControlItem5.Size = New System.Drawing.Size(140, 83)
        resources.ApplyResources(Me.BLayoutControlItem5, "BLayoutControlItem5")
        Me.BLayoutControlItem5.TextLocation = DevExpress.Utils.Locations.Top
        Me.BLayoutControlItem5.TextSize = New System.Drawing.Size(71, 13)
        '
        'EmptySpaceItem16
        '
        Me.EmptySpaceItem16.Location = New System.Drawing.Point(374, 0)
        Me.EmptySpaceItem16.MaxSize = New System.Drawing.Size(10, 0)
        Me.EmptySpaceItem16.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem16.Name = "EmptySpaceItem16"
        Me.EmptySpaceItem16.Size = New System.Drawing.Size(10, 130)
        Me.EmptySpaceItem16.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        '
        'LayoutControlItem7
        '
        Me.LayoutControlItem7.Control = Me.BCalcEditPrijataZaloha
        resources.ApplyResources(Me.LayoutControlItem7, "LayoutControlItem7")
        Me.LayoutControlItem7.Location = New System.Drawing.Point(196, 82)
        Me.LayoutControlItem7.Name = "LayoutControlItem7"
        Me.LayoutControlItem7.Size = New System.Drawing.Size(178, 48)
        Me.LayoutControlItem7.TextSize = New System.Drawing.Size(71, 13)
        '
        'LayoutControlItem16
        '
        Me.LayoutControlItem16.Control = Me.BCheckedComboBoxSleduju
        resources.ApplyResources(Me.LayoutControlItem16, "LayoutControlItem16")
        Me.LayoutControlItem16.Location = New System.Drawing.Point(384, 0)
        Me.LayoutControlItem16.Name = "LayoutControlItem16"
        Me.LayoutControlItem16.Size = New System.Drawing.Size(140, 24)
        Me.LayoutControlItem16.TextSize = New System.Drawing.Size(71, 13)
        '
        'ControlGroupTexty
        '
        Me.ControlGroupTexty.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutPopisZavady, Me.LayoutPopisPrac, Me.LayoutPrislusenstvo, Me.EmptySpaceItem15, Me.LayoutSatvPriPreberani})
        Me.ControlGroupTexty.Location = New System.Drawing.Point(0, 0)
        Me.ControlGroupTexty.Name = "ControlGroupTexty"
        Me.ControlGroupTexty.Size = New System.Drawing.Size(524, 154)
        resources.ApplyResources(Me.ControlGroupTexty, "ControlGroupTexty")
        '
        'LayoutPopisZavady
        '
        Me.LayoutPopisZavady.Control = Me.EditPopisZavady
        Me.LayoutPopisZavady.Location = New System.Drawing.Point(0, 0)
        Me.LayoutPopisZavady.Name = "LayoutPopisZavady"
        Me.LayoutPopisZavady.Size = New System.Drawing.Size(255, 76)
        resources.ApplyResources(Me.LayoutPopisZavady, "LayoutPopisZavady")
        Me.LayoutPopisZavady.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutPopisZavady.TextSize = New System.Drawing.Size(71, 13)
        '
        'LayoutPopisPrac
        '
        Me.LayoutPopisPrac.Control = Me.EditPopisPrac
        Me.LayoutPopisPrac.Location = New System.Drawing.Point(0, 76)
        Me.LayoutPopisPrac.Name = "LayoutPopisPrac"
        Me.LayoutPopisPrac.Size = New System.Drawing.Size(255, 78)
        resources.ApplyResources(Me.LayoutPopisPrac, "LayoutPopisPrac")
        Me.LayoutPopisPrac.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutPopisPrac.TextSize = New System.Drawing.Size(71, 13)
        '
        'LayoutPrislusenstvo
        '
        Me.LayoutPrislusenstvo.Control = Me.EditPrislusenstvo
        Me.LayoutPrislusenstvo.Location = New System.Drawing.Point(265, 0)
        Me.LayoutPrislusenstvo.Name = "LayoutPrislusenstvo"
        Me.LayoutPrislusenstvo.Size = New System.Drawing.Size(259, 76)
        resources.ApplyResources(Me.LayoutPrislusenstvo, "LayoutPrislusenstvo")
        Me.LayoutPrislusenstvo.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutPrislusenstvo.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutPrislusenstvo.TextSize = New System.Drawing.Size(80, 13)
        Me.LayoutPrislusenstvo.TextToControlDistance = 5
        '
        'EmptySpaceItem15
        '
        Me.EmptySpaceItem15.Location = New System.Drawing.Point(255, 0)
        Me.EmptySpaceItem15.MaxSize = New System.Drawing.Size(10, 0)
        Me.EmptySpaceItem15.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem15.Name = "EmptySpaceItem15"
        Me.EmptySpaceItem15.Size = New System.Drawing.Size(10, 154)
        Me.EmptySpaceItem15.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        '
        'LayoutSatvPriPreberani
        '
        Me.LayoutSatvPriPreberani.Control = Me.EditStavPriPreberani
        Me.LayoutSatvPriPreberani.Location = New System.Drawing.Point(265, 76)
        Me.LayoutSatvPriPreberani.Name = "LayoutSatvPriPreberani"
        Me.LayoutSatvPriPreberani.Size = New System.Drawing.Size(259, 78)
        resources.ApplyResources(Me.LayoutSatvPriPreberani, "LayoutSatvPriPreberani")
        Me.LayoutSatvPriPreberani.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutSatvPriPreberani.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutSatvPriPreberani.TextSize = New System.Drawing.Size(80, 13)
        Me.LayoutSatvPriPreberani.TextToControlDistance = 5
        '
        'BCalcEditDobaSplatnosti
        '
        Me.BCalcEditDobaSplatnosti.EnterIndex = 0
        Me.BCalcEditDobaSplatnosti.EnterStop = False
        Me.BCalcEditDobaSplatnosti.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditDobaSplatnosti, "BCalcEditDobaSplatnosti")
        Me.BCalcEditDobaSplatnosti.MenuManager = Me.BarManagerEdit
        Me.BCalcEditDobaSplatnosti.Name = "BCalcEditDobaSplatnosti"
        Me.BCalcEditDobaSplatnosti.NemenitDisabledColor = False
        Me.BCalcEditDobaSplatnosti.NezobrazovatKalkulacku = True
        Me.BCalcEditDobaSplatnosti.NezobrazovatNulu = False
        Me.BCalcEditDobaSplatnosti.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEdit1.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCalcEditDobaSplatnosti.StyleController = Me.BLayoutControl1
        Me.BCalcEditDobaSplatnosti.ZobrazovatNulyZaDesCiarkou = False
        '
        'BLayoutControlItem7
        '
        Me.BLayoutControlItem7.Control = Me.BCalcEditDobaSplatnosti
        Me.BLayoutControlItem7.Location = New System.Drawing.Point(0, 106)
        Me.BLayoutControlItem7.Name = "BLayoutControlItem7"
        Me.BLayoutControlItem7.Size = New System.Drawing.Size(186, 24)
        resources.ApplyResources(Me.BLayoutControlItem7, "BLayoutControlItem7")
        Me.BLayoutControlItem7.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.BLayoutControlItem7.TextSize = New System.Drawing.Size(74, 13)
        Me.BLayoutControlItem7.TextToControlDistance = 5
        '
        'EditPripadServis
        '
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Name = "EditPripadServis"
        Me.Controls.SetChildIndex(Me.UcStyriEditTlacitka1, 0)
        Me.Controls.SetChildIndex(Me.BLayoutControl1, 0)
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.BCheckEditUzavrete.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BSpinEditPocetDni.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditStavTacho.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EditPrijatePotvrdenie.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BImageComboBoxEditPrioritaZALDERA.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpKategoria2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckedComboBoxEditXpcPodKategorie.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EditDatumPredaja.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EditDatumPredaja.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EditPrislusenstvo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EditPopisPrac.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EditStavPriPreberani.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EditPopisZavady.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BGridLookUpEditZariadenie.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BGridLookUpEditPrevadzka.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BSearchLookUpEditLinq1View, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BXtraTabControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BXtraTabControl1.ResumeLayout(False)
        CType(Me.BTextEditPopis2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BSearchLookUpEditPartner.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BGridLookUpEditOrganizacia.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditVynosy.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EditDatumOznamene.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EditDatumOznamene.Properties, System.ComponentModel.ISupportInitialize).EndInit()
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
        CType(Me.BLookUpStav2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BGridLookUpEditZiskalOsoba.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView41, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpPodkategoria.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditDatumVytvorenia.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditDatumVytvorenia.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpVytvoril.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditVynosyPlan.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditOtvorene.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditOtvorene.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditUzavrete.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditUzavrete.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckedComboBoxDalsiZodp.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditSledovakAkoZakazku.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditXpcHS.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditPrijataZaloha.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckedComboBoxSleduju.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditMiesto.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemPopis2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemOrganizacia1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemPodKategorie, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemPrioritaZALDERA, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemKategoria2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutPrijatePotvrdenie, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciStavTacho, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutDatumPredaja1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemUzavrete, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemZiskalOsoba, System.ComponentModel.ISupportInitialize).EndInit()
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
        CType(Me.LayoutControlItemMiesto, System.ComponentModel.ISupportInitialize).EndInit()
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
        CType(Me.BLayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem26, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem46, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem87, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem16, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem16, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ControlGroupTexty, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutPopisZavady, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutPopisPrac, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutPrislusenstvo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutSatvPriPreberani, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditDobaSplatnosti.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem7, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
