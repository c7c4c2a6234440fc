Namespace EcoSun.Win.Fenrevel
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class GridShopZakaznickaKartaTyp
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(GridShopZakaznickaKartaTyp))
        Me.BLayoutControlMain = New ObneDor.Fw.Win.bLayoutControl()
        Me.uPanelGridMatSkupiny = New ObneDor.Fw.Win.uPanelGrid()
        Me.UPanelZakaznickaKartaTyp = New ObneDor.EcoSun.Win.Fenrevel.uPanelGridShopZakaznickaKartaTyp()
        Me.Root = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItemTyp = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.SplitterItem1 = New ObneDor.Fw.Win.bSplitterItem()
        Me.TabbedControlGroup1 = New DevExpress.XtraLayout.TabbedControlGroup()
        Me.LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        CType(Me.BLayoutControlMain, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControlMain.SuspendLayout()
        CType(Me.Root, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemTyp, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SplitterItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TabbedControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BLayoutControlMain
        '
        Me.BLayoutControlMain.Controls.Add(Me.uPanelGridMatSkupiny)
        Me.BLayoutControlMain.Controls.Add(Me.UPanelZakaznickaKartaTyp)
        resources.ApplyResources(Me.BLayoutControlMain, "BLayoutControlMain")
        Me.BLayoutControlMain.Name = "BLayoutControlMain"
        Me.BLayoutControlMain.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(939, 290, 250, 350)
        Me.BLayoutControlMain.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControlMain.OptionsView.UseSkinIndents = False
        Me.BLayoutControlMain.Root = Me.Root
        '
        'uPanelGridMatSkupiny
        '
        Me.uPanelGridMatSkupiny.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.uPanelGridMatSkupiny.BarBackgroundColor = System.Drawing.Color.Transparent
        Me.uPanelGridMatSkupiny.ChangeColumnsDict = Nothing
        Me.uPanelGridMatSkupiny.DataObjectType = Nothing
        Me.uPanelGridMatSkupiny.DataSource = Nothing
        Me.uPanelGridMatSkupiny.DataTypeCollection = Nothing
        Me.uPanelGridMatSkupiny.DC_Postfix = ""
        Me.uPanelGridMatSkupiny.filteringUIContext = Nothing
        Me.uPanelGridMatSkupiny.FormatColumnsDict = Nothing
        Me.uPanelGridMatSkupiny.GridID = Nothing
        Me.uPanelGridMatSkupiny.GridStatusBar = 0
        Me.uPanelGridMatSkupiny.IsLinqDatasource = False
        Me.uPanelGridMatSkupiny.jePrezeraciMod = False
        Me.uPanelGridMatSkupiny.LinqIFSource = Nothing
        resources.ApplyResources(Me.uPanelGridMatSkupiny, "uPanelGridMatSkupiny")
        Me.uPanelGridMatSkupiny.MaSumary = False
        Me.uPanelGridMatSkupiny.NahradnyTypPreTlacak = Nothing
        Me.uPanelGridMatSkupiny.Name = "uPanelGridMatSkupiny"
        Me.uPanelGridMatSkupiny.NazovPracovnehoPrvku = Nothing
        Me.uPanelGridMatSkupiny.NechcemNacitavatPohlady = False
        Me.uPanelGridMatSkupiny.NechcemSpravuFiltrov = False
        Me.uPanelGridMatSkupiny.NedavatMesiacDoTextu = False
        Me.uPanelGridMatSkupiny.NotSaveRestore = False
        Me.uPanelGridMatSkupiny.oAplikaciaData = Nothing
        Me.uPanelGridMatSkupiny.oAplikaciaWin = Nothing
        Me.uPanelGridMatSkupiny.ObdobiePanelu = Nothing
        Me.uPanelGridMatSkupiny.Oid = ""
        Me.uPanelGridMatSkupiny.oStlpceHelper = Nothing
        CType(Me.uPanelGridMatSkupiny, ObneDor.Fw.Win.bPanelData).ParentPanel = Nothing
        Me.uPanelGridMatSkupiny.PivotForm = Nothing
        Me.uPanelGridMatSkupiny.PomObjectType = Nothing
        Me.uPanelGridMatSkupiny.PovolDragDropNaPaneli = False
        Me.uPanelGridMatSkupiny.PriamaTlac = False
        Me.uPanelGridMatSkupiny.QuickSearchEnabled = False
        Me.uPanelGridMatSkupiny.RiadkovaEditacia = False
        Me.uPanelGridMatSkupiny.RokVisible = False
        Me.uPanelGridMatSkupiny.SchovavatTooBar = False
        Me.uPanelGridMatSkupiny.SchovavatZalozku = False
        Me.uPanelGridMatSkupiny.SpravcaRozlozeni = Nothing
        Me.uPanelGridMatSkupiny.StlpcePostFix = Nothing
        Me.uPanelGridMatSkupiny.StlpcePostFixPivot = Nothing
        Me.uPanelGridMatSkupiny.Uow = Nothing
        Me.uPanelGridMatSkupiny.UseQuickSearch = True
        Me.uPanelGridMatSkupiny.ZakazKopia = False
        Me.uPanelGridMatSkupiny.ZobrazitBarNadpis = True
        '
        'UPanelZakaznickaKartaTyp
        '
        Me.UPanelZakaznickaKartaTyp.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.UPanelZakaznickaKartaTyp.BarBackgroundColor = System.Drawing.Color.Transparent
        Me.UPanelZakaznickaKartaTyp.ChangeColumnsDict = Nothing
        Me.UPanelZakaznickaKartaTyp.DataObjectType = Nothing
        Me.UPanelZakaznickaKartaTyp.DataSource = Nothing
        Me.UPanelZakaznickaKartaTyp.DataTypeCollection = Nothing
        Me.UPanelZakaznickaKartaTyp.DC_Postfix = ""
        Me.UPanelZakaznickaKartaTyp.filteringUIContext = Nothing
        Me.UPanelZakaznickaKartaTyp.FormatColumnsDict = Nothing
        Me.UPanelZakaznickaKartaTyp.GridID = Nothing
        Me.UPanelZakaznickaKartaTyp.GridStatusBar = 0
        Me.UPanelZakaznickaKartaTyp.IsLinqDatasource = False
        Me.UPanelZakaznickaKartaTyp.jePrezeraciMod = False
        Me.UPanelZakaznickaKartaTyp.LinqIFSource = Nothing
        resources.ApplyResources(Me.UPanelZakaznickaKartaTyp, "UPanelZakaznickaKartaTyp")
        Me.UPanelZakaznickaKartaTyp.MaSumary = False
        Me.UPanelZakaznickaKartaTyp.NahradnyTypPreTlacak = Nothing
        Me.UPanelZakaznickaKartaTyp.Name = "UPanelZakaznickaKartaTyp"
        Me.UPanelZakaznickaKartaTyp.NazovPracovnehoPrvku = Nothing
        Me.UPanelZakaznickaKartaTyp.NechcemNacitavatPohlady = False
        Me.UPanelZakaznickaKartaTyp.NechcemSpravuFiltrov = False
        Me.UPanelZakaznickaKartaTyp.NedavatMesiacDoTextu = False
        Me.UPanelZakaznickaKartaTyp.NotSaveRestore = False
        Me.UPanelZakaznickaKartaTyp.oAplikaciaData = Nothing
        Me.UPanelZakaznickaKartaTyp.oAplikaciaWin = Nothing
        Me.UPanelZakaznickaKartaTyp.ObdobiePanelu = Nothing
        Me.UPanelZakaznickaKartaTyp.Oid = ""
        Me.UPanelZakaznickaKartaTyp.oStlpceHelper = Nothing
        CType(Me.UPanelZakaznickaKartaTyp, ObneDor.Fw.Win.bPanelData).ParentPanel = Nothing
        Me.UPanelZakaznickaKartaTyp.PivotForm = Nothing
        Me.UPanelZakaznickaKartaTyp.PomObjectType = Nothing
        Me.UPanelZakaznickaKartaTyp.PovolDragDropNaPaneli = False
        Me.UPanelZakaznickaKartaTyp.PriamaTlac = False
        Me.UPanelZakaznickaKartaTyp.QuickSearchEnabled = False
        Me.UPanelZakaznickaKartaTyp.RiadkovaEditacia = False
        Me.UPanelZakaznickaKartaTyp.RokVisible = False
        Me.UPanelZakaznickaKartaTyp.SchovavatTooBar = False
        Me.UPanelZakaznickaKartaTyp.SchovavatZalozku = False
        Me.UPanelZakaznickaKartaTyp.SpravcaRozlozeni = Nothing
        Me.UPanelZakaznickaKartaTyp.StlpcePostFix = Nothing
        Me.UPanelZakaznickaKartaTyp.StlpcePostFixPivot = Nothing
        Me.UPanelZakaznickaKartaTyp.Uow = Nothing
        Me.UPanelZakaznickaKartaTyp.UseQuickSearch = True
        Me.UPanelZakaznickaKartaTyp.ZakazKopia = False
        Me.UPanelZakaznickaKartaTyp.ZobrazitBarNadpis = True
        '
        'Root
        '
        resources.ApplyResources(Me.Root, "Root")
        Me.Root.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.Root.GroupBordersVisible = False
        Me.Root.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItemTyp, Me.SplitterItem1, Me.TabbedControlGroup1})
        Me.Root.Name = "Root"
        Me.Root.OptionsItemText.TextToControlDistance = 5
        Me.Root.Size = New System.Drawing.Size(749, 474)
        Me.Root.TextVisible = False
        '
        'LayoutControlItemTyp
        '
        Me.LayoutControlItemTyp.Control = Me.UPanelZakaznickaKartaTyp
        Me.LayoutControlItemTyp.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItemTyp.Name = "LayoutControlItemTyp"
        Me.LayoutControlItemTyp.Size = New System.Drawing.Size(749, 306)
        Me.LayoutControlItemTyp.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItemTyp.TextVisible = False
        '
        'SplitterItem1
        '
        Me.SplitterItem1.AllowHotTrack = True
        Me.SplitterItem1.Location = New System.Drawing.Point(0, 306)
        Me.SplitterItem1.Name = "SplitterItem1"
        Me.SplitterItem1.Size = New System.Drawing.Size(749, 5)
        '
        'TabbedControlGroup1
        '
        Me.TabbedControlGroup1.Location = New System.Drawing.Point(0, 311)
        Me.TabbedControlGroup1.Name = "TabbedControlGroup1"
        Me.TabbedControlGroup1.SelectedTabPage = Me.LayoutControlGroup1
        Me.TabbedControlGroup1.Size = New System.Drawing.Size(749, 163)
        Me.TabbedControlGroup1.TabPages.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlGroup1})
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem2})
        Me.LayoutControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup1.Name = "LayoutControlGroup1"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(741, 133)
        resources.ApplyResources(Me.LayoutControlGroup1, "LayoutControlGroup1")
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.uPanelGridMatSkupiny
        Me.LayoutControlItem2.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(741, 133)
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem2.TextVisible = False
        '
        'GridShopZakaznickaKartaTyp
        '
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.BLayoutControlMain)
        Me.Name = "GridShopZakaznickaKartaTyp"
        CType(Me.BLayoutControlMain, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControlMain.ResumeLayout(False)
        CType(Me.Root, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemTyp, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SplitterItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TabbedControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents BLayoutControlMain As ObneDor.Fw.Win.bLayoutControl
    Friend WithEvents Root As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents uPanelGridMatSkupiny As ObneDor.Fw.Win.uPanelGrid
    Friend WithEvents UPanelZakaznickaKartaTyp As uPanelGridShopZakaznickaKartaTyp
    Friend WithEvents LayoutControlItem2 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlGroup1 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents TabbedControlGroup1 As DevExpress.XtraLayout.TabbedControlGroup
    Friend WithEvents SplitterItem1 As ObneDor.Fw.Win.bSplitterItem
    Friend WithEvents LayoutControlItemTyp As ObneDor.Fw.Win.bLayoutControlItem
End Class
End Namespace
