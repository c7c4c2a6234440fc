<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class uPanelGridWfs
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(uPanelGridWfs))
        Me.BarButtonItemDiagram = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemZacatSchvalovanie = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemSkontroluj = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemImportDomus = New DevExpress.XtraBars.BarButtonItem()
        Me.BarVyber = New DevExpress.XtraBars.Bar()
        Me.BarEditItemVyberStav = New DevExpress.XtraBars.BarEditItem()
        Me.RepositoryItemCheckedComboBoxEditStav = New DevExpress.XtraEditors.Repository.RepositoryItemCheckedComboBoxEdit()
        Me.BarButtonItemOpakovatSchvalovanie = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem1 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemOdoslaniePrehladuVyjazdov = New DevExpress.XtraBars.BarButtonItem()
        Me.btnHromadnaAktualizaciaReakcii = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemOtvoritSchvalovanyZaznam = New DevExpress.XtraBars.BarButtonItem()
        CType(Me.BarManagerGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridControl, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BPopupMenuGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BPopupMenuMail, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BPopupMenuNovyCopy, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemCheckedComboBoxEditStav, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BarManagerGrid
        '
        Me.BarManagerGrid.Bars.AddRange(New DevExpress.XtraBars.Bar() {Me.BarVyber})
        Me.BarManagerGrid.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.BarButtonItemDiagram, Me.BarButtonItemZacatSchvalovanie, Me.BarButtonItemSkontroluj, Me.BarButtonItemImportDomus, Me.BarEditItemVyberStav, Me.BarButtonItem1, Me.BarButtonItemOpakovatSchvalovanie, Me.BarButtonItemOdoslaniePrehladuVyjazdov, Me.btnHromadnaAktualizaciaReakcii, Me.BarButtonItemOtvoritSchvalovanyZaznam})
        Me.BarManagerGrid.MaxItemId = 115
        Me.BarManagerGrid.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemCheckedComboBoxEditStav})
        '
        'BarHlavny
        '
        Me.BarHlavny.DockRow = 0
        Me.BarHlavny.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.BarButtonItemOtvoritSchvalovanyZaznam, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph)})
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
        Me.GridControl.Location = New System.Drawing.Point(0, 77)
        Me.GridControl.Size = New System.Drawing.Size(948, 312)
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
        Me.BarSubItemFunkcieBase.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemDiagram), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemZacatSchvalovanie), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemSkontroluj), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemImportDomus), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItem1), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemOdoslaniePrehladuVyjazdov), New DevExpress.XtraBars.LinkPersistInfo(Me.btnHromadnaAktualizaciaReakcii)})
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
        'BarButtonItemDiagram
        '
        Me.BarButtonItemDiagram.Caption = "Diagram"
        Me.BarButtonItemDiagram.Id = 105
        Me.BarButtonItemDiagram.ImageOptions.Image = My.Resources.Resources.documentmap_16x16
        Me.BarButtonItemDiagram.Name = "BarButtonItemDiagram"
        '
        'BarButtonItemZacatSchvalovanie
        '
        Me.BarButtonItemZacatSchvalovanie.Caption = resources.GetString("BarButtonItemZacatSchvalovanie.Caption")
        Me.BarButtonItemZacatSchvalovanie.Id = 106
        Me.BarButtonItemZacatSchvalovanie.ImageOptions.Image = CType(resources.GetObject("BarButtonItemZacatSchvalovanie.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItemZacatSchvalovanie.ImageOptions.LargeImage = CType(resources.GetObject("BarButtonItemZacatSchvalovanie.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BarButtonItemZacatSchvalovanie.Name = "BarButtonItemZacatSchvalovanie"
        '
        'BarButtonItemSkontroluj
        '
        Me.BarButtonItemSkontroluj.Caption = resources.GetString("BarButtonItemSkontroluj.Caption")
        Me.BarButtonItemSkontroluj.Id = 107
        Me.BarButtonItemSkontroluj.ImageOptions.Image = My.Resources.Resources.forcetesting_16x16
        Me.BarButtonItemSkontroluj.Name = "BarButtonItemSkontroluj"
        '
        'BarButtonItemImportDomus
        '
        Me.BarButtonItemImportDomus.Caption = resources.GetString("BarButtonItemImportDomus.Caption")
        Me.BarButtonItemImportDomus.Id = 108
        Me.BarButtonItemImportDomus.ImageOptions.Image = CType(resources.GetObject("BarButtonItemImportDomus.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItemImportDomus.ImageOptions.LargeImage = CType(resources.GetObject("BarButtonItemImportDomus.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BarButtonItemImportDomus.Name = "BarButtonItemImportDomus"
        '
        'BarVyber
        '
        Me.BarVyber.BarName = "Custom 6"
        Me.BarVyber.DockCol = 0
        Me.BarVyber.DockRow = 2
        Me.BarVyber.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.BarVyber.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.Width, Me.BarEditItemVyberStav, "", False, True, True, 122), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemOpakovatSchvalovanie)})
        Me.BarVyber.OptionsBar.AllowQuickCustomization = False
        Me.BarVyber.OptionsBar.DisableClose = True
        Me.BarVyber.OptionsBar.DisableCustomization = True
        Me.BarVyber.OptionsBar.DrawBorder = False
        Me.BarVyber.OptionsBar.DrawDragBorder = False
        Me.BarVyber.OptionsBar.DrawSizeGrip = True
        Me.BarVyber.OptionsBar.UseWholeRow = True
        Me.BarVyber.Text = resources.GetString("BarVyber.Text")
        '
        'BarEditItemVyberStav
        '
        Me.BarEditItemVyberStav.Caption = resources.GetString("BarEditItemVyberStav.Caption")
        Me.BarEditItemVyberStav.Edit = Me.RepositoryItemCheckedComboBoxEditStav
        Me.BarEditItemVyberStav.Id = 109
        Me.BarEditItemVyberStav.Name = "BarEditItemVyberStav"
        '
        'RepositoryItemCheckedComboBoxEditStav
        '
        Me.RepositoryItemCheckedComboBoxEditStav.AutoHeight = False
        Me.RepositoryItemCheckedComboBoxEditStav.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemCheckedComboBoxEditStav.Name = "RepositoryItemCheckedComboBoxEditStav"
        '
        'BarButtonItemOpakovatSchvalovanie
        '
        Me.BarButtonItemOpakovatSchvalovanie.Caption = resources.GetString("BarButtonItemOpakovatSchvalovanie.Caption")
        Me.BarButtonItemOpakovatSchvalovanie.Id = 111
        Me.BarButtonItemOpakovatSchvalovanie.ImageOptions.Image = My.Resources.Resources.certificate_new
        Me.BarButtonItemOpakovatSchvalovanie.Name = "BarButtonItemOpakovatSchvalovanie"
        Me.BarButtonItemOpakovatSchvalovanie.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'BarButtonItem1
        '
        Me.BarButtonItem1.Caption = resources.GetString("BarButtonItem1.Caption")
        Me.BarButtonItem1.Id = 110
        Me.BarButtonItem1.ImageOptions.Image = My.Resources.Resources.clock
        Me.BarButtonItem1.Name = "BarButtonItem1"
        '
        'BarButtonItemOdoslaniePrehladuVyjazdov
        '
        Me.BarButtonItemOdoslaniePrehladuVyjazdov.Caption = resources.GetString("BarButtonItemOdoslaniePrehladuVyjazdov.Caption")
        Me.BarButtonItemOdoslaniePrehladuVyjazdov.Id = 112
        Me.BarButtonItemOdoslaniePrehladuVyjazdov.ImageOptions.Image = CType(resources.GetObject("BarButtonItemOdoslaniePrehladuVyjazdov.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItemOdoslaniePrehladuVyjazdov.ImageOptions.LargeImage = CType(resources.GetObject("BarButtonItemOdoslaniePrehladuVyjazdov.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BarButtonItemOdoslaniePrehladuVyjazdov.Name = "BarButtonItemOdoslaniePrehladuVyjazdov"
        '
        'btnHromadnaAktualizaciaReakcii
        '
        Me.btnHromadnaAktualizaciaReakcii.Caption = resources.GetString("btnHromadnaAktualizaciaReakcii.Caption")
        Me.btnHromadnaAktualizaciaReakcii.Id = 113
        Me.btnHromadnaAktualizaciaReakcii.Name = "btnHromadnaAktualizaciaReakcii"
        Me.btnHromadnaAktualizaciaReakcii.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        '
        'BarButtonItemOtvoritSchvalovanyZaznam
        '
        Me.BarButtonItemOtvoritSchvalovanyZaznam.Caption = resources.GetString("BarButtonItemOtvoritSchvalovanyZaznam.Caption")
        Me.BarButtonItemOtvoritSchvalovanyZaznam.Id = 114
        Me.BarButtonItemOtvoritSchvalovanyZaznam.ImageOptions.Image = My.Resources.Resources.article_16x16
        Me.BarButtonItemOtvoritSchvalovanyZaznam.Name = "BarButtonItemOtvoritSchvalovanyZaznam"
        '
        'uPanelGridWfs
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Name = "uPanelGridWfs"
        CType(Me.BarManagerGrid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridControl, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BPopupMenuGrid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BPopupMenuMail, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BPopupMenuNovyCopy, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemCheckedComboBoxEditStav, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents BarButtonItemDiagram As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemZacatSchvalovanie As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemSkontroluj As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemImportDomus As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarVyber As DevExpress.XtraBars.Bar
    Friend WithEvents BarEditItemVyberStav As DevExpress.XtraBars.BarEditItem
    Friend WithEvents RepositoryItemCheckedComboBoxEditStav As DevExpress.XtraEditors.Repository.RepositoryItemCheckedComboBoxEdit
    Friend WithEvents BarButtonItem1 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemOpakovatSchvalovanie As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemOdoslaniePrehladuVyjazdov As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnHromadnaAktualizaciaReakcii As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemOtvoritSchvalovanyZaznam As DevExpress.XtraBars.BarButtonItem

End Class
