Imports DevExpress.Xpo

Namespace EcoSun.Win.Pu
    <Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
    Partial Class uPanelGridBankovyDoklad
        Inherits Fw.Win.uPanelGrid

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
            Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(uPanelGridBankovyDoklad))
            Me.BarActions = New DevExpress.XtraBars.Bar()
            Me.BarEditItemVyberBanky = New DevExpress.XtraBars.BarEditItem()
            Me.RepositoryItemComboBoxVyber = New DevExpress.XtraEditors.Repository.RepositoryItemComboBox()
            Me.BarButtonItemImportVypisov = New DevExpress.XtraBars.BarButtonItem()
            Me.BarButtonItemImportZAPITB = New DevExpress.XtraBars.BarButtonItem()
            Me.BarButtonItemZobrazitInfo = New DevExpress.XtraBars.BarButtonItem()
            Me.BarButtonItemKontacia = New DevExpress.XtraBars.BarButtonItem()
            Me.RepositoryItemLookUpEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
            Me.RepositoryItemTextEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit()
            Me.BarButtonItemServisnaOprava = New DevExpress.XtraBars.BarButtonItem()
            Me.BarButtonItemPredkontovat = New DevExpress.XtraBars.BarButtonItem()
            Me.BarButtonItemZKR = New DevExpress.XtraBars.BarButtonItem()
            Me.BarButtonItemPrecislovanie = New DevExpress.XtraBars.BarButtonItem()
            Me.BarButtonItemStavBanky = New DevExpress.XtraBars.BarButtonItem()
            Me.BarButtonItemImportTBAPIzJSON = New DevExpress.XtraBars.BarButtonItem()
            CType(Me.BarManagerGrid, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.GridControl, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.BPopupMenuGrid, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.GridView, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.BPopupMenuMail, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.BPopupMenuNovyCopy, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.RepositoryItemComboBoxVyber, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.RepositoryItemLookUpEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.RepositoryItemTextEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
            Me.SuspendLayout()
            '
            'BarManagerGrid
            '
            Me.BarManagerGrid.Bars.AddRange(New DevExpress.XtraBars.Bar() {Me.BarActions})
            Me.BarManagerGrid.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.BarButtonItemImportVypisov, Me.BarButtonItemZobrazitInfo, Me.BarButtonItemKontacia, Me.BarEditItemVyberBanky, Me.BarButtonItemServisnaOprava, Me.BarButtonItemPredkontovat, Me.BarButtonItemZKR, Me.BarButtonItemPrecislovanie, Me.BarButtonItemStavBanky, Me.BarButtonItemImportZAPITB, Me.BarButtonItemImportTBAPIzJSON})
            Me.BarManagerGrid.MaxItemId = 85
            Me.BarManagerGrid.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemLookUpEdit1, Me.RepositoryItemTextEdit1, Me.RepositoryItemComboBoxVyber})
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
            Me.GridControl.EmbeddedNavigator.AllowHtmlTextInToolTip = DevExpress.Utils.DefaultBoolean.[True]
            Me.GridControl.EmbeddedNavigator.Anchor = System.Windows.Forms.AnchorStyles.None
            Me.GridControl.EmbeddedNavigator.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
            Me.GridControl.EmbeddedNavigator.ImeMode = System.Windows.Forms.ImeMode.NoControl
            Me.GridControl.EmbeddedNavigator.TextLocation = DevExpress.XtraEditors.NavigatorButtonsTextLocation.Center
            Me.GridControl.EmbeddedNavigator.ToolTipIconType = DevExpress.Utils.ToolTipIconType.None
            Me.GridControl.Location = New System.Drawing.Point(0, 52)
            Me.GridControl.Size = New System.Drawing.Size(948, 337)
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
            Me.BarSubItemFunkcieBase.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemStavBanky), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemKontacia), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemPredkontovat), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemZobrazitInfo), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemZKR, True), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemPrecislovanie), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemImportTBAPIzJSON)})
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
            'BarActions
            '
            Me.BarActions.BarName = "Custom 6"
            Me.BarActions.DockCol = 1
            Me.BarActions.DockRow = 1
            Me.BarActions.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
            Me.BarActions.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.Width, Me.BarEditItemVyberBanky, "", False, True, True, 117), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemImportVypisov), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemImportZAPITB)})
            Me.BarActions.Offset = 194
            Me.BarActions.Text = "Custom 6"
            Me.BarActions.Visible = False
            '
            'BarEditItemVyberBanky
            '
            Me.BarEditItemVyberBanky.Caption = "Výber banky"
            Me.BarEditItemVyberBanky.Edit = Me.RepositoryItemComboBoxVyber
            Me.BarEditItemVyberBanky.Id = 77
            Me.BarEditItemVyberBanky.Name = "BarEditItemVyberBanky"
            '
            'RepositoryItemComboBoxVyber
            '
            Me.RepositoryItemComboBoxVyber.AutoHeight = False
            Me.RepositoryItemComboBoxVyber.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
            Me.RepositoryItemComboBoxVyber.Name = "RepositoryItemComboBoxVyber"
            '
            'BarButtonItemImportVypisov
            '
            Me.BarButtonItemImportVypisov.Caption = "Import výpisov z HB"
            Me.BarButtonItemImportVypisov.Id = 69
            Me.BarButtonItemImportVypisov.ImageOptions.Image = My.Resources.Resources.bank_vypis
            Me.BarButtonItemImportVypisov.Name = "BarButtonItemImportVypisov"
            Me.BarButtonItemImportVypisov.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
            '
            'BarButtonItemImportZAPITB
            '
            Me.BarButtonItemImportZAPITB.Caption = "Import výpisov cez API"
            Me.BarButtonItemImportZAPITB.Id = 83
            Me.BarButtonItemImportZAPITB.ImageOptions.Image = My.Resources.Resources.bank_vypis_tb
            Me.BarButtonItemImportZAPITB.Name = "BarButtonItemImportZAPITB"
            Me.BarButtonItemImportZAPITB.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
            '
            'BarButtonItemZobrazitInfo
            '
            Me.BarButtonItemZobrazitInfo.Caption = "Zobraziť informácie o výpise"
            Me.BarButtonItemZobrazitInfo.Id = 70
            Me.BarButtonItemZobrazitInfo.Name = "BarButtonItemZobrazitInfo"
            '
            'BarButtonItemKontacia
            '
            Me.BarButtonItemKontacia.Caption = "Zobraziť kontáciu"
            Me.BarButtonItemKontacia.Id = 74
            Me.BarButtonItemKontacia.Name = "BarButtonItemKontacia"
            '
            'RepositoryItemLookUpEdit1
            '
            Me.RepositoryItemLookUpEdit1.AutoHeight = False
            Me.RepositoryItemLookUpEdit1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
            Me.RepositoryItemLookUpEdit1.Name = "RepositoryItemLookUpEdit1"
            '
            'RepositoryItemTextEdit1
            '
            Me.RepositoryItemTextEdit1.AutoHeight = False
            Me.RepositoryItemTextEdit1.Name = "RepositoryItemTextEdit1"
            '
            'BarButtonItemServisnaOprava
            '
            Me.BarButtonItemServisnaOprava.Caption = "Servisná oprava dokladu"
            Me.BarButtonItemServisnaOprava.Id = 78
            Me.BarButtonItemServisnaOprava.ItemShortcut = New DevExpress.XtraBars.BarShortcut(CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Q), System.Windows.Forms.Keys))
            Me.BarButtonItemServisnaOprava.Name = "BarButtonItemServisnaOprava"
            '
            'BarButtonItemPredkontovat
            '
            Me.BarButtonItemPredkontovat.Caption = "Predkontovať výpis"
            Me.BarButtonItemPredkontovat.Id = 79
            Me.BarButtonItemPredkontovat.Name = "BarButtonItemPredkontovat"
            '
            'BarButtonItemZKR
            '
            Me.BarButtonItemZKR.Caption = "Závierkový kurzový rozdiel"
            Me.BarButtonItemZKR.Id = 80
            Me.BarButtonItemZKR.Name = "BarButtonItemZKR"
            '
            'BarButtonItemPrecislovanie
            '
            Me.BarButtonItemPrecislovanie.Caption = "Prečíslovanie výpisov"
            Me.BarButtonItemPrecislovanie.Id = 81
            Me.BarButtonItemPrecislovanie.Name = "BarButtonItemPrecislovanie"
            '
            'BarButtonItemStavBanky
            '
            Me.BarButtonItemStavBanky.Caption = "Stav banky"
            Me.BarButtonItemStavBanky.Id = 82
            Me.BarButtonItemStavBanky.Name = "BarButtonItemStavBanky"
            Me.BarButtonItemStavBanky.ShortcutKeyDisplayString = "Alt+F3"
            '
            'BarButtonItemImportTBAPIzJSON
            '
            Me.BarButtonItemImportTBAPIzJSON.Caption = "Import z JSON súboru API TB"
            Me.BarButtonItemImportTBAPIzJSON.Id = 84
            Me.BarButtonItemImportTBAPIzJSON.Name = "BarButtonItemImportTBAPIzJSON"
            '
            'uPanelGridBankovyDoklad
            '
            Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
            Me.Name = "uPanelGridBankovyDoklad"
            CType(Me.BarManagerGrid, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.GridControl, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.BPopupMenuGrid, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.GridView, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.BPopupMenuMail, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.BPopupMenuNovyCopy, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.RepositoryItemComboBoxVyber, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.RepositoryItemLookUpEdit1, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.RepositoryItemTextEdit1, System.ComponentModel.ISupportInitialize).EndInit()
            Me.ResumeLayout(False)
            Me.PerformLayout()

        End Sub

        Friend WithEvents BarActions As DevExpress.XtraBars.Bar
        Friend WithEvents BarButtonItemImportVypisov As DevExpress.XtraBars.BarButtonItem
        Friend WithEvents BarButtonItemZobrazitInfo As DevExpress.XtraBars.BarButtonItem
        Friend WithEvents BarButtonItemKontacia As DevExpress.XtraBars.BarButtonItem
        Friend WithEvents BarEditItemVyberBanky As DevExpress.XtraBars.BarEditItem
        Friend WithEvents RepositoryItemComboBoxVyber As DevExpress.XtraEditors.Repository.RepositoryItemComboBox
        Friend WithEvents RepositoryItemLookUpEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
        Friend WithEvents RepositoryItemTextEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
        Friend WithEvents BarButtonItemServisnaOprava As DevExpress.XtraBars.BarButtonItem
        Friend WithEvents BarButtonItemPredkontovat As DevExpress.XtraBars.BarButtonItem
        Friend WithEvents BarButtonItemZKR As DevExpress.XtraBars.BarButtonItem
        Friend WithEvents BarButtonItemPrecislovanie As DevExpress.XtraBars.BarButtonItem
        Friend WithEvents BarButtonItemStavBanky As DevExpress.XtraBars.BarButtonItem
        Friend WithEvents BarButtonItemImportZAPITB As DevExpress.XtraBars.BarButtonItem
        Friend WithEvents BarButtonItemImportTBAPIzJSON As DevExpress.XtraBars.BarButtonItem
    End Class
End Namespace
