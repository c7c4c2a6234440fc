<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class GridUzivatel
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

    ' POZOR: Nasledujúca procedúra je vyžadovaná Návrhárom formulárov systému Windows
    ' Pri jej vykonávaní môžete použiť Návrhára formulárov systému Windows.  
    ' Nepoužívajte editor kódu.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(GridUzivatel))
        Me.BLayoutControlMain = New ObneDor.Fw.Win.bLayoutControl()
        Me.UPanelGrid1MobilneZariadenia = New ObneDor.Fw.Win.uPanelGrid()
        Me.UpanelGridOpravneniaAgendaSkupina = New ObneDor.Fw.Win.UpanelGridOpravneniaAgenda()
        Me.UPanelGridOpravneniaSkupiny = New ObneDor.Fw.Win.UpanelGridOpravnenia()
        Me.UpanelGridOpravneniaAgendaUzivatel = New ObneDor.Fw.Win.UpanelGridOpravneniaAgenda()
        Me.UPanelGridOpravnenia = New ObneDor.Fw.Win.UpanelGridOpravnenia()
        Me.uPanelGridUzivatelia = New ObneDor.Fw.Win.uPanelGridUzivatel()
        Me.LayoutControlGroup6 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem6 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlGroup3 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem3 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlGroup5 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem5 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.TabbedControlGroupOpravneniaPouz = New DevExpress.XtraLayout.TabbedControlGroup()
        Me.LayoutControlGroup2 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlGroup4 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem4 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.SplitterItem2 = New ObneDor.Fw.Win.bSplitterItem()
        CType(Me.BLayoutControlMain, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControlMain.SuspendLayout()
        CType(Me.LayoutControlGroup6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TabbedControlGroupOpravneniaPouz, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SplitterItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        'BLayoutControlMain
        Me.BLayoutControlMain.Controls.Add(Me.UPanelGrid1MobilneZariadenia)
        Me.BLayoutControlMain.Controls.Add(Me.UpanelGridOpravneniaAgendaSkupina)
        Me.BLayoutControlMain.Controls.Add(Me.UPanelGridOpravneniaSkupiny)
        Me.BLayoutControlMain.Controls.Add(Me.UpanelGridOpravneniaAgendaUzivatel)
        Me.BLayoutControlMain.Controls.Add(Me.UPanelGridOpravnenia)
        Me.BLayoutControlMain.Controls.Add(Me.uPanelGridUzivatelia)
        resources.ApplyResources(Me.BLayoutControlMain, "BLayoutControlMain")
        Me.BLayoutControlMain.HiddenItems.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlGroup6, Me.LayoutControlGroup3, Me.LayoutControlGroup5})
        Me.BLayoutControlMain.LayoutVersion = "3"
        Me.BLayoutControlMain.Name = "BLayoutControlMain"
        Me.BLayoutControlMain.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(955, 334, 250, 350)
        Me.BLayoutControlMain.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControlMain.OptionsView.UseSkinIndents = False
        Me.BLayoutControlMain.Root = Me.LayoutControlGroup1
        'UPanelGrid1MobilneZariadenia
        Me.UPanelGrid1MobilneZariadenia.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.UPanelGrid1MobilneZariadenia.BarBackgroundColor = System.Drawing.Color.Transparent
        Me.UPanelGrid1MobilneZariadenia.ChangeColumnsDict = Nothing
        Me.UPanelGrid1MobilneZariadenia.DataObjectType = Nothing
        Me.UPanelGrid1MobilneZariadenia.DataSource = Nothing
        Me.UPanelGrid1MobilneZariadenia.DataTypeCollection = Nothing
        Me.UPanelGrid1MobilneZariadenia.DC_Postfix = ""
        Me.UPanelGrid1MobilneZariadenia.filteringUIContext = Nothing
        Me.UPanelGrid1MobilneZariadenia.FormatColumnsDict = Nothing
        Me.UPanelGrid1MobilneZariadenia.GridID = Nothing
        Me.UPanelGrid1MobilneZariadenia.GridStatusBar = 0
        Me.UPanelGrid1MobilneZariadenia.IsLinqDatasource = False
        Me.UPanelGrid1MobilneZariadenia.jePrezeraciMod = False
        Me.UPanelGrid1MobilneZariadenia.LinqIFSource = Nothing
        resources.ApplyResources(Me.UPanelGrid1MobilneZariadenia, "UPanelGrid1MobilneZariadenia")
        Me.UPanelGrid1MobilneZariadenia.MaSumary = False
        Me.UPanelGrid1MobilneZariadenia.NahradnyTypPreTlacak = Nothing
        Me.UPanelGrid1MobilneZariadenia.Name = "UPanelGrid1MobilneZariadenia"
        Me.UPanelGrid1MobilneZariadenia.NazovPracovnehoPrvku = Nothing
        Me.UPanelGrid1MobilneZariadenia.NechcemNacitavatPohlady = False
        Me.UPanelGrid1MobilneZariadenia.NechcemSpravuFiltrov = False
        Me.UPanelGrid1MobilneZariadenia.NedavatMesiacDoTextu = False
        Me.UPanelGrid1MobilneZariadenia.NotSaveRestore = False
        Me.UPanelGrid1MobilneZariadenia.oAplikaciaData = Nothing
        Me.UPanelGrid1MobilneZariadenia.oAplikaciaWin = Nothing
        Me.UPanelGrid1MobilneZariadenia.ObdobiePanelu = Nothing
        Me.UPanelGrid1MobilneZariadenia.Oid = ""
        Me.UPanelGrid1MobilneZariadenia.oStlpceHelper = Nothing
        Me.UPanelGrid1MobilneZariadenia.ParentPanel = Nothing
        Me.UPanelGrid1MobilneZariadenia.PivotForm = Nothing
        Me.UPanelGrid1MobilneZariadenia.PomObjectType = Nothing
        Me.UPanelGrid1MobilneZariadenia.PovolDragDropNaPaneli = False
        Me.UPanelGrid1MobilneZariadenia.PriamaTlac = False
        Me.UPanelGrid1MobilneZariadenia.QuickSearchEnabled = False
        Me.UPanelGrid1MobilneZariadenia.RiadkovaEditacia = False
        Me.UPanelGrid1MobilneZariadenia.RokVisible = False
        Me.UPanelGrid1MobilneZariadenia.SchovavatTooBar = False
        Me.UPanelGrid1MobilneZariadenia.SchovavatZalozku = False
        Me.UPanelGrid1MobilneZariadenia.SpravcaRozlozeni = Nothing
        Me.UPanelGrid1MobilneZariadenia.StlpcePostFix = Nothing
        Me.UPanelGrid1MobilneZariadenia.StlpcePostFixPivot = Nothing
        Me.UPanelGrid1MobilneZariadenia.Uow = Nothing
        Me.UPanelGrid1MobilneZariadenia.UseQuickSearch = True
        Me.UPanelGrid1MobilneZariadenia.ZakazKopia = False
        Me.UPanelGrid1MobilneZariadenia.ZobrazitBarNadpis = True
        'UpanelGridOpravneniaAgendaSkupina
        Me.UpanelGridOpravneniaAgendaSkupina.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.UpanelGridOpravneniaAgendaSkupina.BarBackgroundColor = System.Drawing.Color.Transparent
        Me.UpanelGridOpravneniaAgendaSkupina.ChangeColumnsDict = Nothing
        Me.UpanelGridOpravneniaAgendaSkupina.DataObjectType = Nothing
        Me.UpanelGridOpravneniaAgendaSkupina.DataSource = Nothing
        Me.UpanelGridOpravneniaAgendaSkupina.DataTypeCollection = Nothing
        Me.UpanelGridOpravneniaAgendaSkupina.DC_Postfix = ""
        Me.UpanelGridOpravneniaAgendaSkupina.filteringUIContext = Nothing
        Me.UpanelGridOpravneniaAgendaSkupina.FormatColumnsDict = Nothing
        Me.UpanelGridOpravneniaAgendaSkupina.GridID = Nothing
        Me.UpanelGridOpravneniaAgendaSkupina.GridStatusBar = 0
        Me.UpanelGridOpravneniaAgendaSkupina.IsLinqDatasource = False
        Me.UpanelGridOpravneniaAgendaSkupina.jePrezeraciMod = False
        Me.UpanelGridOpravneniaAgendaSkupina.LinqIFSource = Nothing
        resources.ApplyResources(Me.UpanelGridOpravneniaAgendaSkupina, "UpanelGridOpravneniaAgendaSkupina")
        Me.UpanelGridOpravneniaAgendaSkupina.MaSumary = False
        Me.UpanelGridOpravneniaAgendaSkupina.NahradnyTypPreTlacak = Nothing
        Me.UpanelGridOpravneniaAgendaSkupina.Name = "UpanelGridOpravneniaAgendaSkupina"
        Me.UpanelGridOpravneniaAgendaSkupina.NazovPracovnehoPrvku = Nothing
        Me.UpanelGridOpravneniaAgendaSkupina.NechcemNacitavatPohlady = False
        Me.UpanelGridOpravneniaAgendaSkupina.NechcemSpravuFiltrov = False
        Me.UpanelGridOpravneniaAgendaSkupina.NedavatMesiacDoTextu = False
        Me.UpanelGridOpravneniaAgendaSkupina.NotSaveRestore = False
        Me.UpanelGridOpravneniaAgendaSkupina.oAplikaciaData = Nothing
        Me.UpanelGridOpravneniaAgendaSkupina.oAplikaciaWin = Nothing
        Me.UpanelGridOpravneniaAgendaSkupina.ObdobiePanelu = Nothing
        Me.UpanelGridOpravneniaAgendaSkupina.Oid = ""
        Me.UpanelGridOpravneniaAgendaSkupina.oStlpceHelper = Nothing
        Me.UpanelGridOpravneniaAgendaSkupina.ParentPanel = Nothing
        Me.UpanelGridOpravneniaAgendaSkupina.PivotForm = Nothing
        Me.UpanelGridOpravneniaAgendaSkupina.PomObjectType = Nothing
        Me.UpanelGridOpravneniaAgendaSkupina.PovolDragDropNaPaneli = False
        Me.UpanelGridOpravneniaAgendaSkupina.PriamaTlac = False
        Me.UpanelGridOpravneniaAgendaSkupina.QuickSearchEnabled = False
        Me.UpanelGridOpravneniaAgendaSkupina.RiadkovaEditacia = False
        Me.UpanelGridOpravneniaAgendaSkupina.RokVisible = False
        Me.UpanelGridOpravneniaAgendaSkupina.SchovavatTooBar = False
        Me.UpanelGridOpravneniaAgendaSkupina.SchovavatZalozku = False
        Me.UpanelGridOpravneniaAgendaSkupina.SpravcaRozlozeni = Nothing
        Me.UpanelGridOpravneniaAgendaSkupina.StlpcePostFix = Nothing
        Me.UpanelGridOpravneniaAgendaSkupina.StlpcePostFixPivot = Nothing
        Me.UpanelGridOpravneniaAgendaSkupina.Uow = Nothing
        Me.UpanelGridOpravneniaAgendaSkupina.UseQuickSearch = True
        Me.UpanelGridOpravneniaAgendaSkupina.ZakazKopia = False
        Me.UpanelGridOpravneniaAgendaSkupina.ZobrazitBarNadpis = True
        'UPanelGridOpravneniaSkupiny
        Me.UPanelGridOpravneniaSkupiny.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.UPanelGridOpravneniaSkupiny.BarBackgroundColor = System.Drawing.Color.Transparent
        Me.UPanelGridOpravneniaSkupiny.ChangeColumnsDict = Nothing
        Me.UPanelGridOpravneniaSkupiny.DataObjectType = Nothing
        Me.UPanelGridOpravneniaSkupiny.DataSource = Nothing
        Me.UPanelGridOpravneniaSkupiny.DataTypeCollection = Nothing
        Me.UPanelGridOpravneniaSkupiny.DC_Postfix = ""
        Me.UPanelGridOpravneniaSkupiny.filteringUIContext = Nothing
        Me.UPanelGridOpravneniaSkupiny.FormatColumnsDict = Nothing
        Me.UPanelGridOpravneniaSkupiny.GridID = Nothing
        Me.UPanelGridOpravneniaSkupiny.GridStatusBar = 0
        Me.UPanelGridOpravneniaSkupiny.IsLinqDatasource = False
        Me.UPanelGridOpravneniaSkupiny.jePrezeraciMod = False
        Me.UPanelGridOpravneniaSkupiny.LinqIFSource = Nothing
        resources.ApplyResources(Me.UPanelGridOpravneniaSkupiny, "UPanelGridOpravneniaSkupiny")
        Me.UPanelGridOpravneniaSkupiny.MaSumary = False
        Me.UPanelGridOpravneniaSkupiny.NahradnyTypPreTlacak = Nothing
        Me.UPanelGridOpravneniaSkupiny.Name = "UPanelGridOpravneniaSkupiny"
        Me.UPanelGridOpravneniaSkupiny.NazovPracovnehoPrvku = Nothing
        Me.UPanelGridOpravneniaSkupiny.NechcemNacitavatPohlady = False
        Me.UPanelGridOpravneniaSkupiny.NechcemSpravuFiltrov = False
        Me.UPanelGridOpravneniaSkupiny.NedavatMesiacDoTextu = False
        Me.UPanelGridOpravneniaSkupiny.NotSaveRestore = False
        Me.UPanelGridOpravneniaSkupiny.oAplikaciaData = Nothing
        Me.UPanelGridOpravneniaSkupiny.oAplikaciaWin = Nothing
        Me.UPanelGridOpravneniaSkupiny.ObdobiePanelu = Nothing
        Me.UPanelGridOpravneniaSkupiny.Oid = ""
        Me.UPanelGridOpravneniaSkupiny.oStlpceHelper = Nothing
        Me.UPanelGridOpravneniaSkupiny.ParentPanel = Nothing
        Me.UPanelGridOpravneniaSkupiny.PivotForm = Nothing
        Me.UPanelGridOpravneniaSkupiny.PomObjectType = Nothing
        Me.UPanelGridOpravneniaSkupiny.PovolDragDropNaPaneli = False
        Me.UPanelGridOpravneniaSkupiny.PriamaTlac = False
        Me.UPanelGridOpravneniaSkupiny.QuickSearchEnabled = False
        Me.UPanelGridOpravneniaSkupiny.RiadkovaEditacia = False
        Me.UPanelGridOpravneniaSkupiny.RokVisible = False
        Me.UPanelGridOpravneniaSkupiny.SchovavatTooBar = False
        Me.UPanelGridOpravneniaSkupiny.SchovavatZalozku = False
        Me.UPanelGridOpravneniaSkupiny.SpravcaRozlozeni = Nothing
        Me.UPanelGridOpravneniaSkupiny.StlpcePostFix = Nothing
        Me.UPanelGridOpravneniaSkupiny.StlpcePostFixPivot = Nothing
        Me.UPanelGridOpravneniaSkupiny.Uow = Nothing
        Me.UPanelGridOpravneniaSkupiny.UseQuickSearch = True
        Me.UPanelGridOpravneniaSkupiny.ZakazKopia = False
        Me.UPanelGridOpravneniaSkupiny.ZobrazitBarNadpis = True
        'UpanelGridOpravneniaAgendaUzivatel
        Me.UpanelGridOpravneniaAgendaUzivatel.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.UpanelGridOpravneniaAgendaUzivatel.BarBackgroundColor = System.Drawing.Color.Transparent
        Me.UpanelGridOpravneniaAgendaUzivatel.ChangeColumnsDict = Nothing
        Me.UpanelGridOpravneniaAgendaUzivatel.DataObjectType = Nothing
        Me.UpanelGridOpravneniaAgendaUzivatel.DataSource = Nothing
        Me.UpanelGridOpravneniaAgendaUzivatel.DataTypeCollection = Nothing
        Me.UpanelGridOpravneniaAgendaUzivatel.DC_Postfix = ""
        Me.UpanelGridOpravneniaAgendaUzivatel.filteringUIContext = Nothing
        Me.UpanelGridOpravneniaAgendaUzivatel.FormatColumnsDict = Nothing
        Me.UpanelGridOpravneniaAgendaUzivatel.GridID = Nothing
        Me.UpanelGridOpravneniaAgendaUzivatel.GridStatusBar = 0
        Me.UpanelGridOpravneniaAgendaUzivatel.IsLinqDatasource = False
        Me.UpanelGridOpravneniaAgendaUzivatel.jePrezeraciMod = False
        Me.UpanelGridOpravneniaAgendaUzivatel.LinqIFSource = Nothing
        resources.ApplyResources(Me.UpanelGridOpravneniaAgendaUzivatel, "UpanelGridOpravneniaAgendaUzivatel")
        Me.UpanelGridOpravneniaAgendaUzivatel.MaSumary = False
        Me.UpanelGridOpravneniaAgendaUzivatel.NahradnyTypPreTlacak = Nothing
        Me.UpanelGridOpravneniaAgendaUzivatel.Name = "UpanelGridOpravneniaAgendaUzivatel"
        Me.UpanelGridOpravneniaAgendaUzivatel.NazovPracovnehoPrvku = Nothing
        Me.UpanelGridOpravneniaAgendaUzivatel.NechcemNacitavatPohlady = False
        Me.UpanelGridOpravneniaAgendaUzivatel.NechcemSpravuFiltrov = False
        Me.UpanelGridOpravneniaAgendaUzivatel.NedavatMesiacDoTextu = False
        Me.UpanelGridOpravneniaAgendaUzivatel.NotSaveRestore = False
        Me.UpanelGridOpravneniaAgendaUzivatel.oAplikaciaData = Nothing
        Me.UpanelGridOpravneniaAgendaUzivatel.oAplikaciaWin = Nothing
        Me.UpanelGridOpravneniaAgendaUzivatel.ObdobiePanelu = Nothing
        Me.UpanelGridOpravneniaAgendaUzivatel.Oid = ""
        Me.UpanelGridOpravneniaAgendaUzivatel.oStlpceHelper = Nothing
        Me.UpanelGridOpravneniaAgendaUzivatel.ParentPanel = Nothing
        Me.UpanelGridOpravneniaAgendaUzivatel.PivotForm = Nothing
        Me.UpanelGridOpravneniaAgendaUzivatel.PomObjectType = Nothing
        Me.UpanelGridOpravneniaAgendaUzivatel.PovolDragDropNaPaneli = False
        Me.UpanelGridOpravneniaAgendaUzivatel.PriamaTlac = False
        Me.UpanelGridOpravneniaAgendaUzivatel.QuickSearchEnabled = False
        Me.UpanelGridOpravneniaAgendaUzivatel.RiadkovaEditacia = False
        Me.UpanelGridOpravneniaAgendaUzivatel.RokVisible = False
        Me.UpanelGridOpravneniaAgendaUzivatel.SchovavatTooBar = False
        Me.UpanelGridOpravneniaAgendaUzivatel.SchovavatZalozku = False
        Me.UpanelGridOpravneniaAgendaUzivatel.SpravcaRozlozeni = Nothing
        Me.UpanelGridOpravneniaAgendaUzivatel.StlpcePostFix = Nothing
        Me.UpanelGridOpravneniaAgendaUzivatel.StlpcePostFixPivot = Nothing
        Me.UpanelGridOpravneniaAgendaUzivatel.Uow = Nothing
        Me.UpanelGridOpravneniaAgendaUzivatel.UseQuickSearch = True
        Me.UpanelGridOpravneniaAgendaUzivatel.ZakazKopia = False
        Me.UpanelGridOpravneniaAgendaUzivatel.ZobrazitBarNadpis = True
        'UPanelGridOpravnenia
        Me.UPanelGridOpravnenia.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.UPanelGridOpravnenia.BarBackgroundColor = System.Drawing.Color.Transparent
        Me.UPanelGridOpravnenia.ChangeColumnsDict = Nothing
        Me.UPanelGridOpravnenia.DataObjectType = Nothing
        Me.UPanelGridOpravnenia.DataSource = Nothing
        Me.UPanelGridOpravnenia.DataTypeCollection = Nothing
        Me.UPanelGridOpravnenia.DC_Postfix = ""
        Me.UPanelGridOpravnenia.filteringUIContext = Nothing
        Me.UPanelGridOpravnenia.FormatColumnsDict = Nothing
        Me.UPanelGridOpravnenia.GridID = Nothing
        Me.UPanelGridOpravnenia.GridStatusBar = 0
        Me.UPanelGridOpravnenia.IsLinqDatasource = False
        Me.UPanelGridOpravnenia.jePrezeraciMod = False
        Me.UPanelGridOpravnenia.LinqIFSource = Nothing
        resources.ApplyResources(Me.UPanelGridOpravnenia, "UPanelGridOpravnenia")
        Me.UPanelGridOpravnenia.MaSumary = False
        Me.UPanelGridOpravnenia.NahradnyTypPreTlacak = Nothing
        Me.UPanelGridOpravnenia.Name = "UPanelGridOpravnenia"
        Me.UPanelGridOpravnenia.NazovPracovnehoPrvku = Nothing
        Me.UPanelGridOpravnenia.NechcemNacitavatPohlady = False
        Me.UPanelGridOpravnenia.NechcemSpravuFiltrov = False
        Me.UPanelGridOpravnenia.NedavatMesiacDoTextu = False
        Me.UPanelGridOpravnenia.NotSaveRestore = False
        Me.UPanelGridOpravnenia.oAplikaciaData = Nothing
        Me.UPanelGridOpravnenia.oAplikaciaWin = Nothing
        Me.UPanelGridOpravnenia.ObdobiePanelu = Nothing
        Me.UPanelGridOpravnenia.Oid = ""
        Me.UPanelGridOpravnenia.oStlpceHelper = Nothing
        Me.UPanelGridOpravnenia.ParentPanel = Nothing
        Me.UPanelGridOpravnenia.PivotForm = Nothing
        Me.UPanelGridOpravnenia.PomObjectType = Nothing
        Me.UPanelGridOpravnenia.PovolDragDropNaPaneli = False
        Me.UPanelGridOpravnenia.PriamaTlac = False
        Me.UPanelGridOpravnenia.QuickSearchEnabled = False
        Me.UPanelGridOpravnenia.RiadkovaEditacia = False
        Me.UPanelGridOpravnenia.RokVisible = False
        Me.UPanelGridOpravnenia.SchovavatTooBar = False
        Me.UPanelGridOpravnenia.SchovavatZalozku = False
        Me.UPanelGridOpravnenia.SpravcaRozlozeni = Nothing
        Me.UPanelGridOpravnenia.StlpcePostFix = Nothing
        Me.UPanelGridOpravnenia.StlpcePostFixPivot = Nothing
        Me.UPanelGridOpravnenia.Uow = Nothing
        Me.UPanelGridOpravnenia.UseQuickSearch = True
        Me.UPanelGridOpravnenia.ZakazKopia = False
        Me.UPanelGridOpravnenia.ZobrazitBarNadpis = True
        'uPanelGridUzivatelia
        Me.uPanelGridUzivatelia.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.uPanelGridUzivatelia.BarBackgroundColor = System.Drawing.Color.Transparent
        Me.uPanelGridUzivatelia.ChangeColumnsDict = Nothing
        Me.uPanelGridUzivatelia.DataObjectType = Nothing
        Me.uPanelGridUzivatelia.DataSource = Nothing
        Me.uPanelGridUzivatelia.DataTypeCollection = Nothing
        Me.uPanelGridUzivatelia.DC_Postfix = ""
        Me.uPanelGridUzivatelia.filteringUIContext = Nothing
        Me.uPanelGridUzivatelia.FormatColumnsDict = Nothing
        Me.uPanelGridUzivatelia.GridID = Nothing
        Me.uPanelGridUzivatelia.GridStatusBar = 0
        Me.uPanelGridUzivatelia.IsLinqDatasource = False
        Me.uPanelGridUzivatelia.jePrezeraciMod = False
        Me.uPanelGridUzivatelia.LinqIFSource = Nothing
        resources.ApplyResources(Me.uPanelGridUzivatelia, "uPanelGridUzivatelia")
        Me.uPanelGridUzivatelia.MaSumary = False
        Me.uPanelGridUzivatelia.NahradnyTypPreTlacak = Nothing
        Me.uPanelGridUzivatelia.Name = "uPanelGridUzivatelia"
        Me.uPanelGridUzivatelia.NazovPracovnehoPrvku = Nothing
        Me.uPanelGridUzivatelia.NechcemNacitavatPohlady = False
        Me.uPanelGridUzivatelia.NechcemSpravuFiltrov = False
        Me.uPanelGridUzivatelia.NedavatMesiacDoTextu = False
        Me.uPanelGridUzivatelia.NotSaveRestore = False
        Me.uPanelGridUzivatelia.oAplikaciaData = Nothing
        Me.uPanelGridUzivatelia.oAplikaciaWin = Nothing
        Me.uPanelGridUzivatelia.ObdobiePanelu = Nothing
        Me.uPanelGridUzivatelia.Oid = ""
        Me.uPanelGridUzivatelia.oStlpceHelper = Nothing
        Me.uPanelGridUzivatelia.ParentPanel = Nothing
        Me.uPanelGridUzivatelia.PivotForm = Nothing
        Me.uPanelGridUzivatelia.PomObjectType = Nothing
        Me.uPanelGridUzivatelia.PovolDragDropNaPaneli = False
        Me.uPanelGridUzivatelia.PriamaTlac = False
        Me.uPanelGridUzivatelia.QuickSearchEnabled = False
        Me.uPanelGridUzivatelia.RiadkovaEditacia = False
        Me.uPanelGridUzivatelia.RokVisible = False
        Me.uPanelGridUzivatelia.SchovavatTooBar = False
        Me.uPanelGridUzivatelia.SchovavatZalozku = False
        Me.uPanelGridUzivatelia.SpravcaRozlozeni = Nothing
        Me.uPanelGridUzivatelia.StlpcePostFix = Nothing
        Me.uPanelGridUzivatelia.StlpcePostFixPivot = Nothing
        Me.uPanelGridUzivatelia.Uow = Nothing
        Me.uPanelGridUzivatelia.UseQuickSearch = True
        Me.uPanelGridUzivatelia.ZakazKopia = False
        Me.uPanelGridUzivatelia.ZobrazitBarNadpis = True
        'LayoutControlGroup6
        resources.ApplyResources(Me.LayoutControlGroup6, "LayoutControlGroup6")
        Me.LayoutControlGroup6.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem6})
        Me.LayoutControlGroup6.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup6.Name = "LayoutControlGroup6"
        Me.LayoutControlGroup6.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup6.Size = New System.Drawing.Size(786, 245)
        'LayoutControlItem6
        Me.LayoutControlItem6.Control = Me.UPanelGrid1MobilneZariadenia
        resources.ApplyResources(Me.LayoutControlItem6, "LayoutControlItem6")
        Me.LayoutControlItem6.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem6.Name = "LayoutControlItem6"
        Me.LayoutControlItem6.Size = New System.Drawing.Size(786, 245)
        Me.LayoutControlItem6.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem6.TextVisible = False
        'LayoutControlGroup3
        Me.LayoutControlGroup3.CaptionImageOptions.Image = My.Resources.Resources.SkupinaOpravnenia
        resources.ApplyResources(Me.LayoutControlGroup3, "LayoutControlGroup3")
        Me.LayoutControlGroup3.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem3})
        Me.LayoutControlGroup3.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup3.Name = "LayoutControlGroup3"
        Me.LayoutControlGroup3.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup3.Size = New System.Drawing.Size(786, 275)
        'LayoutControlItem3
        Me.LayoutControlItem3.Control = Me.UPanelGridOpravneniaSkupiny
        resources.ApplyResources(Me.LayoutControlItem3, "LayoutControlItem3")
        Me.LayoutControlItem3.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(786, 275)
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem3.TextVisible = False
        'LayoutControlGroup5
        Me.LayoutControlGroup5.CaptionImageOptions.Image = My.Resources.Resources.AgendaSkupina
        resources.ApplyResources(Me.LayoutControlGroup5, "LayoutControlGroup5")
        Me.LayoutControlGroup5.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem5})
        Me.LayoutControlGroup5.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup5.Name = "LayoutControlGroup5"
        Me.LayoutControlGroup5.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup5.Size = New System.Drawing.Size(786, 275)
        'LayoutControlItem5
        Me.LayoutControlItem5.Control = Me.UpanelGridOpravneniaAgendaSkupina
        resources.ApplyResources(Me.LayoutControlItem5, "LayoutControlItem5")
        Me.LayoutControlItem5.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem5.Name = "LayoutControlItem5"
        Me.LayoutControlItem5.Size = New System.Drawing.Size(786, 275)
        Me.LayoutControlItem5.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem5.TextVisible = False
        'LayoutControlGroup1
        resources.ApplyResources(Me.LayoutControlGroup1, "LayoutControlGroup1")
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1, Me.TabbedControlGroupOpravneniaPouz, Me.SplitterItem2})
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(794, 505)
        Me.LayoutControlGroup1.TextVisible = False
        'LayoutControlItem1
        Me.LayoutControlItem1.Control = Me.uPanelGridUzivatelia
        resources.ApplyResources(Me.LayoutControlItem1, "LayoutControlItem1")
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(794, 192)
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem1.TextVisible = False
        'TabbedControlGroupOpravneniaPouz
        resources.ApplyResources(Me.TabbedControlGroupOpravneniaPouz, "TabbedControlGroupOpravneniaPouz")
        Me.TabbedControlGroupOpravneniaPouz.Location = New System.Drawing.Point(0, 197)
        Me.TabbedControlGroupOpravneniaPouz.Name = "TabbedControlGroupOpravneniaPouz"
        Me.TabbedControlGroupOpravneniaPouz.SelectedTabPage = Me.LayoutControlGroup2
        Me.TabbedControlGroupOpravneniaPouz.Size = New System.Drawing.Size(794, 308)
        Me.TabbedControlGroupOpravneniaPouz.TabPages.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlGroup2, Me.LayoutControlGroup4})
        'LayoutControlGroup2
        Me.LayoutControlGroup2.CaptionImageOptions.Image = My.Resources.Resources.BO_Rules
        resources.ApplyResources(Me.LayoutControlGroup2, "LayoutControlGroup2")
        Me.LayoutControlGroup2.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem2})
        Me.LayoutControlGroup2.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup2.Name = "LayoutControlGroup2"
        Me.LayoutControlGroup2.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup2.Size = New System.Drawing.Size(786, 275)
        'LayoutControlItem2
        Me.LayoutControlItem2.Control = Me.UPanelGridOpravnenia
        resources.ApplyResources(Me.LayoutControlItem2, "LayoutControlItem2")
        Me.LayoutControlItem2.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(786, 275)
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem2.TextVisible = False
        'LayoutControlGroup4
        Me.LayoutControlGroup4.CaptionImageOptions.Image = My.Resources.Resources.Lock
        resources.ApplyResources(Me.LayoutControlGroup4, "LayoutControlGroup4")
        Me.LayoutControlGroup4.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem4})
        Me.LayoutControlGroup4.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup4.Name = "LayoutControlGroup4"
        Me.LayoutControlGroup4.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup4.Size = New System.Drawing.Size(786, 275)
        'LayoutControlItem4
        Me.LayoutControlItem4.Control = Me.UpanelGridOpravneniaAgendaUzivatel
        resources.ApplyResources(Me.LayoutControlItem4, "LayoutControlItem4")
        Me.LayoutControlItem4.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(786, 275)
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem4.TextVisible = False
        'SplitterItem2
        Me.SplitterItem2.AllowHotTrack = True
        resources.ApplyResources(Me.SplitterItem2, "SplitterItem2")
        Me.SplitterItem2.Location = New System.Drawing.Point(0, 192)
        Me.SplitterItem2.Name = "SplitterItem2"
        Me.SplitterItem2.Size = New System.Drawing.Size(794, 5)
        'GridUzivatel
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.BLayoutControlMain)
        Me.IconOptions.Icon = CType(resources.GetObject("GridUzivatel.IconOptions.Icon"), System.Drawing.Icon)
        Me.Name = "GridUzivatel"
        CType(Me.BLayoutControlMain, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControlMain.ResumeLayout(False)
        CType(Me.LayoutControlGroup6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TabbedControlGroupOpravneniaPouz, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SplitterItem2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents LayoutControlGroup1 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents LayoutControlItem1 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlMain As ObneDor.Fw.Win.bLayoutControl
    Friend WithEvents LayoutControlGroup2 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents LayoutControlGroup3 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents UPanelGridOpravnenia As ObneDor.Fw.Win.UpanelGridOpravnenia
    Friend WithEvents LayoutControlItem2 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents UPanelGridOpravneniaSkupiny As UpanelGridOpravnenia
    Friend WithEvents LayoutControlItem3 As bLayoutControlItem
    Friend WithEvents SplitterItem2 As bSplitterItem
    Friend WithEvents LayoutControlGroup5 As bLayoutControlGroup
    Friend WithEvents UpanelGridOpravneniaAgendaSkupina As UpanelGridOpravneniaAgenda
    Friend WithEvents UpanelGridOpravneniaAgendaUzivatel As UpanelGridOpravneniaAgenda
    Friend WithEvents LayoutControlItem5 As bLayoutControlItem
    Friend WithEvents LayoutControlGroup4 As bLayoutControlGroup
    Friend WithEvents LayoutControlItem4 As bLayoutControlItem
    Public WithEvents uPanelGridUzivatelia As ObneDor.Fw.Win.uPanelGridUzivatel
    Public WithEvents TabbedControlGroupOpravneniaPouz As DevExpress.XtraLayout.TabbedControlGroup
    Friend WithEvents UPanelGrid1MobilneZariadenia As uPanelGrid
    Friend WithEvents LayoutControlGroup6 As bLayoutControlGroup
    Friend WithEvents LayoutControlItem6 As bLayoutControlItem
End Class
