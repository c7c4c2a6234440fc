Namespace EcoSun.Win.Pam
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class GridPrvaPomoc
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
        Me.UPanelGridPrvaPomoc1 = New ObneDor.EcoSun.Win.Pam.uPanelGridPrvaPomoc()
        Me.BLayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.Root, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BLayoutControl1
        '
        Me.BLayoutControl1.Controls.Add(Me.UPanelGridPrvaPomoc1)
        Me.BLayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BLayoutControl1.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.Root = Me.Root
        Me.BLayoutControl1.Size = New System.Drawing.Size(719, 478)
        Me.BLayoutControl1.TabIndex = 0
        Me.BLayoutControl1.Text = "BLayoutControl1"
        '
        'Root
        '
        Me.Root.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.Root.GroupBordersVisible = False
        Me.Root.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.BLayoutControlItem1})
        Me.Root.Name = "Root"
        Me.Root.Size = New System.Drawing.Size(719, 478)
        Me.Root.TextVisible = False
        '
        'UPanelGridPrvaPomoc1
        '
        Me.UPanelGridPrvaPomoc1.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.UPanelGridPrvaPomoc1.BarBackgroundColor = System.Drawing.Color.Transparent
        Me.UPanelGridPrvaPomoc1.ChangeColumnsDict = Nothing
        Me.UPanelGridPrvaPomoc1.DataObjectType = Nothing
        Me.UPanelGridPrvaPomoc1.DataSource = Nothing
        Me.UPanelGridPrvaPomoc1.DataTypeCollection = Nothing
        Me.UPanelGridPrvaPomoc1.DC_Postfix = "PrvaPomoc"
        Me.UPanelGridPrvaPomoc1.filteringUIContext = Nothing
        Me.UPanelGridPrvaPomoc1.FormatColumnsDict = Nothing
        Me.UPanelGridPrvaPomoc1.GridID = Nothing
        Me.UPanelGridPrvaPomoc1.GridStatusBar = 0
        Me.UPanelGridPrvaPomoc1.IsLinqDatasource = False
        Me.UPanelGridPrvaPomoc1.jePrezeraciMod = False
        Me.UPanelGridPrvaPomoc1.LinqIFSource = Nothing
        Me.UPanelGridPrvaPomoc1.Location = New System.Drawing.Point(12, 12)
        Me.UPanelGridPrvaPomoc1.MaSumary = False
        Me.UPanelGridPrvaPomoc1.NahradnyTypPreTlacak = Nothing
        Me.UPanelGridPrvaPomoc1.Name = "UPanelGridPrvaPomoc1"
        Me.UPanelGridPrvaPomoc1.NazovPracovnehoPrvku = Nothing
        Me.UPanelGridPrvaPomoc1.NechcemNacitavatPohlady = False
        Me.UPanelGridPrvaPomoc1.NechcemSpravuFiltrov = False
        Me.UPanelGridPrvaPomoc1.NedavatMesiacDoTextu = False
        Me.UPanelGridPrvaPomoc1.NotSaveRestore = False
        Me.UPanelGridPrvaPomoc1.oAplikaciaData = Nothing
        Me.UPanelGridPrvaPomoc1.oAplikaciaWin = Nothing
        Me.UPanelGridPrvaPomoc1.ObdobiePanelu = Nothing
        Me.UPanelGridPrvaPomoc1.Oid = ""
        Me.UPanelGridPrvaPomoc1.oStlpceHelper = Nothing
        Me.UPanelGridPrvaPomoc1.ParentPanel = Nothing
        Me.UPanelGridPrvaPomoc1.PivotForm = Nothing
        Me.UPanelGridPrvaPomoc1.PomObjectType = Nothing
        Me.UPanelGridPrvaPomoc1.PovolDragDropNaPaneli = False
        Me.UPanelGridPrvaPomoc1.PriamaTlac = False
        Me.UPanelGridPrvaPomoc1.QuickSearchEnabled = False
        Me.UPanelGridPrvaPomoc1.RiadkovaEditacia = False
        Me.UPanelGridPrvaPomoc1.RokVisible = False
        Me.UPanelGridPrvaPomoc1.SchovavatTooBar = False
        Me.UPanelGridPrvaPomoc1.SchovavatZalozku = False
        Me.UPanelGridPrvaPomoc1.Size = New System.Drawing.Size(695, 454)
        Me.UPanelGridPrvaPomoc1.SpravcaRozlozeni = Nothing
        Me.UPanelGridPrvaPomoc1.StlpcePostFix = Nothing
        Me.UPanelGridPrvaPomoc1.StlpcePostFixPivot = Nothing
        Me.UPanelGridPrvaPomoc1.TabIndex = 4
        Me.UPanelGridPrvaPomoc1.Uow = Nothing
        Me.UPanelGridPrvaPomoc1.UseQuickSearch = True
        Me.UPanelGridPrvaPomoc1.ZakazKopia = False
        Me.UPanelGridPrvaPomoc1.ZobrazitBarNadpis = True
        '
        'BLayoutControlItem1
        '
        Me.BLayoutControlItem1.Control = Me.UPanelGridPrvaPomoc1
        Me.BLayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlItem1.Name = "BLayoutControlItem1"
        Me.BLayoutControlItem1.Size = New System.Drawing.Size(699, 458)
        Me.BLayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem1.TextVisible = False
        '
        'GridPrvaPomoc
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.ClientSize = New System.Drawing.Size(719, 478)
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Name = "GridPrvaPomoc"
        Me.Text = "Zoznam zamestnancov Prvá pomoc"
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.Root, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents BLayoutControl1 As ObneDor.Fw.Win.bLayoutControl
    Friend WithEvents Root As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents UPanelGridPrvaPomoc1 As ObneDor.EcoSun.Win.Pam.uPanelGridPrvaPomoc
    Friend WithEvents BLayoutControlItem1 As ObneDor.Fw.Win.bLayoutControlItem
End Class
End Namespace
