Namespace EcoSun.Win.Pam
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class GridPamZakazka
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
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(GridPamZakazka))
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl
        Me.UPanelGridPamZakazka1 = New ObneDor.EcoSun.Win.Pam.uPanelGridPamZakazka
        Me.LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup
        Me.LayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BLayoutControl1
        '
        Me.BLayoutControl1.Controls.Add(Me.UPanelGridPamZakazka1)
        Me.BLayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BLayoutControl1.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.Root = Me.LayoutControlGroup1
        Me.BLayoutControl1.Size = New System.Drawing.Size(826, 410)
        Me.BLayoutControl1.TabIndex = 0
        Me.BLayoutControl1.Text = "BLayoutControl1"
        '
        'UPanelGridPamZakazka1
        '
        Me.UPanelGridPamZakazka1.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.UPanelGridPamZakazka1.BarBackgroundColor = System.Drawing.Color.Transparent
        Me.UPanelGridPamZakazka1.ChangeColumnsDict = Nothing
        Me.UPanelGridPamZakazka1.DataObjectType = Nothing
        Me.UPanelGridPamZakazka1.DataSource = Nothing
        Me.UPanelGridPamZakazka1.DataTypeCollection = Nothing
        Me.UPanelGridPamZakazka1.DC_Postfix = ""
        Me.UPanelGridPamZakazka1.filteringUIContext = Nothing
        Me.UPanelGridPamZakazka1.FormatColumnsDict = Nothing
        Me.UPanelGridPamZakazka1.GridID = Nothing
        Me.UPanelGridPamZakazka1.GridStatusBar = CType(0, Short)
        Me.UPanelGridPamZakazka1.IsLinqDatasource = False
        Me.UPanelGridPamZakazka1.jePrezeraciMod = False
        Me.UPanelGridPamZakazka1.LinqIFSource = Nothing
        Me.UPanelGridPamZakazka1.Location = New System.Drawing.Point(12, 12)
        Me.UPanelGridPamZakazka1.MaSumary = False
        Me.UPanelGridPamZakazka1.NahradnyTypPreTlacak = Nothing
        Me.UPanelGridPamZakazka1.Name = "UPanelGridPamZakazka1"
        Me.UPanelGridPamZakazka1.NazovPracovnehoPrvku = Nothing
        Me.UPanelGridPamZakazka1.NechcemNacitavatPohlady = False
        Me.UPanelGridPamZakazka1.NechcemSpravuFiltrov = False
        Me.UPanelGridPamZakazka1.NotSaveRestore = False
        Me.UPanelGridPamZakazka1.oAplikaciaData = Nothing
        Me.UPanelGridPamZakazka1.oAplikaciaWin = Nothing
        Me.UPanelGridPamZakazka1.ObdobiePanelu = Nothing
        Me.UPanelGridPamZakazka1.ParentPanel = Nothing
        Me.UPanelGridPamZakazka1.PivotForm = Nothing
        Me.UPanelGridPamZakazka1.PovolDragDropNaPaneli = False
        Me.UPanelGridPamZakazka1.PriamaTlac = False
        Me.UPanelGridPamZakazka1.QuickSearchEnabled = False
        Me.UPanelGridPamZakazka1.RiadkovaEditacia = False
        Me.UPanelGridPamZakazka1.RokVisible = True
        Me.UPanelGridPamZakazka1.SchovavatTooBar = False
        Me.UPanelGridPamZakazka1.SchovavatZalozku = False
        Me.UPanelGridPamZakazka1.Size = New System.Drawing.Size(802, 386)
        Me.UPanelGridPamZakazka1.SpravcaRozlozeni = Nothing
        Me.UPanelGridPamZakazka1.StlpcePostFix = Nothing
        Me.UPanelGridPamZakazka1.StlpcePostFixPivot = Nothing
        Me.UPanelGridPamZakazka1.TabIndex = 4
        Me.UPanelGridPamZakazka1.Uow = Nothing
        Me.UPanelGridPamZakazka1.UseQuickSearch = True
        Me.UPanelGridPamZakazka1.ZakazKopia = False
        Me.UPanelGridPamZakazka1.ZobrazitBarNadpis = True
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[False]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1})
        Me.LayoutControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup1.Name = "LayoutControlGroup1"
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(826, 410)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.UPanelGridPamZakazka1
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(806, 390)
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem1.TextVisible = False
        '
        'GridPamZakazka
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.ClientSize = New System.Drawing.Size(826, 410)
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Name = "GridPamZakazka"
        Me.RokVisible = True
        Me.Text = "Evidencia zákaziek"
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents BLayoutControl1 As ObneDor.Fw.Win.bLayoutControl
    Friend WithEvents LayoutControlGroup1 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents UPanelGridPamZakazka1 As uPanelGridPamZakazka
    Friend WithEvents LayoutControlItem1 As ObneDor.Fw.Win.bLayoutControlItem
End Class
End Namespace
