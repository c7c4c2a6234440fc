<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class GridSms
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(GridSms))
        Me.BLayoutControlMain = New ObneDor.Fw.Win.bLayoutControl()
        Me.UPanelGridSms = New uPanelGridSms()
        Me.Root = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItemPanel = New ObneDor.Fw.Win.bLayoutControlItem()
        CType(Me.BLayoutControlMain, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControlMain.SuspendLayout()
        CType(Me.Root, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemPanel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BLayoutControlMain
        '
        Me.BLayoutControlMain.Controls.Add(Me.UPanelGridSms)
        resources.ApplyResources(Me.BLayoutControlMain, "BLayoutControlMain")
        Me.BLayoutControlMain.LayoutVersion = "2"
        Me.BLayoutControlMain.Name = "BLayoutControlMain"
        Me.BLayoutControlMain.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControlMain.OptionsView.UseSkinIndents = False
        Me.BLayoutControlMain.Root = Me.Root
        '
        'UPanelGridSms
        '
        Me.UPanelGridSms.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.UPanelGridSms.BarBackgroundColor = System.Drawing.Color.Transparent
        Me.UPanelGridSms.ChangeColumnsDict = Nothing
        Me.UPanelGridSms.DataObjectType = Nothing
        Me.UPanelGridSms.DataSource = Nothing
        Me.UPanelGridSms.DataTypeCollection = Nothing
        Me.UPanelGridSms.DC_Postfix = ""
        Me.UPanelGridSms.filteringUIContext = Nothing
        Me.UPanelGridSms.FormatColumnsDict = Nothing
        Me.UPanelGridSms.GridID = Nothing
        Me.UPanelGridSms.GridStatusBar = 0
        Me.UPanelGridSms.IsLinqDatasource = False
        Me.UPanelGridSms.jePrezeraciMod = False
        Me.UPanelGridSms.LinqIFSource = Nothing
        resources.ApplyResources(Me.UPanelGridSms, "UPanelGridSms")
        Me.UPanelGridSms.MaSumary = False
        Me.UPanelGridSms.NahradnyTypPreTlacak = Nothing
        Me.UPanelGridSms.Name = "UPanelGridSms"
        Me.UPanelGridSms.NazovPracovnehoPrvku = Nothing
        Me.UPanelGridSms.NechcemNacitavatPohlady = False
        Me.UPanelGridSms.NechcemSpravuFiltrov = False
        Me.UPanelGridSms.NedavatMesiacDoTextu = False
        Me.UPanelGridSms.NotSaveRestore = False
        Me.UPanelGridSms.oAplikaciaData = Nothing
        Me.UPanelGridSms.oAplikaciaWin = Nothing
        Me.UPanelGridSms.ObdobiePanelu = Nothing
        Me.UPanelGridSms.Oid = ""
        Me.UPanelGridSms.oStlpceHelper = Nothing
        Me.UPanelGridSms.ParentPanel = Nothing
        Me.UPanelGridSms.PivotForm = Nothing
        Me.UPanelGridSms.PomObjectType = Nothing
        Me.UPanelGridSms.PovolDragDropNaPaneli = False
        Me.UPanelGridSms.PriamaTlac = False
        Me.UPanelGridSms.QuickSearchEnabled = False
        Me.UPanelGridSms.RiadkovaEditacia = False
        Me.UPanelGridSms.RokVisible = False
        Me.UPanelGridSms.SchovavatTooBar = False
        Me.UPanelGridSms.SchovavatZalozku = False
        Me.UPanelGridSms.SpravcaRozlozeni = Nothing
        Me.UPanelGridSms.StlpcePostFix = Nothing
        Me.UPanelGridSms.StlpcePostFixPivot = Nothing
        Me.UPanelGridSms.Uow = Nothing
        Me.UPanelGridSms.UseQuickSearch = True
        Me.UPanelGridSms.ZakazKopia = False
        Me.UPanelGridSms.ZobrazitBarNadpis = True
        '
        'Root
        '
        resources.ApplyResources(Me.Root, "Root")
        Me.Root.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.Root.GroupBordersVisible = False
        Me.Root.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItemPanel})
        Me.Root.Name = "Root"
        Me.Root.OptionsItemText.TextToControlDistance = 5
        Me.Root.Size = New System.Drawing.Size(809, 468)
        Me.Root.TextVisible = False
        '
        'LayoutControlItemPanel
        '
        Me.LayoutControlItemPanel.Control = Me.UPanelGridSms
        resources.ApplyResources(Me.LayoutControlItemPanel, "LayoutControlItemPanel")
        Me.LayoutControlItemPanel.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItemPanel.Name = "LayoutControlItemPanel"
        Me.LayoutControlItemPanel.Size = New System.Drawing.Size(809, 468)
        Me.LayoutControlItemPanel.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItemPanel.TextVisible = False
        '
        'GridSms
        '
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.BLayoutControlMain)
        Me.Name = "GridSms"
        CType(Me.BLayoutControlMain, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControlMain.ResumeLayout(False)
        CType(Me.Root, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemPanel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents BLayoutControlMain As ObneDor.Fw.Win.bLayoutControl
    Friend WithEvents UPanelGridSms As uPanelGridSms
    Friend WithEvents Root As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents LayoutControlItemPanel As ObneDor.Fw.Win.bLayoutControlItem
End Class
