Namespace EcoSun.Win.Fenrevel
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class GridSkladovePoziciePrehlad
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(GridSkladovePoziciePrehlad))
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.UPanelGridPol = New ObneDor.Fw.Win.uPanelGrid()
        Me.UPanelGrid = New ObneDor.Fw.Win.uPanelGrid()
        Me.LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BSplitterItem1 = New ObneDor.Fw.Win.bSplitterItem()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BSplitterItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BLayoutControl1
        '
        Me.BLayoutControl1.Controls.Add(Me.UPanelGridPol)
        Me.BLayoutControl1.Controls.Add(Me.UPanelGrid)
        resources.ApplyResources(Me.BLayoutControl1, "BLayoutControl1")
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(515, 123, 250, 350)
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.OptionsView.UseSkinIndents = False
        Me.BLayoutControl1.Root = Me.LayoutControlGroup1
        '
        'UPanelGridPol
        '
        Me.UPanelGridPol.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.UPanelGridPol.BarBackgroundColor = System.Drawing.Color.Transparent
        Me.UPanelGridPol.ChangeColumnsDict = Nothing
        Me.UPanelGridPol.DataObjectType = Nothing
        Me.UPanelGridPol.DataSource = Nothing
        Me.UPanelGridPol.DataTypeCollection = Nothing
        Me.UPanelGridPol.DC_Postfix = ""
        Me.UPanelGridPol.ExportImport = False
        Me.UPanelGridPol.filteringUIContext = Nothing
        Me.UPanelGridPol.FormatColumnsDict = Nothing
        Me.UPanelGridPol.GridID = Nothing
        Me.UPanelGridPol.GridStatusBar = CType(0, Byte)
        Me.UPanelGridPol.IsLinqDatasource = False
        Me.UPanelGridPol.jePrezeraciMod = False
        Me.UPanelGridPol.LinqIFSource = Nothing
        resources.ApplyResources(Me.UPanelGridPol, "UPanelGridPol")
        Me.UPanelGridPol.MaSumary = False
        Me.UPanelGridPol.NahradnyTypPreTlacak = Nothing
        Me.UPanelGridPol.Name = "UPanelGridPol"
        Me.UPanelGridPol.NazovPracovnehoPrvku = Nothing
        Me.UPanelGridPol.NechcemNacitavatPohlady = False
        Me.UPanelGridPol.NechcemSpravuFiltrov = False
        Me.UPanelGridPol.NedavatMesiacDoTextu = False
        Me.UPanelGridPol.NotSaveRestore = False
        Me.UPanelGridPol.oAplikaciaData = Nothing
        Me.UPanelGridPol.oAplikaciaWin = Nothing
        Me.UPanelGridPol.ObdobiePanelu = Nothing
        Me.UPanelGridPol.Oid = ""
        Me.UPanelGridPol.oStlpceHelper = Nothing
        Me.UPanelGridPol.ParentPanel = Nothing
        Me.UPanelGridPol.PivotForm = Nothing
        Me.UPanelGridPol.PomObjectType = Nothing
        Me.UPanelGridPol.PovolDragDropNaPaneli = False
        Me.UPanelGridPol.PriamaTlac = False
        Me.UPanelGridPol.QuickSearchEnabled = False
        Me.UPanelGridPol.RiadkovaEditacia = False
        Me.UPanelGridPol.RokVisible = False
        Me.UPanelGridPol.SchovavatTooBar = False
        Me.UPanelGridPol.SchovavatZalozku = False
        Me.UPanelGridPol.SpravcaRozlozeni = Nothing
        Me.UPanelGridPol.StlpcePostFix = Nothing
        Me.UPanelGridPol.StlpcePostFixPivot = Nothing
        Me.UPanelGridPol.Uow = Nothing
        Me.UPanelGridPol.UseQuickSearch = True
        Me.UPanelGridPol.ZakazKopia = False
        Me.UPanelGridPol.ZobrazitBarNadpis = True
        '
        'UPanelGrid
        '
        Me.UPanelGrid.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.UPanelGrid.BarBackgroundColor = System.Drawing.Color.Transparent
        Me.UPanelGrid.ChangeColumnsDict = Nothing
        Me.UPanelGrid.DataObjectType = Nothing
        Me.UPanelGrid.DataSource = Nothing
        Me.UPanelGrid.DataTypeCollection = Nothing
        Me.UPanelGrid.DC_Postfix = ""
        Me.UPanelGrid.ExportImport = False
        Me.UPanelGrid.filteringUIContext = Nothing
        Me.UPanelGrid.FormatColumnsDict = Nothing
        Me.UPanelGrid.GridID = Nothing
        Me.UPanelGrid.GridStatusBar = CType(0, Byte)
        Me.UPanelGrid.IsLinqDatasource = False
        Me.UPanelGrid.jePrezeraciMod = False
        Me.UPanelGrid.LinqIFSource = Nothing
        resources.ApplyResources(Me.UPanelGrid, "UPanelGrid")
        Me.UPanelGrid.MaSumary = False
        Me.UPanelGrid.NahradnyTypPreTlacak = Nothing
        Me.UPanelGrid.Name = "UPanelGrid"
        Me.UPanelGrid.NazovPracovnehoPrvku = Nothing
        Me.UPanelGrid.NechcemNacitavatPohlady = False
        Me.UPanelGrid.NechcemSpravuFiltrov = False
        Me.UPanelGrid.NedavatMesiacDoTextu = False
        Me.UPanelGrid.NotSaveRestore = False
        Me.UPanelGrid.oAplikaciaData = Nothing
        Me.UPanelGrid.oAplikaciaWin = Nothing
        Me.UPanelGrid.ObdobiePanelu = Nothing
        Me.UPanelGrid.Oid = ""
        Me.UPanelGrid.oStlpceHelper = Nothing
        Me.UPanelGrid.ParentPanel = Nothing
        Me.UPanelGrid.PivotForm = Nothing
        Me.UPanelGrid.PomObjectType = Nothing
        Me.UPanelGrid.PovolDragDropNaPaneli = False
        Me.UPanelGrid.PriamaTlac = False
        Me.UPanelGrid.QuickSearchEnabled = False
        Me.UPanelGrid.RiadkovaEditacia = False
        Me.UPanelGrid.RokVisible = False
        Me.UPanelGrid.SchovavatTooBar = False
        Me.UPanelGrid.SchovavatZalozku = False
        Me.UPanelGrid.SpravcaRozlozeni = Nothing
        Me.UPanelGrid.StlpcePostFix = Nothing
        Me.UPanelGrid.StlpcePostFixPivot = Nothing
        Me.UPanelGrid.Uow = Nothing
        Me.UPanelGrid.UseQuickSearch = True
        Me.UPanelGrid.ZakazKopia = False
        Me.UPanelGrid.ZobrazitBarNadpis = True
        '
        'LayoutControlGroup1
        '
        resources.ApplyResources(Me.LayoutControlGroup1, "LayoutControlGroup1")
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1, Me.BLayoutControlItem1, Me.BSplitterItem1})
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(531, 359)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.UPanelGrid
        resources.ApplyResources(Me.LayoutControlItem1, "LayoutControlItem1")
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(531, 209)
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem1.TextVisible = False
        '
        'BLayoutControlItem1
        '
        Me.BLayoutControlItem1.Control = Me.UPanelGridPol
        Me.BLayoutControlItem1.Location = New System.Drawing.Point(0, 219)
        Me.BLayoutControlItem1.Name = "BLayoutControlItem1"
        Me.BLayoutControlItem1.Size = New System.Drawing.Size(531, 140)
        Me.BLayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem1.TextVisible = False
        '
        'BSplitterItem1
        '
        Me.BSplitterItem1.AllowHotTrack = True
        Me.BSplitterItem1.Location = New System.Drawing.Point(0, 209)
        Me.BSplitterItem1.Name = "BSplitterItem1"
        Me.BSplitterItem1.Size = New System.Drawing.Size(531, 10)
        '
        'GridSkladovePoziciePrehlad
        '
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Name = "GridSkladovePoziciePrehlad"
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BSplitterItem1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents BLayoutControl1 As Fw.Win.bLayoutControl
    Friend WithEvents LayoutControlGroup1 As Fw.Win.bLayoutControlGroup
    Friend WithEvents LayoutControlItem1 As Fw.Win.bLayoutControlItem
    Friend WithEvents UPanelGrid As Fw.Win.uPanelGrid
    Friend WithEvents UPanelGridPol As Fw.Win.uPanelGrid
    Friend WithEvents BLayoutControlItem1 As Fw.Win.bLayoutControlItem
    Friend WithEvents BSplitterItem1 As Fw.Win.bSplitterItem
End Class
End Namespace
