<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class GridSablonaMail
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(GridSablonaMail))
        Me.BLayoutControlMain = New ObneDor.Fw.Win.bLayoutControl()
        Me.uPanelSablonaMail = New ObneDor.EcoSun.Win.uPanelGridSablonaMail()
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
        Me.BLayoutControlMain.Controls.Add(Me.uPanelSablonaMail)
        resources.ApplyResources(Me.BLayoutControlMain, "BLayoutControlMain")
        Me.BLayoutControlMain.Name = "BLayoutControlMain"
        Me.BLayoutControlMain.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(939, 290, 250, 350)
        Me.BLayoutControlMain.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControlMain.OptionsView.UseSkinIndents = False
        Me.BLayoutControlMain.Root = Me.Root
        '
        'uPanelSablonaMail
        '
        Me.uPanelSablonaMail.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.uPanelSablonaMail.BarBackgroundColor = System.Drawing.Color.Transparent
        Me.uPanelSablonaMail.ChangeColumnsDict = Nothing
        Me.uPanelSablonaMail.DataObjectType = Nothing
        Me.uPanelSablonaMail.DataSource = Nothing
        Me.uPanelSablonaMail.DataTypeCollection = Nothing
        Me.uPanelSablonaMail.DC_Postfix = ""
        Me.uPanelSablonaMail.filteringUIContext = Nothing
        Me.uPanelSablonaMail.FormatColumnsDict = Nothing
        Me.uPanelSablonaMail.GridID = Nothing
        Me.uPanelSablonaMail.GridStatusBar = 0
        Me.uPanelSablonaMail.IsLinqDatasource = False
        Me.uPanelSablonaMail.jePrezeraciMod = False
        Me.uPanelSablonaMail.LinqIFSource = Nothing
        resources.ApplyResources(Me.uPanelSablonaMail, "uPanelSablonaMail")
        Me.uPanelSablonaMail.MaSumary = False
        Me.uPanelSablonaMail.NahradnyTypPreTlacak = Nothing
        Me.uPanelSablonaMail.Name = "uPanelSablonaMail"
        Me.uPanelSablonaMail.NazovPracovnehoPrvku = Nothing
        Me.uPanelSablonaMail.NechcemNacitavatPohlady = False
        Me.uPanelSablonaMail.NechcemSpravuFiltrov = False
        Me.uPanelSablonaMail.NedavatMesiacDoTextu = False
        Me.uPanelSablonaMail.NotSaveRestore = False
        Me.uPanelSablonaMail.oAplikaciaData = Nothing
        Me.uPanelSablonaMail.oAplikaciaWin = Nothing
        Me.uPanelSablonaMail.ObdobiePanelu = Nothing
        Me.uPanelSablonaMail.Oid = ""
        Me.uPanelSablonaMail.oStlpceHelper = Nothing
        Me.uPanelSablonaMail.ParentPanel = Nothing
        Me.uPanelSablonaMail.PivotForm = Nothing
        Me.uPanelSablonaMail.PomObjectType = Nothing
        Me.uPanelSablonaMail.PovolDragDropNaPaneli = False
        Me.uPanelSablonaMail.PriamaTlac = False
        Me.uPanelSablonaMail.QuickSearchEnabled = False
        Me.uPanelSablonaMail.RiadkovaEditacia = False
        Me.uPanelSablonaMail.RokVisible = False
        Me.uPanelSablonaMail.SchovavatTooBar = False
        Me.uPanelSablonaMail.SchovavatZalozku = False
        Me.uPanelSablonaMail.SpravcaRozlozeni = Nothing
        Me.uPanelSablonaMail.StlpcePostFix = Nothing
        Me.uPanelSablonaMail.StlpcePostFixPivot = Nothing
        Me.uPanelSablonaMail.Uow = Nothing
        Me.uPanelSablonaMail.UseQuickSearch = True
        Me.uPanelSablonaMail.ZakazKopia = False
        Me.uPanelSablonaMail.ZobrazitBarNadpis = True
        '
        'Root
        '
        resources.ApplyResources(Me.Root, "Root")
        Me.Root.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[False]
        Me.Root.GroupBordersVisible = False
        Me.Root.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItemPanel})
        Me.Root.Name = "Root"
        Me.Root.OptionsItemText.TextToControlDistance = 5
        Me.Root.Size = New System.Drawing.Size(741, 472)
        Me.Root.TextVisible = False
        '
        'LayoutControlItemPanel
        '
        Me.LayoutControlItemPanel.Control = Me.uPanelSablonaMail
        Me.LayoutControlItemPanel.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItemPanel.Name = "LayoutControlItemPanel"
        Me.LayoutControlItemPanel.Size = New System.Drawing.Size(741, 472)
        Me.LayoutControlItemPanel.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItemPanel.TextVisible = False
        '
        'GridSablonaMail
        '
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.BLayoutControlMain)
        Me.Name = "GridSablonaMail"
        CType(Me.BLayoutControlMain, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControlMain.ResumeLayout(False)
        CType(Me.Root, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemPanel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents BLayoutControlMain As Fw.Win.bLayoutControl
    Friend WithEvents Root As Fw.Win.bLayoutControlGroup
    Friend WithEvents uPanelSablonaMail As uPanelGridSablonaMail
    Friend WithEvents LayoutControlItemPanel As Fw.Win.bLayoutControlItem
End Class
