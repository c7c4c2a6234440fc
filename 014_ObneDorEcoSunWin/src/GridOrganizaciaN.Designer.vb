<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class GridOrganizaciaN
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(GridOrganizaciaN))
        Me.RepositoryItemCheckedComboBoxEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemCheckedComboBoxEdit()
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.BXtraTabControl1 = New ObneDor.Fw.Win.bXtraTabControl()
        Me.tabPoznamka = New ObneDor.Fw.Win.bXtraTabPage()
        Me.tabAdresy = New ObneDor.Fw.Win.bXtraTabPage()
        Me.tabCisla = New ObneDor.Fw.Win.bXtraTabPage()
        Me.tabOsoby = New ObneDor.Fw.Win.bXtraTabPage()
        Me.tabPrevadzky = New ObneDor.Fw.Win.bXtraTabPage()
        Me.tabUlohy = New ObneDor.Fw.Win.bXtraTabPage()
        Me.tabPripady = New ObneDor.Fw.Win.bXtraTabPage()
        Me.tabPrilohy = New ObneDor.Fw.Win.bXtraTabPage()
        Me.tabVykazPrac = New ObneDor.Fw.Win.bXtraTabPage()
        Me.tabZariadenia = New ObneDor.Fw.Win.bXtraTabPage()
        Me.tabPosta = New ObneDor.Fw.Win.bXtraTabPage()
        Me.tabBankUcty = New ObneDor.Fw.Win.bXtraTabPage()
        Me.tabSkolenia = New ObneDor.Fw.Win.bXtraTabPage()
        Me.tabSaldo = New ObneDor.Fw.Win.bXtraTabPage()
        Me.tabVE = New ObneDor.Fw.Win.bXtraTabPage()
        Me.tabPE = New ObneDor.Fw.Win.bXtraTabPage()
        Me.tabPolozkyDokladov = New ObneDor.Fw.Win.bXtraTabPage()
        Me.tabOD = New ObneDor.Fw.Win.bXtraTabPage()
        Me.tabOV = New ObneDor.Fw.Win.bXtraTabPage()
        Me.tabCP = New ObneDor.Fw.Win.bXtraTabPage()
        Me.BXtraTabPagePolOPF = New ObneDor.Fw.Win.bXtraTabPage()
        Me.tabKatalogCisla = New ObneDor.Fw.Win.bXtraTabPage()
        Me.tabPolozkyCennika = New ObneDor.Fw.Win.bXtraTabPage()
        Me.tabSaldoObalov = New ObneDor.Fw.Win.bXtraTabPage()
        Me.tabSaldoObalovPolozkove = New ObneDor.Fw.Win.bXtraTabPage()
        Me.tabZmluvy = New ObneDor.Fw.Win.bXtraTabPage()
        Me.tabNavrhyZmluv = New ObneDor.Fw.Win.bXtraTabPage()
        Me.tabSchvalovatelia = New ObneDor.Fw.Win.bXtraTabPage()
        Me.tabSW = New ObneDor.Fw.Win.bXtraTabPage()
        Me.tabVfpAktivacie = New ObneDor.Fw.Win.bXtraTabPage()
        Me.tabGrafOdbytPoMesiacoch = New ObneDor.Fw.Win.bXtraTabPage()
        Me.tabVernostneKarty = New ObneDor.Fw.Win.bXtraTabPage()
        Me.UPanelGridOrganizacia = New ObneDor.EcoSun.Win.uPanelGridOrganizacia()
        Me.LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem7 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem3 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.SplitterItem1 = New ObneDor.Fw.Win.bSplitterItem()
        Me.RepositoryItemComboBoxVyber = New DevExpress.XtraEditors.Repository.RepositoryItemComboBox()
        Me.tabRiadkyOdbytPoMesiacoch = New ObneDor.Fw.Win.bXtraTabPage()
        CType(Me.RepositoryItemCheckedComboBoxEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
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
        'RepositoryItemCheckedComboBoxEdit1
        '
        Me.RepositoryItemCheckedComboBoxEdit1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("RepositoryItemCheckedComboBoxEdit1.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.RepositoryItemCheckedComboBoxEdit1.Name = "RepositoryItemCheckedComboBoxEdit1"
        '
        'BLayoutControl1
        '
        Me.BLayoutControl1.Controls.Add(Me.BXtraTabControl1)
        Me.BLayoutControl1.Controls.Add(Me.UPanelGridOrganizacia)
        resources.ApplyResources(Me.BLayoutControl1, "BLayoutControl1")
        Me.BLayoutControl1.LayoutVersion = "7"
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(380, 408, 250, 350)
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
        Me.BXtraTabControl1.SelectedTabPage = Me.tabPoznamka
        Me.BXtraTabControl1.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.tabPoznamka, Me.tabAdresy, Me.tabCisla, Me.tabOsoby, Me.tabPrevadzky, Me.tabUlohy, Me.tabPripady, Me.tabPrilohy, Me.tabVykazPrac, Me.tabZariadenia, Me.tabPosta, Me.tabBankUcty, Me.tabSkolenia, Me.tabSaldo, Me.tabVE, Me.tabPE, Me.tabPolozkyDokladov, Me.tabOD, Me.tabOV, Me.tabCP, Me.BXtraTabPagePolOPF, Me.tabKatalogCisla, Me.tabPolozkyCennika, Me.tabSaldoObalov, Me.tabSaldoObalovPolozkove, Me.tabZmluvy, Me.tabNavrhyZmluv, Me.tabSchvalovatelia, Me.tabSW, Me.tabVfpAktivacie, Me.tabGrafOdbytPoMesiacoch, Me.tabVernostneKarty, Me.tabRiadkyOdbytPoMesiacoch})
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
        'tabAdresy
        '
        Me.tabAdresy.ImageOptions.Image = My.Resources.Resources.BO_Address
        Me.tabAdresy.Name = "tabAdresy"
        Me.tabAdresy.PageVisibleByUser = True
        Me.tabAdresy.PageVisibleOnFirstStart = True
        Me.tabAdresy.RefreshPanelDataOnDeactivate = False
        resources.ApplyResources(Me.tabAdresy, "tabAdresy")
        Me.tabAdresy.Visibility = True
        '
        'tabCisla
        '
        Me.tabCisla.ImageOptions.Image = My.Resources.Resources.Telephone
        Me.tabCisla.Name = "tabCisla"
        Me.tabCisla.PageVisibleByUser = True
        Me.tabCisla.PageVisibleOnFirstStart = True
        Me.tabCisla.RefreshPanelDataOnDeactivate = False
        resources.ApplyResources(Me.tabCisla, "tabCisla")
        Me.tabCisla.Visibility = True
        '
        'tabOsoby
        '
        Me.tabOsoby.ImageOptions.Image = My.Resources.Resources.BO_Contact
        Me.tabOsoby.Name = "tabOsoby"
        Me.tabOsoby.PageVisibleByUser = True
        Me.tabOsoby.PageVisibleOnFirstStart = True
        Me.tabOsoby.RefreshPanelDataOnDeactivate = False
        resources.ApplyResources(Me.tabOsoby, "tabOsoby")
        Me.tabOsoby.Visibility = True
        '
        'tabPrevadzky
        '
        Me.tabPrevadzky.ImageOptions.Image = My.Resources.Resources.Meeting
        Me.tabPrevadzky.Name = "tabPrevadzky"
        Me.tabPrevadzky.PageVisibleByUser = True
        Me.tabPrevadzky.PageVisibleOnFirstStart = True
        Me.tabPrevadzky.RefreshPanelDataOnDeactivate = False
        resources.ApplyResources(Me.tabPrevadzky, "tabPrevadzky")
        Me.tabPrevadzky.Visibility = True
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
        'tabPripady
        '
        Me.tabPripady.ImageOptions.Image = My.Resources.Resources.ProjektOP
        Me.tabPripady.Name = "tabPripady"
        Me.tabPripady.PageVisibleByUser = True
        Me.tabPripady.PageVisibleOnFirstStart = True
        Me.tabPripady.RefreshPanelDataOnDeactivate = False
        resources.ApplyResources(Me.tabPripady, "tabPripady")
        Me.tabPripady.Visibility = True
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
        Me.tabVykazPrac.PageVisibleOnFirstStart = True
        Me.tabVykazPrac.RefreshPanelDataOnDeactivate = False
        resources.ApplyResources(Me.tabVykazPrac, "tabVykazPrac")
        Me.tabVykazPrac.Visibility = True
        '
        'tabZariadenia
        '
        Me.tabZariadenia.ImageOptions.Image = My.Resources.Resources.BO_Product
        Me.tabZariadenia.Name = "tabZariadenia"
        Me.tabZariadenia.PageVisibleByUser = True
        Me.tabZariadenia.PageVisibleOnFirstStart = True
        Me.tabZariadenia.RefreshPanelDataOnDeactivate = False
        resources.ApplyResources(Me.tabZariadenia, "tabZariadenia")
        Me.tabZariadenia.Visibility = True
        '
        'tabPosta
        '
        Me.tabPosta.ImageOptions.Image = My.Resources.Resources.Mail1
        Me.tabPosta.Name = "tabPosta"
        Me.tabPosta.PageVisibleByUser = True
        Me.tabPosta.PageVisibleOnFirstStart = True
        Me.tabPosta.RefreshPanelDataOnDeactivate = False
        resources.ApplyResources(Me.tabPosta, "tabPosta")
        Me.tabPosta.Visibility = True
        '
        'tabBankUcty
        '
        Me.tabBankUcty.ImageOptions.Image = My.Resources.Resources.bankaMenu
        Me.tabBankUcty.Name = "tabBankUcty"
        Me.tabBankUcty.PageVisibleByUser = True
        Me.tabBankUcty.PageVisibleOnFirstStart = True
        Me.tabBankUcty.RefreshPanelDataOnDeactivate = False
        resources.ApplyResources(Me.tabBankUcty, "tabBankUcty")
        Me.tabBankUcty.Visibility = True
        '
        'tabSkolenia
        '
        Me.tabSkolenia.ImageOptions.Image = My.Resources.Resources.book_execute
        Me.tabSkolenia.Name = "tabSkolenia"
        Me.tabSkolenia.PageVisibleByUser = True
        Me.tabSkolenia.PageVisibleOnFirstStart = True
        Me.tabSkolenia.RefreshPanelDataOnDeactivate = False
        resources.ApplyResources(Me.tabSkolenia, "tabSkolenia")
        Me.tabSkolenia.Visibility = True
        '
        'tabSaldo
        '
        Me.tabSaldo.ImageOptions.Image = My.Resources.Resources.saldokonto
        Me.tabSaldo.Name = "tabSaldo"
        Me.tabSaldo.PageVisibleByUser = True
        Me.tabSaldo.PageVisibleOnFirstStart = True
        Me.tabSaldo.RefreshPanelDataOnDeactivate = False
        resources.ApplyResources(Me.tabSaldo, "tabSaldo")
        Me.tabSaldo.Visibility = True
        '
        'tabVE
        '
        Me.tabVE.ImageOptions.Image = My.Resources.Resources.vefa
        Me.tabVE.Name = "tabVE"
        Me.tabVE.PageVisibleByUser = True
        Me.tabVE.PageVisibleOnFirstStart = False
        Me.tabVE.RefreshPanelDataOnDeactivate = False
        resources.ApplyResources(Me.tabVE, "tabVE")
        Me.tabVE.Visibility = True
        '
        'tabPE
        '
        Me.tabPE.ImageOptions.Image = My.Resources.Resources.pefa
        Me.tabPE.Name = "tabPE"
        Me.tabPE.PageVisibleByUser = True
        Me.tabPE.PageVisibleOnFirstStart = False
        Me.tabPE.RefreshPanelDataOnDeactivate = False
        resources.ApplyResources(Me.tabPE, "tabPE")
        Me.tabPE.Visibility = True
        '
        'tabPolozkyDokladov
        '
        Me.tabPolozkyDokladov.ImageOptions.Image = My.Resources.Resources.polzoznam
        Me.tabPolozkyDokladov.Name = "tabPolozkyDokladov"
        Me.tabPolozkyDokladov.PageVisibleByUser = True
        Me.tabPolozkyDokladov.PageVisibleOnFirstStart = True
        Me.tabPolozkyDokladov.RefreshPanelDataOnDeactivate = False
        resources.ApplyResources(Me.tabPolozkyDokladov, "tabPolozkyDokladov")
        Me.tabPolozkyDokladov.Visibility = True
        '
        'tabOD
        '
        Me.tabOD.ImageOptions.Image = My.Resources.Resources.objd
        Me.tabOD.Name = "tabOD"
        Me.tabOD.PageVisibleByUser = True
        Me.tabOD.PageVisibleOnFirstStart = False
        Me.tabOD.RefreshPanelDataOnDeactivate = False
        resources.ApplyResources(Me.tabOD, "tabOD")
        Me.tabOD.Visibility = True
        '
        'tabOV
        '
        Me.tabOV.ImageOptions.Image = My.Resources.Resources.objv
        Me.tabOV.Name = "tabOV"
        Me.tabOV.PageVisibleByUser = True
        Me.tabOV.PageVisibleOnFirstStart = False
        Me.tabOV.RefreshPanelDataOnDeactivate = False
        resources.ApplyResources(Me.tabOV, "tabOV")
        Me.tabOV.Visibility = True
        '
        'tabCP
        '
        Me.tabCP.ImageOptions.Image = My.Resources.Resources.cp
        Me.tabCP.Name = "tabCP"
        Me.tabCP.PageVisibleByUser = True
        Me.tabCP.PageVisibleOnFirstStart = False
        Me.tabCP.RefreshPanelDataOnDeactivate = False
        resources.ApplyResources(Me.tabCP, "tabCP")
        Me.tabCP.Visibility = True
        '
        'BXtraTabPagePolOPF
        '
        Me.BXtraTabPagePolOPF.ImageOptions.Image = My.Resources.Resources.polzoznam
        Me.BXtraTabPagePolOPF.Name = "BXtraTabPagePolOPF"
        Me.BXtraTabPagePolOPF.PageVisibleByUser = True
        Me.BXtraTabPagePolOPF.PageVisibleOnFirstStart = True
        Me.BXtraTabPagePolOPF.RefreshPanelDataOnDeactivate = False
        resources.ApplyResources(Me.BXtraTabPagePolOPF, "BXtraTabPagePolOPF")
        Me.BXtraTabPagePolOPF.Visibility = True
        '
        'tabKatalogCisla
        '
        Me.tabKatalogCisla.ImageOptions.Image = My.Resources.Resources.katalog
        Me.tabKatalogCisla.Name = "tabKatalogCisla"
        Me.tabKatalogCisla.PageVisibleByUser = True
        Me.tabKatalogCisla.PageVisibleOnFirstStart = False
        Me.tabKatalogCisla.RefreshPanelDataOnDeactivate = False
        resources.ApplyResources(Me.tabKatalogCisla, "tabKatalogCisla")
        Me.tabKatalogCisla.Visibility = True
        '
        'tabPolozkyCennika
        '
        Me.tabPolozkyCennika.ImageOptions.Image = My.Resources.Resources.polzoznam
        Me.tabPolozkyCennika.Name = "tabPolozkyCennika"
        Me.tabPolozkyCennika.PageVisibleByUser = True
        Me.tabPolozkyCennika.PageVisibleOnFirstStart = False
        Me.tabPolozkyCennika.RefreshPanelDataOnDeactivate = False
        resources.ApplyResources(Me.tabPolozkyCennika, "tabPolozkyCennika")
        Me.tabPolozkyCennika.Visibility = True
        '
        'tabSaldoObalov
        '
        Me.tabSaldoObalov.ImageOptions.Image = My.Resources.Resources.SkladObal
        Me.tabSaldoObalov.Name = "tabSaldoObalov"
        Me.tabSaldoObalov.PageVisibleByUser = True
        Me.tabSaldoObalov.PageVisibleOnFirstStart = True
        Me.tabSaldoObalov.RefreshPanelDataOnDeactivate = False
        resources.ApplyResources(Me.tabSaldoObalov, "tabSaldoObalov")
        Me.tabSaldoObalov.Visibility = True
        '
        'tabSaldoObalovPolozkove
        '
        Me.tabSaldoObalovPolozkove.ImageOptions.Image = My.Resources.Resources.SkladObal
        Me.tabSaldoObalovPolozkove.Name = "tabSaldoObalovPolozkove"
        Me.tabSaldoObalovPolozkove.PageVisibleByUser = True
        Me.tabSaldoObalovPolozkove.PageVisibleOnFirstStart = True
        Me.tabSaldoObalovPolozkove.RefreshPanelDataOnDeactivate = False
        resources.ApplyResources(Me.tabSaldoObalovPolozkove, "tabSaldoObalovPolozkove")
        Me.tabSaldoObalovPolozkove.Visibility = True
        '
        'tabZmluvy
        '
        Me.tabZmluvy.ImageOptions.Image = My.Resources.Resources.BO_Contract
        Me.tabZmluvy.Name = "tabZmluvy"
        Me.tabZmluvy.PageVisibleByUser = True
        Me.tabZmluvy.PageVisibleOnFirstStart = False
        Me.tabZmluvy.RefreshPanelDataOnDeactivate = False
        resources.ApplyResources(Me.tabZmluvy, "tabZmluvy")
        Me.tabZmluvy.Visibility = True
        '
        'tabNavrhyZmluv
        '
        Me.tabNavrhyZmluv.ImageOptions.Image = My.Resources.Resources.contract
        Me.tabNavrhyZmluv.Name = "tabNavrhyZmluv"
        Me.tabNavrhyZmluv.PageVisibleByUser = True
        Me.tabNavrhyZmluv.PageVisibleOnFirstStart = True
        Me.tabNavrhyZmluv.RefreshPanelDataOnDeactivate = False
        resources.ApplyResources(Me.tabNavrhyZmluv, "tabNavrhyZmluv")
        Me.tabNavrhyZmluv.Visibility = True
        '
        'tabSchvalovatelia
        '
        Me.tabSchvalovatelia.ImageOptions.Image = My.Resources.Resources.calculator_employee
        Me.tabSchvalovatelia.Name = "tabSchvalovatelia"
        Me.tabSchvalovatelia.PageVisibleByUser = True
        Me.tabSchvalovatelia.PageVisibleOnFirstStart = True
        Me.tabSchvalovatelia.RefreshPanelDataOnDeactivate = False
        resources.ApplyResources(Me.tabSchvalovatelia, "tabSchvalovatelia")
        Me.tabSchvalovatelia.Visibility = True
        '
        'tabSW
        '
        Me.tabSW.ImageOptions.Image = My.Resources.Resources.operatingsyste_16x16
        Me.tabSW.Name = "tabSW"
        Me.tabSW.PageVisibleByUser = True
        Me.tabSW.PageVisibleOnFirstStart = True
        Me.tabSW.RefreshPanelDataOnDeactivate = False
        resources.ApplyResources(Me.tabSW, "tabSW")
        Me.tabSW.Visibility = True
        '
        'tabVfpAktivacie
        '
        Me.tabVfpAktivacie.ImageOptions.Image = My.Resources.Resources.ImportPU
        Me.tabVfpAktivacie.Name = "tabVfpAktivacie"
        Me.tabVfpAktivacie.PageVisibleByUser = True
        Me.tabVfpAktivacie.PageVisibleOnFirstStart = True
        Me.tabVfpAktivacie.RefreshPanelDataOnDeactivate = False
        resources.ApplyResources(Me.tabVfpAktivacie, "tabVfpAktivacie")
        Me.tabVfpAktivacie.Visibility = True
        '
        'tabGrafOdbytPoMesiacoch
        '
        Me.tabGrafOdbytPoMesiacoch.ImageOptions.Image = My.Resources.Resources.chartselectdata_16x16
        Me.tabGrafOdbytPoMesiacoch.Name = "tabGrafOdbytPoMesiacoch"
        Me.tabGrafOdbytPoMesiacoch.PageVisibleByUser = True
        Me.tabGrafOdbytPoMesiacoch.PageVisibleOnFirstStart = True
        Me.tabGrafOdbytPoMesiacoch.RefreshPanelDataOnDeactivate = False
        resources.ApplyResources(Me.tabGrafOdbytPoMesiacoch, "tabGrafOdbytPoMesiacoch")
        Me.tabGrafOdbytPoMesiacoch.Visibility = True
        '
        'tabVernostneKarty
        '
        Me.tabVernostneKarty.ImageOptions.Image = My.Resources.Resources.zakaznicke_karty16
        Me.tabVernostneKarty.Name = "tabVernostneKarty"
        Me.tabVernostneKarty.PageVisibleByUser = True
        Me.tabVernostneKarty.PageVisibleOnFirstStart = True
        Me.tabVernostneKarty.RefreshPanelDataOnDeactivate = False
        resources.ApplyResources(Me.tabVernostneKarty, "tabVernostneKarty")
        Me.tabVernostneKarty.Visibility = True
        '
        'UPanelGridOrganizacia
        '
        Me.UPanelGridOrganizacia.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.UPanelGridOrganizacia.BarBackgroundColor = System.Drawing.Color.Transparent
        Me.UPanelGridOrganizacia.ChangeColumnsDict = Nothing
        Me.UPanelGridOrganizacia.DataObjectType = Nothing
        Me.UPanelGridOrganizacia.DataSource = Nothing
        Me.UPanelGridOrganizacia.DataTypeCollection = Nothing
        Me.UPanelGridOrganizacia.DC_Postfix = ""
        Me.UPanelGridOrganizacia.ExportImport = False
        Me.UPanelGridOrganizacia.filteringUIContext = Nothing
        Me.UPanelGridOrganizacia.FormatColumnsDict = Nothing
        Me.UPanelGridOrganizacia.GridID = Nothing
        Me.UPanelGridOrganizacia.GridStatusBar = 0
        Me.UPanelGridOrganizacia.IsLinqDatasource = False
        Me.UPanelGridOrganizacia.jePrezeraciMod = False
        Me.UPanelGridOrganizacia.KontrolovatChybneSumare = False
        Me.UPanelGridOrganizacia.LinqIFSource = Nothing
        resources.ApplyResources(Me.UPanelGridOrganizacia, "UPanelGridOrganizacia")
        Me.UPanelGridOrganizacia.MaSumary = False
        Me.UPanelGridOrganizacia.NahradnyTypPreTlacak = Nothing
        Me.UPanelGridOrganizacia.Name = "UPanelGridOrganizacia"
        Me.UPanelGridOrganizacia.NazovPracovnehoPrvku = Nothing
        Me.UPanelGridOrganizacia.NechcemNacitavatPohlady = False
        Me.UPanelGridOrganizacia.NechcemSpravuFiltrov = False
        Me.UPanelGridOrganizacia.NedavatMesiacDoTextu = False
        Me.UPanelGridOrganizacia.NotSaveRestore = False
        Me.UPanelGridOrganizacia.oAplikaciaData = Nothing
        Me.UPanelGridOrganizacia.oAplikaciaWin = Nothing
        Me.UPanelGridOrganizacia.ObdobiePanelu = Nothing
        Me.UPanelGridOrganizacia.Oid = ""
        Me.UPanelGridOrganizacia.oStlpceHelper = Nothing
        Me.UPanelGridOrganizacia.ParentPanel = Nothing
        Me.UPanelGridOrganizacia.PivotForm = Nothing
        Me.UPanelGridOrganizacia.PomObjectType = Nothing
        Me.UPanelGridOrganizacia.PovolDragDropNaPaneli = False
        Me.UPanelGridOrganizacia.PriamaTlac = False
        Me.UPanelGridOrganizacia.QuickSearchEnabled = False
        Me.UPanelGridOrganizacia.RepositoryCheckedComboBox = Me.RepositoryItemCheckedComboBoxEdit1
        Me.UPanelGridOrganizacia.RepositoryRating = Nothing
        Me.UPanelGridOrganizacia.RiadkovaEditacia = False
        Me.UPanelGridOrganizacia.RokVisible = False
        Me.UPanelGridOrganizacia.SchovavatTooBar = False
        Me.UPanelGridOrganizacia.SchovavatZalozku = True
        Me.UPanelGridOrganizacia.SpravcaRozlozeni = Nothing
        Me.UPanelGridOrganizacia.StlpcePostFix = Nothing
        Me.UPanelGridOrganizacia.StlpcePostFixPivot = Nothing
        Me.UPanelGridOrganizacia.Uow = Nothing
        Me.UPanelGridOrganizacia.UseQuickSearch = True
        Me.UPanelGridOrganizacia.ZakazKopia = False
        Me.UPanelGridOrganizacia.ZobrazitBarNadpis = True
        '
        'LayoutControlGroup1
        '
        resources.ApplyResources(Me.LayoutControlGroup1, "LayoutControlGroup1")
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem7, Me.LayoutControlItem3, Me.SplitterItem1})
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(1056, 611)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlItem7
        '
        Me.LayoutControlItem7.Control = Me.UPanelGridOrganizacia
        resources.ApplyResources(Me.LayoutControlItem7, "LayoutControlItem7")
        Me.LayoutControlItem7.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem7.Name = "LayoutControlItem7"
        Me.LayoutControlItem7.Size = New System.Drawing.Size(1056, 389)
        Me.LayoutControlItem7.TextVisible = False
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.BXtraTabControl1
        Me.LayoutControlItem3.Location = New System.Drawing.Point(0, 399)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(1056, 212)
        Me.LayoutControlItem3.TextVisible = False
        '
        'SplitterItem1
        '
        resources.ApplyResources(Me.SplitterItem1, "SplitterItem1")
        Me.SplitterItem1.Location = New System.Drawing.Point(0, 389)
        Me.SplitterItem1.Name = "SplitterItem1"
        Me.SplitterItem1.Size = New System.Drawing.Size(1056, 10)
        '
        'RepositoryItemComboBoxVyber
        '
        resources.ApplyResources(Me.RepositoryItemComboBoxVyber, "RepositoryItemComboBoxVyber")
        Me.RepositoryItemComboBoxVyber.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("RepositoryItemComboBoxVyber.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.RepositoryItemComboBoxVyber.Items.AddRange(New Object() {resources.GetString("RepositoryItemComboBoxVyber.Items"), resources.GetString("RepositoryItemComboBoxVyber.Items1")})
        Me.RepositoryItemComboBoxVyber.Name = "RepositoryItemComboBoxVyber"
        '
        'tabRiadkyOdbytPoMesiacoch
        '
        Me.tabRiadkyOdbytPoMesiacoch.ImageOptions.Image = My.Resources.Resources.chartselectdata_16x16
        Me.tabRiadkyOdbytPoMesiacoch.Name = "tabRiadkyOdbytPoMesiacoch"
        Me.tabRiadkyOdbytPoMesiacoch.PageVisibleByUser = True
        Me.tabRiadkyOdbytPoMesiacoch.PageVisibleOnFirstStart = True
        Me.tabRiadkyOdbytPoMesiacoch.RefreshPanelDataOnDeactivate = False
        resources.ApplyResources(Me.tabRiadkyOdbytPoMesiacoch, "tabRiadkyOdbytPoMesiacoch")
        Me.tabRiadkyOdbytPoMesiacoch.Visibility = True
        '
        'GridOrganizaciaN
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.BLayoutControl1)
        Me.IconOptions.Icon = CType(resources.GetObject("GridOrganizaciaN.IconOptions.Icon"), System.Drawing.Icon)
        Me.Name = "GridOrganizaciaN"
        CType(Me.RepositoryItemCheckedComboBoxEdit1, System.ComponentModel.ISupportInitialize).EndInit()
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

    Friend WithEvents LayoutControlGroup1 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents BLayoutControl1 As ObneDor.Fw.Win.bLayoutControl
    Friend WithEvents SplitterItem1 As ObneDor.Fw.Win.bSplitterItem
    Friend WithEvents UPanelGridOrganizacia As ObneDor.EcoSun.Win.uPanelGridOrganizacia
    Friend WithEvents LayoutControlItem7 As ObneDor.Fw.Win.bLayoutControlItem
    Private WithEvents RepositoryItemComboBoxVyber As DevExpress.XtraEditors.Repository.RepositoryItemComboBox
    Friend WithEvents BXtraTabControl1 As ObneDor.Fw.Win.bXtraTabControl
    Friend WithEvents tabPoznamka As ObneDor.Fw.Win.bXtraTabPage
    Friend WithEvents tabUlohy As ObneDor.Fw.Win.bXtraTabPage
    Friend WithEvents tabAdresy As ObneDor.Fw.Win.bXtraTabPage
    Friend WithEvents tabPripady As ObneDor.Fw.Win.bXtraTabPage
    Friend WithEvents tabPrilohy As ObneDor.Fw.Win.bXtraTabPage
    Friend WithEvents tabVykazPrac As ObneDor.Fw.Win.bXtraTabPage
    Friend WithEvents LayoutControlItem3 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents tabZariadenia As ObneDor.Fw.Win.bXtraTabPage
    Friend WithEvents tabPosta As ObneDor.Fw.Win.bXtraTabPage
    Friend WithEvents tabCisla As ObneDor.Fw.Win.bXtraTabPage
    Friend WithEvents tabOsoby As ObneDor.Fw.Win.bXtraTabPage
    Friend WithEvents tabPrevadzky As ObneDor.Fw.Win.bXtraTabPage
    Friend WithEvents tabBankUcty As ObneDor.Fw.Win.bXtraTabPage
    Friend WithEvents tabSkolenia As ObneDor.Fw.Win.bXtraTabPage
    Friend WithEvents tabSW As ObneDor.Fw.Win.bXtraTabPage
    Friend WithEvents tabSaldo As ObneDor.Fw.Win.bXtraTabPage
    Friend WithEvents tabVE As ObneDor.Fw.Win.bXtraTabPage
    Friend WithEvents tabOD As ObneDor.Fw.Win.bXtraTabPage
    Friend WithEvents tabCP As ObneDor.Fw.Win.bXtraTabPage
    Friend WithEvents tabPE As ObneDor.Fw.Win.bXtraTabPage
    Friend WithEvents tabOV As ObneDor.Fw.Win.bXtraTabPage
    Friend WithEvents tabSchvalovatelia As ObneDor.Fw.Win.bXtraTabPage
    Friend WithEvents RepositoryItemCheckedComboBoxEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemCheckedComboBoxEdit
    Friend WithEvents tabVfpAktivacie As ObneDor.Fw.Win.bXtraTabPage
    Friend WithEvents tabSaldoObalov As ObneDor.Fw.Win.bXtraTabPage
    Friend WithEvents tabPolozkyCennika As ObneDor.Fw.Win.bXtraTabPage
    Friend WithEvents tabPolozkyDokladov As ObneDor.Fw.Win.bXtraTabPage
    Friend WithEvents tabGrafOdbytPoMesiacoch As ObneDor.Fw.Win.bXtraTabPage
    Friend WithEvents tabKatalogCisla As ObneDor.Fw.Win.bXtraTabPage
    Friend WithEvents tabZmluvy As ObneDor.Fw.Win.bXtraTabPage
    Friend WithEvents tabNavrhyZmluv As ObneDor.Fw.Win.bXtraTabPage
    Friend WithEvents BXtraTabPagePolOPF As ObneDor.Fw.Win.bXtraTabPage
    Friend WithEvents tabSaldoObalovPolozkove As ObneDor.Fw.Win.bXtraTabPage
    Friend WithEvents tabVernostneKarty As ObneDor.Fw.Win.bXtraTabPage
    Friend WithEvents tabRiadkyOdbytPoMesiacoch As ObneDor.Fw.Win.bXtraTabPage
End Class
