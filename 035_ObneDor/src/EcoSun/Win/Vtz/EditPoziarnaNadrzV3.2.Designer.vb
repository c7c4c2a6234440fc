Namespace EcoSun.Win.Vtz
Partial Class EditPoziarnaNadrzV3
    Inherits EditZariadenieBase

    'Poznámka: nasledovný postup je vyžadovaný programom Windows Form Designer
    'Môže sa upravovať prostredníctvom programu Windows Form Designer. 
    'Neupravujte v editore kódu.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EditPoziarnaNadrzV3))
        Dim LookUpEditFunkcie1 As Global.ObneDor.Fw.Win.LookUpEditFunkcie = New Global.ObneDor.Fw.Win.LookUpEditFunkcie()
        Dim LookUpEditFunkcie2 As Global.ObneDor.Fw.Win.LookUpEditFunkcie = New Global.ObneDor.Fw.Win.LookUpEditFunkcie()
        Dim LookUpEditFunkcie3 As Global.ObneDor.Fw.Win.LookUpEditFunkcie = New Global.ObneDor.Fw.Win.LookUpEditFunkcie()
        Dim LookUpEditFunkcie4 As Global.ObneDor.Fw.Win.LookUpEditFunkcie = New Global.ObneDor.Fw.Win.LookUpEditFunkcie()
        Dim LookUpEditFunkcie5 As Global.ObneDor.Fw.Win.LookUpEditFunkcie = New Global.ObneDor.Fw.Win.LookUpEditFunkcie()
        Dim LookUpEditFunkcie6 As Global.ObneDor.Fw.Win.LookUpEditFunkcie = New Global.ObneDor.Fw.Win.LookUpEditFunkcie()
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.TechParamPoziadnyUzaverV31 = New ObneDor.EcoSun.Win.Vtz.TechParamPoziarnaNadrzV3()
        Me.NahladHlavnehoObrazka1 = New ObneDor.EcoSun.Win.Vtz.NahladHlavnehoObrazkaVTZV3()
        Me.BImageComboBoxEditStavebnyPrvok = New ObneDor.Fw.Win.bImageComboBoxEdit()
        Me.BTextEditKancelariaDO = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEditKancelariaZ = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEditPoschodie = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEditNazov = New ObneDor.Fw.Win.bTextEdit()
        Me.BLookUpEditXnoDruhMerania = New ObneDor.Fw.Win.bLookUpEditXno()
        Me.BSimpleButtonDefiniciaPrehliadok = New ObneDor.Fw.Win.bSimpleButton()
        Me.BLookUpEditXnoSkupinaDruh = New ObneDor.Fw.Win.bLookUpEditXno()
        Me.UPanelGridPorucha = New ObneDor.EcoSun.Win.Vtz.uPanelGridPorucha()
        Me.UPanelGridDefiniciaPrehliadok = New ObneDor.EcoSun.Win.Vtz.uPanelGridPrehliadky()
        Me.UPanelGridZoznamDokumetnacie1 = New ObneDor.EcoSun.Win.Vtz.uPanelGridZoznamDokumentacie()
        Me.UPanelGridPolozkyZariadenia1 = New ObneDor.EcoSun.Win.Vtz.uPanelGridPolozkyZariadenia()
        Me.UPanelGridPrehliadky1 = New ObneDor.EcoSun.Win.Vtz.uPanelGridPrehliadky()
        Me.BLookUpEditXnoUmiestnenie = New ObneDor.Fw.Win.bLookUpEditXno()
        Me.BGridLookUpEditXnoPrevadzka = New ObneDor.Fw.Win.bGridLookUpEditXno()
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.BLookUpEditXnoDruhZariadenia = New ObneDor.Fw.Win.bLookUpEditXno()
        Me.BGridLookUpEditXnoOrganizacia = New ObneDor.Fw.Win.bGridLookUpEditXno()
        Me.BGridLookUpEditXno1View = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.BTextUmiestnenie2 = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextPotSysDlzkaPotrubia = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextPotSysPracovnaLatka = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextPotSysVykonCerpadla = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextPotSysMenovitaSvetlost = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextPotSysVypocPretlak = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextPotSysSkusPretlak = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextPotSysNajvPracTeplota = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextPoSysNajPracPretlak = New ObneDor.Fw.Win.bTextEdit()
        Me.RtFpanel2 = New ObneDor.Fw.Win.RTFpanel()
        Me.BTextEditPlastVystroj = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEditPlastPracTeplota = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEditPlastSkusobnyPretlak = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextPlastPracPretlak = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEditPlastObjem = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEditDruhPaliva = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEditVystupnaTeplota = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEditTeplNaplVody = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEditVyhrevnaPlocha = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEditVykon = New ObneDor.Fw.Win.bTextEdit()
        Me.RtFpanel1 = New ObneDor.Fw.Win.RTFpanel()
        Me.UPanelGridFilePrilohy = New ObneDor.Fw.Win.uPanelGridFile()
        Me.RepositoryItemComboBoxVyber = New DevExpress.XtraEditors.Repository.RepositoryItemComboBox()
        Me.BTextEditVyrobneCislo = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEditEvidCislo = New ObneDor.Fw.Win.bTextEditEAN()
        Me.UPanelGridNedostatky = New ObneDor.EcoSun.Win.Vtz.uPanelGridZoznamNedostatkovV3()
        Me.LayoutControlGroup2 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.EmptySpaceItem1 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.EmptySpaceItem4 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlGroup3 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.EmptySpaceItem5 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.EmptySpaceItem8 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlGroup5 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem22 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem21 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem23 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem24 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem25 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlGroup6 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem26 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem27 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem28 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem29 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem30 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem6 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.EmptySpaceItem7 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlGroup12 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem6 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem17 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem18 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem19 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem20 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlGroup13 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.EmptySpaceItem12 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItem31 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem33 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem32 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlGroup11 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem8 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.lciStavebnyPrvok = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.lciPoschodie = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.lciKancelariaZ = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.lciKancelariaDO = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.TabbedControlGroup2 = New DevExpress.XtraLayout.TabbedControlGroup()
        Me.BLayoutControlGroup2 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItemTechParamPoziadnyUzaverV3 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlGroup7 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem3 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItemNedostatky = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlGroup16 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem43 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlGroup4 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem36 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlGroup8 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem40 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlGroup9 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlGroup14 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem9 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlGroup15 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem39 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.SimpleSeparator1 = New DevExpress.XtraLayout.SimpleSeparator()
        Me.GroupHlavny = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem7 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemPrevadzka = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem13 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem5 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem4 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem48 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem50 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem51 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem11 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem47 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem10 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.EmptySpaceItemObrazok = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItemObrazok = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.TabbedControlGroup1 = New DevExpress.XtraLayout.TabbedControlGroup()
        Me.SimpleLabelItem1 = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.SimpleLabelItem2 = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.EmptySpaceItem2 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.SimpleLabelItem3 = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.EmptySpaceItem3 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItem46 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem49 = New ObneDor.Fw.Win.bLayoutControlItem()
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.BImageComboBoxEditStavebnyPrvok.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditKancelariaDO.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditKancelariaZ.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditPoschodie.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditNazov.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditXnoDruhMerania.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditXnoSkupinaDruh.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditXnoUmiestnenie.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BGridLookUpEditXnoPrevadzka.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditXnoDruhZariadenia.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BGridLookUpEditXnoOrganizacia.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BGridLookUpEditXno1View, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextUmiestnenie2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextPotSysDlzkaPotrubia.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextPotSysPracovnaLatka.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextPotSysVykonCerpadla.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextPotSysMenovitaSvetlost.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextPotSysVypocPretlak.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextPotSysSkusPretlak.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextPotSysNajvPracTeplota.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextPoSysNajPracPretlak.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditPlastVystroj.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditPlastPracTeplota.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditPlastSkusobnyPretlak.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextPlastPracPretlak.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditPlastObjem.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditDruhPaliva.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditVystupnaTeplota.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditTeplNaplVody.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditVyhrevnaPlocha.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditVykon.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemComboBoxVyber, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditVyrobneCislo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditEvidCislo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem22, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem21, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem23, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem24, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem25, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem26, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem27, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem28, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem29, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem30, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem17, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem18, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem19, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem20, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem31, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem33, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem32, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciStavebnyPrvok, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciPoschodie, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciKancelariaZ, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciKancelariaDO, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TabbedControlGroup2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlGroup2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemTechParamPoziadnyUzaverV3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemNedostatky, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup16, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem43, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem36, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem40, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem39, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleSeparator1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupHlavny, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemPrevadzka, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem48, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem50, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem51, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem47, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItemObrazok, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemObrazok, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TabbedControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem46, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem49, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.BLayoutControl1.Controls.Add(Me.TechParamPoziadnyUzaverV31)
        Me.BLayoutControl1.Controls.Add(Me.NahladHlavnehoObrazka1)
        Me.BLayoutControl1.Controls.Add(Me.BImageComboBoxEditStavebnyPrvok)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditKancelariaDO)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditKancelariaZ)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditPoschodie)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditNazov)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditXnoDruhMerania)
        Me.BLayoutControl1.Controls.Add(Me.BSimpleButtonDefiniciaPrehliadok)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditXnoSkupinaDruh)
        Me.BLayoutControl1.Controls.Add(Me.UPanelGridPorucha)
        Me.BLayoutControl1.Controls.Add(Me.UPanelGridDefiniciaPrehliadok)
        Me.BLayoutControl1.Controls.Add(Me.UPanelGridZoznamDokumetnacie1)
        Me.BLayoutControl1.Controls.Add(Me.UPanelGridPolozkyZariadenia1)
        Me.BLayoutControl1.Controls.Add(Me.UPanelGridPrehliadky1)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditXnoUmiestnenie)
        Me.BLayoutControl1.Controls.Add(Me.BGridLookUpEditXnoPrevadzka)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditXnoDruhZariadenia)
        Me.BLayoutControl1.Controls.Add(Me.BGridLookUpEditXnoOrganizacia)
        Me.BLayoutControl1.Controls.Add(Me.BTextUmiestnenie2)
        Me.BLayoutControl1.Controls.Add(Me.BTextPotSysDlzkaPotrubia)
        Me.BLayoutControl1.Controls.Add(Me.BTextPotSysPracovnaLatka)
        Me.BLayoutControl1.Controls.Add(Me.BTextPotSysVykonCerpadla)
        Me.BLayoutControl1.Controls.Add(Me.BTextPotSysMenovitaSvetlost)
        Me.BLayoutControl1.Controls.Add(Me.BTextPotSysVypocPretlak)
        Me.BLayoutControl1.Controls.Add(Me.BTextPotSysSkusPretlak)
        Me.BLayoutControl1.Controls.Add(Me.BTextPotSysNajvPracTeplota)
        Me.BLayoutControl1.Controls.Add(Me.BTextPoSysNajPracPretlak)
        Me.BLayoutControl1.Controls.Add(Me.RtFpanel2)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditPlastVystroj)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditPlastPracTeplota)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditPlastSkusobnyPretlak)
        Me.BLayoutControl1.Controls.Add(Me.BTextPlastPracPretlak)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditPlastObjem)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditDruhPaliva)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditVystupnaTeplota)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditTeplNaplVody)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditVyhrevnaPlocha)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditVykon)
        Me.BLayoutControl1.Controls.Add(Me.RtFpanel1)
        Me.BLayoutControl1.Controls.Add(Me.UPanelGridFilePrilohy)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditVyrobneCislo)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditEvidCislo)
        Me.BLayoutControl1.Controls.Add(Me.UPanelGridNedostatky)
        resources.ApplyResources(Me.BLayoutControl1, "BLayoutControl1")
        Me.BLayoutControl1.HiddenItems.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlGroup2, Me.LayoutControlGroup3, Me.LayoutControlGroup11, Me.lciStavebnyPrvok, Me.lciPoschodie, Me.lciKancelariaZ, Me.lciKancelariaDO})
        Me.BLayoutControl1.LayoutVersion = "1"
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(1080, 279, 250, 350)
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.OptionsView.UseSkinIndents = False
        Me.BLayoutControl1.Root = Me.LayoutControlGroup1
        Me.BLayoutControl1.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
        '
        'TechParamPoziadnyUzaverV31
        '
        resources.ApplyResources(Me.TechParamPoziadnyUzaverV31, "TechParamPoziadnyUzaverV31")
        Me.TechParamPoziadnyUzaverV31.Name = "TechParamPoziadnyUzaverV31"
        Me.TechParamPoziadnyUzaverV31.ParentPanel = Nothing
        '
        'NahladHlavnehoObrazka1
        '
        resources.ApplyResources(Me.NahladHlavnehoObrazka1, "NahladHlavnehoObrazka1")
        Me.NahladHlavnehoObrazka1.MozeVybratObrazok = False
        Me.NahladHlavnehoObrazka1.Name = "NahladHlavnehoObrazka1"
        '
        'BImageComboBoxEditStavebnyPrvok
        '
        Me.BImageComboBoxEditStavebnyPrvok.EnterIndex = 0
        Me.BImageComboBoxEditStavebnyPrvok.EnterStop = False
        Me.BImageComboBoxEditStavebnyPrvok.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BImageComboBoxEditStavebnyPrvok, "BImageComboBoxEditStavebnyPrvok")
        Me.BImageComboBoxEditStavebnyPrvok.MenuManager = Me.BarManagerEdit
        Me.BImageComboBoxEditStavebnyPrvok.Name = "BImageComboBoxEditStavebnyPrvok"
        Me.BImageComboBoxEditStavebnyPrvok.NoUpAndDown = True
        Me.BImageComboBoxEditStavebnyPrvok.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BImageComboBoxEditStavebnyPrvok.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BImageComboBoxEditStavebnyPrvok.StyleController = Me.BLayoutControl1
        '
        'BTextEditKancelariaDO
        '
        Me.BTextEditKancelariaDO.EnterIndex = 0
        Me.BTextEditKancelariaDO.EnterStop = False
        Me.BTextEditKancelariaDO.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditKancelariaDO, "BTextEditKancelariaDO")
        Me.BTextEditKancelariaDO.MenuManager = Me.BarManagerEdit
        Me.BTextEditKancelariaDO.Name = "BTextEditKancelariaDO"
        Me.BTextEditKancelariaDO.NoUpAndDown = True
        Me.BTextEditKancelariaDO.ReadOnlyKeepNormalColors = True
        Me.BTextEditKancelariaDO.StyleController = Me.BLayoutControl1
        '
        'BTextEditKancelariaZ
        '
        Me.BTextEditKancelariaZ.EnterIndex = 0
        Me.BTextEditKancelariaZ.EnterStop = False
        Me.BTextEditKancelariaZ.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditKancelariaZ, "BTextEditKancelariaZ")
        Me.BTextEditKancelariaZ.MenuManager = Me.BarManagerEdit
        Me.BTextEditKancelariaZ.Name = "BTextEditKancelariaZ"
        Me.BTextEditKancelariaZ.NoUpAndDown = True
        Me.BTextEditKancelariaZ.ReadOnlyKeepNormalColors = True
        Me.BTextEditKancelariaZ.StyleController = Me.BLayoutControl1
        '
        'BTextEditPoschodie
        '
        Me.BTextEditPoschodie.EnterIndex = 0
        Me.BTextEditPoschodie.EnterStop = False
        Me.BTextEditPoschodie.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditPoschodie, "BTextEditPoschodie")
        Me.BTextEditPoschodie.MenuManager = Me.BarManagerEdit
        Me.BTextEditPoschodie.Name = "BTextEditPoschodie"
        Me.BTextEditPoschodie.NoUpAndDown = True
        Me.BTextEditPoschodie.ReadOnlyKeepNormalColors = True
        Me.BTextEditPoschodie.StyleController = Me.BLayoutControl1
        '
        'BTextEditNazov
        '
        Me.BTextEditNazov.EnterIndex = 0
        Me.BTextEditNazov.EnterStop = False
        Me.BTextEditNazov.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditNazov, "BTextEditNazov")
        Me.BTextEditNazov.MenuManager = Me.BarManagerEdit
        Me.BTextEditNazov.Name = "BTextEditNazov"
        Me.BTextEditNazov.NoUpAndDown = True
        Me.BTextEditNazov.ReadOnlyKeepNormalColors = True
        Me.BTextEditNazov.StyleController = Me.BLayoutControl1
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
        'BLookUpEditXnoUmiestnenie
        '
        Me.BLookUpEditXnoUmiestnenie.DajLenPrezeranie = False
        Me.BLookUpEditXnoUmiestnenie.DetailMember = Nothing
        Me.BLookUpEditXnoUmiestnenie.EditValueObject = Nothing
        Me.BLookUpEditXnoUmiestnenie.EnterIndex = 0
        Me.BLookUpEditXnoUmiestnenie.EnterMoveNextControl = True
        Me.BLookUpEditXnoUmiestnenie.EnterStop = False
        LookUpEditFunkcie3.LookUpEdit = Nothing
        Me.BLookUpEditXnoUmiestnenie.Funkcie = LookUpEditFunkcie3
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
        'BGridLookUpEditXnoPrevadzka
        '
        Me.BGridLookUpEditXnoPrevadzka.DetailMember = Nothing
        resources.ApplyResources(Me.BGridLookUpEditXnoPrevadzka, "BGridLookUpEditXnoPrevadzka")
        Me.BGridLookUpEditXnoPrevadzka.EditValueObject = Nothing
        Me.BGridLookUpEditXnoPrevadzka.EnterIndex = 0
        Me.BGridLookUpEditXnoPrevadzka.EnterMoveNextControl = True
        Me.BGridLookUpEditXnoPrevadzka.EnterStop = False
        LookUpEditFunkcie4.LookUpEdit = Nothing
        Me.BGridLookUpEditXnoPrevadzka.Funkcie = LookUpEditFunkcie4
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
        'BLookUpEditXnoDruhZariadenia
        '
        Me.BLookUpEditXnoDruhZariadenia.DajLenPrezeranie = False
        Me.BLookUpEditXnoDruhZariadenia.DetailMember = Nothing
        Me.BLookUpEditXnoDruhZariadenia.EditValueObject = Nothing
        Me.BLookUpEditXnoDruhZariadenia.EnterIndex = 0
        Me.BLookUpEditXnoDruhZariadenia.EnterMoveNextControl = True
        Me.BLookUpEditXnoDruhZariadenia.EnterStop = False
        LookUpEditFunkcie5.LookUpEdit = Nothing
        Me.BLookUpEditXnoDruhZariadenia.Funkcie = LookUpEditFunkcie5
        Me.BLookUpEditXnoDruhZariadenia.HodnotaAutomatickyPamatat = True
        resources.ApplyResources(Me.BLookUpEditXnoDruhZariadenia, "BLookUpEditXnoDruhZariadenia")
        Me.BLookUpEditXnoDruhZariadenia.MenuManager = Me.BarManagerEdit
        Me.BLookUpEditXnoDruhZariadenia.Name = "BLookUpEditXnoDruhZariadenia"
        Me.BLookUpEditXnoDruhZariadenia.NoCriteriaAutoHodnota = False
        Me.BLookUpEditXnoDruhZariadenia.NoUpAndDown = True
        Me.BLookUpEditXnoDruhZariadenia.ParentObject = Nothing
        Me.BLookUpEditXnoDruhZariadenia.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpEditXnoDruhZariadenia.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BLookUpEditXnoDruhZariadenia.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpEditXnoDruhZariadenia.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditXnoDruhZariadenia.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditXnoDruhZariadenia.Properties.NullText = resources.GetString("BLookUpEditXnoDruhZariadenia.Properties.NullText")
        Me.BLookUpEditXnoDruhZariadenia.StyleController = Me.BLayoutControl1
        Me.BLookUpEditXnoDruhZariadenia.VypniEditTlacitka = True
        Me.BLookUpEditXnoDruhZariadenia.VypniGridTlacitko = False
        Me.BLookUpEditXnoDruhZariadenia.VypniNovy = False
        Me.BLookUpEditXnoDruhZariadenia.VypniTriBodkyTlacitka = False
        '
        'BGridLookUpEditXnoOrganizacia
        '
        Me.BGridLookUpEditXnoOrganizacia.DetailMember = Nothing
        resources.ApplyResources(Me.BGridLookUpEditXnoOrganizacia, "BGridLookUpEditXnoOrganizacia")
        Me.BGridLookUpEditXnoOrganizacia.EditValueObject = Nothing
        Me.BGridLookUpEditXnoOrganizacia.EnterIndex = 0
        Me.BGridLookUpEditXnoOrganizacia.EnterMoveNextControl = True
        Me.BGridLookUpEditXnoOrganizacia.EnterStop = False
        LookUpEditFunkcie6.LookUpEdit = Nothing
        Me.BGridLookUpEditXnoOrganizacia.Funkcie = LookUpEditFunkcie6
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
        'BTextUmiestnenie2
        '
        Me.BTextUmiestnenie2.EnterIndex = 0
        Me.BTextUmiestnenie2.EnterMoveNextControl = True
        Me.BTextUmiestnenie2.EnterStop = False
        Me.BTextUmiestnenie2.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextUmiestnenie2, "BTextUmiestnenie2")
        Me.BTextUmiestnenie2.MenuManager = Me.BarManagerEdit
        Me.BTextUmiestnenie2.Name = "BTextUmiestnenie2"
        Me.BTextUmiestnenie2.NoUpAndDown = True
        Me.BTextUmiestnenie2.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BTextUmiestnenie2.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextUmiestnenie2.ReadOnlyKeepNormalColors = True
        Me.BTextUmiestnenie2.StyleController = Me.BLayoutControl1
        '
        'BTextPotSysDlzkaPotrubia
        '
        Me.BTextPotSysDlzkaPotrubia.EnterIndex = 0
        Me.BTextPotSysDlzkaPotrubia.EnterMoveNextControl = True
        Me.BTextPotSysDlzkaPotrubia.EnterStop = False
        Me.BTextPotSysDlzkaPotrubia.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextPotSysDlzkaPotrubia, "BTextPotSysDlzkaPotrubia")
        Me.BTextPotSysDlzkaPotrubia.MenuManager = Me.BarManagerEdit
        Me.BTextPotSysDlzkaPotrubia.Name = "BTextPotSysDlzkaPotrubia"
        Me.BTextPotSysDlzkaPotrubia.NoUpAndDown = True
        Me.BTextPotSysDlzkaPotrubia.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BTextPotSysDlzkaPotrubia.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextPotSysDlzkaPotrubia.Properties.Mask.EditMask = resources.GetString("BTextPotSysDlzkaPotrubia.Properties.Mask.EditMask")
        Me.BTextPotSysDlzkaPotrubia.Properties.Mask.MaskType = CType(resources.GetObject("BTextPotSysDlzkaPotrubia.Properties.Mask.MaskType"), DevExpress.XtraEditors.Mask.MaskType)
        Me.BTextPotSysDlzkaPotrubia.Properties.Mask.UseMaskAsDisplayFormat = CType(resources.GetObject("BTextPotSysDlzkaPotrubia.Properties.Mask.UseMaskAsDisplayFormat"), Boolean)
        Me.BTextPotSysDlzkaPotrubia.ReadOnlyKeepNormalColors = True
        Me.BTextPotSysDlzkaPotrubia.StyleController = Me.BLayoutControl1
        '
        'BTextPotSysPracovnaLatka
        '
        Me.BTextPotSysPracovnaLatka.EnterIndex = 0
        Me.BTextPotSysPracovnaLatka.EnterMoveNextControl = True
        Me.BTextPotSysPracovnaLatka.EnterStop = False
        Me.BTextPotSysPracovnaLatka.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextPotSysPracovnaLatka, "BTextPotSysPracovnaLatka")
        Me.BTextPotSysPracovnaLatka.MenuManager = Me.BarManagerEdit
        Me.BTextPotSysPracovnaLatka.Name = "BTextPotSysPracovnaLatka"
        Me.BTextPotSysPracovnaLatka.NoUpAndDown = True
        Me.BTextPotSysPracovnaLatka.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BTextPotSysPracovnaLatka.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextPotSysPracovnaLatka.ReadOnlyKeepNormalColors = True
        Me.BTextPotSysPracovnaLatka.StyleController = Me.BLayoutControl1
        '
        'BTextPotSysVykonCerpadla
        '
        Me.BTextPotSysVykonCerpadla.EnterIndex = 0
        Me.BTextPotSysVykonCerpadla.EnterMoveNextControl = True
        Me.BTextPotSysVykonCerpadla.EnterStop = False
        Me.BTextPotSysVykonCerpadla.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextPotSysVykonCerpadla, "BTextPotSysVykonCerpadla")
        Me.BTextPotSysVykonCerpadla.MenuManager = Me.BarManagerEdit
        Me.BTextPotSysVykonCerpadla.Name = "BTextPotSysVykonCerpadla"
        Me.BTextPotSysVykonCerpadla.NoUpAndDown = True
        Me.BTextPotSysVykonCerpadla.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BTextPotSysVykonCerpadla.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextPotSysVykonCerpadla.Properties.Mask.EditMask = resources.GetString("BTextPotSysVykonCerpadla.Properties.Mask.EditMask")
        Me.BTextPotSysVykonCerpadla.Properties.Mask.MaskType = CType(resources.GetObject("BTextPotSysVykonCerpadla.Properties.Mask.MaskType"), DevExpress.XtraEditors.Mask.MaskType)
        Me.BTextPotSysVykonCerpadla.Properties.Mask.UseMaskAsDisplayFormat = CType(resources.GetObject("BTextPotSysVykonCerpadla.Properties.Mask.UseMaskAsDisplayFormat"), Boolean)
        Me.BTextPotSysVykonCerpadla.ReadOnlyKeepNormalColors = True
        Me.BTextPotSysVykonCerpadla.StyleController = Me.BLayoutControl1
        '
        'BTextPotSysMenovitaSvetlost
        '
        Me.BTextPotSysMenovitaSvetlost.EnterIndex = 0
        Me.BTextPotSysMenovitaSvetlost.EnterMoveNextControl = True
        Me.BTextPotSysMenovitaSvetlost.EnterStop = False
        Me.BTextPotSysMenovitaSvetlost.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextPotSysMenovitaSvetlost, "BTextPotSysMenovitaSvetlost")
        Me.BTextPotSysMenovitaSvetlost.MenuManager = Me.BarManagerEdit
        Me.BTextPotSysMenovitaSvetlost.Name = "BTextPotSysMenovitaSvetlost"
        Me.BTextPotSysMenovitaSvetlost.NoUpAndDown = True
        Me.BTextPotSysMenovitaSvetlost.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BTextPotSysMenovitaSvetlost.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextPotSysMenovitaSvetlost.Properties.Mask.EditMask = resources.GetString("BTextPotSysMenovitaSvetlost.Properties.Mask.EditMask")
        Me.BTextPotSysMenovitaSvetlost.Properties.Mask.MaskType = CType(resources.GetObject("BTextPotSysMenovitaSvetlost.Properties.Mask.MaskType"), DevExpress.XtraEditors.Mask.MaskType)
        Me.BTextPotSysMenovitaSvetlost.Properties.Mask.UseMaskAsDisplayFormat = CType(resources.GetObject("BTextPotSysMenovitaSvetlost.Properties.Mask.UseMaskAsDisplayFormat"), Boolean)
        Me.BTextPotSysMenovitaSvetlost.ReadOnlyKeepNormalColors = True
        Me.BTextPotSysMenovitaSvetlost.StyleController = Me.BLayoutControl1
        '
        'BTextPotSysVypocPretlak
        '
        Me.BTextPotSysVypocPretlak.EnterIndex = 0
        Me.BTextPotSysVypocPretlak.EnterMoveNextControl = True
        Me.BTextPotSysVypocPretlak.EnterStop = False
        Me.BTextPotSysVypocPretlak.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextPotSysVypocPretlak, "BTextPotSysVypocPretlak")
        Me.BTextPotSysVypocPretlak.MenuManager = Me.BarManagerEdit
        Me.BTextPotSysVypocPretlak.Name = "BTextPotSysVypocPretlak"
        Me.BTextPotSysVypocPretlak.NoUpAndDown = True
        Me.BTextPotSysVypocPretlak.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BTextPotSysVypocPretlak.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextPotSysVypocPretlak.Properties.Mask.EditMask = resources.GetString("BTextPotSysVypocPretlak.Properties.Mask.EditMask")
        Me.BTextPotSysVypocPretlak.Properties.Mask.MaskType = CType(resources.GetObject("BTextPotSysVypocPretlak.Properties.Mask.MaskType"), DevExpress.XtraEditors.Mask.MaskType)
        Me.BTextPotSysVypocPretlak.Properties.Mask.UseMaskAsDisplayFormat = CType(resources.GetObject("BTextPotSysVypocPretlak.Properties.Mask.UseMaskAsDisplayFormat"), Boolean)
        Me.BTextPotSysVypocPretlak.ReadOnlyKeepNormalColors = True
        Me.BTextPotSysVypocPretlak.StyleController = Me.BLayoutControl1
        '
        'BTextPotSysSkusPretlak
        '
        Me.BTextPotSysSkusPretlak.EnterIndex = 0
        Me.BTextPotSysSkusPretlak.EnterMoveNextControl = True
        Me.BTextPotSysSkusPretlak.EnterStop = False
        Me.BTextPotSysSkusPretlak.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextPotSysSkusPretlak, "BTextPotSysSkusPretlak")
        Me.BTextPotSysSkusPretlak.MenuManager = Me.BarManagerEdit
        Me.BTextPotSysSkusPretlak.Name = "BTextPotSysSkusPretlak"
        Me.BTextPotSysSkusPretlak.NoUpAndDown = True
        Me.BTextPotSysSkusPretlak.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BTextPotSysSkusPretlak.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextPotSysSkusPretlak.Properties.Mask.EditMask = resources.GetString("BTextPotSysSkusPretlak.Properties.Mask.EditMask")
        Me.BTextPotSysSkusPretlak.Properties.Mask.MaskType = CType(resources.GetObject("BTextPotSysSkusPretlak.Properties.Mask.MaskType"), DevExpress.XtraEditors.Mask.MaskType)
        Me.BTextPotSysSkusPretlak.Properties.Mask.UseMaskAsDisplayFormat = CType(resources.GetObject("BTextPotSysSkusPretlak.Properties.Mask.UseMaskAsDisplayFormat"), Boolean)
        Me.BTextPotSysSkusPretlak.ReadOnlyKeepNormalColors = True
        Me.BTextPotSysSkusPretlak.StyleController = Me.BLayoutControl1
        '
        'BTextPotSysNajvPracTeplota
        '
        Me.BTextPotSysNajvPracTeplota.EnterIndex = 0
        Me.BTextPotSysNajvPracTeplota.EnterMoveNextControl = True
        Me.BTextPotSysNajvPracTeplota.EnterStop = False
        Me.BTextPotSysNajvPracTeplota.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextPotSysNajvPracTeplota, "BTextPotSysNajvPracTeplota")
        Me.BTextPotSysNajvPracTeplota.MenuManager = Me.BarManagerEdit
        Me.BTextPotSysNajvPracTeplota.Name = "BTextPotSysNajvPracTeplota"
        Me.BTextPotSysNajvPracTeplota.NoUpAndDown = True
        Me.BTextPotSysNajvPracTeplota.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BTextPotSysNajvPracTeplota.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextPotSysNajvPracTeplota.Properties.Mask.EditMask = resources.GetString("BTextPotSysNajvPracTeplota.Properties.Mask.EditMask")
        Me.BTextPotSysNajvPracTeplota.Properties.Mask.MaskType = CType(resources.GetObject("BTextPotSysNajvPracTeplota.Properties.Mask.MaskType"), DevExpress.XtraEditors.Mask.MaskType)
        Me.BTextPotSysNajvPracTeplota.Properties.Mask.UseMaskAsDisplayFormat = CType(resources.GetObject("BTextPotSysNajvPracTeplota.Properties.Mask.UseMaskAsDisplayFormat"), Boolean)
        Me.BTextPotSysNajvPracTeplota.ReadOnlyKeepNormalColors = True
        Me.BTextPotSysNajvPracTeplota.StyleController = Me.BLayoutControl1
        '
        'BTextPoSysNajPracPretlak
        '
        Me.BTextPoSysNajPracPretlak.EnterIndex = 0
        Me.BTextPoSysNajPracPretlak.EnterMoveNextControl = True
        Me.BTextPoSysNajPracPretlak.EnterStop = False
        Me.BTextPoSysNajPracPretlak.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextPoSysNajPracPretlak, "BTextPoSysNajPracPretlak")
        Me.BTextPoSysNajPracPretlak.MenuManager = Me.BarManagerEdit
        Me.BTextPoSysNajPracPretlak.Name = "BTextPoSysNajPracPretlak"
        Me.BTextPoSysNajPracPretlak.NoUpAndDown = True
        Me.BTextPoSysNajPracPretlak.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BTextPoSysNajPracPretlak.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextPoSysNajPracPretlak.Properties.Mask.EditMask = resources.GetString("BTextPoSysNajPracPretlak.Properties.Mask.EditMask")
        Me.BTextPoSysNajPracPretlak.Properties.Mask.MaskType = CType(resources.GetObject("BTextPoSysNajPracPretlak.Properties.Mask.MaskType"), DevExpress.XtraEditors.Mask.MaskType)
        Me.BTextPoSysNajPracPretlak.Properties.Mask.UseMaskAsDisplayFormat = CType(resources.GetObject("BTextPoSysNajPracPretlak.Properties.Mask.UseMaskAsDisplayFormat"), Boolean)
        Me.BTextPoSysNajPracPretlak.ReadOnlyKeepNormalColors = True
        Me.BTextPoSysNajPracPretlak.StyleController = Me.BLayoutControl1
        '
        'RtFpanel2
        '
        resources.ApplyResources(Me.RtFpanel2, "RtFpanel2")
        Me.RtFpanel2.Name = "RtFpanel2"
        Me.RtFpanel2.ParentPanel = Nothing
        Me.RtFpanel2.SablonaKluc = Nothing
        '
        'BTextEditPlastVystroj
        '
        Me.BTextEditPlastVystroj.EnterIndex = 0
        Me.BTextEditPlastVystroj.EnterMoveNextControl = True
        Me.BTextEditPlastVystroj.EnterStop = False
        Me.BTextEditPlastVystroj.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditPlastVystroj, "BTextEditPlastVystroj")
        Me.BTextEditPlastVystroj.MenuManager = Me.BarManagerEdit
        Me.BTextEditPlastVystroj.Name = "BTextEditPlastVystroj"
        Me.BTextEditPlastVystroj.NoUpAndDown = True
        Me.BTextEditPlastVystroj.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BTextEditPlastVystroj.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditPlastVystroj.Properties.Mask.EditMask = resources.GetString("BTextEditPlastVystroj.Properties.Mask.EditMask")
        Me.BTextEditPlastVystroj.Properties.Mask.MaskType = CType(resources.GetObject("BTextEditPlastVystroj.Properties.Mask.MaskType"), DevExpress.XtraEditors.Mask.MaskType)
        Me.BTextEditPlastVystroj.Properties.Mask.UseMaskAsDisplayFormat = CType(resources.GetObject("BTextEditPlastVystroj.Properties.Mask.UseMaskAsDisplayFormat"), Boolean)
        Me.BTextEditPlastVystroj.ReadOnlyKeepNormalColors = True
        Me.BTextEditPlastVystroj.StyleController = Me.BLayoutControl1
        '
        'BTextEditPlastPracTeplota
        '
        Me.BTextEditPlastPracTeplota.EnterIndex = 0
        Me.BTextEditPlastPracTeplota.EnterMoveNextControl = True
        Me.BTextEditPlastPracTeplota.EnterStop = False
        Me.BTextEditPlastPracTeplota.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditPlastPracTeplota, "BTextEditPlastPracTeplota")
        Me.BTextEditPlastPracTeplota.MenuManager = Me.BarManagerEdit
        Me.BTextEditPlastPracTeplota.Name = "BTextEditPlastPracTeplota"
        Me.BTextEditPlastPracTeplota.NoUpAndDown = True
        Me.BTextEditPlastPracTeplota.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BTextEditPlastPracTeplota.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditPlastPracTeplota.Properties.Mask.EditMask = resources.GetString("BTextEditPlastPracTeplota.Properties.Mask.EditMask")
        Me.BTextEditPlastPracTeplota.Properties.Mask.MaskType = CType(resources.GetObject("BTextEditPlastPracTeplota.Properties.Mask.MaskType"), DevExpress.XtraEditors.Mask.MaskType)
        Me.BTextEditPlastPracTeplota.Properties.Mask.UseMaskAsDisplayFormat = CType(resources.GetObject("BTextEditPlastPracTeplota.Properties.Mask.UseMaskAsDisplayFormat"), Boolean)
        Me.BTextEditPlastPracTeplota.ReadOnlyKeepNormalColors = True
        Me.BTextEditPlastPracTeplota.StyleController = Me.BLayoutControl1
        '
        'BTextEditPlastSkusobnyPretlak
        '
        Me.BTextEditPlastSkusobnyPretlak.EnterIndex = 0
        Me.BTextEditPlastSkusobnyPretlak.EnterMoveNextControl = True
        Me.BTextEditPlastSkusobnyPretlak.EnterStop = False
        Me.BTextEditPlastSkusobnyPretlak.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditPlastSkusobnyPretlak, "BTextEditPlastSkusobnyPretlak")
        Me.BTextEditPlastSkusobnyPretlak.MenuManager = Me.BarManagerEdit
        Me.BTextEditPlastSkusobnyPretlak.Name = "BTextEditPlastSkusobnyPretlak"
        Me.BTextEditPlastSkusobnyPretlak.NoUpAndDown = True
        Me.BTextEditPlastSkusobnyPretlak.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BTextEditPlastSkusobnyPretlak.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditPlastSkusobnyPretlak.Properties.Mask.EditMask = resources.GetString("BTextEditPlastSkusobnyPretlak.Properties.Mask.EditMask")
        Me.BTextEditPlastSkusobnyPretlak.Properties.Mask.MaskType = CType(resources.GetObject("BTextEditPlastSkusobnyPretlak.Properties.Mask.MaskType"), DevExpress.XtraEditors.Mask.MaskType)
        Me.BTextEditPlastSkusobnyPretlak.Properties.Mask.UseMaskAsDisplayFormat = CType(resources.GetObject("BTextEditPlastSkusobnyPretlak.Properties.Mask.UseMaskAsDisplayFormat"), Boolean)
        Me.BTextEditPlastSkusobnyPretlak.ReadOnlyKeepNormalColors = True
        Me.BTextEditPlastSkusobnyPretlak.StyleController = Me.BLayoutControl1
        '
        'BTextPlastPracPretlak
        '
        Me.BTextPlastPracPretlak.EnterIndex = 0
        Me.BTextPlastPracPretlak.EnterMoveNextControl = True
        Me.BTextPlastPracPretlak.EnterStop = False
        Me.BTextPlastPracPretlak.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextPlastPracPretlak, "BTextPlastPracPretlak")
        Me.BTextPlastPracPretlak.MenuManager = Me.BarManagerEdit
        Me.BTextPlastPracPretlak.Name = "BTextPlastPracPretlak"
        Me.BTextPlastPracPretlak.NoUpAndDown = True
        Me.BTextPlastPracPretlak.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BTextPlastPracPretlak.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextPlastPracPretlak.Properties.Mask.EditMask = resources.GetString("BTextPlastPracPretlak.Properties.Mask.EditMask")
        Me.BTextPlastPracPretlak.Properties.Mask.MaskType = CType(resources.GetObject("BTextPlastPracPretlak.Properties.Mask.MaskType"), DevExpress.XtraEditors.Mask.MaskType)
        Me.BTextPlastPracPretlak.Properties.Mask.UseMaskAsDisplayFormat = CType(resources.GetObject("BTextPlastPracPretlak.Properties.Mask.UseMaskAsDisplayFormat"), Boolean)
        Me.BTextPlastPracPretlak.ReadOnlyKeepNormalColors = True
        Me.BTextPlastPracPretlak.StyleController = Me.BLayoutControl1
        '
        'BTextEditPlastObjem
        '
        Me.BTextEditPlastObjem.EnterIndex = 0
        Me.BTextEditPlastObjem.EnterMoveNextControl = True
        Me.BTextEditPlastObjem.EnterStop = False
        Me.BTextEditPlastObjem.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditPlastObjem, "BTextEditPlastObjem")
        Me.BTextEditPlastObjem.MenuManager = Me.BarManagerEdit
        Me.BTextEditPlastObjem.Name = "BTextEditPlastObjem"
        Me.BTextEditPlastObjem.NoUpAndDown = True
        Me.BTextEditPlastObjem.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BTextEditPlastObjem.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditPlastObjem.Properties.Mask.EditMask = resources.GetString("BTextEditPlastObjem.Properties.Mask.EditMask")
        Me.BTextEditPlastObjem.Properties.Mask.MaskType = CType(resources.GetObject("BTextEditPlastObjem.Properties.Mask.MaskType"), DevExpress.XtraEditors.Mask.MaskType)
        Me.BTextEditPlastObjem.Properties.Mask.UseMaskAsDisplayFormat = CType(resources.GetObject("BTextEditPlastObjem.Properties.Mask.UseMaskAsDisplayFormat"), Boolean)
        Me.BTextEditPlastObjem.ReadOnlyKeepNormalColors = True
        Me.BTextEditPlastObjem.StyleController = Me.BLayoutControl1
        '
        'BTextEditDruhPaliva
        '
        Me.BTextEditDruhPaliva.EnterIndex = 0
        Me.BTextEditDruhPaliva.EnterMoveNextControl = True
        Me.BTextEditDruhPaliva.EnterStop = False
        Me.BTextEditDruhPaliva.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditDruhPaliva, "BTextEditDruhPaliva")
        Me.BTextEditDruhPaliva.MenuManager = Me.BarManagerEdit
        Me.BTextEditDruhPaliva.Name = "BTextEditDruhPaliva"
        Me.BTextEditDruhPaliva.NoUpAndDown = True
        Me.BTextEditDruhPaliva.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BTextEditDruhPaliva.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditDruhPaliva.Properties.Mask.UseMaskAsDisplayFormat = CType(resources.GetObject("BTextEditDruhPaliva.Properties.Mask.UseMaskAsDisplayFormat"), Boolean)
        Me.BTextEditDruhPaliva.ReadOnlyKeepNormalColors = True
        Me.BTextEditDruhPaliva.StyleController = Me.BLayoutControl1
        '
        'BTextEditVystupnaTeplota
        '
        Me.BTextEditVystupnaTeplota.EnterIndex = 0
        Me.BTextEditVystupnaTeplota.EnterMoveNextControl = True
        Me.BTextEditVystupnaTeplota.EnterStop = False
        Me.BTextEditVystupnaTeplota.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditVystupnaTeplota, "BTextEditVystupnaTeplota")
        Me.BTextEditVystupnaTeplota.MenuManager = Me.BarManagerEdit
        Me.BTextEditVystupnaTeplota.Name = "BTextEditVystupnaTeplota"
        Me.BTextEditVystupnaTeplota.NoUpAndDown = True
        Me.BTextEditVystupnaTeplota.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BTextEditVystupnaTeplota.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditVystupnaTeplota.Properties.Mask.EditMask = resources.GetString("BTextEditVystupnaTeplota.Properties.Mask.EditMask")
        Me.BTextEditVystupnaTeplota.Properties.Mask.MaskType = CType(resources.GetObject("BTextEditVystupnaTeplota.Properties.Mask.MaskType"), DevExpress.XtraEditors.Mask.MaskType)
        Me.BTextEditVystupnaTeplota.Properties.Mask.UseMaskAsDisplayFormat = CType(resources.GetObject("BTextEditVystupnaTeplota.Properties.Mask.UseMaskAsDisplayFormat"), Boolean)
        Me.BTextEditVystupnaTeplota.ReadOnlyKeepNormalColors = True
        Me.BTextEditVystupnaTeplota.StyleController = Me.BLayoutControl1
        '
        'BTextEditTeplNaplVody
        '
        Me.BTextEditTeplNaplVody.EnterIndex = 0
        Me.BTextEditTeplNaplVody.EnterMoveNextControl = True
        Me.BTextEditTeplNaplVody.EnterStop = False
        Me.BTextEditTeplNaplVody.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditTeplNaplVody, "BTextEditTeplNaplVody")
        Me.BTextEditTeplNaplVody.MenuManager = Me.BarManagerEdit
        Me.BTextEditTeplNaplVody.Name = "BTextEditTeplNaplVody"
        Me.BTextEditTeplNaplVody.NoUpAndDown = True
        Me.BTextEditTeplNaplVody.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BTextEditTeplNaplVody.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditTeplNaplVody.Properties.Mask.EditMask = resources.GetString("BTextEditTeplNaplVody.Properties.Mask.EditMask")
        Me.BTextEditTeplNaplVody.Properties.Mask.MaskType = CType(resources.GetObject("BTextEditTeplNaplVody.Properties.Mask.MaskType"), DevExpress.XtraEditors.Mask.MaskType)
        Me.BTextEditTeplNaplVody.Properties.Mask.UseMaskAsDisplayFormat = CType(resources.GetObject("BTextEditTeplNaplVody.Properties.Mask.UseMaskAsDisplayFormat"), Boolean)
        Me.BTextEditTeplNaplVody.ReadOnlyKeepNormalColors = True
        Me.BTextEditTeplNaplVody.StyleController = Me.BLayoutControl1
        '
        'BTextEditVyhrevnaPlocha
        '
        Me.BTextEditVyhrevnaPlocha.EnterIndex = 0
        Me.BTextEditVyhrevnaPlocha.EnterMoveNextControl = True
        Me.BTextEditVyhrevnaPlocha.EnterStop = False
        Me.BTextEditVyhrevnaPlocha.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditVyhrevnaPlocha, "BTextEditVyhrevnaPlocha")
        Me.BTextEditVyhrevnaPlocha.MenuManager = Me.BarManagerEdit
        Me.BTextEditVyhrevnaPlocha.Name = "BTextEditVyhrevnaPlocha"
        Me.BTextEditVyhrevnaPlocha.NoUpAndDown = True
        Me.BTextEditVyhrevnaPlocha.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BTextEditVyhrevnaPlocha.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditVyhrevnaPlocha.Properties.Mask.EditMask = resources.GetString("BTextEditVyhrevnaPlocha.Properties.Mask.EditMask")
        Me.BTextEditVyhrevnaPlocha.Properties.Mask.MaskType = CType(resources.GetObject("BTextEditVyhrevnaPlocha.Properties.Mask.MaskType"), DevExpress.XtraEditors.Mask.MaskType)
        Me.BTextEditVyhrevnaPlocha.Properties.Mask.UseMaskAsDisplayFormat = CType(resources.GetObject("BTextEditVyhrevnaPlocha.Properties.Mask.UseMaskAsDisplayFormat"), Boolean)
        Me.BTextEditVyhrevnaPlocha.ReadOnlyKeepNormalColors = True
        Me.BTextEditVyhrevnaPlocha.StyleController = Me.BLayoutControl1
        '
        'BTextEditVykon
        '
        Me.BTextEditVykon.EnterIndex = 0
        Me.BTextEditVykon.EnterMoveNextControl = True
        Me.BTextEditVykon.EnterStop = False
        Me.BTextEditVykon.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditVykon, "BTextEditVykon")
        Me.BTextEditVykon.MenuManager = Me.BarManagerEdit
        Me.BTextEditVykon.Name = "BTextEditVykon"
        Me.BTextEditVykon.NoUpAndDown = True
        Me.BTextEditVykon.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BTextEditVykon.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditVykon.Properties.Mask.EditMask = resources.GetString("BTextEditVykon.Properties.Mask.EditMask")
        Me.BTextEditVykon.Properties.Mask.MaskType = CType(resources.GetObject("BTextEditVykon.Properties.Mask.MaskType"), DevExpress.XtraEditors.Mask.MaskType)
        Me.BTextEditVykon.Properties.Mask.UseMaskAsDisplayFormat = CType(resources.GetObject("BTextEditVykon.Properties.Mask.UseMaskAsDisplayFormat"), Boolean)
        Me.BTextEditVykon.ReadOnlyKeepNormalColors = True
        Me.BTextEditVykon.StyleController = Me.BLayoutControl1
        '
        'RtFpanel1
        '
        resources.ApplyResources(Me.RtFpanel1, "RtFpanel1")
        Me.RtFpanel1.Name = "RtFpanel1"
        Me.RtFpanel1.ParentPanel = Nothing
        Me.RtFpanel1.SablonaKluc = Nothing
        '
        'UPanelGridFilePrilohy
        '
        Me.UPanelGridFilePrilohy.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.UPanelGridFilePrilohy.BarBackgroundColor = System.Drawing.Color.Transparent
        Me.UPanelGridFilePrilohy.ChangeColumnsDict = Nothing
        Me.UPanelGridFilePrilohy.DataObjectType = Nothing
        Me.UPanelGridFilePrilohy.DataSource = Nothing
        Me.UPanelGridFilePrilohy.DataTypeCollection = Nothing
        Me.UPanelGridFilePrilohy.DC_Postfix = ""
        Me.UPanelGridFilePrilohy.ExportImport = False
        Me.UPanelGridFilePrilohy.filteringUIContext = Nothing
        Me.UPanelGridFilePrilohy.FormatColumnsDict = Nothing
        Me.UPanelGridFilePrilohy.GridID = Nothing
        Me.UPanelGridFilePrilohy.GridStatusBar = 0
        Me.UPanelGridFilePrilohy.IsLinqDatasource = False
        Me.UPanelGridFilePrilohy.jePrezeraciMod = False
        Me.UPanelGridFilePrilohy.KontrolovatChybneSumare = False
        Me.UPanelGridFilePrilohy.LinqIFSource = Nothing
        resources.ApplyResources(Me.UPanelGridFilePrilohy, "UPanelGridFilePrilohy")
        Me.UPanelGridFilePrilohy.MaSumary = False
        Me.UPanelGridFilePrilohy.NahradnyTypPreTlacak = Nothing
        Me.UPanelGridFilePrilohy.Name = "UPanelGridFilePrilohy"
        Me.UPanelGridFilePrilohy.NazovPracovnehoPrvku = Nothing
        Me.UPanelGridFilePrilohy.NechcemNacitavatPohlady = False
        Me.UPanelGridFilePrilohy.NechcemSpravuFiltrov = False
        Me.UPanelGridFilePrilohy.NedavatMesiacDoTextu = False
        Me.UPanelGridFilePrilohy.NotSaveRestore = False
        Me.UPanelGridFilePrilohy.oAplikaciaData = Nothing
        Me.UPanelGridFilePrilohy.oAplikaciaWin = Nothing
        Me.UPanelGridFilePrilohy.ObdobiePanelu = Nothing
        Me.UPanelGridFilePrilohy.Oid = ""
        Me.UPanelGridFilePrilohy.oStlpceHelper = Nothing
        Me.UPanelGridFilePrilohy.ParentForm1 = Me
        Me.UPanelGridFilePrilohy.ParentPanel = Nothing
        Me.UPanelGridFilePrilohy.PivotForm = Nothing
        Me.UPanelGridFilePrilohy.PomObjectType = Nothing
        Me.UPanelGridFilePrilohy.PovolDragDropNaPaneli = False
        Me.UPanelGridFilePrilohy.PriamaTlac = False
        Me.UPanelGridFilePrilohy.QuickSearchEnabled = False
        Me.UPanelGridFilePrilohy.RepositoryItemComboBoxVyber = Me.RepositoryItemComboBoxVyber
        Me.UPanelGridFilePrilohy.RiadkovaEditacia = False
        Me.UPanelGridFilePrilohy.RokVisible = False
        Me.UPanelGridFilePrilohy.SchovavatTooBar = False
        Me.UPanelGridFilePrilohy.SchovavatZalozku = False
        Me.UPanelGridFilePrilohy.SpravcaRozlozeni = Nothing
        Me.UPanelGridFilePrilohy.StlpcePostFix = Nothing
        Me.UPanelGridFilePrilohy.StlpcePostFixPivot = Nothing
        Me.UPanelGridFilePrilohy.Uow = Nothing
        Me.UPanelGridFilePrilohy.UseQuickSearch = True
        Me.UPanelGridFilePrilohy.ZakazKopia = False
        Me.UPanelGridFilePrilohy.ZobrazitBarNadpis = True
        '
        'RepositoryItemComboBoxVyber
        '
        resources.ApplyResources(Me.RepositoryItemComboBoxVyber, "RepositoryItemComboBoxVyber")
        Me.RepositoryItemComboBoxVyber.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("RepositoryItemComboBoxVyber.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines)), New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("RepositoryItemComboBoxVyber.Buttons1"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.RepositoryItemComboBoxVyber.Items.AddRange(New Object() {resources.GetString("RepositoryItemComboBoxVyber.Items"), resources.GetString("RepositoryItemComboBoxVyber.Items1"), resources.GetString("RepositoryItemComboBoxVyber.Items2"), resources.GetString("RepositoryItemComboBoxVyber.Items3")})
        Me.RepositoryItemComboBoxVyber.Name = "RepositoryItemComboBoxVyber"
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
        'BTextEditEvidCislo
        '
        Me.BTextEditEvidCislo.EnterIndex = 0
        Me.BTextEditEvidCislo.EnterMoveNextControl = True
        Me.BTextEditEvidCislo.EnterStop = False
        Me.BTextEditEvidCislo.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditEvidCislo, "BTextEditEvidCislo")
        Me.BTextEditEvidCislo.MenuManager = Me.BarManagerEdit
        Me.BTextEditEvidCislo.Name = "BTextEditEvidCislo"
        Me.BTextEditEvidCislo.NoUpAndDown = True
        Me.BTextEditEvidCislo.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BTextEditEvidCislo.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditEvidCislo.ReadOnlyKeepNormalColors = True
        Me.BTextEditEvidCislo.StyleController = Me.BLayoutControl1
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
        'LayoutControlGroup2
        '
        resources.ApplyResources(Me.LayoutControlGroup2, "LayoutControlGroup2")
        Me.LayoutControlGroup2.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.EmptySpaceItem1, Me.EmptySpaceItem4})
        Me.LayoutControlGroup2.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup2.Name = "LayoutControlGroup2"
        Me.LayoutControlGroup2.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup2.Size = New System.Drawing.Size(922, 234)
        Me.LayoutControlGroup2.TextVisible = False
        Me.LayoutControlGroup2.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        '
        'EmptySpaceItem1
        '
        resources.ApplyResources(Me.EmptySpaceItem1, "EmptySpaceItem1")
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(0, 156)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(922, 78)
        '
        'EmptySpaceItem4
        '
        resources.ApplyResources(Me.EmptySpaceItem4, "EmptySpaceItem4")
        Me.EmptySpaceItem4.Location = New System.Drawing.Point(0, 0)
        Me.EmptySpaceItem4.Name = "EmptySpaceItem4"
        Me.EmptySpaceItem4.Size = New System.Drawing.Size(922, 156)
        '
        'LayoutControlGroup3
        '
        resources.ApplyResources(Me.LayoutControlGroup3, "LayoutControlGroup3")
        Me.LayoutControlGroup3.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.EmptySpaceItem5, Me.EmptySpaceItem8, Me.LayoutControlGroup5, Me.LayoutControlGroup6, Me.EmptySpaceItem6, Me.EmptySpaceItem7, Me.LayoutControlGroup12, Me.LayoutControlGroup13})
        Me.LayoutControlGroup3.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup3.Name = "LayoutControlGroup3"
        Me.LayoutControlGroup3.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup3.Size = New System.Drawing.Size(972, 213)
        '
        'EmptySpaceItem5
        '
        resources.ApplyResources(Me.EmptySpaceItem5, "EmptySpaceItem5")
        Me.EmptySpaceItem5.Location = New System.Drawing.Point(0, 188)
        Me.EmptySpaceItem5.Name = "EmptySpaceItem5"
        Me.EmptySpaceItem5.Size = New System.Drawing.Size(972, 25)
        '
        'EmptySpaceItem8
        '
        resources.ApplyResources(Me.EmptySpaceItem8, "EmptySpaceItem8")
        Me.EmptySpaceItem8.Location = New System.Drawing.Point(236, 0)
        Me.EmptySpaceItem8.Name = "EmptySpaceItem8"
        Me.EmptySpaceItem8.Size = New System.Drawing.Size(10, 188)
        '
        'LayoutControlGroup5
        '
        resources.ApplyResources(Me.LayoutControlGroup5, "LayoutControlGroup5")
        Me.LayoutControlGroup5.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem22, Me.LayoutControlItem21, Me.LayoutControlItem23, Me.LayoutControlItem24, Me.LayoutControlItem25})
        Me.LayoutControlGroup5.Location = New System.Drawing.Point(12, 0)
        Me.LayoutControlGroup5.Name = "LayoutControlGroup5"
        Me.LayoutControlGroup5.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup5.Size = New System.Drawing.Size(224, 188)
        '
        'LayoutControlItem22
        '
        Me.LayoutControlItem22.Control = Me.BTextEditVyhrevnaPlocha
        resources.ApplyResources(Me.LayoutControlItem22, "LayoutControlItem22")
        Me.LayoutControlItem22.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem22.Name = "LayoutControlItem22"
        Me.LayoutControlItem22.Size = New System.Drawing.Size(218, 32)
        Me.LayoutControlItem22.TextSize = New System.Drawing.Size(131, 13)
        '
        'LayoutControlItem21
        '
        Me.LayoutControlItem21.Control = Me.BTextEditVykon
        resources.ApplyResources(Me.LayoutControlItem21, "LayoutControlItem21")
        Me.LayoutControlItem21.Location = New System.Drawing.Point(0, 32)
        Me.LayoutControlItem21.Name = "LayoutControlItem21"
        Me.LayoutControlItem21.Size = New System.Drawing.Size(218, 32)
        Me.LayoutControlItem21.TextSize = New System.Drawing.Size(131, 13)
        '
        'LayoutControlItem23
        '
        Me.LayoutControlItem23.Control = Me.BTextEditTeplNaplVody
        resources.ApplyResources(Me.LayoutControlItem23, "LayoutControlItem23")
        Me.LayoutControlItem23.Location = New System.Drawing.Point(0, 64)
        Me.LayoutControlItem23.Name = "LayoutControlItem23"
        Me.LayoutControlItem23.Size = New System.Drawing.Size(218, 32)
        Me.LayoutControlItem23.TextSize = New System.Drawing.Size(131, 13)
        '
        'LayoutControlItem24
        '
        Me.LayoutControlItem24.Control = Me.BTextEditVystupnaTeplota
        resources.ApplyResources(Me.LayoutControlItem24, "LayoutControlItem24")
        Me.LayoutControlItem24.Location = New System.Drawing.Point(0, 96)
        Me.LayoutControlItem24.Name = "LayoutControlItem24"
        Me.LayoutControlItem24.Size = New System.Drawing.Size(218, 32)
        Me.LayoutControlItem24.TextSize = New System.Drawing.Size(131, 13)
        '
        'LayoutControlItem25
        '
        Me.LayoutControlItem25.Control = Me.BTextEditDruhPaliva
        resources.ApplyResources(Me.LayoutControlItem25, "LayoutControlItem25")
        Me.LayoutControlItem25.Location = New System.Drawing.Point(0, 128)
        Me.LayoutControlItem25.Name = "LayoutControlItem25"
        Me.LayoutControlItem25.Size = New System.Drawing.Size(218, 32)
        Me.LayoutControlItem25.TextSize = New System.Drawing.Size(131, 13)
        '
        'LayoutControlGroup6
        '
        resources.ApplyResources(Me.LayoutControlGroup6, "LayoutControlGroup6")
        Me.LayoutControlGroup6.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem26, Me.LayoutControlItem27, Me.LayoutControlItem28, Me.LayoutControlItem29, Me.LayoutControlItem30})
        Me.LayoutControlGroup6.Location = New System.Drawing.Point(246, 0)
        Me.LayoutControlGroup6.Name = "LayoutControlGroup6"
        Me.LayoutControlGroup6.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup6.Size = New System.Drawing.Size(224, 188)
        '
        'LayoutControlItem26
        '
        Me.LayoutControlItem26.Control = Me.BTextEditPlastObjem
        resources.ApplyResources(Me.LayoutControlItem26, "LayoutControlItem26")
        Me.LayoutControlItem26.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem26.Name = "LayoutControlItem26"
        Me.LayoutControlItem26.Size = New System.Drawing.Size(218, 32)
        Me.LayoutControlItem26.TextSize = New System.Drawing.Size(131, 13)
        '
        'LayoutControlItem27
        '
        Me.LayoutControlItem27.Control = Me.BTextPlastPracPretlak
        resources.ApplyResources(Me.LayoutControlItem27, "LayoutControlItem27")
        Me.LayoutControlItem27.Location = New System.Drawing.Point(0, 32)
        Me.LayoutControlItem27.Name = "LayoutControlItem27"
        Me.LayoutControlItem27.Size = New System.Drawing.Size(218, 32)
        Me.LayoutControlItem27.TextSize = New System.Drawing.Size(131, 13)
        '
        'LayoutControlItem28
        '
        Me.LayoutControlItem28.Control = Me.BTextEditPlastSkusobnyPretlak
        resources.ApplyResources(Me.LayoutControlItem28, "LayoutControlItem28")
        Me.LayoutControlItem28.Location = New System.Drawing.Point(0, 64)
        Me.LayoutControlItem28.Name = "LayoutControlItem28"
        Me.LayoutControlItem28.Size = New System.Drawing.Size(218, 32)
        Me.LayoutControlItem28.TextSize = New System.Drawing.Size(131, 13)
        '
        'LayoutControlItem29
        '
        Me.LayoutControlItem29.Control = Me.BTextEditPlastPracTeplota
        resources.ApplyResources(Me.LayoutControlItem29, "LayoutControlItem29")
        Me.LayoutControlItem29.Location = New System.Drawing.Point(0, 96)
        Me.LayoutControlItem29.Name = "LayoutControlItem29"
        Me.LayoutControlItem29.Size = New System.Drawing.Size(218, 32)
        Me.LayoutControlItem29.TextSize = New System.Drawing.Size(131, 13)
        '
        'LayoutControlItem30
        '
        Me.LayoutControlItem30.Control = Me.BTextEditPlastVystroj
        resources.ApplyResources(Me.LayoutControlItem30, "LayoutControlItem30")
        Me.LayoutControlItem30.Location = New System.Drawing.Point(0, 128)
        Me.LayoutControlItem30.Name = "LayoutControlItem30"
        Me.LayoutControlItem30.Size = New System.Drawing.Size(218, 32)
        Me.LayoutControlItem30.TextSize = New System.Drawing.Size(131, 13)
        '
        'EmptySpaceItem6
        '
        resources.ApplyResources(Me.EmptySpaceItem6, "EmptySpaceItem6")
        Me.EmptySpaceItem6.Location = New System.Drawing.Point(0, 0)
        Me.EmptySpaceItem6.Name = "EmptySpaceItem6"
        Me.EmptySpaceItem6.Size = New System.Drawing.Size(12, 188)
        '
        'EmptySpaceItem7
        '
        resources.ApplyResources(Me.EmptySpaceItem7, "EmptySpaceItem7")
        Me.EmptySpaceItem7.Location = New System.Drawing.Point(470, 0)
        Me.EmptySpaceItem7.Name = "EmptySpaceItem7"
        Me.EmptySpaceItem7.Size = New System.Drawing.Size(10, 188)
        '
        'LayoutControlGroup12
        '
        resources.ApplyResources(Me.LayoutControlGroup12, "LayoutControlGroup12")
        Me.LayoutControlGroup12.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem6, Me.LayoutControlItem17, Me.LayoutControlItem18, Me.LayoutControlItem19, Me.LayoutControlItem20})
        Me.LayoutControlGroup12.Location = New System.Drawing.Point(480, 0)
        Me.LayoutControlGroup12.Name = "LayoutControlGroup12"
        Me.LayoutControlGroup12.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup12.Size = New System.Drawing.Size(224, 188)
        '
        'LayoutControlItem6
        '
        Me.LayoutControlItem6.Control = Me.BTextPoSysNajPracPretlak
        resources.ApplyResources(Me.LayoutControlItem6, "LayoutControlItem6")
        Me.LayoutControlItem6.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem6.Name = "LayoutControlItem6"
        Me.LayoutControlItem6.Size = New System.Drawing.Size(218, 32)
        Me.LayoutControlItem6.TextSize = New System.Drawing.Size(131, 13)
        '
        'LayoutControlItem17
        '
        Me.LayoutControlItem17.Control = Me.BTextPotSysNajvPracTeplota
        resources.ApplyResources(Me.LayoutControlItem17, "LayoutControlItem17")
        Me.LayoutControlItem17.Location = New System.Drawing.Point(0, 32)
        Me.LayoutControlItem17.Name = "LayoutControlItem17"
        Me.LayoutControlItem17.Size = New System.Drawing.Size(218, 32)
        Me.LayoutControlItem17.TextSize = New System.Drawing.Size(131, 13)
        '
        'LayoutControlItem18
        '
        Me.LayoutControlItem18.Control = Me.BTextPotSysSkusPretlak
        resources.ApplyResources(Me.LayoutControlItem18, "LayoutControlItem18")
        Me.LayoutControlItem18.Location = New System.Drawing.Point(0, 64)
        Me.LayoutControlItem18.Name = "LayoutControlItem18"
        Me.LayoutControlItem18.Size = New System.Drawing.Size(218, 32)
        Me.LayoutControlItem18.TextSize = New System.Drawing.Size(131, 13)
        '
        'LayoutControlItem19
        '
        Me.LayoutControlItem19.Control = Me.BTextPotSysVypocPretlak
        resources.ApplyResources(Me.LayoutControlItem19, "LayoutControlItem19")
        Me.LayoutControlItem19.Location = New System.Drawing.Point(0, 96)
        Me.LayoutControlItem19.Name = "LayoutControlItem19"
        Me.LayoutControlItem19.Size = New System.Drawing.Size(218, 32)
        Me.LayoutControlItem19.TextSize = New System.Drawing.Size(131, 13)
        '
        'LayoutControlItem20
        '
        Me.LayoutControlItem20.Control = Me.BTextPotSysMenovitaSvetlost
        resources.ApplyResources(Me.LayoutControlItem20, "LayoutControlItem20")
        Me.LayoutControlItem20.Location = New System.Drawing.Point(0, 128)
        Me.LayoutControlItem20.Name = "LayoutControlItem20"
        Me.LayoutControlItem20.Size = New System.Drawing.Size(218, 32)
        Me.LayoutControlItem20.TextSize = New System.Drawing.Size(131, 13)
        '
        'LayoutControlGroup13
        '
        resources.ApplyResources(Me.LayoutControlGroup13, "LayoutControlGroup13")
        Me.LayoutControlGroup13.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.EmptySpaceItem12, Me.LayoutControlItem31, Me.LayoutControlItem33, Me.LayoutControlItem32})
        Me.LayoutControlGroup13.Location = New System.Drawing.Point(704, 0)
        Me.LayoutControlGroup13.Name = "LayoutControlGroup13"
        Me.LayoutControlGroup13.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup13.Size = New System.Drawing.Size(268, 188)
        '
        'EmptySpaceItem12
        '
        resources.ApplyResources(Me.EmptySpaceItem12, "EmptySpaceItem12")
        Me.EmptySpaceItem12.Location = New System.Drawing.Point(0, 64)
        Me.EmptySpaceItem12.Name = "EmptySpaceItem12"
        Me.EmptySpaceItem12.Size = New System.Drawing.Size(262, 64)
        '
        'LayoutControlItem31
        '
        Me.LayoutControlItem31.Control = Me.BTextPotSysVykonCerpadla
        resources.ApplyResources(Me.LayoutControlItem31, "LayoutControlItem31")
        Me.LayoutControlItem31.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem31.Name = "LayoutControlItem31"
        Me.LayoutControlItem31.Size = New System.Drawing.Size(262, 32)
        Me.LayoutControlItem31.TextSize = New System.Drawing.Size(131, 13)
        '
        'LayoutControlItem33
        '
        Me.LayoutControlItem33.Control = Me.BTextPotSysDlzkaPotrubia
        resources.ApplyResources(Me.LayoutControlItem33, "LayoutControlItem33")
        Me.LayoutControlItem33.Location = New System.Drawing.Point(0, 32)
        Me.LayoutControlItem33.Name = "LayoutControlItem33"
        Me.LayoutControlItem33.Size = New System.Drawing.Size(262, 32)
        Me.LayoutControlItem33.TextSize = New System.Drawing.Size(131, 13)
        '
        'LayoutControlItem32
        '
        Me.LayoutControlItem32.Control = Me.BTextPotSysPracovnaLatka
        resources.ApplyResources(Me.LayoutControlItem32, "LayoutControlItem32")
        Me.LayoutControlItem32.Location = New System.Drawing.Point(0, 128)
        Me.LayoutControlItem32.Name = "LayoutControlItem32"
        Me.LayoutControlItem32.Size = New System.Drawing.Size(262, 32)
        Me.LayoutControlItem32.TextSize = New System.Drawing.Size(131, 13)
        '
        'LayoutControlGroup11
        '
        resources.ApplyResources(Me.LayoutControlGroup11, "LayoutControlGroup11")
        Me.LayoutControlGroup11.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem8})
        Me.LayoutControlGroup11.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup11.Name = "LayoutControlGroup11"
        Me.LayoutControlGroup11.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup11.Size = New System.Drawing.Size(972, 232)
        '
        'LayoutControlItem8
        '
        Me.LayoutControlItem8.Control = Me.RtFpanel2
        resources.ApplyResources(Me.LayoutControlItem8, "LayoutControlItem8")
        Me.LayoutControlItem8.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem8.Name = "LayoutControlItem8"
        Me.LayoutControlItem8.Size = New System.Drawing.Size(966, 204)
        Me.LayoutControlItem8.TextVisible = False
        '
        'lciStavebnyPrvok
        '
        Me.lciStavebnyPrvok.Control = Me.BImageComboBoxEditStavebnyPrvok
        Me.lciStavebnyPrvok.Location = New System.Drawing.Point(234, 24)
        Me.lciStavebnyPrvok.Name = "lciStavebnyPrvok"
        Me.lciStavebnyPrvok.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.lciStavebnyPrvok.Size = New System.Drawing.Size(234, 24)
        resources.ApplyResources(Me.lciStavebnyPrvok, "lciStavebnyPrvok")
        Me.lciStavebnyPrvok.TextSize = New System.Drawing.Size(119, 13)
        '
        'lciPoschodie
        '
        Me.lciPoschodie.Control = Me.BTextEditPoschodie
        Me.lciPoschodie.Location = New System.Drawing.Point(329, 72)
        Me.lciPoschodie.Name = "lciPoschodie"
        Me.lciPoschodie.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.lciPoschodie.Size = New System.Drawing.Size(191, 24)
        resources.ApplyResources(Me.lciPoschodie, "lciPoschodie")
        Me.lciPoschodie.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.lciPoschodie.TextSize = New System.Drawing.Size(72, 13)
        Me.lciPoschodie.TextToControlDistance = 5
        '
        'lciKancelariaZ
        '
        Me.lciKancelariaZ.Control = Me.BTextEditKancelariaZ
        Me.lciKancelariaZ.Location = New System.Drawing.Point(520, 96)
        Me.lciKancelariaZ.Name = "lciKancelariaZ"
        Me.lciKancelariaZ.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.lciKancelariaZ.Size = New System.Drawing.Size(191, 24)
        resources.ApplyResources(Me.lciKancelariaZ, "lciKancelariaZ")
        Me.lciKancelariaZ.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.lciKancelariaZ.TextSize = New System.Drawing.Size(72, 13)
        Me.lciKancelariaZ.TextToControlDistance = 5
        '
        'lciKancelariaDO
        '
        Me.lciKancelariaDO.Control = Me.BTextEditKancelariaDO
        Me.lciKancelariaDO.Location = New System.Drawing.Point(520, 96)
        Me.lciKancelariaDO.Name = "lciKancelariaDO"
        Me.lciKancelariaDO.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.lciKancelariaDO.Size = New System.Drawing.Size(191, 24)
        resources.ApplyResources(Me.lciKancelariaDO, "lciKancelariaDO")
        Me.lciKancelariaDO.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.lciKancelariaDO.TextSize = New System.Drawing.Size(72, 13)
        Me.lciKancelariaDO.TextToControlDistance = 5
        '
        'LayoutControlGroup1
        '
        resources.ApplyResources(Me.LayoutControlGroup1, "LayoutControlGroup1")
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.TabbedControlGroup2, Me.SimpleSeparator1, Me.GroupHlavny})
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(1074, 537)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'TabbedControlGroup2
        '
        resources.ApplyResources(Me.TabbedControlGroup2, "TabbedControlGroup2")
        Me.TabbedControlGroup2.Location = New System.Drawing.Point(0, 148)
        Me.TabbedControlGroup2.Name = "TabbedControlGroup2"
        Me.TabbedControlGroup2.SelectedTabPage = Me.BLayoutControlGroup2
        Me.TabbedControlGroup2.Size = New System.Drawing.Size(1074, 389)
        Me.TabbedControlGroup2.TabPages.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlGroup7, Me.BLayoutControlGroup1, Me.LayoutControlGroup16, Me.LayoutControlGroup4, Me.LayoutControlGroup8, Me.LayoutControlGroup9, Me.LayoutControlGroup14, Me.LayoutControlGroup15, Me.BLayoutControlGroup2})
        '
        'BLayoutControlGroup2
        '
        Me.BLayoutControlGroup2.CaptionImageOptions.Image = Global.ObneDor.My.Resources.Resources.options
        Me.BLayoutControlGroup2.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItemTechParamPoziadnyUzaverV3})
        Me.BLayoutControlGroup2.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlGroup2.Name = "BLayoutControlGroup2"
        Me.BLayoutControlGroup2.Size = New System.Drawing.Size(1070, 359)
        resources.ApplyResources(Me.BLayoutControlGroup2, "BLayoutControlGroup2")
        '
        'LayoutControlItemTechParamPoziadnyUzaverV3
        '
        Me.LayoutControlItemTechParamPoziadnyUzaverV3.Control = Me.TechParamPoziadnyUzaverV31
        Me.LayoutControlItemTechParamPoziadnyUzaverV3.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItemTechParamPoziadnyUzaverV3.Name = "LayoutControlItemTechParamPoziadnyUzaverV3"
        Me.LayoutControlItemTechParamPoziadnyUzaverV3.Size = New System.Drawing.Size(1070, 359)
        Me.LayoutControlItemTechParamPoziadnyUzaverV3.TextVisible = False
        '
        'LayoutControlGroup7
        '
        Me.LayoutControlGroup7.CaptionImageOptions.Image = Global.ObneDor.My.Resources.Resources.calendar_execute
        resources.ApplyResources(Me.LayoutControlGroup7, "LayoutControlGroup7")
        Me.LayoutControlGroup7.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem3})
        Me.LayoutControlGroup7.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup7.Name = "LayoutControlGroup7"
        Me.LayoutControlGroup7.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup7.Size = New System.Drawing.Size(1070, 359)
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.UPanelGridPrehliadky1
        resources.ApplyResources(Me.LayoutControlItem3, "LayoutControlItem3")
        Me.LayoutControlItem3.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(1070, 359)
        Me.LayoutControlItem3.TextVisible = False
        '
        'BLayoutControlGroup1
        '
        Me.BLayoutControlGroup1.CaptionImageOptions.Image = Global.ObneDor.My.Resources.Resources.warning
        Me.BLayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItemNedostatky})
        Me.BLayoutControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlGroup1.Name = "BLayoutControlGroup1"
        Me.BLayoutControlGroup1.Size = New System.Drawing.Size(1070, 359)
        resources.ApplyResources(Me.BLayoutControlGroup1, "BLayoutControlGroup1")
        '
        'LayoutControlItemNedostatky
        '
        Me.LayoutControlItemNedostatky.Control = Me.UPanelGridNedostatky
        Me.LayoutControlItemNedostatky.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItemNedostatky.Name = "LayoutControlItemNedostatky"
        Me.LayoutControlItemNedostatky.Size = New System.Drawing.Size(1070, 359)
        Me.LayoutControlItemNedostatky.TextVisible = False
        '
        'LayoutControlGroup16
        '
        Me.LayoutControlGroup16.CaptionImageOptions.Image = Global.ObneDor.My.Resources.Resources.Poruchy
        resources.ApplyResources(Me.LayoutControlGroup16, "LayoutControlGroup16")
        Me.LayoutControlGroup16.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem43})
        Me.LayoutControlGroup16.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup16.Name = "LayoutControlGroup16"
        Me.LayoutControlGroup16.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup16.Size = New System.Drawing.Size(1070, 359)
        '
        'LayoutControlItem43
        '
        Me.LayoutControlItem43.Control = Me.UPanelGridPorucha
        resources.ApplyResources(Me.LayoutControlItem43, "LayoutControlItem43")
        Me.LayoutControlItem43.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem43.Name = "LayoutControlItem43"
        Me.LayoutControlItem43.Size = New System.Drawing.Size(1070, 359)
        Me.LayoutControlItem43.TextVisible = False
        '
        'LayoutControlGroup4
        '
        Me.LayoutControlGroup4.CaptionImageOptions.Image = CType(resources.GetObject("LayoutControlGroup4.CaptionImageOptions.Image"), System.Drawing.Image)
        resources.ApplyResources(Me.LayoutControlGroup4, "LayoutControlGroup4")
        Me.LayoutControlGroup4.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem36})
        Me.LayoutControlGroup4.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup4.Name = "LayoutControlGroup4"
        Me.LayoutControlGroup4.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup4.Size = New System.Drawing.Size(1070, 359)
        '
        'LayoutControlItem36
        '
        Me.LayoutControlItem36.Control = Me.UPanelGridFilePrilohy
        resources.ApplyResources(Me.LayoutControlItem36, "LayoutControlItem36")
        Me.LayoutControlItem36.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem36.Name = "LayoutControlItem36"
        Me.LayoutControlItem36.Size = New System.Drawing.Size(1070, 359)
        Me.LayoutControlItem36.TextVisible = False
        '
        'LayoutControlGroup8
        '
        Me.LayoutControlGroup8.CaptionImageOptions.Image = CType(resources.GetObject("LayoutControlGroup8.CaptionImageOptions.Image"), System.Drawing.Image)
        resources.ApplyResources(Me.LayoutControlGroup8, "LayoutControlGroup8")
        Me.LayoutControlGroup8.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem40})
        Me.LayoutControlGroup8.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup8.Name = "LayoutControlGroup8"
        Me.LayoutControlGroup8.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup8.Size = New System.Drawing.Size(1070, 359)
        '
        'LayoutControlItem40
        '
        Me.LayoutControlItem40.Control = Me.RtFpanel1
        resources.ApplyResources(Me.LayoutControlItem40, "LayoutControlItem40")
        Me.LayoutControlItem40.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem40.Name = "LayoutControlItem40"
        Me.LayoutControlItem40.Size = New System.Drawing.Size(1070, 359)
        Me.LayoutControlItem40.TextVisible = False
        '
        'LayoutControlGroup9
        '
        Me.LayoutControlGroup9.CaptionImageOptions.Image = Global.ObneDor.My.Resources.Resources.Schedule
        resources.ApplyResources(Me.LayoutControlGroup9, "LayoutControlGroup9")
        Me.LayoutControlGroup9.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem2})
        Me.LayoutControlGroup9.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup9.Name = "LayoutControlGroup9"
        Me.LayoutControlGroup9.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup9.Size = New System.Drawing.Size(1070, 359)
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.UPanelGridDefiniciaPrehliadok
        resources.ApplyResources(Me.LayoutControlItem2, "LayoutControlItem2")
        Me.LayoutControlItem2.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(1070, 359)
        Me.LayoutControlItem2.TextVisible = False
        '
        'LayoutControlGroup14
        '
        Me.LayoutControlGroup14.CaptionImageOptions.Image = Global.ObneDor.My.Resources.Resources.VTZ_PolozkyZariadenia
        resources.ApplyResources(Me.LayoutControlGroup14, "LayoutControlGroup14")
        Me.LayoutControlGroup14.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem9})
        Me.LayoutControlGroup14.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup14.Name = "LayoutControlGroup14"
        Me.LayoutControlGroup14.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup14.Size = New System.Drawing.Size(1070, 359)
        '
        'LayoutControlItem9
        '
        Me.LayoutControlItem9.Control = Me.UPanelGridPolozkyZariadenia1
        resources.ApplyResources(Me.LayoutControlItem9, "LayoutControlItem9")
        Me.LayoutControlItem9.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem9.Name = "LayoutControlItem9"
        Me.LayoutControlItem9.Size = New System.Drawing.Size(1070, 359)
        Me.LayoutControlItem9.TextVisible = False
        '
        'LayoutControlGroup15
        '
        Me.LayoutControlGroup15.CaptionImageOptions.Image = CType(resources.GetObject("LayoutControlGroup15.CaptionImageOptions.Image"), System.Drawing.Image)
        resources.ApplyResources(Me.LayoutControlGroup15, "LayoutControlGroup15")
        Me.LayoutControlGroup15.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem39})
        Me.LayoutControlGroup15.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup15.Name = "LayoutControlGroup15"
        Me.LayoutControlGroup15.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup15.Size = New System.Drawing.Size(1070, 359)
        '
        'LayoutControlItem39
        '
        Me.LayoutControlItem39.Control = Me.UPanelGridZoznamDokumetnacie1
        resources.ApplyResources(Me.LayoutControlItem39, "LayoutControlItem39")
        Me.LayoutControlItem39.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem39.Name = "LayoutControlItem39"
        Me.LayoutControlItem39.Size = New System.Drawing.Size(1070, 359)
        Me.LayoutControlItem39.TextVisible = False
        '
        'SimpleSeparator1
        '
        resources.ApplyResources(Me.SimpleSeparator1, "SimpleSeparator1")
        Me.SimpleSeparator1.Location = New System.Drawing.Point(0, 147)
        Me.SimpleSeparator1.Name = "SimpleSeparator1"
        Me.SimpleSeparator1.Size = New System.Drawing.Size(1074, 1)
        '
        'GroupHlavny
        '
        Me.GroupHlavny.AppearanceGroup.Font = CType(resources.GetObject("GroupHlavny.AppearanceGroup.Font"), System.Drawing.Font)
        Me.GroupHlavny.AppearanceGroup.Options.UseFont = True
        Me.GroupHlavny.CaptionImageOptions.Image = CType(resources.GetObject("GroupHlavny.CaptionImageOptions.Image"), System.Drawing.Image)
        resources.ApplyResources(Me.GroupHlavny, "GroupHlavny")
        Me.GroupHlavny.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem7, Me.LayoutControlItemPrevadzka, Me.LayoutControlItem13, Me.LayoutControlItem5, Me.LayoutControlItem1, Me.LayoutControlItem4, Me.LayoutControlItem48, Me.LayoutControlItem50, Me.LayoutControlItem51, Me.LayoutControlItem11, Me.LayoutControlItem47, Me.EmptySpaceItem10, Me.EmptySpaceItemObrazok, Me.LayoutControlItemObrazok})
        Me.GroupHlavny.Location = New System.Drawing.Point(0, 0)
        Me.GroupHlavny.Name = "GroupHlavny"
        Me.GroupHlavny.OptionsItemText.TextToControlDistance = 5
        Me.GroupHlavny.Size = New System.Drawing.Size(1074, 147)
        '
        'LayoutControlItem7
        '
        Me.LayoutControlItem7.Control = Me.BGridLookUpEditXnoOrganizacia
        resources.ApplyResources(Me.LayoutControlItem7, "LayoutControlItem7")
        Me.LayoutControlItem7.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem7.Name = "LayoutControlItem7"
        Me.LayoutControlItem7.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItem7.Size = New System.Drawing.Size(329, 24)
        Me.LayoutControlItem7.TextSize = New System.Drawing.Size(119, 13)
        '
        'LayoutControlItemPrevadzka
        '
        Me.LayoutControlItemPrevadzka.Control = Me.BGridLookUpEditXnoPrevadzka
        resources.ApplyResources(Me.LayoutControlItemPrevadzka, "LayoutControlItemPrevadzka")
        Me.LayoutControlItemPrevadzka.Location = New System.Drawing.Point(329, 0)
        Me.LayoutControlItemPrevadzka.Name = "LayoutControlItemPrevadzka"
        Me.LayoutControlItemPrevadzka.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItemPrevadzka.Size = New System.Drawing.Size(505, 24)
        Me.LayoutControlItemPrevadzka.TextSize = New System.Drawing.Size(119, 13)
        '
        'LayoutControlItem13
        '
        Me.LayoutControlItem13.Control = Me.BLookUpEditXnoDruhZariadenia
        resources.ApplyResources(Me.LayoutControlItem13, "LayoutControlItem13")
        Me.LayoutControlItem13.Location = New System.Drawing.Point(0, 48)
        Me.LayoutControlItem13.Name = "LayoutControlItem13"
        Me.LayoutControlItem13.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItem13.Size = New System.Drawing.Size(329, 24)
        Me.LayoutControlItem13.TextSize = New System.Drawing.Size(119, 13)
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.Control = Me.BTextEditVyrobneCislo
        resources.ApplyResources(Me.LayoutControlItem5, "LayoutControlItem5")
        Me.LayoutControlItem5.Location = New System.Drawing.Point(329, 24)
        Me.LayoutControlItem5.Name = "LayoutControlItem5"
        Me.LayoutControlItem5.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItem5.Size = New System.Drawing.Size(245, 24)
        Me.LayoutControlItem5.TextSize = New System.Drawing.Size(119, 13)
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.BTextEditEvidCislo
        resources.ApplyResources(Me.LayoutControlItem1, "LayoutControlItem1")
        Me.LayoutControlItem1.Location = New System.Drawing.Point(574, 24)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItem1.Size = New System.Drawing.Size(260, 24)
        Me.LayoutControlItem1.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(72, 13)
        Me.LayoutControlItem1.TextToControlDistance = 5
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.BLookUpEditXnoUmiestnenie
        resources.ApplyResources(Me.LayoutControlItem4, "LayoutControlItem4")
        Me.LayoutControlItem4.Location = New System.Drawing.Point(0, 72)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItem4.Size = New System.Drawing.Size(329, 24)
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(119, 13)
        '
        'LayoutControlItem48
        '
        Me.LayoutControlItem48.Control = Me.BSimpleButtonDefiniciaPrehliadok
        resources.ApplyResources(Me.LayoutControlItem48, "LayoutControlItem48")
        Me.LayoutControlItem48.Location = New System.Drawing.Point(711, 72)
        Me.LayoutControlItem48.Name = "LayoutControlItem48"
        Me.LayoutControlItem48.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItem48.Size = New System.Drawing.Size(123, 48)
        Me.LayoutControlItem48.TextVisible = False
        '
        'LayoutControlItem50
        '
        Me.LayoutControlItem50.Control = Me.BLookUpEditXnoDruhMerania
        resources.ApplyResources(Me.LayoutControlItem50, "LayoutControlItem50")
        Me.LayoutControlItem50.Location = New System.Drawing.Point(0, 96)
        Me.LayoutControlItem50.Name = "LayoutControlItem50"
        Me.LayoutControlItem50.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItem50.Size = New System.Drawing.Size(329, 24)
        Me.LayoutControlItem50.TextSize = New System.Drawing.Size(119, 13)
        '
        'LayoutControlItem51
        '
        Me.LayoutControlItem51.Control = Me.BTextEditNazov
        Me.LayoutControlItem51.Location = New System.Drawing.Point(0, 24)
        Me.LayoutControlItem51.Name = "LayoutControlItem51"
        Me.LayoutControlItem51.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItem51.Size = New System.Drawing.Size(329, 24)
        resources.ApplyResources(Me.LayoutControlItem51, "LayoutControlItem51")
        Me.LayoutControlItem51.TextSize = New System.Drawing.Size(119, 13)
        '
        'LayoutControlItem11
        '
        Me.LayoutControlItem11.Control = Me.BTextUmiestnenie2
        resources.ApplyResources(Me.LayoutControlItem11, "LayoutControlItem11")
        Me.LayoutControlItem11.Location = New System.Drawing.Point(329, 48)
        Me.LayoutControlItem11.Name = "LayoutControlItem11"
        Me.LayoutControlItem11.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItem11.Size = New System.Drawing.Size(505, 24)
        Me.LayoutControlItem11.TextSize = New System.Drawing.Size(119, 13)
        '
        'LayoutControlItem47
        '
        Me.LayoutControlItem47.Control = Me.BLookUpEditXnoSkupinaDruh
        resources.ApplyResources(Me.LayoutControlItem47, "LayoutControlItem47")
        Me.LayoutControlItem47.Location = New System.Drawing.Point(329, 72)
        Me.LayoutControlItem47.Name = "LayoutControlItem47"
        Me.LayoutControlItem47.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItem47.Size = New System.Drawing.Size(382, 24)
        Me.LayoutControlItem47.TextSize = New System.Drawing.Size(119, 13)
        '
        'EmptySpaceItem10
        '
        resources.ApplyResources(Me.EmptySpaceItem10, "EmptySpaceItem10")
        Me.EmptySpaceItem10.Location = New System.Drawing.Point(329, 96)
        Me.EmptySpaceItem10.Name = "EmptySpaceItem10"
        Me.EmptySpaceItem10.Size = New System.Drawing.Size(382, 24)
        '
        'EmptySpaceItemObrazok
        '
        Me.EmptySpaceItemObrazok.Location = New System.Drawing.Point(834, 0)
        Me.EmptySpaceItemObrazok.MaxSize = New System.Drawing.Size(11, 0)
        Me.EmptySpaceItemObrazok.MinSize = New System.Drawing.Size(11, 10)
        Me.EmptySpaceItemObrazok.Name = "EmptySpaceItemObrazok"
        Me.EmptySpaceItemObrazok.Size = New System.Drawing.Size(11, 120)
        Me.EmptySpaceItemObrazok.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        '
        'LayoutControlItemObrazok
        '
        Me.LayoutControlItemObrazok.Control = Me.NahladHlavnehoObrazka1
        Me.LayoutControlItemObrazok.Location = New System.Drawing.Point(845, 0)
        Me.LayoutControlItemObrazok.MaxSize = New System.Drawing.Size(223, 0)
        Me.LayoutControlItemObrazok.MinSize = New System.Drawing.Size(223, 120)
        Me.LayoutControlItemObrazok.Name = "LayoutControlItemObrazok"
        Me.LayoutControlItemObrazok.Size = New System.Drawing.Size(223, 120)
        Me.LayoutControlItemObrazok.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItemObrazok.TextVisible = False
        '
        'TabbedControlGroup1
        '
        resources.ApplyResources(Me.TabbedControlGroup1, "TabbedControlGroup1")
        Me.TabbedControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.TabbedControlGroup1.Name = "TabbedControlGroup1"
        Me.TabbedControlGroup1.SelectedTabPage = Nothing
        '
        'SimpleLabelItem1
        '
        resources.ApplyResources(Me.SimpleLabelItem1, "SimpleLabelItem1")
        Me.SimpleLabelItem1.Location = New System.Drawing.Point(0, 0)
        Me.SimpleLabelItem1.Name = "SimpleLabelItem1"
        Me.SimpleLabelItem1.Size = New System.Drawing.Size(105, 26)
        Me.SimpleLabelItem1.TextSize = New System.Drawing.Size(91, 16)
        '
        'SimpleLabelItem2
        '
        resources.ApplyResources(Me.SimpleLabelItem2, "SimpleLabelItem2")
        Me.SimpleLabelItem2.Location = New System.Drawing.Point(105, 0)
        Me.SimpleLabelItem2.Name = "SimpleLabelItem2"
        Me.SimpleLabelItem2.Size = New System.Drawing.Size(105, 26)
        Me.SimpleLabelItem2.TextSize = New System.Drawing.Size(91, 16)
        '
        'EmptySpaceItem2
        '
        resources.ApplyResources(Me.EmptySpaceItem2, "EmptySpaceItem2")
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(315, 0)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(10, 26)
        '
        'SimpleLabelItem3
        '
        resources.ApplyResources(Me.SimpleLabelItem3, "SimpleLabelItem3")
        Me.SimpleLabelItem3.Location = New System.Drawing.Point(210, 0)
        Me.SimpleLabelItem3.Name = "SimpleLabelItem3"
        Me.SimpleLabelItem3.Size = New System.Drawing.Size(105, 26)
        Me.SimpleLabelItem3.TextSize = New System.Drawing.Size(91, 16)
        '
        'EmptySpaceItem3
        '
        resources.ApplyResources(Me.EmptySpaceItem3, "EmptySpaceItem3")
        Me.EmptySpaceItem3.Location = New System.Drawing.Point(325, 0)
        Me.EmptySpaceItem3.Name = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Size = New System.Drawing.Size(566, 154)
        '
        'LayoutControlItem46
        '
        Me.LayoutControlItem46.Control = Me.BLookUpEditXnoSkupinaDruh
        resources.ApplyResources(Me.LayoutControlItem46, "LayoutControlItem46")
        Me.LayoutControlItem46.Location = New System.Drawing.Point(0, 92)
        Me.LayoutControlItem46.Name = "LayoutControlItem34"
        Me.LayoutControlItem46.Size = New System.Drawing.Size(438, 32)
        Me.LayoutControlItem46.TextSize = New System.Drawing.Size(116, 13)
        '
        'LayoutControlItem49
        '
        Me.LayoutControlItem49.Control = Me.BLookUpEditXnoDruhMerania
        resources.ApplyResources(Me.LayoutControlItem49, "LayoutControlItem49")
        Me.LayoutControlItem49.Location = New System.Drawing.Point(0, 122)
        Me.LayoutControlItem49.Name = "LayoutControlItem13"
        Me.LayoutControlItem49.Size = New System.Drawing.Size(440, 30)
        Me.LayoutControlItem49.TextSize = New System.Drawing.Size(106, 13)
        '
        'EditPoziarnaNadrzV3
        '
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.BLayoutControl1)
        Me.IconOptions.Icon = CType(resources.GetObject("EditPoziarnaNadrzV3.IconOptions.Icon"), System.Drawing.Icon)
        Me.Name = "EditPoziarnaNadrzV3"
        Me.Controls.SetChildIndex(Me.UcStyriEditTlacitka1, 0)
        Me.Controls.SetChildIndex(Me.BLayoutControl1, 0)
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.BImageComboBoxEditStavebnyPrvok.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditKancelariaDO.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditKancelariaZ.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditPoschodie.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditNazov.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditXnoDruhMerania.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditXnoSkupinaDruh.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditXnoUmiestnenie.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BGridLookUpEditXnoPrevadzka.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditXnoDruhZariadenia.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BGridLookUpEditXnoOrganizacia.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BGridLookUpEditXno1View, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextUmiestnenie2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextPotSysDlzkaPotrubia.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextPotSysPracovnaLatka.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextPotSysVykonCerpadla.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextPotSysMenovitaSvetlost.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextPotSysVypocPretlak.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextPotSysSkusPretlak.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextPotSysNajvPracTeplota.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextPoSysNajPracPretlak.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditPlastVystroj.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditPlastPracTeplota.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditPlastSkusobnyPretlak.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextPlastPracPretlak.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditPlastObjem.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditDruhPaliva.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditVystupnaTeplota.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditTeplNaplVody.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditVyhrevnaPlocha.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditVykon.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemComboBoxVyber, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditVyrobneCislo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditEvidCislo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem22, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem21, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem23, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem24, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem25, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem26, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem27, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem28, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem29, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem30, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem17, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem18, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem19, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem20, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem31, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem33, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem32, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciStavebnyPrvok, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciPoschodie, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciKancelariaZ, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciKancelariaDO, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TabbedControlGroup2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlGroup2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemTechParamPoziadnyUzaverV3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemNedostatky, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup16, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem43, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem36, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem40, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem39, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleSeparator1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupHlavny, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemPrevadzka, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem48, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem50, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem51, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem47, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItemObrazok, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemObrazok, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TabbedControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem46, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem49, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
End Namespace
