Namespace EcoSun.Win.Vtz
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class GridPrehliadky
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(GridPrehliadky))
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.UPanelGridMeranieRozvadzac = New ObneDor.Fw.Win.uPanelGrid()
        Me.UPanelGridKontrola1 = New ObneDor.EcoSun.Win.Vtz.uPanelGridKontrola()
        Me.UPanelGridPrehliadkyZariadeni = New ObneDor.EcoSun.Win.Vtz.uPanelGridPrehliadkyVsetky()
        Me.UPanelGridMeranie1 = New ObneDor.SelneRix.Win.Vtz.uPanelGridMeranie()
        Me.UPanelGridNedostatky = New ObneDor.EcoSun.Win.Vtz.uPanelGridNedostatok()
        Me.UPanelGridPraca = New ObneDor.SelneRix.Win.uPanelGridPraca()
        Me.RtFpanelPoznamky = New ObneDor.Fw.Win.RTFpanel()
        Me.UPanelGridFileFoto = New ObneDor.Fw.Win.uPanelGridFile()
        Me.RepositoryItemComboBoxVyber = New DevExpress.XtraEditors.Repository.RepositoryItemComboBox()
        Me.UPanelGridFilePrilohy = New ObneDor.Fw.Win.uPanelGridFile()
        Me.LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.TabbedControlGroup1 = New DevExpress.XtraLayout.TabbedControlGroup()
        Me.LayoutControlGroup5 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem5 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlGroup6 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem6 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlGroup7 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem7 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlGroup9 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem8 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlGroup8 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem9 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlGroup2 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlGroup3 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem3 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlGroup4 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem4 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.SplitterItem1 = New ObneDor.Fw.Win.bSplitterItem()
        Me.LayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.RepositoryItemComboBoxVyber, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TabbedControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SplitterItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BLayoutControl1
        '
        Me.BLayoutControl1.Controls.Add(Me.UPanelGridMeranieRozvadzac)
        Me.BLayoutControl1.Controls.Add(Me.UPanelGridKontrola1)
        Me.BLayoutControl1.Controls.Add(Me.UPanelGridPrehliadkyZariadeni)
        Me.BLayoutControl1.Controls.Add(Me.UPanelGridMeranie1)
        Me.BLayoutControl1.Controls.Add(Me.UPanelGridNedostatky)
        Me.BLayoutControl1.Controls.Add(Me.UPanelGridPraca)
        Me.BLayoutControl1.Controls.Add(Me.RtFpanelPoznamky)
        Me.BLayoutControl1.Controls.Add(Me.UPanelGridFileFoto)
        Me.BLayoutControl1.Controls.Add(Me.UPanelGridFilePrilohy)
        resources.ApplyResources(Me.BLayoutControl1, "BLayoutControl1")
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(508, 315, 250, 350)
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.OptionsView.UseSkinIndents = False
        Me.BLayoutControl1.Root = Me.LayoutControlGroup1
        '
        'UPanelGridMeranieRozvadzac
        '
        Me.UPanelGridMeranieRozvadzac.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.UPanelGridMeranieRozvadzac.ChangeColumnsDict = Nothing
        Me.UPanelGridMeranieRozvadzac.DataObjectType = Nothing
        Me.UPanelGridMeranieRozvadzac.DataSource = Nothing
        Me.UPanelGridMeranieRozvadzac.DataTypeCollection = Nothing
        Me.UPanelGridMeranieRozvadzac.DC_Postfix = ""
        Me.UPanelGridMeranieRozvadzac.filteringUIContext = Nothing
        Me.UPanelGridMeranieRozvadzac.FormatColumnsDict = Nothing
        Me.UPanelGridMeranieRozvadzac.GridID = Nothing
        Me.UPanelGridMeranieRozvadzac.GridStatusBar = CType(0, Long)
        Me.UPanelGridMeranieRozvadzac.IsLinqDatasource = False
        Me.UPanelGridMeranieRozvadzac.jePrezeraciMod = False
        Me.UPanelGridMeranieRozvadzac.LinqIFSource = Nothing
        resources.ApplyResources(Me.UPanelGridMeranieRozvadzac, "UPanelGridMeranieRozvadzac")
        Me.UPanelGridMeranieRozvadzac.MaSumary = False
        Me.UPanelGridMeranieRozvadzac.Name = "UPanelGridMeranieRozvadzac"
        Me.UPanelGridMeranieRozvadzac.NazovPracovnehoPrvku = Nothing
        Me.UPanelGridMeranieRozvadzac.NechcemNacitavatPohlady = False
        Me.UPanelGridMeranieRozvadzac.NechcemSpravuFiltrov = False
        Me.UPanelGridMeranieRozvadzac.NotSaveRestore = False
        Me.UPanelGridMeranieRozvadzac.oAplikaciaData = Nothing
        Me.UPanelGridMeranieRozvadzac.oAplikaciaWin = Nothing
        Me.UPanelGridMeranieRozvadzac.ObdobiePanelu = Nothing
        Me.UPanelGridMeranieRozvadzac.ParentPanel = Nothing
        Me.UPanelGridMeranieRozvadzac.PivotForm = Nothing
        Me.UPanelGridMeranieRozvadzac.PovolDragDropNaPaneli = False
        Me.UPanelGridMeranieRozvadzac.PriamaTlac = False
        Me.UPanelGridMeranieRozvadzac.QuickSearchEnabled = False
        Me.UPanelGridMeranieRozvadzac.RiadkovaEditacia = False
        Me.UPanelGridMeranieRozvadzac.RokVisible = False
        Me.UPanelGridMeranieRozvadzac.SchovavatTooBar = False
        Me.UPanelGridMeranieRozvadzac.SchovavatZalozku = False
        Me.UPanelGridMeranieRozvadzac.Uow = Nothing
        Me.UPanelGridMeranieRozvadzac.UseQuickSearch = True
        Me.UPanelGridMeranieRozvadzac.ZakazKopia = False
        '
        'UPanelGridKontrola1
        '
        Me.UPanelGridKontrola1.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.UPanelGridKontrola1.ChangeColumnsDict = Nothing
        Me.UPanelGridKontrola1.DataObjectType = Nothing
        Me.UPanelGridKontrola1.DataSource = Nothing
        Me.UPanelGridKontrola1.DataTypeCollection = Nothing
        Me.UPanelGridKontrola1.DC_Postfix = ""
        Me.UPanelGridKontrola1.filteringUIContext = Nothing
        Me.UPanelGridKontrola1.FormatColumnsDict = Nothing
        Me.UPanelGridKontrola1.GridID = Nothing
        Me.UPanelGridKontrola1.GridStatusBar = CType(0, Long)
        Me.UPanelGridKontrola1.IsLinqDatasource = False
        Me.UPanelGridKontrola1.jePrezeraciMod = False
        Me.UPanelGridKontrola1.LinqIFSource = Nothing
        resources.ApplyResources(Me.UPanelGridKontrola1, "UPanelGridKontrola1")
        Me.UPanelGridKontrola1.MaSumary = False
        Me.UPanelGridKontrola1.Name = "UPanelGridKontrola1"
        Me.UPanelGridKontrola1.NazovPracovnehoPrvku = Nothing
        Me.UPanelGridKontrola1.NechcemNacitavatPohlady = False
        Me.UPanelGridKontrola1.NechcemSpravuFiltrov = False
        Me.UPanelGridKontrola1.NotSaveRestore = False
        Me.UPanelGridKontrola1.oAplikaciaData = Nothing
        Me.UPanelGridKontrola1.oAplikaciaWin = Nothing
        Me.UPanelGridKontrola1.ObdobiePanelu = Nothing
        Me.UPanelGridKontrola1.ParentPanel = Nothing
        Me.UPanelGridKontrola1.PivotForm = Nothing
        Me.UPanelGridKontrola1.PovolDragDropNaPaneli = False
        Me.UPanelGridKontrola1.PriamaTlac = False
        Me.UPanelGridKontrola1.QuickSearchEnabled = False
        Me.UPanelGridKontrola1.RiadkovaEditacia = False
        Me.UPanelGridKontrola1.RokVisible = False
        Me.UPanelGridKontrola1.SchovavatTooBar = False
        Me.UPanelGridKontrola1.SchovavatZalozku = False
        Me.UPanelGridKontrola1.Uow = Nothing
        Me.UPanelGridKontrola1.UseQuickSearch = True
        Me.UPanelGridKontrola1.ZakazKopia = False
        '
        'UPanelGridPrehliadkyZariadeni
        '
        Me.UPanelGridPrehliadkyZariadeni.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.UPanelGridPrehliadkyZariadeni.ChangeColumnsDict = Nothing
        Me.UPanelGridPrehliadkyZariadeni.DataObjectType = Nothing
        Me.UPanelGridPrehliadkyZariadeni.DataSource = Nothing
        Me.UPanelGridPrehliadkyZariadeni.DataTypeCollection = Nothing
        Me.UPanelGridPrehliadkyZariadeni.DC_Postfix = ""
        Me.UPanelGridPrehliadkyZariadeni.filteringUIContext = Nothing
        Me.UPanelGridPrehliadkyZariadeni.FormatColumnsDict = Nothing
        Me.UPanelGridPrehliadkyZariadeni.GridID = Nothing
        Me.UPanelGridPrehliadkyZariadeni.GridStatusBar = CType(0, Long)
        Me.UPanelGridPrehliadkyZariadeni.IsLinqDatasource = False
        Me.UPanelGridPrehliadkyZariadeni.jePrezeraciMod = False
        Me.UPanelGridPrehliadkyZariadeni.LinqIFSource = Nothing
        resources.ApplyResources(Me.UPanelGridPrehliadkyZariadeni, "UPanelGridPrehliadkyZariadeni")
        Me.UPanelGridPrehliadkyZariadeni.MaSumary = False
        Me.UPanelGridPrehliadkyZariadeni.Name = "UPanelGridPrehliadkyZariadeni"
        Me.UPanelGridPrehliadkyZariadeni.NazovPracovnehoPrvku = Nothing
        Me.UPanelGridPrehliadkyZariadeni.NechcemNacitavatPohlady = False
        Me.UPanelGridPrehliadkyZariadeni.NechcemSpravuFiltrov = False
        Me.UPanelGridPrehliadkyZariadeni.NotSaveRestore = False
        Me.UPanelGridPrehliadkyZariadeni.oAplikaciaData = Nothing
        Me.UPanelGridPrehliadkyZariadeni.oAplikaciaWin = Nothing
        Me.UPanelGridPrehliadkyZariadeni.ObdobiePanelu = Nothing
        Me.UPanelGridPrehliadkyZariadeni.ParentPanel = Nothing
        Me.UPanelGridPrehliadkyZariadeni.PivotForm = Nothing
        Me.UPanelGridPrehliadkyZariadeni.PovolDragDropNaPaneli = False
        Me.UPanelGridPrehliadkyZariadeni.PriamaTlac = False
        Me.UPanelGridPrehliadkyZariadeni.QuickSearchEnabled = False
        Me.UPanelGridPrehliadkyZariadeni.RiadkovaEditacia = False
        Me.UPanelGridPrehliadkyZariadeni.RokVisible = False
        Me.UPanelGridPrehliadkyZariadeni.SchovavatTooBar = False
        Me.UPanelGridPrehliadkyZariadeni.SchovavatZalozku = True
        Me.UPanelGridPrehliadkyZariadeni.Uow = Nothing
        Me.UPanelGridPrehliadkyZariadeni.UseQuickSearch = True
        Me.UPanelGridPrehliadkyZariadeni.ZakazKopia = False
        '
        'UPanelGridMeranie1
        '
        Me.UPanelGridMeranie1.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.UPanelGridMeranie1.ChangeColumnsDict = Nothing
        Me.UPanelGridMeranie1.DataObjectType = Nothing
        Me.UPanelGridMeranie1.DataSource = Nothing
        Me.UPanelGridMeranie1.DataTypeCollection = Nothing
        Me.UPanelGridMeranie1.DC_Postfix = ""
        Me.UPanelGridMeranie1.filteringUIContext = Nothing
        Me.UPanelGridMeranie1.FormatColumnsDict = Nothing
        Me.UPanelGridMeranie1.GridID = Nothing
        Me.UPanelGridMeranie1.GridStatusBar = CType(0, Long)
        Me.UPanelGridMeranie1.IsLinqDatasource = False
        Me.UPanelGridMeranie1.jePrezeraciMod = False
        Me.UPanelGridMeranie1.LinqIFSource = Nothing
        resources.ApplyResources(Me.UPanelGridMeranie1, "UPanelGridMeranie1")
        Me.UPanelGridMeranie1.MaSumary = False
        Me.UPanelGridMeranie1.Name = "UPanelGridMeranie1"
        Me.UPanelGridMeranie1.NazovPracovnehoPrvku = Nothing
        Me.UPanelGridMeranie1.NechcemNacitavatPohlady = False
        Me.UPanelGridMeranie1.NechcemSpravuFiltrov = False
        Me.UPanelGridMeranie1.NotSaveRestore = False
        Me.UPanelGridMeranie1.oAplikaciaData = Nothing
        Me.UPanelGridMeranie1.oAplikaciaWin = Nothing
        Me.UPanelGridMeranie1.ObdobiePanelu = Nothing
        Me.UPanelGridMeranie1.ParentPanel = Nothing
        Me.UPanelGridMeranie1.PivotForm = Nothing
        Me.UPanelGridMeranie1.PovolDragDropNaPaneli = False
        Me.UPanelGridMeranie1.PriamaTlac = False
        Me.UPanelGridMeranie1.QuickSearchEnabled = False
        Me.UPanelGridMeranie1.RiadkovaEditacia = False
        Me.UPanelGridMeranie1.RokVisible = False
        Me.UPanelGridMeranie1.SchovavatTooBar = False
        Me.UPanelGridMeranie1.SchovavatZalozku = False
        Me.UPanelGridMeranie1.Uow = Nothing
        Me.UPanelGridMeranie1.UseQuickSearch = True
        Me.UPanelGridMeranie1.ZakazKopia = False
        '
        'UPanelGridNedostatky
        '
        Me.UPanelGridNedostatky.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.UPanelGridNedostatky.ChangeColumnsDict = Nothing
        Me.UPanelGridNedostatky.DataObjectType = Nothing
        Me.UPanelGridNedostatky.DataSource = Nothing
        Me.UPanelGridNedostatky.DataTypeCollection = Nothing
        Me.UPanelGridNedostatky.DC_Postfix = ""
        Me.UPanelGridNedostatky.filteringUIContext = Nothing
        Me.UPanelGridNedostatky.FormatColumnsDict = Nothing
        Me.UPanelGridNedostatky.GridID = Nothing
        Me.UPanelGridNedostatky.GridStatusBar = CType(0, Long)
        Me.UPanelGridNedostatky.IsLinqDatasource = False
        Me.UPanelGridNedostatky.jePrezeraciMod = False
        Me.UPanelGridNedostatky.LinqIFSource = Nothing
        resources.ApplyResources(Me.UPanelGridNedostatky, "UPanelGridNedostatky")
        Me.UPanelGridNedostatky.MaSumary = False
        Me.UPanelGridNedostatky.Name = "UPanelGridNedostatky"
        Me.UPanelGridNedostatky.NazovPracovnehoPrvku = Nothing
        Me.UPanelGridNedostatky.NechcemNacitavatPohlady = False
        Me.UPanelGridNedostatky.NechcemSpravuFiltrov = False
        Me.UPanelGridNedostatky.NotSaveRestore = False
        Me.UPanelGridNedostatky.oAplikaciaData = Nothing
        Me.UPanelGridNedostatky.oAplikaciaWin = Nothing
        Me.UPanelGridNedostatky.ObdobiePanelu = Nothing
        Me.UPanelGridNedostatky.ParentPanel = Nothing
        Me.UPanelGridNedostatky.PivotForm = Nothing
        Me.UPanelGridNedostatky.PovolDragDropNaPaneli = False
        Me.UPanelGridNedostatky.PriamaTlac = False
        Me.UPanelGridNedostatky.QuickSearchEnabled = False
        Me.UPanelGridNedostatky.RiadkovaEditacia = False
        Me.UPanelGridNedostatky.RokVisible = False
        Me.UPanelGridNedostatky.SchovavatTooBar = False
        Me.UPanelGridNedostatky.SchovavatZalozku = False
        Me.UPanelGridNedostatky.Uow = Nothing
        Me.UPanelGridNedostatky.UseQuickSearch = True
        Me.UPanelGridNedostatky.ZakazKopia = False
        '
        'UPanelGridPraca
        '
        Me.UPanelGridPraca.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.UPanelGridPraca.ChangeColumnsDict = Nothing
        Me.UPanelGridPraca.DataObjectType = Nothing
        Me.UPanelGridPraca.DataSource = Nothing
        Me.UPanelGridPraca.DataTypeCollection = Nothing
        Me.UPanelGridPraca.DC_Postfix = ""
        Me.UPanelGridPraca.filteringUIContext = Nothing
        Me.UPanelGridPraca.FormatColumnsDict = Nothing
        Me.UPanelGridPraca.GridID = Nothing
        Me.UPanelGridPraca.GridStatusBar = CType(0, Long)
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
        Me.UPanelGridPraca.SchovavatZalozku = False
        Me.UPanelGridPraca.Uow = Nothing
        Me.UPanelGridPraca.UseQuickSearch = True
        Me.UPanelGridPraca.ZakazKopia = False
        '
        'RtFpanelPoznamky
        '
        resources.ApplyResources(Me.RtFpanelPoznamky, "RtFpanelPoznamky")
        Me.RtFpanelPoznamky.Name = "RtFpanelPoznamky"
        Me.RtFpanelPoznamky.ParentPanel = Nothing
        '
        'UPanelGridFileFoto
        '
        Me.UPanelGridFileFoto.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.UPanelGridFileFoto.ChangeColumnsDict = Nothing
        Me.UPanelGridFileFoto.DataObjectType = Nothing
        Me.UPanelGridFileFoto.DataSource = Nothing
        Me.UPanelGridFileFoto.DataTypeCollection = Nothing
        Me.UPanelGridFileFoto.DC_Postfix = ""
        Me.UPanelGridFileFoto.filteringUIContext = Nothing
        Me.UPanelGridFileFoto.FormatColumnsDict = Nothing
        Me.UPanelGridFileFoto.GridID = Nothing
        Me.UPanelGridFileFoto.GridStatusBar = CType(0, Long)
        Me.UPanelGridFileFoto.IsLinqDatasource = False
        Me.UPanelGridFileFoto.jePrezeraciMod = False
        Me.UPanelGridFileFoto.LinqIFSource = Nothing
        resources.ApplyResources(Me.UPanelGridFileFoto, "UPanelGridFileFoto")
        Me.UPanelGridFileFoto.MaSumary = False
        Me.UPanelGridFileFoto.Name = "UPanelGridFileFoto"
        Me.UPanelGridFileFoto.NazovPracovnehoPrvku = Nothing
        Me.UPanelGridFileFoto.NechcemNacitavatPohlady = False
        Me.UPanelGridFileFoto.NechcemSpravuFiltrov = False
        Me.UPanelGridFileFoto.NotSaveRestore = False
        Me.UPanelGridFileFoto.oAplikaciaData = Nothing
        Me.UPanelGridFileFoto.oAplikaciaWin = Nothing
        Me.UPanelGridFileFoto.ObdobiePanelu = Nothing
        Me.UPanelGridFileFoto.ParentForm1 = Me
        Me.UPanelGridFileFoto.ParentPanel = Nothing
        Me.UPanelGridFileFoto.PivotForm = Nothing
        Me.UPanelGridFileFoto.PovolDragDropNaPaneli = False
        Me.UPanelGridFileFoto.PriamaTlac = False
        Me.UPanelGridFileFoto.QuickSearchEnabled = False
        Me.UPanelGridFileFoto.RepositoryItemComboBoxVyber = Me.RepositoryItemComboBoxVyber
        Me.UPanelGridFileFoto.RiadkovaEditacia = False
        Me.UPanelGridFileFoto.RokVisible = False
        Me.UPanelGridFileFoto.SchovavatTooBar = False
        Me.UPanelGridFileFoto.SchovavatZalozku = False
        Me.UPanelGridFileFoto.Uow = Nothing
        Me.UPanelGridFileFoto.UseQuickSearch = True
        Me.UPanelGridFileFoto.ZakazKopia = False
        '
        'RepositoryItemComboBoxVyber
        '
        resources.ApplyResources(Me.RepositoryItemComboBoxVyber, "RepositoryItemComboBoxVyber")
        Me.RepositoryItemComboBoxVyber.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("RepositoryItemComboBoxVyber.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines)), New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("RepositoryItemComboBoxVyber.Buttons1"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.RepositoryItemComboBoxVyber.Items.AddRange(New Object() {resources.GetString("RepositoryItemComboBoxVyber.Items"), resources.GetString("RepositoryItemComboBoxVyber.Items1"), resources.GetString("RepositoryItemComboBoxVyber.Items2"), resources.GetString("RepositoryItemComboBoxVyber.Items3")})
        Me.RepositoryItemComboBoxVyber.Name = "RepositoryItemComboBoxVyber"
        '
        'UPanelGridFilePrilohy
        '
        Me.UPanelGridFilePrilohy.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.UPanelGridFilePrilohy.ChangeColumnsDict = Nothing
        Me.UPanelGridFilePrilohy.DataObjectType = Nothing
        Me.UPanelGridFilePrilohy.DataSource = Nothing
        Me.UPanelGridFilePrilohy.DataTypeCollection = Nothing
        Me.UPanelGridFilePrilohy.DC_Postfix = ""
        Me.UPanelGridFilePrilohy.filteringUIContext = Nothing
        Me.UPanelGridFilePrilohy.FormatColumnsDict = Nothing
        Me.UPanelGridFilePrilohy.GridID = Nothing
        Me.UPanelGridFilePrilohy.GridStatusBar = CType(0, Long)
        Me.UPanelGridFilePrilohy.IsLinqDatasource = False
        Me.UPanelGridFilePrilohy.jePrezeraciMod = False
        Me.UPanelGridFilePrilohy.LinqIFSource = Nothing
        resources.ApplyResources(Me.UPanelGridFilePrilohy, "UPanelGridFilePrilohy")
        Me.UPanelGridFilePrilohy.MaSumary = False
        Me.UPanelGridFilePrilohy.Name = "UPanelGridFilePrilohy"
        Me.UPanelGridFilePrilohy.NazovPracovnehoPrvku = Nothing
        Me.UPanelGridFilePrilohy.NechcemNacitavatPohlady = False
        Me.UPanelGridFilePrilohy.NechcemSpravuFiltrov = False
        Me.UPanelGridFilePrilohy.NotSaveRestore = False
        Me.UPanelGridFilePrilohy.oAplikaciaData = Nothing
        Me.UPanelGridFilePrilohy.oAplikaciaWin = Nothing
        Me.UPanelGridFilePrilohy.ObdobiePanelu = Nothing
        Me.UPanelGridFilePrilohy.ParentForm1 = Me
        Me.UPanelGridFilePrilohy.ParentPanel = Nothing
        Me.UPanelGridFilePrilohy.PivotForm = Nothing
        Me.UPanelGridFilePrilohy.PovolDragDropNaPaneli = False
        Me.UPanelGridFilePrilohy.PriamaTlac = False
        Me.UPanelGridFilePrilohy.QuickSearchEnabled = False
        Me.UPanelGridFilePrilohy.RepositoryItemComboBoxVyber = Me.RepositoryItemComboBoxVyber
        Me.UPanelGridFilePrilohy.RiadkovaEditacia = False
        Me.UPanelGridFilePrilohy.RokVisible = False
        Me.UPanelGridFilePrilohy.SchovavatTooBar = False
        Me.UPanelGridFilePrilohy.SchovavatZalozku = False
        Me.UPanelGridFilePrilohy.Uow = Nothing
        Me.UPanelGridFilePrilohy.UseQuickSearch = True
        Me.UPanelGridFilePrilohy.ZakazKopia = False
        '
        'LayoutControlGroup1
        '
        resources.ApplyResources(Me.LayoutControlGroup1, "LayoutControlGroup1")
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.TabbedControlGroup1, Me.SplitterItem1, Me.LayoutControlItem1})
        Me.LayoutControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(784, 562)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'TabbedControlGroup1
        '
        resources.ApplyResources(Me.TabbedControlGroup1, "TabbedControlGroup1")
        Me.TabbedControlGroup1.Location = New System.Drawing.Point(0, 310)
        Me.TabbedControlGroup1.Name = "TabbedControlGroup1"
        Me.TabbedControlGroup1.SelectedTabPage = Me.LayoutControlGroup5
        Me.TabbedControlGroup1.SelectedTabPageIndex = 0
        Me.TabbedControlGroup1.Size = New System.Drawing.Size(784, 252)
        Me.TabbedControlGroup1.TabPages.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlGroup5, Me.LayoutControlGroup6, Me.LayoutControlGroup7, Me.LayoutControlGroup9, Me.LayoutControlGroup8, Me.LayoutControlGroup2, Me.LayoutControlGroup3, Me.LayoutControlGroup4})
        '
        'LayoutControlGroup5
        '
        Me.LayoutControlGroup5.CaptionImage = My.Resources.Resources.VykazPrace
        resources.ApplyResources(Me.LayoutControlGroup5, "LayoutControlGroup5")
        Me.LayoutControlGroup5.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem5})
        Me.LayoutControlGroup5.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup5.Name = "LayoutControlGroup5"
        Me.LayoutControlGroup5.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup5.Size = New System.Drawing.Size(776, 219)
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.Control = Me.UPanelGridPraca
        resources.ApplyResources(Me.LayoutControlItem5, "LayoutControlItem5")
        Me.LayoutControlItem5.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem5.Name = "LayoutControlItem5"
        Me.LayoutControlItem5.Size = New System.Drawing.Size(776, 219)
        Me.LayoutControlItem5.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem5.TextVisible = False
        '
        'LayoutControlGroup6
        '
        Me.LayoutControlGroup6.CaptionImage = My.Resources.Resources.warning
        resources.ApplyResources(Me.LayoutControlGroup6, "LayoutControlGroup6")
        Me.LayoutControlGroup6.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem6})
        Me.LayoutControlGroup6.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup6.Name = "LayoutControlGroup6"
        Me.LayoutControlGroup6.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup6.Size = New System.Drawing.Size(776, 219)
        '
        'LayoutControlItem6
        '
        Me.LayoutControlItem6.Control = Me.UPanelGridNedostatky
        resources.ApplyResources(Me.LayoutControlItem6, "LayoutControlItem6")
        Me.LayoutControlItem6.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem6.Name = "LayoutControlItem6"
        Me.LayoutControlItem6.Size = New System.Drawing.Size(776, 219)
        Me.LayoutControlItem6.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem6.TextVisible = False
        '
        'LayoutControlGroup7
        '
        Me.LayoutControlGroup7.CaptionImage = My.Resources.Resources.tool_ruler2
        resources.ApplyResources(Me.LayoutControlGroup7, "LayoutControlGroup7")
        Me.LayoutControlGroup7.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem7})
        Me.LayoutControlGroup7.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup7.Name = "LayoutControlGroup7"
        Me.LayoutControlGroup7.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup7.Size = New System.Drawing.Size(776, 219)
        '
        'LayoutControlItem7
        '
        Me.LayoutControlItem7.Control = Me.UPanelGridMeranie1
        resources.ApplyResources(Me.LayoutControlItem7, "LayoutControlItem7")
        Me.LayoutControlItem7.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem7.Name = "LayoutControlItem7"
        Me.LayoutControlItem7.Size = New System.Drawing.Size(776, 219)
        Me.LayoutControlItem7.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem7.TextVisible = False
        '
        'LayoutControlGroup9
        '
        Me.LayoutControlGroup9.CaptionImage = My.Resources.Resources.tool_ruler2
        Me.LayoutControlGroup9.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem8})
        Me.LayoutControlGroup9.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup9.Name = "LayoutControlGroup9"
        Me.LayoutControlGroup9.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup9.Size = New System.Drawing.Size(776, 219)
        resources.ApplyResources(Me.LayoutControlGroup9, "LayoutControlGroup9")
        '
        'LayoutControlItem8
        '
        Me.LayoutControlItem8.Control = Me.UPanelGridMeranieRozvadzac
        Me.LayoutControlItem8.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem8.Name = "LayoutControlItem8"
        Me.LayoutControlItem8.Size = New System.Drawing.Size(776, 219)
        Me.LayoutControlItem8.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem8.TextVisible = False
        '
        'LayoutControlGroup8
        '
        Me.LayoutControlGroup8.CaptionImage = My.Resources.Resources.Task_Mark_Completed
        resources.ApplyResources(Me.LayoutControlGroup8, "LayoutControlGroup8")
        Me.LayoutControlGroup8.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem9})
        Me.LayoutControlGroup8.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup8.Name = "LayoutControlGroup8"
        Me.LayoutControlGroup8.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup8.Size = New System.Drawing.Size(776, 219)
        '
        'LayoutControlItem9
        '
        Me.LayoutControlItem9.Control = Me.UPanelGridKontrola1
        resources.ApplyResources(Me.LayoutControlItem9, "LayoutControlItem9")
        Me.LayoutControlItem9.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem9.Name = "LayoutControlItem9"
        Me.LayoutControlItem9.Size = New System.Drawing.Size(776, 219)
        Me.LayoutControlItem9.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem9.TextVisible = False
        '
        'LayoutControlGroup2
        '
        Me.LayoutControlGroup2.CaptionImage = CType(resources.GetObject("LayoutControlGroup2.CaptionImage"), System.Drawing.Image)
        resources.ApplyResources(Me.LayoutControlGroup2, "LayoutControlGroup2")
        Me.LayoutControlGroup2.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem2})
        Me.LayoutControlGroup2.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup2.Name = "LayoutControlGroup2"
        Me.LayoutControlGroup2.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup2.Size = New System.Drawing.Size(776, 219)
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.UPanelGridFilePrilohy
        resources.ApplyResources(Me.LayoutControlItem2, "LayoutControlItem2")
        Me.LayoutControlItem2.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(776, 219)
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem2.TextVisible = False
        '
        'LayoutControlGroup3
        '
        Me.LayoutControlGroup3.CaptionImage = My.Resources.Resources.picture
        resources.ApplyResources(Me.LayoutControlGroup3, "LayoutControlGroup3")
        Me.LayoutControlGroup3.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem3})
        Me.LayoutControlGroup3.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup3.Name = "LayoutControlGroup3"
        Me.LayoutControlGroup3.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup3.Size = New System.Drawing.Size(776, 219)
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.UPanelGridFileFoto
        resources.ApplyResources(Me.LayoutControlItem3, "LayoutControlItem3")
        Me.LayoutControlItem3.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(776, 219)
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem3.TextVisible = False
        '
        'LayoutControlGroup4
        '
        Me.LayoutControlGroup4.CaptionImage = CType(resources.GetObject("LayoutControlGroup4.CaptionImage"), System.Drawing.Image)
        resources.ApplyResources(Me.LayoutControlGroup4, "LayoutControlGroup4")
        Me.LayoutControlGroup4.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem4})
        Me.LayoutControlGroup4.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup4.Name = "LayoutControlGroup4"
        Me.LayoutControlGroup4.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup4.Size = New System.Drawing.Size(776, 219)
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.RtFpanelPoznamky
        resources.ApplyResources(Me.LayoutControlItem4, "LayoutControlItem4")
        Me.LayoutControlItem4.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(776, 219)
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem4.TextVisible = False
        '
        'SplitterItem1
        '
        Me.SplitterItem1.AllowHotTrack = True
        resources.ApplyResources(Me.SplitterItem1, "SplitterItem1")
        Me.SplitterItem1.Inverted = False
        Me.SplitterItem1.Location = New System.Drawing.Point(0, 305)
        Me.SplitterItem1.Name = "SplitterItem1"
        Me.SplitterItem1.Size = New System.Drawing.Size(784, 5)
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.UPanelGridPrehliadkyZariadeni
        resources.ApplyResources(Me.LayoutControlItem1, "LayoutControlItem1")
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(784, 305)
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem1.TextVisible = False
        '
        'GridPrehliadky
        '
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Name = "GridPrehliadky"
        Me.Text = "Prehliadky VTZ"
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.RepositoryItemComboBoxVyber, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TabbedControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SplitterItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents BLayoutControl1 As ObneDor.Fw.Win.bLayoutControl
    Friend WithEvents LayoutControlGroup1 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents RtFpanelPoznamky As ObneDor.Fw.Win.RTFpanel
    Friend WithEvents UPanelGridFileFoto As ObneDor.Fw.Win.uPanelGridFile
    Friend WithEvents UPanelGridFilePrilohy As ObneDor.Fw.Win.uPanelGridFile
    Friend WithEvents TabbedControlGroup1 As DevExpress.XtraLayout.TabbedControlGroup
    Friend WithEvents LayoutControlGroup4 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents LayoutControlItem4 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlGroup2 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents LayoutControlItem2 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlGroup3 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents LayoutControlItem3 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents SplitterItem1 As ObneDor.Fw.Win.bSplitterItem
    Friend WithEvents UPanelGridPraca As ObneDor.SelneRix.Win.uPanelGridPraca
    Private WithEvents RepositoryItemComboBoxVyber As DevExpress.XtraEditors.Repository.RepositoryItemComboBox
    Friend WithEvents LayoutControlGroup5 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents LayoutControlItem5 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents UPanelGridNedostatky As ObneDor.EcoSun.Win.Vtz.uPanelGridNedostatok
    Friend WithEvents LayoutControlGroup6 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents LayoutControlItem6 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents UPanelGridMeranie1 As ObneDor.SelneRix.Win.Vtz.uPanelGridMeranie
    Friend WithEvents LayoutControlGroup7 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents LayoutControlItem7 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents UPanelGridPrehliadkyZariadeni As ObneDor.EcoSun.Win.Vtz.uPanelGridPrehliadkyVsetky
    Friend WithEvents LayoutControlItem1 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlGroup8 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents UPanelGridKontrola1 As ObneDor.EcoSun.Win.Vtz.uPanelGridKontrola
    Friend WithEvents LayoutControlItem9 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents UPanelGridMeranieRozvadzac As ObneDor.Fw.Win.uPanelGrid
    Friend WithEvents LayoutControlGroup9 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents LayoutControlItem8 As ObneDor.Fw.Win.bLayoutControlItem
End Class
End Namespace
