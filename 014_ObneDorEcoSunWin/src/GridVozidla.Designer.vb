<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class GridVozidla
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(GridVozidla))
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.BXtraTabControlZalozky = New ObneDor.Fw.Win.bXtraTabControl()
        Me.tpNakupPhl = New ObneDor.Fw.Win.bXtraTabPage()
        Me.tpOstatneNaklady = New ObneDor.Fw.Win.bXtraTabPage()
        Me.UPanelGridVozidla = New ObneDor.EcoSun.Win.uPanelGridVozidla()
        Me.LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.SimpleSeparator1 = New DevExpress.XtraLayout.SimpleSeparator()
        Me.tpUdrzba = New ObneDor.Fw.Win.bXtraTabPage()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.BXtraTabControlZalozky, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BXtraTabControlZalozky.SuspendLayout()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleSeparator1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BLayoutControl1
        '
        Me.BLayoutControl1.Controls.Add(Me.BXtraTabControlZalozky)
        Me.BLayoutControl1.Controls.Add(Me.UPanelGridVozidla)
        resources.ApplyResources(Me.BLayoutControl1, "BLayoutControl1")
        Me.BLayoutControl1.LayoutVersion = "2"
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(890, 177, 650, 400)
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.OptionsView.UseSkinIndents = False
        Me.BLayoutControl1.Root = Me.LayoutControlGroup1
        Me.BLayoutControl1.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
        '
        'BXtraTabControlZalozky
        '
        Me.BXtraTabControlZalozky.AllowDrop = True
        resources.ApplyResources(Me.BXtraTabControlZalozky, "BXtraTabControlZalozky")
        Me.BXtraTabControlZalozky.Name = "BXtraTabControlZalozky"
        Me.BXtraTabControlZalozky.NoRestoreFromStorage = False
        Me.BXtraTabControlZalozky.SelectedTabPage = Me.tpNakupPhl
        Me.BXtraTabControlZalozky.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.tpNakupPhl, Me.tpOstatneNaklady, Me.tpUdrzba})
        Me.BXtraTabControlZalozky.TabStop = False
        '
        'tpNakupPhl
        '
        Me.tpNakupPhl.Name = "tpNakupPhl"
        Me.tpNakupPhl.PageVisibleByUser = True
        Me.tpNakupPhl.PageVisibleOnFirstStart = True
        Me.tpNakupPhl.RefreshPanelDataOnDeactivate = False
        resources.ApplyResources(Me.tpNakupPhl, "tpNakupPhl")
        Me.tpNakupPhl.Visibility = True
        '
        'tpOstatneNaklady
        '
        Me.tpOstatneNaklady.Name = "tpOstatneNaklady"
        Me.tpOstatneNaklady.PageVisibleByUser = True
        Me.tpOstatneNaklady.PageVisibleOnFirstStart = True
        Me.tpOstatneNaklady.RefreshPanelDataOnDeactivate = False
        resources.ApplyResources(Me.tpOstatneNaklady, "tpOstatneNaklady")
        Me.tpOstatneNaklady.Visibility = True
        '
        'UPanelGridVozidla
        '
        Me.UPanelGridVozidla.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.UPanelGridVozidla.BarBackgroundColor = System.Drawing.Color.Transparent
        Me.UPanelGridVozidla.ChangeColumnsDict = Nothing
        Me.UPanelGridVozidla.DataObjectType = Nothing
        Me.UPanelGridVozidla.DataSource = Nothing
        Me.UPanelGridVozidla.DataTypeCollection = Nothing
        Me.UPanelGridVozidla.DC_Postfix = ""
        Me.UPanelGridVozidla.ExportImport = False
        Me.UPanelGridVozidla.filteringUIContext = Nothing
        Me.UPanelGridVozidla.FormatColumnsDict = Nothing
        Me.UPanelGridVozidla.GridID = Nothing
        Me.UPanelGridVozidla.GridStatusBar = 0
        Me.UPanelGridVozidla.IsLinqDatasource = False
        Me.UPanelGridVozidla.jePrezeraciMod = False
        Me.UPanelGridVozidla.KontrolovatChybneSumare = False
        Me.UPanelGridVozidla.LinqIFSource = Nothing
        resources.ApplyResources(Me.UPanelGridVozidla, "UPanelGridVozidla")
        Me.UPanelGridVozidla.MaSumary = False
        Me.UPanelGridVozidla.NahradnyTypPreTlacak = Nothing
        Me.UPanelGridVozidla.Name = "UPanelGridVozidla"
        Me.UPanelGridVozidla.NazovPracovnehoPrvku = Nothing
        Me.UPanelGridVozidla.NechcemNacitavatPohlady = False
        Me.UPanelGridVozidla.NechcemSpravuFiltrov = False
        Me.UPanelGridVozidla.NedavatMesiacDoTextu = False
        Me.UPanelGridVozidla.NotSaveRestore = False
        Me.UPanelGridVozidla.oAplikaciaData = Nothing
        Me.UPanelGridVozidla.oAplikaciaWin = Nothing
        Me.UPanelGridVozidla.ObdobiePanelu = Nothing
        Me.UPanelGridVozidla.Oid = ""
        Me.UPanelGridVozidla.oStlpceHelper = Nothing
        Me.UPanelGridVozidla.ParentPanel = Nothing
        Me.UPanelGridVozidla.PivotForm = Nothing
        Me.UPanelGridVozidla.PomObjectType = Nothing
        Me.UPanelGridVozidla.PovolDragDropNaPaneli = False
        Me.UPanelGridVozidla.PriamaTlac = False
        Me.UPanelGridVozidla.QuickSearchEnabled = False
        Me.UPanelGridVozidla.RiadkovaEditacia = False
        Me.UPanelGridVozidla.RokVisible = False
        Me.UPanelGridVozidla.SchovavatTooBar = False
        Me.UPanelGridVozidla.SchovavatZalozku = False
        Me.UPanelGridVozidla.SpravcaRozlozeni = Nothing
        Me.UPanelGridVozidla.StlpcePostFix = Nothing
        Me.UPanelGridVozidla.StlpcePostFixPivot = Nothing
        Me.UPanelGridVozidla.Uow = Nothing
        Me.UPanelGridVozidla.UseQuickSearch = True
        Me.UPanelGridVozidla.ZakazKopia = False
        Me.UPanelGridVozidla.ZobrazitBarNadpis = True
        '
        'LayoutControlGroup1
        '
        resources.ApplyResources(Me.LayoutControlGroup1, "LayoutControlGroup1")
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1, Me.BLayoutControlItem1, Me.SimpleSeparator1})
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(617, 410)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.UPanelGridVozidla
        resources.ApplyResources(Me.LayoutControlItem1, "LayoutControlItem1")
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(617, 221)
        Me.LayoutControlItem1.TextVisible = False
        '
        'BLayoutControlItem1
        '
        Me.BLayoutControlItem1.Control = Me.BXtraTabControlZalozky
        Me.BLayoutControlItem1.Location = New System.Drawing.Point(0, 222)
        Me.BLayoutControlItem1.Name = "BLayoutControlItem1"
        Me.BLayoutControlItem1.Size = New System.Drawing.Size(617, 188)
        Me.BLayoutControlItem1.TextVisible = False
        '
        'SimpleSeparator1
        '
        Me.SimpleSeparator1.Location = New System.Drawing.Point(0, 221)
        Me.SimpleSeparator1.Name = "SimpleSeparator1"
        Me.SimpleSeparator1.Size = New System.Drawing.Size(617, 1)
        '
        'tpUdrzba
        '
        Me.tpUdrzba.Name = "tpUdrzba"
        Me.tpUdrzba.PageVisibleByUser = True
        Me.tpUdrzba.PageVisibleOnFirstStart = True
        Me.tpUdrzba.RefreshPanelDataOnDeactivate = False
        resources.ApplyResources(Me.tpUdrzba, "tpUdrzba")
        Me.tpUdrzba.Visibility = True
        '
        'GridVozidla
        '
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Name = "GridVozidla"
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.BXtraTabControlZalozky, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BXtraTabControlZalozky.ResumeLayout(False)
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleSeparator1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents BLayoutControl1 As ObneDor.Fw.Win.bLayoutControl
    Friend WithEvents LayoutControlGroup1 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents UPanelGridVozidla As uPanelGridVozidla
    Friend WithEvents LayoutControlItem1 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BXtraTabControlZalozky As ObneDor.Fw.Win.bXtraTabControl
    Friend WithEvents tpNakupPhl As ObneDor.Fw.Win.bXtraTabPage
    Friend WithEvents tpOstatneNaklady As ObneDor.Fw.Win.bXtraTabPage
    Friend WithEvents BLayoutControlItem1 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents SimpleSeparator1 As DevExpress.XtraLayout.SimpleSeparator
    Friend WithEvents tpUdrzba As ObneDor.Fw.Win.bXtraTabPage
End Class
