<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class GridPripadZakazka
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

    ' NOTE: The following procedure is required by the Windows Form Designer
    ' It can be modified using the Windows Form Designer.  
    ' Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(GridPripadZakazka))
        Me.BLayoutControl1 = New Fw.Win.bLayoutControl()
        Me.BXtraTabControl1 = New Fw.Win.bXtraTabControl()
        Me.tabPoznamka = New Fw.Win.bXtraTabPage()
        Me.tabUlohy = New Fw.Win.bXtraTabPage()
        Me.tabDennik = New Fw.Win.bXtraTabPage()
        Me.tabPodPripady = New Fw.Win.bXtraTabPage()
        Me.tabPrilohy = New Fw.Win.bXtraTabPage()
        Me.tabVykazPrac = New Fw.Win.bXtraTabPage()
        Me.tabSpravy = New Fw.Win.bXtraTabPage()
        Me.tabSuvisiaceZariadenia = New Fw.Win.bXtraTabPage()
        Me.tabUcastnici = New Fw.Win.bXtraTabPage()
        Me.tabVE = New Fw.Win.bXtraTabPage()
        Me.tabPE = New Fw.Win.bXtraTabPage()
        Me.tabVI = New Fw.Win.bXtraTabPage()
        Me.tabPI = New Fw.Win.bXtraTabPage()
        Me.tabPolozky = New Fw.Win.bXtraTabPage()
        Me.tabOD = New Fw.Win.bXtraTabPage()
        Me.tabOV = New Fw.Win.bXtraTabPage()
        Me.tabPolOPF = New Fw.Win.bXtraTabPage()
        Me.tabCP = New Fw.Win.bXtraTabPage()
        Me.tabBilancia = New Fw.Win.bXtraTabPage()
        Me.tabStromPripadu = New Fw.Win.bXtraTabPage()
        Me.tabStavyKariet = New Fw.Win.bXtraTabPage()
        Me.tabUdalostiPripadu = New Fw.Win.bXtraTabPage()
        Me.tabCenoveDopyty = New Fw.Win.bXtraTabPage()
        Me.tabZmluvy = New Fw.Win.bXtraTabPage()
        Me.UPanelGridProjekt = New ObneDor.EcoSun.Win.uPanelGridProjekt()
        Me.LayoutControlGroup1 = New Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem7 = New Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem3 = New Fw.Win.bLayoutControlItem()
        Me.SplitterItem1 = New Fw.Win.bSplitterItem()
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
        Me.BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Nullable(Of System.Drawing.Rectangle)(New System.Drawing.Rectangle(380, 408, 250, 350))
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
        Me.BXtraTabControl1.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.tabPoznamka, Me.tabUlohy, Me.tabDennik, Me.tabPodPripady, Me.tabPrilohy, Me.tabVykazPrac, Me.tabSpravy, Me.tabSuvisiaceZariadenia, Me.tabUcastnici, Me.tabVE, Me.tabPE, Me.tabVI, Me.tabPI, Me.tabPolozky, Me.tabOD, Me.tabOV, Me.tabPolOPF, Me.tabCP, Me.tabBilancia, Me.tabStromPripadu, Me.tabStavyKariet, Me.tabUdalostiPripadu, Me.tabCenoveDopyty, Me.tabZmluvy})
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
        'tabSpravy
        '
        Me.tabSpravy.ImageOptions.Image = My.Resources.Resources.comment
        Me.tabSpravy.Name = "tabSpravy"
        Me.tabSpravy.PageVisibleByUser = True
        Me.tabSpravy.PageVisibleOnFirstStart = True
        Me.tabSpravy.RefreshPanelDataOnDeactivate = False
        resources.ApplyResources(Me.tabSpravy, "tabSpravy")
        Me.tabSpravy.Visibility = True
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
        'tabVI
        '
        Me.tabVI.ImageOptions.Image = My.Resources.Resources.vi
        Me.tabVI.Name = "tabVI"
        Me.tabVI.PageVisibleByUser = True
        Me.tabVI.PageVisibleOnFirstStart = True
        Me.tabVI.RefreshPanelDataOnDeactivate = False
        resources.ApplyResources(Me.tabVI, "tabVI")
        Me.tabVI.Visibility = True
        '
        'tabPI
        '
        Me.tabPI.ImageOptions.Image = My.Resources.Resources.pi
        Me.tabPI.Name = "tabPI"
        Me.tabPI.PageVisibleByUser = True
        Me.tabPI.PageVisibleOnFirstStart = True
        Me.tabPI.RefreshPanelDataOnDeactivate = False
        resources.ApplyResources(Me.tabPI, "tabPI")
        Me.tabPI.Visibility = True
        '
        'tabPolozky
        '
        Me.tabPolozky.ImageOptions.Image = My.Resources.Resources.polzoznam
        Me.tabPolozky.Name = "tabPolozky"
        Me.tabPolozky.PageVisibleByUser = True
        Me.tabPolozky.PageVisibleOnFirstStart = True
        Me.tabPolozky.RefreshPanelDataOnDeactivate = False
        resources.ApplyResources(Me.tabPolozky, "tabPolozky")
        Me.tabPolozky.Visibility = True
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
        'tabPolOPF
        '
        Me.tabPolOPF.Name = "tabPolOPF"
        Me.tabPolOPF.PageVisibleByUser = True
        Me.tabPolOPF.PageVisibleOnFirstStart = True
        Me.tabPolOPF.RefreshPanelDataOnDeactivate = False
        resources.ApplyResources(Me.tabPolOPF, "tabPolOPF")
        Me.tabPolOPF.Visibility = True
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
        'tabStromPripadu
        '
        Me.tabStromPripadu.ImageOptions.Image = My.Resources.Resources.treeview_16x16
        Me.tabStromPripadu.Name = "tabStromPripadu"
        Me.tabStromPripadu.PageVisibleByUser = True
        Me.tabStromPripadu.PageVisibleOnFirstStart = True
        Me.tabStromPripadu.RefreshPanelDataOnDeactivate = False
        resources.ApplyResources(Me.tabStromPripadu, "tabStromPripadu")
        Me.tabStromPripadu.Visibility = True
        '
        'tabStavyKariet
        '
        Me.tabStavyKariet.ImageOptions.Image = My.Resources.Resources.SkladTovar
        Me.tabStavyKariet.Name = "tabStavyKariet"
        Me.tabStavyKariet.PageVisibleByUser = True
        Me.tabStavyKariet.PageVisibleOnFirstStart = True
        Me.tabStavyKariet.RefreshPanelDataOnDeactivate = False
        resources.ApplyResources(Me.tabStavyKariet, "tabStavyKariet")
        Me.tabStavyKariet.Visibility = True
        '
        'tabUdalostiPripadu
        '
        Me.tabUdalostiPripadu.ImageOptions.Image = My.Resources.Resources.udalost
        Me.tabUdalostiPripadu.Name = "tabUdalostiPripadu"
        Me.tabUdalostiPripadu.PageVisibleByUser = True
        Me.tabUdalostiPripadu.PageVisibleOnFirstStart = True
        Me.tabUdalostiPripadu.RefreshPanelDataOnDeactivate = False
        resources.ApplyResources(Me.tabUdalostiPripadu, "tabUdalostiPripadu")
        Me.tabUdalostiPripadu.Visibility = True
        '
        'tabCenoveDopyty
        '
        Me.tabCenoveDopyty.ImageOptions.Image = My.Resources.Resources.cd
        Me.tabCenoveDopyty.Name = "tabCenoveDopyty"
        Me.tabCenoveDopyty.PageVisibleByUser = True
        Me.tabCenoveDopyty.PageVisibleOnFirstStart = True
        Me.tabCenoveDopyty.RefreshPanelDataOnDeactivate = False
        resources.ApplyResources(Me.tabCenoveDopyty, "tabCenoveDopyty")
        Me.tabCenoveDopyty.Visibility = True
        '
        'tabZmluvy
        '
        Me.tabZmluvy.ImageOptions.Image = My.Resources.Resources.BO_Contract
        Me.tabZmluvy.Name = "tabZmluvy"
        Me.tabZmluvy.PageVisibleByUser = True
        Me.tabZmluvy.PageVisibleOnFirstStart = True
        Me.tabZmluvy.RefreshPanelDataOnDeactivate = False
        resources.ApplyResources(Me.tabZmluvy, "tabZmluvy")
        Me.tabZmluvy.Visibility = True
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
        Me.UPanelGridProjekt.ExportImport = False
        Me.UPanelGridProjekt.filteringUIContext = Nothing
        Me.UPanelGridProjekt.FormatColumnsDict = Nothing
        Me.UPanelGridProjekt.GridID = Nothing
        Me.UPanelGridProjekt.GridStatusBar = Fw.Win.Moznosti.Predvolene
        Me.UPanelGridProjekt.IsLinqDatasource = False
        Me.UPanelGridProjekt.jePrezeraciMod = False
        Me.UPanelGridProjekt.KontrolovatChybneSumare = False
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
        Me.UPanelGridProjekt.Typ = ObneDor.EcoSun.Data.eTypPripadu.Projekt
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
        Me.LayoutControlItem3.Location = New System.Drawing.Point(0, 399)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(824, 212)
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem3.TextVisible = False
        '
        'SplitterItem1
        '
        Me.SplitterItem1.AllowHotTrack = True
        resources.ApplyResources(Me.SplitterItem1, "SplitterItem1")
        Me.SplitterItem1.Location = New System.Drawing.Point(0, 389)
        Me.SplitterItem1.Name = "SplitterItem1"
        Me.SplitterItem1.Size = New System.Drawing.Size(824, 10)
        '
        'RepositoryItemComboBoxVyber
        '
        resources.ApplyResources(Me.RepositoryItemComboBoxVyber, "RepositoryItemComboBoxVyber")
        Me.RepositoryItemComboBoxVyber.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("RepositoryItemComboBoxVyber.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.RepositoryItemComboBoxVyber.Items.AddRange(New Object() {resources.GetString("RepositoryItemComboBoxVyber.Items"), resources.GetString("RepositoryItemComboBoxVyber.Items1")})
        Me.RepositoryItemComboBoxVyber.Name = "RepositoryItemComboBoxVyber"
        '
        'GridPripadZakazka
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.BLayoutControl1)
        Me.IconOptions.Icon = CType(resources.GetObject("GridPripadZakazka.IconOptions.Icon"), System.Drawing.Icon)
        Me.Name = "GridPripadZakazka"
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
    Friend WithEvents LayoutControlGroup1 As Fw.Win.bLayoutControlGroup
    Friend WithEvents BLayoutControl1 As Fw.Win.bLayoutControl
    Friend WithEvents SplitterItem1 As Fw.Win.bSplitterItem
    Friend WithEvents UPanelGridProjekt As uPanelGridProjekt
    Friend WithEvents LayoutControlItem7 As Fw.Win.bLayoutControlItem
    Private WithEvents RepositoryItemComboBoxVyber As DevExpress.XtraEditors.Repository.RepositoryItemComboBox
    Friend WithEvents BXtraTabControl1 As Fw.Win.bXtraTabControl
    Friend WithEvents tabPoznamka As Fw.Win.bXtraTabPage
    Friend WithEvents tabUlohy As Fw.Win.bXtraTabPage
    Friend WithEvents tabDennik As Fw.Win.bXtraTabPage
    Friend WithEvents tabPodPripady As Fw.Win.bXtraTabPage
    Friend WithEvents tabPrilohy As Fw.Win.bXtraTabPage
    Friend WithEvents tabVykazPrac As Fw.Win.bXtraTabPage
    Friend WithEvents LayoutControlItem3 As Fw.Win.bLayoutControlItem
    Friend WithEvents tabSuvisiaceZariadenia As Fw.Win.bXtraTabPage
    Friend WithEvents tabUcastnici As Fw.Win.bXtraTabPage
    Friend WithEvents tabVE As Fw.Win.bXtraTabPage
    Friend WithEvents tabOD As Fw.Win.bXtraTabPage
    Friend WithEvents tabCP As Fw.Win.bXtraTabPage
    Friend WithEvents tabPE As Fw.Win.bXtraTabPage
    Friend WithEvents tabOV As Fw.Win.bXtraTabPage
    Friend WithEvents tabBilancia As Fw.Win.bXtraTabPage
    Friend WithEvents tabStromPripadu As Fw.Win.bXtraTabPage
    Friend WithEvents tabSpravy As Fw.Win.bXtraTabPage
    Friend WithEvents tabStavyKariet As Fw.Win.bXtraTabPage
    Friend WithEvents tabPolozky As Fw.Win.bXtraTabPage
    Friend WithEvents tabVI As Fw.Win.bXtraTabPage
    Friend WithEvents tabPI As Fw.Win.bXtraTabPage
    Friend WithEvents tabPolOPF As Fw.Win.bXtraTabPage
    Friend WithEvents tabUdalostiPripadu As Fw.Win.bXtraTabPage
    Friend WithEvents tabZmluvy As Fw.Win.bXtraTabPage
    Friend WithEvents tabCenoveDopyty As Fw.Win.bXtraTabPage
End Class
