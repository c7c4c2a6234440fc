<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class uPanelGridUloha
    Inherits ObneDor.EcoSun.Win.uPanelGridProjektUloha

    'Formom prepísaná metóda dispose uvoľňuje zoznam komponentov.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Vyžadované konštruktorom formulárov systému Windows
    Private components As System.ComponentModel.IContainer

    'Poznámka: nasledujúca procedúra je vyžadovaná konštruktorom formulárov systému Windows
    'Prípadne ju môžete upraviť iba pomocou konštruktora formulárov systému Windows.  
    'Nepoužívajte editor kódu na úpravu.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(uPanelGridUloha))
        Me.BarUlohy = New DevExpress.XtraBars.Bar()
        Me.BarButtonItemDokoncitUlohu = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemAktivita = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemReadDocument = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemSprava = New DevExpress.XtraBars.BarButtonItem()
        Me.BarCheckItemZobrazovatPopis = New DevExpress.XtraBars.BarCheckItem()
        Me.BarButtonItem1 = New DevExpress.XtraBars.BarButtonItem()
        Me.RepositoryItemComboBoxAkeUlohy = New DevExpress.XtraEditors.Repository.RepositoryItemComboBox()
        Me.BarButtonItem2 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarCheckItemSkryteUlohy = New DevExpress.XtraBars.BarCheckItem()
        Me.BarSchvalovanie = New DevExpress.XtraBars.Bar()
        Me.BarButtonItemSchvalit = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemSchvalitAPosunut = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemPresunut = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemUzivUlohyCasOs = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemKalendarSchodok = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemPresunArchiv = New DevExpress.XtraBars.BarButtonItem()
        Me.btnAplikovatSablonuPoDokonceni = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem3 = New DevExpress.XtraBars.BarButtonItem()
        CType(Me.BarManagerGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridControl, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BPopupMenuGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BPopupMenuMail, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BPopupMenuNovyCopy, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemComboBoxAkeUlohy, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BarManagerGrid
        '
        Me.BarManagerGrid.Bars.AddRange(New DevExpress.XtraBars.Bar() {Me.BarUlohy, Me.BarSchvalovanie})
        Me.BarManagerGrid.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.BarCheckItemZobrazovatPopis, Me.BarButtonItemReadDocument, Me.BarButtonItemAktivita, Me.BarButtonItemSprava, Me.BarButtonItemDokoncitUlohu, Me.BarButtonItem1, Me.BarButtonItem2, Me.BarCheckItemSkryteUlohy, Me.BarButtonItemSchvalit, Me.BarButtonItemSchvalitAPosunut, Me.BarButtonItemPresunut, Me.BarButtonItemUzivUlohyCasOs, Me.BarButtonItemKalendarSchodok, Me.BarButtonItemPresunArchiv, Me.btnAplikovatSablonuPoDokonceni, Me.BarButtonItem3})
        Me.BarManagerGrid.MaxItemId = 57
        Me.BarManagerGrid.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemComboBoxAkeUlohy})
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
        Me.GridView.Appearance.EvenRow.Options.UseBackColor = True
        Me.GridView.OptionsBehavior.AllowIncrementalSearch = True
        Me.GridView.OptionsBehavior.Editable = False
        Me.GridView.OptionsHint.ShowCellHints = False
        Me.GridView.OptionsHint.ShowFooterHints = False
        Me.GridView.OptionsSelection.MultiSelect = True
        Me.GridView.OptionsView.ColumnAutoWidth = False
        Me.GridView.OptionsView.EnableAppearanceEvenRow = True
        Me.GridView.OptionsView.ShowGroupPanel = False
        '
        'BarSubItemDalsie
        '
        Me.BarSubItemDalsie.ImageOptions.Image = CType(resources.GetObject("BarSubItemDalsie.ImageOptions.Image"), System.Drawing.Image)
        Me.BarSubItemDalsie.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BarCheckItemZobrazovatPopis, True), New DevExpress.XtraBars.LinkPersistInfo(Me.BarCheckItemSkryteUlohy)})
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
        Me.BarSubItemFunkcieBase.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemReadDocument), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemSprava), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemKalendarSchodok), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemUzivUlohyCasOs), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemPresunArchiv), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemStromObjektu), New DevExpress.XtraBars.LinkPersistInfo(Me.btnAplikovatSablonuPoDokonceni), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItem3)})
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
        'BarUlohy
        '
        Me.BarUlohy.BarName = "Custom 6"
        Me.BarUlohy.DockCol = 2
        Me.BarUlohy.DockRow = 1
        Me.BarUlohy.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.BarUlohy.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemDokoncitUlohu), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemAktivita)})
        Me.BarUlohy.Offset = 113
        resources.ApplyResources(Me.BarUlohy, "BarUlohy")
        Me.BarUlohy.Visible = False
        '
        'BarButtonItemDokoncitUlohu
        '
        resources.ApplyResources(Me.BarButtonItemDokoncitUlohu, "BarButtonItemDokoncitUlohu")
        Me.BarButtonItemDokoncitUlohu.Id = 41
        Me.BarButtonItemDokoncitUlohu.ImageOptions.Image = CType(resources.GetObject("BarButtonItemDokoncitUlohu.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItemDokoncitUlohu.Name = "BarButtonItemDokoncitUlohu"
        '
        'BarButtonItemAktivita
        '
        resources.ApplyResources(Me.BarButtonItemAktivita, "BarButtonItemAktivita")
        Me.BarButtonItemAktivita.Id = 39
        Me.BarButtonItemAktivita.ImageOptions.Image = CType(resources.GetObject("BarButtonItemAktivita.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItemAktivita.ItemShortcut = New DevExpress.XtraBars.BarShortcut((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.K))
        Me.BarButtonItemAktivita.Name = "BarButtonItemAktivita"
        '
        'BarButtonItemReadDocument
        '
        resources.ApplyResources(Me.BarButtonItemReadDocument, "BarButtonItemReadDocument")
        Me.BarButtonItemReadDocument.Id = 38
        Me.BarButtonItemReadDocument.ImageOptions.Image = CType(resources.GetObject("BarButtonItemReadDocument.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItemReadDocument.Name = "BarButtonItemReadDocument"
        '
        'BarButtonItemSprava
        '
        resources.ApplyResources(Me.BarButtonItemSprava, "BarButtonItemSprava")
        Me.BarButtonItemSprava.Id = 40
        Me.BarButtonItemSprava.ImageOptions.Image = CType(resources.GetObject("BarButtonItemSprava.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItemSprava.Name = "BarButtonItemSprava"
        '
        'BarCheckItemZobrazovatPopis
        '
        resources.ApplyResources(Me.BarCheckItemZobrazovatPopis, "BarCheckItemZobrazovatPopis")
        Me.BarCheckItemZobrazovatPopis.Id = 35
        Me.BarCheckItemZobrazovatPopis.ItemShortcut = New DevExpress.XtraBars.BarShortcut((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Shift Or System.Windows.Forms.Keys.P))
        Me.BarCheckItemZobrazovatPopis.Name = "BarCheckItemZobrazovatPopis"
        '
        'BarButtonItem1
        '
        resources.ApplyResources(Me.BarButtonItem1, "BarButtonItem1")
        Me.BarButtonItem1.Id = 42
        Me.BarButtonItem1.Name = "BarButtonItem1"
        '
        'RepositoryItemComboBoxAkeUlohy
        '
        resources.ApplyResources(Me.RepositoryItemComboBoxAkeUlohy, "RepositoryItemComboBoxAkeUlohy")
        Me.RepositoryItemComboBoxAkeUlohy.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("RepositoryItemComboBoxAkeUlohy.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.RepositoryItemComboBoxAkeUlohy.Name = "RepositoryItemComboBoxAkeUlohy"
        '
        'BarButtonItem2
        '
        resources.ApplyResources(Me.BarButtonItem2, "BarButtonItem2")
        Me.BarButtonItem2.Id = 45
        Me.BarButtonItem2.Name = "BarButtonItem2"
        '
        'BarCheckItemSkryteUlohy
        '
        resources.ApplyResources(Me.BarCheckItemSkryteUlohy, "BarCheckItemSkryteUlohy")
        Me.BarCheckItemSkryteUlohy.Id = 48
        Me.BarCheckItemSkryteUlohy.Name = "BarCheckItemSkryteUlohy"
        '
        'BarSchvalovanie
        '
        Me.BarSchvalovanie.BarName = "Custom 7"
        Me.BarSchvalovanie.DockCol = 0
        Me.BarSchvalovanie.DockRow = 2
        Me.BarSchvalovanie.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.BarSchvalovanie.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemSchvalit), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemSchvalitAPosunut), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemPresunut)})
        resources.ApplyResources(Me.BarSchvalovanie, "BarSchvalovanie")
        Me.BarSchvalovanie.Visible = False
        '
        'BarButtonItemSchvalit
        '
        resources.ApplyResources(Me.BarButtonItemSchvalit, "BarButtonItemSchvalit")
        Me.BarButtonItemSchvalit.Id = 49
        Me.BarButtonItemSchvalit.ImageOptions.Image = Global.ObneDor.EcoSun.Win.My.Resources.Resources.document_check
        Me.BarButtonItemSchvalit.Name = "BarButtonItemSchvalit"
        Me.BarButtonItemSchvalit.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'BarButtonItemSchvalitAPosunut
        '
        resources.ApplyResources(Me.BarButtonItemSchvalitAPosunut, "BarButtonItemSchvalitAPosunut")
        Me.BarButtonItemSchvalitAPosunut.Id = 50
        Me.BarButtonItemSchvalitAPosunut.ImageOptions.Image = Global.ObneDor.EcoSun.Win.My.Resources.Resources.document_arrow_right
        Me.BarButtonItemSchvalitAPosunut.Name = "BarButtonItemSchvalitAPosunut"
        Me.BarButtonItemSchvalitAPosunut.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'BarButtonItemPresunut
        '
        resources.ApplyResources(Me.BarButtonItemPresunut, "BarButtonItemPresunut")
        Me.BarButtonItemPresunut.Id = 51
        Me.BarButtonItemPresunut.ImageOptions.Image = Global.ObneDor.EcoSun.Win.My.Resources.Resources.document_arrow_leftright
        Me.BarButtonItemPresunut.Name = "BarButtonItemPresunut"
        Me.BarButtonItemPresunut.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'BarButtonItemUzivUlohyCasOs
        '
        resources.ApplyResources(Me.BarButtonItemUzivUlohyCasOs, "BarButtonItemUzivUlohyCasOs")
        Me.BarButtonItemUzivUlohyCasOs.Id = 52
        Me.BarButtonItemUzivUlohyCasOs.Name = "BarButtonItemUzivUlohyCasOs"
        '
        'BarButtonItemKalendarSchodok
        '
        resources.ApplyResources(Me.BarButtonItemKalendarSchodok, "BarButtonItemKalendarSchodok")
        Me.BarButtonItemKalendarSchodok.Id = 53
        Me.BarButtonItemKalendarSchodok.Name = "BarButtonItemKalendarSchodok"
        '
        'BarButtonItemPresunArchiv
        '
        resources.ApplyResources(Me.BarButtonItemPresunArchiv, "BarButtonItemPresunArchiv")
        Me.BarButtonItemPresunArchiv.Id = 54
        Me.BarButtonItemPresunArchiv.Name = "BarButtonItemPresunArchiv"
        '
        'btnAplikovatSablonuPoDokonceni
        '
        resources.ApplyResources(Me.btnAplikovatSablonuPoDokonceni, "btnAplikovatSablonuPoDokonceni")
        Me.btnAplikovatSablonuPoDokonceni.Id = 55
        Me.btnAplikovatSablonuPoDokonceni.Name = "btnAplikovatSablonuPoDokonceni"
        '
        'BarButtonItem3
        '
        resources.ApplyResources(Me.BarButtonItem3, "BarButtonItem3")
        Me.BarButtonItem3.Id = 56
        Me.BarButtonItem3.Name = "BarButtonItem3"
        '
        'uPanelGridUloha
        '
        resources.ApplyResources(Me, "$this")
        Me.Name = "uPanelGridUloha"
        Me.SchovavatZalozku = True
        CType(Me.BarManagerGrid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridControl, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BPopupMenuGrid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BPopupMenuMail, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BPopupMenuNovyCopy, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemComboBoxAkeUlohy, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents BarUlohy As DevExpress.XtraBars.Bar
    Public WithEvents BarCheckItemZobrazovatPopis As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents BarButtonItemReadDocument As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemAktivita As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemSprava As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemDokoncitUlohu As DevExpress.XtraBars.BarButtonItem
    Public WithEvents BarButtonItem1 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RepositoryItemComboBoxAkeUlohy As DevExpress.XtraEditors.Repository.RepositoryItemComboBox
    Friend WithEvents BarButtonItem2 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarCheckItemSkryteUlohy As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents BarSchvalovanie As DevExpress.XtraBars.Bar
    Friend WithEvents BarButtonItemSchvalit As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemSchvalitAPosunut As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemPresunut As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemUzivUlohyCasOs As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemKalendarSchodok As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemPresunArchiv As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnAplikovatSablonuPoDokonceni As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem3 As DevExpress.XtraBars.BarButtonItem
End Class
