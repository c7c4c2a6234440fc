Namespace SelneRix.Win.Vtz
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class GridObjektyVTZ
    Inherits Fw.Win.bXtraForm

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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(GridObjektyVTZ))
        Me.BLayoutControl1 = New Fw.Win.bLayoutControl()
        Me.UPanelGridZariadenieKalibracia1 = New uPanelGridZariadenieKalibracia()
        Me.UPanelGridUmiestnenie = New uPanelGridObjekt()
        Me.UPanelGridPoziarneUzavery = New uPanelGridPoziarneUzavery()
        Me.UPanelGridZariadenieNezaradene = New uPanelGridZariadenieNezaradene()
        Me.UPanelGridZariadenieHydrant = New uPanelGridZariadenieHydrant()
        Me.UPanelGridZariadenieZdvihacie = New uPanelGridZariadenieZdvihacie()
        Me.UPanelGridZariadenieTlakove = New uPanelGridZariadenieTlakove()
        Me.UPanelGridZariadeniePlynove = New uPanelGridZariadeniePlynove()
        Me.UPanelGridZariadeniePHP = New uPanelGridZariadeniePHP()
        Me.UPanelGridZariadenieElektricke = New uPanelGridZariadenieElektricke()
        Me.UPanelGridZariadenieDraha = New uPanelGridZariadenieDraha()
        Me.LayoutControlGroup1 = New Fw.Win.bLayoutControlGroup()
        Me.TabbedControlGroup1 = New DevExpress.XtraLayout.TabbedControlGroup()
        Me.LayoutControlGroup6 = New Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem6 = New Fw.Win.bLayoutControlItem()
        Me.LayoutControlGroup2 = New Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem2 = New Fw.Win.bLayoutControlItem()
        Me.LayoutControlGroup7 = New Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem7 = New Fw.Win.bLayoutControlItem()
        Me.LayoutControlGroup4 = New Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem4 = New Fw.Win.bLayoutControlItem()
        Me.LayoutControlGroup3 = New Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem3 = New Fw.Win.bLayoutControlItem()
        Me.LayoutControlGroup5 = New Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem5 = New Fw.Win.bLayoutControlItem()
        Me.LayoutControlGroup8 = New Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem8 = New Fw.Win.bLayoutControlItem()
        Me.LayoutControlGroup9 = New Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem9 = New Fw.Win.bLayoutControlItem()
        Me.LayoutControlGroup10 = New Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem10 = New Fw.Win.bLayoutControlItem()
        Me.BLayoutControlGroup1 = New Fw.Win.bLayoutControlGroup()
        Me.BLayoutControlItem1 = New Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem11 = New Fw.Win.bLayoutControlItem()
        Me.SplitterItem1 = New Fw.Win.bSplitterItem()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TabbedControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SplitterItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BLayoutControl1
        '
        Me.BLayoutControl1.Controls.Add(Me.UPanelGridZariadenieKalibracia1)
        Me.BLayoutControl1.Controls.Add(Me.UPanelGridUmiestnenie)
        Me.BLayoutControl1.Controls.Add(Me.UPanelGridPoziarneUzavery)
        Me.BLayoutControl1.Controls.Add(Me.UPanelGridZariadenieNezaradene)
        Me.BLayoutControl1.Controls.Add(Me.UPanelGridZariadenieHydrant)
        Me.BLayoutControl1.Controls.Add(Me.UPanelGridZariadenieZdvihacie)
        Me.BLayoutControl1.Controls.Add(Me.UPanelGridZariadenieTlakove)
        Me.BLayoutControl1.Controls.Add(Me.UPanelGridZariadeniePlynove)
        Me.BLayoutControl1.Controls.Add(Me.UPanelGridZariadeniePHP)
        Me.BLayoutControl1.Controls.Add(Me.UPanelGridZariadenieElektricke)
        Me.BLayoutControl1.Controls.Add(Me.UPanelGridZariadenieDraha)
        resources.ApplyResources(Me.BLayoutControl1, "BLayoutControl1")
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(496, 212, 250, 350)
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.OptionsView.UseSkinIndents = False
        Me.BLayoutControl1.Root = Me.LayoutControlGroup1
        '
        'UPanelGridZariadenieKalibracia1
        '
        Me.UPanelGridZariadenieKalibracia1.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.UPanelGridZariadenieKalibracia1.BarBackgroundColor = System.Drawing.Color.Transparent
        Me.UPanelGridZariadenieKalibracia1.ChangeColumnsDict = Nothing
        Me.UPanelGridZariadenieKalibracia1.DataObjectType = Nothing
        Me.UPanelGridZariadenieKalibracia1.DataSource = Nothing
        Me.UPanelGridZariadenieKalibracia1.DataTypeCollection = Nothing
        Me.UPanelGridZariadenieKalibracia1.DC_Postfix = ""
        Me.UPanelGridZariadenieKalibracia1.filteringUIContext = Nothing
        Me.UPanelGridZariadenieKalibracia1.FormatColumnsDict = Nothing
        Me.UPanelGridZariadenieKalibracia1.GridID = Nothing
        Me.UPanelGridZariadenieKalibracia1.GridStatusBar = CType(0, Byte)
        Me.UPanelGridZariadenieKalibracia1.IsLinqDatasource = False
        Me.UPanelGridZariadenieKalibracia1.jePrezeraciMod = False
        Me.UPanelGridZariadenieKalibracia1.LinqIFSource = Nothing
        resources.ApplyResources(Me.UPanelGridZariadenieKalibracia1, "UPanelGridZariadenieKalibracia1")
        Me.UPanelGridZariadenieKalibracia1.MaSumary = False
        Me.UPanelGridZariadenieKalibracia1.NahradnyTypPreTlacak = Nothing
        Me.UPanelGridZariadenieKalibracia1.Name = "UPanelGridZariadenieKalibracia1"
        Me.UPanelGridZariadenieKalibracia1.NazovPracovnehoPrvku = Nothing
        Me.UPanelGridZariadenieKalibracia1.NechcemNacitavatPohlady = False
        Me.UPanelGridZariadenieKalibracia1.NechcemSpravuFiltrov = False
        Me.UPanelGridZariadenieKalibracia1.NedavatMesiacDoTextu = False
        Me.UPanelGridZariadenieKalibracia1.NotSaveRestore = False
        Me.UPanelGridZariadenieKalibracia1.oAplikaciaData = Nothing
        Me.UPanelGridZariadenieKalibracia1.oAplikaciaWin = Nothing
        Me.UPanelGridZariadenieKalibracia1.ObdobiePanelu = Nothing
        Me.UPanelGridZariadenieKalibracia1.Oid = ""
        Me.UPanelGridZariadenieKalibracia1.oStlpceHelper = Nothing
        Me.UPanelGridZariadenieKalibracia1.ParentPanel = Nothing
        Me.UPanelGridZariadenieKalibracia1.PivotForm = Nothing
        Me.UPanelGridZariadenieKalibracia1.PomObjectType = Nothing
        Me.UPanelGridZariadenieKalibracia1.PovolDragDropNaPaneli = False
        Me.UPanelGridZariadenieKalibracia1.PriamaTlac = False
        Me.UPanelGridZariadenieKalibracia1.QuickSearchEnabled = False
        Me.UPanelGridZariadenieKalibracia1.RiadkovaEditacia = False
        Me.UPanelGridZariadenieKalibracia1.RokVisible = False
        Me.UPanelGridZariadenieKalibracia1.SchovavatTooBar = False
        Me.UPanelGridZariadenieKalibracia1.SchovavatZalozku = False
        Me.UPanelGridZariadenieKalibracia1.SpravcaRozlozeni = Nothing
        Me.UPanelGridZariadenieKalibracia1.StlpcePostFix = Nothing
        Me.UPanelGridZariadenieKalibracia1.StlpcePostFixPivot = Nothing
        Me.UPanelGridZariadenieKalibracia1.Uow = Nothing
        Me.UPanelGridZariadenieKalibracia1.UseQuickSearch = True
        Me.UPanelGridZariadenieKalibracia1.ZakazKopia = False
        Me.UPanelGridZariadenieKalibracia1.ZobrazitBarNadpis = True
        '
        'UPanelGridUmiestnenie
        '
        Me.UPanelGridUmiestnenie.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.UPanelGridUmiestnenie.BarBackgroundColor = System.Drawing.Color.Transparent
        Me.UPanelGridUmiestnenie.ChangeColumnsDict = Nothing
        Me.UPanelGridUmiestnenie.DataObjectType = Nothing
        Me.UPanelGridUmiestnenie.DataSource = Nothing
        Me.UPanelGridUmiestnenie.DataTypeCollection = Nothing
        Me.UPanelGridUmiestnenie.DC_Postfix = ""
        Me.UPanelGridUmiestnenie.filteringUIContext = Nothing
        Me.UPanelGridUmiestnenie.FormatColumnsDict = Nothing
        Me.UPanelGridUmiestnenie.GridID = Nothing
        Me.UPanelGridUmiestnenie.GridStatusBar = CType(0, Byte)
        Me.UPanelGridUmiestnenie.IsLinqDatasource = False
        Me.UPanelGridUmiestnenie.jePrezeraciMod = False
        Me.UPanelGridUmiestnenie.LinqIFSource = Nothing
        resources.ApplyResources(Me.UPanelGridUmiestnenie, "UPanelGridUmiestnenie")
        Me.UPanelGridUmiestnenie.MaSumary = False
        Me.UPanelGridUmiestnenie.NahradnyTypPreTlacak = Nothing
        Me.UPanelGridUmiestnenie.Name = "UPanelGridUmiestnenie"
        Me.UPanelGridUmiestnenie.NazovPracovnehoPrvku = Nothing
        Me.UPanelGridUmiestnenie.NechcemNacitavatPohlady = False
        Me.UPanelGridUmiestnenie.NechcemSpravuFiltrov = False
        Me.UPanelGridUmiestnenie.NedavatMesiacDoTextu = False
        Me.UPanelGridUmiestnenie.NotSaveRestore = False
        Me.UPanelGridUmiestnenie.oAplikaciaData = Nothing
        Me.UPanelGridUmiestnenie.oAplikaciaWin = Nothing
        Me.UPanelGridUmiestnenie.ObdobiePanelu = Nothing
        Me.UPanelGridUmiestnenie.Oid = ""
        Me.UPanelGridUmiestnenie.oStlpceHelper = Nothing
        Me.UPanelGridUmiestnenie.ParentPanel = Nothing
        Me.UPanelGridUmiestnenie.PivotForm = Nothing
        Me.UPanelGridUmiestnenie.PomObjectType = Nothing
        Me.UPanelGridUmiestnenie.PovolDragDropNaPaneli = False
        Me.UPanelGridUmiestnenie.PriamaTlac = False
        Me.UPanelGridUmiestnenie.QuickSearchEnabled = False
        Me.UPanelGridUmiestnenie.RiadkovaEditacia = False
        Me.UPanelGridUmiestnenie.RokVisible = False
        Me.UPanelGridUmiestnenie.SchovavatTooBar = False
        Me.UPanelGridUmiestnenie.SchovavatZalozku = False
        Me.UPanelGridUmiestnenie.SpravcaRozlozeni = Nothing
        Me.UPanelGridUmiestnenie.StlpcePostFix = Nothing
        Me.UPanelGridUmiestnenie.StlpcePostFixPivot = Nothing
        Me.UPanelGridUmiestnenie.Uow = Nothing
        Me.UPanelGridUmiestnenie.UseQuickSearch = True
        Me.UPanelGridUmiestnenie.ZakazKopia = False
        Me.UPanelGridUmiestnenie.ZobrazitBarNadpis = True
        '
        'UPanelGridPoziarneUzavery
        '
        Me.UPanelGridPoziarneUzavery.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.UPanelGridPoziarneUzavery.BarBackgroundColor = System.Drawing.Color.Transparent
        Me.UPanelGridPoziarneUzavery.ChangeColumnsDict = Nothing
        Me.UPanelGridPoziarneUzavery.DataObjectType = Nothing
        Me.UPanelGridPoziarneUzavery.DataSource = Nothing
        Me.UPanelGridPoziarneUzavery.DataTypeCollection = Nothing
        Me.UPanelGridPoziarneUzavery.DC_Postfix = ""
        Me.UPanelGridPoziarneUzavery.filteringUIContext = Nothing
        Me.UPanelGridPoziarneUzavery.FormatColumnsDict = Nothing
        Me.UPanelGridPoziarneUzavery.GridID = Nothing
        Me.UPanelGridPoziarneUzavery.GridStatusBar = CType(0, Byte)
        Me.UPanelGridPoziarneUzavery.IsLinqDatasource = False
        Me.UPanelGridPoziarneUzavery.jePrezeraciMod = False
        Me.UPanelGridPoziarneUzavery.LinqIFSource = Nothing
        resources.ApplyResources(Me.UPanelGridPoziarneUzavery, "UPanelGridPoziarneUzavery")
        Me.UPanelGridPoziarneUzavery.MaSumary = False
        Me.UPanelGridPoziarneUzavery.NahradnyTypPreTlacak = Nothing
        Me.UPanelGridPoziarneUzavery.Name = "UPanelGridPoziarneUzavery"
        Me.UPanelGridPoziarneUzavery.NazovPracovnehoPrvku = Nothing
        Me.UPanelGridPoziarneUzavery.NechcemNacitavatPohlady = False
        Me.UPanelGridPoziarneUzavery.NechcemSpravuFiltrov = False
        Me.UPanelGridPoziarneUzavery.NedavatMesiacDoTextu = False
        Me.UPanelGridPoziarneUzavery.NotSaveRestore = False
        Me.UPanelGridPoziarneUzavery.oAplikaciaData = Nothing
        Me.UPanelGridPoziarneUzavery.oAplikaciaWin = Nothing
        Me.UPanelGridPoziarneUzavery.ObdobiePanelu = Nothing
        Me.UPanelGridPoziarneUzavery.Oid = ""
        Me.UPanelGridPoziarneUzavery.oStlpceHelper = Nothing
        Me.UPanelGridPoziarneUzavery.ParentPanel = Nothing
        Me.UPanelGridPoziarneUzavery.PivotForm = Nothing
        Me.UPanelGridPoziarneUzavery.PomObjectType = Nothing
        Me.UPanelGridPoziarneUzavery.PovolDragDropNaPaneli = False
        Me.UPanelGridPoziarneUzavery.PriamaTlac = False
        Me.UPanelGridPoziarneUzavery.QuickSearchEnabled = False
        Me.UPanelGridPoziarneUzavery.RiadkovaEditacia = False
        Me.UPanelGridPoziarneUzavery.RokVisible = False
        Me.UPanelGridPoziarneUzavery.SchovavatTooBar = False
        Me.UPanelGridPoziarneUzavery.SchovavatZalozku = True
        Me.UPanelGridPoziarneUzavery.SpravcaRozlozeni = Nothing
        Me.UPanelGridPoziarneUzavery.StlpcePostFix = Nothing
        Me.UPanelGridPoziarneUzavery.StlpcePostFixPivot = Nothing
        Me.UPanelGridPoziarneUzavery.Uow = Nothing
        Me.UPanelGridPoziarneUzavery.UseQuickSearch = True
        Me.UPanelGridPoziarneUzavery.ZakazKopia = False
        Me.UPanelGridPoziarneUzavery.ZobrazitBarNadpis = True
        '
        'UPanelGridZariadenieNezaradene
        '
        Me.UPanelGridZariadenieNezaradene.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.UPanelGridZariadenieNezaradene.BarBackgroundColor = System.Drawing.Color.Transparent
        Me.UPanelGridZariadenieNezaradene.ChangeColumnsDict = Nothing
        Me.UPanelGridZariadenieNezaradene.DataObjectType = Nothing
        Me.UPanelGridZariadenieNezaradene.DataSource = Nothing
        Me.UPanelGridZariadenieNezaradene.DataTypeCollection = Nothing
        Me.UPanelGridZariadenieNezaradene.DC_Postfix = ""
        Me.UPanelGridZariadenieNezaradene.filteringUIContext = Nothing
        Me.UPanelGridZariadenieNezaradene.FormatColumnsDict = Nothing
        Me.UPanelGridZariadenieNezaradene.GridID = Nothing
        Me.UPanelGridZariadenieNezaradene.GridStatusBar = CType(0, Byte)
        Me.UPanelGridZariadenieNezaradene.IsLinqDatasource = False
        Me.UPanelGridZariadenieNezaradene.jePrezeraciMod = False
        Me.UPanelGridZariadenieNezaradene.LinqIFSource = Nothing
        resources.ApplyResources(Me.UPanelGridZariadenieNezaradene, "UPanelGridZariadenieNezaradene")
        Me.UPanelGridZariadenieNezaradene.MaSumary = False
        Me.UPanelGridZariadenieNezaradene.NahradnyTypPreTlacak = Nothing
        Me.UPanelGridZariadenieNezaradene.Name = "UPanelGridZariadenieNezaradene"
        Me.UPanelGridZariadenieNezaradene.NazovPracovnehoPrvku = Nothing
        Me.UPanelGridZariadenieNezaradene.NechcemNacitavatPohlady = False
        Me.UPanelGridZariadenieNezaradene.NechcemSpravuFiltrov = False
        Me.UPanelGridZariadenieNezaradene.NedavatMesiacDoTextu = False
        Me.UPanelGridZariadenieNezaradene.NotSaveRestore = False
        Me.UPanelGridZariadenieNezaradene.oAplikaciaData = Nothing
        Me.UPanelGridZariadenieNezaradene.oAplikaciaWin = Nothing
        Me.UPanelGridZariadenieNezaradene.ObdobiePanelu = Nothing
        Me.UPanelGridZariadenieNezaradene.Oid = ""
        Me.UPanelGridZariadenieNezaradene.oStlpceHelper = Nothing
        Me.UPanelGridZariadenieNezaradene.ParentPanel = Nothing
        Me.UPanelGridZariadenieNezaradene.PivotForm = Nothing
        Me.UPanelGridZariadenieNezaradene.PomObjectType = Nothing
        Me.UPanelGridZariadenieNezaradene.PovolDragDropNaPaneli = False
        Me.UPanelGridZariadenieNezaradene.PriamaTlac = False
        Me.UPanelGridZariadenieNezaradene.QuickSearchEnabled = False
        Me.UPanelGridZariadenieNezaradene.RiadkovaEditacia = False
        Me.UPanelGridZariadenieNezaradene.RokVisible = False
        Me.UPanelGridZariadenieNezaradene.SchovavatTooBar = False
        Me.UPanelGridZariadenieNezaradene.SchovavatZalozku = True
        Me.UPanelGridZariadenieNezaradene.SpravcaRozlozeni = Nothing
        Me.UPanelGridZariadenieNezaradene.StlpcePostFix = Nothing
        Me.UPanelGridZariadenieNezaradene.StlpcePostFixPivot = Nothing
        Me.UPanelGridZariadenieNezaradene.Uow = Nothing
        Me.UPanelGridZariadenieNezaradene.UseQuickSearch = True
        Me.UPanelGridZariadenieNezaradene.ZakazKopia = False
        Me.UPanelGridZariadenieNezaradene.ZobrazitBarNadpis = True
        '
        'UPanelGridZariadenieHydrant
        '
        Me.UPanelGridZariadenieHydrant.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.UPanelGridZariadenieHydrant.BarBackgroundColor = System.Drawing.Color.Transparent
        Me.UPanelGridZariadenieHydrant.ChangeColumnsDict = Nothing
        Me.UPanelGridZariadenieHydrant.DataObjectType = Nothing
        Me.UPanelGridZariadenieHydrant.DataSource = Nothing
        Me.UPanelGridZariadenieHydrant.DataTypeCollection = Nothing
        Me.UPanelGridZariadenieHydrant.DC_Postfix = ""
        Me.UPanelGridZariadenieHydrant.filteringUIContext = Nothing
        Me.UPanelGridZariadenieHydrant.FormatColumnsDict = Nothing
        Me.UPanelGridZariadenieHydrant.GridID = Nothing
        Me.UPanelGridZariadenieHydrant.GridStatusBar = CType(0, Byte)
        Me.UPanelGridZariadenieHydrant.IsLinqDatasource = False
        Me.UPanelGridZariadenieHydrant.jePrezeraciMod = False
        Me.UPanelGridZariadenieHydrant.LinqIFSource = Nothing
        resources.ApplyResources(Me.UPanelGridZariadenieHydrant, "UPanelGridZariadenieHydrant")
        Me.UPanelGridZariadenieHydrant.MaSumary = False
        Me.UPanelGridZariadenieHydrant.NahradnyTypPreTlacak = Nothing
        Me.UPanelGridZariadenieHydrant.Name = "UPanelGridZariadenieHydrant"
        Me.UPanelGridZariadenieHydrant.NazovPracovnehoPrvku = Nothing
        Me.UPanelGridZariadenieHydrant.NechcemNacitavatPohlady = False
        Me.UPanelGridZariadenieHydrant.NechcemSpravuFiltrov = False
        Me.UPanelGridZariadenieHydrant.NedavatMesiacDoTextu = False
        Me.UPanelGridZariadenieHydrant.NotSaveRestore = False
        Me.UPanelGridZariadenieHydrant.oAplikaciaData = Nothing
        Me.UPanelGridZariadenieHydrant.oAplikaciaWin = Nothing
        Me.UPanelGridZariadenieHydrant.ObdobiePanelu = Nothing
        Me.UPanelGridZariadenieHydrant.Oid = ""
        Me.UPanelGridZariadenieHydrant.oStlpceHelper = Nothing
        Me.UPanelGridZariadenieHydrant.ParentPanel = Nothing
        Me.UPanelGridZariadenieHydrant.PivotForm = Nothing
        Me.UPanelGridZariadenieHydrant.PomObjectType = Nothing
        Me.UPanelGridZariadenieHydrant.PovolDragDropNaPaneli = False
        Me.UPanelGridZariadenieHydrant.PriamaTlac = False
        Me.UPanelGridZariadenieHydrant.QuickSearchEnabled = False
        Me.UPanelGridZariadenieHydrant.RiadkovaEditacia = False
        Me.UPanelGridZariadenieHydrant.RokVisible = False
        Me.UPanelGridZariadenieHydrant.SchovavatTooBar = False
        Me.UPanelGridZariadenieHydrant.SchovavatZalozku = True
        Me.UPanelGridZariadenieHydrant.SpravcaRozlozeni = Nothing
        Me.UPanelGridZariadenieHydrant.StlpcePostFix = Nothing
        Me.UPanelGridZariadenieHydrant.StlpcePostFixPivot = Nothing
        Me.UPanelGridZariadenieHydrant.Uow = Nothing
        Me.UPanelGridZariadenieHydrant.UseQuickSearch = True
        Me.UPanelGridZariadenieHydrant.ZakazKopia = False
        Me.UPanelGridZariadenieHydrant.ZobrazitBarNadpis = True
        '
        'UPanelGridZariadenieZdvihacie
        '
        Me.UPanelGridZariadenieZdvihacie.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.UPanelGridZariadenieZdvihacie.BarBackgroundColor = System.Drawing.Color.Transparent
        Me.UPanelGridZariadenieZdvihacie.ChangeColumnsDict = Nothing
        Me.UPanelGridZariadenieZdvihacie.DataObjectType = Nothing
        Me.UPanelGridZariadenieZdvihacie.DataSource = Nothing
        Me.UPanelGridZariadenieZdvihacie.DataTypeCollection = Nothing
        Me.UPanelGridZariadenieZdvihacie.DC_Postfix = ""
        Me.UPanelGridZariadenieZdvihacie.filteringUIContext = Nothing
        Me.UPanelGridZariadenieZdvihacie.FormatColumnsDict = Nothing
        Me.UPanelGridZariadenieZdvihacie.GridID = Nothing
        Me.UPanelGridZariadenieZdvihacie.GridStatusBar = CType(0, Byte)
        Me.UPanelGridZariadenieZdvihacie.IsLinqDatasource = False
        Me.UPanelGridZariadenieZdvihacie.jePrezeraciMod = False
        Me.UPanelGridZariadenieZdvihacie.LinqIFSource = Nothing
        resources.ApplyResources(Me.UPanelGridZariadenieZdvihacie, "UPanelGridZariadenieZdvihacie")
        Me.UPanelGridZariadenieZdvihacie.MaSumary = False
        Me.UPanelGridZariadenieZdvihacie.NahradnyTypPreTlacak = Nothing
        Me.UPanelGridZariadenieZdvihacie.Name = "UPanelGridZariadenieZdvihacie"
        Me.UPanelGridZariadenieZdvihacie.NazovPracovnehoPrvku = Nothing
        Me.UPanelGridZariadenieZdvihacie.NechcemNacitavatPohlady = False
        Me.UPanelGridZariadenieZdvihacie.NechcemSpravuFiltrov = False
        Me.UPanelGridZariadenieZdvihacie.NedavatMesiacDoTextu = False
        Me.UPanelGridZariadenieZdvihacie.NotSaveRestore = False
        Me.UPanelGridZariadenieZdvihacie.oAplikaciaData = Nothing
        Me.UPanelGridZariadenieZdvihacie.oAplikaciaWin = Nothing
        Me.UPanelGridZariadenieZdvihacie.ObdobiePanelu = Nothing
        Me.UPanelGridZariadenieZdvihacie.Oid = ""
        Me.UPanelGridZariadenieZdvihacie.oStlpceHelper = Nothing
        Me.UPanelGridZariadenieZdvihacie.ParentPanel = Nothing
        Me.UPanelGridZariadenieZdvihacie.PivotForm = Nothing
        Me.UPanelGridZariadenieZdvihacie.PomObjectType = Nothing
        Me.UPanelGridZariadenieZdvihacie.PovolDragDropNaPaneli = False
        Me.UPanelGridZariadenieZdvihacie.PriamaTlac = False
        Me.UPanelGridZariadenieZdvihacie.QuickSearchEnabled = False
        Me.UPanelGridZariadenieZdvihacie.RiadkovaEditacia = False
        Me.UPanelGridZariadenieZdvihacie.RokVisible = False
        Me.UPanelGridZariadenieZdvihacie.SchovavatTooBar = False
        Me.UPanelGridZariadenieZdvihacie.SchovavatZalozku = True
        Me.UPanelGridZariadenieZdvihacie.SpravcaRozlozeni = Nothing
        Me.UPanelGridZariadenieZdvihacie.StlpcePostFix = Nothing
        Me.UPanelGridZariadenieZdvihacie.StlpcePostFixPivot = Nothing
        Me.UPanelGridZariadenieZdvihacie.Uow = Nothing
        Me.UPanelGridZariadenieZdvihacie.UseQuickSearch = True
        Me.UPanelGridZariadenieZdvihacie.ZakazKopia = False
        Me.UPanelGridZariadenieZdvihacie.ZobrazitBarNadpis = True
        '
        'UPanelGridZariadenieTlakove
        '
        Me.UPanelGridZariadenieTlakove.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.UPanelGridZariadenieTlakove.BarBackgroundColor = System.Drawing.Color.Transparent
        Me.UPanelGridZariadenieTlakove.ChangeColumnsDict = Nothing
        Me.UPanelGridZariadenieTlakove.DataObjectType = Nothing
        Me.UPanelGridZariadenieTlakove.DataSource = Nothing
        Me.UPanelGridZariadenieTlakove.DataTypeCollection = Nothing
        Me.UPanelGridZariadenieTlakove.DC_Postfix = ""
        Me.UPanelGridZariadenieTlakove.filteringUIContext = Nothing
        Me.UPanelGridZariadenieTlakove.FormatColumnsDict = Nothing
        Me.UPanelGridZariadenieTlakove.GridID = Nothing
        Me.UPanelGridZariadenieTlakove.GridStatusBar = CType(0, Byte)
        Me.UPanelGridZariadenieTlakove.IsLinqDatasource = False
        Me.UPanelGridZariadenieTlakove.jePrezeraciMod = False
        Me.UPanelGridZariadenieTlakove.LinqIFSource = Nothing
        resources.ApplyResources(Me.UPanelGridZariadenieTlakove, "UPanelGridZariadenieTlakove")
        Me.UPanelGridZariadenieTlakove.MaSumary = False
        Me.UPanelGridZariadenieTlakove.NahradnyTypPreTlacak = Nothing
        Me.UPanelGridZariadenieTlakove.Name = "UPanelGridZariadenieTlakove"
        Me.UPanelGridZariadenieTlakove.NazovPracovnehoPrvku = Nothing
        Me.UPanelGridZariadenieTlakove.NechcemNacitavatPohlady = False
        Me.UPanelGridZariadenieTlakove.NechcemSpravuFiltrov = False
        Me.UPanelGridZariadenieTlakove.NedavatMesiacDoTextu = False
        Me.UPanelGridZariadenieTlakove.NotSaveRestore = False
        Me.UPanelGridZariadenieTlakove.oAplikaciaData = Nothing
        Me.UPanelGridZariadenieTlakove.oAplikaciaWin = Nothing
        Me.UPanelGridZariadenieTlakove.ObdobiePanelu = Nothing
        Me.UPanelGridZariadenieTlakove.Oid = ""
        Me.UPanelGridZariadenieTlakove.oStlpceHelper = Nothing
        Me.UPanelGridZariadenieTlakove.ParentPanel = Nothing
        Me.UPanelGridZariadenieTlakove.PivotForm = Nothing
        Me.UPanelGridZariadenieTlakove.PomObjectType = Nothing
        Me.UPanelGridZariadenieTlakove.PovolDragDropNaPaneli = False
        Me.UPanelGridZariadenieTlakove.PriamaTlac = False
        Me.UPanelGridZariadenieTlakove.QuickSearchEnabled = False
        Me.UPanelGridZariadenieTlakove.RiadkovaEditacia = False
        Me.UPanelGridZariadenieTlakove.RokVisible = False
        Me.UPanelGridZariadenieTlakove.SchovavatTooBar = False
        Me.UPanelGridZariadenieTlakove.SchovavatZalozku = True
        Me.UPanelGridZariadenieTlakove.SpravcaRozlozeni = Nothing
        Me.UPanelGridZariadenieTlakove.StlpcePostFix = Nothing
        Me.UPanelGridZariadenieTlakove.StlpcePostFixPivot = Nothing
        Me.UPanelGridZariadenieTlakove.Uow = Nothing
        Me.UPanelGridZariadenieTlakove.UseQuickSearch = True
        Me.UPanelGridZariadenieTlakove.ZakazKopia = False
        Me.UPanelGridZariadenieTlakove.ZobrazitBarNadpis = True
        '
        'UPanelGridZariadeniePlynove
        '
        Me.UPanelGridZariadeniePlynove.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.UPanelGridZariadeniePlynove.BarBackgroundColor = System.Drawing.Color.Transparent
        Me.UPanelGridZariadeniePlynove.ChangeColumnsDict = Nothing
        Me.UPanelGridZariadeniePlynove.DataObjectType = Nothing
        Me.UPanelGridZariadeniePlynove.DataSource = Nothing
        Me.UPanelGridZariadeniePlynove.DataTypeCollection = Nothing
        Me.UPanelGridZariadeniePlynove.DC_Postfix = ""
        Me.UPanelGridZariadeniePlynove.filteringUIContext = Nothing
        Me.UPanelGridZariadeniePlynove.FormatColumnsDict = Nothing
        Me.UPanelGridZariadeniePlynove.GridID = Nothing
        Me.UPanelGridZariadeniePlynove.GridStatusBar = CType(0, Byte)
        Me.UPanelGridZariadeniePlynove.IsLinqDatasource = False
        Me.UPanelGridZariadeniePlynove.jePrezeraciMod = False
        Me.UPanelGridZariadeniePlynove.LinqIFSource = Nothing
        resources.ApplyResources(Me.UPanelGridZariadeniePlynove, "UPanelGridZariadeniePlynove")
        Me.UPanelGridZariadeniePlynove.MaSumary = False
        Me.UPanelGridZariadeniePlynove.NahradnyTypPreTlacak = Nothing
        Me.UPanelGridZariadeniePlynove.Name = "UPanelGridZariadeniePlynove"
        Me.UPanelGridZariadeniePlynove.NazovPracovnehoPrvku = Nothing
        Me.UPanelGridZariadeniePlynove.NechcemNacitavatPohlady = False
        Me.UPanelGridZariadeniePlynove.NechcemSpravuFiltrov = False
        Me.UPanelGridZariadeniePlynove.NedavatMesiacDoTextu = False
        Me.UPanelGridZariadeniePlynove.NotSaveRestore = False
        Me.UPanelGridZariadeniePlynove.oAplikaciaData = Nothing
        Me.UPanelGridZariadeniePlynove.oAplikaciaWin = Nothing
        Me.UPanelGridZariadeniePlynove.ObdobiePanelu = Nothing
        Me.UPanelGridZariadeniePlynove.Oid = ""
        Me.UPanelGridZariadeniePlynove.oStlpceHelper = Nothing
        Me.UPanelGridZariadeniePlynove.ParentPanel = Nothing
        Me.UPanelGridZariadeniePlynove.PivotForm = Nothing
        Me.UPanelGridZariadeniePlynove.PomObjectType = Nothing
        Me.UPanelGridZariadeniePlynove.PovolDragDropNaPaneli = False
        Me.UPanelGridZariadeniePlynove.PriamaTlac = False
        Me.UPanelGridZariadeniePlynove.QuickSearchEnabled = False
        Me.UPanelGridZariadeniePlynove.RiadkovaEditacia = False
        Me.UPanelGridZariadeniePlynove.RokVisible = False
        Me.UPanelGridZariadeniePlynove.SchovavatTooBar = False
        Me.UPanelGridZariadeniePlynove.SchovavatZalozku = True
        Me.UPanelGridZariadeniePlynove.SpravcaRozlozeni = Nothing
        Me.UPanelGridZariadeniePlynove.StlpcePostFix = Nothing
        Me.UPanelGridZariadeniePlynove.StlpcePostFixPivot = Nothing
        Me.UPanelGridZariadeniePlynove.Uow = Nothing
        Me.UPanelGridZariadeniePlynove.UseQuickSearch = True
        Me.UPanelGridZariadeniePlynove.ZakazKopia = False
        Me.UPanelGridZariadeniePlynove.ZobrazitBarNadpis = True
        '
        'UPanelGridZariadeniePHP
        '
        Me.UPanelGridZariadeniePHP.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.UPanelGridZariadeniePHP.BarBackgroundColor = System.Drawing.Color.Transparent
        Me.UPanelGridZariadeniePHP.ChangeColumnsDict = Nothing
        Me.UPanelGridZariadeniePHP.DataObjectType = Nothing
        Me.UPanelGridZariadeniePHP.DataSource = Nothing
        Me.UPanelGridZariadeniePHP.DataTypeCollection = Nothing
        Me.UPanelGridZariadeniePHP.DC_Postfix = ""
        Me.UPanelGridZariadeniePHP.filteringUIContext = Nothing
        Me.UPanelGridZariadeniePHP.FormatColumnsDict = Nothing
        Me.UPanelGridZariadeniePHP.GridID = Nothing
        Me.UPanelGridZariadeniePHP.GridStatusBar = CType(0, Byte)
        Me.UPanelGridZariadeniePHP.IsLinqDatasource = False
        Me.UPanelGridZariadeniePHP.jePrezeraciMod = False
        Me.UPanelGridZariadeniePHP.LinqIFSource = Nothing
        resources.ApplyResources(Me.UPanelGridZariadeniePHP, "UPanelGridZariadeniePHP")
        Me.UPanelGridZariadeniePHP.MaSumary = False
        Me.UPanelGridZariadeniePHP.NahradnyTypPreTlacak = Nothing
        Me.UPanelGridZariadeniePHP.Name = "UPanelGridZariadeniePHP"
        Me.UPanelGridZariadeniePHP.NazovPracovnehoPrvku = Nothing
        Me.UPanelGridZariadeniePHP.NechcemNacitavatPohlady = False
        Me.UPanelGridZariadeniePHP.NechcemSpravuFiltrov = False
        Me.UPanelGridZariadeniePHP.NedavatMesiacDoTextu = False
        Me.UPanelGridZariadeniePHP.NotSaveRestore = False
        Me.UPanelGridZariadeniePHP.oAplikaciaData = Nothing
        Me.UPanelGridZariadeniePHP.oAplikaciaWin = Nothing
        Me.UPanelGridZariadeniePHP.ObdobiePanelu = Nothing
        Me.UPanelGridZariadeniePHP.Oid = ""
        Me.UPanelGridZariadeniePHP.oStlpceHelper = Nothing
        Me.UPanelGridZariadeniePHP.ParentPanel = Nothing
        Me.UPanelGridZariadeniePHP.PivotForm = Nothing
        Me.UPanelGridZariadeniePHP.PomObjectType = Nothing
        Me.UPanelGridZariadeniePHP.PovolDragDropNaPaneli = False
        Me.UPanelGridZariadeniePHP.PriamaTlac = False
        Me.UPanelGridZariadeniePHP.QuickSearchEnabled = False
        Me.UPanelGridZariadeniePHP.RiadkovaEditacia = False
        Me.UPanelGridZariadeniePHP.RokVisible = False
        Me.UPanelGridZariadeniePHP.SchovavatTooBar = False
        Me.UPanelGridZariadeniePHP.SchovavatZalozku = True
        Me.UPanelGridZariadeniePHP.SpravcaRozlozeni = Nothing
        Me.UPanelGridZariadeniePHP.StlpcePostFix = Nothing
        Me.UPanelGridZariadeniePHP.StlpcePostFixPivot = Nothing
        Me.UPanelGridZariadeniePHP.Uow = Nothing
        Me.UPanelGridZariadeniePHP.UseQuickSearch = True
        Me.UPanelGridZariadeniePHP.ZakazKopia = False
        Me.UPanelGridZariadeniePHP.ZobrazitBarNadpis = True
        '
        'UPanelGridZariadenieElektricke
        '
        Me.UPanelGridZariadenieElektricke.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.UPanelGridZariadenieElektricke.BarBackgroundColor = System.Drawing.Color.Transparent
        Me.UPanelGridZariadenieElektricke.ChangeColumnsDict = Nothing
        Me.UPanelGridZariadenieElektricke.DataObjectType = Nothing
        Me.UPanelGridZariadenieElektricke.DataSource = Nothing
        Me.UPanelGridZariadenieElektricke.DataTypeCollection = Nothing
        Me.UPanelGridZariadenieElektricke.DC_Postfix = ""
        Me.UPanelGridZariadenieElektricke.filteringUIContext = Nothing
        Me.UPanelGridZariadenieElektricke.FormatColumnsDict = Nothing
        Me.UPanelGridZariadenieElektricke.GridID = Nothing
        Me.UPanelGridZariadenieElektricke.GridStatusBar = CType(0, Byte)
        Me.UPanelGridZariadenieElektricke.IsLinqDatasource = False
        Me.UPanelGridZariadenieElektricke.jePrezeraciMod = False
        Me.UPanelGridZariadenieElektricke.LinqIFSource = Nothing
        resources.ApplyResources(Me.UPanelGridZariadenieElektricke, "UPanelGridZariadenieElektricke")
        Me.UPanelGridZariadenieElektricke.MaSumary = False
        Me.UPanelGridZariadenieElektricke.NahradnyTypPreTlacak = Nothing
        Me.UPanelGridZariadenieElektricke.Name = "UPanelGridZariadenieElektricke"
        Me.UPanelGridZariadenieElektricke.NazovPracovnehoPrvku = Nothing
        Me.UPanelGridZariadenieElektricke.NechcemNacitavatPohlady = False
        Me.UPanelGridZariadenieElektricke.NechcemSpravuFiltrov = False
        Me.UPanelGridZariadenieElektricke.NedavatMesiacDoTextu = False
        Me.UPanelGridZariadenieElektricke.NotSaveRestore = False
        Me.UPanelGridZariadenieElektricke.oAplikaciaData = Nothing
        Me.UPanelGridZariadenieElektricke.oAplikaciaWin = Nothing
        Me.UPanelGridZariadenieElektricke.ObdobiePanelu = Nothing
        Me.UPanelGridZariadenieElektricke.Oid = ""
        Me.UPanelGridZariadenieElektricke.oStlpceHelper = Nothing
        Me.UPanelGridZariadenieElektricke.ParentPanel = Nothing
        Me.UPanelGridZariadenieElektricke.PivotForm = Nothing
        Me.UPanelGridZariadenieElektricke.PomObjectType = Nothing
        Me.UPanelGridZariadenieElektricke.PovolDragDropNaPaneli = False
        Me.UPanelGridZariadenieElektricke.PriamaTlac = False
        Me.UPanelGridZariadenieElektricke.QuickSearchEnabled = False
        Me.UPanelGridZariadenieElektricke.RiadkovaEditacia = False
        Me.UPanelGridZariadenieElektricke.RokVisible = False
        Me.UPanelGridZariadenieElektricke.SchovavatTooBar = False
        Me.UPanelGridZariadenieElektricke.SchovavatZalozku = True
        Me.UPanelGridZariadenieElektricke.SpravcaRozlozeni = Nothing
        Me.UPanelGridZariadenieElektricke.StlpcePostFix = Nothing
        Me.UPanelGridZariadenieElektricke.StlpcePostFixPivot = Nothing
        Me.UPanelGridZariadenieElektricke.Uow = Nothing
        Me.UPanelGridZariadenieElektricke.UseQuickSearch = True
        Me.UPanelGridZariadenieElektricke.ZakazKopia = False
        Me.UPanelGridZariadenieElektricke.ZobrazitBarNadpis = True
        '
        'UPanelGridZariadenieDraha
        '
        Me.UPanelGridZariadenieDraha.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.UPanelGridZariadenieDraha.BarBackgroundColor = System.Drawing.Color.Transparent
        Me.UPanelGridZariadenieDraha.ChangeColumnsDict = Nothing
        Me.UPanelGridZariadenieDraha.DataObjectType = Nothing
        Me.UPanelGridZariadenieDraha.DataSource = Nothing
        Me.UPanelGridZariadenieDraha.DataTypeCollection = Nothing
        Me.UPanelGridZariadenieDraha.DC_Postfix = ""
        Me.UPanelGridZariadenieDraha.filteringUIContext = Nothing
        Me.UPanelGridZariadenieDraha.FormatColumnsDict = Nothing
        Me.UPanelGridZariadenieDraha.GridID = Nothing
        Me.UPanelGridZariadenieDraha.GridStatusBar = CType(0, Byte)
        Me.UPanelGridZariadenieDraha.IsLinqDatasource = False
        Me.UPanelGridZariadenieDraha.jePrezeraciMod = False
        Me.UPanelGridZariadenieDraha.LinqIFSource = Nothing
        resources.ApplyResources(Me.UPanelGridZariadenieDraha, "UPanelGridZariadenieDraha")
        Me.UPanelGridZariadenieDraha.MaSumary = False
        Me.UPanelGridZariadenieDraha.NahradnyTypPreTlacak = Nothing
        Me.UPanelGridZariadenieDraha.Name = "UPanelGridZariadenieDraha"
        Me.UPanelGridZariadenieDraha.NazovPracovnehoPrvku = Nothing
        Me.UPanelGridZariadenieDraha.NechcemNacitavatPohlady = False
        Me.UPanelGridZariadenieDraha.NechcemSpravuFiltrov = False
        Me.UPanelGridZariadenieDraha.NedavatMesiacDoTextu = False
        Me.UPanelGridZariadenieDraha.NotSaveRestore = False
        Me.UPanelGridZariadenieDraha.oAplikaciaData = Nothing
        Me.UPanelGridZariadenieDraha.oAplikaciaWin = Nothing
        Me.UPanelGridZariadenieDraha.ObdobiePanelu = Nothing
        Me.UPanelGridZariadenieDraha.Oid = ""
        Me.UPanelGridZariadenieDraha.oStlpceHelper = Nothing
        Me.UPanelGridZariadenieDraha.ParentPanel = Nothing
        Me.UPanelGridZariadenieDraha.PivotForm = Nothing
        Me.UPanelGridZariadenieDraha.PomObjectType = Nothing
        Me.UPanelGridZariadenieDraha.PovolDragDropNaPaneli = False
        Me.UPanelGridZariadenieDraha.PriamaTlac = False
        Me.UPanelGridZariadenieDraha.QuickSearchEnabled = False
        Me.UPanelGridZariadenieDraha.RiadkovaEditacia = False
        Me.UPanelGridZariadenieDraha.RokVisible = False
        Me.UPanelGridZariadenieDraha.SchovavatTooBar = False
        Me.UPanelGridZariadenieDraha.SchovavatZalozku = True
        Me.UPanelGridZariadenieDraha.SpravcaRozlozeni = Nothing
        Me.UPanelGridZariadenieDraha.StlpcePostFix = Nothing
        Me.UPanelGridZariadenieDraha.StlpcePostFixPivot = Nothing
        Me.UPanelGridZariadenieDraha.Uow = Nothing
        Me.UPanelGridZariadenieDraha.UseQuickSearch = True
        Me.UPanelGridZariadenieDraha.ZakazKopia = False
        Me.UPanelGridZariadenieDraha.ZobrazitBarNadpis = True
        '
        'LayoutControlGroup1
        '
        resources.ApplyResources(Me.LayoutControlGroup1, "LayoutControlGroup1")
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.TabbedControlGroup1, Me.LayoutControlItem11, Me.SplitterItem1})
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(784, 562)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'TabbedControlGroup1
        '
        resources.ApplyResources(Me.TabbedControlGroup1, "TabbedControlGroup1")
        Me.TabbedControlGroup1.Location = New System.Drawing.Point(0, 285)
        Me.TabbedControlGroup1.Name = "TabbedControlGroup1"
        Me.TabbedControlGroup1.SelectedTabPage = Me.LayoutControlGroup6
        Me.TabbedControlGroup1.Size = New System.Drawing.Size(784, 277)
        Me.TabbedControlGroup1.TabPages.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlGroup6, Me.LayoutControlGroup2, Me.LayoutControlGroup7, Me.LayoutControlGroup4, Me.LayoutControlGroup3, Me.LayoutControlGroup5, Me.LayoutControlGroup8, Me.LayoutControlGroup9, Me.LayoutControlGroup10, Me.BLayoutControlGroup1})
        '
        'LayoutControlGroup6
        '
        Me.LayoutControlGroup6.CaptionImageOptions.Image = My.Resources.Resources.VTZ_Draha1
        resources.ApplyResources(Me.LayoutControlGroup6, "LayoutControlGroup6")
        Me.LayoutControlGroup6.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem6})
        Me.LayoutControlGroup6.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup6.Name = "LayoutControlGroup6"
        Me.LayoutControlGroup6.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup6.Size = New System.Drawing.Size(776, 244)
        '
        'LayoutControlItem6
        '
        Me.LayoutControlItem6.Control = Me.UPanelGridZariadenieDraha
        resources.ApplyResources(Me.LayoutControlItem6, "LayoutControlItem6")
        Me.LayoutControlItem6.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem6.Name = "LayoutControlItem6"
        Me.LayoutControlItem6.Size = New System.Drawing.Size(776, 244)
        Me.LayoutControlItem6.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem6.TextVisible = False
        '
        'LayoutControlGroup2
        '
        Me.LayoutControlGroup2.CaptionImageOptions.Image = My.Resources.Resources.VTZ_Elektricke1
        resources.ApplyResources(Me.LayoutControlGroup2, "LayoutControlGroup2")
        Me.LayoutControlGroup2.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem2})
        Me.LayoutControlGroup2.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup2.Name = "LayoutControlGroup2"
        Me.LayoutControlGroup2.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup2.Size = New System.Drawing.Size(776, 244)
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.UPanelGridZariadenieElektricke
        resources.ApplyResources(Me.LayoutControlItem2, "LayoutControlItem2")
        Me.LayoutControlItem2.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(776, 244)
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem2.TextVisible = False
        '
        'LayoutControlGroup7
        '
        Me.LayoutControlGroup7.CaptionImageOptions.Image = My.Resources.Resources.VTZ_PHP1
        resources.ApplyResources(Me.LayoutControlGroup7, "LayoutControlGroup7")
        Me.LayoutControlGroup7.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem7})
        Me.LayoutControlGroup7.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup7.Name = "LayoutControlGroup7"
        Me.LayoutControlGroup7.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup7.Size = New System.Drawing.Size(776, 244)
        '
        'LayoutControlItem7
        '
        Me.LayoutControlItem7.Control = Me.UPanelGridZariadeniePHP
        resources.ApplyResources(Me.LayoutControlItem7, "LayoutControlItem7")
        Me.LayoutControlItem7.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem7.Name = "LayoutControlItem7"
        Me.LayoutControlItem7.Size = New System.Drawing.Size(776, 244)
        Me.LayoutControlItem7.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem7.TextVisible = False
        '
        'LayoutControlGroup4
        '
        Me.LayoutControlGroup4.CaptionImageOptions.Image = My.Resources.Resources.VTZ_Plynove1
        resources.ApplyResources(Me.LayoutControlGroup4, "LayoutControlGroup4")
        Me.LayoutControlGroup4.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem4})
        Me.LayoutControlGroup4.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup4.Name = "LayoutControlGroup4"
        Me.LayoutControlGroup4.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup4.Size = New System.Drawing.Size(776, 244)
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.UPanelGridZariadeniePlynove
        resources.ApplyResources(Me.LayoutControlItem4, "LayoutControlItem4")
        Me.LayoutControlItem4.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(776, 244)
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem4.TextVisible = False
        '
        'LayoutControlGroup3
        '
        Me.LayoutControlGroup3.CaptionImageOptions.Image = My.Resources.Resources.VTZ_Tlakove1
        resources.ApplyResources(Me.LayoutControlGroup3, "LayoutControlGroup3")
        Me.LayoutControlGroup3.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem3})
        Me.LayoutControlGroup3.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup3.Name = "LayoutControlGroup3"
        Me.LayoutControlGroup3.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup3.Size = New System.Drawing.Size(776, 244)
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.UPanelGridZariadenieTlakove
        resources.ApplyResources(Me.LayoutControlItem3, "LayoutControlItem3")
        Me.LayoutControlItem3.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(776, 244)
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem3.TextVisible = False
        '
        'LayoutControlGroup5
        '
        Me.LayoutControlGroup5.CaptionImageOptions.Image = My.Resources.Resources.VTZ_Zdvihacie1
        resources.ApplyResources(Me.LayoutControlGroup5, "LayoutControlGroup5")
        Me.LayoutControlGroup5.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem5})
        Me.LayoutControlGroup5.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup5.Name = "LayoutControlGroup5"
        Me.LayoutControlGroup5.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup5.Size = New System.Drawing.Size(776, 244)
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.Control = Me.UPanelGridZariadenieZdvihacie
        resources.ApplyResources(Me.LayoutControlItem5, "LayoutControlItem5")
        Me.LayoutControlItem5.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem5.Name = "LayoutControlItem5"
        Me.LayoutControlItem5.Size = New System.Drawing.Size(776, 244)
        Me.LayoutControlItem5.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem5.TextVisible = False
        '
        'LayoutControlGroup8
        '
        Me.LayoutControlGroup8.CaptionImageOptions.Image = My.Resources.Resources.VTZ_Uzavery1
        resources.ApplyResources(Me.LayoutControlGroup8, "LayoutControlGroup8")
        Me.LayoutControlGroup8.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem8})
        Me.LayoutControlGroup8.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup8.Name = "LayoutControlGroup8"
        Me.LayoutControlGroup8.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup8.Size = New System.Drawing.Size(776, 244)
        '
        'LayoutControlItem8
        '
        Me.LayoutControlItem8.Control = Me.UPanelGridPoziarneUzavery
        resources.ApplyResources(Me.LayoutControlItem8, "LayoutControlItem8")
        Me.LayoutControlItem8.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem8.Name = "LayoutControlItem8"
        Me.LayoutControlItem8.Size = New System.Drawing.Size(776, 244)
        Me.LayoutControlItem8.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem8.TextVisible = False
        '
        'LayoutControlGroup9
        '
        Me.LayoutControlGroup9.CaptionImageOptions.Image = My.Resources.Resources.VTZ_Hydranty1
        resources.ApplyResources(Me.LayoutControlGroup9, "LayoutControlGroup9")
        Me.LayoutControlGroup9.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem9})
        Me.LayoutControlGroup9.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup9.Name = "LayoutControlGroup9"
        Me.LayoutControlGroup9.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup9.Size = New System.Drawing.Size(776, 244)
        '
        'LayoutControlItem9
        '
        Me.LayoutControlItem9.Control = Me.UPanelGridZariadenieHydrant
        resources.ApplyResources(Me.LayoutControlItem9, "LayoutControlItem9")
        Me.LayoutControlItem9.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem9.Name = "LayoutControlItem9"
        Me.LayoutControlItem9.Size = New System.Drawing.Size(776, 244)
        Me.LayoutControlItem9.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem9.TextVisible = False
        '
        'LayoutControlGroup10
        '
        Me.LayoutControlGroup10.CaptionImageOptions.Image = My.Resources.Resources.VTZ_Nezaradene1
        resources.ApplyResources(Me.LayoutControlGroup10, "LayoutControlGroup10")
        Me.LayoutControlGroup10.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem10})
        Me.LayoutControlGroup10.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup10.Name = "LayoutControlGroup10"
        Me.LayoutControlGroup10.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup10.Size = New System.Drawing.Size(776, 244)
        '
        'LayoutControlItem10
        '
        Me.LayoutControlItem10.Control = Me.UPanelGridZariadenieNezaradene
        resources.ApplyResources(Me.LayoutControlItem10, "LayoutControlItem10")
        Me.LayoutControlItem10.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem10.Name = "LayoutControlItem10"
        Me.LayoutControlItem10.Size = New System.Drawing.Size(776, 244)
        Me.LayoutControlItem10.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem10.TextVisible = False
        '
        'BLayoutControlGroup1
        '
        Me.BLayoutControlGroup1.CaptionImageOptions.Image = My.Resources.Resources.Meranie
        Me.BLayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.BLayoutControlItem1})
        Me.BLayoutControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlGroup1.Name = "BLayoutControlGroup1"
        Me.BLayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.BLayoutControlGroup1.Size = New System.Drawing.Size(776, 244)
        resources.ApplyResources(Me.BLayoutControlGroup1, "BLayoutControlGroup1")
        '
        'BLayoutControlItem1
        '
        Me.BLayoutControlItem1.Control = Me.UPanelGridZariadenieKalibracia1
        Me.BLayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlItem1.Name = "BLayoutControlItem1"
        Me.BLayoutControlItem1.Size = New System.Drawing.Size(776, 244)
        Me.BLayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem1.TextVisible = False
        '
        'LayoutControlItem11
        '
        Me.LayoutControlItem11.Control = Me.UPanelGridUmiestnenie
        resources.ApplyResources(Me.LayoutControlItem11, "LayoutControlItem11")
        Me.LayoutControlItem11.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem11.Name = "LayoutControlItem11"
        Me.LayoutControlItem11.Size = New System.Drawing.Size(784, 280)
        Me.LayoutControlItem11.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem11.TextVisible = False
        '
        'SplitterItem1
        '
        Me.SplitterItem1.AllowHotTrack = True
        resources.ApplyResources(Me.SplitterItem1, "SplitterItem1")
        Me.SplitterItem1.Location = New System.Drawing.Point(0, 280)
        Me.SplitterItem1.Name = "SplitterItem1"
        Me.SplitterItem1.Size = New System.Drawing.Size(784, 5)
        '
        'GridObjektyVTZ
        '
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.BLayoutControl1)
        Me.IconOptions.Icon = CType(resources.GetObject("GridObjektyVTZ.IconOptions.Icon"), System.Drawing.Icon)
        Me.Name = "GridObjektyVTZ"
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TabbedControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SplitterItem1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents BLayoutControl1 As Fw.Win.bLayoutControl

    Friend WithEvents LayoutControlGroup1 As Fw.Win.bLayoutControlGroup
    Friend WithEvents TabbedControlGroup1 As DevExpress.XtraLayout.TabbedControlGroup
    Friend WithEvents LayoutControlGroup5 As Fw.Win.bLayoutControlGroup
    Friend WithEvents LayoutControlGroup4 As Fw.Win.bLayoutControlGroup
    Friend WithEvents LayoutControlGroup3 As Fw.Win.bLayoutControlGroup

    Friend WithEvents LayoutControlGroup8 As Fw.Win.bLayoutControlGroup

    Friend WithEvents LayoutControlGroup6 As Fw.Win.bLayoutControlGroup
    Friend WithEvents LayoutControlGroup2 As Fw.Win.bLayoutControlGroup

    Friend WithEvents LayoutControlGroup7 As Fw.Win.bLayoutControlGroup
    Friend WithEvents LayoutControlGroup9 As Fw.Win.bLayoutControlGroup

    Friend WithEvents LayoutControlGroup10 As Fw.Win.bLayoutControlGroup
    Friend WithEvents UPanelGridPoziarneUzavery As uPanelGridPoziarneUzavery

    Friend WithEvents UPanelGridZariadenieNezaradene As uPanelGridZariadenieNezaradene

    Friend WithEvents UPanelGridZariadenieHydrant As uPanelGridZariadenieHydrant


    Friend WithEvents UPanelGridZariadenieZdvihacie As uPanelGridZariadenieZdvihacie


    Friend WithEvents UPanelGridZariadenieTlakove As uPanelGridZariadenieTlakove


    Friend WithEvents UPanelGridZariadeniePlynove As uPanelGridZariadeniePlynove


    Friend WithEvents UPanelGridZariadeniePHP As uPanelGridZariadeniePHP


    Friend WithEvents UPanelGridZariadenieElektricke As uPanelGridZariadenieElektricke


    Friend WithEvents UPanelGridZariadenieDraha As uPanelGridZariadenieDraha


    Friend WithEvents LayoutControlItem8 As Fw.Win.bLayoutControlItem

    Friend WithEvents LayoutControlItem6 As Fw.Win.bLayoutControlItem


    Friend WithEvents LayoutControlItem2 As Fw.Win.bLayoutControlItem

    Friend WithEvents LayoutControlItem7 As Fw.Win.bLayoutControlItem

    Friend WithEvents LayoutControlItem4 As Fw.Win.bLayoutControlItem

    Friend WithEvents LayoutControlItem3 As Fw.Win.bLayoutControlItem

    Friend WithEvents LayoutControlItem5 As Fw.Win.bLayoutControlItem

    Friend WithEvents LayoutControlItem9 As Fw.Win.bLayoutControlItem

    Friend WithEvents LayoutControlItem10 As Fw.Win.bLayoutControlItem

    Friend WithEvents UPanelGridUmiestnenie As EcoSun.Win.Vtz.uPanelGridObjekt

    Friend WithEvents LayoutControlItem11 As Fw.Win.bLayoutControlItem

    Friend WithEvents SplitterItem1 As Fw.Win.bSplitterItem

    Friend WithEvents UPanelGridZariadenieKalibracia1 As uPanelGridZariadenieKalibracia

    Friend WithEvents BLayoutControlGroup1 As Fw.Win.bLayoutControlGroup
    Friend WithEvents BLayoutControlItem1 As Fw.Win.bLayoutControlItem
End Class
End Namespace
