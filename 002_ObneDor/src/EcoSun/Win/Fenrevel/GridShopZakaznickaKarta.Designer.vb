Imports DevExpress.XtraLayout

Namespace EcoSun.Win.Fenrevel
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class GridShopZakaznickaKarta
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
        components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(GridShopZakaznickaKarta))
        BLayoutControlMain = New Fw.Win.bLayoutControl()
        uPanelGridPohyby = New uPanelGridShopZakaznickaKartaPohyby()
        uPanelZakaznickaKarta = New uPanelGridShopZakaznickaKarta()
        Root = New Fw.Win.bLayoutControlGroup()
        LayoutControlItem1 = New Fw.Win.bLayoutControlItem()
        SplitterItem1 = New Fw.Win.bSplitterItem()
        TabbedControlGroup1 = New DevExpress.XtraLayout.TabbedControlGroup()
        LayoutControlGroup1 = New Fw.Win.bLayoutControlGroup()
        LayoutControlItem2 = New Fw.Win.bLayoutControlItem()
        BLayoutControlGroupZariadenia = New Fw.Win.bLayoutControlGroup()
        UPanelGridZariadenie = New uPanelGridZariadenie()
        BLayoutControlItem1 = New Fw.Win.bLayoutControlItem()
        CType(BLayoutControlMain, System.ComponentModel.ISupportInitialize).BeginInit()
        BLayoutControlMain.SuspendLayout()
        CType(Root, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(SplitterItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(TabbedControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(BLayoutControlGroupZariadenia, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(BLayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        SuspendLayout()
        ' 
        ' BLayoutControlMain
        ' 
        BLayoutControlMain.Controls.Add(UPanelGridZariadenie)
        BLayoutControlMain.Controls.Add(uPanelGridPohyby)
        BLayoutControlMain.Controls.Add(uPanelZakaznickaKarta)
        resources.ApplyResources(BLayoutControlMain, "BLayoutControlMain")
        BLayoutControlMain.Name = "BLayoutControlMain"
        BLayoutControlMain.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New Rectangle(939, 290, 250, 350)
        BLayoutControlMain.OptionsFocus.AllowFocusGroups = False
        BLayoutControlMain.OptionsView.UseSkinIndents = False
        BLayoutControlMain.Root = Root
        ' 
        ' uPanelGridPohyby
        ' 
        uPanelGridPohyby.AktivnyRowGriduOID = New Guid("00000000-0000-0000-0000-000000000000")
        uPanelGridPohyby.BarBackgroundColor = Color.Transparent
        uPanelGridPohyby.ChangeColumnsDict = Nothing
        uPanelGridPohyby.DataObjectType = Nothing
        uPanelGridPohyby.DataSource = Nothing
        uPanelGridPohyby.DataTypeCollection = Nothing
        uPanelGridPohyby.DC_Postfix = ""
        uPanelGridPohyby.ExportImport = False
        uPanelGridPohyby.filteringUIContext = Nothing
        uPanelGridPohyby.FormatColumnsDict = Nothing
        uPanelGridPohyby.GridID = Nothing
        uPanelGridPohyby.GridStatusBar = 0
        uPanelGridPohyby.IsLinqDatasource = False
        uPanelGridPohyby.jePrezeraciMod = False
        uPanelGridPohyby.LinqIFSource = Nothing
        resources.ApplyResources(uPanelGridPohyby, "uPanelGridPohyby")
        uPanelGridPohyby.MaSumary = False
        uPanelGridPohyby.NahradnyTypPreTlacak = Nothing
        uPanelGridPohyby.Name = "uPanelGridPohyby"
        uPanelGridPohyby.NazovPracovnehoPrvku = Nothing
        uPanelGridPohyby.NechcemNacitavatPohlady = False
        uPanelGridPohyby.NechcemSpravuFiltrov = False
        uPanelGridPohyby.NedavatMesiacDoTextu = False
        uPanelGridPohyby.NotSaveRestore = False
        uPanelGridPohyby.oAplikaciaData = Nothing
        uPanelGridPohyby.oAplikaciaWin = Nothing
        uPanelGridPohyby.ObdobiePanelu = Nothing
        uPanelGridPohyby.Oid = ""
        uPanelGridPohyby.oStlpceHelper = Nothing
        uPanelGridPohyby.ParentPanel = Nothing
        uPanelGridPohyby.PivotForm = Nothing
        uPanelGridPohyby.PomObjectType = Nothing
        uPanelGridPohyby.PovolDragDropNaPaneli = False
        uPanelGridPohyby.PriamaTlac = False
        uPanelGridPohyby.QuickSearchEnabled = False
        uPanelGridPohyby.RiadkovaEditacia = False
        uPanelGridPohyby.RokVisible = False
        uPanelGridPohyby.SchovavatTooBar = False
        uPanelGridPohyby.SchovavatZalozku = False
        uPanelGridPohyby.SpravcaRozlozeni = Nothing
        uPanelGridPohyby.StlpcePostFix = Nothing
        uPanelGridPohyby.StlpcePostFixPivot = Nothing
        uPanelGridPohyby.Uow = Nothing
        uPanelGridPohyby.UseQuickSearch = True
        uPanelGridPohyby.ZakazKopia = False
        uPanelGridPohyby.ZobrazitBarNadpis = True
        ' 
        ' uPanelZakaznickaKarta
        ' 
        uPanelZakaznickaKarta.AktivnyRowGriduOID = New Guid("00000000-0000-0000-0000-000000000000")
        uPanelZakaznickaKarta.BarBackgroundColor = Color.Transparent
        uPanelZakaznickaKarta.ChangeColumnsDict = Nothing
        uPanelZakaznickaKarta.DataObjectType = Nothing
        uPanelZakaznickaKarta.DataSource = Nothing
        uPanelZakaznickaKarta.DataTypeCollection = Nothing
        uPanelZakaznickaKarta.DC_Postfix = ""
        uPanelZakaznickaKarta.ExportImport = False
        uPanelZakaznickaKarta.filteringUIContext = Nothing
        uPanelZakaznickaKarta.FormatColumnsDict = Nothing
        uPanelZakaznickaKarta.GridID = Nothing
        uPanelZakaznickaKarta.GridStatusBar = 0
        uPanelZakaznickaKarta.IsLinqDatasource = False
        uPanelZakaznickaKarta.jePrezeraciMod = False
        uPanelZakaznickaKarta.LinqIFSource = Nothing
        resources.ApplyResources(uPanelZakaznickaKarta, "uPanelZakaznickaKarta")
        uPanelZakaznickaKarta.MaSumary = False
        uPanelZakaznickaKarta.NahradnyTypPreTlacak = Nothing
        uPanelZakaznickaKarta.Name = "uPanelZakaznickaKarta"
        uPanelZakaznickaKarta.NazovPracovnehoPrvku = Nothing
        uPanelZakaznickaKarta.NechcemNacitavatPohlady = False
        uPanelZakaznickaKarta.NechcemSpravuFiltrov = False
        uPanelZakaznickaKarta.NedavatMesiacDoTextu = False
        uPanelZakaznickaKarta.NotSaveRestore = False
        uPanelZakaznickaKarta.oAplikaciaData = Nothing
        uPanelZakaznickaKarta.oAplikaciaWin = Nothing
        uPanelZakaznickaKarta.ObdobiePanelu = Nothing
        uPanelZakaznickaKarta.Oid = ""
        uPanelZakaznickaKarta.oStlpceHelper = Nothing
        uPanelZakaznickaKarta.ParentPanel = Nothing
        uPanelZakaznickaKarta.PivotForm = Nothing
        uPanelZakaznickaKarta.PomObjectType = Nothing
        uPanelZakaznickaKarta.PovolDragDropNaPaneli = False
        uPanelZakaznickaKarta.PriamaTlac = False
        uPanelZakaznickaKarta.QuickSearchEnabled = False
        uPanelZakaznickaKarta.RiadkovaEditacia = False
        uPanelZakaznickaKarta.RokVisible = False
        uPanelZakaznickaKarta.SchovavatTooBar = False
        uPanelZakaznickaKarta.SchovavatZalozku = False
        uPanelZakaznickaKarta.SpravcaRozlozeni = Nothing
        uPanelZakaznickaKarta.StlpcePostFix = Nothing
        uPanelZakaznickaKarta.StlpcePostFixPivot = Nothing
        uPanelZakaznickaKarta.Uow = Nothing
        uPanelZakaznickaKarta.UseQuickSearch = True
        uPanelZakaznickaKarta.ZakazKopia = False
        uPanelZakaznickaKarta.ZobrazitBarNadpis = True
        ' 
        ' Root
        ' 
        resources.ApplyResources(Root, "Root")
        Root.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.True
        Root.GroupBordersVisible = False
        Root.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {LayoutControlItem1, SplitterItem1, TabbedControlGroup1})
        Root.Name = "Root"
        Root.OptionsItemText.TextToControlDistance = 5
        Root.Size = New Size(741, 472)
        Root.TextVisible = False
        ' 
        ' LayoutControlItem1
        ' 
        LayoutControlItem1.Control = uPanelZakaznickaKarta
        LayoutControlItem1.Location = New Point(0, 0)
        LayoutControlItem1.Name = "LayoutControlItem1"
        LayoutControlItem1.Size = New Size(741, 290)
        LayoutControlItem1.TextSize = New Size(0, 0)
        LayoutControlItem1.TextVisible = False
        ' 
        ' SplitterItem1
        ' 
        SplitterItem1.AllowHotTrack = True
        SplitterItem1.Location = New Point(0, 290)
        SplitterItem1.Name = "SplitterItem1"
        SplitterItem1.Size = New Size(741, 10)
        ' 
        ' TabbedControlGroup1
        ' 
        TabbedControlGroup1.Location = New Point(0, 300)
        TabbedControlGroup1.Name = "TabbedControlGroup1"
        TabbedControlGroup1.SelectedTabPage = LayoutControlGroup1
        TabbedControlGroup1.Size = New Size(741, 172)
        TabbedControlGroup1.TabPages.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {LayoutControlGroup1, BLayoutControlGroupZariadenia})
        ' 
        ' LayoutControlGroup1
        ' 
        LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {LayoutControlItem2})
        LayoutControlGroup1.Location = New Point(0, 0)
        LayoutControlGroup1.Name = "LayoutControlGroup1"
        LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        LayoutControlGroup1.Size = New Size(737, 145)
        resources.ApplyResources(LayoutControlGroup1, "LayoutControlGroup1")
        ' 
        ' LayoutControlItem2
        ' 
        LayoutControlItem2.Control = uPanelGridPohyby
        LayoutControlItem2.Location = New Point(0, 0)
        LayoutControlItem2.Name = "LayoutControlItem2"
        LayoutControlItem2.Size = New Size(737, 145)
        LayoutControlItem2.TextSize = New Size(0, 0)
        LayoutControlItem2.TextVisible = False
        ' 
        ' BLayoutControlGroupZariadenia
        ' 
        BLayoutControlGroupZariadenia.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {BLayoutControlItem1})
        BLayoutControlGroupZariadenia.Location = New Point(0, 0)
        BLayoutControlGroupZariadenia.Name = "BLayoutControlGroupZariadenia"
        BLayoutControlGroupZariadenia.Size = New Size(737, 145)
        resources.ApplyResources(BLayoutControlGroupZariadenia, "BLayoutControlGroupZariadenia")
        ' 
        ' UPanelGridZariadenie
        ' 
        UPanelGridZariadenie.AktivnyRowGriduOID = New Guid("00000000-0000-0000-0000-000000000000")
        UPanelGridZariadenie.BarBackgroundColor = Color.Transparent
        UPanelGridZariadenie.ChangeColumnsDict = Nothing
        UPanelGridZariadenie.DataObjectType = Nothing
        UPanelGridZariadenie.DataSource = Nothing
        UPanelGridZariadenie.DataTypeCollection = Nothing
        UPanelGridZariadenie.DC_Postfix = ""
        UPanelGridZariadenie.ExportImport = False
        UPanelGridZariadenie.filteringUIContext = Nothing
        UPanelGridZariadenie.FormatColumnsDict = Nothing
        UPanelGridZariadenie.GridID = Nothing
        UPanelGridZariadenie.GridStatusBar = 0
        UPanelGridZariadenie.IsLinqDatasource = False
        UPanelGridZariadenie.jePrezeraciMod = False
        UPanelGridZariadenie.LinqIFSource = Nothing
        resources.ApplyResources(UPanelGridZariadenie, "UPanelGridZariadenie")
        UPanelGridZariadenie.MaSumary = False
        UPanelGridZariadenie.NahradnyTypPreTlacak = Nothing
        UPanelGridZariadenie.Name = "UPanelGridZariadenie"
        UPanelGridZariadenie.NazovPracovnehoPrvku = Nothing
        UPanelGridZariadenie.NechcemNacitavatPohlady = False
        UPanelGridZariadenie.NechcemSpravuFiltrov = False
        UPanelGridZariadenie.NedavatMesiacDoTextu = False
        UPanelGridZariadenie.NotSaveRestore = False
        UPanelGridZariadenie.oAplikaciaData = Nothing
        UPanelGridZariadenie.oAplikaciaWin = Nothing
        UPanelGridZariadenie.ObdobiePanelu = Nothing
        UPanelGridZariadenie.Oid = ""
        UPanelGridZariadenie.oStlpceHelper = Nothing
        UPanelGridZariadenie.ParentPanel = Nothing
        UPanelGridZariadenie.PivotForm = Nothing
        UPanelGridZariadenie.PomObjectType = Nothing
        UPanelGridZariadenie.PovolDragDropNaPaneli = False
        UPanelGridZariadenie.PriamaTlac = False
        UPanelGridZariadenie.QuickSearchEnabled = False
        UPanelGridZariadenie.RiadkovaEditacia = False
        UPanelGridZariadenie.RokVisible = False
        UPanelGridZariadenie.SchovavatTooBar = False
        UPanelGridZariadenie.SchovavatZalozku = True
        UPanelGridZariadenie.SpravcaRozlozeni = Nothing
        UPanelGridZariadenie.StlpcePostFix = Nothing
        UPanelGridZariadenie.StlpcePostFixPivot = Nothing
        UPanelGridZariadenie.Uow = Nothing
        UPanelGridZariadenie.UseQuickSearch = True
        UPanelGridZariadenie.ZakazKopia = False
        UPanelGridZariadenie.ZobrazitBarNadpis = True
        ' 
        ' BLayoutControlItem1
        ' 
        BLayoutControlItem1.Control = UPanelGridZariadenie
        BLayoutControlItem1.Location = New Point(0, 0)
        BLayoutControlItem1.Name = "BLayoutControlItem1"
        BLayoutControlItem1.Size = New Size(737, 145)
        BLayoutControlItem1.TextSize = New Size(0, 0)
        BLayoutControlItem1.TextVisible = False
        ' 
        ' GridShopZakaznickaKarta
        ' 
        resources.ApplyResources(Me, "$this")
        Controls.Add(BLayoutControlMain)
        Name = "GridShopZakaznickaKarta"
        CType(BLayoutControlMain, System.ComponentModel.ISupportInitialize).EndInit()
        BLayoutControlMain.ResumeLayout(False)
        CType(Root, System.ComponentModel.ISupportInitialize).EndInit()
        CType(LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(SplitterItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(TabbedControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(BLayoutControlGroupZariadenia, System.ComponentModel.ISupportInitialize).EndInit()
        CType(BLayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        ResumeLayout(False)
    End Sub

    Friend WithEvents BLayoutControlMain As Fw.Win.bLayoutControl
    Friend WithEvents Root As Fw.Win.bLayoutControlGroup
    Friend WithEvents uPanelGridPohyby As uPanelGridShopZakaznickaKartaPohyby
    Friend WithEvents uPanelZakaznickaKarta As uPanelGridShopZakaznickaKarta
    Friend WithEvents LayoutControlItem2 As Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlGroup1 As Fw.Win.bLayoutControlGroup
    Friend WithEvents TabbedControlGroup1 As TabbedControlGroup
    Friend WithEvents SplitterItem1 As Fw.Win.bSplitterItem
    Friend WithEvents LayoutControlItem1 As Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlGroupZariadenia As Fw.Win.bLayoutControlGroup
    Friend WithEvents UPanelGridZariadenie As uPanelGridZariadenie
    Friend WithEvents BLayoutControlItem1 As Fw.Win.bLayoutControlItem

End Class
End Namespace
