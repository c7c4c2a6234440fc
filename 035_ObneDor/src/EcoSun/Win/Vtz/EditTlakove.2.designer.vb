Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Vtz
Partial Class EditTlakove
    Inherits ObneDor.EcoSun.Win.Vtz.EditZariadenieBase

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EditTlakove))
        Dim LookUpEditFunkcie1 As ObneDor.Fw.Win.LookUpEditFunkcie = New ObneDor.Fw.Win.LookUpEditFunkcie()
        Me.RepositoryItemComboBoxVyber = New DevExpress.XtraEditors.Repository.RepositoryItemComboBox()
        Me.RepositoryItemComboBox2 = New DevExpress.XtraEditors.Repository.RepositoryItemComboBox()
        Me.TabbedControlGroup1 = New DevExpress.XtraLayout.TabbedControlGroup()
        Me.SimpleLabelItem1 = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.SimpleLabelItem2 = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.EmptySpaceItem2 = New bEmptySpaceItem()
        Me.SimpleLabelItem3 = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.EmptySpaceItem3 = New bEmptySpaceItem()
        Me.BLayoutControl1 = New bLayoutControl()
        Me.BCalcEditSkusobnyTlak = New bCalcEdit()
        Me.BCalcEditPlastPracPretlak = New bCalcEdit()
        Me.BCalcEditVykon = New bCalcEdit()
        Me.BLookUpEditXnoDruhMerania = New bLookUpEditXno()
        Me.UPanelGridPorucha = New uPanelGridPorucha()
        Me.UPanelGridZoznamDokumetnacie1 = New uPanelGridZoznamDokumentacie()
        Me.UPanelGridPolozkyZariadenia1 = New uPanelGridPolozkyZariadenia()
        Me.UPanelGridPrehliadky = New uPanelGridPrehliadky()
        Me.UPanelGridDefiniciaPrehliadok = New uPanelGridPrehliadky()
        Me.BSimpleButtonDefiniciaPrehliadok = New bSimpleButton()
        Me.BDateEditDatumZaradenia = New bDateEdit()
        Me.BTextEditUmiestnenieText = New bTextEdit()
        Me.BCheckEditVyhovujePrevadzke = New bCheckEdit()
        Me.BTextEditPopisStavu = New bTextEdit()
        Me.BLookUpEditXnoStav = New bLookUpEditXno()
        Me.BLookUpEditXnoZodpovedny = New bLookUpEditXno()
        Me.BGridLookUpEditXnoPrevadzka = New bGridLookUpEditXno()
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.BLookUpEditXnoSkupinaDruh = New bLookUpEditXno()
        Me.BLookUpEditXnoDruhZariadenia = New bLookUpEditXno()
        Me.BLookUpEditXnoUmiestnenie = New bLookUpEditXno()
        Me.BLookUpEditXnoZariadenieElektricke = New bLookUpEditXno()
        Me.BGridLookUpEditXnoOrganizacia = New bGridLookUpEditXno()
        Me.BGridLookUpEditXno1View = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.BTextPotSysDlzkaPotrubia = New bTextEdit()
        Me.BTextPotSysPracovnaLatka = New bTextEdit()
        Me.BTextPotSysVykonCerpadla = New bTextEdit()
        Me.BTextPotSysMenovitaSvetlost = New bTextEdit()
        Me.BTextPotSysVypocPretlak = New bTextEdit()
        Me.BTextPotSysSkusPretlak = New bTextEdit()
        Me.BTextPotSysNajvPracTeplota = New bTextEdit()
        Me.BTextPoSysNajPracPretlak = New bTextEdit()
        Me.RtFpanelBezpecPrislusenstvo = New RTFpanel()
        Me.UPanelGridObrazky = New uPanelGridFile()
        Me.RtFpanelPoznamky = New RTFpanel()
        Me.BTextEditBezpecSucinitel = New bTextEdit()
        Me.UPanelGridFilePrilohy = New uPanelGridFile()
        Me.BTextEditPopis = New bTextEdit()
        Me.BTextEditPlastVystroj = New bTextEdit()
        Me.BTextEditPlastPracTeplota = New bTextEdit()
        Me.BTextEditPlastObjem = New bTextEdit()
        Me.BTextEditDruhPaliva = New bTextEdit()
        Me.BTextEditVystupnaTeplota = New bTextEdit()
        Me.BTextEditTeplNaplVody = New bTextEdit()
        Me.BTextEditVyhrevnaPlocha = New bTextEdit()
        Me.BTextEditVyrobca = New bTextEdit()
        Me.BTextEditRokVyroby = New bTextEdit()
        Me.BTextEditVyrobneCislo = New bTextEdit()
        Me.BTextEditTypoveOznacenie = New bTextEdit()
        Me.BTextEditNazov = New bTextEdit()
        Me.BTextEditEvidCislo = New bTextEditEAN()
        Me.BTextEditOsvedcenie = New bTextEdit()
        Me.LayoutControlGroup2 = New bLayoutControlGroup()
        Me.EmptySpaceItem1 = New bEmptySpaceItem()
        Me.EmptySpaceItem4 = New bEmptySpaceItem()
        Me.LayoutControlGroup1 = New bLayoutControlGroup()
        Me.TabbedControlGroup2 = New DevExpress.XtraLayout.TabbedControlGroup()
        Me.LayoutControlGroup3 = New bLayoutControlGroup()
        Me.EmptySpaceItem5 = New bEmptySpaceItem()
        Me.EmptySpaceItem8 = New bEmptySpaceItem()
        Me.LayoutControlGroup5 = New bLayoutControlGroup()
        Me.LayoutControlItem22 = New bLayoutControlItem()
        Me.LayoutControlItem23 = New bLayoutControlItem()
        Me.LayoutControlItem24 = New bLayoutControlItem()
        Me.LayoutControlItem25 = New bLayoutControlItem()
        Me.LayoutControlItem50 = New bLayoutControlItem()
        Me.LayoutControlGroup6 = New bLayoutControlGroup()
        Me.LayoutControlItem26 = New bLayoutControlItem()
        Me.LayoutControlItem29 = New bLayoutControlItem()
        Me.LayoutControlItem30 = New bLayoutControlItem()
        Me.LayoutControlItemNajvPracTlak = New bLayoutControlItem()
        Me.LayoutControlItemSkusobnyTlak = New bLayoutControlItem()
        Me.EmptySpaceItem6 = New bEmptySpaceItem()
        Me.EmptySpaceItem7 = New bEmptySpaceItem()
        Me.LayoutControlGroup12 = New bLayoutControlGroup()
        Me.LayoutControlItem6 = New bLayoutControlItem()
        Me.LayoutControlItem17 = New bLayoutControlItem()
        Me.LayoutControlItem18 = New bLayoutControlItem()
        Me.LayoutControlItem19 = New bLayoutControlItem()
        Me.LayoutControlItem20 = New bLayoutControlItem()
        Me.LayoutControlItem33 = New bLayoutControlItem()
        Me.LayoutControlItem31 = New bLayoutControlItem()
        Me.LayoutControlItem32 = New bLayoutControlItem()
        Me.EmptySpaceItem12 = New bEmptySpaceItem()
        Me.LayoutControlGroup11 = New bLayoutControlGroup()
        Me.LayoutControlItem8 = New bLayoutControlItem()
        Me.LayoutControlGroup7 = New bLayoutControlGroup()
        Me.LayoutControlItem47 = New bLayoutControlItem()
        Me.LayoutControlGroup14 = New bLayoutControlGroup()
        Me.LayoutControlItem12 = New bLayoutControlItem()
        Me.LayoutControlGroup4 = New bLayoutControlGroup()
        Me.LayoutControlItem36 = New bLayoutControlItem()
        Me.LayoutControlGroup10 = New bLayoutControlGroup()
        Me.LayoutControlItem16 = New bLayoutControlItem()
        Me.LayoutControlGroup8 = New bLayoutControlGroup()
        Me.LayoutControlItem40 = New bLayoutControlItem()
        Me.LayoutControlGroup9 = New bLayoutControlGroup()
        Me.LayoutControlItem3 = New bLayoutControlItem()
        Me.LayoutControlGroup13 = New bLayoutControlGroup()
        Me.LayoutControlItem48 = New bLayoutControlItem()
        Me.LayoutControlGroupTechnickaDokumentacia = New bLayoutControlGroup()
        Me.LayoutControlItem13 = New bLayoutControlItem()
        Me.GroupHlavny = New bLayoutControlGroup()
        Me.LayoutControlItem4 = New bLayoutControlItem()
        Me.LayoutControlItemPrevadzka = New bLayoutControlItem()
        Me.LayoutControlItem2 = New bLayoutControlItem()
        Me.LayoutControlItem35 = New bLayoutControlItem()
        Me.LayoutControlItem5 = New bLayoutControlItem()
        Me.LayoutControlItem1 = New bLayoutControlItem()
        Me.LayoutControlItem15 = New bLayoutControlItem()
        Me.LayoutControlItem44 = New bLayoutControlItem()
        Me.EmptySpaceItem10 = New bEmptySpaceItem()
        Me.LayoutControlItemDefiniciaPrehliadok = New bLayoutControlItem()
        Me.LayoutControlItem43 = New bLayoutControlItem()
        Me.GroupPodrobnosti = New bLayoutControlGroup()
        Me.LayoutControlItem38 = New bLayoutControlItem()
        Me.LayoutControlItem9 = New bLayoutControlItem()
        Me.LayoutControlItem11 = New bLayoutControlItem()
        Me.LayoutControlItem10 = New bLayoutControlItem()
        Me.LayoutControlItem42 = New bLayoutControlItem()
        Me.LayoutControlItem7 = New bLayoutControlItem()
        Me.LayoutControlItem37 = New bLayoutControlItem()
        Me.LayoutControlItemZodpovedny = New bLayoutControlItem()
        Me.LayoutControlItem39 = New bLayoutControlItem()
        Me.LayoutControlItem41 = New bLayoutControlItem()
        Me.LayoutControlItem45 = New bLayoutControlItem()
        Me.LayoutControlItem46 = New bLayoutControlItem()
        Me.EmptySpaceItem9 = New bEmptySpaceItem()
        Me.LayoutControlItem14 = New bLayoutControlItem()
        Me.LayoutControlItem34 = New bLayoutControlItem()
        Me.LayoutControlGroupObsluha = New bLayoutControlGroup()
        Me.UPanelGridObsluhaVTZ = New uPanelGridObsluhaVTZ()
        Me.LayoutControlItem21 = New bLayoutControlItem()
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemComboBoxVyber, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemComboBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TabbedControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.BCalcEditSkusobnyTlak.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditPlastPracPretlak.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditVykon.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditXnoDruhMerania.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditDatumZaradenia.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditDatumZaradenia.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditUmiestnenieText.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditVyhovujePrevadzke.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditPopisStavu.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditXnoStav.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditXnoZodpovedny.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BGridLookUpEditXnoPrevadzka.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditXnoSkupinaDruh.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditXnoDruhZariadenia.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditXnoUmiestnenie.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditXnoZariadenieElektricke.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BGridLookUpEditXnoOrganizacia.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BGridLookUpEditXno1View, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextPotSysDlzkaPotrubia.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextPotSysPracovnaLatka.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextPotSysVykonCerpadla.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextPotSysMenovitaSvetlost.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextPotSysVypocPretlak.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextPotSysSkusPretlak.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextPotSysNajvPracTeplota.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextPoSysNajPracPretlak.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditBezpecSucinitel.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditPopis.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditPlastVystroj.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditPlastPracTeplota.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditPlastObjem.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditDruhPaliva.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditVystupnaTeplota.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditTeplNaplVody.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditVyhrevnaPlocha.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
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
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem22, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem23, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem24, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem25, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem50, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem26, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem29, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem30, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemNajvPracTlak, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemSkusobnyTlak, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem17, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem18, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem19, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem20, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem33, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem31, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem32, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem47, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem36, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem16, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem40, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem48, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroupTechnickaDokumentacia, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupHlavny, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemPrevadzka, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem35, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem44, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemDefiniciaPrehliadok, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem43, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupPodrobnosti, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem38, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem42, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem37, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemZodpovedny, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem39, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem41, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem45, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem46, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem34, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroupObsluha, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem21, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.RepositoryItemComboBoxVyber.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("RepositoryItemComboBoxVyber.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.RepositoryItemComboBoxVyber.Items.AddRange(New Object() {resources.GetString("RepositoryItemComboBoxVyber.Items"), resources.GetString("RepositoryItemComboBoxVyber.Items1")})
        Me.RepositoryItemComboBoxVyber.Name = "RepositoryItemComboBoxVyber"
        '
        'RepositoryItemComboBox2
        '
        resources.ApplyResources(Me.RepositoryItemComboBox2, "RepositoryItemComboBox2")
        Me.RepositoryItemComboBox2.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("RepositoryItemComboBox2.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.RepositoryItemComboBox2.Items.AddRange(New Object() {resources.GetString("RepositoryItemComboBox2.Items"), resources.GetString("RepositoryItemComboBox2.Items1")})
        Me.RepositoryItemComboBox2.Name = "RepositoryItemComboBox2"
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
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditSkusobnyTlak)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditPlastPracPretlak)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditVykon)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditXnoDruhMerania)
        Me.BLayoutControl1.Controls.Add(Me.UPanelGridPorucha)
        Me.BLayoutControl1.Controls.Add(Me.UPanelGridZoznamDokumetnacie1)
        Me.BLayoutControl1.Controls.Add(Me.UPanelGridPolozkyZariadenia1)
        Me.BLayoutControl1.Controls.Add(Me.UPanelGridPrehliadky)
        Me.BLayoutControl1.Controls.Add(Me.UPanelGridDefiniciaPrehliadok)
        Me.BLayoutControl1.Controls.Add(Me.BSimpleButtonDefiniciaPrehliadok)
        Me.BLayoutControl1.Controls.Add(Me.BDateEditDatumZaradenia)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditUmiestnenieText)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditVyhovujePrevadzke)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditPopisStavu)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditXnoStav)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditXnoZodpovedny)
        Me.BLayoutControl1.Controls.Add(Me.BGridLookUpEditXnoPrevadzka)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditXnoSkupinaDruh)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditXnoDruhZariadenia)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditXnoUmiestnenie)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditXnoZariadenieElektricke)
        Me.BLayoutControl1.Controls.Add(Me.BGridLookUpEditXnoOrganizacia)
        Me.BLayoutControl1.Controls.Add(Me.BTextPotSysDlzkaPotrubia)
        Me.BLayoutControl1.Controls.Add(Me.BTextPotSysPracovnaLatka)
        Me.BLayoutControl1.Controls.Add(Me.BTextPotSysVykonCerpadla)
        Me.BLayoutControl1.Controls.Add(Me.BTextPotSysMenovitaSvetlost)
        Me.BLayoutControl1.Controls.Add(Me.BTextPotSysVypocPretlak)
        Me.BLayoutControl1.Controls.Add(Me.BTextPotSysSkusPretlak)
        Me.BLayoutControl1.Controls.Add(Me.BTextPotSysNajvPracTeplota)
        Me.BLayoutControl1.Controls.Add(Me.BTextPoSysNajPracPretlak)
        Me.BLayoutControl1.Controls.Add(Me.RtFpanelBezpecPrislusenstvo)
        Me.BLayoutControl1.Controls.Add(Me.UPanelGridObrazky)
        Me.BLayoutControl1.Controls.Add(Me.RtFpanelPoznamky)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditBezpecSucinitel)
        Me.BLayoutControl1.Controls.Add(Me.UPanelGridFilePrilohy)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditPopis)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditPlastVystroj)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditPlastPracTeplota)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditPlastObjem)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditDruhPaliva)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditVystupnaTeplota)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditTeplNaplVody)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditVyhrevnaPlocha)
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
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.OptionsView.UseSkinIndents = False
        Me.BLayoutControl1.Root = Me.LayoutControlGroup1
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
        'BCalcEditPlastPracPretlak
        '
        Me.BCalcEditPlastPracPretlak.EnterIndex = 0
        Me.BCalcEditPlastPracPretlak.EnterStop = False
        Me.BCalcEditPlastPracPretlak.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditPlastPracPretlak, "BCalcEditPlastPracPretlak")
        Me.BCalcEditPlastPracPretlak.MenuManager = Me.BarManagerEdit
        Me.BCalcEditPlastPracPretlak.Name = "BCalcEditPlastPracPretlak"
        Me.BCalcEditPlastPracPretlak.NemenitDisabledColor = False
        Me.BCalcEditPlastPracPretlak.NezobrazovatKalkulacku = True
        Me.BCalcEditPlastPracPretlak.NezobrazovatNulu = False
        Me.BCalcEditPlastPracPretlak.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditPlastPracPretlak.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCalcEditPlastPracPretlak.StyleController = Me.BLayoutControl1
        Me.BCalcEditPlastPracPretlak.ZobrazovatNulyZaDesCiarkou = False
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
        '
        'InitializeComponentPart2()
        '
        Call Me.InitializeComponentPart2()
        '
        'InitializeComponentPart3()
        '
        Call Me.InitializeComponentPart3()
        '
        'InitializeComponentPart4()
        '
        Call Me.InitializeComponentPart4()
    End Sub

End Class
End Namespace
