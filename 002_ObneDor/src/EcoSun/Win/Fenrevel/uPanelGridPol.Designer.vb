Namespace EcoSun.Win.Fenrevel
Partial Class uPanelGridPol
    Inherits ObneDor.Fw.Win.uPanelGrid

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(uPanelGridPol))
        Me.BarButtonItemTlacFA = New DevExpress.XtraBars.BarButtonItem()
        Me.BarSubItemZlavy = New DevExpress.XtraBars.BarSubItem()
        Me.BarButtonIndZlavaNaPoloz = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemHromadnaIndividZlava = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonMnozstevnaZlava = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonTovarOdberZlava = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonHromadnaTovarOdberZlava = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonTovarKategZlava = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonZrusAllZlavyPolozky = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemAllZlavyAllPolozky = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonBlokovanieZlavyNaPol = New DevExpress.XtraBars.BarLargeButtonItem()
        Me.BarButtonOdblokovanieZlavy = New DevExpress.XtraBars.BarLargeButtonItem()
        Me.BarButtonVyrobneCisla = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemF7Import = New DevExpress.XtraBars.BarButtonItem()
        Me.BarFunkcie = New DevExpress.XtraBars.Bar()
        Me.BarSubItemImportPoloziek = New DevExpress.XtraBars.BarSubItem()
        Me.BarButtonItemImportVE = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemImportPE = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemImportVI = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemImportPI = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemImportINV = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemImportODPFV = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemImportOVPFD = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemImportCP = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemImportCD = New DevExpress.XtraBars.BarButtonItem()
        Me.BarSubItemAktualizaciaCien = New DevExpress.XtraBars.BarSubItem()
        Me.BarButtonItemAktCienDefault = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemAktCienNakup = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemAktCien1 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemAktCien2 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemAktCien3 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemAktCien4 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemAktCien5 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemAktCien6 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemAktCien7 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemAktCien8 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarSubItemNastavCenovuHladinu = New DevExpress.XtraBars.BarSubItem()
        Me.BarButtonItemNastavCenovuHladinu1 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemNastavCenovuHladinu2 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemNastavCenovuHladinu3 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemNastavCenovuHladinu4 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemNastavCenovuHladinu5 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemNastavCenovuHladinu6 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemNastavCenovuHladinu7 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemNastavCenovuHladinu8 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemPredkontPol = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemZaradenieInvDoklad = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemZobrazitPrehlady = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemZobrazitPrehlad = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemZobrazitPriemCeny = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemZobrazitPohybyAdv = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonVyradPolozku = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemZostatkyzaSklad = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemKoponNullObnov = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemKomponTree = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemZobrazitSkladovuKartu = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemImpXls = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemTerminalEan = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemZobrazitStavyNaSkladoch = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemPredajneCeny = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemImportMatPotreba = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem1 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonHromadZmenMnozstvo = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem2 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarSubItem1 = New DevExpress.XtraBars.BarSubItem()
        Me.BarButtonItem3 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem4 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemRalvevioExport = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemRalvevioImport = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemRalvevioDoplnPaletuAkaDoimportovatStare = New DevExpress.XtraBars.BarButtonItem()
        Me.btnRalvevioZotriedenie = New DevExpress.XtraBars.BarButtonItem()
        Me.btnIneImportyOrionSSCC = New DevExpress.XtraBars.BarButtonItem()
        Me.btnIneImportyZalvivelCsv = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemZmenaSkladu = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemSarze = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemZodpovedny = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemImportZNevybavenychObj = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemEtikety = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemDoplnujuceUdaje = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemZaraditPolozkyDoSpecialnejCeny = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemVyraditPolozkyZoSpecialnejCeny = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemNahratDoplnkoveUdaje = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemRozdelitPolozku = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemHromZmenPoznamka = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemHromZmenCenaBezDPH = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemDoplnitPolozky = New DevExpress.XtraBars.BarButtonItem()
        Me.btnHromadnaZmenaPohybuPD = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemKumulovatRovnakePolozky = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemImportZostatkov = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemHromZmenaCislaPovPDFA = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemRozdelPodlaKomodit = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemNakupnaPrirazka = New DevExpress.XtraBars.BarButtonItem()
        CType(Me.BarManagerGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridControl, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BPopupMenuGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BPopupMenuMail, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BPopupMenuNovyCopy, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BarManagerGrid
        '
        Me.BarManagerGrid.Bars.AddRange(New DevExpress.XtraBars.Bar() {Me.BarFunkcie})
        Me.BarManagerGrid.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.BarButtonItemTlacFA, Me.BarSubItemZlavy, Me.BarButtonIndZlavaNaPoloz, Me.BarButtonZrusAllZlavyPolozky, Me.BarButtonItemAllZlavyAllPolozky, Me.BarButtonTovarOdberZlava, Me.BarButtonMnozstevnaZlava, Me.BarButtonVyrobneCisla, Me.BarButtonItemF7Import, Me.BarSubItemImportPoloziek, Me.BarButtonItemImportVE, Me.BarButtonItemImportPE, Me.BarButtonItemImportVI, Me.BarButtonItemImportPI, Me.BarButtonItemImportINV, Me.BarButtonItemImportODPFV, Me.BarButtonItemImportOVPFD, Me.BarSubItemAktualizaciaCien, Me.BarButtonItemAktCienDefault, Me.BarButtonItemAktCien1, Me.BarButtonItemAktCien2, Me.BarButtonItemAktCien3, Me.BarButtonItemAktCien4, Me.BarButtonItemAktCien5, Me.BarButtonItemAktCien6, Me.BarButtonItemAktCien7, Me.BarButtonItemAktCien8, Me.BarSubItemNastavCenovuHladinu, Me.BarButtonItemNastavCenovuHladinu1, Me.BarButtonItemNastavCenovuHladinu2, Me.BarButtonItemNastavCenovuHladinu3, Me.BarButtonItemNastavCenovuHladinu4, Me.BarButtonItemNastavCenovuHladinu5, Me.BarButtonItemNastavCenovuHladinu6, Me.BarButtonItemNastavCenovuHladinu7, Me.BarButtonItemNastavCenovuHladinu8, Me.BarButtonItemPredkontPol, Me.BarButtonItemZaradenieInvDoklad, Me.BarButtonItemZobrazitPrehlady, Me.BarButtonItemZobrazitPrehlad, Me.BarButtonItemZobrazitPriemCeny, Me.BarButtonItemZobrazitPohybyAdv, Me.BarButtonVyradPolozku, Me.BarButtonItemZostatkyzaSklad, Me.BarButtonItemKoponNullObnov, Me.BarButtonItemKomponTree, Me.BarButtonItemImportCP, Me.BarButtonItemImportCD, Me.BarButtonItemZobrazitSkladovuKartu, Me.BarButtonItemImpXls, Me.BarButtonItemAktCienNakup, Me.BarButtonItemTerminalEan, Me.BarButtonTovarKategZlava, Me.BarButtonItemZobrazitStavyNaSkladoch, Me.BarButtonItemPredajneCeny, Me.BarButtonItemImportMatPotreba, Me.BarButtonItemHromadnaIndividZlava, Me.BarButtonItem1, Me.BarButtonHromadZmenMnozstvo, Me.BarButtonItem2, Me.BarSubItem1, Me.BarButtonItem3, Me.BarButtonItemZmenaSkladu, Me.BarButtonItem4, Me.BarButtonItemSarze, Me.BarButtonBlokovanieZlavyNaPol, Me.BarButtonOdblokovanieZlavy, Me.BarButtonItemZodpovedny, Me.BarButtonItemImportZNevybavenychObj, Me.BarButtonItemEtikety, Me.BarButtonItemDoplnujuceUdaje, Me.BarButtonItemZaraditPolozkyDoSpecialnejCeny, Me.BarButtonItemVyraditPolozkyZoSpecialnejCeny, Me.BarButtonItemNahratDoplnkoveUdaje, Me.BarButtonItemRozdelitPolozku, Me.BarButtonHromadnaTovarOdberZlava, Me.BarButtonItemRalvevioExport, Me.BarButtonItemRalvevioImport, Me.BarButtonItemHromZmenPoznamka, Me.BarButtonItemHromZmenCenaBezDPH, Me.BarButtonItemDoplnitPolozky, Me.btnIneImportyOrionSSCC, Me.BarButtonItemRalvevioDoplnPaletuAkaDoimportovatStare, Me.btnHromadnaZmenaPohybuPD, Me.btnRalvevioZotriedenie, Me.BarButtonItemKumulovatRovnakePolozky, Me.BarButtonItemImportZostatkov, Me.BarButtonItemHromZmenaCislaPovPDFA, Me.BarButtonItemRozdelPodlaKomodit, Me.btnIneImportyZalvivelCsv, Me.BarButtonItemNakupnaPrirazka})
        Me.BarManagerGrid.MaxItemId = 124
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
        '
        'GridControl.EmbeddedNavigator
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
        'BPopupMenuGrid
        '
        Me.BPopupMenuGrid.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BarSubItemZlavy)})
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
        Me.GridView.DetailHeight = 530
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
        Me.BarSubItemFunkcieBase.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BarSubItemImportPoloziek), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemImportZNevybavenychObj), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemImpXls), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemTerminalEan), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemImportMatPotreba), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemImportZostatkov), New DevExpress.XtraBars.LinkPersistInfo(Me.BarSubItem1), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemDoplnitPolozky), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemKumulovatRovnakePolozky), New DevExpress.XtraBars.LinkPersistInfo(Me.BarSubItemAktualizaciaCien), New DevExpress.XtraBars.LinkPersistInfo(Me.BarSubItemNastavCenovuHladinu), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonVyradPolozku), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemPredkontPol), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemZaradenieInvDoklad), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemZobrazitSkladovuKartu, True), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemPredajneCeny), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemZobrazitPrehlady), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemZobrazitPrehlad), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemZobrazitPriemCeny), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemZobrazitStavyNaSkladoch), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemZobrazitPohybyAdv), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemKomponTree), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonVyrobneCisla, True), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemKoponNullObnov), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemZostatkyzaSklad), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonHromadZmenMnozstvo), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemHromZmenPoznamka), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemHromZmenaCislaPovPDFA), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemHromZmenCenaBezDPH), New DevExpress.XtraBars.LinkPersistInfo(Me.btnHromadnaZmenaPohybuPD), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemZmenaSkladu), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemSarze), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemZodpovedny), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemEtikety), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.KeyTip, Me.BarButtonItemDoplnujuceUdaje, "", False, True, True, 0, Nothing, DevExpress.XtraBars.BarItemPaintStyle.Standard, "", ""), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemZaraditPolozkyDoSpecialnejCeny), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemVyraditPolozkyZoSpecialnejCeny), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemNahratDoplnkoveUdaje), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemRozdelitPolozku), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemRozdelPodlaKomodit), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemNakupnaPrirazka)})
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
        'BarButtonItemTlacFA
        '
        resources.ApplyResources(Me.BarButtonItemTlacFA, "BarButtonItemTlacFA")
        Me.BarButtonItemTlacFA.Id = 32
        Me.BarButtonItemTlacFA.Name = "BarButtonItemTlacFA"
        '
        'BarSubItemZlavy
        '
        resources.ApplyResources(Me.BarSubItemZlavy, "BarSubItemZlavy")
        Me.BarSubItemZlavy.Id = 33
        Me.BarSubItemZlavy.ImageOptions.Image = My.Resources.Resources.zlavyp
        Me.BarSubItemZlavy.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonIndZlavaNaPoloz), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.KeyTip, Me.BarButtonItemHromadnaIndividZlava, "", False, True, True, 0, Nothing, DevExpress.XtraBars.BarItemPaintStyle.Standard, "", ""), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonMnozstevnaZlava), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonTovarOdberZlava), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonHromadnaTovarOdberZlava), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonTovarKategZlava), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonZrusAllZlavyPolozky, True), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemAllZlavyAllPolozky), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonBlokovanieZlavyNaPol), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonOdblokovanieZlavy)})
        Me.BarSubItemZlavy.Name = "BarSubItemZlavy"
        '
        'BarButtonIndZlavaNaPoloz
        '
        resources.ApplyResources(Me.BarButtonIndZlavaNaPoloz, "BarButtonIndZlavaNaPoloz")
        Me.BarButtonIndZlavaNaPoloz.Id = 34
        Me.BarButtonIndZlavaNaPoloz.Name = "BarButtonIndZlavaNaPoloz"
        '
        'BarButtonItemHromadnaIndividZlava
        '
        resources.ApplyResources(Me.BarButtonItemHromadnaIndividZlava, "BarButtonItemHromadnaIndividZlava")
        Me.BarButtonItemHromadnaIndividZlava.Id = 89
        Me.BarButtonItemHromadnaIndividZlava.Name = "BarButtonItemHromadnaIndividZlava"
        Me.BarButtonItemHromadnaIndividZlava.ShowItemShortcut = DevExpress.Utils.DefaultBoolean.[True]
        '
        'BarButtonMnozstevnaZlava
        '
        resources.ApplyResources(Me.BarButtonMnozstevnaZlava, "BarButtonMnozstevnaZlava")
        Me.BarButtonMnozstevnaZlava.Id = 38
        Me.BarButtonMnozstevnaZlava.Name = "BarButtonMnozstevnaZlava"
        '
        'BarButtonTovarOdberZlava
        '
        resources.ApplyResources(Me.BarButtonTovarOdberZlava, "BarButtonTovarOdberZlava")
        Me.BarButtonTovarOdberZlava.Id = 37
        Me.BarButtonTovarOdberZlava.Name = "BarButtonTovarOdberZlava"
        '
        'BarButtonHromadnaTovarOdberZlava
        '
        resources.ApplyResources(Me.BarButtonHromadnaTovarOdberZlava, "BarButtonHromadnaTovarOdberZlava")
        Me.BarButtonHromadnaTovarOdberZlava.Id = 108
        Me.BarButtonHromadnaTovarOdberZlava.Name = "BarButtonHromadnaTovarOdberZlava"
        '
        'BarButtonTovarKategZlava
        '
        resources.ApplyResources(Me.BarButtonTovarKategZlava, "BarButtonTovarKategZlava")
        Me.BarButtonTovarKategZlava.Id = 85
        Me.BarButtonTovarKategZlava.Name = "BarButtonTovarKategZlava"
        '
        'BarButtonZrusAllZlavyPolozky
        '
        resources.ApplyResources(Me.BarButtonZrusAllZlavyPolozky, "BarButtonZrusAllZlavyPolozky")
        Me.BarButtonZrusAllZlavyPolozky.Id = 35
        Me.BarButtonZrusAllZlavyPolozky.Name = "BarButtonZrusAllZlavyPolozky"
        Me.BarButtonZrusAllZlavyPolozky.ShowItemShortcut = DevExpress.Utils.DefaultBoolean.[True]
        '
        'BarButtonItemAllZlavyAllPolozky
        '
        resources.ApplyResources(Me.BarButtonItemAllZlavyAllPolozky, "BarButtonItemAllZlavyAllPolozky")
        Me.BarButtonItemAllZlavyAllPolozky.Id = 36
        Me.BarButtonItemAllZlavyAllPolozky.Name = "BarButtonItemAllZlavyAllPolozky"
        '
        'BarButtonBlokovanieZlavyNaPol
        '
        resources.ApplyResources(Me.BarButtonBlokovanieZlavyNaPol, "BarButtonBlokovanieZlavyNaPol")
        Me.BarButtonBlokovanieZlavyNaPol.Id = 98
        Me.BarButtonBlokovanieZlavyNaPol.Name = "BarButtonBlokovanieZlavyNaPol"
        '
        'BarButtonOdblokovanieZlavy
        '
        resources.ApplyResources(Me.BarButtonOdblokovanieZlavy, "BarButtonOdblokovanieZlavy")
        Me.BarButtonOdblokovanieZlavy.Id = 99
        Me.BarButtonOdblokovanieZlavy.Name = "BarButtonOdblokovanieZlavy"
        '
        'BarButtonVyrobneCisla
        '
        resources.ApplyResources(Me.BarButtonVyrobneCisla, "BarButtonVyrobneCisla")
        Me.BarButtonVyrobneCisla.Id = 39
        Me.BarButtonVyrobneCisla.ImageOptions.Image = My.Resources.Resources.barcode2_16x16
        Me.BarButtonVyrobneCisla.Name = "BarButtonVyrobneCisla"
        '
        'BarButtonItemF7Import
        '
        resources.ApplyResources(Me.BarButtonItemF7Import, "BarButtonItemF7Import")
        Me.BarButtonItemF7Import.Id = 40
        Me.BarButtonItemF7Import.Name = "BarButtonItemF7Import"
        '
        'BarFunkcie
        '
        Me.BarFunkcie.BarName = "Custom 6"
        Me.BarFunkcie.DockCol = 1
        Me.BarFunkcie.DockRow = 1
        Me.BarFunkcie.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.BarFunkcie.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.BarSubItemZlavy, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph)})
        resources.ApplyResources(Me.BarFunkcie, "BarFunkcie")
        Me.BarFunkcie.Visible = False
        '
        'BarSubItemImportPoloziek
        '
        resources.ApplyResources(Me.BarSubItemImportPoloziek, "BarSubItemImportPoloziek")
        Me.BarSubItemImportPoloziek.Id = 41
        Me.BarSubItemImportPoloziek.ImageOptions.Image = My.Resources.Resources.polimport
        Me.BarSubItemImportPoloziek.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemImportVE), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemImportPE), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemImportVI, True), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemImportPI), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemImportINV), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemImportODPFV, True), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemImportOVPFD), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemImportCP, True), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemImportCD)})
        Me.BarSubItemImportPoloziek.Name = "BarSubItemImportPoloziek"
        '
        'BarButtonItemImportVE
        '
        resources.ApplyResources(Me.BarButtonItemImportVE, "BarButtonItemImportVE")
        Me.BarButtonItemImportVE.Id = 42
        Me.BarButtonItemImportVE.Name = "BarButtonItemImportVE"
        '
        'BarButtonItemImportPE
        '
        resources.ApplyResources(Me.BarButtonItemImportPE, "BarButtonItemImportPE")
        Me.BarButtonItemImportPE.Id = 43
        Me.BarButtonItemImportPE.Name = "BarButtonItemImportPE"
        '
        'BarButtonItemImportVI
        '
        resources.ApplyResources(Me.BarButtonItemImportVI, "BarButtonItemImportVI")
        Me.BarButtonItemImportVI.Id = 44
        Me.BarButtonItemImportVI.Name = "BarButtonItemImportVI"
        '
        'BarButtonItemImportPI
        '
        resources.ApplyResources(Me.BarButtonItemImportPI, "BarButtonItemImportPI")
        Me.BarButtonItemImportPI.Id = 45
        Me.BarButtonItemImportPI.Name = "BarButtonItemImportPI"
        '
        'BarButtonItemImportINV
        '
        resources.ApplyResources(Me.BarButtonItemImportINV, "BarButtonItemImportINV")
        Me.BarButtonItemImportINV.Id = 46
        Me.BarButtonItemImportINV.Name = "BarButtonItemImportINV"
        '
        'BarButtonItemImportODPFV
        '
        resources.ApplyResources(Me.BarButtonItemImportODPFV, "BarButtonItemImportODPFV")
        Me.BarButtonItemImportODPFV.Id = 47
        Me.BarButtonItemImportODPFV.Name = "BarButtonItemImportODPFV"
        '
        'BarButtonItemImportOVPFD
        '
        resources.ApplyResources(Me.BarButtonItemImportOVPFD, "BarButtonItemImportOVPFD")
        Me.BarButtonItemImportOVPFD.Id = 48
        Me.BarButtonItemImportOVPFD.Name = "BarButtonItemImportOVPFD"
        '
        'BarButtonItemImportCP
        '
        resources.ApplyResources(Me.BarButtonItemImportCP, "BarButtonItemImportCP")
        Me.BarButtonItemImportCP.Id = 79
        Me.BarButtonItemImportCP.Name = "BarButtonItemImportCP"
        '
        'BarButtonItemImportCD
        '
        resources.ApplyResources(Me.BarButtonItemImportCD, "BarButtonItemImportCD")
        Me.BarButtonItemImportCD.Id = 80
        Me.BarButtonItemImportCD.Name = "BarButtonItemImportCD"
        '
        'BarSubItemAktualizaciaCien
        '
        resources.ApplyResources(Me.BarSubItemAktualizaciaCien, "BarSubItemAktualizaciaCien")
        Me.BarSubItemAktualizaciaCien.Id = 49
        Me.BarSubItemAktualizaciaCien.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemAktCienDefault), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemAktCienNakup), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemAktCien1), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemAktCien2), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemAktCien3), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemAktCien4), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemAktCien5), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemAktCien6), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemAktCien7), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemAktCien8)})
        Me.BarSubItemAktualizaciaCien.Name = "BarSubItemAktualizaciaCien"
        '
        'BarButtonItemAktCienDefault
        '
        resources.ApplyResources(Me.BarButtonItemAktCienDefault, "BarButtonItemAktCienDefault")
        Me.BarButtonItemAktCienDefault.Id = 50
        Me.BarButtonItemAktCienDefault.Name = "BarButtonItemAktCienDefault"
        '
        'BarButtonItemAktCienNakup
        '
        resources.ApplyResources(Me.BarButtonItemAktCienNakup, "BarButtonItemAktCienNakup")
        Me.BarButtonItemAktCienNakup.Id = 83
        Me.BarButtonItemAktCienNakup.Name = "BarButtonItemAktCienNakup"
        '
        'BarButtonItemAktCien1
        '
        resources.ApplyResources(Me.BarButtonItemAktCien1, "BarButtonItemAktCien1")
        Me.BarButtonItemAktCien1.Id = 51
        Me.BarButtonItemAktCien1.Name = "BarButtonItemAktCien1"
        '
        'BarButtonItemAktCien2
        '
        resources.ApplyResources(Me.BarButtonItemAktCien2, "BarButtonItemAktCien2")
        Me.BarButtonItemAktCien2.Id = 52
        Me.BarButtonItemAktCien2.Name = "BarButtonItemAktCien2"
        '
        'BarButtonItemAktCien3
        '
        resources.ApplyResources(Me.BarButtonItemAktCien3, "BarButtonItemAktCien3")
        Me.BarButtonItemAktCien3.Id = 53
        Me.BarButtonItemAktCien3.Name = "BarButtonItemAktCien3"
        '
        'BarButtonItemAktCien4
        '
        resources.ApplyResources(Me.BarButtonItemAktCien4, "BarButtonItemAktCien4")
        Me.BarButtonItemAktCien4.Id = 54
        Me.BarButtonItemAktCien4.Name = "BarButtonItemAktCien4"
        '
        'BarButtonItemAktCien5
        '
        resources.ApplyResources(Me.BarButtonItemAktCien5, "BarButtonItemAktCien5")
        Me.BarButtonItemAktCien5.Id = 55
        Me.BarButtonItemAktCien5.Name = "BarButtonItemAktCien5"
        '
        'BarButtonItemAktCien6
        '
        resources.ApplyResources(Me.BarButtonItemAktCien6, "BarButtonItemAktCien6")
        Me.BarButtonItemAktCien6.Id = 56
        Me.BarButtonItemAktCien6.Name = "BarButtonItemAktCien6"
        '
        'BarButtonItemAktCien7
        '
        resources.ApplyResources(Me.BarButtonItemAktCien7, "BarButtonItemAktCien7")
        Me.BarButtonItemAktCien7.Id = 57
        Me.BarButtonItemAktCien7.Name = "BarButtonItemAktCien7"
        '
        'BarButtonItemAktCien8
        '
        resources.ApplyResources(Me.BarButtonItemAktCien8, "BarButtonItemAktCien8")
        Me.BarButtonItemAktCien8.Id = 58
        Me.BarButtonItemAktCien8.Name = "BarButtonItemAktCien8"
        '
        'BarSubItemNastavCenovuHladinu
        '
        resources.ApplyResources(Me.BarSubItemNastavCenovuHladinu, "BarSubItemNastavCenovuHladinu")
        Me.BarSubItemNastavCenovuHladinu.Id = 59
        Me.BarSubItemNastavCenovuHladinu.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemNastavCenovuHladinu1), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemNastavCenovuHladinu2), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemNastavCenovuHladinu3), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemNastavCenovuHladinu4), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemNastavCenovuHladinu5), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemNastavCenovuHladinu6), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemNastavCenovuHladinu7), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemNastavCenovuHladinu8)})
        Me.BarSubItemNastavCenovuHladinu.Name = "BarSubItemNastavCenovuHladinu"
        '
        'BarButtonItemNastavCenovuHladinu1
        '
        resources.ApplyResources(Me.BarButtonItemNastavCenovuHladinu1, "BarButtonItemNastavCenovuHladinu1")
        Me.BarButtonItemNastavCenovuHladinu1.Id = 60
        Me.BarButtonItemNastavCenovuHladinu1.Name = "BarButtonItemNastavCenovuHladinu1"
        '
        'BarButtonItemNastavCenovuHladinu2
        '
        resources.ApplyResources(Me.BarButtonItemNastavCenovuHladinu2, "BarButtonItemNastavCenovuHladinu2")
        Me.BarButtonItemNastavCenovuHladinu2.Id = 61
        Me.BarButtonItemNastavCenovuHladinu2.Name = "BarButtonItemNastavCenovuHladinu2"
        '
        'BarButtonItemNastavCenovuHladinu3
        '
        resources.ApplyResources(Me.BarButtonItemNastavCenovuHladinu3, "BarButtonItemNastavCenovuHladinu3")
        Me.BarButtonItemNastavCenovuHladinu3.Id = 62
        Me.BarButtonItemNastavCenovuHladinu3.Name = "BarButtonItemNastavCenovuHladinu3"
        '
        'BarButtonItemNastavCenovuHladinu4
        '
        resources.ApplyResources(Me.BarButtonItemNastavCenovuHladinu4, "BarButtonItemNastavCenovuHladinu4")
        Me.BarButtonItemNastavCenovuHladinu4.Id = 63
        Me.BarButtonItemNastavCenovuHladinu4.Name = "BarButtonItemNastavCenovuHladinu4"
        '
        'BarButtonItemNastavCenovuHladinu5
        '
        resources.ApplyResources(Me.BarButtonItemNastavCenovuHladinu5, "BarButtonItemNastavCenovuHladinu5")
        Me.BarButtonItemNastavCenovuHladinu5.Id = 64
        Me.BarButtonItemNastavCenovuHladinu5.Name = "BarButtonItemNastavCenovuHladinu5"
        '
        'BarButtonItemNastavCenovuHladinu6
        '
        resources.ApplyResources(Me.BarButtonItemNastavCenovuHladinu6, "BarButtonItemNastavCenovuHladinu6")
        Me.BarButtonItemNastavCenovuHladinu6.Id = 65
        Me.BarButtonItemNastavCenovuHladinu6.Name = "BarButtonItemNastavCenovuHladinu6"
        '
        'BarButtonItemNastavCenovuHladinu7
        '
        resources.ApplyResources(Me.BarButtonItemNastavCenovuHladinu7, "BarButtonItemNastavCenovuHladinu7")
        Me.BarButtonItemNastavCenovuHladinu7.Id = 66
        Me.BarButtonItemNastavCenovuHladinu7.Name = "BarButtonItemNastavCenovuHladinu7"
        '
        'BarButtonItemNastavCenovuHladinu8
        '
        resources.ApplyResources(Me.BarButtonItemNastavCenovuHladinu8, "BarButtonItemNastavCenovuHladinu8")
        Me.BarButtonItemNastavCenovuHladinu8.Id = 67
        Me.BarButtonItemNastavCenovuHladinu8.Name = "BarButtonItemNastavCenovuHladinu8"
        '
        'BarButtonItemPredkontPol
        '
        resources.ApplyResources(Me.BarButtonItemPredkontPol, "BarButtonItemPredkontPol")
        Me.BarButtonItemPredkontPol.Id = 68
        Me.BarButtonItemPredkontPol.Name = "BarButtonItemPredkontPol"
        '
        'BarButtonItemZaradenieInvDoklad
        '
        resources.ApplyResources(Me.BarButtonItemZaradenieInvDoklad, "BarButtonItemZaradenieInvDoklad")
        Me.BarButtonItemZaradenieInvDoklad.Id = 69
        Me.BarButtonItemZaradenieInvDoklad.Name = "BarButtonItemZaradenieInvDoklad"
        '
        'BarButtonItemZobrazitPrehlady
        '
        resources.ApplyResources(Me.BarButtonItemZobrazitPrehlady, "BarButtonItemZobrazitPrehlady")
        Me.BarButtonItemZobrazitPrehlady.Id = 70
        Me.BarButtonItemZobrazitPrehlady.Name = "BarButtonItemZobrazitPrehlady"
        '
        'BarButtonItemZobrazitPrehlad
        '
        resources.ApplyResources(Me.BarButtonItemZobrazitPrehlad, "BarButtonItemZobrazitPrehlad")
        Me.BarButtonItemZobrazitPrehlad.Id = 71
        Me.BarButtonItemZobrazitPrehlad.Name = "BarButtonItemZobrazitPrehlad"
        '
        'BarButtonItemZobrazitPriemCeny
        '
        resources.ApplyResources(Me.BarButtonItemZobrazitPriemCeny, "BarButtonItemZobrazitPriemCeny")
        Me.BarButtonItemZobrazitPriemCeny.Id = 72
        Me.BarButtonItemZobrazitPriemCeny.Name = "BarButtonItemZobrazitPriemCeny"
        '
        'BarButtonItemZobrazitPohybyAdv
        '
        resources.ApplyResources(Me.BarButtonItemZobrazitPohybyAdv, "BarButtonItemZobrazitPohybyAdv")
        Me.BarButtonItemZobrazitPohybyAdv.Id = 73
        Me.BarButtonItemZobrazitPohybyAdv.Name = "BarButtonItemZobrazitPohybyAdv"
        '
        'BarButtonVyradPolozku
        '
        resources.ApplyResources(Me.BarButtonVyradPolozku, "BarButtonVyradPolozku")
        Me.BarButtonVyradPolozku.Id = 74
        Me.BarButtonVyradPolozku.Name = "BarButtonVyradPolozku"
        '
        'BarButtonItemZostatkyzaSklad
        '
        resources.ApplyResources(Me.BarButtonItemZostatkyzaSklad, "BarButtonItemZostatkyzaSklad")
        Me.BarButtonItemZostatkyzaSklad.Id = 76
        Me.BarButtonItemZostatkyzaSklad.Name = "BarButtonItemZostatkyzaSklad"
        '
        'BarButtonItemKoponNullObnov
        '
        resources.ApplyResources(Me.BarButtonItemKoponNullObnov, "BarButtonItemKoponNullObnov")
        Me.BarButtonItemKoponNullObnov.Id = 77
        Me.BarButtonItemKoponNullObnov.Name = "BarButtonItemKoponNullObnov"
        '
        'BarButtonItemKomponTree
        '
        resources.ApplyResources(Me.BarButtonItemKomponTree, "BarButtonItemKomponTree")
        Me.BarButtonItemKomponTree.Id = 78
        Me.BarButtonItemKomponTree.Name = "BarButtonItemKomponTree"
        '
        'BarButtonItemZobrazitSkladovuKartu
        '
        resources.ApplyResources(Me.BarButtonItemZobrazitSkladovuKartu, "BarButtonItemZobrazitSkladovuKartu")
        Me.BarButtonItemZobrazitSkladovuKartu.Id = 81
        Me.BarButtonItemZobrazitSkladovuKartu.Name = "BarButtonItemZobrazitSkladovuKartu"
        '
        'BarButtonItemImpXls
        '
        resources.ApplyResources(Me.BarButtonItemImpXls, "BarButtonItemImpXls")
        Me.BarButtonItemImpXls.Id = 82
        Me.BarButtonItemImpXls.Name = "BarButtonItemImpXls"
        '
        'BarButtonItemTerminalEan
        '
        resources.ApplyResources(Me.BarButtonItemTerminalEan, "BarButtonItemTerminalEan")
        Me.BarButtonItemTerminalEan.Id = 84
        Me.BarButtonItemTerminalEan.Name = "BarButtonItemTerminalEan"
        '
        'BarButtonItemZobrazitStavyNaSkladoch
        '
        resources.ApplyResources(Me.BarButtonItemZobrazitStavyNaSkladoch, "BarButtonItemZobrazitStavyNaSkladoch")
        Me.BarButtonItemZobrazitStavyNaSkladoch.Id = 86
        Me.BarButtonItemZobrazitStavyNaSkladoch.Name = "BarButtonItemZobrazitStavyNaSkladoch"
        '
        'BarButtonItemPredajneCeny
        '
        resources.ApplyResources(Me.BarButtonItemPredajneCeny, "BarButtonItemPredajneCeny")
        Me.BarButtonItemPredajneCeny.Id = 87
        Me.BarButtonItemPredajneCeny.Name = "BarButtonItemPredajneCeny"
        '
        'BarButtonItemImportMatPotreba
        '
        resources.ApplyResources(Me.BarButtonItemImportMatPotreba, "BarButtonItemImportMatPotreba")
        Me.BarButtonItemImportMatPotreba.Id = 88
        Me.BarButtonItemImportMatPotreba.Name = "BarButtonItemImportMatPotreba"
        Me.BarButtonItemImportMatPotreba.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        '
        'BarButtonItem1
        '
        resources.ApplyResources(Me.BarButtonItem1, "BarButtonItem1")
        Me.BarButtonItem1.Id = 90
        Me.BarButtonItem1.Name = "BarButtonItem1"
        '
        'BarButtonHromadZmenMnozstvo
        '
        resources.ApplyResources(Me.BarButtonHromadZmenMnozstvo, "BarButtonHromadZmenMnozstvo")
        Me.BarButtonHromadZmenMnozstvo.Id = 91
        Me.BarButtonHromadZmenMnozstvo.Name = "BarButtonHromadZmenMnozstvo"
        Me.BarButtonHromadZmenMnozstvo.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        '
        'BarButtonItem2
        '
        resources.ApplyResources(Me.BarButtonItem2, "BarButtonItem2")
        Me.BarButtonItem2.Id = 92
        Me.BarButtonItem2.Name = "BarButtonItem2"
        '
        'BarSubItem1
        '
        resources.ApplyResources(Me.BarSubItem1, "BarSubItem1")
        Me.BarSubItem1.Id = 93
        Me.BarSubItem1.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItem3), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItem4), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemRalvevioExport), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemRalvevioImport), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemRalvevioDoplnPaletuAkaDoimportovatStare), New DevExpress.XtraBars.LinkPersistInfo(Me.btnRalvevioZotriedenie), New DevExpress.XtraBars.LinkPersistInfo(Me.btnIneImportyOrionSSCC), New DevExpress.XtraBars.LinkPersistInfo(Me.btnIneImportyZalvivelCsv)})
        Me.BarSubItem1.Name = "BarSubItem1"
        '
        'BarButtonItem3
        '
        resources.ApplyResources(Me.BarButtonItem3, "BarButtonItem3")
        Me.BarButtonItem3.Id = 94
        Me.BarButtonItem3.Name = "BarButtonItem3"
        '
        'BarButtonItem4
        '
        resources.ApplyResources(Me.BarButtonItem4, "BarButtonItem4")
        Me.BarButtonItem4.Id = 96
        Me.BarButtonItem4.Name = "BarButtonItem4"
        '
        'BarButtonItemRalvevioExport
        '
        resources.ApplyResources(Me.BarButtonItemRalvevioExport, "BarButtonItemRalvevioExport")
        Me.BarButtonItemRalvevioExport.Id = 109
        Me.BarButtonItemRalvevioExport.Name = "BarButtonItemRalvevioExport"
        '
        'BarButtonItemRalvevioImport
        '
        resources.ApplyResources(Me.BarButtonItemRalvevioImport, "BarButtonItemRalvevioImport")
        Me.BarButtonItemRalvevioImport.Id = 110
        Me.BarButtonItemRalvevioImport.Name = "BarButtonItemRalvevioImport"
        '
        'BarButtonItemRalvevioDoplnPaletuAkaDoimportovatStare
        '
        resources.ApplyResources(Me.BarButtonItemRalvevioDoplnPaletuAkaDoimportovatStare, "BarButtonItemRalvevioDoplnPaletuAkaDoimportovatStare")
        Me.BarButtonItemRalvevioDoplnPaletuAkaDoimportovatStare.Id = 115
        Me.BarButtonItemRalvevioDoplnPaletuAkaDoimportovatStare.Name = "BarButtonItemRalvevioDoplnPaletuAkaDoimportovatStare"
        '
        'btnRalvevioZotriedenie
        '
        resources.ApplyResources(Me.btnRalvevioZotriedenie, "btnRalvevioZotriedenie")
        Me.btnRalvevioZotriedenie.Id = 117
        Me.btnRalvevioZotriedenie.Name = "btnRalvevioZotriedenie"
        '
        'btnIneImportyOrionSSCC
        '
        resources.ApplyResources(Me.btnIneImportyOrionSSCC, "btnIneImportyOrionSSCC")
        Me.btnIneImportyOrionSSCC.Id = 114
        Me.btnIneImportyOrionSSCC.Name = "btnIneImportyOrionSSCC"
        '
        'btnIneImportyZalvivelCsv
        '
        resources.ApplyResources(Me.btnIneImportyZalvivelCsv, "btnIneImportyZalvivelCsv")
        Me.btnIneImportyZalvivelCsv.Id = 122
        Me.btnIneImportyZalvivelCsv.Name = "btnIneImportyZalvivelCsv"
        '
        'BarButtonItemZmenaSkladu
        '
        resources.ApplyResources(Me.BarButtonItemZmenaSkladu, "BarButtonItemZmenaSkladu")
        Me.BarButtonItemZmenaSkladu.Id = 95
        Me.BarButtonItemZmenaSkladu.Name = "BarButtonItemZmenaSkladu"
        '
        'BarButtonItemSarze
        '
        resources.ApplyResources(Me.BarButtonItemSarze, "BarButtonItemSarze")
        Me.BarButtonItemSarze.Id = 97
        Me.BarButtonItemSarze.Name = "BarButtonItemSarze"
        Me.BarButtonItemSarze.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        '
        'BarButtonItemZodpovedny
        '
        resources.ApplyResources(Me.BarButtonItemZodpovedny, "BarButtonItemZodpovedny")
        Me.BarButtonItemZodpovedny.Id = 100
        Me.BarButtonItemZodpovedny.Name = "BarButtonItemZodpovedny"
        '
        'BarButtonItemImportZNevybavenychObj
        '
        resources.ApplyResources(Me.BarButtonItemImportZNevybavenychObj, "BarButtonItemImportZNevybavenychObj")
        Me.BarButtonItemImportZNevybavenychObj.Id = 101
        Me.BarButtonItemImportZNevybavenychObj.Name = "BarButtonItemImportZNevybavenychObj"
        '
        'BarButtonItemEtikety
        '
        resources.ApplyResources(Me.BarButtonItemEtikety, "BarButtonItemEtikety")
        Me.BarButtonItemEtikety.Id = 102
        Me.BarButtonItemEtikety.Name = "BarButtonItemEtikety"
        '
        'BarButtonItemDoplnujuceUdaje
        '
        resources.ApplyResources(Me.BarButtonItemDoplnujuceUdaje, "BarButtonItemDoplnujuceUdaje")
        Me.BarButtonItemDoplnujuceUdaje.Id = 103
        Me.BarButtonItemDoplnujuceUdaje.Name = "BarButtonItemDoplnujuceUdaje"
        '
        'BarButtonItemZaraditPolozkyDoSpecialnejCeny
        '
        resources.ApplyResources(Me.BarButtonItemZaraditPolozkyDoSpecialnejCeny, "BarButtonItemZaraditPolozkyDoSpecialnejCeny")
        Me.BarButtonItemZaraditPolozkyDoSpecialnejCeny.Id = 104
        Me.BarButtonItemZaraditPolozkyDoSpecialnejCeny.Name = "BarButtonItemZaraditPolozkyDoSpecialnejCeny"
        '
        'BarButtonItemVyraditPolozkyZoSpecialnejCeny
        '
        resources.ApplyResources(Me.BarButtonItemVyraditPolozkyZoSpecialnejCeny, "BarButtonItemVyraditPolozkyZoSpecialnejCeny")
        Me.BarButtonItemVyraditPolozkyZoSpecialnejCeny.Id = 105
        Me.BarButtonItemVyraditPolozkyZoSpecialnejCeny.Name = "BarButtonItemVyraditPolozkyZoSpecialnejCeny"
        '
        'BarButtonItemNahratDoplnkoveUdaje
        '
        resources.ApplyResources(Me.BarButtonItemNahratDoplnkoveUdaje, "BarButtonItemNahratDoplnkoveUdaje")
        Me.BarButtonItemNahratDoplnkoveUdaje.Id = 106
        Me.BarButtonItemNahratDoplnkoveUdaje.Name = "BarButtonItemNahratDoplnkoveUdaje"
        Me.BarButtonItemNahratDoplnkoveUdaje.ShowItemShortcut = DevExpress.Utils.DefaultBoolean.[True]
        '
        'BarButtonItemRozdelitPolozku
        '
        resources.ApplyResources(Me.BarButtonItemRozdelitPolozku, "BarButtonItemRozdelitPolozku")
        Me.BarButtonItemRozdelitPolozku.Id = 107
        Me.BarButtonItemRozdelitPolozku.Name = "BarButtonItemRozdelitPolozku"
        '
        'BarButtonItemHromZmenPoznamka
        '
        resources.ApplyResources(Me.BarButtonItemHromZmenPoznamka, "BarButtonItemHromZmenPoznamka")
        Me.BarButtonItemHromZmenPoznamka.Id = 111
        Me.BarButtonItemHromZmenPoznamka.Name = "BarButtonItemHromZmenPoznamka"
        Me.BarButtonItemHromZmenPoznamka.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        '
        'BarButtonItemHromZmenCenaBezDPH
        '
        resources.ApplyResources(Me.BarButtonItemHromZmenCenaBezDPH, "BarButtonItemHromZmenCenaBezDPH")
        Me.BarButtonItemHromZmenCenaBezDPH.Id = 112
        Me.BarButtonItemHromZmenCenaBezDPH.Name = "BarButtonItemHromZmenCenaBezDPH"
        Me.BarButtonItemHromZmenCenaBezDPH.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        '
        'BarButtonItemDoplnitPolozky
        '
        resources.ApplyResources(Me.BarButtonItemDoplnitPolozky, "BarButtonItemDoplnitPolozky")
        Me.BarButtonItemDoplnitPolozky.Id = 113
        Me.BarButtonItemDoplnitPolozky.Name = "BarButtonItemDoplnitPolozky"
        '
        'btnHromadnaZmenaPohybuPD
        '
        resources.ApplyResources(Me.btnHromadnaZmenaPohybuPD, "btnHromadnaZmenaPohybuPD")
        Me.btnHromadnaZmenaPohybuPD.Id = 116
        Me.btnHromadnaZmenaPohybuPD.Name = "btnHromadnaZmenaPohybuPD"
        '
        'BarButtonItemKumulovatRovnakePolozky
        '
        resources.ApplyResources(Me.BarButtonItemKumulovatRovnakePolozky, "BarButtonItemKumulovatRovnakePolozky")
        Me.BarButtonItemKumulovatRovnakePolozky.Id = 118
        Me.BarButtonItemKumulovatRovnakePolozky.Name = "BarButtonItemKumulovatRovnakePolozky"
        '
        'BarButtonItemImportZostatkov
        '
        resources.ApplyResources(Me.BarButtonItemImportZostatkov, "BarButtonItemImportZostatkov")
        Me.BarButtonItemImportZostatkov.Id = 119
        Me.BarButtonItemImportZostatkov.Name = "BarButtonItemImportZostatkov"
        '
        'BarButtonItemHromZmenaCislaPovPDFA
        '
        resources.ApplyResources(Me.BarButtonItemHromZmenaCislaPovPDFA, "BarButtonItemHromZmenaCislaPovPDFA")
        Me.BarButtonItemHromZmenaCislaPovPDFA.Id = 120
        Me.BarButtonItemHromZmenaCislaPovPDFA.Name = "BarButtonItemHromZmenaCislaPovPDFA"
        Me.BarButtonItemHromZmenaCislaPovPDFA.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        '
        'BarButtonItemRozdelPodlaKomodit
        '
        resources.ApplyResources(Me.BarButtonItemRozdelPodlaKomodit, "BarButtonItemRozdelPodlaKomodit")
        Me.BarButtonItemRozdelPodlaKomodit.Id = 121
        Me.BarButtonItemRozdelPodlaKomodit.Name = "BarButtonItemRozdelPodlaKomodit"
        Me.BarButtonItemRozdelPodlaKomodit.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        '
        'BarButtonItemNakupnaPrirazka
        '
        resources.ApplyResources(Me.BarButtonItemNakupnaPrirazka, "BarButtonItemNakupnaPrirazka")
        Me.BarButtonItemNakupnaPrirazka.Id = 123
        Me.BarButtonItemNakupnaPrirazka.Name = "BarButtonItemNakupnaPrirazka"
        Me.BarButtonItemNakupnaPrirazka.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        '
        'uPanelGridPol
        '
        resources.ApplyResources(Me, "$this")
        Me.Name = "uPanelGridPol"
        CType(Me.BarManagerGrid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridControl, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BPopupMenuGrid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BPopupMenuMail, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BPopupMenuNovyCopy, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub


End Class
End Namespace
