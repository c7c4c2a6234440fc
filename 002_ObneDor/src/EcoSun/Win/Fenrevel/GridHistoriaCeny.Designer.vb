Namespace EcoSun.Win.Fenrevel
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class GridHistoriaCeny
    Inherits ObneDor.Fw.Win.bXtraForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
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
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim XyDiagram1 As DevExpress.XtraCharts.XYDiagram = New DevExpress.XtraCharts.XYDiagram()
        Dim Series1 As DevExpress.XtraCharts.Series = New DevExpress.XtraCharts.Series()
        Dim Series2 As DevExpress.XtraCharts.Series = New DevExpress.XtraCharts.Series()
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.BLabel2 = New ObneDor.Fw.Win.bLabel()
        Me.BChartControl1 = New ObneDor.Fw.Win.bChartControl()
        Me.BLabel1 = New ObneDor.Fw.Win.bLabel()
        Me.UPanelGridHistCeny = New ObneDor.EcoSun.Win.Fenrevel.uPanelGridHistoriaCeny()
        Me.Root = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.SplitterItem1 = New ObneDor.Fw.Win.bSplitterItem()
        Me.LayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem4 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem3 = New ObneDor.Fw.Win.bLayoutControlItem()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.BChartControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(XyDiagram1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Series1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Series2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Root, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SplitterItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BLayoutControl1
        '
        Me.BLayoutControl1.Controls.Add(Me.BLabel2)
        Me.BLayoutControl1.Controls.Add(Me.BChartControl1)
        Me.BLayoutControl1.Controls.Add(Me.BLabel1)
        Me.BLayoutControl1.Controls.Add(Me.UPanelGridHistCeny)
        Me.BLayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BLayoutControl1.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(823, 304, 250, 350)
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.OptionsView.UseSkinIndents = False
        Me.BLayoutControl1.Root = Me.Root
        Me.BLayoutControl1.Size = New System.Drawing.Size(931, 505)
        Me.BLayoutControl1.TabIndex = 0
        Me.BLayoutControl1.Text = "BLayoutControl1"
        '
        'BLabel2
        '
        Me.BLabel2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.BLabel2.Location = New System.Drawing.Point(8, 8)
        Me.BLabel2.Name = "BLabel2"
        Me.BLabel2.Size = New System.Drawing.Size(915, 20)
        Me.BLabel2.TabIndex = 8
        Me.BLabel2.Text = "BLabel2"
        Me.BLabel2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'BChartControl1
        '
        XyDiagram1.AxisX.VisibleInPanesSerializable = "-1"
        XyDiagram1.AxisY.VisibleInPanesSerializable = "-1"
        Me.BChartControl1.Diagram = XyDiagram1
        Me.BChartControl1.Location = New System.Drawing.Point(5, 291)
        Me.BChartControl1.Name = "BChartControl1"
        Series1.Name = "Series 1"
        Series2.Name = "Series 2"
        Me.BChartControl1.SeriesSerializable = New DevExpress.XtraCharts.Series() {Series1, Series2}
        Me.BChartControl1.Size = New System.Drawing.Size(921, 209)
        Me.BChartControl1.TabIndex = 7
        '
        'BLabel1
        '
        Me.BLabel1.Location = New System.Drawing.Point(8, 38)
        Me.BLabel1.Name = "BLabel1"
        Me.BLabel1.Size = New System.Drawing.Size(915, 20)
        Me.BLabel1.TabIndex = 6
        Me.BLabel1.Text = "BLabel1"
        Me.BLabel1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'UPanelGridHistCeny
        '
        Me.UPanelGridHistCeny.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.UPanelGridHistCeny.BarBackgroundColor = System.Drawing.Color.Transparent
        Me.UPanelGridHistCeny.ChangeColumnsDict = Nothing
        Me.UPanelGridHistCeny.DataObjectType = Nothing
        Me.UPanelGridHistCeny.DataSource = Nothing
        Me.UPanelGridHistCeny.DataTypeCollection = Nothing
        Me.UPanelGridHistCeny.DC_Postfix = ""
        Me.UPanelGridHistCeny.filteringUIContext = Nothing
        Me.UPanelGridHistCeny.FormatColumnsDict = Nothing
        Me.UPanelGridHistCeny.GridID = Nothing
        Me.UPanelGridHistCeny.GridStatusBar = 0
        Me.UPanelGridHistCeny.IsLinqDatasource = False
        Me.UPanelGridHistCeny.jePrezeraciMod = False
        Me.UPanelGridHistCeny.LinqIFSource = Nothing
        Me.UPanelGridHistCeny.Location = New System.Drawing.Point(5, 71)
        Me.UPanelGridHistCeny.MaSumary = False
        Me.UPanelGridHistCeny.NahradnyTypPreTlacak = Nothing
        Me.UPanelGridHistCeny.Name = "UPanelGridHistCeny"
        Me.UPanelGridHistCeny.NazovPracovnehoPrvku = Nothing
        Me.UPanelGridHistCeny.NechcemNacitavatPohlady = False
        Me.UPanelGridHistCeny.NechcemSpravuFiltrov = False
        Me.UPanelGridHistCeny.NedavatMesiacDoTextu = False
        Me.UPanelGridHistCeny.NotSaveRestore = False
        Me.UPanelGridHistCeny.oAplikaciaData = Nothing
        Me.UPanelGridHistCeny.oAplikaciaWin = Nothing
        Me.UPanelGridHistCeny.ObdobiePanelu = Nothing
        Me.UPanelGridHistCeny.Oid = ""
        Me.UPanelGridHistCeny.oStlpceHelper = Nothing
        Me.UPanelGridHistCeny.ParentPanel = Nothing
        Me.UPanelGridHistCeny.PivotForm = Nothing
        Me.UPanelGridHistCeny.PomObjectType = Nothing
        Me.UPanelGridHistCeny.PovolDragDropNaPaneli = False
        Me.UPanelGridHistCeny.PriamaTlac = False
        Me.UPanelGridHistCeny.QuickSearchEnabled = False
        Me.UPanelGridHistCeny.RiadkovaEditacia = False
        Me.UPanelGridHistCeny.RokVisible = False
        Me.UPanelGridHistCeny.SchovavatTooBar = False
        Me.UPanelGridHistCeny.SchovavatZalozku = False
        Me.UPanelGridHistCeny.Size = New System.Drawing.Size(921, 200)
        Me.UPanelGridHistCeny.SpravcaRozlozeni = Nothing
        Me.UPanelGridHistCeny.StlpcePostFix = Nothing
        Me.UPanelGridHistCeny.StlpcePostFixPivot = Nothing
        Me.UPanelGridHistCeny.TabIndex = 4
        Me.UPanelGridHistCeny.Uow = Nothing
        Me.UPanelGridHistCeny.UseQuickSearch = True
        Me.UPanelGridHistCeny.ZakazKopia = False
        Me.UPanelGridHistCeny.ZobrazitBarNadpis = True
        '
        'Root
        '
        Me.Root.CustomizationFormText = "Root"
        Me.Root.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.Root.GroupBordersVisible = False
        Me.Root.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1, Me.SplitterItem1, Me.LayoutControlItem2, Me.LayoutControlGroup1})
        Me.Root.Name = "Root"
        Me.Root.OptionsItemText.TextToControlDistance = 5
        Me.Root.Size = New System.Drawing.Size(931, 505)
        Me.Root.TextVisible = False
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.UPanelGridHistCeny
        Me.LayoutControlItem1.CustomizationFormText = "LayoutControlItem1"
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 66)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(931, 210)
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem1.TextVisible = False
        '
        'SplitterItem1
        '
        Me.SplitterItem1.AllowHotTrack = True
        Me.SplitterItem1.CustomizationFormText = "SplitterItem1"
        Me.SplitterItem1.Location = New System.Drawing.Point(0, 276)
        Me.SplitterItem1.Name = "SplitterItem1"
        Me.SplitterItem1.Size = New System.Drawing.Size(931, 10)
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.BChartControl1
        Me.LayoutControlItem2.CustomizationFormText = "LayoutControlItem2"
        Me.LayoutControlItem2.Location = New System.Drawing.Point(0, 286)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(931, 219)
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem2.TextVisible = False
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.CustomizationFormText = "LayoutControlGroup1"
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem4, Me.LayoutControlItem3})
        Me.LayoutControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup1.Name = "LayoutControlGroup1"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(931, 66)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.BLabel2
        Me.LayoutControlItem4.CustomizationFormText = "LayoutControlItem4"
        Me.LayoutControlItem4.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem4.MaxSize = New System.Drawing.Size(0, 30)
        Me.LayoutControlItem4.MinSize = New System.Drawing.Size(30, 30)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(925, 30)
        Me.LayoutControlItem4.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem4.TextVisible = False
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.BLabel1
        Me.LayoutControlItem3.CustomizationFormText = "LayoutControlItem3"
        Me.LayoutControlItem3.Location = New System.Drawing.Point(0, 30)
        Me.LayoutControlItem3.MaxSize = New System.Drawing.Size(0, 30)
        Me.LayoutControlItem3.MinSize = New System.Drawing.Size(30, 30)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(925, 30)
        Me.LayoutControlItem3.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem3.TextVisible = False
        '
        'GridHistoriaCeny
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.ClientSize = New System.Drawing.Size(931, 505)
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Name = "GridHistoriaCeny"
        Me.Text = "História predajných cien"
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(XyDiagram1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Series1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Series2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BChartControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Root, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SplitterItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents BLayoutControl1 As ObneDor.Fw.Win.bLayoutControl
    Friend WithEvents Root As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents UPanelGridHistCeny As ObneDor.EcoSun.Win.Fenrevel.uPanelGridHistoriaCeny
    Friend WithEvents LayoutControlItem1 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLabel1 As ObneDor.Fw.Win.bLabel
    Friend WithEvents LayoutControlItem3 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents SplitterItem1 As ObneDor.Fw.Win.bSplitterItem
    Friend WithEvents BChartControl1 As ObneDor.Fw.Win.bChartControl
    Friend WithEvents LayoutControlItem2 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLabel2 As ObneDor.Fw.Win.bLabel
    Friend WithEvents LayoutControlItem4 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlGroup1 As ObneDor.Fw.Win.bLayoutControlGroup
End Class
End Namespace
