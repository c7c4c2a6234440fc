Namespace SelneRix.Win.Vtz
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class GridZariadeniePHPV3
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(GridZariadeniePHPV3))
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.UPanelGridPolozkyZariadenia = New ObneDor.EcoSun.Win.Vtz.uPanelGridPolozkyZariadenia()
        Me.UPanelGridPorucha = New ObneDor.EcoSun.Win.Vtz.uPanelGridPorucha()
        Me.UPanelGridDefiniciaPrehliadok = New ObneDor.EcoSun.Win.Vtz.uPanelGridPrehliadky()
        Me.UPanelGridZoznamDokumetnacie1 = New ObneDor.EcoSun.Win.Vtz.uPanelGridZoznamDokumentacie()
        Me.UPanelGridFilePrilohy = New ObneDor.Fw.Win.uPanelGridFile()
        Me.RepositoryItemComboBoxVyber = New DevExpress.XtraEditors.Repository.RepositoryItemComboBox()
        Me.RtFpanelPoznamky = New ObneDor.Fw.Win.RTFpanel()
        Me.UPanelGridPrehliadky = New ObneDor.EcoSun.Win.Vtz.uPanelGridPrehliadky()
        Me.UPanelGridZariadeniePHP1 = New ObneDor.EcoSun.Win.Vtz.uPanelGridZariadeniePHP()
        Me.UPanelGridNedostatky = New ObneDor.EcoSun.Win.Vtz.uPanelGridZoznamNedostatkovV3()
        Me.PanelObrazky = New ObneDor.SelneRix.Win.Vtz.PanelObrazkyDrahaVTZV3()
        Me.LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.TabbedControlGroup1 = New DevExpress.XtraLayout.TabbedControlGroup()
        Me.LayoutControlGroup2 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlGroup8 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem8 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlGroup5 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem5 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlGroup3 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem3 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlGroup6 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem6 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlGroup9 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem9 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlGroup7 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem7 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlGroupObrazky = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItemObrazky = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlGroupNova = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.SplitterItem1 = New ObneDor.Fw.Win.bSplitterItem()
        Me.LayoutControlGroupNedostatky = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItemNedostatky = New ObneDor.Fw.Win.bLayoutControlItem()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.RepositoryItemComboBoxVyber, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TabbedControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroupObrazky, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemObrazky, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroupNova, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SplitterItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroupNedostatky, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemNedostatky, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.BLayoutControl1.Controls.Add(Me.UPanelGridPrehliadky)
        Me.BLayoutControl1.Controls.Add(Me.UPanelGridZariadeniePHP1)
        Me.BLayoutControl1.Controls.Add(Me.UPanelGridNedostatky)
        Me.BLayoutControl1.Controls.Add(Me.PanelObrazky)
        resources.ApplyResources(Me.BLayoutControl1, "BLayoutControl1")
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(535, 309, 250, 350)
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
        Me.UPanelGridPolozkyZariadenia.GridStatusBar = CType(0, Byte)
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
        Me.UPanelGridPorucha.GridStatusBar = CType(0, Byte)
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
        Me.UPanelGridDefiniciaPrehliadok.GridStatusBar = CType(0, Byte)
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
        Me.UPanelGridZoznamDokumetnacie1.GridStatusBar = CType(0, Byte)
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
        Me.UPanelGridFilePrilohy.GridStatusBar = CType(0, Byte)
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
        'UPanelGridPrehliadky
        '
        Me.UPanelGridPrehliadky.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.UPanelGridPrehliadky.BarBackgroundColor = System.Drawing.Color.Transparent
        Me.UPanelGridPrehliadky.ChangeColumnsDict = Nothing
        Me.UPanelGridPrehliadky.DataObjectType = Nothing
        Me.UPanelGridPrehliadky.DataSource = Nothing
        Me.UPanelGridPrehliadky.DataTypeCollection = Nothing
        Me.UPanelGridPrehliadky.DC_Postfix = ""
        Me.UPanelGridPrehliadky.ExportImport = False
        Me.UPanelGridPrehliadky.filteringUIContext = Nothing
        Me.UPanelGridPrehliadky.FormatColumnsDict = Nothing
        Me.UPanelGridPrehliadky.GridID = Nothing
        Me.UPanelGridPrehliadky.GridStatusBar = CType(0, Byte)
        Me.UPanelGridPrehliadky.IsLinqDatasource = False
        Me.UPanelGridPrehliadky.jePrezeraciMod = False
        Me.UPanelGridPrehliadky.KontrolovatChybneSumare = False
        Me.UPanelGridPrehliadky.LinqIFSource = Nothing
        resources.ApplyResources(Me.UPanelGridPrehliadky, "UPanelGridPrehliadky")
        Me.UPanelGridPrehliadky.MaSumary = False
        Me.UPanelGridPrehliadky.NahradnyTypPreTlacak = Nothing
        Me.UPanelGridPrehliadky.Name = "UPanelGridPrehliadky"
        Me.UPanelGridPrehliadky.NazovPracovnehoPrvku = Nothing
        Me.UPanelGridPrehliadky.NechcemNacitavatPohlady = False
        Me.UPanelGridPrehliadky.NechcemSpravuFiltrov = False
        Me.UPanelGridPrehliadky.NedavatMesiacDoTextu = False
        Me.UPanelGridPrehliadky.NotSaveRestore = False
        Me.UPanelGridPrehliadky.oAplikaciaData = Nothing
        Me.UPanelGridPrehliadky.oAplikaciaWin = Nothing
        Me.UPanelGridPrehliadky.ObdobiePanelu = Nothing
        Me.UPanelGridPrehliadky.Oid = ""
        Me.UPanelGridPrehliadky.oStlpceHelper = Nothing
        Me.UPanelGridPrehliadky.ParentPanel = Nothing
        Me.UPanelGridPrehliadky.PivotForm = Nothing
        Me.UPanelGridPrehliadky.PomObjectType = Nothing
        Me.UPanelGridPrehliadky.PovolDragDropNaPaneli = False
        Me.UPanelGridPrehliadky.PriamaTlac = False
        Me.UPanelGridPrehliadky.QuickSearchEnabled = False
        Me.UPanelGridPrehliadky.RiadkovaEditacia = False
        Me.UPanelGridPrehliadky.RokVisible = False
        Me.UPanelGridPrehliadky.SchovavatTooBar = False
        Me.UPanelGridPrehliadky.SchovavatZalozku = True
        Me.UPanelGridPrehliadky.SpravcaRozlozeni = Nothing
        Me.UPanelGridPrehliadky.StlpcePostFix = Nothing
        Me.UPanelGridPrehliadky.StlpcePostFixPivot = Nothing
        Me.UPanelGridPrehliadky.Uow = Nothing
        Me.UPanelGridPrehliadky.UseQuickSearch = True
        Me.UPanelGridPrehliadky.ZakazKopia = False
        Me.UPanelGridPrehliadky.ZobrazitBarNadpis = True
        '
        'UPanelGridZariadeniePHP1
        '
        Me.UPanelGridZariadeniePHP1.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.UPanelGridZariadeniePHP1.BarBackgroundColor = System.Drawing.Color.Transparent
        Me.UPanelGridZariadeniePHP1.ChangeColumnsDict = Nothing
        Me.UPanelGridZariadeniePHP1.DataObjectType = Nothing
        Me.UPanelGridZariadeniePHP1.DataSource = Nothing
        Me.UPanelGridZariadeniePHP1.DataTypeCollection = Nothing
        Me.UPanelGridZariadeniePHP1.DC_Postfix = ""
        Me.UPanelGridZariadeniePHP1.ExportImport = False
        Me.UPanelGridZariadeniePHP1.filteringUIContext = Nothing
        Me.UPanelGridZariadeniePHP1.FormatColumnsDict = Nothing
        Me.UPanelGridZariadeniePHP1.GridID = Nothing
        Me.UPanelGridZariadeniePHP1.GridStatusBar = CType(0, Byte)
        Me.UPanelGridZariadeniePHP1.IsLinqDatasource = False
        Me.UPanelGridZariadeniePHP1.jePrezeraciMod = False
        Me.UPanelGridZariadeniePHP1.KontrolovatChybneSumare = False
        Me.UPanelGridZariadeniePHP1.LinqIFSource = Nothing
        resources.ApplyResources(Me.UPanelGridZariadeniePHP1, "UPanelGridZariadeniePHP1")
        Me.UPanelGridZariadeniePHP1.MaSumary = False
        Me.UPanelGridZariadeniePHP1.NahradnyTypPreTlacak = Nothing
        Me.UPanelGridZariadeniePHP1.Name = "UPanelGridZariadeniePHP1"
        Me.UPanelGridZariadeniePHP1.NazovPracovnehoPrvku = Nothing
        Me.UPanelGridZariadeniePHP1.NechcemNacitavatPohlady = False
        Me.UPanelGridZariadeniePHP1.NechcemSpravuFiltrov = False
        Me.UPanelGridZariadeniePHP1.NedavatMesiacDoTextu = False
        Me.UPanelGridZariadeniePHP1.NotSaveRestore = False
        Me.UPanelGridZariadeniePHP1.oAplikaciaData = Nothing
        Me.UPanelGridZariadeniePHP1.oAplikaciaWin = Nothing
        Me.UPanelGridZariadeniePHP1.ObdobiePanelu = Nothing
        Me.UPanelGridZariadeniePHP1.Oid = ""
        Me.UPanelGridZariadeniePHP1.oStlpceHelper = Nothing
        Me.UPanelGridZariadeniePHP1.ParentPanel = Nothing
        Me.UPanelGridZariadeniePHP1.PivotForm = Nothing
        Me.UPanelGridZariadeniePHP1.PomObjectType = Nothing
        Me.UPanelGridZariadeniePHP1.PovolDragDropNaPaneli = False
        Me.UPanelGridZariadeniePHP1.PriamaTlac = False
        Me.UPanelGridZariadeniePHP1.QuickSearchEnabled = False
        Me.UPanelGridZariadeniePHP1.RiadkovaEditacia = False
        Me.UPanelGridZariadeniePHP1.RokVisible = False
        Me.UPanelGridZariadeniePHP1.SchovavatTooBar = False
        Me.UPanelGridZariadeniePHP1.SchovavatZalozku = False
        Me.UPanelGridZariadeniePHP1.SpravcaRozlozeni = Nothing
        Me.UPanelGridZariadeniePHP1.StlpcePostFix = Nothing
        Me.UPanelGridZariadeniePHP1.StlpcePostFixPivot = Nothing
        Me.UPanelGridZariadeniePHP1.Uow = Nothing
        Me.UPanelGridZariadeniePHP1.UseQuickSearch = True
        Me.UPanelGridZariadeniePHP1.ZakazKopia = False
        Me.UPanelGridZariadeniePHP1.ZobrazitBarNadpis = True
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
        Me.UPanelGridNedostatky.GridStatusBar = CType(0, Byte)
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
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(731, 484)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.UPanelGridZariadeniePHP1
        resources.ApplyResources(Me.LayoutControlItem1, "LayoutControlItem1")
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(731, 292)
        Me.LayoutControlItem1.TextVisible = False
        '
        'TabbedControlGroup1
        '
        resources.ApplyResources(Me.TabbedControlGroup1, "TabbedControlGroup1")
        Me.TabbedControlGroup1.Location = New System.Drawing.Point(0, 302)
        Me.TabbedControlGroup1.Name = "TabbedControlGroup1"
        Me.TabbedControlGroup1.SelectedTabPage = Me.LayoutControlGroupNova
        Me.TabbedControlGroup1.Size = New System.Drawing.Size(731, 182)
        Me.TabbedControlGroup1.TabPages.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlGroup2, Me.LayoutControlGroupNedostatky, Me.LayoutControlGroup8, Me.LayoutControlGroup5, Me.LayoutControlGroup3, Me.LayoutControlGroup6, Me.LayoutControlGroup9, Me.LayoutControlGroup7, Me.LayoutControlGroupObrazky, Me.LayoutControlGroupNova})
        '
        'LayoutControlGroup2
        '
        Me.LayoutControlGroup2.CaptionImageOptions.Image = My.Resources.Resources.calendar_execute
        resources.ApplyResources(Me.LayoutControlGroup2, "LayoutControlGroup2")
        Me.LayoutControlGroup2.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem2})
        Me.LayoutControlGroup2.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup2.Name = "LayoutControlGroup2"
        Me.LayoutControlGroup2.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup2.Size = New System.Drawing.Size(727, 152)
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.UPanelGridPrehliadky
        resources.ApplyResources(Me.LayoutControlItem2, "LayoutControlItem2")
        Me.LayoutControlItem2.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(727, 152)
        Me.LayoutControlItem2.TextVisible = False
        '
        'LayoutControlGroup8
        '
        Me.LayoutControlGroup8.CaptionImageOptions.Image = My.Resources.Resources.Poruchy
        resources.ApplyResources(Me.LayoutControlGroup8, "LayoutControlGroup8")
        Me.LayoutControlGroup8.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem8})
        Me.LayoutControlGroup8.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup8.Name = "LayoutControlGroup8"
        Me.LayoutControlGroup8.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup8.Size = New System.Drawing.Size(727, 152)
        '
        'LayoutControlItem8
        '
        Me.LayoutControlItem8.Control = Me.UPanelGridPorucha
        resources.ApplyResources(Me.LayoutControlItem8, "LayoutControlItem8")
        Me.LayoutControlItem8.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem8.Name = "LayoutControlItem8"
        Me.LayoutControlItem8.Size = New System.Drawing.Size(727, 152)
        Me.LayoutControlItem8.TextVisible = False
        '
        'LayoutControlGroup5
        '
        Me.LayoutControlGroup5.CaptionImageOptions.Image = CType(resources.GetObject("LayoutControlGroup5.CaptionImageOptions.Image"), System.Drawing.Image)
        resources.ApplyResources(Me.LayoutControlGroup5, "LayoutControlGroup5")
        Me.LayoutControlGroup5.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem5})
        Me.LayoutControlGroup5.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup5.Name = "LayoutControlGroup5"
        Me.LayoutControlGroup5.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup5.Size = New System.Drawing.Size(727, 152)
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.Control = Me.UPanelGridFilePrilohy
        resources.ApplyResources(Me.LayoutControlItem5, "LayoutControlItem5")
        Me.LayoutControlItem5.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem5.Name = "LayoutControlItem5"
        Me.LayoutControlItem5.Size = New System.Drawing.Size(727, 152)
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
        Me.LayoutControlGroup3.Size = New System.Drawing.Size(727, 152)
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.RtFpanelPoznamky
        resources.ApplyResources(Me.LayoutControlItem3, "LayoutControlItem3")
        Me.LayoutControlItem3.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(727, 152)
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
        Me.LayoutControlGroup6.Size = New System.Drawing.Size(727, 152)
        '
        'LayoutControlItem6
        '
        Me.LayoutControlItem6.Control = Me.UPanelGridDefiniciaPrehliadok
        resources.ApplyResources(Me.LayoutControlItem6, "LayoutControlItem6")
        Me.LayoutControlItem6.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem6.Name = "LayoutControlItem6"
        Me.LayoutControlItem6.Size = New System.Drawing.Size(727, 152)
        Me.LayoutControlItem6.TextVisible = False
        '
        'LayoutControlGroup9
        '
        Me.LayoutControlGroup9.CaptionImageOptions.Image = My.Resources.Resources.VTZ_PolozkyZariadenia
        resources.ApplyResources(Me.LayoutControlGroup9, "LayoutControlGroup9")
        Me.LayoutControlGroup9.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem9})
        Me.LayoutControlGroup9.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup9.Name = "LayoutControlGroup9"
        Me.LayoutControlGroup9.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup9.Size = New System.Drawing.Size(727, 152)
        '
        'LayoutControlItem9
        '
        Me.LayoutControlItem9.Control = Me.UPanelGridPolozkyZariadenia
        resources.ApplyResources(Me.LayoutControlItem9, "LayoutControlItem9")
        Me.LayoutControlItem9.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem9.Name = "LayoutControlItem9"
        Me.LayoutControlItem9.Size = New System.Drawing.Size(727, 152)
        Me.LayoutControlItem9.TextVisible = False
        '
        'LayoutControlGroup7
        '
        Me.LayoutControlGroup7.CaptionImageOptions.Image = CType(resources.GetObject("LayoutControlGroup7.CaptionImageOptions.Image"), System.Drawing.Image)
        resources.ApplyResources(Me.LayoutControlGroup7, "LayoutControlGroup7")
        Me.LayoutControlGroup7.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem7})
        Me.LayoutControlGroup7.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup7.Name = "LayoutControlGroup7"
        Me.LayoutControlGroup7.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup7.Size = New System.Drawing.Size(727, 152)
        '
        'LayoutControlItem7
        '
        Me.LayoutControlItem7.Control = Me.UPanelGridZoznamDokumetnacie1
        resources.ApplyResources(Me.LayoutControlItem7, "LayoutControlItem7")
        Me.LayoutControlItem7.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem7.Name = "LayoutControlItem7"
        Me.LayoutControlItem7.Size = New System.Drawing.Size(727, 152)
        Me.LayoutControlItem7.TextVisible = False
        '
        'LayoutControlGroupObrazky
        '
        Me.LayoutControlGroupObrazky.CaptionImageOptions.Image = My.Resources.Resources.picture
        Me.LayoutControlGroupObrazky.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItemObrazky})
        Me.LayoutControlGroupObrazky.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroupObrazky.Name = "LayoutControlGroupObrazky"
        Me.LayoutControlGroupObrazky.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroupObrazky.Size = New System.Drawing.Size(727, 152)
        resources.ApplyResources(Me.LayoutControlGroupObrazky, "LayoutControlGroupObrazky")
        '
        'LayoutControlItemObrazky
        '
        Me.LayoutControlItemObrazky.Control = Me.PanelObrazky
        Me.LayoutControlItemObrazky.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItemObrazky.Name = "LayoutControlItemObrazky"
        Me.LayoutControlItemObrazky.Size = New System.Drawing.Size(727, 152)
        Me.LayoutControlItemObrazky.TextVisible = False
        '
        'LayoutControlGroupNova
        '
        Me.LayoutControlGroupNova.CaptionImageOptions.Image = My.Resources.Resources.options
        Me.LayoutControlGroupNova.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroupNova.Name = "LayoutControlGroupNova"
        Me.LayoutControlGroupNova.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroupNova.Size = New System.Drawing.Size(727, 152)
        resources.ApplyResources(Me.LayoutControlGroupNova, "LayoutControlGroupNova")
        '
        'SplitterItem1
        '
        resources.ApplyResources(Me.SplitterItem1, "SplitterItem1")
        Me.SplitterItem1.Location = New System.Drawing.Point(0, 292)
        Me.SplitterItem1.Name = "SplitterItem1"
        Me.SplitterItem1.Size = New System.Drawing.Size(731, 10)
        '
        'LayoutControlGroupNedostatky
        '
        Me.LayoutControlGroupNedostatky.CaptionImageOptions.Image = My.Resources.Resources.warning
        Me.LayoutControlGroupNedostatky.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItemNedostatky})
        Me.LayoutControlGroupNedostatky.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroupNedostatky.Name = "LayoutControlGroupNedostatky"
        Me.LayoutControlGroupNedostatky.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroupNedostatky.Size = New System.Drawing.Size(727, 152)
        resources.ApplyResources(Me.LayoutControlGroupNedostatky, "LayoutControlGroupNedostatky")
        '
        'LayoutControlItemNedostatky
        '
        Me.LayoutControlItemNedostatky.Control = Me.UPanelGridNedostatky
        Me.LayoutControlItemNedostatky.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItemNedostatky.Name = "LayoutControlItemNedostatky"
        Me.LayoutControlItemNedostatky.Size = New System.Drawing.Size(727, 152)
        Me.LayoutControlItemNedostatky.TextVisible = False
        '
        'GridZariadeniePHPV3
        '
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.BLayoutControl1)
        Me.IconOptions.Icon = CType(resources.GetObject("GridZariadeniePHPV3.IconOptions.Icon"), System.Drawing.Icon)
        Me.Name = "GridZariadeniePHPV3"
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.RepositoryItemComboBoxVyber, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TabbedControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroupObrazky, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemObrazky, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroupNova, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SplitterItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroupNedostatky, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemNedostatky, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents BLayoutControl1 As ObneDor.Fw.Win.bLayoutControl
    Friend WithEvents LayoutControlGroup1 As Fw.Win.bLayoutControlGroup
    Friend WithEvents UPanelGridZariadeniePHP1 As uPanelGridZariadeniePHP
    Friend WithEvents LayoutControlItem1 As Fw.Win.bLayoutControlItem
    Friend WithEvents UPanelGridPrehliadky As uPanelGridPrehliadky
    Friend WithEvents TabbedControlGroup1 As DevExpress.XtraLayout.TabbedControlGroup
    Friend WithEvents LayoutControlGroup2 As Fw.Win.bLayoutControlGroup
    Friend WithEvents LayoutControlItem2 As Fw.Win.bLayoutControlItem
    Friend WithEvents UPanelGridFilePrilohy As Fw.Win.uPanelGridFile
    Friend WithEvents RtFpanelPoznamky As Fw.Win.RTFpanel
    Friend WithEvents LayoutControlGroup3 As Fw.Win.bLayoutControlGroup
    Friend WithEvents LayoutControlItem3 As Fw.Win.bLayoutControlItem
    Friend WithEvents SplitterItem1 As Fw.Win.bSplitterItem
    Friend WithEvents LayoutControlGroup6 As Fw.Win.bLayoutControlGroup
    Friend WithEvents UPanelGridZoznamDokumetnacie1 As uPanelGridZoznamDokumentacie
    Private WithEvents RepositoryItemComboBoxVyber As DevExpress.XtraEditors.Repository.RepositoryItemComboBox
    Friend WithEvents LayoutControlGroup7 As Fw.Win.bLayoutControlGroup
    Friend WithEvents LayoutControlItem7 As Fw.Win.bLayoutControlItem
    Friend WithEvents UPanelGridDefiniciaPrehliadok As uPanelGridPrehliadky
    Friend WithEvents LayoutControlItem6 As Fw.Win.bLayoutControlItem
    Friend WithEvents UPanelGridPorucha As uPanelGridPorucha
    Friend WithEvents LayoutControlGroup8 As Fw.Win.bLayoutControlGroup
    Friend WithEvents LayoutControlItem8 As Fw.Win.bLayoutControlItem
    Friend WithEvents UPanelGridPolozkyZariadenia As uPanelGridPolozkyZariadenia
    Friend WithEvents LayoutControlGroup9 As Fw.Win.bLayoutControlGroup
    Friend WithEvents LayoutControlItem9 As Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlGroup5 As Fw.Win.bLayoutControlGroup
    Friend WithEvents LayoutControlItem5 As Fw.Win.bLayoutControlItem
    Friend WithEvents UPanelGridNedostatky As uPanelGridZoznamNedostatkovV3
    Friend WithEvents PanelObrazky As PanelObrazkyDrahaVTZV3
    Friend WithEvents LayoutControlGroupObrazky As Fw.Win.bLayoutControlGroup
    Friend WithEvents LayoutControlItemObrazky As Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlGroupNova As Fw.Win.bLayoutControlGroup
    Friend WithEvents LayoutControlGroupNedostatky As Fw.Win.bLayoutControlGroup
    Friend WithEvents LayoutControlItemNedostatky As Fw.Win.bLayoutControlItem
End Class
End Namespace
