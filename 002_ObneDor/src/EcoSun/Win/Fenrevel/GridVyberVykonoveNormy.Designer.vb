Namespace EcoSun.Win.Fenrevel
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class GridVyberVykonoveNormy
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
        Me.LayoutControlGroupMain = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.PanelGridVN = New ObneDor.SelneRix.Win.Fenrevel.uPanelGridVykonovaNorma()
        Me.LayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        CType(Me.BLayoutControlMain, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControlMain.SuspendLayout()
        CType(Me.LayoutControlGroupMain, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BLayoutControlMain
        '
        Me.BLayoutControlMain.Controls.Add(Me.PanelGridVN)
        Me.BLayoutControlMain.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BLayoutControlMain.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlMain.Name = "BLayoutControlMain"
        Me.BLayoutControlMain.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControlMain.OptionsView.UseSkinIndents = False
        Me.BLayoutControlMain.Root = Me.LayoutControlGroupMain
        Me.BLayoutControlMain.Size = New System.Drawing.Size(706, 389)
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
        Me.LayoutControlGroupMain.Size = New System.Drawing.Size(706, 389)
        Me.LayoutControlGroupMain.TextVisible = False
        '
        'PanelGridVN
        '
        Me.PanelGridVN.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.PanelGridVN.ChangeColumnsDict = Nothing
        Me.PanelGridVN.DataObjectType = Nothing
        Me.PanelGridVN.DataSource = Nothing
        Me.PanelGridVN.DataTypeCollection = Nothing
        Me.PanelGridVN.DC_Postfix = ""
        Me.PanelGridVN.filteringUIContext = Nothing
        Me.PanelGridVN.FormatColumnsDict = Nothing
        Me.PanelGridVN.GridID = Nothing
        Me.PanelGridVN.IsLinqDatasource = False
        Me.PanelGridVN.LinqIFSource = Nothing
        Me.PanelGridVN.Location = New System.Drawing.Point(5, 5)
        Me.PanelGridVN.MaSumary = False
        Me.PanelGridVN.Name = "PanelGridVN"
        Me.PanelGridVN.NazovPracovnehoPrvku = Nothing
        Me.PanelGridVN.NechcemNacitavatPohlady = False
        Me.PanelGridVN.NechcemSpravuFiltrov = False
        Me.PanelGridVN.NotSaveRestore = False
        Me.PanelGridVN.oAplikaciaData = Nothing
        Me.PanelGridVN.oAplikaciaWin = Nothing
        Me.PanelGridVN.ObdobiePanelu = Nothing
        Me.PanelGridVN.PivotForm = Nothing
        Me.PanelGridVN.PovolDragDropNaPaneli = False
        Me.PanelGridVN.PriamaTlac = False
        Me.PanelGridVN.RiadkovaEditacia = False
        Me.PanelGridVN.RokVisible = False
        Me.PanelGridVN.SchovavatTooBar = False
        Me.PanelGridVN.SchovavatZalozku = False
        Me.PanelGridVN.Size = New System.Drawing.Size(696, 379)
        Me.PanelGridVN.TabIndex = 4
        Me.PanelGridVN.Uow = Nothing
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.PanelGridVN
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(706, 389)
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem1.TextVisible = False
        '
        'GridVyberVykonoveNormy
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(706, 389)
        Me.Controls.Add(Me.BLayoutControlMain)
        Me.Name = "GridVyberVykonoveNormy"
        Me.Text = "Výber z výkonových noriem"
        CType(Me.BLayoutControlMain, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControlMain.ResumeLayout(False)
        CType(Me.LayoutControlGroupMain, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents BLayoutControlMain As ObneDor.Fw.Win.bLayoutControl
    Friend WithEvents LayoutControlGroupMain As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents PanelGridVN As ObneDor.SelneRix.Win.Fenrevel.uPanelGridVykonovaNorma
    Friend WithEvents LayoutControlItem1 As ObneDor.Fw.Win.bLayoutControlItem
End Class
End Namespace
