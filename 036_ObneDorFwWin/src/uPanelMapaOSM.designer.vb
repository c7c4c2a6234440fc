Partial Class uPanelMapaOSM
    Inherits bXtraUserControl



    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(uPanelMapaBing))
        Dim GridViewMoveHistory1 As GridViewMoveHistory = New GridViewMoveHistory()
        Me.ImageTilesLayer1 = New DevExpress.XtraMap.ImageLayer()
        Me.OpenStreetMapDataProvider1 = New DevExpress.XtraMap.OpenStreetMapDataProvider()
        Me.ButtonEditVyhladat = New ObneDor.Fw.Win.bButtonEdit()
        Me.Mapa = New ObneDor.Fw.Win.bMapControl()
        Me.BarManagerPanelMapaBing = New ObneDor.Fw.Win.bBarManager(Me.components)
        Me.BarPanel = New DevExpress.XtraBars.Bar()
        Me.BarButtonItemVybrat = New DevExpress.XtraBars.BarButtonItem()
        Me.BarCheckItemZobrazitPlanovanie = New DevExpress.XtraBars.BarCheckItem()
        Me.BarButtonItemVynulovatPoradie = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemMapaVycistit = New DevExpress.XtraBars.BarButtonItem()
        Me.BarSubItemNastavenia = New DevExpress.XtraBars.BarSubItem()
        Me.BarSubItemNastaveniaMapa = New DevExpress.XtraBars.BarSubItem()
        Me.BarCheckItemCesty = New DevExpress.XtraBars.BarCheckItem()
        Me.BarCheckItemSatelitne = New DevExpress.XtraBars.BarCheckItem()
        Me.BarCheckItemKombinovane = New DevExpress.XtraBars.BarCheckItem()
        Me.BarSubItemNastaveniaTrasa = New DevExpress.XtraBars.BarSubItem()
        Me.BarCheckItemRychlost = New DevExpress.XtraBars.BarCheckItem()
        Me.BarCheckItemVzdialenost = New DevExpress.XtraBars.BarCheckItem()
        Me.BarSubItemNastaveniaDoprava = New DevExpress.XtraBars.BarSubItem()
        Me.BarCheckItemVozidlom = New DevExpress.XtraBars.BarCheckItem()
        Me.BarCheckItemPeso = New DevExpress.XtraBars.BarCheckItem()
        Me.BarStaticItemMoment = New DevExpress.XtraBars.BarStaticItem()
        Me.BarButtonItemExport = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemTlac = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemPridatZastavku = New DevExpress.XtraBars.BarButtonItem()
        Me.barDockControlTop = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlBottom = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlLeft = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlRight = New DevExpress.XtraBars.BarDockControl()
        Me.BarButtonItemBodOznacit = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemBodVymazat = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemTrasaVymazat = New DevExpress.XtraBars.BarButtonItem()
        Me.cmdUp = New ObneDor.Fw.Win.bSimpleButton()
        Me.cmdDown = New ObneDor.Fw.Win.bSimpleButton()
        Me.cmdTrasaVypocitat = New ObneDor.Fw.Win.bSimpleButton()
        Me.cmdTrasaVymazat = New ObneDor.Fw.Win.bSimpleButton()
        Me.lblTrasaVzdialenost = New ObneDor.Fw.Win.bLabelControl()
        Me.lblTrasaCas = New ObneDor.Fw.Win.bLabelControl()
        Me.lblTrasaOptimalizacia = New ObneDor.Fw.Win.bLabelControl()
        Me.PopupMenuPushPin = New ObneDor.Fw.Win.bPopupMenu()
        Me.PopupMenuRoute = New ObneDor.Fw.Win.bPopupMenu()
        Me.lstVyhladat = New ObneDor.Fw.Win.bCheckedListBoxControl()
        Me.GridPrechodoveBody = New ObneDor.Fw.Win.bGridControl()
        Me.GridViewPrechodoveBody = New ObneDor.Fw.Win.bGridView()
        Me.GridColumnPoradie = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumnAdresa = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumnVzdialenost = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumnCasPrichod = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumnCasOdchod = New DevExpress.XtraGrid.Columns.GridColumn()
        CType(Me.ButtonEditVyhladat.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Mapa, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BarManagerPanelMapaBing, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PopupMenuPushPin, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PopupMenuRoute, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lstVyhladat, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridPrechodoveBody, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridViewPrechodoveBody, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ImageTilesLayer1
        '
        Me.ImageTilesLayer1.DataProvider = Me.OpenStreetMapDataProvider1
        Me.ImageTilesLayer1.Name = "LayerBingMaps"
        '
        'OpenStreetMapDataProvider1
        '
        Me.OpenStreetMapDataProvider1.TileUriTemplate = "https://tile.openstreetmap.org/{0}/{1}/{2}.png"
        '
        'ButtonEditVyhladat
        '
        Me.ButtonEditVyhladat.EnterIndex = 0
        Me.ButtonEditVyhladat.EnterStop = False
        Me.ButtonEditVyhladat.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.ButtonEditVyhladat, "ButtonEditVyhladat")
        Me.ButtonEditVyhladat.Name = "ButtonEditVyhladat"
        Me.ButtonEditVyhladat.NoUpAndDown = True
        Me.ButtonEditVyhladat.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("ButtonEditVyhladat.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines)), New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("ButtonEditVyhladat.Properties.Buttons1"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        '
        'Mapa
        '
        resources.ApplyResources(Me.Mapa, "Mapa")
        Me.Mapa.CenterPoint = New DevExpress.XtraMap.GeoPoint(48.716, 19.364)
        Me.Mapa.Layers.Add(Me.ImageTilesLayer1)
        Me.Mapa.Name = "Mapa"
        Me.Mapa.ShowSearchPanel = False
        Me.Mapa.TabStop = False
        Me.Mapa.ZoomLevel = 8.0R
        '
        'BarManagerPanelMapaBing
        '
        Me.BarManagerPanelMapaBing.AllowCustomization = False
        Me.BarManagerPanelMapaBing.Bars.AddRange(New DevExpress.XtraBars.Bar() {Me.BarPanel})
        Me.BarManagerPanelMapaBing.DockControls.Add(Me.barDockControlTop)
        Me.BarManagerPanelMapaBing.DockControls.Add(Me.barDockControlBottom)
        Me.BarManagerPanelMapaBing.DockControls.Add(Me.barDockControlLeft)
        Me.BarManagerPanelMapaBing.DockControls.Add(Me.barDockControlRight)
        Me.BarManagerPanelMapaBing.Form = Me
        Me.BarManagerPanelMapaBing.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.BarCheckItemZobrazitPlanovanie, Me.BarButtonItemMapaVycistit, Me.BarSubItemNastavenia, Me.BarSubItemNastaveniaMapa, Me.BarCheckItemCesty, Me.BarCheckItemSatelitne, Me.BarCheckItemKombinovane, Me.BarSubItemNastaveniaTrasa, Me.BarCheckItemRychlost, Me.BarCheckItemVzdialenost, Me.BarSubItemNastaveniaDoprava, Me.BarCheckItemVozidlom, Me.BarCheckItemPeso, Me.BarButtonItemBodOznacit, Me.BarButtonItemBodVymazat, Me.BarButtonItemTrasaVymazat, Me.BarStaticItemMoment, Me.BarButtonItemVynulovatPoradie, Me.BarButtonItemVybrat, Me.BarButtonItemExport, Me.BarButtonItemTlac, Me.BarButtonItemPridatZastavku})
        Me.BarManagerPanelMapaBing.MaxItemId = 24
        '
        'BarPanel
        '
        Me.BarPanel.BarName = "Mapa"
        Me.BarPanel.DockCol = 0
        Me.BarPanel.DockRow = 0
        Me.BarPanel.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.BarPanel.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemVybrat), New DevExpress.XtraBars.LinkPersistInfo(Me.BarCheckItemZobrazitPlanovanie), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemVynulovatPoradie), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemMapaVycistit), New DevExpress.XtraBars.LinkPersistInfo(Me.BarSubItemNastavenia), New DevExpress.XtraBars.LinkPersistInfo(Me.BarStaticItemMoment, True), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemExport), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemTlac), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemPridatZastavku)})
        Me.BarPanel.OptionsBar.AllowQuickCustomization = False
        Me.BarPanel.OptionsBar.DisableClose = True
        Me.BarPanel.OptionsBar.DisableCustomization = True
        Me.BarPanel.OptionsBar.DrawDragBorder = False
        Me.BarPanel.OptionsBar.UseWholeRow = True
        resources.ApplyResources(Me.BarPanel, "BarPanel")
        '
        'BarButtonItemVybrat
        '
        resources.ApplyResources(Me.BarButtonItemVybrat, "BarButtonItemVybrat")
        Me.BarButtonItemVybrat.Id = 20
        Me.BarButtonItemVybrat.ImageOptions.Image = CType(resources.GetObject("BarButtonItemVybrat.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItemVybrat.ImageOptions.LargeImage = CType(resources.GetObject("BarButtonItemVybrat.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BarButtonItemVybrat.Name = "BarButtonItemVybrat"
        Me.BarButtonItemVybrat.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        Me.BarButtonItemVybrat.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        '
        'BarCheckItemZobrazitPlanovanie
        '
        Me.BarCheckItemZobrazitPlanovanie.BindableChecked = True
        resources.ApplyResources(Me.BarCheckItemZobrazitPlanovanie, "BarCheckItemZobrazitPlanovanie")
        Me.BarCheckItemZobrazitPlanovanie.Checked = True
        Me.BarCheckItemZobrazitPlanovanie.Id = 0
        Me.BarCheckItemZobrazitPlanovanie.ImageOptions.Image = CType(resources.GetObject("BarCheckItemZobrazitPlanovanie.ImageOptions.Image"), System.Drawing.Image)
        Me.BarCheckItemZobrazitPlanovanie.ImageOptions.LargeImage = CType(resources.GetObject("BarCheckItemZobrazitPlanovanie.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BarCheckItemZobrazitPlanovanie.Name = "BarCheckItemZobrazitPlanovanie"
        '
        'BarButtonItemVynulovatPoradie
        '
        resources.ApplyResources(Me.BarButtonItemVynulovatPoradie, "BarButtonItemVynulovatPoradie")
        Me.BarButtonItemVynulovatPoradie.Id = 19
        Me.BarButtonItemVynulovatPoradie.ImageOptions.Image = CType(resources.GetObject("BarButtonItemVynulovatPoradie.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItemVynulovatPoradie.ImageOptions.LargeImage = CType(resources.GetObject("BarButtonItemVynulovatPoradie.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BarButtonItemVynulovatPoradie.Name = "BarButtonItemVynulovatPoradie"
        '
        'BarButtonItemMapaVycistit
        '
        resources.ApplyResources(Me.BarButtonItemMapaVycistit, "BarButtonItemMapaVycistit")
        Me.BarButtonItemMapaVycistit.Id = 1
        Me.BarButtonItemMapaVycistit.ImageOptions.Image = CType(resources.GetObject("BarButtonItemMapaVycistit.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItemMapaVycistit.ImageOptions.LargeImage = CType(resources.GetObject("BarButtonItemMapaVycistit.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BarButtonItemMapaVycistit.Name = "BarButtonItemMapaVycistit"
        '
        'BarSubItemNastavenia
        '
        resources.ApplyResources(Me.BarSubItemNastavenia, "BarSubItemNastavenia")
        Me.BarSubItemNastavenia.Id = 2
        Me.BarSubItemNastavenia.ImageOptions.Image = CType(resources.GetObject("BarSubItemNastavenia.ImageOptions.Image"), System.Drawing.Image)
        Me.BarSubItemNastavenia.ImageOptions.LargeImage = CType(resources.GetObject("BarSubItemNastavenia.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BarSubItemNastavenia.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BarSubItemNastaveniaMapa), New DevExpress.XtraBars.LinkPersistInfo(Me.BarSubItemNastaveniaTrasa), New DevExpress.XtraBars.LinkPersistInfo(Me.BarSubItemNastaveniaDoprava)})
        Me.BarSubItemNastavenia.Name = "BarSubItemNastavenia"
        Me.BarSubItemNastavenia.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionInMenu
        '
        'BarSubItemNastaveniaMapa
        '
        resources.ApplyResources(Me.BarSubItemNastaveniaMapa, "BarSubItemNastaveniaMapa")
        Me.BarSubItemNastaveniaMapa.Id = 3
        Me.BarSubItemNastaveniaMapa.ImageOptions.Image = CType(resources.GetObject("BarSubItemNastaveniaMapa.ImageOptions.Image"), System.Drawing.Image)
        Me.BarSubItemNastaveniaMapa.ImageOptions.LargeImage = CType(resources.GetObject("BarSubItemNastaveniaMapa.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BarSubItemNastaveniaMapa.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BarCheckItemCesty), New DevExpress.XtraBars.LinkPersistInfo(Me.BarCheckItemSatelitne), New DevExpress.XtraBars.LinkPersistInfo(Me.BarCheckItemKombinovane)})
        Me.BarSubItemNastaveniaMapa.Name = "BarSubItemNastaveniaMapa"
        '
        'BarCheckItemCesty
        '
        Me.BarCheckItemCesty.BindableChecked = True
        resources.ApplyResources(Me.BarCheckItemCesty, "BarCheckItemCesty")
        Me.BarCheckItemCesty.Checked = True
        Me.BarCheckItemCesty.GroupIndex = 1
        Me.BarCheckItemCesty.Id = 4
        Me.BarCheckItemCesty.Name = "BarCheckItemCesty"
        '
        'BarCheckItemSatelitne
        '
        resources.ApplyResources(Me.BarCheckItemSatelitne, "BarCheckItemSatelitne")
        Me.BarCheckItemSatelitne.GroupIndex = 1
        Me.BarCheckItemSatelitne.Id = 5
        Me.BarCheckItemSatelitne.Name = "BarCheckItemSatelitne"
        '
        'BarCheckItemKombinovane
        '
        resources.ApplyResources(Me.BarCheckItemKombinovane, "BarCheckItemKombinovane")
        Me.BarCheckItemKombinovane.GroupIndex = 1
        Me.BarCheckItemKombinovane.Id = 6
        Me.BarCheckItemKombinovane.Name = "BarCheckItemKombinovane"
        '
        'BarSubItemNastaveniaTrasa
        '
        resources.ApplyResources(Me.BarSubItemNastaveniaTrasa, "BarSubItemNastaveniaTrasa")
        Me.BarSubItemNastaveniaTrasa.Id = 7
        Me.BarSubItemNastaveniaTrasa.ImageOptions.Image = CType(resources.GetObject("BarSubItemNastaveniaTrasa.ImageOptions.Image"), System.Drawing.Image)
        Me.BarSubItemNastaveniaTrasa.ImageOptions.LargeImage = CType(resources.GetObject("BarSubItemNastaveniaTrasa.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BarSubItemNastaveniaTrasa.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BarCheckItemRychlost), New DevExpress.XtraBars.LinkPersistInfo(Me.BarCheckItemVzdialenost)})
        Me.BarSubItemNastaveniaTrasa.Name = "BarSubItemNastaveniaTrasa"
        '
        'BarCheckItemRychlost
        '
        Me.BarCheckItemRychlost.BindableChecked = True
        resources.ApplyResources(Me.BarCheckItemRychlost, "BarCheckItemRychlost")
        Me.BarCheckItemRychlost.Checked = True
        Me.BarCheckItemRychlost.GroupIndex = 2
        Me.BarCheckItemRychlost.Id = 8
        Me.BarCheckItemRychlost.Name = "BarCheckItemRychlost"
        '
        'BarCheckItemVzdialenost
        '
        resources.ApplyResources(Me.BarCheckItemVzdialenost, "BarCheckItemVzdialenost")
        Me.BarCheckItemVzdialenost.GroupIndex = 2
        Me.BarCheckItemVzdialenost.Id = 9
        Me.BarCheckItemVzdialenost.Name = "BarCheckItemVzdialenost"
        '
        'BarSubItemNastaveniaDoprava
        '
        resources.ApplyResources(Me.BarSubItemNastaveniaDoprava, "BarSubItemNastaveniaDoprava")
        Me.BarSubItemNastaveniaDoprava.Id = 10
        Me.BarSubItemNastaveniaDoprava.ImageOptions.Image = CType(resources.GetObject("BarSubItemNastaveniaDoprava.ImageOptions.Image"), System.Drawing.Image)
        Me.BarSubItemNastaveniaDoprava.ImageOptions.LargeImage = CType(resources.GetObject("BarSubItemNastaveniaDoprava.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BarSubItemNastaveniaDoprava.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BarCheckItemVozidlom), New DevExpress.XtraBars.LinkPersistInfo(Me.BarCheckItemPeso)})
        Me.BarSubItemNastaveniaDoprava.Name = "BarSubItemNastaveniaDoprava"
        '
        'BarCheckItemVozidlom
        '
        Me.BarCheckItemVozidlom.BindableChecked = True
        resources.ApplyResources(Me.BarCheckItemVozidlom, "BarCheckItemVozidlom")
        Me.BarCheckItemVozidlom.Checked = True
        Me.BarCheckItemVozidlom.GroupIndex = 3
        Me.BarCheckItemVozidlom.Id = 11
        Me.BarCheckItemVozidlom.Name = "BarCheckItemVozidlom"
        '
        'BarCheckItemPeso
        '
        resources.ApplyResources(Me.BarCheckItemPeso, "BarCheckItemPeso")
        Me.BarCheckItemPeso.GroupIndex = 3
        Me.BarCheckItemPeso.Id = 12
        Me.BarCheckItemPeso.Name = "BarCheckItemPeso"
        '
        'BarStaticItemMoment
        '
        Me.BarStaticItemMoment.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
        resources.ApplyResources(Me.BarStaticItemMoment, "BarStaticItemMoment")
        Me.BarStaticItemMoment.Id = 18
        Me.BarStaticItemMoment.ItemAppearance.Normal.ForeColor = System.Drawing.Color.Red
        Me.BarStaticItemMoment.ItemAppearance.Normal.Options.UseForeColor = True
        Me.BarStaticItemMoment.Name = "BarStaticItemMoment"
        Me.BarStaticItemMoment.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        '
        'BarButtonItemExport
        '
        resources.ApplyResources(Me.BarButtonItemExport, "BarButtonItemExport")
        Me.BarButtonItemExport.Id = 21
        Me.BarButtonItemExport.ImageOptions.Image = CType(resources.GetObject("BarButtonItemExport.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItemExport.ImageOptions.LargeImage = CType(resources.GetObject("BarButtonItemExport.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BarButtonItemExport.Name = "BarButtonItemExport"
        '
        'BarButtonItemTlac
        '
        resources.ApplyResources(Me.BarButtonItemTlac, "BarButtonItemTlac")
        Me.BarButtonItemTlac.Id = 22
        Me.BarButtonItemTlac.ImageOptions.Image = CType(resources.GetObject("BarButtonItemTlac.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItemTlac.ImageOptions.LargeImage = CType(resources.GetObject("BarButtonItemTlac.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BarButtonItemTlac.Name = "BarButtonItemTlac"
        '
        'BarButtonItemPridatZastavku
        '
        resources.ApplyResources(Me.BarButtonItemPridatZastavku, "BarButtonItemPridatZastavku")
        Me.BarButtonItemPridatZastavku.Id = 23
        Me.BarButtonItemPridatZastavku.ImageOptions.Image = Global.ObneDor.Fw.Win.My.Resources.Resources.add_16x16
        Me.BarButtonItemPridatZastavku.Name = "BarButtonItemPridatZastavku"
        '
        'barDockControlTop
        '
        Me.barDockControlTop.CausesValidation = False
        resources.ApplyResources(Me.barDockControlTop, "barDockControlTop")
        Me.barDockControlTop.Manager = Me.BarManagerPanelMapaBing
        '
        'barDockControlBottom
        '
        Me.barDockControlBottom.CausesValidation = False
        resources.ApplyResources(Me.barDockControlBottom, "barDockControlBottom")
        Me.barDockControlBottom.Manager = Me.BarManagerPanelMapaBing
        '
        'barDockControlLeft
        '
        Me.barDockControlLeft.CausesValidation = False
        resources.ApplyResources(Me.barDockControlLeft, "barDockControlLeft")
        Me.barDockControlLeft.Manager = Me.BarManagerPanelMapaBing
        '
        'barDockControlRight
        '
        Me.barDockControlRight.CausesValidation = False
        resources.ApplyResources(Me.barDockControlRight, "barDockControlRight")
        Me.barDockControlRight.Manager = Me.BarManagerPanelMapaBing
        '
        'BarButtonItemBodOznacit
        '
        resources.ApplyResources(Me.BarButtonItemBodOznacit, "BarButtonItemBodOznacit")
        Me.BarButtonItemBodOznacit.Id = constZoom
        Me.BarButtonItemBodOznacit.ImageOptions.Image = CType(resources.GetObject("BarButtonItemBodOznacit.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItemBodOznacit.ImageOptions.LargeImage = CType(resources.GetObject("BarButtonItemBodOznacit.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BarButtonItemBodOznacit.Name = "BarButtonItemBodOznacit"
        '
        'BarButtonItemBodVymazat
        '
        resources.ApplyResources(Me.BarButtonItemBodVymazat, "BarButtonItemBodVymazat")
        Me.BarButtonItemBodVymazat.Id = 14
        Me.BarButtonItemBodVymazat.ImageOptions.Image = CType(resources.GetObject("BarButtonItemBodVymazat.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItemBodVymazat.ImageOptions.LargeImage = CType(resources.GetObject("BarButtonItemBodVymazat.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BarButtonItemBodVymazat.Name = "BarButtonItemBodVymazat"
        '
        'BarButtonItemTrasaVymazat
        '
        resources.ApplyResources(Me.BarButtonItemTrasaVymazat, "BarButtonItemTrasaVymazat")
        Me.BarButtonItemTrasaVymazat.Id = 15
        Me.BarButtonItemTrasaVymazat.ImageOptions.Image = CType(resources.GetObject("BarButtonItemTrasaVymazat.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItemTrasaVymazat.ImageOptions.LargeImage = CType(resources.GetObject("BarButtonItemTrasaVymazat.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BarButtonItemTrasaVymazat.Name = "BarButtonItemTrasaVymazat"
        '
        'cmdUp
        '
        resources.ApplyResources(Me.cmdUp, "cmdUp")
        Me.cmdUp.EnterIndex = 0
        Me.cmdUp.EnterMoveNextControl = False
        Me.cmdUp.EnterStop = False
        Me.cmdUp.ImageOptions.Image = CType(resources.GetObject("cmdUp.ImageOptions.Image"), System.Drawing.Image)
        Me.cmdUp.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleLeft
        Me.cmdUp.Name = "cmdUp"
        Me.cmdUp.PaintDisabledAsEnabled = False
        '
        'cmdDown
        '
        resources.ApplyResources(Me.cmdDown, "cmdDown")
        Me.cmdDown.EnterIndex = 0
        Me.cmdDown.EnterMoveNextControl = False
        Me.cmdDown.EnterStop = False
        Me.cmdDown.ImageOptions.Image = CType(resources.GetObject("cmdDown.ImageOptions.Image"), System.Drawing.Image)
        Me.cmdDown.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleLeft
        Me.cmdDown.Name = "cmdDown"
        Me.cmdDown.PaintDisabledAsEnabled = False
        '
        'cmdTrasaVypocitat
        '
        resources.ApplyResources(Me.cmdTrasaVypocitat, "cmdTrasaVypocitat")
        Me.cmdTrasaVypocitat.EnterIndex = 0
        Me.cmdTrasaVypocitat.EnterMoveNextControl = False
        Me.cmdTrasaVypocitat.EnterStop = False
        Me.cmdTrasaVypocitat.ImageOptions.Image = CType(resources.GetObject("cmdTrasaVypocitat.ImageOptions.Image"), System.Drawing.Image)
        Me.cmdTrasaVypocitat.Name = "cmdTrasaVypocitat"
        Me.cmdTrasaVypocitat.PaintDisabledAsEnabled = False
        '
        'cmdTrasaVymazat
        '
        resources.ApplyResources(Me.cmdTrasaVymazat, "cmdTrasaVymazat")
        Me.cmdTrasaVymazat.EnterIndex = 0
        Me.cmdTrasaVymazat.EnterMoveNextControl = False
        Me.cmdTrasaVymazat.EnterStop = False
        Me.cmdTrasaVymazat.ImageOptions.Image = CType(resources.GetObject("cmdTrasaVymazat.ImageOptions.Image"), System.Drawing.Image)
        Me.cmdTrasaVymazat.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleLeft
        Me.cmdTrasaVymazat.Name = "cmdTrasaVymazat"
        Me.cmdTrasaVymazat.PaintDisabledAsEnabled = False
        '
        'lblTrasaVzdialenost
        '
        Me.lblTrasaVzdialenost.FontAutoSize = False
        resources.ApplyResources(Me.lblTrasaVzdialenost, "lblTrasaVzdialenost")
        Me.lblTrasaVzdialenost.Name = "lblTrasaVzdialenost"
        '
        'lblTrasaCas
        '
        Me.lblTrasaCas.FontAutoSize = False
        resources.ApplyResources(Me.lblTrasaCas, "lblTrasaCas")
        Me.lblTrasaCas.Name = "lblTrasaCas"
        '
        'lblTrasaOptimalizacia
        '
        Me.lblTrasaOptimalizacia.FontAutoSize = False
        resources.ApplyResources(Me.lblTrasaOptimalizacia, "lblTrasaOptimalizacia")
        Me.lblTrasaOptimalizacia.Name = "lblTrasaOptimalizacia"
        '
        'PopupMenuPushPin
        '
        Me.PopupMenuPushPin.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemBodOznacit), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemBodVymazat, True)})
        Me.PopupMenuPushPin.Manager = Me.BarManagerPanelMapaBing
        Me.PopupMenuPushPin.Name = "PopupMenuPushPin"
        '
        'PopupMenuRoute
        '
        Me.PopupMenuRoute.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemTrasaVymazat)})
        Me.PopupMenuRoute.Manager = Me.BarManagerPanelMapaBing
        Me.PopupMenuRoute.Name = "PopupMenuRoute"
        '
        'lstVyhladat
        '
        Me.lstVyhladat.CheckOnClick = True
        resources.ApplyResources(Me.lstVyhladat, "lstVyhladat")
        Me.lstVyhladat.Name = "lstVyhladat"
        Me.lstVyhladat.ShowFocusRect = False
        '
        'GridPrechodoveBody
        '
        resources.ApplyResources(Me.GridPrechodoveBody, "GridPrechodoveBody")
        Me.GridPrechodoveBody.MainView = Me.GridViewPrechodoveBody
        Me.GridPrechodoveBody.MenuManager = Me.BarManagerPanelMapaBing
        Me.GridPrechodoveBody.Name = "GridPrechodoveBody"
        Me.GridPrechodoveBody.ShowOnlyPredefinedDetails = True
        Me.GridPrechodoveBody.UseDisabledStatePainter = False
        Me.GridPrechodoveBody.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridViewPrechodoveBody})
        '
        'GridViewPrechodoveBody
        '
        Me.GridViewPrechodoveBody.Appearance.EvenRow.Options.UseBackColor = True
        Me.GridViewPrechodoveBody.CallingControl = Nothing
        Me.GridViewPrechodoveBody.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumnPoradie, Me.GridColumnAdresa, Me.GridColumnVzdialenost, Me.GridColumnCasPrichod, Me.GridColumnCasOdchod})
        Me.GridViewPrechodoveBody.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFullFocus
        Me.GridViewPrechodoveBody.GridControl = Me.GridPrechodoveBody
        Me.GridViewPrechodoveBody.MoveHistory = GridViewMoveHistory1
        Me.GridViewPrechodoveBody.Name = "GridViewPrechodoveBody"
        Me.GridViewPrechodoveBody.Nastavovac = False
        Me.GridViewPrechodoveBody.OptionsBehavior.Editable = False
        Me.GridViewPrechodoveBody.OptionsMenu.ShowConditionalFormattingItem = True
        Me.GridViewPrechodoveBody.OptionsView.ColumnAutoWidth = False
        Me.GridViewPrechodoveBody.OptionsView.EnableAppearanceEvenRow = True
        Me.GridViewPrechodoveBody.OptionsView.ShowGroupPanel = False
        Me.GridViewPrechodoveBody.OptionsView.ShowHorizontalLines = DevExpress.Utils.DefaultBoolean.[False]
        Me.GridViewPrechodoveBody.OptionsView.ShowIndicator = False
        Me.GridViewPrechodoveBody.OptionsView.ShowVerticalLines = DevExpress.Utils.DefaultBoolean.[False]
        Me.GridViewPrechodoveBody.VirtualMasterDetailMode = VirtualMasterDetailMode.Master
        '
        'GridColumnPoradie
        '
        Me.GridColumnPoradie.AppearanceCell.Font = CType(resources.GetObject("GridColumnPoradie.AppearanceCell.Font"), System.Drawing.Font)
        Me.GridColumnPoradie.AppearanceCell.Options.UseFont = True
        Me.GridColumnPoradie.AppearanceHeader.Font = CType(resources.GetObject("GridColumnPoradie.AppearanceHeader.Font"), System.Drawing.Font)
        Me.GridColumnPoradie.AppearanceHeader.Options.UseFont = True
        resources.ApplyResources(Me.GridColumnPoradie, "GridColumnPoradie")
        Me.GridColumnPoradie.FieldName = "PoradiePushPin"
        Me.GridColumnPoradie.Name = "GridColumnPoradie"
        Me.GridColumnPoradie.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        '
        'GridColumnAdresa
        '
        Me.GridColumnAdresa.AppearanceCell.Font = CType(resources.GetObject("GridColumnAdresa.AppearanceCell.Font"), System.Drawing.Font)
        Me.GridColumnAdresa.AppearanceCell.Options.UseFont = True
        Me.GridColumnAdresa.AppearanceHeader.Font = CType(resources.GetObject("GridColumnAdresa.AppearanceHeader.Font"), System.Drawing.Font)
        Me.GridColumnAdresa.AppearanceHeader.Options.UseFont = True
        resources.ApplyResources(Me.GridColumnAdresa, "GridColumnAdresa")
        Me.GridColumnAdresa.FieldName = "AdresaPushPin"
        Me.GridColumnAdresa.Name = "GridColumnAdresa"
        Me.GridColumnAdresa.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        '
        'GridColumnVzdialenost
        '
        Me.GridColumnVzdialenost.AppearanceCell.Font = CType(resources.GetObject("GridColumnVzdialenost.AppearanceCell.Font"), System.Drawing.Font)
        Me.GridColumnVzdialenost.AppearanceCell.Options.UseFont = True
        Me.GridColumnVzdialenost.AppearanceCell.Options.UseTextOptions = True
        Me.GridColumnVzdialenost.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.GridColumnVzdialenost.AppearanceHeader.Font = CType(resources.GetObject("GridColumnVzdialenost.AppearanceHeader.Font"), System.Drawing.Font)
        Me.GridColumnVzdialenost.AppearanceHeader.Options.UseFont = True
        Me.GridColumnVzdialenost.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumnVzdialenost.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        resources.ApplyResources(Me.GridColumnVzdialenost, "GridColumnVzdialenost")
        Me.GridColumnVzdialenost.FieldName = "VzdialenostPushPin"
        Me.GridColumnVzdialenost.Name = "GridColumnVzdialenost"
        Me.GridColumnVzdialenost.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        '
        'GridColumnCasPrichod
        '
        Me.GridColumnCasPrichod.AppearanceCell.Font = CType(resources.GetObject("GridColumnCasPrichod.AppearanceCell.Font"), System.Drawing.Font)
        Me.GridColumnCasPrichod.AppearanceCell.Options.UseFont = True
        Me.GridColumnCasPrichod.AppearanceHeader.Font = CType(resources.GetObject("GridColumnCasPrichod.AppearanceHeader.Font"), System.Drawing.Font)
        Me.GridColumnCasPrichod.AppearanceHeader.Options.UseFont = True
        resources.ApplyResources(Me.GridColumnCasPrichod, "GridColumnCasPrichod")
        Me.GridColumnCasPrichod.FieldName = "CasPrichodPushPin"
        Me.GridColumnCasPrichod.Name = "GridColumnCasPrichod"
        Me.GridColumnCasPrichod.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        '
        'GridColumnCasOdchod
        '
        Me.GridColumnCasOdchod.AppearanceCell.Font = CType(resources.GetObject("GridColumnCasOdchod.AppearanceCell.Font"), System.Drawing.Font)
        Me.GridColumnCasOdchod.AppearanceCell.Options.UseFont = True
        Me.GridColumnCasOdchod.AppearanceHeader.Font = CType(resources.GetObject("GridColumnCasOdchod.AppearanceHeader.Font"), System.Drawing.Font)
        Me.GridColumnCasOdchod.AppearanceHeader.Options.UseFont = True
        resources.ApplyResources(Me.GridColumnCasOdchod, "GridColumnCasOdchod")
        Me.GridColumnCasOdchod.FieldName = "CasOdchodPushPin"
        Me.GridColumnCasOdchod.Name = "GridColumnCasOdchod"
        Me.GridColumnCasOdchod.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        '
        'uPanelMapaBing
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.GridPrechodoveBody)
        Me.Controls.Add(Me.lstVyhladat)
        Me.Controls.Add(Me.lblTrasaOptimalizacia)
        Me.Controls.Add(Me.lblTrasaCas)
        Me.Controls.Add(Me.lblTrasaVzdialenost)
        Me.Controls.Add(Me.cmdTrasaVymazat)
        Me.Controls.Add(Me.cmdTrasaVypocitat)
        Me.Controls.Add(Me.cmdDown)
        Me.Controls.Add(Me.cmdUp)
        Me.Controls.Add(Me.ButtonEditVyhladat)
        Me.Controls.Add(Me.Mapa)
        Me.Controls.Add(Me.barDockControlLeft)
        Me.Controls.Add(Me.barDockControlRight)
        Me.Controls.Add(Me.barDockControlBottom)
        Me.Controls.Add(Me.barDockControlTop)
        Me.Name = "uPanelMapaBing"
        CType(Me.ButtonEditVyhladat.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Mapa, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BarManagerPanelMapaBing, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PopupMenuPushPin, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PopupMenuRoute, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lstVyhladat, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridPrechodoveBody, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridViewPrechodoveBody, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
