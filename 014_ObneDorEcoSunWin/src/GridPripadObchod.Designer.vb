<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class GridPripadObchod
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(GridPripadObchod))
        BLayoutControl1 = New Fw.Win.bLayoutControl()
        BXtraTabControl1 = New Fw.Win.bXtraTabControl()
        tabPoznamka = New Fw.Win.bXtraTabPage()
        tabUlohy = New Fw.Win.bXtraTabPage()
        tabDennik = New Fw.Win.bXtraTabPage()
        tabPodPripady = New Fw.Win.bXtraTabPage()
        tabPrilohy = New Fw.Win.bXtraTabPage()
        tabVykazPrac = New Fw.Win.bXtraTabPage()
        tabSpravy = New Fw.Win.bXtraTabPage()
        tabSuvisiaceZariadenia = New Fw.Win.bXtraTabPage()
        tabUcastnici = New Fw.Win.bXtraTabPage()
        tabVE = New Fw.Win.bXtraTabPage()
        tabPE = New Fw.Win.bXtraTabPage()
        tabPolozky = New Fw.Win.bXtraTabPage()
        tabOD = New Fw.Win.bXtraTabPage()
        TabOV = New Fw.Win.bXtraTabPage()
        tabPolOPF = New Fw.Win.bXtraTabPage()
        tabCP = New Fw.Win.bXtraTabPage()
        tabBilancia = New Fw.Win.bXtraTabPage()
        tabPrilohy1 = New Fw.Win.bXtraTabPage()
        tabPrilohy2 = New Fw.Win.bXtraTabPage()
        tabPrilohy3 = New Fw.Win.bXtraTabPage()
        tabPrilohy4 = New Fw.Win.bXtraTabPage()
        tabPrilohy5 = New Fw.Win.bXtraTabPage()
        UPanelGridProjekt = New ObneDor.EcoSun.Win.uPanelGridProjekt()
        LayoutControlGroup1 = New Fw.Win.bLayoutControlGroup()
        LayoutControlItem7 = New Fw.Win.bLayoutControlItem()
        LayoutControlItem3 = New Fw.Win.bLayoutControlItem()
        SplitterItem1 = New Fw.Win.bSplitterItem()
        RepositoryItemComboBoxVyber = New DevExpress.XtraEditors.Repository.RepositoryItemComboBox()
        tabVI = New Fw.Win.bXtraTabPage()
        tabPI = New Fw.Win.bXtraTabPage()
        CType(BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        BLayoutControl1.SuspendLayout()
        CType(BXtraTabControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        BXtraTabControl1.SuspendLayout()
        CType(LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(LayoutControlItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(SplitterItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(RepositoryItemComboBoxVyber, System.ComponentModel.ISupportInitialize).BeginInit()
        SuspendLayout()
        ' 
        ' BLayoutControl1
        ' 
        BLayoutControl1.Controls.Add(BXtraTabControl1)
        BLayoutControl1.Controls.Add(UPanelGridProjekt)
        resources.ApplyResources(BLayoutControl1, "BLayoutControl1")
        BLayoutControl1.LayoutVersion = "4"
        BLayoutControl1.Name = "BLayoutControl1"
        BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New Rectangle(380, 408, 250, 350)
        BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        BLayoutControl1.OptionsView.UseSkinIndents = False
        BLayoutControl1.Root = LayoutControlGroup1
        ' 
        ' BXtraTabControl1
        ' 
        BXtraTabControl1.AllowDrop = True
        resources.ApplyResources(BXtraTabControl1, "BXtraTabControl1")
        BXtraTabControl1.Name = "BXtraTabControl1"
        BXtraTabControl1.NoRestoreFromStorage = False
        BXtraTabControl1.SelectedTabPage = tabPoznamka
        BXtraTabControl1.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {tabPoznamka, tabUlohy, tabDennik, tabPodPripady, tabPrilohy, tabVykazPrac, tabSpravy, tabSuvisiaceZariadenia, tabUcastnici, tabVE, tabPE, tabVI, tabPI, tabPolozky, tabOD, TabOV, tabPolOPF, tabCP, tabBilancia, tabPrilohy1, tabPrilohy2, tabPrilohy3, tabPrilohy4, tabPrilohy5})
        BXtraTabControl1.TabStop = False
        ' 
        ' tabPoznamka
        ' 
        tabPoznamka.ImageOptions.Image = My.Resources.Resources.BO_Note
        tabPoznamka.Name = "tabPoznamka"
        tabPoznamka.PageVisibleByUser = True
        tabPoznamka.PageVisibleOnFirstStart = True
        tabPoznamka.RefreshPanelDataOnDeactivate = False
        resources.ApplyResources(tabPoznamka, "tabPoznamka")
        tabPoznamka.Visibility = True
        ' 
        ' tabUlohy
        ' 
        tabUlohy.ImageOptions.Image = My.Resources.Resources.BO_Task
        tabUlohy.Name = "tabUlohy"
        tabUlohy.PageVisibleByUser = True
        tabUlohy.PageVisibleOnFirstStart = True
        tabUlohy.RefreshPanelDataOnDeactivate = False
        resources.ApplyResources(tabUlohy, "tabUlohy")
        tabUlohy.Visibility = True
        ' 
        ' tabDennik
        ' 
        tabDennik.ImageOptions.Image = My.Resources.Resources.BO_Task_Complete
        tabDennik.Name = "tabDennik"
        tabDennik.PageVisibleByUser = True
        tabDennik.PageVisibleOnFirstStart = False
        tabDennik.RefreshPanelDataOnDeactivate = False
        resources.ApplyResources(tabDennik, "tabDennik")
        tabDennik.Visibility = True
        ' 
        ' tabPodPripady
        ' 
        tabPodPripady.ImageOptions.Image = My.Resources.Resources.ProjektOP
        tabPodPripady.Name = "tabPodPripady"
        tabPodPripady.PageVisibleByUser = True
        tabPodPripady.PageVisibleOnFirstStart = False
        tabPodPripady.RefreshPanelDataOnDeactivate = False
        resources.ApplyResources(tabPodPripady, "tabPodPripady")
        tabPodPripady.Visibility = True
        ' 
        ' tabPrilohy
        ' 
        tabPrilohy.ImageOptions.Image = My.Resources.Resources.Paper_Clip
        tabPrilohy.Name = "tabPrilohy"
        tabPrilohy.PageVisibleByUser = True
        tabPrilohy.PageVisibleOnFirstStart = True
        tabPrilohy.RefreshPanelDataOnDeactivate = False
        resources.ApplyResources(tabPrilohy, "tabPrilohy")
        tabPrilohy.Visibility = True
        ' 
        ' tabVykazPrac
        ' 
        tabVykazPrac.ImageOptions.Image = My.Resources.Resources.Resource_Centre
        tabVykazPrac.Name = "tabVykazPrac"
        tabVykazPrac.PageVisibleByUser = True
        tabVykazPrac.PageVisibleOnFirstStart = False
        tabVykazPrac.RefreshPanelDataOnDeactivate = False
        resources.ApplyResources(tabVykazPrac, "tabVykazPrac")
        tabVykazPrac.Visibility = True
        ' 
        ' tabSpravy
        ' 
        tabSpravy.ImageOptions.Image = My.Resources.Resources.comment
        tabSpravy.Name = "tabSpravy"
        tabSpravy.PageVisibleByUser = True
        tabSpravy.PageVisibleOnFirstStart = True
        tabSpravy.RefreshPanelDataOnDeactivate = False
        resources.ApplyResources(tabSpravy, "tabSpravy")
        tabSpravy.Visibility = True
        ' 
        ' tabSuvisiaceZariadenia
        ' 
        tabSuvisiaceZariadenia.ImageOptions.Image = My.Resources.Resources.BO_Product
        tabSuvisiaceZariadenia.Name = "tabSuvisiaceZariadenia"
        tabSuvisiaceZariadenia.PageVisibleByUser = True
        tabSuvisiaceZariadenia.PageVisibleOnFirstStart = False
        tabSuvisiaceZariadenia.RefreshPanelDataOnDeactivate = False
        resources.ApplyResources(tabSuvisiaceZariadenia, "tabSuvisiaceZariadenia")
        tabSuvisiaceZariadenia.Visibility = True
        ' 
        ' tabUcastnici
        ' 
        tabUcastnici.ImageOptions.Image = My.Resources.Resources.BO_Organization
        tabUcastnici.Name = "tabUcastnici"
        tabUcastnici.PageVisibleByUser = True
        tabUcastnici.PageVisibleOnFirstStart = False
        tabUcastnici.RefreshPanelDataOnDeactivate = False
        resources.ApplyResources(tabUcastnici, "tabUcastnici")
        tabUcastnici.Visibility = False
        ' 
        ' tabVE
        ' 
        tabVE.ImageOptions.Image = My.Resources.Resources.vefa
        tabVE.Name = "tabVE"
        tabVE.PageVisibleByUser = False
        tabVE.PageVisibleOnFirstStart = True
        tabVE.RefreshPanelDataOnDeactivate = False
        resources.ApplyResources(tabVE, "tabVE")
        tabVE.Visibility = True
        ' 
        ' tabPE
        ' 
        tabPE.ImageOptions.Image = My.Resources.Resources.pefa
        tabPE.Name = "tabPE"
        tabPE.PageVisibleByUser = True
        tabPE.PageVisibleOnFirstStart = True
        tabPE.RefreshPanelDataOnDeactivate = False
        resources.ApplyResources(tabPE, "tabPE")
        tabPE.Visibility = True
        ' 
        ' tabPolozky
        ' 
        tabPolozky.ImageOptions.Image = My.Resources.Resources.polzoznam
        tabPolozky.Name = "tabPolozky"
        tabPolozky.PageVisibleByUser = True
        tabPolozky.PageVisibleOnFirstStart = True
        tabPolozky.RefreshPanelDataOnDeactivate = False
        resources.ApplyResources(tabPolozky, "tabPolozky")
        tabPolozky.Visibility = True
        ' 
        ' tabOD
        ' 
        tabOD.ImageOptions.Image = My.Resources.Resources.objd
        tabOD.Name = "tabOD"
        tabOD.PageVisibleByUser = True
        tabOD.PageVisibleOnFirstStart = False
        tabOD.RefreshPanelDataOnDeactivate = False
        resources.ApplyResources(tabOD, "tabOD")
        tabOD.Visibility = True
        ' 
        ' TabOV
        ' 
        TabOV.ImageOptions.Image = My.Resources.Resources.objv
        TabOV.Name = "TabOV"
        TabOV.PageVisibleByUser = True
        TabOV.PageVisibleOnFirstStart = False
        TabOV.RefreshPanelDataOnDeactivate = False
        resources.ApplyResources(TabOV, "TabOV")
        TabOV.Visibility = True
        ' 
        ' tabPolOPF
        ' 
        tabPolOPF.Name = "tabPolOPF"
        tabPolOPF.PageVisibleByUser = True
        tabPolOPF.PageVisibleOnFirstStart = True
        tabPolOPF.RefreshPanelDataOnDeactivate = False
        resources.ApplyResources(tabPolOPF, "tabPolOPF")
        tabPolOPF.Visibility = True
        ' 
        ' tabCP
        ' 
        tabCP.ImageOptions.Image = My.Resources.Resources.cp
        tabCP.Name = "tabCP"
        tabCP.PageVisibleByUser = True
        tabCP.PageVisibleOnFirstStart = False
        tabCP.RefreshPanelDataOnDeactivate = False
        resources.ApplyResources(tabCP, "tabCP")
        tabCP.Visibility = True
        ' 
        ' tabBilancia
        ' 
        tabBilancia.ImageOptions.Image = My.Resources.Resources.trovyspisu
        tabBilancia.Name = "tabBilancia"
        tabBilancia.PageVisibleByUser = True
        tabBilancia.PageVisibleOnFirstStart = True
        tabBilancia.RefreshPanelDataOnDeactivate = False
        resources.ApplyResources(tabBilancia, "tabBilancia")
        tabBilancia.Visibility = True
        ' 
        ' tabPrilohy1
        ' 
        tabPrilohy1.ImageOptions.Image = My.Resources.Resources.contract_attach
        tabPrilohy1.Name = "tabPrilohy1"
        tabPrilohy1.PageVisibleByUser = True
        tabPrilohy1.PageVisibleOnFirstStart = True
        tabPrilohy1.RefreshPanelDataOnDeactivate = False
        resources.ApplyResources(tabPrilohy1, "tabPrilohy1")
        tabPrilohy1.Visibility = True
        ' 
        ' tabPrilohy2
        ' 
        tabPrilohy2.ImageOptions.Image = My.Resources.Resources.contract_mail
        tabPrilohy2.Name = "tabPrilohy2"
        tabPrilohy2.PageVisibleByUser = True
        tabPrilohy2.PageVisibleOnFirstStart = True
        tabPrilohy2.RefreshPanelDataOnDeactivate = False
        resources.ApplyResources(tabPrilohy2, "tabPrilohy2")
        tabPrilohy2.Visibility = True
        ' 
        ' tabPrilohy3
        ' 
        tabPrilohy3.ImageOptions.Image = My.Resources.Resources.contract_arrow_left
        tabPrilohy3.Name = "tabPrilohy3"
        tabPrilohy3.PageVisibleByUser = True
        tabPrilohy3.PageVisibleOnFirstStart = True
        tabPrilohy3.RefreshPanelDataOnDeactivate = False
        resources.ApplyResources(tabPrilohy3, "tabPrilohy3")
        tabPrilohy3.Visibility = True
        ' 
        ' tabPrilohy4
        ' 
        tabPrilohy4.ImageOptions.Image = My.Resources.Resources.contract_to_customer
        tabPrilohy4.Name = "tabPrilohy4"
        tabPrilohy4.PageVisibleByUser = True
        tabPrilohy4.PageVisibleOnFirstStart = True
        tabPrilohy4.RefreshPanelDataOnDeactivate = False
        resources.ApplyResources(tabPrilohy4, "tabPrilohy4")
        tabPrilohy4.Visibility = True
        ' 
        ' tabPrilohy5
        ' 
        tabPrilohy5.ImageOptions.Image = My.Resources.Resources.Folder_Mail_Drafts
        tabPrilohy5.Name = "tabPrilohy5"
        tabPrilohy5.PageVisibleByUser = True
        tabPrilohy5.PageVisibleOnFirstStart = True
        tabPrilohy5.RefreshPanelDataOnDeactivate = False
        resources.ApplyResources(tabPrilohy5, "tabPrilohy5")
        tabPrilohy5.Visibility = True
        ' 
        ' UPanelGridProjekt
        ' 
        UPanelGridProjekt.AktivnyRowGriduOID = New Guid("00000000-0000-0000-0000-000000000000")
        UPanelGridProjekt.BarBackgroundColor = Color.Transparent
        UPanelGridProjekt.ChangeColumnsDict = Nothing
        UPanelGridProjekt.DataObjectType = Nothing
        UPanelGridProjekt.DataSource = Nothing
        UPanelGridProjekt.DataTypeCollection = Nothing
        UPanelGridProjekt.DC_Postfix = ""
        UPanelGridProjekt.ExportImport = False
        UPanelGridProjekt.filteringUIContext = Nothing
        UPanelGridProjekt.FormatColumnsDict = Nothing
        UPanelGridProjekt.GridID = Nothing
        UPanelGridProjekt.GridStatusBar = CType(0, Byte)
        UPanelGridProjekt.IsLinqDatasource = False
        UPanelGridProjekt.jePrezeraciMod = False
        UPanelGridProjekt.LinqIFSource = Nothing
        resources.ApplyResources(UPanelGridProjekt, "UPanelGridProjekt")
        UPanelGridProjekt.MaSumary = False
        UPanelGridProjekt.NahradnyTypPreTlacak = Nothing
        UPanelGridProjekt.Name = "UPanelGridProjekt"
        UPanelGridProjekt.NazovPracovnehoPrvku = Nothing
        UPanelGridProjekt.NechcemNacitavatPohlady = False
        UPanelGridProjekt.NechcemSpravuFiltrov = False
        UPanelGridProjekt.NedavatMesiacDoTextu = False
        UPanelGridProjekt.NotSaveRestore = False
        UPanelGridProjekt.oAplikaciaData = Nothing
        UPanelGridProjekt.oAplikaciaWin = Nothing
        UPanelGridProjekt.ObdobiePanelu = Nothing
        UPanelGridProjekt.Oid = ""
        UPanelGridProjekt.oStlpceHelper = Nothing
        CType(UPanelGridProjekt, Fw.Win.bPanelData).ParentPanel = Nothing
        UPanelGridProjekt.PivotForm = Nothing
        UPanelGridProjekt.PomObjectType = Nothing
        UPanelGridProjekt.PovolDragDropNaPaneli = False
        UPanelGridProjekt.PriamaTlac = False
        UPanelGridProjekt.QuickSearchEnabled = False
        UPanelGridProjekt.RiadkovaEditacia = False
        UPanelGridProjekt.RokVisible = False
        UPanelGridProjekt.SchovavatTooBar = False
        UPanelGridProjekt.SchovavatZalozku = True
        UPanelGridProjekt.SpravcaRozlozeni = Nothing
        UPanelGridProjekt.StlpcePostFix = Nothing
        UPanelGridProjekt.StlpcePostFixPivot = Nothing
        UPanelGridProjekt.Typ = CType(0, Data.eTypPripadu)
        UPanelGridProjekt.Uow = Nothing
        UPanelGridProjekt.UseQuickSearch = True
        UPanelGridProjekt.ZakazKopia = False
        UPanelGridProjekt.ZobrazitBarNadpis = True
        ' 
        ' LayoutControlGroup1
        ' 
        resources.ApplyResources(LayoutControlGroup1, "LayoutControlGroup1")
        LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        LayoutControlGroup1.GroupBordersVisible = False
        LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {LayoutControlItem7, LayoutControlItem3, SplitterItem1})
        LayoutControlGroup1.Name = "Root"
        LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        LayoutControlGroup1.Size = New Size(824, 611)
        LayoutControlGroup1.TextVisible = False
        ' 
        ' LayoutControlItem7
        ' 
        LayoutControlItem7.Control = UPanelGridProjekt
        resources.ApplyResources(LayoutControlItem7, "LayoutControlItem7")
        LayoutControlItem7.Location = New Point(0, 0)
        LayoutControlItem7.Name = "LayoutControlItem7"
        LayoutControlItem7.Size = New Size(824, 389)
        LayoutControlItem7.TextSize = New Size(0, 0)
        LayoutControlItem7.TextVisible = False
        ' 
        ' LayoutControlItem3
        ' 
        LayoutControlItem3.Control = BXtraTabControl1
        LayoutControlItem3.Location = New Point(0, 399)
        LayoutControlItem3.Name = "LayoutControlItem3"
        LayoutControlItem3.Size = New Size(824, 212)
        LayoutControlItem3.TextSize = New Size(0, 0)
        LayoutControlItem3.TextVisible = False
        ' 
        ' SplitterItem1
        ' 
        SplitterItem1.AllowHotTrack = True
        resources.ApplyResources(SplitterItem1, "SplitterItem1")
        SplitterItem1.Location = New Point(0, 389)
        SplitterItem1.Name = "SplitterItem1"
        SplitterItem1.Size = New Size(824, 10)
        ' 
        ' RepositoryItemComboBoxVyber
        ' 
        resources.ApplyResources(RepositoryItemComboBoxVyber, "RepositoryItemComboBoxVyber")
        RepositoryItemComboBoxVyber.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("RepositoryItemComboBoxVyber.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        RepositoryItemComboBoxVyber.Items.AddRange(New Object() {resources.GetString("RepositoryItemComboBoxVyber.Items"), resources.GetString("RepositoryItemComboBoxVyber.Items1")})
        RepositoryItemComboBoxVyber.Name = "RepositoryItemComboBoxVyber"
        ' 
        ' tabVI
        ' 
        tabVI.ImageOptions.Image = My.Resources.Resources.vi
        tabVI.Name = "tabVI"
        tabVI.PageVisibleByUser = True
        tabVI.PageVisibleOnFirstStart = True
        tabVI.RefreshPanelDataOnDeactivate = False
        resources.ApplyResources(tabVI, "tabVI")
        tabVI.Visibility = True
        ' 
        ' tabPI
        ' 
        tabPI.ImageOptions.Image = My.Resources.Resources.pi
        tabPI.Name = "tabPI"
        tabPI.PageVisibleByUser = True
        tabPI.PageVisibleOnFirstStart = True
        tabPI.RefreshPanelDataOnDeactivate = False
        resources.ApplyResources(tabPI, "tabPI")
        tabPI.Visibility = True
        ' 
        ' GridPripadObchod
        ' 
        resources.ApplyResources(Me, "$this")
        AutoScaleMode = AutoScaleMode.Font
        Controls.Add(BLayoutControl1)
        IconOptions.Icon = CType(resources.GetObject("GridPripadObchod.IconOptions.Icon"), Icon)
        Name = "GridPripadObchod"
        CType(BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        BLayoutControl1.ResumeLayout(False)
        CType(BXtraTabControl1, System.ComponentModel.ISupportInitialize).EndInit()
        BXtraTabControl1.ResumeLayout(False)
        CType(LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(LayoutControlItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(SplitterItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(RepositoryItemComboBoxVyber, System.ComponentModel.ISupportInitialize).EndInit()
        ResumeLayout(False)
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
    Friend WithEvents TabOV As Fw.Win.bXtraTabPage
    Friend WithEvents tabBilancia As Fw.Win.bXtraTabPage
    Friend WithEvents tabPE As Fw.Win.bXtraTabPage
    Friend WithEvents tabPrilohy1 As Fw.Win.bXtraTabPage
    Friend WithEvents tabPrilohy2 As Fw.Win.bXtraTabPage
    Friend WithEvents tabPrilohy3 As Fw.Win.bXtraTabPage
    Friend WithEvents tabPrilohy4 As Fw.Win.bXtraTabPage
    Friend WithEvents tabPrilohy5 As Fw.Win.bXtraTabPage
    Friend WithEvents tabSpravy As Fw.Win.bXtraTabPage
    Friend WithEvents tabPolozky As Fw.Win.bXtraTabPage
    Friend WithEvents tabPolOPF As Fw.Win.bXtraTabPage
    Friend WithEvents tabVI As Fw.Win.bXtraTabPage
    Friend WithEvents tabPI As Fw.Win.bXtraTabPage
End Class
