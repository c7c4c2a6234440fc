Imports DevExpress.XtraEditors
Imports DevExpress.XtraLayout
Imports DevExpress.XtraPrinting
Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Fenrevel
Partial Class EditOVPFD
    Inherits EditDokladExterny

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EditOVPFD))
        Me.RepositoryItemComboBoxVyber = New DevExpress.XtraEditors.Repository.RepositoryItemComboBox()
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.BDateEditDatumVyzdvihnutia = New ObneDor.Fw.Win.bDateEdit()
        Me.BCheckEditEdiExpImp = New ObneDor.Fw.Win.bCheckEdit()
        Me.BTextEditVodic = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEditSPZ = New ObneDor.Fw.Win.bTextEdit()
        Me.BSearchLookUpPartner = New ObneDor.Fw.Win.bSearchLookUpEditLinq()
        Me.BSearchLookUpEditLinq1View = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.BLookUpEditXnoVlastnaAdresa = New ObneDor.Fw.Win.bLookUpEditXno()
        Me.BCalcEditZaloha = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEditZalohaPercento = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCheckEditPociatocnyStav = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCheckEditZadatVelicinyManualne = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCalcEditPlocha = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEditHmotnost = New ObneDor.Fw.Win.bCalcEdit()
        Me.BButtonEditMail = New bButtonEditMail()
        Me.BImageComboBoxEditStavOBJ = New ObneDor.Fw.Win.bImageComboBoxEdit()
        Me.BLookUpEditAkcia = New ObneDor.Fw.Win.bLookUpEditXpc()
        Me.BTextEditVS_OBJV = New ObneDor.Fw.Win.bTextEdit()
        Me.BGridLookUpEditXnoAdresaDorucenia = New ObneDor.Fw.Win.bLookUpEditXno()
        Me.BCheckEditFiltKartLenZaDodavatela = New ObneDor.Fw.Win.bCheckEdit()
        Me.BImageComboDphVypocet = New ObneDor.Fw.Win.bImageComboBoxEdit()
        Me.BXtraTabControlOV = New ObneDor.Fw.Win.bXtraTabControl()
        Me.BXtraTabPolozky = New ObneDor.Fw.Win.bXtraTabPage()
        Me.BXtraTabSumar = New ObneDor.Fw.Win.bXtraTabPage()
        Me.BXtraTabDPH = New ObneDor.Fw.Win.bXtraTabPage()
        Me.BXtraTabPageUhrady = New ObneDor.Fw.Win.bXtraTabPage()
        Me.BXtraTabPoznamka = New ObneDor.Fw.Win.bXtraTabPage()
        Me.BXtraTabPrilohy = New ObneDor.Fw.Win.bXtraTabPage()
        Me.BXtraTabDokladyFS = New ObneDor.Fw.Win.bXtraTabPage()
        Me.BXtraTabDalsie = New ObneDor.Fw.Win.bXtraTabPage()
        Me.BXtraTabTexty = New ObneDor.Fw.Win.bXtraTabPage()
        Me.BXtraTabPageUlohy = New ObneDor.Fw.Win.bXtraTabPage()
        Me.ButtonEditKurz = New bButtonEditKurz()
        Me.BTextEditCMCelkom = New ObneDor.Fw.Win.bCalcEditBold()
        Me.BTextEditCMZaklad = New ObneDor.Fw.Win.bCalcEditBold()
        Me.BTextEditCelkom = New ObneDor.Fw.Win.bCalcEditBold()
        Me.BTextEditZaklad = New ObneDor.Fw.Win.bCalcEditBold()
        Me.BSearchLookUpEditLinqOsoba = New ObneDor.Fw.Win.bSearchLookUpEditLinq()
        Me.BSearchLookUpEditLinqPripad1View = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.BSearchLookUpEditLinqOsoba2 = New ObneDor.Fw.Win.bSearchLookUpEditLinq()
        Me.BSearchLookUpEditLinqPripad1View1 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.BCalcEditKoeficient1 = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEditKoeficient2 = New ObneDor.Fw.Win.bCalcEdit()
        Me.bCheckButtonZadavatVMene = New ObneDor.Fw.Win.bCheckButton()
        Me.BLookUpEditMena = New ObneDor.Fw.Win.bLookUpEditXpc()
        Me.BLookUpEditUcetFA = New ObneDor.Fw.Win.bLookUpEditXpc()
        Me.BSearchLookUpEditZakazka = New bSearchLookUpEditLinqPripad()
        Me.GridView4 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.BLookUpEditXpcHS = New ObneDor.Fw.Win.bLookUpEditXpc()
        Me.BTextEditCOP = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEditKS = New ObneDor.Fw.Win.bTextEdit()
        Me.BDateEditDatumSplatnosti = New ObneDor.Fw.Win.bDateEdit()
        Me.BTextEditVlICDPH = New ObneDor.Fw.Win.bTextEdit()
        Me.BLookUpEditICDPH = New bLookUpEditICDPH()
        Me.BCheckEditDobropis = New ObneDor.Fw.Win.bCheckEdit()
        Me.BSearchLookUpEditOrganizacia = New ObneDor.Fw.Win.bSearchLookUpEditLinq()
        Me.GridView5 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.BLookUpTypDokladu = New ObneDor.Fw.Win.bLookUpEditXpc()
        Me.BCheckEditDL = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCheckEditFA = New ObneDor.Fw.Win.bCheckEdit()
        Me.BTextEditCisloDL = New ObneDor.Fw.Win.bTextEdit()
        Me.BDateEditDatDanExpedicia = New ObneDor.Fw.Win.bDateEdit()
        Me.BDateEditDatUctPln = New ObneDor.Fw.Win.bDateEdit()
        Me.BDateEditDatumV = New ObneDor.Fw.Win.bDateEdit()
        Me.BTextEditCisloFA = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEditVS = New ObneDor.Fw.Win.bTextEdit()
        Me.BGridLookUpEditFaktAdresa = New ObneDor.Fw.Win.bLookUpEditXno()
        Me.BTextEditICO = New ObneDor.Fw.Win.bButtonEdit()
        Me.BLookUpEditXnoZodpovedny = New ObneDor.Fw.Win.bLookUpEditXno()
        Me.BLookUpEditVytvorilOBJ = New ObneDor.Fw.Win.bLookUpEditXpc()
        Me.BLookUpEditVytvorilPF = New ObneDor.Fw.Win.bLookUpEditXpc()
        Me.BLookUpEditBankovyUcet = New ObneDor.Fw.Win.bLookUpEditXno()
        Me.BCalcEditObjem = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEditPercentoSkonta = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEditSkonto = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEditPriUhradeXDni = New ObneDor.Fw.Win.bCalcEdit()
        Me.BImageComboBoxEditSkontoDatum = New ObneDor.Fw.Win.bImageComboBoxEdit()
        Me.BImageComboBoxEditFormaUhrady = New ObneDor.Fw.Win.bImageComboBoxEdit()
        Me.layOsoba2 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.BLayoutControlOsoba = New DevExpress.XtraLayout.LayoutControlItem()
        Me.layKoeficient1 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.layKoeficient2 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.BLayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemSPZ = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemVodic = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlGroupVycislenie = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem32 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem33 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem1 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutCMZaklad = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutCMCelkom = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem14 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.TabbedControlGroup1 = New DevExpress.XtraLayout.TabbedControlGroup()
        Me.LayoutControlGroupObjv = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem7 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem8 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem5 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem3 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItem20 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem29 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemSplatnost = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem27 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem24 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutZakazka = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayCtrlTypDokladu = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem9 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.EmptySpaceItem2 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.EmptySpaceItem6 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.EmptySpaceItem8 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutFakturacnaAdresa = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem4 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem21 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem10 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.EmptySpaceItem11 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.EmptySpaceItem12 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.EmptySpaceItem13 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItem6 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem13 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem31 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlGroup2 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItemCisloPF = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem11 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemCisloOBJ = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem10 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem3 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutAdresaDorucenia = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem16 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.BEmptySpaceItem1 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.BLayoutControlItem6 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.layFormaUhrady = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem10 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlGroup3 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem22 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem9 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemStavOBJ = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem15 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.BLayoutControlItemMail = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemHmotnost = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem15 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem16 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem5 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.BLayoutControlItemObjem = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.lcZodpovedny = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemPlocha = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem18 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemZadatVelicinyManualne = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem14 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.BLayoutControlItem7 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem12 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem8 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem11 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BEmptySpaceItem2 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.BLayoutControlItem3 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem4 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.BLayoutControlItem4 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem5 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem12 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem23 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem9 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.SplitterItemPolozky = New ObneDor.Fw.Win.bSplitterItem()
        Me.BDateEdit3 = New ObneDor.Fw.Win.bDateEdit()
        Me.BarSubItem1 = New DevExpress.XtraBars.BarSubItem()
        Me.BTextEditOrganizaciaText1 = New ObneDor.Fw.Win.bTextEdit()
        Me.BLayoutControlItemOrganizaciaText1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BTextEditOrganizaciaText2 = New ObneDor.Fw.Win.bTextEdit()
        Me.BLayoutControlItemOrganizaciaText2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BTextEditOrganizaciaText3 = New ObneDor.Fw.Win.bTextEdit()
        Me.BLayoutControlItemOrganizaciaText3 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BTextEditOrganizaciaText4 = New ObneDor.Fw.Win.bTextEdit()
        Me.BLayoutControlItemOrganizaciaText4 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BTextEditOrganizaciaText5 = New ObneDor.Fw.Win.bTextEdit()
        Me.BLayoutControlItemOrganizaciaText5 = New ObneDor.Fw.Win.bLayoutControlItem()
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemComboBoxVyber, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.BDateEditDatumVyzdvihnutia.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditDatumVyzdvihnutia.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditEdiExpImp.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditVodic.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditSPZ.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BSearchLookUpPartner.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BSearchLookUpEditLinq1View, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditXnoVlastnaAdresa.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditZaloha.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditZalohaPercento.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditPociatocnyStav.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditZadatVelicinyManualne.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditPlocha.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditHmotnost.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BButtonEditMail.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BImageComboBoxEditStavOBJ.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditAkcia.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditVS_OBJV.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BGridLookUpEditXnoAdresaDorucenia.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditFiltKartLenZaDodavatela.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BImageComboDphVypocet.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BXtraTabControlOV, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BXtraTabControlOV.SuspendLayout()
        CType(Me.ButtonEditKurz.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditCMCelkom.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditCMZaklad.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditCelkom.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditZaklad.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BSearchLookUpEditLinqOsoba.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BSearchLookUpEditLinqPripad1View, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BSearchLookUpEditLinqOsoba2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BSearchLookUpEditLinqPripad1View1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditKoeficient1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditKoeficient2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditMena.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditUcetFA.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BSearchLookUpEditZakazka.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditXpcHS.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditCOP.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditKS.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditDatumSplatnosti.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditDatumSplatnosti.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditVlICDPH.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditICDPH.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditDobropis.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BSearchLookUpEditOrganizacia.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpTypDokladu.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditDL.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditFA.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditCisloDL.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditDatDanExpedicia.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditDatDanExpedicia.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditDatUctPln.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditDatUctPln.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditDatumV.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditDatumV.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditCisloFA.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditVS.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BGridLookUpEditFaktAdresa.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditICO.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditXnoZodpovedny.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditVytvorilOBJ.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditVytvorilPF.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditBankovyUcet.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditObjem.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditPercentoSkonta.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditSkonto.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditPriUhradeXDni.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BImageComboBoxEditSkontoDatum.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BImageComboBoxEditFormaUhrady.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layOsoba2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlOsoba, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layKoeficient1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layKoeficient2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemSPZ, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemVodic, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroupVycislenie, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem32, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem33, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutCMZaklad, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutCMCelkom, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TabbedControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroupObjv, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem20, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem29, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemSplatnost, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem27, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem24, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutZakazka, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayCtrlTypDokladu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutFakturacnaAdresa, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem21, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem31, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemCisloPF, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemCisloOBJ, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutAdresaDorucenia, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem16, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layFormaUhrady, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem22, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemStavOBJ, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemMail, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemHmotnost, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem16, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemObjem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcZodpovedny, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemPlocha, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem18, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemZadatVelicinyManualne, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem23, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SplitterItemPolozky, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEdit3.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEdit3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditOrganizaciaText1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemOrganizaciaText1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditOrganizaciaText2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemOrganizaciaText2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditOrganizaciaText3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemOrganizaciaText3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditOrganizaciaText4.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemOrganizaciaText4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditOrganizaciaText5.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemOrganizaciaText5, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.BarStaticItemNadpis.ItemAppearance.Normal.ForeColor = System.Drawing.Color.FromArgb(64, 64, 64)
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
        Me.BLayoutControl1.Controls.Add(Me.BDateEditDatumVyzdvihnutia)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditEdiExpImp)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditVodic)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditSPZ)
        Me.BLayoutControl1.Controls.Add(Me.BSearchLookUpPartner)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditXnoVlastnaAdresa)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditZaloha)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditZalohaPercento)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditPociatocnyStav)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditZadatVelicinyManualne)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditPlocha)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditHmotnost)
        Me.BLayoutControl1.Controls.Add(Me.BButtonEditMail)
        Me.BLayoutControl1.Controls.Add(Me.BImageComboBoxEditStavOBJ)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditAkcia)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditVS_OBJV)
        Me.BLayoutControl1.Controls.Add(Me.BGridLookUpEditXnoAdresaDorucenia)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditFiltKartLenZaDodavatela)
        Me.BLayoutControl1.Controls.Add(Me.BImageComboDphVypocet)
        Me.BLayoutControl1.Controls.Add(Me.BXtraTabControlOV)
        Me.BLayoutControl1.Controls.Add(Me.ButtonEditKurz)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditCMCelkom)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditCMZaklad)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditCelkom)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditZaklad)
        Me.BLayoutControl1.Controls.Add(Me.BSearchLookUpEditLinqOsoba)
        Me.BLayoutControl1.Controls.Add(Me.BSearchLookUpEditLinqOsoba2)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditKoeficient1)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditKoeficient2)
        Me.BLayoutControl1.Controls.Add(Me.bCheckButtonZadavatVMene)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditMena)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditUcetFA)
        Me.BLayoutControl1.Controls.Add(Me.BSearchLookUpEditZakazka)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditXpcHS)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditCOP)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditKS)
        Me.BLayoutControl1.Controls.Add(Me.BDateEditDatumSplatnosti)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditVlICDPH)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditICDPH)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditDobropis)
        Me.BLayoutControl1.Controls.Add(Me.BSearchLookUpEditOrganizacia)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpTypDokladu)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditDL)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditFA)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditCisloDL)
        Me.BLayoutControl1.Controls.Add(Me.BDateEditDatDanExpedicia)
        Me.BLayoutControl1.Controls.Add(Me.BDateEditDatUctPln)
        Me.BLayoutControl1.Controls.Add(Me.BDateEditDatumV)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditCisloFA)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditVS)
        Me.BLayoutControl1.Controls.Add(Me.BGridLookUpEditFaktAdresa)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditICO)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditXnoZodpovedny)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditVytvorilOBJ)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditVytvorilPF)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditBankovyUcet)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditObjem)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditPercentoSkonta)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditSkonto)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditPriUhradeXDni)
        Me.BLayoutControl1.Controls.Add(Me.BImageComboBoxEditSkontoDatum)
        Me.BLayoutControl1.Controls.Add(Me.BImageComboBoxEditFormaUhrady)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditOrganizaciaText1)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditOrganizaciaText2)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditOrganizaciaText3)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditOrganizaciaText4)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditOrganizaciaText5)
        resources.ApplyResources(Me.BLayoutControl1, "BLayoutControl1")
        Me.BLayoutControl1.HiddenItems.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.layOsoba2, Me.BLayoutControlOsoba, Me.layKoeficient1, Me.layKoeficient2, Me.BLayoutControlItem2, Me.BLayoutControlItemSPZ, Me.BLayoutControlItemVodic, Me.BLayoutControlItem10, Me.BLayoutControlItemOrganizaciaText1, Me.BLayoutControlItemOrganizaciaText2, Me.BLayoutControlItemOrganizaciaText3, Me.BLayoutControlItemOrganizaciaText4, Me.BLayoutControlItemOrganizaciaText5})
        Me.BLayoutControl1.LayoutVersion = "8"
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(798, 397, 484, 500)
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.OptionsView.UseSkinIndents = False
        Me.BLayoutControl1.Root = Me.LayoutControlGroup1
        Me.BLayoutControl1.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
        '
        'BDateEditDatumVyzdvihnutia
        '
        resources.ApplyResources(Me.BDateEditDatumVyzdvihnutia, "BDateEditDatumVyzdvihnutia")
        Me.BDateEditDatumVyzdvihnutia.EnterIndex = 0
        Me.BDateEditDatumVyzdvihnutia.EnterStop = False
        Me.BDateEditDatumVyzdvihnutia.HodnotaAutomatickyPamatat = False
        Me.BDateEditDatumVyzdvihnutia.MenuManager = Me.BarManagerEdit
        Me.BDateEditDatumVyzdvihnutia.Name = "BDateEditDatumVyzdvihnutia"
        Me.BDateEditDatumVyzdvihnutia.NoUpAndDown = True
        Me.BDateEditDatumVyzdvihnutia.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.BDateEditDatumVyzdvihnutia.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDateEditDatumVyzdvihnutia.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDateEditDatumVyzdvihnutia.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDateEditDatumVyzdvihnutia.Properties.CalendarTimeProperties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDateEditDatumVyzdvihnutia.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDateEditDatumVyzdvihnutia.Properties.DisplayFormat.FormatString = "ddd dd.MM.yyyy"
        Me.BDateEditDatumVyzdvihnutia.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.BDateEditDatumVyzdvihnutia.Properties.EditFormat.FormatString = "dd.MM.yyyy"
        Me.BDateEditDatumVyzdvihnutia.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.BDateEditDatumVyzdvihnutia.Properties.ShowWeekNumbers = True
        Me.BDateEditDatumVyzdvihnutia.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.BDateEditDatumVyzdvihnutia.StyleController = Me.BLayoutControl1
        '
        'BCheckEditEdiExpImp
        '
        Me.BCheckEditEdiExpImp.EnterIndex = 0
        Me.BCheckEditEdiExpImp.EnterStop = False
        Me.BCheckEditEdiExpImp.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditEdiExpImp, "BCheckEditEdiExpImp")
        Me.BCheckEditEdiExpImp.MenuManager = Me.BarManagerEdit
        Me.BCheckEditEdiExpImp.Name = "BCheckEditEdiExpImp"
        Me.BCheckEditEdiExpImp.Properties.Caption = resources.GetString("BCheckEditEdiExpImp.Properties.Caption")
        Me.BCheckEditEdiExpImp.StyleController = Me.BLayoutControl1
        '
        'BTextEditVodic
        '
        Me.BTextEditVodic.EnterIndex = 0
        Me.BTextEditVodic.EnterStop = False
        Me.BTextEditVodic.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditVodic, "BTextEditVodic")
        Me.BTextEditVodic.MenuManager = Me.BarManagerEdit
        Me.BTextEditVodic.Name = "BTextEditVodic"
        Me.BTextEditVodic.NoUpAndDown = True
        Me.BTextEditVodic.ReadOnlyKeepNormalColors = True
        Me.BTextEditVodic.StyleController = Me.BLayoutControl1
        '
        'BTextEditSPZ
        '
        Me.BTextEditSPZ.EnterIndex = 0
        Me.BTextEditSPZ.EnterStop = False
        Me.BTextEditSPZ.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditSPZ, "BTextEditSPZ")
        Me.BTextEditSPZ.MenuManager = Me.BarManagerEdit
        Me.BTextEditSPZ.Name = "BTextEditSPZ"
        Me.BTextEditSPZ.NoUpAndDown = True
        Me.BTextEditSPZ.ReadOnlyKeepNormalColors = True
        Me.BTextEditSPZ.StyleController = Me.BLayoutControl1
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
        'BLookUpEditXnoVlastnaAdresa
        '
        Me.BLookUpEditXnoVlastnaAdresa.DajLenPrezeranie = False
        Me.BLookUpEditXnoVlastnaAdresa.DetailMember = Nothing
        Me.BLookUpEditXnoVlastnaAdresa.EditValueObject = Nothing
        Me.BLookUpEditXnoVlastnaAdresa.EnterIndex = 0
        Me.BLookUpEditXnoVlastnaAdresa.EnterStop = False
        Me.BLookUpEditXnoVlastnaAdresa.Funkcie = Nothing
        InitializeComponentPart2()
        InitializeComponentPart3()
        InitializeComponentPart4()
        InitializeComponentPart5()
    End Sub

End Class
End Namespace
