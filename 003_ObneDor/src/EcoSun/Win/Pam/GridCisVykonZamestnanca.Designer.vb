Namespace EcoSun.Win.Pam
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class GridCisVykonZamestnanca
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
        Me.UPanelGridCisVykonZam1 = New ObneDor.EcoSun.Win.Pam.uPanelGridCisVykonZam()
        Me.BLayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.Root, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BLayoutControl1
        '
        Me.BLayoutControl1.Controls.Add(Me.UPanelGridCisVykonZam1)
        Me.BLayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BLayoutControl1.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.Root = Me.Root
        Me.BLayoutControl1.Size = New System.Drawing.Size(469, 251)
        Me.BLayoutControl1.TabIndex = 0
        Me.BLayoutControl1.Text = "BLayoutControl1"
        Me.BLayoutControl1.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
        '
        'Root
        '
        Me.Root.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.Root.GroupBordersVisible = False
        Me.Root.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.BLayoutControlItem1})
        Me.Root.Name = "Root"
        Me.Root.Size = New System.Drawing.Size(469, 251)
        Me.Root.TextVisible = False
        '
        'UPanelGridCisVykonZam1
        '
        Me.UPanelGridCisVykonZam1.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.UPanelGridCisVykonZam1.BarBackgroundColor = System.Drawing.Color.Transparent
        Me.UPanelGridCisVykonZam1.ChangeColumnsDict = Nothing
        Me.UPanelGridCisVykonZam1.DataObjectType = Nothing
        Me.UPanelGridCisVykonZam1.DataSource = Nothing
        Me.UPanelGridCisVykonZam1.DataTypeCollection = Nothing
        Me.UPanelGridCisVykonZam1.DC_Postfix = ""
        Me.UPanelGridCisVykonZam1.ExportImport = False
        Me.UPanelGridCisVykonZam1.filteringUIContext = Nothing
        Me.UPanelGridCisVykonZam1.FormatColumnsDict = Nothing
        Me.UPanelGridCisVykonZam1.GridID = Nothing
        Me.UPanelGridCisVykonZam1.GridStatusBar = Global.ObneDor.Fw.Win.GridStatusBar.ZobrazAutoProgressBar
        Me.UPanelGridCisVykonZam1.IsLinqDatasource = False
        Me.UPanelGridCisVykonZam1.jePrezeraciMod = False
        Me.UPanelGridCisVykonZam1.KontrolovatChybneSumare = False
        Me.UPanelGridCisVykonZam1.LinqIFSource = Nothing
        Me.UPanelGridCisVykonZam1.Location = New System.Drawing.Point(12, 12)
        Me.UPanelGridCisVykonZam1.MaSumary = False
        Me.UPanelGridCisVykonZam1.NahradnyTypPreTlacak = Nothing
        Me.UPanelGridCisVykonZam1.Name = "UPanelGridCisVykonZam1"
        Me.UPanelGridCisVykonZam1.NazovPracovnehoPrvku = Nothing
        Me.UPanelGridCisVykonZam1.NechcemNacitavatPohlady = False
        Me.UPanelGridCisVykonZam1.NechcemSpravuFiltrov = False
        Me.UPanelGridCisVykonZam1.NedavatMesiacDoTextu = False
        Me.UPanelGridCisVykonZam1.NotSaveRestore = False
        Me.UPanelGridCisVykonZam1.oAplikaciaData = Nothing
        Me.UPanelGridCisVykonZam1.oAplikaciaWin = Nothing
        Me.UPanelGridCisVykonZam1.ObdobiePanelu = Nothing
        Me.UPanelGridCisVykonZam1.Oid = ""
        Me.UPanelGridCisVykonZam1.oStlpceHelper = Nothing
        Me.UPanelGridCisVykonZam1.ParentPanel = Nothing
        Me.UPanelGridCisVykonZam1.PivotForm = Nothing
        Me.UPanelGridCisVykonZam1.PomObjectType = Nothing
        Me.UPanelGridCisVykonZam1.PovolDragDropNaPaneli = False
        Me.UPanelGridCisVykonZam1.PriamaTlac = False
        Me.UPanelGridCisVykonZam1.QuickSearchEnabled = False
        Me.UPanelGridCisVykonZam1.RiadkovaEditacia = False
        Me.UPanelGridCisVykonZam1.RokVisible = False
        Me.UPanelGridCisVykonZam1.SchovavatTooBar = False
        Me.UPanelGridCisVykonZam1.SchovavatZalozku = False
        Me.UPanelGridCisVykonZam1.Size = New System.Drawing.Size(445, 227)
        Me.UPanelGridCisVykonZam1.SpravcaRozlozeni = Nothing
        Me.UPanelGridCisVykonZam1.StlpcePostFix = Nothing
        Me.UPanelGridCisVykonZam1.StlpcePostFixPivot = Nothing
        Me.UPanelGridCisVykonZam1.TabIndex = 4
        Me.UPanelGridCisVykonZam1.Uow = Nothing
        Me.UPanelGridCisVykonZam1.UseQuickSearch = True
        Me.UPanelGridCisVykonZam1.ZakazKopia = False
        Me.UPanelGridCisVykonZam1.ZobrazitBarNadpis = True
        '
        'BLayoutControlItem1
        '
        Me.BLayoutControlItem1.Control = Me.UPanelGridCisVykonZam1
        Me.BLayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlItem1.Name = "BLayoutControlItem1"
        Me.BLayoutControlItem1.Size = New System.Drawing.Size(449, 231)
        Me.BLayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem1.TextVisible = False
        '
        'GridCisVykonZamestnanca
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.ClientSize = New System.Drawing.Size(469, 251)
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Name = "GridCisVykonZamestnanca"
        Me.Text = "Číselník výkonu zamestnanca"
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.Root, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents BLayoutControl1 As ObneDor.Fw.Win.bLayoutControl
    Friend WithEvents Root As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents UPanelGridCisVykonZam1 As ObneDor.EcoSun.Win.Pam.uPanelGridCisVykonZam
    Friend WithEvents BLayoutControlItem1 As ObneDor.Fw.Win.bLayoutControlItem
End Class
End Namespace
