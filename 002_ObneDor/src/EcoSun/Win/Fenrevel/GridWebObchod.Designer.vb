Namespace EcoSun.Win.Fenrevel
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class GridWebObchod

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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(GridWebObchod))
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.UPanelGridUdalosti = New ObneDor.Fw.Win.uPanelGrid()
        Me.UPanelGridWebObchod = New ObneDor.EcoSun.Win.Fenrevel.uPanelGridWebObchod()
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
        Me.BLayoutControl1.Controls.Add(Me.UPanelGridUdalosti)
        Me.BLayoutControl1.Controls.Add(Me.UPanelGridWebObchod)
        resources.ApplyResources(Me.BLayoutControl1, "BLayoutControl1")
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(627, 297, 250, 350)
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.OptionsView.UseSkinIndents = False
        Me.BLayoutControl1.Root = Me.LayoutControlGroup1
        '
        'UPanelGridUdalosti
        '
        Me.UPanelGridUdalosti.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.UPanelGridUdalosti.BarBackgroundColor = System.Drawing.Color.Transparent
        Me.UPanelGridUdalosti.ChangeColumnsDict = Nothing
        Me.UPanelGridUdalosti.DataObjectType = Nothing
        Me.UPanelGridUdalosti.DataSource = Nothing
        Me.UPanelGridUdalosti.DataTypeCollection = Nothing
        Me.UPanelGridUdalosti.DC_Postfix = ""
        Me.UPanelGridUdalosti.ExportImport = False
        Me.UPanelGridUdalosti.filteringUIContext = Nothing
        Me.UPanelGridUdalosti.FormatColumnsDict = Nothing
        Me.UPanelGridUdalosti.GridID = Nothing
        Me.UPanelGridUdalosti.GridStatusBar = CType(0, Byte)
        Me.UPanelGridUdalosti.IsLinqDatasource = False
        Me.UPanelGridUdalosti.jePrezeraciMod = False
        Me.UPanelGridUdalosti.KontrolovatChybneSumare = False
        Me.UPanelGridUdalosti.LinqIFSource = Nothing
        resources.ApplyResources(Me.UPanelGridUdalosti, "UPanelGridUdalosti")
        Me.UPanelGridUdalosti.MaSumary = False
        Me.UPanelGridUdalosti.NahradnyTypPreTlacak = Nothing
        Me.UPanelGridUdalosti.Name = "UPanelGridUdalosti"
        Me.UPanelGridUdalosti.NazovPracovnehoPrvku = Nothing
        Me.UPanelGridUdalosti.NechcemNacitavatPohlady = False
        Me.UPanelGridUdalosti.NechcemSpravuFiltrov = False
        Me.UPanelGridUdalosti.NedavatMesiacDoTextu = False
        Me.UPanelGridUdalosti.NotSaveRestore = False
        Me.UPanelGridUdalosti.oAplikaciaData = Nothing
        Me.UPanelGridUdalosti.oAplikaciaWin = Nothing
        Me.UPanelGridUdalosti.ObdobiePanelu = Nothing
        Me.UPanelGridUdalosti.Oid = ""
        Me.UPanelGridUdalosti.oStlpceHelper = Nothing
        Me.UPanelGridUdalosti.ParentPanel = Nothing
        Me.UPanelGridUdalosti.PivotForm = Nothing
        Me.UPanelGridUdalosti.PomObjectType = Nothing
        Me.UPanelGridUdalosti.PovolDragDropNaPaneli = False
        Me.UPanelGridUdalosti.PriamaTlac = False
        Me.UPanelGridUdalosti.QuickSearchEnabled = False
        Me.UPanelGridUdalosti.RiadkovaEditacia = False
        Me.UPanelGridUdalosti.RokVisible = False
        Me.UPanelGridUdalosti.SchovavatTooBar = False
        Me.UPanelGridUdalosti.SchovavatZalozku = False
        Me.UPanelGridUdalosti.SpravcaRozlozeni = Nothing
        Me.UPanelGridUdalosti.StlpcePostFix = Nothing
        Me.UPanelGridUdalosti.StlpcePostFixPivot = Nothing
        Me.UPanelGridUdalosti.Uow = Nothing
        Me.UPanelGridUdalosti.UseQuickSearch = True
        Me.UPanelGridUdalosti.ZakazKopia = False
        Me.UPanelGridUdalosti.ZobrazitBarNadpis = True
        '
        'UPanelGridWebObchod
        '
        Me.UPanelGridWebObchod.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.UPanelGridWebObchod.BarBackgroundColor = System.Drawing.Color.Transparent
        Me.UPanelGridWebObchod.ChangeColumnsDict = Nothing
        Me.UPanelGridWebObchod.DataObjectType = Nothing
        Me.UPanelGridWebObchod.DataSource = Nothing
        Me.UPanelGridWebObchod.DataTypeCollection = Nothing
        Me.UPanelGridWebObchod.DC_Postfix = ""
        Me.UPanelGridWebObchod.ExportImport = False
        Me.UPanelGridWebObchod.filteringUIContext = Nothing
        Me.UPanelGridWebObchod.FormatColumnsDict = Nothing
        Me.UPanelGridWebObchod.GridID = Nothing
        Me.UPanelGridWebObchod.GridStatusBar = CType(0, Byte)
        Me.UPanelGridWebObchod.IsLinqDatasource = False
        Me.UPanelGridWebObchod.jePrezeraciMod = False
        Me.UPanelGridWebObchod.KontrolovatChybneSumare = False
        Me.UPanelGridWebObchod.LinqIFSource = Nothing
        resources.ApplyResources(Me.UPanelGridWebObchod, "UPanelGridWebObchod")
        Me.UPanelGridWebObchod.MaSumary = False
        Me.UPanelGridWebObchod.NahradnyTypPreTlacak = Nothing
        Me.UPanelGridWebObchod.Name = "UPanelGridWebObchod"
        Me.UPanelGridWebObchod.NazovPracovnehoPrvku = Nothing
        Me.UPanelGridWebObchod.NechcemNacitavatPohlady = False
        Me.UPanelGridWebObchod.NechcemSpravuFiltrov = False
        Me.UPanelGridWebObchod.NedavatMesiacDoTextu = False
        Me.UPanelGridWebObchod.NotSaveRestore = False
        Me.UPanelGridWebObchod.oAplikaciaData = Nothing
        Me.UPanelGridWebObchod.oAplikaciaWin = Nothing
        Me.UPanelGridWebObchod.ObdobiePanelu = Nothing
        Me.UPanelGridWebObchod.Oid = ""
        Me.UPanelGridWebObchod.oStlpceHelper = Nothing
        Me.UPanelGridWebObchod.ParentPanel = Nothing
        Me.UPanelGridWebObchod.PivotForm = Nothing
        Me.UPanelGridWebObchod.PomObjectType = Nothing
        Me.UPanelGridWebObchod.PovolDragDropNaPaneli = False
        Me.UPanelGridWebObchod.PriamaTlac = False
        Me.UPanelGridWebObchod.QuickSearchEnabled = False
        Me.UPanelGridWebObchod.RiadkovaEditacia = False
        Me.UPanelGridWebObchod.RokVisible = False
        Me.UPanelGridWebObchod.SchovavatTooBar = False
        Me.UPanelGridWebObchod.SchovavatZalozku = False
        Me.UPanelGridWebObchod.SpravcaRozlozeni = Nothing
        Me.UPanelGridWebObchod.StlpcePostFix = Nothing
        Me.UPanelGridWebObchod.StlpcePostFixPivot = Nothing
        Me.UPanelGridWebObchod.Uow = Nothing
        Me.UPanelGridWebObchod.UseQuickSearch = True
        Me.UPanelGridWebObchod.ZakazKopia = False
        Me.UPanelGridWebObchod.ZobrazitBarNadpis = True
        '
        'LayoutControlGroup1
        '
        resources.ApplyResources(Me.LayoutControlGroup1, "LayoutControlGroup1")
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1, Me.BLayoutControlItem1, Me.BSplitterItem1})
        Me.LayoutControlGroup1.Name = "LayoutControlGroup1"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(531, 482)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.UPanelGridWebObchod
        resources.ApplyResources(Me.LayoutControlItem1, "LayoutControlItem1")
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(531, 264)
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem1.TextVisible = False
        '
        'BLayoutControlItem1
        '
        Me.BLayoutControlItem1.Control = Me.UPanelGridUdalosti
        Me.BLayoutControlItem1.Location = New System.Drawing.Point(0, 274)
        Me.BLayoutControlItem1.Name = "BLayoutControlItem1"
        Me.BLayoutControlItem1.Size = New System.Drawing.Size(531, 208)
        Me.BLayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem1.TextVisible = False
        '
        'BSplitterItem1
        '
        Me.BSplitterItem1.AllowHotTrack = True
        Me.BSplitterItem1.Location = New System.Drawing.Point(0, 264)
        Me.BSplitterItem1.Name = "BSplitterItem1"
        Me.BSplitterItem1.Size = New System.Drawing.Size(531, 10)
        '
        'GridWebObchod
        '
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Name = "GridWebObchod"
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
    Friend WithEvents UPanelGridWebObchod As uPanelGridWebObchod
    Friend WithEvents LayoutControlItem1 As Fw.Win.bLayoutControlItem
    Friend WithEvents UPanelGridUdalosti As Fw.Win.uPanelGrid
    Friend WithEvents BLayoutControlItem1 As Fw.Win.bLayoutControlItem
    Friend WithEvents BSplitterItem1 As Fw.Win.bSplitterItem
End Class
End Namespace
