Partial Class uPanelGridSaldo
    Inherits ObneDor.Fw.Win.uPanelGrid

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(uPanelGridSaldo))
        Me.BarButtonItemAktUhr = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemUhrada = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemUkPredp = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemUkazDoklad = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemAktPoslane = New DevExpress.XtraBars.BarButtonItem()
        Me.BarVyber = New DevExpress.XtraBars.Bar()
        Me.BarEditItemTypNorritec = New DevExpress.XtraBars.BarEditItem()
        Me.RepositoryItemComboBoxTypNorritec = New DevExpress.XtraEditors.Repository.RepositoryItemComboBox()
        Me.BarEditItemUhradene = New DevExpress.XtraBars.BarEditItem()
        Me.RepositoryItemComboBoxUhradene = New DevExpress.XtraEditors.Repository.RepositoryItemComboBox()
        Me.BarEditItemMena = New DevExpress.XtraBars.BarEditItem()
        Me.RepositoryItemComboBoxMena = New DevExpress.XtraEditors.Repository.RepositoryItemComboBox()
        Me.BarStaticItemVyber = New DevExpress.XtraBars.BarStaticItem()
        Me.BarEditItemVS = New DevExpress.XtraBars.BarEditItem()
        Me.RepositoryItemCheckEditVS = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit()
        Me.BarEditItemPV = New DevExpress.XtraBars.BarEditItem()
        Me.RepositoryItemCheckEditPV = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit()
        Me.BarEditItemCiastka = New DevExpress.XtraBars.BarEditItem()
        Me.RepositoryItemCheckEditCiastka = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit()
        Me.BarEditItemOrg = New DevExpress.XtraBars.BarEditItem()
        Me.RepositoryItemCheckEditOrg = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit()
        Me.BarEditItemRozdel = New DevExpress.XtraBars.BarEditItem()
        Me.RepositoryItemCheckEditRozdel = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit()
        Me.BarEditItemNekontrolovatSumu = New DevExpress.XtraBars.BarEditItem()
        Me.RepositoryItemCheckEditNekontrolovatSumu = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit()
        Me.BarButtonItemKDatumu = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemOpravNeviaz = New DevExpress.XtraBars.BarButtonItem()
        Me.Bar1 = New DevExpress.XtraBars.Bar()
        Me.BarHeaderItem3 = New DevExpress.XtraBars.BarHeaderItem()
        Me.RepositoryItemCheckEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit()
        Me.BarButtonItemUpomienky = New DevExpress.XtraBars.BarButtonItem()
        Me.BarHeaderItem1 = New DevExpress.XtraBars.BarHeaderItem()
        Me.BarButtonItemFinstat = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemSaldoOrg = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemZobrazitOrg = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemDuplicityOznac = New DevExpress.XtraBars.BarButtonItem()
        Me.BarSubItemChybneCisloDokladu = New DevExpress.XtraBars.BarSubItem()
        Me.BarButtonItemChybneCisloDokladuOznac = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemChybneCisloDokladuData = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemVymazOznac = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemEditUprav = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemOznacenieFAPFA = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemOznacitTerminal = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonPenalizacnaFaktura = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemUhradaHotovostna = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemKontrolaPlatidielVociUhradam = New DevExpress.XtraBars.BarButtonItem()
        Me.BarSubItem1 = New DevExpress.XtraBars.BarSubItem()
        Me.BarButtonItem1 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem4 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem2 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem3 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemAktualizovatPoslaneNaZapocet = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemHromUhrada = New DevExpress.XtraBars.BarButtonItem()
        CType(Me.BarManagerGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridControl, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BPopupMenuGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BPopupMenuMail, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BPopupMenuNovyCopy, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemComboBoxTypNorritec, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemComboBoxUhradene, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemComboBoxMena, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemCheckEditVS, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemCheckEditPV, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemCheckEditCiastka, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemCheckEditOrg, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemCheckEditRozdel, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemCheckEditNekontrolovatSumu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemCheckEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BarManagerGrid
        '
        Me.BarManagerGrid.Bars.AddRange(New DevExpress.XtraBars.Bar() {Me.BarVyber, Me.Bar1})
        Me.BarManagerGrid.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.BarButtonItemAktUhr, Me.BarButtonItemUhrada, Me.BarButtonItemUkPredp, Me.BarButtonItemUkazDoklad, Me.BarButtonItemAktPoslane, Me.BarEditItemTypNorritec, Me.BarEditItemUhradene, Me.BarEditItemMena, Me.BarButtonItemOpravNeviaz, Me.BarStaticItemVyber, Me.BarEditItemPV, Me.BarEditItemCiastka, Me.BarEditItemOrg, Me.BarEditItemVS, Me.BarHeaderItem3, Me.BarEditItemRozdel, Me.BarButtonItemUpomienky, Me.BarHeaderItem1, Me.BarButtonItemFinstat, Me.BarButtonItemSaldoOrg, Me.BarButtonItemZobrazitOrg, Me.BarButtonItemDuplicityOznac, Me.BarSubItemChybneCisloDokladu, Me.BarButtonItemVymazOznac, Me.BarButtonItemChybneCisloDokladuOznac, Me.BarButtonItemChybneCisloDokladuData, Me.BarButtonItemEditUprav, Me.BarButtonItemOznacenieFAPFA, Me.BarButtonItemOznacitTerminal, Me.BarButtonItemKDatumu, Me.BarButtonPenalizacnaFaktura, Me.BarButtonItemUhradaHotovostna, Me.BarButtonItemKontrolaPlatidielVociUhradam, Me.BarSubItem1, Me.BarButtonItem1, Me.BarButtonItem2, Me.BarButtonItem3, Me.BarButtonItem4, Me.BarButtonItemAktualizovatPoslaneNaZapocet, Me.BarEditItemNekontrolovatSumu, Me.BarButtonItemHromUhrada})
        Me.BarManagerGrid.MaxItemId = 126
        Me.BarManagerGrid.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemComboBoxTypNorritec, Me.RepositoryItemComboBoxUhradene, Me.RepositoryItemComboBoxMena, Me.RepositoryItemCheckEditPV, Me.RepositoryItemCheckEditCiastka, Me.RepositoryItemCheckEditOrg, Me.RepositoryItemCheckEditVS, Me.RepositoryItemCheckEdit1, Me.RepositoryItemCheckEditRozdel, Me.RepositoryItemCheckEditNekontrolovatSumu})
        Me.BarManagerGrid.TransparentEditorsMode = DevExpress.Utils.DefaultBoolean.[True]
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
        Me.GridControl.EmbeddedNavigator.AllowHtmlTextInToolTip = DevExpress.Utils.DefaultBoolean.[True]
        Me.GridControl.EmbeddedNavigator.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.GridControl.EmbeddedNavigator.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.GridControl.EmbeddedNavigator.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.GridControl.EmbeddedNavigator.TextLocation = DevExpress.XtraEditors.NavigatorButtonsTextLocation.Center
        Me.GridControl.EmbeddedNavigator.ToolTipIconType = DevExpress.Utils.ToolTipIconType.None
        Me.GridControl.Location = New System.Drawing.Point(0, 73)
        Me.GridControl.Size = New System.Drawing.Size(1321, 291)
        '
        'BarButtonItemPohladyUlozitAktualny
        '
        Me.BarButtonItemPohladyUlozitAktualny.ImageOptions.Image = CType(resources.GetObject("BarButtonItemPohladyUlozitAktualny.ImageOptions.Image"), System.Drawing.Image)
        '
        'Bar2
        '
        Me.Bar2.DockCol = 1
        '
        'BarSubItemTlac
        '
        Me.BarSubItemTlac.ImageOptions.Image = CType(resources.GetObject("BarSubItemTlac.ImageOptions.Image"), System.Drawing.Image)
        '
        'BarButtonItemVyber1
        '
        Me.BarButtonItemVyber1.ImageOptions.Image = CType(resources.GetObject("BarButtonItemVyber1.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItemVyber1.ItemAppearance.Normal.FontStyleDelta = System.Drawing.FontStyle.Bold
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
        Me.BarSubItemFunkcieBase.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemUhrada), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemHromUhrada), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemUhradaHotovostna), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemUkPredp), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemUkazDoklad), New DevExpress.XtraBars.LinkPersistInfo(Me.BarHeaderItem3), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemAktUhr), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemAktPoslane), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemAktualizovatPoslaneNaZapocet), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemUpomienky), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonPenalizacnaFaktura), New DevExpress.XtraBars.LinkPersistInfo(Me.BarSubItem1), New DevExpress.XtraBars.LinkPersistInfo(Me.BarHeaderItem1), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemZobrazitOrg), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemSaldoOrg), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemFinstat)})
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
        Me.BarButtonItemMenu.ItemAppearance.Normal.FontSizeDelta = 3
        Me.BarButtonItemMenu.ItemAppearance.Normal.Options.UseFont = True
        '
        'BarSubItemServisneNastroje
        '
        Me.BarSubItemServisneNastroje.ImageOptions.Image = CType(resources.GetObject("BarSubItemServisneNastroje.ImageOptions.Image"), System.Drawing.Image)
        Me.BarSubItemServisneNastroje.ImageOptions.LargeImage = CType(resources.GetObject("BarSubItemServisneNastroje.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BarSubItemServisneNastroje.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemDuplicityOznac), New DevExpress.XtraBars.LinkPersistInfo(Me.BarSubItemChybneCisloDokladu), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemOznacenieFAPFA), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemOznacitTerminal), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemKontrolaPlatidielVociUhradam), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemEditUprav, True), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemVymazOznac)})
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
        'BarButtonItemAktUhr
        '
        Me.BarButtonItemAktUhr.Caption = "Aktualizovať úhrady"
        Me.BarButtonItemAktUhr.Id = 70
        Me.BarButtonItemAktUhr.Name = "BarButtonItemAktUhr"
        Me.BarButtonItemAktUhr.ShortcutKeyDisplayString = "Alt+U"
        '
        'BarButtonItemUhrada
        '
        Me.BarButtonItemUhrada.Caption = "Úhrada"
        Me.BarButtonItemUhrada.Id = 71
        Me.BarButtonItemUhrada.Name = "BarButtonItemUhrada"
        Me.BarButtonItemUhrada.ShortcutKeyDisplayString = "F6"
        '
        'BarButtonItemUkPredp
        '
        Me.BarButtonItemUkPredp.Caption = "Zobraziť predpis"
        Me.BarButtonItemUkPredp.Id = 72
        Me.BarButtonItemUkPredp.Name = "BarButtonItemUkPredp"
        Me.BarButtonItemUkPredp.ShortcutKeyDisplayString = "Alt+F6"
        '
        'BarButtonItemUkazDoklad
        '
        Me.BarButtonItemUkazDoklad.Caption = "Zobraziť prvotný doklad"
        Me.BarButtonItemUkazDoklad.Id = 73
        Me.BarButtonItemUkazDoklad.Name = "BarButtonItemUkazDoklad"
        Me.BarButtonItemUkazDoklad.ShortcutKeyDisplayString = "F7"
        '
        'BarButtonItemAktPoslane
        '
        Me.BarButtonItemAktPoslane.Caption = "Aktualizovať poslané na úhradu"
        Me.BarButtonItemAktPoslane.Id = 74
        Me.BarButtonItemAktPoslane.Name = "BarButtonItemAktPoslane"
        Me.BarButtonItemAktPoslane.ShortcutKeyDisplayString = "Shift+P"
        '
        'BarVyber
        '
        Me.BarVyber.BarName = "Custom 6"
        Me.BarVyber.DockCol = 0
        Me.BarVyber.DockRow = 1
        Me.BarVyber.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.BarVyber.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.Width, Me.BarEditItemTypNorritec, "", False, True, True, 160), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.Width, Me.BarEditItemUhradene, "", False, True, True, 94), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.Width, Me.BarEditItemMena, "", False, True, True, 92), New DevExpress.XtraBars.LinkPersistInfo(Me.BarStaticItemVyber, True), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.Width, Me.BarEditItemVS, "", False, True, True, 67), New DevExpress.XtraBars.LinkPersistInfo(Me.BarEditItemPV), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.Width, Me.BarEditItemCiastka, "", False, True, True, 67), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.Width, Me.BarEditItemOrg, "", False, True, True, 169), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.Width, Me.BarEditItemRozdel, "", True, True, True, 264), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.Width, Me.BarEditItemNekontrolovatSumu, "", False, True, True, 127), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemKDatumu)})
        Me.BarVyber.OptionsBar.AllowQuickCustomization = False
        Me.BarVyber.OptionsBar.DisableClose = True
        Me.BarVyber.OptionsBar.DisableCustomization = True
        Me.BarVyber.OptionsBar.DrawBorder = False
        Me.BarVyber.OptionsBar.DrawDragBorder = False
        Me.BarVyber.OptionsBar.UseWholeRow = True
        Me.BarVyber.Text = "Custom 6"
        '
        'BarEditItemTypNorritec
        '
        Me.BarEditItemTypNorritec.Caption = "Typ norritec"
        Me.BarEditItemTypNorritec.Edit = Me.RepositoryItemComboBoxTypNorritec
        Me.BarEditItemTypNorritec.Id = 80
        Me.BarEditItemTypNorritec.Name = "BarEditItemTypNorritec"
        '
        'RepositoryItemComboBoxTypNorritec
        '
        Me.RepositoryItemComboBoxTypNorritec.AutoHeight = False
        Me.RepositoryItemComboBoxTypNorritec.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemComboBoxTypNorritec.DropDownRows = 10
        Me.RepositoryItemComboBoxTypNorritec.Name = "RepositoryItemComboBoxTypNorritec"
        '
        'BarEditItemUhradene
        '
        Me.BarEditItemUhradene.Caption = "Uhradené"
        Me.BarEditItemUhradene.Edit = Me.RepositoryItemComboBoxUhradene
        Me.BarEditItemUhradene.Id = 81
        Me.BarEditItemUhradene.Name = "BarEditItemUhradene"
        '
        'RepositoryItemComboBoxUhradene
        '
        Me.RepositoryItemComboBoxUhradene.AutoHeight = False
        Me.RepositoryItemComboBoxUhradene.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemComboBoxUhradene.Name = "RepositoryItemComboBoxUhradene"
        '
        'BarEditItemMena
        '
        Me.BarEditItemMena.Caption = "Mena"
        Me.BarEditItemMena.Edit = Me.RepositoryItemComboBoxMena
        Me.BarEditItemMena.Id = 82
        Me.BarEditItemMena.Name = "BarEditItemMena"
        '
        'RepositoryItemComboBoxMena
        '
        Me.RepositoryItemComboBoxMena.AutoHeight = False
        Me.RepositoryItemComboBoxMena.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemComboBoxMena.Name = "RepositoryItemComboBoxMena"
        '
        'BarStaticItemVyber
        '
        Me.BarStaticItemVyber.Border = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.BarStaticItemVyber.Caption = "Úhrada:"
        Me.BarStaticItemVyber.Id = 84
        Me.BarStaticItemVyber.Name = "BarStaticItemVyber"
        Me.BarStaticItemVyber.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        '
        'BarEditItemVS
        '
        Me.BarEditItemVS.Caption = "Filtrovať záznamy s týmto variabilným symbolom"
        Me.BarEditItemVS.Edit = Me.RepositoryItemCheckEditVS
        Me.BarEditItemVS.Id = 90
        Me.BarEditItemVS.Name = "BarEditItemVS"
        Me.BarEditItemVS.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        '
        'RepositoryItemCheckEditVS
        '
        Me.RepositoryItemCheckEditVS.AutoHeight = False
        Me.RepositoryItemCheckEditVS.AutoWidth = True
        Me.RepositoryItemCheckEditVS.Caption = "VS"
        Me.RepositoryItemCheckEditVS.GlyphAlignment = DevExpress.Utils.HorzAlignment.[Default]
        Me.RepositoryItemCheckEditVS.Name = "RepositoryItemCheckEditVS"
        '
        'BarEditItemPV
        '
        Me.BarEditItemPV.Caption = "Filtrovať záznamy s týmto typom pohybu"
        Me.BarEditItemPV.Edit = Me.RepositoryItemCheckEditPV
        Me.BarEditItemPV.Id = 87
        Me.BarEditItemPV.Name = "BarEditItemPV"
        Me.BarEditItemPV.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        '
        'RepositoryItemCheckEditPV
        '
        Me.RepositoryItemCheckEditPV.AutoHeight = False
        Me.RepositoryItemCheckEditPV.Caption = "Príjem"
        Me.RepositoryItemCheckEditPV.GlyphAlignment = DevExpress.Utils.HorzAlignment.[Default]
        Me.RepositoryItemCheckEditPV.Name = "RepositoryItemCheckEditPV"
        '
        'BarEditItemCiastka
        '
        Me.BarEditItemCiastka.Caption = "Filtrovať záznamy s touto čiastkou"
        Me.BarEditItemCiastka.Edit = Me.RepositoryItemCheckEditCiastka
        Me.BarEditItemCiastka.Id = 88
        Me.BarEditItemCiastka.Name = "BarEditItemCiastka"
        Me.BarEditItemCiastka.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        '
        'RepositoryItemCheckEditCiastka
        '
        Me.RepositoryItemCheckEditCiastka.AutoHeight = False
        Me.RepositoryItemCheckEditCiastka.Caption = "Čiastka"
        Me.RepositoryItemCheckEditCiastka.GlyphAlignment = DevExpress.Utils.HorzAlignment.[Default]
        Me.RepositoryItemCheckEditCiastka.Name = "RepositoryItemCheckEditCiastka"
        '
        'BarEditItemOrg
        '
        Me.BarEditItemOrg.Caption = "Filtrovať záznamy s touto organizáciou"
        Me.BarEditItemOrg.Edit = Me.RepositoryItemCheckEditOrg
        Me.BarEditItemOrg.Id = 89
        Me.BarEditItemOrg.Name = "BarEditItemOrg"
        Me.BarEditItemOrg.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        '
        'RepositoryItemCheckEditOrg
        '
        Me.RepositoryItemCheckEditOrg.AutoHeight = False
        Me.RepositoryItemCheckEditOrg.Caption = "Org"
        Me.RepositoryItemCheckEditOrg.GlyphAlignment = DevExpress.Utils.HorzAlignment.[Default]
        Me.RepositoryItemCheckEditOrg.Name = "RepositoryItemCheckEditOrg"
        '
        'BarEditItemRozdel
        '
        Me.BarEditItemRozdel.Caption = "Rozdeliť"
        Me.BarEditItemRozdel.Edit = Me.RepositoryItemCheckEditRozdel
        Me.BarEditItemRozdel.Id = 97
        Me.BarEditItemRozdel.Name = "BarEditItemRozdel"
        Me.BarEditItemRozdel.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        '
        'RepositoryItemCheckEditRozdel
        '
        Me.RepositoryItemCheckEditRozdel.AppearanceReadOnly.FontStyleDelta = System.Drawing.FontStyle.Bold
        Me.RepositoryItemCheckEditRozdel.AppearanceReadOnly.Options.UseFont = True
        Me.RepositoryItemCheckEditRozdel.AutoHeight = False
        Me.RepositoryItemCheckEditRozdel.Caption = "Rozdeliť na viac úhrad"
        Me.RepositoryItemCheckEditRozdel.GlyphAlignment = DevExpress.Utils.HorzAlignment.[Default]
        Me.RepositoryItemCheckEditRozdel.Name = "RepositoryItemCheckEditRozdel"
        '
        'BarEditItemNekontrolovatSumu
        '
        Me.BarEditItemNekontrolovatSumu.Caption = "Nekontrolovať sumu"
        Me.BarEditItemNekontrolovatSumu.Edit = Me.RepositoryItemCheckEditNekontrolovatSumu
        Me.BarEditItemNekontrolovatSumu.Id = 124
        Me.BarEditItemNekontrolovatSumu.Name = "BarEditItemNekontrolovatSumu"
        Me.BarEditItemNekontrolovatSumu.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        '
        'RepositoryItemCheckEditNekontrolovatSumu
        '
        Me.RepositoryItemCheckEditNekontrolovatSumu.AutoHeight = False
        Me.RepositoryItemCheckEditNekontrolovatSumu.Caption = "Nekontrolovať sumu"
        Me.RepositoryItemCheckEditNekontrolovatSumu.GlyphAlignment = DevExpress.Utils.HorzAlignment.[Default]
        Me.RepositoryItemCheckEditNekontrolovatSumu.Name = "RepositoryItemCheckEditNekontrolovatSumu"
        '
        'BarButtonItemKDatumu
        '
        Me.BarButtonItemKDatumu.Caption = "kDatumu"
        Me.BarButtonItemKDatumu.Id = 114
        Me.BarButtonItemKDatumu.Name = "BarButtonItemKDatumu"
        '
        'BarButtonItemOpravNeviaz
        '
        Me.BarButtonItemOpravNeviaz.Caption = "Oprava neviazaného norritec   (Shift+F4)"
        Me.BarButtonItemOpravNeviaz.Id = 83
        Me.BarButtonItemOpravNeviaz.ImageOptions.Image = CType(resources.GetObject("BarButtonItemOpravNeviaz.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItemOpravNeviaz.ImageOptions.LargeImage = CType(resources.GetObject("BarButtonItemOpravNeviaz.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BarButtonItemOpravNeviaz.Name = "BarButtonItemOpravNeviaz"
        '
        'Bar1
        '
        Me.Bar1.BarName = "Custom 7"
        Me.Bar1.DockCol = 0
        Me.Bar1.DockRow = 2
        Me.Bar1.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.Bar1.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemOpravNeviaz)})
        Me.Bar1.Offset = 1
        Me.Bar1.Text = "Custom 7"
        Me.Bar1.Visible = False
        '
        'BarHeaderItem3
        '
        Me.BarHeaderItem3.Caption = "Ďalšie funkcie"
        Me.BarHeaderItem3.Id = 93
        Me.BarHeaderItem3.Name = "BarHeaderItem3"
        '
        'RepositoryItemCheckEdit1
        '
        Me.RepositoryItemCheckEdit1.AutoHeight = False
        Me.RepositoryItemCheckEdit1.Name = "RepositoryItemCheckEdit1"
        '
        'BarButtonItemUpomienky
        '
        Me.BarButtonItemUpomienky.Caption = "Odoslať/uložiť upomienky"
        Me.BarButtonItemUpomienky.Id = 99
        Me.BarButtonItemUpomienky.Name = "BarButtonItemUpomienky"
        Me.BarButtonItemUpomienky.ShortcutKeyDisplayString = "Ctrl+M"
        '
        'BarHeaderItem1
        '
        Me.BarHeaderItem1.Caption = "Prehľady"
        Me.BarHeaderItem1.Id = 101
        Me.BarHeaderItem1.Name = "BarHeaderItem1"
        '
        'BarButtonItemFinstat
        '
        Me.BarButtonItemFinstat.Caption = "Organizácia na Finstat.sk"
        Me.BarButtonItemFinstat.Id = 102
        Me.BarButtonItemFinstat.Name = "BarButtonItemFinstat"
        Me.BarButtonItemFinstat.ShortcutKeyDisplayString = "I"
        '
        'BarButtonItemSaldoOrg
        '
        Me.BarButtonItemSaldoOrg.Caption = "Prehľad norritec organizácie"
        Me.BarButtonItemSaldoOrg.Id = 103
        Me.BarButtonItemSaldoOrg.Name = "BarButtonItemSaldoOrg"
        Me.BarButtonItemSaldoOrg.ShortcutKeyDisplayString = "S"
        '
        'BarButtonItemZobrazitOrg
        '
        Me.BarButtonItemZobrazitOrg.Caption = "Zobraziť organizáciu"
        Me.BarButtonItemZobrazitOrg.Id = 104
        Me.BarButtonItemZobrazitOrg.Name = "BarButtonItemZobrazitOrg"
        Me.BarButtonItemZobrazitOrg.ShortcutKeyDisplayString = "P"
        '
        'BarButtonItemDuplicityOznac
        '
        Me.BarButtonItemDuplicityOznac.Caption = "Označiť duplicity"
        Me.BarButtonItemDuplicityOznac.Id = 106
        Me.BarButtonItemDuplicityOznac.Name = "BarButtonItemDuplicityOznac"
        '
        'BarSubItemChybneCisloDokladu
        '
        Me.BarSubItemChybneCisloDokladu.AllowHtmlText = DevExpress.Utils.DefaultBoolean.[True]
        Me.BarSubItemChybneCisloDokladu.Caption = "Chybné CisloDokladu"
        Me.BarSubItemChybneCisloDokladu.Id = 107
        Me.BarSubItemChybneCisloDokladu.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemChybneCisloDokladuOznac), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemChybneCisloDokladuData)})
        Me.BarSubItemChybneCisloDokladu.Name = "BarSubItemChybneCisloDokladu"
        '
        'BarButtonItemChybneCisloDokladuOznac
        '
        Me.BarButtonItemChybneCisloDokladuOznac.Caption = "Označiť"
        Me.BarButtonItemChybneCisloDokladuOznac.Id = 109
        Me.BarButtonItemChybneCisloDokladuOznac.Name = "BarButtonItemChybneCisloDokladuOznac"
        '
        'BarButtonItemChybneCisloDokladuData
        '
        Me.BarButtonItemChybneCisloDokladuData.Caption = "Oprava v dátach"
        Me.BarButtonItemChybneCisloDokladuData.Id = 110
        Me.BarButtonItemChybneCisloDokladuData.Name = "BarButtonItemChybneCisloDokladuData"
        '
        'BarButtonItemVymazOznac
        '
        Me.BarButtonItemVymazOznac.Caption = "Vymazať servisné správy"
        Me.BarButtonItemVymazOznac.Id = 108
        Me.BarButtonItemVymazOznac.Name = "BarButtonItemVymazOznac"
        '
        'BarButtonItemEditUprav
        '
        Me.BarButtonItemEditUprav.Caption = "Upraviť servisnú správu"
        Me.BarButtonItemEditUprav.Id = 111
        Me.BarButtonItemEditUprav.Name = "BarButtonItemEditUprav"
        '
        'BarButtonItemOznacenieFAPFA
        '
        Me.BarButtonItemOznacenieFAPFA.Caption = "Chybné označenie FA, PFA"
        Me.BarButtonItemOznacenieFAPFA.Id = 112
        Me.BarButtonItemOznacenieFAPFA.Name = "BarButtonItemOznacenieFAPFA"
        '
        'BarButtonItemOznacitTerminal
        '
        Me.BarButtonItemOznacitTerminal.Caption = "Označiť Platobný terminál"
        Me.BarButtonItemOznacitTerminal.Id = 113
        Me.BarButtonItemOznacitTerminal.Name = "BarButtonItemOznacitTerminal"
        '
        'BarButtonPenalizacnaFaktura
        '
        Me.BarButtonPenalizacnaFaktura.Caption = "Generovať penalizačnú faktúru"
        Me.BarButtonPenalizacnaFaktura.Id = 115
        Me.BarButtonPenalizacnaFaktura.Name = "BarButtonPenalizacnaFaktura"
        '
        'BarButtonItemUhradaHotovostna
        '
        Me.BarButtonItemUhradaHotovostna.Caption = "Úhrada cez SHOP"
        Me.BarButtonItemUhradaHotovostna.Id = 116
        Me.BarButtonItemUhradaHotovostna.Name = "BarButtonItemUhradaHotovostna"
        Me.BarButtonItemUhradaHotovostna.ShortcutKeyDisplayString = "Ctrl+F6"
        '
        'BarButtonItemKontrolaPlatidielVociUhradam
        '
        Me.BarButtonItemKontrolaPlatidielVociUhradam.Caption = "Kontrola platidiel voči úhradám"
        Me.BarButtonItemKontrolaPlatidielVociUhradam.Id = 117
        Me.BarButtonItemKontrolaPlatidielVociUhradam.Name = "BarButtonItemKontrolaPlatidielVociUhradam"
        '
        'BarSubItem1
        '
        Me.BarSubItem1.Caption = "Opravné položky"
        Me.BarSubItem1.Id = 118
        Me.BarSubItem1.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItem1), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItem4)})
        Me.BarSubItem1.Name = "BarSubItem1"
        '
        'BarButtonItem1
        '
        Me.BarButtonItem1.Caption = "Tvorba opravných položiek"
        Me.BarButtonItem1.Id = 119
        Me.BarButtonItem1.Name = "BarButtonItem1"
        '
        'BarButtonItem4
        '
        Me.BarButtonItem4.Caption = "Generovanie účtovnej dávky"
        Me.BarButtonItem4.Id = 122
        Me.BarButtonItem4.Name = "BarButtonItem4"
        '
        'BarButtonItem2
        '
        Me.BarButtonItem2.Caption = "Zrušenie opravných položiek"
        Me.BarButtonItem2.Id = 120
        Me.BarButtonItem2.Name = "BarButtonItem2"
        '
        'BarButtonItem3
        '
        Me.BarButtonItem3.Caption = "Aktualizácia opravných položiek"
        Me.BarButtonItem3.Id = 121
        Me.BarButtonItem3.Name = "BarButtonItem3"
        '
        'BarButtonItemAktualizovatPoslaneNaZapocet
        '
        Me.BarButtonItemAktualizovatPoslaneNaZapocet.Caption = "Aktualizovať poslané na zápočet"
        Me.BarButtonItemAktualizovatPoslaneNaZapocet.Id = 123
        Me.BarButtonItemAktualizovatPoslaneNaZapocet.Name = "BarButtonItemAktualizovatPoslaneNaZapocet"
        '
        'BarButtonItemHromUhrada
        '
        Me.BarButtonItemHromUhrada.Caption = "Hromadná úhrada"
        Me.BarButtonItemHromUhrada.Id = 125
        Me.BarButtonItemHromUhrada.Name = "BarButtonItemHromUhrada"
        '
        'uPanelGridSaldo
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.Name = "uPanelGridSaldo"
        Me.Size = New System.Drawing.Size(1321, 390)
        CType(Me.BarManagerGrid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridControl, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BPopupMenuGrid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BPopupMenuMail, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BPopupMenuNovyCopy, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemComboBoxTypNorritec, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemComboBoxUhradene, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemComboBoxMena, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemCheckEditVS, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemCheckEditPV, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemCheckEditCiastka, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemCheckEditOrg, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemCheckEditRozdel, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemCheckEditNekontrolovatSumu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemCheckEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
