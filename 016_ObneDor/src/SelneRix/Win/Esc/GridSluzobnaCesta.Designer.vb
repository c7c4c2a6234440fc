Namespace EcoSun.Win.Esc
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class GridSluzobnaCesta
    Inherits bXtraFormSelneRix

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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(GridSluzobnaCesta))
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.UPanelGridSluzobnaCesta1 = New ObneDor.EcoSun.Win.Esc.UPanelGridSluzobnaCesta()
        Me.UPanelGridVyuctovanie1 = New ObneDor.EcoSun.Win.Esc.uPanelGridVyuctovanie()
        Me.UPanelGridPriebeh = New ObneDor.Fw.Win.uPanelGrid()
        Me.UPanelGridDniSC = New ObneDor.Fw.Win.uPanelGrid()
        Me.UPanelGridSpolucestujeSC = New ObneDor.EcoSun.Win.Esc.uPanelGridSpolucestujuci()
        Me.UPanelGridZalohaSC = New ObneDor.Fw.Win.uPanelGrid()
        Me.LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.TabbedControlGroup1 = New DevExpress.XtraLayout.TabbedControlGroup()
        Me.LayoutControlGroup6 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem6 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlGroup2 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlGroup3 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem3 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlGroup4 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem4 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlGroup5 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem5 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TabbedControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BLayoutControl1
        '
        Me.BLayoutControl1.Controls.Add(Me.UPanelGridSluzobnaCesta1)
        Me.BLayoutControl1.Controls.Add(Me.UPanelGridVyuctovanie1)
        Me.BLayoutControl1.Controls.Add(Me.UPanelGridPriebeh)
        Me.BLayoutControl1.Controls.Add(Me.UPanelGridDniSC)
        Me.BLayoutControl1.Controls.Add(Me.UPanelGridSpolucestujeSC)
        Me.BLayoutControl1.Controls.Add(Me.UPanelGridZalohaSC)
        resources.ApplyResources(Me.BLayoutControl1, "BLayoutControl1")
        Me.BLayoutControl1.LayoutVersion = "2"
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(568, 308, 250, 350)
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.OptionsView.UseSkinIndents = False
        Me.BLayoutControl1.Root = Me.LayoutControlGroup1
        '
        'UPanelGridSluzobnaCesta1
        '
        Me.UPanelGridSluzobnaCesta1.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.UPanelGridSluzobnaCesta1.BarBackgroundColor = System.Drawing.Color.Transparent
        Me.UPanelGridSluzobnaCesta1.ChangeColumnsDict = Nothing
        Me.UPanelGridSluzobnaCesta1.DataObjectType = Nothing
        Me.UPanelGridSluzobnaCesta1.DataSource = Nothing
        Me.UPanelGridSluzobnaCesta1.DataTypeCollection = Nothing
        Me.UPanelGridSluzobnaCesta1.DC_Postfix = ""
        Me.UPanelGridSluzobnaCesta1.ExportImport = False
        Me.UPanelGridSluzobnaCesta1.filteringUIContext = Nothing
        Me.UPanelGridSluzobnaCesta1.FormatColumnsDict = Nothing
        Me.UPanelGridSluzobnaCesta1.GridID = Nothing
        Me.UPanelGridSluzobnaCesta1.GridStatusBar = 0
        Me.UPanelGridSluzobnaCesta1.IsLinqDatasource = False
        Me.UPanelGridSluzobnaCesta1.jePrezeraciMod = False
        Me.UPanelGridSluzobnaCesta1.KontrolovatChybneSumare = False
        Me.UPanelGridSluzobnaCesta1.LinqIFSource = Nothing
        resources.ApplyResources(Me.UPanelGridSluzobnaCesta1, "UPanelGridSluzobnaCesta1")
        Me.UPanelGridSluzobnaCesta1.MaSumary = False
        Me.UPanelGridSluzobnaCesta1.NahradnyTypPreTlacak = Nothing
        Me.UPanelGridSluzobnaCesta1.Name = "UPanelGridSluzobnaCesta1"
        Me.UPanelGridSluzobnaCesta1.NazovPracovnehoPrvku = Nothing
        Me.UPanelGridSluzobnaCesta1.NechcemNacitavatPohlady = False
        Me.UPanelGridSluzobnaCesta1.NechcemSpravuFiltrov = False
        Me.UPanelGridSluzobnaCesta1.NedavatMesiacDoTextu = False
        Me.UPanelGridSluzobnaCesta1.NotSaveRestore = False
        Me.UPanelGridSluzobnaCesta1.oAplikaciaData = Nothing
        Me.UPanelGridSluzobnaCesta1.oAplikaciaWin = Nothing
        Me.UPanelGridSluzobnaCesta1.ObdobiePanelu = Nothing
        Me.UPanelGridSluzobnaCesta1.Oid = ""
        Me.UPanelGridSluzobnaCesta1.oStlpceHelper = Nothing
        Me.UPanelGridSluzobnaCesta1.ParentPanel = Nothing
        Me.UPanelGridSluzobnaCesta1.PivotForm = Nothing
        Me.UPanelGridSluzobnaCesta1.PomObjectType = Nothing
        Me.UPanelGridSluzobnaCesta1.PovolDragDropNaPaneli = False
        Me.UPanelGridSluzobnaCesta1.PriamaTlac = False
        Me.UPanelGridSluzobnaCesta1.QuickSearchEnabled = False
        Me.UPanelGridSluzobnaCesta1.RiadkovaEditacia = False
        Me.UPanelGridSluzobnaCesta1.RokVisible = False
        Me.UPanelGridSluzobnaCesta1.SchovavatTooBar = False
        Me.UPanelGridSluzobnaCesta1.SchovavatZalozku = False
        Me.UPanelGridSluzobnaCesta1.SpravcaRozlozeni = Nothing
        Me.UPanelGridSluzobnaCesta1.StlpcePostFix = Nothing
        Me.UPanelGridSluzobnaCesta1.StlpcePostFixPivot = Nothing
        Me.UPanelGridSluzobnaCesta1.Uow = Nothing
        Me.UPanelGridSluzobnaCesta1.UseQuickSearch = True
        Me.UPanelGridSluzobnaCesta1.ZakazKopia = False
        Me.UPanelGridSluzobnaCesta1.ZobrazitBarNadpis = True
        '
        'UPanelGridVyuctovanie1
        '
        Me.UPanelGridVyuctovanie1.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.UPanelGridVyuctovanie1.BarBackgroundColor = System.Drawing.Color.Transparent
        Me.UPanelGridVyuctovanie1.ChangeColumnsDict = Nothing
        Me.UPanelGridVyuctovanie1.DataObjectType = Nothing
        Me.UPanelGridVyuctovanie1.DataSource = Nothing
        Me.UPanelGridVyuctovanie1.DataTypeCollection = Nothing
        Me.UPanelGridVyuctovanie1.DC_Postfix = ""
        Me.UPanelGridVyuctovanie1.ExportImport = False
        Me.UPanelGridVyuctovanie1.filteringUIContext = Nothing
        Me.UPanelGridVyuctovanie1.FormatColumnsDict = Nothing
        Me.UPanelGridVyuctovanie1.GridID = Nothing
        Me.UPanelGridVyuctovanie1.GridStatusBar = 0
        Me.UPanelGridVyuctovanie1.IsLinqDatasource = False
        Me.UPanelGridVyuctovanie1.jePrezeraciMod = False
        Me.UPanelGridVyuctovanie1.KontrolovatChybneSumare = False
        Me.UPanelGridVyuctovanie1.LinqIFSource = Nothing
        resources.ApplyResources(Me.UPanelGridVyuctovanie1, "UPanelGridVyuctovanie1")
        Me.UPanelGridVyuctovanie1.MaSumary = False
        Me.UPanelGridVyuctovanie1.NahradnyTypPreTlacak = Nothing
        Me.UPanelGridVyuctovanie1.Name = "UPanelGridVyuctovanie1"
        Me.UPanelGridVyuctovanie1.NazovPracovnehoPrvku = Nothing
        Me.UPanelGridVyuctovanie1.NechcemNacitavatPohlady = False
        Me.UPanelGridVyuctovanie1.NechcemSpravuFiltrov = False
        Me.UPanelGridVyuctovanie1.NedavatMesiacDoTextu = False
        Me.UPanelGridVyuctovanie1.NotSaveRestore = False
        Me.UPanelGridVyuctovanie1.oAplikaciaData = Nothing
        Me.UPanelGridVyuctovanie1.oAplikaciaWin = Nothing
        Me.UPanelGridVyuctovanie1.ObdobiePanelu = Nothing
        Me.UPanelGridVyuctovanie1.Oid = ""
        Me.UPanelGridVyuctovanie1.oStlpceHelper = Nothing
        Me.UPanelGridVyuctovanie1.ParentPanel = Nothing
        Me.UPanelGridVyuctovanie1.PivotForm = Nothing
        Me.UPanelGridVyuctovanie1.PomObjectType = Nothing
        Me.UPanelGridVyuctovanie1.PovolDragDropNaPaneli = False
        Me.UPanelGridVyuctovanie1.PriamaTlac = False
        Me.UPanelGridVyuctovanie1.QuickSearchEnabled = False
        Me.UPanelGridVyuctovanie1.RiadkovaEditacia = False
        Me.UPanelGridVyuctovanie1.RokVisible = False
        Me.UPanelGridVyuctovanie1.SchovavatTooBar = False
        Me.UPanelGridVyuctovanie1.SchovavatZalozku = False
        Me.UPanelGridVyuctovanie1.SpravcaRozlozeni = Nothing
        Me.UPanelGridVyuctovanie1.StlpcePostFix = Nothing
        Me.UPanelGridVyuctovanie1.StlpcePostFixPivot = Nothing
        Me.UPanelGridVyuctovanie1.Uow = Nothing
        Me.UPanelGridVyuctovanie1.UseQuickSearch = True
        Me.UPanelGridVyuctovanie1.ZakazKopia = False
        Me.UPanelGridVyuctovanie1.ZobrazitBarNadpis = True
        '
        'UPanelGridPriebeh
        '
        Me.UPanelGridPriebeh.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.UPanelGridPriebeh.BarBackgroundColor = System.Drawing.Color.Transparent
        Me.UPanelGridPriebeh.ChangeColumnsDict = Nothing
        Me.UPanelGridPriebeh.DataObjectType = Nothing
        Me.UPanelGridPriebeh.DataSource = Nothing
        Me.UPanelGridPriebeh.DataTypeCollection = Nothing
        Me.UPanelGridPriebeh.DC_Postfix = ""
        Me.UPanelGridPriebeh.ExportImport = False
        Me.UPanelGridPriebeh.filteringUIContext = Nothing
        Me.UPanelGridPriebeh.FormatColumnsDict = Nothing
        Me.UPanelGridPriebeh.GridID = Nothing
        Me.UPanelGridPriebeh.GridStatusBar = 0
        Me.UPanelGridPriebeh.IsLinqDatasource = False
        Me.UPanelGridPriebeh.jePrezeraciMod = False
        Me.UPanelGridPriebeh.KontrolovatChybneSumare = False
        Me.UPanelGridPriebeh.LinqIFSource = Nothing
        resources.ApplyResources(Me.UPanelGridPriebeh, "UPanelGridPriebeh")
        Me.UPanelGridPriebeh.MaSumary = False
        Me.UPanelGridPriebeh.NahradnyTypPreTlacak = Nothing
        Me.UPanelGridPriebeh.Name = "UPanelGridPriebeh"
        Me.UPanelGridPriebeh.NazovPracovnehoPrvku = Nothing
        Me.UPanelGridPriebeh.NechcemNacitavatPohlady = False
        Me.UPanelGridPriebeh.NechcemSpravuFiltrov = False
        Me.UPanelGridPriebeh.NedavatMesiacDoTextu = False
        Me.UPanelGridPriebeh.NotSaveRestore = False
        Me.UPanelGridPriebeh.oAplikaciaData = Nothing
        Me.UPanelGridPriebeh.oAplikaciaWin = Nothing
        Me.UPanelGridPriebeh.ObdobiePanelu = Nothing
        Me.UPanelGridPriebeh.Oid = ""
        Me.UPanelGridPriebeh.oStlpceHelper = Nothing
        Me.UPanelGridPriebeh.ParentPanel = Nothing
        Me.UPanelGridPriebeh.PivotForm = Nothing
        Me.UPanelGridPriebeh.PomObjectType = Nothing
        Me.UPanelGridPriebeh.PovolDragDropNaPaneli = False
        Me.UPanelGridPriebeh.PriamaTlac = False
        Me.UPanelGridPriebeh.QuickSearchEnabled = False
        Me.UPanelGridPriebeh.RiadkovaEditacia = False
        Me.UPanelGridPriebeh.RokVisible = False
        Me.UPanelGridPriebeh.SchovavatTooBar = False
        Me.UPanelGridPriebeh.SchovavatZalozku = False
        Me.UPanelGridPriebeh.SpravcaRozlozeni = Nothing
        Me.UPanelGridPriebeh.StlpcePostFix = Nothing
        Me.UPanelGridPriebeh.StlpcePostFixPivot = Nothing
        Me.UPanelGridPriebeh.Uow = Nothing
        Me.UPanelGridPriebeh.UseQuickSearch = True
        Me.UPanelGridPriebeh.ZakazKopia = False
        Me.UPanelGridPriebeh.ZobrazitBarNadpis = True
        '
        'UPanelGridDniSC
        '
        Me.UPanelGridDniSC.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.UPanelGridDniSC.BarBackgroundColor = System.Drawing.Color.Transparent
        Me.UPanelGridDniSC.ChangeColumnsDict = Nothing
        Me.UPanelGridDniSC.DataObjectType = Nothing
        Me.UPanelGridDniSC.DataSource = Nothing
        Me.UPanelGridDniSC.DataTypeCollection = Nothing
        Me.UPanelGridDniSC.DC_Postfix = ""
        Me.UPanelGridDniSC.ExportImport = False
        Me.UPanelGridDniSC.filteringUIContext = Nothing
        Me.UPanelGridDniSC.FormatColumnsDict = Nothing
        Me.UPanelGridDniSC.GridID = Nothing
        Me.UPanelGridDniSC.GridStatusBar = 0
        Me.UPanelGridDniSC.IsLinqDatasource = False
        Me.UPanelGridDniSC.jePrezeraciMod = False
        Me.UPanelGridDniSC.KontrolovatChybneSumare = False
        Me.UPanelGridDniSC.LinqIFSource = Nothing
        resources.ApplyResources(Me.UPanelGridDniSC, "UPanelGridDniSC")
        Me.UPanelGridDniSC.MaSumary = False
        Me.UPanelGridDniSC.NahradnyTypPreTlacak = Nothing
        Me.UPanelGridDniSC.Name = "UPanelGridDniSC"
        Me.UPanelGridDniSC.NazovPracovnehoPrvku = Nothing
        Me.UPanelGridDniSC.NechcemNacitavatPohlady = False
        Me.UPanelGridDniSC.NechcemSpravuFiltrov = False
        Me.UPanelGridDniSC.NedavatMesiacDoTextu = False
        Me.UPanelGridDniSC.NotSaveRestore = False
        Me.UPanelGridDniSC.oAplikaciaData = Nothing
        Me.UPanelGridDniSC.oAplikaciaWin = Nothing
        Me.UPanelGridDniSC.ObdobiePanelu = Nothing
        Me.UPanelGridDniSC.Oid = ""
        Me.UPanelGridDniSC.oStlpceHelper = Nothing
        Me.UPanelGridDniSC.ParentPanel = Nothing
        Me.UPanelGridDniSC.PivotForm = Nothing
        Me.UPanelGridDniSC.PomObjectType = Nothing
        Me.UPanelGridDniSC.PovolDragDropNaPaneli = False
        Me.UPanelGridDniSC.PriamaTlac = False
        Me.UPanelGridDniSC.QuickSearchEnabled = False
        Me.UPanelGridDniSC.RiadkovaEditacia = False
        Me.UPanelGridDniSC.RokVisible = False
        Me.UPanelGridDniSC.SchovavatTooBar = False
        Me.UPanelGridDniSC.SchovavatZalozku = False
        Me.UPanelGridDniSC.SpravcaRozlozeni = Nothing
        Me.UPanelGridDniSC.StlpcePostFix = Nothing
        Me.UPanelGridDniSC.StlpcePostFixPivot = Nothing
        Me.UPanelGridDniSC.Uow = Nothing
        Me.UPanelGridDniSC.UseQuickSearch = True
        Me.UPanelGridDniSC.ZakazKopia = False
        Me.UPanelGridDniSC.ZobrazitBarNadpis = True
        '
        'UPanelGridSpolucestujeSC
        '
        Me.UPanelGridSpolucestujeSC.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.UPanelGridSpolucestujeSC.BarBackgroundColor = System.Drawing.Color.Transparent
        Me.UPanelGridSpolucestujeSC.ChangeColumnsDict = Nothing
        Me.UPanelGridSpolucestujeSC.DataObjectType = Nothing
        Me.UPanelGridSpolucestujeSC.DataSource = Nothing
        Me.UPanelGridSpolucestujeSC.DataTypeCollection = Nothing
        Me.UPanelGridSpolucestujeSC.DC_Postfix = ""
        Me.UPanelGridSpolucestujeSC.ExportImport = False
        Me.UPanelGridSpolucestujeSC.filteringUIContext = Nothing
        Me.UPanelGridSpolucestujeSC.FormatColumnsDict = Nothing
        Me.UPanelGridSpolucestujeSC.GridID = Nothing
        Me.UPanelGridSpolucestujeSC.GridStatusBar = 0
        Me.UPanelGridSpolucestujeSC.IsLinqDatasource = False
        Me.UPanelGridSpolucestujeSC.jePrezeraciMod = False
        Me.UPanelGridSpolucestujeSC.KontrolovatChybneSumare = False
        Me.UPanelGridSpolucestujeSC.LinqIFSource = Nothing
        resources.ApplyResources(Me.UPanelGridSpolucestujeSC, "UPanelGridSpolucestujeSC")
        Me.UPanelGridSpolucestujeSC.MaSumary = False
        Me.UPanelGridSpolucestujeSC.NahradnyTypPreTlacak = Nothing
        Me.UPanelGridSpolucestujeSC.Name = "UPanelGridSpolucestujeSC"
        Me.UPanelGridSpolucestujeSC.NazovPracovnehoPrvku = Nothing
        Me.UPanelGridSpolucestujeSC.NechcemNacitavatPohlady = False
        Me.UPanelGridSpolucestujeSC.NechcemSpravuFiltrov = False
        Me.UPanelGridSpolucestujeSC.NedavatMesiacDoTextu = False
        Me.UPanelGridSpolucestujeSC.NotSaveRestore = False
        Me.UPanelGridSpolucestujeSC.oAplikaciaData = Nothing
        Me.UPanelGridSpolucestujeSC.oAplikaciaWin = Nothing
        Me.UPanelGridSpolucestujeSC.ObdobiePanelu = Nothing
        Me.UPanelGridSpolucestujeSC.Oid = ""
        Me.UPanelGridSpolucestujeSC.oStlpceHelper = Nothing
        Me.UPanelGridSpolucestujeSC.ParentPanel = Nothing
        Me.UPanelGridSpolucestujeSC.PivotForm = Nothing
        Me.UPanelGridSpolucestujeSC.PomObjectType = Nothing
        Me.UPanelGridSpolucestujeSC.PovolDragDropNaPaneli = False
        Me.UPanelGridSpolucestujeSC.PriamaTlac = False
        Me.UPanelGridSpolucestujeSC.QuickSearchEnabled = False
        Me.UPanelGridSpolucestujeSC.RiadkovaEditacia = False
        Me.UPanelGridSpolucestujeSC.RokVisible = False
        Me.UPanelGridSpolucestujeSC.SchovavatTooBar = False
        Me.UPanelGridSpolucestujeSC.SchovavatZalozku = False
        Me.UPanelGridSpolucestujeSC.SpravcaRozlozeni = Nothing
        Me.UPanelGridSpolucestujeSC.StlpcePostFix = Nothing
        Me.UPanelGridSpolucestujeSC.StlpcePostFixPivot = Nothing
        Me.UPanelGridSpolucestujeSC.Uow = Nothing
        Me.UPanelGridSpolucestujeSC.UseQuickSearch = True
        Me.UPanelGridSpolucestujeSC.ZakazKopia = False
        Me.UPanelGridSpolucestujeSC.ZobrazitBarNadpis = True
        '
        'UPanelGridZalohaSC
        '
        Me.UPanelGridZalohaSC.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.UPanelGridZalohaSC.BarBackgroundColor = System.Drawing.Color.Transparent
        Me.UPanelGridZalohaSC.ChangeColumnsDict = Nothing
        Me.UPanelGridZalohaSC.DataObjectType = Nothing
        Me.UPanelGridZalohaSC.DataSource = Nothing
        Me.UPanelGridZalohaSC.DataTypeCollection = Nothing
        Me.UPanelGridZalohaSC.DC_Postfix = ""
        Me.UPanelGridZalohaSC.ExportImport = False
        Me.UPanelGridZalohaSC.filteringUIContext = Nothing
        Me.UPanelGridZalohaSC.FormatColumnsDict = Nothing
        Me.UPanelGridZalohaSC.GridID = Nothing
        Me.UPanelGridZalohaSC.GridStatusBar = 0
        Me.UPanelGridZalohaSC.IsLinqDatasource = False
        Me.UPanelGridZalohaSC.jePrezeraciMod = False
        Me.UPanelGridZalohaSC.KontrolovatChybneSumare = False
        Me.UPanelGridZalohaSC.LinqIFSource = Nothing
        resources.ApplyResources(Me.UPanelGridZalohaSC, "UPanelGridZalohaSC")
        Me.UPanelGridZalohaSC.MaSumary = False
        Me.UPanelGridZalohaSC.NahradnyTypPreTlacak = Nothing
        Me.UPanelGridZalohaSC.Name = "UPanelGridZalohaSC"
        Me.UPanelGridZalohaSC.NazovPracovnehoPrvku = Nothing
        Me.UPanelGridZalohaSC.NechcemNacitavatPohlady = False
        Me.UPanelGridZalohaSC.NechcemSpravuFiltrov = False
        Me.UPanelGridZalohaSC.NedavatMesiacDoTextu = False
        Me.UPanelGridZalohaSC.NotSaveRestore = False
        Me.UPanelGridZalohaSC.oAplikaciaData = Nothing
        Me.UPanelGridZalohaSC.oAplikaciaWin = Nothing
        Me.UPanelGridZalohaSC.ObdobiePanelu = Nothing
        Me.UPanelGridZalohaSC.Oid = ""
        Me.UPanelGridZalohaSC.oStlpceHelper = Nothing
        Me.UPanelGridZalohaSC.ParentPanel = Nothing
        Me.UPanelGridZalohaSC.PivotForm = Nothing
        Me.UPanelGridZalohaSC.PomObjectType = Nothing
        Me.UPanelGridZalohaSC.PovolDragDropNaPaneli = False
        Me.UPanelGridZalohaSC.PriamaTlac = False
        Me.UPanelGridZalohaSC.QuickSearchEnabled = False
        Me.UPanelGridZalohaSC.RiadkovaEditacia = False
        Me.UPanelGridZalohaSC.RokVisible = False
        Me.UPanelGridZalohaSC.SchovavatTooBar = False
        Me.UPanelGridZalohaSC.SchovavatZalozku = False
        Me.UPanelGridZalohaSC.SpravcaRozlozeni = Nothing
        Me.UPanelGridZalohaSC.StlpcePostFix = Nothing
        Me.UPanelGridZalohaSC.StlpcePostFixPivot = Nothing
        Me.UPanelGridZalohaSC.Uow = Nothing
        Me.UPanelGridZalohaSC.UseQuickSearch = True
        Me.UPanelGridZalohaSC.ZakazKopia = False
        Me.UPanelGridZalohaSC.ZobrazitBarNadpis = True
        '
        'LayoutControlGroup1
        '
        resources.ApplyResources(Me.LayoutControlGroup1, "LayoutControlGroup1")
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.TabbedControlGroup1, Me.BLayoutControlItem1})
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(826, 554)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'TabbedControlGroup1
        '
        resources.ApplyResources(Me.TabbedControlGroup1, "TabbedControlGroup1")
        Me.TabbedControlGroup1.Location = New System.Drawing.Point(0, 369)
        Me.TabbedControlGroup1.Name = "TabbedControlGroup1"
        Me.TabbedControlGroup1.SelectedTabPage = Me.LayoutControlGroup6
        Me.TabbedControlGroup1.Size = New System.Drawing.Size(826, 185)
        Me.TabbedControlGroup1.TabPages.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlGroup2, Me.LayoutControlGroup3, Me.LayoutControlGroup4, Me.LayoutControlGroup5, Me.LayoutControlGroup6})
        '
        'LayoutControlGroup6
        '
        resources.ApplyResources(Me.LayoutControlGroup6, "LayoutControlGroup6")
        Me.LayoutControlGroup6.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem6})
        Me.LayoutControlGroup6.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup6.Name = "LayoutControlGroup6"
        Me.LayoutControlGroup6.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup6.Size = New System.Drawing.Size(822, 158)
        '
        'LayoutControlItem6
        '
        Me.LayoutControlItem6.Control = Me.UPanelGridVyuctovanie1
        resources.ApplyResources(Me.LayoutControlItem6, "LayoutControlItem6")
        Me.LayoutControlItem6.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem6.Name = "LayoutControlItem6"
        Me.LayoutControlItem6.Size = New System.Drawing.Size(822, 158)
        Me.LayoutControlItem6.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem6.TextVisible = False
        '
        'LayoutControlGroup2
        '
        resources.ApplyResources(Me.LayoutControlGroup2, "LayoutControlGroup2")
        Me.LayoutControlGroup2.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem2})
        Me.LayoutControlGroup2.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup2.Name = "LayoutControlGroup2"
        Me.LayoutControlGroup2.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup2.Size = New System.Drawing.Size(822, 158)
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.UPanelGridZalohaSC
        resources.ApplyResources(Me.LayoutControlItem2, "LayoutControlItem2")
        Me.LayoutControlItem2.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(822, 158)
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem2.TextVisible = False
        '
        'LayoutControlGroup3
        '
        resources.ApplyResources(Me.LayoutControlGroup3, "LayoutControlGroup3")
        Me.LayoutControlGroup3.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem3})
        Me.LayoutControlGroup3.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup3.Name = "LayoutControlGroup3"
        Me.LayoutControlGroup3.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup3.Size = New System.Drawing.Size(822, 158)
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.UPanelGridSpolucestujeSC
        resources.ApplyResources(Me.LayoutControlItem3, "LayoutControlItem3")
        Me.LayoutControlItem3.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(822, 158)
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem3.TextVisible = False
        '
        'LayoutControlGroup4
        '
        resources.ApplyResources(Me.LayoutControlGroup4, "LayoutControlGroup4")
        Me.LayoutControlGroup4.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem4})
        Me.LayoutControlGroup4.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup4.Name = "LayoutControlGroup4"
        Me.LayoutControlGroup4.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup4.Size = New System.Drawing.Size(822, 158)
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.UPanelGridDniSC
        resources.ApplyResources(Me.LayoutControlItem4, "LayoutControlItem4")
        Me.LayoutControlItem4.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(822, 158)
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem4.TextVisible = False
        '
        'LayoutControlGroup5
        '
        resources.ApplyResources(Me.LayoutControlGroup5, "LayoutControlGroup5")
        Me.LayoutControlGroup5.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem5})
        Me.LayoutControlGroup5.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup5.Name = "LayoutControlGroup5"
        Me.LayoutControlGroup5.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup5.Size = New System.Drawing.Size(822, 158)
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.Control = Me.UPanelGridPriebeh
        resources.ApplyResources(Me.LayoutControlItem5, "LayoutControlItem5")
        Me.LayoutControlItem5.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem5.Name = "LayoutControlItem5"
        Me.LayoutControlItem5.Size = New System.Drawing.Size(822, 158)
        Me.LayoutControlItem5.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem5.TextVisible = False
        '
        'BLayoutControlItem1
        '
        Me.BLayoutControlItem1.Control = Me.UPanelGridSluzobnaCesta1
        Me.BLayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlItem1.Name = "BLayoutControlItem1"
        Me.BLayoutControlItem1.Size = New System.Drawing.Size(826, 369)
        Me.BLayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem1.TextVisible = False
        '
        'GridSluzobnaCesta
        '
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Name = "GridSluzobnaCesta"
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TabbedControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents LayoutControlGroup1 As Fw.Win.bLayoutControlGroup
    Friend WithEvents UPanelGridZalohaSC As Fw.Win.uPanelGrid
    Friend WithEvents TabbedControlGroup1 As DevExpress.XtraLayout.TabbedControlGroup
    Friend WithEvents LayoutControlGroup2 As Fw.Win.bLayoutControlGroup
    Friend WithEvents LayoutControlItem2 As Fw.Win.bLayoutControlItem
    Friend WithEvents UPanelGridSpolucestujeSC As uPanelGridSpolucestujuci
    Friend WithEvents LayoutControlGroup3 As Fw.Win.bLayoutControlGroup
    Friend WithEvents LayoutControlItem3 As Fw.Win.bLayoutControlItem
    Friend WithEvents UPanelGridDniSC As Fw.Win.uPanelGrid
    Friend WithEvents LayoutControlGroup4 As Fw.Win.bLayoutControlGroup
    Friend WithEvents LayoutControlItem4 As Fw.Win.bLayoutControlItem
    Friend WithEvents UPanelGridPriebeh As Fw.Win.uPanelGrid
    Friend WithEvents LayoutControlGroup5 As Fw.Win.bLayoutControlGroup
    Friend WithEvents LayoutControlItem5 As Fw.Win.bLayoutControlItem
    Friend WithEvents UPanelGridVyuctovanie1 As uPanelGridVyuctovanie
    Friend WithEvents LayoutControlGroup6 As Fw.Win.bLayoutControlGroup
    Friend WithEvents LayoutControlItem6 As Fw.Win.bLayoutControlItem
    Friend WithEvents UPanelGridSluzobnaCesta1 As UPanelGridSluzobnaCesta
    Friend WithEvents BLayoutControlItem1 As Fw.Win.bLayoutControlItem
    Private WithEvents BLayoutControl1 As Fw.Win.bLayoutControl

End Class
End Namespace
