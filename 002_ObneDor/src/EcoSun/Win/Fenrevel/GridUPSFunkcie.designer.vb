Namespace EcoSun.Win.Fenrevel
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class GridUPSFunkcie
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
        Me.BLayoutControlMain = New ObneDor.Fw.Win.bLayoutControl()
        Me.BLayoutControlGroupRoot = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.PanelGridUPSFunkcie = New ObneDor.EcoSun.Win.Fenrevel.uPanelGridUPSFunkcie()
        Me.BLayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        CType(Me.BLayoutControlMain, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControlMain.SuspendLayout()
        CType(Me.BLayoutControlGroupRoot, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BLayoutControlMain
        '
        Me.BLayoutControlMain.Controls.Add(Me.PanelGridUPSFunkcie)
        Me.BLayoutControlMain.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BLayoutControlMain.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlMain.Name = "BLayoutControlMain"
        Me.BLayoutControlMain.Root = Me.BLayoutControlGroupRoot
        Me.BLayoutControlMain.Size = New System.Drawing.Size(873, 455)
        Me.BLayoutControlMain.TabIndex = 0
        '
        'BLayoutControlGroupRoot
        '
        Me.BLayoutControlGroupRoot.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLayoutControlGroupRoot.GroupBordersVisible = False
        Me.BLayoutControlGroupRoot.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.BLayoutControlItem1})
        Me.BLayoutControlGroupRoot.Name = "BLayoutControlGroupRoot"
        Me.BLayoutControlGroupRoot.Size = New System.Drawing.Size(873, 455)
        Me.BLayoutControlGroupRoot.TextVisible = False
        '
        'PanelGridUPSFunkcie
        '
        Me.PanelGridUPSFunkcie.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.PanelGridUPSFunkcie.BarBackgroundColor = System.Drawing.Color.Transparent
        Me.PanelGridUPSFunkcie.ChangeColumnsDict = Nothing
        Me.PanelGridUPSFunkcie.DataObjectType = Nothing
        Me.PanelGridUPSFunkcie.DataSource = Nothing
        Me.PanelGridUPSFunkcie.DataTypeCollection = Nothing
        Me.PanelGridUPSFunkcie.DC_Postfix = ""
        Me.PanelGridUPSFunkcie.filteringUIContext = Nothing
        Me.PanelGridUPSFunkcie.FormatColumnsDict = Nothing
        Me.PanelGridUPSFunkcie.GridID = Nothing
        Me.PanelGridUPSFunkcie.GridStatusBar = ObneDor.Fw.Win.GridStatusBar.[Default]
        Me.PanelGridUPSFunkcie.IsLinqDatasource = False
        Me.PanelGridUPSFunkcie.jePrezeraciMod = False
        Me.PanelGridUPSFunkcie.LinqIFSource = Nothing
        Me.PanelGridUPSFunkcie.Location = New System.Drawing.Point(12, 12)
        Me.PanelGridUPSFunkcie.MaSumary = False
        Me.PanelGridUPSFunkcie.NahradnyTypPreTlacak = Nothing
        Me.PanelGridUPSFunkcie.Name = "PanelGridUPSFunkcie"
        Me.PanelGridUPSFunkcie.NazovPracovnehoPrvku = Nothing
        Me.PanelGridUPSFunkcie.NechcemNacitavatPohlady = False
        Me.PanelGridUPSFunkcie.NechcemSpravuFiltrov = False
        Me.PanelGridUPSFunkcie.NedavatMesiacDoTextu = False
        Me.PanelGridUPSFunkcie.NotSaveRestore = False
        Me.PanelGridUPSFunkcie.oAplikaciaData = Nothing
        Me.PanelGridUPSFunkcie.oAplikaciaWin = Nothing
        Me.PanelGridUPSFunkcie.ObdobiePanelu = Nothing
        Me.PanelGridUPSFunkcie.Oid = ""
        Me.PanelGridUPSFunkcie.oStlpceHelper = Nothing
        Me.PanelGridUPSFunkcie.ParentPanel = Nothing
        Me.PanelGridUPSFunkcie.PivotForm = Nothing
        Me.PanelGridUPSFunkcie.PomObjectType = Nothing
        Me.PanelGridUPSFunkcie.PovolDragDropNaPaneli = False
        Me.PanelGridUPSFunkcie.PriamaTlac = False
        Me.PanelGridUPSFunkcie.QuickSearchEnabled = False
        Me.PanelGridUPSFunkcie.RiadkovaEditacia = False
        Me.PanelGridUPSFunkcie.RokVisible = False
        Me.PanelGridUPSFunkcie.SchovavatTooBar = False
        Me.PanelGridUPSFunkcie.SchovavatZalozku = False
        Me.PanelGridUPSFunkcie.Size = New System.Drawing.Size(849, 431)
        Me.PanelGridUPSFunkcie.SpravcaRozlozeni = Nothing
        Me.PanelGridUPSFunkcie.StlpcePostFix = Nothing
        Me.PanelGridUPSFunkcie.StlpcePostFixPivot = Nothing
        Me.PanelGridUPSFunkcie.TabIndex = 4
        Me.PanelGridUPSFunkcie.Uow = Nothing
        Me.PanelGridUPSFunkcie.UseQuickSearch = True
        Me.PanelGridUPSFunkcie.ZakazKopia = False
        Me.PanelGridUPSFunkcie.ZobrazitBarNadpis = True
        '
        'BLayoutControlItem1
        '
        Me.BLayoutControlItem1.Control = Me.PanelGridUPSFunkcie
        Me.BLayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlItem1.Name = "BLayoutControlItem1"
        Me.BLayoutControlItem1.Size = New System.Drawing.Size(853, 435)
        Me.BLayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem1.TextVisible = False
        '
        'GridUPSFunkcie
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(873, 455)
        Me.Controls.Add(Me.BLayoutControlMain)
        Me.Name = "GridUPSFunkcie"
        Me.Text = "UPS - funkcie"
        CType(Me.BLayoutControlMain, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControlMain.ResumeLayout(False)
        CType(Me.BLayoutControlGroupRoot, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents BLayoutControlMain As ObneDor.Fw.Win.bLayoutControl
    Friend WithEvents BLayoutControlGroupRoot As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents PanelGridUPSFunkcie As ObneDor.EcoSun.Win.Fenrevel.uPanelGridUPSFunkcie
    Friend WithEvents BLayoutControlItem1 As ObneDor.Fw.Win.bLayoutControlItem
End Class
End Namespace
