Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Vtz
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class EditCisDefiniciaSkolenia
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EditCisDefiniciaSkolenia))
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.BTextEditPravnyPredpis = New ObneDor.Fw.Win.bTextEdit()
        Me.BEnumGridLookUpEditDruhZariadenia = New ObneDor.Fw.Win.bImageComboBoxEdit()
        Me.BCheckEditSkolenieVtz = New ObneDor.Fw.Win.bCheckEdit()
        Me.UPanelSkupinaSkoleni = New uPanelGridSkupinaSkoleni()
        Me.UPanelDruhSkolenia = New uPanelGridDruhSkolenia()
        Me.BTextEditSkratkaSkolenia = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEditNazovSkolenia = New ObneDor.Fw.Win.bTextEdit()
        Me.LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LCItemNazovSkolenia = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LCItemSkratkaSkolenia = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlGroup2 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.SplitterItem1 = New ObneDor.Fw.Win.bSplitterItem()
        Me.SplitterItem2 = New ObneDor.Fw.Win.bSplitterItem()
        Me.LayoutControlItem5 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemDruhZariadenia = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemPravnyPredpis = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem19 = New ObneDor.Fw.Win.bLayoutControlItem()
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.BTextEditPravnyPredpis.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEnumGridLookUpEditDruhZariadenia.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditSkolenieVtz.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditSkratkaSkolenia.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditNazovSkolenia.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LCItemNazovSkolenia, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LCItemSkratkaSkolenia, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SplitterItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SplitterItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemDruhZariadenia, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemPravnyPredpis, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem19, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.BLayoutControl1.Controls.Add(Me.BTextEditPravnyPredpis)
        Me.BLayoutControl1.Controls.Add(Me.BEnumGridLookUpEditDruhZariadenia)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditSkolenieVtz)
        Me.BLayoutControl1.Controls.Add(Me.UPanelSkupinaSkoleni)
        Me.BLayoutControl1.Controls.Add(Me.UPanelDruhSkolenia)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditSkratkaSkolenia)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditNazovSkolenia)
        resources.ApplyResources(Me.BLayoutControl1, "BLayoutControl1")
        Me.BLayoutControl1.LayoutVersion = "1"
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(1307, 160, 250, 350)
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.OptionsView.UseSkinIndents = False
        Me.BLayoutControl1.Root = Me.LayoutControlGroup1
        '
        'BTextEditPravnyPredpis
        '
        Me.BTextEditPravnyPredpis.EnterIndex = 0
        Me.BTextEditPravnyPredpis.EnterStop = False
        Me.BTextEditPravnyPredpis.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditPravnyPredpis, "BTextEditPravnyPredpis")
        Me.BTextEditPravnyPredpis.MenuManager = Me.BarManagerEdit
        Me.BTextEditPravnyPredpis.Name = "BTextEditPravnyPredpis"
        Me.BTextEditPravnyPredpis.NoUpAndDown = True
        Me.BTextEditPravnyPredpis.ReadOnlyKeepNormalColors = True
        Me.BTextEditPravnyPredpis.StyleController = Me.BLayoutControl1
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
        'BCheckEditSkolenieVtz
        '
        Me.BCheckEditSkolenieVtz.EnterIndex = 0
        Me.BCheckEditSkolenieVtz.EnterMoveNextControl = True
        Me.BCheckEditSkolenieVtz.EnterStop = False
        Me.BCheckEditSkolenieVtz.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditSkolenieVtz, "BCheckEditSkolenieVtz")
        Me.BCheckEditSkolenieVtz.MenuManager = Me.BarManagerEdit
        Me.BCheckEditSkolenieVtz.Name = "BCheckEditSkolenieVtz"
        Me.BCheckEditSkolenieVtz.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BCheckEditSkolenieVtz.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BCheckEditSkolenieVtz.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BCheckEditSkolenieVtz.Properties.Caption = resources.GetString("BCheckEditSkolenieVtz.Properties.Caption")
        Me.BCheckEditSkolenieVtz.StyleController = Me.BLayoutControl1
        '
        'UPanelSkupinaSkoleni
        '
        Me.UPanelSkupinaSkoleni.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.UPanelSkupinaSkoleni.BarBackgroundColor = System.Drawing.Color.Transparent
        Me.UPanelSkupinaSkoleni.ChangeColumnsDict = Nothing
        Me.UPanelSkupinaSkoleni.DataObjectType = Nothing
        Me.UPanelSkupinaSkoleni.DataSource = Nothing
        Me.UPanelSkupinaSkoleni.DataTypeCollection = Nothing
        Me.UPanelSkupinaSkoleni.DC_Postfix = ""
        Me.UPanelSkupinaSkoleni.filteringUIContext = Nothing
        Me.UPanelSkupinaSkoleni.FormatColumnsDict = Nothing
        Me.UPanelSkupinaSkoleni.GridID = Nothing
        Me.UPanelSkupinaSkoleni.GridStatusBar = ObneDor.Fw.Win.GridStatusBarItems.Skryt
        Me.UPanelSkupinaSkoleni.IsLinqDatasource = False
        Me.UPanelSkupinaSkoleni.jePrezeraciMod = False
        Me.UPanelSkupinaSkoleni.LinqIFSource = Nothing
        resources.ApplyResources(Me.UPanelSkupinaSkoleni, "UPanelSkupinaSkoleni")
        Me.UPanelSkupinaSkoleni.MaSumary = False
        Me.UPanelSkupinaSkoleni.NahradnyTypPreTlacak = Nothing
        Me.UPanelSkupinaSkoleni.Name = "UPanelSkupinaSkoleni"
        Me.UPanelSkupinaSkoleni.NazovPracovnehoPrvku = Nothing
        Me.UPanelSkupinaSkoleni.NechcemNacitavatPohlady = False
        Me.UPanelSkupinaSkoleni.NechcemSpravuFiltrov = False
        Me.UPanelSkupinaSkoleni.NedavatMesiacDoTextu = False
        Me.UPanelSkupinaSkoleni.NotSaveRestore = False
        Me.UPanelSkupinaSkoleni.oAplikaciaData = Nothing
        Me.UPanelSkupinaSkoleni.oAplikaciaWin = Nothing
        Me.UPanelSkupinaSkoleni.ObdobiePanelu = Nothing
        Me.UPanelSkupinaSkoleni.Oid = ""
        Me.UPanelSkupinaSkoleni.ParentPanel = Nothing
        Me.UPanelSkupinaSkoleni.PivotForm = Nothing
        Me.UPanelSkupinaSkoleni.PomObjectType = Nothing
        Me.UPanelSkupinaSkoleni.PovolDragDropNaPaneli = False
        Me.UPanelSkupinaSkoleni.PriamaTlac = False
        Me.UPanelSkupinaSkoleni.QuickSearchEnabled = False
        Me.UPanelSkupinaSkoleni.RiadkovaEditacia = False
        Me.UPanelSkupinaSkoleni.RokVisible = False
        Me.UPanelSkupinaSkoleni.SchovavatTooBar = False
        Me.UPanelSkupinaSkoleni.SchovavatZalozku = False
        Me.UPanelSkupinaSkoleni.SpravcaRozlozeni = Nothing
        Me.UPanelSkupinaSkoleni.StlpcePostFix = Nothing
        Me.UPanelSkupinaSkoleni.StlpcePostFixPivot = Nothing
        Me.UPanelSkupinaSkoleni.Uow = Nothing
        Me.UPanelSkupinaSkoleni.UseQuickSearch = True
        Me.UPanelSkupinaSkoleni.ZakazKopia = False
        Me.UPanelSkupinaSkoleni.ZobrazitBarNadpis = True
        '
        'UPanelDruhSkolenia
        '
        Me.UPanelDruhSkolenia.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.UPanelDruhSkolenia.BarBackgroundColor = System.Drawing.Color.Transparent
        Me.UPanelDruhSkolenia.ChangeColumnsDict = Nothing
        Me.UPanelDruhSkolenia.DataObjectType = Nothing
        Me.UPanelDruhSkolenia.DataSource = Nothing
        Me.UPanelDruhSkolenia.DataTypeCollection = Nothing
        Me.UPanelDruhSkolenia.DC_Postfix = ""
        Me.UPanelDruhSkolenia.filteringUIContext = Nothing
        Me.UPanelDruhSkolenia.FormatColumnsDict = Nothing
        Me.UPanelDruhSkolenia.GridID = Nothing
        Me.UPanelDruhSkolenia.GridStatusBar = ObneDor.Fw.Win.GridStatusBarItems.Skryt
        Me.UPanelDruhSkolenia.IsLinqDatasource = False
        Me.UPanelDruhSkolenia.jePrezeraciMod = False
        Me.UPanelDruhSkolenia.LinqIFSource = Nothing
        resources.ApplyResources(Me.UPanelDruhSkolenia, "UPanelDruhSkolenia")
        Me.UPanelDruhSkolenia.MaSumary = False
        Me.UPanelDruhSkolenia.NahradnyTypPreTlacak = Nothing
        Me.UPanelDruhSkolenia.Name = "UPanelDruhSkolenia"
        Me.UPanelDruhSkolenia.NazovPracovnehoPrvku = Nothing
        Me.UPanelDruhSkolenia.NechcemNacitavatPohlady = False
        Me.UPanelDruhSkolenia.NechcemSpravuFiltrov = False
        Me.UPanelDruhSkolenia.NedavatMesiacDoTextu = False
        Me.UPanelDruhSkolenia.NotSaveRestore = False
        Me.UPanelDruhSkolenia.oAplikaciaData = Nothing
        Me.UPanelDruhSkolenia.oAplikaciaWin = Nothing
        Me.UPanelDruhSkolenia.ObdobiePanelu = Nothing
        Me.UPanelDruhSkolenia.Oid = ""
        Me.UPanelDruhSkolenia.ParentPanel = Nothing
        Me.UPanelDruhSkolenia.PivotForm = Nothing
        Me.UPanelDruhSkolenia.PomObjectType = Nothing
        Me.UPanelDruhSkolenia.PovolDragDropNaPaneli = False
        Me.UPanelDruhSkolenia.PriamaTlac = False
        Me.UPanelDruhSkolenia.QuickSearchEnabled = False
        Me.UPanelDruhSkolenia.RiadkovaEditacia = False
        Me.UPanelDruhSkolenia.RokVisible = False
        Me.UPanelDruhSkolenia.SchovavatTooBar = False
        Me.UPanelDruhSkolenia.SchovavatZalozku = False
        Me.UPanelDruhSkolenia.SpravcaRozlozeni = Nothing
        Me.UPanelDruhSkolenia.StlpcePostFix = Nothing
        Me.UPanelDruhSkolenia.StlpcePostFixPivot = Nothing
        Me.UPanelDruhSkolenia.Uow = Nothing
        Me.UPanelDruhSkolenia.UseQuickSearch = True
        Me.UPanelDruhSkolenia.ZakazKopia = False
        Me.UPanelDruhSkolenia.ZobrazitBarNadpis = True
        '
        'BTextEditSkratkaSkolenia
        '
        Me.BTextEditSkratkaSkolenia.EnterIndex = 0
        Me.BTextEditSkratkaSkolenia.EnterMoveNextControl = True
        Me.BTextEditSkratkaSkolenia.EnterStop = False
        Me.BTextEditSkratkaSkolenia.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditSkratkaSkolenia, "BTextEditSkratkaSkolenia")
        Me.BTextEditSkratkaSkolenia.MenuManager = Me.BarManagerEdit
        Me.BTextEditSkratkaSkolenia.Name = "BTextEditSkratkaSkolenia"
        Me.BTextEditSkratkaSkolenia.NoUpAndDown = True
        Me.BTextEditSkratkaSkolenia.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BTextEditSkratkaSkolenia.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BTextEditSkratkaSkolenia.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditSkratkaSkolenia.ReadOnlyKeepNormalColors = True
        Me.BTextEditSkratkaSkolenia.StyleController = Me.BLayoutControl1
        '
        'BTextEditNazovSkolenia
        '
        Me.BTextEditNazovSkolenia.EnterIndex = 0
        Me.BTextEditNazovSkolenia.EnterMoveNextControl = True
        Me.BTextEditNazovSkolenia.EnterStop = False
        Me.BTextEditNazovSkolenia.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditNazovSkolenia, "BTextEditNazovSkolenia")
        Me.BTextEditNazovSkolenia.MenuManager = Me.BarManagerEdit
        Me.BTextEditNazovSkolenia.Name = "BTextEditNazovSkolenia"
        Me.BTextEditNazovSkolenia.NoUpAndDown = True
        Me.BTextEditNazovSkolenia.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BTextEditNazovSkolenia.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BTextEditNazovSkolenia.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditNazovSkolenia.ReadOnlyKeepNormalColors = True
        Me.BTextEditNazovSkolenia.StyleController = Me.BLayoutControl1
        '
        'LayoutControlGroup1
        '
        resources.ApplyResources(Me.LayoutControlGroup1, "LayoutControlGroup1")
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LCItemNazovSkolenia, Me.LCItemSkratkaSkolenia, Me.LayoutControlGroup2, Me.LayoutControlItem5, Me.LayoutControlItemDruhZariadenia, Me.LayoutControlItemPravnyPredpis})
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(590, 330)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LCItemNazovSkolenia
        '
        Me.LCItemNazovSkolenia.Control = Me.BTextEditNazovSkolenia
        resources.ApplyResources(Me.LCItemNazovSkolenia, "LCItemNazovSkolenia")
        Me.LCItemNazovSkolenia.Location = New System.Drawing.Point(0, 30)
        Me.LCItemNazovSkolenia.Name = "LCItemNazovSkolenia"
        Me.LCItemNazovSkolenia.Size = New System.Drawing.Size(590, 30)
        Me.LCItemNazovSkolenia.TextSize = New System.Drawing.Size(77, 13)
        '
        'LCItemSkratkaSkolenia
        '
        Me.LCItemSkratkaSkolenia.Control = Me.BTextEditSkratkaSkolenia
        resources.ApplyResources(Me.LCItemSkratkaSkolenia, "LCItemSkratkaSkolenia")
        Me.LCItemSkratkaSkolenia.Location = New System.Drawing.Point(0, 60)
        Me.LCItemSkratkaSkolenia.Name = "LCItemSkratkaSkolenia"
        Me.LCItemSkratkaSkolenia.Size = New System.Drawing.Size(295, 30)
        Me.LCItemSkratkaSkolenia.TextSize = New System.Drawing.Size(77, 13)
        '
        'LayoutControlGroup2
        '
        resources.ApplyResources(Me.LayoutControlGroup2, "LayoutControlGroup2")
        Me.LayoutControlGroup2.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1, Me.LayoutControlItem2, Me.SplitterItem1, Me.SplitterItem2})
        Me.LayoutControlGroup2.Location = New System.Drawing.Point(0, 90)
        Me.LayoutControlGroup2.Name = "LayoutControlGroup2"
        Me.LayoutControlGroup2.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup2.Size = New System.Drawing.Size(590, 240)
        Me.LayoutControlGroup2.TextVisible = False
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.UPanelDruhSkolenia
        resources.ApplyResources(Me.LayoutControlItem1, "LayoutControlItem1")
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 5)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(291, 229)
        Me.LayoutControlItem1.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(77, 13)
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.UPanelSkupinaSkoleni
        resources.ApplyResources(Me.LayoutControlItem2, "LayoutControlItem2")
        Me.LayoutControlItem2.Location = New System.Drawing.Point(296, 5)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(288, 229)
        Me.LayoutControlItem2.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(77, 13)
        '
        'SplitterItem1
        '
        Me.SplitterItem1.AllowHotTrack = True
        resources.ApplyResources(Me.SplitterItem1, "SplitterItem1")
        Me.SplitterItem1.Location = New System.Drawing.Point(291, 5)
        Me.SplitterItem1.Name = "SplitterItem1"
        Me.SplitterItem1.Size = New System.Drawing.Size(5, 229)
        '
        'SplitterItem2
        '
        Me.SplitterItem2.AllowHotTrack = True
        resources.ApplyResources(Me.SplitterItem2, "SplitterItem2")
        Me.SplitterItem2.Location = New System.Drawing.Point(0, 0)
        Me.SplitterItem2.Name = "SplitterItem2"
        Me.SplitterItem2.Size = New System.Drawing.Size(584, 5)
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.Control = Me.BCheckEditSkolenieVtz
        resources.ApplyResources(Me.LayoutControlItem5, "LayoutControlItem5")
        Me.LayoutControlItem5.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem5.Name = "LayoutControlItem5"
        Me.LayoutControlItem5.Size = New System.Drawing.Size(295, 30)
        Me.LayoutControlItem5.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem5.TextVisible = False
        '
        'LayoutControlItemDruhZariadenia
        '
        Me.LayoutControlItemDruhZariadenia.Control = Me.BEnumGridLookUpEditDruhZariadenia
        resources.ApplyResources(Me.LayoutControlItemDruhZariadenia, "LayoutControlItemDruhZariadenia")
        Me.LayoutControlItemDruhZariadenia.Location = New System.Drawing.Point(295, 0)
        Me.LayoutControlItemDruhZariadenia.Name = "LayoutControlItemDruhZariadenia"
        Me.LayoutControlItemDruhZariadenia.Size = New System.Drawing.Size(295, 30)
        Me.LayoutControlItemDruhZariadenia.TextSize = New System.Drawing.Size(77, 13)
        '
        'LayoutControlItemPravnyPredpis
        '
        Me.LayoutControlItemPravnyPredpis.Control = Me.BTextEditPravnyPredpis
        Me.LayoutControlItemPravnyPredpis.Location = New System.Drawing.Point(295, 60)
        Me.LayoutControlItemPravnyPredpis.Name = "LayoutControlItemPravnyPredpis"
        Me.LayoutControlItemPravnyPredpis.Size = New System.Drawing.Size(295, 30)
        resources.ApplyResources(Me.LayoutControlItemPravnyPredpis, "LayoutControlItemPravnyPredpis")
        Me.LayoutControlItemPravnyPredpis.TextSize = New System.Drawing.Size(77, 13)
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
        'EditCisDefiniciaSkolenia
        '
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Name = "EditCisDefiniciaSkolenia"
        Me.Controls.SetChildIndex(Me.UcStyriEditTlacitka1, 0)
        Me.Controls.SetChildIndex(Me.BLayoutControl1, 0)
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.BTextEditPravnyPredpis.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEnumGridLookUpEditDruhZariadenia.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditSkolenieVtz.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditSkratkaSkolenia.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditNazovSkolenia.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LCItemNazovSkolenia, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LCItemSkratkaSkolenia, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SplitterItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SplitterItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemDruhZariadenia, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemPravnyPredpis, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem19, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents BLayoutControl1 As bLayoutControl
    Friend WithEvents LayoutControlGroup1 As bLayoutControlGroup
    Friend WithEvents BTextEditSkratkaSkolenia As bTextEdit
    Friend WithEvents BTextEditNazovSkolenia As bTextEdit
    Friend WithEvents LCItemNazovSkolenia As bLayoutControlItem
    Friend WithEvents LCItemSkratkaSkolenia As bLayoutControlItem
    Friend WithEvents UPanelDruhSkolenia As uPanelGridDruhSkolenia
    Friend WithEvents UPanelSkupinaSkoleni As uPanelGridSkupinaSkoleni
    Friend WithEvents LayoutControlGroup2 As bLayoutControlGroup
    Friend WithEvents LayoutControlItem1 As bLayoutControlItem
    Friend WithEvents LayoutControlItem2 As bLayoutControlItem
    Friend WithEvents SplitterItem1 As bSplitterItem
    Friend WithEvents SplitterItem2 As bSplitterItem
    Friend WithEvents BCheckEditSkolenieVtz As bCheckEdit
    Friend WithEvents LayoutControlItem5 As bLayoutControlItem
    Friend WithEvents BEnumGridLookUpEditDruhZariadenia As bImageComboBoxEdit
    Friend WithEvents LayoutControlItemDruhZariadenia As bLayoutControlItem
    Friend WithEvents LayoutControlItem19 As bLayoutControlItem
    Friend WithEvents BTextEditPravnyPredpis As bTextEdit
    Friend WithEvents LayoutControlItemPravnyPredpis As bLayoutControlItem
End Class
End Namespace
