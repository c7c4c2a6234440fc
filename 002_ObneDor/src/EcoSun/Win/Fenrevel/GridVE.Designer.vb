Namespace EcoSun.Win.Fenrevel
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class GridVE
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(GridVE))
        Me.RepositoryItemComboBoxVyber = New DevExpress.XtraEditors.Repository.RepositoryItemComboBox()
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.BTextEditObjednavka = New ObneDor.Fw.Win.bTextEdit()
        Me.XtraTabControl1 = New ObneDor.Fw.Win.bXtraTabControl()
        Me.TabPagePolozky = New ObneDor.Fw.Win.bXtraTabPage()
        Me.TabPageSumar = New ObneDor.Fw.Win.bXtraTabPage()
        Me.TabPageDPH = New ObneDor.Fw.Win.bXtraTabPage()
        Me.TabPageUhrady = New ObneDor.Fw.Win.bXtraTabPage()
        Me.TabPageKontaciaFA = New ObneDor.Fw.Win.bXtraTabPage()
        Me.TabPageKontaciaSkl = New ObneDor.Fw.Win.bXtraTabPage()
        Me.TabPageObjednavky = New ObneDor.Fw.Win.bXtraTabPage()
        Me.TabPagePoznamka = New ObneDor.Fw.Win.bXtraTabPage()
        Me.TabPagePrilohy = New ObneDor.Fw.Win.bXtraTabPage()
        Me.TabPageTexty = New ObneDor.Fw.Win.bXtraTabPage()
        Me.TabPageTextyNaDL = New ObneDor.Fw.Win.bXtraTabPage()
        Me.tabUdalostiDokladu = New ObneDor.Fw.Win.bXtraTabPage()
        Me.TabPageZberneDL = New ObneDor.Fw.Win.bXtraTabPage()
        Me.TabPageSarze = New ObneDor.Fw.Win.bXtraTabPage()
        Me.TabPagePozicie = New ObneDor.Fw.Win.bXtraTabPage()
        Me.UPanelGridVe = New ObneDor.EcoSun.Win.Fenrevel.uPanelGridVe()
        Me.BLayoutControlItemExternaObjednavka = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem9 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.SplitterItem2 = New ObneDor.Fw.Win.bSplitterItem()
        Me.TabPageDiagram = New ObneDor.Fw.Win.bXtraTabPage()
        Me.TabPagePaletySSCC = New ObneDor.Fw.Win.bXtraTabPage()
        CType(Me.RepositoryItemComboBoxVyber, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.BTextEditObjednavka.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.XtraTabControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.XtraTabControl1.SuspendLayout()
        CType(Me.BLayoutControlItemExternaObjednavka, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SplitterItem2, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.BLayoutControl1.Controls.Add(Me.BTextEditObjednavka)
        Me.BLayoutControl1.Controls.Add(Me.XtraTabControl1)
        Me.BLayoutControl1.Controls.Add(Me.UPanelGridVe)
        resources.ApplyResources(Me.BLayoutControl1, "BLayoutControl1")
        Me.BLayoutControl1.HiddenItems.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.BLayoutControlItemExternaObjednavka})
        Me.BLayoutControl1.LayoutVersion = "2"
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(657, 224, 250, 350)
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.OptionsView.UseSkinIndents = False
        Me.BLayoutControl1.Root = Me.LayoutControlGroup1
        '
        'BTextEditObjednavka
        '
        Me.BTextEditObjednavka.EnterIndex = 0
        Me.BTextEditObjednavka.EnterStop = False
        Me.BTextEditObjednavka.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditObjednavka, "BTextEditObjednavka")
        Me.BTextEditObjednavka.Name = "BTextEditObjednavka"
        Me.BTextEditObjednavka.NoUpAndDown = True
        Me.BTextEditObjednavka.ReadOnlyKeepNormalColors = True
        Me.BTextEditObjednavka.StyleController = Me.BLayoutControl1
        '
        'XtraTabControl1
        '
        Me.XtraTabControl1.AllowDrop = True
        resources.ApplyResources(Me.XtraTabControl1, "XtraTabControl1")
        Me.XtraTabControl1.Name = "XtraTabControl1"
        Me.XtraTabControl1.NoRestoreFromStorage = False
        Me.XtraTabControl1.SelectedTabPage = Me.TabPagePolozky
        Me.XtraTabControl1.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.TabPagePolozky, Me.TabPageSumar, Me.TabPageDPH, Me.TabPageUhrady, Me.TabPageKontaciaFA, Me.TabPageKontaciaSkl, Me.TabPageObjednavky, Me.TabPagePoznamka, Me.TabPagePrilohy, Me.TabPageTexty, Me.TabPageTextyNaDL, Me.tabUdalostiDokladu, Me.TabPageZberneDL, Me.TabPageSarze, Me.TabPagePozicie, Me.TabPageDiagram, Me.TabPagePaletySSCC})
        Me.XtraTabControl1.TabStop = False
        '
        'TabPagePolozky
        '
        Me.TabPagePolozky.ImageOptions.Image = My.Resources.Resources.pol
        Me.TabPagePolozky.Name = "TabPagePolozky"
        Me.TabPagePolozky.PageVisibleByUser = True
        Me.TabPagePolozky.PageVisibleOnFirstStart = True
        Me.TabPagePolozky.RefreshPanelDataOnDeactivate = False
        resources.ApplyResources(Me.TabPagePolozky, "TabPagePolozky")
        Me.TabPagePolozky.Visibility = True
        '
        'TabPageSumar
        '
        Me.TabPageSumar.ImageOptions.Image = My.Resources.Resources.pivotgrid_16x16
        Me.TabPageSumar.Name = "TabPageSumar"
        Me.TabPageSumar.PageVisibleByUser = True
        Me.TabPageSumar.PageVisibleOnFirstStart = True
        Me.TabPageSumar.RefreshPanelDataOnDeactivate = False
        resources.ApplyResources(Me.TabPageSumar, "TabPageSumar")
        Me.TabPageSumar.Visibility = True
        '
        'TabPageDPH
        '
        Me.TabPageDPH.ImageOptions.Image = My.Resources.Resources.DphDoklad
        Me.TabPageDPH.Name = "TabPageDPH"
        Me.TabPageDPH.PageVisibleByUser = True
        Me.TabPageDPH.PageVisibleOnFirstStart = False
        Me.TabPageDPH.RefreshPanelDataOnDeactivate = False
        resources.ApplyResources(Me.TabPageDPH, "TabPageDPH")
        Me.TabPageDPH.Visibility = True
        '
        'TabPageUhrady
        '
        Me.TabPageUhrady.ImageOptions.Image = My.Resources.Resources.uhrady_prijate
        Me.TabPageUhrady.Name = "TabPageUhrady"
        Me.TabPageUhrady.PageVisibleByUser = True
        Me.TabPageUhrady.PageVisibleOnFirstStart = True
        Me.TabPageUhrady.RefreshPanelDataOnDeactivate = True
        resources.ApplyResources(Me.TabPageUhrady, "TabPageUhrady")
        Me.TabPageUhrady.Visibility = True
        '
        'TabPageKontaciaFA
        '
        Me.TabPageKontaciaFA.ImageOptions.Image = My.Resources.Resources.kontacia
        Me.TabPageKontaciaFA.Name = "TabPageKontaciaFA"
        Me.TabPageKontaciaFA.PageVisibleByUser = True
        Me.TabPageKontaciaFA.PageVisibleOnFirstStart = False
        Me.TabPageKontaciaFA.RefreshPanelDataOnDeactivate = False
        resources.ApplyResources(Me.TabPageKontaciaFA, "TabPageKontaciaFA")
        Me.TabPageKontaciaFA.Visibility = True
        '
        'TabPageKontaciaSkl
        '
        Me.TabPageKontaciaSkl.ImageOptions.Image = My.Resources.Resources.kontacia
        Me.TabPageKontaciaSkl.Name = "TabPageKontaciaSkl"
        Me.TabPageKontaciaSkl.PageVisibleByUser = True
        Me.TabPageKontaciaSkl.PageVisibleOnFirstStart = False
        Me.TabPageKontaciaSkl.RefreshPanelDataOnDeactivate = False
        resources.ApplyResources(Me.TabPageKontaciaSkl, "TabPageKontaciaSkl")
        Me.TabPageKontaciaSkl.Visibility = True
        '
        'TabPageObjednavky
        '
        Me.TabPageObjednavky.ImageOptions.Image = My.Resources.Resources.objd
        Me.TabPageObjednavky.Name = "TabPageObjednavky"
        Me.TabPageObjednavky.PageVisibleByUser = True
        Me.TabPageObjednavky.PageVisibleOnFirstStart = True
        Me.TabPageObjednavky.RefreshPanelDataOnDeactivate = False
        resources.ApplyResources(Me.TabPageObjednavky, "TabPageObjednavky")
        Me.TabPageObjednavky.Visibility = True
        '
        'TabPagePoznamka
        '
        Me.TabPagePoznamka.ImageOptions.Image = My.Resources.Resources.BO_Note
        Me.TabPagePoznamka.Name = "TabPagePoznamka"
        Me.TabPagePoznamka.PageVisibleByUser = True
        Me.TabPagePoznamka.PageVisibleOnFirstStart = True
        Me.TabPagePoznamka.RefreshPanelDataOnDeactivate = False
        resources.ApplyResources(Me.TabPagePoznamka, "TabPagePoznamka")
        Me.TabPagePoznamka.Visibility = True
        '
        'TabPagePrilohy
        '
        Me.TabPagePrilohy.ImageOptions.Image = My.Resources.Resources.Paper_Clip
        Me.TabPagePrilohy.Name = "TabPagePrilohy"
        Me.TabPagePrilohy.PageVisibleByUser = True
        Me.TabPagePrilohy.PageVisibleOnFirstStart = True
        Me.TabPagePrilohy.RefreshPanelDataOnDeactivate = False
        resources.ApplyResources(Me.TabPagePrilohy, "TabPagePrilohy")
        Me.TabPagePrilohy.Visibility = True
        '
        'TabPageTexty
        '
        Me.TabPageTexty.ImageOptions.Image = My.Resources.Resources.richtext_16x16
        Me.TabPageTexty.Name = "TabPageTexty"
        Me.TabPageTexty.PageVisibleByUser = True
        Me.TabPageTexty.PageVisibleOnFirstStart = True
        Me.TabPageTexty.RefreshPanelDataOnDeactivate = False
        resources.ApplyResources(Me.TabPageTexty, "TabPageTexty")
        Me.TabPageTexty.Visibility = True
        '
        'TabPageTextyNaDL
        '
        Me.TabPageTextyNaDL.ImageOptions.Image = My.Resources.Resources.richtext_16x16
        Me.TabPageTextyNaDL.Name = "TabPageTextyNaDL"
        Me.TabPageTextyNaDL.PageVisibleByUser = True
        Me.TabPageTextyNaDL.PageVisibleOnFirstStart = True
        Me.TabPageTextyNaDL.RefreshPanelDataOnDeactivate = False
        resources.ApplyResources(Me.TabPageTextyNaDL, "TabPageTextyNaDL")
        Me.TabPageTextyNaDL.Visibility = True
        '
        'tabUdalostiDokladu
        '
        Me.tabUdalostiDokladu.ImageOptions.Image = CType(resources.GetObject("tabUdalostiDokladu.ImageOptions.Image"), System.Drawing.Image)
        Me.tabUdalostiDokladu.Name = "tabUdalostiDokladu"
        Me.tabUdalostiDokladu.PageVisibleByUser = True
        Me.tabUdalostiDokladu.PageVisibleOnFirstStart = True
        Me.tabUdalostiDokladu.RefreshPanelDataOnDeactivate = False
        resources.ApplyResources(Me.tabUdalostiDokladu, "tabUdalostiDokladu")
        Me.tabUdalostiDokladu.Visibility = True
        '
        'TabPageZberneDL
        '
        Me.TabPageZberneDL.ImageOptions.Image = My.Resources.Resources.vedl
        Me.TabPageZberneDL.Name = "TabPageZberneDL"
        Me.TabPageZberneDL.PageVisibleByUser = True
        Me.TabPageZberneDL.PageVisibleOnFirstStart = True
        Me.TabPageZberneDL.RefreshPanelDataOnDeactivate = False
        resources.ApplyResources(Me.TabPageZberneDL, "TabPageZberneDL")
        Me.TabPageZberneDL.Visibility = True
        '
        'TabPageSarze
        '
        Me.TabPageSarze.ImageOptions.Image = My.Resources.Resources.converttorange_16x16
        Me.TabPageSarze.Name = "TabPageSarze"
        Me.TabPageSarze.PageVisibleByUser = True
        Me.TabPageSarze.PageVisibleOnFirstStart = False
        Me.TabPageSarze.RefreshPanelDataOnDeactivate = False
        resources.ApplyResources(Me.TabPageSarze, "TabPageSarze")
        Me.TabPageSarze.Visibility = True
        '
        'TabPagePozicie
        '
        Me.TabPagePozicie.ImageOptions.Image = My.Resources.Resources.SkladPozicia
        Me.TabPagePozicie.Name = "TabPagePozicie"
        Me.TabPagePozicie.PageVisibleByUser = True
        Me.TabPagePozicie.PageVisibleOnFirstStart = True
        Me.TabPagePozicie.RefreshPanelDataOnDeactivate = False
        resources.ApplyResources(Me.TabPagePozicie, "TabPagePozicie")
        Me.TabPagePozicie.Visibility = True
        '
        'UPanelGridVe
        '
        Me.UPanelGridVe.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.UPanelGridVe.BarBackgroundColor = System.Drawing.Color.Transparent
        Me.UPanelGridVe.ChangeColumnsDict = Nothing
        Me.UPanelGridVe.DataObjectType = Nothing
        Me.UPanelGridVe.DataSource = Nothing
        Me.UPanelGridVe.DataTypeCollection = Nothing
        Me.UPanelGridVe.DC_Postfix = ""
        Me.UPanelGridVe.ExportImport = False
        Me.UPanelGridVe.filteringUIContext = Nothing
        Me.UPanelGridVe.FormatColumnsDict = Nothing
        Me.UPanelGridVe.GridID = Nothing
        Me.UPanelGridVe.GridStatusBar = Nothing
        Me.UPanelGridVe.IsLinqDatasource = False
        Me.UPanelGridVe.jePrezeraciMod = False
        Me.UPanelGridVe.KontrolovatChybneSumare = False
        Me.UPanelGridVe.LinqIFSource = Nothing
        resources.ApplyResources(Me.UPanelGridVe, "UPanelGridVe")
        Me.UPanelGridVe.MaSumary = False
        Me.UPanelGridVe.NahradnyTypPreTlacak = Nothing
        Me.UPanelGridVe.Name = "UPanelGridVe"
        Me.UPanelGridVe.NazovPracovnehoPrvku = Nothing
        Me.UPanelGridVe.NechcemNacitavatPohlady = False
        Me.UPanelGridVe.NechcemSpravuFiltrov = False
        Me.UPanelGridVe.NedavatMesiacDoTextu = False
        Me.UPanelGridVe.NotSaveRestore = False
        Me.UPanelGridVe.oAplikaciaData = Nothing
        Me.UPanelGridVe.oAplikaciaWin = Nothing
        Me.UPanelGridVe.ObdobiePanelu = Nothing
        Me.UPanelGridVe.Oid = ""
        Me.UPanelGridVe.oStlpceHelper = Nothing
        Me.UPanelGridVe.ParentPanel = Nothing
        Me.UPanelGridVe.PivotForm = Nothing
        Me.UPanelGridVe.PomObjectType = Nothing
        Me.UPanelGridVe.PovolDragDropNaPaneli = False
        Me.UPanelGridVe.PriamaTlac = False
        Me.UPanelGridVe.QuickSearchEnabled = False
        Me.UPanelGridVe.RiadkovaEditacia = False
        Me.UPanelGridVe.RokVisible = False
        Me.UPanelGridVe.SchovavatTooBar = False
        Me.UPanelGridVe.SchovavatZalozku = False
        Me.UPanelGridVe.SpravcaRozlozeni = Nothing
        Me.UPanelGridVe.StlpcePostFix = Nothing
        Me.UPanelGridVe.StlpcePostFixPivot = Nothing
        Me.UPanelGridVe.Uow = Nothing
        Me.UPanelGridVe.UseQuickSearch = True
        Me.UPanelGridVe.ZakazKopia = False
        Me.UPanelGridVe.ZobrazitBarNadpis = True
        '
        'BLayoutControlItemExternaObjednavka
        '
        Me.BLayoutControlItemExternaObjednavka.Control = Me.BTextEditObjednavka
        Me.BLayoutControlItemExternaObjednavka.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlItemExternaObjednavka.Name = "BLayoutControlItemExternaObjednavka"
        Me.BLayoutControlItemExternaObjednavka.Size = New System.Drawing.Size(947, 30)
        resources.ApplyResources(Me.BLayoutControlItemExternaObjednavka, "BLayoutControlItemExternaObjednavka")
        Me.BLayoutControlItemExternaObjednavka.TextSize = New System.Drawing.Size(97, 13)
        '
        'LayoutControlGroup1
        '
        resources.ApplyResources(Me.LayoutControlGroup1, "LayoutControlGroup1")
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1, Me.LayoutControlItem9, Me.SplitterItem2})
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(947, 529)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.UPanelGridVe
        resources.ApplyResources(Me.LayoutControlItem1, "LayoutControlItem1")
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(947, 297)
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem1.TextVisible = False
        '
        'LayoutControlItem9
        '
        Me.LayoutControlItem9.Control = Me.XtraTabControl1
        Me.LayoutControlItem9.Location = New System.Drawing.Point(0, 307)
        Me.LayoutControlItem9.Name = "LayoutControlItem9"
        Me.LayoutControlItem9.Size = New System.Drawing.Size(947, 222)
        Me.LayoutControlItem9.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem9.TextVisible = False
        '
        'SplitterItem2
        '
        Me.SplitterItem2.AllowHotTrack = True
        Me.SplitterItem2.Inverted = True
        Me.SplitterItem2.IsCollapsible = DevExpress.Utils.DefaultBoolean.[True]
        Me.SplitterItem2.Location = New System.Drawing.Point(0, 297)
        Me.SplitterItem2.Name = "SplitterItem2"
        Me.SplitterItem2.Size = New System.Drawing.Size(947, 10)
        '
        'TabPageDiagram
        '
        Me.TabPageDiagram.ImageOptions.Image = CType(resources.GetObject("TabPageDiagram.ImageOptions.Image"), System.Drawing.Image)
        Me.TabPageDiagram.Name = "TabPageDiagram"
        Me.TabPageDiagram.PageVisibleByUser = True
        Me.TabPageDiagram.PageVisibleOnFirstStart = True
        Me.TabPageDiagram.RefreshPanelDataOnDeactivate = False
        resources.ApplyResources(Me.TabPageDiagram, "TabPageDiagram")
        Me.TabPageDiagram.Visibility = True
        '
        'TabPagePaletySSCC
        '
        Me.TabPagePaletySSCC.ImageOptions.Image = My.Resources.Resources.SkladObal
        Me.TabPagePaletySSCC.Name = "TabPagePaletySSCC"
        Me.TabPagePaletySSCC.PageVisibleByUser = True
        Me.TabPagePaletySSCC.PageVisibleOnFirstStart = True
        Me.TabPagePaletySSCC.RefreshPanelDataOnDeactivate = False
        resources.ApplyResources(Me.TabPagePaletySSCC, "TabPagePaletySSCC")
        Me.TabPagePaletySSCC.Visibility = True
        '
        'GridVE
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Name = "GridVE"
        Me.RokVisible = True
        CType(Me.RepositoryItemComboBoxVyber, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.BTextEditObjednavka.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XtraTabControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.XtraTabControl1.ResumeLayout(False)
        CType(Me.BLayoutControlItemExternaObjednavka, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SplitterItem2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents LayoutControlGroup1 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents BLayoutControl1 As ObneDor.Fw.Win.bLayoutControl
    Friend WithEvents UPanelGridVe As ObneDor.EcoSun.Win.Fenrevel.uPanelGridVe
    Friend WithEvents LayoutControlItem1 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents RepositoryItemComboBoxVyber As DevExpress.XtraEditors.Repository.RepositoryItemComboBox
    Friend WithEvents XtraTabControl1 As ObneDor.Fw.Win.bXtraTabControl
    Friend WithEvents TabPagePolozky As ObneDor.Fw.Win.bXtraTabPage
    Friend WithEvents TabPageSumar As ObneDor.Fw.Win.bXtraTabPage
    Friend WithEvents LayoutControlItem9 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents SplitterItem2 As ObneDor.Fw.Win.bSplitterItem
    Friend WithEvents TabPageDPH As ObneDor.Fw.Win.bXtraTabPage
    Friend WithEvents TabPagePoznamka As ObneDor.Fw.Win.bXtraTabPage
    Friend WithEvents TabPagePrilohy As ObneDor.Fw.Win.bXtraTabPage
    Friend WithEvents TabPageUhrady As ObneDor.Fw.Win.bXtraTabPage
    Friend WithEvents TabPageKontaciaFA As ObneDor.Fw.Win.bXtraTabPage
    Friend WithEvents TabPageObjednavky As ObneDor.Fw.Win.bXtraTabPage
    Friend WithEvents TabPageKontaciaSkl As ObneDor.Fw.Win.bXtraTabPage
    Friend WithEvents TabPageTexty As ObneDor.Fw.Win.bXtraTabPage
    Friend WithEvents tabUdalostiDokladu As ObneDor.Fw.Win.bXtraTabPage
    Friend WithEvents TabPageZberneDL As ObneDor.Fw.Win.bXtraTabPage
    Friend WithEvents TabPageSarze As ObneDor.Fw.Win.bXtraTabPage
    Friend WithEvents TabPageTextyNaDL As ObneDor.Fw.Win.bXtraTabPage
    Friend WithEvents TabPagePozicie As ObneDor.Fw.Win.bXtraTabPage
    Friend WithEvents BTextEditObjednavka As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents BLayoutControlItemExternaObjednavka As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents TabPageDiagram As ObneDor.Fw.Win.bXtraTabPage
    Friend WithEvents TabPagePaletySSCC As ObneDor.Fw.Win.bXtraTabPage
End Class
End Namespace
