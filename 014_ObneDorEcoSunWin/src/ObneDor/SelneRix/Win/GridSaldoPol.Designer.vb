Imports ObneDor.EcoSun.Win
Namespace Global.ObneDor.EcoSun.Win
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class GridSaldoPol
    Inherits bXtraFormSelneRix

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
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(GridSaldoPol))
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.UPanelGridSaldo = New ObneDor.EcoSun.Win.uPanelGridSaldoPol()
        Me.LayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BLayoutControl1
        '
        Me.BLayoutControl1.Controls.Add(Me.UPanelGridSaldo)
        resources.ApplyResources(Me.BLayoutControl1, "BLayoutControl1")
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(516, 123, 250, 350)
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.OptionsView.UseSkinIndents = False
        Me.BLayoutControl1.Root = Me.LayoutControlGroup1
        '
        'LayoutControlGroup1
        '
        resources.ApplyResources(Me.LayoutControlGroup1, "LayoutControlGroup1")
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1})
        Me.LayoutControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(549, 435)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'UPanelGridSaldo
        '
        Me.UPanelGridSaldo.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.UPanelGridSaldo.ChangeColumnsDict = Nothing
        Me.UPanelGridSaldo.DataSource = Nothing
        Me.UPanelGridSaldo.DC_Postfix = ""
        Me.UPanelGridSaldo.filteringUIContext = Nothing
        Me.UPanelGridSaldo.FormatColumnsDict = Nothing
        Me.UPanelGridSaldo.GridID = Nothing
        Me.UPanelGridSaldo.IsLinqDatasource = False
        Me.UPanelGridSaldo.LinqIFSource = Nothing
        resources.ApplyResources(Me.UPanelGridSaldo, "UPanelGridSaldo")
        Me.UPanelGridSaldo.MaSumary = False
        Me.UPanelGridSaldo.Name = "UPanelGridSaldo"
        Me.UPanelGridSaldo.NazovPracovnehoPrvku = Nothing
        Me.UPanelGridSaldo.NechcemNacitavatPohlady = False
        Me.UPanelGridSaldo.NechcemSpravuFiltrov = False
        Me.UPanelGridSaldo.NotSaveRestore = False
        Me.UPanelGridSaldo.oAplikaciaData = Nothing
        Me.UPanelGridSaldo.oAplikaciaWin = Nothing
        Me.UPanelGridSaldo.ObdobiePanelu = Nothing
        Me.UPanelGridSaldo.PivotForm = Nothing
        Me.UPanelGridSaldo.PovolDragDropNaPaneli = False
        Me.UPanelGridSaldo.PriamaTlac = False
        Me.UPanelGridSaldo.RiadkovaEditacia = False
        Me.UPanelGridSaldo.RokVisible = False
        Me.UPanelGridSaldo.SchovavatTooBar = False
        Me.UPanelGridSaldo.SchovavatZalozku = False
        Me.UPanelGridSaldo.Uow = Nothing
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.UPanelGridSaldo
        resources.ApplyResources(Me.LayoutControlItem1, "LayoutControlItem1")
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(549, 435)
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem1.TextVisible = False
        '
        'GridSaldoPol
        '
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Name = "GridSaldoPol"
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents BLayoutControl1 As ObneDor.Fw.Win.bLayoutControl
    Friend WithEvents LayoutControlGroup1 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents LayoutControlItem1 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents UPanelGridSaldo As uPanelGridSaldoPol
End Class
End Namespace
