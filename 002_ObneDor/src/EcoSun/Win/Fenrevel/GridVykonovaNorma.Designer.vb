Namespace EcoSun.Win.Fenrevel
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class GridVykonovaNorma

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
        Me.LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.UPanelGridVykonoveNormy = New ObneDor.Fw.Win.uPanelGrid()
        Me.LayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BLayoutControl1
        '
        Me.BLayoutControl1.Controls.Add(Me.UPanelGridVykonoveNormy)
        Me.BLayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BLayoutControl1.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.OptionsView.UseSkinIndents = False
        Me.BLayoutControl1.Root = Me.LayoutControlGroup1
        Me.BLayoutControl1.Size = New System.Drawing.Size(806, 456)
        Me.BLayoutControl1.TabIndex = 0
        Me.BLayoutControl1.Text = "BLayoutControl1"
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1})
        Me.LayoutControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup1.Name = "LayoutControlGroup1"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(806, 456)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'UPanelGridVykonoveNormy
        '
        Me.UPanelGridVykonoveNormy.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.UPanelGridVykonoveNormy.DataSource = Nothing
        Me.UPanelGridVykonoveNormy.LinqIFSource = Nothing
        Me.UPanelGridVykonoveNormy.Location = New System.Drawing.Point(5, 5)
        Me.UPanelGridVykonoveNormy.Name = "UPanelGridVykonoveNormy"
        Me.UPanelGridVykonoveNormy.NazovPracovnehoPrvku = Nothing
        Me.UPanelGridVykonoveNormy.NechcemNacitavatPohlady = False
        Me.UPanelGridVykonoveNormy.NechcemSpravuFiltrov = False
        Me.UPanelGridVykonoveNormy.NotSaveRestore = False
        Me.UPanelGridVykonoveNormy.oAplikaciaData = Nothing
        Me.UPanelGridVykonoveNormy.oAplikaciaWin = Nothing
        Me.UPanelGridVykonoveNormy.PivotForm = Nothing
        Me.UPanelGridVykonoveNormy.PovolDragDropNaPaneli = False
        Me.UPanelGridVykonoveNormy.PriamaTlac = False
        Me.UPanelGridVykonoveNormy.RiadkovaEditacia = False
        Me.UPanelGridVykonoveNormy.RokVisible = False
        Me.UPanelGridVykonoveNormy.SchovavatTooBar = False
        Me.UPanelGridVykonoveNormy.SchovavatZalozku = False
        Me.UPanelGridVykonoveNormy.Size = New System.Drawing.Size(796, 446)
        Me.UPanelGridVykonoveNormy.TabIndex = 4
        Me.UPanelGridVykonoveNormy.Uow = Nothing
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.UPanelGridVykonoveNormy
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(806, 456)
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem1.TextVisible = False
        '
        'GridVykonovaNorma
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.ClientSize = New System.Drawing.Size(806, 456)
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Name = "GridVykonovaNorma"
        Me.Text = "Výkonové normy"
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents BLayoutControl1 As ObneDor.Fw.Win.bLayoutControl
    Friend WithEvents LayoutControlGroup1 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents UPanelGridVykonoveNormy As ObneDor.Fw.Win.uPanelGrid
    Friend WithEvents LayoutControlItem1 As ObneDor.Fw.Win.bLayoutControlItem
End Class
End Namespace
