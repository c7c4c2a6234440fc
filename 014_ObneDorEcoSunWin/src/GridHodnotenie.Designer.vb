<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class GridHodnotenie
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(GridHodnotenie))
        Me.components = New System.ComponentModel.Container()
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.PanelGridHodnotenie = New ObneDor.EcoSun.Win.uPanelGridHodnotenie()
        Me.BLayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.BLayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.BLayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BLayoutControl1
        '
        Me.BLayoutControl1.Controls.Add(Me.PanelGridHodnotenie)
        Me.BLayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BLayoutControl1.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.Root = Me.BLayoutControlGroup1
        Me.BLayoutControl1.Size = New System.Drawing.Size(955, 492)
        Me.BLayoutControl1.TabIndex = 0
        Me.BLayoutControl1.Text = "BLayoutControl1"
        '
        'PanelGridHodnotenie
        '
        Me.PanelGridHodnotenie.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.PanelGridHodnotenie.BarBackgroundColor = System.Drawing.Color.Transparent
        Me.PanelGridHodnotenie.ChangeColumnsDict = Nothing
        Me.PanelGridHodnotenie.DataObjectType = Nothing
        Me.PanelGridHodnotenie.DataSource = Nothing
        Me.PanelGridHodnotenie.DataTypeCollection = Nothing
        Me.PanelGridHodnotenie.DC_Postfix = ""
        Me.PanelGridHodnotenie.filteringUIContext = Nothing
        Me.PanelGridHodnotenie.FormatColumnsDict = Nothing
        Me.PanelGridHodnotenie.GridID = Nothing
        Me.PanelGridHodnotenie.GridStatusBar = CType(0, Byte)
        Me.PanelGridHodnotenie.IsLinqDatasource = False
        Me.PanelGridHodnotenie.jePrezeraciMod = False
        Me.PanelGridHodnotenie.LinqIFSource = Nothing
        Me.PanelGridHodnotenie.Location = New System.Drawing.Point(7, 7)
        Me.PanelGridHodnotenie.MaSumary = False
        Me.PanelGridHodnotenie.NahradnyTypPreTlacak = Nothing
        Me.PanelGridHodnotenie.Name = "PanelGridHodnotenie"
        Me.PanelGridHodnotenie.NazovPracovnehoPrvku = Nothing
        Me.PanelGridHodnotenie.NechcemNacitavatPohlady = False
        Me.PanelGridHodnotenie.NechcemSpravuFiltrov = False
        Me.PanelGridHodnotenie.NedavatMesiacDoTextu = False
        Me.PanelGridHodnotenie.NotSaveRestore = False
        Me.PanelGridHodnotenie.oAplikaciaData = Nothing
        Me.PanelGridHodnotenie.oAplikaciaWin = Nothing
        Me.PanelGridHodnotenie.ObdobiePanelu = Nothing
        Me.PanelGridHodnotenie.Oid = ""
        Me.PanelGridHodnotenie.oStlpceHelper = Nothing
        Me.PanelGridHodnotenie.ParentPanel = Nothing
        Me.PanelGridHodnotenie.PivotForm = Nothing
        Me.PanelGridHodnotenie.PomObjectType = Nothing
        Me.PanelGridHodnotenie.PovolDragDropNaPaneli = False
        Me.PanelGridHodnotenie.PriamaTlac = False
        Me.PanelGridHodnotenie.QuickSearchEnabled = False
        Me.PanelGridHodnotenie.RiadkovaEditacia = False
        Me.PanelGridHodnotenie.RokVisible = False
        Me.PanelGridHodnotenie.SchovavatTooBar = False
        Me.PanelGridHodnotenie.SchovavatZalozku = False
        Me.PanelGridHodnotenie.Size = New System.Drawing.Size(941, 478)
        Me.PanelGridHodnotenie.SpravcaRozlozeni = Nothing
        Me.PanelGridHodnotenie.StlpcePostFix = Nothing
        Me.PanelGridHodnotenie.StlpcePostFixPivot = Nothing
        Me.PanelGridHodnotenie.TabIndex = 4
        Me.PanelGridHodnotenie.Uow = Nothing
        Me.PanelGridHodnotenie.UseQuickSearch = True
        Me.PanelGridHodnotenie.ZakazKopia = False
        Me.PanelGridHodnotenie.ZobrazitBarNadpis = True
        '
        'BLayoutControlGroup1
        '
        Me.BLayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLayoutControlGroup1.GroupBordersVisible = False
        Me.BLayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.BLayoutControlItem1})
        Me.BLayoutControlGroup1.Name = "BLayoutControlGroup1"
        Me.BLayoutControlGroup1.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 5, 5)
        Me.BLayoutControlGroup1.Size = New System.Drawing.Size(955, 492)
        Me.BLayoutControlGroup1.TextVisible = False
        '
        'BLayoutControlItem1
        '
        Me.BLayoutControlItem1.Control = Me.PanelGridHodnotenie
        Me.BLayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlItem1.Name = "BLayoutControlItem1"
        Me.BLayoutControlItem1.Size = New System.Drawing.Size(945, 482)
        Me.BLayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem1.TextVisible = False
        '
        'GridHodnotenie
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.ClientSize = New System.Drawing.Size(955, 492)
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Name = "GridHodnotenie"
        Me.Text = resources.GetString("$this.Text")
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.BLayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents BLayoutControl1 As Fw.Win.bLayoutControl
    Friend WithEvents PanelGridHodnotenie As uPanelGridHodnotenie
    Friend WithEvents BLayoutControlGroup1 As Fw.Win.bLayoutControlGroup
    Friend WithEvents BLayoutControlItem1 As Fw.Win.bLayoutControlItem
End Class
