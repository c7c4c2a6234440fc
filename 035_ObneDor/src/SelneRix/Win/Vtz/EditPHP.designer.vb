Namespace EcoSun.Win.Vtz
Partial Class EditPHP
    Inherits EditZariadenieBase

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EditPHP))
        Dim LookUpEditFunkcie2 As ObneDor.Fw.Win.LookUpEditFunkcie = New ObneDor.Fw.Win.LookUpEditFunkcie()
        Dim LookUpEditFunkcie3 As ObneDor.Fw.Win.LookUpEditFunkcie = New ObneDor.Fw.Win.LookUpEditFunkcie()
        Dim LookUpEditFunkcie4 As ObneDor.Fw.Win.LookUpEditFunkcie = New ObneDor.Fw.Win.LookUpEditFunkcie()
        Dim LookUpEditFunkcie1 As ObneDor.Fw.Win.LookUpEditFunkcie = New ObneDor.Fw.Win.LookUpEditFunkcie()
        Dim LookUpEditFunkcie5 As ObneDor.Fw.Win.LookUpEditFunkcie = New ObneDor.Fw.Win.LookUpEditFunkcie()
        Dim LookUpEditFunkcie6 As ObneDor.Fw.Win.LookUpEditFunkcie = New ObneDor.Fw.Win.LookUpEditFunkcie()
        Dim LookUpEditFunkcie7 As ObneDor.Fw.Win.LookUpEditFunkcie = New ObneDor.Fw.Win.LookUpEditFunkcie()
        Dim LookUpEditFunkcie8 As ObneDor.Fw.Win.LookUpEditFunkcie = New ObneDor.Fw.Win.LookUpEditFunkcie()
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.BTextEditPoradoveCislo = New ObneDor.Fw.Win.bTextEdit()
        Me.BLookUpEditXnoDruhMerania = New ObneDor.Fw.Win.bLookUpEditXno()
        Me.UPanelGridDefiniciaPrehliadok = New ObneDor.EcoSun.Win.Vtz.uPanelGridPrehliadky()
        Me.BSimpleButtonDefiniciaPrehliadok = New ObneDor.Fw.Win.bSimpleButton()
        Me.BLookUpEditXnoSkupinaDruh = New ObneDor.Fw.Win.bLookUpEditXno()
        Me.UPanelGridPorucha = New ObneDor.EcoSun.Win.Vtz.uPanelGridPorucha()
        Me.UPanelGridZoznamDokumetnacie1 = New ObneDor.EcoSun.Win.Vtz.uPanelGridZoznamDokumentacie()
        Me.UPanelGridPolozkyZariadenia1 = New ObneDor.EcoSun.Win.Vtz.uPanelGridPolozkyZariadenia()
        Me.BDateEditDatumVyroby = New ObneDor.Fw.Win.bDateEdit()
        Me.BDateEditDatumZaradenia = New ObneDor.Fw.Win.bDateEdit()
        Me.UPanelGridPrehliadky1 = New ObneDor.EcoSun.Win.Vtz.uPanelGridPrehliadky()
        Me.BCheckEditVyhovujePrevadzke = New ObneDor.Fw.Win.bCheckEdit()
        Me.BTextEditPopisStavu = New ObneDor.Fw.Win.bTextEdit()
        Me.BLookUpEditXnoStav = New ObneDor.Fw.Win.bLookUpEditXno()
        Me.BLookUpEditXnoUmiestnenie = New ObneDor.Fw.Win.bLookUpEditXno()
        Me.BLookUpEditXnoZodpovedny = New ObneDor.Fw.Win.bLookUpEditXno()
        Me.BGridLookUpEditXnoPrevadzka = New ObneDor.Fw.Win.bGridLookUpEditXno()
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.BLookUpEditXnoDruhZariadenia = New ObneDor.Fw.Win.bLookUpEditXno()
        Me.BGridLookUpEditXnoOrganizacia = New ObneDor.Fw.Win.bGridLookUpEditXno()
        Me.BGridLookUpEditXno1View = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.BTextPoznamkaZariadenia = New ObneDor.Fw.Win.bTextEdit()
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
        Me.UPanelGridObrazky = New ObneDor.Fw.Win.uPanelGridFile()
        Me.RepositoryItemComboBoxVyber = New DevExpress.XtraEditors.Repository.RepositoryItemComboBox()
        Me.RtFpanel1 = New ObneDor.Fw.Win.RTFpanel()
        Me.UPanelGridFilePrilohy = New ObneDor.Fw.Win.uPanelGridFile()
        Me.BTextEditVyrobneCislo = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEditEvidCislo = New ObneDor.Fw.Win.bTextEditEAN()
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
        Me.LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.TabbedControlGroup2 = New DevExpress.XtraLayout.TabbedControlGroup()
        Me.LayoutControlGroup9 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem43 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlGroup7 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem3 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlGroup16 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlGroup4 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem36 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlGroup10 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem16 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlGroup8 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem40 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlGroup14 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem9 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlGroup15 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem37 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.SimpleSeparator1 = New DevExpress.XtraLayout.SimpleSeparator()
        Me.GroupHlavny = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem7 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemPrevadzka = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem13 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem4 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem5 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem11 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem39 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem41 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem10 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItem45 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.GroupPodrobnosti = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem35 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemZodpovedny = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem10 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem12 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem14 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem9 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItem15 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem34 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem46 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.TabbedControlGroup1 = New DevExpress.XtraLayout.TabbedControlGroup()
        Me.SimpleLabelItem1 = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.SimpleLabelItem2 = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.EmptySpaceItem2 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.SimpleLabelItem3 = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.EmptySpaceItem3 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItem38 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem44 = New ObneDor.Fw.Win.bLayoutControlItem()
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.BTextEditPoradoveCislo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditXnoDruhMerania.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditXnoSkupinaDruh.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditDatumVyroby.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditDatumVyroby.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditDatumZaradenia.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditDatumZaradenia.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditVyhovujePrevadzke.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditPopisStavu.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditXnoStav.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditXnoUmiestnenie.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditXnoZodpovedny.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BGridLookUpEditXnoPrevadzka.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditXnoDruhZariadenia.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BGridLookUpEditXnoOrganizacia.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BGridLookUpEditXno1View, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextPoznamkaZariadenia.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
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
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TabbedControlGroup2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem43, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup16, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem36, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem16, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem40, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem37, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleSeparator1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupHlavny, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemPrevadzka, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem39, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem41, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem45, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupPodrobnosti, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem35, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemZodpovedny, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem34, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem46, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TabbedControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem38, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem44, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'UcStyriEditTlacitka1
        '
        resources.ApplyResources(Me.UcStyriEditTlacitka1, "UcStyriEditTlacitka1")
        Me.UcStyriEditTlacitka1.MinimumSize = New System.Drawing.Size(329, 28)
        '
        'BarHlavny
        '
        Me.BarHlavny.OptionsBar.AllowQuickCustomization = False
        Me.BarHlavny.OptionsBar.DisableCustomization = True
        Me.BarHlavny.OptionsBar.DrawDragBorder = False
        Me.BarHlavny.OptionsBar.UseWholeRow = True
        '
        'BLayoutControl1
        '
        Me.BLayoutControl1.Controls.Add(Me.BTextEditPoradoveCislo)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditXnoDruhMerania)
        Me.BLayoutControl1.Controls.Add(Me.UPanelGridDefiniciaPrehliadok)
        Me.BLayoutControl1.Controls.Add(Me.BSimpleButtonDefiniciaPrehliadok)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditXnoSkupinaDruh)
        Me.BLayoutControl1.Controls.Add(Me.UPanelGridPorucha)
        Me.BLayoutControl1.Controls.Add(Me.UPanelGridZoznamDokumetnacie1)
        Me.BLayoutControl1.Controls.Add(Me.UPanelGridPolozkyZariadenia1)
        Me.BLayoutControl1.Controls.Add(Me.BDateEditDatumVyroby)
        Me.BLayoutControl1.Controls.Add(Me.BDateEditDatumZaradenia)
        Me.BLayoutControl1.Controls.Add(Me.UPanelGridPrehliadky1)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditVyhovujePrevadzke)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditPopisStavu)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditXnoStav)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditXnoUmiestnenie)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditXnoZodpovedny)
        Me.BLayoutControl1.Controls.Add(Me.BGridLookUpEditXnoPrevadzka)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditXnoDruhZariadenia)
        Me.BLayoutControl1.Controls.Add(Me.BGridLookUpEditXnoOrganizacia)
        Me.BLayoutControl1.Controls.Add(Me.BTextPoznamkaZariadenia)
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
        Me.BLayoutControl1.Controls.Add(Me.UPanelGridObrazky)
        Me.BLayoutControl1.Controls.Add(Me.RtFpanel1)
        Me.BLayoutControl1.Controls.Add(Me.UPanelGridFilePrilohy)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditVyrobneCislo)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditEvidCislo)
        resources.ApplyResources(Me.BLayoutControl1, "BLayoutControl1")
        '
        '
        '
        Me.BLayoutControl1.HiddenItems.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlGroup2, Me.LayoutControlGroup3, Me.LayoutControlGroup11})
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(440, 279, 250, 350)
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.OptionsView.UseSkinIndents = False
        Me.BLayoutControl1.Root = Me.LayoutControlGroup1
        '
        'BTextEditPoradoveCislo
        '
        Me.BTextEditPoradoveCislo.EnterMoveNextControl = True
        Me.BTextEditPoradoveCislo.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditPoradoveCislo, "BTextEditPoradoveCislo")
        Me.BTextEditPoradoveCislo.MenuManager = Me.BarManagerEdit
        Me.BTextEditPoradoveCislo.Name = "BTextEditPoradoveCislo"
        Me.BTextEditPoradoveCislo.NoUpAndDown = False
        Me.BTextEditPoradoveCislo.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BTextEditPoradoveCislo.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BTextEditPoradoveCislo.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditPoradoveCislo.StyleController = Me.BLayoutControl1
        '
        'BLookUpEditXnoDruhMerania
        '
        Me.BLookUpEditXnoDruhMerania.DetailMember = Nothing
        Me.BLookUpEditXnoDruhMerania.EnterMoveNextControl = True
        LookUpEditFunkcie2.LookUpEdit = Nothing
        Me.BLookUpEditXnoDruhMerania.Funkcie = LookUpEditFunkcie2
        Me.BLookUpEditXnoDruhMerania.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpEditXnoDruhMerania, "BLookUpEditXnoDruhMerania")
        Me.BLookUpEditXnoDruhMerania.MenuManager = Me.BarManagerEdit
        Me.BLookUpEditXnoDruhMerania.Name = "BLookUpEditXnoDruhMerania"
        Me.BLookUpEditXnoDruhMerania.ParentObject = Nothing
        Me.BLookUpEditXnoDruhMerania.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpEditXnoDruhMerania.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BLookUpEditXnoDruhMerania.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BLookUpEditXnoDruhMerania.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpEditXnoDruhMerania.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditXnoDruhMerania.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditXnoDruhMerania.Properties.NullText = resources.GetString("BLookUpEditXnoDruhMerania.Properties.NullText")
        Me.BLookUpEditXnoDruhMerania.StyleController = Me.BLayoutControl1
        Me.BLookUpEditXnoDruhMerania.VypniEditTlacitka = True
        Me.BLookUpEditXnoDruhMerania.VypniGridTlacitko = False
        Me.BLookUpEditXnoDruhMerania.VypniTriBodkyTlacitka = False
        '
        'UPanelGridDefiniciaPrehliadok
        '
        Me.UPanelGridDefiniciaPrehliadok.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.UPanelGridDefiniciaPrehliadok.DataSource = Nothing
        resources.ApplyResources(Me.UPanelGridDefiniciaPrehliadok, "UPanelGridDefiniciaPrehliadok")
        Me.UPanelGridDefiniciaPrehliadok.Name = "UPanelGridDefiniciaPrehliadok"
        Me.UPanelGridDefiniciaPrehliadok.NazovPracovnehoPrvku = Nothing
        Me.UPanelGridDefiniciaPrehliadok.NechcemNacitavatPohlady = False
        Me.UPanelGridDefiniciaPrehliadok.NechcemSpravuFiltrov = False
        Me.UPanelGridDefiniciaPrehliadok.NotSaveRestore = False
        Me.UPanelGridDefiniciaPrehliadok.oAplikaciaData = Nothing
        Me.UPanelGridDefiniciaPrehliadok.oAplikaciaWin = Nothing
        Me.UPanelGridDefiniciaPrehliadok.PivotForm = Nothing
        Me.UPanelGridDefiniciaPrehliadok.PovolDragDropNaPaneli = False
        Me.UPanelGridDefiniciaPrehliadok.RiadkovaEditacia = False
        Me.UPanelGridDefiniciaPrehliadok.RokVisible = False
        Me.UPanelGridDefiniciaPrehliadok.SchovavatTooBar = False
        Me.UPanelGridDefiniciaPrehliadok.SchovavatZalozku = True
        Me.UPanelGridDefiniciaPrehliadok.Uow = Nothing
        '
        'BSimpleButtonDefiniciaPrehliadok
        '
        resources.ApplyResources(Me.BSimpleButtonDefiniciaPrehliadok, "BSimpleButtonDefiniciaPrehliadok")
        Me.BSimpleButtonDefiniciaPrehliadok.Name = "BSimpleButtonDefiniciaPrehliadok"
        Me.BSimpleButtonDefiniciaPrehliadok.StyleController = Me.BLayoutControl1
        '
        'BLookUpEditXnoSkupinaDruh
        '
        Me.BLookUpEditXnoSkupinaDruh.DetailMember = Nothing
        Me.BLookUpEditXnoSkupinaDruh.EnterMoveNextControl = True
        LookUpEditFunkcie3.LookUpEdit = Nothing
        Me.BLookUpEditXnoSkupinaDruh.Funkcie = LookUpEditFunkcie3
        Me.BLookUpEditXnoSkupinaDruh.HodnotaAutomatickyPamatat = True
        resources.ApplyResources(Me.BLookUpEditXnoSkupinaDruh, "BLookUpEditXnoSkupinaDruh")
        Me.BLookUpEditXnoSkupinaDruh.MenuManager = Me.BarManagerEdit
        Me.BLookUpEditXnoSkupinaDruh.Name = "BLookUpEditXnoSkupinaDruh"
        Me.BLookUpEditXnoSkupinaDruh.ParentObject = Nothing
        Me.BLookUpEditXnoSkupinaDruh.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpEditXnoSkupinaDruh.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BLookUpEditXnoSkupinaDruh.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BLookUpEditXnoSkupinaDruh.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpEditXnoSkupinaDruh.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditXnoSkupinaDruh.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditXnoSkupinaDruh.Properties.NullText = resources.GetString("BLookUpEditXnoSkupinaDruh.Properties.NullText")
        Me.BLookUpEditXnoSkupinaDruh.StyleController = Me.BLayoutControl1
        Me.BLookUpEditXnoSkupinaDruh.VypniEditTlacitka = True
        Me.BLookUpEditXnoSkupinaDruh.VypniGridTlacitko = False
        Me.BLookUpEditXnoSkupinaDruh.VypniTriBodkyTlacitka = False
        '
        'UPanelGridPorucha
        '
        Me.UPanelGridPorucha.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.UPanelGridPorucha.DataSource = Nothing
        resources.ApplyResources(Me.UPanelGridPorucha, "UPanelGridPorucha")
        Me.UPanelGridPorucha.Name = "UPanelGridPorucha"
        Me.UPanelGridPorucha.NazovPracovnehoPrvku = Nothing
        Me.UPanelGridPorucha.NechcemNacitavatPohlady = False
        Me.UPanelGridPorucha.NechcemSpravuFiltrov = False
        Me.UPanelGridPorucha.NotSaveRestore = False
        Me.UPanelGridPorucha.oAplikaciaData = Nothing
        Me.UPanelGridPorucha.oAplikaciaWin = Nothing
        Me.UPanelGridPorucha.PivotForm = Nothing
        Me.UPanelGridPorucha.PovolDragDropNaPaneli = False
        Me.UPanelGridPorucha.RiadkovaEditacia = False
        Me.UPanelGridPorucha.RokVisible = False
        Me.UPanelGridPorucha.SchovavatTooBar = False
        Me.UPanelGridPorucha.SchovavatZalozku = True
        Me.UPanelGridPorucha.Uow = Nothing
        '
        'UPanelGridZoznamDokumetnacie1
        '
        Me.UPanelGridZoznamDokumetnacie1.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.UPanelGridZoznamDokumetnacie1.DataSource = Nothing
        resources.ApplyResources(Me.UPanelGridZoznamDokumetnacie1, "UPanelGridZoznamDokumetnacie1")
        Me.UPanelGridZoznamDokumetnacie1.Name = "UPanelGridZoznamDokumetnacie1"
        Me.UPanelGridZoznamDokumetnacie1.NazovPracovnehoPrvku = Nothing
        Me.UPanelGridZoznamDokumetnacie1.NechcemNacitavatPohlady = False
        Me.UPanelGridZoznamDokumetnacie1.NechcemSpravuFiltrov = False
        Me.UPanelGridZoznamDokumetnacie1.NotSaveRestore = False
        Me.UPanelGridZoznamDokumetnacie1.oAplikaciaData = Nothing
        Me.UPanelGridZoznamDokumetnacie1.oAplikaciaWin = Nothing
        Me.UPanelGridZoznamDokumetnacie1.PivotForm = Nothing
        Me.UPanelGridZoznamDokumetnacie1.PovolDragDropNaPaneli = False
        Me.UPanelGridZoznamDokumetnacie1.RiadkovaEditacia = False
        Me.UPanelGridZoznamDokumetnacie1.RokVisible = False
        Me.UPanelGridZoznamDokumetnacie1.SchovavatTooBar = False
        Me.UPanelGridZoznamDokumetnacie1.SchovavatZalozku = False
        Me.UPanelGridZoznamDokumetnacie1.Uow = Nothing
        '
        'UPanelGridPolozkyZariadenia1
        '
        Me.UPanelGridPolozkyZariadenia1.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.UPanelGridPolozkyZariadenia1.DataSource = Nothing
        resources.ApplyResources(Me.UPanelGridPolozkyZariadenia1, "UPanelGridPolozkyZariadenia1")
        Me.UPanelGridPolozkyZariadenia1.Name = "UPanelGridPolozkyZariadenia1"
        Me.UPanelGridPolozkyZariadenia1.NazovPracovnehoPrvku = Nothing
        Me.UPanelGridPolozkyZariadenia1.NechcemNacitavatPohlady = False
        Me.UPanelGridPolozkyZariadenia1.NechcemSpravuFiltrov = False
        Me.UPanelGridPolozkyZariadenia1.NotSaveRestore = False
        Me.UPanelGridPolozkyZariadenia1.oAplikaciaData = Nothing
        Me.UPanelGridPolozkyZariadenia1.oAplikaciaWin = Nothing
        Me.UPanelGridPolozkyZariadenia1.PivotForm = Nothing
        Me.UPanelGridPolozkyZariadenia1.PovolDragDropNaPaneli = False
        Me.UPanelGridPolozkyZariadenia1.RiadkovaEditacia = False
        Me.UPanelGridPolozkyZariadenia1.RokVisible = False
        Me.UPanelGridPolozkyZariadenia1.SchovavatTooBar = False
        Me.UPanelGridPolozkyZariadenia1.SchovavatZalozku = False
        Me.UPanelGridPolozkyZariadenia1.Uow = Nothing
        '
        'BDateEditDatumVyroby
        '
        resources.ApplyResources(Me.BDateEditDatumVyroby, "BDateEditDatumVyroby")
        Me.BDateEditDatumVyroby.EnterMoveNextControl = True
        Me.BDateEditDatumVyroby.HodnotaAutomatickyPamatat = False
        Me.BDateEditDatumVyroby.MenuManager = Me.BarManagerEdit
        Me.BDateEditDatumVyroby.Name = "BDateEditDatumVyroby"
        Me.BDateEditDatumVyroby.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BDateEditDatumVyroby.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BDateEditDatumVyroby.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BDateEditDatumVyroby.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BDateEditDatumVyroby.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDateEditDatumVyroby.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDateEditDatumVyroby.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.BDateEditDatumVyroby.Properties.DisplayFormat.FormatString = "ddd dd.MM.yyyy"
        Me.BDateEditDatumVyroby.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.BDateEditDatumVyroby.Properties.Mask.EditMask = resources.GetString("BDateEditDatumVyroby.Properties.Mask.EditMask")
        Me.BDateEditDatumVyroby.Properties.Mask.MaskType = CType(resources.GetObject("BDateEditDatumVyroby.Properties.Mask.MaskType"), DevExpress.XtraEditors.Mask.MaskType)
        Me.BDateEditDatumVyroby.Properties.NullDate = New Date(CType(0, Long))
        Me.BDateEditDatumVyroby.Properties.ShowWeekNumbers = True
        Me.BDateEditDatumVyroby.StyleController = Me.BLayoutControl1
        '
        'BDateEditDatumZaradenia
        '
        resources.ApplyResources(Me.BDateEditDatumZaradenia, "BDateEditDatumZaradenia")
        Me.BDateEditDatumZaradenia.EnterMoveNextControl = True
        Me.BDateEditDatumZaradenia.HodnotaAutomatickyPamatat = False
        Me.BDateEditDatumZaradenia.MenuManager = Me.BarManagerEdit
        Me.BDateEditDatumZaradenia.Name = "BDateEditDatumZaradenia"
        Me.BDateEditDatumZaradenia.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BDateEditDatumZaradenia.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BDateEditDatumZaradenia.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BDateEditDatumZaradenia.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BDateEditDatumZaradenia.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDateEditDatumZaradenia.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDateEditDatumZaradenia.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.BDateEditDatumZaradenia.Properties.DisplayFormat.FormatString = "ddd dd.MM.yyyy"
        Me.BDateEditDatumZaradenia.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.BDateEditDatumZaradenia.Properties.Mask.EditMask = resources.GetString("BDateEditDatumZaradenia.Properties.Mask.EditMask")
        Me.BDateEditDatumZaradenia.Properties.Mask.MaskType = CType(resources.GetObject("BDateEditDatumZaradenia.Properties.Mask.MaskType"), DevExpress.XtraEditors.Mask.MaskType)
        Me.BDateEditDatumZaradenia.Properties.NullDate = New Date(CType(0, Long))
        Me.BDateEditDatumZaradenia.Properties.ShowWeekNumbers = True
        Me.BDateEditDatumZaradenia.StyleController = Me.BLayoutControl1
        '
        'UPanelGridPrehliadky1
        '
        Me.UPanelGridPrehliadky1.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.UPanelGridPrehliadky1.DataSource = Nothing
        resources.ApplyResources(Me.UPanelGridPrehliadky1, "UPanelGridPrehliadky1")
        Me.UPanelGridPrehliadky1.Name = "UPanelGridPrehliadky1"
        Me.UPanelGridPrehliadky1.NazovPracovnehoPrvku = Nothing
        Me.UPanelGridPrehliadky1.NechcemNacitavatPohlady = False
        Me.UPanelGridPrehliadky1.NechcemSpravuFiltrov = False
        Me.UPanelGridPrehliadky1.NotSaveRestore = False
        Me.UPanelGridPrehliadky1.oAplikaciaData = Nothing
        Me.UPanelGridPrehliadky1.oAplikaciaWin = Nothing
        Me.UPanelGridPrehliadky1.PivotForm = Nothing
        Me.UPanelGridPrehliadky1.PovolDragDropNaPaneli = False
        Me.UPanelGridPrehliadky1.RiadkovaEditacia = False
        Me.UPanelGridPrehliadky1.RokVisible = False
        Me.UPanelGridPrehliadky1.SchovavatTooBar = False
        Me.UPanelGridPrehliadky1.SchovavatZalozku = True
        Me.UPanelGridPrehliadky1.Uow = Nothing
        '
        'BCheckEditVyhovujePrevadzke
        '
        Me.BCheckEditVyhovujePrevadzke.EnterMoveNextControl = True
        Me.BCheckEditVyhovujePrevadzke.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditVyhovujePrevadzke, "BCheckEditVyhovujePrevadzke")
        Me.BCheckEditVyhovujePrevadzke.MenuManager = Me.BarManagerEdit
        Me.BCheckEditVyhovujePrevadzke.Name = "BCheckEditVyhovujePrevadzke"
        Me.BCheckEditVyhovujePrevadzke.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BCheckEditVyhovujePrevadzke.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BCheckEditVyhovujePrevadzke.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BCheckEditVyhovujePrevadzke.Properties.Caption = resources.GetString("BCheckEditVyhovujePrevadzke.Properties.Caption")
        Me.BCheckEditVyhovujePrevadzke.StyleController = Me.BLayoutControl1
        '
        'BTextEditPopisStavu
        '
        Me.BTextEditPopisStavu.EnterMoveNextControl = True
        Me.BTextEditPopisStavu.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditPopisStavu, "BTextEditPopisStavu")
        Me.BTextEditPopisStavu.MenuManager = Me.BarManagerEdit
        Me.BTextEditPopisStavu.Name = "BTextEditPopisStavu"
        Me.BTextEditPopisStavu.NoUpAndDown = False
        Me.BTextEditPopisStavu.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BTextEditPopisStavu.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BTextEditPopisStavu.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditPopisStavu.StyleController = Me.BLayoutControl1
        '
        'BLookUpEditXnoStav
        '
        Me.BLookUpEditXnoStav.DetailMember = Nothing
        Me.BLookUpEditXnoStav.EnterMoveNextControl = True
        LookUpEditFunkcie4.LookUpEdit = Nothing
        Me.BLookUpEditXnoStav.Funkcie = LookUpEditFunkcie4
        Me.BLookUpEditXnoStav.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpEditXnoStav, "BLookUpEditXnoStav")
        Me.BLookUpEditXnoStav.MenuManager = Me.BarManagerEdit
        Me.BLookUpEditXnoStav.Name = "BLookUpEditXnoStav"
        Me.BLookUpEditXnoStav.ParentObject = Nothing
        Me.BLookUpEditXnoStav.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpEditXnoStav.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BLookUpEditXnoStav.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BLookUpEditXnoStav.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpEditXnoStav.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditXnoStav.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditXnoStav.Properties.NullText = resources.GetString("BLookUpEditXnoStav.Properties.NullText")
        Me.BLookUpEditXnoStav.StyleController = Me.BLayoutControl1
        Me.BLookUpEditXnoStav.VypniEditTlacitka = True
        Me.BLookUpEditXnoStav.VypniGridTlacitko = False
        Me.BLookUpEditXnoStav.VypniTriBodkyTlacitka = False
        '
        'BLookUpEditXnoUmiestnenie
        '
        Me.BLookUpEditXnoUmiestnenie.DetailMember = Nothing
        Me.BLookUpEditXnoUmiestnenie.EnterMoveNextControl = True
        LookUpEditFunkcie1.LookUpEdit = Nothing
        Me.BLookUpEditXnoUmiestnenie.Funkcie = LookUpEditFunkcie1
        Me.BLookUpEditXnoUmiestnenie.HodnotaAutomatickyPamatat = True
        resources.ApplyResources(Me.BLookUpEditXnoUmiestnenie, "BLookUpEditXnoUmiestnenie")
        Me.BLookUpEditXnoUmiestnenie.MenuManager = Me.BarManagerEdit
        Me.BLookUpEditXnoUmiestnenie.Name = "BLookUpEditXnoUmiestnenie"
        Me.BLookUpEditXnoUmiestnenie.ParentObject = Nothing
        Me.BLookUpEditXnoUmiestnenie.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpEditXnoUmiestnenie.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BLookUpEditXnoUmiestnenie.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BLookUpEditXnoUmiestnenie.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpEditXnoUmiestnenie.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditXnoUmiestnenie.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditXnoUmiestnenie.Properties.NullText = resources.GetString("BLookUpEditXnoUmiestnenie.Properties.NullText")
        Me.BLookUpEditXnoUmiestnenie.StyleController = Me.BLayoutControl1
        Me.BLookUpEditXnoUmiestnenie.VypniEditTlacitka = True
        Me.BLookUpEditXnoUmiestnenie.VypniGridTlacitko = False
        Me.BLookUpEditXnoUmiestnenie.VypniTriBodkyTlacitka = False
        '
        'BLookUpEditXnoZodpovedny
        '
        Me.BLookUpEditXnoZodpovedny.DetailMember = Nothing
        Me.BLookUpEditXnoZodpovedny.EnterMoveNextControl = True
        LookUpEditFunkcie5.LookUpEdit = Nothing
        Me.BLookUpEditXnoZodpovedny.Funkcie = LookUpEditFunkcie5
        Me.BLookUpEditXnoZodpovedny.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpEditXnoZodpovedny, "BLookUpEditXnoZodpovedny")
        Me.BLookUpEditXnoZodpovedny.MenuManager = Me.BarManagerEdit
        Me.BLookUpEditXnoZodpovedny.Name = "BLookUpEditXnoZodpovedny"
        Me.BLookUpEditXnoZodpovedny.ParentObject = Nothing
        Me.BLookUpEditXnoZodpovedny.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpEditXnoZodpovedny.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BLookUpEditXnoZodpovedny.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BLookUpEditXnoZodpovedny.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpEditXnoZodpovedny.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditXnoZodpovedny.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditXnoZodpovedny.Properties.NullText = resources.GetString("BLookUpEditXnoZodpovedny.Properties.NullText")
        Me.BLookUpEditXnoZodpovedny.StyleController = Me.BLayoutControl1
        Me.BLookUpEditXnoZodpovedny.VypniEditTlacitka = True
        Me.BLookUpEditXnoZodpovedny.VypniGridTlacitko = False
        Me.BLookUpEditXnoZodpovedny.VypniTriBodkyTlacitka = False
        '
        'BGridLookUpEditXnoPrevadzka
        '
        Me.BGridLookUpEditXnoPrevadzka.DetailMember = Nothing
        resources.ApplyResources(Me.BGridLookUpEditXnoPrevadzka, "BGridLookUpEditXnoPrevadzka")
        Me.BGridLookUpEditXnoPrevadzka.EnterMoveNextControl = True
        LookUpEditFunkcie6.LookUpEdit = Nothing
        Me.BGridLookUpEditXnoPrevadzka.Funkcie = LookUpEditFunkcie6
        Me.BGridLookUpEditXnoPrevadzka.HodnotaAutomatickyPamatat = True
        Me.BGridLookUpEditXnoPrevadzka.MenuManager = Me.BarManagerEdit
        Me.BGridLookUpEditXnoPrevadzka.Name = "BGridLookUpEditXnoPrevadzka"
        Me.BGridLookUpEditXnoPrevadzka.NoUpAndDown = False
        Me.BGridLookUpEditXnoPrevadzka.ParentObject = Nothing
        Me.BGridLookUpEditXnoPrevadzka.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BGridLookUpEditXnoPrevadzka.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BGridLookUpEditXnoPrevadzka.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BGridLookUpEditXnoPrevadzka.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BGridLookUpEditXnoPrevadzka.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BGridLookUpEditXnoPrevadzka.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BGridLookUpEditXnoPrevadzka.Properties.ImmediatePopup = True
        Me.BGridLookUpEditXnoPrevadzka.Properties.NullText = resources.GetString("BGridLookUpEditXnoPrevadzka.Properties.NullText")
        Me.BGridLookUpEditXnoPrevadzka.Properties.View = Me.GridView1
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
        Me.BLookUpEditXnoDruhZariadenia.DetailMember = Nothing
        Me.BLookUpEditXnoDruhZariadenia.EnterMoveNextControl = True
        LookUpEditFunkcie7.LookUpEdit = Nothing
        Me.BLookUpEditXnoDruhZariadenia.Funkcie = LookUpEditFunkcie7
        Me.BLookUpEditXnoDruhZariadenia.HodnotaAutomatickyPamatat = True
        resources.ApplyResources(Me.BLookUpEditXnoDruhZariadenia, "BLookUpEditXnoDruhZariadenia")
        Me.BLookUpEditXnoDruhZariadenia.MenuManager = Me.BarManagerEdit
        Me.BLookUpEditXnoDruhZariadenia.Name = "BLookUpEditXnoDruhZariadenia"
        Me.BLookUpEditXnoDruhZariadenia.ParentObject = Nothing
        Me.BLookUpEditXnoDruhZariadenia.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpEditXnoDruhZariadenia.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BLookUpEditXnoDruhZariadenia.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BLookUpEditXnoDruhZariadenia.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpEditXnoDruhZariadenia.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditXnoDruhZariadenia.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditXnoDruhZariadenia.Properties.NullText = resources.GetString("BLookUpEditXnoDruhZariadenia.Properties.NullText")
        Me.BLookUpEditXnoDruhZariadenia.StyleController = Me.BLayoutControl1
        Me.BLookUpEditXnoDruhZariadenia.VypniEditTlacitka = True
        Me.BLookUpEditXnoDruhZariadenia.VypniGridTlacitko = False
        Me.BLookUpEditXnoDruhZariadenia.VypniTriBodkyTlacitka = False
        '
        'BGridLookUpEditXnoOrganizacia
        '
        Me.BGridLookUpEditXnoOrganizacia.DetailMember = Nothing
        resources.ApplyResources(Me.BGridLookUpEditXnoOrganizacia, "BGridLookUpEditXnoOrganizacia")
        Me.BGridLookUpEditXnoOrganizacia.EnterMoveNextControl = True
        LookUpEditFunkcie8.LookUpEdit = Nothing
        Me.BGridLookUpEditXnoOrganizacia.Funkcie = LookUpEditFunkcie8
        Me.BGridLookUpEditXnoOrganizacia.HodnotaAutomatickyPamatat = True
        Me.BGridLookUpEditXnoOrganizacia.MenuManager = Me.BarManagerEdit
        Me.BGridLookUpEditXnoOrganizacia.Name = "BGridLookUpEditXnoOrganizacia"
        Me.BGridLookUpEditXnoOrganizacia.NoUpAndDown = False
        Me.BGridLookUpEditXnoOrganizacia.ParentObject = Nothing
        Me.BGridLookUpEditXnoOrganizacia.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BGridLookUpEditXnoOrganizacia.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BGridLookUpEditXnoOrganizacia.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BGridLookUpEditXnoOrganizacia.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BGridLookUpEditXnoOrganizacia.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BGridLookUpEditXnoOrganizacia.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BGridLookUpEditXnoOrganizacia.Properties.ImmediatePopup = True
        Me.BGridLookUpEditXnoOrganizacia.Properties.NullText = resources.GetString("BGridLookUpEditXnoOrganizacia.Properties.NullText")
        Me.BGridLookUpEditXnoOrganizacia.Properties.View = Me.BGridLookUpEditXno1View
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
        'BTextPoznamkaZariadenia
        '
        Me.BTextPoznamkaZariadenia.EnterMoveNextControl = True
        Me.BTextPoznamkaZariadenia.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextPoznamkaZariadenia, "BTextPoznamkaZariadenia")
        Me.BTextPoznamkaZariadenia.MenuManager = Me.BarManagerEdit
        Me.BTextPoznamkaZariadenia.Name = "BTextPoznamkaZariadenia"
        Me.BTextPoznamkaZariadenia.NoUpAndDown = False
        Me.BTextPoznamkaZariadenia.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BTextPoznamkaZariadenia.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BTextPoznamkaZariadenia.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextPoznamkaZariadenia.StyleController = Me.BLayoutControl1
        '
        'BTextUmiestnenie2
        '
        Me.BTextUmiestnenie2.EnterMoveNextControl = True
        Me.BTextUmiestnenie2.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextUmiestnenie2, "BTextUmiestnenie2")
        Me.BTextUmiestnenie2.MenuManager = Me.BarManagerEdit
        Me.BTextUmiestnenie2.Name = "BTextUmiestnenie2"
        Me.BTextUmiestnenie2.NoUpAndDown = False
        Me.BTextUmiestnenie2.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BTextUmiestnenie2.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BTextUmiestnenie2.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextUmiestnenie2.StyleController = Me.BLayoutControl1
        '
        'BTextPotSysDlzkaPotrubia
        '
        Me.BTextPotSysDlzkaPotrubia.EnterMoveNextControl = True
        Me.BTextPotSysDlzkaPotrubia.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextPotSysDlzkaPotrubia, "BTextPotSysDlzkaPotrubia")
        Me.BTextPotSysDlzkaPotrubia.MenuManager = Me.BarManagerEdit
        Me.BTextPotSysDlzkaPotrubia.Name = "BTextPotSysDlzkaPotrubia"
        Me.BTextPotSysDlzkaPotrubia.NoUpAndDown = False
        Me.BTextPotSysDlzkaPotrubia.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BTextPotSysDlzkaPotrubia.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BTextPotSysDlzkaPotrubia.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextPotSysDlzkaPotrubia.Properties.Mask.EditMask = resources.GetString("BTextPotSysDlzkaPotrubia.Properties.Mask.EditMask")
        Me.BTextPotSysDlzkaPotrubia.Properties.Mask.MaskType = CType(resources.GetObject("BTextPotSysDlzkaPotrubia.Properties.Mask.MaskType"), DevExpress.XtraEditors.Mask.MaskType)
        Me.BTextPotSysDlzkaPotrubia.Properties.Mask.UseMaskAsDisplayFormat = CType(resources.GetObject("BTextPotSysDlzkaPotrubia.Properties.Mask.UseMaskAsDisplayFormat"), Boolean)
        Me.BTextPotSysDlzkaPotrubia.StyleController = Me.BLayoutControl1
        '
        'BTextPotSysPracovnaLatka
        '
        Me.BTextPotSysPracovnaLatka.EnterMoveNextControl = True
        Me.BTextPotSysPracovnaLatka.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextPotSysPracovnaLatka, "BTextPotSysPracovnaLatka")
        Me.BTextPotSysPracovnaLatka.MenuManager = Me.BarManagerEdit
        Me.BTextPotSysPracovnaLatka.Name = "BTextPotSysPracovnaLatka"
        Me.BTextPotSysPracovnaLatka.NoUpAndDown = False
        Me.BTextPotSysPracovnaLatka.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BTextPotSysPracovnaLatka.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BTextPotSysPracovnaLatka.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextPotSysPracovnaLatka.StyleController = Me.BLayoutControl1
        '
        'BTextPotSysVykonCerpadla
        '
        Me.BTextPotSysVykonCerpadla.EnterMoveNextControl = True
        Me.BTextPotSysVykonCerpadla.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextPotSysVykonCerpadla, "BTextPotSysVykonCerpadla")
        Me.BTextPotSysVykonCerpadla.MenuManager = Me.BarManagerEdit
        Me.BTextPotSysVykonCerpadla.Name = "BTextPotSysVykonCerpadla"
        Me.BTextPotSysVykonCerpadla.NoUpAndDown = False
        Me.BTextPotSysVykonCerpadla.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BTextPotSysVykonCerpadla.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BTextPotSysVykonCerpadla.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextPotSysVykonCerpadla.Properties.Mask.EditMask = resources.GetString("BTextPotSysVykonCerpadla.Properties.Mask.EditMask")
        Me.BTextPotSysVykonCerpadla.Properties.Mask.MaskType = CType(resources.GetObject("BTextPotSysVykonCerpadla.Properties.Mask.MaskType"), DevExpress.XtraEditors.Mask.MaskType)
        Me.BTextPotSysVykonCerpadla.Properties.Mask.UseMaskAsDisplayFormat = CType(resources.GetObject("BTextPotSysVykonCerpadla.Properties.Mask.UseMaskAsDisplayFormat"), Boolean)
        Me.BTextPotSysVykonCerpadla.StyleController = Me.BLayoutControl1
        '
        'BTextPotSysMenovitaSvetlost
        '
        Me.BTextPotSysMenovitaSvetlost.EnterMoveNextControl = True
        Me.BTextPotSysMenovitaSvetlost.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextPotSysMenovitaSvetlost, "BTextPotSysMenovitaSvetlost")
        Me.BTextPotSysMenovitaSvetlost.MenuManager = Me.BarManagerEdit
        Me.BTextPotSysMenovitaSvetlost.Name = "BTextPotSysMenovitaSvetlost"
        Me.BTextPotSysMenovitaSvetlost.NoUpAndDown = False
        Me.BTextPotSysMenovitaSvetlost.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BTextPotSysMenovitaSvetlost.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BTextPotSysMenovitaSvetlost.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextPotSysMenovitaSvetlost.Properties.Mask.EditMask = resources.GetString("BTextPotSysMenovitaSvetlost.Properties.Mask.EditMask")
        Me.BTextPotSysMenovitaSvetlost.Properties.Mask.MaskType = CType(resources.GetObject("BTextPotSysMenovitaSvetlost.Properties.Mask.MaskType"), DevExpress.XtraEditors.Mask.MaskType)
        Me.BTextPotSysMenovitaSvetlost.Properties.Mask.UseMaskAsDisplayFormat = CType(resources.GetObject("BTextPotSysMenovitaSvetlost.Properties.Mask.UseMaskAsDisplayFormat"), Boolean)
        Me.BTextPotSysMenovitaSvetlost.StyleController = Me.BLayoutControl1
        '
        'BTextPotSysVypocPretlak
        '
        Me.BTextPotSysVypocPretlak.EnterMoveNextControl = True
        Me.BTextPotSysVypocPretlak.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextPotSysVypocPretlak, "BTextPotSysVypocPretlak")
        Me.BTextPotSysVypocPretlak.MenuManager = Me.BarManagerEdit
        Me.BTextPotSysVypocPretlak.Name = "BTextPotSysVypocPretlak"
        Me.BTextPotSysVypocPretlak.NoUpAndDown = False
        Me.BTextPotSysVypocPretlak.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BTextPotSysVypocPretlak.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BTextPotSysVypocPretlak.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextPotSysVypocPretlak.Properties.Mask.EditMask = resources.GetString("BTextPotSysVypocPretlak.Properties.Mask.EditMask")
        Me.BTextPotSysVypocPretlak.Properties.Mask.MaskType = CType(resources.GetObject("BTextPotSysVypocPretlak.Properties.Mask.MaskType"), DevExpress.XtraEditors.Mask.MaskType)
        Me.BTextPotSysVypocPretlak.Properties.Mask.UseMaskAsDisplayFormat = CType(resources.GetObject("BTextPotSysVypocPretlak.Properties.Mask.UseMaskAsDisplayFormat"), Boolean)
        Me.BTextPotSysVypocPretlak.StyleController = Me.BLayoutControl1
        '
        'BTextPotSysSkusPretlak
        '
        Me.BTextPotSysSkusPretlak.EnterMoveNextControl = True
        Me.BTextPotSysSkusPretlak.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextPotSysSkusPretlak, "BTextPotSysSkusPretlak")
        Me.BTextPotSysSkusPretlak.MenuManager = Me.BarManagerEdit
        Me.BTextPotSysSkusPretlak.Name = "BTextPotSysSkusPretlak"
        Me.BTextPotSysSkusPretlak.NoUpAndDown = False
        Me.BTextPotSysSkusPretlak.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BTextPotSysSkusPretlak.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BTextPotSysSkusPretlak.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextPotSysSkusPretlak.Properties.Mask.EditMask = resources.GetString("BTextPotSysSkusPretlak.Properties.Mask.EditMask")
        Me.BTextPotSysSkusPretlak.Properties.Mask.MaskType = CType(resources.GetObject("BTextPotSysSkusPretlak.Properties.Mask.MaskType"), DevExpress.XtraEditors.Mask.MaskType)
        Me.BTextPotSysSkusPretlak.Properties.Mask.UseMaskAsDisplayFormat = CType(resources.GetObject("BTextPotSysSkusPretlak.Properties.Mask.UseMaskAsDisplayFormat"), Boolean)
        Me.BTextPotSysSkusPretlak.StyleController = Me.BLayoutControl1
        '
        'BTextPotSysNajvPracTeplota
        '
        Me.BTextPotSysNajvPracTeplota.EnterMoveNextControl = True
        Me.BTextPotSysNajvPracTeplota.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextPotSysNajvPracTeplota, "BTextPotSysNajvPracTeplota")
        Me.BTextPotSysNajvPracTeplota.MenuManager = Me.BarManagerEdit
        Me.BTextPotSysNajvPracTeplota.Name = "BTextPotSysNajvPracTeplota"
        Me.BTextPotSysNajvPracTeplota.NoUpAndDown = False
        Me.BTextPotSysNajvPracTeplota.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BTextPotSysNajvPracTeplota.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BTextPotSysNajvPracTeplota.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextPotSysNajvPracTeplota.Properties.Mask.EditMask = resources.GetString("BTextPotSysNajvPracTeplota.Properties.Mask.EditMask")
        Me.BTextPotSysNajvPracTeplota.Properties.Mask.MaskType = CType(resources.GetObject("BTextPotSysNajvPracTeplota.Properties.Mask.MaskType"), DevExpress.XtraEditors.Mask.MaskType)
        Me.BTextPotSysNajvPracTeplota.Properties.Mask.UseMaskAsDisplayFormat = CType(resources.GetObject("BTextPotSysNajvPracTeplota.Properties.Mask.UseMaskAsDisplayFormat"), Boolean)
        Me.BTextPotSysNajvPracTeplota.StyleController = Me.BLayoutControl1
        '
        'BTextPoSysNajPracPretlak
        '
        Me.BTextPoSysNajPracPretlak.EnterMoveNextControl = True
        Me.BTextPoSysNajPracPretlak.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextPoSysNajPracPretlak, "BTextPoSysNajPracPretlak")
        Me.BTextPoSysNajPracPretlak.MenuManager = Me.BarManagerEdit
        Me.BTextPoSysNajPracPretlak.Name = "BTextPoSysNajPracPretlak"
        Me.BTextPoSysNajPracPretlak.NoUpAndDown = False
        Me.BTextPoSysNajPracPretlak.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BTextPoSysNajPracPretlak.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BTextPoSysNajPracPretlak.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextPoSysNajPracPretlak.Properties.Mask.EditMask = resources.GetString("BTextPoSysNajPracPretlak.Properties.Mask.EditMask")
        Me.BTextPoSysNajPracPretlak.Properties.Mask.MaskType = CType(resources.GetObject("BTextPoSysNajPracPretlak.Properties.Mask.MaskType"), DevExpress.XtraEditors.Mask.MaskType)
        Me.BTextPoSysNajPracPretlak.Properties.Mask.UseMaskAsDisplayFormat = CType(resources.GetObject("BTextPoSysNajPracPretlak.Properties.Mask.UseMaskAsDisplayFormat"), Boolean)
        Me.BTextPoSysNajPracPretlak.StyleController = Me.BLayoutControl1
        '
        'RtFpanel2
        '
        resources.ApplyResources(Me.RtFpanel2, "RtFpanel2")
        Me.RtFpanel2.Name = "RtFpanel2"
        '
        'BTextEditPlastVystroj
        '
        Me.BTextEditPlastVystroj.EnterMoveNextControl = True
        Me.BTextEditPlastVystroj.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditPlastVystroj, "BTextEditPlastVystroj")
        Me.BTextEditPlastVystroj.MenuManager = Me.BarManagerEdit
        Me.BTextEditPlastVystroj.Name = "BTextEditPlastVystroj"
        Me.BTextEditPlastVystroj.NoUpAndDown = False
        Me.BTextEditPlastVystroj.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BTextEditPlastVystroj.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BTextEditPlastVystroj.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditPlastVystroj.Properties.Mask.EditMask = resources.GetString("BTextEditPlastVystroj.Properties.Mask.EditMask")
        Me.BTextEditPlastVystroj.Properties.Mask.MaskType = CType(resources.GetObject("BTextEditPlastVystroj.Properties.Mask.MaskType"), DevExpress.XtraEditors.Mask.MaskType)
        Me.BTextEditPlastVystroj.Properties.Mask.UseMaskAsDisplayFormat = CType(resources.GetObject("BTextEditPlastVystroj.Properties.Mask.UseMaskAsDisplayFormat"), Boolean)
        Me.BTextEditPlastVystroj.StyleController = Me.BLayoutControl1
        '
        'BTextEditPlastPracTeplota
        '
        Me.BTextEditPlastPracTeplota.EnterMoveNextControl = True
        Me.BTextEditPlastPracTeplota.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditPlastPracTeplota, "BTextEditPlastPracTeplota")
        Me.BTextEditPlastPracTeplota.MenuManager = Me.BarManagerEdit
        Me.BTextEditPlastPracTeplota.Name = "BTextEditPlastPracTeplota"
        Me.BTextEditPlastPracTeplota.NoUpAndDown = False
        Me.BTextEditPlastPracTeplota.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BTextEditPlastPracTeplota.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BTextEditPlastPracTeplota.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditPlastPracTeplota.Properties.Mask.EditMask = resources.GetString("BTextEditPlastPracTeplota.Properties.Mask.EditMask")
        Me.BTextEditPlastPracTeplota.Properties.Mask.MaskType = CType(resources.GetObject("BTextEditPlastPracTeplota.Properties.Mask.MaskType"), DevExpress.XtraEditors.Mask.MaskType)
        Me.BTextEditPlastPracTeplota.Properties.Mask.UseMaskAsDisplayFormat = CType(resources.GetObject("BTextEditPlastPracTeplota.Properties.Mask.UseMaskAsDisplayFormat"), Boolean)
        Me.BTextEditPlastPracTeplota.StyleController = Me.BLayoutControl1
        '
        'BTextEditPlastSkusobnyPretlak
        '
        Me.BTextEditPlastSkusobnyPretlak.EnterMoveNextControl = True
        Me.BTextEditPlastSkusobnyPretlak.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditPlastSkusobnyPretlak, "BTextEditPlastSkusobnyPretlak")
        Me.BTextEditPlastSkusobnyPretlak.MenuManager = Me.BarManagerEdit
        Me.BTextEditPlastSkusobnyPretlak.Name = "BTextEditPlastSkusobnyPretlak"
        Me.BTextEditPlastSkusobnyPretlak.NoUpAndDown = False
        Me.BTextEditPlastSkusobnyPretlak.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BTextEditPlastSkusobnyPretlak.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BTextEditPlastSkusobnyPretlak.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditPlastSkusobnyPretlak.Properties.Mask.EditMask = resources.GetString("BTextEditPlastSkusobnyPretlak.Properties.Mask.EditMask")
        Me.BTextEditPlastSkusobnyPretlak.Properties.Mask.MaskType = CType(resources.GetObject("BTextEditPlastSkusobnyPretlak.Properties.Mask.MaskType"), DevExpress.XtraEditors.Mask.MaskType)
        Me.BTextEditPlastSkusobnyPretlak.Properties.Mask.UseMaskAsDisplayFormat = CType(resources.GetObject("BTextEditPlastSkusobnyPretlak.Properties.Mask.UseMaskAsDisplayFormat"), Boolean)
        Me.BTextEditPlastSkusobnyPretlak.StyleController = Me.BLayoutControl1
        '
        'BTextPlastPracPretlak
        '
        Me.BTextPlastPracPretlak.EnterMoveNextControl = True
        Me.BTextPlastPracPretlak.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextPlastPracPretlak, "BTextPlastPracPretlak")
        Me.BTextPlastPracPretlak.MenuManager = Me.BarManagerEdit
        Me.BTextPlastPracPretlak.Name = "BTextPlastPracPretlak"
        Me.BTextPlastPracPretlak.NoUpAndDown = False
        Me.BTextPlastPracPretlak.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BTextPlastPracPretlak.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BTextPlastPracPretlak.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextPlastPracPretlak.Properties.Mask.EditMask = resources.GetString("BTextPlastPracPretlak.Properties.Mask.EditMask")
        Me.BTextPlastPracPretlak.Properties.Mask.MaskType = CType(resources.GetObject("BTextPlastPracPretlak.Properties.Mask.MaskType"), DevExpress.XtraEditors.Mask.MaskType)
        Me.BTextPlastPracPretlak.Properties.Mask.UseMaskAsDisplayFormat = CType(resources.GetObject("BTextPlastPracPretlak.Properties.Mask.UseMaskAsDisplayFormat"), Boolean)
        Me.BTextPlastPracPretlak.StyleController = Me.BLayoutControl1
        '
        'BTextEditPlastObjem
        '
        Me.BTextEditPlastObjem.EnterMoveNextControl = True
        Me.BTextEditPlastObjem.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditPlastObjem, "BTextEditPlastObjem")
        Me.BTextEditPlastObjem.MenuManager = Me.BarManagerEdit
        Me.BTextEditPlastObjem.Name = "BTextEditPlastObjem"
        Me.BTextEditPlastObjem.NoUpAndDown = False
        Me.BTextEditPlastObjem.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BTextEditPlastObjem.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BTextEditPlastObjem.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditPlastObjem.Properties.Mask.EditMask = resources.GetString("BTextEditPlastObjem.Properties.Mask.EditMask")
        Me.BTextEditPlastObjem.Properties.Mask.MaskType = CType(resources.GetObject("BTextEditPlastObjem.Properties.Mask.MaskType"), DevExpress.XtraEditors.Mask.MaskType)
        Me.BTextEditPlastObjem.Properties.Mask.UseMaskAsDisplayFormat = CType(resources.GetObject("BTextEditPlastObjem.Properties.Mask.UseMaskAsDisplayFormat"), Boolean)
        Me.BTextEditPlastObjem.StyleController = Me.BLayoutControl1
        '
        'BTextEditDruhPaliva
        '
        Me.BTextEditDruhPaliva.EnterMoveNextControl = True
        Me.BTextEditDruhPaliva.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditDruhPaliva, "BTextEditDruhPaliva")
        Me.BTextEditDruhPaliva.MenuManager = Me.BarManagerEdit
        Me.BTextEditDruhPaliva.Name = "BTextEditDruhPaliva"
        Me.BTextEditDruhPaliva.NoUpAndDown = False
        Me.BTextEditDruhPaliva.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BTextEditDruhPaliva.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BTextEditDruhPaliva.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditDruhPaliva.Properties.Mask.UseMaskAsDisplayFormat = CType(resources.GetObject("BTextEditDruhPaliva.Properties.Mask.UseMaskAsDisplayFormat"), Boolean)
        Me.BTextEditDruhPaliva.StyleController = Me.BLayoutControl1
        '
        'BTextEditVystupnaTeplota
        '
        Me.BTextEditVystupnaTeplota.EnterMoveNextControl = True
        Me.BTextEditVystupnaTeplota.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditVystupnaTeplota, "BTextEditVystupnaTeplota")
        Me.BTextEditVystupnaTeplota.MenuManager = Me.BarManagerEdit
        Me.BTextEditVystupnaTeplota.Name = "BTextEditVystupnaTeplota"
        Me.BTextEditVystupnaTeplota.NoUpAndDown = False
        Me.BTextEditVystupnaTeplota.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BTextEditVystupnaTeplota.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BTextEditVystupnaTeplota.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditVystupnaTeplota.Properties.Mask.EditMask = resources.GetString("BTextEditVystupnaTeplota.Properties.Mask.EditMask")
        Me.BTextEditVystupnaTeplota.Properties.Mask.MaskType = CType(resources.GetObject("BTextEditVystupnaTeplota.Properties.Mask.MaskType"), DevExpress.XtraEditors.Mask.MaskType)
        Me.BTextEditVystupnaTeplota.Properties.Mask.UseMaskAsDisplayFormat = CType(resources.GetObject("BTextEditVystupnaTeplota.Properties.Mask.UseMaskAsDisplayFormat"), Boolean)
        Me.BTextEditVystupnaTeplota.StyleController = Me.BLayoutControl1
        '
        'BTextEditTeplNaplVody
        '
        Me.BTextEditTeplNaplVody.EnterMoveNextControl = True
        Me.BTextEditTeplNaplVody.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditTeplNaplVody, "BTextEditTeplNaplVody")
        Me.BTextEditTeplNaplVody.MenuManager = Me.BarManagerEdit
        Me.BTextEditTeplNaplVody.Name = "BTextEditTeplNaplVody"
        Me.BTextEditTeplNaplVody.NoUpAndDown = False
        Me.BTextEditTeplNaplVody.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BTextEditTeplNaplVody.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BTextEditTeplNaplVody.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditTeplNaplVody.Properties.Mask.EditMask = resources.GetString("BTextEditTeplNaplVody.Properties.Mask.EditMask")
        Me.BTextEditTeplNaplVody.Properties.Mask.MaskType = CType(resources.GetObject("BTextEditTeplNaplVody.Properties.Mask.MaskType"), DevExpress.XtraEditors.Mask.MaskType)
        Me.BTextEditTeplNaplVody.Properties.Mask.UseMaskAsDisplayFormat = CType(resources.GetObject("BTextEditTeplNaplVody.Properties.Mask.UseMaskAsDisplayFormat"), Boolean)
        Me.BTextEditTeplNaplVody.StyleController = Me.BLayoutControl1
        '
        'BTextEditVyhrevnaPlocha
        '
        Me.BTextEditVyhrevnaPlocha.EnterMoveNextControl = True
        Me.BTextEditVyhrevnaPlocha.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditVyhrevnaPlocha, "BTextEditVyhrevnaPlocha")
        Me.BTextEditVyhrevnaPlocha.MenuManager = Me.BarManagerEdit
        Me.BTextEditVyhrevnaPlocha.Name = "BTextEditVyhrevnaPlocha"
        Me.BTextEditVyhrevnaPlocha.NoUpAndDown = False
        Me.BTextEditVyhrevnaPlocha.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BTextEditVyhrevnaPlocha.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BTextEditVyhrevnaPlocha.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditVyhrevnaPlocha.Properties.Mask.EditMask = resources.GetString("BTextEditVyhrevnaPlocha.Properties.Mask.EditMask")
        Me.BTextEditVyhrevnaPlocha.Properties.Mask.MaskType = CType(resources.GetObject("BTextEditVyhrevnaPlocha.Properties.Mask.MaskType"), DevExpress.XtraEditors.Mask.MaskType)
        Me.BTextEditVyhrevnaPlocha.Properties.Mask.UseMaskAsDisplayFormat = CType(resources.GetObject("BTextEditVyhrevnaPlocha.Properties.Mask.UseMaskAsDisplayFormat"), Boolean)
        Me.BTextEditVyhrevnaPlocha.StyleController = Me.BLayoutControl1
        '
        'BTextEditVykon
        '
        Me.BTextEditVykon.EnterMoveNextControl = True
        Me.BTextEditVykon.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditVykon, "BTextEditVykon")
        Me.BTextEditVykon.MenuManager = Me.BarManagerEdit
        Me.BTextEditVykon.Name = "BTextEditVykon"
        Me.BTextEditVykon.NoUpAndDown = False
        Me.BTextEditVykon.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BTextEditVykon.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BTextEditVykon.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditVykon.Properties.Mask.EditMask = resources.GetString("BTextEditVykon.Properties.Mask.EditMask")
        Me.BTextEditVykon.Properties.Mask.MaskType = CType(resources.GetObject("BTextEditVykon.Properties.Mask.MaskType"), DevExpress.XtraEditors.Mask.MaskType)
        Me.BTextEditVykon.Properties.Mask.UseMaskAsDisplayFormat = CType(resources.GetObject("BTextEditVykon.Properties.Mask.UseMaskAsDisplayFormat"), Boolean)
        Me.BTextEditVykon.StyleController = Me.BLayoutControl1
        '
        'UPanelGridObrazky
        '
        Me.UPanelGridObrazky.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.UPanelGridObrazky.DataSource = Nothing
        resources.ApplyResources(Me.UPanelGridObrazky, "UPanelGridObrazky")
        Me.UPanelGridObrazky.Name = "UPanelGridObrazky"
        Me.UPanelGridObrazky.NazovPracovnehoPrvku = Nothing
        Me.UPanelGridObrazky.NechcemNacitavatPohlady = False
        Me.UPanelGridObrazky.NechcemSpravuFiltrov = False
        Me.UPanelGridObrazky.NotSaveRestore = False
        Me.UPanelGridObrazky.oAplikaciaData = Nothing
        Me.UPanelGridObrazky.oAplikaciaWin = Nothing
        Me.UPanelGridObrazky.ParentForm1 = Me
        Me.UPanelGridObrazky.PivotForm = Nothing
        Me.UPanelGridObrazky.PovolDragDropNaPaneli = False
        Me.UPanelGridObrazky.RepositoryItemComboBoxVyber = Me.RepositoryItemComboBoxVyber
        Me.UPanelGridObrazky.RiadkovaEditacia = False
        Me.UPanelGridObrazky.RokVisible = False
        Me.UPanelGridObrazky.SchovavatTooBar = False
        Me.UPanelGridObrazky.SchovavatZalozku = False
        Me.UPanelGridObrazky.Uow = Nothing
        '
        'RepositoryItemComboBoxVyber
        '
        resources.ApplyResources(Me.RepositoryItemComboBoxVyber, "RepositoryItemComboBoxVyber")
        Me.RepositoryItemComboBoxVyber.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("RepositoryItemComboBoxVyber.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines)), New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("RepositoryItemComboBoxVyber.Buttons1"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.RepositoryItemComboBoxVyber.Items.AddRange(New Object() {resources.GetString("RepositoryItemComboBoxVyber.Items"), resources.GetString("RepositoryItemComboBoxVyber.Items1"), resources.GetString("RepositoryItemComboBoxVyber.Items2"), resources.GetString("RepositoryItemComboBoxVyber.Items3")})
        Me.RepositoryItemComboBoxVyber.Name = "RepositoryItemComboBoxVyber"
        '
        'RtFpanel1
        '
        resources.ApplyResources(Me.RtFpanel1, "RtFpanel1")
        Me.RtFpanel1.Name = "RtFpanel1"
        '
        'UPanelGridFilePrilohy
        '
        Me.UPanelGridFilePrilohy.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.UPanelGridFilePrilohy.DataSource = Nothing
        resources.ApplyResources(Me.UPanelGridFilePrilohy, "UPanelGridFilePrilohy")
        Me.UPanelGridFilePrilohy.Name = "UPanelGridFilePrilohy"
        Me.UPanelGridFilePrilohy.NazovPracovnehoPrvku = Nothing
        Me.UPanelGridFilePrilohy.NechcemNacitavatPohlady = False
        Me.UPanelGridFilePrilohy.NechcemSpravuFiltrov = False
        Me.UPanelGridFilePrilohy.NotSaveRestore = False
        Me.UPanelGridFilePrilohy.oAplikaciaData = Nothing
        Me.UPanelGridFilePrilohy.oAplikaciaWin = Nothing
        Me.UPanelGridFilePrilohy.ParentForm1 = Me
        Me.UPanelGridFilePrilohy.PivotForm = Nothing
        Me.UPanelGridFilePrilohy.PovolDragDropNaPaneli = False
        Me.UPanelGridFilePrilohy.RepositoryItemComboBoxVyber = Me.RepositoryItemComboBoxVyber
        Me.UPanelGridFilePrilohy.RiadkovaEditacia = False
        Me.UPanelGridFilePrilohy.RokVisible = False
        Me.UPanelGridFilePrilohy.SchovavatTooBar = False
        Me.UPanelGridFilePrilohy.SchovavatZalozku = False
        Me.UPanelGridFilePrilohy.Uow = Nothing
        '
        'BTextEditVyrobneCislo
        '
        Me.BTextEditVyrobneCislo.EnterMoveNextControl = True
        Me.BTextEditVyrobneCislo.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditVyrobneCislo, "BTextEditVyrobneCislo")
        Me.BTextEditVyrobneCislo.MenuManager = Me.BarManagerEdit
        Me.BTextEditVyrobneCislo.Name = "BTextEditVyrobneCislo"
        Me.BTextEditVyrobneCislo.NoUpAndDown = False
        Me.BTextEditVyrobneCislo.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BTextEditVyrobneCislo.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BTextEditVyrobneCislo.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditVyrobneCislo.StyleController = Me.BLayoutControl1
        '
        'BTextEditEvidCislo
        '
        Me.BTextEditEvidCislo.EnterMoveNextControl = True
        Me.BTextEditEvidCislo.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditEvidCislo, "BTextEditEvidCislo")
        Me.BTextEditEvidCislo.MenuManager = Me.BarManagerEdit
        Me.BTextEditEvidCislo.Name = "BTextEditEvidCislo"
        Me.BTextEditEvidCislo.NoUpAndDown = False
        Me.BTextEditEvidCislo.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BTextEditEvidCislo.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BTextEditEvidCislo.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditEvidCislo.StyleController = Me.BLayoutControl1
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
        Me.EmptySpaceItem1.AllowHotTrack = False
        resources.ApplyResources(Me.EmptySpaceItem1, "EmptySpaceItem1")
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(0, 156)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(922, 78)
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem4
        '
        Me.EmptySpaceItem4.AllowHotTrack = False
        resources.ApplyResources(Me.EmptySpaceItem4, "EmptySpaceItem4")
        Me.EmptySpaceItem4.Location = New System.Drawing.Point(0, 0)
        Me.EmptySpaceItem4.Name = "EmptySpaceItem4"
        Me.EmptySpaceItem4.Size = New System.Drawing.Size(922, 156)
        Me.EmptySpaceItem4.TextSize = New System.Drawing.Size(0, 0)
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
        Me.EmptySpaceItem5.AllowHotTrack = False
        resources.ApplyResources(Me.EmptySpaceItem5, "EmptySpaceItem5")
        Me.EmptySpaceItem5.Location = New System.Drawing.Point(0, 188)
        Me.EmptySpaceItem5.Name = "EmptySpaceItem5"
        Me.EmptySpaceItem5.Size = New System.Drawing.Size(972, 25)
        Me.EmptySpaceItem5.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem8
        '
        Me.EmptySpaceItem8.AllowHotTrack = False
        resources.ApplyResources(Me.EmptySpaceItem8, "EmptySpaceItem8")
        Me.EmptySpaceItem8.Location = New System.Drawing.Point(236, 0)
        Me.EmptySpaceItem8.Name = "EmptySpaceItem8"
        Me.EmptySpaceItem8.Size = New System.Drawing.Size(10, 188)
        Me.EmptySpaceItem8.TextSize = New System.Drawing.Size(0, 0)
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
        Me.LayoutControlItem22.TextToControlDistance = 5
        '
        'LayoutControlItem21
        '
        Me.LayoutControlItem21.Control = Me.BTextEditVykon
        resources.ApplyResources(Me.LayoutControlItem21, "LayoutControlItem21")
        Me.LayoutControlItem21.Location = New System.Drawing.Point(0, 32)
        Me.LayoutControlItem21.Name = "LayoutControlItem21"
        Me.LayoutControlItem21.Size = New System.Drawing.Size(218, 32)
        Me.LayoutControlItem21.TextSize = New System.Drawing.Size(131, 13)
        Me.LayoutControlItem21.TextToControlDistance = 5
        '
        'LayoutControlItem23
        '
        Me.LayoutControlItem23.Control = Me.BTextEditTeplNaplVody
        resources.ApplyResources(Me.LayoutControlItem23, "LayoutControlItem23")
        Me.LayoutControlItem23.Location = New System.Drawing.Point(0, 64)
        Me.LayoutControlItem23.Name = "LayoutControlItem23"
        Me.LayoutControlItem23.Size = New System.Drawing.Size(218, 32)
        Me.LayoutControlItem23.TextSize = New System.Drawing.Size(131, 13)
        Me.LayoutControlItem23.TextToControlDistance = 5
        '
        'LayoutControlItem24
        '
        Me.LayoutControlItem24.Control = Me.BTextEditVystupnaTeplota
        resources.ApplyResources(Me.LayoutControlItem24, "LayoutControlItem24")
        Me.LayoutControlItem24.Location = New System.Drawing.Point(0, 96)
        Me.LayoutControlItem24.Name = "LayoutControlItem24"
        Me.LayoutControlItem24.Size = New System.Drawing.Size(218, 32)
        Me.LayoutControlItem24.TextSize = New System.Drawing.Size(131, 13)
        Me.LayoutControlItem24.TextToControlDistance = 5
        '
        'LayoutControlItem25
        '
        Me.LayoutControlItem25.Control = Me.BTextEditDruhPaliva
        resources.ApplyResources(Me.LayoutControlItem25, "LayoutControlItem25")
        Me.LayoutControlItem25.Location = New System.Drawing.Point(0, 128)
        Me.LayoutControlItem25.Name = "LayoutControlItem25"
        Me.LayoutControlItem25.Size = New System.Drawing.Size(218, 32)
        Me.LayoutControlItem25.TextSize = New System.Drawing.Size(131, 13)
        Me.LayoutControlItem25.TextToControlDistance = 5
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
        Me.LayoutControlItem26.TextToControlDistance = 5
        '
        'LayoutControlItem27
        '
        Me.LayoutControlItem27.Control = Me.BTextPlastPracPretlak
        resources.ApplyResources(Me.LayoutControlItem27, "LayoutControlItem27")
        Me.LayoutControlItem27.Location = New System.Drawing.Point(0, 32)
        Me.LayoutControlItem27.Name = "LayoutControlItem27"
        Me.LayoutControlItem27.Size = New System.Drawing.Size(218, 32)
        Me.LayoutControlItem27.TextSize = New System.Drawing.Size(131, 13)
        Me.LayoutControlItem27.TextToControlDistance = 5
        '
        'LayoutControlItem28
        '
        Me.LayoutControlItem28.Control = Me.BTextEditPlastSkusobnyPretlak
        resources.ApplyResources(Me.LayoutControlItem28, "LayoutControlItem28")
        Me.LayoutControlItem28.Location = New System.Drawing.Point(0, 64)
        Me.LayoutControlItem28.Name = "LayoutControlItem28"
        Me.LayoutControlItem28.Size = New System.Drawing.Size(218, 32)
        Me.LayoutControlItem28.TextSize = New System.Drawing.Size(131, 13)
        Me.LayoutControlItem28.TextToControlDistance = 5
        '
        'LayoutControlItem29
        '
        Me.LayoutControlItem29.Control = Me.BTextEditPlastPracTeplota
        resources.ApplyResources(Me.LayoutControlItem29, "LayoutControlItem29")
        Me.LayoutControlItem29.Location = New System.Drawing.Point(0, 96)
        Me.LayoutControlItem29.Name = "LayoutControlItem29"
        Me.LayoutControlItem29.Size = New System.Drawing.Size(218, 32)
        Me.LayoutControlItem29.TextSize = New System.Drawing.Size(131, 13)
        Me.LayoutControlItem29.TextToControlDistance = 5
        '
        'LayoutControlItem30
        '
        Me.LayoutControlItem30.Control = Me.BTextEditPlastVystroj
        resources.ApplyResources(Me.LayoutControlItem30, "LayoutControlItem30")
        Me.LayoutControlItem30.Location = New System.Drawing.Point(0, 128)
        Me.LayoutControlItem30.Name = "LayoutControlItem30"
        Me.LayoutControlItem30.Size = New System.Drawing.Size(218, 32)
        Me.LayoutControlItem30.TextSize = New System.Drawing.Size(131, 13)
        Me.LayoutControlItem30.TextToControlDistance = 5
        '
        'EmptySpaceItem6
        '
        Me.EmptySpaceItem6.AllowHotTrack = False
        resources.ApplyResources(Me.EmptySpaceItem6, "EmptySpaceItem6")
        Me.EmptySpaceItem6.Location = New System.Drawing.Point(0, 0)
        Me.EmptySpaceItem6.Name = "EmptySpaceItem6"
        Me.EmptySpaceItem6.Size = New System.Drawing.Size(12, 188)
        Me.EmptySpaceItem6.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem7
        '
        Me.EmptySpaceItem7.AllowHotTrack = False
        resources.ApplyResources(Me.EmptySpaceItem7, "EmptySpaceItem7")
        Me.EmptySpaceItem7.Location = New System.Drawing.Point(470, 0)
        Me.EmptySpaceItem7.Name = "EmptySpaceItem7"
        Me.EmptySpaceItem7.Size = New System.Drawing.Size(10, 188)
        Me.EmptySpaceItem7.TextSize = New System.Drawing.Size(0, 0)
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
        Me.LayoutControlItem6.TextToControlDistance = 5
        '
        'LayoutControlItem17
        '
        Me.LayoutControlItem17.Control = Me.BTextPotSysNajvPracTeplota
        resources.ApplyResources(Me.LayoutControlItem17, "LayoutControlItem17")
        Me.LayoutControlItem17.Location = New System.Drawing.Point(0, 32)
        Me.LayoutControlItem17.Name = "LayoutControlItem17"
        Me.LayoutControlItem17.Size = New System.Drawing.Size(218, 32)
        Me.LayoutControlItem17.TextSize = New System.Drawing.Size(131, 13)
        Me.LayoutControlItem17.TextToControlDistance = 5
        '
        'LayoutControlItem18
        '
        Me.LayoutControlItem18.Control = Me.BTextPotSysSkusPretlak
        resources.ApplyResources(Me.LayoutControlItem18, "LayoutControlItem18")
        Me.LayoutControlItem18.Location = New System.Drawing.Point(0, 64)
        Me.LayoutControlItem18.Name = "LayoutControlItem18"
        Me.LayoutControlItem18.Size = New System.Drawing.Size(218, 32)
        Me.LayoutControlItem18.TextSize = New System.Drawing.Size(131, 13)
        Me.LayoutControlItem18.TextToControlDistance = 5
        '
        'LayoutControlItem19
        '
        Me.LayoutControlItem19.Control = Me.BTextPotSysVypocPretlak
        resources.ApplyResources(Me.LayoutControlItem19, "LayoutControlItem19")
        Me.LayoutControlItem19.Location = New System.Drawing.Point(0, 96)
        Me.LayoutControlItem19.Name = "LayoutControlItem19"
        Me.LayoutControlItem19.Size = New System.Drawing.Size(218, 32)
        Me.LayoutControlItem19.TextSize = New System.Drawing.Size(131, 13)
        Me.LayoutControlItem19.TextToControlDistance = 5
        '
        'LayoutControlItem20
        '
        Me.LayoutControlItem20.Control = Me.BTextPotSysMenovitaSvetlost
        resources.ApplyResources(Me.LayoutControlItem20, "LayoutControlItem20")
        Me.LayoutControlItem20.Location = New System.Drawing.Point(0, 128)
        Me.LayoutControlItem20.Name = "LayoutControlItem20"
        Me.LayoutControlItem20.Size = New System.Drawing.Size(218, 32)
        Me.LayoutControlItem20.TextSize = New System.Drawing.Size(131, 13)
        Me.LayoutControlItem20.TextToControlDistance = 5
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
        Me.EmptySpaceItem12.AllowHotTrack = False
        resources.ApplyResources(Me.EmptySpaceItem12, "EmptySpaceItem12")
        Me.EmptySpaceItem12.Location = New System.Drawing.Point(0, 64)
        Me.EmptySpaceItem12.Name = "EmptySpaceItem12"
        Me.EmptySpaceItem12.Size = New System.Drawing.Size(262, 64)
        Me.EmptySpaceItem12.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem31
        '
        Me.LayoutControlItem31.Control = Me.BTextPotSysVykonCerpadla
        resources.ApplyResources(Me.LayoutControlItem31, "LayoutControlItem31")
        Me.LayoutControlItem31.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem31.Name = "LayoutControlItem31"
        Me.LayoutControlItem31.Size = New System.Drawing.Size(262, 32)
        Me.LayoutControlItem31.TextSize = New System.Drawing.Size(131, 13)
        Me.LayoutControlItem31.TextToControlDistance = 5
        '
        'LayoutControlItem33
        '
        Me.LayoutControlItem33.Control = Me.BTextPotSysDlzkaPotrubia
        resources.ApplyResources(Me.LayoutControlItem33, "LayoutControlItem33")
        Me.LayoutControlItem33.Location = New System.Drawing.Point(0, 32)
        Me.LayoutControlItem33.Name = "LayoutControlItem33"
        Me.LayoutControlItem33.Size = New System.Drawing.Size(262, 32)
        Me.LayoutControlItem33.TextSize = New System.Drawing.Size(131, 13)
        Me.LayoutControlItem33.TextToControlDistance = 5
        '
        'LayoutControlItem32
        '
        Me.LayoutControlItem32.Control = Me.BTextPotSysPracovnaLatka
        resources.ApplyResources(Me.LayoutControlItem32, "LayoutControlItem32")
        Me.LayoutControlItem32.Location = New System.Drawing.Point(0, 128)
        Me.LayoutControlItem32.Name = "LayoutControlItem32"
        Me.LayoutControlItem32.Size = New System.Drawing.Size(262, 32)
        Me.LayoutControlItem32.TextSize = New System.Drawing.Size(131, 13)
        Me.LayoutControlItem32.TextToControlDistance = 5
        '
        'LayoutControlGroup11
        '
        resources.ApplyResources(Me.LayoutControlGroup11, "LayoutControlGroup11")
        Me.LayoutControlGroup11.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem8})
        Me.LayoutControlGroup11.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup11.Name = "LayoutControlGroup11"
        Me.LayoutControlGroup11.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup11.Size = New System.Drawing.Size(974, 229)
        '
        'LayoutControlItem8
        '
        Me.LayoutControlItem8.Control = Me.RtFpanel2
        resources.ApplyResources(Me.LayoutControlItem8, "LayoutControlItem8")
        Me.LayoutControlItem8.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem8.Name = "LayoutControlItem8"
        Me.LayoutControlItem8.Size = New System.Drawing.Size(966, 204)
        Me.LayoutControlItem8.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem8.TextToControlDistance = 0
        Me.LayoutControlItem8.TextVisible = False
        '
        'LayoutControlGroup1
        '
        resources.ApplyResources(Me.LayoutControlGroup1, "LayoutControlGroup1")
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.TabbedControlGroup2, Me.SimpleSeparator1, Me.GroupHlavny, Me.GroupPodrobnosti})
        Me.LayoutControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(840, 469)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'TabbedControlGroup2
        '
        resources.ApplyResources(Me.TabbedControlGroup2, "TabbedControlGroup2")
        Me.TabbedControlGroup2.Location = New System.Drawing.Point(0, 298)
        Me.TabbedControlGroup2.Name = "TabbedControlGroup2"
        Me.TabbedControlGroup2.SelectedTabPage = Me.LayoutControlGroup9
        Me.TabbedControlGroup2.SelectedTabPageIndex = 5
        Me.TabbedControlGroup2.Size = New System.Drawing.Size(840, 171)
        Me.TabbedControlGroup2.TabPages.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlGroup7, Me.LayoutControlGroup16, Me.LayoutControlGroup4, Me.LayoutControlGroup10, Me.LayoutControlGroup8, Me.LayoutControlGroup9, Me.LayoutControlGroup14, Me.LayoutControlGroup15})
        '
        'LayoutControlGroup9
        '
        Me.LayoutControlGroup9.CaptionImage = My.Resources.Resources.Schedule
        resources.ApplyResources(Me.LayoutControlGroup9, "LayoutControlGroup9")
        Me.LayoutControlGroup9.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem43})
        Me.LayoutControlGroup9.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup9.Name = "LayoutControlGroup9"
        Me.LayoutControlGroup9.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup9.Size = New System.Drawing.Size(832, 138)
        '
        'LayoutControlItem43
        '
        Me.LayoutControlItem43.Control = Me.UPanelGridDefiniciaPrehliadok
        resources.ApplyResources(Me.LayoutControlItem43, "LayoutControlItem43")
        Me.LayoutControlItem43.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem43.Name = "LayoutControlItem43"
        Me.LayoutControlItem43.Size = New System.Drawing.Size(832, 138)
        Me.LayoutControlItem43.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem43.TextToControlDistance = 0
        Me.LayoutControlItem43.TextVisible = False
        '
        'LayoutControlGroup7
        '
        Me.LayoutControlGroup7.CaptionImage = My.Resources.Resources.calendar_execute
        resources.ApplyResources(Me.LayoutControlGroup7, "LayoutControlGroup7")
        Me.LayoutControlGroup7.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem3})
        Me.LayoutControlGroup7.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup7.Name = "LayoutControlGroup7"
        Me.LayoutControlGroup7.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup7.Size = New System.Drawing.Size(832, 138)
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.UPanelGridPrehliadky1
        resources.ApplyResources(Me.LayoutControlItem3, "LayoutControlItem3")
        Me.LayoutControlItem3.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(832, 138)
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem3.TextToControlDistance = 0
        Me.LayoutControlItem3.TextVisible = False
        '
        'LayoutControlGroup16
        '
        Me.LayoutControlGroup16.CaptionImage = My.Resources.Resources.Poruchy
        resources.ApplyResources(Me.LayoutControlGroup16, "LayoutControlGroup16")
        Me.LayoutControlGroup16.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem2})
        Me.LayoutControlGroup16.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup16.Name = "LayoutControlGroup16"
        Me.LayoutControlGroup16.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup16.Size = New System.Drawing.Size(832, 138)
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.UPanelGridPorucha
        resources.ApplyResources(Me.LayoutControlItem2, "LayoutControlItem2")
        Me.LayoutControlItem2.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(832, 138)
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem2.TextToControlDistance = 0
        Me.LayoutControlItem2.TextVisible = False
        '
        'LayoutControlGroup4
        '
        Me.LayoutControlGroup4.CaptionImage = CType(resources.GetObject("LayoutControlGroup4.CaptionImage"), System.Drawing.Image)
        resources.ApplyResources(Me.LayoutControlGroup4, "LayoutControlGroup4")
        Me.LayoutControlGroup4.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem36})
        Me.LayoutControlGroup4.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup4.Name = "LayoutControlGroup4"
        Me.LayoutControlGroup4.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup4.Size = New System.Drawing.Size(832, 138)
        '
        'LayoutControlItem36
        '
        Me.LayoutControlItem36.Control = Me.UPanelGridFilePrilohy
        resources.ApplyResources(Me.LayoutControlItem36, "LayoutControlItem36")
        Me.LayoutControlItem36.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem36.Name = "LayoutControlItem36"
        Me.LayoutControlItem36.Size = New System.Drawing.Size(832, 138)
        Me.LayoutControlItem36.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem36.TextToControlDistance = 0
        Me.LayoutControlItem36.TextVisible = False
        '
        'LayoutControlGroup10
        '
        Me.LayoutControlGroup10.CaptionImage = My.Resources.Resources.picture
        resources.ApplyResources(Me.LayoutControlGroup10, "LayoutControlGroup10")
        Me.LayoutControlGroup10.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem16})
        Me.LayoutControlGroup10.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup10.Name = "LayoutControlGroup10"
        Me.LayoutControlGroup10.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup10.Size = New System.Drawing.Size(832, 138)
        '
        'LayoutControlItem16
        '
        Me.LayoutControlItem16.Control = Me.UPanelGridObrazky
        resources.ApplyResources(Me.LayoutControlItem16, "LayoutControlItem16")
        Me.LayoutControlItem16.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem16.Name = "LayoutControlItem16"
        Me.LayoutControlItem16.Size = New System.Drawing.Size(832, 138)
        Me.LayoutControlItem16.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem16.TextToControlDistance = 0
        Me.LayoutControlItem16.TextVisible = False
        '
        'LayoutControlGroup8
        '
        Me.LayoutControlGroup8.CaptionImage = CType(resources.GetObject("LayoutControlGroup8.CaptionImage"), System.Drawing.Image)
        resources.ApplyResources(Me.LayoutControlGroup8, "LayoutControlGroup8")
        Me.LayoutControlGroup8.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem40})
        Me.LayoutControlGroup8.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup8.Name = "LayoutControlGroup8"
        Me.LayoutControlGroup8.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup8.Size = New System.Drawing.Size(832, 138)
        '
        'LayoutControlItem40
        '
        Me.LayoutControlItem40.Control = Me.RtFpanel1
        resources.ApplyResources(Me.LayoutControlItem40, "LayoutControlItem40")
        Me.LayoutControlItem40.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem40.Name = "LayoutControlItem40"
        Me.LayoutControlItem40.Size = New System.Drawing.Size(832, 138)
        Me.LayoutControlItem40.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem40.TextToControlDistance = 0
        Me.LayoutControlItem40.TextVisible = False
        '
        'LayoutControlGroup14
        '
        Me.LayoutControlGroup14.CaptionImage = My.Resources.Resources.VTZ_PolozkyZariadenia
        resources.ApplyResources(Me.LayoutControlGroup14, "LayoutControlGroup14")
        Me.LayoutControlGroup14.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem9})
        Me.LayoutControlGroup14.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup14.Name = "LayoutControlGroup14"
        Me.LayoutControlGroup14.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup14.Size = New System.Drawing.Size(832, 138)
        '
        'LayoutControlItem9
        '
        Me.LayoutControlItem9.Control = Me.UPanelGridPolozkyZariadenia1
        resources.ApplyResources(Me.LayoutControlItem9, "LayoutControlItem9")
        Me.LayoutControlItem9.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem9.Name = "LayoutControlItem9"
        Me.LayoutControlItem9.Size = New System.Drawing.Size(832, 138)
        Me.LayoutControlItem9.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem9.TextToControlDistance = 0
        Me.LayoutControlItem9.TextVisible = False
        '
        'LayoutControlGroup15
        '
        Me.LayoutControlGroup15.CaptionImage = CType(resources.GetObject("LayoutControlGroup15.CaptionImage"), System.Drawing.Image)
        resources.ApplyResources(Me.LayoutControlGroup15, "LayoutControlGroup15")
        Me.LayoutControlGroup15.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem37})
        Me.LayoutControlGroup15.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup15.Name = "LayoutControlGroup15"
        Me.LayoutControlGroup15.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup15.Size = New System.Drawing.Size(832, 138)
        '
        'LayoutControlItem37
        '
        Me.LayoutControlItem37.Control = Me.UPanelGridZoznamDokumetnacie1
        resources.ApplyResources(Me.LayoutControlItem37, "LayoutControlItem37")
        Me.LayoutControlItem37.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem37.Name = "LayoutControlItem37"
        Me.LayoutControlItem37.Size = New System.Drawing.Size(832, 138)
        Me.LayoutControlItem37.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem37.TextToControlDistance = 0
        Me.LayoutControlItem37.TextVisible = False
        '
        'SimpleSeparator1
        '
        Me.SimpleSeparator1.AllowHotTrack = False
        resources.ApplyResources(Me.SimpleSeparator1, "SimpleSeparator1")
        Me.SimpleSeparator1.Location = New System.Drawing.Point(0, 296)
        Me.SimpleSeparator1.Name = "SimpleSeparator1"
        Me.SimpleSeparator1.Size = New System.Drawing.Size(840, 2)
        '
        'GroupHlavny
        '
        Me.GroupHlavny.AppearanceGroup.Font = CType(resources.GetObject("GroupHlavny.AppearanceGroup.Font"), System.Drawing.Font)
        Me.GroupHlavny.AppearanceGroup.Options.UseFont = True
        Me.GroupHlavny.CaptionImage = CType(resources.GetObject("GroupHlavny.CaptionImage"), System.Drawing.Image)
        resources.ApplyResources(Me.GroupHlavny, "GroupHlavny")
        Me.GroupHlavny.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem7, Me.LayoutControlItemPrevadzka, Me.LayoutControlItem13, Me.LayoutControlItem4, Me.LayoutControlItem5, Me.LayoutControlItem1, Me.LayoutControlItem11, Me.LayoutControlItem39, Me.LayoutControlItem41, Me.EmptySpaceItem10, Me.LayoutControlItem45})
        Me.GroupHlavny.Location = New System.Drawing.Point(0, 0)
        Me.GroupHlavny.Name = "GroupHlavny"
        Me.GroupHlavny.OptionsItemText.TextToControlDistance = 5
        Me.GroupHlavny.Size = New System.Drawing.Size(840, 181)
        '
        'LayoutControlItem7
        '
        Me.LayoutControlItem7.Control = Me.BGridLookUpEditXnoOrganizacia
        resources.ApplyResources(Me.LayoutControlItem7, "LayoutControlItem7")
        Me.LayoutControlItem7.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem7.Name = "LayoutControlItem7"
        Me.LayoutControlItem7.Size = New System.Drawing.Size(375, 30)
        Me.LayoutControlItem7.TextSize = New System.Drawing.Size(97, 13)
        Me.LayoutControlItem7.TextToControlDistance = 5
        '
        'LayoutControlItemPrevadzka
        '
        Me.LayoutControlItemPrevadzka.Control = Me.BGridLookUpEditXnoPrevadzka
        resources.ApplyResources(Me.LayoutControlItemPrevadzka, "LayoutControlItemPrevadzka")
        Me.LayoutControlItemPrevadzka.Location = New System.Drawing.Point(375, 0)
        Me.LayoutControlItemPrevadzka.Name = "LayoutControlItemPrevadzka"
        Me.LayoutControlItemPrevadzka.Size = New System.Drawing.Size(459, 30)
        Me.LayoutControlItemPrevadzka.TextSize = New System.Drawing.Size(97, 13)
        Me.LayoutControlItemPrevadzka.TextToControlDistance = 5
        '
        'LayoutControlItem13
        '
        Me.LayoutControlItem13.Control = Me.BLookUpEditXnoDruhZariadenia
        resources.ApplyResources(Me.LayoutControlItem13, "LayoutControlItem13")
        Me.LayoutControlItem13.Location = New System.Drawing.Point(0, 30)
        Me.LayoutControlItem13.Name = "LayoutControlItem13"
        Me.LayoutControlItem13.Size = New System.Drawing.Size(375, 30)
        Me.LayoutControlItem13.TextSize = New System.Drawing.Size(97, 13)
        Me.LayoutControlItem13.TextToControlDistance = 5
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.BLookUpEditXnoUmiestnenie
        resources.ApplyResources(Me.LayoutControlItem4, "LayoutControlItem4")
        Me.LayoutControlItem4.Location = New System.Drawing.Point(0, 60)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(375, 30)
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(97, 13)
        Me.LayoutControlItem4.TextToControlDistance = 5
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.Control = Me.BTextEditVyrobneCislo
        resources.ApplyResources(Me.LayoutControlItem5, "LayoutControlItem5")
        Me.LayoutControlItem5.Location = New System.Drawing.Point(375, 30)
        Me.LayoutControlItem5.Name = "LayoutControlItem5"
        Me.LayoutControlItem5.Size = New System.Drawing.Size(222, 30)
        Me.LayoutControlItem5.TextSize = New System.Drawing.Size(97, 13)
        Me.LayoutControlItem5.TextToControlDistance = 5
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.BTextEditEvidCislo
        resources.ApplyResources(Me.LayoutControlItem1, "LayoutControlItem1")
        Me.LayoutControlItem1.Location = New System.Drawing.Point(597, 30)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(237, 30)
        Me.LayoutControlItem1.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(72, 13)
        Me.LayoutControlItem1.TextToControlDistance = 5
        '
        'LayoutControlItem11
        '
        Me.LayoutControlItem11.Control = Me.BTextUmiestnenie2
        resources.ApplyResources(Me.LayoutControlItem11, "LayoutControlItem11")
        Me.LayoutControlItem11.Location = New System.Drawing.Point(375, 60)
        Me.LayoutControlItem11.Name = "LayoutControlItem11"
        Me.LayoutControlItem11.Size = New System.Drawing.Size(459, 30)
        Me.LayoutControlItem11.TextSize = New System.Drawing.Size(97, 13)
        Me.LayoutControlItem11.TextToControlDistance = 5
        '
        'LayoutControlItem39
        '
        Me.LayoutControlItem39.Control = Me.BLookUpEditXnoSkupinaDruh
        resources.ApplyResources(Me.LayoutControlItem39, "LayoutControlItem39")
        Me.LayoutControlItem39.Location = New System.Drawing.Point(0, 90)
        Me.LayoutControlItem39.Name = "LayoutControlItem39"
        Me.LayoutControlItem39.Size = New System.Drawing.Size(375, 30)
        Me.LayoutControlItem39.TextSize = New System.Drawing.Size(97, 13)
        Me.LayoutControlItem39.TextToControlDistance = 5
        '
        'LayoutControlItem41
        '
        Me.LayoutControlItem41.Control = Me.BSimpleButtonDefiniciaPrehliadok
        resources.ApplyResources(Me.LayoutControlItem41, "LayoutControlItem41")
        Me.LayoutControlItem41.Location = New System.Drawing.Point(597, 90)
        Me.LayoutControlItem41.Name = "LayoutControlItem41"
        Me.LayoutControlItem41.Size = New System.Drawing.Size(237, 60)
        Me.LayoutControlItem41.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem41.TextToControlDistance = 0
        Me.LayoutControlItem41.TextVisible = False
        '
        'EmptySpaceItem10
        '
        Me.EmptySpaceItem10.AllowHotTrack = False
        resources.ApplyResources(Me.EmptySpaceItem10, "EmptySpaceItem10")
        Me.EmptySpaceItem10.Location = New System.Drawing.Point(375, 90)
        Me.EmptySpaceItem10.Name = "EmptySpaceItem10"
        Me.EmptySpaceItem10.Size = New System.Drawing.Size(222, 60)
        Me.EmptySpaceItem10.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem45
        '
        Me.LayoutControlItem45.Control = Me.BLookUpEditXnoDruhMerania
        resources.ApplyResources(Me.LayoutControlItem45, "LayoutControlItem45")
        Me.LayoutControlItem45.Location = New System.Drawing.Point(0, 120)
        Me.LayoutControlItem45.Name = "LayoutControlItem45"
        Me.LayoutControlItem45.Size = New System.Drawing.Size(375, 30)
        Me.LayoutControlItem45.TextSize = New System.Drawing.Size(97, 13)
        Me.LayoutControlItem45.TextToControlDistance = 5
        '
        'GroupPodrobnosti
        '
        Me.GroupPodrobnosti.AppearanceGroup.Font = CType(resources.GetObject("GroupPodrobnosti.AppearanceGroup.Font"), System.Drawing.Font)
        Me.GroupPodrobnosti.AppearanceGroup.Options.UseFont = True
        resources.ApplyResources(Me.GroupPodrobnosti, "GroupPodrobnosti")
        Me.GroupPodrobnosti.ExpandButtonVisible = True
        Me.GroupPodrobnosti.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem35, Me.LayoutControlItemZodpovedny, Me.LayoutControlItem10, Me.LayoutControlItem12, Me.LayoutControlItem14, Me.EmptySpaceItem9, Me.LayoutControlItem15, Me.LayoutControlItem34, Me.LayoutControlItem46})
        Me.GroupPodrobnosti.Location = New System.Drawing.Point(0, 181)
        Me.GroupPodrobnosti.Name = "GroupPodrobnosti"
        Me.GroupPodrobnosti.OptionsItemText.TextToControlDistance = 5
        Me.GroupPodrobnosti.Size = New System.Drawing.Size(840, 115)
        '
        'LayoutControlItem35
        '
        Me.LayoutControlItem35.Control = Me.BTextPoznamkaZariadenia
        resources.ApplyResources(Me.LayoutControlItem35, "LayoutControlItem35")
        Me.LayoutControlItem35.Location = New System.Drawing.Point(303, 30)
        Me.LayoutControlItem35.Name = "LayoutControlItem35"
        Me.LayoutControlItem35.Size = New System.Drawing.Size(531, 30)
        Me.LayoutControlItem35.TextSize = New System.Drawing.Size(97, 13)
        Me.LayoutControlItem35.TextToControlDistance = 5
        '
        'LayoutControlItemZodpovedny
        '
        Me.LayoutControlItemZodpovedny.Control = Me.BLookUpEditXnoZodpovedny
        resources.ApplyResources(Me.LayoutControlItemZodpovedny, "LayoutControlItemZodpovedny")
        Me.LayoutControlItemZodpovedny.Location = New System.Drawing.Point(0, 30)
        Me.LayoutControlItemZodpovedny.Name = "LayoutControlItemZodpovedny"
        Me.LayoutControlItemZodpovedny.Size = New System.Drawing.Size(303, 30)
        Me.LayoutControlItemZodpovedny.TextSize = New System.Drawing.Size(97, 13)
        Me.LayoutControlItemZodpovedny.TextToControlDistance = 5
        '
        'LayoutControlItem10
        '
        Me.LayoutControlItem10.Control = Me.BLookUpEditXnoStav
        resources.ApplyResources(Me.LayoutControlItem10, "LayoutControlItem10")
        Me.LayoutControlItem10.Location = New System.Drawing.Point(0, 60)
        Me.LayoutControlItem10.Name = "LayoutControlItem10"
        Me.LayoutControlItem10.Size = New System.Drawing.Size(303, 30)
        Me.LayoutControlItem10.TextSize = New System.Drawing.Size(97, 13)
        Me.LayoutControlItem10.TextToControlDistance = 5
        '
        'LayoutControlItem12
        '
        Me.LayoutControlItem12.Control = Me.BTextEditPopisStavu
        resources.ApplyResources(Me.LayoutControlItem12, "LayoutControlItem12")
        Me.LayoutControlItem12.Location = New System.Drawing.Point(303, 60)
        Me.LayoutControlItem12.Name = "LayoutControlItem12"
        Me.LayoutControlItem12.Size = New System.Drawing.Size(322, 30)
        Me.LayoutControlItem12.TextSize = New System.Drawing.Size(97, 13)
        Me.LayoutControlItem12.TextToControlDistance = 5
        '
        'LayoutControlItem14
        '
        Me.LayoutControlItem14.Control = Me.BCheckEditVyhovujePrevadzke
        resources.ApplyResources(Me.LayoutControlItem14, "LayoutControlItem14")
        Me.LayoutControlItem14.Location = New System.Drawing.Point(625, 60)
        Me.LayoutControlItem14.Name = "LayoutControlItem14"
        Me.LayoutControlItem14.Size = New System.Drawing.Size(209, 30)
        Me.LayoutControlItem14.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem14.TextToControlDistance = 0
        Me.LayoutControlItem14.TextVisible = False
        '
        'EmptySpaceItem9
        '
        Me.EmptySpaceItem9.AllowHotTrack = False
        resources.ApplyResources(Me.EmptySpaceItem9, "EmptySpaceItem9")
        Me.EmptySpaceItem9.Location = New System.Drawing.Point(787, 0)
        Me.EmptySpaceItem9.Name = "EmptySpaceItem9"
        Me.EmptySpaceItem9.Size = New System.Drawing.Size(47, 30)
        Me.EmptySpaceItem9.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem15
        '
        Me.LayoutControlItem15.Control = Me.BDateEditDatumZaradenia
        resources.ApplyResources(Me.LayoutControlItem15, "LayoutControlItem15")
        Me.LayoutControlItem15.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem15.Name = "LayoutControlItem15"
        Me.LayoutControlItem15.Size = New System.Drawing.Size(303, 30)
        Me.LayoutControlItem15.TextSize = New System.Drawing.Size(97, 13)
        Me.LayoutControlItem15.TextToControlDistance = 5
        '
        'LayoutControlItem34
        '
        Me.LayoutControlItem34.Control = Me.BDateEditDatumVyroby
        resources.ApplyResources(Me.LayoutControlItem34, "LayoutControlItem34")
        Me.LayoutControlItem34.Location = New System.Drawing.Point(303, 0)
        Me.LayoutControlItem34.Name = "LayoutControlItem34"
        Me.LayoutControlItem34.Size = New System.Drawing.Size(322, 30)
        Me.LayoutControlItem34.TextSize = New System.Drawing.Size(97, 13)
        Me.LayoutControlItem34.TextToControlDistance = 5
        '
        'LayoutControlItem46
        '
        Me.LayoutControlItem46.Control = Me.BTextEditPoradoveCislo
        resources.ApplyResources(Me.LayoutControlItem46, "LayoutControlItem46")
        Me.LayoutControlItem46.Location = New System.Drawing.Point(625, 0)
        Me.LayoutControlItem46.Name = "LayoutControlItem46"
        Me.LayoutControlItem46.Size = New System.Drawing.Size(162, 30)
        Me.LayoutControlItem46.TextSize = New System.Drawing.Size(97, 13)
        Me.LayoutControlItem46.TextToControlDistance = 5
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
        'LayoutControlItem38
        '
        Me.LayoutControlItem38.Control = Me.BLookUpEditXnoSkupinaDruh
        resources.ApplyResources(Me.LayoutControlItem38, "LayoutControlItem38")
        Me.LayoutControlItem38.Location = New System.Drawing.Point(0, 92)
        Me.LayoutControlItem38.Name = "LayoutControlItem34"
        Me.LayoutControlItem38.Size = New System.Drawing.Size(438, 32)
        Me.LayoutControlItem38.TextSize = New System.Drawing.Size(116, 13)
        Me.LayoutControlItem38.TextToControlDistance = 5
        '
        'LayoutControlItem44
        '
        Me.LayoutControlItem44.Control = Me.BLookUpEditXnoDruhMerania
        resources.ApplyResources(Me.LayoutControlItem44, "LayoutControlItem44")
        Me.LayoutControlItem44.Location = New System.Drawing.Point(0, 122)
        Me.LayoutControlItem44.Name = "LayoutControlItem13"
        Me.LayoutControlItem44.Size = New System.Drawing.Size(440, 30)
        Me.LayoutControlItem44.TextSize = New System.Drawing.Size(106, 13)
        Me.LayoutControlItem44.TextToControlDistance = 5
        '
        'EditPHP
        '
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Name = "EditPHP"
        Me.Controls.SetChildIndex(Me.UcStyriEditTlacitka1, 0)
        Me.Controls.SetChildIndex(Me.BLayoutControl1, 0)
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.BTextEditPoradoveCislo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditXnoDruhMerania.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditXnoSkupinaDruh.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditDatumVyroby.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditDatumVyroby.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditDatumZaradenia.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditDatumZaradenia.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditVyhovujePrevadzke.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditPopisStavu.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditXnoStav.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditXnoUmiestnenie.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditXnoZodpovedny.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BGridLookUpEditXnoPrevadzka.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditXnoDruhZariadenia.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BGridLookUpEditXnoOrganizacia.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BGridLookUpEditXno1View, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextPoznamkaZariadenia.Properties, System.ComponentModel.ISupportInitialize).EndInit()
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
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TabbedControlGroup2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem43, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup16, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem36, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem16, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem40, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem37, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleSeparator1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupHlavny, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemPrevadzka, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem39, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem41, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem45, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupPodrobnosti, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem35, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemZodpovedny, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem34, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem46, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TabbedControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem38, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem44, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
End Namespace
