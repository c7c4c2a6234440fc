<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class GridUloha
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

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(GridUloha))
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.UPanelGridSpravy = New ObneDor.EcoSun.Win.uPanelGridSprava()
        Me.UPanelGridHistoriaPrilohy = New uPanelGridFileEcoSun()
        Me.RepositoryItemComboBoxVyber = New DevExpress.XtraEditors.Repository.RepositoryItemComboBox()
        Me.UPanelListViewUcastnici1 = New ObneDor.EcoSun.Win.uPanelListViewUcastnici()
        Me.UPanelGridPraca1 = New uPanelGridPraca()
        Me.MemoEdit1 = New DevExpress.XtraEditors.MemoEdit()
        Me.UPanelGridUloha = New ObneDor.EcoSun.Win.uPanelGridUloha()
        Me.UPanelGridHistoria = New ObneDor.EcoSun.Win.uPanelGridUloha()
        Me.PanelGridPrilohy = New uPanelGridFileEcoSun()
        Me.LayoutControlGroup3 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem5 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.TabbedControlGroup1 = New DevExpress.XtraLayout.TabbedControlGroup()
        Me.LayoutControlGroup5 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem6 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlGroup4 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem8 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlGroup7 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem9 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlGroup6 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem10 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.grpSpravy = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.BLayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.SplitterItem1 = New ObneDor.Fw.Win.bSplitterItem()
        Me.LayoutControlItem7 = New ObneDor.Fw.Win.bLayoutControlItem()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.RepositoryItemComboBoxVyber, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MemoEdit1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TabbedControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grpSpravy, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SplitterItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BLayoutControl1
        '
        Me.BLayoutControl1.Controls.Add(Me.UPanelGridHistoriaPrilohy)
        Me.BLayoutControl1.Controls.Add(Me.UPanelListViewUcastnici1)
        Me.BLayoutControl1.Controls.Add(Me.UPanelGridSpravy)
        Me.BLayoutControl1.Controls.Add(Me.UPanelGridPraca1)
        Me.BLayoutControl1.Controls.Add(Me.MemoEdit1)
        Me.BLayoutControl1.Controls.Add(Me.UPanelGridUloha)
        Me.BLayoutControl1.Controls.Add(Me.UPanelGridHistoria)
        Me.BLayoutControl1.Controls.Add(Me.PanelGridPrilohy)
        resources.ApplyResources(Me.BLayoutControl1, "BLayoutControl1")
        Me.BLayoutControl1.HiddenItems.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlGroup3, Me.LayoutControlItem1})
        Me.BLayoutControl1.LayoutVersion = "3"
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(381, 44, 250, 350)
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.OptionsView.UseSkinIndents = False
        Me.BLayoutControl1.Root = Me.LayoutControlGroup1
        Me.BLayoutControl1.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
        '
        'UPanelGridSpravy
        '
        Me.UPanelGridSpravy.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.UPanelGridSpravy.BarBackgroundColor = System.Drawing.Color.Transparent
        Me.UPanelGridSpravy.ChangeColumnsDict = Nothing
        Me.UPanelGridSpravy.DataObjectType = Nothing
        Me.UPanelGridSpravy.DataSource = Nothing
        Me.UPanelGridSpravy.DataTypeCollection = Nothing
        Me.UPanelGridSpravy.DC_Postfix = ""
        Me.UPanelGridSpravy.ExportImport = False
        Me.UPanelGridSpravy.filteringUIContext = Nothing
        Me.UPanelGridSpravy.FormatColumnsDict = Nothing
        Me.UPanelGridSpravy.GridID = Nothing
        Me.UPanelGridSpravy.GridStatusBar = 0
        Me.UPanelGridSpravy.IsLinqDatasource = False
        Me.UPanelGridSpravy.jePrezeraciMod = False
        Me.UPanelGridSpravy.KontrolovatChybneSumare = False
        Me.UPanelGridSpravy.LinqIFSource = Nothing
        resources.ApplyResources(Me.UPanelGridSpravy, "UPanelGridSpravy")
        Me.UPanelGridSpravy.MaSumary = False
        Me.UPanelGridSpravy.NahradnyTypPreTlacak = Nothing
        Me.UPanelGridSpravy.Name = "UPanelGridSpravy"
        Me.UPanelGridSpravy.NazovPracovnehoPrvku = Nothing
        Me.UPanelGridSpravy.NechcemNacitavatPohlady = False
        Me.UPanelGridSpravy.NechcemSpravuFiltrov = False
        Me.UPanelGridSpravy.NedavatMesiacDoTextu = False
        Me.UPanelGridSpravy.NotSaveRestore = False
        Me.UPanelGridSpravy.oAplikaciaData = Nothing
        Me.UPanelGridSpravy.oAplikaciaWin = Nothing
        Me.UPanelGridSpravy.ObdobiePanelu = Nothing
        Me.UPanelGridSpravy.Oid = ""
        Me.UPanelGridSpravy.oStlpceHelper = Nothing
        Me.UPanelGridSpravy.ParentPanel = Nothing
        Me.UPanelGridSpravy.PivotForm = Nothing
        Me.UPanelGridSpravy.PomObjectType = Nothing
        Me.UPanelGridSpravy.PovolDragDropNaPaneli = False
        Me.UPanelGridSpravy.PriamaTlac = False
        Me.UPanelGridSpravy.QuickSearchEnabled = False
        Me.UPanelGridSpravy.RiadkovaEditacia = False
        Me.UPanelGridSpravy.RokVisible = False
        Me.UPanelGridSpravy.SchovavatTooBar = False
        Me.UPanelGridSpravy.SchovavatZalozku = True
        Me.UPanelGridSpravy.SpravcaRozlozeni = Nothing
        Me.UPanelGridSpravy.StlpcePostFix = Nothing
        Me.UPanelGridSpravy.StlpcePostFixPivot = Nothing
        Me.UPanelGridSpravy.Uow = Nothing
        Me.UPanelGridSpravy.UseQuickSearch = True
        Me.UPanelGridSpravy.ZakazKopia = False
        Me.UPanelGridSpravy.ZobrazitBarNadpis = True
        '
        'UPanelGridHistoriaPrilohy
        '
        Me.UPanelGridHistoriaPrilohy.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.UPanelGridHistoriaPrilohy.BarBackgroundColor = System.Drawing.Color.Transparent
        Me.UPanelGridHistoriaPrilohy.ChangeColumnsDict = Nothing
        Me.UPanelGridHistoriaPrilohy.DataObjectType = Nothing
        Me.UPanelGridHistoriaPrilohy.DataSource = Nothing
        Me.UPanelGridHistoriaPrilohy.DataTypeCollection = Nothing
        Me.UPanelGridHistoriaPrilohy.DC_Postfix = ""
        Me.UPanelGridHistoriaPrilohy.ExportImport = False
        Me.UPanelGridHistoriaPrilohy.filteringUIContext = Nothing
        Me.UPanelGridHistoriaPrilohy.FormatColumnsDict = Nothing
        Me.UPanelGridHistoriaPrilohy.GridID = Nothing
        Me.UPanelGridHistoriaPrilohy.GridStatusBar = 0
        Me.UPanelGridHistoriaPrilohy.IsLinqDatasource = False
        Me.UPanelGridHistoriaPrilohy.jePrezeraciMod = False
        Me.UPanelGridHistoriaPrilohy.KontrolovatChybneSumare = False
        Me.UPanelGridHistoriaPrilohy.LinqIFSource = Nothing
        resources.ApplyResources(Me.UPanelGridHistoriaPrilohy, "UPanelGridHistoriaPrilohy")
        Me.UPanelGridHistoriaPrilohy.MaSumary = False
        Me.UPanelGridHistoriaPrilohy.NahradnyTypPreTlacak = Nothing
        Me.UPanelGridHistoriaPrilohy.Name = "UPanelGridHistoriaPrilohy"
        Me.UPanelGridHistoriaPrilohy.NazovPracovnehoPrvku = Nothing
        Me.UPanelGridHistoriaPrilohy.NechcemNacitavatPohlady = False
        Me.UPanelGridHistoriaPrilohy.NechcemSpravuFiltrov = False
        Me.UPanelGridHistoriaPrilohy.NedavatMesiacDoTextu = False
        Me.UPanelGridHistoriaPrilohy.NotSaveRestore = False
        Me.UPanelGridHistoriaPrilohy.oAplikaciaData = Nothing
        Me.UPanelGridHistoriaPrilohy.oAplikaciaWin = Nothing
        Me.UPanelGridHistoriaPrilohy.ObdobiePanelu = Nothing
        Me.UPanelGridHistoriaPrilohy.Oid = ""
        Me.UPanelGridHistoriaPrilohy.oStlpceHelper = Nothing
        Me.UPanelGridHistoriaPrilohy.ParentForm1 = Me
        Me.UPanelGridHistoriaPrilohy.ParentPanel = Nothing
        Me.UPanelGridHistoriaPrilohy.PivotForm = Nothing
        Me.UPanelGridHistoriaPrilohy.PomObjectType = Nothing
        Me.UPanelGridHistoriaPrilohy.PovolDragDropNaPaneli = False
        Me.UPanelGridHistoriaPrilohy.PriamaTlac = False
        Me.UPanelGridHistoriaPrilohy.QuickSearchEnabled = False
        Me.UPanelGridHistoriaPrilohy.RepositoryItemComboBoxVyber = Me.RepositoryItemComboBoxVyber
        Me.UPanelGridHistoriaPrilohy.RiadkovaEditacia = False
        Me.UPanelGridHistoriaPrilohy.RokVisible = False
        Me.UPanelGridHistoriaPrilohy.SchovavatTooBar = False
        Me.UPanelGridHistoriaPrilohy.SchovavatZalozku = False
        Me.UPanelGridHistoriaPrilohy.SpravcaRozlozeni = Nothing
        Me.UPanelGridHistoriaPrilohy.StlpcePostFix = Nothing
        Me.UPanelGridHistoriaPrilohy.StlpcePostFixPivot = Nothing
        Me.UPanelGridHistoriaPrilohy.Uow = Nothing
        Me.UPanelGridHistoriaPrilohy.UseQuickSearch = True
        Me.UPanelGridHistoriaPrilohy.ZakazKopia = False
        Me.UPanelGridHistoriaPrilohy.ZobrazitBarNadpis = True
        '
        'RepositoryItemComboBoxVyber
        '
        resources.ApplyResources(Me.RepositoryItemComboBoxVyber, "RepositoryItemComboBoxVyber")
        Me.RepositoryItemComboBoxVyber.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("RepositoryItemComboBoxVyber.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.RepositoryItemComboBoxVyber.Items.AddRange(New Object() {resources.GetString("RepositoryItemComboBoxVyber.Items"), resources.GetString("RepositoryItemComboBoxVyber.Items1")})
        Me.RepositoryItemComboBoxVyber.Name = "RepositoryItemComboBoxVyber"
        '
        'UPanelListViewUcastnici1
        '
        Me.UPanelListViewUcastnici1.DetailMember = Nothing
        resources.ApplyResources(Me.UPanelListViewUcastnici1, "UPanelListViewUcastnici1")
        Me.UPanelListViewUcastnici1.MozemCommit = True
        Me.UPanelListViewUcastnici1.Name = "UPanelListViewUcastnici1"
        Me.UPanelListViewUcastnici1.NechcemAddbutton = False
        Me.UPanelListViewUcastnici1.NoPlusMinusButton = True
        Me.UPanelListViewUcastnici1.ParentObject = Nothing
        '
        'UPanelGridPraca1
        '
        Me.UPanelGridPraca1.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.UPanelGridPraca1.BarBackgroundColor = System.Drawing.Color.Transparent
        Me.UPanelGridPraca1.ChangeColumnsDict = Nothing
        Me.UPanelGridPraca1.DataObjectType = Nothing
        Me.UPanelGridPraca1.DataSource = Nothing
        Me.UPanelGridPraca1.DataTypeCollection = Nothing
        Me.UPanelGridPraca1.DC_Postfix = ""
        Me.UPanelGridPraca1.ExportImport = False
        Me.UPanelGridPraca1.filteringUIContext = Nothing
        Me.UPanelGridPraca1.FormatColumnsDict = Nothing
        Me.UPanelGridPraca1.GridID = Nothing
        Me.UPanelGridPraca1.GridStatusBar = 0
        Me.UPanelGridPraca1.IsLinqDatasource = False
        Me.UPanelGridPraca1.jePrezeraciMod = False
        Me.UPanelGridPraca1.KontrolovatChybneSumare = False
        Me.UPanelGridPraca1.LinqIFSource = Nothing
        resources.ApplyResources(Me.UPanelGridPraca1, "UPanelGridPraca1")
        Me.UPanelGridPraca1.MaSumary = False
        Me.UPanelGridPraca1.NahradnyTypPreTlacak = Nothing
        Me.UPanelGridPraca1.Name = "UPanelGridPraca1"
        Me.UPanelGridPraca1.NazovPracovnehoPrvku = Nothing
        Me.UPanelGridPraca1.NechcemNacitavatPohlady = False
        Me.UPanelGridPraca1.NechcemSpravuFiltrov = False
        Me.UPanelGridPraca1.NedavatMesiacDoTextu = False
        Me.UPanelGridPraca1.NotSaveRestore = False
        Me.UPanelGridPraca1.oAplikaciaData = Nothing
        Me.UPanelGridPraca1.oAplikaciaWin = Nothing
        Me.UPanelGridPraca1.ObdobiePanelu = Nothing
        Me.UPanelGridPraca1.Oid = ""
        Me.UPanelGridPraca1.oStlpceHelper = Nothing
        Me.UPanelGridPraca1.ParentPanel = Nothing
        Me.UPanelGridPraca1.PivotForm = Nothing
        Me.UPanelGridPraca1.PomObjectType = Nothing
        Me.UPanelGridPraca1.PovolDragDropNaPaneli = False
        Me.UPanelGridPraca1.PriamaTlac = False
        Me.UPanelGridPraca1.QuickSearchEnabled = False
        Me.UPanelGridPraca1.RiadkovaEditacia = False
        Me.UPanelGridPraca1.RokVisible = False
        Me.UPanelGridPraca1.SchovavatTooBar = False
        Me.UPanelGridPraca1.SchovavatZalozku = True
        Me.UPanelGridPraca1.SpravcaRozlozeni = Nothing
        Me.UPanelGridPraca1.StlpcePostFix = Nothing
        Me.UPanelGridPraca1.StlpcePostFixPivot = Nothing
        Me.UPanelGridPraca1.Uow = Nothing
        Me.UPanelGridPraca1.UseQuickSearch = True
        Me.UPanelGridPraca1.ZakazKopia = False
        Me.UPanelGridPraca1.ZobrazitBarNadpis = True
        '
        'MemoEdit1
        '
        resources.ApplyResources(Me.MemoEdit1, "MemoEdit1")
        Me.MemoEdit1.Name = "MemoEdit1"
        Me.MemoEdit1.StyleController = Me.BLayoutControl1
        '
        'UPanelGridUloha
        '
        Me.UPanelGridUloha.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.UPanelGridUloha.BarBackgroundColor = System.Drawing.Color.Transparent
        Me.UPanelGridUloha.ChangeColumnsDict = Nothing
        Me.UPanelGridUloha.DataObjectType = Nothing
        Me.UPanelGridUloha.DataSource = Nothing
        Me.UPanelGridUloha.DataTypeCollection = Nothing
        Me.UPanelGridUloha.DC_Postfix = ""
        Me.UPanelGridUloha.ExportImport = False
        Me.UPanelGridUloha.filteringUIContext = Nothing
        Me.UPanelGridUloha.FormatColumnsDict = Nothing
        Me.UPanelGridUloha.GridID = Nothing
        Me.UPanelGridUloha.GridStatusBar = 0
        Me.UPanelGridUloha.IsLinqDatasource = False
        Me.UPanelGridUloha.jePrezeraciMod = False
        Me.UPanelGridUloha.KontrolovatChybneSumare = False
        Me.UPanelGridUloha.LinqIFSource = Nothing
        resources.ApplyResources(Me.UPanelGridUloha, "UPanelGridUloha")
        Me.UPanelGridUloha.MaSumary = False
        Me.UPanelGridUloha.NahradnyTypPreTlacak = Nothing
        Me.UPanelGridUloha.Name = "UPanelGridUloha"
        Me.UPanelGridUloha.NazovPracovnehoPrvku = Nothing
        Me.UPanelGridUloha.NechcemNacitavatPohlady = False
        Me.UPanelGridUloha.NechcemSpravuFiltrov = False
        Me.UPanelGridUloha.NedavatMesiacDoTextu = False
        Me.UPanelGridUloha.NotSaveRestore = False
        Me.UPanelGridUloha.oAplikaciaData = Nothing
        Me.UPanelGridUloha.oAplikaciaWin = Nothing
        Me.UPanelGridUloha.ObdobiePanelu = Nothing
        Me.UPanelGridUloha.Oid = ""
        Me.UPanelGridUloha.oStlpceHelper = Nothing
        Me.UPanelGridUloha.ParentPanel = Nothing
        Me.UPanelGridUloha.PivotForm = Nothing
        Me.UPanelGridUloha.PomObjectType = Nothing
        Me.UPanelGridUloha.PovolDragDropNaPaneli = False
        Me.UPanelGridUloha.PriamaTlac = False
        Me.UPanelGridUloha.QuickSearchEnabled = False
        Me.UPanelGridUloha.RiadkovaEditacia = False
        Me.UPanelGridUloha.RokVisible = False
        Me.UPanelGridUloha.SchovavatTooBar = False
        Me.UPanelGridUloha.SchovavatZalozku = True
        Me.UPanelGridUloha.SpravcaRozlozeni = Nothing
        Me.UPanelGridUloha.StlpcePostFix = Nothing
        Me.UPanelGridUloha.StlpcePostFixPivot = Nothing
        Me.UPanelGridUloha.Typ = CType(0, ObneDor.EcoSun.Data.eTypPripadu)
        Me.UPanelGridUloha.Uow = Nothing
        Me.UPanelGridUloha.UseQuickSearch = True
        Me.UPanelGridUloha.ZakazKopia = False
        Me.UPanelGridUloha.ZobrazitBarNadpis = True
        '
        'UPanelGridHistoria
        '
        Me.UPanelGridHistoria.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.UPanelGridHistoria.BarBackgroundColor = System.Drawing.Color.Transparent
        Me.UPanelGridHistoria.ChangeColumnsDict = Nothing
        Me.UPanelGridHistoria.DataObjectType = Nothing
        Me.UPanelGridHistoria.DataSource = Nothing
        Me.UPanelGridHistoria.DataTypeCollection = Nothing
        Me.UPanelGridHistoria.DC_Postfix = ""
        Me.UPanelGridHistoria.ExportImport = False
        Me.UPanelGridHistoria.filteringUIContext = Nothing
        Me.UPanelGridHistoria.FormatColumnsDict = Nothing
        Me.UPanelGridHistoria.GridID = Nothing
        Me.UPanelGridHistoria.GridStatusBar = 0
        Me.UPanelGridHistoria.IsLinqDatasource = False
        Me.UPanelGridHistoria.jePrezeraciMod = False
        Me.UPanelGridHistoria.KontrolovatChybneSumare = False
        Me.UPanelGridHistoria.LinqIFSource = Nothing
        resources.ApplyResources(Me.UPanelGridHistoria, "UPanelGridHistoria")
        Me.UPanelGridHistoria.MaSumary = False
        Me.UPanelGridHistoria.NahradnyTypPreTlacak = Nothing
        Me.UPanelGridHistoria.Name = "UPanelGridHistoria"
        Me.UPanelGridHistoria.NazovPracovnehoPrvku = Nothing
        Me.UPanelGridHistoria.NechcemNacitavatPohlady = False
        Me.UPanelGridHistoria.NechcemSpravuFiltrov = False
        Me.UPanelGridHistoria.NedavatMesiacDoTextu = False
        Me.UPanelGridHistoria.NotSaveRestore = False
        Me.UPanelGridHistoria.oAplikaciaData = Nothing
        Me.UPanelGridHistoria.oAplikaciaWin = Nothing
        Me.UPanelGridHistoria.ObdobiePanelu = Nothing
        Me.UPanelGridHistoria.Oid = ""
        Me.UPanelGridHistoria.oStlpceHelper = Nothing
        Me.UPanelGridHistoria.ParentPanel = Nothing
        Me.UPanelGridHistoria.PivotForm = Nothing
        Me.UPanelGridHistoria.PomObjectType = Nothing
        Me.UPanelGridHistoria.PovolDragDropNaPaneli = False
        Me.UPanelGridHistoria.PriamaTlac = False
        Me.UPanelGridHistoria.QuickSearchEnabled = False
        Me.UPanelGridHistoria.RiadkovaEditacia = False
        Me.UPanelGridHistoria.RokVisible = False
        Me.UPanelGridHistoria.SchovavatTooBar = False
        Me.UPanelGridHistoria.SchovavatZalozku = True
        Me.UPanelGridHistoria.SpravcaRozlozeni = Nothing
        Me.UPanelGridHistoria.StlpcePostFix = Nothing
        Me.UPanelGridHistoria.StlpcePostFixPivot = Nothing
        Me.UPanelGridHistoria.Typ = CType(0, ObneDor.EcoSun.Data.eTypPripadu)
        Me.UPanelGridHistoria.Uow = Nothing
        Me.UPanelGridHistoria.UseQuickSearch = True
        Me.UPanelGridHistoria.ZakazKopia = False
        Me.UPanelGridHistoria.ZobrazitBarNadpis = True
        '
        'PanelGridPrilohy
        '
        Me.PanelGridPrilohy.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.PanelGridPrilohy.BarBackgroundColor = System.Drawing.Color.Transparent
        Me.PanelGridPrilohy.ChangeColumnsDict = Nothing
        Me.PanelGridPrilohy.DataObjectType = Nothing
        Me.PanelGridPrilohy.DataSource = Nothing
        Me.PanelGridPrilohy.DataTypeCollection = Nothing
        Me.PanelGridPrilohy.DC_Postfix = ""
        Me.PanelGridPrilohy.ExportImport = False
        Me.PanelGridPrilohy.filteringUIContext = Nothing
        Me.PanelGridPrilohy.FormatColumnsDict = Nothing
        Me.PanelGridPrilohy.GridID = Nothing
        Me.PanelGridPrilohy.GridStatusBar = 0
        Me.PanelGridPrilohy.IsLinqDatasource = False
        Me.PanelGridPrilohy.jePrezeraciMod = False
        Me.PanelGridPrilohy.KontrolovatChybneSumare = False
        Me.PanelGridPrilohy.LinqIFSource = Nothing
        resources.ApplyResources(Me.PanelGridPrilohy, "PanelGridPrilohy")
        Me.PanelGridPrilohy.MaSumary = False
        Me.PanelGridPrilohy.NahradnyTypPreTlacak = Nothing
        Me.PanelGridPrilohy.Name = "PanelGridPrilohy"
        Me.PanelGridPrilohy.NazovPracovnehoPrvku = Nothing
        Me.PanelGridPrilohy.NechcemNacitavatPohlady = False
        Me.PanelGridPrilohy.NechcemSpravuFiltrov = False
        Me.PanelGridPrilohy.NedavatMesiacDoTextu = False
        Me.PanelGridPrilohy.NotSaveRestore = False
        Me.PanelGridPrilohy.oAplikaciaData = Nothing
        Me.PanelGridPrilohy.oAplikaciaWin = Nothing
        Me.PanelGridPrilohy.ObdobiePanelu = Nothing
        Me.PanelGridPrilohy.Oid = ""
        Me.PanelGridPrilohy.oStlpceHelper = Nothing
        Me.PanelGridPrilohy.ParentForm1 = Me
        Me.PanelGridPrilohy.ParentPanel = Nothing
        Me.PanelGridPrilohy.PivotForm = Nothing
        Me.PanelGridPrilohy.PomObjectType = Nothing
        Me.PanelGridPrilohy.PovolDragDropNaPaneli = False
        Me.PanelGridPrilohy.PriamaTlac = False
        Me.PanelGridPrilohy.QuickSearchEnabled = False
        Me.PanelGridPrilohy.RepositoryItemComboBoxVyber = Me.RepositoryItemComboBoxVyber
        Me.PanelGridPrilohy.RiadkovaEditacia = False
        Me.PanelGridPrilohy.RokVisible = False
        Me.PanelGridPrilohy.SchovavatTooBar = False
        Me.PanelGridPrilohy.SchovavatZalozku = False
        Me.PanelGridPrilohy.SpravcaRozlozeni = Nothing
        Me.PanelGridPrilohy.StlpcePostFix = Nothing
        Me.PanelGridPrilohy.StlpcePostFixPivot = Nothing
        Me.PanelGridPrilohy.Uow = Nothing
        Me.PanelGridPrilohy.UseQuickSearch = True
        Me.PanelGridPrilohy.ZakazKopia = False
        Me.PanelGridPrilohy.ZobrazitBarNadpis = True
        '
        'LayoutControlGroup3
        '
        resources.ApplyResources(Me.LayoutControlGroup3, "LayoutControlGroup3")
        Me.LayoutControlGroup3.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem5})
        Me.LayoutControlGroup3.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup3.Name = "LayoutControlGroup3"
        Me.LayoutControlGroup3.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup3.Size = New System.Drawing.Size(824, 317)
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.Control = Me.UPanelListViewUcastnici1
        resources.ApplyResources(Me.LayoutControlItem5, "LayoutControlItem5")
        Me.LayoutControlItem5.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem5.Name = "LayoutControlItem5"
        Me.LayoutControlItem5.Size = New System.Drawing.Size(816, 292)
        Me.LayoutControlItem5.TextVisible = False
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.UPanelGridHistoriaPrilohy
        resources.ApplyResources(Me.LayoutControlItem1, "LayoutControlItem1")
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(408, 292)
        Me.LayoutControlItem1.TextVisible = False
        '
        'LayoutControlGroup1
        '
        resources.ApplyResources(Me.LayoutControlGroup1, "LayoutControlGroup1")
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.TabbedControlGroup1, Me.SplitterItem1, Me.LayoutControlItem7})
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(824, 561)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'TabbedControlGroup1
        '
        resources.ApplyResources(Me.TabbedControlGroup1, "TabbedControlGroup1")
        Me.TabbedControlGroup1.Location = New System.Drawing.Point(0, 262)
        Me.TabbedControlGroup1.Name = "TabbedControlGroup1"
        Me.TabbedControlGroup1.SelectedTabPage = Me.LayoutControlGroup5
        Me.TabbedControlGroup1.Size = New System.Drawing.Size(824, 299)
        Me.TabbedControlGroup1.TabPages.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlGroup4, Me.LayoutControlGroup7, Me.LayoutControlGroup5, Me.LayoutControlGroup6, Me.grpSpravy})
        '
        'LayoutControlGroup5
        '
        Me.LayoutControlGroup5.CaptionImageOptions.Image = CType(resources.GetObject("LayoutControlGroup5.CaptionImageOptions.Image"), System.Drawing.Image)
        resources.ApplyResources(Me.LayoutControlGroup5, "LayoutControlGroup5")
        Me.LayoutControlGroup5.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem6})
        Me.LayoutControlGroup5.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup5.Name = "LayoutControlGroup5"
        Me.LayoutControlGroup5.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup5.Size = New System.Drawing.Size(820, 269)
        '
        'LayoutControlItem6
        '
        Me.LayoutControlItem6.Control = Me.PanelGridPrilohy
        resources.ApplyResources(Me.LayoutControlItem6, "LayoutControlItem6")
        Me.LayoutControlItem6.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem6.Name = "LayoutControlItem6"
        Me.LayoutControlItem6.Size = New System.Drawing.Size(820, 269)
        Me.LayoutControlItem6.TextVisible = False
        '
        'LayoutControlGroup4
        '
        Me.LayoutControlGroup4.CaptionImageOptions.Image = CType(resources.GetObject("LayoutControlGroup4.CaptionImageOptions.Image"), System.Drawing.Image)
        resources.ApplyResources(Me.LayoutControlGroup4, "LayoutControlGroup4")
        Me.LayoutControlGroup4.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem8})
        Me.LayoutControlGroup4.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup4.Name = "LayoutControlGroup4"
        Me.LayoutControlGroup4.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup4.Size = New System.Drawing.Size(820, 269)
        Me.LayoutControlGroup4.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        '
        'LayoutControlItem8
        '
        Me.LayoutControlItem8.Control = Me.MemoEdit1
        resources.ApplyResources(Me.LayoutControlItem8, "LayoutControlItem8")
        Me.LayoutControlItem8.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem8.Name = "LayoutControlItem8"
        Me.LayoutControlItem8.Size = New System.Drawing.Size(820, 269)
        Me.LayoutControlItem8.TextVisible = False
        '
        'LayoutControlGroup7
        '
        Me.LayoutControlGroup7.CaptionImageOptions.Image = CType(resources.GetObject("LayoutControlGroup7.CaptionImageOptions.Image"), System.Drawing.Image)
        resources.ApplyResources(Me.LayoutControlGroup7, "LayoutControlGroup7")
        Me.LayoutControlGroup7.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem9})
        Me.LayoutControlGroup7.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup7.Name = "LayoutControlGroup7"
        Me.LayoutControlGroup7.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup7.Size = New System.Drawing.Size(820, 269)
        '
        'LayoutControlItem9
        '
        Me.LayoutControlItem9.Control = Me.UPanelGridHistoria
        resources.ApplyResources(Me.LayoutControlItem9, "LayoutControlItem9")
        Me.LayoutControlItem9.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem9.Name = "LayoutControlItem9"
        Me.LayoutControlItem9.Size = New System.Drawing.Size(820, 269)
        Me.LayoutControlItem9.TextVisible = False
        '
        'LayoutControlGroup6
        '
        Me.LayoutControlGroup6.CaptionImageOptions.Image = My.Resources.Resources.VykazPrace
        resources.ApplyResources(Me.LayoutControlGroup6, "LayoutControlGroup6")
        Me.LayoutControlGroup6.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem10})
        Me.LayoutControlGroup6.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup6.Name = "LayoutControlGroup6"
        Me.LayoutControlGroup6.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup6.Size = New System.Drawing.Size(820, 269)
        '
        'LayoutControlItem10
        '
        Me.LayoutControlItem10.Control = Me.UPanelGridPraca1
        resources.ApplyResources(Me.LayoutControlItem10, "LayoutControlItem10")
        Me.LayoutControlItem10.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem10.Name = "LayoutControlItem10"
        Me.LayoutControlItem10.Size = New System.Drawing.Size(820, 269)
        Me.LayoutControlItem10.TextVisible = False
        '
        'grpSpravy
        '
        Me.grpSpravy.CaptionImageOptions.Image = My.Resources.Resources.Sprava16x16
        Me.grpSpravy.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.BLayoutControlItem1})
        Me.grpSpravy.Location = New System.Drawing.Point(0, 0)
        Me.grpSpravy.Name = "grpSpravy"
        Me.grpSpravy.Size = New System.Drawing.Size(820, 269)
        resources.ApplyResources(Me.grpSpravy, "grpSpravy")
        '
        'BLayoutControlItem1
        '
        Me.BLayoutControlItem1.Control = Me.UPanelGridSpravy
        Me.BLayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlItem1.Name = "BLayoutControlItem1"
        Me.BLayoutControlItem1.Size = New System.Drawing.Size(820, 269)
        Me.BLayoutControlItem1.TextVisible = False
        '
        'SplitterItem1
        '
        resources.ApplyResources(Me.SplitterItem1, "SplitterItem1")
        Me.SplitterItem1.Location = New System.Drawing.Point(0, 252)
        Me.SplitterItem1.Name = "SplitterItem1"
        Me.SplitterItem1.Size = New System.Drawing.Size(824, 10)
        '
        'LayoutControlItem7
        '
        Me.LayoutControlItem7.Control = Me.UPanelGridUloha
        resources.ApplyResources(Me.LayoutControlItem7, "LayoutControlItem7")
        Me.LayoutControlItem7.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem7.Name = "LayoutControlItem7"
        Me.LayoutControlItem7.Size = New System.Drawing.Size(824, 252)
        Me.LayoutControlItem7.TextVisible = False
        '
        'GridUloha
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.BLayoutControl1)
        Me.IconOptions.Icon = CType(resources.GetObject("GridUloha.IconOptions.Icon"), System.Drawing.Icon)
        Me.Name = "GridUloha"
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.RepositoryItemComboBoxVyber, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MemoEdit1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TabbedControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grpSpravy, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SplitterItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents LayoutControlGroup1 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents BLayoutControl1 As ObneDor.Fw.Win.bLayoutControl
    Friend WithEvents TabbedControlGroup1 As DevExpress.XtraLayout.TabbedControlGroup
    Friend WithEvents SplitterItem1 As ObneDor.Fw.Win.bSplitterItem
    Friend WithEvents PanelGridPrilohy As uPanelGridFileEcoSun
    Friend WithEvents UPanelGridHistoria As ObneDor.EcoSun.Win.uPanelGridUloha
    Friend WithEvents UPanelGridUloha As ObneDor.EcoSun.Win.uPanelGridUloha
    Friend WithEvents LayoutControlItem7 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlGroup4 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents LayoutControlGroup5 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents LayoutControlItem6 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlGroup7 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents LayoutControlItem9 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents UPanelGridHistoriaPrilohy As uPanelGridFileEcoSun
    Friend WithEvents LayoutControlItem1 As ObneDor.Fw.Win.bLayoutControlItem
    Private WithEvents RepositoryItemComboBoxVyber As DevExpress.XtraEditors.Repository.RepositoryItemComboBox
    Friend WithEvents LayoutControlGroup3 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents UPanelListViewUcastnici1 As uPanelListViewUcastnici
    Friend WithEvents LayoutControlItem5 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents MemoEdit1 As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents LayoutControlItem8 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents UPanelGridPraca1 As uPanelGridPraca
    Friend WithEvents LayoutControlGroup6 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents LayoutControlItem10 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents UPanelGridSpravy As uPanelGridSprava
    Friend WithEvents grpSpravy As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents BLayoutControlItem1 As ObneDor.Fw.Win.bLayoutControlItem
End Class
