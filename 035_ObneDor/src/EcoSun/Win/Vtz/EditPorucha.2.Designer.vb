Imports ObneDor.Fw.Win
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Base
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Repository
Imports ObneDor.EcoSun.Data

Namespace EcoSun.Win.Vtz
Partial Class EditPorucha
    Inherits _frmEditDetail

    'UPOZORNENIE: Návrhár formulárov sa v nasledujúcom procedúra vyžaduje.
    'Môžete ho modifikovať pomocou Návrhára formulárov systému Windows.  
    'Neupravujte ho v rámci editora kódu.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EditPorucha))
        Dim LookUpEditFunkcie4 As ObneDor.Fw.Win.LookUpEditFunkcie = New ObneDor.Fw.Win.LookUpEditFunkcie()
        Dim LookUpEditFunkcie5 As ObneDor.Fw.Win.LookUpEditFunkcie = New ObneDor.Fw.Win.LookUpEditFunkcie()
        Dim LookUpEditFunkcie6 As ObneDor.Fw.Win.LookUpEditFunkcie = New ObneDor.Fw.Win.LookUpEditFunkcie()
        Me.RepositoryItemComboBoxVyber = New DevExpress.XtraEditors.Repository.RepositoryItemComboBox()
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.BMemoEditPopisOdstranenia = New ObneDor.Fw.Win.bMemoEdit()
        Me.RtFpanelPoznamky = New ObneDor.Fw.Win.RTFpanel()
        Me.UPanelGridFileObrazky = New ObneDor.Fw.Win.uPanelGridFile()
        Me.UPanelGridFilePrilohy = New ObneDor.Fw.Win.uPanelGridFile()
        Me.UPanelGridPraca = New uPanelGridPraca()
        Me.BLookUpEditXnoDruhPoruchy = New ObneDor.Fw.Win.bLookUpEditXno()
        Me.BDateEditTerminOdstranenia = New ObneDor.Fw.Win.bDateEdit()
        Me.BLookUpEditXnoZodpovedny = New ObneDor.Fw.Win.bLookUpEditXno()
        Me.BGridLookUpEditXnoZariadenie = New ObneDor.Fw.Win.bGridLookUpEditXno()
        Me.GridView7 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.BLookUpEditXnoOdstranil = New ObneDor.Fw.Win.bLookUpEditXno()
        Me.BDateEditOdstraneneDatum = New ObneDor.Fw.Win.bDateEdit()
        Me.BCheckOdstranene = New ObneDor.Fw.Win.bCheckEdit()
        Me.BMemoEditPopis = New ObneDor.Fw.Win.bMemoEdit()
        Me.BDateEditNahlaseneDatum = New ObneDor.Fw.Win.bDateEdit()
        Me.BTextEditNazov = New ObneDor.Fw.Win.bTextEdit()
        Me.BGridLookUpEditXnoPrevadzka = New ObneDor.Fw.Win.bGridLookUpEditXno()
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.BGridLookUpEditXnoOrganizacia = New ObneDor.Fw.Win.bGridLookUpEditXno()
        Me.GridView5 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem10 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem11 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem12 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlGroup3 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemPrevadzka = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem14 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.TabbedControlGroup1 = New DevExpress.XtraLayout.TabbedControlGroup()
        Me.LayoutControlGroup4 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem6 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlGroup5 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem7 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlGroup6 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem9 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlGroup7 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem13 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.SplitterItem1 = New ObneDor.Fw.Win.bSplitterItem()
        Me.TabbedControlGroup2 = New DevExpress.XtraLayout.TabbedControlGroup()
        Me.LayoutControlGroup2 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem3 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem8 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem4 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem16 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem5 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlGroupFakturacia = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlGroupPrepojenieCRM = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItemPopisOdstranenia = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemDruhPrehliadky = New ObneDor.Fw.Win.bLayoutControlItem()
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemComboBoxVyber, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.BMemoEditPopisOdstranenia.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditXnoDruhPoruchy.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditTerminOdstranenia.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditTerminOdstranenia.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditXnoZodpovedny.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BGridLookUpEditXnoZariadenie.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditXnoOdstranil.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditOdstraneneDatum.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditOdstraneneDatum.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckOdstranene.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BMemoEditPopis.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditNahlaseneDatum.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditNahlaseneDatum.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditNazov.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BGridLookUpEditXnoPrevadzka.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BGridLookUpEditXnoOrganizacia.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemPrevadzka, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TabbedControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SplitterItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TabbedControlGroup2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem16, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroupFakturacia, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroupPrepojenieCRM, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemPopisOdstranenia, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemDruhPrehliadky, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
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
        'RepositoryItemComboBoxVyber
        '
        resources.ApplyResources(Me.RepositoryItemComboBoxVyber, "RepositoryItemComboBoxVyber")
        Me.RepositoryItemComboBoxVyber.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("RepositoryItemComboBoxVyber.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines)), New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("RepositoryItemComboBoxVyber.Buttons1"), DevExpress.XtraEditors.Controls.ButtonPredefines)), New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("RepositoryItemComboBoxVyber.Buttons2"), DevExpress.XtraEditors.Controls.ButtonPredefines)), New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("RepositoryItemComboBoxVyber.Buttons3"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.RepositoryItemComboBoxVyber.Items.AddRange(New Object() {resources.GetString("RepositoryItemComboBoxVyber.Items"), resources.GetString("RepositoryItemComboBoxVyber.Items1"), resources.GetString("RepositoryItemComboBoxVyber.Items2"), resources.GetString("RepositoryItemComboBoxVyber.Items3"), resources.GetString("RepositoryItemComboBoxVyber.Items4"), resources.GetString("RepositoryItemComboBoxVyber.Items5"), resources.GetString("RepositoryItemComboBoxVyber.Items6"), resources.GetString("RepositoryItemComboBoxVyber.Items7")})
        Me.RepositoryItemComboBoxVyber.Name = "RepositoryItemComboBoxVyber"
        '
        'BLayoutControl1
        '
        Me.BLayoutControl1.Controls.Add(Me.BMemoEditPopisOdstranenia)
        Me.BLayoutControl1.Controls.Add(Me.RtFpanelPoznamky)
        Me.BLayoutControl1.Controls.Add(Me.UPanelGridFileObrazky)
        Me.BLayoutControl1.Controls.Add(Me.UPanelGridFilePrilohy)
        Me.BLayoutControl1.Controls.Add(Me.UPanelGridPraca)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditXnoDruhPoruchy)
        Me.BLayoutControl1.Controls.Add(Me.BDateEditTerminOdstranenia)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditXnoZodpovedny)
        Me.BLayoutControl1.Controls.Add(Me.BGridLookUpEditXnoZariadenie)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditXnoOdstranil)
        Me.BLayoutControl1.Controls.Add(Me.BDateEditOdstraneneDatum)
        Me.BLayoutControl1.Controls.Add(Me.BCheckOdstranene)
        Me.BLayoutControl1.Controls.Add(Me.BMemoEditPopis)
        Me.BLayoutControl1.Controls.Add(Me.BDateEditNahlaseneDatum)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditNazov)
        Me.BLayoutControl1.Controls.Add(Me.BGridLookUpEditXnoPrevadzka)
        Me.BLayoutControl1.Controls.Add(Me.BGridLookUpEditXnoOrganizacia)
        resources.ApplyResources(Me.BLayoutControl1, "BLayoutControl1")
        Me.BLayoutControl1.LayoutVersion = "5"
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Nullable(Of System.Drawing.Rectangle)(New System.Drawing.Rectangle(498, 241, 250, 350))
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.OptionsView.UseSkinIndents = False
        Me.BLayoutControl1.Root = Me.LayoutControlGroup1
        '
        'BMemoEditPopisOdstranenia
        '
        resources.ApplyResources(Me.BMemoEditPopisOdstranenia, "BMemoEditPopisOdstranenia")
        Me.BMemoEditPopisOdstranenia.MenuManager = Me.BarManagerEdit
        Me.BMemoEditPopisOdstranenia.Name = "BMemoEditPopisOdstranenia"
        Me.BMemoEditPopisOdstranenia.NoUpAndDown = False
        Me.BMemoEditPopisOdstranenia.StyleController = Me.BLayoutControl1
        '
        'RtFpanelPoznamky
        '
        resources.ApplyResources(Me.RtFpanelPoznamky, "RtFpanelPoznamky")
        Me.RtFpanelPoznamky.Name = "RtFpanelPoznamky"
        Me.RtFpanelPoznamky.ParentPanel = Nothing
        Me.RtFpanelPoznamky.SablonaKluc = Nothing
        '
        'UPanelGridFileObrazky
        '
        Me.UPanelGridFileObrazky.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.UPanelGridFileObrazky.BarBackgroundColor = System.Drawing.Color.Transparent
        Me.UPanelGridFileObrazky.ChangeColumnsDict = Nothing
        Me.UPanelGridFileObrazky.DataObjectType = Nothing
        Me.UPanelGridFileObrazky.DataSource = Nothing
        Me.UPanelGridFileObrazky.DataTypeCollection = Nothing
        Me.UPanelGridFileObrazky.DC_Postfix = ""
        Me.UPanelGridFileObrazky.filteringUIContext = Nothing
        Me.UPanelGridFileObrazky.FormatColumnsDict = Nothing
        Me.UPanelGridFileObrazky.GridID = Nothing
        Me.UPanelGridFileObrazky.GridStatusBar = CType(0, Short)
        Me.UPanelGridFileObrazky.IsLinqDatasource = False
        Me.UPanelGridFileObrazky.jePrezeraciMod = False
        Me.UPanelGridFileObrazky.LinqIFSource = Nothing
        resources.ApplyResources(Me.UPanelGridFileObrazky, "UPanelGridFileObrazky")
        Me.UPanelGridFileObrazky.MaSumary = False
        Me.UPanelGridFileObrazky.NahradnyTypPreTlacak = Nothing
        Me.UPanelGridFileObrazky.Name = "UPanelGridFileObrazky"
        Me.UPanelGridFileObrazky.NazovPracovnehoPrvku = Nothing
        Me.UPanelGridFileObrazky.NechcemNacitavatPohlady = False
        Me.UPanelGridFileObrazky.NechcemSpravuFiltrov = False
        Me.UPanelGridFileObrazky.NedavatMesiacDoTextu = False
        Me.UPanelGridFileObrazky.NotSaveRestore = False
        Me.UPanelGridFileObrazky.oAplikaciaData = Nothing
        Me.UPanelGridFileObrazky.oAplikaciaWin = Nothing
        Me.UPanelGridFileObrazky.ObdobiePanelu = Nothing
        Me.UPanelGridFileObrazky.Oid = ""
        Me.UPanelGridFileObrazky.ParentForm1 = Me
        Me.UPanelGridFileObrazky.ParentPanel = Nothing
        Me.UPanelGridFileObrazky.PivotForm = Nothing
        Me.UPanelGridFileObrazky.PomObjectType = Nothing
        Me.UPanelGridFileObrazky.PovolDragDropNaPaneli = False
        Me.UPanelGridFileObrazky.PriamaTlac = False
        Me.UPanelGridFileObrazky.QuickSearchEnabled = False
        Me.UPanelGridFileObrazky.RepositoryItemComboBoxVyber = Me.RepositoryItemComboBoxVyber
        Me.UPanelGridFileObrazky.RiadkovaEditacia = False
        Me.UPanelGridFileObrazky.RokVisible = False
        Me.UPanelGridFileObrazky.SchovavatTooBar = False
        Me.UPanelGridFileObrazky.SchovavatZalozku = False
        Me.UPanelGridFileObrazky.SpravcaRozlozeni = Nothing
        Me.UPanelGridFileObrazky.StlpcePostFix = Nothing
        Me.UPanelGridFileObrazky.StlpcePostFixPivot = Nothing
        Me.UPanelGridFileObrazky.Uow = Nothing
        Me.UPanelGridFileObrazky.UseQuickSearch = True
        Me.UPanelGridFileObrazky.ZakazKopia = False
        Me.UPanelGridFileObrazky.ZobrazitBarNadpis = True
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
        Me.UPanelGridFilePrilohy.filteringUIContext = Nothing
        Me.UPanelGridFilePrilohy.FormatColumnsDict = Nothing
        Me.UPanelGridFilePrilohy.GridID = Nothing
        Me.UPanelGridFilePrilohy.GridStatusBar = CType(0, Short)
        Me.UPanelGridFilePrilohy.IsLinqDatasource = False
        Me.UPanelGridFilePrilohy.jePrezeraciMod = False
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
        'UPanelGridPraca
        '
        Me.UPanelGridPraca.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.UPanelGridPraca.BarBackgroundColor = System.Drawing.Color.Transparent
        Me.UPanelGridPraca.ChangeColumnsDict = Nothing
        Me.UPanelGridPraca.DataObjectType = Nothing
        Me.UPanelGridPraca.DataSource = Nothing
        Me.UPanelGridPraca.DataTypeCollection = Nothing
        Me.UPanelGridPraca.DC_Postfix = ""
        Me.UPanelGridPraca.filteringUIContext = Nothing
        Me.UPanelGridPraca.FormatColumnsDict = Nothing
        Me.UPanelGridPraca.GridID = Nothing
        Me.UPanelGridPraca.GridStatusBar = CType(0, Short)
        Me.UPanelGridPraca.IsLinqDatasource = False
        Me.UPanelGridPraca.jePrezeraciMod = False
        Me.UPanelGridPraca.LinqIFSource = Nothing
        resources.ApplyResources(Me.UPanelGridPraca, "UPanelGridPraca")
        Me.UPanelGridPraca.MaSumary = False
        Me.UPanelGridPraca.NahradnyTypPreTlacak = Nothing
        Me.UPanelGridPraca.Name = "UPanelGridPraca"
        Me.UPanelGridPraca.NazovPracovnehoPrvku = Nothing
        Me.UPanelGridPraca.NechcemNacitavatPohlady = False
        Me.UPanelGridPraca.NechcemSpravuFiltrov = False
        Me.UPanelGridPraca.NedavatMesiacDoTextu = False
        Me.UPanelGridPraca.NotSaveRestore = False
        Me.UPanelGridPraca.oAplikaciaData = Nothing
        Me.UPanelGridPraca.oAplikaciaWin = Nothing
        Me.UPanelGridPraca.ObdobiePanelu = Nothing
        Me.UPanelGridPraca.Oid = ""
        Me.UPanelGridPraca.ParentPanel = Nothing
        Me.UPanelGridPraca.PivotForm = Nothing
        Me.UPanelGridPraca.PomObjectType = Nothing
        Me.UPanelGridPraca.PovolDragDropNaPaneli = False
        Me.UPanelGridPraca.PriamaTlac = False
        Me.UPanelGridPraca.QuickSearchEnabled = False
        Me.UPanelGridPraca.RiadkovaEditacia = False
        Me.UPanelGridPraca.RokVisible = False
        Me.UPanelGridPraca.SchovavatTooBar = False
        Me.UPanelGridPraca.SchovavatZalozku = True
        Me.UPanelGridPraca.SpravcaRozlozeni = Nothing
        Me.UPanelGridPraca.StlpcePostFix = Nothing
        Me.UPanelGridPraca.StlpcePostFixPivot = Nothing
        Me.UPanelGridPraca.Uow = Nothing
        Me.UPanelGridPraca.UseQuickSearch = True
        Me.UPanelGridPraca.ZakazKopia = False
        Me.UPanelGridPraca.ZobrazitBarNadpis = True
        '
        'BLookUpEditXnoDruhPoruchy
        '
        Me.BLookUpEditXnoDruhPoruchy.DajLenPrezeranie = False
        Me.BLookUpEditXnoDruhPoruchy.DetailMember = Nothing
        Me.BLookUpEditXnoDruhPoruchy.EditValueObject = Nothing
        Me.BLookUpEditXnoDruhPoruchy.EnterIndex = 0
        Me.BLookUpEditXnoDruhPoruchy.EnterMoveNextControl = True
        Me.BLookUpEditXnoDruhPoruchy.EnterStop = False
        Me.BLookUpEditXnoDruhPoruchy.Funkcie = Nothing
        Me.BLookUpEditXnoDruhPoruchy.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpEditXnoDruhPoruchy, "BLookUpEditXnoDruhPoruchy")
        Me.BLookUpEditXnoDruhPoruchy.MenuManager = Me.BarManagerEdit
        Me.BLookUpEditXnoDruhPoruchy.Name = "BLookUpEditXnoDruhPoruchy"
        Me.BLookUpEditXnoDruhPoruchy.NoCriteriaAutoHodnota = False
        Me.BLookUpEditXnoDruhPoruchy.NoUpAndDown = True
        Me.BLookUpEditXnoDruhPoruchy.ParentObject = Nothing
        Me.BLookUpEditXnoDruhPoruchy.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.BLookUpEditXnoDruhPoruchy.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BLookUpEditXnoDruhPoruchy.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BLookUpEditXnoDruhPoruchy.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpEditXnoDruhPoruchy.Properties.BestFitMode = DevExpress.XtraEditors.Controls.BestFitMode.BestFitResizePopup
        Me.BLookUpEditXnoDruhPoruchy.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditXnoDruhPoruchy.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditXnoDruhPoruchy.Properties.NullText = resources.GetString("BLookUpEditXnoDruhPoruchy.Properties.NullText")
        Me.BLookUpEditXnoDruhPoruchy.StyleController = Me.BLayoutControl1
        Me.BLookUpEditXnoDruhPoruchy.VypniEditTlacitka = True
        Me.BLookUpEditXnoDruhPoruchy.VypniGridTlacitko = False
        Me.BLookUpEditXnoDruhPoruchy.VypniNovy = False
        Me.BLookUpEditXnoDruhPoruchy.VypniTriBodkyTlacitka = False
        '
        'BDateEditTerminOdstranenia
        '
        resources.ApplyResources(Me.BDateEditTerminOdstranenia, "BDateEditTerminOdstranenia")
        Me.BDateEditTerminOdstranenia.EnterIndex = 0
        Me.BDateEditTerminOdstranenia.EnterMoveNextControl = True
        Me.BDateEditTerminOdstranenia.EnterStop = False
        Me.BDateEditTerminOdstranenia.HodnotaAutomatickyPamatat = True
        Me.BDateEditTerminOdstranenia.MenuManager = Me.BarManagerEdit
        Me.BDateEditTerminOdstranenia.Name = "BDateEditTerminOdstranenia"
        Me.BDateEditTerminOdstranenia.NoUpAndDown = True
        Me.BDateEditTerminOdstranenia.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.BDateEditTerminOdstranenia.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BDateEditTerminOdstranenia.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BDateEditTerminOdstranenia.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BDateEditTerminOdstranenia.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDateEditTerminOdstranenia.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDateEditTerminOdstranenia.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.BDateEditTerminOdstranenia.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDateEditTerminOdstranenia.Properties.DisplayFormat.FormatString = "ddd dd.MM.yyyy"
        Me.BDateEditTerminOdstranenia.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.BDateEditTerminOdstranenia.Properties.Mask.EditMask = resources.GetString("BDateEditTerminOdstranenia.Properties.Mask.EditMask")
        Me.BDateEditTerminOdstranenia.Properties.Mask.MaskType = CType(resources.GetObject("BDateEditTerminOdstranenia.Properties.Mask.MaskType"), DevExpress.XtraEditors.Mask.MaskType)
        Me.BDateEditTerminOdstranenia.Properties.ShowWeekNumbers = True
        Me.BDateEditTerminOdstranenia.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.BDateEditTerminOdstranenia.StyleController = Me.BLayoutControl1
        '
        'BLookUpEditXnoZodpovedny
        '
        Me.BLookUpEditXnoZodpovedny.DajLenPrezeranie = False
        Me.BLookUpEditXnoZodpovedny.DetailMember = Nothing
        Me.BLookUpEditXnoZodpovedny.EditValueObject = Nothing
        Me.BLookUpEditXnoZodpovedny.EnterIndex = 0
        Me.BLookUpEditXnoZodpovedny.EnterMoveNextControl = True
        Me.BLookUpEditXnoZodpovedny.EnterStop = False
        LookUpEditFunkcie4.LookUpEdit = Nothing
        Me.BLookUpEditXnoZodpovedny.Funkcie = LookUpEditFunkcie4
        Me.BLookUpEditXnoZodpovedny.HodnotaAutomatickyPamatat = True
        resources.ApplyResources(Me.BLookUpEditXnoZodpovedny, "BLookUpEditXnoZodpovedny")
        Me.BLookUpEditXnoZodpovedny.MenuManager = Me.BarManagerEdit
        Me.BLookUpEditXnoZodpovedny.Name = "BLookUpEditXnoZodpovedny"
        Me.BLookUpEditXnoZodpovedny.NoCriteriaAutoHodnota = False
        Me.BLookUpEditXnoZodpovedny.NoUpAndDown = True
        Me.BLookUpEditXnoZodpovedny.ParentObject = Nothing
        Me.BLookUpEditXnoZodpovedny.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.BLookUpEditXnoZodpovedny.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BLookUpEditXnoZodpovedny.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BLookUpEditXnoZodpovedny.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpEditXnoZodpovedny.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditXnoZodpovedny.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditXnoZodpovedny.Properties.NullText = resources.GetString("BLookUpEditXnoZodpovedny.Properties.NullText")
        Me.BLookUpEditXnoZodpovedny.StyleController = Me.BLayoutControl1
        Me.BLookUpEditXnoZodpovedny.VypniEditTlacitka = True
        Me.BLookUpEditXnoZodpovedny.VypniGridTlacitko = False
        Me.BLookUpEditXnoZodpovedny.VypniNovy = False
        Me.BLookUpEditXnoZodpovedny.VypniTriBodkyTlacitka = False
        '
        'BGridLookUpEditXnoZariadenie
        '
        Me.BGridLookUpEditXnoZariadenie.DetailMember = Nothing
        resources.ApplyResources(Me.BGridLookUpEditXnoZariadenie, "BGridLookUpEditXnoZariadenie")
        Me.BGridLookUpEditXnoZariadenie.EditValueObject = Nothing
        Me.BGridLookUpEditXnoZariadenie.EnterIndex = 0
        Me.BGridLookUpEditXnoZariadenie.EnterMoveNextControl = True
        Me.BGridLookUpEditXnoZariadenie.EnterStop = False
        Me.BGridLookUpEditXnoZariadenie.Funkcie = Nothing
        Me.BGridLookUpEditXnoZariadenie.HodnotaAutomatickyPamatat = False
        Me.BGridLookUpEditXnoZariadenie.MenuManager = Me.BarManagerEdit
        Me.BGridLookUpEditXnoZariadenie.Name = "BGridLookUpEditXnoZariadenie"
        Me.BGridLookUpEditXnoZariadenie.NoCriteriaAutoHodnota = False
        Me.BGridLookUpEditXnoZariadenie.NoUpAndDown = False
        Me.BGridLookUpEditXnoZariadenie.ParentObject = Nothing
        Me.BGridLookUpEditXnoZariadenie.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.BGridLookUpEditXnoZariadenie.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BGridLookUpEditXnoZariadenie.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BGridLookUpEditXnoZariadenie.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BGridLookUpEditXnoZariadenie.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BGridLookUpEditXnoZariadenie.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BGridLookUpEditXnoZariadenie.Properties.ImmediatePopup = True
        Me.BGridLookUpEditXnoZariadenie.Properties.NullText = resources.GetString("BGridLookUpEditXnoZariadenie.Properties.NullText")
        Me.BGridLookUpEditXnoZariadenie.Properties.PopupView = Me.GridView7
        Me.BGridLookUpEditXnoZariadenie.StyleController = Me.BLayoutControl1
        Me.BGridLookUpEditXnoZariadenie.VypniEditTlacitka = True
        Me.BGridLookUpEditXnoZariadenie.VypniTriBodkyTlacitka = False
        Me.BGridLookUpEditXnoZariadenie.ZapniPictureButtons = False
        '
        'GridView7
        '
        Me.GridView7.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.GridView7.Name = "GridView7"
        Me.GridView7.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridView7.OptionsView.ShowGroupPanel = False
        '
        'BLookUpEditXnoOdstranil
        '
        Me.BLookUpEditXnoOdstranil.DajLenPrezeranie = False
        Me.BLookUpEditXnoOdstranil.DetailMember = Nothing
        Me.BLookUpEditXnoOdstranil.EditValueObject = Nothing
        Me.BLookUpEditXnoOdstranil.EnterIndex = 0
        Me.BLookUpEditXnoOdstranil.EnterMoveNextControl = True
        Me.BLookUpEditXnoOdstranil.EnterStop = False
        LookUpEditFunkcie5.LookUpEdit = Nothing
        Me.BLookUpEditXnoOdstranil.Funkcie = LookUpEditFunkcie5
        Me.BLookUpEditXnoOdstranil.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpEditXnoOdstranil, "BLookUpEditXnoOdstranil")
        Me.BLookUpEditXnoOdstranil.MenuManager = Me.BarManagerEdit
        Me.BLookUpEditXnoOdstranil.Name = "BLookUpEditXnoOdstranil"
        Me.BLookUpEditXnoOdstranil.NoCriteriaAutoHodnota = False
        Me.BLookUpEditXnoOdstranil.NoUpAndDown = True
        Me.BLookUpEditXnoOdstranil.ParentObject = Nothing
        Me.BLookUpEditXnoOdstranil.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.BLookUpEditXnoOdstranil.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BLookUpEditXnoOdstranil.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BLookUpEditXnoOdstranil.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpEditXnoOdstranil.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditXnoOdstranil.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditXnoOdstranil.Properties.NullText = resources.GetString("BLookUpEditXnoOdstranil.Properties.NullText")
        Me.BLookUpEditXnoOdstranil.StyleController = Me.BLayoutControl1
        Me.BLookUpEditXnoOdstranil.VypniEditTlacitka = True
        Me.BLookUpEditXnoOdstranil.VypniGridTlacitko = False
        Me.BLookUpEditXnoOdstranil.VypniNovy = False
        Me.BLookUpEditXnoOdstranil.VypniTriBodkyTlacitka = False
        '
        'BDateEditOdstraneneDatum
        '
        resources.ApplyResources(Me.BDateEditOdstraneneDatum, "BDateEditOdstraneneDatum")
        Me.BDateEditOdstraneneDatum.EnterIndex = 0
        Me.BDateEditOdstraneneDatum.EnterMoveNextControl = True
        Me.BDateEditOdstraneneDatum.EnterStop = False
        Me.BDateEditOdstraneneDatum.HodnotaAutomatickyPamatat = False
        Me.BDateEditOdstraneneDatum.MenuManager = Me.BarManagerEdit
        Me.BDateEditOdstraneneDatum.Name = "BDateEditOdstraneneDatum"
        Me.BDateEditOdstraneneDatum.NoUpAndDown = True
        Me.BDateEditOdstraneneDatum.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.BDateEditOdstraneneDatum.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BDateEditOdstraneneDatum.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BDateEditOdstraneneDatum.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BDateEditOdstraneneDatum.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDateEditOdstraneneDatum.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDateEditOdstraneneDatum.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.BDateEditOdstraneneDatum.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDateEditOdstraneneDatum.Properties.DisplayFormat.FormatString = "ddd dd.MM.yyyy HH:mm"
        Me.BDateEditOdstraneneDatum.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.BDateEditOdstraneneDatum.Properties.EditFormat.FormatString = "dd.MM.yyyy HH:mm"
        Me.BDateEditOdstraneneDatum.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.BDateEditOdstraneneDatum.Properties.Mask.EditMask = resources.GetString("BDateEditOdstraneneDatum.Properties.Mask.EditMask")
        Me.BDateEditOdstraneneDatum.Properties.Mask.MaskType = CType(resources.GetObject("BDateEditOdstraneneDatum.Properties.Mask.MaskType"), DevExpress.XtraEditors.Mask.MaskType)
        Me.BDateEditOdstraneneDatum.Properties.ShowWeekNumbers = True
        Me.BDateEditOdstraneneDatum.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.BDateEditOdstraneneDatum.StyleController = Me.BLayoutControl1
        '
        'BCheckOdstranene
        '
        Me.BCheckOdstranene.EnterIndex = 0
        Me.BCheckOdstranene.EnterMoveNextControl = True
        Me.BCheckOdstranene.EnterStop = False
        Me.BCheckOdstranene.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckOdstranene, "BCheckOdstranene")
        Me.BCheckOdstranene.MenuManager = Me.BarManagerEdit
        Me.BCheckOdstranene.Name = "BCheckOdstranene"
        Me.BCheckOdstranene.Properties.Appearance.Font = CType(resources.GetObject("BCheckOdstranene.Properties.Appearance.Font"), System.Drawing.Font)
        Me.BCheckOdstranene.Properties.Appearance.Options.UseFont = True
        Me.BCheckOdstranene.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BCheckOdstranene.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BCheckOdstranene.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BCheckOdstranene.Properties.Caption = resources.GetString("BCheckOdstranene.Properties.Caption")
        Me.BCheckOdstranene.StyleController = Me.BLayoutControl1
        '
        'BMemoEditPopis
        '
        resources.ApplyResources(Me.BMemoEditPopis, "BMemoEditPopis")
        Me.BMemoEditPopis.MenuManager = Me.BarManagerEdit
        Me.BMemoEditPopis.Name = "BMemoEditPopis"
        Me.BMemoEditPopis.NoUpAndDown = False
        Me.BMemoEditPopis.StyleController = Me.BLayoutControl1
        '
        'BDateEditNahlaseneDatum
        '
        resources.ApplyResources(Me.BDateEditNahlaseneDatum, "BDateEditNahlaseneDatum")
        Me.BDateEditNahlaseneDatum.EnterIndex = 0
        Me.BDateEditNahlaseneDatum.EnterMoveNextControl = True
        Me.BDateEditNahlaseneDatum.EnterStop = False
        Me.BDateEditNahlaseneDatum.HodnotaAutomatickyPamatat = False
        Me.BDateEditNahlaseneDatum.MenuManager = Me.BarManagerEdit
        Me.BDateEditNahlaseneDatum.Name = "BDateEditNahlaseneDatum"
        Me.BDateEditNahlaseneDatum.NoUpAndDown = True
        Me.BDateEditNahlaseneDatum.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.BDateEditNahlaseneDatum.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BDateEditNahlaseneDatum.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BDateEditNahlaseneDatum.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BDateEditNahlaseneDatum.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDateEditNahlaseneDatum.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDateEditNahlaseneDatum.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDateEditNahlaseneDatum.Properties.CalendarTimeProperties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDateEditNahlaseneDatum.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDateEditNahlaseneDatum.Properties.DisplayFormat.FormatString = "ddd dd.MM.yyyy HH:mm"
        Me.BDateEditNahlaseneDatum.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.BDateEditNahlaseneDatum.Properties.EditFormat.FormatString = "dd.MM.yyyy HH:mm"
        Me.BDateEditNahlaseneDatum.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.BDateEditNahlaseneDatum.Properties.Mask.EditMask = resources.GetString("BDateEditNahlaseneDatum.Properties.Mask.EditMask")
        Me.BDateEditNahlaseneDatum.Properties.Mask.MaskType = CType(resources.GetObject("BDateEditNahlaseneDatum.Properties.Mask.MaskType"), DevExpress.XtraEditors.Mask.MaskType)
        Me.BDateEditNahlaseneDatum.Properties.ShowWeekNumbers = True
        Me.BDateEditNahlaseneDatum.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.BDateEditNahlaseneDatum.StyleController = Me.BLayoutControl1
        '
        'BTextEditNazov
        '
        Me.BTextEditNazov.EnterIndex = 0
        Me.BTextEditNazov.EnterMoveNextControl = True
        Me.BTextEditNazov.EnterStop = False
        Me.BTextEditNazov.HodnotaAutomatickyPamatat = True
        resources.ApplyResources(Me.BTextEditNazov, "BTextEditNazov")
        Me.BTextEditNazov.MenuManager = Me.BarManagerEdit
        Me.BTextEditNazov.Name = "BTextEditNazov"
        Me.BTextEditNazov.NoUpAndDown = True
        Me.BTextEditNazov.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BTextEditNazov.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BTextEditNazov.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditNazov.ReadOnlyKeepNormalColors = True
        Me.BTextEditNazov.StyleController = Me.BLayoutControl1
        '
        'BGridLookUpEditXnoPrevadzka
        '
        Me.BGridLookUpEditXnoPrevadzka.DetailMember = Nothing
        resources.ApplyResources(Me.BGridLookUpEditXnoPrevadzka, "BGridLookUpEditXnoPrevadzka")
        Me.BGridLookUpEditXnoPrevadzka.EditValueObject = Nothing
        Me.BGridLookUpEditXnoPrevadzka.EnterIndex = 0
        Me.BGridLookUpEditXnoPrevadzka.EnterMoveNextControl = True
        Me.BGridLookUpEditXnoPrevadzka.EnterStop = False
        LookUpEditFunkcie6.LookUpEdit = Nothing
        Me.BGridLookUpEditXnoPrevadzka.Funkcie = LookUpEditFunkcie6
        Me.BGridLookUpEditXnoPrevadzka.HodnotaAutomatickyPamatat = True
        Me.BGridLookUpEditXnoPrevadzka.MenuManager = Me.BarManagerEdit
        Me.BGridLookUpEditXnoPrevadzka.Name = "BGridLookUpEditXnoPrevadzka"
        Me.BGridLookUpEditXnoPrevadzka.NoCriteriaAutoHodnota = False
        Me.BGridLookUpEditXnoPrevadzka.NoUpAndDown = False
        Me.BGridLookUpEditXnoPrevadzka.ParentObject = Nothing
        Me.BGridLookUpEditXnoPrevadzka.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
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
        'BGridLookUpEditXnoOrganizacia
        '
        Me.BGridLookUpEditXnoOrganizacia.DetailMember = Nothing
        resources.ApplyResources(Me.BGridLookUpEditXnoOrganizacia, "BGridLookUpEditXnoOrganizacia")
        Me.BGridLookUpEditXnoOrganizacia.EditValueObject = Nothing
        Me.BGridLookUpEditXnoOrganizacia.EnterIndex = 0
        Me.BGridLookUpEditXnoOrganizacia.EnterMoveNextControl = True
        Me.BGridLookUpEditXnoOrganizacia.EnterStop = False
        Me.BGridLookUpEditXnoOrganizacia.Funkcie = Nothing
        Me.BGridLookUpEditXnoOrganizacia.HodnotaAutomatickyPamatat = True
        Me.BGridLookUpEditXnoOrganizacia.MenuManager = Me.BarManagerEdit
        Me.BGridLookUpEditXnoOrganizacia.Name = "BGridLookUpEditXnoOrganizacia"
        Me.BGridLookUpEditXnoOrganizacia.NoCriteriaAutoHodnota = False
        Me.BGridLookUpEditXnoOrganizacia.NoUpAndDown = False
        Me.BGridLookUpEditXnoOrganizacia.ParentObject = Nothing
        Me.BGridLookUpEditXnoOrganizacia.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.BGridLookUpEditXnoOrganizacia.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BGridLookUpEditXnoOrganizacia.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BGridLookUpEditXnoOrganizacia.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BGridLookUpEditXnoOrganizacia.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BGridLookUpEditXnoOrganizacia.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BGridLookUpEditXnoOrganizacia.Properties.ImmediatePopup = True
        Me.BGridLookUpEditXnoOrganizacia.Properties.NullText = resources.GetString("BGridLookUpEditXnoOrganizacia.Properties.NullText")
        Me.BGridLookUpEditXnoOrganizacia.Properties.PopupView = Me.GridView5
        Me.BGridLookUpEditXnoOrganizacia.StyleController = Me.BLayoutControl1
        Me.BGridLookUpEditXnoOrganizacia.VypniEditTlacitka = False
        Me.BGridLookUpEditXnoOrganizacia.VypniTriBodkyTlacitka = False
        Me.BGridLookUpEditXnoOrganizacia.ZapniPictureButtons = False
        '
        'GridView5
        '
        Me.GridView5.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.GridView5.Name = "GridView5"
        Me.GridView5.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridView5.OptionsView.ShowGroupPanel = False
        '
        'LayoutControlGroup1
        '
        resources.ApplyResources(Me.LayoutControlGroup1, "LayoutControlGroup1")
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[False]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem10, Me.LayoutControlItem11, Me.LayoutControlItem12, Me.LayoutControlGroup3, Me.TabbedControlGroup1, Me.SplitterItem1, Me.TabbedControlGroup2, Me.LayoutControlItemPopisOdstranenia})
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(714, 566)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlItem10
        '
        Me.LayoutControlItem10.Control = Me.BCheckOdstranene
        resources.ApplyResources(Me.LayoutControlItem10, "LayoutControlItem10")
        Me.LayoutControlItem10.Location = New System.Drawing.Point(0, 253)
        Me.LayoutControlItem10.Name = "LayoutControlItem10"
        Me.LayoutControlItem10.Size = New System.Drawing.Size(714, 29)
        Me.LayoutControlItem10.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem10.TextVisible = False
        '
        'LayoutControlItem11
        '
        Me.LayoutControlItem11.Control = Me.BDateEditOdstraneneDatum
        resources.ApplyResources(Me.LayoutControlItem11, "LayoutControlItem11")
        Me.LayoutControlItem11.Location = New System.Drawing.Point(0, 282)
        Me.LayoutControlItem11.Name = "LayoutControlItem11"
        Me.LayoutControlItem11.Size = New System.Drawing.Size(357, 30)
        Me.LayoutControlItem11.TextSize = New System.Drawing.Size(92, 13)
        '
        'LayoutControlItem12
        '
        Me.LayoutControlItem12.Control = Me.BLookUpEditXnoOdstranil
        resources.ApplyResources(Me.LayoutControlItem12, "LayoutControlItem12")
        Me.LayoutControlItem12.Location = New System.Drawing.Point(357, 282)
        Me.LayoutControlItem12.Name = "LayoutControlItem12"
        Me.LayoutControlItem12.Size = New System.Drawing.Size(357, 30)
        Me.LayoutControlItem12.TextSize = New System.Drawing.Size(92, 13)
        '
        'LayoutControlGroup3
        '
        Me.LayoutControlGroup3.AppearanceGroup.Font = CType(resources.GetObject("LayoutControlGroup3.AppearanceGroup.Font"), System.Drawing.Font)
        Me.LayoutControlGroup3.AppearanceGroup.Options.UseFont = True
        Me.LayoutControlGroup3.CaptionImageOptions.Image = CType(resources.GetObject("LayoutControlGroup3.CaptionImageOptions.Image"), System.Drawing.Image)
        resources.ApplyResources(Me.LayoutControlGroup3, "LayoutControlGroup3")
        Me.LayoutControlGroup3.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1, Me.LayoutControlItemPrevadzka, Me.LayoutControlItem14})
        Me.LayoutControlGroup3.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup3.Name = "LayoutControlGroup3"
        Me.LayoutControlGroup3.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup3.Size = New System.Drawing.Size(714, 90)
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.BGridLookUpEditXnoOrganizacia
        resources.ApplyResources(Me.LayoutControlItem1, "LayoutControlItem1")
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(354, 30)
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(92, 13)
        '
        'LayoutControlItemPrevadzka
        '
        Me.LayoutControlItemPrevadzka.Control = Me.BGridLookUpEditXnoPrevadzka
        resources.ApplyResources(Me.LayoutControlItemPrevadzka, "LayoutControlItemPrevadzka")
        Me.LayoutControlItemPrevadzka.Location = New System.Drawing.Point(354, 0)
        Me.LayoutControlItemPrevadzka.Name = "LayoutControlItemPrevadzka"
        Me.LayoutControlItemPrevadzka.Size = New System.Drawing.Size(354, 30)
        Me.LayoutControlItemPrevadzka.TextSize = New System.Drawing.Size(92, 13)
        '
        'LayoutControlItem14
        '
        Me.LayoutControlItem14.Control = Me.BGridLookUpEditXnoZariadenie
        resources.ApplyResources(Me.LayoutControlItem14, "LayoutControlItem14")
        Me.LayoutControlItem14.Location = New System.Drawing.Point(0, 30)
        Me.LayoutControlItem14.Name = "LayoutControlItem14"
        Me.LayoutControlItem14.Size = New System.Drawing.Size(708, 30)
        Me.LayoutControlItem14.TextSize = New System.Drawing.Size(92, 13)
        '
        'TabbedControlGroup1
        '
        Me.TabbedControlGroup1.Location = New System.Drawing.Point(0, 362)
        Me.TabbedControlGroup1.Name = "TabbedControlGroup1"
        Me.TabbedControlGroup1.SelectedTabPage = Me.LayoutControlGroup4
        Me.TabbedControlGroup1.SelectedTabPageIndex = 0
        Me.TabbedControlGroup1.Size = New System.Drawing.Size(714, 204)
        Me.TabbedControlGroup1.TabPages.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlGroup4, Me.LayoutControlGroup5, Me.LayoutControlGroup6, Me.LayoutControlGroup7})
        '
        'LayoutControlGroup4
        '
        Me.LayoutControlGroup4.CaptionImageOptions.Image = My.Resources.Resources.VykazPrace
        Me.LayoutControlGroup4.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem6})
        Me.LayoutControlGroup4.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup4.Name = "LayoutControlGroup4"
        Me.LayoutControlGroup4.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup4.Size = New System.Drawing.Size(706, 171)
        resources.ApplyResources(Me.LayoutControlGroup4, "LayoutControlGroup4")
        '
        'LayoutControlItem6
        '
        Me.LayoutControlItem6.Control = Me.UPanelGridPraca
        Me.LayoutControlItem6.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem6.Name = "LayoutControlItem6"
        Me.LayoutControlItem6.Size = New System.Drawing.Size(706, 171)
        Me.LayoutControlItem6.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem6.TextVisible = False
        '
        'LayoutControlGroup5
        '
        Me.LayoutControlGroup5.CaptionImageOptions.Image = My.Resources.Resources.Paper_Clip
        Me.LayoutControlGroup5.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem7})
        Me.LayoutControlGroup5.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup5.Name = "LayoutControlGroup5"
        Me.LayoutControlGroup5.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup5.Size = New System.Drawing.Size(706, 171)
        resources.ApplyResources(Me.LayoutControlGroup5, "LayoutControlGroup5")
        '
        'LayoutControlItem7
        '
        Me.LayoutControlItem7.Control = Me.UPanelGridFilePrilohy
        Me.LayoutControlItem7.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem7.Name = "LayoutControlItem7"
        Me.LayoutControlItem7.Size = New System.Drawing.Size(706, 171)
        Me.LayoutControlItem7.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem7.TextVisible = False
        '
        'LayoutControlGroup6
        '
        Me.LayoutControlGroup6.CaptionImageOptions.Image = My.Resources.Resources.picture
        Me.LayoutControlGroup6.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem9})
        Me.LayoutControlGroup6.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup6.Name = "LayoutControlGroup6"
        Me.LayoutControlGroup6.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup6.Size = New System.Drawing.Size(706, 171)
        resources.ApplyResources(Me.LayoutControlGroup6, "LayoutControlGroup6")
        '
        'LayoutControlItem9
        '
        Me.LayoutControlItem9.Control = Me.UPanelGridFileObrazky
        Me.LayoutControlItem9.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem9.Name = "LayoutControlItem9"
        Me.LayoutControlItem9.Size = New System.Drawing.Size(706, 171)
        Me.LayoutControlItem9.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem9.TextVisible = False
        '
        'LayoutControlGroup7
        '
        Me.LayoutControlGroup7.CaptionImageOptions.Image = My.Resources.Resources.BO_Note
        Me.LayoutControlGroup7.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem13})
        Me.LayoutControlGroup7.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup7.Name = "LayoutControlGroup7"
        Me.LayoutControlGroup7.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup7.Size = New System.Drawing.Size(706, 171)
        resources.ApplyResources(Me.LayoutControlGroup7, "LayoutControlGroup7")
        '
        'LayoutControlItem13
        '
        Me.LayoutControlItem13.Control = Me.RtFpanelPoznamky
        Me.LayoutControlItem13.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem13.Name = "LayoutControlItem13"
        Me.LayoutControlItem13.Size = New System.Drawing.Size(706, 171)
        Me.LayoutControlItem13.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem13.TextVisible = False
        '
        'SplitterItem1
        '
        Me.SplitterItem1.AllowHotTrack = True
        Me.SplitterItem1.Location = New System.Drawing.Point(0, 357)
        Me.SplitterItem1.Name = "SplitterItem1"
        Me.SplitterItem1.Size = New System.Drawing.Size(714, 5)
        '
        'TabbedControlGroup2
        '
        Me.TabbedControlGroup2.Location = New System.Drawing.Point(0, 90)
        Me.TabbedControlGroup2.Name = "TabbedControlGroup2"
        Me.TabbedControlGroup2.SelectedTabPage = Me.LayoutControlGroup2
        Me.TabbedControlGroup2.SelectedTabPageIndex = 0
        Me.TabbedControlGroup2.Size = New System.Drawing.Size(714, 163)
        Me.TabbedControlGroup2.TabPages.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlGroup2, Me.LayoutControlGroupFakturacia, Me.LayoutControlGroupPrepojenieCRM})
        '
        'LayoutControlGroup2
        '
        Me.LayoutControlGroup2.AppearanceGroup.FontStyleDelta = CType(resources.GetObject("LayoutControlGroup2.AppearanceGroup.FontStyleDelta"), System.Drawing.FontStyle)
        Me.LayoutControlGroup2.AppearanceGroup.Options.UseFont = True
        resources.ApplyResources(Me.LayoutControlGroup2, "LayoutControlGroup2")
        Me.LayoutControlGroup2.ExpandButtonVisible = True
        Me.LayoutControlGroup2.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem3, Me.LayoutControlItem8, Me.LayoutControlItem4, Me.LayoutControlItem16, Me.LayoutControlItem2, Me.LayoutControlItem5})
        Me.LayoutControlGroup2.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup2.Name = "LayoutControlGroup2"
        Me.LayoutControlGroup2.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup2.Size = New System.Drawing.Size(706, 133)
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.BTextEditNazov
        resources.ApplyResources(Me.LayoutControlItem3, "LayoutControlItem3")
        Me.LayoutControlItem3.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(706, 30)
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(92, 13)
        '
        'LayoutControlItem8
        '
        Me.LayoutControlItem8.Control = Me.BMemoEditPopis
        resources.ApplyResources(Me.LayoutControlItem8, "LayoutControlItem8")
        Me.LayoutControlItem8.Location = New System.Drawing.Point(0, 30)
        Me.LayoutControlItem8.Name = "LayoutControlItem8"
        Me.LayoutControlItem8.Size = New System.Drawing.Size(706, 43)
        Me.LayoutControlItem8.TextSize = New System.Drawing.Size(92, 13)
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.BDateEditNahlaseneDatum
        resources.ApplyResources(Me.LayoutControlItem4, "LayoutControlItem4")
        Me.LayoutControlItem4.Location = New System.Drawing.Point(0, 73)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(356, 30)
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(92, 13)
        '
        'LayoutControlItem16
        '
        Me.LayoutControlItem16.Control = Me.BLookUpEditXnoZodpovedny
        resources.ApplyResources(Me.LayoutControlItem16, "LayoutControlItem16")
        Me.LayoutControlItem16.Location = New System.Drawing.Point(356, 73)
        Me.LayoutControlItem16.Name = "LayoutControlItem16"
        Me.LayoutControlItem16.Size = New System.Drawing.Size(350, 30)
        Me.LayoutControlItem16.TextSize = New System.Drawing.Size(92, 13)
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.BDateEditTerminOdstranenia
        resources.ApplyResources(Me.LayoutControlItem2, "LayoutControlItem2")
        Me.LayoutControlItem2.Location = New System.Drawing.Point(356, 103)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(350, 30)
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(92, 13)
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.Control = Me.BLookUpEditXnoDruhPoruchy
        resources.ApplyResources(Me.LayoutControlItem5, "LayoutControlItem5")
        Me.LayoutControlItem5.Location = New System.Drawing.Point(0, 103)
        Me.LayoutControlItem5.Name = "LayoutControlItem5"
        Me.LayoutControlItem5.Size = New System.Drawing.Size(356, 30)
        Me.LayoutControlItem5.TextSize = New System.Drawing.Size(92, 13)
        '
        'LayoutControlGroupFakturacia
        '
        Me.LayoutControlGroupFakturacia.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroupFakturacia.Name = "LayoutControlGroupFakturacia"
        Me.LayoutControlGroupFakturacia.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroupFakturacia.Size = New System.Drawing.Size(706, 133)
        resources.ApplyResources(Me.LayoutControlGroupFakturacia, "LayoutControlGroupFakturacia")
        '
        'LayoutControlGroupPrepojenieCRM
        '
        Me.LayoutControlGroupPrepojenieCRM.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroupPrepojenieCRM.Name = "LayoutControlGroupPrepojenieCRM"
        Me.LayoutControlGroupPrepojenieCRM.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroupPrepojenieCRM.Size = New System.Drawing.Size(706, 133)
        resources.ApplyResources(Me.LayoutControlGroupPrepojenieCRM, "LayoutControlGroupPrepojenieCRM")
        '
        'LayoutControlItemPopisOdstranenia
        '
        Me.LayoutControlItemPopisOdstranenia.Control = Me.BMemoEditPopisOdstranenia
        Me.LayoutControlItemPopisOdstranenia.Location = New System.Drawing.Point(0, 312)
        Me.LayoutControlItemPopisOdstranenia.Name = "LayoutControlItemPopisOdstranenia"
        Me.LayoutControlItemPopisOdstranenia.Size = New System.Drawing.Size(714, 45)
        resources.ApplyResources(Me.LayoutControlItemPopisOdstranenia, "LayoutControlItemPopisOdstranenia")
        Me.LayoutControlItemPopisOdstranenia.TextSize = New System.Drawing.Size(92, 13)
        '
        'LayoutControlItemDruhPrehliadky
        '
        Me.LayoutControlItemDruhPrehliadky.Control = Me.BLookUpEditXnoDruhPoruchy
        resources.ApplyResources(Me.LayoutControlItemDruhPrehliadky, "LayoutControlItemDruhPrehliadky")
        Me.LayoutControlItemDruhPrehliadky.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItemDruhPrehliadky.Name = "LayoutControlItemDruhPrehliadky"
        Me.LayoutControlItemDruhPrehliadky.Size = New System.Drawing.Size(408, 30)
        Me.LayoutControlItemDruhPrehliadky.TextSize = New System.Drawing.Size(97, 13)
        '
        'EditPorucha
        '
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Name = "EditPorucha"
        Me.Controls.SetChildIndex(Me.UcStyriEditTlacitka1, 0)
        Me.Controls.SetChildIndex(Me.BLayoutControl1, 0)
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemComboBoxVyber, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.BMemoEditPopisOdstranenia.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditXnoDruhPoruchy.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditTerminOdstranenia.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditTerminOdstranenia.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditXnoZodpovedny.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BGridLookUpEditXnoZariadenie.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditXnoOdstranil.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditOdstraneneDatum.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditOdstraneneDatum.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckOdstranene.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BMemoEditPopis.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditNahlaseneDatum.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditNahlaseneDatum.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditNazov.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BGridLookUpEditXnoPrevadzka.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BGridLookUpEditXnoOrganizacia.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemPrevadzka, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TabbedControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SplitterItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TabbedControlGroup2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem16, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroupFakturacia, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroupPrepojenieCRM, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemPopisOdstranenia, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemDruhPrehliadky, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub 'InitializeComponent


End Class
End Namespace
