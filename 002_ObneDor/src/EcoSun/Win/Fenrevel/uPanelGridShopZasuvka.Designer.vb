Namespace EcoSun.Win.Fenrevel
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class uPanelGridShopZasuvka
    Inherits uPanelGridShopFiscal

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
        Dim SuperToolTip1 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem1 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(uPanelGridShopZasuvka))
        Dim ToolTipItem1 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Me.BarButtonItemZasuvkaStav = New DevExpress.XtraBars.BarButtonItem()
        Me.BarFilter = New DevExpress.XtraBars.Bar()
        Me.BarEditItemUzatvoreneFilter = New DevExpress.XtraBars.BarEditItem()
        Me.RepositoryItemComboBoxUzatvoreneFilter = New DevExpress.XtraEditors.Repository.RepositoryItemComboBox()
        Me.BarButtonItemSERVISVynulovatCelkovyStav = New DevExpress.XtraBars.BarButtonItem()
        Me.BarSubItemDuplikat = New DevExpress.XtraBars.BarSubItem()
        Me.BarButtonItemDuplikatTlacit = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemDuplikatZobrazit = New DevExpress.XtraBars.BarButtonItem()
        CType(Me.BarManagerGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridControl, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BPopupMenuGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BPopupMenuMail, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BPopupMenuNovyCopy, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemComboBoxUzatvoreneFilter, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BarDKP
        '
        Me.BarDKP.OptionsBar.AllowRename = True
        '
        'BarManagerGrid
        '
        Me.BarManagerGrid.Bars.AddRange(New DevExpress.XtraBars.Bar() {Me.BarFilter})
        Me.BarManagerGrid.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.BarButtonItemZasuvkaStav, Me.BarEditItemUzatvoreneFilter, Me.BarButtonItemSERVISVynulovatCelkovyStav, Me.BarSubItemDuplikat, Me.BarButtonItemDuplikatTlacit, Me.BarButtonItemDuplikatZobrazit})
        Me.BarManagerGrid.MaxItemId = 89
        Me.BarManagerGrid.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemComboBoxUzatvoreneFilter})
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
        Me.GridControl.EmbeddedNavigator.AllowHtmlTextInToolTip = DevExpress.Utils.DefaultBoolean.[True]
        Me.GridControl.EmbeddedNavigator.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.GridControl.EmbeddedNavigator.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.GridControl.EmbeddedNavigator.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.GridControl.EmbeddedNavigator.TextLocation = DevExpress.XtraEditors.NavigatorButtonsTextLocation.None
        Me.GridControl.EmbeddedNavigator.ToolTipIconType = DevExpress.Utils.ToolTipIconType.None
        Me.GridControl.Location = New System.Drawing.Point(0, 73)
        Me.GridControl.Size = New System.Drawing.Size(948, 316)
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
        Me.BarSubItemFunkcieBase.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BarSubItemDuplikat), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemZasuvkaStav)})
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
        Me.BarSubItemServisneNastroje.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemSERVISVynulovatCelkovyStav)})
        '
        'BarButtonItemZamknutDoklad
        '
        Me.BarButtonItemZamknutDoklad.ImageOptions.Image = CType(resources.GetObject("BarButtonItemZamknutDoklad.ImageOptions.Image"), System.Drawing.Image)
        '
        'BarButtonItemOdomknutDoklad
        '
        Me.BarButtonItemOdomknutDoklad.ImageOptions.Image = CType(resources.GetObject("BarButtonItemOdomknutDoklad.ImageOptions.Image"), System.Drawing.Image)
        '
        'BarButtonItemZasuvkaStav
        '
        Me.BarButtonItemZasuvkaStav.Caption = "Stav zásuvky"
        Me.BarButtonItemZasuvkaStav.Id = 83
        Me.BarButtonItemZasuvkaStav.ImageOptions.Image = My.Resources.Resources.zasuvka16
        Me.BarButtonItemZasuvkaStav.Name = "BarButtonItemZasuvkaStav"
        '
        'BarFilter
        '
        Me.BarFilter.BarName = "Filter"
        Me.BarFilter.DockCol = 0
        Me.BarFilter.DockRow = 2
        Me.BarFilter.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.BarFilter.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.Width, Me.BarEditItemUzatvoreneFilter, "", False, True, True, 134)})
        Me.BarFilter.Text = "Filter"
        Me.BarFilter.Visible = False
        '
        'BarEditItemUzatvoreneFilter
        '
        Me.BarEditItemUzatvoreneFilter.Caption = "Filter"
        Me.BarEditItemUzatvoreneFilter.Edit = Me.RepositoryItemComboBoxUzatvoreneFilter
        Me.BarEditItemUzatvoreneFilter.EditWidth = 140
        Me.BarEditItemUzatvoreneFilter.Id = 84
        Me.BarEditItemUzatvoreneFilter.Name = "BarEditItemUzatvoreneFilter"
        ToolTipTitleItem1.Appearance.Image = CType(resources.GetObject("resource.Image"), System.Drawing.Image)
        ToolTipTitleItem1.Appearance.Options.UseImage = True
        ToolTipTitleItem1.ImageOptions.Image = CType(resources.GetObject("resource.Image1"), System.Drawing.Image)
        ToolTipTitleItem1.Text = "Zápisy do peňažnej zásuvky"
        SuperToolTip1.Items.Add(ToolTipTitleItem1)
        ToolTipItem1.LeftIndent = 6
        ToolTipItem1.Text = "Filter zobrazenia záznamov"
        SuperToolTip1.Items.Add(ToolTipItem1)
        Me.BarEditItemUzatvoreneFilter.SuperTip = SuperToolTip1
        '
        'RepositoryItemComboBoxUzatvoreneFilter
        '
        Me.RepositoryItemComboBoxUzatvoreneFilter.AutoHeight = False
        Me.RepositoryItemComboBoxUzatvoreneFilter.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemComboBoxUzatvoreneFilter.Items.AddRange(New Object() {"Dnešné", "Uzatvorené", "Všetky"})
        Me.RepositoryItemComboBoxUzatvoreneFilter.Name = "RepositoryItemComboBoxUzatvoreneFilter"
        Me.RepositoryItemComboBoxUzatvoreneFilter.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
        '
        'BarButtonItemSERVISVynulovatCelkovyStav
        '
        Me.BarButtonItemSERVISVynulovatCelkovyStav.Caption = "Vynulovať celkový stav zásuvky"
        Me.BarButtonItemSERVISVynulovatCelkovyStav.Id = 85
        Me.BarButtonItemSERVISVynulovatCelkovyStav.ImageOptions.Image = CType(resources.GetObject("BarButtonItemSERVISVynulovatCelkovyStav.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItemSERVISVynulovatCelkovyStav.ImageOptions.LargeImage = CType(resources.GetObject("BarButtonItemSERVISVynulovatCelkovyStav.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BarButtonItemSERVISVynulovatCelkovyStav.Name = "BarButtonItemSERVISVynulovatCelkovyStav"
        '
        'BarSubItemDuplikat
        '
        Me.BarSubItemDuplikat.Caption = "Duplikát"
        Me.BarSubItemDuplikat.Id = 86
        Me.BarSubItemDuplikat.ImageOptions.Image = CType(resources.GetObject("BarSubItemDuplikat.ImageOptions.Image"), System.Drawing.Image)
        Me.BarSubItemDuplikat.ImageOptions.LargeImage = CType(resources.GetObject("BarSubItemDuplikat.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BarSubItemDuplikat.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemDuplikatTlacit), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemDuplikatZobrazit)})
        Me.BarSubItemDuplikat.Name = "BarSubItemDuplikat"
        '
        'BarButtonItemDuplikatTlacit
        '
        Me.BarButtonItemDuplikatTlacit.Caption = "Tlačiť"
        Me.BarButtonItemDuplikatTlacit.Id = 87
        Me.BarButtonItemDuplikatTlacit.ImageOptions.Image = CType(resources.GetObject("BarButtonItem1.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItemDuplikatTlacit.ImageOptions.LargeImage = CType(resources.GetObject("BarButtonItem1.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BarButtonItemDuplikatTlacit.Name = "BarButtonItemDuplikatTlacit"
        Me.BarButtonItemDuplikatTlacit.ShortcutKeyDisplayString = "F6"
        '
        'BarButtonItemDuplikatZobrazit
        '
        Me.BarButtonItemDuplikatZobrazit.Caption = "Zobraziť"
        Me.BarButtonItemDuplikatZobrazit.Id = 88
        Me.BarButtonItemDuplikatZobrazit.ImageOptions.Image = CType(resources.GetObject("BarButtonItem2.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItemDuplikatZobrazit.ImageOptions.LargeImage = CType(resources.GetObject("BarButtonItem2.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BarButtonItemDuplikatZobrazit.Name = "BarButtonItemDuplikatZobrazit"
        Me.BarButtonItemDuplikatZobrazit.ShortcutKeyDisplayString = "Alt+F6"
        '
        'uPanelGridShopZasuvka
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Name = "uPanelGridShopZasuvka"
        CType(Me.BarManagerGrid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridControl, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BPopupMenuGrid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BPopupMenuMail, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BPopupMenuNovyCopy, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemComboBoxUzatvoreneFilter, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents BarButtonItemZasuvkaStav As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarFilter As DevExpress.XtraBars.Bar
    Friend WithEvents BarEditItemUzatvoreneFilter As DevExpress.XtraBars.BarEditItem
    Friend WithEvents RepositoryItemComboBoxUzatvoreneFilter As DevExpress.XtraEditors.Repository.RepositoryItemComboBox
    Friend WithEvents BarButtonItemSERVISVynulovatCelkovyStav As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarSubItemDuplikat As DevExpress.XtraBars.BarSubItem
    Friend WithEvents BarButtonItemDuplikatTlacit As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemDuplikatZobrazit As DevExpress.XtraBars.BarButtonItem
End Class
End Namespace
