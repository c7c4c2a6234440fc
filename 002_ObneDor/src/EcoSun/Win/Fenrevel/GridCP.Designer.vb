Namespace EcoSun.Win.Fenrevel
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class GridCP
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(GridCP))
        Me.RepositoryItemComboBoxVyber = New DevExpress.XtraEditors.Repository.RepositoryItemComboBox()
        Me.BLayoutControl1 = New Fw.Win.bLayoutControl()
        Me.BXtraTabCenovaPonuka = New Fw.Win.bXtraTabControl()
        Me.BXtraTabPolozky = New Fw.Win.bXtraTabPage()
        Me.BXtraTabSumar = New Fw.Win.bXtraTabPage()
        Me.BXtraTabDPH = New Fw.Win.bXtraTabPage()
        Me.BXtraTabPoznamka = New Fw.Win.bXtraTabPage()
        Me.BXtraTabPrilohy = New Fw.Win.bXtraTabPage()
        Me.BXtraTabTexty = New Fw.Win.bXtraTabPage()
        Me.TabPageUdalostiDokladu = New Fw.Win.bXtraTabPage()
        Me.BXtraTabUlohy = New Fw.Win.bXtraTabPage()
        Me.BXtraTabParametre = New Fw.Win.bXtraTabPage()
        Me.UPanelGridVE = New ObneDor.EcoSun.Win.Fenrevel.uPanelGridCP()
        Me.LayoutControlGroup1 = New Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem1 = New Fw.Win.bLayoutControlItem()
        Me.SplitterItem1 = New Fw.Win.bSplitterItem()
        Me.LayoutControlItem9 = New Fw.Win.bLayoutControlItem()
        Me.BXtraTabDokladyOPF = New Fw.Win.bXtraTabPage()
        CType(Me.RepositoryItemComboBoxVyber, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.BXtraTabCenovaPonuka, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BXtraTabCenovaPonuka.SuspendLayout()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SplitterItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.BLayoutControl1.Controls.Add(Me.BXtraTabCenovaPonuka)
        Me.BLayoutControl1.Controls.Add(Me.UPanelGridVE)
        resources.ApplyResources(Me.BLayoutControl1, "BLayoutControl1")
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(1054, 351, 250, 350)
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.OptionsView.UseSkinIndents = False
        Me.BLayoutControl1.Root = Me.LayoutControlGroup1
        '
        'BXtraTabCenovaPonuka
        '
        Me.BXtraTabCenovaPonuka.AllowDrop = True
        resources.ApplyResources(Me.BXtraTabCenovaPonuka, "BXtraTabCenovaPonuka")
        Me.BXtraTabCenovaPonuka.Name = "BXtraTabCenovaPonuka"
        Me.BXtraTabCenovaPonuka.NoRestoreFromStorage = False
        Me.BXtraTabCenovaPonuka.SelectedTabPage = Me.BXtraTabPolozky
        Me.BXtraTabCenovaPonuka.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.BXtraTabPolozky, Me.BXtraTabSumar, Me.BXtraTabDPH, Me.BXtraTabPoznamka, Me.BXtraTabPrilohy, Me.BXtraTabDokladyOPF, Me.BXtraTabTexty, Me.TabPageUdalostiDokladu, Me.BXtraTabUlohy, Me.BXtraTabParametre})
        Me.BXtraTabCenovaPonuka.TabStop = False
        '
        'BXtraTabPolozky
        '
        Me.BXtraTabPolozky.ImageOptions.Image = My.Resources.Resources.pol
        Me.BXtraTabPolozky.Name = "BXtraTabPolozky"
        Me.BXtraTabPolozky.PageVisibleByUser = True
        Me.BXtraTabPolozky.PageVisibleOnFirstStart = True
        Me.BXtraTabPolozky.RefreshPanelDataOnDeactivate = False
        resources.ApplyResources(Me.BXtraTabPolozky, "BXtraTabPolozky")
        Me.BXtraTabPolozky.Visibility = True
        '
        'BXtraTabSumar
        '
        Me.BXtraTabSumar.ImageOptions.Image = My.Resources.Resources.summary_16x16
        Me.BXtraTabSumar.Name = "BXtraTabSumar"
        Me.BXtraTabSumar.PageVisibleByUser = True
        Me.BXtraTabSumar.PageVisibleOnFirstStart = True
        Me.BXtraTabSumar.RefreshPanelDataOnDeactivate = False
        resources.ApplyResources(Me.BXtraTabSumar, "BXtraTabSumar")
        Me.BXtraTabSumar.Visibility = True
        '
        'BXtraTabDPH
        '
        Me.BXtraTabDPH.ImageOptions.Image = My.Resources.Resources.DphDoklad
        Me.BXtraTabDPH.Name = "BXtraTabDPH"
        Me.BXtraTabDPH.PageVisibleByUser = True
        Me.BXtraTabDPH.PageVisibleOnFirstStart = True
        Me.BXtraTabDPH.RefreshPanelDataOnDeactivate = False
        resources.ApplyResources(Me.BXtraTabDPH, "BXtraTabDPH")
        Me.BXtraTabDPH.Visibility = True
        '
        'BXtraTabPoznamka
        '
        Me.BXtraTabPoznamka.ImageOptions.Image = My.Resources.Resources.BO_Note
        Me.BXtraTabPoznamka.Name = "BXtraTabPoznamka"
        Me.BXtraTabPoznamka.PageVisibleByUser = True
        Me.BXtraTabPoznamka.PageVisibleOnFirstStart = True
        Me.BXtraTabPoznamka.RefreshPanelDataOnDeactivate = False
        resources.ApplyResources(Me.BXtraTabPoznamka, "BXtraTabPoznamka")
        Me.BXtraTabPoznamka.Visibility = True
        '
        'BXtraTabPrilohy
        '
        Me.BXtraTabPrilohy.ImageOptions.Image = My.Resources.Resources.Paper_Clip
        Me.BXtraTabPrilohy.Name = "BXtraTabPrilohy"
        Me.BXtraTabPrilohy.PageVisibleByUser = True
        Me.BXtraTabPrilohy.PageVisibleOnFirstStart = True
        Me.BXtraTabPrilohy.RefreshPanelDataOnDeactivate = False
        resources.ApplyResources(Me.BXtraTabPrilohy, "BXtraTabPrilohy")
        Me.BXtraTabPrilohy.Visibility = True
        '
        'BXtraTabTexty
        '
        Me.BXtraTabTexty.ImageOptions.Image = My.Resources.Resources.richtext_16x16
        Me.BXtraTabTexty.Name = "BXtraTabTexty"
        Me.BXtraTabTexty.PageVisibleByUser = True
        Me.BXtraTabTexty.PageVisibleOnFirstStart = True
        Me.BXtraTabTexty.RefreshPanelDataOnDeactivate = False
        resources.ApplyResources(Me.BXtraTabTexty, "BXtraTabTexty")
        Me.BXtraTabTexty.Visibility = True
        '
        'TabPageUdalostiDokladu
        '
        Me.TabPageUdalostiDokladu.ImageOptions.Image = CType(resources.GetObject("TabPageUdalostiDokladu.ImageOptions.Image"), System.Drawing.Image)
        Me.TabPageUdalostiDokladu.Name = "TabPageUdalostiDokladu"
        Me.TabPageUdalostiDokladu.PageVisibleByUser = True
        Me.TabPageUdalostiDokladu.PageVisibleOnFirstStart = True
        Me.TabPageUdalostiDokladu.RefreshPanelDataOnDeactivate = False
        resources.ApplyResources(Me.TabPageUdalostiDokladu, "TabPageUdalostiDokladu")
        Me.TabPageUdalostiDokladu.Visibility = True
        '
        'BXtraTabUlohy
        '
        Me.BXtraTabUlohy.Appearance.PageClient.BackColor = System.Drawing.Color.Tomato
        Me.BXtraTabUlohy.Appearance.PageClient.Options.UseBackColor = True
        Me.BXtraTabUlohy.ImageOptions.Image = My.Resources.Resources.BO_Task
        Me.BXtraTabUlohy.Name = "BXtraTabUlohy"
        Me.BXtraTabUlohy.PageVisibleByUser = True
        Me.BXtraTabUlohy.PageVisibleOnFirstStart = True
        Me.BXtraTabUlohy.RefreshPanelDataOnDeactivate = False
        resources.ApplyResources(Me.BXtraTabUlohy, "BXtraTabUlohy")
        Me.BXtraTabUlohy.Visibility = True
        '
        'BXtraTabParametre
        '
        Me.BXtraTabParametre.ImageOptions.Image = My.Resources.Resources.showoutlineformpivottable_16x16
        Me.BXtraTabParametre.Name = "BXtraTabParametre"
        Me.BXtraTabParametre.PageVisibleByUser = True
        Me.BXtraTabParametre.PageVisibleOnFirstStart = True
        Me.BXtraTabParametre.RefreshPanelDataOnDeactivate = False
        resources.ApplyResources(Me.BXtraTabParametre, "BXtraTabParametre")
        Me.BXtraTabParametre.Visibility = True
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
        Me.UPanelGridVE.ExportImport = False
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
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1, Me.SplitterItem1, Me.LayoutControlItem9})
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(905, 505)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.UPanelGridVE
        resources.ApplyResources(Me.LayoutControlItem1, "LayoutControlItem1")
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(905, 264)
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem1.TextVisible = False
        '
        'SplitterItem1
        '
        Me.SplitterItem1.AllowHotTrack = True
        resources.ApplyResources(Me.SplitterItem1, "SplitterItem1")
        Me.SplitterItem1.Location = New System.Drawing.Point(0, 264)
        Me.SplitterItem1.Name = "SplitterItem1"
        Me.SplitterItem1.Size = New System.Drawing.Size(905, 10)
        '
        'LayoutControlItem9
        '
        Me.LayoutControlItem9.Control = Me.BXtraTabCenovaPonuka
        Me.LayoutControlItem9.Location = New System.Drawing.Point(0, 274)
        Me.LayoutControlItem9.Name = "LayoutControlItem9"
        Me.LayoutControlItem9.Size = New System.Drawing.Size(905, 231)
        Me.LayoutControlItem9.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem9.TextVisible = False
        '
        'BXtraTabDokladyOPF
        '
        Me.BXtraTabDokladyOPF.ImageOptions.Image = My.Resources.Resources.faktury
        Me.BXtraTabDokladyOPF.Name = "BXtraTabDokladyOPF"
        Me.BXtraTabDokladyOPF.PageVisibleByUser = True
        Me.BXtraTabDokladyOPF.PageVisibleOnFirstStart = True
        Me.BXtraTabDokladyOPF.RefreshPanelDataOnDeactivate = False
        resources.ApplyResources(Me.BXtraTabDokladyOPF, "BXtraTabDokladyOPF")
        Me.BXtraTabDokladyOPF.Visibility = True
        '
        'GridCP
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Name = "GridCP"
        Me.RokVisible = True
        CType(Me.RepositoryItemComboBoxVyber, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.BXtraTabCenovaPonuka, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BXtraTabCenovaPonuka.ResumeLayout(False)
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SplitterItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents LayoutControlGroup1 As Fw.Win.bLayoutControlGroup
    Friend WithEvents LayoutControlItem1 As Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControl1 As Fw.Win.bLayoutControl
    Friend WithEvents UPanelGridVE As ObneDor.EcoSun.Win.Fenrevel.uPanelGridCP
    Friend WithEvents SplitterItem1 As Fw.Win.bSplitterItem
    Friend WithEvents RepositoryItemComboBoxVyber As DevExpress.XtraEditors.Repository.RepositoryItemComboBox
    Friend WithEvents BXtraTabCenovaPonuka As Fw.Win.bXtraTabControl
    Friend WithEvents BXtraTabPolozky As Fw.Win.bXtraTabPage
    Friend WithEvents BXtraTabSumar As Fw.Win.bXtraTabPage
    Friend WithEvents BXtraTabDPH As Fw.Win.bXtraTabPage
    Friend WithEvents BXtraTabPoznamka As Fw.Win.bXtraTabPage
    Friend WithEvents BXtraTabPrilohy As Fw.Win.bXtraTabPage
    Friend WithEvents LayoutControlItem9 As Fw.Win.bLayoutControlItem
    Friend WithEvents BXtraTabTexty As Fw.Win.bXtraTabPage
    Friend WithEvents TabPageUdalostiDokladu As Fw.Win.bXtraTabPage
    Friend WithEvents BXtraTabUlohy As Fw.Win.bXtraTabPage
    Friend WithEvents BXtraTabParametre As Fw.Win.bXtraTabPage
    Friend WithEvents BXtraTabDokladyOPF As Fw.Win.bXtraTabPage
End Class
End Namespace
