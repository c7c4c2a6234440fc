Namespace EcoSun.Win.Pu

  Partial Class uPanelGridUcetAnalytika
    Inherits ObneDor.Fw.Win.uPanelGrid

    Friend WithEvents BarEditItemZobrazitNeplatne As DevExpress.XtraBars.BarEditItem
    Friend WithEvents RepositoryItemCheckEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit

    Private Sub InitializeComponent()
      Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(uPanelGridUcetAnalytika))
      Me.BarEditItemZobrazitNeplatne = New DevExpress.XtraBars.BarEditItem()
      Me.RepositoryItemCheckEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit()
      CType(Me.BarManagerGrid, System.ComponentModel.ISupportInitialize).BeginInit
      CType(Me.GridControl, System.ComponentModel.ISupportInitialize).BeginInit
      CType(Me.BPopupMenuGrid, System.ComponentModel.ISupportInitialize).BeginInit
      CType(Me.GridView, System.ComponentModel.ISupportInitialize).BeginInit
      CType(Me.BPopupMenuMail, System.ComponentModel.ISupportInitialize).BeginInit
      CType(Me.BPopupMenuNovyCopy, System.ComponentModel.ISupportInitialize).BeginInit
      CType(Me.RepositoryItemCheckEdit1, System.ComponentModel.ISupportInitialize).BeginInit
      Me.SuspendLayout
      '
      'BarManagerGrid
      '
      Me.BarManagerGrid.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.BarEditItemZobrazitNeplatne})
      Me.BarManagerGrid.MaxItemId = 113
      Me.BarManagerGrid.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemCheckEdit1})
      '
      'BarHlavny
      '
      Me.BarHlavny.DockRow = 0
      Me.BarHlavny.OptionsBar.AllowQuickCustomization = false
      Me.BarHlavny.OptionsBar.DisableClose = true
      Me.BarHlavny.OptionsBar.DisableCustomization = true
      Me.BarHlavny.OptionsBar.DrawBorder = false
      Me.BarHlavny.OptionsBar.DrawDragBorder = false
      Me.BarHlavny.OptionsBar.UseWholeRow = true
      '
      'BarStatic
      '
      Me.BarStatic.OptionsBar.AllowQuickCustomization = false
      Me.BarStatic.OptionsBar.DrawBorder = false
      Me.BarStatic.OptionsBar.DrawDragBorder = false
      Me.BarStatic.OptionsBar.UseWholeRow = true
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
      Me.BarButtonItemPohladyUlozitAktualny.ImageOptions.Image = CType(resources.GetObject("BarButtonItemPohladyUlozitAktualny.ImageOptions.Image"),System.Drawing.Image)
      '
      'Bar2
      '
      Me.Bar2.DockRow = 1
      Me.Bar2.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.Width, Me.BarEditItemZobrazitNeplatne, "", false, true, true, 125)})
      '
      'BarSubItemTlac
      '
      Me.BarSubItemTlac.ImageOptions.Image = CType(resources.GetObject("BarSubItemTlac.ImageOptions.Image"),System.Drawing.Image)
      '
      'BarButtonItemVyber1
      '
      Me.BarButtonItemVyber1.ImageOptions.Image = CType(resources.GetObject("BarButtonItemVyber1.ImageOptions.Image"),System.Drawing.Image)
      Me.BarButtonItemVyber1.ItemAppearance.Normal.FontStyleDelta = System.Drawing.FontStyle.Bold
      Me.BarButtonItemVyber1.ItemAppearance.Normal.Options.UseFont = true
      '
      'BarSubItemZaznam
      '
      Me.BarSubItemZaznam.ImageOptions.Image = CType(resources.GetObject("BarSubItemZaznam.ImageOptions.Image"),System.Drawing.Image)
      '
      'BarSubItemTabulka
      '
      Me.BarSubItemTabulka.ImageOptions.Image = CType(resources.GetObject("BarSubItemTabulka.ImageOptions.Image"),System.Drawing.Image)
      '
      'GridView
      '
      Me.GridView.OptionsHint.ShowCellHints = false
      Me.GridView.OptionsHint.ShowFooterHints = false
      Me.GridView.OptionsView.ShowGroupPanel = false
      '
      'BarSubItemDalsie
      '
      Me.BarSubItemDalsie.ImageOptions.Image = CType(resources.GetObject("BarSubItemDalsie.ImageOptions.Image"),System.Drawing.Image)
      '
      'BarButtonItemVymaz
      '
      Me.BarButtonItemVymaz.ImageOptions.Image = CType(resources.GetObject("BarButtonItemVymaz.ImageOptions.Image"),System.Drawing.Image)
      '
      'BarButtonItemRefresh
      '
      Me.BarButtonItemRefresh.ImageOptions.Image = CType(resources.GetObject("BarButtonItemRefresh.ImageOptions.Image"),System.Drawing.Image)
      '
      'BarCheckItemFilter
      '
      Me.BarCheckItemFilter.ImageOptions.Image = CType(resources.GetObject("BarCheckItemFilter.ImageOptions.Image"),System.Drawing.Image)
      '
      'BarButtonItemFind
      '
      Me.BarButtonItemFind.ImageOptions.Image = CType(resources.GetObject("BarButtonItemFind.ImageOptions.Image"),System.Drawing.Image)
      '
      'BarButtonItemNovy
      '
      Me.BarButtonItemNovy.ImageOptions.Image = CType(resources.GetObject("BarButtonItemNovy.ImageOptions.Image"),System.Drawing.Image)
      '
      'BarButtonItemOprava
      '
      Me.BarButtonItemOprava.ImageOptions.Image = CType(resources.GetObject("BarButtonItemOprava.ImageOptions.Image"),System.Drawing.Image)
      '
      'BarButtonItemPivot
      '
      Me.BarButtonItemPivot.ImageOptions.Image = CType(resources.GetObject("BarButtonItemPivot.ImageOptions.Image"),System.Drawing.Image)
      '
      'BarButtonItemExportExcel
      '
      Me.BarButtonItemExportExcel.ImageOptions.Image = CType(resources.GetObject("BarButtonItemExportExcel.ImageOptions.Image"),System.Drawing.Image)
      '
      'BarButtonItemStromObjektu
      '
      Me.BarButtonItemStromObjektu.ImageOptions.Image = CType(resources.GetObject("BarButtonItemStromObjektu.ImageOptions.Image"),System.Drawing.Image)
      '
      'BarButtonItemHromadnaZmena
      '
      Me.BarButtonItemHromadnaZmena.ImageOptions.Image = CType(resources.GetObject("BarButtonItemHromadnaZmena.ImageOptions.Image"),System.Drawing.Image)
      '
      'BarButtonItemMail
      '
      Me.BarButtonItemMail.ImageOptions.Image = CType(resources.GetObject("BarButtonItemMail.ImageOptions.Image"),System.Drawing.Image)
      '
      'barButtonItemCriteriaSetting
      '
      Me.barButtonItemCriteriaSetting.ImageOptions.Image = CType(resources.GetObject("barButtonItemCriteriaSetting.ImageOptions.Image"),System.Drawing.Image)
      '
      'BarButtonItemVlastnik
      '
      Me.BarButtonItemVlastnik.ImageOptions.Image = CType(resources.GetObject("BarButtonItemVlastnik.ImageOptions.Image"),System.Drawing.Image)
      '
      'BarButtonItemPrehladDatSnap
      '
      Me.BarButtonItemPrehladDatSnap.ImageOptions.Image = CType(resources.GetObject("BarButtonItemPrehladDatSnap.ImageOptions.Image"),System.Drawing.Image)
      '
      'BarButtonItemDash
      '
      Me.BarButtonItemDash.ImageOptions.Image = CType(resources.GetObject("BarButtonItemDash.ImageOptions.Image"),System.Drawing.Image)
      Me.BarButtonItemDash.ImageOptions.LargeImage = CType(resources.GetObject("BarButtonItemDash.ImageOptions.LargeImage"),System.Drawing.Image)
      '
      'BarButtonItemKategorie
      '
      Me.BarButtonItemKategorie.ImageOptions.Image = CType(resources.GetObject("BarButtonItemKategorie.ImageOptions.Image"),System.Drawing.Image)
      '
      'BarButtonItemNastavenia
      '
      Me.BarButtonItemNastavenia.ImageOptions.Image = CType(resources.GetObject("BarButtonItemNastavenia.ImageOptions.Image"),System.Drawing.Image)
      Me.BarButtonItemNastavenia.ImageOptions.LargeImage = CType(resources.GetObject("BarButtonItemNastavenia.ImageOptions.LargeImage"),System.Drawing.Image)
      '
      'barEditItemSposob1
      '
      Me.barEditItemSposob1.ImageOptions.Image = CType(resources.GetObject("barEditItemSposob1.ImageOptions.Image"),System.Drawing.Image)
      '
      'BarSubItemFunkcieBase
      '
      Me.BarSubItemFunkcieBase.ImageOptions.Image = CType(resources.GetObject("BarSubItemFunkcieBase.ImageOptions.Image"),System.Drawing.Image)
      Me.BarSubItemFunkcieBase.ImageOptions.LargeImage = CType(resources.GetObject("BarSubItemFunkcieBase.ImageOptions.LargeImage"),System.Drawing.Image)
      '
      'BarButtonItemPrezeranie
      '
      Me.BarButtonItemPrezeranie.ImageOptions.Image = CType(resources.GetObject("BarButtonItemPrezeranie.ImageOptions.Image"),System.Drawing.Image)
      Me.BarButtonItemPrezeranie.ImageOptions.LargeImage = CType(resources.GetObject("BarButtonItemPrezeranie.ImageOptions.LargeImage"),System.Drawing.Image)
      '
      'BarCheckItemQuickSearch
      '
      Me.BarCheckItemQuickSearch.ImageOptions.Image = CType(resources.GetObject("BarCheckItemQuickSearch.ImageOptions.Image"),System.Drawing.Image)
      Me.BarCheckItemQuickSearch.ImageOptions.LargeImage = CType(resources.GetObject("BarCheckItemQuickSearch.ImageOptions.LargeImage"),System.Drawing.Image)
      '
      'BarSubItemServisneNastroje
      '
      Me.BarSubItemServisneNastroje.ImageOptions.Image = CType(resources.GetObject("BarSubItemServisneNastroje.ImageOptions.Image"),System.Drawing.Image)
      Me.BarSubItemServisneNastroje.ImageOptions.LargeImage = CType(resources.GetObject("BarSubItemServisneNastroje.ImageOptions.LargeImage"),System.Drawing.Image)
      '
      'BarButtonItemZamknutDoklad
      '
      Me.BarButtonItemZamknutDoklad.ImageOptions.Image = CType(resources.GetObject("BarButtonItemZamknutDoklad.ImageOptions.Image"),System.Drawing.Image)
      '
      'BarButtonItemOdomknutDoklad
      '
      Me.BarButtonItemOdomknutDoklad.ImageOptions.Image = CType(resources.GetObject("BarButtonItemOdomknutDoklad.ImageOptions.Image"),System.Drawing.Image)
      '
      'BarEditItemZobrazitNeplatne
      '
      Me.BarEditItemZobrazitNeplatne.Caption = "BarEditItem1"
      Me.BarEditItemZobrazitNeplatne.Edit = Me.RepositoryItemCheckEdit1
      Me.BarEditItemZobrazitNeplatne.Id = 112
      Me.BarEditItemZobrazitNeplatne.Name = "BarEditItemZobrazitNeplatne"
      '
      'RepositoryItemCheckEdit1
      '
      Me.RepositoryItemCheckEdit1.AutoHeight = false
      Me.RepositoryItemCheckEdit1.Caption = "Zobraziť aj neplatné"
      Me.RepositoryItemCheckEdit1.GlyphAlignment = DevExpress.Utils.HorzAlignment.Near
      Me.RepositoryItemCheckEdit1.Name = "RepositoryItemCheckEdit1"
      '
      'uPanelGridUcetAnalytika
      '
      Me.AutoScaleDimensions = New System.Drawing.SizeF(6!, 13!)
      Me.Name = "uPanelGridUcetAnalytika"
      CType(Me.BarManagerGrid, System.ComponentModel.ISupportInitialize).EndInit
      CType(Me.GridControl, System.ComponentModel.ISupportInitialize).EndInit
      CType(Me.BPopupMenuGrid, System.ComponentModel.ISupportInitialize).EndInit
      CType(Me.GridView, System.ComponentModel.ISupportInitialize).EndInit
      CType(Me.BPopupMenuMail, System.ComponentModel.ISupportInitialize).EndInit
      CType(Me.BPopupMenuNovyCopy, System.ComponentModel.ISupportInitialize).EndInit
      CType(Me.RepositoryItemCheckEdit1, System.ComponentModel.ISupportInitialize).EndInit
      Me.ResumeLayout(false)
      Me.PerformLayout

    End Sub

  End Class

End Namespace
