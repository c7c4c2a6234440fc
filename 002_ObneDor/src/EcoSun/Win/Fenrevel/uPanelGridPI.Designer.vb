Imports DevExpress.XtraBars
Imports ObneDor.Fw
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win


Namespace EcoSun.Win.Fenrevel
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class uPanelGridPI
    Inherits ObneDor.Fw.Win.uPanelGrid

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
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
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(uPanelGridPI))
        Me.BarButtonItemTlacFA = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemOpravSumar = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemEtikety = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemUhrada = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemSaldo = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonPredkontDokladu = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonGenerAutoPredkonta = New DevExpress.XtraBars.BarButtonItem()
        Me.BarVyberSkladu = New DevExpress.XtraBars.Bar()
        Me.BarEditItemSklad = New DevExpress.XtraBars.BarEditItem()
        Me.RepositoryItemComboBoxSklad = New DevExpress.XtraEditors.Repository.RepositoryItemComboBox()
        Me.BarButtonItemDokladPrecislovanie = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemStrono = New DevExpress.XtraBars.BarButtonItem()
        Me.BarHeaderItemUct = New DevExpress.XtraBars.BarHeaderItem()
        Me.BarHeaderItem2 = New DevExpress.XtraBars.BarHeaderItem()
        Me.BarButtonItemServisnaOprava = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonOcenitPrijmyZVyrob = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemKatDokl = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemTerminalEan = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemVyraditZoSkladu = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemBartenderUDI = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemImportPelmevexPI = New DevExpress.XtraBars.BarButtonItem()
        Me.btnOtvoritPiMinulehoRoka = New DevExpress.XtraBars.BarButtonItem()
        CType(Me.BarManagerGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridControl, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BPopupMenuGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BPopupMenuMail, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BPopupMenuNovyCopy, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemComboBoxSklad, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BarManagerGrid
        '
        Me.BarManagerGrid.Bars.AddRange(New DevExpress.XtraBars.Bar() {Me.BarVyberSkladu})
        Me.BarManagerGrid.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.BarButtonItemTlacFA, Me.BarButtonItemOpravSumar, Me.BarButtonItemEtikety, Me.BarButtonItemUhrada, Me.BarButtonItemSaldo, Me.BarButtonPredkontDokladu, Me.BarButtonGenerAutoPredkonta, Me.BarEditItemSklad, Me.BarButtonItemDokladPrecislovanie, Me.BarButtonItemStrono, Me.BarHeaderItemUct, Me.BarHeaderItem2, Me.BarButtonItemServisnaOprava, Me.BarButtonOcenitPrijmyZVyrob, Me.BarButtonItemKatDokl, Me.BarButtonItemTerminalEan, Me.BarButtonItemVyraditZoSkladu, Me.BarButtonItemBartenderUDI, Me.BarButtonItemImportPelmevexPI, Me.btnOtvoritPiMinulehoRoka})
        Me.BarManagerGrid.MaxItemId = 53
        Me.BarManagerGrid.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemComboBoxSklad})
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
        'bGridView1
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
        Me.BarSubItemFunkcieBase.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BarHeaderItemUct), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonPredkontDokladu), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonGenerAutoPredkonta), New DevExpress.XtraBars.LinkPersistInfo(Me.BarHeaderItem2), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemKatDokl), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemDokladPrecislovanie), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonOcenitPrijmyZVyrob), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemStrono), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemBartenderUDI), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemTerminalEan), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemVyraditZoSkladu), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemEtikety, True), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemImportPelmevexPI), New DevExpress.XtraBars.LinkPersistInfo(Me.btnOtvoritPiMinulehoRoka)})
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
        Me.BarSubItemServisneNastroje.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemServisnaOprava)})
        '
        'BarButtonItemZamknutDoklad
        '
        Me.BarButtonItemZamknutDoklad.ImageOptions.Image = CType(resources.GetObject("BarButtonItemZamknutDoklad.ImageOptions.Image"), System.Drawing.Image)
        '
        'BarButtonItemOdomknutDoklad
        '
        Me.BarButtonItemOdomknutDoklad.ImageOptions.Image = CType(resources.GetObject("BarButtonItemOdomknutDoklad.ImageOptions.Image"), System.Drawing.Image)
        '
        'BarButtonItemTlacFA
        '
        resources.ApplyResources(Me.BarButtonItemTlacFA, "BarButtonItemTlacFA")
        Me.BarButtonItemTlacFA.Id = 32
        Me.BarButtonItemTlacFA.Name = "BarButtonItemTlacFA"
        '
        'BarButtonItemOpravSumar
        '
        resources.ApplyResources(Me.BarButtonItemOpravSumar, "BarButtonItemOpravSumar")
        Me.BarButtonItemOpravSumar.Id = 34
        Me.BarButtonItemOpravSumar.ImageOptions.Image = CType(resources.GetObject("BarButtonItemOpravSumar.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItemOpravSumar.ImageOptions.LargeImage = CType(resources.GetObject("BarButtonItemOpravSumar.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BarButtonItemOpravSumar.Name = "BarButtonItemOpravSumar"
        '
        'BarButtonItemEtikety
        '
        resources.ApplyResources(Me.BarButtonItemEtikety, "BarButtonItemEtikety")
        Me.BarButtonItemEtikety.Id = 35
        Me.BarButtonItemEtikety.Name = "BarButtonItemEtikety"
        '
        'BarButtonItemUhrada
        '
        resources.ApplyResources(Me.BarButtonItemUhrada, "BarButtonItemUhrada")
        Me.BarButtonItemUhrada.Id = 36
        Me.BarButtonItemUhrada.Name = "BarButtonItemUhrada"
        '
        'BarButtonItemSaldo
        '
        resources.ApplyResources(Me.BarButtonItemSaldo, "BarButtonItemSaldo")
        Me.BarButtonItemSaldo.Id = 37
        Me.BarButtonItemSaldo.Name = "BarButtonItemSaldo"
        '
        'BarButtonPredkontDokladu
        '
        resources.ApplyResources(Me.BarButtonPredkontDokladu, "BarButtonPredkontDokladu")
        Me.BarButtonPredkontDokladu.Id = 38
        Me.BarButtonPredkontDokladu.Name = "BarButtonPredkontDokladu"
        '
        'BarButtonGenerAutoPredkonta
        '
        resources.ApplyResources(Me.BarButtonGenerAutoPredkonta, "BarButtonGenerAutoPredkonta")
        Me.BarButtonGenerAutoPredkonta.Id = 39
        Me.BarButtonGenerAutoPredkonta.Name = "BarButtonGenerAutoPredkonta"
        '
        'BarVyberSkladu
        '
        Me.BarVyberSkladu.BarName = "Custom 6"
        Me.BarVyberSkladu.DockCol = 1
        Me.BarVyberSkladu.DockRow = 1
        Me.BarVyberSkladu.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.BarVyberSkladu.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BarEditItemSklad)})
        Me.BarVyberSkladu.Offset = 207
        resources.ApplyResources(Me.BarVyberSkladu, "BarVyberSkladu")
        Me.BarVyberSkladu.Visible = False
        '
        'BarEditItemSklad
        '
        resources.ApplyResources(Me.BarEditItemSklad, "BarEditItemSklad")
        Me.BarEditItemSklad.Edit = Me.RepositoryItemComboBoxSklad
        Me.BarEditItemSklad.Id = 40
        Me.BarEditItemSklad.Name = "BarEditItemSklad"
        '
        'RepositoryItemComboBoxSklad
        '
        resources.ApplyResources(Me.RepositoryItemComboBoxSklad, "RepositoryItemComboBoxSklad")
        Me.RepositoryItemComboBoxSklad.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("RepositoryItemComboBoxSklad.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.RepositoryItemComboBoxSklad.Name = "RepositoryItemComboBoxSklad"
        Me.RepositoryItemComboBoxSklad.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        '
        'BarButtonItemDokladPrecislovanie
        '
        resources.ApplyResources(Me.BarButtonItemDokladPrecislovanie, "BarButtonItemDokladPrecislovanie")
        Me.BarButtonItemDokladPrecislovanie.Id = 41
        Me.BarButtonItemDokladPrecislovanie.Name = "BarButtonItemDokladPrecislovanie"
        '
        'BarButtonItemStrono
        '
        resources.ApplyResources(Me.BarButtonItemStrono, "BarButtonItemStrono")
        Me.BarButtonItemStrono.Id = 42
        Me.BarButtonItemStrono.Name = "BarButtonItemStrono"
        '
        'BarHeaderItemUct
        '
        resources.ApplyResources(Me.BarHeaderItemUct, "BarHeaderItemUct")
        Me.BarHeaderItemUct.Id = 43
        Me.BarHeaderItemUct.Name = "BarHeaderItemUct"
        '
        'BarHeaderItem2
        '
        resources.ApplyResources(Me.BarHeaderItem2, "BarHeaderItem2")
        Me.BarHeaderItem2.Id = 44
        Me.BarHeaderItem2.Name = "BarHeaderItem2"
        '
        'BarButtonItemServisnaOprava
        '
        resources.ApplyResources(Me.BarButtonItemServisnaOprava, "BarButtonItemServisnaOprava")
        Me.BarButtonItemServisnaOprava.Id = 45
        Me.BarButtonItemServisnaOprava.ItemShortcut = New DevExpress.XtraBars.BarShortcut(CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Q), System.Windows.Forms.Keys))
        Me.BarButtonItemServisnaOprava.Name = "BarButtonItemServisnaOprava"
        '
        'BarButtonOcenitPrijmyZVyrob
        '
        resources.ApplyResources(Me.BarButtonOcenitPrijmyZVyrob, "BarButtonOcenitPrijmyZVyrob")
        Me.BarButtonOcenitPrijmyZVyrob.Id = 46
        Me.BarButtonOcenitPrijmyZVyrob.Name = "BarButtonOcenitPrijmyZVyrob"
        '
        'BarButtonItemKatDokl
        '
        resources.ApplyResources(Me.BarButtonItemKatDokl, "BarButtonItemKatDokl")
        Me.BarButtonItemKatDokl.Id = 47
        Me.BarButtonItemKatDokl.Name = "BarButtonItemKatDokl"
        '
        'BarButtonItemTerminalEan
        '
        resources.ApplyResources(Me.BarButtonItemTerminalEan, "BarButtonItemTerminalEan")
        Me.BarButtonItemTerminalEan.Id = 48
        Me.BarButtonItemTerminalEan.Name = "BarButtonItemTerminalEan"
        '
        'BarButtonItemVyraditZoSkladu
        '
        resources.ApplyResources(Me.BarButtonItemVyraditZoSkladu, "BarButtonItemVyraditZoSkladu")
        Me.BarButtonItemVyraditZoSkladu.Id = 49
        Me.BarButtonItemVyraditZoSkladu.Name = "BarButtonItemVyraditZoSkladu"
        '
        'BarButtonItemBartenderUDI
        '
        resources.ApplyResources(Me.BarButtonItemBartenderUDI, "BarButtonItemBartenderUDI")
        Me.BarButtonItemBartenderUDI.Id = 50
        Me.BarButtonItemBartenderUDI.Name = "BarButtonItemBartenderUDI"
        '
        'BarButtonItemImportPelmevexPI
        '
        resources.ApplyResources(Me.BarButtonItemImportPelmevexPI, "BarButtonItemImportPelmevexPI")
        Me.BarButtonItemImportPelmevexPI.Id = 51
        Me.BarButtonItemImportPelmevexPI.Name = "BarButtonItemImportPelmevexPI"
        '
        'btnOtvoritPiMinulehoRoka
        '
        resources.ApplyResources(Me.btnOtvoritPiMinulehoRoka, "btnOtvoritPiMinulehoRoka")
        Me.btnOtvoritPiMinulehoRoka.Id = 52
        Me.btnOtvoritPiMinulehoRoka.Name = "btnOtvoritPiMinulehoRoka"
        '
        'uPanelGridPI
        '
        resources.ApplyResources(Me, "$this")
        Me.Name = "uPanelGridPI"
        CType(Me.BarManagerGrid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridControl, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BPopupMenuGrid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BPopupMenuMail, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BPopupMenuNovyCopy, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemComboBoxSklad, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents BarButtonItemTlacFA As BarButtonItem
    Friend WithEvents BarButtonItemOpravSumar As BarButtonItem
    Friend WithEvents BarButtonItemEtikety As BarButtonItem
    Friend WithEvents BarButtonItemUhrada As BarButtonItem
    Friend WithEvents BarButtonItemSaldo As BarButtonItem
    Friend WithEvents BarButtonPredkontDokladu As BarButtonItem
    Friend WithEvents BarButtonGenerAutoPredkonta As BarButtonItem
    Friend WithEvents BarVyberSkladu As Bar
    Friend WithEvents BarEditItemSklad As BarEditItem
    Friend WithEvents RepositoryItemComboBoxSklad As DevExpress.XtraEditors.Repository.RepositoryItemComboBox
    Friend WithEvents BarButtonItemDokladPrecislovanie As BarButtonItem
    Friend WithEvents BarButtonItemStrono As BarButtonItem
    Friend WithEvents BarHeaderItemUct As BarHeaderItem
    Friend WithEvents BarHeaderItem2 As BarHeaderItem
    Friend WithEvents BarButtonItemServisnaOprava As BarButtonItem
    Friend WithEvents BarButtonOcenitPrijmyZVyrob As BarButtonItem
    Friend WithEvents BarButtonItemKatDokl As BarButtonItem
    Friend WithEvents BarButtonItemTerminalEan As BarButtonItem
    Friend WithEvents BarButtonItemVyraditZoSkladu As BarButtonItem
    Friend WithEvents BarButtonItemBartenderUDI As BarButtonItem
    Friend WithEvents BarButtonItemImportPelmevexPI As BarButtonItem
    Friend WithEvents btnOtvoritPiMinulehoRoka As BarButtonItem
End Class
End Namespace
