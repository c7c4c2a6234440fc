Partial Class uPanelGridProjekt
    Inherits uPanelGridProjektUloha

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(uPanelGridProjekt))
        Me.BarButtonItemSprava = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemCasovOSProjktUdalosti = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem1 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem2 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem3 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarEditItemHladaSpis = New ObneDor.Fw.Win.bGridFilter()
        Me.RepositoryItemTextEditHlS = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit()
        Me.BarButtonItemTrovaSpis = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemVycislenieTrov = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemNovyUkon = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemNovaCesta = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemVydavokAdvokata = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemVydavokKlienta = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemSablona = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem4 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemNovySpis = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemOpravSpis = New DevExpress.XtraBars.BarButtonItem()
        Me.BarActions = New DevExpress.XtraBars.Bar()
        Me.BarButtonItemSkontrolovatLicencie = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemZmenitStav = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemZmenitObchodnika = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemZmenitOrganizaciu = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemCenovaPonuka = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemObjednavkovyList = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemPrepocetNakladov = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemKalendarUlohPripad = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemUlohyPripadAkt = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemZmenaTypu = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemBilancia = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemStromPripadov = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemAktualizujHierarchiu = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemGenZapoziky = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemStavZakZapo = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemZapisatDoSF = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemZadatSalesforce = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemAldeRixExportHTML = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemAldeRixExportOffline = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemOpakovaneNosice = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemImportNosicovPST = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemPresunArchiv = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemHromadnaAktivita = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemKontrolaUzavZapoziciek = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemZmenaDatumovNaType202 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemMailSablona = New DevExpress.XtraBars.BarButtonItem()
        Me.btnPrepocitatHodnotyZapoziciekZaSklady = New DevExpress.XtraBars.BarButtonItem()
        Me.btnOdoslatSmsPomocouSablony = New DevExpress.XtraBars.BarButtonItem()
        Me.btnOdoslatSmsPomocouPredvolenejSablony = New DevExpress.XtraBars.BarButtonItem()
        Me.btnExternyPristupSunZona = New DevExpress.XtraBars.BarButtonItem()
        CType(Me.BarManagerGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridControl, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BPopupMenuGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BPopupMenuMail, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BPopupMenuNovyCopy, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemTextEditHlS, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BarManagerGrid
        '
        Me.BarManagerGrid.Bars.AddRange(New DevExpress.XtraBars.Bar() {Me.BarActions})
        Me.BarManagerGrid.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.BarButtonItemSablona, Me.BarButtonItemObjednavkovyList, Me.BarButtonItemPrepocetNakladov, Me.BarButtonItemKalendarUlohPripad, Me.BarButtonItemUlohyPripadAkt, Me.BarButtonItemSkontrolovatLicencie, Me.BarButtonItemZmenitStav, Me.BarButtonItemZmenitObchodnika, Me.BarButtonItemZmenitOrganizaciu, Me.BarButtonItemCenovaPonuka, Me.BarButtonItemZmenaTypu, Me.BarButtonItemBilancia, Me.BarButtonItemStromPripadov, Me.BarButtonItemAktualizujHierarchiu, Me.BarButtonItemGenZapoziky, Me.BarButtonItemStavZakZapo, Me.BarButtonItemZapisatDoSF, Me.BarButtonItemZadatSalesforce, Me.BarButtonItemAldeRixExportHTML, Me.BarButtonItemAldeRixExportOffline, Me.BarButtonItemOpakovaneNosice, Me.BarButtonItemImportNosicovPST, Me.BarButtonItemPresunArchiv, Me.BarButtonItemHromadnaAktivita, Me.BarButtonItemKontrolaUzavZapoziciek, Me.BarButtonItemZmenaDatumovNaType202, Me.BarButtonItemMailSablona, Me.btnPrepocitatHodnotyZapoziciekZaSklady, Me.btnOdoslatSmsPomocouSablony, Me.btnOdoslatSmsPomocouPredvolenejSablony, Me.btnExternyPristupSunZona})
        Me.BarManagerGrid.MaxItemId = 64
        '
        'BarHlavny
        '
        Me.BarHlavny.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.None, False, Me.BarButtonItemObjednavkovyList, False)})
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
        'BarSubItemTlac
        '
        Me.BarSubItemTlac.ImageOptions.Image = CType(resources.GetObject("BarSubItemTlac.ImageOptions.Image"), System.Drawing.Image)
        '
        'BarItemMenu
        '
        Me.BarItemMenu.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemPrepocetNakladov)})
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
        'BPopupMenuNovyCopy
        '
        Me.BPopupMenuNovyCopy.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemSablona)})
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
        Me.BarSubItemFunkcieBase.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemBilancia), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemPrepocetNakladov), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemZmenaTypu), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemKalendarUlohPripad), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemUlohyPripadAkt), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemStromPripadov), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemAktualizujHierarchiu), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemGenZapoziky), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemStavZakZapo), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemKontrolaUzavZapoziciek), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemZadatSalesforce), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemZapisatDoSF), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemAldeRixExportHTML), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemAldeRixExportOffline), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemOpakovaneNosice), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemImportNosicovPST), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemPresunArchiv), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.BarButtonItemHromadnaAktivita, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemZmenaDatumovNaType202), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemMailSablona), New DevExpress.XtraBars.LinkPersistInfo(Me.btnOdoslatSmsPomocouSablony), New DevExpress.XtraBars.LinkPersistInfo(Me.btnOdoslatSmsPomocouPredvolenejSablony), New DevExpress.XtraBars.LinkPersistInfo(Me.btnPrepocitatHodnotyZapoziciekZaSklady), New DevExpress.XtraBars.LinkPersistInfo(Me.btnExternyPristupSunZona)})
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
        'BarButtonItemSprava
        '
        resources.ApplyResources(Me.BarButtonItemSprava, "BarButtonItemSprava")
        Me.BarButtonItemSprava.Id = 33
        Me.BarButtonItemSprava.ImageOptions.Image = CType(resources.GetObject("BarButtonItemSprava.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItemSprava.Name = "BarButtonItemSprava"
        '
        'BarButtonItemCasovOSProjktUdalosti
        '
        resources.ApplyResources(Me.BarButtonItemCasovOSProjktUdalosti, "BarButtonItemCasovOSProjktUdalosti")
        Me.BarButtonItemCasovOSProjktUdalosti.Id = 34
        Me.BarButtonItemCasovOSProjktUdalosti.ImageOptions.Image = CType(resources.GetObject("BarButtonItemCasovOSProjktUdalosti.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItemCasovOSProjktUdalosti.Name = "BarButtonItemCasovOSProjktUdalosti"
        Me.BarButtonItemCasovOSProjktUdalosti.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        '
        'BarButtonItem1
        '
        resources.ApplyResources(Me.BarButtonItem1, "BarButtonItem1")
        Me.BarButtonItem1.Id = 36
        Me.BarButtonItem1.Name = "BarButtonItem1"
        '
        'BarButtonItem2
        '
        resources.ApplyResources(Me.BarButtonItem2, "BarButtonItem2")
        Me.BarButtonItem2.Id = 37
        Me.BarButtonItem2.Name = "BarButtonItem2"
        '
        'BarButtonItem3
        '
        resources.ApplyResources(Me.BarButtonItem3, "BarButtonItem3")
        Me.BarButtonItem3.Id = 38
        Me.BarButtonItem3.Name = "BarButtonItem3"
        '
        'BarEditItemHladaSpis
        '
        resources.ApplyResources(Me.BarEditItemHladaSpis, "BarEditItemHladaSpis")
        Me.BarEditItemHladaSpis.Edit = Me.RepositoryItemTextEditHlS
        Me.BarEditItemHladaSpis.Id = 40
        Me.BarEditItemHladaSpis.ItemClickFireMode = DevExpress.XtraBars.BarItemEventFireMode.Immediate
        Me.BarEditItemHladaSpis.Name = "BarEditItemHladaSpis"
        '
        'RepositoryItemTextEditHlS
        '
        Me.RepositoryItemTextEditHlS.Name = "RepositoryItemTextEditHlS"
        '
        'BarButtonItemTrovaSpis
        '
        Me.BarButtonItemTrovaSpis.ActAsDropDown = True
        Me.BarButtonItemTrovaSpis.ButtonStyle = DevExpress.XtraBars.BarButtonStyle.DropDown
        resources.ApplyResources(Me.BarButtonItemTrovaSpis, "BarButtonItemTrovaSpis")
        Me.BarButtonItemTrovaSpis.Id = 41
        Me.BarButtonItemTrovaSpis.ImageOptions.Image = CType(resources.GetObject("BarButtonItemTrovaSpis.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItemTrovaSpis.Name = "BarButtonItemTrovaSpis"
        '
        'BarButtonItemVycislenieTrov
        '
        resources.ApplyResources(Me.BarButtonItemVycislenieTrov, "BarButtonItemVycislenieTrov")
        Me.BarButtonItemVycislenieTrov.Id = 42
        Me.BarButtonItemVycislenieTrov.Name = "BarButtonItemVycislenieTrov"
        Me.BarButtonItemVycislenieTrov.Tag = "1"
        '
        'BarButtonItemNovyUkon
        '
        resources.ApplyResources(Me.BarButtonItemNovyUkon, "BarButtonItemNovyUkon")
        Me.BarButtonItemNovyUkon.Id = 43
        Me.BarButtonItemNovyUkon.Name = "BarButtonItemNovyUkon"
        Me.BarButtonItemNovyUkon.Tag = "22"
        '
        'BarButtonItemNovaCesta
        '
        resources.ApplyResources(Me.BarButtonItemNovaCesta, "BarButtonItemNovaCesta")
        Me.BarButtonItemNovaCesta.Id = 44
        Me.BarButtonItemNovaCesta.Name = "BarButtonItemNovaCesta"
        Me.BarButtonItemNovaCesta.Tag = "3"
        '
        'BarButtonItemVydavokAdvokata
        '
        resources.ApplyResources(Me.BarButtonItemVydavokAdvokata, "BarButtonItemVydavokAdvokata")
        Me.BarButtonItemVydavokAdvokata.Id = 45
        Me.BarButtonItemVydavokAdvokata.Name = "BarButtonItemVydavokAdvokata"
        Me.BarButtonItemVydavokAdvokata.Tag = "4"
        '
        'BarButtonItemVydavokKlienta
        '
        resources.ApplyResources(Me.BarButtonItemVydavokKlienta, "BarButtonItemVydavokKlienta")
        Me.BarButtonItemVydavokKlienta.Id = 46
        Me.BarButtonItemVydavokKlienta.Name = "BarButtonItemVydavokKlienta"
        Me.BarButtonItemVydavokKlienta.Tag = "5"
        '
        'BarButtonItemSablona
        '
        resources.ApplyResources(Me.BarButtonItemSablona, "BarButtonItemSablona")
        Me.BarButtonItemSablona.Id = 47
        Me.BarButtonItemSablona.ImageOptions.Image = CType(resources.GetObject("BarButtonItemSablona.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItemSablona.Name = "BarButtonItemSablona"
        '
        'BarButtonItem4
        '
        resources.ApplyResources(Me.BarButtonItem4, "BarButtonItem4")
        Me.BarButtonItem4.Id = 48
        Me.BarButtonItem4.Name = "BarButtonItem4"
        '
        'BarButtonItemNovySpis
        '
        resources.ApplyResources(Me.BarButtonItemNovySpis, "BarButtonItemNovySpis")
        Me.BarButtonItemNovySpis.Id = 49
        Me.BarButtonItemNovySpis.ImageOptions.Image = CType(resources.GetObject("BarButtonItemNovySpis.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItemNovySpis.Name = "BarButtonItemNovySpis"
        Me.BarButtonItemNovySpis.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        '
        'BarButtonItemOpravSpis
        '
        resources.ApplyResources(Me.BarButtonItemOpravSpis, "BarButtonItemOpravSpis")
        Me.BarButtonItemOpravSpis.Id = 51
        Me.BarButtonItemOpravSpis.ImageOptions.Image = CType(resources.GetObject("BarButtonItemOpravSpis.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItemOpravSpis.Name = "BarButtonItemOpravSpis"
        Me.BarButtonItemOpravSpis.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        '
        'BarActions
        '
        Me.BarActions.BarName = "Custom 7"
        Me.BarActions.DockCol = 0
        Me.BarActions.DockRow = 2
        Me.BarActions.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.BarActions.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.BarButtonItemSkontrolovatLicencie, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.BarButtonItemZmenitStav, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.BarButtonItemZmenitObchodnika, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemZmenitOrganizaciu), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemCenovaPonuka)})
        resources.ApplyResources(Me.BarActions, "BarActions")
        Me.BarActions.Visible = False
        '
        'BarButtonItemSkontrolovatLicencie
        '
        resources.ApplyResources(Me.BarButtonItemSkontrolovatLicencie, "BarButtonItemSkontrolovatLicencie")
        Me.BarButtonItemSkontrolovatLicencie.Id = 52
        Me.BarButtonItemSkontrolovatLicencie.ImageOptions.Image = CType(resources.GetObject("BarButtonItemSkontrolovatLicencie.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItemSkontrolovatLicencie.Name = "BarButtonItemSkontrolovatLicencie"
        Me.BarButtonItemSkontrolovatLicencie.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        Me.BarButtonItemSkontrolovatLicencie.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        '
        'BarButtonItemZmenitStav
        '
        resources.ApplyResources(Me.BarButtonItemZmenitStav, "BarButtonItemZmenitStav")
        Me.BarButtonItemZmenitStav.Id = 53
        Me.BarButtonItemZmenitStav.ImageOptions.Image = CType(resources.GetObject("BarButtonItemZmenitStav.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItemZmenitStav.Name = "BarButtonItemZmenitStav"
        Me.BarButtonItemZmenitStav.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'BarButtonItemZmenitObchodnika
        '
        resources.ApplyResources(Me.BarButtonItemZmenitObchodnika, "BarButtonItemZmenitObchodnika")
        Me.BarButtonItemZmenitObchodnika.Id = 54
        Me.BarButtonItemZmenitObchodnika.ImageOptions.Image = CType(resources.GetObject("BarButtonItemZmenitObchodnika.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItemZmenitObchodnika.Name = "BarButtonItemZmenitObchodnika"
        Me.BarButtonItemZmenitObchodnika.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'BarButtonItemZmenitOrganizaciu
        '
        resources.ApplyResources(Me.BarButtonItemZmenitOrganizaciu, "BarButtonItemZmenitOrganizaciu")
        Me.BarButtonItemZmenitOrganizaciu.Id = 55
        Me.BarButtonItemZmenitOrganizaciu.ImageOptions.Image = CType(resources.GetObject("BarButtonItemZmenitOrganizaciu.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItemZmenitOrganizaciu.Name = "BarButtonItemZmenitOrganizaciu"
        Me.BarButtonItemZmenitOrganizaciu.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'BarButtonItemCenovaPonuka
        '
        resources.ApplyResources(Me.BarButtonItemCenovaPonuka, "BarButtonItemCenovaPonuka")
        Me.BarButtonItemCenovaPonuka.Id = 42
        Me.BarButtonItemCenovaPonuka.ImageOptions.Image = CType(resources.GetObject("BarButtonItemCenovaPonuka.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItemCenovaPonuka.ImageOptions.LargeImage = CType(resources.GetObject("BarButtonItemCenovaPonuka.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BarButtonItemCenovaPonuka.Name = "BarButtonItemCenovaPonuka"
        Me.BarButtonItemCenovaPonuka.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'BarButtonItemObjednavkovyList
        '
        resources.ApplyResources(Me.BarButtonItemObjednavkovyList, "BarButtonItemObjednavkovyList")
        Me.BarButtonItemObjednavkovyList.Id = 38
        Me.BarButtonItemObjednavkovyList.ImageOptions.Image = My.Resources.Resources.BO_Report
        Me.BarButtonItemObjednavkovyList.Name = "BarButtonItemObjednavkovyList"
        Me.BarButtonItemObjednavkovyList.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        Me.BarButtonItemObjednavkovyList.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        '
        'BarButtonItemPrepocetNakladov
        '
        resources.ApplyResources(Me.BarButtonItemPrepocetNakladov, "BarButtonItemPrepocetNakladov")
        Me.BarButtonItemPrepocetNakladov.Id = 39
        Me.BarButtonItemPrepocetNakladov.ImageOptions.Image = My.Resources.Resources.BankAccount
        Me.BarButtonItemPrepocetNakladov.Name = "BarButtonItemPrepocetNakladov"
        '
        'BarButtonItemKalendarUlohPripad
        '
        resources.ApplyResources(Me.BarButtonItemKalendarUlohPripad, "BarButtonItemKalendarUlohPripad")
        Me.BarButtonItemKalendarUlohPripad.Id = 40
        Me.BarButtonItemKalendarUlohPripad.Name = "BarButtonItemKalendarUlohPripad"
        Me.BarButtonItemKalendarUlohPripad.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        '
        'BarButtonItemUlohyPripadAkt
        '
        resources.ApplyResources(Me.BarButtonItemUlohyPripadAkt, "BarButtonItemUlohyPripadAkt")
        Me.BarButtonItemUlohyPripadAkt.Id = 41
        Me.BarButtonItemUlohyPripadAkt.Name = "BarButtonItemUlohyPripadAkt"
        Me.BarButtonItemUlohyPripadAkt.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        '
        'BarButtonItemZmenaTypu
        '
        resources.ApplyResources(Me.BarButtonItemZmenaTypu, "BarButtonItemZmenaTypu")
        Me.BarButtonItemZmenaTypu.Id = 43
        Me.BarButtonItemZmenaTypu.Name = "BarButtonItemZmenaTypu"
        '
        'BarButtonItemBilancia
        '
        resources.ApplyResources(Me.BarButtonItemBilancia, "BarButtonItemBilancia")
        Me.BarButtonItemBilancia.Id = 44
        Me.BarButtonItemBilancia.ImageOptions.Image = My.Resources.Resources.trovyspisu
        Me.BarButtonItemBilancia.Name = "BarButtonItemBilancia"
        '
        'BarButtonItemStromPripadov
        '
        resources.ApplyResources(Me.BarButtonItemStromPripadov, "BarButtonItemStromPripadov")
        Me.BarButtonItemStromPripadov.Id = 45
        Me.BarButtonItemStromPripadov.Name = "BarButtonItemStromPripadov"
        Me.BarButtonItemStromPripadov.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        '
        'BarButtonItemAktualizujHierarchiu
        '
        resources.ApplyResources(Me.BarButtonItemAktualizujHierarchiu, "BarButtonItemAktualizujHierarchiu")
        Me.BarButtonItemAktualizujHierarchiu.Id = 46
        Me.BarButtonItemAktualizujHierarchiu.Name = "BarButtonItemAktualizujHierarchiu"
        '
        'BarButtonItemGenZapoziky
        '
        resources.ApplyResources(Me.BarButtonItemGenZapoziky, "BarButtonItemGenZapoziky")
        Me.BarButtonItemGenZapoziky.Id = 47
        Me.BarButtonItemGenZapoziky.Name = "BarButtonItemGenZapoziky"
        Me.BarButtonItemGenZapoziky.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        '
        'BarButtonItemStavZakZapo
        '
        resources.ApplyResources(Me.BarButtonItemStavZakZapo, "BarButtonItemStavZakZapo")
        Me.BarButtonItemStavZakZapo.Id = 48
        Me.BarButtonItemStavZakZapo.Name = "BarButtonItemStavZakZapo"
        Me.BarButtonItemStavZakZapo.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        '
        'BarButtonItemZapisatDoSF
        '
        resources.ApplyResources(Me.BarButtonItemZapisatDoSF, "BarButtonItemZapisatDoSF")
        Me.BarButtonItemZapisatDoSF.Id = 49
        Me.BarButtonItemZapisatDoSF.Name = "BarButtonItemZapisatDoSF"
        Me.BarButtonItemZapisatDoSF.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        '
        'BarButtonItemZadatSalesforce
        '
        resources.ApplyResources(Me.BarButtonItemZadatSalesforce, "BarButtonItemZadatSalesforce")
        Me.BarButtonItemZadatSalesforce.Id = 50
        Me.BarButtonItemZadatSalesforce.Name = "BarButtonItemZadatSalesforce"
        Me.BarButtonItemZadatSalesforce.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        '
        'BarButtonItemAldeRixExportHTML
        '
        resources.ApplyResources(Me.BarButtonItemAldeRixExportHTML, "BarButtonItemAldeRixExportHTML")
        Me.BarButtonItemAldeRixExportHTML.Id = 51
        Me.BarButtonItemAldeRixExportHTML.Name = "BarButtonItemAldeRixExportHTML"
        '
        'BarButtonItemAldeRixExportOffline
        '
        resources.ApplyResources(Me.BarButtonItemAldeRixExportOffline, "BarButtonItemAldeRixExportOffline")
        Me.BarButtonItemAldeRixExportOffline.Id = 52
        Me.BarButtonItemAldeRixExportOffline.Name = "BarButtonItemAldeRixExportOffline"
        '
        'BarButtonItemOpakovaneNosice
        '
        resources.ApplyResources(Me.BarButtonItemOpakovaneNosice, "BarButtonItemOpakovaneNosice")
        Me.BarButtonItemOpakovaneNosice.Id = 53
        Me.BarButtonItemOpakovaneNosice.Name = "BarButtonItemOpakovaneNosice"
        '
        'BarButtonItemImportNosicovPST
        '
        resources.ApplyResources(Me.BarButtonItemImportNosicovPST, "BarButtonItemImportNosicovPST")
        Me.BarButtonItemImportNosicovPST.Id = 54
        Me.BarButtonItemImportNosicovPST.Name = "BarButtonItemImportNosicovPST"
        '
        'BarButtonItemPresunArchiv
        '
        resources.ApplyResources(Me.BarButtonItemPresunArchiv, "BarButtonItemPresunArchiv")
        Me.BarButtonItemPresunArchiv.Id = 55
        Me.BarButtonItemPresunArchiv.Name = "BarButtonItemPresunArchiv"
        '
        'BarButtonItemHromadnaAktivita
        '
        resources.ApplyResources(Me.BarButtonItemHromadnaAktivita, "BarButtonItemHromadnaAktivita")
        Me.BarButtonItemHromadnaAktivita.Id = 56
        Me.BarButtonItemHromadnaAktivita.Name = "BarButtonItemHromadnaAktivita"
        '
        'BarButtonItemKontrolaUzavZapoziciek
        '
        resources.ApplyResources(Me.BarButtonItemKontrolaUzavZapoziciek, "BarButtonItemKontrolaUzavZapoziciek")
        Me.BarButtonItemKontrolaUzavZapoziciek.Id = 57
        Me.BarButtonItemKontrolaUzavZapoziciek.Name = "BarButtonItemKontrolaUzavZapoziciek"
        Me.BarButtonItemKontrolaUzavZapoziciek.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        '
        'BarButtonItemZmenaDatumovNaType202
        '
        resources.ApplyResources(Me.BarButtonItemZmenaDatumovNaType202, "BarButtonItemZmenaDatumovNaType202")
        Me.BarButtonItemZmenaDatumovNaType202.Id = 58
        Me.BarButtonItemZmenaDatumovNaType202.Name = "BarButtonItemZmenaDatumovNaType202"
        '
        'BarButtonItemMailSablona
        '
        resources.ApplyResources(Me.BarButtonItemMailSablona, "BarButtonItemMailSablona")
        Me.BarButtonItemMailSablona.Id = 59
        Me.BarButtonItemMailSablona.Name = "BarButtonItemMailSablona"
        '
        'btnPrepocitatHodnotyZapoziciekZaSklady
        '
        resources.ApplyResources(Me.btnPrepocitatHodnotyZapoziciekZaSklady, "btnPrepocitatHodnotyZapoziciekZaSklady")
        Me.btnPrepocitatHodnotyZapoziciekZaSklady.Id = 60
        Me.btnPrepocitatHodnotyZapoziciekZaSklady.Name = "btnPrepocitatHodnotyZapoziciekZaSklady"
        '
        'btnOdoslatSmsPomocouSablony
        '
        resources.ApplyResources(Me.btnOdoslatSmsPomocouSablony, "btnOdoslatSmsPomocouSablony")
        Me.btnOdoslatSmsPomocouSablony.Id = 61
        Me.btnOdoslatSmsPomocouSablony.Name = "btnOdoslatSmsPomocouSablony"
        '
        'btnOdoslatSmsPomocouPredvolenejSablony
        '
        resources.ApplyResources(Me.btnOdoslatSmsPomocouPredvolenejSablony, "btnOdoslatSmsPomocouPredvolenejSablony")
        Me.btnOdoslatSmsPomocouPredvolenejSablony.Id = 62
        Me.btnOdoslatSmsPomocouPredvolenejSablony.Name = "btnOdoslatSmsPomocouPredvolenejSablony"
        '
        'btnExternyPristupSunZona
        '
        resources.ApplyResources(Me.btnExternyPristupSunZona, "btnExternyPristupSunZona")
        Me.btnExternyPristupSunZona.Id = 63
        Me.btnExternyPristupSunZona.ImageOptions.Image = My.Resources.Resources.user_symbol_green_internet
        Me.btnExternyPristupSunZona.Name = "btnExternyPristupSunZona"
        '
        'uPanelGridProjekt
        '
        resources.ApplyResources(Me, "$this")
        Me.Name = "uPanelGridProjekt"
        Me.SchovavatZalozku = True
        CType(Me.BarManagerGrid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridControl, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BPopupMenuGrid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BPopupMenuMail, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BPopupMenuNovyCopy, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemTextEditHlS, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
