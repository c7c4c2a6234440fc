Namespace EcoSun.Win.Fenrevel
Partial Class uPanelGridShopPredaj
    Inherits ObneDor.EcoSun.Win.Fenrevel.uPanelGridShopFiscal

    'NOTE: The following procedure is required by the Component Designer
    'It can be modified using the Component Designer.  Do not modify it
    'using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim SuperToolTip4 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem4 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(uPanelGridShopPredaj))
        Dim ToolTipItem4 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip5 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem5 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem5 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Me.BarBlockyFilter = New DevExpress.XtraBars.Bar()
        Me.BarEditItemBlockyStavFilter = New DevExpress.XtraBars.BarEditItem()
        Me.RepositoryItemComboBoxBlockyStavFilter = New DevExpress.XtraEditors.Repository.RepositoryItemComboBox()
        Me.BarEditItemBlockyObdobieFilter = New DevExpress.XtraBars.BarEditItem()
        Me.RepositoryItemComboBoxBlockyObdobieFilter = New DevExpress.XtraEditors.Repository.RepositoryItemComboBox()
        Me.BarTlacitka = New DevExpress.XtraBars.Bar()
        Me.BarButtonItemUhradaFaktury = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemParagon = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemBlocekVratenie = New DevExpress.XtraBars.BarButtonItem()
        Me.BarSubItemDuplikat = New DevExpress.XtraBars.BarSubItem()
        Me.BarButtonItemDuplikatTlacit = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemDuplikatTlacitSVyberom = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemDuplikatZobrazit = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemDuplikatZobrazitSVyberom = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemZasuvkaStav = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemDennaUzavierkaPriebezna = New DevExpress.XtraBars.BarButtonItem()
        Me.BarHeaderItemPrehlady = New DevExpress.XtraBars.BarHeaderItem()
        Me.BarButtonItemIntervalovaUzavierka = New DevExpress.XtraBars.BarButtonItem()
        Me.BarHeaderItemOperacie = New DevExpress.XtraBars.BarHeaderItem()
        Me.BarButtonItemSERVIS_UzatvoritData = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemSERVIS_ZobrazitDennyBinZurnal = New DevExpress.XtraBars.BarButtonItem()
        Me.BarHeaderItemFunkciePredaj = New DevExpress.XtraBars.BarHeaderItem()
        Me.BarButtonItemZmenaPlatidiel = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemSERVIS_OpravitPlatby = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemPlatobnyTerminalMedzisucet = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemZakaznickaKartaPriradit = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemTlacVydajkaTormero = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemSERVIS_OpravitZakladDph = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemPredajPoTsSkladoch = New DevExpress.XtraBars.BarButtonItem()
        Me.BarHeaderItemTerminalOps = New DevExpress.XtraBars.BarHeaderItem()
        Me.BarSubItemDuplikatTerminal = New DevExpress.XtraBars.BarSubItem()
        Me.BarButtonItemTerminalDuplikatTlacit = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemTerminalDuplikatZobrazit = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemTerminalDodatocneUzatvorenie = New DevExpress.XtraBars.BarButtonItem()
        Me.btnTlacitSumar = New DevExpress.XtraBars.BarButtonItem()
        Me.btnServisOdstranitBlocek = New DevExpress.XtraBars.BarButtonItem()
        CType(Me.barManagerGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridControl, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BPopupMenuGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BPopupMenuMail, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BPopupMenuNovyCopy, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemComboBoxBlockyStavFilter, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemComboBoxBlockyObdobieFilter, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'barDKP
        '
        Me.BarDKP.DockCol = 2
        Me.BarDKP.OptionsBar.AllowRename = True
        '
        'barManagerGrid
        '
        Me.barManagerGrid.Bars.AddRange(New DevExpress.XtraBars.Bar() {Me.BarBlockyFilter, Me.BarTlacitka})
        Me.barManagerGrid.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.BarEditItemBlockyStavFilter, Me.BarEditItemBlockyObdobieFilter, Me.BarButtonItemUhradaFaktury, Me.BarButtonItemBlocekVratenie, Me.BarSubItemDuplikat, Me.BarButtonItemDuplikatTlacit, Me.BarButtonItemDuplikatZobrazit, Me.BarButtonItemZasuvkaStav, Me.BarButtonItemDennaUzavierkaPriebezna, Me.BarHeaderItemPrehlady, Me.BarButtonItemIntervalovaUzavierka, Me.BarHeaderItemOperacie, Me.BarButtonItemSERVIS_UzatvoritData, Me.BarButtonItemSERVIS_ZobrazitDennyBinZurnal, Me.BarHeaderItemFunkciePredaj, Me.BarButtonItemZmenaPlatidiel, Me.BarButtonItemSERVIS_OpravitPlatby, Me.BarButtonItemPlatobnyTerminalMedzisucet, Me.BarButtonItemParagon, Me.BarButtonItemZakaznickaKartaPriradit, Me.BarButtonItemTlacVydajkaTormero, Me.BarButtonItemSERVIS_OpravitZakladDph, Me.BarButtonItemPredajPoTsSkladoch, Me.BarButtonItemDuplikatTlacitSVyberom, Me.BarButtonItemDuplikatZobrazitSVyberom, Me.BarHeaderItemTerminalOps, Me.BarSubItemDuplikatTerminal, Me.BarButtonItemTerminalDuplikatTlacit, Me.BarButtonItemTerminalDuplikatZobrazit, Me.BarButtonItemTerminalDodatocneUzatvorenie, Me.btnTlacitSumar, Me.btnServisOdstranitBlocek})
        Me.barManagerGrid.MaxItemId = 113
        Me.barManagerGrid.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemComboBoxBlockyStavFilter, Me.RepositoryItemComboBoxBlockyObdobieFilter})
        '
        'barHlavny
        '
        Me.BarHlavny.OptionsBar.AllowQuickCustomization = False
        Me.BarHlavny.OptionsBar.DisableClose = True
        Me.BarHlavny.OptionsBar.DisableCustomization = True
        Me.BarHlavny.OptionsBar.DrawBorder = False
        Me.BarHlavny.OptionsBar.DrawDragBorder = False
        Me.BarHlavny.OptionsBar.UseWholeRow = True
        '
        'barStatic
        '
        Me.BarStatic.OptionsBar.AllowQuickCustomization = False
        Me.BarStatic.OptionsBar.DrawBorder = False
        Me.BarStatic.OptionsBar.DrawDragBorder = False
        Me.BarStatic.OptionsBar.UseWholeRow = True
        '
        'GridControl
        '
        Me.GridControl.EmbeddedNavigator.AllowHtmlTextInToolTip = Global.DevExpress.Utils.DefaultBoolean.[True]
        Me.GridControl.EmbeddedNavigator.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.GridControl.EmbeddedNavigator.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.GridControl.EmbeddedNavigator.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.GridControl.EmbeddedNavigator.TextLocation = Global.DevExpress.XtraEditors.NavigatorButtonsTextLocation.None
        Me.GridControl.EmbeddedNavigator.ToolTipIconType = Global.DevExpress.Utils.ToolTipIconType.None
        Me.GridControl.Location = New System.Drawing.Point(0, 77)
        Me.GridControl.Size = New System.Drawing.Size(948, 312)
        '
        'BarButtonItemPohladyUlozitAktualny
        '
        Me.BarButtonItemPohladyUlozitAktualny.ImageOptions.Image = CType(resources.GetObject("BarButtonItemPohladyUlozitAktualny.ImageOptions.Image"), System.Drawing.Image)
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
        Me.BarSubItemFunkcieBase.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BarHeaderItemOperacie), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemBlocekVratenie), New DevExpress.XtraBars.LinkPersistInfo(Me.BarSubItemDuplikat), New DevExpress.XtraBars.LinkPersistInfo(Me.BarHeaderItemTerminalOps), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemTerminalDodatocneUzatvorenie), New DevExpress.XtraBars.LinkPersistInfo(Me.BarSubItemDuplikatTerminal), New DevExpress.XtraBars.LinkPersistInfo(Me.BarHeaderItemFunkciePredaj), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemZmenaPlatidiel), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemZakaznickaKartaPriradit), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemTlacVydajkaTormero), New DevExpress.XtraBars.LinkPersistInfo(Me.btnTlacitSumar), New DevExpress.XtraBars.LinkPersistInfo(Me.BarHeaderItemPrehlady), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemZasuvkaStav), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemDennaUzavierkaPriebezna), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemIntervalovaUzavierka), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemPlatobnyTerminalMedzisucet), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemPredajPoTsSkladoch)})
        '
        'BarButtonItemPrezeranie
        '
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
        Me.BarSubItemServisneNastroje.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemSERVIS_UzatvoritData), New DevExpress.XtraBars.LinkPersistInfo(Me.btnServisOdstranitBlocek), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemSERVIS_ZobrazitDennyBinZurnal), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemSERVIS_OpravitPlatby), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemSERVIS_OpravitZakladDph)})
        '
        'BarButtonItemZamknutDoklad
        '
        Me.BarButtonItemZamknutDoklad.ImageOptions.Image = CType(resources.GetObject("BarButtonItemZamknutDoklad.ImageOptions.Image"), System.Drawing.Image)
        '
        'BarButtonItemOdomknutDoklad
        '
        Me.BarButtonItemOdomknutDoklad.ImageOptions.Image = CType(resources.GetObject("BarButtonItemOdomknutDoklad.ImageOptions.Image"), System.Drawing.Image)
        '
        'BarButtonItemViacKopiiAktualnehoZaznamu
        '
        Me.BarButtonItemViacKopiiAktualnehoZaznamu.ImageOptions.Image = CType(resources.GetObject("BarButtonItemViacKopiiAktualnehoZaznamu.ImageOptions.Image"), System.Drawing.Image)
        '
        'BarButtonItemIkonaKopia
        '
        Me.BarButtonItemIkonaKopia.ImageOptions.Image = CType(resources.GetObject("BarButtonItemIkonaKopia.ImageOptions.Image"), System.Drawing.Image)
        '
        'BarBlockyFilter
        '
        Me.BarBlockyFilter.BarName = "BlockyFilter"
        Me.BarBlockyFilter.DockCol = 1
        Me.BarBlockyFilter.DockRow = 1
        Me.BarBlockyFilter.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.BarBlockyFilter.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BarEditItemBlockyStavFilter), New DevExpress.XtraBars.LinkPersistInfo(Me.BarEditItemBlockyObdobieFilter)})
        Me.BarBlockyFilter.OptionsBar.AllowRename = True
        Me.BarBlockyFilter.Text = "Filter"
        Me.BarBlockyFilter.Visible = False
        '
        'BarEditItemBlockyStavFilter
        '
        Me.BarEditItemBlockyStavFilter.Caption = "FilterStav"
        Me.BarEditItemBlockyStavFilter.Edit = Me.RepositoryItemComboBoxBlockyStavFilter
        Me.BarEditItemBlockyStavFilter.EditWidth = 120
        Me.BarEditItemBlockyStavFilter.Id = 80
        Me.BarEditItemBlockyStavFilter.Name = "BarEditItemBlockyStavFilter"
        ToolTipTitleItem4.Appearance.Image = CType(resources.GetObject("resource.Image"), System.Drawing.Image)
        ToolTipTitleItem4.Appearance.Options.UseImage = True
        ToolTipTitleItem4.ImageOptions.Image = CType(resources.GetObject("resource.Image1"), System.Drawing.Image)
        ToolTipTitleItem4.Text = "Filter stavu"
        ToolTipItem4.LeftIndent = 6
        ToolTipItem4.Text = "Zobrazenie podľa stavu bločkov"
        SuperToolTip4.Items.Add(ToolTipTitleItem4)
        SuperToolTip4.Items.Add(ToolTipItem4)
        Me.BarEditItemBlockyStavFilter.SuperTip = SuperToolTip4
        '
        'RepositoryItemComboBoxBlockyStavFilter
        '
        Me.RepositoryItemComboBoxBlockyStavFilter.AutoHeight = False
        Me.RepositoryItemComboBoxBlockyStavFilter.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemComboBoxBlockyStavFilter.Items.AddRange(New Object() {"Všetky", "Uzatvorené", "Otvorené", "Chybné"})
        Me.RepositoryItemComboBoxBlockyStavFilter.Name = "RepositoryItemComboBoxBlockyStavFilter"
        Me.RepositoryItemComboBoxBlockyStavFilter.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        '
        'BarEditItemBlockyObdobieFilter
        '
        Me.BarEditItemBlockyObdobieFilter.Caption = "FilterObdobie"
        Me.BarEditItemBlockyObdobieFilter.Edit = Me.RepositoryItemComboBoxBlockyObdobieFilter
        Me.BarEditItemBlockyObdobieFilter.EditWidth = 120
        Me.BarEditItemBlockyObdobieFilter.Id = 81
        Me.BarEditItemBlockyObdobieFilter.Name = "BarEditItemBlockyObdobieFilter"
        ToolTipTitleItem5.Appearance.Image = CType(resources.GetObject("resource.Image2"), System.Drawing.Image)
        ToolTipTitleItem5.Appearance.Options.UseImage = True
        ToolTipTitleItem5.ImageOptions.Image = CType(resources.GetObject("resource.Image3"), System.Drawing.Image)
        ToolTipTitleItem5.Text = "Filter obdobia"
        ToolTipItem5.LeftIndent = 6
        ToolTipItem5.Text = "Zobrazenie podľa obdobia bločkov"
        SuperToolTip5.Items.Add(ToolTipTitleItem5)
        SuperToolTip5.Items.Add(ToolTipItem5)
        Me.BarEditItemBlockyObdobieFilter.SuperTip = SuperToolTip5
        '
        'RepositoryItemComboBoxBlockyObdobieFilter
        '
        Me.RepositoryItemComboBoxBlockyObdobieFilter.AutoHeight = False
        Me.RepositoryItemComboBoxBlockyObdobieFilter.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemComboBoxBlockyObdobieFilter.Items.AddRange(New Object() {"Všetky", "Aktuálne obdobie", "Minulý mesiac", "Aktuálný rok", "Minulý rok"})
        Me.RepositoryItemComboBoxBlockyObdobieFilter.Name = "RepositoryItemComboBoxBlockyObdobieFilter"
        Me.RepositoryItemComboBoxBlockyObdobieFilter.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        '
        'BarTlacitka
        '
        Me.BarTlacitka.BarName = "Tlacitka"
        Me.BarTlacitka.DockCol = 0
        Me.BarTlacitka.DockRow = 2
        Me.BarTlacitka.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.BarTlacitka.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemUhradaFaktury), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemParagon)})
        Me.BarTlacitka.OptionsBar.AllowRename = True
        Me.BarTlacitka.Text = "Tlačítka"
        Me.BarTlacitka.Visible = False
        '
        'BarButtonItemUhradaFaktury
        '
        Me.BarButtonItemUhradaFaktury.Caption = "Nová úhrada faktúry"
        Me.BarButtonItemUhradaFaktury.Id = 82
        Me.BarButtonItemUhradaFaktury.ImageOptions.Image = CType(resources.GetObject("BarButtonItemUhradaFaktury.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItemUhradaFaktury.ImageOptions.LargeImage = CType(resources.GetObject("BarButtonItemUhradaFaktury.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BarButtonItemUhradaFaktury.Name = "BarButtonItemUhradaFaktury"
        Me.BarButtonItemUhradaFaktury.ShortcutKeyDisplayString = "Alt+F5"
        '
        'BarButtonItemParagon
        '
        Me.BarButtonItemParagon.Caption = "Nový paragón"
        Me.BarButtonItemParagon.Id = 99
        Me.BarButtonItemParagon.ImageOptions.Image = My.Resources.Resources.cashier_info
        Me.BarButtonItemParagon.Name = "BarButtonItemParagon"
        Me.BarButtonItemParagon.ShortcutKeyDisplayString = "Alt+D"
        '
        'BarButtonItemBlocekVratenie
        '
        Me.BarButtonItemBlocekVratenie.Caption = "Vrátenie"
        Me.BarButtonItemBlocekVratenie.Id = 83
        Me.BarButtonItemBlocekVratenie.ImageOptions.Image = CType(resources.GetObject("BarButtonItemBlocekVratenie.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItemBlocekVratenie.ImageOptions.LargeImage = CType(resources.GetObject("BarButtonItemBlocekVratenie.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BarButtonItemBlocekVratenie.Name = "BarButtonItemBlocekVratenie"
        '
        'BarSubItemDuplikat
        '
        Me.BarSubItemDuplikat.Caption = "Duplikát"
        Me.BarSubItemDuplikat.Id = 85
        Me.BarSubItemDuplikat.ImageOptions.Image = CType(resources.GetObject("BarSubItemDuplikat.ImageOptions.Image"), System.Drawing.Image)
        Me.BarSubItemDuplikat.ImageOptions.LargeImage = CType(resources.GetObject("BarSubItemDuplikat.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BarSubItemDuplikat.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemDuplikatTlacit), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemDuplikatTlacitSVyberom), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemDuplikatZobrazit), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemDuplikatZobrazitSVyberom)})
        Me.BarSubItemDuplikat.Name = "BarSubItemDuplikat"
        '
        'BarButtonItemDuplikatTlacit
        '
        Me.BarButtonItemDuplikatTlacit.Caption = "Tlačiť"
        Me.BarButtonItemDuplikatTlacit.Id = 86
        Me.BarButtonItemDuplikatTlacit.ImageOptions.Image = CType(resources.GetObject("BarButtonItemDuplikatTlacit.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItemDuplikatTlacit.ImageOptions.LargeImage = CType(resources.GetObject("BarButtonItemDuplikatTlacit.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BarButtonItemDuplikatTlacit.Name = "BarButtonItemDuplikatTlacit"
        Me.BarButtonItemDuplikatTlacit.ShortcutKeyDisplayString = "F6"
        '
        'BarButtonItemDuplikatTlacitSVyberom
        '
        Me.BarButtonItemDuplikatTlacitSVyberom.Caption = "Tlačiť s výberom"
        Me.BarButtonItemDuplikatTlacitSVyberom.Id = 104
        Me.BarButtonItemDuplikatTlacitSVyberom.ImageOptions.Image = CType(resources.GetObject("BarButtonItemDuplikatTlacitSVyberom.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItemDuplikatTlacitSVyberom.ImageOptions.LargeImage = CType(resources.GetObject("BarButtonItemDuplikatTlacitSVyberom.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BarButtonItemDuplikatTlacitSVyberom.Name = "BarButtonItemDuplikatTlacitSVyberom"
        '
        'BarButtonItemDuplikatZobrazit
        '
        Me.BarButtonItemDuplikatZobrazit.Caption = "Zobraziť"
        Me.BarButtonItemDuplikatZobrazit.Id = 87
        Me.BarButtonItemDuplikatZobrazit.ImageOptions.Image = CType(resources.GetObject("BarButtonItemDuplikatZobrazit.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItemDuplikatZobrazit.ImageOptions.LargeImage = CType(resources.GetObject("BarButtonItemDuplikatZobrazit.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BarButtonItemDuplikatZobrazit.Name = "BarButtonItemDuplikatZobrazit"
        Me.BarButtonItemDuplikatZobrazit.ShortcutKeyDisplayString = "Alt+F6"
        '
        'BarButtonItemDuplikatZobrazitSVyberom
        '
        Me.BarButtonItemDuplikatZobrazitSVyberom.Caption = "Zobraziť s výberom"
        Me.BarButtonItemDuplikatZobrazitSVyberom.Id = 105
        Me.BarButtonItemDuplikatZobrazitSVyberom.ImageOptions.Image = CType(resources.GetObject("BarButtonItemDuplikatZobrazitSVyberom.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItemDuplikatZobrazitSVyberom.ImageOptions.LargeImage = CType(resources.GetObject("BarButtonItemDuplikatZobrazitSVyberom.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BarButtonItemDuplikatZobrazitSVyberom.Name = "BarButtonItemDuplikatZobrazitSVyberom"
        '
        'BarButtonItemZasuvkaStav
        '
        Me.BarButtonItemZasuvkaStav.Caption = "Stav zásuvky"
        Me.BarButtonItemZasuvkaStav.Id = 88
        Me.BarButtonItemZasuvkaStav.ImageOptions.Image = My.Resources.Resources.zasuvka16
        Me.BarButtonItemZasuvkaStav.Name = "BarButtonItemZasuvkaStav"
        '
        'BarButtonItemDennaUzavierkaPriebezna
        '
        Me.BarButtonItemDennaUzavierkaPriebezna.Caption = "Prehľadová denná uzávierka"
        Me.BarButtonItemDennaUzavierkaPriebezna.Id = 89
        Me.BarButtonItemDennaUzavierkaPriebezna.ImageOptions.Image = CType(resources.GetObject("BarButtonItemDennaUzavierkaPriebezna.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItemDennaUzavierkaPriebezna.ImageOptions.LargeImage = CType(resources.GetObject("BarButtonItemDennaUzavierkaPriebezna.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BarButtonItemDennaUzavierkaPriebezna.Name = "BarButtonItemDennaUzavierkaPriebezna"
        '
        'BarHeaderItemPrehlady
        '
        Me.BarHeaderItemPrehlady.Caption = "Prehľady a stav"
        Me.BarHeaderItemPrehlady.Id = 90
        Me.BarHeaderItemPrehlady.Name = "BarHeaderItemPrehlady"
        '
        'BarButtonItemIntervalovaUzavierka
        '
        Me.BarButtonItemIntervalovaUzavierka.Caption = "Intervalová uzávierka"
        Me.BarButtonItemIntervalovaUzavierka.Id = 91
        Me.BarButtonItemIntervalovaUzavierka.ImageOptions.Image = CType(resources.GetObject("BarButtonItemIntervalovaUzavierka.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItemIntervalovaUzavierka.ImageOptions.LargeImage = CType(resources.GetObject("BarButtonItemIntervalovaUzavierka.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BarButtonItemIntervalovaUzavierka.Name = "BarButtonItemIntervalovaUzavierka"
        '
        'BarHeaderItemOperacie
        '
        Me.BarHeaderItemOperacie.Caption = "Operácie predaja"
        Me.BarHeaderItemOperacie.Id = 92
        Me.BarHeaderItemOperacie.Name = "BarHeaderItemOperacie"
        '
        'BarButtonItemSERVIS_UzatvoritData
        '
        Me.BarButtonItemSERVIS_UzatvoritData.Caption = "Uzatvoriť dáta bločku"
        Me.BarButtonItemSERVIS_UzatvoritData.Id = 93
        Me.BarButtonItemSERVIS_UzatvoritData.ImageOptions.Image = CType(resources.GetObject("BarButtonItemSERVIS_UzatvoritData.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItemSERVIS_UzatvoritData.ImageOptions.LargeImage = CType(resources.GetObject("BarButtonItemSERVIS_UzatvoritData.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BarButtonItemSERVIS_UzatvoritData.Name = "BarButtonItemSERVIS_UzatvoritData"
        '
        'BarButtonItemSERVIS_ZobrazitDennyBinZurnal
        '
        Me.BarButtonItemSERVIS_ZobrazitDennyBinZurnal.Caption = "Zobraziť denný BIN žurnál"
        Me.BarButtonItemSERVIS_ZobrazitDennyBinZurnal.Id = 94
        Me.BarButtonItemSERVIS_ZobrazitDennyBinZurnal.ImageOptions.Image = CType(resources.GetObject("BarButtonItemSERVIS_ZobrazitDennyBinZurnal.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItemSERVIS_ZobrazitDennyBinZurnal.ImageOptions.LargeImage = CType(resources.GetObject("BarButtonItemSERVIS_ZobrazitDennyBinZurnal.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BarButtonItemSERVIS_ZobrazitDennyBinZurnal.Name = "BarButtonItemSERVIS_ZobrazitDennyBinZurnal"
        '
        'BarHeaderItemFunkciePredaj
        '
        Me.BarHeaderItemFunkciePredaj.Caption = "Funkcie"
        Me.BarHeaderItemFunkciePredaj.Id = 95
        Me.BarHeaderItemFunkciePredaj.Name = "BarHeaderItemFunkciePredaj"
        '
        'BarButtonItemZmenaPlatidiel
        '
        Me.BarButtonItemZmenaPlatidiel.Caption = "Zmena platidiel"
        Me.BarButtonItemZmenaPlatidiel.Id = 96
        Me.BarButtonItemZmenaPlatidiel.ImageOptions.Image = CType(resources.GetObject("BarButtonItemZmenaPlatidiel.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItemZmenaPlatidiel.ImageOptions.LargeImage = CType(resources.GetObject("BarButtonItemZmenaPlatidiel.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BarButtonItemZmenaPlatidiel.Name = "BarButtonItemZmenaPlatidiel"
        '
        'BarButtonItemSERVIS_OpravitPlatby
        '
        Me.BarButtonItemSERVIS_OpravitPlatby.Caption = "Opraviť platby"
        Me.BarButtonItemSERVIS_OpravitPlatby.Id = 97
        Me.BarButtonItemSERVIS_OpravitPlatby.ImageOptions.Image = CType(resources.GetObject("BarButtonItemSERVIS_OpravitPlatby.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItemSERVIS_OpravitPlatby.ImageOptions.LargeImage = CType(resources.GetObject("BarButtonItemSERVIS_OpravitPlatby.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BarButtonItemSERVIS_OpravitPlatby.Name = "BarButtonItemSERVIS_OpravitPlatby"
        '
        'BarButtonItemPlatobnyTerminalMedzisucet
        '
        Me.BarButtonItemPlatobnyTerminalMedzisucet.Caption = "Medzisúčet platobného terminálu"
        Me.BarButtonItemPlatobnyTerminalMedzisucet.Id = 98
        Me.BarButtonItemPlatobnyTerminalMedzisucet.ImageOptions.Image = CType(resources.GetObject("BarButtonItemPlatobnyTerminalMedzisucet.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItemPlatobnyTerminalMedzisucet.ImageOptions.LargeImage = CType(resources.GetObject("BarButtonItemPlatobnyTerminalMedzisucet.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BarButtonItemPlatobnyTerminalMedzisucet.Name = "BarButtonItemPlatobnyTerminalMedzisucet"
        '
        'BarButtonItemZakaznickaKartaPriradit
        '
        Me.BarButtonItemZakaznickaKartaPriradit.Caption = "Priradiť zákaznícku kartu"
        Me.BarButtonItemZakaznickaKartaPriradit.Id = 100
        Me.BarButtonItemZakaznickaKartaPriradit.ImageOptions.Image = My.Resources.Resources.zakaznicke_karty16
        Me.BarButtonItemZakaznickaKartaPriradit.Name = "BarButtonItemZakaznickaKartaPriradit"
        Me.BarButtonItemZakaznickaKartaPriradit.ShortcutKeyDisplayString = "F2"
        '
        'BarButtonItemTlacVydajkaTormero
        '
        Me.BarButtonItemTlacVydajkaTormero.Caption = "Tlačiť výdajku"
        Me.BarButtonItemTlacVydajkaTormero.Id = 101
        Me.BarButtonItemTlacVydajkaTormero.ImageOptions.Image = CType(resources.GetObject("BarButtonItemTlacVydajkaTormero.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItemTlacVydajkaTormero.ImageOptions.LargeImage = CType(resources.GetObject("BarButtonItemTlacVydajkaTormero.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BarButtonItemTlacVydajkaTormero.Name = "BarButtonItemTlacVydajkaTormero"
        Me.BarButtonItemTlacVydajkaTormero.ShortcutKeyDisplayString = "Ctrl+F6"
        '
        'BarButtonItemSERVIS_OpravitZakladDph
        '
        Me.BarButtonItemSERVIS_OpravitZakladDph.Caption = "Opraviť základ a DPH"
        Me.BarButtonItemSERVIS_OpravitZakladDph.Id = 102
        Me.BarButtonItemSERVIS_OpravitZakladDph.ImageOptions.Image = CType(resources.GetObject("BarButtonItemSERVIS_OpravitZakladDph.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItemSERVIS_OpravitZakladDph.ImageOptions.LargeImage = CType(resources.GetObject("BarButtonItemSERVIS_OpravitZakladDph.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BarButtonItemSERVIS_OpravitZakladDph.Name = "BarButtonItemSERVIS_OpravitZakladDph"
        '
        'BarButtonItemPredajPoTsSkladoch
        '
        Me.BarButtonItemPredajPoTsSkladoch.Caption = "Predaj po TS/skladoch"
        Me.BarButtonItemPredajPoTsSkladoch.Id = 103
        Me.BarButtonItemPredajPoTsSkladoch.ImageOptions.Image = CType(resources.GetObject("BarButtonItemPredajPoTsSkladoch.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItemPredajPoTsSkladoch.ImageOptions.LargeImage = CType(resources.GetObject("BarButtonItemPredajPoTsSkladoch.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BarButtonItemPredajPoTsSkladoch.Name = "BarButtonItemPredajPoTsSkladoch"
        '
        'BarHeaderItemTerminalOps
        '
        Me.BarHeaderItemTerminalOps.Caption = "Operácie terminálu"
        Me.BarHeaderItemTerminalOps.Id = 106
        Me.BarHeaderItemTerminalOps.Name = "BarHeaderItemTerminalOps"
        '
        'BarSubItemDuplikatTerminal
        '
        Me.BarSubItemDuplikatTerminal.Caption = "Duplikát"
        Me.BarSubItemDuplikatTerminal.Id = 107
        Me.BarSubItemDuplikatTerminal.ImageOptions.Image = My.Resources.Resources.merge_16x161
        Me.BarSubItemDuplikatTerminal.ImageOptions.LargeImage = My.Resources.Resources.merge_32x321
        Me.BarSubItemDuplikatTerminal.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemTerminalDuplikatTlacit), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemTerminalDuplikatZobrazit)})
        Me.BarSubItemDuplikatTerminal.Name = "BarSubItemDuplikatTerminal"
        '
        'BarButtonItemTerminalDuplikatTlacit
        '
        Me.BarButtonItemTerminalDuplikatTlacit.Caption = "Tlačiť"
        Me.BarButtonItemTerminalDuplikatTlacit.Id = 108
        Me.BarButtonItemTerminalDuplikatTlacit.ImageOptions.Image = My.Resources.Resources.printarea_16x161
        Me.BarButtonItemTerminalDuplikatTlacit.ImageOptions.LargeImage = My.Resources.Resources.printarea_32x321
        Me.BarButtonItemTerminalDuplikatTlacit.Name = "BarButtonItemTerminalDuplikatTlacit"
        '
        'BarButtonItemTerminalDuplikatZobrazit
        '
        Me.BarButtonItemTerminalDuplikatZobrazit.Caption = "Zobraziť"
        Me.BarButtonItemTerminalDuplikatZobrazit.Id = 109
        Me.BarButtonItemTerminalDuplikatZobrazit.ImageOptions.Image = My.Resources.Resources.watermark_16x161
        Me.BarButtonItemTerminalDuplikatZobrazit.ImageOptions.LargeImage = My.Resources.Resources.watermark_32x321
        Me.BarButtonItemTerminalDuplikatZobrazit.Name = "BarButtonItemTerminalDuplikatZobrazit"
        '
        'BarButtonItemTerminalDodatocneUzatvorenie
        '
        Me.BarButtonItemTerminalDodatocneUzatvorenie.Caption = "Dodatočné uzatvorenie"
        Me.BarButtonItemTerminalDodatocneUzatvorenie.Id = 110
        Me.BarButtonItemTerminalDodatocneUzatvorenie.ImageOptions.SvgImage = My.Resources.Resources.business_creditcard
        Me.BarButtonItemTerminalDodatocneUzatvorenie.Name = "BarButtonItemTerminalDodatocneUzatvorenie"
        '
        'btnTlacitSumar
        '
        Me.btnTlacitSumar.Caption = "Tlačiť sumár"
        Me.btnTlacitSumar.Id = 111
        Me.btnTlacitSumar.ImageOptions.Image = My.Resources.Resources.printarea_16x16
        Me.btnTlacitSumar.Name = "btnTlacitSumar"
        '
        'btnServisOdstranitBlocek
        '
        Me.btnServisOdstranitBlocek.Caption = "Odstrániť bloček"
        Me.btnServisOdstranitBlocek.Id = 112
        Me.btnServisOdstranitBlocek.ImageOptions.Image = CType(resources.GetObject("BarButtonItemSERVIS_UzatvoritData.ImageOptions.Image"), System.Drawing.Image)
        Me.btnServisOdstranitBlocek.ImageOptions.LargeImage = CType(resources.GetObject("BarButtonItemSERVIS_UzatvoritData.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.btnServisOdstranitBlocek.Name = "btnServisOdstranitBlocek"
        '
        'uPanelGridShopPredaj
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.Name = "uPanelGridShopPredaj"
        CType(Me.barManagerGrid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridControl, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BPopupMenuGrid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BPopupMenuMail, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BPopupMenuNovyCopy, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemComboBoxBlockyStavFilter, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemComboBoxBlockyObdobieFilter, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
End Namespace
