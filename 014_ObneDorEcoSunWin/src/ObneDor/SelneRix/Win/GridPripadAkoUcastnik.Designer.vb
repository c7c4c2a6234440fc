Imports ObneDor.EcoSun.Win
Namespace Global.ObneDor.EcoSun.Win
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class GridPripadAkoUcastnik
    Inherits ObneDor.EcoSun.Win.bXtraFormEcoSun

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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(GridPripadAkoUcastnik))
        Me.BLayoutControlMain = New ObneDor.Fw.Win.bLayoutControl()
        Me.LayoutControlGroupMain = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.uPanelGridPripadyAkoUcastnik = New ObneDor.Fw.Win.uPanelGrid()
        Me.LayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        CType(Me.BLayoutControlMain, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControlMain.SuspendLayout()
        CType(Me.LayoutControlGroupMain, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BLayoutControlMain
        '
        Me.BLayoutControlMain.Controls.Add(Me.uPanelGridPripadyAkoUcastnik)
        Me.BLayoutControlMain.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BLayoutControlMain.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlMain.Name = "BLayoutControlMain"
        Me.BLayoutControlMain.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControlMain.OptionsView.UseSkinIndents = False
        Me.BLayoutControlMain.Root = Me.LayoutControlGroupMain
        Me.BLayoutControlMain.Size = New System.Drawing.Size(958, 493)
        Me.BLayoutControlMain.TabIndex = 0
        Me.BLayoutControlMain.Text = "BLayoutControl1"
        '
        'LayoutControlGroupMain
        '
        Me.LayoutControlGroupMain.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroupMain.GroupBordersVisible = False
        Me.LayoutControlGroupMain.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1})
        Me.LayoutControlGroupMain.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroupMain.Name = "LayoutControlGroupMain"
        Me.LayoutControlGroupMain.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroupMain.Size = New System.Drawing.Size(958, 493)
        Me.LayoutControlGroupMain.TextVisible = False
        '
        'uPanelGridPripadyAkoUcastnik
        '
        Me.uPanelGridPripadyAkoUcastnik.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.uPanelGridPripadyAkoUcastnik.DataSource = Nothing
        Me.uPanelGridPripadyAkoUcastnik.DC_Postfix = ""
        Me.uPanelGridPripadyAkoUcastnik.filteringUIContext = Nothing
        Me.uPanelGridPripadyAkoUcastnik.GridID = Nothing
        Me.uPanelGridPripadyAkoUcastnik.LinqIFSource = Nothing
        Me.uPanelGridPripadyAkoUcastnik.Location = New System.Drawing.Point(5, 5)
        Me.uPanelGridPripadyAkoUcastnik.Name = "uPanelGridPripadyAkoUcastnik"
        Me.uPanelGridPripadyAkoUcastnik.NazovPracovnehoPrvku = Nothing
        Me.uPanelGridPripadyAkoUcastnik.NechcemNacitavatPohlady = False
        Me.uPanelGridPripadyAkoUcastnik.NechcemSpravuFiltrov = False
        Me.uPanelGridPripadyAkoUcastnik.NotSaveRestore = False
        Me.uPanelGridPripadyAkoUcastnik.oAplikaciaData = Nothing
        Me.uPanelGridPripadyAkoUcastnik.oAplikaciaWin = Nothing
        Me.uPanelGridPripadyAkoUcastnik.PivotForm = Nothing
        Me.uPanelGridPripadyAkoUcastnik.PovolDragDropNaPaneli = False
        Me.uPanelGridPripadyAkoUcastnik.PriamaTlac = False
        Me.uPanelGridPripadyAkoUcastnik.RiadkovaEditacia = False
        Me.uPanelGridPripadyAkoUcastnik.RokVisible = False
        Me.uPanelGridPripadyAkoUcastnik.SchovavatTooBar = False
        Me.uPanelGridPripadyAkoUcastnik.SchovavatZalozku = False
        Me.uPanelGridPripadyAkoUcastnik.Size = New System.Drawing.Size(948, 483)
        Me.uPanelGridPripadyAkoUcastnik.TabIndex = 4
        Me.uPanelGridPripadyAkoUcastnik.Uow = Nothing
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.uPanelGridPripadyAkoUcastnik
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(958, 493)
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem1.TextVisible = False
        '
        'GridPripadAkoUcastnik
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(958, 493)
        Me.Controls.Add(Me.BLayoutControlMain)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "GridPripadAkoUcastnik"
        Me.Text = resources.GetString("$this.Text")
        CType(Me.BLayoutControlMain, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControlMain.ResumeLayout(False)
        CType(Me.LayoutControlGroupMain, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents BLayoutControlMain As Fw.Win.bLayoutControl
    Friend WithEvents LayoutControlGroupMain As Fw.Win.bLayoutControlGroup
    Friend WithEvents uPanelGridPripadyAkoUcastnik As Fw.Win.uPanelGrid
    Friend WithEvents LayoutControlItem1 As Fw.Win.bLayoutControlItem
End Class
End Namespace
