Namespace EcoSun.Win.Pu
Partial Class uPanelGridDennik
    Inherits ObneDor.Fw.Win.uPanelGrid

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(uPanelGridDennik))
        Me.BarButtonItemHlavnaKniha = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemPohNaUcte = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonObratNaUcetHS = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemObrZaSkupUctuHK = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonGenerHK = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonUdajoObchPartn = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemDefAnalUcet = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonPrehady = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonZrusGenDavku = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonZauctovanie = New DevExpress.XtraBars.BarButtonItem()
        Me.BarVyber = New DevExpress.XtraBars.Bar()
        Me.BarStaticItemObd = New DevExpress.XtraBars.BarStaticItem()
        Me.BarEditItemObdobie = New DevExpress.XtraBars.BarEditItem()
        Me.RepositoryItemCheckedComboBoxEditObd = New DevExpress.XtraEditors.Repository.RepositoryItemCheckedComboBoxEdit()
        Me.BarStaticItemAgenda = New DevExpress.XtraBars.BarStaticItem()
        Me.BarEditItemAgenda = New DevExpress.XtraBars.BarEditItem()
        Me.RepositoryItemCheckedComboBoxEditAgenda = New DevExpress.XtraEditors.Repository.RepositoryItemCheckedComboBoxEdit()
        Me.BarStaticItemModul = New DevExpress.XtraBars.BarStaticItem()
        Me.BarEditItemModul = New DevExpress.XtraBars.BarEditItem()
        Me.RepositoryItemCheckedComboBoxEditModul = New DevExpress.XtraEditors.Repository.RepositoryItemCheckedComboBoxEdit()
        Me.BarStaticItem1 = New DevExpress.XtraBars.BarStaticItem()
        Me.BarEditItemDruhDok = New DevExpress.XtraBars.BarEditItem()
        Me.RepositoryItemCheckedComboBoxEditDruhDok = New DevExpress.XtraEditors.Repository.RepositoryItemCheckedComboBoxEdit()
        Me.BarStaticItemPouz = New DevExpress.XtraBars.BarStaticItem()
        Me.BarEditItemUzivatel = New DevExpress.XtraBars.BarEditItem()
        Me.RepositoryItemCheckedComboBoxEditUziv = New DevExpress.XtraEditors.Repository.RepositoryItemCheckedComboBoxEdit()
        Me.RepositoryItemCheckEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit()
        Me.BarButtonZrusitZauctovanie = New DevExpress.XtraBars.BarButtonItem()
        Me.BarHeaderItem1 = New DevExpress.XtraBars.BarHeaderItem()
        Me.BarHeaderItem2 = New DevExpress.XtraBars.BarHeaderItem()
        Me.BarHeaderItem3 = New DevExpress.XtraBars.BarHeaderItem()
        Me.BarButtonItemSablony = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemZlucit = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemPrecislovatPolozky = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemZdrojoveDoklady = New DevExpress.XtraBars.BarButtonItem()
        Me.BehaviorManager1 = New DevExpress.Utils.Behaviors.BehaviorManager(Me.components)
        Me.BarButtonItemKontrolaSaldo = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemExportDBF = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemPrecislovanieDokladov = New DevExpress.XtraBars.BarButtonItem()
        CType(Me.BarManagerGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridControl, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BPopupMenuGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BPopupMenuMail, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BPopupMenuNovyCopy, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemCheckedComboBoxEditObd, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemCheckedComboBoxEditAgenda, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemCheckedComboBoxEditModul, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemCheckedComboBoxEditDruhDok, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemCheckedComboBoxEditUziv, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemCheckEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BehaviorManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BarManagerGrid
        '
        Me.BarManagerGrid.Bars.AddRange(New DevExpress.XtraBars.Bar() {Me.BarVyber})
        Me.BarManagerGrid.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.BarButtonItemHlavnaKniha, Me.BarButtonItemPohNaUcte, Me.BarButtonObratNaUcetHS, Me.BarButtonItemObrZaSkupUctuHK, Me.BarButtonGenerHK, Me.BarButtonUdajoObchPartn, Me.BarButtonItemDefAnalUcet, Me.BarButtonPrehady, Me.BarButtonZrusGenDavku, Me.BarButtonZauctovanie, Me.BarEditItemUzivatel, Me.BarStaticItemObd, Me.BarEditItemObdobie, Me.BarEditItemAgenda, Me.BarEditItemModul, Me.BarStaticItemPouz, Me.BarStaticItemAgenda, Me.BarStaticItemModul, Me.BarEditItemDruhDok, Me.BarStaticItem1, Me.BarButtonZrusitZauctovanie, Me.BarHeaderItem1, Me.BarHeaderItem2, Me.BarHeaderItem3, Me.BarButtonItemSablony, Me.BarButtonItemZlucit, Me.BarButtonItemPrecislovatPolozky, Me.BarButtonItemZdrojoveDoklady, Me.BarButtonItemKontrolaSaldo, Me.BarButtonItemExportDBF, Me.BarButtonItemPrecislovanieDokladov})
        Me.BarManagerGrid.MaxItemId = 105
        Me.BarManagerGrid.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemCheckedComboBoxEditUziv, Me.RepositoryItemCheckedComboBoxEditObd, Me.RepositoryItemCheckedComboBoxEditAgenda, Me.RepositoryItemCheckedComboBoxEditModul, Me.RepositoryItemCheckedComboBoxEditDruhDok, Me.RepositoryItemCheckEdit1})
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
        Me.GridControl.EmbeddedNavigator.TextLocation = DevExpress.XtraEditors.NavigatorButtonsTextLocation.None
        Me.GridControl.EmbeddedNavigator.ToolTipIconType = DevExpress.Utils.ToolTipIconType.None
        Me.GridControl.Location = New System.Drawing.Point(0, 73)
        Me.GridControl.Size = New System.Drawing.Size(948, 316)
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
        Me.BarSubItemFunkcieBase.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BarHeaderItem1), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonZauctovanie), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonZrusitZauctovanie), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonZrusGenDavku), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonGenerHK), New DevExpress.XtraBars.LinkPersistInfo(Me.BarHeaderItem2), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonPrehady), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemHlavnaKniha), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemPohNaUcte), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonObratNaUcetHS), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemObrZaSkupUctuHK), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonUdajoObchPartn, True), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemDefAnalUcet), New DevExpress.XtraBars.LinkPersistInfo(Me.BarHeaderItem3), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemSablony), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemPrecislovatPolozky), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemZlucit), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemZdrojoveDoklady), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemKontrolaSaldo), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemExportDBF), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemPrecislovanieDokladov)})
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
        'BarButtonItemHlavnaKniha
        '
        Me.BarButtonItemHlavnaKniha.Caption = "Hlavná kniha"
        Me.BarButtonItemHlavnaKniha.Id = 71
        Me.BarButtonItemHlavnaKniha.Name = "BarButtonItemHlavnaKniha"
        Me.BarButtonItemHlavnaKniha.ShortcutKeyDisplayString = "H"
        '
        'BarButtonItemPohNaUcte
        '
        Me.BarButtonItemPohNaUcte.Caption = "Pohyby na účte"
        Me.BarButtonItemPohNaUcte.Id = 72
        Me.BarButtonItemPohNaUcte.Name = "BarButtonItemPohNaUcte"
        Me.BarButtonItemPohNaUcte.ShortcutKeyDisplayString = "Ctrl+Enter"
        '
        'BarButtonObratNaUcetHS
        '
        Me.BarButtonObratNaUcetHS.Caption = "Obraty za skupiny účtov v hlavnej knihe"
        Me.BarButtonObratNaUcetHS.Id = 73
        Me.BarButtonObratNaUcetHS.Name = "BarButtonObratNaUcetHS"
        Me.BarButtonObratNaUcetHS.ShortcutKeyDisplayString = "O"
        '
        'BarButtonItemObrZaSkupUctuHK
        '
        Me.BarButtonItemObrZaSkupUctuHK.Caption = "Obraty na účte v hlavnej knihe"
        Me.BarButtonItemObrZaSkupUctuHK.Id = 74
        Me.BarButtonItemObrZaSkupUctuHK.Name = "BarButtonItemObrZaSkupUctuHK"
        Me.BarButtonItemObrZaSkupUctuHK.ShortcutKeyDisplayString = "Alt+O"
        '
        'BarButtonGenerHK
        '
        Me.BarButtonGenerHK.Caption = "Prepočet hlavnej knihy"
        Me.BarButtonGenerHK.Id = 75
        Me.BarButtonGenerHK.Name = "BarButtonGenerHK"
        Me.BarButtonGenerHK.ShortcutKeyDisplayString = "Alt+G"
        '
        'BarButtonUdajoObchPartn
        '
        Me.BarButtonUdajoObchPartn.Caption = "Údaje o organizácii"
        Me.BarButtonUdajoObchPartn.Id = 76
        Me.BarButtonUdajoObchPartn.Name = "BarButtonUdajoObchPartn"
        Me.BarButtonUdajoObchPartn.ShortcutKeyDisplayString = "P"
        '
        'BarButtonItemDefAnalUcet
        '
        Me.BarButtonItemDefAnalUcet.Caption = "Prehľad definície analytického účtu"
        Me.BarButtonItemDefAnalUcet.Id = 77
        Me.BarButtonItemDefAnalUcet.Name = "BarButtonItemDefAnalUcet"
        Me.BarButtonItemDefAnalUcet.ShortcutKeyDisplayString = "U"
        '
        'BarButtonPrehady
        '
        Me.BarButtonPrehady.Caption = "Prehľady dávky (denníka)"
        Me.BarButtonPrehady.Id = 79
        Me.BarButtonPrehady.Name = "BarButtonPrehady"
        Me.BarButtonPrehady.ShortcutKeyDisplayString = "F3"
        '
        'BarButtonZrusGenDavku
        '
        Me.BarButtonZrusGenDavku.Caption = "Zrušiť označené doklady"
        Me.BarButtonZrusGenDavku.Id = 80
        Me.BarButtonZrusGenDavku.Name = "BarButtonZrusGenDavku"
        '
        'BarButtonZauctovanie
        '
        Me.BarButtonZauctovanie.Caption = "Zaúčtovať dávku (prevod do denníka)"
        Me.BarButtonZauctovanie.Id = 81
        Me.BarButtonZauctovanie.Name = "BarButtonZauctovanie"
        '
        'BarVyber
        '
        Me.BarVyber.BarName = "Výber"
        Me.BarVyber.DockCol = 0
        Me.BarVyber.DockRow = 1
        Me.BarVyber.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.BarVyber.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.BarStaticItemObd, DevExpress.XtraBars.BarItemPaintStyle.Standard), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.Width, Me.BarEditItemObdobie, "", False, True, True, 67), New DevExpress.XtraBars.LinkPersistInfo(Me.BarStaticItemAgenda), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.Width, Me.BarEditItemAgenda, "", False, True, True, 117), New DevExpress.XtraBars.LinkPersistInfo(Me.BarStaticItemModul), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.Width, Me.BarEditItemModul, "", False, True, True, 125), New DevExpress.XtraBars.LinkPersistInfo(Me.BarStaticItem1), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.Width, Me.BarEditItemDruhDok, "", False, True, True, 71), New DevExpress.XtraBars.LinkPersistInfo(Me.BarStaticItemPouz), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.Width, Me.BarEditItemUzivatel, "", False, True, True, 120)})
        Me.BarVyber.OptionsBar.AllowQuickCustomization = False
        Me.BarVyber.OptionsBar.DisableClose = True
        Me.BarVyber.OptionsBar.DisableCustomization = True
        Me.BarVyber.OptionsBar.DrawBorder = False
        Me.BarVyber.OptionsBar.DrawDragBorder = False
        Me.BarVyber.OptionsBar.UseWholeRow = True
        Me.BarVyber.Text = "Výber"
        '
        'BarStaticItemObd
        '
        Me.BarStaticItemObd.Border = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.BarStaticItemObd.Caption = "Obdobie"
        Me.BarStaticItemObd.Id = 83
        Me.BarStaticItemObd.Name = "BarStaticItemObd"
        '
        'BarEditItemObdobie
        '
        Me.BarEditItemObdobie.Caption = "Obdobie"
        Me.BarEditItemObdobie.Edit = Me.RepositoryItemCheckedComboBoxEditObd
        Me.BarEditItemObdobie.Id = 84
        Me.BarEditItemObdobie.Name = "BarEditItemObdobie"
        '
        'RepositoryItemCheckedComboBoxEditObd
        '
        Me.RepositoryItemCheckedComboBoxEditObd.AutoHeight = False
        Me.RepositoryItemCheckedComboBoxEditObd.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemCheckedComboBoxEditObd.Name = "RepositoryItemCheckedComboBoxEditObd"
        '
        'BarStaticItemAgenda
        '
        Me.BarStaticItemAgenda.Border = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.BarStaticItemAgenda.Caption = "Agenda"
        Me.BarStaticItemAgenda.Id = 88
        Me.BarStaticItemAgenda.Name = "BarStaticItemAgenda"
        '
        'BarEditItemAgenda
        '
        Me.BarEditItemAgenda.Caption = "Agenda"
        Me.BarEditItemAgenda.Edit = Me.RepositoryItemCheckedComboBoxEditAgenda
        Me.BarEditItemAgenda.Id = 85
        Me.BarEditItemAgenda.Name = "BarEditItemAgenda"
        '
        'RepositoryItemCheckedComboBoxEditAgenda
        '
        Me.RepositoryItemCheckedComboBoxEditAgenda.AutoHeight = False
        Me.RepositoryItemCheckedComboBoxEditAgenda.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemCheckedComboBoxEditAgenda.Name = "RepositoryItemCheckedComboBoxEditAgenda"
        '
        'BarStaticItemModul
        '
        Me.BarStaticItemModul.Border = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.BarStaticItemModul.Caption = "Modul"
        Me.BarStaticItemModul.Id = 89
        Me.BarStaticItemModul.Name = "BarStaticItemModul"
        '
        'BarEditItemModul
        '
        Me.BarEditItemModul.Caption = "Modul"
        Me.BarEditItemModul.Edit = Me.RepositoryItemCheckedComboBoxEditModul
        Me.BarEditItemModul.Id = 86
        Me.BarEditItemModul.Name = "BarEditItemModul"
        '
        'RepositoryItemCheckedComboBoxEditModul
        '
        Me.RepositoryItemCheckedComboBoxEditModul.AutoHeight = False
        Me.RepositoryItemCheckedComboBoxEditModul.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemCheckedComboBoxEditModul.Name = "RepositoryItemCheckedComboBoxEditModul"
        '
        'BarStaticItem1
        '
        Me.BarStaticItem1.Border = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.BarStaticItem1.Caption = "Druh dokl."
        Me.BarStaticItem1.Id = 91
        Me.BarStaticItem1.Name = "BarStaticItem1"
        '
        'BarEditItemDruhDok
        '
        Me.BarEditItemDruhDok.Caption = "Druh dokladu"
        Me.BarEditItemDruhDok.Edit = Me.RepositoryItemCheckedComboBoxEditDruhDok
        Me.BarEditItemDruhDok.Id = 90
        Me.BarEditItemDruhDok.Name = "BarEditItemDruhDok"
        '
        'RepositoryItemCheckedComboBoxEditDruhDok
        '
        Me.RepositoryItemCheckedComboBoxEditDruhDok.AutoHeight = False
        Me.RepositoryItemCheckedComboBoxEditDruhDok.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemCheckedComboBoxEditDruhDok.Name = "RepositoryItemCheckedComboBoxEditDruhDok"
        '
        'BarStaticItemPouz
        '
        Me.BarStaticItemPouz.Border = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.BarStaticItemPouz.Caption = "Používateľ"
        Me.BarStaticItemPouz.Id = 87
        Me.BarStaticItemPouz.Name = "BarStaticItemPouz"
        '
        'BarEditItemUzivatel
        '
        Me.BarEditItemUzivatel.Caption = "Účtovník (tvorca dávky)"
        Me.BarEditItemUzivatel.Edit = Me.RepositoryItemCheckedComboBoxEditUziv
        Me.BarEditItemUzivatel.Id = 82
        Me.BarEditItemUzivatel.Name = "BarEditItemUzivatel"
        '
        'RepositoryItemCheckedComboBoxEditUziv
        '
        Me.RepositoryItemCheckedComboBoxEditUziv.AllowMultiSelect = True
        Me.RepositoryItemCheckedComboBoxEditUziv.AutoHeight = False
        Me.RepositoryItemCheckedComboBoxEditUziv.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemCheckedComboBoxEditUziv.Name = "RepositoryItemCheckedComboBoxEditUziv"
        '
        'RepositoryItemCheckEdit1
        '
        Me.RepositoryItemCheckEdit1.AutoHeight = False
        Me.RepositoryItemCheckEdit1.Name = "RepositoryItemCheckEdit1"
        '
        'BarButtonZrusitZauctovanie
        '
        Me.BarButtonZrusitZauctovanie.Caption = "Zrušiť zaúčtovanie (prevod do dávky)"
        Me.BarButtonZrusitZauctovanie.Id = 94
        Me.BarButtonZrusitZauctovanie.Name = "BarButtonZrusitZauctovanie"
        '
        'BarHeaderItem1
        '
        Me.BarHeaderItem1.Caption = "Účtovanie a prepočty"
        Me.BarHeaderItem1.Id = 95
        Me.BarHeaderItem1.Name = "BarHeaderItem1"
        '
        'BarHeaderItem2
        '
        Me.BarHeaderItem2.Caption = "Prehľady"
        Me.BarHeaderItem2.Id = 96
        Me.BarHeaderItem2.Name = "BarHeaderItem2"
        '
        'BarHeaderItem3
        '
        Me.BarHeaderItem3.Caption = "Rôzne funkcie"
        Me.BarHeaderItem3.Id = 97
        Me.BarHeaderItem3.Name = "BarHeaderItem3"
        '
        'BarButtonItemSablony
        '
        Me.BarButtonItemSablony.Caption = "Šablóny účtovných dokladov"
        Me.BarButtonItemSablony.Id = 98
        Me.BarButtonItemSablony.Name = "BarButtonItemSablony"
        '
        'BarButtonItemZlucit
        '
        Me.BarButtonItemZlucit.Caption = "Zlúčiť doklady"
        Me.BarButtonItemZlucit.Id = 99
        Me.BarButtonItemZlucit.Name = "BarButtonItemZlucit"
        Me.BarButtonItemZlucit.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        '
        'BarButtonItemPrecislovatPolozky
        '
        Me.BarButtonItemPrecislovatPolozky.Caption = "Prečíslovať položky dokladu"
        Me.BarButtonItemPrecislovatPolozky.Id = 100
        Me.BarButtonItemPrecislovatPolozky.Name = "BarButtonItemPrecislovatPolozky"
        '
        'BarButtonItemZdrojoveDoklady
        '
        Me.BarButtonItemZdrojoveDoklady.Caption = "Zobraziť zdrojové doklady"
        Me.BarButtonItemZdrojoveDoklady.Id = 101
        Me.BarButtonItemZdrojoveDoklady.Name = "BarButtonItemZdrojoveDoklady"
        '
        'BarButtonItemKontrolaSaldo
        '
        Me.BarButtonItemKontrolaSaldo.Caption = "Kontrola denníka voči saldu"
        Me.BarButtonItemKontrolaSaldo.Id = 102
        Me.BarButtonItemKontrolaSaldo.Name = "BarButtonItemKontrolaSaldo"
        '
        'BarButtonItemExportDBF
        '
        Me.BarButtonItemExportDBF.Caption = "Export do DBF"
        Me.BarButtonItemExportDBF.Id = 103
        Me.BarButtonItemExportDBF.Name = "BarButtonItemExportDBF"
        Me.BarButtonItemExportDBF.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        '
        'BarButtonItemPrecislovanieDokladov
        '
        Me.BarButtonItemPrecislovanieDokladov.Caption = "Prečíslovanie dokladov"
        Me.BarButtonItemPrecislovanieDokladov.Id = 104
        Me.BarButtonItemPrecislovanieDokladov.Name = "BarButtonItemPrecislovanieDokladov"
        '
        'uPanelGridDennik
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.Name = "uPanelGridDennik"
        Me.RokVisible = True
        CType(Me.BarManagerGrid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridControl, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BPopupMenuGrid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BPopupMenuMail, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BPopupMenuNovyCopy, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemCheckedComboBoxEditObd, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemCheckedComboBoxEditAgenda, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemCheckedComboBoxEditModul, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemCheckedComboBoxEditDruhDok, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemCheckedComboBoxEditUziv, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemCheckEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BehaviorManager1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
End Namespace
