Namespace EcoSun.Win.Fenrevel
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class uPanelGridShopDennaUzavierka
    Inherits ObneDor.EcoSun.Win.Fenrevel.uPanelGridShopFiscal

    'UserControl overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(uPanelGridShopDennaUzavierka))
        Me.BarButtonItemDennaUzavierkaPriebezna = New DevExpress.XtraBars.BarButtonItem()
        Me.BarSubItemDuplikat = New DevExpress.XtraBars.BarSubItem()
        Me.BarButtonItemDuplikatTlacit = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemDuplikatZobrazit = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemIntervalovaUzavierka = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemOasisKontrola = New DevExpress.XtraBars.BarButtonItem()
        Me.BarHeaderItemOASIS = New DevExpress.XtraBars.BarHeaderItem()
        Me.BarButtonItemOasisOprava = New DevExpress.XtraBars.BarButtonItem()
        Me.BarHeaderItemUzavierky = New DevExpress.XtraBars.BarHeaderItem()
        Me.BarHeaderItemRozne = New DevExpress.XtraBars.BarHeaderItem()
        Me.BarSubItemRemote = New DevExpress.XtraBars.BarSubItem()
        Me.BarButtonItemRemoteOdoslat = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemRemoteKontrola = New DevExpress.XtraBars.BarButtonItem()
        Me.BarSubItemExport = New DevExpress.XtraBars.BarSubItem()
        Me.BarButtonItemExportPolozkyOasisDBF = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemPlatobnyTerminalMedzisucet = New DevExpress.XtraBars.BarButtonItem()
        Me.BarHeaderItemZasuvka = New DevExpress.XtraBars.BarHeaderItem()
        Me.BarButtonItemZasuvkaStav = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemZasuvkaStavUzavierka = New DevExpress.XtraBars.BarButtonItem()
        CType(Me.BarManagerGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridControl, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BPopupMenuGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BPopupMenuMail, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BPopupMenuNovyCopy, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BarDKP
        '
        Me.BarDKP.OptionsBar.AllowRename = True
        '
        'BarManagerGrid
        '
        Me.BarManagerGrid.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.BarButtonItemDennaUzavierkaPriebezna, Me.BarSubItemDuplikat, Me.BarButtonItemDuplikatTlacit, Me.BarButtonItemDuplikatZobrazit, Me.BarButtonItemIntervalovaUzavierka, Me.BarButtonItemOasisKontrola, Me.BarHeaderItemOASIS, Me.BarButtonItemOasisOprava, Me.BarHeaderItemUzavierky, Me.BarHeaderItemRozne, Me.BarSubItemRemote, Me.BarButtonItemRemoteOdoslat, Me.BarButtonItemRemoteKontrola, Me.BarSubItemExport, Me.BarButtonItemExportPolozkyOasisDBF, Me.BarButtonItemPlatobnyTerminalMedzisucet, Me.BarHeaderItemZasuvka, Me.BarButtonItemZasuvkaStav, Me.BarButtonItemZasuvkaStavUzavierka})
        Me.BarManagerGrid.MaxItemId = 104
        '
        'BarHlavny
        '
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
        Me.GridControl.Size = New System.Drawing.Size(948, 337)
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
        CType(Me.BarCheckItemFilter.ImageOptions, DevExpress.XtraBars.BarItemImageOptions).Image = CType(resources.GetObject("BarCheckItemFilter.ImageOptions.Image"), System.Drawing.Image)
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
        Me.BarSubItemFunkcieBase.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BarHeaderItemUzavierky), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemDennaUzavierkaPriebezna), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemIntervalovaUzavierka), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemPlatobnyTerminalMedzisucet), New DevExpress.XtraBars.LinkPersistInfo(Me.BarHeaderItemZasuvka), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemZasuvkaStav), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemZasuvkaStavUzavierka), New DevExpress.XtraBars.LinkPersistInfo(Me.BarHeaderItemOASIS), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemOasisKontrola), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemOasisOprava), New DevExpress.XtraBars.LinkPersistInfo(Me.BarSubItemRemote), New DevExpress.XtraBars.LinkPersistInfo(Me.BarHeaderItemRozne), New DevExpress.XtraBars.LinkPersistInfo(Me.BarSubItemDuplikat), New DevExpress.XtraBars.LinkPersistInfo(Me.BarSubItemExport)})
        '
        'BarButtonItemPrezeranie
        '
        Me.BarButtonItemPrezeranie.ImageOptions.Image = CType(resources.GetObject("BarButtonItemPrezeranie.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItemPrezeranie.ImageOptions.LargeImage = CType(resources.GetObject("BarButtonItemPrezeranie.ImageOptions.LargeImage"), System.Drawing.Image)
        '
        'BarCheckItemQuickSearch
        '
        CType(Me.BarCheckItemQuickSearch.ImageOptions, DevExpress.XtraBars.BarItemImageOptions).Image = CType(resources.GetObject("BarCheckItemQuickSearch.ImageOptions.Image"), System.Drawing.Image)
        CType(Me.BarCheckItemQuickSearch.ImageOptions, DevExpress.XtraBars.BarItemImageOptions).LargeImage = CType(resources.GetObject("BarCheckItemQuickSearch.ImageOptions.LargeImage"), System.Drawing.Image)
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
        'BarButtonItemDennaUzavierkaPriebezna
        '
        Me.BarButtonItemDennaUzavierkaPriebezna.Caption = "Prehľadová denná uzávierka"
        Me.BarButtonItemDennaUzavierkaPriebezna.Id = 83
        Me.BarButtonItemDennaUzavierkaPriebezna.ImageOptions.Image = CType(resources.GetObject("BarButtonItemDennaUzavierkaPriebezna.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItemDennaUzavierkaPriebezna.ImageOptions.LargeImage = CType(resources.GetObject("BarButtonItemDennaUzavierkaPriebezna.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BarButtonItemDennaUzavierkaPriebezna.Name = "BarButtonItemDennaUzavierkaPriebezna"
        '
        'BarSubItemDuplikat
        '
        Me.BarSubItemDuplikat.Caption = "Duplikát"
        Me.BarSubItemDuplikat.Id = 84
        Me.BarSubItemDuplikat.ImageOptions.Image = CType(resources.GetObject("BarSubItemDuplikat.ImageOptions.Image"), System.Drawing.Image)
        Me.BarSubItemDuplikat.ImageOptions.LargeImage = CType(resources.GetObject("BarSubItemDuplikat.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BarSubItemDuplikat.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemDuplikatTlacit), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemDuplikatZobrazit)})
        Me.BarSubItemDuplikat.Name = "BarSubItemDuplikat"
        '
        'BarButtonItemDuplikatTlacit
        '
        Me.BarButtonItemDuplikatTlacit.Caption = "Tlačiť"
        Me.BarButtonItemDuplikatTlacit.Id = 85
        Me.BarButtonItemDuplikatTlacit.ImageOptions.Image = CType(resources.GetObject("BarButtonItemDuplikatTlacit.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItemDuplikatTlacit.ImageOptions.LargeImage = CType(resources.GetObject("BarButtonItemDuplikatTlacit.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BarButtonItemDuplikatTlacit.Name = "BarButtonItemDuplikatTlacit"
        '
        'BarButtonItemDuplikatZobrazit
        '
        Me.BarButtonItemDuplikatZobrazit.Caption = "Zobraziť"
        Me.BarButtonItemDuplikatZobrazit.Id = 86
        Me.BarButtonItemDuplikatZobrazit.ImageOptions.Image = CType(resources.GetObject("BarButtonItemDuplikatZobrazit.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItemDuplikatZobrazit.ImageOptions.LargeImage = CType(resources.GetObject("BarButtonItemDuplikatZobrazit.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BarButtonItemDuplikatZobrazit.Name = "BarButtonItemDuplikatZobrazit"
        '
        'BarButtonItemIntervalovaUzavierka
        '
        Me.BarButtonItemIntervalovaUzavierka.Caption = "Intervalová uzávierka"
        Me.BarButtonItemIntervalovaUzavierka.Id = 87
        Me.BarButtonItemIntervalovaUzavierka.ImageOptions.Image = CType(resources.GetObject("BarButtonItemIntervalovaUzavierka.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItemIntervalovaUzavierka.ImageOptions.LargeImage = CType(resources.GetObject("BarButtonItemIntervalovaUzavierka.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BarButtonItemIntervalovaUzavierka.Name = "BarButtonItemIntervalovaUzavierka"
        '
        'BarButtonItemOasisKontrola
        '
        Me.BarButtonItemOasisKontrola.Caption = "Kontrola dokladov"
        Me.BarButtonItemOasisKontrola.Id = 88
        Me.BarButtonItemOasisKontrola.ImageOptions.Image = CType(resources.GetObject("BarButtonItemOasisKontrola.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItemOasisKontrola.ImageOptions.LargeImage = CType(resources.GetObject("BarButtonItemOasisKontrola.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BarButtonItemOasisKontrola.Name = "BarButtonItemOasisKontrola"
        '
        'BarHeaderItemOASIS
        '
        Me.BarHeaderItemOASIS.Caption = "OASIS"
        Me.BarHeaderItemOASIS.Id = 89
        Me.BarHeaderItemOASIS.Name = "BarHeaderItemOASIS"
        '
        'BarButtonItemOasisOprava
        '
        Me.BarButtonItemOasisOprava.Caption = "Oprava dokladu"
        Me.BarButtonItemOasisOprava.Id = 90
        Me.BarButtonItemOasisOprava.ImageOptions.Image = CType(resources.GetObject("BarButtonItemOasisOprava.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItemOasisOprava.ImageOptions.LargeImage = CType(resources.GetObject("BarButtonItemOasisOprava.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BarButtonItemOasisOprava.Name = "BarButtonItemOasisOprava"
        '
        'BarHeaderItemUzavierky
        '
        Me.BarHeaderItemUzavierky.Caption = "Uzávierky"
        Me.BarHeaderItemUzavierky.Id = 91
        Me.BarHeaderItemUzavierky.Name = "BarHeaderItemUzavierky"
        '
        'BarHeaderItemRozne
        '
        Me.BarHeaderItemRozne.Caption = "Rôzne"
        Me.BarHeaderItemRozne.Id = 92
        Me.BarHeaderItemRozne.Name = "BarHeaderItemRozne"
        '
        'BarSubItemRemote
        '
        Me.BarSubItemRemote.Caption = "Centrála"
        Me.BarSubItemRemote.Id = 93
        Me.BarSubItemRemote.ImageOptions.Image = CType(resources.GetObject("BarSubItemRemote.ImageOptions.Image"), System.Drawing.Image)
        Me.BarSubItemRemote.ImageOptions.LargeImage = CType(resources.GetObject("BarSubItemRemote.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BarSubItemRemote.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemRemoteOdoslat), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemRemoteKontrola)})
        Me.BarSubItemRemote.Name = "BarSubItemRemote"
        '
        'BarButtonItemRemoteOdoslat
        '
        Me.BarButtonItemRemoteOdoslat.Caption = "Odoslať doklad"
        Me.BarButtonItemRemoteOdoslat.Id = 94
        Me.BarButtonItemRemoteOdoslat.ImageOptions.Image = CType(resources.GetObject("BarButtonItemRemoteOdoslat.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItemRemoteOdoslat.ImageOptions.LargeImage = CType(resources.GetObject("BarButtonItemRemoteOdoslat.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BarButtonItemRemoteOdoslat.Name = "BarButtonItemRemoteOdoslat"
        '
        'BarButtonItemRemoteKontrola
        '
        Me.BarButtonItemRemoteKontrola.Caption = "Kontrola dokladov"
        Me.BarButtonItemRemoteKontrola.Id = 95
        Me.BarButtonItemRemoteKontrola.ImageOptions.Image = CType(resources.GetObject("BarButtonItemRemoteKontrola.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItemRemoteKontrola.ImageOptions.LargeImage = CType(resources.GetObject("BarButtonItemRemoteKontrola.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BarButtonItemRemoteKontrola.Name = "BarButtonItemRemoteKontrola"
        '
        'BarSubItemExport
        '
        Me.BarSubItemExport.Caption = "Export"
        Me.BarSubItemExport.Id = 96
        Me.BarSubItemExport.ImageOptions.Image = CType(resources.GetObject("BarSubItemExport.ImageOptions.Image"), System.Drawing.Image)
        Me.BarSubItemExport.ImageOptions.LargeImage = CType(resources.GetObject("BarSubItemExport.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BarSubItemExport.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemExportPolozkyOasisDBF)})
        Me.BarSubItemExport.Name = "BarSubItemExport"
        '
        'BarButtonItemExportPolozkyOasisDBF
        '
        Me.BarButtonItemExportPolozkyOasisDBF.Caption = "Položky OASIS dokladu do DBF"
        Me.BarButtonItemExportPolozkyOasisDBF.Id = 97
        Me.BarButtonItemExportPolozkyOasisDBF.ImageOptions.Image = CType(resources.GetObject("BarButtonItemExportPolozkyOasisDBF.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItemExportPolozkyOasisDBF.ImageOptions.LargeImage = CType(resources.GetObject("BarButtonItemExportPolozkyOasisDBF.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BarButtonItemExportPolozkyOasisDBF.Name = "BarButtonItemExportPolozkyOasisDBF"
        '
        'BarButtonItemPlatobnyTerminalMedzisucet
        '
        Me.BarButtonItemPlatobnyTerminalMedzisucet.Caption = "Medzisúčet platobného terminálu"
        Me.BarButtonItemPlatobnyTerminalMedzisucet.Id = 99
        Me.BarButtonItemPlatobnyTerminalMedzisucet.ImageOptions.Image = CType(resources.GetObject("BarButtonItemPlatobnyTerminalMedzisucet.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItemPlatobnyTerminalMedzisucet.ImageOptions.LargeImage = CType(resources.GetObject("BarButtonItemPlatobnyTerminalMedzisucet.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BarButtonItemPlatobnyTerminalMedzisucet.Name = "BarButtonItemPlatobnyTerminalMedzisucet"
        '
        'BarHeaderItemZasuvka
        '
        Me.BarHeaderItemZasuvka.Caption = "Zásuvka"
        Me.BarHeaderItemZasuvka.Id = 101
        Me.BarHeaderItemZasuvka.Name = "BarHeaderItemZasuvka"
        '
        'BarButtonItemZasuvkaStav
        '
        Me.BarButtonItemZasuvkaStav.Caption = "Stav zásuvky"
        Me.BarButtonItemZasuvkaStav.Id = 102
        Me.BarButtonItemZasuvkaStav.ImageOptions.Image = My.Resources.Resources.zasuvka16
        Me.BarButtonItemZasuvkaStav.Name = "BarButtonItemZasuvkaStav"
        '
        'BarButtonItemZasuvkaStavUzavierka
        '
        Me.BarButtonItemZasuvkaStavUzavierka.Caption = "Stav zásuvky v danej uzávierke"
        Me.BarButtonItemZasuvkaStavUzavierka.Id = 103
        Me.BarButtonItemZasuvkaStavUzavierka.ImageOptions.Image = My.Resources.Resources.zasuvka16
        Me.BarButtonItemZasuvkaStavUzavierka.Name = "BarButtonItemZasuvkaStavUzavierka"
        '
        'uPanelGridShopDennaUzavierka
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.Name = "uPanelGridShopDennaUzavierka"
        CType(Me.BarManagerGrid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridControl, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BPopupMenuGrid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BPopupMenuMail, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BPopupMenuNovyCopy, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents BarButtonItemDennaUzavierkaPriebezna As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarSubItemDuplikat As DevExpress.XtraBars.BarSubItem
    Friend WithEvents BarButtonItemDuplikatTlacit As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemDuplikatZobrazit As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemIntervalovaUzavierka As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemOasisKontrola As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarHeaderItemOASIS As DevExpress.XtraBars.BarHeaderItem
    Friend WithEvents BarButtonItemOasisOprava As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarHeaderItemUzavierky As DevExpress.XtraBars.BarHeaderItem
    Friend WithEvents BarHeaderItemRozne As DevExpress.XtraBars.BarHeaderItem
    Friend WithEvents BarSubItemRemote As DevExpress.XtraBars.BarSubItem
    Friend WithEvents BarButtonItemRemoteOdoslat As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemRemoteKontrola As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarSubItemExport As DevExpress.XtraBars.BarSubItem
    Friend WithEvents BarButtonItemExportPolozkyOasisDBF As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemPlatobnyTerminalMedzisucet As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarHeaderItemZasuvka As DevExpress.XtraBars.BarHeaderItem
    Friend WithEvents BarButtonItemZasuvkaStav As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemZasuvkaStavUzavierka As DevExpress.XtraBars.BarButtonItem

End Class
End Namespace
