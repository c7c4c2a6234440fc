Imports ObneDor.Fw.Win
Namespace SelneRix.Win.Vtz
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class GridZariadenieHydrantV3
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(GridZariadenieHydrantV3))
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.UPanelGridPolozkyZariadenia = New ObneDor.EcoSun.Win.Vtz.uPanelGridPolozkyZariadenia()
        Me.UPanelGridPorucha = New ObneDor.EcoSun.Win.Vtz.uPanelGridPorucha()
        Me.UPanelGridDefiniciaPrehliadok = New ObneDor.EcoSun.Win.Vtz.uPanelGridPrehliadky()
        Me.UPanelGridZoznamDokumetnacie1 = New ObneDor.EcoSun.Win.Vtz.uPanelGridZoznamDokumentacie()
        Me.UPanelGridFilePrilohy = New ObneDor.Fw.Win.uPanelGridFile()
        Me.RepositoryItemComboBoxVyber = New DevExpress.XtraEditors.Repository.RepositoryItemComboBox()
        Me.RtFpanelPoznamky = New ObneDor.Fw.Win.RTFpanel()
        Me.UPanelGridPrehliadky1 = New ObneDor.EcoSun.Win.Vtz.uPanelGridPrehliadky()
        Me.UPanelGridNedostatky = New ObneDor.EcoSun.Win.Vtz.uPanelGridZoznamNedostatkovV3()
        Me.PanelObrazky = New ObneDor.SelneRix.Win.Vtz.PanelObrazkyDrahaVTZV3()
        Me.LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.TabbedControlGroup1 = New DevExpress.XtraLayout.TabbedControlGroup()
        Me.LayoutControlGroupTechnickeParametre = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlGroup2 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlGroup8 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlGroup5 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem5 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlGroup3 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem3 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlGroup6 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlGroup9 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlGroup7 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlGroupNedostatky = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlGroupObrazky = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.SplitterItem1 = New ObneDor.Fw.Win.bSplitterItem()
        Me.UPanelGridZariadenieHydrant1 = New ObneDor.EcoSun.Win.Vtz.uPanelGridZariadenieHydrant()
        Me.TechParamHydrantV31 = New ObneDor.SelneRix.Win.Vtz.TechParamHydrantV3()
        Me.LayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemTechParamHydrantV3 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem8 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem6 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem9 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem7 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemNedostatky = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemObrazky = New ObneDor.Fw.Win.bLayoutControlItem()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.RepositoryItemComboBoxVyber, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TabbedControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroupTechnickeParametre, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroupNedostatky, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroupObrazky, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SplitterItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemTechParamHydrantV3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemNedostatky, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemObrazky, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BLayoutControl1
        '
        Me.BLayoutControl1.Controls.Add(Me.UPanelGridPolozkyZariadenia)
        Me.BLayoutControl1.Controls.Add(Me.UPanelGridPorucha)
        Me.BLayoutControl1.Controls.Add(Me.UPanelGridDefiniciaPrehliadok)
        Me.BLayoutControl1.Controls.Add(Me.UPanelGridZoznamDokumetnacie1)
        Me.BLayoutControl1.Controls.Add(Me.UPanelGridFilePrilohy)
        Me.BLayoutControl1.Controls.Add(Me.RtFpanelPoznamky)
        Me.BLayoutControl1.Controls.Add(Me.UPanelGridPrehliadky1)
        Me.BLayoutControl1.Controls.Add(Me.UPanelGridZariadenieHydrant1)
        Me.BLayoutControl1.Controls.Add(Me.UPanelGridNedostatky)
        Me.BLayoutControl1.Controls.Add(Me.PanelObrazky)
        Me.BLayoutControl1.Controls.Add(Me.TechParamHydrantV31)
        resources.ApplyResources(Me.BLayoutControl1, "BLayoutControl1")
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(517, 258, 250, 350)
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.OptionsView.UseSkinIndents = False
        Me.BLayoutControl1.Root = Me.LayoutControlGroup1
        Me.BLayoutControl1.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
        '
        'UPanelGridPolozkyZariadenia
        '
        Me.UPanelGridPolozkyZariadenia.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.UPanelGridPolozkyZariadenia.BarBackgroundColor = System.Drawing.Color.Transparent
        Me.UPanelGridPolozkyZariadenia.ChangeColumnsDict = Nothing
        Me.UPanelGridPolozkyZariadenia.DataObjectType = Nothing
        Me.UPanelGridPolozkyZariadenia.DataSource = Nothing
        Me.UPanelGridPolozkyZariadenia.DataTypeCollection = Nothing
        Me.UPanelGridPolozkyZariadenia.DC_Postfix = ""
        Me.UPanelGridPolozkyZariadenia.ExportImport = False
        Me.UPanelGridPolozkyZariadenia.filteringUIContext = Nothing
        Me.UPanelGridPolozkyZariadenia.FormatColumnsDict = Nothing
        Me.UPanelGridPolozkyZariadenia.GridID = Nothing
        Me.UPanelGridPolozkyZariadenia.GridStatusBar = 0
        Me.UPanelGridPolozkyZariadenia.IsLinqDatasource = False
        Me.UPanelGridPolozkyZariadenia.jePrezeraciMod = False
        Me.UPanelGridPolozkyZariadenia.KontrolovatChybneSumare = False
        Me.UPanelGridPolozkyZariadenia.LinqIFSource = Nothing
        resources.ApplyResources(Me.UPanelGridPolozkyZariadenia, "UPanelGridPolozkyZariadenia")
        Me.UPanelGridPolozkyZariadenia.MaSumary = False
        Me.UPanelGridPolozkyZariadenia.NahradnyTypPreTlacak = Nothing
        Me.UPanelGridPolozkyZariadenia.Name = "UPanelGridPolozkyZariadenia"
        Me.UPanelGridPolozkyZariadenia.NazovPracovnehoPrvku = Nothing
        Me.UPanelGridPolozkyZariadenia.NechcemNacitavatPohlady = False
        Me.UPanelGridPolozkyZariadenia.NechcemSpravuFiltrov = False
        Me.UPanelGridPolozkyZariadenia.NedavatMesiacDoTextu = False
        Me.UPanelGridPolozkyZariadenia.NotSaveRestore = False
        Me.UPanelGridPolozkyZariadenia.oAplikaciaData = Nothing
        Me.UPanelGridPolozkyZariadenia.oAplikaciaWin = Nothing
        Me.UPanelGridPolozkyZariadenia.ObdobiePanelu = Nothing
        Me.UPanelGridPolozkyZariadenia.Oid = ""
        Me.UPanelGridPolozkyZariadenia.oStlpceHelper = Nothing
        Me.UPanelGridPolozkyZariadenia.ParentPanel = Nothing
        Me.UPanelGridPolozkyZariadenia.PivotForm = Nothing
        Me.UPanelGridPolozkyZariadenia.PomObjectType = Nothing
        Me.UPanelGridPolozkyZariadenia.PovolDragDropNaPaneli = False
        Me.UPanelGridPolozkyZariadenia.PriamaTlac = False
        Me.UPanelGridPolozkyZariadenia.QuickSearchEnabled = False
        Me.UPanelGridPolozkyZariadenia.RiadkovaEditacia = False
        Me.UPanelGridPolozkyZariadenia.RokVisible = False
        Me.UPanelGridPolozkyZariadenia.SchovavatTooBar = False
        Me.UPanelGridPolozkyZariadenia.SchovavatZalozku = False
        Me.UPanelGridPolozkyZariadenia.SpravcaRozlozeni = Nothing
        Me.UPanelGridPolozkyZariadenia.StlpcePostFix = Nothing
        Me.UPanelGridPolozkyZariadenia.StlpcePostFixPivot = Nothing
        Me.UPanelGridPolozkyZariadenia.Uow = Nothing
        Me.UPanelGridPolozkyZariadenia.UseQuickSearch = True
        Me.UPanelGridPolozkyZariadenia.ZakazKopia = False
        Me.UPanelGridPolozkyZariadenia.ZobrazitBarNadpis = True
        '
        'UPanelGridPorucha
        '
        Me.UPanelGridPorucha.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.UPanelGridPorucha.BarBackgroundColor = System.Drawing.Color.Transparent
        Me.UPanelGridPorucha.ChangeColumnsDict = Nothing
        Me.UPanelGridPorucha.DataObjectType = Nothing
        Me.UPanelGridPorucha.DataSource = Nothing
        Me.UPanelGridPorucha.DataTypeCollection = Nothing
        Me.UPanelGridPorucha.DC_Postfix = ""
        Me.UPanelGridPorucha.ExportImport = False
        Me.UPanelGridPorucha.filteringUIContext = Nothing
        Me.UPanelGridPorucha.FormatColumnsDict = Nothing
        Me.UPanelGridPorucha.GridID = Nothing
        Me.UPanelGridPorucha.GridStatusBar = 0
        Me.UPanelGridPorucha.IsLinqDatasource = False
        Me.UPanelGridPorucha.jePrezeraciMod = False
        Me.UPanelGridPorucha.KontrolovatChybneSumare = False
        Me.UPanelGridPorucha.LinqIFSource = Nothing
        resources.ApplyResources(Me.UPanelGridPorucha, "UPanelGridPorucha")
        Me.UPanelGridPorucha.MaSumary = False
        Me.UPanelGridPorucha.NahradnyTypPreTlacak = Nothing
        Me.UPanelGridPorucha.Name = "UPanelGridPorucha"
        Me.UPanelGridPorucha.NazovPracovnehoPrvku = Nothing
        Me.UPanelGridPorucha.NechcemNacitavatPohlady = False
        Me.UPanelGridPorucha.NechcemSpravuFiltrov = False
        Me.UPanelGridPorucha.NedavatMesiacDoTextu = False
        Me.UPanelGridPorucha.NotSaveRestore = False
        Me.UPanelGridPorucha.oAplikaciaData = Nothing
        Me.UPanelGridPorucha.oAplikaciaWin = Nothing
        Me.UPanelGridPorucha.ObdobiePanelu = Nothing
        Me.UPanelGridPorucha.Oid = ""
        Me.UPanelGridPorucha.oStlpceHelper = Nothing
        Me.UPanelGridPorucha.ParentPanel = Nothing
        Me.UPanelGridPorucha.PivotForm = Nothing
        Me.UPanelGridPorucha.PomObjectType = Nothing
        Me.UPanelGridPorucha.PovolDragDropNaPaneli = False
        Me.UPanelGridPorucha.PriamaTlac = False
        Me.UPanelGridPorucha.QuickSearchEnabled = False
        Me.UPanelGridPorucha.RiadkovaEditacia = False
        Me.UPanelGridPorucha.RokVisible = False
        Me.UPanelGridPorucha.SchovavatTooBar = False
        Me.UPanelGridPorucha.SchovavatZalozku = True
        Me.UPanelGridPorucha.SpravcaRozlozeni = Nothing
        Me.UPanelGridPorucha.StlpcePostFix = Nothing
        Me.UPanelGridPorucha.StlpcePostFixPivot = Nothing
        Me.UPanelGridPorucha.Uow = Nothing
        Me.UPanelGridPorucha.UseQuickSearch = True
        Me.UPanelGridPorucha.ZakazKopia = False
        Me.UPanelGridPorucha.ZobrazitBarNadpis = True
        '
        'UPanelGridDefiniciaPrehliadok
        '
        Me.UPanelGridDefiniciaPrehliadok.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.UPanelGridDefiniciaPrehliadok.BarBackgroundColor = System.Drawing.Color.Transparent
        Me.UPanelGridDefiniciaPrehliadok.ChangeColumnsDict = Nothing
        Me.UPanelGridDefiniciaPrehliadok.DataObjectType = Nothing
        Me.UPanelGridDefiniciaPrehliadok.DataSource = Nothing
        Me.UPanelGridDefiniciaPrehliadok.DataTypeCollection = Nothing
        Me.UPanelGridDefiniciaPrehliadok.DC_Postfix = ""
        Me.UPanelGridDefiniciaPrehliadok.ExportImport = False
        Me.UPanelGridDefiniciaPrehliadok.filteringUIContext = Nothing
        Me.UPanelGridDefiniciaPrehliadok.FormatColumnsDict = Nothing
        Me.UPanelGridDefiniciaPrehliadok.GridID = Nothing
        Me.UPanelGridDefiniciaPrehliadok.GridStatusBar = 0
        Me.UPanelGridDefiniciaPrehliadok.IsLinqDatasource = False
        Me.UPanelGridDefiniciaPrehliadok.jePrezeraciMod = False
        Me.UPanelGridDefiniciaPrehliadok.KontrolovatChybneSumare = False
        Me.UPanelGridDefiniciaPrehliadok.LinqIFSource = Nothing
        resources.ApplyResources(Me.UPanelGridDefiniciaPrehliadok, "UPanelGridDefiniciaPrehliadok")
        Me.UPanelGridDefiniciaPrehliadok.MaSumary = False
        Me.UPanelGridDefiniciaPrehliadok.NahradnyTypPreTlacak = Nothing
        Me.UPanelGridDefiniciaPrehliadok.Name = "UPanelGridDefiniciaPrehliadok"
        Me.UPanelGridDefiniciaPrehliadok.NazovPracovnehoPrvku = Nothing
        Me.UPanelGridDefiniciaPrehliadok.NechcemNacitavatPohlady = False
        Me.UPanelGridDefiniciaPrehliadok.NechcemSpravuFiltrov = False
        Me.UPanelGridDefiniciaPrehliadok.NedavatMesiacDoTextu = False
        Me.UPanelGridDefiniciaPrehliadok.NotSaveRestore = False
        Me.UPanelGridDefiniciaPrehliadok.oAplikaciaData = Nothing
        Me.UPanelGridDefiniciaPrehliadok.oAplikaciaWin = Nothing
        Me.UPanelGridDefiniciaPrehliadok.ObdobiePanelu = Nothing
        Me.UPanelGridDefiniciaPrehliadok.Oid = ""
        Me.UPanelGridDefiniciaPrehliadok.oStlpceHelper = Nothing
        Me.UPanelGridDefiniciaPrehliadok.ParentPanel = Nothing
        Me.UPanelGridDefiniciaPrehliadok.PivotForm = Nothing
        Me.UPanelGridDefiniciaPrehliadok.PomObjectType = Nothing
        Me.UPanelGridDefiniciaPrehliadok.PovolDragDropNaPaneli = False
        Me.UPanelGridDefiniciaPrehliadok.PriamaTlac = False
        Me.UPanelGridDefiniciaPrehliadok.QuickSearchEnabled = False
        Me.UPanelGridDefiniciaPrehliadok.RiadkovaEditacia = False
        Me.UPanelGridDefiniciaPrehliadok.RokVisible = False
        Me.UPanelGridDefiniciaPrehliadok.SchovavatTooBar = False
        Me.UPanelGridDefiniciaPrehliadok.SchovavatZalozku = True
        Me.UPanelGridDefiniciaPrehliadok.SpravcaRozlozeni = Nothing
        Me.UPanelGridDefiniciaPrehliadok.StlpcePostFix = Nothing
        Me.UPanelGridDefiniciaPrehliadok.StlpcePostFixPivot = Nothing
        Me.UPanelGridDefiniciaPrehliadok.Uow = Nothing
        Me.UPanelGridDefiniciaPrehliadok.UseQuickSearch = True
        Me.UPanelGridDefiniciaPrehliadok.ZakazKopia = False
        Me.UPanelGridDefiniciaPrehliadok.ZobrazitBarNadpis = True
        '
        'UPanelGridZoznamDokumetnacie1
        '
        Me.UPanelGridZoznamDokumetnacie1.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.UPanelGridZoznamDokumetnacie1.BarBackgroundColor = System.Drawing.Color.Transparent
        Me.UPanelGridZoznamDokumetnacie1.ChangeColumnsDict = Nothing
        Me.UPanelGridZoznamDokumetnacie1.DataObjectType = Nothing
        Me.UPanelGridZoznamDokumetnacie1.DataSource = Nothing
        Me.UPanelGridZoznamDokumetnacie1.DataTypeCollection = Nothing
        Me.UPanelGridZoznamDokumetnacie1.DC_Postfix = ""
        Me.UPanelGridZoznamDokumetnacie1.ExportImport = False
        Me.UPanelGridZoznamDokumetnacie1.filteringUIContext = Nothing
        Me.UPanelGridZoznamDokumetnacie1.FormatColumnsDict = Nothing
        Me.UPanelGridZoznamDokumetnacie1.GridID = Nothing
        Me.UPanelGridZoznamDokumetnacie1.GridStatusBar = 0
        Me.UPanelGridZoznamDokumetnacie1.IsLinqDatasource = False
        Me.UPanelGridZoznamDokumetnacie1.jePrezeraciMod = False
        Me.UPanelGridZoznamDokumetnacie1.KontrolovatChybneSumare = False
        Me.UPanelGridZoznamDokumetnacie1.LinqIFSource = Nothing
        resources.ApplyResources(Me.UPanelGridZoznamDokumetnacie1, "UPanelGridZoznamDokumetnacie1")
        Me.UPanelGridZoznamDokumetnacie1.MaSumary = False
        Me.UPanelGridZoznamDokumetnacie1.NahradnyTypPreTlacak = Nothing
        Me.UPanelGridZoznamDokumetnacie1.Name = "UPanelGridZoznamDokumetnacie1"
        Me.UPanelGridZoznamDokumetnacie1.NazovPracovnehoPrvku = Nothing
        Me.UPanelGridZoznamDokumetnacie1.NechcemNacitavatPohlady = False
        Me.UPanelGridZoznamDokumetnacie1.NechcemSpravuFiltrov = False
        Me.UPanelGridZoznamDokumetnacie1.NedavatMesiacDoTextu = False
        Me.UPanelGridZoznamDokumetnacie1.NotSaveRestore = False
        Me.UPanelGridZoznamDokumetnacie1.oAplikaciaData = Nothing
        Me.UPanelGridZoznamDokumetnacie1.oAplikaciaWin = Nothing
        Me.UPanelGridZoznamDokumetnacie1.ObdobiePanelu = Nothing
        Me.UPanelGridZoznamDokumetnacie1.Oid = ""
        Me.UPanelGridZoznamDokumetnacie1.oStlpceHelper = Nothing
        Me.UPanelGridZoznamDokumetnacie1.ParentPanel = Nothing
        Me.UPanelGridZoznamDokumetnacie1.PivotForm = Nothing
        Me.UPanelGridZoznamDokumetnacie1.PomObjectType = Nothing
        Me.UPanelGridZoznamDokumetnacie1.PovolDragDropNaPaneli = False
        Me.UPanelGridZoznamDokumetnacie1.PriamaTlac = False
        Me.UPanelGridZoznamDokumetnacie1.QuickSearchEnabled = False
        Me.UPanelGridZoznamDokumetnacie1.RiadkovaEditacia = False
        Me.UPanelGridZoznamDokumetnacie1.RokVisible = False
        Me.UPanelGridZoznamDokumetnacie1.SchovavatTooBar = False
        Me.UPanelGridZoznamDokumetnacie1.SchovavatZalozku = False
        Me.UPanelGridZoznamDokumetnacie1.SpravcaRozlozeni = Nothing
        Me.UPanelGridZoznamDokumetnacie1.StlpcePostFix = Nothing
        Me.UPanelGridZoznamDokumetnacie1.StlpcePostFixPivot = Nothing
        Me.UPanelGridZoznamDokumetnacie1.Uow = Nothing
        Me.UPanelGridZoznamDokumetnacie1.UseQuickSearch = True
        Me.UPanelGridZoznamDokumetnacie1.ZakazKopia = False
        Me.UPanelGridZoznamDokumetnacie1.ZobrazitBarNadpis = True
        '
        'UPanelGridFilePrilohy
        '
        Me.UPanelGridFilePrilohy.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.UPanelGridFilePrilohy.BarBackgroundColor = System.Drawing.Color.Transparent
        Me.UPanelGridFilePrilohy.ChangeColumnsDict = Nothing
        Me.UPanelGridFilePrilohy.DataObjectType = Nothing
        Me.UPanelGridFilePrilohy.DataSource = Nothing
        Me.UPanelGridFilePrilohy.DataTypeCollection = Nothing
        Me.UPanelGridFilePrilohy.DC_Postfix = ""
        Me.UPanelGridFilePrilohy.ExportImport = False
        Me.UPanelGridFilePrilohy.filteringUIContext = Nothing
        Me.UPanelGridFilePrilohy.FormatColumnsDict = Nothing
        Me.UPanelGridFilePrilohy.GridID = Nothing
        Me.UPanelGridFilePrilohy.GridStatusBar = 0
        Me.UPanelGridFilePrilohy.IsLinqDatasource = False
        Me.UPanelGridFilePrilohy.jePrezeraciMod = False
        Me.UPanelGridFilePrilohy.KontrolovatChybneSumare = False
        Me.UPanelGridFilePrilohy.LinqIFSource = Nothing
        resources.ApplyResources(Me.UPanelGridFilePrilohy, "UPanelGridFilePrilohy")
        Me.UPanelGridFilePrilohy.MaSumary = False
        Me.UPanelGridFilePrilohy.NahradnyTypPreTlacak = Nothing
        Me.UPanelGridFilePrilohy.Name = "UPanelGridFilePrilohy"
        Me.UPanelGridFilePrilohy.NazovPracovnehoPrvku = Nothing
        Me.UPanelGridFilePrilohy.NechcemNacitavatPohlady = False
        Me.UPanelGridFilePrilohy.NechcemSpravuFiltrov = False
        Me.UPanelGridFilePrilohy.NedavatMesiacDoTextu = False
        Me.UPanelGridFilePrilohy.NotSaveRestore = False
        Me.UPanelGridFilePrilohy.oAplikaciaData = Nothing
        Me.UPanelGridFilePrilohy.oAplikaciaWin = Nothing
        Me.UPanelGridFilePrilohy.ObdobiePanelu = Nothing
        Me.UPanelGridFilePrilohy.Oid = ""
        Me.UPanelGridFilePrilohy.oStlpceHelper = Nothing
        Me.UPanelGridFilePrilohy.ParentForm1 = Me
        Me.UPanelGridFilePrilohy.ParentPanel = Nothing
        Me.UPanelGridFilePrilohy.PivotForm = Nothing
        Me.UPanelGridFilePrilohy.PomObjectType = Nothing
        Me.UPanelGridFilePrilohy.PovolDragDropNaPaneli = False
        Me.UPanelGridFilePrilohy.PriamaTlac = False
        Me.UPanelGridFilePrilohy.QuickSearchEnabled = False
        Me.UPanelGridFilePrilohy.RepositoryItemComboBoxVyber = Me.RepositoryItemComboBoxVyber
        Me.UPanelGridFilePrilohy.RiadkovaEditacia = False
        Me.UPanelGridFilePrilohy.RokVisible = False
        Me.UPanelGridFilePrilohy.SchovavatTooBar = False
        Me.UPanelGridFilePrilohy.SchovavatZalozku = False
        Me.UPanelGridFilePrilohy.SpravcaRozlozeni = Nothing
        Me.UPanelGridFilePrilohy.StlpcePostFix = Nothing
        Me.UPanelGridFilePrilohy.StlpcePostFixPivot = Nothing
        Me.UPanelGridFilePrilohy.Uow = Nothing
        Me.UPanelGridFilePrilohy.UseQuickSearch = True
        Me.UPanelGridFilePrilohy.ZakazKopia = False
        Me.UPanelGridFilePrilohy.ZobrazitBarNadpis = True
        '
        'RepositoryItemComboBoxVyber
        '
        resources.ApplyResources(Me.RepositoryItemComboBoxVyber, "RepositoryItemComboBoxVyber")
        Me.RepositoryItemComboBoxVyber.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("RepositoryItemComboBoxVyber.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines)), New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("RepositoryItemComboBoxVyber.Buttons1"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.RepositoryItemComboBoxVyber.Items.AddRange(New Object() {resources.GetString("RepositoryItemComboBoxVyber.Items"), resources.GetString("RepositoryItemComboBoxVyber.Items1"), resources.GetString("RepositoryItemComboBoxVyber.Items2"), resources.GetString("RepositoryItemComboBoxVyber.Items3")})
        Me.RepositoryItemComboBoxVyber.Name = "RepositoryItemComboBoxVyber"
        '
        'RtFpanelPoznamky
        '
        resources.ApplyResources(Me.RtFpanelPoznamky, "RtFpanelPoznamky")
        Me.RtFpanelPoznamky.Name = "RtFpanelPoznamky"
        Me.RtFpanelPoznamky.ParentPanel = Nothing
        Me.RtFpanelPoznamky.SablonaKluc = Nothing
        '
        'UPanelGridPrehliadky1
        '
        Me.UPanelGridPrehliadky1.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.UPanelGridPrehliadky1.BarBackgroundColor = System.Drawing.Color.Transparent
        Me.UPanelGridPrehliadky1.ChangeColumnsDict = Nothing
        Me.UPanelGridPrehliadky1.DataObjectType = Nothing
        Me.UPanelGridPrehliadky1.DataSource = Nothing
        Me.UPanelGridPrehliadky1.DataTypeCollection = Nothing
        Me.UPanelGridPrehliadky1.DC_Postfix = ""
        Me.UPanelGridPrehliadky1.ExportImport = False
        Me.UPanelGridPrehliadky1.filteringUIContext = Nothing
        Me.UPanelGridPrehliadky1.FormatColumnsDict = Nothing
        Me.UPanelGridPrehliadky1.GridID = Nothing
        Me.UPanelGridPrehliadky1.GridStatusBar = 0
        Me.UPanelGridPrehliadky1.IsLinqDatasource = False
        Me.UPanelGridPrehliadky1.jePrezeraciMod = False
        Me.UPanelGridPrehliadky1.KontrolovatChybneSumare = False
        Me.UPanelGridPrehliadky1.LinqIFSource = Nothing
        resources.ApplyResources(Me.UPanelGridPrehliadky1, "UPanelGridPrehliadky1")
        Me.UPanelGridPrehliadky1.MaSumary = False
        Me.UPanelGridPrehliadky1.NahradnyTypPreTlacak = Nothing
        Me.UPanelGridPrehliadky1.Name = "UPanelGridPrehliadky1"
        Me.UPanelGridPrehliadky1.NazovPracovnehoPrvku = Nothing
        Me.UPanelGridPrehliadky1.NechcemNacitavatPohlady = False
        Me.UPanelGridPrehliadky1.NechcemSpravuFiltrov = False
        Me.UPanelGridPrehliadky1.NedavatMesiacDoTextu = False
        Me.UPanelGridPrehliadky1.NotSaveRestore = False
        Me.UPanelGridPrehliadky1.oAplikaciaData = Nothing
        Me.UPanelGridPrehliadky1.oAplikaciaWin = Nothing
        Me.UPanelGridPrehliadky1.ObdobiePanelu = Nothing
        Me.UPanelGridPrehliadky1.Oid = ""
        Me.UPanelGridPrehliadky1.oStlpceHelper = Nothing
        Me.UPanelGridPrehliadky1.ParentPanel = Nothing
        Me.UPanelGridPrehliadky1.PivotForm = Nothing
        Me.UPanelGridPrehliadky1.PomObjectType = Nothing
        Me.UPanelGridPrehliadky1.PovolDragDropNaPaneli = False
        Me.UPanelGridPrehliadky1.PriamaTlac = False
        Me.UPanelGridPrehliadky1.QuickSearchEnabled = False
        Me.UPanelGridPrehliadky1.RiadkovaEditacia = False
        Me.UPanelGridPrehliadky1.RokVisible = False
        Me.UPanelGridPrehliadky1.SchovavatTooBar = False
        Me.UPanelGridPrehliadky1.SchovavatZalozku = True
        Me.UPanelGridPrehliadky1.SpravcaRozlozeni = Nothing
        Me.UPanelGridPrehliadky1.StlpcePostFix = Nothing
        Me.UPanelGridPrehliadky1.StlpcePostFixPivot = Nothing
        Me.UPanelGridPrehliadky1.Uow = Nothing
        Me.UPanelGridPrehliadky1.UseQuickSearch = True
        Me.UPanelGridPrehliadky1.ZakazKopia = False
        Me.UPanelGridPrehliadky1.ZobrazitBarNadpis = True
        '
        'UPanelGridNedostatky
        '
        Me.UPanelGridNedostatky.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.UPanelGridNedostatky.BarBackgroundColor = System.Drawing.Color.Transparent
        Me.UPanelGridNedostatky.ChangeColumnsDict = Nothing
        Me.UPanelGridNedostatky.DataObjectType = Nothing
        Me.UPanelGridNedostatky.DataSource = Nothing
        Me.UPanelGridNedostatky.DataTypeCollection = Nothing
        Me.UPanelGridNedostatky.DC_Postfix = ""
        Me.UPanelGridNedostatky.ExportImport = False
        Me.UPanelGridNedostatky.filteringUIContext = Nothing
        Me.UPanelGridNedostatky.FormatColumnsDict = Nothing
        Me.UPanelGridNedostatky.GridID = Nothing
        Me.UPanelGridNedostatky.GridStatusBar = 0
        Me.UPanelGridNedostatky.IsLinqDatasource = False
        Me.UPanelGridNedostatky.jePrezeraciMod = False
        Me.UPanelGridNedostatky.KontrolovatChybneSumare = False
        Me.UPanelGridNedostatky.LinqIFSource = Nothing
        resources.ApplyResources(Me.UPanelGridNedostatky, "UPanelGridNedostatky")
        Me.UPanelGridNedostatky.MaSumary = False
        Me.UPanelGridNedostatky.NahradnyTypPreTlacak = Nothing
        Me.UPanelGridNedostatky.Name = "UPanelGridNedostatky"
        Me.UPanelGridNedostatky.NazovPracovnehoPrvku = Nothing
        Me.UPanelGridNedostatky.NechcemNacitavatPohlady = False
        Me.UPanelGridNedostatky.NechcemSpravuFiltrov = False
        Me.UPanelGridNedostatky.NedavatMesiacDoTextu = False
        Me.UPanelGridNedostatky.NotSaveRestore = False
        Me.UPanelGridNedostatky.oAplikaciaData = Nothing
        Me.UPanelGridNedostatky.oAplikaciaWin = Nothing
        Me.UPanelGridNedostatky.ObdobiePanelu = Nothing
        Me.UPanelGridNedostatky.Oid = ""
        Me.UPanelGridNedostatky.oStlpceHelper = Nothing
        Me.UPanelGridNedostatky.ParentPanel = Nothing
        Me.UPanelGridNedostatky.PivotForm = Nothing
        Me.UPanelGridNedostatky.PomObjectType = Nothing
        Me.UPanelGridNedostatky.PovolDragDropNaPaneli = False
        Me.UPanelGridNedostatky.PriamaTlac = False
        Me.UPanelGridNedostatky.QuickSearchEnabled = False
        Me.UPanelGridNedostatky.RiadkovaEditacia = False
        Me.UPanelGridNedostatky.RokVisible = False
        Me.UPanelGridNedostatky.SchovavatTooBar = False
        Me.UPanelGridNedostatky.SchovavatZalozku = False
        Me.UPanelGridNedostatky.SpravcaRozlozeni = Nothing
        Me.UPanelGridNedostatky.StlpcePostFix = Nothing
        Me.UPanelGridNedostatky.StlpcePostFixPivot = Nothing
        Me.UPanelGridNedostatky.Uow = Nothing
        Me.UPanelGridNedostatky.UseQuickSearch = True
        Me.UPanelGridNedostatky.ZakazKopia = False
        Me.UPanelGridNedostatky.ZobrazitBarNadpis = True
        '
        'PanelObrazky
        '
        resources.ApplyResources(Me.PanelObrazky, "PanelObrazky")
        Me.PanelObrazky.Name = "PanelObrazky"
        Me.PanelObrazky.ParentPanel = Nothing
        '
        'LayoutControlGroup1
        '
        resources.ApplyResources(Me.LayoutControlGroup1, "LayoutControlGroup1")
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1, Me.TabbedControlGroup1, Me.SplitterItem1})
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(763, 511)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'TabbedControlGroup1
        '
        resources.ApplyResources(Me.TabbedControlGroup1, "TabbedControlGroup1")
        Me.TabbedControlGroup1.Location = New System.Drawing.Point(0, 307)
        Me.TabbedControlGroup1.Name = "TabbedControlGroup1"
        Me.TabbedControlGroup1.SelectedTabPage = Me.LayoutControlGroupTechnickeParametre
        Me.TabbedControlGroup1.Size = New System.Drawing.Size(763, 204)
        Me.TabbedControlGroup1.TabPages.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlGroup2, Me.LayoutControlGroup8, Me.LayoutControlGroup5, Me.LayoutControlGroup3, Me.LayoutControlGroup6, Me.LayoutControlGroup9, Me.LayoutControlGroup7, Me.LayoutControlGroupNedostatky, Me.LayoutControlGroupObrazky, Me.LayoutControlGroupTechnickeParametre})
        '
        'LayoutControlGroupTechnickeParametre
        '
        Me.LayoutControlGroupTechnickeParametre.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItemTechParamHydrantV3})
        Me.LayoutControlGroupTechnickeParametre.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroupTechnickeParametre.Name = "LayoutControlGroupTechnickeParametre"
        Me.LayoutControlGroupTechnickeParametre.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroupTechnickeParametre.Size = New System.Drawing.Size(759, 174)
        resources.ApplyResources(Me.LayoutControlGroupTechnickeParametre, "LayoutControlGroupTechnickeParametre")
        '
        'LayoutControlGroup2
        '
        Me.LayoutControlGroup2.CaptionImageOptions.Image = My.Resources.Resources.calendar_execute
        resources.ApplyResources(Me.LayoutControlGroup2, "LayoutControlGroup2")
        Me.LayoutControlGroup2.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem2})
        Me.LayoutControlGroup2.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup2.Name = "LayoutControlGroup2"
        Me.LayoutControlGroup2.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup2.Size = New System.Drawing.Size(759, 174)
        '
        'LayoutControlGroup8
        '
        Me.LayoutControlGroup8.CaptionImageOptions.Image = My.Resources.Resources.Poruchy
        resources.ApplyResources(Me.LayoutControlGroup8, "LayoutControlGroup8")
        Me.LayoutControlGroup8.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem8})
        Me.LayoutControlGroup8.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup8.Name = "LayoutControlGroup8"
        Me.LayoutControlGroup8.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup8.Size = New System.Drawing.Size(759, 174)
        '
        'LayoutControlGroup5
        '
        Me.LayoutControlGroup5.CaptionImageOptions.Image = CType(resources.GetObject("LayoutControlGroup5.CaptionImageOptions.Image"), System.Drawing.Image)
        resources.ApplyResources(Me.LayoutControlGroup5, "LayoutControlGroup5")
        Me.LayoutControlGroup5.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem5})
        Me.LayoutControlGroup5.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup5.Name = "LayoutControlGroup5"
        Me.LayoutControlGroup5.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup5.Size = New System.Drawing.Size(759, 174)
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.Control = Me.UPanelGridFilePrilohy
        resources.ApplyResources(Me.LayoutControlItem5, "LayoutControlItem5")
        Me.LayoutControlItem5.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem5.Name = "LayoutControlItem5"
        Me.LayoutControlItem5.Size = New System.Drawing.Size(759, 174)
        Me.LayoutControlItem5.TextVisible = False
        '
        'LayoutControlGroup3
        '
        Me.LayoutControlGroup3.CaptionImageOptions.Image = CType(resources.GetObject("LayoutControlGroup3.CaptionImageOptions.Image"), System.Drawing.Image)
        resources.ApplyResources(Me.LayoutControlGroup3, "LayoutControlGroup3")
        Me.LayoutControlGroup3.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem3})
        Me.LayoutControlGroup3.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup3.Name = "LayoutControlGroup3"
        Me.LayoutControlGroup3.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup3.Size = New System.Drawing.Size(759, 174)
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.RtFpanelPoznamky
        resources.ApplyResources(Me.LayoutControlItem3, "LayoutControlItem3")
        Me.LayoutControlItem3.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(759, 174)
        Me.LayoutControlItem3.TextVisible = False
        '
        'LayoutControlGroup6
        '
        Me.LayoutControlGroup6.CaptionImageOptions.Image = My.Resources.Resources.Schedule
        resources.ApplyResources(Me.LayoutControlGroup6, "LayoutControlGroup6")
        Me.LayoutControlGroup6.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem6})
        Me.LayoutControlGroup6.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup6.Name = "LayoutControlGroup6"
        Me.LayoutControlGroup6.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup6.Size = New System.Drawing.Size(759, 174)
        '
        'LayoutControlGroup9
        '
        Me.LayoutControlGroup9.CaptionImageOptions.Image = CType(resources.GetObject("LayoutControlGroup9.CaptionImageOptions.Image"), System.Drawing.Image)
        resources.ApplyResources(Me.LayoutControlGroup9, "LayoutControlGroup9")
        Me.LayoutControlGroup9.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem9})
        Me.LayoutControlGroup9.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup9.Name = "LayoutControlGroup9"
        Me.LayoutControlGroup9.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup9.Size = New System.Drawing.Size(759, 174)
        '
        'LayoutControlGroup7
        '
        Me.LayoutControlGroup7.CaptionImageOptions.Image = CType(resources.GetObject("LayoutControlGroup7.CaptionImageOptions.Image"), System.Drawing.Image)
        resources.ApplyResources(Me.LayoutControlGroup7, "LayoutControlGroup7")
        Me.LayoutControlGroup7.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem7})
        Me.LayoutControlGroup7.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup7.Name = "LayoutControlGroup7"
        Me.LayoutControlGroup7.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup7.Size = New System.Drawing.Size(759, 174)
        '
        'LayoutControlGroupNedostatky
        '
        Me.LayoutControlGroupNedostatky.CaptionImageOptions.Image = My.Resources.Resources.warning
        Me.LayoutControlGroupNedostatky.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItemNedostatky})
        Me.LayoutControlGroupNedostatky.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroupNedostatky.Name = "LayoutControlGroupNedostatky"
        Me.LayoutControlGroupNedostatky.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroupNedostatky.Size = New System.Drawing.Size(759, 174)
        resources.ApplyResources(Me.LayoutControlGroupNedostatky, "LayoutControlGroupNedostatky")
        '
        'LayoutControlGroupObrazky
        '
        Me.LayoutControlGroupObrazky.CaptionImageOptions.Image = My.Resources.Resources.picture
        Me.LayoutControlGroupObrazky.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItemObrazky})
        Me.LayoutControlGroupObrazky.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroupObrazky.Name = "LayoutControlGroupObrazky"
        Me.LayoutControlGroupObrazky.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroupObrazky.Size = New System.Drawing.Size(759, 174)
        resources.ApplyResources(Me.LayoutControlGroupObrazky, "LayoutControlGroupObrazky")
        '
        'SplitterItem1
        '
        resources.ApplyResources(Me.SplitterItem1, "SplitterItem1")
        Me.SplitterItem1.Location = New System.Drawing.Point(0, 297)
        Me.SplitterItem1.Name = "SplitterItem1"
        Me.SplitterItem1.Size = New System.Drawing.Size(763, 10)
        '
        'UPanelGridZariadenieHydrant1
        '
        Me.UPanelGridZariadenieHydrant1.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.UPanelGridZariadenieHydrant1.BarBackgroundColor = System.Drawing.Color.Transparent
        Me.UPanelGridZariadenieHydrant1.ChangeColumnsDict = Nothing
        Me.UPanelGridZariadenieHydrant1.DataObjectType = Nothing
        Me.UPanelGridZariadenieHydrant1.DataSource = Nothing
        Me.UPanelGridZariadenieHydrant1.DataTypeCollection = Nothing
        Me.UPanelGridZariadenieHydrant1.DC_Postfix = ""
        Me.UPanelGridZariadenieHydrant1.ExportImport = False
        Me.UPanelGridZariadenieHydrant1.filteringUIContext = Nothing
        Me.UPanelGridZariadenieHydrant1.FormatColumnsDict = Nothing
        Me.UPanelGridZariadenieHydrant1.GridID = Nothing
        Me.UPanelGridZariadenieHydrant1.GridStatusBar = 0
        Me.UPanelGridZariadenieHydrant1.IsLinqDatasource = False
        Me.UPanelGridZariadenieHydrant1.jePrezeraciMod = False
        Me.UPanelGridZariadenieHydrant1.KontrolovatChybneSumare = False
        Me.UPanelGridZariadenieHydrant1.LinqIFSource = Nothing
        resources.ApplyResources(Me.UPanelGridZariadenieHydrant1, "UPanelGridZariadenieHydrant1")
        Me.UPanelGridZariadenieHydrant1.MaSumary = False
        Me.UPanelGridZariadenieHydrant1.NahradnyTypPreTlacak = Nothing
        Me.UPanelGridZariadenieHydrant1.Name = "UPanelGridZariadenieHydrant1"
        Me.UPanelGridZariadenieHydrant1.NazovPracovnehoPrvku = Nothing
        Me.UPanelGridZariadenieHydrant1.NechcemNacitavatPohlady = False
        Me.UPanelGridZariadenieHydrant1.NechcemSpravuFiltrov = False
        Me.UPanelGridZariadenieHydrant1.NedavatMesiacDoTextu = False
        Me.UPanelGridZariadenieHydrant1.NotSaveRestore = False
        Me.UPanelGridZariadenieHydrant1.oAplikaciaData = Nothing
        Me.UPanelGridZariadenieHydrant1.oAplikaciaWin = Nothing
        Me.UPanelGridZariadenieHydrant1.ObdobiePanelu = Nothing
        Me.UPanelGridZariadenieHydrant1.Oid = ""
        Me.UPanelGridZariadenieHydrant1.oStlpceHelper = Nothing
        Me.UPanelGridZariadenieHydrant1.ParentPanel = Nothing
        Me.UPanelGridZariadenieHydrant1.PivotForm = Nothing
        Me.UPanelGridZariadenieHydrant1.PomObjectType = Nothing
        Me.UPanelGridZariadenieHydrant1.PovolDragDropNaPaneli = False
        Me.UPanelGridZariadenieHydrant1.PriamaTlac = False
        Me.UPanelGridZariadenieHydrant1.QuickSearchEnabled = False
        Me.UPanelGridZariadenieHydrant1.RiadkovaEditacia = False
        Me.UPanelGridZariadenieHydrant1.RokVisible = False
        Me.UPanelGridZariadenieHydrant1.SchovavatTooBar = False
        Me.UPanelGridZariadenieHydrant1.SchovavatZalozku = False
        Me.UPanelGridZariadenieHydrant1.SpravcaRozlozeni = Nothing
        Me.UPanelGridZariadenieHydrant1.StlpcePostFix = Nothing
        Me.UPanelGridZariadenieHydrant1.StlpcePostFixPivot = Nothing
        Me.UPanelGridZariadenieHydrant1.Uow = Nothing
        Me.UPanelGridZariadenieHydrant1.UseQuickSearch = True
        Me.UPanelGridZariadenieHydrant1.ZakazKopia = False
        Me.UPanelGridZariadenieHydrant1.ZobrazitBarNadpis = True
        '
        'TechParamHydrantV31
        '
        resources.ApplyResources(Me.TechParamHydrantV31, "TechParamHydrantV31")
        Me.TechParamHydrantV31.Name = "TechParamHydrantV31"
        Me.TechParamHydrantV31.ParentPanel = Nothing
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.UPanelGridZariadenieHydrant1
        resources.ApplyResources(Me.LayoutControlItem1, "LayoutControlItem1")
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(763, 297)
        Me.LayoutControlItem1.TextVisible = False
        '
        'LayoutControlItemTechParamHydrantV3
        '
        Me.LayoutControlItemTechParamHydrantV3.Control = Me.TechParamHydrantV31
        Me.LayoutControlItemTechParamHydrantV3.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItemTechParamHydrantV3.Name = "LayoutControlItemTechParamHydrantV3"
        Me.LayoutControlItemTechParamHydrantV3.Size = New System.Drawing.Size(759, 174)
        Me.LayoutControlItemTechParamHydrantV3.TextVisible = False
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.UPanelGridPrehliadky1
        resources.ApplyResources(Me.LayoutControlItem2, "LayoutControlItem2")
        Me.LayoutControlItem2.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(759, 174)
        Me.LayoutControlItem2.TextVisible = False
        '
        'LayoutControlItem8
        '
        Me.LayoutControlItem8.Control = Me.UPanelGridPorucha
        resources.ApplyResources(Me.LayoutControlItem8, "LayoutControlItem8")
        Me.LayoutControlItem8.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem8.Name = "LayoutControlItem8"
        Me.LayoutControlItem8.Size = New System.Drawing.Size(759, 174)
        Me.LayoutControlItem8.TextVisible = False
        '
        'LayoutControlItem6
        '
        Me.LayoutControlItem6.Control = Me.UPanelGridDefiniciaPrehliadok
        resources.ApplyResources(Me.LayoutControlItem6, "LayoutControlItem6")
        Me.LayoutControlItem6.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem6.Name = "LayoutControlItem6"
        Me.LayoutControlItem6.Size = New System.Drawing.Size(759, 174)
        Me.LayoutControlItem6.TextVisible = False
        '
        'LayoutControlItem9
        '
        Me.LayoutControlItem9.Control = Me.UPanelGridPolozkyZariadenia
        resources.ApplyResources(Me.LayoutControlItem9, "LayoutControlItem9")
        Me.LayoutControlItem9.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem9.Name = "LayoutControlItem9"
        Me.LayoutControlItem9.Size = New System.Drawing.Size(759, 174)
        Me.LayoutControlItem9.TextVisible = False
        '
        'LayoutControlItem7
        '
        Me.LayoutControlItem7.Control = Me.UPanelGridZoznamDokumetnacie1
        resources.ApplyResources(Me.LayoutControlItem7, "LayoutControlItem7")
        Me.LayoutControlItem7.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem7.Name = "LayoutControlItem7"
        Me.LayoutControlItem7.Size = New System.Drawing.Size(759, 174)
        Me.LayoutControlItem7.TextVisible = False
        '
        'LayoutControlItemNedostatky
        '
        Me.LayoutControlItemNedostatky.Control = Me.UPanelGridNedostatky
        Me.LayoutControlItemNedostatky.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItemNedostatky.Name = "LayoutControlItemNedostatky"
        Me.LayoutControlItemNedostatky.Size = New System.Drawing.Size(759, 174)
        Me.LayoutControlItemNedostatky.TextVisible = False
        '
        'LayoutControlItemObrazky
        '
        Me.LayoutControlItemObrazky.Control = Me.PanelObrazky
        Me.LayoutControlItemObrazky.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItemObrazky.Name = "LayoutControlItemObrazky"
        Me.LayoutControlItemObrazky.Size = New System.Drawing.Size(759, 174)
        Me.LayoutControlItemObrazky.TextVisible = False
        '
        'GridZariadenieHydrantV3
        '
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Name = "GridZariadenieHydrantV3"
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.RepositoryItemComboBoxVyber, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TabbedControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroupTechnickeParametre, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroupNedostatky, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroupObrazky, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SplitterItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemTechParamHydrantV3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemNedostatky, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemObrazky, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents BLayoutControl1 As bLayoutControl
    Friend WithEvents UPanelGridFilePrilohy As uPanelGridFile
    Friend WithEvents RtFpanelPoznamky As RTFpanel
    Friend WithEvents UPanelGridPrehliadky1 As uPanelGridPrehliadky
    Friend WithEvents UPanelGridZariadenieHydrant1 As uPanelGridZariadenieHydrant
    Friend WithEvents LayoutControlGroup1 As bLayoutControlGroup
    Friend WithEvents LayoutControlItem1 As bLayoutControlItem
    Friend WithEvents TabbedControlGroup1 As DevExpress.XtraLayout.TabbedControlGroup
    Friend WithEvents LayoutControlGroup2 As bLayoutControlGroup
    Friend WithEvents LayoutControlItem2 As bLayoutControlItem
    Friend WithEvents LayoutControlGroup3 As bLayoutControlGroup
    Friend WithEvents LayoutControlItem3 As bLayoutControlItem
    Friend WithEvents LayoutControlGroup6 As bLayoutControlGroup
    Friend WithEvents SplitterItem1 As bSplitterItem
    Friend WithEvents UPanelGridZoznamDokumetnacie1 As uPanelGridZoznamDokumentacie
    Private WithEvents RepositoryItemComboBoxVyber As DevExpress.XtraEditors.Repository.RepositoryItemComboBox
    Friend WithEvents LayoutControlGroup7 As bLayoutControlGroup
    Friend WithEvents LayoutControlItem7 As bLayoutControlItem
    Friend WithEvents UPanelGridDefiniciaPrehliadok As uPanelGridPrehliadky
    Friend WithEvents LayoutControlItem6 As bLayoutControlItem
    Friend WithEvents UPanelGridPorucha As uPanelGridPorucha
    Friend WithEvents LayoutControlGroup8 As bLayoutControlGroup
    Friend WithEvents LayoutControlItem8 As bLayoutControlItem
    Friend WithEvents UPanelGridPolozkyZariadenia As uPanelGridPolozkyZariadenia
    Friend WithEvents LayoutControlGroup9 As bLayoutControlGroup
    Friend WithEvents LayoutControlItem9 As bLayoutControlItem
    Friend WithEvents LayoutControlGroup5 As bLayoutControlGroup
    Friend WithEvents LayoutControlItem5 As bLayoutControlItem
    Friend WithEvents UPanelGridNedostatky As uPanelGridZoznamNedostatkovV3
    Friend WithEvents PanelObrazky As PanelObrazkyDrahaVTZV3
    Friend WithEvents LayoutControlGroupNedostatky As bLayoutControlGroup
    Friend WithEvents LayoutControlItemNedostatky As bLayoutControlItem
    Friend WithEvents LayoutControlGroupObrazky As bLayoutControlGroup
    Friend WithEvents LayoutControlItemObrazky As bLayoutControlItem
    Friend WithEvents LayoutControlGroupTechnickeParametre As bLayoutControlGroup
    Friend WithEvents TechParamHydrantV31 As TechParamHydrantV3
    Friend WithEvents LayoutControlItemTechParamHydrantV3 As bLayoutControlItem
End Class
End Namespace
