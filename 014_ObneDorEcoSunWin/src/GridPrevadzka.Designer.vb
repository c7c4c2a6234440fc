<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class GridPrevadzka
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
        components = New ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(GridPrevadzka))
        BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        RtFpanelPoznamka = New ObneDor.Fw.Win.RTFpanel()
        UPanelGridZariadenie = New ObneDor.EcoSun.Win.uPanelGridZariadenie()
        uPanelGridProjekty = New ObneDor.EcoSun.Win.uPanelGridProjekt()
        uPanelGridUlohy = New ObneDor.EcoSun.Win.uPanelGridUloha()
        uPanelGridOsoby = New ObneDor.EcoSun.Win.uPanelGridOsoba()
        uPanelGridPrevadzky = New ObneDor.EcoSun.Win.uPanelGridPrevadzka()
        UPanelGridCisla = New ObneDor.EcoSun.Win.uPanelGridCislo()
        PanelGridPrilohy = New uPanelGridFileEcoSun()
        RepositoryItemComboBoxVyber = New DevExpress.XtraEditors.Repository.RepositoryItemComboBox()
        PanelGridOrganizacia = New ObneDor.EcoSun.Win.uPanelGridOrganizacia()
        uPanelGridAdresy = New ObneDor.EcoSun.Win.uPanelGridAdresa()
        LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        TabbedControlGroup1 = New DevExpress.XtraLayout.TabbedControlGroup()
        LayoutControlGroup4 = New ObneDor.Fw.Win.bLayoutControlGroup()
        LayoutControlItem5 = New ObneDor.Fw.Win.bLayoutControlItem()
        LayoutControlGroup2 = New ObneDor.Fw.Win.bLayoutControlGroup()
        LayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        LayoutControlGroup8 = New ObneDor.Fw.Win.bLayoutControlGroup()
        LayoutControlItem10 = New ObneDor.Fw.Win.bLayoutControlItem()
        LayoutControlGroup6 = New ObneDor.Fw.Win.bLayoutControlGroup()
        LayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        LayoutControlGroup9 = New ObneDor.Fw.Win.bLayoutControlGroup()
        LayoutControlItem8 = New ObneDor.Fw.Win.bLayoutControlItem()
        LayoutControlGroup7 = New ObneDor.Fw.Win.bLayoutControlGroup()
        LayoutControlItem3 = New ObneDor.Fw.Win.bLayoutControlItem()
        LayoutControlGroup11 = New ObneDor.Fw.Win.bLayoutControlGroup()
        LayoutControlItem11 = New ObneDor.Fw.Win.bLayoutControlItem()
        LayoutControlGroup5 = New ObneDor.Fw.Win.bLayoutControlGroup()
        LayoutControlItem6 = New ObneDor.Fw.Win.bLayoutControlItem()
        LayoutControlGroup3 = New ObneDor.Fw.Win.bLayoutControlGroup()
        LayoutControlItem4 = New ObneDor.Fw.Win.bLayoutControlItem()
        SplitterItem1 = New ObneDor.Fw.Win.bSplitterItem()
        LayoutControlItem7 = New ObneDor.Fw.Win.bLayoutControlItem()
        CType(BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        BLayoutControl1.SuspendLayout()
        CType(RepositoryItemComboBoxVyber, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(TabbedControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(LayoutControlGroup4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(LayoutControlGroup2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(LayoutControlGroup8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(LayoutControlItem10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(LayoutControlGroup6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(LayoutControlGroup9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(LayoutControlItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(LayoutControlGroup7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(LayoutControlGroup11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(LayoutControlItem11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(LayoutControlGroup5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(LayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(LayoutControlGroup3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(SplitterItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(LayoutControlItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        SuspendLayout()
        ' 
        ' BLayoutControl1
        ' 
        BLayoutControl1.Controls.Add(RtFpanelPoznamka)
        BLayoutControl1.Controls.Add(UPanelGridZariadenie)
        BLayoutControl1.Controls.Add(uPanelGridProjekty)
        BLayoutControl1.Controls.Add(uPanelGridUlohy)
        BLayoutControl1.Controls.Add(uPanelGridOsoby)
        BLayoutControl1.Controls.Add(uPanelGridPrevadzky)
        BLayoutControl1.Controls.Add(UPanelGridCisla)
        BLayoutControl1.Controls.Add(PanelGridPrilohy)
        BLayoutControl1.Controls.Add(PanelGridOrganizacia)
        BLayoutControl1.Controls.Add(uPanelGridAdresy)
        resources.ApplyResources(BLayoutControl1, "BLayoutControl1")
        BLayoutControl1.Name = "BLayoutControl1"
        BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New Rectangle(379, 324, 250, 350)
        BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        BLayoutControl1.OptionsView.UseSkinIndents = False
        BLayoutControl1.Root = LayoutControlGroup1
        ' 
        ' RtFpanelPoznamka
        ' 
        resources.ApplyResources(RtFpanelPoznamka, "RtFpanelPoznamka")
        RtFpanelPoznamka.Name = "RtFpanelPoznamka"
        RtFpanelPoznamka.ParentPanel = Nothing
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
        UPanelGridZariadenie.filteringUIContext = Nothing
        UPanelGridZariadenie.FormatColumnsDict = Nothing
        UPanelGridZariadenie.GridID = Nothing
        UPanelGridZariadenie.GridStatusBar = Nothing
        UPanelGridZariadenie.IsLinqDatasource = False
        UPanelGridZariadenie.jePrezeraciMod = False
        UPanelGridZariadenie.LinqIFSource = Nothing
        resources.ApplyResources(UPanelGridZariadenie, "UPanelGridZariadenie")
        UPanelGridZariadenie.MaSumary = False
        UPanelGridZariadenie.Name = "UPanelGridZariadenie"
        UPanelGridZariadenie.NazovPracovnehoPrvku = Nothing
        UPanelGridZariadenie.NechcemNacitavatPohlady = False
        UPanelGridZariadenie.NechcemSpravuFiltrov = False
        UPanelGridZariadenie.NotSaveRestore = False
        UPanelGridZariadenie.oAplikaciaData = Nothing
        UPanelGridZariadenie.oAplikaciaWin = Nothing
        UPanelGridZariadenie.ObdobiePanelu = Nothing
        UPanelGridZariadenie.ParentPanel = Nothing
        UPanelGridZariadenie.PivotForm = Nothing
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
        ' uPanelGridProjekty
        ' 
        uPanelGridProjekty.AktivnyRowGriduOID = New Guid("00000000-0000-0000-0000-000000000000")
        uPanelGridProjekty.BarBackgroundColor = Color.Transparent
        uPanelGridProjekty.ChangeColumnsDict = Nothing
        uPanelGridProjekty.DataObjectType = Nothing
        uPanelGridProjekty.DataSource = Nothing
        uPanelGridProjekty.DataTypeCollection = Nothing
        uPanelGridProjekty.DC_Postfix = ""
        uPanelGridProjekty.filteringUIContext = Nothing
        uPanelGridProjekty.FormatColumnsDict = Nothing
        uPanelGridProjekty.GridID = Nothing
        uPanelGridProjekty.GridStatusBar = Nothing
        uPanelGridProjekty.IsLinqDatasource = False
        uPanelGridProjekty.jePrezeraciMod = False
        uPanelGridProjekty.LinqIFSource = Nothing
        resources.ApplyResources(uPanelGridProjekty, "uPanelGridProjekty")
        uPanelGridProjekty.MaSumary = False
        uPanelGridProjekty.Name = "uPanelGridProjekty"
        uPanelGridProjekty.NazovPracovnehoPrvku = Nothing
        uPanelGridProjekty.NechcemNacitavatPohlady = False
        uPanelGridProjekty.NechcemSpravuFiltrov = False
        uPanelGridProjekty.NotSaveRestore = False
        uPanelGridProjekty.oAplikaciaData = Nothing
        uPanelGridProjekty.oAplikaciaWin = Nothing
        uPanelGridProjekty.ObdobiePanelu = Nothing
        uPanelGridProjekty.ParentPanel = Nothing
        uPanelGridProjekty.PivotForm = Nothing
        uPanelGridProjekty.PovolDragDropNaPaneli = False
        uPanelGridProjekty.PriamaTlac = False
        uPanelGridProjekty.QuickSearchEnabled = False
        uPanelGridProjekty.RiadkovaEditacia = False
        uPanelGridProjekty.RokVisible = False
        uPanelGridProjekty.SchovavatTooBar = False
        uPanelGridProjekty.SchovavatZalozku = True
        uPanelGridProjekty.SpravcaRozlozeni = Nothing
        uPanelGridProjekty.StlpcePostFix = Nothing
        uPanelGridProjekty.StlpcePostFixPivot = Nothing
        uPanelGridProjekty.Typ = Data.eTypPripadu.Prevadzka
        uPanelGridProjekty.Uow = Nothing
        uPanelGridProjekty.UseQuickSearch = True
        uPanelGridProjekty.ZakazKopia = False
        uPanelGridProjekty.ZobrazitBarNadpis = True
        ' 
        ' uPanelGridUlohy
        ' 
        uPanelGridUlohy.AktivnyRowGriduOID = New Guid("00000000-0000-0000-0000-000000000000")
        uPanelGridUlohy.BarBackgroundColor = Color.Transparent
        uPanelGridUlohy.ChangeColumnsDict = Nothing
        uPanelGridUlohy.DataObjectType = Nothing
        uPanelGridUlohy.DataSource = Nothing
        uPanelGridUlohy.DataTypeCollection = Nothing
        uPanelGridUlohy.DC_Postfix = ""
        uPanelGridUlohy.filteringUIContext = Nothing
        uPanelGridUlohy.FormatColumnsDict = Nothing
        uPanelGridUlohy.GridID = Nothing
        uPanelGridUlohy.GridStatusBar = Nothing
        uPanelGridUlohy.IsLinqDatasource = False
        uPanelGridUlohy.jePrezeraciMod = False
        uPanelGridUlohy.LinqIFSource = Nothing
        resources.ApplyResources(uPanelGridUlohy, "uPanelGridUlohy")
        uPanelGridUlohy.MaSumary = False
        uPanelGridUlohy.Name = "uPanelGridUlohy"
        uPanelGridUlohy.NazovPracovnehoPrvku = Nothing
        uPanelGridUlohy.NechcemNacitavatPohlady = False
        uPanelGridUlohy.NechcemSpravuFiltrov = False
        uPanelGridUlohy.NotSaveRestore = False
        uPanelGridUlohy.oAplikaciaData = Nothing
        uPanelGridUlohy.oAplikaciaWin = Nothing
        uPanelGridUlohy.ObdobiePanelu = Nothing
        uPanelGridUlohy.ParentPanel = Nothing
        uPanelGridUlohy.PivotForm = Nothing
        uPanelGridUlohy.PovolDragDropNaPaneli = False
        uPanelGridUlohy.PriamaTlac = False
        uPanelGridUlohy.QuickSearchEnabled = False
        uPanelGridUlohy.RiadkovaEditacia = False
        uPanelGridUlohy.RokVisible = False
        uPanelGridUlohy.SchovavatTooBar = False
        uPanelGridUlohy.SchovavatZalozku = True
        uPanelGridUlohy.SpravcaRozlozeni = Nothing
        uPanelGridUlohy.StlpcePostFix = Nothing
        uPanelGridUlohy.StlpcePostFixPivot = Nothing
        uPanelGridUlohy.Typ = Data.eTypPripadu.Prevadzka
        uPanelGridUlohy.Uow = Nothing
        uPanelGridUlohy.UseQuickSearch = True
        uPanelGridUlohy.ZakazKopia = False
        uPanelGridUlohy.ZobrazitBarNadpis = True
        ' 
        ' uPanelGridOsoby
        ' 
        uPanelGridOsoby.AktivnyRowGriduOID = New Guid("00000000-0000-0000-0000-000000000000")
        uPanelGridOsoby.BarBackgroundColor = Color.Transparent
        uPanelGridOsoby.ChangeColumnsDict = Nothing
        uPanelGridOsoby.DataObjectType = Nothing
        uPanelGridOsoby.DataSource = Nothing
        uPanelGridOsoby.DataTypeCollection = Nothing
        uPanelGridOsoby.DC_Postfix = ""
        uPanelGridOsoby.filteringUIContext = Nothing
        uPanelGridOsoby.FormatColumnsDict = Nothing
        uPanelGridOsoby.GridID = Nothing
        uPanelGridOsoby.GridStatusBar = Nothing
        uPanelGridOsoby.IsLinqDatasource = False
        uPanelGridOsoby.jePrezeraciMod = False
        uPanelGridOsoby.LinqIFSource = Nothing
        resources.ApplyResources(uPanelGridOsoby, "uPanelGridOsoby")
        uPanelGridOsoby.MaSumary = False
        uPanelGridOsoby.Name = "uPanelGridOsoby"
        uPanelGridOsoby.NazovPracovnehoPrvku = Nothing
        uPanelGridOsoby.NechcemNacitavatPohlady = False
        uPanelGridOsoby.NechcemSpravuFiltrov = False
        uPanelGridOsoby.NotSaveRestore = False
        uPanelGridOsoby.oAplikaciaData = Nothing
        uPanelGridOsoby.oAplikaciaWin = Nothing
        uPanelGridOsoby.ObdobiePanelu = Nothing
        uPanelGridOsoby.ParentPanel = Nothing
        uPanelGridOsoby.PivotForm = Nothing
        uPanelGridOsoby.PovolDragDropNaPaneli = False
        uPanelGridOsoby.PriamaTlac = False
        uPanelGridOsoby.QuickSearchEnabled = False
        uPanelGridOsoby.RiadkovaEditacia = False
        uPanelGridOsoby.RokVisible = False
        uPanelGridOsoby.SchovavatTooBar = False
        uPanelGridOsoby.SchovavatZalozku = True
        uPanelGridOsoby.SpravcaRozlozeni = Nothing
        uPanelGridOsoby.StlpcePostFix = Nothing
        uPanelGridOsoby.StlpcePostFixPivot = Nothing
        uPanelGridOsoby.Uow = Nothing
        uPanelGridOsoby.UseQuickSearch = True
        uPanelGridOsoby.ZakazKopia = False
        uPanelGridOsoby.ZobrazitBarNadpis = True
        ' 
        ' uPanelGridPrevadzky
        ' 
        uPanelGridPrevadzky.AktivnyRowGriduOID = New Guid("00000000-0000-0000-0000-000000000000")
        uPanelGridPrevadzky.BarBackgroundColor = Color.Transparent
        uPanelGridPrevadzky.ChangeColumnsDict = Nothing
        uPanelGridPrevadzky.DataObjectType = Nothing
        uPanelGridPrevadzky.DataSource = Nothing
        uPanelGridPrevadzky.DataTypeCollection = Nothing
        uPanelGridPrevadzky.DC_Postfix = ""
        uPanelGridPrevadzky.filteringUIContext = Nothing
        uPanelGridPrevadzky.FormatColumnsDict = Nothing
        uPanelGridPrevadzky.GridID = Nothing
        uPanelGridPrevadzky.GridStatusBar = Nothing
        uPanelGridPrevadzky.IsLinqDatasource = False
        uPanelGridPrevadzky.jePrezeraciMod = False
        uPanelGridPrevadzky.LinqIFSource = Nothing
        resources.ApplyResources(uPanelGridPrevadzky, "uPanelGridPrevadzky")
        uPanelGridPrevadzky.MaSumary = False
        uPanelGridPrevadzky.Name = "uPanelGridPrevadzky"
        uPanelGridPrevadzky.NazovPracovnehoPrvku = Nothing
        uPanelGridPrevadzky.NechcemNacitavatPohlady = False
        uPanelGridPrevadzky.NechcemSpravuFiltrov = False
        uPanelGridPrevadzky.NotSaveRestore = False
        uPanelGridPrevadzky.oAplikaciaData = Nothing
        uPanelGridPrevadzky.oAplikaciaWin = Nothing
        uPanelGridPrevadzky.ObdobiePanelu = Nothing
        uPanelGridPrevadzky.ParentPanel = Nothing
        uPanelGridPrevadzky.PivotForm = Nothing
        uPanelGridPrevadzky.PovolDragDropNaPaneli = False
        uPanelGridPrevadzky.PriamaTlac = False
        uPanelGridPrevadzky.QuickSearchEnabled = False
        uPanelGridPrevadzky.RiadkovaEditacia = False
        uPanelGridPrevadzky.RokVisible = False
        uPanelGridPrevadzky.SchovavatTooBar = False
        uPanelGridPrevadzky.SchovavatZalozku = True
        uPanelGridPrevadzky.SpravcaRozlozeni = Nothing
        uPanelGridPrevadzky.StlpcePostFix = Nothing
        uPanelGridPrevadzky.StlpcePostFixPivot = Nothing
        uPanelGridPrevadzky.Uow = Nothing
        uPanelGridPrevadzky.UseQuickSearch = True
        uPanelGridPrevadzky.ZakazKopia = False
        uPanelGridPrevadzky.ZobrazitBarNadpis = True
        ' 
        ' UPanelGridCisla
        ' 
        UPanelGridCisla.AktivnyRowGriduOID = New Guid("00000000-0000-0000-0000-000000000000")
        UPanelGridCisla.BarBackgroundColor = Color.Transparent
        UPanelGridCisla.ChangeColumnsDict = Nothing
        UPanelGridCisla.DataObjectType = Nothing
        UPanelGridCisla.DataSource = Nothing
        UPanelGridCisla.DataTypeCollection = Nothing
        UPanelGridCisla.DC_Postfix = ""
        UPanelGridCisla.filteringUIContext = Nothing
        UPanelGridCisla.FormatColumnsDict = Nothing
        UPanelGridCisla.GridID = Nothing
        UPanelGridCisla.GridStatusBar = Nothing
        UPanelGridCisla.IsLinqDatasource = False
        UPanelGridCisla.jePrezeraciMod = False
        UPanelGridCisla.LinqIFSource = Nothing
        resources.ApplyResources(UPanelGridCisla, "UPanelGridCisla")
        UPanelGridCisla.MaSumary = False
        UPanelGridCisla.Name = "UPanelGridCisla"
        UPanelGridCisla.NazovPracovnehoPrvku = Nothing
        UPanelGridCisla.NechcemNacitavatPohlady = False
        UPanelGridCisla.NechcemSpravuFiltrov = False
        UPanelGridCisla.NotSaveRestore = False
        UPanelGridCisla.oAplikaciaData = Nothing
        UPanelGridCisla.oAplikaciaWin = Nothing
        UPanelGridCisla.ObdobiePanelu = Nothing
        UPanelGridCisla.ParentPanel = Nothing
        UPanelGridCisla.PivotForm = Nothing
        UPanelGridCisla.PovolDragDropNaPaneli = False
        UPanelGridCisla.PriamaTlac = False
        UPanelGridCisla.QuickSearchEnabled = False
        UPanelGridCisla.RiadkovaEditacia = False
        UPanelGridCisla.RokVisible = False
        UPanelGridCisla.SchovavatTooBar = False
        UPanelGridCisla.SchovavatZalozku = True
        UPanelGridCisla.SpravcaRozlozeni = Nothing
        UPanelGridCisla.StlpcePostFix = Nothing
        UPanelGridCisla.StlpcePostFixPivot = Nothing
        UPanelGridCisla.Uow = Nothing
        UPanelGridCisla.UseQuickSearch = True
        UPanelGridCisla.ZakazKopia = False
        UPanelGridCisla.ZobrazitBarNadpis = True
        ' 
        ' PanelGridPrilohy
        ' 
        PanelGridPrilohy.AktivnyRowGriduOID = New Guid("00000000-0000-0000-0000-000000000000")
        PanelGridPrilohy.BarBackgroundColor = Color.Transparent
        PanelGridPrilohy.ChangeColumnsDict = Nothing
        PanelGridPrilohy.DataObjectType = Nothing
        PanelGridPrilohy.DataSource = Nothing
        PanelGridPrilohy.DataTypeCollection = Nothing
        PanelGridPrilohy.DC_Postfix = ""
        PanelGridPrilohy.filteringUIContext = Nothing
        PanelGridPrilohy.FormatColumnsDict = Nothing
        PanelGridPrilohy.GridID = Nothing
        PanelGridPrilohy.GridStatusBar = Nothing
        PanelGridPrilohy.IsLinqDatasource = False
        PanelGridPrilohy.jePrezeraciMod = False
        PanelGridPrilohy.LinqIFSource = Nothing
        resources.ApplyResources(PanelGridPrilohy, "PanelGridPrilohy")
        PanelGridPrilohy.MaSumary = False
        PanelGridPrilohy.Name = "PanelGridPrilohy"
        PanelGridPrilohy.NazovPracovnehoPrvku = Nothing
        PanelGridPrilohy.NechcemNacitavatPohlady = False
        PanelGridPrilohy.NechcemSpravuFiltrov = False
        PanelGridPrilohy.NotSaveRestore = False
        PanelGridPrilohy.oAplikaciaData = Nothing
        PanelGridPrilohy.oAplikaciaWin = Nothing
        PanelGridPrilohy.ObdobiePanelu = Nothing
        PanelGridPrilohy.ParentForm1 = Me
        PanelGridPrilohy.ParentPanel = Nothing
        PanelGridPrilohy.PivotForm = Nothing
        PanelGridPrilohy.PovolDragDropNaPaneli = False
        PanelGridPrilohy.PriamaTlac = False
        PanelGridPrilohy.QuickSearchEnabled = False
        PanelGridPrilohy.RepositoryItemComboBoxVyber = RepositoryItemComboBoxVyber
        PanelGridPrilohy.RiadkovaEditacia = False
        PanelGridPrilohy.RokVisible = False
        PanelGridPrilohy.SchovavatTooBar = False
        PanelGridPrilohy.SchovavatZalozku = False
        PanelGridPrilohy.SpravcaRozlozeni = Nothing
        PanelGridPrilohy.StlpcePostFix = Nothing
        PanelGridPrilohy.StlpcePostFixPivot = Nothing
        PanelGridPrilohy.Uow = Nothing
        PanelGridPrilohy.UseQuickSearch = True
        PanelGridPrilohy.ZakazKopia = False
        PanelGridPrilohy.ZobrazitBarNadpis = True
        ' 
        ' RepositoryItemComboBoxVyber
        ' 
        resources.ApplyResources(RepositoryItemComboBoxVyber, "RepositoryItemComboBoxVyber")
        RepositoryItemComboBoxVyber.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("RepositoryItemComboBoxVyber.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        RepositoryItemComboBoxVyber.Items.AddRange(New Object() {resources.GetString("RepositoryItemComboBoxVyber.Items"), resources.GetString("RepositoryItemComboBoxVyber.Items1")})
        RepositoryItemComboBoxVyber.Name = "RepositoryItemComboBoxVyber"
        ' 
        ' PanelGridOrganizacia
        ' 
        PanelGridOrganizacia.AktivnyRowGriduOID = New Guid("00000000-0000-0000-0000-000000000000")
        PanelGridOrganizacia.BarBackgroundColor = Color.Transparent
        PanelGridOrganizacia.ChangeColumnsDict = Nothing
        PanelGridOrganizacia.DataObjectType = Nothing
        PanelGridOrganizacia.DataSource = Nothing
        PanelGridOrganizacia.DataTypeCollection = Nothing
        PanelGridOrganizacia.DC_Postfix = ""
        PanelGridOrganizacia.filteringUIContext = Nothing
        PanelGridOrganizacia.FormatColumnsDict = Nothing
        PanelGridOrganizacia.GridID = Nothing
        PanelGridOrganizacia.GridStatusBar = Nothing
        PanelGridOrganizacia.IsLinqDatasource = False
        PanelGridOrganizacia.jePrezeraciMod = False
        PanelGridOrganizacia.LinqIFSource = Nothing
        resources.ApplyResources(PanelGridOrganizacia, "PanelGridOrganizacia")
        PanelGridOrganizacia.MaSumary = False
        PanelGridOrganizacia.Name = "PanelGridOrganizacia"
        PanelGridOrganizacia.NazovPracovnehoPrvku = Nothing
        PanelGridOrganizacia.NechcemNacitavatPohlady = False
        PanelGridOrganizacia.NechcemSpravuFiltrov = False
        PanelGridOrganizacia.NotSaveRestore = False
        PanelGridOrganizacia.oAplikaciaData = Nothing
        PanelGridOrganizacia.oAplikaciaWin = Nothing
        PanelGridOrganizacia.ObdobiePanelu = Nothing
        PanelGridOrganizacia.ParentPanel = Nothing
        PanelGridOrganizacia.PivotForm = Nothing
        PanelGridOrganizacia.PovolDragDropNaPaneli = False
        PanelGridOrganizacia.PriamaTlac = False
        PanelGridOrganizacia.QuickSearchEnabled = False
        PanelGridOrganizacia.RiadkovaEditacia = False
        PanelGridOrganizacia.RokVisible = False
        PanelGridOrganizacia.SchovavatTooBar = False
        PanelGridOrganizacia.SchovavatZalozku = False
        PanelGridOrganizacia.SpravcaRozlozeni = Nothing
        PanelGridOrganizacia.StlpcePostFix = Nothing
        PanelGridOrganizacia.StlpcePostFixPivot = Nothing
        PanelGridOrganizacia.Uow = Nothing
        PanelGridOrganizacia.UseQuickSearch = True
        PanelGridOrganizacia.ZakazKopia = False
        PanelGridOrganizacia.ZobrazitBarNadpis = True
        ' 
        ' uPanelGridAdresy
        ' 
        uPanelGridAdresy.AktivnyRowGriduOID = New Guid("00000000-0000-0000-0000-000000000000")
        uPanelGridAdresy.BarBackgroundColor = Color.Transparent
        uPanelGridAdresy.ChangeColumnsDict = Nothing
        uPanelGridAdresy.DataObjectType = Nothing
        uPanelGridAdresy.DataSource = Nothing
        uPanelGridAdresy.DataTypeCollection = Nothing
        uPanelGridAdresy.DC_Postfix = ""
        uPanelGridAdresy.filteringUIContext = Nothing
        uPanelGridAdresy.FormatColumnsDict = Nothing
        uPanelGridAdresy.GridID = Nothing
        uPanelGridAdresy.GridStatusBar = Nothing
        uPanelGridAdresy.IsLinqDatasource = False
        uPanelGridAdresy.jePrezeraciMod = False
        uPanelGridAdresy.LinqIFSource = Nothing
        resources.ApplyResources(uPanelGridAdresy, "uPanelGridAdresy")
        uPanelGridAdresy.MaSumary = False
        uPanelGridAdresy.Name = "uPanelGridAdresy"
        uPanelGridAdresy.NazovPracovnehoPrvku = Nothing
        uPanelGridAdresy.NechcemNacitavatPohlady = False
        uPanelGridAdresy.NechcemSpravuFiltrov = False
        uPanelGridAdresy.NotSaveRestore = False
        uPanelGridAdresy.oAplikaciaData = Nothing
        uPanelGridAdresy.oAplikaciaWin = Nothing
        uPanelGridAdresy.ObdobiePanelu = Nothing
        uPanelGridAdresy.ParentPanel = Nothing
        uPanelGridAdresy.PivotForm = Nothing
        uPanelGridAdresy.PovolDragDropNaPaneli = False
        uPanelGridAdresy.PriamaTlac = False
        uPanelGridAdresy.QuickSearchEnabled = False
        uPanelGridAdresy.RiadkovaEditacia = False
        uPanelGridAdresy.RokVisible = False
        uPanelGridAdresy.SchovavatTooBar = False
        uPanelGridAdresy.SchovavatZalozku = False
        uPanelGridAdresy.SpravcaRozlozeni = Nothing
        uPanelGridAdresy.StlpcePostFix = Nothing
        uPanelGridAdresy.StlpcePostFixPivot = Nothing
        uPanelGridAdresy.Uow = Nothing
        uPanelGridAdresy.UseQuickSearch = True
        uPanelGridAdresy.ZakazKopia = False
        uPanelGridAdresy.ZobrazitBarNadpis = True
        ' 
        ' LayoutControlGroup1
        ' 
        resources.ApplyResources(LayoutControlGroup1, "LayoutControlGroup1")
        LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.True
        LayoutControlGroup1.GroupBordersVisible = False
        LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {TabbedControlGroup1, SplitterItem1, LayoutControlItem7})
        LayoutControlGroup1.Location = New Point(0, 0)
        LayoutControlGroup1.Name = "Root"
        LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        LayoutControlGroup1.Size = New Size(824, 505)
        LayoutControlGroup1.TextVisible = False
        ' 
        ' TabbedControlGroup1
        ' 
        resources.ApplyResources(TabbedControlGroup1, "TabbedControlGroup1")
        TabbedControlGroup1.Location = New Point(0, 257)
        TabbedControlGroup1.Name = "TabbedControlGroup1"
        TabbedControlGroup1.SelectedTabPage = LayoutControlGroup4
        TabbedControlGroup1.SelectedTabPageIndex = 0
        TabbedControlGroup1.Size = New Size(824, 248)
        TabbedControlGroup1.TabPages.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {LayoutControlGroup4, LayoutControlGroup2, LayoutControlGroup8, LayoutControlGroup6, LayoutControlGroup9, LayoutControlGroup7, LayoutControlGroup11, LayoutControlGroup5, LayoutControlGroup3})
        ' 
        ' LayoutControlGroup4
        ' 
        LayoutControlGroup4.CaptionImage = CType(resources.GetObject("LayoutControlGroup4.CaptionImage"), Image)
        resources.ApplyResources(LayoutControlGroup4, "LayoutControlGroup4")
        LayoutControlGroup4.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {LayoutControlItem5})
        LayoutControlGroup4.Location = New Point(0, 0)
        LayoutControlGroup4.Name = "LayoutControlGroup4"
        LayoutControlGroup4.OptionsItemText.TextToControlDistance = 5
        LayoutControlGroup4.Size = New Size(816, 215)
        ' 
        ' LayoutControlItem5
        ' 
        LayoutControlItem5.Control = RtFpanelPoznamka
        resources.ApplyResources(LayoutControlItem5, "LayoutControlItem5")
        LayoutControlItem5.Location = New Point(0, 0)
        LayoutControlItem5.Name = "LayoutControlItem5"
        LayoutControlItem5.Size = New Size(816, 215)
        LayoutControlItem5.TextSize = New Size(0, 0)
        LayoutControlItem5.TextVisible = False
        ' 
        ' LayoutControlGroup2
        ' 
        LayoutControlGroup2.CaptionImage = CType(resources.GetObject("LayoutControlGroup2.CaptionImage"), Image)
        resources.ApplyResources(LayoutControlGroup2, "LayoutControlGroup2")
        LayoutControlGroup2.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {LayoutControlItem2})
        LayoutControlGroup2.Location = New Point(0, 0)
        LayoutControlGroup2.Name = "LayoutControlGroup2"
        LayoutControlGroup2.OptionsItemText.TextToControlDistance = 5
        LayoutControlGroup2.Size = New Size(816, 215)
        ' 
        ' LayoutControlItem2
        ' 
        LayoutControlItem2.Control = uPanelGridAdresy
        resources.ApplyResources(LayoutControlItem2, "LayoutControlItem2")
        LayoutControlItem2.Location = New Point(0, 0)
        LayoutControlItem2.Name = "LayoutControlItem2"
        LayoutControlItem2.Size = New Size(816, 215)
        LayoutControlItem2.TextSize = New Size(0, 0)
        LayoutControlItem2.TextVisible = False
        ' 
        ' LayoutControlGroup8
        ' 
        LayoutControlGroup8.CaptionImage = CType(resources.GetObject("LayoutControlGroup8.CaptionImage"), Image)
        resources.ApplyResources(LayoutControlGroup8, "LayoutControlGroup8")
        LayoutControlGroup8.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {LayoutControlItem10})
        LayoutControlGroup8.Location = New Point(0, 0)
        LayoutControlGroup8.Name = "LayoutControlGroup8"
        LayoutControlGroup8.OptionsItemText.TextToControlDistance = 5
        LayoutControlGroup8.Size = New Size(816, 215)
        ' 
        ' LayoutControlItem10
        ' 
        LayoutControlItem10.Control = UPanelGridCisla
        resources.ApplyResources(LayoutControlItem10, "LayoutControlItem10")
        LayoutControlItem10.Location = New Point(0, 0)
        LayoutControlItem10.Name = "LayoutControlItem10"
        LayoutControlItem10.Size = New Size(816, 215)
        LayoutControlItem10.TextSize = New Size(0, 0)
        LayoutControlItem10.TextVisible = False
        ' 
        ' LayoutControlGroup6
        ' 
        LayoutControlGroup6.CaptionImage = CType(resources.GetObject("LayoutControlGroup6.CaptionImage"), Image)
        resources.ApplyResources(LayoutControlGroup6, "LayoutControlGroup6")
        LayoutControlGroup6.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {LayoutControlItem1})
        LayoutControlGroup6.Location = New Point(0, 0)
        LayoutControlGroup6.Name = "LayoutControlGroup6"
        LayoutControlGroup6.OptionsItemText.TextToControlDistance = 5
        LayoutControlGroup6.Size = New Size(816, 215)
        ' 
        ' LayoutControlItem1
        ' 
        LayoutControlItem1.Control = uPanelGridOsoby
        resources.ApplyResources(LayoutControlItem1, "LayoutControlItem1")
        LayoutControlItem1.Location = New Point(0, 0)
        LayoutControlItem1.Name = "LayoutControlItem1"
        LayoutControlItem1.Size = New Size(816, 215)
        LayoutControlItem1.TextSize = New Size(0, 0)
        LayoutControlItem1.TextVisible = False
        ' 
        ' LayoutControlGroup9
        ' 
        LayoutControlGroup9.CaptionImage = CType(resources.GetObject("LayoutControlGroup9.CaptionImage"), Image)
        resources.ApplyResources(LayoutControlGroup9, "LayoutControlGroup9")
        LayoutControlGroup9.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {LayoutControlItem8})
        LayoutControlGroup9.Location = New Point(0, 0)
        LayoutControlGroup9.Name = "LayoutControlGroup9"
        LayoutControlGroup9.OptionsItemText.TextToControlDistance = 5
        LayoutControlGroup9.Size = New Size(816, 215)
        ' 
        ' LayoutControlItem8
        ' 
        LayoutControlItem8.Control = uPanelGridProjekty
        resources.ApplyResources(LayoutControlItem8, "LayoutControlItem8")
        LayoutControlItem8.Location = New Point(0, 0)
        LayoutControlItem8.Name = "LayoutControlItem8"
        LayoutControlItem8.Size = New Size(816, 215)
        LayoutControlItem8.TextSize = New Size(0, 0)
        LayoutControlItem8.TextVisible = False
        ' 
        ' LayoutControlGroup7
        ' 
        LayoutControlGroup7.CaptionImage = CType(resources.GetObject("LayoutControlGroup7.CaptionImage"), Image)
        resources.ApplyResources(LayoutControlGroup7, "LayoutControlGroup7")
        LayoutControlGroup7.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {LayoutControlItem3})
        LayoutControlGroup7.Location = New Point(0, 0)
        LayoutControlGroup7.Name = "LayoutControlGroup7"
        LayoutControlGroup7.OptionsItemText.TextToControlDistance = 5
        LayoutControlGroup7.Size = New Size(816, 215)
        ' 
        ' LayoutControlItem3
        ' 
        LayoutControlItem3.Control = uPanelGridUlohy
        resources.ApplyResources(LayoutControlItem3, "LayoutControlItem3")
        LayoutControlItem3.Location = New Point(0, 0)
        LayoutControlItem3.Name = "LayoutControlItem3"
        LayoutControlItem3.Size = New Size(816, 215)
        LayoutControlItem3.TextSize = New Size(0, 0)
        LayoutControlItem3.TextVisible = False
        ' 
        ' LayoutControlGroup11
        ' 
        LayoutControlGroup11.CaptionImage = CType(resources.GetObject("LayoutControlGroup11.CaptionImage"), Image)
        resources.ApplyResources(LayoutControlGroup11, "LayoutControlGroup11")
        LayoutControlGroup11.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {LayoutControlItem11})
        LayoutControlGroup11.Location = New Point(0, 0)
        LayoutControlGroup11.Name = "LayoutControlGroup11"
        LayoutControlGroup11.OptionsItemText.TextToControlDistance = 5
        LayoutControlGroup11.Size = New Size(816, 215)
        ' 
        ' LayoutControlItem11
        ' 
        LayoutControlItem11.Control = UPanelGridZariadenie
        resources.ApplyResources(LayoutControlItem11, "LayoutControlItem11")
        LayoutControlItem11.Location = New Point(0, 0)
        LayoutControlItem11.Name = "LayoutControlItem11"
        LayoutControlItem11.Size = New Size(816, 215)
        LayoutControlItem11.TextSize = New Size(0, 0)
        LayoutControlItem11.TextVisible = False
        ' 
        ' LayoutControlGroup5
        ' 
        LayoutControlGroup5.CaptionImage = CType(resources.GetObject("LayoutControlGroup5.CaptionImage"), Image)
        resources.ApplyResources(LayoutControlGroup5, "LayoutControlGroup5")
        LayoutControlGroup5.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {LayoutControlItem6})
        LayoutControlGroup5.Location = New Point(0, 0)
        LayoutControlGroup5.Name = "LayoutControlGroup5"
        LayoutControlGroup5.OptionsItemText.TextToControlDistance = 5
        LayoutControlGroup5.Size = New Size(816, 215)
        ' 
        ' LayoutControlItem6
        ' 
        LayoutControlItem6.Control = PanelGridPrilohy
        resources.ApplyResources(LayoutControlItem6, "LayoutControlItem6")
        LayoutControlItem6.Location = New Point(0, 0)
        LayoutControlItem6.Name = "LayoutControlItem6"
        LayoutControlItem6.Size = New Size(816, 215)
        LayoutControlItem6.TextSize = New Size(0, 0)
        LayoutControlItem6.TextVisible = False
        ' 
        ' LayoutControlGroup3
        ' 
        LayoutControlGroup3.CaptionImage = CType(resources.GetObject("LayoutControlGroup3.CaptionImage"), Image)
        resources.ApplyResources(LayoutControlGroup3, "LayoutControlGroup3")
        LayoutControlGroup3.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {LayoutControlItem4})
        LayoutControlGroup3.Location = New Point(0, 0)
        LayoutControlGroup3.Name = "LayoutControlGroup3"
        LayoutControlGroup3.OptionsItemText.TextToControlDistance = 5
        LayoutControlGroup3.Size = New Size(816, 215)
        LayoutControlGroup3.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        ' 
        ' LayoutControlItem4
        ' 
        LayoutControlItem4.Control = PanelGridOrganizacia
        resources.ApplyResources(LayoutControlItem4, "LayoutControlItem4")
        LayoutControlItem4.Location = New Point(0, 0)
        LayoutControlItem4.Name = "LayoutControlItem4"
        LayoutControlItem4.Size = New Size(816, 215)
        LayoutControlItem4.TextSize = New Size(0, 0)
        LayoutControlItem4.TextVisible = False
        ' 
        ' SplitterItem1
        ' 
        SplitterItem1.AllowHotTrack = True
        resources.ApplyResources(SplitterItem1, "SplitterItem1")
        SplitterItem1.Location = New Point(0, 252)
        SplitterItem1.Name = "SplitterItem1"
        SplitterItem1.Size = New Size(824, 5)
        ' 
        ' LayoutControlItem7
        ' 
        LayoutControlItem7.Control = uPanelGridPrevadzky
        resources.ApplyResources(LayoutControlItem7, "LayoutControlItem7")
        LayoutControlItem7.Location = New Point(0, 0)
        LayoutControlItem7.Name = "LayoutControlItem7"
        LayoutControlItem7.Size = New Size(824, 252)
        LayoutControlItem7.TextSize = New Size(0, 0)
        LayoutControlItem7.TextVisible = False
        ' 
        ' GridPrevadzka
        ' 
        resources.ApplyResources(Me, "$this")
        AutoScaleMode = AutoScaleMode.Font
        Controls.Add(BLayoutControl1)
        Name = "GridPrevadzka"
        CType(BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        BLayoutControl1.ResumeLayout(False)
        CType(RepositoryItemComboBoxVyber, System.ComponentModel.ISupportInitialize).EndInit()
        CType(LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(TabbedControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(LayoutControlGroup4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(LayoutControlGroup2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(LayoutControlGroup8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(LayoutControlItem10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(LayoutControlGroup6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(LayoutControlGroup9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(LayoutControlItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(LayoutControlGroup7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(LayoutControlGroup11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(LayoutControlItem11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(LayoutControlGroup5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(LayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(LayoutControlGroup3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(SplitterItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(LayoutControlItem7, System.ComponentModel.ISupportInitialize).EndInit()
        ResumeLayout(False)
    End Sub

    Friend WithEvents LayoutControlGroup1 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents BLayoutControl1 As ObneDor.Fw.Win.bLayoutControl
    Friend WithEvents uPanelGridAdresy As ObneDor.EcoSun.Win.uPanelGridAdresa
    Friend WithEvents TabbedControlGroup1 As DevExpress.XtraLayout.TabbedControlGroup
    Friend WithEvents LayoutControlGroup2 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents LayoutControlItem2 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlGroup3 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents LayoutControlItem4 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents SplitterItem1 As ObneDor.Fw.Win.bSplitterItem
    Friend WithEvents PanelGridPrilohy As uPanelGridFileEcoSun
    Friend WithEvents UPanelGridCisla As uPanelGridCislo
    Friend WithEvents uPanelGridPrevadzky As uPanelGridPrevadzka
    Friend WithEvents LayoutControlItem7 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents uPanelGridOsoby As uPanelGridOsoba
    Friend WithEvents LayoutControlGroup6 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents LayoutControlItem1 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents uPanelGridUlohy As uPanelGridUloha
    Friend WithEvents uPanelGridProjekty As uPanelGridProjekt
    Friend WithEvents PanelGridOrganizacia As uPanelGridOrganizacia
    Friend WithEvents LayoutControlGroup5 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents LayoutControlItem6 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlGroup8 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents LayoutControlItem10 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlGroup9 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents LayoutControlItem8 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlGroup7 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents LayoutControlItem3 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlGroup4 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents UPanelGridZariadenie As uPanelGridZariadenie
    Friend WithEvents LayoutControlGroup11 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents LayoutControlItem11 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents RtFpanelPoznamka As ObneDor.Fw.Win.RTFpanel
    Friend WithEvents LayoutControlItem5 As ObneDor.Fw.Win.bLayoutControlItem
    Private WithEvents RepositoryItemComboBoxVyber As DevExpress.XtraEditors.Repository.RepositoryItemComboBox
End Class
