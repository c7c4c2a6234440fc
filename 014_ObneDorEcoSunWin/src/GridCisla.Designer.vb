<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class GridCisla
    Inherits bXtraFormEcoSun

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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(GridCisla))
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.uPanelGridCislo1 = New ObneDor.EcoSun.Win.uPanelGridCislo()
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
        Me.BLayoutControl1.Controls.Add(Me.uPanelGridCislo1)
        resources.ApplyResources(Me.BLayoutControl1, "BLayoutControl1")
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(316, 239, 250, 350)
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.OptionsView.UseSkinIndents = False
        Me.BLayoutControl1.Root = Me.LayoutControlGroup1
        '
        'uPanelGridCislo1
        '
        Me.uPanelGridCislo1.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.uPanelGridCislo1.BarBackgroundColor = System.Drawing.Color.Transparent
        Me.uPanelGridCislo1.ChangeColumnsDict = Nothing
        Me.uPanelGridCislo1.DataObjectType = Nothing
        Me.uPanelGridCislo1.DataSource = Nothing
        Me.uPanelGridCislo1.DataTypeCollection = Nothing
        Me.uPanelGridCislo1.DC_Postfix = ""
        Me.uPanelGridCislo1.filteringUIContext = Nothing
        Me.uPanelGridCislo1.FormatColumnsDict = Nothing
        Me.uPanelGridCislo1.GridID = Nothing
        Me.uPanelGridCislo1.GridStatusBar = DevExpress.XtraEditors.StatusBarMode.underGrid
        Me.uPanelGridCislo1.IsLinqDatasource = False
        Me.uPanelGridCislo1.jePrezeraciMod = False
        Me.uPanelGridCislo1.LinqIFSource = Nothing
        resources.ApplyResources(Me.uPanelGridCislo1, "uPanelGridCislo1")
        Me.uPanelGridCislo1.MaSumary = False
        Me.uPanelGridCislo1.Name = "uPanelGridCislo1"
        Me.uPanelGridCislo1.NazovPracovnehoPrvku = Nothing
        Me.uPanelGridCislo1.NechcemNacitavatPohlady = False
        Me.uPanelGridCislo1.NechcemSpravuFiltrov = False
        Me.uPanelGridCislo1.NotSaveRestore = False
        Me.uPanelGridCislo1.oAplikaciaData = Nothing
        Me.uPanelGridCislo1.oAplikaciaWin = Nothing
        Me.uPanelGridCislo1.ObdobiePanelu = Nothing
        Me.uPanelGridCislo1.ParentPanel = Nothing
        Me.uPanelGridCislo1.PivotForm = Nothing
        Me.uPanelGridCislo1.PovolDragDropNaPaneli = False
        Me.uPanelGridCislo1.PriamaTlac = False
        Me.uPanelGridCislo1.QuickSearchEnabled = False
        Me.uPanelGridCislo1.RiadkovaEditacia = False
        Me.uPanelGridCislo1.RokVisible = False
        Me.uPanelGridCislo1.SchovavatTooBar = False
        Me.uPanelGridCislo1.SchovavatZalozku = True
        Me.uPanelGridCislo1.Uow = Nothing
        Me.uPanelGridCislo1.UseQuickSearch = True
        Me.uPanelGridCislo1.ZakazKopia = False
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
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(516, 418)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.uPanelGridCislo1
        resources.ApplyResources(Me.LayoutControlItem1, "LayoutControlItem1")
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.LayoutControlItem1.Size = New System.Drawing.Size(516, 418)
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem1.TextVisible = False
        '
        'GridCisla
        '
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Name = "GridCisla"
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents BLayoutControl1 As ObneDor.Fw.Win.bLayoutControl
    Friend WithEvents uPanelGridCislo1 As uPanelGridCislo
    Friend WithEvents LayoutControlGroup1 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents LayoutControlItem1 As ObneDor.Fw.Win.bLayoutControlItem
End Class
