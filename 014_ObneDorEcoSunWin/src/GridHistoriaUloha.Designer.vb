<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class GridHistoriaUloha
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(GridHistoriaUloha))
        Me.components = New System.ComponentModel.Container()
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.BLayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.UPanelGridUloha1 = New ObneDor.EcoSun.Win.uPanelGridUloha()
        Me.BLayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.BLayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BLayoutControl1
        '
        Me.BLayoutControl1.Controls.Add(Me.UPanelGridUloha1)
        Me.BLayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BLayoutControl1.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.Root = Me.BLayoutControlGroup1
        Me.BLayoutControl1.Size = New System.Drawing.Size(584, 261)
        Me.BLayoutControl1.TabIndex = 0
        Me.BLayoutControl1.Text = "BLayoutControl1"
        '
        'BLayoutControlGroup1
        '
        Me.BLayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[False]
        Me.BLayoutControlGroup1.GroupBordersVisible = False
        Me.BLayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.BLayoutControlItem1})
        Me.BLayoutControlGroup1.Name = "BLayoutControlGroup1"
        Me.BLayoutControlGroup1.Size = New System.Drawing.Size(584, 261)
        Me.BLayoutControlGroup1.TextVisible = False
        '
        'UPanelGridUloha1
        '
        Me.UPanelGridUloha1.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.UPanelGridUloha1.BarBackgroundColor = System.Drawing.Color.Transparent
        Me.UPanelGridUloha1.ChangeColumnsDict = Nothing
        Me.UPanelGridUloha1.DataObjectType = Nothing
        Me.UPanelGridUloha1.DataSource = Nothing
        Me.UPanelGridUloha1.DataTypeCollection = Nothing
        Me.UPanelGridUloha1.DC_Postfix = ""
        Me.UPanelGridUloha1.filteringUIContext = Nothing
        Me.UPanelGridUloha1.FormatColumnsDict = Nothing
        Me.UPanelGridUloha1.GridID = Nothing
        Me.UPanelGridUloha1.GridStatusBar = 0
        Me.UPanelGridUloha1.IsLinqDatasource = False
        Me.UPanelGridUloha1.jePrezeraciMod = False
        Me.UPanelGridUloha1.LinqIFSource = Nothing
        Me.UPanelGridUloha1.Location = New System.Drawing.Point(12, 12)
        Me.UPanelGridUloha1.MaSumary = False
        Me.UPanelGridUloha1.NahradnyTypPreTlacak = Nothing
        Me.UPanelGridUloha1.Name = "UPanelGridUloha1"
        Me.UPanelGridUloha1.NazovPracovnehoPrvku = Nothing
        Me.UPanelGridUloha1.NechcemNacitavatPohlady = False
        Me.UPanelGridUloha1.NechcemSpravuFiltrov = False
        Me.UPanelGridUloha1.NedavatMesiacDoTextu = False
        Me.UPanelGridUloha1.NotSaveRestore = False
        Me.UPanelGridUloha1.oAplikaciaData = Nothing
        Me.UPanelGridUloha1.oAplikaciaWin = Nothing
        Me.UPanelGridUloha1.ObdobiePanelu = Nothing
        Me.UPanelGridUloha1.Oid = ""
        Me.UPanelGridUloha1.oStlpceHelper = Nothing
        Me.UPanelGridUloha1.ParentPanel = Nothing
        Me.UPanelGridUloha1.PivotForm = Nothing
        Me.UPanelGridUloha1.PomObjectType = Nothing
        Me.UPanelGridUloha1.PovolDragDropNaPaneli = False
        Me.UPanelGridUloha1.PriamaTlac = False
        Me.UPanelGridUloha1.QuickSearchEnabled = False
        Me.UPanelGridUloha1.RiadkovaEditacia = False
        Me.UPanelGridUloha1.RokVisible = False
        Me.UPanelGridUloha1.SchovavatTooBar = False
        Me.UPanelGridUloha1.SchovavatZalozku = True
        Me.UPanelGridUloha1.Size = New System.Drawing.Size(560, 237)
        Me.UPanelGridUloha1.SpravcaRozlozeni = Nothing
        Me.UPanelGridUloha1.StlpcePostFix = Nothing
        Me.UPanelGridUloha1.StlpcePostFixPivot = Nothing
        Me.UPanelGridUloha1.TabIndex = 4
        Me.UPanelGridUloha1.Typ = ObneDor.EcoSun.Data.eTypPripadu.Nič
        Me.UPanelGridUloha1.Uow = Nothing
        Me.UPanelGridUloha1.UseQuickSearch = True
        Me.UPanelGridUloha1.ZakazKopia = False
        Me.UPanelGridUloha1.ZobrazitBarNadpis = True
        '
        'BLayoutControlItem1
        '
        Me.BLayoutControlItem1.Control = Me.UPanelGridUloha1
        Me.BLayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlItem1.Name = "BLayoutControlItem1"
        Me.BLayoutControlItem1.Size = New System.Drawing.Size(564, 241)
        Me.BLayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem1.TextVisible = False
        '
        'GridHistoriaUloha
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.ClientSize = New System.Drawing.Size(584, 261)
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Name = "GridHistoriaUloha"
        Me.Text = resources.GetString("$this.Text")
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.BLayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents BLayoutControl1 As ObneDor.Fw.Win.bLayoutControl
    Friend WithEvents BLayoutControlGroup1 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents UPanelGridUloha1 As ObneDor.EcoSun.Win.uPanelGridUloha
    Friend WithEvents BLayoutControlItem1 As ObneDor.Fw.Win.bLayoutControlItem
End Class
