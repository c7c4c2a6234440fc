Imports DevExpress.XtraLayout
Imports ObneDor.Fw.Win
Namespace EcoSun.Win.Pu
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class GridKontrolnyVykaz
    Inherits bXtraFormEcoSun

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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(GridKontrolnyVykaz))
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.UPanelGridRiadky = New ObneDor.Fw.Win.uPanelGrid()
        Me.LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.SplitterItem1 = New ObneDor.Fw.Win.bSplitterItem()
        Me.TabbedControlGroup1 = New DevExpress.XtraLayout.TabbedControlGroup()
        Me.LayRiadkyKV = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.UPanelGridVykaz = New ObneDor.EcoSun.Win.Pu.uPanelGridKontrolnyVykaz()
        Me.LayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SplitterItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TabbedControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayRiadkyKV, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BLayoutControl1
        '
        Me.BLayoutControl1.Controls.Add(Me.UPanelGridRiadky)
        Me.BLayoutControl1.Controls.Add(Me.UPanelGridVykaz)
        resources.ApplyResources(Me.BLayoutControl1, "BLayoutControl1")
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Nullable(Of System.Drawing.Rectangle)(New System.Drawing.Rectangle(671, 117, 250, 350))
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.OptionsView.UseSkinIndents = False
        Me.BLayoutControl1.Root = Me.LayoutControlGroup1
        '
        'UPanelGridRiadky
        '
        Me.UPanelGridRiadky.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.UPanelGridRiadky.BarBackgroundColor = System.Drawing.Color.Transparent
        Me.UPanelGridRiadky.ChangeColumnsDict = Nothing
        Me.UPanelGridRiadky.DataObjectType = Nothing
        Me.UPanelGridRiadky.DataSource = Nothing
        Me.UPanelGridRiadky.DataTypeCollection = Nothing
        Me.UPanelGridRiadky.DC_Postfix = ""
        Me.UPanelGridRiadky.filteringUIContext = Nothing
        Me.UPanelGridRiadky.FormatColumnsDict = Nothing
        Me.UPanelGridRiadky.GridID = Nothing
        Me.UPanelGridRiadky.GridStatusBar = 0
        Me.UPanelGridRiadky.IsLinqDatasource = False
        Me.UPanelGridRiadky.jePrezeraciMod = False
        Me.UPanelGridRiadky.LinqIFSource = Nothing
        resources.ApplyResources(Me.UPanelGridRiadky, "UPanelGridRiadky")
        Me.UPanelGridRiadky.MaSumary = False
        Me.UPanelGridRiadky.NahradnyTypPreTlacak = Nothing
        Me.UPanelGridRiadky.Name = "UPanelGridRiadky"
        Me.UPanelGridRiadky.NazovPracovnehoPrvku = Nothing
        Me.UPanelGridRiadky.NechcemNacitavatPohlady = False
        Me.UPanelGridRiadky.NechcemSpravuFiltrov = False
        Me.UPanelGridRiadky.NedavatMesiacDoTextu = False
        Me.UPanelGridRiadky.NotSaveRestore = False
        Me.UPanelGridRiadky.oAplikaciaData = Nothing
        Me.UPanelGridRiadky.oAplikaciaWin = Nothing
        Me.UPanelGridRiadky.ObdobiePanelu = Nothing
        Me.UPanelGridRiadky.Oid = ""
        Me.UPanelGridRiadky.ParentPanel = Nothing
        Me.UPanelGridRiadky.PivotForm = Nothing
        Me.UPanelGridRiadky.PomObjectType = Nothing
        Me.UPanelGridRiadky.PovolDragDropNaPaneli = False
        Me.UPanelGridRiadky.PriamaTlac = False
        Me.UPanelGridRiadky.QuickSearchEnabled = False
        Me.UPanelGridRiadky.RiadkovaEditacia = False
        Me.UPanelGridRiadky.RokVisible = False
        Me.UPanelGridRiadky.SchovavatTooBar = False
        Me.UPanelGridRiadky.SchovavatZalozku = False
        Me.UPanelGridRiadky.SpravcaRozlozeni = Nothing
        Me.UPanelGridRiadky.StlpcePostFix = Nothing
        Me.UPanelGridRiadky.StlpcePostFixPivot = Nothing
        Me.UPanelGridRiadky.Uow = Nothing
        Me.UPanelGridRiadky.UseQuickSearch = True
        Me.UPanelGridRiadky.ZakazKopia = False
        Me.UPanelGridRiadky.ZobrazitBarNadpis = True
        '
        'LayoutControlGroup1
        '
        resources.ApplyResources(Me.LayoutControlGroup1, "LayoutControlGroup1")
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.SplitterItem1, Me.LayoutControlItem1, Me.TabbedControlGroup1})
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(533, 436)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'SplitterItem1
        '
        Me.SplitterItem1.AllowHotTrack = True
        Me.SplitterItem1.Location = New System.Drawing.Point(0, 173)
        Me.SplitterItem1.Name = "SplitterItem1"
        Me.SplitterItem1.Size = New System.Drawing.Size(533, 5)
        '
        'TabbedControlGroup1
        '
        Me.TabbedControlGroup1.Location = New System.Drawing.Point(0, 178)
        Me.TabbedControlGroup1.Name = "TabbedControlGroup1"
        Me.TabbedControlGroup1.SelectedTabPage = Me.LayRiadkyKV
        Me.TabbedControlGroup1.SelectedTabPageIndex = 0
        Me.TabbedControlGroup1.Size = New System.Drawing.Size(533, 258)
        Me.TabbedControlGroup1.TabPages.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayRiadkyKV})
        '
        'LayRiadkyKV
        '
        resources.ApplyResources(Me.LayRiadkyKV, "LayRiadkyKV")
        Me.LayRiadkyKV.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem2})
        Me.LayRiadkyKV.Location = New System.Drawing.Point(0, 0)
        Me.LayRiadkyKV.Name = "LayRiadkyKV"
        Me.LayRiadkyKV.OptionsItemText.TextToControlDistance = 5
        Me.LayRiadkyKV.Size = New System.Drawing.Size(525, 228)
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.UPanelGridRiadky
        resources.ApplyResources(Me.LayoutControlItem2, "LayoutControlItem2")
        Me.LayoutControlItem2.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(525, 228)
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem2.TextVisible = False
        '
        'UPanelGridVykaz
        '
        Me.UPanelGridVykaz.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.UPanelGridVykaz.BarBackgroundColor = System.Drawing.Color.Transparent
        Me.UPanelGridVykaz.ChangeColumnsDict = Nothing
        Me.UPanelGridVykaz.DataObjectType = Nothing
        Me.UPanelGridVykaz.DataSource = Nothing
        Me.UPanelGridVykaz.DataTypeCollection = Nothing
        Me.UPanelGridVykaz.DC_Postfix = ""
        Me.UPanelGridVykaz.filteringUIContext = Nothing
        Me.UPanelGridVykaz.FormatColumnsDict = Nothing
        Me.UPanelGridVykaz.GridID = Nothing
        Me.UPanelGridVykaz.GridStatusBar = 0
        Me.UPanelGridVykaz.IsLinqDatasource = False
        Me.UPanelGridVykaz.jePrezeraciMod = False
        Me.UPanelGridVykaz.LinqIFSource = Nothing
        resources.ApplyResources(Me.UPanelGridVykaz, "UPanelGridVykaz")
        Me.UPanelGridVykaz.MaSumary = False
        Me.UPanelGridVykaz.NahradnyTypPreTlacak = Nothing
        Me.UPanelGridVykaz.Name = "UPanelGridVykaz"
        Me.UPanelGridVykaz.NazovPracovnehoPrvku = Nothing
        Me.UPanelGridVykaz.NechcemNacitavatPohlady = False
        Me.UPanelGridVykaz.NechcemSpravuFiltrov = False
        Me.UPanelGridVykaz.NedavatMesiacDoTextu = False
        Me.UPanelGridVykaz.NotSaveRestore = False
        Me.UPanelGridVykaz.oAplikaciaData = Nothing
        Me.UPanelGridVykaz.oAplikaciaWin = Nothing
        Me.UPanelGridVykaz.ObdobiePanelu = Nothing
        Me.UPanelGridVykaz.Oid = ""
        Me.UPanelGridVykaz.ParentPanel = Nothing
        Me.UPanelGridVykaz.PivotForm = Nothing
        Me.UPanelGridVykaz.PomObjectType = Nothing
        Me.UPanelGridVykaz.PovolDragDropNaPaneli = False
        Me.UPanelGridVykaz.PriamaTlac = False
        Me.UPanelGridVykaz.QuickSearchEnabled = False
        Me.UPanelGridVykaz.RiadkovaEditacia = False
        Me.UPanelGridVykaz.RokVisible = False
        Me.UPanelGridVykaz.SchovavatTooBar = False
        Me.UPanelGridVykaz.SchovavatZalozku = False
        Me.UPanelGridVykaz.SpravcaRozlozeni = Nothing
        Me.UPanelGridVykaz.StlpcePostFix = Nothing
        Me.UPanelGridVykaz.StlpcePostFixPivot = Nothing
        Me.UPanelGridVykaz.Uow = Nothing
        Me.UPanelGridVykaz.UseQuickSearch = True
        Me.UPanelGridVykaz.ZakazKopia = False
        Me.UPanelGridVykaz.ZobrazitBarNadpis = True
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.UPanelGridVykaz
        resources.ApplyResources(Me.LayoutControlItem1, "LayoutControlItem1")
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(533, 173)
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem1.TextVisible = False
        '
        'GridKontrolnyVykaz
        '
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Name = "GridKontrolnyVykaz"
        Me.RokVisible = True
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SplitterItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TabbedControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayRiadkyKV, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents BLayoutControl1 As bLayoutControl
    Friend WithEvents LayoutControlGroup1 As bLayoutControlGroup
    Friend WithEvents UPanelGridRiadky As uPanelGrid
    Friend WithEvents UPanelGridVykaz As uPanelGridKontrolnyVykaz
    Friend WithEvents SplitterItem1 As bSplitterItem
    Friend WithEvents LayoutControlItem1 As bLayoutControlItem
    Friend WithEvents TabbedControlGroup1 As TabbedControlGroup
    Friend WithEvents LayRiadkyKV As bLayoutControlGroup
    Friend WithEvents LayoutControlItem2 As bLayoutControlItem
End Class
End Namespace
