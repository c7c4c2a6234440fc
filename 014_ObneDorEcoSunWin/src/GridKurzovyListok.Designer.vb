<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class GridKurzovyListok
    Inherits ObneDor.EcoSun.Win.bXtraFormEcoSun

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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(GridKurzovyListok))
        Dim XyDiagram1 As DevExpress.XtraCharts.XYDiagram = New DevExpress.XtraCharts.XYDiagram()
        Dim Series1 As DevExpress.XtraCharts.Series = New DevExpress.XtraCharts.Series()
        Dim StackedLineSeriesView1 As DevExpress.XtraCharts.StackedLineSeriesView = New DevExpress.XtraCharts.StackedLineSeriesView()
        Dim Series2 As DevExpress.XtraCharts.Series = New DevExpress.XtraCharts.Series()
        Dim StackedLineSeriesView2 As DevExpress.XtraCharts.StackedLineSeriesView = New DevExpress.XtraCharts.StackedLineSeriesView()
        Dim StackedLineSeriesView3 As DevExpress.XtraCharts.StackedLineSeriesView = New DevExpress.XtraCharts.StackedLineSeriesView()
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.BLabel1 = New ObneDor.Fw.Win.bLabel()
        Me.BChartControl1 = New ObneDor.Fw.Win.bChartControl()
        Me.UPanelGridKurListok = New ObneDor.EcoSun.Win.uPanelGridKurzovyList()
        Me.LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.SplitterItem1 = New ObneDor.Fw.Win.bSplitterItem()
        Me.LayoutControlItem3 = New ObneDor.Fw.Win.bLayoutControlItem()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.BChartControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(XyDiagram1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Series1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(StackedLineSeriesView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Series2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(StackedLineSeriesView2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(StackedLineSeriesView3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SplitterItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BLayoutControl1
        '
        Me.BLayoutControl1.Controls.Add(Me.BLabel1)
        Me.BLayoutControl1.Controls.Add(Me.BChartControl1)
        Me.BLayoutControl1.Controls.Add(Me.UPanelGridKurListok)
        resources.ApplyResources(Me.BLayoutControl1, "BLayoutControl1")
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Nullable(Of System.Drawing.Rectangle)(New System.Drawing.Rectangle(692, 250, 250, 350))
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.OptionsView.UseSkinIndents = False
        Me.BLayoutControl1.Root = Me.LayoutControlGroup1
        '
        'BLabel1
        '
        resources.ApplyResources(Me.BLabel1, "BLabel1")
        Me.BLabel1.Name = "BLabel1"
        '
        'BChartControl1
        '
        Me.BChartControl1.DataBindings = Nothing
        XyDiagram1.AxisX.VisibleInPanesSerializable = "-1"
        XyDiagram1.AxisY.VisibleInPanesSerializable = "-1"
        Me.BChartControl1.Diagram = XyDiagram1
        '
        '
        '
        Me.BChartControl1.Legend.Name = "Default Legend"
        resources.ApplyResources(Me.BChartControl1, "BChartControl1")
        Me.BChartControl1.Name = "BChartControl1"
        resources.ApplyResources(Series1, "Series1")
        Series1.View = StackedLineSeriesView1
        resources.ApplyResources(Series2, "Series2")
        Series2.View = StackedLineSeriesView2
        Me.BChartControl1.SeriesSerializable = New DevExpress.XtraCharts.Series() {Series1, Series2}
        Me.BChartControl1.SeriesTemplate.View = StackedLineSeriesView3
        '
        'UPanelGridKurListok
        '
        Me.UPanelGridKurListok.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.UPanelGridKurListok.ChangeColumnsDict = Nothing
        Me.UPanelGridKurListok.DataObjectType = Nothing
        Me.UPanelGridKurListok.DataSource = Nothing
        Me.UPanelGridKurListok.DataTypeCollection = Nothing
        Me.UPanelGridKurListok.DC_Postfix = ""
        Me.UPanelGridKurListok.filteringUIContext = Nothing
        Me.UPanelGridKurListok.FormatColumnsDict = Nothing
        Me.UPanelGridKurListok.GridID = Nothing
        Me.UPanelGridKurListok.GridStatusBar = 0
        Me.UPanelGridKurListok.IsLinqDatasource = False
        Me.UPanelGridKurListok.jePrezeraciMod = False
        Me.UPanelGridKurListok.LinqIFSource = Nothing
        resources.ApplyResources(Me.UPanelGridKurListok, "UPanelGridKurListok")
        Me.UPanelGridKurListok.MaSumary = False
        Me.UPanelGridKurListok.Name = "UPanelGridKurListok"
        Me.UPanelGridKurListok.NazovPracovnehoPrvku = Nothing
        Me.UPanelGridKurListok.NechcemNacitavatPohlady = False
        Me.UPanelGridKurListok.NechcemSpravuFiltrov = False
        Me.UPanelGridKurListok.NotSaveRestore = False
        Me.UPanelGridKurListok.oAplikaciaData = Nothing
        Me.UPanelGridKurListok.oAplikaciaWin = Nothing
        Me.UPanelGridKurListok.ObdobiePanelu = Nothing
        Me.UPanelGridKurListok.ParentPanel = Nothing
        Me.UPanelGridKurListok.PivotForm = Nothing
        Me.UPanelGridKurListok.PovolDragDropNaPaneli = False
        Me.UPanelGridKurListok.PriamaTlac = False
        Me.UPanelGridKurListok.QuickSearchEnabled = False
        Me.UPanelGridKurListok.RiadkovaEditacia = False
        Me.UPanelGridKurListok.RokVisible = False
        Me.UPanelGridKurListok.SchovavatTooBar = False
        Me.UPanelGridKurListok.SchovavatZalozku = True
        Me.UPanelGridKurListok.Uow = Nothing
        Me.UPanelGridKurListok.UseQuickSearch = True
        Me.UPanelGridKurListok.ZakazKopia = False
        '
        'LayoutControlGroup1
        '
        resources.ApplyResources(Me.LayoutControlGroup1, "LayoutControlGroup1")
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1, Me.LayoutControlItem2, Me.SplitterItem1, Me.LayoutControlItem3})
        Me.LayoutControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(461, 451)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.UPanelGridKurListok
        resources.ApplyResources(Me.LayoutControlItem1, "LayoutControlItem1")
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(461, 265)
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem1.TextVisible = False
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.BChartControl1
        resources.ApplyResources(Me.LayoutControlItem2, "LayoutControlItem2")
        Me.LayoutControlItem2.Location = New System.Drawing.Point(0, 300)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(461, 151)
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem2.TextVisible = False
        '
        'SplitterItem1
        '
        Me.SplitterItem1.AllowHotTrack = True
        resources.ApplyResources(Me.SplitterItem1, "SplitterItem1")
        Me.SplitterItem1.Inverted = False
        Me.SplitterItem1.Location = New System.Drawing.Point(0, 265)
        Me.SplitterItem1.Name = "SplitterItem1"
        Me.SplitterItem1.Size = New System.Drawing.Size(461, 5)
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.BLabel1
        resources.ApplyResources(Me.LayoutControlItem3, "LayoutControlItem3")
        Me.LayoutControlItem3.Location = New System.Drawing.Point(0, 270)
        Me.LayoutControlItem3.MaxSize = New System.Drawing.Size(0, 30)
        Me.LayoutControlItem3.MinSize = New System.Drawing.Size(30, 30)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(461, 30)
        Me.LayoutControlItem3.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem3.TextVisible = False
        '
        'GridKurzovyListok
        '
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Name = "GridKurzovyListok"
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(XyDiagram1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(StackedLineSeriesView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Series1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(StackedLineSeriesView2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Series2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(StackedLineSeriesView3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BChartControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SplitterItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents BLayoutControl1 As ObneDor.Fw.Win.bLayoutControl
    Friend WithEvents LayoutControlGroup1 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents UPanelGridKurListok As ObneDor.EcoSun.Win.uPanelGridKurzovyList
    Friend WithEvents LayoutControlItem1 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BChartControl1 As ObneDor.Fw.Win.bChartControl
    Friend WithEvents LayoutControlItem2 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents SplitterItem1 As ObneDor.Fw.Win.bSplitterItem
    Friend WithEvents BLabel1 As ObneDor.Fw.Win.bLabel
    Friend WithEvents LayoutControlItem3 As ObneDor.Fw.Win.bLayoutControlItem

End Class
