Namespace EcoSun.Win.Pu
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class EditSuhrnnyVykazRiadky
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EditSuhrnnyVykazRiadky))
        Dim SerializableAppearanceObject1 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.BImageComboBoxEditKod = New ObneDor.Fw.Win.bImageComboBoxEdit()
        Me.UPanelGridDPH1 = New ObneDor.EcoSun.Win.uPanelGridDPH()
        Me.BSpinEditSuma = New ObneDor.Fw.Win.bCalcEditBold()
        Me.BTextEditIdCislo = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextKodStatu = New ObneDor.Fw.Win.bTextEdit()
        Me.LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem4 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem1 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.TabbedControlGroup1 = New DevExpress.XtraLayout.TabbedControlGroup()
        Me.LayoutControlGroup3 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem5 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem3 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem2 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.EmptySpaceItem3 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.EmptySpaceItem4 = New ObneDor.Fw.Win.bEmptySpaceItem()
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.BImageComboBoxEditKod.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BSpinEditSuma.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditIdCislo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextKodStatu.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TabbedControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.BLayoutControl1.Controls.Add(Me.BImageComboBoxEditKod)
        Me.BLayoutControl1.Controls.Add(Me.UPanelGridDPH1)
        Me.BLayoutControl1.Controls.Add(Me.BSpinEditSuma)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditIdCislo)
        Me.BLayoutControl1.Controls.Add(Me.BTextKodStatu)
        resources.ApplyResources(Me.BLayoutControl1, "BLayoutControl1")
        Me.BLayoutControl1.LayoutVersion = "2"
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(640, 74, 250, 350)
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.Root = Me.LayoutControlGroup1
        '
        'BImageComboBoxEditKod
        '
        Me.BImageComboBoxEditKod.EnterIndex = 0
        Me.BImageComboBoxEditKod.EnterStop = False
        Me.BImageComboBoxEditKod.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BImageComboBoxEditKod, "BImageComboBoxEditKod")
        Me.BImageComboBoxEditKod.MenuManager = Me.BarManagerEdit
        Me.BImageComboBoxEditKod.Name = "BImageComboBoxEditKod"
        Me.BImageComboBoxEditKod.NoUpAndDown = True
        Me.BImageComboBoxEditKod.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BImageComboBoxEditKod.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BImageComboBoxEditKod.Properties.ReadOnly = True
        Me.BImageComboBoxEditKod.StyleController = Me.BLayoutControl1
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
        Me.UPanelGridDPH1.GridStatusBar = Nothing
        Me.UPanelGridDPH1.IsLinqDatasource = False
        Me.UPanelGridDPH1.jePrezeraciMod = False
        Me.UPanelGridDPH1.LinqIFSource = Nothing
        resources.ApplyResources(Me.UPanelGridDPH1, "UPanelGridDPH1")
        Me.UPanelGridDPH1.MaSumary = False
        Me.UPanelGridDPH1.Name = "UPanelGridDPH1"
        Me.UPanelGridDPH1.NazovPracovnehoPrvku = Nothing
        Me.UPanelGridDPH1.NechcemNacitavatPohlady = False
        Me.UPanelGridDPH1.NechcemSpravuFiltrov = False
        Me.UPanelGridDPH1.NotSaveRestore = False
        Me.UPanelGridDPH1.oAplikaciaData = Nothing
        Me.UPanelGridDPH1.oAplikaciaWin = Nothing
        Me.UPanelGridDPH1.ObdobiePanelu = Nothing
        Me.UPanelGridDPH1.ParentPanel = Nothing
        Me.UPanelGridDPH1.PivotForm = Nothing
        Me.UPanelGridDPH1.PovolDragDropNaPaneli = False
        Me.UPanelGridDPH1.PriamaTlac = False
        Me.UPanelGridDPH1.QuickSearchEnabled = False
        Me.UPanelGridDPH1.RiadkovaEditacia = False
        Me.UPanelGridDPH1.RokVisible = False
        Me.UPanelGridDPH1.SchovavatTooBar = False
        Me.UPanelGridDPH1.SchovavatZalozku = False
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
        Me.BSpinEditSuma.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BSpinEditSuma.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines), resources.GetString("BSpinEditSuma.Properties.Buttons1"), CType(resources.GetObject("BSpinEditSuma.Properties.Buttons2"), Integer), CType(resources.GetObject("BSpinEditSuma.Properties.Buttons3"), Boolean), CType(resources.GetObject("BSpinEditSuma.Properties.Buttons4"), Boolean), CType(resources.GetObject("BSpinEditSuma.Properties.Buttons5"), Boolean), CType(resources.GetObject("BSpinEditSuma.Properties.Buttons6"), DevExpress.XtraEditors.ImageLocation), CType(resources.GetObject("BSpinEditSuma.Properties.Buttons7"), System.Drawing.Image), New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject1, resources.GetString("BSpinEditSuma.Properties.Buttons8"), resources.GetObject("BSpinEditSuma.Properties.Buttons9"), CType(resources.GetObject("BSpinEditSuma.Properties.Buttons10"), DevExpress.Utils.SuperToolTip), CType(resources.GetObject("BSpinEditSuma.Properties.Buttons11"), Boolean))})
        Me.BSpinEditSuma.Properties.Mask.EditMask = resources.GetString("BSpinEditSuma.Properties.Mask.EditMask")
        Me.BSpinEditSuma.Properties.Mask.UseMaskAsDisplayFormat = CType(resources.GetObject("BSpinEditSuma.Properties.Mask.UseMaskAsDisplayFormat"), Boolean)
        Me.BSpinEditSuma.Properties.ReadOnly = True
        Me.BSpinEditSuma.StyleController = Me.BLayoutControl1
        Me.BSpinEditSuma.TabStop = False
        Me.BSpinEditSuma.ZobrazovatNulyZaDesCiarkou = False
        '
        'BTextEditIdCislo
        '
        Me.BTextEditIdCislo.EnterIndex = 0
        Me.BTextEditIdCislo.EnterMoveNextControl = True
        Me.BTextEditIdCislo.EnterStop = False
        Me.BTextEditIdCislo.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditIdCislo, "BTextEditIdCislo")
        Me.BTextEditIdCislo.MenuManager = Me.BarManagerEdit
        Me.BTextEditIdCislo.Name = "BTextEditIdCislo"
        Me.BTextEditIdCislo.NoUpAndDown = True
        Me.BTextEditIdCislo.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BTextEditIdCislo.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BTextEditIdCislo.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditIdCislo.Properties.ReadOnly = True
        Me.BTextEditIdCislo.ReadOnlyKeepNormalColors = True
        Me.BTextEditIdCislo.StyleController = Me.BLayoutControl1
        '
        'BTextKodStatu
        '
        Me.BTextKodStatu.EnterIndex = 0
        Me.BTextKodStatu.EnterMoveNextControl = True
        Me.BTextKodStatu.EnterStop = False
        Me.BTextKodStatu.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextKodStatu, "BTextKodStatu")
        Me.BTextKodStatu.MenuManager = Me.BarManagerEdit
        Me.BTextKodStatu.Name = "BTextKodStatu"
        Me.BTextKodStatu.NoUpAndDown = True
        Me.BTextKodStatu.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BTextKodStatu.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BTextKodStatu.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextKodStatu.Properties.ReadOnly = True
        Me.BTextKodStatu.ReadOnlyKeepNormalColors = True
        Me.BTextKodStatu.StyleController = Me.BLayoutControl1
        '
        'LayoutControlGroup1
        '
        resources.ApplyResources(Me.LayoutControlGroup1, "LayoutControlGroup1")
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1, Me.LayoutControlItem4, Me.EmptySpaceItem1, Me.LayoutControlItem2, Me.TabbedControlGroup1, Me.LayoutControlItem3, Me.EmptySpaceItem2, Me.EmptySpaceItem3, Me.EmptySpaceItem4})
        Me.LayoutControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(611, 368)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.BTextKodStatu
        resources.ApplyResources(Me.LayoutControlItem1, "LayoutControlItem1")
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(173, 24)
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(54, 13)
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
        Me.LayoutControlItem4.Size = New System.Drawing.Size(173, 24)
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(54, 14)
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        resources.ApplyResources(Me.EmptySpaceItem1, "EmptySpaceItem1")
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(183, 24)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(408, 24)
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.BTextEditIdCislo
        resources.ApplyResources(Me.LayoutControlItem2, "LayoutControlItem2")
        Me.LayoutControlItem2.Location = New System.Drawing.Point(183, 0)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(156, 24)
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(54, 13)
        '
        'TabbedControlGroup1
        '
        Me.TabbedControlGroup1.Location = New System.Drawing.Point(0, 58)
        Me.TabbedControlGroup1.Name = "TabbedControlGroup1"
        Me.TabbedControlGroup1.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 5, 5)
        Me.TabbedControlGroup1.SelectedTabPage = Me.LayoutControlGroup3
        Me.TabbedControlGroup1.SelectedTabPageIndex = 0
        Me.TabbedControlGroup1.Size = New System.Drawing.Size(591, 290)
        Me.TabbedControlGroup1.TabPages.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlGroup3})
        '
        'LayoutControlGroup3
        '
        Me.LayoutControlGroup3.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem5})
        Me.LayoutControlGroup3.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup3.Name = "LayoutControlGroup3"
        Me.LayoutControlGroup3.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup3.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 5, 5)
        Me.LayoutControlGroup3.Size = New System.Drawing.Size(575, 252)
        resources.ApplyResources(Me.LayoutControlGroup3, "LayoutControlGroup3")
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.Control = Me.UPanelGridDPH1
        Me.LayoutControlItem5.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem5.Name = "LayoutControlItem5"
        Me.LayoutControlItem5.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.LayoutControlItem5.Size = New System.Drawing.Size(575, 252)
        Me.LayoutControlItem5.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem5.TextVisible = False
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.BImageComboBoxEditKod
        Me.LayoutControlItem3.Location = New System.Drawing.Point(349, 0)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(242, 24)
        resources.ApplyResources(Me.LayoutControlItem3, "LayoutControlItem3")
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(54, 13)
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.AllowHotTrack = False
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(0, 48)
        Me.EmptySpaceItem2.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem2.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(591, 10)
        Me.EmptySpaceItem2.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem3
        '
        Me.EmptySpaceItem3.AllowHotTrack = False
        Me.EmptySpaceItem3.Location = New System.Drawing.Point(173, 0)
        Me.EmptySpaceItem3.MaxSize = New System.Drawing.Size(10, 0)
        Me.EmptySpaceItem3.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem3.Name = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Size = New System.Drawing.Size(10, 48)
        Me.EmptySpaceItem3.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem3.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem4
        '
        Me.EmptySpaceItem4.AllowHotTrack = False
        Me.EmptySpaceItem4.Location = New System.Drawing.Point(339, 0)
        Me.EmptySpaceItem4.MaxSize = New System.Drawing.Size(10, 0)
        Me.EmptySpaceItem4.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem4.Name = "EmptySpaceItem4"
        Me.EmptySpaceItem4.Size = New System.Drawing.Size(10, 24)
        Me.EmptySpaceItem4.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem4.TextSize = New System.Drawing.Size(0, 0)
        '
        'EditSuhrnnyVykazRiadky
        '
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Name = "EditSuhrnnyVykazRiadky"
        Me.Controls.SetChildIndex(Me.UcStyriEditTlacitka1, 0)
        Me.Controls.SetChildIndex(Me.BLayoutControl1, 0)
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.BImageComboBoxEditKod.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BSpinEditSuma.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditIdCislo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextKodStatu.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TabbedControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents BLayoutControl1 As ObneDor.Fw.Win.bLayoutControl
    Friend WithEvents LayoutControlGroup1 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents BTextEditIdCislo As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents BTextKodStatu As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents LayoutControlItem1 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem2 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BSpinEditSuma As ObneDor.Fw.Win.bCalcEditBold
    Friend WithEvents LayoutControlItem4 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem1 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents UPanelGridDPH1 As ObneDor.EcoSun.Win.uPanelGridDPH
    Friend WithEvents TabbedControlGroup1 As DevExpress.XtraLayout.TabbedControlGroup
    Friend WithEvents LayoutControlGroup3 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents LayoutControlItem5 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BImageComboBoxEditKod As ObneDor.Fw.Win.bImageComboBoxEdit
    Friend WithEvents LayoutControlItem3 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem2 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents EmptySpaceItem3 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents EmptySpaceItem4 As ObneDor.Fw.Win.bEmptySpaceItem
End Class
End Namespace
