<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class GridPrikazyNaUhradu
    Inherits ObneDor.Fw.Win.bXtraForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(GridPrikazyNaUhradu))
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.SplitterItem1 = New ObneDor.Fw.Win.bSplitterItem()
        Me.UPanelGridPrikazPolozkyHB = New ObneDor.EcoSun.Win.uPanelGridPrikazPol()
        Me.UPanelGridPrikazHlavHB = New ObneDor.EcoSun.Win.uPanelGridPrikazyNaUhradu()
        Me.LayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SplitterItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BLayoutControl1
        '
        Me.BLayoutControl1.Controls.Add(Me.UPanelGridPrikazPolozkyHB)
        Me.BLayoutControl1.Controls.Add(Me.UPanelGridPrikazHlavHB)
        resources.ApplyResources(Me.BLayoutControl1, "BLayoutControl1")
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(375, 326, 250, 350)
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.OptionsView.UseSkinIndents = False
        Me.BLayoutControl1.Root = Me.LayoutControlGroup1
        '
        'LayoutControlGroup1
        '
        resources.ApplyResources(Me.LayoutControlGroup1, "LayoutControlGroup1")
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1, Me.SplitterItem1, Me.LayoutControlItem2})
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(740, 522)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'SplitterItem1
        '
        Me.SplitterItem1.AllowHotTrack = True
        Me.SplitterItem1.Location = New System.Drawing.Point(0, 261)
        Me.SplitterItem1.Name = "SplitterItem1"
        Me.SplitterItem1.Size = New System.Drawing.Size(740, 5)
        '
        'UPanelGridPrikazPolozkyHB
        '
        Me.UPanelGridPrikazPolozkyHB.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.UPanelGridPrikazPolozkyHB.BarBackgroundColor = System.Drawing.Color.Transparent
        Me.UPanelGridPrikazPolozkyHB.ChangeColumnsDict = Nothing
        Me.UPanelGridPrikazPolozkyHB.DataObjectType = Nothing
        Me.UPanelGridPrikazPolozkyHB.DataSource = Nothing
        Me.UPanelGridPrikazPolozkyHB.DataTypeCollection = Nothing
        Me.UPanelGridPrikazPolozkyHB.DC_Postfix = ""
        Me.UPanelGridPrikazPolozkyHB.filteringUIContext = Nothing
        Me.UPanelGridPrikazPolozkyHB.FormatColumnsDict = Nothing
        Me.UPanelGridPrikazPolozkyHB.GridID = Nothing
        Me.UPanelGridPrikazPolozkyHB.GridStatusBar = Nothing
        Me.UPanelGridPrikazPolozkyHB.IsLinqDatasource = False
        Me.UPanelGridPrikazPolozkyHB.jePrezeraciMod = False
        Me.UPanelGridPrikazPolozkyHB.LinqIFSource = Nothing
        resources.ApplyResources(Me.UPanelGridPrikazPolozkyHB, "UPanelGridPrikazPolozkyHB")
        Me.UPanelGridPrikazPolozkyHB.MaSumary = False
        Me.UPanelGridPrikazPolozkyHB.NahradnyTypPreTlacak = Nothing
        Me.UPanelGridPrikazPolozkyHB.Name = "UPanelGridPrikazPolozkyHB"
        Me.UPanelGridPrikazPolozkyHB.NazovPracovnehoPrvku = Nothing
        Me.UPanelGridPrikazPolozkyHB.NechcemNacitavatPohlady = False
        Me.UPanelGridPrikazPolozkyHB.NechcemSpravuFiltrov = False
        Me.UPanelGridPrikazPolozkyHB.NedavatMesiacDoTextu = False
        Me.UPanelGridPrikazPolozkyHB.NotSaveRestore = False
        Me.UPanelGridPrikazPolozkyHB.oAplikaciaData = Nothing
        Me.UPanelGridPrikazPolozkyHB.oAplikaciaWin = Nothing
        Me.UPanelGridPrikazPolozkyHB.ObdobiePanelu = Nothing
        Me.UPanelGridPrikazPolozkyHB.Oid = ""
        Me.UPanelGridPrikazPolozkyHB.oStlpceHelper = Nothing
        Me.UPanelGridPrikazPolozkyHB.ParentPanel = Nothing
        Me.UPanelGridPrikazPolozkyHB.PivotForm = Nothing
        Me.UPanelGridPrikazPolozkyHB.PomObjectType = Nothing
        Me.UPanelGridPrikazPolozkyHB.PovolDragDropNaPaneli = False
        Me.UPanelGridPrikazPolozkyHB.PriamaTlac = False
        Me.UPanelGridPrikazPolozkyHB.QuickSearchEnabled = False
        Me.UPanelGridPrikazPolozkyHB.RiadkovaEditacia = False
        Me.UPanelGridPrikazPolozkyHB.RokVisible = False
        Me.UPanelGridPrikazPolozkyHB.SchovavatTooBar = False
        Me.UPanelGridPrikazPolozkyHB.SchovavatZalozku = False
        Me.UPanelGridPrikazPolozkyHB.SpravcaRozlozeni = Nothing
        Me.UPanelGridPrikazPolozkyHB.StlpcePostFix = Nothing
        Me.UPanelGridPrikazPolozkyHB.StlpcePostFixPivot = Nothing
        Me.UPanelGridPrikazPolozkyHB.Uow = Nothing
        Me.UPanelGridPrikazPolozkyHB.UseQuickSearch = True
        Me.UPanelGridPrikazPolozkyHB.ZakazKopia = False
        Me.UPanelGridPrikazPolozkyHB.ZobrazitBarNadpis = True
        '
        'UPanelGridPrikazHlavHB
        '
        Me.UPanelGridPrikazHlavHB.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.UPanelGridPrikazHlavHB.BarBackgroundColor = System.Drawing.Color.Transparent
        Me.UPanelGridPrikazHlavHB.ChangeColumnsDict = Nothing
        Me.UPanelGridPrikazHlavHB.DataObjectType = Nothing
        Me.UPanelGridPrikazHlavHB.DataSource = Nothing
        Me.UPanelGridPrikazHlavHB.DataTypeCollection = Nothing
        Me.UPanelGridPrikazHlavHB.DC_Postfix = ""
        Me.UPanelGridPrikazHlavHB.filteringUIContext = Nothing
        Me.UPanelGridPrikazHlavHB.FormatColumnsDict = Nothing
        Me.UPanelGridPrikazHlavHB.GridID = Nothing
        Me.UPanelGridPrikazHlavHB.GridStatusBar = Nothing
        Me.UPanelGridPrikazHlavHB.IsLinqDatasource = False
        Me.UPanelGridPrikazHlavHB.jePrezeraciMod = False
        Me.UPanelGridPrikazHlavHB.LinqIFSource = Nothing
        resources.ApplyResources(Me.UPanelGridPrikazHlavHB, "UPanelGridPrikazHlavHB")
        Me.UPanelGridPrikazHlavHB.MaSumary = False
        Me.UPanelGridPrikazHlavHB.NahradnyTypPreTlacak = Nothing
        Me.UPanelGridPrikazHlavHB.Name = "UPanelGridPrikazHlavHB"
        Me.UPanelGridPrikazHlavHB.NazovPracovnehoPrvku = Nothing
        Me.UPanelGridPrikazHlavHB.NechcemNacitavatPohlady = False
        Me.UPanelGridPrikazHlavHB.NechcemSpravuFiltrov = False
        Me.UPanelGridPrikazHlavHB.NedavatMesiacDoTextu = False
        Me.UPanelGridPrikazHlavHB.NotSaveRestore = False
        Me.UPanelGridPrikazHlavHB.oAplikaciaData = Nothing
        Me.UPanelGridPrikazHlavHB.oAplikaciaWin = Nothing
        Me.UPanelGridPrikazHlavHB.ObdobiePanelu = Nothing
        Me.UPanelGridPrikazHlavHB.Oid = ""
        Me.UPanelGridPrikazHlavHB.oStlpceHelper = Nothing
        Me.UPanelGridPrikazHlavHB.ParentPanel = Nothing
        Me.UPanelGridPrikazHlavHB.PivotForm = Nothing
        Me.UPanelGridPrikazHlavHB.PomObjectType = Nothing
        Me.UPanelGridPrikazHlavHB.PovolDragDropNaPaneli = False
        Me.UPanelGridPrikazHlavHB.PriamaTlac = False
        Me.UPanelGridPrikazHlavHB.QuickSearchEnabled = False
        Me.UPanelGridPrikazHlavHB.RiadkovaEditacia = False
        Me.UPanelGridPrikazHlavHB.RokVisible = False
        Me.UPanelGridPrikazHlavHB.SchovavatTooBar = False
        Me.UPanelGridPrikazHlavHB.SchovavatZalozku = False
        Me.UPanelGridPrikazHlavHB.SpravcaRozlozeni = Nothing
        Me.UPanelGridPrikazHlavHB.StlpcePostFix = Nothing
        Me.UPanelGridPrikazHlavHB.StlpcePostFixPivot = Nothing
        Me.UPanelGridPrikazHlavHB.Uow = Nothing
        Me.UPanelGridPrikazHlavHB.UseQuickSearch = True
        Me.UPanelGridPrikazHlavHB.ZakazKopia = False
        Me.UPanelGridPrikazHlavHB.ZobrazitBarNadpis = True
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.UPanelGridPrikazHlavHB
        resources.ApplyResources(Me.LayoutControlItem1, "LayoutControlItem1")
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(740, 261)
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem1.TextVisible = False
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.UPanelGridPrikazPolozkyHB
        resources.ApplyResources(Me.LayoutControlItem2, "LayoutControlItem2")
        Me.LayoutControlItem2.Location = New System.Drawing.Point(0, 266)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(740, 256)
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem2.TextVisible = False
        '
        'GridPrikazyNaUhradu
        '
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Name = "GridPrikazyNaUhradu"
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SplitterItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents BLayoutControl1 As ObneDor.Fw.Win.bLayoutControl
    Friend WithEvents LayoutControlGroup1 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents UPanelGridPrikazHlavHB As uPanelGridPrikazyNaUhradu
    Friend WithEvents LayoutControlItem1 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents UPanelGridPrikazPolozkyHB As uPanelGridPrikazPol
    Friend WithEvents SplitterItem1 As ObneDor.Fw.Win.bSplitterItem
    Friend WithEvents LayoutControlItem2 As ObneDor.Fw.Win.bLayoutControlItem
End Class
