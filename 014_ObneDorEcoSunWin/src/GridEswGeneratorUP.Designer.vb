<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class GridEswGeneratorUP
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(GridEswGeneratorUP))
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.UPanelGridEswGeneratorUP = New ObneDor.EcoSun.Win.uPanelGridEswGeneratorUP()
        Me.LayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.UPanelGridEswModuly1 = New ObneDor.EcoSun.Win.uPanelGridEswModuly()
        Me.BTabbedGroup1 = New ObneDor.Fw.Win.bTabbedGroup()
        Me.BLayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.BLayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlGroup2 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.UPanelGridFA = New ObneDor.Fw.Win.uPanelGrid()
        Me.BLayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTabbedGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlGroup2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BLayoutControl1
        '
        Me.BLayoutControl1.Controls.Add(Me.UPanelGridFA)
        Me.BLayoutControl1.Controls.Add(Me.UPanelGridEswModuly1)
        Me.BLayoutControl1.Controls.Add(Me.UPanelGridEswGeneratorUP)
        resources.ApplyResources(Me.BLayoutControl1, "BLayoutControl1")
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.OptionsView.UseDefaultDragAndDropRendering = False
        Me.BLayoutControl1.OptionsView.UseSkinIndents = False
        Me.BLayoutControl1.Root = Me.LayoutControlGroup1
        '
        'LayoutControlGroup1
        '
        resources.ApplyResources(Me.LayoutControlGroup1, "LayoutControlGroup1")
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[False]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1, Me.BTabbedGroup1})
        Me.LayoutControlGroup1.Name = "LayoutControlGroup1"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(577, 497)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'UPanelGridEswGeneratorUP
        '
        Me.UPanelGridEswGeneratorUP.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.UPanelGridEswGeneratorUP.BarBackgroundColor = System.Drawing.Color.Transparent
        Me.UPanelGridEswGeneratorUP.ChangeColumnsDict = Nothing
        Me.UPanelGridEswGeneratorUP.DataObjectType = Nothing
        Me.UPanelGridEswGeneratorUP.DataSource = Nothing
        Me.UPanelGridEswGeneratorUP.DataTypeCollection = Nothing
        Me.UPanelGridEswGeneratorUP.DC_Postfix = ""
        Me.UPanelGridEswGeneratorUP.filteringUIContext = Nothing
        Me.UPanelGridEswGeneratorUP.FormatColumnsDict = Nothing
        Me.UPanelGridEswGeneratorUP.GridID = Nothing
        Me.UPanelGridEswGeneratorUP.GridStatusBar = ObneDor.Fw.Win.Moznosti.Zobrazit
        Me.UPanelGridEswGeneratorUP.IsLinqDatasource = False
        Me.UPanelGridEswGeneratorUP.jePrezeraciMod = False
        Me.UPanelGridEswGeneratorUP.LinqIFSource = Nothing
        resources.ApplyResources(Me.UPanelGridEswGeneratorUP, "UPanelGridEswModuly")
        Me.UPanelGridEswGeneratorUP.MaSumary = False
        Me.UPanelGridEswGeneratorUP.NahradnyTypPreTlacak = Nothing
        Me.UPanelGridEswGeneratorUP.Name = "UPanelGridEswModuly"
        Me.UPanelGridEswGeneratorUP.NazovPracovnehoPrvku = Nothing
        Me.UPanelGridEswGeneratorUP.NechcemNacitavatPohlady = False
        Me.UPanelGridEswGeneratorUP.NechcemSpravuFiltrov = False
        Me.UPanelGridEswGeneratorUP.NedavatMesiacDoTextu = False
        Me.UPanelGridEswGeneratorUP.NotSaveRestore = False
        Me.UPanelGridEswGeneratorUP.oAplikaciaData = Nothing
        Me.UPanelGridEswGeneratorUP.oAplikaciaWin = Nothing
        Me.UPanelGridEswGeneratorUP.ObdobiePanelu = Nothing
        Me.UPanelGridEswGeneratorUP.Oid = ""
        Me.UPanelGridEswGeneratorUP.ParentPanel = Nothing
        Me.UPanelGridEswGeneratorUP.PivotForm = Nothing
        Me.UPanelGridEswGeneratorUP.PomObjectType = Nothing
        Me.UPanelGridEswGeneratorUP.PovolDragDropNaPaneli = False
        Me.UPanelGridEswGeneratorUP.PriamaTlac = False
        Me.UPanelGridEswGeneratorUP.QuickSearchEnabled = False
        Me.UPanelGridEswGeneratorUP.RiadkovaEditacia = False
        Me.UPanelGridEswGeneratorUP.RokVisible = False
        Me.UPanelGridEswGeneratorUP.SchovavatTooBar = False
        Me.UPanelGridEswGeneratorUP.SchovavatZalozku = False
        Me.UPanelGridEswGeneratorUP.SpravcaRozlozeni = Nothing
        Me.UPanelGridEswGeneratorUP.StlpcePostFix = Nothing
        Me.UPanelGridEswGeneratorUP.StlpcePostFixPivot = Nothing
        Me.UPanelGridEswGeneratorUP.Uow = Nothing
        Me.UPanelGridEswGeneratorUP.UseQuickSearch = True
        Me.UPanelGridEswGeneratorUP.ZakazKopia = False
        Me.UPanelGridEswGeneratorUP.ZobrazitBarNadpis = True
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.UPanelGridEswGeneratorUP
        resources.ApplyResources(Me.LayoutControlItem1, "LayoutControlItem1")
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(577, 248)
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem1.TextVisible = False
        '
        'UPanelGridEswModuly1
        '
        Me.UPanelGridEswModuly1.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.UPanelGridEswModuly1.BarBackgroundColor = System.Drawing.Color.Transparent
        Me.UPanelGridEswModuly1.ChangeColumnsDict = Nothing
        Me.UPanelGridEswModuly1.DataObjectType = Nothing
        Me.UPanelGridEswModuly1.DataSource = Nothing
        Me.UPanelGridEswModuly1.DataTypeCollection = Nothing
        Me.UPanelGridEswModuly1.DC_Postfix = ""
        Me.UPanelGridEswModuly1.filteringUIContext = Nothing
        Me.UPanelGridEswModuly1.FormatColumnsDict = Nothing
        Me.UPanelGridEswModuly1.GridID = Nothing
        Me.UPanelGridEswModuly1.GridStatusBar = ObneDor.Fw.Win.Moznosti.Zobrazit
        Me.UPanelGridEswModuly1.IsLinqDatasource = False
        Me.UPanelGridEswModuly1.jePrezeraciMod = False
        Me.UPanelGridEswModuly1.LinqIFSource = Nothing
        resources.ApplyResources(Me.UPanelGridEswModuly1, "UPanelGridEswModuly1")
        Me.UPanelGridEswModuly1.MaSumary = False
        Me.UPanelGridEswModuly1.NahradnyTypPreTlacak = Nothing
        Me.UPanelGridEswModuly1.Name = "UPanelGridEswModuly1"
        Me.UPanelGridEswModuly1.NazovPracovnehoPrvku = Nothing
        Me.UPanelGridEswModuly1.NechcemNacitavatPohlady = False
        Me.UPanelGridEswModuly1.NechcemSpravuFiltrov = False
        Me.UPanelGridEswModuly1.NedavatMesiacDoTextu = False
        Me.UPanelGridEswModuly1.NotSaveRestore = False
        Me.UPanelGridEswModuly1.oAplikaciaData = Nothing
        Me.UPanelGridEswModuly1.oAplikaciaWin = Nothing
        Me.UPanelGridEswModuly1.ObdobiePanelu = Nothing
        Me.UPanelGridEswModuly1.Oid = ""
        Me.UPanelGridEswModuly1.ParentPanel = Nothing
        Me.UPanelGridEswModuly1.PivotForm = Nothing
        Me.UPanelGridEswModuly1.PomObjectType = Nothing
        Me.UPanelGridEswModuly1.PovolDragDropNaPaneli = False
        Me.UPanelGridEswModuly1.PriamaTlac = False
        Me.UPanelGridEswModuly1.QuickSearchEnabled = False
        Me.UPanelGridEswModuly1.RiadkovaEditacia = False
        Me.UPanelGridEswModuly1.RokVisible = False
        Me.UPanelGridEswModuly1.SchovavatTooBar = False
        Me.UPanelGridEswModuly1.SchovavatZalozku = False
        Me.UPanelGridEswModuly1.SpravcaRozlozeni = Nothing
        Me.UPanelGridEswModuly1.StlpcePostFix = Nothing
        Me.UPanelGridEswModuly1.StlpcePostFixPivot = Nothing
        Me.UPanelGridEswModuly1.Uow = Nothing
        Me.UPanelGridEswModuly1.UseQuickSearch = True
        Me.UPanelGridEswModuly1.ZakazKopia = False
        Me.UPanelGridEswModuly1.ZobrazitBarNadpis = True
        '
        'BTabbedGroup1
        '
        Me.BTabbedGroup1.Location = New System.Drawing.Point(0, 248)
        Me.BTabbedGroup1.Name = "BTabbedGroup1"
        Me.BTabbedGroup1.SelectedTabPage = Me.BLayoutControlGroup1
        Me.BTabbedGroup1.SelectedTabPageIndex = 1
        Me.BTabbedGroup1.Size = New System.Drawing.Size(577, 249)
        Me.BTabbedGroup1.TabPages.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.BLayoutControlGroup2, Me.BLayoutControlGroup1})
        '
        'BLayoutControlGroup1
        '
        Me.BLayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.BLayoutControlItem1})
        Me.BLayoutControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlGroup1.Name = "BLayoutControlGroup1"
        Me.BLayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.BLayoutControlGroup1.Size = New System.Drawing.Size(569, 219)
        resources.ApplyResources(Me.BLayoutControlGroup1, "BLayoutControlGroup1")
        '
        'BLayoutControlItem1
        '
        Me.BLayoutControlItem1.Control = Me.UPanelGridEswModuly1
        Me.BLayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlItem1.Name = "BLayoutControlItem1"
        Me.BLayoutControlItem1.Size = New System.Drawing.Size(569, 219)
        Me.BLayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem1.TextVisible = False
        '
        'BLayoutControlGroup2
        '
        Me.BLayoutControlGroup2.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.BLayoutControlItem2})
        Me.BLayoutControlGroup2.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlGroup2.Name = "BLayoutControlGroup2"
        Me.BLayoutControlGroup2.OptionsItemText.TextToControlDistance = 5
        Me.BLayoutControlGroup2.Size = New System.Drawing.Size(569, 219)
        resources.ApplyResources(Me.BLayoutControlGroup2, "BLayoutControlGroup2")
        '
        'UPanelGridFA
        '
        Me.UPanelGridFA.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.UPanelGridFA.BarBackgroundColor = System.Drawing.Color.Transparent
        Me.UPanelGridFA.ChangeColumnsDict = Nothing
        Me.UPanelGridFA.DataObjectType = Nothing
        Me.UPanelGridFA.DataSource = Nothing
        Me.UPanelGridFA.DataTypeCollection = Nothing
        Me.UPanelGridFA.DC_Postfix = ""
        Me.UPanelGridFA.filteringUIContext = Nothing
        Me.UPanelGridFA.FormatColumnsDict = Nothing
        Me.UPanelGridFA.GridID = Nothing
        Me.UPanelGridFA.GridStatusBar = ObneDor.Fw.Win.Moznosti.Zobrazit
        Me.UPanelGridFA.IsLinqDatasource = False
        Me.UPanelGridFA.jePrezeraciMod = False
        Me.UPanelGridFA.LinqIFSource = Nothing
        resources.ApplyResources(Me.UPanelGridFA, "UPanelGridFA")
        Me.UPanelGridFA.MaSumary = False
        Me.UPanelGridFA.NahradnyTypPreTlacak = Nothing
        Me.UPanelGridFA.Name = "UPanelGridFA"
        Me.UPanelGridFA.NazovPracovnehoPrvku = Nothing
        Me.UPanelGridFA.NechcemNacitavatPohlady = False
        Me.UPanelGridFA.NechcemSpravuFiltrov = False
        Me.UPanelGridFA.NedavatMesiacDoTextu = False
        Me.UPanelGridFA.NotSaveRestore = False
        Me.UPanelGridFA.oAplikaciaData = Nothing
        Me.UPanelGridFA.oAplikaciaWin = Nothing
        Me.UPanelGridFA.ObdobiePanelu = Nothing
        Me.UPanelGridFA.Oid = ""
        Me.UPanelGridFA.ParentPanel = Nothing
        Me.UPanelGridFA.PivotForm = Nothing
        Me.UPanelGridFA.PomObjectType = Nothing
        Me.UPanelGridFA.PovolDragDropNaPaneli = False
        Me.UPanelGridFA.PriamaTlac = False
        Me.UPanelGridFA.QuickSearchEnabled = False
        Me.UPanelGridFA.RiadkovaEditacia = False
        Me.UPanelGridFA.RokVisible = False
        Me.UPanelGridFA.SchovavatTooBar = False
        Me.UPanelGridFA.SchovavatZalozku = False
        Me.UPanelGridFA.SpravcaRozlozeni = Nothing
        Me.UPanelGridFA.StlpcePostFix = Nothing
        Me.UPanelGridFA.StlpcePostFixPivot = Nothing
        Me.UPanelGridFA.Uow = Nothing
        Me.UPanelGridFA.UseQuickSearch = True
        Me.UPanelGridFA.ZakazKopia = False
        Me.UPanelGridFA.ZobrazitBarNadpis = True
        '
        'BLayoutControlItem2
        '
        Me.BLayoutControlItem2.Control = Me.UPanelGridFA
        Me.BLayoutControlItem2.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlItem2.Name = "BLayoutControlItem2"
        Me.BLayoutControlItem2.Size = New System.Drawing.Size(569, 219)
        Me.BLayoutControlItem2.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem2.TextVisible = False
        '
        'GridEswGeneratorUP
        '
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Name = "GridEswGeneratorUP"
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTabbedGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlGroup2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents BLayoutControl1 As ObneDor.Fw.Win.bLayoutControl
    Friend WithEvents LayoutControlGroup1 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents UPanelGridEswGeneratorUP As ObneDor.EcoSun.Win.uPanelGridEswGeneratorUP
    Friend WithEvents LayoutControlItem1 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents UPanelGridFA As ObneDor.Fw.Win.uPanelGrid
    Friend WithEvents UPanelGridEswModuly1 As ObneDor.EcoSun.Win.uPanelGridEswModuly
    Friend WithEvents BTabbedGroup1 As ObneDor.Fw.Win.bTabbedGroup
    Friend WithEvents BLayoutControlGroup1 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents BLayoutControlItem1 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlGroup2 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents BLayoutControlItem2 As ObneDor.Fw.Win.bLayoutControlItem
End Class
