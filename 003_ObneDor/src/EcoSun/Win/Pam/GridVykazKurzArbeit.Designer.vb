Namespace EcoSun.Win.Pam
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class GridVykazKurzArbeit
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
        Me.UPanelGridVykazKurzArbeit1 = New ObneDor.EcoSun.Win.Pam.uPanelGridVykazKurzArbeit()
        Me.BLayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.Root, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BLayoutControl1
        '
        Me.BLayoutControl1.Controls.Add(Me.UPanelGridVykazKurzArbeit1)
        Me.BLayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BLayoutControl1.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.Root = Me.Root
        Me.BLayoutControl1.Size = New System.Drawing.Size(1000, 493)
        Me.BLayoutControl1.TabIndex = 0
        Me.BLayoutControl1.Text = "BLayoutControl1"
        '
        'Root
        '
        Me.Root.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.Root.GroupBordersVisible = False
        Me.Root.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.BLayoutControlItem1})
        Me.Root.Name = "Root"
        Me.Root.Size = New System.Drawing.Size(1000, 493)
        Me.Root.TextVisible = False
        '
        'UPanelGridVykazKurzArbeit1
        '
        Me.UPanelGridVykazKurzArbeit1.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.UPanelGridVykazKurzArbeit1.BarBackgroundColor = System.Drawing.Color.Transparent
        Me.UPanelGridVykazKurzArbeit1.ChangeColumnsDict = Nothing
        Me.UPanelGridVykazKurzArbeit1.DataObjectType = Nothing
        Me.UPanelGridVykazKurzArbeit1.DataSource = Nothing
        Me.UPanelGridVykazKurzArbeit1.DataTypeCollection = Nothing
        Me.UPanelGridVykazKurzArbeit1.DC_Postfix = ""
        Me.UPanelGridVykazKurzArbeit1.filteringUIContext = Nothing
        Me.UPanelGridVykazKurzArbeit1.FormatColumnsDict = Nothing
        Me.UPanelGridVykazKurzArbeit1.GridID = Nothing
        Me.UPanelGridVykazKurzArbeit1.GridStatusBar = 0
        Me.UPanelGridVykazKurzArbeit1.IsLinqDatasource = False
        Me.UPanelGridVykazKurzArbeit1.jePrezeraciMod = False
        Me.UPanelGridVykazKurzArbeit1.LinqIFSource = Nothing
        Me.UPanelGridVykazKurzArbeit1.Location = New System.Drawing.Point(12, 12)
        Me.UPanelGridVykazKurzArbeit1.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.UPanelGridVykazKurzArbeit1.MaSumary = False
        Me.UPanelGridVykazKurzArbeit1.NahradnyTypPreTlacak = Nothing
        Me.UPanelGridVykazKurzArbeit1.Name = "UPanelGridVykazKurzArbeit1"
        Me.UPanelGridVykazKurzArbeit1.NazovPracovnehoPrvku = Nothing
        Me.UPanelGridVykazKurzArbeit1.NechcemNacitavatPohlady = False
        Me.UPanelGridVykazKurzArbeit1.NechcemSpravuFiltrov = False
        Me.UPanelGridVykazKurzArbeit1.NedavatMesiacDoTextu = False
        Me.UPanelGridVykazKurzArbeit1.NotSaveRestore = False
        Me.UPanelGridVykazKurzArbeit1.oAplikaciaData = Nothing
        Me.UPanelGridVykazKurzArbeit1.oAplikaciaWin = Nothing
        Me.UPanelGridVykazKurzArbeit1.ObdobiePanelu = Nothing
        Me.UPanelGridVykazKurzArbeit1.Oid = ""
        Me.UPanelGridVykazKurzArbeit1.oStlpceHelper = Nothing
        Me.UPanelGridVykazKurzArbeit1.ParentPanel = Nothing
        Me.UPanelGridVykazKurzArbeit1.PivotForm = Nothing
        Me.UPanelGridVykazKurzArbeit1.PomObjectType = Nothing
        Me.UPanelGridVykazKurzArbeit1.PovolDragDropNaPaneli = False
        Me.UPanelGridVykazKurzArbeit1.PriamaTlac = False
        Me.UPanelGridVykazKurzArbeit1.QuickSearchEnabled = False
        Me.UPanelGridVykazKurzArbeit1.RiadkovaEditacia = False
        Me.UPanelGridVykazKurzArbeit1.RokVisible = False
        Me.UPanelGridVykazKurzArbeit1.SchovavatTooBar = False
        Me.UPanelGridVykazKurzArbeit1.SchovavatZalozku = False
        Me.UPanelGridVykazKurzArbeit1.Size = New System.Drawing.Size(976, 469)
        Me.UPanelGridVykazKurzArbeit1.SpravcaRozlozeni = Nothing
        Me.UPanelGridVykazKurzArbeit1.StlpcePostFix = Nothing
        Me.UPanelGridVykazKurzArbeit1.StlpcePostFixPivot = Nothing
        Me.UPanelGridVykazKurzArbeit1.TabIndex = 4
        Me.UPanelGridVykazKurzArbeit1.Uow = Nothing
        Me.UPanelGridVykazKurzArbeit1.UseQuickSearch = True
        Me.UPanelGridVykazKurzArbeit1.ZakazKopia = False
        Me.UPanelGridVykazKurzArbeit1.ZobrazitBarNadpis = True
        '
        'BLayoutControlItem1
        '
        Me.BLayoutControlItem1.Control = Me.UPanelGridVykazKurzArbeit1
        Me.BLayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlItem1.Name = "BLayoutControlItem1"
        Me.BLayoutControlItem1.Size = New System.Drawing.Size(980, 473)
        Me.BLayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem1.TextVisible = False
        '
        'GridVykazKurzArbeit
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(9.0!, 19.0!)
        Me.ClientSize = New System.Drawing.Size(1000, 493)
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Name = "GridVykazKurzArbeit"
        Me.Text = "Výkaz na podporu finančnej pomoci"
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.Root, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents BLayoutControl1 As Fw.Win.bLayoutControl
    Friend WithEvents Root As Fw.Win.bLayoutControlGroup
    Friend WithEvents UPanelGridVykazKurzArbeit1 As EcoSun.Win.Pam.uPanelGridVykazKurzArbeit
    Friend WithEvents BLayoutControlItem1 As Fw.Win.bLayoutControlItem
End Class
End Namespace
