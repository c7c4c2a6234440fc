<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class GridOrganizacia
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(GridOrganizacia))
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl
        Me.UPanelGridESW = New ObneDor.Fw.Win.uPanelGrid
        Me.UPanelGridPraca = New uPanelGridPraca
        Me.UPanelGridSkolenie1 = New uPanelGridSkolenie
        Me.UPanelGridBankoveUcty = New ObneDor.Fw.Win.uPanelGrid
        Me.UPanelGridPosta1 = New ObneDor.EcoSun.Win.uPanelGridPosta
        Me.RtFpanelPoznamka = New ObneDor.Fw.Win.RTFpanel
        Me.UPanelGridOrganizacia = New ObneDor.EcoSun.Win.uPanelGridOrganizacia
        Me.uPanelGridAktivity = New ObneDor.Fw.Win.uPanelGrid
        Me.uPanelGridProdukty = New ObneDor.EcoSun.Win.uPanelGridZariadenie
        Me.UPanelGridCisla = New ObneDor.EcoSun.Win.uPanelGridCislo
        Me.uPanelGridPrevadzky = New ObneDor.EcoSun.Win.uPanelGridPrevadzka
        Me.PanelGridPrilohy = New uPanelGridFileEcoSun
        Me.RepositoryItemComboBoxVyber = New DevExpress.XtraEditors.Repository.RepositoryItemComboBox
        Me.UPanelGridOsoby = New ObneDor.EcoSun.Win.uPanelGridOsoba
        Me.uPanelGridAdresy = New ObneDor.EcoSun.Win.uPanelGridAdresa
        Me.UPanelGridProjekty = New ObneDor.EcoSun.Win.uPanelGridProjekt
        Me.uPanelGridUlohy = New ObneDor.EcoSun.Win.uPanelGridUloha
        Me.LayoutControlGroup9 = New ObneDor.Fw.Win.bLayoutControlGroup
        Me.LayoutControlItem12 = New ObneDor.Fw.Win.bLayoutControlItem
        Me.LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup
        Me.TabbedControlGroup1 = New DevExpress.XtraLayout.TabbedControlGroup
        Me.LayoutControlGroup2 = New ObneDor.Fw.Win.bLayoutControlGroup
        Me.LayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem
        Me.LayoutControlGroup4 = New ObneDor.Fw.Win.bLayoutControlGroup
        Me.LayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem
        Me.LayoutControlGroup8 = New ObneDor.Fw.Win.bLayoutControlGroup
        Me.LayoutControlItem10 = New ObneDor.Fw.Win.bLayoutControlItem
        Me.LayoutControlGroup3 = New ObneDor.Fw.Win.bLayoutControlGroup
        Me.LayoutControlItem4 = New ObneDor.Fw.Win.bLayoutControlItem
        Me.LayoutControlGroup6 = New ObneDor.Fw.Win.bLayoutControlGroup
        Me.LayoutControlItem8 = New ObneDor.Fw.Win.bLayoutControlItem
        Me.LayoutControlGroup7 = New ObneDor.Fw.Win.bLayoutControlGroup
        Me.LayoutControlItem9 = New ObneDor.Fw.Win.bLayoutControlItem
        Me.LayoutControlGroup51 = New ObneDor.Fw.Win.bLayoutControlGroup
        Me.LayoutControlItem11 = New ObneDor.Fw.Win.bLayoutControlItem
        Me.LayoutControlGroup10 = New ObneDor.Fw.Win.bLayoutControlGroup
        Me.LayoutControlItem13 = New ObneDor.Fw.Win.bLayoutControlItem
        Me.LayoutControlGroup5 = New ObneDor.Fw.Win.bLayoutControlGroup
        Me.LayoutControlItem6 = New ObneDor.Fw.Win.bLayoutControlItem
        Me.LayoutControlGroup11 = New ObneDor.Fw.Win.bLayoutControlGroup
        Me.LayoutControlItem3 = New ObneDor.Fw.Win.bLayoutControlItem
        Me.GroupBankoveUcty = New ObneDor.Fw.Win.bLayoutControlGroup
        Me.LayoutControlItem5 = New ObneDor.Fw.Win.bLayoutControlItem
        Me.LayoutControlGroup12 = New ObneDor.Fw.Win.bLayoutControlGroup
        Me.LayoutControlItem14 = New ObneDor.Fw.Win.bLayoutControlItem
        Me.LayoutControlGroup13 = New ObneDor.Fw.Win.bLayoutControlGroup
        Me.LayoutControlGroup14 = New ObneDor.Fw.Win.bLayoutControlGroup
        Me.LayoutControlItem15 = New ObneDor.Fw.Win.bLayoutControlItem
        Me.LayoutControlGroup15 = New ObneDor.Fw.Win.bLayoutControlGroup
        Me.LayoutControlItem16 = New ObneDor.Fw.Win.bLayoutControlItem
        Me.LayoutControlItem7 = New ObneDor.Fw.Win.bLayoutControlItem
        Me.SplitterItemHlavny = New ObneDor.Fw.Win.bSplitterItem
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.RepositoryItemComboBoxVyber, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TabbedControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup51, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupBankoveUcty, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem16, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SplitterItemHlavny, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BLayoutControl1
        '
        Me.BLayoutControl1.Controls.Add(Me.UPanelGridESW)
        Me.BLayoutControl1.Controls.Add(Me.UPanelGridPraca)
        Me.BLayoutControl1.Controls.Add(Me.UPanelGridSkolenie1)
        Me.BLayoutControl1.Controls.Add(Me.UPanelGridBankoveUcty)
        Me.BLayoutControl1.Controls.Add(Me.UPanelGridPosta1)
        Me.BLayoutControl1.Controls.Add(Me.RtFpanelPoznamka)
        Me.BLayoutControl1.Controls.Add(Me.UPanelGridOrganizacia)
        Me.BLayoutControl1.Controls.Add(Me.uPanelGridAktivity)
        Me.BLayoutControl1.Controls.Add(Me.uPanelGridProdukty)
        Me.BLayoutControl1.Controls.Add(Me.UPanelGridCisla)
        Me.BLayoutControl1.Controls.Add(Me.uPanelGridPrevadzky)
        Me.BLayoutControl1.Controls.Add(Me.PanelGridPrilohy)
        Me.BLayoutControl1.Controls.Add(Me.UPanelGridOsoby)
        Me.BLayoutControl1.Controls.Add(Me.uPanelGridAdresy)
        Me.BLayoutControl1.Controls.Add(Me.UPanelGridProjekty)
        Me.BLayoutControl1.Controls.Add(Me.uPanelGridUlohy)
        resources.ApplyResources(Me.BLayoutControl1, "BLayoutControl1")
        Me.BLayoutControl1.HiddenItems.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlGroup9})
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(885, 191, 766, 639)
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.OptionsView.UseSkinIndents = False
        Me.BLayoutControl1.Root = Me.LayoutControlGroup1
        '
        'UPanelGridESW
        '
        Me.UPanelGridESW.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.UPanelGridESW.BarBackgroundColor = System.Drawing.Color.Transparent
        Me.UPanelGridESW.ChangeColumnsDict = Nothing
        Me.UPanelGridESW.DataObjectType = Nothing
        Me.UPanelGridESW.DataSource = Nothing
        Me.UPanelGridESW.DataTypeCollection = Nothing
        Me.UPanelGridESW.DC_Postfix = ""
        Me.UPanelGridESW.filteringUIContext = Nothing
        Me.UPanelGridESW.FormatColumnsDict = Nothing
        Me.UPanelGridESW.GridID = Nothing
        Me.UPanelGridESW.GridStatusBar = Nothing
        Me.UPanelGridESW.IsLinqDatasource = False
        Me.UPanelGridESW.jePrezeraciMod = False
        Me.UPanelGridESW.LinqIFSource = Nothing
        resources.ApplyResources(Me.UPanelGridESW, "UPanelGridESW")
        Me.UPanelGridESW.MaSumary = False
        Me.UPanelGridESW.Name = "UPanelGridESW"
        Me.UPanelGridESW.NazovPracovnehoPrvku = Nothing
        Me.UPanelGridESW.NechcemNacitavatPohlady = False
        Me.UPanelGridESW.NechcemSpravuFiltrov = False
        Me.UPanelGridESW.NotSaveRestore = False
        Me.UPanelGridESW.oAplikaciaData = Nothing
        Me.UPanelGridESW.oAplikaciaWin = Nothing
        Me.UPanelGridESW.ObdobiePanelu = Nothing
        Me.UPanelGridESW.ParentPanel = Nothing
        Me.UPanelGridESW.PivotForm = Nothing
        Me.UPanelGridESW.PovolDragDropNaPaneli = False
        Me.UPanelGridESW.PriamaTlac = False
        Me.UPanelGridESW.QuickSearchEnabled = False
        Me.UPanelGridESW.RiadkovaEditacia = False
        Me.UPanelGridESW.RokVisible = False
        Me.UPanelGridESW.SchovavatTooBar = False
        Me.UPanelGridESW.SchovavatZalozku = False
        Me.UPanelGridESW.SpravcaRozlozeni = Nothing
        Me.UPanelGridESW.StlpcePostFix = Nothing
        Me.UPanelGridESW.StlpcePostFixPivot = Nothing
        Me.UPanelGridESW.Uow = Nothing
        Me.UPanelGridESW.UseQuickSearch = True
        Me.UPanelGridESW.ZakazKopia = False
        Me.UPanelGridESW.ZobrazitBarNadpis = True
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
        Me.UPanelGridPraca.GridStatusBar = Nothing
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
        'UPanelGridSkolenie1
        '
        Me.UPanelGridSkolenie1.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.UPanelGridSkolenie1.BarBackgroundColor = System.Drawing.Color.Transparent
        Me.UPanelGridSkolenie1.ChangeColumnsDict = Nothing
        Me.UPanelGridSkolenie1.DataObjectType = Nothing
        Me.UPanelGridSkolenie1.DataSource = Nothing
        Me.UPanelGridSkolenie1.DataTypeCollection = Nothing
        Me.UPanelGridSkolenie1.DC_Postfix = ""
        Me.UPanelGridSkolenie1.filteringUIContext = Nothing
        Me.UPanelGridSkolenie1.FormatColumnsDict = Nothing
        Me.UPanelGridSkolenie1.GridID = Nothing
        Me.UPanelGridSkolenie1.GridStatusBar = Nothing
        Me.UPanelGridSkolenie1.IsLinqDatasource = False
        Me.UPanelGridSkolenie1.jePrezeraciMod = False
        Me.UPanelGridSkolenie1.LinqIFSource = Nothing
        resources.ApplyResources(Me.UPanelGridSkolenie1, "UPanelGridSkolenie1")
        Me.UPanelGridSkolenie1.MaSumary = False
        Me.UPanelGridSkolenie1.Name = "UPanelGridSkolenie1"
        Me.UPanelGridSkolenie1.NazovPracovnehoPrvku = Nothing
        Me.UPanelGridSkolenie1.NechcemNacitavatPohlady = False
        Me.UPanelGridSkolenie1.NechcemSpravuFiltrov = False
        Me.UPanelGridSkolenie1.NotSaveRestore = False
        Me.UPanelGridSkolenie1.oAplikaciaData = Nothing
        Me.UPanelGridSkolenie1.oAplikaciaWin = Nothing
        Me.UPanelGridSkolenie1.ObdobiePanelu = Nothing
        Me.UPanelGridSkolenie1.ParentPanel = Nothing
        Me.UPanelGridSkolenie1.PivotForm = Nothing
        Me.UPanelGridSkolenie1.PovolDragDropNaPaneli = False
        Me.UPanelGridSkolenie1.PriamaTlac = False
        Me.UPanelGridSkolenie1.QuickSearchEnabled = False
        Me.UPanelGridSkolenie1.RiadkovaEditacia = False
        Me.UPanelGridSkolenie1.RokVisible = False
        Me.UPanelGridSkolenie1.SchovavatTooBar = False
        Me.UPanelGridSkolenie1.SchovavatZalozku = True
        Me.UPanelGridSkolenie1.SpravcaRozlozeni = Nothing
        Me.UPanelGridSkolenie1.StlpcePostFix = Nothing
        Me.UPanelGridSkolenie1.StlpcePostFixPivot = Nothing
        Me.UPanelGridSkolenie1.Uow = Nothing
        Me.UPanelGridSkolenie1.UseQuickSearch = True
        Me.UPanelGridSkolenie1.ZakazKopia = False
        Me.UPanelGridSkolenie1.ZobrazitBarNadpis = True
        '
        'UPanelGridBankoveUcty
        '
        Me.UPanelGridBankoveUcty.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.UPanelGridBankoveUcty.BarBackgroundColor = System.Drawing.Color.Transparent
        Me.UPanelGridBankoveUcty.ChangeColumnsDict = Nothing
        Me.UPanelGridBankoveUcty.DataObjectType = Nothing
        Me.UPanelGridBankoveUcty.DataSource = Nothing
        Me.UPanelGridBankoveUcty.DataTypeCollection = Nothing
        Me.UPanelGridBankoveUcty.DC_Postfix = ""
        Me.UPanelGridBankoveUcty.filteringUIContext = Nothing
        Me.UPanelGridBankoveUcty.FormatColumnsDict = Nothing
        Me.UPanelGridBankoveUcty.GridID = Nothing
        Me.UPanelGridBankoveUcty.GridStatusBar = Nothing
        Me.UPanelGridBankoveUcty.IsLinqDatasource = False
        Me.UPanelGridBankoveUcty.jePrezeraciMod = False
        Me.UPanelGridBankoveUcty.LinqIFSource = Nothing
        resources.ApplyResources(Me.UPanelGridBankoveUcty, "UPanelGridBankoveUcty")
        Me.UPanelGridBankoveUcty.MaSumary = False
        Me.UPanelGridBankoveUcty.Name = "UPanelGridBankoveUcty"
        Me.UPanelGridBankoveUcty.NazovPracovnehoPrvku = Nothing
        Me.UPanelGridBankoveUcty.NechcemNacitavatPohlady = False
        Me.UPanelGridBankoveUcty.NechcemSpravuFiltrov = False
        Me.UPanelGridBankoveUcty.NotSaveRestore = False
        Me.UPanelGridBankoveUcty.oAplikaciaData = Nothing
        Me.UPanelGridBankoveUcty.oAplikaciaWin = Nothing
        Me.UPanelGridBankoveUcty.ObdobiePanelu = Nothing
        Me.UPanelGridBankoveUcty.ParentPanel = Nothing
        Me.UPanelGridBankoveUcty.PivotForm = Nothing
        Me.UPanelGridBankoveUcty.PovolDragDropNaPaneli = False
        Me.UPanelGridBankoveUcty.PriamaTlac = False
        Me.UPanelGridBankoveUcty.QuickSearchEnabled = False
        Me.UPanelGridBankoveUcty.RiadkovaEditacia = False
        Me.UPanelGridBankoveUcty.RokVisible = False
        Me.UPanelGridBankoveUcty.SchovavatTooBar = False
        Me.UPanelGridBankoveUcty.SchovavatZalozku = False
        Me.UPanelGridBankoveUcty.SpravcaRozlozeni = Nothing
        Me.UPanelGridBankoveUcty.StlpcePostFix = Nothing
        Me.UPanelGridBankoveUcty.StlpcePostFixPivot = Nothing
        Me.UPanelGridBankoveUcty.Uow = Nothing
        Me.UPanelGridBankoveUcty.UseQuickSearch = True
        Me.UPanelGridBankoveUcty.ZakazKopia = False
        Me.UPanelGridBankoveUcty.ZobrazitBarNadpis = True
        '
        'UPanelGridPosta1
        '
        Me.UPanelGridPosta1.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.UPanelGridPosta1.BarBackgroundColor = System.Drawing.Color.Transparent
        Me.UPanelGridPosta1.ChangeColumnsDict = Nothing
        Me.UPanelGridPosta1.DataObjectType = Nothing
        Me.UPanelGridPosta1.DataSource = Nothing
        Me.UPanelGridPosta1.DataTypeCollection = Nothing
        Me.UPanelGridPosta1.DC_Postfix = ""
        Me.UPanelGridPosta1.filteringUIContext = Nothing
        Me.UPanelGridPosta1.FormatColumnsDict = Nothing
        Me.UPanelGridPosta1.GridID = Nothing
        Me.UPanelGridPosta1.GridStatusBar = Nothing
        Me.UPanelGridPosta1.IsLinqDatasource = False
        Me.UPanelGridPosta1.jePrezeraciMod = False
        Me.UPanelGridPosta1.LinqIFSource = Nothing
        resources.ApplyResources(Me.UPanelGridPosta1, "UPanelGridPosta1")
        Me.UPanelGridPosta1.MaSumary = False
        Me.UPanelGridPosta1.Name = "UPanelGridPosta1"
        Me.UPanelGridPosta1.NazovPracovnehoPrvku = Nothing
        Me.UPanelGridPosta1.NechcemNacitavatPohlady = False
        Me.UPanelGridPosta1.NechcemSpravuFiltrov = False
        Me.UPanelGridPosta1.NotSaveRestore = False
        Me.UPanelGridPosta1.oAplikaciaData = Nothing
        Me.UPanelGridPosta1.oAplikaciaWin = Nothing
        Me.UPanelGridPosta1.ObdobiePanelu = Nothing
        Me.UPanelGridPosta1.ParentPanel = Nothing
        Me.UPanelGridPosta1.PivotForm = Nothing
        Me.UPanelGridPosta1.PovolDragDropNaPaneli = False
        Me.UPanelGridPosta1.PriamaTlac = False
        Me.UPanelGridPosta1.QuickSearchEnabled = False
        Me.UPanelGridPosta1.RiadkovaEditacia = False
        Me.UPanelGridPosta1.RokVisible = False
        Me.UPanelGridPosta1.SchovavatTooBar = False
        Me.UPanelGridPosta1.SchovavatZalozku = True
        Me.UPanelGridPosta1.SpravcaRozlozeni = Nothing
        Me.UPanelGridPosta1.StlpcePostFix = Nothing
        Me.UPanelGridPosta1.StlpcePostFixPivot = Nothing
        Me.UPanelGridPosta1.Uow = Nothing
        Me.UPanelGridPosta1.UseQuickSearch = True
        Me.UPanelGridPosta1.ZakazKopia = False
        Me.UPanelGridPosta1.ZobrazitBarNadpis = True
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
        Me.UPanelGridOrganizacia.GridStatusBar = Nothing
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
        'uPanelGridAktivity
        '
        Me.uPanelGridAktivity.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.uPanelGridAktivity.BarBackgroundColor = System.Drawing.Color.Transparent
        Me.uPanelGridAktivity.ChangeColumnsDict = Nothing
        Me.uPanelGridAktivity.DataObjectType = Nothing
        Me.uPanelGridAktivity.DataSource = Nothing
        Me.uPanelGridAktivity.DataTypeCollection = Nothing
        Me.uPanelGridAktivity.DC_Postfix = ""
        Me.uPanelGridAktivity.filteringUIContext = Nothing
        Me.uPanelGridAktivity.FormatColumnsDict = Nothing
        Me.uPanelGridAktivity.GridID = Nothing
        Me.uPanelGridAktivity.GridStatusBar = Nothing
        Me.uPanelGridAktivity.IsLinqDatasource = False
        Me.uPanelGridAktivity.jePrezeraciMod = False
        Me.uPanelGridAktivity.LinqIFSource = Nothing
        resources.ApplyResources(Me.uPanelGridAktivity, "uPanelGridAktivity")
        Me.uPanelGridAktivity.MaSumary = False
        Me.uPanelGridAktivity.Name = "uPanelGridAktivity"
        Me.uPanelGridAktivity.NazovPracovnehoPrvku = Nothing
        Me.uPanelGridAktivity.NechcemNacitavatPohlady = False
        Me.uPanelGridAktivity.NechcemSpravuFiltrov = False
        Me.uPanelGridAktivity.NotSaveRestore = False
        Me.uPanelGridAktivity.oAplikaciaData = Nothing
        Me.uPanelGridAktivity.oAplikaciaWin = Nothing
        Me.uPanelGridAktivity.ObdobiePanelu = Nothing
        Me.uPanelGridAktivity.ParentPanel = Nothing
        Me.uPanelGridAktivity.PivotForm = Nothing
        Me.uPanelGridAktivity.PovolDragDropNaPaneli = False
        Me.uPanelGridAktivity.PriamaTlac = False
        Me.uPanelGridAktivity.QuickSearchEnabled = False
        Me.uPanelGridAktivity.RiadkovaEditacia = False
        Me.uPanelGridAktivity.RokVisible = False
        Me.uPanelGridAktivity.SchovavatTooBar = False
        Me.uPanelGridAktivity.SchovavatZalozku = False
        Me.uPanelGridAktivity.SpravcaRozlozeni = Nothing
        Me.uPanelGridAktivity.StlpcePostFix = Nothing
        Me.uPanelGridAktivity.StlpcePostFixPivot = Nothing
        Me.uPanelGridAktivity.Uow = Nothing
        Me.uPanelGridAktivity.UseQuickSearch = True
        Me.uPanelGridAktivity.ZakazKopia = False
        Me.uPanelGridAktivity.ZobrazitBarNadpis = True
        '
        'uPanelGridProdukty
        '
        Me.uPanelGridProdukty.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.uPanelGridProdukty.BarBackgroundColor = System.Drawing.Color.Transparent
        Me.uPanelGridProdukty.ChangeColumnsDict = Nothing
        Me.uPanelGridProdukty.DataObjectType = Nothing
        Me.uPanelGridProdukty.DataSource = Nothing
        Me.uPanelGridProdukty.DataTypeCollection = Nothing
        Me.uPanelGridProdukty.DC_Postfix = ""
        Me.uPanelGridProdukty.filteringUIContext = Nothing
        Me.uPanelGridProdukty.FormatColumnsDict = Nothing
        Me.uPanelGridProdukty.GridID = Nothing
        Me.uPanelGridProdukty.GridStatusBar = Nothing
        Me.uPanelGridProdukty.IsLinqDatasource = False
        Me.uPanelGridProdukty.jePrezeraciMod = False
        Me.uPanelGridProdukty.LinqIFSource = Nothing
        resources.ApplyResources(Me.uPanelGridProdukty, "uPanelGridProdukty")
        Me.uPanelGridProdukty.MaSumary = False
        Me.uPanelGridProdukty.Name = "uPanelGridProdukty"
        Me.uPanelGridProdukty.NazovPracovnehoPrvku = Nothing
        Me.uPanelGridProdukty.NechcemNacitavatPohlady = False
        Me.uPanelGridProdukty.NechcemSpravuFiltrov = False
        Me.uPanelGridProdukty.NotSaveRestore = False
        Me.uPanelGridProdukty.oAplikaciaData = Nothing
        Me.uPanelGridProdukty.oAplikaciaWin = Nothing
        Me.uPanelGridProdukty.ObdobiePanelu = Nothing
        Me.uPanelGridProdukty.ParentPanel = Nothing
        Me.uPanelGridProdukty.PivotForm = Nothing
        Me.uPanelGridProdukty.PovolDragDropNaPaneli = False
        Me.uPanelGridProdukty.PriamaTlac = False
        Me.uPanelGridProdukty.QuickSearchEnabled = False
        Me.uPanelGridProdukty.RiadkovaEditacia = False
        Me.uPanelGridProdukty.RokVisible = False
        Me.uPanelGridProdukty.SchovavatTooBar = False
        Me.uPanelGridProdukty.SchovavatZalozku = True
        Me.uPanelGridProdukty.SpravcaRozlozeni = Nothing
        Me.uPanelGridProdukty.StlpcePostFix = Nothing
        Me.uPanelGridProdukty.StlpcePostFixPivot = Nothing
        Me.uPanelGridProdukty.Uow = Nothing
        Me.uPanelGridProdukty.UseQuickSearch = True
        Me.uPanelGridProdukty.ZakazKopia = False
        Me.uPanelGridProdukty.ZobrazitBarNadpis = True
        '
        'UPanelGridCisla
        '
        Me.UPanelGridCisla.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.UPanelGridCisla.BarBackgroundColor = System.Drawing.Color.Transparent
        Me.UPanelGridCisla.ChangeColumnsDict = Nothing
        Me.UPanelGridCisla.DataObjectType = Nothing
        Me.UPanelGridCisla.DataSource = Nothing
        Me.UPanelGridCisla.DataTypeCollection = Nothing
        Me.UPanelGridCisla.DC_Postfix = ""
        Me.UPanelGridCisla.filteringUIContext = Nothing
        Me.UPanelGridCisla.FormatColumnsDict = Nothing
        Me.UPanelGridCisla.GridID = Nothing
        Me.UPanelGridCisla.GridStatusBar = Nothing
        Me.UPanelGridCisla.IsLinqDatasource = False
        Me.UPanelGridCisla.jePrezeraciMod = False
        Me.UPanelGridCisla.LinqIFSource = Nothing
        resources.ApplyResources(Me.UPanelGridCisla, "UPanelGridCisla")
        Me.UPanelGridCisla.MaSumary = False
        Me.UPanelGridCisla.Name = "UPanelGridCisla"
        Me.UPanelGridCisla.NazovPracovnehoPrvku = Nothing
        Me.UPanelGridCisla.NechcemNacitavatPohlady = False
        Me.UPanelGridCisla.NechcemSpravuFiltrov = False
        Me.UPanelGridCisla.NotSaveRestore = False
        Me.UPanelGridCisla.oAplikaciaData = Nothing
        Me.UPanelGridCisla.oAplikaciaWin = Nothing
        Me.UPanelGridCisla.ObdobiePanelu = Nothing
        Me.UPanelGridCisla.ParentPanel = Nothing
        Me.UPanelGridCisla.PivotForm = Nothing
        Me.UPanelGridCisla.PovolDragDropNaPaneli = False
        Me.UPanelGridCisla.PriamaTlac = False
        Me.UPanelGridCisla.QuickSearchEnabled = False
        Me.UPanelGridCisla.RiadkovaEditacia = False
        Me.UPanelGridCisla.RokVisible = False
        Me.UPanelGridCisla.SchovavatTooBar = False
        Me.UPanelGridCisla.SchovavatZalozku = True
        Me.UPanelGridCisla.SpravcaRozlozeni = Nothing
        Me.UPanelGridCisla.StlpcePostFix = Nothing
        Me.UPanelGridCisla.StlpcePostFixPivot = Nothing
        Me.UPanelGridCisla.Uow = Nothing
        Me.UPanelGridCisla.UseQuickSearch = True
        Me.UPanelGridCisla.ZakazKopia = False
        Me.UPanelGridCisla.ZobrazitBarNadpis = True
        '
        'uPanelGridPrevadzky
        '
        Me.uPanelGridPrevadzky.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.uPanelGridPrevadzky.BarBackgroundColor = System.Drawing.Color.Transparent
        Me.uPanelGridPrevadzky.ChangeColumnsDict = Nothing
        Me.uPanelGridPrevadzky.DataObjectType = Nothing
        Me.uPanelGridPrevadzky.DataSource = Nothing
        Me.uPanelGridPrevadzky.DataTypeCollection = Nothing
        Me.uPanelGridPrevadzky.DC_Postfix = ""
        Me.uPanelGridPrevadzky.filteringUIContext = Nothing
        Me.uPanelGridPrevadzky.FormatColumnsDict = Nothing
        Me.uPanelGridPrevadzky.GridID = Nothing
        Me.uPanelGridPrevadzky.GridStatusBar = Nothing
        Me.uPanelGridPrevadzky.IsLinqDatasource = False
        Me.uPanelGridPrevadzky.jePrezeraciMod = False
        Me.uPanelGridPrevadzky.LinqIFSource = Nothing
        resources.ApplyResources(Me.uPanelGridPrevadzky, "uPanelGridPrevadzky")
        Me.uPanelGridPrevadzky.MaSumary = False
        Me.uPanelGridPrevadzky.Name = "uPanelGridPrevadzky"
        Me.uPanelGridPrevadzky.NazovPracovnehoPrvku = Nothing
        Me.uPanelGridPrevadzky.NechcemNacitavatPohlady = False
        Me.uPanelGridPrevadzky.NechcemSpravuFiltrov = False
        Me.uPanelGridPrevadzky.NotSaveRestore = False
        Me.uPanelGridPrevadzky.oAplikaciaData = Nothing
        Me.uPanelGridPrevadzky.oAplikaciaWin = Nothing
        Me.uPanelGridPrevadzky.ObdobiePanelu = Nothing
        Me.uPanelGridPrevadzky.ParentPanel = Nothing
        Me.uPanelGridPrevadzky.PivotForm = Nothing
        Me.uPanelGridPrevadzky.PovolDragDropNaPaneli = False
        Me.uPanelGridPrevadzky.PriamaTlac = False
        Me.uPanelGridPrevadzky.QuickSearchEnabled = False
        Me.uPanelGridPrevadzky.RiadkovaEditacia = False
        Me.uPanelGridPrevadzky.RokVisible = False
        Me.uPanelGridPrevadzky.SchovavatTooBar = False
        Me.uPanelGridPrevadzky.SchovavatZalozku = True
        Me.uPanelGridPrevadzky.SpravcaRozlozeni = Nothing
        Me.uPanelGridPrevadzky.StlpcePostFix = Nothing
        Me.uPanelGridPrevadzky.StlpcePostFixPivot = Nothing
        Me.uPanelGridPrevadzky.Uow = Nothing
        Me.uPanelGridPrevadzky.UseQuickSearch = True
        Me.uPanelGridPrevadzky.ZakazKopia = False
        Me.uPanelGridPrevadzky.ZobrazitBarNadpis = True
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
        Me.PanelGridPrilohy.GridStatusBar = Nothing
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
        'RepositoryItemComboBoxVyber
        '
        resources.ApplyResources(Me.RepositoryItemComboBoxVyber, "RepositoryItemComboBoxVyber")
        Me.RepositoryItemComboBoxVyber.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("RepositoryItemComboBoxVyber.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.RepositoryItemComboBoxVyber.Items.AddRange(New Object() {resources.GetString("RepositoryItemComboBoxVyber.Items"), resources.GetString("RepositoryItemComboBoxVyber.Items1")})
        Me.RepositoryItemComboBoxVyber.Name = "RepositoryItemComboBoxVyber"
        '
        'UPanelGridOsoby
        '
        Me.UPanelGridOsoby.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.UPanelGridOsoby.BarBackgroundColor = System.Drawing.Color.Transparent
        Me.UPanelGridOsoby.ChangeColumnsDict = Nothing
        Me.UPanelGridOsoby.DataObjectType = Nothing
        Me.UPanelGridOsoby.DataSource = Nothing
        Me.UPanelGridOsoby.DataTypeCollection = Nothing
        Me.UPanelGridOsoby.DC_Postfix = ""
        Me.UPanelGridOsoby.filteringUIContext = Nothing
        Me.UPanelGridOsoby.FormatColumnsDict = Nothing
        Me.UPanelGridOsoby.GridID = Nothing
        Me.UPanelGridOsoby.GridStatusBar = Nothing
        Me.UPanelGridOsoby.IsLinqDatasource = False
        Me.UPanelGridOsoby.jePrezeraciMod = False
        Me.UPanelGridOsoby.LinqIFSource = Nothing
        resources.ApplyResources(Me.UPanelGridOsoby, "UPanelGridOsoby")
        Me.UPanelGridOsoby.MaSumary = False
        Me.UPanelGridOsoby.Name = "UPanelGridOsoby"
        Me.UPanelGridOsoby.NazovPracovnehoPrvku = Nothing
        Me.UPanelGridOsoby.NechcemNacitavatPohlady = False
        Me.UPanelGridOsoby.NechcemSpravuFiltrov = False
        Me.UPanelGridOsoby.NotSaveRestore = False
        Me.UPanelGridOsoby.oAplikaciaData = Nothing
        Me.UPanelGridOsoby.oAplikaciaWin = Nothing
        Me.UPanelGridOsoby.ObdobiePanelu = Nothing
        Me.UPanelGridOsoby.ParentPanel = Nothing
        Me.UPanelGridOsoby.PivotForm = Nothing
        Me.UPanelGridOsoby.PovolDragDropNaPaneli = False
        Me.UPanelGridOsoby.PriamaTlac = False
        Me.UPanelGridOsoby.QuickSearchEnabled = False
        Me.UPanelGridOsoby.RiadkovaEditacia = False
        Me.UPanelGridOsoby.RokVisible = False
        Me.UPanelGridOsoby.SchovavatTooBar = False
        Me.UPanelGridOsoby.SchovavatZalozku = True
        Me.UPanelGridOsoby.SpravcaRozlozeni = Nothing
        Me.UPanelGridOsoby.StlpcePostFix = Nothing
        Me.UPanelGridOsoby.StlpcePostFixPivot = Nothing
        Me.UPanelGridOsoby.Uow = Nothing
        Me.UPanelGridOsoby.UseQuickSearch = True
        Me.UPanelGridOsoby.ZakazKopia = False
        Me.UPanelGridOsoby.ZobrazitBarNadpis = True
        '
        'uPanelGridAdresy
        '
        Me.uPanelGridAdresy.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.uPanelGridAdresy.BarBackgroundColor = System.Drawing.Color.Transparent
        Me.uPanelGridAdresy.ChangeColumnsDict = Nothing
        Me.uPanelGridAdresy.DataObjectType = Nothing
        Me.uPanelGridAdresy.DataSource = Nothing
        Me.uPanelGridAdresy.DataTypeCollection = Nothing
        Me.uPanelGridAdresy.DC_Postfix = ""
        Me.uPanelGridAdresy.filteringUIContext = Nothing
        Me.uPanelGridAdresy.FormatColumnsDict = Nothing
        Me.uPanelGridAdresy.GridID = Nothing
        Me.uPanelGridAdresy.GridStatusBar = Nothing
        Me.uPanelGridAdresy.IsLinqDatasource = False
        Me.uPanelGridAdresy.jePrezeraciMod = False
        Me.uPanelGridAdresy.LinqIFSource = Nothing
        resources.ApplyResources(Me.uPanelGridAdresy, "uPanelGridAdresy")
        Me.uPanelGridAdresy.MaSumary = False
        Me.uPanelGridAdresy.Name = "uPanelGridAdresy"
        Me.uPanelGridAdresy.NazovPracovnehoPrvku = Nothing
        Me.uPanelGridAdresy.NechcemNacitavatPohlady = False
        Me.uPanelGridAdresy.NechcemSpravuFiltrov = False
        Me.uPanelGridAdresy.NotSaveRestore = False
        Me.uPanelGridAdresy.oAplikaciaData = Nothing
        Me.uPanelGridAdresy.oAplikaciaWin = Nothing
        Me.uPanelGridAdresy.ObdobiePanelu = Nothing
        Me.uPanelGridAdresy.ParentPanel = Nothing
        Me.uPanelGridAdresy.PivotForm = Nothing
        Me.uPanelGridAdresy.PovolDragDropNaPaneli = False
        Me.uPanelGridAdresy.PriamaTlac = False
        Me.uPanelGridAdresy.QuickSearchEnabled = False
        Me.uPanelGridAdresy.RiadkovaEditacia = False
        Me.uPanelGridAdresy.RokVisible = False
        Me.uPanelGridAdresy.SchovavatTooBar = False
        Me.uPanelGridAdresy.SchovavatZalozku = False
        Me.uPanelGridAdresy.SpravcaRozlozeni = Nothing
        Me.uPanelGridAdresy.StlpcePostFix = Nothing
        Me.uPanelGridAdresy.StlpcePostFixPivot = Nothing
        Me.uPanelGridAdresy.Uow = Nothing
        Me.uPanelGridAdresy.UseQuickSearch = True
        Me.uPanelGridAdresy.ZakazKopia = False
        Me.uPanelGridAdresy.ZobrazitBarNadpis = True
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
        Me.UPanelGridProjekty.GridStatusBar = Nothing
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
        Me.UPanelGridProjekty.Typ = ObneDor.EcoSun.Data.eTypPripadu.Nič
        Me.UPanelGridProjekty.Uow = Nothing
        Me.UPanelGridProjekty.UseQuickSearch = True
        Me.UPanelGridProjekty.ZakazKopia = False
        Me.UPanelGridProjekty.ZobrazitBarNadpis = True
        '
        'uPanelGridUlohy
        '
        Me.uPanelGridUlohy.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.uPanelGridUlohy.BarBackgroundColor = System.Drawing.Color.Transparent
        Me.uPanelGridUlohy.ChangeColumnsDict = Nothing
        Me.uPanelGridUlohy.DataObjectType = Nothing
        Me.uPanelGridUlohy.DataSource = Nothing
        Me.uPanelGridUlohy.DataTypeCollection = Nothing
        Me.uPanelGridUlohy.DC_Postfix = ""
        Me.uPanelGridUlohy.filteringUIContext = Nothing
        Me.uPanelGridUlohy.FormatColumnsDict = Nothing
        Me.uPanelGridUlohy.GridID = Nothing
        Me.uPanelGridUlohy.GridStatusBar = Nothing
        Me.uPanelGridUlohy.IsLinqDatasource = False
        Me.uPanelGridUlohy.jePrezeraciMod = False
        Me.uPanelGridUlohy.LinqIFSource = Nothing
        resources.ApplyResources(Me.uPanelGridUlohy, "uPanelGridUlohy")
        Me.uPanelGridUlohy.MaSumary = False
        Me.uPanelGridUlohy.Name = "uPanelGridUlohy"
        Me.uPanelGridUlohy.NazovPracovnehoPrvku = Nothing
        Me.uPanelGridUlohy.NechcemNacitavatPohlady = False
        Me.uPanelGridUlohy.NechcemSpravuFiltrov = False
        Me.uPanelGridUlohy.NotSaveRestore = False
        Me.uPanelGridUlohy.oAplikaciaData = Nothing
        Me.uPanelGridUlohy.oAplikaciaWin = Nothing
        Me.uPanelGridUlohy.ObdobiePanelu = Nothing
        Me.uPanelGridUlohy.ParentPanel = Nothing
        Me.uPanelGridUlohy.PivotForm = Nothing
        Me.uPanelGridUlohy.PovolDragDropNaPaneli = False
        Me.uPanelGridUlohy.PriamaTlac = False
        Me.uPanelGridUlohy.QuickSearchEnabled = False
        Me.uPanelGridUlohy.RiadkovaEditacia = False
        Me.uPanelGridUlohy.RokVisible = False
        Me.uPanelGridUlohy.SchovavatTooBar = False
        Me.uPanelGridUlohy.SchovavatZalozku = True
        Me.uPanelGridUlohy.SpravcaRozlozeni = Nothing
        Me.uPanelGridUlohy.StlpcePostFix = Nothing
        Me.uPanelGridUlohy.StlpcePostFixPivot = Nothing
        Me.uPanelGridUlohy.Typ = ObneDor.EcoSun.Data.eTypPripadu.Nič
        Me.uPanelGridUlohy.Uow = Nothing
        Me.uPanelGridUlohy.UseQuickSearch = True
        Me.uPanelGridUlohy.ZakazKopia = False
        Me.uPanelGridUlohy.ZobrazitBarNadpis = True
        '
        'LayoutControlGroup9
        '
        Me.LayoutControlGroup9.CaptionImage = CType(resources.GetObject("LayoutControlGroup9.CaptionImage"), System.Drawing.Image)
        resources.ApplyResources(Me.LayoutControlGroup9, "LayoutControlGroup9")
        Me.LayoutControlGroup9.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem12})
        Me.LayoutControlGroup9.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup9.Name = "LayoutControlGroup9"
        Me.LayoutControlGroup9.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup9.Size = New System.Drawing.Size(824, 263)
        Me.LayoutControlGroup9.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        '
        'LayoutControlItem12
        '
        Me.LayoutControlItem12.Control = Me.uPanelGridAktivity
        resources.ApplyResources(Me.LayoutControlItem12, "LayoutControlItem12")
        Me.LayoutControlItem12.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem12.Name = "LayoutControlItem12"
        Me.LayoutControlItem12.Size = New System.Drawing.Size(816, 238)
        Me.LayoutControlItem12.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem12.TextVisible = False
        '
        'LayoutControlGroup1
        '
        resources.ApplyResources(Me.LayoutControlGroup1, "LayoutControlGroup1")
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.TabbedControlGroup1, Me.LayoutControlItem7, Me.SplitterItemHlavny})
        Me.LayoutControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(824, 505)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'TabbedControlGroup1
        '
        resources.ApplyResources(Me.TabbedControlGroup1, "TabbedControlGroup1")
        Me.TabbedControlGroup1.Location = New System.Drawing.Point(0, 278)
        Me.TabbedControlGroup1.Name = "TabbedControlGroup1"
        Me.TabbedControlGroup1.SelectedTabPage = Me.LayoutControlGroup5
        Me.TabbedControlGroup1.SelectedTabPageIndex = 8
        Me.TabbedControlGroup1.Size = New System.Drawing.Size(824, 227)
        Me.TabbedControlGroup1.TabPages.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlGroup4, Me.LayoutControlGroup2, Me.LayoutControlGroup8, Me.LayoutControlGroup3, Me.LayoutControlGroup6, Me.LayoutControlGroup7, Me.LayoutControlGroup51, Me.LayoutControlGroup10, Me.LayoutControlGroup5, Me.LayoutControlGroup11, Me.GroupBankoveUcty, Me.LayoutControlGroup12, Me.LayoutControlGroup13, Me.LayoutControlGroup14, Me.LayoutControlGroup15})
        '
        'LayoutControlGroup2
        '
        Me.LayoutControlGroup2.CaptionImage = CType(resources.GetObject("LayoutControlGroup2.CaptionImage"), System.Drawing.Image)
        resources.ApplyResources(Me.LayoutControlGroup2, "LayoutControlGroup2")
        Me.LayoutControlGroup2.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem2})
        Me.LayoutControlGroup2.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup2.Name = "LayoutControlGroup2"
        Me.LayoutControlGroup2.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup2.Size = New System.Drawing.Size(816, 194)
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.uPanelGridAdresy
        resources.ApplyResources(Me.LayoutControlItem2, "LayoutControlItem2")
        Me.LayoutControlItem2.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(816, 194)
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem2.TextVisible = False
        '
        'LayoutControlGroup4
        '
        Me.LayoutControlGroup4.CaptionImage = CType(resources.GetObject("LayoutControlGroup4.CaptionImage"), System.Drawing.Image)
        resources.ApplyResources(Me.LayoutControlGroup4, "LayoutControlGroup4")
        Me.LayoutControlGroup4.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1})
        Me.LayoutControlGroup4.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup4.Name = "LayoutControlGroup4"
        Me.LayoutControlGroup4.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup4.Size = New System.Drawing.Size(816, 194)
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.RtFpanelPoznamka
        resources.ApplyResources(Me.LayoutControlItem1, "LayoutControlItem1")
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(816, 194)
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem1.TextVisible = False
        '
        'LayoutControlGroup8
        '
        Me.LayoutControlGroup8.CaptionImage = CType(resources.GetObject("LayoutControlGroup8.CaptionImage"), System.Drawing.Image)
        resources.ApplyResources(Me.LayoutControlGroup8, "LayoutControlGroup8")
        Me.LayoutControlGroup8.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem10})
        Me.LayoutControlGroup8.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup8.Name = "LayoutControlGroup8"
        Me.LayoutControlGroup8.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup8.Size = New System.Drawing.Size(816, 194)
        '
        'LayoutControlItem10
        '
        Me.LayoutControlItem10.Control = Me.UPanelGridCisla
        resources.ApplyResources(Me.LayoutControlItem10, "LayoutControlItem10")
        Me.LayoutControlItem10.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem10.Name = "LayoutControlItem10"
        Me.LayoutControlItem10.Size = New System.Drawing.Size(816, 194)
        Me.LayoutControlItem10.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem10.TextVisible = False
        '
        'LayoutControlGroup3
        '
        Me.LayoutControlGroup3.CaptionImage = CType(resources.GetObject("LayoutControlGroup3.CaptionImage"), System.Drawing.Image)
        resources.ApplyResources(Me.LayoutControlGroup3, "LayoutControlGroup3")
        Me.LayoutControlGroup3.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem4})
        Me.LayoutControlGroup3.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup3.Name = "GroupOsoby"
        Me.LayoutControlGroup3.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup3.Size = New System.Drawing.Size(816, 194)
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.UPanelGridOsoby
        resources.ApplyResources(Me.LayoutControlItem4, "LayoutControlItem4")
        Me.LayoutControlItem4.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(816, 194)
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem4.TextVisible = False
        '
        'LayoutControlGroup6
        '
        Me.LayoutControlGroup6.CaptionImage = CType(resources.GetObject("LayoutControlGroup6.CaptionImage"), System.Drawing.Image)
        resources.ApplyResources(Me.LayoutControlGroup6, "LayoutControlGroup6")
        Me.LayoutControlGroup6.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem8})
        Me.LayoutControlGroup6.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup6.Name = "LayoutControlGroup6"
        Me.LayoutControlGroup6.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup6.Size = New System.Drawing.Size(816, 194)
        '
        'LayoutControlItem8
        '
        Me.LayoutControlItem8.Control = Me.uPanelGridPrevadzky
        resources.ApplyResources(Me.LayoutControlItem8, "LayoutControlItem8")
        Me.LayoutControlItem8.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem8.Name = "LayoutControlItem8"
        Me.LayoutControlItem8.Size = New System.Drawing.Size(816, 194)
        Me.LayoutControlItem8.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem8.TextVisible = False
        '
        'LayoutControlGroup7
        '
        Me.LayoutControlGroup7.CaptionImage = CType(resources.GetObject("LayoutControlGroup7.CaptionImage"), System.Drawing.Image)
        resources.ApplyResources(Me.LayoutControlGroup7, "LayoutControlGroup7")
        Me.LayoutControlGroup7.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem9})
        Me.LayoutControlGroup7.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup7.Name = "GroupPripady"
        Me.LayoutControlGroup7.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup7.Size = New System.Drawing.Size(816, 194)
        '
        'LayoutControlItem9
        '
        Me.LayoutControlItem9.Control = Me.UPanelGridProjekty
        resources.ApplyResources(Me.LayoutControlItem9, "LayoutControlItem9")
        Me.LayoutControlItem9.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem9.Name = "LayoutControlItem9"
        Me.LayoutControlItem9.Size = New System.Drawing.Size(816, 194)
        Me.LayoutControlItem9.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem9.TextVisible = False
        '
        'LayoutControlGroup51
        '
        Me.LayoutControlGroup51.CaptionImage = CType(resources.GetObject("LayoutControlGroup51.CaptionImage"), System.Drawing.Image)
        resources.ApplyResources(Me.LayoutControlGroup51, "LayoutControlGroup51")
        Me.LayoutControlGroup51.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem11})
        Me.LayoutControlGroup51.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup51.Name = "LayoutControlGroup51"
        Me.LayoutControlGroup51.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup51.Size = New System.Drawing.Size(816, 194)
        '
        'LayoutControlItem11
        '
        Me.LayoutControlItem11.Control = Me.uPanelGridUlohy
        resources.ApplyResources(Me.LayoutControlItem11, "LayoutControlItem11")
        Me.LayoutControlItem11.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem11.Name = "LayoutControlItem11"
        Me.LayoutControlItem11.Size = New System.Drawing.Size(816, 194)
        Me.LayoutControlItem11.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem11.TextVisible = False
        '
        'LayoutControlGroup10
        '
        Me.LayoutControlGroup10.CaptionImage = CType(resources.GetObject("LayoutControlGroup10.CaptionImage"), System.Drawing.Image)
        resources.ApplyResources(Me.LayoutControlGroup10, "LayoutControlGroup10")
        Me.LayoutControlGroup10.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem13})
        Me.LayoutControlGroup10.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup10.Name = "LayoutControlGroup10"
        Me.LayoutControlGroup10.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup10.Size = New System.Drawing.Size(816, 194)
        '
        'LayoutControlItem13
        '
        Me.LayoutControlItem13.Control = Me.uPanelGridProdukty
        resources.ApplyResources(Me.LayoutControlItem13, "LayoutControlItem13")
        Me.LayoutControlItem13.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem13.Name = "LayoutControlItem13"
        Me.LayoutControlItem13.Size = New System.Drawing.Size(816, 194)
        Me.LayoutControlItem13.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem13.TextVisible = False
        '
        'LayoutControlGroup5
        '
        Me.LayoutControlGroup5.CaptionImage = CType(resources.GetObject("LayoutControlGroup5.CaptionImage"), System.Drawing.Image)
        resources.ApplyResources(Me.LayoutControlGroup5, "LayoutControlGroup5")
        Me.LayoutControlGroup5.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem6})
        Me.LayoutControlGroup5.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup5.Name = "LayoutControlGroup5"
        Me.LayoutControlGroup5.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup5.Size = New System.Drawing.Size(816, 194)
        '
        'LayoutControlItem6
        '
        Me.LayoutControlItem6.Control = Me.PanelGridPrilohy
        resources.ApplyResources(Me.LayoutControlItem6, "LayoutControlItem6")
        Me.LayoutControlItem6.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem6.Name = "LayoutControlItem6"
        Me.LayoutControlItem6.Size = New System.Drawing.Size(816, 194)
        Me.LayoutControlItem6.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem6.TextVisible = False
        '
        'LayoutControlGroup11
        '
        Me.LayoutControlGroup11.CaptionImage = CType(resources.GetObject("LayoutControlGroup11.CaptionImage"), System.Drawing.Image)
        resources.ApplyResources(Me.LayoutControlGroup11, "LayoutControlGroup11")
        Me.LayoutControlGroup11.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem3})
        Me.LayoutControlGroup11.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup11.Name = "LayoutControlGroup11"
        Me.LayoutControlGroup11.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup11.Size = New System.Drawing.Size(816, 194)
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.UPanelGridPosta1
        resources.ApplyResources(Me.LayoutControlItem3, "LayoutControlItem3")
        Me.LayoutControlItem3.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(816, 194)
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem3.TextVisible = False
        '
        'GroupBankoveUcty
        '
        Me.GroupBankoveUcty.CaptionImage = CType(resources.GetObject("GroupBankoveUcty.CaptionImage"), System.Drawing.Image)
        resources.ApplyResources(Me.GroupBankoveUcty, "GroupBankoveUcty")
        Me.GroupBankoveUcty.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem5})
        Me.GroupBankoveUcty.Location = New System.Drawing.Point(0, 0)
        Me.GroupBankoveUcty.Name = "GroupBankoveUcty"
        Me.GroupBankoveUcty.OptionsItemText.TextToControlDistance = 5
        Me.GroupBankoveUcty.Size = New System.Drawing.Size(816, 194)
        Me.GroupBankoveUcty.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.Control = Me.UPanelGridBankoveUcty
        resources.ApplyResources(Me.LayoutControlItem5, "LayoutControlItem5")
        Me.LayoutControlItem5.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem5.Name = "LayoutControlItem5"
        Me.LayoutControlItem5.Size = New System.Drawing.Size(816, 194)
        Me.LayoutControlItem5.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem5.TextVisible = False
        '
        'LayoutControlGroup12
        '
        Me.LayoutControlGroup12.CaptionImage = Global.ObneDor.EcoSun.Win.My.Resources.Resources.book_execute
        resources.ApplyResources(Me.LayoutControlGroup12, "LayoutControlGroup12")
        Me.LayoutControlGroup12.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem14})
        Me.LayoutControlGroup12.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup12.Name = "LayoutControlGroup12"
        Me.LayoutControlGroup12.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup12.Size = New System.Drawing.Size(816, 194)
        '
        'LayoutControlItem14
        '
        Me.LayoutControlItem14.Control = Me.UPanelGridSkolenie1
        resources.ApplyResources(Me.LayoutControlItem14, "LayoutControlItem14")
        Me.LayoutControlItem14.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem14.Name = "LayoutControlItem14"
        Me.LayoutControlItem14.Size = New System.Drawing.Size(816, 194)
        Me.LayoutControlItem14.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem14.TextVisible = False
        '
        'LayoutControlGroup13
        '
        resources.ApplyResources(Me.LayoutControlGroup13, "LayoutControlGroup13")
        Me.LayoutControlGroup13.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup13.Name = "LayoutControlGroup13"
        Me.LayoutControlGroup13.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup13.Size = New System.Drawing.Size(816, 194)
        Me.LayoutControlGroup13.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        '
        'LayoutControlGroup14
        '
        Me.LayoutControlGroup14.CaptionImage = Global.ObneDor.EcoSun.Win.My.Resources.Resources.VykazPrace
        resources.ApplyResources(Me.LayoutControlGroup14, "LayoutControlGroup14")
        Me.LayoutControlGroup14.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem15})
        Me.LayoutControlGroup14.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup14.Name = "LayoutControlGroup14"
        Me.LayoutControlGroup14.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup14.Size = New System.Drawing.Size(816, 194)
        '
        'LayoutControlItem15
        '
        Me.LayoutControlItem15.Control = Me.UPanelGridPraca
        resources.ApplyResources(Me.LayoutControlItem15, "LayoutControlItem15")
        Me.LayoutControlItem15.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem15.Name = "LayoutControlItem15"
        Me.LayoutControlItem15.Size = New System.Drawing.Size(816, 194)
        Me.LayoutControlItem15.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem15.TextVisible = False
        '
        'LayoutControlGroup15
        '
        Me.LayoutControlGroup15.CaptionImage = CType(resources.GetObject("LayoutControlGroup15.CaptionImage"), System.Drawing.Image)
        resources.ApplyResources(Me.LayoutControlGroup15, "LayoutControlGroup15")
        Me.LayoutControlGroup15.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem16})
        Me.LayoutControlGroup15.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup15.Name = "LayoutControlGroup15"
        Me.LayoutControlGroup15.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup15.Size = New System.Drawing.Size(816, 194)
        Me.LayoutControlGroup15.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        '
        'LayoutControlItem16
        '
        Me.LayoutControlItem16.Control = Me.UPanelGridESW
        resources.ApplyResources(Me.LayoutControlItem16, "LayoutControlItem16")
        Me.LayoutControlItem16.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem16.Name = "LayoutControlItem16"
        Me.LayoutControlItem16.Size = New System.Drawing.Size(816, 194)
        Me.LayoutControlItem16.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem16.TextVisible = False
        '
        'LayoutControlItem7
        '
        Me.LayoutControlItem7.Control = Me.UPanelGridOrganizacia
        resources.ApplyResources(Me.LayoutControlItem7, "LayoutControlItem7")
        Me.LayoutControlItem7.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem7.Name = "LayoutControlItem7"
        Me.LayoutControlItem7.Size = New System.Drawing.Size(824, 273)
        Me.LayoutControlItem7.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem7.TextVisible = False
        '
        'SplitterItemHlavny
        '
        Me.SplitterItemHlavny.AllowHotTrack = True
        resources.ApplyResources(Me.SplitterItemHlavny, "SplitterItemHlavny")
        Me.SplitterItemHlavny.Location = New System.Drawing.Point(0, 273)
        Me.SplitterItemHlavny.Name = "SplitterItemHlavny"
        Me.SplitterItemHlavny.Size = New System.Drawing.Size(824, 5)
        '
        'GridOrganizacia
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Name = "GridOrganizacia"
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.RepositoryItemComboBoxVyber, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TabbedControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup51, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupBankoveUcty, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem16, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SplitterItemHlavny, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents LayoutControlGroup1 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents BLayoutControl1 As ObneDor.Fw.Win.bLayoutControl
    Friend WithEvents uPanelGridAdresy As ObneDor.EcoSun.Win.uPanelGridAdresa
    Friend WithEvents UPanelGridOsoby As ObneDor.EcoSun.Win.uPanelGridOsoba
    Friend WithEvents TabbedControlGroup1 As DevExpress.XtraLayout.TabbedControlGroup
    Friend WithEvents LayoutControlGroup2 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents LayoutControlItem2 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlGroup3 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents LayoutControlItem4 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents SplitterItemHlavny As ObneDor.Fw.Win.bSplitterItem
    Friend WithEvents PanelGridPrilohy As uPanelGridFileEcoSun
    Friend WithEvents LayoutControlGroup6 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents uPanelGridPrevadzky As ObneDor.EcoSun.Win.uPanelGridPrevadzka
    Friend WithEvents LayoutControlItem8 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlGroup7 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents UPanelGridProjekty As ObneDor.EcoSun.Win.uPanelGridProjekt
    Friend WithEvents LayoutControlItem9 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents UPanelGridCisla As ObneDor.EcoSun.Win.uPanelGridCislo
    Friend WithEvents uPanelGridUlohy As ObneDor.EcoSun.Win.uPanelGridUloha
    Friend WithEvents uPanelGridAktivity As ObneDor.Fw.Win.uPanelGrid
    Friend WithEvents uPanelGridProdukty As ObneDor.EcoSun.Win.uPanelGridZariadenie
    Friend WithEvents uPanelGridMailingy As ObneDor.Fw.Win.uPanelGrid
    Friend WithEvents UPanelGridOrganizacia As ObneDor.EcoSun.Win.uPanelGridOrganizacia
    Friend WithEvents LayoutControlItem7 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlGroup9 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents LayoutControlItem12 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlGroup4 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents LayoutControlGroup8 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents LayoutControlItem10 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlGroup51 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents LayoutControlItem11 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlGroup10 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents LayoutControlItem13 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlGroup5 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents LayoutControlItem6 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents RtFpanelPoznamka As ObneDor.Fw.Win.RTFpanel
    Friend WithEvents LayoutControlItem1 As ObneDor.Fw.Win.bLayoutControlItem
    Private WithEvents RepositoryItemComboBoxVyber As DevExpress.XtraEditors.Repository.RepositoryItemComboBox
    Friend WithEvents UPanelGridPosta1 As ObneDor.EcoSun.Win.uPanelGridPosta
    Friend WithEvents LayoutControlGroup11 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents LayoutControlItem3 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents UPanelGridBankoveUcty As ObneDor.Fw.Win.uPanelGrid
    Friend WithEvents GroupBankoveUcty As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents LayoutControlItem5 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents UPanelGridSkolenie1 As uPanelGridSkolenie
    Friend WithEvents LayoutControlGroup12 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents LayoutControlItem14 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlGroup13 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents UPanelGridPraca As uPanelGridPraca
    Friend WithEvents LayoutControlGroup14 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents LayoutControlItem15 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents UPanelGridESW As ObneDor.Fw.Win.uPanelGrid
    Friend WithEvents LayoutControlGroup15 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents LayoutControlItem16 As ObneDor.Fw.Win.bLayoutControlItem
End Class
