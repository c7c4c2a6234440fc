Namespace SelneRix.Win.Fenrevel
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class GridExpediciaSarze
    Inherits bXtraFormSelneRix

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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(GridExpediciaSarze))
        Me.RepositoryItemLookUpEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.RepositoryItemSpinEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemSpinEdit()
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.BXtraTabControl1 = New ObneDor.Fw.Win.bXtraTabControl()
        Me.tabPolozky = New ObneDor.Fw.Win.bXtraTabPage()
        Me.tabDoklady = New ObneDor.Fw.Win.bXtraTabPage()
        Me.UPanelGridExpedicia = New ObneDor.EcoSun.Win.Fenrevel.uPanelGridExpediciaSarze()
        Me.LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.BLayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.SimpleSeparator1 = New DevExpress.XtraLayout.SimpleSeparator()
        Me.BLayoutControlItem3 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.SplitterItem1 = New DevExpress.XtraLayout.SplitterItem()
        CType(Me.RepositoryItemLookUpEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemSpinEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.BXtraTabControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BXtraTabControl1.SuspendLayout()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleSeparator1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SplitterItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'RepositoryItemLookUpEdit1
        '
        Me.RepositoryItemLookUpEdit1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("RepositoryItemLookUpEdit1.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.RepositoryItemLookUpEdit1.Name = "RepositoryItemLookUpEdit1"
        '
        'RepositoryItemSpinEdit1
        '
        Me.RepositoryItemSpinEdit1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("RepositoryItemSpinEdit1.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.RepositoryItemSpinEdit1.Name = "RepositoryItemSpinEdit1"
        '
        'BLayoutControl1
        '
        Me.BLayoutControl1.Controls.Add(Me.BXtraTabControl1)
        Me.BLayoutControl1.Controls.Add(Me.UPanelGridExpedicia)
        resources.ApplyResources(Me.BLayoutControl1, "BLayoutControl1")
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(627, 297, 250, 350)
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.OptionsView.UseSkinIndents = False
        Me.BLayoutControl1.Root = Me.LayoutControlGroup1
        Me.BLayoutControl1.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
        '
        'BXtraTabControl1
        '
        Me.BXtraTabControl1.AllowDrop = True
        resources.ApplyResources(Me.BXtraTabControl1, "BXtraTabControl1")
        Me.BXtraTabControl1.Name = "BXtraTabControl1"
        Me.BXtraTabControl1.NoRestoreFromStorage = False
        Me.BXtraTabControl1.SelectedTabPage = Me.tabPolozky
        Me.BXtraTabControl1.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.tabPolozky, Me.tabDoklady})
        Me.BXtraTabControl1.TabStop = False
        '
        'tabPolozky
        '
        Me.tabPolozky.ImageOptions.Image = Global.ObneDor.My.Resources.Resources.pol
        Me.tabPolozky.Name = "tabPolozky"
        Me.tabPolozky.PageVisibleByUser = True
        Me.tabPolozky.PageVisibleOnFirstStart = True
        Me.tabPolozky.RefreshPanelDataOnDeactivate = False
        resources.ApplyResources(Me.tabPolozky, "tabPolozky")
        Me.tabPolozky.Visibility = True
        '
        'tabDoklady
        '
        Me.tabDoklady.ImageOptions.Image = Global.ObneDor.My.Resources.Resources.pi
        Me.tabDoklady.Name = "tabDoklady"
        Me.tabDoklady.PageVisibleByUser = True
        Me.tabDoklady.PageVisibleOnFirstStart = True
        Me.tabDoklady.RefreshPanelDataOnDeactivate = False
        resources.ApplyResources(Me.tabDoklady, "tabDoklady")
        Me.tabDoklady.Visibility = False
        '
        'UPanelGridExpedicia
        '
        Me.UPanelGridExpedicia.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.UPanelGridExpedicia.BarBackgroundColor = System.Drawing.Color.Transparent
        Me.UPanelGridExpedicia.ChangeColumnsDict = Nothing
        Me.UPanelGridExpedicia.DataObjectType = Nothing
        Me.UPanelGridExpedicia.DataSource = Nothing
        Me.UPanelGridExpedicia.DataTypeCollection = Nothing
        Me.UPanelGridExpedicia.DC_Postfix = ""
        Me.UPanelGridExpedicia.ExportImport = False
        Me.UPanelGridExpedicia.filteringUIContext = Nothing
        Me.UPanelGridExpedicia.FormatColumnsDict = Nothing
        Me.UPanelGridExpedicia.GridID = Nothing
        Me.UPanelGridExpedicia.GridStatusBar = ObneDor.Fw.Win.TypeGridStatusBar.None
        Me.UPanelGridExpedicia.IsLinqDatasource = False
        Me.UPanelGridExpedicia.jePrezeraciMod = False
        Me.UPanelGridExpedicia.KontrolovatChybneSumare = False
        Me.UPanelGridExpedicia.LinqIFSource = Nothing
        resources.ApplyResources(Me.UPanelGridExpedicia, "UPanelGridExpedicia")
        Me.UPanelGridExpedicia.MaSumary = False
        Me.UPanelGridExpedicia.NahradnyTypPreTlacak = Nothing
        Me.UPanelGridExpedicia.Name = "UPanelGridExpedicia"
        Me.UPanelGridExpedicia.NazovPracovnehoPrvku = Nothing
        Me.UPanelGridExpedicia.NechcemNacitavatPohlady = False
        Me.UPanelGridExpedicia.NechcemSpravuFiltrov = False
        Me.UPanelGridExpedicia.NedavatMesiacDoTextu = False
        Me.UPanelGridExpedicia.NotSaveRestore = False
        Me.UPanelGridExpedicia.oAplikaciaData = Nothing
        Me.UPanelGridExpedicia.oAplikaciaWin = Nothing
        Me.UPanelGridExpedicia.ObdobiePanelu = Nothing
        Me.UPanelGridExpedicia.Oid = ""
        Me.UPanelGridExpedicia.oStlpceHelper = Nothing
        Me.UPanelGridExpedicia.ParentPanel = Nothing
        Me.UPanelGridExpedicia.PivotForm = Nothing
        Me.UPanelGridExpedicia.PomObjectType = Nothing
        Me.UPanelGridExpedicia.PovolDragDropNaPaneli = False
        Me.UPanelGridExpedicia.PriamaTlac = False
        Me.UPanelGridExpedicia.QuickSearchEnabled = False
        Me.UPanelGridExpedicia.RiadkovaEditacia = False
        Me.UPanelGridExpedicia.RokVisible = False
        Me.UPanelGridExpedicia.SchovavatTooBar = False
        Me.UPanelGridExpedicia.SchovavatZalozku = False
        Me.UPanelGridExpedicia.SpravcaRozlozeni = Nothing
        Me.UPanelGridExpedicia.StlpcePostFix = Nothing
        Me.UPanelGridExpedicia.StlpcePostFixPivot = Nothing
        Me.UPanelGridExpedicia.Uow = Nothing
        Me.UPanelGridExpedicia.UseQuickSearch = True
        Me.UPanelGridExpedicia.ZakazKopia = False
        Me.UPanelGridExpedicia.ZobrazitBarNadpis = True
        '
        'LayoutControlGroup1
        '
        resources.ApplyResources(Me.LayoutControlGroup1, "LayoutControlGroup1")
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.BLayoutControlItem1, Me.SimpleSeparator1, Me.BLayoutControlItem3, Me.SplitterItem1})
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(541, 425)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'BLayoutControlItem1
        '
        Me.BLayoutControlItem1.Control = Me.UPanelGridExpedicia
        Me.BLayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlItem1.Name = "BLayoutControlItem1"
        Me.BLayoutControlItem1.Size = New System.Drawing.Size(541, 213)
        Me.BLayoutControlItem1.TextVisible = False
        '
        'SimpleSeparator1
        '
        Me.SimpleSeparator1.Location = New System.Drawing.Point(0, 424)
        Me.SimpleSeparator1.Name = "SimpleSeparator1"
        Me.SimpleSeparator1.size = New System.Drawing.Size(541, 1)
        '
        'BLayoutControlItem3
        '
        Me.BLayoutControlItem3.Control = Me.BXtraTabControl1
        Me.BLayoutControlItem3.Location = New System.Drawing.Point(0, 223)
        Me.BLayoutControlItem3.Name = "BLayoutControlItem3"
        Me.BLayoutControlItem3.Size = New System.Drawing.Size(541, 201)
        Me.BLayoutControlItem3.TextVisible = False
        '
        'SplitterItem1
        '
        Me.SplitterItem1.Location = New System.Drawing.Point(0, 213)
        Me.SplitterItem1.Name = "SplitterItem1"
        Me.SplitterItem1.size = New System.Drawing.Size(541, 10)
        '
        'GridExpediciaSarze
        '
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Name = "GridExpediciaSarze"
        Me.RokVisible = True
        CType(Me.RepositoryItemLookUpEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemSpinEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.BXtraTabControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BXtraTabControl1.ResumeLayout(False)
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleSeparator1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SplitterItem1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents BLayoutControl1 As ObneDor.Fw.Win.bLayoutControl
    Friend WithEvents LayoutControlGroup1 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents RepositoryItemLookUpEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents RepositoryItemSpinEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemSpinEdit
    Friend WithEvents UPanelGridExpedicia As ObneDor.EcoSun.Win.Fenrevel.uPanelGridExpediciaSarze
    Friend WithEvents BLayoutControlItem1 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents SimpleSeparator1 As DevExpress.XtraLayout.SimpleSeparator
    Friend WithEvents BXtraTabControl1 As ObneDor.Fw.Win.bXtraTabControl
    Friend WithEvents tabPolozky As ObneDor.Fw.Win.bXtraTabPage
    Friend WithEvents tabDoklady As ObneDor.Fw.Win.bXtraTabPage
    Friend WithEvents BLayoutControlItem3 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents SplitterItem1 As DevExpress.XtraLayout.SplitterItem
End Class
End Namespace
