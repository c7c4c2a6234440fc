<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class GridServisnyPripad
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(GridServisnyPripad))
        Me.RepositoryItemComboBoxVyber = New DevExpress.XtraEditors.Repository.RepositoryItemComboBox()
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.UPanelOrganizaciaTree1 = New ObneDor.EcoSun.Win.uPanelOrganizaciaTree()
        Me.RtFpanelPoznamka = New ObneDor.Fw.Win.RTFpanel()
        Me.UPanelGridOrganizacia = New ObneDor.EcoSun.Win.uPanelGridOrganizacia()
        Me.UPanelGridNadProjekt = New ObneDor.EcoSun.Win.uPanelGridProjekt()
        Me.PanelGridUlohy = New ObneDor.EcoSun.Win.uPanelGridUloha()
        Me.UPanelGridProjekt = New ObneDor.EcoSun.Win.uPanelGridProjekt()
        Me.uPanelGridZariadenie = New ObneDor.EcoSun.Win.uPanelGridZariadenie()
        Me.UPanelGridProjekty = New ObneDor.EcoSun.Win.uPanelGridProjekt()
        Me.PanelGridPrilohy = New uPanelGridFileEcoSun()
        Me.LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.TabbedControlGroup1 = New DevExpress.XtraLayout.TabbedControlGroup()
        Me.LayoutControlGroup2 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlGroup4 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem4 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlGroup7 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem9 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlGroup5 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem6 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlGroup10 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem13 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem1 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItem3 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlGroup3 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem5 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlGroupChecklist = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.SplitterItem1 = New ObneDor.Fw.Win.bSplitterItem()
        Me.LayoutControlItem7 = New ObneDor.Fw.Win.bLayoutControlItem()
        CType(Me.RepositoryItemComboBoxVyber, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TabbedControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroupChecklist, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SplitterItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'RepositoryItemComboBoxVyber
        '
        resources.ApplyResources(Me.RepositoryItemComboBoxVyber, "RepositoryItemComboBoxVyber")
        Me.RepositoryItemComboBoxVyber.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("RepositoryItemComboBoxVyber.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.RepositoryItemComboBoxVyber.Items.AddRange(New Object() {resources.GetString("RepositoryItemComboBoxVyber.Items"), resources.GetString("RepositoryItemComboBoxVyber.Items1")})
        Me.RepositoryItemComboBoxVyber.Name = "RepositoryItemComboBoxVyber"
        '
        'BLayoutControl1
        '
        Me.BLayoutControl1.Controls.Add(Me.UPanelOrganizaciaTree1)
        Me.BLayoutControl1.Controls.Add(Me.RtFpanelPoznamka)
        Me.BLayoutControl1.Controls.Add(Me.UPanelGridOrganizacia)
        Me.BLayoutControl1.Controls.Add(Me.UPanelGridNadProjekt)
        Me.BLayoutControl1.Controls.Add(Me.PanelGridUlohy)
        Me.BLayoutControl1.Controls.Add(Me.UPanelGridProjekt)
        Me.BLayoutControl1.Controls.Add(Me.uPanelGridZariadenie)
        Me.BLayoutControl1.Controls.Add(Me.UPanelGridProjekty)
        Me.BLayoutControl1.Controls.Add(Me.PanelGridPrilohy)
        resources.ApplyResources(Me.BLayoutControl1, "BLayoutControl1")
        Me.BLayoutControl1.LayoutVersion = "2"
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Nullable(Of System.Drawing.Rectangle)(New System.Drawing.Rectangle(498, 324, 250, 350))
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.OptionsView.UseSkinIndents = False
        Me.BLayoutControl1.Root = Me.LayoutControlGroup1
        '
        'UPanelOrganizaciaTree1
        '
        Me.UPanelOrganizaciaTree1.AplikaciaData = Nothing
        Me.UPanelOrganizaciaTree1.AplikaciaWin = Nothing
        Me.UPanelOrganizaciaTree1.JeChildpanel = False
        resources.ApplyResources(Me.UPanelOrganizaciaTree1, "UPanelOrganizaciaTree1")
        Me.UPanelOrganizaciaTree1.Name = "UPanelOrganizaciaTree1"
        Me.UPanelOrganizaciaTree1.NazovPracovnehoPrvku = "bTreeList"
        '
        'RtFpanelPoznamka
        '
        resources.ApplyResources(Me.RtFpanelPoznamka, "RtFpanelPoznamka")
        Me.RtFpanelPoznamka.Name = "RtFpanelPoznamka"
        Me.RtFpanelPoznamka.ParentPanel = Nothing
        '
        'UPanelGridOrganizacia
        '
        Me.UPanelGridOrganizacia.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.UPanelGridOrganizacia.BarBackgroundColor = System.Drawing.Color.Transparent
        Me.UPanelGridOrganizacia.ChangeColumnsDict = Nothing
        Me.UPanelGridOrganizacia.DataObjectType = Nothing
        Me.UPanelGridOrganizacia.DataSource = Nothing
        Me.UPanelGridOrganizacia.DataTypeCollection = Nothing
        Me.UPanelGridOrganizacia.DC_Postfix = ""
        Me.UPanelGridOrganizacia.filteringUIContext = Nothing
        Me.UPanelGridOrganizacia.FormatColumnsDict = Nothing
        Me.UPanelGridOrganizacia.GridID = Nothing
        Me.UPanelGridOrganizacia.GridStatusBar = 0
        Me.UPanelGridOrganizacia.IsLinqDatasource = False
        Me.UPanelGridOrganizacia.jePrezeraciMod = False
        Me.UPanelGridOrganizacia.LinqIFSource = Nothing
        resources.ApplyResources(Me.UPanelGridOrganizacia, "UPanelGridOrganizacia")
        Me.UPanelGridOrganizacia.MaSumary = False
        Me.UPanelGridOrganizacia.Name = "UPanelGridOrganizacia"
        Me.UPanelGridOrganizacia.NazovPracovnehoPrvku = Nothing
        Me.UPanelGridOrganizacia.NechcemNacitavatPohlady = False
        Me.UPanelGridOrganizacia.NechcemSpravuFiltrov = False
        Me.UPanelGridOrganizacia.NotSaveRestore = False
        Me.UPanelGridOrganizacia.oAplikaciaData = Nothing
        Me.UPanelGridOrganizacia.oAplikaciaWin = Nothing
        Me.UPanelGridOrganizacia.ObdobiePanelu = Nothing
        Me.UPanelGridOrganizacia.ParentPanel = Nothing
        Me.UPanelGridOrganizacia.PivotForm = Nothing
        Me.UPanelGridOrganizacia.PovolDragDropNaPaneli = False
        Me.UPanelGridOrganizacia.PriamaTlac = False
        Me.UPanelGridOrganizacia.QuickSearchEnabled = False
        Me.UPanelGridOrganizacia.RiadkovaEditacia = False
        Me.UPanelGridOrganizacia.RokVisible = False
        Me.UPanelGridOrganizacia.SchovavatTooBar = False
        Me.UPanelGridOrganizacia.SchovavatZalozku = False
        Me.UPanelGridOrganizacia.SpravcaRozlozeni = Nothing
        Me.UPanelGridOrganizacia.StlpcePostFix = Nothing
        Me.UPanelGridOrganizacia.StlpcePostFixPivot = Nothing
        Me.UPanelGridOrganizacia.Uow = Nothing
        Me.UPanelGridOrganizacia.UseQuickSearch = True
        Me.UPanelGridOrganizacia.ZakazKopia = False
        Me.UPanelGridOrganizacia.ZobrazitBarNadpis = True
        '
        'UPanelGridNadProjekt
        '
        Me.UPanelGridNadProjekt.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.UPanelGridNadProjekt.BarBackgroundColor = System.Drawing.Color.Transparent
        Me.UPanelGridNadProjekt.ChangeColumnsDict = Nothing
        Me.UPanelGridNadProjekt.DataObjectType = Nothing
        Me.UPanelGridNadProjekt.DataSource = Nothing
        Me.UPanelGridNadProjekt.DataTypeCollection = Nothing
        Me.UPanelGridNadProjekt.DC_Postfix = ""
        Me.UPanelGridNadProjekt.filteringUIContext = Nothing
        Me.UPanelGridNadProjekt.FormatColumnsDict = Nothing
        Me.UPanelGridNadProjekt.GridID = Nothing
        Me.UPanelGridNadProjekt.GridStatusBar = 0
        Me.UPanelGridNadProjekt.IsLinqDatasource = False
        Me.UPanelGridNadProjekt.jePrezeraciMod = False
        Me.UPanelGridNadProjekt.LinqIFSource = Nothing
        resources.ApplyResources(Me.UPanelGridNadProjekt, "UPanelGridNadProjekt")
        Me.UPanelGridNadProjekt.MaSumary = False
        Me.UPanelGridNadProjekt.Name = "UPanelGridNadProjekt"
        Me.UPanelGridNadProjekt.NazovPracovnehoPrvku = Nothing
        Me.UPanelGridNadProjekt.NechcemNacitavatPohlady = False
        Me.UPanelGridNadProjekt.NechcemSpravuFiltrov = False
        Me.UPanelGridNadProjekt.NotSaveRestore = False
        Me.UPanelGridNadProjekt.oAplikaciaData = Nothing
        Me.UPanelGridNadProjekt.oAplikaciaWin = Nothing
        Me.UPanelGridNadProjekt.ObdobiePanelu = Nothing
        Me.UPanelGridNadProjekt.ParentPanel = Nothing
        Me.UPanelGridNadProjekt.PivotForm = Nothing
        Me.UPanelGridNadProjekt.PovolDragDropNaPaneli = False
        Me.UPanelGridNadProjekt.PriamaTlac = False
        Me.UPanelGridNadProjekt.QuickSearchEnabled = False
        Me.UPanelGridNadProjekt.RiadkovaEditacia = False
        Me.UPanelGridNadProjekt.RokVisible = False
        Me.UPanelGridNadProjekt.SchovavatTooBar = False
        Me.UPanelGridNadProjekt.SchovavatZalozku = True
        Me.UPanelGridNadProjekt.SpravcaRozlozeni = Nothing
        Me.UPanelGridNadProjekt.StlpcePostFix = Nothing
        Me.UPanelGridNadProjekt.StlpcePostFixPivot = Nothing
        Me.UPanelGridNadProjekt.Typ = CType(0, ObneDor.EcoSun.Data.eTypPripadu)
        Me.UPanelGridNadProjekt.Uow = Nothing
        Me.UPanelGridNadProjekt.UseQuickSearch = True
        Me.UPanelGridNadProjekt.ZakazKopia = False
        Me.UPanelGridNadProjekt.ZobrazitBarNadpis = True
        '
        'PanelGridUlohy
        '
        Me.PanelGridUlohy.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.PanelGridUlohy.BarBackgroundColor = System.Drawing.Color.Transparent
        Me.PanelGridUlohy.ChangeColumnsDict = Nothing
        Me.PanelGridUlohy.DataObjectType = Nothing
        Me.PanelGridUlohy.DataSource = Nothing
        Me.PanelGridUlohy.DataTypeCollection = Nothing
        Me.PanelGridUlohy.DC_Postfix = ""
        Me.PanelGridUlohy.filteringUIContext = Nothing
        Me.PanelGridUlohy.FormatColumnsDict = Nothing
        Me.PanelGridUlohy.GridID = Nothing
        Me.PanelGridUlohy.GridStatusBar = 0
        Me.PanelGridUlohy.IsLinqDatasource = False
        Me.PanelGridUlohy.jePrezeraciMod = False
        Me.PanelGridUlohy.LinqIFSource = Nothing
        resources.ApplyResources(Me.PanelGridUlohy, "PanelGridUlohy")
        Me.PanelGridUlohy.MaSumary = False
        Me.PanelGridUlohy.Name = "PanelGridUlohy"
        Me.PanelGridUlohy.NazovPracovnehoPrvku = Nothing
        Me.PanelGridUlohy.NechcemNacitavatPohlady = False
        Me.PanelGridUlohy.NechcemSpravuFiltrov = False
        Me.PanelGridUlohy.NotSaveRestore = False
        Me.PanelGridUlohy.oAplikaciaData = Nothing
        Me.PanelGridUlohy.oAplikaciaWin = Nothing
        Me.PanelGridUlohy.ObdobiePanelu = Nothing
        Me.PanelGridUlohy.ParentPanel = Nothing
        Me.PanelGridUlohy.PivotForm = Nothing
        Me.PanelGridUlohy.PovolDragDropNaPaneli = False
        Me.PanelGridUlohy.PriamaTlac = False
        Me.PanelGridUlohy.QuickSearchEnabled = False
        Me.PanelGridUlohy.RiadkovaEditacia = False
        Me.PanelGridUlohy.RokVisible = False
        Me.PanelGridUlohy.SchovavatTooBar = False
        Me.PanelGridUlohy.SchovavatZalozku = True
        Me.PanelGridUlohy.SpravcaRozlozeni = Nothing
        Me.PanelGridUlohy.StlpcePostFix = Nothing
        Me.PanelGridUlohy.StlpcePostFixPivot = Nothing
        Me.PanelGridUlohy.Typ = CType(0, ObneDor.EcoSun.Data.eTypPripadu)
        Me.PanelGridUlohy.Uow = Nothing
        Me.PanelGridUlohy.UseQuickSearch = True
        Me.PanelGridUlohy.ZakazKopia = False
        Me.PanelGridUlohy.ZobrazitBarNadpis = True
        '
        'UPanelGridProjekt
        '
        Me.UPanelGridProjekt.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.UPanelGridProjekt.BarBackgroundColor = System.Drawing.Color.Transparent
        Me.UPanelGridProjekt.ChangeColumnsDict = Nothing
        Me.UPanelGridProjekt.DataObjectType = Nothing
        Me.UPanelGridProjekt.DataSource = Nothing
        Me.UPanelGridProjekt.DataTypeCollection = Nothing
        Me.UPanelGridProjekt.DC_Postfix = ""
        Me.UPanelGridProjekt.filteringUIContext = Nothing
        Me.UPanelGridProjekt.FormatColumnsDict = Nothing
        Me.UPanelGridProjekt.GridID = Nothing
        Me.UPanelGridProjekt.GridStatusBar = 0
        Me.UPanelGridProjekt.IsLinqDatasource = False
        Me.UPanelGridProjekt.jePrezeraciMod = False
        Me.UPanelGridProjekt.LinqIFSource = Nothing
        resources.ApplyResources(Me.UPanelGridProjekt, "UPanelGridProjekt")
        Me.UPanelGridProjekt.MaSumary = False
        Me.UPanelGridProjekt.Name = "UPanelGridProjekt"
        Me.UPanelGridProjekt.NazovPracovnehoPrvku = Nothing
        Me.UPanelGridProjekt.NechcemNacitavatPohlady = False
        Me.UPanelGridProjekt.NechcemSpravuFiltrov = False
        Me.UPanelGridProjekt.NotSaveRestore = False
        Me.UPanelGridProjekt.oAplikaciaData = Nothing
        Me.UPanelGridProjekt.oAplikaciaWin = Nothing
        Me.UPanelGridProjekt.ObdobiePanelu = Nothing
        Me.UPanelGridProjekt.ParentPanel = Nothing
        Me.UPanelGridProjekt.PivotForm = Nothing
        Me.UPanelGridProjekt.PovolDragDropNaPaneli = False
        Me.UPanelGridProjekt.PriamaTlac = False
        Me.UPanelGridProjekt.QuickSearchEnabled = False
        Me.UPanelGridProjekt.RiadkovaEditacia = False
        Me.UPanelGridProjekt.RokVisible = False
        Me.UPanelGridProjekt.SchovavatTooBar = False
        Me.UPanelGridProjekt.SchovavatZalozku = True
        Me.UPanelGridProjekt.SpravcaRozlozeni = Nothing
        Me.UPanelGridProjekt.StlpcePostFix = Nothing
        Me.UPanelGridProjekt.StlpcePostFixPivot = Nothing
        Me.UPanelGridProjekt.Typ = CType(0, ObneDor.EcoSun.Data.eTypPripadu)
        Me.UPanelGridProjekt.Uow = Nothing
        Me.UPanelGridProjekt.UseQuickSearch = True
        Me.UPanelGridProjekt.ZakazKopia = False
        Me.UPanelGridProjekt.ZobrazitBarNadpis = True
        '
        'uPanelGridZariadenie
        '
        Me.uPanelGridZariadenie.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.uPanelGridZariadenie.BarBackgroundColor = System.Drawing.Color.Transparent
        Me.uPanelGridZariadenie.ChangeColumnsDict = Nothing
        Me.uPanelGridZariadenie.DataObjectType = Nothing
        Me.uPanelGridZariadenie.DataSource = Nothing
        Me.uPanelGridZariadenie.DataTypeCollection = Nothing
        Me.uPanelGridZariadenie.DC_Postfix = ""
        Me.uPanelGridZariadenie.filteringUIContext = Nothing
        Me.uPanelGridZariadenie.FormatColumnsDict = Nothing
        Me.uPanelGridZariadenie.GridID = Nothing
        Me.uPanelGridZariadenie.GridStatusBar = 0
        Me.uPanelGridZariadenie.IsLinqDatasource = False
        Me.uPanelGridZariadenie.jePrezeraciMod = False
        Me.uPanelGridZariadenie.LinqIFSource = Nothing
        resources.ApplyResources(Me.uPanelGridZariadenie, "uPanelGridZariadenie")
        Me.uPanelGridZariadenie.MaSumary = False
        Me.uPanelGridZariadenie.Name = "uPanelGridZariadenie"
        Me.uPanelGridZariadenie.NazovPracovnehoPrvku = Nothing
        Me.uPanelGridZariadenie.NechcemNacitavatPohlady = False
        Me.uPanelGridZariadenie.NechcemSpravuFiltrov = False
        Me.uPanelGridZariadenie.NotSaveRestore = False
        Me.uPanelGridZariadenie.oAplikaciaData = Nothing
        Me.uPanelGridZariadenie.oAplikaciaWin = Nothing
        Me.uPanelGridZariadenie.ObdobiePanelu = Nothing
        Me.uPanelGridZariadenie.ParentPanel = Nothing
        Me.uPanelGridZariadenie.PivotForm = Nothing
        Me.uPanelGridZariadenie.PovolDragDropNaPaneli = False
        Me.uPanelGridZariadenie.PriamaTlac = False
        Me.uPanelGridZariadenie.QuickSearchEnabled = False
        Me.uPanelGridZariadenie.RiadkovaEditacia = False
        Me.uPanelGridZariadenie.RokVisible = False
        Me.uPanelGridZariadenie.SchovavatTooBar = False
        Me.uPanelGridZariadenie.SchovavatZalozku = True
        Me.uPanelGridZariadenie.SpravcaRozlozeni = Nothing
        Me.uPanelGridZariadenie.StlpcePostFix = Nothing
        Me.uPanelGridZariadenie.StlpcePostFixPivot = Nothing
        Me.uPanelGridZariadenie.Uow = Nothing
        Me.uPanelGridZariadenie.UseQuickSearch = True
        Me.uPanelGridZariadenie.ZakazKopia = False
        Me.uPanelGridZariadenie.ZobrazitBarNadpis = True
        '
        'UPanelGridProjekty
        '
        Me.UPanelGridProjekty.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.UPanelGridProjekty.BarBackgroundColor = System.Drawing.Color.Transparent
        Me.UPanelGridProjekty.ChangeColumnsDict = Nothing
        Me.UPanelGridProjekty.DataObjectType = Nothing
        Me.UPanelGridProjekty.DataSource = Nothing
        Me.UPanelGridProjekty.DataTypeCollection = Nothing
        Me.UPanelGridProjekty.DC_Postfix = ""
        Me.UPanelGridProjekty.filteringUIContext = Nothing
        Me.UPanelGridProjekty.FormatColumnsDict = Nothing
        Me.UPanelGridProjekty.GridID = Nothing
        Me.UPanelGridProjekty.GridStatusBar = 0
        Me.UPanelGridProjekty.IsLinqDatasource = False
        Me.UPanelGridProjekty.jePrezeraciMod = False
        Me.UPanelGridProjekty.LinqIFSource = Nothing
        resources.ApplyResources(Me.UPanelGridProjekty, "UPanelGridProjekty")
        Me.UPanelGridProjekty.MaSumary = False
        Me.UPanelGridProjekty.Name = "UPanelGridProjekty"
        Me.UPanelGridProjekty.NazovPracovnehoPrvku = Nothing
        Me.UPanelGridProjekty.NechcemNacitavatPohlady = False
        Me.UPanelGridProjekty.NechcemSpravuFiltrov = False
        Me.UPanelGridProjekty.NotSaveRestore = False
        Me.UPanelGridProjekty.oAplikaciaData = Nothing
        Me.UPanelGridProjekty.oAplikaciaWin = Nothing
        Me.UPanelGridProjekty.ObdobiePanelu = Nothing
        Me.UPanelGridProjekty.ParentPanel = Nothing
        Me.UPanelGridProjekty.PivotForm = Nothing
        Me.UPanelGridProjekty.PovolDragDropNaPaneli = False
        Me.UPanelGridProjekty.PriamaTlac = False
        Me.UPanelGridProjekty.QuickSearchEnabled = False
        Me.UPanelGridProjekty.RiadkovaEditacia = False
        Me.UPanelGridProjekty.RokVisible = False
        Me.UPanelGridProjekty.SchovavatTooBar = False
        Me.UPanelGridProjekty.SchovavatZalozku = True
        Me.UPanelGridProjekty.SpravcaRozlozeni = Nothing
        Me.UPanelGridProjekty.StlpcePostFix = Nothing
        Me.UPanelGridProjekty.StlpcePostFixPivot = Nothing
        Me.UPanelGridProjekty.Typ = CType(0, ObneDor.EcoSun.Data.eTypPripadu)
        Me.UPanelGridProjekty.Uow = Nothing
        Me.UPanelGridProjekty.UseQuickSearch = True
        Me.UPanelGridProjekty.ZakazKopia = False
        Me.UPanelGridProjekty.ZobrazitBarNadpis = True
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
        Me.PanelGridPrilohy.filteringUIContext = Nothing
        Me.PanelGridPrilohy.FormatColumnsDict = Nothing
        Me.PanelGridPrilohy.GridID = Nothing
        Me.PanelGridPrilohy.GridStatusBar = 0
        Me.PanelGridPrilohy.IsLinqDatasource = False
        Me.PanelGridPrilohy.jePrezeraciMod = False
        Me.PanelGridPrilohy.LinqIFSource = Nothing
        resources.ApplyResources(Me.PanelGridPrilohy, "PanelGridPrilohy")
        Me.PanelGridPrilohy.MaSumary = False
        Me.PanelGridPrilohy.Name = "PanelGridPrilohy"
        Me.PanelGridPrilohy.NazovPracovnehoPrvku = Nothing
        Me.PanelGridPrilohy.NechcemNacitavatPohlady = False
        Me.PanelGridPrilohy.NechcemSpravuFiltrov = False
        Me.PanelGridPrilohy.NotSaveRestore = False
        Me.PanelGridPrilohy.oAplikaciaData = Nothing
        Me.PanelGridPrilohy.oAplikaciaWin = Nothing
        Me.PanelGridPrilohy.ObdobiePanelu = Nothing
        Me.PanelGridPrilohy.ParentForm1 = Me
        Me.PanelGridPrilohy.ParentPanel = Nothing
        Me.PanelGridPrilohy.PivotForm = Nothing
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
        'LayoutControlGroup1
        '
        resources.ApplyResources(Me.LayoutControlGroup1, "LayoutControlGroup1")
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.TabbedControlGroup1, Me.SplitterItem1, Me.LayoutControlItem7})
        Me.LayoutControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(824, 628)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'TabbedControlGroup1
        '
        resources.ApplyResources(Me.TabbedControlGroup1, "TabbedControlGroup1")
        Me.TabbedControlGroup1.Location = New System.Drawing.Point(0, 315)
        Me.TabbedControlGroup1.Name = "TabbedControlGroup1"
        Me.TabbedControlGroup1.SelectedTabPage = Me.LayoutControlGroup4
        Me.TabbedControlGroup1.SelectedTabPageIndex = 0
        Me.TabbedControlGroup1.Size = New System.Drawing.Size(824, 313)
        Me.TabbedControlGroup1.TabPages.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlGroup4, Me.LayoutControlGroup2, Me.LayoutControlGroup7, Me.LayoutControlGroup5, Me.LayoutControlGroup10, Me.LayoutControlGroup3, Me.LayoutControlGroupChecklist})
        '
        'LayoutControlGroup2
        '
        Me.LayoutControlGroup2.CaptionImage = CType(resources.GetObject("LayoutControlGroup2.CaptionImage"), System.Drawing.Image)
        resources.ApplyResources(Me.LayoutControlGroup2, "LayoutControlGroup2")
        Me.LayoutControlGroup2.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1})
        Me.LayoutControlGroup2.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup2.Name = "LayoutControlGroup2"
        Me.LayoutControlGroup2.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup2.Size = New System.Drawing.Size(816, 280)
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.PanelGridUlohy
        resources.ApplyResources(Me.LayoutControlItem1, "LayoutControlItem1")
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(816, 280)
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem1.TextVisible = False
        '
        'LayoutControlGroup4
        '
        Me.LayoutControlGroup4.CaptionImage = CType(resources.GetObject("LayoutControlGroup4.CaptionImage"), System.Drawing.Image)
        resources.ApplyResources(Me.LayoutControlGroup4, "LayoutControlGroup4")
        Me.LayoutControlGroup4.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem4})
        Me.LayoutControlGroup4.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup4.Name = "LayoutControlGroup4"
        Me.LayoutControlGroup4.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup4.Size = New System.Drawing.Size(816, 280)
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.RtFpanelPoznamka
        resources.ApplyResources(Me.LayoutControlItem4, "LayoutControlItem4")
        Me.LayoutControlItem4.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(816, 280)
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem4.TextVisible = False
        '
        'LayoutControlGroup7
        '
        Me.LayoutControlGroup7.CaptionImage = CType(resources.GetObject("LayoutControlGroup7.CaptionImage"), System.Drawing.Image)
        resources.ApplyResources(Me.LayoutControlGroup7, "LayoutControlGroup7")
        Me.LayoutControlGroup7.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem9})
        Me.LayoutControlGroup7.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup7.Name = "LayoutControlGroup7"
        Me.LayoutControlGroup7.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup7.Size = New System.Drawing.Size(816, 280)
        '
        'LayoutControlItem9
        '
        Me.LayoutControlItem9.Control = Me.UPanelGridProjekty
        resources.ApplyResources(Me.LayoutControlItem9, "LayoutControlItem9")
        Me.LayoutControlItem9.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem9.Name = "LayoutControlItem9"
        Me.LayoutControlItem9.Size = New System.Drawing.Size(816, 280)
        Me.LayoutControlItem9.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem9.TextVisible = False
        '
        'LayoutControlGroup5
        '
        Me.LayoutControlGroup5.CaptionImage = CType(resources.GetObject("LayoutControlGroup5.CaptionImage"), System.Drawing.Image)
        resources.ApplyResources(Me.LayoutControlGroup5, "LayoutControlGroup5")
        Me.LayoutControlGroup5.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem6})
        Me.LayoutControlGroup5.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup5.Name = "LayoutControlGroup5"
        Me.LayoutControlGroup5.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup5.Size = New System.Drawing.Size(816, 280)
        '
        'LayoutControlItem6
        '
        Me.LayoutControlItem6.Control = Me.PanelGridPrilohy
        resources.ApplyResources(Me.LayoutControlItem6, "LayoutControlItem6")
        Me.LayoutControlItem6.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem6.Name = "LayoutControlItem6"
        Me.LayoutControlItem6.Size = New System.Drawing.Size(816, 280)
        Me.LayoutControlItem6.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem6.TextVisible = False
        '
        'LayoutControlGroup10
        '
        Me.LayoutControlGroup10.CaptionImage = CType(resources.GetObject("LayoutControlGroup10.CaptionImage"), System.Drawing.Image)
        resources.ApplyResources(Me.LayoutControlGroup10, "LayoutControlGroup10")
        Me.LayoutControlGroup10.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem13, Me.LayoutControlItem2, Me.EmptySpaceItem1, Me.LayoutControlItem3})
        Me.LayoutControlGroup10.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup10.Name = "LayoutControlGroup10"
        Me.LayoutControlGroup10.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup10.Size = New System.Drawing.Size(816, 280)
        Me.LayoutControlGroup10.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        '
        'LayoutControlItem13
        '
        Me.LayoutControlItem13.Control = Me.uPanelGridZariadenie
        resources.ApplyResources(Me.LayoutControlItem13, "LayoutControlItem13")
        Me.LayoutControlItem13.Image = CType(resources.GetObject("LayoutControlItem13.Image"), System.Drawing.Image)
        Me.LayoutControlItem13.Location = New System.Drawing.Point(0, 180)
        Me.LayoutControlItem13.MaxSize = New System.Drawing.Size(0, 90)
        Me.LayoutControlItem13.MinSize = New System.Drawing.Size(110, 90)
        Me.LayoutControlItem13.Name = "LayoutControlItem13"
        Me.LayoutControlItem13.Size = New System.Drawing.Size(816, 90)
        Me.LayoutControlItem13.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem13.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem13.TextSize = New System.Drawing.Size(78, 16)
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.UPanelGridNadProjekt
        resources.ApplyResources(Me.LayoutControlItem2, "LayoutControlItem2")
        Me.LayoutControlItem2.Image = CType(resources.GetObject("LayoutControlItem2.Image"), System.Drawing.Image)
        Me.LayoutControlItem2.Location = New System.Drawing.Point(0, 90)
        Me.LayoutControlItem2.MaxSize = New System.Drawing.Size(0, 90)
        Me.LayoutControlItem2.MinSize = New System.Drawing.Size(110, 90)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(816, 90)
        Me.LayoutControlItem2.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem2.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(78, 16)
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        resources.ApplyResources(Me.EmptySpaceItem1, "EmptySpaceItem1")
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(0, 270)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(816, 10)
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.UPanelGridOrganizacia
        resources.ApplyResources(Me.LayoutControlItem3, "LayoutControlItem3")
        Me.LayoutControlItem3.Image = CType(resources.GetObject("LayoutControlItem3.Image"), System.Drawing.Image)
        Me.LayoutControlItem3.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem3.MaxSize = New System.Drawing.Size(0, 90)
        Me.LayoutControlItem3.MinSize = New System.Drawing.Size(110, 90)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(816, 90)
        Me.LayoutControlItem3.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem3.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(78, 16)
        '
        'LayoutControlGroup3
        '
        Me.LayoutControlGroup3.CaptionImage = CType(resources.GetObject("LayoutControlGroup3.CaptionImage"), System.Drawing.Image)
        resources.ApplyResources(Me.LayoutControlGroup3, "LayoutControlGroup3")
        Me.LayoutControlGroup3.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem5})
        Me.LayoutControlGroup3.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup3.Name = "LayoutControlGroup3"
        Me.LayoutControlGroup3.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup3.Size = New System.Drawing.Size(816, 280)
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.Control = Me.UPanelOrganizaciaTree1
        resources.ApplyResources(Me.LayoutControlItem5, "LayoutControlItem5")
        Me.LayoutControlItem5.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem5.Name = "LayoutControlItem5"
        Me.LayoutControlItem5.Size = New System.Drawing.Size(816, 280)
        Me.LayoutControlItem5.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem5.TextVisible = False
        '
        'LayoutControlGroupChecklist
        '
        Me.LayoutControlGroupChecklist.CaptionImage = CType(resources.GetObject("LayoutControlGroupChecklist.CaptionImage"), System.Drawing.Image)
        Me.LayoutControlGroupChecklist.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroupChecklist.Name = "LayoutControlGroupChecklist"
        Me.LayoutControlGroupChecklist.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroupChecklist.Size = New System.Drawing.Size(816, 280)
        resources.ApplyResources(Me.LayoutControlGroupChecklist, "LayoutControlGroupChecklist")
        Me.LayoutControlGroupChecklist.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        '
        'SplitterItem1
        '
        Me.SplitterItem1.AllowHotTrack = True
        resources.ApplyResources(Me.SplitterItem1, "SplitterItem1")
        Me.SplitterItem1.Location = New System.Drawing.Point(0, 310)
        Me.SplitterItem1.Name = "SplitterItem1"
        Me.SplitterItem1.Size = New System.Drawing.Size(824, 5)
        '
        'LayoutControlItem7
        '
        Me.LayoutControlItem7.Control = Me.UPanelGridProjekt
        resources.ApplyResources(Me.LayoutControlItem7, "LayoutControlItem7")
        Me.LayoutControlItem7.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem7.Name = "LayoutControlItem7"
        Me.LayoutControlItem7.Size = New System.Drawing.Size(824, 310)
        Me.LayoutControlItem7.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem7.TextVisible = False
        '
        'GridServisnyPripad
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Name = "GridServisnyPripad"
        CType(Me.RepositoryItemComboBoxVyber, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TabbedControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroupChecklist, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SplitterItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents LayoutControlGroup1 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents BLayoutControl1 As ObneDor.Fw.Win.bLayoutControl
    Friend WithEvents TabbedControlGroup1 As DevExpress.XtraLayout.TabbedControlGroup
    Friend WithEvents SplitterItem1 As ObneDor.Fw.Win.bSplitterItem
    Friend WithEvents PanelGridPrilohy As uPanelGridFileEcoSun
    Friend WithEvents LayoutControlGroup7 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents UPanelGridProjekty As ObneDor.EcoSun.Win.uPanelGridProjekt
    Friend WithEvents LayoutControlItem9 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents uPanelGridZariadenie As ObneDor.EcoSun.Win.uPanelGridZariadenie
    Friend WithEvents UPanelGridProjekt As ObneDor.EcoSun.Win.uPanelGridProjekt
    Friend WithEvents LayoutControlItem7 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlGroup4 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents PanelGridUlohy As ObneDor.EcoSun.Win.uPanelGridUloha
    Friend WithEvents LayoutControlGroup2 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents LayoutControlItem1 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlGroup5 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents LayoutControlItem6 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlGroup10 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents LayoutControlItem13 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents UPanelGridOrganizacia As ObneDor.EcoSun.Win.uPanelGridOrganizacia
    Friend WithEvents UPanelGridNadProjekt As ObneDor.EcoSun.Win.uPanelGridProjekt
    Friend WithEvents LayoutControlItem2 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem1 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents LayoutControlItem3 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents RtFpanelPoznamka As ObneDor.Fw.Win.RTFpanel
    Friend WithEvents LayoutControlItem4 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents UPanelOrganizaciaTree1 As ObneDor.EcoSun.Win.uPanelOrganizaciaTree
    Friend WithEvents LayoutControlGroup3 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents LayoutControlItem5 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents RepositoryItemComboBoxVyber As DevExpress.XtraEditors.Repository.RepositoryItemComboBox
    Friend WithEvents LayoutControlGroupChecklist As ObneDor.Fw.Win.bLayoutControlGroup
End Class
