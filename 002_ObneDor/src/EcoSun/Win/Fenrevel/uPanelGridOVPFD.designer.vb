Namespace EcoSun.Win.Fenrevel
Partial Class uPanelGridOVPFD
    Inherits ObneDor.Fw.Win.uPanelGrid

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(uPanelGridOVPFD))
        Me.BarButtonItemTlacFA = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemPrepocetObj = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemDokladPrecislovanie = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemUhrada = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemSaldo = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemObjFa = New DevExpress.XtraBars.BarButtonItem()
        Me.BarHeaderItem1 = New DevExpress.XtraBars.BarHeaderItem()
        Me.BarHeaderItem2 = New DevExpress.XtraBars.BarHeaderItem()
        Me.BarHeaderItem3 = New DevExpress.XtraBars.BarHeaderItem()
        Me.BarButtonItemPartner = New DevExpress.XtraBars.BarButtonItem()
        Me.BarHeaderItem4 = New DevExpress.XtraBars.BarHeaderItem()
        Me.BarButtonItemKorekcia = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemOldRok = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemGenerovatOBJ = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemOprFD = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemStorno = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem1 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarHeaderItem5 = New DevExpress.XtraBars.BarHeaderItem()
        Me.BarButtonItemEvvevioExportOV = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemMailSablona = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemKategorizacia = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemTerminalEan = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemExportOvEdi = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemObrarel = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemExportDoXmlVelneza = New DevExpress.XtraBars.BarButtonItem()
        Me.RepositoryItemGridLookUpEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemGridLookUpEdit()
        Me.RepositoryItemGridLookUpEdit1View = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.BarEditItemStav = New DevExpress.XtraBars.BarEditItem()
        Me.RepositoryItemComboBox1 = New DevExpress.XtraEditors.Repository.RepositoryItemComboBox()
        Me.BarButtonItemGenerDL = New DevExpress.XtraBars.BarButtonItem()
        Me.BarHeaderItem6 = New DevExpress.XtraBars.BarHeaderItem()
        Me.BarButtonItemPrevodDoNasledujucehoRoku = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemSchvalenie = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemZobrazitSchvalovanie = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemFADL = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemOpravaPriemCien = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemExportOvLIRA = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemImportCsvPelmevex = New DevExpress.XtraBars.BarButtonItem()
        Me.BarSubItem1 = New DevExpress.XtraBars.BarSubItem()
        Me.BarButtonItem2 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemExportdoXMLTypuOPENTRANS = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemImportHelios = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemNovaObjednavka = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemFA = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemObrarelObneDor = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem3 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemObrarelMailDodavatelovi = New DevExpress.XtraBars.BarButtonItem()
        Me.BarHeaderItem7 = New DevExpress.XtraBars.BarHeaderItem()
        Me.BarButtonItem4 = New DevExpress.XtraBars.BarButtonItem()
        CType(Me.BarManagerGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridControl, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BPopupMenuGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BPopupMenuMail, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BPopupMenuNovyCopy, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemGridLookUpEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemGridLookUpEdit1View, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemComboBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BarManagerGrid
        '
        Me.BarManagerGrid.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.BarButtonItemTlacFA, Me.BarButtonItemPrepocetObj, Me.BarButtonItemDokladPrecislovanie, Me.BarButtonItemUhrada, Me.BarButtonItemSaldo, Me.BarButtonItemObjFa, Me.BarHeaderItem1, Me.BarHeaderItem2, Me.BarHeaderItem3, Me.BarButtonItemPartner, Me.BarHeaderItem4, Me.BarButtonItemKorekcia, Me.BarButtonItemOldRok, Me.BarButtonItemGenerovatOBJ, Me.BarButtonItemOprFD, Me.BarButtonItemStorno, Me.BarButtonItem1, Me.BarHeaderItem5, Me.BarButtonItemEvvevioExportOV, Me.BarButtonItemMailSablona, Me.BarButtonItemKategorizacia, Me.BarButtonItemTerminalEan, Me.BarButtonItemExportOvEdi, Me.BarButtonItemObrarel, Me.BarButtonItemExportDoXmlVelneza, Me.BarEditItemStav, Me.BarButtonItemGenerDL, Me.BarHeaderItem6, Me.BarButtonItemPrevodDoNasledujucehoRoku, Me.BarButtonItemSchvalenie, Me.BarButtonItemZobrazitSchvalovanie, Me.BarButtonItemFADL, Me.BarButtonItemOpravaPriemCien, Me.BarButtonItemExportOvLIRA, Me.BarButtonItemImportCsvPelmevex, Me.BarSubItem1, Me.BarButtonItemNovaObjednavka, Me.BarButtonItemExportdoXMLTypuOPENTRANS, Me.BarButtonItem2, Me.BarButtonItemFA, Me.BarButtonItemObrarelObneDor, Me.BarButtonItem3, Me.BarButtonItemObrarelMailDodavatelovi, Me.BarButtonItemImportHelios, Me.BarHeaderItem7, Me.BarButtonItem4})
        Me.BarManagerGrid.MaxItemId = 84
        Me.BarManagerGrid.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemGridLookUpEdit1, Me.RepositoryItemComboBox1})
        '
        'BarHlavny
        '
        Me.BarHlavny.DockRow = 0
        Me.BarHlavny.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemNovaObjednavka), New DevExpress.XtraBars.LinkPersistInfo(Me.BarEditItemStav, True)})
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
        Me.GridView.DetailHeight = 987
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
        Me.BarSubItemFunkcieBase.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BarHeaderItem1), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemUhrada), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemSaldo), New DevExpress.XtraBars.LinkPersistInfo(Me.BarHeaderItem3), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemObjFa), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemPartner), New DevExpress.XtraBars.LinkPersistInfo(Me.BarHeaderItem6), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemStorno), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemGenerDL), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemFADL), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemFA), New DevExpress.XtraBars.LinkPersistInfo(Me.BarHeaderItem4), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemKorekcia), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemPrepocetObj), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemOpravaPriemCien), New DevExpress.XtraBars.LinkPersistInfo(Me.BarHeaderItem2), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemKategorizacia), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemDokladPrecislovanie), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItem3), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemOldRok), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemGenerovatOBJ), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemMailSablona), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemTerminalEan), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemObrarel), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemObrarelObneDor), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemPrevodDoNasledujucehoRoku), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemSchvalenie), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemZobrazitSchvalovanie), New DevExpress.XtraBars.LinkPersistInfo(Me.BarSubItem1), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemObrarelMailDodavatelovi), New DevExpress.XtraBars.LinkPersistInfo(Me.BarHeaderItem7), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItem4)})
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
        Me.BarButtonItemMenu.ItemAppearance.Normal.FontSizeDelta = CType(resources.GetObject("BarButtonItemMenu.ItemAppearance.Normal.FontSizeDelta"), Integer)
        Me.BarButtonItemMenu.ItemAppearance.Normal.Options.UseFont = True
        '
        'BarSubItemServisneNastroje
        '
        Me.BarSubItemServisneNastroje.ImageOptions.Image = CType(resources.GetObject("BarSubItemServisneNastroje.ImageOptions.Image"), System.Drawing.Image)
        Me.BarSubItemServisneNastroje.ImageOptions.LargeImage = CType(resources.GetObject("BarSubItemServisneNastroje.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BarSubItemServisneNastroje.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemOprFD)})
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
        'BarButtonItemPrepocetObj
        '
        resources.ApplyResources(Me.BarButtonItemPrepocetObj, "BarButtonItemPrepocetObj")
        Me.BarButtonItemPrepocetObj.Id = 36
        Me.BarButtonItemPrepocetObj.ImageOptions.Image = CType(resources.GetObject("BarButtonItemPrepocetObj.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItemPrepocetObj.Name = "BarButtonItemPrepocetObj"
        '
        'BarButtonItemDokladPrecislovanie
        '
        resources.ApplyResources(Me.BarButtonItemDokladPrecislovanie, "BarButtonItemDokladPrecislovanie")
        Me.BarButtonItemDokladPrecislovanie.Id = 37
        Me.BarButtonItemDokladPrecislovanie.Name = "BarButtonItemDokladPrecislovanie"
        '
        'BarButtonItemUhrada
        '
        resources.ApplyResources(Me.BarButtonItemUhrada, "BarButtonItemUhrada")
        Me.BarButtonItemUhrada.Id = 38
        Me.BarButtonItemUhrada.Name = "BarButtonItemUhrada"
        '
        'BarButtonItemSaldo
        '
        resources.ApplyResources(Me.BarButtonItemSaldo, "BarButtonItemSaldo")
        Me.BarButtonItemSaldo.Id = 39
        Me.BarButtonItemSaldo.Name = "BarButtonItemSaldo"
        '
        'BarButtonItemObjFa
        '
        resources.ApplyResources(Me.BarButtonItemObjFa, "BarButtonItemObjFa")
        Me.BarButtonItemObjFa.Id = 40
        Me.BarButtonItemObjFa.Name = "BarButtonItemObjFa"
        '
        'BarHeaderItem1
        '
        resources.ApplyResources(Me.BarHeaderItem1, "BarHeaderItem1")
        Me.BarHeaderItem1.Id = 41
        Me.BarHeaderItem1.Name = "BarHeaderItem1"
        '
        'BarHeaderItem2
        '
        resources.ApplyResources(Me.BarHeaderItem2, "BarHeaderItem2")
        Me.BarHeaderItem2.Id = 42
        Me.BarHeaderItem2.Name = "BarHeaderItem2"
        '
        'BarHeaderItem3
        '
        resources.ApplyResources(Me.BarHeaderItem3, "BarHeaderItem3")
        Me.BarHeaderItem3.Id = 43
        Me.BarHeaderItem3.Name = "BarHeaderItem3"
        '
        'BarButtonItemPartner
        '
        resources.ApplyResources(Me.BarButtonItemPartner, "BarButtonItemPartner")
        Me.BarButtonItemPartner.Id = 44
        Me.BarButtonItemPartner.Name = "BarButtonItemPartner"
        Me.BarButtonItemPartner.ShowItemShortcut = DevExpress.Utils.DefaultBoolean.[True]
        '
        'BarHeaderItem4
        '
        resources.ApplyResources(Me.BarHeaderItem4, "BarHeaderItem4")
        Me.BarHeaderItem4.Id = 45
        Me.BarHeaderItem4.Name = "BarHeaderItem4"
        '
        'BarButtonItemKorekcia
        '
        resources.ApplyResources(Me.BarButtonItemKorekcia, "BarButtonItemKorekcia")
        Me.BarButtonItemKorekcia.Id = 46
        Me.BarButtonItemKorekcia.Name = "BarButtonItemKorekcia"
        Me.BarButtonItemKorekcia.ShowItemShortcut = DevExpress.Utils.DefaultBoolean.[True]
        '
        'BarButtonItemOldRok
        '
        resources.ApplyResources(Me.BarButtonItemOldRok, "BarButtonItemOldRok")
        Me.BarButtonItemOldRok.Id = 47
        Me.BarButtonItemOldRok.Name = "BarButtonItemOldRok"
        '
        'BarButtonItemGenerovatOBJ
        '
        resources.ApplyResources(Me.BarButtonItemGenerovatOBJ, "BarButtonItemGenerovatOBJ")
        Me.BarButtonItemGenerovatOBJ.Id = 48
        Me.BarButtonItemGenerovatOBJ.Name = "BarButtonItemGenerovatOBJ"
        '
        'BarButtonItemOprFD
        '
        resources.ApplyResources(Me.BarButtonItemOprFD, "BarButtonItemOprFD")
        Me.BarButtonItemOprFD.Id = 49
        Me.BarButtonItemOprFD.Name = "BarButtonItemOprFD"
        '
        'BarButtonItemStorno
        '
        resources.ApplyResources(Me.BarButtonItemStorno, "BarButtonItemStorno")
        Me.BarButtonItemStorno.Id = 50
        Me.BarButtonItemStorno.Name = "BarButtonItemStorno"
        '
        'BarButtonItem1
        '
        resources.ApplyResources(Me.BarButtonItem1, "BarButtonItem1")
        Me.BarButtonItem1.Id = 51
        Me.BarButtonItem1.Name = "BarButtonItem1"
        '
        'BarHeaderItem5
        '
        resources.ApplyResources(Me.BarHeaderItem5, "BarHeaderItem5")
        Me.BarHeaderItem5.Id = 52
        Me.BarHeaderItem5.Name = "BarHeaderItem5"
        '
        'BarButtonItemEvvevioExportOV
        '
        resources.ApplyResources(Me.BarButtonItemEvvevioExportOV, "BarButtonItemEvvevioExportOV")
        Me.BarButtonItemEvvevioExportOV.Id = 53
        Me.BarButtonItemEvvevioExportOV.Name = "BarButtonItemEvvevioExportOV"
        '
        'BarButtonItemMailSablona
        '
        resources.ApplyResources(Me.BarButtonItemMailSablona, "BarButtonItemMailSablona")
        Me.BarButtonItemMailSablona.Id = 54
        Me.BarButtonItemMailSablona.Name = "BarButtonItemMailSablona"
        '
        'BarButtonItemKategorizacia
        '
        resources.ApplyResources(Me.BarButtonItemKategorizacia, "BarButtonItemKategorizacia")
        Me.BarButtonItemKategorizacia.Id = 55
        Me.BarButtonItemKategorizacia.Name = "BarButtonItemKategorizacia"
        '
        'BarButtonItemTerminalEan
        '
        resources.ApplyResources(Me.BarButtonItemTerminalEan, "BarButtonItemTerminalEan")
        Me.BarButtonItemTerminalEan.Id = 56
        Me.BarButtonItemTerminalEan.Name = "BarButtonItemTerminalEan"
        '
        'BarButtonItemExportOvEdi
        '
        resources.ApplyResources(Me.BarButtonItemExportOvEdi, "BarButtonItemExportOvEdi")
        Me.BarButtonItemExportOvEdi.Id = 57
        Me.BarButtonItemExportOvEdi.Name = "BarButtonItemExportOvEdi"
        '
        'BarButtonItemObrarel
        '
        resources.ApplyResources(Me.BarButtonItemObrarel, "BarButtonItemObrarel")
        Me.BarButtonItemObrarel.Id = 58
        Me.BarButtonItemObrarel.Name = "BarButtonItemObrarel"
        '
        'BarButtonItemExportDoXmlVelneza
        '
        resources.ApplyResources(Me.BarButtonItemExportDoXmlVelneza, "BarButtonItemExportDoXmlVelneza")
        Me.BarButtonItemExportDoXmlVelneza.Id = 59
        Me.BarButtonItemExportDoXmlVelneza.Name = "BarButtonItemExportDoXmlVelneza"
        '
        'RepositoryItemGridLookUpEdit1
        '
        resources.ApplyResources(Me.RepositoryItemGridLookUpEdit1, "RepositoryItemGridLookUpEdit1")
        Me.RepositoryItemGridLookUpEdit1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("RepositoryItemGridLookUpEdit1.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.RepositoryItemGridLookUpEdit1.Name = "RepositoryItemGridLookUpEdit1"
        Me.RepositoryItemGridLookUpEdit1.PopupView = Me.RepositoryItemGridLookUpEdit1View
        '
        'RepositoryItemGridLookUpEdit1View
        '
        Me.RepositoryItemGridLookUpEdit1View.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.RepositoryItemGridLookUpEdit1View.Name = "RepositoryItemGridLookUpEdit1View"
        Me.RepositoryItemGridLookUpEdit1View.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.RepositoryItemGridLookUpEdit1View.OptionsView.ShowGroupPanel = False
        '
        'BarEditItemStav
        '
        resources.ApplyResources(Me.BarEditItemStav, "BarEditItemStav")
        Me.BarEditItemStav.Edit = Me.RepositoryItemComboBox1
        Me.BarEditItemStav.Id = 62
        Me.BarEditItemStav.Name = "BarEditItemStav"
        '
        'RepositoryItemComboBox1
        '
        resources.ApplyResources(Me.RepositoryItemComboBox1, "RepositoryItemComboBox1")
        Me.RepositoryItemComboBox1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("RepositoryItemComboBox1.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.RepositoryItemComboBox1.Name = "RepositoryItemComboBox1"
        '
        'BarButtonItemGenerDL
        '
        resources.ApplyResources(Me.BarButtonItemGenerDL, "BarButtonItemGenerDL")
        Me.BarButtonItemGenerDL.Id = 63
        Me.BarButtonItemGenerDL.Name = "BarButtonItemGenerDL"
        '
        'BarHeaderItem6
        '
        resources.ApplyResources(Me.BarHeaderItem6, "BarHeaderItem6")
        Me.BarHeaderItem6.Id = 64
        Me.BarHeaderItem6.Name = "BarHeaderItem6"
        '
        'BarButtonItemPrevodDoNasledujucehoRoku
        '
        resources.ApplyResources(Me.BarButtonItemPrevodDoNasledujucehoRoku, "BarButtonItemPrevodDoNasledujucehoRoku")
        Me.BarButtonItemPrevodDoNasledujucehoRoku.Id = 65
        Me.BarButtonItemPrevodDoNasledujucehoRoku.Name = "BarButtonItemPrevodDoNasledujucehoRoku"
        '
        'BarButtonItemSchvalenie
        '
        resources.ApplyResources(Me.BarButtonItemSchvalenie, "BarButtonItemSchvalenie")
        Me.BarButtonItemSchvalenie.Id = 66
        Me.BarButtonItemSchvalenie.Name = "BarButtonItemSchvalenie"
        '
        'BarButtonItemZobrazitSchvalovanie
        '
        resources.ApplyResources(Me.BarButtonItemZobrazitSchvalovanie, "BarButtonItemZobrazitSchvalovanie")
        Me.BarButtonItemZobrazitSchvalovanie.Id = 67
        Me.BarButtonItemZobrazitSchvalovanie.Name = "BarButtonItemZobrazitSchvalovanie"
        '
        'BarButtonItemFADL
        '
        resources.ApplyResources(Me.BarButtonItemFADL, "BarButtonItemFADL")
        Me.BarButtonItemFADL.Id = 68
        Me.BarButtonItemFADL.Name = "BarButtonItemFADL"
        '
        'BarButtonItemOpravaPriemCien
        '
        resources.ApplyResources(Me.BarButtonItemOpravaPriemCien, "BarButtonItemOpravaPriemCien")
        Me.BarButtonItemOpravaPriemCien.Id = 69
        Me.BarButtonItemOpravaPriemCien.Name = "BarButtonItemOpravaPriemCien"
        '
        'BarButtonItemExportOvLIRA
        '
        resources.ApplyResources(Me.BarButtonItemExportOvLIRA, "BarButtonItemExportOvLIRA")
        Me.BarButtonItemExportOvLIRA.Id = 70
        Me.BarButtonItemExportOvLIRA.Name = "BarButtonItemExportOvLIRA"
        '
        'BarButtonItemImportCsvPelmevex
        '
        resources.ApplyResources(Me.BarButtonItemImportCsvPelmevex, "BarButtonItemImportCsvPelmevex")
        Me.BarButtonItemImportCsvPelmevex.Id = 71
        Me.BarButtonItemImportCsvPelmevex.Name = "BarButtonItemImportCsvPelmevex"
        '
        'BarSubItem1
        '
        resources.ApplyResources(Me.BarSubItem1, "BarSubItem1")
        Me.BarSubItem1.Id = 72
        Me.BarSubItem1.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemEvvevioExportOV), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemExportOvEdi), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItem2), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemExportOvLIRA), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemExportDoXmlVelneza), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemImportCsvPelmevex, True), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemExportdoXMLTypuOPENTRANS), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemImportHelios)})
        Me.BarSubItem1.Name = "BarSubItem1"
        '
        'BarButtonItem2
        '
        resources.ApplyResources(Me.BarButtonItem2, "BarButtonItem2")
        Me.BarButtonItem2.Id = 76
        Me.BarButtonItem2.Name = "BarButtonItem2"
        '
        'BarButtonItemExportdoXMLTypuOPENTRANS
        '
        resources.ApplyResources(Me.BarButtonItemExportdoXMLTypuOPENTRANS, "BarButtonItemExportdoXMLTypuOPENTRANS")
        Me.BarButtonItemExportdoXMLTypuOPENTRANS.Id = 75
        Me.BarButtonItemExportdoXMLTypuOPENTRANS.Name = "BarButtonItemExportdoXMLTypuOPENTRANS"
        '
        'BarButtonItemImportHelios
        '
        resources.ApplyResources(Me.BarButtonItemImportHelios, "BarButtonItemImportHelios")
        Me.BarButtonItemImportHelios.Id = 81
        Me.BarButtonItemImportHelios.Name = "BarButtonItemImportHelios"
        '
        'BarButtonItemNovaObjednavka
        '
        Me.BarButtonItemNovaObjednavka.Border = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        resources.ApplyResources(Me.BarButtonItemNovaObjednavka, "BarButtonItemNovaObjednavka")
        Me.BarButtonItemNovaObjednavka.Id = 74
        Me.BarButtonItemNovaObjednavka.ImageOptions.Image = CType(resources.GetObject("BarButtonItemNovaObjednavka.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItemNovaObjednavka.ImageOptions.LargeImage = CType(resources.GetObject("BarButtonItemNovaObjednavka.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BarButtonItemNovaObjednavka.ItemAppearance.Normal.FontStyleDelta = CType(resources.GetObject("BarButtonItemNovaObjednavka.ItemAppearance.Normal.FontStyleDelta"), System.Drawing.FontStyle)
        Me.BarButtonItemNovaObjednavka.ItemAppearance.Normal.Options.UseFont = True
        Me.BarButtonItemNovaObjednavka.Name = "BarButtonItemNovaObjednavka"
        Me.BarButtonItemNovaObjednavka.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'BarButtonItemFA
        '
        resources.ApplyResources(Me.BarButtonItemFA, "BarButtonItemFA")
        Me.BarButtonItemFA.Id = 77
        Me.BarButtonItemFA.Name = "BarButtonItemFA"
        '
        'BarButtonItemObrarelObneDor
        '
        resources.ApplyResources(Me.BarButtonItemObrarelObneDor, "BarButtonItemObrarelObneDor")
        Me.BarButtonItemObrarelObneDor.Id = 78
        Me.BarButtonItemObrarelObneDor.Name = "BarButtonItemObrarelObneDor"
        '
        'BarButtonItem3
        '
        resources.ApplyResources(Me.BarButtonItem3, "BarButtonItem3")
        Me.BarButtonItem3.Id = 79
        Me.BarButtonItem3.Name = "BarButtonItem3"
        '
        'BarButtonItemObrarelMailDodavatelovi
        '
        resources.ApplyResources(Me.BarButtonItemObrarelMailDodavatelovi, "BarButtonItemObrarelMailDodavatelovi")
        Me.BarButtonItemObrarelMailDodavatelovi.Id = 80
        Me.BarButtonItemObrarelMailDodavatelovi.Name = "BarButtonItemObrarelMailDodavatelovi"
        '
        'BarHeaderItem7
        '
        resources.ApplyResources(Me.BarHeaderItem7, "BarHeaderItem7")
        Me.BarHeaderItem7.Id = 82
        Me.BarHeaderItem7.Name = "BarHeaderItem7"
        '
        'BarButtonItem4
        '
        resources.ApplyResources(Me.BarButtonItem4, "BarButtonItem4")
        Me.BarButtonItem4.Id = 83
        Me.BarButtonItem4.Name = "BarButtonItem4"
        '
        'uPanelGridOVPFD
        '
        resources.ApplyResources(Me, "$this")
        Me.Name = "uPanelGridOVPFD"
        Me.RokVisible = True
        CType(Me.BarManagerGrid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridControl, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BPopupMenuGrid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BPopupMenuMail, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BPopupMenuNovyCopy, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemGridLookUpEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemGridLookUpEdit1View, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemComboBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
End Namespace
