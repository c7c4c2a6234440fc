Namespace EcoSun.Win.Fenrevel
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class GridPrepravaPoziadavky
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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(GridPrepravaPoziadavky))
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.UPanelGridPolozky = New ObneDor.Fw.Win.uPanelGrid()
        Me.UPanelGridEcoSunPrepPoziadavka = New ObneDor.Fw.Win.uPanelGrid()
        Me.LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.TabbedControlGroup1 = New DevExpress.XtraLayout.TabbedControlGroup()
        Me.LayoutControlGroup2 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.SplitterItem1 = New ObneDor.Fw.Win.bSplitterItem()
        Me.BLayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.UPanelGridPrilohy = New uPanelGridFileEcoSun()
        Me.BLayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TabbedControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SplitterItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BLayoutControl1
        '
        Me.BLayoutControl1.Controls.Add(Me.UPanelGridPrilohy)
        Me.BLayoutControl1.Controls.Add(Me.UPanelGridPolozky)
        Me.BLayoutControl1.Controls.Add(Me.UPanelGridEcoSunPrepPoziadavka)
        resources.ApplyResources(Me.BLayoutControl1, "BLayoutControl1")
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(1028, 343, 250, 350)
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.OptionsView.UseSkinIndents = False
        Me.BLayoutControl1.Root = Me.LayoutControlGroup1
        Me.BLayoutControl1.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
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
        Me.UPanelGridPolozky.GridStatusBar = CType(0, Short)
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
        Me.UPanelGridPolozky.ParentPanel = Nothing
        Me.UPanelGridPolozky.PivotForm = Nothing
        Me.UPanelGridPolozky.PomObjectType = Nothing
        Me.UPanelGridPolozky.PovolDragDropNaPaneli = False
        Me.UPanelGridPolozky.PriamaTlac = False
        Me.UPanelGridPolozky.QuickSearchEnabled = False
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
        'UPanelGridEcoSunPrepPoziadavka
        '
        Me.UPanelGridEcoSunPrepPoziadavka.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.UPanelGridEcoSunPrepPoziadavka.BarBackgroundColor = System.Drawing.Color.Transparent
        Me.UPanelGridEcoSunPrepPoziadavka.ChangeColumnsDict = Nothing
        Me.UPanelGridEcoSunPrepPoziadavka.DataObjectType = Nothing
        Me.UPanelGridEcoSunPrepPoziadavka.DataSource = Nothing
        Me.UPanelGridEcoSunPrepPoziadavka.DataTypeCollection = Nothing
        Me.UPanelGridEcoSunPrepPoziadavka.DC_Postfix = ""
        Me.UPanelGridEcoSunPrepPoziadavka.ExportImport = False
        Me.UPanelGridEcoSunPrepPoziadavka.filteringUIContext = Nothing
        Me.UPanelGridEcoSunPrepPoziadavka.FormatColumnsDict = Nothing
        Me.UPanelGridEcoSunPrepPoziadavka.GridID = Nothing
        Me.UPanelGridEcoSunPrepPoziadavka.GridStatusBar = CType(0, Short)
        Me.UPanelGridEcoSunPrepPoziadavka.IsLinqDatasource = False
        Me.UPanelGridEcoSunPrepPoziadavka.jePrezeraciMod = False
        Me.UPanelGridEcoSunPrepPoziadavka.KontrolovatChybneSumare = False
        Me.UPanelGridEcoSunPrepPoziadavka.LinqIFSource = Nothing
        resources.ApplyResources(Me.UPanelGridEcoSunPrepPoziadavka, "UPanelGridEcoSunPrepPoziadavka")
        Me.UPanelGridEcoSunPrepPoziadavka.MaSumary = False
        Me.UPanelGridEcoSunPrepPoziadavka.NahradnyTypPreTlacak = Nothing
        Me.UPanelGridEcoSunPrepPoziadavka.Name = "UPanelGridEcoSunPrepPoziadavka"
        Me.UPanelGridEcoSunPrepPoziadavka.NazovPracovnehoPrvku = Nothing
        Me.UPanelGridEcoSunPrepPoziadavka.NechcemNacitavatPohlady = False
        Me.UPanelGridEcoSunPrepPoziadavka.NechcemSpravuFiltrov = False
        Me.UPanelGridEcoSunPrepPoziadavka.NedavatMesiacDoTextu = False
        Me.UPanelGridEcoSunPrepPoziadavka.NotSaveRestore = False
        Me.UPanelGridEcoSunPrepPoziadavka.oAplikaciaData = Nothing
        Me.UPanelGridEcoSunPrepPoziadavka.oAplikaciaWin = Nothing
        Me.UPanelGridEcoSunPrepPoziadavka.ObdobiePanelu = Nothing
        Me.UPanelGridEcoSunPrepPoziadavka.Oid = ""
        Me.UPanelGridEcoSunPrepPoziadavka.oStlpceHelper = Nothing
        Me.UPanelGridEcoSunPrepPoziadavka.ParentPanel = Nothing
        Me.UPanelGridEcoSunPrepPoziadavka.PivotForm = Nothing
        Me.UPanelGridEcoSunPrepPoziadavka.PomObjectType = Nothing
        Me.UPanelGridEcoSunPrepPoziadavka.PovolDragDropNaPaneli = False
        Me.UPanelGridEcoSunPrepPoziadavka.PriamaTlac = False
        Me.UPanelGridEcoSunPrepPoziadavka.QuickSearchEnabled = False
        Me.UPanelGridEcoSunPrepPoziadavka.RiadkovaEditacia = False
        Me.UPanelGridEcoSunPrepPoziadavka.RokVisible = False
        Me.UPanelGridEcoSunPrepPoziadavka.SchovavatTooBar = False
        Me.UPanelGridEcoSunPrepPoziadavka.SchovavatZalozku = False
        Me.UPanelGridEcoSunPrepPoziadavka.SpravcaRozlozeni = Nothing
        Me.UPanelGridEcoSunPrepPoziadavka.StlpcePostFix = Nothing
        Me.UPanelGridEcoSunPrepPoziadavka.StlpcePostFixPivot = Nothing
        Me.UPanelGridEcoSunPrepPoziadavka.Uow = Nothing
        Me.UPanelGridEcoSunPrepPoziadavka.UseQuickSearch = True
        Me.UPanelGridEcoSunPrepPoziadavka.ZakazKopia = False
        Me.UPanelGridEcoSunPrepPoziadavka.ZobrazitBarNadpis = True
        '
        'LayoutControlGroup1
        '
        resources.ApplyResources(Me.LayoutControlGroup1, "LayoutControlGroup1")
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1, Me.TabbedControlGroup1, Me.SplitterItem1})
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(531, 443)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.UPanelGridEcoSunPrepPoziadavka
        resources.ApplyResources(Me.LayoutControlItem1, "LayoutControlItem1")
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(531, 245)
        Me.LayoutControlItem1.TextVisible = False
        '
        'TabbedControlGroup1
        '
        Me.TabbedControlGroup1.Location = New System.Drawing.Point(0, 255)
        Me.TabbedControlGroup1.Name = "TabbedControlGroup1"
        Me.TabbedControlGroup1.SelectedTabPage = Me.BLayoutControlGroup1
        Me.TabbedControlGroup1.Size = New System.Drawing.Size(531, 188)
        Me.TabbedControlGroup1.TabPages.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlGroup2, Me.BLayoutControlGroup1})
        resources.ApplyResources(Me.TabbedControlGroup1, "TabbedControlGroup1")
        '
        'LayoutControlGroup2
        '
        Me.LayoutControlGroup2.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem2})
        Me.LayoutControlGroup2.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup2.Name = "LayoutControlGroup2"
        Me.LayoutControlGroup2.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup2.Size = New System.Drawing.Size(527, 161)
        resources.ApplyResources(Me.LayoutControlGroup2, "LayoutControlGroup2")
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.UPanelGridPolozky
        Me.LayoutControlItem2.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(527, 161)
        Me.LayoutControlItem2.TextVisible = False
        '
        'SplitterItem1
        '
        Me.SplitterItem1.Location = New System.Drawing.Point(0, 245)
        Me.SplitterItem1.Name = "SplitterItem1"
        Me.SplitterItem1.Size = New System.Drawing.Size(531, 10)
        '
        'BLayoutControlGroup1
        '
        Me.BLayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.BLayoutControlItem1})
        Me.BLayoutControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlGroup1.Name = "BLayoutControlGroup1"
        Me.BLayoutControlGroup1.Size = New System.Drawing.Size(527, 161)
        resources.ApplyResources(Me.BLayoutControlGroup1, "BLayoutControlGroup1")
        '
        'UPanelGridPrilohy
        '
        Me.UPanelGridPrilohy.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.UPanelGridPrilohy.BarBackgroundColor = System.Drawing.Color.Transparent
        Me.UPanelGridPrilohy.ChangeColumnsDict = Nothing
        Me.UPanelGridPrilohy.DataObjectType = Nothing
        Me.UPanelGridPrilohy.DataSource = Nothing
        Me.UPanelGridPrilohy.DataTypeCollection = Nothing
        Me.UPanelGridPrilohy.DC_Postfix = ""
        Me.UPanelGridPrilohy.ExportImport = False
        Me.UPanelGridPrilohy.filteringUIContext = Nothing
        Me.UPanelGridPrilohy.FormatColumnsDict = Nothing
        Me.UPanelGridPrilohy.GridID = Nothing
        Me.UPanelGridPrilohy.GridStatusBar = CType(0, Short)
        Me.UPanelGridPrilohy.IsLinqDatasource = False
        Me.UPanelGridPrilohy.jePrezeraciMod = False
        Me.UPanelGridPrilohy.KontrolovatChybneSumare = False
        Me.UPanelGridPrilohy.LinqIFSource = Nothing
        resources.ApplyResources(Me.UPanelGridPrilohy, "UPanelGridPrilohy")
        Me.UPanelGridPrilohy.MaSumary = False
        Me.UPanelGridPrilohy.NahradnyTypPreTlacak = Nothing
        Me.UPanelGridPrilohy.Name = "UPanelGridPrilohy"
        Me.UPanelGridPrilohy.NazovPracovnehoPrvku = Nothing
        Me.UPanelGridPrilohy.NechcemNacitavatPohlady = False
        Me.UPanelGridPrilohy.NechcemSpravuFiltrov = False
        Me.UPanelGridPrilohy.NedavatMesiacDoTextu = False
        Me.UPanelGridPrilohy.NotSaveRestore = False
        Me.UPanelGridPrilohy.oAplikaciaData = Nothing
        Me.UPanelGridPrilohy.oAplikaciaWin = Nothing
        Me.UPanelGridPrilohy.ObdobiePanelu = Nothing
        Me.UPanelGridPrilohy.Oid = ""
        Me.UPanelGridPrilohy.oStlpceHelper = Nothing
        Me.UPanelGridPrilohy.ParentPanel = Nothing
        Me.UPanelGridPrilohy.PivotForm = Nothing
        Me.UPanelGridPrilohy.PomObjectType = Nothing
        Me.UPanelGridPrilohy.PovolDragDropNaPaneli = False
        Me.UPanelGridPrilohy.PriamaTlac = False
        Me.UPanelGridPrilohy.QuickSearchEnabled = False
        Me.UPanelGridPrilohy.RiadkovaEditacia = False
        Me.UPanelGridPrilohy.RokVisible = False
        Me.UPanelGridPrilohy.SchovavatTooBar = False
        Me.UPanelGridPrilohy.SchovavatZalozku = False
        Me.UPanelGridPrilohy.SpravcaRozlozeni = Nothing
        Me.UPanelGridPrilohy.StlpcePostFix = Nothing
        Me.UPanelGridPrilohy.StlpcePostFixPivot = Nothing
        Me.UPanelGridPrilohy.Uow = Nothing
        Me.UPanelGridPrilohy.UseQuickSearch = True
        Me.UPanelGridPrilohy.ZakazKopia = False
        Me.UPanelGridPrilohy.ZobrazitBarNadpis = True
        '
        'BLayoutControlItem1
        '
        Me.BLayoutControlItem1.Control = Me.UPanelGridPrilohy
        Me.BLayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlItem1.Name = "BLayoutControlItem1"
        Me.BLayoutControlItem1.Size = New System.Drawing.Size(527, 161)
        Me.BLayoutControlItem1.TextVisible = False
        '
        'GridPrepravaPoziadavky
        '
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Name = "GridPrepravaPoziadavky"
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TabbedControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SplitterItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents BLayoutControl1 As ObneDor.Fw.Win.bLayoutControl
    Friend WithEvents LayoutControlGroup1 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents UPanelGridEcoSunPrepPoziadavka As ObneDor.Fw.Win.uPanelGrid
    Friend WithEvents LayoutControlItem1 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents UPanelGridPolozky As ObneDor.Fw.Win.uPanelGrid
    Friend WithEvents TabbedControlGroup1 As DevExpress.XtraLayout.TabbedControlGroup
    Friend WithEvents LayoutControlGroup2 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents LayoutControlItem2 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents SplitterItem1 As ObneDor.Fw.Win.bSplitterItem
    Friend WithEvents UPanelGridPrilohy As uPanelGridFileEcoSun
    Friend WithEvents BLayoutControlGroup1 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents BLayoutControlItem1 As ObneDor.Fw.Win.bLayoutControlItem
End Class
End Namespace
