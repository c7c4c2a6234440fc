Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Pam
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class GridSpracovanieMzdy
    Inherits bXtraForm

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
    Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(GridSpracovanieMzdy))
    Me.BRepositoryItemCalcEdit5 = New ObneDor.Fw.Win.bRepositoryItemCalcEdit()
    Me.BRepositoryItemCalcEdit6 = New ObneDor.Fw.Win.bRepositoryItemCalcEdit()
    Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
    Me.UPanelGridZrazky1 = New ObneDor.EcoSun.Win.Pam.uPanelGridZrazky()
    Me.UPanelGridPracovnyPomerVypocet1 = New ObneDor.EcoSun.Win.Pam.uPanelGridPracovnyPomerVypocet()
    Me.UPanelGridMzdovePlozky1 = New ObneDor.EcoSun.Win.Pam.uPanelGridMzdovePlozky()
    Me.UPanelGridOdchylkyPodlaCisla1 = New ObneDor.EcoSun.Win.Pam.uPanelGridOdchylkyPodlaCisla()
    Me.UPanelGridNepritomnost1 = New ObneDor.EcoSun.Win.Pam.uPanelGridNepritomnost()
    Me.UPanelGridSpracovanieMzdy1 = New ObneDor.EcoSun.Win.Pam.uPanelGridSpracovanieMzdy()
    Me.UPanelDisplayMzdy1 = New ObneDor.EcoSun.Win.Pam.uPanelDisplayMzdy()
    Me.LayoutControlGroupVypocitanePolozky = New ObneDor.Fw.Win.bLayoutControlGroup()
    Me.LayoutControlGroup3 = New ObneDor.Fw.Win.bLayoutControlGroup()
    Me.LayoutControlItem7 = New ObneDor.Fw.Win.bLayoutControlItem()
    Me.TabbedControlGroup2 = New DevExpress.XtraLayout.TabbedControlGroup()
    Me.LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
    Me.LayoutControlItemZamestnanci = New ObneDor.Fw.Win.bLayoutControlItem()
    Me.SplitterItem1 = New ObneDor.Fw.Win.bSplitterItem()
    Me.TabbedControlGroup1 = New DevExpress.XtraLayout.TabbedControlGroup()
    Me.LayoutControlGroupPracPomer = New ObneDor.Fw.Win.bLayoutControlGroup()
    Me.LayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
    Me.TabbedControlGroup4 = New DevExpress.XtraLayout.TabbedControlGroup()
    Me.LayoutControlGroupZaklMzdUdaje = New ObneDor.Fw.Win.bLayoutControlGroup()
    Me.LayoutControlItem5 = New ObneDor.Fw.Win.bLayoutControlItem()
    Me.LayoutControlGroupOdchylky = New ObneDor.Fw.Win.bLayoutControlGroup()
    Me.LayoutControlItem4 = New ObneDor.Fw.Win.bLayoutControlItem()
    Me.LayoutControlGroupdlhNepritomnost = New ObneDor.Fw.Win.bLayoutControlGroup()
    Me.LayoutControlItem6 = New ObneDor.Fw.Win.bLayoutControlItem()
    Me.SplitterItem3 = New ObneDor.Fw.Win.bSplitterItem()
    Me.LayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
    Me.SplitterItem2 = New ObneDor.Fw.Win.bSplitterItem()
    Me.BRepositoryItemCalcEdit1 = New ObneDor.Fw.Win.bRepositoryItemCalcEdit()
    Me.BRepositoryItemCalcEdit2 = New ObneDor.Fw.Win.bRepositoryItemCalcEdit()
    Me.BRepositoryItemCalcEdit4 = New ObneDor.Fw.Win.bRepositoryItemCalcEdit()
    Me.BRepositoryItemCalcEdit3 = New ObneDor.Fw.Win.bRepositoryItemCalcEdit()
    CType(Me.BRepositoryItemCalcEdit5, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.BRepositoryItemCalcEdit6, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.BLayoutControl1.SuspendLayout()
    CType(Me.LayoutControlGroupVypocitanePolozky, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.LayoutControlGroup3, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.TabbedControlGroup2, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.LayoutControlItemZamestnanci, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.SplitterItem1, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.TabbedControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.LayoutControlGroupPracPomer, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.TabbedControlGroup4, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.LayoutControlGroupZaklMzdUdaje, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.LayoutControlGroupOdchylky, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.LayoutControlGroupdlhNepritomnost, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.SplitterItem3, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.SplitterItem2, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.BRepositoryItemCalcEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.BRepositoryItemCalcEdit2, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.BRepositoryItemCalcEdit4, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.BRepositoryItemCalcEdit3, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.SuspendLayout()
    '
    'BRepositoryItemCalcEdit5
    '
    Me.BRepositoryItemCalcEdit5.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BRepositoryItemCalcEdit5.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
    Me.BRepositoryItemCalcEdit5.Name = "BRepositoryItemCalcEdit5"
    '
    'BRepositoryItemCalcEdit6
    '
    Me.BRepositoryItemCalcEdit6.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BRepositoryItemCalcEdit6.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
    Me.BRepositoryItemCalcEdit6.Name = "BRepositoryItemCalcEdit6"
    '
    'BLayoutControl1
    '
    Me.BLayoutControl1.Controls.Add(Me.UPanelGridZrazky1)
    Me.BLayoutControl1.Controls.Add(Me.UPanelGridPracovnyPomerVypocet1)
    Me.BLayoutControl1.Controls.Add(Me.UPanelGridMzdovePlozky1)
    Me.BLayoutControl1.Controls.Add(Me.UPanelGridOdchylkyPodlaCisla1)
    Me.BLayoutControl1.Controls.Add(Me.UPanelGridNepritomnost1)
    Me.BLayoutControl1.Controls.Add(Me.UPanelGridSpracovanieMzdy1)
    Me.BLayoutControl1.Controls.Add(Me.UPanelDisplayMzdy1)
    resources.ApplyResources(Me.BLayoutControl1, "BLayoutControl1")
    Me.BLayoutControl1.HiddenItems.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlGroupVypocitanePolozky, Me.LayoutControlGroup3, Me.TabbedControlGroup2})
    Me.BLayoutControl1.Name = "BLayoutControl1"
    Me.BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(1268, 200, 250, 350)
    Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
    Me.BLayoutControl1.OptionsView.UseSkinIndents = False
    Me.BLayoutControl1.Root = Me.LayoutControlGroup1
    Me.BLayoutControl1.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
    '
    'UPanelGridZrazky1
    '
    Me.UPanelGridZrazky1.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
    Me.UPanelGridZrazky1.BarBackgroundColor = System.Drawing.Color.Transparent
    Me.UPanelGridZrazky1.ChangeColumnsDict = Nothing
    Me.UPanelGridZrazky1.DataObjectType = Nothing
    Me.UPanelGridZrazky1.DataSource = Nothing
    Me.UPanelGridZrazky1.DataTypeCollection = Nothing
    Me.UPanelGridZrazky1.DC_Postfix = ""
    Me.UPanelGridZrazky1.ExportImport = False
    Me.UPanelGridZrazky1.filteringUIContext = Nothing
    Me.UPanelGridZrazky1.FormatColumnsDict = Nothing
    Me.UPanelGridZrazky1.GridID = Nothing
    Me.UPanelGridZrazky1.GridStatusBar = ObneDor.Fw.Win.GridStatusBar.NoItems
    Me.UPanelGridZrazky1.IsLinqDatasource = False
    Me.UPanelGridZrazky1.jePrezeraciMod = False
    Me.UPanelGridZrazky1.KontrolovatChybneSumare = False
    Me.UPanelGridZrazky1.LinqIFSource = Nothing
    resources.ApplyResources(Me.UPanelGridZrazky1, "UPanelGridZrazky1")
    Me.UPanelGridZrazky1.MaSumary = False
    Me.UPanelGridZrazky1.NahradnyTypPreTlacak = Nothing
    Me.UPanelGridZrazky1.Name = "UPanelGridZrazky1"
    Me.UPanelGridZrazky1.NazovPracovnehoPrvku = Nothing
    Me.UPanelGridZrazky1.NechcemNacitavatPohlady = False
    Me.UPanelGridZrazky1.NechcemSpravuFiltrov = False
    Me.UPanelGridZrazky1.NedavatMesiacDoTextu = False
    Me.UPanelGridZrazky1.NotSaveRestore = False
    Me.UPanelGridZrazky1.oAplikaciaData = Nothing
    Me.UPanelGridZrazky1.oAplikaciaWin = Nothing
    Me.UPanelGridZrazky1.ObdobiePanelu = Nothing
    Me.UPanelGridZrazky1.Oid = ""
    Me.UPanelGridZrazky1.oStlpceHelper = Nothing
    Me.UPanelGridZrazky1.ParentPanel = Nothing
    Me.UPanelGridZrazky1.PivotForm = Nothing
    Me.UPanelGridZrazky1.PomObjectType = Nothing
    Me.UPanelGridZrazky1.PovolDragDropNaPaneli = False
    Me.UPanelGridZrazky1.PriamaTlac = False
    Me.UPanelGridZrazky1.QuickSearchEnabled = False
    Me.UPanelGridZrazky1.RiadkovaEditacia = False
    Me.UPanelGridZrazky1.RokVisible = False
    Me.UPanelGridZrazky1.SchovavatTooBar = False
    Me.UPanelGridZrazky1.SchovavatZalozku = False
    Me.UPanelGridZrazky1.SpravcaRozlozeni = Nothing
    Me.UPanelGridZrazky1.StlpcePostFix = Nothing
    Me.UPanelGridZrazky1.StlpcePostFixPivot = Nothing
    Me.UPanelGridZrazky1.Uow = Nothing
    Me.UPanelGridZrazky1.UseQuickSearch = True
    Me.UPanelGridZrazky1.ZakazKopia = False
    Me.UPanelGridZrazky1.ZobrazitBarNadpis = True
    '
    'UPanelGridPracovnyPomerVypocet1
    '
    Me.UPanelGridPracovnyPomerVypocet1.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
    Me.UPanelGridPracovnyPomerVypocet1.BarBackgroundColor = System.Drawing.Color.Transparent
    Me.UPanelGridPracovnyPomerVypocet1.ChangeColumnsDict = Nothing
    Me.UPanelGridPracovnyPomerVypocet1.DataObjectType = Nothing
    Me.UPanelGridPracovnyPomerVypocet1.DataSource = Nothing
    Me.UPanelGridPracovnyPomerVypocet1.DataTypeCollection = Nothing
    Me.UPanelGridPracovnyPomerVypocet1.DC_Postfix = ""
    Me.UPanelGridPracovnyPomerVypocet1.ExportImport = False
    Me.UPanelGridPracovnyPomerVypocet1.filteringUIContext = Nothing
    Me.UPanelGridPracovnyPomerVypocet1.FormatColumnsDict = Nothing
    Me.UPanelGridPracovnyPomerVypocet1.GridID = Nothing
    Me.UPanelGridPracovnyPomerVypocet1.GridStatusBar = ObneDor.Fw.Win.GridStatusBar.NoItems
    Me.UPanelGridPracovnyPomerVypocet1.IsLinqDatasource = False
    Me.UPanelGridPracovnyPomerVypocet1.jePrezeraciMod = False
    Me.UPanelGridPracovnyPomerVypocet1.KontrolovatChybneSumare = False
    Me.UPanelGridPracovnyPomerVypocet1.LinqIFSource = Nothing
    resources.ApplyResources(Me.UPanelGridPracovnyPomerVypocet1, "UPanelGridPracovnyPomerVypocet1")
    Me.UPanelGridPracovnyPomerVypocet1.MaSumary = False
    Me.UPanelGridPracovnyPomerVypocet1.NahradnyTypPreTlacak = Nothing
    Me.UPanelGridPracovnyPomerVypocet1.Name = "UPanelGridPracovnyPomerVypocet1"
    Me.UPanelGridPracovnyPomerVypocet1.NazovPracovnehoPrvku = Nothing
    Me.UPanelGridPracovnyPomerVypocet1.NechcemNacitavatPohlady = False
    Me.UPanelGridPracovnyPomerVypocet1.NechcemSpravuFiltrov = False
    Me.UPanelGridPracovnyPomerVypocet1.NedavatMesiacDoTextu = False
    Me.UPanelGridPracovnyPomerVypocet1.NotSaveRestore = False
    Me.UPanelGridPracovnyPomerVypocet1.oAplikaciaData = Nothing
    Me.UPanelGridPracovnyPomerVypocet1.oAplikaciaWin = Nothing
    Me.UPanelGridPracovnyPomerVypocet1.ObdobiePanelu = Nothing
    Me.UPanelGridPracovnyPomerVypocet1.Oid = ""
    Me.UPanelGridPracovnyPomerVypocet1.oStlpceHelper = Nothing
    Me.UPanelGridPracovnyPomerVypocet1.ParentPanel = Nothing
    Me.UPanelGridPracovnyPomerVypocet1.PivotForm = Nothing
    Me.UPanelGridPracovnyPomerVypocet1.PomObjectType = Nothing
    Me.UPanelGridPracovnyPomerVypocet1.PovolDragDropNaPaneli = False
    Me.UPanelGridPracovnyPomerVypocet1.PriamaTlac = False
    Me.UPanelGridPracovnyPomerVypocet1.QuickSearchEnabled = False
    Me.UPanelGridPracovnyPomerVypocet1.RiadkovaEditacia = False
    Me.UPanelGridPracovnyPomerVypocet1.RokVisible = False
    Me.UPanelGridPracovnyPomerVypocet1.SchovavatTooBar = False
    Me.UPanelGridPracovnyPomerVypocet1.SchovavatZalozku = False
    Me.UPanelGridPracovnyPomerVypocet1.SpravcaRozlozeni = Nothing
    Me.UPanelGridPracovnyPomerVypocet1.StlpcePostFix = Nothing
    Me.UPanelGridPracovnyPomerVypocet1.StlpcePostFixPivot = Nothing
    Me.UPanelGridPracovnyPomerVypocet1.Uow = Nothing
    Me.UPanelGridPracovnyPomerVypocet1.UseQuickSearch = True
    Me.UPanelGridPracovnyPomerVypocet1.ZakazKopia = False
    Me.UPanelGridPracovnyPomerVypocet1.ZobrazitBarNadpis = True
    '
    'UPanelGridMzdovePlozky1
    '
    Me.UPanelGridMzdovePlozky1.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
    Me.UPanelGridMzdovePlozky1.BarBackgroundColor = System.Drawing.Color.Transparent
    Me.UPanelGridMzdovePlozky1.ChangeColumnsDict = Nothing
    Me.UPanelGridMzdovePlozky1.DataObjectType = Nothing
    Me.UPanelGridMzdovePlozky1.DataSource = Nothing
    Me.UPanelGridMzdovePlozky1.DataTypeCollection = Nothing
    Me.UPanelGridMzdovePlozky1.DC_Postfix = ""
    Me.UPanelGridMzdovePlozky1.ExportImport = False
    Me.UPanelGridMzdovePlozky1.filteringUIContext = Nothing
    Me.UPanelGridMzdovePlozky1.FormatColumnsDict = Nothing
    Me.UPanelGridMzdovePlozky1.GridID = Nothing
    Me.UPanelGridMzdovePlozky1.GridStatusBar = ObneDor.Fw.Win.GridStatusBar.NoItems
    Me.UPanelGridMzdovePlozky1.IsLinqDatasource = False
    Me.UPanelGridMzdovePlozky1.jePrezeraciMod = False
    Me.UPanelGridMzdovePlozky1.KontrolovatChybneSumare = False
    Me.UPanelGridMzdovePlozky1.LinqIFSource = Nothing
    resources.ApplyResources(Me.UPanelGridMzdovePlozky1, "UPanelGridMzdovePlozky1")
    Me.UPanelGridMzdovePlozky1.MaSumary = False
    Me.UPanelGridMzdovePlozky1.NahradnyTypPreTlacak = Nothing
    Me.UPanelGridMzdovePlozky1.Name = "UPanelGridMzdovePlozky1"
    Me.UPanelGridMzdovePlozky1.NazovPracovnehoPrvku = Nothing
    Me.UPanelGridMzdovePlozky1.NechcemNacitavatPohlady = False
    Me.UPanelGridMzdovePlozky1.NechcemSpravuFiltrov = False
    Me.UPanelGridMzdovePlozky1.NedavatMesiacDoTextu = False
    Me.UPanelGridMzdovePlozky1.NotSaveRestore = False
    Me.UPanelGridMzdovePlozky1.oAplikaciaData = Nothing
    Me.UPanelGridMzdovePlozky1.oAplikaciaWin = Nothing
    Me.UPanelGridMzdovePlozky1.ObdobiePanelu = Nothing
    Me.UPanelGridMzdovePlozky1.Oid = ""
    Me.UPanelGridMzdovePlozky1.oStlpceHelper = Nothing
    Me.UPanelGridMzdovePlozky1.ParentPanel = Nothing
    Me.UPanelGridMzdovePlozky1.PivotForm = Nothing
    Me.UPanelGridMzdovePlozky1.PomObjectType = Nothing
    Me.UPanelGridMzdovePlozky1.PovolDragDropNaPaneli = False
    Me.UPanelGridMzdovePlozky1.PriamaTlac = False
    Me.UPanelGridMzdovePlozky1.QuickSearchEnabled = False
    Me.UPanelGridMzdovePlozky1.RiadkovaEditacia = False
    Me.UPanelGridMzdovePlozky1.RokVisible = False
    Me.UPanelGridMzdovePlozky1.SchovavatTooBar = False
    Me.UPanelGridMzdovePlozky1.SchovavatZalozku = False
    Me.UPanelGridMzdovePlozky1.SpravcaRozlozeni = Nothing
    Me.UPanelGridMzdovePlozky1.StlpcePostFix = Nothing
    Me.UPanelGridMzdovePlozky1.StlpcePostFixPivot = Nothing
    Me.UPanelGridMzdovePlozky1.Uow = Nothing
    Me.UPanelGridMzdovePlozky1.UseQuickSearch = True
    Me.UPanelGridMzdovePlozky1.ZakazKopia = False
    Me.UPanelGridMzdovePlozky1.ZobrazitBarNadpis = True
    '
    'UPanelGridOdchylkyPodlaCisla1
    '
    Me.UPanelGridOdchylkyPodlaCisla1.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
    Me.UPanelGridOdchylkyPodlaCisla1.BarBackgroundColor = System.Drawing.Color.Transparent
    Me.UPanelGridOdchylkyPodlaCisla1.ChangeColumnsDict = Nothing
    Me.UPanelGridOdchylkyPodlaCisla1.DataObjectType = Nothing
    Me.UPanelGridOdchylkyPodlaCisla1.DataSource = Nothing
    Me.UPanelGridOdchylkyPodlaCisla1.DataTypeCollection = Nothing
    Me.UPanelGridOdchylkyPodlaCisla1.DC_Postfix = "SpracMiezd"
    Me.UPanelGridOdchylkyPodlaCisla1.ExportImport = False
    Me.UPanelGridOdchylkyPodlaCisla1.filteringUIContext = Nothing
    Me.UPanelGridOdchylkyPodlaCisla1.FormatColumnsDict = Nothing
    Me.UPanelGridOdchylkyPodlaCisla1.GridID = Nothing
    Me.UPanelGridOdchylkyPodlaCisla1.GridStatusBar = ObneDor.Fw.Win.GridStatusBar.NoItems
    Me.UPanelGridOdchylkyPodlaCisla1.IsLinqDatasource = False
    Me.UPanelGridOdchylkyPodlaCisla1.jePrezeraciMod = False
    Me.UPanelGridOdchylkyPodlaCisla1.KontrolovatChybneSumare = False
    Me.UPanelGridOdchylkyPodlaCisla1.LinqIFSource = Nothing
    resources.ApplyResources(Me.UPanelGridOdchylkyPodlaCisla1, "UPanelGridOdchylkyPodlaCisla1")
    Me.UPanelGridOdchylkyPodlaCisla1.MaSumary = False
    Me.UPanelGridOdchylkyPodlaCisla1.NahradnyTypPreTlacak = Nothing
    Me.UPanelGridOdchylkyPodlaCisla1.Name = "UPanelGridOdchylkyPodlaCisla1"
    Me.UPanelGridOdchylkyPodlaCisla1.NazovPracovnehoPrvku = Nothing
    Me.UPanelGridOdchylkyPodlaCisla1.NechcemNacitavatPohlady = False
    Me.UPanelGridOdchylkyPodlaCisla1.NechcemSpravuFiltrov = False
    Me.UPanelGridOdchylkyPodlaCisla1.NedavatMesiacDoTextu = False
    Me.UPanelGridOdchylkyPodlaCisla1.NotSaveRestore = False
    Me.UPanelGridOdchylkyPodlaCisla1.oAplikaciaData = Nothing
    Me.UPanelGridOdchylkyPodlaCisla1.oAplikaciaWin = Nothing
    Me.UPanelGridOdchylkyPodlaCisla1.ObdobiePanelu = Nothing
    Me.UPanelGridOdchylkyPodlaCisla1.Oid = ""
    Me.UPanelGridOdchylkyPodlaCisla1.oStlpceHelper = Nothing
    Me.UPanelGridOdchylkyPodlaCisla1.ParentPanel = Nothing
    Me.UPanelGridOdchylkyPodlaCisla1.PivotForm = Nothing
    Me.UPanelGridOdchylkyPodlaCisla1.PomObjectType = Nothing
    Me.UPanelGridOdchylkyPodlaCisla1.PovolDragDropNaPaneli = False
    Me.UPanelGridOdchylkyPodlaCisla1.PriamaTlac = False
    Me.UPanelGridOdchylkyPodlaCisla1.QuickSearchEnabled = False
    Me.UPanelGridOdchylkyPodlaCisla1.repositoryHodnota1 = Me.BRepositoryItemCalcEdit5
    Me.UPanelGridOdchylkyPodlaCisla1.repositoryHodnota2 = Me.BRepositoryItemCalcEdit6
    Me.UPanelGridOdchylkyPodlaCisla1.RiadkovaEditacia = False
    Me.UPanelGridOdchylkyPodlaCisla1.RokVisible = True
    Me.UPanelGridOdchylkyPodlaCisla1.SchovavatTooBar = False
    Me.UPanelGridOdchylkyPodlaCisla1.SchovavatZalozku = False
    Me.UPanelGridOdchylkyPodlaCisla1.SpravcaRozlozeni = Nothing
    Me.UPanelGridOdchylkyPodlaCisla1.StlpcePostFix = Nothing
    Me.UPanelGridOdchylkyPodlaCisla1.StlpcePostFixPivot = Nothing
    Me.UPanelGridOdchylkyPodlaCisla1.Uow = Nothing
    Me.UPanelGridOdchylkyPodlaCisla1.UseQuickSearch = True
    Me.UPanelGridOdchylkyPodlaCisla1.ZakazKopia = False
    Me.UPanelGridOdchylkyPodlaCisla1.ZobrazitBarNadpis = True
    '
    'UPanelGridNepritomnost1
    '
    Me.UPanelGridNepritomnost1.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
    Me.UPanelGridNepritomnost1.BarBackgroundColor = System.Drawing.Color.Transparent
    Me.UPanelGridNepritomnost1.ChangeColumnsDict = Nothing
    Me.UPanelGridNepritomnost1.DataObjectType = Nothing
    Me.UPanelGridNepritomnost1.DataSource = Nothing
    Me.UPanelGridNepritomnost1.DataTypeCollection = Nothing
    Me.UPanelGridNepritomnost1.DC_Postfix = ""
    Me.UPanelGridNepritomnost1.ExportImport = False
    Me.UPanelGridNepritomnost1.filteringUIContext = Nothing
    Me.UPanelGridNepritomnost1.FormatColumnsDict = Nothing
    Me.UPanelGridNepritomnost1.GridID = Nothing
    Me.UPanelGridNepritomnost1.GridStatusBar = ObneDor.Fw.Win.GridStatusBar.NoItems
    Me.UPanelGridNepritomnost1.IsLinqDatasource = False
    Me.UPanelGridNepritomnost1.jePrezeraciMod = False
    Me.UPanelGridNepritomnost1.KontrolovatChybneSumare = False
    Me.UPanelGridNepritomnost1.LinqIFSource = Nothing
    resources.ApplyResources(Me.UPanelGridNepritomnost1, "UPanelGridNepritomnost1")
    Me.UPanelGridNepritomnost1.MaSumary = False
    Me.UPanelGridNepritomnost1.NahradnyTypPreTlacak = Nothing
    Me.UPanelGridNepritomnost1.Name = "UPanelGridNepritomnost1"
    Me.UPanelGridNepritomnost1.NazovPracovnehoPrvku = Nothing
    Me.UPanelGridNepritomnost1.NechcemNacitavatPohlady = False
    Me.UPanelGridNepritomnost1.NechcemSpravuFiltrov = False
    Me.UPanelGridNepritomnost1.NedavatMesiacDoTextu = False
    Me.UPanelGridNepritomnost1.NotSaveRestore = False
    Me.UPanelGridNepritomnost1.oAplikaciaData = Nothing
    Me.UPanelGridNepritomnost1.oAplikaciaWin = Nothing
    Me.UPanelGridNepritomnost1.ObdobiePanelu = Nothing
    Me.UPanelGridNepritomnost1.Oid = ""
    Me.UPanelGridNepritomnost1.oStlpceHelper = Nothing
    Me.UPanelGridNepritomnost1.ParentPanel = Nothing
    Me.UPanelGridNepritomnost1.PivotForm = Nothing
    Me.UPanelGridNepritomnost1.PomObjectType = Nothing
    Me.UPanelGridNepritomnost1.PovolDragDropNaPaneli = False
    Me.UPanelGridNepritomnost1.PriamaTlac = False
    Me.UPanelGridNepritomnost1.QuickSearchEnabled = False
    Me.UPanelGridNepritomnost1.RiadkovaEditacia = False
    Me.UPanelGridNepritomnost1.RokVisible = False
    Me.UPanelGridNepritomnost1.SchovavatTooBar = False
    Me.UPanelGridNepritomnost1.SchovavatZalozku = False
    Me.UPanelGridNepritomnost1.SpravcaRozlozeni = Nothing
    Me.UPanelGridNepritomnost1.StlpcePostFix = Nothing
    Me.UPanelGridNepritomnost1.StlpcePostFixPivot = Nothing
    Me.UPanelGridNepritomnost1.Uow = Nothing
    Me.UPanelGridNepritomnost1.UseQuickSearch = True
    Me.UPanelGridNepritomnost1.ZakazKopia = False
    Me.UPanelGridNepritomnost1.ZobrazitBarNadpis = True
    '
    'UPanelGridSpracovanieMzdy1
    '
    Me.UPanelGridSpracovanieMzdy1.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
    Me.UPanelGridSpracovanieMzdy1.BarBackgroundColor = System.Drawing.Color.Transparent
    Me.UPanelGridSpracovanieMzdy1.ChangeColumnsDict = Nothing
    Me.UPanelGridSpracovanieMzdy1.DataObjectType = Nothing
    Me.UPanelGridSpracovanieMzdy1.DataSource = Nothing
    Me.UPanelGridSpracovanieMzdy1.DataTypeCollection = Nothing
    Me.UPanelGridSpracovanieMzdy1.DC_Postfix = "Spracovanie"
    Me.UPanelGridSpracovanieMzdy1.ExportImport = False
    Me.UPanelGridSpracovanieMzdy1.filteringUIContext = Nothing
    Me.UPanelGridSpracovanieMzdy1.FormatColumnsDict = Nothing
    Me.UPanelGridSpracovanieMzdy1.GridID = Nothing
    Me.UPanelGridSpracovanieMzdy1.GridStatusBar = ObneDor.Fw.Win.GridStatusBar.NoItems
    Me.UPanelGridSpracovanieMzdy1.IsLinqDatasource = False
    Me.UPanelGridSpracovanieMzdy1.jePrezeraciMod = False
    Me.UPanelGridSpracovanieMzdy1.KontrolovatChybneSumare = False
    Me.UPanelGridSpracovanieMzdy1.LinqIFSource = Nothing
    resources.ApplyResources(Me.UPanelGridSpracovanieMzdy1, "UPanelGridSpracovanieMzdy1")
    Me.UPanelGridSpracovanieMzdy1.MaSumary = False
    Me.UPanelGridSpracovanieMzdy1.NahradnyTypPreTlacak = Nothing
    Me.UPanelGridSpracovanieMzdy1.Name = "UPanelGridSpracovanieMzdy1"
    Me.UPanelGridSpracovanieMzdy1.NazovPracovnehoPrvku = Nothing
    Me.UPanelGridSpracovanieMzdy1.NechcemNacitavatPohlady = False
    Me.UPanelGridSpracovanieMzdy1.NechcemSpravuFiltrov = False
    Me.UPanelGridSpracovanieMzdy1.NedavatMesiacDoTextu = False
    Me.UPanelGridSpracovanieMzdy1.NotSaveRestore = False
    Me.UPanelGridSpracovanieMzdy1.oAplikaciaData = Nothing
    Me.UPanelGridSpracovanieMzdy1.oAplikaciaWin = Nothing
    Me.UPanelGridSpracovanieMzdy1.ObdobiePanelu = Nothing
    Me.UPanelGridSpracovanieMzdy1.Oid = ""
    Me.UPanelGridSpracovanieMzdy1.oStlpceHelper = Nothing
    Me.UPanelGridSpracovanieMzdy1.ParentPanel = Nothing
    Me.UPanelGridSpracovanieMzdy1.PivotForm = Nothing
    Me.UPanelGridSpracovanieMzdy1.PomObjectType = Nothing
    Me.UPanelGridSpracovanieMzdy1.PovolDragDropNaPaneli = False
    Me.UPanelGridSpracovanieMzdy1.PriamaTlac = False
    Me.UPanelGridSpracovanieMzdy1.QuickSearchEnabled = False
    Me.UPanelGridSpracovanieMzdy1.RiadkovaEditacia = False
    Me.UPanelGridSpracovanieMzdy1.RokVisible = False
    Me.UPanelGridSpracovanieMzdy1.SchovavatTooBar = False
    Me.UPanelGridSpracovanieMzdy1.SchovavatZalozku = False
    Me.UPanelGridSpracovanieMzdy1.SpravcaRozlozeni = Nothing
    Me.UPanelGridSpracovanieMzdy1.StlpcePostFix = Nothing
    Me.UPanelGridSpracovanieMzdy1.StlpcePostFixPivot = Nothing
    Me.UPanelGridSpracovanieMzdy1.Uow = Nothing
    Me.UPanelGridSpracovanieMzdy1.UseQuickSearch = True
    Me.UPanelGridSpracovanieMzdy1.ZakazKopia = True
    Me.UPanelGridSpracovanieMzdy1.ZobrazitBarNadpis = True
    '
    'UPanelDisplayMzdy1
    '
    resources.ApplyResources(Me.UPanelDisplayMzdy1, "UPanelDisplayMzdy1")
    Me.UPanelDisplayMzdy1.Name = "UPanelDisplayMzdy1"
    Me.UPanelDisplayMzdy1.ParentPanel = Nothing
    '
    'LayoutControlGroupVypocitanePolozky
    '
    resources.ApplyResources(Me.LayoutControlGroupVypocitanePolozky, "LayoutControlGroupVypocitanePolozky")
    Me.LayoutControlGroupVypocitanePolozky.Location = New System.Drawing.Point(0, 0)
    Me.LayoutControlGroupVypocitanePolozky.Name = "LayoutControlGroupVypocitanePolozky"
    Me.LayoutControlGroupVypocitanePolozky.OptionsItemText.TextToControlDistance = 5
    Me.LayoutControlGroupVypocitanePolozky.Size = New System.Drawing.Size(426, 247)
    '
    'LayoutControlGroup3
    '
    resources.ApplyResources(Me.LayoutControlGroup3, "LayoutControlGroup3")
    Me.LayoutControlGroup3.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem7})
    Me.LayoutControlGroup3.Location = New System.Drawing.Point(0, 0)
    Me.LayoutControlGroup3.Name = "LayoutControlGroup3"
    Me.LayoutControlGroup3.OptionsItemText.TextToControlDistance = 5
    Me.LayoutControlGroup3.Size = New System.Drawing.Size(343, 174)
    '
    'LayoutControlItem7
    '
    Me.LayoutControlItem7.Control = Me.UPanelGridZrazky1
    resources.ApplyResources(Me.LayoutControlItem7, "LayoutControlItem7")
    Me.LayoutControlItem7.Location = New System.Drawing.Point(0, 0)
    Me.LayoutControlItem7.Name = "LayoutControlItem7"
    Me.LayoutControlItem7.Size = New System.Drawing.Size(335, 149)
    Me.LayoutControlItem7.TextVisible = False
    '
    'TabbedControlGroup2
    '
    resources.ApplyResources(Me.TabbedControlGroup2, "TabbedControlGroup2")
    Me.TabbedControlGroup2.Location = New System.Drawing.Point(0, 360)
    Me.TabbedControlGroup2.Name = "TabbedControlGroup2"
    Me.TabbedControlGroup2.SelectedTabPage = Nothing
    Me.TabbedControlGroup2.Size = New System.Drawing.Size(343, 179)
    '
    'LayoutControlGroup1
    '
    resources.ApplyResources(Me.LayoutControlGroup1, "LayoutControlGroup1")
    Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
    Me.LayoutControlGroup1.GroupBordersVisible = False
    Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItemZamestnanci, Me.SplitterItem1, Me.TabbedControlGroup1, Me.TabbedControlGroup4, Me.SplitterItem3, Me.LayoutControlItem1, Me.SplitterItem2})
    Me.LayoutControlGroup1.Name = "Root"
    Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
    Me.LayoutControlGroup1.Size = New System.Drawing.Size(968, 539)
    Me.LayoutControlGroup1.TextVisible = False
    '
    'LayoutControlItemZamestnanci
    '
    Me.LayoutControlItemZamestnanci.Control = Me.UPanelGridSpracovanieMzdy1
    resources.ApplyResources(Me.LayoutControlItemZamestnanci, "LayoutControlItemZamestnanci")
    Me.LayoutControlItemZamestnanci.Location = New System.Drawing.Point(0, 0)
    Me.LayoutControlItemZamestnanci.Name = "LayoutControlItemZamestnanci"
    Me.LayoutControlItemZamestnanci.Size = New System.Drawing.Size(332, 539)
    Me.LayoutControlItemZamestnanci.TextVisible = False
    '
    'SplitterItem1
    '
    resources.ApplyResources(Me.SplitterItem1, "SplitterItem1")
    Me.SplitterItem1.Location = New System.Drawing.Point(332, 0)
    Me.SplitterItem1.Name = "SplitterItem1"
    Me.SplitterItem1.Size = New System.Drawing.Size(10, 539)
    '
    'TabbedControlGroup1
    '
    resources.ApplyResources(Me.TabbedControlGroup1, "TabbedControlGroup1")
    Me.TabbedControlGroup1.Location = New System.Drawing.Point(342, 0)
    Me.TabbedControlGroup1.Name = "TabbedControlGroup1"
    Me.TabbedControlGroup1.SelectedTabPage = Me.LayoutControlGroupPracPomer
    Me.TabbedControlGroup1.Size = New System.Drawing.Size(426, 266)
    Me.TabbedControlGroup1.TabPages.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlGroupPracPomer})
    '
    'LayoutControlGroupPracPomer
    '
    Me.LayoutControlGroupPracPomer.CaptionImageOptions.Image = My.Resources.Resources.factory_employee
    resources.ApplyResources(Me.LayoutControlGroupPracPomer, "LayoutControlGroupPracPomer")
    Me.LayoutControlGroupPracPomer.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem2})
    Me.LayoutControlGroupPracPomer.Location = New System.Drawing.Point(0, 0)
    Me.LayoutControlGroupPracPomer.Name = "LayoutControlGroupPracPomer"
    Me.LayoutControlGroupPracPomer.OptionsItemText.TextToControlDistance = 5
    Me.LayoutControlGroupPracPomer.Size = New System.Drawing.Size(422, 236)
    '
    'LayoutControlItem2
    '
    Me.LayoutControlItem2.Control = Me.UPanelGridPracovnyPomerVypocet1
    resources.ApplyResources(Me.LayoutControlItem2, "LayoutControlItem2")
    Me.LayoutControlItem2.Location = New System.Drawing.Point(0, 0)
    Me.LayoutControlItem2.Name = "LayoutControlItem2"
    Me.LayoutControlItem2.Size = New System.Drawing.Size(422, 236)
    Me.LayoutControlItem2.TextVisible = False
    '
    'TabbedControlGroup4
    '
    resources.ApplyResources(Me.TabbedControlGroup4, "TabbedControlGroup4")
    Me.TabbedControlGroup4.Location = New System.Drawing.Point(342, 276)
    Me.TabbedControlGroup4.Name = "TabbedControlGroup4"
    Me.TabbedControlGroup4.SelectedTabPage = Me.LayoutControlGroupZaklMzdUdaje
    Me.TabbedControlGroup4.Size = New System.Drawing.Size(426, 263)
    Me.TabbedControlGroup4.TabPages.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlGroupZaklMzdUdaje, Me.LayoutControlGroupOdchylky, Me.LayoutControlGroupdlhNepritomnost})
    '
    'LayoutControlGroupZaklMzdUdaje
    '
    Me.LayoutControlGroupZaklMzdUdaje.CaptionImageOptions.Image = My.Resources.Resources.Revenue_16x16
    resources.ApplyResources(Me.LayoutControlGroupZaklMzdUdaje, "LayoutControlGroupZaklMzdUdaje")
    Me.LayoutControlGroupZaklMzdUdaje.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem5})
    Me.LayoutControlGroupZaklMzdUdaje.Location = New System.Drawing.Point(0, 0)
    Me.LayoutControlGroupZaklMzdUdaje.Name = "LayoutControlGroupZaklMzdUdaje"
    Me.LayoutControlGroupZaklMzdUdaje.OptionsItemText.TextToControlDistance = 5
    Me.LayoutControlGroupZaklMzdUdaje.Size = New System.Drawing.Size(422, 233)
    '
    'LayoutControlItem5
    '
    Me.LayoutControlItem5.Control = Me.UPanelGridMzdovePlozky1
    resources.ApplyResources(Me.LayoutControlItem5, "LayoutControlItem5")
    Me.LayoutControlItem5.Location = New System.Drawing.Point(0, 0)
    Me.LayoutControlItem5.Name = "LayoutControlItem5"
    Me.LayoutControlItem5.Size = New System.Drawing.Size(422, 233)
    Me.LayoutControlItem5.TextVisible = False
    '
    'LayoutControlGroupOdchylky
    '
    Me.LayoutControlGroupOdchylky.CaptionImageOptions.Image = My.Resources.Resources.RevenueSplit_16x16
    resources.ApplyResources(Me.LayoutControlGroupOdchylky, "LayoutControlGroupOdchylky")
    Me.LayoutControlGroupOdchylky.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem4})
    Me.LayoutControlGroupOdchylky.Location = New System.Drawing.Point(0, 0)
    Me.LayoutControlGroupOdchylky.Name = "LayoutControlGroupOdchylky"
    Me.LayoutControlGroupOdchylky.OptionsItemText.TextToControlDistance = 5
    Me.LayoutControlGroupOdchylky.Size = New System.Drawing.Size(422, 233)
    '
    'LayoutControlItem4
    '
    Me.LayoutControlItem4.Control = Me.UPanelGridOdchylkyPodlaCisla1
    resources.ApplyResources(Me.LayoutControlItem4, "LayoutControlItem4")
    Me.LayoutControlItem4.Location = New System.Drawing.Point(0, 0)
    Me.LayoutControlItem4.Name = "LayoutControlItem4"
    Me.LayoutControlItem4.Size = New System.Drawing.Size(422, 233)
    Me.LayoutControlItem4.TextVisible = False
    '
    'LayoutControlGroupdlhNepritomnost
    '
    Me.LayoutControlGroupdlhNepritomnost.CaptionImageOptions.Image = My.Resources.Resources.health
    resources.ApplyResources(Me.LayoutControlGroupdlhNepritomnost, "LayoutControlGroupdlhNepritomnost")
    Me.LayoutControlGroupdlhNepritomnost.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem6})
    Me.LayoutControlGroupdlhNepritomnost.Location = New System.Drawing.Point(0, 0)
    Me.LayoutControlGroupdlhNepritomnost.Name = "LayoutControlGroupdlhNepritomnost"
    Me.LayoutControlGroupdlhNepritomnost.OptionsItemText.TextToControlDistance = 5
    Me.LayoutControlGroupdlhNepritomnost.Size = New System.Drawing.Size(422, 233)
    '
    'LayoutControlItem6
    '
    Me.LayoutControlItem6.Control = Me.UPanelGridNepritomnost1
    resources.ApplyResources(Me.LayoutControlItem6, "LayoutControlItem6")
    Me.LayoutControlItem6.Location = New System.Drawing.Point(0, 0)
    Me.LayoutControlItem6.Name = "LayoutControlItem6"
    Me.LayoutControlItem6.Size = New System.Drawing.Size(422, 233)
    Me.LayoutControlItem6.TextVisible = False
    '
    'SplitterItem3
    '
    resources.ApplyResources(Me.SplitterItem3, "SplitterItem3")
    Me.SplitterItem3.Location = New System.Drawing.Point(768, 0)
    Me.SplitterItem3.Name = "SplitterItem3"
    Me.SplitterItem3.Size = New System.Drawing.Size(10, 539)
    '
    'LayoutControlItem1
    '
    Me.LayoutControlItem1.Control = Me.UPanelDisplayMzdy1
    resources.ApplyResources(Me.LayoutControlItem1, "LayoutControlItem1")
    Me.LayoutControlItem1.Location = New System.Drawing.Point(778, 0)
    Me.LayoutControlItem1.Name = "LayoutControlItem1"
    Me.LayoutControlItem1.Size = New System.Drawing.Size(190, 539)
    Me.LayoutControlItem1.TextVisible = False
    '
    'SplitterItem2
    '
    resources.ApplyResources(Me.SplitterItem2, "SplitterItem2")
    Me.SplitterItem2.Location = New System.Drawing.Point(342, 266)
    Me.SplitterItem2.Name = "SplitterItem2"
    Me.SplitterItem2.Size = New System.Drawing.Size(426, 10)
    '
    'BRepositoryItemCalcEdit1
    '
    Me.BRepositoryItemCalcEdit1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BRepositoryItemCalcEdit1.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
    Me.BRepositoryItemCalcEdit1.Name = "BRepositoryItemCalcEdit1"
    '
    'BRepositoryItemCalcEdit2
    '
    Me.BRepositoryItemCalcEdit2.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BRepositoryItemCalcEdit2.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
    Me.BRepositoryItemCalcEdit2.Name = "BRepositoryItemCalcEdit2"
    '
    'BRepositoryItemCalcEdit4
    '
    Me.BRepositoryItemCalcEdit4.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BRepositoryItemCalcEdit4.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
    Me.BRepositoryItemCalcEdit4.Name = "BRepositoryItemCalcEdit4"
    '
    'BRepositoryItemCalcEdit3
    '
    Me.BRepositoryItemCalcEdit3.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BRepositoryItemCalcEdit3.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
    Me.BRepositoryItemCalcEdit3.Name = "BRepositoryItemCalcEdit3"
    '
    'GridSpracovanieMzdy
    '
    resources.ApplyResources(Me, "$this")
    Me.Controls.Add(Me.BLayoutControl1)
    Me.IconOptions.Icon = CType(resources.GetObject("GridSpracovanieMzdy.IconOptions.Icon"), System.Drawing.Icon)
    Me.Name = "GridSpracovanieMzdy"
    Me.RokVisible = True
    CType(Me.BRepositoryItemCalcEdit5, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.BRepositoryItemCalcEdit6, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
    Me.BLayoutControl1.ResumeLayout(False)
    CType(Me.LayoutControlGroupVypocitanePolozky, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.LayoutControlGroup3, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.TabbedControlGroup2, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.LayoutControlItemZamestnanci, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.SplitterItem1, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.TabbedControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.LayoutControlGroupPracPomer, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.TabbedControlGroup4, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.LayoutControlGroupZaklMzdUdaje, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.LayoutControlGroupOdchylky, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.LayoutControlGroupdlhNepritomnost, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.SplitterItem3, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.SplitterItem2, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.BRepositoryItemCalcEdit1, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.BRepositoryItemCalcEdit2, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.BRepositoryItemCalcEdit4, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.BRepositoryItemCalcEdit3, System.ComponentModel.ISupportInitialize).EndInit()
    Me.ResumeLayout(False)

  End Sub
  Friend WithEvents BLayoutControl1 As ObneDor.Fw.Win.bLayoutControl
  Friend WithEvents LayoutControlGroup1 As ObneDor.Fw.Win.bLayoutControlGroup
  Friend WithEvents UPanelGridSpracovanieMzdy1 As uPanelGridSpracovanieMzdy
  Friend WithEvents LayoutControlItemZamestnanci As ObneDor.Fw.Win.bLayoutControlItem
  Friend WithEvents SplitterItem1 As ObneDor.Fw.Win.bSplitterItem
  Friend WithEvents UPanelGridOdchylkyPodlaCisla1 As uPanelGridOdchylkyPodlaCisla
  Public WithEvents UPanelGridPracovnyPomerVypocet1 As uPanelGridPracovnyPomerVypocet
  Friend WithEvents UPanelGridNepritomnost1 As uPanelGridNepritomnost
  Friend WithEvents LayoutControlItem2 As ObneDor.Fw.Win.bLayoutControlItem
  Friend WithEvents LayoutControlItem4 As ObneDor.Fw.Win.bLayoutControlItem
  Friend WithEvents LayoutControlItem6 As ObneDor.Fw.Win.bLayoutControlItem
  Friend WithEvents SplitterItem3 As ObneDor.Fw.Win.bSplitterItem
  Friend WithEvents TabbedControlGroup1 As DevExpress.XtraLayout.TabbedControlGroup
  Friend WithEvents LayoutControlGroupPracPomer As ObneDor.Fw.Win.bLayoutControlGroup
  Friend WithEvents TabbedControlGroup4 As DevExpress.XtraLayout.TabbedControlGroup
  Friend WithEvents LayoutControlGroupOdchylky As ObneDor.Fw.Win.bLayoutControlGroup
  Friend WithEvents LayoutControlGroupVypocitanePolozky As ObneDor.Fw.Win.bLayoutControlGroup
  Friend WithEvents LayoutControlGroupdlhNepritomnost As ObneDor.Fw.Win.bLayoutControlGroup
  Friend WithEvents SplitterItem2 As ObneDor.Fw.Win.bSplitterItem
  Friend WithEvents UPanelDisplayMzdy1 As uPanelDisplayMzdy
  Friend WithEvents UPanelGridMzdovePlozky1 As uPanelGridMzdovePlozky
  Friend WithEvents LayoutControlGroupZaklMzdUdaje As ObneDor.Fw.Win.bLayoutControlGroup
  Friend WithEvents LayoutControlItem5 As ObneDor.Fw.Win.bLayoutControlItem
  Friend WithEvents UPanelGridZrazky1 As uPanelGridZrazky
  Friend WithEvents TabbedControlGroup2 As DevExpress.XtraLayout.TabbedControlGroup
  Friend WithEvents LayoutControlGroup3 As ObneDor.Fw.Win.bLayoutControlGroup
  Friend WithEvents LayoutControlItem7 As ObneDor.Fw.Win.bLayoutControlItem
  Friend WithEvents LayoutControlItem1 As ObneDor.Fw.Win.bLayoutControlItem
  Friend WithEvents BRepositoryItemCalcEdit1 As ObneDor.Fw.Win.bRepositoryItemCalcEdit
  Friend WithEvents BRepositoryItemCalcEdit2 As ObneDor.Fw.Win.bRepositoryItemCalcEdit
  Friend WithEvents BRepositoryItemCalcEdit4 As ObneDor.Fw.Win.bRepositoryItemCalcEdit
  Friend WithEvents BRepositoryItemCalcEdit3 As ObneDor.Fw.Win.bRepositoryItemCalcEdit
  Friend WithEvents BRepositoryItemCalcEdit5 As ObneDor.Fw.Win.bRepositoryItemCalcEdit
  Friend WithEvents BRepositoryItemCalcEdit6 As ObneDor.Fw.Win.bRepositoryItemCalcEdit
End Class
End Namespace
