Partial Class uPanelGrid
    Inherits ObneDor.Fw.Win.bPanelData

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(uPanelGrid))
        Dim ImageOptions1 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject22 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject23 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject24 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject25 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim ImageOptions2 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject26 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject27 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject28 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject29 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Me.BarManagerGrid = New ObneDor.Fw.Win.bBarManager(Me.components)
        Me.BarHlavny = New DevExpress.XtraBars.Bar()
        Me.BarButtonItemMenu = New DevExpress.XtraBars.BarButtonItem()
        Me.BPopupMenuGrid = New ObneDor.Fw.Win.bPopupMenu()
        Me.BarHeaderItem5 = New DevExpress.XtraBars.BarHeaderItem()
        Me.BarButtonItemNovy = New DevExpress.XtraBars.BarButtonItem()
        Me.BPopupMenuNovyCopy = New ObneDor.Fw.Win.bPopupMenu()
        Me.BarButtonItemCopy = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemViacKopiiAktualnehoZaznamu = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemOprava = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemPrezeranie = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemVymaz = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemRefresh = New DevExpress.XtraBars.BarButtonItem()
        Me.BarSubItemTlac = New DevExpress.XtraBars.BarButtonItem()
        Me.BarHeaderItem6 = New DevExpress.XtraBars.BarHeaderItem()
        Me.BarCheckItemFilter = New DevExpress.XtraBars.BarCheckItem()
        Me.BarButtonItemFilterAktualStlpec = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemFilterHodnota = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemZrusitFilter = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemFind = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemBackspace = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemFullText = New DevExpress.XtraBars.BarButtonItem()
        Me.BarHeaderItem7 = New DevExpress.XtraBars.BarHeaderItem()
        Me.BarSubItemFunkcieBase = New DevExpress.XtraBars.BarSubItem()
        Me.BarSubItemDalsie = New DevExpress.XtraBars.BarSubItem()
        Me.BarHeaderItem1 = New DevExpress.XtraBars.BarHeaderItem()
        Me.BarButtonItemPivot = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemPrehladDatSnap = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemDash = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemExportExcel = New DevExpress.XtraBars.BarButtonItem()
        Me.BarHeaderItem3 = New DevExpress.XtraBars.BarHeaderItem()
        Me.BarButtonItemStyleCondition = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemVyberStlpcov = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemNastavenieStlpcov = New DevExpress.XtraBars.BarButtonItem()
        Me.BarHeaderItem4 = New DevExpress.XtraBars.BarHeaderItem()
        Me.BarButtonItemHromadnaZmena = New DevExpress.XtraBars.BarButtonItem()
        Me.BarSubItemExportDoSuboru = New DevExpress.XtraBars.BarButtonItem()
        Me.BarSubItemImportZoSuboru = New DevExpress.XtraBars.BarButtonItem()
        Me.BarSubItemOpravnenia = New DevExpress.XtraBars.BarSubItem()
        Me.barButtonItemCriteriaSetting = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemVlastnik = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemZamknutDoklad = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemOdomknutDoklad = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemHistoriaZmien = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemOdoslatOdkaz = New DevExpress.XtraBars.BarButtonItem()
        Me.BarSubItemSystem = New DevExpress.XtraBars.BarSubItem()
        Me.BarButtonItemRawTable = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemSqlSelect = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemGenerovatSqlWhere = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemGridPropSettings = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemExecuteSqlQuery = New DevExpress.XtraBars.BarButtonItem()
        Me.BarSubItemServisneNastroje = New DevExpress.XtraBars.BarSubItem()
        Me.BarButtonItemPrehladVymazanychZaznamov = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemOpravaZleSumovanychStlpcov = New DevExpress.XtraBars.BarButtonItem()
        Me.btnServisneNastrojeOtvoritAZatvoritZaznamy = New DevExpress.XtraBars.BarButtonItem()
        Me.BarSubItemOznacVX = New DevExpress.XtraBars.BarSubItem()
        Me.BarButtonItem3 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemOSZ = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemOdSZ = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemVOZ = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemOVZ = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemOdVZ = New DevExpress.XtraBars.BarButtonItem()
        Me.BarCheckSelectionColumn = New DevExpress.XtraBars.BarCheckItem()
        Me.BarButtonItemNastavenia = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemRawZaznam = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemIkonaKopia = New DevExpress.XtraBars.BarButtonItem()
        Me.BPopupMenuIkonaKopia = New ObneDor.Fw.Win.bPopupMenu()
        Me.BarButtonItemSamostatnaIkonaKopia = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemMail = New DevExpress.XtraBars.BarButtonItem()
        Me.BPopupMenuMail = New ObneDor.Fw.Win.bPopupMenu()
        Me.BarButtonItemSkrytyPrijemca = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonSendCRMkom = New DevExpress.XtraBars.BarButtonItem()
        Me.BarEditItemRok = New DevExpress.XtraBars.BarEditItem()
        Me.RepositoryItemTextEditRok = New DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit()
        Me.BarEditItemPohlad = New DevExpress.XtraBars.BarEditItem()
        Me.RepositoryItemLookUpEditPrehlad = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.BarStatic = New DevExpress.XtraBars.Bar()
        Me.BarEditItemHladanie = New DevExpress.XtraBars.BarEditItem()
        Me.RepositoryItemTextEditHladanie = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit()
        Me.BarStaticPocetZaznamov = New DevExpress.XtraBars.BarStaticItem()
        Me.BarButtonSpravaFiltrov = New DevExpress.XtraBars.BarButtonItem()
        Me.BPopupMenuFilter = New ObneDor.Fw.Win.bPopupMenu()
        Me.BarButtonItemEditorFiltra = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonFixFilter1 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarCheckItemQuickSearch = New DevExpress.XtraBars.BarCheckItem()
        Me.Bar2 = New DevExpress.XtraBars.Bar()
        Me.BarButtonItemVyber1 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemKoniec = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemStromObjektu = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemKategorie = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemObrazky = New DevExpress.XtraBars.BarButtonItem()
        Me.BarNadpis = New DevExpress.XtraBars.Bar()
        Me.BarStaticItemNadpis = New DevExpress.XtraBars.BarStaticItem()
        Me.BarSubItemMenuPruh = New DevExpress.XtraBars.BarSubItem()
        Me.BarEditItemFarbaPruhu = New DevExpress.XtraBars.BarEditItem()
        Me.RepositoryItemColorPickEditPruh = New DevExpress.XtraEditors.Repository.RepositoryItemColorPickEdit()
        Me.BarButtonItemObnovitFarbu = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemZavrietOkna = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonZavriOkno = New DevExpress.XtraBars.BarButtonItem()
        Me.BBarAndDockingController1 = New ObneDor.Fw.Win.bBarAndDockingController(Me.components)
        Me.barDockControlTop = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlBottom = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlLeft = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlRight = New DevExpress.XtraBars.BarDockControl()
        Me.BarItemMenu = New DevExpress.XtraBars.BarSubItem()
        Me.BarSubItemZaznam = New DevExpress.XtraBars.BarSubItem()
        Me.BarSubItemTabulka = New DevExpress.XtraBars.BarSubItem()
        Me.BarButtonItemPohladyUlozitAktualny = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemTlac1 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemExportPDF = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem5 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem1 = New DevExpress.XtraBars.BarButtonItem()
        Me.barEditItemSposob1 = New DevExpress.XtraBars.BarEditItem()
        Me.RepositoryItemCalcEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemCalcEdit()
        Me.BarHeaderItem2 = New DevExpress.XtraBars.BarHeaderItem()
        Me.BarButtonItem2 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem4 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem6 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemResetFarby = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem7 = New DevExpress.XtraBars.BarButtonItem()
        Me.GridControl = New ObneDor.Fw.Win.bGridControl()
        Me.GridView = New DevExpress.XtraGrid.Views.Grid.GridView()
        CType(Me.BarManagerGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BPopupMenuGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BPopupMenuNovyCopy, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BPopupMenuIkonaKopia, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BPopupMenuMail, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemTextEditRok, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemLookUpEditPrehlad, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemTextEditHladanie, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BPopupMenuFilter, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemColorPickEditPruh, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BBarAndDockingController1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemCalcEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridControl, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BarManagerGrid
        '
        Me.BarManagerGrid.AllowCustomization = False
        Me.BarManagerGrid.AllowQuickCustomization = False
        Me.BarManagerGrid.AllowShowToolbarsPopup = False
        Me.BarManagerGrid.Bars.AddRange(New DevExpress.XtraBars.Bar() {Me.BarHlavny, Me.BarStatic, Me.Bar2, Me.BarNadpis})
        Me.BarManagerGrid.Controller = Me.BBarAndDockingController1
        Me.BarManagerGrid.DockControls.Add(Me.barDockControlTop)
        Me.BarManagerGrid.DockControls.Add(Me.barDockControlBottom)
        Me.BarManagerGrid.DockControls.Add(Me.barDockControlLeft)
        Me.BarManagerGrid.DockControls.Add(Me.barDockControlRight)
        Me.BarManagerGrid.Form = Me
        Me.BarManagerGrid.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.BarItemMenu, Me.BarButtonItemNovy, Me.BarSubItemZaznam, Me.BarButtonItemOprava, Me.BarButtonItemVymaz, Me.BarStaticPocetZaznamov, Me.BarSubItemTabulka, Me.BarButtonItemRefresh, Me.BarCheckItemFilter, Me.BarButtonItemFind, Me.BarButtonItemStyleCondition, Me.BarButtonItemNastavenieStlpcov, Me.BarButtonItemPivot, Me.BarButtonItemPohladyUlozitAktualny, Me.BarButtonItemVyber1, Me.BarSubItemTlac, Me.BarButtonItemTlac1, Me.BarButtonItemExportExcel, Me.BarButtonItemExportPDF, Me.BarButtonItemVyberStlpcov, Me.BarEditItemPohlad, Me.BarSubItemDalsie, Me.BarButtonItemKoniec, Me.barButtonItemCriteriaSetting, Me.BarButtonItemOdoslatOdkaz, Me.BarButtonItemStromObjektu, Me.BarButtonItemHistoriaZmien, Me.BarButtonItemFullText, Me.BarButtonItemCopy, Me.BarButtonItemHromadnaZmena, Me.BarButtonItemMail, Me.BarButtonItemSkrytyPrijemca, Me.BarButtonItemVlastnik, Me.BarButtonItem5, Me.BarButtonItemPrehladDatSnap, Me.BarButtonItemDash, Me.BarEditItemRok, Me.BarButtonItem1, Me.BarButtonItemKategorie, Me.BarButtonSpravaFiltrov, Me.BarButtonFixFilter1, Me.BarButtonItemFilterHodnota, Me.BarButtonItemNastavenia, Me.barEditItemSposob1, Me.BarSubItemOznacVX, Me.BarButtonItemVOZ, Me.BarButtonItem3, Me.BarButtonItemOdSZ, Me.BarButtonItemOSZ, Me.BarButtonItemOdVZ, Me.BarButtonItemOVZ, Me.BarButtonItemObrazky, Me.BarSubItemFunkcieBase, Me.BarButtonItemEditorFiltra, Me.BarButtonItemPrezeranie, Me.BarCheckSelectionColumn, Me.BarHeaderItem1, Me.BarHeaderItem2, Me.BarHeaderItem3, Me.BarButtonSendCRMkom, Me.BarCheckItemQuickSearch, Me.BarButtonItemRawZaznam, Me.BarButtonItemRawTable, Me.BarButtonItem2, Me.BarButtonItem4, Me.BarButtonItemFilterAktualStlpec, Me.BarSubItemOpravnenia, Me.BarHeaderItem4, Me.BarSubItemSystem, Me.BarButtonItemSqlSelect, Me.BarEditItemHladanie, Me.BarStaticItemNadpis, Me.BarButtonItem6, Me.BarButtonItemResetFarby, Me.BarSubItemMenuPruh, Me.BarEditItemFarbaPruhu, Me.BarButtonItemObnovitFarbu, Me.BarButtonItemMenu, Me.BarHeaderItem5, Me.BarHeaderItem6, Me.BarHeaderItem7, Me.BarButtonItemBackspace, Me.BarButtonItem7, Me.BarButtonZavriOkno, Me.BarButtonItemZavrietOkna, Me.BarSubItemServisneNastroje, Me.BarButtonItemGridPropSettings, Me.BarButtonItemZrusitFilter, Me.BarButtonItemZamknutDoklad, Me.BarButtonItemOdomknutDoklad, Me.BarSubItemExportDoSuboru, Me.BarSubItemImportZoSuboru, Me.BarButtonItemPrehladVymazanychZaznamov, Me.BarButtonItemExecuteSqlQuery, Me.BarButtonItemOpravaZleSumovanychStlpcov, Me.btnServisneNastrojeOtvoritAZatvoritZaznamy, Me.BarButtonItemViacKopiiAktualnehoZaznamu, Me.BarButtonItemIkonaKopia, Me.BarButtonItemSamostatnaIkonaKopia, Me.BarButtonItemGenerovatSqlWhere})
        Me.BarManagerGrid.MaxItemId = 121
        Me.BarManagerGrid.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemLookUpEditPrehlad, Me.RepositoryItemTextEditRok, Me.RepositoryItemCalcEdit1, Me.RepositoryItemTextEditHladanie, Me.RepositoryItemColorPickEditPruh})
        Me.BarManagerGrid.StatusBar = Me.BarStatic
        Me.BarManagerGrid.UseF10KeyForMenu = False
        '
        'BarHlavny
        '
        Me.BarHlavny.BarName = "Hlavný"
        Me.BarHlavny.DockCol = 0
        Me.BarHlavny.DockRow = 1
        Me.BarHlavny.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.BarHlavny.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.BarButtonItemMenu, "", True, True, True, 0, Nothing, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemNovy, True), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.BarButtonItemIkonaKopia, "", True, True, True, 0, Nothing, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemOprava), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemVymaz), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemRefresh), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.BarSubItemTlac, "", True, True, True, 0, Nothing, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemFind), New DevExpress.XtraBars.LinkPersistInfo(Me.BarCheckItemFilter), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemMail), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemNastavenia), New DevExpress.XtraBars.LinkPersistInfo(CType((DevExpress.XtraBars.BarLinkUserDefines.PaintStyle Or DevExpress.XtraBars.BarLinkUserDefines.KeyTip), DevExpress.XtraBars.BarLinkUserDefines), Me.BarSubItemFunkcieBase, "", True, True, True, 0, Nothing, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph, "", ""), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.BarSubItemDalsie, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(CType((DevExpress.XtraBars.BarLinkUserDefines.PaintStyle Or DevExpress.XtraBars.BarLinkUserDefines.Width), DevExpress.XtraBars.BarLinkUserDefines), Me.BarEditItemRok, "", False, True, True, 88, Nothing, DevExpress.XtraBars.BarItemPaintStyle.Standard), New DevExpress.XtraBars.LinkPersistInfo(Me.BarEditItemPohlad)})
        Me.BarHlavny.OptionsBar.AllowQuickCustomization = False
        Me.BarHlavny.OptionsBar.DisableClose = True
        Me.BarHlavny.OptionsBar.DisableCustomization = True
        Me.BarHlavny.OptionsBar.DrawBorder = False
        Me.BarHlavny.OptionsBar.DrawDragBorder = False
        Me.BarHlavny.OptionsBar.UseWholeRow = True
        resources.ApplyResources(Me.BarHlavny, "BarHlavny")
        '
        'BarButtonItemMenu
        '
        Me.BarButtonItemMenu.ActAsDropDown = True
        resources.ApplyResources(Me.BarButtonItemMenu, "BarButtonItemMenu")
        Me.BarButtonItemMenu.DropDownControl = Me.BPopupMenuGrid
        Me.BarButtonItemMenu.Id = 97
        Me.BarButtonItemMenu.ItemAppearance.Normal.FontSizeDelta = CType(resources.GetObject("BarButtonItemMenu.ItemAppearance.Normal.FontSizeDelta"), Integer)
        Me.BarButtonItemMenu.ItemAppearance.Normal.Options.UseFont = True
        Me.BarButtonItemMenu.Name = "BarButtonItemMenu"
        '
        'BPopupMenuGrid
        '
        Me.BPopupMenuGrid.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BarHeaderItem5), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemNovy), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemOprava), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemPrezeranie), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemVymaz), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.KeyTip, Me.BarButtonItemRefresh, "", False, True, True, 0, Nothing, DevExpress.XtraBars.BarItemPaintStyle.Standard, "", ""), New DevExpress.XtraBars.LinkPersistInfo(Me.BarSubItemTlac), New DevExpress.XtraBars.LinkPersistInfo(Me.BarHeaderItem6), New DevExpress.XtraBars.LinkPersistInfo(Me.BarCheckItemFilter), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemFilterAktualStlpec), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.KeyTip, Me.BarButtonItemFilterHodnota, "", False, True, True, 0, Nothing, DevExpress.XtraBars.BarItemPaintStyle.Standard, "", ""), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemZrusitFilter), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemFind), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemBackspace), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemFullText), New DevExpress.XtraBars.LinkPersistInfo(Me.BarHeaderItem7), New DevExpress.XtraBars.LinkPersistInfo(Me.BarSubItemFunkcieBase), New DevExpress.XtraBars.LinkPersistInfo(Me.BarSubItemDalsie), New DevExpress.XtraBars.LinkPersistInfo(Me.BarSubItemOznacVX, True), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemHromadnaZmena), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemVyberStlpcov), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemNastavenieStlpcov), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemNastavenia), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemHistoriaZmien), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemRawZaznam)})
        Me.BPopupMenuGrid.Manager = Me.BarManagerGrid
        Me.BPopupMenuGrid.Name = "BPopupMenuGrid"
        '
        'BarHeaderItem5
        '
        resources.ApplyResources(Me.BarHeaderItem5, "BarHeaderItem5")
        Me.BarHeaderItem5.Id = 98
        Me.BarHeaderItem5.Name = "BarHeaderItem5"
        '
        'BarButtonItemNovy
        '
        Me.BarButtonItemNovy.ButtonStyle = DevExpress.XtraBars.BarButtonStyle.DropDown
        resources.ApplyResources(Me.BarButtonItemNovy, "BarButtonItemNovy")
        Me.BarButtonItemNovy.DropDownControl = Me.BPopupMenuNovyCopy
        Me.BarButtonItemNovy.Id = 1
        Me.BarButtonItemNovy.ImageOptions.Image = My.Resources.Resources.MenuBar_New
        Me.BarButtonItemNovy.Name = "BarButtonItemNovy"
        '
        'BPopupMenuNovyCopy
        '
        Me.BPopupMenuNovyCopy.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemCopy), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemViacKopiiAktualnehoZaznamu)})
        Me.BPopupMenuNovyCopy.Manager = Me.BarManagerGrid
        Me.BPopupMenuNovyCopy.Name = "BPopupMenuNovyCopy"
        '
        'BarButtonItemCopy
        '
        resources.ApplyResources(Me.BarButtonItemCopy, "BarButtonItemCopy")
        Me.BarButtonItemCopy.Id = 39
        Me.BarButtonItemCopy.ImageOptions.Image = My.Resources.Resources.Copy
        Me.BarButtonItemCopy.Name = "BarButtonItemCopy"
        '
        'BarButtonItemViacKopiiAktualnehoZaznamu
        '
        resources.ApplyResources(Me.BarButtonItemViacKopiiAktualnehoZaznamu, "BarButtonItemViacKopiiAktualnehoZaznamu")
        Me.BarButtonItemViacKopiiAktualnehoZaznamu.Id = 117
        Me.BarButtonItemViacKopiiAktualnehoZaznamu.ImageOptions.Image = My.Resources.Resources.Copy
        Me.BarButtonItemViacKopiiAktualnehoZaznamu.Name = "BarButtonItemViacKopiiAktualnehoZaznamu"
        '
        'BarButtonItemOprava
        '
        resources.ApplyResources(Me.BarButtonItemOprava, "BarButtonItemOprava")
        Me.BarButtonItemOprava.Id = 3
        Me.BarButtonItemOprava.ImageOptions.Image = My.Resources.Resources.MenuBar_Open
        Me.BarButtonItemOprava.Name = "BarButtonItemOprava"
        '
        'BarButtonItemPrezeranie
        '
        resources.ApplyResources(Me.BarButtonItemPrezeranie, "BarButtonItemPrezeranie")
        Me.BarButtonItemPrezeranie.Id = 66
        Me.BarButtonItemPrezeranie.ImageOptions.Image = CType(resources.GetObject("BarButtonItemPrezeranie.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItemPrezeranie.ImageOptions.LargeImage = CType(resources.GetObject("BarButtonItemPrezeranie.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BarButtonItemPrezeranie.Name = "BarButtonItemPrezeranie"
        '
        'BarButtonItemVymaz
        '
        resources.ApplyResources(Me.BarButtonItemVymaz, "BarButtonItemVymaz")
        Me.BarButtonItemVymaz.Id = 4
        Me.BarButtonItemVymaz.ImageOptions.Image = My.Resources.Resources.MenuBar_Delete
        Me.BarButtonItemVymaz.Name = "BarButtonItemVymaz"
        '
        'BarButtonItemRefresh
        '
        resources.ApplyResources(Me.BarButtonItemRefresh, "BarButtonItemRefresh")
        Me.BarButtonItemRefresh.Id = 8
        Me.BarButtonItemRefresh.ImageOptions.Image = My.Resources.Resources.MenuBar_Refresh
        Me.BarButtonItemRefresh.Name = "BarButtonItemRefresh"
        Me.BarButtonItemRefresh.Visibility = DevExpress.XtraBars.BarItemVisibility.OnlyInCustomizing
        '
        'BarSubItemTlac
        '
        resources.ApplyResources(Me.BarSubItemTlac, "BarSubItemTlac")
        Me.BarSubItemTlac.Id = 23
        Me.BarSubItemTlac.ImageOptions.Image = My.Resources.Resources.MenuBar_Print
        Me.BarSubItemTlac.Name = "BarSubItemTlac"
        '
        'BarHeaderItem6
        '
        resources.ApplyResources(Me.BarHeaderItem6, "BarHeaderItem6")
        Me.BarHeaderItem6.Id = 99
        Me.BarHeaderItem6.Name = "BarHeaderItem6"
        '
        'BarCheckItemFilter
        '
        resources.ApplyResources(Me.BarCheckItemFilter, "BarCheckItemFilter")
        Me.BarCheckItemFilter.Id = 9
        Me.BarCheckItemFilter.ImageOptions.Image = My.Resources.Resources.MenuBar_Filter
        Me.BarCheckItemFilter.Name = "BarCheckItemFilter"
        '
        'BarButtonItemFilterAktualStlpec
        '
        resources.ApplyResources(Me.BarButtonItemFilterAktualStlpec, "BarButtonItemFilterAktualStlpec")
        Me.BarButtonItemFilterAktualStlpec.Id = 79
        Me.BarButtonItemFilterAktualStlpec.ImageOptions.Image = My.Resources.Resources.filter_info
        Me.BarButtonItemFilterAktualStlpec.Name = "BarButtonItemFilterAktualStlpec"
        '
        'BarButtonItemFilterHodnota
        '
        resources.ApplyResources(Me.BarButtonItemFilterHodnota, "BarButtonItemFilterHodnota")
        Me.BarButtonItemFilterHodnota.Id = 53
        Me.BarButtonItemFilterHodnota.ImageOptions.Image = My.Resources.Resources.filter_hodnota
        Me.BarButtonItemFilterHodnota.Name = "BarButtonItemFilterHodnota"
        '
        'BarButtonItemZrusitFilter
        '
        resources.ApplyResources(Me.BarButtonItemZrusitFilter, "BarButtonItemZrusitFilter")
        Me.BarButtonItemZrusitFilter.Id = 107
        Me.BarButtonItemZrusitFilter.ImageOptions.Image = My.Resources.Resources.filter_delete
        Me.BarButtonItemZrusitFilter.Name = "BarButtonItemZrusitFilter"
        '
        'BarButtonItemFind
        '
        resources.ApplyResources(Me.BarButtonItemFind, "BarButtonItemFind")
        Me.BarButtonItemFind.Id = 11
        Me.BarButtonItemFind.ImageOptions.Image = My.Resources.Resources.Search
        Me.BarButtonItemFind.Name = "BarButtonItemFind"
        '
        'BarButtonItemBackspace
        '
        resources.ApplyResources(Me.BarButtonItemBackspace, "BarButtonItemBackspace")
        Me.BarButtonItemBackspace.Id = 101
        Me.BarButtonItemBackspace.Name = "BarButtonItemBackspace"
        '
        'BarButtonItemFullText
        '
        resources.ApplyResources(Me.BarButtonItemFullText, "BarButtonItemFullText")
        Me.BarButtonItemFullText.Id = 38
        Me.BarButtonItemFullText.ImageOptions.Image = My.Resources.Resources.application_find
        Me.BarButtonItemFullText.ItemShortcut = New DevExpress.XtraBars.BarShortcut(CType(((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Shift) _
            Or System.Windows.Forms.Keys.F), System.Windows.Forms.Keys))
        Me.BarButtonItemFullText.Name = "BarButtonItemFullText"
        '
        'BarHeaderItem7
        '
        resources.ApplyResources(Me.BarHeaderItem7, "BarHeaderItem7")
        Me.BarHeaderItem7.Id = 100
        Me.BarHeaderItem7.Name = "BarHeaderItem7"
        '
        'BarSubItemFunkcieBase
        '
        resources.ApplyResources(Me.BarSubItemFunkcieBase, "BarSubItemFunkcieBase")
        Me.BarSubItemFunkcieBase.Id = 64
        Me.BarSubItemFunkcieBase.ImageOptions.Image = My.Resources.Resources.ide_16x16
        Me.BarSubItemFunkcieBase.ImageOptions.LargeImage = My.Resources.Resources.ide_32x32
        Me.BarSubItemFunkcieBase.Name = "BarSubItemFunkcieBase"
        Me.BarSubItemFunkcieBase.Visibility = DevExpress.XtraBars.BarItemVisibility.OnlyInCustomizing
        '
        'BarSubItemDalsie
        '
        resources.ApplyResources(Me.BarSubItemDalsie, "BarSubItemDalsie")
        Me.BarSubItemDalsie.Id = 32
        Me.BarSubItemDalsie.ImageOptions.Image = My.Resources.Resources.Navigation_Item_View
        Me.BarSubItemDalsie.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BarHeaderItem1), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemPivot), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemPrehladDatSnap), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemDash), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemExportExcel), New DevExpress.XtraBars.LinkPersistInfo(Me.BarHeaderItem3), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemStyleCondition), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemVyberStlpcov), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemNastavenieStlpcov), New DevExpress.XtraBars.LinkPersistInfo(Me.BarHeaderItem4), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemHromadnaZmena), New DevExpress.XtraBars.LinkPersistInfo(Me.BarSubItemExportDoSuboru), New DevExpress.XtraBars.LinkPersistInfo(Me.BarSubItemImportZoSuboru), New DevExpress.XtraBars.LinkPersistInfo(Me.BarSubItemOpravnenia), New DevExpress.XtraBars.LinkPersistInfo(Me.BarSubItemSystem), New DevExpress.XtraBars.LinkPersistInfo(Me.BarSubItemServisneNastroje)})
        Me.BarSubItemDalsie.Name = "BarSubItemDalsie"
        '
        'BarHeaderItem1
        '
        resources.ApplyResources(Me.BarHeaderItem1, "BarHeaderItem1")
        Me.BarHeaderItem1.Id = 70
        Me.BarHeaderItem1.Name = "BarHeaderItem1"
        '
        'BarButtonItemPivot
        '
        resources.ApplyResources(Me.BarButtonItemPivot, "BarButtonItemPivot")
        Me.BarButtonItemPivot.Id = 18
        Me.BarButtonItemPivot.ImageOptions.Image = My.Resources.Resources.PivotGridControl
        Me.BarButtonItemPivot.ItemShortcut = New DevExpress.XtraBars.BarShortcut(CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.F3), System.Windows.Forms.Keys))
        Me.BarButtonItemPivot.Name = "BarButtonItemPivot"
        '
        'BarButtonItemPrehladDatSnap
        '
        resources.ApplyResources(Me.BarButtonItemPrehladDatSnap, "BarButtonItemPrehladDatSnap")
        Me.BarButtonItemPrehladDatSnap.Id = 45
        Me.BarButtonItemPrehladDatSnap.ImageOptions.Image = My.Resources.Resources.document_note
        Me.BarButtonItemPrehladDatSnap.Name = "BarButtonItemPrehladDatSnap"
        '
        'BarButtonItemDash
        '
        resources.ApplyResources(Me.BarButtonItemDash, "BarButtonItemDash")
        Me.BarButtonItemDash.Id = 46
        Me.BarButtonItemDash.ImageOptions.Image = CType(resources.GetObject("BarButtonItemDash.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItemDash.ImageOptions.LargeImage = CType(resources.GetObject("BarButtonItemDash.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BarButtonItemDash.Name = "BarButtonItemDash"
        '
        'BarButtonItemExportExcel
        '
        resources.ApplyResources(Me.BarButtonItemExportExcel, "BarButtonItemExportExcel")
        Me.BarButtonItemExportExcel.Id = 27
        Me.BarButtonItemExportExcel.ImageOptions.Image = My.Resources.Resources.Action_Export_ToExcel
        Me.BarButtonItemExportExcel.Name = "BarButtonItemExportExcel"
        '
        'BarHeaderItem3
        '
        resources.ApplyResources(Me.BarHeaderItem3, "BarHeaderItem3")
        Me.BarHeaderItem3.Id = 72
        Me.BarHeaderItem3.Name = "BarHeaderItem3"
        '
        'BarButtonItemStyleCondition
        '
        resources.ApplyResources(Me.BarButtonItemStyleCondition, "BarButtonItemStyleCondition")
        Me.BarButtonItemStyleCondition.Id = 12
        Me.BarButtonItemStyleCondition.ImageOptions.Image = My.Resources.Resources.style
        Me.BarButtonItemStyleCondition.ItemShortcut = New DevExpress.XtraBars.BarShortcut(CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.B), System.Windows.Forms.Keys))
        Me.BarButtonItemStyleCondition.Name = "BarButtonItemStyleCondition"
        '
        'BarButtonItemVyberStlpcov
        '
        resources.ApplyResources(Me.BarButtonItemVyberStlpcov, "BarButtonItemVyberStlpcov")
        Me.BarButtonItemVyberStlpcov.Id = 29
        Me.BarButtonItemVyberStlpcov.ImageOptions.Image = My.Resources.Resources.GridVyberStlpcov
        Me.BarButtonItemVyberStlpcov.ItemShortcut = New DevExpress.XtraBars.BarShortcut(CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.F2), System.Windows.Forms.Keys))
        Me.BarButtonItemVyberStlpcov.Name = "BarButtonItemVyberStlpcov"
        '
        'BarButtonItemNastavenieStlpcov
        '
        resources.ApplyResources(Me.BarButtonItemNastavenieStlpcov, "BarButtonItemNastavenieStlpcov")
        Me.BarButtonItemNastavenieStlpcov.Id = 16
        Me.BarButtonItemNastavenieStlpcov.ImageOptions.Image = My.Resources.Resources.View_16x16
        Me.BarButtonItemNastavenieStlpcov.ItemShortcut = New DevExpress.XtraBars.BarShortcut(CType((System.Windows.Forms.Keys.Shift Or System.Windows.Forms.Keys.F2), System.Windows.Forms.Keys))
        Me.BarButtonItemNastavenieStlpcov.Name = "BarButtonItemNastavenieStlpcov"
        '
        'BarHeaderItem4
        '
        resources.ApplyResources(Me.BarHeaderItem4, "BarHeaderItem4")
        Me.BarHeaderItem4.Id = 82
        Me.BarHeaderItem4.Name = "BarHeaderItem4"
        '
        'BarButtonItemHromadnaZmena
        '
        resources.ApplyResources(Me.BarButtonItemHromadnaZmena, "BarButtonItemHromadnaZmena")
        Me.BarButtonItemHromadnaZmena.Id = 40
        Me.BarButtonItemHromadnaZmena.ImageOptions.Image = My.Resources.Resources.Card_Edit
        Me.BarButtonItemHromadnaZmena.Name = "BarButtonItemHromadnaZmena"
        Me.BarButtonItemHromadnaZmena.Visibility = DevExpress.XtraBars.BarItemVisibility.OnlyInCustomizing
        '
        'BarSubItemExportDoSuboru
        '
        resources.ApplyResources(Me.BarSubItemExportDoSuboru, "BarSubItemExportDoSuboru")
        Me.BarSubItemExportDoSuboru.Id = 110
        Me.BarSubItemExportDoSuboru.ImageOptions.Image = My.Resources.Resources.down
        Me.BarSubItemExportDoSuboru.Name = "BarSubItemExportDoSuboru"
        '
        'BarSubItemImportZoSuboru
        '
        resources.ApplyResources(Me.BarSubItemImportZoSuboru, "BarSubItemImportZoSuboru")
        Me.BarSubItemImportZoSuboru.Id = 111
        Me.BarSubItemImportZoSuboru.ImageOptions.Image = My.Resources.Resources.up
        Me.BarSubItemImportZoSuboru.Name = "BarSubItemImportZoSuboru"
        '
        'BarSubItemOpravnenia
        '
        resources.ApplyResources(Me.BarSubItemOpravnenia, "BarSubItemOpravnenia")
        Me.BarSubItemOpravnenia.Id = 81
        Me.BarSubItemOpravnenia.ImageOptions.Image = My.Resources.Resources.protection_employee
        Me.BarSubItemOpravnenia.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.barButtonItemCriteriaSetting), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemVlastnik), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemZamknutDoklad), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemOdomknutDoklad), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemHistoriaZmien), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemOdoslatOdkaz)})
        Me.BarSubItemOpravnenia.Name = "BarSubItemOpravnenia"
        '
        'barButtonItemCriteriaSetting
        '
        resources.ApplyResources(Me.barButtonItemCriteriaSetting, "barButtonItemCriteriaSetting")
        Me.barButtonItemCriteriaSetting.Id = 34
        Me.barButtonItemCriteriaSetting.ImageOptions.Image = My.Resources.Resources.BO_Rules
        Me.barButtonItemCriteriaSetting.Name = "barButtonItemCriteriaSetting"
        Me.barButtonItemCriteriaSetting.Visibility = DevExpress.XtraBars.BarItemVisibility.OnlyInCustomizing
        '
        'BarButtonItemVlastnik
        '
        resources.ApplyResources(Me.BarButtonItemVlastnik, "BarButtonItemVlastnik")
        Me.BarButtonItemVlastnik.Id = 43
        Me.BarButtonItemVlastnik.ImageOptions.Image = My.Resources.Resources.BO_User
        Me.BarButtonItemVlastnik.Name = "BarButtonItemVlastnik"
        '
        'BarButtonItemZamknutDoklad
        '
        resources.ApplyResources(Me.BarButtonItemZamknutDoklad, "BarButtonItemZamknutDoklad")
        Me.BarButtonItemZamknutDoklad.Id = 108
        Me.BarButtonItemZamknutDoklad.ImageOptions.Image = My.Resources.Resources.lock_edit
        Me.BarButtonItemZamknutDoklad.Name = "BarButtonItemZamknutDoklad"
        Me.BarButtonItemZamknutDoklad.Visibility = DevExpress.XtraBars.BarItemVisibility.OnlyInCustomizing
        '
        'BarButtonItemOdomknutDoklad
        '
        resources.ApplyResources(Me.BarButtonItemOdomknutDoklad, "BarButtonItemOdomknutDoklad")
        Me.BarButtonItemOdomknutDoklad.Id = 109
        Me.BarButtonItemOdomknutDoklad.ImageOptions.Image = My.Resources.Resources.Key
        Me.BarButtonItemOdomknutDoklad.Name = "BarButtonItemOdomknutDoklad"
        Me.BarButtonItemOdomknutDoklad.Visibility = DevExpress.XtraBars.BarItemVisibility.OnlyInCustomizing
        '
        'BarButtonItemHistoriaZmien
        '
        resources.ApplyResources(Me.BarButtonItemHistoriaZmien, "BarButtonItemHistoriaZmien")
        Me.BarButtonItemHistoriaZmien.Id = 37
        Me.BarButtonItemHistoriaZmien.ImageOptions.Image = CType(resources.GetObject("BarButtonItemHistoriaZmien.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItemHistoriaZmien.Name = "BarButtonItemHistoriaZmien"
        '
        'BarButtonItemOdoslatOdkaz
        '
        resources.ApplyResources(Me.BarButtonItemOdoslatOdkaz, "BarButtonItemOdoslatOdkaz")
        Me.BarButtonItemOdoslatOdkaz.Id = 35
        Me.BarButtonItemOdoslatOdkaz.ImageOptions.Image = My.Resources.Resources.sms
        Me.BarButtonItemOdoslatOdkaz.Name = "BarButtonItemOdoslatOdkaz"
        Me.BarButtonItemOdoslatOdkaz.Visibility = DevExpress.XtraBars.BarItemVisibility.OnlyInCustomizing
        '
        'BarSubItemSystem
        '
        resources.ApplyResources(Me.BarSubItemSystem, "BarSubItemSystem")
        Me.BarSubItemSystem.Id = 83
        Me.BarSubItemSystem.ImageOptions.Image = My.Resources.Resources.customizegrid_16x16
        Me.BarSubItemSystem.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemRawTable), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemSqlSelect), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemGenerovatSqlWhere), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemGridPropSettings), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemExecuteSqlQuery)})
        Me.BarSubItemSystem.Name = "BarSubItemSystem"
        '
        'BarButtonItemRawTable
        '
        resources.ApplyResources(Me.BarButtonItemRawTable, "BarButtonItemRawTable")
        Me.BarButtonItemRawTable.Id = 76
        Me.BarButtonItemRawTable.ImageOptions.Image = My.Resources.Resources.selectdatamember_16x16
        Me.BarButtonItemRawTable.ImageOptions.LargeImage = My.Resources.Resources.selectdatamember_32x32
        Me.BarButtonItemRawTable.Name = "BarButtonItemRawTable"
        Me.BarButtonItemRawTable.Visibility = DevExpress.XtraBars.BarItemVisibility.OnlyInCustomizing
        '
        'BarButtonItemSqlSelect
        '
        resources.ApplyResources(Me.BarButtonItemSqlSelect, "BarButtonItemSqlSelect")
        Me.BarButtonItemSqlSelect.Id = 84
        Me.BarButtonItemSqlSelect.ImageOptions.Image = My.Resources.Resources.SQL_analyza
        Me.BarButtonItemSqlSelect.Name = "BarButtonItemSqlSelect"
        '
        'BarButtonItemGenerovatSqlWhere
        '
        resources.ApplyResources(Me.BarButtonItemGenerovatSqlWhere, "BarButtonItemGenerovatSqlWhere")
        Me.BarButtonItemGenerovatSqlWhere.Id = 120
        Me.BarButtonItemGenerovatSqlWhere.ImageOptions.Image = My.Resources.Resources.SQL_analyza
        Me.BarButtonItemGenerovatSqlWhere.Name = "BarButtonItemGenerovatSqlWhere"
        '
        'BarButtonItemGridPropSettings
        '
        resources.ApplyResources(Me.BarButtonItemGridPropSettings, "BarButtonItemGridPropSettings")
        Me.BarButtonItemGridPropSettings.Id = 106
        Me.BarButtonItemGridPropSettings.ImageOptions.Image = My.Resources.Resources.ide_16x16
        Me.BarButtonItemGridPropSettings.Name = "BarButtonItemGridPropSettings"
        '
        'BarButtonItemExecuteSqlQuery
        '
        resources.ApplyResources(Me.BarButtonItemExecuteSqlQuery, "BarButtonItemExecuteSqlQuery")
        Me.BarButtonItemExecuteSqlQuery.Id = 114
        Me.BarButtonItemExecuteSqlQuery.ImageOptions.Image = My.Resources.Resources.Edit_16x16
        Me.BarButtonItemExecuteSqlQuery.Name = "BarButtonItemExecuteSqlQuery"
        '
        'BarSubItemServisneNastroje
        '
        resources.ApplyResources(Me.BarSubItemServisneNastroje, "BarSubItemServisneNastroje")
        Me.BarSubItemServisneNastroje.Id = 105
        Me.BarSubItemServisneNastroje.ImageOptions.Image = CType(resources.GetObject("BarSubItemServisneNastroje.ImageOptions.Image"), System.Drawing.Image)
        Me.BarSubItemServisneNastroje.ImageOptions.LargeImage = CType(resources.GetObject("BarSubItemServisneNastroje.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BarSubItemServisneNastroje.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemPrehladVymazanychZaznamov), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemOpravaZleSumovanychStlpcov), New DevExpress.XtraBars.LinkPersistInfo(Me.btnServisneNastrojeOtvoritAZatvoritZaznamy)})
        Me.BarSubItemServisneNastroje.Name = "BarSubItemServisneNastroje"
        '
        'BarButtonItemPrehladVymazanychZaznamov
        '
        resources.ApplyResources(Me.BarButtonItemPrehladVymazanychZaznamov, "BarButtonItemPrehladVymazanychZaznamov")
        Me.BarButtonItemPrehladVymazanychZaznamov.Id = 112
        Me.BarButtonItemPrehladVymazanychZaznamov.ImageOptions.SvgImage = My.Resources.Resources.chartgridlineshorizontal_none
        Me.BarButtonItemPrehladVymazanychZaznamov.Name = "BarButtonItemPrehladVymazanychZaznamov"
        '
        'BarButtonItemOpravaZleSumovanychStlpcov
        '
        resources.ApplyResources(Me.BarButtonItemOpravaZleSumovanychStlpcov, "BarButtonItemOpravaZleSumovanychStlpcov")
        Me.BarButtonItemOpravaZleSumovanychStlpcov.Id = 115
        Me.BarButtonItemOpravaZleSumovanychStlpcov.Name = "BarButtonItemOpravaZleSumovanychStlpcov"
        '
        'btnServisneNastrojeOtvoritAZatvoritZaznamy
        '
        resources.ApplyResources(Me.btnServisneNastrojeOtvoritAZatvoritZaznamy, "btnServisneNastrojeOtvoritAZatvoritZaznamy")
        Me.btnServisneNastrojeOtvoritAZatvoritZaznamy.Id = 116
        Me.btnServisneNastrojeOtvoritAZatvoritZaznamy.Name = "btnServisneNastrojeOtvoritAZatvoritZaznamy"
        '
        'BarSubItemOznacVX
        '
        resources.ApplyResources(Me.BarSubItemOznacVX, "BarSubItemOznacVX")
        Me.BarSubItemOznacVX.Id = 56
        Me.BarSubItemOznacVX.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItem3), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemOSZ), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemOdSZ), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemVOZ, True), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemOVZ), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemOdVZ), New DevExpress.XtraBars.LinkPersistInfo(Me.BarCheckSelectionColumn)})
        Me.BarSubItemOznacVX.Name = "BarSubItemOznacVX"
        Me.BarSubItemOznacVX.Tag = "HOVZ"
        Me.BarSubItemOznacVX.Visibility = DevExpress.XtraBars.BarItemVisibility.OnlyInCustomizing
        '
        'BarButtonItem3
        '
        resources.ApplyResources(Me.BarButtonItem3, "BarButtonItem3")
        Me.BarButtonItem3.Id = 58
        Me.BarButtonItem3.Name = "BarButtonItem3"
        '
        'BarButtonItemOSZ
        '
        resources.ApplyResources(Me.BarButtonItemOSZ, "BarButtonItemOSZ")
        Me.BarButtonItemOSZ.Id = 60
        Me.BarButtonItemOSZ.Name = "BarButtonItemOSZ"
        Me.BarButtonItemOSZ.Tag = "HOSZ"
        '
        'BarButtonItemOdSZ
        '
        resources.ApplyResources(Me.BarButtonItemOdSZ, "BarButtonItemOdSZ")
        Me.BarButtonItemOdSZ.Id = 59
        Me.BarButtonItemOdSZ.Name = "BarButtonItemOdSZ"
        Me.BarButtonItemOdSZ.Tag = "HODSZ"
        '
        'BarButtonItemVOZ
        '
        resources.ApplyResources(Me.BarButtonItemVOZ, "BarButtonItemVOZ")
        Me.BarButtonItemVOZ.GroupIndex = 1
        Me.BarButtonItemVOZ.Id = 57
        Me.BarButtonItemVOZ.Name = "BarButtonItemVOZ"
        '
        'BarButtonItemOVZ
        '
        resources.ApplyResources(Me.BarButtonItemOVZ, "BarButtonItemOVZ")
        Me.BarButtonItemOVZ.Id = 62
        Me.BarButtonItemOVZ.Name = "BarButtonItemOVZ"
        Me.BarButtonItemOVZ.Tag = "HOVZ"
        '
        'BarButtonItemOdVZ
        '
        resources.ApplyResources(Me.BarButtonItemOdVZ, "BarButtonItemOdVZ")
        Me.BarButtonItemOdVZ.Id = 61
        Me.BarButtonItemOdVZ.Name = "BarButtonItemOdVZ"
        Me.BarButtonItemOdVZ.Tag = "HODVZ"
        '
        'BarCheckSelectionColumn
        '
        resources.ApplyResources(Me.BarCheckSelectionColumn, "BarCheckSelectionColumn")
        Me.BarCheckSelectionColumn.Id = 69
        Me.BarCheckSelectionColumn.Name = "BarCheckSelectionColumn"
        '
        'BarButtonItemNastavenia
        '
        resources.ApplyResources(Me.BarButtonItemNastavenia, "BarButtonItemNastavenia")
        Me.BarButtonItemNastavenia.Id = 54
        Me.BarButtonItemNastavenia.ImageOptions.Image = CType(resources.GetObject("BarButtonItemNastavenia.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItemNastavenia.ImageOptions.LargeImage = CType(resources.GetObject("BarButtonItemNastavenia.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BarButtonItemNastavenia.Name = "BarButtonItemNastavenia"
        Me.BarButtonItemNastavenia.Visibility = DevExpress.XtraBars.BarItemVisibility.OnlyInCustomizing
        '
        'BarButtonItemRawZaznam
        '
        resources.ApplyResources(Me.BarButtonItemRawZaznam, "BarButtonItemRawZaznam")
        Me.BarButtonItemRawZaznam.Id = 75
        Me.BarButtonItemRawZaznam.ImageOptions.Image = My.Resources.Resources.selectdatamember_16x16
        Me.BarButtonItemRawZaznam.Name = "BarButtonItemRawZaznam"
        Me.BarButtonItemRawZaznam.Visibility = DevExpress.XtraBars.BarItemVisibility.OnlyInCustomizing
        '
        'BarButtonItemIkonaKopia
        '
        Me.BarButtonItemIkonaKopia.ButtonStyle = DevExpress.XtraBars.BarButtonStyle.DropDown
        Me.BarButtonItemIkonaKopia.DropDownControl = Me.BPopupMenuIkonaKopia
        Me.BarButtonItemIkonaKopia.Id = 118
        Me.BarButtonItemIkonaKopia.ImageOptions.Image = My.Resources.Resources.Copy
        Me.BarButtonItemIkonaKopia.Name = "BarButtonItemIkonaKopia"
        resources.ApplyResources(Me.BarButtonItemIkonaKopia, "BarButtonItemIkonaKopia")
        '
        'BPopupMenuIkonaKopia
        '
        Me.BPopupMenuIkonaKopia.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemSamostatnaIkonaKopia)})
        Me.BPopupMenuIkonaKopia.Manager = Me.BarManagerGrid
        Me.BPopupMenuIkonaKopia.Name = "BPopupMenuIkonaKopia"
        '
        'BarButtonItemSamostatnaIkonaKopia
        '
        resources.ApplyResources(Me.BarButtonItemSamostatnaIkonaKopia, "BarButtonItemSamostatnaIkonaKopia")
        Me.BarButtonItemSamostatnaIkonaKopia.Id = 119
        Me.BarButtonItemSamostatnaIkonaKopia.ImageOptions.Image = My.Resources.Resources.Copy
        Me.BarButtonItemSamostatnaIkonaKopia.Name = "BarButtonItemSamostatnaIkonaKopia"
        '
        'BarButtonItemMail
        '
        Me.BarButtonItemMail.ButtonStyle = DevExpress.XtraBars.BarButtonStyle.DropDown
        resources.ApplyResources(Me.BarButtonItemMail, "BarButtonItemMail")
        Me.BarButtonItemMail.DropDownControl = Me.BPopupMenuMail
        Me.BarButtonItemMail.Id = 41
        Me.BarButtonItemMail.ImageOptions.Image = My.Resources.Resources.MailNew
        Me.BarButtonItemMail.Name = "BarButtonItemMail"
        Me.BarButtonItemMail.Visibility = DevExpress.XtraBars.BarItemVisibility.OnlyInCustomizing
        '
        'BPopupMenuMail
        '
        Me.BPopupMenuMail.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemSkrytyPrijemca), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonSendCRMkom)})
        Me.BPopupMenuMail.Manager = Me.BarManagerGrid
        Me.BPopupMenuMail.Name = "BPopupMenuMail"
        '
        'BarButtonItemSkrytyPrijemca
        '
        resources.ApplyResources(Me.BarButtonItemSkrytyPrijemca, "BarButtonItemSkrytyPrijemca")
        Me.BarButtonItemSkrytyPrijemca.Id = 42
        Me.BarButtonItemSkrytyPrijemca.Name = "BarButtonItemSkrytyPrijemca"
        '
        'BarButtonSendCRMkom
        '
        resources.ApplyResources(Me.BarButtonSendCRMkom, "BarButtonSendCRMkom")
        Me.BarButtonSendCRMkom.Id = 73
        Me.BarButtonSendCRMkom.ImageOptions.Image = CType(resources.GetObject("BarButtonSendCRMkom.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonSendCRMkom.ImageOptions.LargeImage = CType(resources.GetObject("BarButtonSendCRMkom.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BarButtonSendCRMkom.Name = "BarButtonSendCRMkom"
        '
        'BarEditItemRok
        '
        Me.BarEditItemRok.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
        resources.ApplyResources(Me.BarEditItemRok, "BarEditItemRok")
        Me.BarEditItemRok.Edit = Me.RepositoryItemTextEditRok
        Me.BarEditItemRok.Id = 47
        Me.BarEditItemRok.Name = "BarEditItemRok"
        Me.BarEditItemRok.Visibility = DevExpress.XtraBars.BarItemVisibility.OnlyInCustomizing
        '
        'RepositoryItemTextEditRok
        '
        Me.RepositoryItemTextEditRok.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.RepositoryItemTextEditRok.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("RepositoryItemTextEditRok.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.RepositoryItemTextEditRok.Name = "RepositoryItemTextEditRok"
        Me.RepositoryItemTextEditRok.ReadOnly = True
        Me.RepositoryItemTextEditRok.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
        '
        'BarEditItemPohlad
        '
        Me.BarEditItemPohlad.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
        resources.ApplyResources(Me.BarEditItemPohlad, "BarEditItemPohlad")
        Me.BarEditItemPohlad.Edit = Me.RepositoryItemLookUpEditPrehlad
        Me.BarEditItemPohlad.Id = 31
        Me.BarEditItemPohlad.Name = "BarEditItemPohlad"
        '
        'RepositoryItemLookUpEditPrehlad
        '
        resources.ApplyResources(Me.RepositoryItemLookUpEditPrehlad, "RepositoryItemLookUpEditPrehlad")
        ImageOptions2.Image = My.Resources.Resources.Export_16x16
        Me.RepositoryItemLookUpEditPrehlad.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("RepositoryItemLookUpEditPrehlad.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines), resources.GetString("RepositoryItemLookUpEditPrehlad.Buttons1"), CType(resources.GetObject("RepositoryItemLookUpEditPrehlad.Buttons2"), Integer), CType(resources.GetObject("RepositoryItemLookUpEditPrehlad.Buttons3"), Boolean), CType(resources.GetObject("RepositoryItemLookUpEditPrehlad.Buttons4"), Boolean), CType(resources.GetObject("RepositoryItemLookUpEditPrehlad.Buttons5"), Boolean), ImageOptions1, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject22, SerializableAppearanceObject23, SerializableAppearanceObject24, SerializableAppearanceObject25, resources.GetString("RepositoryItemLookUpEditPrehlad.Buttons6"), resources.GetObject("RepositoryItemLookUpEditPrehlad.Buttons7"), CType(resources.GetObject("RepositoryItemLookUpEditPrehlad.Buttons8"), DevExpress.Utils.SuperToolTip), CType(resources.GetObject("RepositoryItemLookUpEditPrehlad.Buttons9"), DevExpress.Utils.ToolTipAnchor)), New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("RepositoryItemLookUpEditPrehlad.Buttons10"), DevExpress.XtraEditors.Controls.ButtonPredefines), resources.GetString("RepositoryItemLookUpEditPrehlad.Buttons11"), CType(resources.GetObject("RepositoryItemLookUpEditPrehlad.Buttons12"), Integer), CType(resources.GetObject("RepositoryItemLookUpEditPrehlad.Buttons13"), Boolean), CType(resources.GetObject("RepositoryItemLookUpEditPrehlad.Buttons14"), Boolean), CType(resources.GetObject("RepositoryItemLookUpEditPrehlad.Buttons15"), Boolean), ImageOptions2, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject26, SerializableAppearanceObject27, SerializableAppearanceObject28, SerializableAppearanceObject29, resources.GetString("RepositoryItemLookUpEditPrehlad.Buttons16"), resources.GetObject("RepositoryItemLookUpEditPrehlad.Buttons17"), CType(resources.GetObject("RepositoryItemLookUpEditPrehlad.Buttons18"), DevExpress.Utils.SuperToolTip), CType(resources.GetObject("RepositoryItemLookUpEditPrehlad.Buttons19"), DevExpress.Utils.ToolTipAnchor))})
        Me.RepositoryItemLookUpEditPrehlad.Name = "RepositoryItemLookUpEditPrehlad"
        '
        'BarStatic
        '
        Me.BarStatic.BarName = "Status bar"
        Me.BarStatic.CanDockStyle = DevExpress.XtraBars.BarCanDockStyle.Bottom
        Me.BarStatic.DockCol = 0
        Me.BarStatic.DockRow = 0
        Me.BarStatic.DockStyle = DevExpress.XtraBars.BarDockStyle.Bottom
        Me.BarStatic.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.Width, Me.BarEditItemHladanie, "", False, True, True, 107), New DevExpress.XtraBars.LinkPersistInfo(Me.BarStaticPocetZaznamov), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonSpravaFiltrov), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonFixFilter1), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.BarCheckItemQuickSearch, DevExpress.XtraBars.BarItemPaintStyle.Standard)})
        Me.BarStatic.OptionsBar.AllowQuickCustomization = False
        Me.BarStatic.OptionsBar.DrawBorder = False
        Me.BarStatic.OptionsBar.DrawDragBorder = False
        Me.BarStatic.OptionsBar.UseWholeRow = True
        resources.ApplyResources(Me.BarStatic, "BarStatic")
        Me.BarStatic.Visible = False
        '
        'BarEditItemHladanie
        '
        resources.ApplyResources(Me.BarEditItemHladanie, "BarEditItemHladanie")
        Me.BarEditItemHladanie.Edit = Me.RepositoryItemTextEditHladanie
        Me.BarEditItemHladanie.Id = 85
        Me.BarEditItemHladanie.Name = "BarEditItemHladanie"
        Me.BarEditItemHladanie.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.Caption
        Me.BarEditItemHladanie.Visibility = DevExpress.XtraBars.BarItemVisibility.OnlyInCustomizing
        '
        'RepositoryItemTextEditHladanie
        '
        resources.ApplyResources(Me.RepositoryItemTextEditHladanie, "RepositoryItemTextEditHladanie")
        Me.RepositoryItemTextEditHladanie.Name = "RepositoryItemTextEditHladanie"
        '
        'BarStaticPocetZaznamov
        '
        resources.ApplyResources(Me.BarStaticPocetZaznamov, "BarStaticPocetZaznamov")
        Me.BarStaticPocetZaznamov.Id = 5
        Me.BarStaticPocetZaznamov.Name = "BarStaticPocetZaznamov"
        '
        'BarButtonSpravaFiltrov
        '
        Me.BarButtonSpravaFiltrov.ButtonStyle = DevExpress.XtraBars.BarButtonStyle.DropDown
        Me.BarButtonSpravaFiltrov.DropDownControl = Me.BPopupMenuFilter
        resources.ApplyResources(Me.BarButtonSpravaFiltrov, "BarButtonSpravaFiltrov")
        Me.BarButtonSpravaFiltrov.Id = 51
        Me.BarButtonSpravaFiltrov.ImageOptions.Image = My.Resources.Resources.filter
        Me.BarButtonSpravaFiltrov.Name = "BarButtonSpravaFiltrov"
        '
        'BPopupMenuFilter
        '
        Me.BPopupMenuFilter.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemEditorFiltra)})
        Me.BPopupMenuFilter.Manager = Me.BarManagerGrid
        Me.BPopupMenuFilter.Name = "BPopupMenuFilter"
        '
        'BarButtonItemEditorFiltra
        '
        resources.ApplyResources(Me.BarButtonItemEditorFiltra, "BarButtonItemEditorFiltra")
        Me.BarButtonItemEditorFiltra.Id = 65
        Me.BarButtonItemEditorFiltra.ImageOptions.Image = My.Resources.Resources.FilterEditor
        Me.BarButtonItemEditorFiltra.Name = "BarButtonItemEditorFiltra"
        '
        'BarButtonFixFilter1
        '
        resources.ApplyResources(Me.BarButtonFixFilter1, "BarButtonFixFilter1")
        Me.BarButtonFixFilter1.Id = 52
        Me.BarButtonFixFilter1.ImageOptions.Image = My.Resources.Resources.FixFilter
        Me.BarButtonFixFilter1.Name = "BarButtonFixFilter1"
        Me.BarButtonFixFilter1.Visibility = DevExpress.XtraBars.BarItemVisibility.OnlyInCustomizing
        '
        'BarCheckItemQuickSearch
        '
        resources.ApplyResources(Me.BarCheckItemQuickSearch, "BarCheckItemQuickSearch")
        Me.BarCheckItemQuickSearch.Id = 74
        Me.BarCheckItemQuickSearch.ImageOptions.Image = CType(resources.GetObject("BarCheckItemQuickSearch.ImageOptions.Image"), System.Drawing.Image)
        Me.BarCheckItemQuickSearch.ImageOptions.LargeImage = CType(resources.GetObject("BarCheckItemQuickSearch.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BarCheckItemQuickSearch.Name = "BarCheckItemQuickSearch"
        '
        'Bar2
        '
        Me.Bar2.BarName = "Custom 5"
        Me.Bar2.DockCol = 0
        Me.Bar2.DockRow = 2
        Me.Bar2.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.Bar2.FloatLocation = New System.Drawing.Point(27, 196)
        Me.Bar2.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.BarButtonItemVyber1, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemKoniec), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemStromObjektu), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemKategorie), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemObrazky)})
        Me.Bar2.Offset = 1
        resources.ApplyResources(Me.Bar2, "Bar2")
        Me.Bar2.Visible = False
        '
        'BarButtonItemVyber1
        '
        Me.BarButtonItemVyber1.Border = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        resources.ApplyResources(Me.BarButtonItemVyber1, "BarButtonItemVyber1")
        Me.BarButtonItemVyber1.Enabled = False
        Me.BarButtonItemVyber1.Id = 21
        Me.BarButtonItemVyber1.ImageOptions.Image = CType(resources.GetObject("BarButtonItemVyber1.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItemVyber1.ItemAppearance.Normal.FontStyleDelta = CType(resources.GetObject("BarButtonItemVyber1.ItemAppearance.Normal.FontStyleDelta"), System.Drawing.FontStyle)
        Me.BarButtonItemVyber1.ItemAppearance.Normal.Options.UseFont = True
        Me.BarButtonItemVyber1.Name = "BarButtonItemVyber1"
        '
        'BarButtonItemKoniec
        '
        resources.ApplyResources(Me.BarButtonItemKoniec, "BarButtonItemKoniec")
        Me.BarButtonItemKoniec.Id = 33
        Me.BarButtonItemKoniec.ImageOptions.Image = My.Resources.Resources.Action_Close
        Me.BarButtonItemKoniec.Name = "BarButtonItemKoniec"
        '
        'BarButtonItemStromObjektu
        '
        resources.ApplyResources(Me.BarButtonItemStromObjektu, "BarButtonItemStromObjektu")
        Me.BarButtonItemStromObjektu.Id = 36
        Me.BarButtonItemStromObjektu.ImageOptions.Image = My.Resources.Resources.TreeView
        Me.BarButtonItemStromObjektu.Name = "BarButtonItemStromObjektu"
        '
        'BarButtonItemKategorie
        '
        resources.ApplyResources(Me.BarButtonItemKategorie, "BarButtonItemKategorie")
        Me.BarButtonItemKategorie.Id = 49
        Me.BarButtonItemKategorie.ImageOptions.Image = My.Resources.Resources.Categories
        Me.BarButtonItemKategorie.Name = "BarButtonItemKategorie"
        '
        'BarButtonItemObrazky
        '
        resources.ApplyResources(Me.BarButtonItemObrazky, "BarButtonItemObrazky")
        Me.BarButtonItemObrazky.Id = 63
        Me.BarButtonItemObrazky.ImageOptions.Image = My.Resources.Resources.Obrazky
        Me.BarButtonItemObrazky.Name = "BarButtonItemObrazky"
        Me.BarButtonItemObrazky.Visibility = DevExpress.XtraBars.BarItemVisibility.OnlyInCustomizing
        '
        'BarNadpis
        '
        Me.BarNadpis.BarName = "BarNadpis"
        Me.BarNadpis.DockCol = 0
        Me.BarNadpis.DockRow = 0
        Me.BarNadpis.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.BarNadpis.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BarStaticItemNadpis), New DevExpress.XtraBars.LinkPersistInfo(Me.BarSubItemMenuPruh), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonZavriOkno)})
        Me.BarNadpis.OptionsBar.AllowQuickCustomization = False
        Me.BarNadpis.OptionsBar.DisableClose = True
        Me.BarNadpis.OptionsBar.DisableCustomization = True
        Me.BarNadpis.OptionsBar.DrawBorder = False
        Me.BarNadpis.OptionsBar.UseWholeRow = True
        resources.ApplyResources(Me.BarNadpis, "BarNadpis")
        Me.BarNadpis.Visible = False
        '
        'BarStaticItemNadpis
        '
        Me.BarStaticItemNadpis.AutoSize = DevExpress.XtraBars.BarStaticItemSize.Spring
        Me.BarStaticItemNadpis.Border = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.BarStaticItemNadpis.Id = 87
        Me.BarStaticItemNadpis.ItemAppearance.Normal.FontSizeDelta = CType(resources.GetObject("BarStaticItemNadpis.ItemAppearance.Normal.FontSizeDelta"), Integer)
        Me.BarStaticItemNadpis.ItemAppearance.Normal.FontStyleDelta = CType(resources.GetObject("BarStaticItemNadpis.ItemAppearance.Normal.FontStyleDelta"), System.Drawing.FontStyle)
        Me.BarStaticItemNadpis.ItemAppearance.Normal.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.BarStaticItemNadpis.ItemAppearance.Normal.Options.UseFont = True
        Me.BarStaticItemNadpis.ItemAppearance.Normal.Options.UseForeColor = True
        Me.BarStaticItemNadpis.Name = "BarStaticItemNadpis"
        Me.BarStaticItemNadpis.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'BarSubItemMenuPruh
        '
        resources.ApplyResources(Me.BarSubItemMenuPruh, "BarSubItemMenuPruh")
        Me.BarSubItemMenuPruh.Id = 94
        Me.BarSubItemMenuPruh.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BarEditItemFarbaPruhu), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemObnovitFarbu), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemZavrietOkna)})
        Me.BarSubItemMenuPruh.Name = "BarSubItemMenuPruh"
        '
        'BarEditItemFarbaPruhu
        '
        resources.ApplyResources(Me.BarEditItemFarbaPruhu, "BarEditItemFarbaPruhu")
        Me.BarEditItemFarbaPruhu.Edit = Me.RepositoryItemColorPickEditPruh
        Me.BarEditItemFarbaPruhu.Id = 95
        Me.BarEditItemFarbaPruhu.Name = "BarEditItemFarbaPruhu"
        '
        'RepositoryItemColorPickEditPruh
        '
        resources.ApplyResources(Me.RepositoryItemColorPickEditPruh, "RepositoryItemColorPickEditPruh")
        Me.RepositoryItemColorPickEditPruh.AutomaticColor = System.Drawing.Color.Black
        Me.RepositoryItemColorPickEditPruh.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("RepositoryItemColorPickEditPruh.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.RepositoryItemColorPickEditPruh.Name = "RepositoryItemColorPickEditPruh"
        '
        'BarButtonItemObnovitFarbu
        '
        resources.ApplyResources(Me.BarButtonItemObnovitFarbu, "BarButtonItemObnovitFarbu")
        Me.BarButtonItemObnovitFarbu.Id = 96
        Me.BarButtonItemObnovitFarbu.Name = "BarButtonItemObnovitFarbu"
        '
        'BarButtonItemZavrietOkna
        '
        resources.ApplyResources(Me.BarButtonItemZavrietOkna, "BarButtonItemZavrietOkna")
        Me.BarButtonItemZavrietOkna.Id = 104
        Me.BarButtonItemZavrietOkna.Name = "BarButtonItemZavrietOkna"
        Me.BarButtonItemZavrietOkna.Visibility = DevExpress.XtraBars.BarItemVisibility.OnlyInCustomizing
        '
        'BarButtonZavriOkno
        '
        resources.ApplyResources(Me.BarButtonZavriOkno, "BarButtonZavriOkno")
        Me.BarButtonZavriOkno.Id = 103
        Me.BarButtonZavriOkno.ImageOptions.Image = My.Resources.Resources.close_16x161
        Me.BarButtonZavriOkno.ImageOptions.LargeImage = My.Resources.Resources.close_32x321
        Me.BarButtonZavriOkno.Name = "BarButtonZavriOkno"
        Me.BarButtonZavriOkno.Visibility = DevExpress.XtraBars.BarItemVisibility.OnlyInCustomizing
        '
        'BBarAndDockingController1
        '
        Me.BBarAndDockingController1.PropertiesBar.AllowLinkLighting = False
        Me.BBarAndDockingController1.PropertiesDocking.ViewStyle = DevExpress.XtraBars.Docking2010.Views.DockingViewStyle.Light
        '
        'barDockControlTop
        '
        Me.barDockControlTop.CausesValidation = False
        resources.ApplyResources(Me.barDockControlTop, "barDockControlTop")
        Me.barDockControlTop.Manager = Me.BarManagerGrid
        '
        'barDockControlBottom
        '
        Me.barDockControlBottom.CausesValidation = False
        resources.ApplyResources(Me.barDockControlBottom, "barDockControlBottom")
        Me.barDockControlBottom.Manager = Me.BarManagerGrid
        '
        'barDockControlLeft
        '
        Me.barDockControlLeft.CausesValidation = False
        resources.ApplyResources(Me.barDockControlLeft, "barDockControlLeft")
        Me.barDockControlLeft.Manager = Me.BarManagerGrid
        '
        'barDockControlRight
        '
        Me.barDockControlRight.CausesValidation = False
        resources.ApplyResources(Me.barDockControlRight, "barDockControlRight")
        Me.barDockControlRight.Manager = Me.BarManagerGrid
        '
        'BarItemMenu
        '
        resources.ApplyResources(Me.BarItemMenu, "BarItemMenu")
        Me.BarItemMenu.Id = 0
        Me.BarItemMenu.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F10)
        Me.BarItemMenu.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BarSubItemZaznam), New DevExpress.XtraBars.LinkPersistInfo(Me.BarSubItemTabulka), New DevExpress.XtraBars.LinkPersistInfo(Me.BarSubItemTlac), New DevExpress.XtraBars.LinkPersistInfo(Me.BarSubItemFunkcieBase), New DevExpress.XtraBars.LinkPersistInfo(Me.BarSubItemDalsie)})
        Me.BarItemMenu.Name = "BarItemMenu"
        '
        'BarSubItemZaznam
        '
        resources.ApplyResources(Me.BarSubItemZaznam, "BarSubItemZaznam")
        Me.BarSubItemZaznam.Id = 2
        Me.BarSubItemZaznam.ImageOptions.Image = My.Resources.Resources.dbTableRow
        Me.BarSubItemZaznam.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemNovy), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemOprava), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemPrezeranie), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemVymaz), New DevExpress.XtraBars.LinkPersistInfo(Me.BarSubItemOznacVX, True)})
        Me.BarSubItemZaznam.Name = "BarSubItemZaznam"
        '
        'BarSubItemTabulka
        '
        resources.ApplyResources(Me.BarSubItemTabulka, "BarSubItemTabulka")
        Me.BarSubItemTabulka.Id = 7
        Me.BarSubItemTabulka.ImageOptions.Image = My.Resources.Resources.dbTable
        Me.BarSubItemTabulka.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BarSubItemOznacVX, True)})
        Me.BarSubItemTabulka.Name = "BarSubItemTabulka"
        '
        'BarButtonItemPohladyUlozitAktualny
        '
        resources.ApplyResources(Me.BarButtonItemPohladyUlozitAktualny, "BarButtonItemPohladyUlozitAktualny")
        Me.BarButtonItemPohladyUlozitAktualny.Id = 20
        Me.BarButtonItemPohladyUlozitAktualny.ImageOptions.Image = My.Resources.Resources.MenuBar_Save
        Me.BarButtonItemPohladyUlozitAktualny.Name = "BarButtonItemPohladyUlozitAktualny"
        '
        'BarButtonItemTlac1
        '
        resources.ApplyResources(Me.BarButtonItemTlac1, "BarButtonItemTlac1")
        Me.BarButtonItemTlac1.Id = 24
        Me.BarButtonItemTlac1.Name = "BarButtonItemTlac1"
        '
        'BarButtonItemExportPDF
        '
        resources.ApplyResources(Me.BarButtonItemExportPDF, "BarButtonItemExportPDF")
        Me.BarButtonItemExportPDF.Id = 28
        Me.BarButtonItemExportPDF.ImageOptions.Image = My.Resources.Resources.Action_Export_ToPDF
        Me.BarButtonItemExportPDF.Name = "BarButtonItemExportPDF"
        '
        'BarButtonItem5
        '
        resources.ApplyResources(Me.BarButtonItem5, "BarButtonItem5")
        Me.BarButtonItem5.Id = 44
        Me.BarButtonItem5.Name = "BarButtonItem5"
        '
        'BarButtonItem1
        '
        resources.ApplyResources(Me.BarButtonItem1, "BarButtonItem1")
        Me.BarButtonItem1.Id = 48
        Me.BarButtonItem1.Name = "BarButtonItem1"
        '
        'barEditItemSposob1
        '
        resources.ApplyResources(Me.barEditItemSposob1, "barEditItemSposob1")
        Me.barEditItemSposob1.Edit = Me.RepositoryItemCalcEdit1
        Me.barEditItemSposob1.Id = 55
        Me.barEditItemSposob1.ImageOptions.Image = My.Resources.Resources.dbTableFilter
        Me.barEditItemSposob1.Name = "barEditItemSposob1"
        Me.barEditItemSposob1.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'RepositoryItemCalcEdit1
        '
        resources.ApplyResources(Me.RepositoryItemCalcEdit1, "RepositoryItemCalcEdit1")
        Me.RepositoryItemCalcEdit1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("RepositoryItemCalcEdit1.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.RepositoryItemCalcEdit1.Name = "RepositoryItemCalcEdit1"
        '
        'BarHeaderItem2
        '
        resources.ApplyResources(Me.BarHeaderItem2, "BarHeaderItem2")
        Me.BarHeaderItem2.Id = 71
        Me.BarHeaderItem2.Name = "BarHeaderItem2"
        '
        'BarButtonItem2
        '
        resources.ApplyResources(Me.BarButtonItem2, "BarButtonItem2")
        Me.BarButtonItem2.Id = 77
        Me.BarButtonItem2.Name = "BarButtonItem2"
        '
        'BarButtonItem4
        '
        resources.ApplyResources(Me.BarButtonItem4, "BarButtonItem4")
        Me.BarButtonItem4.Id = 78
        Me.BarButtonItem4.Name = "BarButtonItem4"
        '
        'BarButtonItem6
        '
        resources.ApplyResources(Me.BarButtonItem6, "BarButtonItem6")
        Me.BarButtonItem6.Id = 91
        Me.BarButtonItem6.Name = "BarButtonItem6"
        '
        'BarButtonItemResetFarby
        '
        resources.ApplyResources(Me.BarButtonItemResetFarby, "BarButtonItemResetFarby")
        Me.BarButtonItemResetFarby.Id = 93
        Me.BarButtonItemResetFarby.Name = "BarButtonItemResetFarby"
        '
        'BarButtonItem7
        '
        resources.ApplyResources(Me.BarButtonItem7, "BarButtonItem7")
        Me.BarButtonItem7.Id = 102
        Me.BarButtonItem7.Name = "BarButtonItem7"
        '
        'GridControl
        '
        Me.GridControl.AllowDrop = True
        resources.ApplyResources(Me.GridControl, "GridControl")
        '
        '
        '
        Me.GridControl.EmbeddedNavigator.AllowHtmlTextInToolTip = CType(resources.GetObject("GridControl.EmbeddedNavigator.AllowHtmlTextInToolTip"), DevExpress.Utils.DefaultBoolean)
        Me.GridControl.EmbeddedNavigator.Anchor = CType(resources.GetObject("GridControl.EmbeddedNavigator.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.GridControl.EmbeddedNavigator.BackgroundImageLayout = CType(resources.GetObject("GridControl.EmbeddedNavigator.BackgroundImageLayout"), System.Windows.Forms.ImageLayout)
        Me.GridControl.EmbeddedNavigator.ImeMode = CType(resources.GetObject("GridControl.EmbeddedNavigator.ImeMode"), System.Windows.Forms.ImeMode)
        Me.GridControl.EmbeddedNavigator.TextLocation = CType(resources.GetObject("GridControl.EmbeddedNavigator.TextLocation"), DevExpress.XtraEditors.NavigatorButtonsTextLocation)
        Me.GridControl.EmbeddedNavigator.ToolTipIconType = CType(resources.GetObject("GridControl.EmbeddedNavigator.ToolTipIconType"), DevExpress.Utils.ToolTipIconType)
        Me.GridControl.MainView = Me.GridView
        Me.GridControl.MenuManager = Me.BarManagerGrid
        Me.GridControl.Name = "GridControl"
        Me.GridControl.ShowOnlyPredefinedDetails = True
        Me.GridControl.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView})
        '
        'GridView
        '
        Me.GridView.GridControl = Me.GridControl
        Me.GridView.Name = "GridView"
        Me.GridView.OptionsHint.ShowCellHints = False
        Me.GridView.OptionsHint.ShowFooterHints = False
        Me.GridView.OptionsView.ShowGroupPanel = False
        '
        'uPanelGrid
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.GridControl)
        Me.Controls.Add(Me.barDockControlLeft)
        Me.Controls.Add(Me.barDockControlRight)
        Me.Controls.Add(Me.barDockControlBottom)
        Me.Controls.Add(Me.barDockControlTop)
        Me.Name = "uPanelGrid"
        CType(Me.BarManagerGrid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BPopupMenuGrid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BPopupMenuNovyCopy, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BPopupMenuIkonaKopia, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BPopupMenuMail, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemTextEditRok, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemLookUpEditPrehlad, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemTextEditHladanie, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BPopupMenuFilter, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemColorPickEditPruh, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BBarAndDockingController1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemCalcEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridControl, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub 'InitializeComponent

End Class
