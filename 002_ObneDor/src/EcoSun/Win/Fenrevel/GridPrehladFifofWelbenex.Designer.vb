Namespace EcoSun.Win.Fenrevel
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class GridPrehladFifofWelbenex
    Inherits ObneDor.Fw.Win.bXtraForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.UPanelGridPrehladZakaziek = New ObneDor.SelneRix.Win.Fenrevel.uPanelGridPrehladSumareFifoWelbenex()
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
        Me.BLayoutControl1.Controls.Add(Me.UPanelGridPrehladZakaziek)
        Me.BLayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BLayoutControl1.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.OptionsView.UseSkinIndents = False
        Me.BLayoutControl1.Root = Me.LayoutControlGroup1
        Me.BLayoutControl1.Size = New System.Drawing.Size(900, 542)
        Me.BLayoutControl1.TabIndex = 0
        Me.BLayoutControl1.Text = "BLayoutControl1"
        '
        'UPanelGridPrehladZakaziek
        '
        Me.UPanelGridPrehladZakaziek.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.UPanelGridPrehladZakaziek.ChangeColumnsDict = Nothing
        Me.UPanelGridPrehladZakaziek.DataSource = Nothing
        Me.UPanelGridPrehladZakaziek.DC_Postfix = ""
        Me.UPanelGridPrehladZakaziek.filteringUIContext = Nothing
        Me.UPanelGridPrehladZakaziek.FormatColumnsDict = Nothing
        Me.UPanelGridPrehladZakaziek.GridID = Nothing
        Me.UPanelGridPrehladZakaziek.IsLinqDatasource = False
        Me.UPanelGridPrehladZakaziek.LinqIFSource = Nothing
        Me.UPanelGridPrehladZakaziek.Location = New System.Drawing.Point(5, 5)
        Me.UPanelGridPrehladZakaziek.MaSumary = False
        Me.UPanelGridPrehladZakaziek.Name = "UPanelGridPrehladyZakaziek1"
        Me.UPanelGridPrehladZakaziek.NazovPracovnehoPrvku = Nothing
        Me.UPanelGridPrehladZakaziek.NechcemNacitavatPohlady = False
        Me.UPanelGridPrehladZakaziek.NechcemSpravuFiltrov = False
        Me.UPanelGridPrehladZakaziek.NotSaveRestore = False
        Me.UPanelGridPrehladZakaziek.oAplikaciaData = Nothing
        Me.UPanelGridPrehladZakaziek.oAplikaciaWin = Nothing
        Me.UPanelGridPrehladZakaziek.ObdobiePanelu = Nothing
        Me.UPanelGridPrehladZakaziek.PivotForm = Nothing
        Me.UPanelGridPrehladZakaziek.PovolDragDropNaPaneli = False
        Me.UPanelGridPrehladZakaziek.PriamaTlac = False
        Me.UPanelGridPrehladZakaziek.RiadkovaEditacia = False
        Me.UPanelGridPrehladZakaziek.RokVisible = False
        Me.UPanelGridPrehladZakaziek.SchovavatTooBar = False
        Me.UPanelGridPrehladZakaziek.SchovavatZalozku = False
        Me.UPanelGridPrehladZakaziek.Size = New System.Drawing.Size(890, 532)
        Me.UPanelGridPrehladZakaziek.TabIndex = 4
        Me.UPanelGridPrehladZakaziek.Uow = Nothing
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1})
        Me.LayoutControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup1.Name = "LayoutControlGroup1"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(900, 542)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.UPanelGridPrehladZakaziek
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(900, 542)
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem1.TextVisible = False
        '
        'GridPrehladFifoWelbenex
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(900, 542)
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Name = "GridPrehladFifoWelbenex"
        Me.Text = "Prehľad Fifo Welbenex"
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents BLayoutControl1 As ObneDor.Fw.Win.bLayoutControl
    Friend WithEvents UPanelGridPrehladZakaziek As uPanelGridPrehladSumareFifoWelbenex
    Friend WithEvents LayoutControlGroup1 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents LayoutControlItem1 As ObneDor.Fw.Win.bLayoutControlItem
End Class
End Namespace
