Namespace EcoSun.Win.Pu
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class GridPenaznyDennikPol
    Inherits ObneDor.EcoSun.Win.bXtraFormEcoSun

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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(GridPenaznyDennikPol))
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.UPanelGridRozuctovanie = New ObneDor.Fw.Win.uPanelGrid()
        Me.UPanelGridPokDok = New ObneDor.EcoSun.Win.uPanelGridPenaznyDennik()
        Me.LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BTabbedGroup1 = New ObneDor.Fw.Win.bTabbedGroup()
        Me.BLayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.BLayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.SplitterItem1 = New DevExpress.XtraLayout.SplitterItem()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTabbedGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SplitterItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BLayoutControl1
        '
        Me.BLayoutControl1.Controls.Add(Me.UPanelGridRozuctovanie)
        Me.BLayoutControl1.Controls.Add(Me.UPanelGridPokDok)
        resources.ApplyResources(Me.BLayoutControl1, "BLayoutControl1")
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(410, 297, 250, 350)
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.OptionsView.UseSkinIndents = False
        Me.BLayoutControl1.Root = Me.LayoutControlGroup1
        '
        'UPanelGridRozuctovanie
        '
        Me.UPanelGridRozuctovanie.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.UPanelGridRozuctovanie.BarBackgroundColor = System.Drawing.Color.Transparent
        Me.UPanelGridRozuctovanie.ChangeColumnsDict = Nothing
        Me.UPanelGridRozuctovanie.DataObjectType = Nothing
        Me.UPanelGridRozuctovanie.DataSource = Nothing
        Me.UPanelGridRozuctovanie.DataTypeCollection = Nothing
        Me.UPanelGridRozuctovanie.DC_Postfix = ""
        Me.UPanelGridRozuctovanie.ExportImport = False
        Me.UPanelGridRozuctovanie.filteringUIContext = Nothing
        Me.UPanelGridRozuctovanie.FormatColumnsDict = Nothing
        Me.UPanelGridRozuctovanie.GridID = Nothing
        Me.UPanelGridRozuctovanie.GridStatusBar = ObneDor.Fw.Win.GridStatusbar.None
        Me.UPanelGridRozuctovanie.IsLinqDatasource = False
        Me.UPanelGridRozuctovanie.jePrezeraciMod = False
        Me.UPanelGridRozuctovanie.KontrolovatChybneSumare = False
        Me.UPanelGridRozuctovanie.LinqIFSource = Nothing
        resources.ApplyResources(Me.UPanelGridRozuctovanie, "UPanelGridRozuctovanie")
        Me.UPanelGridRozuctovanie.MaSumary = False
        Me.UPanelGridRozuctovanie.NahradnyTypPreTlacak = Nothing
        Me.UPanelGridRozuctovanie.Name = "UPanelGridRozuctovanie"
        Me.UPanelGridRozuctovanie.NazovPracovnehoPrvku = Nothing
        Me.UPanelGridRozuctovanie.NechcemNacitavatPohlady = False
        Me.UPanelGridRozuctovanie.NechcemSpravuFiltrov = False
        Me.UPanelGridRozuctovanie.NedavatMesiacDoTextu = False
        Me.UPanelGridRozuctovanie.NotSaveRestore = False
        Me.UPanelGridRozuctovanie.oAplikaciaData = Nothing
        Me.UPanelGridRozuctovanie.oAplikaciaWin = Nothing
        Me.UPanelGridRozuctovanie.ObdobiePanelu = Nothing
        Me.UPanelGridRozuctovanie.Oid = ""
        Me.UPanelGridRozuctovanie.oStlpceHelper = Nothing
        Me.UPanelGridRozuctovanie.ParentPanel = Nothing
        Me.UPanelGridRozuctovanie.PivotForm = Nothing
        Me.UPanelGridRozuctovanie.PomObjectType = Nothing
        Me.UPanelGridRozuctovanie.PovolDragDropNaPaneli = False
        Me.UPanelGridRozuctovanie.PriamaTlac = False
        Me.UPanelGridRozuctovanie.QuickSearchEnabled = False
        Me.UPanelGridRozuctovanie.RiadkovaEditacia = False
        Me.UPanelGridRozuctovanie.RokVisible = False
        Me.UPanelGridRozuctovanie.SchovavatTooBar = False
        Me.UPanelGridRozuctovanie.SchovavatZalozku = False
        Me.UPanelGridRozuctovanie.SpravcaRozlozeni = Nothing
        Me.UPanelGridRozuctovanie.StlpcePostFix = Nothing
        Me.UPanelGridRozuctovanie.StlpcePostFixPivot = Nothing
        Me.UPanelGridRozuctovanie.Uow = Nothing
        Me.UPanelGridRozuctovanie.UseQuickSearch = True
        Me.UPanelGridRozuctovanie.ZakazKopia = False
        Me.UPanelGridRozuctovanie.ZobrazitBarNadpis = True
        '
        'UPanelGridPokDok
        '
        Me.UPanelGridPokDok.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.UPanelGridPokDok.BarBackgroundColor = System.Drawing.Color.Transparent
        Me.UPanelGridPokDok.btnUhradaDel = Nothing
        Me.UPanelGridPokDok.btnUhradaPridaj = Nothing
        Me.UPanelGridPokDok.ChangeColumnsDict = Nothing
        Me.UPanelGridPokDok.DataObjectType = Nothing
        Me.UPanelGridPokDok.DataSource = Nothing
        Me.UPanelGridPokDok.DataTypeCollection = Nothing
        Me.UPanelGridPokDok.DC_Postfix = ""
        Me.UPanelGridPokDok.ExportImport = False
        Me.UPanelGridPokDok.filteringUIContext = Nothing
        Me.UPanelGridPokDok.FormatColumnsDict = Nothing
        Me.UPanelGridPokDok.grid = Nothing
        Me.UPanelGridPokDok.GridID = Nothing
        Me.UPanelGridPokDok.GridStatusBar = ObneDor.Fw.Win.GridStatusbar.None
        Me.UPanelGridPokDok.gv = Nothing
        Me.UPanelGridPokDok.IsLinqDatasource = False
        Me.UPanelGridPokDok.jePrezeraciMod = False
        Me.UPanelGridPokDok.KontrolovatChybneSumare = False
        Me.UPanelGridPokDok.LinqIFSource = Nothing
        resources.ApplyResources(Me.UPanelGridPokDok, "UPanelGridPokDok")
        Me.UPanelGridPokDok.MaSumary = False
        Me.UPanelGridPokDok.NahradnyTypPreTlacak = Nothing
        Me.UPanelGridPokDok.Name = "UPanelGridPokDok"
        Me.UPanelGridPokDok.NazovPracovnehoPrvku = Nothing
        Me.UPanelGridPokDok.NechcemNacitavatPohlady = False
        Me.UPanelGridPokDok.NechcemSpravuFiltrov = False
        Me.UPanelGridPokDok.NedavatMesiacDoTextu = False
        Me.UPanelGridPokDok.NotSaveRestore = False
        Me.UPanelGridPokDok.oAplikaciaData = Nothing
        Me.UPanelGridPokDok.oAplikaciaWin = Nothing
        Me.UPanelGridPokDok.ObdobiePanelu = Nothing
        Me.UPanelGridPokDok.Oid = ""
        Me.UPanelGridPokDok.oStlpceHelper = Nothing
        Me.UPanelGridPokDok.ParentPanel = Nothing
        Me.UPanelGridPokDok.PivotForm = Nothing
        Me.UPanelGridPokDok.PomObjectType = Nothing
        Me.UPanelGridPokDok.PovolDragDropNaPaneli = False
        Me.UPanelGridPokDok.PriamaTlac = False
        Me.UPanelGridPokDok.QuickSearchEnabled = False
        Me.UPanelGridPokDok.RiadkovaEditacia = False
        Me.UPanelGridPokDok.RokVisible = True
        Me.UPanelGridPokDok.SchovavatTooBar = False
        Me.UPanelGridPokDok.SchovavatZalozku = False
        Me.UPanelGridPokDok.SpravcaRozlozeni = Nothing
        Me.UPanelGridPokDok.StlpcePostFix = Nothing
        Me.UPanelGridPokDok.StlpcePostFixPivot = Nothing
        Me.UPanelGridPokDok.Uow = Nothing
        Me.UPanelGridPokDok.UseQuickSearch = True
        Me.UPanelGridPokDok.ZakazKopia = False
        Me.UPanelGridPokDok.ZobrazitBarNadpis = True
        '
        'LayoutControlGroup1
        '
        resources.ApplyResources(Me.LayoutControlGroup1, "LayoutControlGroup1")
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1, Me.SplitterItem1, Me.BTabbedGroup1})
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(606, 495)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.UPanelGridPokDok
        resources.ApplyResources(Me.LayoutControlItem1, "LayoutControlItem1")
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(606, 283)
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem1.TextVisible = False
        '
        'BTabbedGroup1
        '
        Me.BTabbedGroup1.Location = New System.Drawing.Point(0, 293)
        Me.BTabbedGroup1.Name = "BTabbedGroup1"
        Me.BTabbedGroup1.SelectedTabPage = Me.BLayoutControlGroup1
        Me.BTabbedGroup1.Size = New System.Drawing.Size(606, 202)
        Me.BTabbedGroup1.TabPages.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.BLayoutControlGroup1})
        '
        'BLayoutControlGroup1
        '
        Me.BLayoutControlGroup1.CaptionImageOptions.Image = My.Resources.Resources.kontacia
        Me.BLayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.BLayoutControlItem1})
        Me.BLayoutControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlGroup1.Name = "BLayoutControlGroup1"
        Me.BLayoutControlGroup1.Size = New System.Drawing.Size(602, 172)
        resources.ApplyResources(Me.BLayoutControlGroup1, "BLayoutControlGroup1")
        '
        'BLayoutControlItem1
        '
        Me.BLayoutControlItem1.Control = Me.UPanelGridRozuctovanie
        Me.BLayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlItem1.Name = "BLayoutControlItem1"
        Me.BLayoutControlItem1.Size = New System.Drawing.Size(602, 172)
        Me.BLayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem1.TextVisible = False
        '
        'SplitterItem1
        '
        Me.SplitterItem1.AllowHotTrack = True
        Me.SplitterItem1.Location = New System.Drawing.Point(0, 283)
        Me.SplitterItem1.Name = "SplitterItem1"
        Me.SplitterItem1.Size = New System.Drawing.Size(606, 10)
        '
        'GridPenaznyDennikPol
        '
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Name = "GridPenaznyDennikPol"
        Me.RokVisible = True
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTabbedGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SplitterItem1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents BLayoutControl1 As ObneDor.Fw.Win.bLayoutControl
    Friend WithEvents LayoutControlGroup1 As ObneDor.Fw.Win.bLayoutControlGroup
    Protected WithEvents UPanelGridPokDok As ObneDor.EcoSun.Win.uPanelGridPenaznyDennik
    Friend WithEvents LayoutControlItem1 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents UPanelGridRozuctovanie As ObneDor.Fw.Win.uPanelGrid
    Friend WithEvents BTabbedGroup1 As ObneDor.Fw.Win.bTabbedGroup
    Friend WithEvents BLayoutControlGroup1 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents BLayoutControlItem1 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents SplitterItem1 As DevExpress.XtraLayout.SplitterItem
End Class
End Namespace
