Partial Class bMDIMain
    Inherits ObneDor.Fw.Win.bXtraForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(bMDIMain))
        Me.BackgroundWorkerAktualizacia = New System.ComponentModel.BackgroundWorker()
        Me.BarManagerMdi = New ObneDor.Fw.Win.bBarManager(Me.components)
        Me.BarMenuSYSTEM = New DevExpress.XtraBars.Bar()
        Me.BarNadpisSYSTEM = New DevExpress.XtraBars.BarStaticItem()
        Me.BarSYSTEMOkna = New DevExpress.XtraBars.BarMdiChildrenListItem()
        Me.BarSYSTEMSystem = New DevExpress.XtraBars.BarSubItem()
        Me.BarSYSTEMSystemNastavenieAplikacie = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem2 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarSYSTEMSystemUzivatelia = New DevExpress.XtraBars.BarButtonItem()
        Me.BarSYSTEMSystemSkupiny = New DevExpress.XtraBars.BarButtonItem()
        Me.BarSYSTEMSystemDbFunkcie = New DevExpress.XtraBars.BarSubItem()
        Me.BarSYSTEMSystemKonverzia = New DevExpress.XtraBars.BarButtonItem()
        Me.btnSynchronizovatRemoteZCentraly = New DevExpress.XtraBars.BarButtonItem()
        Me.BarSYSTEMSystemNaplnCiselniky = New DevExpress.XtraBars.BarButtonItem()
        Me.BarSYSTEMSystemKonverziaRocnych = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemHromadnaVlastnika = New DevExpress.XtraBars.BarButtonItem()
        Me.BarSYSTEMSystemDeleteConstraints = New DevExpress.XtraBars.BarButtonItem()
        Me.barButtonItemExport = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemZalohaDatabazy = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemPurgeDelete = New DevExpress.XtraBars.BarButtonItem()
        Me.BarSYSTEMSystemSpravaDP = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemSpravaTabuliek = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemSQLMonitor = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemSqlQueryBuilder = New DevExpress.XtraBars.BarButtonItem()
        Me.BarSYSTEMSystemSpecialneFunkcie = New DevExpress.XtraBars.BarSubItem()
        Me.BarButtonItemHistoriaZmienZaznamov = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemHistoriaEmailov = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemHistoriaVseobecnychNotifikacii = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemSystemLock = New DevExpress.XtraBars.BarButtonItem()
        Me.BarSYSTEMSystemOptimalizaciaRychlosti = New DevExpress.XtraBars.BarButtonItem()
        Me.BarSYSTEMSystemSystemoveInformacie = New DevExpress.XtraBars.BarButtonItem()
        Me.BarSYSTEMSystemSpravaKonfSuborov = New DevExpress.XtraBars.BarButtonItem()
        Me.BarSYSTEMSystemVymazanieWindowsTemp = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemDelDxDll = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemDxExcel = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemServisnyMod = New DevExpress.XtraBars.BarButtonItem()
        Me.BarSYSTEMSystemVzhlad = New DevExpress.XtraBars.BarSubItem()
        Me.BarHeaderItem1 = New DevExpress.XtraBars.BarHeaderItem()
        Me.SkinDropDownButtonItem1 = New DevExpress.XtraBars.SkinDropDownButtonItem()
        Me.BarHeaderItem2 = New DevExpress.XtraBars.BarHeaderItem()
        Me.SkinPaletteDropDownButtonItem1 = New DevExpress.XtraBars.SkinPaletteDropDownButtonItem()
        Me.BarHeaderItem3 = New DevExpress.XtraBars.BarHeaderItem()
        Me.BarSYSTEMSystemColorMixer = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemSkinRDP = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemFontvApp = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemResetFontu = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemResetProstredia = New DevExpress.XtraBars.BarButtonItem()
        Me.BarSYSTEMSystemSkryt = New DevExpress.XtraBars.BarButtonItem()
        Me.BarSubItemZastupovanie = New DevExpress.XtraBars.BarSubItem()
        Me.BarSYSTEMSystemOdhlasenie = New DevExpress.XtraBars.BarButtonItem()
        Me.BarSYSTEMSystemKoniec = New DevExpress.XtraBars.BarButtonItem()
        Me.BarSYSTEMPomoc = New DevExpress.XtraBars.BarSubItem()
        Me.BarSYSTEMSystemPrirucka = New DevExpress.XtraBars.BarButtonItem()
        Me.BarSYSTEMSystemHistoriaZmien = New DevExpress.XtraBars.BarButtonItem()
        Me.BarSYSTEMSystemKontrolaAktualizacie = New DevExpress.XtraBars.BarButtonItem()
        Me.BarSYSTEMSystemVzdialenaPomoc = New DevExpress.XtraBars.BarButtonItem()
        Me.BarSYSTEMSystemOAplikacii = New DevExpress.XtraBars.BarButtonItem()
        Me.BarSYSTEMVyvojar = New DevExpress.XtraBars.BarSubItem()
        Me.BarSYSTEMVyvojarOknoVyvojara = New DevExpress.XtraBars.BarButtonItem()
        Me.BarSYSTEMVyvojarGodMode = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem1 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarSYSTEMProjektTimer = New DevExpress.XtraBars.BarButtonItem()
        Me.BarStatus = New DevExpress.XtraBars.Bar()
        Me.BarStaticItemServisVyvojarMod = New DevExpress.XtraBars.BarStaticItem()
        Me.BarStaticItemUzivatel = New DevExpress.XtraBars.BarStaticItem()
        Me.BarButtonItemLanguage = New DevExpress.XtraBars.BarButtonItem()
        Me.BarStaticItemDatabase = New DevExpress.XtraBars.BarStaticItem()
        Me.BarStaticItemVerziaCaption = New DevExpress.XtraBars.BarStaticItem()
        Me.barToolMain = New DevExpress.XtraBars.Bar()
        Me.barDockControlTop = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlBottom = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlLeft = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlRight = New DevExpress.XtraBars.BarDockControl()
        Me.BarButtonItemCT = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemCAT = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemCATBT = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemTH = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemTV = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemPAP = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemCPNP = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemWebID = New DevExpress.XtraBars.BarButtonItem()
        Me.BarCheckItem1 = New DevExpress.XtraBars.BarCheckItem()
        Me.NotifyIconSilentMode = New System.Windows.Forms.NotifyIcon(Me.components)
        Me.ContextMenuStripSilentMode = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.ToolStripMenuItemOtvoritHlavneOkno = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItemSkrytHlavneOkno = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItemKoniec = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolTipController1 = New DevExpress.Utils.ToolTipController(Me.components)
        Me.DocumentManagerMain = New ObneDor.Fw.Win.bDocumentManager()
        Me.TabbedViewMain = New ObneDor.Fw.Win.bTabbedView(Me.components)
        Me.DockManager1 = New DevExpress.XtraBars.Docking.DockManager(Me.components)
        Me.hideContainerLeft = New DevExpress.XtraBars.Docking.AutoHideContainer()
        Me.DockPanelNavigacia = New DevExpress.XtraBars.Docking.DockPanel()
        Me.DockPanel1_Container = New DevExpress.XtraBars.Docking.ControlContainer()
        CType(Me.BarManagerMdi, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ContextMenuStripSilentMode.SuspendLayout()
        CType(Me.DocumentManagerMain, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TabbedViewMain, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DockManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.hideContainerLeft.SuspendLayout()
        Me.DockPanelNavigacia.SuspendLayout()
        Me.SuspendLayout()
        '
        'BarManagerMdi
        '
        Me.BarManagerMdi.AllowCustomization = False
        Me.BarManagerMdi.AllowQuickCustomization = False
        Me.BarManagerMdi.Bars.AddRange(New DevExpress.XtraBars.Bar() {Me.BarMenuSYSTEM, Me.BarStatus, Me.barToolMain})
        Me.BarManagerMdi.DockControls.Add(Me.barDockControlTop)
        Me.BarManagerMdi.DockControls.Add(Me.barDockControlBottom)
        Me.BarManagerMdi.DockControls.Add(Me.barDockControlLeft)
        Me.BarManagerMdi.DockControls.Add(Me.barDockControlRight)
        Me.BarManagerMdi.Form = Me
        Me.BarManagerMdi.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.BarNadpisSYSTEM, Me.BarSYSTEMOkna, Me.BarSYSTEMSystem, Me.BarSYSTEMSystemKoniec, Me.BarSYSTEMSystemVzhlad, Me.BarSYSTEMSystemOAplikacii, Me.BarSYSTEMSystemSystemoveInformacie, Me.BarSYSTEMPomoc, Me.BarSYSTEMSystemVzdialenaPomoc, Me.BarStaticItemUzivatel, Me.BarStaticItemVerziaCaption, Me.BarStaticItemDatabase, Me.BarSYSTEMSystemKonverzia, Me.BarSYSTEMSystemUzivatelia, Me.BarSYSTEMSystemSkupiny, Me.BarSYSTEMSystemNastavenieAplikacie, Me.BarButtonItemSpravaTabuliek, Me.BarSYSTEMSystemDbFunkcie, Me.BarSYSTEMSystemOptimalizaciaRychlosti, Me.BarSYSTEMVyvojar, Me.BarSYSTEMVyvojarOknoVyvojara, Me.BarSYSTEMSystemKontrolaAktualizacie, Me.BarSYSTEMSystemHistoriaZmien, Me.BarButtonItem1, Me.barButtonItemExport, Me.BarSYSTEMSystemSpravaDP, Me.BarButtonItemHistoriaZmienZaznamov, Me.BarSYSTEMSystemPrirucka, Me.BarSYSTEMSystemSkryt, Me.BarButtonItemSQLMonitor, Me.BarButtonItemHromadnaVlastnika, Me.BarButtonItemLanguage, Me.BarButtonItemSystemLock, Me.BarSYSTEMSystemNaplnCiselniky, Me.BarButtonItemZalohaDatabazy, Me.BarSYSTEMSystemKonverziaRocnych, Me.BarSYSTEMSystemColorMixer, Me.BarButtonItemFontvApp, Me.BarButtonItemPurgeDelete, Me.BarSYSTEMSystemSpecialneFunkcie, Me.BarButtonItemCT, Me.BarButtonItemCAT, Me.BarButtonItemCATBT, Me.BarButtonItemTH, Me.BarButtonItemTV, Me.BarButtonItemPAP, Me.BarButtonItemCPNP, Me.BarSYSTEMSystemOdhlasenie, Me.BarButtonItemWebID, Me.BarSYSTEMSystemSpravaKonfSuborov, Me.BarSYSTEMSystemVymazanieWindowsTemp, Me.BarSYSTEMProjektTimer, Me.BarCheckItem1, Me.BarButtonItemDelDxDll, Me.BarSYSTEMSystemDeleteConstraints, Me.BarStaticItemServisVyvojarMod, Me.BarButtonItemServisnyMod, Me.BarButtonItemDxExcel, Me.BarSubItemZastupovanie, Me.BarButtonItemSqlQueryBuilder, Me.BarButtonItemSkinRDP, Me.BarSYSTEMVyvojarGodMode, Me.SkinDropDownButtonItem1, Me.SkinPaletteDropDownButtonItem1, Me.BarHeaderItem1, Me.BarHeaderItem2, Me.BarHeaderItem3, Me.BarButtonItemResetProstredia, Me.BarButtonItemHistoriaEmailov, Me.BarButtonItemResetFontu, Me.btnSynchronizovatRemoteZCentraly, Me.BarButtonItem2})
        Me.BarManagerMdi.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.BarButtonItemHistoriaVseobecnychNotifikacii})
        Me.BarManagerMdi.MaxItemId = 511
        Me.BarManagerMdi.StatusBar = Me.BarStatus
        '
        'BarMenuSYSTEM
        '
        Me.BarMenuSYSTEM.BarName = "Systém"
        Me.BarMenuSYSTEM.DockCol = 0
        Me.BarMenuSYSTEM.DockRow = 0
        Me.BarMenuSYSTEM.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.BarMenuSYSTEM.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BarNadpisSYSTEM), New DevExpress.XtraBars.LinkPersistInfo(Me.BarSYSTEMOkna), New DevExpress.XtraBars.LinkPersistInfo(Me.BarSYSTEMSystem), New DevExpress.XtraBars.LinkPersistInfo(Me.BarSYSTEMPomoc), New DevExpress.XtraBars.LinkPersistInfo(Me.BarSYSTEMVyvojar)})
        Me.BarMenuSYSTEM.OptionsBar.AllowQuickCustomization = False
        Me.BarMenuSYSTEM.OptionsBar.DisableClose = True
        Me.BarMenuSYSTEM.OptionsBar.DisableCustomization = True
        Me.BarMenuSYSTEM.OptionsBar.DrawDragBorder = False
        Me.BarMenuSYSTEM.OptionsBar.Hidden = True
        resources.ApplyResources(Me.BarMenuSYSTEM, "BarMenuSYSTEM")
        Me.BarMenuSYSTEM.Visible = False
        '
        'BarNadpisSYSTEM
        '
        resources.ApplyResources(Me.BarNadpisSYSTEM, "BarNadpisSYSTEM")
        Me.BarNadpisSYSTEM.Id = 0
        Me.BarNadpisSYSTEM.Name = "BarNadpisSYSTEM"
        Me.BarNadpisSYSTEM.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        '
        'BarSYSTEMOkna
        '
        resources.ApplyResources(Me.BarSYSTEMOkna, "BarSYSTEMOkna")
        Me.BarSYSTEMOkna.Id = 1
        Me.BarSYSTEMOkna.Name = "BarSYSTEMOkna"
        '
        'BarSYSTEMSystem
        '
        resources.ApplyResources(Me.BarSYSTEMSystem, "BarSYSTEMSystem")
        Me.BarSYSTEMSystem.Id = 2
        Me.BarSYSTEMSystem.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BarSYSTEMSystemNastavenieAplikacie), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItem2), New DevExpress.XtraBars.LinkPersistInfo(Me.BarSYSTEMSystemUzivatelia, True), New DevExpress.XtraBars.LinkPersistInfo(Me.BarSYSTEMSystemSkupiny), New DevExpress.XtraBars.LinkPersistInfo(Me.BarSYSTEMSystemDbFunkcie, True), New DevExpress.XtraBars.LinkPersistInfo(Me.BarSYSTEMSystemSpecialneFunkcie), New DevExpress.XtraBars.LinkPersistInfo(Me.BarSYSTEMSystemVzhlad), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemResetProstredia), New DevExpress.XtraBars.LinkPersistInfo(Me.BarSYSTEMSystemSkryt, True), New DevExpress.XtraBars.LinkPersistInfo(Me.BarSubItemZastupovanie), New DevExpress.XtraBars.LinkPersistInfo(Me.BarSYSTEMSystemOdhlasenie), New DevExpress.XtraBars.LinkPersistInfo(Me.BarSYSTEMSystemKoniec)})
        Me.BarSYSTEMSystem.Name = "BarSYSTEMSystem"
        '
        'BarSYSTEMSystemNastavenieAplikacie
        '
        resources.ApplyResources(Me.BarSYSTEMSystemNastavenieAplikacie, "BarSYSTEMSystemNastavenieAplikacie")
        Me.BarSYSTEMSystemNastavenieAplikacie.Id = 7
        Me.BarSYSTEMSystemNastavenieAplikacie.ImageOptions.Image = Global.ObneDor.Fw.Win.My.Resources.Resources.XafBarLinkContainerItem
        Me.BarSYSTEMSystemNastavenieAplikacie.Name = "BarSYSTEMSystemNastavenieAplikacie"
        '
        'BarButtonItem2
        '
        resources.ApplyResources(Me.BarButtonItem2, "BarButtonItem2")
        Me.BarButtonItem2.Id = 71
        Me.BarButtonItem2.ImageOptions.Image = Global.ObneDor.Fw.Win.My.Resources.Resources.AgendaSkupina
        Me.BarButtonItem2.Name = "BarButtonItem2"
        '
        'BarSYSTEMSystemUzivatelia
        '
        resources.ApplyResources(Me.BarSYSTEMSystemUzivatelia, "BarSYSTEMSystemUzivatelia")
        Me.BarSYSTEMSystemUzivatelia.Id = 5
        Me.BarSYSTEMSystemUzivatelia.ImageOptions.Image = Global.ObneDor.Fw.Win.My.Resources.Resources.BO_User
        Me.BarSYSTEMSystemUzivatelia.Name = "BarSYSTEMSystemUzivatelia"
        '
        'BarSYSTEMSystemSkupiny
        '
        resources.ApplyResources(Me.BarSYSTEMSystemSkupiny, "BarSYSTEMSystemSkupiny")
        Me.BarSYSTEMSystemSkupiny.Id = 6
        Me.BarSYSTEMSystemSkupiny.ImageOptions.Image = Global.ObneDor.Fw.Win.My.Resources.Resources.Members
        Me.BarSYSTEMSystemSkupiny.Name = "BarSYSTEMSystemSkupiny"
        '
        'BarSYSTEMSystemDbFunkcie
        '
        resources.ApplyResources(Me.BarSYSTEMSystemDbFunkcie, "BarSYSTEMSystemDbFunkcie")
        Me.BarSYSTEMSystemDbFunkcie.Id = 10
        Me.BarSYSTEMSystemDbFunkcie.ImageOptions.Image = Global.ObneDor.Fw.Win.My.Resources.Resources.Database_Tools
        Me.BarSYSTEMSystemDbFunkcie.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BarSYSTEMSystemKonverzia), New DevExpress.XtraBars.LinkPersistInfo(Me.btnSynchronizovatRemoteZCentraly), New DevExpress.XtraBars.LinkPersistInfo(Me.BarSYSTEMSystemNaplnCiselniky), New DevExpress.XtraBars.LinkPersistInfo(Me.BarSYSTEMSystemKonverziaRocnych), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemHromadnaVlastnika), New DevExpress.XtraBars.LinkPersistInfo(Me.BarSYSTEMSystemDeleteConstraints), New DevExpress.XtraBars.LinkPersistInfo(Me.barButtonItemExport, True), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemZalohaDatabazy), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemPurgeDelete), New DevExpress.XtraBars.LinkPersistInfo(Me.BarSYSTEMSystemSpravaDP, True), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemSpravaTabuliek), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemSQLMonitor), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemSqlQueryBuilder)})
        Me.BarSYSTEMSystemDbFunkcie.Name = "BarSYSTEMSystemDbFunkcie"
        '
        'BarSYSTEMSystemKonverzia
        '
        resources.ApplyResources(Me.BarSYSTEMSystemKonverzia, "BarSYSTEMSystemKonverzia")
        Me.BarSYSTEMSystemKonverzia.Id = 4
        Me.BarSYSTEMSystemKonverzia.ImageOptions.Image = Global.ObneDor.Fw.Win.My.Resources.Resources.Database_Schema
        Me.BarSYSTEMSystemKonverzia.Name = "BarSYSTEMSystemKonverzia"
        '
        'btnSynchronizovatRemoteZCentraly
        '
        resources.ApplyResources(Me.btnSynchronizovatRemoteZCentraly, "btnSynchronizovatRemoteZCentraly")
        Me.btnSynchronizovatRemoteZCentraly.Id = 70
        Me.btnSynchronizovatRemoteZCentraly.ImageOptions.Image = Global.ObneDor.Fw.Win.My.Resources.Resources.addnewdatasource_16x16
        Me.btnSynchronizovatRemoteZCentraly.ImageOptions.LargeImage = Global.ObneDor.Fw.Win.My.Resources.Resources.addnewdatasource_32x32
        Me.btnSynchronizovatRemoteZCentraly.Name = "btnSynchronizovatRemoteZCentraly"
        '
        'BarSYSTEMSystemNaplnCiselniky
        '
        resources.ApplyResources(Me.BarSYSTEMSystemNaplnCiselniky, "BarSYSTEMSystemNaplnCiselniky")
        Me.BarSYSTEMSystemNaplnCiselniky.Id = 28
        Me.BarSYSTEMSystemNaplnCiselniky.ImageOptions.Image = Global.ObneDor.Fw.Win.My.Resources.Resources.Database_Wizard
        Me.BarSYSTEMSystemNaplnCiselniky.Name = "BarSYSTEMSystemNaplnCiselniky"
        '
        'BarSYSTEMSystemKonverziaRocnych
        '
        resources.ApplyResources(Me.BarSYSTEMSystemKonverziaRocnych, "BarSYSTEMSystemKonverziaRocnych")
        Me.BarSYSTEMSystemKonverziaRocnych.Id = 30
        Me.BarSYSTEMSystemKonverziaRocnych.ImageOptions.Image = Global.ObneDor.Fw.Win.My.Resources.Resources.DatabaseKonvRocne
        Me.BarSYSTEMSystemKonverziaRocnych.Name = "BarSYSTEMSystemKonverziaRocnych"
        '
        'BarButtonItemHromadnaVlastnika
        '
        resources.ApplyResources(Me.BarButtonItemHromadnaVlastnika, "BarButtonItemHromadnaVlastnika")
        Me.BarButtonItemHromadnaVlastnika.Id = 23
        Me.BarButtonItemHromadnaVlastnika.ImageOptions.Image = Global.ObneDor.Fw.Win.My.Resources.Resources.DatabaseInit
        Me.BarButtonItemHromadnaVlastnika.Name = "BarButtonItemHromadnaVlastnika"
        '
        'BarSYSTEMSystemDeleteConstraints
        '
        resources.ApplyResources(Me.BarSYSTEMSystemDeleteConstraints, "BarSYSTEMSystemDeleteConstraints")
        Me.BarSYSTEMSystemDeleteConstraints.Id = 51
        Me.BarSYSTEMSystemDeleteConstraints.ImageOptions.Image = Global.ObneDor.Fw.Win.My.Resources.Resources.DeleteConstraints
        Me.BarSYSTEMSystemDeleteConstraints.Name = "BarSYSTEMSystemDeleteConstraints"
        '
        'barButtonItemExport
        '
        resources.ApplyResources(Me.barButtonItemExport, "barButtonItemExport")
        Me.barButtonItemExport.Id = 17
        Me.barButtonItemExport.ImageOptions.Image = Global.ObneDor.Fw.Win.My.Resources.Resources.Database_Backup
        Me.barButtonItemExport.Name = "barButtonItemExport"
        '
        'BarButtonItemZalohaDatabazy
        '
        resources.ApplyResources(Me.BarButtonItemZalohaDatabazy, "BarButtonItemZalohaDatabazy")
        Me.BarButtonItemZalohaDatabazy.Id = 29
        Me.BarButtonItemZalohaDatabazy.ImageOptions.Image = Global.ObneDor.Fw.Win.My.Resources.Resources.Database_Save
        Me.BarButtonItemZalohaDatabazy.Name = "BarButtonItemZalohaDatabazy"
        '
        'BarButtonItemPurgeDelete
        '
        resources.ApplyResources(Me.BarButtonItemPurgeDelete, "BarButtonItemPurgeDelete")
        Me.BarButtonItemPurgeDelete.Id = 33
        Me.BarButtonItemPurgeDelete.ImageOptions.Image = Global.ObneDor.Fw.Win.My.Resources.Resources.table_row_delete
        Me.BarButtonItemPurgeDelete.Name = "BarButtonItemPurgeDelete"
        Me.BarButtonItemPurgeDelete.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        '
        'BarSYSTEMSystemSpravaDP
        '
        resources.ApplyResources(Me.BarSYSTEMSystemSpravaDP, "BarSYSTEMSystemSpravaDP")
        Me.BarSYSTEMSystemSpravaDP.Id = 18
        Me.BarSYSTEMSystemSpravaDP.ImageOptions.Image = Global.ObneDor.Fw.Win.My.Resources.Resources.Database_Options
        Me.BarSYSTEMSystemSpravaDP.Name = "BarSYSTEMSystemSpravaDP"
        '
        'BarButtonItemSpravaTabuliek
        '
        resources.ApplyResources(Me.BarButtonItemSpravaTabuliek, "BarButtonItemSpravaTabuliek")
        Me.BarButtonItemSpravaTabuliek.Id = 9
        Me.BarButtonItemSpravaTabuliek.ImageOptions.Image = Global.ObneDor.Fw.Win.My.Resources.Resources.dbTableOptions
        Me.BarButtonItemSpravaTabuliek.Name = "BarButtonItemSpravaTabuliek"
        '
        'BarButtonItemSQLMonitor
        '
        resources.ApplyResources(Me.BarButtonItemSQLMonitor, "BarButtonItemSQLMonitor")
        Me.BarButtonItemSQLMonitor.Id = 22
        Me.BarButtonItemSQLMonitor.ImageOptions.Image = Global.ObneDor.Fw.Win.My.Resources.Resources.Database_View
        Me.BarButtonItemSQLMonitor.Name = "BarButtonItemSQLMonitor"
        '
        'BarButtonItemSqlQueryBuilder
        '
        resources.ApplyResources(Me.BarButtonItemSqlQueryBuilder, "BarButtonItemSqlQueryBuilder")
        Me.BarButtonItemSqlQueryBuilder.Id = 58
        Me.BarButtonItemSqlQueryBuilder.Name = "BarButtonItemSqlQueryBuilder"
        '
        'BarSYSTEMSystemSpecialneFunkcie
        '
        resources.ApplyResources(Me.BarSYSTEMSystemSpecialneFunkcie, "BarSYSTEMSystemSpecialneFunkcie")
        Me.BarSYSTEMSystemSpecialneFunkcie.Id = 34
        Me.BarSYSTEMSystemSpecialneFunkcie.ImageOptions.Image = Global.ObneDor.Fw.Win.My.Resources.Resources.loadpagesetup_16x16
        Me.BarSYSTEMSystemSpecialneFunkcie.ImageOptions.LargeImage = Global.ObneDor.Fw.Win.My.Resources.Resources.loadpagesetup_32x32
        Me.BarSYSTEMSystemSpecialneFunkcie.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemHistoriaZmienZaznamov), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemHistoriaEmailov), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemHistoriaVseobecnychNotifikacii), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemSystemLock), New DevExpress.XtraBars.LinkPersistInfo(Me.BarSYSTEMSystemOptimalizaciaRychlosti), New DevExpress.XtraBars.LinkPersistInfo(Me.BarSYSTEMSystemSystemoveInformacie, True), New DevExpress.XtraBars.LinkPersistInfo(Me.BarSYSTEMSystemSpravaKonfSuborov), New DevExpress.XtraBars.LinkPersistInfo(Me.BarSYSTEMSystemVymazanieWindowsTemp), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemDelDxDll), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemDxExcel), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemServisnyMod, True)})
        Me.BarSYSTEMSystemSpecialneFunkcie.Name = "BarSYSTEMSystemSpecialneFunkcie"
        '
        'BarButtonItemHistoriaZmienZaznamov
        '
        resources.ApplyResources(Me.BarButtonItemHistoriaZmienZaznamov, "BarButtonItemHistoriaZmienZaznamov")
        Me.BarButtonItemHistoriaZmienZaznamov.Id = 19
        Me.BarButtonItemHistoriaZmienZaznamov.ImageOptions.Image = CType(resources.GetObject("BarButtonItemHistoriaZmienZaznamov.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItemHistoriaZmienZaznamov.Name = "BarButtonItemHistoriaZmienZaznamov"
        '
        'BarButtonItemHistoriaEmailov
        '
        resources.ApplyResources(Me.BarButtonItemHistoriaEmailov, "BarButtonItemHistoriaEmailov")
        Me.BarButtonItemHistoriaEmailov.Id = 68
        Me.BarButtonItemHistoriaEmailov.ImageOptions.Image = Global.ObneDor.Fw.Win.My.Resources.Resources.MailNew
        Me.BarButtonItemHistoriaEmailov.Name = "BarButtonItemHistoriaEmailov"
        '
        'BarButtonItemHistoriaVseobecnychNotifikacii
        '
        Me.BarButtonItemHistoriaVseobecnychNotifikacii.Caption = "História všeobecných notifikácií"
        Me.BarButtonItemHistoriaVseobecnychNotifikacii.Id = 510
        Me.BarButtonItemHistoriaVseobecnychNotifikacii.ImageOptions.Image = Global.ObneDor.Fw.Win.My.Resources.Resources.FolderMailInBox
        Me.BarButtonItemHistoriaVseobecnychNotifikacii.Name = "BarButtonItemHistoriaVseobecnychNotifikacii"
        '
        'BarButtonItemSystemLock
        '
        resources.ApplyResources(Me.BarButtonItemSystemLock, "BarButtonItemSystemLock")
        Me.BarButtonItemSystemLock.Id = 27
        Me.BarButtonItemSystemLock.ImageOptions.Image = Global.ObneDor.Fw.Win.My.Resources.Resources.lock_edit
        Me.BarButtonItemSystemLock.Name = "BarButtonItemSystemLock"
        '
        'BarSYSTEMSystemOptimalizaciaRychlosti
        '
        resources.ApplyResources(Me.BarSYSTEMSystemOptimalizaciaRychlosti, "BarSYSTEMSystemOptimalizaciaRychlosti")
        Me.BarSYSTEMSystemOptimalizaciaRychlosti.Id = 11
        Me.BarSYSTEMSystemOptimalizaciaRychlosti.ImageOptions.Image = CType(resources.GetObject("BarSYSTEMSystemOptimalizaciaRychlosti.ImageOptions.Image"), System.Drawing.Image)
        Me.BarSYSTEMSystemOptimalizaciaRychlosti.ImageOptions.LargeImage = CType(resources.GetObject("BarSYSTEMSystemOptimalizaciaRychlosti.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BarSYSTEMSystemOptimalizaciaRychlosti.Name = "BarSYSTEMSystemOptimalizaciaRychlosti"
        '
        'BarSYSTEMSystemSystemoveInformacie
        '
        resources.ApplyResources(Me.BarSYSTEMSystemSystemoveInformacie, "BarSYSTEMSystemSystemoveInformacie")
        Me.BarSYSTEMSystemSystemoveInformacie.Id = 6
        Me.BarSYSTEMSystemSystemoveInformacie.ImageOptions.Image = Global.ObneDor.Fw.Win.My.Resources.Resources.Action_AboutInfo
        Me.BarSYSTEMSystemSystemoveInformacie.Name = "BarSYSTEMSystemSystemoveInformacie"
        '
        'BarSYSTEMSystemSpravaKonfSuborov
        '
        resources.ApplyResources(Me.BarSYSTEMSystemSpravaKonfSuborov, "BarSYSTEMSystemSpravaKonfSuborov")
        Me.BarSYSTEMSystemSpravaKonfSuborov.Id = 45
        Me.BarSYSTEMSystemSpravaKonfSuborov.ImageOptions.Image = Global.ObneDor.Fw.Win.My.Resources.Resources.order_properties
        Me.BarSYSTEMSystemSpravaKonfSuborov.Name = "BarSYSTEMSystemSpravaKonfSuborov"
        '
        'BarSYSTEMSystemVymazanieWindowsTemp
        '
        resources.ApplyResources(Me.BarSYSTEMSystemVymazanieWindowsTemp, "BarSYSTEMSystemVymazanieWindowsTemp")
        Me.BarSYSTEMSystemVymazanieWindowsTemp.Id = 46
        Me.BarSYSTEMSystemVymazanieWindowsTemp.ImageOptions.Image = CType(resources.GetObject("BarSYSTEMSystemVymazanieWindowsTemp.ImageOptions.Image"), System.Drawing.Image)
        Me.BarSYSTEMSystemVymazanieWindowsTemp.ImageOptions.LargeImage = CType(resources.GetObject("BarSYSTEMSystemVymazanieWindowsTemp.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BarSYSTEMSystemVymazanieWindowsTemp.Name = "BarSYSTEMSystemVymazanieWindowsTemp"
        '
        'BarButtonItemDelDxDll
        '
        resources.ApplyResources(Me.BarButtonItemDelDxDll, "BarButtonItemDelDxDll")
        Me.BarButtonItemDelDxDll.Id = 50
        Me.BarButtonItemDelDxDll.Name = "BarButtonItemDelDxDll"
        Me.BarButtonItemDelDxDll.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        '
        'BarButtonItemDxExcel
        '
        resources.ApplyResources(Me.BarButtonItemDxExcel, "BarButtonItemDxExcel")
        Me.BarButtonItemDxExcel.Id = 55
        Me.BarButtonItemDxExcel.ImageOptions.Image = CType(resources.GetObject("BarButtonItemDxExcel.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItemDxExcel.ImageOptions.LargeImage = CType(resources.GetObject("BarButtonItemDxExcel.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BarButtonItemDxExcel.Name = "BarButtonItemDxExcel"
        '
        'BarButtonItemServisnyMod
        '
        resources.ApplyResources(Me.BarButtonItemServisnyMod, "BarButtonItemServisnyMod")
        Me.BarButtonItemServisnyMod.Id = 54
        Me.BarButtonItemServisnyMod.ImageOptions.Image = Global.ObneDor.Fw.Win.My.Resources.Resources.ide_16x16
        Me.BarButtonItemServisnyMod.Name = "BarButtonItemServisnyMod"
        '
        'BarSYSTEMSystemVzhlad
        '
        resources.ApplyResources(Me.BarSYSTEMSystemVzhlad, "BarSYSTEMSystemVzhlad")
        Me.BarSYSTEMSystemVzhlad.Id = 4
        Me.BarSYSTEMSystemVzhlad.ImageOptions.Image = Global.ObneDor.Fw.Win.My.Resources.Resources.Action_ChooseSkin
        Me.BarSYSTEMSystemVzhlad.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BarHeaderItem1), New DevExpress.XtraBars.LinkPersistInfo(Me.SkinDropDownButtonItem1), New DevExpress.XtraBars.LinkPersistInfo(Me.BarHeaderItem2), New DevExpress.XtraBars.LinkPersistInfo(Me.SkinPaletteDropDownButtonItem1), New DevExpress.XtraBars.LinkPersistInfo(Me.BarHeaderItem3), New DevExpress.XtraBars.LinkPersistInfo(Me.BarSYSTEMSystemColorMixer), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemSkinRDP), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemFontvApp, True), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemResetFontu)})
        Me.BarSYSTEMSystemVzhlad.Name = "BarSYSTEMSystemVzhlad"
        '
        'BarHeaderItem1
        '
        resources.ApplyResources(Me.BarHeaderItem1, "BarHeaderItem1")
        Me.BarHeaderItem1.Id = 64
        Me.BarHeaderItem1.Name = "BarHeaderItem1"
        '
        'SkinDropDownButtonItem1
        '
        Me.SkinDropDownButtonItem1.Id = 62
        Me.SkinDropDownButtonItem1.Name = "SkinDropDownButtonItem1"
        '
        'BarHeaderItem2
        '
        resources.ApplyResources(Me.BarHeaderItem2, "BarHeaderItem2")
        Me.BarHeaderItem2.Id = 65
        Me.BarHeaderItem2.Name = "BarHeaderItem2"
        '
        'SkinPaletteDropDownButtonItem1
        '
        Me.SkinPaletteDropDownButtonItem1.Enabled = False
        Me.SkinPaletteDropDownButtonItem1.Id = 63
        Me.SkinPaletteDropDownButtonItem1.Name = "SkinPaletteDropDownButtonItem1"
        '
        'BarHeaderItem3
        '
        resources.ApplyResources(Me.BarHeaderItem3, "BarHeaderItem3")
        Me.BarHeaderItem3.Id = 66
        Me.BarHeaderItem3.Name = "BarHeaderItem3"
        '
        'BarSYSTEMSystemColorMixer
        '
        resources.ApplyResources(Me.BarSYSTEMSystemColorMixer, "BarSYSTEMSystemColorMixer")
        Me.BarSYSTEMSystemColorMixer.Id = 31
        Me.BarSYSTEMSystemColorMixer.ImageOptions.Image = CType(resources.GetObject("BarSYSTEMSystemColorMixer.ImageOptions.Image"), System.Drawing.Image)
        Me.BarSYSTEMSystemColorMixer.ImageOptions.LargeImage = CType(resources.GetObject("BarSYSTEMSystemColorMixer.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BarSYSTEMSystemColorMixer.Name = "BarSYSTEMSystemColorMixer"
        '
        'BarButtonItemSkinRDP
        '
        Me.BarButtonItemSkinRDP.ButtonStyle = DevExpress.XtraBars.BarButtonStyle.Check
        resources.ApplyResources(Me.BarButtonItemSkinRDP, "BarButtonItemSkinRDP")
        Me.BarButtonItemSkinRDP.Id = 59
        Me.BarButtonItemSkinRDP.ImageOptions.Image = CType(resources.GetObject("BarButtonItemSkinRDP.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItemSkinRDP.ImageOptions.LargeImage = CType(resources.GetObject("BarButtonItemSkinRDP.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BarButtonItemSkinRDP.Name = "BarButtonItemSkinRDP"
        '
        'BarButtonItemFontvApp
        '
        resources.ApplyResources(Me.BarButtonItemFontvApp, "BarButtonItemFontvApp")
        Me.BarButtonItemFontvApp.Id = 32
        Me.BarButtonItemFontvApp.ImageOptions.Image = Global.ObneDor.Fw.Win.My.Resources.Resources.fontsize
        Me.BarButtonItemFontvApp.Name = "BarButtonItemFontvApp"
        '
        'BarButtonItemResetFontu
        '
        resources.ApplyResources(Me.BarButtonItemResetFontu, "BarButtonItemResetFontu")
        Me.BarButtonItemResetFontu.Id = 69
        Me.BarButtonItemResetFontu.Name = "BarButtonItemResetFontu"
        '
        'BarButtonItemResetProstredia
        '
        resources.ApplyResources(Me.BarButtonItemResetProstredia, "BarButtonItemResetProstredia")
        Me.BarButtonItemResetProstredia.Id = 67
        Me.BarButtonItemResetProstredia.Name = "BarButtonItemResetProstredia"
        Me.BarButtonItemResetProstredia.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        '
        'BarSYSTEMSystemSkryt
        '
        resources.ApplyResources(Me.BarSYSTEMSystemSkryt, "BarSYSTEMSystemSkryt")
        Me.BarSYSTEMSystemSkryt.Id = 21
        Me.BarSYSTEMSystemSkryt.ImageOptions.Image = Global.ObneDor.Fw.Win.My.Resources.Resources.Action_Deny
        Me.BarSYSTEMSystemSkryt.Name = "BarSYSTEMSystemSkryt"
        '
        'BarSubItemZastupovanie
        '
        resources.ApplyResources(Me.BarSubItemZastupovanie, "BarSubItemZastupovanie")
        Me.BarSubItemZastupovanie.Id = 56
        Me.BarSubItemZastupovanie.ImageOptions.Image = Global.ObneDor.Fw.Win.My.Resources.Resources.borole_16x16
        Me.BarSubItemZastupovanie.Name = "BarSubItemZastupovanie"
        '
        'BarSYSTEMSystemOdhlasenie
        '
        resources.ApplyResources(Me.BarSYSTEMSystemOdhlasenie, "BarSYSTEMSystemOdhlasenie")
        Me.BarSYSTEMSystemOdhlasenie.Id = 43
        Me.BarSYSTEMSystemOdhlasenie.ImageOptions.Image = CType(resources.GetObject("BarSYSTEMSystemOdhlasenie.ImageOptions.Image"), System.Drawing.Image)
        Me.BarSYSTEMSystemOdhlasenie.ImageOptions.LargeImage = CType(resources.GetObject("BarSYSTEMSystemOdhlasenie.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BarSYSTEMSystemOdhlasenie.Name = "BarSYSTEMSystemOdhlasenie"
        '
        'BarSYSTEMSystemKoniec
        '
        resources.ApplyResources(Me.BarSYSTEMSystemKoniec, "BarSYSTEMSystemKoniec")
        Me.BarSYSTEMSystemKoniec.Id = 3
        Me.BarSYSTEMSystemKoniec.ImageOptions.Image = Global.ObneDor.Fw.Win.My.Resources.Resources.Action_Close
        Me.BarSYSTEMSystemKoniec.Name = "BarSYSTEMSystemKoniec"
        '
        'BarSYSTEMPomoc
        '
        resources.ApplyResources(Me.BarSYSTEMPomoc, "BarSYSTEMPomoc")
        Me.BarSYSTEMPomoc.Id = 7
        Me.BarSYSTEMPomoc.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BarSYSTEMSystemPrirucka), New DevExpress.XtraBars.LinkPersistInfo(Me.BarSYSTEMSystemHistoriaZmien), New DevExpress.XtraBars.LinkPersistInfo(Me.BarSYSTEMSystemKontrolaAktualizacie), New DevExpress.XtraBars.LinkPersistInfo(Me.BarSYSTEMSystemVzdialenaPomoc), New DevExpress.XtraBars.LinkPersistInfo(Me.BarSYSTEMSystemOAplikacii, True)})
        Me.BarSYSTEMPomoc.Name = "BarSYSTEMPomoc"
        '
        'BarSYSTEMSystemPrirucka
        '
        resources.ApplyResources(Me.BarSYSTEMSystemPrirucka, "BarSYSTEMSystemPrirucka")
        Me.BarSYSTEMSystemPrirucka.Id = 20
        Me.BarSYSTEMSystemPrirucka.ImageOptions.Image = CType(resources.GetObject("BarSYSTEMSystemPrirucka.ImageOptions.Image"), System.Drawing.Image)
        Me.BarSYSTEMSystemPrirucka.Name = "BarSYSTEMSystemPrirucka"
        '
        'BarSYSTEMSystemHistoriaZmien
        '
        resources.ApplyResources(Me.BarSYSTEMSystemHistoriaZmien, "BarSYSTEMSystemHistoriaZmien")
        Me.BarSYSTEMSystemHistoriaZmien.Id = 15
        Me.BarSYSTEMSystemHistoriaZmien.ImageOptions.Image = Global.ObneDor.Fw.Win.My.Resources.Resources.NewsNew
        Me.BarSYSTEMSystemHistoriaZmien.Name = "BarSYSTEMSystemHistoriaZmien"
        '
        'BarSYSTEMSystemKontrolaAktualizacie
        '
        resources.ApplyResources(Me.BarSYSTEMSystemKontrolaAktualizacie, "BarSYSTEMSystemKontrolaAktualizacie")
        Me.BarSYSTEMSystemKontrolaAktualizacie.Id = 14
        Me.BarSYSTEMSystemKontrolaAktualizacie.ImageOptions.Image = Global.ObneDor.Fw.Win.My.Resources.Resources.State_Validation_Valid1
        Me.BarSYSTEMSystemKontrolaAktualizacie.Name = "BarSYSTEMSystemKontrolaAktualizacie"
        '
        'BarSYSTEMSystemVzdialenaPomoc
        '
        resources.ApplyResources(Me.BarSYSTEMSystemVzdialenaPomoc, "BarSYSTEMSystemVzdialenaPomoc")
        Me.BarSYSTEMSystemVzdialenaPomoc.Id = 8
        Me.BarSYSTEMSystemVzdialenaPomoc.ImageOptions.Image = Global.ObneDor.Fw.Win.My.Resources.Resources.tv5m
        Me.BarSYSTEMSystemVzdialenaPomoc.Name = "BarSYSTEMSystemVzdialenaPomoc"
        '
        'BarSYSTEMSystemOAplikacii
        '
        resources.ApplyResources(Me.BarSYSTEMSystemOAplikacii, "BarSYSTEMSystemOAplikacii")
        Me.BarSYSTEMSystemOAplikacii.Id = 5
        Me.BarSYSTEMSystemOAplikacii.ImageOptions.Image = Global.ObneDor.Fw.Win.My.Resources.Resources.NovyObneDor
        Me.BarSYSTEMSystemOAplikacii.Name = "BarSYSTEMSystemOAplikacii"
        '
        'BarSYSTEMVyvojar
        '
        resources.ApplyResources(Me.BarSYSTEMVyvojar, "BarSYSTEMVyvojar")
        Me.BarSYSTEMVyvojar.Id = 12
        Me.BarSYSTEMVyvojar.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BarSYSTEMVyvojarOknoVyvojara), New DevExpress.XtraBars.LinkPersistInfo(Me.BarSYSTEMVyvojarGodMode), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItem1), New DevExpress.XtraBars.LinkPersistInfo(Me.BarSYSTEMProjektTimer)})
        Me.BarSYSTEMVyvojar.Name = "BarSYSTEMVyvojar"
        Me.BarSYSTEMVyvojar.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        '
        'BarSYSTEMVyvojarOknoVyvojara
        '
        resources.ApplyResources(Me.BarSYSTEMVyvojarOknoVyvojara, "BarSYSTEMVyvojarOknoVyvojara")
        Me.BarSYSTEMVyvojarOknoVyvojara.Id = 13
        Me.BarSYSTEMVyvojarOknoVyvojara.Name = "BarSYSTEMVyvojarOknoVyvojara"
        '
        'BarSYSTEMVyvojarGodMode
        '
        resources.ApplyResources(Me.BarSYSTEMVyvojarGodMode, "BarSYSTEMVyvojarGodMode")
        Me.BarSYSTEMVyvojarGodMode.Id = 60
        Me.BarSYSTEMVyvojarGodMode.ImageOptions.Image = CType(resources.GetObject("BarSYSTEMVyvojarGodMode.ImageOptions.Image"), System.Drawing.Image)
        Me.BarSYSTEMVyvojarGodMode.ImageOptions.LargeImage = CType(resources.GetObject("BarSYSTEMVyvojarGodMode.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BarSYSTEMVyvojarGodMode.Name = "BarSYSTEMVyvojarGodMode"
        '
        'BarButtonItem1
        '
        resources.ApplyResources(Me.BarButtonItem1, "BarButtonItem1")
        Me.BarButtonItem1.Id = 16
        Me.BarButtonItem1.Name = "BarButtonItem1"
        '
        'BarSYSTEMProjektTimer
        '
        resources.ApplyResources(Me.BarSYSTEMProjektTimer, "BarSYSTEMProjektTimer")
        Me.BarSYSTEMProjektTimer.Id = 48
        Me.BarSYSTEMProjektTimer.Name = "BarSYSTEMProjektTimer"
        '
        'BarStatus
        '
        Me.BarStatus.BarName = "Status bar"
        Me.BarStatus.CanDockStyle = DevExpress.XtraBars.BarCanDockStyle.Bottom
        Me.BarStatus.DockCol = 0
        Me.BarStatus.DockRow = 0
        Me.BarStatus.DockStyle = DevExpress.XtraBars.BarDockStyle.Bottom
        Me.BarStatus.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.Width, Me.BarStaticItemServisVyvojarMod, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.Width, Me.BarStaticItemUzivatel, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemLanguage), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.Width, Me.BarStaticItemDatabase, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.Width, Me.BarStaticItemVerziaCaption, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph)})
        Me.BarStatus.OptionsBar.AllowQuickCustomization = False
        Me.BarStatus.OptionsBar.DrawDragBorder = False
        Me.BarStatus.OptionsBar.UseWholeRow = True
        resources.ApplyResources(Me.BarStatus, "BarStatus")
        '
        'BarStaticItemServisVyvojarMod
        '
        Me.BarStaticItemServisVyvojarMod.Id = 52
        Me.BarStaticItemServisVyvojarMod.ImageOptions.Image = Global.ObneDor.Fw.Win.My.Resources.Resources.ide_16x16
        Me.BarStaticItemServisVyvojarMod.Name = "BarStaticItemServisVyvojarMod"
        Me.BarStaticItemServisVyvojarMod.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        Me.BarStaticItemServisVyvojarMod.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        '
        'BarStaticItemUzivatel
        '
        resources.ApplyResources(Me.BarStaticItemUzivatel, "BarStaticItemUzivatel")
        Me.BarStaticItemUzivatel.Id = 1
        Me.BarStaticItemUzivatel.ImageOptions.Image = Global.ObneDor.Fw.Win.My.Resources.Resources.BO_User
        Me.BarStaticItemUzivatel.Name = "BarStaticItemUzivatel"
        Me.BarStaticItemUzivatel.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'BarButtonItemLanguage
        '
        resources.ApplyResources(Me.BarButtonItemLanguage, "BarButtonItemLanguage")
        Me.BarButtonItemLanguage.Id = 24
        Me.BarButtonItemLanguage.ImageOptions.Image = Global.ObneDor.Fw.Win.My.Resources.Resources.Flag_SK
        Me.BarButtonItemLanguage.Name = "BarButtonItemLanguage"
        '
        'BarStaticItemDatabase
        '
        Me.BarStaticItemDatabase.Id = 3
        Me.BarStaticItemDatabase.ImageOptions.Image = Global.ObneDor.Fw.Win.My.Resources.Resources.Database
        Me.BarStaticItemDatabase.Name = "BarStaticItemDatabase"
        Me.BarStaticItemDatabase.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'BarStaticItemVerziaCaption
        '
        Me.BarStaticItemVerziaCaption.Id = 2
        Me.BarStaticItemVerziaCaption.ImageOptions.Image = Global.ObneDor.Fw.Win.My.Resources.Resources.Action_AboutInfo
        Me.BarStaticItemVerziaCaption.Name = "BarStaticItemVerziaCaption"
        Me.BarStaticItemVerziaCaption.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'barToolMain
        '
        Me.barToolMain.BarName = "Custom 4"
        Me.barToolMain.DockCol = 0
        Me.barToolMain.DockRow = 1
        Me.barToolMain.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        resources.ApplyResources(Me.barToolMain, "barToolMain")
        Me.barToolMain.Visible = False
        '
        'barDockControlTop
        '
        Me.barDockControlTop.CausesValidation = False
        resources.ApplyResources(Me.barDockControlTop, "barDockControlTop")
        Me.barDockControlTop.Manager = Me.BarManagerMdi
        '
        'barDockControlBottom
        '
        Me.barDockControlBottom.CausesValidation = False
        resources.ApplyResources(Me.barDockControlBottom, "barDockControlBottom")
        Me.barDockControlBottom.Manager = Me.BarManagerMdi
        '
        'barDockControlLeft
        '
        Me.barDockControlLeft.CausesValidation = False
        resources.ApplyResources(Me.barDockControlLeft, "barDockControlLeft")
        Me.barDockControlLeft.Manager = Me.BarManagerMdi
        '
        'barDockControlRight
        '
        Me.barDockControlRight.CausesValidation = False
        resources.ApplyResources(Me.barDockControlRight, "barDockControlRight")
        Me.barDockControlRight.Manager = Me.BarManagerMdi
        '
        'BarButtonItemCT
        '
        resources.ApplyResources(Me.BarButtonItemCT, "BarButtonItemCT")
        Me.BarButtonItemCT.Id = 35
        Me.BarButtonItemCT.Name = "BarButtonItemCT"
        Me.BarButtonItemCT.Tag = "1"
        '
        'BarButtonItemCAT
        '
        resources.ApplyResources(Me.BarButtonItemCAT, "BarButtonItemCAT")
        Me.BarButtonItemCAT.Id = 36
        Me.BarButtonItemCAT.Name = "BarButtonItemCAT"
        Me.BarButtonItemCAT.Tag = "2"
        '
        'BarButtonItemCATBT
        '
        resources.ApplyResources(Me.BarButtonItemCATBT, "BarButtonItemCATBT")
        Me.BarButtonItemCATBT.Id = 37
        Me.BarButtonItemCATBT.Name = "BarButtonItemCATBT"
        Me.BarButtonItemCATBT.Tag = "3"
        '
        'BarButtonItemTH
        '
        resources.ApplyResources(Me.BarButtonItemTH, "BarButtonItemTH")
        Me.BarButtonItemTH.Id = 38
        Me.BarButtonItemTH.Name = "BarButtonItemTH"
        Me.BarButtonItemTH.Tag = "4"
        '
        'BarButtonItemTV
        '
        resources.ApplyResources(Me.BarButtonItemTV, "BarButtonItemTV")
        Me.BarButtonItemTV.Id = 39
        Me.BarButtonItemTV.Name = "BarButtonItemTV"
        Me.BarButtonItemTV.Tag = "5"
        '
        'BarButtonItemPAP
        '
        resources.ApplyResources(Me.BarButtonItemPAP, "BarButtonItemPAP")
        Me.BarButtonItemPAP.Id = 41
        Me.BarButtonItemPAP.Name = "BarButtonItemPAP"
        Me.BarButtonItemPAP.Tag = "6"
        '
        'BarButtonItemCPNP
        '
        resources.ApplyResources(Me.BarButtonItemCPNP, "BarButtonItemCPNP")
        Me.BarButtonItemCPNP.Id = 42
        Me.BarButtonItemCPNP.Name = "BarButtonItemCPNP"
        Me.BarButtonItemCPNP.Tag = "7"
        '
        'BarButtonItemWebID
        '
        resources.ApplyResources(Me.BarButtonItemWebID, "BarButtonItemWebID")
        Me.BarButtonItemWebID.Id = 44
        Me.BarButtonItemWebID.Name = "BarButtonItemWebID"
        '
        'BarCheckItem1
        '
        resources.ApplyResources(Me.BarCheckItem1, "BarCheckItem1")
        Me.BarCheckItem1.Id = 49
        Me.BarCheckItem1.Name = "BarCheckItem1"
        '
        'NotifyIconSilentMode
        '
        Me.NotifyIconSilentMode.BalloonTipIcon = System.Windows.Forms.ToolTipIcon.Info
        Me.NotifyIconSilentMode.ContextMenuStrip = Me.ContextMenuStripSilentMode
        resources.ApplyResources(Me.NotifyIconSilentMode, "NotifyIconSilentMode")
        '
        'ContextMenuStripSilentMode
        '
        Me.ContextMenuStripSilentMode.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.ContextMenuStripSilentMode.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItemOtvoritHlavneOkno, Me.ToolStripMenuItemSkrytHlavneOkno, Me.ToolStripMenuItemKoniec})
        Me.ContextMenuStripSilentMode.Name = "ContextMenuStripSilentMode"
        resources.ApplyResources(Me.ContextMenuStripSilentMode, "ContextMenuStripSilentMode")
        '
        'ToolStripMenuItemOtvoritHlavneOkno
        '
        resources.ApplyResources(Me.ToolStripMenuItemOtvoritHlavneOkno, "ToolStripMenuItemOtvoritHlavneOkno")
        Me.ToolStripMenuItemOtvoritHlavneOkno.Name = "ToolStripMenuItemOtvoritHlavneOkno"
        '
        'ToolStripMenuItemSkrytHlavneOkno
        '
        Me.ToolStripMenuItemSkrytHlavneOkno.Name = "ToolStripMenuItemSkrytHlavneOkno"
        resources.ApplyResources(Me.ToolStripMenuItemSkrytHlavneOkno, "ToolStripMenuItemSkrytHlavneOkno")
        '
        'ToolStripMenuItemKoniec
        '
        Me.ToolStripMenuItemKoniec.Name = "ToolStripMenuItemKoniec"
        resources.ApplyResources(Me.ToolStripMenuItemKoniec, "ToolStripMenuItemKoniec")
        '
        'DocumentManagerMain
        '
        Me.DocumentManagerMain.MdiParent = Me
        Me.DocumentManagerMain.MenuManager = Me.BarManagerMdi
        Me.DocumentManagerMain.View = Me.TabbedViewMain
        Me.DocumentManagerMain.ViewCollection.AddRange(New DevExpress.XtraBars.Docking2010.Views.BaseView() {Me.TabbedViewMain})
        '
        'TabbedViewMain
        '
        Me.TabbedViewMain.UzNacitane = False
        '
        'DockManager1
        '
        Me.DockManager1.AutoHideContainers.AddRange(New DevExpress.XtraBars.Docking.AutoHideContainer() {Me.hideContainerLeft})
        Me.DockManager1.Form = Me
        Me.DockManager1.TopZIndexControls.AddRange(New String() {"DevExpress.XtraBars.BarDockControl", "DevExpress.XtraBars.StandaloneBarDockControl", "System.Windows.Forms.StatusBar", "System.Windows.Forms.MenuStrip", "System.Windows.Forms.StatusStrip", "DevExpress.XtraBars.Ribbon.RibbonStatusBar", "DevExpress.XtraBars.Ribbon.RibbonControl", "DevExpress.XtraBars.Navigation.OfficeNavigationBar", "DevExpress.XtraBars.Navigation.TileNavPane", "DevExpress.XtraBars.TabFormControl"})
        '
        'hideContainerLeft
        '
        Me.hideContainerLeft.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.hideContainerLeft.Controls.Add(Me.DockPanelNavigacia)
        resources.ApplyResources(Me.hideContainerLeft, "hideContainerLeft")
        Me.hideContainerLeft.Name = "hideContainerLeft"
        '
        'DockPanelNavigacia
        '
        Me.DockPanelNavigacia.Controls.Add(Me.DockPanel1_Container)
        Me.DockPanelNavigacia.Dock = DevExpress.XtraBars.Docking.DockingStyle.Left
        Me.DockPanelNavigacia.FloatSize = New System.Drawing.Size(200, 600)
        resources.ApplyResources(Me.DockPanelNavigacia, "DockPanelNavigacia")
        Me.DockPanelNavigacia.ID = New System.Guid("93a7aa85-6b18-4c89-acb5-e49d6ac7be78")
        Me.DockPanelNavigacia.Name = "DockPanelNavigacia"
        Me.DockPanelNavigacia.Options.AllowDockAsTabbedDocument = False
        Me.DockPanelNavigacia.Options.AllowDockFill = False
        Me.DockPanelNavigacia.Options.FloatOnDblClick = False
        Me.DockPanelNavigacia.Options.ShowCloseButton = False
        Me.DockPanelNavigacia.Options.ShowMaximizeButton = False
        Me.DockPanelNavigacia.OriginalSize = New System.Drawing.Size(200, 200)
        Me.DockPanelNavigacia.SavedDock = DevExpress.XtraBars.Docking.DockingStyle.Left
        Me.DockPanelNavigacia.SavedIndex = 0
        Me.DockPanelNavigacia.Visibility = DevExpress.XtraBars.Docking.DockVisibility.AutoHide
        '
        'DockPanel1_Container
        '
        resources.ApplyResources(Me.DockPanel1_Container, "DockPanel1_Container")
        Me.DockPanel1_Container.Name = "DockPanel1_Container"
        '
        'bMDIMain
        '
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.hideContainerLeft)
        Me.Controls.Add(Me.barDockControlLeft)
        Me.Controls.Add(Me.barDockControlRight)
        Me.Controls.Add(Me.barDockControlBottom)
        Me.Controls.Add(Me.barDockControlTop)
        Me.IsMdiContainer = True
        Me.Name = "bMDIMain"
        CType(Me.BarManagerMdi, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ContextMenuStripSilentMode.ResumeLayout(False)
        CType(Me.DocumentManagerMain, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TabbedViewMain, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DockManager1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.hideContainerLeft.ResumeLayout(False)
        Me.DockPanelNavigacia.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
