Imports ObneDor.Fw.Win

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class GridObchodnyPripad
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(GridObchodnyPripad))
        Me.RepositoryItemComboBoxVyber = New DevExpress.XtraEditors.Repository.RepositoryItemComboBox()
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.UPanelControlsVK1 = New ObneDor.EcoSun.Win.uPanelControlsVK()
        Me.UPanelGridUcastnici = New ObneDor.Fw.Win.uPanelGrid()
        Me.UPanelGridPraca = New uPanelGridPraca()
        Me.BLayoutControl2 = New ObneDor.Fw.Win.bLayoutControl()
        Me.UPanelListViewMiestoVysielania = New ObneDor.EcoSun.Win.uPanelListViewMiestoVysielania()
        Me.Root = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem12 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.UPanelOrganizaciaTree1 = New ObneDor.EcoSun.Win.uPanelOrganizaciaTree()
        Me.RtFpanelPoznamka = New ObneDor.Fw.Win.RTFpanel()
        Me.UPanelGridOrganizacia = New ObneDor.EcoSun.Win.uPanelGridOrganizacia()
        Me.UPanelGridNadProjekt = New ObneDor.EcoSun.Win.uPanelGridProjekt()
        Me.PanelGridUlohy = New ObneDor.EcoSun.Win.uPanelGridUloha()
        Me.UPanelGridProjekt = New ObneDor.EcoSun.Win.uPanelGridProjekt()
        Me.uPanelGridZariadenie = New ObneDor.EcoSun.Win.uPanelGridZariadenie()
        Me.UPanelGridProjekty = New ObneDor.EcoSun.Win.uPanelGridProjekt()
        Me.PanelGridPrilohy = New uPanelGridFileEcoSun()
        Me.LayoutControlGroupVK = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem10 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlGroupUcastnici = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem8 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.TabbedControlGroup1 = New DevExpress.XtraLayout.TabbedControlGroup()
        Me.LayoutControlGroup4 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem4 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlGroup2 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlGroup7 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem9 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlGroup5 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem6 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlGroup10 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem13 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem1 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem3 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlGroup3 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem5 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlGroupMiestoVysielania = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem11 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlGroup6 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem14 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.SplitterItem1 = New ObneDor.Fw.Win.bSplitterItem()
        Me.LayoutControlItem7 = New ObneDor.Fw.Win.bLayoutControlItem()
        CType(Me.RepositoryItemComboBoxVyber, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.BLayoutControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl2.SuspendLayout()
        CType(Me.Root, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroupVK, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroupUcastnici, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TabbedControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroupMiestoVysielania, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem14, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.BLayoutControl1.Controls.Add(Me.UPanelControlsVK1)
        Me.BLayoutControl1.Controls.Add(Me.UPanelGridUcastnici)
        Me.BLayoutControl1.Controls.Add(Me.UPanelGridPraca)
        Me.BLayoutControl1.Controls.Add(Me.BLayoutControl2)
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
        Me.BLayoutControl1.HiddenItems.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlGroupVK, Me.LayoutControlGroupUcastnici})
        Me.BLayoutControl1.LayoutVersion = "2"
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Nullable(Of System.Drawing.Rectangle)(New System.Drawing.Rectangle(856, 208, 250, 350))
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.OptionsView.UseSkinIndents = False
        Me.BLayoutControl1.Root = Me.LayoutControlGroup1
        '
        'UPanelControlsVK1
        '
        resources.ApplyResources(Me.UPanelControlsVK1, "UPanelControlsVK1")
        Me.UPanelControlsVK1.Name = "UPanelControlsVK1"
        Me.UPanelControlsVK1.ParentPanel = Nothing
        '
        'UPanelGridUcastnici
        '
        Me.UPanelGridUcastnici.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.UPanelGridUcastnici.BarBackgroundColor = System.Drawing.Color.Transparent
        Me.UPanelGridUcastnici.ChangeColumnsDict = Nothing
        Me.UPanelGridUcastnici.DataObjectType = Nothing
        Me.UPanelGridUcastnici.DataSource = Nothing
        Me.UPanelGridUcastnici.DataTypeCollection = Nothing
        Me.UPanelGridUcastnici.DC_Postfix = ""
        Me.UPanelGridUcastnici.filteringUIContext = Nothing
        Me.UPanelGridUcastnici.FormatColumnsDict = Nothing
        Me.UPanelGridUcastnici.GridID = Nothing
        Me.UPanelGridUcastnici.GridStatusBar = 0
        Me.UPanelGridUcastnici.IsLinqDatasource = False
        Me.UPanelGridUcastnici.jePrezeraciMod = False
        Me.UPanelGridUcastnici.LinqIFSource = Nothing
        resources.ApplyResources(Me.UPanelGridUcastnici, "UPanelGridUcastnici")
        Me.UPanelGridUcastnici.MaSumary = False
        Me.UPanelGridUcastnici.Name = "UPanelGridUcastnici"
        Me.UPanelGridUcastnici.NazovPracovnehoPrvku = Nothing
        Me.UPanelGridUcastnici.NechcemNacitavatPohlady = False
        Me.UPanelGridUcastnici.NechcemSpravuFiltrov = False
        Me.UPanelGridUcastnici.NotSaveRestore = False
        Me.UPanelGridUcastnici.oAplikaciaData = Nothing
        Me.UPanelGridUcastnici.oAplikaciaWin = Nothing
        Me.UPanelGridUcastnici.ObdobiePanelu = Nothing
        Me.UPanelGridUcastnici.ParentPanel = Nothing
        Me.UPanelGridUcastnici.PivotForm = Nothing
        Me.UPanelGridUcastnici.PovolDragDropNaPaneli = False
        Me.UPanelGridUcastnici.PriamaTlac = False
        Me.UPanelGridUcastnici.QuickSearchEnabled = False
        Me.UPanelGridUcastnici.RiadkovaEditacia = False
        Me.UPanelGridUcastnici.RokVisible = False
        Me.UPanelGridUcastnici.SchovavatTooBar = False
        Me.UPanelGridUcastnici.SchovavatZalozku = False
        Me.UPanelGridUcastnici.SpravcaRozlozeni = Nothing
        Me.UPanelGridUcastnici.StlpcePostFix = Nothing
        Me.UPanelGridUcastnici.StlpcePostFixPivot = Nothing
        Me.UPanelGridUcastnici.Uow = Nothing
        Me.UPanelGridUcastnici.UseQuickSearch = True
        Me.UPanelGridUcastnici.ZakazKopia = False
        Me.UPanelGridUcastnici.ZobrazitBarNadpis = True
        '
        'UPanelGridPraca
        '
        Me.UPanelGridPraca.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.UPanelGridPraca.BarBackgroundColor = System.Drawing.Color.Transparent
        Me.UPanelGridPraca.ChangeColumnsDict = Nothing
        Me.UPanelGridPraca.DataObjectType = Nothing
        Me.UPanelGridPraca.DataSource = Nothing
        Me.UPanelGridPraca.DataTypeCollection = Nothing
        Me.UPanelGridPraca.DC_Postfix = ""
        Me.UPanelGridPraca.filteringUIContext = Nothing
        Me.UPanelGridPraca.FormatColumnsDict = Nothing
        Me.UPanelGridPraca.GridID = Nothing
        Me.UPanelGridPraca.GridStatusBar = 0
        Me.UPanelGridPraca.IsLinqDatasource = False
        Me.UPanelGridPraca.jePrezeraciMod = False
        Me.UPanelGridPraca.LinqIFSource = Nothing
        resources.ApplyResources(Me.UPanelGridPraca, "UPanelGridPraca")
        Me.UPanelGridPraca.MaSumary = False
        Me.UPanelGridPraca.Name = "UPanelGridPraca"
        Me.UPanelGridPraca.NazovPracovnehoPrvku = Nothing
        Me.UPanelGridPraca.NechcemNacitavatPohlady = False
        Me.UPanelGridPraca.NechcemSpravuFiltrov = False
        Me.UPanelGridPraca.NotSaveRestore = False
        Me.UPanelGridPraca.oAplikaciaData = Nothing
        Me.UPanelGridPraca.oAplikaciaWin = Nothing
        Me.UPanelGridPraca.ObdobiePanelu = Nothing
        Me.UPanelGridPraca.ParentPanel = Nothing
        Me.UPanelGridPraca.PivotForm = Nothing
        Me.UPanelGridPraca.PovolDragDropNaPaneli = False
        Me.UPanelGridPraca.PriamaTlac = False
        Me.UPanelGridPraca.QuickSearchEnabled = False
        Me.UPanelGridPraca.RiadkovaEditacia = False
        Me.UPanelGridPraca.RokVisible = False
        Me.UPanelGridPraca.SchovavatTooBar = False
        Me.UPanelGridPraca.SchovavatZalozku = True
        Me.UPanelGridPraca.SpravcaRozlozeni = Nothing
        Me.UPanelGridPraca.StlpcePostFix = Nothing
        Me.UPanelGridPraca.StlpcePostFixPivot = Nothing
        Me.UPanelGridPraca.Uow = Nothing
        Me.UPanelGridPraca.UseQuickSearch = True
        Me.UPanelGridPraca.ZakazKopia = False
        Me.UPanelGridPraca.ZobrazitBarNadpis = True
        '
        'BLayoutControl2
        '
        Me.BLayoutControl2.Controls.Add(Me.UPanelListViewMiestoVysielania)
        resources.ApplyResources(Me.BLayoutControl2, "BLayoutControl2")
        Me.BLayoutControl2.Name = "BLayoutControl2"
        Me.BLayoutControl2.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl2.OptionsView.UseSkinIndents = False
        Me.BLayoutControl2.Root = Me.Root
        '
        'UPanelListViewMiestoVysielania
        '
        resources.ApplyResources(Me.UPanelListViewMiestoVysielania, "UPanelListViewMiestoVysielania")
        Me.UPanelListViewMiestoVysielania.Name = "UPanelListViewMiestoVysielania"
        Me.UPanelListViewMiestoVysielania.ParentObject = Nothing
        Me.UPanelListViewMiestoVysielania.ParentPanel = Nothing
        '
        'Root
        '
        resources.ApplyResources(Me.Root, "Root")
        Me.Root.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.Root.GroupBordersVisible = False
        Me.Root.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem12})
        Me.Root.Location = New System.Drawing.Point(0, 0)
        Me.Root.Name = "Root"
        Me.Root.OptionsItemText.TextToControlDistance = 5
        Me.Root.Size = New System.Drawing.Size(806, 298)
        Me.Root.TextVisible = False
        '
        'LayoutControlItem12
        '
        Me.LayoutControlItem12.Control = Me.UPanelListViewMiestoVysielania
        resources.ApplyResources(Me.LayoutControlItem12, "LayoutControlItem12")
        Me.LayoutControlItem12.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem12.Name = "LayoutControlItem12"
        Me.LayoutControlItem12.Size = New System.Drawing.Size(806, 298)
        Me.LayoutControlItem12.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem12.TextVisible = False
        '
        'UPanelOrganizaciaTree1
        '
        Me.UPanelOrganizaciaTree1.AplikaciaData = Nothing
        Me.UPanelOrganizaciaTree1.AplikaciaWin = Nothing
        Me.UPanelOrganizaciaTree1.JeChildpanel = True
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
        Me.UPanelGridNadProjekt.Typ = ObneDor.EcoSun.Data.eTypPripadu.Projekt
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
        Me.PanelGridUlohy.Typ = ObneDor.EcoSun.Data.eTypPripadu.Projekt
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
        Me.UPanelGridProjekt.Typ = ObneDor.EcoSun.Data.eTypPripadu.Projekt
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
        Me.UPanelGridProjekty.Typ = ObneDor.EcoSun.Data.eTypPripadu.Projekt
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
        'LayoutControlGroupVK
        '
        Me.LayoutControlGroupVK.CaptionImage = My.Resources.Resources.list
        resources.ApplyResources(Me.LayoutControlGroupVK, "LayoutControlGroupVK")
        Me.LayoutControlGroupVK.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem10})
        Me.LayoutControlGroupVK.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroupVK.Name = "LayoutControlGroupVK"
        Me.LayoutControlGroupVK.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroupVK.Size = New System.Drawing.Size(824, 333)
        '
        'LayoutControlItem10
        '
        Me.LayoutControlItem10.Control = Me.UPanelControlsVK1
        resources.ApplyResources(Me.LayoutControlItem10, "LayoutControlItem10")
        Me.LayoutControlItem10.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem10.Name = "LayoutControlItem10"
        Me.LayoutControlItem10.Size = New System.Drawing.Size(816, 308)
        Me.LayoutControlItem10.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem10.TextVisible = False
        '
        'LayoutControlGroupUcastnici
        '
        Me.LayoutControlGroupUcastnici.CaptionImage = My.Resources.Resources.BO_Organization
        resources.ApplyResources(Me.LayoutControlGroupUcastnici, "LayoutControlGroupUcastnici")
        Me.LayoutControlGroupUcastnici.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem8})
        Me.LayoutControlGroupUcastnici.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroupUcastnici.Name = "LayoutControlGroupUcastnici"
        Me.LayoutControlGroupUcastnici.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroupUcastnici.Size = New System.Drawing.Size(816, 308)
        '
        'LayoutControlItem8
        '
        Me.LayoutControlItem8.Control = Me.UPanelGridUcastnici
        resources.ApplyResources(Me.LayoutControlItem8, "LayoutControlItem8")
        Me.LayoutControlItem8.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem8.Name = "LayoutControlItem8"
        Me.LayoutControlItem8.Size = New System.Drawing.Size(816, 308)
        Me.LayoutControlItem8.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem8.TextVisible = False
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
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(824, 642)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'TabbedControlGroup1
        '
        resources.ApplyResources(Me.TabbedControlGroup1, "TabbedControlGroup1")
        Me.TabbedControlGroup1.Location = New System.Drawing.Point(0, 301)
        Me.TabbedControlGroup1.Name = "TabbedControlGroup1"
        Me.TabbedControlGroup1.SelectedTabPage = Me.LayoutControlGroup4
        Me.TabbedControlGroup1.SelectedTabPageIndex = 0
        Me.TabbedControlGroup1.Size = New System.Drawing.Size(824, 341)
        Me.TabbedControlGroup1.TabPages.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlGroup4, Me.LayoutControlGroup2, Me.LayoutControlGroup7, Me.LayoutControlGroup5, Me.LayoutControlGroup10, Me.LayoutControlGroup3, Me.LayoutControlGroupMiestoVysielania, Me.LayoutControlGroup6})
        '
        'LayoutControlGroup4
        '
        Me.LayoutControlGroup4.CaptionImage = CType(resources.GetObject("LayoutControlGroup4.CaptionImage"), System.Drawing.Image)
        resources.ApplyResources(Me.LayoutControlGroup4, "LayoutControlGroup4")
        Me.LayoutControlGroup4.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem4})
        Me.LayoutControlGroup4.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup4.Name = "LayoutControlGroup4"
        Me.LayoutControlGroup4.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup4.Size = New System.Drawing.Size(816, 308)
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.RtFpanelPoznamka
        resources.ApplyResources(Me.LayoutControlItem4, "LayoutControlItem4")
        Me.LayoutControlItem4.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(816, 308)
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem4.TextVisible = False
        '
        'LayoutControlGroup2
        '
        Me.LayoutControlGroup2.CaptionImage = CType(resources.GetObject("LayoutControlGroup2.CaptionImage"), System.Drawing.Image)
        resources.ApplyResources(Me.LayoutControlGroup2, "LayoutControlGroup2")
        Me.LayoutControlGroup2.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1})
        Me.LayoutControlGroup2.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup2.Name = "LayoutControlGroup2"
        Me.LayoutControlGroup2.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup2.Size = New System.Drawing.Size(816, 308)
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.PanelGridUlohy
        resources.ApplyResources(Me.LayoutControlItem1, "LayoutControlItem1")
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(816, 308)
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem1.TextVisible = False
        '
        'LayoutControlGroup7
        '
        Me.LayoutControlGroup7.CaptionImage = CType(resources.GetObject("LayoutControlGroup7.CaptionImage"), System.Drawing.Image)
        resources.ApplyResources(Me.LayoutControlGroup7, "LayoutControlGroup7")
        Me.LayoutControlGroup7.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem9})
        Me.LayoutControlGroup7.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup7.Name = "LayoutControlGroup7"
        Me.LayoutControlGroup7.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup7.Size = New System.Drawing.Size(816, 308)
        '
        'LayoutControlItem9
        '
        Me.LayoutControlItem9.Control = Me.UPanelGridProjekty
        resources.ApplyResources(Me.LayoutControlItem9, "LayoutControlItem9")
        Me.LayoutControlItem9.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem9.Name = "LayoutControlItem9"
        Me.LayoutControlItem9.Size = New System.Drawing.Size(816, 308)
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
        Me.LayoutControlGroup5.Size = New System.Drawing.Size(816, 308)
        '
        'LayoutControlItem6
        '
        Me.LayoutControlItem6.Control = Me.PanelGridPrilohy
        resources.ApplyResources(Me.LayoutControlItem6, "LayoutControlItem6")
        Me.LayoutControlItem6.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem6.Name = "LayoutControlItem6"
        Me.LayoutControlItem6.Size = New System.Drawing.Size(816, 308)
        Me.LayoutControlItem6.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem6.TextVisible = False
        '
        'LayoutControlGroup10
        '
        Me.LayoutControlGroup10.CaptionImage = CType(resources.GetObject("LayoutControlGroup10.CaptionImage"), System.Drawing.Image)
        resources.ApplyResources(Me.LayoutControlGroup10, "LayoutControlGroup10")
        Me.LayoutControlGroup10.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem13, Me.EmptySpaceItem1, Me.LayoutControlItem2, Me.LayoutControlItem3})
        Me.LayoutControlGroup10.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup10.Name = "LayoutControlGroup10"
        Me.LayoutControlGroup10.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup10.Size = New System.Drawing.Size(816, 308)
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
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        resources.ApplyResources(Me.EmptySpaceItem1, "EmptySpaceItem1")
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(0, 270)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(816, 38)
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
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
        Me.LayoutControlGroup3.Size = New System.Drawing.Size(816, 308)
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.Control = Me.UPanelOrganizaciaTree1
        resources.ApplyResources(Me.LayoutControlItem5, "LayoutControlItem5")
        Me.LayoutControlItem5.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem5.Name = "LayoutControlItem5"
        Me.LayoutControlItem5.Size = New System.Drawing.Size(816, 308)
        Me.LayoutControlItem5.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem5.TextVisible = False
        '
        'LayoutControlGroupMiestoVysielania
        '
        Me.LayoutControlGroupMiestoVysielania.CaptionImage = CType(resources.GetObject("LayoutControlGroupMiestoVysielania.CaptionImage"), System.Drawing.Image)
        resources.ApplyResources(Me.LayoutControlGroupMiestoVysielania, "LayoutControlGroupMiestoVysielania")
        Me.LayoutControlGroupMiestoVysielania.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem11})
        Me.LayoutControlGroupMiestoVysielania.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroupMiestoVysielania.Name = "LayoutControlGroupMiestoVysielania"
        Me.LayoutControlGroupMiestoVysielania.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroupMiestoVysielania.Size = New System.Drawing.Size(816, 308)
        '
        'LayoutControlItem11
        '
        Me.LayoutControlItem11.Control = Me.BLayoutControl2
        resources.ApplyResources(Me.LayoutControlItem11, "LayoutControlItem11")
        Me.LayoutControlItem11.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem11.Name = "LayoutControlItem11"
        Me.LayoutControlItem11.Size = New System.Drawing.Size(816, 308)
        Me.LayoutControlItem11.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem11.TextVisible = False
        '
        'LayoutControlGroup6
        '
        Me.LayoutControlGroup6.CaptionImage = My.Resources.Resources.VykazPrace
        resources.ApplyResources(Me.LayoutControlGroup6, "LayoutControlGroup6")
        Me.LayoutControlGroup6.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem14})
        Me.LayoutControlGroup6.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup6.Name = "LayoutControlGroup6"
        Me.LayoutControlGroup6.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup6.Size = New System.Drawing.Size(816, 308)
        '
        'LayoutControlItem14
        '
        Me.LayoutControlItem14.Control = Me.UPanelGridPraca
        resources.ApplyResources(Me.LayoutControlItem14, "LayoutControlItem14")
        Me.LayoutControlItem14.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem14.Name = "LayoutControlItem14"
        Me.LayoutControlItem14.Size = New System.Drawing.Size(816, 308)
        Me.LayoutControlItem14.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem14.TextVisible = False
        '
        'SplitterItem1
        '
        Me.SplitterItem1.AllowHotTrack = True
        resources.ApplyResources(Me.SplitterItem1, "SplitterItem1")
        Me.SplitterItem1.Location = New System.Drawing.Point(0, 296)
        Me.SplitterItem1.Name = "SplitterItem1"
        Me.SplitterItem1.Size = New System.Drawing.Size(824, 5)
        '
        'LayoutControlItem7
        '
        Me.LayoutControlItem7.Control = Me.UPanelGridProjekt
        resources.ApplyResources(Me.LayoutControlItem7, "LayoutControlItem7")
        Me.LayoutControlItem7.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem7.Name = "LayoutControlItem7"
        Me.LayoutControlItem7.Size = New System.Drawing.Size(824, 296)
        Me.LayoutControlItem7.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem7.TextVisible = False
        '
        'GridObchodnyPripad
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Name = "GridObchodnyPripad"
        CType(Me.RepositoryItemComboBoxVyber, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.BLayoutControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl2.ResumeLayout(False)
        CType(Me.Root, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroupVK, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroupUcastnici, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TabbedControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroupMiestoVysielania, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SplitterItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents LayoutControlGroup1 As bLayoutControlGroup
    Friend WithEvents BLayoutControl1 As bLayoutControl
    Friend WithEvents TabbedControlGroup1 As DevExpress.XtraLayout.TabbedControlGroup
    Friend WithEvents SplitterItem1 As bSplitterItem
    Friend WithEvents PanelGridPrilohy As uPanelGridFileEcoSun
    Friend WithEvents LayoutControlGroup7 As bLayoutControlGroup
    Friend WithEvents UPanelGridProjekty As uPanelGridProjekt
    Friend WithEvents LayoutControlItem9 As bLayoutControlItem
    Friend WithEvents uPanelGridZariadenie As uPanelGridZariadenie
    Friend WithEvents UPanelGridProjekt As uPanelGridProjekt
    Friend WithEvents LayoutControlItem7 As bLayoutControlItem
    Friend WithEvents LayoutControlGroup4 As bLayoutControlGroup
    Friend WithEvents PanelGridUlohy As uPanelGridUloha
    Friend WithEvents LayoutControlGroup2 As bLayoutControlGroup
    Friend WithEvents LayoutControlItem1 As bLayoutControlItem
    Friend WithEvents LayoutControlGroup5 As bLayoutControlGroup
    Friend WithEvents LayoutControlItem6 As bLayoutControlItem
    Friend WithEvents LayoutControlGroup10 As bLayoutControlGroup
    Friend WithEvents LayoutControlItem13 As bLayoutControlItem
    Friend WithEvents EmptySpaceItem1 As bEmptySpaceItem
    Friend WithEvents UPanelGridNadProjekt As uPanelGridProjekt
    Friend WithEvents LayoutControlItem2 As bLayoutControlItem
    Friend WithEvents UPanelGridOrganizacia As uPanelGridOrganizacia
    Friend WithEvents LayoutControlItem3 As bLayoutControlItem
    Friend WithEvents RtFpanelPoznamka As RTFpanel
    Friend WithEvents LayoutControlItem4 As bLayoutControlItem
    Friend WithEvents UPanelOrganizaciaTree1 As uPanelOrganizaciaTree
    Friend WithEvents LayoutControlGroup3 As bLayoutControlGroup
    Friend WithEvents LayoutControlItem5 As bLayoutControlItem
    Friend WithEvents UPanelGridUcastnici As uPanelGrid
    Friend WithEvents LayoutControlGroupUcastnici As bLayoutControlGroup
    Friend WithEvents LayoutControlItem8 As bLayoutControlItem
    Friend WithEvents UPanelControlsVK1 As uPanelControlsVK
    Friend WithEvents LayoutControlGroupVK As bLayoutControlGroup
    Friend WithEvents LayoutControlItem10 As bLayoutControlItem
    Friend WithEvents RepositoryItemComboBoxVyber As DevExpress.XtraEditors.Repository.RepositoryItemComboBox
    Friend WithEvents LayoutControlGroupMiestoVysielania As bLayoutControlGroup
    Friend WithEvents BLayoutControl2 As bLayoutControl
    Friend WithEvents Root As bLayoutControlGroup
    Friend WithEvents LayoutControlItem11 As bLayoutControlItem
    Friend WithEvents UPanelListViewMiestoVysielania As uPanelListViewMiestoVysielania
    Friend WithEvents LayoutControlItem12 As bLayoutControlItem
    Friend WithEvents LayoutControlGroup6 As bLayoutControlGroup
    Friend WithEvents UPanelGridPraca As uPanelGridPraca
    Friend WithEvents LayoutControlItem14 As bLayoutControlItem
End Class
