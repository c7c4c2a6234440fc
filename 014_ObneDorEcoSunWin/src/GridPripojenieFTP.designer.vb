<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class GridPripojenieFTP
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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(GridPripojenieFTP))
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.UPanelGridPripojenieFTP = New ObneDor.Fw.Win.uPanelGrid()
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
        Me.BLayoutControl1.Controls.Add(Me.UPanelGridPripojenieFTP)
        resources.ApplyResources(Me.BLayoutControl1, "BLayoutControl1")
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(515, 123, 250, 350)
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.OptionsView.UseSkinIndents = False
        Me.BLayoutControl1.Root = Me.LayoutControlGroup1
        '
        'UPanelGridPripojenieFTP
        '
        Me.UPanelGridPripojenieFTP.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.UPanelGridPripojenieFTP.BarBackgroundColor = System.Drawing.Color.Transparent
        Me.UPanelGridPripojenieFTP.ChangeColumnsDict = Nothing
        Me.UPanelGridPripojenieFTP.DataObjectType = Nothing
        Me.UPanelGridPripojenieFTP.DataSource = Nothing
        Me.UPanelGridPripojenieFTP.DataTypeCollection = Nothing
        Me.UPanelGridPripojenieFTP.DC_Postfix = ""
        Me.UPanelGridPripojenieFTP.filteringUIContext = Nothing
        Me.UPanelGridPripojenieFTP.FormatColumnsDict = Nothing
        Me.UPanelGridPripojenieFTP.GridID = Nothing
        Me.UPanelGridPripojenieFTP.GridStatusBar = 0
        Me.UPanelGridPripojenieFTP.IsLinqDatasource = False
        Me.UPanelGridPripojenieFTP.jePrezeraciMod = False
        Me.UPanelGridPripojenieFTP.LinqIFSource = Nothing
        resources.ApplyResources(Me.UPanelGridPripojenieFTP, "UPanelGridPripojenieFTP")
        Me.UPanelGridPripojenieFTP.MaSumary = False
        Me.UPanelGridPripojenieFTP.NahradnyTypPreTlacak = Nothing
        Me.UPanelGridPripojenieFTP.Name = "UPanelGridPripojenieFTP"
        Me.UPanelGridPripojenieFTP.NazovPracovnehoPrvku = Nothing
        Me.UPanelGridPripojenieFTP.NechcemNacitavatPohlady = False
        Me.UPanelGridPripojenieFTP.NechcemSpravuFiltrov = False
        Me.UPanelGridPripojenieFTP.NedavatMesiacDoTextu = False
        Me.UPanelGridPripojenieFTP.NotSaveRestore = False
        Me.UPanelGridPripojenieFTP.oAplikaciaData = Nothing
        Me.UPanelGridPripojenieFTP.oAplikaciaWin = Nothing
        Me.UPanelGridPripojenieFTP.ObdobiePanelu = Nothing
        Me.UPanelGridPripojenieFTP.Oid = ""
        Me.UPanelGridPripojenieFTP.oStlpceHelper = Nothing
        Me.UPanelGridPripojenieFTP.ParentPanel = Nothing
        Me.UPanelGridPripojenieFTP.PivotForm = Nothing
        Me.UPanelGridPripojenieFTP.PomObjectType = Nothing
        Me.UPanelGridPripojenieFTP.PovolDragDropNaPaneli = False
        Me.UPanelGridPripojenieFTP.PriamaTlac = False
        Me.UPanelGridPripojenieFTP.QuickSearchEnabled = False
        Me.UPanelGridPripojenieFTP.RiadkovaEditacia = False
        Me.UPanelGridPripojenieFTP.RokVisible = False
        Me.UPanelGridPripojenieFTP.SchovavatTooBar = False
        Me.UPanelGridPripojenieFTP.SchovavatZalozku = False
        Me.UPanelGridPripojenieFTP.SpravcaRozlozeni = Nothing
        Me.UPanelGridPripojenieFTP.StlpcePostFix = Nothing
        Me.UPanelGridPripojenieFTP.StlpcePostFixPivot = Nothing
        Me.UPanelGridPripojenieFTP.Uow = Nothing
        Me.UPanelGridPripojenieFTP.UseQuickSearch = True
        Me.UPanelGridPripojenieFTP.ZakazKopia = False
        Me.UPanelGridPripojenieFTP.ZobrazitBarNadpis = True
        '
        'LayoutControlGroup1
        '
        resources.ApplyResources(Me.LayoutControlGroup1, "LayoutControlGroup1")
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1})
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(461, 321)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.UPanelGridPripojenieFTP
        resources.ApplyResources(Me.LayoutControlItem1, "LayoutControlItem1")
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(461, 321)
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem1.TextVisible = False
        '
        'GridPripojenieFTP
        '
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Name = "GridPripojenieFTP"
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents BLayoutControl1 As ObneDor.Fw.Win.bLayoutControl
    Friend WithEvents LayoutControlGroup1 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents LayoutControlItem1 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents UPanelGridPripojenieFTP As ObneDor.Fw.Win.uPanelGrid
End Class
