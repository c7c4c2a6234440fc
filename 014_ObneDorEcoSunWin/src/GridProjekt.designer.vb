<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class GridProjekt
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(GridProjekt))
        BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        UPanelControlsVK1 = New ObneDor.EcoSun.Win.uPanelControlsVK()
        UPanelGridZasahy = New ObneDor.Fw.Win.uPanelGrid()
        UPanelGridUcastnici = New ObneDor.Fw.Win.uPanelGrid()
        ContainerSubjektovSpisu1 = New ObneDor.EcoSun.Win.ContainerSubjektovSpisu()
        UPanelGridPosta1 = New ObneDor.EcoSun.Win.uPanelGridPosta()
        RtFpanelPoznamka = New ObneDor.Fw.Win.RTFpanel()
        PanelGridPrilohy = New uPanelGridFileEcoSun()
        RepositoryItemComboBoxVyber = New DevExpress.XtraEditors.Repository.RepositoryItemComboBox()
        UPanelGridPraca1 = New uPanelGridPraca()
        PanelGridUlohy = New ObneDor.EcoSun.Win.uPanelGridUloha()
        PanelGridDennik = New ObneDor.EcoSun.Win.uPanelGridUlohaDennik()
        UPanelGridProjekty = New ObneDor.EcoSun.Win.uPanelGridProjekt()
        UPanelGridProjekt = New ObneDor.EcoSun.Win.uPanelGridProjekt()
        GroupZasahy = New ObneDor.Fw.Win.bLayoutControlGroup()
        LayoutControlItem8 = New ObneDor.Fw.Win.bLayoutControlItem()
        LayoutControlGroupVK = New ObneDor.Fw.Win.bLayoutControlGroup()
        LayoutControlItem21 = New ObneDor.Fw.Win.bLayoutControlItem()
        LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        TabbedControlGroup1 = New DevExpress.XtraLayout.TabbedControlGroup()
        LayoutControlGroupKlienti = New ObneDor.Fw.Win.bLayoutControlGroup()
        LayoutControlItem12 = New ObneDor.Fw.Win.bLayoutControlItem()
        LayoutControlGroup4 = New ObneDor.Fw.Win.bLayoutControlGroup()
        LayoutControlItem4 = New ObneDor.Fw.Win.bLayoutControlItem()
        LayoutControlGroup2 = New ObneDor.Fw.Win.bLayoutControlGroup()
        LayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        LayoutControlGroupDennik = New ObneDor.Fw.Win.bLayoutControlGroup()
        LayoutControlItem15 = New ObneDor.Fw.Win.bLayoutControlItem()
        LayoutControlGroup7 = New ObneDor.Fw.Win.bLayoutControlGroup()
        LayoutControlItem9 = New ObneDor.Fw.Win.bLayoutControlItem()
        LayoutControlGroup5 = New ObneDor.Fw.Win.bLayoutControlGroup()
        LayoutControlItem6 = New ObneDor.Fw.Win.bLayoutControlItem()
        item0 = New ObneDor.Fw.Win.bLayoutControlGroup()
        LayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        LayoutControlGroupSuvisiacaPosta = New ObneDor.Fw.Win.bLayoutControlGroup()
        LayoutControlItem11 = New ObneDor.Fw.Win.bLayoutControlItem()
        LayoutControlGroupUcastnici = New ObneDor.Fw.Win.bLayoutControlGroup()
        LayoutControlItem10 = New ObneDor.Fw.Win.bLayoutControlItem()
        SplitterItem1 = New ObneDor.Fw.Win.bSplitterItem()
        LayoutControlItem7 = New ObneDor.Fw.Win.bLayoutControlItem()
        CType(BLayoutControl1, ComponentModel.ISupportInitialize).BeginInit()
        BLayoutControl1.SuspendLayout()
        CType(RepositoryItemComboBoxVyber, ComponentModel.ISupportInitialize).BeginInit()
        CType(GroupZasahy, ComponentModel.ISupportInitialize).BeginInit()
        CType(LayoutControlItem8, ComponentModel.ISupportInitialize).BeginInit()
        CType(LayoutControlGroupVK, ComponentModel.ISupportInitialize).BeginInit()
        CType(LayoutControlItem21, ComponentModel.ISupportInitialize).BeginInit()
        CType(LayoutControlGroup1, ComponentModel.ISupportInitialize).BeginInit()
        CType(TabbedControlGroup1, ComponentModel.ISupportInitialize).BeginInit()
        CType(LayoutControlGroupKlienti, ComponentModel.ISupportInitialize).BeginInit()
        CType(LayoutControlItem12, ComponentModel.ISupportInitialize).BeginInit()
        CType(LayoutControlGroup4, ComponentModel.ISupportInitialize).BeginInit()
        CType(LayoutControlItem4, ComponentModel.ISupportInitialize).BeginInit()
        CType(LayoutControlGroup2, ComponentModel.ISupportInitialize).BeginInit()
        CType(LayoutControlItem1, ComponentModel.ISupportInitialize).BeginInit()
        CType(LayoutControlGroupDennik, ComponentModel.ISupportInitialize).BeginInit()
        CType(LayoutControlItem15, ComponentModel.ISupportInitialize).BeginInit()
        CType(LayoutControlGroup7, ComponentModel.ISupportInitialize).BeginInit()
        CType(LayoutControlItem9, ComponentModel.ISupportInitialize).BeginInit()
        CType(LayoutControlGroup5, ComponentModel.ISupportInitialize).BeginInit()
        CType(LayoutControlItem6, ComponentModel.ISupportInitialize).BeginInit()
        CType(item0, ComponentModel.ISupportInitialize).BeginInit()
        CType(LayoutControlItem2, ComponentModel.ISupportInitialize).BeginInit()
        CType(LayoutControlGroupSuvisiacaPosta, ComponentModel.ISupportInitialize).BeginInit()
        CType(LayoutControlItem11, ComponentModel.ISupportInitialize).BeginInit()
        CType(LayoutControlGroupUcastnici, ComponentModel.ISupportInitialize).BeginInit()
        CType(LayoutControlItem10, ComponentModel.ISupportInitialize).BeginInit()
        CType(SplitterItem1, ComponentModel.ISupportInitialize).BeginInit()
        CType(LayoutControlItem7, ComponentModel.ISupportInitialize).BeginInit()
        SuspendLayout()
        ' 
        ' BLayoutControl1
        ' 
        BLayoutControl1.Controls.Add(UPanelControlsVK1)
        BLayoutControl1.Controls.Add(UPanelGridZasahy)
        BLayoutControl1.Controls.Add(UPanelGridUcastnici)
        BLayoutControl1.Controls.Add(ContainerSubjektovSpisu1)
        BLayoutControl1.Controls.Add(UPanelGridPosta1)
        BLayoutControl1.Controls.Add(RtFpanelPoznamka)
        BLayoutControl1.Controls.Add(PanelGridPrilohy)
        BLayoutControl1.Controls.Add(UPanelGridPraca1)
        BLayoutControl1.Controls.Add(PanelGridUlohy)
        BLayoutControl1.Controls.Add(PanelGridDennik)
        BLayoutControl1.Controls.Add(UPanelGridProjekty)
        BLayoutControl1.Controls.Add(UPanelGridProjekt)
        resources.ApplyResources(BLayoutControl1, "BLayoutControl1")
        BLayoutControl1.HiddenItems.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {GroupZasahy, LayoutControlGroupVK})
        BLayoutControl1.LayoutVersion = "4"
        BLayoutControl1.Name = "BLayoutControl1"
        BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New Rectangle(285, 408, 250, 350)
        BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        BLayoutControl1.OptionsView.UseSkinIndents = False
        BLayoutControl1.Root = LayoutControlGroup1
        ' 
        ' UPanelControlsVK1
        ' 
        resources.ApplyResources(UPanelControlsVK1, "UPanelControlsVK1")
        UPanelControlsVK1.Name = "UPanelControlsVK1"
        UPanelControlsVK1.ParentPanel = Nothing
        ' 
        ' UPanelGridZasahy
        ' 
        UPanelGridZasahy.AktivnyRowGriduOID = New Guid("00000000-0000-0000-0000-000000000000")
        UPanelGridZasahy.BarBackgroundColor = Color.Transparent
        UPanelGridZasahy.ChangeColumnsDict = Nothing
        UPanelGridZasahy.DataObjectType = Nothing
        UPanelGridZasahy.DataSource = Nothing
        UPanelGridZasahy.DataTypeCollection = Nothing
        UPanelGridZasahy.DC_Postfix = ""
        UPanelGridZasahy.filteringUIContext = Nothing
        UPanelGridZasahy.FormatColumnsDict = Nothing
        UPanelGridZasahy.GridID = Nothing
        UPanelGridZasahy.GridStatusBar = Fw.Win.Moznosti.Skryt
        UPanelGridZasahy.IsLinqDatasource = False
        UPanelGridZasahy.jePrezeraciMod = False
        UPanelGridZasahy.LinqIFSource = Nothing
        resources.ApplyResources(UPanelGridZasahy, "UPanelGridZasahy")
        UPanelGridZasahy.MaSumary = False
        UPanelGridZasahy.NahradnyTypPreTlacak = Nothing
        UPanelGridZasahy.Name = "UPanelGridZasahy"
        UPanelGridZasahy.NazovPracovnehoPrvku = Nothing
        UPanelGridZasahy.NechcemNacitavatPohlady = False
        UPanelGridZasahy.NechcemSpravuFiltrov = False
        UPanelGridZasahy.NotSaveRestore = False
        UPanelGridZasahy.oAplikaciaData = Nothing
        UPanelGridZasahy.oAplikaciaWin = Nothing
        UPanelGridZasahy.ObdobiePanelu = Nothing
        UPanelGridZasahy.ParentPanel = Nothing
        UPanelGridZasahy.PivotForm = Nothing
        UPanelGridZasahy.PovolDragDropNaPaneli = False
        UPanelGridZasahy.PriamaTlac = False
        UPanelGridZasahy.QuickSearchEnabled = False
        UPanelGridZasahy.RiadkovaEditacia = False
        UPanelGridZasahy.RokVisible = False
        UPanelGridZasahy.SchovavatTooBar = False
        UPanelGridZasahy.SchovavatZalozku = False
        UPanelGridZasahy.SpravcaRozlozeni = Nothing
        UPanelGridZasahy.StlpcePostFix = Nothing
        UPanelGridZasahy.StlpcePostFixPivot = Nothing
        UPanelGridZasahy.Uow = Nothing
        UPanelGridZasahy.UseQuickSearch = True
        UPanelGridZasahy.ZakazKopia = False
        UPanelGridZasahy.ZobrazitBarNadpis = True
        ' 
        ' UPanelGridUcastnici
        ' 
        UPanelGridUcastnici.AktivnyRowGriduOID = New Guid("00000000-0000-0000-0000-000000000000")
        UPanelGridUcastnici.BarBackgroundColor = Color.Transparent
        UPanelGridUcastnici.ChangeColumnsDict = Nothing
        UPanelGridUcastnici.DataObjectType = Nothing
        UPanelGridUcastnici.DataSource = Nothing
        UPanelGridUcastnici.DataTypeCollection = Nothing
        UPanelGridUcastnici.DC_Postfix = ""
        UPanelGridUcastnici.filteringUIContext = Nothing
        UPanelGridUcastnici.FormatColumnsDict = Nothing
        UPanelGridUcastnici.GridID = Nothing
        UPanelGridUcastnici.GridStatusBar = Fw.Win.Moznosti.Skryt
        UPanelGridUcastnici.IsLinqDatasource = False
        UPanelGridUcastnici.jePrezeraciMod = False
        UPanelGridUcastnici.LinqIFSource = Nothing
        resources.ApplyResources(UPanelGridUcastnici, "UPanelGridUcastnici")
        UPanelGridUcastnici.MaSumary = False
        UPanelGridUcastnici.NahradnyTypPreTlacak = Nothing
        UPanelGridUcastnici.Name = "UPanelGridUcastnici"
        UPanelGridUcastnici.NazovPracovnehoPrvku = Nothing
        UPanelGridUcastnici.NechcemNacitavatPohlady = False
        UPanelGridUcastnici.NechcemSpravuFiltrov = False
        UPanelGridUcastnici.NotSaveRestore = False
        UPanelGridUcastnici.oAplikaciaData = Nothing
        UPanelGridUcastnici.oAplikaciaWin = Nothing
        UPanelGridUcastnici.ObdobiePanelu = Nothing
        UPanelGridUcastnici.ParentPanel = Nothing
        UPanelGridUcastnici.PivotForm = Nothing
        UPanelGridUcastnici.PovolDragDropNaPaneli = False
        UPanelGridUcastnici.PriamaTlac = False
        UPanelGridUcastnici.QuickSearchEnabled = False
        UPanelGridUcastnici.RiadkovaEditacia = False
        UPanelGridUcastnici.RokVisible = False
        UPanelGridUcastnici.SchovavatTooBar = False
        UPanelGridUcastnici.SchovavatZalozku = False
        UPanelGridUcastnici.SpravcaRozlozeni = Nothing
        UPanelGridUcastnici.StlpcePostFix = Nothing
        UPanelGridUcastnici.StlpcePostFixPivot = Nothing
        UPanelGridUcastnici.Uow = Nothing
        UPanelGridUcastnici.UseQuickSearch = True
        UPanelGridUcastnici.ZakazKopia = False
        UPanelGridUcastnici.ZobrazitBarNadpis = True
        ' 
        ' ContainerSubjektovSpisu1
        ' 
        resources.ApplyResources(ContainerSubjektovSpisu1, "ContainerSubjektovSpisu1")
        ContainerSubjektovSpisu1.Name = "ContainerSubjektovSpisu1"
        ContainerSubjektovSpisu1.ParentPanel = Nothing
        ' 
        ' UPanelGridPosta1
        ' 
        UPanelGridPosta1.AktivnyRowGriduOID = New Guid("00000000-0000-0000-0000-000000000000")
        UPanelGridPosta1.BarBackgroundColor = Color.Transparent
        UPanelGridPosta1.ChangeColumnsDict = Nothing
        UPanelGridPosta1.DataObjectType = Nothing
        UPanelGridPosta1.DataSource = Nothing
        UPanelGridPosta1.DataTypeCollection = Nothing
        UPanelGridPosta1.DC_Postfix = ""
        UPanelGridPosta1.filteringUIContext = Nothing
        UPanelGridPosta1.FormatColumnsDict = Nothing
        UPanelGridPosta1.GridID = Nothing
        UPanelGridPosta1.GridStatusBar = Fw.Win.Moznosti.Skryt
        UPanelGridPosta1.IsLinqDatasource = False
        UPanelGridPosta1.jePrezeraciMod = False
        UPanelGridPosta1.LinqIFSource = Nothing
        resources.ApplyResources(UPanelGridPosta1, "UPanelGridPosta1")
        UPanelGridPosta1.MaSumary = False
        UPanelGridPosta1.NahradnyTypPreTlacak = Nothing
        UPanelGridPosta1.Name = "UPanelGridPosta1"
        UPanelGridPosta1.NazovPracovnehoPrvku = Nothing
        UPanelGridPosta1.NechcemNacitavatPohlady = False
        UPanelGridPosta1.NechcemSpravuFiltrov = False
        UPanelGridPosta1.NotSaveRestore = False
        UPanelGridPosta1.oAplikaciaData = Nothing
        UPanelGridPosta1.oAplikaciaWin = Nothing
        UPanelGridPosta1.ObdobiePanelu = Nothing
        UPanelGridPosta1.ParentPanel = Nothing
        UPanelGridPosta1.PivotForm = Nothing
        UPanelGridPosta1.PovolDragDropNaPaneli = False
        UPanelGridPosta1.PriamaTlac = False
        UPanelGridPosta1.QuickSearchEnabled = False
        UPanelGridPosta1.RiadkovaEditacia = False
        UPanelGridPosta1.RokVisible = False
        UPanelGridPosta1.SchovavatTooBar = False
        UPanelGridPosta1.SchovavatZalozku = True
        UPanelGridPosta1.SpravcaRozlozeni = Nothing
        UPanelGridPosta1.StlpcePostFix = Nothing
        UPanelGridPosta1.StlpcePostFixPivot = Nothing
        UPanelGridPosta1.Uow = Nothing
        UPanelGridPosta1.UseQuickSearch = True
        UPanelGridPosta1.ZakazKopia = False
        UPanelGridPosta1.ZobrazitBarNadpis = True
        ' 
        ' RtFpanelPoznamka
        ' 
        resources.ApplyResources(RtFpanelPoznamka, "RtFpanelPoznamka")
        RtFpanelPoznamka.Name = "RtFpanelPoznamka"
        RtFpanelPoznamka.ParentPanel = Nothing
        RtFpanelPoznamka.SablonaKluc = Nothing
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
        PanelGridPrilohy.GridStatusBar = Fw.Win.Moznosti.Skryt
        PanelGridPrilohy.IsLinqDatasource = False
        PanelGridPrilohy.jePrezeraciMod = False
        PanelGridPrilohy.LinqIFSource = Nothing
        resources.ApplyResources(PanelGridPrilohy, "PanelGridPrilohy")
        PanelGridPrilohy.MaSumary = False
        PanelGridPrilohy.NahradnyTypPreTlacak = Nothing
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
        ' UPanelGridPraca1
        ' 
        UPanelGridPraca1.AktivnyRowGriduOID = New Guid("00000000-0000-0000-0000-000000000000")
        UPanelGridPraca1.BarBackgroundColor = Color.Transparent
        UPanelGridPraca1.ChangeColumnsDict = Nothing
        UPanelGridPraca1.DataObjectType = Nothing
        UPanelGridPraca1.DataSource = Nothing
        UPanelGridPraca1.DataTypeCollection = Nothing
        UPanelGridPraca1.DC_Postfix = ""
        UPanelGridPraca1.filteringUIContext = Nothing
        UPanelGridPraca1.FormatColumnsDict = Nothing
        UPanelGridPraca1.GridID = Nothing
        UPanelGridPraca1.GridStatusBar = Fw.Win.Moznosti.Skryt
        UPanelGridPraca1.IsLinqDatasource = False
        UPanelGridPraca1.jePrezeraciMod = False
        UPanelGridPraca1.LinqIFSource = Nothing
        resources.ApplyResources(UPanelGridPraca1, "UPanelGridPraca1")
        UPanelGridPraca1.MaSumary = False
        UPanelGridPraca1.NahradnyTypPreTlacak = Nothing
        UPanelGridPraca1.Name = "UPanelGridPraca1"
        UPanelGridPraca1.NazovPracovnehoPrvku = Nothing
        UPanelGridPraca1.NechcemNacitavatPohlady = False
        UPanelGridPraca1.NechcemSpravuFiltrov = False
        UPanelGridPraca1.NotSaveRestore = False
        UPanelGridPraca1.oAplikaciaData = Nothing
        UPanelGridPraca1.oAplikaciaWin = Nothing
        UPanelGridPraca1.ObdobiePanelu = Nothing
        UPanelGridPraca1.ParentPanel = Nothing
        UPanelGridPraca1.PivotForm = Nothing
        UPanelGridPraca1.PovolDragDropNaPaneli = False
        UPanelGridPraca1.PriamaTlac = False
        UPanelGridPraca1.QuickSearchEnabled = False
        UPanelGridPraca1.RiadkovaEditacia = False
        UPanelGridPraca1.RokVisible = False
        UPanelGridPraca1.SchovavatTooBar = False
        UPanelGridPraca1.SchovavatZalozku = True
        UPanelGridPraca1.SpravcaRozlozeni = Nothing
        UPanelGridPraca1.StlpcePostFix = Nothing
        UPanelGridPraca1.StlpcePostFixPivot = Nothing
        UPanelGridPraca1.Uow = Nothing
        UPanelGridPraca1.UseQuickSearch = True
        UPanelGridPraca1.ZakazKopia = False
        UPanelGridPraca1.ZobrazitBarNadpis = True
        ' 
        ' PanelGridUlohy
        ' 
        PanelGridUlohy.AktivnyRowGriduOID = New Guid("00000000-0000-0000-0000-000000000000")
        PanelGridUlohy.BarBackgroundColor = Color.Transparent
        PanelGridUlohy.ChangeColumnsDict = Nothing
        PanelGridUlohy.DataObjectType = Nothing
        PanelGridUlohy.DataSource = Nothing
        PanelGridUlohy.DataTypeCollection = Nothing
        PanelGridUlohy.DC_Postfix = ""
        PanelGridUlohy.filteringUIContext = Nothing
        PanelGridUlohy.FormatColumnsDict = Nothing
        PanelGridUlohy.GridID = Nothing
        PanelGridUlohy.GridStatusBar = Fw.Win.Moznosti.Skryt
        PanelGridUlohy.IsLinqDatasource = False
        PanelGridUlohy.jePrezeraciMod = False
        PanelGridUlohy.LinqIFSource = Nothing
        resources.ApplyResources(PanelGridUlohy, "PanelGridUlohy")
        PanelGridUlohy.MaSumary = False
        PanelGridUlohy.NahradnyTypPreTlacak = Nothing
        PanelGridUlohy.Name = "PanelGridUlohy"
        PanelGridUlohy.NazovPracovnehoPrvku = Nothing
        PanelGridUlohy.NechcemNacitavatPohlady = False
        PanelGridUlohy.NechcemSpravuFiltrov = False
        PanelGridUlohy.NotSaveRestore = False
        PanelGridUlohy.oAplikaciaData = Nothing
        PanelGridUlohy.oAplikaciaWin = Nothing
        PanelGridUlohy.ObdobiePanelu = Nothing
        PanelGridUlohy.ParentPanel = Nothing
        PanelGridUlohy.PivotForm = Nothing
        PanelGridUlohy.PovolDragDropNaPaneli = False
        PanelGridUlohy.PriamaTlac = False
        PanelGridUlohy.QuickSearchEnabled = False
        PanelGridUlohy.RiadkovaEditacia = False
        PanelGridUlohy.RokVisible = False
        PanelGridUlohy.SchovavatTooBar = False
        PanelGridUlohy.SchovavatZalozku = True
        PanelGridUlohy.SpravcaRozlozeni = Nothing
        PanelGridUlohy.StlpcePostFix = Nothing
        PanelGridUlohy.StlpcePostFixPivot = Nothing
        PanelGridUlohy.Typ = ObneDor.EcoSun.Data.eTypPripadu.Projekt
        PanelGridUlohy.Uow = Nothing
        PanelGridUlohy.UseQuickSearch = True
        PanelGridUlohy.ZakazKopia = False
        PanelGridUlohy.ZobrazitBarNadpis = True
        ' 
        ' PanelGridDennik
        ' 
        PanelGridDennik.AktivnyRowGriduOID = New Guid("00000000-0000-0000-0000-000000000000")
        PanelGridDennik.BarBackgroundColor = Color.Transparent
        PanelGridDennik.ChangeColumnsDict = Nothing
        PanelGridDennik.DataObjectType = Nothing
        PanelGridDennik.DataSource = Nothing
        PanelGridDennik.DataTypeCollection = Nothing
        PanelGridDennik.DC_Postfix = ""
        PanelGridDennik.filteringUIContext = Nothing
        PanelGridDennik.FormatColumnsDict = Nothing
        PanelGridDennik.GridID = Nothing
        PanelGridDennik.GridStatusBar = Fw.Win.Moznosti.Skryt
        PanelGridDennik.IsLinqDatasource = False
        PanelGridDennik.jePrezeraciMod = False
        PanelGridDennik.LinqIFSource = Nothing
        resources.ApplyResources(PanelGridDennik, "PanelGridDennik")
        PanelGridDennik.MaSumary = False
        PanelGridDennik.NahradnyTypPreTlacak = Nothing
        PanelGridDennik.Name = "PanelGridDennik"
        PanelGridDennik.NazovPracovnehoPrvku = Nothing
        PanelGridDennik.NechcemNacitavatPohlady = False
        PanelGridDennik.NechcemSpravuFiltrov = False
        PanelGridDennik.NotSaveRestore = False
        PanelGridDennik.oAplikaciaData = Nothing
        PanelGridDennik.oAplikaciaWin = Nothing
        PanelGridDennik.ObdobiePanelu = Nothing
        PanelGridDennik.ParentPanel = Nothing
        PanelGridDennik.PivotForm = Nothing
        PanelGridDennik.PovolDragDropNaPaneli = False
        PanelGridDennik.PriamaTlac = False
        PanelGridDennik.QuickSearchEnabled = False
        PanelGridDennik.RiadkovaEditacia = False
        PanelGridDennik.RokVisible = False
        PanelGridDennik.SchovavatTooBar = False
        PanelGridDennik.SchovavatZalozku = True
        PanelGridDennik.SpravcaRozlozeni = Nothing
        PanelGridDennik.StlpcePostFix = Nothing
        PanelGridDennik.StlpcePostFixPivot = Nothing
        PanelGridDennik.Typ = ObneDor.EcoSun.Data.eTypPripadu.Projekt
        PanelGridDennik.Uow = Nothing
        PanelGridDennik.UseQuickSearch = True
        PanelGridDennik.ZakazKopia = False
        PanelGridDennik.ZobrazitBarNadpis = True
        ' 
        ' UPanelGridProjekty
        ' 
        UPanelGridProjekty.AktivnyRowGriduOID = New Guid("00000000-0000-0000-0000-000000000000")
        UPanelGridProjekty.BarBackgroundColor = Color.Transparent
        UPanelGridProjekty.ChangeColumnsDict = Nothing
        UPanelGridProjekty.DataObjectType = Nothing
        UPanelGridProjekty.DataSource = Nothing
        UPanelGridProjekty.DataTypeCollection = Nothing
        UPanelGridProjekty.DC_Postfix = ""
        UPanelGridProjekty.filteringUIContext = Nothing
        UPanelGridProjekty.FormatColumnsDict = Nothing
        UPanelGridProjekty.GridID = Nothing
        UPanelGridProjekty.GridStatusBar = Fw.Win.Moznosti.Skryt
        UPanelGridProjekty.IsLinqDatasource = False
        UPanelGridProjekty.jePrezeraciMod = False
        UPanelGridProjekty.LinqIFSource = Nothing
        resources.ApplyResources(UPanelGridProjekty, "UPanelGridProjekty")
        UPanelGridProjekty.MaSumary = False
        UPanelGridProjekty.NahradnyTypPreTlacak = Nothing
        UPanelGridProjekty.Name = "UPanelGridProjekty"
        UPanelGridProjekty.NazovPracovnehoPrvku = Nothing
        UPanelGridProjekty.NechcemNacitavatPohlady = False
        UPanelGridProjekty.NechcemSpravuFiltrov = False
        UPanelGridProjekty.NotSaveRestore = False
        UPanelGridProjekty.oAplikaciaData = Nothing
        UPanelGridProjekty.oAplikaciaWin = Nothing
        UPanelGridProjekty.ObdobiePanelu = Nothing
        UPanelGridProjekty.ParentPanel = Nothing
        UPanelGridProjekty.PivotForm = Nothing
        UPanelGridProjekty.PovolDragDropNaPaneli = False
        UPanelGridProjekty.PriamaTlac = False
        UPanelGridProjekty.QuickSearchEnabled = False
        UPanelGridProjekty.RiadkovaEditacia = False
        UPanelGridProjekty.RokVisible = False
        UPanelGridProjekty.SchovavatTooBar = False
        UPanelGridProjekty.SchovavatZalozku = True
        UPanelGridProjekty.SpravcaRozlozeni = Nothing
        UPanelGridProjekty.StlpcePostFix = Nothing
        UPanelGridProjekty.StlpcePostFixPivot = Nothing
        UPanelGridProjekty.Typ = ObneDor.EcoSun.Data.eTypPripadu.Projekt
        UPanelGridProjekty.Uow = Nothing
        UPanelGridProjekty.UseQuickSearch = True
        UPanelGridProjekty.ZakazKopia = False
        UPanelGridProjekty.ZobrazitBarNadpis = True
        ' 
        ' UPanelGridProjekt
        ' 
        UPanelGridProjekt.AktivnyRowGriduOID = New Guid("00000000-0000-0000-0000-000000000000")
        UPanelGridProjekt.BarBackgroundColor = Color.Transparent
        UPanelGridProjekt.ChangeColumnsDict = Nothing
        UPanelGridProjekt.DataObjectType = Nothing
        UPanelGridProjekt.DataSource = Nothing
        UPanelGridProjekt.DataTypeCollection = Nothing
        UPanelGridProjekt.DC_Postfix = ""
        UPanelGridProjekt.filteringUIContext = Nothing
        UPanelGridProjekt.FormatColumnsDict = Nothing
        UPanelGridProjekt.GridID = Nothing
        UPanelGridProjekt.GridStatusBar = Fw.Win.Moznosti.Skryt
        UPanelGridProjekt.IsLinqDatasource = False
        UPanelGridProjekt.jePrezeraciMod = False
        UPanelGridProjekt.LinqIFSource = Nothing
        resources.ApplyResources(UPanelGridProjekt, "UPanelGridProjekt")
        UPanelGridProjekt.MaSumary = False
        UPanelGridProjekt.NahradnyTypPreTlacak = Nothing
        UPanelGridProjekt.Name = "UPanelGridProjekt"
        UPanelGridProjekt.NazovPracovnehoPrvku = Nothing
        UPanelGridProjekt.NechcemNacitavatPohlady = False
        UPanelGridProjekt.NechcemSpravuFiltrov = False
        UPanelGridProjekt.NotSaveRestore = False
        UPanelGridProjekt.oAplikaciaData = Nothing
        UPanelGridProjekt.oAplikaciaWin = Nothing
        UPanelGridProjekt.ObdobiePanelu = Nothing
        UPanelGridProjekt.ParentPanel = Nothing
        UPanelGridProjekt.PivotForm = Nothing
        UPanelGridProjekt.PovolDragDropNaPaneli = False
        UPanelGridProjekt.PriamaTlac = False
        UPanelGridProjekt.QuickSearchEnabled = False
        UPanelGridProjekt.RiadkovaEditacia = False
        UPanelGridProjekt.RokVisible = False
        UPanelGridProjekt.SchovavatTooBar = False
        UPanelGridProjekt.SchovavatZalozku = True
        UPanelGridProjekt.SpravcaRozlozeni = Nothing
        UPanelGridProjekt.StlpcePostFix = Nothing
        UPanelGridProjekt.StlpcePostFixPivot = Nothing
        UPanelGridProjekt.Typ = ObneDor.EcoSun.Data.eTypPripadu.Projekt
        UPanelGridProjekt.Uow = Nothing
        UPanelGridProjekt.UseQuickSearch = True
        UPanelGridProjekt.ZakazKopia = False
        UPanelGridProjekt.ZobrazitBarNadpis = True
        ' 
        ' GroupZasahy
        ' 
        resources.ApplyResources(GroupZasahy, "GroupZasahy")
        GroupZasahy.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {LayoutControlItem8})
        GroupZasahy.Location = New Point(0, 0)
        GroupZasahy.Name = "GroupZasahy"
        GroupZasahy.OptionsItemText.TextToControlDistance = 5
        GroupZasahy.Size = New Size(824, 368)
        ' 
        ' LayoutControlItem8
        ' 
        LayoutControlItem8.Control = UPanelGridZasahy
        resources.ApplyResources(LayoutControlItem8, "LayoutControlItem8")
        LayoutControlItem8.Location = New Point(0, 0)
        LayoutControlItem8.Name = "LayoutControlItem8"
        LayoutControlItem8.Size = New Size(816, 343)
        LayoutControlItem8.TextSize = New Size(0, 0)
        LayoutControlItem8.TextVisible = False
        ' 
        ' LayoutControlGroupVK
        ' 
        LayoutControlGroupVK.CaptionImage = My.Resources.Resources.list
        resources.ApplyResources(LayoutControlGroupVK, "LayoutControlGroupVK")
        LayoutControlGroupVK.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {LayoutControlItem21})
        LayoutControlGroupVK.Location = New Point(0, 0)
        LayoutControlGroupVK.Name = "LayoutControlGroupVK"
        LayoutControlGroupVK.OptionsItemText.TextToControlDistance = 5
        LayoutControlGroupVK.Size = New Size(824, 398)
        ' 
        ' LayoutControlItem21
        ' 
        LayoutControlItem21.Control = UPanelControlsVK1
        resources.ApplyResources(LayoutControlItem21, "LayoutControlItem21")
        LayoutControlItem21.Location = New Point(0, 0)
        LayoutControlItem21.Name = "LayoutControlItem21"
        LayoutControlItem21.Size = New Size(816, 373)
        LayoutControlItem21.TextSize = New Size(0, 0)
        LayoutControlItem21.TextVisible = False
        ' 
        ' LayoutControlGroup1
        ' 
        resources.ApplyResources(LayoutControlGroup1, "LayoutControlGroup1")
        LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        LayoutControlGroup1.GroupBordersVisible = False
        LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {TabbedControlGroup1, SplitterItem1, LayoutControlItem7})
        LayoutControlGroup1.Location = New Point(0, 0)
        LayoutControlGroup1.Name = "Root"
        LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        LayoutControlGroup1.Size = New Size(919, 611)
        LayoutControlGroup1.TextVisible = False
        ' 
        ' TabbedControlGroup1
        ' 
        resources.ApplyResources(TabbedControlGroup1, "TabbedControlGroup1")
        TabbedControlGroup1.Location = New Point(0, 262)
        TabbedControlGroup1.Name = "TabbedControlGroup1"
        TabbedControlGroup1.SelectedTabPage = LayoutControlGroupKlienti
        TabbedControlGroup1.SelectedTabPageIndex = 7
        TabbedControlGroup1.Size = New Size(919, 349)
        TabbedControlGroup1.TabPages.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {LayoutControlGroup4, LayoutControlGroup2, LayoutControlGroupDennik, LayoutControlGroup7, LayoutControlGroup5, item0, LayoutControlGroupSuvisiacaPosta, LayoutControlGroupKlienti, LayoutControlGroupUcastnici})
        ' 
        ' LayoutControlGroupKlienti
        ' 
        LayoutControlGroupKlienti.CaptionImage = CType(resources.GetObject("LayoutControlGroupKlienti.CaptionImage"), Image)
        resources.ApplyResources(LayoutControlGroupKlienti, "LayoutControlGroupKlienti")
        LayoutControlGroupKlienti.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {LayoutControlItem12})
        LayoutControlGroupKlienti.Location = New Point(0, 0)
        LayoutControlGroupKlienti.Name = "LayoutControlGroupKlienti"
        LayoutControlGroupKlienti.OptionsItemText.TextToControlDistance = 5
        LayoutControlGroupKlienti.Size = New Size(911, 316)
        ' 
        ' LayoutControlItem12
        ' 
        LayoutControlItem12.Control = ContainerSubjektovSpisu1
        resources.ApplyResources(LayoutControlItem12, "LayoutControlItem12")
        LayoutControlItem12.Location = New Point(0, 0)
        LayoutControlItem12.Name = "LayoutControlItem12"
        LayoutControlItem12.Size = New Size(911, 316)
        LayoutControlItem12.TextSize = New Size(0, 0)
        LayoutControlItem12.TextVisible = False
        ' 
        ' LayoutControlGroup4
        ' 
        LayoutControlGroup4.CaptionImage = CType(resources.GetObject("LayoutControlGroup4.CaptionImage"), Image)
        resources.ApplyResources(LayoutControlGroup4, "LayoutControlGroup4")
        LayoutControlGroup4.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {LayoutControlItem4})
        LayoutControlGroup4.Location = New Point(0, 0)
        LayoutControlGroup4.Name = "LayoutControlGroup4"
        LayoutControlGroup4.OptionsItemText.TextToControlDistance = 5
        LayoutControlGroup4.Size = New Size(911, 316)
        ' 
        ' LayoutControlItem4
        ' 
        LayoutControlItem4.Control = RtFpanelPoznamka
        resources.ApplyResources(LayoutControlItem4, "LayoutControlItem4")
        LayoutControlItem4.Location = New Point(0, 0)
        LayoutControlItem4.Name = "LayoutControlItem4"
        LayoutControlItem4.Size = New Size(911, 316)
        LayoutControlItem4.TextSize = New Size(0, 0)
        LayoutControlItem4.TextVisible = False
        ' 
        ' LayoutControlGroup2
        ' 
        LayoutControlGroup2.CaptionImage = CType(resources.GetObject("LayoutControlGroup2.CaptionImage"), Image)
        resources.ApplyResources(LayoutControlGroup2, "LayoutControlGroup2")
        LayoutControlGroup2.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {LayoutControlItem1})
        LayoutControlGroup2.Location = New Point(0, 0)
        LayoutControlGroup2.Name = "LayoutControlGroup2"
        LayoutControlGroup2.OptionsItemText.TextToControlDistance = 5
        LayoutControlGroup2.Size = New Size(911, 316)
        ' 
        ' LayoutControlItem1
        ' 
        LayoutControlItem1.Control = PanelGridUlohy
        resources.ApplyResources(LayoutControlItem1, "LayoutControlItem1")
        LayoutControlItem1.Location = New Point(0, 0)
        LayoutControlItem1.Name = "LayoutControlItem1"
        LayoutControlItem1.Size = New Size(911, 316)
        LayoutControlItem1.TextSize = New Size(0, 0)
        LayoutControlItem1.TextVisible = False
        ' 
        ' LayoutControlGroupDennik
        ' 
        LayoutControlGroupDennik.CaptionImage = CType(resources.GetObject("LayoutControlGroupDennik.CaptionImage"), Image)
        resources.ApplyResources(LayoutControlGroupDennik, "LayoutControlGroupDennik")
        LayoutControlGroupDennik.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {LayoutControlItem15})
        LayoutControlGroupDennik.Location = New Point(0, 0)
        LayoutControlGroupDennik.Name = "LayoutControlGroupDennik"
        LayoutControlGroupDennik.OptionsItemText.TextToControlDistance = 5
        LayoutControlGroupDennik.Size = New Size(911, 316)
        ' 
        ' LayoutControlItem15
        ' 
        LayoutControlItem15.Control = PanelGridDennik
        resources.ApplyResources(LayoutControlItem15, "LayoutControlItem15")
        LayoutControlItem15.Location = New Point(0, 0)
        LayoutControlItem15.Name = "LayoutControlItem15"
        LayoutControlItem15.Size = New Size(911, 316)
        LayoutControlItem15.TextSize = New Size(0, 0)
        LayoutControlItem15.TextVisible = False
        ' 
        ' LayoutControlGroup7
        ' 
        LayoutControlGroup7.CaptionImage = CType(resources.GetObject("LayoutControlGroup7.CaptionImage"), Image)
        resources.ApplyResources(LayoutControlGroup7, "LayoutControlGroup7")
        LayoutControlGroup7.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {LayoutControlItem9})
        LayoutControlGroup7.Location = New Point(0, 0)
        LayoutControlGroup7.Name = "LayoutControlGroup7"
        LayoutControlGroup7.OptionsItemText.TextToControlDistance = 5
        LayoutControlGroup7.Size = New Size(911, 316)
        ' 
        ' LayoutControlItem9
        ' 
        LayoutControlItem9.Control = UPanelGridProjekty
        resources.ApplyResources(LayoutControlItem9, "LayoutControlItem9")
        LayoutControlItem9.Location = New Point(0, 0)
        LayoutControlItem9.Name = "LayoutControlItem9"
        LayoutControlItem9.Size = New Size(911, 316)
        LayoutControlItem9.TextSize = New Size(0, 0)
        LayoutControlItem9.TextVisible = False
        ' 
        ' LayoutControlGroup5
        ' 
        LayoutControlGroup5.CaptionImage = CType(resources.GetObject("LayoutControlGroup5.CaptionImage"), Image)
        resources.ApplyResources(LayoutControlGroup5, "LayoutControlGroup5")
        LayoutControlGroup5.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {LayoutControlItem6})
        LayoutControlGroup5.Location = New Point(0, 0)
        LayoutControlGroup5.Name = "LayoutControlGroup5"
        LayoutControlGroup5.OptionsItemText.TextToControlDistance = 5
        LayoutControlGroup5.Size = New Size(911, 316)
        ' 
        ' LayoutControlItem6
        ' 
        LayoutControlItem6.Control = PanelGridPrilohy
        resources.ApplyResources(LayoutControlItem6, "LayoutControlItem6")
        LayoutControlItem6.Location = New Point(0, 0)
        LayoutControlItem6.Name = "LayoutControlItem6"
        LayoutControlItem6.Size = New Size(911, 316)
        LayoutControlItem6.TextSize = New Size(0, 0)
        LayoutControlItem6.TextVisible = False
        ' 
        ' item0
        ' 
        item0.CaptionImage = My.Resources.Resources.VykazPrace
        resources.ApplyResources(item0, "item0")
        item0.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {LayoutControlItem2})
        item0.Location = New Point(0, 0)
        item0.Name = "item0"
        item0.OptionsItemText.TextToControlDistance = 5
        item0.Size = New Size(911, 316)
        ' 
        ' LayoutControlItem2
        ' 
        LayoutControlItem2.Control = UPanelGridPraca1
        resources.ApplyResources(LayoutControlItem2, "LayoutControlItem2")
        LayoutControlItem2.Location = New Point(0, 0)
        LayoutControlItem2.Name = "LayoutControlItem2"
        LayoutControlItem2.Size = New Size(911, 316)
        LayoutControlItem2.TextSize = New Size(0, 0)
        LayoutControlItem2.TextVisible = False
        ' 
        ' LayoutControlGroupSuvisiacaPosta
        ' 
        LayoutControlGroupSuvisiacaPosta.CaptionImage = CType(resources.GetObject("LayoutControlGroupSuvisiacaPosta.CaptionImage"), Image)
        resources.ApplyResources(LayoutControlGroupSuvisiacaPosta, "LayoutControlGroupSuvisiacaPosta")
        LayoutControlGroupSuvisiacaPosta.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {LayoutControlItem11})
        LayoutControlGroupSuvisiacaPosta.Location = New Point(0, 0)
        LayoutControlGroupSuvisiacaPosta.Name = "LayoutControlGroup6"
        LayoutControlGroupSuvisiacaPosta.OptionsItemText.TextToControlDistance = 5
        LayoutControlGroupSuvisiacaPosta.Size = New Size(911, 316)
        ' 
        ' LayoutControlItem11
        ' 
        LayoutControlItem11.Control = UPanelGridPosta1
        resources.ApplyResources(LayoutControlItem11, "LayoutControlItem11")
        LayoutControlItem11.Location = New Point(0, 0)
        LayoutControlItem11.Name = "LayoutControlItem11"
        LayoutControlItem11.Size = New Size(911, 316)
        LayoutControlItem11.TextSize = New Size(0, 0)
        LayoutControlItem11.TextVisible = False
        ' 
        ' LayoutControlGroupUcastnici
        ' 
        LayoutControlGroupUcastnici.CaptionImage = My.Resources.Resources.BO_Organization
        resources.ApplyResources(LayoutControlGroupUcastnici, "LayoutControlGroupUcastnici")
        LayoutControlGroupUcastnici.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {LayoutControlItem10})
        LayoutControlGroupUcastnici.Location = New Point(0, 0)
        LayoutControlGroupUcastnici.Name = "LayoutControlGroupUcastnici"
        LayoutControlGroupUcastnici.OptionsItemText.TextToControlDistance = 5
        LayoutControlGroupUcastnici.Size = New Size(911, 316)
        ' 
        ' LayoutControlItem10
        ' 
        LayoutControlItem10.Control = UPanelGridUcastnici
        resources.ApplyResources(LayoutControlItem10, "LayoutControlItem10")
        LayoutControlItem10.Location = New Point(0, 0)
        LayoutControlItem10.Name = "LayoutControlItem10"
        LayoutControlItem10.Size = New Size(911, 316)
        LayoutControlItem10.TextSize = New Size(0, 0)
        LayoutControlItem10.TextVisible = False
        ' 
        ' SplitterItem1
        ' 
        SplitterItem1.AllowHotTrack = True
        resources.ApplyResources(SplitterItem1, "SplitterItem1")
        SplitterItem1.Location = New Point(0, 257)
        SplitterItem1.Name = "SplitterItem1"
        SplitterItem1.Size = New Size(919, 5)
        ' 
        ' LayoutControlItem7
        ' 
        LayoutControlItem7.Control = UPanelGridProjekt
        resources.ApplyResources(LayoutControlItem7, "LayoutControlItem7")
        LayoutControlItem7.Location = New Point(0, 0)
        LayoutControlItem7.Name = "LayoutControlItem7"
        LayoutControlItem7.Size = New Size(919, 257)
        LayoutControlItem7.TextSize = New Size(0, 0)
        LayoutControlItem7.TextVisible = False
        ' 
        ' GridProjekt
        ' 
        resources.ApplyResources(Me, "$this")
        AutoScaleMode = AutoScaleMode.Font
        Controls.Add(BLayoutControl1)
        Name = "GridProjekt"
        CType(BLayoutControl1, ComponentModel.ISupportInitialize).EndInit()
        BLayoutControl1.ResumeLayout(False)
        CType(RepositoryItemComboBoxVyber, ComponentModel.ISupportInitialize).EndInit()
        CType(GroupZasahy, ComponentModel.ISupportInitialize).EndInit()
        CType(LayoutControlItem8, ComponentModel.ISupportInitialize).EndInit()
        CType(LayoutControlGroupVK, ComponentModel.ISupportInitialize).EndInit()
        CType(LayoutControlItem21, ComponentModel.ISupportInitialize).EndInit()
        CType(LayoutControlGroup1, ComponentModel.ISupportInitialize).EndInit()
        CType(TabbedControlGroup1, ComponentModel.ISupportInitialize).EndInit()
        CType(LayoutControlGroupKlienti, ComponentModel.ISupportInitialize).EndInit()
        CType(LayoutControlItem12, ComponentModel.ISupportInitialize).EndInit()
        CType(LayoutControlGroup4, ComponentModel.ISupportInitialize).EndInit()
        CType(LayoutControlItem4, ComponentModel.ISupportInitialize).EndInit()
        CType(LayoutControlGroup2, ComponentModel.ISupportInitialize).EndInit()
        CType(LayoutControlItem1, ComponentModel.ISupportInitialize).EndInit()
        CType(LayoutControlGroupDennik, ComponentModel.ISupportInitialize).EndInit()
        CType(LayoutControlItem15, ComponentModel.ISupportInitialize).EndInit()
        CType(LayoutControlGroup7, ComponentModel.ISupportInitialize).EndInit()
        CType(LayoutControlItem9, ComponentModel.ISupportInitialize).EndInit()
        CType(LayoutControlGroup5, ComponentModel.ISupportInitialize).EndInit()
        CType(LayoutControlItem6, ComponentModel.ISupportInitialize).EndInit()
        CType(item0, ComponentModel.ISupportInitialize).EndInit()
        CType(LayoutControlItem2, ComponentModel.ISupportInitialize).EndInit()
        CType(LayoutControlGroupSuvisiacaPosta, ComponentModel.ISupportInitialize).EndInit()
        CType(LayoutControlItem11, ComponentModel.ISupportInitialize).EndInit()
        CType(LayoutControlGroupUcastnici, ComponentModel.ISupportInitialize).EndInit()
        CType(LayoutControlItem10, ComponentModel.ISupportInitialize).EndInit()
        CType(SplitterItem1, ComponentModel.ISupportInitialize).EndInit()
        CType(LayoutControlItem7, ComponentModel.ISupportInitialize).EndInit()
        ResumeLayout(False)
    End Sub

    Friend WithEvents LayoutControlGroup1 As Fw.Win.bLayoutControlGroup
    Friend WithEvents BLayoutControl1 As Fw.Win.bLayoutControl
    Friend WithEvents TabbedControlGroup1 As DevExpress.XtraLayout.TabbedControlGroup
    Friend WithEvents SplitterItem1 As Fw.Win.bSplitterItem
    Friend WithEvents PanelGridPrilohy As uPanelGridFileEcoSun
    Friend WithEvents LayoutControlGroup7 As Fw.Win.bLayoutControlGroup
    Friend WithEvents UPanelGridProjekty As uPanelGridProjekt
    Friend WithEvents LayoutControlItem9 As Fw.Win.bLayoutControlItem
    Friend WithEvents UPanelGridProjekt As uPanelGridProjekt
    Friend WithEvents LayoutControlItem7 As Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlGroup4 As Fw.Win.bLayoutControlGroup
    Friend WithEvents PanelGridUlohy As uPanelGridUloha
    Friend WithEvents LayoutControlGroup5 As Fw.Win.bLayoutControlGroup
    Friend WithEvents LayoutControlItem6 As Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlGroup2 As Fw.Win.bLayoutControlGroup
    Friend WithEvents LayoutControlItem1 As Fw.Win.bLayoutControlItem
    Friend WithEvents RtFpanelPoznamka As Fw.Win.RTFpanel
    Friend WithEvents LayoutControlItem4 As Fw.Win.bLayoutControlItem
    Friend WithEvents UPanelGridZasahy As Fw.Win.uPanelGrid
    Friend WithEvents GroupZasahy As Fw.Win.bLayoutControlGroup
    Friend WithEvents LayoutControlItem8 As Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlGroupUcastnici As Fw.Win.bLayoutControlGroup
    Friend WithEvents UPanelGridUcastnici As Fw.Win.uPanelGrid
    Friend WithEvents LayoutControlItem10 As Fw.Win.bLayoutControlItem
    Friend WithEvents UPanelControlsVK1 As uPanelControlsVK
    Friend WithEvents LayoutControlGroupVK As Fw.Win.bLayoutControlGroup
    Friend WithEvents LayoutControlItem21 As Fw.Win.bLayoutControlItem
    Friend WithEvents UPanelGridPosta1 As uPanelGridPosta
    Friend WithEvents LayoutControlGroupSuvisiacaPosta As Fw.Win.bLayoutControlGroup
    Friend WithEvents LayoutControlItem11 As Fw.Win.bLayoutControlItem
    Private WithEvents RepositoryItemComboBoxVyber As DevExpress.XtraEditors.Repository.RepositoryItemComboBox
    Friend WithEvents ContainerSubjektovSpisu1 As ContainerSubjektovSpisu
    Friend WithEvents PanelGridDennik As uPanelGridUlohaDennik
    Friend WithEvents LayoutControlGroupDennik As Fw.Win.bLayoutControlGroup
    Friend WithEvents LayoutControlItem15 As Fw.Win.bLayoutControlItem
    Friend WithEvents UPanelGridPraca1 As uPanelGridPraca
    Friend WithEvents item0 As Fw.Win.bLayoutControlGroup
    Friend WithEvents LayoutControlItem2 As Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem12 As Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlGroupKlienti As Fw.Win.bLayoutControlGroup
End Class
