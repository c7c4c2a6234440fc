<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class GridVyberUcastnikov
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(GridVyberUcastnikov))
        Me.components = New System.ComponentModel.Container()
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.UPanelGridZaznamyAbsolvovaneSkolenia = New ObneDor.EcoSun.Win.uPanelGridZaznamyAbsolvovaneSkolenia()
        Me.UPanelGridVyberUcastnikov = New ObneDor.EcoSun.Win.uPanelGridVyberUcastnikov()
        Me.Root = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.BLayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.SplitterItem1 = New DevExpress.XtraLayout.SplitterItem()
        Me.BLayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.Root, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SplitterItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BLayoutControl1
        '
        Me.BLayoutControl1.Controls.Add(Me.UPanelGridZaznamyAbsolvovaneSkolenia)
        Me.BLayoutControl1.Controls.Add(Me.UPanelGridVyberUcastnikov)
        Me.BLayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BLayoutControl1.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(701, 221, 650, 400)
        Me.BLayoutControl1.Root = Me.Root
        Me.BLayoutControl1.Size = New System.Drawing.Size(781, 469)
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
        Me.UPanelGridZaznamyAbsolvovaneSkolenia.GridStatusBar = Nothing
        Me.UPanelGridZaznamyAbsolvovaneSkolenia.IsLinqDatasource = False
        Me.UPanelGridZaznamyAbsolvovaneSkolenia.jePrezeraciMod = False
        Me.UPanelGridZaznamyAbsolvovaneSkolenia.LinqIFSource = Nothing
        Me.UPanelGridZaznamyAbsolvovaneSkolenia.Location = New System.Drawing.Point(12, 224)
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
        Me.UPanelGridZaznamyAbsolvovaneSkolenia.Size = New System.Drawing.Size(757, 233)
        Me.UPanelGridZaznamyAbsolvovaneSkolenia.SpravcaRozlozeni = Nothing
        Me.UPanelGridZaznamyAbsolvovaneSkolenia.StlpcePostFix = Nothing
        Me.UPanelGridZaznamyAbsolvovaneSkolenia.StlpcePostFixPivot = Nothing
        Me.UPanelGridZaznamyAbsolvovaneSkolenia.TabIndex = 5
        Me.UPanelGridZaznamyAbsolvovaneSkolenia.Uow = Nothing
        Me.UPanelGridZaznamyAbsolvovaneSkolenia.UseQuickSearch = True
        Me.UPanelGridZaznamyAbsolvovaneSkolenia.ZakazKopia = False
        Me.UPanelGridZaznamyAbsolvovaneSkolenia.ZobrazitBarNadpis = True
        '
        'UPanelGridVyberUcastnikov
        '
        Me.UPanelGridVyberUcastnikov.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.UPanelGridVyberUcastnikov.BarBackgroundColor = System.Drawing.Color.Transparent
        Me.UPanelGridVyberUcastnikov.ChangeColumnsDict = Nothing
        Me.UPanelGridVyberUcastnikov.DataObjectType = Nothing
        Me.UPanelGridVyberUcastnikov.DataSource = Nothing
        Me.UPanelGridVyberUcastnikov.DataTypeCollection = Nothing
        Me.UPanelGridVyberUcastnikov.DC_Postfix = ""
        Me.UPanelGridVyberUcastnikov.filteringUIContext = Nothing
        Me.UPanelGridVyberUcastnikov.FormatColumnsDict = Nothing
        Me.UPanelGridVyberUcastnikov.GridID = Nothing
        Me.UPanelGridVyberUcastnikov.GridStatusBar = Nothing
        Me.UPanelGridVyberUcastnikov.IsLinqDatasource = False
        Me.UPanelGridVyberUcastnikov.jePrezeraciMod = False
        Me.UPanelGridVyberUcastnikov.LinqIFSource = Nothing
        Me.UPanelGridVyberUcastnikov.Location = New System.Drawing.Point(12, 12)
        Me.UPanelGridVyberUcastnikov.MaSumary = False
        Me.UPanelGridVyberUcastnikov.NahradnyTypPreTlacak = Nothing
        Me.UPanelGridVyberUcastnikov.Name = "UPanelGridVyberUcastnikov"
        Me.UPanelGridVyberUcastnikov.NazovPracovnehoPrvku = Nothing
        Me.UPanelGridVyberUcastnikov.NechcemNacitavatPohlady = False
        Me.UPanelGridVyberUcastnikov.NechcemSpravuFiltrov = False
        Me.UPanelGridVyberUcastnikov.NedavatMesiacDoTextu = False
        Me.UPanelGridVyberUcastnikov.NotSaveRestore = False
        Me.UPanelGridVyberUcastnikov.oAplikaciaData = Nothing
        Me.UPanelGridVyberUcastnikov.oAplikaciaWin = Nothing
        Me.UPanelGridVyberUcastnikov.ObdobiePanelu = Nothing
        Me.UPanelGridVyberUcastnikov.Oid = ""
        Me.UPanelGridVyberUcastnikov.oStlpceHelper = Nothing
        Me.UPanelGridVyberUcastnikov.ParentPanel = Nothing
        Me.UPanelGridVyberUcastnikov.PivotForm = Nothing
        Me.UPanelGridVyberUcastnikov.PomObjectType = Nothing
        Me.UPanelGridVyberUcastnikov.PovolDragDropNaPaneli = False
        Me.UPanelGridVyberUcastnikov.PriamaTlac = False
        Me.UPanelGridVyberUcastnikov.QuickSearchEnabled = False
        Me.UPanelGridVyberUcastnikov.RiadkovaEditacia = False
        Me.UPanelGridVyberUcastnikov.RokVisible = False
        Me.UPanelGridVyberUcastnikov.SchovavatTooBar = False
        Me.UPanelGridVyberUcastnikov.SchovavatZalozku = False
        Me.UPanelGridVyberUcastnikov.Size = New System.Drawing.Size(757, 203)
        Me.UPanelGridVyberUcastnikov.SpravcaRozlozeni = Nothing
        Me.UPanelGridVyberUcastnikov.StlpcePostFix = Nothing
        Me.UPanelGridVyberUcastnikov.StlpcePostFixPivot = Nothing
        Me.UPanelGridVyberUcastnikov.TabIndex = 4
        Me.UPanelGridVyberUcastnikov.Uow = Nothing
        Me.UPanelGridVyberUcastnikov.UseQuickSearch = True
        Me.UPanelGridVyberUcastnikov.ZakazKopia = False
        Me.UPanelGridVyberUcastnikov.ZobrazitBarNadpis = True
        '
        'Root
        '
        Me.Root.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.Root.GroupBordersVisible = False
        Me.Root.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.BLayoutControlItem1, Me.SplitterItem1, Me.BLayoutControlItem2})
        Me.Root.Name = "Root"
        Me.Root.Size = New System.Drawing.Size(781, 469)
        Me.Root.TextVisible = False
        '
        'BLayoutControlItem1
        '
        Me.BLayoutControlItem1.Control = Me.UPanelGridVyberUcastnikov
        Me.BLayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlItem1.Name = "BLayoutControlItem1"
        Me.BLayoutControlItem1.Size = New System.Drawing.Size(761, 207)
        Me.BLayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem1.TextVisible = False
        '
        'SplitterItem1
        '
        Me.SplitterItem1.AllowHotTrack = True
        Me.SplitterItem1.Location = New System.Drawing.Point(0, 207)
        Me.SplitterItem1.Name = "SplitterItem1"
        Me.SplitterItem1.Size = New System.Drawing.Size(761, 5)
        '
        'BLayoutControlItem2
        '
        Me.BLayoutControlItem2.Control = Me.UPanelGridZaznamyAbsolvovaneSkolenia
        Me.BLayoutControlItem2.Location = New System.Drawing.Point(0, 212)
        Me.BLayoutControlItem2.Name = "BLayoutControlItem2"
        Me.BLayoutControlItem2.Size = New System.Drawing.Size(761, 237)
        Me.BLayoutControlItem2.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem2.TextVisible = False
        '
        'GridVyberUcastnikov
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.ClientSize = New System.Drawing.Size(781, 469)
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Name = "GridVyberUcastnikov"
        Me.Text = resources.GetString("$this.Text")
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.Root, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SplitterItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents BLayoutControl1 As ObneDor.Fw.Win.bLayoutControl
    Friend WithEvents Root As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents UPanelGridVyberUcastnikov As ObneDor.EcoSun.Win.uPanelGridVyberUcastnikov
    Friend WithEvents BLayoutControlItem1 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents SplitterItem1 As DevExpress.XtraLayout.SplitterItem
    Friend WithEvents UPanelGridZaznamyAbsolvovaneSkolenia As ObneDor.EcoSun.Win.uPanelGridZaznamyAbsolvovaneSkolenia
    Friend WithEvents BLayoutControlItem2 As ObneDor.Fw.Win.bLayoutControlItem
End Class
