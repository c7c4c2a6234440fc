Imports ObneDor.Fw.Win

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class GridDennyPlan
    Inherits bXtraForm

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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(GridDennyPlan))
        Me.components = New System.ComponentModel.Container()
        Me.BLayoutControlMain = New ObneDor.Fw.Win.bLayoutControl()
        Me.PanelGridDennyPlan = New ObneDor.EcoSun.Win.uPanelGridDennyPlan()
        Me.Root = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.BLayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        CType(Me.BLayoutControlMain, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControlMain.SuspendLayout()
        CType(Me.Root, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BLayoutControlMain
        '
        Me.BLayoutControlMain.Controls.Add(Me.PanelGridDennyPlan)
        Me.BLayoutControlMain.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BLayoutControlMain.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlMain.Name = "BLayoutControlMain"
        Me.BLayoutControlMain.Root = Me.Root
        Me.BLayoutControlMain.Size = New System.Drawing.Size(878, 461)
        Me.BLayoutControlMain.TabIndex = 0
        Me.BLayoutControlMain.Text = "BLayoutControl1"
        '
        'PanelGridDennyPlan
        '
        Me.PanelGridDennyPlan.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.PanelGridDennyPlan.BarBackgroundColor = System.Drawing.Color.Transparent
        Me.PanelGridDennyPlan.ChangeColumnsDict = Nothing
        Me.PanelGridDennyPlan.DataObjectType = Nothing
        Me.PanelGridDennyPlan.DataSource = Nothing
        Me.PanelGridDennyPlan.DataTypeCollection = Nothing
        Me.PanelGridDennyPlan.DC_Postfix = ""
        Me.PanelGridDennyPlan.filteringUIContext = Nothing
        Me.PanelGridDennyPlan.FormatColumnsDict = Nothing
        Me.PanelGridDennyPlan.GridID = Nothing
        Me.PanelGridDennyPlan.GridStatusBar = ObneDor.Fw.Win.Moznosti.Skryt
        Me.PanelGridDennyPlan.IsLinqDatasource = False
        Me.PanelGridDennyPlan.jePrezeraciMod = False
        Me.PanelGridDennyPlan.LinqIFSource = Nothing
        Me.PanelGridDennyPlan.Location = New System.Drawing.Point(2, 2)
        Me.PanelGridDennyPlan.MaSumary = False
        Me.PanelGridDennyPlan.NahradnyTypPreTlacak = Nothing
        Me.PanelGridDennyPlan.Name = "PanelGridDennyPlan"
        Me.PanelGridDennyPlan.NazovPracovnehoPrvku = Nothing
        Me.PanelGridDennyPlan.NechcemNacitavatPohlady = False
        Me.PanelGridDennyPlan.NechcemSpravuFiltrov = False
        Me.PanelGridDennyPlan.NedavatMesiacDoTextu = False
        Me.PanelGridDennyPlan.NotSaveRestore = False
        Me.PanelGridDennyPlan.oAplikaciaData = Nothing
        Me.PanelGridDennyPlan.oAplikaciaWin = Nothing
        Me.PanelGridDennyPlan.ObdobiePanelu = Nothing
        Me.PanelGridDennyPlan.Oid = ""
        Me.PanelGridDennyPlan.oStlpceHelper = Nothing
        Me.PanelGridDennyPlan.ParentPanel = Nothing
        Me.PanelGridDennyPlan.PivotForm = Nothing
        Me.PanelGridDennyPlan.PomObjectType = Nothing
        Me.PanelGridDennyPlan.PovolDragDropNaPaneli = False
        Me.PanelGridDennyPlan.PriamaTlac = False
        Me.PanelGridDennyPlan.QuickSearchEnabled = False
        Me.PanelGridDennyPlan.RiadkovaEditacia = False
        Me.PanelGridDennyPlan.RokVisible = False
        Me.PanelGridDennyPlan.SchovavatTooBar = False
        Me.PanelGridDennyPlan.SchovavatZalozku = False
        Me.PanelGridDennyPlan.Size = New System.Drawing.Size(874, 457)
        Me.PanelGridDennyPlan.SpravcaRozlozeni = Nothing
        Me.PanelGridDennyPlan.StlpcePostFix = Nothing
        Me.PanelGridDennyPlan.StlpcePostFixPivot = Nothing
        Me.PanelGridDennyPlan.TabIndex = 4
        Me.PanelGridDennyPlan.Uow = Nothing
        Me.PanelGridDennyPlan.UseQuickSearch = True
        Me.PanelGridDennyPlan.ZakazKopia = False
        Me.PanelGridDennyPlan.ZobrazitBarNadpis = True
        '
        'Root
        '
        Me.Root.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.Root.GroupBordersVisible = False
        Me.Root.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.BLayoutControlItem1})
        Me.Root.Name = "Root"
        Me.Root.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.Root.Size = New System.Drawing.Size(878, 461)
        Me.Root.TextVisible = False
        '
        'BLayoutControlItem1
        '
        Me.BLayoutControlItem1.Control = Me.PanelGridDennyPlan
        Me.BLayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlItem1.Name = "BLayoutControlItem1"
        Me.BLayoutControlItem1.Size = New System.Drawing.Size(878, 461)
        Me.BLayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem1.TextVisible = False
        '
        'GridDennyPlan
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(878, 461)
        Me.Controls.Add(Me.BLayoutControlMain)
        Me.Name = "GridDennyPlan"
        Me.Text = resources.GetString("$this.Text")
        CType(Me.BLayoutControlMain, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControlMain.ResumeLayout(False)
        CType(Me.Root, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents BLayoutControlMain As bLayoutControl
    Friend WithEvents Root As bLayoutControlGroup
    Friend WithEvents PanelGridDennyPlan As uPanelGridDennyPlan
    Friend WithEvents BLayoutControlItem1 As bLayoutControlItem
End Class
