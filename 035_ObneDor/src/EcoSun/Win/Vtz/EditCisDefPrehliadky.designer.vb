Namespace EcoSun.Win.Vtz
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class EditCisDefPrehliadky
    Inherits Fw.Win._frmEditDetail

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EditCisDefPrehliadky))
        Dim LookUpEditFunkcie1 As Fw.Win.LookUpEditFunkcie = New Fw.Win.LookUpEditFunkcie()
        Dim LookUpEditFunkcie2 As Fw.Win.LookUpEditFunkcie = New Fw.Win.LookUpEditFunkcie()
        Dim LookUpEditFunkcie3 As Fw.Win.LookUpEditFunkcie = New Fw.Win.LookUpEditFunkcie()
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.BTextEditPredpis = New ObneDor.Fw.Win.bTextEdit()
        Me.BImageComboBoxEditPodlaPredpisu = New ObneDor.Fw.Win.bImageComboBoxEdit()
        Me.BImageComboBoxEditMierka = New ObneDor.Fw.Win.bImageComboBoxEdit()
        Me.BXtraTabControl1 = New ObneDor.Fw.Win.bXtraTabControl()
        Me.XtraTabPage1 = New ObneDor.Fw.Win.bXtraTabPage()
        Me.UPanelGridNahradenePrehliadky1 = New ObneDor.SelneRix.Win.Vtz.uPanelGridNahradenePrehliadky()
        Me.BEnumGridLookUpEditDruhZariadenia = New ObneDor.Fw.Win.bImageComboBoxEdit()
        Me.BEnumGridLookUpEditTypElektrickehoZariadenia = New ObneDor.Fw.Win.bImageComboBoxEdit()
        Me.BCheckEditVynechatNoveZariadenie = New ObneDor.Fw.Win.bCheckEdit()
        Me.BTextEditInterval = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEditPopis = New ObneDor.Fw.Win.bTextEdit()
        Me.BLookUpEditXnoSkupinaDruh = New ObneDor.Fw.Win.bLookUpEditXno()
        Me.BLookUpEditGenerujPodla = New ObneDor.Fw.Win.bImageComboBoxEdit()
        Me.BLookUpEditXnoVykonavatel = New ObneDor.Fw.Win.bLookUpEditXno()
        Me.BLookUpEditXnoDruhPrehliadky = New ObneDor.Fw.Win.bLookUpEditXno()
        Me.LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem8 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem14 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem16 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem17 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem3 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem4 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemTEZ = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem5 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem11 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem10 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem12 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem6 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem9 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem13 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem15 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem19 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BXtraTabPageNotifikacie = New ObneDor.Fw.Win.bXtraTabPage()
        Me.BTextEdit1ZasielatAjNaTietoAdresy = New ObneDor.Fw.Win.bTextEdit()
        Me.BSpinEditOpakovatKazdych = New ObneDor.Fw.Win.bSpinEdit()
        Me.BCheckEditOdoslatEmailNotifikaciuZodpovednemu = New ObneDor.Fw.Win.bCheckEdit()
        Me.BLayoutControl2 = New ObneDor.Fw.Win.bLayoutControl()
        Me.Root = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.BLayoutControlItem3 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem4 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemDniVopred = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BEmptySpaceItem1 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.BEmptySpaceItem2 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.BEmptySpaceItem4 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.BCalcEditNotifikaciaPocetDniPred = New Fw.Win.bCalcEdit()
        Me.LayoutControlItem18 = New DevExpress.XtraLayout.LayoutControlItem()
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.BTextEditPredpis.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BImageComboBoxEditPodlaPredpisu.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BImageComboBoxEditMierka.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BXtraTabControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BXtraTabControl1.SuspendLayout()
        Me.XtraTabPage1.SuspendLayout()
        CType(Me.BEnumGridLookUpEditDruhZariadenia.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEnumGridLookUpEditTypElektrickehoZariadenia.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditVynechatNoveZariadenie.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditInterval.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditPopis.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditXnoSkupinaDruh.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditGenerujPodla.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditXnoVykonavatel.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditXnoDruhPrehliadky.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem16, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem17, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemTEZ, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem19, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BXtraTabPageNotifikacie.SuspendLayout()
        CType(Me.BTextEdit1ZasielatAjNaTietoAdresy.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BSpinEditOpakovatKazdych.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditOdoslatEmailNotifikaciuZodpovednemu.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl2.SuspendLayout()
        CType(Me.Root, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemDniVopred, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEmptySpaceItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditNotifikaciaPocetDniPred.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem18, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.BLayoutControl1.Controls.Add(Me.BTextEditPredpis)
        Me.BLayoutControl1.Controls.Add(Me.BImageComboBoxEditPodlaPredpisu)
        Me.BLayoutControl1.Controls.Add(Me.BImageComboBoxEditMierka)
        Me.BLayoutControl1.Controls.Add(Me.BXtraTabControl1)
        Me.BLayoutControl1.Controls.Add(Me.BEnumGridLookUpEditDruhZariadenia)
        Me.BLayoutControl1.Controls.Add(Me.BEnumGridLookUpEditTypElektrickehoZariadenia)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditVynechatNoveZariadenie)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditInterval)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditPopis)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditXnoSkupinaDruh)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditGenerujPodla)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditXnoVykonavatel)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditXnoDruhPrehliadky)
        resources.ApplyResources(Me.BLayoutControl1, "BLayoutControl1")
        Me.BLayoutControl1.LayoutVersion = "3"
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.OptionsView.UseSkinIndents = False
        Me.BLayoutControl1.Root = Me.LayoutControlGroup1
        '
        'BTextEditPredpis
        '
        Me.BTextEditPredpis.EnterIndex = 0
        Me.BTextEditPredpis.EnterStop = False
        Me.BTextEditPredpis.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditPredpis, "BTextEditPredpis")
        Me.BTextEditPredpis.MenuManager = Me.BarManagerEdit
        Me.BTextEditPredpis.Name = "BTextEditPredpis"
        Me.BTextEditPredpis.NoUpAndDown = True
        Me.BTextEditPredpis.ReadOnlyKeepNormalColors = True
        Me.BTextEditPredpis.StyleController = Me.BLayoutControl1
        '
        'BImageComboBoxEditPodlaPredpisu
        '
        Me.BImageComboBoxEditPodlaPredpisu.EnterIndex = 0
        Me.BImageComboBoxEditPodlaPredpisu.EnterStop = False
        Me.BImageComboBoxEditPodlaPredpisu.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BImageComboBoxEditPodlaPredpisu, "BImageComboBoxEditPodlaPredpisu")
        Me.BImageComboBoxEditPodlaPredpisu.MenuManager = Me.BarManagerEdit
        Me.BImageComboBoxEditPodlaPredpisu.Name = "BImageComboBoxEditPodlaPredpisu"
        Me.BImageComboBoxEditPodlaPredpisu.NoUpAndDown = True
        Me.BImageComboBoxEditPodlaPredpisu.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BImageComboBoxEditPodlaPredpisu.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BImageComboBoxEditPodlaPredpisu.StyleController = Me.BLayoutControl1
        '
        'BImageComboBoxEditMierka
        '
        Me.BImageComboBoxEditMierka.EnterIndex = 0
        Me.BImageComboBoxEditMierka.EnterStop = False
        Me.BImageComboBoxEditMierka.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BImageComboBoxEditMierka, "BImageComboBoxEditMierka")
        Me.BImageComboBoxEditMierka.MenuManager = Me.BarManagerEdit
        Me.BImageComboBoxEditMierka.Name = "BImageComboBoxEditMierka"
        Me.BImageComboBoxEditMierka.NoUpAndDown = True
        Me.BImageComboBoxEditMierka.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BImageComboBoxEditMierka.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BImageComboBoxEditMierka.StyleController = Me.BLayoutControl1
        '
        'BXtraTabControl1
        '
        Me.BXtraTabControl1.AllowDrop = True
        resources.ApplyResources(Me.BXtraTabControl1, "BXtraTabControl1")
        Me.BXtraTabControl1.Name = "BXtraTabControl1"
        Me.BXtraTabControl1.NoRestoreFromStorage = False
        Me.BXtraTabControl1.SelectedTabPage = Me.XtraTabPage1
        Me.BXtraTabControl1.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.XtraTabPage1, Me.BXtraTabPageNotifikacie})
        Me.BXtraTabControl1.TabStop = False
        '
        'XtraTabPage1
        '
        Me.XtraTabPage1.Controls.Add(Me.UPanelGridNahradenePrehliadky1)
        Me.XtraTabPage1.Name = "XtraTabPage1"
        Me.XtraTabPage1.PageVisibleByUser = True
        Me.XtraTabPage1.PageVisibleOnFirstStart = True
        Me.XtraTabPage1.RefreshPanelDataOnDeactivate = False
        resources.ApplyResources(Me.XtraTabPage1, "XtraTabPage1")
        Me.XtraTabPage1.Visibility = True
        '
        'UPanelGridNahradenePrehliadky1
        '
        Me.UPanelGridNahradenePrehliadky1.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.UPanelGridNahradenePrehliadky1.BarBackgroundColor = System.Drawing.Color.Transparent
        Me.UPanelGridNahradenePrehliadky1.ChangeColumnsDict = Nothing
        Me.UPanelGridNahradenePrehliadky1.DataObjectType = Nothing
        Me.UPanelGridNahradenePrehliadky1.DataSource = Nothing
        Me.UPanelGridNahradenePrehliadky1.DataTypeCollection = Nothing
        Me.UPanelGridNahradenePrehliadky1.DC_Postfix = ""
        resources.ApplyResources(Me.UPanelGridNahradenePrehliadky1, "UPanelGridNahradenePrehliadky1")
        Me.UPanelGridNahradenePrehliadky1.filteringUIContext = Nothing
        Me.UPanelGridNahradenePrehliadky1.FormatColumnsDict = Nothing
        Me.UPanelGridNahradenePrehliadky1.GridID = Nothing
        Me.UPanelGridNahradenePrehliadky1.GridStatusBar = Fw.Win.GridStatusBarItems.Zobrazit
        Me.UPanelGridNahradenePrehliadky1.IsLinqDatasource = False
        Me.UPanelGridNahradenePrehliadky1.jePrezeraciMod = False
        Me.UPanelGridNahradenePrehliadky1.LinqIFSource = Nothing
        Me.UPanelGridNahradenePrehliadky1.MaSumary = False
        Me.UPanelGridNahradenePrehliadky1.NahradnyTypPreTlacak = Nothing
        Me.UPanelGridNahradenePrehliadky1.Name = "UPanelGridNahradenePrehliadky1"
        Me.UPanelGridNahradenePrehliadky1.NazovPracovnehoPrvku = Nothing
        Me.UPanelGridNahradenePrehliadky1.NechcemNacitavatPohlady = False
        Me.UPanelGridNahradenePrehliadky1.NechcemSpravuFiltrov = False
        Me.UPanelGridNahradenePrehliadky1.NedavatMesiacDoTextu = False
        Me.UPanelGridNahradenePrehliadky1.NotSaveRestore = False
        Me.UPanelGridNahradenePrehliadky1.oAplikaciaData = Nothing
        Me.UPanelGridNahradenePrehliadky1.oAplikaciaWin = Nothing
        Me.UPanelGridNahradenePrehliadky1.ObdobiePanelu = Nothing
        Me.UPanelGridNahradenePrehliadky1.Oid = ""
        Me.UPanelGridNahradenePrehliadky1.oStlpceHelper = Nothing
        Me.UPanelGridNahradenePrehliadky1.ParentPanel = Nothing
        Me.UPanelGridNahradenePrehliadky1.PivotForm = Nothing
        Me.UPanelGridNahradenePrehliadky1.PomObjectType = Nothing
        Me.UPanelGridNahradenePrehliadky1.PovolDragDropNaPaneli = False
        Me.UPanelGridNahradenePrehliadky1.PriamaTlac = False
        Me.UPanelGridNahradenePrehliadky1.QuickSearchEnabled = False
        Me.UPanelGridNahradenePrehliadky1.RiadkovaEditacia = False
        Me.UPanelGridNahradenePrehliadky1.RokVisible = False
        Me.UPanelGridNahradenePrehliadky1.SchovavatTooBar = False
        Me.UPanelGridNahradenePrehliadky1.SchovavatZalozku = False
        Me.UPanelGridNahradenePrehliadky1.SpravcaRozlozeni = Nothing
        Me.UPanelGridNahradenePrehliadky1.StlpcePostFix = Nothing
        Me.UPanelGridNahradenePrehliadky1.StlpcePostFixPivot = Nothing
        Me.UPanelGridNahradenePrehliadky1.Uow = Nothing
        Me.UPanelGridNahradenePrehliadky1.UseQuickSearch = True
        Me.UPanelGridNahradenePrehliadky1.ZakazKopia = False
        Me.UPanelGridNahradenePrehliadky1.ZobrazitBarNadpis = True
        '
        'BEnumGridLookUpEditDruhZariadenia
        '
        resources.ApplyResources(Me.BEnumGridLookUpEditDruhZariadenia, "BEnumGridLookUpEditDruhZariadenia")
        Me.BEnumGridLookUpEditDruhZariadenia.EnterIndex = 0
        Me.BEnumGridLookUpEditDruhZariadenia.EnterMoveNextControl = True
        Me.BEnumGridLookUpEditDruhZariadenia.EnterStop = False
        Me.BEnumGridLookUpEditDruhZariadenia.HodnotaAutomatickyPamatat = False
        Me.BEnumGridLookUpEditDruhZariadenia.MenuManager = Me.BarManagerEdit
        Me.BEnumGridLookUpEditDruhZariadenia.Name = "BEnumGridLookUpEditDruhZariadenia"
        Me.BEnumGridLookUpEditDruhZariadenia.NoUpAndDown = True
        Me.BEnumGridLookUpEditDruhZariadenia.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BEnumGridLookUpEditDruhZariadenia.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BEnumGridLookUpEditDruhZariadenia.Properties.NullText = resources.GetString("BEnumGridLookUpEditDruhZariadenia.Properties.NullText")
        Me.BEnumGridLookUpEditDruhZariadenia.StyleController = Me.BLayoutControl1
        '
        'BEnumGridLookUpEditTypElektrickehoZariadenia
        '
        resources.ApplyResources(Me.BEnumGridLookUpEditTypElektrickehoZariadenia, "BEnumGridLookUpEditTypElektrickehoZariadenia")
        Me.BEnumGridLookUpEditTypElektrickehoZariadenia.EnterIndex = 0
        Me.BEnumGridLookUpEditTypElektrickehoZariadenia.EnterMoveNextControl = True
        Me.BEnumGridLookUpEditTypElektrickehoZariadenia.EnterStop = False
        Me.BEnumGridLookUpEditTypElektrickehoZariadenia.HodnotaAutomatickyPamatat = False
        Me.BEnumGridLookUpEditTypElektrickehoZariadenia.MenuManager = Me.BarManagerEdit
        Me.BEnumGridLookUpEditTypElektrickehoZariadenia.Name = "BEnumGridLookUpEditTypElektrickehoZariadenia"
        Me.BEnumGridLookUpEditTypElektrickehoZariadenia.NoUpAndDown = True
        Me.BEnumGridLookUpEditTypElektrickehoZariadenia.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BEnumGridLookUpEditTypElektrickehoZariadenia.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BEnumGridLookUpEditTypElektrickehoZariadenia.Properties.NullText = resources.GetString("BEnumGridLookUpEditTypElektrickehoZariadenia.Properties.NullText")
        Me.BEnumGridLookUpEditTypElektrickehoZariadenia.StyleController = Me.BLayoutControl1
        '
        'BCheckEditVynechatNoveZariadenie
        '
        Me.BCheckEditVynechatNoveZariadenie.EnterIndex = 0
        Me.BCheckEditVynechatNoveZariadenie.EnterMoveNextControl = True
        Me.BCheckEditVynechatNoveZariadenie.EnterStop = False
        Me.BCheckEditVynechatNoveZariadenie.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditVynechatNoveZariadenie, "BCheckEditVynechatNoveZariadenie")
        Me.BCheckEditVynechatNoveZariadenie.MenuManager = Me.BarManagerEdit
        Me.BCheckEditVynechatNoveZariadenie.Name = "BCheckEditVynechatNoveZariadenie"
        Me.BCheckEditVynechatNoveZariadenie.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BCheckEditVynechatNoveZariadenie.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BCheckEditVynechatNoveZariadenie.Properties.Caption = resources.GetString("BCheckEditVynechatNoveZariadenie.Properties.Caption")
        Me.BCheckEditVynechatNoveZariadenie.StyleController = Me.BLayoutControl1
        '
        'BTextEditInterval
        '
        Me.BTextEditInterval.EnterIndex = 0
        Me.BTextEditInterval.EnterMoveNextControl = True
        Me.BTextEditInterval.EnterStop = False
        Me.BTextEditInterval.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditInterval, "BTextEditInterval")
        Me.BTextEditInterval.MenuManager = Me.BarManagerEdit
        Me.BTextEditInterval.Name = "BTextEditInterval"
        Me.BTextEditInterval.NoUpAndDown = True
        Me.BTextEditInterval.Properties.Appearance.Options.UseTextOptions = True
        Me.BTextEditInterval.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.BTextEditInterval.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BTextEditInterval.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditInterval.Properties.AppearanceDisabled.Options.UseTextOptions = True
        Me.BTextEditInterval.Properties.AppearanceDisabled.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.BTextEditInterval.Properties.AppearanceFocused.Options.UseTextOptions = True
        Me.BTextEditInterval.Properties.AppearanceFocused.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.BTextEditInterval.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BTextEditInterval.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BTextEditInterval.ReadOnlyKeepNormalColors = True
        Me.BTextEditInterval.StyleController = Me.BLayoutControl1
        '
        'BTextEditPopis
        '
        Me.BTextEditPopis.EnterIndex = 0
        Me.BTextEditPopis.EnterMoveNextControl = True
        Me.BTextEditPopis.EnterStop = False
        Me.BTextEditPopis.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditPopis, "BTextEditPopis")
        Me.BTextEditPopis.MenuManager = Me.BarManagerEdit
        Me.BTextEditPopis.Name = "BTextEditPopis"
        Me.BTextEditPopis.NoUpAndDown = True
        Me.BTextEditPopis.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BTextEditPopis.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditPopis.ReadOnlyKeepNormalColors = True
        Me.BTextEditPopis.StyleController = Me.BLayoutControl1
        '
        'BLookUpEditXnoSkupinaDruh
        '
        Me.BLookUpEditXnoSkupinaDruh.DajLenPrezeranie = False
        Me.BLookUpEditXnoSkupinaDruh.DetailMember = Nothing
        Me.BLookUpEditXnoSkupinaDruh.EditValueObject = Nothing
        Me.BLookUpEditXnoSkupinaDruh.EnterIndex = 0
        Me.BLookUpEditXnoSkupinaDruh.EnterMoveNextControl = True
        Me.BLookUpEditXnoSkupinaDruh.EnterStop = False
        LookUpEditFunkcie1.LookUpEdit = Nothing
        Me.BLookUpEditXnoSkupinaDruh.Funkcie = LookUpEditFunkcie1
        Me.BLookUpEditXnoSkupinaDruh.HodnotaAutomatickyPamatat = False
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
        'BLookUpEditGenerujPodla
        '
        Me.BLookUpEditGenerujPodla.EnterIndex = 0
        Me.BLookUpEditGenerujPodla.EnterMoveNextControl = True
        Me.BLookUpEditGenerujPodla.EnterStop = False
        Me.BLookUpEditGenerujPodla.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpEditGenerujPodla, "BLookUpEditGenerujPodla")
        Me.BLookUpEditGenerujPodla.MenuManager = Me.BarManagerEdit
        Me.BLookUpEditGenerujPodla.Name = "BLookUpEditGenerujPodla"
        Me.BLookUpEditGenerujPodla.NoUpAndDown = True
        Me.BLookUpEditGenerujPodla.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpEditGenerujPodla.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BLookUpEditGenerujPodla.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpEditGenerujPodla.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditGenerujPodla.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditGenerujPodla.Properties.NullText = resources.GetString("BLookUpEditGenerujPodla.Properties.NullText")
        Me.BLookUpEditGenerujPodla.StyleController = Me.BLayoutControl1
        '
        'BLookUpEditXnoVykonavatel
        '
        Me.BLookUpEditXnoVykonavatel.DajLenPrezeranie = False
        Me.BLookUpEditXnoVykonavatel.DetailMember = Nothing
        Me.BLookUpEditXnoVykonavatel.EditValueObject = Nothing
        Me.BLookUpEditXnoVykonavatel.EnterIndex = 0
        Me.BLookUpEditXnoVykonavatel.EnterMoveNextControl = True
        Me.BLookUpEditXnoVykonavatel.EnterStop = False
        LookUpEditFunkcie2.LookUpEdit = Nothing
        Me.BLookUpEditXnoVykonavatel.Funkcie = LookUpEditFunkcie2
        Me.BLookUpEditXnoVykonavatel.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpEditXnoVykonavatel, "BLookUpEditXnoVykonavatel")
        Me.BLookUpEditXnoVykonavatel.MenuManager = Me.BarManagerEdit
        Me.BLookUpEditXnoVykonavatel.Name = "BLookUpEditXnoVykonavatel"
        Me.BLookUpEditXnoVykonavatel.NoCriteriaAutoHodnota = False
        Me.BLookUpEditXnoVykonavatel.NoUpAndDown = True
        Me.BLookUpEditXnoVykonavatel.ParentObject = Nothing
        Me.BLookUpEditXnoVykonavatel.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpEditXnoVykonavatel.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BLookUpEditXnoVykonavatel.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpEditXnoVykonavatel.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditXnoVykonavatel.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditXnoVykonavatel.Properties.NullText = resources.GetString("BLookUpEditXnoVykonavatel.Properties.NullText")
        Me.BLookUpEditXnoVykonavatel.StyleController = Me.BLayoutControl1
        Me.BLookUpEditXnoVykonavatel.VypniEditTlacitka = True
        Me.BLookUpEditXnoVykonavatel.VypniGridTlacitko = False
        Me.BLookUpEditXnoVykonavatel.VypniNovy = False
        Me.BLookUpEditXnoVykonavatel.VypniTriBodkyTlacitka = False
        '
        'BLookUpEditXnoDruhPrehliadky
        '
        Me.BLookUpEditXnoDruhPrehliadky.DajLenPrezeranie = False
        Me.BLookUpEditXnoDruhPrehliadky.DetailMember = Nothing
        Me.BLookUpEditXnoDruhPrehliadky.EditValueObject = Nothing
        Me.BLookUpEditXnoDruhPrehliadky.EnterIndex = 0
        Me.BLookUpEditXnoDruhPrehliadky.EnterMoveNextControl = True
        Me.BLookUpEditXnoDruhPrehliadky.EnterStop = False
        LookUpEditFunkcie3.LookUpEdit = Nothing
        Me.BLookUpEditXnoDruhPrehliadky.Funkcie = LookUpEditFunkcie3
        Me.BLookUpEditXnoDruhPrehliadky.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpEditXnoDruhPrehliadky, "BLookUpEditXnoDruhPrehliadky")
        Me.BLookUpEditXnoDruhPrehliadky.MenuManager = Me.BarManagerEdit
        Me.BLookUpEditXnoDruhPrehliadky.Name = "BLookUpEditXnoDruhPrehliadky"
        Me.BLookUpEditXnoDruhPrehliadky.NoCriteriaAutoHodnota = False
        Me.BLookUpEditXnoDruhPrehliadky.NoUpAndDown = True
        Me.BLookUpEditXnoDruhPrehliadky.ParentObject = Nothing
        Me.BLookUpEditXnoDruhPrehliadky.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpEditXnoDruhPrehliadky.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BLookUpEditXnoDruhPrehliadky.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpEditXnoDruhPrehliadky.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditXnoDruhPrehliadky.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditXnoDruhPrehliadky.Properties.NullText = resources.GetString("BLookUpEditXnoDruhPrehliadky.Properties.NullText")
        Me.BLookUpEditXnoDruhPrehliadky.StyleController = Me.BLayoutControl1
        Me.BLookUpEditXnoDruhPrehliadky.VypniEditTlacitka = True
        Me.BLookUpEditXnoDruhPrehliadky.VypniGridTlacitko = False
        Me.BLookUpEditXnoDruhPrehliadky.VypniNovy = False
        Me.BLookUpEditXnoDruhPrehliadky.VypniTriBodkyTlacitka = False
        '
        'LayoutControlGroup1
        '
        resources.ApplyResources(Me.LayoutControlGroup1, "LayoutControlGroup1")
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem2, Me.LayoutControlItem8, Me.LayoutControlItem14, Me.LayoutControlItem16, Me.LayoutControlItem17, Me.LayoutControlItem1, Me.LayoutControlItem3, Me.LayoutControlItem4, Me.BLayoutControlItem1, Me.LayoutControlItemTEZ, Me.LayoutControlItem5, Me.LayoutControlItem11, Me.BLayoutControlItem2})
        Me.LayoutControlGroup1.Name = "LayoutControlGroup1"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(684, 386)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.BLookUpEditXnoDruhPrehliadky
        resources.ApplyResources(Me.LayoutControlItem2, "LayoutControlItem2")
        Me.LayoutControlItem2.Location = New System.Drawing.Point(0, 60)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(342, 30)
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(122, 13)
        '
        'LayoutControlItem8
        '
        Me.LayoutControlItem8.Control = Me.BLookUpEditGenerujPodla
        resources.ApplyResources(Me.LayoutControlItem8, "LayoutControlItem8")
        Me.LayoutControlItem8.Location = New System.Drawing.Point(0, 90)
        Me.LayoutControlItem8.Name = "LayoutControlItem8"
        Me.LayoutControlItem8.Size = New System.Drawing.Size(342, 30)
        Me.LayoutControlItem8.TextSize = New System.Drawing.Size(122, 13)
        '
        'LayoutControlItem14
        '
        Me.LayoutControlItem14.Control = Me.BTextEditPopis
        resources.ApplyResources(Me.LayoutControlItem14, "LayoutControlItem14")
        Me.LayoutControlItem14.Location = New System.Drawing.Point(0, 120)
        Me.LayoutControlItem14.Name = "LayoutControlItem14"
        Me.LayoutControlItem14.Size = New System.Drawing.Size(684, 30)
        Me.LayoutControlItem14.TextSize = New System.Drawing.Size(122, 13)
        '
        'LayoutControlItem16
        '
        Me.LayoutControlItem16.Control = Me.BTextEditInterval
        resources.ApplyResources(Me.LayoutControlItem16, "LayoutControlItem16")
        Me.LayoutControlItem16.Location = New System.Drawing.Point(0, 150)
        Me.LayoutControlItem16.Name = "LayoutControlItem16"
        Me.LayoutControlItem16.Size = New System.Drawing.Size(342, 30)
        Me.LayoutControlItem16.TextSize = New System.Drawing.Size(122, 13)
        '
        'LayoutControlItem17
        '
        Me.LayoutControlItem17.Control = Me.BCheckEditVynechatNoveZariadenie
        resources.ApplyResources(Me.LayoutControlItem17, "LayoutControlItem17")
        Me.LayoutControlItem17.Location = New System.Drawing.Point(0, 180)
        Me.LayoutControlItem17.Name = "LayoutControlItem17"
        Me.LayoutControlItem17.Size = New System.Drawing.Size(684, 29)
        Me.LayoutControlItem17.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem17.TextVisible = False
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.BEnumGridLookUpEditDruhZariadenia
        resources.ApplyResources(Me.LayoutControlItem1, "LayoutControlItem1")
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(342, 30)
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(122, 13)
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.BXtraTabControl1
        resources.ApplyResources(Me.LayoutControlItem3, "LayoutControlItem3")
        Me.LayoutControlItem3.Location = New System.Drawing.Point(0, 209)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(684, 177)
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem3.TextVisible = False
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.BImageComboBoxEditMierka
        Me.LayoutControlItem4.Location = New System.Drawing.Point(342, 150)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(342, 30)
        resources.ApplyResources(Me.LayoutControlItem4, "LayoutControlItem4")
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(122, 13)
        '
        'BLayoutControlItem1
        '
        Me.BLayoutControlItem1.Control = Me.BImageComboBoxEditPodlaPredpisu
        Me.BLayoutControlItem1.Location = New System.Drawing.Point(0, 30)
        Me.BLayoutControlItem1.Name = "BLayoutControlItem1"
        Me.BLayoutControlItem1.Size = New System.Drawing.Size(342, 30)
        resources.ApplyResources(Me.BLayoutControlItem1, "BLayoutControlItem1")
        Me.BLayoutControlItem1.TextSize = New System.Drawing.Size(122, 13)
        '
        'LayoutControlItemTEZ
        '
        Me.LayoutControlItemTEZ.Control = Me.BEnumGridLookUpEditTypElektrickehoZariadenia
        resources.ApplyResources(Me.LayoutControlItemTEZ, "LayoutControlItemTEZ")
        Me.LayoutControlItemTEZ.Location = New System.Drawing.Point(342, 0)
        Me.LayoutControlItemTEZ.Name = "LayoutControlItemTEZ"
        Me.LayoutControlItemTEZ.Size = New System.Drawing.Size(342, 30)
        Me.LayoutControlItemTEZ.TextSize = New System.Drawing.Size(122, 13)
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.Control = Me.BLookUpEditXnoVykonavatel
        resources.ApplyResources(Me.LayoutControlItem5, "LayoutControlItem5")
        Me.LayoutControlItem5.Location = New System.Drawing.Point(342, 60)
        Me.LayoutControlItem5.Name = "LayoutControlItem5"
        Me.LayoutControlItem5.Size = New System.Drawing.Size(342, 30)
        Me.LayoutControlItem5.TextSize = New System.Drawing.Size(122, 13)
        '
        'LayoutControlItem11
        '
        Me.LayoutControlItem11.Control = Me.BLookUpEditXnoSkupinaDruh
        resources.ApplyResources(Me.LayoutControlItem11, "LayoutControlItem11")
        Me.LayoutControlItem11.Location = New System.Drawing.Point(342, 90)
        Me.LayoutControlItem11.Name = "LayoutControlItem11"
        Me.LayoutControlItem11.Size = New System.Drawing.Size(342, 30)
        Me.LayoutControlItem11.TextSize = New System.Drawing.Size(122, 13)
        '
        'BLayoutControlItem2
        '
        Me.BLayoutControlItem2.Control = Me.BTextEditPredpis
        Me.BLayoutControlItem2.Location = New System.Drawing.Point(342, 30)
        Me.BLayoutControlItem2.Name = "BLayoutControlItem2"
        Me.BLayoutControlItem2.Size = New System.Drawing.Size(342, 30)
        resources.ApplyResources(Me.BLayoutControlItem2, "BLayoutControlItem2")
        Me.BLayoutControlItem2.TextSize = New System.Drawing.Size(122, 13)
        '
        'LayoutControlItem10
        '
        Me.LayoutControlItem10.Control = Me.BLookUpEditXnoDruhPrehliadky
        resources.ApplyResources(Me.LayoutControlItem10, "LayoutControlItem10")
        Me.LayoutControlItem10.Location = New System.Drawing.Point(0, 30)
        Me.LayoutControlItem10.Name = "LayoutControlItem10"
        Me.LayoutControlItem10.Size = New System.Drawing.Size(505, 30)
        Me.LayoutControlItem10.TextSize = New System.Drawing.Size(130, 13)
        '
        'LayoutControlItem12
        '
        Me.LayoutControlItem12.Control = Me.BLookUpEditXnoVykonavatel
        resources.ApplyResources(Me.LayoutControlItem12, "LayoutControlItem12")
        Me.LayoutControlItem12.Location = New System.Drawing.Point(0, 90)
        Me.LayoutControlItem12.Name = "LayoutControlItem12"
        Me.LayoutControlItem12.Size = New System.Drawing.Size(505, 30)
        Me.LayoutControlItem12.TextSize = New System.Drawing.Size(130, 13)
        '
        'LayoutControlItem6
        '
        Me.LayoutControlItem6.Control = Me.BLookUpEditGenerujPodla
        resources.ApplyResources(Me.LayoutControlItem6, "LayoutControlItem6")
        Me.LayoutControlItem6.Location = New System.Drawing.Point(0, 120)
        Me.LayoutControlItem6.Name = "LayoutControlItem1"
        Me.LayoutControlItem6.Size = New System.Drawing.Size(505, 30)
        Me.LayoutControlItem6.TextSize = New System.Drawing.Size(130, 13)
        '
        'LayoutControlItem9
        '
        Me.LayoutControlItem9.Control = Me.BLookUpEditXnoSkupinaDruh
        resources.ApplyResources(Me.LayoutControlItem9, "LayoutControlItem9")
        Me.LayoutControlItem9.Location = New System.Drawing.Point(0, 150)
        Me.LayoutControlItem9.Name = "LayoutControlItem5"
        Me.LayoutControlItem9.Size = New System.Drawing.Size(505, 30)
        Me.LayoutControlItem9.TextSize = New System.Drawing.Size(130, 13)
        '
        'LayoutControlItem13
        '
        Me.LayoutControlItem13.Control = Me.BTextEditPopis
        resources.ApplyResources(Me.LayoutControlItem13, "LayoutControlItem13")
        Me.LayoutControlItem13.Location = New System.Drawing.Point(0, 180)
        Me.LayoutControlItem13.Name = "LayoutControlItem2"
        Me.LayoutControlItem13.Size = New System.Drawing.Size(505, 30)
        Me.LayoutControlItem13.TextSize = New System.Drawing.Size(130, 13)
        '
        'LayoutControlItem15
        '
        Me.LayoutControlItem15.Control = Me.BTextEditInterval
        resources.ApplyResources(Me.LayoutControlItem15, "LayoutControlItem15")
        Me.LayoutControlItem15.Location = New System.Drawing.Point(0, 210)
        Me.LayoutControlItem15.Name = "LayoutControlItem3"
        Me.LayoutControlItem15.Size = New System.Drawing.Size(202, 30)
        Me.LayoutControlItem15.TextSize = New System.Drawing.Size(130, 13)
        '
        'LayoutControlItem19
        '
        Me.LayoutControlItem19.Control = Me.BEnumGridLookUpEditDruhZariadenia
        resources.ApplyResources(Me.LayoutControlItem19, "LayoutControlItem19")
        Me.LayoutControlItem19.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem19.Name = "LayoutControlItem19"
        Me.LayoutControlItem19.Size = New System.Drawing.Size(246, 30)
        Me.LayoutControlItem19.TextSize = New System.Drawing.Size(85, 13)
        '
        'BXtraTabPageNotifikacie
        '
        Me.BXtraTabPageNotifikacie.Controls.Add(Me.BLayoutControl2)
        Me.BXtraTabPageNotifikacie.Name = "BXtraTabPageNotifikacie"
        Me.BXtraTabPageNotifikacie.PageVisibleByUser = True
        Me.BXtraTabPageNotifikacie.PageVisibleOnFirstStart = True
        Me.BXtraTabPageNotifikacie.RefreshPanelDataOnDeactivate = False
        resources.ApplyResources(Me.BXtraTabPageNotifikacie, "BXtraTabPageNotifikacie")
        Me.BXtraTabPageNotifikacie.Visibility = True
        '
        'BTextEdit1ZasielatAjNaTietoAdresy
        '
        Me.BTextEdit1ZasielatAjNaTietoAdresy.EnterIndex = 0
        Me.BTextEdit1ZasielatAjNaTietoAdresy.EnterStop = False
        Me.BTextEdit1ZasielatAjNaTietoAdresy.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEdit1ZasielatAjNaTietoAdresy, "BTextEdit1ZasielatAjNaTietoAdresy")
        Me.BTextEdit1ZasielatAjNaTietoAdresy.MenuManager = Me.BarManagerEdit
        Me.BTextEdit1ZasielatAjNaTietoAdresy.Name = "BTextEdit1ZasielatAjNaTietoAdresy"
        Me.BTextEdit1ZasielatAjNaTietoAdresy.NoUpAndDown = True
        Me.BTextEdit1ZasielatAjNaTietoAdresy.ReadOnlyKeepNormalColors = True
        Me.BTextEdit1ZasielatAjNaTietoAdresy.StyleController = Me.BLayoutControl2
        '
        'BSpinEditOpakovatKazdych
        '
        resources.ApplyResources(Me.BSpinEditOpakovatKazdych, "BSpinEditOpakovatKazdych")
        Me.BSpinEditOpakovatKazdych.MenuManager = Me.BarManagerEdit
        Me.BSpinEditOpakovatKazdych.Name = "BSpinEditOpakovatKazdych"
        Me.BSpinEditOpakovatKazdych.NoUpAndDown = True
        Me.BSpinEditOpakovatKazdych.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BSpinEdit1.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BSpinEditOpakovatKazdych.StyleController = Me.BLayoutControl2
        '
        'BCheckEditOdoslatEmailNotifikaciuZodpovednemu
        '
        Me.BCheckEditOdoslatEmailNotifikaciuZodpovednemu.EnterIndex = 0
        Me.BCheckEditOdoslatEmailNotifikaciuZodpovednemu.EnterStop = False
        Me.BCheckEditOdoslatEmailNotifikaciuZodpovednemu.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditOdoslatEmailNotifikaciuZodpovednemu, "BCheckEditOdoslatEmailNotifikaciuZodpovednemu")
        Me.BCheckEditOdoslatEmailNotifikaciuZodpovednemu.MenuManager = Me.BarManagerEdit
        Me.BCheckEditOdoslatEmailNotifikaciuZodpovednemu.Name = "BCheckEditOdoslatEmailNotifikaciuZodpovednemu"
        Me.BCheckEditOdoslatEmailNotifikaciuZodpovednemu.Properties.Caption = resources.GetString("BCheckEdit1.Properties.Caption")
        Me.BCheckEditOdoslatEmailNotifikaciuZodpovednemu.StyleController = Me.BLayoutControl2
        '
        'BLayoutControl2
        '
        Me.BLayoutControl2.Controls.Add(Me.BSpinEditOpakovatKazdych)
        Me.BLayoutControl2.Controls.Add(Me.BCheckEditOdoslatEmailNotifikaciuZodpovednemu)
        Me.BLayoutControl2.Controls.Add(Me.BTextEdit1ZasielatAjNaTietoAdresy)
        Me.BLayoutControl2.Controls.Add(Me.BCalcEditNotifikaciaPocetDniPred)
        resources.ApplyResources(Me.BLayoutControl2, "BLayoutControl2")
        Me.BLayoutControl2.Name = "BLayoutControl2"
        Me.BLayoutControl2.Root = Me.Root
        '
        'Root
        '
        Me.Root.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.Root.GroupBordersVisible = False
        Me.Root.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.BLayoutControlItem3, Me.BLayoutControlItem4, Me.BEmptySpaceItem1, Me.BEmptySpaceItem2, Me.BEmptySpaceItem4, Me.BLayoutControlItemDniVopred, Me.LayoutControlItem18})
        Me.Root.Name = "Root"
        Me.Root.Size = New System.Drawing.Size(668, 139)
        Me.Root.TextVisible = False
        '
        'BLayoutControlItem3
        '
        Me.BLayoutControlItem3.Control = Me.BTextEdit1ZasielatAjNaTietoAdresy
        Me.BLayoutControlItem3.Location = New System.Drawing.Point(0, 48)
        Me.BLayoutControlItem3.Name = "BLayoutControlItem3"
        Me.BLayoutControlItem3.Size = New System.Drawing.Size(648, 24)
        resources.ApplyResources(Me.BLayoutControlItem3, "BLayoutControlItem3")
        Me.BLayoutControlItem3.TextSize = New System.Drawing.Size(237, 13)
        '
        'BLayoutControlItem4
        '
        Me.BLayoutControlItem4.Control = Me.BCheckEditOdoslatEmailNotifikaciuZodpovednemu
        Me.BLayoutControlItem4.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlItem4.Name = "BLayoutControlItem4"
        Me.BLayoutControlItem4.Size = New System.Drawing.Size(348, 24)
        Me.BLayoutControlItem4.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem4.TextVisible = False
        '
        'BLayoutControlItemDniVopred
        '
        Me.BLayoutControlItemDniVopred.Control = Me.BSpinEditOpakovatKazdych
        Me.BLayoutControlItemDniVopred.Location = New System.Drawing.Point(0, 24)
        Me.BLayoutControlItemDniVopred.Name = "BLayoutControlItemDniVopred"
        Me.BLayoutControlItemDniVopred.Size = New System.Drawing.Size(149, 24)
        resources.ApplyResources(Me.BLayoutControlItemDniVopred, "BLayoutControlItemDniVopred")
        Me.BLayoutControlItemDniVopred.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.BLayoutControlItemDniVopred.TextSize = New System.Drawing.Size(90, 13)
        Me.BLayoutControlItemDniVopred.TextToControlDistance = 5
        '
        'BEmptySpaceItem1
        '
        Me.BEmptySpaceItem1.AllowHotTrack = False
        Me.BEmptySpaceItem1.Location = New System.Drawing.Point(0, 72)
        Me.BEmptySpaceItem1.Name = "BEmptySpaceItem1"
        Me.BEmptySpaceItem1.Size = New System.Drawing.Size(648, 47)
        Me.BEmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'BEmptySpaceItem2
        '
        Me.BEmptySpaceItem2.AllowHotTrack = False
        Me.BEmptySpaceItem2.Location = New System.Drawing.Point(149, 24)
        Me.BEmptySpaceItem2.Name = "BEmptySpaceItem2"
        Me.BEmptySpaceItem2.Size = New System.Drawing.Size(499, 24)
        resources.ApplyResources(Me.BEmptySpaceItem2, "BEmptySpaceItem2")
        Me.BEmptySpaceItem2.TextSize = New System.Drawing.Size(237, 0)
        Me.BEmptySpaceItem2.TextVisible = True
        '
        'BEmptySpaceItem4
        '
        Me.BEmptySpaceItem4.AllowHotTrack = False
        Me.BEmptySpaceItem4.Location = New System.Drawing.Point(466, 0)
        Me.BEmptySpaceItem4.Name = "BEmptySpaceItem4"
        Me.BEmptySpaceItem4.Size = New System.Drawing.Size(182, 24)
        Me.BEmptySpaceItem4.TextSize = New System.Drawing.Size(0, 0)
        '
        'BCalcEditNotifikaciaPocetDniPred
        '
        Me.BCalcEditNotifikaciaPocetDniPred.EnterIndex = 0
        Me.BCalcEditNotifikaciaPocetDniPred.EnterMoveNextControl = True
        Me.BCalcEditNotifikaciaPocetDniPred.EnterStop = False
        Me.BCalcEditNotifikaciaPocetDniPred.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditNotifikaciaPocetDniPred, "BCalcEditNotifikaciaPocetDniPred")
        Me.BCalcEditNotifikaciaPocetDniPred.Name = "BCalcEditNotifikaciaPocetDniPred"
        Me.BCalcEditNotifikaciaPocetDniPred.NemenitDisabledColor = False
        Me.BCalcEditNotifikaciaPocetDniPred.NezobrazovatKalkulacku = True
        Me.BCalcEditNotifikaciaPocetDniPred.NezobrazovatNulu = False
        Me.BCalcEditNotifikaciaPocetDniPred.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditNotifikaciaPocetDniPred1.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCalcEditNotifikaciaPocetDniPred.Properties.DisplayFormat.FormatString = "###,###,###.##"
        Me.BCalcEditNotifikaciaPocetDniPred.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.BCalcEditNotifikaciaPocetDniPred.Properties.EditFormat.FormatString = "###,###,###.##"
        Me.BCalcEditNotifikaciaPocetDniPred.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.BCalcEditNotifikaciaPocetDniPred.Properties.Mask.EditMask = resources.GetString("BCalcEditNotifikaciaPocetDniPred1.Properties.Mask.EditMask")
        Me.BCalcEditNotifikaciaPocetDniPred.Properties.Precision = 2
        Me.BCalcEditNotifikaciaPocetDniPred.StyleController = Me.BLayoutControl2
        Me.BCalcEditNotifikaciaPocetDniPred.ZobrazovatNulyZaDesCiarkou = False
        '
        'LayoutControlItem18
        '
        Me.LayoutControlItem18.Control = Me.BCalcEditNotifikaciaPocetDniPred
        resources.ApplyResources(Me.LayoutControlItem18, "LayoutControlItem18")
        Me.LayoutControlItem18.Location = New System.Drawing.Point(348, 0)
        Me.LayoutControlItem18.Name = "LayoutControlItem18"
        Me.LayoutControlItem18.Size = New System.Drawing.Size(118, 24)
        Me.LayoutControlItem18.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItem18.TextLocation = DevExpress.Utils.Locations.Left
        Me.LayoutControlItem18.TextSize = New System.Drawing.Size(51, 13)
        Me.LayoutControlItem18.TextToControlDistance = 5
        '
        'EditCisDefPrehliadky
        '
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.BLayoutControl1)
        Me.IconOptions.Icon = CType(resources.GetObject("EditCisDefPrehliadky.IconOptions.Icon"), System.Drawing.Icon)
        Me.Name = "EditCisDefPrehliadky"
        Me.Controls.SetChildIndex(Me.UcStyriEditTlacitka1, 0)
        Me.Controls.SetChildIndex(Me.BLayoutControl1, 0)
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.BTextEditPredpis.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BImageComboBoxEditPodlaPredpisu.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BImageComboBoxEditMierka.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BXtraTabControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BXtraTabControl1.ResumeLayout(False)
        Me.XtraTabPage1.ResumeLayout(False)
        CType(Me.BEnumGridLookUpEditDruhZariadenia.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEnumGridLookUpEditTypElektrickehoZariadenia.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditVynechatNoveZariadenie.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditInterval.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditPopis.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditXnoSkupinaDruh.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditGenerujPodla.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditXnoVykonavatel.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditXnoDruhPrehliadky.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem16, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem17, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemTEZ, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem19, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BXtraTabPageNotifikacie.ResumeLayout(False)
        CType(Me.BTextEdit1ZasielatAjNaTietoAdresy.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BSpinEditOpakovatKazdych.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditOdoslatEmailNotifikaciuZodpovednemu.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl2.ResumeLayout(False)
        CType(Me.Root, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemDniVopred, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEmptySpaceItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditNotifikaciaPocetDniPred.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem18, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents BLayoutControl1 As Fw.Win.bLayoutControl
    Friend WithEvents LayoutControlGroup1 As Fw.Win.bLayoutControlGroup
    Friend WithEvents BLookUpEditXnoDruhPrehliadky As Fw.Win.bLookUpEditXno
    Friend WithEvents LayoutControlItem2 As Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem10 As Fw.Win.bLayoutControlItem
    Friend WithEvents BLookUpEditXnoVykonavatel As Fw.Win.bLookUpEditXno
    Friend WithEvents LayoutControlItem5 As Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem12 As Fw.Win.bLayoutControlItem
    Friend WithEvents BLookUpEditGenerujPodla As Fw.Win.bImageComboBoxEdit
    Friend WithEvents LayoutControlItem8 As Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem6 As Fw.Win.bLayoutControlItem
    Friend WithEvents BLookUpEditXnoSkupinaDruh As Fw.Win.bLookUpEditXno
    Friend WithEvents LayoutControlItem11 As Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem9 As Fw.Win.bLayoutControlItem
    Friend WithEvents BTextEditPopis As Fw.Win.bTextEdit
    Friend WithEvents LayoutControlItem14 As Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem13 As Fw.Win.bLayoutControlItem
    Friend WithEvents BTextEditInterval As Fw.Win.bTextEdit
    Friend WithEvents LayoutControlItem16 As Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem15 As Fw.Win.bLayoutControlItem
    Friend WithEvents BCheckEditVynechatNoveZariadenie As Fw.Win.bCheckEdit
    Friend WithEvents LayoutControlItem17 As Fw.Win.bLayoutControlItem
    Friend WithEvents BEnumGridLookUpEditTypElektrickehoZariadenia As Fw.Win.bImageComboBoxEdit
    Friend WithEvents LayoutControlItemTEZ As Fw.Win.bLayoutControlItem
    Friend WithEvents BEnumGridLookUpEditDruhZariadenia As Fw.Win.bImageComboBoxEdit
    Friend WithEvents LayoutControlItem1 As Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem19 As Fw.Win.bLayoutControlItem
    Friend WithEvents BXtraTabControl1 As Fw.Win.bXtraTabControl
    Friend WithEvents XtraTabPage1 As Fw.Win.bXtraTabPage
    Friend WithEvents LayoutControlItem3 As Fw.Win.bLayoutControlItem
    Friend WithEvents UPanelGridNahradenePrehliadky1 As uPanelGridNahradenePrehliadky
    Friend WithEvents BImageComboBoxEditMierka As Fw.Win.bImageComboBoxEdit
    Friend WithEvents LayoutControlItem4 As Fw.Win.bLayoutControlItem
    Friend WithEvents BImageComboBoxEditPodlaPredpisu As Fw.Win.bImageComboBoxEdit
    Friend WithEvents BLayoutControlItem1 As Fw.Win.bLayoutControlItem
    Friend WithEvents BTextEditPredpis As Fw.Win.bTextEdit
    Friend WithEvents BLayoutControlItem2 As Fw.Win.bLayoutControlItem
    Friend WithEvents BXtraTabPageNotifikacie As Fw.Win.bXtraTabPage
    Friend WithEvents BCheckEditOdoslatEmailNotifikaciuZodpovednemu As Fw.Win.bCheckEdit
    Friend WithEvents BSpinEditOpakovatKazdych As Fw.Win.bSpinEdit
    Friend WithEvents BTextEdit1ZasielatAjNaTietoAdresy As Fw.Win.bTextEdit
    Friend WithEvents BLayoutControl2 As Fw.Win.bLayoutControl
    Friend WithEvents Root As Fw.Win.bLayoutControlGroup
    Friend WithEvents BLayoutControlItem3 As Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItem4 As Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItemDniVopred As Fw.Win.bLayoutControlItem
    Friend WithEvents BEmptySpaceItem1 As Fw.Win.bEmptySpaceItem
    Friend WithEvents BEmptySpaceItem2 As Fw.Win.bEmptySpaceItem
    Friend WithEvents BEmptySpaceItem4 As Fw.Win.bEmptySpaceItem
    Friend WithEvents BCalcEditNotifikaciaPocetDniPred As Fw.Win.bCalcEdit
    Friend WithEvents LayoutControlItem18 As DevExpress.XtraLayout.LayoutControlItem
End Class
End Namespace
