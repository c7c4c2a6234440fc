<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class uPanelGridUzivatel
  Inherits uPanelGrid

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
    Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(uPanelGridUzivatel))
    Me.BarFunkcie = New DevExpress.XtraBars.Bar()
    Me.BarButtonItemZmenaHesla = New DevExpress.XtraBars.BarButtonItem()
    Me.BarButtonItemParametre = New DevExpress.XtraBars.BarButtonItem()
    Me.BarButtonItemUplatnitOpravnenia = New DevExpress.XtraBars.BarButtonItem()
    Me.BarEditItemNeplatni = New DevExpress.XtraBars.BarEditItem()
    Me.RepositoryItemCheckEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit()
    Me.BarButtonItemZamky = New DevExpress.XtraBars.BarButtonItem()
    Me.BarButtonItemPoslatSysSpravu = New DevExpress.XtraBars.BarButtonItem()
    Me.BarButtonItemWebUdaje = New DevExpress.XtraBars.BarButtonItem()
    Me.BarButtonItemEditDoplnkov = New DevExpress.XtraBars.BarButtonItem()
    Me.BarButtonItemImport = New DevExpress.XtraBars.BarButtonItem()
    Me.BarButtonItemImportSubor = New DevExpress.XtraBars.BarButtonItem()
    Me.BarButtonItemExport = New DevExpress.XtraBars.BarButtonItem()
    Me.BarButtonItemExportGlobal = New DevExpress.XtraBars.BarButtonItem()
    Me.BarButtonItemZmenaZastupujuceho = New DevExpress.XtraBars.BarButtonItem()
    Me.BarButtonItemDopOprav = New DevExpress.XtraBars.BarButtonItem()
    Me.BarButtonItemPodpisPreTlac = New DevExpress.XtraBars.BarButtonItem()
    Me.BarButtonItemEcoSunKill = New DevExpress.XtraBars.BarButtonItem()
    CType(Me.BarManagerGrid, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.GridControl, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.BPopupMenuGrid, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.GridView, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.BPopupMenuMail, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.BPopupMenuNovyCopy, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.RepositoryItemCheckEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.SuspendLayout()
    '
    'BarManagerGrid
    '
    Me.BarManagerGrid.Bars.AddRange(New DevExpress.XtraBars.Bar() {Me.BarFunkcie})
    Me.BarManagerGrid.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.BarButtonItemZmenaHesla, Me.BarButtonItemUplatnitOpravnenia, Me.BarButtonItemPoslatSysSpravu, Me.BarButtonItemParametre, Me.BarButtonItemZamky, Me.BarButtonItemWebUdaje, Me.BarButtonItemEditDoplnkov, Me.BarButtonItemImport, Me.BarButtonItemImportSubor, Me.BarButtonItemExport, Me.BarButtonItemExportGlobal, Me.BarButtonItemZmenaZastupujuceho, Me.BarButtonItemDopOprav, Me.BarButtonItemPodpisPreTlac, Me.BarEditItemNeplatni, Me.BarButtonItemEcoSunKill})
    Me.BarManagerGrid.MaxItemId = 54
    Me.BarManagerGrid.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemCheckEdit1})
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
    'BPopupMenuGrid
    '
    Me.BPopupMenuGrid.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemParametre, True), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemPoslatSysSpravu)})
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
    Me.BarSubItemFunkcieBase.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemParametre), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemImport), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemImportSubor), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemExport), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemUplatnitOpravnenia), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemDopOprav), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemPoslatSysSpravu), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemZamky), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemWebUdaje, True), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemZmenaZastupujuceho), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemEditDoplnkov), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemPodpisPreTlac)})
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
    Me.BarSubItemServisneNastroje.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemEcoSunKill)})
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
    Me.BarFunkcie.BarName = "Funkcie"
    Me.BarFunkcie.DockCol = 1
    Me.BarFunkcie.DockRow = 1
    Me.BarFunkcie.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
    Me.BarFunkcie.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.BarButtonItemZmenaHesla, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemParametre), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.BarButtonItemUplatnitOpravnenia, DevExpress.XtraBars.BarItemPaintStyle.Standard), New DevExpress.XtraBars.LinkPersistInfo(Me.BarEditItemNeplatni)})
    resources.ApplyResources(Me.BarFunkcie, "BarFunkcie")
    Me.BarFunkcie.Visible = False
    '
    'BarButtonItemZmenaHesla
    '
    resources.ApplyResources(Me.BarButtonItemZmenaHesla, "BarButtonItemZmenaHesla")
    Me.BarButtonItemZmenaHesla.Id = 32
    Me.BarButtonItemZmenaHesla.ImageOptions.Image = My.Resources.Resources.Key
    Me.BarButtonItemZmenaHesla.Name = "BarButtonItemZmenaHesla"
    '
    'BarButtonItemParametre
    '
    resources.ApplyResources(Me.BarButtonItemParametre, "BarButtonItemParametre")
    Me.BarButtonItemParametre.Id = 35
    Me.BarButtonItemParametre.ImageOptions.Image = My.Resources.Resources.XafBarLinkContainerItem
    Me.BarButtonItemParametre.Name = "BarButtonItemParametre"
    '
    'BarButtonItemUplatnitOpravnenia
    '
    resources.ApplyResources(Me.BarButtonItemUplatnitOpravnenia, "BarButtonItemUplatnitOpravnenia")
    Me.BarButtonItemUplatnitOpravnenia.Id = 33
    Me.BarButtonItemUplatnitOpravnenia.ImageOptions.Image = My.Resources.Resources.Reload_permissions
    Me.BarButtonItemUplatnitOpravnenia.Name = "BarButtonItemUplatnitOpravnenia"
    '
    'BarEditItemNeplatni
    '
    Me.BarEditItemNeplatni.Edit = Me.RepositoryItemCheckEdit1
    resources.ApplyResources(Me.BarEditItemNeplatni, "BarEditItemNeplatni")
    Me.BarEditItemNeplatni.Id = 52
    Me.BarEditItemNeplatni.Name = "BarEditItemNeplatni"
    Me.BarEditItemNeplatni.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.Caption
    '
    'RepositoryItemCheckEdit1
    '
    resources.ApplyResources(Me.RepositoryItemCheckEdit1, "RepositoryItemCheckEdit1")
    Me.RepositoryItemCheckEdit1.Name = "RepositoryItemCheckEdit1"
    '
    'BarButtonItemZamky
    '
    resources.ApplyResources(Me.BarButtonItemZamky, "BarButtonItemZamky")
    Me.BarButtonItemZamky.Id = 36
    Me.BarButtonItemZamky.ImageOptions.Image = My.Resources.Resources.lock_edit
    Me.BarButtonItemZamky.Name = "BarButtonItemZamky"
    '
    'BarButtonItemPoslatSysSpravu
    '
    resources.ApplyResources(Me.BarButtonItemPoslatSysSpravu, "BarButtonItemPoslatSysSpravu")
    Me.BarButtonItemPoslatSysSpravu.Id = 34
    Me.BarButtonItemPoslatSysSpravu.ImageOptions.Image = CType(resources.GetObject("BarButtonItemPoslatSysSpravu.ImageOptions.Image"), System.Drawing.Image)
    Me.BarButtonItemPoslatSysSpravu.ImageOptions.LargeImage = CType(resources.GetObject("BarButtonItemPoslatSysSpravu.ImageOptions.LargeImage"), System.Drawing.Image)
    Me.BarButtonItemPoslatSysSpravu.Name = "BarButtonItemPoslatSysSpravu"
    '
    'BarButtonItemWebUdaje
    '
    resources.ApplyResources(Me.BarButtonItemWebUdaje, "BarButtonItemWebUdaje")
    Me.BarButtonItemWebUdaje.Id = 37
    Me.BarButtonItemWebUdaje.ImageOptions.Image = My.Resources.Resources.user_symbol_green_internet
    Me.BarButtonItemWebUdaje.Name = "BarButtonItemWebUdaje"
    '
    'BarButtonItemEditDoplnkov
    '
    resources.ApplyResources(Me.BarButtonItemEditDoplnkov, "BarButtonItemEditDoplnkov")
    Me.BarButtonItemEditDoplnkov.Enabled = False
    Me.BarButtonItemEditDoplnkov.Id = 39
    Me.BarButtonItemEditDoplnkov.ImageOptions.Image = CType(resources.GetObject("BarButtonItemEditDoplnkov.ImageOptions.Image"), System.Drawing.Image)
    Me.BarButtonItemEditDoplnkov.ImageOptions.LargeImage = CType(resources.GetObject("BarButtonItemEditDoplnkov.ImageOptions.LargeImage"), System.Drawing.Image)
    Me.BarButtonItemEditDoplnkov.Name = "BarButtonItemEditDoplnkov"
    Me.BarButtonItemEditDoplnkov.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
    '
    'BarButtonItemImport
    '
    resources.ApplyResources(Me.BarButtonItemImport, "BarButtonItemImport")
    Me.BarButtonItemImport.Id = 40
    Me.BarButtonItemImport.Name = "BarButtonItemImport"
    '
    'BarButtonItemImportSubor
    '
    resources.ApplyResources(Me.BarButtonItemImportSubor, "BarButtonItemImportSubor")
    Me.BarButtonItemImportSubor.Id = 41
    Me.BarButtonItemImportSubor.Name = "BarButtonItemImportSubor"
    '
    'BarButtonItemExport
    '
    resources.ApplyResources(Me.BarButtonItemExport, "BarButtonItemExport")
    Me.BarButtonItemExport.Id = 42
    Me.BarButtonItemExport.Name = "BarButtonItemExport"
    '
    'BarButtonItemExportGlobal
    '
    resources.ApplyResources(Me.BarButtonItemExportGlobal, "BarButtonItemExportGlobal")
    Me.BarButtonItemExportGlobal.Id = 43
    Me.BarButtonItemExportGlobal.Name = "BarButtonItemExportGlobal"
    '
    'BarButtonItemZmenaZastupujuceho
    '
    resources.ApplyResources(Me.BarButtonItemZmenaZastupujuceho, "BarButtonItemZmenaZastupujuceho")
    Me.BarButtonItemZmenaZastupujuceho.Id = 48
    Me.BarButtonItemZmenaZastupujuceho.ImageOptions.Image = My.Resources.Resources.borole_16x16
    Me.BarButtonItemZmenaZastupujuceho.Name = "BarButtonItemZmenaZastupujuceho"
    '
    'BarButtonItemDopOprav
    '
    resources.ApplyResources(Me.BarButtonItemDopOprav, "BarButtonItemDopOprav")
    Me.BarButtonItemDopOprav.Id = 49
    Me.BarButtonItemDopOprav.Name = "BarButtonItemDopOprav"
    '
    'BarButtonItemPodpisPreTlac
    '
    resources.ApplyResources(Me.BarButtonItemPodpisPreTlac, "BarButtonItemPodpisPreTlac")
    Me.BarButtonItemPodpisPreTlac.Id = 50
    Me.BarButtonItemPodpisPreTlac.ImageOptions.Image = CType(resources.GetObject("BarButtonItemPodpisPreTlac.ImageOptions.Image"), System.Drawing.Image)
    Me.BarButtonItemPodpisPreTlac.ImageOptions.LargeImage = CType(resources.GetObject("BarButtonItemPodpisPreTlac.ImageOptions.LargeImage"), System.Drawing.Image)
    Me.BarButtonItemPodpisPreTlac.Name = "BarButtonItemPodpisPreTlac"
    '
    'BarButtonItemEcoSunKill
    '
    resources.ApplyResources(Me.BarButtonItemEcoSunKill, "BarButtonItemEcoSunKill")
    Me.BarButtonItemEcoSunKill.Id = 53
    Me.BarButtonItemEcoSunKill.ImageOptions.Image = CType(resources.GetObject("BarButtonItemEcoSunKill.ImageOptions.Image"), System.Drawing.Image)
    Me.BarButtonItemEcoSunKill.ImageOptions.LargeImage = CType(resources.GetObject("BarButtonItemEcoSunKill.ImageOptions.LargeImage"), System.Drawing.Image)
    Me.BarButtonItemEcoSunKill.Name = "BarButtonItemEcoSunKill"
    '
    'uPanelGridUzivatel
    '
    resources.ApplyResources(Me, "$this")
    Me.Name = "uPanelGridUzivatel"
    CType(Me.BarManagerGrid, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.GridControl, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.BPopupMenuGrid, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.GridView, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.BPopupMenuMail, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.BPopupMenuNovyCopy, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.RepositoryItemCheckEdit1, System.ComponentModel.ISupportInitialize).EndInit()
    Me.ResumeLayout(False)
    Me.PerformLayout()

  End Sub

  Friend WithEvents BarButtonItemUplatnitOpravnenia As DevExpress.XtraBars.BarButtonItem
  Friend WithEvents BarButtonItemPoslatSysSpravu As DevExpress.XtraBars.BarButtonItem
  Friend WithEvents BarFunkcie As DevExpress.XtraBars.Bar
  Friend WithEvents BarButtonItemZmenaHesla As DevExpress.XtraBars.BarButtonItem
  Friend WithEvents BarButtonItemParametre As DevExpress.XtraBars.BarButtonItem
  Friend WithEvents BarButtonItemZamky As DevExpress.XtraBars.BarButtonItem
  Friend WithEvents BarButtonItemWebUdaje As DevExpress.XtraBars.BarButtonItem
  Friend WithEvents BarButtonItemEditDoplnkov As DevExpress.XtraBars.BarButtonItem
  Friend WithEvents BarButtonItemImport As DevExpress.XtraBars.BarButtonItem
  Friend WithEvents BarButtonItemImportSubor As DevExpress.XtraBars.BarButtonItem
  Friend WithEvents BarButtonItemExport As DevExpress.XtraBars.BarButtonItem
  Friend WithEvents BarButtonItemExportGlobal As DevExpress.XtraBars.BarButtonItem
  Friend WithEvents BarButtonItemZmenaZastupujuceho As DevExpress.XtraBars.BarButtonItem
  Friend WithEvents BarButtonItemDopOprav As DevExpress.XtraBars.BarButtonItem
  Friend WithEvents BarButtonItemPodpisPreTlac As DevExpress.XtraBars.BarButtonItem
  Friend WithEvents BarEditItemNeplatni As DevExpress.XtraBars.BarEditItem
  Friend WithEvents RepositoryItemCheckEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
  Friend WithEvents BarButtonItemEcoSunKill As DevExpress.XtraBars.BarButtonItem
End Class
