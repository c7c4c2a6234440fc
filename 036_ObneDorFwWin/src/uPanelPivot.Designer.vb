<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class uPanelPivot
    Inherits DevExpress.XtraEditors.XtraUserControl

    'UserControl overrides dispose to clean up the component list.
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(uPanelPivot))
        Dim EditorButtonImageOptions1 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject1 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject2 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject3 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject4 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim XyDiagram1 As DevExpress.XtraCharts.XYDiagram = New DevExpress.XtraCharts.XYDiagram()
        Dim Series1 As DevExpress.XtraCharts.Series = New DevExpress.XtraCharts.Series()
        Dim SideBySideBarSeriesLabel1 As DevExpress.XtraCharts.SideBySideBarSeriesLabel = New DevExpress.XtraCharts.SideBySideBarSeriesLabel()
        Dim Series2 As DevExpress.XtraCharts.Series = New DevExpress.XtraCharts.Series()
        Dim SideBySideBarSeriesLabel2 As DevExpress.XtraCharts.SideBySideBarSeriesLabel = New DevExpress.XtraCharts.SideBySideBarSeriesLabel()
        Dim SideBySideBarSeriesLabel3 As DevExpress.XtraCharts.SideBySideBarSeriesLabel = New DevExpress.XtraCharts.SideBySideBarSeriesLabel()
        Me.BBarManager1 = New ObneDor.Fw.Win.bBarManager()
        Me.Bar1 = New DevExpress.XtraBars.Bar()
        Me.BarButtonRefresh = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonTlac = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonVyberPoli = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemNastavenieStlpcov = New DevExpress.XtraBars.BarButtonItem()
        Me.BarEditItemRozlozenie = New DevExpress.XtraBars.BarEditItem()
        Me.RepositoryLookUpEditRozlozenia = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.Bar3 = New DevExpress.XtraBars.Bar()
        Me.BarStaticText = New DevExpress.XtraBars.BarStaticItem()
        Me.BarStaticSucty = New DevExpress.XtraBars.BarStaticItem()
        Me.barDockControlTop = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlBottom = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlLeft = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlRight = New DevExpress.XtraBars.BarDockControl()
        Me.BarLinkContainerItem1 = New DevExpress.XtraBars.BarLinkContainerItem()
        Me.BarSubItem1 = New DevExpress.XtraBars.BarSubItem()
        Me.RepositoryItemTextEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit()
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.ChartControl1 = New DevExpress.XtraCharts.ChartControl()
        Me.BCheckEditDataByColumns = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCheckEditColumnGT = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCheckEditRowGT = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCheckEditOnlySelection = New ObneDor.Fw.Win.bCheckEdit()
        Me.comboChartType = New ObneDor.Fw.Win.bComboBoxEdit()
        Me.BPivotGrid = New ObneDor.Fw.Win.bPivotGridControl()
        Me.LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.SplitterItem1 = New ObneDor.Fw.Win.bSplitterItem()
        Me.LayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem3 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem4 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem5 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem6 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem7 = New ObneDor.Fw.Win.bLayoutControlItem()
        CType(Me.BBarManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryLookUpEditRozlozenia, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemTextEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.ChartControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(XyDiagram1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Series1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(SideBySideBarSeriesLabel1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Series2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(SideBySideBarSeriesLabel2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(SideBySideBarSeriesLabel3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditDataByColumns.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditColumnGT.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditRowGT.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditOnlySelection.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.comboChartType.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BPivotGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SplitterItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BBarManager1
        '
        Me.BBarManager1.Bars.AddRange(New DevExpress.XtraBars.Bar() {Me.Bar1, Me.Bar3})
        Me.BBarManager1.DockControls.Add(Me.barDockControlTop)
        Me.BBarManager1.DockControls.Add(Me.barDockControlBottom)
        Me.BBarManager1.DockControls.Add(Me.barDockControlLeft)
        Me.BBarManager1.DockControls.Add(Me.barDockControlRight)
        Me.BBarManager1.Form = Me
        Me.BBarManager1.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.BarButtonRefresh, Me.BarButtonTlac, Me.BarButtonVyberPoli, Me.BarEditItemRozlozenie, Me.BarStaticText, Me.BarButtonItemNastavenieStlpcov, Me.BarLinkContainerItem1, Me.BarStaticSucty, Me.BarSubItem1})
        Me.BBarManager1.MaxItemId = 21
        Me.BBarManager1.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryLookUpEditRozlozenia, Me.RepositoryItemTextEdit1})
        Me.BBarManager1.StatusBar = Me.Bar3
        '
        'Bar1
        '
        Me.Bar1.BarName = "Tools"
        Me.Bar1.DockCol = 0
        Me.Bar1.DockRow = 0
        Me.Bar1.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.Bar1.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonRefresh), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonTlac), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonVyberPoli), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemNastavenieStlpcov), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.Width, Me.BarEditItemRozlozenie, "", False, True, True, 144)})
        Me.Bar1.OptionsBar.AllowQuickCustomization = False
        Me.Bar1.OptionsBar.DisableClose = True
        Me.Bar1.OptionsBar.DisableCustomization = True
        Me.Bar1.OptionsBar.DrawDragBorder = False
        Me.Bar1.OptionsBar.UseWholeRow = True
        resources.ApplyResources(Me.Bar1, "Bar1")
        '
        'BarButtonRefresh
        '
        resources.ApplyResources(Me.BarButtonRefresh, "BarButtonRefresh")
        Me.BarButtonRefresh.Id = 0
        Me.BarButtonRefresh.ImageOptions.Image = My.Resources.Resources.MenuBar_Refresh
        Me.BarButtonRefresh.ItemShortcut = New DevExpress.XtraBars.BarShortcut(CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.R), System.Windows.Forms.Keys))
        Me.BarButtonRefresh.Name = "BarButtonRefresh"
        '
        'BarButtonTlac
        '
        resources.ApplyResources(Me.BarButtonTlac, "BarButtonTlac")
        Me.BarButtonTlac.Id = 1
        Me.BarButtonTlac.ImageOptions.Image = My.Resources.Resources.MenuBar_Print
        Me.BarButtonTlac.ItemShortcut = New DevExpress.XtraBars.BarShortcut(CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.P), System.Windows.Forms.Keys))
        Me.BarButtonTlac.Name = "BarButtonTlac"
        '
        'BarButtonVyberPoli
        '
        resources.ApplyResources(Me.BarButtonVyberPoli, "BarButtonVyberPoli")
        Me.BarButtonVyberPoli.Id = 2
        Me.BarButtonVyberPoli.ImageOptions.Image = My.Resources.Resources.dbTableFieldChooser
        Me.BarButtonVyberPoli.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F2)
        Me.BarButtonVyberPoli.Name = "BarButtonVyberPoli"
        '
        'BarButtonItemNastavenieStlpcov
        '
        resources.ApplyResources(Me.BarButtonItemNastavenieStlpcov, "BarButtonItemNastavenieStlpcov")
        Me.BarButtonItemNastavenieStlpcov.Id = 5
        Me.BarButtonItemNastavenieStlpcov.ImageOptions.Image = My.Resources.Resources.View_16x16
        Me.BarButtonItemNastavenieStlpcov.ItemShortcut = New DevExpress.XtraBars.BarShortcut(CType((System.Windows.Forms.Keys.Shift Or System.Windows.Forms.Keys.F2), System.Windows.Forms.Keys))
        Me.BarButtonItemNastavenieStlpcov.Name = "BarButtonItemNastavenieStlpcov"
        '
        'BarEditItemRozlozenie
        '
        Me.BarEditItemRozlozenie.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
        resources.ApplyResources(Me.BarEditItemRozlozenie, "BarEditItemRozlozenie")
        Me.BarEditItemRozlozenie.Edit = Me.RepositoryLookUpEditRozlozenia
        Me.BarEditItemRozlozenie.Id = 3
        Me.BarEditItemRozlozenie.Name = "BarEditItemRozlozenie"
        '
        'RepositoryLookUpEditRozlozenia
        '
        resources.ApplyResources(Me.RepositoryLookUpEditRozlozenia, "RepositoryLookUpEditRozlozenia")
        EditorButtonImageOptions1.Image = CType(resources.GetObject("EditorButtonImageOptions1.Image"), System.Drawing.Image)
        Me.RepositoryLookUpEditRozlozenia.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("RepositoryLookUpEditRozlozenia.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines)), New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("RepositoryLookUpEditRozlozenia.Buttons1"), DevExpress.XtraEditors.Controls.ButtonPredefines), resources.GetString("RepositoryLookUpEditRozlozenia.Buttons2"), CType(resources.GetObject("RepositoryLookUpEditRozlozenia.Buttons3"), Integer), CType(resources.GetObject("RepositoryLookUpEditRozlozenia.Buttons4"), Boolean), CType(resources.GetObject("RepositoryLookUpEditRozlozenia.Buttons5"), Boolean), CType(resources.GetObject("RepositoryLookUpEditRozlozenia.Buttons6"), Boolean), EditorButtonImageOptions1, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.S), SerializableAppearanceObject1, SerializableAppearanceObject2, SerializableAppearanceObject3, SerializableAppearanceObject4, resources.GetString("RepositoryLookUpEditRozlozenia.Buttons7"), resources.GetObject("RepositoryLookUpEditRozlozenia.Buttons8"), CType(resources.GetObject("RepositoryLookUpEditRozlozenia.Buttons9"), DevExpress.Utils.SuperToolTip), CType(resources.GetObject("RepositoryLookUpEditRozlozenia.Buttons10"), DevExpress.Utils.ToolTipAnchor))})
        Me.RepositoryLookUpEditRozlozenia.Name = "RepositoryLookUpEditRozlozenia"
        '
        'Bar3
        '
        Me.Bar3.BarName = "Status bar"
        Me.Bar3.CanDockStyle = DevExpress.XtraBars.BarCanDockStyle.Bottom
        Me.Bar3.DockCol = 0
        Me.Bar3.DockRow = 0
        Me.Bar3.DockStyle = DevExpress.XtraBars.BarDockStyle.Bottom
        Me.Bar3.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BarStaticText), New DevExpress.XtraBars.LinkPersistInfo(Me.BarStaticSucty)})
        Me.Bar3.OptionsBar.AllowQuickCustomization = False
        Me.Bar3.OptionsBar.DrawDragBorder = False
        Me.Bar3.OptionsBar.UseWholeRow = True
        resources.ApplyResources(Me.Bar3, "Bar3")
        '
        'BarStaticText
        '
        Me.BarStaticText.Id = 4
        Me.BarStaticText.Name = "BarStaticText"
        Me.BarStaticText.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        '
        'BarStaticSucty
        '
        Me.BarStaticSucty.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
        resources.ApplyResources(Me.BarStaticSucty, "BarStaticSucty")
        Me.BarStaticSucty.Id = 19
        Me.BarStaticSucty.Name = "BarStaticSucty"
        Me.BarStaticSucty.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'barDockControlTop
        '
        Me.barDockControlTop.CausesValidation = False
        resources.ApplyResources(Me.barDockControlTop, "barDockControlTop")
        Me.barDockControlTop.Manager = Me.BBarManager1
        '
        'barDockControlBottom
        '
        Me.barDockControlBottom.CausesValidation = False
        resources.ApplyResources(Me.barDockControlBottom, "barDockControlBottom")
        Me.barDockControlBottom.Manager = Me.BBarManager1
        '
        'barDockControlLeft
        '
        Me.barDockControlLeft.CausesValidation = False
        resources.ApplyResources(Me.barDockControlLeft, "barDockControlLeft")
        Me.barDockControlLeft.Manager = Me.BBarManager1
        '
        'barDockControlRight
        '
        Me.barDockControlRight.CausesValidation = False
        resources.ApplyResources(Me.barDockControlRight, "barDockControlRight")
        Me.barDockControlRight.Manager = Me.BBarManager1
        '
        'BarLinkContainerItem1
        '
        Me.BarLinkContainerItem1.Id = 18
        Me.BarLinkContainerItem1.Name = "BarLinkContainerItem1"
        '
        'BarSubItem1
        '
        resources.ApplyResources(Me.BarSubItem1, "BarSubItem1")
        Me.BarSubItem1.Id = 20
        Me.BarSubItem1.Name = "BarSubItem1"
        '
        'RepositoryItemTextEdit1
        '
        resources.ApplyResources(Me.RepositoryItemTextEdit1, "RepositoryItemTextEdit1")
        Me.RepositoryItemTextEdit1.Name = "RepositoryItemTextEdit1"
        '
        'BLayoutControl1
        '
        Me.BLayoutControl1.Controls.Add(Me.ChartControl1)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditDataByColumns)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditColumnGT)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditRowGT)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditOnlySelection)
        Me.BLayoutControl1.Controls.Add(Me.comboChartType)
        Me.BLayoutControl1.Controls.Add(Me.BPivotGrid)
        resources.ApplyResources(Me.BLayoutControl1, "BLayoutControl1")
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(705, 89, 250, 350)
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.OptionsView.UseSkinIndents = False
        Me.BLayoutControl1.Root = Me.LayoutControlGroup1
        '
        'ChartControl1
        '
        XyDiagram1.AxisX.Label.TextPattern = "{A:G}"
        XyDiagram1.AxisX.VisibleInPanesSerializable = "-1"
        XyDiagram1.AxisY.Label.TextPattern = "{V:G}"
        XyDiagram1.AxisY.VisibleInPanesSerializable = "-1"
        Me.ChartControl1.Diagram = XyDiagram1
        Me.ChartControl1.Legend.Name = "Default Legend"
        resources.ApplyResources(Me.ChartControl1, "ChartControl1")
        Me.ChartControl1.Name = "ChartControl1"
        SideBySideBarSeriesLabel1.LineVisibility = DevExpress.Utils.DefaultBoolean.[True]
        Series1.Label = SideBySideBarSeriesLabel1
        resources.ApplyResources(Series1, "Series1")
        SideBySideBarSeriesLabel2.LineVisibility = DevExpress.Utils.DefaultBoolean.[True]
        Series2.Label = SideBySideBarSeriesLabel2
        resources.ApplyResources(Series2, "Series2")
        Me.ChartControl1.SeriesSerializable = New DevExpress.XtraCharts.Series() {Series1, Series2}
        SideBySideBarSeriesLabel3.LineVisibility = DevExpress.Utils.DefaultBoolean.[True]
        Me.ChartControl1.SeriesTemplate.Label = SideBySideBarSeriesLabel3
        '
        'BCheckEditDataByColumns
        '
        Me.BCheckEditDataByColumns.EnterIndex = 0
        Me.BCheckEditDataByColumns.EnterMoveNextControl = True
        Me.BCheckEditDataByColumns.EnterStop = False
        Me.BCheckEditDataByColumns.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditDataByColumns, "BCheckEditDataByColumns")
        Me.BCheckEditDataByColumns.Name = "BCheckEditDataByColumns"
        Me.BCheckEditDataByColumns.Properties.Caption = resources.GetString("BCheckEditDataByColumns.Properties.Caption")
        Me.BCheckEditDataByColumns.StyleController = Me.BLayoutControl1
        '
        'BCheckEditColumnGT
        '
        Me.BCheckEditColumnGT.EnterIndex = 0
        Me.BCheckEditColumnGT.EnterMoveNextControl = True
        Me.BCheckEditColumnGT.EnterStop = False
        Me.BCheckEditColumnGT.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditColumnGT, "BCheckEditColumnGT")
        Me.BCheckEditColumnGT.Name = "BCheckEditColumnGT"
        Me.BCheckEditColumnGT.Properties.Caption = resources.GetString("BCheckEditColumnGT.Properties.Caption")
        Me.BCheckEditColumnGT.StyleController = Me.BLayoutControl1
        '
        'BCheckEditRowGT
        '
        Me.BCheckEditRowGT.EnterIndex = 0
        Me.BCheckEditRowGT.EnterMoveNextControl = True
        Me.BCheckEditRowGT.EnterStop = False
        Me.BCheckEditRowGT.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditRowGT, "BCheckEditRowGT")
        Me.BCheckEditRowGT.Name = "BCheckEditRowGT"
        Me.BCheckEditRowGT.Properties.Caption = resources.GetString("BCheckEditRowGT.Properties.Caption")
        Me.BCheckEditRowGT.StyleController = Me.BLayoutControl1
        '
        'BCheckEditOnlySelection
        '
        Me.BCheckEditOnlySelection.EnterIndex = 0
        Me.BCheckEditOnlySelection.EnterMoveNextControl = True
        Me.BCheckEditOnlySelection.EnterStop = False
        Me.BCheckEditOnlySelection.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditOnlySelection, "BCheckEditOnlySelection")
        Me.BCheckEditOnlySelection.Name = "BCheckEditOnlySelection"
        Me.BCheckEditOnlySelection.Properties.Caption = resources.GetString("BCheckEditOnlySelection.Properties.Caption")
        Me.BCheckEditOnlySelection.StyleController = Me.BLayoutControl1
        '
        'comboChartType
        '
        Me.comboChartType.EnterIndex = 0
        Me.comboChartType.EnterStop = False
        Me.comboChartType.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.comboChartType, "comboChartType")
        Me.comboChartType.Name = "comboChartType"
        Me.comboChartType.NoUpAndDown = False
        Me.comboChartType.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("comboChartType.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.comboChartType.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.comboChartType.StyleController = Me.BLayoutControl1
        '
        'BPivotGrid
        '
        Me.BPivotGrid.ActiveFilterString = ""
        Me.BPivotGrid.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.BPivotGrid, "BPivotGrid")
        Me.BPivotGrid.Name = "BPivotGrid"
        Me.BPivotGrid.OptionsCustomization.CustomizationFormStyle = DevExpress.XtraPivotGrid.Customization.CustomizationFormStyle.Excel2007
        '
        'LayoutControlGroup1
        '
        resources.ApplyResources(Me.LayoutControlGroup1, "LayoutControlGroup1")
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1, Me.SplitterItem1, Me.LayoutControlItem2, Me.LayoutControlItem3, Me.LayoutControlItem4, Me.LayoutControlItem5, Me.LayoutControlItem6, Me.LayoutControlItem7})
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(752, 414)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.BPivotGrid
        resources.ApplyResources(Me.LayoutControlItem1, "LayoutControlItem1")
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(752, 213)
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem1.TextVisible = False
        '
        'SplitterItem1
        '
        Me.SplitterItem1.AllowHotTrack = True
        resources.ApplyResources(Me.SplitterItem1, "SplitterItem1")
        Me.SplitterItem1.Inverted = True
        Me.SplitterItem1.IsCollapsible = DevExpress.Utils.DefaultBoolean.[True]
        Me.SplitterItem1.Location = New System.Drawing.Point(0, 213)
        Me.SplitterItem1.Name = "SplitterItem1"
        Me.SplitterItem1.Size = New System.Drawing.Size(752, 5)
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.comboChartType
        resources.ApplyResources(Me.LayoutControlItem2, "LayoutControlItem2")
        Me.LayoutControlItem2.Location = New System.Drawing.Point(0, 218)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(168, 30)
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(47, 13)
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.BCheckEditOnlySelection
        resources.ApplyResources(Me.LayoutControlItem3, "LayoutControlItem3")
        Me.LayoutControlItem3.Location = New System.Drawing.Point(168, 218)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(142, 30)
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem3.TextVisible = False
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.BCheckEditRowGT
        resources.ApplyResources(Me.LayoutControlItem4, "LayoutControlItem4")
        Me.LayoutControlItem4.Location = New System.Drawing.Point(310, 218)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(111, 30)
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem4.TextVisible = False
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.Control = Me.BCheckEditColumnGT
        resources.ApplyResources(Me.LayoutControlItem5, "LayoutControlItem5")
        Me.LayoutControlItem5.Location = New System.Drawing.Point(421, 218)
        Me.LayoutControlItem5.Name = "LayoutControlItem5"
        Me.LayoutControlItem5.Size = New System.Drawing.Size(135, 30)
        Me.LayoutControlItem5.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem5.TextVisible = False
        '
        'LayoutControlItem6
        '
        Me.LayoutControlItem6.Control = Me.BCheckEditDataByColumns
        resources.ApplyResources(Me.LayoutControlItem6, "LayoutControlItem6")
        Me.LayoutControlItem6.Location = New System.Drawing.Point(556, 218)
        Me.LayoutControlItem6.Name = "LayoutControlItem6"
        Me.LayoutControlItem6.Size = New System.Drawing.Size(196, 30)
        Me.LayoutControlItem6.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem6.TextVisible = False
        '
        'LayoutControlItem7
        '
        Me.LayoutControlItem7.Control = Me.ChartControl1
        resources.ApplyResources(Me.LayoutControlItem7, "LayoutControlItem7")
        Me.LayoutControlItem7.Location = New System.Drawing.Point(0, 248)
        Me.LayoutControlItem7.Name = "LayoutControlItem7"
        Me.LayoutControlItem7.Size = New System.Drawing.Size(752, 166)
        Me.LayoutControlItem7.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem7.TextVisible = False
        '
        'uPanelPivot
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Controls.Add(Me.barDockControlLeft)
        Me.Controls.Add(Me.barDockControlRight)
        Me.Controls.Add(Me.barDockControlBottom)
        Me.Controls.Add(Me.barDockControlTop)
        Me.Name = "uPanelPivot"
        CType(Me.BBarManager1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryLookUpEditRozlozenia, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemTextEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(XyDiagram1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(SideBySideBarSeriesLabel1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Series1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(SideBySideBarSeriesLabel2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Series2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(SideBySideBarSeriesLabel3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ChartControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditDataByColumns.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditColumnGT.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditRowGT.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditOnlySelection.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.comboChartType.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BPivotGrid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SplitterItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents Bar3 As DevExpress.XtraBars.Bar
    Friend WithEvents barDockControlTop As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlBottom As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlLeft As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlRight As DevExpress.XtraBars.BarDockControl
    Protected Friend WithEvents BBarManager1 As bBarManager
    Protected Friend WithEvents Bar1 As DevExpress.XtraBars.Bar
    Friend WithEvents RepositoryLookUpEditRozlozenia As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit

    Public WithEvents BarButtonRefresh As DevExpress.XtraBars.BarButtonItem
    Public WithEvents BarButtonTlac As DevExpress.XtraBars.BarButtonItem
    Public WithEvents BarButtonVyberPoli As DevExpress.XtraBars.BarButtonItem
    Public WithEvents BarStaticText As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents BarButtonItemNastavenieStlpcov As DevExpress.XtraBars.BarButtonItem
    Public WithEvents BarEditItemRozlozenie As DevExpress.XtraBars.BarEditItem
    Friend WithEvents RepositoryItemTextEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Friend WithEvents BarLinkContainerItem1 As DevExpress.XtraBars.BarLinkContainerItem
    Friend WithEvents BLayoutControl1 As bLayoutControl
    Public WithEvents BPivotGrid As bPivotGridControl
    Friend WithEvents LayoutControlGroup1 As bLayoutControlGroup
    Friend WithEvents LayoutControlItem1 As bLayoutControlItem
    Friend WithEvents SplitterItem1 As bSplitterItem
    Public WithEvents comboChartType As bComboBoxEdit
    Friend WithEvents LayoutControlItem2 As bLayoutControlItem
    Friend WithEvents BCheckEditOnlySelection As bCheckEdit
    Friend WithEvents LayoutControlItem3 As bLayoutControlItem
    Friend WithEvents BCheckEditRowGT As bCheckEdit
    Friend WithEvents LayoutControlItem4 As bLayoutControlItem
    Friend WithEvents BCheckEditColumnGT As bCheckEdit
    Friend WithEvents LayoutControlItem5 As bLayoutControlItem
    Friend WithEvents BCheckEditDataByColumns As bCheckEdit
    Friend WithEvents LayoutControlItem6 As bLayoutControlItem
    Public WithEvents ChartControl1 As DevExpress.XtraCharts.ChartControl
    Friend WithEvents LayoutControlItem7 As bLayoutControlItem
    Friend WithEvents BarStaticSucty As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents BarSubItem1 As DevExpress.XtraBars.BarSubItem
End Class
