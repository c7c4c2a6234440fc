Namespace EcoSun.Win.Pu
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class EditDphVykazRiadky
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EditDphVykazRiadky))
        Dim Buttons As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject1 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject2 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject3 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject4 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.UPanelGridDPH1 = New ObneDor.EcoSun.Win.uPanelGridDPH()
        Me.BSpinEditSuma = New ObneDor.Fw.Win.bCalcEditBold()
        Me.UPanelGridDetaily = New ObneDor.Fw.Win.uPanelGrid()
        Me.BTextEditPopis = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEditRiadok = New ObneDor.Fw.Win.bTextEdit()
        Me.LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem4 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem1 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.TabbedControlGroup1 = New DevExpress.XtraLayout.TabbedControlGroup()
        Me.grpDoklady = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem5 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.grpDefinicia = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem3 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem2 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.EmptySpaceItem3 = New ObneDor.Fw.Win.bEmptySpaceItem()
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.BSpinEditSuma.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditPopis.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditRiadok.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TabbedControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grpDoklady, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grpDefinicia, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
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
        'BLayoutControl1
        '
        Me.BLayoutControl1.Controls.Add(Me.UPanelGridDPH1)
        Me.BLayoutControl1.Controls.Add(Me.BSpinEditSuma)
        Me.BLayoutControl1.Controls.Add(Me.UPanelGridDetaily)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditPopis)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditRiadok)
        resources.ApplyResources(Me.BLayoutControl1, "BLayoutControl1")
        Me.BLayoutControl1.LayoutVersion = "2"
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Nullable(Of System.Drawing.Rectangle)(New System.Drawing.Rectangle(640, 74, 250, 350))
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.Root = Me.LayoutControlGroup1
        '
        'UPanelGridDPH1
        '
        Me.UPanelGridDPH1.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.UPanelGridDPH1.BarBackgroundColor = System.Drawing.Color.Transparent
        Me.UPanelGridDPH1.ChangeColumnsDict = Nothing
        Me.UPanelGridDPH1.DataObjectType = Nothing
        Me.UPanelGridDPH1.DataSource = Nothing
        Me.UPanelGridDPH1.DataTypeCollection = Nothing
        Me.UPanelGridDPH1.DC_Postfix = ""
        Me.UPanelGridDPH1.filteringUIContext = Nothing
        Me.UPanelGridDPH1.FormatColumnsDict = Nothing
        Me.UPanelGridDPH1.GridID = Nothing
        Me.UPanelGridDPH1.GridStatusBar = CType(0, Short)
        Me.UPanelGridDPH1.IsLinqDatasource = False
        Me.UPanelGridDPH1.jePrezeraciMod = False
        Me.UPanelGridDPH1.LinqIFSource = Nothing
        resources.ApplyResources(Me.UPanelGridDPH1, "UPanelGridDPH1")
        Me.UPanelGridDPH1.MaSumary = False
        Me.UPanelGridDPH1.NahradnyTypPreTlacak = Nothing
        Me.UPanelGridDPH1.Name = "UPanelGridDPH1"
        Me.UPanelGridDPH1.NazovPracovnehoPrvku = Nothing
        Me.UPanelGridDPH1.NechcemNacitavatPohlady = False
        Me.UPanelGridDPH1.NechcemSpravuFiltrov = False
        Me.UPanelGridDPH1.NedavatMesiacDoTextu = False
        Me.UPanelGridDPH1.NotSaveRestore = False
        Me.UPanelGridDPH1.oAplikaciaData = Nothing
        Me.UPanelGridDPH1.oAplikaciaWin = Nothing
        Me.UPanelGridDPH1.ObdobiePanelu = Nothing
        Me.UPanelGridDPH1.Oid = ""
        Me.UPanelGridDPH1.ParentPanel = Nothing
        Me.UPanelGridDPH1.PivotForm = Nothing
        Me.UPanelGridDPH1.PomObjectType = Nothing
        Me.UPanelGridDPH1.PovolDragDropNaPaneli = False
        Me.UPanelGridDPH1.PriamaTlac = False
        Me.UPanelGridDPH1.QuickSearchEnabled = False
        Me.UPanelGridDPH1.RiadkovaEditacia = False
        Me.UPanelGridDPH1.RokVisible = False
        Me.UPanelGridDPH1.SchovavatTooBar = False
        Me.UPanelGridDPH1.SchovavatZalozku = False
        Me.UPanelGridDPH1.SpravcaRozlozeni = Nothing
        Me.UPanelGridDPH1.StlpcePostFix = Nothing
        Me.UPanelGridDPH1.StlpcePostFixPivot = Nothing
        Me.UPanelGridDPH1.Uow = Nothing
        Me.UPanelGridDPH1.UseQuickSearch = True
        Me.UPanelGridDPH1.ZakazKopia = False
        Me.UPanelGridDPH1.ZobrazitBarNadpis = True
        '
        'BSpinEditSuma
        '
        resources.ApplyResources(Me.BSpinEditSuma, "BSpinEditSuma")
        Me.BSpinEditSuma.EnterIndex = 0
        Me.BSpinEditSuma.EnterMoveNextControl = True
        Me.BSpinEditSuma.EnterStop = False
        Me.BSpinEditSuma.HodnotaAutomatickyPamatat = False
        Me.BSpinEditSuma.MenuManager = Me.BarManagerEdit
        Me.BSpinEditSuma.Name = "BSpinEditSuma"
        Me.BSpinEditSuma.NemenitDisabledColor = False
        Me.BSpinEditSuma.NezobrazovatKalkulacku = True
        Me.BSpinEditSuma.NezobrazovatNulu = False
        Me.BSpinEditSuma.Properties.Appearance.FontSizeDelta = CType(resources.GetObject("BSpinEditSuma.Properties.Appearance.FontSizeDelta"), Integer)
        Me.BSpinEditSuma.Properties.Appearance.FontStyleDelta = CType(resources.GetObject("BSpinEditSuma.Properties.Appearance.FontStyleDelta"), System.Drawing.FontStyle)
        Me.BSpinEditSuma.Properties.Appearance.Options.UseFont = True
        Me.BSpinEditSuma.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BSpinEditSuma.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines), resources.GetString("BSpinEditSuma.Properties.Buttons1"), CType(resources.GetObject("BSpinEditSuma.Properties.Buttons2"), Integer), CType(resources.GetObject("BSpinEditSuma.Properties.Buttons3"), Boolean), CType(resources.GetObject("BSpinEditSuma.Properties.Buttons4"), Boolean), CType(resources.GetObject("BSpinEditSuma.Properties.Buttons5"), Boolean), Buttons, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject1, SerializableAppearanceObject2, SerializableAppearanceObject3, SerializableAppearanceObject4, resources.GetString("BSpinEditSuma.Properties.Buttons6"), resources.GetObject("BSpinEditSuma.Properties.Buttons7"), CType(resources.GetObject("BSpinEditSuma.Properties.Buttons8"), DevExpress.Utils.SuperToolTip), CType(resources.GetObject("BSpinEditSuma.Properties.Buttons9"), DevExpress.Utils.ToolTipAnchor))})
        Me.BSpinEditSuma.Properties.Mask.EditMask = resources.GetString("BSpinEditSuma.Properties.Mask.EditMask")
        Me.BSpinEditSuma.Properties.Mask.UseMaskAsDisplayFormat = CType(resources.GetObject("BSpinEditSuma.Properties.Mask.UseMaskAsDisplayFormat"), Boolean)
        Me.BSpinEditSuma.Properties.ReadOnly = True
        Me.BSpinEditSuma.StyleController = Me.BLayoutControl1
        Me.BSpinEditSuma.TabStop = False
        Me.BSpinEditSuma.ZobrazovatNulyZaDesCiarkou = False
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
        Me.UPanelGridDetaily.GridStatusBar = CType(0, Short)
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
        Me.BTextEditPopis.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BTextEditPopis.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BTextEditPopis.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditPopis.Properties.ReadOnly = True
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
        Me.BTextEditRiadok.Properties.ReadOnly = True
        Me.BTextEditRiadok.ReadOnlyKeepNormalColors = True
        Me.BTextEditRiadok.StyleController = Me.BLayoutControl1
        '
        'LayoutControlGroup1
        '
        resources.ApplyResources(Me.LayoutControlGroup1, "LayoutControlGroup1")
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1, Me.LayoutControlItem4, Me.EmptySpaceItem1, Me.LayoutControlItem2, Me.TabbedControlGroup1, Me.EmptySpaceItem2, Me.EmptySpaceItem3})
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(529, 279)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.BTextEditRiadok
        resources.ApplyResources(Me.LayoutControlItem1, "LayoutControlItem1")
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(132, 24)
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(34, 13)
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.AppearanceItemCaption.FontSizeDelta = CType(resources.GetObject("LayoutControlItem4.AppearanceItemCaption.FontSizeDelta"), Integer)
        Me.LayoutControlItem4.AppearanceItemCaption.FontStyleDelta = CType(resources.GetObject("LayoutControlItem4.AppearanceItemCaption.FontStyleDelta"), System.Drawing.FontStyle)
        Me.LayoutControlItem4.AppearanceItemCaption.Options.UseFont = True
        Me.LayoutControlItem4.Control = Me.BSpinEditSuma
        resources.ApplyResources(Me.LayoutControlItem4, "LayoutControlItem4")
        Me.LayoutControlItem4.Location = New System.Drawing.Point(0, 24)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(132, 24)
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(34, 14)
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        resources.ApplyResources(Me.EmptySpaceItem1, "EmptySpaceItem1")
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(142, 24)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(367, 24)
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.BTextEditPopis
        resources.ApplyResources(Me.LayoutControlItem2, "LayoutControlItem2")
        Me.LayoutControlItem2.Location = New System.Drawing.Point(142, 0)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(367, 24)
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(34, 13)
        '
        'TabbedControlGroup1
        '
        Me.TabbedControlGroup1.Location = New System.Drawing.Point(0, 58)
        Me.TabbedControlGroup1.Name = "TabbedControlGroup1"
        Me.TabbedControlGroup1.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 5, 5)
        Me.TabbedControlGroup1.SelectedTabPage = Me.grpDoklady
        Me.TabbedControlGroup1.SelectedTabPageIndex = 0
        Me.TabbedControlGroup1.Size = New System.Drawing.Size(509, 201)
        Me.TabbedControlGroup1.TabPages.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.grpDoklady, Me.grpDefinicia})
        '
        'grpDoklady
        '
        Me.grpDoklady.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem5})
        Me.grpDoklady.Location = New System.Drawing.Point(0, 0)
        Me.grpDoklady.Name = "grpDoklady"
        Me.grpDoklady.OptionsItemText.TextToControlDistance = 5
        Me.grpDoklady.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 5, 5)
        Me.grpDoklady.Size = New System.Drawing.Size(493, 163)
        resources.ApplyResources(Me.grpDoklady, "grpDoklady")
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.Control = Me.UPanelGridDPH1
        Me.LayoutControlItem5.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem5.Name = "LayoutControlItem5"
        Me.LayoutControlItem5.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.LayoutControlItem5.Size = New System.Drawing.Size(493, 163)
        Me.LayoutControlItem5.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem5.TextVisible = False
        '
        'grpDefinicia
        '
        Me.grpDefinicia.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem3})
        Me.grpDefinicia.Location = New System.Drawing.Point(0, 0)
        Me.grpDefinicia.Name = "grpDefinicia"
        Me.grpDefinicia.OptionsItemText.TextToControlDistance = 5
        Me.grpDefinicia.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.grpDefinicia.Size = New System.Drawing.Size(493, 163)
        resources.ApplyResources(Me.grpDefinicia, "grpDefinicia")
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.UPanelGridDetaily
        resources.ApplyResources(Me.LayoutControlItem3, "LayoutControlItem3")
        Me.LayoutControlItem3.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.LayoutControlItem3.Size = New System.Drawing.Size(493, 163)
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem3.TextVisible = False
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.AllowHotTrack = False
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(0, 48)
        Me.EmptySpaceItem2.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem2.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(509, 10)
        Me.EmptySpaceItem2.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem3
        '
        Me.EmptySpaceItem3.AllowHotTrack = False
        Me.EmptySpaceItem3.Location = New System.Drawing.Point(132, 0)
        Me.EmptySpaceItem3.MaxSize = New System.Drawing.Size(10, 48)
        Me.EmptySpaceItem3.MinSize = New System.Drawing.Size(10, 48)
        Me.EmptySpaceItem3.Name = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Size = New System.Drawing.Size(10, 48)
        Me.EmptySpaceItem3.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem3.TextSize = New System.Drawing.Size(0, 0)
        '
        'EditDphVykazRiadky
        '
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Name = "EditDphVykazRiadky"
        Me.Controls.SetChildIndex(Me.UcStyriEditTlacitka1, 0)
        Me.Controls.SetChildIndex(Me.BLayoutControl1, 0)
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.BSpinEditSuma.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditPopis.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditRiadok.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TabbedControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grpDoklady, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grpDefinicia, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents BLayoutControl1 As ObneDor.Fw.Win.bLayoutControl
    Friend WithEvents LayoutControlGroup1 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents BTextEditPopis As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents BTextEditRiadok As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents LayoutControlItem1 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem2 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents UPanelGridDetaily As ObneDor.Fw.Win.uPanelGrid
    Friend WithEvents BSpinEditSuma As ObneDor.Fw.Win.bCalcEditBold
    Friend WithEvents LayoutControlItem4 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem1 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents UPanelGridDPH1 As uPanelGridDPH
    Friend WithEvents TabbedControlGroup1 As DevExpress.XtraLayout.TabbedControlGroup
    Friend WithEvents grpDoklady As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents LayoutControlItem5 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents grpDefinicia As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents LayoutControlItem3 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem2 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents EmptySpaceItem3 As ObneDor.Fw.Win.bEmptySpaceItem
End Class
End Namespace
