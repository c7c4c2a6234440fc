Namespace EcoSun.Win.Fenrevel
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class GridVI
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(GridVI))
        Dim VyberSkladuHelper1 As VyberSkladuHelper = New VyberSkladuHelper()
        Me.RepositoryItemComboBoxVyber = New DevExpress.XtraEditors.Repository.RepositoryItemComboBox()
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.XtraTabControl1 = New ObneDor.Fw.Win.bXtraTabControl()
        Me.TabPagePolozky = New ObneDor.Fw.Win.bXtraTabPage()
        Me.TabPageObjednavky = New ObneDor.Fw.Win.bXtraTabPage()
        Me.TabPagePoznamka = New ObneDor.Fw.Win.bXtraTabPage()
        Me.TabPagePrilohy = New ObneDor.Fw.Win.bXtraTabPage()
        Me.TabPageTexty = New ObneDor.Fw.Win.bXtraTabPage()
        Me.TabPageKontacia = New ObneDor.Fw.Win.bXtraTabPage()
        Me.TabPageSarze = New ObneDor.Fw.Win.bXtraTabPage()
        Me.TabPagePozicie = New ObneDor.Fw.Win.bXtraTabPage()
        Me.tabUdalostiDokladu = New ObneDor.Fw.Win.bXtraTabPage()
        Me.UPanelGridVI = New ObneDor.EcoSun.Win.Fenrevel.uPanelGridVI()
        Me.LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.SplitterItem1 = New ObneDor.Fw.Win.bSplitterItem()
        Me.LayoutControlItem3 = New ObneDor.Fw.Win.bLayoutControlItem()
        CType(Me.RepositoryItemComboBoxVyber, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.XtraTabControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.XtraTabControl1.SuspendLayout()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SplitterItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'RepositoryItemComboBoxVyber
        '
        resources.ApplyResources(Me.RepositoryItemComboBoxVyber, "RepositoryItemComboBoxVyber")
        Me.RepositoryItemComboBoxVyber.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("RepositoryItemComboBoxVyber.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.RepositoryItemComboBoxVyber.Items.AddRange(New Object() {resources.GetString("RepositoryItemComboBoxVyber.Items"), resources.GetString("RepositoryItemComboBoxVyber.Items1")})
        Me.RepositoryItemComboBoxVyber.Name = "RepositoryItemComboBoxVyber"
        '
        'BLayoutControl1
        '
        Me.BLayoutControl1.Controls.Add(Me.XtraTabControl1)
        Me.BLayoutControl1.Controls.Add(Me.UPanelGridVI)
        resources.ApplyResources(Me.BLayoutControl1, "BLayoutControl1")
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(498, 324, 250, 350)
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.OptionsView.UseSkinIndents = False
        Me.BLayoutControl1.Root = Me.LayoutControlGroup1
        Me.BLayoutControl1.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
        '
        'XtraTabControl1
        '
        Me.XtraTabControl1.AllowDrop = True
        resources.ApplyResources(Me.XtraTabControl1, "XtraTabControl1")
        Me.XtraTabControl1.Name = "XtraTabControl1"
        Me.XtraTabControl1.NoRestoreFromStorage = False
        Me.XtraTabControl1.SelectedTabPage = Me.TabPagePolozky
        Me.XtraTabControl1.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.TabPagePolozky, Me.TabPageObjednavky, Me.TabPagePoznamka, Me.TabPagePrilohy, Me.TabPageTexty, Me.TabPageKontacia, Me.TabPageSarze, Me.TabPagePozicie, Me.tabUdalostiDokladu})
        Me.XtraTabControl1.TabStop = False
        '
        'TabPagePolozky
        '
        Me.TabPagePolozky.ImageOptions.Image = Global.ObneDor.My.Resources.Resources.pol
        Me.TabPagePolozky.Name = "TabPagePolozky"
        Me.TabPagePolozky.PageVisibleByUser = True
        Me.TabPagePolozky.PageVisibleOnFirstStart = True
        Me.TabPagePolozky.RefreshPanelDataOnDeactivate = False
        resources.ApplyResources(Me.TabPagePolozky, "TabPagePolozky")
        Me.TabPagePolozky.Visibility = True
        '
        'TabPageObjednavky
        '
        Me.TabPageObjednavky.ImageOptions.Image = Global.ObneDor.My.Resources.Resources.objd
        Me.TabPageObjednavky.Name = "TabPageObjednavky"
        Me.TabPageObjednavky.PageVisibleByUser = True
        Me.TabPageObjednavky.PageVisibleOnFirstStart = True
        Me.TabPageObjednavky.RefreshPanelDataOnDeactivate = False
        resources.ApplyResources(Me.TabPageObjednavky, "TabPageObjednavky")
        Me.TabPageObjednavky.Visibility = True
        '
        'TabPagePoznamka
        '
        Me.TabPagePoznamka.ImageOptions.Image = Global.ObneDor.My.Resources.Resources.BO_Note
        Me.TabPagePoznamka.Name = "TabPagePoznamka"
        Me.TabPagePoznamka.PageVisibleByUser = True
        Me.TabPagePoznamka.PageVisibleOnFirstStart = True
        Me.TabPagePoznamka.RefreshPanelDataOnDeactivate = False
        resources.ApplyResources(Me.TabPagePoznamka, "TabPagePoznamka")
        Me.TabPagePoznamka.Visibility = True
        '
        'TabPagePrilohy
        '
        Me.TabPagePrilohy.ImageOptions.Image = Global.ObneDor.My.Resources.Resources.Paper_Clip
        Me.TabPagePrilohy.Name = "TabPagePrilohy"
        Me.TabPagePrilohy.PageVisibleByUser = True
        Me.TabPagePrilohy.PageVisibleOnFirstStart = True
        Me.TabPagePrilohy.RefreshPanelDataOnDeactivate = False
        resources.ApplyResources(Me.TabPagePrilohy, "TabPagePrilohy")
        Me.TabPagePrilohy.Visibility = True
        '
        'TabPageTexty
        '
        Me.TabPageTexty.ImageOptions.Image = Global.ObneDor.My.Resources.Resources.richtext_16x16
        Me.TabPageTexty.Name = "TabPageTexty"
        Me.TabPageTexty.PageVisibleByUser = True
        Me.TabPageTexty.PageVisibleOnFirstStart = True
        Me.TabPageTexty.RefreshPanelDataOnDeactivate = False
        resources.ApplyResources(Me.TabPageTexty, "TabPageTexty")
        Me.TabPageTexty.Visibility = True
        '
        'TabPageKontacia
        '
        Me.TabPageKontacia.ImageOptions.Image = Global.ObneDor.My.Resources.Resources.kontacia
        Me.TabPageKontacia.Name = "TabPageKontacia"
        Me.TabPageKontacia.PageVisibleByUser = True
        Me.TabPageKontacia.PageVisibleOnFirstStart = True
        Me.TabPageKontacia.RefreshPanelDataOnDeactivate = False
        resources.ApplyResources(Me.TabPageKontacia, "TabPageKontacia")
        Me.TabPageKontacia.Visibility = True
        '
        'TabPageSarze
        '
        Me.TabPageSarze.ImageOptions.Image = Global.ObneDor.My.Resources.Resources.converttorange_16x16
        Me.TabPageSarze.Name = "TabPageSarze"
        Me.TabPageSarze.PageVisibleByUser = True
        Me.TabPageSarze.PageVisibleOnFirstStart = False
        Me.TabPageSarze.RefreshPanelDataOnDeactivate = False
        resources.ApplyResources(Me.TabPageSarze, "TabPageSarze")
        Me.TabPageSarze.Visibility = True
        '
        'TabPagePozicie
        '
        Me.TabPagePozicie.ImageOptions.Image = Global.ObneDor.My.Resources.Resources.SkladPozicia
        Me.TabPagePozicie.Name = "TabPagePozicie"
        Me.TabPagePozicie.PageVisibleByUser = True
        Me.TabPagePozicie.PageVisibleOnFirstStart = True
        Me.TabPagePozicie.RefreshPanelDataOnDeactivate = False
        resources.ApplyResources(Me.TabPagePozicie, "TabPagePozicie")
        Me.TabPagePozicie.Visibility = True
        '
        'tabUdalostiDokladu
        '
        Me.tabUdalostiDokladu.ImageOptions.Image = Global.ObneDor.My.Resources.Resources.udalosti
        Me.tabUdalostiDokladu.Name = "tabUdalostiDokladu"
        Me.tabUdalostiDokladu.PageVisibleByUser = True
        Me.tabUdalostiDokladu.PageVisibleOnFirstStart = True
        Me.tabUdalostiDokladu.RefreshPanelDataOnDeactivate = False
        resources.ApplyResources(Me.tabUdalostiDokladu, "tabUdalostiDokladu")
        Me.tabUdalostiDokladu.Visibility = True
        '
        'UPanelGridVI
        '
        Me.UPanelGridVI.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.UPanelGridVI.BarBackgroundColor = System.Drawing.Color.Transparent
        Me.UPanelGridVI.ChangeColumnsDict = Nothing
        Me.UPanelGridVI.DataObjectType = Nothing
        Me.UPanelGridVI.DataSource = Nothing
        Me.UPanelGridVI.DataTypeCollection = Nothing
        Me.UPanelGridVI.DC_Postfix = ""
        Me.UPanelGridVI.ExportImport = False
        Me.UPanelGridVI.filteringUIContext = Nothing
        Me.UPanelGridVI.FormatColumnsDict = Nothing
        Me.UPanelGridVI.GridID = Nothing
        Me.UPanelGridVI.GridStatusBar = 0
        Me.UPanelGridVI.IsLinqDatasource = False
        Me.UPanelGridVI.jePrezeraciMod = False
        Me.UPanelGridVI.KontrolovatChybneSumare = False
        Me.UPanelGridVI.LinqIFSource = Nothing
        resources.ApplyResources(Me.UPanelGridVI, "UPanelGridVI")
        Me.UPanelGridVI.MaSumary = False
        Me.UPanelGridVI.NahradnyTypPreTlacak = Nothing
        Me.UPanelGridVI.Name = "UPanelGridVI"
        Me.UPanelGridVI.NazovPracovnehoPrvku = Nothing
        Me.UPanelGridVI.NechcemNacitavatPohlady = False
        Me.UPanelGridVI.NechcemSpravuFiltrov = False
        Me.UPanelGridVI.NedavatMesiacDoTextu = False
        Me.UPanelGridVI.NotSaveRestore = False
        Me.UPanelGridVI.oAplikaciaData = Nothing
        Me.UPanelGridVI.oAplikaciaWin = Nothing
        Me.UPanelGridVI.ObdobiePanelu = Nothing
        Me.UPanelGridVI.Oid = ""
        Me.UPanelGridVI.oStlpceHelper = Nothing
        Me.UPanelGridVI.ParentPanel = Nothing
        Me.UPanelGridVI.PivotForm = Nothing
        Me.UPanelGridVI.PomObjectType = Nothing
        VyberSkladuHelper1.MamNacitane = False
        VyberSkladuHelper1.VybranySkladOid = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.UPanelGridVI.PomObjPreGridVydajInterny = VyberSkladuHelper1
        Me.UPanelGridVI.PovolDragDropNaPaneli = False
        Me.UPanelGridVI.PriamaTlac = False
        Me.UPanelGridVI.QuickSearchEnabled = False
        Me.UPanelGridVI.RiadkovaEditacia = False
        Me.UPanelGridVI.RokVisible = False
        Me.UPanelGridVI.SchovavatTooBar = False
        Me.UPanelGridVI.SchovavatZalozku = False
        Me.UPanelGridVI.SpravcaRozlozeni = Nothing
        Me.UPanelGridVI.StlpcePostFix = Nothing
        Me.UPanelGridVI.StlpcePostFixPivot = Nothing
        Me.UPanelGridVI.Uow = Nothing
        Me.UPanelGridVI.UseQuickSearch = True
        Me.UPanelGridVI.ZakazKopia = False
        Me.UPanelGridVI.ZobrazitBarNadpis = True
        '
        'LayoutControlGroup1
        '
        resources.ApplyResources(Me.LayoutControlGroup1, "LayoutControlGroup1")
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1, Me.SplitterItem1, Me.LayoutControlItem3})
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(809, 566)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.UPanelGridVI
        resources.ApplyResources(Me.LayoutControlItem1, "LayoutControlItem1")
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(809, 384)
        Me.LayoutControlItem1.TextVisible = False
        '
        'SplitterItem1
        '
        resources.ApplyResources(Me.SplitterItem1, "SplitterItem1")
        Me.SplitterItem1.Location = New System.Drawing.Point(0, 384)
        Me.SplitterItem1.Name = "SplitterItem1"
        Me.SplitterItem1.Size = New System.Drawing.Size(809, 10)
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.XtraTabControl1
        Me.LayoutControlItem3.Location = New System.Drawing.Point(0, 394)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(809, 172)
        Me.LayoutControlItem3.TextVisible = False
        '
        'GridVI
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Name = "GridVI"
        Me.RokVisible = True
        CType(Me.RepositoryItemComboBoxVyber, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.XtraTabControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.XtraTabControl1.ResumeLayout(False)
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SplitterItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents LayoutControlGroup1 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents LayoutControlItem1 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControl1 As ObneDor.Fw.Win.bLayoutControl
    Friend WithEvents UPanelGridVI As ObneDor.EcoSun.Win.Fenrevel.uPanelGridVI
    Friend WithEvents SplitterItem1 As ObneDor.Fw.Win.bSplitterItem
    Friend WithEvents RepositoryItemComboBoxVyber As DevExpress.XtraEditors.Repository.RepositoryItemComboBox
    Friend WithEvents XtraTabControl1 As ObneDor.Fw.Win.bXtraTabControl
    Friend WithEvents TabPagePolozky As ObneDor.Fw.Win.bXtraTabPage
    Friend WithEvents TabPageObjednavky As ObneDor.Fw.Win.bXtraTabPage
    Friend WithEvents TabPagePoznamka As ObneDor.Fw.Win.bXtraTabPage
    Friend WithEvents TabPagePrilohy As ObneDor.Fw.Win.bXtraTabPage
    Friend WithEvents TabPageTexty As ObneDor.Fw.Win.bXtraTabPage
    Friend WithEvents LayoutControlItem3 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents TabPageKontacia As ObneDor.Fw.Win.bXtraTabPage
    Friend WithEvents TabPageSarze As ObneDor.Fw.Win.bXtraTabPage
    Friend WithEvents TabPagePozicie As ObneDor.Fw.Win.bXtraTabPage
    Friend WithEvents tabUdalostiDokladu As ObneDor.Fw.Win.bXtraTabPage
End Class
End Namespace
