Namespace EcoSun.Win.Pam
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class GridZamesZdravotPostih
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
        Me.UPanelGridZdravPostihnuti1 = New ObneDor.EcoSun.Win.Pam.uPanelGridZdravPostihnuti()
        Me.BLayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.Root, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BLayoutControl1
        '
        Me.BLayoutControl1.Controls.Add(Me.UPanelGridZdravPostihnuti1)
        Me.BLayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BLayoutControl1.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.Root = Me.Root
        Me.BLayoutControl1.Size = New System.Drawing.Size(529, 246)
        Me.BLayoutControl1.TabIndex = 0
        Me.BLayoutControl1.Text = "BLayoutControl1"
        '
        'Root
        '
        Me.Root.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.Root.GroupBordersVisible = False
        Me.Root.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.BLayoutControlItem1})
        Me.Root.Name = "Root"
        Me.Root.Size = New System.Drawing.Size(529, 246)
        Me.Root.TextVisible = False
        '
        'UPanelGridZdravPostihnuti1
        '
        Me.UPanelGridZdravPostihnuti1.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.UPanelGridZdravPostihnuti1.BarBackgroundColor = System.Drawing.Color.Transparent
        Me.UPanelGridZdravPostihnuti1.ChangeColumnsDict = Nothing
        Me.UPanelGridZdravPostihnuti1.DataObjectType = Nothing
        Me.UPanelGridZdravPostihnuti1.DataSource = Nothing
        Me.UPanelGridZdravPostihnuti1.DataTypeCollection = Nothing
        Me.UPanelGridZdravPostihnuti1.DC_Postfix = ""
        Me.UPanelGridZdravPostihnuti1.ExportImport = False
        Me.UPanelGridZdravPostihnuti1.filteringUIContext = Nothing
        Me.UPanelGridZdravPostihnuti1.FormatColumnsDict = Nothing
        Me.UPanelGridZdravPostihnuti1.GridID = Nothing
        Me.UPanelGridZdravPostihnuti1.GridStatusBar = ObneDor.Fw.Win.enumPanelData.normal
        Me.UPanelGridZdravPostihnuti1.IsLinqDatasource = False
        Me.UPanelGridZdravPostihnuti1.jePrezeraciMod = False
        Me.UPanelGridZdravPostihnuti1.LinqIFSource = Nothing
        Me.UPanelGridZdravPostihnuti1.Location = New System.Drawing.Point(12, 12)
        Me.UPanelGridZdravPostihnuti1.MaSumary = False
        Me.UPanelGridZdravPostihnuti1.NahradnyTypPreTlacak = Nothing
        Me.UPanelGridZdravPostihnuti1.Name = "UPanelGridZdravPostihnuti1"
        Me.UPanelGridZdravPostihnuti1.NazovPracovnehoPrvku = Nothing
        Me.UPanelGridZdravPostihnuti1.NechcemNacitavatPohlady = False
        Me.UPanelGridZdravPostihnuti1.NechcemSpravuFiltrov = False
        Me.UPanelGridZdravPostihnuti1.NedavatMesiacDoTextu = False
        Me.UPanelGridZdravPostihnuti1.NotSaveRestore = False
        Me.UPanelGridZdravPostihnuti1.oAplikaciaData = Nothing
        Me.UPanelGridZdravPostihnuti1.oAplikaciaWin = Nothing
        Me.UPanelGridZdravPostihnuti1.ObdobiePanelu = Nothing
        Me.UPanelGridZdravPostihnuti1.Oid = ""
        Me.UPanelGridZdravPostihnuti1.oStlpceHelper = Nothing
        Me.UPanelGridZdravPostihnuti1.ParentPanel = Nothing
        Me.UPanelGridZdravPostihnuti1.PivotForm = Nothing
        Me.UPanelGridZdravPostihnuti1.PomObjectType = Nothing
        Me.UPanelGridZdravPostihnuti1.PovolDragDropNaPaneli = False
        Me.UPanelGridZdravPostihnuti1.PriamaTlac = False
        Me.UPanelGridZdravPostihnuti1.QuickSearchEnabled = False
        Me.UPanelGridZdravPostihnuti1.RiadkovaEditacia = False
        Me.UPanelGridZdravPostihnuti1.RokVisible = False
        Me.UPanelGridZdravPostihnuti1.SchovavatTooBar = False
        Me.UPanelGridZdravPostihnuti1.SchovavatZalozku = False
        Me.UPanelGridZdravPostihnuti1.Size = New System.Drawing.Size(505, 222)
        Me.UPanelGridZdravPostihnuti1.SpravcaRozlozeni = Nothing
        Me.UPanelGridZdravPostihnuti1.StlpcePostFix = Nothing
        Me.UPanelGridZdravPostihnuti1.StlpcePostFixPivot = Nothing
        Me.UPanelGridZdravPostihnuti1.TabIndex = 4
        Me.UPanelGridZdravPostihnuti1.Uow = Nothing
        Me.UPanelGridZdravPostihnuti1.UseQuickSearch = True
        Me.UPanelGridZdravPostihnuti1.ZakazKopia = False
        Me.UPanelGridZdravPostihnuti1.ZobrazitBarNadpis = True
        '
        'BLayoutControlItem1
        '
        Me.BLayoutControlItem1.Control = Me.UPanelGridZdravPostihnuti1
        Me.BLayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlItem1.Name = "BLayoutControlItem1"
        Me.BLayoutControlItem1.Size = New System.Drawing.Size(509, 226)
        Me.BLayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem1.TextVisible = False
        '
        'GridZamesZdravotPostih
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.ClientSize = New System.Drawing.Size(529, 246)
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Name = "GridZamesZdravotPostih"
        Me.Text = "Zamestnanci so zdravot. postih. (RV PPZP)"
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.Root, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents BLayoutControl1 As ObneDor.Fw.Win.bLayoutControl
    Friend WithEvents Root As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents UPanelGridZdravPostihnuti1 As ObneDor.EcoSun.Win.Pam.uPanelGridZdravPostihnuti
    Friend WithEvents BLayoutControlItem1 As ObneDor.Fw.Win.bLayoutControlItem
End Class
End Namespace
