<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class GridWfsVyvoj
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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(GridWfsVyvoj))
        Me.RepositoryItemComboBoxVyber = New DevExpress.XtraEditors.Repository.RepositoryItemComboBox()
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.BSimpleButton1 = New ObneDor.Fw.Win.bSimpleButton()
        Me.UPanelGridUkonyKroku = New ObneDor.EcoSun.Win.uPanelGridWfsUkony()
        Me.UPanelGridFileDokumenty = New ObneDor.Fw.Win.uPanelGridFile()
        Me.UPanelGridKroky = New ObneDor.EcoSun.Win.uPanelGridWfsKrok()
        Me.UPanelGridAktualneUkony = New ObneDor.EcoSun.Win.uPanelGridWfsUkony()
        Me.UPanelGridWfs = New ObneDor.EcoSun.Win.uPanelGridWfs()
        Me.LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.SplitterItem1 = New ObneDor.Fw.Win.bSplitterItem()
        Me.TabbedControlGroup1 = New DevExpress.XtraLayout.TabbedControlGroup()
        Me.LayoutControlGroup3 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem5 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlGroup2 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem4 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.SplitterItem2 = New ObneDor.Fw.Win.bSplitterItem()
        Me.SplitterItem3 = New ObneDor.Fw.Win.bSplitterItem()
        Me.LayoutControlGroup4 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem3 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem6 = New ObneDor.Fw.Win.bLayoutControlItem()
        CType(Me.RepositoryItemComboBoxVyber, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SplitterItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TabbedControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SplitterItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SplitterItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.BLayoutControl1.Controls.Add(Me.BSimpleButton1)
        Me.BLayoutControl1.Controls.Add(Me.UPanelGridUkonyKroku)
        Me.BLayoutControl1.Controls.Add(Me.UPanelGridFileDokumenty)
        Me.BLayoutControl1.Controls.Add(Me.UPanelGridKroky)
        Me.BLayoutControl1.Controls.Add(Me.UPanelGridAktualneUkony)
        Me.BLayoutControl1.Controls.Add(Me.UPanelGridWfs)
        resources.ApplyResources(Me.BLayoutControl1, "BLayoutControl1")
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(515, 123, 250, 350)
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.OptionsView.UseSkinIndents = False
        Me.BLayoutControl1.Root = Me.LayoutControlGroup1
        '
        'BSimpleButton1
        '
        Me.BSimpleButton1.EnterIndex = 0
        Me.BSimpleButton1.EnterMoveNextControl = False
        Me.BSimpleButton1.EnterStop = False
        resources.ApplyResources(Me.BSimpleButton1, "BSimpleButton1")
        Me.BSimpleButton1.Name = "BSimpleButton1"
        Me.BSimpleButton1.StyleController = Me.BLayoutControl1
        '
        'UPanelGridUkonyKroku
        '
        Me.UPanelGridUkonyKroku.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.UPanelGridUkonyKroku.BarBackgroundColor = System.Drawing.Color.Transparent
        Me.UPanelGridUkonyKroku.ChangeColumnsDict = Nothing
        Me.UPanelGridUkonyKroku.DataObjectType = Nothing
        Me.UPanelGridUkonyKroku.DataSource = Nothing
        Me.UPanelGridUkonyKroku.DataTypeCollection = Nothing
        Me.UPanelGridUkonyKroku.DC_Postfix = ""
        Me.UPanelGridUkonyKroku.filteringUIContext = Nothing
        Me.UPanelGridUkonyKroku.FormatColumnsDict = Nothing
        Me.UPanelGridUkonyKroku.GridID = Nothing
        Me.UPanelGridUkonyKroku.GridStatusBar = 0
        Me.UPanelGridUkonyKroku.IsLinqDatasource = False
        Me.UPanelGridUkonyKroku.jePrezeraciMod = False
        Me.UPanelGridUkonyKroku.LinqIFSource = Nothing
        resources.ApplyResources(Me.UPanelGridUkonyKroku, "UPanelGridUkonyKroku")
        Me.UPanelGridUkonyKroku.MaSumary = False
        Me.UPanelGridUkonyKroku.Name = "UPanelGridUkonyKroku"
        Me.UPanelGridUkonyKroku.NazovPracovnehoPrvku = Nothing
        Me.UPanelGridUkonyKroku.NechcemNacitavatPohlady = False
        Me.UPanelGridUkonyKroku.NechcemSpravuFiltrov = False
        Me.UPanelGridUkonyKroku.NotSaveRestore = False
        Me.UPanelGridUkonyKroku.oAplikaciaData = Nothing
        Me.UPanelGridUkonyKroku.oAplikaciaWin = Nothing
        Me.UPanelGridUkonyKroku.ObdobiePanelu = Nothing
        Me.UPanelGridUkonyKroku.ParentPanel = Nothing
        Me.UPanelGridUkonyKroku.PivotForm = Nothing
        Me.UPanelGridUkonyKroku.PovolDragDropNaPaneli = False
        Me.UPanelGridUkonyKroku.PriamaTlac = False
        Me.UPanelGridUkonyKroku.QuickSearchEnabled = False
        Me.UPanelGridUkonyKroku.RiadkovaEditacia = False
        Me.UPanelGridUkonyKroku.RokVisible = False
        Me.UPanelGridUkonyKroku.SchovavatTooBar = False
        Me.UPanelGridUkonyKroku.SchovavatZalozku = False
        Me.UPanelGridUkonyKroku.SpravcaRozlozeni = Nothing
        Me.UPanelGridUkonyKroku.StlpcePostFix = Nothing
        Me.UPanelGridUkonyKroku.StlpcePostFixPivot = Nothing
        Me.UPanelGridUkonyKroku.Uow = Nothing
        Me.UPanelGridUkonyKroku.UseQuickSearch = True
        Me.UPanelGridUkonyKroku.ZakazKopia = False
        Me.UPanelGridUkonyKroku.ZobrazitBarNadpis = True
        '
        'UPanelGridFileDokumenty
        '
        Me.UPanelGridFileDokumenty.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.UPanelGridFileDokumenty.BarBackgroundColor = System.Drawing.Color.Transparent
        Me.UPanelGridFileDokumenty.ChangeColumnsDict = Nothing
        Me.UPanelGridFileDokumenty.DataObjectType = Nothing
        Me.UPanelGridFileDokumenty.DataSource = Nothing
        Me.UPanelGridFileDokumenty.DataTypeCollection = Nothing
        Me.UPanelGridFileDokumenty.DC_Postfix = ""
        Me.UPanelGridFileDokumenty.filteringUIContext = Nothing
        Me.UPanelGridFileDokumenty.FormatColumnsDict = Nothing
        Me.UPanelGridFileDokumenty.GridID = Nothing
        Me.UPanelGridFileDokumenty.GridStatusBar = 0
        Me.UPanelGridFileDokumenty.IsLinqDatasource = False
        Me.UPanelGridFileDokumenty.jePrezeraciMod = False
        Me.UPanelGridFileDokumenty.LinqIFSource = Nothing
        resources.ApplyResources(Me.UPanelGridFileDokumenty, "UPanelGridFileDokumenty")
        Me.UPanelGridFileDokumenty.MaSumary = False
        Me.UPanelGridFileDokumenty.Name = "UPanelGridFileDokumenty"
        Me.UPanelGridFileDokumenty.NazovPracovnehoPrvku = Nothing
        Me.UPanelGridFileDokumenty.NechcemNacitavatPohlady = False
        Me.UPanelGridFileDokumenty.NechcemSpravuFiltrov = False
        Me.UPanelGridFileDokumenty.NotSaveRestore = False
        Me.UPanelGridFileDokumenty.oAplikaciaData = Nothing
        Me.UPanelGridFileDokumenty.oAplikaciaWin = Nothing
        Me.UPanelGridFileDokumenty.ObdobiePanelu = Nothing
        Me.UPanelGridFileDokumenty.ParentForm1 = Me
        Me.UPanelGridFileDokumenty.ParentPanel = Nothing
        Me.UPanelGridFileDokumenty.PivotForm = Nothing
        Me.UPanelGridFileDokumenty.PovolDragDropNaPaneli = False
        Me.UPanelGridFileDokumenty.PriamaTlac = False
        Me.UPanelGridFileDokumenty.QuickSearchEnabled = False
        Me.UPanelGridFileDokumenty.RepositoryItemComboBoxVyber = Me.RepositoryItemComboBoxVyber
        Me.UPanelGridFileDokumenty.RiadkovaEditacia = False
        Me.UPanelGridFileDokumenty.RokVisible = False
        Me.UPanelGridFileDokumenty.SchovavatTooBar = False
        Me.UPanelGridFileDokumenty.SchovavatZalozku = False
        Me.UPanelGridFileDokumenty.SpravcaRozlozeni = Nothing
        Me.UPanelGridFileDokumenty.StlpcePostFix = Nothing
        Me.UPanelGridFileDokumenty.StlpcePostFixPivot = Nothing
        Me.UPanelGridFileDokumenty.Uow = Nothing
        Me.UPanelGridFileDokumenty.UseQuickSearch = True
        Me.UPanelGridFileDokumenty.ZakazKopia = False
        Me.UPanelGridFileDokumenty.ZobrazitBarNadpis = True
        '
        'UPanelGridKroky
        '
        Me.UPanelGridKroky.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.UPanelGridKroky.BarBackgroundColor = System.Drawing.Color.Transparent
        Me.UPanelGridKroky.ChangeColumnsDict = Nothing
        Me.UPanelGridKroky.DataObjectType = Nothing
        Me.UPanelGridKroky.DataSource = Nothing
        Me.UPanelGridKroky.DataTypeCollection = Nothing
        Me.UPanelGridKroky.DC_Postfix = ""
        Me.UPanelGridKroky.filteringUIContext = Nothing
        Me.UPanelGridKroky.FormatColumnsDict = Nothing
        Me.UPanelGridKroky.GridID = Nothing
        Me.UPanelGridKroky.GridStatusBar = 0
        Me.UPanelGridKroky.IsLinqDatasource = False
        Me.UPanelGridKroky.jePrezeraciMod = False
        Me.UPanelGridKroky.LinqIFSource = Nothing
        resources.ApplyResources(Me.UPanelGridKroky, "UPanelGridKroky")
        Me.UPanelGridKroky.MaSumary = False
        Me.UPanelGridKroky.Name = "UPanelGridKroky"
        Me.UPanelGridKroky.NazovPracovnehoPrvku = Nothing
        Me.UPanelGridKroky.NechcemNacitavatPohlady = False
        Me.UPanelGridKroky.NechcemSpravuFiltrov = False
        Me.UPanelGridKroky.NotSaveRestore = False
        Me.UPanelGridKroky.oAplikaciaData = Nothing
        Me.UPanelGridKroky.oAplikaciaWin = Nothing
        Me.UPanelGridKroky.ObdobiePanelu = Nothing
        Me.UPanelGridKroky.ParentPanel = Nothing
        Me.UPanelGridKroky.PivotForm = Nothing
        Me.UPanelGridKroky.PovolDragDropNaPaneli = False
        Me.UPanelGridKroky.PriamaTlac = False
        Me.UPanelGridKroky.QuickSearchEnabled = False
        Me.UPanelGridKroky.RiadkovaEditacia = False
        Me.UPanelGridKroky.RokVisible = False
        Me.UPanelGridKroky.SchovavatTooBar = False
        Me.UPanelGridKroky.SchovavatZalozku = False
        Me.UPanelGridKroky.SpravcaRozlozeni = Nothing
        Me.UPanelGridKroky.StlpcePostFix = Nothing
        Me.UPanelGridKroky.StlpcePostFixPivot = Nothing
        Me.UPanelGridKroky.Uow = Nothing
        Me.UPanelGridKroky.UseQuickSearch = True
        Me.UPanelGridKroky.ZakazKopia = False
        Me.UPanelGridKroky.ZobrazitBarNadpis = True
        '
        'UPanelGridAktualneUkony
        '
        Me.UPanelGridAktualneUkony.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.UPanelGridAktualneUkony.BarBackgroundColor = System.Drawing.Color.Transparent
        Me.UPanelGridAktualneUkony.ChangeColumnsDict = Nothing
        Me.UPanelGridAktualneUkony.DataObjectType = Nothing
        Me.UPanelGridAktualneUkony.DataSource = Nothing
        Me.UPanelGridAktualneUkony.DataTypeCollection = Nothing
        Me.UPanelGridAktualneUkony.DC_Postfix = ""
        Me.UPanelGridAktualneUkony.filteringUIContext = Nothing
        Me.UPanelGridAktualneUkony.FormatColumnsDict = Nothing
        Me.UPanelGridAktualneUkony.GridID = Nothing
        Me.UPanelGridAktualneUkony.GridStatusBar = 0
        Me.UPanelGridAktualneUkony.IsLinqDatasource = False
        Me.UPanelGridAktualneUkony.jePrezeraciMod = False
        Me.UPanelGridAktualneUkony.LinqIFSource = Nothing
        resources.ApplyResources(Me.UPanelGridAktualneUkony, "UPanelGridAktualneUkony")
        Me.UPanelGridAktualneUkony.MaSumary = False
        Me.UPanelGridAktualneUkony.Name = "UPanelGridAktualneUkony"
        Me.UPanelGridAktualneUkony.NazovPracovnehoPrvku = Nothing
        Me.UPanelGridAktualneUkony.NechcemNacitavatPohlady = False
        Me.UPanelGridAktualneUkony.NechcemSpravuFiltrov = False
        Me.UPanelGridAktualneUkony.NotSaveRestore = False
        Me.UPanelGridAktualneUkony.oAplikaciaData = Nothing
        Me.UPanelGridAktualneUkony.oAplikaciaWin = Nothing
        Me.UPanelGridAktualneUkony.ObdobiePanelu = Nothing
        Me.UPanelGridAktualneUkony.ParentPanel = Nothing
        Me.UPanelGridAktualneUkony.PivotForm = Nothing
        Me.UPanelGridAktualneUkony.PovolDragDropNaPaneli = False
        Me.UPanelGridAktualneUkony.PriamaTlac = False
        Me.UPanelGridAktualneUkony.QuickSearchEnabled = False
        Me.UPanelGridAktualneUkony.RiadkovaEditacia = False
        Me.UPanelGridAktualneUkony.RokVisible = False
        Me.UPanelGridAktualneUkony.SchovavatTooBar = False
        Me.UPanelGridAktualneUkony.SchovavatZalozku = False
        Me.UPanelGridAktualneUkony.SpravcaRozlozeni = Nothing
        Me.UPanelGridAktualneUkony.StlpcePostFix = Nothing
        Me.UPanelGridAktualneUkony.StlpcePostFixPivot = Nothing
        Me.UPanelGridAktualneUkony.Uow = Nothing
        Me.UPanelGridAktualneUkony.UseQuickSearch = True
        Me.UPanelGridAktualneUkony.ZakazKopia = False
        Me.UPanelGridAktualneUkony.ZobrazitBarNadpis = True
        '
        'UPanelGridWfs
        '
        Me.UPanelGridWfs.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.UPanelGridWfs.BarBackgroundColor = System.Drawing.Color.Transparent
        Me.UPanelGridWfs.ChangeColumnsDict = Nothing
        Me.UPanelGridWfs.DataObjectType = Nothing
        Me.UPanelGridWfs.DataSource = Nothing
        Me.UPanelGridWfs.DataTypeCollection = Nothing
        Me.UPanelGridWfs.DC_Postfix = ""
        Me.UPanelGridWfs.filteringUIContext = Nothing
        Me.UPanelGridWfs.FormatColumnsDict = Nothing
        Me.UPanelGridWfs.GridID = Nothing
        Me.UPanelGridWfs.GridStatusBar = 0
        Me.UPanelGridWfs.IsLinqDatasource = False
        Me.UPanelGridWfs.jePrezeraciMod = False
        Me.UPanelGridWfs.LinqIFSource = Nothing
        resources.ApplyResources(Me.UPanelGridWfs, "UPanelGridWfs")
        Me.UPanelGridWfs.MaSumary = False
        Me.UPanelGridWfs.Name = "UPanelGridWfs"
        Me.UPanelGridWfs.NazovPracovnehoPrvku = Nothing
        Me.UPanelGridWfs.NechcemNacitavatPohlady = False
        Me.UPanelGridWfs.NechcemSpravuFiltrov = False
        Me.UPanelGridWfs.NotSaveRestore = False
        Me.UPanelGridWfs.oAplikaciaData = Nothing
        Me.UPanelGridWfs.oAplikaciaWin = Nothing
        Me.UPanelGridWfs.ObdobiePanelu = Nothing
        Me.UPanelGridWfs.ParentPanel = Nothing
        Me.UPanelGridWfs.PivotForm = Nothing
        Me.UPanelGridWfs.PovolDragDropNaPaneli = False
        Me.UPanelGridWfs.PriamaTlac = False
        Me.UPanelGridWfs.QuickSearchEnabled = False
        Me.UPanelGridWfs.RiadkovaEditacia = False
        Me.UPanelGridWfs.RokVisible = False
        Me.UPanelGridWfs.SchovavatTooBar = False
        Me.UPanelGridWfs.SchovavatZalozku = False
        Me.UPanelGridWfs.SpravcaRozlozeni = Nothing
        Me.UPanelGridWfs.StlpcePostFix = Nothing
        Me.UPanelGridWfs.StlpcePostFixPivot = Nothing
        Me.UPanelGridWfs.Uow = Nothing
        Me.UPanelGridWfs.UseQuickSearch = True
        Me.UPanelGridWfs.ZakazKopia = False
        Me.UPanelGridWfs.ZobrazitBarNadpis = True
        '
        'LayoutControlGroup1
        '
        resources.ApplyResources(Me.LayoutControlGroup1, "LayoutControlGroup1")
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1, Me.SplitterItem1, Me.TabbedControlGroup1, Me.SplitterItem3, Me.LayoutControlGroup4})
        Me.LayoutControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(624, 480)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.UPanelGridWfs
        resources.ApplyResources(Me.LayoutControlItem1, "LayoutControlItem1")
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(316, 191)
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem1.TextVisible = False
        '
        'SplitterItem1
        '
        Me.SplitterItem1.AllowHotTrack = True
        Me.SplitterItem1.Location = New System.Drawing.Point(316, 0)
        Me.SplitterItem1.Name = "SplitterItem1"
        Me.SplitterItem1.Size = New System.Drawing.Size(5, 191)
        '
        'TabbedControlGroup1
        '
        Me.TabbedControlGroup1.Location = New System.Drawing.Point(0, 196)
        Me.TabbedControlGroup1.Name = "TabbedControlGroup1"
        Me.TabbedControlGroup1.SelectedTabPage = Me.LayoutControlGroup3
        Me.TabbedControlGroup1.SelectedTabPageIndex = 1
        Me.TabbedControlGroup1.Size = New System.Drawing.Size(624, 284)
        Me.TabbedControlGroup1.TabPages.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlGroup2, Me.LayoutControlGroup3})
        '
        'LayoutControlGroup3
        '
        Me.LayoutControlGroup3.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem5})
        Me.LayoutControlGroup3.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup3.Name = "LayoutControlGroup3"
        Me.LayoutControlGroup3.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup3.Size = New System.Drawing.Size(616, 254)
        resources.ApplyResources(Me.LayoutControlGroup3, "LayoutControlGroup3")
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.Control = Me.UPanelGridFileDokumenty
        Me.LayoutControlItem5.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem5.Name = "LayoutControlItem5"
        Me.LayoutControlItem5.Size = New System.Drawing.Size(616, 254)
        Me.LayoutControlItem5.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem5.TextVisible = False
        '
        'LayoutControlGroup2
        '
        Me.LayoutControlGroup2.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem4, Me.LayoutControlItem2, Me.SplitterItem2})
        Me.LayoutControlGroup2.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup2.Name = "LayoutControlGroup2"
        Me.LayoutControlGroup2.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup2.Size = New System.Drawing.Size(616, 254)
        resources.ApplyResources(Me.LayoutControlGroup2, "LayoutControlGroup2")
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.UPanelGridKroky
        Me.LayoutControlItem4.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(392, 254)
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem4.TextVisible = False
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.UPanelGridUkonyKroku
        Me.LayoutControlItem2.Location = New System.Drawing.Point(397, 0)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(219, 254)
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem2.TextVisible = False
        '
        'SplitterItem2
        '
        Me.SplitterItem2.AllowHotTrack = True
        Me.SplitterItem2.Location = New System.Drawing.Point(392, 0)
        Me.SplitterItem2.Name = "SplitterItem2"
        Me.SplitterItem2.Size = New System.Drawing.Size(5, 254)
        '
        'SplitterItem3
        '
        Me.SplitterItem3.AllowHotTrack = True
        Me.SplitterItem3.Location = New System.Drawing.Point(0, 191)
        Me.SplitterItem3.Name = "SplitterItem3"
        Me.SplitterItem3.Size = New System.Drawing.Size(624, 5)
        '
        'LayoutControlGroup4
        '
        Me.LayoutControlGroup4.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem3, Me.LayoutControlItem6})
        Me.LayoutControlGroup4.Location = New System.Drawing.Point(321, 0)
        Me.LayoutControlGroup4.Name = "LayoutControlGroup4"
        Me.LayoutControlGroup4.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup4.Size = New System.Drawing.Size(303, 191)
        resources.ApplyResources(Me.LayoutControlGroup4, "LayoutControlGroup4")
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.UPanelGridAktualneUkony
        Me.LayoutControlItem3.Location = New System.Drawing.Point(0, 32)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(297, 135)
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem3.TextVisible = False
        '
        'LayoutControlItem6
        '
        Me.LayoutControlItem6.Control = Me.BSimpleButton1
        Me.LayoutControlItem6.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem6.Name = "LayoutControlItem6"
        Me.LayoutControlItem6.Size = New System.Drawing.Size(297, 32)
        Me.LayoutControlItem6.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem6.TextVisible = False
        '
        'GridWfs
        '
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Name = "GridWfs"
        CType(Me.RepositoryItemComboBoxVyber, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SplitterItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TabbedControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SplitterItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SplitterItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents BLayoutControl1 As Fw.Win.bLayoutControl
    Friend WithEvents LayoutControlGroup1 As Fw.Win.bLayoutControlGroup
    Friend WithEvents LayoutControlItem1 As Fw.Win.bLayoutControlItem
    Friend WithEvents UPanelGridWfs As uPanelGridWfs
    Friend WithEvents UPanelGridAktualneUkony As uPanelGridWfsUkony
    Friend WithEvents LayoutControlItem3 As Fw.Win.bLayoutControlItem
    Friend WithEvents SplitterItem1 As Fw.Win.bSplitterItem
    Friend WithEvents UPanelGridUkonyKroku As uPanelGridWfsUkony
    Friend WithEvents UPanelGridFileDokumenty As Fw.Win.uPanelGridFile
    Friend WithEvents UPanelGridKroky As uPanelGridWfsKrok
    Friend WithEvents TabbedControlGroup1 As DevExpress.XtraLayout.TabbedControlGroup
    Friend WithEvents LayoutControlGroup2 As Fw.Win.bLayoutControlGroup
    Friend WithEvents LayoutControlItem4 As Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem2 As Fw.Win.bLayoutControlItem
    Friend WithEvents SplitterItem2 As Fw.Win.bSplitterItem
    Friend WithEvents LayoutControlGroup3 As Fw.Win.bLayoutControlGroup
    Friend WithEvents LayoutControlItem5 As Fw.Win.bLayoutControlItem
    Friend WithEvents SplitterItem3 As Fw.Win.bSplitterItem
    Friend WithEvents LayoutControlGroup4 As Fw.Win.bLayoutControlGroup
    Friend WithEvents RepositoryItemComboBoxVyber As DevExpress.XtraEditors.Repository.RepositoryItemComboBox
    Friend WithEvents BSimpleButton1 As Fw.Win.bSimpleButton
    Friend WithEvents LayoutControlItem6 As Fw.Win.bLayoutControlItem

End Class
