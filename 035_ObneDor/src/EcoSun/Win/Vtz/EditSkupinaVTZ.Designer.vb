Imports DevExpress.XtraLayout

Namespace EcoSun.Win.Vtz
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class EditSkupinaVTZ
    Inherits ObneDor.Fw.Win._frmEditDetail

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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EditSkupinaVTZ))
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.BCheckedComboBoxEditSuborySablony = New ObneDor.Fw.Win.bCheckedComboBoxEditSubory()
        Me.BMemoEditSkupinaNazov = New ObneDor.Fw.Win.bMemoEdit()
        Me.BLookUpEditXnoKategoriaReviznejSpravy = New ObneDor.Fw.Win.bLookUpEditXno()
        Me.BEnumGridLookUpEditTypElektrickehoZariadenia = New ObneDor.Fw.Win.bImageComboBoxEdit()
        Me.BEnumGridLookUpEditDruhVTZ = New ObneDor.Fw.Win.bImageComboBoxEdit()
        Me.UPanelGridDefiniciaPrehliadok = New uPanelGridUcastnik()
        Me.BTextEditSkupinaKod = New ObneDor.Fw.Win.bTextEdit()
        Me.LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem3 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem4 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem8 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem6 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem7 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem5 = New ObneDor.Fw.Win.bLayoutControlItem()
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.BCheckedComboBoxEditSuborySablony.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BMemoEditSkupinaNazov.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditXnoKategoriaReviznejSpravy.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEnumGridLookUpEditTypElektrickehoZariadenia.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEnumGridLookUpEditDruhVTZ.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditSkupinaKod.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.BLayoutControl1.Controls.Add(Me.BCheckedComboBoxEditSuborySablony)
        Me.BLayoutControl1.Controls.Add(Me.BMemoEditSkupinaNazov)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditXnoKategoriaReviznejSpravy)
        Me.BLayoutControl1.Controls.Add(Me.BEnumGridLookUpEditTypElektrickehoZariadenia)
        Me.BLayoutControl1.Controls.Add(Me.BEnumGridLookUpEditDruhVTZ)
        Me.BLayoutControl1.Controls.Add(Me.UPanelGridDefiniciaPrehliadok)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditSkupinaKod)
        resources.ApplyResources(Me.BLayoutControl1, "BLayoutControl1")
        Me.BLayoutControl1.LayoutVersion = "2"
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(1041, 106, 250, 350)
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.OptionsView.UseSkinIndents = False
        Me.BLayoutControl1.Root = Me.LayoutControlGroup1
        Me.BLayoutControl1.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
        '
        'BCheckedComboBoxEditSuborySablony
        '
        Me.BCheckedComboBoxEditSuborySablony.Adresar = Nothing
        Me.BCheckedComboBoxEditSuborySablony.DefaultneZakliknute = Nothing
        resources.ApplyResources(Me.BCheckedComboBoxEditSuborySablony, "BCheckedComboBoxEditSuborySablony")
        Me.BCheckedComboBoxEditSuborySablony.EnterMoveNextControl = True
        Me.BCheckedComboBoxEditSuborySablony.Filter = Nothing
        Me.BCheckedComboBoxEditSuborySablony.HodnotaAutomatickyPamatat = False
        Me.BCheckedComboBoxEditSuborySablony.MenuManager = Me.BarManagerEdit
        Me.BCheckedComboBoxEditSuborySablony.Name = "BCheckedComboBoxEditSuborySablony"
        Me.BCheckedComboBoxEditSuborySablony.NoCriteriaAutoHodnota = False
        Me.BCheckedComboBoxEditSuborySablony.NoUpAndDown = False
        Me.BCheckedComboBoxEditSuborySablony.Pripona = Nothing
        Me.BCheckedComboBoxEditSuborySablony.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(248, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(223, Byte), Integer))
        Me.BCheckedComboBoxEditSuborySablony.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.BCheckedComboBoxEditSuborySablony.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCheckedComboBoxEditSuborySablony.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCheckedComboBoxEditSuborySablony.Properties.IncrementalSearch = True
        Me.BCheckedComboBoxEditSuborySablony.StyleController = Me.BLayoutControl1
        '
        'BMemoEditSkupinaNazov
        '
        resources.ApplyResources(Me.BMemoEditSkupinaNazov, "BMemoEditSkupinaNazov")
        Me.BMemoEditSkupinaNazov.MenuManager = Me.BarManagerEdit
        Me.BMemoEditSkupinaNazov.Name = "BMemoEditSkupinaNazov"
        Me.BMemoEditSkupinaNazov.NoUpAndDown = False
        Me.BMemoEditSkupinaNazov.StyleController = Me.BLayoutControl1
        '
        'BLookUpEditXnoKategoriaReviznejSpravy
        '
        Me.BLookUpEditXnoKategoriaReviznejSpravy.DajLenPrezeranie = False
        Me.BLookUpEditXnoKategoriaReviznejSpravy.DetailMember = Nothing
        Me.BLookUpEditXnoKategoriaReviznejSpravy.EditValueObject = Nothing
        Me.BLookUpEditXnoKategoriaReviznejSpravy.EnterIndex = 0
        Me.BLookUpEditXnoKategoriaReviznejSpravy.EnterMoveNextControl = True
        Me.BLookUpEditXnoKategoriaReviznejSpravy.EnterStop = False
        Me.BLookUpEditXnoKategoriaReviznejSpravy.Funkcie = Nothing
        Me.BLookUpEditXnoKategoriaReviznejSpravy.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpEditXnoKategoriaReviznejSpravy, "BLookUpEditXnoKategoriaReviznejSpravy")
        Me.BLookUpEditXnoKategoriaReviznejSpravy.MenuManager = Me.BarManagerEdit
        Me.BLookUpEditXnoKategoriaReviznejSpravy.Name = "BLookUpEditXnoKategoriaReviznejSpravy"
        Me.BLookUpEditXnoKategoriaReviznejSpravy.NoCriteriaAutoHodnota = False
        Me.BLookUpEditXnoKategoriaReviznejSpravy.NoUpAndDown = True
        Me.BLookUpEditXnoKategoriaReviznejSpravy.ParentObject = Nothing
        Me.BLookUpEditXnoKategoriaReviznejSpravy.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpEditXnoKategoriaReviznejSpravy.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BLookUpEditXnoKategoriaReviznejSpravy.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpEditXnoKategoriaReviznejSpravy.Properties.BestFitMode = DevExpress.XtraEditors.Controls.BestFitMode.BestFitResizePopup
        Me.BLookUpEditXnoKategoriaReviznejSpravy.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditXnoKategoriaReviznejSpravy.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditXnoKategoriaReviznejSpravy.Properties.NullText = resources.GetString("BLookUpEditXnoKategoriaReviznejSpravy.Properties.NullText")
        Me.BLookUpEditXnoKategoriaReviznejSpravy.StyleController = Me.BLayoutControl1
        Me.BLookUpEditXnoKategoriaReviznejSpravy.VypniEditTlacitka = True
        Me.BLookUpEditXnoKategoriaReviznejSpravy.VypniGridTlacitko = False
        Me.BLookUpEditXnoKategoriaReviznejSpravy.VypniNovy = False
        Me.BLookUpEditXnoKategoriaReviznejSpravy.VypniTriBodkyTlacitka = False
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
        Me.BEnumGridLookUpEditTypElektrickehoZariadenia.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BEnumGridLookUpEditTypElektrickehoZariadenia.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BEnumGridLookUpEditTypElektrickehoZariadenia.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BEnumGridLookUpEditTypElektrickehoZariadenia.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BEnumGridLookUpEditTypElektrickehoZariadenia.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BEnumGridLookUpEditTypElektrickehoZariadenia.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.BEnumGridLookUpEditTypElektrickehoZariadenia.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.BEnumGridLookUpEditTypElektrickehoZariadenia.Properties.ImmediatePopup = True
        Me.BEnumGridLookUpEditTypElektrickehoZariadenia.Properties.NullText = resources.GetString("BEnumGridLookUpEditTypElektrickehoZariadenia.Properties.NullText")
        Me.BEnumGridLookUpEditTypElektrickehoZariadenia.StyleController = Me.BLayoutControl1
        '
        'BEnumGridLookUpEditDruhVTZ
        '
        resources.ApplyResources(Me.BEnumGridLookUpEditDruhVTZ, "BEnumGridLookUpEditDruhVTZ")
        Me.BEnumGridLookUpEditDruhVTZ.EnterIndex = 0
        Me.BEnumGridLookUpEditDruhVTZ.EnterMoveNextControl = True
        Me.BEnumGridLookUpEditDruhVTZ.EnterStop = False
        Me.BEnumGridLookUpEditDruhVTZ.HodnotaAutomatickyPamatat = False
        Me.BEnumGridLookUpEditDruhVTZ.MenuManager = Me.BarManagerEdit
        Me.BEnumGridLookUpEditDruhVTZ.Name = "BEnumGridLookUpEditDruhVTZ"
        Me.BEnumGridLookUpEditDruhVTZ.NoUpAndDown = True
        Me.BEnumGridLookUpEditDruhVTZ.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BEnumGridLookUpEditDruhVTZ.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BEnumGridLookUpEditDruhVTZ.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BEnumGridLookUpEditDruhVTZ.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BEnumGridLookUpEditDruhVTZ.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BEnumGridLookUpEditDruhVTZ.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.BEnumGridLookUpEditDruhVTZ.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.BEnumGridLookUpEditDruhVTZ.Properties.ImmediatePopup = True
        Me.BEnumGridLookUpEditDruhVTZ.Properties.NullText = resources.GetString("BEnumGridLookUpEditDruhVTZ.Properties.NullText")
        Me.BEnumGridLookUpEditDruhVTZ.StyleController = Me.BLayoutControl1
        '
        'UPanelGridDefiniciaPrehliadok
        '
        Me.UPanelGridDefiniciaPrehliadok.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.UPanelGridDefiniciaPrehliadok.BarBackgroundColor = System.Drawing.Color.Transparent
        Me.UPanelGridDefiniciaPrehliadok.ChangeColumnsDict = Nothing
        Me.UPanelGridDefiniciaPrehliadok.DataObjectType = Nothing
        Me.UPanelGridDefiniciaPrehliadok.DataSource = Nothing
        Me.UPanelGridDefiniciaPrehliadok.DataTypeCollection = Nothing
        Me.UPanelGridDefiniciaPrehliadok.DC_Postfix = ""
        Me.UPanelGridDefiniciaPrehliadok.ExportImport = False
        Me.UPanelGridDefiniciaPrehliadok.filteringUIContext = Nothing
        Me.UPanelGridDefiniciaPrehliadok.FormatColumnsDict = Nothing
        Me.UPanelGridDefiniciaPrehliadok.GridID = Nothing
        Me.UPanelGridDefiniciaPrehliadok.GridStatusBar = ObneDor.Fw.Win.GridStatusBarItems.Skryt
        Me.UPanelGridDefiniciaPrehliadok.IsLinqDatasource = False
        Me.UPanelGridDefiniciaPrehliadok.jePrezeraciMod = False
        Me.UPanelGridDefiniciaPrehliadok.KontrolovatChybneSumare = False
        Me.UPanelGridDefiniciaPrehliadok.LinqIFSource = Nothing
        resources.ApplyResources(Me.UPanelGridDefiniciaPrehliadok, "UPanelGridDefiniciaPrehliadok")
        Me.UPanelGridDefiniciaPrehliadok.MaSumary = False
        Me.UPanelGridDefiniciaPrehliadok.NahradnyTypPreTlacak = Nothing
        Me.UPanelGridDefiniciaPrehliadok.Name = "UPanelGridDefiniciaPrehliadok"
        Me.UPanelGridDefiniciaPrehliadok.NazovPracovnehoPrvku = Nothing
        Me.UPanelGridDefiniciaPrehliadok.NechcemNacitavatPohlady = False
        Me.UPanelGridDefiniciaPrehliadok.NechcemSpravuFiltrov = False
        Me.UPanelGridDefiniciaPrehliadok.NedavatMesiacDoTextu = False
        Me.UPanelGridDefiniciaPrehliadok.NotSaveRestore = False
        Me.UPanelGridDefiniciaPrehliadok.oAplikaciaData = Nothing
        Me.UPanelGridDefiniciaPrehliadok.oAplikaciaWin = Nothing
        Me.UPanelGridDefiniciaPrehliadok.ObdobiePanelu = Nothing
        Me.UPanelGridDefiniciaPrehliadok.Oid = ""
        Me.UPanelGridDefiniciaPrehliadok.oStlpceHelper = Nothing
        Me.UPanelGridDefiniciaPrehliadok.ParentPanel = Nothing
        Me.UPanelGridDefiniciaPrehliadok.PivotForm = Nothing
        Me.UPanelGridDefiniciaPrehliadok.PomObjectType = Nothing
        Me.UPanelGridDefiniciaPrehliadok.PovolDragDropNaPaneli = False
        Me.UPanelGridDefiniciaPrehliadok.PriamaTlac = False
        Me.UPanelGridDefiniciaPrehliadok.QuickSearchEnabled = False
        Me.UPanelGridDefiniciaPrehliadok.RiadkovaEditacia = False
        Me.UPanelGridDefiniciaPrehliadok.RokVisible = False
        Me.UPanelGridDefiniciaPrehliadok.SchovavatTooBar = False
        Me.UPanelGridDefiniciaPrehliadok.SchovavatZalozku = False
        Me.UPanelGridDefiniciaPrehliadok.SpravcaRozlozeni = Nothing
        Me.UPanelGridDefiniciaPrehliadok.StlpcePostFix = Nothing
        Me.UPanelGridDefiniciaPrehliadok.StlpcePostFixPivot = Nothing
        Me.UPanelGridDefiniciaPrehliadok.Uow = Nothing
        Me.UPanelGridDefiniciaPrehliadok.UseQuickSearch = True
        Me.UPanelGridDefiniciaPrehliadok.ZakazKopia = False
        Me.UPanelGridDefiniciaPrehliadok.ZobrazitBarNadpis = True
        '
        'BTextEditSkupinaKod
        '
        Me.BTextEditSkupinaKod.EnterIndex = 0
        Me.BTextEditSkupinaKod.EnterMoveNextControl = True
        Me.BTextEditSkupinaKod.EnterStop = False
        Me.BTextEditSkupinaKod.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditSkupinaKod, "BTextEditSkupinaKod")
        Me.BTextEditSkupinaKod.MenuManager = Me.BarManagerEdit
        Me.BTextEditSkupinaKod.Name = "BTextEditSkupinaKod"
        Me.BTextEditSkupinaKod.NoUpAndDown = True
        Me.BTextEditSkupinaKod.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BTextEditSkupinaKod.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditSkupinaKod.ReadOnlyKeepNormalColors = True
        Me.BTextEditSkupinaKod.StyleController = Me.BLayoutControl1
        '
        'LayoutControlGroup1
        '
        resources.ApplyResources(Me.LayoutControlGroup1, "LayoutControlGroup1")
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1, Me.LayoutControlItem3, Me.LayoutControlItem4, Me.LayoutControlItem8, Me.LayoutControlItem6, Me.LayoutControlItem7, Me.BLayoutControlItem1})
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(534, 293)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.BTextEditSkupinaKod
        resources.ApplyResources(Me.LayoutControlItem1, "LayoutControlItem1")
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 30)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(260, 30)
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(69, 13)
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.UPanelGridDefiniciaPrehliadok
        resources.ApplyResources(Me.LayoutControlItem3, "LayoutControlItem3")
        Me.LayoutControlItem3.Location = New System.Drawing.Point(0, 119)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(534, 174)
        Me.LayoutControlItem3.TextVisible = False
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.BEnumGridLookUpEditDruhVTZ
        resources.ApplyResources(Me.LayoutControlItem4, "LayoutControlItem4")
        Me.LayoutControlItem4.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(260, 30)
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(69, 13)
        '
        'LayoutControlItem8
        '
        Me.LayoutControlItem8.Control = Me.BMemoEditSkupinaNazov
        Me.LayoutControlItem8.Location = New System.Drawing.Point(0, 60)
        Me.LayoutControlItem8.Name = "LayoutControlItem8"
        Me.LayoutControlItem8.Size = New System.Drawing.Size(534, 29)
        resources.ApplyResources(Me.LayoutControlItem8, "LayoutControlItem8")
        Me.LayoutControlItem8.TextSize = New System.Drawing.Size(69, 13)
        '
        'LayoutControlItem6
        '
        Me.LayoutControlItem6.Control = Me.BEnumGridLookUpEditTypElektrickehoZariadenia
        resources.ApplyResources(Me.LayoutControlItem6, "LayoutControlItem6")
        Me.LayoutControlItem6.Location = New System.Drawing.Point(260, 0)
        Me.LayoutControlItem6.Name = "LayoutControlItem6"
        Me.LayoutControlItem6.Size = New System.Drawing.Size(274, 30)
        Me.LayoutControlItem6.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItem6.TextSize = New System.Drawing.Size(130, 13)
        Me.LayoutControlItem6.TextToControlDistance = 5
        '
        'LayoutControlItem7
        '
        Me.LayoutControlItem7.Control = Me.BLookUpEditXnoKategoriaReviznejSpravy
        resources.ApplyResources(Me.LayoutControlItem7, "LayoutControlItem7")
        Me.LayoutControlItem7.Location = New System.Drawing.Point(260, 30)
        Me.LayoutControlItem7.Name = "LayoutControlItem7"
        Me.LayoutControlItem7.Size = New System.Drawing.Size(274, 30)
        Me.LayoutControlItem7.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItem7.TextSize = New System.Drawing.Size(123, 13)
        Me.LayoutControlItem7.TextToControlDistance = 5
        '
        'BLayoutControlItem1
        '
        Me.BLayoutControlItem1.Control = Me.BCheckedComboBoxEditSuborySablony
        Me.BLayoutControlItem1.Location = New System.Drawing.Point(0, 89)
        Me.BLayoutControlItem1.Name = "BLayoutControlItem1"
        Me.BLayoutControlItem1.Size = New System.Drawing.Size(534, 30)
        resources.ApplyResources(Me.BLayoutControlItem1, "BLayoutControlItem1")
        Me.BLayoutControlItem1.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.BLayoutControlItem1.TextSize = New System.Drawing.Size(119, 13)
        Me.BLayoutControlItem1.TextToControlDistance = 5
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.Control = Me.BEnumGridLookUpEditTypElektrickehoZariadenia
        resources.ApplyResources(Me.LayoutControlItem5, "LayoutControlItem5")
        Me.LayoutControlItem5.Location = New System.Drawing.Point(0, 92)
        Me.LayoutControlItem5.Name = "LayoutControlItem5"
        Me.LayoutControlItem5.Size = New System.Drawing.Size(404, 32)
        Me.LayoutControlItem5.TextSize = New System.Drawing.Size(130, 13)
        '
        'EditSkupinaVTZ
        '
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.BLayoutControl1)
        Me.IconOptions.Icon = CType(resources.GetObject("EditSkupinaVTZ.IconOptions.Icon"), System.Drawing.Icon)
        Me.Name = "EditSkupinaVTZ"
        Me.Controls.SetChildIndex(Me.UcStyriEditTlacitka1, 0)
        Me.Controls.SetChildIndex(Me.BLayoutControl1, 0)
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.BCheckedComboBoxEditSuborySablony.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BMemoEditSkupinaNazov.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditXnoKategoriaReviznejSpravy.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEnumGridLookUpEditTypElektrickehoZariadenia.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEnumGridLookUpEditDruhVTZ.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditSkupinaKod.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents BLayoutControl1 As ObneDor.Fw.Win.bLayoutControl
    Friend WithEvents LayoutControlGroup1 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents BTextEditSkupinaKod As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents LayoutControlItem1 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents UPanelGridDefiniciaPrehliadok As uPanelGridUcastnik
    Friend WithEvents LayoutControlItem3 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BEnumGridLookUpEditDruhVTZ As ObneDor.Fw.Win.bImageComboBoxEdit
    Friend WithEvents LayoutControlItem4 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BEnumGridLookUpEditTypElektrickehoZariadenia As ObneDor.Fw.Win.bImageComboBoxEdit
    Friend WithEvents LayoutControlItem6 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem5 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLookUpEditXnoKategoriaReviznejSpravy As ObneDor.Fw.Win.bLookUpEditXno
    Friend WithEvents LayoutControlItem7 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BMemoEditSkupinaNazov As ObneDor.Fw.Win.bMemoEdit
    Friend WithEvents LayoutControlItem8 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BCheckedComboBoxEditSuborySablony As ObneDor.Fw.Win.bCheckedComboBoxEditSubory
    Friend WithEvents BLayoutControlItem1 As ObneDor.Fw.Win.bLayoutControlItem
End Class
End Namespace
