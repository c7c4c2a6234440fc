Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Fenrevel
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class GridShopDennaUzavierka
    Inherits bXtraFormEcoSun

    'Overrides Dispose to clean up the component list.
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

        components = New ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(GridShopDennaUzavierka))
        BLayoutControlMain = New bLayoutControl()
        UPanelGridBlocky = New uPanelGrid()
        UPanelGridShopDU = New uPanelGridShopDennaUzavierka()
        Root = New bLayoutControlGroup()
        LayoutControlItemPanelDennaUzavierka = New bLayoutControlItem()
        SplitterItem1 = New bSplitterItem()
        TabbedControlGroupZalozky = New DevExpress.XtraLayout.TabbedControlGroup()
        LayoutControlGroupBlocky = New bLayoutControlGroup()
        LayoutControlItem1 = New bLayoutControlItem()
        LayoutControlGroupZasuvka = New bLayoutControlGroup()
        UPanelGridZasuvka = New uPanelGrid()
        BLayoutControlItem1 = New bLayoutControlItem()
        CType(BLayoutControlMain, ComponentModel.ISupportInitialize).BeginInit()
        BLayoutControlMain.SuspendLayout()
        CType(Root, ComponentModel.ISupportInitialize).BeginInit()
        CType(LayoutControlItemPanelDennaUzavierka, ComponentModel.ISupportInitialize).BeginInit()
        CType(SplitterItem1, ComponentModel.ISupportInitialize).BeginInit()
        CType(TabbedControlGroupZalozky, ComponentModel.ISupportInitialize).BeginInit()
        CType(LayoutControlGroupBlocky, ComponentModel.ISupportInitialize).BeginInit()
        CType(LayoutControlItem1, ComponentModel.ISupportInitialize).BeginInit()
        CType(LayoutControlGroupZasuvka, ComponentModel.ISupportInitialize).BeginInit()
        CType(BLayoutControlItem1, ComponentModel.ISupportInitialize).BeginInit()
        SuspendLayout()
        ' 
        ' BLayoutControlMain
        ' 
        BLayoutControlMain.Controls.Add(UPanelGridZasuvka)
        BLayoutControlMain.Controls.Add(UPanelGridBlocky)
        BLayoutControlMain.Controls.Add(UPanelGridShopDU)
        resources.ApplyResources(BLayoutControlMain, "BLayoutControlMain")
        BLayoutControlMain.LayoutVersion = "2"
        BLayoutControlMain.Name = "BLayoutControlMain"
        BLayoutControlMain.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New Rectangle(939, 290, 250, 350)
        BLayoutControlMain.OptionsFocus.AllowFocusGroups = False
        BLayoutControlMain.OptionsView.UseSkinIndents = False
        BLayoutControlMain.Root = Root
        ' 
        ' UPanelGridBlocky
        ' 
        UPanelGridBlocky.AktivnyRowGriduOID = New Guid("00000000-0000-0000-0000-000000000000")
        UPanelGridBlocky.BarBackgroundColor = Color.Transparent
        UPanelGridBlocky.ChangeColumnsDict = Nothing
        UPanelGridBlocky.DataObjectType = Nothing
        UPanelGridBlocky.DataSource = Nothing
        UPanelGridBlocky.DataTypeCollection = Nothing
        UPanelGridBlocky.DC_Postfix = ""
        UPanelGridBlocky.ExportImport = False
        UPanelGridBlocky.filteringUIContext = Nothing
        UPanelGridBlocky.FormatColumnsDict = Nothing
        UPanelGridBlocky.GridID = Nothing
        UPanelGridBlocky.GridStatusBar = 0
        UPanelGridBlocky.IsLinqDatasource = False
        UPanelGridBlocky.jePrezeraciMod = False
        UPanelGridBlocky.LinqIFSource = Nothing
        resources.ApplyResources(UPanelGridBlocky, "UPanelGridBlocky")
        UPanelGridBlocky.MaSumary = False
        UPanelGridBlocky.NahradnyTypPreTlacak = Nothing
        UPanelGridBlocky.Name = "UPanelGridBlocky"
        UPanelGridBlocky.NazovPracovnehoPrvku = Nothing
        UPanelGridBlocky.NechcemNacitavatPohlady = False
        UPanelGridBlocky.NechcemSpravuFiltrov = False
        UPanelGridBlocky.NedavatMesiacDoTextu = False
        UPanelGridBlocky.NotSaveRestore = False
        UPanelGridBlocky.oAplikaciaData = Nothing
        UPanelGridBlocky.oAplikaciaWin = Nothing
        UPanelGridBlocky.ObdobiePanelu = Nothing
        UPanelGridBlocky.Oid = ""
        UPanelGridBlocky.oStlpceHelper = Nothing
        UPanelGridBlocky.ParentPanel = Nothing
        UPanelGridBlocky.PivotForm = Nothing
        UPanelGridBlocky.PomObjectType = Nothing
        UPanelGridBlocky.PovolDragDropNaPaneli = False
        UPanelGridBlocky.PriamaTlac = False
        UPanelGridBlocky.QuickSearchEnabled = False
        UPanelGridBlocky.RiadkovaEditacia = False
        UPanelGridBlocky.RokVisible = False
        UPanelGridBlocky.SchovavatTooBar = False
        UPanelGridBlocky.SchovavatZalozku = False
        UPanelGridBlocky.SpravcaRozlozeni = Nothing
        UPanelGridBlocky.StlpcePostFix = Nothing
        UPanelGridBlocky.StlpcePostFixPivot = Nothing
        UPanelGridBlocky.Uow = Nothing
        UPanelGridBlocky.UseQuickSearch = True
        UPanelGridBlocky.ZakazKopia = False
        UPanelGridBlocky.ZobrazitBarNadpis = True
        ' 
        ' UPanelGridShopDU
        ' 
        UPanelGridShopDU.AktivnyRowGriduOID = New Guid("00000000-0000-0000-0000-000000000000")
        UPanelGridShopDU.BarBackgroundColor = Color.Transparent
        UPanelGridShopDU.ChangeColumnsDict = Nothing
        UPanelGridShopDU.DataObjectType = Nothing
        UPanelGridShopDU.DataSource = Nothing
        UPanelGridShopDU.DataTypeCollection = Nothing
        UPanelGridShopDU.DC_Postfix = ""
        UPanelGridShopDU.ExportImport = False
        UPanelGridShopDU.filteringUIContext = Nothing
        UPanelGridShopDU.FormatColumnsDict = Nothing
        UPanelGridShopDU.GridID = Nothing
        UPanelGridShopDU.GridStatusBar = 0
        UPanelGridShopDU.IsLinqDatasource = False
        UPanelGridShopDU.jePrezeraciMod = False
        UPanelGridShopDU.LinqIFSource = Nothing
        resources.ApplyResources(UPanelGridShopDU, "UPanelGridShopDU")
        UPanelGridShopDU.MaSumary = False
        UPanelGridShopDU.NahradnyTypPreTlacak = Nothing
        UPanelGridShopDU.Name = "UPanelGridShopDU"
        UPanelGridShopDU.NazovPracovnehoPrvku = Nothing
        UPanelGridShopDU.NechcemNacitavatPohlady = False
        UPanelGridShopDU.NechcemSpravuFiltrov = False
        UPanelGridShopDU.NedavatMesiacDoTextu = False
        UPanelGridShopDU.NotSaveRestore = False
        UPanelGridShopDU.oAplikaciaData = Nothing
        UPanelGridShopDU.oAplikaciaWin = Nothing
        UPanelGridShopDU.ObdobiePanelu = Nothing
        UPanelGridShopDU.Oid = ""
        UPanelGridShopDU.oStlpceHelper = Nothing
        UPanelGridShopDU.ParentPanel = Nothing
        UPanelGridShopDU.PivotForm = Nothing
        UPanelGridShopDU.PomObjectType = Nothing
        UPanelGridShopDU.PovolDragDropNaPaneli = False
        UPanelGridShopDU.PriamaTlac = False
        UPanelGridShopDU.QuickSearchEnabled = False
        UPanelGridShopDU.RiadkovaEditacia = False
        UPanelGridShopDU.RokVisible = False
        UPanelGridShopDU.SchovavatTooBar = False
        UPanelGridShopDU.SchovavatZalozku = False
        UPanelGridShopDU.SpravcaRozlozeni = Nothing
        UPanelGridShopDU.StlpcePostFix = Nothing
        UPanelGridShopDU.StlpcePostFixPivot = Nothing
        UPanelGridShopDU.Uow = Nothing
        UPanelGridShopDU.UseQuickSearch = True
        UPanelGridShopDU.ZakazKopia = False
        UPanelGridShopDU.ZobrazitBarNadpis = True
        ' 
        ' Root
        ' 
        resources.ApplyResources(Root, "Root")
        Root.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Root.GroupBordersVisible = False
        Root.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {LayoutControlItemPanelDennaUzavierka, SplitterItem1, TabbedControlGroupZalozky})
        Root.Name = "Root"
        Root.OptionsItemText.TextToControlDistance = 5
        Root.Size = New Size(741, 472)
        Root.TextVisible = False
        ' 
        ' LayoutControlItemPanelDennaUzavierka
        ' 
        LayoutControlItemPanelDennaUzavierka.Control = UPanelGridShopDU
        LayoutControlItemPanelDennaUzavierka.Location = New Point(0, 0)
        LayoutControlItemPanelDennaUzavierka.Name = "LayoutControlItemPanelDennaUzavierka"
        LayoutControlItemPanelDennaUzavierka.Size = New Size(741, 286)
        LayoutControlItemPanelDennaUzavierka.TextSize = New Size(0, 0)
        LayoutControlItemPanelDennaUzavierka.TextVisible = False
        ' 
        ' SplitterItem1
        ' 
        SplitterItem1.AllowHotTrack = True
        SplitterItem1.Location = New Point(0, 286)
        SplitterItem1.Name = "SplitterItem1"
        SplitterItem1.Size = New Size(741, 10)
        ' 
        ' TabbedControlGroupZalozky
        ' 
        TabbedControlGroupZalozky.Location = New Point(0, 296)
        TabbedControlGroupZalozky.Name = "TabbedControlGroupZalozky"
        TabbedControlGroupZalozky.SelectedTabPage = LayoutControlGroupBlocky
        TabbedControlGroupZalozky.Size = New Size(741, 176)
        TabbedControlGroupZalozky.TabPages.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {LayoutControlGroupBlocky, LayoutControlGroupZasuvka})
        ' 
        ' LayoutControlGroupBlocky
        ' 
        LayoutControlGroupBlocky.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {LayoutControlItem1})
        LayoutControlGroupBlocky.Location = New Point(0, 0)
        LayoutControlGroupBlocky.Name = "LayoutControlGroupBlocky"
        LayoutControlGroupBlocky.OptionsItemText.TextToControlDistance = 5
        LayoutControlGroupBlocky.Size = New Size(737, 149)
        resources.ApplyResources(LayoutControlGroupBlocky, "LayoutControlGroupBlocky")
        ' 
        ' LayoutControlItem1
        ' 
        LayoutControlItem1.Control = UPanelGridBlocky
        LayoutControlItem1.Location = New Point(0, 0)
        LayoutControlItem1.Name = "LayoutControlItem1"
        LayoutControlItem1.Size = New Size(737, 149)
        LayoutControlItem1.TextSize = New Size(0, 0)
        LayoutControlItem1.TextVisible = False
        ' 
        ' LayoutControlGroupZasuvka
        ' 
        LayoutControlGroupZasuvka.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {BLayoutControlItem1})
        LayoutControlGroupZasuvka.Location = New Point(0, 0)
        LayoutControlGroupZasuvka.Name = "LayoutControlGroupZasuvka"
        LayoutControlGroupZasuvka.Size = New Size(737, 149)
        resources.ApplyResources(LayoutControlGroupZasuvka, "LayoutControlGroupZasuvka")
        ' 
        ' UPanelGridZasuvka
        ' 
        UPanelGridZasuvka.AktivnyRowGriduOID = New Guid("00000000-0000-0000-0000-000000000000")
        UPanelGridZasuvka.BarBackgroundColor = Color.Transparent
        UPanelGridZasuvka.ChangeColumnsDict = Nothing
        UPanelGridZasuvka.DataObjectType = Nothing
        UPanelGridZasuvka.DataSource = Nothing
        UPanelGridZasuvka.DataTypeCollection = Nothing
        UPanelGridZasuvka.DC_Postfix = ""
        UPanelGridZasuvka.ExportImport = False
        UPanelGridZasuvka.filteringUIContext = Nothing
        UPanelGridZasuvka.FormatColumnsDict = Nothing
        UPanelGridZasuvka.GridID = Nothing
        UPanelGridZasuvka.GridStatusBar = 0
        UPanelGridZasuvka.IsLinqDatasource = False
        UPanelGridZasuvka.jePrezeraciMod = False
        UPanelGridZasuvka.LinqIFSource = Nothing
        resources.ApplyResources(UPanelGridZasuvka, "UPanelGridZasuvka")
        UPanelGridZasuvka.MaSumary = False
        UPanelGridZasuvka.NahradnyTypPreTlacak = Nothing
        UPanelGridZasuvka.Name = "UPanelGridZasuvka"
        UPanelGridZasuvka.NazovPracovnehoPrvku = Nothing
        UPanelGridZasuvka.NechcemNacitavatPohlady = False
        UPanelGridZasuvka.NechcemSpravuFiltrov = False
        UPanelGridZasuvka.NedavatMesiacDoTextu = False
        UPanelGridZasuvka.NotSaveRestore = False
        UPanelGridZasuvka.oAplikaciaData = Nothing
        UPanelGridZasuvka.oAplikaciaWin = Nothing
        UPanelGridZasuvka.ObdobiePanelu = Nothing
        UPanelGridZasuvka.Oid = ""
        UPanelGridZasuvka.oStlpceHelper = Nothing
        UPanelGridZasuvka.ParentPanel = Nothing
        UPanelGridZasuvka.PivotForm = Nothing
        UPanelGridZasuvka.PomObjectType = Nothing
        UPanelGridZasuvka.PovolDragDropNaPaneli = False
        UPanelGridZasuvka.PriamaTlac = False
        UPanelGridZasuvka.QuickSearchEnabled = False
        UPanelGridZasuvka.RiadkovaEditacia = False
        UPanelGridZasuvka.RokVisible = False
        UPanelGridZasuvka.SchovavatTooBar = False
        UPanelGridZasuvka.SchovavatZalozku = False
        UPanelGridZasuvka.SpravcaRozlozeni = Nothing
        UPanelGridZasuvka.StlpcePostFix = Nothing
        UPanelGridZasuvka.StlpcePostFixPivot = Nothing
        UPanelGridZasuvka.Uow = Nothing
        UPanelGridZasuvka.UseQuickSearch = True
        UPanelGridZasuvka.ZakazKopia = False
        UPanelGridZasuvka.ZobrazitBarNadpis = True
        ' 
        ' BLayoutControlItem1
        ' 
        BLayoutControlItem1.Control = UPanelGridZasuvka
        BLayoutControlItem1.Location = New Point(0, 0)
        BLayoutControlItem1.Name = "BLayoutControlItem1"
        BLayoutControlItem1.Size = New Size(737, 149)
        BLayoutControlItem1.TextSize = New Size(0, 0)
        BLayoutControlItem1.TextVisible = False
        ' 
        ' GridShopDennaUzavierka
        ' 
        resources.ApplyResources(Me, "$this")
        Controls.Add(BLayoutControlMain)
        Name = "GridShopDennaUzavierka"
        CType(BLayoutControlMain, ComponentModel.ISupportInitialize).EndInit()
        BLayoutControlMain.ResumeLayout(False)
        CType(Root, ComponentModel.ISupportInitialize).EndInit()
        CType(LayoutControlItemPanelDennaUzavierka, ComponentModel.ISupportInitialize).EndInit()
        CType(SplitterItem1, ComponentModel.ISupportInitialize).EndInit()
        CType(TabbedControlGroupZalozky, ComponentModel.ISupportInitialize).EndInit()
        CType(LayoutControlGroupBlocky, ComponentModel.ISupportInitialize).EndInit()
        CType(LayoutControlItem1, ComponentModel.ISupportInitialize).EndInit()
        CType(LayoutControlGroupZasuvka, ComponentModel.ISupportInitialize).EndInit()
        CType(BLayoutControlItem1, ComponentModel.ISupportInitialize).EndInit()
        ResumeLayout(False)
    End Sub
    Friend WithEvents BLayoutControlMain As bLayoutControl
    Friend WithEvents Root As bLayoutControlGroup
    Friend WithEvents UPanelGridShopDU As uPanelGridShopDennaUzavierka
    Friend WithEvents LayoutControlItemPanelDennaUzavierka As bLayoutControlItem
    Friend WithEvents SplitterItem1 As bSplitterItem
    Friend WithEvents UPanelGridBlocky As uPanelGrid
    Friend WithEvents TabbedControlGroupZalozky As DevExpress.XtraLayout.TabbedControlGroup
    Friend WithEvents LayoutControlGroupBlocky As bLayoutControlGroup
    Friend WithEvents LayoutControlItem1 As bLayoutControlItem
    Friend WithEvents LayoutControlGroupZasuvka As bLayoutControlGroup
    Friend WithEvents UPanelGridZasuvka As uPanelGrid
    Friend WithEvents BLayoutControlItem1 As bLayoutControlItem
End Class
End Namespace
