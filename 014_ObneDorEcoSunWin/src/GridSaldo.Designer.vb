<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class GridSaldo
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(GridSaldo))
        Me.RepositoryItemCalcEdit2 = New DevExpress.XtraEditors.Repository.RepositoryItemCalcEdit()
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.bXtraTabControl1 = New ObneDor.Fw.Win.bXtraTabControl()
        Me.tabPolozky = New ObneDor.Fw.Win.bXtraTabPage()
        Me.tabPoznamka = New ObneDor.Fw.Win.bXtraTabPage()
        Me.tabSplatKalendar = New ObneDor.Fw.Win.bXtraTabPage()
        Me.tabPolozkyDokladu = New ObneDor.Fw.Win.bXtraTabPage()
        Me.tabUdalostiDokladu = New ObneDor.Fw.Win.bXtraTabPage()
        Me.tabPoznamkaFa = New ObneDor.Fw.Win.bXtraTabPage()
        Me.tabPenalizacnePolozky = New ObneDor.Fw.Win.bXtraTabPage()
        Me.tabVygenerovanePenale = New ObneDor.Fw.Win.bXtraTabPage()
        Me.BXtraTabPageOpravnePolSaldo = New ObneDor.Fw.Win.bXtraTabPage()
        Me.UPanelGridSaldo = New ObneDor.EcoSun.Win.uPanelGridSaldo()
        Me.LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.SplitterItem1 = New ObneDor.Fw.Win.bSplitterItem()
        Me.LayoutControlItem4 = New ObneDor.Fw.Win.bLayoutControlItem()
        CType(Me.RepositoryItemCalcEdit2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.bXtraTabControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.bXtraTabControl1.SuspendLayout()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SplitterItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'RepositoryItemCalcEdit2
        '
        Me.RepositoryItemCalcEdit2.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("RepositoryItemCalcEdit2.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.RepositoryItemCalcEdit2.Name = "RepositoryItemCalcEdit2"
        '
        'BLayoutControl1
        '
        Me.BLayoutControl1.Controls.Add(Me.bXtraTabControl1)
        Me.BLayoutControl1.Controls.Add(Me.UPanelGridSaldo)
        resources.ApplyResources(Me.BLayoutControl1, "BLayoutControl1")
        Me.BLayoutControl1.LayoutVersion = "3"
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Nullable(Of System.Drawing.Rectangle)(New System.Drawing.Rectangle(516, 123, 250, 350))
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.OptionsView.UseSkinIndents = False
        Me.BLayoutControl1.Root = Me.LayoutControlGroup1
        Me.BLayoutControl1.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
        '
        'bXtraTabControl1
        '
        Me.bXtraTabControl1.AllowDrop = True
        resources.ApplyResources(Me.bXtraTabControl1, "bXtraTabControl1")
        Me.bXtraTabControl1.Name = "bXtraTabControl1"
        Me.bXtraTabControl1.NoRestoreFromStorage = False
        Me.bXtraTabControl1.SelectedTabPage = Me.tabPolozky
        Me.bXtraTabControl1.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.tabPolozky, Me.tabPoznamka, Me.tabSplatKalendar, Me.tabPolozkyDokladu, Me.tabUdalostiDokladu, Me.tabPoznamkaFa, Me.tabPenalizacnePolozky, Me.tabVygenerovanePenale, Me.BXtraTabPageOpravnePolSaldo})
        Me.bXtraTabControl1.TabStop = False
        '
        'tabPolozky
        '
        Me.tabPolozky.Name = "tabPolozky"
        Me.tabPolozky.PageVisibleByUser = True
        Me.tabPolozky.PageVisibleOnFirstStart = True
        Me.tabPolozky.RefreshPanelDataOnDeactivate = False
        resources.ApplyResources(Me.tabPolozky, "tabPolozky")
        Me.tabPolozky.Visibility = True
        '
        'tabPoznamka
        '
        Me.tabPoznamka.Name = "tabPoznamka"
        Me.tabPoznamka.PageVisibleByUser = True
        Me.tabPoznamka.PageVisibleOnFirstStart = True
        Me.tabPoznamka.RefreshPanelDataOnDeactivate = False
        resources.ApplyResources(Me.tabPoznamka, "tabPoznamka")
        Me.tabPoznamka.Visibility = True
        '
        'tabSplatKalendar
        '
        Me.tabSplatKalendar.Name = "tabSplatKalendar"
        Me.tabSplatKalendar.PageVisibleByUser = True
        Me.tabSplatKalendar.PageVisibleOnFirstStart = True
        Me.tabSplatKalendar.RefreshPanelDataOnDeactivate = False
        resources.ApplyResources(Me.tabSplatKalendar, "tabSplatKalendar")
        Me.tabSplatKalendar.Visibility = True
        '
        'tabPolozkyDokladu
        '
        Me.tabPolozkyDokladu.Name = "tabPolozkyDokladu"
        Me.tabPolozkyDokladu.PageVisibleByUser = True
        Me.tabPolozkyDokladu.PageVisibleOnFirstStart = True
        Me.tabPolozkyDokladu.RefreshPanelDataOnDeactivate = False
        resources.ApplyResources(Me.tabPolozkyDokladu, "tabPolozkyDokladu")
        Me.tabPolozkyDokladu.Visibility = True
        '
        'tabUdalostiDokladu
        '
        Me.tabUdalostiDokladu.Name = "tabUdalostiDokladu"
        Me.tabUdalostiDokladu.PageVisibleByUser = True
        Me.tabUdalostiDokladu.PageVisibleOnFirstStart = False
        Me.tabUdalostiDokladu.RefreshPanelDataOnDeactivate = False
        resources.ApplyResources(Me.tabUdalostiDokladu, "tabUdalostiDokladu")
        Me.tabUdalostiDokladu.Visibility = True
        '
        'tabPoznamkaFa
        '
        Me.tabPoznamkaFa.Name = "tabPoznamkaFa"
        Me.tabPoznamkaFa.PageVisibleByUser = True
        Me.tabPoznamkaFa.PageVisibleOnFirstStart = True
        Me.tabPoznamkaFa.RefreshPanelDataOnDeactivate = False
        resources.ApplyResources(Me.tabPoznamkaFa, "tabPoznamkaFa")
        Me.tabPoznamkaFa.Visibility = True
        '
        'tabPenalizacnePolozky
        '
        Me.tabPenalizacnePolozky.Name = "tabPenalizacnePolozky"
        Me.tabPenalizacnePolozky.PageVisible = False
        Me.tabPenalizacnePolozky.PageVisibleByUser = False
        Me.tabPenalizacnePolozky.PageVisibleOnFirstStart = False
        Me.tabPenalizacnePolozky.RefreshPanelDataOnDeactivate = False
        resources.ApplyResources(Me.tabPenalizacnePolozky, "tabPenalizacnePolozky")
        Me.tabPenalizacnePolozky.Visibility = True
        '
        'tabVygenerovanePenale
        '
        Me.tabVygenerovanePenale.Name = "tabVygenerovanePenale"
        Me.tabVygenerovanePenale.PageVisibleByUser = True
        Me.tabVygenerovanePenale.PageVisibleOnFirstStart = True
        Me.tabVygenerovanePenale.RefreshPanelDataOnDeactivate = False
        resources.ApplyResources(Me.tabVygenerovanePenale, "tabVygenerovanePenale")
        Me.tabVygenerovanePenale.Visibility = True
        '
        'BXtraTabPageOpravnePolSaldo
        '
        Me.BXtraTabPageOpravnePolSaldo.Name = "BXtraTabPageOpravnePolSaldo"
        Me.BXtraTabPageOpravnePolSaldo.PageVisibleByUser = True
        Me.BXtraTabPageOpravnePolSaldo.PageVisibleOnFirstStart = True
        Me.BXtraTabPageOpravnePolSaldo.RefreshPanelDataOnDeactivate = False
        resources.ApplyResources(Me.BXtraTabPageOpravnePolSaldo, "BXtraTabPageOpravnePolSaldo")
        Me.BXtraTabPageOpravnePolSaldo.Visibility = True
        '
        'UPanelGridSaldo
        '
        Me.UPanelGridSaldo.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.UPanelGridSaldo.BarBackgroundColor = System.Drawing.Color.Transparent
        Me.UPanelGridSaldo.ChangeColumnsDict = Nothing
        Me.UPanelGridSaldo.DataObjectType = Nothing
        Me.UPanelGridSaldo.DataSource = Nothing
        Me.UPanelGridSaldo.DataTypeCollection = Nothing
        Me.UPanelGridSaldo.DC_Postfix = ""
        Me.UPanelGridSaldo.ExportImport = False
        Me.UPanelGridSaldo.filteringUIContext = Nothing
        Me.UPanelGridSaldo.FormatColumnsDict = Nothing
        Me.UPanelGridSaldo.GridID = Nothing
        Me.UPanelGridSaldo.GridStatusBar = 0
        Me.UPanelGridSaldo.IsLinqDatasource = False
        Me.UPanelGridSaldo.jePrezeraciMod = False
        Me.UPanelGridSaldo.KontrolovatChybneSumare = False
        Me.UPanelGridSaldo.LinqIFSource = Nothing
        resources.ApplyResources(Me.UPanelGridSaldo, "UPanelGridSaldo")
        Me.UPanelGridSaldo.MaSumary = False
        Me.UPanelGridSaldo.NahradnyTypPreTlacak = Nothing
        Me.UPanelGridSaldo.Name = "UPanelGridSaldo"
        Me.UPanelGridSaldo.NazovPracovnehoPrvku = Nothing
        Me.UPanelGridSaldo.NechcemNacitavatPohlady = False
        Me.UPanelGridSaldo.NechcemSpravuFiltrov = False
        Me.UPanelGridSaldo.NedavatMesiacDoTextu = False
        Me.UPanelGridSaldo.NotSaveRestore = False
        Me.UPanelGridSaldo.oAplikaciaData = Nothing
        Me.UPanelGridSaldo.oAplikaciaWin = Nothing
        Me.UPanelGridSaldo.ObdobiePanelu = Nothing
        Me.UPanelGridSaldo.Oid = ""
        Me.UPanelGridSaldo.oStlpceHelper = Nothing
        Me.UPanelGridSaldo.ParentPanel = Nothing
        Me.UPanelGridSaldo.PForm = Nothing
        Me.UPanelGridSaldo.PivotForm = Nothing
        Me.UPanelGridSaldo.PomObjectType = Nothing
        Me.UPanelGridSaldo.PovolDragDropNaPaneli = False
        Me.UPanelGridSaldo.PriamaTlac = False
        Me.UPanelGridSaldo.QuickSearchEnabled = False
        Me.UPanelGridSaldo.RepositoryCalcEditCiastocnaUhrada = Me.RepositoryItemCalcEdit2
        Me.UPanelGridSaldo.RiadkovaEditacia = False
        Me.UPanelGridSaldo.RokVisible = False
        Me.UPanelGridSaldo.SchovavatTooBar = False
        Me.UPanelGridSaldo.SchovavatZalozku = False
        Me.UPanelGridSaldo.SpravcaRozlozeni = Nothing
        Me.UPanelGridSaldo.StlpcePostFix = Nothing
        Me.UPanelGridSaldo.StlpcePostFixPivot = Nothing
        Me.UPanelGridSaldo.Uow = Nothing
        Me.UPanelGridSaldo.UseQuickSearch = True
        Me.UPanelGridSaldo.ZakazKopia = False
        Me.UPanelGridSaldo.ZobrazitBarNadpis = True
        '
        'LayoutControlGroup1
        '
        resources.ApplyResources(Me.LayoutControlGroup1, "LayoutControlGroup1")
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1, Me.SplitterItem1, Me.LayoutControlItem4})
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(662, 483)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.UPanelGridSaldo
        resources.ApplyResources(Me.LayoutControlItem1, "LayoutControlItem1")
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(662, 255)
        Me.LayoutControlItem1.TextVisible = False
        '
        'SplitterItem1
        '
        Me.SplitterItem1.Location = New System.Drawing.Point(0, 255)
        Me.SplitterItem1.Name = "SplitterItem1"
        Me.SplitterItem1.Size = New System.Drawing.Size(662, 10)
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.bXtraTabControl1
        Me.LayoutControlItem4.Location = New System.Drawing.Point(0, 265)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(662, 218)
        Me.LayoutControlItem4.TextVisible = False
        '
        'GridSaldo
        '
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Name = "GridSaldo"
        CType(Me.RepositoryItemCalcEdit2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.bXtraTabControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.bXtraTabControl1.ResumeLayout(False)
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SplitterItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents BLayoutControl1 As ObneDor.Fw.Win.bLayoutControl
    Friend WithEvents LayoutControlGroup1 As ObneDor.Fw.Win.bLayoutControlGroup
    Public WithEvents UPanelGridSaldo As uPanelGridSaldo
    Friend WithEvents LayoutControlItem1 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents SplitterItem1 As ObneDor.Fw.Win.bSplitterItem
    Friend WithEvents RepositoryItemCalcEdit2 As DevExpress.XtraEditors.Repository.RepositoryItemCalcEdit
    Friend WithEvents bXtraTabControl1 As ObneDor.Fw.Win.bXtraTabControl
    Friend WithEvents tabPolozky As ObneDor.Fw.Win.bXtraTabPage
    Friend WithEvents tabSplatKalendar As ObneDor.Fw.Win.bXtraTabPage
    Friend WithEvents LayoutControlItem4 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents tabPoznamka As ObneDor.Fw.Win.bXtraTabPage
    Friend WithEvents tabPolozkyDokladu As ObneDor.Fw.Win.bXtraTabPage
    Friend WithEvents tabUdalostiDokladu As ObneDor.Fw.Win.bXtraTabPage
    Friend WithEvents tabPoznamkaFa As ObneDor.Fw.Win.bXtraTabPage
    Friend WithEvents tabPenalizacnePolozky As ObneDor.Fw.Win.bXtraTabPage
    Friend WithEvents tabVygenerovanePenale As ObneDor.Fw.Win.bXtraTabPage
    Friend WithEvents BXtraTabPageOpravnePolSaldo As ObneDor.Fw.Win.bXtraTabPage
End Class
