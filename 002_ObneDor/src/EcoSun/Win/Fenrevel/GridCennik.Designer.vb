Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Fenrevel
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class GridCennik
    Inherits bXtraFormEcoSun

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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(GridCennik))
        Me.BRepositoryItemCalcEdit1 = New ObneDor.Fw.Win.bRepositoryItemCalcEdit()
        Me.BRepositoryItemCalcEdit2 = New ObneDor.Fw.Win.bRepositoryItemCalcEdit()
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.TabbedControlGroup1 = New DevExpress.XtraLayout.TabbedControlGroup()
        Me.LayoutControlGroupPolozky = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlGroupPartneri = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.SplitterItem1 = New DevExpress.XtraLayout.SplitterItem()
        Me.UPanelGridPolozky = New ObneDor.EcoSun.Win.Fenrevel.uPanelGridCennikPolozky()
        Me.UPanelGridPartneri = New ObneDor.SelneRix.Win.Fenrevel.uPanelGridPartneri()
        Me.UPanelGridCennik = New ObneDor.EcoSun.Win.Fenrevel.uPanelCennik()
        Me.LayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem3 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        CType(Me.BRepositoryItemCalcEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BRepositoryItemCalcEdit2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TabbedControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroupPolozky, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroupPartneri, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SplitterItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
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
        'BLayoutControl1
        '
        Me.BLayoutControl1.Controls.Add(Me.UPanelGridPolozky)
        Me.BLayoutControl1.Controls.Add(Me.UPanelGridPartneri)
        Me.BLayoutControl1.Controls.Add(Me.UPanelGridCennik)
        resources.ApplyResources(Me.BLayoutControl1, "BLayoutControl1")
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(627, 297, 250, 350)
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.OptionsView.UseSkinIndents = False
        Me.BLayoutControl1.Root = Me.LayoutControlGroup1
        Me.BLayoutControl1.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
        '
        'LayoutControlGroup1
        '
        resources.ApplyResources(Me.LayoutControlGroup1, "LayoutControlGroup1")
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1, Me.TabbedControlGroup1, Me.SplitterItem1})
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(710, 485)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'TabbedControlGroup1
        '
        resources.ApplyResources(Me.TabbedControlGroup1, "TabbedControlGroup1")
        Me.TabbedControlGroup1.Location = New System.Drawing.Point(0, 262)
        Me.TabbedControlGroup1.Name = "TabbedControlGroup1"
        Me.TabbedControlGroup1.SelectedTabPage = Me.LayoutControlGroupPolozky
        Me.TabbedControlGroup1.Size = New System.Drawing.Size(710, 223)
        Me.TabbedControlGroup1.TabPages.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlGroupPolozky, Me.LayoutControlGroupPartneri})
        '
        'LayoutControlGroupPolozky
        '
        resources.ApplyResources(Me.LayoutControlGroupPolozky, "LayoutControlGroupPolozky")
        Me.LayoutControlGroupPolozky.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem3})
        Me.LayoutControlGroupPolozky.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroupPolozky.Name = "LayoutControlGroupPolozky"
        Me.LayoutControlGroupPolozky.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroupPolozky.Size = New System.Drawing.Size(706, 196)
        '
        'LayoutControlGroupPartneri
        '
        resources.ApplyResources(Me.LayoutControlGroupPartneri, "LayoutControlGroupPartneri")
        Me.LayoutControlGroupPartneri.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem2})
        Me.LayoutControlGroupPartneri.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroupPartneri.Name = "LayoutControlGroupPartneri"
        Me.LayoutControlGroupPartneri.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroupPartneri.Size = New System.Drawing.Size(706, 196)
        '
        'SplitterItem1
        '
        Me.SplitterItem1.Location = New System.Drawing.Point(0, 252)
        Me.SplitterItem1.Name = "SplitterItem1"
        Me.SplitterItem1.Size = New System.Drawing.Size(710, 10)
        '
        'UPanelGridPolozky
        '
        Me.UPanelGridPolozky.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.UPanelGridPolozky.BarBackgroundColor = System.Drawing.Color.Transparent
        Me.UPanelGridPolozky.ChangeColumnsDict = Nothing
        Me.UPanelGridPolozky.DataObjectType = Nothing
        Me.UPanelGridPolozky.DataSource = Nothing
        Me.UPanelGridPolozky.DataTypeCollection = Nothing
        Me.UPanelGridPolozky.DC_Postfix = ""
        Me.UPanelGridPolozky.ExportImport = False
        Me.UPanelGridPolozky.filteringUIContext = Nothing
        Me.UPanelGridPolozky.FormatColumnsDict = Nothing
        Me.UPanelGridPolozky.GridID = Nothing
        Me.UPanelGridPolozky.GridStatusBar = 0
        Me.UPanelGridPolozky.IsLinqDatasource = False
        Me.UPanelGridPolozky.jePrezeraciMod = False
        Me.UPanelGridPolozky.KontrolovatChybneSumare = False
        Me.UPanelGridPolozky.LinqIFSource = Nothing
        resources.ApplyResources(Me.UPanelGridPolozky, "UPanelGridPolozky")
        Me.UPanelGridPolozky.MaSumary = False
        Me.UPanelGridPolozky.NahradnyTypPreTlacak = Nothing
        Me.UPanelGridPolozky.Name = "UPanelGridPolozky"
        Me.UPanelGridPolozky.NazovPracovnehoPrvku = Nothing
        Me.UPanelGridPolozky.NechcemNacitavatPohlady = False
        Me.UPanelGridPolozky.NechcemSpravuFiltrov = False
        Me.UPanelGridPolozky.NedavatMesiacDoTextu = False
        Me.UPanelGridPolozky.NotSaveRestore = False
        Me.UPanelGridPolozky.oAplikaciaData = Nothing
        Me.UPanelGridPolozky.oAplikaciaWin = Nothing
        Me.UPanelGridPolozky.ObdobiePanelu = Nothing
        Me.UPanelGridPolozky.Oid = ""
        Me.UPanelGridPolozky.oStlpceHelper = Nothing
        Me.UPanelGridPolozky.parentFrm = Nothing
        CType(Me.UPanelGridPolozky, ObneDor.Fw.Win.bPanelData).ParentPanel = Nothing
        Me.UPanelGridPolozky.PivotForm = Nothing
        Me.UPanelGridPolozky.PomObjectType = Nothing
        Me.UPanelGridPolozky.PovolDragDropNaPaneli = False
        Me.UPanelGridPolozky.PriamaTlac = False
        Me.UPanelGridPolozky.QuickSearchEnabled = False
        Me.UPanelGridPolozky.repositoryCalcEditCenaBezDPH = Me.BRepositoryItemCalcEdit1
        Me.UPanelGridPolozky.repositoryCalcEditCenaDPH = Me.BRepositoryItemCalcEdit2
        Me.UPanelGridPolozky.RiadkovaEditacia = False
        Me.UPanelGridPolozky.RokVisible = False
        Me.UPanelGridPolozky.SchovavatTooBar = False
        Me.UPanelGridPolozky.SchovavatZalozku = False
        Me.UPanelGridPolozky.SpravcaRozlozeni = Nothing
        Me.UPanelGridPolozky.StlpcePostFix = Nothing
        Me.UPanelGridPolozky.StlpcePostFixPivot = Nothing
        Me.UPanelGridPolozky.Uow = Nothing
        Me.UPanelGridPolozky.UseQuickSearch = True
        Me.UPanelGridPolozky.ZakazKopia = False
        Me.UPanelGridPolozky.ZobrazitBarNadpis = True
        '
        'UPanelGridPartneri
        '
        Me.UPanelGridPartneri.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.UPanelGridPartneri.BarBackgroundColor = System.Drawing.Color.Transparent
        Me.UPanelGridPartneri.ChangeColumnsDict = Nothing
        Me.UPanelGridPartneri.DataObjectType = Nothing
        Me.UPanelGridPartneri.DataSource = Nothing
        Me.UPanelGridPartneri.DataTypeCollection = Nothing
        Me.UPanelGridPartneri.DC_Postfix = ""
        Me.UPanelGridPartneri.ExportImport = False
        Me.UPanelGridPartneri.filteringUIContext = Nothing
        Me.UPanelGridPartneri.FormatColumnsDict = Nothing
        Me.UPanelGridPartneri.GridID = Nothing
        Me.UPanelGridPartneri.GridStatusBar = 0
        Me.UPanelGridPartneri.IsLinqDatasource = False
        Me.UPanelGridPartneri.jePrezeraciMod = False
        Me.UPanelGridPartneri.KontrolovatChybneSumare = False
        Me.UPanelGridPartneri.LinqIFSource = Nothing
        resources.ApplyResources(Me.UPanelGridPartneri, "UPanelGridPartneri")
        Me.UPanelGridPartneri.MaSumary = False
        Me.UPanelGridPartneri.NahradnyTypPreTlacak = Nothing
        Me.UPanelGridPartneri.Name = "UPanelGridPartneri"
        Me.UPanelGridPartneri.NazovPracovnehoPrvku = Nothing
        Me.UPanelGridPartneri.NechcemNacitavatPohlady = False
        Me.UPanelGridPartneri.NechcemSpravuFiltrov = False
        Me.UPanelGridPartneri.NedavatMesiacDoTextu = False
        Me.UPanelGridPartneri.NotSaveRestore = False
        Me.UPanelGridPartneri.oAplikaciaData = Nothing
        Me.UPanelGridPartneri.oAplikaciaWin = Nothing
        Me.UPanelGridPartneri.ObdobiePanelu = Nothing
        Me.UPanelGridPartneri.Oid = ""
        Me.UPanelGridPartneri.oStlpceHelper = Nothing
        CType(Me.UPanelGridPartneri, ObneDor.Fw.Win.bPanelData).ParentPanel = Nothing
        Me.UPanelGridPartneri.PivotForm = Nothing
        Me.UPanelGridPartneri.PomObjectType = Nothing
        Me.UPanelGridPartneri.PovolDragDropNaPaneli = False
        Me.UPanelGridPartneri.PriamaTlac = False
        Me.UPanelGridPartneri.QuickSearchEnabled = False
        Me.UPanelGridPartneri.RiadkovaEditacia = False
        Me.UPanelGridPartneri.RokVisible = False
        Me.UPanelGridPartneri.SchovavatTooBar = False
        Me.UPanelGridPartneri.SchovavatZalozku = False
        Me.UPanelGridPartneri.SpravcaRozlozeni = Nothing
        Me.UPanelGridPartneri.StlpcePostFix = Nothing
        Me.UPanelGridPartneri.StlpcePostFixPivot = Nothing
        Me.UPanelGridPartneri.Uow = Nothing
        Me.UPanelGridPartneri.UseQuickSearch = True
        Me.UPanelGridPartneri.ZakazKopia = False
        Me.UPanelGridPartneri.ZobrazitBarNadpis = True
        '
        'UPanelGridCennik
        '
        Me.UPanelGridCennik.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.UPanelGridCennik.BarBackgroundColor = System.Drawing.Color.Transparent
        Me.UPanelGridCennik.ChangeColumnsDict = Nothing
        Me.UPanelGridCennik.DataObjectType = Nothing
        Me.UPanelGridCennik.DataSource = Nothing
        Me.UPanelGridCennik.DataTypeCollection = Nothing
        Me.UPanelGridCennik.DC_Postfix = ""
        Me.UPanelGridCennik.ExportImport = False
        Me.UPanelGridCennik.filteringUIContext = Nothing
        Me.UPanelGridCennik.FormatColumnsDict = Nothing
        Me.UPanelGridCennik.GridID = Nothing
        Me.UPanelGridCennik.GridStatusBar = 0
        Me.UPanelGridCennik.IsLinqDatasource = False
        Me.UPanelGridCennik.jePrezeraciMod = False
        Me.UPanelGridCennik.KontrolovatChybneSumare = False
        Me.UPanelGridCennik.LinqIFSource = Nothing
        resources.ApplyResources(Me.UPanelGridCennik, "UPanelGridCennik")
        Me.UPanelGridCennik.MaSumary = False
        Me.UPanelGridCennik.NahradnyTypPreTlacak = Nothing
        Me.UPanelGridCennik.Name = "UPanelGridCennik"
        Me.UPanelGridCennik.NazovPracovnehoPrvku = Nothing
        Me.UPanelGridCennik.NechcemNacitavatPohlady = False
        Me.UPanelGridCennik.NechcemSpravuFiltrov = False
        Me.UPanelGridCennik.NedavatMesiacDoTextu = False
        Me.UPanelGridCennik.NotSaveRestore = False
        Me.UPanelGridCennik.oAplikaciaData = Nothing
        Me.UPanelGridCennik.oAplikaciaWin = Nothing
        Me.UPanelGridCennik.ObdobiePanelu = Nothing
        Me.UPanelGridCennik.Oid = ""
        Me.UPanelGridCennik.oStlpceHelper = Nothing
        CType(Me.UPanelGridCennik, ObneDor.Fw.Win.bPanelData).ParentPanel = Nothing
        Me.UPanelGridCennik.PivotForm = Nothing
        Me.UPanelGridCennik.PomObjectType = Nothing
        Me.UPanelGridCennik.PovolDragDropNaPaneli = False
        Me.UPanelGridCennik.PriamaTlac = False
        Me.UPanelGridCennik.QuickSearchEnabled = False
        Me.UPanelGridCennik.RiadkovaEditacia = False
        Me.UPanelGridCennik.RokVisible = False
        Me.UPanelGridCennik.SchovavatTooBar = False
        Me.UPanelGridCennik.SchovavatZalozku = False
        Me.UPanelGridCennik.SpravcaRozlozeni = Nothing
        Me.UPanelGridCennik.StlpcePostFix = Nothing
        Me.UPanelGridCennik.StlpcePostFixPivot = Nothing
        Me.UPanelGridCennik.Uow = Nothing
        Me.UPanelGridCennik.UseQuickSearch = True
        Me.UPanelGridCennik.ZakazKopia = False
        Me.UPanelGridCennik.ZobrazitBarNadpis = True
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.UPanelGridCennik
        resources.ApplyResources(Me.LayoutControlItem1, "LayoutControlItem1")
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(710, 252)
        Me.LayoutControlItem1.TextVisible = False
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.UPanelGridPolozky
        resources.ApplyResources(Me.LayoutControlItem3, "LayoutControlItem3")
        Me.LayoutControlItem3.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(706, 196)
        Me.LayoutControlItem3.TextVisible = False
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.UPanelGridPartneri
        resources.ApplyResources(Me.LayoutControlItem2, "LayoutControlItem2")
        Me.LayoutControlItem2.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(706, 196)
        Me.LayoutControlItem2.TextVisible = False
        '
        'GridCennik
        '
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Name = "GridCennik"
        CType(Me.BRepositoryItemCalcEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BRepositoryItemCalcEdit2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TabbedControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroupPolozky, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroupPartneri, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SplitterItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents BLayoutControl1 As bLayoutControl
    Friend WithEvents LayoutControlGroup1 As bLayoutControlGroup
    Friend WithEvents UPanelGridCennik As uPanelCennik
    Friend WithEvents LayoutControlItem1 As bLayoutControlItem
    Friend WithEvents TabbedControlGroup1 As DevExpress.XtraLayout.TabbedControlGroup
    Friend WithEvents LayoutControlGroupPartneri As bLayoutControlGroup
    Friend WithEvents LayoutControlItem2 As bLayoutControlItem
    Friend WithEvents LayoutControlGroupPolozky As bLayoutControlGroup
    Friend WithEvents LayoutControlItem3 As bLayoutControlItem
    Friend WithEvents UPanelGridPartneri As uPanelGridPartneri
    Friend WithEvents UPanelGridPolozky As uPanelGridCennikPolozky
    Friend WithEvents BRepositoryItemCalcEdit1 As bRepositoryItemCalcEdit
    Friend WithEvents BRepositoryItemCalcEdit2 As bRepositoryItemCalcEdit
    Friend WithEvents SplitterItem1 As DevExpress.XtraLayout.SplitterItem
End Class
End Namespace
