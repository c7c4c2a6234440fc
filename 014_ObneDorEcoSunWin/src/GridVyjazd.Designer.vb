<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class GridVyjazd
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(GridVyjazd))
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.BXtraTabControl1 = New ObneDor.Fw.Win.bXtraTabControl()
        Me.BXtraTabPagePrilohy = New ObneDor.Fw.Win.bXtraTabPage()
        Me.UPanelGridVyjazd = New uPanelGridVyjazd()
        Me.BLayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.BLayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.BXtraTabControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BXtraTabControl1.SuspendLayout()
        CType(Me.BLayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BLayoutControl1
        '
        Me.BLayoutControl1.Controls.Add(Me.BXtraTabControl1)
        Me.BLayoutControl1.Controls.Add(Me.UPanelGridVyjazd)
        Me.BLayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BLayoutControl1.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.Root = Me.BLayoutControlGroup1
        Me.BLayoutControl1.Size = New System.Drawing.Size(784, 561)
        Me.BLayoutControl1.TabIndex = 0
        Me.BLayoutControl1.Text = "BLayoutControl1"
        '
        'BXtraTabControl1
        '
        Me.BXtraTabControl1.AllowDrop = True
        Me.BXtraTabControl1.Location = New System.Drawing.Point(12, 282)
        Me.BXtraTabControl1.Name = "BXtraTabControl1"
        Me.BXtraTabControl1.NoRestoreFromStorage = False
        Me.BXtraTabControl1.SelectedTabPage = Me.BXtraTabPagePrilohy
        Me.BXtraTabControl1.Size = New System.Drawing.Size(760, 267)
        Me.BXtraTabControl1.TabIndex = 5
        Me.BXtraTabControl1.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.BXtraTabPagePrilohy})
        Me.BXtraTabControl1.TabStop = False
        '
        'BXtraTabPagePrilohy
        '
        Me.BXtraTabPagePrilohy.Name = "BXtraTabPagePrilohy"
        Me.BXtraTabPagePrilohy.PageVisibleByUser = True
        Me.BXtraTabPagePrilohy.PageVisibleOnFirstStart = True
        Me.BXtraTabPagePrilohy.RefreshPanelDataOnDeactivate = False
        Me.BXtraTabPagePrilohy.Size = New System.Drawing.Size(754, 239)
        Me.BXtraTabPagePrilohy.Text = resources.GetString("BXtraTabPagePrilohy.Text")
        Me.BXtraTabPagePrilohy.Visibility = True
        '
        'UPanelGridVyjazd
        '
        Me.UPanelGridVyjazd.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.UPanelGridVyjazd.BarBackgroundColor = System.Drawing.Color.Transparent
        Me.UPanelGridVyjazd.ChangeColumnsDict = Nothing
        Me.UPanelGridVyjazd.DataObjectType = Nothing
        Me.UPanelGridVyjazd.DataSource = Nothing
        Me.UPanelGridVyjazd.DataTypeCollection = Nothing
        Me.UPanelGridVyjazd.DC_Postfix = ""
        Me.UPanelGridVyjazd.filteringUIContext = Nothing
        Me.UPanelGridVyjazd.FormatColumnsDict = Nothing
        Me.UPanelGridVyjazd.GridID = Nothing
        Me.UPanelGridVyjazd.GridStatusBar = ObneDor.Fw.Win.Moznosti.Predvolene
        Me.UPanelGridVyjazd.IsLinqDatasource = False
        Me.UPanelGridVyjazd.jePrezeraciMod = False
        Me.UPanelGridVyjazd.LinqIFSource = Nothing
        Me.UPanelGridVyjazd.Location = New System.Drawing.Point(12, 12)
        Me.UPanelGridVyjazd.MaSumary = False
        Me.UPanelGridVyjazd.NahradnyTypPreTlacak = Nothing
        Me.UPanelGridVyjazd.Name = "UPanelGridVyjazd"
        Me.UPanelGridVyjazd.NazovPracovnehoPrvku = Nothing
        Me.UPanelGridVyjazd.NechcemNacitavatPohlady = False
        Me.UPanelGridVyjazd.NechcemSpravuFiltrov = False
        Me.UPanelGridVyjazd.NotSaveRestore = False
        Me.UPanelGridVyjazd.oAplikaciaData = Nothing
        Me.UPanelGridVyjazd.oAplikaciaWin = Nothing
        Me.UPanelGridVyjazd.ObdobiePanelu = Nothing
        Me.UPanelGridVyjazd.Oid = ""
        Me.UPanelGridVyjazd.ParentPanel = Nothing
        Me.UPanelGridVyjazd.PivotForm = Nothing
        Me.UPanelGridVyjazd.PomObjectType = Nothing
        Me.UPanelGridVyjazd.PovolDragDropNaPaneli = False
        Me.UPanelGridVyjazd.PriamaTlac = False
        Me.UPanelGridVyjazd.QuickSearchEnabled = False
        Me.UPanelGridVyjazd.RiadkovaEditacia = False
        Me.UPanelGridVyjazd.RokVisible = False
        Me.UPanelGridVyjazd.SchovavatTooBar = False
        Me.UPanelGridVyjazd.SchovavatZalozku = False
        Me.UPanelGridVyjazd.Size = New System.Drawing.Size(760, 266)
        Me.UPanelGridVyjazd.SpravcaRozlozeni = Nothing
        Me.UPanelGridVyjazd.StlpcePostFix = Nothing
        Me.UPanelGridVyjazd.StlpcePostFixPivot = Nothing
        Me.UPanelGridVyjazd.TabIndex = 4
        Me.UPanelGridVyjazd.Uow = Nothing
        Me.UPanelGridVyjazd.UseQuickSearch = True
        Me.UPanelGridVyjazd.ZakazKopia = False
        Me.UPanelGridVyjazd.ZobrazitBarNadpis = True
        '
        'BLayoutControlGroup1
        '
        Me.BLayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLayoutControlGroup1.GroupBordersVisible = False
        Me.BLayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.BLayoutControlItem1, Me.BLayoutControlItem2})
        Me.BLayoutControlGroup1.Name = "BLayoutControlGroup1"
        Me.BLayoutControlGroup1.Size = New System.Drawing.Size(784, 561)
        Me.BLayoutControlGroup1.TextVisible = False
        '
        'BLayoutControlItem1
        '
        Me.BLayoutControlItem1.Control = Me.UPanelGridVyjazd
        Me.BLayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlItem1.Name = "BLayoutControlItem1"
        Me.BLayoutControlItem1.Size = New System.Drawing.Size(764, 270)
        Me.BLayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem1.TextVisible = False
        '
        'BLayoutControlItem2
        '
        Me.BLayoutControlItem2.Control = Me.BXtraTabControl1
        Me.BLayoutControlItem2.Location = New System.Drawing.Point(0, 270)
        Me.BLayoutControlItem2.Name = "BLayoutControlItem2"
        Me.BLayoutControlItem2.Size = New System.Drawing.Size(764, 271)
        Me.BLayoutControlItem2.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem2.TextVisible = False
        '
        'GridVyjazd
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.ClientSize = New System.Drawing.Size(784, 561)
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Name = "GridVyjazd"
        Me.Text = resources.GetString("$this.Text")
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.BXtraTabControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BXtraTabControl1.ResumeLayout(False)
        CType(Me.BLayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents BLayoutControl1 As ObneDor.Fw.Win.bLayoutControl
    Friend WithEvents BLayoutControlGroup1 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents UPanelGridVyjazd As uPanelGridVyjazd
    Friend WithEvents BLayoutControlItem1 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BXtraTabControl1 As ObneDor.Fw.Win.bXtraTabControl
    Friend WithEvents BXtraTabPagePrilohy As ObneDor.Fw.Win.bXtraTabPage
    Friend WithEvents BLayoutControlItem2 As ObneDor.Fw.Win.bLayoutControlItem
End Class
