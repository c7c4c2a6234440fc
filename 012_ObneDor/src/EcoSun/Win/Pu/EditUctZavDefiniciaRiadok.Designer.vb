Namespace EcoSun.Win.Pu
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class EditUctZavDefiniciaRiadok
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EditUctZavDefiniciaRiadok))
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.BCheckEditLenText = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCalcEditPorCis = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEditCisloRiadku = New ObneDor.Fw.Win.bCalcEdit()
        Me.BTextEditXmlPath = New ObneDor.Fw.Win.bTextEdit()
        Me.UPanelGridDetaily = New ObneDor.Fw.Win.uPanelGrid()
        Me.BTextEditPopis = New ObneDor.Fw.Win.bTextEdit()
        Me.BImageComboBoxZaradenie = New ObneDor.Fw.Win.bImageComboBoxEdit()
        Me.BTextEditOznRiadku = New ObneDor.Fw.Win.bTextEdit()
        Me.BImageComboBoxEditVykaz = New ObneDor.Fw.Win.bImageComboBoxEdit()
        Me.LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem3 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem6 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem7 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem5 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem4 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem8 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem9 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem1 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.EmptySpaceItem2 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.EmptySpaceItem3 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.EmptySpaceItem4 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.EmptySpaceItem5 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BCheckEditManualne = New ObneDor.Fw.Win.bCheckEdit()
        Me.layManualne = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem6 = New DevExpress.XtraLayout.EmptySpaceItem()
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.BCheckEditLenText.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditPorCis.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditCisloRiadku.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditXmlPath.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditPopis.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BImageComboBoxZaradenie.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditOznRiadku.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BImageComboBoxEditVykaz.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditManualne.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layManualne, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem6, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.BarStaticItemNadpis.ItemAppearance.Normal.Options.UseFont = True
        Me.BarStaticItemNadpis.ItemAppearance.Normal.Options.UseForeColor = True
        '
        'BarButtonItemUloz
        '
        Me.BarButtonItemUloz.ImageOptions.Image = CType(resources.GetObject("BarButtonItemUloz.ImageOptions.Image"), System.Drawing.Image)
        '
        'BLayoutControl1
        '
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditLenText)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditPorCis)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditCisloRiadku)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditXmlPath)
        Me.BLayoutControl1.Controls.Add(Me.UPanelGridDetaily)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditPopis)
        Me.BLayoutControl1.Controls.Add(Me.BImageComboBoxZaradenie)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditOznRiadku)
        Me.BLayoutControl1.Controls.Add(Me.BImageComboBoxEditVykaz)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditManualne)
        resources.ApplyResources(Me.BLayoutControl1, "BLayoutControl1")
        Me.BLayoutControl1.LayoutVersion = "2"
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(810, 344, 250, 350)
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.Root = Me.LayoutControlGroup1
        '
        'BCheckEditLenText
        '
        Me.BCheckEditLenText.EnterIndex = 0
        Me.BCheckEditLenText.EnterStop = False
        Me.BCheckEditLenText.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditLenText, "BCheckEditLenText")
        Me.BCheckEditLenText.MenuManager = Me.BarManagerEdit
        Me.BCheckEditLenText.Name = "BCheckEditLenText"
        Me.BCheckEditLenText.Properties.Caption = resources.GetString("BCheckEditLenText.Properties.Caption")
        Me.BCheckEditLenText.StyleController = Me.BLayoutControl1
        '
        'BCalcEditPorCis
        '
        Me.BCalcEditPorCis.EnterIndex = 0
        Me.BCalcEditPorCis.EnterStop = False
        Me.BCalcEditPorCis.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditPorCis, "BCalcEditPorCis")
        Me.BCalcEditPorCis.MenuManager = Me.BarManagerEdit
        Me.BCalcEditPorCis.Name = "BCalcEditPorCis"
        Me.BCalcEditPorCis.NemenitDisabledColor = False
        Me.BCalcEditPorCis.NezobrazovatKalkulacku = True
        Me.BCalcEditPorCis.NezobrazovatNulu = False
        Me.BCalcEditPorCis.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditPorCis.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCalcEditPorCis.StyleController = Me.BLayoutControl1
        Me.BCalcEditPorCis.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditCisloRiadku
        '
        Me.BCalcEditCisloRiadku.EnterIndex = 0
        Me.BCalcEditCisloRiadku.EnterStop = False
        Me.BCalcEditCisloRiadku.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditCisloRiadku, "BCalcEditCisloRiadku")
        Me.BCalcEditCisloRiadku.MenuManager = Me.BarManagerEdit
        Me.BCalcEditCisloRiadku.Name = "BCalcEditCisloRiadku"
        Me.BCalcEditCisloRiadku.NemenitDisabledColor = False
        Me.BCalcEditCisloRiadku.NezobrazovatKalkulacku = True
        Me.BCalcEditCisloRiadku.NezobrazovatNulu = False
        Me.BCalcEditCisloRiadku.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditCisloRiadku.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCalcEditCisloRiadku.StyleController = Me.BLayoutControl1
        Me.BCalcEditCisloRiadku.ZobrazovatNulyZaDesCiarkou = False
        '
        'BTextEditXmlPath
        '
        Me.BTextEditXmlPath.EnterIndex = 0
        Me.BTextEditXmlPath.EnterMoveNextControl = True
        Me.BTextEditXmlPath.EnterStop = False
        Me.BTextEditXmlPath.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditXmlPath, "BTextEditXmlPath")
        Me.BTextEditXmlPath.MenuManager = Me.BarManagerEdit
        Me.BTextEditXmlPath.Name = "BTextEditXmlPath"
        Me.BTextEditXmlPath.NoUpAndDown = True
        Me.BTextEditXmlPath.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditXmlPath.ReadOnlyKeepNormalColors = True
        Me.BTextEditXmlPath.StyleController = Me.BLayoutControl1
        '
        'UPanelGridDetaily
        '
        Me.UPanelGridDetaily.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.UPanelGridDetaily.BarBackgroundColor = System.Drawing.Color.Transparent
        Me.UPanelGridDetaily.ChangeColumnsDict = Nothing
        Me.UPanelGridDetaily.DataObjectType = Nothing
        Me.UPanelGridDetaily.DataSource = Nothing
        Me.UPanelGridDetaily.DataTypeCollection = Nothing
        Me.UPanelGridDetaily.DC_Postfix = ""
        Me.UPanelGridDetaily.filteringUIContext = Nothing
        Me.UPanelGridDetaily.FormatColumnsDict = Nothing
        Me.UPanelGridDetaily.GridID = Nothing
        Me.UPanelGridDetaily.GridStatusBar = Nothing
        Me.UPanelGridDetaily.IsLinqDatasource = False
        Me.UPanelGridDetaily.jePrezeraciMod = False
        Me.UPanelGridDetaily.LinqIFSource = Nothing
        resources.ApplyResources(Me.UPanelGridDetaily, "UPanelGridDetaily")
        Me.UPanelGridDetaily.MaSumary = False
        Me.UPanelGridDetaily.NahradnyTypPreTlacak = Nothing
        Me.UPanelGridDetaily.Name = "UPanelGridDetaily"
        Me.UPanelGridDetaily.NazovPracovnehoPrvku = Nothing
        Me.UPanelGridDetaily.NechcemNacitavatPohlady = False
        Me.UPanelGridDetaily.NechcemSpravuFiltrov = False
        Me.UPanelGridDetaily.NedavatMesiacDoTextu = False
        Me.UPanelGridDetaily.NotSaveRestore = False
        Me.UPanelGridDetaily.oAplikaciaData = Nothing
        Me.UPanelGridDetaily.oAplikaciaWin = Nothing
        Me.UPanelGridDetaily.ObdobiePanelu = Nothing
        Me.UPanelGridDetaily.Oid = ""
        Me.UPanelGridDetaily.oStlpceHelper = Nothing
        Me.UPanelGridDetaily.ParentPanel = Nothing
        Me.UPanelGridDetaily.PivotForm = Nothing
        Me.UPanelGridDetaily.PomObjectType = Nothing
        Me.UPanelGridDetaily.PovolDragDropNaPaneli = False
        Me.UPanelGridDetaily.PriamaTlac = False
        Me.UPanelGridDetaily.QuickSearchEnabled = False
        Me.UPanelGridDetaily.RiadkovaEditacia = False
        Me.UPanelGridDetaily.RokVisible = False
        Me.UPanelGridDetaily.SchovavatTooBar = False
        Me.UPanelGridDetaily.SchovavatZalozku = False
        Me.UPanelGridDetaily.SpravcaRozlozeni = Nothing
        Me.UPanelGridDetaily.StlpcePostFix = Nothing
        Me.UPanelGridDetaily.StlpcePostFixPivot = Nothing
        Me.UPanelGridDetaily.Uow = Nothing
        Me.UPanelGridDetaily.UseQuickSearch = True
        Me.UPanelGridDetaily.ZakazKopia = False
        Me.UPanelGridDetaily.ZobrazitBarNadpis = True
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
        Me.BTextEditPopis.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditPopis.ReadOnlyKeepNormalColors = True
        Me.BTextEditPopis.StyleController = Me.BLayoutControl1
        '
        'BImageComboBoxZaradenie
        '
        Me.BImageComboBoxZaradenie.EnterIndex = 0
        Me.BImageComboBoxZaradenie.EnterMoveNextControl = True
        Me.BImageComboBoxZaradenie.EnterStop = False
        Me.BImageComboBoxZaradenie.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BImageComboBoxZaradenie, "BImageComboBoxZaradenie")
        Me.BImageComboBoxZaradenie.Name = "BImageComboBoxZaradenie"
        Me.BImageComboBoxZaradenie.NoUpAndDown = True
        Me.BImageComboBoxZaradenie.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BImageComboBoxZaradenie.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BImageComboBoxZaradenie.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BImageComboBoxZaradenie.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BImageComboBoxZaradenie.Properties.NullText = resources.GetString("BImageComboBoxZaradenie.Properties.NullText")
        Me.BImageComboBoxZaradenie.StyleController = Me.BLayoutControl1
        '
        'BTextEditOznRiadku
        '
        Me.BTextEditOznRiadku.EnterIndex = 0
        Me.BTextEditOznRiadku.EnterMoveNextControl = True
        Me.BTextEditOznRiadku.EnterStop = False
        Me.BTextEditOznRiadku.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditOznRiadku, "BTextEditOznRiadku")
        Me.BTextEditOznRiadku.Name = "BTextEditOznRiadku"
        Me.BTextEditOznRiadku.NoUpAndDown = True
        Me.BTextEditOznRiadku.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditOznRiadku.ReadOnlyKeepNormalColors = True
        Me.BTextEditOznRiadku.StyleController = Me.BLayoutControl1
        '
        'BImageComboBoxEditVykaz
        '
        Me.BImageComboBoxEditVykaz.EnterIndex = 0
        Me.BImageComboBoxEditVykaz.EnterMoveNextControl = True
        Me.BImageComboBoxEditVykaz.EnterStop = False
        Me.BImageComboBoxEditVykaz.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BImageComboBoxEditVykaz, "BImageComboBoxEditVykaz")
        Me.BImageComboBoxEditVykaz.Name = "BImageComboBoxEditVykaz"
        Me.BImageComboBoxEditVykaz.NoUpAndDown = True
        Me.BImageComboBoxEditVykaz.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BImageComboBoxEditVykaz.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BImageComboBoxEditVykaz.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BImageComboBoxEditVykaz.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BImageComboBoxEditVykaz.Properties.NullText = resources.GetString("BImageComboBoxEditVykaz.Properties.NullText")
        Me.BImageComboBoxEditVykaz.StyleController = Me.BLayoutControl1
        '
        'LayoutControlGroup1
        '
        resources.ApplyResources(Me.LayoutControlGroup1, "LayoutControlGroup1")
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem3, Me.LayoutControlItem6, Me.LayoutControlItem7, Me.LayoutControlItem5, Me.LayoutControlItem1, Me.LayoutControlItem4, Me.LayoutControlItem8, Me.LayoutControlItem9, Me.EmptySpaceItem1, Me.EmptySpaceItem2, Me.EmptySpaceItem3, Me.EmptySpaceItem4, Me.EmptySpaceItem5, Me.LayoutControlItem2, Me.layManualne, Me.EmptySpaceItem6})
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(544, 319)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.UPanelGridDetaily
        resources.ApplyResources(Me.LayoutControlItem3, "LayoutControlItem3")
        Me.LayoutControlItem3.Location = New System.Drawing.Point(0, 106)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(524, 193)
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem3.TextVisible = False
        '
        'LayoutControlItem6
        '
        Me.LayoutControlItem6.Control = Me.BTextEditXmlPath
        Me.LayoutControlItem6.Location = New System.Drawing.Point(148, 48)
        Me.LayoutControlItem6.Name = "LayoutControlItem6"
        Me.LayoutControlItem6.Size = New System.Drawing.Size(376, 24)
        resources.ApplyResources(Me.LayoutControlItem6, "LayoutControlItem6")
        Me.LayoutControlItem6.TextSize = New System.Drawing.Size(54, 13)
        '
        'LayoutControlItem7
        '
        Me.LayoutControlItem7.Control = Me.BTextEditOznRiadku
        resources.ApplyResources(Me.LayoutControlItem7, "LayoutControlItem7")
        Me.LayoutControlItem7.Location = New System.Drawing.Point(148, 0)
        Me.LayoutControlItem7.Name = "LayoutControlItem7"
        Me.LayoutControlItem7.Size = New System.Drawing.Size(113, 24)
        Me.LayoutControlItem7.TextSize = New System.Drawing.Size(54, 13)
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.Control = Me.BImageComboBoxZaradenie
        resources.ApplyResources(Me.LayoutControlItem5, "LayoutControlItem5")
        Me.LayoutControlItem5.Location = New System.Drawing.Point(0, 48)
        Me.LayoutControlItem5.Name = "LayoutControlItem5"
        Me.LayoutControlItem5.Size = New System.Drawing.Size(138, 24)
        Me.LayoutControlItem5.TextSize = New System.Drawing.Size(54, 13)
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.BCalcEditCisloRiadku
        Me.LayoutControlItem1.Location = New System.Drawing.Point(271, 0)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(113, 24)
        resources.ApplyResources(Me.LayoutControlItem1, "LayoutControlItem1")
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(54, 13)
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.BCalcEditPorCis
        Me.LayoutControlItem4.Location = New System.Drawing.Point(394, 0)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(130, 24)
        resources.ApplyResources(Me.LayoutControlItem4, "LayoutControlItem4")
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(54, 13)
        '
        'LayoutControlItem8
        '
        Me.LayoutControlItem8.Control = Me.BImageComboBoxEditVykaz
        resources.ApplyResources(Me.LayoutControlItem8, "LayoutControlItem8")
        Me.LayoutControlItem8.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem8.Name = "LayoutControlItem8"
        Me.LayoutControlItem8.Size = New System.Drawing.Size(138, 24)
        Me.LayoutControlItem8.TextSize = New System.Drawing.Size(54, 13)
        '
        'LayoutControlItem9
        '
        Me.LayoutControlItem9.Control = Me.BCheckEditLenText
        Me.LayoutControlItem9.Location = New System.Drawing.Point(0, 72)
        Me.LayoutControlItem9.Name = "LayoutControlItem9"
        Me.LayoutControlItem9.Size = New System.Drawing.Size(148, 24)
        Me.LayoutControlItem9.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem9.TextVisible = False
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(0, 96)
        Me.EmptySpaceItem1.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem1.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(524, 10)
        Me.EmptySpaceItem1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.AllowHotTrack = False
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(138, 0)
        Me.EmptySpaceItem2.MaxSize = New System.Drawing.Size(10, 0)
        Me.EmptySpaceItem2.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(10, 24)
        Me.EmptySpaceItem2.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem3
        '
        Me.EmptySpaceItem3.AllowHotTrack = False
        Me.EmptySpaceItem3.Location = New System.Drawing.Point(261, 0)
        Me.EmptySpaceItem3.MaxSize = New System.Drawing.Size(10, 0)
        Me.EmptySpaceItem3.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem3.Name = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Size = New System.Drawing.Size(10, 24)
        Me.EmptySpaceItem3.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem3.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem4
        '
        Me.EmptySpaceItem4.AllowHotTrack = False
        Me.EmptySpaceItem4.Location = New System.Drawing.Point(384, 0)
        Me.EmptySpaceItem4.MaxSize = New System.Drawing.Size(10, 0)
        Me.EmptySpaceItem4.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem4.Name = "EmptySpaceItem4"
        Me.EmptySpaceItem4.Size = New System.Drawing.Size(10, 24)
        Me.EmptySpaceItem4.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem4.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem5
        '
        Me.EmptySpaceItem5.AllowHotTrack = False
        Me.EmptySpaceItem5.Location = New System.Drawing.Point(138, 48)
        Me.EmptySpaceItem5.MaxSize = New System.Drawing.Size(10, 0)
        Me.EmptySpaceItem5.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem5.Name = "EmptySpaceItem5"
        Me.EmptySpaceItem5.Size = New System.Drawing.Size(10, 24)
        Me.EmptySpaceItem5.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem5.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.BTextEditPopis
        resources.ApplyResources(Me.LayoutControlItem2, "LayoutControlItem2")
        Me.LayoutControlItem2.Location = New System.Drawing.Point(0, 24)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(524, 24)
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(54, 13)
        '
        'BCheckEditManualne
        '
        Me.BCheckEditManualne.EnterIndex = 0
        Me.BCheckEditManualne.EnterStop = False
        Me.BCheckEditManualne.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditManualne, "BCheckEditManualne")
        Me.BCheckEditManualne.Name = "BCheckEditManualne"
        Me.BCheckEditManualne.Properties.Caption = resources.GetString("BCheckEdit1.Properties.Caption")
        Me.BCheckEditManualne.StyleController = Me.BLayoutControl1
        '
        'layManualne
        '
        Me.layManualne.Control = Me.BCheckEditManualne
        resources.ApplyResources(Me.layManualne, "layManualne")
        Me.layManualne.Location = New System.Drawing.Point(148, 72)
        Me.layManualne.Name = "layManualne"
        Me.layManualne.Size = New System.Drawing.Size(171, 24)
        Me.layManualne.TextSize = New System.Drawing.Size(0, 0)
        Me.layManualne.TextVisible = False
        '
        'EmptySpaceItem6
        '
        Me.EmptySpaceItem6.AllowHotTrack = False
        Me.EmptySpaceItem6.Location = New System.Drawing.Point(319, 72)
        Me.EmptySpaceItem6.Name = "EmptySpaceItem6"
        Me.EmptySpaceItem6.Size = New System.Drawing.Size(205, 24)
        Me.EmptySpaceItem6.TextSize = New System.Drawing.Size(0, 0)
        '
        'EditUctZavDefiniciaRiadok
        '
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Name = "EditUctZavDefiniciaRiadok"
        Me.Controls.SetChildIndex(Me.UcStyriEditTlacitka1, 0)
        Me.Controls.SetChildIndex(Me.BLayoutControl1, 0)
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.BCheckEditLenText.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditPorCis.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditCisloRiadku.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditXmlPath.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditPopis.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BImageComboBoxZaradenie.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditOznRiadku.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BImageComboBoxEditVykaz.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditManualne.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layManualne, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem6, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents BLayoutControl1 As ObneDor.Fw.Win.bLayoutControl
    Friend WithEvents LayoutControlGroup1 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents BTextEditPopis As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents LayoutControlItem2 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents UPanelGridDetaily As ObneDor.Fw.Win.uPanelGrid
    Friend WithEvents LayoutControlItem3 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BImageComboBoxZaradenie As ObneDor.Fw.Win.bImageComboBoxEdit
    Friend WithEvents LayoutControlItem5 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BTextEditXmlPath As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents LayoutControlItem6 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BTextEditOznRiadku As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents LayoutControlItem7 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BCalcEditPorCis As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BCalcEditCisloRiadku As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents LayoutControlItem1 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem4 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BImageComboBoxEditVykaz As ObneDor.Fw.Win.bImageComboBoxEdit
    Friend WithEvents LayoutControlItem8 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BCheckEditLenText As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents LayoutControlItem9 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem1 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents EmptySpaceItem2 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents EmptySpaceItem3 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents EmptySpaceItem4 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents EmptySpaceItem5 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents BCheckEditManualne As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents layManualne As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem6 As DevExpress.XtraLayout.EmptySpaceItem

End Class
End Namespace
