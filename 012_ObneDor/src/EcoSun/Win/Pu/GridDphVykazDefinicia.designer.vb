Namespace EcoSun.Win.Pu
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class GridDphVykazDefinicia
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(GridDphVykazDefinicia))
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.UPanelGridDetaily = New ObneDor.Fw.Win.uPanelGrid()
        Me.UPanelGridRiadky = New ObneDor.Fw.Win.uPanelGrid()
        Me.UPanelGridVykaz = New ObneDor.Fw.Win.uPanelGrid()
        Me.LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.SplitterItem1 = New ObneDor.Fw.Win.bSplitterItem()
        Me.LayDefiniciaRiadkovDpDPH = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.SplitterItem2 = New ObneDor.Fw.Win.bSplitterItem()
        Me.LayoutControlItem3 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayDanovePriznaniaDPH = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SplitterItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayDefiniciaRiadkovDpDPH, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SplitterItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayDanovePriznaniaDPH, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BLayoutControl1
        '
        Me.BLayoutControl1.Controls.Add(Me.UPanelGridDetaily)
        Me.BLayoutControl1.Controls.Add(Me.UPanelGridRiadky)
        Me.BLayoutControl1.Controls.Add(Me.UPanelGridVykaz)
        resources.ApplyResources(Me.BLayoutControl1, "BLayoutControl1")
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(672, 117, 250, 350)
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.OptionsView.UseSkinIndents = False
        Me.BLayoutControl1.Root = Me.LayoutControlGroup1
        '
        'UPanelGridDetaily
        '
        Me.UPanelGridDetaily.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.UPanelGridDetaily.ChangeColumnsDict = Nothing
        Me.UPanelGridDetaily.DataSource = Nothing
        Me.UPanelGridDetaily.DC_Postfix = ""
        Me.UPanelGridDetaily.filteringUIContext = Nothing
        Me.UPanelGridDetaily.FormatColumnsDict = Nothing
        Me.UPanelGridDetaily.GridID = Nothing
        Me.UPanelGridDetaily.IsLinqDatasource = False
        Me.UPanelGridDetaily.LinqIFSource = Nothing
        resources.ApplyResources(Me.UPanelGridDetaily, "UPanelGridDetaily")
        Me.UPanelGridDetaily.MaSumary = False
        Me.UPanelGridDetaily.Name = "UPanelGridDetaily"
        Me.UPanelGridDetaily.NazovPracovnehoPrvku = Nothing
        Me.UPanelGridDetaily.NechcemNacitavatPohlady = False
        Me.UPanelGridDetaily.NechcemSpravuFiltrov = False
        Me.UPanelGridDetaily.NotSaveRestore = False
        Me.UPanelGridDetaily.oAplikaciaData = Nothing
        Me.UPanelGridDetaily.oAplikaciaWin = Nothing
        Me.UPanelGridDetaily.ObdobiePanelu = Nothing
        Me.UPanelGridDetaily.PivotForm = Nothing
        Me.UPanelGridDetaily.PovolDragDropNaPaneli = False
        Me.UPanelGridDetaily.PriamaTlac = False
        Me.UPanelGridDetaily.RiadkovaEditacia = False
        Me.UPanelGridDetaily.RokVisible = False
        Me.UPanelGridDetaily.SchovavatTooBar = False
        Me.UPanelGridDetaily.SchovavatZalozku = False
        Me.UPanelGridDetaily.Uow = Nothing
        '
        'UPanelGridRiadky
        '
        Me.UPanelGridRiadky.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.UPanelGridRiadky.ChangeColumnsDict = Nothing
        Me.UPanelGridRiadky.DataSource = Nothing
        Me.UPanelGridRiadky.DC_Postfix = ""
        Me.UPanelGridRiadky.filteringUIContext = Nothing
        Me.UPanelGridRiadky.FormatColumnsDict = Nothing
        Me.UPanelGridRiadky.GridID = Nothing
        Me.UPanelGridRiadky.IsLinqDatasource = False
        Me.UPanelGridRiadky.LinqIFSource = Nothing
        resources.ApplyResources(Me.UPanelGridRiadky, "UPanelGridRiadky")
        Me.UPanelGridRiadky.MaSumary = False
        Me.UPanelGridRiadky.Name = "UPanelGridRiadky"
        Me.UPanelGridRiadky.NazovPracovnehoPrvku = Nothing
        Me.UPanelGridRiadky.NechcemNacitavatPohlady = False
        Me.UPanelGridRiadky.NechcemSpravuFiltrov = False
        Me.UPanelGridRiadky.NotSaveRestore = False
        Me.UPanelGridRiadky.oAplikaciaData = Nothing
        Me.UPanelGridRiadky.oAplikaciaWin = Nothing
        Me.UPanelGridRiadky.ObdobiePanelu = Nothing
        Me.UPanelGridRiadky.PivotForm = Nothing
        Me.UPanelGridRiadky.PovolDragDropNaPaneli = False
        Me.UPanelGridRiadky.PriamaTlac = False
        Me.UPanelGridRiadky.RiadkovaEditacia = False
        Me.UPanelGridRiadky.RokVisible = False
        Me.UPanelGridRiadky.SchovavatTooBar = False
        Me.UPanelGridRiadky.SchovavatZalozku = False
        Me.UPanelGridRiadky.Uow = Nothing
        '
        'UPanelGridVykaz
        '
        Me.UPanelGridVykaz.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.UPanelGridVykaz.ChangeColumnsDict = Nothing
        Me.UPanelGridVykaz.DataSource = Nothing
        Me.UPanelGridVykaz.DC_Postfix = ""
        Me.UPanelGridVykaz.filteringUIContext = Nothing
        Me.UPanelGridVykaz.FormatColumnsDict = Nothing
        Me.UPanelGridVykaz.GridID = Nothing
        Me.UPanelGridVykaz.IsLinqDatasource = False
        Me.UPanelGridVykaz.LinqIFSource = Nothing
        resources.ApplyResources(Me.UPanelGridVykaz, "UPanelGridVykaz")
        Me.UPanelGridVykaz.MaSumary = False
        Me.UPanelGridVykaz.Name = "UPanelGridVykaz"
        Me.UPanelGridVykaz.NazovPracovnehoPrvku = Nothing
        Me.UPanelGridVykaz.NechcemNacitavatPohlady = False
        Me.UPanelGridVykaz.NechcemSpravuFiltrov = False
        Me.UPanelGridVykaz.NotSaveRestore = False
        Me.UPanelGridVykaz.oAplikaciaData = Nothing
        Me.UPanelGridVykaz.oAplikaciaWin = Nothing
        Me.UPanelGridVykaz.ObdobiePanelu = Nothing
        Me.UPanelGridVykaz.PivotForm = Nothing
        Me.UPanelGridVykaz.PovolDragDropNaPaneli = False
        Me.UPanelGridVykaz.PriamaTlac = False
        Me.UPanelGridVykaz.RiadkovaEditacia = False
        Me.UPanelGridVykaz.RokVisible = False
        Me.UPanelGridVykaz.SchovavatTooBar = False
        Me.UPanelGridVykaz.SchovavatZalozku = False
        Me.UPanelGridVykaz.Uow = Nothing
        '
        'LayoutControlGroup1
        '
        resources.ApplyResources(Me.LayoutControlGroup1, "LayoutControlGroup1")
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.SplitterItem1, Me.LayDefiniciaRiadkovDpDPH, Me.LayDanovePriznaniaDPH})
        Me.LayoutControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(533, 436)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'SplitterItem1
        '
        Me.SplitterItem1.AllowHotTrack = True
        resources.ApplyResources(Me.SplitterItem1, "SplitterItem1")
        Me.SplitterItem1.Location = New System.Drawing.Point(158, 0)
        Me.SplitterItem1.Name = "SplitterItem1"
        Me.SplitterItem1.Size = New System.Drawing.Size(5, 436)
        '
        'LayDefiniciaRiadkovDpDPH
        '
        resources.ApplyResources(Me.LayDefiniciaRiadkovDpDPH, "LayDefiniciaRiadkovDpDPH")
        Me.LayDefiniciaRiadkovDpDPH.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem2, Me.SplitterItem2, Me.LayoutControlItem3})
        Me.LayDefiniciaRiadkovDpDPH.Location = New System.Drawing.Point(163, 0)
        Me.LayDefiniciaRiadkovDpDPH.Name = "LayDefiniciaRiadkovDpDPH"
        Me.LayDefiniciaRiadkovDpDPH.OptionsItemText.TextToControlDistance = 5
        Me.LayDefiniciaRiadkovDpDPH.Size = New System.Drawing.Size(370, 436)
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.UPanelGridRiadky
        resources.ApplyResources(Me.LayoutControlItem2, "LayoutControlItem2")
        Me.LayoutControlItem2.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(364, 181)
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem2.TextVisible = False
        '
        'SplitterItem2
        '
        Me.SplitterItem2.AllowHotTrack = True
        resources.ApplyResources(Me.SplitterItem2, "SplitterItem2")
        Me.SplitterItem2.Location = New System.Drawing.Point(0, 181)
        Me.SplitterItem2.Name = "SplitterItem2"
        Me.SplitterItem2.Size = New System.Drawing.Size(364, 5)
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.UPanelGridDetaily
        resources.ApplyResources(Me.LayoutControlItem3, "LayoutControlItem3")
        Me.LayoutControlItem3.Location = New System.Drawing.Point(0, 186)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(364, 226)
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem3.TextVisible = False
        '
        'LayDanovePriznaniaDPH
        '
        resources.ApplyResources(Me.LayDanovePriznaniaDPH, "LayDanovePriznaniaDPH")
        Me.LayDanovePriznaniaDPH.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1})
        Me.LayDanovePriznaniaDPH.Location = New System.Drawing.Point(0, 0)
        Me.LayDanovePriznaniaDPH.Name = "LayDanovePriznaniaDPH"
        Me.LayDanovePriznaniaDPH.OptionsItemText.TextToControlDistance = 5
        Me.LayDanovePriznaniaDPH.Size = New System.Drawing.Size(158, 436)
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.UPanelGridVykaz
        resources.ApplyResources(Me.LayoutControlItem1, "LayoutControlItem1")
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(152, 412)
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem1.TextVisible = False
        '
        'GridDphVykazDefinicia
        '
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Name = "GridDphVykazDefinicia"
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SplitterItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayDefiniciaRiadkovDpDPH, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SplitterItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayDanovePriznaniaDPH, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents BLayoutControl1 As ObneDor.Fw.Win.bLayoutControl
    Friend WithEvents LayoutControlGroup1 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents UPanelGridVykaz As ObneDor.Fw.Win.uPanelGrid
    Friend WithEvents LayoutControlItem1 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents UPanelGridRiadky As ObneDor.Fw.Win.uPanelGrid
    Friend WithEvents LayoutControlItem2 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents UPanelGridDetaily As ObneDor.Fw.Win.uPanelGrid
    Friend WithEvents LayoutControlItem3 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents SplitterItem1 As ObneDor.Fw.Win.bSplitterItem
    Friend WithEvents SplitterItem2 As ObneDor.Fw.Win.bSplitterItem
    Friend WithEvents LayDefiniciaRiadkovDpDPH As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents LayDanovePriznaniaDPH As ObneDor.Fw.Win.bLayoutControlGroup
End Class
End Namespace
