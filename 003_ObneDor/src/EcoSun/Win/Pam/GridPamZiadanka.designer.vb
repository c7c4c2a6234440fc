Namespace EcoSun.Win.Pam
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class GridPamZiadanka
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
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(GridPamZiadanka))
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl
        Me.Root = New ObneDor.Fw.Win.bLayoutControlGroup
        Me.UPanelGridPamZiadanka1 = New ObneDor.EcoSun.Win.Pam.uPanelGridPamZiadanka
        Me.BLayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.Root, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BLayoutControl1
        '
        Me.BLayoutControl1.Controls.Add(Me.UPanelGridPamZiadanka1)
        Me.BLayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BLayoutControl1.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.Root = Me.Root
        Me.BLayoutControl1.Size = New System.Drawing.Size(614, 351)
        Me.BLayoutControl1.TabIndex = 0
        Me.BLayoutControl1.Text = "BLayoutControl1"
        '
        'Root
        '
        Me.Root.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[False]
        Me.Root.GroupBordersVisible = False
        Me.Root.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.BLayoutControlItem1})
        Me.Root.Name = "Root"
        Me.Root.Size = New System.Drawing.Size(614, 351)
        Me.Root.TextVisible = False
        '
        'UPanelGridPamZiadanka1
        '
        Me.UPanelGridPamZiadanka1.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.UPanelGridPamZiadanka1.BarBackgroundColor = System.Drawing.Color.Transparent
        Me.UPanelGridPamZiadanka1.ChangeColumnsDict = Nothing
        Me.UPanelGridPamZiadanka1.DataObjectType = Nothing
        Me.UPanelGridPamZiadanka1.DataSource = Nothing
        Me.UPanelGridPamZiadanka1.DataTypeCollection = Nothing
        Me.UPanelGridPamZiadanka1.DC_Postfix = ""
        Me.UPanelGridPamZiadanka1.ExportImport = False
        Me.UPanelGridPamZiadanka1.filteringUIContext = Nothing
        Me.UPanelGridPamZiadanka1.FormatColumnsDict = Nothing
        Me.UPanelGridPamZiadanka1.GridID = Nothing
        Me.UPanelGridPamZiadanka1.GridStatusBar = CType(0, Short)
        Me.UPanelGridPamZiadanka1.IsLinqDatasource = False
        Me.UPanelGridPamZiadanka1.jePrezeraciMod = False
        Me.UPanelGridPamZiadanka1.KontrolovatChybneSumare = False
        Me.UPanelGridPamZiadanka1.LinqIFSource = Nothing
        Me.UPanelGridPamZiadanka1.Location = New System.Drawing.Point(12, 12)
        Me.UPanelGridPamZiadanka1.MaSumary = False
        Me.UPanelGridPamZiadanka1.NahradnyTypPreTlacak = Nothing
        Me.UPanelGridPamZiadanka1.Name = "UPanelGridPamZiadanka1"
        Me.UPanelGridPamZiadanka1.NazovPracovnehoPrvku = Nothing
        Me.UPanelGridPamZiadanka1.NechcemNacitavatPohlady = False
        Me.UPanelGridPamZiadanka1.NechcemSpravuFiltrov = False
        Me.UPanelGridPamZiadanka1.NedavatMesiacDoTextu = False
        Me.UPanelGridPamZiadanka1.NotSaveRestore = False
        Me.UPanelGridPamZiadanka1.oAplikaciaData = Nothing
        Me.UPanelGridPamZiadanka1.oAplikaciaWin = Nothing
        Me.UPanelGridPamZiadanka1.ObdobiePanelu = Nothing
        Me.UPanelGridPamZiadanka1.Oid = ""
        Me.UPanelGridPamZiadanka1.oStlpceHelper = Nothing
        Me.UPanelGridPamZiadanka1.ParentPanel = Nothing
        Me.UPanelGridPamZiadanka1.PivotForm = Nothing
        Me.UPanelGridPamZiadanka1.PomObjectType = Nothing
        Me.UPanelGridPamZiadanka1.PovolDragDropNaPaneli = False
        Me.UPanelGridPamZiadanka1.PriamaTlac = False
        Me.UPanelGridPamZiadanka1.QuickSearchEnabled = False
        Me.UPanelGridPamZiadanka1.RiadkovaEditacia = False
        Me.UPanelGridPamZiadanka1.RokVisible = False
        Me.UPanelGridPamZiadanka1.SchovavatTooBar = False
        Me.UPanelGridPamZiadanka1.SchovavatZalozku = False
        Me.UPanelGridPamZiadanka1.Size = New System.Drawing.Size(590, 327)
        Me.UPanelGridPamZiadanka1.SpravcaRozlozeni = Nothing
        Me.UPanelGridPamZiadanka1.StlpcePostFix = Nothing
        Me.UPanelGridPamZiadanka1.StlpcePostFixPivot = Nothing
        Me.UPanelGridPamZiadanka1.TabIndex = 4
        Me.UPanelGridPamZiadanka1.Uow = Nothing
        Me.UPanelGridPamZiadanka1.UseQuickSearch = True
        Me.UPanelGridPamZiadanka1.ZakazKopia = False
        Me.UPanelGridPamZiadanka1.ZobrazitBarNadpis = True
        '
        'BLayoutControlItem1
        '
        Me.BLayoutControlItem1.Control = Me.UPanelGridPamZiadanka1
        Me.BLayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlItem1.Name = "BLayoutControlItem1"
        Me.BLayoutControlItem1.Size = New System.Drawing.Size(594, 331)
        Me.BLayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem1.TextVisible = False
        '
        'GridPamZiadanka
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.ClientSize = New System.Drawing.Size(614, 351)
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Name = "GridPamZiadanka"
        Me.Text = "Evidencia žiadaniek"
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.Root, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents BLayoutControl1 As ObneDor.Fw.Win.bLayoutControl
    Friend WithEvents UPanelGridPamZiadanka1 As uPanelGridPamZiadanka
    Friend WithEvents Root As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents BLayoutControlItem1 As ObneDor.Fw.Win.bLayoutControlItem
End Class
End Namespace
