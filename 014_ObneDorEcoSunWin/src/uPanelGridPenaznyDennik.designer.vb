<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class uPanelGridPenaznyDennik
    Inherits uPanelGrid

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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(uPanelGridPenaznyDennik))
        Me.BarActions = New DevExpress.XtraBars.Bar()
        Me.BarEditItemVyberBanky = New DevExpress.XtraBars.BarEditItem()
        Me.RepositoryItemComboBoxVyber = New DevExpress.XtraEditors.Repository.RepositoryItemComboBox()
        Me.BarEditItemPV = New DevExpress.XtraBars.BarEditItem()
        Me.RepositoryItemComboBoxPV = New DevExpress.XtraEditors.Repository.RepositoryItemComboBox()
        Me.RepositoryItemLookUpEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.RepositoryItemTextEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit()
        Me.BarButtonItemRozdel = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemImportZExcelu = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemXmlPPS = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemPrecislovaniePoloziekDennika = New DevExpress.XtraBars.BarButtonItem()
        Me.btnHromadnaZmenaPohybuPD = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemRozdelPrikaz = New DevExpress.XtraBars.BarButtonItem()
        CType(Me.BarManagerGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridControl, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BPopupMenuGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BPopupMenuMail, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BPopupMenuNovyCopy, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemComboBoxVyber, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemComboBoxPV, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemLookUpEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemTextEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BarManagerGrid
        '
        Me.BarManagerGrid.Bars.AddRange(New DevExpress.XtraBars.Bar() {Me.BarActions})
        Me.BarManagerGrid.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.BarEditItemVyberBanky, Me.BarButtonItemRozdel, Me.BarButtonItemImportZExcelu, Me.BarButtonItemXmlPPS, Me.BarEditItemPV, Me.BarButtonItemPrecislovaniePoloziekDennika, Me.btnHromadnaZmenaPohybuPD, Me.BarButtonItemRozdelPrikaz})
        Me.BarManagerGrid.MaxItemId = 86
        Me.BarManagerGrid.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemLookUpEdit1, Me.RepositoryItemTextEdit1, Me.RepositoryItemComboBoxVyber, Me.RepositoryItemComboBoxPV})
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
        Me.GridControl.EmbeddedNavigator.TextLocation = DevExpress.XtraEditors.NavigatorButtonsTextLocation.None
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
        Me.BarSubItemFunkcieBase.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.KeyTip, Me.BarButtonItemRozdel, "", False, True, True, 0, Nothing, DevExpress.XtraBars.BarItemPaintStyle.Standard, "", ""), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemImportZExcelu), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemXmlPPS), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemPrecislovaniePoloziekDennika), New DevExpress.XtraBars.LinkPersistInfo(Me.btnHromadnaZmenaPohybuPD), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemRozdelPrikaz)})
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
        'BarActions
        '
        Me.BarActions.BarName = "Custom 6"
        Me.BarActions.DockCol = 1
        Me.BarActions.DockRow = 1
        Me.BarActions.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.BarActions.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.Width, Me.BarEditItemVyberBanky, "", False, True, True, 188), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.Width, Me.BarEditItemPV, "", False, True, True, 133)})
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
        'BarEditItemPV
        '
        Me.BarEditItemPV.Caption = "Príjem/výdaj"
        Me.BarEditItemPV.Edit = Me.RepositoryItemComboBoxPV
        Me.BarEditItemPV.Id = 81
        Me.BarEditItemPV.Name = "BarEditItemPV"
        '
        'RepositoryItemComboBoxPV
        '
        Me.RepositoryItemComboBoxPV.AutoHeight = False
        Me.RepositoryItemComboBoxPV.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemComboBoxPV.Name = "RepositoryItemComboBoxPV"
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
        'BarButtonItemRozdel
        '
        Me.BarButtonItemRozdel.Caption = "Rozdelenie položky na viac úhrad"
        Me.BarButtonItemRozdel.Id = 78
        Me.BarButtonItemRozdel.Name = "BarButtonItemRozdel"
        Me.BarButtonItemRozdel.ShortcutKeyDisplayString = "R"
        '
        'BarButtonItemImportZExcelu
        '
        Me.BarButtonItemImportZExcelu.Caption = "Import položiek z Excelu"
        Me.BarButtonItemImportZExcelu.Id = 79
        Me.BarButtonItemImportZExcelu.Name = "BarButtonItemImportZExcelu"
        Me.BarButtonItemImportZExcelu.ShortcutKeyDisplayString = "Ctrl + E"
        '
        'BarButtonItemXmlPPS
        '
        Me.BarButtonItemXmlPPS.Caption = "Import položiek z XML PPS"
        Me.BarButtonItemXmlPPS.Id = 80
        Me.BarButtonItemXmlPPS.Name = "BarButtonItemXmlPPS"
        '
        'BarButtonItemPrecislovaniePoloziekDennika
        '
        Me.BarButtonItemPrecislovaniePoloziekDennika.Caption = "Prečíslovanie poradových čísiel denníka"
        Me.BarButtonItemPrecislovaniePoloziekDennika.Id = 82
        Me.BarButtonItemPrecislovaniePoloziekDennika.Name = "BarButtonItemPrecislovaniePoloziekDennika"
        '
        'btnHromadnaZmenaPohybuPD
        '
        Me.btnHromadnaZmenaPohybuPD.Caption = "Hromadná zmena pohybu PD"
        Me.btnHromadnaZmenaPohybuPD.Id = 83
        Me.btnHromadnaZmenaPohybuPD.Name = "btnHromadnaZmenaPohybuPD"
        '
        'BarButtonItemRozdelPrikaz
        '
        Me.BarButtonItemRozdelPrikaz.Caption = "Rozdelenie položky podľa príkazu na úhradu"
        Me.BarButtonItemRozdelPrikaz.Id = 85
        Me.BarButtonItemRozdelPrikaz.Name = "BarButtonItemRozdelPrikaz"
        '
        'uPanelGridPenaznyDennik
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.Name = "uPanelGridPenaznyDennik"
        CType(Me.BarManagerGrid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridControl, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BPopupMenuGrid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BPopupMenuMail, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BPopupMenuNovyCopy, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemComboBoxVyber, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemComboBoxPV, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemLookUpEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemTextEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents BarActions As DevExpress.XtraBars.Bar
    Friend WithEvents BarEditItemVyberBanky As DevExpress.XtraBars.BarEditItem
    Friend WithEvents RepositoryItemComboBoxVyber As DevExpress.XtraEditors.Repository.RepositoryItemComboBox
    Friend WithEvents RepositoryItemLookUpEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents RepositoryItemTextEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Public WithEvents BarButtonItemRozdel As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemImportZExcelu As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemXmlPPS As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarEditItemPV As DevExpress.XtraBars.BarEditItem
    Friend WithEvents RepositoryItemComboBoxPV As DevExpress.XtraEditors.Repository.RepositoryItemComboBox
    Friend WithEvents BarButtonItemPrecislovaniePoloziekDennika As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnHromadnaZmenaPohybuPD As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemRozdelPrikaz As DevExpress.XtraBars.BarButtonItem
End Class
