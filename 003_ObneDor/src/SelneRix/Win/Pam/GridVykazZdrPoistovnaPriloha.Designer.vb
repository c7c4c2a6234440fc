Namespace SelneRix.Win.Pam
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class GridVykazZdrPoistovnaPriloha
    Inherits Fw.Win.bXtraForm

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
        Me.BLayoutControl1 = New Fw.Win.bLayoutControl()
        Me.UPanelGridPrilohaVykazuZP1 = New ObneDor.EcoSun.Win.Pam.uPanelGridPrilohaVykazuZP()
        Me.Root = New Fw.Win.bLayoutControlGroup()
        Me.BLayoutControlItem1 = New Fw.Win.bLayoutControlItem()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.Root, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BLayoutControl1
        '
        Me.BLayoutControl1.Controls.Add(Me.UPanelGridPrilohaVykazuZP1)
        Me.BLayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BLayoutControl1.LayoutVersion = "2"
        Me.BLayoutControl1.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.Root = Me.Root
        Me.BLayoutControl1.Size = New System.Drawing.Size(690, 400)
        Me.BLayoutControl1.TabIndex = 0
        Me.BLayoutControl1.Text = "BLayoutControl1"
        '
        'UPanelGridPrilohaVykazuZP1
        '
        Me.UPanelGridPrilohaVykazuZP1.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.UPanelGridPrilohaVykazuZP1.BarBackgroundColor = System.Drawing.Color.Transparent
        Me.UPanelGridPrilohaVykazuZP1.ChangeColumnsDict = Nothing
        Me.UPanelGridPrilohaVykazuZP1.DataObjectType = Nothing
        Me.UPanelGridPrilohaVykazuZP1.DataSource = Nothing
        Me.UPanelGridPrilohaVykazuZP1.DataTypeCollection = Nothing
        Me.UPanelGridPrilohaVykazuZP1.DC_Postfix = ""
        Me.UPanelGridPrilohaVykazuZP1.filteringUIContext = Nothing
        Me.UPanelGridPrilohaVykazuZP1.FormatColumnsDict = Nothing
        Me.UPanelGridPrilohaVykazuZP1.GridID = Nothing
        Me.UPanelGridPrilohaVykazuZP1.GridStatusBar = CType(0, Fw.Data.EnumGridStatusBarPozicia)
        Me.UPanelGridPrilohaVykazuZP1.IsLinqDatasource = False
        Me.UPanelGridPrilohaVykazuZP1.jePrezeraciMod = False
        Me.UPanelGridPrilohaVykazuZP1.LinqIFSource = Nothing
        Me.UPanelGridPrilohaVykazuZP1.Location = New System.Drawing.Point(12, 12)
        Me.UPanelGridPrilohaVykazuZP1.MaSumary = False
        Me.UPanelGridPrilohaVykazuZP1.NahradnyTypPreTlacak = Nothing
        Me.UPanelGridPrilohaVykazuZP1.Name = "UPanelGridPrilohaVykazuZP1"
        Me.UPanelGridPrilohaVykazuZP1.NazovPracovnehoPrvku = Nothing
        Me.UPanelGridPrilohaVykazuZP1.NechcemNacitavatPohlady = False
        Me.UPanelGridPrilohaVykazuZP1.NechcemSpravuFiltrov = False
        Me.UPanelGridPrilohaVykazuZP1.NedavatMesiacDoTextu = False
        Me.UPanelGridPrilohaVykazuZP1.NotSaveRestore = False
        Me.UPanelGridPrilohaVykazuZP1.oAplikaciaData = Nothing
        Me.UPanelGridPrilohaVykazuZP1.oAplikaciaWin = Nothing
        Me.UPanelGridPrilohaVykazuZP1.ObdobiePanelu = Nothing
        Me.UPanelGridPrilohaVykazuZP1.Oid = ""
        Me.UPanelGridPrilohaVykazuZP1.oStlpceHelper = Nothing
        Me.UPanelGridPrilohaVykazuZP1.ParentPanel = Nothing
        Me.UPanelGridPrilohaVykazuZP1.PivotForm = Nothing
        Me.UPanelGridPrilohaVykazuZP1.PomObjectType = Nothing
        Me.UPanelGridPrilohaVykazuZP1.PovolDragDropNaPaneli = False
        Me.UPanelGridPrilohaVykazuZP1.PriamaTlac = False
        Me.UPanelGridPrilohaVykazuZP1.QuickSearchEnabled = False
        Me.UPanelGridPrilohaVykazuZP1.RiadkovaEditacia = False
        Me.UPanelGridPrilohaVykazuZP1.RokVisible = False
        Me.UPanelGridPrilohaVykazuZP1.SchovavatTooBar = False
        Me.UPanelGridPrilohaVykazuZP1.SchovavatZalozku = False
        Me.UPanelGridPrilohaVykazuZP1.Size = New System.Drawing.Size(666, 376)
        Me.UPanelGridPrilohaVykazuZP1.SpravcaRozlozeni = Nothing
        Me.UPanelGridPrilohaVykazuZP1.StlpcePostFix = Nothing
        Me.UPanelGridPrilohaVykazuZP1.StlpcePostFixPivot = Nothing
        Me.UPanelGridPrilohaVykazuZP1.TabIndex = 4
        Me.UPanelGridPrilohaVykazuZP1.Uow = Nothing
        Me.UPanelGridPrilohaVykazuZP1.UseQuickSearch = True
        Me.UPanelGridPrilohaVykazuZP1.ZakazKopia = False
        Me.UPanelGridPrilohaVykazuZP1.ZobrazitBarNadpis = True
        '
        'Root
        '
        Me.Root.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.Root.GroupBordersVisible = False
        Me.Root.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.BLayoutControlItem1})
        Me.Root.Name = "Root"
        Me.Root.Size = New System.Drawing.Size(690, 400)
        Me.Root.TextVisible = False
        '
        'BLayoutControlItem1
        '
        Me.BLayoutControlItem1.Control = Me.UPanelGridPrilohaVykazuZP1
        Me.BLayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlItem1.Name = "BLayoutControlItem1"
        Me.BLayoutControlItem1.Size = New System.Drawing.Size(670, 380)
        Me.BLayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem1.TextVisible = False
        '
        'GridVykazZdrPoistovnaPriloha
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.ClientSize = New System.Drawing.Size(690, 400)
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Name = "GridVykazZdrPoistovnaPriloha"
        Me.Text = "Príloha výkazu ZP"
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.Root, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents BLayoutControl1 As Fw.Win.bLayoutControl
    Friend WithEvents Root As Fw.Win.bLayoutControlGroup
    Friend WithEvents UPanelGridPrilohaVykazuZP1 As uPanelGridPrilohaVykazuZP
    Friend WithEvents BLayoutControlItem1 As Fw.Win.bLayoutControlItem
End Class
End Namespace
