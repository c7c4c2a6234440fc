Namespace EcoSun.Win.Fenrevel
Partial Class uPanelGridPe
    Inherits ObneDor.Fw.Win.uPanelGrid

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim resources As ComponentModel.ComponentResourceManager = New ComponentModel.ComponentResourceManager(GetType(uPanelGridPe))
        Me.BarButtonItemTlacFA = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemOpravSumar = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemEtikety = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemUhrada = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemSaldo = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonPredkontDokladu = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonGenerAutoPredkonta = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemKatDokl = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemPrehOdbyObd = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemDokladPrecislovanie = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemStrono = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemGenZber = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonUkazZberFADL = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemObjFa = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonNulujDoklad = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemKontrolaIcDPH = New DevExpress.XtraBars.BarButtonItem()
        Me.BarStaticItem1 = New DevExpress.XtraBars.BarStaticItem()
        Me.BarHeaderItemUct = New DevExpress.XtraBars.BarHeaderItem()
        Me.BarHeaderItemZberneDoklady = New DevExpress.XtraBars.BarHeaderItem()
        Me.BarHeaderItem3 = New DevExpress.XtraBars.BarHeaderItem()
        Me.BarHeaderItem4 = New DevExpress.XtraBars.BarHeaderItem()
        Me.BarHeaderItem6 = New DevExpress.XtraBars.BarHeaderItem()
        Me.BarButtonItemPrepocetNC = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemSaldoOrganizacie = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemPartner = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemFinstat = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemOprFD = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemVymazOznac = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemKontrolaNorritec = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemServisnaOprava = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemMoznostDodaniaTovaruOD = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemGenZberZmenaDatumov = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemMailSablona = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemZverejnenie = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemTerminalEan = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemTestPamate = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemVyraditZoSkladu = New DevExpress.XtraBars.BarButtonItem()
        Me.BarHeaderItemTlac = New DevExpress.XtraBars.BarHeaderItem()
        Me.BarButtonItemPrepravnyDoklad = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemSchvalenie = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemBartenderUDI = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemZobrazitSchvalovanie = New DevExpress.XtraBars.BarButtonItem()
        Me.BarSubItemExporty = New DevExpress.XtraBars.BarSubItem()
        Me.BarButtonItemKrosOmegaT00Txt = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemKrosOmegaT01Txt = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemExportSzamlakXml = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemExportPohodaXml = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemOberonXml = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemImportXmlEcosunPE = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemImportXmlEcosunOtoceny = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemOpravaVaziebPolNaObj = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemStornoMinRok = New DevExpress.XtraBars.BarButtonItem()
        Me.BarSubItemImporty = New DevExpress.XtraBars.BarSubItem()
        Me.BarButtonItemImportPelmevexFD = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemImportLiraPrijemka = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemShellCSV = New DevExpress.XtraBars.BarButtonItem()
        Me.btnImportEdiDodaciList = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemBlockyScan = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemGenerovanieFVASAS = New DevExpress.XtraBars.BarButtonItem()
        Me.btnStiahnutEFakturyDoPrijatych = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemHromadnePrecislovanieDokladu = New DevExpress.XtraBars.BarButtonItem()
        Me.btnNaimportovatEfakturaXmlDoPrijatych = New DevExpress.XtraBars.BarButtonItem()
        Me.BarHeaderItemEfaktura = New DevExpress.XtraBars.BarHeaderItem()
        Me.btnImportovatStiahnuteEFakturyDoFaktur = New DevExpress.XtraBars.BarButtonItem()
        Me.btnStiahnutPrijateANaimportovatEfaktury = New DevExpress.XtraBars.BarButtonItem()
        Me.BarStaticItem2 = New DevExpress.XtraBars.BarStaticItem()
        Me.BarHeaderItem1 = New DevExpress.XtraBars.BarHeaderItem()
        Me.BarButtonItem1 = New DevExpress.XtraBars.BarButtonItem()
        CType(Me.BarManagerGrid, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridControl, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BPopupMenuGrid, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BPopupMenuMail, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BPopupMenuNovyCopy, ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BarManagerGrid
        '
        '
        'BarManagerGrid.Bars
        '
        Me.BarManagerGrid.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.BarButtonItemTlacFA, Me.BarButtonItemOpravSumar, Me.BarButtonItemEtikety, Me.BarButtonItemUhrada, Me.BarButtonItemSaldo, Me.BarButtonPredkontDokladu, Me.BarButtonGenerAutoPredkonta, Me.BarButtonItemKatDokl, Me.BarButtonItemPrehOdbyObd, Me.BarButtonItemDokladPrecislovanie, Me.BarButtonItemStrono, Me.BarButtonItemGenZber, Me.BarButtonUkazZberFADL, Me.BarButtonItemObjFa, Me.BarButtonNulujDoklad, Me.BarButtonItemKontrolaIcDPH, Me.BarStaticItem1, Me.BarHeaderItemUct, Me.BarHeaderItemZberneDoklady, Me.BarHeaderItem3, Me.BarHeaderItem4, Me.BarHeaderItem6, Me.BarButtonItemPrepocetNC, Me.BarButtonItemSaldoOrganizacie, Me.BarButtonItemPartner, Me.BarButtonItemFinstat, Me.BarButtonItemOprFD, Me.BarButtonItemVymazOznac, Me.BarButtonItemKontrolaNorritec, Me.BarButtonItemServisnaOprava, Me.BarButtonItemMoznostDodaniaTovaruOD, Me.BarButtonItemGenZberZmenaDatumov, Me.BarButtonItemMailSablona, Me.BarButtonItemZverejnenie, Me.BarButtonItemTerminalEan, Me.BarButtonItemTestPamate, Me.BarButtonItemVyraditZoSkladu, Me.BarHeaderItemTlac, Me.BarButtonItemPrepravnyDoklad, Me.BarButtonItemSchvalenie, Me.BarButtonItemBartenderUDI, Me.BarButtonItemZobrazitSchvalovanie, Me.BarSubItemExporty, Me.BarButtonItemKrosOmegaT00Txt, Me.BarButtonItemKrosOmegaT01Txt, Me.BarButtonItemOpravaVaziebPolNaObj, Me.BarButtonItemExportSzamlakXml, Me.BarButtonItemExportPohodaXml, Me.BarButtonItemStornoMinRok, Me.BarButtonItemImportXmlEcosunPE, Me.BarButtonItemImportXmlEcosunOtoceny, Me.BarSubItemImporty, Me.BarButtonItemBlockyScan, Me.BarButtonItemImportPelmevexFD, Me.BarButtonItemImportLiraPrijemka, Me.BarButtonItemShellCSV, Me.BarButtonItemGenerovanieFVASAS, Me.btnImportEdiDodaciList, Me.BarButtonItemOberonXml, Me.btnStiahnutEFakturyDoPrijatych, Me.BarButtonItemHromadnePrecislovanieDokladu, Me.btnNaimportovatEfakturaXmlDoPrijatych, Me.BarHeaderItemEfaktura, Me.btnImportovatStiahnuteEFakturyDoFaktur, Me.btnStiahnutPrijateANaimportovatEfaktury, Me.BarStaticItem2, Me.BarHeaderItem1, Me.BarButtonItem1})
        Me.BarManagerGrid.MaxItemId = 102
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
        Me.BarButtonItemVyber1.ImageOptions.LargeImage = CType(resources.GetObject("BarButtonItemVyber1.ImageOptions.LargeImage"), System.Drawing.Image)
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
        Me.BarSubItemFunkcieBase.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BarHeaderItem3), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemUhrada), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemSaldo), New DevExpress.XtraBars.LinkPersistInfo(Me.BarHeaderItemUct), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonPredkontDokladu), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonGenerAutoPredkonta), New DevExpress.XtraBars.LinkPersistInfo(Me.BarHeaderItem4), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemPrehOdbyObd), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemObjFa), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemPartner), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemSaldoOrganizacie), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemFinstat), New DevExpress.XtraBars.LinkPersistInfo(Me.BarHeaderItemZberneDoklady), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemGenZber), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonUkazZberFADL), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemGenZberZmenaDatumov), New DevExpress.XtraBars.LinkPersistInfo(Me.BarHeaderItemEfaktura), New DevExpress.XtraBars.LinkPersistInfo(Me.btnStiahnutEFakturyDoPrijatych), New DevExpress.XtraBars.LinkPersistInfo(Me.btnNaimportovatEfakturaXmlDoPrijatych), New DevExpress.XtraBars.LinkPersistInfo(Me.btnStiahnutPrijateANaimportovatEfaktury), New DevExpress.XtraBars.LinkPersistInfo(Me.btnImportovatStiahnuteEFakturyDoFaktur), New DevExpress.XtraBars.LinkPersistInfo(Me.BarHeaderItem6), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemKatDokl), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemDokladPrecislovanie), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemHromadnePrecislovanieDokladu), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemStrono), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemStornoMinRok), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonNulujDoklad), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemVyraditZoSkladu), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemKontrolaIcDPH), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemEtikety, True), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemBlockyScan), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemPrepocetNC), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemMoznostDodaniaTovaruOD), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemOpravSumar), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemMailSablona), New DevExpress.XtraBars.LinkPersistInfo(Me.BarSubItemExporty), New DevExpress.XtraBars.LinkPersistInfo(Me.BarSubItemImporty), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemTerminalEan), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemSchvalenie), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemZobrazitSchvalovanie), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemPrepravnyDoklad), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemOpravaVaziebPolNaObj), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemGenerovanieFVASAS), New DevExpress.XtraBars.LinkPersistInfo(Me.BarHeaderItem1), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItem1)})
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
        Me.BarSubItemServisneNastroje.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemServisnaOprava), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemOprFD), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemKontrolaNorritec), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemVymazOznac), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemTestPamate)})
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
        'BarButtonItemTlacFA
        '
        resources.ApplyResources(Me.BarButtonItemTlacFA, "BarButtonItemTlacFA")
        Me.BarButtonItemTlacFA.Id = 32
        Me.BarButtonItemTlacFA.Name = "BarButtonItemTlacFA"
        '
        'BarButtonItemOpravSumar
        '
        resources.ApplyResources(Me.BarButtonItemOpravSumar, "BarButtonItemOpravSumar")
        Me.BarButtonItemOpravSumar.Id = 34
        Me.BarButtonItemOpravSumar.Name = "BarButtonItemOpravSumar"
        '
        'BarButtonItemEtikety
        '
        resources.ApplyResources(Me.BarButtonItemEtikety, "BarButtonItemEtikety")
        Me.BarButtonItemEtikety.Id = 35
        Me.BarButtonItemEtikety.Name = "BarButtonItemEtikety"
        '
        'BarButtonItemUhrada
        '
        resources.ApplyResources(Me.BarButtonItemUhrada, "BarButtonItemUhrada")
        Me.BarButtonItemUhrada.Id = 36
        Me.BarButtonItemUhrada.Name = "BarButtonItemUhrada"
        '
        'BarButtonItemSaldo
        '
        resources.ApplyResources(Me.BarButtonItemSaldo, "BarButtonItemSaldo")
        Me.BarButtonItemSaldo.Id = 37
        Me.BarButtonItemSaldo.Name = "BarButtonItemSaldo"
        '
        'BarButtonPredkontDokladu
        '
        resources.ApplyResources(Me.BarButtonPredkontDokladu, "BarButtonPredkontDokladu")
        Me.BarButtonPredkontDokladu.Id = 38
        Me.BarButtonPredkontDokladu.Name = "BarButtonPredkontDokladu"
        '
        'BarButtonGenerAutoPredkonta
        '
        resources.ApplyResources(Me.BarButtonGenerAutoPredkonta, "BarButtonGenerAutoPredkonta")
        Me.BarButtonGenerAutoPredkonta.Id = 39
        Me.BarButtonGenerAutoPredkonta.Name = "BarButtonGenerAutoPredkonta"
        '
        'BarButtonItemKatDokl
        '
        resources.ApplyResources(Me.BarButtonItemKatDokl, "BarButtonItemKatDokl")
        Me.BarButtonItemKatDokl.Id = 40
        Me.BarButtonItemKatDokl.Name = "BarButtonItemKatDokl"
        '
        'BarButtonItemPrehOdbyObd
        '
        resources.ApplyResources(Me.BarButtonItemPrehOdbyObd, "BarButtonItemPrehOdbyObd")
        Me.BarButtonItemPrehOdbyObd.Id = 41
        Me.BarButtonItemPrehOdbyObd.Name = "BarButtonItemPrehOdbyObd"
        Me.BarButtonItemPrehOdbyObd.ShowItemShortcut = DevExpress.Utils.DefaultBoolean.[True]
        '
        'BarButtonItemDokladPrecislovanie
        '
        resources.ApplyResources(Me.BarButtonItemDokladPrecislovanie, "BarButtonItemDokladPrecislovanie")
        Me.BarButtonItemDokladPrecislovanie.Id = 42
        Me.BarButtonItemDokladPrecislovanie.Name = "BarButtonItemDokladPrecislovanie"
        '
        'BarButtonItemStrono
        '
        resources.ApplyResources(Me.BarButtonItemStrono, "BarButtonItemStrono")
        Me.BarButtonItemStrono.Id = 43
        Me.BarButtonItemStrono.Name = "BarButtonItemStrono"
        '
        'BarButtonItemGenZber
        '
        resources.ApplyResources(Me.BarButtonItemGenZber, "BarButtonItemGenZber")
        Me.BarButtonItemGenZber.Id = 44
        Me.BarButtonItemGenZber.Name = "BarButtonItemGenZber"
        '
        'BarButtonUkazZberFADL
        '
        resources.ApplyResources(Me.BarButtonUkazZberFADL, "BarButtonUkazZberFADL")
        Me.BarButtonUkazZberFADL.Id = 45
        Me.BarButtonUkazZberFADL.Name = "BarButtonUkazZberFADL"
        '
        'BarButtonItemObjFa
        '
        resources.ApplyResources(Me.BarButtonItemObjFa, "BarButtonItemObjFa")
        Me.BarButtonItemObjFa.Id = 46
        Me.BarButtonItemObjFa.Name = "BarButtonItemObjFa"
        '
        'BarButtonNulujDoklad
        '
        resources.ApplyResources(Me.BarButtonNulujDoklad, "BarButtonNulujDoklad")
        Me.BarButtonNulujDoklad.Id = 47
        Me.BarButtonNulujDoklad.Name = "BarButtonNulujDoklad"
        '
        'BarButtonItemKontrolaIcDPH
        '
        resources.ApplyResources(Me.BarButtonItemKontrolaIcDPH, "BarButtonItemKontrolaIcDPH")
        Me.BarButtonItemKontrolaIcDPH.Id = 48
        Me.BarButtonItemKontrolaIcDPH.Name = "BarButtonItemKontrolaIcDPH"
        '
        'BarStaticItem1
        '
        resources.ApplyResources(Me.BarStaticItem1, "BarStaticItem1")
        Me.BarStaticItem1.Id = 49
        Me.BarStaticItem1.Name = "BarStaticItem1"
        '
        'BarHeaderItemUct
        '
        resources.ApplyResources(Me.BarHeaderItemUct, "BarHeaderItemUct")
        Me.BarHeaderItemUct.Id = 50
        Me.BarHeaderItemUct.Name = "BarHeaderItemUct"
        '
        'BarHeaderItemZberneDoklady
        '
        resources.ApplyResources(Me.BarHeaderItemZberneDoklady, "BarHeaderItemZberneDoklady")
        Me.BarHeaderItemZberneDoklady.Id = 51
        Me.BarHeaderItemZberneDoklady.Name = "BarHeaderItemZberneDoklady"
        '
        'BarHeaderItem3
        '
        resources.ApplyResources(Me.BarHeaderItem3, "BarHeaderItem3")
        Me.BarHeaderItem3.Id = 52
        Me.BarHeaderItem3.Name = "BarHeaderItem3"
        '
        'BarHeaderItem4
        '
        resources.ApplyResources(Me.BarHeaderItem4, "BarHeaderItem4")
        Me.BarHeaderItem4.Id = 53
        Me.BarHeaderItem4.Name = "BarHeaderItem4"
        '
        'BarHeaderItem6
        '
        resources.ApplyResources(Me.BarHeaderItem6, "BarHeaderItem6")
        Me.BarHeaderItem6.Id = 55
        Me.BarHeaderItem6.Name = "BarHeaderItem6"
        '
        'BarButtonItemPrepocetNC
        '
        resources.ApplyResources(Me.BarButtonItemPrepocetNC, "BarButtonItemPrepocetNC")
        Me.BarButtonItemPrepocetNC.Id = 56
        Me.BarButtonItemPrepocetNC.Name = "BarButtonItemPrepocetNC"
        '
        'BarButtonItemSaldoOrganizacie
        '
        resources.ApplyResources(Me.BarButtonItemSaldoOrganizacie, "BarButtonItemSaldoOrganizacie")
        Me.BarButtonItemSaldoOrganizacie.Id = 57
        Me.BarButtonItemSaldoOrganizacie.Name = "BarButtonItemSaldoOrganizacie"
        Me.BarButtonItemSaldoOrganizacie.ShowItemShortcut = DevExpress.Utils.DefaultBoolean.[True]
        '
        'BarButtonItemPartner
        '
        resources.ApplyResources(Me.BarButtonItemPartner, "BarButtonItemPartner")
        Me.BarButtonItemPartner.Id = 58
        Me.BarButtonItemPartner.Name = "BarButtonItemPartner"
        Me.BarButtonItemPartner.ShowItemShortcut = DevExpress.Utils.DefaultBoolean.[True]
        '
        'BarButtonItemFinstat
        '
        resources.ApplyResources(Me.BarButtonItemFinstat, "BarButtonItemFinstat")
        Me.BarButtonItemFinstat.Id = 59
        Me.BarButtonItemFinstat.Name = "BarButtonItemFinstat"
        '
        'BarButtonItemOprFD
        '
        resources.ApplyResources(Me.BarButtonItemOprFD, "BarButtonItemOprFD")
        Me.BarButtonItemOprFD.Id = 60
        Me.BarButtonItemOprFD.Name = "BarButtonItemOprFD"
        '
        'BarButtonItemVymazOznac
        '
        resources.ApplyResources(Me.BarButtonItemVymazOznac, "BarButtonItemVymazOznac")
        Me.BarButtonItemVymazOznac.Id = 61
        Me.BarButtonItemVymazOznac.Name = "BarButtonItemVymazOznac"
        '
        'BarButtonItemKontrolaNorritec
        '
        resources.ApplyResources(Me.BarButtonItemKontrolaNorritec, "BarButtonItemKontrolaNorritec")
        Me.BarButtonItemKontrolaNorritec.Id = 62
        Me.BarButtonItemKontrolaNorritec.Name = "BarButtonItemKontrolaNorritec"
        '
        'BarButtonItemServisnaOprava
        '
        resources.ApplyResources(Me.BarButtonItemServisnaOprava, "BarButtonItemServisnaOprava")
        Me.BarButtonItemServisnaOprava.Id = 63
        Me.BarButtonItemServisnaOprava.Name = "BarButtonItemServisnaOprava"
        '
        'BarButtonItemMoznostDodaniaTovaruOD
        '
        resources.ApplyResources(Me.BarButtonItemMoznostDodaniaTovaruOD, "BarButtonItemMoznostDodaniaTovaruOD")
        Me.BarButtonItemMoznostDodaniaTovaruOD.Id = 64
        Me.BarButtonItemMoznostDodaniaTovaruOD.Name = "BarButtonItemMoznostDodaniaTovaruOD"
        '
        'BarButtonItemGenZberZmenaDatumov
        '
        resources.ApplyResources(Me.BarButtonItemGenZberZmenaDatumov, "BarButtonItemGenZberZmenaDatumov")
        Me.BarButtonItemGenZberZmenaDatumov.Id = 65
        Me.BarButtonItemGenZberZmenaDatumov.Name = "BarButtonItemGenZberZmenaDatumov"
        '
        'BarButtonItemMailSablona
        '
        resources.ApplyResources(Me.BarButtonItemMailSablona, "BarButtonItemMailSablona")
        Me.BarButtonItemMailSablona.Id = 66
        Me.BarButtonItemMailSablona.Name = "BarButtonItemMailSablona"
        '
        'BarButtonItemZverejnenie
        '
        resources.ApplyResources(Me.BarButtonItemZverejnenie, "BarButtonItemZverejnenie")
        Me.BarButtonItemZverejnenie.Id = 67
        Me.BarButtonItemZverejnenie.Name = "BarButtonItemZverejnenie"
        '
        'BarButtonItemTerminalEan
        '
        resources.ApplyResources(Me.BarButtonItemTerminalEan, "BarButtonItemTerminalEan")
        Me.BarButtonItemTerminalEan.Id = 68
        Me.BarButtonItemTerminalEan.Name = "BarButtonItemTerminalEan"
        '
        'BarButtonItemTestPamate
        '
        resources.ApplyResources(Me.BarButtonItemTestPamate, "BarButtonItemTestPamate")
        Me.BarButtonItemTestPamate.Id = 69
        Me.BarButtonItemTestPamate.Name = "BarButtonItemTestPamate"
        '
        'BarButtonItemVyraditZoSkladu
        '
        resources.ApplyResources(Me.BarButtonItemVyraditZoSkladu, "BarButtonItemVyraditZoSkladu")
        Me.BarButtonItemVyraditZoSkladu.Id = 70
        Me.BarButtonItemVyraditZoSkladu.Name = "BarButtonItemVyraditZoSkladu"
        '
        'BarHeaderItemTlac
        '
        resources.ApplyResources(Me.BarHeaderItemTlac, "BarHeaderItemTlac")
        Me.BarHeaderItemTlac.Id = 71
        Me.BarHeaderItemTlac.Name = "BarHeaderItemTlac"
        '
        'BarButtonItemPrepravnyDoklad
        '
        resources.ApplyResources(Me.BarButtonItemPrepravnyDoklad, "BarButtonItemPrepravnyDoklad")
        Me.BarButtonItemPrepravnyDoklad.Id = 72
        Me.BarButtonItemPrepravnyDoklad.Name = "BarButtonItemPrepravnyDoklad"
        '
        'BarButtonItemSchvalenie
        '
        resources.ApplyResources(Me.BarButtonItemSchvalenie, "BarButtonItemSchvalenie")
        Me.BarButtonItemSchvalenie.Id = 73
        Me.BarButtonItemSchvalenie.Name = "BarButtonItemSchvalenie"
        '
        'BarButtonItemBartenderUDI
        '
        resources.ApplyResources(Me.BarButtonItemBartenderUDI, "BarButtonItemBartenderUDI")
        Me.BarButtonItemBartenderUDI.Id = 74
        Me.BarButtonItemBartenderUDI.Name = "BarButtonItemBartenderUDI"
        '
        'BarButtonItemZobrazitSchvalovanie
        '
        resources.ApplyResources(Me.BarButtonItemZobrazitSchvalovanie, "BarButtonItemZobrazitSchvalovanie")
        Me.BarButtonItemZobrazitSchvalovanie.Id = 75
        Me.BarButtonItemZobrazitSchvalovanie.Name = "BarButtonItemZobrazitSchvalovanie"
        '
        'BarSubItemExporty
        '
        resources.ApplyResources(Me.BarSubItemExporty, "BarSubItemExporty")
        Me.BarSubItemExporty.Id = 76
        Me.BarSubItemExporty.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemKrosOmegaT00Txt), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemKrosOmegaT01Txt), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemExportSzamlakXml), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemExportPohodaXml), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemBartenderUDI), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemZverejnenie), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemOberonXml)})
        Me.BarSubItemExporty.Name = "BarSubItemExporty"
        '
        'BarButtonItemKrosOmegaT00Txt
        '
        resources.ApplyResources(Me.BarButtonItemKrosOmegaT00Txt, "BarButtonItemKrosOmegaT00Txt")
        Me.BarButtonItemKrosOmegaT00Txt.Id = 77
        Me.BarButtonItemKrosOmegaT00Txt.Name = "BarButtonItemKrosOmegaT00Txt"
        '
        'BarButtonItemKrosOmegaT01Txt
        '
        resources.ApplyResources(Me.BarButtonItemKrosOmegaT01Txt, "BarButtonItemKrosOmegaT01Txt")
        Me.BarButtonItemKrosOmegaT01Txt.Id = 78
        Me.BarButtonItemKrosOmegaT01Txt.Name = "BarButtonItemKrosOmegaT01Txt"
        '
        'BarButtonItemExportSzamlakXml
        '
        resources.ApplyResources(Me.BarButtonItemExportSzamlakXml, "BarButtonItemExportSzamlakXml")
        Me.BarButtonItemExportSzamlakXml.Id = 80
        Me.BarButtonItemExportSzamlakXml.Name = "BarButtonItemExportSzamlakXml"
        '
        'BarButtonItemExportPohodaXml
        '
        resources.ApplyResources(Me.BarButtonItemExportPohodaXml, "BarButtonItemExportPohodaXml")
        Me.BarButtonItemExportPohodaXml.Id = 81
        Me.BarButtonItemExportPohodaXml.Name = "BarButtonItemExportPohodaXml"
        '
        'BarButtonItemOberonXml
        '
        resources.ApplyResources(Me.BarButtonItemOberonXml, "BarButtonItemOberonXml")
        Me.BarButtonItemOberonXml.Id = 92
        Me.BarButtonItemOberonXml.Name = "BarButtonItemOberonXml"
        '
        'BarButtonItemImportXmlEcosunPE
        '
        resources.ApplyResources(Me.BarButtonItemImportXmlEcosunPE, "BarButtonItemImportXmlEcosunPE")
        Me.BarButtonItemImportXmlEcosunPE.Id = 83
        Me.BarButtonItemImportXmlEcosunPE.Name = "BarButtonItemImportXmlEcosunPE"
        Me.BarButtonItemImportXmlEcosunPE.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        '
        'BarButtonItemImportXmlEcosunOtoceny
        '
        resources.ApplyResources(Me.BarButtonItemImportXmlEcosunOtoceny, "BarButtonItemImportXmlEcosunOtoceny")
        Me.BarButtonItemImportXmlEcosunOtoceny.Id = 84
        Me.BarButtonItemImportXmlEcosunOtoceny.Name = "BarButtonItemImportXmlEcosunOtoceny"
        '
        'BarButtonItemOpravaVaziebPolNaObj
        '
        resources.ApplyResources(Me.BarButtonItemOpravaVaziebPolNaObj, "BarButtonItemOpravaVaziebPolNaObj")
        Me.BarButtonItemOpravaVaziebPolNaObj.Id = 79
        Me.BarButtonItemOpravaVaziebPolNaObj.Name = "BarButtonItemOpravaVaziebPolNaObj"
        '
        'BarButtonItemStornoMinRok
        '
        resources.ApplyResources(Me.BarButtonItemStornoMinRok, "BarButtonItemStornoMinRok")
        Me.BarButtonItemStornoMinRok.Id = 82
        Me.BarButtonItemStornoMinRok.Name = "BarButtonItemStornoMinRok"
        '
        'BarSubItemImporty
        '
        resources.ApplyResources(Me.BarSubItemImporty, "BarSubItemImporty")
        Me.BarSubItemImporty.Id = 85
        Me.BarSubItemImporty.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemImportXmlEcosunPE), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemImportXmlEcosunOtoceny), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemImportPelmevexFD), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemImportLiraPrijemka), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemShellCSV), New DevExpress.XtraBars.LinkPersistInfo(Me.btnImportEdiDodaciList)})
        Me.BarSubItemImporty.Name = "BarSubItemImporty"
        '
        'BarButtonItemImportPelmevexFD
        '
        resources.ApplyResources(Me.BarButtonItemImportPelmevexFD, "BarButtonItemImportPelmevexFD")
        Me.BarButtonItemImportPelmevexFD.Id = 87
        Me.BarButtonItemImportPelmevexFD.Name = "BarButtonItemImportPelmevexFD"
        '
        'BarButtonItemImportLiraPrijemka
        '
        resources.ApplyResources(Me.BarButtonItemImportLiraPrijemka, "BarButtonItemImportLiraPrijemka")
        Me.BarButtonItemImportLiraPrijemka.Id = 88
        Me.BarButtonItemImportLiraPrijemka.Name = "BarButtonItemImportLiraPrijemka"
        '
        'BarButtonItemShellCSV
        '
        resources.ApplyResources(Me.BarButtonItemShellCSV, "BarButtonItemShellCSV")
        Me.BarButtonItemShellCSV.Id = 89
        Me.BarButtonItemShellCSV.Name = "BarButtonItemShellCSV"
        '
        'btnImportEdiDodaciList
        '
        resources.ApplyResources(Me.btnImportEdiDodaciList, "btnImportEdiDodaciList")
        Me.btnImportEdiDodaciList.Id = 91
        Me.btnImportEdiDodaciList.Name = "btnImportEdiDodaciList"
        '
        'BarButtonItemBlockyScan
        '
        resources.ApplyResources(Me.BarButtonItemBlockyScan, "BarButtonItemBlockyScan")
        Me.BarButtonItemBlockyScan.Id = 86
        Me.BarButtonItemBlockyScan.Name = "BarButtonItemBlockyScan"
        '
        'BarButtonItemGenerovanieFVASAS
        '
        resources.ApplyResources(Me.BarButtonItemGenerovanieFVASAS, "BarButtonItemGenerovanieFVASAS")
        Me.BarButtonItemGenerovanieFVASAS.Id = 90
        Me.BarButtonItemGenerovanieFVASAS.Name = "BarButtonItemGenerovanieFVASAS"
        '
        'btnStiahnutEFakturyDoPrijatych
        '
        resources.ApplyResources(Me.btnStiahnutEFakturyDoPrijatych, "btnStiahnutEFakturyDoPrijatych")
        Me.btnStiahnutEFakturyDoPrijatych.Id = 93
        Me.btnStiahnutEFakturyDoPrijatych.ImageOptions.Image = My.Resources.Resources.Peppol_Logo_16x16
        Me.btnStiahnutEFakturyDoPrijatych.Name = "btnStiahnutEFakturyDoPrijatych"
        '
        'BarButtonItemHromadnePrecislovanieDokladu
        '
        resources.ApplyResources(Me.BarButtonItemHromadnePrecislovanieDokladu, "BarButtonItemHromadnePrecislovanieDokladu")
        Me.BarButtonItemHromadnePrecislovanieDokladu.Id = 94
        Me.BarButtonItemHromadnePrecislovanieDokladu.Name = "BarButtonItemHromadnePrecislovanieDokladu"
        '
        'btnNaimportovatEfakturaXmlDoPrijatych
        '
        resources.ApplyResources(Me.btnNaimportovatEfakturaXmlDoPrijatych, "btnNaimportovatEfakturaXmlDoPrijatych")
        Me.btnNaimportovatEfakturaXmlDoPrijatych.Id = 95
        Me.btnNaimportovatEfakturaXmlDoPrijatych.Name = "btnNaimportovatEfakturaXmlDoPrijatych"
        '
        'BarHeaderItemEfaktura
        '
        resources.ApplyResources(Me.BarHeaderItemEfaktura, "BarHeaderItemEfaktura")
        Me.BarHeaderItemEfaktura.Id = 96
        Me.BarHeaderItemEfaktura.Name = "BarHeaderItemEfaktura"
        '
        'btnImportovatStiahnuteEFakturyDoFaktur
        '
        resources.ApplyResources(Me.btnImportovatStiahnuteEFakturyDoFaktur, "btnImportovatStiahnuteEFakturyDoFaktur")
        Me.btnImportovatStiahnuteEFakturyDoFaktur.Id = 97
        Me.btnImportovatStiahnuteEFakturyDoFaktur.ImageOptions.Image = My.Resources.Resources.pefa
        Me.btnImportovatStiahnuteEFakturyDoFaktur.Name = "btnImportovatStiahnuteEFakturyDoFaktur"
        '
        'btnStiahnutPrijateANaimportovatEfaktury
        '
        resources.ApplyResources(Me.btnStiahnutPrijateANaimportovatEfaktury, "btnStiahnutPrijateANaimportovatEfaktury")
        Me.btnStiahnutPrijateANaimportovatEfaktury.Id = 98
        Me.btnStiahnutPrijateANaimportovatEfaktury.ImageOptions.Image = My.Resources.Resources.peppol_pefa_16x16
        Me.btnStiahnutPrijateANaimportovatEfaktury.Name = "btnStiahnutPrijateANaimportovatEfaktury"
        '
        'BarStaticItem2
        '
        resources.ApplyResources(Me.BarStaticItem2, "BarStaticItem2")
        Me.BarStaticItem2.Id = 99
        Me.BarStaticItem2.Name = "BarStaticItem2"
        '
        'BarHeaderItem1
        '
        resources.ApplyResources(Me.BarHeaderItem1, "BarHeaderItem1")
        Me.BarHeaderItem1.Id = 100
        Me.BarHeaderItem1.Name = "BarHeaderItem1"
        '
        'BarButtonItem1
        '
        resources.ApplyResources(Me.BarButtonItem1, "BarButtonItem1")
        Me.BarButtonItem1.Id = 101
        Me.BarButtonItem1.Name = "BarButtonItem1"
        '
        'uPanelGridPe
        '
        resources.ApplyResources(Me, "$this")
        Me.Name = "uPanelGridPe"
        CType(Me.BarManagerGrid, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridControl, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BPopupMenuGrid, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BPopupMenuMail, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BPopupMenuNovyCopy, ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
End Namespace
