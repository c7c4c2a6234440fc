Namespace EcoSun.Win.Fenrevel
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class GridRozvozy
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(GridRozvozy))
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.UPanelGridTrasa = New ObneDor.Fw.Win.uPanelGrid()
        Me.UPanelMapaBing1 = New ObneDor.Fw.Win.uPanelMapaAzure()
        Me.UPanelGridLinky = New ObneDor.EcoSun.Win.Fenrevel.uPanelGridRozvozy()
        Me.LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.SplitterItem1 = New ObneDor.Fw.Win.bSplitterItem()
        Me.TabbedControlGroup1 = New DevExpress.XtraLayout.TabbedControlGroup()
        Me.grpMapa = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.grpTrasa = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem3 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BTimer1 = New ObneDor.Fw.Win.bTimer()
        Me.grpDodacieListy = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.UPanelGridVe1 = New ObneDor.EcoSun.Win.Fenrevel.uPanelGridVyberDLnaRozvoz()
        Me.BLayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SplitterItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TabbedControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grpMapa, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grpTrasa, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grpDodacieListy, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BLayoutControl1
        '
        Me.BLayoutControl1.Controls.Add(Me.UPanelGridVe1)
        Me.BLayoutControl1.Controls.Add(Me.UPanelGridTrasa)
        Me.BLayoutControl1.Controls.Add(Me.UPanelMapaBing1)
        Me.BLayoutControl1.Controls.Add(Me.UPanelGridLinky)
        resources.ApplyResources(Me.BLayoutControl1, "BLayoutControl1")
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(687, 403, 250, 350)
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.OptionsView.UseSkinIndents = False
        Me.BLayoutControl1.Root = Me.LayoutControlGroup1
        Me.BLayoutControl1.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
        '
        'UPanelGridTrasa
        '
        Me.UPanelGridTrasa.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.UPanelGridTrasa.BarBackgroundColor = System.Drawing.Color.Transparent
        Me.UPanelGridTrasa.ChangeColumnsDict = Nothing
        Me.UPanelGridTrasa.DataObjectType = Nothing
        Me.UPanelGridTrasa.DataSource = Nothing
        Me.UPanelGridTrasa.DataTypeCollection = Nothing
        Me.UPanelGridTrasa.DC_Postfix = ""
        Me.UPanelGridTrasa.ExportImport = False
        Me.UPanelGridTrasa.filteringUIContext = Nothing
        Me.UPanelGridTrasa.FormatColumnsDict = Nothing
        Me.UPanelGridTrasa.GridID = Nothing
        Me.UPanelGridTrasa.GridStatusBar = ObneDor.Fw.Win.eGridStatusBar.Riadky
        Me.UPanelGridTrasa.IsLinqDatasource = False
        Me.UPanelGridTrasa.jePrezeraciMod = False
        Me.UPanelGridTrasa.KontrolovatChybneSumare = False
        Me.UPanelGridTrasa.LinqIFSource = Nothing
        resources.ApplyResources(Me.UPanelGridTrasa, "UPanelGridTrasa")
        Me.UPanelGridTrasa.MaSumary = False
        Me.UPanelGridTrasa.NahradnyTypPreTlacak = Nothing
        Me.UPanelGridTrasa.Name = "UPanelGridTrasa"
        Me.UPanelGridTrasa.NazovPracovnehoPrvku = Nothing
        Me.UPanelGridTrasa.NechcemNacitavatPohlady = False
        Me.UPanelGridTrasa.NechcemSpravuFiltrov = False
        Me.UPanelGridTrasa.NedavatMesiacDoTextu = False
        Me.UPanelGridTrasa.NotSaveRestore = False
        Me.UPanelGridTrasa.oAplikaciaData = Nothing
        Me.UPanelGridTrasa.oAplikaciaWin = Nothing
        Me.UPanelGridTrasa.ObdobiePanelu = Nothing
        Me.UPanelGridTrasa.Oid = ""
        Me.UPanelGridTrasa.oStlpceHelper = Nothing
        Me.UPanelGridTrasa.ParentPanel = Nothing
        Me.UPanelGridTrasa.PivotForm = Nothing
        Me.UPanelGridTrasa.PomObjectType = Nothing
        Me.UPanelGridTrasa.PovolDragDropNaPaneli = False
        Me.UPanelGridTrasa.PriamaTlac = False
        Me.UPanelGridTrasa.QuickSearchEnabled = False
        Me.UPanelGridTrasa.RiadkovaEditacia = False
        Me.UPanelGridTrasa.RokVisible = False
        Me.UPanelGridTrasa.SchovavatTooBar = False
        Me.UPanelGridTrasa.SchovavatZalozku = False
        Me.UPanelGridTrasa.SpravcaRozlozeni = Nothing
        Me.UPanelGridTrasa.StlpcePostFix = Nothing
        Me.UPanelGridTrasa.StlpcePostFixPivot = Nothing
        Me.UPanelGridTrasa.Uow = Nothing
        Me.UPanelGridTrasa.UseQuickSearch = True
        Me.UPanelGridTrasa.ZakazKopia = False
        Me.UPanelGridTrasa.ZobrazitBarNadpis = True
        '
        'UPanelMapaBing1
        '
        resources.ApplyResources(Me.UPanelMapaBing1, "UPanelMapaBing1")
        Me.UPanelMapaBing1.MapaTyp = ObneDor.Fw.Base.eTypMapa.Bing
        Me.UPanelMapaBing1.Name = "UPanelMapaBing1"
        Me.UPanelMapaBing1.NazovPracovnehoPrvku = Nothing
        Me.UPanelMapaBing1.oAplikaciaData = Nothing
        Me.UPanelMapaBing1.oAplikaciaWin = Nothing
        Me.UPanelMapaBing1.ReadOnly = False
        Me.UPanelMapaBing1.ReadOnlyPushPins = False
        Me.UPanelMapaBing1.TrasaDatumCasZaciatok = New Date(2015, 9, 16, 10, 42, 58, 398)
        Me.UPanelMapaBing1.VypnutyZoomFitRefresh = False
        Me.UPanelMapaBing1.VypocetDopravaTyp = ObneDor.Fw.Base.eTypVypocetDoprava.Rychla
        Me.UPanelMapaBing1.VypocetOptimalizaciaTyp = ObneDor.Fw.Base.eTypVypocetOptimalizacia.Kratka
        Me.UPanelMapaBing1.ZobrazitPlanovanieTrasy = True
        '
        'UPanelGridLinky
        '
        Me.UPanelGridLinky.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.UPanelGridLinky.BarBackgroundColor = System.Drawing.Color.Transparent
        Me.UPanelGridLinky.ChangeColumnsDict = Nothing
        Me.UPanelGridLinky.DataObjectType = Nothing
        Me.UPanelGridLinky.DataSource = Nothing
        Me.UPanelGridLinky.DataTypeCollection = Nothing
        Me.UPanelGridLinky.DC_Postfix = ""
        Me.UPanelGridLinky.ExportImport = False
        Me.UPanelGridLinky.filteringUIContext = Nothing
        Me.UPanelGridLinky.FormatColumnsDict = Nothing
        Me.UPanelGridLinky.GridID = Nothing
        Me.UPanelGridLinky.GridStatusBar = ObneDor.Fw.Win.eGridStatusBar.Riadky
        Me.UPanelGridLinky.IsLinqDatasource = False
        Me.UPanelGridLinky.jePrezeraciMod = False
        Me.UPanelGridLinky.KontrolovatChybneSumare = False
        Me.UPanelGridLinky.LinqIFSource = Nothing
        resources.ApplyResources(Me.UPanelGridLinky, "UPanelGridLinky")
        Me.UPanelGridLinky.MaSumary = False
        Me.UPanelGridLinky.NahradnyTypPreTlacak = Nothing
        Me.UPanelGridLinky.Name = "UPanelGridLinky"
        Me.UPanelGridLinky.NazovPracovnehoPrvku = Nothing
        Me.UPanelGridLinky.NechcemNacitavatPohlady = False
        Me.UPanelGridLinky.NechcemSpravuFiltrov = False
        Me.UPanelGridLinky.NedavatMesiacDoTextu = False
        Me.UPanelGridLinky.NotSaveRestore = False
        Me.UPanelGridLinky.oAplikaciaData = Nothing
        Me.UPanelGridLinky.oAplikaciaWin = Nothing
        Me.UPanelGridLinky.ObdobiePanelu = Nothing
        Me.UPanelGridLinky.Oid = ""
        Me.UPanelGridLinky.oStlpceHelper = Nothing
        Me.UPanelGridLinky.ParentPanel = Nothing
        Me.UPanelGridLinky.PivotForm = Nothing
        Me.UPanelGridLinky.PomObjectType = Nothing
        Me.UPanelGridLinky.PovolDragDropNaPaneli = False
        Me.UPanelGridLinky.PriamaTlac = False
        Me.UPanelGridLinky.QuickSearchEnabled = False
        Me.UPanelGridLinky.RiadkovaEditacia = False
        Me.UPanelGridLinky.RokVisible = False
        Me.UPanelGridLinky.SchovavatTooBar = False
        Me.UPanelGridLinky.SchovavatZalozku = False
        Me.UPanelGridLinky.SpravcaRozlozeni = Nothing
        Me.UPanelGridLinky.StlpcePostFix = Nothing
        Me.UPanelGridLinky.StlpcePostFixPivot = Nothing
        Me.UPanelGridLinky.Uow = Nothing
        Me.UPanelGridLinky.UseQuickSearch = True
        Me.UPanelGridLinky.ZakazKopia = False
        Me.UPanelGridLinky.ZobrazitBarNadpis = True
        '
        'LayoutControlGroup1
        '
        resources.ApplyResources(Me.LayoutControlGroup1, "LayoutControlGroup1")
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1, Me.SplitterItem1, Me.TabbedControlGroup1})
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(890, 577)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.UPanelGridLinky
        resources.ApplyResources(Me.LayoutControlItem1, "LayoutControlItem1")
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(890, 226)
        Me.LayoutControlItem1.TextVisible = False
        '
        'SplitterItem1
        '
        Me.SplitterItem1.Location = New System.Drawing.Point(0, 226)
        Me.SplitterItem1.Name = "SplitterItem1"
        Me.SplitterItem1.Size = New System.Drawing.Size(890, 10)
        '
        'TabbedControlGroup1
        '
        Me.TabbedControlGroup1.Location = New System.Drawing.Point(0, 236)
        Me.TabbedControlGroup1.Name = "TabbedControlGroup1"
        Me.TabbedControlGroup1.SelectedTabPage = Me.grpMapa
        Me.TabbedControlGroup1.Size = New System.Drawing.Size(890, 341)
        Me.TabbedControlGroup1.TabPages.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.grpMapa, Me.grpTrasa, Me.grpDodacieListy})
        '
        'grpMapa
        '
        Me.grpMapa.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem2})
        Me.grpMapa.Location = New System.Drawing.Point(0, 0)
        Me.grpMapa.Name = "grpMapa"
        Me.grpMapa.OptionsItemText.TextToControlDistance = 5
        Me.grpMapa.Size = New System.Drawing.Size(886, 314)
        resources.ApplyResources(Me.grpMapa, "grpMapa")
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.UPanelMapaBing1
        Me.LayoutControlItem2.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(886, 314)
        Me.LayoutControlItem2.TextVisible = False
        '
        'grpTrasa
        '
        Me.grpTrasa.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem3})
        Me.grpTrasa.Location = New System.Drawing.Point(0, 0)
        Me.grpTrasa.Name = "grpTrasa"
        Me.grpTrasa.OptionsItemText.TextToControlDistance = 5
        Me.grpTrasa.Size = New System.Drawing.Size(886, 314)
        resources.ApplyResources(Me.grpTrasa, "grpTrasa")
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.UPanelGridTrasa
        Me.LayoutControlItem3.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(886, 314)
        Me.LayoutControlItem3.TextVisible = False
        '
        'BTimer1
        '
        '
        'grpDodacieListy
        '
        Me.grpDodacieListy.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.BLayoutControlItem1})
        Me.grpDodacieListy.Location = New System.Drawing.Point(0, 0)
        Me.grpDodacieListy.Name = "grpDodacieListy"
        Me.grpDodacieListy.Size = New System.Drawing.Size(886, 314)
        resources.ApplyResources(Me.grpDodacieListy, "grpDodacieListy")
        '
        'UPanelGridVe1
        '
        Me.UPanelGridVe1.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.UPanelGridVe1.BarBackgroundColor = System.Drawing.Color.Transparent
        Me.UPanelGridVe1.ChangeColumnsDict = Nothing
        Me.UPanelGridVe1.DataObjectType = Nothing
        Me.UPanelGridVe1.DataSource = Nothing
        Me.UPanelGridVe1.DataTypeCollection = Nothing
        Me.UPanelGridVe1.DC_Postfix = ""
        Me.UPanelGridVe1.ExportImport = False
        Me.UPanelGridVe1.filteringUIContext = Nothing
        Me.UPanelGridVe1.FormatColumnsDict = Nothing
        Me.UPanelGridVe1.GridID = Nothing
        Me.UPanelGridVe1.GridStatusBar = ObneDor.Fw.Win.eGridStatusBar.Riadky
        Me.UPanelGridVe1.IsLinqDatasource = False
        Me.UPanelGridVe1.jePrezeraciMod = False
        Me.UPanelGridVe1.KontrolovatChybneSumare = False
        Me.UPanelGridVe1.LinqIFSource = Nothing
        resources.ApplyResources(Me.UPanelGridVe1, "UPanelGridVe1")
        Me.UPanelGridVe1.MaSumary = False
        Me.UPanelGridVe1.NahradnyTypPreTlacak = Nothing
        Me.UPanelGridVe1.Name = "UPanelGridVe1"
        Me.UPanelGridVe1.NazovPracovnehoPrvku = Nothing
        Me.UPanelGridVe1.NechcemNacitavatPohlady = False
        Me.UPanelGridVe1.NechcemSpravuFiltrov = False
        Me.UPanelGridVe1.NedavatMesiacDoTextu = False
        Me.UPanelGridVe1.NotSaveRestore = False
        Me.UPanelGridVe1.oAplikaciaData = Nothing
        Me.UPanelGridVe1.oAplikaciaWin = Nothing
        Me.UPanelGridVe1.ObdobiePanelu = Nothing
        Me.UPanelGridVe1.Oid = ""
        Me.UPanelGridVe1.oStlpceHelper = Nothing
        Me.UPanelGridVe1.ParentPanel = Nothing
        Me.UPanelGridVe1.PivotForm = Nothing
        Me.UPanelGridVe1.PomObjectType = Nothing
        Me.UPanelGridVe1.PovolDragDropNaPaneli = False
        Me.UPanelGridVe1.PriamaTlac = False
        Me.UPanelGridVe1.QuickSearchEnabled = False
        Me.UPanelGridVe1.RiadkovaEditacia = False
        Me.UPanelGridVe1.RokVisible = False
        Me.UPanelGridVe1.SchovavatTooBar = False
        Me.UPanelGridVe1.SchovavatZalozku = False
        Me.UPanelGridVe1.SpravcaRozlozeni = Nothing
        Me.UPanelGridVe1.StlpcePostFix = Nothing
        Me.UPanelGridVe1.StlpcePostFixPivot = Nothing
        Me.UPanelGridVe1.Uow = Nothing
        Me.UPanelGridVe1.UseQuickSearch = True
        Me.UPanelGridVe1.ZakazKopia = False
        Me.UPanelGridVe1.ZobrazitBarNadpis = True
        '
        'BLayoutControlItem1
        '
        Me.BLayoutControlItem1.Control = Me.UPanelGridVe1
        Me.BLayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlItem1.Name = "BLayoutControlItem1"
        Me.BLayoutControlItem1.Size = New System.Drawing.Size(886, 314)
        Me.BLayoutControlItem1.TextVisible = False
        '
        'GridRozvozy
        '
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Name = "GridRozvozy"
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SplitterItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TabbedControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grpMapa, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grpTrasa, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grpDodacieListy, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents BLayoutControl1 As ObneDor.Fw.Win.bLayoutControl
    Friend WithEvents LayoutControlGroup1 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents UPanelGridLinky As ObneDor.EcoSun.Win.Fenrevel.uPanelGridRozvozy
    Friend WithEvents LayoutControlItem1 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents UPanelMapaBing1 As ObneDor.Fw.Win.uPanelMapaAzure
    Friend WithEvents SplitterItem1 As ObneDor.Fw.Win.bSplitterItem
    Friend WithEvents TabbedControlGroup1 As DevExpress.XtraLayout.TabbedControlGroup
    Friend WithEvents grpTrasa As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents grpMapa As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents LayoutControlItem2 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents UPanelGridTrasa As ObneDor.Fw.Win.uPanelGrid
    Friend WithEvents LayoutControlItem3 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BTimer1 As ObneDor.Fw.Win.bTimer
    Friend WithEvents UPanelGridVe1 As ObneDor.EcoSun.Win.Fenrevel.uPanelGridVyberDLnaRozvoz
    Friend WithEvents grpDodacieListy As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents BLayoutControlItem1 As ObneDor.Fw.Win.bLayoutControlItem

End Class
End Namespace
