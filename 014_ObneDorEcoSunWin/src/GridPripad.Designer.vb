Imports ObneDor.Fw.Win

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class GridPripad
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
        Dim resources As ComponentModel.ComponentResourceManager = New ComponentModel.ComponentResourceManager(GetType(GridPripad))
        Me.BLayoutControl1 = New bLayoutControl()
        Me.BXtraTabControl1 = New bXtraTabControl()
        Me.tabPoznamka = New bXtraTabPage()
        Me.tabUlohy = New bXtraTabPage()
        Me.tabDennik = New bXtraTabPage()
        Me.tabPodPripady = New bXtraTabPage()
        Me.tabPrilohy = New bXtraTabPage()
        Me.tabVykazPrac = New bXtraTabPage()
        Me.tabSuvisiaceZariadenia = New bXtraTabPage()
        Me.tabSuvisiacaPosta = New bXtraTabPage()
        Me.tabUcastnici = New bXtraTabPage()
        Me.tabVyberoveKonanie = New bXtraTabPage()
        Me.tabZasahy = New bXtraTabPage()
        Me.tabUcastniciSpisu = New bXtraTabPage()
        Me.tabVE = New bXtraTabPage()
        Me.tabPE = New bXtraTabPage()
        Me.tabOD = New bXtraTabPage()
        Me.tabOV = New bXtraTabPage()
        Me.tabCP = New bXtraTabPage()
        Me.tabBilancia = New bXtraTabPage()
        Me.BXtraTabProjektTree = New bXtraTabPage()
        Me.UPanelGridProjekt = New uPanelGridProjekt()
        Me.LayoutControlGroup1 = New bLayoutControlGroup()
        Me.LayoutControlItem7 = New bLayoutControlItem()
        Me.LayoutControlItem3 = New bLayoutControlItem()
        Me.SplitterItem1 = New bSplitterItem()
        Me.RepositoryItemComboBoxVyber = New DevExpress.XtraEditors.Repository.RepositoryItemComboBox()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.BXtraTabControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BXtraTabControl1.SuspendLayout()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SplitterItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemComboBoxVyber, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BLayoutControl1
        '
        Me.BLayoutControl1.Controls.Add(Me.BXtraTabControl1)
        Me.BLayoutControl1.Controls.Add(Me.UPanelGridProjekt)
        resources.ApplyResources(Me.BLayoutControl1, "BLayoutControl1")
        Me.BLayoutControl1.LayoutVersion = "4"
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(380, 408, 250, 350)
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.OptionsView.UseSkinIndents = False
        Me.BLayoutControl1.Root = Me.LayoutControlGroup1
        '
        'BXtraTabControl1
        '
        Me.BXtraTabControl1.AllowDrop = True
        resources.ApplyResources(Me.BXtraTabControl1, "BXtraTabControl1")
        Me.BXtraTabControl1.Name = "BXtraTabControl1"
        Me.BXtraTabControl1.NoRestoreFromStorage = False
        Me.BXtraTabControl1.SelectedTabPage = Me.tabPoznamka
        Me.BXtraTabControl1.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.tabPoznamka, Me.tabUlohy, Me.tabDennik, Me.tabPodPripady, Me.tabPrilohy, Me.tabVykazPrac, Me.tabSuvisiaceZariadenia, Me.tabSuvisiacaPosta, Me.tabUcastnici, Me.tabVyberoveKonanie, Me.tabZasahy, Me.tabUcastniciSpisu, Me.tabVE, Me.tabPE, Me.tabOD, Me.tabOV, Me.tabCP, Me.tabBilancia, Me.BXtraTabProjektTree})
        Me.BXtraTabControl1.TabStop = False
        '
        'tabPoznamka
        '
        Me.tabPoznamka.ImageOptions.Image = My.Resources.Resources.BO_Note
        Me.tabPoznamka.Name = "tabPoznamka"
        Me.tabPoznamka.PageVisibleByUser = True
        Me.tabPoznamka.PageVisibleOnFirstStart = True
        Me.tabPoznamka.RefreshPanelDataOnDeactivate = False
        resources.ApplyResources(Me.tabPoznamka, "tabPoznamka")
        Me.tabPoznamka.Visibility = True
        '
        'tabUlohy
        '
        Me.tabUlohy.ImageOptions.Image = My.Resources.Resources.BO_Task
        Me.tabUlohy.Name = "tabUlohy"
        Me.tabUlohy.PageVisibleByUser = True
        Me.tabUlohy.PageVisibleOnFirstStart = True
        Me.tabUlohy.RefreshPanelDataOnDeactivate = False
        resources.ApplyResources(Me.tabUlohy, "tabUlohy")
        Me.tabUlohy.Visibility = True
        '
        'tabDennik
        '
        Me.tabDennik.ImageOptions.Image = My.Resources.Resources.BO_Task_Complete
        Me.tabDennik.Name = "tabDennik"
        Me.tabDennik.PageVisibleByUser = True
        Me.tabDennik.PageVisibleOnFirstStart = False
        Me.tabDennik.RefreshPanelDataOnDeactivate = False
        resources.ApplyResources(Me.tabDennik, "tabDennik")
        Me.tabDennik.Visibility = True
        '
        'tabPodPripady
        '
        Me.tabPodPripady.ImageOptions.Image = My.Resources.Resources.ProjektOP
        Me.tabPodPripady.Name = "tabPodPripady"
        Me.tabPodPripady.PageVisibleByUser = True
        Me.tabPodPripady.PageVisibleOnFirstStart = False
        Me.tabPodPripady.RefreshPanelDataOnDeactivate = False
        resources.ApplyResources(Me.tabPodPripady, "tabPodPripady")
        Me.tabPodPripady.Visibility = True
        '
        'tabPrilohy
        '
        Me.tabPrilohy.ImageOptions.Image = My.Resources.Resources.Paper_Clip
        Me.tabPrilohy.Name = "tabPrilohy"
        Me.tabPrilohy.PageVisibleByUser = True
        Me.tabPrilohy.PageVisibleOnFirstStart = True
        Me.tabPrilohy.RefreshPanelDataOnDeactivate = False
        resources.ApplyResources(Me.tabPrilohy, "tabPrilohy")
        Me.tabPrilohy.Visibility = True
        '
        'tabVykazPrac
        '
        Me.tabVykazPrac.ImageOptions.Image = My.Resources.Resources.Resource_Centre
        Me.tabVykazPrac.Name = "tabVykazPrac"
        Me.tabVykazPrac.PageVisibleByUser = True
        Me.tabVykazPrac.PageVisibleOnFirstStart = False
        Me.tabVykazPrac.RefreshPanelDataOnDeactivate = False
        resources.ApplyResources(Me.tabVykazPrac, "tabVykazPrac")
        Me.tabVykazPrac.Visibility = True
        '
        'tabSuvisiaceZariadenia
        '
        Me.tabSuvisiaceZariadenia.ImageOptions.Image = My.Resources.Resources.BO_Product
        Me.tabSuvisiaceZariadenia.Name = "tabSuvisiaceZariadenia"
        Me.tabSuvisiaceZariadenia.PageVisibleByUser = True
        Me.tabSuvisiaceZariadenia.PageVisibleOnFirstStart = False
        Me.tabSuvisiaceZariadenia.RefreshPanelDataOnDeactivate = False
        resources.ApplyResources(Me.tabSuvisiaceZariadenia, "tabSuvisiaceZariadenia")
        Me.tabSuvisiaceZariadenia.Visibility = True
        '
        'tabSuvisiacaPosta
        '
        Me.tabSuvisiacaPosta.ImageOptions.Image = My.Resources.Resources.Mail1
        Me.tabSuvisiacaPosta.Name = "tabSuvisiacaPosta"
        Me.tabSuvisiacaPosta.PageVisibleByUser = True
        Me.tabSuvisiacaPosta.PageVisibleOnFirstStart = False
        Me.tabSuvisiacaPosta.RefreshPanelDataOnDeactivate = False
        resources.ApplyResources(Me.tabSuvisiacaPosta, "tabSuvisiacaPosta")
        Me.tabSuvisiacaPosta.Visibility = True
        '
        'tabUcastnici
        '
        Me.tabUcastnici.ImageOptions.Image = My.Resources.Resources.BO_Organization
        Me.tabUcastnici.Name = "tabUcastnici"
        Me.tabUcastnici.PageVisibleByUser = True
        Me.tabUcastnici.PageVisibleOnFirstStart = False
        Me.tabUcastnici.RefreshPanelDataOnDeactivate = False
        resources.ApplyResources(Me.tabUcastnici, "tabUcastnici")
        Me.tabUcastnici.Visibility = True
        '
        'tabVyberoveKonanie
        '
        Me.tabVyberoveKonanie.ImageOptions.Image = My.Resources.Resources.list
        Me.tabVyberoveKonanie.Name = "tabVyberoveKonanie"
        Me.tabVyberoveKonanie.PageVisibleByUser = True
        Me.tabVyberoveKonanie.PageVisibleOnFirstStart = False
        Me.tabVyberoveKonanie.RefreshPanelDataOnDeactivate = False
        resources.ApplyResources(Me.tabVyberoveKonanie, "tabVyberoveKonanie")
        Me.tabVyberoveKonanie.Visibility = True
        '
        'tabZasahy
        '
        Me.tabZasahy.ImageOptions.Image = My.Resources.Resources.clock
        Me.tabZasahy.Name = "tabZasahy"
        Me.tabZasahy.PageVisibleByUser = True
        Me.tabZasahy.PageVisibleOnFirstStart = False
        Me.tabZasahy.RefreshPanelDataOnDeactivate = False
        resources.ApplyResources(Me.tabZasahy, "tabZasahy")
        Me.tabZasahy.Visibility = True
        '
        'tabUcastniciSpisu
        '
        Me.tabUcastniciSpisu.ImageOptions.Image = My.Resources.Resources.employees
        Me.tabUcastniciSpisu.Name = "tabUcastniciSpisu"
        Me.tabUcastniciSpisu.PageVisibleByUser = True
        Me.tabUcastniciSpisu.PageVisibleOnFirstStart = False
        Me.tabUcastniciSpisu.RefreshPanelDataOnDeactivate = False
        resources.ApplyResources(Me.tabUcastniciSpisu, "tabUcastniciSpisu")
        Me.tabUcastniciSpisu.Visibility = True
        '
        'tabVE
        '
        Me.tabVE.ImageOptions.Image = My.Resources.Resources.vefa
        Me.tabVE.Name = "tabVE"
        Me.tabVE.PageVisibleByUser = True
        Me.tabVE.PageVisibleOnFirstStart = True
        Me.tabVE.RefreshPanelDataOnDeactivate = False
        resources.ApplyResources(Me.tabVE, "tabVE")
        Me.tabVE.Visibility = True
        '
        'tabPE
        '
        Me.tabPE.ImageOptions.Image = My.Resources.Resources.pefa
        Me.tabPE.Name = "tabPE"
        Me.tabPE.PageVisibleByUser = True
        Me.tabPE.PageVisibleOnFirstStart = True
        Me.tabPE.RefreshPanelDataOnDeactivate = False
        resources.ApplyResources(Me.tabPE, "tabPE")
        Me.tabPE.Visibility = True
        '
        'tabOD
        '
        Me.tabOD.ImageOptions.Image = My.Resources.Resources.objd
        Me.tabOD.Name = "tabOD"
        Me.tabOD.PageVisibleByUser = True
        Me.tabOD.PageVisibleOnFirstStart = True
        Me.tabOD.RefreshPanelDataOnDeactivate = False
        resources.ApplyResources(Me.tabOD, "tabOD")
        Me.tabOD.Visibility = True
        '
        'tabOV
        '
        Me.tabOV.ImageOptions.Image = My.Resources.Resources.objv
        Me.tabOV.Name = "tabOV"
        Me.tabOV.PageVisibleByUser = True
        Me.tabOV.PageVisibleOnFirstStart = True
        Me.tabOV.RefreshPanelDataOnDeactivate = False
        resources.ApplyResources(Me.tabOV, "tabOV")
        Me.tabOV.Visibility = True
        '
        'tabCP
        '
        Me.tabCP.ImageOptions.Image = My.Resources.Resources.cp
        Me.tabCP.Name = "tabCP"
        Me.tabCP.PageVisibleByUser = True
        Me.tabCP.PageVisibleOnFirstStart = True
        Me.tabCP.RefreshPanelDataOnDeactivate = False
        resources.ApplyResources(Me.tabCP, "tabCP")
        Me.tabCP.Visibility = True
        '
        'tabBilancia
        '
        Me.tabBilancia.ImageOptions.Image = My.Resources.Resources.trovyspisu
        Me.tabBilancia.Name = "tabBilancia"
        Me.tabBilancia.PageVisibleByUser = True
        Me.tabBilancia.PageVisibleOnFirstStart = True
        Me.tabBilancia.RefreshPanelDataOnDeactivate = False
        resources.ApplyResources(Me.tabBilancia, "tabBilancia")
        Me.tabBilancia.Visibility = True
        '
        'BXtraTabProjektTree
        '
        Me.BXtraTabProjektTree.Name = "BXtraTabProjektTree"
        Me.BXtraTabProjektTree.PageVisibleByUser = True
        Me.BXtraTabProjektTree.PageVisibleOnFirstStart = True
        Me.BXtraTabProjektTree.RefreshPanelDataOnDeactivate = False
        resources.ApplyResources(Me.BXtraTabProjektTree, "BXtraTabProjektTree")
        Me.BXtraTabProjektTree.Visibility = True
        '
        'UPanelGridProjekt
        '
        Me.UPanelGridProjekt.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.UPanelGridProjekt.BarBackgroundColor = System.Drawing.Color.Transparent
        Me.UPanelGridProjekt.ChangeColumnsDict = Nothing
        Me.UPanelGridProjekt.DataObjectType = Nothing
        Me.UPanelGridProjekt.DataSource = Nothing
        Me.UPanelGridProjekt.DataTypeCollection = Nothing
        Me.UPanelGridProjekt.DC_Postfix = ""
        Me.UPanelGridProjekt.filteringUIContext = Nothing
        Me.UPanelGridProjekt.FormatColumnsDict = Nothing
        Me.UPanelGridProjekt.GridID = Nothing
        Me.UPanelGridProjekt.GridStatusBar = 0
        Me.UPanelGridProjekt.IsLinqDatasource = False
        Me.UPanelGridProjekt.jePrezeraciMod = False
        Me.UPanelGridProjekt.LinqIFSource = Nothing
        resources.ApplyResources(Me.UPanelGridProjekt, "UPanelGridProjekt")
        Me.UPanelGridProjekt.MaSumary = False
        Me.UPanelGridProjekt.NahradnyTypPreTlacak = Nothing
        Me.UPanelGridProjekt.Name = "UPanelGridProjekt"
        Me.UPanelGridProjekt.NazovPracovnehoPrvku = Nothing
        Me.UPanelGridProjekt.NechcemNacitavatPohlady = False
        Me.UPanelGridProjekt.NechcemSpravuFiltrov = False
        Me.UPanelGridProjekt.NedavatMesiacDoTextu = False
        Me.UPanelGridProjekt.NotSaveRestore = False
        Me.UPanelGridProjekt.oAplikaciaData = Nothing
        Me.UPanelGridProjekt.oAplikaciaWin = Nothing
        Me.UPanelGridProjekt.ObdobiePanelu = Nothing
        Me.UPanelGridProjekt.Oid = ""
        Me.UPanelGridProjekt.oStlpceHelper = Nothing
        Me.UPanelGridProjekt.ParentPanel = Nothing
        Me.UPanelGridProjekt.PivotForm = Nothing
        Me.UPanelGridProjekt.PomObjectType = Nothing
        Me.UPanelGridProjekt.PovolDragDropNaPaneli = False
        Me.UPanelGridProjekt.PriamaTlac = False
        Me.UPanelGridProjekt.QuickSearchEnabled = False
        Me.UPanelGridProjekt.RiadkovaEditacia = False
        Me.UPanelGridProjekt.RokVisible = False
        Me.UPanelGridProjekt.SchovavatTooBar = False
        Me.UPanelGridProjekt.SchovavatZalozku = True
        Me.UPanelGridProjekt.SpravcaRozlozeni = Nothing
        Me.UPanelGridProjekt.StlpcePostFix = Nothing
        Me.UPanelGridProjekt.StlpcePostFixPivot = Nothing
        Me.UPanelGridProjekt.Typ = ObneDor.EcoSun.Data.eTypPripadu.Aktivita
        Me.UPanelGridProjekt.Uow = Nothing
        Me.UPanelGridProjekt.UseQuickSearch = True
        Me.UPanelGridProjekt.ZakazKopia = False
        Me.UPanelGridProjekt.ZobrazitBarNadpis = True
        '
        'LayoutControlGroup1
        '
        resources.ApplyResources(Me.LayoutControlGroup1, "LayoutControlGroup1")
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem7, Me.LayoutControlItem3, Me.SplitterItem1})
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(824, 611)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlItem7
        '
        Me.LayoutControlItem7.Control = Me.UPanelGridProjekt
        resources.ApplyResources(Me.LayoutControlItem7, "LayoutControlItem7")
        Me.LayoutControlItem7.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem7.Name = "LayoutControlItem7"
        Me.LayoutControlItem7.Size = New System.Drawing.Size(824, 389)
        Me.LayoutControlItem7.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem7.TextVisible = False
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.BXtraTabControl1
        Me.LayoutControlItem3.Location = New System.Drawing.Point(0, 394)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(824, 217)
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem3.TextVisible = False
        '
        'SplitterItem1
        '
        Me.SplitterItem1.AllowHotTrack = True
        resources.ApplyResources(Me.SplitterItem1, "SplitterItem1")
        Me.SplitterItem1.Location = New System.Drawing.Point(0, 389)
        Me.SplitterItem1.Name = "SplitterItem1"
        Me.SplitterItem1.Size = New System.Drawing.Size(824, 5)
        '
        'RepositoryItemComboBoxVyber
        '
        resources.ApplyResources(Me.RepositoryItemComboBoxVyber, "RepositoryItemComboBoxVyber")
        Me.RepositoryItemComboBoxVyber.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("RepositoryItemComboBoxVyber.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.RepositoryItemComboBoxVyber.Items.AddRange(New Object() {resources.GetString("RepositoryItemComboBoxVyber.Items"), resources.GetString("RepositoryItemComboBoxVyber.Items1")})
        Me.RepositoryItemComboBoxVyber.Name = "RepositoryItemComboBoxVyber"
        '
        'GridPripad
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Name = "GridPripad"
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.BXtraTabControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BXtraTabControl1.ResumeLayout(False)
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SplitterItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemComboBoxVyber, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents LayoutControlGroup1 As bLayoutControlGroup
    Friend WithEvents BLayoutControl1 As bLayoutControl
    Friend WithEvents SplitterItem1 As bSplitterItem
    Friend WithEvents UPanelGridProjekt As uPanelGridProjekt
    Friend WithEvents LayoutControlItem7 As bLayoutControlItem
    Private WithEvents RepositoryItemComboBoxVyber As DevExpress.XtraEditors.Repository.RepositoryItemComboBox
    Friend WithEvents BXtraTabControl1 As bXtraTabControl
    Friend WithEvents tabPoznamka As bXtraTabPage
    Friend WithEvents tabUlohy As bXtraTabPage
    Friend WithEvents tabDennik As bXtraTabPage
    Friend WithEvents tabPodPripady As bXtraTabPage
    Friend WithEvents tabPrilohy As bXtraTabPage
    Friend WithEvents tabVykazPrac As bXtraTabPage
    Friend WithEvents LayoutControlItem3 As bLayoutControlItem
    Friend WithEvents tabSuvisiaceZariadenia As bXtraTabPage
    Friend WithEvents tabSuvisiacaPosta As bXtraTabPage
    Friend WithEvents tabUcastnici As bXtraTabPage
    Friend WithEvents tabVyberoveKonanie As bXtraTabPage
    Friend WithEvents tabZasahy As bXtraTabPage
    Friend WithEvents tabUcastniciSpisu As bXtraTabPage
    Friend WithEvents tabVE As bXtraTabPage
    Friend WithEvents tabOD As bXtraTabPage
    Friend WithEvents tabCP As bXtraTabPage
    Friend WithEvents tabBilancia As bXtraTabPage
    Friend WithEvents tabPE As bXtraTabPage
    Friend WithEvents tabOV As bXtraTabPage
    Friend WithEvents BXtraTabProjektTree As bXtraTabPage
End Class
