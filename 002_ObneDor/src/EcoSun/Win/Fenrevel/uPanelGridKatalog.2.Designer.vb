Namespace EcoSun.Win.Fenrevel
Partial Class uPanelGridKatalog
    Inherits ObneDor.Fw.Win.uPanelGrid


    'Poznámka: Nasledujúce procedúry sú vyžadované Návrhárom systému Windows
    'Môžu sa upraviť pomocou Návrhára systému Windows. Needitujte ich
    'v editore kódu
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(uPanelGridKatalog))
        Me.BarButtonItem1 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemAltW = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonVyrobneCisla = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemEtikety = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemVyskytKarty = New DevExpress.XtraBars.BarButtonItem()
        Me.BarHeaderItemTlac = New DevExpress.XtraBars.BarHeaderItem()
        Me.BarButtonItemTlacCennik = New DevExpress.XtraBars.BarButtonItem()
        Me.BarHeaderItemFunkcie = New DevExpress.XtraBars.BarHeaderItem()
        Me.BarButtonItemOprDuplKariet = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemOdpadySumar = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemSERVIS_VymazatOznacenie = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonPredajneCeny = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonDoplnkoveUdaje = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemMultiKatEdit = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemMultiKatFilter = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemZadatEAN = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemFilterEan = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemZC = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemZmenaDPH = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemKartyBezPohybov = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemHromadnaZmenaPopisu = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem4 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemHromadnePridanieSpolocnehoObrazku = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemHromadnePridanieObrazku = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemZmenaObrPopisy = New DevExpress.XtraBars.BarSubItem()
        Me.BarButtonItemHromOdsObr = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem8 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemNacitanieKarietzOBRAREL = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemHistoriaCien = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemGTIN = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemOdstranitKatalogyBezKariet = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem3 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemZmenaParametre = New DevExpress.XtraBars.BarSubItem()
        Me.BarButtonItem5 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem6 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem7 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarEditItemVyberSkladu = New DevExpress.XtraBars.BarEditItem()
        Me.RepositoryItemComboBoxVyberSkladu = New DevExpress.XtraEditors.Repository.RepositoryItemComboBox()
        Me.BarEditItemVyberVariantov = New DevExpress.XtraBars.BarEditItem()
        Me.RepositoryItemComboBoxVarianty = New DevExpress.XtraEditors.Repository.RepositoryItemComboBox()
        Me.BarButtonItem9 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemSERVIS_VariantyKatalog = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemSERVIS_VariantyKarty = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemOznNeplatneKarty = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemZrusitV = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemZaraditWebObchod = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemVyraditZWebovehoObchodu = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemNacitanieKarietzAPI = New DevExpress.XtraBars.BarButtonItem()
        Me.btnOpravitNazvyObrazkov = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemVymazatOrgRelSVazbouNaNeexistujuciKat = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemPrepocetSpotrebnejDane = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemOdoslanieStavuKartyNaBase = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemPriradenieIDBasePolozkam = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemOdosielanieStavuKarietNaBase = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemNastavenieFixnehoStavuPreBase = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemOdoslanieCelejKartyNaBase = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemOdoslanieCienAStavovKariet = New DevExpress.XtraBars.BarButtonItem()
        Me.BarSubItemBaseMenu = New DevExpress.XtraBars.BarSubItem()
        Me.BarButtonItemImportKarietBase = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemExportVsetkychCienAStavovKarietDoBase = New DevExpress.XtraBars.BarButtonItem()
        CType(Me.BarManagerGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridControl, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BPopupMenuGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BPopupMenuMail, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BPopupMenuNovyCopy, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemComboBoxVyberSkladu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemComboBoxVarianty, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BarManagerGrid
        '
        Me.BarManagerGrid.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.BarButtonItem1, Me.BarButtonItemAltW, Me.BarButtonVyrobneCisla, Me.BarButtonItemEtikety, Me.BarButtonItemVyskytKarty, Me.BarHeaderItemTlac, Me.BarButtonItemTlacCennik, Me.BarHeaderItemFunkcie, Me.BarButtonItemOprDuplKariet, Me.BarButtonItemOdpadySumar, Me.BarButtonItemSERVIS_VymazatOznacenie, Me.BarButtonPredajneCeny, Me.BarButtonDoplnkoveUdaje, Me.BarButtonItemMultiKatEdit, Me.BarButtonItemMultiKatFilter, Me.BarButtonItemZadatEAN, Me.BarButtonItemFilterEan, Me.BarButtonItemZC, Me.BarButtonItemZmenaDPH, Me.BarButtonItemKartyBezPohybov, Me.BarButtonItemHromadnaZmenaPopisu, Me.BarButtonItem4, Me.BarButtonItemHromadnePridanieSpolocnehoObrazku, Me.BarButtonItemHromadnePridanieObrazku, Me.BarButtonItemZmenaObrPopisy, Me.BarButtonItemNacitanieKarietzOBRAREL, Me.BarButtonItemHistoriaCien, Me.BarButtonItemGTIN, Me.BarButtonItemOdstranitKatalogyBezKariet, Me.BarButtonItem3, Me.BarButtonItemZmenaParametre, Me.BarButtonItem5, Me.BarButtonItem6, Me.BarButtonItem7, Me.BarButtonItem8, Me.BarEditItemVyberSkladu, Me.BarEditItemVyberVariantov, Me.BarButtonItem9, Me.BarButtonItemSERVIS_VariantyKatalog, Me.BarButtonItemSERVIS_VariantyKarty, Me.BarButtonItemOznNeplatneKarty, Me.BarButtonItemZrusitV, Me.BarButtonItemZaraditWebObchod, Me.BarButtonItemVyraditZWebovehoObchodu, Me.BarButtonItemNacitanieKarietzAPI, Me.btnOpravitNazvyObrazkov, Me.BarButtonItemVymazatOrgRelSVazbouNaNeexistujuciKat, Me.BarButtonItemPrepocetSpotrebnejDane, Me.BarButtonItemHromOdsObr, Me.BarButtonItemOdoslanieStavuKartyNaBase, Me.BarButtonItemPriradenieIDBasePolozkam, Me.BarButtonItemOdosielanieStavuKarietNaBase, Me.BarButtonItemNastavenieFixnehoStavuPreBase, Me.BarButtonItemOdoslanieCelejKartyNaBase, Me.BarButtonItemOdoslanieCienAStavovKariet, Me.BarSubItemBaseMenu, Me.BarButtonItemImportKarietBase, Me.BarButtonItemExportVsetkychCienAStavovKarietDoBase})
        Me.BarManagerGrid.MaxItemId = 127
        Me.BarManagerGrid.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemComboBoxVyberSkladu, Me.RepositoryItemComboBoxVarianty})
        '
        'BarHlavny
        '
        Me.BarHlavny.DockRow = 0
        Me.BarHlavny.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.Width, Me.BarEditItemVyberSkladu, "", False, True, True, 141), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.Width, Me.BarEditItemVyberVariantov, "", False, True, True, 125)})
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
        Me.GridControl.EmbeddedNavigator.TextLocation = DevExpress.XtraEditors.NavigatorButtonsTextLocation.None
        Me.GridControl.EmbeddedNavigator.ToolTipIconType = DevExpress.Utils.ToolTipIconType.None
        Me.GridControl.Location = New System.Drawing.Point(0, 52)
        Me.GridControl.Size = New System.Drawing.Size(1082, 337)
        '
        'BarButtonItemPohladyUlozitAktualny
        '
        Me.BarButtonItemPohladyUlozitAktualny.ImageOptions.Image = CType(resources.GetObject("BarButtonItemPohladyUlozitAktualny.ImageOptions.Image"), System.Drawing.Image)
        '
        'Bar2
        '
        Me.Bar2.DockRow = 1
        Me.Bar2.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItem9)})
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
        Me.BarSubItemFunkcieBase.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BarHeaderItemFunkcie), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonPredajneCeny), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonDoplnkoveUdaje), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.KeyTip, Me.BarButtonItem1, "", False, True, True, 0, Nothing, DevExpress.XtraBars.BarItemPaintStyle.Standard, "", ""), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemZadatEAN), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemFilterEan), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemVyskytKarty), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonVyrobneCisla), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemMultiKatEdit), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemMultiKatFilter), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemAltW), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemZC), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemZmenaDPH), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemZmenaObrPopisy), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemZmenaParametre), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemGTIN), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemKartyBezPohybov), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemOznNeplatneKarty), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemNacitanieKarietzOBRAREL), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemNacitanieKarietzAPI), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemZrusitV), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemOdstranitKatalogyBezKariet), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemHistoriaCien), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemZaraditWebObchod), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemVyraditZWebovehoObchodu), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemPrepocetSpotrebnejDane), New DevExpress.XtraBars.LinkPersistInfo(Me.BarSubItemBaseMenu), New DevExpress.XtraBars.LinkPersistInfo(Me.BarHeaderItemTlac), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemEtikety), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemTlacCennik), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemOdpadySumar)})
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
        Me.BarSubItemServisneNastroje.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemOprDuplKariet), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemSERVIS_VariantyKatalog), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemSERVIS_VariantyKarty), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemSERVIS_VymazatOznacenie), New DevExpress.XtraBars.LinkPersistInfo(Me.btnOpravitNazvyObrazkov), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemVymazatOrgRelSVazbouNaNeexistujuciKat)})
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
        'BarButtonItem1
        '
        Me.BarButtonItem1.Caption = "Zaviesť karty do vybraných skladov"
        Me.BarButtonItem1.Id = 64
        Me.BarButtonItem1.Name = "BarButtonItem1"
        Me.BarButtonItem1.ShortcutKeyDisplayString = "Alt+F6"
        '
        'BarButtonItemAltW
        '
        Me.BarButtonItemAltW.Caption = "Zobraziť panel obrázkov"
        Me.BarButtonItemAltW.Id = 65
        Me.BarButtonItemAltW.ImageOptions.Image = My.Resources.Resources.Obrazky
        Me.BarButtonItemAltW.Name = "BarButtonItemAltW"
        Me.BarButtonItemAltW.ShortcutKeyDisplayString = "Alt+W"
        '
        'BarButtonVyrobneCisla
        '
        Me.BarButtonVyrobneCisla.Caption = "Výrobné čísla karty"
        Me.BarButtonVyrobneCisla.Id = 69
        Me.BarButtonVyrobneCisla.Name = "BarButtonVyrobneCisla"
        Me.BarButtonVyrobneCisla.ShortcutKeyDisplayString = "Alt+V"
        '
        'BarButtonItemEtikety
        '
        Me.BarButtonItemEtikety.Caption = "Etikety"
        Me.BarButtonItemEtikety.Id = 70
        Me.BarButtonItemEtikety.Name = "BarButtonItemEtikety"
        Me.BarButtonItemEtikety.ShortcutKeyDisplayString = "Alt+J"
        '
        'BarButtonItemVyskytKarty
        '
        Me.BarButtonItemVyskytKarty.Caption = "Zobraziť použitie katalógu v kartách"
        Me.BarButtonItemVyskytKarty.Id = 71
        Me.BarButtonItemVyskytKarty.Name = "BarButtonItemVyskytKarty"
        Me.BarButtonItemVyskytKarty.ShortcutKeyDisplayString = "Alt+F7"
        '
        'BarHeaderItemTlac
        '
        Me.BarHeaderItemTlac.Caption = "Tlač"
        Me.BarHeaderItemTlac.Id = 72
        Me.BarHeaderItemTlac.Name = "BarHeaderItemTlac"
        '
        'BarButtonItemTlacCennik
        '
        Me.BarButtonItemTlacCennik.Caption = "Cenník"
        Me.BarButtonItemTlacCennik.Id = 73
        Me.BarButtonItemTlacCennik.Name = "BarButtonItemTlacCennik"
        '
        'BarHeaderItemFunkcie
        '
        Me.BarHeaderItemFunkcie.Caption = "Funkcie"
        Me.BarHeaderItemFunkcie.Id = 74
        Me.BarHeaderItemFunkcie.Name = "BarHeaderItemFunkcie"
        '
        'BarButtonItemOprDuplKariet
        '
        Me.BarButtonItemOprDuplKariet.Caption = "Opraviť duplicitné karty"
        Me.BarButtonItemOprDuplKariet.Id = 76
        Me.BarButtonItemOprDuplKariet.Name = "BarButtonItemOprDuplKariet"
        '
        'BarButtonItemOdpadySumar
        '
        Me.BarButtonItemOdpadySumar.Caption = "Hlásenie o odpadoch"
        Me.BarButtonItemOdpadySumar.Id = 77
        Me.BarButtonItemOdpadySumar.Name = "BarButtonItemOdpadySumar"
        '
        'BarButtonItemSERVIS_VymazatOznacenie
        '
        Me.BarButtonItemSERVIS_VymazatOznacenie.Caption = "Vymazať servisné správy"
        Me.BarButtonItemSERVIS_VymazatOznacenie.Id = 78
        Me.BarButtonItemSERVIS_VymazatOznacenie.Name = "BarButtonItemSERVIS_VymazatOznacenie"
        '
        'BarButtonPredajneCeny
        '
        Me.BarButtonPredajneCeny.Caption = "Predajné ceny"
        Me.BarButtonPredajneCeny.Id = 79
        Me.BarButtonPredajneCeny.Name = "BarButtonPredajneCeny"
        Me.BarButtonPredajneCeny.ShortcutKeyDisplayString = "Alt+C"
        '
        'BarButtonDoplnkoveUdaje
        '
        Me.BarButtonDoplnkoveUdaje.Caption = "Doplnkové údaje"
        Me.BarButtonDoplnkoveUdaje.Id = 80
        Me.BarButtonDoplnkoveUdaje.Name = "BarButtonDoplnkoveUdaje"
        Me.BarButtonDoplnkoveUdaje.ShortcutKeyDisplayString = "Alt+U"
        '
        'BarButtonItemMultiKatEdit
        '
        Me.BarButtonItemMultiKatEdit.Caption = "Multikategórie - editácia"
        Me.BarButtonItemMultiKatEdit.Id = 81
        Me.BarButtonItemMultiKatEdit.ImageOptions.Image = My.Resources.Resources.treeview_16x16
        Me.BarButtonItemMultiKatEdit.Name = "BarButtonItemMultiKatEdit"
        Me.BarButtonItemMultiKatEdit.ShortcutKeyDisplayString = "Ctrl+M"
        '
        'BarButtonItemMultiKatFilter
        '
        Me.BarButtonItemMultiKatFilter.Caption = "Filter podľa multikategórie"
        Me.BarButtonItemMultiKatFilter.Id = 82
        Me.BarButtonItemMultiKatFilter.Name = "BarButtonItemMultiKatFilter"
        Me.BarButtonItemMultiKatFilter.ShortcutKeyDisplayString = "Alt+M"
        '
        'BarButtonItemZadatEAN
        '
        Me.BarButtonItemZadatEAN.Caption = "Zadať EAN"
        Me.BarButtonItemZadatEAN.Id = 83
        Me.BarButtonItemZadatEAN.Name = "BarButtonItemZadatEAN"
        Me.BarButtonItemZadatEAN.ShortcutKeyDisplayString = "Ctrl+E"
        '
        'BarButtonItemFilterEan
        '
        Me.BarButtonItemFilterEan.Caption = "Filter EAN"
        Me.BarButtonItemFilterEan.Id = 84
        Me.BarButtonItemFilterEan.Name = "BarButtonItemFilterEan"
        Me.BarButtonItemFilterEan.ShortcutKeyDisplayString = "Ctrl+Alt+E"
        '
        'BarButtonItemZC
        '
        Me.BarButtonItemZC.Caption = "Hromadná zmena cien"
        Me.BarButtonItemZC.Id = 85
        Me.BarButtonItemZC.Name = "BarButtonItemZC"
        Me.BarButtonItemZC.ShortcutKeyDisplayString = "Alt+F8"
        '
        'BarButtonItemZmenaDPH
        '
        Me.BarButtonItemZmenaDPH.Caption = "Hromadná zmena sadzby DPH"
        Me.BarButtonItemZmenaDPH.Id = 86
        Me.BarButtonItemZmenaDPH.Name = "BarButtonItemZmenaDPH"
        '
        'BarButtonItemKartyBezPohybov
        '
        Me.BarButtonItemKartyBezPohybov.Caption = "Označiť karty bez poč. stavu a pohybov"
        Me.BarButtonItemKartyBezPohybov.Id = 87
        Me.BarButtonItemKartyBezPohybov.Name = "BarButtonItemKartyBezPohybov"
        '
        'BarButtonItemHromadnaZmenaPopisu
        '
        Me.BarButtonItemHromadnaZmenaPopisu.Caption = "Hromadná zmena popisu pre eshop"
        Me.BarButtonItemHromadnaZmenaPopisu.Id = 88
        Me.BarButtonItemHromadnaZmenaPopisu.Name = "BarButtonItemHromadnaZmenaPopisu"
        Me.BarButtonItemHromadnaZmenaPopisu.ShortcutKeyDisplayString = "Ctrl+Shift+W"
        Me.BarButtonItemHromadnaZmenaPopisu.ShowItemShortcut = DevExpress.Utils.DefaultBoolean.[True]
        '
        'BarButtonItem4
        '
        Me.BarButtonItem4.Caption = "BarButtonItem4"
        Me.BarButtonItem4.Id = 89
        Me.BarButtonItem4.Name = "BarButtonItem4"
        '
        'BarButtonItemHromadnePridanieSpolocnehoObrazku
        '
        Me.BarButtonItemHromadnePridanieSpolocnehoObrazku.Caption = "Hromadné pridanie spoločného obrázku"
        Me.BarButtonItemHromadnePridanieSpolocnehoObrazku.Id = 90
        Me.BarButtonItemHromadnePridanieSpolocnehoObrazku.Name = "BarButtonItemHromadnePridanieSpolocnehoObrazku"
        '
        'BarButtonItemHromadnePridanieObrazku
        '
        Me.BarButtonItemHromadnePridanieObrazku.Caption = "Hromadné pridanie obrázku"
        Me.BarButtonItemHromadnePridanieObrazku.Id = 91
        Me.BarButtonItemHromadnePridanieObrazku.Name = "BarButtonItemHromadnePridanieObrazku"
        Me.BarButtonItemHromadnePridanieObrazku.ShortcutKeyDisplayString = "Ctrl+Shift+A"
        Me.BarButtonItemHromadnePridanieObrazku.ShowItemShortcut = DevExpress.Utils.DefaultBoolean.[True]
        '
        'BarButtonItemZmenaObrPopisy
        '
        Me.BarButtonItemZmenaObrPopisy.Caption = "Hromadné zmeny obrázkov a popisov"
        Me.BarButtonItemZmenaObrPopisy.Id = 92
        Me.BarButtonItemZmenaObrPopisy.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemHromadnaZmenaPopisu), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemHromadnePridanieObrazku), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemHromadnePridanieSpolocnehoObrazku), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemHromOdsObr), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItem8)})
        Me.BarButtonItemZmenaObrPopisy.Name = "BarButtonItemZmenaObrPopisy"
        '
        'BarButtonItemHromOdsObr
        '
        Me.BarButtonItemHromOdsObr.Caption = "Hromadné odstránenie obrázkov"
        Me.BarButtonItemHromOdsObr.Id = 116
        Me.BarButtonItemHromOdsObr.Name = "BarButtonItemHromOdsObr"
        '
        'BarButtonItem8
        '
        Me.BarButtonItem8.Caption = "Hromadná konverzia html popisov pre eshop"
        Me.BarButtonItem8.Id = 102
        Me.BarButtonItem8.Name = "BarButtonItem8"
        '
        'BarButtonItemNacitanieKarietzOBRAREL
        '
        Me.BarButtonItemNacitanieKarietzOBRAREL.Caption = "Načítanie kariet z OBRAREL"
        Me.BarButtonItemNacitanieKarietzOBRAREL.Id = 93
        Me.BarButtonItemNacitanieKarietzOBRAREL.Name = "BarButtonItemNacitanieKarietzOBRAREL"
        '
        'BarButtonItemHistoriaCien
        '
        Me.BarButtonItemHistoriaCien.Caption = "História cien"
        Me.BarButtonItemHistoriaCien.Id = 94
        Me.BarButtonItemHistoriaCien.Name = "BarButtonItemHistoriaCien"
        '
        'BarButtonItemGTIN
        '
        Me.BarButtonItemGTIN.Caption = "Hromadná zmena GTIN"
        Me.BarButtonItemGTIN.Id = 95
        Me.BarButtonItemGTIN.Name = "BarButtonItemGTIN"
        '
        'BarButtonItemOdstranitKatalogyBezKariet
        '
        Me.BarButtonItemOdstranitKatalogyBezKariet.Caption = "Odstrániť katalógy bez kariet"
        Me.BarButtonItemOdstranitKatalogyBezKariet.Id = 96
        Me.BarButtonItemOdstranitKatalogyBezKariet.ImageOptions.SvgImage = CType(resources.GetObject("BarButtonItemOdstranitKatalogyBezKariet.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.BarButtonItemOdstranitKatalogyBezKariet.Name = "BarButtonItemOdstranitKatalogyBezKariet"
        '
        'BarButtonItem3
        '
        Me.BarButtonItem3.Caption = "Hromadné zmeny parametrov"
        Me.BarButtonItem3.Id = 97
        Me.BarButtonItem3.Name = "BarButtonItem3"
        '
        'BarButtonItemZmenaParametre
        '
        Me.BarButtonItemZmenaParametre.Caption = "Hromadné zmeny parametrov"
        Me.BarButtonItemZmenaParametre.Id = 98
        Me.BarButtonItemZmenaParametre.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItem5), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItem6)})
        Me.BarButtonItemZmenaParametre.Name = "BarButtonItemZmenaParametre"
        '
        'BarButtonItem5
        '
        Me.BarButtonItem5.Caption = "Pridanie parametrov zo skupiny"
        Me.BarButtonItem5.Id = 99
        Me.BarButtonItem5.Name = "BarButtonItem5"
        '
        'BarButtonItem6
        '
        Me.BarButtonItem6.Caption = "Pridanie hodnoty pre vybraný parameter"
        Me.BarButtonItem6.Id = 100
        Me.BarButtonItem6.Name = "BarButtonItem6"
        '
        'BarButtonItem7
        '
        Me.BarButtonItem7.Id = 101
        Me.BarButtonItem7.Name = "BarButtonItem7"
        '
        'BarEditItemVyberSkladu
        '
        Me.BarEditItemVyberSkladu.Caption = "Filtrovať katalógové karty, ktoré sa nachádzajú na vybranom sklade"
        Me.BarEditItemVyberSkladu.Edit = Me.RepositoryItemComboBoxVyberSkladu
        Me.BarEditItemVyberSkladu.Id = 103
        Me.BarEditItemVyberSkladu.Name = "BarEditItemVyberSkladu"
        '
        'RepositoryItemComboBoxVyberSkladu
        '
        Me.RepositoryItemComboBoxVyberSkladu.AutoHeight = False
        Me.RepositoryItemComboBoxVyberSkladu.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemComboBoxVyberSkladu.Name = "RepositoryItemComboBoxVyberSkladu"
        '
        'BarEditItemVyberVariantov
        '
        Me.BarEditItemVyberVariantov.Caption = "Výber zobrazenia variantov"
        Me.BarEditItemVyberVariantov.Edit = Me.RepositoryItemComboBoxVarianty
        Me.BarEditItemVyberVariantov.Id = 104
        Me.BarEditItemVyberVariantov.Name = "BarEditItemVyberVariantov"
        '
        'RepositoryItemComboBoxVarianty
        '
        Me.RepositoryItemComboBoxVarianty.AutoHeight = False
        Me.RepositoryItemComboBoxVarianty.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemComboBoxVarianty.Name = "RepositoryItemComboBoxVarianty"
        '
        'BarButtonItem9
        '
        Me.BarButtonItem9.Caption = "Previezť multikategórie na kategórie"
        Me.BarButtonItem9.Id = 105
        Me.BarButtonItem9.ImageOptions.Image = My.Resources.Resources.karty_prepocet
        Me.BarButtonItem9.Name = "BarButtonItem9"
        '
        'BarButtonItemSERVIS_VariantyKatalog
        '
        Me.BarButtonItemSERVIS_VariantyKatalog.Caption = "Opraviť varianty - katalógy bez rodiča"
        Me.BarButtonItemSERVIS_VariantyKatalog.Id = 106
        Me.BarButtonItemSERVIS_VariantyKatalog.Name = "BarButtonItemSERVIS_VariantyKatalog"
        '
        'BarButtonItemSERVIS_VariantyKarty
        '
        Me.BarButtonItemSERVIS_VariantyKarty.Caption = "Opraviť varianty - karty bez platného rodiča"
        Me.BarButtonItemSERVIS_VariantyKarty.Id = 107
        Me.BarButtonItemSERVIS_VariantyKarty.Name = "BarButtonItemSERVIS_VariantyKarty"
        '
        'BarButtonItemOznNeplatneKarty
        '
        Me.BarButtonItemOznNeplatneKarty.Caption = "Označiť karty neplatné na všetkých skladoch"
        Me.BarButtonItemOznNeplatneKarty.Id = 108
        Me.BarButtonItemOznNeplatneKarty.Name = "BarButtonItemOznNeplatneKarty"
        '
        'BarButtonItemZrusitV
        '
        Me.BarButtonItemZrusitV.Caption = "Hromadne zrušiť príznak V"
        Me.BarButtonItemZrusitV.Id = 109
        Me.BarButtonItemZrusitV.Name = "BarButtonItemZrusitV"
        '
        'BarButtonItemZaraditWebObchod
        '
        Me.BarButtonItemZaraditWebObchod.Caption = "Zaradiť do webového obchodu"
        Me.BarButtonItemZaraditWebObchod.Id = 110
        Me.BarButtonItemZaraditWebObchod.ImageOptions.Image = My.Resources.Resources.WebObchod
        Me.BarButtonItemZaraditWebObchod.Name = "BarButtonItemZaraditWebObchod"
        '
        'BarButtonItemVyraditZWebovehoObchodu
        '
        Me.BarButtonItemVyraditZWebovehoObchodu.Caption = "Vyradiť z webového obchodu"
        Me.BarButtonItemVyraditZWebovehoObchodu.Id = 111
        Me.BarButtonItemVyraditZWebovehoObchodu.ImageOptions.Image = My.Resources.Resources.WebObchod
        Me.BarButtonItemVyraditZWebovehoObchodu.Name = "BarButtonItemVyraditZWebovehoObchodu"
        '
        'BarButtonItemNacitanieKarietzAPI
        '
        Me.BarButtonItemNacitanieKarietzAPI.Caption = "Načítanie kariet z API"
        Me.BarButtonItemNacitanieKarietzAPI.Id = 112
        Me.BarButtonItemNacitanieKarietzAPI.Name = "BarButtonItemNacitanieKarietzAPI"
        '
        'btnOpravitNazvyObrazkov
        '
        Me.btnOpravitNazvyObrazkov.Caption = "Opraviť názvy obrázkov"
        Me.btnOpravitNazvyObrazkov.Id = 113
        Me.btnOpravitNazvyObrazkov.Name = "btnOpravitNazvyObrazkov"
        '
        'BarButtonItemVymazatOrgRelSVazbouNaNeexistujuciKat
        '
        Me.BarButtonItemVymazatOrgRelSVazbouNaNeexistujuciKat.Caption = "Vymazať org rel s väzbou na neexistujúci kat"
        Me.BarButtonItemVymazatOrgRelSVazbouNaNeexistujuciKat.Id = 114
        Me.BarButtonItemVymazatOrgRelSVazbouNaNeexistujuciKat.Name = "BarButtonItemVymazatOrgRelSVazbouNaNeexistujuciKat"
        '
        'BarButtonItemPrepocetSpotrebnejDane
        '
        Me.BarButtonItemPrepocetSpotrebnejDane.Caption = "Prepočet spotrebnej dane"
        Me.BarButtonItemPrepocetSpotrebnejDane.Id = 115
        Me.BarButtonItemPrepocetSpotrebnejDane.Name = "BarButtonItemPrepocetSpotrebnejDane"
        '
        'BarButtonItemOdoslanieStavuKartyNaBase
        '
        Me.BarButtonItemOdoslanieStavuKartyNaBase.Caption = "Odoslanie stavu karty na BASE"
        Me.BarButtonItemOdoslanieStavuKartyNaBase.Id = 118
        Me.BarButtonItemOdoslanieStavuKartyNaBase.Name = "BarButtonItemOdoslanieStavuKartyNaBase"
        '
        'BarButtonItemPriradenieIDBasePolozkam
        '
        Me.BarButtonItemPriradenieIDBasePolozkam.Caption = "Priradenie ID BASE položkám"
        Me.BarButtonItemPriradenieIDBasePolozkam.Id = 119
        Me.BarButtonItemPriradenieIDBasePolozkam.Name = "BarButtonItemPriradenieIDBasePolozkam"
        '
        'BarButtonItemOdosielanieStavuKarietNaBase
        '
        Me.BarButtonItemOdosielanieStavuKarietNaBase.Caption = "Odoslanie stavu kariet na BASE"
        Me.BarButtonItemOdosielanieStavuKarietNaBase.Id = 120
        Me.BarButtonItemOdosielanieStavuKarietNaBase.Name = "BarButtonItemOdosielanieStavuKarietNaBase"
        '
        'BarButtonItemNastavenieFixnehoStavuPreBase
        '
        Me.BarButtonItemNastavenieFixnehoStavuPreBase.Caption = "Nastavenie fixného stavu pre BASE"
        Me.BarButtonItemNastavenieFixnehoStavuPreBase.Id = 121
        Me.BarButtonItemNastavenieFixnehoStavuPreBase.Name = "BarButtonItemNastavenieFixnehoStavuPreBase"
        '
        'BarButtonItemOdoslanieCelejKartyNaBase
        '
        Me.BarButtonItemOdoslanieCelejKartyNaBase.Caption = "Odoslanie celej karty na BASE"
        Me.BarButtonItemOdoslanieCelejKartyNaBase.Id = 122
        Me.BarButtonItemOdoslanieCelejKartyNaBase.Name = "BarButtonItemOdoslanieCelejKartyNaBase"
        '
        'BarButtonItemOdoslanieCienAStavovKariet
        '
        Me.BarButtonItemOdoslanieCienAStavovKariet.Caption = "Odoslanie cien a stavov kariet na BASE"
        Me.BarButtonItemOdoslanieCienAStavovKariet.Id = 123
        Me.BarButtonItemOdoslanieCienAStavovKariet.Name = "BarButtonItemOdoslanieCienAStavovKariet"
        '
        'BarSubItemBaseMenu
        '
        Me.BarSubItemBaseMenu.Caption = "Prepojenie BASE"
        Me.BarSubItemBaseMenu.Id = 124
        Me.BarSubItemBaseMenu.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemPriradenieIDBasePolozkam), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemOdoslanieStavuKartyNaBase), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemOdosielanieStavuKarietNaBase), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemNastavenieFixnehoStavuPreBase), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemOdoslanieCienAStavovKariet), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemOdoslanieCelejKartyNaBase), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemImportKarietBase), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemExportVsetkychCienAStavovKarietDoBase)})
        Me.BarSubItemBaseMenu.Name = "BarSubItemBaseMenu"
        '
        'BarButtonItemImportKarietBase
        '
        Me.BarButtonItemImportKarietBase.Caption = "Import kariet z BASE"
        Me.BarButtonItemImportKarietBase.Id = 125
        Me.BarButtonItemImportKarietBase.Name = "BarButtonItemImportKarietBase"
        '
        'BarButtonItemExportVsetkychCienAStavovKarietDoBase
        '
        Me.BarButtonItemExportVsetkychCienAStavovKarietDoBase.Caption = "Export všetkých cien a stavov kariet do BASE"
        Me.BarButtonItemExportVsetkychCienAStavovKarietDoBase.Id = 126
        Me.BarButtonItemExportVsetkychCienAStavovKarietDoBase.Name = "BarButtonItemExportVsetkychCienAStavovKarietDoBase"
        '
        'uPanelGridKatalog
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.Name = "uPanelGridKatalog"
        Me.RokVisible = True
        Me.Size = New System.Drawing.Size(1082, 415)
        CType(Me.BarManagerGrid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridControl, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BPopupMenuGrid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BPopupMenuMail, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BPopupMenuNovyCopy, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemComboBoxVyberSkladu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemComboBoxVarianty, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
End Namespace
