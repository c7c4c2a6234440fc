<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class GridCisDefPrehliadkyUTZ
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(GridCisDefPrehliadkyUTZ))
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.UPanelGridCisDefPrehliadkyUTZ = New uPanelGridCisDefPrehliadkyUTZ()
        Me.LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BLayoutControl1
        '
        Me.BLayoutControl1.Controls.Add(Me.UPanelGridCisDefPrehliadkyUTZ)
        Me.BLayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BLayoutControl1.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.OptionsView.UseSkinIndents = False
        Me.BLayoutControl1.Root = Me.LayoutControlGroup1
        Me.BLayoutControl1.Size = New System.Drawing.Size(784, 561)
        Me.BLayoutControl1.TabIndex = 0
        Me.BLayoutControl1.Text = "BLayoutControl1"
        '
        'UPanelGridCisDefPrehliadkyUTZ
        '
        Me.UPanelGridCisDefPrehliadkyUTZ.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.UPanelGridCisDefPrehliadkyUTZ.ChangeColumnsDict = Nothing
        Me.UPanelGridCisDefPrehliadkyUTZ.DataObjectType = Nothing
        Me.UPanelGridCisDefPrehliadkyUTZ.DataSource = Nothing
        Me.UPanelGridCisDefPrehliadkyUTZ.DataTypeCollection = Nothing
        Me.UPanelGridCisDefPrehliadkyUTZ.DC_Postfix = ""
        Me.UPanelGridCisDefPrehliadkyUTZ.filteringUIContext = Nothing
        Me.UPanelGridCisDefPrehliadkyUTZ.FormatColumnsDict = Nothing
        Me.UPanelGridCisDefPrehliadkyUTZ.GridID = Nothing
        Me.UPanelGridCisDefPrehliadkyUTZ.GridStatusBar = System.Windows.Forms.FlatStyle.Flat
        Me.UPanelGridCisDefPrehliadkyUTZ.IsLinqDatasource = False
        Me.UPanelGridCisDefPrehliadkyUTZ.jePrezeraciMod = False
        Me.UPanelGridCisDefPrehliadkyUTZ.LinqIFSource = Nothing
        Me.UPanelGridCisDefPrehliadkyUTZ.Location = New System.Drawing.Point(5, 5)
        Me.UPanelGridCisDefPrehliadkyUTZ.MaSumary = False
        Me.UPanelGridCisDefPrehliadkyUTZ.Name = "UPanelGridCisDefPrehliadkyUTZ"
        Me.UPanelGridCisDefPrehliadkyUTZ.NazovPracovnehoPrvku = Nothing
        Me.UPanelGridCisDefPrehliadkyUTZ.NechcemNacitavatPohlady = False
        Me.UPanelGridCisDefPrehliadkyUTZ.NechcemSpravuFiltrov = False
        Me.UPanelGridCisDefPrehliadkyUTZ.NotSaveRestore = False
        Me.UPanelGridCisDefPrehliadkyUTZ.oAplikaciaData = Nothing
        Me.UPanelGridCisDefPrehliadkyUTZ.oAplikaciaWin = Nothing
        Me.UPanelGridCisDefPrehliadkyUTZ.ObdobiePanelu = Nothing
        Me.UPanelGridCisDefPrehliadkyUTZ.ParentPanel = Nothing
        Me.UPanelGridCisDefPrehliadkyUTZ.PivotForm = Nothing
        Me.UPanelGridCisDefPrehliadkyUTZ.PovolDragDropNaPaneli = False
        Me.UPanelGridCisDefPrehliadkyUTZ.PriamaTlac = False
        Me.UPanelGridCisDefPrehliadkyUTZ.QuickSearchEnabled = False
        Me.UPanelGridCisDefPrehliadkyUTZ.RiadkovaEditacia = False
        Me.UPanelGridCisDefPrehliadkyUTZ.RokVisible = False
        Me.UPanelGridCisDefPrehliadkyUTZ.SchovavatTooBar = False
        Me.UPanelGridCisDefPrehliadkyUTZ.SchovavatZalozku = False
        Me.UPanelGridCisDefPrehliadkyUTZ.Size = New System.Drawing.Size(774, 551)
        Me.UPanelGridCisDefPrehliadkyUTZ.TabIndex = 4
        Me.UPanelGridCisDefPrehliadkyUTZ.Uow = Nothing
        Me.UPanelGridCisDefPrehliadkyUTZ.UseQuickSearch = True
        Me.UPanelGridCisDefPrehliadkyUTZ.ZakazKopia = False
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1})
        Me.LayoutControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup1.Name = "LayoutControlGroup1"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(784, 561)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.UPanelGridCisDefPrehliadkyUTZ
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(784, 561)
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem1.TextVisible = False
        '
        'GridCisDefPrehliadkyUTZ
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.ClientSize = New System.Drawing.Size(784, 561)
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "GridCisDefPrehliadkyUTZ"
        Me.Text = "Definície prehliadok UTZ"
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents BLayoutControl1 As ObneDor.Fw.Win.bLayoutControl
    Friend WithEvents LayoutControlGroup1 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents UPanelGridCisDefPrehliadkyUTZ As uPanelGridCisDefPrehliadkyUTZ
    Friend WithEvents LayoutControlItem1 As ObneDor.Fw.Win.bLayoutControlItem

End Class
