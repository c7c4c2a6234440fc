Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.Utils.Animation
Imports DevExpress.XtraGrid.Views.Card
Imports DevExpress.Utils

Namespace EcoSun.Win.Fenrevel
Partial Class uPanelGridKarta
    Inherits ObneDor.Fw.Win.uPanelGrid

    'NOTE: The following procedure is required by the Component Designer
    'It can be modified using the Component Designer. 
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(uPanelGridKarta))
        Dim PushTransition1 As DevExpress.Utils.Animation.PushTransition = New DevExpress.Utils.Animation.PushTransition()
        Me.BarFunkcie = New DevExpress.XtraBars.Bar()
        Me.BarEditItemSklad2 = New DevExpress.XtraBars.BarEditItem()
        Me.RepositoryItemComboBoxSklad = New DevExpress.XtraEditors.Repository.RepositoryItemComboBox()
        Me.BarEditItemSklad = New DevExpress.XtraBars.BarEditItem()
        Me.RepositoryItemComboBox1 = New DevExpress.XtraEditors.Repository.RepositoryItemComboBox()
        Me.BarEditItemVarianty = New DevExpress.XtraBars.BarEditItem()
        Me.RepositoryItemComboBoxVarianty = New DevExpress.XtraEditors.Repository.RepositoryItemComboBox()
        Me.BarEditItemCenaPopEdit = New DevExpress.XtraBars.BarEditItem()
        Me.RepItemPopContEditCenaPopEdit = New DevExpress.XtraEditors.Repository.RepositoryItemPopupContainerEdit()
        Me.PopupContainerControl1 = New DevExpress.XtraEditors.PopupContainerControl()
        Me.VyberTypuCeny1 = New ObneDor.EcoSun.Win.Fenrevel.VyberTypuCeny()
        Me.BarButtonItemPrepocet = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemPrepocetVsetky = New DevExpress.XtraBars.BarButtonItem()
        Me.RepositoryItemImageComboBox1 = New DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox()
        Me.RepositoryItemCheckEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit()
        Me.bPopupMenuNovaKarta = New DevExpress.XtraBars.PopupMenu(Me.components)
        Me.BarButtonItemZC = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemPC = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem2 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem3 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonZoznamPlatCien = New DevExpress.XtraBars.BarButtonItem()
        Me.WorkspaceManager1 = New DevExpress.Utils.WorkspaceManager(Me.components)
        Me.BarButtonVyrobneCisla = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemEtikety = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemZaradenieInvDoklad = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemPrepocetVsetkyPC = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemZobrazitPrehlady = New DevExpress.XtraBars.BarButtonItem()
        Me.BarTlacitka = New DevExpress.XtraBars.Bar()
        Me.BarButtonItemNovaKartaZKatalogu = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemZobrazitPrehlad = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemZobrazitPriemCeny = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemZobrazitPohybyAdv = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemPociatocnyStav = New DevExpress.XtraBars.BarButtonItem()
        Me.BarSubItemRemote = New DevExpress.XtraBars.BarSubItem()
        Me.BarButtonItemRemoteFull = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemRemotFullV2 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemRemoteFullV3 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemRemoteSpeed = New DevExpress.XtraBars.BarButtonItem()
        Me.BarHeaderItem1 = New DevExpress.XtraBars.BarHeaderItem()
        Me.BarHeaderItem2 = New DevExpress.XtraBars.BarHeaderItem()
        Me.BarHeaderItem3 = New DevExpress.XtraBars.BarHeaderItem()
        Me.BarHeaderItem4 = New DevExpress.XtraBars.BarHeaderItem()
        Me.BarHeaderItem6 = New DevExpress.XtraBars.BarHeaderItem()
        Me.BarButtonItemSpravaPLU = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemNulujDennyVydaj = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemOprDuplKar = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemPrepocetStavovZakaziek = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemZaraditWebObchod = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemVymazSprav = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonPredajneCeny = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonDoplnkoveUdaje = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemTerminalEan = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemPrepocetNorritecObalov = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemZobrazitStavyPoSkladoch = New DevExpress.XtraBars.BarButtonItem()
        Me.BarSubItemMultiKategorie = New DevExpress.XtraBars.BarSubItem()
        Me.BarButtonItemMultiKatEdit = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemMultiKatFilter = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemPrepocetVyrobnePrikazy = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemPrepocetObj = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemVyskytNaVyrobkoch = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemVaha = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemZadatEAN = New DevExpress.XtraBars.BarButtonItem()
        Me.BarSubItemPrepocty = New DevExpress.XtraBars.BarSubItem()
        Me.BarButtonItemPrepocetSarzi = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemPrepocetPozicie = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemPrepocetPoslednejNakupnejCeny = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemPrepocetSPohybmi = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemFilterEan = New DevExpress.XtraBars.BarButtonItem()
        Me.BarSubItemEAN = New DevExpress.XtraBars.BarSubItem()
        Me.BarButtonItemGenerovatEAN = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemTlacHmotnostQR = New DevExpress.XtraBars.BarButtonItem()
        Me.BarCheckItemGenerSpodnyLimit = New DevExpress.XtraBars.BarCheckItem()
        Me.BarButtonItemUpravitNajCenu = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemGenIntObj = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemZobrazitObrazky = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemKartyBezPohybov = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemHromadnaZmenaPopisu = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemHromadnPridanieObrazku = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemHromadnePridanieSpolocnehoObrazku = New DevExpress.XtraBars.BarButtonItem()
        Me.BarSubItemHromZmenaObrPopisy = New DevExpress.XtraBars.BarSubItem()
        Me.BarButtonItemHromOdstanenieObr = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem1 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarOrganizacie = New DevExpress.XtraBars.Bar()
        Me.BarEditItemOrganizacie = New DevExpress.XtraBars.BarEditItem()
        Me.RepositoryItemSearchLookUpEditOrganizacie = New DevExpress.XtraEditors.Repository.RepositoryItemSearchLookUpEdit()
        Me.RepositoryItemSearchLookUpEditViewOrganizacie = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.RepositoryItemLookUpEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.BarButtonItemHistoriaCien = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemHromadnePrecenenieCenovejHladiny2 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemVyraditZWebovehoObchodu = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemKartyRozdielPocStav = New DevExpress.XtraBars.BarButtonItem()
        Me.BarSubItemExport = New DevExpress.XtraBars.BarSubItem()
        Me.btnExportRalvevio = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem4 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemAktualizovaStlpceZKatalogu = New DevExpress.XtraBars.BarButtonItem()
        CType(Me.BarManagerGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridControl, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BPopupMenuGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BPopupMenuMail, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BPopupMenuNovyCopy, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemComboBoxSklad, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemComboBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemComboBoxVarianty, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepItemPopContEditCenaPopEdit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PopupContainerControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PopupContainerControl1.SuspendLayout()
        CType(Me.RepositoryItemImageComboBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemCheckEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.bPopupMenuNovaKarta, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemSearchLookUpEditOrganizacie, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemSearchLookUpEditViewOrganizacie, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemLookUpEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BarManagerGrid
        '
        Me.BarManagerGrid.Bars.AddRange(New DevExpress.XtraBars.Bar() {Me.BarFunkcie, Me.BarTlacitka, Me.BarOrganizacie})
        Me.BarManagerGrid.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.BarButtonItemPrepocet, Me.BarButtonItemPrepocetVsetky, Me.BarEditItemSklad2, Me.BarButtonItemZC, Me.BarButtonItemPC, Me.BarButtonItem2, Me.BarButtonItem3, Me.BarButtonZoznamPlatCien, Me.BarEditItemCenaPopEdit, Me.BarButtonVyrobneCisla, Me.BarButtonItemEtikety, Me.BarButtonItemZaradenieInvDoklad, Me.BarButtonItemPrepocetVsetkyPC, Me.BarButtonItemZobrazitPrehlady, Me.BarButtonItemNovaKartaZKatalogu, Me.BarButtonItemZobrazitPrehlad, Me.BarButtonItemZobrazitPriemCeny, Me.BarButtonItemZobrazitPohybyAdv, Me.BarButtonItemPociatocnyStav, Me.BarSubItemRemote, Me.BarButtonItemRemoteFull, Me.BarButtonItemRemoteSpeed, Me.BarHeaderItem1, Me.BarHeaderItem2, Me.BarHeaderItem3, Me.BarHeaderItem4, Me.BarHeaderItem6, Me.BarButtonItemSpravaPLU, Me.BarEditItemSklad, Me.BarButtonItemNulujDennyVydaj, Me.BarButtonItemOprDuplKar, Me.BarButtonItemPrepocetStavovZakaziek, Me.BarButtonItemZaraditWebObchod, Me.BarButtonItemVymazSprav, Me.BarButtonPredajneCeny, Me.BarButtonDoplnkoveUdaje, Me.BarButtonItemTerminalEan, Me.BarButtonItemPrepocetNorritecObalov, Me.BarButtonItemZobrazitStavyPoSkladoch, Me.BarSubItemMultiKategorie, Me.BarButtonItemMultiKatEdit, Me.BarButtonItemMultiKatFilter, Me.BarButtonItemPrepocetVyrobnePrikazy, Me.BarButtonItemPrepocetObj, Me.BarButtonItemVyskytNaVyrobkoch, Me.BarButtonItemVaha, Me.BarButtonItemZadatEAN, Me.BarSubItemPrepocty, Me.BarButtonItemFilterEan, Me.BarSubItemEAN, Me.BarButtonItemGenerovatEAN, Me.BarCheckItemGenerSpodnyLimit, Me.BarButtonItemUpravitNajCenu, Me.BarButtonItemPrepocetSarzi, Me.BarButtonItemPrepocetSPohybmi, Me.BarEditItemVarianty, Me.BarButtonItemGenIntObj, Me.BarButtonItemZobrazitObrazky, Me.BarButtonItemKartyBezPohybov, Me.BarButtonItemPrepocetPoslednejNakupnejCeny, Me.BarButtonItemHromadnaZmenaPopisu, Me.BarButtonItemHromadnPridanieObrazku, Me.BarButtonItemHromadnePridanieSpolocnehoObrazku, Me.BarSubItemHromZmenaObrPopisy, Me.BarButtonItem1, Me.BarEditItemOrganizacie, Me.BarButtonItemHistoriaCien, Me.BarButtonItemHromadnePrecenenieCenovejHladiny2, Me.BarButtonItemPrepocetPozicie, Me.BarButtonItemTlacHmotnostQR, Me.BarButtonItemVyraditZWebovehoObchodu, Me.BarButtonItemKartyRozdielPocStav, Me.BarButtonItemHromOdstanenieObr, Me.BarSubItemExport, Me.btnExportRalvevio, Me.BarButtonItem4, Me.BarButtonItemAktualizovaStlpceZKatalogu, Me.BarButtonItemRemotFullV2, Me.BarButtonItemRemoteFullV3})
        Me.BarManagerGrid.MaxItemId = 151
        Me.BarManagerGrid.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemComboBoxSklad, Me.RepositoryItemImageComboBox1, Me.RepositoryItemCheckEdit1, Me.RepItemPopContEditCenaPopEdit, Me.RepositoryItemComboBox1, Me.RepositoryItemComboBoxVarianty, Me.RepositoryItemLookUpEdit1, Me.RepositoryItemSearchLookUpEditOrganizacie})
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
        Me.GridControl.EmbeddedNavigator.TextLocation = CType(resources.GetObject("GridControl.EmbeddedNavigator.TextLocation"), DevExpress.XtraEditors.NavigatorButtonsTextLocation)
        Me.GridControl.EmbeddedNavigator.ToolTipIconType = CType(resources.GetObject("GridControl.EmbeddedNavigator.ToolTipIconType"), DevExpress.Utils.ToolTipIconType)
        resources.ApplyResources(Me.GridControl, "GridControl")
        '
        'BPopupMenuGrid
        '
        Me.BPopupMenuGrid.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonZoznamPlatCien, True)})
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
        Me.BarSubItemFunkcieBase.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BarHeaderItem6), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonDoplnkoveUdaje), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemPociatocnyStav), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItem2), New DevExpress.XtraBars.LinkPersistInfo(Me.BarHeaderItem3), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonPredajneCeny), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemZC), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemHromadnePrecenenieCenovejHladiny2), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemPC), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonZoznamPlatCien), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemUpravitNajCenu), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemHistoriaCien), New DevExpress.XtraBars.LinkPersistInfo(Me.BarHeaderItem2), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemZobrazitPrehlady), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemZobrazitPrehlad), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemZobrazitPriemCeny), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemZobrazitPohybyAdv), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemZobrazitStavyPoSkladoch), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemZaradenieInvDoklad), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItem3), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemEtikety), New DevExpress.XtraBars.LinkPersistInfo(Me.BarHeaderItem1), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemPrepocet), New DevExpress.XtraBars.LinkPersistInfo(Me.BarSubItemPrepocty), New DevExpress.XtraBars.LinkPersistInfo(Me.BarCheckItemGenerSpodnyLimit), New DevExpress.XtraBars.LinkPersistInfo(Me.BarHeaderItem4), New DevExpress.XtraBars.LinkPersistInfo(Me.BarSubItemEAN), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonVyrobneCisla), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemGenIntObj), New DevExpress.XtraBars.LinkPersistInfo(Me.BarSubItemRemote), New DevExpress.XtraBars.LinkPersistInfo(Me.BarSubItemMultiKategorie), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemSpravaPLU), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemZaraditWebObchod), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemVyraditZWebovehoObchodu), New DevExpress.XtraBars.LinkPersistInfo(Me.BarSubItemHromZmenaObrPopisy), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemTerminalEan), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemVaha), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemVyskytNaVyrobkoch), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemZobrazitObrazky), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemKartyBezPohybov), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemKartyRozdielPocStav), New DevExpress.XtraBars.LinkPersistInfo(Me.BarSubItemExport)})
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
        Me.BarSubItemServisneNastroje.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemNulujDennyVydaj), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemOprDuplKar), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemVymazSprav), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemAktualizovaStlpceZKatalogu)})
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
        'BarFunkcie
        '
        Me.BarFunkcie.BarName = "Custom 6"
        Me.BarFunkcie.DockCol = 2
        Me.BarFunkcie.DockRow = 1
        Me.BarFunkcie.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.BarFunkcie.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BarEditItemSklad2), New DevExpress.XtraBars.LinkPersistInfo(Me.BarEditItemSklad), New DevExpress.XtraBars.LinkPersistInfo(Me.BarEditItemVarianty), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.BarEditItemCenaPopEdit, DevExpress.XtraBars.BarItemPaintStyle.Standard)})
        Me.BarFunkcie.Offset = 141
        resources.ApplyResources(Me.BarFunkcie, "BarFunkcie")
        Me.BarFunkcie.Visible = False
        '
        'BarEditItemSklad2
        '
        resources.ApplyResources(Me.BarEditItemSklad2, "BarEditItemSklad2")
        Me.BarEditItemSklad2.Edit = Me.RepositoryItemComboBoxSklad
        Me.BarEditItemSklad2.Id = 43
        Me.BarEditItemSklad2.ItemAppearance.Normal.FontStyleDelta = CType(resources.GetObject("BarEditItemSklad2.ItemAppearance.Normal.FontStyleDelta"), System.Drawing.FontStyle)
        Me.BarEditItemSklad2.ItemAppearance.Normal.Options.UseFont = True
        Me.BarEditItemSklad2.ItemInMenuAppearance.Disabled.FontStyleDelta = CType(resources.GetObject("BarEditItemSklad2.ItemInMenuAppearance.Disabled.FontStyleDelta"), System.Drawing.FontStyle)
        Me.BarEditItemSklad2.ItemInMenuAppearance.Disabled.Options.UseFont = True
        Me.BarEditItemSklad2.ItemInMenuAppearance.Normal.FontStyleDelta = CType(resources.GetObject("BarEditItemSklad2.ItemInMenuAppearance.Normal.FontStyleDelta"), System.Drawing.FontStyle)
        Me.BarEditItemSklad2.ItemInMenuAppearance.Normal.Options.UseFont = True
        Me.BarEditItemSklad2.Name = "BarEditItemSklad2"
        Me.BarEditItemSklad2.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        '
        'RepositoryItemComboBoxSklad
        '
        resources.ApplyResources(Me.RepositoryItemComboBoxSklad, "RepositoryItemComboBoxSklad")
        Me.RepositoryItemComboBoxSklad.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("RepositoryItemComboBoxSklad.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.RepositoryItemComboBoxSklad.Name = "RepositoryItemComboBoxSklad"
        Me.RepositoryItemComboBoxSklad.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        '
        'BarEditItemSklad
        '
        resources.ApplyResources(Me.BarEditItemSklad, "BarEditItemSklad")
        Me.BarEditItemSklad.Edit = Me.RepositoryItemComboBox1
        Me.BarEditItemSklad.Id = 95
        Me.BarEditItemSklad.Name = "BarEditItemSklad"
        '
        'RepositoryItemComboBox1
        '
        resources.ApplyResources(Me.RepositoryItemComboBox1, "RepositoryItemComboBox1")
        Me.RepositoryItemComboBox1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("RepositoryItemComboBox1.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.RepositoryItemComboBox1.DropDownRows = 20
        Me.RepositoryItemComboBox1.Name = "RepositoryItemComboBox1"
        '
        'BarEditItemVarianty
        '
        resources.ApplyResources(Me.BarEditItemVarianty, "BarEditItemVarianty")
        Me.BarEditItemVarianty.Edit = Me.RepositoryItemComboBoxVarianty
        Me.BarEditItemVarianty.Id = 124
        Me.BarEditItemVarianty.Name = "BarEditItemVarianty"
        '
        'RepositoryItemComboBoxVarianty
        '
        resources.ApplyResources(Me.RepositoryItemComboBoxVarianty, "RepositoryItemComboBoxVarianty")
        Me.RepositoryItemComboBoxVarianty.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("RepositoryItemComboBoxVarianty.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.RepositoryItemComboBoxVarianty.Name = "RepositoryItemComboBoxVarianty"
        Me.RepositoryItemComboBoxVarianty.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        '
        'BarEditItemCenaPopEdit
        '
        resources.ApplyResources(Me.BarEditItemCenaPopEdit, "BarEditItemCenaPopEdit")
        Me.BarEditItemCenaPopEdit.Edit = Me.RepItemPopContEditCenaPopEdit
        Me.BarEditItemCenaPopEdit.EditValue = "Cena"
        Me.BarEditItemCenaPopEdit.Id = 67
        Me.BarEditItemCenaPopEdit.Name = "BarEditItemCenaPopEdit"
        '
        'RepItemPopContEditCenaPopEdit
        '
        Me.RepItemPopContEditCenaPopEdit.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("RepItemPopContEditCenaPopEdit.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.RepItemPopContEditCenaPopEdit.Name = "RepItemPopContEditCenaPopEdit"
        Me.RepItemPopContEditCenaPopEdit.PopupControl = Me.PopupContainerControl1
        Me.RepItemPopContEditCenaPopEdit.PopupSizeable = False
        Me.RepItemPopContEditCenaPopEdit.ShowPopupCloseButton = False
        Me.RepItemPopContEditCenaPopEdit.UsePopupControlMinSize = True
        '
        'PopupContainerControl1
        '
        resources.ApplyResources(Me.PopupContainerControl1, "PopupContainerControl1")
        Me.PopupContainerControl1.Controls.Add(Me.VyberTypuCeny1)
        Me.PopupContainerControl1.Name = "PopupContainerControl1"
        '
        'VyberTypuCeny1
        '
        resources.ApplyResources(Me.VyberTypuCeny1, "VyberTypuCeny1")
        Me.VyberTypuCeny1.Name = "VyberTypuCeny1"
        '
        'BarButtonItemPrepocet
        '
        resources.ApplyResources(Me.BarButtonItemPrepocet, "BarButtonItemPrepocet")
        Me.BarButtonItemPrepocet.Id = 37
        Me.BarButtonItemPrepocet.ImageOptions.Image = My.Resources.Resources.karta_prepocet
        Me.BarButtonItemPrepocet.ImageOptions.LargeImage = CType(resources.GetObject("BarButtonItemPrepocet.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BarButtonItemPrepocet.Name = "BarButtonItemPrepocet"
        '
        'BarButtonItemPrepocetVsetky
        '
        resources.ApplyResources(Me.BarButtonItemPrepocetVsetky, "BarButtonItemPrepocetVsetky")
        Me.BarButtonItemPrepocetVsetky.Id = 42
        Me.BarButtonItemPrepocetVsetky.ImageOptions.Image = My.Resources.Resources.karty_prepocet
        Me.BarButtonItemPrepocetVsetky.ImageOptions.LargeImage = CType(resources.GetObject("BarButtonItemPrepocetVsetky.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BarButtonItemPrepocetVsetky.Name = "BarButtonItemPrepocetVsetky"
        '
        'RepositoryItemImageComboBox1
        '
        resources.ApplyResources(Me.RepositoryItemImageComboBox1, "RepositoryItemImageComboBox1")
        Me.RepositoryItemImageComboBox1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("RepositoryItemImageComboBox1.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.RepositoryItemImageComboBox1.Name = "RepositoryItemImageComboBox1"
        '
        'RepositoryItemCheckEdit1
        '
        resources.ApplyResources(Me.RepositoryItemCheckEdit1, "RepositoryItemCheckEdit1")
        Me.RepositoryItemCheckEdit1.Name = "RepositoryItemCheckEdit1"
        '
        'bPopupMenuNovaKarta
        '
        Me.bPopupMenuNovaKarta.Manager = Me.BarManagerGrid
        Me.bPopupMenuNovaKarta.Name = "bPopupMenuNovaKarta"
        '
        'BarButtonItemZC
        '
        resources.ApplyResources(Me.BarButtonItemZC, "BarButtonItemZC")
        Me.BarButtonItemZC.Id = 52
        Me.BarButtonItemZC.Name = "BarButtonItemZC"
        Me.BarButtonItemZC.ShowItemShortcut = DevExpress.Utils.DefaultBoolean.[True]
        '
        'BarButtonItemPC
        '
        resources.ApplyResources(Me.BarButtonItemPC, "BarButtonItemPC")
        Me.BarButtonItemPC.Id = 53
        Me.BarButtonItemPC.Name = "BarButtonItemPC"
        Me.BarButtonItemPC.ShowItemShortcut = DevExpress.Utils.DefaultBoolean.[True]
        '
        'BarButtonItem2
        '
        resources.ApplyResources(Me.BarButtonItem2, "BarButtonItem2")
        Me.BarButtonItem2.Id = 54
        Me.BarButtonItem2.Name = "BarButtonItem2"
        '
        'BarButtonItem3
        '
        resources.ApplyResources(Me.BarButtonItem3, "BarButtonItem3")
        Me.BarButtonItem3.Id = 55
        Me.BarButtonItem3.ImageOptions.Image = My.Resources.Resources.Obrazky
        Me.BarButtonItem3.Name = "BarButtonItem3"
        '
        'BarButtonZoznamPlatCien
        '
        resources.ApplyResources(Me.BarButtonZoznamPlatCien, "BarButtonZoznamPlatCien")
        Me.BarButtonZoznamPlatCien.Id = 62
        Me.BarButtonZoznamPlatCien.Name = "BarButtonZoznamPlatCien"
        '
        'WorkspaceManager1
        '
        Me.WorkspaceManager1.TargetControl = Me
        Me.WorkspaceManager1.TransitionType = PushTransition1
        '
        'BarButtonVyrobneCisla
        '
        resources.ApplyResources(Me.BarButtonVyrobneCisla, "BarButtonVyrobneCisla")
        Me.BarButtonVyrobneCisla.Id = 68
        Me.BarButtonVyrobneCisla.Name = "BarButtonVyrobneCisla"
        '
        'BarButtonItemEtikety
        '
        resources.ApplyResources(Me.BarButtonItemEtikety, "BarButtonItemEtikety")
        Me.BarButtonItemEtikety.Id = 69
        Me.BarButtonItemEtikety.Name = "BarButtonItemEtikety"
        '
        'BarButtonItemZaradenieInvDoklad
        '
        resources.ApplyResources(Me.BarButtonItemZaradenieInvDoklad, "BarButtonItemZaradenieInvDoklad")
        Me.BarButtonItemZaradenieInvDoklad.Id = 70
        Me.BarButtonItemZaradenieInvDoklad.Name = "BarButtonItemZaradenieInvDoklad"
        '
        'BarButtonItemPrepocetVsetkyPC
        '
        resources.ApplyResources(Me.BarButtonItemPrepocetVsetkyPC, "BarButtonItemPrepocetVsetkyPC")
        Me.BarButtonItemPrepocetVsetkyPC.Id = 71
        Me.BarButtonItemPrepocetVsetkyPC.ImageOptions.Image = My.Resources.Resources.karty_prepocet
        Me.BarButtonItemPrepocetVsetkyPC.Name = "BarButtonItemPrepocetVsetkyPC"
        Me.BarButtonItemPrepocetVsetkyPC.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        '
        'BarButtonItemZobrazitPrehlady
        '
        resources.ApplyResources(Me.BarButtonItemZobrazitPrehlady, "BarButtonItemZobrazitPrehlady")
        Me.BarButtonItemZobrazitPrehlady.Id = 72
        Me.BarButtonItemZobrazitPrehlady.Name = "BarButtonItemZobrazitPrehlady"
        Me.BarButtonItemZobrazitPrehlady.ShowItemShortcut = DevExpress.Utils.DefaultBoolean.[True]
        '
        'BarTlacitka
        '
        Me.BarTlacitka.BarName = "Tlačítka"
        Me.BarTlacitka.DockCol = 1
        Me.BarTlacitka.DockRow = 1
        Me.BarTlacitka.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.BarTlacitka.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemNovaKartaZKatalogu)})
        resources.ApplyResources(Me.BarTlacitka, "BarTlacitka")
        Me.BarTlacitka.Visible = False
        '
        'BarButtonItemNovaKartaZKatalogu
        '
        resources.ApplyResources(Me.BarButtonItemNovaKartaZKatalogu, "BarButtonItemNovaKartaZKatalogu")
        Me.BarButtonItemNovaKartaZKatalogu.Id = 73
        Me.BarButtonItemNovaKartaZKatalogu.ImageOptions.Image = My.Resources.Resources.nova_karta_katalog
        Me.BarButtonItemNovaKartaZKatalogu.Name = "BarButtonItemNovaKartaZKatalogu"
        '
        'BarButtonItemZobrazitPrehlad
        '
        resources.ApplyResources(Me.BarButtonItemZobrazitPrehlad, "BarButtonItemZobrazitPrehlad")
        Me.BarButtonItemZobrazitPrehlad.Id = 74
        Me.BarButtonItemZobrazitPrehlad.Name = "BarButtonItemZobrazitPrehlad"
        '
        'BarButtonItemZobrazitPriemCeny
        '
        resources.ApplyResources(Me.BarButtonItemZobrazitPriemCeny, "BarButtonItemZobrazitPriemCeny")
        Me.BarButtonItemZobrazitPriemCeny.Id = 75
        Me.BarButtonItemZobrazitPriemCeny.Name = "BarButtonItemZobrazitPriemCeny"
        '
        'BarButtonItemZobrazitPohybyAdv
        '
        resources.ApplyResources(Me.BarButtonItemZobrazitPohybyAdv, "BarButtonItemZobrazitPohybyAdv")
        Me.BarButtonItemZobrazitPohybyAdv.Id = 76
        Me.BarButtonItemZobrazitPohybyAdv.Name = "BarButtonItemZobrazitPohybyAdv"
        '
        'BarButtonItemPociatocnyStav
        '
        resources.ApplyResources(Me.BarButtonItemPociatocnyStav, "BarButtonItemPociatocnyStav")
        Me.BarButtonItemPociatocnyStav.Id = 77
        Me.BarButtonItemPociatocnyStav.Name = "BarButtonItemPociatocnyStav"
        '
        'BarSubItemRemote
        '
        resources.ApplyResources(Me.BarSubItemRemote, "BarSubItemRemote")
        Me.BarSubItemRemote.Id = 79
        Me.BarSubItemRemote.ImageOptions.Image = CType(resources.GetObject("BarSubItemRemote.ImageOptions.Image"), System.Drawing.Image)
        Me.BarSubItemRemote.ImageOptions.LargeImage = CType(resources.GetObject("BarSubItemRemote.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BarSubItemRemote.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemRemoteFull), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemRemotFullV2), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemRemoteFullV3), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemRemoteSpeed)})
        Me.BarSubItemRemote.Name = "BarSubItemRemote"
        '
        'BarButtonItemRemoteFull
        '
        resources.ApplyResources(Me.BarButtonItemRemoteFull, "BarButtonItemRemoteFull")
        Me.BarButtonItemRemoteFull.Id = 80
        Me.BarButtonItemRemoteFull.ImageOptions.Image = CType(resources.GetObject("BarButtonItemRemoteFull.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItemRemoteFull.ImageOptions.LargeImage = CType(resources.GetObject("BarButtonItemRemoteFull.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BarButtonItemRemoteFull.Name = "BarButtonItemRemoteFull"
        '
        'BarButtonItemRemotFullV2
        '
        resources.ApplyResources(Me.BarButtonItemRemotFullV2, "BarButtonItemRemotFullV2")
        Me.BarButtonItemRemotFullV2.Id = 149
        Me.BarButtonItemRemotFullV2.Name = "BarButtonItemRemotFullV2"
        '
        'BarButtonItemRemoteFullV3
        '
        resources.ApplyResources(Me.BarButtonItemRemoteFullV3, "BarButtonItemRemoteFullV3")
        Me.BarButtonItemRemoteFullV3.Id = 150
        Me.BarButtonItemRemoteFullV3.Name = "BarButtonItemRemoteFullV3"
        '
        'BarButtonItemRemoteSpeed
        '
        resources.ApplyResources(Me.BarButtonItemRemoteSpeed, "BarButtonItemRemoteSpeed")
        Me.BarButtonItemRemoteSpeed.Id = 81
        Me.BarButtonItemRemoteSpeed.ImageOptions.Image = CType(resources.GetObject("BarButtonItemRemoteSpeed.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItemRemoteSpeed.ImageOptions.LargeImage = CType(resources.GetObject("BarButtonItemRemoteSpeed.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BarButtonItemRemoteSpeed.Name = "BarButtonItemRemoteSpeed"
        '
        'BarHeaderItem1
        '
        resources.ApplyResources(Me.BarHeaderItem1, "BarHeaderItem1")
        Me.BarHeaderItem1.Id = 86
        Me.BarHeaderItem1.Name = "BarHeaderItem1"
        '
        'BarHeaderItem2
        '
        resources.ApplyResources(Me.BarHeaderItem2, "BarHeaderItem2")
        Me.BarHeaderItem2.Id = 87
        Me.BarHeaderItem2.Name = "BarHeaderItem2"
        '
        'BarHeaderItem3
        '
        resources.ApplyResources(Me.BarHeaderItem3, "BarHeaderItem3")
        Me.BarHeaderItem3.Id = 88
        Me.BarHeaderItem3.Name = "BarHeaderItem3"
        '
        'BarHeaderItem4
        '
        resources.ApplyResources(Me.BarHeaderItem4, "BarHeaderItem4")
        Me.BarHeaderItem4.Id = 89
        Me.BarHeaderItem4.Name = "BarHeaderItem4"
        '
        'BarHeaderItem6
        '
        resources.ApplyResources(Me.BarHeaderItem6, "BarHeaderItem6")
        Me.BarHeaderItem6.Id = 91
        Me.BarHeaderItem6.Name = "BarHeaderItem6"
        '
        'BarButtonItemSpravaPLU
        '
        resources.ApplyResources(Me.BarButtonItemSpravaPLU, "BarButtonItemSpravaPLU")
        Me.BarButtonItemSpravaPLU.Id = 92
        Me.BarButtonItemSpravaPLU.ImageOptions.Image = My.Resources.Resources.plu_man
        Me.BarButtonItemSpravaPLU.ItemShortcut = New DevExpress.XtraBars.BarShortcut(CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.F9), System.Windows.Forms.Keys))
        Me.BarButtonItemSpravaPLU.Name = "BarButtonItemSpravaPLU"
        '
        'BarButtonItemNulujDennyVydaj
        '
        resources.ApplyResources(Me.BarButtonItemNulujDennyVydaj, "BarButtonItemNulujDennyVydaj")
        Me.BarButtonItemNulujDennyVydaj.Id = 96
        Me.BarButtonItemNulujDennyVydaj.Name = "BarButtonItemNulujDennyVydaj"
        '
        'BarButtonItemOprDuplKar
        '
        resources.ApplyResources(Me.BarButtonItemOprDuplKar, "BarButtonItemOprDuplKar")
        Me.BarButtonItemOprDuplKar.Id = 99
        Me.BarButtonItemOprDuplKar.Name = "BarButtonItemOprDuplKar"
        '
        'BarButtonItemPrepocetStavovZakaziek
        '
        resources.ApplyResources(Me.BarButtonItemPrepocetStavovZakaziek, "BarButtonItemPrepocetStavovZakaziek")
        Me.BarButtonItemPrepocetStavovZakaziek.Id = 100
        Me.BarButtonItemPrepocetStavovZakaziek.ImageOptions.Image = My.Resources.Resources.zakazka
        Me.BarButtonItemPrepocetStavovZakaziek.Name = "BarButtonItemPrepocetStavovZakaziek"
        '
        'BarButtonItemZaraditWebObchod
        '
        resources.ApplyResources(Me.BarButtonItemZaraditWebObchod, "BarButtonItemZaraditWebObchod")
        Me.BarButtonItemZaraditWebObchod.Id = 101
        Me.BarButtonItemZaraditWebObchod.ImageOptions.Image = My.Resources.Resources.WebObchod
        Me.BarButtonItemZaraditWebObchod.Name = "BarButtonItemZaraditWebObchod"
        '
        'BarButtonItemVymazSprav
        '
        resources.ApplyResources(Me.BarButtonItemVymazSprav, "BarButtonItemVymazSprav")
        Me.BarButtonItemVymazSprav.Id = 102
        Me.BarButtonItemVymazSprav.Name = "BarButtonItemVymazSprav"
        '
        'BarButtonPredajneCeny
        '
        resources.ApplyResources(Me.BarButtonPredajneCeny, "BarButtonPredajneCeny")
        Me.BarButtonPredajneCeny.Id = 103
        Me.BarButtonPredajneCeny.Name = "BarButtonPredajneCeny"
        '
        'BarButtonDoplnkoveUdaje
        '
        resources.ApplyResources(Me.BarButtonDoplnkoveUdaje, "BarButtonDoplnkoveUdaje")
        Me.BarButtonDoplnkoveUdaje.Id = 104
        Me.BarButtonDoplnkoveUdaje.Name = "BarButtonDoplnkoveUdaje"
        '
        'BarButtonItemTerminalEan
        '
        resources.ApplyResources(Me.BarButtonItemTerminalEan, "BarButtonItemTerminalEan")
        Me.BarButtonItemTerminalEan.Id = 105
        Me.BarButtonItemTerminalEan.ImageOptions.Image = CType(resources.GetObject("BarButtonItemTerminalEan.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItemTerminalEan.ImageOptions.LargeImage = CType(resources.GetObject("BarButtonItemTerminalEan.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BarButtonItemTerminalEan.Name = "BarButtonItemTerminalEan"
        '
        'BarButtonItemPrepocetNorritecObalov
        '
        resources.ApplyResources(Me.BarButtonItemPrepocetNorritecObalov, "BarButtonItemPrepocetNorritecObalov")
        Me.BarButtonItemPrepocetNorritecObalov.Id = 106
        Me.BarButtonItemPrepocetNorritecObalov.ImageOptions.Image = My.Resources.Resources.SkladObal
        Me.BarButtonItemPrepocetNorritecObalov.Name = "BarButtonItemPrepocetNorritecObalov"
        '
        'BarButtonItemZobrazitStavyPoSkladoch
        '
        resources.ApplyResources(Me.BarButtonItemZobrazitStavyPoSkladoch, "BarButtonItemZobrazitStavyPoSkladoch")
        Me.BarButtonItemZobrazitStavyPoSkladoch.Id = 107
        Me.BarButtonItemZobrazitStavyPoSkladoch.Name = "BarButtonItemZobrazitStavyPoSkladoch"
        '
        'BarSubItemMultiKategorie
        '
        resources.ApplyResources(Me.BarSubItemMultiKategorie, "BarSubItemMultiKategorie")
        Me.BarSubItemMultiKategorie.Id = 108
        Me.BarSubItemMultiKategorie.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemMultiKatEdit), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemMultiKatFilter)})
        Me.BarSubItemMultiKategorie.Name = "BarSubItemMultiKategorie"
        '
        'BarButtonItemMultiKatEdit
        '
        resources.ApplyResources(Me.BarButtonItemMultiKatEdit, "BarButtonItemMultiKatEdit")
        Me.BarButtonItemMultiKatEdit.Id = 109
        Me.BarButtonItemMultiKatEdit.Name = "BarButtonItemMultiKatEdit"
        '
        'BarButtonItemMultiKatFilter
        '
        resources.ApplyResources(Me.BarButtonItemMultiKatFilter, "BarButtonItemMultiKatFilter")
        Me.BarButtonItemMultiKatFilter.Id = 110
        Me.BarButtonItemMultiKatFilter.Name = "BarButtonItemMultiKatFilter"
        '
        'BarButtonItemPrepocetVyrobnePrikazy
        '
        resources.ApplyResources(Me.BarButtonItemPrepocetVyrobnePrikazy, "BarButtonItemPrepocetVyrobnePrikazy")
        Me.BarButtonItemPrepocetVyrobnePrikazy.Id = 111
        Me.BarButtonItemPrepocetVyrobnePrikazy.Name = "BarButtonItemPrepocetVyrobnePrikazy"
        '
        'BarButtonItemPrepocetObj
        '
        resources.ApplyResources(Me.BarButtonItemPrepocetObj, "BarButtonItemPrepocetObj")
        Me.BarButtonItemPrepocetObj.Id = 112
        Me.BarButtonItemPrepocetObj.ImageOptions.Image = My.Resources.Resources.ObjPrepocet
        Me.BarButtonItemPrepocetObj.Name = "BarButtonItemPrepocetObj"
        '
        'BarButtonItemVyskytNaVyrobkoch
        '
        resources.ApplyResources(Me.BarButtonItemVyskytNaVyrobkoch, "BarButtonItemVyskytNaVyrobkoch")
        Me.BarButtonItemVyskytNaVyrobkoch.Id = 113
        Me.BarButtonItemVyskytNaVyrobkoch.Name = "BarButtonItemVyskytNaVyrobkoch"
        '
        'BarButtonItemVaha
        '
        resources.ApplyResources(Me.BarButtonItemVaha, "BarButtonItemVaha")
        Me.BarButtonItemVaha.Id = 114
        Me.BarButtonItemVaha.Name = "BarButtonItemVaha"
        '
        'BarButtonItemZadatEAN
        '
        resources.ApplyResources(Me.BarButtonItemZadatEAN, "BarButtonItemZadatEAN")
        Me.BarButtonItemZadatEAN.Id = 115
        Me.BarButtonItemZadatEAN.Name = "BarButtonItemZadatEAN"
        '
        'BarSubItemPrepocty
        '
        resources.ApplyResources(Me.BarSubItemPrepocty, "BarSubItemPrepocty")
        Me.BarSubItemPrepocty.Id = 116
        Me.BarSubItemPrepocty.ImageOptions.Image = My.Resources.Resources.karty_prepocet
        Me.BarSubItemPrepocty.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemPrepocetVsetky), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemPrepocetVsetkyPC), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemPrepocetObj), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemPrepocetStavovZakaziek), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemPrepocetNorritecObalov), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemPrepocetVyrobnePrikazy), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemPrepocetSarzi), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemPrepocetPozicie), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemPrepocetPoslednejNakupnejCeny), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemPrepocetSPohybmi)})
        Me.BarSubItemPrepocty.Name = "BarSubItemPrepocty"
        '
        'BarButtonItemPrepocetSarzi
        '
        resources.ApplyResources(Me.BarButtonItemPrepocetSarzi, "BarButtonItemPrepocetSarzi")
        Me.BarButtonItemPrepocetSarzi.Id = 122
        Me.BarButtonItemPrepocetSarzi.Name = "BarButtonItemPrepocetSarzi"
        '
        'BarButtonItemPrepocetPozicie
        '
        resources.ApplyResources(Me.BarButtonItemPrepocetPozicie, "BarButtonItemPrepocetPozicie")
        Me.BarButtonItemPrepocetPozicie.Id = 140
        Me.BarButtonItemPrepocetPozicie.Name = "BarButtonItemPrepocetPozicie"
        '
        'BarButtonItemPrepocetPoslednejNakupnejCeny
        '
        resources.ApplyResources(Me.BarButtonItemPrepocetPoslednejNakupnejCeny, "BarButtonItemPrepocetPoslednejNakupnejCeny")
        Me.BarButtonItemPrepocetPoslednejNakupnejCeny.Id = 130
        Me.BarButtonItemPrepocetPoslednejNakupnejCeny.Name = "BarButtonItemPrepocetPoslednejNakupnejCeny"
        '
        'BarButtonItemPrepocetSPohybmi
        '
        resources.ApplyResources(Me.BarButtonItemPrepocetSPohybmi, "BarButtonItemPrepocetSPohybmi")
        Me.BarButtonItemPrepocetSPohybmi.Id = 123
        Me.BarButtonItemPrepocetSPohybmi.Name = "BarButtonItemPrepocetSPohybmi"
        '
        'BarButtonItemFilterEan
        '
        resources.ApplyResources(Me.BarButtonItemFilterEan, "BarButtonItemFilterEan")
        Me.BarButtonItemFilterEan.Id = 117
        Me.BarButtonItemFilterEan.Name = "BarButtonItemFilterEan"
        '
        'BarSubItemEAN
        '
        resources.ApplyResources(Me.BarSubItemEAN, "BarSubItemEAN")
        Me.BarSubItemEAN.Id = 118
        Me.BarSubItemEAN.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemZadatEAN), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemFilterEan), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemGenerovatEAN), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemTlacHmotnostQR)})
        Me.BarSubItemEAN.Name = "BarSubItemEAN"
        '
        'BarButtonItemGenerovatEAN
        '
        resources.ApplyResources(Me.BarButtonItemGenerovatEAN, "BarButtonItemGenerovatEAN")
        Me.BarButtonItemGenerovatEAN.Id = 119
        Me.BarButtonItemGenerovatEAN.Name = "BarButtonItemGenerovatEAN"
        '
        'BarButtonItemTlacHmotnostQR
        '
        resources.ApplyResources(Me.BarButtonItemTlacHmotnostQR, "BarButtonItemTlacHmotnostQR")
        Me.BarButtonItemTlacHmotnostQR.Id = 141
        Me.BarButtonItemTlacHmotnostQR.Name = "BarButtonItemTlacHmotnostQR"
        '
        'BarCheckItemGenerSpodnyLimit
        '
        resources.ApplyResources(Me.BarCheckItemGenerSpodnyLimit, "BarCheckItemGenerSpodnyLimit")
        Me.BarCheckItemGenerSpodnyLimit.Id = 120
        Me.BarCheckItemGenerSpodnyLimit.ImageOptions.Image = My.Resources.Resources.karty_prepocet
        Me.BarCheckItemGenerSpodnyLimit.Name = "BarCheckItemGenerSpodnyLimit"
        '
        'BarButtonItemUpravitNajCenu
        '
        resources.ApplyResources(Me.BarButtonItemUpravitNajCenu, "BarButtonItemUpravitNajCenu")
        Me.BarButtonItemUpravitNajCenu.Id = 121
        Me.BarButtonItemUpravitNajCenu.Name = "BarButtonItemUpravitNajCenu"
        '
        'BarButtonItemGenIntObj
        '
        resources.ApplyResources(Me.BarButtonItemGenIntObj, "BarButtonItemGenIntObj")
        Me.BarButtonItemGenIntObj.Id = 127
        Me.BarButtonItemGenIntObj.Name = "BarButtonItemGenIntObj"
        '
        'BarButtonItemZobrazitObrazky
        '
        resources.ApplyResources(Me.BarButtonItemZobrazitObrazky, "BarButtonItemZobrazitObrazky")
        Me.BarButtonItemZobrazitObrazky.Id = 128
        Me.BarButtonItemZobrazitObrazky.Name = "BarButtonItemZobrazitObrazky"
        '
        'BarButtonItemKartyBezPohybov
        '
        resources.ApplyResources(Me.BarButtonItemKartyBezPohybov, "BarButtonItemKartyBezPohybov")
        Me.BarButtonItemKartyBezPohybov.Id = 129
        Me.BarButtonItemKartyBezPohybov.Name = "BarButtonItemKartyBezPohybov"
        '
        'BarButtonItemHromadnaZmenaPopisu
        '
        resources.ApplyResources(Me.BarButtonItemHromadnaZmenaPopisu, "BarButtonItemHromadnaZmenaPopisu")
        Me.BarButtonItemHromadnaZmenaPopisu.Id = 131
        Me.BarButtonItemHromadnaZmenaPopisu.Name = "BarButtonItemHromadnaZmenaPopisu"
        Me.BarButtonItemHromadnaZmenaPopisu.ShowItemShortcut = DevExpress.Utils.DefaultBoolean.[True]
        '
        'BarButtonItemHromadnPridanieObrazku
        '
        resources.ApplyResources(Me.BarButtonItemHromadnPridanieObrazku, "BarButtonItemHromadnPridanieObrazku")
        Me.BarButtonItemHromadnPridanieObrazku.Id = 132
        Me.BarButtonItemHromadnPridanieObrazku.Name = "BarButtonItemHromadnPridanieObrazku"
        Me.BarButtonItemHromadnPridanieObrazku.ShowItemShortcut = DevExpress.Utils.DefaultBoolean.[True]
        '
        'BarButtonItemHromadnePridanieSpolocnehoObrazku
        '
        resources.ApplyResources(Me.BarButtonItemHromadnePridanieSpolocnehoObrazku, "BarButtonItemHromadnePridanieSpolocnehoObrazku")
        Me.BarButtonItemHromadnePridanieSpolocnehoObrazku.Id = 133
        Me.BarButtonItemHromadnePridanieSpolocnehoObrazku.Name = "BarButtonItemHromadnePridanieSpolocnehoObrazku"
        '
        'BarSubItemHromZmenaObrPopisy
        '
        resources.ApplyResources(Me.BarSubItemHromZmenaObrPopisy, "BarSubItemHromZmenaObrPopisy")
        Me.BarSubItemHromZmenaObrPopisy.Id = 134
        Me.BarSubItemHromZmenaObrPopisy.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemHromadnaZmenaPopisu), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemHromadnPridanieObrazku), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemHromadnePridanieSpolocnehoObrazku), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemHromOdstanenieObr)})
        Me.BarSubItemHromZmenaObrPopisy.Name = "BarSubItemHromZmenaObrPopisy"
        '
        'BarButtonItemHromOdstanenieObr
        '
        resources.ApplyResources(Me.BarButtonItemHromOdstanenieObr, "BarButtonItemHromOdstanenieObr")
        Me.BarButtonItemHromOdstanenieObr.Id = 144
        Me.BarButtonItemHromOdstanenieObr.Name = "BarButtonItemHromOdstanenieObr"
        '
        'BarButtonItem1
        '
        resources.ApplyResources(Me.BarButtonItem1, "BarButtonItem1")
        Me.BarButtonItem1.Id = 135
        Me.BarButtonItem1.Name = "BarButtonItem1"
        '
        'BarOrganizacie
        '
        Me.BarOrganizacie.BarName = "Organizácie"
        Me.BarOrganizacie.DockCol = 0
        Me.BarOrganizacie.DockRow = 2
        Me.BarOrganizacie.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.BarOrganizacie.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BarEditItemOrganizacie)})
        Me.BarOrganizacie.OptionsBar.DrawBorder = False
        Me.BarOrganizacie.OptionsBar.UseWholeRow = True
        resources.ApplyResources(Me.BarOrganizacie, "BarOrganizacie")
        Me.BarOrganizacie.Visible = False
        '
        'BarEditItemOrganizacie
        '
        resources.ApplyResources(Me.BarEditItemOrganizacie, "BarEditItemOrganizacie")
        Me.BarEditItemOrganizacie.Edit = Me.RepositoryItemSearchLookUpEditOrganizacie
        Me.BarEditItemOrganizacie.Id = 137
        Me.BarEditItemOrganizacie.Name = "BarEditItemOrganizacie"
        '
        'RepositoryItemSearchLookUpEditOrganizacie
        '
        resources.ApplyResources(Me.RepositoryItemSearchLookUpEditOrganizacie, "RepositoryItemSearchLookUpEditOrganizacie")
        Me.RepositoryItemSearchLookUpEditOrganizacie.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("RepositoryItemSearchLookUpEditOrganizacie.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.RepositoryItemSearchLookUpEditOrganizacie.DisplayMember = "Nazov"
        Me.RepositoryItemSearchLookUpEditOrganizacie.Name = "RepositoryItemSearchLookUpEditOrganizacie"
        Me.RepositoryItemSearchLookUpEditOrganizacie.PopupView = Me.RepositoryItemSearchLookUpEditViewOrganizacie
        Me.RepositoryItemSearchLookUpEditOrganizacie.ValueMember = "Oid"
        '
        'RepositoryItemSearchLookUpEditViewOrganizacie
        '
        Me.RepositoryItemSearchLookUpEditViewOrganizacie.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.RepositoryItemSearchLookUpEditViewOrganizacie.Name = "RepositoryItemSearchLookUpEditViewOrganizacie"
        Me.RepositoryItemSearchLookUpEditViewOrganizacie.OptionsLayout.Columns.StoreAppearance = True
        Me.RepositoryItemSearchLookUpEditViewOrganizacie.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.RepositoryItemSearchLookUpEditViewOrganizacie.OptionsView.ShowGroupPanel = False
        '
        'RepositoryItemLookUpEdit1
        '
        resources.ApplyResources(Me.RepositoryItemLookUpEdit1, "RepositoryItemLookUpEdit1")
        Me.RepositoryItemLookUpEdit1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("RepositoryItemLookUpEdit1.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.RepositoryItemLookUpEdit1.Name = "RepositoryItemLookUpEdit1"
        '
        'BarButtonItemHistoriaCien
        '
        resources.ApplyResources(Me.BarButtonItemHistoriaCien, "BarButtonItemHistoriaCien")
        Me.BarButtonItemHistoriaCien.Id = 138
        Me.BarButtonItemHistoriaCien.Name = "BarButtonItemHistoriaCien"
        '
        'BarButtonItemHromadnePrecenenieCenovejHladiny2
        '
        resources.ApplyResources(Me.BarButtonItemHromadnePrecenenieCenovejHladiny2, "BarButtonItemHromadnePrecenenieCenovejHladiny2")
        Me.BarButtonItemHromadnePrecenenieCenovejHladiny2.Id = 139
        Me.BarButtonItemHromadnePrecenenieCenovejHladiny2.Name = "BarButtonItemHromadnePrecenenieCenovejHladiny2"
        '
        'BarButtonItemVyraditZWebovehoObchodu
        '
        resources.ApplyResources(Me.BarButtonItemVyraditZWebovehoObchodu, "BarButtonItemVyraditZWebovehoObchodu")
        Me.BarButtonItemVyraditZWebovehoObchodu.Id = 142
        Me.BarButtonItemVyraditZWebovehoObchodu.ImageOptions.Image = My.Resources.Resources.WebObchod
        Me.BarButtonItemVyraditZWebovehoObchodu.Name = "BarButtonItemVyraditZWebovehoObchodu"
        '
        'BarButtonItemKartyRozdielPocStav
        '
        resources.ApplyResources(Me.BarButtonItemKartyRozdielPocStav, "BarButtonItemKartyRozdielPocStav")
        Me.BarButtonItemKartyRozdielPocStav.Id = 143
        Me.BarButtonItemKartyRozdielPocStav.Name = "BarButtonItemKartyRozdielPocStav"
        '
        'BarSubItemExport
        '
        resources.ApplyResources(Me.BarSubItemExport, "BarSubItemExport")
        Me.BarSubItemExport.Id = 145
        Me.BarSubItemExport.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.btnExportRalvevio), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItem4)})
        Me.BarSubItemExport.Name = "BarSubItemExport"
        '
        'btnExportRalvevio
        '
        resources.ApplyResources(Me.btnExportRalvevio, "btnExportRalvevio")
        Me.btnExportRalvevio.Id = 146
        Me.btnExportRalvevio.Name = "btnExportRalvevio"
        '
        'BarButtonItem4
        '
        resources.ApplyResources(Me.BarButtonItem4, "BarButtonItem4")
        Me.BarButtonItem4.Id = 147
        Me.BarButtonItem4.Name = "BarButtonItem4"
        '
        'BarButtonItemAktualizovaStlpceZKatalogu
        '
        resources.ApplyResources(Me.BarButtonItemAktualizovaStlpceZKatalogu, "BarButtonItemAktualizovaStlpceZKatalogu")
        Me.BarButtonItemAktualizovaStlpceZKatalogu.Id = 148
        Me.BarButtonItemAktualizovaStlpceZKatalogu.Name = "BarButtonItemAktualizovaStlpceZKatalogu"
        '
        'uPanelGridKarta
        '
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.PopupContainerControl1)
        Me.Name = "uPanelGridKarta"
        Me.RokVisible = True
        Me.SchovavatZalozku = True
        Me.Controls.SetChildIndex(Me.PopupContainerControl1, 0)
        Me.Controls.SetChildIndex(Me.GridControl, 0)
        CType(Me.BarManagerGrid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridControl, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BPopupMenuGrid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BPopupMenuMail, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BPopupMenuNovyCopy, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemComboBoxSklad, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemComboBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemComboBoxVarianty, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepItemPopContEditCenaPopEdit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PopupContainerControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PopupContainerControl1.ResumeLayout(False)
        CType(Me.RepositoryItemImageComboBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemCheckEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.bPopupMenuNovaKarta, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemSearchLookUpEditOrganizacie, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemSearchLookUpEditViewOrganizacie, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemLookUpEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
End Namespace
