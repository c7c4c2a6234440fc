Partial Class EditMobilnaAplikaciaN
    Inherits _frmEditDetail

    'UWAGA: nasledujúci postup je vyžadovaný pre návrhára Windows Forms
    'Je možné ho upraviť pomocou návrhára Windows Forms. 
    'Neupravujte ho pomocou editora kódov.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EditMobilnaAplikaciaN))
        Me.BLayoutControl1 = New bLayoutControl()
        Me.BXtraTabControl1 = New bXtraTabControl()
        Me.BXtraTabPageVseobecne = New bXtraTabPage()
        Me.BLayoutControl2 = New bLayoutControl()
        Me.UPanelGridMobilneZariadenia = New uPanelGrid()
        Me.BTextEditGCM = New bTextEdit()
        Me.BImageComboBoxEditPlatforma = New bImageComboBoxEdit()
        Me.BTextEditVerzia = New bTextEdit()
        Me.BImageComboBoxEditTyp = New bImageComboBoxEdit()
        Me.BTextEditPopis = New bTextEdit()
        Me.BCheckEditZakazana = New bCheckEdit()
        Me.BTextEditNazov = New bTextEdit()
        Me.BLayoutControlGroup1 = New bLayoutControlGroup()
        Me.BLayoutControlItem1 = New bLayoutControlItem()
        Me.BLayoutControlItem2 = New bLayoutControlItem()
        Me.BLayoutControlItemPopis = New bLayoutControlItem()
        Me.BLayoutControlItemTyp = New bLayoutControlItem()
        Me.BEmptySpaceItem1 = New bEmptySpaceItem()
        Me.BLayoutControlItemVerzia = New bLayoutControlItem()
        Me.BEmptySpaceItem2 = New bEmptySpaceItem()
        Me.BEmptySpaceItem3 = New bEmptySpaceItem()
        Me.BLayoutControlItemPlatforma = New bLayoutControlItem()
        Me.BLayoutControlItemGCM = New bLayoutControlItem()
        Me.BLayoutControlItem3 = New bLayoutControlItem()
        Me.BEmptySpaceItem4 = New bEmptySpaceItem()
        Me.BXtraTabPageModuly = New bXtraTabPage()
        Me.BLayoutControl3 = New bLayoutControl()
        Me.BCheckEditVTZ = New bCheckEdit()
        Me.BCheckEditSpravaPripadov = New bCheckEdit()
        Me.BCheckEditUdrzZariad = New bCheckEdit()
        Me.BCheckEditMeranieCasu = New bCheckEdit()
        Me.BLayoutControlGroup2 = New bLayoutControlGroup()
        Me.BLayoutControlItem4 = New bLayoutControlItem()
        Me.EmptySpaceItem1 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.BLayoutControlItem5 = New bLayoutControlItem()
        Me.BLayoutControlItem6 = New bLayoutControlItem()
        Me.BLayoutControlItem7 = New bLayoutControlItem()
        Me.BXtraTabPageCesty = New bXtraTabPage()
        Me.BLayoutControl4 = New bLayoutControl()
        Me.BLabelControl1 = New bLabelControl()
        Me.BSimpleButtonSetCommon = New bSimpleButton()
        Me.BSimpleButtonPrintQrCodes = New bSimpleButton()
        Me.BSimpleButtonGenDefValues = New bSimpleButton()
        Me.BSimpleButtonGenXml = New bSimpleButton()
        Me.BSimpleButtonTestXml = New bSimpleButton()
        Me.BSimpleButtonLoadXmlDir = New bSimpleButton()
        Me.BTextEditXmlDir = New bTextEdit()
        Me.BSimpleButtonTestApkDir = New bSimpleButton()
        Me.BSimpleButtonLoadApkFolder = New bSimpleButton()
        Me.BTextEditApkDir = New bTextEdit()
        Me.BSimpleButtonTestWcfDir = New bSimpleButton()
        Me.BSimpleButtonLoadWcfDir = New bSimpleButton()
        Me.BTextEditWcfDir = New bTextEdit()
        Me.BSimpleButtonTestServerLan = New bSimpleButton()
        Me.BTextEditServerLan = New bTextEdit()
        Me.BSimpleButtonTestServerWeb = New bSimpleButton()
        Me.BTextEditServerWeb = New bTextEdit()
        Me.BLayoutControlGroup3 = New bLayoutControlGroup()
        Me.BEmptySpaceItem5 = New bEmptySpaceItem()
        Me.SimpleLabelItem1 = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.BLayoutControlItem8 = New bLayoutControlItem()
        Me.BLayoutControlItem9 = New bLayoutControlItem()
        Me.BLayoutControlItem10 = New bLayoutControlItem()
        Me.BLayoutControlItem11 = New bLayoutControlItem()
        Me.BEmptySpaceItem6 = New bEmptySpaceItem()
        Me.SimpleLabelItem2 = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.BLayoutControlItem12 = New bLayoutControlItem()
        Me.BLayoutControlItem13 = New bLayoutControlItem()
        Me.BLayoutControlItem14 = New bLayoutControlItem()
        Me.BLayoutControlItem15 = New bLayoutControlItem()
        Me.BLayoutControlItem16 = New bLayoutControlItem()
        Me.BLayoutControlItem17 = New bLayoutControlItem()
        Me.BLayoutControlItem18 = New bLayoutControlItem()
        Me.BLayoutControlItem19 = New bLayoutControlItem()
        Me.BLayoutControlItem20 = New bLayoutControlItem()
        Me.BLayoutControlItem21 = New bLayoutControlItem()
        Me.BEmptySpaceItem7 = New bEmptySpaceItem()
        Me.BEmptySpaceItem8 = New bEmptySpaceItem()
        Me.BLayoutControlItem22 = New bLayoutControlItem()
        Me.BLayoutControlItem23 = New bLayoutControlItem()
        Me.BLayoutControlItem24 = New bLayoutControlItem()
        Me.BLayoutControlItem25 = New bLayoutControlItem()
        Me.BLayoutControlGroupMain = New bLayoutControlGroup()
        Me.BLayoutControlItem1Tabs = New bLayoutControlItem()
        Me.BEmptySpaceItem9 = New bEmptySpaceItem()
        Me.BEmptySpaceItem10 = New bEmptySpaceItem()
        Me.BLookUpEditRok = New bLookUpEdit()
        Me.BLayoutControlItemRok = New bLayoutControlItem()
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.BXtraTabControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BXtraTabControl1.SuspendLayout()
        Me.BXtraTabPageVseobecne.SuspendLayout()
        CType(Me.BLayoutControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl2.SuspendLayout()
        CType(Me.BTextEditGCM.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BImageComboBoxEditPlatforma.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditVerzia.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BImageComboBoxEditTyp.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditPopis.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditZakazana.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditNazov.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemPopis, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemTyp, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemVerzia, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemPlatforma, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemGCM, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEmptySpaceItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BXtraTabPageModuly.SuspendLayout()
        CType(Me.BLayoutControl3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl3.SuspendLayout()
        CType(Me.BCheckEditVTZ.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditSpravaPripadov.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditUdrzZariad.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditMeranieCasu.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlGroup2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BXtraTabPageCesty.SuspendLayout()
        CType(Me.BLayoutControl4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl4.SuspendLayout()
        CType(Me.BTextEditXmlDir.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditApkDir.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditWcfDir.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditServerLan.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditServerWeb.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlGroup3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEmptySpaceItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEmptySpaceItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem16, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem17, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem18, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem19, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem20, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem21, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEmptySpaceItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEmptySpaceItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem22, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem23, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem24, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem25, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlGroupMain, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem1Tabs, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEmptySpaceItem9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEmptySpaceItem10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditRok.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemRok, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BarButtonItemUlozZavri
        '
        Me.BarButtonItemUlozZavri.ImageOptions.Image = CType(resources.GetObject("BarButtonItemUlozZavri.ImageOptions.Image"), System.Drawing.Image)
        '
        'UcStyriEditTlacitka1
        '
        Me.UcStyriEditTlacitka1.Location = New System.Drawing.Point(0, 449)
        Me.UcStyriEditTlacitka1.Size = New System.Drawing.Size(597, 44)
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
        Me.BarStaticItemNadpis.ItemAppearance.Normal.FontSizeDelta = 2
        Me.BarStaticItemNadpis.ItemAppearance.Normal.FontStyleDelta = System.Drawing.FontStyle.Bold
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
        Me.BLayoutControl1.Controls.Add(Me.BXtraTabControl1)
        Me.BLayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BLayoutControl1.Location = New System.Drawing.Point(0, 31)
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Nullable(Of System.Drawing.Rectangle)(New System.Drawing.Rectangle(519, 22, 650, 400))
        Me.BLayoutControl1.Root = Me.BLayoutControlGroupMain
        Me.BLayoutControl1.Size = New System.Drawing.Size(597, 418)
        Me.BLayoutControl1.TabIndex = 9
        Me.BLayoutControl1.Text = "BLayoutControl1"
        '
        'BXtraTabControl1
        '
        Me.BXtraTabControl1.AllowDrop = True
        Me.BXtraTabControl1.Location = New System.Drawing.Point(7, 7)
        Me.BXtraTabControl1.Name = "BXtraTabControl1"
        Me.BXtraTabControl1.NoRestoreFromStorage = False
        Me.BXtraTabControl1.SelectedTabPage = Me.BXtraTabPageVseobecne
        Me.BXtraTabControl1.Size = New System.Drawing.Size(583, 404)
        Me.BXtraTabControl1.TabIndex = 4
        Me.BXtraTabControl1.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.BXtraTabPageVseobecne, Me.BXtraTabPageModuly, Me.BXtraTabPageCesty})
        Me.BXtraTabControl1.TabStop = False
        '
        'BXtraTabPageVseobecne
        '
        Me.BXtraTabPageVseobecne.Controls.Add(Me.BLayoutControl2)
        Me.BXtraTabPageVseobecne.Name = "BXtraTabPageVseobecne"
        Me.BXtraTabPageVseobecne.PageVisibleByUser = True
        Me.BXtraTabPageVseobecne.PageVisibleOnFirstStart = True
        Me.BXtraTabPageVseobecne.RefreshPanelDataOnDeactivate = False
        Me.BXtraTabPageVseobecne.Size = New System.Drawing.Size(577, 376)
        Me.BXtraTabPageVseobecne.Text = "Všeobecné informácie"
        Me.BXtraTabPageVseobecne.Visibility = True
        '
        'BLayoutControl2
        '
        Me.BLayoutControl2.Controls.Add(Me.UPanelGridMobilneZariadenia)
        Me.BLayoutControl2.Controls.Add(Me.BTextEditGCM)
        Me.BLayoutControl2.Controls.Add(Me.BImageComboBoxEditPlatforma)
        Me.BLayoutControl2.Controls.Add(Me.BTextEditVerzia)
        Me.BLayoutControl2.Controls.Add(Me.BImageComboBoxEditTyp)
        Me.BLayoutControl2.Controls.Add(Me.BTextEditPopis)
        Me.BLayoutControl2.Controls.Add(Me.BCheckEditZakazana)
        Me.BLayoutControl2.Controls.Add(Me.BTextEditNazov)
        Me.BLayoutControl2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BLayoutControl2.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControl2.Name = "BLayoutControl2"
        Me.BLayoutControl2.Root = Me.BLayoutControlGroup1
        Me.BLayoutControl2.Size = New System.Drawing.Size(577, 376)
        Me.BLayoutControl2.TabIndex = 0
        Me.BLayoutControl2.Text = "BLayoutControl2"
        '
        'UPanelGridMobilneZariadenia
        '
        Me.UPanelGridMobilneZariadenia.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.UPanelGridMobilneZariadenia.BarBackgroundColor = System.Drawing.Color.Transparent
        Me.UPanelGridMobilneZariadenia.ChangeColumnsDict = Nothing
        Me.UPanelGridMobilneZariadenia.DataObjectType = Nothing
        Me.UPanelGridMobilneZariadenia.DataSource = Nothing
        Me.UPanelGridMobilneZariadenia.DataTypeCollection = Nothing
        Me.UPanelGridMobilneZariadenia.DC_Postfix = ""
        Me.UPanelGridMobilneZariadenia.filteringUIContext = Nothing
        Me.UPanelGridMobilneZariadenia.FormatColumnsDict = Nothing
        Me.UPanelGridMobilneZariadenia.GridID = Nothing
        Me.UPanelGridMobilneZariadenia.GridStatusBar = CType(0, Short)
        Me.UPanelGridMobilneZariadenia.IsLinqDatasource = False
        Me.UPanelGridMobilneZariadenia.jePrezeraciMod = False
        Me.UPanelGridMobilneZariadenia.LinqIFSource = Nothing
        Me.UPanelGridMobilneZariadenia.Location = New System.Drawing.Point(7, 137)
        Me.UPanelGridMobilneZariadenia.MaSumary = False
        Me.UPanelGridMobilneZariadenia.NahradnyTypPreTlacak = Nothing
        Me.UPanelGridMobilneZariadenia.Name = "UPanelGridMobilneZariadenia"
        Me.UPanelGridMobilneZariadenia.NazovPracovnehoPrvku = Nothing
        Me.UPanelGridMobilneZariadenia.NechcemNacitavatPohlady = False
        Me.UPanelGridMobilneZariadenia.NechcemSpravuFiltrov = False
        Me.UPanelGridMobilneZariadenia.NedavatMesiacDoTextu = False
        Me.UPanelGridMobilneZariadenia.NotSaveRestore = False
        Me.UPanelGridMobilneZariadenia.oAplikaciaData = Nothing
        Me.UPanelGridMobilneZariadenia.oAplikaciaWin = Nothing
        Me.UPanelGridMobilneZariadenia.ObdobiePanelu = Nothing
        Me.UPanelGridMobilneZariadenia.Oid = ""
        Me.UPanelGridMobilneZariadenia.ParentPanel = Nothing
        Me.UPanelGridMobilneZariadenia.PivotForm = Nothing
        Me.UPanelGridMobilneZariadenia.PomObjectType = Nothing
        Me.UPanelGridMobilneZariadenia.PovolDragDropNaPaneli = False
        Me.UPanelGridMobilneZariadenia.PriamaTlac = False
        Me.UPanelGridMobilneZariadenia.QuickSearchEnabled = False
        Me.UPanelGridMobilneZariadenia.RiadkovaEditacia = False
        Me.UPanelGridMobilneZariadenia.RokVisible = False
        Me.UPanelGridMobilneZariadenia.SchovavatTooBar = False
        Me.UPanelGridMobilneZariadenia.SchovavatZalozku = False
        Me.UPanelGridMobilneZariadenia.Size = New System.Drawing.Size(563, 232)
        Me.UPanelGridMobilneZariadenia.SpravcaRozlozeni = Nothing
        Me.UPanelGridMobilneZariadenia.StlpcePostFix = Nothing
        Me.UPanelGridMobilneZariadenia.StlpcePostFixPivot = Nothing
        Me.UPanelGridMobilneZariadenia.TabIndex = 11
        Me.UPanelGridMobilneZariadenia.Uow = Nothing
        Me.UPanelGridMobilneZariadenia.UseQuickSearch = True
        Me.UPanelGridMobilneZariadenia.ZakazKopia = False
        Me.UPanelGridMobilneZariadenia.ZobrazitBarNadpis = True
        '
        'BTextEditGCM
        '
        Me.BTextEditGCM.EnterIndex = 0
        Me.BTextEditGCM.EnterStop = False
        Me.BTextEditGCM.HodnotaAutomatickyPamatat = False
        Me.BTextEditGCM.Location = New System.Drawing.Point(72, 103)
        Me.BTextEditGCM.MenuManager = Me.BarManagerEdit
        Me.BTextEditGCM.Name = "BTextEditGCM"
        Me.BTextEditGCM.NoUpAndDown = True
        Me.BTextEditGCM.Properties.ReadOnly = True
        Me.BTextEditGCM.ReadOnlyKeepNormalColors = True
        Me.BTextEditGCM.Size = New System.Drawing.Size(498, 20)
        Me.BTextEditGCM.StyleController = Me.BLayoutControl2
        Me.BTextEditGCM.TabIndex = 10
        '
        'BImageComboBoxEditPlatforma
        '
        Me.BImageComboBoxEditPlatforma.EnterIndex = 0
        Me.BImageComboBoxEditPlatforma.EnterStop = False
        Me.BImageComboBoxEditPlatforma.HodnotaAutomatickyPamatat = False
        Me.BImageComboBoxEditPlatforma.Location = New System.Drawing.Point(72, 79)
        Me.BImageComboBoxEditPlatforma.MenuManager = Me.BarManagerEdit
        Me.BImageComboBoxEditPlatforma.Name = "BImageComboBoxEditPlatforma"
        Me.BImageComboBoxEditPlatforma.NoUpAndDown = True
        Me.BImageComboBoxEditPlatforma.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BImageComboBoxEditPlatforma.Properties.ReadOnly = True
        Me.BImageComboBoxEditPlatforma.Size = New System.Drawing.Size(498, 20)
        Me.BImageComboBoxEditPlatforma.StyleController = Me.BLayoutControl2
        Me.BImageComboBoxEditPlatforma.TabIndex = 9
        '
        'BTextEditVerzia
        '
        Me.BTextEditVerzia.EnterIndex = 0
        Me.BTextEditVerzia.EnterStop = False
        Me.BTextEditVerzia.HodnotaAutomatickyPamatat = False
        Me.BTextEditVerzia.Location = New System.Drawing.Point(365, 7)
        Me.BTextEditVerzia.MenuManager = Me.BarManagerEdit
        Me.BTextEditVerzia.Name = "BTextEditVerzia"
        Me.BTextEditVerzia.NoUpAndDown = True
        Me.BTextEditVerzia.Properties.ReadOnly = True
        Me.BTextEditVerzia.ReadOnlyKeepNormalColors = True
        Me.BTextEditVerzia.Size = New System.Drawing.Size(58, 20)
        Me.BTextEditVerzia.StyleController = Me.BLayoutControl2
        Me.BTextEditVerzia.TabIndex = 8
        '
        'BImageComboBoxEditTyp
        '
        Me.BImageComboBoxEditTyp.EnterIndex = 0
        Me.BImageComboBoxEditTyp.EnterStop = False
        Me.BImageComboBoxEditTyp.HodnotaAutomatickyPamatat = False
        Me.BImageComboBoxEditTyp.Location = New System.Drawing.Point(72, 55)
        Me.BImageComboBoxEditTyp.MenuManager = Me.BarManagerEdit
        Me.BImageComboBoxEditTyp.Name = "BImageComboBoxEditTyp"
        Me.BImageComboBoxEditTyp.NoUpAndDown = True
        Me.BImageComboBoxEditTyp.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BImageComboBoxEditTyp.Properties.NullText = "-"
        Me.BImageComboBoxEditTyp.Properties.ReadOnly = True
        Me.BImageComboBoxEditTyp.Size = New System.Drawing.Size(102, 20)
        Me.BImageComboBoxEditTyp.StyleController = Me.BLayoutControl2
        Me.BImageComboBoxEditTyp.TabIndex = 7
        '
        'BTextEditPopis
        '
        Me.BTextEditPopis.EnterIndex = 0
        Me.BTextEditPopis.EnterStop = False
        Me.BTextEditPopis.HodnotaAutomatickyPamatat = False
        Me.BTextEditPopis.Location = New System.Drawing.Point(72, 31)
        Me.BTextEditPopis.MenuManager = Me.BarManagerEdit
        Me.BTextEditPopis.Name = "BTextEditPopis"
        Me.BTextEditPopis.NoUpAndDown = True
        Me.BTextEditPopis.Properties.ReadOnly = True
        Me.BTextEditPopis.ReadOnlyKeepNormalColors = True
        Me.BTextEditPopis.Size = New System.Drawing.Size(498, 20)
        Me.BTextEditPopis.StyleController = Me.BLayoutControl2
        Me.BTextEditPopis.TabIndex = 6
        '
        'BCheckEditZakazana
        '
        Me.BCheckEditZakazana.EnterIndex = 0
        Me.BCheckEditZakazana.EnterStop = False
        Me.BCheckEditZakazana.HodnotaAutomatickyPamatat = False
        Me.BCheckEditZakazana.Location = New System.Drawing.Point(437, 7)
        Me.BCheckEditZakazana.MenuManager = Me.BarManagerEdit
        Me.BCheckEditZakazana.Name = "BCheckEditZakazana"
        Me.BCheckEditZakazana.Properties.Caption = "Zakázaná"
        Me.BCheckEditZakazana.Size = New System.Drawing.Size(133, 19)
        Me.BCheckEditZakazana.StyleController = Me.BLayoutControl2
        Me.BCheckEditZakazana.TabIndex = 5
        '
        'BTextEditNazov
        '
        Me.BTextEditNazov.EnterIndex = 0
        Me.BTextEditNazov.EnterStop = False
        Me.BTextEditNazov.HodnotaAutomatickyPamatat = False
        Me.BTextEditNazov.Location = New System.Drawing.Point(72, 7)
        Me.BTextEditNazov.MenuManager = Me.BarManagerEdit
        Me.BTextEditNazov.Name = "BTextEditNazov"
        Me.BTextEditNazov.NoUpAndDown = True
        Me.BTextEditNazov.Properties.ReadOnly = True
        Me.BTextEditNazov.ReadOnlyKeepNormalColors = True
        Me.BTextEditNazov.Size = New System.Drawing.Size(214, 20)
        Me.BTextEditNazov.StyleController = Me.BLayoutControl2
        Me.BTextEditNazov.TabIndex = 4
        '
        'BLayoutControlGroup1
        '
        Me.BLayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLayoutControlGroup1.GroupBordersVisible = False
        Me.BLayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.BLayoutControlItem1, Me.BLayoutControlItem2, Me.BLayoutControlItemPopis, Me.BLayoutControlItemTyp, Me.BEmptySpaceItem1, Me.BLayoutControlItemVerzia, Me.BEmptySpaceItem2, Me.BEmptySpaceItem3, Me.BLayoutControlItemPlatforma, Me.BLayoutControlItemGCM, Me.BLayoutControlItem3, Me.BEmptySpaceItem4})
        Me.BLayoutControlGroup1.Name = "BLayoutControlGroup1"
        Me.BLayoutControlGroup1.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 5, 5)
        Me.BLayoutControlGroup1.Size = New System.Drawing.Size(577, 376)
        Me.BLayoutControlGroup1.TextVisible = False
        '
        'BLayoutControlItem1
        '
        Me.BLayoutControlItem1.Control = Me.BTextEditNazov
        Me.BLayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlItem1.Name = "BLayoutControlItem1"
        Me.BLayoutControlItem1.Size = New System.Drawing.Size(283, 24)
        Me.BLayoutControlItem1.Text = "Názov"
        Me.BLayoutControlItem1.TextSize = New System.Drawing.Size(62, 13)
        '
        'BLayoutControlItem2
        '
        Me.BLayoutControlItem2.Control = Me.BCheckEditZakazana
        Me.BLayoutControlItem2.Location = New System.Drawing.Point(430, 0)
        Me.BLayoutControlItem2.Name = "BLayoutControlItem2"
        Me.BLayoutControlItem2.Size = New System.Drawing.Size(137, 24)
        Me.BLayoutControlItem2.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem2.TextVisible = False
        '
        'BLayoutControlItemPopis
        '
        Me.BLayoutControlItemPopis.Control = Me.BTextEditPopis
        Me.BLayoutControlItemPopis.Location = New System.Drawing.Point(0, 24)
        Me.BLayoutControlItemPopis.Name = "BLayoutControlItemPopis"
        Me.BLayoutControlItemPopis.Size = New System.Drawing.Size(567, 24)
        Me.BLayoutControlItemPopis.Text = "Popis"
        Me.BLayoutControlItemPopis.TextSize = New System.Drawing.Size(62, 13)
        '
        'BLayoutControlItemTyp
        '
        Me.BLayoutControlItemTyp.Control = Me.BImageComboBoxEditTyp
        Me.BLayoutControlItemTyp.Location = New System.Drawing.Point(0, 48)
        Me.BLayoutControlItemTyp.Name = "BLayoutControlItemTyp"
        Me.BLayoutControlItemTyp.Size = New System.Drawing.Size(171, 24)
        Me.BLayoutControlItemTyp.Text = "Typ"
        Me.BLayoutControlItemTyp.TextSize = New System.Drawing.Size(62, 13)
        '
        'BEmptySpaceItem1
        '
        Me.BEmptySpaceItem1.AllowHotTrack = False
        Me.BEmptySpaceItem1.Location = New System.Drawing.Point(171, 48)
        Me.BEmptySpaceItem1.Name = "BEmptySpaceItem1"
        Me.BEmptySpaceItem1.Size = New System.Drawing.Size(396, 24)
        Me.BEmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'BLayoutControlItemVerzia
        '
        Me.BLayoutControlItemVerzia.Control = Me.BTextEditVerzia
        Me.BLayoutControlItemVerzia.Location = New System.Drawing.Point(293, 0)
        Me.BLayoutControlItemVerzia.Name = "BLayoutControlItemVerzia"
        Me.BLayoutControlItemVerzia.Size = New System.Drawing.Size(127, 24)
        Me.BLayoutControlItemVerzia.Text = "Verzia"
        Me.BLayoutControlItemVerzia.TextSize = New System.Drawing.Size(62, 13)
        '
        'BEmptySpaceItem2
        '
        Me.BEmptySpaceItem2.AllowHotTrack = False
        Me.BEmptySpaceItem2.Location = New System.Drawing.Point(283, 0)
        Me.BEmptySpaceItem2.Name = "BEmptySpaceItem2"
        Me.BEmptySpaceItem2.Size = New System.Drawing.Size(10, 24)
        Me.BEmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
        '
        'BEmptySpaceItem3
        '
        Me.BEmptySpaceItem3.AllowHotTrack = False
        Me.BEmptySpaceItem3.Location = New System.Drawing.Point(420, 0)
        Me.BEmptySpaceItem3.Name = "BEmptySpaceItem3"
        Me.BEmptySpaceItem3.Size = New System.Drawing.Size(10, 24)
        Me.BEmptySpaceItem3.TextSize = New System.Drawing.Size(0, 0)
        '
        'BLayoutControlItemPlatforma
        '
        Me.BLayoutControlItemPlatforma.Control = Me.BImageComboBoxEditPlatforma
        Me.BLayoutControlItemPlatforma.Location = New System.Drawing.Point(0, 72)
        Me.BLayoutControlItemPlatforma.Name = "BLayoutControlItemPlatforma"
        Me.BLayoutControlItemPlatforma.Size = New System.Drawing.Size(567, 24)
        Me.BLayoutControlItemPlatforma.Text = "Platforma"
        Me.BLayoutControlItemPlatforma.TextSize = New System.Drawing.Size(62, 13)
        '
        'BLayoutControlItemGCM
        '
        Me.BLayoutControlItemGCM.Control = Me.BTextEditGCM
        Me.BLayoutControlItemGCM.Location = New System.Drawing.Point(0, 96)
        Me.BLayoutControlItemGCM.Name = "BLayoutControlItemGCM"
        Me.BLayoutControlItemGCM.Size = New System.Drawing.Size(567, 24)
        Me.BLayoutControlItemGCM.Text = "GCM API key"
        Me.BLayoutControlItemGCM.TextSize = New System.Drawing.Size(62, 13)
        '
        'BLayoutControlItem3
        '
        Me.BLayoutControlItem3.Control = Me.UPanelGridMobilneZariadenia
        Me.BLayoutControlItem3.Location = New System.Drawing.Point(0, 130)
        Me.BLayoutControlItem3.Name = "BLayoutControlItem3"
        Me.BLayoutControlItem3.Size = New System.Drawing.Size(567, 236)
        Me.BLayoutControlItem3.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem3.TextVisible = False
        '
        'BEmptySpaceItem4
        '
        Me.BEmptySpaceItem4.AllowHotTrack = False
        Me.BEmptySpaceItem4.Location = New System.Drawing.Point(0, 120)
        Me.BEmptySpaceItem4.Name = "BEmptySpaceItem4"
        Me.BEmptySpaceItem4.Size = New System.Drawing.Size(567, 10)
        Me.BEmptySpaceItem4.TextSize = New System.Drawing.Size(0, 0)
        '
        'BXtraTabPageModuly
        '
        Me.BXtraTabPageModuly.Controls.Add(Me.BLayoutControl3)
        Me.BXtraTabPageModuly.Name = "BXtraTabPageModuly"
        Me.BXtraTabPageModuly.PageVisibleByUser = True
        Me.BXtraTabPageModuly.PageVisibleOnFirstStart = True
        Me.BXtraTabPageModuly.RefreshPanelDataOnDeactivate = False
        Me.BXtraTabPageModuly.Size = New System.Drawing.Size(577, 376)
        Me.BXtraTabPageModuly.Text = "Moduly"
        Me.BXtraTabPageModuly.Visibility = True
        '
        'BLayoutControl3
        '
        Me.BLayoutControl3.Controls.Add(Me.BLookUpEditRok)
        Me.BLayoutControl3.Controls.Add(Me.BCheckEditVTZ)
        Me.BLayoutControl3.Controls.Add(Me.BCheckEditSpravaPripadov)
        Me.BLayoutControl3.Controls.Add(Me.BCheckEditUdrzZariad)
        Me.BLayoutControl3.Controls.Add(Me.BCheckEditMeranieCasu)
        Me.BLayoutControl3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BLayoutControl3.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControl3.Name = "BLayoutControl3"
        Me.BLayoutControl3.Root = Me.BLayoutControlGroup2
        Me.BLayoutControl3.Size = New System.Drawing.Size(577, 376)
        Me.BLayoutControl3.TabIndex = 0
        Me.BLayoutControl3.Text = "BLayoutControl3"
        '
        'BCheckEditVTZ
        '
        Me.BCheckEditVTZ.EnterIndex = 0
        Me.BCheckEditVTZ.EnterStop = False
        Me.BCheckEditVTZ.HodnotaAutomatickyPamatat = False
        Me.BCheckEditVTZ.Location = New System.Drawing.Point(12, 81)
        Me.BCheckEditVTZ.MenuManager = Me.BarManagerEdit
        Me.BCheckEditVTZ.Name = "BCheckEditVTZ"
        Me.BCheckEditVTZ.Properties.Caption = "VTZ prehliadky"
        Me.BCheckEditVTZ.Size = New System.Drawing.Size(553, 19)
        Me.BCheckEditVTZ.StyleController = Me.BLayoutControl3
        Me.BCheckEditVTZ.TabIndex = 7
        '
        'BCheckEditSpravaPripadov
        '
        Me.BCheckEditSpravaPripadov.EnterIndex = 0
        Me.BCheckEditSpravaPripadov.EnterStop = False
        Me.BCheckEditSpravaPripadov.HodnotaAutomatickyPamatat = False
        Me.BCheckEditSpravaPripadov.Location = New System.Drawing.Point(12, 58)
        Me.BCheckEditSpravaPripadov.MenuManager = Me.BarManagerEdit
        Me.BCheckEditSpravaPripadov.Name = "BCheckEditSpravaPripadov"
        Me.BCheckEditSpravaPripadov.Properties.Caption = "Správa prípadov"
        Me.BCheckEditSpravaPripadov.Size = New System.Drawing.Size(553, 19)
        Me.BCheckEditSpravaPripadov.StyleController = Me.BLayoutControl3
        Me.BCheckEditSpravaPripadov.TabIndex = 6
        '
        'BCheckEditUdrzZariad
        '
        Me.BCheckEditUdrzZariad.EnterIndex = 0
        Me.BCheckEditUdrzZariad.EnterStop = False
        Me.BCheckEditUdrzZariad.HodnotaAutomatickyPamatat = False
        Me.BCheckEditUdrzZariad.Location = New System.Drawing.Point(12, 35)
        Me.BCheckEditUdrzZariad.MenuManager = Me.BarManagerEdit
        Me.BCheckEditUdrzZariad.Name = "BCheckEditUdrzZariad"
        Me.BCheckEditUdrzZariad.Properties.Caption = "Údržba zariadení"
        Me.BCheckEditUdrzZariad.Size = New System.Drawing.Size(553, 19)
        Me.BCheckEditUdrzZariad.StyleController = Me.BLayoutControl3
        Me.BCheckEditUdrzZariad.TabIndex = 5
        '
        'BCheckEditMeranieCasu
        '
        Me.BCheckEditMeranieCasu.EnterIndex = 0
        Me.BCheckEditMeranieCasu.EnterStop = False
        Me.BCheckEditMeranieCasu.HodnotaAutomatickyPamatat = False
        Me.BCheckEditMeranieCasu.Location = New System.Drawing.Point(12, 12)
        Me.BCheckEditMeranieCasu.MenuManager = Me.BarManagerEdit
        Me.BCheckEditMeranieCasu.Name = "BCheckEditMeranieCasu"
        Me.BCheckEditMeranieCasu.Properties.Caption = "Meranie času na úlohách"
        Me.BCheckEditMeranieCasu.Size = New System.Drawing.Size(553, 19)
        Me.BCheckEditMeranieCasu.StyleController = Me.BLayoutControl3
        Me.BCheckEditMeranieCasu.TabIndex = 4
        '
        'BLayoutControlGroup2
        '
        Me.BLayoutControlGroup2.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLayoutControlGroup2.GroupBordersVisible = False
        Me.BLayoutControlGroup2.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.BLayoutControlItem4, Me.EmptySpaceItem1, Me.BLayoutControlItem5, Me.BLayoutControlItem6, Me.BLayoutControlItem7, Me.BEmptySpaceItem9, Me.BEmptySpaceItem10, Me.BLayoutControlItemRok})
        Me.BLayoutControlGroup2.Name = "BLayoutControlGroup2"
        Me.BLayoutControlGroup2.Size = New System.Drawing.Size(577, 376)
        Me.BLayoutControlGroup2.TextVisible = False
        '
        'BLayoutControlItem4
        '
        Me.BLayoutControlItem4.Control = Me.BCheckEditMeranieCasu
        Me.BLayoutControlItem4.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlItem4.Name = "BLayoutControlItem4"
        Me.BLayoutControlItem4.Size = New System.Drawing.Size(557, 23)
        Me.BLayoutControlItem4.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem4.TextVisible = False
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(0, 126)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(557, 230)
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'BLayoutControlItem5
        '
        Me.BLayoutControlItem5.Control = Me.BCheckEditUdrzZariad
        Me.BLayoutControlItem5.Location = New System.Drawing.Point(0, 23)
        Me.BLayoutControlItem5.Name = "BLayoutControlItem5"
        Me.BLayoutControlItem5.Size = New System.Drawing.Size(557, 23)
        Me.BLayoutControlItem5.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem5.TextVisible = False
        '
        'BLayoutControlItem6
        '
        Me.BLayoutControlItem6.Control = Me.BCheckEditSpravaPripadov
        Me.BLayoutControlItem6.Location = New System.Drawing.Point(0, 46)
        Me.BLayoutControlItem6.Name = "BLayoutControlItem6"
        Me.BLayoutControlItem6.Size = New System.Drawing.Size(557, 23)
        Me.BLayoutControlItem6.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem6.TextVisible = False
        '
        'BLayoutControlItem7
        '
        Me.BLayoutControlItem7.Control = Me.BCheckEditVTZ
        Me.BLayoutControlItem7.Location = New System.Drawing.Point(0, 69)
        Me.BLayoutControlItem7.Name = "BLayoutControlItem7"
        Me.BLayoutControlItem7.Size = New System.Drawing.Size(557, 23)
        Me.BLayoutControlItem7.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem7.TextVisible = False
        '
        'BXtraTabPageCesty
        '
        Me.BXtraTabPageCesty.Controls.Add(Me.BLayoutControl4)
        Me.BXtraTabPageCesty.Name = "BXtraTabPageCesty"
        Me.BXtraTabPageCesty.PageVisibleByUser = True
        Me.BXtraTabPageCesty.PageVisibleOnFirstStart = True
        Me.BXtraTabPageCesty.RefreshPanelDataOnDeactivate = False
        Me.BXtraTabPageCesty.Size = New System.Drawing.Size(577, 376)
        Me.BXtraTabPageCesty.Text = "Prístupové cesty"
        Me.BXtraTabPageCesty.Visibility = True
        '
        'BLayoutControl4
        '
        Me.BLayoutControl4.Controls.Add(Me.BLabelControl1)
        Me.BLayoutControl4.Controls.Add(Me.BSimpleButtonSetCommon)
        Me.BLayoutControl4.Controls.Add(Me.BSimpleButtonPrintQrCodes)
        Me.BLayoutControl4.Controls.Add(Me.BSimpleButtonGenDefValues)
        Me.BLayoutControl4.Controls.Add(Me.BSimpleButtonGenXml)
        Me.BLayoutControl4.Controls.Add(Me.BSimpleButtonTestXml)
        Me.BLayoutControl4.Controls.Add(Me.BSimpleButtonLoadXmlDir)
        Me.BLayoutControl4.Controls.Add(Me.BTextEditXmlDir)
        Me.BLayoutControl4.Controls.Add(Me.BSimpleButtonTestApkDir)
        Me.BLayoutControl4.Controls.Add(Me.BSimpleButtonLoadApkFolder)
        Me.BLayoutControl4.Controls.Add(Me.BTextEditApkDir)
        Me.BLayoutControl4.Controls.Add(Me.BSimpleButtonTestWcfDir)
        Me.BLayoutControl4.Controls.Add(Me.BSimpleButtonLoadWcfDir)
        Me.BLayoutControl4.Controls.Add(Me.BTextEditWcfDir)
        Me.BLayoutControl4.Controls.Add(Me.BSimpleButtonTestServerLan)
        Me.BLayoutControl4.Controls.Add(Me.BTextEditServerLan)
        Me.BLayoutControl4.Controls.Add(Me.BSimpleButtonTestServerWeb)
        Me.BLayoutControl4.Controls.Add(Me.BTextEditServerWeb)
        Me.BLayoutControl4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BLayoutControl4.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControl4.Name = "BLayoutControl4"
        Me.BLayoutControl4.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Nullable(Of System.Drawing.Rectangle)(New System.Drawing.Rectangle(636, 185, 650, 400))
        Me.BLayoutControl4.Root = Me.BLayoutControlGroup3
        Me.BLayoutControl4.Size = New System.Drawing.Size(577, 376)
        Me.BLayoutControl4.TabIndex = 0
        Me.BLayoutControl4.Text = "BLayoutControl4"
        '
        'BLabelControl1
        '
        Me.BLabelControl1.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.BLabelControl1.Appearance.Options.UseForeColor = True
        Me.BLabelControl1.Appearance.Options.UseTextOptions = True
        Me.BLabelControl1.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.BLabelControl1.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.BLabelControl1.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.BLabelControl1.FontAutoSize = False
        Me.BLabelControl1.Location = New System.Drawing.Point(15, 329)
        Me.BLabelControl1.Name = "BLabelControl1"
        Me.BLabelControl1.Size = New System.Drawing.Size(547, 32)
        Me.BLabelControl1.StyleController = Me.BLayoutControl4
        Me.BLabelControl1.TabIndex = 21
        Me.BLabelControl1.Text = "Warninginfo"
        '
        'BSimpleButtonSetCommon
        '
        Me.BSimpleButtonSetCommon.EnterIndex = 0
        Me.BSimpleButtonSetCommon.EnterMoveNextControl = False
        Me.BSimpleButtonSetCommon.EnterStop = False
        Me.BSimpleButtonSetCommon.ImageOptions.Image = CType(resources.GetObject("BSimpleButtonSetCommon.ImageOptions.Image"), System.Drawing.Image)
        Me.BSimpleButtonSetCommon.Location = New System.Drawing.Point(122, 226)
        Me.BSimpleButtonSetCommon.Name = "BSimpleButtonSetCommon"
        Me.BSimpleButtonSetCommon.PaintDisabledAsEnabled = False
        Me.BSimpleButtonSetCommon.Size = New System.Drawing.Size(145, 22)
        Me.BSimpleButtonSetCommon.StyleController = Me.BLayoutControl4
        Me.BSimpleButtonSetCommon.TabIndex = 20
        Me.BSimpleButtonSetCommon.Text = "Nastaviť spoločné"
        '
        'BSimpleButtonPrintQrCodes
        '
        Me.BSimpleButtonPrintQrCodes.EnterIndex = 0
        Me.BSimpleButtonPrintQrCodes.EnterMoveNextControl = False
        Me.BSimpleButtonPrintQrCodes.EnterStop = False
        Me.BSimpleButtonPrintQrCodes.ImageOptions.Image = CType(resources.GetObject("BSimpleButtonPrintQrCodes.ImageOptions.Image"), System.Drawing.Image)
        Me.BSimpleButtonPrintQrCodes.Location = New System.Drawing.Point(420, 226)
        Me.BSimpleButtonPrintQrCodes.Name = "BSimpleButtonPrintQrCodes"
        Me.BSimpleButtonPrintQrCodes.PaintDisabledAsEnabled = False
        Me.BSimpleButtonPrintQrCodes.Size = New System.Drawing.Size(145, 22)
        Me.BSimpleButtonPrintQrCodes.StyleController = Me.BLayoutControl4
        Me.BSimpleButtonPrintQrCodes.TabIndex = 19
        Me.BSimpleButtonPrintQrCodes.Text = "Vytlačiť QR kódy"
        '
        'BSimpleButtonGenDefValues
        '
        Me.BSimpleButtonGenDefValues.EnterIndex = 0
        Me.BSimpleButtonGenDefValues.EnterMoveNextControl = False
        Me.BSimpleButtonGenDefValues.EnterStop = False
        Me.BSimpleButtonGenDefValues.ImageOptions.Image = CType(resources.GetObject("BSimpleButtonGenDefValues.ImageOptions.Image"), System.Drawing.Image)
        Me.BSimpleButtonGenDefValues.Location = New System.Drawing.Point(271, 226)
        Me.BSimpleButtonGenDefValues.Name = "BSimpleButtonGenDefValues"
        Me.BSimpleButtonGenDefValues.PaintDisabledAsEnabled = False
        Me.BSimpleButtonGenDefValues.Size = New System.Drawing.Size(145, 22)
        Me.BSimpleButtonGenDefValues.StyleController = Me.BLayoutControl4
        Me.BSimpleButtonGenDefValues.TabIndex = 18
        Me.BSimpleButtonGenDefValues.Text = "Nastaviť predvolené "
        '
        'BSimpleButtonGenXml
        '
        Me.BSimpleButtonGenXml.EnterIndex = 0
        Me.BSimpleButtonGenXml.EnterMoveNextControl = False
        Me.BSimpleButtonGenXml.EnterStop = False
        Me.BSimpleButtonGenXml.ImageOptions.Image = CType(resources.GetObject("BSimpleButtonGenXml.ImageOptions.Image"), System.Drawing.Image)
        Me.BSimpleButtonGenXml.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.BSimpleButtonGenXml.Location = New System.Drawing.Point(483, 178)
        Me.BSimpleButtonGenXml.Name = "BSimpleButtonGenXml"
        Me.BSimpleButtonGenXml.PaintDisabledAsEnabled = False
        Me.BSimpleButtonGenXml.Size = New System.Drawing.Size(39, 22)
        Me.BSimpleButtonGenXml.StyleController = Me.BLayoutControl4
        Me.BSimpleButtonGenXml.TabIndex = 17
        '
        'BSimpleButtonTestXml
        '
        Me.BSimpleButtonTestXml.EnterIndex = 0
        Me.BSimpleButtonTestXml.EnterMoveNextControl = False
        Me.BSimpleButtonTestXml.EnterStop = False
        Me.BSimpleButtonTestXml.ImageOptions.Image = CType(resources.GetObject("BSimpleButtonTestXml.ImageOptions.Image"), System.Drawing.Image)
        Me.BSimpleButtonTestXml.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.BSimpleButtonTestXml.Location = New System.Drawing.Point(526, 178)
        Me.BSimpleButtonTestXml.Name = "BSimpleButtonTestXml"
        Me.BSimpleButtonTestXml.PaintDisabledAsEnabled = False
        Me.BSimpleButtonTestXml.Size = New System.Drawing.Size(39, 22)
        Me.BSimpleButtonTestXml.StyleController = Me.BLayoutControl4
        Me.BSimpleButtonTestXml.TabIndex = 16
        '
        'BSimpleButtonLoadXmlDir
        '
        Me.BSimpleButtonLoadXmlDir.EnterIndex = 0
        Me.BSimpleButtonLoadXmlDir.EnterMoveNextControl = False
        Me.BSimpleButtonLoadXmlDir.EnterStop = False
        Me.BSimpleButtonLoadXmlDir.ImageOptions.Image = CType(resources.GetObject("BSimpleButtonLoadXmlDir.ImageOptions.Image"), System.Drawing.Image)
        Me.BSimpleButtonLoadXmlDir.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.BSimpleButtonLoadXmlDir.Location = New System.Drawing.Point(440, 178)
        Me.BSimpleButtonLoadXmlDir.Name = "BSimpleButtonLoadXmlDir"
        Me.BSimpleButtonLoadXmlDir.PaintDisabledAsEnabled = False
        Me.BSimpleButtonLoadXmlDir.Size = New System.Drawing.Size(39, 22)
        Me.BSimpleButtonLoadXmlDir.StyleController = Me.BLayoutControl4
        Me.BSimpleButtonLoadXmlDir.TabIndex = 15
        '
        'BTextEditXmlDir
        '
        Me.BTextEditXmlDir.EnterIndex = 0
        Me.BTextEditXmlDir.EnterStop = False
        Me.BTextEditXmlDir.HodnotaAutomatickyPamatat = False
        Me.BTextEditXmlDir.Location = New System.Drawing.Point(121, 178)
        Me.BTextEditXmlDir.MenuManager = Me.BarManagerEdit
        Me.BTextEditXmlDir.Name = "BTextEditXmlDir"
        Me.BTextEditXmlDir.NoUpAndDown = True
        Me.BTextEditXmlDir.ReadOnlyKeepNormalColors = True
        Me.BTextEditXmlDir.Size = New System.Drawing.Size(315, 20)
        Me.BTextEditXmlDir.StyleController = Me.BLayoutControl4
        Me.BTextEditXmlDir.TabIndex = 14
        '
        'BSimpleButtonTestApkDir
        '
        Me.BSimpleButtonTestApkDir.EnterIndex = 0
        Me.BSimpleButtonTestApkDir.EnterMoveNextControl = False
        Me.BSimpleButtonTestApkDir.EnterStop = False
        Me.BSimpleButtonTestApkDir.ImageOptions.Image = CType(resources.GetObject("BSimpleButtonTestApkDir.ImageOptions.Image"), System.Drawing.Image)
        Me.BSimpleButtonTestApkDir.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.BSimpleButtonTestApkDir.Location = New System.Drawing.Point(526, 152)
        Me.BSimpleButtonTestApkDir.Name = "BSimpleButtonTestApkDir"
        Me.BSimpleButtonTestApkDir.PaintDisabledAsEnabled = False
        Me.BSimpleButtonTestApkDir.Size = New System.Drawing.Size(39, 22)
        Me.BSimpleButtonTestApkDir.StyleController = Me.BLayoutControl4
        Me.BSimpleButtonTestApkDir.TabIndex = 13
        '
        'BSimpleButtonLoadApkFolder
        '
        Me.BSimpleButtonLoadApkFolder.EnterIndex = 0
        Me.BSimpleButtonLoadApkFolder.EnterMoveNextControl = False
        Me.BSimpleButtonLoadApkFolder.EnterStop = False
        Me.BSimpleButtonLoadApkFolder.ImageOptions.Image = CType(resources.GetObject("BSimpleButtonLoadApkFolder.ImageOptions.Image"), System.Drawing.Image)
        Me.BSimpleButtonLoadApkFolder.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.BSimpleButtonLoadApkFolder.Location = New System.Drawing.Point(483, 152)
        Me.BSimpleButtonLoadApkFolder.Name = "BSimpleButtonLoadApkFolder"
        Me.BSimpleButtonLoadApkFolder.PaintDisabledAsEnabled = False
        Me.BSimpleButtonLoadApkFolder.Size = New System.Drawing.Size(39, 22)
        Me.BSimpleButtonLoadApkFolder.StyleController = Me.BLayoutControl4
        Me.BSimpleButtonLoadApkFolder.TabIndex = 12
        '
        'BTextEditApkDir
        '
        Me.BTextEditApkDir.EnterIndex = 0
        Me.BTextEditApkDir.EnterStop = False
        Me.BTextEditApkDir.HodnotaAutomatickyPamatat = False
        Me.BTextEditApkDir.Location = New System.Drawing.Point(121, 152)
        Me.BTextEditApkDir.MenuManager = Me.BarManagerEdit
        Me.BTextEditApkDir.Name = "BTextEditApkDir"
        Me.BTextEditApkDir.NoUpAndDown = True
        Me.BTextEditApkDir.ReadOnlyKeepNormalColors = True
        Me.BTextEditApkDir.Size = New System.Drawing.Size(358, 20)
        Me.BTextEditApkDir.StyleController = Me.BLayoutControl4
        Me.BTextEditApkDir.TabIndex = 11
        '
        'BSimpleButtonTestWcfDir
        '
        Me.BSimpleButtonTestWcfDir.EnterIndex = 0
        Me.BSimpleButtonTestWcfDir.EnterMoveNextControl = False
        Me.BSimpleButtonTestWcfDir.EnterStop = False
        Me.BSimpleButtonTestWcfDir.ImageOptions.Image = CType(resources.GetObject("BSimpleButtonTestWcfDir.ImageOptions.Image"), System.Drawing.Image)
        Me.BSimpleButtonTestWcfDir.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.BSimpleButtonTestWcfDir.Location = New System.Drawing.Point(526, 126)
        Me.BSimpleButtonTestWcfDir.Name = "BSimpleButtonTestWcfDir"
        Me.BSimpleButtonTestWcfDir.PaintDisabledAsEnabled = False
        Me.BSimpleButtonTestWcfDir.Size = New System.Drawing.Size(39, 22)
        Me.BSimpleButtonTestWcfDir.StyleController = Me.BLayoutControl4
        Me.BSimpleButtonTestWcfDir.TabIndex = 10
        '
        'BSimpleButtonLoadWcfDir
        '
        Me.BSimpleButtonLoadWcfDir.EnterIndex = 0
        Me.BSimpleButtonLoadWcfDir.EnterMoveNextControl = False
        Me.BSimpleButtonLoadWcfDir.EnterStop = False
        Me.BSimpleButtonLoadWcfDir.ImageOptions.Image = CType(resources.GetObject("BSimpleButtonLoadWcfDir.ImageOptions.Image"), System.Drawing.Image)
        Me.BSimpleButtonLoadWcfDir.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.BSimpleButtonLoadWcfDir.Location = New System.Drawing.Point(483, 126)
        Me.BSimpleButtonLoadWcfDir.Name = "BSimpleButtonLoadWcfDir"
        Me.BSimpleButtonLoadWcfDir.PaintDisabledAsEnabled = False
        Me.BSimpleButtonLoadWcfDir.Size = New System.Drawing.Size(39, 22)
        Me.BSimpleButtonLoadWcfDir.StyleController = Me.BLayoutControl4
        Me.BSimpleButtonLoadWcfDir.TabIndex = 9
        '
        'BTextEditWcfDir
        '
        Me.BTextEditWcfDir.EnterIndex = 0
        Me.BTextEditWcfDir.EnterStop = False
        Me.BTextEditWcfDir.HodnotaAutomatickyPamatat = False
        Me.BTextEditWcfDir.Location = New System.Drawing.Point(121, 126)
        Me.BTextEditWcfDir.MenuManager = Me.BarManagerEdit
        Me.BTextEditWcfDir.Name = "BTextEditWcfDir"
        Me.BTextEditWcfDir.NoUpAndDown = True
        Me.BTextEditWcfDir.ReadOnlyKeepNormalColors = True
        Me.BTextEditWcfDir.Size = New System.Drawing.Size(358, 20)
        Me.BTextEditWcfDir.StyleController = Me.BLayoutControl4
        Me.BTextEditWcfDir.TabIndex = 8
        '
        'BSimpleButtonTestServerLan
        '
        Me.BSimpleButtonTestServerLan.EnterIndex = 0
        Me.BSimpleButtonTestServerLan.EnterMoveNextControl = False
        Me.BSimpleButtonTestServerLan.EnterStop = False
        Me.BSimpleButtonTestServerLan.ImageOptions.Image = CType(resources.GetObject("BSimpleButtonTestServerLan.ImageOptions.Image"), System.Drawing.Image)
        Me.BSimpleButtonTestServerLan.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.BSimpleButtonTestServerLan.Location = New System.Drawing.Point(483, 66)
        Me.BSimpleButtonTestServerLan.Name = "BSimpleButtonTestServerLan"
        Me.BSimpleButtonTestServerLan.PaintDisabledAsEnabled = False
        Me.BSimpleButtonTestServerLan.Size = New System.Drawing.Size(39, 22)
        Me.BSimpleButtonTestServerLan.StyleController = Me.BLayoutControl4
        Me.BSimpleButtonTestServerLan.TabIndex = 7
        '
        'BTextEditServerLan
        '
        Me.BTextEditServerLan.EnterIndex = 0
        Me.BTextEditServerLan.EnterStop = False
        Me.BTextEditServerLan.HodnotaAutomatickyPamatat = False
        Me.BTextEditServerLan.Location = New System.Drawing.Point(121, 66)
        Me.BTextEditServerLan.MenuManager = Me.BarManagerEdit
        Me.BTextEditServerLan.Name = "BTextEditServerLan"
        Me.BTextEditServerLan.NoUpAndDown = True
        Me.BTextEditServerLan.ReadOnlyKeepNormalColors = True
        Me.BTextEditServerLan.Size = New System.Drawing.Size(358, 20)
        Me.BTextEditServerLan.StyleController = Me.BLayoutControl4
        Me.BTextEditServerLan.TabIndex = 6
        '
        'BSimpleButtonTestServerWeb
        '
        Me.BSimpleButtonTestServerWeb.EnterIndex = 0
        Me.BSimpleButtonTestServerWeb.EnterMoveNextControl = False
        Me.BSimpleButtonTestServerWeb.EnterStop = False
        Me.BSimpleButtonTestServerWeb.ImageOptions.Image = CType(resources.GetObject("BSimpleButtonTestServerWeb.ImageOptions.Image"), System.Drawing.Image)
        Me.BSimpleButtonTestServerWeb.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.BSimpleButtonTestServerWeb.Location = New System.Drawing.Point(483, 40)
        Me.BSimpleButtonTestServerWeb.Name = "BSimpleButtonTestServerWeb"
        Me.BSimpleButtonTestServerWeb.PaintDisabledAsEnabled = False
        Me.BSimpleButtonTestServerWeb.Size = New System.Drawing.Size(39, 22)
        Me.BSimpleButtonTestServerWeb.StyleController = Me.BLayoutControl4
        Me.BSimpleButtonTestServerWeb.TabIndex = 5
        '
        'BTextEditServerWeb
        '
        Me.BTextEditServerWeb.EnterIndex = 0
        Me.BTextEditServerWeb.EnterStop = False
        Me.BTextEditServerWeb.HodnotaAutomatickyPamatat = False
        Me.BTextEditServerWeb.Location = New System.Drawing.Point(121, 40)
        Me.BTextEditServerWeb.MenuManager = Me.BarManagerEdit
        Me.BTextEditServerWeb.Name = "BTextEditServerWeb"
        Me.BTextEditServerWeb.NoUpAndDown = True
        Me.BTextEditServerWeb.ReadOnlyKeepNormalColors = True
        Me.BTextEditServerWeb.Size = New System.Drawing.Size(358, 20)
        Me.BTextEditServerWeb.StyleController = Me.BLayoutControl4
        Me.BTextEditServerWeb.TabIndex = 4
        '
        'BLayoutControlGroup3
        '
        Me.BLayoutControlGroup3.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLayoutControlGroup3.GroupBordersVisible = False
        Me.BLayoutControlGroup3.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.BEmptySpaceItem5, Me.SimpleLabelItem1, Me.BLayoutControlItem8, Me.BLayoutControlItem9, Me.BLayoutControlItem10, Me.BLayoutControlItem11, Me.BEmptySpaceItem6, Me.SimpleLabelItem2, Me.BLayoutControlItem12, Me.BLayoutControlItem13, Me.BLayoutControlItem14, Me.BLayoutControlItem15, Me.BLayoutControlItem16, Me.BLayoutControlItem17, Me.BLayoutControlItem18, Me.BLayoutControlItem19, Me.BLayoutControlItem20, Me.BLayoutControlItem21, Me.BEmptySpaceItem7, Me.BEmptySpaceItem8, Me.BLayoutControlItem22, Me.BLayoutControlItem23, Me.BLayoutControlItem24, Me.BLayoutControlItem25})
        Me.BLayoutControlGroup3.Name = "Root"
        Me.BLayoutControlGroup3.Size = New System.Drawing.Size(577, 376)
        Me.BLayoutControlGroup3.TextVisible = False
        '
        'BEmptySpaceItem5
        '
        Me.BEmptySpaceItem5.AllowHotTrack = False
        Me.BEmptySpaceItem5.Location = New System.Drawing.Point(0, 240)
        Me.BEmptySpaceItem5.Name = "BEmptySpaceItem5"
        Me.BEmptySpaceItem5.Size = New System.Drawing.Size(557, 74)
        Me.BEmptySpaceItem5.TextSize = New System.Drawing.Size(0, 0)
        '
        'SimpleLabelItem1
        '
        Me.SimpleLabelItem1.AllowHotTrack = False
        Me.SimpleLabelItem1.AppearanceItemCaption.FontStyleDelta = System.Drawing.FontStyle.Bold
        Me.SimpleLabelItem1.AppearanceItemCaption.Options.UseFont = True
        Me.SimpleLabelItem1.Location = New System.Drawing.Point(0, 0)
        Me.SimpleLabelItem1.MaxSize = New System.Drawing.Size(514, 28)
        Me.SimpleLabelItem1.MinSize = New System.Drawing.Size(514, 28)
        Me.SimpleLabelItem1.Name = "SimpleLabelItem1"
        Me.SimpleLabelItem1.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 10, 5)
        Me.SimpleLabelItem1.Size = New System.Drawing.Size(514, 28)
        Me.SimpleLabelItem1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.SimpleLabelItem1.Text = "Adresy - server"
        Me.SimpleLabelItem1.TextSize = New System.Drawing.Size(106, 13)
        '
        'BLayoutControlItem8
        '
        Me.BLayoutControlItem8.Control = Me.BTextEditServerWeb
        Me.BLayoutControlItem8.Location = New System.Drawing.Point(0, 28)
        Me.BLayoutControlItem8.Name = "BLayoutControlItem8"
        Me.BLayoutControlItem8.Size = New System.Drawing.Size(471, 26)
        Me.BLayoutControlItem8.Text = "WEB adresa servera"
        Me.BLayoutControlItem8.TextSize = New System.Drawing.Size(106, 13)
        '
        'BLayoutControlItem9
        '
        Me.BLayoutControlItem9.Control = Me.BSimpleButtonTestServerWeb
        Me.BLayoutControlItem9.Location = New System.Drawing.Point(471, 28)
        Me.BLayoutControlItem9.MaxSize = New System.Drawing.Size(43, 26)
        Me.BLayoutControlItem9.MinSize = New System.Drawing.Size(43, 26)
        Me.BLayoutControlItem9.Name = "BLayoutControlItem9"
        Me.BLayoutControlItem9.Size = New System.Drawing.Size(43, 26)
        Me.BLayoutControlItem9.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.BLayoutControlItem9.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem9.TextVisible = False
        '
        'BLayoutControlItem10
        '
        Me.BLayoutControlItem10.Control = Me.BTextEditServerLan
        Me.BLayoutControlItem10.Location = New System.Drawing.Point(0, 54)
        Me.BLayoutControlItem10.Name = "BLayoutControlItem10"
        Me.BLayoutControlItem10.Size = New System.Drawing.Size(471, 26)
        Me.BLayoutControlItem10.Text = "LAN adresa servera"
        Me.BLayoutControlItem10.TextSize = New System.Drawing.Size(106, 13)
        '
        'BLayoutControlItem11
        '
        Me.BLayoutControlItem11.Control = Me.BSimpleButtonTestServerLan
        Me.BLayoutControlItem11.Location = New System.Drawing.Point(471, 54)
        Me.BLayoutControlItem11.MaxSize = New System.Drawing.Size(43, 26)
        Me.BLayoutControlItem11.MinSize = New System.Drawing.Size(43, 26)
        Me.BLayoutControlItem11.Name = "BLayoutControlItem11"
        Me.BLayoutControlItem11.Size = New System.Drawing.Size(43, 26)
        Me.BLayoutControlItem11.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.BLayoutControlItem11.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem11.TextVisible = False
        '
        'BEmptySpaceItem6
        '
        Me.BEmptySpaceItem6.AllowHotTrack = False
        Me.BEmptySpaceItem6.Location = New System.Drawing.Point(514, 0)
        Me.BEmptySpaceItem6.Name = "BEmptySpaceItem6"
        Me.BEmptySpaceItem6.Size = New System.Drawing.Size(43, 80)
        Me.BEmptySpaceItem6.TextSize = New System.Drawing.Size(0, 0)
        '
        'SimpleLabelItem2
        '
        Me.SimpleLabelItem2.AllowHotTrack = False
        Me.SimpleLabelItem2.AppearanceItemCaption.FontStyleDelta = System.Drawing.FontStyle.Bold
        Me.SimpleLabelItem2.AppearanceItemCaption.Options.UseFont = True
        Me.SimpleLabelItem2.Location = New System.Drawing.Point(0, 80)
        Me.SimpleLabelItem2.MaxSize = New System.Drawing.Size(557, 34)
        Me.SimpleLabelItem2.MinSize = New System.Drawing.Size(557, 34)
        Me.SimpleLabelItem2.Name = "SimpleLabelItem2"
        Me.SimpleLabelItem2.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 10, 5)
        Me.SimpleLabelItem2.Size = New System.Drawing.Size(557, 34)
        Me.SimpleLabelItem2.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.SimpleLabelItem2.Text = "Adresáre služby"
        Me.SimpleLabelItem2.TextSize = New System.Drawing.Size(106, 13)
        '
        'BLayoutControlItem12
        '
        Me.BLayoutControlItem12.Control = Me.BTextEditWcfDir
        Me.BLayoutControlItem12.Location = New System.Drawing.Point(0, 114)
        Me.BLayoutControlItem12.Name = "BLayoutControlItem12"
        Me.BLayoutControlItem12.Size = New System.Drawing.Size(471, 26)
        Me.BLayoutControlItem12.Text = "Hlavný adresár služby"
        Me.BLayoutControlItem12.TextSize = New System.Drawing.Size(106, 13)
        '
        'BLayoutControlItem13
        '
        Me.BLayoutControlItem13.Control = Me.BSimpleButtonLoadWcfDir
        Me.BLayoutControlItem13.Location = New System.Drawing.Point(471, 114)
        Me.BLayoutControlItem13.MaxSize = New System.Drawing.Size(43, 26)
        Me.BLayoutControlItem13.MinSize = New System.Drawing.Size(43, 26)
        Me.BLayoutControlItem13.Name = "BLayoutControlItem13"
        Me.BLayoutControlItem13.Size = New System.Drawing.Size(43, 26)
        Me.BLayoutControlItem13.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.BLayoutControlItem13.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem13.TextVisible = False
        '
        'BLayoutControlItem14
        '
        Me.BLayoutControlItem14.Control = Me.BSimpleButtonTestWcfDir
        Me.BLayoutControlItem14.Location = New System.Drawing.Point(514, 114)
        Me.BLayoutControlItem14.MaxSize = New System.Drawing.Size(43, 26)
        Me.BLayoutControlItem14.MinSize = New System.Drawing.Size(43, 26)
        Me.BLayoutControlItem14.Name = "BLayoutControlItem14"
        Me.BLayoutControlItem14.Size = New System.Drawing.Size(43, 26)
        Me.BLayoutControlItem14.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.BLayoutControlItem14.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem14.TextVisible = False
        '
        'BLayoutControlItem15
        '
        Me.BLayoutControlItem15.Control = Me.BTextEditApkDir
        Me.BLayoutControlItem15.Location = New System.Drawing.Point(0, 140)
        Me.BLayoutControlItem15.MinSize = New System.Drawing.Size(164, 24)
        Me.BLayoutControlItem15.Name = "BLayoutControlItem15"
        Me.BLayoutControlItem15.Size = New System.Drawing.Size(471, 26)
        Me.BLayoutControlItem15.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.BLayoutControlItem15.Text = "Podadresár pre APK"
        Me.BLayoutControlItem15.TextSize = New System.Drawing.Size(106, 13)
        '
        'BLayoutControlItem16
        '
        Me.BLayoutControlItem16.Control = Me.BSimpleButtonLoadApkFolder
        Me.BLayoutControlItem16.Location = New System.Drawing.Point(471, 140)
        Me.BLayoutControlItem16.MaxSize = New System.Drawing.Size(43, 26)
        Me.BLayoutControlItem16.MinSize = New System.Drawing.Size(43, 26)
        Me.BLayoutControlItem16.Name = "BLayoutControlItem16"
        Me.BLayoutControlItem16.Size = New System.Drawing.Size(43, 26)
        Me.BLayoutControlItem16.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.BLayoutControlItem16.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem16.TextVisible = False
        '
        'BLayoutControlItem17
        '
        Me.BLayoutControlItem17.Control = Me.BSimpleButtonTestApkDir
        Me.BLayoutControlItem17.Location = New System.Drawing.Point(514, 140)
        Me.BLayoutControlItem17.MaxSize = New System.Drawing.Size(43, 26)
        Me.BLayoutControlItem17.MinSize = New System.Drawing.Size(43, 26)
        Me.BLayoutControlItem17.Name = "BLayoutControlItem17"
        Me.BLayoutControlItem17.Size = New System.Drawing.Size(43, 26)
        Me.BLayoutControlItem17.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.BLayoutControlItem17.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem17.TextVisible = False
        '
        'BLayoutControlItem18
        '
        Me.BLayoutControlItem18.Control = Me.BTextEditXmlDir
        Me.BLayoutControlItem18.Location = New System.Drawing.Point(0, 166)
        Me.BLayoutControlItem18.Name = "BLayoutControlItem18"
        Me.BLayoutControlItem18.Size = New System.Drawing.Size(428, 26)
        Me.BLayoutControlItem18.Text = "Podadresár pre XML"
        Me.BLayoutControlItem18.TextSize = New System.Drawing.Size(106, 13)
        '
        'BLayoutControlItem19
        '
        Me.BLayoutControlItem19.Control = Me.BSimpleButtonLoadXmlDir
        Me.BLayoutControlItem19.Location = New System.Drawing.Point(428, 166)
        Me.BLayoutControlItem19.MaxSize = New System.Drawing.Size(43, 26)
        Me.BLayoutControlItem19.MinSize = New System.Drawing.Size(43, 26)
        Me.BLayoutControlItem19.Name = "BLayoutControlItem19"
        Me.BLayoutControlItem19.Size = New System.Drawing.Size(43, 26)
        Me.BLayoutControlItem19.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.BLayoutControlItem19.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem19.TextVisible = False
        '
        'BLayoutControlItem20
        '
        Me.BLayoutControlItem20.Control = Me.BSimpleButtonTestXml
        Me.BLayoutControlItem20.Location = New System.Drawing.Point(514, 166)
        Me.BLayoutControlItem20.MaxSize = New System.Drawing.Size(43, 26)
        Me.BLayoutControlItem20.MinSize = New System.Drawing.Size(43, 26)
        Me.BLayoutControlItem20.Name = "BLayoutControlItem20"
        Me.BLayoutControlItem20.Size = New System.Drawing.Size(43, 26)
        Me.BLayoutControlItem20.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.BLayoutControlItem20.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem20.TextVisible = False
        '
        'BLayoutControlItem21
        '
        Me.BLayoutControlItem21.Control = Me.BSimpleButtonGenXml
        Me.BLayoutControlItem21.Location = New System.Drawing.Point(471, 166)
        Me.BLayoutControlItem21.MaxSize = New System.Drawing.Size(43, 26)
        Me.BLayoutControlItem21.MinSize = New System.Drawing.Size(43, 26)
        Me.BLayoutControlItem21.Name = "BLayoutControlItem21"
        Me.BLayoutControlItem21.Size = New System.Drawing.Size(43, 26)
        Me.BLayoutControlItem21.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.BLayoutControlItem21.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem21.TextVisible = False
        '
        'BEmptySpaceItem7
        '
        Me.BEmptySpaceItem7.AllowHotTrack = False
        Me.BEmptySpaceItem7.Location = New System.Drawing.Point(0, 192)
        Me.BEmptySpaceItem7.Name = "BEmptySpaceItem7"
        Me.BEmptySpaceItem7.Size = New System.Drawing.Size(557, 22)
        Me.BEmptySpaceItem7.TextSize = New System.Drawing.Size(0, 0)
        '
        'BEmptySpaceItem8
        '
        Me.BEmptySpaceItem8.AllowHotTrack = False
        Me.BEmptySpaceItem8.Location = New System.Drawing.Point(0, 214)
        Me.BEmptySpaceItem8.Name = "BEmptySpaceItem8"
        Me.BEmptySpaceItem8.Size = New System.Drawing.Size(110, 26)
        Me.BEmptySpaceItem8.TextSize = New System.Drawing.Size(0, 0)
        '
        'BLayoutControlItem22
        '
        Me.BLayoutControlItem22.Control = Me.BSimpleButtonGenDefValues
        Me.BLayoutControlItem22.Location = New System.Drawing.Point(259, 214)
        Me.BLayoutControlItem22.MinSize = New System.Drawing.Size(133, 26)
        Me.BLayoutControlItem22.Name = "BLayoutControlItem22"
        Me.BLayoutControlItem22.Size = New System.Drawing.Size(149, 26)
        Me.BLayoutControlItem22.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.BLayoutControlItem22.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem22.TextVisible = False
        '
        'BLayoutControlItem23
        '
        Me.BLayoutControlItem23.Control = Me.BSimpleButtonPrintQrCodes
        Me.BLayoutControlItem23.Location = New System.Drawing.Point(408, 214)
        Me.BLayoutControlItem23.Name = "BLayoutControlItem23"
        Me.BLayoutControlItem23.Size = New System.Drawing.Size(149, 26)
        Me.BLayoutControlItem23.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem23.TextVisible = False
        '
        'BLayoutControlItem24
        '
        Me.BLayoutControlItem24.Control = Me.BSimpleButtonSetCommon
        Me.BLayoutControlItem24.Location = New System.Drawing.Point(110, 214)
        Me.BLayoutControlItem24.MinSize = New System.Drawing.Size(118, 26)
        Me.BLayoutControlItem24.Name = "BLayoutControlItem24"
        Me.BLayoutControlItem24.Size = New System.Drawing.Size(149, 26)
        Me.BLayoutControlItem24.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.BLayoutControlItem24.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem24.TextVisible = False
        '
        'BLayoutControlItem25
        '
        Me.BLayoutControlItem25.Control = Me.BLabelControl1
        Me.BLayoutControlItem25.Location = New System.Drawing.Point(0, 314)
        Me.BLayoutControlItem25.MinSize = New System.Drawing.Size(14, 17)
        Me.BLayoutControlItem25.Name = "BLayoutControlItem25"
        Me.BLayoutControlItem25.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 5, 5)
        Me.BLayoutControlItem25.Size = New System.Drawing.Size(557, 42)
        Me.BLayoutControlItem25.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.BLayoutControlItem25.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem25.TextVisible = False
        '
        'BLayoutControlGroupMain
        '
        Me.BLayoutControlGroupMain.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLayoutControlGroupMain.GroupBordersVisible = False
        Me.BLayoutControlGroupMain.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.BLayoutControlItem1Tabs})
        Me.BLayoutControlGroupMain.Name = "Root"
        Me.BLayoutControlGroupMain.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 5, 5)
        Me.BLayoutControlGroupMain.Size = New System.Drawing.Size(597, 418)
        Me.BLayoutControlGroupMain.TextVisible = False
        '
        'BLayoutControlItem1Tabs
        '
        Me.BLayoutControlItem1Tabs.Control = Me.BXtraTabControl1
        Me.BLayoutControlItem1Tabs.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlItem1Tabs.Name = "BLayoutControlItem1Tabs"
        Me.BLayoutControlItem1Tabs.Size = New System.Drawing.Size(587, 408)
        Me.BLayoutControlItem1Tabs.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem1Tabs.TextVisible = False
        '
        'BEmptySpaceItem9
        '
        Me.BEmptySpaceItem9.AllowHotTrack = False
        Me.BEmptySpaceItem9.Location = New System.Drawing.Point(190, 102)
        Me.BEmptySpaceItem9.Name = "BEmptySpaceItem9"
        Me.BEmptySpaceItem9.Size = New System.Drawing.Size(367, 24)
        Me.BEmptySpaceItem9.TextSize = New System.Drawing.Size(0, 0)
        '
        'BEmptySpaceItem10
        '
        Me.BEmptySpaceItem10.AllowHotTrack = False
        Me.BEmptySpaceItem10.Location = New System.Drawing.Point(0, 92)
        Me.BEmptySpaceItem10.MaxSize = New System.Drawing.Size(0, 10)
        Me.BEmptySpaceItem10.MinSize = New System.Drawing.Size(10, 10)
        Me.BEmptySpaceItem10.Name = "BEmptySpaceItem10"
        Me.BEmptySpaceItem10.Size = New System.Drawing.Size(557, 10)
        Me.BEmptySpaceItem10.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.BEmptySpaceItem10.TextSize = New System.Drawing.Size(0, 0)
        '
        'BLookUpEditRok
        '
        Me.BLookUpEditRok.DajLenPrezeranie = False
        Me.BLookUpEditRok.EditValueObject = Nothing
        Me.BLookUpEditRok.EnterIndex = 0
        Me.BLookUpEditRok.EnterStop = False
        Me.BLookUpEditRok.HodnotaAutomatickyPamatat = False
        Me.BLookUpEditRok.Location = New System.Drawing.Point(77, 114)
        Me.BLookUpEditRok.MenuManager = Me.BarManagerEdit
        Me.BLookUpEditRok.Name = "BLookUpEditRok"
        Me.BLookUpEditRok.NoCriteriaAutoHodnota = False
        Me.BLookUpEditRok.NoUpAndDown = True
        Me.BLookUpEditRok.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BLookUpEditRok.Properties.NullText = "-"
        Me.BLookUpEditRok.Size = New System.Drawing.Size(121, 20)
        Me.BLookUpEditRok.StyleController = Me.BLayoutControl3
        Me.BLookUpEditRok.TabIndex = 9
        Me.BLookUpEditRok.VypniTriBodkyTlacitka = False
        '
        'BLayoutControlItemRok
        '
        Me.BLayoutControlItemRok.Control = Me.BLookUpEditRok
        Me.BLayoutControlItemRok.Location = New System.Drawing.Point(0, 102)
        Me.BLayoutControlItemRok.Name = "BLayoutControlItemRok"
        Me.BLayoutControlItemRok.Size = New System.Drawing.Size(190, 24)
        Me.BLayoutControlItemRok.Text = "Rok pre dáta"
        Me.BLayoutControlItemRok.TextSize = New System.Drawing.Size(62, 13)
        '
        'EditMobilnaAplikaciaN
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(597, 493)
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Name = "EditMobilnaAplikaciaN"
        Me.Text = "Mobilná aplikácia"
        Me.Controls.SetChildIndex(Me.UcStyriEditTlacitka1, 0)
        Me.Controls.SetChildIndex(Me.BLayoutControl1, 0)
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.BXtraTabControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BXtraTabControl1.ResumeLayout(False)
        Me.BXtraTabPageVseobecne.ResumeLayout(False)
        CType(Me.BLayoutControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl2.ResumeLayout(False)
        CType(Me.BTextEditGCM.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BImageComboBoxEditPlatforma.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditVerzia.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BImageComboBoxEditTyp.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditPopis.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditZakazana.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditNazov.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemPopis, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemTyp, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemVerzia, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemPlatforma, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemGCM, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEmptySpaceItem4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BXtraTabPageModuly.ResumeLayout(False)
        CType(Me.BLayoutControl3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl3.ResumeLayout(False)
        CType(Me.BCheckEditVTZ.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditSpravaPripadov.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditUdrzZariad.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditMeranieCasu.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlGroup2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem7, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BXtraTabPageCesty.ResumeLayout(False)
        CType(Me.BLayoutControl4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl4.ResumeLayout(False)
        CType(Me.BTextEditXmlDir.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditApkDir.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditWcfDir.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditServerLan.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditServerWeb.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlGroup3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEmptySpaceItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEmptySpaceItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem16, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem17, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem18, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem19, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem20, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem21, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEmptySpaceItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEmptySpaceItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem22, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem23, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem24, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem25, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlGroupMain, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem1Tabs, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEmptySpaceItem9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEmptySpaceItem10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditRok.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemRok, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
