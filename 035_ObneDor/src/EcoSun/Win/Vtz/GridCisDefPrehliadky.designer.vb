Namespace EcoSun.Win.Vtz
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class GridCisDefPrehliadky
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(GridCisDefPrehliadky))
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.UPanelGridCisDefPrehliadky1 = New ObneDor.EcoSun.Win.Vtz.uPanelGridCisDefPrehliadky()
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
        Me.BLayoutControl1.Controls.Add(Me.UPanelGridCisDefPrehliadky1)
        resources.ApplyResources(Me.BLayoutControl1, "BLayoutControl1")
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.OptionsView.UseSkinIndents = False
        Me.BLayoutControl1.Root = Me.LayoutControlGroup1
        '
        'UPanelGridCisDefPrehliadky1
        '
        Me.UPanelGridCisDefPrehliadky1.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.UPanelGridCisDefPrehliadky1.ChangeColumnsDict = Nothing
        Me.UPanelGridCisDefPrehliadky1.DataObjectType = Nothing
        Me.UPanelGridCisDefPrehliadky1.DataSource = Nothing
        Me.UPanelGridCisDefPrehliadky1.DataTypeCollection = Nothing
        Me.UPanelGridCisDefPrehliadky1.DC_Postfix = ""
        Me.UPanelGridCisDefPrehliadky1.filteringUIContext = Nothing
        Me.UPanelGridCisDefPrehliadky1.FormatColumnsDict = Nothing
        Me.UPanelGridCisDefPrehliadky1.GridID = Nothing
        Me.UPanelGridCisDefPrehliadky1.GridStatusBar = Nothing
        Me.UPanelGridCisDefPrehliadky1.IsLinqDatasource = False
        Me.UPanelGridCisDefPrehliadky1.jePrezeraciMod = False
        Me.UPanelGridCisDefPrehliadky1.LinqIFSource = Nothing
        resources.ApplyResources(Me.UPanelGridCisDefPrehliadky1, "UPanelGridCisDefPrehliadky1")
        Me.UPanelGridCisDefPrehliadky1.MaSumary = False
        Me.UPanelGridCisDefPrehliadky1.Name = "UPanelGridCisDefPrehliadky1"
        Me.UPanelGridCisDefPrehliadky1.NazovPracovnehoPrvku = Nothing
        Me.UPanelGridCisDefPrehliadky1.NechcemNacitavatPohlady = False
        Me.UPanelGridCisDefPrehliadky1.NechcemSpravuFiltrov = False
        Me.UPanelGridCisDefPrehliadky1.NotSaveRestore = False
        Me.UPanelGridCisDefPrehliadky1.oAplikaciaData = Nothing
        Me.UPanelGridCisDefPrehliadky1.oAplikaciaWin = Nothing
        Me.UPanelGridCisDefPrehliadky1.ObdobiePanelu = Nothing
        CType(Me.UPanelGridCisDefPrehliadky1, ObneDor.Fw.Win.bPanelData).ParentPanel = Nothing
        Me.UPanelGridCisDefPrehliadky1.PivotForm = Nothing
        Me.UPanelGridCisDefPrehliadky1.PovolDragDropNaPaneli = False
        Me.UPanelGridCisDefPrehliadky1.PriamaTlac = False
        Me.UPanelGridCisDefPrehliadky1.QuickSearchEnabled = False
        Me.UPanelGridCisDefPrehliadky1.RiadkovaEditacia = False
        Me.UPanelGridCisDefPrehliadky1.RokVisible = False
        Me.UPanelGridCisDefPrehliadky1.SchovavatTooBar = False
        Me.UPanelGridCisDefPrehliadky1.SchovavatZalozku = True
        Me.UPanelGridCisDefPrehliadky1.Uow = Nothing
        Me.UPanelGridCisDefPrehliadky1.UseQuickSearch = True
        Me.UPanelGridCisDefPrehliadky1.ZakazKopia = False
        '
        'LayoutControlGroup1
        '
        resources.ApplyResources(Me.LayoutControlGroup1, "LayoutControlGroup1")
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[False]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1})
        Me.LayoutControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup1.Name = "LayoutControlGroup1"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(784, 561)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.UPanelGridCisDefPrehliadky1
        resources.ApplyResources(Me.LayoutControlItem1, "LayoutControlItem1")
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(784, 561)
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem1.TextVisible = False
        '
        'GridCisDefPrehliadky
        '
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Name = "GridCisDefPrehliadky"
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents BLayoutControl1 As ObneDor.Fw.Win.bLayoutControl
    Friend WithEvents LayoutControlGroup1 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents UPanelGridCisDefPrehliadky1 As uPanelGridCisDefPrehliadky
    Friend WithEvents LayoutControlItem1 As ObneDor.Fw.Win.bLayoutControlItem
End Class
End Namespace
