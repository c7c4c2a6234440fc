<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class GridWfsSablonyMailov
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(GridWfsSablonyMailov))
        Me.components = New System.ComponentModel.Container()
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.UPanelGridWfsSablonyMailov1 = New uPanelGridWfsSablonyMailov()
        Me.LayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BLayoutControl1
        '
        Me.BLayoutControl1.Controls.Add(Me.UPanelGridWfsSablonyMailov1)
        Me.BLayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BLayoutControl1.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.Root = Me.LayoutControlGroup1
        Me.BLayoutControl1.Size = New System.Drawing.Size(784, 561)
        Me.BLayoutControl1.TabIndex = 0
        Me.BLayoutControl1.Text = "BLayoutControl1"
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1})
        Me.LayoutControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup1.Name = "LayoutControlGroup1"
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(784, 561)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'UPanelGridWfsSablonyMailov1
        '
        Me.UPanelGridWfsSablonyMailov1.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.UPanelGridWfsSablonyMailov1.BarBackgroundColor = System.Drawing.Color.Transparent
        Me.UPanelGridWfsSablonyMailov1.ChangeColumnsDict = Nothing
        Me.UPanelGridWfsSablonyMailov1.DataObjectType = Nothing
        Me.UPanelGridWfsSablonyMailov1.DataSource = Nothing
        Me.UPanelGridWfsSablonyMailov1.DataTypeCollection = Nothing
        Me.UPanelGridWfsSablonyMailov1.DC_Postfix = ""
        Me.UPanelGridWfsSablonyMailov1.filteringUIContext = Nothing
        Me.UPanelGridWfsSablonyMailov1.FormatColumnsDict = Nothing
        Me.UPanelGridWfsSablonyMailov1.GridID = Nothing
        Me.UPanelGridWfsSablonyMailov1.GridStatusBar = CType(0, Byte)
        Me.UPanelGridWfsSablonyMailov1.IsLinqDatasource = False
        Me.UPanelGridWfsSablonyMailov1.jePrezeraciMod = False
        Me.UPanelGridWfsSablonyMailov1.LinqIFSource = Nothing
        Me.UPanelGridWfsSablonyMailov1.Location = New System.Drawing.Point(12, 12)
        Me.UPanelGridWfsSablonyMailov1.MaSumary = False
        Me.UPanelGridWfsSablonyMailov1.NahradnyTypPreTlacak = Nothing
        Me.UPanelGridWfsSablonyMailov1.Name = "UPanelGridWfsSablonyMailov1"
        Me.UPanelGridWfsSablonyMailov1.NazovPracovnehoPrvku = Nothing
        Me.UPanelGridWfsSablonyMailov1.NechcemNacitavatPohlady = False
        Me.UPanelGridWfsSablonyMailov1.NechcemSpravuFiltrov = False
        Me.UPanelGridWfsSablonyMailov1.NotSaveRestore = False
        Me.UPanelGridWfsSablonyMailov1.oAplikaciaData = Nothing
        Me.UPanelGridWfsSablonyMailov1.oAplikaciaWin = Nothing
        Me.UPanelGridWfsSablonyMailov1.ObdobiePanelu = Nothing
        Me.UPanelGridWfsSablonyMailov1.ParentPanel = Nothing
        Me.UPanelGridWfsSablonyMailov1.PivotForm = Nothing
        Me.UPanelGridWfsSablonyMailov1.PovolDragDropNaPaneli = False
        Me.UPanelGridWfsSablonyMailov1.PriamaTlac = False
        Me.UPanelGridWfsSablonyMailov1.QuickSearchEnabled = False
        Me.UPanelGridWfsSablonyMailov1.RiadkovaEditacia = False
        Me.UPanelGridWfsSablonyMailov1.RokVisible = False
        Me.UPanelGridWfsSablonyMailov1.SchovavatTooBar = False
        Me.UPanelGridWfsSablonyMailov1.SchovavatZalozku = False
        Me.UPanelGridWfsSablonyMailov1.Size = New System.Drawing.Size(760, 537)
        Me.UPanelGridWfsSablonyMailov1.SpravcaRozlozeni = Nothing
        Me.UPanelGridWfsSablonyMailov1.StlpcePostFix = Nothing
        Me.UPanelGridWfsSablonyMailov1.StlpcePostFixPivot = Nothing
        Me.UPanelGridWfsSablonyMailov1.TabIndex = 4
        Me.UPanelGridWfsSablonyMailov1.Uow = Nothing
        Me.UPanelGridWfsSablonyMailov1.UseQuickSearch = True
        Me.UPanelGridWfsSablonyMailov1.ZakazKopia = False
        Me.UPanelGridWfsSablonyMailov1.ZobrazitBarNadpis = True
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.UPanelGridWfsSablonyMailov1
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(764, 541)
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem1.TextVisible = False
        '
        'GridWfsSablonyMailov
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.ClientSize = New System.Drawing.Size(784, 561)
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Name = "GridWfsSablonyMailov"
        Me.Text = resources.GetString("$this.Text")
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents BLayoutControl1 As ObneDor.Fw.Win.bLayoutControl
    Friend WithEvents LayoutControlGroup1 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents UPanelGridWfsSablonyMailov1 As uPanelGridWfsSablonyMailov
    Friend WithEvents LayoutControlItem1 As ObneDor.Fw.Win.bLayoutControlItem
End Class
