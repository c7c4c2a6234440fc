Namespace EcoSun.Win.Fenrevel
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class uPanelGridRallevikPlanVyroby
    Inherits ObneDor.Fw.Win.uPanelGrid

    'UserControl overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(uPanelGridRallevikPlanVyroby))
        Me.BarEditItemStav = New DevExpress.XtraBars.BarEditItem()
        Me.RepositoryItemComboBoxStav = New DevExpress.XtraEditors.Repository.RepositoryItemComboBox()
        Me.RepositoryItemComboBox1 = New DevExpress.XtraEditors.Repository.RepositoryItemComboBox()
        Me.BarButtonItemAktualizujStavy = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemOznacNebrat = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemAktualizujPriority = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemAktualizujAktualnuKartu = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemAktualizujHromadne = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemNulovatZostavajuciPlan = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemUkazRozpadZaistenostiAktualneho = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemZmenitObdobie = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemZobrazPrehladyKarty = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemZobrazPrehladPohybov = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemZobrazPriemerneCeny = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemZobrazStavyPoSkladoch = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemZobrazPohybyZaSkladyAObdobie = New DevExpress.XtraBars.BarButtonItem()
        Me.BarHeaderItem1 = New DevExpress.XtraBars.BarHeaderItem()
        Me.BarHeaderItem2 = New DevExpress.XtraBars.BarHeaderItem()
        Me.BarStaticItemTextObdobie = New DevExpress.XtraBars.BarStaticItem()
        Me.BarButtonItemUkazRozpadChybZaistenostiAktualneho = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemUkazRozpadZaistenostiVsetky = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemUkazRozpadChybZaistenostiVsetky = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemObnovitTriedenie = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemZobrazKartu = New DevExpress.XtraBars.BarButtonItem()
        Me.BarToggleSwitchItemGridLine = New DevExpress.XtraBars.BarToggleSwitchItem()
        Me.BarButtonItemUkazRozpadZaistenostiOznacene = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemUkazRozpadChybZaistenostiOznacene = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemOdstranKomponenty = New DevExpress.XtraBars.BarButtonItem()
        Me.BarHeaderItem3 = New DevExpress.XtraBars.BarHeaderItem()
        Me.BarButtonItemOznacZaznam = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemNastavPriorituOznacenemuPlus = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemNastavPriorituOznacenemuMinus = New DevExpress.XtraBars.BarButtonItem()
        CType(Me.BarManagerGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridControl, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BPopupMenuGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BPopupMenuMail, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BPopupMenuNovyCopy, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemComboBoxStav, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemComboBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BarManagerGrid
        '
        Me.BarManagerGrid.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.BarEditItemStav, Me.BarButtonItemAktualizujStavy, Me.BarButtonItemOznacNebrat, Me.BarButtonItemAktualizujPriority, Me.BarButtonItemAktualizujAktualnuKartu, Me.BarButtonItemAktualizujHromadne, Me.BarButtonItemNulovatZostavajuciPlan, Me.BarButtonItemUkazRozpadZaistenostiAktualneho, Me.BarButtonItemZmenitObdobie, Me.BarButtonItemZobrazPrehladyKarty, Me.BarButtonItemZobrazPrehladPohybov, Me.BarButtonItemZobrazPriemerneCeny, Me.BarButtonItemZobrazStavyPoSkladoch, Me.BarButtonItemZobrazPohybyZaSkladyAObdobie, Me.BarHeaderItem1, Me.BarHeaderItem2, Me.BarStaticItemTextObdobie, Me.BarButtonItemUkazRozpadChybZaistenostiAktualneho, Me.BarButtonItemUkazRozpadZaistenostiVsetky, Me.BarButtonItemUkazRozpadChybZaistenostiVsetky, Me.BarButtonItemObnovitTriedenie, Me.BarButtonItemZobrazKartu, Me.BarToggleSwitchItemGridLine, Me.BarButtonItemUkazRozpadZaistenostiOznacene, Me.BarButtonItemUkazRozpadChybZaistenostiOznacene, Me.BarButtonItemOdstranKomponenty, Me.BarHeaderItem3, Me.BarButtonItemOznacZaznam, Me.BarButtonItemNastavPriorituOznacenemuPlus, Me.BarButtonItemNastavPriorituOznacenemuMinus})
        Me.BarManagerGrid.MaxItemId = 117
        Me.BarManagerGrid.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemComboBoxStav, Me.RepositoryItemComboBox1})
        '
        'BarHlavny
        '
        Me.BarHlavny.DockRow = 0
        Me.BarHlavny.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BarToggleSwitchItemGridLine, True), New DevExpress.XtraBars.LinkPersistInfo(Me.BarStaticItemTextObdobie, True)})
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
        Me.GridControl.Size = New System.Drawing.Size(1094, 337)
        '
        'BarButtonItemPohladyUlozitAktualny
        '
        Me.BarButtonItemPohladyUlozitAktualny.ImageOptions.Image = CType(resources.GetObject("BarButtonItemPohladyUlozitAktualny.ImageOptions.Image"), System.Drawing.Image)
        '
        'Bar2
        '
        Me.Bar2.DockRow = 1
        Me.Bar2.Offset = 0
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
        Me.BarSubItemFunkcieBase.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BarHeaderItem1), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemZmenitObdobie), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemObnovitTriedenie), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemOznacNebrat, True), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemAktualizujStavy, True), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemAktualizujPriority), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemAktualizujAktualnuKartu), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemAktualizujHromadne), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemOdstranKomponenty, True), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemNulovatZostavajuciPlan, True), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemUkazRozpadZaistenostiAktualneho, True), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemUkazRozpadChybZaistenostiAktualneho), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemUkazRozpadZaistenostiVsetky), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemUkazRozpadChybZaistenostiVsetky), New DevExpress.XtraBars.LinkPersistInfo(Me.BarHeaderItem3), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemOznacZaznam), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemNastavPriorituOznacenemuPlus), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemNastavPriorituOznacenemuMinus), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemUkazRozpadZaistenostiOznacene), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemUkazRozpadChybZaistenostiOznacene), New DevExpress.XtraBars.LinkPersistInfo(Me.BarHeaderItem2), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemZobrazKartu), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemZobrazPrehladyKarty), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemZobrazPrehladPohybov), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemZobrazPriemerneCeny), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemZobrazStavyPoSkladoch), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemZobrazPohybyZaSkladyAObdobie)})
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
        'BarEditItemStav
        '
        Me.BarEditItemStav.Caption = "Stav"
        Me.BarEditItemStav.Edit = Me.RepositoryItemComboBoxStav
        Me.BarEditItemStav.Id = 70
        Me.BarEditItemStav.Name = "BarEditItemStav"
        Me.BarEditItemStav.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        '
        'RepositoryItemComboBoxStav
        '
        Me.RepositoryItemComboBoxStav.AutoHeight = False
        Me.RepositoryItemComboBoxStav.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemComboBoxStav.Name = "RepositoryItemComboBoxStav"
        Me.RepositoryItemComboBoxStav.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        '
        'RepositoryItemComboBox1
        '
        Me.RepositoryItemComboBox1.AutoHeight = False
        Me.RepositoryItemComboBox1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemComboBox1.Name = "RepositoryItemComboBox1"
        '
        'BarButtonItemAktualizujStavy
        '
        Me.BarButtonItemAktualizujStavy.Caption = "Aktuallizuj stavy"
        Me.BarButtonItemAktualizujStavy.Id = 84
        Me.BarButtonItemAktualizujStavy.Name = "BarButtonItemAktualizujStavy"
        Me.BarButtonItemAktualizujStavy.ShortcutKeyDisplayString = "Ctrl+A"
        '
        'BarButtonItemOznacNebrat
        '
        Me.BarButtonItemOznacNebrat.Caption = "Označ nebrať"
        Me.BarButtonItemOznacNebrat.Id = 85
        Me.BarButtonItemOznacNebrat.ImageOptions.SvgImage = CType(resources.GetObject("BarButtonItemOznacNebrat.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.BarButtonItemOznacNebrat.Name = "BarButtonItemOznacNebrat"
        Me.BarButtonItemOznacNebrat.ShortcutKeyDisplayString = "B"
        '
        'BarButtonItemAktualizujPriority
        '
        Me.BarButtonItemAktualizujPriority.Caption = "Aktualizuj priority"
        Me.BarButtonItemAktualizujPriority.Id = 86
        Me.BarButtonItemAktualizujPriority.Name = "BarButtonItemAktualizujPriority"
        Me.BarButtonItemAktualizujPriority.ShortcutKeyDisplayString = "Alt+P"
        '
        'BarButtonItemAktualizujAktualnuKartu
        '
        Me.BarButtonItemAktualizujAktualnuKartu.Caption = "Aktualizuj aktuálnu kartu"
        Me.BarButtonItemAktualizujAktualnuKartu.Id = 87
        Me.BarButtonItemAktualizujAktualnuKartu.Name = "BarButtonItemAktualizujAktualnuKartu"
        Me.BarButtonItemAktualizujAktualnuKartu.ShortcutKeyDisplayString = "Alt+V"
        '
        'BarButtonItemAktualizujHromadne
        '
        Me.BarButtonItemAktualizujHromadne.Caption = "Aktualizuj hromadne"
        Me.BarButtonItemAktualizujHromadne.Id = 88
        Me.BarButtonItemAktualizujHromadne.Name = "BarButtonItemAktualizujHromadne"
        Me.BarButtonItemAktualizujHromadne.ShortcutKeyDisplayString = "Alt+N"
        '
        'BarButtonItemNulovatZostavajuciPlan
        '
        Me.BarButtonItemNulovatZostavajuciPlan.Caption = "Nulovať zostávajúci plán"
        Me.BarButtonItemNulovatZostavajuciPlan.Id = 89
        Me.BarButtonItemNulovatZostavajuciPlan.ImageOptions.Image = CType(resources.GetObject("BarButtonItemNulovatZostavajuciPlan.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItemNulovatZostavajuciPlan.ImageOptions.LargeImage = CType(resources.GetObject("BarButtonItemNulovatZostavajuciPlan.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BarButtonItemNulovatZostavajuciPlan.Name = "BarButtonItemNulovatZostavajuciPlan"
        Me.BarButtonItemNulovatZostavajuciPlan.ShortcutKeyDisplayString = "Alt+O"
        '
        'BarButtonItemUkazRozpadZaistenostiAktualneho
        '
        Me.BarButtonItemUkazRozpadZaistenostiAktualneho.Caption = "Ukáž rozpad zaistenosti aktuálneho"
        Me.BarButtonItemUkazRozpadZaistenostiAktualneho.Id = 90
        Me.BarButtonItemUkazRozpadZaistenostiAktualneho.Name = "BarButtonItemUkazRozpadZaistenostiAktualneho"
        Me.BarButtonItemUkazRozpadZaistenostiAktualneho.ShortcutKeyDisplayString = "G"
        '
        'BarButtonItemZmenitObdobie
        '
        Me.BarButtonItemZmenitObdobie.Caption = "Zmena obdobia"
        Me.BarButtonItemZmenitObdobie.Id = 91
        Me.BarButtonItemZmenitObdobie.ImageOptions.Image = CType(resources.GetObject("BarButtonItemZmenitObdobie.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItemZmenitObdobie.ImageOptions.LargeImage = CType(resources.GetObject("BarButtonItemZmenitObdobie.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BarButtonItemZmenitObdobie.Name = "BarButtonItemZmenitObdobie"
        Me.BarButtonItemZmenitObdobie.ShortcutKeyDisplayString = "O"
        '
        'BarButtonItemZobrazPrehladyKarty
        '
        Me.BarButtonItemZobrazPrehladyKarty.Caption = "Zobraz prehľady karty"
        Me.BarButtonItemZobrazPrehladyKarty.Id = 92
        Me.BarButtonItemZobrazPrehladyKarty.Name = "BarButtonItemZobrazPrehladyKarty"
        Me.BarButtonItemZobrazPrehladyKarty.ShortcutKeyDisplayString = "1"
        '
        'BarButtonItemZobrazPrehladPohybov
        '
        Me.BarButtonItemZobrazPrehladPohybov.Caption = "Zobraz prehľad pohybov"
        Me.BarButtonItemZobrazPrehladPohybov.Id = 93
        Me.BarButtonItemZobrazPrehladPohybov.Name = "BarButtonItemZobrazPrehladPohybov"
        Me.BarButtonItemZobrazPrehladPohybov.ShortcutKeyDisplayString = "2"
        '
        'BarButtonItemZobrazPriemerneCeny
        '
        Me.BarButtonItemZobrazPriemerneCeny.Caption = "Zobraz priemerné ceny"
        Me.BarButtonItemZobrazPriemerneCeny.Id = 94
        Me.BarButtonItemZobrazPriemerneCeny.Name = "BarButtonItemZobrazPriemerneCeny"
        Me.BarButtonItemZobrazPriemerneCeny.ShortcutKeyDisplayString = "3"
        '
        'BarButtonItemZobrazStavyPoSkladoch
        '
        Me.BarButtonItemZobrazStavyPoSkladoch.Caption = "Zobraz stavy po skladoch"
        Me.BarButtonItemZobrazStavyPoSkladoch.Id = 95
        Me.BarButtonItemZobrazStavyPoSkladoch.Name = "BarButtonItemZobrazStavyPoSkladoch"
        Me.BarButtonItemZobrazStavyPoSkladoch.ShortcutKeyDisplayString = "6"
        '
        'BarButtonItemZobrazPohybyZaSkladyAObdobie
        '
        Me.BarButtonItemZobrazPohybyZaSkladyAObdobie.Caption = "Zobraz pohyby za sklady a obdobie"
        Me.BarButtonItemZobrazPohybyZaSkladyAObdobie.Id = 96
        Me.BarButtonItemZobrazPohybyZaSkladyAObdobie.Name = "BarButtonItemZobrazPohybyZaSkladyAObdobie"
        Me.BarButtonItemZobrazPohybyZaSkladyAObdobie.ShortcutKeyDisplayString = "9"
        '
        'BarHeaderItem1
        '
        Me.BarHeaderItem1.Caption = "Plánovanie výroby"
        Me.BarHeaderItem1.Id = 97
        Me.BarHeaderItem1.Name = "BarHeaderItem1"
        '
        'BarHeaderItem2
        '
        Me.BarHeaderItem2.Caption = "Karta"
        Me.BarHeaderItem2.Id = 98
        Me.BarHeaderItem2.Name = "BarHeaderItem2"
        '
        'BarStaticItemTextObdobie
        '
        Me.BarStaticItemTextObdobie.Caption = "obdobie"
        Me.BarStaticItemTextObdobie.Id = 99
        Me.BarStaticItemTextObdobie.Name = "BarStaticItemTextObdobie"
        '
        'BarButtonItemUkazRozpadChybZaistenostiAktualneho
        '
        Me.BarButtonItemUkazRozpadChybZaistenostiAktualneho.Caption = "Ukáž rozpad zaistenosti aktualneho - chýbajúce"
        Me.BarButtonItemUkazRozpadChybZaistenostiAktualneho.Id = 101
        Me.BarButtonItemUkazRozpadChybZaistenostiAktualneho.Name = "BarButtonItemUkazRozpadChybZaistenostiAktualneho"
        Me.BarButtonItemUkazRozpadChybZaistenostiAktualneho.ShortcutKeyDisplayString = "H"
        '
        'BarButtonItemUkazRozpadZaistenostiVsetky
        '
        Me.BarButtonItemUkazRozpadZaistenostiVsetky.Caption = "Ukáž rozpad zaistenosti všetky"
        Me.BarButtonItemUkazRozpadZaistenostiVsetky.Id = 102
        Me.BarButtonItemUkazRozpadZaistenostiVsetky.Name = "BarButtonItemUkazRozpadZaistenostiVsetky"
        Me.BarButtonItemUkazRozpadZaistenostiVsetky.ShortcutKeyDisplayString = "Alt+G"
        '
        'BarButtonItemUkazRozpadChybZaistenostiVsetky
        '
        Me.BarButtonItemUkazRozpadChybZaistenostiVsetky.Caption = "Ukáž rozpad zaistenosti všetky - chýbajúce"
        Me.BarButtonItemUkazRozpadChybZaistenostiVsetky.Id = 103
        Me.BarButtonItemUkazRozpadChybZaistenostiVsetky.Name = "BarButtonItemUkazRozpadChybZaistenostiVsetky"
        Me.BarButtonItemUkazRozpadChybZaistenostiVsetky.ShortcutKeyDisplayString = "Alt+H"
        '
        'BarButtonItemObnovitTriedenie
        '
        Me.BarButtonItemObnovitTriedenie.Caption = "Obnoviť triedenie záznamov"
        Me.BarButtonItemObnovitTriedenie.Id = 104
        Me.BarButtonItemObnovitTriedenie.ImageOptions.SvgImage = CType(resources.GetObject("BarButtonItemObnovitTriedenie.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.BarButtonItemObnovitTriedenie.Name = "BarButtonItemObnovitTriedenie"
        Me.BarButtonItemObnovitTriedenie.ShortcutKeyDisplayString = "T"
        '
        'BarButtonItemZobrazKartu
        '
        Me.BarButtonItemZobrazKartu.Caption = "Zobraz kartu"
        Me.BarButtonItemZobrazKartu.Id = 105
        Me.BarButtonItemZobrazKartu.Name = "BarButtonItemZobrazKartu"
        Me.BarButtonItemZobrazKartu.ShortcutKeyDisplayString = "K"
        '
        'BarToggleSwitchItemGridLine
        '
        Me.BarToggleSwitchItemGridLine.Caption = "Mriežky"
        Me.BarToggleSwitchItemGridLine.Id = 108
        Me.BarToggleSwitchItemGridLine.Name = "BarToggleSwitchItemGridLine"
        '
        'BarButtonItemUkazRozpadZaistenostiOznacene
        '
        Me.BarButtonItemUkazRozpadZaistenostiOznacene.Caption = "Ukáž rozpad zaistenosti označené"
        Me.BarButtonItemUkazRozpadZaistenostiOznacene.Id = 109
        Me.BarButtonItemUkazRozpadZaistenostiOznacene.Name = "BarButtonItemUkazRozpadZaistenostiOznacene"
        Me.BarButtonItemUkazRozpadZaistenostiOznacene.ShortcutKeyDisplayString = "Shift+G"
        '
        'BarButtonItemUkazRozpadChybZaistenostiOznacene
        '
        Me.BarButtonItemUkazRozpadChybZaistenostiOznacene.Caption = "Ukáž rozpad zaistenosti označené - chýbajúce"
        Me.BarButtonItemUkazRozpadChybZaistenostiOznacene.Id = 110
        Me.BarButtonItemUkazRozpadChybZaistenostiOznacene.Name = "BarButtonItemUkazRozpadChybZaistenostiOznacene"
        Me.BarButtonItemUkazRozpadChybZaistenostiOznacene.ShortcutKeyDisplayString = "Shift+H"
        '
        'BarButtonItemOdstranKomponenty
        '
        Me.BarButtonItemOdstranKomponenty.Caption = "Odstráň komponenty (čistenie neaktuálnych)"
        Me.BarButtonItemOdstranKomponenty.Id = 111
        Me.BarButtonItemOdstranKomponenty.Name = "BarButtonItemOdstranKomponenty"
        Me.BarButtonItemOdstranKomponenty.ShortcutKeyDisplayString = "Alt+X"
        '
        'BarHeaderItem3
        '
        Me.BarHeaderItem3.Caption = "Označené (mini plán)"
        Me.BarHeaderItem3.Id = 113
        Me.BarHeaderItem3.Name = "BarHeaderItem3"
        '
        'BarButtonItemOznacZaznam
        '
        Me.BarButtonItemOznacZaznam.Caption = "Označ záznam"
        Me.BarButtonItemOznacZaznam.Id = 114
        Me.BarButtonItemOznacZaznam.Name = "BarButtonItemOznacZaznam"
        Me.BarButtonItemOznacZaznam.ShortcutKeyDisplayString = "Shift+B"
        '
        'BarButtonItemNastavPriorituOznacenemuPlus
        '
        Me.BarButtonItemNastavPriorituOznacenemuPlus.Caption = "Nastav ""Priorita označené"" +1"
        Me.BarButtonItemNastavPriorituOznacenemuPlus.Id = 115
        Me.BarButtonItemNastavPriorituOznacenemuPlus.Name = "BarButtonItemNastavPriorituOznacenemuPlus"
        Me.BarButtonItemNastavPriorituOznacenemuPlus.ShortcutKeyDisplayString = "Shift+Alt+↑"
        '
        'BarButtonItemNastavPriorituOznacenemuMinus
        '
        Me.BarButtonItemNastavPriorituOznacenemuMinus.Caption = "Nastav ""Priorita označené"" -1"
        Me.BarButtonItemNastavPriorituOznacenemuMinus.Id = 116
        Me.BarButtonItemNastavPriorituOznacenemuMinus.Name = "BarButtonItemNastavPriorituOznacenemuMinus"
        Me.BarButtonItemNastavPriorituOznacenemuMinus.ShortcutKeyDisplayString = "Shift+Alt+↓"
        '
        'uPanelGridRallevikPlanVyroby
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Name = "uPanelGridRallevikPlanVyroby"
        Me.RokVisible = True
        Me.Size = New System.Drawing.Size(1094, 415)
        CType(Me.BarManagerGrid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridControl, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BPopupMenuGrid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BPopupMenuMail, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BPopupMenuNovyCopy, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemComboBoxStav, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemComboBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents BarEditItemStav As DevExpress.XtraBars.BarEditItem
    Friend WithEvents RepositoryItemComboBoxStav As DevExpress.XtraEditors.Repository.RepositoryItemComboBox
    Friend WithEvents RepositoryItemComboBox1 As DevExpress.XtraEditors.Repository.RepositoryItemComboBox
    Friend WithEvents BarButtonItemAktualizujStavy As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemOznacNebrat As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemAktualizujPriority As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemAktualizujAktualnuKartu As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemAktualizujHromadne As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemNulovatZostavajuciPlan As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemUkazRozpadZaistenostiAktualneho As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemZmenitObdobie As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemZobrazPrehladyKarty As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemZobrazPrehladPohybov As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemZobrazPriemerneCeny As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemZobrazStavyPoSkladoch As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemZobrazPohybyZaSkladyAObdobie As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarHeaderItem1 As DevExpress.XtraBars.BarHeaderItem
    Friend WithEvents BarHeaderItem2 As DevExpress.XtraBars.BarHeaderItem
    Friend WithEvents BarStaticItemTextObdobie As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents BarButtonItemUkazRozpadChybZaistenostiAktualneho As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemUkazRozpadZaistenostiVsetky As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemUkazRozpadChybZaistenostiVsetky As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemObnovitTriedenie As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemZobrazKartu As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarToggleSwitchItemGridLine As DevExpress.XtraBars.BarToggleSwitchItem
    Friend WithEvents BarButtonItemUkazRozpadZaistenostiOznacene As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemUkazRozpadChybZaistenostiOznacene As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemOdstranKomponenty As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarHeaderItem3 As DevExpress.XtraBars.BarHeaderItem
    Friend WithEvents BarButtonItemOznacZaznam As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemNastavPriorituOznacenemuPlus As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemNastavPriorituOznacenemuMinus As DevExpress.XtraBars.BarButtonItem
End Class
End Namespace
