Partial Class uPanelGridOrganizacia
    Inherits ObneDor.Fw.Win.uPanelGrid

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(uPanelGridOrganizacia))
        Me.BarOasis = New DevExpress.XtraBars.Bar
        Me.BarButtonPivotOasis = New DevExpress.XtraBars.BarButtonItem
        Me.BarButtonImportObratyPohladavky = New DevExpress.XtraBars.BarButtonItem
        Me.BarButtonFinstat = New DevExpress.XtraBars.BarButtonItem
        Me.BarButtonItemLicencie = New DevExpress.XtraBars.BarButtonItem
        Me.BarButtonItemPripadyAkoUcastnik = New DevExpress.XtraBars.BarButtonItem
        Me.BarEditItemNeplatni = New DevExpress.XtraBars.BarEditItem
        Me.RepositoryItemCheckEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
        Me.BarButtonItemPrevodOrg = New DevExpress.XtraBars.BarButtonItem
        Me.BarButtonItem1 = New DevExpress.XtraBars.BarButtonItem
        Me.BarButtonItemWebUdaje = New DevExpress.XtraBars.BarButtonItem
        Me.BarButtonItemAktualizovatzVFP = New DevExpress.XtraBars.BarButtonItem
        Me.BarButtonItemZmenKlient = New DevExpress.XtraBars.BarButtonItem
        Me.BarButtonItemSchvalit = New DevExpress.XtraBars.BarButtonItem
        Me.BarButtonItem4 = New DevExpress.XtraBars.BarButtonItem
        Me.BarButtonItemMapaZobrazit = New DevExpress.XtraBars.BarButtonItem
        Me.BarButtonItemSERVIS_DuplicityICO = New DevExpress.XtraBars.BarButtonItem
        Me.BarButtonItemSERVIS_VymazatOznacenie = New DevExpress.XtraBars.BarButtonItem
        Me.BarButtonItemZapisDoSF = New DevExpress.XtraBars.BarButtonItem
        Me.BarButtonItemAktKrajOkres = New DevExpress.XtraBars.BarButtonItem
        Me.BarButtonItemGenerovatXML = New DevExpress.XtraBars.BarButtonItem
        Me.BarButtonItemZaraditWebObchod = New DevExpress.XtraBars.BarButtonItem
        Me.BarButtonItemOdoslatSMS = New DevExpress.XtraBars.BarButtonItem
        Me.BarButtonItemFinstatStatistiky = New DevExpress.XtraBars.BarButtonItem
        Me.BarButtonItemMesacneTrzbyOrganizacii = New DevExpress.XtraBars.BarButtonItem
        Me.BarButtonItemTrzba90Dni = New DevExpress.XtraBars.BarButtonItem
        Me.barbtnZobrazenieDuplOrg = New DevExpress.XtraBars.BarButtonItem
        Me.BarButtonItemExportXLS = New DevExpress.XtraBars.BarButtonItem
        Me.BarButtonItemPrepocetObratuAZlavy = New DevExpress.XtraBars.BarButtonItem
        Me.BarButtonItemAktualizovatMSSQL = New DevExpress.XtraBars.BarButtonItem
        Me.BarButtonItemMapaZodpovednyMatSkup = New DevExpress.XtraBars.BarButtonItem
        Me.BarButtonItem2 = New DevExpress.XtraBars.BarButtonItem
        Me.BarButtonItemGenerovatXmlRalvevio = New DevExpress.XtraBars.BarButtonItem
        Me.BarButtonItemPiraditGPS = New DevExpress.XtraBars.BarButtonItem
        Me.BarButtonItemKontrolaBU = New DevExpress.XtraBars.BarButtonItem
        Me.BarHeaderItem1 = New DevExpress.XtraBars.BarHeaderItem
        Me.BarHeaderItem2 = New DevExpress.XtraBars.BarHeaderItem
        Me.BarHeaderItem3 = New DevExpress.XtraBars.BarHeaderItem
        Me.BarButtonItemFinstatZakladneUdaje = New DevExpress.XtraBars.BarButtonItem
        CType(Me.BarManagerGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridControl, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BPopupMenuGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BPopupMenuMail, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BPopupMenuNovyCopy, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemCheckEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BarManagerGrid
        '
        Me.BarManagerGrid.Bars.AddRange(New DevExpress.XtraBars.Bar() {Me.BarOasis})
        Me.BarManagerGrid.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.BarButtonPivotOasis, Me.BarButtonImportObratyPohladavky, Me.BarButtonItemPrevodOrg, Me.BarButtonFinstat, Me.BarButtonItem1, Me.BarButtonItemLicencie, Me.BarButtonItemWebUdaje, Me.BarButtonItemAktualizovatzVFP, Me.BarButtonItemPripadyAkoUcastnik, Me.BarButtonItemZmenKlient, Me.BarButtonItemSchvalit, Me.BarButtonItem4, Me.BarButtonItemMapaZobrazit, Me.BarButtonItemSERVIS_DuplicityICO, Me.BarButtonItemSERVIS_VymazatOznacenie, Me.BarButtonItemZapisDoSF, Me.BarButtonItemAktKrajOkres, Me.BarButtonItemGenerovatXML, Me.BarButtonItemZaraditWebObchod, Me.BarButtonItemOdoslatSMS, Me.BarButtonItemFinstatStatistiky, Me.BarEditItemNeplatni, Me.BarButtonItemMesacneTrzbyOrganizacii, Me.BarButtonItemTrzba90Dni, Me.barbtnZobrazenieDuplOrg, Me.BarButtonItemExportXLS, Me.BarButtonItemPrepocetObratuAZlavy, Me.BarButtonItemAktualizovatMSSQL, Me.BarButtonItemMapaZodpovednyMatSkup, Me.BarButtonItem2, Me.BarButtonItemGenerovatXmlRalvevio, Me.BarButtonItemPiraditGPS, Me.BarButtonItemKontrolaBU, Me.BarHeaderItem1, Me.BarHeaderItem2, Me.BarHeaderItem3, Me.BarButtonItemFinstatZakladneUdaje})
        Me.BarManagerGrid.MaxItemId = 75
        Me.BarManagerGrid.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemCheckEdit1})
        '
        'BarHlavny
        '
        Me.BarHlavny.DockRow = 0
        Me.BarHlavny.OptionsBar.AllowQuickCustomization = False
        Me.BarHlavny.OptionsBar.DisableClose = True
        Me.BarHlavny.OptionsBar.DisableCustomization = True
        Me.BarHlavny.OptionsBar.DrawBorder = False
        Me.BarHlavny.OptionsBar.DrawDragBorder = False
        Me.BarHlavny.OptionsBar.UseWholeRow = True
        '
        'BarStatic
        '
        Me.BarStatic.OptionsBar.AllowQuickCustomization = False
        Me.BarStatic.OptionsBar.DrawBorder = False
        Me.BarStatic.OptionsBar.DrawDragBorder = False
        Me.BarStatic.OptionsBar.UseWholeRow = True
        '
        'GridControl
        '
        Me.GridControl.EmbeddedNavigator.AllowHtmlTextInToolTip = CType(resources.GetObject("GridControl.EmbeddedNavigator.AllowHtmlTextInToolTip"), DevExpress.Utils.DefaultBoolean)
        Me.GridControl.EmbeddedNavigator.Anchor = CType(resources.GetObject("GridControl.EmbeddedNavigator.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.GridControl.EmbeddedNavigator.BackgroundImageLayout = CType(resources.GetObject("GridControl.EmbeddedNavigator.BackgroundImageLayout"), System.Windows.Forms.ImageLayout)
        Me.GridControl.EmbeddedNavigator.ImeMode = CType(resources.GetObject("GridControl.EmbeddedNavigator.ImeMode"), System.Windows.Forms.ImeMode)
        Me.GridControl.EmbeddedNavigator.Margin = CType(resources.GetObject("GridControl.EmbeddedNavigator.Margin"), System.Windows.Forms.Padding)
        Me.GridControl.EmbeddedNavigator.TextLocation = CType(resources.GetObject("GridControl.EmbeddedNavigator.TextLocation"), DevExpress.XtraEditors.NavigatorButtonsTextLocation)
        Me.GridControl.EmbeddedNavigator.ToolTipIconType = CType(resources.GetObject("GridControl.EmbeddedNavigator.ToolTipIconType"), DevExpress.Utils.ToolTipIconType)
        resources.ApplyResources(Me.GridControl, "GridControl")
        '
        'BarButtonItemPohladyUlozitAktualny
        '
        Me.BarButtonItemPohladyUlozitAktualny.ImageOptions.Image = CType(resources.GetObject("BarButtonItemPohladyUlozitAktualny.ImageOptions.Image"), System.Drawing.Image)
        '
        'Bar2
        '
        Me.Bar2.DockRow = 1
        '
        'BarSubItemTlac
        '
        Me.BarSubItemTlac.ImageOptions.Image = CType(resources.GetObject("BarSubItemTlac.ImageOptions.Image"), System.Drawing.Image)
        '
        'BarButtonItemVyber1
        '
        Me.BarButtonItemVyber1.ImageOptions.Image = CType(resources.GetObject("BarButtonItemVyber1.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItemVyber1.ItemAppearance.Normal.FontStyleDelta = CType(resources.GetObject("BarButtonItemVyber1.ItemAppearance.Normal.FontStyleDelta"), System.Drawing.FontStyle)
        Me.BarButtonItemVyber1.ItemAppearance.Normal.Options.UseFont = True
        '
        'BarSubItemZaznam
        '
        Me.BarSubItemZaznam.ImageOptions.Image = CType(resources.GetObject("BarSubItemZaznam.ImageOptions.Image"), System.Drawing.Image)
        '
        'BarSubItemTabulka
        '
        Me.BarSubItemTabulka.ImageOptions.Image = CType(resources.GetObject("BarSubItemTabulka.ImageOptions.Image"), System.Drawing.Image)
        '
        'GridView
        '
        Me.GridView.DetailHeight = 431
        Me.GridView.OptionsHint.ShowCellHints = False
        Me.GridView.OptionsHint.ShowFooterHints = False
        Me.GridView.OptionsView.ShowGroupPanel = False
        '
        'BarSubItemDalsie
        '
        Me.BarSubItemDalsie.ImageOptions.Image = CType(resources.GetObject("BarSubItemDalsie.ImageOptions.Image"), System.Drawing.Image)
        '
        'BarButtonItemVymaz
        '
        Me.BarButtonItemVymaz.Enabled = False
        Me.BarButtonItemVymaz.ImageOptions.Image = CType(resources.GetObject("BarButtonItemVymaz.ImageOptions.Image"), System.Drawing.Image)
        '
        'BarButtonItemRefresh
        '
        Me.BarButtonItemRefresh.ImageOptions.Image = CType(resources.GetObject("BarButtonItemRefresh.ImageOptions.Image"), System.Drawing.Image)
        '
        'BarCheckItemFilter
        '
        Me.BarCheckItemFilter.ImageOptions.Image = CType(resources.GetObject("BarCheckItemFilter.ImageOptions.Image"), System.Drawing.Image)
        '
        'BarButtonItemFind
        '
        Me.BarButtonItemFind.ImageOptions.Image = CType(resources.GetObject("BarButtonItemFind.ImageOptions.Image"), System.Drawing.Image)
        '
        'BarButtonItemNovy
        '
        Me.BarButtonItemNovy.ImageOptions.Image = CType(resources.GetObject("BarButtonItemNovy.ImageOptions.Image"), System.Drawing.Image)
        '
        'BarButtonItemOprava
        '
        Me.BarButtonItemOprava.Enabled = False
        Me.BarButtonItemOprava.ImageOptions.Image = CType(resources.GetObject("BarButtonItemOprava.ImageOptions.Image"), System.Drawing.Image)
        '
        'BarButtonItemPivot
        '
        Me.BarButtonItemPivot.ImageOptions.Image = CType(resources.GetObject("BarButtonItemPivot.ImageOptions.Image"), System.Drawing.Image)
        '
        'BarButtonItemExportExcel
        '
        Me.BarButtonItemExportExcel.ImageOptions.Image = CType(resources.GetObject("BarButtonItemExportExcel.ImageOptions.Image"), System.Drawing.Image)
        '
        'BarButtonItemStromObjektu
        '
        Me.BarButtonItemStromObjektu.ImageOptions.Image = CType(resources.GetObject("BarButtonItemStromObjektu.ImageOptions.Image"), System.Drawing.Image)
        '
        'BarButtonItemCopy
        '
        Me.BarButtonItemCopy.ImageOptions.Image = CType(resources.GetObject("BarButtonItemCopy.ImageOptions.Image"), System.Drawing.Image)
        '
        'BarButtonItemHromadnaZmena
        '
        Me.BarButtonItemHromadnaZmena.ImageOptions.Image = CType(resources.GetObject("BarButtonItemHromadnaZmena.ImageOptions.Image"), System.Drawing.Image)
        '
        'BarButtonItemMail
        '
        Me.BarButtonItemMail.ImageOptions.Image = CType(resources.GetObject("BarButtonItemMail.ImageOptions.Image"), System.Drawing.Image)
        '
        'barButtonItemCriteriaSetting
        '
        Me.barButtonItemCriteriaSetting.ImageOptions.Image = CType(resources.GetObject("barButtonItemCriteriaSetting.ImageOptions.Image"), System.Drawing.Image)
        '
        'BarButtonItemVlastnik
        '
        Me.BarButtonItemVlastnik.ImageOptions.Image = CType(resources.GetObject("BarButtonItemVlastnik.ImageOptions.Image"), System.Drawing.Image)
        '
        'BarButtonItemPrehladDatSnap
        '
        Me.BarButtonItemPrehladDatSnap.ImageOptions.Image = CType(resources.GetObject("BarButtonItemPrehladDatSnap.ImageOptions.Image"), System.Drawing.Image)
        '
        'BarButtonItemDash
        '
        Me.BarButtonItemDash.ImageOptions.Image = CType(resources.GetObject("BarButtonItemDash.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItemDash.ImageOptions.LargeImage = CType(resources.GetObject("BarButtonItemDash.ImageOptions.LargeImage"), System.Drawing.Image)
        '
        'BarButtonItemKategorie
        '
        Me.BarButtonItemKategorie.ImageOptions.Image = CType(resources.GetObject("BarButtonItemKategorie.ImageOptions.Image"), System.Drawing.Image)
        '
        'BarButtonItemNastavenia
        '
        Me.BarButtonItemNastavenia.ImageOptions.Image = CType(resources.GetObject("BarButtonItemNastavenia.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItemNastavenia.ImageOptions.LargeImage = CType(resources.GetObject("BarButtonItemNastavenia.ImageOptions.LargeImage"), System.Drawing.Image)
        '
        'barEditItemSposob1
        '
        Me.barEditItemSposob1.ImageOptions.Image = CType(resources.GetObject("barEditItemSposob1.ImageOptions.Image"), System.Drawing.Image)
        '
        'BarSubItemFunkcieBase
        '
        Me.BarSubItemFunkcieBase.ImageOptions.Image = CType(resources.GetObject("BarSubItemFunkcieBase.ImageOptions.Image"), System.Drawing.Image)
        Me.BarSubItemFunkcieBase.ImageOptions.LargeImage = CType(resources.GetObject("BarSubItemFunkcieBase.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BarSubItemFunkcieBase.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemWebUdaje), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemPrevodOrg), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemSchvalit), New DevExpress.XtraBars.LinkPersistInfo(Me.BarHeaderItem2), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItem2), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemKontrolaBU), New DevExpress.XtraBars.LinkPersistInfo(Me.barbtnZobrazenieDuplOrg), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemMesacneTrzbyOrganizacii), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemPrepocetObratuAZlavy), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemFinstatStatistiky), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemFinstatZakladneUdaje), New DevExpress.XtraBars.LinkPersistInfo(Me.BarHeaderItem1), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemMapaZobrazit), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemPiraditGPS), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemMapaZodpovednyMatSkup), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemAktKrajOkres), New DevExpress.XtraBars.LinkPersistInfo(Me.BarHeaderItem3), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemZaraditWebObchod), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemGenerovatXML), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemGenerovatXmlRalvevio), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemExportXLS), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemTrzba90Dni), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemOdoslatSMS), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemZapisDoSF), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemAktualizovatzVFP), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemAktualizovatMSSQL)})
        '
        'BarButtonItemPrezeranie
        '
        Me.BarButtonItemPrezeranie.Enabled = False
        Me.BarButtonItemPrezeranie.ImageOptions.Image = CType(resources.GetObject("BarButtonItemPrezeranie.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItemPrezeranie.ImageOptions.LargeImage = CType(resources.GetObject("BarButtonItemPrezeranie.ImageOptions.LargeImage"), System.Drawing.Image)
        '
        'BarCheckItemQuickSearch
        '
        Me.BarCheckItemQuickSearch.ImageOptions.Image = CType(resources.GetObject("BarCheckItemQuickSearch.ImageOptions.Image"), System.Drawing.Image)
        Me.BarCheckItemQuickSearch.ImageOptions.LargeImage = CType(resources.GetObject("BarCheckItemQuickSearch.ImageOptions.LargeImage"), System.Drawing.Image)
        '
        'BarButtonItemMenu
        '
        Me.BarButtonItemMenu.ItemAppearance.Normal.FontSizeDelta = CType(resources.GetObject("BarButtonItemMenu.ItemAppearance.Normal.FontSizeDelta"), Integer)
        Me.BarButtonItemMenu.ItemAppearance.Normal.Options.UseFont = True
        '
        'BarSubItemServisneNastroje
        '
        Me.BarSubItemServisneNastroje.ImageOptions.Image = CType(resources.GetObject("BarSubItemServisneNastroje.ImageOptions.Image"), System.Drawing.Image)
        Me.BarSubItemServisneNastroje.ImageOptions.LargeImage = CType(resources.GetObject("BarSubItemServisneNastroje.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BarSubItemServisneNastroje.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemSERVIS_DuplicityICO), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemSERVIS_VymazatOznacenie)})
        '
        'BarButtonItemZamknutDoklad
        '
        Me.BarButtonItemZamknutDoklad.ImageOptions.Image = CType(resources.GetObject("BarButtonItemZamknutDoklad.ImageOptions.Image"), System.Drawing.Image)
        '
        'BarButtonItemOdomknutDoklad
        '
        Me.BarButtonItemOdomknutDoklad.ImageOptions.Image = CType(resources.GetObject("BarButtonItemOdomknutDoklad.ImageOptions.Image"), System.Drawing.Image)
        '
        'BarButtonItemIkonaKopia
        '
        Me.BarButtonItemIkonaKopia.ImageOptions.Image = CType(resources.GetObject("BarButtonItemIkonaKopia.ImageOptions.Image"), System.Drawing.Image)
        '
        'BarOasis
        '
        Me.BarOasis.BarName = "Custom 6"
        Me.BarOasis.DockCol = 1
        Me.BarOasis.DockRow = 1
        Me.BarOasis.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.BarOasis.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonPivotOasis, True), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonImportObratyPohladavky), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonFinstat), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.BarButtonItemLicencie, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemPripadyAkoUcastnik), New DevExpress.XtraBars.LinkPersistInfo(Me.BarEditItemNeplatni)})
        Me.BarOasis.Offset = 123
        resources.ApplyResources(Me.BarOasis, "BarOasis")
        Me.BarOasis.Visible = False
        '
        'BarButtonPivotOasis
        '
        resources.ApplyResources(Me.BarButtonPivotOasis, "BarButtonPivotOasis")
        Me.BarButtonPivotOasis.Id = 35
        Me.BarButtonPivotOasis.ImageOptions.Image = CType(resources.GetObject("BarButtonPivotOasis.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonPivotOasis.Name = "BarButtonPivotOasis"
        '
        'BarButtonImportObratyPohladavky
        '
        resources.ApplyResources(Me.BarButtonImportObratyPohladavky, "BarButtonImportObratyPohladavky")
        Me.BarButtonImportObratyPohladavky.Id = 36
        Me.BarButtonImportObratyPohladavky.ImageOptions.Image = CType(resources.GetObject("BarButtonImportObratyPohladavky.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonImportObratyPohladavky.Name = "BarButtonImportObratyPohladavky"
        '
        'BarButtonFinstat
        '
        resources.ApplyResources(Me.BarButtonFinstat, "BarButtonFinstat")
        Me.BarButtonFinstat.Id = 40
        Me.BarButtonFinstat.ImageOptions.Image = My.Resources.Resources.finstat
        Me.BarButtonFinstat.Name = "BarButtonFinstat"
        '
        'BarButtonItemLicencie
        '
        resources.ApplyResources(Me.BarButtonItemLicencie, "BarButtonItemLicencie")
        Me.BarButtonItemLicencie.Id = 42
        Me.BarButtonItemLicencie.ImageOptions.Image = CType(resources.GetObject("BarButtonItemLicencie.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItemLicencie.ImageOptions.LargeImage = CType(resources.GetObject("BarButtonItemLicencie.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BarButtonItemLicencie.Name = "BarButtonItemLicencie"
        Me.BarButtonItemLicencie.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        '
        'BarButtonItemPripadyAkoUcastnik
        '
        resources.ApplyResources(Me.BarButtonItemPripadyAkoUcastnik, "BarButtonItemPripadyAkoUcastnik")
        Me.BarButtonItemPripadyAkoUcastnik.Id = 45
        Me.BarButtonItemPripadyAkoUcastnik.ImageOptions.Image = My.Resources.Resources.ProjektOP
        Me.BarButtonItemPripadyAkoUcastnik.Name = "BarButtonItemPripadyAkoUcastnik"
        '
        'BarEditItemNeplatni
        '
        resources.ApplyResources(Me.BarEditItemNeplatni, "BarEditItemNeplatni")
        Me.BarEditItemNeplatni.CaptionAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.BarEditItemNeplatni.Edit = Me.RepositoryItemCheckEdit1
        Me.BarEditItemNeplatni.Id = 59
        Me.BarEditItemNeplatni.Name = "BarEditItemNeplatni"
        Me.BarEditItemNeplatni.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.Caption
        '
        'RepositoryItemCheckEdit1
        '
        resources.ApplyResources(Me.RepositoryItemCheckEdit1, "RepositoryItemCheckEdit1")
        Me.RepositoryItemCheckEdit1.Name = "RepositoryItemCheckEdit1"
        '
        'BarButtonItemPrevodOrg
        '
        resources.ApplyResources(Me.BarButtonItemPrevodOrg, "BarButtonItemPrevodOrg")
        Me.BarButtonItemPrevodOrg.Id = 38
        Me.BarButtonItemPrevodOrg.ItemShortcut = New DevExpress.XtraBars.BarShortcut(CType(((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Shift) _
                    Or System.Windows.Forms.Keys.F5), System.Windows.Forms.Keys))
        Me.BarButtonItemPrevodOrg.Name = "BarButtonItemPrevodOrg"
        '
        'BarButtonItem1
        '
        resources.ApplyResources(Me.BarButtonItem1, "BarButtonItem1")
        Me.BarButtonItem1.Id = 41
        Me.BarButtonItem1.Name = "BarButtonItem1"
        '
        'BarButtonItemWebUdaje
        '
        resources.ApplyResources(Me.BarButtonItemWebUdaje, "BarButtonItemWebUdaje")
        Me.BarButtonItemWebUdaje.Id = 43
        Me.BarButtonItemWebUdaje.ImageOptions.Image = My.Resources.Resources.user_symbol_green_internet
        Me.BarButtonItemWebUdaje.Name = "BarButtonItemWebUdaje"
        '
        'BarButtonItemAktualizovatzVFP
        '
        resources.ApplyResources(Me.BarButtonItemAktualizovatzVFP, "BarButtonItemAktualizovatzVFP")
        Me.BarButtonItemAktualizovatzVFP.Id = 44
        Me.BarButtonItemAktualizovatzVFP.Name = "BarButtonItemAktualizovatzVFP"
        Me.BarButtonItemAktualizovatzVFP.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        '
        'BarButtonItemZmenKlient
        '
        resources.ApplyResources(Me.BarButtonItemZmenKlient, "BarButtonItemZmenKlient")
        Me.BarButtonItemZmenKlient.Id = 46
        Me.BarButtonItemZmenKlient.Name = "BarButtonItemZmenKlient"
        '
        'BarButtonItemSchvalit
        '
        resources.ApplyResources(Me.BarButtonItemSchvalit, "BarButtonItemSchvalit")
        Me.BarButtonItemSchvalit.Id = 48
        Me.BarButtonItemSchvalit.Name = "BarButtonItemSchvalit"
        '
        'BarButtonItem4
        '
        resources.ApplyResources(Me.BarButtonItem4, "BarButtonItem4")
        Me.BarButtonItem4.Id = 49
        Me.BarButtonItem4.Name = "BarButtonItem4"
        '
        'BarButtonItemMapaZobrazit
        '
        resources.ApplyResources(Me.BarButtonItemMapaZobrazit, "BarButtonItemMapaZobrazit")
        Me.BarButtonItemMapaZobrazit.Id = 50
        Me.BarButtonItemMapaZobrazit.ImageOptions.Image = CType(resources.GetObject("BarButtonItemMapaZobrazit.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItemMapaZobrazit.ImageOptions.LargeImage = CType(resources.GetObject("BarButtonItemMapaZobrazit.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BarButtonItemMapaZobrazit.Name = "BarButtonItemMapaZobrazit"
        '
        'BarButtonItemSERVIS_DuplicityICO
        '
        resources.ApplyResources(Me.BarButtonItemSERVIS_DuplicityICO, "BarButtonItemSERVIS_DuplicityICO")
        Me.BarButtonItemSERVIS_DuplicityICO.Id = 51
        Me.BarButtonItemSERVIS_DuplicityICO.Name = "BarButtonItemSERVIS_DuplicityICO"
        '
        'BarButtonItemSERVIS_VymazatOznacenie
        '
        resources.ApplyResources(Me.BarButtonItemSERVIS_VymazatOznacenie, "BarButtonItemSERVIS_VymazatOznacenie")
        Me.BarButtonItemSERVIS_VymazatOznacenie.Id = 52
        Me.BarButtonItemSERVIS_VymazatOznacenie.Name = "BarButtonItemSERVIS_VymazatOznacenie"
        '
        'BarButtonItemZapisDoSF
        '
        resources.ApplyResources(Me.BarButtonItemZapisDoSF, "BarButtonItemZapisDoSF")
        Me.BarButtonItemZapisDoSF.Id = 53
        Me.BarButtonItemZapisDoSF.Name = "BarButtonItemZapisDoSF"
        Me.BarButtonItemZapisDoSF.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        '
        'BarButtonItemAktKrajOkres
        '
        resources.ApplyResources(Me.BarButtonItemAktKrajOkres, "BarButtonItemAktKrajOkres")
        Me.BarButtonItemAktKrajOkres.Id = 54
        Me.BarButtonItemAktKrajOkres.Name = "BarButtonItemAktKrajOkres"
        '
        'BarButtonItemGenerovatXML
        '
        resources.ApplyResources(Me.BarButtonItemGenerovatXML, "BarButtonItemGenerovatXML")
        Me.BarButtonItemGenerovatXML.Id = 55
        Me.BarButtonItemGenerovatXML.Name = "BarButtonItemGenerovatXML"
        '
        'BarButtonItemZaraditWebObchod
        '
        resources.ApplyResources(Me.BarButtonItemZaraditWebObchod, "BarButtonItemZaraditWebObchod")
        Me.BarButtonItemZaraditWebObchod.Id = 56
        Me.BarButtonItemZaraditWebObchod.Name = "BarButtonItemZaraditWebObchod"
        '
        'BarButtonItemOdoslatSMS
        '
        resources.ApplyResources(Me.BarButtonItemOdoslatSMS, "BarButtonItemOdoslatSMS")
        Me.BarButtonItemOdoslatSMS.Id = 57
        Me.BarButtonItemOdoslatSMS.Name = "BarButtonItemOdoslatSMS"
        '
        'BarButtonItemFinstatStatistiky
        '
        resources.ApplyResources(Me.BarButtonItemFinstatStatistiky, "BarButtonItemFinstatStatistiky")
        Me.BarButtonItemFinstatStatistiky.Id = 58
        Me.BarButtonItemFinstatStatistiky.ImageOptions.Image = My.Resources.Resources.finstat
        Me.BarButtonItemFinstatStatistiky.Name = "BarButtonItemFinstatStatistiky"
        '
        'BarButtonItemMesacneTrzbyOrganizacii
        '
        resources.ApplyResources(Me.BarButtonItemMesacneTrzbyOrganizacii, "BarButtonItemMesacneTrzbyOrganizacii")
        Me.BarButtonItemMesacneTrzbyOrganizacii.Id = 60
        Me.BarButtonItemMesacneTrzbyOrganizacii.Name = "BarButtonItemMesacneTrzbyOrganizacii"
        '
        'BarButtonItemTrzba90Dni
        '
        resources.ApplyResources(Me.BarButtonItemTrzba90Dni, "BarButtonItemTrzba90Dni")
        Me.BarButtonItemTrzba90Dni.Id = 61
        Me.BarButtonItemTrzba90Dni.Name = "BarButtonItemTrzba90Dni"
        '
        'barbtnZobrazenieDuplOrg
        '
        resources.ApplyResources(Me.barbtnZobrazenieDuplOrg, "barbtnZobrazenieDuplOrg")
        Me.barbtnZobrazenieDuplOrg.Id = 62
        Me.barbtnZobrazenieDuplOrg.Name = "barbtnZobrazenieDuplOrg"
        '
        'BarButtonItemExportXLS
        '
        resources.ApplyResources(Me.BarButtonItemExportXLS, "BarButtonItemExportXLS")
        Me.BarButtonItemExportXLS.Id = 63
        Me.BarButtonItemExportXLS.Name = "BarButtonItemExportXLS"
        '
        'BarButtonItemPrepocetObratuAZlavy
        '
        resources.ApplyResources(Me.BarButtonItemPrepocetObratuAZlavy, "BarButtonItemPrepocetObratuAZlavy")
        Me.BarButtonItemPrepocetObratuAZlavy.Id = 64
        Me.BarButtonItemPrepocetObratuAZlavy.Name = "BarButtonItemPrepocetObratuAZlavy"
        '
        'BarButtonItemAktualizovatMSSQL
        '
        resources.ApplyResources(Me.BarButtonItemAktualizovatMSSQL, "BarButtonItemAktualizovatMSSQL")
        Me.BarButtonItemAktualizovatMSSQL.Id = 65
        Me.BarButtonItemAktualizovatMSSQL.Name = "BarButtonItemAktualizovatMSSQL"
        '
        'BarButtonItemMapaZodpovednyMatSkup
        '
        resources.ApplyResources(Me.BarButtonItemMapaZodpovednyMatSkup, "BarButtonItemMapaZodpovednyMatSkup")
        Me.BarButtonItemMapaZodpovednyMatSkup.Id = 66
        Me.BarButtonItemMapaZodpovednyMatSkup.Name = "BarButtonItemMapaZodpovednyMatSkup"
        '
        'BarButtonItem2
        '
        resources.ApplyResources(Me.BarButtonItem2, "BarButtonItem2")
        Me.BarButtonItem2.Id = 67
        Me.BarButtonItem2.Name = "BarButtonItem2"
        '
        'BarButtonItemGenerovatXmlRalvevio
        '
        resources.ApplyResources(Me.BarButtonItemGenerovatXmlRalvevio, "BarButtonItemGenerovatXmlRalvevio")
        Me.BarButtonItemGenerovatXmlRalvevio.Id = 68
        Me.BarButtonItemGenerovatXmlRalvevio.Name = "BarButtonItemGenerovatXmlRalvevio"
        '
        'BarButtonItemPiraditGPS
        '
        resources.ApplyResources(Me.BarButtonItemPiraditGPS, "BarButtonItemPiraditGPS")
        Me.BarButtonItemPiraditGPS.Id = 69
        Me.BarButtonItemPiraditGPS.Name = "BarButtonItemPiraditGPS"
        '
        'BarButtonItemKontrolaBU
        '
        resources.ApplyResources(Me.BarButtonItemKontrolaBU, "BarButtonItemKontrolaBU")
        Me.BarButtonItemKontrolaBU.Id = 70
        Me.BarButtonItemKontrolaBU.Name = "BarButtonItemKontrolaBU"
        '
        'BarHeaderItem1
        '
        resources.ApplyResources(Me.BarHeaderItem1, "BarHeaderItem1")
        Me.BarHeaderItem1.Id = 71
        Me.BarHeaderItem1.Name = "BarHeaderItem1"
        '
        'BarHeaderItem2
        '
        resources.ApplyResources(Me.BarHeaderItem2, "BarHeaderItem2")
        Me.BarHeaderItem2.Id = 72
        Me.BarHeaderItem2.Name = "BarHeaderItem2"
        '
        'BarHeaderItem3
        '
        resources.ApplyResources(Me.BarHeaderItem3, "BarHeaderItem3")
        Me.BarHeaderItem3.Id = 73
        Me.BarHeaderItem3.Name = "BarHeaderItem3"
        '
        'BarButtonItemFinstatZakladneUdaje
        '
        resources.ApplyResources(Me.BarButtonItemFinstatZakladneUdaje, "BarButtonItemFinstatUdaje")
        Me.BarButtonItemFinstatZakladneUdaje.Id = 74
        Me.BarButtonItemFinstatZakladneUdaje.Name = "BarButtonItemFinstatUdaje"
        '
        'uPanelGridOrganizacia
        '
        resources.ApplyResources(Me, "$this")
        Me.Name = "uPanelGridOrganizacia"
        CType(Me.BarManagerGrid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridControl, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BPopupMenuGrid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BPopupMenuMail, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BPopupMenuNovyCopy, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemCheckEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
