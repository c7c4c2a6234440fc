Namespace EcoSun.Win.Melvavel
Partial Class EditMelvavelPlanKazualia
    Inherits ObneDor.Fw.Win._frmEditDetail

    'Poznámka: nasledujúca procedúra je vyžadovaná Návrhárom formulárov systému Windows
    'Môže byť upravovaná v Návrhárovi formulárov systému Windows.  
    'Nepoužívajte editor kódu na jej úpravu.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EditMelvavelPlanKazualia))
        Dim SerializableAppearanceObject2 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject3 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.UPanelGridFileEcoSun1 = New ObneDor.SelneRix.Win.uPanelGridFileSelneRix()
        Me.RepositoryItemComboBoxVyber = New DevExpress.XtraEditors.Repository.RepositoryItemComboBox()
        Me.BCheckEditKalendar = New ObneDor.Fw.Win.bCheckEdit()
        Me.BSearchLookUpEditXnoOsoba = New ObneDor.Fw.Win.bSearchLookUpEditXno()
        Me.GridView3 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.BEnumGridLookUpEditTypKazualie = New ObneDor.Fw.Win.bImageComboBoxEdit()
        Me.BSearchLookUpEditMiestoKrstu = New ObneDor.Fw.Win.bSearchLookUpEditXno()
        Me.GridView9 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.BLookUpEditUcastnik = New ObneDor.Fw.Win.bLookUpEdit()
        Me.BGridLookUpEditNadProjekt = New ObneDor.Fw.Win.bGridLookUpEditXno()
        Me.GridView4 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.BTextEditTag1 = New ObneDor.Fw.Win.bTextEdit()
        Me.UPanelListViewUcastnici1 = New ObneDor.EcoSun.Win.uPanelListViewUcastnici()
        Me.BSimpleButtonDalsiKrok = New ObneDor.Fw.Win.bSimpleButton()
        Me.BTextEditTag = New ObneDor.Fw.Win.bTextEdit()
        Me.BLookUpKat3 = New ObneDor.Fw.Win.bLookUpEditXpc()
        Me.BLookUpKat2 = New ObneDor.Fw.Win.bLookUpEditXpc()
        Me.BTimeSpanEditTrvanie = New ObneDor.Fw.Win.bTimeSpanEdit()
        Me.BLookUpUctStav = New ObneDor.Fw.Win.bLookUpEditXpc()
        Me.BDateEditTerminDo = New ObneDor.Fw.Win.bDateEdit()
        Me.BLookUpEditResource = New ObneDor.Fw.Win.bLookUpEditXno()
        Me.BCheckEditCelodenna = New ObneDor.Fw.Win.bCheckEdit()
        Me.BMemoEditPopisSchodzky = New ObneDor.Fw.Win.bMemoEdit()
        Me.edStatus = New DevExpress.XtraScheduler.UI.AppointmentStatusEdit()
        Me.edLabel = New DevExpress.XtraScheduler.UI.AppointmentLabelEdit()
        Me.BTimeEditKoniec = New ObneDor.Fw.Win.bTimeEdit()
        Me.BTimeEditZaciatok = New ObneDor.Fw.Win.bTimeEdit()
        Me.BDateEditKoniec = New ObneDor.Fw.Win.bDateEdit()
        Me.BDateEditZaciatok = New ObneDor.Fw.Win.bDateEdit()
        Me.bTextEditMiesto = New ObneDor.Fw.Win.bTextEdit()
        Me.bTextEditPredmet = New ObneDor.Fw.Win.bTextEdit()
        Me.BDateEditZmeneneDo = New ObneDor.Fw.Win.bDateEdit()
        Me.BTextEditDayHours = New ObneDor.Fw.Win.bTextEdit()
        Me.BCalcEditCesta = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEditTrvanie = New ObneDor.Fw.Win.bCalcEdit()
        Me.LayoutControlTerminDokonceniaDo = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem21 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem23 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlKat2 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlKat3 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlTag = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem17 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem65 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem10 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem20 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem4 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem28 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem76 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlGroup5 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem78 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlGroup1 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlGroup2 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem6 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem32 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem3 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.TabbedControlGroup1 = New DevExpress.XtraLayout.TabbedControlGroup()
        Me.LayoutControlGroup4 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem8 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem2 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem16 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlGroup3 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem19 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem37 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem39 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem33 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem35 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem36 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem34 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem46 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem48 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem43 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem7 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem4 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem1 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.BarButtonItemTrovy2 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem2 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem3 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemTrovy1 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem1 = New DevExpress.XtraBars.BarButtonItem()
        Me.LayoutControlItem13 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem5 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem14 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.BTimerStopky = New ObneDor.Fw.Win.bTimer()
        Me.barButtonSendMessage = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem4 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarCheckItem1 = New DevExpress.XtraBars.BarCheckItem()
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.RepositoryItemComboBoxVyber, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditKalendar.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BSearchLookUpEditXnoOsoba.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEnumGridLookUpEditTypKazualie.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BSearchLookUpEditMiestoKrstu.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditUcastnik.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BGridLookUpEditNadProjekt.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditTag1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditTag.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpKat3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpKat2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTimeSpanEditTrvanie.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpUctStav.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditTerminDo.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditTerminDo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditResource.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditCelodenna.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BMemoEditPopisSchodzky.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edStatus.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edLabel.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTimeEditKoniec.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTimeEditZaciatok.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditKoniec.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditKoniec.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditZaciatok.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditZaciatok.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.bTextEditMiesto.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.bTextEditPredmet.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditZmeneneDo.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditZmeneneDo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditDayHours.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditCesta.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditTrvanie.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlTerminDokonceniaDo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem21, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem23, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlKat2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlKat3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlTag, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem17, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem65, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem20, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem28, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem76, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem78, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem32, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TabbedControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem16, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem19, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem37, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem39, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem33, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem35, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem36, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem34, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem46, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem48, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem43, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem14, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'UcStyriEditTlacitka1
        '
        resources.ApplyResources(Me.UcStyriEditTlacitka1, "UcStyriEditTlacitka1")
        Me.UcStyriEditTlacitka1.MinimumSize = New System.Drawing.Size(448, 42)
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
        Me.BLayoutControl1.Controls.Add(Me.UPanelGridFileEcoSun1)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditKalendar)
        Me.BLayoutControl1.Controls.Add(Me.BSearchLookUpEditXnoOsoba)
        Me.BLayoutControl1.Controls.Add(Me.BEnumGridLookUpEditTypKazualie)
        Me.BLayoutControl1.Controls.Add(Me.BSearchLookUpEditMiestoKrstu)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditUcastnik)
        Me.BLayoutControl1.Controls.Add(Me.BGridLookUpEditNadProjekt)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditTag1)
        Me.BLayoutControl1.Controls.Add(Me.UPanelListViewUcastnici1)
        Me.BLayoutControl1.Controls.Add(Me.BSimpleButtonDalsiKrok)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditTag)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpKat3)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpKat2)
        Me.BLayoutControl1.Controls.Add(Me.BTimeSpanEditTrvanie)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpUctStav)
        Me.BLayoutControl1.Controls.Add(Me.BDateEditTerminDo)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditResource)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditCelodenna)
        Me.BLayoutControl1.Controls.Add(Me.BMemoEditPopisSchodzky)
        Me.BLayoutControl1.Controls.Add(Me.edStatus)
        Me.BLayoutControl1.Controls.Add(Me.edLabel)
        Me.BLayoutControl1.Controls.Add(Me.BTimeEditKoniec)
        Me.BLayoutControl1.Controls.Add(Me.BTimeEditZaciatok)
        Me.BLayoutControl1.Controls.Add(Me.BDateEditKoniec)
        Me.BLayoutControl1.Controls.Add(Me.BDateEditZaciatok)
        Me.BLayoutControl1.Controls.Add(Me.bTextEditMiesto)
        Me.BLayoutControl1.Controls.Add(Me.bTextEditPredmet)
        Me.BLayoutControl1.Controls.Add(Me.BDateEditZmeneneDo)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditDayHours)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditCesta)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditTrvanie)
        resources.ApplyResources(Me.BLayoutControl1, "BLayoutControl1")
        Me.BLayoutControl1.HiddenItems.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlTerminDokonceniaDo, Me.LayoutControlItem21, Me.LayoutControlItem23, Me.LayoutControlKat2, Me.LayoutControlKat3, Me.LayoutControlTag, Me.LayoutControlItem17, Me.LayoutControlItem65, Me.LayoutControlItem10, Me.LayoutControlItem20, Me.LayoutControlItem4, Me.LayoutControlItem28, Me.LayoutControlItem76, Me.LayoutControlGroup5})
        Me.BLayoutControl1.LayoutVersion = "6"
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(512, 260, 250, 350)
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.OptionsView.UseSkinIndents = False
        Me.BLayoutControl1.Root = Me.LayoutControlGroup1
        '
        'UPanelGridFileEcoSun1
        '
        Me.UPanelGridFileEcoSun1.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.UPanelGridFileEcoSun1.DataSource = Nothing
        Me.UPanelGridFileEcoSun1.DC_Postfix = ""
        Me.UPanelGridFileEcoSun1.filteringUIContext = Nothing
        Me.UPanelGridFileEcoSun1.FormatColumnsDict = Nothing
        Me.UPanelGridFileEcoSun1.GridID = Nothing
        Me.UPanelGridFileEcoSun1.IsLinqDatasource = False
        Me.UPanelGridFileEcoSun1.LinqIFSource = Nothing
        resources.ApplyResources(Me.UPanelGridFileEcoSun1, "UPanelGridFileEcoSun1")
        Me.UPanelGridFileEcoSun1.MaSumary = False
        Me.UPanelGridFileEcoSun1.Name = "UPanelGridFileEcoSun1"
        Me.UPanelGridFileEcoSun1.NazovPracovnehoPrvku = Nothing
        Me.UPanelGridFileEcoSun1.NechcemNacitavatPohlady = False
        Me.UPanelGridFileEcoSun1.NechcemSpravuFiltrov = False
        Me.UPanelGridFileEcoSun1.NotSaveRestore = False
        Me.UPanelGridFileEcoSun1.oAplikaciaData = Nothing
        Me.UPanelGridFileEcoSun1.oAplikaciaWin = Nothing
        Me.UPanelGridFileEcoSun1.ParentForm1 = Me
        Me.UPanelGridFileEcoSun1.PivotForm = Nothing
        Me.UPanelGridFileEcoSun1.PovolDragDropNaPaneli = False
        Me.UPanelGridFileEcoSun1.PriamaTlac = False
        Me.UPanelGridFileEcoSun1.RepositoryItemComboBoxVyber = Me.RepositoryItemComboBoxVyber
        Me.UPanelGridFileEcoSun1.RiadkovaEditacia = False
        Me.UPanelGridFileEcoSun1.RokVisible = False
        Me.UPanelGridFileEcoSun1.SchovavatTooBar = False
        Me.UPanelGridFileEcoSun1.SchovavatZalozku = False
        Me.UPanelGridFileEcoSun1.Uow = Nothing
        '
        'RepositoryItemComboBoxVyber
        '
        resources.ApplyResources(Me.RepositoryItemComboBoxVyber, "RepositoryItemComboBoxVyber")
        Me.RepositoryItemComboBoxVyber.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("RepositoryItemComboBoxVyber.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.RepositoryItemComboBoxVyber.Items.AddRange(New Object() {resources.GetString("RepositoryItemComboBoxVyber.Items"), resources.GetString("RepositoryItemComboBoxVyber.Items1")})
        Me.RepositoryItemComboBoxVyber.Name = "RepositoryItemComboBoxVyber"
        '
        'BCheckEditKalendar
        '
        Me.BCheckEditKalendar.EnterMoveNextControl = True
        Me.BCheckEditKalendar.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditKalendar, "BCheckEditKalendar")
        Me.BCheckEditKalendar.MenuManager = Me.BarManagerEdit
        Me.BCheckEditKalendar.Name = "BCheckEditKalendar"
        Me.BCheckEditKalendar.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BCheckEditKalendar.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BCheckEditKalendar.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BCheckEditKalendar.Properties.Caption = resources.GetString("BCheckEditKalendar.Properties.Caption")
        Me.BCheckEditKalendar.Properties.ReadOnly = True
        Me.BCheckEditKalendar.StyleController = Me.BLayoutControl1
        '
        'BSearchLookUpEditXnoOsoba
        '
        Me.BSearchLookUpEditXnoOsoba.CriteriaIgnorovat = False
        Me.BSearchLookUpEditXnoOsoba.DetailMember = Nothing
        Me.BSearchLookUpEditXnoOsoba.EditValueObject = Nothing
        Me.BSearchLookUpEditXnoOsoba.EnterMoveNextControl = True
        Me.BSearchLookUpEditXnoOsoba.Funkcie = Nothing
        Me.BSearchLookUpEditXnoOsoba.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BSearchLookUpEditXnoOsoba, "BSearchLookUpEditXnoOsoba")
        Me.BSearchLookUpEditXnoOsoba.MenuManager = Me.BarManagerEdit
        Me.BSearchLookUpEditXnoOsoba.Name = "BSearchLookUpEditXnoOsoba"
        Me.BSearchLookUpEditXnoOsoba.NoUpAndDown = True
        Me.BSearchLookUpEditXnoOsoba.ParentObject = Nothing
        Me.BSearchLookUpEditXnoOsoba.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BSearchLookUpEditXnoOsoba.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BSearchLookUpEditXnoOsoba.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BSearchLookUpEditXnoOsoba.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BSearchLookUpEditXnoOsoba.Properties.BestFitMode = DevExpress.XtraEditors.Controls.BestFitMode.BestFitResizePopup
        Me.BSearchLookUpEditXnoOsoba.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BSearchLookUpEditXnoOsoba.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BSearchLookUpEditXnoOsoba.Properties.NullText = resources.GetString("BSearchLookUpEditXnoOsoba.Properties.NullText")
        Me.BSearchLookUpEditXnoOsoba.Properties.View = Me.GridView3
        Me.BSearchLookUpEditXnoOsoba.StyleController = Me.BLayoutControl1
        Me.BSearchLookUpEditXnoOsoba.VypniEditTlacitka = False
        Me.BSearchLookUpEditXnoOsoba.VypniTriBodkyTlacitka = False
        Me.BSearchLookUpEditXnoOsoba.ZapniPictureButtons = False
        '
        'GridView3
        '
        Me.GridView3.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.GridView3.Name = "GridView3"
        Me.GridView3.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridView3.OptionsView.ShowGroupPanel = False
        '
        'BEnumGridLookUpEditTypKazualie
        '
        resources.ApplyResources(Me.BEnumGridLookUpEditTypKazualie, "BEnumGridLookUpEditTypKazualie")
        Me.BEnumGridLookUpEditTypKazualie.EnterMoveNextControl = True
        Me.BEnumGridLookUpEditTypKazualie.HodnotaAutomatickyPamatat = False
        Me.BEnumGridLookUpEditTypKazualie.MenuManager = Me.BarManagerEdit
        Me.BEnumGridLookUpEditTypKazualie.Name = "BEnumGridLookUpEditTypKazualie"
        Me.BEnumGridLookUpEditTypKazualie.NoUpAndDown = True
        Me.BEnumGridLookUpEditTypKazualie.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BEnumGridLookUpEditTypKazualie.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BEnumGridLookUpEditTypKazualie.Properties.NullText = resources.GetString("BEnumGridLookUpEditTypKazualie.Properties.NullText")
        Me.BEnumGridLookUpEditTypKazualie.StyleController = Me.BLayoutControl1
        '
        'BSearchLookUpEditMiestoKrstu
        '
        Me.BSearchLookUpEditMiestoKrstu.CriteriaIgnorovat = False
        Me.BSearchLookUpEditMiestoKrstu.DetailMember = Nothing
        Me.BSearchLookUpEditMiestoKrstu.EditValueObject = Nothing
        Me.BSearchLookUpEditMiestoKrstu.EnterMoveNextControl = True
        Me.BSearchLookUpEditMiestoKrstu.Funkcie = Nothing
        Me.BSearchLookUpEditMiestoKrstu.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BSearchLookUpEditMiestoKrstu, "BSearchLookUpEditMiestoKrstu")
        Me.BSearchLookUpEditMiestoKrstu.MenuManager = Me.BarManagerEdit
        Me.BSearchLookUpEditMiestoKrstu.Name = "BSearchLookUpEditMiestoKrstu"
        Me.BSearchLookUpEditMiestoKrstu.NoUpAndDown = True
        Me.BSearchLookUpEditMiestoKrstu.ParentObject = Nothing
        Me.BSearchLookUpEditMiestoKrstu.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BSearchLookUpEditMiestoKrstu.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BSearchLookUpEditMiestoKrstu.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BSearchLookUpEditMiestoKrstu.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BSearchLookUpEditMiestoKrstu.Properties.BestFitMode = DevExpress.XtraEditors.Controls.BestFitMode.BestFitResizePopup
        Me.BSearchLookUpEditMiestoKrstu.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BSearchLookUpEditMiestoKrstu.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BSearchLookUpEditMiestoKrstu.Properties.NullText = resources.GetString("BSearchLookUpEditMiestoKrstu.Properties.NullText")
        Me.BSearchLookUpEditMiestoKrstu.Properties.View = Me.GridView9
        Me.BSearchLookUpEditMiestoKrstu.StyleController = Me.BLayoutControl1
        Me.BSearchLookUpEditMiestoKrstu.VypniEditTlacitka = False
        Me.BSearchLookUpEditMiestoKrstu.VypniTriBodkyTlacitka = False
        Me.BSearchLookUpEditMiestoKrstu.ZapniPictureButtons = False
        '
        'GridView9
        '
        Me.GridView9.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.GridView9.Name = "GridView9"
        Me.GridView9.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridView9.OptionsView.ShowGroupPanel = False
        '
        'BLookUpEditUcastnik
        '
        Me.BLookUpEditUcastnik.EditValueObject = Nothing
        Me.BLookUpEditUcastnik.EnterMoveNextControl = True
        Me.BLookUpEditUcastnik.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpEditUcastnik, "BLookUpEditUcastnik")
        Me.BLookUpEditUcastnik.MenuManager = Me.BarManagerEdit
        Me.BLookUpEditUcastnik.Name = "BLookUpEditUcastnik"
        Me.BLookUpEditUcastnik.NoCriteriaAutoHodnota = False
        Me.BLookUpEditUcastnik.NoUpAndDown = True
        Me.BLookUpEditUcastnik.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpEditUcastnik.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BLookUpEditUcastnik.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BLookUpEditUcastnik.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpEditUcastnik.Properties.BestFitMode = DevExpress.XtraEditors.Controls.BestFitMode.BestFitResizePopup
        Me.BLookUpEditUcastnik.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditUcastnik.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditUcastnik.Properties.NullText = resources.GetString("BLookUpEditUcastnik.Properties.NullText")
        Me.BLookUpEditUcastnik.StyleController = Me.BLayoutControl1
        Me.BLookUpEditUcastnik.VypniTriBodkyTlacitka = False
        '
        'BGridLookUpEditNadProjekt
        '
        Me.BGridLookUpEditNadProjekt.DetailMember = Nothing
        resources.ApplyResources(Me.BGridLookUpEditNadProjekt, "BGridLookUpEditNadProjekt")
        Me.BGridLookUpEditNadProjekt.EditValueObject = Nothing
        Me.BGridLookUpEditNadProjekt.EnterMoveNextControl = True
        Me.BGridLookUpEditNadProjekt.Funkcie = Nothing
        Me.BGridLookUpEditNadProjekt.HodnotaAutomatickyPamatat = False
        Me.BGridLookUpEditNadProjekt.MenuManager = Me.BarManagerEdit
        Me.BGridLookUpEditNadProjekt.Name = "BGridLookUpEditNadProjekt"
        Me.BGridLookUpEditNadProjekt.NoCriteriaAutoHodnota = False
        Me.BGridLookUpEditNadProjekt.NoUpAndDown = False
        Me.BGridLookUpEditNadProjekt.ParentObject = Nothing
        Me.BGridLookUpEditNadProjekt.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BGridLookUpEditNadProjekt.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BGridLookUpEditNadProjekt.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BGridLookUpEditNadProjekt.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BGridLookUpEditNadProjekt.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BGridLookUpEditNadProjekt.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BGridLookUpEditNadProjekt.Properties.ImmediatePopup = True
        Me.BGridLookUpEditNadProjekt.Properties.NullText = resources.GetString("BGridLookUpEditNadProjekt.Properties.NullText")
        Me.BGridLookUpEditNadProjekt.Properties.View = Me.GridView4
        Me.BGridLookUpEditNadProjekt.StyleController = Me.BLayoutControl1
        Me.BGridLookUpEditNadProjekt.VypniEditTlacitka = False
        Me.BGridLookUpEditNadProjekt.VypniTriBodkyTlacitka = False
        Me.BGridLookUpEditNadProjekt.ZapniPictureButtons = False
        '
        'GridView4
        '
        Me.GridView4.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.GridView4.Name = "GridView4"
        Me.GridView4.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridView4.OptionsView.ShowGroupPanel = False
        '
        'BTextEditTag1
        '
        Me.BTextEditTag1.EnterMoveNextControl = True
        Me.BTextEditTag1.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditTag1, "BTextEditTag1")
        Me.BTextEditTag1.MenuManager = Me.BarManagerEdit
        Me.BTextEditTag1.Name = "BTextEditTag1"
        Me.BTextEditTag1.NoUpAndDown = True
        Me.BTextEditTag1.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BTextEditTag1.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BTextEditTag1.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditTag1.StyleController = Me.BLayoutControl1
        '
        'UPanelListViewUcastnici1
        '
        Me.UPanelListViewUcastnici1.DetailMember = Nothing
        resources.ApplyResources(Me.UPanelListViewUcastnici1, "UPanelListViewUcastnici1")
        Me.UPanelListViewUcastnici1.MozemCommit = False
        Me.UPanelListViewUcastnici1.Name = "UPanelListViewUcastnici1"
        Me.UPanelListViewUcastnici1.NechcemAddbutton = False
        Me.UPanelListViewUcastnici1.NoPlusMinusButton = True
        Me.UPanelListViewUcastnici1.ParentObject = Nothing
        '
        'BSimpleButtonDalsiKrok
        '
        Me.BSimpleButtonDalsiKrok.EnterMoveNextControl = False
        Me.BSimpleButtonDalsiKrok.Image = My.Resources.Resources.Kazualia
        resources.ApplyResources(Me.BSimpleButtonDalsiKrok, "BSimpleButtonDalsiKrok")
        Me.BSimpleButtonDalsiKrok.Name = "BSimpleButtonDalsiKrok"
        Me.BSimpleButtonDalsiKrok.StyleController = Me.BLayoutControl1
        '
        'BTextEditTag
        '
        Me.BTextEditTag.EnterMoveNextControl = True
        Me.BTextEditTag.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditTag, "BTextEditTag")
        Me.BTextEditTag.MenuManager = Me.BarManagerEdit
        Me.BTextEditTag.Name = "BTextEditTag"
        Me.BTextEditTag.NoUpAndDown = True
        Me.BTextEditTag.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BTextEditTag.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BTextEditTag.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditTag.StyleController = Me.BLayoutControl1
        '
        'BLookUpKat3
        '
        Me.BLookUpKat3.EditValueObject = Nothing
        Me.BLookUpKat3.EnterMoveNextControl = True
        Me.BLookUpKat3.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpKat3, "BLookUpKat3")
        Me.BLookUpKat3.MenuManager = Me.BarManagerEdit
        Me.BLookUpKat3.Name = "BLookUpKat3"
        Me.BLookUpKat3.NoCriteriaAutoHodnota = False
        Me.BLookUpKat3.NoUpAndDown = True
        Me.BLookUpKat3.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpKat3.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BLookUpKat3.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BLookUpKat3.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpKat3.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpKat3.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpKat3.Properties.NullText = resources.GetString("BLookUpKat3.Properties.NullText")
        Me.BLookUpKat3.StyleController = Me.BLayoutControl1
        Me.BLookUpKat3.VypniTriBodkyTlacitka = False
        '
        'BLookUpKat2
        '
        Me.BLookUpKat2.EditValueObject = Nothing
        Me.BLookUpKat2.EnterMoveNextControl = True
        Me.BLookUpKat2.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpKat2, "BLookUpKat2")
        Me.BLookUpKat2.MenuManager = Me.BarManagerEdit
        Me.BLookUpKat2.Name = "BLookUpKat2"
        Me.BLookUpKat2.NoCriteriaAutoHodnota = False
        Me.BLookUpKat2.NoUpAndDown = True
        Me.BLookUpKat2.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpKat2.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BLookUpKat2.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BLookUpKat2.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpKat2.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpKat2.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpKat2.Properties.NullText = resources.GetString("BLookUpKat2.Properties.NullText")
        Me.BLookUpKat2.StyleController = Me.BLayoutControl1
        Me.BLookUpKat2.VypniTriBodkyTlacitka = False
        '
        'BTimeSpanEditTrvanie
        '
        resources.ApplyResources(Me.BTimeSpanEditTrvanie, "BTimeSpanEditTrvanie")
        Me.BTimeSpanEditTrvanie.EditValueHours = 0R
        Me.BTimeSpanEditTrvanie.EnterMoveNextControl = True
        Me.BTimeSpanEditTrvanie.MenuManager = Me.BarManagerEdit
        Me.BTimeSpanEditTrvanie.Name = "BTimeSpanEditTrvanie"
        Me.BTimeSpanEditTrvanie.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.BTimeSpanEditTrvanie.Properties.DisplayFormat.FormatString = "t"
        Me.BTimeSpanEditTrvanie.Properties.EditFormat.FormatString = "t"
        Me.BTimeSpanEditTrvanie.Properties.Mask.EditMask = resources.GetString("BTimeSpanEditTrvanie.Properties.Mask.EditMask")
        Me.BTimeSpanEditTrvanie.Properties.Mask.UseMaskAsDisplayFormat = CType(resources.GetObject("BTimeSpanEditTrvanie.Properties.Mask.UseMaskAsDisplayFormat"), Boolean)
        Me.BTimeSpanEditTrvanie.StyleController = Me.BLayoutControl1
        '
        'BLookUpUctStav
        '
        Me.BLookUpUctStav.EditValueObject = Nothing
        Me.BLookUpUctStav.EnterMoveNextControl = True
        Me.BLookUpUctStav.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpUctStav, "BLookUpUctStav")
        Me.BLookUpUctStav.MenuManager = Me.BarManagerEdit
        Me.BLookUpUctStav.Name = "BLookUpUctStav"
        Me.BLookUpUctStav.NoCriteriaAutoHodnota = False
        Me.BLookUpUctStav.NoUpAndDown = True
        Me.BLookUpUctStav.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpUctStav.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BLookUpUctStav.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BLookUpUctStav.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpUctStav.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpUctStav.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpUctStav.Properties.NullText = resources.GetString("BLookUpUctStav.Properties.NullText")
        Me.BLookUpUctStav.StyleController = Me.BLayoutControl1
        Me.BLookUpUctStav.VypniTriBodkyTlacitka = False
        '
        'BDateEditTerminDo
        '
        resources.ApplyResources(Me.BDateEditTerminDo, "BDateEditTerminDo")
        Me.BDateEditTerminDo.EnterMoveNextControl = True
        Me.BDateEditTerminDo.HodnotaAutomatickyPamatat = False
        Me.BDateEditTerminDo.Name = "BDateEditTerminDo"
        Me.BDateEditTerminDo.NoUpAndDown = True
        Me.BDateEditTerminDo.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BDateEditTerminDo.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BDateEditTerminDo.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BDateEditTerminDo.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BDateEditTerminDo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDateEditTerminDo.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDateEditTerminDo.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.BDateEditTerminDo.Properties.DisplayFormat.FormatString = "ddd dd.MM.yyyy"
        Me.BDateEditTerminDo.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.BDateEditTerminDo.Properties.Mask.EditMask = resources.GetString("BDateEditTerminDo.Properties.Mask.EditMask")
        Me.BDateEditTerminDo.Properties.Mask.MaskType = CType(resources.GetObject("BDateEditTerminDo.Properties.Mask.MaskType"), DevExpress.XtraEditors.Mask.MaskType)
        Me.BDateEditTerminDo.Properties.NullDate = New Date(0)
        Me.BDateEditTerminDo.Properties.ShowWeekNumbers = True
        Me.BDateEditTerminDo.StyleController = Me.BLayoutControl1
        '
        'BLookUpEditResource
        '
        Me.BLookUpEditResource.DetailMember = Nothing
        Me.BLookUpEditResource.EditValueObject = Nothing
        Me.BLookUpEditResource.EnterMoveNextControl = True
        Me.BLookUpEditResource.Funkcie = Nothing
        Me.BLookUpEditResource.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpEditResource, "BLookUpEditResource")
        Me.BLookUpEditResource.MenuManager = Me.BarManagerEdit
        Me.BLookUpEditResource.Name = "BLookUpEditResource"
        Me.BLookUpEditResource.NoCriteriaAutoHodnota = False
        Me.BLookUpEditResource.NoUpAndDown = True
        Me.BLookUpEditResource.ParentObject = Nothing
        Me.BLookUpEditResource.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpEditResource.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BLookUpEditResource.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BLookUpEditResource.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpEditResource.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditResource.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditResource.Properties.NullText = resources.GetString("BLookUpEditResource.Properties.NullText")
        Me.BLookUpEditResource.StyleController = Me.BLayoutControl1
        Me.BLookUpEditResource.VypniEditTlacitka = False
        Me.BLookUpEditResource.VypniGridTlacitko = False
        Me.BLookUpEditResource.VypniTriBodkyTlacitka = False
        '
        'BCheckEditCelodenna
        '
        Me.BCheckEditCelodenna.EnterMoveNextControl = True
        Me.BCheckEditCelodenna.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditCelodenna, "BCheckEditCelodenna")
        Me.BCheckEditCelodenna.MenuManager = Me.BarManagerEdit
        Me.BCheckEditCelodenna.Name = "BCheckEditCelodenna"
        Me.BCheckEditCelodenna.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BCheckEditCelodenna.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BCheckEditCelodenna.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BCheckEditCelodenna.Properties.Caption = resources.GetString("BCheckEditCelodenna.Properties.Caption")
        Me.BCheckEditCelodenna.StyleController = Me.BLayoutControl1
        '
        'BMemoEditPopisSchodzky
        '
        resources.ApplyResources(Me.BMemoEditPopisSchodzky, "BMemoEditPopisSchodzky")
        Me.BMemoEditPopisSchodzky.MenuManager = Me.BarManagerEdit
        Me.BMemoEditPopisSchodzky.Name = "BMemoEditPopisSchodzky"
        Me.BMemoEditPopisSchodzky.NoUpAndDown = False
        Me.BMemoEditPopisSchodzky.StyleController = Me.BLayoutControl1
        '
        'edStatus
        '
        resources.ApplyResources(Me.edStatus, "edStatus")
        Me.edStatus.MenuManager = Me.BarManagerEdit
        Me.edStatus.Name = "edStatus"
        Me.edStatus.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("edStatus.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.edStatus.StyleController = Me.BLayoutControl1
        '
        'edLabel
        '
        resources.ApplyResources(Me.edLabel, "edLabel")
        Me.edLabel.MenuManager = Me.BarManagerEdit
        Me.edLabel.Name = "edLabel"
        Me.edLabel.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("edLabel.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.edLabel.Properties.ReadOnly = True
        Me.edLabel.StyleController = Me.BLayoutControl1
        Me.edLabel.TabStop = False
        '
        'BTimeEditKoniec
        '
        resources.ApplyResources(Me.BTimeEditKoniec, "BTimeEditKoniec")
        Me.BTimeEditKoniec.EnterMoveNextControl = True
        Me.BTimeEditKoniec.MenuManager = Me.BarManagerEdit
        Me.BTimeEditKoniec.Name = "BTimeEditKoniec"
        Me.BTimeEditKoniec.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.BTimeEditKoniec.StyleController = Me.BLayoutControl1
        '
        'BTimeEditZaciatok
        '
        resources.ApplyResources(Me.BTimeEditZaciatok, "BTimeEditZaciatok")
        Me.BTimeEditZaciatok.EnterMoveNextControl = True
        Me.BTimeEditZaciatok.MenuManager = Me.BarManagerEdit
        Me.BTimeEditZaciatok.Name = "BTimeEditZaciatok"
        Me.BTimeEditZaciatok.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.BTimeEditZaciatok.StyleController = Me.BLayoutControl1
        '
        'BDateEditKoniec
        '
        resources.ApplyResources(Me.BDateEditKoniec, "BDateEditKoniec")
        Me.BDateEditKoniec.EnterMoveNextControl = True
        Me.BDateEditKoniec.HodnotaAutomatickyPamatat = False
        Me.BDateEditKoniec.MenuManager = Me.BarManagerEdit
        Me.BDateEditKoniec.Name = "BDateEditKoniec"
        Me.BDateEditKoniec.NoUpAndDown = True
        Me.BDateEditKoniec.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BDateEditKoniec.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BDateEditKoniec.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BDateEditKoniec.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BDateEditKoniec.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDateEditKoniec.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDateEditKoniec.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.BDateEditKoniec.Properties.DisplayFormat.FormatString = "ddd dd.MM.yyyy"
        Me.BDateEditKoniec.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.BDateEditKoniec.Properties.Mask.EditMask = resources.GetString("BDateEditKoniec.Properties.Mask.EditMask")
        Me.BDateEditKoniec.Properties.Mask.MaskType = CType(resources.GetObject("BDateEditKoniec.Properties.Mask.MaskType"), DevExpress.XtraEditors.Mask.MaskType)
        Me.BDateEditKoniec.Properties.NullDate = New Date(0)
        Me.BDateEditKoniec.Properties.ShowWeekNumbers = True
        Me.BDateEditKoniec.StyleController = Me.BLayoutControl1
        '
        'BDateEditZaciatok
        '
        resources.ApplyResources(Me.BDateEditZaciatok, "BDateEditZaciatok")
        Me.BDateEditZaciatok.EnterMoveNextControl = True
        Me.BDateEditZaciatok.HodnotaAutomatickyPamatat = False
        Me.BDateEditZaciatok.MenuManager = Me.BarManagerEdit
        Me.BDateEditZaciatok.Name = "BDateEditZaciatok"
        Me.BDateEditZaciatok.NoUpAndDown = True
        Me.BDateEditZaciatok.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BDateEditZaciatok.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BDateEditZaciatok.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BDateEditZaciatok.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BDateEditZaciatok.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDateEditZaciatok.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDateEditZaciatok.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.BDateEditZaciatok.Properties.DisplayFormat.FormatString = "ddd dd.MM.yyyy"
        Me.BDateEditZaciatok.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.BDateEditZaciatok.Properties.Mask.EditMask = resources.GetString("BDateEditZaciatok.Properties.Mask.EditMask")
        Me.BDateEditZaciatok.Properties.Mask.MaskType = CType(resources.GetObject("BDateEditZaciatok.Properties.Mask.MaskType"), DevExpress.XtraEditors.Mask.MaskType)
        Me.BDateEditZaciatok.Properties.NullDate = New Date(0)
        Me.BDateEditZaciatok.Properties.ShowWeekNumbers = True
        Me.BDateEditZaciatok.StyleController = Me.BLayoutControl1
        '
        'bTextEditMiesto
        '
        Me.bTextEditMiesto.EnterMoveNextControl = True
        Me.bTextEditMiesto.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.bTextEditMiesto, "bTextEditMiesto")
        Me.bTextEditMiesto.MenuManager = Me.BarManagerEdit
        Me.bTextEditMiesto.Name = "bTextEditMiesto"
        Me.bTextEditMiesto.NoUpAndDown = True
        Me.bTextEditMiesto.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("bTextEditMiesto.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.bTextEditMiesto.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.bTextEditMiesto.StyleController = Me.BLayoutControl1
        '
        'bTextEditPredmet
        '
        Me.bTextEditPredmet.EnterMoveNextControl = True
        Me.bTextEditPredmet.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.bTextEditPredmet, "bTextEditPredmet")
        Me.bTextEditPredmet.MenuManager = Me.BarManagerEdit
        Me.bTextEditPredmet.Name = "bTextEditPredmet"
        Me.bTextEditPredmet.NoUpAndDown = True
        Me.bTextEditPredmet.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("bTextEditPredmet.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.bTextEditPredmet.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.bTextEditPredmet.StyleController = Me.BLayoutControl1
        '
        'BDateEditZmeneneDo
        '
        resources.ApplyResources(Me.BDateEditZmeneneDo, "BDateEditZmeneneDo")
        Me.BDateEditZmeneneDo.EnterMoveNextControl = True
        Me.BDateEditZmeneneDo.HodnotaAutomatickyPamatat = False
        Me.BDateEditZmeneneDo.MenuManager = Me.BarManagerEdit
        Me.BDateEditZmeneneDo.Name = "BDateEditZmeneneDo"
        Me.BDateEditZmeneneDo.NoUpAndDown = True
        Me.BDateEditZmeneneDo.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BDateEditZmeneneDo.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BDateEditZmeneneDo.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BDateEditZmeneneDo.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BDateEditZmeneneDo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDateEditZmeneneDo.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDateEditZmeneneDo.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.BDateEditZmeneneDo.Properties.DisplayFormat.FormatString = "ddd dd.MM.yyyy"
        Me.BDateEditZmeneneDo.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.BDateEditZmeneneDo.Properties.Mask.EditMask = resources.GetString("BDateEditZmeneneDo.Properties.Mask.EditMask")
        Me.BDateEditZmeneneDo.Properties.Mask.MaskType = CType(resources.GetObject("BDateEditZmeneneDo.Properties.Mask.MaskType"), DevExpress.XtraEditors.Mask.MaskType)
        Me.BDateEditZmeneneDo.Properties.NullDate = New Date(0)
        Me.BDateEditZmeneneDo.Properties.ShowWeekNumbers = True
        Me.BDateEditZmeneneDo.StyleController = Me.BLayoutControl1
        '
        'BTextEditDayHours
        '
        resources.ApplyResources(Me.BTextEditDayHours, "BTextEditDayHours")
        Me.BTextEditDayHours.EnterMoveNextControl = True
        Me.BTextEditDayHours.HodnotaAutomatickyPamatat = False
        Me.BTextEditDayHours.MenuManager = Me.BarManagerEdit
        Me.BTextEditDayHours.Name = "BTextEditDayHours"
        Me.BTextEditDayHours.NoUpAndDown = True
        Me.BTextEditDayHours.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BTextEditDayHours.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BTextEditDayHours.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditDayHours.Properties.ReadOnly = True
        Me.BTextEditDayHours.StyleController = Me.BLayoutControl1
        '
        'BCalcEditCesta
        '
        Me.BCalcEditCesta.EnterMoveNextControl = True
        Me.BCalcEditCesta.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditCesta, "BCalcEditCesta")
        Me.BCalcEditCesta.MenuManager = Me.BarManagerEdit
        Me.BCalcEditCesta.Name = "BCalcEditCesta"
        Me.BCalcEditCesta.NezobrazovatKalkulacku = True
        Me.BCalcEditCesta.NezobrazovatNulu = False
        Me.BCalcEditCesta.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditCesta.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines), resources.GetString("BCalcEditCesta.Properties.Buttons1"), CType(resources.GetObject("BCalcEditCesta.Properties.Buttons2"), Integer), CType(resources.GetObject("BCalcEditCesta.Properties.Buttons3"), Boolean), CType(resources.GetObject("BCalcEditCesta.Properties.Buttons4"), Boolean), CType(resources.GetObject("BCalcEditCesta.Properties.Buttons5"), Boolean), CType(resources.GetObject("BCalcEditCesta.Properties.Buttons6"), DevExpress.XtraEditors.ImageLocation), CType(resources.GetObject("BCalcEditCesta.Properties.Buttons7"), System.Drawing.Image), New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject2, resources.GetString("BCalcEditCesta.Properties.Buttons8"), resources.GetObject("BCalcEditCesta.Properties.Buttons9"), CType(resources.GetObject("BCalcEditCesta.Properties.Buttons10"), DevExpress.Utils.SuperToolTip), CType(resources.GetObject("BCalcEditCesta.Properties.Buttons11"), Boolean))})
        Me.BCalcEditCesta.StyleController = Me.BLayoutControl1
        Me.BCalcEditCesta.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditTrvanie
        '
        Me.BCalcEditTrvanie.EnterMoveNextControl = True
        Me.BCalcEditTrvanie.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditTrvanie, "BCalcEditTrvanie")
        Me.BCalcEditTrvanie.MenuManager = Me.BarManagerEdit
        Me.BCalcEditTrvanie.Name = "BCalcEditTrvanie"
        Me.BCalcEditTrvanie.NezobrazovatKalkulacku = True
        Me.BCalcEditTrvanie.NezobrazovatNulu = False
        Me.BCalcEditTrvanie.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditTrvanie.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines), resources.GetString("BCalcEditTrvanie.Properties.Buttons1"), CType(resources.GetObject("BCalcEditTrvanie.Properties.Buttons2"), Integer), CType(resources.GetObject("BCalcEditTrvanie.Properties.Buttons3"), Boolean), CType(resources.GetObject("BCalcEditTrvanie.Properties.Buttons4"), Boolean), CType(resources.GetObject("BCalcEditTrvanie.Properties.Buttons5"), Boolean), CType(resources.GetObject("BCalcEditTrvanie.Properties.Buttons6"), DevExpress.XtraEditors.ImageLocation), CType(resources.GetObject("BCalcEditTrvanie.Properties.Buttons7"), System.Drawing.Image), New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject3, resources.GetString("BCalcEditTrvanie.Properties.Buttons8"), resources.GetObject("BCalcEditTrvanie.Properties.Buttons9"), CType(resources.GetObject("BCalcEditTrvanie.Properties.Buttons10"), DevExpress.Utils.SuperToolTip), CType(resources.GetObject("BCalcEditTrvanie.Properties.Buttons11"), Boolean))})
        Me.BCalcEditTrvanie.StyleController = Me.BLayoutControl1
        Me.BCalcEditTrvanie.ZobrazovatNulyZaDesCiarkou = False
        '
        'LayoutControlTerminDokonceniaDo
        '
        Me.LayoutControlTerminDokonceniaDo.Control = Me.BDateEditTerminDo
        resources.ApplyResources(Me.LayoutControlTerminDokonceniaDo, "LayoutControlTerminDokonceniaDo")
        Me.LayoutControlTerminDokonceniaDo.Location = New System.Drawing.Point(385, 238)
        Me.LayoutControlTerminDokonceniaDo.Name = "LayoutControlTerminDokonceniaDo"
        Me.LayoutControlTerminDokonceniaDo.Size = New System.Drawing.Size(307, 31)
        Me.LayoutControlTerminDokonceniaDo.TextSize = New System.Drawing.Size(88, 20)
        Me.LayoutControlTerminDokonceniaDo.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        '
        'LayoutControlItem21
        '
        Me.LayoutControlItem21.Control = Me.BLookUpUctStav
        resources.ApplyResources(Me.LayoutControlItem21, "LayoutControlItem21")
        Me.LayoutControlItem21.Location = New System.Drawing.Point(0, 30)
        Me.LayoutControlItem21.Name = "LayoutControlItem21"
        Me.LayoutControlItem21.Size = New System.Drawing.Size(224, 30)
        Me.LayoutControlItem21.TextSize = New System.Drawing.Size(50, 20)
        '
        'LayoutControlItem23
        '
        Me.LayoutControlItem23.Control = Me.BTimeSpanEditTrvanie
        resources.ApplyResources(Me.LayoutControlItem23, "LayoutControlItem23")
        Me.LayoutControlItem23.Location = New System.Drawing.Point(208, 152)
        Me.LayoutControlItem23.Name = "LayoutControlItem23"
        Me.LayoutControlItem23.Size = New System.Drawing.Size(152, 30)
        Me.LayoutControlItem23.TextSize = New System.Drawing.Size(69, 13)
        '
        'LayoutControlKat2
        '
        Me.LayoutControlKat2.Control = Me.BLookUpKat2
        resources.ApplyResources(Me.LayoutControlKat2, "LayoutControlKat2")
        Me.LayoutControlKat2.Location = New System.Drawing.Point(0, 92)
        Me.LayoutControlKat2.Name = "LayoutControlKat2"
        Me.LayoutControlKat2.Size = New System.Drawing.Size(415, 30)
        Me.LayoutControlKat2.TextSize = New System.Drawing.Size(50, 20)
        '
        'LayoutControlKat3
        '
        Me.LayoutControlKat3.Control = Me.BLookUpKat3
        resources.ApplyResources(Me.LayoutControlKat3, "LayoutControlKat3")
        Me.LayoutControlKat3.Location = New System.Drawing.Point(0, 92)
        Me.LayoutControlKat3.Name = "LayoutControlKat3"
        Me.LayoutControlKat3.Size = New System.Drawing.Size(554, 30)
        Me.LayoutControlKat3.TextSize = New System.Drawing.Size(50, 20)
        '
        'LayoutControlTag
        '
        Me.LayoutControlTag.Control = Me.BTextEditTag
        resources.ApplyResources(Me.LayoutControlTag, "LayoutControlTag")
        Me.LayoutControlTag.Location = New System.Drawing.Point(0, 122)
        Me.LayoutControlTag.Name = "LayoutControlTag"
        Me.LayoutControlTag.Size = New System.Drawing.Size(554, 30)
        Me.LayoutControlTag.TextSize = New System.Drawing.Size(50, 20)
        '
        'LayoutControlItem17
        '
        Me.LayoutControlItem17.Control = Me.BDateEditZmeneneDo
        resources.ApplyResources(Me.LayoutControlItem17, "LayoutControlItem17")
        Me.LayoutControlItem17.Location = New System.Drawing.Point(269, 32)
        Me.LayoutControlItem17.Name = "LayoutControlItem17"
        Me.LayoutControlItem17.Size = New System.Drawing.Size(304, 30)
        Me.LayoutControlItem17.TextSize = New System.Drawing.Size(60, 13)
        '
        'LayoutControlItem65
        '
        Me.LayoutControlItem65.Control = Me.BGridLookUpEditNadProjekt
        resources.ApplyResources(Me.LayoutControlItem65, "LayoutControlItem65")
        Me.LayoutControlItem65.Location = New System.Drawing.Point(442, 84)
        Me.LayoutControlItem65.Name = "LayoutControlItem65"
        Me.LayoutControlItem65.Size = New System.Drawing.Size(212, 32)
        Me.LayoutControlItem65.TextSize = New System.Drawing.Size(60, 13)
        '
        'LayoutControlItem10
        '
        Me.LayoutControlItem10.Control = Me.BCalcEditCesta
        resources.ApplyResources(Me.LayoutControlItem10, "LayoutControlItem10")
        Me.LayoutControlItem10.Location = New System.Drawing.Point(200, 318)
        Me.LayoutControlItem10.Name = "LayoutControlItem10"
        Me.LayoutControlItem10.Size = New System.Drawing.Size(170, 30)
        Me.LayoutControlItem10.TextSize = New System.Drawing.Size(60, 13)
        '
        'LayoutControlItem20
        '
        Me.LayoutControlItem20.Control = Me.BTextEditDayHours
        resources.ApplyResources(Me.LayoutControlItem20, "LayoutControlItem20")
        Me.LayoutControlItem20.Location = New System.Drawing.Point(140, 318)
        Me.LayoutControlItem20.Name = "LayoutControlItem20"
        Me.LayoutControlItem20.Size = New System.Drawing.Size(60, 30)
        Me.LayoutControlItem20.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem20.TextVisible = False
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.BCalcEditTrvanie
        resources.ApplyResources(Me.LayoutControlItem4, "LayoutControlItem4")
        Me.LayoutControlItem4.Location = New System.Drawing.Point(0, 318)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(140, 30)
        Me.LayoutControlItem4.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(69, 13)
        Me.LayoutControlItem4.TextToControlDistance = 5
        '
        'LayoutControlItem28
        '
        Me.LayoutControlItem28.Control = Me.BTextEditTag1
        resources.ApplyResources(Me.LayoutControlItem28, "LayoutControlItem28")
        Me.LayoutControlItem28.Location = New System.Drawing.Point(0, 154)
        Me.LayoutControlItem28.Name = "LayoutControlItem28"
        Me.LayoutControlItem28.Size = New System.Drawing.Size(341, 119)
        Me.LayoutControlItem28.TextSize = New System.Drawing.Size(60, 13)
        '
        'LayoutControlItem76
        '
        Me.LayoutControlItem76.Control = Me.BLookUpEditUcastnik
        resources.ApplyResources(Me.LayoutControlItem76, "LayoutControlItem76")
        Me.LayoutControlItem76.Location = New System.Drawing.Point(0, 156)
        Me.LayoutControlItem76.Name = "LayoutControlItem76"
        Me.LayoutControlItem76.Size = New System.Drawing.Size(683, 30)
        Me.LayoutControlItem76.TextSize = New System.Drawing.Size(60, 13)
        '
        'LayoutControlGroup5
        '
        resources.ApplyResources(Me.LayoutControlGroup5, "LayoutControlGroup5")
        Me.LayoutControlGroup5.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem78})
        Me.LayoutControlGroup5.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup5.Name = "LayoutControlGroup5"
        Me.LayoutControlGroup5.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup5.Size = New System.Drawing.Size(683, 170)
        '
        'LayoutControlItem78
        '
        Me.LayoutControlItem78.Control = Me.UPanelListViewUcastnici1
        resources.ApplyResources(Me.LayoutControlItem78, "LayoutControlItem78")
        Me.LayoutControlItem78.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem78.Name = "LayoutControlItem78"
        Me.LayoutControlItem78.Size = New System.Drawing.Size(675, 145)
        Me.LayoutControlItem78.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem78.TextVisible = False
        '
        'LayoutControlGroup1
        '
        resources.ApplyResources(Me.LayoutControlGroup1, "LayoutControlGroup1")
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlGroup2, Me.LayoutControlGroup3, Me.EmptySpaceItem1})
        Me.LayoutControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(693, 538)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlGroup2
        '
        resources.ApplyResources(Me.LayoutControlGroup2, "LayoutControlGroup2")
        Me.LayoutControlGroup2.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem6, Me.LayoutControlItem32, Me.LayoutControlItem3, Me.TabbedControlGroup1, Me.LayoutControlItem2, Me.LayoutControlItem16})
        Me.LayoutControlGroup2.Location = New System.Drawing.Point(0, 207)
        Me.LayoutControlGroup2.Name = "LayoutControlGroup2"
        Me.LayoutControlGroup2.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup2.Size = New System.Drawing.Size(691, 329)
        '
        'LayoutControlItem6
        '
        Me.LayoutControlItem6.Control = Me.BSearchLookUpEditXnoOsoba
        resources.ApplyResources(Me.LayoutControlItem6, "LayoutControlItem6")
        Me.LayoutControlItem6.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem6.Name = "LayoutControlItem6"
        Me.LayoutControlItem6.Size = New System.Drawing.Size(342, 30)
        Me.LayoutControlItem6.TextSize = New System.Drawing.Size(60, 13)
        '
        'LayoutControlItem32
        '
        Me.LayoutControlItem32.Control = Me.bTextEditMiesto
        resources.ApplyResources(Me.LayoutControlItem32, "LayoutControlItem32")
        Me.LayoutControlItem32.Location = New System.Drawing.Point(342, 0)
        Me.LayoutControlItem32.Name = "LayoutControlItem32"
        Me.LayoutControlItem32.Size = New System.Drawing.Size(343, 30)
        Me.LayoutControlItem32.TextSize = New System.Drawing.Size(60, 13)
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.BEnumGridLookUpEditTypKazualie
        resources.ApplyResources(Me.LayoutControlItem3, "LayoutControlItem3")
        Me.LayoutControlItem3.Location = New System.Drawing.Point(0, 30)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(342, 30)
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(60, 13)
        '
        'TabbedControlGroup1
        '
        resources.ApplyResources(Me.TabbedControlGroup1, "TabbedControlGroup1")
        Me.TabbedControlGroup1.Location = New System.Drawing.Point(0, 92)
        Me.TabbedControlGroup1.Name = "TabbedControlGroup1"
        Me.TabbedControlGroup1.SelectedTabPage = Me.LayoutControlGroup4
        Me.TabbedControlGroup1.SelectedTabPageIndex = 0
        Me.TabbedControlGroup1.Size = New System.Drawing.Size(685, 213)
        Me.TabbedControlGroup1.TabPages.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlGroup4})
        '
        'LayoutControlGroup4
        '
        Me.LayoutControlGroup4.CaptionImage = My.Resources.Resources.Paper_Clip
        resources.ApplyResources(Me.LayoutControlGroup4, "LayoutControlGroup4")
        Me.LayoutControlGroup4.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem8})
        Me.LayoutControlGroup4.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup4.Name = "LayoutControlGroup4"
        Me.LayoutControlGroup4.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup4.Size = New System.Drawing.Size(677, 180)
        '
        'LayoutControlItem8
        '
        Me.LayoutControlItem8.Control = Me.UPanelGridFileEcoSun1
        resources.ApplyResources(Me.LayoutControlItem8, "LayoutControlItem8")
        Me.LayoutControlItem8.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem8.Name = "LayoutControlItem8"
        Me.LayoutControlItem8.Size = New System.Drawing.Size(677, 180)
        Me.LayoutControlItem8.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem8.TextVisible = False
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.BSearchLookUpEditMiestoKrstu
        resources.ApplyResources(Me.LayoutControlItem2, "LayoutControlItem2")
        Me.LayoutControlItem2.Location = New System.Drawing.Point(342, 30)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(343, 62)
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(60, 13)
        '
        'LayoutControlItem16
        '
        Me.LayoutControlItem16.Control = Me.BSimpleButtonDalsiKrok
        resources.ApplyResources(Me.LayoutControlItem16, "LayoutControlItem16")
        Me.LayoutControlItem16.Location = New System.Drawing.Point(0, 60)
        Me.LayoutControlItem16.Name = "LayoutControlItem16"
        Me.LayoutControlItem16.Size = New System.Drawing.Size(342, 32)
        Me.LayoutControlItem16.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem16.TextVisible = False
        '
        'LayoutControlGroup3
        '
        resources.ApplyResources(Me.LayoutControlGroup3, "LayoutControlGroup3")
        Me.LayoutControlGroup3.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem19, Me.LayoutControlItem37, Me.LayoutControlItem39, Me.LayoutControlItem33, Me.LayoutControlItem35, Me.LayoutControlItem36, Me.LayoutControlItem34, Me.LayoutControlItem46, Me.LayoutControlItem43, Me.LayoutControlItem7, Me.EmptySpaceItem4, Me.LayoutControlItem48})
        Me.LayoutControlGroup3.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup3.Name = "LayoutControlGroup3"
        Me.LayoutControlGroup3.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup3.Size = New System.Drawing.Size(691, 197)
        '
        'LayoutControlItem19
        '
        Me.LayoutControlItem19.Control = Me.bTextEditPredmet
        resources.ApplyResources(Me.LayoutControlItem19, "LayoutControlItem19")
        Me.LayoutControlItem19.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem19.Name = "LayoutControlItem19"
        Me.LayoutControlItem19.Size = New System.Drawing.Size(685, 30)
        Me.LayoutControlItem19.TextSize = New System.Drawing.Size(60, 13)
        '
        'LayoutControlItem37
        '
        Me.LayoutControlItem37.Control = Me.edLabel
        resources.ApplyResources(Me.LayoutControlItem37, "LayoutControlItem37")
        Me.LayoutControlItem37.Location = New System.Drawing.Point(0, 30)
        Me.LayoutControlItem37.Name = "LayoutControlItem37"
        Me.LayoutControlItem37.Size = New System.Drawing.Size(227, 30)
        Me.LayoutControlItem37.TextSize = New System.Drawing.Size(60, 13)
        '
        'LayoutControlItem39
        '
        Me.LayoutControlItem39.Control = Me.edStatus
        resources.ApplyResources(Me.LayoutControlItem39, "LayoutControlItem39")
        Me.LayoutControlItem39.Location = New System.Drawing.Point(227, 30)
        Me.LayoutControlItem39.Name = "LayoutControlItem39"
        Me.LayoutControlItem39.Size = New System.Drawing.Size(214, 30)
        Me.LayoutControlItem39.TextSize = New System.Drawing.Size(60, 13)
        '
        'LayoutControlItem33
        '
        Me.LayoutControlItem33.Control = Me.BDateEditZaciatok
        resources.ApplyResources(Me.LayoutControlItem33, "LayoutControlItem33")
        Me.LayoutControlItem33.Location = New System.Drawing.Point(0, 60)
        Me.LayoutControlItem33.Name = "LayoutControlItem33"
        Me.LayoutControlItem33.Size = New System.Drawing.Size(167, 30)
        Me.LayoutControlItem33.TextSize = New System.Drawing.Size(60, 13)
        '
        'LayoutControlItem35
        '
        Me.LayoutControlItem35.Control = Me.BTimeEditZaciatok
        resources.ApplyResources(Me.LayoutControlItem35, "LayoutControlItem35")
        Me.LayoutControlItem35.Location = New System.Drawing.Point(167, 60)
        Me.LayoutControlItem35.Name = "LayoutControlItem35"
        Me.LayoutControlItem35.Size = New System.Drawing.Size(60, 30)
        Me.LayoutControlItem35.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem35.TextVisible = False
        '
        'LayoutControlItem36
        '
        Me.LayoutControlItem36.Control = Me.BTimeEditKoniec
        resources.ApplyResources(Me.LayoutControlItem36, "LayoutControlItem36")
        Me.LayoutControlItem36.Location = New System.Drawing.Point(167, 90)
        Me.LayoutControlItem36.Name = "LayoutControlItem36"
        Me.LayoutControlItem36.Size = New System.Drawing.Size(60, 30)
        Me.LayoutControlItem36.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem36.TextVisible = False
        '
        'LayoutControlItem34
        '
        Me.LayoutControlItem34.Control = Me.BDateEditKoniec
        resources.ApplyResources(Me.LayoutControlItem34, "LayoutControlItem34")
        Me.LayoutControlItem34.Location = New System.Drawing.Point(0, 90)
        Me.LayoutControlItem34.Name = "LayoutControlItem34"
        Me.LayoutControlItem34.Size = New System.Drawing.Size(167, 30)
        Me.LayoutControlItem34.TextSize = New System.Drawing.Size(60, 13)
        '
        'LayoutControlItem46
        '
        Me.LayoutControlItem46.Control = Me.BCheckEditCelodenna
        resources.ApplyResources(Me.LayoutControlItem46, "LayoutControlItem46")
        Me.LayoutControlItem46.Location = New System.Drawing.Point(227, 60)
        Me.LayoutControlItem46.Name = "LayoutControlItem46"
        Me.LayoutControlItem46.Size = New System.Drawing.Size(214, 30)
        Me.LayoutControlItem46.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem46.TextVisible = False
        '
        'LayoutControlItem48
        '
        Me.LayoutControlItem48.Control = Me.BLookUpEditResource
        resources.ApplyResources(Me.LayoutControlItem48, "LayoutControlItem48")
        Me.LayoutControlItem48.Location = New System.Drawing.Point(441, 30)
        Me.LayoutControlItem48.Name = "LayoutControlItem48"
        Me.LayoutControlItem48.Size = New System.Drawing.Size(244, 30)
        Me.LayoutControlItem48.TextSize = New System.Drawing.Size(60, 13)
        '
        'LayoutControlItem43
        '
        Me.LayoutControlItem43.Control = Me.BMemoEditPopisSchodzky
        resources.ApplyResources(Me.LayoutControlItem43, "LayoutControlItem43")
        Me.LayoutControlItem43.Location = New System.Drawing.Point(0, 120)
        Me.LayoutControlItem43.Name = "LayoutControlItem43"
        Me.LayoutControlItem43.Size = New System.Drawing.Size(685, 53)
        Me.LayoutControlItem43.TextSize = New System.Drawing.Size(60, 13)
        '
        'LayoutControlItem7
        '
        Me.LayoutControlItem7.Control = Me.BCheckEditKalendar
        resources.ApplyResources(Me.LayoutControlItem7, "LayoutControlItem7")
        Me.LayoutControlItem7.Location = New System.Drawing.Point(227, 90)
        Me.LayoutControlItem7.Name = "LayoutControlItem7"
        Me.LayoutControlItem7.Size = New System.Drawing.Size(214, 30)
        Me.LayoutControlItem7.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem7.TextVisible = False
        '
        'EmptySpaceItem4
        '
        Me.EmptySpaceItem4.AllowHotTrack = False
        resources.ApplyResources(Me.EmptySpaceItem4, "EmptySpaceItem4")
        Me.EmptySpaceItem4.Location = New System.Drawing.Point(441, 60)
        Me.EmptySpaceItem4.Name = "EmptySpaceItem4"
        Me.EmptySpaceItem4.Size = New System.Drawing.Size(244, 60)
        Me.EmptySpaceItem4.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        resources.ApplyResources(Me.EmptySpaceItem1, "EmptySpaceItem1")
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(0, 197)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(691, 10)
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'BarButtonItemTrovy2
        '
        resources.ApplyResources(Me.BarButtonItemTrovy2, "BarButtonItemTrovy2")
        Me.BarButtonItemTrovy2.Id = 11
        Me.BarButtonItemTrovy2.Name = "BarButtonItemTrovy2"
        Me.BarButtonItemTrovy2.Tag = "3"
        '
        'BarButtonItem2
        '
        resources.ApplyResources(Me.BarButtonItem2, "BarButtonItem2")
        Me.BarButtonItem2.Id = 12
        Me.BarButtonItem2.Name = "BarButtonItem2"
        Me.BarButtonItem2.Tag = "4"
        '
        'BarButtonItem3
        '
        resources.ApplyResources(Me.BarButtonItem3, "BarButtonItem3")
        Me.BarButtonItem3.Id = 13
        Me.BarButtonItem3.Name = "BarButtonItem3"
        Me.BarButtonItem3.Tag = "5"
        '
        'BarButtonItemTrovy1
        '
        resources.ApplyResources(Me.BarButtonItemTrovy1, "BarButtonItemTrovy1")
        Me.BarButtonItemTrovy1.Glyph = CType(resources.GetObject("BarButtonItemTrovy1.Glyph"), System.Drawing.Image)
        Me.BarButtonItemTrovy1.Id = 10
        Me.BarButtonItemTrovy1.Name = "BarButtonItemTrovy1"
        Me.BarButtonItemTrovy1.Tag = "1"
        '
        'BarButtonItem1
        '
        resources.ApplyResources(Me.BarButtonItem1, "BarButtonItem1")
        Me.BarButtonItem1.Id = 9
        Me.BarButtonItem1.Name = "BarButtonItem1"
        '
        'LayoutControlItem13
        '
        resources.ApplyResources(Me.LayoutControlItem13, "LayoutControlItem13")
        Me.LayoutControlItem13.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem13.Name = "LayoutControlItem13"
        Me.LayoutControlItem13.Size = New System.Drawing.Size(217, 35)
        Me.LayoutControlItem13.TextSize = New System.Drawing.Size(73, 13)
        '
        'LayoutControlItem5
        '
        resources.ApplyResources(Me.LayoutControlItem5, "LayoutControlItem5")
        Me.LayoutControlItem5.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem5.Name = "LayoutControlItem13"
        Me.LayoutControlItem5.Size = New System.Drawing.Size(217, 35)
        Me.LayoutControlItem5.TextSize = New System.Drawing.Size(73, 13)
        '
        'LayoutControlItem14
        '
        resources.ApplyResources(Me.LayoutControlItem14, "LayoutControlItem14")
        Me.LayoutControlItem14.Location = New System.Drawing.Point(0, 172)
        Me.LayoutControlItem14.Name = "LayoutControlItem4"
        Me.LayoutControlItem14.Size = New System.Drawing.Size(251, 31)
        Me.LayoutControlItem14.TextSize = New System.Drawing.Size(69, 13)
        '
        'barButtonSendMessage
        '
        Me.barButtonSendMessage.ActAsDropDown = True
        resources.ApplyResources(Me.barButtonSendMessage, "barButtonSendMessage")
        Me.barButtonSendMessage.Glyph = CType(resources.GetObject("barButtonSendMessage.Glyph"), System.Drawing.Image)
        Me.barButtonSendMessage.Id = 8
        Me.barButtonSendMessage.Name = "barButtonSendMessage"
        '
        'BarButtonItem4
        '
        resources.ApplyResources(Me.BarButtonItem4, "BarButtonItem4")
        Me.BarButtonItem4.Id = 14
        Me.BarButtonItem4.Name = "BarButtonItem4"
        '
        'BarCheckItem1
        '
        resources.ApplyResources(Me.BarCheckItem1, "BarCheckItem1")
        Me.BarCheckItem1.Id = 15
        Me.BarCheckItem1.Name = "BarCheckItem1"
        '
        'EditMelvavelPlanKazualia
        '
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.BLayoutControl1)
        Me.ModulLock = ObneDor.Fw.Base.eAplikaciaTyp.Melvavel_Kazualia
        Me.Name = "EditMelvavelPlanKazualia"
        Me.Opacity = 0R
        Me.Controls.SetChildIndex(Me.UcStyriEditTlacitka1, 0)
        Me.Controls.SetChildIndex(Me.BLayoutControl1, 0)
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.RepositoryItemComboBoxVyber, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditKalendar.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BSearchLookUpEditXnoOsoba.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEnumGridLookUpEditTypKazualie.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BSearchLookUpEditMiestoKrstu.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditUcastnik.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BGridLookUpEditNadProjekt.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditTag1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditTag.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpKat3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpKat2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTimeSpanEditTrvanie.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpUctStav.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditTerminDo.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditTerminDo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditResource.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditCelodenna.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BMemoEditPopisSchodzky.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edStatus.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edLabel.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTimeEditKoniec.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTimeEditZaciatok.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditKoniec.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditKoniec.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditZaciatok.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditZaciatok.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.bTextEditMiesto.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.bTextEditPredmet.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditZmeneneDo.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditZmeneneDo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditDayHours.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditCesta.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditTrvanie.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlTerminDokonceniaDo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem21, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem23, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlKat2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlKat3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlTag, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem17, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem65, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem20, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem28, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem76, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem78, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem32, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TabbedControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem16, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem19, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem37, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem39, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem33, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem35, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem36, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem34, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem46, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem48, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem43, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem14, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
End Namespace
