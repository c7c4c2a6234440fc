Namespace EcoSun.Win.Pu
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class EditDphVykazDefiniciaRiadky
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EditDphVykazDefiniciaRiadky))
        Me.BLayoutControl1 = New Fw.Win.bLayoutControl()
        Me.BTextEditXmlPath = New Fw.Win.bTextEdit()
        Me.BCheckEditNOodpOdDP = New Fw.Win.bCheckEdit()
        Me.UPanelGridDetaily = New Fw.Win.uPanelGrid()
        Me.BTextEditPopis = New Fw.Win.bTextEdit()
        Me.BTextEditRiadok = New Fw.Win.bTextEdit()
        Me.BImageComboBoxUplatnit = New Fw.Win.bImageComboBoxEdit()
        Me.LayoutControlGroup1 = New Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem1 = New Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem2 = New Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem2 = New Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItem3 = New Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem4 = New Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem5 = New Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem6 = New Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem1 = New Fw.Win.bEmptySpaceItem()
        Me.EmptySpaceItem3 = New Fw.Win.bEmptySpaceItem()
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.BTextEditXmlPath.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditNOodpOdDP.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditPopis.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditRiadok.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BImageComboBoxUplatnit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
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
        'BLayoutControl1
        '
        Me.BLayoutControl1.Controls.Add(Me.BTextEditXmlPath)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditNOodpOdDP)
        Me.BLayoutControl1.Controls.Add(Me.UPanelGridDetaily)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditPopis)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditRiadok)
        Me.BLayoutControl1.Controls.Add(Me.BImageComboBoxUplatnit)
        resources.ApplyResources(Me.BLayoutControl1, "BLayoutControl1")
        Me.BLayoutControl1.LayoutVersion = "2"
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(737, 95, 450, 400)
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.Root = Me.LayoutControlGroup1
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
        Me.BTextEditXmlPath.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BTextEditXmlPath.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BTextEditXmlPath.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditXmlPath.ReadOnlyKeepNormalColors = True
        Me.BTextEditXmlPath.StyleController = Me.BLayoutControl1
        '
        'BCheckEditNOodpOdDP
        '
        Me.BCheckEditNOodpOdDP.EnterIndex = 0
        Me.BCheckEditNOodpOdDP.EnterStop = False
        Me.BCheckEditNOodpOdDP.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditNOodpOdDP, "BCheckEditNOodpOdDP")
        Me.BCheckEditNOodpOdDP.MenuManager = Me.BarManagerEdit
        Me.BCheckEditNOodpOdDP.Name = "BCheckEditNOodpOdDP"
        Me.BCheckEditNOodpOdDP.Properties.Caption = resources.GetString("BCheckEditNOodpOdDP.Properties.Caption")
        Me.BCheckEditNOodpOdDP.StyleController = Me.BLayoutControl1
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
        Me.UPanelGridDetaily.GridStatusBar = 0
        Me.UPanelGridDetaily.IsLinqDatasource = False
        Me.UPanelGridDetaily.jePrezeraciMod = False
        Me.UPanelGridDetaily.LinqIFSource = Nothing
        resources.ApplyResources(Me.UPanelGridDetaily, "UPanelGridDetaily")
        Me.UPanelGridDetaily.MaSumary = False
        Me.UPanelGridDetaily.Name = "UPanelGridDetaily"
        Me.UPanelGridDetaily.NazovPracovnehoPrvku = Nothing
        Me.UPanelGridDetaily.NechcemNacitavatPohlady = False
        Me.UPanelGridDetaily.NechcemSpravuFiltrov = False
        Me.UPanelGridDetaily.NotSaveRestore = False
        Me.UPanelGridDetaily.oAplikaciaData = Nothing
        Me.UPanelGridDetaily.oAplikaciaWin = Nothing
        Me.UPanelGridDetaily.ObdobiePanelu = Nothing
        Me.UPanelGridDetaily.ParentPanel = Nothing
        Me.UPanelGridDetaily.PivotForm = Nothing
        Me.UPanelGridDetaily.PovolDragDropNaPaneli = False
        Me.UPanelGridDetaily.PriamaTlac = False
        Me.UPanelGridDetaily.QuickSearchEnabled = False
        Me.UPanelGridDetaily.RiadkovaEditacia = False
        Me.UPanelGridDetaily.RokVisible = False
        Me.UPanelGridDetaily.SchovavatTooBar = False
        Me.UPanelGridDetaily.SchovavatZalozku = False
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
        Me.BTextEditPopis.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BTextEditPopis.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BTextEditPopis.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditPopis.ReadOnlyKeepNormalColors = True
        Me.BTextEditPopis.StyleController = Me.BLayoutControl1
        '
        'BTextEditRiadok
        '
        Me.BTextEditRiadok.EnterIndex = 0
        Me.BTextEditRiadok.EnterMoveNextControl = True
        Me.BTextEditRiadok.EnterStop = False
        Me.BTextEditRiadok.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditRiadok, "BTextEditRiadok")
        Me.BTextEditRiadok.MenuManager = Me.BarManagerEdit
        Me.BTextEditRiadok.Name = "BTextEditRiadok"
        Me.BTextEditRiadok.NoUpAndDown = True
        Me.BTextEditRiadok.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BTextEditRiadok.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BTextEditRiadok.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditRiadok.ReadOnlyKeepNormalColors = True
        Me.BTextEditRiadok.StyleController = Me.BLayoutControl1
        '
        'BImageComboBoxUplatnit
        '
        Me.BImageComboBoxUplatnit.EnterIndex = 0
        Me.BImageComboBoxUplatnit.EnterMoveNextControl = True
        Me.BImageComboBoxUplatnit.EnterStop = False
        Me.BImageComboBoxUplatnit.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BImageComboBoxUplatnit, "BImageComboBoxUplatnit")
        Me.BImageComboBoxUplatnit.Name = "BImageComboBoxUplatnit"
        Me.BImageComboBoxUplatnit.NoUpAndDown = True
        Me.BImageComboBoxUplatnit.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BImageComboBoxUplatnit.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BImageComboBoxUplatnit.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BImageComboBoxUplatnit.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BImageComboBoxUplatnit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BImageComboBoxUplatnit.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BImageComboBoxUplatnit.Properties.NullText = resources.GetString("BImageComboBoxUplatnit.Properties.NullText")
        Me.BImageComboBoxUplatnit.StyleController = Me.BLayoutControl1
        '
        'LayoutControlGroup1
        '
        resources.ApplyResources(Me.LayoutControlGroup1, "LayoutControlGroup1")
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1, Me.LayoutControlItem2, Me.EmptySpaceItem2, Me.LayoutControlItem3, Me.LayoutControlItem4, Me.LayoutControlItem5, Me.LayoutControlItem6, Me.EmptySpaceItem1, Me.EmptySpaceItem3})
        Me.LayoutControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(503, 312)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.BTextEditRiadok
        resources.ApplyResources(Me.LayoutControlItem1, "LayoutControlItem1")
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(131, 24)
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(39, 13)
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.BTextEditPopis
        resources.ApplyResources(Me.LayoutControlItem2, "LayoutControlItem2")
        Me.LayoutControlItem2.Location = New System.Drawing.Point(0, 24)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(483, 24)
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(39, 13)
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.AllowHotTrack = False
        resources.ApplyResources(Me.EmptySpaceItem2, "EmptySpaceItem2")
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(374, 0)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(109, 24)
        Me.EmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.UPanelGridDetaily
        resources.ApplyResources(Me.LayoutControlItem3, "LayoutControlItem3")
        Me.LayoutControlItem3.Location = New System.Drawing.Point(0, 105)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(483, 187)
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem3.TextVisible = False
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.BCheckEditNOodpOdDP
        Me.LayoutControlItem4.Location = New System.Drawing.Point(0, 72)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(483, 23)
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem4.TextVisible = False
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.Control = Me.BImageComboBoxUplatnit
        resources.ApplyResources(Me.LayoutControlItem5, "LayoutControlItem5")
        Me.LayoutControlItem5.Location = New System.Drawing.Point(141, 0)
        Me.LayoutControlItem5.Name = "LayoutControlItem5"
        Me.LayoutControlItem5.Size = New System.Drawing.Size(233, 24)
        Me.LayoutControlItem5.TextSize = New System.Drawing.Size(39, 13)
        '
        'LayoutControlItem6
        '
        Me.LayoutControlItem6.Control = Me.BTextEditXmlPath
        Me.LayoutControlItem6.Location = New System.Drawing.Point(0, 48)
        Me.LayoutControlItem6.Name = "LayoutControlItem6"
        Me.LayoutControlItem6.Size = New System.Drawing.Size(483, 24)
        resources.ApplyResources(Me.LayoutControlItem6, "LayoutControlItem6")
        Me.LayoutControlItem6.TextSize = New System.Drawing.Size(39, 13)
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(0, 95)
        Me.EmptySpaceItem1.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem1.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(483, 10)
        Me.EmptySpaceItem1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem3
        '
        Me.EmptySpaceItem3.AllowHotTrack = False
        Me.EmptySpaceItem3.Location = New System.Drawing.Point(131, 0)
        Me.EmptySpaceItem3.Name = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Size = New System.Drawing.Size(10, 24)
        Me.EmptySpaceItem3.TextSize = New System.Drawing.Size(0, 0)
        '
        'EditDphVykazDefiniciaRiadky
        '
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Name = "EditDphVykazDefiniciaRiadky"
        Me.Controls.SetChildIndex(Me.UcStyriEditTlacitka1, 0)
        Me.Controls.SetChildIndex(Me.BLayoutControl1, 0)
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.BTextEditXmlPath.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditNOodpOdDP.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditPopis.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditRiadok.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BImageComboBoxUplatnit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents BLayoutControl1 As Fw.Win.bLayoutControl
    Friend WithEvents LayoutControlGroup1 As Fw.Win.bLayoutControlGroup
    Friend WithEvents BTextEditPopis As Fw.Win.bTextEdit
    Friend WithEvents BTextEditRiadok As Fw.Win.bTextEdit
    Friend WithEvents LayoutControlItem1 As Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem2 As Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem2 As Fw.Win.bEmptySpaceItem
    Friend WithEvents UPanelGridDetaily As Fw.Win.uPanelGrid
    Friend WithEvents LayoutControlItem3 As Fw.Win.bLayoutControlItem
    Friend WithEvents BCheckEditNOodpOdDP As Fw.Win.bCheckEdit
    Friend WithEvents LayoutControlItem4 As Fw.Win.bLayoutControlItem
    Friend WithEvents BImageComboBoxUplatnit As Fw.Win.bImageComboBoxEdit
    Friend WithEvents LayoutControlItem5 As Fw.Win.bLayoutControlItem
    Friend WithEvents BTextEditXmlPath As Fw.Win.bTextEdit
    Friend WithEvents LayoutControlItem6 As Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem1 As Fw.Win.bEmptySpaceItem
    Friend WithEvents EmptySpaceItem3 As Fw.Win.bEmptySpaceItem
End Class
End Namespace
