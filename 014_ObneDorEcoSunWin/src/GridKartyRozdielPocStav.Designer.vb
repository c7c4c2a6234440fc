<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class GridKartyRozdielPocStav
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(GridKartyRozdielPocStav))
        Me.components = New System.ComponentModel.Container()
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.UPanelGrid1 = New ObneDor.Fw.Win.uPanelGrid()
        Me.Root = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.BLayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.Root, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BLayoutControl1
        '
        Me.BLayoutControl1.Controls.Add(Me.UPanelGrid1)
        Me.BLayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BLayoutControl1.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.OptionsView.UseSkinIndents = False
        Me.BLayoutControl1.Root = Me.Root
        Me.BLayoutControl1.Size = New System.Drawing.Size(997, 605)
        Me.BLayoutControl1.TabIndex = 0
        Me.BLayoutControl1.Text = "BLayoutControl1"
        '
        'UPanelGrid1
        '
        Me.UPanelGrid1.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.UPanelGrid1.BarBackgroundColor = System.Drawing.Color.Transparent
        Me.UPanelGrid1.ChangeColumnsDict = Nothing
        Me.UPanelGrid1.DataObjectType = Nothing
        Me.UPanelGrid1.DataSource = Nothing
        Me.UPanelGrid1.DataTypeCollection = Nothing
        Me.UPanelGrid1.DC_Postfix = ""
        Me.UPanelGrid1.ExportImport = False
        Me.UPanelGrid1.filteringUIContext = Nothing
        Me.UPanelGrid1.FormatColumnsDict = Nothing
        Me.UPanelGrid1.GridID = Nothing
        Me.UPanelGrid1.GridStatusBar = 0
        Me.UPanelGrid1.IsLinqDatasource = False
        Me.UPanelGrid1.jePrezeraciMod = False
        Me.UPanelGrid1.LinqIFSource = Nothing
        Me.UPanelGrid1.Location = New System.Drawing.Point(5, 5)
        Me.UPanelGrid1.MaSumary = False
        Me.UPanelGrid1.NahradnyTypPreTlacak = Nothing
        Me.UPanelGrid1.Name = "UPanelGrid1"
        Me.UPanelGrid1.NazovPracovnehoPrvku = Nothing
        Me.UPanelGrid1.NechcemNacitavatPohlady = False
        Me.UPanelGrid1.NechcemSpravuFiltrov = False
        Me.UPanelGrid1.NedavatMesiacDoTextu = False
        Me.UPanelGrid1.NotSaveRestore = False
        Me.UPanelGrid1.oAplikaciaData = Nothing
        Me.UPanelGrid1.oAplikaciaWin = Nothing
        Me.UPanelGrid1.ObdobiePanelu = Nothing
        Me.UPanelGrid1.Oid = ""
        Me.UPanelGrid1.oStlpceHelper = Nothing
        Me.UPanelGrid1.ParentPanel = Nothing
        Me.UPanelGrid1.PivotForm = Nothing
        Me.UPanelGrid1.PomObjectType = Nothing
        Me.UPanelGrid1.PovolDragDropNaPaneli = False
        Me.UPanelGrid1.PriamaTlac = False
        Me.UPanelGrid1.QuickSearchEnabled = False
        Me.UPanelGrid1.RiadkovaEditacia = False
        Me.UPanelGrid1.RokVisible = False
        Me.UPanelGrid1.SchovavatTooBar = False
        Me.UPanelGrid1.SchovavatZalozku = False
        Me.UPanelGrid1.Size = New System.Drawing.Size(987, 595)
        Me.UPanelGrid1.SpravcaRozlozeni = Nothing
        Me.UPanelGrid1.StlpcePostFix = Nothing
        Me.UPanelGrid1.StlpcePostFixPivot = Nothing
        Me.UPanelGrid1.TabIndex = 4
        Me.UPanelGrid1.Uow = Nothing
        Me.UPanelGrid1.UseQuickSearch = True
        Me.UPanelGrid1.ZakazKopia = False
        Me.UPanelGrid1.ZobrazitBarNadpis = True
        '
        'Root
        '
        Me.Root.CustomizationFormText = "Root"
        Me.Root.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[False]
        Me.Root.GroupBordersVisible = False
        Me.Root.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.BLayoutControlItem1})
        Me.Root.Name = "Root"
        Me.Root.OptionsItemText.TextToControlDistance = 5
        Me.Root.Size = New System.Drawing.Size(997, 605)
        Me.Root.TextVisible = False
        '
        'BLayoutControlItem1
        '
        Me.BLayoutControlItem1.Control = Me.UPanelGrid1
        Me.BLayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlItem1.Name = "BLayoutControlItem1"
        Me.BLayoutControlItem1.Size = New System.Drawing.Size(997, 605)
        Me.BLayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem1.TextVisible = False
        '
        'GridKartyRozdielPocStav
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.ClientSize = New System.Drawing.Size(997, 605)
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Name = "GridKartyRozdielPocStav"
        Me.Text = resources.GetString("$this.Text")
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.Root, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents BLayoutControl1 As ObneDor.Fw.Win.bLayoutControl
    Friend WithEvents Root As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents UPanelGridKategoriePripadov1 As ObneDor.EcoSun.Win.uPanelGridKategoriePripadov
    Friend WithEvents UPanelGrid1 As ObneDor.Fw.Win.uPanelGrid
    Friend WithEvents BLayoutControlItem1 As ObneDor.Fw.Win.bLayoutControlItem
End Class
