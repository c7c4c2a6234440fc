<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class GridMaily
    Inherits ObneDor.Fw.Win.bXtraForm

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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(GridMaily))
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.uPanelGrid = New ObneDor.Fw.Win.uPanelGrid()
        Me.LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BLayoutControl1
        '
        Me.BLayoutControl1.Controls.Add(Me.uPanelGrid)
        resources.ApplyResources(Me.BLayoutControl1, "BLayoutControl1")
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(515, 123, 250, 350)
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.OptionsView.UseSkinIndents = False
        Me.BLayoutControl1.Root = Me.LayoutControlGroup1
        '
        'uPanelGrid
        '
        Me.uPanelGrid.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.uPanelGrid.BarBackgroundColor = System.Drawing.Color.Transparent
        Me.uPanelGrid.ChangeColumnsDict = Nothing
        Me.uPanelGrid.DataObjectType = Nothing
        Me.uPanelGrid.DataSource = Nothing
        Me.uPanelGrid.DataTypeCollection = Nothing
        Me.uPanelGrid.DC_Postfix = ""
        Me.uPanelGrid.ExportImport = False
        Me.uPanelGrid.filteringUIContext = Nothing
        Me.uPanelGrid.FormatColumnsDict = Nothing
        Me.uPanelGrid.GridID = Nothing
        Me.uPanelGrid.GridStatusBar = 0
        Me.uPanelGrid.IsLinqDatasource = False
        Me.uPanelGrid.jePrezeraciMod = False
        Me.uPanelGrid.LinqIFSource = Nothing
        resources.ApplyResources(Me.uPanelGrid, "uPanelGrid")
        Me.uPanelGrid.MaSumary = False
        Me.uPanelGrid.NahradnyTypPreTlacak = Nothing
        Me.uPanelGrid.Name = "uPanelGrid"
        Me.uPanelGrid.NazovPracovnehoPrvku = Nothing
        Me.uPanelGrid.NechcemNacitavatPohlady = False
        Me.uPanelGrid.NechcemSpravuFiltrov = False
        Me.uPanelGrid.NedavatMesiacDoTextu = False
        Me.uPanelGrid.NotSaveRestore = False
        Me.uPanelGrid.oAplikaciaData = Nothing
        Me.uPanelGrid.oAplikaciaWin = Nothing
        Me.uPanelGrid.ObdobiePanelu = Nothing
        Me.uPanelGrid.Oid = ""
        Me.uPanelGrid.oStlpceHelper = Nothing
        Me.uPanelGrid.ParentPanel = Nothing
        Me.uPanelGrid.PivotForm = Nothing
        Me.uPanelGrid.PomObjectType = Nothing
        Me.uPanelGrid.PovolDragDropNaPaneli = False
        Me.uPanelGrid.PriamaTlac = False
        Me.uPanelGrid.QuickSearchEnabled = False
        Me.uPanelGrid.RiadkovaEditacia = False
        Me.uPanelGrid.RokVisible = False
        Me.uPanelGrid.SchovavatTooBar = False
        Me.uPanelGrid.SchovavatZalozku = False
        Me.uPanelGrid.SpravcaRozlozeni = Nothing
        Me.uPanelGrid.StlpcePostFix = Nothing
        Me.uPanelGrid.StlpcePostFixPivot = Nothing
        Me.uPanelGrid.Uow = Nothing
        Me.uPanelGrid.UseQuickSearch = True
        Me.uPanelGrid.ZakazKopia = False
        Me.uPanelGrid.ZobrazitBarNadpis = True
        '
        'LayoutControlGroup1
        '
        resources.ApplyResources(Me.LayoutControlGroup1, "LayoutControlGroup1")
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[False]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1})
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(461, 321)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.uPanelGrid
        resources.ApplyResources(Me.LayoutControlItem1, "LayoutControlItem1")
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(461, 321)
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem1.TextVisible = False
        '
        'GridMaily
        '
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Name = "GridMaily"
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents BLayoutControl1 As ObneDor.Fw.Win.bLayoutControl
    Friend WithEvents LayoutControlGroup1 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents LayoutControlItem1 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents uPanelGrid As ObneDor.Fw.Win.uPanelGrid
End Class
