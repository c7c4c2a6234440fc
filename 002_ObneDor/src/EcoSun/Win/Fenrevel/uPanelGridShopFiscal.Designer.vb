Namespace EcoSun.Win.Fenrevel
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class uPanelGridShopFiscal
    Inherits Global.ObneDor.Fw.Win.uPanelGrid

    'UserControl-Formular überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Wird vom Windows Form-Designer benötigt.
    Private components As System.ComponentModel.IContainer

    'Hinweis: Die folgende EinzelFun ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(uPanelGridShopFiscal))
        Dim SuperToolTip35 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem3 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem3 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip36 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem4 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem4 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip37 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem5 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem5 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Me.BarDKP = New DevExpress.XtraBars.Bar()
        Me.BarEditItemBlockyDKPFilter = New DevExpress.XtraBars.BarEditItem()
        Me.RepositoryItemComboBoxBlockyDKPFilter = New DevExpress.XtraEditors.Repository.RepositoryItemComboBox()
        Me.BarStaticItemDKP = New DevExpress.XtraBars.BarStaticItem()
        Me.BarSubItemFM = New DevExpress.XtraBars.BarSubItem()
        Me.BarHeaderItemPripojenie = New DevExpress.XtraBars.BarHeaderItem()
        Me.BarButtonItemFMInicializacia = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemFMOdpojenie = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemFMRestart = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemFMReset = New DevExpress.XtraBars.BarButtonItem()
        Me.BarHeaderItemEKasa = New DevExpress.XtraBars.BarHeaderItem()
        Me.BarButtonItemEKasaZobrazitDoklady = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemEKasaZobrazitNeodoslane = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemEKasaZobrazitDenneUzavierky = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemEKasaHlaseniePolohy = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemEKasaNahratAU = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemEKasaTlacStatus = New DevExpress.XtraBars.BarButtonItem()
        Me.BarHeaderItemFunkcie = New DevExpress.XtraBars.BarHeaderItem()
        Me.BarButtonItemTrening = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemDemo = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemOtvoritZasuvku = New DevExpress.XtraBars.BarButtonItem()
        Me.BarHeaderItemInformacie = New DevExpress.XtraBars.BarHeaderItem()
        Me.BarButtonItemInformacieStav = New DevExpress.XtraBars.BarButtonItem()
        Me.BarHeaderItemServis = New DevExpress.XtraBars.BarHeaderItem()
        Me.BarButtonItemMiniPredaj = New DevExpress.XtraBars.BarButtonItem()
        CType(Me.BarManagerGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridControl, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BPopupMenuGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BPopupMenuMail, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BPopupMenuNovyCopy, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemComboBoxBlockyDKPFilter, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BarManagerGrid
        '
        Me.BarManagerGrid.Bars.AddRange(New DevExpress.XtraBars.Bar() {Me.BarDKP})
        Me.BarManagerGrid.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.BarEditItemBlockyDKPFilter, Me.BarStaticItemDKP, Me.BarSubItemFM, Me.BarButtonItemFMInicializacia, Me.BarButtonItemFMOdpojenie, Me.BarButtonItemFMRestart, Me.BarButtonItemFMReset, Me.BarButtonItemInformacieStav, Me.BarHeaderItemPripojenie, Me.BarHeaderItemInformacie, Me.BarHeaderItemServis, Me.BarButtonItemMiniPredaj, Me.BarButtonItemTrening, Me.BarHeaderItemFunkcie, Me.BarButtonItemOtvoritZasuvku, Me.BarButtonItemDemo, Me.BarHeaderItemEKasa, Me.BarButtonItemEKasaZobrazitNeodoslane, Me.BarButtonItemEKasaTlacStatus, Me.BarButtonItemEKasaZobrazitDoklady, Me.BarButtonItemEKasaZobrazitDenneUzavierky, Me.BarButtonItemEKasaHlaseniePolohy, Me.BarButtonItemEKasaNahratAU})
        Me.BarManagerGrid.MaxItemId = 101
        Me.BarManagerGrid.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemComboBoxBlockyDKPFilter})
        '
        'BarHlavny
        '
        Me.BarHlavny.DockRow = 0
        Me.BarHlavny.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BarSubItemFM)})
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
        Me.GridControl.EmbeddedNavigator.TextLocation = DevExpress.XtraEditors.NavigatorButtonsTextLocation.Center
        Me.GridControl.EmbeddedNavigator.ToolTipIconType = DevExpress.Utils.ToolTipIconType.None
        Me.GridControl.Location = New System.Drawing.Point(0, 65)
        Me.GridControl.Size = New System.Drawing.Size(948, 323)
        '
        'BarButtonItemPohladyUlozitAktualny
        '
        Me.BarButtonItemPohladyUlozitAktualny.ImageOptions.Image = CType(resources.GetObject("BarButtonItemPohladyUlozitAktualny.ImageOptions.Image"), System.Drawing.Image)
        '
        'Bar2
        '
        Me.Bar2.DockRow = 1
        Me.Bar2.Text = "Výber"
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
        'BarDKP
        '
        Me.BarDKP.BarName = "DKP"
        Me.BarDKP.DockCol = 1
        Me.BarDKP.DockRow = 1
        Me.BarDKP.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.BarDKP.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BarEditItemBlockyDKPFilter), New DevExpress.XtraBars.LinkPersistInfo(Me.BarStaticItemDKP)})
        Me.BarDKP.Offset = 205
        Me.BarDKP.OptionsBar.AllowRename = True
        Me.BarDKP.Text = "DKP"
        Me.BarDKP.Visible = False
        '
        'BarEditItemBlockyDKPFilter
        '
        Me.BarEditItemBlockyDKPFilter.Caption = "Filter DKP"
        Me.BarEditItemBlockyDKPFilter.Edit = Me.RepositoryItemComboBoxBlockyDKPFilter
        Me.BarEditItemBlockyDKPFilter.EditValue = "Všetky"
        Me.BarEditItemBlockyDKPFilter.EditWidth = 140
        Me.BarEditItemBlockyDKPFilter.Id = 77
        Me.BarEditItemBlockyDKPFilter.Name = "BarEditItemBlockyDKPFilter"
        ToolTipTitleItem3.Appearance.Image = CType(resources.GetObject("resource.Image"), System.Drawing.Image)
        ToolTipTitleItem3.Appearance.Options.UseImage = True
        ToolTipTitleItem3.ImageOptions.Image = CType(resources.GetObject("resource.Image1"), System.Drawing.Image)
        ToolTipTitleItem3.Text = "Filter DKP"
        ToolTipItem3.LeftIndent = 6
        ToolTipItem3.Text = "Zobrazenie dát rôznych fiškálnych poklaní"
        SuperToolTip35.Items.Add(ToolTipTitleItem3)
        SuperToolTip35.Items.Add(ToolTipItem3)
        Me.BarEditItemBlockyDKPFilter.SuperTip = SuperToolTip35
        '
        'RepositoryItemComboBoxBlockyDKPFilter
        '
        Me.RepositoryItemComboBoxBlockyDKPFilter.AutoHeight = False
        Me.RepositoryItemComboBoxBlockyDKPFilter.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemComboBoxBlockyDKPFilter.Items.AddRange(New Object() {"Všetky"})
        Me.RepositoryItemComboBoxBlockyDKPFilter.Name = "RepositoryItemComboBoxBlockyDKPFilter"
        Me.RepositoryItemComboBoxBlockyDKPFilter.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
        '
        'BarStaticItemDKP
        '
        Me.BarStaticItemDKP.Caption = "DKP: 1234567890123456"
        Me.BarStaticItemDKP.Id = 78
        Me.BarStaticItemDKP.Name = "BarStaticItemDKP"
        ToolTipTitleItem4.Appearance.Image = My.Resources.Resources.fiskalne_pokladne16
        ToolTipTitleItem4.Appearance.Options.UseImage = True
        ToolTipTitleItem4.ImageOptions.Image = My.Resources.Resources.fiskalne_pokladne16
        ToolTipTitleItem4.Text = "DKP"
        ToolTipItem4.LeftIndent = 6
        ToolTipItem4.Text = "Aktívna fiškálna tlačiareň"
        SuperToolTip36.Items.Add(ToolTipTitleItem4)
        SuperToolTip36.Items.Add(ToolTipItem4)
        Me.BarStaticItemDKP.SuperTip = SuperToolTip36
        '
        'BarSubItemFM
        '
        Me.BarSubItemFM.Caption = "Fiškálna tlačiareň"
        Me.BarSubItemFM.Id = 80
        Me.BarSubItemFM.ImageOptions.Image = My.Resources.Resources.fiskalne_pokladne16
        Me.BarSubItemFM.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BarHeaderItemPripojenie), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemFMInicializacia), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemFMOdpojenie), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemFMRestart), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemFMReset), New DevExpress.XtraBars.LinkPersistInfo(Me.BarHeaderItemEKasa), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemEKasaZobrazitDoklady), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemEKasaZobrazitNeodoslane), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemEKasaZobrazitDenneUzavierky), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemEKasaHlaseniePolohy), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemEKasaTlacStatus), New DevExpress.XtraBars.LinkPersistInfo(Me.BarHeaderItemFunkcie), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemTrening), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemDemo), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemOtvoritZasuvku), New DevExpress.XtraBars.LinkPersistInfo(Me.BarHeaderItemInformacie), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemInformacieStav), New DevExpress.XtraBars.LinkPersistInfo(Me.BarHeaderItemServis), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemMiniPredaj), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemEKasaNahratAU)})
        Me.BarSubItemFM.Name = "BarSubItemFM"
        Me.BarSubItemFM.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionInMenu
        ToolTipTitleItem5.Appearance.Image = My.Resources.Resources.fiskalne_pokladne16
        ToolTipTitleItem5.Appearance.Options.UseImage = True
        ToolTipTitleItem5.ImageOptions.Image = My.Resources.Resources.fiskalne_pokladne16
        ToolTipTitleItem5.Text = "Fiškálna tlačiareň"
        ToolTipItem5.LeftIndent = 6
        ToolTipItem5.Text = "Ovládanie HW"
        SuperToolTip37.Items.Add(ToolTipTitleItem5)
        SuperToolTip37.Items.Add(ToolTipItem5)
        Me.BarSubItemFM.SuperTip = SuperToolTip37
        '
        'BarHeaderItemPripojenie
        '
        Me.BarHeaderItemPripojenie.Caption = "Pripojenie"
        Me.BarHeaderItemPripojenie.Id = 86
        Me.BarHeaderItemPripojenie.Name = "BarHeaderItemPripojenie"
        '
        'BarButtonItemFMInicializacia
        '
        Me.BarButtonItemFMInicializacia.Caption = "Inicializácia"
        Me.BarButtonItemFMInicializacia.Id = 81
        Me.BarButtonItemFMInicializacia.ImageOptions.Image = CType(resources.GetObject("BarButtonItemFMInicializacia.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItemFMInicializacia.ImageOptions.LargeImage = CType(resources.GetObject("BarButtonItemFMInicializacia.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BarButtonItemFMInicializacia.Name = "BarButtonItemFMInicializacia"
        '
        'BarButtonItemFMOdpojenie
        '
        Me.BarButtonItemFMOdpojenie.Caption = "Odpojenie"
        Me.BarButtonItemFMOdpojenie.Id = 82
        Me.BarButtonItemFMOdpojenie.ImageOptions.Image = CType(resources.GetObject("BarButtonItemFMOdpojenie.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItemFMOdpojenie.ImageOptions.LargeImage = CType(resources.GetObject("BarButtonItemFMOdpojenie.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BarButtonItemFMOdpojenie.Name = "BarButtonItemFMOdpojenie"
        '
        'BarButtonItemFMRestart
        '
        Me.BarButtonItemFMRestart.Caption = "Reštart"
        Me.BarButtonItemFMRestart.Id = 83
        Me.BarButtonItemFMRestart.ImageOptions.Image = CType(resources.GetObject("BarButtonItemFMRestart.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItemFMRestart.ImageOptions.LargeImage = CType(resources.GetObject("BarButtonItemFMRestart.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BarButtonItemFMRestart.Name = "BarButtonItemFMRestart"
        '
        'BarButtonItemFMReset
        '
        Me.BarButtonItemFMReset.Caption = "Reset"
        Me.BarButtonItemFMReset.Id = 84
        Me.BarButtonItemFMReset.ImageOptions.Image = CType(resources.GetObject("BarButtonItemFMReset.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItemFMReset.ImageOptions.LargeImage = CType(resources.GetObject("BarButtonItemFMReset.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BarButtonItemFMReset.Name = "BarButtonItemFMReset"
        '
        'BarHeaderItemEKasa
        '
        Me.BarHeaderItemEKasa.Caption = "eKasa"
        Me.BarHeaderItemEKasa.Id = 94
        Me.BarHeaderItemEKasa.Name = "BarHeaderItemEKasa"
        '
        'BarButtonItemEKasaZobrazitDoklady
        '
        Me.BarButtonItemEKasaZobrazitDoklady.Caption = "Zobraziť dnešné doklady"
        Me.BarButtonItemEKasaZobrazitDoklady.Id = 97
        Me.BarButtonItemEKasaZobrazitDoklady.ImageOptions.Image = CType(resources.GetObject("BarButtonItemEKasaZobrazitDoklady.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItemEKasaZobrazitDoklady.ImageOptions.LargeImage = CType(resources.GetObject("BarButtonItemEKasaZobrazitDoklady.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BarButtonItemEKasaZobrazitDoklady.Name = "BarButtonItemEKasaZobrazitDoklady"
        '
        'BarButtonItemEKasaZobrazitNeodoslane
        '
        Me.BarButtonItemEKasaZobrazitNeodoslane.Caption = "Zobraziť neodoslané doklady"
        Me.BarButtonItemEKasaZobrazitNeodoslane.Id = 95
        Me.BarButtonItemEKasaZobrazitNeodoslane.ImageOptions.Image = CType(resources.GetObject("BarButtonItemEKasaZobrazitNeodoslane.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItemEKasaZobrazitNeodoslane.ImageOptions.LargeImage = CType(resources.GetObject("BarButtonItemEKasaZobrazitNeodoslane.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BarButtonItemEKasaZobrazitNeodoslane.Name = "BarButtonItemEKasaZobrazitNeodoslane"
        '
        'BarButtonItemEKasaZobrazitDenneUzavierky
        '
        Me.BarButtonItemEKasaZobrazitDenneUzavierky.Caption = "Zobraziť denné predaje"
        Me.BarButtonItemEKasaZobrazitDenneUzavierky.Id = 98
        Me.BarButtonItemEKasaZobrazitDenneUzavierky.ImageOptions.Image = CType(resources.GetObject("BarButtonItemEKasaZobrazitDenneUzavierky.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItemEKasaZobrazitDenneUzavierky.ImageOptions.LargeImage = CType(resources.GetObject("BarButtonItemEKasaZobrazitDenneUzavierky.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BarButtonItemEKasaZobrazitDenneUzavierky.Name = "BarButtonItemEKasaZobrazitDenneUzavierky"
        '
        'BarButtonItemEKasaHlaseniePolohy
        '
        Me.BarButtonItemEKasaHlaseniePolohy.Caption = "Hlásenie polohy"
        Me.BarButtonItemEKasaHlaseniePolohy.Id = 99
        Me.BarButtonItemEKasaHlaseniePolohy.ImageOptions.Image = CType(resources.GetObject("BarButtonItemEKasaHlaseniePolohy.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItemEKasaHlaseniePolohy.ImageOptions.LargeImage = CType(resources.GetObject("BarButtonItemEKasaHlaseniePolohy.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BarButtonItemEKasaHlaseniePolohy.Name = "BarButtonItemEKasaHlaseniePolohy"
        '
        'BarButtonItemEKasaNahratAU
        '
        Me.BarButtonItemEKasaNahratAU.Caption = "Nahrať autentifikačné údaje"
        Me.BarButtonItemEKasaNahratAU.Id = 100
        Me.BarButtonItemEKasaNahratAU.ImageOptions.Image = CType(resources.GetObject("BarButtonItemEKasaNahratAU.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItemEKasaNahratAU.ImageOptions.LargeImage = CType(resources.GetObject("BarButtonItemEKasaNahratAU.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BarButtonItemEKasaNahratAU.Name = "BarButtonItemEKasaNahratAU"
        '
        'BarButtonItemEKasaTlacStatus
        '
        Me.BarButtonItemEKasaTlacStatus.Caption = "Vytlačiť status"
        Me.BarButtonItemEKasaTlacStatus.Id = 96
        Me.BarButtonItemEKasaTlacStatus.ImageOptions.Image = CType(resources.GetObject("BarButtonItemEKasaTlacStatus.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItemEKasaTlacStatus.ImageOptions.LargeImage = CType(resources.GetObject("BarButtonItemEKasaTlacStatus.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BarButtonItemEKasaTlacStatus.Name = "BarButtonItemEKasaTlacStatus"
        '
        'BarHeaderItemFunkcie
        '
        Me.BarHeaderItemFunkcie.Caption = "Funkcie"
        Me.BarHeaderItemFunkcie.Id = 91
        Me.BarHeaderItemFunkcie.Name = "BarHeaderItemFunkcie"
        '
        'BarButtonItemTrening
        '
        Me.BarButtonItemTrening.Caption = "Zapnúť tréningový režim"
        Me.BarButtonItemTrening.Id = 90
        Me.BarButtonItemTrening.ImageOptions.Image = CType(resources.GetObject("BarButtonItemTrening.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItemTrening.ImageOptions.LargeImage = CType(resources.GetObject("BarButtonItemTrening.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BarButtonItemTrening.Name = "BarButtonItemTrening"
        '
        'BarButtonItemDemo
        '
        Me.BarButtonItemDemo.Caption = "Zapnúť DEMO režim"
        Me.BarButtonItemDemo.Id = 93
        Me.BarButtonItemDemo.ImageOptions.Image = CType(resources.GetObject("BarButtonItemDemo.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItemDemo.ImageOptions.LargeImage = CType(resources.GetObject("BarButtonItemDemo.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BarButtonItemDemo.Name = "BarButtonItemDemo"
        '
        'BarButtonItemOtvoritZasuvku
        '
        Me.BarButtonItemOtvoritZasuvku.Caption = "Otvoriť peňažnú zásuvku"
        Me.BarButtonItemOtvoritZasuvku.Id = 92
        Me.BarButtonItemOtvoritZasuvku.ImageOptions.Image = CType(resources.GetObject("BarButtonItemOtvoritZasuvku.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItemOtvoritZasuvku.ImageOptions.LargeImage = CType(resources.GetObject("BarButtonItemOtvoritZasuvku.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BarButtonItemOtvoritZasuvku.Name = "BarButtonItemOtvoritZasuvku"
        Me.BarButtonItemOtvoritZasuvku.ShortcutKeyDisplayString = "F8"
        '
        'BarHeaderItemInformacie
        '
        Me.BarHeaderItemInformacie.Caption = "Informácie"
        Me.BarHeaderItemInformacie.Id = 87
        Me.BarHeaderItemInformacie.Name = "BarHeaderItemInformacie"
        '
        'BarButtonItemInformacieStav
        '
        Me.BarButtonItemInformacieStav.Caption = "Informácie a stav"
        Me.BarButtonItemInformacieStav.Id = 85
        Me.BarButtonItemInformacieStav.ImageOptions.Image = CType(resources.GetObject("BarButtonItemInformacieStav.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItemInformacieStav.ImageOptions.LargeImage = CType(resources.GetObject("BarButtonItemInformacieStav.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BarButtonItemInformacieStav.Name = "BarButtonItemInformacieStav"
        '
        'BarHeaderItemServis
        '
        Me.BarHeaderItemServis.Caption = "Servisné funkcie"
        Me.BarHeaderItemServis.Id = 88
        Me.BarHeaderItemServis.Name = "BarHeaderItemServis"
        '
        'BarButtonItemMiniPredaj
        '
        Me.BarButtonItemMiniPredaj.Caption = "Predaj MINI"
        Me.BarButtonItemMiniPredaj.Id = 89
        Me.BarButtonItemMiniPredaj.ImageOptions.Image = My.Resources.Resources.predaj_cez_pokladnu16
        Me.BarButtonItemMiniPredaj.Name = "BarButtonItemMiniPredaj"
        '
        'uPanelGridShopFiscal
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.Name = "uPanelGridShopFiscal"
        CType(Me.BarManagerGrid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridControl, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BPopupMenuGrid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BPopupMenuMail, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BPopupMenuNovyCopy, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemComboBoxBlockyDKPFilter, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents BarEditItemBlockyDKPFilter As DevExpress.XtraBars.BarEditItem
    Friend WithEvents RepositoryItemComboBoxBlockyDKPFilter As DevExpress.XtraEditors.Repository.RepositoryItemComboBox
    Friend WithEvents BarStaticItemDKP As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents BarSubItemFM As DevExpress.XtraBars.BarSubItem
    Friend WithEvents BarButtonItemFMInicializacia As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemFMOdpojenie As DevExpress.XtraBars.BarButtonItem
    Public WithEvents BarDKP As DevExpress.XtraBars.Bar
    Friend WithEvents BarButtonItemFMRestart As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemFMReset As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemInformacieStav As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarHeaderItemPripojenie As DevExpress.XtraBars.BarHeaderItem
    Friend WithEvents BarHeaderItemInformacie As DevExpress.XtraBars.BarHeaderItem
    Friend WithEvents BarHeaderItemServis As DevExpress.XtraBars.BarHeaderItem
    Friend WithEvents BarButtonItemMiniPredaj As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemTrening As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarHeaderItemFunkcie As DevExpress.XtraBars.BarHeaderItem
    Friend WithEvents BarButtonItemOtvoritZasuvku As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemDemo As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarHeaderItemEKasa As DevExpress.XtraBars.BarHeaderItem
    Friend WithEvents BarButtonItemEKasaZobrazitNeodoslane As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemEKasaTlacStatus As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemEKasaZobrazitDoklady As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemEKasaZobrazitDenneUzavierky As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemEKasaHlaseniePolohy As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemEKasaNahratAU As DevExpress.XtraBars.BarButtonItem
End Class
End Namespace
