Namespace EcoSun.Win.Vtz
Partial Class EditPlynove
    Inherits EditZariadenieBase

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EditPlynove))
        Me.TabbedControlGroup1 = New DevExpress.XtraLayout.TabbedControlGroup()
        Me.SimpleLabelItem1 = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.SimpleLabelItem2 = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.EmptySpaceItem2 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.SimpleLabelItem3 = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.EmptySpaceItem3 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.BTextEditPrevadzkovyTlak = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEditVybusnaKoncentracia = New ObneDor.Fw.Win.bTextEdit()
        Me.BCalcEditVyhrevnost = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEditMernaHmotnost = New ObneDor.Fw.Win.bCalcEdit()
        Me.BEnumGridLookUpEditDruhZemnehoPlynu = New ObneDor.Fw.Win.bImageComboBoxEdit()
        Me.BCalcEditVykon = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEditPrikon = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEditSkusobnyTlak = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEditVstupnyPretlakPlynu = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEditPrevTeplotaDo = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEditPrevTeplotaOd = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEditTlakPlynuNadoby = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEditPrevTlak = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEditIstenie = New ObneDor.Fw.Win.bCalcEdit()
        Me.BEnumGridLookUpEditPalivo = New ObneDor.Fw.Win.bImageComboBoxEdit()
        Me.BEnumGridLookUpEditPracovneMedium = New ObneDor.Fw.Win.bImageComboBoxEdit()
        Me.BCalcEditObjem = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEditVystupnaTeplotaPary = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEditMinTeplotaNapVody = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEditMaxPrevTeplota = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEditMaxPrevTlak = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEditMnozVyrobPary = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEditElPrikonKotla = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEditVykon40_30St = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEditVykon80_60St = New ObneDor.Fw.Win.bCalcEdit()
        Me.BLookUpEditXnoDruhMerania = New ObneDor.Fw.Win.bLookUpEditXno()
        Me.UPanelGridPorucha = New ObneDor.EcoSun.Win.Vtz.uPanelGridPorucha()
        Me.UPanelGridZoznamDokumetnacie1 = New ObneDor.EcoSun.Win.Vtz.uPanelGridZoznamDokumentacie()
        Me.BTextEditDruhPlynu = New ObneDor.Fw.Win.bTextEdit()
        Me.UPanelGridPolozkyZariadenia1 = New ObneDor.EcoSun.Win.Vtz.uPanelGridPolozkyZariadenia()
        Me.UPanelGridDefiniciaPrehliadok = New ObneDor.EcoSun.Win.Vtz.uPanelGridPrehliadky()
        Me.BSimpleButtonDefiniciaPrehliadok = New ObneDor.Fw.Win.bSimpleButton()
        Me.BDateEditDatumZaradenia = New ObneDor.Fw.Win.bDateEdit()
        Me.UPanelGridPrehliadky = New ObneDor.EcoSun.Win.Vtz.uPanelGridPrehliadky()
        Me.BTextEditUmiestnenieText = New ObneDor.Fw.Win.bTextEdit()
        Me.BCheckEditVyhovujePrevadzke = New ObneDor.Fw.Win.bCheckEdit()
        Me.BTextEditPopisStavu = New ObneDor.Fw.Win.bTextEdit()
        Me.BLookUpEditXnoStav = New ObneDor.Fw.Win.bLookUpEditXno()
        Me.BLookUpEditXnoZodpovedny = New ObneDor.Fw.Win.bLookUpEditXno()
        Me.BGridLookUpEditXnoPrevadzka = New ObneDor.Fw.Win.bGridLookUpEditXno()
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.BLookUpEditXnoZariadenieElektricke = New ObneDor.Fw.Win.bLookUpEditXno()
        Me.BLookUpEditXnoSkupinaDruh = New ObneDor.Fw.Win.bLookUpEditXno()
        Me.BLookUpEditXnoDruhZariadenia = New ObneDor.Fw.Win.bLookUpEditXno()
        Me.BLookUpEditXnoUmiestnenie = New ObneDor.Fw.Win.bLookUpEditXno()
        Me.BGridLookUpEditXnoOrganizacia = New ObneDor.Fw.Win.bGridLookUpEditXno()
        Me.BGridLookUpEditXno1View = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.UPanelGridObrazky = New ObneDor.Fw.Win.uPanelGridFile()
        Me.RepositoryItemComboBox1 = New DevExpress.XtraEditors.Repository.RepositoryItemComboBox()
        Me.BTextEditPopis = New ObneDor.Fw.Win.bTextEdit()
        Me.RtFpanel1 = New ObneDor.Fw.Win.RTFpanel()
        Me.UPanelGridFilePrilohy = New ObneDor.Fw.Win.uPanelGridFile()
        Me.RepositoryItemComboBoxVyber = New DevExpress.XtraEditors.Repository.RepositoryItemComboBox()
        Me.BTextEditObsahChladiva = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEditDlzkaPlynovodu = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEditPrietokPlynu = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEditPretlakPlynu = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEditVyrobca = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEditRokVyroby = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEditVyrobneCislo = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEditTypoveOznacenie = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEditNazov = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEditEvidCislo = New ObneDor.Fw.Win.bTextEditEAN()
        Me.BTextEditOsvedcenie = New ObneDor.Fw.Win.bTextEdit()
        Me.LayoutControlGroup2 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.EmptySpaceItem1 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.EmptySpaceItem4 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.TabbedControlGroup2 = New DevExpress.XtraLayout.TabbedControlGroup()
        Me.LayoutControlGroup3 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.TabbedControlGroup3 = New DevExpress.XtraLayout.TabbedControlGroup()
        Me.LayoutControlGroupZakladneParametre = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.EmptySpaceItem8 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlGroup12 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem26 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem27 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem32 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem33 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem28 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem53 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem9 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItem54 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem7 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.EmptySpaceItem5 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlGroup13 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem30 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem34 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem35 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem37 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem38 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem39 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem42 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem43 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem41 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem44 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem45 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem47 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem46 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem48 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem49 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem50 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem11 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.EmptySpaceItem12 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.EmptySpaceItem13 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItem51 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem52 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlGroup6 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItemDruhZemnehoPlynu = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem10 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItem55 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem56 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem14 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItem57 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem58 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlGroup7 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem3 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlGroup11 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem12 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlGroup4 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem36 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlGroup5 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem16 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlGroup8 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem40 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlGroup9 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem4 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlGroup10 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem25 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlGroupTechnickaDokumentacia = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem29 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.SimpleSeparator1 = New DevExpress.XtraLayout.SimpleSeparator()
        Me.GroupPodrobnosti = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem11 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem9 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem10 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem7 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem18 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem6 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemZodpovedny = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem14 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem21 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem22 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem24 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem20 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.GroupHlavny = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem8 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemPrevadzka = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem17 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem23 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem19 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem5 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemDefiniciaPrehliadok = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem6 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItem15 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem13 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.XpViewSun1 = New ObneDor.Fw.Data.XpViewSun(Me.components)
        Me.LayoutControlGroupObsluha = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.UPanelGridObsluhaVTZ = New ObneDor.EcoSun.Win.Vtz.uPanelGridObsluhaVTZ()
        Me.LayoutControlItem31 = New ObneDor.Fw.Win.bLayoutControlItem()
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TabbedControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.BTextEditPrevadzkovyTlak.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditVybusnaKoncentracia.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditVyhrevnost.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditMernaHmotnost.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEnumGridLookUpEditDruhZemnehoPlynu.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditVykon.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditPrikon.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditSkusobnyTlak.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditVstupnyPretlakPlynu.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditPrevTeplotaDo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditPrevTeplotaOd.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditTlakPlynuNadoby.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditPrevTlak.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditIstenie.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEnumGridLookUpEditPalivo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEnumGridLookUpEditPracovneMedium.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditObjem.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditVystupnaTeplotaPary.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditMinTeplotaNapVody.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditMaxPrevTeplota.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditMaxPrevTlak.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditMnozVyrobPary.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditElPrikonKotla.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditVykon40_30St.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditVykon80_60St.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditXnoDruhMerania.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditDruhPlynu.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditDatumZaradenia.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditDatumZaradenia.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditUmiestnenieText.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditVyhovujePrevadzke.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditPopisStavu.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditXnoStav.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditXnoZodpovedny.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BGridLookUpEditXnoPrevadzka.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditXnoZariadenieElektricke.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditXnoSkupinaDruh.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditXnoDruhZariadenia.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditXnoUmiestnenie.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BGridLookUpEditXnoOrganizacia.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BGridLookUpEditXno1View, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemComboBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditPopis.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemComboBoxVyber, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditObsahChladiva.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditDlzkaPlynovodu.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditPrietokPlynu.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditPretlakPlynu.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditVyrobca.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditRokVyroby.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditVyrobneCislo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditTypoveOznacenie.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditNazov.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditEvidCislo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditOsvedcenie.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TabbedControlGroup2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TabbedControlGroup3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroupZakladneParametre, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem26, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem27, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem32, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem33, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem28, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem53, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem54, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem30, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem34, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem35, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem37, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem38, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem39, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem42, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem43, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem41, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem44, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem45, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem47, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem46, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem48, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem49, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem50, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem51, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem52, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemDruhZemnehoPlynu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem55, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem56, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem57, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem58, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem36, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem16, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem40, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem25, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroupTechnickaDokumentacia, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem29, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleSeparator1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupPodrobnosti, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem18, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemZodpovedny, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem21, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem22, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem24, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem20, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupHlavny, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemPrevadzka, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem17, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem23, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem19, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemDefiniciaPrehliadok, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.XpViewSun1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroupObsluha, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem31, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BarButtonItemUlozZavri
        '
        Me.BarButtonItemUlozZavri.ImageOptions.Image = CType(resources.GetObject("BarButtonItemUlozZavri.ImageOptions.Image"), System.Drawing.Image)
        resources.ApplyResources(Me.UcStyriEditTlacitka1, "UcStyriEditTlacitka1")
        Me.UcStyriEditTlacitka1.NovyKopia = True
        '
        'BarButtonItemStromObjektu
        '
        Me.BarButtonItemStromObjektu.ImageOptions.Image = CType(resources.GetObject("BarButtonItemStromObjektu.ImageOptions.Image"), System.Drawing.Image)
        '
        'BarHlavny
        '
        Me.BarHlavny.OptionsBar.AllowQuickCustomization = False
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
        'TabbedControlGroup1
        '
        resources.ApplyResources(Me.TabbedControlGroup1, "TabbedControlGroup1")
        Me.TabbedControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.TabbedControlGroup1.Name = "TabbedControlGroup1"
        Me.TabbedControlGroup1.SelectedTabPage = Nothing
        Me.TabbedControlGroup1.SelectedTabPageIndex = -1
        Me.TabbedControlGroup1.Size = New System.Drawing.Size(0, 0)
        '
        'SimpleLabelItem1
        '
        Me.SimpleLabelItem1.AllowHotTrack = False
        resources.ApplyResources(Me.SimpleLabelItem1, "SimpleLabelItem1")
        Me.SimpleLabelItem1.Location = New System.Drawing.Point(0, 0)
        Me.SimpleLabelItem1.Name = "SimpleLabelItem1"
        Me.SimpleLabelItem1.Size = New System.Drawing.Size(105, 26)
        Me.SimpleLabelItem1.TextSize = New System.Drawing.Size(91, 16)
        '
        'SimpleLabelItem2
        '
        Me.SimpleLabelItem2.AllowHotTrack = False
        resources.ApplyResources(Me.SimpleLabelItem2, "SimpleLabelItem2")
        Me.SimpleLabelItem2.Location = New System.Drawing.Point(105, 0)
        Me.SimpleLabelItem2.Name = "SimpleLabelItem2"
        Me.SimpleLabelItem2.Size = New System.Drawing.Size(105, 26)
        Me.SimpleLabelItem2.TextSize = New System.Drawing.Size(91, 16)
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.AllowHotTrack = False
        resources.ApplyResources(Me.EmptySpaceItem2, "EmptySpaceItem2")
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(315, 0)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(10, 26)
        Me.EmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
        '
        'SimpleLabelItem3
        '
        Me.SimpleLabelItem3.AllowHotTrack = False
        resources.ApplyResources(Me.SimpleLabelItem3, "SimpleLabelItem3")
        Me.SimpleLabelItem3.Location = New System.Drawing.Point(210, 0)
        Me.SimpleLabelItem3.Name = "SimpleLabelItem3"
        Me.SimpleLabelItem3.Size = New System.Drawing.Size(105, 26)
        Me.SimpleLabelItem3.TextSize = New System.Drawing.Size(91, 16)
        '
        'EmptySpaceItem3
        '
        Me.EmptySpaceItem3.AllowHotTrack = False
        resources.ApplyResources(Me.EmptySpaceItem3, "EmptySpaceItem3")
        Me.EmptySpaceItem3.Location = New System.Drawing.Point(325, 0)
        Me.EmptySpaceItem3.Name = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Size = New System.Drawing.Size(566, 154)
        Me.EmptySpaceItem3.TextSize = New System.Drawing.Size(0, 0)
        '
        'BLayoutControl1
        '
        Me.BLayoutControl1.Controls.Add(Me.UPanelGridObsluhaVTZ)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditPrevadzkovyTlak)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditVybusnaKoncentracia)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditVyhrevnost)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditMernaHmotnost)
        Me.BLayoutControl1.Controls.Add(Me.BEnumGridLookUpEditDruhZemnehoPlynu)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditVykon)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditPrikon)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditSkusobnyTlak)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditVstupnyPretlakPlynu)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditPrevTeplotaDo)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditPrevTeplotaOd)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditTlakPlynuNadoby)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditPrevTlak)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditIstenie)
        Me.BLayoutControl1.Controls.Add(Me.BEnumGridLookUpEditPalivo)
        Me.BLayoutControl1.Controls.Add(Me.BEnumGridLookUpEditPracovneMedium)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditObjem)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditVystupnaTeplotaPary)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditMinTeplotaNapVody)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditMaxPrevTeplota)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditMaxPrevTlak)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditMnozVyrobPary)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditElPrikonKotla)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditVykon40_30St)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditVykon80_60St)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditXnoDruhMerania)
        Me.BLayoutControl1.Controls.Add(Me.UPanelGridPorucha)
        Me.BLayoutControl1.Controls.Add(Me.UPanelGridZoznamDokumetnacie1)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditDruhPlynu)
        Me.BLayoutControl1.Controls.Add(Me.UPanelGridPolozkyZariadenia1)
        Me.BLayoutControl1.Controls.Add(Me.UPanelGridDefiniciaPrehliadok)
        Me.BLayoutControl1.Controls.Add(Me.BSimpleButtonDefiniciaPrehliadok)
        Me.BLayoutControl1.Controls.Add(Me.BDateEditDatumZaradenia)
        Me.BLayoutControl1.Controls.Add(Me.UPanelGridPrehliadky)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditUmiestnenieText)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditVyhovujePrevadzke)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditPopisStavu)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditXnoStav)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditXnoZodpovedny)
        Me.BLayoutControl1.Controls.Add(Me.BGridLookUpEditXnoPrevadzka)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditXnoZariadenieElektricke)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditXnoSkupinaDruh)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditXnoDruhZariadenia)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditXnoUmiestnenie)
        Me.BLayoutControl1.Controls.Add(Me.BGridLookUpEditXnoOrganizacia)
        Me.BLayoutControl1.Controls.Add(Me.UPanelGridObrazky)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditPopis)
        Me.BLayoutControl1.Controls.Add(Me.RtFpanel1)
        Me.BLayoutControl1.Controls.Add(Me.UPanelGridFilePrilohy)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditObsahChladiva)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditDlzkaPlynovodu)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditPrietokPlynu)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditPretlakPlynu)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditVyrobca)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditRokVyroby)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditVyrobneCislo)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditTypoveOznacenie)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditNazov)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditEvidCislo)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditOsvedcenie)
        resources.ApplyResources(Me.BLayoutControl1, "BLayoutControl1")
        Me.BLayoutControl1.HiddenItems.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlGroup2})
        Me.BLayoutControl1.LayoutVersion = "2"
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Nullable(Of System.Drawing.Rectangle)(New System.Drawing.Rectangle(928, 344, 250, 350))
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.OptionsView.UseSkinIndents = False
        Me.BLayoutControl1.Root = Me.LayoutControlGroup1
        '
        'BTextEditPrevadzkovyTlak
        '
        Me.BTextEditPrevadzkovyTlak.EnterIndex = 0
        Me.BTextEditPrevadzkovyTlak.EnterStop = False
        Me.BTextEditPrevadzkovyTlak.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditPrevadzkovyTlak, "BTextEditPrevadzkovyTlak")
        Me.BTextEditPrevadzkovyTlak.MenuManager = Me.BarManagerEdit
        Me.BTextEditPrevadzkovyTlak.Name = "BTextEditPrevadzkovyTlak"
        Me.BTextEditPrevadzkovyTlak.NoUpAndDown = True
        Me.BTextEditPrevadzkovyTlak.ReadOnlyKeepNormalColors = True
        Me.BTextEditPrevadzkovyTlak.StyleController = Me.BLayoutControl1
        '
        'BTextEditVybusnaKoncentracia
        '
        Me.BTextEditVybusnaKoncentracia.EnterIndex = 0
        Me.BTextEditVybusnaKoncentracia.EnterStop = False
        Me.BTextEditVybusnaKoncentracia.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditVybusnaKoncentracia, "BTextEditVybusnaKoncentracia")
        Me.BTextEditVybusnaKoncentracia.MenuManager = Me.BarManagerEdit
        Me.BTextEditVybusnaKoncentracia.Name = "BTextEditVybusnaKoncentracia"
        Me.BTextEditVybusnaKoncentracia.NoUpAndDown = True
        Me.BTextEditVybusnaKoncentracia.ReadOnlyKeepNormalColors = True
        Me.BTextEditVybusnaKoncentracia.StyleController = Me.BLayoutControl1
        '
        'BCalcEditVyhrevnost
        '
        Me.BCalcEditVyhrevnost.EnterIndex = 0
        Me.BCalcEditVyhrevnost.EnterStop = False
        Me.BCalcEditVyhrevnost.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditVyhrevnost, "BCalcEditVyhrevnost")
        Me.BCalcEditVyhrevnost.MenuManager = Me.BarManagerEdit
        Me.BCalcEditVyhrevnost.Name = "BCalcEditVyhrevnost"
        Me.BCalcEditVyhrevnost.NemenitDisabledColor = False
        Me.BCalcEditVyhrevnost.NezobrazovatKalkulacku = True
        Me.BCalcEditVyhrevnost.NezobrazovatNulu = False
        Me.BCalcEditVyhrevnost.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditVyhrevnost.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCalcEditVyhrevnost.StyleController = Me.BLayoutControl1
        Me.BCalcEditVyhrevnost.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditMernaHmotnost
        '
        Me.BCalcEditMernaHmotnost.EnterIndex = 0
        Me.BCalcEditMernaHmotnost.EnterStop = False
        Me.BCalcEditMernaHmotnost.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditMernaHmotnost, "BCalcEditMernaHmotnost")
        Me.BCalcEditMernaHmotnost.MenuManager = Me.BarManagerEdit
        Me.BCalcEditMernaHmotnost.Name = "BCalcEditMernaHmotnost"
        Me.BCalcEditMernaHmotnost.NemenitDisabledColor = False
        Me.BCalcEditMernaHmotnost.NezobrazovatKalkulacku = True
        Me.BCalcEditMernaHmotnost.NezobrazovatNulu = False
        Me.BCalcEditMernaHmotnost.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditMernaHmotnost.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCalcEditMernaHmotnost.StyleController = Me.BLayoutControl1
        Me.BCalcEditMernaHmotnost.ZobrazovatNulyZaDesCiarkou = False
        '
        'BEnumGridLookUpEditDruhZemnehoPlynu
        '
        Me.BEnumGridLookUpEditDruhZemnehoPlynu.EnterIndex = 0
        Me.BEnumGridLookUpEditDruhZemnehoPlynu.EnterStop = False
        Me.BEnumGridLookUpEditDruhZemnehoPlynu.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BEnumGridLookUpEditDruhZemnehoPlynu, "BEnumGridLookUpEditDruhZemnehoPlynu")
        Me.BEnumGridLookUpEditDruhZemnehoPlynu.MenuManager = Me.BarManagerEdit
        Me.BEnumGridLookUpEditDruhZemnehoPlynu.Name = "BEnumGridLookUpEditDruhZemnehoPlynu"
        Me.BEnumGridLookUpEditDruhZemnehoPlynu.NoUpAndDown = True
        Me.BEnumGridLookUpEditDruhZemnehoPlynu.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BEnumGridLookUpEditDruhZemnehoPlynu.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BEnumGridLookUpEditDruhZemnehoPlynu.StyleController = Me.BLayoutControl1
        '
        'BCalcEditVykon
        '
        Me.BCalcEditVykon.EnterIndex = 0
        Me.BCalcEditVykon.EnterStop = False
        Me.BCalcEditVykon.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditVykon, "BCalcEditVykon")
        Me.BCalcEditVykon.MenuManager = Me.BarManagerEdit
        Me.BCalcEditVykon.Name = "BCalcEditVykon"
        Me.BCalcEditVykon.NemenitDisabledColor = False
        Me.BCalcEditVykon.NezobrazovatKalkulacku = True
        Me.BCalcEditVykon.NezobrazovatNulu = False
        Me.BCalcEditVykon.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditVykon.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCalcEditVykon.StyleController = Me.BLayoutControl1
        Me.BCalcEditVykon.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditPrikon
        '
        Me.BCalcEditPrikon.EnterIndex = 0
        Me.BCalcEditPrikon.EnterStop = False
        Me.BCalcEditPrikon.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditPrikon, "BCalcEditPrikon")
        Me.BCalcEditPrikon.MenuManager = Me.BarManagerEdit
        Me.BCalcEditPrikon.Name = "BCalcEditPrikon"
        Me.BCalcEditPrikon.NemenitDisabledColor = False
        Me.BCalcEditPrikon.NezobrazovatKalkulacku = True
        Me.BCalcEditPrikon.NezobrazovatNulu = False
        Me.BCalcEditPrikon.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditPrikon.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCalcEditPrikon.StyleController = Me.BLayoutControl1
        Me.BCalcEditPrikon.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditSkusobnyTlak
        '
        Me.BCalcEditSkusobnyTlak.EnterIndex = 0
        Me.BCalcEditSkusobnyTlak.EnterStop = False
        Me.BCalcEditSkusobnyTlak.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditSkusobnyTlak, "BCalcEditSkusobnyTlak")
        Me.BCalcEditSkusobnyTlak.MenuManager = Me.BarManagerEdit
        Me.BCalcEditSkusobnyTlak.Name = "BCalcEditSkusobnyTlak"
        Me.BCalcEditSkusobnyTlak.NemenitDisabledColor = False
        Me.BCalcEditSkusobnyTlak.NezobrazovatKalkulacku = True
        Me.BCalcEditSkusobnyTlak.NezobrazovatNulu = False
        Me.BCalcEditSkusobnyTlak.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditSkusobnyTlak.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCalcEditSkusobnyTlak.StyleController = Me.BLayoutControl1
        Me.BCalcEditSkusobnyTlak.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditVstupnyPretlakPlynu
        '
        Me.BCalcEditVstupnyPretlakPlynu.EnterIndex = 0
        Me.BCalcEditVstupnyPretlakPlynu.EnterStop = False
        Me.BCalcEditVstupnyPretlakPlynu.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditVstupnyPretlakPlynu, "BCalcEditVstupnyPretlakPlynu")
        Me.BCalcEditVstupnyPretlakPlynu.MenuManager = Me.BarManagerEdit
        Me.BCalcEditVstupnyPretlakPlynu.Name = "BCalcEditVstupnyPretlakPlynu"
        Me.BCalcEditVstupnyPretlakPlynu.NemenitDisabledColor = False
        Me.BCalcEditVstupnyPretlakPlynu.NezobrazovatKalkulacku = True
        Me.BCalcEditVstupnyPretlakPlynu.NezobrazovatNulu = False
        Me.BCalcEditVstupnyPretlakPlynu.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditVstupnyPretlakPlynu.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCalcEditVstupnyPretlakPlynu.StyleController = Me.BLayoutControl1
        Me.BCalcEditVstupnyPretlakPlynu.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditPrevTeplotaDo
        '
        Me.BCalcEditPrevTeplotaDo.EnterIndex = 0
        Me.BCalcEditPrevTeplotaDo.EnterStop = False
        Me.BCalcEditPrevTeplotaDo.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditPrevTeplotaDo, "BCalcEditPrevTeplotaDo")
        Me.BCalcEditPrevTeplotaDo.MenuManager = Me.BarManagerEdit
        Me.BCalcEditPrevTeplotaDo.Name = "BCalcEditPrevTeplotaDo"
        Me.BCalcEditPrevTeplotaDo.NemenitDisabledColor = False
        Me.BCalcEditPrevTeplotaDo.NezobrazovatKalkulacku = True
        Me.BCalcEditPrevTeplotaDo.NezobrazovatNulu = False
        Me.BCalcEditPrevTeplotaDo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditPrevTeplotaDo.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCalcEditPrevTeplotaDo.StyleController = Me.BLayoutControl1
        Me.BCalcEditPrevTeplotaDo.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditPrevTeplotaOd
        '
        Me.BCalcEditPrevTeplotaOd.EnterIndex = 0
        Me.BCalcEditPrevTeplotaOd.EnterStop = False
        Me.BCalcEditPrevTeplotaOd.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditPrevTeplotaOd, "BCalcEditPrevTeplotaOd")
        Me.BCalcEditPrevTeplotaOd.MenuManager = Me.BarManagerEdit
        Me.BCalcEditPrevTeplotaOd.Name = "BCalcEditPrevTeplotaOd"
        Me.BCalcEditPrevTeplotaOd.NemenitDisabledColor = False
        Me.BCalcEditPrevTeplotaOd.NezobrazovatKalkulacku = True
        Me.BCalcEditPrevTeplotaOd.NezobrazovatNulu = False
        InitializeComponentPart2()
        InitializeComponentPart3()
        InitializeComponentPart4()
    End Sub
End Class
End Namespace
