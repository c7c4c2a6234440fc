Namespace EcoSun.Win.Vtz
Partial Class EditSkolenia
    Inherits ObneDor.Fw.Win._frmEditDetail
    ' Poznámka: Nasledujúca funkcia je vyžadovaná pre Návrhára systému Windows Forms
    ' Môže byť upravená pomocou Návrhára systému Windows Forms.  
    ' Neupravujte ju pomocou editora kódu.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EditSkolenia))
        Dim LookUpEditFunkcie1 As ObneDor.Fw.Win.LookUpEditFunkcie = New ObneDor.Fw.Win.LookUpEditFunkcie
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl
        Me.BLookUpEditXnoDruhSkolenia = New ObneDor.Fw.Win.bLookUpEditXno
        Me.BGridLookUpEditXnoPrevadzka = New ObneDor.Fw.Win.bGridLookUpEditXno
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView
        Me.BMemoEditPopisSchodzky = New ObneDor.Fw.Win.bMemoEdit
        Me.DurationEditPripomienka = New DevExpress.XtraScheduler.UI.DurationEdit
        Me.BCheckEditPripomienka = New ObneDor.Fw.Win.bCheckEdit
        Me.BLookUpEditXnoZodpovednyKalendar = New ObneDor.Fw.Win.bLookUpEditXno
        Me.BCheckEditCelodenna = New ObneDor.Fw.Win.bCheckEdit
        Me.BTimeEditKoniec = New ObneDor.Fw.Win.bTimeEdit
        Me.BTimeEditZaciatok = New ObneDor.Fw.Win.bTimeEdit
        Me.BDateEditKoniec = New ObneDor.Fw.Win.bDateEdit
        Me.BDateEditZaciatok = New ObneDor.Fw.Win.bDateEdit
        Me.edStatus = New DevExpress.XtraScheduler.UI.AppointmentStatusEdit
        Me.edLabel = New DevExpress.XtraScheduler.UI.AppointmentLabelEdit
        Me.BTextEditMiesto = New ObneDor.Fw.Win.bTextEdit
        Me.BTextEditPredmet = New ObneDor.Fw.Win.bTextEdit
        Me.BCheckEditKalendar = New ObneDor.Fw.Win.bCheckEdit
        Me.UPanelGridFile1 = New ObneDor.Fw.Win.uPanelGridFile
        Me.RepositoryItemComboBoxVyber = New DevExpress.XtraEditors.Repository.RepositoryItemComboBox
        Me.BLookUpEditXnoZodpovedny = New ObneDor.Fw.Win.bLookUpEditXno
        Me.BSimpleButtonVyberUcastnikov = New ObneDor.Fw.Win.bSimpleButton
        Me.BMemoEditPopis = New ObneDor.Fw.Win.bMemoEdit
        Me.BTextEditZadanie = New ObneDor.Fw.Win.bTextEdit
        Me.UPanelSkoleniaUcastnici = New uPanelGridSkoleniaUcastnici
        Me.BDateEditDatumSkolenia = New ObneDor.Fw.Win.bDateEdit
        Me.BCheckEditDokoncene = New ObneDor.Fw.Win.bCheckEdit
        Me.BDateEditVyberDatumDo = New ObneDor.Fw.Win.bDateEdit
        Me.BLookUpEditXnoOpakovaneSkolenie = New ObneDor.Fw.Win.bLookUpEditXno
        Me.BDateEditTerminSkolenia = New ObneDor.Fw.Win.bDateEdit
        Me.BGridLookUpEditXnoOrganizacia = New ObneDor.Fw.Win.bGridLookUpEditXno
        Me.BGridLookUpEditXno1View = New DevExpress.XtraGrid.Views.Grid.GridView
        Me.LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup
        Me.TabbedControlGroup1 = New DevExpress.XtraLayout.TabbedControlGroup
        Me.LayoutControlGroup3 = New ObneDor.Fw.Win.bLayoutControlGroup
        Me.LayoutControlItem7 = New ObneDor.Fw.Win.bLayoutControlItem
        Me.LayoutControlGroup4 = New ObneDor.Fw.Win.bLayoutControlGroup
        Me.LayoutControlItem12 = New ObneDor.Fw.Win.bLayoutControlItem
        Me.SplitterItem1 = New ObneDor.Fw.Win.bSplitterItem
        Me.TabbedControlGroup2 = New DevExpress.XtraLayout.TabbedControlGroup
        Me.LCGroupZadanie = New ObneDor.Fw.Win.bLayoutControlGroup
        Me.LayoutControlGroup5 = New ObneDor.Fw.Win.bLayoutControlGroup
        Me.EmptySpaceItem3 = New ObneDor.Fw.Win.bEmptySpaceItem
        Me.LayoutControlItem5 = New ObneDor.Fw.Win.bLayoutControlItem
        Me.LayoutControlItem6 = New ObneDor.Fw.Win.bLayoutControlItem
        Me.LayoutControlItem4 = New ObneDor.Fw.Win.bLayoutControlItem
        Me.EmptySpaceItem1 = New ObneDor.Fw.Win.bEmptySpaceItem
        Me.LayoutControlItem10 = New ObneDor.Fw.Win.bLayoutControlItem
        Me.EmptySpaceItem2 = New ObneDor.Fw.Win.bEmptySpaceItem
        Me.LayoutControlItem11 = New ObneDor.Fw.Win.bLayoutControlItem
        Me.LayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem
        Me.LayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem
        Me.LayoutControlItem13 = New ObneDor.Fw.Win.bLayoutControlItem
        Me.LayoutControlItem8 = New ObneDor.Fw.Win.bLayoutControlItem
        Me.LayoutControlItem9 = New ObneDor.Fw.Win.bLayoutControlItem
        Me.EmptySpaceItem4 = New ObneDor.Fw.Win.bEmptySpaceItem
        Me.LayoutControlItem29 = New ObneDor.Fw.Win.bLayoutControlItem
        Me.LayoutControlItem3 = New ObneDor.Fw.Win.bLayoutControlItem
        Me.LayoutControlItem30 = New ObneDor.Fw.Win.bLayoutControlItem
        Me.GroupKalendar = New ObneDor.Fw.Win.bLayoutControlGroup
        Me.LayoutControlItem14 = New ObneDor.Fw.Win.bLayoutControlItem
        Me.LayoutControlItem15 = New ObneDor.Fw.Win.bLayoutControlItem
        Me.LayoutControlItem16 = New ObneDor.Fw.Win.bLayoutControlItem
        Me.LayoutControlItem17 = New ObneDor.Fw.Win.bLayoutControlItem
        Me.LayoutControlItem18 = New ObneDor.Fw.Win.bLayoutControlItem
        Me.LayoutControlItem19 = New ObneDor.Fw.Win.bLayoutControlItem
        Me.LayoutControlItem20 = New ObneDor.Fw.Win.bLayoutControlItem
        Me.LayoutControlItem21 = New ObneDor.Fw.Win.bLayoutControlItem
        Me.LayoutControlItem22 = New ObneDor.Fw.Win.bLayoutControlItem
        Me.LayoutControlItem23 = New ObneDor.Fw.Win.bLayoutControlItem
        Me.LayoutControlItem24 = New ObneDor.Fw.Win.bLayoutControlItem
        Me.LayoutControlItem25 = New ObneDor.Fw.Win.bLayoutControlItem
        Me.EmptySpaceItem7 = New ObneDor.Fw.Win.bEmptySpaceItem
        Me.LayoutControlItem26 = New ObneDor.Fw.Win.bLayoutControlItem
        Me.LayoutControlItemPrevadzka = New ObneDor.Fw.Win.bLayoutControlItem
        Me.LayoutControlItem39 = New ObneDor.Fw.Win.bLayoutControlItem
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.BLookUpEditXnoDruhSkolenia.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BGridLookUpEditXnoPrevadzka.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BMemoEditPopisSchodzky.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DurationEditPripomienka.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditPripomienka.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditXnoZodpovednyKalendar.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditCelodenna.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTimeEditKoniec.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTimeEditZaciatok.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditKoniec.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditKoniec.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditZaciatok.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditZaciatok.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edStatus.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edLabel.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditMiesto.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditPredmet.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditKalendar.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemComboBoxVyber, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditXnoZodpovedny.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BMemoEditPopis.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditZadanie.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditDatumSkolenia.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditDatumSkolenia.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditDokoncene.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditVyberDatumDo.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditVyberDatumDo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditXnoOpakovaneSkolenie.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditTerminSkolenia.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditTerminSkolenia.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BGridLookUpEditXnoOrganizacia.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BGridLookUpEditXno1View, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TabbedControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SplitterItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TabbedControlGroup2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LCGroupZadanie, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem29, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem30, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupKalendar, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem16, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem17, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem18, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem19, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem20, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem21, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem22, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem23, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem24, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem25, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem26, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemPrevadzka, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem39, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BarButtonItemNovy
        '
        Me.BarButtonItemNovy.ImageOptions.Image = CType(resources.GetObject("BarButtonItemNovy.ImageOptions.Image"), System.Drawing.Image)
        '
        'BarButtonItemUlozZavri
        '
        Me.BarButtonItemUlozZavri.ImageOptions.Image = CType(resources.GetObject("BarButtonItemUlozZavri.ImageOptions.Image"), System.Drawing.Image)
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
        Me.BarStaticItemNadpis.ItemAppearance.Normal.ForeColor = CType(resources.GetObject("BarStaticItemNadpis.ItemAppearance.Normal.ForeColor"), System.Drawing.Color)
        Me.BarStaticItemNadpis.ItemAppearance.Normal.Options.UseFont = True
        Me.BarStaticItemNadpis.ItemAppearance.Normal.Options.UseForeColor = True
        '
        'BarButtonItemUloz
        '
        Me.BarButtonItemUloz.ImageOptions.Image = CType(resources.GetObject("BarButtonItemUloz.ImageOptions.Image"), System.Drawing.Image)
        '
        'BLayoutControl1
        '
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditXnoDruhSkolenia)
        Me.BLayoutControl1.Controls.Add(Me.BGridLookUpEditXnoPrevadzka)
        Me.BLayoutControl1.Controls.Add(Me.BMemoEditPopisSchodzky)
        Me.BLayoutControl1.Controls.Add(Me.DurationEditPripomienka)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditPripomienka)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditXnoZodpovednyKalendar)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditCelodenna)
        Me.BLayoutControl1.Controls.Add(Me.BTimeEditKoniec)
        Me.BLayoutControl1.Controls.Add(Me.BTimeEditZaciatok)
        Me.BLayoutControl1.Controls.Add(Me.BDateEditKoniec)
        Me.BLayoutControl1.Controls.Add(Me.BDateEditZaciatok)
        Me.BLayoutControl1.Controls.Add(Me.edStatus)
        Me.BLayoutControl1.Controls.Add(Me.edLabel)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditMiesto)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditPredmet)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditKalendar)
        Me.BLayoutControl1.Controls.Add(Me.UPanelGridFile1)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditXnoZodpovedny)
        Me.BLayoutControl1.Controls.Add(Me.BSimpleButtonVyberUcastnikov)
        Me.BLayoutControl1.Controls.Add(Me.BMemoEditPopis)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditZadanie)
        Me.BLayoutControl1.Controls.Add(Me.UPanelSkoleniaUcastnici)
        Me.BLayoutControl1.Controls.Add(Me.BDateEditDatumSkolenia)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditDokoncene)
        Me.BLayoutControl1.Controls.Add(Me.BDateEditVyberDatumDo)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditXnoOpakovaneSkolenie)
        Me.BLayoutControl1.Controls.Add(Me.BDateEditTerminSkolenia)
        Me.BLayoutControl1.Controls.Add(Me.BGridLookUpEditXnoOrganizacia)
        resources.ApplyResources(Me.BLayoutControl1, "BLayoutControl1")
        Me.BLayoutControl1.LayoutVersion = "1"
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Nullable(Of System.Drawing.Rectangle)(New System.Drawing.Rectangle(1190, 196, 250, 350))
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.OptionsView.UseSkinIndents = False
        Me.BLayoutControl1.Root = Me.LayoutControlGroup1
        '
        'BLookUpEditXnoDruhSkolenia
        '
        Me.BLookUpEditXnoDruhSkolenia.DajLenPrezeranie = False
        Me.BLookUpEditXnoDruhSkolenia.DetailMember = Nothing
        Me.BLookUpEditXnoDruhSkolenia.EditValueObject = Nothing
        Me.BLookUpEditXnoDruhSkolenia.EnterIndex = 0
        Me.BLookUpEditXnoDruhSkolenia.EnterMoveNextControl = True
        Me.BLookUpEditXnoDruhSkolenia.EnterStop = False
        Me.BLookUpEditXnoDruhSkolenia.Funkcie = Nothing
        Me.BLookUpEditXnoDruhSkolenia.HodnotaAutomatickyPamatat = True
        resources.ApplyResources(Me.BLookUpEditXnoDruhSkolenia, "BLookUpEditXnoDruhSkolenia")
        Me.BLookUpEditXnoDruhSkolenia.MenuManager = Me.BarManagerEdit
        Me.BLookUpEditXnoDruhSkolenia.Name = "BLookUpEditXnoDruhSkolenia"
        Me.BLookUpEditXnoDruhSkolenia.NoCriteriaAutoHodnota = False
        Me.BLookUpEditXnoDruhSkolenia.NoUpAndDown = True
        Me.BLookUpEditXnoDruhSkolenia.ParentObject = Nothing
        Me.BLookUpEditXnoDruhSkolenia.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpEditXnoDruhSkolenia.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BLookUpEditXnoDruhSkolenia.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BLookUpEditXnoDruhSkolenia.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpEditXnoDruhSkolenia.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditXnoDruhSkolenia.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditXnoDruhSkolenia.Properties.NullText = resources.GetString("BLookUpEditXnoDruhSkolenia.Properties.NullText")
        Me.BLookUpEditXnoDruhSkolenia.StyleController = Me.BLayoutControl1
        Me.BLookUpEditXnoDruhSkolenia.VypniEditTlacitka = True
        Me.BLookUpEditXnoDruhSkolenia.VypniGridTlacitko = False
        Me.BLookUpEditXnoDruhSkolenia.VypniNovy = False
        Me.BLookUpEditXnoDruhSkolenia.VypniTriBodkyTlacitka = False
        '
        'BGridLookUpEditXnoPrevadzka
        '
        Me.BGridLookUpEditXnoPrevadzka.DetailMember = Nothing
        resources.ApplyResources(Me.BGridLookUpEditXnoPrevadzka, "BGridLookUpEditXnoPrevadzka")
        Me.BGridLookUpEditXnoPrevadzka.EditValueObject = Nothing
        Me.BGridLookUpEditXnoPrevadzka.EnterIndex = 0
        Me.BGridLookUpEditXnoPrevadzka.EnterMoveNextControl = True
        Me.BGridLookUpEditXnoPrevadzka.EnterStop = False
        LookUpEditFunkcie1.LookUpEdit = Nothing
        Me.BGridLookUpEditXnoPrevadzka.Funkcie = LookUpEditFunkcie1
        Me.BGridLookUpEditXnoPrevadzka.HodnotaAutomatickyPamatat = True
        Me.BGridLookUpEditXnoPrevadzka.MenuManager = Me.BarManagerEdit
        Me.BGridLookUpEditXnoPrevadzka.Name = "BGridLookUpEditXnoPrevadzka"
        Me.BGridLookUpEditXnoPrevadzka.NoCriteriaAutoHodnota = False
        Me.BGridLookUpEditXnoPrevadzka.NoUpAndDown = False
        Me.BGridLookUpEditXnoPrevadzka.ParentObject = Nothing
        Me.BGridLookUpEditXnoPrevadzka.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BGridLookUpEditXnoPrevadzka.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BGridLookUpEditXnoPrevadzka.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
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
        'BMemoEditPopisSchodzky
        '
        resources.ApplyResources(Me.BMemoEditPopisSchodzky, "BMemoEditPopisSchodzky")
        Me.BMemoEditPopisSchodzky.MenuManager = Me.BarManagerEdit
        Me.BMemoEditPopisSchodzky.Name = "BMemoEditPopisSchodzky"
        Me.BMemoEditPopisSchodzky.NoUpAndDown = False
        Me.BMemoEditPopisSchodzky.StyleController = Me.BLayoutControl1
        '
        'DurationEditPripomienka
        '
        resources.ApplyResources(Me.DurationEditPripomienka, "DurationEditPripomienka")
        Me.DurationEditPripomienka.MenuManager = Me.BarManagerEdit
        Me.DurationEditPripomienka.Name = "DurationEditPripomienka"
        Me.DurationEditPripomienka.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("DurationEditPripomienka.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.DurationEditPripomienka.Properties.DisabledStateText = Nothing
        Me.DurationEditPripomienka.Properties.ShowEmptyItem = False
        Me.DurationEditPripomienka.StyleController = Me.BLayoutControl1
        '
        'BCheckEditPripomienka
        '
        Me.BCheckEditPripomienka.EnterIndex = 0
        Me.BCheckEditPripomienka.EnterMoveNextControl = True
        Me.BCheckEditPripomienka.EnterStop = False
        Me.BCheckEditPripomienka.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditPripomienka, "BCheckEditPripomienka")
        Me.BCheckEditPripomienka.MenuManager = Me.BarManagerEdit
        Me.BCheckEditPripomienka.Name = "BCheckEditPripomienka"
        Me.BCheckEditPripomienka.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BCheckEditPripomienka.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BCheckEditPripomienka.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BCheckEditPripomienka.Properties.Caption = resources.GetString("BCheckEditPripomienka.Properties.Caption")
        Me.BCheckEditPripomienka.StyleController = Me.BLayoutControl1
        '
        'BLookUpEditXnoZodpovednyKalendar
        '
        Me.BLookUpEditXnoZodpovednyKalendar.DajLenPrezeranie = False
        Me.BLookUpEditXnoZodpovednyKalendar.DetailMember = Nothing
        Me.BLookUpEditXnoZodpovednyKalendar.EditValueObject = Nothing
        Me.BLookUpEditXnoZodpovednyKalendar.EnterIndex = 0
        Me.BLookUpEditXnoZodpovednyKalendar.EnterMoveNextControl = True
        Me.BLookUpEditXnoZodpovednyKalendar.EnterStop = False
        Me.BLookUpEditXnoZodpovednyKalendar.Funkcie = Nothing
        Me.BLookUpEditXnoZodpovednyKalendar.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpEditXnoZodpovednyKalendar, "BLookUpEditXnoZodpovednyKalendar")
        Me.BLookUpEditXnoZodpovednyKalendar.MenuManager = Me.BarManagerEdit
        Me.BLookUpEditXnoZodpovednyKalendar.Name = "BLookUpEditXnoZodpovednyKalendar"
        Me.BLookUpEditXnoZodpovednyKalendar.NoCriteriaAutoHodnota = False
        Me.BLookUpEditXnoZodpovednyKalendar.NoUpAndDown = True
        Me.BLookUpEditXnoZodpovednyKalendar.ParentObject = Nothing
        Me.BLookUpEditXnoZodpovednyKalendar.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpEditXnoZodpovednyKalendar.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BLookUpEditXnoZodpovednyKalendar.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BLookUpEditXnoZodpovednyKalendar.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpEditXnoZodpovednyKalendar.Properties.BestFitMode = DevExpress.XtraEditors.Controls.BestFitMode.BestFitResizePopup
        Me.BLookUpEditXnoZodpovednyKalendar.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditXnoZodpovednyKalendar.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditXnoZodpovednyKalendar.Properties.NullText = resources.GetString("BLookUpEditXnoZodpovednyKalendar.Properties.NullText")
        Me.BLookUpEditXnoZodpovednyKalendar.StyleController = Me.BLayoutControl1
        Me.BLookUpEditXnoZodpovednyKalendar.VypniEditTlacitka = False
        Me.BLookUpEditXnoZodpovednyKalendar.VypniGridTlacitko = False
        Me.BLookUpEditXnoZodpovednyKalendar.VypniNovy = False
        Me.BLookUpEditXnoZodpovednyKalendar.VypniTriBodkyTlacitka = False
        '
        'BCheckEditCelodenna
        '
        Me.BCheckEditCelodenna.EnterIndex = 0
        Me.BCheckEditCelodenna.EnterMoveNextControl = True
        Me.BCheckEditCelodenna.EnterStop = False
        Me.BCheckEditCelodenna.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditCelodenna, "BCheckEditCelodenna")
        Me.BCheckEditCelodenna.MenuManager = Me.BarManagerEdit
        Me.BCheckEditCelodenna.Name = "BCheckEditCelodenna"
        Me.BCheckEditCelodenna.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BCheckEditCelodenna.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BCheckEditCelodenna.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BCheckEditCelodenna.Properties.Caption = resources.GetString("BCheckEditCelodenna.Properties.Caption")
        Me.BCheckEditCelodenna.StyleController = Me.BLayoutControl1
        '
        'BTimeEditKoniec
        '
        resources.ApplyResources(Me.BTimeEditKoniec, "BTimeEditKoniec")
        Me.BTimeEditKoniec.EnterMoveNextControl = True
        Me.BTimeEditKoniec.MenuManager = Me.BarManagerEdit
        Me.BTimeEditKoniec.Name = "BTimeEditKoniec"
        Me.BTimeEditKoniec.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BTimeEditKoniec.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BTimeEditKoniec.StyleController = Me.BLayoutControl1
        '
        'BTimeEditZaciatok
        '
        resources.ApplyResources(Me.BTimeEditZaciatok, "BTimeEditZaciatok")
        Me.BTimeEditZaciatok.EnterMoveNextControl = True
        Me.BTimeEditZaciatok.MenuManager = Me.BarManagerEdit
        Me.BTimeEditZaciatok.Name = "BTimeEditZaciatok"
        Me.BTimeEditZaciatok.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BTimeEditZaciatok.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BTimeEditZaciatok.StyleController = Me.BLayoutControl1
        '
        'BDateEditKoniec
        '
        resources.ApplyResources(Me.BDateEditKoniec, "BDateEditKoniec")
        Me.BDateEditKoniec.EnterIndex = 0
        Me.BDateEditKoniec.EnterMoveNextControl = True
        Me.BDateEditKoniec.EnterStop = False
        Me.BDateEditKoniec.HodnotaAutomatickyPamatat = False
        Me.BDateEditKoniec.MenuManager = Me.BarManagerEdit
        Me.BDateEditKoniec.Name = "BDateEditKoniec"
        Me.BDateEditKoniec.NoUpAndDown = False
        Me.BDateEditKoniec.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BDateEditKoniec.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BDateEditKoniec.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BDateEditKoniec.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BDateEditKoniec.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDateEditKoniec.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDateEditKoniec.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDateEditKoniec.Properties.CalendarTimeProperties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDateEditKoniec.Properties.DisplayFormat.FormatString = "ddd dd.MM.yyyy"
        Me.BDateEditKoniec.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.BDateEditKoniec.Properties.Mask.EditMask = resources.GetString("BDateEditKoniec.Properties.Mask.EditMask")
        Me.BDateEditKoniec.Properties.Mask.MaskType = CType(resources.GetObject("BDateEditKoniec.Properties.Mask.MaskType"), DevExpress.XtraEditors.Mask.MaskType)
        Me.BDateEditKoniec.Properties.NullDate = New Date(CType(0, Long))
        Me.BDateEditKoniec.Properties.ShowWeekNumbers = True
        Me.BDateEditKoniec.StyleController = Me.BLayoutControl1
        '
        'BDateEditZaciatok
        '
        resources.ApplyResources(Me.BDateEditZaciatok, "BDateEditZaciatok")
        Me.BDateEditZaciatok.EnterIndex = 0
        Me.BDateEditZaciatok.EnterMoveNextControl = True
        Me.BDateEditZaciatok.EnterStop = False
        Me.BDateEditZaciatok.HodnotaAutomatickyPamatat = False
        Me.BDateEditZaciatok.MenuManager = Me.BarManagerEdit
        Me.BDateEditZaciatok.Name = "BDateEditZaciatok"
        Me.BDateEditZaciatok.NoUpAndDown = False
        Me.BDateEditZaciatok.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BDateEditZaciatok.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BDateEditZaciatok.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BDateEditZaciatok.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BDateEditZaciatok.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDateEditZaciatok.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDateEditZaciatok.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDateEditZaciatok.Properties.CalendarTimeProperties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDateEditZaciatok.Properties.DisplayFormat.FormatString = "ddd dd.MM.yyyy"
        Me.BDateEditZaciatok.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.BDateEditZaciatok.Properties.Mask.EditMask = resources.GetString("BDateEditZaciatok.Properties.Mask.EditMask")
        Me.BDateEditZaciatok.Properties.Mask.MaskType = CType(resources.GetObject("BDateEditZaciatok.Properties.Mask.MaskType"), DevExpress.XtraEditors.Mask.MaskType)
        Me.BDateEditZaciatok.Properties.NullDate = New Date(CType(0, Long))
        Me.BDateEditZaciatok.Properties.ShowWeekNumbers = True
        Me.BDateEditZaciatok.StyleController = Me.BLayoutControl1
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
        Me.edLabel.StyleController = Me.BLayoutControl1
        '
        'BTextEditMiesto
        '
        Me.BTextEditMiesto.EnterIndex = 0
        Me.BTextEditMiesto.EnterMoveNextControl = True
        Me.BTextEditMiesto.EnterStop = False
        Me.BTextEditMiesto.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditMiesto, "BTextEditMiesto")
        Me.BTextEditMiesto.MenuManager = Me.BarManagerEdit
        Me.BTextEditMiesto.Name = "BTextEditMiesto"
        Me.BTextEditMiesto.NoUpAndDown = False
        Me.BTextEditMiesto.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BTextEditMiesto.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BTextEditMiesto.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditMiesto.ReadOnlyKeepNormalColors = True
        Me.BTextEditMiesto.StyleController = Me.BLayoutControl1
        '
        'BTextEditPredmet
        '
        Me.BTextEditPredmet.EnterIndex = 0
        Me.BTextEditPredmet.EnterMoveNextControl = True
        Me.BTextEditPredmet.EnterStop = False
        Me.BTextEditPredmet.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditPredmet, "BTextEditPredmet")
        Me.BTextEditPredmet.MenuManager = Me.BarManagerEdit
        Me.BTextEditPredmet.Name = "BTextEditPredmet"
        Me.BTextEditPredmet.NoUpAndDown = False
        Me.BTextEditPredmet.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BTextEditPredmet.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BTextEditPredmet.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditPredmet.ReadOnlyKeepNormalColors = True
        Me.BTextEditPredmet.StyleController = Me.BLayoutControl1
        '
        'BCheckEditKalendar
        '
        Me.BCheckEditKalendar.EnterIndex = 0
        Me.BCheckEditKalendar.EnterMoveNextControl = True
        Me.BCheckEditKalendar.EnterStop = False
        Me.BCheckEditKalendar.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditKalendar, "BCheckEditKalendar")
        Me.BCheckEditKalendar.MenuManager = Me.BarManagerEdit
        Me.BCheckEditKalendar.Name = "BCheckEditKalendar"
        Me.BCheckEditKalendar.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BCheckEditKalendar.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BCheckEditKalendar.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BCheckEditKalendar.Properties.Caption = resources.GetString("BCheckEditKalendar.Properties.Caption")
        Me.BCheckEditKalendar.StyleController = Me.BLayoutControl1
        '
        'UPanelGridFile1
        '
        Me.UPanelGridFile1.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.UPanelGridFile1.BarBackgroundColor = System.Drawing.Color.Transparent
        Me.UPanelGridFile1.ChangeColumnsDict = Nothing
        Me.UPanelGridFile1.DataObjectType = Nothing
        Me.UPanelGridFile1.DataSource = Nothing
        Me.UPanelGridFile1.DataTypeCollection = Nothing
        Me.UPanelGridFile1.DC_Postfix = ""
        Me.UPanelGridFile1.filteringUIContext = Nothing
        Me.UPanelGridFile1.FormatColumnsDict = Nothing
        Me.UPanelGridFile1.GridID = Nothing
        Me.UPanelGridFile1.GridStatusBar = 0
        Me.UPanelGridFile1.IsLinqDatasource = False
        Me.UPanelGridFile1.jePrezeraciMod = False
        Me.UPanelGridFile1.LinqIFSource = Nothing
        resources.ApplyResources(Me.UPanelGridFile1, "UPanelGridFile1")
        Me.UPanelGridFile1.MaSumary = False
        Me.UPanelGridFile1.NahradnyTypPreTlacak = Nothing
        Me.UPanelGridFile1.Name = "UPanelGridFile1"
        Me.UPanelGridFile1.NazovPracovnehoPrvku = Nothing
        Me.UPanelGridFile1.NechcemNacitavatPohlady = False
        Me.UPanelGridFile1.NechcemSpravuFiltrov = False
        Me.UPanelGridFile1.NedavatMesiacDoTextu = False
        Me.UPanelGridFile1.NotSaveRestore = False
        Me.UPanelGridFile1.oAplikaciaData = Nothing
        Me.UPanelGridFile1.oAplikaciaWin = Nothing
        Me.UPanelGridFile1.ObdobiePanelu = Nothing
        Me.UPanelGridFile1.Oid = ""
        Me.UPanelGridFile1.ParentForm1 = Me
        Me.UPanelGridFile1.ParentPanel = Nothing
        Me.UPanelGridFile1.PivotForm = Nothing
        Me.UPanelGridFile1.PomObjectType = Nothing
        Me.UPanelGridFile1.PovolDragDropNaPaneli = False
        Me.UPanelGridFile1.PriamaTlac = False
        Me.UPanelGridFile1.QuickSearchEnabled = False
        Me.UPanelGridFile1.RepositoryItemComboBoxVyber = Me.RepositoryItemComboBoxVyber
        Me.UPanelGridFile1.RiadkovaEditacia = False
        Me.UPanelGridFile1.RokVisible = False
        Me.UPanelGridFile1.SchovavatTooBar = False
        Me.UPanelGridFile1.SchovavatZalozku = False
        Me.UPanelGridFile1.SpravcaRozlozeni = Nothing
        Me.UPanelGridFile1.StlpcePostFix = Nothing
        Me.UPanelGridFile1.StlpcePostFixPivot = Nothing
        Me.UPanelGridFile1.Uow = Nothing
        Me.UPanelGridFile1.UseQuickSearch = True
        Me.UPanelGridFile1.ZakazKopia = False
        Me.UPanelGridFile1.ZobrazitBarNadpis = True
        '
        'RepositoryItemComboBoxVyber
        '
        resources.ApplyResources(Me.RepositoryItemComboBoxVyber, "RepositoryItemComboBoxVyber")
        Me.RepositoryItemComboBoxVyber.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("RepositoryItemComboBoxVyber.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.RepositoryItemComboBoxVyber.Items.AddRange(New Object() {resources.GetString("RepositoryItemComboBoxVyber.Items"), resources.GetString("RepositoryItemComboBoxVyber.Items1")})
        Me.RepositoryItemComboBoxVyber.Name = "RepositoryItemComboBoxVyber"
        '
        'BLookUpEditXnoZodpovedny
        '
        Me.BLookUpEditXnoZodpovedny.DajLenPrezeranie = False
        Me.BLookUpEditXnoZodpovedny.DetailMember = Nothing
        Me.BLookUpEditXnoZodpovedny.EditValueObject = Nothing
        Me.BLookUpEditXnoZodpovedny.EnterIndex = 0
        Me.BLookUpEditXnoZodpovedny.EnterMoveNextControl = True
        Me.BLookUpEditXnoZodpovedny.EnterStop = False
        Me.BLookUpEditXnoZodpovedny.Funkcie = Nothing
        Me.BLookUpEditXnoZodpovedny.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpEditXnoZodpovedny, "BLookUpEditXnoZodpovedny")
        Me.BLookUpEditXnoZodpovedny.MenuManager = Me.BarManagerEdit
        Me.BLookUpEditXnoZodpovedny.Name = "BLookUpEditXnoZodpovedny"
        Me.BLookUpEditXnoZodpovedny.NoCriteriaAutoHodnota = False
        Me.BLookUpEditXnoZodpovedny.NoUpAndDown = True
        Me.BLookUpEditXnoZodpovedny.ParentObject = Nothing
        Me.BLookUpEditXnoZodpovedny.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpEditXnoZodpovedny.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BLookUpEditXnoZodpovedny.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BLookUpEditXnoZodpovedny.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpEditXnoZodpovedny.Properties.BestFitMode = DevExpress.XtraEditors.Controls.BestFitMode.BestFitResizePopup
        Me.BLookUpEditXnoZodpovedny.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditXnoZodpovedny.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditXnoZodpovedny.Properties.NullText = resources.GetString("BLookUpEditXnoZodpovedny.Properties.NullText")
        Me.BLookUpEditXnoZodpovedny.StyleController = Me.BLayoutControl1
        Me.BLookUpEditXnoZodpovedny.VypniEditTlacitka = False
        Me.BLookUpEditXnoZodpovedny.VypniGridTlacitko = False
        Me.BLookUpEditXnoZodpovedny.VypniNovy = False
        Me.BLookUpEditXnoZodpovedny.VypniTriBodkyTlacitka = False
        '
        'BSimpleButtonVyberUcastnikov
        '
        Me.BSimpleButtonVyberUcastnikov.EnterIndex = 0
        Me.BSimpleButtonVyberUcastnikov.EnterMoveNextControl = False
        Me.BSimpleButtonVyberUcastnikov.EnterStop = False
        resources.ApplyResources(Me.BSimpleButtonVyberUcastnikov, "BSimpleButtonVyberUcastnikov")
        Me.BSimpleButtonVyberUcastnikov.Name = "BSimpleButtonVyberUcastnikov"
        Me.BSimpleButtonVyberUcastnikov.PaintDisabledAsEnabled = False
        Me.BSimpleButtonVyberUcastnikov.StyleController = Me.BLayoutControl1
        '
        'BMemoEditPopis
        '
        resources.ApplyResources(Me.BMemoEditPopis, "BMemoEditPopis")
        Me.BMemoEditPopis.MenuManager = Me.BarManagerEdit
        Me.BMemoEditPopis.Name = "BMemoEditPopis"
        Me.BMemoEditPopis.NoUpAndDown = False
        Me.BMemoEditPopis.StyleController = Me.BLayoutControl1
        '
        'BTextEditZadanie
        '
        Me.BTextEditZadanie.EnterIndex = 0
        Me.BTextEditZadanie.EnterMoveNextControl = True
        Me.BTextEditZadanie.EnterStop = False
        Me.BTextEditZadanie.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditZadanie, "BTextEditZadanie")
        Me.BTextEditZadanie.MenuManager = Me.BarManagerEdit
        Me.BTextEditZadanie.Name = "BTextEditZadanie"
        Me.BTextEditZadanie.NoUpAndDown = True
        Me.BTextEditZadanie.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BTextEditZadanie.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BTextEditZadanie.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditZadanie.ReadOnlyKeepNormalColors = True
        Me.BTextEditZadanie.StyleController = Me.BLayoutControl1
        '
        'UPanelSkoleniaUcastnici
        '
        Me.UPanelSkoleniaUcastnici.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.UPanelSkoleniaUcastnici.BarBackgroundColor = System.Drawing.Color.Transparent
        Me.UPanelSkoleniaUcastnici.ChangeColumnsDict = Nothing
        Me.UPanelSkoleniaUcastnici.DataObjectType = Nothing
        Me.UPanelSkoleniaUcastnici.DataSource = Nothing
        Me.UPanelSkoleniaUcastnici.DataTypeCollection = Nothing
        Me.UPanelSkoleniaUcastnici.DC_Postfix = ""
        Me.UPanelSkoleniaUcastnici.filteringUIContext = Nothing
        Me.UPanelSkoleniaUcastnici.FormatColumnsDict = Nothing
        Me.UPanelSkoleniaUcastnici.GridID = Nothing
        Me.UPanelSkoleniaUcastnici.GridStatusBar = 0
        Me.UPanelSkoleniaUcastnici.IsLinqDatasource = False
        Me.UPanelSkoleniaUcastnici.jePrezeraciMod = False
        Me.UPanelSkoleniaUcastnici.LinqIFSource = Nothing
        resources.ApplyResources(Me.UPanelSkoleniaUcastnici, "UPanelSkoleniaUcastnici")
        Me.UPanelSkoleniaUcastnici.MaSumary = False
        Me.UPanelSkoleniaUcastnici.NahradnyTypPreTlacak = Nothing
        Me.UPanelSkoleniaUcastnici.Name = "UPanelSkoleniaUcastnici"
        Me.UPanelSkoleniaUcastnici.NazovPracovnehoPrvku = Nothing
        Me.UPanelSkoleniaUcastnici.NechcemNacitavatPohlady = False
        Me.UPanelSkoleniaUcastnici.NechcemSpravuFiltrov = False
        Me.UPanelSkoleniaUcastnici.NedavatMesiacDoTextu = False
        Me.UPanelSkoleniaUcastnici.NotSaveRestore = False
        Me.UPanelSkoleniaUcastnici.oAplikaciaData = Nothing
        Me.UPanelSkoleniaUcastnici.oAplikaciaWin = Nothing
        Me.UPanelSkoleniaUcastnici.ObdobiePanelu = Nothing
        Me.UPanelSkoleniaUcastnici.Oid = ""
        Me.UPanelSkoleniaUcastnici.ParentPanel = Nothing
        Me.UPanelSkoleniaUcastnici.PivotForm = Nothing
        Me.UPanelSkoleniaUcastnici.PomObjectType = Nothing
        Me.UPanelSkoleniaUcastnici.PovolDragDropNaPaneli = False
        Me.UPanelSkoleniaUcastnici.PriamaTlac = False
        Me.UPanelSkoleniaUcastnici.QuickSearchEnabled = False
        Me.UPanelSkoleniaUcastnici.RiadkovaEditacia = False
        Me.UPanelSkoleniaUcastnici.RokVisible = False
        Me.UPanelSkoleniaUcastnici.SchovavatTooBar = False
        Me.UPanelSkoleniaUcastnici.SchovavatZalozku = False
        Me.UPanelSkoleniaUcastnici.SpravcaRozlozeni = Nothing
        Me.UPanelSkoleniaUcastnici.StlpcePostFix = Nothing
        Me.UPanelSkoleniaUcastnici.StlpcePostFixPivot = Nothing
        Me.UPanelSkoleniaUcastnici.Uow = Nothing
        Me.UPanelSkoleniaUcastnici.UseQuickSearch = True
        Me.UPanelSkoleniaUcastnici.ZakazKopia = False
        Me.UPanelSkoleniaUcastnici.ZobrazitBarNadpis = True
        '
        'BDateEditDatumSkolenia
        '
        resources.ApplyResources(Me.BDateEditDatumSkolenia, "BDateEditDatumSkolenia")
        Me.BDateEditDatumSkolenia.EnterIndex = 0
        Me.BDateEditDatumSkolenia.EnterMoveNextControl = True
        Me.BDateEditDatumSkolenia.EnterStop = False
        Me.BDateEditDatumSkolenia.HodnotaAutomatickyPamatat = False
        Me.BDateEditDatumSkolenia.MenuManager = Me.BarManagerEdit
        Me.BDateEditDatumSkolenia.Name = "BDateEditDatumSkolenia"
        Me.BDateEditDatumSkolenia.NoUpAndDown = True
        Me.BDateEditDatumSkolenia.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BDateEditDatumSkolenia.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BDateEditDatumSkolenia.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BDateEditDatumSkolenia.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BDateEditDatumSkolenia.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDateEditDatumSkolenia.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDateEditDatumSkolenia.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDateEditDatumSkolenia.Properties.CalendarTimeProperties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDateEditDatumSkolenia.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDateEditDatumSkolenia.Properties.DisplayFormat.FormatString = "ddd dd.MM.yyyy"
        Me.BDateEditDatumSkolenia.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.BDateEditDatumSkolenia.Properties.Mask.EditMask = resources.GetString("BDateEditDatumSkolenia.Properties.Mask.EditMask")
        Me.BDateEditDatumSkolenia.Properties.Mask.MaskType = CType(resources.GetObject("BDateEditDatumSkolenia.Properties.Mask.MaskType"), DevExpress.XtraEditors.Mask.MaskType)
        Me.BDateEditDatumSkolenia.Properties.ShowWeekNumbers = True
        Me.BDateEditDatumSkolenia.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.BDateEditDatumSkolenia.StyleController = Me.BLayoutControl1
        '
        'BCheckEditDokoncene
        '
        Me.BCheckEditDokoncene.EnterIndex = 0
        Me.BCheckEditDokoncene.EnterMoveNextControl = True
        Me.BCheckEditDokoncene.EnterStop = False
        Me.BCheckEditDokoncene.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditDokoncene, "BCheckEditDokoncene")
        Me.BCheckEditDokoncene.MenuManager = Me.BarManagerEdit
        Me.BCheckEditDokoncene.Name = "BCheckEditDokoncene"
        Me.BCheckEditDokoncene.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BCheckEditDokoncene.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BCheckEditDokoncene.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BCheckEditDokoncene.Properties.Caption = resources.GetString("BCheckEditDokoncene.Properties.Caption")
        Me.BCheckEditDokoncene.StyleController = Me.BLayoutControl1
        '
        'BDateEditVyberDatumDo
        '
        resources.ApplyResources(Me.BDateEditVyberDatumDo, "BDateEditVyberDatumDo")
        Me.BDateEditVyberDatumDo.EnterIndex = 0
        Me.BDateEditVyberDatumDo.EnterMoveNextControl = True
        Me.BDateEditVyberDatumDo.EnterStop = False
        Me.BDateEditVyberDatumDo.HodnotaAutomatickyPamatat = False
        Me.BDateEditVyberDatumDo.MenuManager = Me.BarManagerEdit
        Me.BDateEditVyberDatumDo.Name = "BDateEditVyberDatumDo"
        Me.BDateEditVyberDatumDo.NoUpAndDown = True
        Me.BDateEditVyberDatumDo.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BDateEditVyberDatumDo.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BDateEditVyberDatumDo.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BDateEditVyberDatumDo.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BDateEditVyberDatumDo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDateEditVyberDatumDo.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDateEditVyberDatumDo.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDateEditVyberDatumDo.Properties.CalendarTimeProperties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDateEditVyberDatumDo.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDateEditVyberDatumDo.Properties.DisplayFormat.FormatString = "ddd dd.MM.yyyy"
        Me.BDateEditVyberDatumDo.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.BDateEditVyberDatumDo.Properties.Mask.EditMask = resources.GetString("BDateEditVyberDatumDo.Properties.Mask.EditMask")
        Me.BDateEditVyberDatumDo.Properties.Mask.MaskType = CType(resources.GetObject("BDateEditVyberDatumDo.Properties.Mask.MaskType"), DevExpress.XtraEditors.Mask.MaskType)
        Me.BDateEditVyberDatumDo.Properties.ShowWeekNumbers = True
        Me.BDateEditVyberDatumDo.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.BDateEditVyberDatumDo.StyleController = Me.BLayoutControl1
        '
        'BLookUpEditXnoOpakovaneSkolenie
        '
        Me.BLookUpEditXnoOpakovaneSkolenie.DajLenPrezeranie = False
        Me.BLookUpEditXnoOpakovaneSkolenie.DetailMember = Nothing
        Me.BLookUpEditXnoOpakovaneSkolenie.EditValueObject = Nothing
        Me.BLookUpEditXnoOpakovaneSkolenie.EnterIndex = 0
        Me.BLookUpEditXnoOpakovaneSkolenie.EnterMoveNextControl = True
        Me.BLookUpEditXnoOpakovaneSkolenie.EnterStop = False
        Me.BLookUpEditXnoOpakovaneSkolenie.Funkcie = Nothing
        Me.BLookUpEditXnoOpakovaneSkolenie.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpEditXnoOpakovaneSkolenie, "BLookUpEditXnoOpakovaneSkolenie")
        Me.BLookUpEditXnoOpakovaneSkolenie.MenuManager = Me.BarManagerEdit
        Me.BLookUpEditXnoOpakovaneSkolenie.Name = "BLookUpEditXnoOpakovaneSkolenie"
        Me.BLookUpEditXnoOpakovaneSkolenie.NoCriteriaAutoHodnota = False
        Me.BLookUpEditXnoOpakovaneSkolenie.NoUpAndDown = True
        Me.BLookUpEditXnoOpakovaneSkolenie.ParentObject = Nothing
        Me.BLookUpEditXnoOpakovaneSkolenie.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpEditXnoOpakovaneSkolenie.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BLookUpEditXnoOpakovaneSkolenie.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BLookUpEditXnoOpakovaneSkolenie.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpEditXnoOpakovaneSkolenie.Properties.BestFitMode = DevExpress.XtraEditors.Controls.BestFitMode.BestFitResizePopup
        Me.BLookUpEditXnoOpakovaneSkolenie.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditXnoOpakovaneSkolenie.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditXnoOpakovaneSkolenie.Properties.NullText = resources.GetString("BLookUpEditXnoOpakovaneSkolenie.Properties.NullText")
        Me.BLookUpEditXnoOpakovaneSkolenie.StyleController = Me.BLayoutControl1
        Me.BLookUpEditXnoOpakovaneSkolenie.VypniEditTlacitka = False
        Me.BLookUpEditXnoOpakovaneSkolenie.VypniGridTlacitko = False
        Me.BLookUpEditXnoOpakovaneSkolenie.VypniNovy = False
        Me.BLookUpEditXnoOpakovaneSkolenie.VypniTriBodkyTlacitka = False
        '
        'BDateEditTerminSkolenia
        '
        resources.ApplyResources(Me.BDateEditTerminSkolenia, "BDateEditTerminSkolenia")
        Me.BDateEditTerminSkolenia.EnterIndex = 0
        Me.BDateEditTerminSkolenia.EnterMoveNextControl = True
        Me.BDateEditTerminSkolenia.EnterStop = False
        Me.BDateEditTerminSkolenia.HodnotaAutomatickyPamatat = False
        Me.BDateEditTerminSkolenia.MenuManager = Me.BarManagerEdit
        Me.BDateEditTerminSkolenia.Name = "BDateEditTerminSkolenia"
        Me.BDateEditTerminSkolenia.NoUpAndDown = True
        Me.BDateEditTerminSkolenia.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BDateEditTerminSkolenia.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BDateEditTerminSkolenia.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BDateEditTerminSkolenia.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BDateEditTerminSkolenia.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDateEditTerminSkolenia.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDateEditTerminSkolenia.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDateEditTerminSkolenia.Properties.CalendarTimeProperties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDateEditTerminSkolenia.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDateEditTerminSkolenia.Properties.DisplayFormat.FormatString = "ddd dd.MM.yyyy"
        Me.BDateEditTerminSkolenia.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.BDateEditTerminSkolenia.Properties.Mask.EditMask = resources.GetString("BDateEditTerminSkolenia.Properties.Mask.EditMask")
        Me.BDateEditTerminSkolenia.Properties.Mask.MaskType = CType(resources.GetObject("BDateEditTerminSkolenia.Properties.Mask.MaskType"), DevExpress.XtraEditors.Mask.MaskType)
        Me.BDateEditTerminSkolenia.Properties.ShowWeekNumbers = True
        Me.BDateEditTerminSkolenia.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.BDateEditTerminSkolenia.StyleController = Me.BLayoutControl1
        '
        'BGridLookUpEditXnoOrganizacia
        '
        Me.BGridLookUpEditXnoOrganizacia.DetailMember = Nothing
        resources.ApplyResources(Me.BGridLookUpEditXnoOrganizacia, "BGridLookUpEditXnoOrganizacia")
        Me.BGridLookUpEditXnoOrganizacia.EditValueObject = Nothing
        Me.BGridLookUpEditXnoOrganizacia.EnterIndex = 0
        Me.BGridLookUpEditXnoOrganizacia.EnterStop = False
        Me.BGridLookUpEditXnoOrganizacia.Funkcie = Nothing
        Me.BGridLookUpEditXnoOrganizacia.HodnotaAutomatickyPamatat = False
        Me.BGridLookUpEditXnoOrganizacia.MenuManager = Me.BarManagerEdit
        Me.BGridLookUpEditXnoOrganizacia.Name = "BGridLookUpEditXnoOrganizacia"
        Me.BGridLookUpEditXnoOrganizacia.NoCriteriaAutoHodnota = False
        Me.BGridLookUpEditXnoOrganizacia.NoUpAndDown = False
        Me.BGridLookUpEditXnoOrganizacia.ParentObject = Nothing
        Me.BGridLookUpEditXnoOrganizacia.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BGridLookUpEditXnoOrganizacia.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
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
        'LayoutControlGroup1
        '
        resources.ApplyResources(Me.LayoutControlGroup1, "LayoutControlGroup1")
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.TabbedControlGroup1, Me.SplitterItem1, Me.TabbedControlGroup2})
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(784, 587)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'TabbedControlGroup1
        '
        resources.ApplyResources(Me.TabbedControlGroup1, "TabbedControlGroup1")
        Me.TabbedControlGroup1.Location = New System.Drawing.Point(0, 333)
        Me.TabbedControlGroup1.Name = "TabbedControlGroup1"
        Me.TabbedControlGroup1.SelectedTabPage = Me.LayoutControlGroup3
        Me.TabbedControlGroup1.SelectedTabPageIndex = 0
        Me.TabbedControlGroup1.Size = New System.Drawing.Size(784, 254)
        Me.TabbedControlGroup1.TabPages.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlGroup3, Me.LayoutControlGroup4})
        '
        'LayoutControlGroup3
        '
        Me.LayoutControlGroup3.CaptionImageOptions.Image = My.Resources.Resources.book_user
        resources.ApplyResources(Me.LayoutControlGroup3, "LayoutControlGroup3")
        Me.LayoutControlGroup3.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem7})
        Me.LayoutControlGroup3.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup3.Name = "LayoutControlGroup3"
        Me.LayoutControlGroup3.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup3.Size = New System.Drawing.Size(776, 221)
        '
        'LayoutControlItem7
        '
        Me.LayoutControlItem7.Control = Me.UPanelSkoleniaUcastnici
        resources.ApplyResources(Me.LayoutControlItem7, "LayoutControlItem7")
        Me.LayoutControlItem7.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem7.Name = "LayoutControlItem7"
        Me.LayoutControlItem7.Size = New System.Drawing.Size(776, 221)
        Me.LayoutControlItem7.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem7.TextVisible = False
        '
        'LayoutControlGroup4
        '
        Me.LayoutControlGroup4.CaptionImageOptions.Image = CType(resources.GetObject("LayoutControlGroup4.CaptionImageOptions.Image"), System.Drawing.Image)
        resources.ApplyResources(Me.LayoutControlGroup4, "LayoutControlGroup4")
        Me.LayoutControlGroup4.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem12})
        Me.LayoutControlGroup4.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup4.Name = "LayoutControlGroup4"
        Me.LayoutControlGroup4.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup4.Size = New System.Drawing.Size(776, 221)
        '
        'LayoutControlItem12
        '
        Me.LayoutControlItem12.Control = Me.UPanelGridFile1
        resources.ApplyResources(Me.LayoutControlItem12, "LayoutControlItem12")
        Me.LayoutControlItem12.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem12.Name = "LayoutControlItem12"
        Me.LayoutControlItem12.Size = New System.Drawing.Size(776, 221)
        Me.LayoutControlItem12.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem12.TextVisible = False
        '
        'SplitterItem1
        '
        Me.SplitterItem1.AllowHotTrack = True
        resources.ApplyResources(Me.SplitterItem1, "SplitterItem1")
        Me.SplitterItem1.Location = New System.Drawing.Point(0, 328)
        Me.SplitterItem1.Name = "SplitterItem1"
        Me.SplitterItem1.Size = New System.Drawing.Size(784, 5)
        '
        'TabbedControlGroup2
        '
        resources.ApplyResources(Me.TabbedControlGroup2, "TabbedControlGroup2")
        Me.TabbedControlGroup2.Location = New System.Drawing.Point(0, 0)
        Me.TabbedControlGroup2.Name = "TabbedControlGroup2"
        Me.TabbedControlGroup2.SelectedTabPage = Me.LCGroupZadanie
        Me.TabbedControlGroup2.SelectedTabPageIndex = 0
        Me.TabbedControlGroup2.Size = New System.Drawing.Size(784, 328)
        Me.TabbedControlGroup2.TabPages.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LCGroupZadanie, Me.GroupKalendar})
        '
        'LCGroupZadanie
        '
        Me.LCGroupZadanie.CaptionImageOptions.Image = CType(resources.GetObject("LCGroupZadanie.CaptionImageOptions.Image"), System.Drawing.Image)
        resources.ApplyResources(Me.LCGroupZadanie, "LCGroupZadanie")
        Me.LCGroupZadanie.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlGroup5, Me.LayoutControlItem4, Me.EmptySpaceItem1, Me.LayoutControlItem10, Me.EmptySpaceItem2, Me.LayoutControlItem11, Me.LayoutControlItem2, Me.LayoutControlItem1, Me.LayoutControlItem13, Me.LayoutControlItem8, Me.LayoutControlItem9, Me.EmptySpaceItem4, Me.LayoutControlItem29, Me.LayoutControlItem3, Me.LayoutControlItem30})
        Me.LCGroupZadanie.Location = New System.Drawing.Point(0, 0)
        Me.LCGroupZadanie.Name = "LCGroupZadanie"
        Me.LCGroupZadanie.OptionsItemText.TextToControlDistance = 5
        Me.LCGroupZadanie.Size = New System.Drawing.Size(776, 295)
        '
        'LayoutControlGroup5
        '
        resources.ApplyResources(Me.LayoutControlGroup5, "LayoutControlGroup5")
        Me.LayoutControlGroup5.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.EmptySpaceItem3, Me.LayoutControlItem5, Me.LayoutControlItem6})
        Me.LayoutControlGroup5.Location = New System.Drawing.Point(0, 241)
        Me.LayoutControlGroup5.Name = "LayoutControlGroup5"
        Me.LayoutControlGroup5.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup5.Size = New System.Drawing.Size(776, 54)
        '
        'EmptySpaceItem3
        '
        Me.EmptySpaceItem3.AllowHotTrack = False
        resources.ApplyResources(Me.EmptySpaceItem3, "EmptySpaceItem3")
        Me.EmptySpaceItem3.Location = New System.Drawing.Point(657, 0)
        Me.EmptySpaceItem3.Name = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Size = New System.Drawing.Size(113, 30)
        Me.EmptySpaceItem3.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.Control = Me.BCheckEditDokoncene
        resources.ApplyResources(Me.LayoutControlItem5, "LayoutControlItem5")
        Me.LayoutControlItem5.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem5.Name = "LayoutControlItem5"
        Me.LayoutControlItem5.Size = New System.Drawing.Size(380, 30)
        Me.LayoutControlItem5.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem5.TextVisible = False
        '
        'LayoutControlItem6
        '
        Me.LayoutControlItem6.Control = Me.BDateEditDatumSkolenia
        resources.ApplyResources(Me.LayoutControlItem6, "LayoutControlItem6")
        Me.LayoutControlItem6.Location = New System.Drawing.Point(380, 0)
        Me.LayoutControlItem6.Name = "LayoutControlItem6"
        Me.LayoutControlItem6.Size = New System.Drawing.Size(277, 30)
        Me.LayoutControlItem6.TextSize = New System.Drawing.Size(82, 13)
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.BDateEditVyberDatumDo
        resources.ApplyResources(Me.LayoutControlItem4, "LayoutControlItem4")
        Me.LayoutControlItem4.Location = New System.Drawing.Point(0, 209)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(225, 32)
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(82, 13)
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        resources.ApplyResources(Me.EmptySpaceItem1, "EmptySpaceItem1")
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(225, 209)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(158, 32)
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem10
        '
        Me.LayoutControlItem10.Control = Me.BSimpleButtonVyberUcastnikov
        resources.ApplyResources(Me.LayoutControlItem10, "LayoutControlItem10")
        Me.LayoutControlItem10.Location = New System.Drawing.Point(383, 209)
        Me.LayoutControlItem10.Name = "LayoutControlItem10"
        Me.LayoutControlItem10.Size = New System.Drawing.Size(180, 32)
        Me.LayoutControlItem10.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem10.TextVisible = False
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.AllowHotTrack = False
        resources.ApplyResources(Me.EmptySpaceItem2, "EmptySpaceItem2")
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(563, 209)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(213, 32)
        Me.EmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem11
        '
        Me.LayoutControlItem11.Control = Me.BLookUpEditXnoZodpovedny
        resources.ApplyResources(Me.LayoutControlItem11, "LayoutControlItem11")
        Me.LayoutControlItem11.Location = New System.Drawing.Point(0, 90)
        Me.LayoutControlItem11.Name = "LayoutControlItem11"
        Me.LayoutControlItem11.Size = New System.Drawing.Size(388, 30)
        Me.LayoutControlItem11.TextSize = New System.Drawing.Size(82, 13)
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.BDateEditTerminSkolenia
        resources.ApplyResources(Me.LayoutControlItem2, "LayoutControlItem2")
        Me.LayoutControlItem2.Location = New System.Drawing.Point(388, 60)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(388, 30)
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(82, 13)
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.BGridLookUpEditXnoOrganizacia
        resources.ApplyResources(Me.LayoutControlItem1, "LayoutControlItem1")
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(388, 30)
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(82, 13)
        '
        'LayoutControlItem13
        '
        Me.LayoutControlItem13.Control = Me.BCheckEditKalendar
        resources.ApplyResources(Me.LayoutControlItem13, "LayoutControlItem13")
        Me.LayoutControlItem13.Location = New System.Drawing.Point(388, 90)
        Me.LayoutControlItem13.Name = "LayoutControlItem13"
        Me.LayoutControlItem13.Size = New System.Drawing.Size(138, 30)
        Me.LayoutControlItem13.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem13.TextVisible = False
        '
        'LayoutControlItem8
        '
        Me.LayoutControlItem8.Control = Me.BTextEditZadanie
        resources.ApplyResources(Me.LayoutControlItem8, "LayoutControlItem8")
        Me.LayoutControlItem8.Location = New System.Drawing.Point(0, 120)
        Me.LayoutControlItem8.Name = "LayoutControlItem8"
        Me.LayoutControlItem8.Size = New System.Drawing.Size(776, 30)
        Me.LayoutControlItem8.TextSize = New System.Drawing.Size(82, 13)
        '
        'LayoutControlItem9
        '
        Me.LayoutControlItem9.Control = Me.BMemoEditPopis
        resources.ApplyResources(Me.LayoutControlItem9, "LayoutControlItem9")
        Me.LayoutControlItem9.Location = New System.Drawing.Point(0, 150)
        Me.LayoutControlItem9.Name = "LayoutControlItem9"
        Me.LayoutControlItem9.Size = New System.Drawing.Size(776, 59)
        Me.LayoutControlItem9.TextSize = New System.Drawing.Size(82, 13)
        '
        'EmptySpaceItem4
        '
        Me.EmptySpaceItem4.AllowHotTrack = False
        resources.ApplyResources(Me.EmptySpaceItem4, "EmptySpaceItem4")
        Me.EmptySpaceItem4.Location = New System.Drawing.Point(526, 90)
        Me.EmptySpaceItem4.Name = "EmptySpaceItem4"
        Me.EmptySpaceItem4.Size = New System.Drawing.Size(250, 30)
        Me.EmptySpaceItem4.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem29
        '
        Me.LayoutControlItem29.Control = Me.BGridLookUpEditXnoPrevadzka
        resources.ApplyResources(Me.LayoutControlItem29, "LayoutControlItem29")
        Me.LayoutControlItem29.Location = New System.Drawing.Point(388, 0)
        Me.LayoutControlItem29.Name = "LayoutControlItem29"
        Me.LayoutControlItem29.Size = New System.Drawing.Size(388, 30)
        Me.LayoutControlItem29.TextSize = New System.Drawing.Size(82, 13)
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.BLookUpEditXnoOpakovaneSkolenie
        resources.ApplyResources(Me.LayoutControlItem3, "LayoutControlItem3")
        Me.LayoutControlItem3.Location = New System.Drawing.Point(0, 30)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(776, 30)
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(82, 13)
        '
        'LayoutControlItem30
        '
        Me.LayoutControlItem30.Control = Me.BLookUpEditXnoDruhSkolenia
        resources.ApplyResources(Me.LayoutControlItem30, "LayoutControlItem30")
        Me.LayoutControlItem30.Location = New System.Drawing.Point(0, 60)
        Me.LayoutControlItem30.Name = "LayoutControlItem30"
        Me.LayoutControlItem30.Size = New System.Drawing.Size(388, 30)
        Me.LayoutControlItem30.TextSize = New System.Drawing.Size(82, 13)
        '
        'GroupKalendar
        '
        Me.GroupKalendar.CaptionImageOptions.Image = CType(resources.GetObject("GroupKalendar.CaptionImageOptions.Image"), System.Drawing.Image)
        resources.ApplyResources(Me.GroupKalendar, "GroupKalendar")
        Me.GroupKalendar.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem14, Me.LayoutControlItem15, Me.LayoutControlItem16, Me.LayoutControlItem17, Me.LayoutControlItem18, Me.LayoutControlItem19, Me.LayoutControlItem20, Me.LayoutControlItem21, Me.LayoutControlItem22, Me.LayoutControlItem23, Me.LayoutControlItem24, Me.LayoutControlItem25, Me.EmptySpaceItem7, Me.LayoutControlItem26})
        Me.GroupKalendar.Location = New System.Drawing.Point(0, 0)
        Me.GroupKalendar.Name = "GroupKalendar"
        Me.GroupKalendar.OptionsItemText.TextToControlDistance = 5
        Me.GroupKalendar.Size = New System.Drawing.Size(776, 295)
        '
        'LayoutControlItem14
        '
        Me.LayoutControlItem14.Control = Me.BTextEditPredmet
        resources.ApplyResources(Me.LayoutControlItem14, "LayoutControlItem14")
        Me.LayoutControlItem14.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem14.Name = "LayoutControlItem14"
        Me.LayoutControlItem14.Size = New System.Drawing.Size(776, 30)
        Me.LayoutControlItem14.TextSize = New System.Drawing.Size(82, 13)
        '
        'LayoutControlItem15
        '
        Me.LayoutControlItem15.Control = Me.BTextEditMiesto
        resources.ApplyResources(Me.LayoutControlItem15, "LayoutControlItem15")
        Me.LayoutControlItem15.Location = New System.Drawing.Point(0, 30)
        Me.LayoutControlItem15.Name = "LayoutControlItem15"
        Me.LayoutControlItem15.Size = New System.Drawing.Size(274, 30)
        Me.LayoutControlItem15.TextSize = New System.Drawing.Size(82, 13)
        '
        'LayoutControlItem16
        '
        Me.LayoutControlItem16.Control = Me.edLabel
        resources.ApplyResources(Me.LayoutControlItem16, "LayoutControlItem16")
        Me.LayoutControlItem16.Location = New System.Drawing.Point(274, 30)
        Me.LayoutControlItem16.Name = "LayoutControlItem16"
        Me.LayoutControlItem16.Size = New System.Drawing.Size(224, 30)
        Me.LayoutControlItem16.TextSize = New System.Drawing.Size(82, 13)
        '
        'LayoutControlItem17
        '
        Me.LayoutControlItem17.Control = Me.edStatus
        resources.ApplyResources(Me.LayoutControlItem17, "LayoutControlItem17")
        Me.LayoutControlItem17.Location = New System.Drawing.Point(498, 30)
        Me.LayoutControlItem17.Name = "LayoutControlItem17"
        Me.LayoutControlItem17.Size = New System.Drawing.Size(278, 30)
        Me.LayoutControlItem17.TextSize = New System.Drawing.Size(82, 13)
        '
        'LayoutControlItem18
        '
        Me.LayoutControlItem18.Control = Me.BDateEditZaciatok
        resources.ApplyResources(Me.LayoutControlItem18, "LayoutControlItem18")
        Me.LayoutControlItem18.Location = New System.Drawing.Point(0, 60)
        Me.LayoutControlItem18.Name = "LayoutControlItem18"
        Me.LayoutControlItem18.Size = New System.Drawing.Size(206, 30)
        Me.LayoutControlItem18.TextSize = New System.Drawing.Size(82, 13)
        '
        'LayoutControlItem19
        '
        Me.LayoutControlItem19.Control = Me.BDateEditKoniec
        resources.ApplyResources(Me.LayoutControlItem19, "LayoutControlItem19")
        Me.LayoutControlItem19.Location = New System.Drawing.Point(0, 90)
        Me.LayoutControlItem19.Name = "LayoutControlItem19"
        Me.LayoutControlItem19.Size = New System.Drawing.Size(206, 30)
        Me.LayoutControlItem19.TextSize = New System.Drawing.Size(82, 13)
        '
        'LayoutControlItem20
        '
        Me.LayoutControlItem20.Control = Me.BTimeEditZaciatok
        resources.ApplyResources(Me.LayoutControlItem20, "LayoutControlItem20")
        Me.LayoutControlItem20.Location = New System.Drawing.Point(206, 60)
        Me.LayoutControlItem20.Name = "LayoutControlItem20"
        Me.LayoutControlItem20.Size = New System.Drawing.Size(68, 30)
        Me.LayoutControlItem20.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem20.TextVisible = False
        '
        'LayoutControlItem21
        '
        Me.LayoutControlItem21.Control = Me.BTimeEditKoniec
        resources.ApplyResources(Me.LayoutControlItem21, "LayoutControlItem21")
        Me.LayoutControlItem21.Location = New System.Drawing.Point(206, 90)
        Me.LayoutControlItem21.Name = "LayoutControlItem21"
        Me.LayoutControlItem21.Size = New System.Drawing.Size(68, 30)
        Me.LayoutControlItem21.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem21.TextVisible = False
        '
        'LayoutControlItem22
        '
        Me.LayoutControlItem22.Control = Me.BCheckEditCelodenna
        resources.ApplyResources(Me.LayoutControlItem22, "LayoutControlItem22")
        Me.LayoutControlItem22.Location = New System.Drawing.Point(274, 60)
        Me.LayoutControlItem22.Name = "LayoutControlItem22"
        Me.LayoutControlItem22.Size = New System.Drawing.Size(224, 30)
        Me.LayoutControlItem22.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem22.TextVisible = False
        '
        'LayoutControlItem23
        '
        Me.LayoutControlItem23.Control = Me.BLookUpEditXnoZodpovednyKalendar
        resources.ApplyResources(Me.LayoutControlItem23, "LayoutControlItem23")
        Me.LayoutControlItem23.Location = New System.Drawing.Point(498, 60)
        Me.LayoutControlItem23.Name = "LayoutControlItem23"
        Me.LayoutControlItem23.Size = New System.Drawing.Size(278, 30)
        Me.LayoutControlItem23.TextSize = New System.Drawing.Size(82, 13)
        '
        'LayoutControlItem24
        '
        Me.LayoutControlItem24.Control = Me.BCheckEditPripomienka
        resources.ApplyResources(Me.LayoutControlItem24, "LayoutControlItem24")
        Me.LayoutControlItem24.Location = New System.Drawing.Point(274, 90)
        Me.LayoutControlItem24.Name = "LayoutControlItem24"
        Me.LayoutControlItem24.Size = New System.Drawing.Size(96, 30)
        Me.LayoutControlItem24.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem24.TextVisible = False
        '
        'LayoutControlItem25
        '
        Me.LayoutControlItem25.Control = Me.DurationEditPripomienka
        resources.ApplyResources(Me.LayoutControlItem25, "LayoutControlItem25")
        Me.LayoutControlItem25.Location = New System.Drawing.Point(370, 90)
        Me.LayoutControlItem25.Name = "LayoutControlItem25"
        Me.LayoutControlItem25.Size = New System.Drawing.Size(128, 30)
        Me.LayoutControlItem25.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem25.TextVisible = False
        '
        'EmptySpaceItem7
        '
        Me.EmptySpaceItem7.AllowHotTrack = False
        resources.ApplyResources(Me.EmptySpaceItem7, "EmptySpaceItem7")
        Me.EmptySpaceItem7.Location = New System.Drawing.Point(498, 90)
        Me.EmptySpaceItem7.Name = "EmptySpaceItem7"
        Me.EmptySpaceItem7.Size = New System.Drawing.Size(278, 30)
        Me.EmptySpaceItem7.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem26
        '
        Me.LayoutControlItem26.Control = Me.BMemoEditPopisSchodzky
        resources.ApplyResources(Me.LayoutControlItem26, "LayoutControlItem26")
        Me.LayoutControlItem26.Location = New System.Drawing.Point(0, 120)
        Me.LayoutControlItem26.Name = "LayoutControlItem26"
        Me.LayoutControlItem26.Size = New System.Drawing.Size(776, 175)
        Me.LayoutControlItem26.TextSize = New System.Drawing.Size(82, 13)
        '
        'LayoutControlItemPrevadzka
        '
        Me.LayoutControlItemPrevadzka.Control = Me.BGridLookUpEditXnoPrevadzka
        resources.ApplyResources(Me.LayoutControlItemPrevadzka, "LayoutControlItemPrevadzka")
        Me.LayoutControlItemPrevadzka.Location = New System.Drawing.Point(440, 0)
        Me.LayoutControlItemPrevadzka.Name = "LayoutControlItemPrevadzka"
        Me.LayoutControlItemPrevadzka.Size = New System.Drawing.Size(438, 30)
        Me.LayoutControlItemPrevadzka.TextSize = New System.Drawing.Size(106, 13)
        '
        'LayoutControlItem39
        '
        Me.LayoutControlItem39.Control = Me.BLookUpEditXnoDruhSkolenia
        resources.ApplyResources(Me.LayoutControlItem39, "LayoutControlItem39")
        Me.LayoutControlItem39.Location = New System.Drawing.Point(205, 0)
        Me.LayoutControlItem39.Name = "LayoutControlItem39"
        Me.LayoutControlItem39.Size = New System.Drawing.Size(261, 30)
        Me.LayoutControlItem39.TextSize = New System.Drawing.Size(56, 13)
        '
        'EditSkolenia
        '
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Name = "EditSkolenia"
        Me.Controls.SetChildIndex(Me.UcStyriEditTlacitka1, 0)
        Me.Controls.SetChildIndex(Me.BLayoutControl1, 0)
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.BLookUpEditXnoDruhSkolenia.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BGridLookUpEditXnoPrevadzka.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BMemoEditPopisSchodzky.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DurationEditPripomienka.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditPripomienka.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditXnoZodpovednyKalendar.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditCelodenna.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTimeEditKoniec.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTimeEditZaciatok.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditKoniec.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditKoniec.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditZaciatok.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditZaciatok.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edStatus.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edLabel.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditMiesto.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditPredmet.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditKalendar.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemComboBoxVyber, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditXnoZodpovedny.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BMemoEditPopis.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditZadanie.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditDatumSkolenia.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditDatumSkolenia.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditDokoncene.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditVyberDatumDo.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditVyberDatumDo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditXnoOpakovaneSkolenie.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditTerminSkolenia.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditTerminSkolenia.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BGridLookUpEditXnoOrganizacia.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BGridLookUpEditXno1View, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TabbedControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SplitterItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TabbedControlGroup2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LCGroupZadanie, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem29, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem30, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupKalendar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem16, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem17, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem18, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem19, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem20, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem21, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem22, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem23, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem24, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem25, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem26, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemPrevadzka, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem39, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
End Namespace
