Namespace EcoSun.Win.Melvavel

Partial Class EditMelvavelPrihlaseny
    Inherits ObneDor.Fw.Win._frmEditDetail

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EditMelvavelPrihlaseny))
        Me.barDockControlTop = New DevExpress.XtraBars.BarDockControl()
        Me.RepositoryItemComboBoxVyber = New DevExpress.XtraEditors.Repository.RepositoryItemComboBox()
        Me.BLayoutControl2 = New ObneDor.Fw.Win.bLayoutControl()
        Me.UPanelInfoArchiv1 = New ObneDor.EcoSun.Win.Melvavel.uPanelInfoArchiv()
        Me.UPanelGridFileSelneRix1 = New ObneDor.SelneRix.Win.uPanelGridFileSelneRix()
        Me.BLookUpEditXpcPovodnaCirkZbor = New ObneDor.Fw.Win.bLookUpEditXpc()
        Me.BEnumGridLookUpEditStav = New ObneDor.Fw.Win.bImageComboBoxEdit()
        Me.BDateEditDatumPrihlasenia = New ObneDor.Fw.Win.bDateEdit()
        Me.BSearchLookUpEditMestoKrstu = New ObneDor.Fw.Win.bSearchLookUpEditXno()
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.BDateEditDatumKrstu = New ObneDor.Fw.Win.bDateEdit()
        Me.BDateEditDatumKonfirmacie = New ObneDor.Fw.Win.bDateEdit()
        Me.BTextEditCeleMelvavelMeno = New ObneDor.Fw.Win.bTextEdit()
        Me.BLookUpEditHospodarskeStredisko = New ObneDor.Fw.Win.bLookUpEditXpc()
        Me.BSimpleButton2 = New ObneDor.Fw.Win.bSimpleButton()
        Me.BSimpleButton1 = New ObneDor.Fw.Win.bSimpleButton()
        Me.BSimpleButtonVyctSpisu = New ObneDor.Fw.Win.bSimpleButton()
        Me.BTextEditEvidCisloOs = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEditMiestoNarodenia = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEditDatumNarodenia = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEditDieta = New ObneDor.Fw.Win.bTextEdit()
        Me.UPnaleInfoAdresaOsobyPrechod = New ObneDor.EcoSun.Win.Melvavel.uPanelInfoAdresa()
        Me.UPnaleInfoAdresaOsobyTrvala = New ObneDor.EcoSun.Win.Melvavel.uPanelInfoAdresa()
        Me.UPnaleInfoDieta = New ObneDor.EcoSun.Win.Melvavel.uPanelInfoOsoba()
        Me.BSearchLookUpEditMiestoKonfirm = New ObneDor.Fw.Win.bSearchLookUpEditXno()
        Me.GridView9 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.BSearchLookUpEditZapisal = New ObneDor.Fw.Win.bSearchLookUpEditXno()
        Me.GridView8 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.BDateEditDatumzapisu = New ObneDor.Fw.Win.bDateEdit()
        Me.BTextEditRok = New ObneDor.Fw.Win.bTextEdit()
        Me.BSearchLookUpEditKnaz = New ObneDor.Fw.Win.bSearchLookUpEditXno()
        Me.GridView7 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.BTextEditIDCislo = New ObneDor.Fw.Win.bTextEdit()
        Me.BLookUpEditXpcCirkZbor = New ObneDor.Fw.Win.bLookUpEditXpc()
        Me.RtFpanelPoznamka = New ObneDor.Fw.Win.RTFpanel()
        Me.LayoutControlItem11 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem1 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlGroup2 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.TabbedControlGroup1 = New DevExpress.XtraLayout.TabbedControlGroup()
        Me.LayoutControlGroup5 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem18 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlGroup4 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem23 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.SplitterItem1 = New DevExpress.XtraLayout.SplitterItem()
        Me.TabbedControlGroup2 = New DevExpress.XtraLayout.TabbedControlGroup()
        Me.LayoutControlGroup15 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem45 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem3 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutControlItem8 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem4 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutControlItem13 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem16 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem20 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem1 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutControlItem12 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem21 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem14 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem19 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem15 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem2 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem17 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem6 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlGroup3 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.TabbedControlGroup3 = New DevExpress.XtraLayout.TabbedControlGroup()
        Me.LayoutControlGroup8 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem7 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlGroup9 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem3 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlGroup10 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem4 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem6 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutControlItem22 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem32 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem33 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem34 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem5 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem25 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem9 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem27 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem24 = New DevExpress.XtraLayout.LayoutControlItem()
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemComboBoxVyber, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl2.SuspendLayout()
        CType(Me.BLookUpEditXpcPovodnaCirkZbor.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEnumGridLookUpEditStav.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditDatumPrihlasenia.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditDatumPrihlasenia.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BSearchLookUpEditMestoKrstu.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditDatumKrstu.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditDatumKrstu.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditDatumKonfirmacie.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditDatumKonfirmacie.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditCeleMelvavelMeno.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditHospodarskeStredisko.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditEvidCisloOs.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditMiestoNarodenia.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditDatumNarodenia.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditDieta.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BSearchLookUpEditMiestoKonfirm.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BSearchLookUpEditZapisal.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditDatumzapisu.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditDatumzapisu.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditRok.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BSearchLookUpEditKnaz.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditIDCislo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditXpcCirkZbor.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TabbedControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem18, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem23, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SplitterItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TabbedControlGroup2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem45, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem16, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem20, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem21, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem19, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem17, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TabbedControlGroup3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem22, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem32, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem33, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem34, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem25, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem27, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem24, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'UcStyriEditTlacitka1
        '
        resources.ApplyResources(Me.UcStyriEditTlacitka1, "UcStyriEditTlacitka1")
        '
        'BarHlavny
        '
        Me.BarHlavny.OptionsBar.AllowQuickCustomization = False
        Me.BarHlavny.OptionsBar.DisableCustomization = True
        Me.BarHlavny.OptionsBar.DrawDragBorder = False
        Me.BarHlavny.OptionsBar.UseWholeRow = True
        '
        'barDockControlTop
        '
        Me.barDockControlTop.CausesValidation = False
        resources.ApplyResources(Me.barDockControlTop, "barDockControlTop")
        '
        'RepositoryItemComboBoxVyber
        '
        resources.ApplyResources(Me.RepositoryItemComboBoxVyber, "RepositoryItemComboBoxVyber")
        Me.RepositoryItemComboBoxVyber.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("RepositoryItemComboBoxVyber.Buttons"), Integer))})
        Me.RepositoryItemComboBoxVyber.Items.AddRange(New Object() {resources.GetString("RepositoryItemComboBoxVyber.Items"), resources.GetString("RepositoryItemComboBoxVyber.Items1"), resources.GetString("RepositoryItemComboBoxVyber.Items2"), resources.GetString("RepositoryItemComboBoxVyber.Items3")})
        Me.RepositoryItemComboBoxVyber.Name = "RepositoryItemComboBoxVyber"
        '
        'BLayoutControl2
        '
        Me.BLayoutControl2.Controls.Add(Me.UPanelInfoArchiv1)
        Me.BLayoutControl2.Controls.Add(Me.UPanelGridFileSelneRix1)
        Me.BLayoutControl2.Controls.Add(Me.BLookUpEditXpcPovodnaCirkZbor)
        Me.BLayoutControl2.Controls.Add(Me.BEnumGridLookUpEditStav)
        Me.BLayoutControl2.Controls.Add(Me.BDateEditDatumPrihlasenia)
        Me.BLayoutControl2.Controls.Add(Me.BSearchLookUpEditMestoKrstu)
        Me.BLayoutControl2.Controls.Add(Me.BDateEditDatumKrstu)
        Me.BLayoutControl2.Controls.Add(Me.BDateEditDatumKonfirmacie)
        Me.BLayoutControl2.Controls.Add(Me.BTextEditCeleMelvavelMeno)
        Me.BLayoutControl2.Controls.Add(Me.BLookUpEditHospodarskeStredisko)
        Me.BLayoutControl2.Controls.Add(Me.BSimpleButton2)
        Me.BLayoutControl2.Controls.Add(Me.BSimpleButton1)
        Me.BLayoutControl2.Controls.Add(Me.BSimpleButtonVyctSpisu)
        Me.BLayoutControl2.Controls.Add(Me.BTextEditEvidCisloOs)
        Me.BLayoutControl2.Controls.Add(Me.BTextEditMiestoNarodenia)
        Me.BLayoutControl2.Controls.Add(Me.BTextEditDatumNarodenia)
        Me.BLayoutControl2.Controls.Add(Me.BTextEditDieta)
        Me.BLayoutControl2.Controls.Add(Me.UPnaleInfoAdresaOsobyPrechod)
        Me.BLayoutControl2.Controls.Add(Me.UPnaleInfoAdresaOsobyTrvala)
        Me.BLayoutControl2.Controls.Add(Me.UPnaleInfoDieta)
        Me.BLayoutControl2.Controls.Add(Me.BSearchLookUpEditMiestoKonfirm)
        Me.BLayoutControl2.Controls.Add(Me.BSearchLookUpEditZapisal)
        Me.BLayoutControl2.Controls.Add(Me.BDateEditDatumzapisu)
        Me.BLayoutControl2.Controls.Add(Me.BTextEditRok)
        Me.BLayoutControl2.Controls.Add(Me.BSearchLookUpEditKnaz)
        Me.BLayoutControl2.Controls.Add(Me.BTextEditIDCislo)
        Me.BLayoutControl2.Controls.Add(Me.BLookUpEditXpcCirkZbor)
        Me.BLayoutControl2.Controls.Add(Me.RtFpanelPoznamka)
        resources.ApplyResources(Me.BLayoutControl2, "BLayoutControl2")
        Me.BLayoutControl2.HiddenItems.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem11, Me.LayoutControlItem1})
        Me.BLayoutControl2.Name = "BLayoutControl2"
        Me.BLayoutControl2.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(1056, 244, 250, 350)
        Me.BLayoutControl2.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl2.OptionsView.UseSkinIndents = False
        Me.BLayoutControl2.Root = Me.LayoutControlGroup2
        '
        'UPanelInfoArchiv1
        '
        resources.ApplyResources(Me.UPanelInfoArchiv1, "UPanelInfoArchiv1")
        Me.UPanelInfoArchiv1.Name = "UPanelInfoArchiv1"
        '
        'UPanelGridFileSelneRix1
        '
        Me.UPanelGridFileSelneRix1.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.UPanelGridFileSelneRix1.DataSource = Nothing
        Me.UPanelGridFileSelneRix1.DC_Postfix = ""
        Me.UPanelGridFileSelneRix1.filteringUIContext = Nothing
        Me.UPanelGridFileSelneRix1.FormatColumnsDict = Nothing
        Me.UPanelGridFileSelneRix1.GridID = Nothing
        Me.UPanelGridFileSelneRix1.IsLinqDatasource = False
        Me.UPanelGridFileSelneRix1.LinqIFSource = Nothing
        resources.ApplyResources(Me.UPanelGridFileSelneRix1, "UPanelGridFileSelneRix1")
        Me.UPanelGridFileSelneRix1.MaSumary = False
        Me.UPanelGridFileSelneRix1.Name = "UPanelGridFileSelneRix1"
        Me.UPanelGridFileSelneRix1.NazovPracovnehoPrvku = Nothing
        Me.UPanelGridFileSelneRix1.NechcemNacitavatPohlady = False
        Me.UPanelGridFileSelneRix1.NechcemSpravuFiltrov = False
        Me.UPanelGridFileSelneRix1.NotSaveRestore = False
        Me.UPanelGridFileSelneRix1.oAplikaciaData = Nothing
        Me.UPanelGridFileSelneRix1.oAplikaciaWin = Nothing
        Me.UPanelGridFileSelneRix1.ParentForm1 = Me
        Me.UPanelGridFileSelneRix1.PivotForm = Nothing
        Me.UPanelGridFileSelneRix1.PovolDragDropNaPaneli = False
        Me.UPanelGridFileSelneRix1.PriamaTlac = False
        Me.UPanelGridFileSelneRix1.RepositoryItemComboBoxVyber = Me.RepositoryItemComboBoxVyber
        Me.UPanelGridFileSelneRix1.RiadkovaEditacia = False
        Me.UPanelGridFileSelneRix1.RokVisible = False
        Me.UPanelGridFileSelneRix1.SchovavatTooBar = False
        Me.UPanelGridFileSelneRix1.SchovavatZalozku = False
        Me.UPanelGridFileSelneRix1.Uow = Nothing
        '
        'BLookUpEditXpcPovodnaCirkZbor
        '
        Me.BLookUpEditXpcPovodnaCirkZbor.EditValueObject = Nothing
        Me.BLookUpEditXpcPovodnaCirkZbor.EnterMoveNextControl = True
        Me.BLookUpEditXpcPovodnaCirkZbor.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpEditXpcPovodnaCirkZbor, "BLookUpEditXpcPovodnaCirkZbor")
        Me.BLookUpEditXpcPovodnaCirkZbor.MenuManager = Me.BarManagerEdit
        Me.BLookUpEditXpcPovodnaCirkZbor.Name = "BLookUpEditXpcPovodnaCirkZbor"
        Me.BLookUpEditXpcPovodnaCirkZbor.NoCriteriaAutoHodnota = False
        Me.BLookUpEditXpcPovodnaCirkZbor.NoUpAndDown = True
        Me.BLookUpEditXpcPovodnaCirkZbor.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpEditXpcPovodnaCirkZbor.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BLookUpEditXpcPovodnaCirkZbor.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BLookUpEditXpcPovodnaCirkZbor.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpEditXpcPovodnaCirkZbor.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditXpcPovodnaCirkZbor.Properties.Buttons"), Integer))})
        Me.BLookUpEditXpcPovodnaCirkZbor.Properties.NullText = resources.GetString("BLookUpEditXpcPovodnaCirkZbor.Properties.NullText")
        Me.BLookUpEditXpcPovodnaCirkZbor.StyleController = Me.BLayoutControl2
        Me.BLookUpEditXpcPovodnaCirkZbor.VypniTriBodkyTlacitka = False
        '
        'BEnumGridLookUpEditStav
        '
        resources.ApplyResources(Me.BEnumGridLookUpEditStav, "BEnumGridLookUpEditStav")
        Me.BEnumGridLookUpEditStav.EnterMoveNextControl = True
        Me.BEnumGridLookUpEditStav.HodnotaAutomatickyPamatat = False
        Me.BEnumGridLookUpEditStav.MenuManager = Me.BarManagerEdit
        Me.BEnumGridLookUpEditStav.Name = "BEnumGridLookUpEditStav"
        Me.BEnumGridLookUpEditStav.NoUpAndDown = True
        Me.BEnumGridLookUpEditStav.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BEnumGridLookUpEditStav.Properties.Buttons"), Integer))})
        Me.BEnumGridLookUpEditStav.Properties.NullText = resources.GetString("BEnumGridLookUpEditStav.Properties.NullText")
        Me.BEnumGridLookUpEditStav.StyleController = Me.BLayoutControl2
        '
        'BDateEditDatumPrihlasenia
        '
        resources.ApplyResources(Me.BDateEditDatumPrihlasenia, "BDateEditDatumPrihlasenia")
        Me.BDateEditDatumPrihlasenia.EnterMoveNextControl = True
        Me.BDateEditDatumPrihlasenia.HodnotaAutomatickyPamatat = False
        Me.BDateEditDatumPrihlasenia.MenuManager = Me.BarManagerEdit
        Me.BDateEditDatumPrihlasenia.Name = "BDateEditDatumPrihlasenia"
        Me.BDateEditDatumPrihlasenia.NoUpAndDown = True
        Me.BDateEditDatumPrihlasenia.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BDateEditDatumPrihlasenia.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDateEditDatumPrihlasenia.Properties.Buttons"), Integer))})
        Me.BDateEditDatumPrihlasenia.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.BDateEditDatumPrihlasenia.Properties.DisplayFormat.FormatString = "ddd dd.MM.yyyy"
        Me.BDateEditDatumPrihlasenia.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.BDateEditDatumPrihlasenia.Properties.Mask.EditMask = resources.GetString("BDateEditDatumPrihlasenia.Properties.Mask.EditMask")
        Me.BDateEditDatumPrihlasenia.Properties.Mask.MaskType = CType(resources.GetObject("BDateEditDatumPrihlasenia.Properties.Mask.MaskType"), DevExpress.XtraEditors.Mask.MaskType)
        Me.BDateEditDatumPrihlasenia.Properties.NullDate = New Date(CType(0, Long))
        Me.BDateEditDatumPrihlasenia.Properties.ShowWeekNumbers = True
        Me.BDateEditDatumPrihlasenia.StyleController = Me.BLayoutControl2
        '
        'BSearchLookUpEditMestoKrstu
        '
        Me.BSearchLookUpEditMestoKrstu.CriteriaIgnorovat = False
        Me.BSearchLookUpEditMestoKrstu.DetailMember = Nothing
        Me.BSearchLookUpEditMestoKrstu.EditValueObject = Nothing
        Me.BSearchLookUpEditMestoKrstu.EnterMoveNextControl = True
        Me.BSearchLookUpEditMestoKrstu.Funkcie = Nothing
        Me.BSearchLookUpEditMestoKrstu.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BSearchLookUpEditMestoKrstu, "BSearchLookUpEditMestoKrstu")
        Me.BSearchLookUpEditMestoKrstu.MenuManager = Me.BarManagerEdit
        Me.BSearchLookUpEditMestoKrstu.Name = "BSearchLookUpEditMestoKrstu"
        Me.BSearchLookUpEditMestoKrstu.NoUpAndDown = True
        Me.BSearchLookUpEditMestoKrstu.ParentObject = Nothing
        Me.BSearchLookUpEditMestoKrstu.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BSearchLookUpEditMestoKrstu.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BSearchLookUpEditMestoKrstu.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BSearchLookUpEditMestoKrstu.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BSearchLookUpEditMestoKrstu.Properties.BestFitMode = DevExpress.XtraEditors.Controls.BestFitMode.BestFitResizePopup
        Me.BSearchLookUpEditMestoKrstu.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BSearchLookUpEditMestoKrstu.Properties.Buttons"), Integer))})
        Me.BSearchLookUpEditMestoKrstu.Properties.NullText = resources.GetString("BSearchLookUpEditMestoKrstu.Properties.NullText")
        Me.BSearchLookUpEditMestoKrstu.Properties.View = Me.GridView1
        Me.BSearchLookUpEditMestoKrstu.StyleController = Me.BLayoutControl2
        Me.BSearchLookUpEditMestoKrstu.VypniEditTlacitka = False
        Me.BSearchLookUpEditMestoKrstu.VypniTriBodkyTlacitka = False
        Me.BSearchLookUpEditMestoKrstu.ZapniPictureButtons = False
        '
        'GridView1
        '
        Me.GridView1.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.GridView1.Name = "GridView1"
        Me.GridView1.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridView1.OptionsView.ShowGroupPanel = False
        '
        'BDateEditDatumKrstu
        '
        resources.ApplyResources(Me.BDateEditDatumKrstu, "BDateEditDatumKrstu")
        Me.BDateEditDatumKrstu.EnterMoveNextControl = True
        Me.BDateEditDatumKrstu.HodnotaAutomatickyPamatat = False
        Me.BDateEditDatumKrstu.MenuManager = Me.BarManagerEdit
        Me.BDateEditDatumKrstu.Name = "BDateEditDatumKrstu"
        Me.BDateEditDatumKrstu.NoUpAndDown = True
        Me.BDateEditDatumKrstu.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BDateEditDatumKrstu.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDateEditDatumKrstu.Properties.Buttons"), Integer))})
        Me.BDateEditDatumKrstu.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.BDateEditDatumKrstu.Properties.DisplayFormat.FormatString = "ddd dd.MM.yyyy"
        Me.BDateEditDatumKrstu.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.BDateEditDatumKrstu.Properties.Mask.EditMask = resources.GetString("BDateEditDatumKrstu.Properties.Mask.EditMask")
        Me.BDateEditDatumKrstu.Properties.Mask.MaskType = CType(resources.GetObject("BDateEditDatumKrstu.Properties.Mask.MaskType"), DevExpress.XtraEditors.Mask.MaskType)
        Me.BDateEditDatumKrstu.Properties.NullDate = New Date(CType(0, Long))
        Me.BDateEditDatumKrstu.Properties.ShowWeekNumbers = True
        Me.BDateEditDatumKrstu.StyleController = Me.BLayoutControl2
        '
        'BDateEditDatumKonfirmacie
        '
        resources.ApplyResources(Me.BDateEditDatumKonfirmacie, "BDateEditDatumKonfirmacie")
        Me.BDateEditDatumKonfirmacie.EnterMoveNextControl = True
        Me.BDateEditDatumKonfirmacie.HodnotaAutomatickyPamatat = False
        Me.BDateEditDatumKonfirmacie.MenuManager = Me.BarManagerEdit
        Me.BDateEditDatumKonfirmacie.Name = "BDateEditDatumKonfirmacie"
        Me.BDateEditDatumKonfirmacie.NoUpAndDown = True
        Me.BDateEditDatumKonfirmacie.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BDateEditDatumKonfirmacie.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDateEditDatumKonfirmacie.Properties.Buttons"), Integer))})
        Me.BDateEditDatumKonfirmacie.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.BDateEditDatumKonfirmacie.Properties.DisplayFormat.FormatString = "ddd dd.MM.yyyy"
        Me.BDateEditDatumKonfirmacie.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.BDateEditDatumKonfirmacie.Properties.Mask.EditMask = resources.GetString("BDateEditDatumKonfirmacie.Properties.Mask.EditMask")
        Me.BDateEditDatumKonfirmacie.Properties.Mask.MaskType = CType(resources.GetObject("BDateEditDatumKonfirmacie.Properties.Mask.MaskType"), DevExpress.XtraEditors.Mask.MaskType)
        Me.BDateEditDatumKonfirmacie.Properties.NullDate = New Date(CType(0, Long))
        Me.BDateEditDatumKonfirmacie.Properties.ShowWeekNumbers = True
        Me.BDateEditDatumKonfirmacie.StyleController = Me.BLayoutControl2
        '
        'BTextEditCeleMelvavelMeno
        '
        Me.BTextEditCeleMelvavelMeno.EnterMoveNextControl = True
        Me.BTextEditCeleMelvavelMeno.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditCeleMelvavelMeno, "BTextEditCeleMelvavelMeno")
        Me.BTextEditCeleMelvavelMeno.MenuManager = Me.BarManagerEdit
        Me.BTextEditCeleMelvavelMeno.Name = "BTextEditCeleMelvavelMeno"
        Me.BTextEditCeleMelvavelMeno.NoUpAndDown = True
        Me.BTextEditCeleMelvavelMeno.Properties.Appearance.Font = CType(resources.GetObject("BTextEditCeleMelvavelMeno.Properties.Appearance.Font"), System.Drawing.Font)
        Me.BTextEditCeleMelvavelMeno.Properties.Appearance.Options.UseFont = True
        Me.BTextEditCeleMelvavelMeno.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BTextEditCeleMelvavelMeno.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BTextEditCeleMelvavelMeno.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditCeleMelvavelMeno.Properties.DisplayFormat.FormatString = "9999999999"
        Me.BTextEditCeleMelvavelMeno.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.BTextEditCeleMelvavelMeno.Properties.EditFormat.FormatString = "9999999999"
        Me.BTextEditCeleMelvavelMeno.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.BTextEditCeleMelvavelMeno.Properties.Mask.IgnoreMaskBlank = CType(resources.GetObject("BTextEditCeleMelvavelMeno.Properties.Mask.IgnoreMaskBlank"), Boolean)
        Me.BTextEditCeleMelvavelMeno.Properties.Mask.ShowPlaceHolders = CType(resources.GetObject("BTextEditCeleMelvavelMeno.Properties.Mask.ShowPlaceHolders"), Boolean)
        Me.BTextEditCeleMelvavelMeno.Properties.MaxLength = 10
        Me.BTextEditCeleMelvavelMeno.Properties.ReadOnly = True
        Me.BTextEditCeleMelvavelMeno.StyleController = Me.BLayoutControl2
        Me.BTextEditCeleMelvavelMeno.TabStop = False
        '
        'BLookUpEditHospodarskeStredisko
        '
        Me.BLookUpEditHospodarskeStredisko.EditValueObject = Nothing
        Me.BLookUpEditHospodarskeStredisko.EnterMoveNextControl = True
        Me.BLookUpEditHospodarskeStredisko.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpEditHospodarskeStredisko, "BLookUpEditHospodarskeStredisko")
        Me.BLookUpEditHospodarskeStredisko.MenuManager = Me.BarManagerEdit
        Me.BLookUpEditHospodarskeStredisko.Name = "BLookUpEditHospodarskeStredisko"
        Me.BLookUpEditHospodarskeStredisko.NoCriteriaAutoHodnota = False
        Me.BLookUpEditHospodarskeStredisko.NoUpAndDown = True
        Me.BLookUpEditHospodarskeStredisko.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpEditHospodarskeStredisko.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BLookUpEditHospodarskeStredisko.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BLookUpEditHospodarskeStredisko.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpEditHospodarskeStredisko.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditHospodarskeStredisko.Properties.Buttons"), Integer))})
        Me.BLookUpEditHospodarskeStredisko.Properties.NullText = resources.GetString("BLookUpEditHospodarskeStredisko.Properties.NullText")
        Me.BLookUpEditHospodarskeStredisko.StyleController = Me.BLayoutControl2
        Me.BLookUpEditHospodarskeStredisko.VypniTriBodkyTlacitka = False
        '
        'BSimpleButton2
        '
        Me.BSimpleButton2.EnterMoveNextControl = False
        resources.ApplyResources(Me.BSimpleButton2, "BSimpleButton2")
        Me.BSimpleButton2.Name = "BSimpleButton2"
        Me.BSimpleButton2.StyleController = Me.BLayoutControl2
        '
        'BSimpleButton1
        '
        Me.BSimpleButton1.EnterMoveNextControl = False
        resources.ApplyResources(Me.BSimpleButton1, "BSimpleButton1")
        Me.BSimpleButton1.Name = "BSimpleButton1"
        Me.BSimpleButton1.StyleController = Me.BLayoutControl2
        '
        'BSimpleButtonVyctSpisu
        '
        Me.BSimpleButtonVyctSpisu.EnterMoveNextControl = False
        resources.ApplyResources(Me.BSimpleButtonVyctSpisu, "BSimpleButtonVyctSpisu")
        Me.BSimpleButtonVyctSpisu.Name = "BSimpleButtonVyctSpisu"
        Me.BSimpleButtonVyctSpisu.StyleController = Me.BLayoutControl2
        '
        'BTextEditEvidCisloOs
        '
        Me.BTextEditEvidCisloOs.EnterMoveNextControl = True
        Me.BTextEditEvidCisloOs.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditEvidCisloOs, "BTextEditEvidCisloOs")
        Me.BTextEditEvidCisloOs.MenuManager = Me.BarManagerEdit
        Me.BTextEditEvidCisloOs.Name = "BTextEditEvidCisloOs"
        Me.BTextEditEvidCisloOs.NoUpAndDown = True
        Me.BTextEditEvidCisloOs.Properties.Appearance.Font = CType(resources.GetObject("BTextEditEvidCisloOs.Properties.Appearance.Font"), System.Drawing.Font)
        Me.BTextEditEvidCisloOs.Properties.Appearance.Options.UseFont = True
        Me.BTextEditEvidCisloOs.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BTextEditEvidCisloOs.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BTextEditEvidCisloOs.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditEvidCisloOs.Properties.MaxLength = 10
        Me.BTextEditEvidCisloOs.Properties.ReadOnly = True
        Me.BTextEditEvidCisloOs.StyleController = Me.BLayoutControl2
        Me.BTextEditEvidCisloOs.TabStop = False
        '
        'BTextEditMiestoNarodenia
        '
        Me.BTextEditMiestoNarodenia.EnterMoveNextControl = True
        Me.BTextEditMiestoNarodenia.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditMiestoNarodenia, "BTextEditMiestoNarodenia")
        Me.BTextEditMiestoNarodenia.MenuManager = Me.BarManagerEdit
        Me.BTextEditMiestoNarodenia.Name = "BTextEditMiestoNarodenia"
        Me.BTextEditMiestoNarodenia.NoUpAndDown = True
        Me.BTextEditMiestoNarodenia.Properties.Appearance.Font = CType(resources.GetObject("BTextEditMiestoNarodenia.Properties.Appearance.Font"), System.Drawing.Font)
        Me.BTextEditMiestoNarodenia.Properties.Appearance.Options.UseFont = True
        Me.BTextEditMiestoNarodenia.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BTextEditMiestoNarodenia.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BTextEditMiestoNarodenia.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditMiestoNarodenia.Properties.DisplayFormat.FormatString = "9999999999"
        Me.BTextEditMiestoNarodenia.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.BTextEditMiestoNarodenia.Properties.EditFormat.FormatString = "9999999999"
        Me.BTextEditMiestoNarodenia.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.BTextEditMiestoNarodenia.Properties.Mask.IgnoreMaskBlank = CType(resources.GetObject("BTextEditMiestoNarodenia.Properties.Mask.IgnoreMaskBlank"), Boolean)
        Me.BTextEditMiestoNarodenia.Properties.Mask.ShowPlaceHolders = CType(resources.GetObject("BTextEditMiestoNarodenia.Properties.Mask.ShowPlaceHolders"), Boolean)
        Me.BTextEditMiestoNarodenia.Properties.MaxLength = 10
        Me.BTextEditMiestoNarodenia.Properties.ReadOnly = True
        Me.BTextEditMiestoNarodenia.StyleController = Me.BLayoutControl2
        Me.BTextEditMiestoNarodenia.TabStop = False
        '
        'BTextEditDatumNarodenia
        '
        Me.BTextEditDatumNarodenia.EnterMoveNextControl = True
        Me.BTextEditDatumNarodenia.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditDatumNarodenia, "BTextEditDatumNarodenia")
        Me.BTextEditDatumNarodenia.MenuManager = Me.BarManagerEdit
        Me.BTextEditDatumNarodenia.Name = "BTextEditDatumNarodenia"
        Me.BTextEditDatumNarodenia.NoUpAndDown = True
        Me.BTextEditDatumNarodenia.Properties.Appearance.Font = CType(resources.GetObject("BTextEditDatumNarodenia.Properties.Appearance.Font"), System.Drawing.Font)
        Me.BTextEditDatumNarodenia.Properties.Appearance.Options.UseFont = True
        Me.BTextEditDatumNarodenia.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BTextEditDatumNarodenia.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BTextEditDatumNarodenia.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditDatumNarodenia.Properties.Mask.EditMask = resources.GetString("BTextEditDatumNarodenia.Properties.Mask.EditMask")
        Me.BTextEditDatumNarodenia.Properties.Mask.MaskType = CType(resources.GetObject("BTextEditDatumNarodenia.Properties.Mask.MaskType"), DevExpress.XtraEditors.Mask.MaskType)
        Me.BTextEditDatumNarodenia.Properties.MaxLength = 10
        Me.BTextEditDatumNarodenia.Properties.ReadOnly = True
        Me.BTextEditDatumNarodenia.StyleController = Me.BLayoutControl2
        Me.BTextEditDatumNarodenia.TabStop = False
        '
        'BTextEditDieta
        '
        resources.ApplyResources(Me.BTextEditDieta, "BTextEditDieta")
        Me.BTextEditDieta.EnterMoveNextControl = True
        Me.BTextEditDieta.HodnotaAutomatickyPamatat = False
        Me.BTextEditDieta.MenuManager = Me.BarManagerEdit
        Me.BTextEditDieta.Name = "BTextEditDieta"
        Me.BTextEditDieta.NoUpAndDown = True
        Me.BTextEditDieta.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BTextEditDieta.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BTextEditDieta.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditDieta.Properties.DisplayFormat.FormatString = "9999999999"
        Me.BTextEditDieta.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.BTextEditDieta.Properties.EditFormat.FormatString = "9999999999"
        Me.BTextEditDieta.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.BTextEditDieta.Properties.Mask.IgnoreMaskBlank = CType(resources.GetObject("BTextEditDieta.Properties.Mask.IgnoreMaskBlank"), Boolean)
        Me.BTextEditDieta.Properties.Mask.ShowPlaceHolders = CType(resources.GetObject("BTextEditDieta.Properties.Mask.ShowPlaceHolders"), Boolean)
        Me.BTextEditDieta.Properties.MaxLength = 10
        Me.BTextEditDieta.StyleController = Me.BLayoutControl2
        Me.BTextEditDieta.TabStop = False
        '
        'UPnaleInfoAdresaOsobyPrechod
        '
        resources.ApplyResources(Me.UPnaleInfoAdresaOsobyPrechod, "UPnaleInfoAdresaOsobyPrechod")
        Me.UPnaleInfoAdresaOsobyPrechod.Name = "UPnaleInfoAdresaOsobyPrechod"
        '
        'UPnaleInfoAdresaOsobyTrvala
        '
        resources.ApplyResources(Me.UPnaleInfoAdresaOsobyTrvala, "UPnaleInfoAdresaOsobyTrvala")
        Me.UPnaleInfoAdresaOsobyTrvala.Name = "UPnaleInfoAdresaOsobyTrvala"
        '
        'UPnaleInfoDieta
        '
        resources.ApplyResources(Me.UPnaleInfoDieta, "UPnaleInfoDieta")
        Me.UPnaleInfoDieta.Name = "UPnaleInfoDieta"
        '
        'BSearchLookUpEditMiestoKonfirm
        '
        Me.BSearchLookUpEditMiestoKonfirm.CriteriaIgnorovat = False
        Me.BSearchLookUpEditMiestoKonfirm.DetailMember = Nothing
        Me.BSearchLookUpEditMiestoKonfirm.EditValueObject = Nothing
        Me.BSearchLookUpEditMiestoKonfirm.EnterMoveNextControl = True
        Me.BSearchLookUpEditMiestoKonfirm.Funkcie = Nothing
        Me.BSearchLookUpEditMiestoKonfirm.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BSearchLookUpEditMiestoKonfirm, "BSearchLookUpEditMiestoKonfirm")
        Me.BSearchLookUpEditMiestoKonfirm.MenuManager = Me.BarManagerEdit
        Me.BSearchLookUpEditMiestoKonfirm.Name = "BSearchLookUpEditMiestoKonfirm"
        Me.BSearchLookUpEditMiestoKonfirm.NoUpAndDown = True
        Me.BSearchLookUpEditMiestoKonfirm.ParentObject = Nothing
        Me.BSearchLookUpEditMiestoKonfirm.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BSearchLookUpEditMiestoKonfirm.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BSearchLookUpEditMiestoKonfirm.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BSearchLookUpEditMiestoKonfirm.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BSearchLookUpEditMiestoKonfirm.Properties.BestFitMode = DevExpress.XtraEditors.Controls.BestFitMode.BestFitResizePopup
        Me.BSearchLookUpEditMiestoKonfirm.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BSearchLookUpEditMiestoKonfirm.Properties.Buttons"), Integer))})
        Me.BSearchLookUpEditMiestoKonfirm.Properties.NullText = resources.GetString("BSearchLookUpEditMiestoKonfirm.Properties.NullText")
        Me.BSearchLookUpEditMiestoKonfirm.Properties.View = Me.GridView9
        Me.BSearchLookUpEditMiestoKonfirm.StyleController = Me.BLayoutControl2
        Me.BSearchLookUpEditMiestoKonfirm.VypniEditTlacitka = False
        Me.BSearchLookUpEditMiestoKonfirm.VypniTriBodkyTlacitka = False
        Me.BSearchLookUpEditMiestoKonfirm.ZapniPictureButtons = False
        '
        'GridView9
        '
        Me.GridView9.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.GridView9.Name = "GridView9"
        Me.GridView9.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridView9.OptionsView.ShowGroupPanel = False
        '
        'BSearchLookUpEditZapisal
        '
        Me.BSearchLookUpEditZapisal.CriteriaIgnorovat = False
        Me.BSearchLookUpEditZapisal.DetailMember = Nothing
        Me.BSearchLookUpEditZapisal.EditValueObject = Nothing
        Me.BSearchLookUpEditZapisal.EnterMoveNextControl = True
        Me.BSearchLookUpEditZapisal.Funkcie = Nothing
        Me.BSearchLookUpEditZapisal.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BSearchLookUpEditZapisal, "BSearchLookUpEditZapisal")
        Me.BSearchLookUpEditZapisal.MenuManager = Me.BarManagerEdit
        Me.BSearchLookUpEditZapisal.Name = "BSearchLookUpEditZapisal"
        Me.BSearchLookUpEditZapisal.NoUpAndDown = True
        Me.BSearchLookUpEditZapisal.ParentObject = Nothing
        Me.BSearchLookUpEditZapisal.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BSearchLookUpEditZapisal.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BSearchLookUpEditZapisal.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BSearchLookUpEditZapisal.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BSearchLookUpEditZapisal.Properties.BestFitMode = DevExpress.XtraEditors.Controls.BestFitMode.BestFitResizePopup
        Me.BSearchLookUpEditZapisal.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BSearchLookUpEditZapisal.Properties.Buttons"), Integer))})
        Me.BSearchLookUpEditZapisal.Properties.NullText = resources.GetString("BSearchLookUpEditZapisal.Properties.NullText")
        Me.BSearchLookUpEditZapisal.Properties.View = Me.GridView8
        Me.BSearchLookUpEditZapisal.StyleController = Me.BLayoutControl2
        Me.BSearchLookUpEditZapisal.VypniEditTlacitka = False
        Me.BSearchLookUpEditZapisal.VypniTriBodkyTlacitka = False
        Me.BSearchLookUpEditZapisal.ZapniPictureButtons = False
        '
        'GridView8
        '
        Me.GridView8.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.GridView8.Name = "GridView8"
        Me.GridView8.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridView8.OptionsView.ShowGroupPanel = False
        '
        'BDateEditDatumzapisu
        '
        resources.ApplyResources(Me.BDateEditDatumzapisu, "BDateEditDatumzapisu")
        Me.BDateEditDatumzapisu.EnterMoveNextControl = True
        Me.BDateEditDatumzapisu.HodnotaAutomatickyPamatat = False
        Me.BDateEditDatumzapisu.MenuManager = Me.BarManagerEdit
        Me.BDateEditDatumzapisu.Name = "BDateEditDatumzapisu"
        Me.BDateEditDatumzapisu.NoUpAndDown = True
        Me.BDateEditDatumzapisu.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BDateEditDatumzapisu.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDateEditDatumzapisu.Properties.Buttons"), Integer))})
        Me.BDateEditDatumzapisu.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.BDateEditDatumzapisu.Properties.DisplayFormat.FormatString = "ddd dd.MM.yyyy"
        Me.BDateEditDatumzapisu.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.BDateEditDatumzapisu.Properties.Mask.EditMask = resources.GetString("BDateEditDatumzapisu.Properties.Mask.EditMask")
        Me.BDateEditDatumzapisu.Properties.Mask.MaskType = CType(resources.GetObject("BDateEditDatumzapisu.Properties.Mask.MaskType"), DevExpress.XtraEditors.Mask.MaskType)
        Me.BDateEditDatumzapisu.Properties.NullDate = New Date(CType(0, Long))
        Me.BDateEditDatumzapisu.Properties.ShowWeekNumbers = True
        Me.BDateEditDatumzapisu.StyleController = Me.BLayoutControl2
        '
        'BTextEditRok
        '
        Me.BTextEditRok.EnterMoveNextControl = True
        Me.BTextEditRok.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditRok, "BTextEditRok")
        Me.BTextEditRok.MenuManager = Me.BarManagerEdit
        Me.BTextEditRok.Name = "BTextEditRok"
        Me.BTextEditRok.NoUpAndDown = True
        Me.BTextEditRok.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BTextEditRok.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BTextEditRok.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditRok.Properties.Mask.EditMask = resources.GetString("BTextEditRok.Properties.Mask.EditMask")
        Me.BTextEditRok.Properties.Mask.MaskType = CType(resources.GetObject("BTextEditRok.Properties.Mask.MaskType"), DevExpress.XtraEditors.Mask.MaskType)
        Me.BTextEditRok.Properties.MaxLength = 10
        Me.BTextEditRok.StyleController = Me.BLayoutControl2
        Me.BTextEditRok.TabStop = False
        '
        'BSearchLookUpEditKnaz
        '
        Me.BSearchLookUpEditKnaz.CriteriaIgnorovat = False
        Me.BSearchLookUpEditKnaz.DetailMember = Nothing
        Me.BSearchLookUpEditKnaz.EditValueObject = Nothing
        Me.BSearchLookUpEditKnaz.EnterMoveNextControl = True
        Me.BSearchLookUpEditKnaz.Funkcie = Nothing
        Me.BSearchLookUpEditKnaz.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BSearchLookUpEditKnaz, "BSearchLookUpEditKnaz")
        Me.BSearchLookUpEditKnaz.MenuManager = Me.BarManagerEdit
        Me.BSearchLookUpEditKnaz.Name = "BSearchLookUpEditKnaz"
        Me.BSearchLookUpEditKnaz.NoUpAndDown = True
        Me.BSearchLookUpEditKnaz.ParentObject = Nothing
        Me.BSearchLookUpEditKnaz.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BSearchLookUpEditKnaz.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BSearchLookUpEditKnaz.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BSearchLookUpEditKnaz.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BSearchLookUpEditKnaz.Properties.BestFitMode = DevExpress.XtraEditors.Controls.BestFitMode.BestFitResizePopup
        Me.BSearchLookUpEditKnaz.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BSearchLookUpEditKnaz.Properties.Buttons"), Integer))})
        Me.BSearchLookUpEditKnaz.Properties.NullText = resources.GetString("BSearchLookUpEditKnaz.Properties.NullText")
        Me.BSearchLookUpEditKnaz.Properties.View = Me.GridView7
        Me.BSearchLookUpEditKnaz.StyleController = Me.BLayoutControl2
        Me.BSearchLookUpEditKnaz.VypniEditTlacitka = True
        Me.BSearchLookUpEditKnaz.VypniTriBodkyTlacitka = True
        Me.BSearchLookUpEditKnaz.ZapniPictureButtons = False
        '
        'GridView7
        '
        Me.GridView7.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.GridView7.Name = "GridView7"
        Me.GridView7.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridView7.OptionsView.ShowGroupPanel = False
        '
        'BTextEditIDCislo
        '
        Me.BTextEditIDCislo.EnterMoveNextControl = True
        Me.BTextEditIDCislo.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditIDCislo, "BTextEditIDCislo")
        Me.BTextEditIDCislo.MenuManager = Me.BarManagerEdit
        Me.BTextEditIDCislo.Name = "BTextEditIDCislo"
        Me.BTextEditIDCislo.NoUpAndDown = True
        Me.BTextEditIDCislo.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BTextEditIDCislo.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BTextEditIDCislo.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditIDCislo.Properties.MaxLength = 10
        Me.BTextEditIDCislo.StyleController = Me.BLayoutControl2
        '
        'BLookUpEditXpcCirkZbor
        '
        Me.BLookUpEditXpcCirkZbor.EditValueObject = Nothing
        Me.BLookUpEditXpcCirkZbor.EnterMoveNextControl = True
        Me.BLookUpEditXpcCirkZbor.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpEditXpcCirkZbor, "BLookUpEditXpcCirkZbor")
        Me.BLookUpEditXpcCirkZbor.MenuManager = Me.BarManagerEdit
        Me.BLookUpEditXpcCirkZbor.Name = "BLookUpEditXpcCirkZbor"
        Me.BLookUpEditXpcCirkZbor.NoCriteriaAutoHodnota = False
        Me.BLookUpEditXpcCirkZbor.NoUpAndDown = True
        Me.BLookUpEditXpcCirkZbor.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpEditXpcCirkZbor.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BLookUpEditXpcCirkZbor.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BLookUpEditXpcCirkZbor.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpEditXpcCirkZbor.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditXpcCirkZbor.Properties.Buttons"), Integer))})
        Me.BLookUpEditXpcCirkZbor.Properties.NullText = resources.GetString("BLookUpEditXpcCirkZbor.Properties.NullText")
        Me.BLookUpEditXpcCirkZbor.StyleController = Me.BLayoutControl2
        Me.BLookUpEditXpcCirkZbor.VypniTriBodkyTlacitka = False
        '
        'RtFpanelPoznamka
        '
        resources.ApplyResources(Me.RtFpanelPoznamka, "RtFpanelPoznamka")
        Me.RtFpanelPoznamka.Name = "RtFpanelPoznamka"
        '
        'LayoutControlItem11
        '
        Me.LayoutControlItem11.Control = Me.BLookUpEditHospodarskeStredisko
        resources.ApplyResources(Me.LayoutControlItem11, "LayoutControlItem11")
        Me.LayoutControlItem11.Location = New System.Drawing.Point(244, 90)
        Me.LayoutControlItem11.Name = "LayoutControlItem11"
        Me.LayoutControlItem11.Size = New System.Drawing.Size(254, 30)
        Me.LayoutControlItem11.TextSize = New System.Drawing.Size(63, 13)
        '
        'LayoutControlItem1
        '
        resources.ApplyResources(Me.LayoutControlItem1, "LayoutControlItem1")
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 30)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(170, 30)
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(74, 13)
        '
        'LayoutControlGroup2
        '
        resources.ApplyResources(Me.LayoutControlGroup2, "LayoutControlGroup2")
        Me.LayoutControlGroup2.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup2.GroupBordersVisible = False
        Me.LayoutControlGroup2.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.TabbedControlGroup1, Me.SplitterItem1, Me.TabbedControlGroup2, Me.LayoutControlItem5, Me.LayoutControlItem25, Me.LayoutControlItem9, Me.LayoutControlItem27, Me.LayoutControlItem24})
        Me.LayoutControlGroup2.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup2.Name = "Root"
        Me.LayoutControlGroup2.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup2.Size = New System.Drawing.Size(1016, 551)
        Me.LayoutControlGroup2.TextVisible = False
        '
        'TabbedControlGroup1
        '
        resources.ApplyResources(Me.TabbedControlGroup1, "TabbedControlGroup1")
        Me.TabbedControlGroup1.Location = New System.Drawing.Point(0, 354)
        Me.TabbedControlGroup1.Name = "TabbedControlGroup1"
        Me.TabbedControlGroup1.SelectedTabPage = Me.LayoutControlGroup5
        Me.TabbedControlGroup1.SelectedTabPageIndex = 0
        Me.TabbedControlGroup1.Size = New System.Drawing.Size(1016, 197)
        Me.TabbedControlGroup1.TabPages.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlGroup5, Me.LayoutControlGroup4})
        '
        'LayoutControlGroup5
        '
        Me.LayoutControlGroup5.CaptionImage = My.Resources.Resources.BO_Note
        resources.ApplyResources(Me.LayoutControlGroup5, "LayoutControlGroup5")
        Me.LayoutControlGroup5.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem18})
        Me.LayoutControlGroup5.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup5.Name = "LayoutControlGroup5"
        Me.LayoutControlGroup5.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup5.Size = New System.Drawing.Size(1008, 164)
        '
        'LayoutControlItem18
        '
        Me.LayoutControlItem18.Control = Me.RtFpanelPoznamka
        resources.ApplyResources(Me.LayoutControlItem18, "LayoutControlItem18")
        Me.LayoutControlItem18.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem18.Name = "LayoutControlItem18"
        Me.LayoutControlItem18.Size = New System.Drawing.Size(1008, 164)
        Me.LayoutControlItem18.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem18.TextVisible = False
        '
        'LayoutControlGroup4
        '
        Me.LayoutControlGroup4.CaptionImage = My.Resources.Resources.Paper_Clip
        resources.ApplyResources(Me.LayoutControlGroup4, "LayoutControlGroup4")
        Me.LayoutControlGroup4.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem23})
        Me.LayoutControlGroup4.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup4.Name = "LayoutControlGroup4"
        Me.LayoutControlGroup4.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup4.Size = New System.Drawing.Size(1008, 164)
        '
        'LayoutControlItem23
        '
        Me.LayoutControlItem23.Control = Me.UPanelGridFileSelneRix1
        resources.ApplyResources(Me.LayoutControlItem23, "LayoutControlItem23")
        Me.LayoutControlItem23.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem23.Name = "LayoutControlItem23"
        Me.LayoutControlItem23.Size = New System.Drawing.Size(1008, 164)
        Me.LayoutControlItem23.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem23.TextVisible = False
        '
        'SplitterItem1
        '
        Me.SplitterItem1.AllowHotTrack = True
        resources.ApplyResources(Me.SplitterItem1, "SplitterItem1")
        Me.SplitterItem1.Location = New System.Drawing.Point(0, 349)
        Me.SplitterItem1.Name = "SplitterItem1"
        Me.SplitterItem1.Size = New System.Drawing.Size(1016, 5)
        '
        'TabbedControlGroup2
        '
        resources.ApplyResources(Me.TabbedControlGroup2, "TabbedControlGroup2")
        Me.TabbedControlGroup2.Location = New System.Drawing.Point(0, 71)
        Me.TabbedControlGroup2.Name = "TabbedControlGroup2"
        Me.TabbedControlGroup2.SelectedTabPage = Me.LayoutControlGroup15
        Me.TabbedControlGroup2.SelectedTabPageIndex = 0
        Me.TabbedControlGroup2.Size = New System.Drawing.Size(1016, 278)
        Me.TabbedControlGroup2.TabPages.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlGroup15, Me.LayoutControlGroup3})
        '
        'LayoutControlGroup15
        '
        resources.ApplyResources(Me.LayoutControlGroup15, "LayoutControlGroup15")
        Me.LayoutControlGroup15.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem45, Me.EmptySpaceItem3, Me.LayoutControlItem8, Me.EmptySpaceItem4, Me.LayoutControlItem13, Me.LayoutControlItem16, Me.LayoutControlItem20, Me.EmptySpaceItem1, Me.LayoutControlItem12, Me.LayoutControlItem21, Me.LayoutControlItem14, Me.LayoutControlItem19, Me.LayoutControlItem15, Me.LayoutControlItem2, Me.LayoutControlItem17, Me.LayoutControlItem6})
        Me.LayoutControlGroup15.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup15.Name = "LayoutControlGroup15"
        Me.LayoutControlGroup15.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup15.Size = New System.Drawing.Size(1008, 248)
        '
        'LayoutControlItem45
        '
        Me.LayoutControlItem45.Control = Me.BTextEditIDCislo
        resources.ApplyResources(Me.LayoutControlItem45, "LayoutControlItem45")
        Me.LayoutControlItem45.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem45.Name = "LayoutControlItem45"
        Me.LayoutControlItem45.Size = New System.Drawing.Size(199, 30)
        Me.LayoutControlItem45.TextSize = New System.Drawing.Size(88, 13)
        '
        'EmptySpaceItem3
        '
        Me.EmptySpaceItem3.AllowHotTrack = False
        resources.ApplyResources(Me.EmptySpaceItem3, "EmptySpaceItem3")
        Me.EmptySpaceItem3.Location = New System.Drawing.Point(0, 180)
        Me.EmptySpaceItem3.Name = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Size = New System.Drawing.Size(781, 68)
        Me.EmptySpaceItem3.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem8
        '
        Me.LayoutControlItem8.Control = Me.BTextEditRok
        resources.ApplyResources(Me.LayoutControlItem8, "LayoutControlItem8")
        Me.LayoutControlItem8.Location = New System.Drawing.Point(199, 0)
        Me.LayoutControlItem8.Name = "LayoutControlItem8"
        Me.LayoutControlItem8.Size = New System.Drawing.Size(87, 30)
        Me.LayoutControlItem8.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItem8.TextSize = New System.Drawing.Size(18, 13)
        Me.LayoutControlItem8.TextToControlDistance = 5
        '
        'EmptySpaceItem4
        '
        Me.EmptySpaceItem4.AllowHotTrack = False
        resources.ApplyResources(Me.EmptySpaceItem4, "EmptySpaceItem4")
        Me.EmptySpaceItem4.Location = New System.Drawing.Point(781, 0)
        Me.EmptySpaceItem4.Name = "EmptySpaceItem4"
        Me.EmptySpaceItem4.Size = New System.Drawing.Size(227, 248)
        Me.EmptySpaceItem4.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem13
        '
        Me.LayoutControlItem13.Control = Me.BDateEditDatumzapisu
        resources.ApplyResources(Me.LayoutControlItem13, "LayoutControlItem13")
        Me.LayoutControlItem13.Location = New System.Drawing.Point(538, 30)
        Me.LayoutControlItem13.Name = "LayoutControlItem13"
        Me.LayoutControlItem13.Size = New System.Drawing.Size(243, 30)
        Me.LayoutControlItem13.TextSize = New System.Drawing.Size(88, 13)
        '
        'LayoutControlItem16
        '
        Me.LayoutControlItem16.Control = Me.BDateEditDatumPrihlasenia
        resources.ApplyResources(Me.LayoutControlItem16, "LayoutControlItem16")
        Me.LayoutControlItem16.Location = New System.Drawing.Point(0, 30)
        Me.LayoutControlItem16.Name = "LayoutControlItem16"
        Me.LayoutControlItem16.Size = New System.Drawing.Size(286, 30)
        Me.LayoutControlItem16.TextSize = New System.Drawing.Size(88, 13)
        '
        'LayoutControlItem20
        '
        Me.LayoutControlItem20.Control = Me.BEnumGridLookUpEditStav
        resources.ApplyResources(Me.LayoutControlItem20, "LayoutControlItem20")
        Me.LayoutControlItem20.Location = New System.Drawing.Point(286, 30)
        Me.LayoutControlItem20.Name = "LayoutControlItem20"
        Me.LayoutControlItem20.Size = New System.Drawing.Size(252, 30)
        Me.LayoutControlItem20.TextSize = New System.Drawing.Size(88, 13)
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        resources.ApplyResources(Me.EmptySpaceItem1, "EmptySpaceItem1")
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(286, 0)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(495, 30)
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem12
        '
        Me.LayoutControlItem12.Control = Me.BLookUpEditXpcCirkZbor
        resources.ApplyResources(Me.LayoutControlItem12, "LayoutControlItem12")
        Me.LayoutControlItem12.Location = New System.Drawing.Point(0, 60)
        Me.LayoutControlItem12.Name = "LayoutControlItem12"
        Me.LayoutControlItem12.Size = New System.Drawing.Size(286, 30)
        Me.LayoutControlItem12.TextSize = New System.Drawing.Size(88, 13)
        '
        'LayoutControlItem21
        '
        Me.LayoutControlItem21.Control = Me.BLookUpEditXpcPovodnaCirkZbor
        resources.ApplyResources(Me.LayoutControlItem21, "LayoutControlItem21")
        Me.LayoutControlItem21.Location = New System.Drawing.Point(286, 60)
        Me.LayoutControlItem21.Name = "LayoutControlItem21"
        Me.LayoutControlItem21.Size = New System.Drawing.Size(495, 30)
        Me.LayoutControlItem21.TextSize = New System.Drawing.Size(88, 13)
        '
        'LayoutControlItem14
        '
        Me.LayoutControlItem14.Control = Me.BSearchLookUpEditZapisal
        resources.ApplyResources(Me.LayoutControlItem14, "LayoutControlItem14")
        Me.LayoutControlItem14.Location = New System.Drawing.Point(286, 90)
        Me.LayoutControlItem14.Name = "LayoutControlItem14"
        Me.LayoutControlItem14.Size = New System.Drawing.Size(495, 30)
        Me.LayoutControlItem14.TextSize = New System.Drawing.Size(88, 13)
        '
        'LayoutControlItem19
        '
        Me.LayoutControlItem19.Control = Me.BSearchLookUpEditMestoKrstu
        resources.ApplyResources(Me.LayoutControlItem19, "LayoutControlItem19")
        Me.LayoutControlItem19.Location = New System.Drawing.Point(286, 120)
        Me.LayoutControlItem19.Name = "LayoutControlItem19"
        Me.LayoutControlItem19.Size = New System.Drawing.Size(495, 30)
        Me.LayoutControlItem19.TextSize = New System.Drawing.Size(88, 13)
        '
        'LayoutControlItem15
        '
        Me.LayoutControlItem15.Control = Me.BSearchLookUpEditMiestoKonfirm
        resources.ApplyResources(Me.LayoutControlItem15, "LayoutControlItem15")
        Me.LayoutControlItem15.Location = New System.Drawing.Point(286, 150)
        Me.LayoutControlItem15.Name = "LayoutControlItem15"
        Me.LayoutControlItem15.Size = New System.Drawing.Size(495, 30)
        Me.LayoutControlItem15.TextSize = New System.Drawing.Size(88, 13)
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.BDateEditDatumKonfirmacie
        resources.ApplyResources(Me.LayoutControlItem2, "LayoutControlItem2")
        Me.LayoutControlItem2.Location = New System.Drawing.Point(0, 150)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(286, 30)
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(88, 13)
        '
        'LayoutControlItem17
        '
        Me.LayoutControlItem17.Control = Me.BDateEditDatumKrstu
        resources.ApplyResources(Me.LayoutControlItem17, "LayoutControlItem17")
        Me.LayoutControlItem17.Location = New System.Drawing.Point(0, 120)
        Me.LayoutControlItem17.Name = "LayoutControlItem17"
        Me.LayoutControlItem17.Size = New System.Drawing.Size(286, 30)
        Me.LayoutControlItem17.TextSize = New System.Drawing.Size(88, 13)
        '
        'LayoutControlItem6
        '
        Me.LayoutControlItem6.Control = Me.BSearchLookUpEditKnaz
        resources.ApplyResources(Me.LayoutControlItem6, "LayoutControlItem6")
        Me.LayoutControlItem6.Location = New System.Drawing.Point(0, 90)
        Me.LayoutControlItem6.Name = "LayoutControlItem6"
        Me.LayoutControlItem6.Size = New System.Drawing.Size(286, 30)
        Me.LayoutControlItem6.TextSize = New System.Drawing.Size(88, 13)
        '
        'LayoutControlGroup3
        '
        resources.ApplyResources(Me.LayoutControlGroup3, "LayoutControlGroup3")
        Me.LayoutControlGroup3.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.TabbedControlGroup3, Me.EmptySpaceItem6, Me.LayoutControlItem22, Me.LayoutControlItem32, Me.LayoutControlItem33, Me.LayoutControlItem34})
        Me.LayoutControlGroup3.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup3.Name = "LayoutControlGroup3"
        Me.LayoutControlGroup3.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup3.Size = New System.Drawing.Size(1008, 248)
        '
        'TabbedControlGroup3
        '
        resources.ApplyResources(Me.TabbedControlGroup3, "TabbedControlGroup3")
        Me.TabbedControlGroup3.Location = New System.Drawing.Point(0, 32)
        Me.TabbedControlGroup3.Name = "TabbedControlGroup3"
        Me.TabbedControlGroup3.SelectedTabPage = Me.LayoutControlGroup8
        Me.TabbedControlGroup3.SelectedTabPageIndex = 0
        Me.TabbedControlGroup3.Size = New System.Drawing.Size(1008, 216)
        Me.TabbedControlGroup3.TabPages.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlGroup8, Me.LayoutControlGroup9, Me.LayoutControlGroup10})
        '
        'LayoutControlGroup8
        '
        resources.ApplyResources(Me.LayoutControlGroup8, "LayoutControlGroup8")
        Me.LayoutControlGroup8.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem7})
        Me.LayoutControlGroup8.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup8.Name = "LayoutControlGroup8"
        Me.LayoutControlGroup8.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup8.Size = New System.Drawing.Size(1000, 186)
        '
        'LayoutControlItem7
        '
        Me.LayoutControlItem7.Control = Me.UPnaleInfoDieta
        resources.ApplyResources(Me.LayoutControlItem7, "LayoutControlItem7")
        Me.LayoutControlItem7.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem7.Name = "LayoutControlItem7"
        Me.LayoutControlItem7.Size = New System.Drawing.Size(1000, 186)
        Me.LayoutControlItem7.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem7.TextVisible = False
        '
        'LayoutControlGroup9
        '
        resources.ApplyResources(Me.LayoutControlGroup9, "LayoutControlGroup9")
        Me.LayoutControlGroup9.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem3})
        Me.LayoutControlGroup9.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup9.Name = "LayoutControlGroup9"
        Me.LayoutControlGroup9.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup9.Size = New System.Drawing.Size(1000, 186)
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.UPnaleInfoAdresaOsobyTrvala
        resources.ApplyResources(Me.LayoutControlItem3, "LayoutControlItem3")
        Me.LayoutControlItem3.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(1000, 186)
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem3.TextVisible = False
        '
        'LayoutControlGroup10
        '
        resources.ApplyResources(Me.LayoutControlGroup10, "LayoutControlGroup10")
        Me.LayoutControlGroup10.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem4})
        Me.LayoutControlGroup10.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup10.Name = "LayoutControlGroup10"
        Me.LayoutControlGroup10.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup10.Size = New System.Drawing.Size(1000, 186)
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.UPnaleInfoAdresaOsobyPrechod
        resources.ApplyResources(Me.LayoutControlItem4, "LayoutControlItem4")
        Me.LayoutControlItem4.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(1000, 186)
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem4.TextVisible = False
        '
        'EmptySpaceItem6
        '
        Me.EmptySpaceItem6.AllowHotTrack = False
        resources.ApplyResources(Me.EmptySpaceItem6, "EmptySpaceItem6")
        Me.EmptySpaceItem6.Location = New System.Drawing.Point(975, 0)
        Me.EmptySpaceItem6.Name = "EmptySpaceItem6"
        Me.EmptySpaceItem6.Size = New System.Drawing.Size(33, 32)
        Me.EmptySpaceItem6.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem22
        '
        Me.LayoutControlItem22.Control = Me.BTextEditDieta
        resources.ApplyResources(Me.LayoutControlItem22, "LayoutControlItem22")
        Me.LayoutControlItem22.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem22.Name = "LayoutControlItem22"
        Me.LayoutControlItem22.Size = New System.Drawing.Size(445, 32)
        Me.LayoutControlItem22.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem22.TextVisible = False
        '
        'LayoutControlItem32
        '
        Me.LayoutControlItem32.Control = Me.BSimpleButtonVyctSpisu
        resources.ApplyResources(Me.LayoutControlItem32, "LayoutControlItem32")
        Me.LayoutControlItem32.Location = New System.Drawing.Point(445, 0)
        Me.LayoutControlItem32.Name = "LayoutControlItem32"
        Me.LayoutControlItem32.Size = New System.Drawing.Size(113, 32)
        Me.LayoutControlItem32.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem32.TextVisible = False
        '
        'LayoutControlItem33
        '
        Me.LayoutControlItem33.Control = Me.BSimpleButton1
        resources.ApplyResources(Me.LayoutControlItem33, "LayoutControlItem33")
        Me.LayoutControlItem33.Location = New System.Drawing.Point(558, 0)
        Me.LayoutControlItem33.Name = "LayoutControlItem33"
        Me.LayoutControlItem33.Size = New System.Drawing.Size(197, 32)
        Me.LayoutControlItem33.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem33.TextVisible = False
        '
        'LayoutControlItem34
        '
        Me.LayoutControlItem34.Control = Me.BSimpleButton2
        resources.ApplyResources(Me.LayoutControlItem34, "LayoutControlItem34")
        Me.LayoutControlItem34.Location = New System.Drawing.Point(755, 0)
        Me.LayoutControlItem34.Name = "LayoutControlItem34"
        Me.LayoutControlItem34.Size = New System.Drawing.Size(220, 32)
        Me.LayoutControlItem34.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem34.TextVisible = False
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.Control = Me.BTextEditCeleMelvavelMeno
        resources.ApplyResources(Me.LayoutControlItem5, "LayoutControlItem5")
        Me.LayoutControlItem5.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem5.Name = "LayoutControlItem5"
        Me.LayoutControlItem5.Size = New System.Drawing.Size(251, 30)
        Me.LayoutControlItem5.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem5.TextVisible = False
        '
        'LayoutControlItem25
        '
        Me.LayoutControlItem25.Control = Me.BTextEditDatumNarodenia
        resources.ApplyResources(Me.LayoutControlItem25, "LayoutControlItem25")
        Me.LayoutControlItem25.Location = New System.Drawing.Point(251, 0)
        Me.LayoutControlItem25.Name = "LayoutControlItem25"
        Me.LayoutControlItem25.Size = New System.Drawing.Size(175, 30)
        Me.LayoutControlItem25.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItem25.TextSize = New System.Drawing.Size(54, 13)
        Me.LayoutControlItem25.TextToControlDistance = 5
        '
        'LayoutControlItem9
        '
        Me.LayoutControlItem9.Control = Me.BTextEditMiestoNarodenia
        resources.ApplyResources(Me.LayoutControlItem9, "LayoutControlItem9")
        Me.LayoutControlItem9.Location = New System.Drawing.Point(426, 0)
        Me.LayoutControlItem9.Name = "LayoutControlItem9"
        Me.LayoutControlItem9.Size = New System.Drawing.Size(331, 30)
        Me.LayoutControlItem9.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItem9.TextSize = New System.Drawing.Size(54, 13)
        Me.LayoutControlItem9.TextToControlDistance = 5
        '
        'LayoutControlItem27
        '
        Me.LayoutControlItem27.Control = Me.BTextEditEvidCisloOs
        resources.ApplyResources(Me.LayoutControlItem27, "LayoutControlItem27")
        Me.LayoutControlItem27.Location = New System.Drawing.Point(757, 0)
        Me.LayoutControlItem27.Name = "LayoutControlItem27"
        Me.LayoutControlItem27.Size = New System.Drawing.Size(259, 30)
        Me.LayoutControlItem27.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItem27.TextSize = New System.Drawing.Size(72, 13)
        Me.LayoutControlItem27.TextToControlDistance = 5
        '
        'LayoutControlItem24
        '
        Me.LayoutControlItem24.Control = Me.UPanelInfoArchiv1
        resources.ApplyResources(Me.LayoutControlItem24, "LayoutControlItem24")
        Me.LayoutControlItem24.Location = New System.Drawing.Point(0, 30)
        Me.LayoutControlItem24.MaxSize = New System.Drawing.Size(0, 41)
        Me.LayoutControlItem24.MinSize = New System.Drawing.Size(110, 41)
        Me.LayoutControlItem24.Name = "LayoutControlItem24"
        Me.LayoutControlItem24.Size = New System.Drawing.Size(1016, 41)
        Me.LayoutControlItem24.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem24.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem24.TextVisible = False
        '
        'EditMelvavelPrihlaseny
        '
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.BLayoutControl2)
        Me.Name = "EditMelvavelPrihlaseny"
        Me.Controls.SetChildIndex(Me.UcStyriEditTlacitka1, 0)
        Me.Controls.SetChildIndex(Me.BLayoutControl2, 0)
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemComboBoxVyber, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl2.ResumeLayout(False)
        CType(Me.BLookUpEditXpcPovodnaCirkZbor.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEnumGridLookUpEditStav.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditDatumPrihlasenia.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditDatumPrihlasenia.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BSearchLookUpEditMestoKrstu.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditDatumKrstu.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditDatumKrstu.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditDatumKonfirmacie.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditDatumKonfirmacie.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditCeleMelvavelMeno.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditHospodarskeStredisko.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditEvidCisloOs.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditMiestoNarodenia.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditDatumNarodenia.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditDieta.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BSearchLookUpEditMiestoKonfirm.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BSearchLookUpEditZapisal.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditDatumzapisu.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditDatumzapisu.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditRok.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BSearchLookUpEditKnaz.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditIDCislo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditXpcCirkZbor.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TabbedControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem18, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem23, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SplitterItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TabbedControlGroup2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem45, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem16, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem20, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem21, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem19, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem17, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TabbedControlGroup3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem22, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem32, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem33, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem34, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem25, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem27, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem24, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout

End Sub

End Class

End Namespace
