<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class GridZoznamStlpcov
    Inherits bXtraForm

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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(GridZoznamStlpcov))
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.UPanelGridStlpce = New ObneDor.Fw.Win.uPanelGridStlpce()
        Me.uPanelGridZoznamStlpcov = New ObneDor.Fw.Win.uPanelGrid()
        Me.LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.TabbedControlGroup1 = New DevExpress.XtraLayout.TabbedControlGroup()
        Me.LayoutControlGroup2 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.SplitterItem2 = New DevExpress.XtraLayout.SplitterItem()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TabbedControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SplitterItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BLayoutControl1
        '
        Me.BLayoutControl1.Controls.Add(Me.UPanelGridStlpce)
        Me.BLayoutControl1.Controls.Add(Me.uPanelGridZoznamStlpcov)
        resources.ApplyResources(Me.BLayoutControl1, "BLayoutControl1")
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Nullable(Of System.Drawing.Rectangle)(New System.Drawing.Rectangle(450, 324, 250, 350))
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.OptionsView.UseSkinIndents = False
        Me.BLayoutControl1.Root = Me.LayoutControlGroup1
        '
        'UPanelGridStlpce
        '
        Me.UPanelGridStlpce.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.UPanelGridStlpce.BarBackgroundColor = System.Drawing.Color.Transparent
        Me.UPanelGridStlpce.ChangeColumnsDict = Nothing
        Me.UPanelGridStlpce.DataObjectType = Nothing
        Me.UPanelGridStlpce.DataSource = Nothing
        Me.UPanelGridStlpce.DataTypeCollection = Nothing
        Me.UPanelGridStlpce.DC_Postfix = ""
        Me.UPanelGridStlpce.filteringUIContext = Nothing
        Me.UPanelGridStlpce.FormatColumnsDict = Nothing
        Me.UPanelGridStlpce.GridID = Nothing
        Me.UPanelGridStlpce.GridStatusBar = 0
        Me.UPanelGridStlpce.IsLinqDatasource = False
        Me.UPanelGridStlpce.jePrezeraciMod = False
        Me.UPanelGridStlpce.LinqIFSource = Nothing
        resources.ApplyResources(Me.UPanelGridStlpce, "UPanelGridStlpce")
        Me.UPanelGridStlpce.MaSumary = False
        Me.UPanelGridStlpce.NahradnyTypPreTlacak = Nothing
        Me.UPanelGridStlpce.Name = "UPanelGridStlpce"
        Me.UPanelGridStlpce.NazovPracovnehoPrvku = Nothing
        Me.UPanelGridStlpce.NechcemNacitavatPohlady = False
        Me.UPanelGridStlpce.NechcemSpravuFiltrov = False
        Me.UPanelGridStlpce.NotSaveRestore = False
        Me.UPanelGridStlpce.oAplikaciaData = Nothing
        Me.UPanelGridStlpce.oAplikaciaWin = Nothing
        Me.UPanelGridStlpce.ObdobiePanelu = Nothing
        Me.UPanelGridStlpce.Oid = ""
        Me.UPanelGridStlpce.ParentPanel = Nothing
        Me.UPanelGridStlpce.PivotForm = Nothing
        Me.UPanelGridStlpce.PomoStlpceHelper = Nothing
        Me.UPanelGridStlpce.PovolDragDropNaPaneli = False
        Me.UPanelGridStlpce.PriamaTlac = False
        Me.UPanelGridStlpce.QuickSearchEnabled = False
        Me.UPanelGridStlpce.RiadkovaEditacia = False
        Me.UPanelGridStlpce.RokVisible = False
        Me.UPanelGridStlpce.SchovavatTooBar = False
        Me.UPanelGridStlpce.SchovavatZalozku = False
        Me.UPanelGridStlpce.SpravcaRozlozeni = Nothing
        Me.UPanelGridStlpce.StlpcePostFix = Nothing
        Me.UPanelGridStlpce.StlpcePostFixPivot = Nothing
        Me.UPanelGridStlpce.Uow = Nothing
        Me.UPanelGridStlpce.UseQuickSearch = True
        Me.UPanelGridStlpce.ZakazKopia = False
        Me.UPanelGridStlpce.ZobrazitBarNadpis = True
        '
        'uPanelGridZoznamStlpcov
        '
        Me.uPanelGridZoznamStlpcov.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.uPanelGridZoznamStlpcov.BarBackgroundColor = System.Drawing.Color.Transparent
        Me.uPanelGridZoznamStlpcov.ChangeColumnsDict = Nothing
        Me.uPanelGridZoznamStlpcov.DataObjectType = Nothing
        Me.uPanelGridZoznamStlpcov.DataSource = Nothing
        Me.uPanelGridZoznamStlpcov.DataTypeCollection = Nothing
        Me.uPanelGridZoznamStlpcov.DC_Postfix = ""
        Me.uPanelGridZoznamStlpcov.filteringUIContext = Nothing
        Me.uPanelGridZoznamStlpcov.FormatColumnsDict = Nothing
        Me.uPanelGridZoznamStlpcov.GridID = Nothing
        Me.uPanelGridZoznamStlpcov.GridStatusBar = 0
        Me.uPanelGridZoznamStlpcov.IsLinqDatasource = False
        Me.uPanelGridZoznamStlpcov.jePrezeraciMod = False
        Me.uPanelGridZoznamStlpcov.LinqIFSource = Nothing
        resources.ApplyResources(Me.uPanelGridZoznamStlpcov, "uPanelGridZoznamStlpcov")
        Me.uPanelGridZoznamStlpcov.MaSumary = False
        Me.uPanelGridZoznamStlpcov.NahradnyTypPreTlacak = Nothing
        Me.uPanelGridZoznamStlpcov.Name = "uPanelGridZoznamStlpcov"
        Me.uPanelGridZoznamStlpcov.NazovPracovnehoPrvku = Nothing
        Me.uPanelGridZoznamStlpcov.NechcemNacitavatPohlady = False
        Me.uPanelGridZoznamStlpcov.NechcemSpravuFiltrov = False
        Me.uPanelGridZoznamStlpcov.NotSaveRestore = False
        Me.uPanelGridZoznamStlpcov.oAplikaciaData = Nothing
        Me.uPanelGridZoznamStlpcov.oAplikaciaWin = Nothing
        Me.uPanelGridZoznamStlpcov.ObdobiePanelu = Nothing
        Me.uPanelGridZoznamStlpcov.Oid = ""
        Me.uPanelGridZoznamStlpcov.ParentPanel = Nothing
        Me.uPanelGridZoznamStlpcov.PivotForm = Nothing
        Me.uPanelGridZoznamStlpcov.PovolDragDropNaPaneli = False
        Me.uPanelGridZoznamStlpcov.PriamaTlac = False
        Me.uPanelGridZoznamStlpcov.QuickSearchEnabled = False
        Me.uPanelGridZoznamStlpcov.RiadkovaEditacia = False
        Me.uPanelGridZoznamStlpcov.RokVisible = False
        Me.uPanelGridZoznamStlpcov.SchovavatTooBar = False
        Me.uPanelGridZoznamStlpcov.SchovavatZalozku = False
        Me.uPanelGridZoznamStlpcov.SpravcaRozlozeni = Nothing
        Me.uPanelGridZoznamStlpcov.StlpcePostFix = Nothing
        Me.uPanelGridZoznamStlpcov.StlpcePostFixPivot = Nothing
        Me.uPanelGridZoznamStlpcov.Uow = Nothing
        Me.uPanelGridZoznamStlpcov.UseQuickSearch = True
        Me.uPanelGridZoznamStlpcov.ZakazKopia = False
        Me.uPanelGridZoznamStlpcov.ZobrazitBarNadpis = True
        '
        'LayoutControlGroup1
        '
        resources.ApplyResources(Me.LayoutControlGroup1, "LayoutControlGroup1")
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[False]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1, Me.TabbedControlGroup1, Me.SplitterItem2})
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(755, 602)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.uPanelGridZoznamStlpcov
        resources.ApplyResources(Me.LayoutControlItem1, "LayoutControlItem1")
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(755, 193)
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem1.TextVisible = False
        '
        'TabbedControlGroup1
        '
        resources.ApplyResources(Me.TabbedControlGroup1, "TabbedControlGroup1")
        Me.TabbedControlGroup1.Location = New System.Drawing.Point(0, 198)
        Me.TabbedControlGroup1.Name = "TabbedControlGroup1"
        Me.TabbedControlGroup1.SelectedTabPage = Me.LayoutControlGroup2
        Me.TabbedControlGroup1.SelectedTabPageIndex = 0
        Me.TabbedControlGroup1.Size = New System.Drawing.Size(755, 404)
        Me.TabbedControlGroup1.TabPages.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlGroup2})
        '
        'LayoutControlGroup2
        '
        resources.ApplyResources(Me.LayoutControlGroup2, "LayoutControlGroup2")
        Me.LayoutControlGroup2.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem2})
        Me.LayoutControlGroup2.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup2.Name = "LayoutControlGroup2"
        Me.LayoutControlGroup2.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup2.Size = New System.Drawing.Size(747, 374)
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.UPanelGridStlpce
        resources.ApplyResources(Me.LayoutControlItem2, "LayoutControlItem2")
        Me.LayoutControlItem2.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(747, 374)
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem2.TextVisible = False
        '
        'SplitterItem2
        '
        Me.SplitterItem2.AllowHotTrack = True
        Me.SplitterItem2.Location = New System.Drawing.Point(0, 193)
        Me.SplitterItem2.Name = "SplitterItem2"
        Me.SplitterItem2.Size = New System.Drawing.Size(755, 5)
        '
        'GridZoznamStlpcov
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Name = "GridZoznamStlpcov"
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TabbedControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SplitterItem2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
#Region "Variables Deklaration"
    Friend WithEvents LayoutControlGroup1 As bLayoutControlGroup
    Friend WithEvents LayoutControlItem1 As bLayoutControlItem
    Friend WithEvents BLayoutControl1 As bLayoutControl
    Friend WithEvents uPanelGridZoznamStlpcov As uPanelGrid
    Friend WithEvents TabbedControlGroup1 As DevExpress.XtraLayout.TabbedControlGroup
    Friend WithEvents LayoutControlGroup2 As bLayoutControlGroup
    Friend WithEvents UPanelGridStlpce As uPanelGridStlpce
    Friend WithEvents LayoutControlItem2 As bLayoutControlItem
    Friend WithEvents SplitterItem2 As DevExpress.XtraLayout.SplitterItem
#End Region


End Class
