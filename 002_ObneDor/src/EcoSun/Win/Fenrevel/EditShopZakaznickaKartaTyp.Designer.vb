Namespace EcoSun.Win.Fenrevel
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class EditShopZakaznickaKartaTyp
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EditShopZakaznickaKartaTyp))
        Me.BLayoutControlMain = New Fw.Win.bLayoutControl()
        Me.BImageComboBoxEditTypZlavy = New Fw.Win.bImageComboBoxEdit()
        Me.BCheckEditVypnutTlac = New Fw.Win.bCheckEdit()
        Me.BCalcEditKvantum = New Fw.Win.bCalcEdit()
        Me.BCalcEditLimit = New Fw.Win.bCalcEdit()
        Me.UPanelGridSkupiny = New Fw.Win.uPanelGrid()
        Me.BLookUpEditOZ = New Fw.Win.bLookUpEdit()
        Me.BImageComboBoxEditHladina = New Fw.Win.bImageComboBoxEdit()
        Me.BSpinEditPercento = New Fw.Win.bSpinEdit()
        Me.BTextEditPopis = New Fw.Win.bTextEdit()
        Me.BLayoutControlGroupRoot = New Fw.Win.bLayoutControlGroup()
        Me.BLayoutControlItemPopis = New Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemPercento = New Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemHladina = New Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemOZ = New Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem4 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.BLayoutControlItemSkupiny = New Fw.Win.bLayoutControlItem()
        Me.SimpleLabelItemSkupiny = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.BLayoutControlItemLimit = New Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemKvantum = New Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemVypnutTlac = New Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem5 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.BLayoutControlItem1 = New Fw.Win.bLayoutControlItem()
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlMain, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControlMain.SuspendLayout()
        CType(Me.BImageComboBoxEditTypZlavy.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditVypnutTlac.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditKvantum.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditLimit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditOZ.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BImageComboBoxEditHladina.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BSpinEditPercento.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditPopis.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlGroupRoot, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemPopis, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemPercento, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemHladina, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemOZ, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemSkupiny, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItemSkupiny, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemLimit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemKvantum, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemVypnutTlac, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.UcStyriEditTlacitka1.Location = New System.Drawing.Point(0, 322)
        Me.UcStyriEditTlacitka1.Size = New System.Drawing.Size(520, 44)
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
        'BLayoutControlMain
        '
        Me.BLayoutControlMain.Controls.Add(Me.BImageComboBoxEditTypZlavy)
        Me.BLayoutControlMain.Controls.Add(Me.BCheckEditVypnutTlac)
        Me.BLayoutControlMain.Controls.Add(Me.BCalcEditKvantum)
        Me.BLayoutControlMain.Controls.Add(Me.BCalcEditLimit)
        Me.BLayoutControlMain.Controls.Add(Me.UPanelGridSkupiny)
        Me.BLayoutControlMain.Controls.Add(Me.BLookUpEditOZ)
        Me.BLayoutControlMain.Controls.Add(Me.BImageComboBoxEditHladina)
        Me.BLayoutControlMain.Controls.Add(Me.BSpinEditPercento)
        Me.BLayoutControlMain.Controls.Add(Me.BTextEditPopis)
        Me.BLayoutControlMain.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BLayoutControlMain.LayoutVersion = "4"
        Me.BLayoutControlMain.Location = New System.Drawing.Point(0, 24)
        Me.BLayoutControlMain.Name = "BLayoutControlMain"
        Me.BLayoutControlMain.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(832, 400, 650, 400)
        Me.BLayoutControlMain.Root = Me.BLayoutControlGroupRoot
        Me.BLayoutControlMain.Size = New System.Drawing.Size(520, 298)
        Me.BLayoutControlMain.TabIndex = 9
        Me.BLayoutControlMain.Text = "BLayoutControl1"
        Me.BLayoutControlMain.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
        '
        'BImageComboBoxEditTypZlavy
        '
        Me.BImageComboBoxEditTypZlavy.EnterIndex = 0
        Me.BImageComboBoxEditTypZlavy.EnterStop = False
        Me.BImageComboBoxEditTypZlavy.HodnotaAutomatickyPamatat = False
        Me.BImageComboBoxEditTypZlavy.Location = New System.Drawing.Point(100, 36)
        Me.BImageComboBoxEditTypZlavy.MenuManager = Me.BarManagerEdit
        Me.BImageComboBoxEditTypZlavy.Name = "BImageComboBoxEditTypZlavy"
        Me.BImageComboBoxEditTypZlavy.NoUpAndDown = True
        Me.BImageComboBoxEditTypZlavy.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BImageComboBoxEditTypZlavy.Size = New System.Drawing.Size(408, 20)
        Me.BImageComboBoxEditTypZlavy.StyleController = Me.BLayoutControlMain
        Me.BImageComboBoxEditTypZlavy.TabIndex = 13
        '
        'BCheckEditVypnutTlac
        '
        Me.BCheckEditVypnutTlac.EnterIndex = 0
        Me.BCheckEditVypnutTlac.EnterStop = False
        Me.BCheckEditVypnutTlac.HodnotaAutomatickyPamatat = False
        Me.BCheckEditVypnutTlac.Location = New System.Drawing.Point(12, 132)
        Me.BCheckEditVypnutTlac.MenuManager = Me.BarManagerEdit
        Me.BCheckEditVypnutTlac.Name = "BCheckEditVypnutTlac"
        Me.BCheckEditVypnutTlac.Properties.Caption = "Na bločku netlačiť informácie o karte"
        Me.BCheckEditVypnutTlac.Size = New System.Drawing.Size(246, 20)
        Me.BCheckEditVypnutTlac.StyleController = Me.BLayoutControlMain
        Me.BCheckEditVypnutTlac.TabIndex = 12
        '
        'BCalcEditKvantum
        '
        Me.BCalcEditKvantum.EnterIndex = 0
        Me.BCalcEditKvantum.EnterStop = False
        Me.BCalcEditKvantum.HodnotaAutomatickyPamatat = False
        Me.BCalcEditKvantum.Location = New System.Drawing.Point(360, 84)
        Me.BCalcEditKvantum.MenuManager = Me.BarManagerEdit
        Me.BCalcEditKvantum.Name = "BCalcEditKvantum"
        Me.BCalcEditKvantum.NemenitDisabledColor = False
        Me.BCalcEditKvantum.NezobrazovatKalkulacku = True
        Me.BCalcEditKvantum.NezobrazovatNulu = False
        Me.BCalcEditKvantum.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCalcEditKvantum.Size = New System.Drawing.Size(148, 20)
        Me.BCalcEditKvantum.StyleController = Me.BLayoutControlMain
        Me.BCalcEditKvantum.TabIndex = 11
        Me.BCalcEditKvantum.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditLimit
        '
        Me.BCalcEditLimit.EnterIndex = 0
        Me.BCalcEditLimit.EnterStop = False
        Me.BCalcEditLimit.HodnotaAutomatickyPamatat = False
        Me.BCalcEditLimit.Location = New System.Drawing.Point(360, 60)
        Me.BCalcEditLimit.MenuManager = Me.BarManagerEdit
        Me.BCalcEditLimit.Name = "BCalcEditLimit"
        Me.BCalcEditLimit.NemenitDisabledColor = False
        Me.BCalcEditLimit.NezobrazovatKalkulacku = True
        Me.BCalcEditLimit.NezobrazovatNulu = False
        Me.BCalcEditLimit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCalcEditLimit.Size = New System.Drawing.Size(148, 20)
        Me.BCalcEditLimit.StyleController = Me.BLayoutControlMain
        Me.BCalcEditLimit.TabIndex = 10
        Me.BCalcEditLimit.ZobrazovatNulyZaDesCiarkou = False
        '
        'UPanelGridSkupiny
        '
        Me.UPanelGridSkupiny.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.UPanelGridSkupiny.BarBackgroundColor = System.Drawing.Color.Transparent
        Me.UPanelGridSkupiny.ChangeColumnsDict = Nothing
        Me.UPanelGridSkupiny.DataObjectType = Nothing
        Me.UPanelGridSkupiny.DataSource = Nothing
        Me.UPanelGridSkupiny.DataTypeCollection = Nothing
        Me.UPanelGridSkupiny.DC_Postfix = ""
        Me.UPanelGridSkupiny.ExportImport = False
        Me.UPanelGridSkupiny.filteringUIContext = Nothing
        Me.UPanelGridSkupiny.FormatColumnsDict = Nothing
        Me.UPanelGridSkupiny.GridID = Nothing
        Me.UPanelGridSkupiny.GridStatusBar = Nothing
        Me.UPanelGridSkupiny.IsLinqDatasource = False
        Me.UPanelGridSkupiny.jePrezeraciMod = False
        Me.UPanelGridSkupiny.KontrolovatChybneSumare = False
        Me.UPanelGridSkupiny.LinqIFSource = Nothing
        Me.UPanelGridSkupiny.Location = New System.Drawing.Point(12, 173)
        Me.UPanelGridSkupiny.MaSumary = False
        Me.UPanelGridSkupiny.NahradnyTypPreTlacak = Nothing
        Me.UPanelGridSkupiny.Name = "UPanelGridSkupiny"
        Me.UPanelGridSkupiny.NazovPracovnehoPrvku = Nothing
        Me.UPanelGridSkupiny.NechcemNacitavatPohlady = False
        Me.UPanelGridSkupiny.NechcemSpravuFiltrov = False
        Me.UPanelGridSkupiny.NedavatMesiacDoTextu = False
        Me.UPanelGridSkupiny.NotSaveRestore = False
        Me.UPanelGridSkupiny.oAplikaciaData = Nothing
        Me.UPanelGridSkupiny.oAplikaciaWin = Nothing
        Me.UPanelGridSkupiny.ObdobiePanelu = Nothing
        Me.UPanelGridSkupiny.Oid = ""
        Me.UPanelGridSkupiny.oStlpceHelper = Nothing
        Me.UPanelGridSkupiny.ParentPanel = Nothing
        Me.UPanelGridSkupiny.PivotForm = Nothing
        Me.UPanelGridSkupiny.PomObjectType = Nothing
        Me.UPanelGridSkupiny.PovolDragDropNaPaneli = False
        Me.UPanelGridSkupiny.PriamaTlac = False
        Me.UPanelGridSkupiny.QuickSearchEnabled = False
        Me.UPanelGridSkupiny.RiadkovaEditacia = False
        Me.UPanelGridSkupiny.RokVisible = False
        Me.UPanelGridSkupiny.SchovavatTooBar = False
        Me.UPanelGridSkupiny.SchovavatZalozku = False
        Me.UPanelGridSkupiny.Size = New System.Drawing.Size(496, 113)
        Me.UPanelGridSkupiny.SpravcaRozlozeni = Nothing
        Me.UPanelGridSkupiny.StlpcePostFix = Nothing
        Me.UPanelGridSkupiny.StlpcePostFixPivot = Nothing
        Me.UPanelGridSkupiny.TabIndex = 9
        Me.UPanelGridSkupiny.Uow = Nothing
        Me.UPanelGridSkupiny.UseQuickSearch = True
        Me.UPanelGridSkupiny.ZakazKopia = False
        Me.UPanelGridSkupiny.ZobrazitBarNadpis = True
        '
        'BLookUpEditOZ
        '
        Me.BLookUpEditOZ.DajLenPrezeranie = False
        Me.BLookUpEditOZ.EditValueObject = Nothing
        Me.BLookUpEditOZ.EnterIndex = 0
        Me.BLookUpEditOZ.EnterStop = False
        Me.BLookUpEditOZ.HodnotaAutomatickyPamatat = False
        Me.BLookUpEditOZ.Location = New System.Drawing.Point(100, 108)
        Me.BLookUpEditOZ.MenuManager = Me.BarManagerEdit
        Me.BLookUpEditOZ.Name = "BLookUpEditOZ"
        Me.BLookUpEditOZ.NoCriteriaAutoHodnota = False
        Me.BLookUpEditOZ.NoUpAndDown = True
        Me.BLookUpEditOZ.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BLookUpEditOZ.Size = New System.Drawing.Size(158, 20)
        Me.BLookUpEditOZ.StyleController = Me.BLayoutControlMain
        Me.BLookUpEditOZ.TabIndex = 7
        Me.BLookUpEditOZ.VypniTriBodkyTlacitka = False
        '
        'BImageComboBoxEditHladina
        '
        Me.BImageComboBoxEditHladina.EnterIndex = 0
        Me.BImageComboBoxEditHladina.EnterStop = False
        Me.BImageComboBoxEditHladina.HodnotaAutomatickyPamatat = False
        Me.BImageComboBoxEditHladina.Location = New System.Drawing.Point(100, 84)
        Me.BImageComboBoxEditHladina.MenuManager = Me.BarManagerEdit
        Me.BImageComboBoxEditHladina.Name = "BImageComboBoxEditHladina"
        Me.BImageComboBoxEditHladina.NoUpAndDown = True
        Me.BImageComboBoxEditHladina.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BImageComboBoxEditHladina.Size = New System.Drawing.Size(158, 20)
        Me.BImageComboBoxEditHladina.StyleController = Me.BLayoutControlMain
        Me.BImageComboBoxEditHladina.TabIndex = 6
        '
        'BSpinEditPercento
        '
        Me.BSpinEditPercento.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.BSpinEditPercento.Location = New System.Drawing.Point(100, 60)
        Me.BSpinEditPercento.MenuManager = Me.BarManagerEdit
        Me.BSpinEditPercento.Name = "BSpinEditPercento"
        Me.BSpinEditPercento.NoUpAndDown = True
        Me.BSpinEditPercento.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BSpinEditPercento.Size = New System.Drawing.Size(158, 20)
        Me.BSpinEditPercento.StyleController = Me.BLayoutControlMain
        Me.BSpinEditPercento.TabIndex = 5
        '
        'BTextEditPopis
        '
        Me.BTextEditPopis.EnterIndex = 0
        Me.BTextEditPopis.EnterStop = False
        Me.BTextEditPopis.HodnotaAutomatickyPamatat = False
        Me.BTextEditPopis.Location = New System.Drawing.Point(100, 12)
        Me.BTextEditPopis.MenuManager = Me.BarManagerEdit
        Me.BTextEditPopis.Name = "BTextEditPopis"
        Me.BTextEditPopis.NoUpAndDown = True
        Me.BTextEditPopis.ReadOnlyKeepNormalColors = True
        Me.BTextEditPopis.Size = New System.Drawing.Size(408, 20)
        Me.BTextEditPopis.StyleController = Me.BLayoutControlMain
        Me.BTextEditPopis.TabIndex = 4
        '
        'BLayoutControlGroupRoot
        '
        Me.BLayoutControlGroupRoot.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLayoutControlGroupRoot.GroupBordersVisible = False
        Me.BLayoutControlGroupRoot.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.BLayoutControlItemPopis, Me.BLayoutControlItemPercento, Me.BLayoutControlItemHladina, Me.BLayoutControlItemOZ, Me.EmptySpaceItem4, Me.BLayoutControlItemSkupiny, Me.SimpleLabelItemSkupiny, Me.BLayoutControlItemLimit, Me.BLayoutControlItemKvantum, Me.BLayoutControlItemVypnutTlac, Me.EmptySpaceItem5, Me.BLayoutControlItem1})
        Me.BLayoutControlGroupRoot.Name = "Root"
        Me.BLayoutControlGroupRoot.Size = New System.Drawing.Size(520, 298)
        Me.BLayoutControlGroupRoot.TextVisible = False
        '
        'BLayoutControlItemPopis
        '
        Me.BLayoutControlItemPopis.Control = Me.BTextEditPopis
        Me.BLayoutControlItemPopis.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlItemPopis.Name = "BLayoutControlItemPopis"
        Me.BLayoutControlItemPopis.Size = New System.Drawing.Size(500, 24)
        Me.BLayoutControlItemPopis.Text = "Popis"
        Me.BLayoutControlItemPopis.TextSize = New System.Drawing.Size(76, 13)
        '
        'BLayoutControlItemPercento
        '
        Me.BLayoutControlItemPercento.Control = Me.BSpinEditPercento
        Me.BLayoutControlItemPercento.Location = New System.Drawing.Point(0, 48)
        Me.BLayoutControlItemPercento.Name = "BLayoutControlItemPercento"
        Me.BLayoutControlItemPercento.Size = New System.Drawing.Size(250, 24)
        Me.BLayoutControlItemPercento.Text = "Zľava (%)"
        Me.BLayoutControlItemPercento.TextSize = New System.Drawing.Size(76, 13)
        '
        'BLayoutControlItemHladina
        '
        Me.BLayoutControlItemHladina.Control = Me.BImageComboBoxEditHladina
        Me.BLayoutControlItemHladina.Location = New System.Drawing.Point(0, 72)
        Me.BLayoutControlItemHladina.Name = "BLayoutControlItemHladina"
        Me.BLayoutControlItemHladina.Size = New System.Drawing.Size(250, 24)
        Me.BLayoutControlItemHladina.Text = "Cenová hladina"
        Me.BLayoutControlItemHladina.TextSize = New System.Drawing.Size(76, 13)
        '
        'BLayoutControlItemOZ
        '
        Me.BLayoutControlItemOZ.Control = Me.BLookUpEditOZ
        Me.BLayoutControlItemOZ.Location = New System.Drawing.Point(0, 96)
        Me.BLayoutControlItemOZ.Name = "BLayoutControlItemOZ"
        Me.BLayoutControlItemOZ.Size = New System.Drawing.Size(250, 24)
        Me.BLayoutControlItemOZ.Text = "Obratová zľava"
        Me.BLayoutControlItemOZ.TextSize = New System.Drawing.Size(76, 13)
        '
        'EmptySpaceItem4
        '
        Me.EmptySpaceItem4.Location = New System.Drawing.Point(260, 96)
        Me.EmptySpaceItem4.Name = "EmptySpaceItem4"
        Me.EmptySpaceItem4.Size = New System.Drawing.Size(240, 48)
        '
        'BLayoutControlItemSkupiny
        '
        Me.BLayoutControlItemSkupiny.Control = Me.UPanelGridSkupiny
        Me.BLayoutControlItemSkupiny.Location = New System.Drawing.Point(0, 161)
        Me.BLayoutControlItemSkupiny.Name = "BLayoutControlItemSkupiny"
        Me.BLayoutControlItemSkupiny.Size = New System.Drawing.Size(500, 117)
        Me.BLayoutControlItemSkupiny.TextVisible = False
        '
        'SimpleLabelItemSkupiny
        '
        Me.SimpleLabelItemSkupiny.AppearanceItemCaption.FontStyleDelta = System.Drawing.FontStyle.Bold
        Me.SimpleLabelItemSkupiny.AppearanceItemCaption.Options.UseFont = True
        Me.SimpleLabelItemSkupiny.Location = New System.Drawing.Point(0, 144)
        Me.SimpleLabelItemSkupiny.Name = "SimpleLabelItemSkupiny"
        Me.SimpleLabelItemSkupiny.Size = New System.Drawing.Size(500, 17)
        Me.SimpleLabelItemSkupiny.Text = "Skupiny"
        Me.SimpleLabelItemSkupiny.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.SimpleLabelItemSkupiny.TextSize = New System.Drawing.Size(45, 13)
        '
        'BLayoutControlItemLimit
        '
        Me.BLayoutControlItemLimit.Control = Me.BCalcEditLimit
        Me.BLayoutControlItemLimit.Location = New System.Drawing.Point(260, 48)
        Me.BLayoutControlItemLimit.Name = "BLayoutControlItemLimit"
        Me.BLayoutControlItemLimit.Size = New System.Drawing.Size(240, 24)
        Me.BLayoutControlItemLimit.Text = "Mesačný limit"
        Me.BLayoutControlItemLimit.TextSize = New System.Drawing.Size(76, 13)
        '
        'BLayoutControlItemKvantum
        '
        Me.BLayoutControlItemKvantum.Control = Me.BCalcEditKvantum
        Me.BLayoutControlItemKvantum.Location = New System.Drawing.Point(260, 72)
        Me.BLayoutControlItemKvantum.Name = "BLayoutControlItemKvantum"
        Me.BLayoutControlItemKvantum.Size = New System.Drawing.Size(240, 24)
        Me.BLayoutControlItemKvantum.Text = "Kvantum zľavy"
        Me.BLayoutControlItemKvantum.TextSize = New System.Drawing.Size(76, 13)
        '
        'BLayoutControlItemVypnutTlac
        '
        Me.BLayoutControlItemVypnutTlac.Control = Me.BCheckEditVypnutTlac
        Me.BLayoutControlItemVypnutTlac.Location = New System.Drawing.Point(0, 120)
        Me.BLayoutControlItemVypnutTlac.Name = "BLayoutControlItemVypnutTlac"
        Me.BLayoutControlItemVypnutTlac.Size = New System.Drawing.Size(250, 24)
        Me.BLayoutControlItemVypnutTlac.TextVisible = False
        '
        'EmptySpaceItem5
        '
        Me.EmptySpaceItem5.Location = New System.Drawing.Point(250, 48)
        Me.EmptySpaceItem5.MaxSize = New System.Drawing.Size(10, 0)
        Me.EmptySpaceItem5.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem5.Name = "EmptySpaceItem5"
        Me.EmptySpaceItem5.Size = New System.Drawing.Size(10, 96)
        Me.EmptySpaceItem5.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        '
        'BLayoutControlItem1
        '
        Me.BLayoutControlItem1.Control = Me.BImageComboBoxEditTypZlavy
        Me.BLayoutControlItem1.Location = New System.Drawing.Point(0, 24)
        Me.BLayoutControlItem1.Name = "BLayoutControlItem1"
        Me.BLayoutControlItem1.Size = New System.Drawing.Size(500, 24)
        Me.BLayoutControlItem1.Text = "Typ zľavy"
        Me.BLayoutControlItem1.TextSize = New System.Drawing.Size(76, 13)
        '
        'EditShopZakaznickaKartaTyp
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(520, 366)
        Me.Controls.Add(Me.BLayoutControlMain)
        Me.Name = "EditShopZakaznickaKartaTyp"
        Me.Text = "Typ zákazníckej karty"
        Me.Controls.SetChildIndex(Me.UcStyriEditTlacitka1, 0)
        Me.Controls.SetChildIndex(Me.BLayoutControlMain, 0)
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlMain, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControlMain.ResumeLayout(False)
        CType(Me.BImageComboBoxEditTypZlavy.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditVypnutTlac.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditKvantum.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditLimit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditOZ.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BImageComboBoxEditHladina.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BSpinEditPercento.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditPopis.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlGroupRoot, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemPopis, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemPercento, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemHladina, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemOZ, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemSkupiny, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelItemSkupiny, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemLimit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemKvantum, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemVypnutTlac, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents BLayoutControlMain As Fw.Win.bLayoutControl
    Friend WithEvents BLayoutControlGroupRoot As Fw.Win.bLayoutControlGroup
    Friend WithEvents BSpinEditPercento As Fw.Win.bSpinEdit
    Friend WithEvents BTextEditPopis As Fw.Win.bTextEdit
    Friend WithEvents BLayoutControlItemPopis As Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItemPercento As Fw.Win.bLayoutControlItem
    Friend WithEvents BImageComboBoxEditHladina As Fw.Win.bImageComboBoxEdit
    Friend WithEvents BLayoutControlItemHladina As Fw.Win.bLayoutControlItem
    Friend WithEvents BLookUpEditOZ As Fw.Win.bLookUpEdit
    Friend WithEvents BLayoutControlItemOZ As Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem4 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents UPanelGridSkupiny As Fw.Win.uPanelGrid
    Friend WithEvents BLayoutControlItemSkupiny As Fw.Win.bLayoutControlItem
    Friend WithEvents SimpleLabelItemSkupiny As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents BCalcEditLimit As Fw.Win.bCalcEdit
    Friend WithEvents EmptySpaceItem5 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BLayoutControlItemLimit As Fw.Win.bLayoutControlItem
    Friend WithEvents BCalcEditKvantum As Fw.Win.bCalcEdit
    Friend WithEvents BLayoutControlItemKvantum As Fw.Win.bLayoutControlItem
    Friend WithEvents BCheckEditVypnutTlac As Fw.Win.bCheckEdit
    Friend WithEvents BLayoutControlItemVypnutTlac As Fw.Win.bLayoutControlItem
    Friend WithEvents BImageComboBoxEditTypZlavy As Fw.Win.bImageComboBoxEdit
    Friend WithEvents BLayoutControlItem1 As Fw.Win.bLayoutControlItem
End Class
End Namespace
