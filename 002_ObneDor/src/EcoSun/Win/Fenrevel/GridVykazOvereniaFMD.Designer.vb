Namespace EcoSun.Win.Fenrevel
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class GridVykazOvereniaFMD
    Inherits bXtraFormEcoSun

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
        components = New ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(GridVykazOvereniaFMD))
        BLayoutControl1 = New Fw.Win.bLayoutControl()
        UPanelGrid = New uPanelVykazOvereniaFMD()
        LayoutControlGroup1 = New Fw.Win.bLayoutControlGroup()
        LayoutControlItem1 = New Fw.Win.bLayoutControlItem()
        CType(BLayoutControl1, ComponentModel.ISupportInitialize).BeginInit()
        BLayoutControl1.SuspendLayout()
        CType(LayoutControlGroup1, ComponentModel.ISupportInitialize).BeginInit()
        CType(LayoutControlItem1, ComponentModel.ISupportInitialize).BeginInit()
        SuspendLayout()
        ' 
        ' BLayoutControl1
        ' 
        BLayoutControl1.Controls.Add(UPanelGrid)
        resources.ApplyResources(BLayoutControl1, "BLayoutControl1")
        BLayoutControl1.Name = "BLayoutControl1"
        BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New Rectangle(627, 297, 250, 350)
        BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        BLayoutControl1.OptionsView.UseSkinIndents = False
        BLayoutControl1.Root = LayoutControlGroup1
        ' 
        ' UPanelGrid
        ' 
        UPanelGrid.AktivnyRowGriduOID = New Guid("00000000-0000-0000-0000-000000000000")
        UPanelGrid.BarBackgroundColor = Color.Transparent
        UPanelGrid.ChangeColumnsDict = Nothing
        UPanelGrid.DataObjectType = Nothing
        UPanelGrid.DataSource = Nothing
        UPanelGrid.DataTypeCollection = Nothing
        UPanelGrid.DC_Postfix = ""
        UPanelGrid.ExportImport = True
        UPanelGrid.filteringUIContext = Nothing
        UPanelGrid.FormatColumnsDict = Nothing
        UPanelGrid.GridID = Nothing
        UPanelGrid.GridStatusBar = 0
        UPanelGrid.IsLinqDatasource = False
        UPanelGrid.jePrezeraciMod = False
        UPanelGrid.LinqIFSource = Nothing
        resources.ApplyResources(UPanelGrid, "UPanelGrid")
        UPanelGrid.MaSumary = False
        UPanelGrid.NahradnyTypPreTlacak = Nothing
        UPanelGrid.Name = "UPanelGrid"
        UPanelGrid.NazovPracovnehoPrvku = Nothing
        UPanelGrid.NechcemNacitavatPohlady = False
        UPanelGrid.NechcemSpravuFiltrov = False
        UPanelGrid.NedavatMesiacDoTextu = False
        UPanelGrid.NotSaveRestore = False
        UPanelGrid.oAplikaciaData = Nothing
        UPanelGrid.oAplikaciaWin = Nothing
        UPanelGrid.ObdobiePanelu = Nothing
        UPanelGrid.Oid = ""
        UPanelGrid.oStlpceHelper = Nothing
        UPanelGrid.ParentPanel = Nothing
        UPanelGrid.PivotForm = Nothing
        UPanelGrid.PomObjectType = Nothing
        UPanelGrid.PovolDragDropNaPaneli = False
        UPanelGrid.PriamaTlac = False
        UPanelGrid.QuickSearchEnabled = False
        UPanelGrid.RiadkovaEditacia = False
        UPanelGrid.RokVisible = False
        UPanelGrid.SchovavatTooBar = False
        UPanelGrid.SchovavatZalozku = False
        UPanelGrid.SpravcaRozlozeni = Nothing
        UPanelGrid.StlpcePostFix = Nothing
        UPanelGrid.StlpcePostFixPivot = Nothing
        UPanelGrid.Uow = Nothing
        UPanelGrid.UseQuickSearch = True
        UPanelGrid.ZakazKopia = False
        UPanelGrid.ZobrazitBarNadpis = True
        ' 
        ' LayoutControlGroup1
        ' 
        resources.ApplyResources(LayoutControlGroup1, "LayoutControlGroup1")
        LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        LayoutControlGroup1.GroupBordersVisible = False
        LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {LayoutControlItem1})
        LayoutControlGroup1.Name = "LayoutControlGroup1"
        LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        LayoutControlGroup1.Size = New Size(773, 359)
        LayoutControlGroup1.TextVisible = False
        ' 
        ' LayoutControlItem1
        ' 
        LayoutControlItem1.Control = UPanelGrid
        resources.ApplyResources(LayoutControlItem1, "LayoutControlItem1")
        LayoutControlItem1.Location = New Point(0, 0)
        LayoutControlItem1.Name = "LayoutControlItem1"
        LayoutControlItem1.Size = New Size(773, 359)
        LayoutControlItem1.TextSize = New Size(0, 0)
        LayoutControlItem1.TextVisible = False
        ' 
        ' GridVykazOvereniaFMD
        ' 
        resources.ApplyResources(Me, "$this")
        Controls.Add(BLayoutControl1)
        Name = "GridVykazOvereniaFMD"
        CType(BLayoutControl1, ComponentModel.ISupportInitialize).EndInit()
        BLayoutControl1.ResumeLayout(False)
        CType(LayoutControlGroup1, ComponentModel.ISupportInitialize).EndInit()
        CType(LayoutControlItem1, ComponentModel.ISupportInitialize).EndInit()
        ResumeLayout(False)
    End Sub

    Friend WithEvents BLayoutControl1 As Fw.Win.bLayoutControl
    Friend WithEvents LayoutControlGroup1 As Fw.Win.bLayoutControlGroup
    Friend WithEvents UPanelGrid As uPanelVykazOvereniaFMD
    Friend WithEvents LayoutControlItem1 As Fw.Win.bLayoutControlItem
End Class
End Namespace
