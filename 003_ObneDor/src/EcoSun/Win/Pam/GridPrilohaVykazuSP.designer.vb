Namespace EcoSun.Win.Pam
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class GridPrilohaVykazuSP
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
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.Root = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.UPanelGridPrilohaVykazuSP1 = New ObneDor.EcoSun.Win.Pam.UPanelGridPrilohaVykazuSP()
        Me.BLayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.Root, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BLayoutControl1
        '
        Me.BLayoutControl1.Controls.Add(Me.UPanelGridPrilohaVykazuSP1)
        Me.BLayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BLayoutControl1.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.Root = Me.Root
        Me.BLayoutControl1.Size = New System.Drawing.Size(805, 460)
        Me.BLayoutControl1.TabIndex = 0
        Me.BLayoutControl1.Text = "BLayoutControl1"
        '
        'Root
        '
        Me.Root.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[False]
        Me.Root.GroupBordersVisible = False
        Me.Root.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.BLayoutControlItem1})
        Me.Root.Name = "Root"
        Me.Root.Size = New System.Drawing.Size(805, 460)
        Me.Root.TextVisible = False
        '
        'UPanelGridPrilohaVykazuSP1
        '
        Me.UPanelGridPrilohaVykazuSP1.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.UPanelGridPrilohaVykazuSP1.BarBackgroundColor = System.Drawing.Color.Transparent
        Me.UPanelGridPrilohaVykazuSP1.ChangeColumnsDict = Nothing
        Me.UPanelGridPrilohaVykazuSP1.DataObjectType = Nothing
        Me.UPanelGridPrilohaVykazuSP1.DataSource = Nothing
        Me.UPanelGridPrilohaVykazuSP1.DataTypeCollection = Nothing
        Me.UPanelGridPrilohaVykazuSP1.DC_Postfix = ""
        Me.UPanelGridPrilohaVykazuSP1.filteringUIContext = Nothing
        Me.UPanelGridPrilohaVykazuSP1.FormatColumnsDict = Nothing
        Me.UPanelGridPrilohaVykazuSP1.GridID = Nothing
        Me.UPanelGridPrilohaVykazuSP1.GridStatusBar = 0
        Me.UPanelGridPrilohaVykazuSP1.IsLinqDatasource = False
        Me.UPanelGridPrilohaVykazuSP1.jePrezeraciMod = False
        Me.UPanelGridPrilohaVykazuSP1.LinqIFSource = Nothing
        Me.UPanelGridPrilohaVykazuSP1.Location = New System.Drawing.Point(12, 12)
        Me.UPanelGridPrilohaVykazuSP1.MaSumary = False
        Me.UPanelGridPrilohaVykazuSP1.NahradnyTypPreTlacak = Nothing
        Me.UPanelGridPrilohaVykazuSP1.Name = "UPanelGridPrilohaVykazuSP1"
        Me.UPanelGridPrilohaVykazuSP1.NazovPracovnehoPrvku = Nothing
        Me.UPanelGridPrilohaVykazuSP1.NechcemNacitavatPohlady = False
        Me.UPanelGridPrilohaVykazuSP1.NechcemSpravuFiltrov = False
        Me.UPanelGridPrilohaVykazuSP1.NedavatMesiacDoTextu = False
        Me.UPanelGridPrilohaVykazuSP1.NotSaveRestore = False
        Me.UPanelGridPrilohaVykazuSP1.oAplikaciaData = Nothing
        Me.UPanelGridPrilohaVykazuSP1.oAplikaciaWin = Nothing
        Me.UPanelGridPrilohaVykazuSP1.ObdobiePanelu = Nothing
        Me.UPanelGridPrilohaVykazuSP1.Oid = ""
        Me.UPanelGridPrilohaVykazuSP1.oStlpceHelper = Nothing
        Me.UPanelGridPrilohaVykazuSP1.ParentPanel = Nothing
        Me.UPanelGridPrilohaVykazuSP1.PivotForm = Nothing
        Me.UPanelGridPrilohaVykazuSP1.PomObjectType = Nothing
        Me.UPanelGridPrilohaVykazuSP1.PovolDragDropNaPaneli = False
        Me.UPanelGridPrilohaVykazuSP1.PriamaTlac = False
        Me.UPanelGridPrilohaVykazuSP1.QuickSearchEnabled = False
        Me.UPanelGridPrilohaVykazuSP1.RiadkovaEditacia = False
        Me.UPanelGridPrilohaVykazuSP1.RokVisible = False
        Me.UPanelGridPrilohaVykazuSP1.SchovavatTooBar = False
        Me.UPanelGridPrilohaVykazuSP1.SchovavatZalozku = False
        Me.UPanelGridPrilohaVykazuSP1.Size = New System.Drawing.Size(781, 436)
        Me.UPanelGridPrilohaVykazuSP1.SpravcaRozlozeni = Nothing
        Me.UPanelGridPrilohaVykazuSP1.StlpcePostFix = Nothing
        Me.UPanelGridPrilohaVykazuSP1.StlpcePostFixPivot = Nothing
        Me.UPanelGridPrilohaVykazuSP1.TabIndex = 4
        Me.UPanelGridPrilohaVykazuSP1.Uow = Nothing
        Me.UPanelGridPrilohaVykazuSP1.UseQuickSearch = True
        Me.UPanelGridPrilohaVykazuSP1.ZakazKopia = False
        Me.UPanelGridPrilohaVykazuSP1.ZobrazitBarNadpis = True
        '
        'BLayoutControlItem1
        '
        Me.BLayoutControlItem1.Control = Me.UPanelGridPrilohaVykazuSP1
        Me.BLayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlItem1.Name = "BLayoutControlItem1"
        Me.BLayoutControlItem1.Size = New System.Drawing.Size(785, 440)
        Me.BLayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem1.TextVisible = False
        '
        'GridPrilohaVykazuSP
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.ClientSize = New System.Drawing.Size(805, 460)
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Name = "GridPrilohaVykazuSP"
        Me.Text = "Príloha výkazu do SP"
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.Root, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents BLayoutControl1 As ObneDor.Fw.Win.bLayoutControl
    Friend WithEvents Root As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents UPanelGridPrilohaVykazuSP1 As Global.ObneDor.EcoSun.Win.Pam.UPanelGridPrilohaVykazuSP
    Friend WithEvents BLayoutControlItem1 As ObneDor.Fw.Win.bLayoutControlItem
End Class
End Namespace
