<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class GridZaznamyAbsolvovaneSkolenia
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(GridZaznamyAbsolvovaneSkolenia))
        Me.components = New System.ComponentModel.Container()
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.UPanelGridZaznamyAbsolvovaneSkolenia = New ObneDor.EcoSun.Win.uPanelGridZaznamyAbsolvovaneSkolenia()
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
        Me.BLayoutControl1.Controls.Add(Me.UPanelGridZaznamyAbsolvovaneSkolenia)
        Me.BLayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BLayoutControl1.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.Root = Me.BLayoutControlGroup1
        Me.BLayoutControl1.Size = New System.Drawing.Size(955, 492)
        Me.BLayoutControl1.TabIndex = 0
        Me.BLayoutControl1.Text = "BLayoutControl1"
        '
        'UPanelGridZaznamyAbsolvovaneSkolenia
        '
        Me.UPanelGridZaznamyAbsolvovaneSkolenia.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.UPanelGridZaznamyAbsolvovaneSkolenia.BarBackgroundColor = System.Drawing.Color.Transparent
        Me.UPanelGridZaznamyAbsolvovaneSkolenia.ChangeColumnsDict = Nothing
        Me.UPanelGridZaznamyAbsolvovaneSkolenia.DataObjectType = Nothing
        Me.UPanelGridZaznamyAbsolvovaneSkolenia.DataSource = Nothing
        Me.UPanelGridZaznamyAbsolvovaneSkolenia.DataTypeCollection = Nothing
        Me.UPanelGridZaznamyAbsolvovaneSkolenia.DC_Postfix = ""
        Me.UPanelGridZaznamyAbsolvovaneSkolenia.filteringUIContext = Nothing
        Me.UPanelGridZaznamyAbsolvovaneSkolenia.FormatColumnsDict = Nothing
        Me.UPanelGridZaznamyAbsolvovaneSkolenia.GridID = Nothing
        Me.UPanelGridZaznamyAbsolvovaneSkolenia.GridStatusBar = CType(0, Byte)
        Me.UPanelGridZaznamyAbsolvovaneSkolenia.IsLinqDatasource = False
        Me.UPanelGridZaznamyAbsolvovaneSkolenia.jePrezeraciMod = False
        Me.UPanelGridZaznamyAbsolvovaneSkolenia.LinqIFSource = Nothing
        Me.UPanelGridZaznamyAbsolvovaneSkolenia.Location = New System.Drawing.Point(7, 7)
        Me.UPanelGridZaznamyAbsolvovaneSkolenia.MaSumary = False
        Me.UPanelGridZaznamyAbsolvovaneSkolenia.NahradnyTypPreTlacak = Nothing
        Me.UPanelGridZaznamyAbsolvovaneSkolenia.Name = "UPanelGridZaznamyAbsolvovaneSkolenia"
        Me.UPanelGridZaznamyAbsolvovaneSkolenia.NazovPracovnehoPrvku = Nothing
        Me.UPanelGridZaznamyAbsolvovaneSkolenia.NechcemNacitavatPohlady = False
        Me.UPanelGridZaznamyAbsolvovaneSkolenia.NechcemSpravuFiltrov = False
        Me.UPanelGridZaznamyAbsolvovaneSkolenia.NedavatMesiacDoTextu = False
        Me.UPanelGridZaznamyAbsolvovaneSkolenia.NotSaveRestore = False
        Me.UPanelGridZaznamyAbsolvovaneSkolenia.oAplikaciaData = Nothing
        Me.UPanelGridZaznamyAbsolvovaneSkolenia.oAplikaciaWin = Nothing
        Me.UPanelGridZaznamyAbsolvovaneSkolenia.ObdobiePanelu = Nothing
        Me.UPanelGridZaznamyAbsolvovaneSkolenia.Oid = ""
        Me.UPanelGridZaznamyAbsolvovaneSkolenia.oStlpceHelper = Nothing
        Me.UPanelGridZaznamyAbsolvovaneSkolenia.ParentPanel = Nothing
        Me.UPanelGridZaznamyAbsolvovaneSkolenia.PivotForm = Nothing
        Me.UPanelGridZaznamyAbsolvovaneSkolenia.PomObjectType = Nothing
        Me.UPanelGridZaznamyAbsolvovaneSkolenia.PovolDragDropNaPaneli = False
        Me.UPanelGridZaznamyAbsolvovaneSkolenia.PriamaTlac = False
        Me.UPanelGridZaznamyAbsolvovaneSkolenia.QuickSearchEnabled = False
        Me.UPanelGridZaznamyAbsolvovaneSkolenia.RiadkovaEditacia = False
        Me.UPanelGridZaznamyAbsolvovaneSkolenia.RokVisible = False
        Me.UPanelGridZaznamyAbsolvovaneSkolenia.SchovavatTooBar = False
        Me.UPanelGridZaznamyAbsolvovaneSkolenia.SchovavatZalozku = False
        Me.UPanelGridZaznamyAbsolvovaneSkolenia.Size = New System.Drawing.Size(941, 478)
        Me.UPanelGridZaznamyAbsolvovaneSkolenia.SpravcaRozlozeni = Nothing
        Me.UPanelGridZaznamyAbsolvovaneSkolenia.StlpcePostFix = Nothing
        Me.UPanelGridZaznamyAbsolvovaneSkolenia.StlpcePostFixPivot = Nothing
        Me.UPanelGridZaznamyAbsolvovaneSkolenia.TabIndex = 4
        Me.UPanelGridZaznamyAbsolvovaneSkolenia.Uow = Nothing
        Me.UPanelGridZaznamyAbsolvovaneSkolenia.UseQuickSearch = True
        Me.UPanelGridZaznamyAbsolvovaneSkolenia.ZakazKopia = False
        Me.UPanelGridZaznamyAbsolvovaneSkolenia.ZobrazitBarNadpis = True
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
        Me.BLayoutControlItem1.Control = Me.UPanelGridZaznamyAbsolvovaneSkolenia
        Me.BLayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlItem1.Name = "BLayoutControlItem1"
        Me.BLayoutControlItem1.Size = New System.Drawing.Size(945, 482)
        Me.BLayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem1.TextVisible = False
        '
        'GridZaznamyAbsolvovaneSkolenia
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.ClientSize = New System.Drawing.Size(955, 492)
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Name = "GridZaznamyAbsolvovaneSkolenia"
        Me.Text = resources.GetString("$this.Text")
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.BLayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents BLayoutControl1 As Fw.Win.bLayoutControl
    Friend WithEvents UPanelGridZaznamyAbsolvovaneSkolenia As uPanelGridZaznamyAbsolvovaneSkolenia
    Friend WithEvents BLayoutControlGroup1 As Fw.Win.bLayoutControlGroup
    Friend WithEvents BLayoutControlItem1 As Fw.Win.bLayoutControlItem
End Class
