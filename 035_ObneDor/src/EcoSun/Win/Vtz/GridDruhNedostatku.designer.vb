Namespace EcoSun.Win.Vtz
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class GridDruhNedostatku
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(GridDruhNedostatku))
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.UPanelGridDruhNedostatku1 = New ObneDor.EcoSun.Win.Vtz.uPanelGridDruhNedostatku()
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
        Me.BLayoutControl1.Controls.Add(Me.UPanelGridDruhNedostatku1)
        resources.ApplyResources(Me.BLayoutControl1, "BLayoutControl1")
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.OptionsView.UseSkinIndents = False
        Me.BLayoutControl1.Root = Me.LayoutControlGroup1
        '
        'UPanelGridDruhNedostatku1
        '
        Me.UPanelGridDruhNedostatku1.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.UPanelGridDruhNedostatku1.ChangeColumnsDict = Nothing
        Me.UPanelGridDruhNedostatku1.DataObjectType = Nothing
        Me.UPanelGridDruhNedostatku1.DataSource = Nothing
        Me.UPanelGridDruhNedostatku1.DataTypeCollection = Nothing
        Me.UPanelGridDruhNedostatku1.DC_Postfix = ""
        Me.UPanelGridDruhNedostatku1.filteringUIContext = Nothing
        Me.UPanelGridDruhNedostatku1.FormatColumnsDict = Nothing
        Me.UPanelGridDruhNedostatku1.GridID = Nothing
        Me.UPanelGridDruhNedostatku1.GridStatusBar = Nothing
        Me.UPanelGridDruhNedostatku1.IsLinqDatasource = False
        Me.UPanelGridDruhNedostatku1.jePrezeraciMod = False
        Me.UPanelGridDruhNedostatku1.LinqIFSource = Nothing
        resources.ApplyResources(Me.UPanelGridDruhNedostatku1, "UPanelGridDruhNedostatku1")
        Me.UPanelGridDruhNedostatku1.MaSumary = False
        Me.UPanelGridDruhNedostatku1.Name = "UPanelGridDruhNedostatku1"
        Me.UPanelGridDruhNedostatku1.NazovPracovnehoPrvku = Nothing
        Me.UPanelGridDruhNedostatku1.NechcemNacitavatPohlady = False
        Me.UPanelGridDruhNedostatku1.NechcemSpravuFiltrov = False
        Me.UPanelGridDruhNedostatku1.NotSaveRestore = False
        Me.UPanelGridDruhNedostatku1.oAplikaciaData = Nothing
        Me.UPanelGridDruhNedostatku1.oAplikaciaWin = Nothing
        Me.UPanelGridDruhNedostatku1.ObdobiePanelu = Nothing
        CType(Me.UPanelGridDruhNedostatku1, ObneDor.Fw.Win.bPanelData).ParentPanel = Nothing
        Me.UPanelGridDruhNedostatku1.PivotForm = Nothing
        Me.UPanelGridDruhNedostatku1.PovolDragDropNaPaneli = False
        Me.UPanelGridDruhNedostatku1.PriamaTlac = False
        Me.UPanelGridDruhNedostatku1.QuickSearchEnabled = False
        Me.UPanelGridDruhNedostatku1.RiadkovaEditacia = False
        Me.UPanelGridDruhNedostatku1.RokVisible = False
        Me.UPanelGridDruhNedostatku1.SchovavatTooBar = False
        Me.UPanelGridDruhNedostatku1.SchovavatZalozku = True
        Me.UPanelGridDruhNedostatku1.Uow = Nothing
        Me.UPanelGridDruhNedostatku1.UseQuickSearch = True
        Me.UPanelGridDruhNedostatku1.ZakazKopia = False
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
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(645, 392)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.UPanelGridDruhNedostatku1
        resources.ApplyResources(Me.LayoutControlItem1, "LayoutControlItem1")
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(645, 392)
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem1.TextVisible = False
        '
        'GridDruhNedostatku
        '
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Name = "GridDruhNedostatku"
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents BLayoutControl1 As ObneDor.Fw.Win.bLayoutControl
    Friend WithEvents LayoutControlGroup1 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents UPanelGridDruhNedostatku1 As uPanelGridDruhNedostatku
    Friend WithEvents LayoutControlItem1 As ObneDor.Fw.Win.bLayoutControlItem
End Class
End Namespace
