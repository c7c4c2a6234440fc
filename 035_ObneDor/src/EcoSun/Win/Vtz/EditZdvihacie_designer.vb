Imports DevExpress.Utils
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraLayout
Imports ObneDor.EcoSun.Win
Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Vtz
Partial Class EditZdvihacie
    Inherits ObneDor.EcoSun.Win.Vtz.EditZariadenieBase

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EditZdvihacie))
        Me.RepositoryItemComboBoxVyber = New DevExpress.XtraEditors.Repository.RepositoryItemComboBox()
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.BCalcEditRozpatieVylozenie = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEditZdvih = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEditMenovitaRychlost = New ObneDor.Fw.Win.bCalcEdit()
        Me.BTextEditPocetStanicNakladisk = New ObneDor.Fw.Win.bTextEdit()
        Me.BEnumGridLookUpEditDruhTrakcieVozika = New ObneDor.Fw.Win.bImageComboBoxEdit()
        Me.BEnumGridLookUpEditPalivoVozika = New ObneDor.Fw.Win.bImageComboBoxEdit()
        Me.BCalcEditMaxVykonVozika = New ObneDor.Fw.Win.bCalcEdit()
        Me.BTextEditTypVozika = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEditDruhVozika = New ObneDor.Fw.Win.bTextEdit()
        Me.BCalcEditVaha = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEditDlzka = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEditSirkaClankovRetaze = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEditRoztecClankovRetaze = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEditHrubkaClankovRetaze = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEditPocetDrotovPramenov = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEditPriemer = New ObneDor.Fw.Win.bCalcEdit()
        Me.BLookUpEditXnoDruhViazaciehoProstriedku = New ObneDor.Fw.Win.bLookUpEditXno()
        Me.BEnumGridLookUpEditTypViazaciehoProstriedku = New ObneDor.Fw.Win.bImageComboBoxEdit()
        Me.BTextEditTrieda = New ObneDor.Fw.Win.bTextEdit()
        Me.BLookUpEditXnoSkupinaDruh = New ObneDor.Fw.Win.bLookUpEditXno()
        Me.BEnumGridLookUpEditTypZdvihaciehoZariadenia = New ObneDor.Fw.Win.bImageComboBoxEdit()
        Me.BLookUpEditXnoDruhMerania = New ObneDor.Fw.Win.bLookUpEditXno()
        Me.UPanelGridPorucha = New ObneDor.EcoSun.Win.Vtz.uPanelGridPorucha()
        Me.UPanelGridZoznamDokumetnacie1 = New ObneDor.EcoSun.Win.Vtz.uPanelGridZoznamDokumentacie()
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
        Me.BGridLookUpEditXno1View = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.BGridLookUpEditXnoOrganizacia = New ObneDor.Fw.Win.bGridLookUpEditXno()
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.BLookUpEditXnoDruhZariadenia = New ObneDor.Fw.Win.bLookUpEditXno()
        Me.BLookUpEditXnoUmiestnenie = New ObneDor.Fw.Win.bLookUpEditXno()
        Me.BLookUpEditXnoZeriavovaDraha = New ObneDor.Fw.Win.bLookUpEditXno()
        Me.BLookUpEditXnoElektrickeZariadenie = New ObneDor.Fw.Win.bLookUpEditXno()
        Me.UPanelGridFileObrazky = New ObneDor.Fw.Win.uPanelGridFile()
        Me.BTextEditZdvihPohon = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEditZdvihOvladanie = New ObneDor.Fw.Win.bTextEdit()
        Me.UPanelGridFilePrilohy = New ObneDor.Fw.Win.uPanelGridFile()
        Me.BTextEditZdvihNosnost = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEditPopis = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEditVyrobca = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEditOsvedcenie = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEditTypoveOznacenie = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEditRokVyroby = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEditVyrobneCislo = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEditNazov = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEditEvidCislo = New ObneDor.Fw.Win.bTextEditEAN()
        Me.RtFpanel1 = New ObneDor.Fw.Win.RTFpanel()
        Me.LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.TabbedControlGroup1 = New DevExpress.XtraLayout.TabbedControlGroup()
        Me.LayoutControlGroup3 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.EmptySpaceItem4 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.TabbedControlGroup2 = New DevExpress.XtraLayout.TabbedControlGroup()
        Me.LayoutControlGroup10 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem17 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem2 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.EmptySpaceItem3 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItemOvladanie = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemDruhPohonu = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemMenovitaRychlost = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemZdvih = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemRozpatieVylozenie = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlGroup11 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItemTypViazaciehoProstriedku = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemDruhViazaciehoProstriedku = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemPriemer = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemPocetDrotovPramenov = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemHrubkaClankovRetaze = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemSirkaClankovRetaze = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemRoztecClankovRetaze = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemTrieda = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemDlzka = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemVaha = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem7 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlGroup12 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItemDruhVozika = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem5 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItemTypVozika = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem39 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemPalivoVozika = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemDruhTrakcieVozika = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlGroup13 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItemPocetStanicNakladisk = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem1 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.EmptySpaceItem8 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlGroup6 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem22 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlGroup9 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem8 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlGroup5 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem21 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlGroup7 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem9 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlGroup4 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlGroup2 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlGroup8 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem31 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlGroupTechnickaDokumentacia = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem16 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.GroupHlavny = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem6 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem32 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem4 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemPrevadzka = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem5 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem3 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem26 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemDefiniciaPrehliadok = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem35 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemTZZ = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem38 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.GroupPodrobnosti = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem29 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem10 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem7 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem33 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem15 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem30 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem12 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem14 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem25 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem27 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem11 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem13 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemZodpovedny = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem6 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItem28 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem34 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem37 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem19 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem23 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlGroupObsluha = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.UPanelGridObsluhaVTZ = New ObneDor.EcoSun.Win.Vtz.uPanelGridObsluhaVTZ()
        Me.LayoutControlItem18 = New ObneDor.Fw.Win.bLayoutControlItem()
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemComboBoxVyber, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.BCalcEditRozpatieVylozenie.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditZdvih.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditMenovitaRychlost.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditPocetStanicNakladisk.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEnumGridLookUpEditDruhTrakcieVozika.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEnumGridLookUpEditPalivoVozika.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditMaxVykonVozika.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditTypVozika.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditDruhVozika.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditVaha.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditDlzka.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditSirkaClankovRetaze.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditRoztecClankovRetaze.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditHrubkaClankovRetaze.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditPocetDrotovPramenov.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditPriemer.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditXnoDruhViazaciehoProstriedku.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEnumGridLookUpEditTypViazaciehoProstriedku.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditTrieda.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditXnoSkupinaDruh.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEnumGridLookUpEditTypZdvihaciehoZariadenia.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditXnoDruhMerania.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditDatumZaradenia.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditDatumZaradenia.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditUmiestnenieText.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditVyhovujePrevadzke.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditPopisStavu.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditXnoStav.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditXnoZodpovedny.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BGridLookUpEditXnoPrevadzka.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BGridLookUpEditXno1View, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BGridLookUpEditXnoOrganizacia.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditXnoDruhZariadenia.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditXnoUmiestnenie.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditXnoZeriavovaDraha.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditXnoElektrickeZariadenie.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditZdvihPohon.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditZdvihOvladanie.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditZdvihNosnost.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditPopis.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditVyrobca.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditOsvedcenie.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditTypoveOznacenie.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditRokVyroby.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditVyrobneCislo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditNazov.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditEvidCislo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TabbedControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TabbedControlGroup2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem17, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemOvladanie, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemDruhPohonu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemMenovitaRychlost, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemZdvih, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemRozpatieVylozenie, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemTypViazaciehoProstriedku, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemDruhViazaciehoProstriedku, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemPriemer, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemPocetDrotovPramenov, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemHrubkaClankovRetaze, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemSirkaClankovRetaze, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemRoztecClankovRetaze, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemTrieda, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemDlzka, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemVaha, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemDruhVozika, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemTypVozika, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem39, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemPalivoVozika, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemDruhTrakcieVozika, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemPocetStanicNakladisk, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem22, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem21, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem31, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroupTechnickaDokumentacia, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem16, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupHlavny, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem32, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemPrevadzka, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem26, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemDefiniciaPrehliadok, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem35, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemTZZ, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem38, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupPodrobnosti, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem29, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem33, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem30, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem25, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem27, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemZodpovedny, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem28, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem34, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem37, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem19, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem23, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroupObsluha, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem18, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BarButtonItemUlozZavri
        '
        Me.BarButtonItemUlozZavri.ImageOptions.Image = CType(resources.GetObject("BarButtonItemUlozZavri.ImageOptions.Image"), System.Drawing.Image)
        '
        'UcStyriEditTlacitka1
        '
        resources.ApplyResources(Me.UcStyriEditTlacitka1, "UcStyriEditTlacitka1")
        Me.UcStyriEditTlacitka1.MinimumSize = New System.Drawing.Size(448, 42)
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
        'RepositoryItemComboBoxVyber
        '
        resources.ApplyResources(Me.RepositoryItemComboBoxVyber, "RepositoryItemComboBoxVyber")
        Me.RepositoryItemComboBoxVyber.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("RepositoryItemComboBoxVyber.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines)), New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("RepositoryItemComboBoxVyber.Buttons1"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.RepositoryItemComboBoxVyber.Items.AddRange(New Object() {resources.GetString("RepositoryItemComboBoxVyber.Items"), resources.GetString("RepositoryItemComboBoxVyber.Items1"), resources.GetString("RepositoryItemComboBoxVyber.Items2"), resources.GetString("RepositoryItemComboBoxVyber.Items3")})
        Me.RepositoryItemComboBoxVyber.Name = "RepositoryItemComboBoxVyber"
        '
        'BLayoutControl1
        '
        Me.BLayoutControl1.Controls.Add(Me.UPanelGridObsluhaVTZ)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditRozpatieVylozenie)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditZdvih)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditMenovitaRychlost)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditPocetStanicNakladisk)
        Me.BLayoutControl1.Controls.Add(Me.BEnumGridLookUpEditDruhTrakcieVozika)
        Me.BLayoutControl1.Controls.Add(Me.BEnumGridLookUpEditPalivoVozika)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditMaxVykonVozika)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditTypVozika)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditDruhVozika)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditVaha)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditDlzka)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditSirkaClankovRetaze)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditRoztecClankovRetaze)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditHrubkaClankovRetaze)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditPocetDrotovPramenov)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditPriemer)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditXnoDruhViazaciehoProstriedku)
        Me.BLayoutControl1.Controls.Add(Me.BEnumGridLookUpEditTypViazaciehoProstriedku)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditTrieda)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditXnoSkupinaDruh)
        Me.BLayoutControl1.Controls.Add(Me.BEnumGridLookUpEditTypZdvihaciehoZariadenia)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditXnoDruhMerania)
        Me.BLayoutControl1.Controls.Add(Me.UPanelGridPorucha)
        Me.BLayoutControl1.Controls.Add(Me.UPanelGridZoznamDokumetnacie1)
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
        Me.BLayoutControl1.Controls.Add(Me.BGridLookUpEditXnoOrganizacia)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditXnoDruhZariadenia)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditXnoUmiestnenie)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditXnoZeriavovaDraha)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditXnoElektrickeZariadenie)
        Me.BLayoutControl1.Controls.Add(Me.UPanelGridFileObrazky)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditZdvihPohon)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditZdvihOvladanie)
        Me.BLayoutControl1.Controls.Add(Me.UPanelGridFilePrilohy)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditZdvihNosnost)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditPopis)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditVyrobca)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditOsvedcenie)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditTypoveOznacenie)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditRokVyroby)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditVyrobneCislo)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditNazov)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditEvidCislo)
        Me.BLayoutControl1.Controls.Add(Me.RtFpanel1)
        resources.ApplyResources(Me.BLayoutControl1, "BLayoutControl1")
        Me.BLayoutControl1.LayoutVersion = "3"
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(1072, 264, 250, 350)
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.OptionsView.UseSkinIndents = False
        Me.BLayoutControl1.Root = Me.LayoutControlGroup1
        '
        'BCalcEditRozpatieVylozenie
        '
        Me.BCalcEditRozpatieVylozenie.EnterIndex = 0
        Me.BCalcEditRozpatieVylozenie.EnterStop = False
        Me.BCalcEditRozpatieVylozenie.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditRozpatieVylozenie, "BCalcEditRozpatieVylozenie")
        Me.BCalcEditRozpatieVylozenie.MenuManager = Me.BarManagerEdit
        Me.BCalcEditRozpatieVylozenie.Name = "BCalcEditRozpatieVylozenie"
        Me.BCalcEditRozpatieVylozenie.NemenitDisabledColor = False
        Me.BCalcEditRozpatieVylozenie.NezobrazovatKalkulacku = True
        Me.BCalcEditRozpatieVylozenie.NezobrazovatNulu = False
        Me.BCalcEditRozpatieVylozenie.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditRozpatieVylozenie.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCalcEditRozpatieVylozenie.StyleController = Me.BLayoutControl1
        Me.BCalcEditRozpatieVylozenie.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditZdvih
        '
        Me.BCalcEditZdvih.EnterIndex = 0
        Me.BCalcEditZdvih.EnterStop = False
        Me.BCalcEditZdvih.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditZdvih, "BCalcEditZdvih")
        Me.BCalcEditZdvih.MenuManager = Me.BarManagerEdit
        Me.BCalcEditZdvih.Name = "BCalcEditZdvih"
        Me.BCalcEditZdvih.NemenitDisabledColor = False
        Me.BCalcEditZdvih.NezobrazovatKalkulacku = True
        Me.BCalcEditZdvih.NezobrazovatNulu = False
        Me.BCalcEditZdvih.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditZdvih.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCalcEditZdvih.StyleController = Me.BLayoutControl1
        Me.BCalcEditZdvih.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditMenovitaRychlost
        '
        Me.BCalcEditMenovitaRychlost.EnterIndex = 0
        Me.BCalcEditMenovitaRychlost.EnterStop = False
        Me.BCalcEditMenovitaRychlost.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditMenovitaRychlost, "BCalcEditMenovitaRychlost")
        Me.BCalcEditMenovitaRychlost.MenuManager = Me.BarManagerEdit
        Me.BCalcEditMenovitaRychlost.Name = "BCalcEditMenovitaRychlost"
        Me.BCalcEditMenovitaRychlost.NemenitDisabledColor = False
        Me.BCalcEditMenovitaRychlost.NezobrazovatKalkulacku = True
        Me.BCalcEditMenovitaRychlost.NezobrazovatNulu = False
        Me.BCalcEditMenovitaRychlost.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditMenovitaRychlost.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCalcEditMenovitaRychlost.StyleController = Me.BLayoutControl1
        Me.BCalcEditMenovitaRychlost.ZobrazovatNulyZaDesCiarkou = False
        '
        'BTextEditPocetStanicNakladisk
        '
        Me.BTextEditPocetStanicNakladisk.EnterIndex = 0
        Me.BTextEditPocetStanicNakladisk.EnterStop = False
        Me.BTextEditPocetStanicNakladisk.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditPocetStanicNakladisk, "BTextEditPocetStanicNakladisk")
        Me.BTextEditPocetStanicNakladisk.MenuManager = Me.BarManagerEdit
        Me.BTextEditPocetStanicNakladisk.Name = "BTextEditPocetStanicNakladisk"
        Me.BTextEditPocetStanicNakladisk.NoUpAndDown = True
        Me.BTextEditPocetStanicNakladisk.ReadOnlyKeepNormalColors = True
        Me.BTextEditPocetStanicNakladisk.StyleController = Me.BLayoutControl1
        '
        'BEnumGridLookUpEditDruhTrakcieVozika
        '
        Me.BEnumGridLookUpEditDruhTrakcieVozika.EnterIndex = 0
        Me.BEnumGridLookUpEditDruhTrakcieVozika.EnterStop = False
        Me.BEnumGridLookUpEditDruhTrakcieVozika.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BEnumGridLookUpEditDruhTrakcieVozika, "BEnumGridLookUpEditDruhTrakcieVozika")
        Me.BEnumGridLookUpEditDruhTrakcieVozika.MenuManager = Me.BarManagerEdit
        Me.BEnumGridLookUpEditDruhTrakcieVozika.Name = "BEnumGridLookUpEditDruhTrakcieVozika"
        Me.BEnumGridLookUpEditDruhTrakcieVozika.NoUpAndDown = True
        Me.BEnumGridLookUpEditDruhTrakcieVozika.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BEnumGridLookUpEditDruhTrakcieVozika.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BEnumGridLookUpEditDruhTrakcieVozika.StyleController = Me.BLayoutControl1
        '
        'BEnumGridLookUpEditPalivoVozika
        '
        Me.BEnumGridLookUpEditPalivoVozika.EnterIndex = 0
        Me.BEnumGridLookUpEditPalivoVozika.EnterStop = False
        Me.BEnumGridLookUpEditPalivoVozika.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BEnumGridLookUpEditPalivoVozika, "BEnumGridLookUpEditPalivoVozika")
        Me.BEnumGridLookUpEditPalivoVozika.MenuManager = Me.BarManagerEdit
        Me.BEnumGridLookUpEditPalivoVozika.Name = "BEnumGridLookUpEditPalivoVozika"
        Me.BEnumGridLookUpEditPalivoVozika.NoUpAndDown = True
        Me.BEnumGridLookUpEditPalivoVozika.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BEnumGridLookUpEditPalivoVozika.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BEnumGridLookUpEditPalivoVozika.StyleController = Me.BLayoutControl1
        '
        'BCalcEditMaxVykonVozika
        '
        Me.BCalcEditMaxVykonVozika.EnterIndex = 0
        Me.BCalcEditMaxVykonVozika.EnterStop = False
        Me.BCalcEditMaxVykonVozika.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditMaxVykonVozika, "BCalcEditMaxVykonVozika")
        Me.BCalcEditMaxVykonVozika.MenuManager = Me.BarManagerEdit
        Me.BCalcEditMaxVykonVozika.Name = "BCalcEditMaxVykonVozika"
        Me.BCalcEditMaxVykonVozika.NemenitDisabledColor = False
        Me.BCalcEditMaxVykonVozika.NezobrazovatKalkulacku = True
        Me.BCalcEditMaxVykonVozika.NezobrazovatNulu = False
        Me.BCalcEditMaxVykonVozika.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditMaxVykonVozika.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCalcEditMaxVykonVozika.StyleController = Me.BLayoutControl1
        Me.BCalcEditMaxVykonVozika.ZobrazovatNulyZaDesCiarkou = False
        '
        'BTextEditTypVozika
        '
        Me.BTextEditTypVozika.EnterIndex = 0
        Me.BTextEditTypVozika.EnterStop = False
        Me.BTextEditTypVozika.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditTypVozika, "BTextEditTypVozika")
        Me.BTextEditTypVozika.MenuManager = Me.BarManagerEdit
        Me.BTextEditTypVozika.Name = "BTextEditTypVozika"
        Me.BTextEditTypVozika.NoUpAndDown = True
        Me.BTextEditTypVozika.ReadOnlyKeepNormalColors = True
        Me.BTextEditTypVozika.StyleController = Me.BLayoutControl1
        '
        'BTextEditDruhVozika
        '
        Me.BTextEditDruhVozika.EnterIndex = 0
        Me.BTextEditDruhVozika.EnterStop = False
        Me.BTextEditDruhVozika.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditDruhVozika, "BTextEditDruhVozika")
        Me.BTextEditDruhVozika.MenuManager = Me.BarManagerEdit
        Me.BTextEditDruhVozika.Name = "BTextEditDruhVozika"
        Me.BTextEditDruhVozika.NoUpAndDown = True
        Me.BTextEditDruhVozika.ReadOnlyKeepNormalColors = True
        Me.BTextEditDruhVozika.StyleController = Me.BLayoutControl1
        '
        'BCalcEditVaha
        '
        Me.BCalcEditVaha.EnterIndex = 0
        Me.BCalcEditVaha.EnterStop = False
        Me.BCalcEditVaha.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditVaha, "BCalcEditVaha")
        Me.BCalcEditVaha.MenuManager = Me.BarManagerEdit
        Me.BCalcEditVaha.Name = "BCalcEditVaha"
        Me.BCalcEditVaha.NemenitDisabledColor = False
        Me.BCalcEditVaha.NezobrazovatKalkulacku = True
        Me.BCalcEditVaha.NezobrazovatNulu = False
        Me.BCalcEditVaha.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditVaha.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCalcEditVaha.StyleController = Me.BLayoutControl1
        Me.BCalcEditVaha.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditDlzka
        '
        Me.BCalcEditDlzka.EnterIndex = 0
        Me.BCalcEditDlzka.EnterStop = False
        Me.BCalcEditDlzka.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditDlzka, "BCalcEditDlzka")
        Me.BCalcEditDlzka.MenuManager = Me.BarManagerEdit
        Me.BCalcEditDlzka.Name = "BCalcEditDlzka"
        Me.BCalcEditDlzka.NemenitDisabledColor = False
        Me.BCalcEditDlzka.NezobrazovatKalkulacku = True
        Me.BCalcEditDlzka.NezobrazovatNulu = False
        Me.BCalcEditDlzka.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditDlzka.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCalcEditDlzka.StyleController = Me.BLayoutControl1
        Me.BCalcEditDlzka.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditSirkaClankovRetaze
        '
        Me.BCalcEditSirkaClankovRetaze.EnterIndex = 0
        Me.BCalcEditSirkaClankovRetaze.EnterStop = False
        Me.BCalcEditSirkaClankovRetaze.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditSirkaClankovRetaze, "BCalcEditSirkaClankovRetaze")
        Me.BCalcEditSirkaClankovRetaze.MenuManager = Me.BarManagerEdit
        Me.BCalcEditSirkaClankovRetaze.Name = "BCalcEditSirkaClankovRetaze"
        Me.BCalcEditSirkaClankovRetaze.NemenitDisabledColor = False
        Me.BCalcEditSirkaClankovRetaze.NezobrazovatKalkulacku = True
        Me.BCalcEditSirkaClankovRetaze.NezobrazovatNulu = False
        Me.BCalcEditSirkaClankovRetaze.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditSirkaClankovRetaze.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCalcEditSirkaClankovRetaze.StyleController = Me.BLayoutControl1
        Me.BCalcEditSirkaClankovRetaze.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditRoztecClankovRetaze
        '
        Me.BCalcEditRoztecClankovRetaze.EnterIndex = 0
        Me.BCalcEditRoztecClankovRetaze.EnterStop = False
        Me.BCalcEditRoztecClankovRetaze.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditRoztecClankovRetaze, "BCalcEditRoztecClankovRetaze")
        Me.BCalcEditRoztecClankovRetaze.MenuManager = Me.BarManagerEdit
        Me.BCalcEditRoztecClankovRetaze.Name = "BCalcEditRoztecClankovRetaze"
        Me.BCalcEditRoztecClankovRetaze.NemenitDisabledColor = False
        Me.BCalcEditRoztecClankovRetaze.NezobrazovatKalkulacku = True
        Me.BCalcEditRoztecClankovRetaze.NezobrazovatNulu = False
        Me.BCalcEditRoztecClankovRetaze.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditRoztecClankovRetaze.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCalcEditRoztecClankovRetaze.StyleController = Me.BLayoutControl1
        Me.BCalcEditRoztecClankovRetaze.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditHrubkaClankovRetaze
        '
        Me.BCalcEditHrubkaClankovRetaze.EnterIndex = 0
        Me.BCalcEditHrubkaClankovRetaze.EnterStop = False
        Me.BCalcEditHrubkaClankovRetaze.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditHrubkaClankovRetaze, "BCalcEditHrubkaClankovRetaze")
        Me.BCalcEditHrubkaClankovRetaze.MenuManager = Me.BarManagerEdit
        Me.BCalcEditHrubkaClankovRetaze.Name = "BCalcEditHrubkaClankovRetaze"
        Me.BCalcEditHrubkaClankovRetaze.NemenitDisabledColor = False
        Me.BCalcEditHrubkaClankovRetaze.NezobrazovatKalkulacku = True
        Me.BCalcEditHrubkaClankovRetaze.NezobrazovatNulu = False
        Me.BCalcEditHrubkaClankovRetaze.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditHrubkaClankovRetaze.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCalcEditHrubkaClankovRetaze.StyleController = Me.BLayoutControl1
        Me.BCalcEditHrubkaClankovRetaze.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditPocetDrotovPramenov
        '
        Me.BCalcEditPocetDrotovPramenov.EnterIndex = 0
        Me.BCalcEditPocetDrotovPramenov.EnterStop = False
        Me.BCalcEditPocetDrotovPramenov.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditPocetDrotovPramenov, "BCalcEditPocetDrotovPramenov")
        Me.BCalcEditPocetDrotovPramenov.MenuManager = Me.BarManagerEdit
        Me.BCalcEditPocetDrotovPramenov.Name = "BCalcEditPocetDrotovPramenov"
        Me.BCalcEditPocetDrotovPramenov.NemenitDisabledColor = False
        Me.BCalcEditPocetDrotovPramenov.NezobrazovatKalkulacku = True
        Me.BCalcEditPocetDrotovPramenov.NezobrazovatNulu = False
        Me.BCalcEditPocetDrotovPramenov.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditPocetDrotovPramenov.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCalcEditPocetDrotovPramenov.StyleController = Me.BLayoutControl1
        Me.BCalcEditPocetDrotovPramenov.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditPriemer
        '
        Me.BCalcEditPriemer.EnterIndex = 0
        Me.BCalcEditPriemer.EnterStop = False
        Me.BCalcEditPriemer.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditPriemer, "BCalcEditPriemer")
        Me.BCalcEditPriemer.MenuManager = Me.BarManagerEdit
        Me.BCalcEditPriemer.Name = "BCalcEditPriemer"
        Me.BCalcEditPriemer.NemenitDisabledColor = False
        Me.BCalcEditPriemer.NezobrazovatKalkulacku = True
        Me.BCalcEditPriemer.NezobrazovatNulu = False
        Me.InitializeComponentPart2()
        Me.InitializeComponentPart3()
        Me.InitializeComponentPart4()
    End Sub
End Class
End Namespace
