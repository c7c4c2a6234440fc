Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Fenrevel
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class GridVyberObjadnavok
    Inherits Fw.Win.bXtraForm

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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(GridVyberObjadnavok))
        Me.RepositoryItemComboBoxVyber = New DevExpress.XtraEditors.Repository.RepositoryItemComboBox()
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.bXtraTabControlTabs = New ObneDor.Fw.Win.bXtraTabControl()
        Me.tabPolozky = New ObneDor.Fw.Win.bXtraTabPage()
        Me.tabVyrobnePrikazy = New ObneDor.Fw.Win.bXtraTabPage()
        Me.UPanelGridVE = New ObneDor.EcoSun.Win.Fenrevel.uPanelGridODPFV()
        Me.LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.SplitterItem1 = New ObneDor.Fw.Win.bSplitterItem()
        Me.BLayoutControlItemTabs = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BSplitterItem1 = New ObneDor.Fw.Win.bSplitterItem()
        CType(Me.RepositoryItemComboBoxVyber, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.bXtraTabControlTabs, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.bXtraTabControlTabs.SuspendLayout()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SplitterItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemTabs, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BSplitterItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'RepositoryItemComboBoxVyber
        '
        resources.ApplyResources(Me.RepositoryItemComboBoxVyber, "RepositoryItemComboBoxVyber")
        Me.RepositoryItemComboBoxVyber.Buttons.AddRange(New Global.DevExpress.XtraEditors.Controls.EditorButton() {New Global.DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("RepositoryItemComboBoxVyber.Buttons"), Global.DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.RepositoryItemComboBoxVyber.Items.AddRange(New Object() {resources.GetString("RepositoryItemComboBoxVyber.Items"), resources.GetString("RepositoryItemComboBoxVyber.Items1")})
        Me.RepositoryItemComboBoxVyber.Name = "RepositoryItemComboBoxVyber"
        '
        'BLayoutControl1
        '
        Me.BLayoutControl1.Controls.Add(Me.bXtraTabControlTabs)
        Me.BLayoutControl1.Controls.Add(Me.UPanelGridVE)
        resources.ApplyResources(Me.BLayoutControl1, "BLayoutControl1")
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(498, 324, 250, 350)
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.OptionsView.UseSkinIndents = False
        Me.BLayoutControl1.Root = Me.LayoutControlGroup1
        '
        'bXtraTabControlTabs
        '
        Me.bXtraTabControlTabs.AllowDrop = True
        resources.ApplyResources(Me.bXtraTabControlTabs, "bXtraTabControlTabs")
        Me.bXtraTabControlTabs.Name = "bXtraTabControlTabs"
        Me.bXtraTabControlTabs.NoRestoreFromStorage = False
        Me.bXtraTabControlTabs.SelectedTabPage = Me.tabPolozky
        Me.bXtraTabControlTabs.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.tabPolozky, Me.tabVyrobnePrikazy})
        Me.bXtraTabControlTabs.TabStop = False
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
        'tabVyrobnePrikazy
        '
        Me.tabVyrobnePrikazy.Name = "tabVyrobnePrikazy"
        Me.tabVyrobnePrikazy.PageVisibleByUser = True
        Me.tabVyrobnePrikazy.PageVisibleOnFirstStart = True
        Me.tabVyrobnePrikazy.RefreshPanelDataOnDeactivate = False
        resources.ApplyResources(Me.tabVyrobnePrikazy, "tabVyrobnePrikazy")
        Me.tabVyrobnePrikazy.Visibility = True
        '
        'UPanelGridVE
        '
        Me.UPanelGridVE.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.UPanelGridVE.BarBackgroundColor = System.Drawing.Color.Transparent
        Me.UPanelGridVE.ChangeColumnsDict = Nothing
        Me.UPanelGridVE.DataObjectType = Nothing
        Me.UPanelGridVE.DataSource = Nothing
        Me.UPanelGridVE.DataTypeCollection = Nothing
        Me.UPanelGridVE.DC_Postfix = ""
        Me.UPanelGridVE.filteringUIContext = Nothing
        Me.UPanelGridVE.FormatColumnsDict = Nothing
        Me.UPanelGridVE.GridID = Nothing
        Me.UPanelGridVE.GridStatusBar = 0
        Me.UPanelGridVE.IsLinqDatasource = False
        Me.UPanelGridVE.jePrezeraciMod = False
        Me.UPanelGridVE.LinqIFSource = Nothing
        resources.ApplyResources(Me.UPanelGridVE, "UPanelGridVE")
        Me.UPanelGridVE.MaSumary = False
        Me.UPanelGridVE.NahradnyTypPreTlacak = Nothing
        Me.UPanelGridVE.Name = "UPanelGridVE"
        Me.UPanelGridVE.NazovPracovnehoPrvku = Nothing
        Me.UPanelGridVE.NechcemNacitavatPohlady = False
        Me.UPanelGridVE.NechcemSpravuFiltrov = False
        Me.UPanelGridVE.NedavatMesiacDoTextu = False
        Me.UPanelGridVE.NotSaveRestore = False
        Me.UPanelGridVE.oAplikaciaData = Nothing
        Me.UPanelGridVE.oAplikaciaWin = Nothing
        Me.UPanelGridVE.ObdobiePanelu = Nothing
        Me.UPanelGridVE.Oid = ""
        Me.UPanelGridVE.oStlpceHelper = Nothing
        Me.UPanelGridVE.ParentPanel = Nothing
        Me.UPanelGridVE.PivotForm = Nothing
        Me.UPanelGridVE.PomObjectType = Nothing
        Me.UPanelGridVE.PovolDragDropNaPaneli = False
        Me.UPanelGridVE.PriamaTlac = False
        Me.UPanelGridVE.QuickSearchEnabled = False
        Me.UPanelGridVE.RiadkovaEditacia = False
        Me.UPanelGridVE.RokVisible = False
        Me.UPanelGridVE.SchovavatTooBar = False
        Me.UPanelGridVE.SchovavatZalozku = False
        Me.UPanelGridVE.SpravcaRozlozeni = Nothing
        Me.UPanelGridVE.StlpcePostFix = Nothing
        Me.UPanelGridVE.StlpcePostFixPivot = Nothing
        Me.UPanelGridVE.Uow = Nothing
        Me.UPanelGridVE.UseQuickSearch = True
        Me.UPanelGridVE.ZakazKopia = False
        Me.UPanelGridVE.ZobrazitBarNadpis = True
        '
        'LayoutControlGroup1
        '
        resources.ApplyResources(Me.LayoutControlGroup1, "LayoutControlGroup1")
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = Global.DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1, Me.SplitterItem1, Me.BSplitterItem1, Me.BLayoutControlItemTabs})
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(633, 548)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.UPanelGridVE
        resources.ApplyResources(Me.LayoutControlItem1, "LayoutControlItem1")
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(633, 237)
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem1.TextVisible = False
        '
        'SplitterItem1
        '
        Me.SplitterItem1.AllowHotTrack = True
        resources.ApplyResources(Me.SplitterItem1, "SplitterItem1")
        Me.SplitterItem1.Location = New System.Drawing.Point(0, 538)
        Me.SplitterItem1.Name = "SplitterItem1"
        Me.SplitterItem1.Size = New System.Drawing.Size(633, 10)
        '
        'BLayoutControlItemTabs
        '
        Me.BLayoutControlItemTabs.Control = Me.bXtraTabControlTabs
        Me.BLayoutControlItemTabs.Location = New System.Drawing.Point(0, 247)
        Me.BLayoutControlItemTabs.Name = "BLayoutControlItemTabs"
        Me.BLayoutControlItemTabs.Size = New System.Drawing.Size(633, 291)
        Me.BLayoutControlItemTabs.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItemTabs.TextVisible = False
        '
        'BSplitterItem1
        '
        Me.BSplitterItem1.AllowHotTrack = True
        Me.BSplitterItem1.Location = New System.Drawing.Point(0, 237)
        Me.BSplitterItem1.Name = "BSplitterItem1"
        Me.BSplitterItem1.Size = New System.Drawing.Size(633, 10)
        '
        'GridVyberObjadnavok
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Name = "GridVyberObjadnavok"
        CType(Me.RepositoryItemComboBoxVyber, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.bXtraTabControlTabs, System.ComponentModel.ISupportInitialize).EndInit()
        Me.bXtraTabControlTabs.ResumeLayout(False)
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SplitterItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemTabs, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BSplitterItem1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents LayoutControlGroup1 As bLayoutControlGroup
    Friend WithEvents LayoutControlItem1 As bLayoutControlItem
    Friend WithEvents BLayoutControl1 As bLayoutControl
    Friend WithEvents UPanelGridVE As uPanelGridODPFV
    Friend WithEvents SplitterItem1 As bSplitterItem
    Friend WithEvents RepositoryItemComboBoxVyber As DevExpress.XtraEditors.Repository.RepositoryItemComboBox
    Friend WithEvents bXtraTabControlTabs As bXtraTabControl
    Friend WithEvents tabPolozky As bXtraTabPage
    Friend WithEvents tabVyrobnePrikazy As bXtraTabPage
    Friend WithEvents BLayoutControlItemTabs As bLayoutControlItem
    Friend WithEvents BSplitterItem1 As bSplitterItem
End Class
End Namespace
