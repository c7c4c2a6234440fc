<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class uPanelGridHovory
    Inherits Fw.Win.uPanelGrid

    'UserControl overrides dispose to clean up the component list.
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(uPanelGridHovory))
        Me.BarButtonPrijate = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonVolane = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonZmeskane = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonVsetky = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonDnes = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonTyzden = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonMesiac = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonVsetkyH = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonMoje = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonAktualizovat = New DevExpress.XtraBars.BarButtonItem()
        Me.BarHovory = New DevExpress.XtraBars.Bar()
        Me.BarCheckItemPrijate = New DevExpress.XtraBars.BarCheckItem()
        Me.BarCheckItemVolane = New DevExpress.XtraBars.BarCheckItem()
        Me.BarCheckItemZmeskane = New DevExpress.XtraBars.BarCheckItem()
        Me.BarCheckItemVsetky = New DevExpress.XtraBars.BarCheckItem()
        Me.BarButtonItemImportHovorov = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemPrehratZaznam = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemZastavitZaznam = New DevExpress.XtraBars.BarButtonItem()
        Me.BarEditItemRychlyFilterDatum = New DevExpress.XtraBars.BarEditItem()
        Me.RepositoryItemComboBoxFilterDatum = New DevExpress.XtraEditors.Repository.RepositoryItemComboBox()
        Me.RepositoryItemLookUpEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.BarEditItemRychlyFilterKlapka = New DevExpress.XtraBars.BarEditItem()
        Me.RepositoryItemComboBoxFilterKlapka = New DevExpress.XtraEditors.Repository.RepositoryItemComboBox()
        CType(Me.BarManagerGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridControl, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BPopupMenuGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BPopupMenuMail, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BPopupMenuNovyCopy, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemComboBoxFilterDatum, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemLookUpEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemComboBoxFilterKlapka, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BarManagerGrid
        '
        Me.BarManagerGrid.Bars.AddRange(New DevExpress.XtraBars.Bar() {Me.BarHovory})
        Me.BarManagerGrid.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.BarButtonPrijate, Me.BarButtonVolane, Me.BarButtonZmeskane, Me.BarButtonVsetky, Me.BarButtonDnes, Me.BarButtonTyzden, Me.BarButtonMesiac, Me.BarButtonVsetkyH, Me.BarButtonMoje, Me.BarButtonAktualizovat, Me.BarCheckItemPrijate, Me.BarCheckItemVolane, Me.BarCheckItemZmeskane, Me.BarCheckItemVsetky, Me.BarButtonItemImportHovorov, Me.BarEditItemRychlyFilterDatum, Me.BarEditItemRychlyFilterKlapka, Me.BarButtonItemPrehratZaznam, Me.BarButtonItemZastavitZaznam})
        Me.BarManagerGrid.MaxItemId = 61
        Me.BarManagerGrid.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemComboBoxFilterDatum, Me.RepositoryItemLookUpEdit1, Me.RepositoryItemComboBoxFilterKlapka})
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
        Me.Bar2.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BarEditItemRychlyFilterKlapka), New DevExpress.XtraBars.LinkPersistInfo(Me.BarEditItemRychlyFilterDatum)})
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
        'BarButtonPrijate
        '
        resources.ApplyResources(Me.BarButtonPrijate, "BarButtonPrijate")
        Me.BarButtonPrijate.Id = 35
        Me.BarButtonPrijate.ImageOptions.Image = CType(resources.GetObject("BarButtonPrijate.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonPrijate.Name = "BarButtonPrijate"
        '
        'BarButtonVolane
        '
        resources.ApplyResources(Me.BarButtonVolane, "BarButtonVolane")
        Me.BarButtonVolane.Id = 36
        Me.BarButtonVolane.ImageOptions.Image = CType(resources.GetObject("BarButtonVolane.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonVolane.Name = "BarButtonVolane"
        '
        'BarButtonZmeskane
        '
        resources.ApplyResources(Me.BarButtonZmeskane, "BarButtonZmeskane")
        Me.BarButtonZmeskane.Id = 37
        Me.BarButtonZmeskane.ImageOptions.Image = CType(resources.GetObject("BarButtonZmeskane.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonZmeskane.Name = "BarButtonZmeskane"
        '
        'BarButtonVsetky
        '
        resources.ApplyResources(Me.BarButtonVsetky, "BarButtonVsetky")
        Me.BarButtonVsetky.Id = 38
        Me.BarButtonVsetky.ImageOptions.Image = CType(resources.GetObject("BarButtonVsetky.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonVsetky.Name = "BarButtonVsetky"
        '
        'BarButtonDnes
        '
        resources.ApplyResources(Me.BarButtonDnes, "BarButtonDnes")
        Me.BarButtonDnes.Id = 39
        Me.BarButtonDnes.ImageOptions.Image = CType(resources.GetObject("BarButtonDnes.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonDnes.Name = "BarButtonDnes"
        '
        'BarButtonTyzden
        '
        resources.ApplyResources(Me.BarButtonTyzden, "BarButtonTyzden")
        Me.BarButtonTyzden.Id = 40
        Me.BarButtonTyzden.ImageOptions.Image = CType(resources.GetObject("BarButtonTyzden.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonTyzden.Name = "BarButtonTyzden"
        '
        'BarButtonMesiac
        '
        resources.ApplyResources(Me.BarButtonMesiac, "BarButtonMesiac")
        Me.BarButtonMesiac.Id = 41
        Me.BarButtonMesiac.ImageOptions.Image = CType(resources.GetObject("BarButtonMesiac.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonMesiac.Name = "BarButtonMesiac"
        '
        'BarButtonVsetkyH
        '
        resources.ApplyResources(Me.BarButtonVsetkyH, "BarButtonVsetkyH")
        Me.BarButtonVsetkyH.Id = 42
        Me.BarButtonVsetkyH.ImageOptions.Image = CType(resources.GetObject("BarButtonVsetkyH.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonVsetkyH.Name = "BarButtonVsetkyH"
        '
        'BarButtonMoje
        '
        resources.ApplyResources(Me.BarButtonMoje, "BarButtonMoje")
        Me.BarButtonMoje.Id = 43
        Me.BarButtonMoje.ImageOptions.Image = CType(resources.GetObject("BarButtonMoje.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonMoje.Name = "BarButtonMoje"
        '
        'BarButtonAktualizovat
        '
        resources.ApplyResources(Me.BarButtonAktualizovat, "BarButtonAktualizovat")
        Me.BarButtonAktualizovat.Id = 44
        Me.BarButtonAktualizovat.ImageOptions.Image = CType(resources.GetObject("BarButtonAktualizovat.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonAktualizovat.Name = "BarButtonAktualizovat"
        '
        'BarHovory
        '
        Me.BarHovory.BarName = "Custom 7"
        Me.BarHovory.DockCol = 1
        Me.BarHovory.DockRow = 1
        Me.BarHovory.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.BarHovory.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.BarCheckItemPrijate, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.BarCheckItemVolane, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.BarCheckItemZmeskane, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.BarCheckItemVsetky, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.BarButtonItemImportHovorov, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemPrehratZaznam), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemZastavitZaznam)})
        resources.ApplyResources(Me.BarHovory, "BarHovory")
        '
        'BarCheckItemPrijate
        '
        resources.ApplyResources(Me.BarCheckItemPrijate, "BarCheckItemPrijate")
        Me.BarCheckItemPrijate.Id = 45
        Me.BarCheckItemPrijate.ImageOptions.Image = CType(resources.GetObject("BarCheckItemPrijate.ImageOptions.Image"), System.Drawing.Image)
        Me.BarCheckItemPrijate.Name = "BarCheckItemPrijate"
        '
        'BarCheckItemVolane
        '
        resources.ApplyResources(Me.BarCheckItemVolane, "BarCheckItemVolane")
        Me.BarCheckItemVolane.Id = 46
        Me.BarCheckItemVolane.ImageOptions.Image = CType(resources.GetObject("BarCheckItemVolane.ImageOptions.Image"), System.Drawing.Image)
        Me.BarCheckItemVolane.Name = "BarCheckItemVolane"
        '
        'BarCheckItemZmeskane
        '
        resources.ApplyResources(Me.BarCheckItemZmeskane, "BarCheckItemZmeskane")
        Me.BarCheckItemZmeskane.Id = 47
        Me.BarCheckItemZmeskane.ImageOptions.Image = CType(resources.GetObject("BarCheckItemZmeskane.ImageOptions.Image"), System.Drawing.Image)
        Me.BarCheckItemZmeskane.Name = "BarCheckItemZmeskane"
        '
        'BarCheckItemVsetky
        '
        resources.ApplyResources(Me.BarCheckItemVsetky, "BarCheckItemVsetky")
        Me.BarCheckItemVsetky.Id = 48
        Me.BarCheckItemVsetky.ImageOptions.Image = CType(resources.GetObject("BarCheckItemVsetky.ImageOptions.Image"), System.Drawing.Image)
        Me.BarCheckItemVsetky.Name = "BarCheckItemVsetky"
        '
        'BarButtonItemImportHovorov
        '
        resources.ApplyResources(Me.BarButtonItemImportHovorov, "BarButtonItemImportHovorov")
        Me.BarButtonItemImportHovorov.Id = 55
        Me.BarButtonItemImportHovorov.ImageOptions.Image = CType(resources.GetObject("BarButtonItemImportHovorov.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItemImportHovorov.Name = "BarButtonItemImportHovorov"
        '
        'BarButtonItemPrehratZaznam
        '
        resources.ApplyResources(Me.BarButtonItemPrehratZaznam, "BarButtonItemPrehratZaznam")
        Me.BarButtonItemPrehratZaznam.Id = 59
        Me.BarButtonItemPrehratZaznam.ImageOptions.Image = CType(resources.GetObject("BarButtonItemPrehratZaznam.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItemPrehratZaznam.ImageOptions.LargeImage = CType(resources.GetObject("BarButtonItemPrehratZaznam.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BarButtonItemPrehratZaznam.Name = "BarButtonItemPrehratZaznam"
        Me.BarButtonItemPrehratZaznam.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'BarButtonItemZastavitZaznam
        '
        resources.ApplyResources(Me.BarButtonItemZastavitZaznam, "BarButtonItemZastavitZaznam")
        Me.BarButtonItemZastavitZaznam.Id = 60
        Me.BarButtonItemZastavitZaznam.ImageOptions.Image = CType(resources.GetObject("BarButtonItem1.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItemZastavitZaznam.ImageOptions.LargeImage = CType(resources.GetObject("BarButtonItem1.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BarButtonItemZastavitZaznam.Name = "BarButtonItemZastavitZaznam"
        '
        'BarEditItemRychlyFilterDatum
        '
        resources.ApplyResources(Me.BarEditItemRychlyFilterDatum, "BarEditItemRychlyFilterDatum")
        Me.BarEditItemRychlyFilterDatum.Edit = Me.RepositoryItemComboBoxFilterDatum
        Me.BarEditItemRychlyFilterDatum.Id = 56
        Me.BarEditItemRychlyFilterDatum.Name = "BarEditItemRychlyFilterDatum"
        '
        'RepositoryItemComboBoxFilterDatum
        '
        resources.ApplyResources(Me.RepositoryItemComboBoxFilterDatum, "RepositoryItemComboBoxFilterDatum")
        Me.RepositoryItemComboBoxFilterDatum.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("RepositoryItemComboBoxFilterDatum.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.RepositoryItemComboBoxFilterDatum.Name = "RepositoryItemComboBoxFilterDatum"
        '
        'RepositoryItemLookUpEdit1
        '
        resources.ApplyResources(Me.RepositoryItemLookUpEdit1, "RepositoryItemLookUpEdit1")
        Me.RepositoryItemLookUpEdit1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("RepositoryItemLookUpEdit1.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.RepositoryItemLookUpEdit1.Name = "RepositoryItemLookUpEdit1"
        '
        'BarEditItemRychlyFilterKlapka
        '
        resources.ApplyResources(Me.BarEditItemRychlyFilterKlapka, "BarEditItemRychlyFilterKlapka")
        Me.BarEditItemRychlyFilterKlapka.Edit = Me.RepositoryItemComboBoxFilterKlapka
        Me.BarEditItemRychlyFilterKlapka.Id = 58
        Me.BarEditItemRychlyFilterKlapka.Name = "BarEditItemRychlyFilterKlapka"
        '
        'RepositoryItemComboBoxFilterKlapka
        '
        resources.ApplyResources(Me.RepositoryItemComboBoxFilterKlapka, "RepositoryItemComboBoxFilterKlapka")
        Me.RepositoryItemComboBoxFilterKlapka.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("RepositoryItemComboBoxFilterKlapka.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.RepositoryItemComboBoxFilterKlapka.Name = "RepositoryItemComboBoxFilterKlapka"
        '
        'uPanelGridHovory
        '
        resources.ApplyResources(Me, "$this")
        Me.Name = "uPanelGridHovory"
        CType(Me.BarManagerGrid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridControl, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BPopupMenuGrid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BPopupMenuMail, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BPopupMenuNovyCopy, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemComboBoxFilterDatum, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemLookUpEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemComboBoxFilterKlapka, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents BarButtonPrijate As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonVolane As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonZmeskane As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonVsetky As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonDnes As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonTyzden As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonMesiac As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonVsetkyH As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonMoje As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonAktualizovat As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarHovory As DevExpress.XtraBars.Bar
    Friend WithEvents BarCheckItemPrijate As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents BarCheckItemVolane As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents BarCheckItemZmeskane As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents BarCheckItemVsetky As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents BarButtonItemImportHovorov As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarEditItemRychlyFilterDatum As DevExpress.XtraBars.BarEditItem
    Friend WithEvents RepositoryItemComboBoxFilterDatum As DevExpress.XtraEditors.Repository.RepositoryItemComboBox
    Friend WithEvents RepositoryItemLookUpEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents BarEditItemRychlyFilterKlapka As DevExpress.XtraBars.BarEditItem
    Friend WithEvents RepositoryItemComboBoxFilterKlapka As DevExpress.XtraEditors.Repository.RepositoryItemComboBox
    Friend WithEvents BarButtonItemPrehratZaznam As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemZastavitZaznam As DevExpress.XtraBars.BarButtonItem
End Class
