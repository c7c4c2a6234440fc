<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class uPanelGridProjektUloha
    Inherits Fw.Win.uPanelGrid

    'UserControl prepíše metódu Dispose, aby vyčistil zoznam komponentov.
    <Global.System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Požadované konštruktorom formulárov systému Windows
    Private components As System.ComponentModel.IContainer

    'Poznámka: Nasledujúca procedúra je vyžadovaná programom Windows Form Designer
    'Dá sa upraviť pomocou programu Windows Form Designer.
    'Neupravovať pomocou editora kódu.
    <Global.System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(uPanelGridProjektUloha))
        Me.BarFunkcie = New DevExpress.XtraBars.Bar()
        Me.BarStaticItemVyber = New DevExpress.XtraBars.BarStaticItem()
        Me.BarEditItemTypPripadu = New DevExpress.XtraBars.BarEditItem()
        Me.RepositoryItemComboBoxTypPripadu = New DevExpress.XtraEditors.Repository.RepositoryItemComboBox()
        Me.BarEditItemZodpovedny = New DevExpress.XtraBars.BarEditItem()
        Me.RepositoryItemComboBoxZodpovedny = New DevExpress.XtraEditors.Repository.RepositoryItemComboBox()
        Me.BarEditItemDokoncene = New DevExpress.XtraBars.BarEditItem()
        Me.RepositoryItemComboBoxDokoncene = New DevExpress.XtraEditors.Repository.RepositoryItemComboBox()
        Me.BarEditItemDalsiZodp = New DevExpress.XtraBars.BarEditItem()
        Me.RepositoryItemCheckedComboBoxEditZodp = New DevExpress.XtraEditors.Repository.RepositoryItemCheckedComboBoxEdit()
        Me.BarEditItemDatumy = New DevExpress.XtraBars.BarEditItem()
        Me.RepositoryItemCheckedComboBoxEditDatumy = New DevExpress.XtraEditors.Repository.RepositoryItemCheckedComboBoxEdit()
        Me.BarEditItemKategorie = New DevExpress.XtraBars.BarEditItem()
        Me.RepositoryItemCheckedComboBoxEditKategorie = New DevExpress.XtraEditors.Repository.RepositoryItemCheckedComboBoxEdit()
        Me.BarEditItemArchiv = New DevExpress.XtraBars.BarEditItem()
        Me.RepositoryItemComboBoxArchiv = New DevExpress.XtraEditors.Repository.RepositoryItemComboBox()
        Me.BarButtonItemStromUlohy = New DevExpress.XtraBars.BarButtonItem()
        CType(Me.BarManagerGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridControl, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BPopupMenuGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BPopupMenuMail, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BPopupMenuNovyCopy, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemComboBoxTypPripadu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemComboBoxZodpovedny, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemComboBoxDokoncene, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemCheckedComboBoxEditZodp, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemCheckedComboBoxEditDatumy, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemCheckedComboBoxEditKategorie, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemComboBoxArchiv, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BarManagerGrid
        '
        Me.BarManagerGrid.Bars.AddRange(New DevExpress.XtraBars.Bar() {Me.BarFunkcie})
        Me.BarManagerGrid.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.BarEditItemZodpovedny, Me.BarEditItemDokoncene, Me.BarEditItemTypPripadu, Me.BarStaticItemVyber, Me.BarButtonItemStromUlohy, Me.BarEditItemDalsiZodp, Me.BarEditItemArchiv, Me.BarEditItemKategorie, Me.BarEditItemDatumy})
        Me.BarManagerGrid.MaxItemId = 42
        Me.BarManagerGrid.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemComboBoxZodpovedny, Me.RepositoryItemComboBoxDokoncene, Me.RepositoryItemComboBoxTypPripadu, Me.RepositoryItemCheckedComboBoxEditZodp, Me.RepositoryItemComboBoxArchiv, Me.RepositoryItemCheckedComboBoxEditKategorie, Me.RepositoryItemCheckedComboBoxEditDatumy})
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
        'BarButtonItemPohladyUlozitAktualny
        '
        Me.BarButtonItemPohladyUlozitAktualny.ImageOptions.Image = CType(resources.GetObject("BarButtonItemPohladyUlozitAktualny.ImageOptions.Image"), System.Drawing.Image)
        '
        'Bar2
        '
        Me.Bar2.DockRow = 1
        Me.Bar2.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemStromUlohy)})
        '
        'BarSubItemTlac
        '
        Me.BarSubItemTlac.ImageOptions.Image = CType(resources.GetObject("BarSubItemTlac.ImageOptions.Image"), System.Drawing.Image)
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
        'BarFunkcie
        '
        Me.BarFunkcie.BarName = "Custom 6"
        Me.BarFunkcie.DockCol = 1
        Me.BarFunkcie.DockRow = 1
        Me.BarFunkcie.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.BarFunkcie.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BarStaticItemVyber, True), New DevExpress.XtraBars.LinkPersistInfo(Me.BarEditItemTypPripadu), New DevExpress.XtraBars.LinkPersistInfo(Me.BarEditItemZodpovedny), New DevExpress.XtraBars.LinkPersistInfo(Me.BarEditItemDokoncene), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.Width, Me.BarEditItemDalsiZodp, "", False, True, True, 86), New DevExpress.XtraBars.LinkPersistInfo(Me.BarEditItemDatumy), New DevExpress.XtraBars.LinkPersistInfo(Me.BarEditItemKategorie), New DevExpress.XtraBars.LinkPersistInfo(Me.BarEditItemArchiv)})
        Me.BarFunkcie.Offset = 117
        resources.ApplyResources(Me.BarFunkcie, "BarFunkcie")
        Me.BarFunkcie.Visible = False
        '
        'BarStaticItemVyber
        '
        Me.BarStaticItemVyber.Border = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        resources.ApplyResources(Me.BarStaticItemVyber, "BarStaticItemVyber")
        Me.BarStaticItemVyber.Id = 36
        Me.BarStaticItemVyber.Name = "BarStaticItemVyber"
        Me.BarStaticItemVyber.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        '
        'BarEditItemTypPripadu
        '
        resources.ApplyResources(Me.BarEditItemTypPripadu, "BarEditItemTypPripadu")
        Me.BarEditItemTypPripadu.Edit = Me.RepositoryItemComboBoxTypPripadu
        Me.BarEditItemTypPripadu.Id = 35
        Me.BarEditItemTypPripadu.Name = "BarEditItemTypPripadu"
        '
        'RepositoryItemComboBoxTypPripadu
        '
        resources.ApplyResources(Me.RepositoryItemComboBoxTypPripadu, "RepositoryItemComboBoxTypPripadu")
        Me.RepositoryItemComboBoxTypPripadu.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("RepositoryItemComboBoxTypPripadu.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.RepositoryItemComboBoxTypPripadu.ImmediatePopup = True
        Me.RepositoryItemComboBoxTypPripadu.Name = "RepositoryItemComboBoxTypPripadu"
        Me.RepositoryItemComboBoxTypPripadu.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        '
        'BarEditItemZodpovedny
        '
        resources.ApplyResources(Me.BarEditItemZodpovedny, "BarEditItemZodpovedny")
        Me.BarEditItemZodpovedny.Edit = Me.RepositoryItemComboBoxZodpovedny
        Me.BarEditItemZodpovedny.Id = 33
        Me.BarEditItemZodpovedny.Name = "BarEditItemZodpovedny"
        '
        'RepositoryItemComboBoxZodpovedny
        '
        resources.ApplyResources(Me.RepositoryItemComboBoxZodpovedny, "RepositoryItemComboBoxZodpovedny")
        Me.RepositoryItemComboBoxZodpovedny.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("RepositoryItemComboBoxZodpovedny.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.RepositoryItemComboBoxZodpovedny.ImmediatePopup = True
        Me.RepositoryItemComboBoxZodpovedny.Name = "RepositoryItemComboBoxZodpovedny"
        Me.RepositoryItemComboBoxZodpovedny.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        '
        'BarEditItemDokoncene
        '
        resources.ApplyResources(Me.BarEditItemDokoncene, "BarEditItemDokoncene")
        Me.BarEditItemDokoncene.Edit = Me.RepositoryItemComboBoxDokoncene
        Me.BarEditItemDokoncene.Id = 34
        Me.BarEditItemDokoncene.Name = "BarEditItemDokoncene"
        '
        'RepositoryItemComboBoxDokoncene
        '
        resources.ApplyResources(Me.RepositoryItemComboBoxDokoncene, "RepositoryItemComboBoxDokoncene")
        Me.RepositoryItemComboBoxDokoncene.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("RepositoryItemComboBoxDokoncene.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.RepositoryItemComboBoxDokoncene.ImmediatePopup = True
        Me.RepositoryItemComboBoxDokoncene.Name = "RepositoryItemComboBoxDokoncene"
        Me.RepositoryItemComboBoxDokoncene.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        '
        'BarEditItemDalsiZodp
        '
        resources.ApplyResources(Me.BarEditItemDalsiZodp, "BarEditItemDalsiZodp")
        Me.BarEditItemDalsiZodp.Edit = Me.RepositoryItemCheckedComboBoxEditZodp
        Me.BarEditItemDalsiZodp.Id = 38
        Me.BarEditItemDalsiZodp.Name = "BarEditItemDalsiZodp"
        '
        'RepositoryItemCheckedComboBoxEditZodp
        '
        resources.ApplyResources(Me.RepositoryItemCheckedComboBoxEditZodp, "RepositoryItemCheckedComboBoxEditZodp")
        Me.RepositoryItemCheckedComboBoxEditZodp.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("RepositoryItemCheckedComboBoxEditZodp.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.RepositoryItemCheckedComboBoxEditZodp.Name = "RepositoryItemCheckedComboBoxEditZodp"
        '
        'BarEditItemDatumy
        '
        resources.ApplyResources(Me.BarEditItemDatumy, "BarEditItemDatumy")
        Me.BarEditItemDatumy.Edit = Me.RepositoryItemCheckedComboBoxEditDatumy
        Me.BarEditItemDatumy.Id = 41
        Me.BarEditItemDatumy.Name = "BarEditItemDatumy"
        '
        'RepositoryItemCheckedComboBoxEditDatumy
        '
        resources.ApplyResources(Me.RepositoryItemCheckedComboBoxEditDatumy, "RepositoryItemCheckedComboBoxEditDatumy")
        Me.RepositoryItemCheckedComboBoxEditDatumy.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("RepositoryItemCheckedComboBoxEditDatumy.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.RepositoryItemCheckedComboBoxEditDatumy.Name = "RepositoryItemCheckedComboBoxEditDatumy"
        '
        'BarEditItemKategorie
        '
        resources.ApplyResources(Me.BarEditItemKategorie, "BarEditItemKategorie")
        Me.BarEditItemKategorie.Edit = Me.RepositoryItemCheckedComboBoxEditKategorie
        Me.BarEditItemKategorie.Id = 40
        Me.BarEditItemKategorie.Name = "BarEditItemKategorie"
        '
        'RepositoryItemCheckedComboBoxEditKategorie
        '
        resources.ApplyResources(Me.RepositoryItemCheckedComboBoxEditKategorie, "RepositoryItemCheckedComboBoxEditKategorie")
        Me.RepositoryItemCheckedComboBoxEditKategorie.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("RepositoryItemCheckedComboBoxEditKategorie.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.RepositoryItemCheckedComboBoxEditKategorie.Name = "RepositoryItemCheckedComboBoxEditKategorie"
        '
        'BarEditItemArchiv
        '
        resources.ApplyResources(Me.BarEditItemArchiv, "BarEditItemArchiv")
        Me.BarEditItemArchiv.Edit = Me.RepositoryItemComboBoxArchiv
        Me.BarEditItemArchiv.Id = 39
        Me.BarEditItemArchiv.Name = "BarEditItemArchiv"
        '
        'RepositoryItemComboBoxArchiv
        '
        resources.ApplyResources(Me.RepositoryItemComboBoxArchiv, "RepositoryItemComboBoxArchiv")
        Me.RepositoryItemComboBoxArchiv.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("RepositoryItemComboBoxArchiv.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.RepositoryItemComboBoxArchiv.Name = "RepositoryItemComboBoxArchiv"
        Me.RepositoryItemComboBoxArchiv.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        '
        'BarButtonItemStromUlohy
        '
        resources.ApplyResources(Me.BarButtonItemStromUlohy, "BarButtonItemStromUlohy")
        Me.BarButtonItemStromUlohy.Id = 37
        Me.BarButtonItemStromUlohy.ImageOptions.Image = CType(resources.GetObject("BarButtonItemStromUlohy.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItemStromUlohy.Name = "BarButtonItemStromUlohy"
        '
        'uPanelGridProjektUloha
        '
        resources.ApplyResources(Me, "$this")
        Me.Name = "uPanelGridProjektUloha"
        CType(Me.BarManagerGrid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridControl, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BPopupMenuGrid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BPopupMenuMail, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BPopupMenuNovyCopy, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemComboBoxTypPripadu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemComboBoxZodpovedny, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemComboBoxDokoncene, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemCheckedComboBoxEditZodp, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemCheckedComboBoxEditDatumy, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemCheckedComboBoxEditKategorie, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemComboBoxArchiv, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Public WithEvents BarFunkcie As DevExpress.XtraBars.Bar
    Friend WithEvents BarEditItemZodpovedny As DevExpress.XtraBars.BarEditItem
    Friend WithEvents RepositoryItemComboBoxZodpovedny As DevExpress.XtraEditors.Repository.RepositoryItemComboBox
    Friend WithEvents BarEditItemDokoncene As DevExpress.XtraBars.BarEditItem
    Friend WithEvents RepositoryItemComboBoxDokoncene As DevExpress.XtraEditors.Repository.RepositoryItemComboBox
    Friend WithEvents BarEditItemTypPripadu As DevExpress.XtraBars.BarEditItem
    Friend WithEvents RepositoryItemComboBoxTypPripadu As DevExpress.XtraEditors.Repository.RepositoryItemComboBox
    Friend WithEvents BarStaticItemVyber As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents BarButtonItemStromUlohy As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarEditItemDalsiZodp As DevExpress.XtraBars.BarEditItem
    Friend WithEvents RepositoryItemCheckedComboBoxEditZodp As DevExpress.XtraEditors.Repository.RepositoryItemCheckedComboBoxEdit
    Friend WithEvents BarEditItemArchiv As DevExpress.XtraBars.BarEditItem
    Friend WithEvents RepositoryItemComboBoxArchiv As DevExpress.XtraEditors.Repository.RepositoryItemComboBox
    Friend WithEvents BarEditItemKategorie As DevExpress.XtraBars.BarEditItem
    Friend WithEvents RepositoryItemCheckedComboBoxEditKategorie As DevExpress.XtraEditors.Repository.RepositoryItemCheckedComboBoxEdit
    Friend WithEvents BarEditItemDatumy As DevExpress.XtraBars.BarEditItem
    Friend WithEvents RepositoryItemCheckedComboBoxEditDatumy As DevExpress.XtraEditors.Repository.RepositoryItemCheckedComboBoxEdit

End Class
